Imports System.Windows.Forms
Imports System.IO.File
Imports System.Math
Partial Public Class frmcalculator
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region
End Class
