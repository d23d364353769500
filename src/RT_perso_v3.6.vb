Option Compare Text

Partial Public Class RT_perso_v3
    Inherits System.Windows.Forms.Form

#Region "Initialisation"
    Public Sub New()
        ' Le perso existe avant les contrôles : leurs TextChanged l'alimentent dès InitializeComponent
        perso_rt = New Personnage_roguetrader
        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        ' The game choice in the main window stays disabled while this sheet is open.
        W40KCG.ChoixDuJeuToolStripMenuItem.Enabled = False
        ' The height is capped at 920 pixels and at 50 below the main window's hauteur_max,
        ' whichever is smaller.
        Me.Height = Math.Min(W40KCG.hauteur_max - 50, 920)
        Me.Location = New Point(0, 0)

        ' Any exception during setup is reduced to one message box, and the constructor still
        ' returns a usable form.
        Try
            ComboBox_type_nom.Items.Clear()
            For Each n As types_nom_roguetrader In W40KCG.liste_types_nom_roguetrader
                ' Several name-table entries share a type. The Contains check on the same
                ' capitalised text adds each type once.
                If ComboBox_type_nom.Items.Contains(majuscule(n.type_nom, False)) = False Then ComboBox_type_nom.Items.Add(majuscule(n.type_nom, False))
            Next
            For Each seuil As seuils_xp In W40KCG.liste_seuils_xp_v3
                ' promo_max ends as the highest rank found in the xp thresholds.
                ' Verif_passage_niveau uses it as the promotion ceiling.
                promo_max = Math.Max(promo_max, seuil.rang)
            Next
            ' Initialisation des compétences, talents et traits à partir des listes du jeu
            Compléter_listes()
            ' These lists start empty for a new character. Charger_perso recreates them only when
            ' a loaded file lacks them.
            perso_rt.Améliorations = New List(Of Améliorations_personnage)
            perso_rt.Capacité_spéciale = New List(Of String)
        Catch ex As Exception
            MsgBox("Erreur dans l'initialisation du personnage !")
        End Try
    End Sub

    ''' <summary>
    ''' Complète les compétences, talents et traits du perso avec tous ceux du jeu : une entrée déjà
    ''' présente (perso chargé) est gardée telle quelle, les autres sont copiées de la liste du jeu.
    ''' </summary>
    Private Sub Compléter_listes()
        ' Each list is rebuilt by Liste_complète, so any entry added to the game lists is also
        ' present on characters saved earlier.
        perso_rt.competences = Liste_complète(W40KCG.liste_compétences_roguetrader, perso_rt.competences)
        perso_rt.talents = Liste_complète(W40KCG.liste_talents_roguetrader, perso_rt.talents)
        perso_rt.traits = Liste_complète(W40KCG.liste_traits_roguetrader, perso_rt.traits)
    End Sub

    ''' <summary>
    ''' liste_jeu is an untyped IEnumerable, so each élément is Object and .nom and GetType are
    ''' resolved at run time.
    ''' </summary>
    Private Function Liste_complète(Of T As New)(ByVal liste_jeu As IEnumerable, ByVal liste_perso As List(Of T)) As List(Of T)
        Dim liste As New List(Of T)
        ' A Nothing list starts empty, which is the new-character case.
        If liste_perso IsNot Nothing Then liste.AddRange(liste_perso)
        For Each élément In liste_jeu
            ' An entry whose name the character already has is kept as loaded, with its own ranks.
            If Récupère_élément_par_param(liste, élément.nom, "nom") IsNot Nothing Then Continue For
            Dim copie As New T
            For Each prop As Reflection.PropertyInfo In élément.GetType.GetProperties
                ' Every public property read from the game entry is set on the new T, so the game
                ' entries must be of type T. The copy is shallow: reference-typed values are
                ' shared with the game list.
                prop.SetValue(copie, prop.GetValue(élément, Nothing), Nothing)
            Next
            ' New entries follow the character's existing ones, in game-list order.
            liste.Add(copie)
        Next
        Return liste
    End Function

    Private Sub Charger_perso(ByVal fichier As String)
        ' Compléter_listes runs after reading, so the loaded lists are topped up with entries the
        ' file did not contain.
        perso_rt = Lire_perso(fichier)
        Compléter_listes()
        ' Files without these lists get empty ones, so later Add calls have a list to work on.
        If perso_rt.Améliorations Is Nothing Then perso_rt.Améliorations = New List(Of Améliorations_personnage)
        If perso_rt.Capacité_spéciale Is Nothing Then perso_rt.Capacité_spéciale = New List(Of String)
        ' Le réaffichage ne remplit pas la liste d'une étape déjà choisie : le choix enregistré y est mis
        For Each étape In {New With {.combo = ComboBox_carrières, .nom = perso_rt.Carrière}, New With {.combo = ComboBox_mondes_natals, .nom = perso_rt.monde_natal},
                           New With {.combo = ComboBox_héritages, .nom = perso_rt.héritage}, New With {.combo = ComboBox_appels_espace, .nom = perso_rt.Appel_espace},
                           New With {.combo = ComboBox_épreuves, .nom = perso_rt.épreuve}, New With {.combo = ComboBox_motivations, .nom = perso_rt.motivation}}
            ' "-" marks a step not chosen yet. Any other name is added in the same majuscule form
            ' the combos display.
            If Not étape.nom.Equals("-") Then étape.combo.Items.Add(majuscule(étape.nom, False))
        Next
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub
#End Region

