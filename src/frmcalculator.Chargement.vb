' Builds sixteen race records and an attacker/defender pair of players when the form loads, fills
' the race combos in array order, gives the many input boxes their defaults, then overlays the
' attacker's saved values from profilh.dat. Array position is the key shared by all of it: a
' combo's SelectedIndex becomes a player's Type_race, which then indexes arrayrace and the race
' image list. The defender race handler enables or hides race-specific controls, sets the matchup
' flags on the attacker and recomputes the fortress percentage. It then refreshes both point
' totals, the chance, the return days and the acre range through the joueur methods. The arrays
' must be filled before any box is given text, because setting text raises TextChanged handlers,
' such as the defender sentinel one, that read them.
Partial Public Class frmcalculator
    Inherits System.Windows.Forms.Form


    Private Sub frmcalculator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer
        ' Each player sits at a fixed slot below: the attacker in arrayjoueur(0) and the defender
        ' in arrayjoueur(1). Each constructor's first argument equals that slot, and every handler
        ' here reaches the players by these indexes.
        Dim defenseur As joueur = New joueur(1, 0, 2)
        Dim attaquant As joueur = New joueur(0, 0, 2)


        'info races
        Dim nain As clsrace
        Dim orc As clsrace
        Dim elfenoir As clsrace
        Dim hobbit As clsrace
        Dim gargouille As clsrace
        Dim genie As clsrace
        Dim maleas As clsrace
        Dim gobelin As clsrace
        Dim centaure As clsrace
        Dim amazone As clsrace
        Dim cyclope As clsrace
        Dim elfenoble As clsrace
        Dim elfedesbois As clsrace
        Dim humain As clsrace
        Dim morts As clsrace
        Dim lycan As clsrace

        ' These locals matter only until the assignments below; afterwards each race is reached
        ' solely through arrayrace by index.
        elfenoble = New clsrace("Elfe noble", 4, 1, 3, 12, 1, 4, 4, 16, "Seigneur elfe", 1)
        elfenoir = New clsrace("Elfe noir", 4, 1, 5, 4, 1, 4, 4, 10, "Elfe", 1)
        amazone = New clsrace("Amazone", 4, 1, 3, 7, 1, 4, 2, 8, "Valkyrie", 3, 3)
        orc = New clsrace("Orc", 4, 3, 3, 3, 4, 5, 2, 12, "Troll", 1)
        humain = New clsrace("Humain", 4, 1, 3, 6, 1, 4, 2, 10, "Paladin", 1, 1)
        nain = New clsrace("Nain", 4, 1, 3, 8, 1, 4, 2, 9, "Nain", 1)
        centaure = New clsrace("Centaure", 4, 1, 3, 6, 1, 4, 2, 11, "Dryad", 1)
        cyclope = New clsrace("Cyclope", 4, 2, 3, 4, 1, 7, 2, 14, "Golem", 1)
        morts = New clsrace("Morts-vivants", 4, 1, 3, 0, 1, 4, 2, 15, "Vampire", 1)
        hobbit = New clsrace("Hobbit", 4, 1, 3, 6, 1, 4, 2, 7, "Hobbitsage", 1)
        gargouille = New clsrace("Gargouille", 4, 1, 3, 6, 1, 4, 2, 6, "Diablotin", 1)
        genie = New clsrace("Génie", 4, 1, 3, 10, 1, 4, 2, 5, "Gjiin", 1)
        lycan = New clsrace("Lycan", 4, 3, 3, 8, 1, 6, 2, 7, "Loup-vampire", 1)
        elfedesbois = New clsrace("Elfe des bois", 4, 1, 3, 9, 1, 4, 7, 4, "Archer furtif", 1)
        maleas = New clsrace("Maléas", 0, 0, 0, 0, 0, 0, 0, 0, "Furtiak", 1)
        gobelin = New clsrace("Gobelin", 4, 1, 3, 5, 1, 4, 2, 8, "Hobgobelin", 1)

        'remplir array race
        arrayrace(0) = amazone
        arrayrace(1) = centaure
        arrayrace(2) = cyclope
        arrayrace(3) = elfenoble
        arrayrace(4) = elfenoir
        arrayrace(5) = gargouille
        arrayrace(6) = genie
        arrayrace(7) = hobbit
        arrayrace(8) = humain
        arrayrace(9) = morts
        arrayrace(10) = nain
        arrayrace(11) = orc
        arrayrace(12) = lycan
        arrayrace(13) = elfedesbois
        arrayrace(14) = maleas
        arrayrace(15) = gobelin
        'remplir le array joueur
        arrayjoueur(0) = attaquant
        arrayjoueur(1) = defenseur

        'alimente combo racve
        For i = 0 To UBound(arrayrace) - 1
            cboracedef.Items.Add(arrayrace(i).nom)
            cboraceatt.Items.Add(arrayrace(i).nom)
        Next i

        'alimente combo racve profil
        For i = 0 To UBound(arrayrace) - 1
            cboprofilatt.Items.Add(arrayrace(i).nom)
            cboprofildef.Items.Add(arrayrace(i).nom)
        Next i


        ' Integers are turned into text implicitly, and each assignment can raise that box's
        ' TextChanged handler.
        txttotalatt.Text = 0
        txttotaldef.Text = 0
        txtdefdieux.Text = 0


        cboracedef.Text = arrayrace(0).nom
        cboprofilatt.Text = arrayrace(0).nom
        cboprofildef.Text = arrayrace(0).nom
        cboprofildef.SelectedIndex = 0
        cboprofilatt.SelectedIndex = 0

        cboraceatt.Text = arrayrace(0).nom
        cbotype.Text = cbotype.Items(0)
        cboperiode.Text = cboperiode.Items(0)
        cboprestige.Text = cboprestige.Items(0)
        cbomagieatt.SelectedIndex = 0
        cbomagiedef.SelectedIndex = 2
        txtarcheratt.Text = 0
        txtarcherdef.Text = 0
        txtballis.Text = 0
        txtchevaux.Text = 0
        txteliteatt.Text = 0
        txtelitedef.Text = 0
        txtguerrieratt.Text = 0
        txtguerrierdef.Text = 0
        txtsentatt.Text = 0
        txtsentdef.Text = 0
        txtpaysan.Text = 0
        txtmendiant.Text = 0
        txtconschevaux.Text = 0
        txtconsatt.Text = 0
        txtsctactique.Text = 0
        txtsclogistique.Text = 0
        txtplaceforte.Text = 0
        txtconsgen.Text = 0
        txtgenoff.Text = 0
        txtacreatt.Text = 0
        txtacredef.Text = 0
        txtArmuresDef.Text = 0
        txtArmuresAtt.Text = 0
        txtfort.Text = 0
        txtcampement.Text = 0
        txtcampementunite.Text = 0
        txtfortunité.Text = 0
        txtchateaux.Text = 0
        txtgendef.Text = 0
        txtconsdef.Text = 0
        txtacremax.Text = 0
        txtacremin.Text = 0
        ' Return days start at 18; the defender race handler overwrites the value from
        ' calculerretour.
        txtjour.Text = 18
        txtpertecons.Text = 0
        txtconsjour.Text = 0
        txtbonusroylycan.Text = 0
        txtchevauxdef.Text = 0
        txtona.Text = 0
        txttre.Text = 0
        txtvoleurdef.Text = 0
        txtvoleuratt.Text = 0
        txtmageattpc.Text = 0
        txtmageattpt.Text = 0
        txtdefmagept.Text = 0
        txtdefmagepc.Text = 0
        txtdesmax.Text = 0
        txtdesmin.Text = 0
        an1.Enabled = True
        weblink.Links.Add(0, 20, "www.ralnonix.com")

        'pendant loading des éléments
        imgcercleatt.Image = lstimacercle.Images.Item(0)
        imgcercledef.Image = lstimacercle.Images.Item(0)
        imgtypeatt.Image = lstimatype.Images.Item(0)
        imgtypedef.Image = lstimatype.Images.Item(5)
        imgraceatt.Image = lstimarace.Images.Item(0)
        imgracedef.Image = lstimarace.Images.Item(0)
        pancalcul.BringToFront()
        optvictoire.Checked = True

        'tooltips
        tt1.SetToolTip(picaide1, "Le choix D: Sélectionner une boule de cristal dans Ralnonix et utiliser CTRL-C pour copier le texte." + ControlChars.Cr + "Ensuite Coller le texte(CTRL-V) dans la zone de texte." + ControlChars.Cr + "Le bouton Appliquer et formatter va transmettre les valeurs dans les zones du défenseur" + ControlChars.Cr + "et aussi formatter le texte au format HTML pour le réutiliser dans Ralnonix.")
        tt1.SetToolTip(picaide2, "Sélectionner des infos militaires dans Ralnonix et utiliser CTRL-C pour copier le texte." + ControlChars.Cr + "Ensuite Coller le texte(CTRL-V) dans la zone de texte." + ControlChars.Cr + "Le bouton Appliquer et formatter va transmettre les valeurs dans les zones du défenseur" + ControlChars.Cr + "et aussi formatter le texte au format HTML pour le réutiliser dans Ralnonix.")
        tt1.SetToolTip(picaide3, "Le choix A: Sélectionner les infos de votre seigneuries(infos générales) du mot Acres à votre guilde de voleurs et utiliser CTRL-C pour copier le texte." + ControlChars.Cr + "Ensuite Coller le texte(CTRL-V) dans la zone de texte." + ControlChars.Cr + "Le bouton Appliquer et formatter va transmettre les valeurs dans vos zones d'informations.")

        'sauvegarde
        Dim sauvegarde As String
        Dim j As Integer
        Try

            ' Any exception from opening, reading or converting goes to the Catch, which closes
            ' file number 1 and reports nothing.
            FileOpen(1, "profilh.dat", OpenMode.Input)
            j = 1
            ' Reads exactly 29 fields, one a line, and any after the 29th are
            ' ignored. Fields 1 to 7 are read only to move forward and are never used. If a read
            ' or conversion fails partway, the fields applied before it stay applied and the rest
            ' keep their defaults.
            Do
                sauvegarde = LineInput(1)
                ' The !# and #! markers are removed from every line before use, so a stored !#42#!
                ' becomes 42.
                sauvegarde = Replace(sauvegarde, "!#", "") 'retirer balise
                sauvegarde = Replace(sauvegarde, "#!", "") 'retirer balise
                Select Case j
                    'nom du seigneur
                    Case 8
                        ' An empty name leaves the label's existing text, and case 9 then appends
                        ' the lordship to whatever the label holds at that point.
                        If sauvegarde <> "" Then
                            lblattaquant.Text = "Seigneur " & sauvegarde
                        End If
                        'seigneurie
                    Case 9
                        If sauvegarde <> "" Then
                            lblattaquant.Text = lblattaquant.Text & " de la seigneurie " & sauvegarde
                        End If

                    Case 10
                        ' The text is converted implicitly to an index that must lie in the
                        ' combo's range; setting it also raises cboraceatt's SelectedIndexChanged
                        ' event.
                        cboraceatt.SelectedIndex = sauvegarde
                    Case 11
                        txtacreatt.Text = sauvegarde
                    Case 12
                        txtsentatt.Text = sauvegarde
                    Case 13
                        txtguerrieratt.Text = sauvegarde
                    Case 14
                        txtarcheratt.Text = sauvegarde
                    Case 15
                        txteliteatt.Text = sauvegarde
                    Case 16
                        txtchevaux.Text = sauvegarde
                    Case 17
                        txttre.Text = sauvegarde
                    Case 18
                        txtona.Text = sauvegarde
                    Case 19
                        ' Cases 19 and 20 likewise turn text into indexes, for the attacker's
                        ' circle combo and the period combo.
                        cbomagieatt.SelectedIndex = sauvegarde
                    Case 20
                        cboperiode.SelectedIndex = sauvegarde
                        'impsectac
                    Case 21
                        txtsctactique.Text = sauvegarde
                        'impsecclog
                    Case 22
                        txtsclogistique.Text = sauvegarde
                        'impgen
                    Case 23
                        txtgenoff.Text = sauvegarde
                        'conso att
                    Case 24
                        txtconsatt.Text = sauvegarde
                        'conso gen 
                    Case 25
                        txtconsgen.Text = sauvegarde
                    Case 26
                        txtconschevaux.Text = sauvegarde
                    Case 27
                        txtplaceforte.Text = sauvegarde
                    Case 28
                        txtconsjour.Text = sauvegarde
                    Case 29
                        txtpertecons.Text = sauvegarde


                End Select
                j += 1
            Loop Until j > 29
            FileClose(1)

        Catch
            FileClose(1)
        End Try


    End Sub


    Private Sub txtsentdef_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtsentdef.Validating

    End Sub

    Private Sub txtsentdef_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsentdef.Validated

    End Sub


    Private Sub txtsentdef_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsentdef.TextChanged
        ' An emptied box is rewritten to 0, which raises this handler again. The nested call
        ' computes with 0, and the outer call then repeats the same computation, so the
        ' calculation never receives an empty string from this box.
        If txtsentdef.Text = "" Then
            txtsentdef.Text = "0"
        End If

        ' The defender total uses the defender's race record, the attack type index, the
        ' defender's unit, acre, thief, mage and armour boxes, and the attacker's acres. The
        ' chance then uses whatever attacker total is currently displayed.
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)

    End Sub


    Private Sub cboracedef_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboracedef.SelectedIndexChanged


        Dim a As Long
        Dim b As Long
        Dim c As Single

        ' The combo index becomes the defender's race index, which relies on the combo and
        ' arrayrace sharing the same order.
        arrayjoueur(1).Type_race = cboracedef.SelectedIndex

        ' Both special checkboxes are cleared and disabled first. Only the Humain and
        ' Morts-vivants branches below re-enable one, so switching races never leaves a stale
        ' check.
        shumain.Checked = False
        shumain.Enabled = False
        sMV.Checked = False
        sMV.Enabled = False

        'humain
        If cboracedef.SelectedIndex = 8 Then
            txtchevauxdef.Enabled = True
            lbldefch.Text = 1
            'amazone
        ElseIf cboracedef.SelectedIndex = 0 Then
            txtchevauxdef.Enabled = True
            lbldefch.Text = 3
        Else
            txtchevauxdef.Enabled = False
            lbldefch.Text = 0
        End If


        lblEDF.Text = arrayrace(arrayjoueur(1).Type_race).eliteforcedef
        lblGDF.Text = arrayrace(arrayjoueur(1).Type_race).guerrierforcedef 'guerrier
        lblADF.Text = arrayrace(arrayjoueur(1).Type_race).archerforcedef
        lblSDF.Text = arrayrace(arrayjoueur(1).Type_race).sentforcedef
        ' The attacker's matchup flags are reset on every change and set to 2 below only when the
        ' new pairing matches, so a flag never outlives its matchup.
        arrayjoueur(0).HumainVSMV = 0
        arrayjoueur(0).OrcVSElfesbois = 0
        lblarmuresdef.Text = 1
        cboprofildef.Visible = False
        lblprofildef.Visible = False

        lblEAF.Text = arrayrace(arrayjoueur(0).Type_race).eliteforceatt

        'paysans et mendiants
        If (arrayjoueur(1).Type_race = 9 Or arrayjoueur(1).Type_race = 2 Or _
            arrayjoueur(1).Type_race = 4 Or arrayjoueur(1).Type_race = 5 Or _
            arrayjoueur(1).Type_race = 11 Or arrayjoueur(1).Type_race = 12 Or _
            arrayjoueur(1).Type_race = 14 Or arrayjoueur(1).Type_race = 15) And _
        arrayjoueur(0).Type_race = 8 Then
            arrayjoueur(0).HumainVSMV = 2
            lblEAF.Text = arrayrace(arrayjoueur(0).Type_race).eliteforceatt
        End If

        'orc vs elfe des bois
        If (arrayjoueur(1).Type_race = 3 Or arrayjoueur(1).Type_race = 4 _
            Or arrayjoueur(1).Type_race = 13) And arrayjoueur(0).Type_race = 11 Then
            arrayjoueur(0).OrcVSElfesbois = 2
            lblEAF.Text = arrayrace(arrayjoueur(0).Type_race).eliteforceatt
        End If

        'cas spécial

        'humain
        If arrayjoueur(1).Type_race = 8 Then
            shumain.Enabled = True
            txtpaysan.Enabled = True
            txtmendiant.Enabled = True
        ElseIf cbotype.SelectedIndex <> 1 Then
            ' Another race's peasants and beggars count only in attack type 1.
            txtpaysan.Enabled = False
            txtmendiant.Enabled = False
        End If

        'mort vivant
        If arrayjoueur(1).Type_race = 9 Then
            sMV.Enabled = True
        End If



        ' A Gobelin defender (15) shows an armour factor of 3 in place of the 1 set above.
        If arrayjoueur(1).Type_race = 15 Then
            lblarmuresdef.Text = 3
        End If

        If arrayjoueur(1).Type_race = 9 Then
            sMV.Enabled = True
        End If
        ' The defender's profile combo and its label appear only for a Maléas defender (14).
        If arrayjoueur(1).Type_race = 14 Then
            cboprofildef.Visible = True
            lblprofildef.Visible = True
        End If
        'si génie garde cercle attaque
        If arrayjoueur(1).Type_race = 6 Then
            cbomagiedef.Enabled = False
            lblgenies2.Visible = True
            resetchk(pandef, True)

            If arrayjoueur(0).Type_race = 5 Then
                lblEDF.Text = arrayrace(arrayjoueur(1).Type_race).eliteforcedef
            End If

            'si pas génie
        Else
            cbomagiedef.Enabled = True
            resetchk(pandef, False)
            lblgenies2.Visible = False

            ' The defender's stored circle is restored, and only that circle's checkboxes are
            ' enabled: chkMmurair and chkMmurelectrique for 0, chkMmureau, chkMmurglace and
            ' chkMbouclierglace for 1, chkMmurfeu and chkMmurmagma for 2, chkMmurpierre and
            ' chkMmurgranite for 3.
            cbomagiedef.SelectedIndex = arrayjoueur(1).magie_cercle
            If arrayjoueur(1).magie_cercle = 0 Then
                chkMmurair.Enabled = True
                chkMmurelectrique.Enabled = True
            End If
            If arrayjoueur(1).magie_cercle = 1 Then
                chkMmureau.Enabled = True
                chkMmurglace.Enabled = True
                chkMbouclierglace.Enabled = True
            End If

            If arrayjoueur(1).magie_cercle = 2 Then
                chkMmurfeu.Enabled = True
                chkMmurmagma.Enabled = True
            End If
            If arrayjoueur(1).magie_cercle = 3 Then
                chkMmurpierre.Enabled = True
                chkMmurgranite.Enabled = True
            End If
        End If
        'recalcul forteresse
        If txtacredef.Text <> "" Then
            If CLng(txtacredef.Text) <> 0 Then
                b = txtfortunité.Text
                a = txtacredef.Text
                'nain
                If arrayjoueur(1).Type_race = 10 Then
                    c = b / a * 100 * 4
                    'reste
                Else
                    c = b / a * 100 * 3
                End If
                ' Math.Round's default midpoint rule rounds halves to even, so 12.5 becomes 12.
                txtfort.Text = CLng(System.Math.Round(c))
            End If

        End If

        ' Both totals and the chance are rebuilt because the race change touches both sides; the
        ' attacker call passes 0 in the peasant and beggar positions.
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, 0, 0, txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)

        ' The race image list must follow arrayrace order, since the same index picks the picture.
        imgracedef.Image = lstimarace.Images.Item(arrayjoueur(1).Type_race)

        'am'liorer a plus tard(chg de nombre de jours)
        txtjour.Text = arrayjoueur(0).calculerretour(cbotype.SelectedIndex)
        txtacremin.Text = arrayjoueur(0).calculermin(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
        txtacremax.Text = arrayjoueur(0).calculermax(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
        ' An Elfe noir defender (4) enables chkMmurnoir, set last so that no earlier step in this
        ' handler turns it back off.
        If arrayjoueur(1).Type_race = 4 Then
            chkMmurnoir.Enabled = True
        End If


    End Sub

End Class
