' Event handlers for a calculator form that keep an attack total, a defence total and a chance
' figure in step with the inputs. Index 0 of arrayjoueur holds the attack side and index 1 the
' defence side. Each handler first resets bad input to a safe value, then writes a flag or number
' into arrayjoueur. It then recomputes txttotalatt or txttotaldef through calculertotalpointatt or
' calculertotalpointdef, and txtchance through calculerchance. Several handlers assign another
' box's Text, which raises that box's TextChanged handler and chains further updates. One example
' is mage points becoming a percentage, which then recomputes the totals; another is calculermax
' filling txtacremax, which recomputes deserters.
Option Explicit On
Option Strict On
Imports System.Math

Partial Public Class frmcalculator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns raw defence mage points into a per-acre percentage and writes it into txtdefmagepc,
    ''' whose own handler then recomputes the defence total.
    ''' </summary>
    Private Sub txtdefmagept_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdefmagept.TextChanged
        ' Assigning Text here raises this handler again with "0", so the CLng calls below always
        ' see a numeric string.
        If txtdefmagept.Text = "" Or Not IsNumeric(txtdefmagept.Text) Then
            txtdefmagept.Text = "0"
        End If
        ' Values above 10,000,000 are reset to 0 rather than clamped, so an oversized entry wipes
        ' the box.
        If CLng(txtdefmagept.Text) > 10000000 Then
            txtdefmagept.Text = "0"
        End If
        ' Skipped when defence acres are zero, which would otherwise divide by zero, so the
        ' percentage box keeps its previous value.
        If CLng(txtacredef.Text) <> 0 Then
            Dim pm, A As Long
            Dim R As Single
            pm = CLng(txtdefmagept.Text)
            A = CLng(txtacredef.Text)
            ' Points divided by 4, then by acres, capped at 20. For example, 8000 points on 100
            ' acres gives 8000 / 4 / 100 = 20, and 10000 points on 100 acres gives 25, which is
            ' cut to 20.
            R = CSng(pm / 4 / A)
            If R > 20 Then
                R = 20
            End If
            ' CLng rounds half to even, so 2.5 becomes 2; setting this Text triggers
            ' txtdefmagepc_TextChanged.
            txtdefmagepc.Text = CStr(CLng(R))
        End If
    End Sub

    ''' <summary>
    ''' Unlike the points box, a percentage above the cap is clamped to 20 instead of being reset to
    ''' 0.
    ''' </summary>
    Private Sub txtdefmagepc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdefmagepc.TextChanged
        If txtdefmagepc.Text = "" Or Not IsNumeric(txtdefmagepc.Text) Then
            txtdefmagepc.Text = "0"
        End If
        If CLng(txtdefmagepc.Text) > 20 Then
            txtdefmagepc.Text = "20"
        End If
        ' The defence total comes from arrayjoueur(1) with the race entry chosen by its Type_race,
        ' and it includes the peasant and beggar counts.
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        'CALCUL DE LA CHANCE ICI
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    ''' <summary>
    ''' Same conversion as the defence mage points, but against attack acres, and the cap is 20 or
    ''' 30 depending on chkMpaladin.
    ''' </summary>
    Private Sub txtmageattpt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmageattpt.TextChanged
        If txtmageattpt.Text = "" Or Not IsNumeric(txtmageattpt.Text) Then
            txtmageattpt.Text = "0"
        End If
        If CLng(txtmageattpt.Text) > 10000000 Then
            txtmageattpt.Text = "0"
        End If
        If CLng(txtacreatt.Text) <> 0 Then
            Dim pm, A As Long
            Dim R As Single
            pm = CLng(txtmageattpt.Text)
            A = CLng(txtacreatt.Text)
            ' For example, 12000 points on 100 acres gives 30, which stays 30 when chkMpaladin is
            ' checked and drops to 20 when it is not.
            R = CSng((pm / 4) / A)
            If R > 20 And chkMpaladin.CheckState = CheckState.Unchecked Then
                R = 20
            End If
            If R > 30 And chkMpaladin.CheckState = CheckState.Checked Then
                R = 30
            End If
            txtmageattpc.Text = CStr(CLng(R))
        End If
    End Sub

    ''' <summary>
    ''' Clamps the attack mage percentage to 20, or to 30 when chkMpaladin is checked, then
    ''' recomputes the attack total.
    ''' </summary>
    Private Sub txtmageattpc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmageattpc.TextChanged
        If txtmageattpc.Text = "" Or Not IsNumeric(txtmageattpc.Text) Then
            txtmageattpc.Text = "0"
        End If
        If CLng(txtmageattpc.Text) > 20 And chkMpaladin.CheckState = CheckState.Unchecked Then
            txtmageattpc.Text = "20"
        End If
        If CLng(txtmageattpc.Text) > 30 And chkMpaladin.CheckState = CheckState.Checked Then
            txtmageattpc.Text = "30"
        End If
        ' The two CStr(0) arguments sit in the peasant and beggar slots, so those units never
        ' count toward the attack total.
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, CStr(0), CStr(0), txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        'CALCUL DE LA CHANCE ICI
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    ''' <summary>
    ''' shobbit and shobbit2 exclude each other: checking this box clears shobbit2.
    ''' </summary>
    Private Sub shobbit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shobbit.CheckedChanged
        If shobbit.CheckState = CheckState.Checked Then
            arrayjoueur(0).sort_hobbit = 1
            shobbit2.Checked = False
        ElseIf shobbit2.CheckState = CheckState.Unchecked Then
            arrayjoueur(0).sort_hobbit = 0
        End If
        ' The label is refreshed after the flag is written, showing the race's current elite
        ' attack force.
        lblEAF.Text = CStr(arrayrace(arrayjoueur(0).Type_race).eliteforceatt)
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, CStr(0), CStr(0), txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    Private Sub samazone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles samazone.CheckedChanged
        If samazone.CheckState = CheckState.Checked Then
            arrayjoueur(0).sort_amazone = 1
        Else
            arrayjoueur(0).sort_amazone = 0
        End If
        lblEAF.Text = CStr(arrayrace(arrayjoueur(0).Type_race).eliteforceatt)
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, CStr(0), CStr(0), txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    ''' <summary>
    ''' Runs whenever txtacremax changes, including when other handlers fill it through calculermax.
    ''' </summary>
    Private Sub txtacremax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtacremax.TextChanged
        'CALCUL DES DESERTEURS ICI
        If cbotype.SelectedIndex = 3 Then
            ' Deserters are computed only for battle type index 3. For example, 880 acres gives
            ' 880 * 100 / 88 = 1000, then 1000 * 0.12 = 120. The box must hold a number, because
            ' CDbl is applied without a check.
            txtdesmax.Text = CStr(CLng((CSng(CDbl(txtacremax.Text) * 100) / 88) * 0.12))
        Else : txtdesmax.Text = CStr(0)
        End If
    End Sub

    ''' <summary>
    ''' The abandon flag is written to both sides, so both totals are recomputed before the chance.
    ''' </summary>
    Private Sub abandon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abandon.CheckedChanged
        If abandon.CheckState = CheckState.Checked Then
            arrayjoueur(0).abandon = 1
            arrayjoueur(1).abandon = 1
        Else
            arrayjoueur(0).abandon = 0
            arrayjoueur(1).abandon = 0
        End If
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, CStr(0), CStr(0), txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
        'MODIFICATION DES CHAMPS MIN ET MAX DU NOMBRE D'ACRES
        txtacremin.Text = arrayjoueur(0).calculermin(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
        ' Setting txtacremax raises txtacremax_TextChanged, which updates the deserter count.
        txtacremax.Text = arrayjoueur(0).calculermax(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Toggles sort_lycan on the attack side and recomputes the attack total and chance.
    ''' </summary>
    Private Sub slycan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slycan.CheckedChanged
        If slycan.CheckState = CheckState.Checked Then
            arrayjoueur(0).sort_lycan = 1
        Else
            arrayjoueur(0).sort_lycan = 0
        End If
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, CStr(0), CStr(0), txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    ''' <summary>
    ''' Toggles etalon on the attack side; lblCAF then shows the race's horse force.
    ''' </summary>
    Private Sub chkMEtalon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMEtalon.CheckedChanged
        If chkMEtalon.CheckState = CheckState.Checked Then
            arrayjoueur(0).etalon = 1
        Else
            arrayjoueur(0).etalon = 0
        End If
        lblCAF.Text = CStr(arrayrace(arrayjoueur(0).Type_race).chevauxforce)
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, CStr(0), CStr(0), txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    Private Sub chkMetoilebrillante_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMetoilebrillante.CheckedChanged
        If chkMetoilebrillante.CheckState = CheckState.Checked Then
            ' Checking doubles the current general value and unchecking halves it. The round trip
            ' restores the value only if the box is not edited in between, for example 35 to 70
            ' and back to 35.
            txtgenoff.Text = CStr(CDbl(txtgenoff.Text) * 2)
        Else
            txtgenoff.Text = CStr(CDbl(txtgenoff.Text) / 2)
        End If
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, CStr(0), CStr(0), txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    ''' <summary>
    ''' Checking adds 10 points to the attack mage percentage, capped at 30; unchecking removes 10,
    ''' floored at 0. For example, 25 becomes 30 when checked (35 capped), and then 20 when
    ''' unchecked.
    ''' </summary>
    Private Sub chkMpaladin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMpaladin.CheckedChanged
        If chkMpaladin.CheckState = CheckState.Checked Then
            ' Each assignment to txtmageattpc raises its handler, which applies the caps again
            ' using the already-updated Paladin state.
            txtmageattpc.Text = CStr(CDbl(txtmageattpc.Text) + 10)
            If CDbl(txtmageattpc.Text) > 30 Then
                txtmageattpc.Text = CStr(30)
            End If
        Else
            txtmageattpc.Text = CStr(CDbl(txtmageattpc.Text) - 10)
            If CDbl(txtmageattpc.Text) < 0 Then
                txtmageattpc.Text = CStr(0)
            End If
        End If
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, CStr(0), CStr(0), txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    ''' <summary>
    ''' Accepts a place-forte value from 0 to 100; anything non-numeric or above 100 becomes 0.
    ''' </summary>
    Private Sub txtplaceforte_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtplaceforte.TextChanged
        If txtplaceforte.Text = "" Or Not IsNumeric(txtplaceforte.Text) Then
            txtplaceforte.Text = "0"
        End If
        If CLng(txtplaceforte.Text) > 100 Then
            txtplaceforte.Text = "0"
        End If
        ' Stored on the attack side before the attack total is recomputed, so the new value is
        ' used.
        arrayjoueur(0).placeforte = CInt(txtplaceforte.Text)
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, CStr(0), CStr(0), txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    Private Sub chkMmurlumiere_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMmurlumiere.CheckedChanged
        ' Clearing chkMmurcristal runs that box's handler first, which sets magie_mur_defense to 0
        ' and recomputes, before 0.05 is written here.
        If chkMmurlumiere.Checked Then
            ' magie_mur_defense holds one value shared by every wall box, so the crystal wall is
            ' cleared before the 0.05 is written.
            chkMmurcristal.Checked = False
            arrayjoueur(1).magie_mur_defense = 0.05
        Else : arrayjoueur(1).magie_mur_defense = 0
        End If
        ' The defence total is recomputed here because the crystal handler's recompute ran before
        ' the new wall value was stored.
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    ''' <summary>
    ''' Swallows the "." keystroke so a decimal point cannot be typed into this box; other keys pass
    ''' through.
    ''' </summary>
    Private Sub txtsclogistique_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsclogistique.KeyPress
        If CStr(e.KeyChar) = "." Then
            e.Handled = True
            Exit Sub
        End If
    End Sub

    Private Sub chkMmurcristal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMmurcristal.CheckedChanged
        ' The water, ice and light boxes are cleared before 0.4 is assigned, so anything their own
        ' CheckedChanged handlers write to magie_mur_defense is overwritten.
        If chkMmurcristal.CheckState = CheckState.Checked Then
            chkMmureau.Checked = False
            chkMmurglace.Checked = False
            chkMmurlumiere.Checked = False
            arrayjoueur(1).magie_mur_defense = 0.4
        Else
            ' Also reached when another wall box clears this one, which leaves magie_mur_defense
            ' at 0 until that box writes its own value.
            arrayjoueur(1).magie_mur_defense = 0
        End If
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    ''' <summary>
    ''' The labels show 1.5 or 0.5 in battle type index 1, and 1 or 0 otherwise. They are display
    ''' only; the total comes from calculertotalpointdef with sort_humain.
    ''' </summary>
    Private Sub shumain_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shumain.CheckedChanged
        ' Sets sort_humain on the defence side and enables the peasant and beggar boxes only while
        ' it is checked.
        If shumain.CheckState = CheckState.Checked Then
            arrayjoueur(1).sort_humain = 1
            txtpaysan.Enabled = True
            txtmendiant.Enabled = True
            If cbotype.SelectedIndex = 1 Then
                lblpaysanforce.Text = "1.5"
                lblmendiantforce.Text = "1.5"
            Else
                lblpaysanforce.Text = "1"
                lblmendiantforce.Text = "1"
            End If
        Else
            arrayjoueur(1).sort_humain = 0
            txtpaysan.Enabled = False
            txtmendiant.Enabled = False
            If cbotype.SelectedIndex = 1 Then
                lblpaysanforce.Text = "0.5"
                lblmendiantforce.Text = "0.5"
            Else
                lblpaysanforce.Text = "0"
                lblmendiantforce.Text = "0"
            End If
        End If
        ' Recomputed after the flag changes, so the peasant and beggar counts are weighted by the
        ' new state.
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    Private Sub txtgenptsvic_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgenptsvic.TextChanged

    End Sub

    ''' <summary>
    ''' Converts camp units into a percentage of defence acres and writes it to txtcampement. For
    ''' example, 50 units on 200 acres gives 25.
    ''' </summary>
    Private Sub txtcampementunite_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcampementunite.TextChanged
        If txtcampementunite.Text = "" Or Not IsNumeric(txtcampementunite.Text) Then
            txtcampementunite.Text = "0"
        End If
        ' Unit counts above 100,000 are reset to 0.
        If CLng(txtcampementunite.Text) > 100000 Then
            txtcampementunite.Text = "0"
        End If
        ' Skipped when defence acres are zero, to avoid dividing by zero.
        If CLng(txtacredef.Text) <> 0 Then
            Dim pm, A As Long
            Dim R As Single
            pm = CLng(txtcampementunite.Text)
            A = CLng(txtacredef.Text)
            R = CSng(((pm / A) * 100 * 1))
            ' Setting txtcampement raises its handler, which resets results over 100 to 0. For
            ' example, 300 units on 200 acres gives 150, which becomes 0.
            txtcampement.Text = CStr(CLng(R))
        End If
    End Sub

    ''' <summary>
    ''' Keeps the camp percentage between 0 and 100, stores it on the defence side, and refreshes
    ''' the minimum and maximum acres instead of the totals.
    ''' </summary>
    Private Sub txtcampement_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcampement.TextChanged
        If txtcampement.Text = "" Or Not IsNumeric(txtcampement.Text) Then
            txtcampement.Text = "0"
        End If
        If CLng(txtcampement.Text) > 100 Then
            txtcampement.Text = "0"
        End If
        ' Must be stored before calculermin and calculermax run so they can use the new value.
        arrayjoueur(1).campement = CInt(txtcampement.Text)
        'CHANGEMENT DES MIN/MAX
        txtacremin.Text = arrayjoueur(0).calculermin(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
        ' Assigning txtacremax triggers the deserter recalculation.
        txtacremax.Text = arrayjoueur(0).calculermax(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
    End Sub

    Private Sub sMV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sMV.CheckedChanged
        If sMV.CheckState = CheckState.Checked Then
            ' The archer spell flag is stored as 2, not 1, when checked.
            arrayjoueur(1).sort_MV_Archer = 2
        Else
            arrayjoueur(1).sort_MV_Archer = 0
        End If
        ' lblADF shows the defence race's archer defence force after the flag is set.
        lblADF.Text = CStr(arrayrace(arrayjoueur(1).Type_race).archerforcedef)
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    ''' <summary>
    ''' Toggles sort_gargouille on the attack side, recomputes the attack total and chance, then
    ''' refreshes the acre limits.
    ''' </summary>
    Private Sub sgargouille_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sgargouille.CheckedChanged
        If sgargouille.CheckState = CheckState.Checked Then
            arrayjoueur(0).sort_gargouille = 1
        Else
            arrayjoueur(0).sort_gargouille = 0
        End If
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, CStr(0), CStr(0), txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
        'MODIFICATION DES CHAMPS MIN ET MAX DU NOMBRE D'ACRES
        txtacremin.Text = arrayjoueur(0).calculermin(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
        txtacremax.Text = arrayjoueur(0).calculermax(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Acts only when the attack race is entry 14, whose unit forces are taken from the race picked
    ''' in cboprofilatt.
    ''' </summary>
    Private Sub cboprofilatt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboprofilatt.SelectedIndexChanged
        If arrayjoueur(0).Type_race = 14 Then
            ' The eight force values are copied into arrayrace(14) itself, so every reader of
            ' entry 14 sees them, including the defence side if its Type_race is also 14.
            arrayrace(14).archerforceatt = arrayrace(cboprofilatt.SelectedIndex).archerforceatt
            arrayrace(14).archerforcedef = arrayrace(cboprofilatt.SelectedIndex).archerforcedef
            arrayrace(14).eliteforceatt = arrayrace(cboprofilatt.SelectedIndex).eliteforceatt
            arrayrace(14).eliteforcedef = arrayrace(cboprofilatt.SelectedIndex).eliteforcedef
            arrayrace(14).guerrierforceatt = arrayrace(cboprofilatt.SelectedIndex).guerrierforceatt
            arrayrace(14).guerrierforcedef = arrayrace(cboprofilatt.SelectedIndex).guerrierforcedef
            arrayrace(14).sentforceatt = arrayrace(cboprofilatt.SelectedIndex).sentforceatt
            arrayrace(14).sentforcedef = arrayrace(cboprofilatt.SelectedIndex).sentforcedef
            ' The defence labels are refreshed only when the defence profile also points at entry
            ' 14. They read from arrayjoueur(0).Type_race, which is 14 at this point.
            If cboprofildef.SelectedIndex = 14 Then
                lblEDF.Text = CStr(arrayrace(arrayjoueur(0).Type_race).eliteforcedef)
                lblGDF.Text = CStr(arrayrace(arrayjoueur(0).Type_race).guerrierforcedef)
                lblADF.Text = CStr(arrayrace(arrayjoueur(0).Type_race).archerforcedef)
                lblSDF.Text = CStr(arrayrace(arrayjoueur(0).Type_race).sentforcedef)
            End If
            lblEAF.Text = CStr(arrayrace(arrayjoueur(0).Type_race).eliteforceatt)
            lblGAF.Text = CStr(arrayrace(arrayjoueur(0).Type_race).guerrierforceatt)
            lblAAF.Text = CStr(arrayrace(arrayjoueur(0).Type_race).archerforceatt)
            lblSAF.Text = CStr(arrayrace(arrayjoueur(0).Type_race).sentforceatt)
            ' Both totals are recomputed because entry 14 may feed either side.
            txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, CStr(0), CStr(0), txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
            txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
            txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
            ' Copies the attack profile selection into the defence profile box so both boxes
            ' match.
            cboprofildef.SelectedIndex = cboprofilatt.SelectedIndex
        End If
    End Sub

End Class
