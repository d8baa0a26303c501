' Validates edits to a set of percentage text boxes on the form and recomputes the figures that
' depend on them, plus one count box, txtchateau. Each txtp handler runs only while the shared
' field modif is 0, so other code can fill these boxes without prompts or recalculation. An entry
' is checked against a fixed upper limit and against the value shown in txtpacreslibres. A
' rejected entry shows a message and writes 0 back into the box, which raises TextChanged again so
' the checks rerun with 0. An accepted entry calls ajusteracre first, then a chain of calcul
' routines that differs per box.
Partial Public Class frmbatiment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unlike the other boxes, txtpmaison caps at 60: 60 is accepted and 61 is rejected.
    ''' </summary>
    Private Sub txtpmaison_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpmaison.TextChanged
        ' A nonzero modif skips the whole handler, so loading values from code triggers neither
        ' messages nor recalculation.
        If modif = 0 Then
            ' An empty box is rewritten as 0 so that CInt below gets a number. The assignment
            ' raises this event again, so the nested call validates and recalculates with 0 before
            ' this call carries on.
            If txtpmaison.Text = "" Then txtpmaison.Text = 0
            If CInt(txtpmaison.Text) > 60 Then
                MsgBox("Il est impossible d'avoir un pourcentage de maisons supérieur à 60%", MsgBoxStyle.OkOnly, "Taux supérieur")
                ' Writing 0 re-enters this handler, which then runs its checks with 0. The
                ' follow-up calls can therefore still happen even though this call exits.
                txtpmaison.Text = 0
                Exit Sub
            Else
                ' For example, with 25 in txtpacreslibres, entering 30 fails here and the box is
                ' reset to 0, while 25 passes.
                If CInt(txtpmaison.Text) > CInt(txtpacreslibres.Text) Then
                    MsgBox("La valeur entrée dépasse le taux d'acre libre disponible", MsgBoxStyle.OkOnly, "Taux supérieur")
                    txtpmaison.Text = 0
                    Exit Sub
                Else
                End If
            End If
            ' Reached only when both checks pass. txtpmaison calls nothing after ajusteracre.
            ajusteracre()
        Else

        End If
    End Sub

    ''' <summary>
    ''' For txtpferme the limit test uses &gt;= 100, so 99 is the largest accepted value. The
    ''' free-acre comparison is the same as for txtpmaison.
    ''' </summary>
    Private Sub txtpferme_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpferme.TextChanged
        If modif = 0 Then
            If txtpferme.Text = "" Then txtpferme.Text = 0
            If CInt(txtpferme.Text) >= 100 Then
                MsgBox("Il est impossible d'avoir un pourcentage supérieur à 100%", MsgBoxStyle.OkOnly, "Taux supérieur")
                txtpferme.Text = 0
                Exit Sub
            Else
                If CInt(txtpferme.Text) > CInt(txtpacreslibres.Text) Then
                    MsgBox("La valeur entrée dépasse le taux d'acre libre disponible", MsgBoxStyle.OkOnly, "Taux supérieur")
                    txtpferme.Text = 0
                    Exit Sub
                Else
                End If
            End If
            ' After ajusteracre this box also calls calculerferme, calculeremploi and
            ' calculerdimnourriture, in that order.
            ajusteracre()
            calculerferme()
            calculeremploi()
            calculerdimnourriture()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Same 0 to 99 limit and txtpacreslibres comparison as txtpferme.
    ''' </summary>
    Private Sub txtpscierie_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpscierie.TextChanged
        If modif = 0 Then
            If txtpscierie.Text = "" Then txtpscierie.Text = 0
            If CInt(txtpscierie.Text) >= 100 Then
                MsgBox("Il est impossible d'avoir un pourcentage supérieur à 100%", MsgBoxStyle.OkOnly, "Taux supérieur")
                txtpscierie.Text = 0
                Exit Sub
            Else
                If CInt(txtpscierie.Text) > CInt(txtpacreslibres.Text) Then
                    MsgBox("La valeur entrée dépasse le taux d'acre libre disponible", MsgBoxStyle.OkOnly, "Taux supérieur")
                    txtpscierie.Text = 0
                    Exit Sub
                Else
                End If
            End If
            ' Follow-up chain for this box: calculerbois, calculeremploi, then calculerdimbois.
            ajusteracre()
            calculerbois()
            calculeremploi()
            calculerdimbois()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Same limits as txtpferme. Its chain calls calculeror and calculerdimrev before
    ''' calculeremploi.
    ''' </summary>
    Private Sub txtpmine_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpmine.TextChanged
        If modif = 0 Then
            If txtpmine.Text = "" Then txtpmine.Text = 0
            If CInt(txtpmine.Text) >= 100 Then
                MsgBox("Il est impossible d'avoir un pourcentage supérieur à 100%", MsgBoxStyle.OkOnly, "Taux supérieur")
                txtpmine.Text = 0
                Exit Sub
            Else
                If CInt(txtpmine.Text) > CInt(txtpacreslibres.Text) Then
                    MsgBox("La valeur entrée dépasse le taux d'acre libre disponible", MsgBoxStyle.OkOnly, "Taux supérieur")
                    txtpmine.Text = 0
                    Exit Sub
                Else
                End If
            End If
            ajusteracre()
            calculeror()
            calculerdimrev()
            calculeremploi()
        Else
        End If
    End Sub

    ''' <summary>
    ''' txtpauberge is the only txtp box whose chain calls calculerpop. Like txtpmaison, it does not
    ''' call calculeremploi.
    ''' </summary>
    Private Sub txtpauberge_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpauberge.TextChanged
        If modif = 0 Then
            If txtpauberge.Text = "" Then txtpauberge.Text = 0
            If CInt(txtpauberge.Text) >= 100 Then
                MsgBox("Il est impossible d'avoir un pourcentage supérieur à 100%", MsgBoxStyle.OkOnly, "Taux supérieur")
                txtpauberge.Text = 0
                Exit Sub
            Else
                If CInt(txtpauberge.Text) > CInt(txtpacreslibres.Text) Then
                    MsgBox("La valeur entrée dépasse le taux d'acre libre disponible", MsgBoxStyle.OkOnly, "Taux supérieur")
                    txtpauberge.Text = 0
                    Exit Sub
                Else
                End If
            End If
            ' Three calculerdim routines follow calculerpop here: rev, nourriture and bois.
            ajusteracre()
            calculerpop()
            calculerdimrev()
            calculerdimnourriture()
            calculerdimbois()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Same body as txtptour, txtpfort, txtpforge and txtpplaceforte: a 0 to 99 limit, the
    ''' txtpacreslibres check, then only ajusteracre and calculeremploi.
    ''' </summary>
    Private Sub txtptemple_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtptemple.TextChanged
        If modif = 0 Then
            If txtptemple.Text = "" Then txtptemple.Text = 0
            If CInt(txtptemple.Text) >= 100 Then
                MsgBox("Il est impossible d'avoir un pourcentage supérieur à 100%", MsgBoxStyle.OkOnly, "Taux supérieur")
                txtptemple.Text = 0
                Exit Sub
            Else
                If CInt(txtptemple.Text) > CInt(txtpacreslibres.Text) Then
                    MsgBox("La valeur entrée dépasse le taux d'acre libre disponible", MsgBoxStyle.OkOnly, "Taux supérieur")
                    txtptemple.Text = 0
                    Exit Sub
                Else
                End If
            End If
            ajusteracre()
            calculeremploi()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Same validation and follow-up as txtptemple.
    ''' </summary>
    Private Sub txtptour_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtptour.TextChanged
        If modif = 0 Then
            If txtptour.Text = "" Then txtptour.Text = 0
            If CInt(txtptour.Text) >= 100 Then
                MsgBox("Il est impossible d'avoir un pourcentage supérieur à 100%", MsgBoxStyle.OkOnly, "Taux supérieur")
                txtptour.Text = 0
                Exit Sub
            Else
                If CInt(txtptour.Text) > CInt(txtpacreslibres.Text) Then
                    MsgBox("La valeur entrée dépasse le taux d'acre libre disponible", MsgBoxStyle.OkOnly, "Taux supérieur")
                    txtptour.Text = 0
                    Exit Sub
                Else
                End If
            End If
            ajusteracre()
            calculeremploi()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Same validation and follow-up as txtptemple.
    ''' </summary>
    Private Sub txtpfort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpfort.TextChanged
        If modif = 0 Then
            If txtpfort.Text = "" Then txtpfort.Text = 0
            If CInt(txtpfort.Text) >= 100 Then
                MsgBox("Il est impossible d'avoir un pourcentage supérieur à 100%", MsgBoxStyle.OkOnly, "Taux supérieur")
                txtpfort.Text = 0
                Exit Sub
            Else
                If CInt(txtpfort.Text) > CInt(txtpacreslibres.Text) Then
                    MsgBox("La valeur entrée dépasse le taux d'acre libre disponible", MsgBoxStyle.OkOnly, "Taux supérieur")
                    txtpfort.Text = 0
                    Exit Sub
                Else
                End If
            End If
            ajusteracre()
            calculeremploi()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Same validation and follow-up as txtptemple.
    ''' </summary>
    Private Sub txtpforge_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpforge.TextChanged
        If modif = 0 Then
            If txtpforge.Text = "" Then txtpforge.Text = 0
            If CInt(txtpforge.Text) >= 100 Then
                MsgBox("Il est impossible d'avoir un pourcentage supérieur à 100%", MsgBoxStyle.OkOnly, "Taux supérieur")
                txtpforge.Text = 0
                Exit Sub
            Else
                If CInt(txtpforge.Text) > CInt(txtpacreslibres.Text) Then
                    MsgBox("La valeur entrée dépasse le taux d'acre libre disponible", MsgBoxStyle.OkOnly, "Taux supérieur")
                    txtpforge.Text = 0
                    Exit Sub
                Else
                End If
            End If
            ajusteracre()
            calculeremploi()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Same checks as txtptemple, with calculerecurie added before calculeremploi.
    ''' </summary>
    Private Sub txtpecurie_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpecurie.TextChanged
        If modif = 0 Then
            If txtpecurie.Text = "" Then txtpecurie.Text = 0
            If CInt(txtpecurie.Text) >= 100 Then
                MsgBox("Il est impossible d'avoir un pourcentage supérieur à 100%", MsgBoxStyle.OkOnly, "Taux supérieur")
                txtpecurie.Text = 0
                Exit Sub
            Else
                If CInt(txtpecurie.Text) > CInt(txtpacreslibres.Text) Then
                    MsgBox("La valeur entrée dépasse le taux d'acre libre disponible", MsgBoxStyle.OkOnly, "Taux supérieur")
                    txtpecurie.Text = 0
                    Exit Sub
                Else
                End If
            End If
            ' calculerecurie runs before calculeremploi, matching the order used in the other
            ' chains, where calculeremploi is never first after ajusteracre.
            ajusteracre()
            calculerecurie()
            calculeremploi()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Same flow as txtptemple.
    ''' </summary>
    Private Sub txtpplaceforte_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpplaceforte.TextChanged
        If modif = 0 Then
            If txtpplaceforte.Text = "" Then txtpplaceforte.Text = 0
            If CInt(txtpplaceforte.Text) >= 100 Then
                MsgBox("Il est impossible d'avoir un pourcentage supérieur à 100%", MsgBoxStyle.OkOnly, "Taux supérieur")
                txtpplaceforte.Text = 0
                Exit Sub
            Else
                If CInt(txtpplaceforte.Text) > CInt(txtpacreslibres.Text) Then
                    MsgBox("La valeur entrée dépasse le taux d'acre libre disponible", MsgBoxStyle.OkOnly, "Taux supérieur")
                    txtpplaceforte.Text = 0
                    Exit Sub
                Else
                End If
            End If
            ajusteracre()
            calculeremploi()
        Else

        End If
    End Sub

    ''' <summary>
    ''' This box has no modif gate, so it validates and recalculates even while other code fills the
    ''' form. It parses with CDbl instead of CInt.
    ''' </summary>
    Private Sub txtchateau_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtchateau.TextChanged
        ' The same empty-to-0 rewrite as the percentage boxes, including the nested event it
        ' raises.
        If txtchateau.Text = "" Then txtchateau.Text = 0
        ' Values above 1000 are reset to 0 without a message. 1000 itself is kept, and fractional
        ' input such as 2.5 passes.
        If CDbl(txtchateau.Text) > 1000 Then
            txtchateau.Text = 0
        Else
        End If
        ' This box calls calculeracrelibre instead of ajusteracre, followed by calculerpop,
        ' calculeror and calculerdimrev. Because there is no Exit Sub, these calls run even after
        ' a reset to 0.
        calculeracrelibre()
        calculerpop()
        calculeror()
        calculerdimrev()
    End Sub
End Class
