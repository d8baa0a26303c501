Option Explicit On
Partial Public Class frmbatiment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tag 0 rewrites the profile file with this form's acre and building values after a Yes/No
    ''' prompt; tag 1 opens the help window.
    ''' </summary>
    Private Sub tbar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbar1.ButtonClick
        Dim intconf As Integer

        Select Case e.Button.Tag

            Case 0
                intconf = MsgBox("Voulez-vous actualiser vos taux de batiement (incluant votre nombre acres) avec les informations de ce formulaire ", vbYesNo, "Enregistrement des infos de bases")

                ' 6 is the Yes result returned by MsgBox.
                If intconf = 6 Then
                    Dim i As Integer
                    Dim chaine As String
                    Dim elametair As String
                    Dim elference As String
                    Dim eloutiw As String
                    Dim eloutir As String
                    Dim eleclou As String
                    Dim eleclob As String
                    Dim eleclor As String
                    Dim elemaiw As String
                    Dim elemair As String
                    Dim elepfew As Integer
                    Dim elepfer As Long
                    Dim eleflaw As Long
                    Dim eleflar As Long
                    Dim elegeniw As Long
                    Dim elegenir As Long
                    Dim elepiedw As Long
                    Dim elepiedr As Long
                    Dim elecheb As Long
                    Dim elecher As Integer
                    Dim eleaigb As Integer
                    Dim eleaigr As Integer
                    Dim eleziw As Integer
                    Dim ezr As Long
                    Dim ehf As Integer
                    Dim eob As Integer
                    Dim eiw As Integer
                    Dim eir As Integer
                    Dim etob As Integer
                    Dim etow As Integer
                    Try
                        ' The file holds one value per line wrapped in "#!" and "!#". Only the
                        ' first 29 fields are read, a whole line each, and the markers are
                        ' stripped.
                        FileOpen(1, "profilh.dat", OpenMode.Input)
                        For i = 1 To 29
                            chaine = LineInput(1)
                            chaine = Replace(chaine, "!#", "")
                            chaine = Replace(chaine, "#!", "")
                            Select Case i
                                Case 1
                                    elametair = chaine
                                Case 2
                                    elference = chaine
                                Case 3
                                    eloutiw = chaine
                                Case 4
                                    eloutir = chaine
                                Case 5
                                    eleclou = chaine
                                Case 6
                                    eleclob = chaine
                                Case 7
                                    eleclor = chaine
                                Case 8
                                    elemaiw = chaine
                                Case 9
                                    elemair = chaine
                                Case 10
                                    ' Fields 10 to 29 must be numeric. A non-numeric value throws
                                    ' here and cancels the save.
                                    elepfew = CInt(chaine)
                                Case 11
                                    elepfer = CLng(chaine)
                                Case 12
                                    eleflaw = CLng(chaine)
                                Case 13
                                    eleflar = CLng(chaine)
                                Case 14
                                    elegeniw = CLng(chaine)
                                Case 15
                                    elegenir = CLng(chaine)
                                Case 16
                                    elepiedw = CLng(chaine)
                                Case 17
                                    elepiedr = CLng(chaine)
                                Case 18
                                    elecheb = CLng(chaine)
                                Case 19
                                    elecher = CInt(chaine)
                                Case 20
                                    eleaigb = CInt(chaine)
                                Case 21
                                    eleaigr = CInt(chaine)
                                Case 22
                                    eleziw = CInt(chaine)
                                Case 23
                                    ezr = CLng(chaine)
                                Case 24
                                    ehf = CInt(chaine)
                                Case 25
                                    eob = CInt(chaine)
                                Case 26
                                    eiw = CInt(chaine)
                                Case 27
                                    eir = CInt(chaine)
                                Case 28
                                    etob = CInt(chaine)
                                Case 29
                                    etow = CInt(chaine)
                            End Select

                        Next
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
                    ' Output mode truncates the file, and the whole profile is rebuilt from the
                    ' values just read plus this form's boxes. The write order must keep the
                    ' positions the loop above reads.
                    FileOpen(1, "profilh.dat", OpenMode.Output)
                    PrintLine(1, "#!" & elametair & "!#")
                    PrintLine(1, "#!" & elference & "!#")
                    PrintLine(1, "#!" & eloutiw & "!#")
                    PrintLine(1, "#!" & eloutir & "!#")
                    PrintLine(1, "#!" & eleclou & "!#")
                    PrintLine(1, "#!" & eleclob & "!#")
                    PrintLine(1, "#!" & eleclor & "!#")
                    PrintLine(1, "#!" & elemaiw & "!#")
                    PrintLine(1, "#!" & elemair & "!#")
                    PrintLine(1, "#!" & CStr(elepfew) & "!#")
                    ' Field 11 takes this form's acre count. The value read into elepfer is
                    ' dropped.
                    PrintLine(1, "#!" & txtacre.Text & "!#")
                    PrintLine(1, "#!" & CStr(eleflaw) & "!#")
                    PrintLine(1, "#!" & CStr(eleflar) & "!#")
                    PrintLine(1, "#!" & CStr(elegeniw) & "!#")
                    PrintLine(1, "#!" & CStr(elegenir) & "!#")
                    PrintLine(1, "#!" & CStr(elepiedw) & "!#")
                    PrintLine(1, "#!" & CStr(elepiedr) & "!#")
                    PrintLine(1, "#!" & CStr(elecheb) & "!#")
                    PrintLine(1, "#!" & CStr(elecher) & "!#")
                    PrintLine(1, "#!" & CStr(eleaigb) & "!#")
                    PrintLine(1, "#!" & CStr(eleaigr) & "!#")
                    PrintLine(1, "#!" & CStr(eleziw) & "!#")
                    PrintLine(1, "#!" & CStr(ezr) & "!#")
                    PrintLine(1, "#!" & CStr(ehf) & "!#")
                    PrintLine(1, "#!" & CStr(eob) & "!#")
                    PrintLine(1, "#!" & CStr(eiw) & "!#")
                    PrintLine(1, "#!" & CStr(eir) & "!#")
                    PrintLine(1, "#!" & CStr(etob) & "!#")
                    PrintLine(1, "#!" & CStr(etow) & "!#")
                    ' Fields 30 to 42 hold free acres and then the building counts. This method
                    ' writes them but never reads them back.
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
                Dim frmaides As New System.Windows.Forms.Form
                frmaides = New aidebat
                ' Show is modeless, so each click opens another help window.
                frmaides.Show()
        End Select

    End Sub

    Private Sub txtmaison_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmaison.TextChanged

        ' modif is an Integer compared to False, so the handler runs only while it is 0. Any other
        ' value lets code set texts without checks or recalculation.
        If modif = False Then
            ' Writing "0" here re-enters this handler. The nested call runs the checks and
            ' recalculations, then this call repeats them with the same value.
            If txtmaison.Text = "" Then txtmaison.Text = CStr(0)
            Dim newgp As Long
            newgp = CLng(txtmaison.Text)
            Dim newga As Long
            newga = CLng(txtacre.Text)
            Dim newgsec As Double
            ' This is a share of all acres, not of free acres: 700 houses on 1000 acres gives 70
            ' and is refused. With 0 acres, a positive count gives infinity and is refused, while
            ' a count of 0 gives NaN and passes.
            newgsec = (newgp / newga) * 100

            If newgsec > 60 Then
                MsgBox("Il est impossible d'avoir un pourcentage de maisons supérieur à 60%", vbOKOnly, "Taux supérieur")
                txtmaison.Text = CStr(0)
                Exit Sub
            End If

            ' Free land is total acres minus every other building, this box excluded. Example:
            ' 1000 acres with 850 used elsewhere allows at most 150 houses. Every other box except
            ' the castle must hold a number, since CLng of an empty string throws. This box's own
            ' value goes through CInt and overflows above the Integer range.
            If CInt(txtmaison.Text) > CLng(txtacre.Text) - (CLng(txtferme.Text) + CLng(txtscierie.Text) + CLng(txtmine.Text) + CLng(txttemple.Text) + CLng(txtauberge.Text) + CLng(txttour.Text) + CLng(txtfort.Text) + CLng(txtforge.Text) + CLng(txtecurie.Text) + CLng(txtplaceforte.Text) + CLng(txtatelier.Text) + CLng(txtmonument.Text) + CLng(IIf(txtchateau.Text = "", 0, txtchateau.Text))) Then
                MsgBox("La valeur entrée dépasse le nombre d'acre libre disponible", vbOKOnly, "Taux supérieur")
                ' Setting the text to "0" raises TextChanged again. The nested call recalculates
                ' with 0 before this Exit Sub returns.
                txtmaison.Text = CStr(0)
                Exit Sub
            End If

            ajustertaux()
            calculerpop()
            calculeremploi()

        End If

    End Sub

    ''' <summary>
    ''' This uses the same free-land check as the house box, without the 60% cap. Resetting to "0"
    ''' re-enters this handler, which then recalculates with 0.
    ''' </summary>
    Private Sub txtferme_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtferme.TextChanged

        If modif = False Then
            If txtferme.Text = "" Then txtferme.Text = CStr(0)

            If CInt(txtferme.Text) > CLng(txtacre.Text) - (CLng(txtmaison.Text) + CLng(txtscierie.Text) + CLng(txtmine.Text) + CLng(txttemple.Text) + CLng(txtauberge.Text) + CLng(txttour.Text) + CLng(txtfort.Text) + CLng(txtforge.Text) + CLng(txtecurie.Text) + CLng(txtplaceforte.Text) + CLng(txtatelier.Text) + CLng(txtmonument.Text) + CLng(IIf(txtchateau.Text = "", 0, txtchateau.Text))) Then
                MsgBox("La valeur entrée dépasse le nombre d'acre libre disponible", vbOKOnly, "Taux supérieur")
                txtferme.Text = CStr(0)
                Exit Sub
            End If

            ajustertaux()
            calculerferme()
            calculeremploi()
            calculerdimnourriture()

        End If

    End Sub

    ''' <summary>
    ''' This uses the same free-land rule, excluding this box from the sum of used acres.
    ''' </summary>
    Private Sub txtscierie_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtscierie.TextChanged

        If modif = False Then
            If txtscierie.Text = "" Then txtscierie.Text = CStr(0)

            If CInt(txtscierie.Text) > CLng(txtacre.Text) - (CLng(txtmaison.Text) + CLng(txtferme.Text) + CLng(txtmine.Text) + CLng(txttemple.Text) + CLng(txtauberge.Text) + CLng(txttour.Text) + CLng(txtfort.Text) + CLng(txtforge.Text) + CLng(txtecurie.Text) + CLng(txtplaceforte.Text) + CLng(txtatelier.Text) + CLng(txtmonument.Text) + CLng(IIf(txtchateau.Text = "", 0, txtchateau.Text))) Then
                MsgBox("La valeur entrée dépasse le nombre d'acre libre disponible", vbOKOnly, "Taux supérieur")
                txtscierie.Text = CStr(0)
                Exit Sub

            End If

            ajustertaux()
            calculerbois()
            calculeremploi()
            calculerdimbois()


        End If

    End Sub

    Private Sub txtmine_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmine.TextChanged
        If modif = False Then
            If txtmine.Text = "" Then txtmine.Text = CStr(0)

            If CInt(txtmine.Text) > CLng(txtacre.Text) - (CLng(txtmaison.Text) + CLng(txtferme.Text) + CLng(txtscierie.Text) + CLng(txttemple.Text) + CLng(txtauberge.Text) + CLng(txttour.Text) + CLng(txtfort.Text) + CLng(txtforge.Text) + CLng(txtecurie.Text) + CLng(txtplaceforte.Text) + CLng(txtatelier.Text) + CLng(txtmonument.Text) + CLng(IIf(txtchateau.Text = "", 0, txtchateau.Text))) Then
                MsgBox("La valeur entrée dépasse le nombre d'acre libre disponible", vbOKOnly, "Taux supérieur")
                txtmine.Text = CStr(0)
                Exit Sub

            End If

            ajustertaux()
            calculeror()
            calculerdimrev()
            calculeremploi()
        End If

    End Sub

    ''' <summary>
    ''' This uses the same free-land rule. Inns trigger population and all three shortfall
    ''' recalculations, but no employment recalculation.
    ''' </summary>
    Private Sub txtauberge_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtauberge.TextChanged

        If modif = False Then
            If txtauberge.Text = "" Then txtauberge.Text = CStr(0)

            If CInt(txtauberge.Text) > CLng(txtacre.Text) - (CLng(txtmaison.Text) + CLng(txtferme.Text) + CLng(txtscierie.Text) + CLng(txttemple.Text) + CLng(txtmine.Text) + CLng(txttour.Text) + CLng(txtfort.Text) + CLng(txtforge.Text) + CLng(txtecurie.Text) + CLng(txtplaceforte.Text) + CLng(txtatelier.Text) + CLng(txtmonument.Text) + CLng(IIf(txtchateau.Text = "", 0, txtchateau.Text))) Then
                MsgBox("La valeur entrée dépasse le nombre d'acre libre disponible", vbOKOnly, "Taux supérieur")
                txtauberge.Text = CStr(0)
                Exit Sub
            End If

            ajustertaux()
            calculerpop()
            calculerdimrev()
            calculerdimnourriture()
            calculerdimbois()
        End If


    End Sub

    Private Sub txttemple_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttemple.TextChanged
        If modif = False Then
            If txttemple.Text = "" Then txttemple.Text = CStr(0)

            If CInt(txttemple.Text) > CLng(txtacre.Text) - (CLng(txtmaison.Text) + CLng(txtferme.Text) + CLng(txtscierie.Text) + CLng(txtauberge.Text) + CLng(txtmine.Text) + CLng(txttour.Text) + CLng(txtfort.Text) + CLng(txtforge.Text) + CLng(txtecurie.Text) + CLng(txtplaceforte.Text) + CLng(txtatelier.Text) + CLng(txtmonument.Text) + CLng(IIf(txtchateau.Text = "", 0, txtchateau.Text))) Then
                MsgBox("La valeur entrée dépasse le nombre d'acre libre disponible", vbOKOnly, "Taux supérieur")
                txttemple.Text = CStr(0)
                Exit Sub
            End If

            ajustertaux()
            calculeremploi()
        End If
    End Sub

End Class
