Module Modprinc
    'Fenetre en export pour le pseudo message
    Public dep As Form

    '2fenetre se repositionne selon les autres
    Public frmcalc As New Form

    Public arrayrace(16) As clsrace
    Public arrayjoueur(2) As joueur


    ''' <summary>
    ''' By default matching check boxes are disabled. They are unchecked whatever etat is.
    ''' </summary>
    Public Sub resetchk(ByVal pan As Control, Optional ByVal etat As Boolean = False)
        'il faut descendre a chaque fois 3 control placé sur un pannelg

        Dim chkbox As CheckBox
        ' Only direct children of pan are visited; controls inside nested containers are not
        ' reached.
        For Each c As Control In pan.Controls
            ' Only check boxes whose name contains "chkM" are touched.
            If c.GetType.Name = "CheckBox" And c.Name.IndexOf("chkM") <> -1 Then
                c.Enabled = etat

                chkbox = c
                chkbox.CheckState = CheckState.Unchecked
            End If
        Next
    End Sub
    ''''recherche toute valeur taper dans un texte voir chq6 etc'''
    Function rechercher_valeur(ByVal debut As String, ByVal fin As String, ByVal cb As String) As String

        Dim p1 As Integer = InStr(1, cb, debut)
        'valeur a chercher'
        Dim p2 As Integer = InStr(1, cb, fin)
        ' With fin "ch1" the value runs to the end of cb. Otherwise fin is searched from the start
        ' of cb and must come after debut. Example: "Or : 9447Seigneur" with "Or : " and
        ' "Seigneur" gives "9447".
        If fin = "ch1" Then
            rechercher_valeur = Mid(cb, p1 + Len(debut))
        Else
            rechercher_valeur = Mid(cb, p1 + Len(debut), p2 - (p1 + Len(debut)))
        End If

    End Function
    ''''recherche la race a partir du profile'''
    Function rechercher_race(ByVal chaine As String) As Integer

        Dim a, p As Integer
        Dim nom(15) As String

        nom(0) = "Malea"
        nom(1) = "Amazone"
        nom(2) = "Centaure"
        nom(3) = "Cyclope"
        nom(4) = "Elfe Noble"
        nom(5) = "Elfe Noir"
        nom(6) = "Gargouille"
        nom(7) = "Génie"
        nom(8) = "Hobbit"
        nom(9) = "Humain"
        nom(10) = "Morts-vivants"
        nom(11) = "Nain"
        nom(12) = "Orc"
        nom(13) = "Lycan"
        nom(14) = "Elfe des bois"

        For a = 0 To 14
            ' The first name in list order wins, not the one earliest in the text.
            p = InStr(chaine, nom(a))
            If p > 0 Then
                Exit For
            End If
        Next
        ' Malea (slot 0) and no match both give 14. Every other race gives one less than its slot,
        ' so Amazone gives 0, the same index as in rechercher_raceprofil.
        If a = 0 Then
            rechercher_race = 14
        Else
            rechercher_race = a - 1
        End If
    End Function
    Function rechercher_raceprofil(ByVal chaine As String) As Integer

        Dim a, p As Integer
        Dim nom(15) As String

        nom(0) = "Amazone"
        nom(1) = "Centaure"
        nom(2) = "Cyclope"
        nom(3) = "Elfe Noble"
        nom(4) = "Elfe Noir"
        nom(5) = "Gargouille"
        nom(6) = "Génie"
        nom(7) = "Hobbit"
        nom(8) = "Humain"
        nom(9) = "Morts-vivants"
        nom(10) = "Nain"
        nom(11) = "Orc"
        nom(12) = "Lycan"
        nom(13) = "Elfe des bois"

        For a = 0 To 13
            p = InStr(chaine, nom(a))
            If p > 0 Then
                Exit For
            End If
        Next
        ' With no match the loop leaves a at 14.
        rechercher_raceprofil = a

    End Function

    Function rechercher_cercle(ByVal chaine As String) As Integer

        Dim a, p As Integer
        Dim nom(6) As String
        nom(0) = "Air"
        nom(1) = "Eau"
        nom(2) = "Feu"
        nom(3) = "Terre"
        nom(4) = "Noir"
        nom(5) = "Lumière"

        For a = 0 To 5
            p = InStr(chaine, nom(a))
            If p > 0 Then
                Exit For
            End If
        Next

        ' With no match the loop leaves a at 6, one past the last circle.
        rechercher_cercle = a
    End Function
    ''''recherche toute valeur taper dans un texte voir chq6 etc'''
    Function rechercher_valeur_som(ByVal debut As String, ByVal fin As String, ByVal cb As String) As String
        'appele par som
        Dim p1 As Integer = InStr(1, cb, debut)
        'valeur a chercher'
        Dim p2 As Integer = InStr(p1 + Len(debut) + 1, cb, fin)

        rechercher_valeur_som = Mid(cb, p1 + Len(debut), p2 - (p1 + Len(debut)))

    End Function
    ''''''''''format le concentration du profile comme ci
    'Concentration : Mineur		Acres : 1520		Or : 9447Seigneur : ... Cercle : Feu Race : Centaure		Voleurs : 150 Efficacité : 87% Sentinelles : 2167Bois : 2662200		Guerriers : 4575Nourritures : 2250		Archers : 3810Paysans : 305722Elites : 0Mendiants : 0Chevaux : 25

    'format comme ci:
    'la concentration du profile de la facon ci
    'Concentration : Mineur
    'Seigneur : ...
    'Cercle : Feu  
    'Race : Centaure
    'Acres: 1520
    ' Voleurs : 150
    'Efficacité : 87%
    'Og : 9447
    'ensuie le reste'
    Function format_cb(ByVal cb As String) As String
        Dim pos As Integer

        'tous est format dans le cb galement'

        Dim col As Integer
        Dim colonne(17) As String
        colonne(1) = "Concentration"
        colonne(2) = "Seigneur"
        colonne(3) = "Cercle"
        colonne(4) = "Race"
        colonne(5) = "Acres"
        colonne(6) = "Voleurs"
        colonne(7) = "Efficacité"
        colonne(8) = "Or"
        colonne(9) = "Sentinelles"
        colonne(10) = "Bois"
        colonne(11) = "Guerriers"
        colonne(12) = "Nourritures"
        colonne(13) = "Archers"
        colonne(14) = "Paysans"
        colonne(15) = "Elites"
        colonne(16) = "Mendiants"
        colonne(17) = "Chevaux"

        For col = 1 To 17
            ' Binary compare is case sensitive. Each label is found from the start, so <BR> goes
            ' before its first occurrence and the order of the fields is kept.
            pos = InStr(1, cb, colonne(col), CompareMethod.Binary)
            cb = Mid(cb, 1, pos - 1) + "<BR>" + Mid(cb, pos)
        Next

        format_cb = cb
    End Function
    'Seigneurie:1 ... Race:Humain EnGarnison:93Sorti:0 Sentinelles:0 Guerriers:0 Archers:291Élites:0 Mendiants:0 Chevaux:0Les troupes désertent 
    'Seigneurie:2 ... Race:Elfe des bois En garnison : 400 Sorti: 0 Sentinelles : 60 Guerriers:1095 Archers:1337Élites:0 Mendiants:1185Chevaux: 0Les troupes désertent ... Totaux pour 8430 Acres:   Sentinelles :   267          7% Guerriers :   3496        41% Archers   :   4103        48% Bois pour le total :   309250

    Function format_som(ByVal cb As String) As String
        Dim pos, fpos As Integer
        Dim ligne As String

        Dim lig(9) As String
        lig(1) = "Race"
        lig(2) = "En garnison"
        lig(3) = "Sorti"

        lig(4) = "Sentinelles"
        lig(5) = "Guerriers"
        lig(6) = "Archers"
        lig(7) = "Élites"
        lig(8) = "Mendiants"
        lig(9) = "Chevaux"

        cb = "<table>" + cb
        ' Count 1 means only the first occurrence of each label is wrapped, even when several
        ' Seigneuries are pasted.
        cb = Replace(cb, "Seigneurie:", "<tr><td>Seigneurie:", 1, 1, CompareMethod.Binary)
        cb = Replace(cb, "Race:", "</tr><tr><td>Race:", 1, 1, CompareMethod.Binary)
        ' The first "En", the garrison label, is renamed "Type".
        cb = Replace(cb, "En", "</tr><tr><td>Type", 1, 1, CompareMethod.Binary)
        cb = Replace(cb, "Sorti", "</td><td>Sorti<td></tr>", 1, 1, CompareMethod.Binary)
        cb = Replace(cb, "Mendiants", "<tr><td>Mendiants</td><td>", 1, 1, CompareMethod.Binary)
        cb = Replace(cb, "Guerriers", "</td><tr><td>Guerriers</td><td>", 1, 1, CompareMethod.Binary)
        cb = Replace(cb, "Sentinelles", "</td><tr><td>Sentinelles</td><td>", 1, 1, CompareMethod.Binary)
        cb = Replace(cb, "Archers", "</td><tr><td>Archers</td><td>", 1, 1, CompareMethod.Binary)
        cb = Replace(cb, "Élites", "</td><tr><td>Élites</td><td>", 1, 1, CompareMethod.Binary)
        cb = Replace(cb, "Chevaux", "</td><tr><td>Chevaux</td><td>", 1, 1, CompareMethod.Binary)


        pos = InStr(1, cb, "Guerriers", CompareMethod.Binary)
        fpos = InStr(1, cb, "Les troupes", CompareMethod.Binary)

        ' The table closes just before "Les troupes" when that text is present, otherwise at the
        ' end.
        If fpos > 0 Then
            cb = Replace(cb, "Les troupes", "</tr></table><br>Les troupes", 1, 1, CompareMethod.Binary)
        Else
            cb = cb + "</tr></table>"
        End If

        ' Every space left becomes a cell break. Runs of spaces leave empty cells, which the next
        ' line turns back into one space.
        cb = Replace(cb, " ", "</td><td>", 1, -1, CompareMethod.Binary)
        cb = Replace(cb, "<td></td>", " ", 1, -1, CompareMethod.Binary)

        pos = InStr(1, cb, "Les</td><td>troupes", Microsoft.VisualBasic.CompareMethod.Binary)
        If pos > 0 Then
            ' Replace with a start position returns only the text from that position on, so the
            ' part before pos is put back in front. From "Les troupes" onward, cell breaks become
            ' spaces again.
            ligne = Replace(cb, "</td><td>", " ", pos, -1, Microsoft.VisualBasic.CompareMethod.Text)
            cb = Mid(cb, 1, pos - 1) + ligne
        End If

        Return cb
    End Function



End Module
