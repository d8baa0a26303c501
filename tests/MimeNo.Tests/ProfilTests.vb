''' <summary>
''' The profile and about windows, opened from the main window's toolbar.
''' </summary>
Public Class ProfilTests
    Implements IDisposable

    ''' <summary>
    ''' The window is created before the constructor moves to a new folder. It is only shown in
    ''' Ouvrir, so its load reads the test's own profilh.dat.
    ''' </summary>
    Private ReadOnly principale As New frmcalculator

    Public Sub New()
        NouveauDossier()
    End Sub

    ''' <summary>
    ''' The open forms are copied into a list first, because disposing a form removes it from
    ''' Application.OpenForms while the loop is walking it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        principale.Dispose()
    End Sub

    ''' <summary>
    ''' Single fails the test if the button opened no window of type T, or more than one.
    ''' </summary>
    Private Function Ouvrir(Of T As Form)(ByVal bouton As ToolBarButton) As T
        principale.Show()
        Cliquer(principale.tbcalculateur, bouton)
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>
    ''' Walks the control tree depth first, yielding each control before its children, so nested
    ''' controls are checked too.
    ''' </summary>
    Private Shared Iterator Function Controles(ByVal parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each enfant As Control In Controles(c)
                Yield enfant
            Next
        Next
    End Function

    <Fact>
    Public Sub Le_profil_se_charge_et_chaque_controle_se_voit()
        ' Field 5 set to 2 selects optf. Every control, nested ones included, must then be
        ' visible, enabled and of non-zero size; the failing control is reported by name.
        EcrireProfil("Arthur42", "Voleur", "Bonjour, à tous", "Mon royaume", "2", "http://exemple.org", "Québec", "Arthur", "Camelot", "11")
        Dim p As frmprofil = Ouvrir(Of frmprofil)(principale.butedit)
        Assert.Equal({"Arthur42", "Voleur", "Bonjour, à tous", "Mon royaume", "http://exemple.org", "Québec", "Arthur", "Camelot"},
                     {p.txtusager.Text, p.cbostyle.Text, p.txtcomgen.Text, p.txtcomroy.Text, p.txturl.Text, p.txtprovenance.Text, p.txtseigneur.Text, p.txtseigneurie.Text})
        Assert.True(p.optf.Checked)
        Assert.Equal(8, p.cbostyle.Items.Count)
        Assert.All(Controles(p), Sub(c) Assert.True(c.Visible AndAlso c.Enabled AndAlso c.Width > 0 AndAlso c.Height > 0, c.Name))
    End Sub

    <Fact>
    Public Sub Enregistrer_ecrit_les_neuf_champs_apres_la_question()
        EcrireProfil("ancien", "Mage", "", "", "1", "1", "", "Ancien", "Vieux", "11", "1500")
        Dim p As frmprofil = Ouvrir(Of frmprofil)(principale.butedit)
        Assert.Equal("http://", p.txturl.Text)
        p.txtusager.Text = "Arthur42"
        p.cbostyle.SelectedIndex = 1
        p.txtcomgen.Text = "Bonjour"
        p.opth.Checked = True
        p.txtseigneur.Text = "Arthur"
        p.txtseigneurie.Text = "Camelot"
        Using r As New Repondeur("Yes")
            p.cmdenregistrer.PerformClick()
            Assert.Equal({"Enregistrement des infos de bases", "Enregistrement complété"}, r.Titres)
        End Using
        Assert.Equal({"Arthur42", p.cbostyle.Items(1).ToString(), "Bonjour", "", "1", "1", "", "Arthur", "Camelot"}, LireProfil())
    End Sub

    <Fact>
    Public Sub Un_seigneur_vide_est_refuse()
        EcrireProfil("Arthur42", "Mage", "", "", "1", "1", "", "Arthur", "Camelot")
        Dim p As frmprofil = Ouvrir(Of frmprofil)(principale.butedit)
        ' An empty lord name stops the save after the question, and field 8 keeps its old value.
        p.txtseigneur.Text = ""
        Using r As New Repondeur("Yes")
            p.cmdenregistrer.PerformClick()
            Assert.Equal({"Enregistrement des infos de bases", "Champ obligatoire"}, r.Titres)
        End Using
        Assert.Equal("Arthur", LireProfil()(7))
    End Sub

    <Fact>
    Public Sub La_fenetre_a_propos_s_ouvre_et_se_ferme()
        Dim a As frmpropos = Ouvrir(Of frmpropos)(principale.butpropos)
        Assert.True(a.Visible)
        Assert.NotEqual("", a.Label2.Text)
        ' Button1 closes the window, and the closed window ends up disposed.
        a.Button1.PerformClick()
        Assert.True(a.IsDisposed)
    End Sub
End Class
