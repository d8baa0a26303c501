Partial Public Class frmbatiment
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents, so any handler in this class with a Handles clause on a
    ''' field stays attached to whichever object the field currently holds. Assigning a new control
    ''' to the field moves those handlers to it. Friend scope lets other code in the same assembly
    ''' reach these controls directly.
    ''' </summary>
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lstbatiment As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' From here the building controls come in Label and PictureBox pairs, with each PictureBox
    ''' named with the bat prefix. Keep a new building in the same pattern so its caption and image
    ''' stay together.
    ''' </summary>
    Friend WithEvents batchateau As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents batplaceforte As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents batecurie As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents batforge As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents batfort As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents battour As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents battemple As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents batauberge As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents batmine As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents batscierie As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents batferme As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents batmaison As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The txtp text boxes match ten of the bat PictureBox fields by suffix, from maison through
    ''' ecurie. batchateau, batplaceforte, batmonument and batatelier have no txtp box, so adding or
    ''' removing a building may mean changing both sets.
    ''' </summary>
    Friend WithEvents txtpmaison As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents txtpferme As System.Windows.Forms.TextBox
    Friend WithEvents txtpscierie As System.Windows.Forms.TextBox
    Friend WithEvents txtpmine As System.Windows.Forms.TextBox
    Friend WithEvents txtpauberge As System.Windows.Forms.TextBox
    Friend WithEvents txtptemple As System.Windows.Forms.TextBox
    Friend WithEvents txtptour As System.Windows.Forms.TextBox
    Friend WithEvents txtpfort As System.Windows.Forms.TextBox
    Friend WithEvents txtpforge As System.Windows.Forms.TextBox
    Friend WithEvents txtpecurie As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtacreslibres As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' tbar1 is the older ToolBar control. Its buttons are ToolBarButton components rather than
    ''' controls, so clicks arrive through the ToolBar's ButtonClick event with the pressed button
    ''' in the event arguments. They do not come through an event on btnenregistrer or btnaide
    ''' themselves.
    ''' </summary>
    Friend WithEvents tbar1 As System.Windows.Forms.ToolBar
    Friend WithEvents lsttoolbar As System.Windows.Forms.ImageList
    Friend WithEvents btnenregistrer As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnaide As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' These text boxes sit apart from the per-building txtp set. Code that fills or reads them
    ''' should not assume a one-to-one link with any building field.
    ''' </summary>
    Friend WithEvents txtpop As System.Windows.Forms.TextBox
    Friend WithEvents txtemploi As System.Windows.Forms.TextBox
    Friend WithEvents txtnourriture As System.Windows.Forms.TextBox
    Friend WithEvents txtbois As System.Windows.Forms.TextBox
    Friend WithEvents txtchevaux As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtdimrev As System.Windows.Forms.TextBox
    Friend WithEvents txtor As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtimpot As System.Windows.Forms.TextBox
    Friend WithEvents txtrevenus As System.Windows.Forms.TextBox
    Friend WithEvents txtcons As System.Windows.Forms.TextBox
    Friend WithEvents txtpertenourriture As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtpertebois As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' batmonument and batatelier are declared with no Label field directly beside them, unlike the
    ''' earlier pairs.
    ''' </summary>
    Friend WithEvents batmonument As System.Windows.Forms.PictureBox
    Friend WithEvents batatelier As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Until InitializeComponent runs, every control field above is Nothing. Any code added to New
    ''' that touches a control must come after this call, or it will raise a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only when Dispose is called explicitly. On the finalizer path it is
        ' False, and other managed objects may already be finalized, so components is released
        ' only in this branch.
        If disposing Then
            ' components is Nothing when no component needed a container, and this check keeps
            ' Dispose from failing in that case.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs on both paths so the base Form still frees its window handle and disposes its
        ' child controls. Skipping it would leak them.
        MyBase.Dispose(disposing)
    End Sub
End Class
