' Checks numeric entries on a form and keeps derived values in step. When a count box changes, the
' new number is compared with the free acres, which are txtacre minus the sum of every other count
' box. When a percentage box changes, the new value is compared with 100 and with txtpacreslibres.
' A rejected entry shows a message box and resets the box to 0, while an accepted one runs
' ajustertaux or ajusteracre and then calculeremploi. The shared field modif gates all of these
' handlers, and edits to txtor, txtimpot and txtdimrev recompute revenue through calculerrevenu
' instead.
Partial Public Class frmbatiment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While modif is non-zero, every count and percentage handler skips all its work, including
    ''' the empty-to-zero fill, validation and recalculation; the revenue handlers below do not
    ''' check it.
    ''' </summary>
    Public modif As Integer

    ''' <summary>
    ''' Every count handler reads these boxes with CLng, so each must hold numeric text whenever
    ''' another count box changes; only txtchateau is read through an empty-string guard.
    ''' </summary>
    Friend WithEvents txtmaison As System.Windows.Forms.TextBox
    Friend WithEvents txtferme As System.Windows.Forms.TextBox
    Friend WithEvents txtscierie As System.Windows.Forms.TextBox
    Friend WithEvents txtmine As System.Windows.Forms.TextBox
    Friend WithEvents txtauberge As System.Windows.Forms.TextBox
    Friend WithEvents txttemple As System.Windows.Forms.TextBox
    Friend WithEvents txttour As System.Windows.Forms.TextBox
    Friend WithEvents txtfort As System.Windows.Forms.TextBox
    Friend WithEvents txtforge As System.Windows.Forms.TextBox
    Friend WithEvents txtecurie As System.Windows.Forms.TextBox
    Friend WithEvents txtpplaceforte As System.Windows.Forms.TextBox
    Friend WithEvents txtplaceforte As System.Windows.Forms.TextBox
    Friend WithEvents txtchateau As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Total acres, the starting figure from which each count handler derives the free acres.
    ''' </summary>
    Friend WithEvents txtacre As System.Windows.Forms.TextBox
    Friend WithEvents txtpacreslibres As System.Windows.Forms.TextBox
    Friend WithEvents txtmonument As System.Windows.Forms.TextBox
    Friend WithEvents txtatelier As System.Windows.Forms.TextBox
    Friend WithEvents txtpmonument As System.Windows.Forms.TextBox
    Friend WithEvents txtpatelier As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Rejects a count larger than the free acres, which are txtacre minus all other count boxes,
    ''' with txttour itself left out of the sum. For example, with txtacre 100 and the others
    ''' summing to 70, 30 is accepted and 31 is refused.
    ''' </summary>
    Private Sub txttour_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttour.TextChanged
        If modif = 0 Then
            ' Assigning Text raises TextChanged again, so refilling an empty box with 0 re-enters
            ' this handler with "0" before the outer call continues.
            If Me.txttour.Text = "" Then
                Me.txttour.Text = 0
            End If
            ' CInt on this box and CLng on the others throw on empty or non-numeric text; IIf
            ' turns only an empty txtchateau into 0.
            If CInt(Me.txttour.Text) > CLng(Me.txtacre.Text) - (CLng(Me.txtmaison.Text) + CLng(Me.txtferme.Text) + CLng(Me.txtscierie.Text) + CLng(Me.txttemple.Text) + CLng(Me.txtmine.Text) + CLng(Me.txtauberge.Text) + CLng(Me.txtfort.Text) + CLng(Me.txtforge.Text) + CLng(Me.txtecurie.Text) + CLng(Me.txtplaceforte.Text) + CLng(Me.txtatelier.Text) + CLng(Me.txtmonument.Text) + CLng(IIf(Me.txtchateau.Text = "", 0, Me.txtchateau.Text))) Then
                MsgBox("La valeur entrée dépasse le nombre d'acre libre disponible", , "Taux supérieur")
                ' The reset to 0 also re-raises TextChanged, so the handler runs again on the
                ' value 0 before this call exits.
                Me.txttour.Text = 0
                Exit Sub
            End If
            ' Only an accepted value reaches this point; ajustertaux runs before calculeremploi.
            ajustertaux()
            calculeremploi()
        End If
    End Sub

    ''' <summary>
    ''' Same free-acre check as the txttour handler, with txtfort left out of the sum and txttour
    ''' included.
    ''' </summary>
    Private Sub txtfort_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtfort.TextChanged
        If modif = 0 Then
            If Me.txtfort.Text = "" Then
                Me.txtfort.Text = 0
            End If
            If CInt(Me.txtfort.Text) > CLng(Me.txtacre.Text) - (CLng(Me.txtmaison.Text) + CLng(Me.txtferme.Text) + CLng(Me.txtscierie.Text) + CLng(Me.txttemple.Text) + CLng(Me.txtmine.Text) + CLng(Me.txttour.Text) + CLng(Me.txtauberge.Text) + CLng(Me.txtforge.Text) + CLng(Me.txtecurie.Text) + CLng(Me.txtplaceforte.Text) + CLng(Me.txtatelier.Text) + CLng(Me.txtmonument.Text) + CLng(IIf(Me.txtchateau.Text = "", 0, Me.txtchateau.Text))) Then
                MsgBox("La valeur entrée dépasse le nombre d'acre libre disponible", , "Taux supérieur")
                Me.txtfort.Text = 0
                Exit Sub
            End If
            ajustertaux()
            calculeremploi()
        End If
    End Sub

    ''' <summary>
    ''' Same free-acre check, with txtforge excluded from the sum of the other counts.
    ''' </summary>
    Private Sub txtforge_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtforge.TextChanged
        If modif = 0 Then
            If Me.txtforge.Text = "" Then
                Me.txtforge.Text = 0
            End If
            If CInt(Me.txtforge.Text) > CLng(Me.txtacre.Text) - (CLng(Me.txtmaison.Text) + CLng(Me.txtferme.Text) + CLng(Me.txtscierie.Text) + CLng(Me.txttemple.Text) + CLng(Me.txtmine.Text) + CLng(Me.txttour.Text) + CLng(Me.txtauberge.Text) + CLng(Me.txtfort.Text) + CLng(Me.txtecurie.Text) + CLng(Me.txtplaceforte.Text) + CLng(Me.txtatelier.Text) + CLng(Me.txtmonument.Text) + CLng(IIf(Me.txtchateau.Text = "", 0, Me.txtchateau.Text))) Then
                MsgBox("La valeur entrée dépasse le nombre d'acre libre disponible", , "Taux supérieur")
                Me.txtforge.Text = 0
                Exit Sub
            End If
            ajustertaux()
            calculeremploi()
        End If
    End Sub

    ''' <summary>
    ''' Same free-acre check, with txtplaceforte excluded from the sum of the other counts.
    ''' </summary>
    Private Sub txtplaceforte_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtplaceforte.TextChanged
        If modif = 0 Then
            If Me.txtplaceforte.Text = "" Then
                Me.txtplaceforte.Text = 0
            End If
            If CInt(Me.txtplaceforte.Text) > CLng(Me.txtacre.Text) - (CLng(Me.txtmaison.Text) + CLng(Me.txtferme.Text) + CLng(Me.txtscierie.Text) + CLng(Me.txttemple.Text) + CLng(Me.txtmine.Text) + CLng(Me.txttour.Text) + CLng(Me.txtauberge.Text) + CLng(Me.txtfort.Text) + CLng(Me.txtforge.Text) + CLng(Me.txtecurie.Text) + CLng(Me.txtatelier.Text) + CLng(Me.txtmonument.Text) + CLng(IIf(Me.txtchateau.Text = "", 0, Me.txtchateau.Text))) Then
                MsgBox("La valeur entrée dépasse le nombre d'acre libre disponible", , "Taux supérieur")
                Me.txtplaceforte.Text = 0
                Exit Sub
            End If
            ajustertaux()
            calculeremploi()
        End If
    End Sub

    Private Sub txtemploi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtemploi.TextChanged

    End Sub

    Private Sub GroupBox4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox4.Enter

    End Sub

    ''' <summary>
    ''' Each change to txtor, txtimpot or txtdimrev recomputes revenue immediately, whatever the
    ''' value of modif.
    ''' </summary>
    Private Sub txtor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtor.TextChanged
        calculerrevenu()
    End Sub

    Private Sub txtrevenus_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtrevenus.TextChanged

    End Sub

    Private Sub txtimpot_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtimpot.TextChanged
        calculerrevenu()
    End Sub

    Private Sub txtdimrev_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdimrev.TextChanged
        calculerrevenu()
    End Sub

    ''' <summary>
    ''' Same free-acre check, with txtmonument excluded from the sum of the other counts.
    ''' </summary>
    Private Sub txtmonument_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmonument.TextChanged
        If modif = 0 Then
            If Me.txtmonument.Text = "" Then
                Me.txtmonument.Text = 0
            End If
            If CInt(Me.txtmonument.Text) > CLng(Me.txtacre.Text) - (CLng(Me.txtmaison.Text) + CLng(Me.txtferme.Text) + CLng(Me.txtscierie.Text) + CLng(Me.txttemple.Text) + CLng(Me.txtmine.Text) + CLng(Me.txttour.Text) + CLng(Me.txtauberge.Text) + CLng(Me.txtfort.Text) + CLng(Me.txtforge.Text) + CLng(Me.txtecurie.Text) + CLng(Me.txtplaceforte.Text) + CLng(Me.txtatelier.Text) + CLng(IIf(Me.txtchateau.Text = "", 0, Me.txtchateau.Text))) Then
                MsgBox("La valeur entrée dépasse le nombre d'acre libre disponible", , "Taux supérieur")
                Me.txtmonument.Text = 0
                Exit Sub
            End If
            ajustertaux()
            calculeremploi()
        End If
    End Sub

    ''' <summary>
    ''' Same free-acre check, with txtatelier excluded from the sum of the other counts.
    ''' </summary>
    Private Sub txtatelier_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtatelier.TextChanged
        If modif = 0 Then
            If Me.txtatelier.Text = "" Then
                Me.txtatelier.Text = 0
            End If
            If CInt(Me.txtatelier.Text) > CLng(Me.txtacre.Text) - (CLng(Me.txtmaison.Text) + CLng(Me.txtferme.Text) + CLng(Me.txtscierie.Text) + CLng(Me.txttemple.Text) + CLng(Me.txtmine.Text) + CLng(Me.txttour.Text) + CLng(Me.txtauberge.Text) + CLng(Me.txtfort.Text) + CLng(Me.txtforge.Text) + CLng(Me.txtecurie.Text) + CLng(Me.txtplaceforte.Text) + CLng(Me.txtmonument.Text) + CLng(IIf(Me.txtchateau.Text = "", 0, Me.txtchateau.Text))) Then
                MsgBox("La valeur entrée dépasse le nombre d'acre libre disponible", , "Taux supérieur")
                Me.txtatelier.Text = 0
                Exit Sub
            End If
            ajustertaux()
            calculeremploi()
        End If
    End Sub

    ''' <summary>
    ''' Percentage rule in two steps: values of 100 or more are refused first, then any value above
    ''' txtpacreslibres. For example, with 25 in txtpacreslibres, 25 passes and 26 is reset to 0.
    ''' </summary>
    Private Sub txtpmonument_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpmonument.TextChanged
        If modif = 0 Then
            If Me.txtpmonument.Text = "" Then
                Me.txtpmonument.Text = 0
            End If
            ' The comparison uses >= 100, so exactly 100 is refused as well.
            If CInt(Me.txtpmonument.Text) >= 100 Then
                MsgBox("Il est impossible d'avoir un pourcentage supérieur à 100%", , "Taux supérieur")
                Me.txtpmonument.Text = 0
                Exit Sub
            End If
            ' txtpacreslibres is read with CInt, so it must hold numeric text when this box
            ' changes.
            If CInt(Me.txtpmonument.Text) > CInt(Me.txtpacreslibres.Text) Then
                MsgBox("La valeur entrée dépasse le taux d'acre libre disponible", , "Taux supérieur")
                Me.txtpmonument.Text = 0
                Exit Sub
            End If
            ' Accepted percentages go to ajusteracre rather than ajustertaux, and then to
            ' calculeremploi.
            ajusteracre()
            calculeremploi()
        End If
    End Sub

    ''' <summary>
    ''' Same two checks as txtpmonument, against 100 and against txtpacreslibres, applied to
    ''' txtpatelier.
    ''' </summary>
    Private Sub txtpatelier_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpatelier.TextChanged
        If modif = 0 Then
            If Me.txtpatelier.Text = "" Then
                Me.txtpatelier.Text = 0
            End If
            If CInt(Me.txtpatelier.Text) >= 100 Then
                MsgBox("Il est impossible d'avoir un pourcentage supérieur à 100%", , "Taux supérieur")
                Me.txtpatelier.Text = 0
                Exit Sub
            End If
            If CInt(Me.txtpatelier.Text) > CInt(Me.txtpacreslibres.Text) Then
                MsgBox("La valeur entrée dépasse le taux d'acre libre disponible", , "Taux supérieur")
                Me.txtpatelier.Text = 0
                Exit Sub
            End If
            ajusteracre()
            calculeremploi()
        End If
    End Sub

End Class
