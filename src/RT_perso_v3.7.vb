Option Compare Text

Partial Public Class RT_perso_v3
    Inherits System.Windows.Forms.Form

#Region "Expérience et promotions"

    ''' <summary>
    ''' Passe au rang suivant quand l'xp dépensée le permet et ajoute les améliorations du nouveau
    ''' rang ; sinon la dépense est faite dans la promotion. Renvoie le marqueur à ajouter à
    ''' l'action annulable quand le drapeau change (lu par l'annulation).
    ''' </summary>
    Private Function Verif_passage_niveau() As String
        ' An empty result means there is nothing to add to the undo entry.
        Verif_passage_niveau = ""
        ' At most one rank is gained per call. For example, with promotion 2 and
        ' Rang_après_dépense returning 4, the character reaches 3. Nothing happens once promo_max
        ' is reached.
        If Rang_après_dépense(perso_rt.xp_actuel) > perso_rt.promotion And perso_rt.promotion < promo_max Then
            perso_rt.promotion += 1
            ' A fresh rank starts with no xp spent in it, so the next spend that does not promote
            ' returns the marker again.
            perso_rt.dépense_xp_dans_promo = False
            Ajout_améliorations_promotion(perso_rt, perso_rt.promotion, "carrière", perso_rt.Carrière)
            ' The new rank receives both its career improvements and the elite improvements.
            Ajout_améliorations_promotion(perso_rt, perso_rt.promotion, "amélioration élite", "amélioration élite")
        Else
            ' The marker is returned only when the flag turns from False to True. Its leading "/"
            ' lets it be appended to an effect string as one more "/" part.
            If perso_rt.dépense_xp_dans_promo.Equals(False) Then Verif_passage_niveau = "/dépense_xp_dans_promo;true"
            perso_rt.dépense_xp_dans_promo = True
        End If
    End Function

    Private Sub ListBox_améliorations_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ListBox_améliorations.DoubleClick, ListBox_amelioration_alternatives.DoubleClick
        If sender.SelectedItem IsNot Nothing Then
            ' Both lists hold items with id and texte. The id is matched against the character's
            ' improvements.
            Dim amélioration As Améliorations_personnage = Récupère_élément_par_param(perso_rt.Améliorations, sender.SelectedItem.id.ToString, "id")
            If amélioration IsNot Nothing Then
                ' Les compétences donnent leur rang (nb_max_ou_rang), le reste un rang de plus
                Dim rang As String = "1"
                If amélioration.type.Equals("compétence") Then rang = amélioration.nb_max_ou_rang
                ' The effect string is "type;name;rank/cout;cost", for example
                ' "talent;name;1/cout;200". The cost part charges the xp.
                effet_ajouté = Analyse_effet(amélioration.type & ";" & amélioration.nom & ";" & rang & "/cout;" & amélioration.cout, perso_rt)
                Ajout_effet(effet_ajouté, perso_rt)
                ' The improvement's rank is raised after its effect has been applied.
                amélioration.rang += 1
                ' Verif_passage_niveau is evaluated while this string is built, after Ajout_effet,
                ' so the xp just spent counts toward promotion. The undo payload is the effect,
                ' "||--||", the improvement id, and any marker.
                Actions_annulables("dépense d'xp : " & sender.SelectedItem.texte, effet_ajouté & "||--||" & amélioration.id & Verif_passage_niveau(), perso_rt.liste_des_actions_annulables)
            Else
                ' A missing id only reports. The refresh below still runs.
                MsgBox("Impossible de trouver l'amélioration ayant pour identifiant " & sender.SelectedItem.id.ToString & " depuis le choix d'une amélioration")
            End If
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    ''' <summary>
    ''' La liste des promotions possibles a été remplie par le réaffichage (Choix.liste_choix).
    ''' Les coûts des améliorations du rang doublent, ce que l'annulation défait.
    ''' </summary>
    Private Sub Bouton_choix_promotion_alternative_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bouton_choix_promotion_alternative.Click
        Choix.texte_choix = "Choisir la promotion alternative"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            ' The returned string is looked up as a promotion name as is, without splitting off
            ' any prefix.
            Dim promo As promotions_roguetrader = Récupère_élément_par_param(W40KCG.liste_promotions_roguetrader, Choix.effet_choisi, "nom")
            If promo IsNot Nothing Then
                For Each am In perso_rt.Améliorations
                    ' Each improvement of the current rank costs twice as much, for example 250
                    ' becoming 500. This happens before the alternative's own improvements are
                    ' added, so those are not doubled.
                    If am.promotion.Equals(perso_rt.promotion) Then am.cout *= 2
                Next
                Ajout_améliorations_promotion(perso_rt, perso_rt.promotion, "promotion", promo.nom)
                effet_ajouté = Analyse_effet(promo.effet, perso_rt)
                Ajout_effet(effet_ajouté, perso_rt)
                ' The career plan records, for the current rank, the id of the chosen promotion.
                perso_rt.Plan_de_carrière(perso_rt.promotion) = promo.id
                Actions_annulables("choix d'une promotion alternative : " & promo.nom, effet_ajouté, perso_rt.liste_des_actions_annulables)
                Traitement_de_réaffichage_et_de_recalcul()
            End If
        End If
    End Sub

    Private Sub ComboBox_xp_vecues_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_xp_vecues.SelectedIndexChanged
        ' The combo text is lowercased to match catalogue names.
        Dim xp_vécue = Récupère_élément_par_param(W40KCG.liste_xp_vécues_roguetrader, StrConv(ComboBox_xp_vecues.SelectedItem, VbStrConv.Lowercase), "nom")
        ' Validation is possible only when the selected text names a known lived experience.
        bouton_valide_xp_vécues.Enabled = xp_vécue IsNot Nothing
        If xp_vécue IsNot Nothing Then
            Affiche_tooltip(ToolTip1, majuscule(xp_vécue.description, True) & vbNewLine & Rendre_texte_lisible(xp_vécue.effet), Nothing, ComboBox_xp_vecues)
        End If
    End Sub

    Private Sub Bouton_valide_xp_vécues_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bouton_valide_xp_vécues.Click
        Dim xp_vécue = Récupère_élément_par_param(W40KCG.liste_xp_vécues_roguetrader, StrConv(ComboBox_xp_vecues.SelectedItem, VbStrConv.Lowercase), "nom")
        If xp_vécue IsNot Nothing Then
            ' Lived-experience improvements are filed under rank 1.
            Ajout_améliorations_promotion(perso_rt, 1, "expérience vécue", xp_vécue.nom)
            effet_ajouté = Analyse_effet(xp_vécue.effet, perso_rt)
            Ajout_effet(effet_ajouté, perso_rt)
            ' The marker from Verif_passage_niveau is appended to this undo entry as well, because
            ' the effect may spend xp.
            Actions_annulables("choix d'une expérience vécue : " & xp_vécue.nom, effet_ajouté & Verif_passage_niveau(), perso_rt.liste_des_actions_annulables)
            ' The name is recorded after the effect, which keeps the list of chosen experiences in
            ' step with the effects applied.
            perso_rt.Xp_vécues.Add(xp_vécue.nom)
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub Bouton_valider_poste_equipage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bouton_valider_poste_equipage.Click
        Dim poste As postes_équipages_roguetrader = Récupère_élément_par_param(W40KCG.liste_postes_équipages_roguetrader, StrConv(ComboBox_poste_equipage.SelectedItem, VbStrConv.Lowercase), "nom")
        If poste IsNot Nothing Then
            effet_ajouté = Analyse_effet(poste.effet, perso_rt)
            Ajout_effet(effet_ajouté, perso_rt)
            Actions_annulables("choix d'un poste d'équipage", effet_ajouté, perso_rt.liste_des_actions_annulables)
            ' The post is stored by name. The change-post handler finds it again through that name
            ' to remove its effect.
            perso_rt.Poste_equipage = poste.nom
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    ''' <summary>
    ''' Changer de poste coûte 100 xp (le réaffichage n'offre le bouton qu'à partir de 100 xp
    ''' disponibles) : l'ancien poste perd son effet et le choix est rouvert.
    ''' </summary>
    Private Sub Bouton_modifier_poste_equipage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bouton_modifier_poste_equipage.Click
        Dim poste As postes_équipages_roguetrader = Récupère_élément_par_param(W40KCG.liste_postes_équipages_roguetrader, perso_rt.Poste_equipage, "nom")
        ' The old effect is removed only if the stored name still matches a known post, which is
        ' not the case for "-".
        If poste IsNot Nothing Then Ote_effet(poste.effet, perso_rt)
        ' The 100 xp charge is itself an effect string, and the same string is stored as the undo
        ' payload.
        Ajout_effet("cout;100", perso_rt)
        Actions_annulables("modification du poste d'équipage", "cout;100", perso_rt.liste_des_actions_annulables)
        ' "-" marks no post, which reopens the choice.
        perso_rt.Poste_equipage = "-"
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    ''' <summary>
    ''' Ajoute au plan de carrière les améliorations d'une autre carrière, jusqu'au rang actuel.
    ''' </summary>
    Private Sub Bouton_ajout_plan_carrière_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bouton_ajout_plan_carrière.Click
        Choix.liste_choix.Clear()
        For Each carrière In W40KCG.liste_carrières_roguetrader
            ' The current career is not offered.
            If Not carrière.nom.Equals(perso_rt.Carrière) Then Choix.liste_choix.Add("texte;" & carrière.nom)
        Next
        Choix.texte_choix = "Choisir la carrière à ajouter au plan de carrière"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            ' Career improvements are added for every rank from 1 through the current one:
            ' promotion 3 adds ranks 1, 2 and 3, and promotion 0 adds nothing.
            For rang = 1 To perso_rt.promotion
                Ajout_améliorations_promotion(perso_rt, rang, "carrière", StrConv(Split(Choix.effet_choisi, ";")(1), VbStrConv.Lowercase))
            Next
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

