''' <summary>
''' The pasted reports, losses, siege and base-information save of the main window.
''' </summary>
Public Class RapportsTests
    Inherits AvecCalculateur

    ''' <summary>
    ''' With the default option, the report fills the defender: Nain selects race index 10 and Feu
    ''' selects magic index 2. The lord's domain is shown between spaces, and the pasted text is
    ''' rewritten with a &lt;BR&gt; before most of its labels.
    ''' </summary>
    <Fact>
    Public Sub La_boule_de_cristal_D_remplit_le_defenseur_et_formate_le_texte()
        f.txtcb.Text = "Seigneurie Camelot Concentration : Mineur Seigneur : Arthur Cercle : Feu Race : Nain Voleurs 150 Acres 1520 acres Efficacité : 87% Or : 9447 Sentinelles 2167 Bois : 2662 Guerriers 4575 Nourritures : 2250 Archers 3810 Paysans 3057 Elites 12 Mendiants 5 Chevaux 25 Armures 3"
        f.cmdcb.PerformClick()
        Assert.Equal(" Camelot ", f.lbldefendeur.Text)
        Assert.Equal({"1520", "2167", "4575", "3810", "12", "3057", "5", "150", "25", "3"},
                     {f.txtacredef.Text, f.txtsentdef.Text, f.txtguerrierdef.Text, f.txtarcherdef.Text, f.txtelitedef.Text,
                      f.txtpaysan.Text, f.txtmendiant.Text, f.txtvoleurdef.Text, f.txtchevauxdef.Text, f.txtArmuresDef.Text})
        Assert.Equal(10, f.cboracedef.SelectedIndex)
        Assert.Equal(2, f.cbomagiedef.SelectedIndex)
        Assert.Equal("<BR>Seigneurie Camelot <BR>Concentration : Mineur Seigneur : Arthur <BR>Cercle : Feu <BR>Race : Nain <BR>Voleurs 150 <BR>Acres 1520 acres <BR>Efficacité : 87% <BR>Or : 9447 <BR>Sentinelles 2167 <BR>Bois : 2662 <BR>Guerriers 4575 <BR>Nourritures : 2250 <BR>Archers 3810 <BR>Paysans 3057 <BR>Elites 12 <BR>Mendiants 5 <BR>Chevaux 25 Armures 3",
                     f.txtcb.Text)
    End Sub

    ''' <summary>
    ''' Option A sends the values to the attacker boxes instead. Orc gives race index 11, Terre
    ''' gives magic index 3, and the pasted text is left exactly as it was.
    ''' </summary>
    <Fact>
    Public Sub La_boule_de_cristal_A_remplit_l_attaquant_sans_formater()
        Dim rapport As String = "Acres 1500 acres Sentinelles 100 Nourriture 5 Guerriers 200 Or 9 Archers 300 Bois 7 (Elite) 40 Paysans 9 Chevaux 50 Utilisation 1 Onagres 7 Valeur 1 Trébuchets 6 Pop. max 1 Voleurs 20 Concentration x Armures 4 Ratio 1 Race Orc Cercle Terre"
        f.opta.Checked = True
        f.txtcb.Text = rapport
        f.cmdcb.PerformClick()
        Assert.Equal({"1500", "100", "200", "300", "40", "50", "7", "6", "20", "4"},
                     {f.txtacreatt.Text, f.txtsentatt.Text, f.txtguerrieratt.Text, f.txtarcheratt.Text, f.txteliteatt.Text,
                      f.txtchevaux.Text, f.txtona.Text, f.txttre.Text, f.txtvoleuratt.Text, f.txtArmuresAtt.Text})
        Assert.Equal(11, f.cboraceatt.SelectedIndex)
        Assert.Equal(3, f.cbomagieatt.SelectedIndex)
        Assert.Equal(rapport, f.txtcb.Text)
    End Sub

    ''' <summary>
    ''' A report that cannot be read shows the error box and leaves the text unchanged.
    ''' </summary>
    <Fact>
    Public Sub Un_rapport_illisible_montre_son_message()
        f.txtcb.Text = "Seigneurie Camelot, rien d'autre"
        Using r As New Repondeur("OK")
            f.cmdcb.PerformClick()
            Assert.Equal({"Boule de cristal invalide"}, r.Titres)
        End Using
        Assert.Equal("Seigneurie Camelot, rien d'autre", f.txtcb.Text)
    End Sub

    ''' <summary>
    ''' The military report also fills the defender. Its text becomes an HTML table, with the
    ''' closing desertion sentence kept after a &lt;br&gt;.
    ''' </summary>
    <Fact>
    Public Sub Les_infos_militaires_remplissent_le_defenseur_et_formatent_le_texte()
        Dim rapport As String = "Seigneurie:Camelot Race:Nain Sentinelles 60 Mendiants 5 Guerriers 1095 Archers 1337 Élites 12 Chevaux 25 Acres: 8430 Armures 3  Voleurs 150  Les troupes désertent"
        f.txtsom.Text = rapport
        f.cmdsom.PerformClick()
        Assert.Equal("Camelot ", f.lbldefendeur.Text)
        Assert.Equal({"60", "1095", "1337", "12", "8430", "5", "25", "3", "150"},
                     {f.txtsentdef.Text, f.txtguerrierdef.Text, f.txtarcherdef.Text, f.txtelitedef.Text, f.txtacredef.Text,
                      f.txtmendiant.Text, f.txtchevauxdef.Text, f.txtArmuresDef.Text, f.txtvoleurdef.Text})
        Assert.Equal(10, f.cboracedef.SelectedIndex)
        Assert.StartsWith("<table><tr><td>Seigneurie:Camelot</td><td></tr><tr><td>Race:Nain", f.txtsom.Text)
        Assert.EndsWith("</tr></table><br>Les troupes désertent", f.txtsom.Text)
    End Sub

    ''' <summary>
    ''' With 1000 of every troop on both sides, the attacker loses 60 to 110 sentinels and 90 to 140
    ''' warriors after a victory. After a defeat the attacker loses 30 to 60 sentinels and 90 to 120
    ''' warriors. The towers then cut the defender's minimum losses by 30 %: 30 becomes 21 and 20
    ''' becomes 14.
    ''' </summary>
    <Fact>
    Public Sub Victoire_et_defaite_donnent_les_pertes_minimales_et_maximales()
        For Each t As TextBox In {f.txtsentatt, f.txtguerrieratt, f.txtarcheratt, f.txteliteatt, f.txtchevaux,
                                  f.txtsentdef, f.txtguerrierdef, f.txtarcherdef, f.txtelitedef}
            t.Text = "1000"
        Next
        f.cmdperte.PerformClick() ' victory of the attacker, checked at start
        Assert.Equal({"60", "90", "20", "100"}, {f.txtsentmin.Text, f.txtguerriermin.Text, f.txtarchermin.Text, f.txtchevauxmin.Text})
        Assert.Equal({"110", "140", "20", "100"}, {f.txtsentmax.Text, f.txtguerriermax.Text, f.txtarchermax.Text, f.txtchevauxmax.Text})
        Assert.Equal({"30", "50"}, {f.txtguerrierdmin.Text, f.txtarcherdmin.Text})
        Assert.Equal({"50", "50"}, {f.txtguerrierdmax.Text, f.txtarcherdmax.Text})
        f.optdefaite.Checked = True
        f.cmdperte.PerformClick()
        Assert.Equal({"30", "90", "40", "100"}, {f.txtsentmin.Text, f.txtguerriermin.Text, f.txtarchermin.Text, f.txtchevauxmin.Text})
        Assert.Equal({"60", "120", "40", "100"}, {f.txtsentmax.Text, f.txtguerriermax.Text, f.txtarchermax.Text, f.txtchevauxmax.Text})
        Assert.Equal({"30", "20"}, {f.txtguerrierdmin.Text, f.txtarcherdmin.Text})
        Assert.Equal({"50", "20"}, {f.txtguerrierdmax.Text, f.txtarcherdmax.Text})
        f.txtacredef.Text = "1000"
        f.txtTGdef.Text = "100" ' the towers spare 30 % of the defender's losses
        f.cmdperte.PerformClick()
        Assert.Equal({"21", "14"}, {f.txtguerrierdmin.Text, f.txtarcherdmin.Text})
    End Sub

    ''' <summary>
    ''' The siege outcome varies, so only ranges are checked. Each destroyed troop count stays
    ''' within the 10 defenders, and the wall stays between 0 and 5. Trebuchet losses are half the
    ''' onager losses, rounded down by integer division.
    ''' </summary>
    <Fact>
    Public Sub Le_siege_detruit_dans_les_limites_des_troupes_et_des_engins()
        For Each t As TextBox In {f.txtsentdef, f.txtguerrierdef, f.txtarcherdef, f.txtelitedef}
            t.Text = "10"
        Next
        f.txtfortunité.Text = "5"
        f.txtona.Text = "2000"
        f.txttre.Text = "1000"
        f.cmdsiege.PerformClick()
        For Each t As TextBox In {f.txtSiSent, f.txtSIGuerrier, f.txtSIarcher, f.txtSIelite}
            Assert.InRange(CLng(t.Text), 0, 10)
        Next
        Assert.InRange(CLng(f.txtSImur.Text), 0, 5)
        Assert.InRange(CLng(f.txtperteona.Text), 140, 360) ' 7 % to 18 %
        Assert.Equal(CLng(f.txtperteona.Text) \ 2, CLng(f.txtpertetre.Text))
    End Sub

    ''' <summary>
    ''' A non-numeric count, here the sentinels and the trebuchets, stops the siege with an error
    ''' and leaves every result at 0.
    ''' </summary>
    <Fact>
    Public Sub Le_siege_refuse_un_nombre_de_troupes_non_numerique()
        f.txtsentdef.Text = "dix"
        f.txtona.Text = "100"
        f.txttre.Text = "cent"
        Using r As New Repondeur("OK")
            f.cmdsiege.PerformClick()
            Assert.Equal({"Erreur de données"}, r.Titres)
        End Using
        Assert.Equal("0", f.txtpertetre.Text)
        Assert.Equal({"0", "0", "0", "0", "0"}, {f.txtSiSent.Text, f.txtSIGuerrier.Text, f.txtSIarcher.Text, f.txtSIelite.Text, f.txtSImur.Text})
    End Sub

    ''' <summary>
    ''' Numbering the 42 fields 1 to 42 makes any shifted field visible, and field 3 holds a comma
    ''' that must survive the rewrite. Fields 10 to 13 receive the race index, the acres, the
    ''' sentinels still at 0 and the warriors. Fields 1 to 9 and 30 to 42 come back unchanged.
    ''' </summary>
    <Fact>
    Public Sub Enregistrer_les_infos_de_base_reecrit_les_champs_10_a_29()
        Dim profil As String() = Enumerable.Range(1, 42).Select(Function(i) CStr(i)).ToArray()
        profil(2) = "3, trois"
        profil(9) = "0"
        profil(18) = "0"
        profil(19) = "0"
        EcrireProfil(profil)
        f.cboraceatt.SelectedIndex = 11
        f.txtacreatt.Text = "1500"
        f.txtguerrieratt.Text = "250"
        Using r As New Repondeur("Yes")
            Cliquer(f.tbcalculateur, f.butsave)
            Assert.Equal({"Enregistrement des infos de bases", "Enregistrement complété"}, r.Titres)
        End Using
        Dim lu As String() = LireProfil()
        Assert.Equal(profil.Take(9), lu.Take(9))
        Assert.Equal({"11", "1500", "0", "250"}, lu.Skip(9).Take(4))
        Assert.Equal(profil.Skip(29), lu.Skip(29))
        ' The rewrite keeps the file at 42 fields instead of cutting it after field 29.
        Assert.Equal(42, lu.Length)
    End Sub

    ''' <summary>
    ''' A non-numeric field 31 lies outside the fields the save rewrites, yet it still cancels the
    ''' save, and the file stays as written.
    ''' </summary>
    <Fact>
    Public Sub Une_valeur_invalide_annule_l_enregistrement_des_infos_de_base()
        Dim profil As String() = Enumerable.Range(1, 42).Select(Function(i) CStr(i)).ToArray()
        profil(30) = "beaucoup"
        EcrireProfil(profil)
        Using r As New Repondeur("Yes")
            Cliquer(f.tbcalculateur, f.butsave)
            Assert.Equal({"Enregistrement des infos de bases", "Enregistrement annulé"}, r.Titres)
        End Using
        Assert.Equal(profil, LireProfil())
    End Sub
End Class
