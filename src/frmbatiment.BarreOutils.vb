' Handles the building form's toolbar and the text boxes for six building types. The toolbar
' button tagged 0 merges this form's acre count and building counts into profilh.dat and keeps the
' profile fields already stored there; the button tagged 1 opens the aidebat form. While modif is
' 0, each building box handler turns an empty box into "0" and rejects a count larger than the
' acres left after all other buildings (for houses, also a share above 60%) by resetting it to
' "0". Otherwise it calls ajustertaux and then the recalculations tied to that building. Because
' assigning Text raises TextChanged again, a reset value is checked and recalculated as "0" by the
' nested call.
Option Explicit On
Partial Public Class frmbatiment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The button is chosen by its Tag. A Tag other than 0 or 1 falls through both cases and the
    ''' click does nothing.
    ''' </summary>
    Private Sub tbar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbar1.ButtonClick
        Dim intconf As Integer

        Select Case e.Button.Tag

            Case 0
                ' Nothing is read or written unless the user answers Yes.
                intconf = MsgBox("Voulez-vous actualiser vos taux de batiement (incluant votre nombre acres) avec les informations de ce formulaire ", vbYesNo, "Enregistrement des infos de bases")

                If intconf = vbYes Then
                    Dim i As Integer
                    Dim chaine As String
                    Dim usager As String
                    Dim style As String
                    Dim comgen As String
                    Dim comroy As String
                    Dim sexe As String
                    Dim url As String
                    Dim provenance As String
                    Dim seigneur As String
                    Dim seigneurie As String
                    Dim race As Integer
                    Dim acres As Long
                    Dim sentinelles As Long
                    Dim guerriers As Long
                    Dim archers As Long
                    Dim elites As Long
                    Dim chevaux As Long
                    Dim trebuchets As Long
                    Dim onagres As Long
                    Dim magie As Integer
                    Dim periode As Integer
                    Dim sctactique As Integer
                    Dim sclogistique As Integer
                    Dim genoff As Long
                    Dim consatt As Integer
                    Dim consgen As Integer
                    Dim conschevaux As Integer
                    Dim placeforte As Integer
                    Dim consjour As Integer
                    Dim pertecons As Integer
                    Try
                        ' The file holds one value per line wrapped in "#!" and "!#". Only the
                        ' first 29 fields are read, a whole line each, and the markers are
                        ' stripped.
                        FileOpen(1, "profilh.dat", OpenMode.Input)
                        For i = 1 To 29
                            chaine = LineInput(1)
                            ' Both markers are removed wherever they occur in the line, so a value
                            ' that itself contains "#!" or "!#" loses those characters.
                            chaine = Replace(chaine, "!#", "")
                            chaine = Replace(chaine, "#!", "")
                            Select Case i
                                Case 1
                                    usager = chaine
                                Case 2
                                    style = chaine
                                Case 3
                                    comgen = chaine
                                Case 4
                                    comroy = chaine
                                Case 5
                                    sexe = chaine
                                Case 6
                                    url = chaine
                                Case 7
                                    provenance = chaine
                                Case 8
                                    seigneur = chaine
                                Case 9
                                    seigneurie = chaine
                                Case 10
                                    ' Fields 10 to 29 must be numeric. A non-numeric value throws
                                    ' here and cancels the save.
                                    race = CInt(chaine)
                                Case 11
                                    acres = CLng(chaine)
                                Case 12
                                    sentinelles = CLng(chaine)
                                Case 13
                                    guerriers = CLng(chaine)
                                Case 14
                                    archers = CLng(chaine)
                                Case 15
                                    elites = CLng(chaine)
                                Case 16
                                    chevaux = CLng(chaine)
                                Case 17
                                    trebuchets = CLng(chaine)
                                Case 18
                                    onagres = CLng(chaine)
                                Case 19
                                    ' CInt and CLng round a decimal string to a whole number, so
                                    ' "3.6" becomes 4. A value outside the target type's range
                                    ' throws and takes the same cancel path as non-numeric text.
                                    magie = CInt(chaine)
                                Case 20
                                    periode = CInt(chaine)
                                Case 21
                                    sctactique = CInt(chaine)
                                Case 22
                                    sclogistique = CInt(chaine)
                                Case 23
                                    genoff = CLng(chaine)
                                Case 24
                                    consatt = CInt(chaine)
                                Case 25
                                    consgen = CInt(chaine)
                                Case 26
                                    conschevaux = CInt(chaine)
                                Case 27
                                    placeforte = CInt(chaine)
                                Case 28
                                    consjour = CInt(chaine)
                                Case 29
                                    pertecons = CInt(chaine)
                            End Select

                        Next
                        ' The file number must be released here because the same number 1 is
                        ' opened again for output below.
                        FileClose(1)
                    Catch ex As IO.IOException

                        ' If the file is missing or short, reading stops and the rewrite below
                        ' still runs. Fields not read are written as empty text or 0.
                        FileClose(1)
                    Catch
                        ' A field that does not hold a number stops the save, and the file stays
                        ' as it is.
                        FileClose(1)
                        MsgBox("Le fichier profilh.dat contient une valeur invalide, il n'a pas été modifié", vbOKOnly, "Enregistrement annulé")
                        Exit Sub
                    End Try
                    ' Output mode empties the file before writing. The file therefore ends with
                    ' exactly the 42 lines printed below: 29 profile fields followed by 13
                    ' building fields.
                    FileOpen(1, "profilh.dat", OpenMode.Output)
                    PrintLine(1, "#!" & usager & "!#")
                    PrintLine(1, "#!" & style & "!#")
                    PrintLine(1, "#!" & comgen & "!#")
                    PrintLine(1, "#!" & comroy & "!#")
                    PrintLine(1, "#!" & sexe & "!#")
                    PrintLine(1, "#!" & url & "!#")
                    PrintLine(1, "#!" & provenance & "!#")
                    PrintLine(1, "#!" & seigneur & "!#")
                    PrintLine(1, "#!" & seigneurie & "!#")
                    PrintLine(1, "#!" & race & "!#")
                    ' Field 11 takes this form's acre count. The value read into acres is
                    ' dropped.
                    PrintLine(1, "#!" & txtacre.Text & "!#")
                    ' Numeric fields go back as the text of the converted number, so a field read
                    ' as "007" is written as "7".
                    PrintLine(1, "#!" & sentinelles & "!#")
                    PrintLine(1, "#!" & guerriers & "!#")
                    PrintLine(1, "#!" & archers & "!#")
                    PrintLine(1, "#!" & elites & "!#")
                    PrintLine(1, "#!" & chevaux & "!#")
                    PrintLine(1, "#!" & trebuchets & "!#")
                    PrintLine(1, "#!" & onagres & "!#")
                    PrintLine(1, "#!" & magie & "!#")
                    PrintLine(1, "#!" & periode & "!#")
                    PrintLine(1, "#!" & sctactique & "!#")
                    PrintLine(1, "#!" & sclogistique & "!#")
                    PrintLine(1, "#!" & genoff & "!#")
                    PrintLine(1, "#!" & consatt & "!#")
                    PrintLine(1, "#!" & consgen & "!#")
                    PrintLine(1, "#!" & conschevaux & "!#")
                    PrintLine(1, "#!" & placeforte & "!#")
                    PrintLine(1, "#!" & consjour & "!#")
                    PrintLine(1, "#!" & pertecons & "!#")
                    ' Fields 30 to 42 are copied from the form boxes exactly as typed, starting
                    ' with free acres. They are not converted, so any text in a box is stored as
                    ' it is.
                    PrintLine(1, "#!" & txtacreslibres.Text & "!#")
                    PrintLine(1, "#!" & txtmaison.Text & "!#")
                    PrintLine(1, "#!" & txtferme.Text & "!#")
                    PrintLine(1, "#!" & txtscierie.Text & "!#")
                    PrintLine(1, "#!" & txtmine.Text & "!#")
                    PrintLine(1, "#!" & txtauberge.Text & "!#")
                    PrintLine(1, "#!" & txttemple.Text & "!#")
                    PrintLine(1, "#!" & txttour.Text & "!#")
                    PrintLine(1, "#!" & txtfort.Text & "!#")
                    PrintLine(1, "#!" & txtforge.Text & "!#")
                    PrintLine(1, "#!" & txtecurie.Text & "!#")
                    PrintLine(1, "#!" & txtplaceforte.Text & "!#")
                    PrintLine(1, "#!" & txtchateau.Text & "!#")
                    FileClose(1)
                    MsgBox("Vos taux de batiments ont été enregistrés avec succès", vbOKOnly, "Enregistrement complété")
                End If
            Case 1
                ' Each click creates a new help window. Show is modeless, so several can be open
                ' at once.
                Dim aide As New aidebat
                aide.Show()
        End Select

    End Sub

    Private Sub txtmaison_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmaison.TextChanged

        ' The handler runs only while modif is 0. Any other value lets code set texts without
        ' checks or recalculation.
        If modif = 0 Then
            ' Assigning "0" raises TextChanged again. The nested call validates and recalculates
            ' with "0", and then this call continues and repeats that work.
            If txtmaison.Text = "" Then txtmaison.Text = "0"
            ' The division gives a Double, so 601 houses on 1000 acres gives 60.1 and is rejected,
            ' while 600 gives exactly 60 and passes. With 0 acres, any positive count divides to
            ' infinity and is rejected, but 0 divided by 0 gives NaN, which is not greater than
            ' 60, so it passes.
            If CLng(txtmaison.Text) / CLng(txtacre.Text) * 100 > 60 Then
                MsgBox("Il est impossible d'avoir un pourcentage de maisons supérieur à 60%", vbOKOnly, "Taux supérieur")
                ' The reset re-enters this handler, and that call passes both checks and runs the
                ' recalculations with 0 before the Exit Sub below.
                txtmaison.Text = "0"
                Exit Sub
            End If

            ' The limit is the acres minus every other building, so this box's own old value is
            ' not counted. For example, 1000 acres with 700 used elsewhere allows up to 300
            ' houses, and 301 is rejected. Every other box must hold a number, because only the
            ' chateau box is treated as 0 when blank. A non-numeric box makes the conversion
            ' throw, since this handler catches nothing.
            If CInt(txtmaison.Text) > CLng(txtacre.Text) - (CLng(txtferme.Text) + CLng(txtscierie.Text) + CLng(txtmine.Text) + CLng(txttemple.Text) + CLng(txtauberge.Text) + CLng(txttour.Text) + CLng(txtfort.Text) + CLng(txtforge.Text) + CLng(txtecurie.Text) + CLng(txtplaceforte.Text) + CLng(txtatelier.Text) + CLng(txtmonument.Text) + CLng(IIf(txtchateau.Text = "", 0, txtchateau.Text))) Then
                MsgBox("La valeur entrée dépasse le nombre d'acre libre disponible", vbOKOnly, "Taux supérieur")
                txtmaison.Text = "0"
                Exit Sub
            End If

            ' Every handler in this file calls ajustertaux before its building-specific
            ' recalculations. Houses then refresh population and employment.
            ajustertaux()
            calculerpop()
            calculeremploi()

        End If

    End Sub

    ''' <summary>
    ''' Farms, like sawmills, mines, inns and temples below, have no percentage ceiling. Only the
    ''' free-acre test applies to them.
    ''' </summary>
    Private Sub txtferme_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtferme.TextChanged

        If modif = 0 Then
            If txtferme.Text = "" Then txtferme.Text = "0"

            ' Same free-acre test as for houses, with the farm count excluded from the sum and the
            ' house count included.
            If CInt(txtferme.Text) > CLng(txtacre.Text) - (CLng(txtmaison.Text) + CLng(txtscierie.Text) + CLng(txtmine.Text) + CLng(txttemple.Text) + CLng(txtauberge.Text) + CLng(txttour.Text) + CLng(txtfort.Text) + CLng(txtforge.Text) + CLng(txtecurie.Text) + CLng(txtplaceforte.Text) + CLng(txtatelier.Text) + CLng(txtmonument.Text) + CLng(IIf(txtchateau.Text = "", 0, txtchateau.Text))) Then
                MsgBox("La valeur entrée dépasse le nombre d'acre libre disponible", vbOKOnly, "Taux supérieur")
                txtferme.Text = "0"
                Exit Sub
            End If

            ajustertaux()
            ' A farm change also refreshes employment and the food figure computed by
            ' calculerdimnourriture.
            calculerferme()
            calculeremploi()
            calculerdimnourriture()

        End If

    End Sub

    Private Sub txtscierie_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtscierie.TextChanged

        If modif = 0 Then
            If txtscierie.Text = "" Then txtscierie.Text = "0"

            ' Sawmills are limited only by the acres left after all the other buildings.
            If CInt(txtscierie.Text) > CLng(txtacre.Text) - (CLng(txtmaison.Text) + CLng(txtferme.Text) + CLng(txtmine.Text) + CLng(txttemple.Text) + CLng(txtauberge.Text) + CLng(txttour.Text) + CLng(txtfort.Text) + CLng(txtforge.Text) + CLng(txtecurie.Text) + CLng(txtplaceforte.Text) + CLng(txtatelier.Text) + CLng(txtmonument.Text) + CLng(IIf(txtchateau.Text = "", 0, txtchateau.Text))) Then
                MsgBox("La valeur entrée dépasse le nombre d'acre libre disponible", vbOKOnly, "Taux supérieur")
                txtscierie.Text = "0"
                Exit Sub

            End If

            ajustertaux()
            ' A sawmill change refreshes the wood figures through calculerbois and
            ' calculerdimbois, with employment in between.
            calculerbois()
            calculeremploi()
            calculerdimbois()


        End If

    End Sub

    Private Sub txtmine_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmine.TextChanged
        If modif = 0 Then
            If txtmine.Text = "" Then txtmine.Text = "0"

            ' Mines use the same free-acre limit, with the sawmill count now among the other
            ' buildings.
            If CInt(txtmine.Text) > CLng(txtacre.Text) - (CLng(txtmaison.Text) + CLng(txtferme.Text) + CLng(txtscierie.Text) + CLng(txttemple.Text) + CLng(txtauberge.Text) + CLng(txttour.Text) + CLng(txtfort.Text) + CLng(txtforge.Text) + CLng(txtecurie.Text) + CLng(txtplaceforte.Text) + CLng(txtatelier.Text) + CLng(txtmonument.Text) + CLng(IIf(txtchateau.Text = "", 0, txtchateau.Text))) Then
                MsgBox("La valeur entrée dépasse le nombre d'acre libre disponible", vbOKOnly, "Taux supérieur")
                txtmine.Text = "0"
                Exit Sub

            End If

            ajustertaux()
            ' A mine change calls calculeror and calculerdimrev before employment, unlike the
            ' other handlers, which refresh employment earlier or not at all.
            calculeror()
            calculerdimrev()
            calculeremploi()
        End If

    End Sub

    Private Sub txtauberge_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtauberge.TextChanged

        If modif = 0 Then
            If txtauberge.Text = "" Then txtauberge.Text = "0"

            ' Inns use the same free-acre limit, summing every building except the inn itself.
            If CInt(txtauberge.Text) > CLng(txtacre.Text) - (CLng(txtmaison.Text) + CLng(txtferme.Text) + CLng(txtscierie.Text) + CLng(txttemple.Text) + CLng(txtmine.Text) + CLng(txttour.Text) + CLng(txtfort.Text) + CLng(txtforge.Text) + CLng(txtecurie.Text) + CLng(txtplaceforte.Text) + CLng(txtatelier.Text) + CLng(txtmonument.Text) + CLng(IIf(txtchateau.Text = "", 0, txtchateau.Text))) Then
                MsgBox("La valeur entrée dépasse le nombre d'acre libre disponible", vbOKOnly, "Taux supérieur")
                txtauberge.Text = "0"
                Exit Sub
            End If

            ' Unlike the other building handlers here, the inn handler does not call
            ' calculeremploi. It refreshes population and the three figures computed by
            ' calculerdimrev, calculerdimnourriture and calculerdimbois.
            ajustertaux()
            calculerpop()
            calculerdimrev()
            calculerdimnourriture()
            calculerdimbois()
        End If


    End Sub

    Private Sub txttemple_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttemple.TextChanged
        If modif = 0 Then
            If txttemple.Text = "" Then txttemple.Text = "0"

            ' Temples use the same free-acre limit, with the inn count now among the other
            ' buildings.
            If CInt(txttemple.Text) > CLng(txtacre.Text) - (CLng(txtmaison.Text) + CLng(txtferme.Text) + CLng(txtscierie.Text) + CLng(txtauberge.Text) + CLng(txtmine.Text) + CLng(txttour.Text) + CLng(txtfort.Text) + CLng(txtforge.Text) + CLng(txtecurie.Text) + CLng(txtplaceforte.Text) + CLng(txtatelier.Text) + CLng(txtmonument.Text) + CLng(IIf(txtchateau.Text = "", 0, txtchateau.Text))) Then
                MsgBox("La valeur entrée dépasse le nombre d'acre libre disponible", vbOKOnly, "Taux supérieur")
                txttemple.Text = "0"
                Exit Sub
            End If

            ' A temple change triggers only ajustertaux and the employment recalculation.
            ajustertaux()
            calculeremploi()
        End If
    End Sub

End Class