#End Region

#Region "Onglet Bonus"

    ''' <summary>
    ''' Chaque liste de l'onglet bonus (et le poste d'équipage) active son bouton de validation,
    ''' nommé comme elle ("ComboBox_x" => "Bouton_valider_x").
    ''' </summary>
    Private Sub ComboBox_bonus_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_competences_bonus.SelectedIndexChanged, ComboBox_talent_bonus.SelectedIndexChanged, ComboBox_trait_bonus.SelectedIndexChanged, ComboBox_troubles_mentaux_bonus.SelectedIndexChanged, ComboBox_malignités_bonus.SelectedIndexChanged, ComboBox_mutation_bonus.SelectedIndexChanged, ComboBox_mutation_navigator_bonus.SelectedIndexChanged, ComboBox_poste_equipage.SelectedIndexChanged
        ' The button is found by renaming the combo, for example "ComboBox_talent_bonus" becomes
        ' "Bouton_valider_talent_bonus", searching child controls. The first match is enabled
        ' while an item is selected.
        Me.Controls.Find(Replace(sender.Name, "ComboBox_", "Bouton_valider_"), True)(0).Enabled = sender.SelectedItem IsNot Nothing
    End Sub

    Private Sub Bouton_valider_competences_bonus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bouton_valider_competences_bonus.Click
        Dim competence As competences_personnage = Récupère_élément_par_param(perso_rt.competences, StrConv(ComboBox_competences_bonus.SelectedItem, VbStrConv.Lowercase), "nom")
        If competence IsNot Nothing Then
            ' The old rank and type are kept so the undo entry can restore them after Ajout_effet
            ' changes the skill.
            Dim rang_actuel As Integer = competence.rang
            Dim type_actuel As String = competence.type
            Choix.liste_choix.Clear()
            ' Promotion to "base" is offered unless the skill is already of that type.
            If Not competence.type.Equals("base") Then Choix.liste_choix.Add("comp;" & competence.nom & ";base")
            ' Ranks above the current one are offered, up to 3: rank 1 offers 2 and 3, and rank 3
            ' offers none.
            For rang = competence.rang + 1 To 3
                Choix.liste_choix.Add("comp;" & competence.nom & ";" & rang)
            Next
            Choix.texte_choix = "Choisir le nouveau rang de compétence"
            Choix.effet_choisi = "annuler"
            Choix.ShowDialog()
            If Not Choix.effet_choisi.Equals("annuler") Then
                ' The chosen entry ("comp;name;rank" or "comp;name;base") is applied directly as
                ' an effect.
                Ajout_effet(Choix.effet_choisi, perso_rt)
                ' l'annulation remet l'ancien rang ou l'ancien type (effet "comp;" rajouté)
                If IsNumeric(Split(Choix.effet_choisi, ";")(2)) Then
                    ' The label shows competence.rang after the effect, while the payload carries
                    ' the old rank.
                    Actions_annulables("Bonus : ajout de rangs à la compétence " & competence.nom & " (" & rang_actuel & " => " & competence.rang & ")", "comp;" & competence.nom & ";" & rang_actuel, perso_rt.liste_des_actions_annulables)
                Else
                    Actions_annulables("Bonus : modification du type de la compétence " & competence.nom & " (" & type_actuel & " => " & competence.type & ")", "comp;" & competence.nom & ";" & type_actuel, perso_rt.liste_des_actions_annulables)
                End If
                Traitement_de_réaffichage_et_de_recalcul()
            End If
        End If
    End Sub

    Private Sub ComboBox_bonus_competences_bonus_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_bonus_competences_bonus.SelectedIndexChanged
        Dim competence As competences_personnage = Récupère_élément_par_param(perso_rt.competences, StrConv(ComboBox_bonus_competences_bonus.SelectedItem, VbStrConv.Lowercase), "nom")
        Bouton_valider_bonus_competences_bonus.Enabled = competence IsNot Nothing
        TextBox_bonus_competences.Enabled = competence IsNot Nothing
        ' The box is prefilled with the skill's current bonus so it can be edited.
        If competence IsNot Nothing Then TextBox_bonus_competences.Text = competence.bonus_malus
    End Sub

    Private Sub Bouton_valider_bonus_competences_bonus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bouton_valider_bonus_competences_bonus.Click
        Dim competence As competences_personnage = Récupère_élément_par_param(perso_rt.competences, StrConv(ComboBox_bonus_competences_bonus.SelectedItem, VbStrConv.Lowercase), "nom")
        ' Non-numeric input is replaced by the stored bonus, and nothing changes.
        If IsNumeric(TextBox_bonus_competences.Text) Then
            Dim bonus_precedent As Integer = competence.bonus_malus
            ' l'action annulable rend la différence qui rétablit l'ancien score
            Dim bonus_a_retirer As String = competence.bonus_malus - CInt(TextBox_bonus_competences.Text)
            ' A "+" is put before zero or positive values, so the payload always carries a sign: 5
            ' becomes "+5" and 0 becomes "+0".
            If Not CInt(bonus_a_retirer) < 0 Then bonus_a_retirer = "+" & bonus_a_retirer
            competence.bonus_malus = CInt(TextBox_bonus_competences.Text)
            ' The label records both scores, while the payload holds the signed difference.
            Actions_annulables("Bonus : ajout de score à la compétence " & competence.nom & " (" & bonus_precedent & " => " & competence.bonus_malus & ")", "comp;" & competence.nom & ";" & bonus_a_retirer, perso_rt.liste_des_actions_annulables)
            Traitement_de_réaffichage_et_de_recalcul()
        Else
            TextBox_bonus_competences.Text = competence.bonus_malus
        End If
    End Sub

    ''' <summary>
    ''' Talents, traits, mutations, malignités, mutations de navigator et troubles : l'élément choisi
    ''' est ajouté par son effet, enregistré pour l'annulation.
    ''' </summary>
    Private Sub Bouton_valider_bonus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bouton_valider_talent_bonus.Click, Bouton_valider_trait_bonus.Click, Bouton_valider_malignités_bonus.Click, Bouton_valider_mutation_bonus.Click, Bouton_valider_mutation_navigator_bonus.Click, Bouton_valider_troubles_mentaux_bonus.Click
        ' The combo is found by reversing the naming rule of ComboBox_bonus_SelectedIndexChanged.
        Dim combo As ComboBox = Me.Controls.Find(Replace(sender.Name, "Bouton_valider_", "ComboBox_"), True)(0)
        Dim nom As String = StrConv(combo.SelectedItem, VbStrConv.Lowercase)
        Dim effet As String = ""
        Select Case sender.Name
            Case "Bouton_valider_talent_bonus" : effet = "talent;" & nom
            Case "Bouton_valider_trait_bonus" : effet = "trait;" & nom
            Case "Bouton_valider_malignités_bonus", "Bouton_valider_mutation_bonus"
                ' Both the malignity and mutation buttons search the malignities first, then the
                ' mutations.
                Dim mutation = Récupère_élément_par_param(W40KCG.liste_malignités_roguetrader, nom, "nom")
                If mutation Is Nothing Then mutation = Récupère_élément_par_param(W40KCG.liste_mutations_roguetrader, nom, "nom")
                ' The mutation's own effect follows the "mutation;name" part after a "/".
                effet = "mutation;" & nom & "/" & mutation.effet
            Case "Bouton_valider_mutation_navigator_bonus"
                Dim mutation = Récupère_élément_par_param(W40KCG.liste_mutations_navigators_roguetrader, nom, "nom")
                ' The navigator mutation also carries its roll thresholds in the effect string.
                effet = "mutation_navigator;" & nom & ";" & mutation.seuil_min & ";" & mutation.seuil_max & "/" & mutation.effet
            Case "Bouton_valider_troubles_mentaux_bonus"
                Choix.liste_choix.Clear()
                For Each degré In {"mineur", "grave", "aigu"}
                    ' Each degree entry is already a complete "trouble;name;degree" effect.
                    Choix.liste_choix.Add("trouble;" & nom & ";" & degré)
                Next
                Choix.texte_choix = "Choisir le degré du trouble"
                Choix.effet_choisi = "annuler"
                Choix.ShowDialog()
                ' Cancelling the degree leaves before any effect is applied or recorded.
                If Choix.effet_choisi.Equals("annuler") Then Exit Sub
                effet = Choix.effet_choisi
        End Select
        ' The analysed effect is both applied and stored for undo, so both use the same string.
        effet_ajouté = Analyse_effet(effet, perso_rt)
        Ajout_effet(effet_ajouté, perso_rt)
        ' The label uses the effect's first field, such as "talent", "mutation" or "trouble",
        ' followed by the name.
        Actions_annulables("Bonus : ajout de " & Split(effet, ";")(0) & " " & nom, effet_ajouté, perso_rt.liste_des_actions_annulables)
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

