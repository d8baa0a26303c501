' Reacts to edits of profile, armour, prestige and realm-bonus controls by updating fields on
' arrayjoueur entries or on the arrayrace table, refreshing the matching strength label and
' recomputing the totals shown on the form. arrayjoueur(0) feeds calculertotalpointatt into
' txttotalatt, and arrayjoueur(1) feeds calculertotalpointdef into txttotaldef; each call gets its
' side's race entry, the cbotype index and the raw text of the unit boxes. Every handler that
' changes a total ends by passing both totals to calculerchance, so txtchance is set after the
' total it reads. The armour and lycan text boxes are forced to "0" when empty or non-numeric
' before CLng reads them.
Partial Public Class frmcalculator
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


    Private Sub cboprofildef_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboprofildef.SelectedIndexChanged

        ' Only when the defending side uses race slot 14 is that slot rebuilt from the profile
        ' picked in cboprofildef; any other race leaves this handler doing nothing.
        If arrayjoueur(1).Type_race = 14 Then
            ' Copies each attack and defence strength of the chosen race into slot 14, so slot 14
            ' takes on that race's profile.
            arrayrace(14).archerforceatt = arrayrace(cboprofildef.SelectedIndex).archerforceatt
            ' Archer defence is lowered by 2 when cbotype index is 1. For example, a copied value
            ' of 5 becomes 3; with any other type it stays 5.
            arrayrace(14).archerforcedef = IIf(cbotype.SelectedIndex = 1, arrayrace(cboprofildef.SelectedIndex).archerforcedef - 2, arrayrace(cboprofildef.SelectedIndex).archerforcedef)
            arrayrace(14).eliteforceatt = arrayrace(cboprofildef.SelectedIndex).eliteforceatt
            arrayrace(14).eliteforcedef = arrayrace(cboprofildef.SelectedIndex).eliteforcedef
            arrayrace(14).guerrierforceatt = arrayrace(cboprofildef.SelectedIndex).guerrierforceatt
            arrayrace(14).guerrierforcedef = arrayrace(cboprofildef.SelectedIndex).guerrierforcedef
            arrayrace(14).sentforceatt = arrayrace(cboprofildef.SelectedIndex).sentforceatt
            arrayrace(14).sentforcedef = arrayrace(cboprofildef.SelectedIndex).sentforcedef
            ' Type_race is 14 inside this branch, so these labels show the values just copied.
            lblEDF.Text = arrayrace(arrayjoueur(1).Type_race).eliteforcedef
            lblGDF.Text = arrayrace(arrayjoueur(1).Type_race).guerrierforcedef
            lblADF.Text = arrayrace(arrayjoueur(1).Type_race).archerforcedef
            lblSDF.Text = arrayrace(arrayjoueur(1).Type_race).sentforcedef

            ' The attack labels are refreshed only when the attack profile combo is also on 14.
            ' They read slot 14 through arrayjoueur(1), the same slot.
            If cboprofilatt.SelectedIndex = 14 Then
                lblEAF.Text = arrayrace(arrayjoueur(1).Type_race).eliteforceatt
                lblGAF.Text = arrayrace(arrayjoueur(1).Type_race).guerrierforceatt
                lblAAF.Text = arrayrace(arrayjoueur(1).Type_race).archerforceatt
                lblSAF.Text = arrayrace(arrayjoueur(1).Type_race).sentforceatt
            End If

            ' Both totals are recomputed because slot 14's strengths have changed. Chance is
            ' computed last, because it reads the two totals.
            txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, 0, 0, txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
            txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
            txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)

            ' Aligns the attack profile combo with the defence one. Setting SelectedIndex raises
            ' that combo's SelectedIndexChanged event when the index differs.
            cboprofilatt.SelectedIndex = cboprofildef.SelectedIndex

        End If

    End Sub

	' --------------------------------- NON ATTAQUE / DEFENSE ---------------------------------

	Private Sub txtArmuresDef_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtArmuresDef.TextChanged

		' An empty or non-numeric box becomes "0" so CLng below gets a number. Assigning Text
		' raises this TextChanged handler again.
		If txtArmuresDef.Text = "" Or Not IsNumeric(txtArmuresDef.Text) Then : txtArmuresDef.Text = "0"
		End If

		' Pour s'empêcher de mettre + d'armures que d'élite
		If CLng(txtArmuresDef.Text) > Val(txtelitedef.Text) Then : txtArmuresDef.Text = CLng(Val(txtelitedef.Text))
		End If

		' The total is computed from the armour count after the cap above, so it never counts more
		' armour than elite units.
		txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
		txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)

	End Sub


Private Sub pangen_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pangen.Paint

