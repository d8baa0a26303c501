' The forms share the working folder, profilh.dat and VB file number 1, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: each test works in a folder of its own, where the forms read and write profilh.dat.
''' </summary>
Module Outils
    Public Sub NouveauDossier()
        Dim dossier As String = Path.Combine(Path.GetTempPath(), "mimeno-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dossier)
        Environment.CurrentDirectory = dossier
    End Sub

    ''' <summary>
    ''' Writes profilh.dat as the program does, one "#!value!#" line a field.
    ''' </summary>
    Public Sub EcrireProfil(ByVal ParamArray champs() As String)
        File.WriteAllLines("profilh.dat", Array.ConvertAll(champs, Function(c) "#!" & c & "!#"))
    End Sub

    ''' <summary>
    ''' The fields of profilh.dat, field 1 at index 0, markers removed.
    ''' </summary>
    Public Function LireProfil() As String()
        Return Array.ConvertAll(File.ReadAllLines("profilh.dat"), Function(l) l.Replace("#!", "").Replace("!#", ""))
    End Function

    ''' <summary>
    ''' A click on a toolbar button, which the toolbar reports through its ButtonClick event.
    ''' </summary>
    Public Sub Cliquer(ByVal barre As ToolBar, ByVal bouton As ToolBarButton)
        GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(barre, {New ToolBarButtonClickEventArgs(bouton)})
    End Sub
End Module

''' <summary>
''' The main window, shown in a test's own folder, as the program starts it.
''' </summary>
Public MustInherit Class AvecCalculateur
    Implements IDisposable

    Protected ReadOnly f As New frmcalculator

    Public Sub New()
        NouveauDossier()
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub
End Class

''' <summary>
''' Answers each message box that opens while it lives, as a user would, by clicking the button
''' whose text is given (the only button where there is one), and keeps the captions it answered.
''' </summary>
Public Class Repondeur
    Implements IDisposable

    Public ReadOnly Titres As New List(Of String)
    Private ReadOnly bouton As String
    Private WithEvents minuterie As New Timer With {.Interval = 100}

    Public Sub New(ByVal texteBouton As String)
        bouton = texteBouton
        minuterie.Start()
    End Sub

    Private Sub minuterie_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles minuterie.Tick
        Dim ouvertes As New List(Of Form)
        For Each f As Form In Application.OpenForms
            If f.GetType().Name = "MessageBoxForm" Then ouvertes.Add(f)
        Next
        For Each f As Form In ouvertes
            Titres.Add(f.Text)
            Dim boutons As New List(Of Button)
            For Each c As Control In f.Controls
                If TypeOf c Is Button Then boutons.Add(CType(c, Button))
            Next
            Dim choisi As Button = boutons.Find(Function(b) b.Text = bouton)
            If choisi Is Nothing Then choisi = boutons(0)
            choisi.PerformClick()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        minuterie.Stop()
        minuterie.Dispose()
    End Sub
End Class
