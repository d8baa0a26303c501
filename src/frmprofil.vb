''' <summary>
''' Keeps a nine-field profile in profilh.dat, one field per line, each wrapped between "#!" and
''' "!#". Load reads the lines in a fixed order into the form's text boxes, combo box and two option
''' buttons. The save button writes the same fields in the same order after a Yes/No confirmation
''' and three required-field checks. Both handlers use file number 1 and close it before returning.
''' </summary>
Public Class frmprofil

    Private Sub frmprofil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ligne As Integer
        Dim readline As String
        Try
            FileOpen(1, "profilh.dat", OpenMode.Input)
            ligne = 1
            Do
                ' Each LineInput call reads one field, so the field positions here must match the
                ' PrintLine order on save.
                readline = LineInput(1)
                ' Replace removes every occurrence of a marker, so a "#!" or "!#" typed inside a
                ' value is also lost on reload.
                readline = Replace(readline, "!#", "")
                readline = Replace(readline, "#!", "")

                If ligne = 1 Then

                    txtusager.Text = readline
                End If

                If ligne = 2 Then

                    cbostyle.Text = readline
                End If


                If ligne = 3 Then
                    txtcomgen.Text = readline
                End If
                If ligne = 4 Then

                    txtcomroy.Text = readline
                End If

                If ligne = 5 Then

                    ' The string is converted to a number for this comparison, so a non-numeric
                    ' fifth line throws. Control then jumps to the Catch, and fields six to nine
                    ' stay unfilled.
                    If readline = 1 Then
                        opth.Checked = True
                    End If
                    If readline = 2 Then
                        optf.Checked = True
                    End If
                End If

                If ligne = 6 Then

                    If Not IsNumeric(readline) Then
                        txturl.Text = readline
                    End If
                End If

                If ligne = 7 Then

                    txtprovenance.Text = readline
                End If

                If ligne = 8 Then

                    txtseigneur.Text = readline
                End If
                If ligne = 9 Then

                    txtseigneurie.Text = readline
                End If
                ' A file with fewer than nine lines makes LineInput throw at end of file. The
                ' Catch closes the file, and the fields already read stay filled.
                ligne = ligne + 1

            Loop Until ligne > 9

            FileClose(1)


        Catch

            FileClose(1)
        End Try

    End Sub

    Private Sub cmdquitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdquitter.Click
        Me.Close()
    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub cmdenregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdenregistrer.Click
        Dim choice As Integer
        Dim genecode As Integer

        choice = MsgBox("Le fait de modifier votre profil dans Ralnonix va réinitialiser à zéro vos informations de base? Voulez-vous continuer?", MsgBoxStyle.YesNo, "Enregistrement des infos de bases")


        ' Any other answer than Yes leaves the file unchanged.
        If choice = vbYes Then


            'Control de l'usager 

            If txtusager.Text = "" Then MsgBox("Le nom d'usager ne peut pas avoir une valeur vide", MsgBoxStyle.OkOnly, "Champ obligatoire") : Exit Sub
            ' These checks run before the file is opened, so a failed check leaves the old profile
            ' intact.
            If txtseigneur.Text = "" Then MsgBox("Le nom de seigneur ne peut pas avoir une valeur vide", MsgBoxStyle.OkOnly, "Champ obligatoire") : Exit Sub
            If txtseigneurie.Text = "" Then MsgBox("Le nom de seigneurie ne peut pas avoir une valeur vide", MsgBoxStyle.OkOnly, "Champ obligatoire") : Exit Sub

            ' The loader maps code 1 back to opth and code 2 back to optf.
            If opth.Checked = True Then genecode = 1 Else genecode = 2

            ' Output mode truncates the existing file, so all nine fields are rewritten from the
            ' form.
            FileOpen(1, "profilh.dat", OpenMode.Output)


            PrintLine(1, "#!" & txtusager.Text & "!#")

            PrintLine(1, "#!" & cbostyle.Text & "!#")

            PrintLine(1, "#!" & txtcomgen.Text & "!#")

            PrintLine(1, "#!" & txtcomroy.Text & "!#")

            PrintLine(1, "#!" & genecode & "!#")

            If Not txturl.Text = "http://" Then
                PrintLine(1, "#!" & txturl.Text & "!#")

            Else
                PrintLine(1, "#!" & "1" & "!#")
            End If

            PrintLine(1, "#!" & txtprovenance.Text & "!#")

            PrintLine(1, "#!" & txtseigneur.Text & "!#")

            PrintLine(1, "#!" & txtseigneurie.Text & "!#")


            FileClose(1)
            MsgBox("Vos paramètres personnels ont été enregistrés avec succès. Vous pouvez ajouter vos informations de base en cliquant sur l'icone avec l'image de la disquette de l'interface principal.", MsgBoxStyle.OkOnly, "Enregistrement complété")

        End If

    End Sub

    Private Sub chkurl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtseigneur_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtseigneur.TextChanged

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

    End Sub
End Class