#End Region

#Region "Equipement"

    ''' <summary>
    ''' Ouvre le choix sur la liste donnée et renvoie le nom choisi ("" si annulé).
    ''' </summary>
    Private Function Choisir(ByVal liste As List(Of String), ByVal texte As String) As String
        ' The list is emptied first because Choix.liste_choix is shared with every other picker.
        Choix.liste_choix.Clear()
        Choix.liste_choix.AddRange(liste)
        Choix.texte_choix = texte
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Choix.effet_choisi.Equals("annuler") Then Return ""
        ' The whole "genre;name" entry is returned, and callers split off the name.
        Return Choix.effet_choisi
    End Function

    Private Sub Bouton_ajout_arme_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bouton_ajout_arme_cac.Click, Bouton_ajout_arme_distance.Click
        Dim liste As New List(Of String)
        For Each arme In W40KCG.liste_armes_roguetrader
            ' Comparing the two Booleans keeps melee weapons for the melee button and all other
            ' genres for the ranged button.
            If arme.genre.Equals("corps à corps") = (sender Is Bouton_ajout_arme_cac) Then liste.Add("arme;" & arme.nom)
        Next
        Dim choisi As String = Choisir(liste, "Choisir l'arme à ajouter")
        If Not choisi.Equals("") Then
            Ajout_arme_v3(perso_rt, Split(choisi, ";")(1))
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub Bouton_ajout_armure_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bouton_ajout_armure.Click
        Dim liste As New List(Of String)
        For Each armure In W40KCG.liste_armures_roguetrader
            liste.Add("armure;" & armure.nom)
        Next
        Dim choisi As String = Choisir(liste, "Choisir l'armure à ajouter")
        If Not choisi.Equals("") Then
            ' New armour is added with quality "moyenne". It can be edited later in the grid.
            Ajout_armure_v3(perso_rt, Split(choisi, ";")(1), "moyenne")
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub Bouton_ajout_equipement_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bouton_ajout_equipement.Click
        Dim liste As New List(Of String)
        For Each équipement In W40KCG.liste_équipements_roguetrader
            liste.Add("équipement;" & équipement.nom)
        Next
        Dim choisi As String = Choisir(liste, "Choisir l'équipement à ajouter")
        If Not choisi.Equals("") Then
            ' The catalogue name is stored without lowercasing.
            perso_rt.équipements.Add(Split(choisi, ";")(1))
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub Bouton_ajout_equipement_libre_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bouton_ajout_equipement_libre.Click
        Choix.effet_choisi = "textbox"
        Choix.texte_choix = "Saisir l'équipement à ajouter"
        Choix.ShowDialog()
        ' An empty reply from text-entry mode means cancelled.
        If Not Choix.effet_choisi.Equals("") Then
            perso_rt.équipements.Add(Choix.effet_choisi)
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub Bouton_suppr_equipement_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bouton_suppr_equipement.Click
        ' la liste affiche les équipements du perso dans leur ordre
        If ListBox_équipements.SelectedIndex >= 0 Then
            perso_rt.équipements.RemoveAt(ListBox_équipements.SelectedIndex)
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub Bouton_ajouter_cyber_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bouton_ajouter_cyber.Click
        Dim liste As New List(Of String)
        For Each cyber In W40KCG.liste_cybernétiques_v3
            For Each qualité In {"médiocre", "moyenne", "bonne", "exceptionnelle"}
                ' Each cybernetic is offered once per quality, so 5 catalogue entries give 20
                ' choices.
                liste.Add("cyber;" & cyber.nom & ";" & qualité)
            Next
        Next
        Dim choisi As String = Choisir(liste, "Choisir l'élément cybernétique à ajouter")
        If Not choisi.Equals("") Then
            ' The second and third fields carry the name and the quality to Ajout_cyber.
            Ajout_cyber(perso_rt, Split(choisi, ";")(1), Split(choisi, ";")(2))
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub Bouton_supprimer_cyber_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bouton_supprimer_cyber.Click
        Dim liste As New List(Of String)
        For Each cyber In perso_rt.Cybernétiques
            ' The list is built in the same order as Cybernétiques, so IndexOf on the chosen text
            ' maps back to the matching object. With identical name and quality, the first is
            ' taken.
            liste.Add("cyber;" & cyber.nom & ";" & cyber.qualité)
        Next
        Dim choisi As String = Choisir(liste, "Choisir l'élément cybernétique à supprimer")
        If Not choisi.Equals("") Then
            Dim cyber = perso_rt.Cybernétiques(liste.IndexOf(choisi))
            ' The effect is removed first, since it is read from the object about to be dropped.
            Ote_effet(cyber.effet, perso_rt)
            perso_rt.Cybernétiques.Remove(cyber)
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    ''' <summary>
    ''' Boutons de la grille des armes : attributs, accessoires et suppression. L'arme est
    ''' retrouvée par la colonne cachée index_arme.
    ''' </summary>
    Private Sub DataGridView_armes_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView_armes.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim arme As armes_roguetrader = Récupère_élément_par_param(perso_rt.Armes, CStr(DataGridView_armes.Rows(e.RowIndex).Cells("index_arme").Value), "index")
        If arme Is Nothing Then Exit Sub
        Dim liste As New List(Of String)
        Select Case DataGridView_armes.Columns(e.ColumnIndex).Name
            Case "ajout_attribut_arme"
                For Each attribut In W40KCG.liste_attributs_armes_v3
                    ' Presence is tested as a substring of the "/"-separated string.
                    If Not arme.attributs.Contains(attribut.nom) Then liste.Add("attribut;" & attribut.nom)
                Next
                ' A cancelled choice returns "", and Ajoute_élément then returns the list
                ' unchanged.
                arme.attributs = Ajoute_élément(arme.attributs, Choisir(liste, "Choisir l'attribut à ajouter"))
            Case "suppr_attribut_arme"
                ' With nothing to remove, no dialog is shown and there is no refresh.
                If arme.attributs.Equals("") Then Exit Sub
                For Each attribut In Split(arme.attributs, "/")
                    liste.Add("attribut;" & attribut)
                Next
                arme.attributs = Ote_élément(arme.attributs, Choisir(liste, "Choisir l'attribut à supprimer"))
            Case "ajout_accessoire_arme"
                For Each accessoire In W40KCG.liste_accessoires_armes_v3
                    If Not arme.accessoires.Contains(accessoire.nom) Then liste.Add("accessoire;" & accessoire.nom)
                Next
                arme.accessoires = Ajoute_élément(arme.accessoires, Choisir(liste, "Choisir l'accessoire à ajouter"))
            Case "suppr_accessoire_arme"
                If arme.accessoires.Equals("") Then Exit Sub
                For Each accessoire In Split(arme.accessoires, "/")
                    liste.Add("accessoire;" & accessoire)
                Next
                arme.accessoires = Ote_élément(arme.accessoires, Choisir(liste, "Choisir l'accessoire à supprimer"))
            Case "supprimer_arme"
                ' The weapon is removed by reference, and its row disappears on refresh.
                perso_rt.Armes.Remove(arme)
            Case Else
                ' Other columns leave without a recalculation.
                Exit Sub
        End Select
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    ''' <summary>ajoute le nom d'un choix "genre;nom" à une liste "a/b/c"</summary>
    Private Function Ajoute_élément(ByVal liste As String, ByVal choisi As String) As String
        ' A cancelled choice ("") leaves the list untouched.
        If choisi.Equals("") Then Return liste
        If Not liste.Equals("") Then liste &= "/"
        ' For example, "a" with "attribut;B" gives "a/b", because the name is lowercased.
        Return liste & StrConv(Split(choisi, ";")(1), VbStrConv.Lowercase)
    End Function

    ''' <summary>ôte le nom d'un choix "genre;nom" d'une liste "a/b/c"</summary>
    Private Function Ote_élément(ByVal liste As String, ByVal choisi As String) As String
        If choisi.Equals("") Then Return liste
        ' For example, "a/b/c" without "attribut;b" gives "a/c". An absent name leaves the list
        ' unchanged, and only the first duplicate is removed.
        Dim éléments As New List(Of String)(Split(liste, "/"))
        éléments.Remove(StrConv(Split(choisi, ";")(1), VbStrConv.Lowercase))
        Return Join(éléments.ToArray, "/")
    End Function

    Private Sub DataGridView_armes_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView_armes.CellEndEdit
        Dim arme As armes_roguetrader = Récupère_élément_par_param(perso_rt.Armes, CStr(DataGridView_armes.Rows(e.RowIndex).Cells("index_arme").Value), "index")
        If arme Is Nothing Then Exit Sub
        ' The value stays an Object and is converted as each field needs.
        Dim valeur = DataGridView_armes.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        Select Case DataGridView_armes.Columns(e.ColumnIndex).Name
            ' Quality is stored in lowercase, matching the form used when weapons are added.
            Case "qualité_arme" : arme.qualité = StrConv(valeur, VbStrConv.Lowercase)
            Case "description_arme" : arme.description_perso = valeur
        End Select
        ' The weapon grid recalculates after any edit. The armour grid below leaves early for
        ' unhandled columns.
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub DataGridView_armures_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView_armures.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim armure As armures_roguetrader = Récupère_élément_par_param(perso_rt.Armures, CStr(DataGridView_armures.Rows(e.RowIndex).Cells("index_armure").Value), "index")
        If armure Is Nothing Then Exit Sub
        Select Case DataGridView_armures.Columns(e.ColumnIndex).Name
            Case "suppr_armure" : perso_rt.Armures.Remove(armure)
            ' Each click flips the worn state.
            Case "armure_portée" : armure.armure_portée = Not armure.armure_portée
            Case Else : Exit Sub
        End Select
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub DataGridView_armures_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView_armures.CellEndEdit
        Dim armure As armures_roguetrader = Récupère_élément_par_param(perso_rt.Armures, CStr(DataGridView_armures.Rows(e.RowIndex).Cells("index_armure").Value), "index")
        If armure Is Nothing Then Exit Sub
        Dim valeur = DataGridView_armures.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        Select Case DataGridView_armures.Columns(e.ColumnIndex).Name
            Case "qualité_armure" : armure.qualité = StrConv(valeur, VbStrConv.Lowercase)
            Case "description_armure" : armure.description_perso = valeur
            ' Columns other than quality and description change nothing, so no recalculation is
            ' done.
            Case Else : Exit Sub
        End Select
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

#End Region

End Class
