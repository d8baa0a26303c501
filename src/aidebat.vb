''' <summary>
''' Help window of the buildings window, opened by its help button; it only shows text.
''' </summary>
Public Class aidebat
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblaide As System.Windows.Forms.Label

    ''' <summary>
    ''' The constructor builds the whole window in code. The toolbar's help button creates a new
    ''' instance on each click and shows it modelessly.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.lblaide = New System.Windows.Forms.Label
        ' Docking to Fill makes the label cover the whole client area and follow any resize, and
        ' the padding keeps the text 8 pixels from the edges.
        Me.lblaide.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblaide.Name = "lblaide"
        Me.lblaide.Padding = New System.Windows.Forms.Padding(8)
        ' These figures repeat the multipliers of the calculation methods, such as 18 per house,
        ' 125 per mine and 1000 gold per castle. A change to one needs the same change to the
        ' other.
        Me.lblaide.Text = "Calcul des taux de bâtiments" & ControlChars.CrLf & ControlChars.CrLf & _
            "À l'ouverture, le nombre d'acres et vos bâtiments sont lus dans votre profil." & ControlChars.CrLf & _
            "Pour chaque bâtiment, entrez le nombre dans la première case ou le pourcentage de vos acres dans la seconde : l'autre valeur est recalculée." & ControlChars.CrLf & _
            "Un bâtiment ne peut pas dépasser les acres libres. Les maisons ne peuvent pas dépasser 60 % des acres, les autres bâtiments 99 %." & ControlChars.CrLf & _
            "Changer le nombre d'acres ou le pourcentage d'acres libres recalcule chaque bâtiment selon son pourcentage." & ControlChars.CrLf & ControlChars.CrLf & _
            "Population : 18 par maison, 10 par auberge, 400 par château." & ControlChars.CrLf & _
            "Emplois : 10 par acre de bâtiment de travail (tous sauf maisons, auberges et châteaux)." & ControlChars.CrLf & _
            "Impôts : 5,5 par emploi. Consommation de nourriture : 1,3 par emploi." & ControlChars.CrLf & _
            "Or : 125 par mine et 1000 par château. Nourriture : 40 par ferme. Bois : 35 par scierie. Chevaux : 100 par écurie." & ControlChars.CrLf & _
            "Les auberges retirent leur pourcentage de la nourriture et du bois, et le double de leur pourcentage de l'or et des impôts : les revenus sont l'or et les impôts moins cette diminution." & ControlChars.CrLf & ControlChars.CrLf & _
            "Le bouton Enregistrer écrit les acres et les bâtiments dans votre profil, après votre confirmation."
        ' This is the starting size, in pixels, of the area inside the window borders.
        Me.ClientSize = New System.Drawing.Size(460, 330)
        Me.Controls.Add(Me.lblaide)
        Me.Name = "aidebat"
        Me.Text = "Aide - Calcul des taux de bâtiments"
    End Sub
End Class