#Region "Identité et caractéristiques"
    Private Sub Jet_carac_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles texte_cc.TextChanged, texte_ct.TextChanged, texte_f.TextChanged, texte_e.TextChanged, texte_ag.TextChanged, texte_int.TextChanged, texte_per.TextChanged, texte_fm.TextChanged, texte_soc.TextChanged
        ' Text changes raised before the form exists are ignored.
        If Me.Created = True Then
            ' An empty box is ignored, which leaves the previous roll stored.
            If sender.text.equals("") = False Then
                sender.forecolor = Color.Black
                If IsNumeric(sender.text) = False Then
                    ' Setting the text raises TextChanged again with "0". That numeric value ends
                    ' the nested call, and this call then continues with "0".
                    sender.text = "0"
                End If
                Select Case sender.name
                    Case "texte_cc" : perso_rt.jet_cc = sender.text
                    Case "texte_ct" : perso_rt.jet_ct = sender.text
                    Case "texte_f" : perso_rt.jet_f = sender.text
                    Case "texte_e" : perso_rt.jet_e = sender.text
                    Case "texte_ag" : perso_rt.jet_ag = sender.text
                    Case "texte_int" : perso_rt.jet_int = sender.text
                    Case "texte_per" : perso_rt.jet_per = sender.text
                    Case "texte_fm" : perso_rt.jet_fm = sender.text
                    Case "texte_soc" : perso_rt.jet_soc = sender.text
                End Select
                ' 2d10 can only give 2 to 20, so 1 or 21 is shown in red. The value is still
                ' stored.
                If CInt(sender.text) < 2 Or CInt(sender.text) > 20 Then
                    sender.forecolor = Color.Red
                End If
                Traitement_de_réaffichage_et_de_recalcul()
            End If
        End If
    End Sub

    Private Sub Caracs_aleat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles caracs_aleat.Click
        ' Chaque caractéristique : 2d10
        perso_rt.jet_cc = aleat(10, "") + aleat(10, "")
        perso_rt.jet_ct = aleat(10, "") + aleat(10, "")
        perso_rt.jet_f = aleat(10, "") + aleat(10, "")
        perso_rt.jet_e = aleat(10, "") + aleat(10, "")
        perso_rt.jet_ag = aleat(10, "") + aleat(10, "")
        perso_rt.jet_int = aleat(10, "") + aleat(10, "")
        perso_rt.jet_per = aleat(10, "") + aleat(10, "")
        perso_rt.jet_fm = aleat(10, "") + aleat(10, "")
        perso_rt.jet_soc = aleat(10, "") + aleat(10, "")
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub ComboBox_type_nom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_type_nom.SelectedIndexChanged
        If ComboBox_type_nom.SelectedItem IsNot Nothing Then
            ' The type is stored in its displayed, capitalised form.
            perso_rt.type_nom = ComboBox_type_nom.SelectedItem
        End If
    End Sub

    Private Sub ComboBox_genre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_genre.SelectedIndexChanged
        If ComboBox_genre.SelectedItem IsNot Nothing Then
            perso_rt.sexe = ComboBox_genre.SelectedItem
        End If
    End Sub

    Private Sub Bouton_nom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_nom.Click
        If ComboBox_type_nom.SelectedItem Is Nothing Then
            ' aleat's result minus one is used as a zero-based index into the combo items.
            ComboBox_type_nom.SelectedIndex = aleat(ComboBox_type_nom.Items.Count, "") - 1
        End If
        If ComboBox_genre.SelectedItem Is Nothing Then
            ComboBox_genre.SelectedIndex = aleat(ComboBox_genre.Items.Count, "") - 1
        End If
        Dim de = aleat(100, "")
        For Each ttn As types_nom_roguetrader In W40KCG.liste_types_nom_roguetrader
            ' The d100 roll must fall within an entry's inclusive seuil_min and seuil_max, for
            ' example 42 in 40–45, for the lowercased type and gender.
            If ttn.type_nom.Equals(StrConv(ComboBox_type_nom.SelectedItem, vbLowerCase)) And ttn.genre.Equals(StrConv(ComboBox_genre.SelectedItem, vbLowerCase)) And ttn.seuil_min <= de And ttn.seuil_max >= de Then
                TextBox_nom.Text = StrConv(ttn.nom, vbProperCase)
                ' "00" pads single digits, so a roll of 7 shows "(07)".
                Label_nom.Text = "(" & Format(de, "00") & ")"
                ' The first entry whose range covers the roll is used.
                Exit For
            End If
        Next
    End Sub

    Private Sub TextBox_nom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_nom.TextChanged
        ' The name is stored directly, without a recalculation.
        perso_rt.nom = TextBox_nom.Text
    End Sub

    Private Sub Bouton_age_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_age.Click
        ' Aucune table d'âge pour ce jeu : 15 + 2d10 ans
        perso_rt.age = 15 + aleat(10, "") + aleat(10, "")
        ' The age is drawn into perso_rt, and the refresh is what puts it into the text box.
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub TextBox_age_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_age.TextChanged
        ' Non-numeric text is ignored, which keeps the last valid age.
        If IsNumeric(TextBox_age.Text) Then
            perso_rt.age = TextBox_age.Text
        End If
    End Sub

    Private Sub TextBox_physique_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_peau.TextChanged, TextBox_cheveux.TextChanged, TextBox_yeux.TextChanged, TextBox_taille.TextChanged, TextBox_poids.TextChanged
        Select Case sender.name
            Case "TextBox_peau" : perso_rt.peau = sender.text
            Case "TextBox_cheveux" : perso_rt.cheveux = sender.text
            Case "TextBox_yeux" : perso_rt.yeux = sender.text
            ' The height box feeds score_taille.
            Case "TextBox_taille" : perso_rt.score_taille = sender.text
            Case "TextBox_poids" : perso_rt.poids = sender.text
        End Select
    End Sub

    Private Sub Bouton_sauvegarder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bouton_sauvegarder.Click
        Sauvegarder_perso(perso_rt)
    End Sub
#End Region

End Class
