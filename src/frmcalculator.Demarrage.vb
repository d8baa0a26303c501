Option Strict On
Option Explicit On
Partial Public Class frmcalculator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread; without it, COM-based
    ''' features such as the clipboard and common dialogs can fail.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()

        ' Run blocks and pumps messages until this form closes, then Main returns. My.Forms gives
        ' the default instance, so code using My.Forms.frmcalculator reaches this same window.
        System.Windows.Forms.Application.Run(My.Forms.frmcalculator)

    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    
    'Form remplace la mathode Dispose pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, where other managed objects
        ' may already be finalized, so only the disposing path touches components.
        If disposing Then
            ' components stays Nothing when no non-visual components were created, so this check
            ' avoids a null reference.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call must run in both cases; it releases the window handle and the child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub


End Class
