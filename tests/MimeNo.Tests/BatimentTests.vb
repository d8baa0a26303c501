''' <summary>
''' The buildings window, opened as the main window's toolbar opens it, on a profile of 1000 acres.
''' </summary>
Public Class BatimentTests
    Implements IDisposable

    ' Fields 1 to 29, then free acres and the counts of houses, farms, sawmills, mines, inns,
    ' temples, towers, forts, forges, stables, strongholds and castles.
    Private Shared ReadOnly profilDeBase As String() = {
        "usager", "style", "com, deux", "roy", "1", "1", "ici", "Arthur", "Camelot",
        "11", "1000", "100", "200", "300", "40", "50", "6", "7", "2", "1",
        "5", "10", "1000", "3", "4", "2", "3", "1", "5",
        "0", "100", "100", "100", "100", "50", "0", "0", "0", "0", "10", "0", "1"}
    ''' <summary>
    ''' The form under test. It is created only after profilh.dat is written, and it is disposed
    ''' after each test.
    ''' </summary>
    Private ReadOnly f As frmbatiment

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets a fresh folder, the 42-field
    ''' profile and a newly loaded window. The profile has to exist before Show, because the tests
    ''' read its values from the boxes straight away.
    ''' </summary>
    Public Sub New()
        NouveauDossier()
        EcrireProfil(profilDeBase)
        f = New frmbatiment
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Free acres are 1000 minus the buildings, 100 + 100 + 100 + 100 + 50 + 10 + 1 = 461, which
    ''' leaves 539; that is 53.9 %, shown as 54. Gold and taxes make 13500 + 17050 = 30550. The
    ''' tenth taken from that is 3055, and 30550 - 3055 = 27495.
    ''' </summary>
    <Fact>
    Public Sub Le_profil_charge_donne_population_emplois_or_et_ressources()
        Assert.Equal({"1000", "100", "50", "1"}, {f.txtacre.Text, f.txtmaison.Text, f.txtauberge.Text, f.txtchateau.Text})
        Assert.Equal("539", f.txtacreslibres.Text)
        Assert.Equal("54", f.txtpacreslibres.Text)
        Assert.Equal("2700", f.txtpop.Text) ' 100 * 18 + 50 * 10 + 400
        Assert.Equal("3100", f.txtemploi.Text)
        Assert.Equal("17050", f.txtimpot.Text)
        Assert.Equal("4030", f.txtcons.Text)
        Assert.Equal({"13500", "4000", "3500", "1000"}, {f.txtor.Text, f.txtnourriture.Text, f.txtbois.Text, f.txtchevaux.Text})
        ' The inns' 5 % take twice 5 % of gold and taxes, and 5 % of food and wood.
        Assert.Equal({"3055", "27495", "200", "175"}, {f.txtdimrev.Text, f.txtrevenus.Text, f.txtpertenourriture.Text, f.txtpertebois.Text})
    End Sub

    ''' <summary>
    ''' Raising the farms from 100 to 150 takes 50 free acres, so 539 becomes 489. Only index 29
    ''' (field 30) and the farm count at index 31 change; every other field is written back as read.
    ''' </summary>
    <Fact>
    Public Sub Enregistrer_reecrit_les_acres_et_les_batiments_apres_la_question()
        f.txtferme.Text = "150"
        Using r As New Repondeur("Yes")
            Cliquer(f.tbar1, f.btnenregistrer)
            Assert.Equal({"Enregistrement des infos de bases", "Enregistrement complété"}, r.Titres)
        End Using
        Dim attendu As String() = CType(profilDeBase.Clone(), String())
        attendu(29) = "489"
        attendu(31) = "150"
        Assert.Equal(attendu, LireProfil())
    End Sub

    ''' <summary>
    ''' The file is changed after the window has loaded the valid profile, so the save reads the
    ''' file again. The non-numeric field 13 makes it cancel, and the file stays exactly as written
    ''' here.
    ''' </summary>
    <Fact>
    Public Sub Une_valeur_invalide_annule_l_enregistrement()
        Dim profil As String() = CType(profilDeBase.Clone(), String())
        profil(12) = "beaucoup"
        EcrireProfil(profil)
        Using r As New Repondeur("Yes")
            Cliquer(f.tbar1, f.btnenregistrer)
            Assert.Equal({"Enregistrement des infos de bases", "Enregistrement annulé"}, r.Titres)
        End Using
        Assert.Equal(profil, LireProfil())
    End Sub

    ''' <summary>
    ''' Answering No leaves the file untouched, even though the farm count was changed on screen.
    ''' </summary>
    <Fact>
    Public Sub Repondre_non_laisse_le_profil()
        f.txtferme.Text = "150"
        Using r As New Repondeur("No")
            Cliquer(f.tbar1, f.btnenregistrer)
        End Using
        Assert.Equal(profilDeBase, LireProfil())
    End Sub

    <Fact>
    Public Sub L_aide_s_ouvre()
        Cliquer(f.tbar1, f.btnaide)
        ' Single fails the test if the help window did not open or opened more than once. Closing
        ' it keeps it out of Application.OpenForms for the next test.
        Dim aide As Form = Application.OpenForms.OfType(Of aidebat)().Single()
        Assert.True(aide.Visible)
        aide.Close()
    End Sub

    ''' <summary>
    ''' Farms at 20 % of 1000 acres give 200. Food goes from 4000 to 8000, which is 40 per farm, so
    ''' 150 farms give 6000.
    ''' </summary>
    <Fact>
    Public Sub Un_pourcentage_donne_le_nombre_et_un_nombre_le_pourcentage()
        f.txtpferme.Text = "20"
        Assert.Equal("200", f.txtferme.Text)
        Assert.Equal("8000", f.txtnourriture.Text)
        f.txtferme.Text = "150"
        Assert.Equal("15", f.txtpferme.Text)
        Assert.Equal("489", f.txtacreslibres.Text)
        ' A new free-land percentage sets each count from its percentage again, and what it gives.
        f.txtferme.Text = "153"
        ' 153 farms are 15.3 % of the land. The count comes back as 150, which is 15 % of 1000, so
        ' the count is rebuilt from the whole percentage.
        f.txtpacreslibres.Text = "40"
        Assert.Equal("150", f.txtferme.Text)
        Assert.Equal("6000", f.txtnourriture.Text)
    End Sub

    ''' <summary>
    ''' Ten more stables take horses from 1000 to 2000, jobs from 3100 to 3200 and taxes from 17050
    ''' to 17600. Each stable therefore adds 100 horses, 10 jobs and 55 taxes. Revenue becomes 31100
    ''' - 3110 = 27990.
    ''' </summary>
    <Fact>
    Public Sub Des_ecuries_de_plus_donnent_chevaux_emplois_et_revenus()
        f.txtecurie.Text = "20"
        Assert.Equal({"2000", "3200", "17600"}, {f.txtchevaux.Text, f.txtemploi.Text, f.txtimpot.Text})
        Assert.Equal({"3110", "27990"}, {f.txtdimrev.Text, f.txtrevenus.Text}) ' 10 % of 13500 + 17600
    End Sub

    ''' <summary>
    ''' 700 farms exceed the 639 acres open to them, so the message box appears and the count drops
    ''' to 0. The acres of the old 100 farms then go back to free land: 539 + 100 = 639.
    ''' </summary>
    <Fact>
    Public Sub Un_batiment_ne_depasse_pas_les_acres_libres()
        Using r As New Repondeur("OK")
            f.txtferme.Text = "700" ' 539 acres are free besides the 100 farms
            Assert.Equal({"Taux supérieur"}, r.Titres)
        End Using
        Assert.Equal("0", f.txtferme.Text)
        Assert.Equal("639", f.txtacreslibres.Text)
        Using r As New Repondeur("OK")
            f.txtatelier.Text = "645" ' the 10 stables count too
            Assert.Equal({"Taux supérieur"}, r.Titres)
        End Using
        Assert.Equal("0", f.txtatelier.Text)
    End Sub

    ''' <summary>
    ''' An emptied mine box reads as 0, and gold falls from 13500 to 1000. A count of 700 houses is
    ''' refused like any building larger than the free land. A house percentage of 61 is refused as
    ''' well. Both boxes are then reset to 0.
    ''' </summary>
    <Fact>
    Public Sub Une_case_videe_vaut_zero_et_les_maisons_restent_sous_60_pourcent()
        f.txtmine.Text = ""
        Assert.Equal("0", f.txtmine.Text)
        Assert.Equal("1000", f.txtor.Text)
        Using r As New Repondeur("OK")
            f.txtmaison.Text = "700"
            Assert.Equal({"Taux supérieur"}, r.Titres)
        End Using
        Assert.Equal("0", f.txtmaison.Text)
        Assert.Equal("900", f.txtpop.Text) ' 50 inns and the castle
        Using r As New Repondeur("OK")
            f.txtpmaison.Text = "61"
            Assert.Equal({"Taux supérieur"}, r.Titres)
        End Using
        Assert.Equal("0", f.txtpmaison.Text)
        Assert.Equal("0", f.txtmaison.Text)
    End Sub
End Class
