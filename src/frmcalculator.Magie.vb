' Recomputes a two-sided battle estimate whenever an input on the form changes. arrayjoueur(0)
' holds the attacking side and arrayjoueur(1) the defending side. Each handler first normalises
' its own input, or stores a spell, advisor or building value on the matching player object. It
' then rebuilds that side's total from the current text of all that side's boxes, through
' calculertotalpointatt or calculertotalpointdef, and refreshes txtchance from both displayed
' totals. The two circle combo boxes decide which spell check boxes are enabled, and wall spells
' of the same circle clear each other before storing their own bonus.
Option Strict On
Partial Public Class frmcalculator
    Inherits System.Windows.Forms.Form

    Private Sub txtguerrierdef_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtguerrierdef.TextChanged
        ' An emptied box is refilled with "0" so the total is never built from an empty string.
        ' Assigning the new text raises TextChanged again, so the totals are recomputed inside
        ' that nested call and once more when this call resumes. Only emptiness is checked here,
        ' not whether the text is numeric.
        If txtguerrierdef.Text = "" Then txtguerrierdef.Text = "0"
        ' Every defender box is passed, not just the one that changed, so the total always
        ' reflects the whole form. The race entry is looked up through the defender's Type_race
        ' and the battle type through cbotype's index.
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, _
        txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, _
        txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        ' The chance is computed only after the new total has been written, because it reads
        ' txttotaldef back from the form together with the attacker's last displayed total.
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

     Private Sub txtarcherdef_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtarcherdef.TextChanged
        ' Same rule as the warrior box: an empty archer box becomes "0" before the defender total
        ' is rebuilt.
        If txtarcherdef.Text = "" Then txtarcherdef.Text = "0"
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, _
        txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, _
        txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

     Private Sub txtelitedef_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtelitedef.TextChanged
        ' Same rule for elite units: an empty box becomes "0" before the defender total is
        ' rebuilt.
        If txtelitedef.Text = "" Then txtelitedef.Text = "0"
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, _
        txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, _
        txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

     Private Sub txtpaysan_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpaysan.TextChanged
        ' Peasants only count for the defender; the attacker's calls pass "0" in this same
        ' argument position.
        If txtpaysan.Text = "" Then txtpaysan.Text = "0"
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, _
        txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, _
        txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

     Private Sub txtmendiant_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtmendiant.TextChanged
        ' Beggars likewise appear only in the defender's call; the attacker's calls pass "0" here.
        If txtmendiant.Text = "" Then txtmendiant.Text = "0"
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, _
        txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, _
        txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

     Private Sub cbomagieatt_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbomagieatt.SelectedIndexChanged
        ' resetchk runs on the attack spell group before any box is enabled, so the circle tests
        ' below decide which attack spell boxes end up enabled after it.
        resetchk(grpmagie, False)
        ' The quick-march box is reset to 0 on every change of attack circle.
        txtmarcherapide.Text = CStr(0)
        ' The circle is the combo index itself, so the first entry is circle 0.
        arrayjoueur(0).magie_cercle = CInt(cbomagieatt.SelectedIndex)
        ' Only circles 0, 1, 2, 3 and 5 enable a box. Index 4 enables none, and circle 5 enables
        ' three boxes at once.
        If arrayjoueur(0).magie_cercle = 0 Then
            chkMmarcheair.Enabled = True
        End If
        If arrayjoueur(0).magie_cercle = 1 Then
            chkMmurmaluseau.Enabled = True
        End If
        If arrayjoueur(0).magie_cercle = 2 Then
            chkMattfeu.Enabled = True
        End If
        If arrayjoueur(0).magie_cercle = 3 Then
            chkMarcterre.Enabled = True
        End If
        If arrayjoueur(0).magie_cercle = 5 Then
            chkMEtalon.Enabled = True
            chkMetoilebrillante.Enabled = True
            chkMpaladin.Enabled = True
        End If
        ' The circle picture is taken from lstimacercle at the same index, so the image list needs
        ' an image for each combo entry.
        imgcercleatt.Image = lstimacercle.Images.Item(cbomagieatt.SelectedIndex)

    End Sub
     ''' <summary>
     ''' This handler is wired to CheckStateChanged rather than CheckedChanged. attaque_feu becomes
     ''' a 0/1 flag, and the attack total is rebuilt so the flag takes effect.
     ''' </summary>
     Private Sub chkMattfeu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMattfeu.CheckStateChanged
        If chkMattfeu.CheckState = CheckState.Checked Then
            arrayjoueur(0).attaque_feu = 1
        Else
            arrayjoueur(0).attaque_feu = 0
        End If
        ' lblGAF shows the attacker race's guerrierforceatt as read at this point, before the
        ' total is recomputed.
        lblGAF.Text = CStr(arrayrace(arrayjoueur(0).Type_race).guerrierforceatt)
        ' The attack total uses the attacker's unit, thief, mage and armour boxes. It passes "0"
        ' in the two positions where the defender's call passes peasants and beggars, and both
        ' acre boxes are passed on either side.
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, _
               txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, CStr(0), CStr(0), _
              txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub


    Private Sub chkMmurmaluseau_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMmurmaluseau.CheckedChanged
        If chkMmurmaluseau.CheckState = CheckState.Checked Then
            ' The water malus is stored as a fraction: 0.05 when checked, 0 otherwise. How it is
            ' applied is up to calculertotalpointatt.
            arrayjoueur(0).Magie_malus_eau = 0.05F
        Else
            arrayjoueur(0).Magie_malus_eau = 0.0F
        End If
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, _
              txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, CStr(0), CStr(0), _
              txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    Private Sub chkMarcterre_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMarcterre.CheckedChanged
        If chkMarcterre.CheckState = CheckState.Checked Then
            ' arc_ebene is a 0/1 flag. lblAAF is then refreshed from the race's archerforceatt
            ' before the attack total is rebuilt.
            arrayjoueur(0).arc_ebene = 1
        Else
            arrayjoueur(0).arc_ebene = 0
        End If
        lblAAF.Text = CStr(arrayrace(arrayjoueur(0).Type_race).archerforceatt)
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, _
            txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, CStr(0), CStr(0), _
            txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

     Private Sub cbomagiedef_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbomagiedef.SelectedIndexChanged
        ' This is the defender counterpart of the attack circle handler, working on pandef. It
        ' only enables boxes and stores the circle; the bonus values are stored by each box's own
        ' handler.
        resetchk(pandef, False)
        arrayjoueur(1).magie_cercle = CInt(cbomagiedef.SelectedIndex)
        If arrayjoueur(1).magie_cercle = 0 Then
            chkMmurair.Enabled = True
            chkMmurelectrique.Enabled = True
        End If
        If arrayjoueur(1).magie_cercle = 1 Then
            chkMmureau.Enabled = True
            chkMmurglace.Enabled = True
            chkMmurcristal.Enabled = True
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
        If arrayjoueur(1).magie_cercle = 4.0F Then
            chkMmurnoir.Enabled = True
        End If
        If arrayjoueur(1).magie_cercle = 5.0F Then
            chkMmurlumiere.Enabled = True
        End If
        ' Race 4 gets the black wall box whatever circle is chosen, because this test runs after
        ' the circle tests and independently of them.
        If arrayjoueur(1).Type_race = 4 Then chkMmurnoir.Enabled = True
        imgcercledef.Image = lstimacercle.Images.Item(cbomagiedef.SelectedIndex)
    End Sub

    Private Sub chkMmurair_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMmurair.CheckedChanged
        If chkMmurair.CheckState = CheckState.Checked Then
            ' Checking air first unchecks the electric wall. If that box was checked, its handler
            ' runs now and sets magie_mur_defense to 0, so the air value must be assigned after
            ' this line or it would be overwritten.
            chkMmurelectrique.Checked = False
            ' The defender keeps one wall bonus: magie_mur_defense holds the value of the single
            ' checked wall, 0.05 for air.
            arrayjoueur(1).magie_mur_defense = 0.05F
        Else
            ' Unchecking resets the bonus to 0, including when another wall clears this box. That
            ' clearing handler then assigns its own value afterwards.
            arrayjoueur(1).magie_mur_defense = 0.0F
        End If

        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, _
            txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, _
            txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    Private Sub Label19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label19.Click

    End Sub

    Private Sub Label16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label16.Click

    End Sub

    Private Sub chkMmurelectrique_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMmurelectrique.CheckedChanged
        If chkMmurelectrique.CheckState = CheckState.Checked Then
            ' This mirrors the air wall: clearing air first lets its reset to 0 happen before the
            ' electric value of 0.1 is stored.
            chkMmurair.Checked = False
            arrayjoueur(1).magie_mur_defense = 0.1F
        Else
            arrayjoueur(1).magie_mur_defense = 0.0F
        End If

        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, _
            txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, _
            txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    Private Sub chkMmurfeu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMmurfeu.CheckedChanged
        If chkMmurfeu.CheckState = CheckState.Checked Then
            ' Fire (0.05) and magma (0.1) exclude each other in the same order: clear the other
            ' box, then store.
            chkMmurmagma.Checked = False
            arrayjoueur(1).magie_mur_defense = 0.05F
        Else
            arrayjoueur(1).magie_mur_defense = 0.0F
        End If

        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, _
            txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, _
            txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    Private Sub chkMmurmagma_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMmurmagma.CheckedChanged
        If chkMmurmagma.CheckState = CheckState.Checked Then
            ' Magma clears fire before storing 0.1, so fire's reset to 0 cannot overwrite it.
            chkMmurfeu.Checked = False
            arrayjoueur(1).magie_mur_defense = 0.1F
        Else
            arrayjoueur(1).magie_mur_defense = 0.0F
        End If

        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, _
            txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, _
            txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    Private Sub chkMmureau_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMmureau.CheckedChanged
        If chkMmureau.CheckState = CheckState.Checked Then
            ' Water clears both crystal and ice first; either may reset magie_mur_defense to 0
            ' through its handler, and only then is 0.07 stored.
            chkMmurcristal.Checked = False
            chkMmurglace.Checked = False
            arrayjoueur(1).magie_mur_defense = 0.07F
        Else
            arrayjoueur(1).magie_mur_defense = 0.0F
        End If

        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, _
            txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, _
            txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    Private Sub chkMmurpierre_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMmurpierre.CheckedChanged
        If chkMmurpierre.CheckState = CheckState.Checked Then
            ' Stone (0.05) and granite (0.1) exclude each other the same way.
            chkMmurgranite.Checked = False
            arrayjoueur(1).magie_mur_defense = 0.05F
        Else
            arrayjoueur(1).magie_mur_defense = 0.0F
        End If

        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, _
            txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, _
            txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    Private Sub chkMmurglace_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMmurglace.CheckedChanged
        If chkMmurglace.CheckState = CheckState.Checked Then
            ' Ice clears water and crystal before storing 0.12, the largest wall value set in
            ' these handlers.
            chkMmureau.Checked = False
            chkMmurcristal.Checked = False
            arrayjoueur(1).magie_mur_defense = 0.12F
        Else
            arrayjoueur(1).magie_mur_defense = 0.0F
        End If

        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, _
            txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, _
            txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)

    End Sub

    Private Sub chkMmurgranite_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMmurgranite.CheckedChanged
        If chkMmurgranite.CheckState = CheckState.Checked Then
            ' Granite clears stone before storing 0.1, so stone's reset cannot overwrite it.
            chkMmurpierre.Checked = False
            arrayjoueur(1).magie_mur_defense = 0.1F
        Else
            arrayjoueur(1).magie_mur_defense = 0.0F
        End If

        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, _
            txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, _
            txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    Private Sub chkMbouclierglace_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMbouclierglace.CheckedChanged
        If chkMbouclierglace.CheckState = CheckState.Checked Then
            ' The ice shield is a separate 0/1 flag, bouclier_glace, not part of the wall
            ' exclusion, so it can be combined with any wall. lblSDF is then refreshed from the
            ' race's sentforcedef.
            arrayjoueur(1).bouclier_glace = 1
        Else
            arrayjoueur(1).bouclier_glace = 0
        End If
        lblSDF.Text = CStr(arrayrace(arrayjoueur(1).Type_race).sentforcedef)
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, _
                txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, _
                txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)

    End Sub

    Private Sub txtconschevaux_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtconschevaux.TextChanged
        ' Empty or non-numeric text becomes "0" first, so the CLng and CInt conversions that
        ' follow receive numeric text.
        If txtconschevaux.Text = "" Or Not IsNumeric(txtconschevaux.Text) Then txtconschevaux.Text = "0"
        ' Values above 5 are reset to 0 rather than clamped. Typing 7 gives "0", which re-raises
        ' this handler, and the nested call stores 0.
        If CLng(txtconschevaux.Text) > 5 Then txtconschevaux.Text = "0"
        ' The advisor count is stored on the attacker before the attack total is rebuilt, so the
        ' recomputation sees the new value.
        arrayjoueur(0).conseiller_chevaux = CInt(txtconschevaux.Text)
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, _
               txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, CStr(0), CStr(0), _
              txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    Private Sub txtconsatt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtconsatt.TextChanged
        If txtconsatt.Text = "" Or Not IsNumeric(txtconsatt.Text) Then txtconsatt.Text = "0"
        ' The same validation applies with an upper bound of 100; entering 150 turns the box into
        ' "0".
        If CLng(txtconsatt.Text) > 100 Then txtconsatt.Text = "0"
        arrayjoueur(0).conseiller_force_attaque = CInt(txtconsatt.Text)
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, _
              txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, CStr(0), CStr(0), _
              txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    Private Sub txtsctactique_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsctactique.TextChanged

        ' The tactics science follows the same pattern: non-numeric or empty becomes 0, and
        ' anything above 100 is reset to 0.
        If txtsctactique.Text = "" Or Not IsNumeric(txtsctactique.Text) Then txtsctactique.Text = "0"
        If CLng(txtsctactique.Text) > 100 Then txtsctactique.Text = "0"
        arrayjoueur(0).science_tactique = CInt(txtsctactique.Text)

        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, _
                txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, CStr(0), CStr(0), _
                txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)

        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)

    End Sub

    Private Sub txtconsgen_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtconsgen.TextChanged
        If txtconsgen.Text = "" Or Not IsNumeric(txtconsgen.Text) Then txtconsgen.Text = "0"
        ' The general advisor is bounded at 100 and reset to 0 above it, like the attack advisor.
        If CLng(txtconsgen.Text) > 100 Then txtconsgen.Text = "0"
        arrayjoueur(0).conseiller_general = CInt(txtconsgen.Text)
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, _
              txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, CStr(0), CStr(0), _
              txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    Private Sub txtgenoff_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtgenoff.TextChanged
        If txtgenoff.Text = "" Or Not IsNumeric(txtgenoff.Text) Then txtgenoff.Text = "0"
        ' Values above 1,000,000 are reset to 0 before the per-acre check runs.
        If CLng(txtgenoff.Text) > 1000000 Then txtgenoff.Text = "0"
        ' The acre cap applies only when txtacreatt has text. With 50 acres the limit is 50 × 10 =
        ' 500, so entering 800 shows the prompt.
        If Not (txtacreatt.Text = "") Then
            If (CLng(txtgenoff.Text) > CLng(txtacreatt.Text) * 10) Then
                Dim Msg As Integer = MsgBox("Le nombre de points entrés pour votre général offensif excède la limite qu'il peut utiliser. La limite est de " & CStr(CLng(txtacreatt.Text) * 10) & " soit 10 points par acres. Voulez-vous mettre le nombre de points maximun permis immédiatement?", MsgBoxStyle.YesNo, "Limite du général offensif excédé")
                ' On No the value above the limit is kept and passed on as is.
                If Msg = vbYes Then
                    ' Yes writes the cap, "500" in that example. The assignment re-raises this
                    ' handler, which finds 500 within the limit and recomputes, and this call then
                    ' continues with the same 500.
                    txtgenoff.Text = CStr(CLng(txtacreatt.Text) * 10)
                End If
            End If
        End If
        ' The general's points, capped or not, are stored on the attacker and feed the attack
        ' total below.
        arrayjoueur(0).general_offensif = CInt(txtgenoff.Text)
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, _
                txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, CStr(0), CStr(0), _
                txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)

    End Sub

    Private Sub txtfort_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtfort.TextChanged
        If txtfort.Text = "" Or Not IsNumeric(txtfort.Text) Then txtfort.Text = "0"
        ' The fort value belongs to the defender; anything above 100 is reset to 0 rather than
        ' clamped.
        If CLng(txtfort.Text) > 100 Then txtfort.Text = "0"
        arrayjoueur(1).fort = CInt(txtfort.Text)
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, _
                txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, _
                txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    Private Sub txtchateaux_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtchateaux.TextChanged
        If txtchateaux.Text = "" Or Not IsNumeric(txtchateaux.Text) Then txtchateaux.Text = "0"
        ' Castles allow up to 500 before being reset to 0, and the value is stored on the defender
        ' before its total is rebuilt.
        If CLng(txtchateaux.Text) > 500 Then txtchateaux.Text = "0"
        arrayjoueur(1).chateaux = CInt(txtchateaux.Text)
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, _
                txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, _
                txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub
End Class
