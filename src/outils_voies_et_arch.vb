' Shows, when the menu choice is "voie des origines", a grid of bordered labels built from the
' five W40KCG lists (mondes, héritages, appels_espace, épreuves, motivations), with one row per
' list and one column per index value. Beside the grid it adds a label and a checkbox for each
' campaign character whose jeu is "RT". Characters come from the .perso files under Data/persos/
' into liste_persos, and each one's array position is also its key in dico_persos_gardés and the
' number in its checkbox name. Ticking a checkbox calls redessine_voie_origines, which clears the
' grid and colours IndianRed every cell reached by the ticked characters' choices. Hovering a
' coloured cell lists the entries in that cell and the ticked characters who took each one. The
' grid is built before the checkboxes, since redrawing and hovering both find cells through label
' names equal to the liste_des_labels_voie_origine keys.
Option Compare Text
Imports System.IO

Public Class outils_voies_et_arch
    'pour stocker toutes les données des persos de la campagne
    Structure persos
        ''' <summary>
        ''' Position of this entry in liste_persos, which is also the file's position in the
        ''' directory listing.
        ''' </summary>
        Dim index As Integer
        Dim nom As String
        Dim jeu As String
        Dim carrière As String
        Dim monde As String
        Dim héritage As String
        Dim appel_espace As String
        Dim épreuve As String
        Dim motivation As String
    End Structure
    ''' <summary>
    ''' Starts with one empty slot, so with no .perso files the array still holds one entry whose
    ''' nom is Nothing, and the constructor skips it. initialise_liste_persos grows the array by one
    ''' slot per file.
    ''' </summary>
    Dim liste_persos(0) As persos
    Dim groupbox_voie_origines As New GroupBox
    Dim canvas As New PowerPacks.ShapeContainer
    Dim dico_traits As New Dictionary(Of String, Integer)
    ''' <summary>
    ''' Keyed by liste_persos position. Only characters that were given a checkbox have an entry,
    ''' and the value is True while that checkbox is ticked. Redrawing and hover text both read only
    ''' the True entries.
    ''' </summary>
    Dim dico_persos_gardés As New Dictionary(Of Integer, Boolean)

    ''' <summary>
    ''' Maps a cell key "prefix;column" (for example "héritage;2") to the names placed in that cell,
    ''' joined by "/". SortedList keeps keys in string order, so positions in Keys do not follow
    ''' rows or columns, and placement is read back from the key text.
    ''' </summary>
    Dim liste_des_labels_voie_origine As New SortedList(Of String, String)
    'pour la voie des origines
    Friend WithEvents label_voie As New Label
    Dim dico_coordonnées As New Dictionary(Of String, String)
    ''' <summary>
    ''' One tooltip serves all grid labels, and each hover replaces the text it shows.
    ''' </summary>
    Dim tooltip_voie As New ToolTip

    Dim index_trait As Integer = 0
    Dim index_ident As Integer = 0
    ''' <summary>
    ''' Horizontal offset of the grid's first column inside the group box. It leaves room on the
    ''' left for the character labels at x 10 (180 wide) and the checkboxes at x 200.
    ''' </summary>
    Dim x_départ As Integer = 300
    ''' <summary>
    ''' Extra vertical offset for character rows: row n sits at 30*n + décalage + 15, so with 10 the
    ''' first row is at y 25.
    ''' </summary>
    Dim décalage As Integer = 10
    Dim textbox_provenance As New TextBox
    Dim textbox_description As New TextBox

    ''' <summary>
    ''' Everything past InitializeComponent is built only for the "voie des origines" menu choice.
    ''' For any other choice the form keeps only its designer content.
    ''' </summary>
    Sub New()
        InitializeComponent()
        ' Option Compare Text makes this = comparison ignore case.
        If W40KCG.choix_menu_liste = "voie des origines" Then
            Me.Text = "Voie des Origines"
            'on doit dessiner sur cette feuille la voie des origines
            initialise_voie_origines()
            canvas.Parent = Me.groupbox_voie_origines

            'on va prendre les persos de la campagne
            Call initialise_liste_persos()
            'on va ajouter un label pour chaque perso actuel
            Dim y_position As Integer = 0
            ' Walks every slot of liste_persos. y_position counts only the characters actually
            ' shown, so rows stay contiguous when some slots are skipped.
            For index As Integer = 0 To liste_persos.Count - 1
                ' A file with no nom line leaves nom as Nothing and gets no row.
                If Not liste_persos(index).nom Is Nothing Then
                    ' String.Equals is case-sensitive, unlike the = and Select Case comparisons
                    ' under Option Compare Text, so only a jeu of exactly "RT" qualifies.
                    If liste_persos(index).jeu.Equals("RT") Then
                        Dim label_perso As New Label
                        Me.groupbox_voie_origines.Controls.Add(label_perso)
                        label_perso.Name = "label_" & Replace(StrConv(liste_persos(index).nom, vbLowerCase), " ", "_")
                        label_perso.Size = New Size(180, 20)
                        label_perso.Location = New Point(10, 30 * y_position + décalage + 15)
                        ' Example: nom "kel varr" with carrière "Pilote" shows as "Kel Varr,
                        ' pilote".
                        label_perso.Text = StrConv(liste_persos(index).nom, vbProperCase) _
                        & ", " & StrConv(liste_persos(index).carrière, vbLowerCase)
                        label_perso.BorderStyle = BorderStyle.FixedSingle
                        label_perso.TextAlign = ContentAlignment.MiddleCenter

                        'on crée la case à cocher
                        Dim [case] As New CheckBox
                        Me.groupbox_voie_origines.Controls.Add([case])
                        ' The +3 moves the checkbox down so it lines up with the middle of the
                        ' 20-pixel label on the same row.
                        [case].Location = New Point(200, 30 * y_position + décalage + 15 + 3)
                        [case].AutoCheck = True
                        [case].Text = ""
                        [case].AutoSize = True
                        ' The number after "checkbox_" is the liste_persos position.
                        ' Checkbox_CheckStateChanged parses it back, so this naming must stay in
                        ' step with that handler.
                        [case].Name = "checkbox_" & CStr(index)
                        ' These checkboxes are created at run time, which a Handles clause cannot
                        ' reach, so the handler is attached here explicitly.
                        AddHandler [case].CheckStateChanged, AddressOf Me.Checkbox_CheckStateChanged
                        ' Every shown character starts unticked. Each loop index is distinct, so
                        ' Add never meets a duplicate key.
                        dico_persos_gardés.Add(index, False)
                        y_position += 1
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Reads every *.perso file in Data/persos/, relative to the current directory, into
    ''' liste_persos, one slot per file. Lines have the form "key=value" or
    ''' "voie_des_origines_perso=subkey=value", and unknown keys are ignored. No return type is
    ''' declared, so the 0 returned is an Object.
    ''' </summary>
    Function initialise_liste_persos()
        'fonction qui va initialiser les variables de la liste des 
        'persos de la campagne
        Dim file_path As String
        Dim dossier As String = "Data/persos/"

        ' The count and the path for slot i both come from GetFileSystemEntries, so slot i matches
        ' the i-th entry of the listing.
        For i As Integer = 0 To Directory.GetFileSystemEntries(dossier, "*.perso").Count - 1
            'pour envoyer les infos aux autres modules
            ReDim Preserve Me.liste_persos(i)
            Me.liste_persos(i).index = i
            file_path = Directory.GetFileSystemEntries(dossier, "*.perso")(i)
            ' File number 1 is used for every file. It is closed at the end of each pass, before
            ' the next FileOpen uses the same number.
            FileOpen(1, file_path, OpenMode.Input)
            'la boucle lira le fichier jusqu'à arriver à la fin du fichier
            'EOF = End of File = true
            Do While EOF(1) = False
                ' Lit l'identifiant et la donnée
                Dim definition As String() = Split(LineInput(1), "=")
                ' Select Case on strings follows Option Compare Text, so keys match in any case.
                ' Only the text between the first and second "=" is kept as the value, so
                ' "nom=a=b" stores "a".
                Select Case definition(0)
                    Case "jeu"
                        Me.liste_persos(i).jeu = definition(1)
                    Case "nom"
                        Me.liste_persos(i).nom = definition(1)
                    Case "carriere"
                        ' An empty carriere becomes "?", so the character label still shows
                        ' something after the comma.
                        If definition(1) = "" Then
                            Me.liste_persos(i).carrière = "?"
                        Else
                            Me.liste_persos(i).carrière = definition(1)
                        End If
                    ' These lines have three parts: definition(1) picks the field and
                    ' definition(2) is the value. For example, "voie_des_origines_perso=heritage="
                    ' stores "?", which redessine_voie_origines skips. These subkeys are written
                    ' without accents, unlike the grid key prefixes.
                    Case "voie_des_origines_perso"
                        Select Case definition(1)
                            Case "monde_natal"
                                If definition(2) = "" Then
                                    Me.liste_persos(i).monde = "?"
                                Else
                                    Me.liste_persos(i).monde = definition(2)
                                End If
                            Case "heritage"
                                If definition(2) = "" Then
                                    Me.liste_persos(i).héritage = "?"
                                Else
                                    Me.liste_persos(i).héritage = definition(2)
                                End If
                            Case "appel_espace"
                                If definition(2) = "" Then
                                    Me.liste_persos(i).appel_espace = "?"
                                Else
                                    Me.liste_persos(i).appel_espace = definition(2)
                                End If
                            Case "epreuves"
                                If definition(2) = "" Then
                                    Me.liste_persos(i).épreuve = "?"
                                Else
                                    Me.liste_persos(i).épreuve = definition(2)
                                End If
                            Case "motivations"
                                If definition(2) = "" Then
                                    Me.liste_persos(i).motivation = "?"
                                Else
                                    Me.liste_persos(i).motivation = definition(2)
                                End If
                        End Select
                End Select
            Loop
            ' Closing here frees file number 1 for the next file.
            FileClose(1)
        Next
        Return 0
    End Function
    ''' <summary>
    ''' Adds the group box to the form, then fills liste_des_labels_voie_origine from the five
    ''' W40KCG lists and creates one label per key. Each label's row comes from the key's prefix and
    ''' its column from the key's number. This must run before any redraw or hover, because both
    ''' find cells through these labels' names.
    ''' </summary>
    Function initialise_voie_origines()
        'on dessine la dedans
        Me.Controls.Add(groupbox_voie_origines)
        groupbox_voie_origines.Location = New System.Drawing.Point(49, 15)
        groupbox_voie_origines.Name = "GroupBox_voie_origines"
        groupbox_voie_origines.Size = New System.Drawing.Size(987, 480)
        groupbox_voie_origines.TabIndex = 19
        groupbox_voie_origines.TabStop = False
        groupbox_voie_origines.Text = "Voie des Origines"

        'pour la voie des origines, on va prendre toutes les données 
        'pour créer nos label
        For i As Integer = 0 To W40KCG.liste_mondes_roguetrader.Count - 1
            ' For mondes the whole index is a single column number. Several mondes with the same
            ' index share one cell, with their names joined by "/".
            If liste_des_labels_voie_origine.ContainsKey("monde-origine;" & CStr(W40KCG.liste_mondes_roguetrader(i).index)) Then
                liste_des_labels_voie_origine("monde-origine;" & W40KCG.liste_mondes_roguetrader(i).index) &= "/" & W40KCG.liste_mondes_roguetrader(i).nom
            Else
                liste_des_labels_voie_origine.Add("monde-origine;" & W40KCG.liste_mondes_roguetrader(i).index, W40KCG.liste_mondes_roguetrader(i).nom)
            End If
        Next

        For i As Integer = 0 To W40KCG.liste_héritages_roguetrader.Count - 1
            ' For the other four lists an index can name several columns separated by ";", and the
            ' entry appears in each one. For example, index "2;3" adds its nom to both
            ' "héritage;2" and "héritage;3".
            Dim index_separe As String() = Split(W40KCG.liste_héritages_roguetrader(i).index, ";")
            For k As Integer = 0 To index_separe.Count - 1
                If liste_des_labels_voie_origine.ContainsKey("héritage;" & index_separe(k)) Then
                    liste_des_labels_voie_origine("héritage;" & index_separe(k)) &= "/" & W40KCG.liste_héritages_roguetrader(i).nom
                Else
                    liste_des_labels_voie_origine.Add("héritage;" & index_separe(k), W40KCG.liste_héritages_roguetrader(i).nom)
                End If
            Next
        Next

        ' Same pattern as the héritages, under the "appel_espace;" prefix.
        For i As Integer = 0 To W40KCG.liste_appels_espace_roguetrader.Count - 1
            Dim index_separe As String() = Split(W40KCG.liste_appels_espace_roguetrader(i).index, ";")
            For k As Integer = 0 To index_separe.Count - 1
                If liste_des_labels_voie_origine.ContainsKey("appel_espace;" & index_separe(k)) Then
                    liste_des_labels_voie_origine("appel_espace;" & index_separe(k)) &= "/" & W40KCG.liste_appels_espace_roguetrader(i).nom
                Else
                    liste_des_labels_voie_origine.Add("appel_espace;" & index_separe(k), W40KCG.liste_appels_espace_roguetrader(i).nom)
                End If
            Next
        Next

        ' Same pattern under the "épreuves;" prefix.
        For i As Integer = 0 To W40KCG.liste_épreuves_roguetrader.Count - 1
            Dim index_separe As String() = Split(W40KCG.liste_épreuves_roguetrader(i).index, ";")
            For k As Integer = 0 To index_separe.Count - 1
                If liste_des_labels_voie_origine.ContainsKey("épreuves;" & index_separe(k)) Then
                    liste_des_labels_voie_origine("épreuves;" & index_separe(k)) &= "/" & W40KCG.liste_épreuves_roguetrader(i).nom
                Else
                    liste_des_labels_voie_origine.Add("épreuves;" & index_separe(k), W40KCG.liste_épreuves_roguetrader(i).nom)
                End If
            Next
        Next

        ' Same pattern under the "motivations;" prefix.
        For i As Integer = 0 To W40KCG.liste_motivations_roguetrader.Count - 1
            Dim index_separe As String() = Split(W40KCG.liste_motivations_roguetrader(i).index, ";")
            For k As Integer = 0 To index_separe.Count - 1
                If liste_des_labels_voie_origine.ContainsKey("motivations;" & index_separe(k)) Then
                    liste_des_labels_voie_origine("motivations;" & index_separe(k)) &= "/" & W40KCG.liste_motivations_roguetrader(i).nom
                Else
                    liste_des_labels_voie_origine.Add("motivations;" & index_separe(k), W40KCG.liste_motivations_roguetrader(i).nom)
                End If
            Next
        Next

        'on va placer en fonction de l'index tous nos labels
        For i As Integer = 0 To liste_des_labels_voie_origine.Count - 1
            Dim label As New Label


            ' The label is named after its key. redessine_voie_origines and label_voie_MouseHover
            ' rely on that name to find the cell and to recover its category and column.
            label.Name = liste_des_labels_voie_origine.Keys(i)
            label.Size = New Size(80, 30)
            label.BorderStyle = BorderStyle.FixedSingle
            label.TextAlign = ContentAlignment.MiddleCenter
            ' Under Mono, AutoSize with GDI text rendering leaves the border out of the height, and
            ' the text no longer fits to be drawn.
            label.UseCompatibleTextRendering = True
            ' With AutoSize on, this caps the width at 80 so long text wraps instead of widening
            ' the label, and caps the height at 300.
            label.MaximumSize = New Size(label.Width, label.Height * 10)
            label.AutoSize = True
            label.BackColor = Color.Transparent
            ' Column c sits at x = 90*(c-1) + 20 + x_départ, so with x_départ at 300, column 1 is
            ' at 320 and column 3 at 500. Each prefix has its own row y: 15, 90, 165, 240 or 315.
            ' CInt throws if the part after ";" is not numeric.
            If liste_des_labels_voie_origine.Keys(i).StartsWith("monde-origine;") Then
                Dim index_separe As String() = Split(liste_des_labels_voie_origine.Keys(i), ";")
                label.Location = New Point(90 * (CInt(index_separe(1)) - 1) + 20 + x_départ, 15)
                ' Joined names read as alternatives: "a/b" becomes "A Ou B" after proper-casing.
                label.Text = StrConv(Replace(liste_des_labels_voie_origine.Values(i), "/", " ou "), vbProperCase)
                ' Shrinks the font by 0.1 point at a time until the wrapped text's preferred
                ' height is at most 30 pixels.
                While label.PreferredHeight > 30
                    label.Font = New Font(label.Font.FontFamily, label.Font.Size - 0.1)
                End While
                ' Pins the label at the size it has reached, so AutoSize can no longer change it.
                label.MaximumSize = New Size(label.Width, label.Height)
                label.MinimumSize = New Size(label.Width, label.Height)
            ElseIf liste_des_labels_voie_origine.Keys(i).StartsWith("héritage;") Then
                Dim index_separe As String() = Split(liste_des_labels_voie_origine.Keys(i), ";")
                ' Héritage cells use the same column formula, on row y 90.
                label.Location = New Point(90 * (CInt(index_separe(1)) - 1) + 20 + x_départ, 90)
                label.Text = StrConv(Replace(liste_des_labels_voie_origine.Values(i), "/", " ou "), vbProperCase)
                While label.PreferredHeight > 30
                    label.Font = New Font(label.Font.FontFamily, label.Font.Size - 0.1)
                End While
                label.MaximumSize = New Size(label.Width, label.Height)
                label.MinimumSize = New Size(label.Width, label.Height)
            ElseIf liste_des_labels_voie_origine.Keys(i).StartsWith("appel_espace;") Then
                Dim index_separe As String() = Split(liste_des_labels_voie_origine.Keys(i), ";")
                ' Appel_espace cells go on row y 165.
                label.Location = New Point(90 * (CInt(index_separe(1)) - 1) + 20 + x_départ, 165)
                label.Text = StrConv(Replace(liste_des_labels_voie_origine.Values(i), "/", " ou "), vbProperCase)
                While label.PreferredHeight > 30
                    label.Font = New Font(label.Font.FontFamily, label.Font.Size - 0.1)
                End While
                label.MaximumSize = New Size(label.Width, label.Height)
                label.MinimumSize = New Size(label.Width, label.Height)
            ElseIf liste_des_labels_voie_origine.Keys(i).StartsWith("épreuves;") Then
                Dim index_separe As String() = Split(liste_des_labels_voie_origine.Keys(i), ";")
                ' Épreuves cells go on row y 240.
                label.Location = New Point(90 * (CInt(index_separe(1)) - 1) + 20 + x_départ, 240)
                label.Text = StrConv(Replace(liste_des_labels_voie_origine.Values(i), "/", " ou "), vbProperCase)
                While label.PreferredHeight > 30
                    label.Font = New Font(label.Font.FontFamily, label.Font.Size - 0.1)
                End While
                label.MaximumSize = New Size(label.Width, label.Height)
                label.MinimumSize = New Size(label.Width, label.Height)
            ElseIf liste_des_labels_voie_origine.Keys(i).StartsWith("motivations;") Then
                Dim index_separe As String() = Split(liste_des_labels_voie_origine.Keys(i), ";")
                ' Motivations cells go on row y 315.
                label.Location = New Point(90 * (CInt(index_separe(1)) - 1) + 20 + x_départ, 315)
                label.Text = StrConv(Replace(liste_des_labels_voie_origine.Values(i), "/", " ou "), vbProperCase)
                While label.PreferredHeight > 30
                    label.Font = New Font(label.Font.FontFamily, label.Font.Size - 0.1)
                End While
                label.MaximumSize = New Size(label.Width, label.Height)
                label.MinimumSize = New Size(label.Width, label.Height)
            End If
            ' The label joins the group box under its key name, and keys in a SortedList are
            ' unique.
            groupbox_voie_origines.Controls.Add(label)
            ' Every cell gets the hover handler, but the handler shows text only while the cell is
            ' coloured.
            AddHandler label.MouseHover, AddressOf Me.label_voie_MouseHover
        Next
        Return 0
    End Function
    ''' <summary>
    ''' Records the checkbox state for index, then repaints the whole grid from scratch: every cell
    ''' goes back to Transparent, then turns IndianRed for each step used by any ticked character.
    ''' Recomputing from scratch, rather than uncolouring one character's cells, keeps a cell red
    ''' while another ticked character still uses it. Returns 0.
    ''' </summary>
    Function redessine_voie_origines(index As Integer, checked As Boolean)
        'on met à jour le Boolean
        For i As Integer = 0 To Me.liste_des_labels_voie_origine.Count - 1
            ' Controls(key) finds the label by the Name that initialise_voie_origines gave it.
            DirectCast(groupbox_voie_origines.Controls(liste_des_labels_voie_origine.Keys(i)), Label).BackColor = Color.Transparent
        Next
        ' Updates the entry for this character before the scan below reads it, so the change
        ' itself is reflected in the new colouring.
        Me.dico_persos_gardés(index) = checked
        'on parcourt tous les persos à garder
        For i = 0 To dico_persos_gardés.Count - 1
            If dico_persos_gardés.Values(i).Equals(True) Then
                Dim perso As Integer = Me.dico_persos_gardés.Keys(i)
                ' A field equal to "?" means no choice for that step, and it colours nothing.
                If Not liste_persos(perso).monde.Equals("?") Then
                    ' Looks up the character's stored monde by nom in the W40KCG list. That
                    ' entry's index, split on ";", gives the columns to colour.
                    Dim cases_a_colorier As String() = Split(Récupère_élément_par_param(W40KCG.liste_mondes_roguetrader, Me.liste_persos(perso).monde, "nom").index, ";")
                    For k As Integer = 0 To cases_a_colorier.Count - 1
                        Dim m As Integer = 0
                        ' Linear search for the key's position in the sorted list. Keys(m) then
                        ' yields the same key string, which is used to reach the label.
                        For m = 0 To Me.liste_des_labels_voie_origine.Count - 1
                            If Me.liste_des_labels_voie_origine.Keys(m).Equals("monde-origine;" & cases_a_colorier(k)) Then
                                Exit For
                            End If
                        Next
                        'on colorie donc le monde-origine
                        DirectCast(Me.groupbox_voie_origines.Controls(Me.liste_des_labels_voie_origine.Keys(m)), Label).BackColor = Color.IndianRed
                    Next
                End If

                'pour refaire le tableau d'héritage
                If Not liste_persos(perso).héritage.Equals("?") Then
                    ' Example: a héritage whose index is "1;4" colours cells "héritage;1" and
                    ' "héritage;4".
                    Dim cases_a_colorier As String() = Split(Récupère_élément_par_param(W40KCG.liste_héritages_roguetrader, Me.liste_persos(perso).héritage, "nom").index, ";")
                    For k As Integer = 0 To cases_a_colorier.Count - 1
                        Dim m As Integer = 0
                        For m = 0 To Me.liste_des_labels_voie_origine.Count - 1
                            If Me.liste_des_labels_voie_origine.Keys(m).Equals("héritage;" & cases_a_colorier(k)) Then
                                Exit For
                            End If
                        Next
                        DirectCast(Me.groupbox_voie_origines.Controls(Me.liste_des_labels_voie_origine.Keys(m)), Label).BackColor = Color.IndianRed
                    Next
                End If
                'pour refaire l'appel_de_l'espace
                If Not liste_persos(perso).appel_espace.Equals("?") Then
                    ' Same steps for the character's appel_espace.
                    Dim cases_a_colorier As String() = Split(Récupère_élément_par_param(W40KCG.liste_appels_espace_roguetrader, Me.liste_persos(perso).appel_espace, "nom").index, ";")
                    For k As Integer = 0 To cases_a_colorier.Count - 1
                        Dim m As Integer = 0
                        For m = 0 To Me.liste_des_labels_voie_origine.Count - 1
                            If Me.liste_des_labels_voie_origine.Keys(m).Equals("appel_espace;" & cases_a_colorier(k)) Then
                                Exit For
                            End If
                        Next
                        DirectCast(Me.groupbox_voie_origines.Controls(Me.liste_des_labels_voie_origine.Keys(m)), Label).BackColor = Color.IndianRed
                    Next
                End If
                'pour refaire les épreuves
                If Not liste_persos(perso).épreuve.Equals("?") Then
                    ' Same steps for the character's épreuve.
                    Dim cases_a_colorier As String() = Split(Récupère_élément_par_param(W40KCG.liste_épreuves_roguetrader, Me.liste_persos(perso).épreuve, "nom").index, ";")
                    For k As Integer = 0 To cases_a_colorier.Count - 1
                        Dim m As Integer = 0
                        For m = 0 To Me.liste_des_labels_voie_origine.Count - 1
                            If Me.liste_des_labels_voie_origine.Keys(m).Equals("épreuves;" & cases_a_colorier(k)) Then
                                Exit For
                            End If
                        Next
                        DirectCast(Me.groupbox_voie_origines.Controls(Me.liste_des_labels_voie_origine.Keys(m)), Label).BackColor = Color.IndianRed
                    Next
                End If
                'pour refaire les motivations
                If Not liste_persos(perso).motivation.Equals("?") Then
                    ' Same steps for the character's motivation.
                    Dim cases_a_colorier As String() = Split(Récupère_élément_par_param(W40KCG.liste_motivations_roguetrader, Me.liste_persos(perso).motivation, "nom").index, ";")
                    For k As Integer = 0 To cases_a_colorier.Count - 1
                        Dim m As Integer = 0
                        For m = 0 To Me.liste_des_labels_voie_origine.Count - 1
                            If Me.liste_des_labels_voie_origine.Keys(m).Equals("motivations;" & cases_a_colorier(k)) Then
                                Exit For
                            End If
                        Next
                        DirectCast(Me.groupbox_voie_origines.Controls(Me.liste_des_labels_voie_origine.Keys(m)), Label).BackColor = Color.IndianRed
                    Next
                End If
            End If
        Next
        Return 0
    End Function
    ''' <summary>
    ''' Runs on every tick or untick of the run-time checkboxes. "checkbox_3" leaves "3", which is
    ''' converted implicitly to 3. Name and Checked are read late-bound on the Object sender.
    ''' </summary>
    Private Sub Checkbox_CheckStateChanged(sender As Object, e As EventArgs) Handles checkbox.CheckStateChanged
        Dim index_form As Integer = Replace(sender.name, "checkbox_", "")
        redessine_voie_origines(index_form, sender.Checked)
    End Sub
    ''' <summary>
    ''' Builds a summary for the hovered cell: each entry of that category whose index includes the
    ''' cell's column, followed by the ticked characters who chose it. The summary then appears in
    ''' the shared tooltip.
    ''' </summary>
    Private Sub label_voie_MouseHover(sender As Object, e As EventArgs) Handles label_voie.MouseHover
        'pour les réincarnations (monde)
        If Not CType(sender.backcolor, Color) = Color.Transparent Then
            Dim texte_recapitulatif As String = ""
            ' A name such as "héritage;2" splits into the category "héritage" and the column "2".
            Dim cases As String() = Split(sender.name, ";")
            Select Case cases(0)
                Case "monde-origine"
                    'on recherche tous les mondes qui ont cet index_voie_origine et 
                    'l'index est contenu dans la case sender.name
                    For i As Integer = 0 To W40KCG.liste_mondes_roguetrader.Count - 1
                        Dim cases_monde As String() = Split(W40KCG.liste_mondes_roguetrader(i).index, ";")
                        For k As Integer = 0 To cases_monde.Count - 1
                            ' Columns are compared as integers, so "02" matches "2".
                            If CInt(cases_monde(k)).Equals(CInt(cases(1))) Then
                                texte_recapitulatif = texte_recapitulatif & StrConv(W40KCG.liste_mondes_roguetrader(i).nom, vbProperCase) & vbNewLine
                                ' Under each entry, adds every ticked character whose stored monde
                                ' equals that entry's nom exactly (case-sensitive), as
                                ' proper-cased "nom, carrière".
                                For j As Integer = 0 To Me.dico_persos_gardés.Count - 1
                                    'on vérifie que le perso est gardé et a bien cette réincarnation
                                    If Me.dico_persos_gardés.Values(j).Equals(True) _
                                    AndAlso Me.liste_persos(Me.dico_persos_gardés.Keys(j)).monde.Equals(W40KCG.liste_mondes_roguetrader(i).nom) Then
                                        texte_recapitulatif = texte_recapitulatif & StrConv(Me.liste_persos(Me.dico_persos_gardés.Keys(j)).nom & ", " & liste_persos(Me.dico_persos_gardés.Keys(j)).carrière, vbProperCase) & vbNewLine
                                    End If
                                Next
                                ' A blank line separates the entries that share this cell.
                                texte_recapitulatif = texte_recapitulatif & vbNewLine
                            End If
                        Next
                    Next
                ' Same search over héritages, matching on the character's héritage field.
                Case "héritage"
                    For i As Integer = 0 To W40KCG.liste_héritages_roguetrader.Count - 1
                        Dim cases_héritage As String() = Split(W40KCG.liste_héritages_roguetrader(i).index, ";")
                        For k As Integer = 0 To cases_héritage.Count - 1
                            If CInt(cases_héritage(k)).Equals(CInt(cases(1))) Then
                                texte_recapitulatif = texte_recapitulatif & StrConv(W40KCG.liste_héritages_roguetrader(i).nom, vbProperCase) & vbNewLine
                                For j As Integer = 0 To Me.dico_persos_gardés.Count - 1
                                    'on vérifie que le perso est gardé et a bien cet héritage
                                    If Me.dico_persos_gardés.Values(j).Equals(True) _
                                    AndAlso Me.liste_persos(Me.dico_persos_gardés.Keys(j)).héritage.Equals(W40KCG.liste_héritages_roguetrader(i).nom) Then
                                        texte_recapitulatif = texte_recapitulatif & StrConv(Me.liste_persos(Me.dico_persos_gardés.Keys(j)).nom & ", " & liste_persos(Me.dico_persos_gardés.Keys(j)).carrière, vbProperCase) & vbNewLine
                                    End If
                                Next
                                texte_recapitulatif = texte_recapitulatif & vbNewLine
                            End If
                        Next
                    Next
                ' Same search over appels_espace, matching on appel_espace.
                Case "appel_espace"
                    For i As Integer = 0 To W40KCG.liste_appels_espace_roguetrader.Count - 1
                        Dim cases_appels_espace As String() = Split(W40KCG.liste_appels_espace_roguetrader(i).index, ";")
                        For k As Integer = 0 To cases_appels_espace.Count - 1
                            If CInt(cases_appels_espace(k)).Equals(CInt(cases(1))) Then
                                texte_recapitulatif = texte_recapitulatif & StrConv(W40KCG.liste_appels_espace_roguetrader(i).nom, vbProperCase) & vbNewLine
                                For j As Integer = 0 To Me.dico_persos_gardés.Count - 1
                                    'on vérifie que le perso est gardé et a bien cet appel de l'espace
                                    If Me.dico_persos_gardés.Values(j).Equals(True) _
                                    AndAlso Me.liste_persos(Me.dico_persos_gardés.Keys(j)).appel_espace.Equals(W40KCG.liste_appels_espace_roguetrader(i).nom) Then
                                        texte_recapitulatif = texte_recapitulatif & StrConv(Me.liste_persos(Me.dico_persos_gardés.Keys(j)).nom & ", " & liste_persos(Me.dico_persos_gardés.Keys(j)).carrière, vbProperCase) & vbNewLine
                                    End If
                                Next
                                texte_recapitulatif = texte_recapitulatif & vbNewLine
                            End If
                        Next
                    Next
                ' Same search over épreuves, matching on épreuve.
                Case "épreuves"
                    For i As Integer = 0 To W40KCG.liste_épreuves_roguetrader.Count - 1
                        Dim cases_épreuves As String() = Split(W40KCG.liste_épreuves_roguetrader(i).index, ";")
                        For k As Integer = 0 To cases_épreuves.Count - 1
                            If CInt(cases_épreuves(k)).Equals(CInt(cases(1))) Then
                                texte_recapitulatif = texte_recapitulatif & StrConv(W40KCG.liste_épreuves_roguetrader(i).nom, vbProperCase) & vbNewLine
                                For j As Integer = 0 To Me.dico_persos_gardés.Count - 1
                                    'on vérifie que le perso est gardé et a bien cette épreuve
                                    If Me.dico_persos_gardés.Values(j).Equals(True) _
                                    AndAlso Me.liste_persos(Me.dico_persos_gardés.Keys(j)).épreuve.Equals(W40KCG.liste_épreuves_roguetrader(i).nom) Then
                                        texte_recapitulatif = texte_recapitulatif & StrConv(Me.liste_persos(Me.dico_persos_gardés.Keys(j)).nom & ", " & liste_persos(Me.dico_persos_gardés.Keys(j)).carrière, vbProperCase) & vbNewLine
                                    End If
                                Next
                                texte_recapitulatif = texte_recapitulatif & vbNewLine
                            End If
                        Next
                    Next
                ' Same search over motivations, matching on motivation.
                Case "motivations"
                    For i As Integer = 0 To W40KCG.liste_motivations_roguetrader.Count - 1
                        Dim cases_motivations As String() = Split(W40KCG.liste_motivations_roguetrader(i).index, ";")
                        For k As Integer = 0 To cases_motivations.Count - 1
                            If CInt(cases_motivations(k)).Equals(CInt(cases(1))) Then
                                texte_recapitulatif = texte_recapitulatif & StrConv(W40KCG.liste_motivations_roguetrader(i).nom, vbProperCase) & vbNewLine
                                For j As Integer = 0 To Me.dico_persos_gardés.Count - 1
                                    'on vérifie que le perso est gardé et a bien cette motivation
                                    If Me.dico_persos_gardés.Values(j).Equals(True) _
                                    AndAlso Me.liste_persos(Me.dico_persos_gardés.Keys(j)).motivation.Equals(W40KCG.liste_motivations_roguetrader(i).nom) Then
                                        texte_recapitulatif = texte_recapitulatif & StrConv(Me.liste_persos(Me.dico_persos_gardés.Keys(j)).nom & ", " & liste_persos(Me.dico_persos_gardés.Keys(j)).carrière, vbProperCase) & vbNewLine
                                    End If
                                Next
                                texte_recapitulatif = texte_recapitulatif & vbNewLine
                            End If
                        Next
                    Next

                ' Grid labels always carry one of the five prefixes. For any other first part this
                ' shows it in a message box, and the tooltip is then shown with empty text.
                Case Else
                    MsgBox(cases(0))
            End Select
            ' Shows the summary 30 pixels right of and below the label's top-left corner for 4000
            ' ms.
            tooltip_voie.Show(texte_recapitulatif, sender, 30, 30, 4000)
        End If

    End Sub
    ''' <summary>
    ''' Disposes the form and its child controls as it closes, including the labels and checkboxes
    ''' created in code.
    ''' </summary>
    Private Sub me_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
End Class
