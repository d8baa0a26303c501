''' <summary>
''' The military calculations panel, through the races of clsrace as frmcalculator builds them.
''' </summary>
Public Class CalculMilitaireTests
    Inherits AvecCalculateur

    ''' <summary>
    ''' Each total multiplies a troop count by the race's strength for that troop: 105 × 5 = 525 for
    ''' the attack and 125 × 4 = 500 for the defence. The labels show the four attack strengths of
    ''' race index 11 and the four defence strengths of race index 10.
    ''' </summary>
    <Fact>
    Public Sub Deux_races_et_leurs_troupes_donnent_les_totaux_et_la_chance()
        f.cboraceatt.SelectedIndex = 11 ' Orc: warriors attack 5
        f.cboracedef.SelectedIndex = 10 ' Nain: sentinels defend 4
        f.txtguerrieratt.Text = "105"
        f.txtsentdef.Text = "125"
        Assert.Equal("525", f.txttotalatt.Text)
        Assert.Equal("500", f.txttotaldef.Text)
        ' A 5 % lead gives 50 + 5 * 2.8.
        Assert.Equal("64%", f.txtchance.Text)
        Assert.Equal({"4", "5", "2", "12"}, {f.lblSAF.Text, f.lblGAF.Text, f.lblAAF.Text, f.lblEAF.Text})
        Assert.Equal({"4", "1", "3", "8"}, {f.lblSDF.Text, f.lblGDF.Text, f.lblADF.Text, f.lblEDF.Text})
    End Sub

    ''' <summary>
    ''' Elite attack rises from 10 to 12 only while this attacker faces this defender, so 10 elites
    ''' count 120. Switching the defender to index 10 brings the values back to 10 and 100.
    ''' </summary>
    <Fact>
    Public Sub Humain_contre_Morts_vivants_renforce_l_elite()
        f.cboracedef.SelectedIndex = 9
        f.cboraceatt.SelectedIndex = 8
        f.txteliteatt.Text = "10"
        Assert.Equal("12", f.lblEAF.Text)
        Assert.Equal("120", f.txttotalatt.Text)
        f.cboracedef.SelectedIndex = 10 ' no match-up against Nain
        Assert.Equal("10", f.lblEAF.Text)
        Assert.Equal("100", f.txttotalatt.Text)
    End Sub

    ''' <summary>
    ''' The checkbox raises the warrior attack of race index 11 from 5 to 6, so 100 warriors give
    ''' 600. Clearing it gives back 500.
    ''' </summary>
    <Fact>
    Public Sub L_attaque_de_feu_renforce_les_guerriers()
        f.cboraceatt.SelectedIndex = 11
        f.txtguerrieratt.Text = "100"
        f.chkMattfeu.CheckState = CheckState.Checked
        Assert.Equal("6", f.lblGAF.Text)
        Assert.Equal("600", f.txttotalatt.Text)
        f.chkMattfeu.CheckState = CheckState.Unchecked
        Assert.Equal("500", f.txttotalatt.Text)
    End Sub

    ''' <summary>
    ''' Under a siege the defender's archers rise from 3 to 5, so 100 archers give 500. The period
    ''' must be set to index 1 before the type. Attacker index 2 brings the archer strength back to
    ''' 3.
    ''' </summary>
    <Fact>
    Public Sub Le_siege_renforce_les_archers_du_defenseur_sauf_contre_Cyclope()
        f.cboracedef.SelectedIndex = 10
        f.txtarcherdef.Text = "100"
        f.cboperiode.SelectedIndex = 1 ' war: a siege is allowed
        f.cbotype.SelectedIndex = 1
        Assert.Equal("5", f.lblADF.Text)
        Assert.Equal("500", f.txttotaldef.Text)
        f.cboraceatt.SelectedIndex = 2
        Assert.Equal("3", f.lblADF.Text)
    End Sub

    ''' <summary>
    ''' Choosing defender race index 14 shows its profile list. Profile 3 gives an elite defence of
    ''' 12, so 10 elites count 120. The attacker's profile list moves to the same index.
    ''' </summary>
    <Fact>
    Public Sub Maleas_prend_les_forces_du_profil_choisi()
        f.cboracedef.SelectedIndex = 14
        Assert.True(f.cboprofildef.Visible)
        f.cboprofildef.SelectedIndex = 3 ' Elfe noble
        Assert.Equal({"4", "1", "3", "12"}, {f.lblSDF.Text, f.lblGDF.Text, f.lblADF.Text, f.lblEDF.Text})
        f.txtelitedef.Text = "10"
        Assert.Equal("120", f.txttotaldef.Text)
        Assert.Equal(3, f.cboprofilatt.SelectedIndex)
    End Sub

    ''' <summary>
    ''' At the default race index 0, warriors attack at 4, so 100 warriors give 400. A non-numeric
    ''' count is read as 0, which makes the total 0.
    ''' </summary>
    <Fact>
    Public Sub Un_nombre_de_troupes_non_numerique_donne_zero()
        f.txtguerrieratt.Text = "100"
        Assert.Equal("400", f.txttotalatt.Text)
        f.txtguerrieratt.Text = "cent"
        Assert.Equal("0", f.txttotalatt.Text)
        ' Armour is a number, and no more than the elites, read as 0 when not a number.
        For Each armures As TextBox In {f.txtArmuresAtt, f.txtArmuresDef}
            armures.Text = "x"
            Assert.Equal("0", armures.Text)
        Next
        f.txtelitedef.Text = "dix"
        f.txtArmuresDef.Text = "5"
        Assert.Equal("0", f.txtArmuresDef.Text)
    End Sub

    ''' <summary>
    ''' The race is chosen after the attack type, and the thieves still come out at 4.
    ''' </summary>
    <Fact>
    Public Sub Les_voleurs_du_Hobbit_valent_4_quel_que_soit_l_ordre()
        f.cboperiode.SelectedIndex = 1 ' war: a type 3 attack is allowed
        f.cbotype.SelectedIndex = 3
        f.cboraceatt.SelectedIndex = 7
        Assert.Equal("4", f.lblattvoleur.Text)
    End Sub

    ''' <summary>
    ''' 100 elites defend for 1000 with no wall, 1400 behind the crystal wall and 1050 behind the
    ''' light wall. Checking one wall clears the other, so only one wall factor applies at a time.
    ''' </summary>
    <Fact>
    Public Sub Le_genie_ne_garde_qu_un_mur()
        f.cboracedef.SelectedIndex = 6 ' Génie: every wall can be checked
        f.txtelitedef.Text = "100"
        f.chkMmurcristal.Checked = True
        Assert.Equal("1400", f.txttotaldef.Text)
        f.chkMmurlumiere.Checked = True
        Assert.False(f.chkMmurcristal.Checked)
        Assert.Equal("1050", f.txttotaldef.Text)
        f.chkMmurcristal.Checked = True
        Assert.False(f.chkMmurlumiere.Checked)
        Assert.Equal("1400", f.txttotaldef.Text)
        f.chkMmurcristal.Checked = False
        Assert.Equal("1000", f.txttotaldef.Text)
    End Sub
End Class
