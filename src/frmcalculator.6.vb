Partial Public Class frmcalculator
    Inherits System.Windows.Forms.Form

End Class
