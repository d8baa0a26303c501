Option Strict On
Option Explicit On
Partial Public Class frmcalculator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Windows Forms needs the UI thread in a single-threaded apartment.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()

        ' Shows the My.Forms default instance and runs the message loop until that form closes.
        System.Windows.Forms.Application.Run(My.Forms.frmcalculator)

    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    
    'Form remplace la mathode Dispose pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is true, not during finalization.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub


End Class
