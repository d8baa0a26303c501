' Event handlers for the calculator form that keep the defence and attack totals, the odds, the
' acre range and other derived fields in step with what the user types, plus a toolbar that
' switches panels, opens other forms and rewrites the profile file. Most numeric textbox handlers
' first force empty, non-numeric or over-limit text to "0". They then store the value on
' arrayjoueur(1) for defence fields or arrayjoueur(0) for attack fields. Last, they recompute
' txttotaldef from the current text of many defence controls, and then txtchance from both totals.
' The save button reads profilh.dat, keeps its text fields and building counts, and writes all 42
' lines back with current form values in between.
Partial Public Class frmcalculator
    Inherits System.Windows.Forms.Form

#Region " ZONE NON GÉRÉ "


    Private Sub txtgendef_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgendef.TextChanged
        ' Setting Text to "0" here raises TextChanged again, so the handler runs once more on "0"
        ' and passes both checks. Values above the limit are reset to 0, not capped.
        If txtgendef.Text = "" Or Not IsNumeric(txtgendef.Text) Then
            txtgendef.Text = "0"
        End If
        ' Unlike the other fields, this one is checked with CDbl against 1,000,000. The others use
        ' CLng against 100 or 100,000.
        If CDbl(txtgendef.Text) > 1000000 Then
            txtgendef.Text = "0"
        End If
        arrayjoueur(1).general_defensif = txtgendef.Text
        ' The total must be written before the next line, because calculerchance reads
        ' txttotaldef.Text, not a cached number.
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    Private Sub txtconsdef_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtconsdef.TextChanged
        If txtconsdef.Text = "" Or Not IsNumeric(txtconsdef.Text) Then
            txtconsdef.Text = "0"
        End If
        ' Any value over 100 is set back to 0. For example, 150 becomes "0", and the recursive
        ' call then stores 0 on the player.
        If CLng(txtconsdef.Text) > 100 Then
            txtconsdef.Text = "0"
        End If
        arrayjoueur(1).conseiller_force_defense = txtconsdef.Text
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    ''' <summary>
    ''' The checkbox maps to bonus_roi as 1 or 0, and the defence total and odds are then recomputed
    ''' with the new flag.
    ''' </summary>
    Private Sub roi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles roi.CheckedChanged
        If roi.CheckState = CheckState.Checked Then
            arrayjoueur(1).bonus_roi = 1
        Else
            arrayjoueur(1).bonus_roi = 0
        End If
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    Private Sub txtdefdieux_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdefdieux.TextChanged
        If txtdefdieux.Text = "" Or Not IsNumeric(txtdefdieux.Text) Then
            txtdefdieux.Text = "0"
        End If
        If CLng(txtdefdieux.Text) > 100 Then
            txtdefdieux.Text = "0"
        End If
        arrayjoueur(1).defense_dieux = txtdefdieux.Text
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)

    End Sub

    ''' <summary>
    ''' The attack acreage is not stored on a player. It is passed as text to the defence total and
    ''' to the attacker's calculermin and calculermax. Writing txtacremin then raises
    ''' txtacremin_TextChanged, which refreshes txtdesmin.
    ''' </summary>
    Private Sub txtacreatt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtacreatt.TextChanged
        If txtacreatt.Text = "" Or Not IsNumeric(txtacreatt.Text) Then
            txtacreatt.Text = "0"
        End If
        If CLng(txtacreatt.Text) > 100000 Then
            txtacreatt.Text = "0"
        End If
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
        txtacremin.Text = arrayjoueur(0).calculermin(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
        txtacremax.Text = arrayjoueur(0).calculermax(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Apart from the totals and acre range, this also refreshes txtfort from the fortune and the
    ''' defence acreage, using the same formula as txtfortunité_TextChanged.
    ''' </summary>
    Private Sub txtacredef_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtacredef.TextChanged
        If txtacredef.Text = "" Or Not IsNumeric(txtacredef.Text) Then
            txtacredef.Text = "0"
        End If

        If CLng(txtacredef.Text) > 100000 Then
            txtacredef.Text = "0"
        End If
        ' The check for 0 acres prevents a division by zero. With 0 acres, txtfort keeps whatever
        ' it showed before.
        If CLng(txtacredef.Text) <> 0 Then
            Dim fortunite As Long = txtfortunité.Text
            Dim acres As Long = txtacredef.Text
            Dim resultat As Single
            If arrayjoueur(1).Type_race = 10 Then
                ' VB's "/" is floating-point division. For fortune 500 and acres 1000:
                ' 500/1000*100*4 = 200 for race type 10, and *3 gives 150 for any other race.
                resultat = fortunite / acres * 100 * 4
            Else
                resultat = fortunite / acres * 100 * 3
            End If
            ' The Single result is rounded to a whole number by CLng before display.
            txtfort.Text = CLng(resultat)
        End If
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
        txtacremin.Text = arrayjoueur(0).calculermin(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
        txtacremax.Text = arrayjoueur(0).calculermax(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
    End Sub

    Private Sub pandef_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pandef.Paint

    End Sub

    ''' <summary>
    ''' A change of fortune only refreshes txtfort. The defence total and odds are not recomputed
    ''' here.
    ''' </summary>
    Private Sub txtfortunité_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtfortunité.TextChanged
        If txtfortunité.Text = "" Or Not IsNumeric(txtfortunité.Text) Then
            txtfortunité.Text = "0"
        End If
        If CLng(txtfortunité.Text) > 100000 Then
            txtfortunité.Text = "0"
        End If
        ' This reads the acreage textbox, not the fortune, so the formula runs only while the
        ' defence acreage is non-zero.
        If CLng(txtacredef.Text) <> 0 Then
            Dim fortunite As Long = txtfortunité.Text
            Dim acres As Long = txtacredef.Text
            Dim resultat As Single
            If arrayjoueur(1).Type_race = 10 Then
                resultat = fortunite / acres * 100 * 4
            Else
                resultat = fortunite / acres * 100 * 3
            End If
            txtfort.Text = CLng(resultat)
        End If
    End Sub

    ''' <summary>
    ''' For type index 3 only, the minimum acreage is scaled by 100/88 and then by 0.12. For
    ''' example, 88 acres gives 88*100/88*0.12 = 12. Every other type shows 0.
    ''' </summary>
    Private Sub txtacremin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtacremin.TextChanged
        If cbotype.SelectedIndex = 3 Then
            txtdesmin.Text = CLng(CSng(CDbl(txtacremin.Text) * 100) / 88 * 0.12)
        Else
            txtdesmin.Text = CLng(0)
        End If
    End Sub

    Private Sub cboperiode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboperiode.SelectedIndexChanged
        ' Type indexes 1 and 3 are not kept with period indexes 0 or 2. Such a pair sends the type
        ' back to index 0 before anything is computed.
        If (cbotype.SelectedIndex = 1 Or cbotype.SelectedIndex = 3) And (cboperiode.SelectedIndex = 0 Or cboperiode.SelectedIndex = 2) Then
            cbotype.SelectedIndex = 0
        End If
        ' The period is stored on the attacker before the calculations below, so they use the new
        ' value.
        arrayjoueur(0).periode = cboperiode.SelectedIndex
        ' The two zeros take the places that the defence call fills with txtpaysan and
        ' txtmendiant.
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, 0, 0, txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtacremax.Text = arrayjoueur(0).calculermax(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
        txtacremin.Text = arrayjoueur(0).calculermin(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
    End Sub

    ''' <summary>
    ''' The tag of the clicked button picks the panel to raise: 0 for pancalcul, 1 for panperte. The
    ''' button is then the only one of the first four left pushed.
    ''' </summary>
    Private Sub tbcalculateur_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)
        Dim i As Integer
        Select Case e.Button.Tag
            Case 0
                e.Button.Pushed = True
                pancalcul.BringToFront()
            Case 1
                e.Button.Pushed = True
                panperte.BringToFront()
        End Select
        For i = 0 To 3
            ' Tag is compared with CStr(i), so buttons whose tag matches the loop index as text
            ' are left as they are.
            If e.Button.Tag <> CStr(i) Then
                tbcalculateur.Buttons(i).Pushed = False
            End If
        Next

    End Sub

    ''' <summary>
    ''' The logistics value goes on the attacker, and txtjour is recomputed by calculerretour for
    ''' the selected type.
    ''' </summary>
    Private Sub txtsclogistique_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsclogistique.TextChanged
        If txtsclogistique.Text = "" Or Not IsNumeric(txtsclogistique.Text) Then
            txtsclogistique.Text = "0"
        End If
        If CLng(txtsclogistique.Text) > 100 Then
            txtsclogistique.Text = "0"
        End If
        arrayjoueur(0).science_logistique = txtsclogistique.Text
        txtjour.Text = arrayjoueur(0).calculerretour(cbotype.SelectedIndex)
    End Sub

    Private Sub panperte_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub


#End Region

#Region " ZONE GÉRÉ "

    ''' <summary>
    ''' The clicked button's Tag chooses the action. Tag 7 saves the profile and leaves every
    ''' button's pushed state unchanged. Any other tag pushes the clicked button, and the loop at
    ''' the end releases the rest.
    ''' </summary>
    Private Sub tbcalculateur_ButtonClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbcalculateur.ButtonClick
        'On remet toutes boutons à "non enfoncé"
        Dim ii As Integer

        If e.Button.Tag <> 7 Then
            e.Button.Pushed = True
        End If

        Select Case e.Button.Tag
            Case 0
                pancalcul.BringToFront()
            Case 1
                panperte.BringToFront()
            ' Tag 4, and any tag not listed, falls to Case Else and raises panconstr.
            Case 2
                'La panneau pansiege doit se trouver sur le devant et être visible
                pansiege.BringToFront()
            ' Tags 3, 6 and 8 create and show a new modeless form on each click, so repeated
            ' clicks open several windows.
            Case 3
                Dim batiments As New frmbatiment
                batiments.Show()
            Case 5
                pancolle.BringToFront()
            Case 6
                Dim profil As New frmprofil
                profil.Show()
            Case 7
                Dim ok As Integer
                ' The save goes ahead only if the user answers Yes. A No answer leaves the file as
                ' it is.
                ok = MsgBox("Voulez-vous actualiser vos informations de bases avec les informations actuelles ", MsgBoxStyle.YesNo, "Enregistrement des infos de bases")
                If ok = vbYes Then
                    Dim maison, temple As Integer
                    Dim tour As Integer
                    Dim mine, fort As Integer
                    Dim ferme, scierie, forge As Integer
                    Dim usager, style, provenance, seigneur, seigneurie, sexe, url, comgen As String
                    Dim i, acreslibres As Integer
                    Dim auberge, ecurie As Integer
                    Dim placeforte, chateau As Integer
                    Dim chaine, comroy As String
                    Try
                        ' File number 1 is used both for reading and for writing. The relative
                        ' name resolves against the current working directory.
                        FileOpen(1, "profilh.dat", OpenMode.Input)
                        For i = 1 To 42
                            ' A whole line is one field, commas included.
                            chaine = LineInput(1)
                            ' The "#!" and "!#" markers are removed wherever they appear in the
                            ' line, even inside the text, and are added back around each field on
                            ' write.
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
                                Case 30
                                    ' Assigning to an Integer throws on a non-numeric entry, and
                                    ' the Catch then cancels the save.
                                    acreslibres = chaine
                                Case 31
                                    maison = chaine
                                Case 32
                                    ferme = chaine
                                Case 33
                                    scierie = chaine
                                Case 34
                                    mine = chaine
                                Case 35
                                    auberge = chaine
                                Case 36
                                    temple = chaine
                                Case 37
                                    tour = chaine
                                Case 38
                                    fort = chaine
                                Case 39
                                    forge = chaine
                                Case 40
                                    ecurie = chaine
                                Case 41
                                    placeforte = chaine
                                Case 42
                                    chateau = chaine
                            End Select

                        Next

                        FileClose(1)

                    Catch ex As IO.IOException
                        ' A missing or short file: the fields not read are written as empty text
                        ' or 0.
                        FileClose(1)
                    Catch
                        ' A field that does not hold a number stops the save, and the file stays
                        ' as it is.
                        FileClose(1)
                        MsgBox("Le fichier profilh.dat contient une valeur invalide, il n'a pas été modifié", MsgBoxStyle.OkOnly, "Enregistrement annulé")
                        Exit Sub
                    End Try
                    ' OpenMode.Output truncates the file. The same 42-line order is then written:
                    ' 9 text fields, 20 values from the form, then 13 counts.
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
                    ' A combo box with nothing selected writes -1 here and at the other
                    ' SelectedIndex lines.
                    PrintLine(1, "#!" & cboraceatt.SelectedIndex & "!#")
                    PrintLine(1, "#!" & txtacreatt.Text & "!#")
                    PrintLine(1, "#!" & txtsentatt.Text & "!#")
                    PrintLine(1, "#!" & txtguerrieratt.Text & "!#")
                    PrintLine(1, "#!" & txtarcheratt.Text & "!#")
                    PrintLine(1, "#!" & txteliteatt.Text & "!#")
                    PrintLine(1, "#!" & txtchevaux.Text & "!#")
                    ' The form values are written as they appear in their textboxes, with no
                    ' numeric check.
                    PrintLine(1, "#!" & txttre.Text & "!#")
                    PrintLine(1, "#!" & txtona.Text & "!#")
                    PrintLine(1, "#!" & cbomagieatt.SelectedIndex & "!#")
                    PrintLine(1, "#!" & cboperiode.SelectedIndex & "!#")
                    PrintLine(1, "#!" & txtsctactique.Text & "!#")
                    PrintLine(1, "#!" & txtsclogistique.Text & "!#")
                    PrintLine(1, "#!" & txtgenoff.Text & "!#")
                    PrintLine(1, "#!" & txtconsatt.Text & "!#")
                    PrintLine(1, "#!" & txtconsgen.Text & "!#")
                    PrintLine(1, "#!" & txtconschevaux.Text & "!#")
                    PrintLine(1, "#!" & txtplaceforte.Text & "!#")
                    PrintLine(1, "#!" & txtconsjour.Text & "!#")
                    PrintLine(1, "#!" & txtpertecons.Text & "!#")
                    PrintLine(1, "#!" & acreslibres & "!#")
                    PrintLine(1, "#!" & maison & "!#")
                    PrintLine(1, "#!" & ferme & "!#")
                    PrintLine(1, "#!" & scierie & "!#")
                    PrintLine(1, "#!" & mine & "!#")
                    PrintLine(1, "#!" & auberge & "!#")
                    PrintLine(1, "#!" & temple & "!#")
                    PrintLine(1, "#!" & tour & "!#")
                    PrintLine(1, "#!" & fort & "!#")
                    PrintLine(1, "#!" & forge & "!#")
                    PrintLine(1, "#!" & ecurie & "!#")
                    PrintLine(1, "#!" & placeforte & "!#")
                    PrintLine(1, "#!" & chateau & "!#")
                    FileClose(1)
                    ' This message shows only after all 42 lines are written and the file is
                    ' closed.
                    MsgBox("Vos paramètres personnels ont été enregistrés avec succès", , "Enregistrement complété")
                End If
            Case 8
                Dim propos As New frmpropos
                propos.Show()
            Case Else
                'La panneau panconstr doit se trouver sur le devant et être visible
                panconstr.BringToFront()
        End Select
        '----
        If e.Button.Tag <> 7 Then
            ' Buttons 0 to 7 are read by index, so the toolbar must hold at least eight buttons.
            ' The clicked one is skipped by comparing tags.
            For ii = 0 To 7
                If tbcalculateur.Buttons(ii).Tag <> e.Button.Tag Then
                    tbcalculateur.Buttons(ii).Pushed = False
                End If
            Next
        End If
    End Sub

#End Region

End Class