End Sub

	' --------------------------------- NON ATTAQUE / ATTAQUE---------------------------------

	Private Sub txtArmuresAtt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtArmuresAtt.TextChanged

		' An empty or non-numeric box becomes "0" so CLng below gets a number. Assigning Text
		' raises this TextChanged handler again.
		If txtArmuresAtt.Text = "" Or Not IsNumeric(txtArmuresAtt.Text) Then : txtArmuresAtt.Text = "0"
		End If

		' Attack armour is capped at the elite count, as on the defence side; e.g. 50 armour with
		' 30 elite becomes 30. A non-numeric elite count reads as 0.
		If CLng(txtArmuresAtt.Text) > Val(txteliteatt.Text) Then : txtArmuresAtt.Text = CLng(Val(txteliteatt.Text))
		End If

		' Recomputes the attack total with the capped armour, then the chance from both totals.
		txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, 0, 0, txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
		txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)

	End Sub

    Private Sub cboprestige_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboprestige.SelectedIndexChanged

        ' Prestige is stored as the combo's index, so the first entry means 0.
        arrayjoueur(0).prestige = cboprestige.SelectedIndex

        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, 0, 0, txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        ' The acre maximum and minimum are refreshed along with the attack total, because they
        ' depend on the acre boxes and the cbotype index.
        txtacremax.Text = arrayjoueur(0).calculermax(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
        txtacremin.Text = arrayjoueur(0).calculermin(txtacredef.Text, txtacreatt.Text, cbotype.SelectedIndex)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)

    End Sub

    ' --------------------------------- ROYAUME ---------------------------------

    Private Sub shobbit2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles shobbit2.CheckedChanged

        ' Checking this box sets sort_hobbit to 2 and unchecks shobbit. Assigning Checked raises
        ' shobbit's own CheckedChanged event.
        If shobbit2.CheckState = CheckState.Checked Then : arrayjoueur(0).sort_hobbit = 2 : shobbit.Checked = False
        ElseIf shobbit.CheckState = CheckState.Unchecked Then : arrayjoueur(0).sort_hobbit = 0
        End If

        ' Refreshes the elite attack label from the race table before the total is recomputed.
        lblEAF.Text = arrayrace(arrayjoueur(0).Type_race).eliteforceatt

        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, 0, 0, txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)

    End Sub
    
Private Sub txtbonusroylycan_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbonusroylycan.TextChanged

		' Empty or non-numeric input is replaced by "0" so the CLng below gets a number. Assigning
		' Text raises this handler again.
		If txtbonusroylycan.Text = "" Or Not IsNumeric(txtbonusroylycan.Text) Then
			txtbonusroylycan.Text = "0"
		End If
		' A bonus above 10 clears txtpertecons to "0". For example, 12 clears it and 10 leaves it
		' as it was.
		If CLng(txtbonusroylycan.Text) > 10 Then
			txtpertecons.Text = "0"
		End If
		' The bonus is stored on the attacking entry before the total is recomputed, so the total
		' can use it.
		arrayjoueur(0).BonusRoyLycan = txtbonusroylycan.Text

		txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, 0, 0, txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
		txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)

	End Sub

	Private Sub chklicorne_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chklicorne.CheckedChanged
		' The checkbox maps to 1 or 0 on roy_licorne of the attacking entry.
		If chklicorne.CheckState = CheckState.Checked Then : arrayjoueur(0).roy_licorne = 1
		Else : arrayjoueur(0).roy_licorne = 0
		End If
		' Refreshes the horse strength label, then the attack total and chance.
		lblCAF.Text = arrayrace(arrayjoueur(0).Type_race).chevauxforce
		txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, 0, 0, txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
		txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
	End Sub

	Private Sub chksoleil_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chksoleil.CheckedChanged
		' Unlike the other realm boxes, this one sets a field on arrayjoueur(1), so it changes the
		' defence total rather than the attack total.
		If chksoleil.CheckState = CheckState.Checked Then : arrayjoueur(1).roy_soleil = 1
		Else : arrayjoueur(1).roy_soleil = 0
		End If
		' Refreshes the elite defence label before the defence total and chance are recomputed.
		lblEDF.Text = arrayrace(arrayjoueur(1).Type_race).eliteforcedef
		txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
		txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
	End Sub

	Private Sub chksombre_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chksombre.CheckedChanged
		' roy_sombre is set to 1 or 0 on the attacking entry. The archer attack label and the
		' attack total are then refreshed.
		If chksombre.CheckState = CheckState.Checked Then : arrayjoueur(0).roy_sombre = 1
		Else : arrayjoueur(0).roy_sombre = 0
		End If
		lblAAF.Text = arrayrace(arrayjoueur(0).Type_race).archerforceatt
		txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, 0, 0, txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
		txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
	End Sub


End Class
