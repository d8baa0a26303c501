' Event handlers for the attacker's side of the calculator form. They keep the shared attacker and
' defender records, arrayjoueur(0) and arrayjoueur(1), in step with the race, attack-type and
' troop controls. The race and attack-type handlers each do three things: set per-race or per-type
' flags on those records, enable or disable the matching controls, and fill the force labels from
' the arrayrace table. Both then recompute the attack and defence totals, the chance, the acreage
' range and the return days. Writing txttotalatt raises its own TextChanged, which derives the
' victory-point boxes from the new total. So calculerchance must run after both totals are
' written, or it reads stale values.
Partial Public Class frmcalculator
    Inherits Form

    ''' <summary>
    ''' Type_race is stored first because every later step in this handler reads it, including the
    ''' calculations at the end. The genie flag is cleared so that it ends up set only when race 6
    ''' meets attack type 3.
    ''' </summary>
    Private Sub cboraceatt_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboraceatt.SelectedIndexChanged
        arrayjoueur(0).Type_race = cboraceatt.SelectedIndex()
        arrayjoueur(0).GenieMagevoleurGuerrier = 0

        ' These labels come straight from the race table row picked by the new race index. The
        ' first two are written again near the end of the handler with the same values.
        lblEAF.Text = arrayrace(arrayjoueur(0).Type_race).eliteforceatt
        lblGAF.Text = arrayrace(arrayjoueur(0).Type_race).guerrierforceatt
        lblAAF.Text = arrayrace(arrayjoueur(0).Type_race).archerforceatt
        lblSAF.Text = arrayrace(arrayjoueur(0).Type_race).sentforceatt
        lblCAF.Text = arrayrace(arrayjoueur(0).Type_race).chevauxforce


        ' The armour label goes back to 1 for every race, so a 3 left by race 15 does not carry
        ' over to another race. The check further down sets it back to 3 for race 15.
        lblarmuresatt.Text = 1

        ' Race index 5 forces the fort, fortunité and château boxes to "0" and locks them, and it
        ' clears and disables all nine wall spell checkboxes. The Else branch only re-enables
        ' these controls; it does not restore their earlier text or checks.
        If arrayjoueur(0).Type_race = 5 Then

            txtfort.Text = "0"
            txtfortunité.Text = "0"
            txtchateaux.Text = "0"
            txtfort.Enabled = False
            txtfortunité.Enabled = False
            txtchateaux.Enabled = False

            chkMmurmagma.Checked = False
            chkMmurair.Checked = False
            chkMmureau.Checked = False
            chkMmurelectrique.Checked = False
            chkMmurglace.Checked = False
            chkMmurfeu.Checked = False
            chkMmurgranite.Checked = False
            chkMmurnoir.Checked = False
            chkMmurpierre.Checked = False
            chkMmurmagma.Enabled = False
            chkMmurair.Enabled = False
            chkMmureau.Enabled = False
            chkMmurelectrique.Enabled = False
            chkMmurglace.Enabled = False
            chkMmurfeu.Enabled = False
            chkMmurgranite.Enabled = False
            chkMmurnoir.Enabled = False
            chkMmurpierre.Enabled = False

        Else


            chkMmurmagma.Enabled = True
            chkMmurair.Enabled = True
            chkMmureau.Enabled = True
            chkMmurelectrique.Enabled = True
            chkMmurglace.Enabled = True
            chkMmurfeu.Enabled = True
            chkMmurgranite.Enabled = True
            chkMmurnoir.Enabled = True
            chkMmurpierre.Enabled = True
            txtfort.Enabled = True
            txtfortunité.Enabled = True
            txtchateaux.Enabled = True

        End If
        ' For race 6 the magic circle combo is disabled, the genie label is shown and resetchk
        ' runs on grpmagie with True. Any other race calls resetchk with False and then restores
        ' the combo from the stored magie_cercle.
        If arrayjoueur(0).Type_race = 6 Then

            cbomagieatt.Enabled = False
            lblgenies.Visible = True
            resetchk(Me.grpmagie, True)

            ' The genie flag becomes 2 here only if attack type 3 was already chosen. The cbotype
            ' handler sets the same flag when the type is picked after the race, so either order
            ' of selection gives the same result.
            If Me.cbotype.SelectedIndex = 3 Then
                arrayjoueur(0).GenieMagevoleurGuerrier = 2
            End If
        Else
            cbomagieatt.Enabled = True

            resetchk(Me.grpmagie, False)
            lblgenies.Visible = False
            ' Setting SelectedIndex raises the combo's SelectedIndexChanged whenever the index
            ' actually changes. For circles 0 to 3, exactly one circle-specific spell checkbox is
            ' then re-enabled.
            cbomagieatt.SelectedIndex() = arrayjoueur(0).magie_cercle

            If arrayjoueur(0).magie_cercle = 0 Then chkMmarcheair.Enabled = True
            If arrayjoueur(0).magie_cercle = 1 Then chkMmurmaluseau.Enabled = True
            If arrayjoueur(0).magie_cercle = 2 Then chkMattfeu.Enabled = True
            If arrayjoueur(0).magie_cercle = 3 Then chkMarcterre.Enabled = True

        End If
        ' Both matchup flags and the profile combo are reset before the Select below. As a result,
        ' only the Case for the current race can set them again.
        arrayjoueur(0).HumainVSMV = 0
        arrayjoueur(0).OrcVSElfesbois = 0
        Me.cboprofilatt.Visible = False
        lblprofilatt.Visible = False
        ' The race index decides which of sgargouille, samazone, shobbit/shobbit2 and slycan is
        ' enabled. When type 3 is active it also sets the thief force label: 4 for race 7, 3
        ' otherwise. Races 11 and 14 leave that label unchanged.
        Select Case cboraceatt.SelectedIndex()
            Case 0
                Me.sgargouille.Enabled = False
                Me.samazone.Enabled = True
                Me.shobbit.Enabled = False
                Me.shobbit2.Enabled = False
                Me.slycan.Enabled = False
                If Me.cbotype.SelectedIndex = 3 Then lblattvoleur.Text = 3

            Case 5
                Me.sgargouille.Enabled = True
                Me.samazone.Enabled = False
                Me.shobbit.Enabled = False
                Me.shobbit2.Enabled = False
                Me.slycan.Enabled = False
                If Me.cbotype.SelectedIndex = 3 Then lblattvoleur.Text = 3

                If arrayjoueur(1).Type_race = 6 Then

                    lblEDF.Text = arrayrace(arrayjoueur(1).Type_race).eliteforcedef

                End If
            Case 7
                Me.sgargouille.Enabled = False
                Me.samazone.Enabled = False
                Me.shobbit.Enabled = True
                Me.shobbit2.Enabled = True
                Me.slycan.Enabled = False
                If Me.cbotype.SelectedIndex = 3 Then lblattvoleur.Text = 4
            Case 8
                Me.sgargouille.Enabled = False
                Me.samazone.Enabled = False
                Me.shobbit.Enabled = False
                Me.shobbit2.Enabled = False
                Me.slycan.Enabled = False

                ' HumainVSMV becomes 2 only when the defender's race is one of the eight listed
                ' indices. For example, a defender of race 4 gives 2, while a defender of race 3
                ' keeps the 0 set above. Or evaluates every comparison, which does not change the
                ' result here.
                If arrayjoueur(1).Type_race = 9 Or arrayjoueur(1).Type_race = 2 Or arrayjoueur(1).Type_race = 4 Or arrayjoueur(1).Type_race = 5 Or arrayjoueur(1).Type_race = 11 Or arrayjoueur(1).Type_race = 12 Or arrayjoueur(1).Type_race = 14 Or arrayjoueur(1).Type_race = 15 _
                Then arrayjoueur(0).HumainVSMV = 2
                If Me.cbotype.SelectedIndex = 3 Then lblattvoleur.Text = 3


            Case 11
                Me.sgargouille.Enabled = False
                Me.samazone.Enabled = False
                Me.shobbit.Enabled = False
                Me.shobbit2.Enabled = False
                Me.slycan.Enabled = False
                ' OrcVSElfesbois becomes 2 only against defender races 3, 4 or 13; any other
                ' defender keeps the 0 set above.
                If arrayjoueur(1).Type_race = 3 Or arrayjoueur(1).Type_race = 4 Or arrayjoueur(1).Type_race = 13 Then arrayjoueur(0).OrcVSElfesbois = 2
            Case 12
                Me.sgargouille.Enabled = False
                Me.samazone.Enabled = False
                Me.shobbit.Enabled = False
                Me.shobbit2.Enabled = False

                Me.slycan.Enabled = True
                If Me.cbotype.SelectedIndex = 3 Then lblattvoleur.Text = 3

            Case 14
                Me.sgargouille.Enabled = False
                Me.samazone.Enabled = False
                Me.shobbit.Enabled = False
                Me.shobbit2.Enabled = False
                Me.slycan.Enabled = False
                ' Race 14 is the only case that shows the attacker profile combo and its label.
                Me.cboprofilatt.Visible = True
                lblprofilatt.Visible = True

            Case Else
                Me.sgargouille.Enabled = False
                Me.samazone.Enabled = False
                Me.shobbit.Enabled = False
                Me.shobbit2.Enabled = False
                Me.slycan.Enabled = False
                If Me.cbotype.SelectedIndex = 3 Then lblattvoleur.Text = 3
        End Select

        ' Victory points round to the nearest whole number, because VB's \ converts a Double to
        ' Long before dividing. For example, 12345 * 0.005 = 61.725 becomes 62, and then 31 for
        ' race 13. txttotalatt must hold a number, or the multiplication throws.
        If arrayjoueur(0).Type_race = 13 Then
            txtgenptsvic.Text = ((txttotalatt.Text * 0.005) \ 1) * 0.5
            txtgenptsdef.Text = ((txttotalatt.Text * 0.001) \ 1) * 0.5
        Else
            txtgenptsvic.Text = ((txttotalatt.Text * 0.005) \ 1)
            txtgenptsdef.Text = ((txttotalatt.Text * 0.001) \ 1)
        End If
        ' This overrides the armour value of 1 set at the top of the handler.
        If arrayjoueur(0).Type_race = 15 Then
            lblarmuresatt.Text = "3"
        End If
        ' With attack type 1, the defender's archer_siege is 0 against attacker race 2 and 2
        ' against any other race. This is the same rule as Case 1 of the cbotype handler, so
        ' either selection order agrees. Other types leave the value set by that handler.
        If arrayjoueur(0).Type_race = 2 And cbotype.SelectedIndex = 1 Then
            arrayjoueur(1).archer_siege = 0
        ElseIf Not (arrayjoueur(0).Type_race = 2) And cbotype.SelectedIndex = 1 Then
            arrayjoueur(1).archer_siege = 2
        End If

        lblEAF.Text = arrayrace(arrayjoueur(0).Type_race).eliteforceatt
        lblGAF.Text = arrayrace(arrayjoueur(0).Type_race).guerrierforceatt
        lblEDF.Text = arrayrace(arrayjoueur(1).Type_race).eliteforcedef
        lblADF.Text = arrayrace(arrayjoueur(1).Type_race).archerforcedef

        ' The attacker total passes 0, 0 in the two places where the defender total passes
        ' peasants and beggars. Assigning txttotalatt fires its TextChanged handler. That handler
        ' recomputes the victory-point boxes from this new total, replacing the values just
        ' written above.
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, 0, 0, txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        ' The chance needs both totals, so it must come after the two lines above.
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
        ' The image list is indexed by race, so it needs an entry for every race index the combo
        ' can produce.
        imgraceatt.Image = lstimarace.Images(arrayjoueur(0).Type_race)
        txtjour.Text = arrayjoueur(0).calculerretour(Me.cbotype.SelectedIndex)
        txtacremin.Text = arrayjoueur(0).calculermin(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
        txtacremax.Text = arrayjoueur(0).calculermax(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
    End Sub

    ''' <summary>
    ''' This handler reacts to the attack type: it applies the war-period rule, sets the per-type
    ''' control states and defender flags, and then redoes all derived values.
    ''' </summary>
    Private Sub cbotype_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbotype.SelectedIndexChanged
        ' Types 1 and 3 are refused in periods 0 and 2. Setting the index back to 0 raises this
        ' handler again, which configures type 0 completely. The outer run then continues, reading
        ' SelectedIndex as 0.
        If (cboperiode.SelectedIndex() = 0 Or cboperiode.SelectedIndex = 2) And (cbotype.SelectedIndex = 1 Or cbotype.SelectedIndex = 3) Then
            MsgBox("Impossible de faire ce genre d'attaque quand vous n'êtes pas en guerre", , "Attaque impossible")
            cbotype.SelectedIndex() = 0
        End If

        ' These are defaults for every type. Only Case 4 disables the armour boxes, and only the
        ' sort_humain checks re-enable peasants and beggars.
        txtpaysan.Enabled = False
        txtmendiant.Enabled = False
        txtArmuresAtt.Enabled = True
        txtArmuresDef.Enabled = True

        arrayjoueur(0).GenieMagevoleurGuerrier = 0

        ' Each type sets several things: the defender's archer_siege, the thief boxes and thief
        ' label, the ona/tre boxes, the visibility of the dice min/max fields, and the
        ' peasant/beggar force labels. Type 1 uses force 0.5, or 1.5 when the defender's
        ' sort_humain is 1. Every other type uses 0, or 1 in that same case.
        Select Case cbotype.SelectedIndex
            Case 0
                arrayjoueur(1).archer_siege = 0
                Me.txtpaysan.Enabled = False
                Me.txtmendiant.Enabled = False
                txtvoleurdef.Enabled = False
                txtvoleuratt.Enabled = False
                lblattvoleur.Text = 0
                txtona.Enabled = False
                txttre.Enabled = False
                Me.lbldesmin.Visible = False
                Me.lbldesmax.Visible = False
                Me.txtdesmax.Visible = False
                Me.txtdesmin.Visible = False


                lblpaysanforce.Text = "0"
                lblmendiantforce.Text = "0"
                ' When the defender's sort_humain is 1, peasants and beggars get force 1 and their
                ' boxes become editable. Otherwise they stay disabled at force 0.
                If arrayjoueur(1).sort_humain = 1 Then
                    lblpaysanforce.Text = "1"
                    lblmendiantforce.Text = "1"
                    Me.txtpaysan.Enabled = True
                    Me.txtmendiant.Enabled = True
                Else
                    lblpaysanforce.Text = "0"
                    lblmendiantforce.Text = "0"
                End If

            ' Type 1 is the only type where peasant and beggar entry is always enabled, whatever
            ' sort_humain says.
            Case 1
                If arrayjoueur(0).Type_race = 2 Then
                    arrayjoueur(1).archer_siege = 0
                Else
                    arrayjoueur(1).archer_siege = 2
                End If
                lblpaysanforce.Text = "0.5"
                lblmendiantforce.Text = "0.5"
                Me.txtpaysan.Enabled = True
                Me.txtmendiant.Enabled = True

                txtvoleurdef.Enabled = False
                txtvoleuratt.Enabled = False
                lblattvoleur.Text = 0
                txtona.Enabled = True
                txttre.Enabled = True
                Me.lbldesmin.Visible = False
                Me.lbldesmax.Visible = False
                Me.txtdesmax.Visible = False
                Me.txtdesmin.Visible = False


                If arrayjoueur(1).sort_humain = 1 Then
                    lblpaysanforce.Text = "1.5"
                    lblmendiantforce.Text = "1.5"

                    Me.txtpaysan.Enabled = True
                    Me.txtmendiant.Enabled = True
                Else
                    lblpaysanforce.Text = "0.5"
                    lblmendiantforce.Text = "0.5"

                End If

            Case 2
                arrayjoueur(1).archer_siege = 0
                Me.txtpaysan.Enabled = False
                Me.txtmendiant.Enabled = False
                txtvoleurdef.Enabled = False
                lblattvoleur.Text = 0
                txtvoleuratt.Enabled = False
                txtona.Enabled = False
                txttre.Enabled = False
                Me.lbldesmin.Visible = False
                Me.lbldesmax.Visible = False
                Me.txtdesmax.Visible = False
                Me.txtdesmin.Visible = False


                lblpaysanforce.Text = "0"
                lblmendiantforce.Text = "0"
                If arrayjoueur(1).sort_humain = 1 Then
                    lblpaysanforce.Text = "1"
                    lblmendiantforce.Text = "1"
                    Me.txtpaysan.Enabled = True
                    Me.txtmendiant.Enabled = True
                Else
                    lblpaysanforce.Text = "0"
                    lblmendiantforce.Text = "0"
                End If


            ' Type 3 enables the thief boxes and shows the dice fields. The thief force is 4 for
            ' race 7 and 3 otherwise, and the genie flag is set for race 6.
            Case 3
                arrayjoueur(1).archer_siege = 0
                Me.txtpaysan.Enabled = False
                Me.txtmendiant.Enabled = False

                Me.txtvoleurdef.Enabled = True
                Me.txtvoleuratt.Enabled = True
                If arrayjoueur(0).Type_race = 7 Then
                    lblattvoleur.Text = 4
                Else
                    lblattvoleur.Text = 3
                End If
                If arrayjoueur(0).Type_race = 6 Then
                    arrayjoueur(0).GenieMagevoleurGuerrier = 2
                End If

                Me.txtona.Enabled = False
                Me.txttre.Enabled = False

                Me.lbldesmin.Visible = True
                Me.lbldesmax.Visible = True
                Me.txtdesmax.Visible = True
                Me.txtdesmin.Visible = True

                lblpaysanforce.Text = "0"
                lblmendiantforce.Text = "0"
                If arrayjoueur(1).sort_humain = 1 Then
                    lblpaysanforce.Text = "1"
                    lblmendiantforce.Text = "1"

                    Me.txtpaysan.Enabled = True
                    Me.txtmendiant.Enabled = True
                Else
                    lblpaysanforce.Text = "0"
                    lblmendiantforce.Text = "0"
                End If


            ' Type 4 always uses thief force 4 whatever the race. It also disables both armour
            ' boxes.
            Case 4
                arrayjoueur(1).archer_siege = 0
                Me.txtpaysan.Enabled = False
                Me.txtmendiant.Enabled = False

                Me.txtvoleurdef.Enabled = True
                Me.txtvoleuratt.Enabled = True
                lblattvoleur.Text = 4
                Me.txtArmuresAtt.Enabled = False
                Me.txtArmuresDef.Enabled = False
                Me.txtona.Enabled = False
                Me.txttre.Enabled = False


                Me.lbldesmin.Visible = True
                Me.lbldesmax.Visible = True
                Me.txtdesmax.Visible = True
                Me.txtdesmin.Visible = True

                lblpaysanforce.Text = "0"
                lblmendiantforce.Text = "0"
                If arrayjoueur(1).sort_humain = 1 Then
                    lblpaysanforce.Text = "1"
                    lblmendiantforce.Text = "1"

                    Me.txtpaysan.Enabled = True
                    Me.txtmendiant.Enabled = True
                Else
                    lblpaysanforce.Text = "0"
                    lblmendiantforce.Text = "0"
                End If

                ' Any result other than -1 from verifierratiovoleur is taken as too many troops
                ' for the thieves sent. It only shows a warning; the selection and totals still go
                ' through.
                If arrayjoueur(0).verifierratiovoleur(Me.cbotype.SelectedIndex, txtvoleuratt.Text, txtsentatt.Text, txtguerrieratt.Text, txteliteatt.Text, txtarcheratt.Text) <> -1 And Me.cbotype.SelectedIndex = 4 Then
                    MsgBox("Le nombre de troupes envoyés excède la limite permise par rapport aux voleurs envoyés( ratio de 4 troupes par voleur)", , "Attaque impossible")
                End If

        End Select

        ' These labels are refreshed because the defender's race and the attacker's race may have
        ' changed the table row being read.
        lblADF.Text = arrayrace(arrayjoueur(1).Type_race).archerforcedef
        lblGAF.Text = arrayrace(arrayjoueur(0).Type_race).guerrierforceatt

        ' The defender image sits five entries after the attacker image for the same type. For
        ' types 0 to 4, the list therefore needs at least ten images.
        imgtypeatt.Image = lstimatype.Images(cbotype.SelectedIndex)
        imgtypedef.Image = lstimatype.Images(cbotype.SelectedIndex + 5)
        txtacremax.Text = arrayjoueur(0).calculermax(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
        txtacremin.Text = arrayjoueur(0).calculermin(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
        txtjour.Text = arrayjoueur(0).calculerretour(Me.cbotype.SelectedIndex)

        ' The totals are redone because the type changes how calculertotalpointatt and
        ' calculertotalpointdef weigh the inputs. The chance line must come after them.
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), Me.cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, 0, 0, txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), Me.cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
        txtacremin.Text = arrayjoueur(0).calculermin(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
        txtacremax.Text = arrayjoueur(0).calculermax(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
    End Sub


    ''' <summary>
    ''' This handler runs on every write to txttotalatt, so every path that recomputes the attack
    ''' total also refreshes the victory points.
    ''' </summary>
    Private Sub txttotalatt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttotalatt.TextChanged

        ' Example: a total of 10000 gives 50 and 10 points. For race 13 these are halved to 25 and
        ' 5.
        If arrayjoueur(0).Type_race = 13 Then
            txtgenptsvic.Text = ((txttotalatt.Text * 0.005) \ 1) * 0.5
            txtgenptsdef.Text = ((txttotalatt.Text * 0.001) \ 1) * 0.5
        Else
            txtgenptsvic.Text = ((txttotalatt.Text * 0.005) \ 1)
            txtgenptsdef.Text = ((txttotalatt.Text * 0.001) \ 1)
        End If
        ' Types 2 and 4 always give zero victory points, overriding the values just computed.
        If Me.cbotype.SelectedIndex = 4 Or Me.cbotype.SelectedIndex = 2 Then
            txtgenptsvic.Text = 0
            txtgenptsdef.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' The troop handlers all follow the same pattern: fill a blank box with 0, recompute the
    ''' attack total, then recompute the chance against the current defence total.
    ''' </summary>
    Private Sub txtguerrieratt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtguerrieratt.TextChanged

        ' Writing 0 into the box raises this handler again, so the nested run calculates with "0"
        ' and the outer run then repeats that calculation.
        If txtguerrieratt.Text = "" Then txtguerrieratt.Text = 0
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), Me.cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, 0, 0, txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        ' txttotaldef is not recomputed here; the chance uses whatever defence total is already
        ' shown.
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)


        ' The thief ratio is checked only for type 4, and only by the handlers for the troop kinds
        ' passed to verifierratiovoleur.
        If arrayjoueur(0).verifierratiovoleur(Me.cbotype.SelectedIndex, txtvoleuratt.Text, txtsentatt.Text, txtguerrieratt.Text, txteliteatt.Text, txtarcheratt.Text) <> -1 And Me.cbotype.SelectedIndex = 4 Then
            MsgBox("Le nombre de troupes envoyés excède la limite permise par rapport aux voleurs envoyés( ratio de 7 troupes par voleur)", , "Attaque impossible")
        End If

    End Sub

    Private Sub txtarcheratt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtarcheratt.TextChanged

        If txtarcheratt.Text = "" Then txtarcheratt.Text = 0
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), Me.cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, 0, 0, txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
        If arrayjoueur(0).verifierratiovoleur(Me.cbotype.SelectedIndex, txtvoleuratt.Text, txtsentatt.Text, txtguerrieratt.Text, txteliteatt.Text, txtarcheratt.Text) <> -1 And Me.cbotype.SelectedIndex = 4 Then
            MsgBox("Le nombre de troupes envoyés excède la limite permise par rapport aux voleurs envoyés( ratio de 7 troupes par voleur)", , "Attaque impossible")
        End If
    End Sub

    Private Sub txteliteatt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txteliteatt.TextChanged
        If txteliteatt.Text = "" Then txteliteatt.Text = 0
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), Me.cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, 0, 0, txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
        If arrayjoueur(0).verifierratiovoleur(Me.cbotype.SelectedIndex, txtvoleuratt.Text, txtsentatt.Text, txtguerrieratt.Text, txteliteatt.Text, txtarcheratt.Text) <> -1 And Me.cbotype.SelectedIndex = 4 Then
            MsgBox("Le nombre de troupes envoyés excède la limite permise par rapport aux voleurs envoyés( ratio de 4 troupes par voleur)", , "Attaque impossible")
        End If
    End Sub

    ''' <summary>
    ''' Horses are not passed to verifierratiovoleur, so this handler has no ratio check.
    ''' </summary>
    Private Sub txtchevaux_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtchevaux.TextChanged
        If txtchevaux.Text = "" Then txtchevaux.Text = 0
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), Me.cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, 0, 0, txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    Private Sub txtsentatt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsentatt.TextChanged
        If txtsentatt.Text = "" Then txtsentatt.Text = 0
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), Me.cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, 0, 0, txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
        If arrayjoueur(0).verifierratiovoleur(Me.cbotype.SelectedIndex, txtvoleuratt.Text, txtsentatt.Text, txtguerrieratt.Text, txteliteatt.Text, txtarcheratt.Text) <> -1 And Me.cbotype.SelectedIndex = 4 Then
            MsgBox("Le nombre de troupes envoyés excède la limite permise par rapport aux voleurs envoyés( ratio de 7 troupes par voleur)", , "Attaque impossible")
        End If


    End Sub


End Class
