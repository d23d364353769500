Option Compare Text

Partial Public Class DW_perso
    Inherits System.Windows.Forms.Form

#Region "Identité"

    Private Sub TextBox_nom_TextChanged(sender As Object, e As EventArgs) Handles TextBox_nom.TextChanged
        perso_dw.nom = TextBox_nom.Text
    End Sub

    Private Sub TextBox_age_TextChanged(sender As Object, e As EventArgs) Handles TextBox_age.TextChanged
        ' Non-numeric text leaves the previous age in place.
        If IsNumeric(TextBox_age.Text) Then perso_dw.age = TextBox_age.Text
    End Sub

    Private Sub TextBox_peau_TextChanged(sender As Object, e As EventArgs) Handles TextBox_peau.TextChanged
        perso_dw.peau = TextBox_peau.Text
    End Sub

    Private Sub TextBox_cheveux_TextChanged(sender As Object, e As EventArgs) Handles TextBox_cheveux.TextChanged
        perso_dw.cheveux = TextBox_cheveux.Text
    End Sub

    Private Sub TextBox_yeux_TextChanged(sender As Object, e As EventArgs) Handles TextBox_yeux.TextChanged
        perso_dw.yeux = TextBox_yeux.Text
    End Sub

    Private Sub TextBox_score_taille_TextChanged(sender As Object, e As EventArgs) Handles TextBox_score_taille.TextChanged
        perso_dw.score_taille = TextBox_score_taille.Text
    End Sub

    Private Sub TextBox_poids_TextChanged(sender As Object, e As EventArgs) Handles TextBox_poids.TextChanged
        perso_dw.poids = TextBox_poids.Text
    End Sub

    ''' <summary>
    ''' The points are taken only when the box loses focus, and only if the text is numeric.
    ''' </summary>
    Private Sub TextBox_points_destin_Validated(sender As Object, e As EventArgs) Handles TextBox_points_destin.Validated
        If IsNumeric(TextBox_points_destin.Text) Then perso_dw.points_destin = TextBox_points_destin.Text
    End Sub

    Private Sub TextBox_renom_TextChanged(sender As Object, e As EventArgs) Handles TextBox_renom.TextChanged
        ' Renown triggers a recalculation, but only once the form exists and the text is numeric.
        If Me.Created And IsNumeric(TextBox_renom.Text) Then
            perso_dw.renom = TextBox_renom.Text
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    ''' <summary>
    ''' Tire un nom parmi les types de noms, ceux du chapitre seulement si la case est cochée et
    ''' que le chapitre en a.
    ''' </summary>
    Private Sub Bouton_nom_Click(sender As Object, e As EventArgs) Handles bouton_nom.Click
        Dim noms As New List(Of String)
        For Each type_nom In W40KCG.liste_types_nom_deathwatch
            ' With the box unchecked every name type is kept; with it checked only those whose
            ' chapitre equals the character's chapter are kept.
            If type_nom.chapitre.Equals(perso_dw.chapitre) Or Not CheckBox_respect_limitation_chapitre_nom.Checked Then noms.Add(type_nom.nom)
        Next
        ' When no type matches, for instance because no chapter is chosen yet, every name type is
        ' used.
        If noms.Count = 0 Then
            For Each type_nom In W40KCG.liste_types_nom_deathwatch
                noms.Add(type_nom.nom)
            Next
        End If
        If noms.Count > 0 Then
            ' aleat gives a 1-based number, so n - 1 indexes the list; the label shows the roll on
            ' two digits, 7 becoming "(07)".
            Dim n As Integer = aleat(noms.Count, "")
            Label_nom.Text = "(" & Format(n, "00") & ")"
            perso_dw.nom = noms(n - 1)
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

#End Region

#Region "Chapitre et spécialité"

    ''' <summary>
    ''' Demande de choisir un élément de la liste parmi les id séparés par "/" ; un seul id est
    ''' pris sans question. Renvoie Nothing si aucun ne convient ou si le choix est annulé.
    ''' </summary>
    Private Function Choisir_parmi(liste As Object, ids As String, texte As String) As Object
        ' Choix is a shared dialog. Each entry of liste_choix is "texte;label;id", and the third
        ' field is what gets read back as the id.
        Choix.liste_choix.Clear()
        For Each id As String In Split(ids, "/")
            Dim élément As Object = Récupère_élément_par_param(liste, id, "id")
            If élément IsNot Nothing Then Choix.liste_choix.Add("texte;" & élément.nom & ";" & élément.id)
        Next
        ' If no id resolves, Nothing is returned without showing the dialog.
        If Choix.liste_choix.Count = 0 Then Return Nothing
        ' A single candidate is taken without asking, using the id stored in its entry.
        If Choix.liste_choix.Count = 1 Then Return Récupère_élément_par_param(liste, Split(Choix.liste_choix(0), ";")(2), "id")
        Choix.texte_choix = texte
        ' effet_choisi is preset to "annuler", so closing the dialog without choosing counts as a
        ' cancel.
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Choix.effet_choisi.Equals("annuler") Then Return Nothing
        Return Récupère_élément_par_param(liste, Split(Choix.effet_choisi, ";")(2), "id")
    End Function

    Private Sub ComboBox_chapitre_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_chapitre.SelectedIndexChanged
        ' The validate button stays disabled unless no chapter is set yet and the selected item
        ' resolves to a known chapter.
        bouton_valide_chapitre.Enabled = False
        If ComboBox_chapitre.SelectedItem IsNot Nothing And perso_dw.chapitre.Equals("") Then
            ' Items are shown in proper case, so the text is lowered before the lookup by name.
            Dim chapitre As chapitres_deathwatch = Récupère_élément_par_param(W40KCG.liste_chapitres_deathwatch, StrConv(ComboBox_chapitre.SelectedItem, VbStrConv.Lowercase), "nom")
            If chapitre IsNot Nothing Then
                Affiche_tooltip(ToolTip1, Rendre_texte_lisible(chapitre.effet), Nothing, ComboBox_chapitre)
                bouton_valide_chapitre.Enabled = True
            End If
        End If
    End Sub

    Private Sub Bouton_aleat_chapitre_Click(sender As Object, e As EventArgs) Handles bouton_aleat_chapitre.Click
        ' aleat over the item count gives a 1-based number. Setting SelectedIndex raises
        ' SelectedIndexChanged, which shows the tooltip and enables validation.
        Dim n As Integer = aleat(ComboBox_chapitre.Items.Count, "")
        label_aleat_chapitre.Text = "(" & Format(n, "00") & ")"
        ComboBox_chapitre.SelectedIndex = n - 1
    End Sub

    ''' <summary>
    ''' Applique les effets du chapitre et de l'accessoire de chapitre choisi, note son code de
    ''' conduite et son mode solo, et ajoute les améliorations de chapitre du premier rang.
    ''' </summary>
    Private Sub Bouton_valide_chapitre_Click(sender As Object, e As EventArgs) Handles bouton_valide_chapitre.Click
        ' The tooltip previewing the chapter's effect is removed once the choice is made.
        ToolTip1.SetToolTip(ComboBox_chapitre, Nothing)
        Dim chapitre As chapitres_deathwatch = Récupère_élément_par_param(W40KCG.liste_chapitres_deathwatch, StrConv(ComboBox_chapitre.SelectedItem, VbStrConv.Lowercase), "nom")
        If chapitre IsNot Nothing Then
            Dim effet As String = chapitre.effet
            ' The accessory is chosen among the chapter's "/"-separated ids. Its effect is joined
            ' with "/" so that both are parsed and applied together and undone as one action.
            Dim accessoire As Object = Choisir_parmi(W40KCG.liste_accessoires_de_chapitre_deathwatch, chapitre.accessoires_chapitre, "Choisir l'accessoire de chapitre")
            If accessoire IsNot Nothing Then
                perso_dw.accessoire_chapitre = accessoire.nom
                effet &= "/" & accessoire.effet
            End If
            ' effet_ajouté keeps the parsed effect so it can be both applied and stored under
            ' "choix d'un chapitre". ToolStripButton_annuler_Click matches that key to remove the
            ' effect and clear the chapter fields.
            effet_ajouté = Analyse_effet(effet, perso_dw)
            Ajout_effet(effet_ajouté, perso_dw)
            Actions_annulables("choix d'un chapitre", effet_ajouté, perso_dw.liste_des_actions_annulables)
            Dim code As Object = Récupère_élément_par_param(W40KCG.liste_codes_de_conduite_chapitre_deathwatch, chapitre.code_conduite_chapitre, "id")
            If code IsNot Nothing Then perso_dw.code_conduite_chapitre = code.nom
            perso_dw.mode_solo = chapitre.mode_solo
            ' The chapter name must be set before Ajout_améliorations_promotion, which receives
            ' perso_dw.chapitre as the chapter to look up.
            perso_dw.chapitre = chapitre.nom
            Ajout_améliorations_promotion(perso_dw, 1, "chapitre", perso_dw.chapitre)
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub ComboBox_spécialité_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_spécialité.SelectedIndexChanged
        bouton_valide_spécialité.Enabled = False
        ' Same rule as for chapters: the button is enabled only before a speciality is set and
        ' when the item resolves.
        If ComboBox_spécialité.SelectedItem IsNot Nothing And perso_dw.spécialité.Equals("") Then
            Dim spécialité As base_avec_effet = Récupère_élément_par_param(W40KCG.liste_spécialités_deathwatch, StrConv(ComboBox_spécialité.SelectedItem, VbStrConv.Lowercase), "nom")
            If spécialité IsNot Nothing Then
                Affiche_tooltip(ToolTip1, Rendre_texte_lisible(spécialité.effet), Nothing, ComboBox_spécialité)
                bouton_valide_spécialité.Enabled = True
            End If
        End If
    End Sub

    Private Sub Bouton_aleat_spécialité_Click(sender As Object, e As EventArgs) Handles bouton_aleat_spécialité.Click
        Dim n As Integer = aleat(ComboBox_spécialité.Items.Count, "")
        Label_aleat_spécialité.Text = "(" & Format(n, "00") & ")"
        ComboBox_spécialité.SelectedIndex = n - 1
    End Sub

    Private Sub Bouton_valide_spécialité_Click(sender As Object, e As EventArgs) Handles bouton_valide_spécialité.Click
        ToolTip1.SetToolTip(ComboBox_spécialité, Nothing)
        Dim spécialité As base_avec_effet = Récupère_élément_par_param(W40KCG.liste_spécialités_deathwatch, StrConv(ComboBox_spécialité.SelectedItem, VbStrConv.Lowercase), "nom")
        If spécialité IsNot Nothing Then
            ' The effect is recorded under "choix d'une spécialité", the key that the undo handler
            ' uses to clear the speciality and remove its rank 1 improvements.
            effet_ajouté = Analyse_effet(spécialité.effet, perso_dw)
            Ajout_effet(effet_ajouté, perso_dw)
            Actions_annulables("choix d'une spécialité", effet_ajouté, perso_dw.liste_des_actions_annulables)
            ' The speciality is stored before its rank 1 improvements are added, since they are
            ' looked up through perso_dw.spécialité.
            perso_dw.spécialité = spécialité.nom
            Ajout_améliorations_promotion(perso_dw, 1, "spécialité", perso_dw.spécialité)
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    ''' <summary>
    ''' Un passé prédéfini remplace le texte du passé par sa description ; "Perso" laisse le
    ''' texte saisi, que la zone de texte garde.
    ''' </summary>
    Private Sub ComboBox_passé_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_passé.SelectedIndexChanged
        ' Selecting the value already stored does nothing, so redisplaying the combo box does not
        ' overwrite the text the user typed.
        If ComboBox_passé.SelectedItem Is Nothing OrElse StrConv(ComboBox_passé.SelectedItem, VbStrConv.Lowercase).Equals(perso_dw.passé) Then Exit Sub
        perso_dw.passé = ComboBox_passé.SelectedItem
        Dim passé As base = Récupère_élément_par_param(W40KCG.liste_passés_deathwatch, perso_dw.passé, "nom")
        If passé IsNot Nothing Then TextBox_passé.Text = majuscule(passé.description, False)
    End Sub

    Private Sub TextBox_passé_TextChanged(sender As Object, e As EventArgs) Handles TextBox_passé.TextChanged
        perso_dw.texte_passé = TextBox_passé.Text
    End Sub

    Private Sub ComboBox_code_conduite_personnel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_code_conduite_personnel.SelectedIndexChanged
        If ComboBox_code_conduite_personnel.SelectedItem IsNot Nothing Then perso_dw.code_conduite_personnel = ComboBox_code_conduite_personnel.SelectedItem
    End Sub

    Private Sub Bouton_aleatoire_code_conduite_personnel_Click(sender As Object, e As EventArgs) Handles bouton_aleatoire_code_conduite_personnel.Click
        ' The 1-based aleat result is shifted to a 0-based index.
        ComboBox_code_conduite_personnel.SelectedIndex = aleat(ComboBox_code_conduite_personnel.Items.Count, "") - 1
    End Sub

    Private Sub Bouton_spé_avancée_Click(sender As Object, e As EventArgs) Handles bouton_spé_avancée.Click
        Choix.liste_choix.Clear()
        For Each spé_av In Spécialités_avancées_possibles()
            ' The entry label shows the cost, and the third field carries the id that is read back
            ' after the dialog.
            Choix.liste_choix.Add("texte;" & spé_av.nom & " (" & spé_av.cout & " xps);" & spé_av.id)
        Next
        Choix.texte_choix = "Choisir la spécialité avancée"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim spé_av As spécialités_avancées_deathwatch = Récupère_élément_par_param(W40KCG.liste_spécialités_avancées_deathwatch, Split(Choix.effet_choisi, ";")(2), "id")
            ' The cost is appended as a "cout" entry, so it is part of the effect that is applied
            ' and later undone.
            effet_ajouté = Analyse_effet(spé_av.effet & "/cout;" & spé_av.cout, perso_dw)
            Ajout_effet(effet_ajouté, perso_dw)
            Actions_annulables("choix d'une spécialité avancée", effet_ajouté, perso_dw.liste_des_actions_annulables)
            ' The id, not the name, is stored; Spécialités_avancées_possibles only checks whether
            ' this field is empty.
            perso_dw.spécialité_avancée = spé_av.id
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub Bouton_ajout_fait_d_armes_Click(sender As Object, e As EventArgs) Handles bouton_ajout_fait_d_armes.Click
        Choix.liste_choix.Clear()
        For Each fait In W40KCG.liste_faits_d_armes_deathwatch
            ' Only feats of arms whose condition is met and whose cost fits in xp_total minus
            ' xp_actuel are offered.
            If Verif_respect_condition(fait.condition, perso_dw) And fait.cout <= perso_dw.xp_total - perso_dw.xp_actuel Then Choix.liste_choix.Add("texte;" & fait.nom & " (" & fait.type & ", " & fait.cout & " xps);" & fait.id)
        Next
        Choix.texte_choix = "Choisir le fait d'armes"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim fait As faits_d_armes_deathwatch = Récupère_élément_par_param(W40KCG.liste_faits_d_armes_deathwatch, Split(Choix.effet_choisi, ";")(2), "id")
            effet_ajouté = Analyse_effet(fait.effet & "/cout;" & fait.cout, perso_dw)
            Ajout_effet(effet_ajouté, perso_dw)
            Actions_annulables("choix d'un fait d'armes", effet_ajouté, perso_dw.liste_des_actions_annulables)
            perso_dw.fait_d_armes = fait.id
            ' Undoing this action sets fait_d_armes back to "-".
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub Bouton_ajout_honneur_Click(sender As Object, e As EventArgs) Handles bouton_ajout_honneur.Click
        Choix.liste_choix.Clear()
        For Each honneur In W40KCG.liste_honneurs_deathwatch
            ' Honours already held are not offered again.
            If Not perso_dw.id_honneurs.Contains(honneur.id) Then Choix.liste_choix.Add("texte;" & honneur.nom & ";" & honneur.id)
        Next
        Choix.texte_choix = "Choisir l'honneur à ajouter"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim honneur As base_avec_effet = Récupère_élément_par_param(W40KCG.liste_honneurs_deathwatch, Split(Choix.effet_choisi, ";")(2), "id")
            effet_ajouté = Analyse_effet(honneur.effet, perso_dw)
            Ajout_effet(effet_ajouté, perso_dw)
            ' Adding an honour is not put in the undo list; it is taken back with
            ' Bouton_retirer_honneur_Click.
            perso_dw.id_honneurs.Add(honneur.id)
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub Bouton_retirer_honneur_Click(sender As Object, e As EventArgs) Handles bouton_retirer_honneur.Click
        Choix.liste_choix.Clear()
        ' Ids that no longer match an honour are skipped.
        For Each id In perso_dw.id_honneurs
            Dim honneur As base_avec_effet = Récupère_élément_par_param(W40KCG.liste_honneurs_deathwatch, id, "id")
            If honneur IsNot Nothing Then Choix.liste_choix.Add("texte;" & honneur.nom & ";" & honneur.id)
        Next
        Choix.texte_choix = "Choisir l'honneur à retirer"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim honneur As base_avec_effet = Récupère_élément_par_param(W40KCG.liste_honneurs_deathwatch, Split(Choix.effet_choisi, ";")(2), "id")
            ' The honour's effect is parsed again and removed; Remove then drops the first
            ' matching id.
            Ote_effet(Analyse_effet(honneur.effet, perso_dw), perso_dw)
            perso_dw.id_honneurs.Remove(honneur.id)
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

#End Region

#Region "Expérience"

    ''' <summary>
    ''' Achète l'amélioration double-cliquée ; si l'expérience dépensée fait passer au rang
    ''' suivant, les améliorations de ce rang sont ajoutées.
    ''' </summary>
    Private Sub ListBox_améliorations_DoubleClick(sender As Object, e As EventArgs) Handles ListBox_améliorations_sm.DoubleClick, ListBox_améliorations_dw.DoubleClick, ListBox_améliorations_chapitre.DoubleClick, ListBox_améliorations_spécialité.DoubleClick
        ' The four list boxes share this handler; the item's id is matched against the character's
        ' own improvements.
        If sender.SelectedItem IsNot Nothing Then
            Dim amélioration As Améliorations_personnage = Récupère_élément_par_param(perso_dw.améliorations, sender.SelectedItem.id.ToString, "id")
            If amélioration IsNot Nothing Then
                ' By default the effect grants one of the named element. A skill uses
                ' nb_max_ou_rang as its third field. For a characteristic, the key whose value in
                ' dico_caractéristiques equals the name is used, so if key X maps to the name the
                ' effect is "car;amel_X;+1"; First throws when no value matches.
                Dim effet As String = amélioration.type & ";" & amélioration.nom & ";1"
                If amélioration.type.Equals("compétence") Then effet = amélioration.type & ";" & amélioration.nom & ";" & amélioration.nb_max_ou_rang
                If amélioration.type.Equals("amélioration de caractéristique") Then effet = "car;amel_" & W40KCG.dico_caractéristiques.First(Function(c) c.Value = amélioration.nom).Key & ";+1"
                ' une marque de fabrique ("marque de fabrique (renom) (type:objet)") apporte la marque que décrit son effet
                If amélioration.nom.StartsWith("marque de fabrique") Then effet = amélioration.effet
                Dim cout As Integer = amélioration.cout
                ' un coût variable (-1) est celui du pouvoir choisi parmi ceux dont le personnage remplit les conditions
                If amélioration.type.Equals("pouvoir") And cout.Equals(-1) Then
                    Choix.liste_choix.Clear()
                    For Each pouvoir In W40KCG.liste_pouvoirs_deathwatch
                        ' Powers already held are excluded. Each entry carries the power's name
                        ' and cost in its third and fourth fields, which replace the effect and
                        ' the cost below.
                        If Récupère_élément_par_param(perso_dw.pouvoirs, pouvoir.nom, "nom") Is Nothing And Verif_respect_condition(pouvoir.condition, perso_dw) And pouvoir.cout <= perso_dw.xp_total - perso_dw.xp_actuel Then Choix.liste_choix.Add("texte;" & pouvoir.nom & " (" & pouvoir.cout & " xps);" & pouvoir.nom & ";" & pouvoir.cout)
                    Next
                    Choix.texte_choix = "Choisir le pouvoir"
                    Choix.effet_choisi = "annuler"
                    Choix.ShowDialog()
                    ' Cancelling leaves the improvement, the experience and the rank untouched.
                    If Choix.effet_choisi.Equals("annuler") Then Exit Sub
                    effet = "pouvoir;" & Split(Choix.effet_choisi, ";")(2)
                    cout = Split(Choix.effet_choisi, ";")(3)
                End If
                ' The cost is appended to the effect so that spending and undoing go through the
                ' same effect string.
                effet &= "/cout;" & cout
                effet_ajouté = Analyse_effet(effet, perso_dw)
                Ajout_effet(effet_ajouté, perso_dw)
                ' The rank is raised only after the effect is applied.
                amélioration.rang += 1
                ' The stored value is the effect, then "||--||", then the improvement id, so undo
                ' can lower the rank again. The key starts with "dépense d'xp", which the undo
                ' handler tests to decide whether the promotion drops.
                Actions_annulables("dépense d'xp : " & sender.Text, effet_ajouté & "||--||" & amélioration.id, perso_dw.liste_des_actions_annulables)
                ' Rang_après_dépense is computed from the spent experience. One purchase raises
                ' promotion by at most one, and the improvements of the new rank are then added
                ' for all four categories.
                If Rang_après_dépense(perso_dw.xp_actuel) > perso_dw.promotion Then
                    perso_dw.promotion += 1
                    Ajout_améliorations_promotion(perso_dw, perso_dw.promotion, "space marine", "space marine")
                    Ajout_améliorations_promotion(perso_dw, perso_dw.promotion, "deathwatch", "deathwatch")
                    Ajout_améliorations_promotion(perso_dw, perso_dw.promotion, "chapitre", perso_dw.chapitre)
                    Ajout_améliorations_promotion(perso_dw, perso_dw.promotion, "spécialité", perso_dw.spécialité)
                End If
                Traitement_de_réaffichage_et_de_recalcul()
            End If
        End If
    End Sub

    Private Sub Bouton_ajout_xp_Click(sender As Object, e As EventArgs) Handles bouton_ajout_xp.Click
        ' A non-numeric amount adds nothing, but the display is still refreshed.
        If IsNumeric(TextBox_montant_xp.Text) Then perso_dw.xp_total += CInt(TextBox_montant_xp.Text)
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub TextBox_montant_xp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_montant_xp.KeyPress
        ' Enter in the amount box (character 13) acts as a click on the add button.
        If e.KeyChar = Chr(13) Then bouton_ajout_xp.PerformClick()
    End Sub

    ''' <summary>
    ''' Ajoute au plan de carrière une compétence, un talent (dont le personnage remplit les
    ''' conditions) ou un trait, comme amélioration de space marine au coût choisi.
    ''' </summary>
    Private Sub Bouton_ajout_plan_carrière_Click(sender As Object, e As EventArgs) Handles bouton_ajout_plan_carrière.Click
        Choix.liste_choix.Clear()
        ' Entries have four fields, "texte;label;type;name", so the type and name can be read back
        ' from the third and fourth fields. Only talents are filtered by their condition.
        For Each c In perso_dw.competences
            Choix.liste_choix.Add("texte;compétence : " & c.nom & ";compétence;" & c.nom)
        Next
        For Each t In perso_dw.talents
            If Verif_respect_condition(t.condition, perso_dw) Then Choix.liste_choix.Add("texte;talent : " & t.nom & ";talent;" & t.nom)
        Next
        For Each t In perso_dw.traits
            Choix.liste_choix.Add("texte;trait : " & t.nom & ";trait;" & t.nom)
        Next
        Choix.texte_choix = "Choisir l'élément à ajouter au plan de carrière"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim parti() As String = Split(Choix.effet_choisi, ";")
            Dim amélioration As New Améliorations_personnage
            ' Nouvel_id builds an id with the "plan" prefix that is checked against the existing
            ' improvements.
            amélioration.id = Nouvel_id("plan", perso_dw.améliorations)
            amélioration.catégorie = "space marine"
            amélioration.souscatégorie = "space marine"
            amélioration.type = parti(2)
            amélioration.nom = parti(3)
            amélioration.nb_max_ou_rang = 1
            ' The user sets the cost, starting from 0.
            amélioration.cout = Choisir_un_nombre(0, False, True, "coût en xps")
            perso_dw.améliorations.Add(amélioration)
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

#End Region

#Region "Folie, corruption et malédiction"

    Private Sub Bouton_ajout_folie_ou_corruption_Click(sender As Object, e As EventArgs) Handles bouton_ajout_folie.Click, bouton_ajout_corruption.Click
        ' The button's Tag names the characteristic to change. It is used both in the prompt and
        ' in the effect "car;<Tag>;+n", so the same handler serves madness and corruption.
        Dim nombre As Integer = Choisir_un_nombre(0, False, False, String.Format("nombre de points de {0} à ajouter", sender.Tag))
        effet_ajouté = Analyse_effet("car;" & sender.Tag & ";+" & nombre, perso_dw)
        Ajout_effet(effet_ajouté, perso_dw)
        ' The points are recorded as an undoable action, so undo removes them.
        Actions_annulables("ajout de points de " & sender.Tag, effet_ajouté, perso_dw.liste_des_actions_annulables)
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_diminuer_folie_Click(sender As Object, e As EventArgs) Handles bouton_diminuer_folie.Click
        ' Removals change the field directly and are not added to the undo list.
        perso_dw.points_folie -= Choisir_un_nombre(perso_dw.points_folie, False, False, "nombre de points de folie à retirer")
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_supprimer_corruption_Click(sender As Object, e As EventArgs) Handles bouton_supprimer_corruption.Click
        perso_dw.points_corruption -= Choisir_un_nombre(perso_dw.points_corruption, False, False, "nombre de points de corruption à retirer")
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    ''' <summary>
    ''' Retire le niveau actuel de la malédiction du primarque du chapitre, et son effet.
    ''' </summary>
    Private Sub Bouton_supprimer_niveau_malédiction_primarque_Click(sender As Object, e As EventArgs) Handles bouton_supprimer_niveau_malédiction_primarque.Click
        Dim chapitre As chapitres_deathwatch = Récupère_élément_par_param(W40KCG.liste_chapitres_deathwatch, perso_dw.chapitre, "nom")
        If chapitre IsNot Nothing Then
            Dim malédiction As malédiction_primarque_deathwatch = Récupère_élément_par_param(W40KCG.liste_malédictions_primarque_deathwatch, chapitre.malédiction_primarque, "id")
            ' The effect is read from the property named "effet_niveau" followed by the current
            ' level; at level 2 it is effet_niveau2.
            If malédiction IsNot Nothing Then Ote_effet(Analyse_effet(CallByName(malédiction, "effet_niveau" & perso_dw.niveau_malédiction_primarque, CallType.Get), perso_dw), perso_dw)
        End If
        ' The level goes down by one even when no chapter or curse is found.
        perso_dw.niveau_malédiction_primarque -= 1
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

