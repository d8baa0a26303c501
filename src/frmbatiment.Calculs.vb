' Models a land holding in this form: a total of acres is split among building types, each held
' both as a count and as a percentage of the acres, and the counts drive population, jobs, gold,
' wood, food, horses, taxes and the inn-based losses. Load fills the picture boxes and reads the
' saved counts from profilh.dat, then runs the calculations once. Edits to the acres, the
' free-land percentage or the stables flow through TextChanged handlers into ajusteracre or
' ajustertaux and then the calculer routines. The modif flag is set to 1 while ajusteracre and
' ajustertaux write boxes, so handlers that test it for 0 skip those writes.
Partial Public Class frmbatiment
    Inherits System.Windows.Forms.Form

    Private Sub frmbatiment_Load(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles MyBase.Load
        ' The image list is read by index 0 to 13, so it must hold at least 14 images in this
        ' building order.
        batmaison.Image = lstbatiment.Images(0)
        batferme.Image = lstbatiment.Images(1)
        batscierie.Image = lstbatiment.Images(2)
        batmine.Image = lstbatiment.Images(3)
        batauberge.Image = lstbatiment.Images(4)
        battemple.Image = lstbatiment.Images(5)
        battour.Image = lstbatiment.Images(6)
        batfort.Image = lstbatiment.Images(7)
        batforge.Image = lstbatiment.Images(8)
        batecurie.Image = lstbatiment.Images(9)
        batplaceforte.Image = lstbatiment.Images(10)
        batchateau.Image = lstbatiment.Images(11)
        batmonument.Image = lstbatiment.Images(12)
        batatelier.Image = lstbatiment.Images(13)


        modif = 0
        If txtacre.Text = "" Then
            txtacre.Text = 0
        End If
        Dim lecture As Integer
        Dim texte As String
        Try
            FileOpen(1, "profilh.dat", OpenMode.Input)
            For lecture = 1 To 42 Step 1
                texte = LineInput(1)
                texte = Replace(texte, "!#", "")
                texte = Replace(texte, "#!", "")
                Select Case lecture
                    Case 11
                        txtacre.Text = texte
                    Case 30
                        txtacreslibres.Text = texte
                    Case 31
                        txtmaison.Text = texte
                    Case 32
                        txtferme.Text = texte
                    Case 33
                        txtscierie.Text = texte
                    Case 34
                        txtmine.Text = texte
                    Case 35
                        txtauberge.Text = texte
                    Case 36
                        txttemple.Text = texte
                    Case 37
                        txttour.Text = texte
                    Case 38
                        txtfort.Text = texte
                    Case 39
                        txtforge.Text = texte
                    Case 40
                        txtecurie.Text = texte
                    Case 41
                        txtplaceforte.Text = texte
                    Case 42
                        txtchateau.Text = texte
                End Select
            Next
            FileClose(1)


        Catch
            FileClose(1)
        End Try


        If txtacre.Text = "" Then
            txtacre.Text = 0
        End If
        calculerpop()
        calculeremploi()
        calculerbois()
        calculerecurie()
        calculeror()
        calculerferme()
        calculerdimrev()
        calculerdimnourriture()
        calculerdimbois()
    End Sub

    ''' <summary>
    ''' Percentages drive counts: each count is the acres times its percentage over 100, rounded by
    ''' CLng. For example, 1000 acres at 12.5% gives 125 houses. A blank percentage counts as 0. The
    ''' castle count is not touched here.
    ''' </summary>
    Public Sub ajusteracre()
        modif = 1
        If txtacre.Text <> "" And txtacreslibres.Text <> "" _
        And txtpacreslibres.Text <> "" Then
            txtacreslibres.Text = CLng(CLng(txtacre.Text) * (CSng(txtpacreslibres.Text) / 100))
            txtmaison.Text = CLng(CLng(txtacre.Text) * _
            (CSng(IIf(txtpmaison.Text = "", 0, txtpmaison.Text)) / 100))
            txtferme.Text = CLng(CLng(txtacre.Text) * _
            (CSng(IIf(txtpferme.Text = "", 0, txtpferme.Text)) / 100))
            txtscierie.Text = CLng(CLng(txtacre.Text) * _
            (CSng(IIf(txtpscierie.Text = "", 0, txtpscierie.Text)) / 100))
            txtecurie.Text = CLng(CLng(txtacre.Text) * _
            (CSng(IIf(txtpecurie.Text = "", 0, txtpecurie.Text)) / 100))
            txtplaceforte.Text = CLng(CLng(txtacre.Text) * _
            (CSng(IIf(txtpplaceforte.Text = "", 0, txtpplaceforte.Text)) / 100))
            txtmine.Text = CLng(CLng(txtacre.Text) * _
            (CSng(IIf(txtpmine.Text = "", 0, txtpmine.Text)) / 100))
            txtforge.Text = CLng(CLng(txtacre.Text) * _
            (CSng(IIf(txtpforge.Text = "", 0, txtpforge.Text)) / 100))
            txtauberge.Text = CLng(CLng(txtacre.Text) * _
            (CSng(IIf(txtpauberge.Text = "", 0, txtpauberge.Text)) / 100))
            txtfort.Text = CLng(CLng(txtacre.Text) * _
            (CSng(IIf(txtpfort.Text = "", 0, txtpfort.Text)) / 100))
            txttour.Text = CLng(CLng(txtacre.Text) * _
            (CSng(IIf(txtptour.Text = "", 0, txtptour.Text)) / 100))
            txttemple.Text = CLng(CLng(txtacre.Text) * _
            (CSng(IIf(txtptemple.Text = "", 0, txtptemple.Text)) / 100))
            txtmonument.Text = CLng(CLng(txtacre.Text) * _
             (CSng(IIf(txtpmonument.Text = "", 0, txtpmonument.Text)) / 100))
            txtatelier.Text = CLng(CLng(txtacre.Text) * _
             (CSng(IIf(txtpatelier.Text = "", 0, txtpatelier.Text)) / 100))
            ' The free acres written at 92 are then replaced by acres minus the sum of all counts.
            calculeracrelibre()
        End If
        modif = 0
    End Sub
    Public Sub ajustertaux()
        modif = 1
        ' A zero acre total would divide by zero below, so it is excluded.
        If txtacre.Text <> "" And CDbl(txtacre.Text) <> 0 _
          And txtacreslibres.Text <> "" And _
          txtpacreslibres.Text <> "" Then
            txtpacreslibres.Text = CLng(CSng(txtacreslibres.Text) / CLng(txtacre.Text))
            ' Counts drive percentages. CLng rounds halves to even, so 125 houses on 1000 acres
            ' gives 12.5, stored as 12, while 135 gives 13.5, stored as 14.
            txtpmaison.Text = CLng(CSng(txtmaison.Text) / CLng(txtacre.Text) * 100)
            txtpferme.Text = CLng(CSng(txtferme.Text) / CLng(txtacre.Text) * 100)
            txtpscierie.Text = CLng(CSng(txtscierie.Text) / CLng(txtacre.Text) * 100)
            txtpecurie.Text = CLng(CSng(txtecurie.Text) / CLng(txtacre.Text) * 100)
            txtpplaceforte.Text = CLng(CSng(txtplaceforte.Text) / CLng(txtacre.Text) * 100)
            txtpmine.Text = CLng(CSng(txtmine.Text) / CLng(txtacre.Text) * 100)
            txtpforge.Text = CLng(CSng(txtforge.Text) / CLng(txtacre.Text) * 100)
            txtpauberge.Text = CLng(CSng(txtauberge.Text) / CLng(txtacre.Text) * 100)
            txtpfort.Text = CLng(CSng(txtfort.Text) / CLng(txtacre.Text) * 100)
            txtptour.Text = CLng(CSng(txttour.Text) / CLng(txtacre.Text) * 100)
            txtptemple.Text = CLng(CSng(txttemple.Text) / CLng(txtacre.Text) * 100)
            txtpmonument.Text = CLng(CSng(txtmonument.Text) / CLng(txtacre.Text) * 100)
            txtpatelier.Text = CLng(CSng(txtatelier.Text) / CLng(txtacre.Text) * 100)
            calculeracrelibre()
        End If
        modif = 0
    End Sub
    Public Sub calculeracrelibre()
        ' Free land is the acre total minus all fourteen counts. Only the castle box may be blank.
        ' For example, 1000 acres with 400 built gives 600 free, which is 60%.
        txtacreslibres.Text = CLng(txtacre.Text) - (CLng(txtmaison.Text) _
         + CLng(txtferme.Text) + CLng(txtscierie.Text) + CLng(txtmine.Text) _
         + CLng(txttemple.Text) + CLng(txtauberge.Text) + CLng(txttour.Text) + CLng(txtfort.Text) _
         + CLng(txtforge.Text) + CLng(txtecurie.Text) + CLng(txtatelier.Text) + CLng(txtmonument.Text) _
         + CLng(txtplaceforte.Text) + CLng(IIf(txtchateau.Text = "", 0, txtchateau.Text)))

        ' When there are no acres, the free-land percentage is left unchanged to avoid dividing by
        ' zero.
        If CLng(txtacre.Text) > 0 Then
            txtpacreslibres.Text = CLng(CLng(txtacreslibres.Text) / CLng(txtacre.Text) * 100)

        End If
    End Sub

    Public Sub calculeremploi()
        ' Each job-giving building gives 10 jobs. Houses, inns and castles are left out, so 30 of
        ' the counted buildings give 300 jobs.
        txtemploi.Text = (CLng(txtferme.Text) + CLng(txtscierie.Text) _
        + CLng(txtmine.Text) + CLng(txttemple.Text) + CLng(txtforge.Text) _
        + CLng(txtecurie.Text) + CLng(txtfort.Text) + CLng(txttour.Text) + CLng(txtmonument.Text) _
        + CLng(txtatelier.Text) + CLng(txtplaceforte.Text)) * 10
        ' Taxes and consumption depend on the job count, and the revenue loss on taxes, so they
        ' are refreshed here.
        calculerimpot()
        calculerconsommation()
        calculerdimrev()
    End Sub
    Public Sub calculerpop()
        ' Each house gives 18 people, each inn 10 and each castle 400. For example, 5 houses, 2
        ' inns and 1 castle give 90 + 20 + 400 = 510.
        txtpop.Text = CLng(txtmaison.Text) * 18 + CLng(txtauberge.Text) * 10 _
        + CLng(IIf(txtchateau.Text = "", 0, txtchateau.Text)) * 400

    End Sub
    Public Sub calculerferme()
        txtnourriture.Text = CLng(txtferme.Text) * 40
    End Sub
    Public Sub calculerdimrev()
        ' The revenue loss is 2% of gold plus taxes for each inn percentage point. For example,
        ' (1250 + 550) × (5 × 2) / 100 = 180.
        txtdimrev.Text = ((CLng(IIf(txtor.Text = "", 0, txtor.Text)) _
                         + CLng(IIf(txtimpot.Text = "", 0, txtimpot.Text))) _
                         * (CLng(IIf(txtpauberge.Text = "", 0, txtpauberge.Text)) * 2)) / 100

    End Sub

    Public Sub calculerdimbois()
        ' Wood loss is the wood times the inn percentage over 100. With 350 wood at 5% the result
        ' is 17.5, and it is written without rounding.
        txtpertebois.Text = CLng(IIf(txtbois.Text = "", 0, txtbois.Text)) _
                         * (CLng(IIf(txtpauberge.Text = "", 0, txtpauberge.Text)) / 100)
    End Sub
    Public Sub calculerdimnourriture()
        txtpertenourriture.Text = CLng(IIf(txtnourriture.Text = "", 0, txtnourriture.Text)) _
                         * (CLng(IIf(txtpauberge.Text = "", 0, txtpauberge.Text)) / 100)

    End Sub
    Public Sub calculerrevenu()
        ' Net revenue is gold plus taxes minus the revenue loss, with blank boxes counted as 0. It
        ' therefore depends on calculerdimrev having run first.
        txtrevenus.Text = CLng(IIf(txtor.Text = "", 0, txtor.Text)) _
                         + CLng(IIf(txtimpot.Text = "", 0, txtimpot.Text)) _
                         - CLng(IIf(txtdimrev.Text = "", 0, txtdimrev.Text))
    End Sub

    Public Sub calculerecurie()
        txtchevaux.Text = CLng(txtecurie.Text) * 100
    End Sub
    Public Sub calculerbois()
        txtbois.Text = CLng(txtscierie.Text) * 35

    End Sub
    Public Sub calculeror()
        ' Each mine gives 125 gold and each castle 1000.
        txtor.Text = CLng(txtmine.Text) * 125 + CLng(IIf(txtchateau.Text = "", 0, txtchateau.Text)) * 1000
    End Sub
    Public Sub calculerimpot()
        ' Taxes come to 5.5 per job: 100 jobs give 400 + 150 = 550.
        txtimpot.Text = CLng(txtemploi.Text) * 4 + CLng(txtemploi.Text) * 3 * 0.5
    End Sub
    Public Sub calculerconsommation()
        ' Consumption is 1.3 per job, so 100 jobs consume 130.
        txtcons.Text = CLng(txtemploi.Text) * 1.3
    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub txtecurie_TextChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles txtecurie.TextChanged
        If modif = 0 Then
            If txtecurie.Text = "" Then
                txtecurie.Text = 0
            End If
            ' The limit is the free land computed without the stables, meaning the most stables
            ' that fit. With 1000 acres and 900 acres of other buildings, any value above 100 is
            ' refused.
            If CInt(txtecurie.Text) > (CLng(txtacre.Text) - (CLng(txtmaison.Text) _
         + CLng(txtferme.Text) + CLng(txtscierie.Text) + CLng(txttemple.Text) _
         + CLng(txtmine.Text) + CLng(txttour.Text) + CLng(txtauberge.Text) + CLng(txtfort.Text) _
         + CLng(txtforge.Text) + CLng(txtplaceforte.Text) + CLng(txtatelier.Text) _
         + CLng(txtmonument.Text) _
         + CLng(IIf(txtchateau.Text = "", 0, txtchateau.Text)))) Then
                MsgBox("La valeur entrée dépasse le nombre d'acre libre disponible", , "Taux supérieur")
                ' Writing 0 fires this handler again, and 0 always passes the check.
                txtecurie.Text = 0
            Else
                ' Percentages are rebuilt from the counts before the horses and jobs are
                ' recomputed. Jobs also refresh taxes, consumption and the revenue loss.
                ajustertaux()
                calculerecurie()
                calculeremploi()

            End If
        End If

    End Sub

    Private Sub txtacre_TextChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles txtacre.TextChanged
        If modif = 0 Then
            If txtacre.Text = "" Then
                ' Writing 0 fires this handler again, so a blank entry runs the full recomputation
                ' once for the nested call and once here.
                txtacre.Text = 0
            End If
            ' ajusteracre resets modif to 0 on exit, so the calculer calls that follow run
            ' normally.
            ajusteracre()
            calculerpop()
            calculeremploi()
            calculerbois()
            calculerecurie()
            calculeror()
            calculerferme()
            calculerdimrev()
            calculerdimbois()
            calculerdimnourriture()
        End If

    End Sub

    Private Sub txtacreslibres_TextChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles txtacreslibres.TextChanged

        ' Blank free land becomes 0 so that later CLng parsing finds a number. This runs even
        ' during modif writes.
        If txtacreslibres.Text = "" Then

            txtacreslibres.Text = 0

        End If


    End Sub
    Private Sub txtpacreslibres_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpacreslibres.TextChanged
        If modif = 0 Then
            If txtpacreslibres.Text = "" Then
                txtpacreslibres.Text = 0
            End If
            ' Changing the free-land percentage resets every building count from its own
            ' percentage, then recomputes what the counts give, as a change of acres does.
            txtacre_TextChanged(sender, e)
            ' Only a negative percentage can make this product negative, and the warning does not
            ' undo the change.
            If ((CLng(IIf(txtacre.Text = "", 0, txtacre.Text)) * _
                       (CSng(txtpacreslibres.Text) / 100)) < 0) Then
                MsgBox("La valeur entrée dépasse le taux d'acre libre disponible", , "Taux supérieur")
            End If
        End If
    End Sub


End Class
