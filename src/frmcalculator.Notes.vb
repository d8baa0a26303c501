Partial Public Class frmcalculator

    Inherits System.Windows.Forms.Form
#Region " war ralnonix (troupes) variables"

#End Region

    'les boutons
    'Mises a jours: Pertes de construction
    'Engin de siege dans combat de batiment

End Class
