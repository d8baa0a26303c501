''' <summary>
''' The start: frmcalculator_Load fills the lists, sets the defaults and restores the attacker from
''' profilh.dat.
''' </summary>
Public Class DemarrageTests
    ''' <summary>
    ''' Each test starts in an empty folder, so unless EcrireProfil runs, no profilh.dat exists when
    ''' the window loads.
    ''' </summary>
    Public Sub New()
        NouveauDossier()
    End Sub

    <Fact>
    Public Sub Le_chargement_restaure_l_attaquant_du_profil()
        ' Fields 8 and 9 form the attacker's title and field 10 gives the race index. Fields 11 to
        ' 18 fill the troop boxes. Fields 19 and 20 give the magic and period indices, and fields
        ' 21 to 29 fill the nine remaining boxes.
        EcrireProfil("usager", "style", "com, deux", "roy", "1", "1", "ici", "Arthur", "Camelot",
                     "11", "1500", "100", "200", "300", "40", "50", "6", "7", "2", "1",
                     "5", "10", "1000", "3", "4", "2", "3", "1", "5")
        Using f As New frmcalculator
            f.Show()
            Assert.Equal(16, f.cboraceatt.Items.Count)
            Assert.Equal("Seigneur Arthur de la seigneurie Camelot", f.lblattaquant.Text)
            Assert.Equal(11, f.cboraceatt.SelectedIndex)
            Assert.Equal({"1500", "100", "200", "300", "40", "50", "6", "7"},
                         {f.txtacreatt.Text, f.txtsentatt.Text, f.txtguerrieratt.Text, f.txtarcheratt.Text,
                          f.txteliteatt.Text, f.txtchevaux.Text, f.txttre.Text, f.txtona.Text})
            Assert.Equal(2, f.cbomagieatt.SelectedIndex)
            Assert.Equal(1, f.cboperiode.SelectedIndex)
            Assert.Equal({"5", "10", "1000", "3", "4", "2", "3", "1", "5"},
                         {f.txtsctactique.Text, f.txtsclogistique.Text, f.txtgenoff.Text, f.txtconsatt.Text,
                          f.txtconsgen.Text, f.txtconschevaux.Text, f.txtplaceforte.Text, f.txtconsjour.Text, f.txtpertecons.Text})
        End Using
    End Sub

    <Fact>
    Public Sub Sans_profil_les_valeurs_par_defaut_restent()
        Using f As New frmcalculator
            ' The title is read before Show runs the load, so the assert checks that a missing
            ' profile leaves the title unchanged.
            Dim titre As String = f.lblattaquant.Text
            f.Show()
            Assert.Equal(titre, f.lblattaquant.Text)
            Assert.Equal(0, f.cboraceatt.SelectedIndex)
            Assert.Equal("0", f.txtacreatt.Text)
            Assert.Equal("0", f.txttotalatt.Text)
            Assert.Equal("50%", f.txtchance.Text)
        End Using
    End Sub
End Class
