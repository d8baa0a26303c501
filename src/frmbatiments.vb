Option Strict Off
Option Explicit On

Partial Public Class frmbatiment
	Inherits System.Windows.Forms.Form
End Class