#End Region

#Region "Retour arrière et onglets"

    ''' <summary>
    ''' Annule la dernière action enregistrée : ses effets sont retirés, une amélioration achetée
    ''' perd son rang (et le rang du personnage redescend si l'expérience ne l'atteint plus), un
    ''' choix de chapitre ou de spécialité est rouvert.
    ''' </summary>
    Private Sub ToolStripButton_annuler_Click(sender As Object, e As EventArgs) Handles ToolStripButton_annuler.Click
        ' The key at the last position is the most recent action.
        Dim clef As String = perso_dw.liste_des_actions_annulables.Keys(perso_dw.liste_des_actions_annulables.Count - 1)
        ' A second part after "||--||" exists only for experience purchases and holds the id of
        ' the improvement whose rank must go back down.
        Dim divise() As String = Split(perso_dw.liste_des_actions_annulables(clef), "||--||")
        If divise.Count > 1 Then
            Dim amélioration = Récupère_élément_par_param(perso_dw.améliorations, divise(1), "id")
            If amélioration IsNot Nothing Then amélioration.rang -= 1
        End If
        For Each effet As String In Split(divise(0), "/")
            ' For actions whose key starts with "Bonus :", skill entries ("comp;") are applied
            ' again instead of removed; every other entry is removed.
            If clef.StartsWith("Bonus :") And effet.StartsWith("comp;") Then Ajout_effet(effet, perso_dw) Else Ote_effet(effet, perso_dw)
        Next
        perso_dw.liste_des_actions_annulables.Remove(clef)
        Select Case clef
            Case "choix d'un chapitre"
                ' The chapter's rank 1 improvements are removed while perso_dw.chapitre still
                ' holds the name, so this must come before it is cleared.
                Ote_améliorations_promotion(perso_dw, 1, "chapitre", perso_dw.chapitre)
                perso_dw.chapitre = ""
                perso_dw.accessoire_chapitre = ""
                perso_dw.code_conduite_chapitre = ""
                perso_dw.mode_solo = ""
                ComboBox_chapitre.Enabled = True
                bouton_aleat_chapitre.Enabled = True
            Case "choix d'une spécialité"
                ' As for the chapter, the improvements are removed before the speciality name is
                ' cleared.
                Ote_améliorations_promotion(perso_dw, 1, "spécialité", perso_dw.spécialité)
                perso_dw.spécialité = ""
                ComboBox_spécialité.Enabled = True
                bouton_aleat_spécialité.Enabled = True
            Case "choix d'une spécialité avancée"
                perso_dw.spécialité_avancée = ""
            Case "choix d'un fait d'armes"
                perso_dw.fait_d_armes = "-"
            Case Else
                ' If the spent experience no longer reaches the current rank, that rank's
                ' improvements are removed for every category, which needs promotion to still hold
                ' the rank, and then promotion drops by one.
                If clef.StartsWith("dépense d'xp") And Rang_après_dépense(perso_dw.xp_actuel) < perso_dw.promotion Then
                    Ote_améliorations_promotion(perso_dw, perso_dw.promotion, Nothing, Nothing)
                    perso_dw.promotion -= 1
                End If
        End Select
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    ''' <summary>
    ''' Quitter l'onglet pendant la modification d'une marque de fabrique demande s'il faut
    ''' l'enregistrer.
    ''' </summary>
    Private Sub TabControl_perso_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl_perso.SelectedIndexChanged
        ' While a mark is being edited, leaving the tab clicks either the save button or the
        ' cancel button, so the same code as those buttons runs.
        If edition_de_marque Then
            If MsgBox("Enregistrer les modifications de la marque de fabrique ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                bouton_enregistrer_marque_de_fabrique.PerformClick()
            Else
                bouton_annuler_modifications_marque_de_fabrique.PerformClick()
            End If
        End If
    End Sub

#End Region

End Class
