' Drives a calculator form's loss, siege, return-time and defence-total features for two player
' objects in arrayjoueur. Index 0 is fed from the attacker boxes and index 1 from the defender
' boxes. Most handlers pass raw Text strings and the cbotype index to a calculation method on one
' player, then copy that player's result properties back into output boxes, so each calculation
' must run before its properties are read. The two paste buttons parse copied game reports into
' the input boxes. Several TextChanged handlers reset bad entries to "0" and recompute the return
' time, the defence or attack total, and the chance shown in txtchance.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Partial Public Class frmcalculator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in four steps, each a calculate call followed by reads. Every call overwrites the same
    ''' player's shared _min or _max properties, so each group of boxes must be filled right after
    ''' its own call and before the next call on that player. The two option checks are separate
    ''' Ifs, so if neither option is checked the click changes nothing.
    ''' </summary>
    Private Sub cmdperte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdperte.Click
        ' In the defeat case the attacker uses the DEF routines and the defender uses the VIC
        ' routines; the victory branch below swaps them.
        If optdefaite.Checked = True Then
            ' Every count is passed as the raw box text with the cbotype index; no conversion or
            ' validation happens in this handler.
            arrayjoueur(0).calculerperteattminDEF(cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, txtacreatt.Text, txtTGatt.Text)
            txtsentmin.Text = arrayjoueur(0).pertesent_min
            txtarchermin.Text = arrayjoueur(0).pertearcher_min
            txtelitemin.Text = arrayjoueur(0).perteelite_min
            txtguerriermin.Text = arrayjoueur(0).perteguerrier_min
            txtchevauxmin.Text = arrayjoueur(0).pertechevaux_min

            arrayjoueur(0).calculerperteattmaxDEF(cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, txtacreatt.Text, txtTGatt.Text)
            txtsentmax.Text = arrayjoueur(0).pertesent_max
            txtarchermax.Text = arrayjoueur(0).pertearcher_max
            txtelitemax.Text = arrayjoueur(0).perteelite_max
            txtguerriermax.Text = arrayjoueur(0).perteguerrier_max
            txtchevauxmax.Text = arrayjoueur(0).pertechevaux_max

            ' Defender calls take no horse count, and the defender side has no horse-loss box to
            ' fill.
            arrayjoueur(1).calculerpertedefminVIC(cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtacredef.Text, txtTGdef.Text)
            txtsentdmin.Text = arrayjoueur(1).pertesent_min
            txtarcherdmin.Text = arrayjoueur(1).pertearcher_min
            txtelitedmin.Text = arrayjoueur(1).perteelite_min
            txtguerrierdmin.Text = arrayjoueur(1).perteguerrier_min

            arrayjoueur(1).calculerpertedefmaxVIC(cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtacredef.Text, txtTGdef.Text)
            txtsentdmax.Text = arrayjoueur(1).pertesent_max
            txtarcherdmax.Text = arrayjoueur(1).pertearcher_max
            txtelitedmax.Text = arrayjoueur(1).perteelite_max
            txtguerrierdmax.Text = arrayjoueur(1).perteguerrier_max


        End If
        ' Mirror of the defeat branch: the attacker's VIC results pair with the defender's DEF
        ' results.
        If optvictoire.Checked = True Then
            arrayjoueur(0).calculerperteattminVIC(cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, txtacreatt.Text, txtTGatt.Text)
            txtsentmin.Text = arrayjoueur(0).pertesent_min
            txtarchermin.Text = arrayjoueur(0).pertearcher_min
            txtelitemin.Text = arrayjoueur(0).perteelite_min
            txtguerriermin.Text = arrayjoueur(0).perteguerrier_min
            txtchevauxmin.Text = arrayjoueur(0).pertechevaux_min

            arrayjoueur(0).calculerperteattmaxVIC(cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, txtacreatt.Text, txtTGatt.Text)
            txtsentmax.Text = arrayjoueur(0).pertesent_max
            txtarchermax.Text = arrayjoueur(0).pertearcher_max
            txtelitemax.Text = arrayjoueur(0).perteelite_max
            txtguerriermax.Text = arrayjoueur(0).perteguerrier_max
            txtchevauxmax.Text = arrayjoueur(0).pertechevaux_max

            arrayjoueur(1).calculerpertedefminDEF(cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtacredef.Text, txtTGdef.Text)
            txtsentdmin.Text = arrayjoueur(1).pertesent_min
            txtarcherdmin.Text = arrayjoueur(1).pertearcher_min
            txtelitedmin.Text = arrayjoueur(1).perteelite_min
            txtguerrierdmin.Text = arrayjoueur(1).perteguerrier_min

            arrayjoueur(1).calculerpertedefmaxDEF(cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtacredef.Text, txtTGdef.Text)
            txtsentdmax.Text = arrayjoueur(1).pertesent_max
            txtarcherdmax.Text = arrayjoueur(1).pertearcher_max
            txtelitedmax.Text = arrayjoueur(1).perteelite_max
            txtguerrierdmax.Text = arrayjoueur(1).perteguerrier_max


        End If

    End Sub

    ''' <summary>
    ''' An empty or non-numeric entry, or any value above 100, becomes "0" rather than being
    ''' clamped; typing 150 leaves 0. Assigning Text raises this handler again, and the second pass
    ''' sees a valid "0" and stops.
    ''' </summary>
    Private Sub txtpertecons_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpertecons.TextChanged
        If txtpertecons.Text = "" Or IsNumeric(txtpertecons.Text) = False Then txtpertecons.Text = "0"
        ' CLng only runs once the previous check has replaced non-numeric text, so it does not
        ' throw on letters here.
        If CLng(txtpertecons.Text) > 100 Then txtpertecons.Text = "0"
        arrayjoueur(0).conseiller_perte = CInt(txtpertecons.Text)
    End Sub

    ''' <summary>
    ''' Same reset pattern with an upper bound of 200. The accepted value is stored on player 0
    ''' before the return time is recomputed, so txtjour always reflects the latest entry.
    ''' </summary>
    Private Sub txtconsjour_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtconsjour.TextChanged

        If txtconsjour.Text = "" Or IsNumeric(txtconsjour.Text) = False Then txtconsjour.Text = "0"
        If CLng(txtconsjour.Text) > 200 Then txtconsjour.Text = "0"
        arrayjoueur(0).conseiller_rapide = CInt(txtconsjour.Text)
        ' calculerretour uses the current cbotype index, so the result depends on the game type
        ' chosen at the time of typing.
        txtjour.Text = arrayjoueur(0).calculerretour(cbotype.SelectedIndex)

    End Sub

    Private Sub panperte_Paint_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles panperte.Paint

    End Sub

    Private Sub txtcb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcb.TextChanged

    End Sub

    ''' <summary>
    ''' Parses a pasted crystal-ball report from txtcb into the defender boxes when optd is checked,
    ''' and into the attacker boxes otherwise. Each rechercher_valeur call gets two labels and the
    ''' report text. Its result goes through CLng, so any non-numeric result throws into the single
    ''' Catch. Boxes filled before the failure keep their new values.
    ''' </summary>
    Private Sub cmdcb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcb.Click
        Try
        If optd.Checked Then
            ' The name is kept as text, so only this first lookup skips CLng.
            lbldefendeur.Text = rechercher_valeur("Seigneurie", "Concentration", txtcb.Text)
            txtacredef.Text = CLng(rechercher_valeur("Acres", "acres", txtcb.Text))
            txtsentdef.Text = CLng(rechercher_valeur("Sentinelles", "Bois", txtcb.Text))
            txtguerrierdef.Text = CLng(rechercher_valeur("Guerriers", "Nourritures", txtcb.Text))
            txtarcherdef.Text = CLng(rechercher_valeur("Archers", "Paysans", txtcb.Text))
            txtelitedef.Text = CLng(rechercher_valeur("Elites", "Mendiants", txtcb.Text))
            txtpaysan.Text = CLng(rechercher_valeur("Paysans", "Elites", txtcb.Text))
            txtmendiant.Text = CLng(rechercher_valeur("Mendiants", "Chevaux", txtcb.Text))

            txtvoleurdef.Text = CLng(rechercher_valeur("Voleurs", "Acres", txtcb.Text))
            txtchevauxdef.Text = CLng(rechercher_valeur("Chevaux", "Armures", txtcb.Text))
            txtArmuresDef.Text = CLng(rechercher_valeur("Armures", "ch1", txtcb.Text))

            ' The race is matched from the whole report. When the race index comes back as 14, the
            ' profile box is forced to 2 on the defender side and to 0 on the attacker side.
            cboracedef.SelectedIndex = rechercher_race(txtcb.Text)
            If cboracedef.SelectedIndex = 14 Then cboprofildef.SelectedIndex = 2
            cbomagiedef.SelectedIndex = rechercher_cercle(txtcb.Text)
            ' The report is then formatted in HTML, in its box, for reuse in the game.
            txtcb.Text = format_cb(txtcb.Text)

        Else
            ' The attacker branch uses different label pairs and also reads onagres and
            ' trébuchets. It does not read peasants or beggars.
            txtacreatt.Text = CLng(rechercher_valeur("Acres", "acres", txtcb.Text))
            txtsentatt.Text = CLng(rechercher_valeur("Sentinelles", "Nourriture", txtcb.Text))
            txtguerrieratt.Text = CLng(rechercher_valeur("Guerriers", "Or", txtcb.Text))
            txtarcheratt.Text = CLng(rechercher_valeur("Archers", "Bois", txtcb.Text))
            txteliteatt.Text = CLng(rechercher_valeur("(Elite)", "Paysans", txtcb.Text))
            txtchevaux.Text = CLng(rechercher_valeur("Chevaux", "Utilisation", txtcb.Text))
            txtona.Text = CLng(rechercher_valeur("Onagres", "Valeur", txtcb.Text))
            txttre.Text = CLng(rechercher_valeur("Trébuchets", "Pop. max", txtcb.Text))

            txtvoleuratt.Text = CLng(rechercher_valeur("Voleurs", "Concentration", txtcb.Text))
            txtArmuresAtt.Text = CLng(rechercher_valeur("Armures", "Ratio", txtcb.Text))

            cboraceatt.SelectedIndex = rechercher_race(txtcb.Text)

            If cboraceatt.SelectedIndex = 14 Then cboprofilatt.SelectedIndex = 0
            cbomagieatt.SelectedIndex = rechercher_cercle(txtcb.Text)

        End If
        Catch
            MsgBox("Les informations sur la boule de cristal sont invalides, veuillez vérifier si votre copier débute bien à partir du mot Seigneurie et termine avec le nombre de chevaux.", MsgBoxStyle.OkOnly, "Boule de cristal invalide")
        End Try
    End Sub

    ''' <summary>
    ''' Parses pasted military information from txtsom into the defender side only. The name uses
    ''' rechercher_valeur. The counts use rechercher_valeur_som, mostly with a single space as the
    ''' second label, while armour and thieves pass two spaces. A failed CLng anywhere jumps to the
    ''' message and leaves the earlier boxes filled.
    ''' </summary>
    Private Sub cmdsom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsom.Click
        Try
            lbldefendeur.Text = rechercher_valeur("Seigneurie:", "Race:", txtsom.Text)

            txtsentdef.Text = CLng(rechercher_valeur_som("Sentinelles ", " ", txtsom.Text))
            txtguerrierdef.Text = CLng(rechercher_valeur_som("Guerriers", " ", txtsom.Text))
            txtarcherdef.Text = CLng(rechercher_valeur_som("Archers", " ", txtsom.Text))
            txtelitedef.Text = CLng(rechercher_valeur_som("Élites", " ", txtsom.Text))
            txtacredef.Text = CLng(rechercher_valeur_som("Acres:", " ", txtsom.Text))
            txtmendiant.Text = CLng(rechercher_valeur_som("Mendiants", "Guerriers", txtsom.Text))

            txtchevauxdef.Text = CLng(rechercher_valeur_som("Chevaux", " ", txtsom.Text))
            cboracedef.SelectedIndex = rechercher_race(txtsom.Text)

            ' Armour and thieves are read after the race is selected; only a race index of 14 then
            ' sets the profile from rechercher_raceprofil.
            txtArmuresDef.Text = CLng(rechercher_valeur_som("Armures", "  ", txtsom.Text))
            txtvoleurdef.Text = CLng(rechercher_valeur_som("Voleurs", "  ", txtsom.Text))
            If cboracedef.SelectedIndex = 14 Then cboprofildef.SelectedIndex = rechercher_raceprofil(txtsom.Text)
            txtsom.Text = format_som(txtsom.Text)


        Catch

            MsgBox("Les informations militaires sont invalides, veuillez vérifier si votre copier débute bien à partir du mot Seigneurie et termine avec le nombre de chevaux sortis.", MsgBoxStyle.OkOnly, "Informations militaires invalides")
        End Try

    End Sub

    Private Sub txtsom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsom.TextChanged


    End Sub


    Private Sub txtsom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsom.KeyPress

    End Sub

    ''' <summary>
    ''' Checking the box enables the speed box and sets both it and player 0's Marche_rapide to 10.
    ''' Unchecking sets them to 0. Writing txtmarcherapide.Text raises its TextChanged handler,
    ''' which stores the value again and recomputes txtjour, so the final recompute here repeats
    ''' that result.
    ''' </summary>
    Private Sub chkMmarcheair_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMmarcheair.CheckedChanged
        If chkMmarcheair.Checked = True Then
            txtmarcherapide.Enabled = True
            ' The Integer 10 is converted implicitly to the string "10".
            txtmarcherapide.Text = 10
            arrayjoueur(0).Marche_rapide = 10
        Else
            txtmarcherapide.Enabled = False
            ' The player field is zeroed before the box text, so the TextChanged pass triggered by
            ' the next line finds the same 0.
            arrayjoueur(0).Marche_rapide = 0
            txtmarcherapide.Text = 0

        End If
        txtjour.Text = arrayjoueur(0).calculerretour(cbotype.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Empty, non-numeric or above-100 input becomes "0". The CLng value is stored as player 0's
    ''' Marche_rapide, and the return time is refreshed immediately.
    ''' </summary>
    Private Sub txtmarcherapide_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmarcherapide.TextChanged
        If txtmarcherapide.Text = "" Or IsNumeric(txtmarcherapide.Text) = False Then txtmarcherapide.Text = "0"
        If CLng(txtmarcherapide.Text) > 100 Then txtmarcherapide.Text = "0"
        arrayjoueur(0).Marche_rapide = CLng(txtmarcherapide.Text)
        txtjour.Text = arrayjoueur(0).calculerretour(cbotype.SelectedIndex)

    End Sub

    Protected Overrides Sub OnClosed(ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' When an1 is checked, txttotaldef becomes a white, editable box and the defender inputs
    ''' listed here are disabled, so the typed total drives the chance. Unchecking restores the
    ''' inputs, greys the box, and rebuilds the total from the boxes.
    ''' </summary>
    Private Sub an1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles an1.CheckedChanged
        If an1.Checked = True Then
            txttotaldef.ReadOnly = False
            txtelitedef.Enabled = False
            txtsentdef.Enabled = False
            txtarcherdef.Enabled = False
            txtguerrierdef.Enabled = False
            txtpaysan.Enabled = False
            txtmendiant.Enabled = False
            txtacredef.Enabled = False
            txtchateaux.Enabled = False
            txtfort.Enabled = False
            txtdefdieux.Enabled = False
            txtconsdef.Enabled = False
            txtchevauxdef.Enabled = False
            roi.Enabled = False
            txtgendef.Enabled = False
            txtfortunité.Enabled = False
            cboracedef.Enabled = False
            cbomagiedef.Enabled = False
            txttotaldef.BackColor = Color.White
        Else
            txttotaldef.ReadOnly = True
            txtelitedef.Enabled = True
            txtsentdef.Enabled = True
            txtarcherdef.Enabled = True
            txtguerrierdef.Enabled = True
            txtpaysan.Enabled = True
            txtmendiant.Enabled = True
            txtacredef.Enabled = True
            txtchateaux.Enabled = True
            txtfort.Enabled = True
            txtdefdieux.Enabled = True
            txtconsdef.Enabled = True
            roi.Enabled = True
            txtgendef.Enabled = True
            txtfortunité.Enabled = True
            cboracedef.Enabled = True
            cbomagiedef.Enabled = True
            txtchevauxdef.Enabled = True
            txttotaldef.BackColor = Color.LightGray
            ' The total combines the race entry from arrayrace at player 1's Type_race, the game
            ' type, all defender counts, both sides' acres, thieves, the defence mage percentage
            ' and armour, all as box text.
            txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
            ' calculerchance takes the defence total first and the attack total second.
            txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
        End If
    End Sub

    ''' <summary>
    ''' Only a hand-typed total (an1 checked) is validated here. Empty, non-numeric or negative text
    ''' becomes "0", for example -5 becomes 0, before the chance is refreshed. Totals written by the
    ''' other handlers pass through unchecked.
    ''' </summary>
    Private Sub txttotaldef_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttotaldef.TextChanged
        If an1.Checked Then

            If txttotaldef.Text = "" Or IsNumeric(txttotaldef.Text) = False Then txttotaldef.Text = "0"
            If CLng(txttotaldef.Text) < 0 Then txttotaldef.Text = "0"
            txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)

        End If
    End Sub

    Private Sub pancalcul_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pancalcul.Paint

    End Sub

    Private Sub Label92_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Only an empty box is reset to "0" before the defence total and chance are rebuilt;
    ''' non-numeric text is passed on as typed.
    ''' </summary>
    Private Sub txtchevauxdef_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtchevauxdef.TextChanged
        If txtchevauxdef.Text = "" Then txtchevauxdef.Text = "0"
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)
    End Sub

    Private Sub txttre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttre.TextChanged
        ' An empty or non-numeric box is set to "0" so the CDbl in cmdsiege_Click has a number
        ' to read.
        If txttre.Text = "" Or IsNumeric(txttre.Text) = False Then txttre.Text = "0"
    End Sub

    ''' <summary>
    ''' Keeps the onagre count numeric for the same CDbl read in cmdsiege_Click.
    ''' </summary>
    Private Sub txtona_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtona.TextChanged
        If txtona.Text = "" Or IsNumeric(txtona.Text) = False Then txtona.Text = "0"
    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub PictureBox27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The unit losses come from calculerarmessiege on player 0, fed with the defender counts,
    ''' txtfortunité and the three siege inputs, and are read from the _si properties. Engine losses
    ''' are then a random percentage of each engine count.
    ''' </summary>
    Private Sub cmdsiege_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsiege.Click
        arrayjoueur(0).calculerarmessiege(txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtfortunité.Text, txtona.Text, txttre.Text, txtballis.Text)
        txtSIelite.Text = arrayjoueur(0).perteelite_si
        txtSiSent.Text = arrayjoueur(0).pertesent_si
        txtSIGuerrier.Text = arrayjoueur(0).perteguerrier_si
        txtSImur.Text = arrayjoueur(0).pertemur_si
        txtSIarcher.Text = arrayjoueur(0).pertearcher_si

        Dim destruction As Long
        ' Randomize seeds Rnd from the system timer, so repeated clicks give different rolls.
        Randomize()
        ' Rnd returns a value in [0, 1), so 12 * Rnd() + 7 lies in [7, 19), and Fix truncates it
        ' to a whole percentage from 7 to 18.
        destruction = Fix(12 * Rnd() + 7)
        ' With 200 onagres and destruction 10, 200 * 0.1 gives 20 lost. CLng rounds fractional
        ' results to the nearest whole number.
        txtperteona.Text = CLng(CDbl(txtona.Text) * (destruction / 100))
        txtpertetre.Text = CLng(CDbl(txttre.Text) * (destruction / 100))


    End Sub

    ''' <summary>
    ''' Same reset pattern as the other numeric boxes, with 100 as the upper bound.
    ''' </summary>
    Private Sub Txtballis_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtballis.TextChanged
        If txtballis.Text = "" Or IsNumeric(txtballis.Text) = False Then txtballis.Text = "0"
        If CLng(txtballis.Text) > 100 Then txtballis.Text = "0"

    End Sub

    ''' <summary>
    ''' Sets player 1's magie_mur_defense to 0.05 or 0 before the total is rebuilt.
    ''' </summary>
    Private Sub chkMmurnoir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMmurnoir.CheckedChanged
        If chkMmurnoir.Checked = True Then
            arrayjoueur(1).magie_mur_defense = 0.05
        Else
            arrayjoueur(1).magie_mur_defense = 0
        End If
        ' A hand-typed total (an1) is kept; it is recomputed with the wall when an1 is unchecked.
        If Not an1.Checked Then txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        ' The chance is refreshed in both modes, so a hand-typed total is rescored against the
        ' current attack total.
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)

    End Sub

    Private Sub pancolle_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pancolle.Paint

    End Sub

    Private Sub weblink_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles weblink.LinkClicked
        ' Process.Start receives the clicked link's LinkData as a string and hands it to the
        ' operating system to open.
        System.Diagnostics.Process.Start(e.Link.LinkData.ToString)
    End Sub

    ''' <summary>
    ''' The attack total is computed on player 0 with "0" passed where the defence version takes
    ''' peasants and beggars. It uses the defender's acres alongside the attacker's acres.
    ''' </summary>
    Private Sub txtvoleuratt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtvoleuratt.TextChanged
        If txtvoleuratt.Text = "" Then txtvoleuratt.Text = "0"
        txttotalatt.Text = arrayjoueur(0).calculertotalpointatt(arrayrace(arrayjoueur(0).Type_race), cbotype.SelectedIndex, txteliteatt.Text, txtarcheratt.Text, txtsentatt.Text, txtguerrieratt.Text, txtchevaux.Text, "0", "0", txtacredef.Text, txtacreatt.Text, txtvoleuratt.Text, txtmageattpc.Text, txtArmuresAtt.Text)
        ' The chance is computed through player 0 with the same argument order as elsewhere:
        ' defence total first, then attack total.
        txtchance.Text = arrayjoueur(0).calculerchance(txttotaldef.Text, txttotalatt.Text)

    End Sub

    ''' <summary>
    ''' Defender counterpart of the attacker thieves handler. Only an empty box is reset before the
    ''' total and chance are rebuilt through player 1.
    ''' </summary>
    Private Sub txtvoleurdef_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtvoleurdef.TextChanged
        If txtvoleurdef.Text = "" Then txtvoleurdef.Text = "0"
        txttotaldef.Text = arrayjoueur(1).calculertotalpointdef(arrayrace(arrayjoueur(1).Type_race), cbotype.SelectedIndex, txtelitedef.Text, txtarcherdef.Text, txtsentdef.Text, txtguerrierdef.Text, txtchevauxdef.Text, txtpaysan.Text, txtmendiant.Text, txtacredef.Text, txtacreatt.Text, txtvoleurdef.Text, txtdefmagepc.Text, txtArmuresDef.Text)
        txtchance.Text = arrayjoueur(1).calculerchance(txttotaldef.Text, txttotalatt.Text)

    End Sub
End Class
