Option Compare Text

Partial Public Class DH_perso_v3
    Inherits System.Windows.Forms.Form

    'variable contenant le personnage

    'sub vérifiant si le personnage monte de niveau, si oui cela lui donne ses bonus de promotion
    Private Sub Verif_passage_niveau()
        Dim rangmax As Integer

        ' The highest rank that the spent XP allows.
        rangmax = Rang_après_dépense(perso_dh.xp_actuel)

        'si le perso est vétéran, alors on gère son rang max autrement
        If perso_dh.plan_de_carrière(perso_dh.promotion).Equals("07-promo17") Then
            ' With this plan entry at the current rank, rangmax equals the current rank, so no
            ' rank-up happens and the Else branch only marks XP as spent in the rank.
            rangmax = perso_dh.promotion
        End If

        'si le rangmax est supérieur à la promotion actuelle
        If rangmax > perso_dh.promotion Then

            'le rang du personnage augmente de 1
            perso_dh.promotion += 1

            'comme le personnage passe au rang suivant, il peut à nouveau acheter un avancement
            'et donc mettre ses PX dans le rang
            perso_dh.dépense_xp_dans_promo = False

            ' plan_de_carrière is keyed by rank, and the new rank is used as the key below.
            If perso_dh.plan_de_carrière.Count >= perso_dh.promotion Then

                If perso_dh.plan_de_carrière(perso_dh.promotion).Contains("||") Then

                    ' The multi-choice entry is put at the front of the undo record before it is
                    ' overwritten, so undoing can restore the "||" list for this rank.
                    effet_ajouté = "plan de carrière;" & perso_dh.promotion & ";" & perso_dh.plan_de_carrière(perso_dh.promotion) & "/" & effet_ajouté

                    Dim liste_promos_possibles() As String = Split(perso_dh.plan_de_carrière(perso_dh.promotion), "||")
                    Dim boucle As Integer
                    Dim promotion As promotions_personnage
                    Dim reponse As String()
                    'la promotion du plan de carrière contient plusieurs choix de promotions
                    'il faut demander à l'utilisateur de choisir entre ces promotions

                    'on récupère la liste des promotions disponibles
                    'et on les affiche dans un click box pour que l'utilisateur en sélectionne une
                    Choix.liste_choix.Clear()
                    Dim liste_texte_promo As New Dictionary(Of String, String)
                    For boucle = 0 To liste_promos_possibles.Count - 1
                        promotion = Récupère_élément_par_param(W40KCG.liste_promotions_darkheresy, liste_promos_possibles(boucle), "id")
                        Choix.liste_choix.Add("texte;" & promotion.nom)
                        ' Display names map back to ids, so two options with the same name would
                        ' make Add throw.
                        liste_texte_promo.Add(promotion.nom, promotion.id)
                    Next

                    Choix.texte_choix = "Choisir la promotion suivante"

                    Choix.ShowDialog()

                    ' The chosen entry has the form "texte;<nom>", so index 1 is the name and the
                    ' dictionary gives back its id.
                    reponse = Split(Choix.effet_choisi, ";")
                    'il faut ensuite remplacer le choix dans la liste des promotions
                    perso_dh.plan_de_carrière(perso_dh.promotion) = liste_texte_promo.Item(reponse(1))

                    'on parcourt les promotions suivantes tant qu'il y en a dans le plan de carrière
                    boucle = perso_dh.promotion
                    ' This walks the following ranks in order and stops at the first missing key.
                    ' Later ranks whose options depend on the previous promotion are resolved now.
                    While perso_dh.plan_de_carrière.ContainsKey(boucle + 1)
                        'si la promotion possède plusieurs choix
                        If perso_dh.plan_de_carrière.Item(boucle + 1).Contains("||") Then

                            ' Each later multi-choice entry is recorded before it may be
                            ' overwritten, just like the current rank.
                            effet_ajouté = "plan de carrière;" & (boucle + 1) & ";" & perso_dh.plan_de_carrière(boucle + 1) & "/" & effet_ajouté

                            'on récupère les différents choix
                            Dim liste_suivante() As String = Split(perso_dh.plan_de_carrière.Item(boucle + 1), "||")
                            'on vérifie si l'un d'entre eux a une condition dépendant de la promotion choisie
                            For boucle_2 As Integer = 0 To liste_suivante.Count - 1
                                ' An option matches when its condition names either the promotion
                                ' just chosen or the id now stored at the previous rank, which an
                                ' earlier pass may already have resolved. If several match, the
                                ' last one wins. If none match, the entry keeps its "||" and is
                                ' asked about when that rank is reached.
                                promotion = Récupère_élément_par_param(W40KCG.liste_promotions_darkheresy, liste_suivante(boucle_2), "id")
                                'si on a trouvé cette promotion
                                If promotion IsNot Nothing Then
                                    'si la condition possède la condition qui fait que c'est cette promotion qui doit être dans le plan de carrière
                                    'on ne regarde pas la promotion choisie actuellement dans le CB ; on regarde la promotion du plan de carrière
                                    'en effet, la condition est sur la promo précédente ; la promo précédente est une promotion qui a peut-être déjà été choisie lorsqu'on a choisi dans la liste déroulante
                                    'or, le plan de carrière n'a pas été pris en compte. La condition sera alors vérifiée sur la promo précédente du plan de carrière et non celle dans le CB
                                    If promotion.condition.Contains("promotion précédente;" & liste_texte_promo.Item(reponse(1))) Or promotion.condition.Contains("promotion précédente;" & perso_dh.plan_de_carrière.Item(boucle)) Then
                                        'alors on la choisit
                                        perso_dh.plan_de_carrière(boucle + 1) = promotion.id
                                    End If
                                End If
                            Next

                        End If
                        boucle += 1
                    End While
                End If
            Else
            End If

            'si on est à la promotion 9
            'on récupère la carrière exaltée
            If perso_dh.promotion.Equals(9) Then

                ' This keeps the value from before the change, so each change can be recorded as a
                ' difference that undo reverses. Example: 1 point becomes 3 and "/car;destin;2" is
                ' recorded.
                Dim bonus_de_destin As Integer = perso_dh.points_destin
                'on augmente les points de destin pour être a 3
                perso_dh.points_destin = Math.Max(3, perso_dh.points_destin)
                If Not bonus_de_destin - perso_dh.points_destin = 0 Then
                    effet_ajouté = effet_ajouté & "/car;destin;" & perso_dh.points_destin - bonus_de_destin
                    ' The cap below is measured from the raised value. Example: 7 becomes 5 and
                    ' "/car;destin;-2" is recorded.
                    bonus_de_destin = perso_dh.points_destin
                End If
                If W40KCG.options_v3.Item("limite_points_destin").Equals("oui") Then
                    perso_dh.points_destin = Math.Min(5, perso_dh.points_destin)
                    If Not bonus_de_destin - perso_dh.points_destin = 0 Then
                        effet_ajouté = effet_ajouté & "/car;destin;" & perso_dh.points_destin - bonus_de_destin
                    End If
                End If

                'enfin, verification des blessures gagnées par le personnage
                If W40KCG.options_v3.Item("limite_points_blessures").Equals("oui") Then
                    ' Example: 30 wounds become 25 and "/car;blessure;-5" is recorded. Nothing is
                    ' recorded when the value was already 25 or less.
                    Dim bonus_de_blessures As Integer = perso_dh.blessures
                    'on limite les blessures à 25
                    perso_dh.blessures = Math.Min(25, perso_dh.blessures)
                    If Not bonus_de_blessures - perso_dh.blessures = 0 Then
                        effet_ajouté = effet_ajouté & "/car;blessure;" & perso_dh.blessures - bonus_de_blessures
                    End If
                End If

                Dim liste_carrière As List(Of base_avec_effet_et_condition)
                Dim carrière As base_avec_effet_et_condition

                Choix.liste_choix.Clear()
                liste_carrière = W40KCG.liste_carrières_exaltées_darkheresy
                For Each carrière In liste_carrière
                    If Verif_respect_condition(carrière.condition, perso_dh) Then
                        Choix.liste_choix.Add("carrière_exaltée;" & carrière.nom & ";" & carrière.id)
                    End If
                Next

                ' With no exalted career offered, the sub ends here. The rank is already raised
                ' and rank 9 improvements are not added.
                If Choix.liste_choix.Count > 0 Then
                    Choix.texte_choix = "Choisir une carrière exaltée"
                    Choix.ShowDialog()

                    ' The chosen entry has the form "carrière_exaltée;nom;id" and is lowercased,
                    ' so index 2 is the id in lowercase.
                    Dim carrière_choisie() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")

                    ' The analysed effect string is both applied and recorded, so undo removes
                    ' exactly what was applied.
                    Dim effet_carrière As String = Analyse_effet("carrière_exaltée;" & carrière_choisie(2), perso_dh)
                    Ajout_effet(effet_carrière, perso_dh)
                    effet_ajouté = effet_ajouté & "/" & effet_carrière

                    'on met à jour la variante de progression du perso

                    Dim liste_variante_choix As List(Of base_avec_effet_et_condition)
                    Dim variante As base_avec_effet_et_condition


                    'on récupère les variantes de progression possibles
                    'et on ajoute à ces compétences les compétences des variantes du rang de promotion
                    'puis, on ajoute les variantes de progression communes

                    Choix.liste_choix.Clear()
                    liste_variante_choix = W40KCG.liste_transitions_darkheresy
                    For Each variante In liste_variante_choix
                        If Verif_respect_condition(variante.condition, perso_dh) Then
                            Choix.liste_choix.Add("transition;" & variante.id)
                        End If
                    Next

                    Choix.texte_choix = "Choisir une transition pour la carrière exaltée"
                    Choix.ShowDialog()

                    'on ajoute l'effet et la nouvelle variante au personnage
                    Dim choix_variante() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
                    ' Entries have the form "transition;id", so index 1 is the id.
                    Dim variante_choisie As base_avec_effet_et_condition = Récupère_élément_par_param(W40KCG.liste_transitions_darkheresy, choix_variante(1), "id")
                    If variante_choisie IsNot Nothing Then

                        Dim effet_variante As String = Analyse_effet("id transition;" & variante_choisie.id & "/" & variante_choisie.effet, perso_dh)
                        Ajout_effet(effet_variante, perso_dh)
                        effet_ajouté = effet_ajouté & "/" & effet_variante
                    End If

                    'on vérifie si le perso a l'alphabétisation, langue haut gothique et technomarîtrise : il les a gratuitement avec cette carrière exaltée
                    If Not Verif_respect_condition("comp;alphabétisation;1/cout;200", perso_dh) Then
                        ' pour l'alphabétisation
                        Dim reponse_comp As MsgBoxResult = MessageBox.Show("Vous ne possèdez pas la compétence Alphabétisation, voulez-vous l'acheter pour 200 XP ?", "Achat de compétence", MessageBoxButtons.YesNo)
                        If reponse_comp = MsgBoxResult.Yes Then
                            Ajout_effet("comp;alphabétisation;1/cout;200", perso_dh)
                            effet_ajouté = effet_ajouté & "/" & "comp;alphabétisation;1/cout;200"
                        End If
                    End If
                    If Not Verif_respect_condition("comp;langue (haut gothique);1/cout;200", perso_dh) Then
                        ' pour la langue (haut gothique)
                        Dim reponse_comp As MsgBoxResult = MessageBox.Show("Vous ne possèdez pas la compétence Langue (Haut Gothique), voulez-vous l'acheter pour 200 XP ?", "Achat de compétence", MessageBoxButtons.YesNo)
                        If reponse_comp = MsgBoxResult.Yes Then
                            Ajout_effet("comp;langue (haut gothique);1/cout;200", perso_dh)
                            effet_ajouté = effet_ajouté & "/" & "comp;langue (haut gothique);1/cout;200"
                        End If
                    End If
                    If Not Verif_respect_condition("comp;technomaîtrise;1/cout;200", perso_dh) Then
                        ' pour la technomaîtrise
                        Dim reponse_comp As MsgBoxResult = MessageBox.Show("Vous ne possèdez pas la compétence Technomaîtrise, voulez-vous l'acheter pour 200 XP ?", "Achat de compétence", MessageBoxButtons.YesNo)
                        If reponse_comp = MsgBoxResult.Yes Then
                            Ajout_effet("comp;technomaîtrise;1/cout;200", perso_dh)
                            effet_ajouté = effet_ajouté & "/" & "comp;technomaîtrise;1/cout;200"
                        End If
                    End If

                    'on récupère les avantages de la carrière exaltée
                    Dim carrière_exaltée As base_avec_effet_et_condition = Récupère_élément_par_param(W40KCG.liste_carrières_exaltées_darkheresy, perso_dh.carrière_exaltée, "id")
                    If carrière_exaltée IsNot Nothing Then
                        'on applique ses effet au personnage
                        Dim effet_carrière_exaltee As String = Analyse_effet(carrière_exaltée.effet, perso_dh)
                        Ajout_effet(effet_carrière_exaltee, perso_dh)
                        effet_ajouté = effet_ajouté & "/" & effet_carrière_exaltee

                        'la carrière exaltée permet de rejoindre toutes les carrières à partir de la 10e promo
                        Dim String_temp As String = ""
                        ' This builds one plan entry for each rank from 9 to 16, eight in all.
                        ' Example: "plan de carrière;9;id/.../plan de carrière;16;id".
                        For boucle As Integer = 9 To 16
                            If Not String_temp.Equals("") Then
                                String_temp = String_temp & "/"
                            End If
                            String_temp = String_temp & "plan de carrière;" & boucle & ";" & carrière_exaltée.id
                        Next
                        String_temp = Analyse_effet(String_temp, perso_dh)
                        Ajout_effet(String_temp, perso_dh)
                        effet_ajouté = effet_ajouté & "/" & String_temp

                        Ajout_améliorations_promotion(perso_dh, 9, "carrière exaltée", carrière_exaltée.nom)
                    Else
                        MsgBox("Impossible de récupérer la carrière exaltée d'id " & perso_dh.carrière_exaltée)
                    End If

                Else
                    MsgBox("Il n'y a aucune carrière exaltée disponible !")
                    Exit Sub
                End If 'vérif avant récupération si la liste des carrières exaltées est non vide

            End If 'vérif si la promo est égale à 9 (carrière exaltée)

            ' Below rank 9, the promotion name comes from the plan entry for the new rank. That
            ' entry must already hold a single id that exists in liste_promotions_darkheresy.
            If perso_dh.promotion < 9 Then
                Ajout_améliorations_promotion(perso_dh, perso_dh.promotion, perso_dh.carrière, Récupère_élément_par_param(W40KCG.liste_promotions_darkheresy, perso_dh.plan_de_carrière(perso_dh.promotion), "id").nom)
            Else
                ' From rank 9 upward, the exalted career's name is used both as the career and as
                ' the promotion name.
                Dim carrière_exaltée As base_avec_effet_et_condition = Récupère_élément_par_param(W40KCG.liste_carrières_exaltées_darkheresy, perso_dh.carrière_exaltée, "id")
                If carrière_exaltée IsNot Nothing Then
                    Ajout_améliorations_promotion(perso_dh, perso_dh.promotion, carrière_exaltée.nom, carrière_exaltée.nom)
                Else
                    MsgBox("Impossible de récupérer la carrière exaltée d'id " & perso_dh.carrière_exaltée)
                End If

            End If

        Else
            ' The marker is recorded only when the flag changes, so undoing a later action in the
            ' same rank does not clear it.
            If perso_dh.dépense_xp_dans_promo.Equals(False) Then
                effet_ajouté = effet_ajouté & "/" & "dépense_xp_dans_promo" & ";" & "true"
            End If
            perso_dh.dépense_xp_dans_promo = True
        End If

    End Sub

#Region "chargement et gestion du retour arrière"

    Private Sub DH_perso_v3_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'si aucun personnage n'est ouvert
        If W40KCG.nom_perso_ouvert = "" Then
            Try

            Catch ex As Exception

            End Try

            ' With no character open, only the display is refreshed. Otherwise the named character
            ' is loaded.
            Traitement_de_réaffichage_et_de_recalcul()
        Else
            Charger_perso(W40KCG.nom_perso_ouvert)
        End If

    End Sub

    'charge le personnage sauvegardé : les compétences, talents et traits lus (seuls ceux qui ont un rang sont sauvegardés) remplacent ceux des listes complètes créées à l'ouverture
    Private Sub Charger_perso(ByVal fichier As String)
        Dim perso_lu As personnage_darkheresy = Lire_perso(fichier)
        perso_lu.competences = Fusion_liste(perso_dh.competences, perso_lu.competences)
        perso_lu.talents = Fusion_liste(perso_dh.talents, perso_lu.talents)
        perso_lu.traits = Fusion_liste(perso_dh.traits, perso_lu.traits)
        If perso_lu.améliorations Is Nothing Then perso_lu.améliorations = perso_dh.améliorations
        perso_dh = perso_lu
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Function Fusion_liste(Of T)(ByVal liste_complète As List(Of T), ByVal liste_lue As List(Of T)) As List(Of T)
        If liste_lue Is Nothing Then Return liste_complète
        For Each élément In liste_lue
            Dim existant = Récupère_élément_par_param(liste_complète, CObj(élément).nom, "nom")
            If existant IsNot Nothing Then
                liste_complète(liste_complète.IndexOf(existant)) = élément
            Else
                liste_complète.Add(élément)
            End If
        Next
        Return liste_complète
    End Function

    'à la fermeture, proposer la sauvegarde ; si la fiche se ferme, les menus du personnage reviennent
    Private Sub DH_perso_v3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Select Case MsgBox("Voulez-vous sauvegarder ?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question)
            Case MsgBoxResult.Yes : ToolStrip_bouton_sauvegarder.PerformClick()
            Case MsgBoxResult.Cancel : e.Cancel = True : Exit Sub
        End Select
        W40KCG.NouveauPersoToolStripMenuItem.Enabled = True
        W40KCG.OuvrirPersoToolStripMenuItem.Enabled = True
        W40KCG.FermerPersoToolStripMenuItem.Enabled = False
        W40KCG.ChoixDuJeuToolStripMenuItem.Enabled = True
    End Sub

    'bouton de retour arrière
    'lorsque l'on appuye dessus cela annule la dernière action effectuée, et donc retire tous les effets
    'correspondant à cette action
    Private Sub ToolStripButton_annuler_Click(sender As Object, e As EventArgs) Handles ToolStripButton_annuler.Click

        Dim info_action_annulée As String '.format valeur_amel/définition_amel/dépense_xpdanspromo[true/false]
        Dim nom_action As String

        ' Undo works only on the last recorded action, so at least one must exist. An entry
        ' holding "||--||" also lowers an improvement's rank. For
        ' "comp;x;1/cout;100||--||amel7/car;fm;5", the entry is rewritten to
        ' "comp;x;1/cout;100/car;fm;5" and "amel7" loses one rank.
        If perso_dh.liste_des_actions_annulables.Values(perso_dh.liste_des_actions_annulables.Count - 1).Contains("||--||") Then

            'on doit récupérer l'info de la valeur qui doit être changée dans les emélioration
            Dim element_a_changer() As String = Split(perso_dh.liste_des_actions_annulables.Values(perso_dh.liste_des_actions_annulables.Count - 1), "||--||")
            'forme de element_à_changer : valeur/definition_amélioration||--||liste_effet;liste;de;l;action

            If element_a_changer(1).Contains("/") Then
                'cela veut dire qu'il y a peut-être plusieurs effets découlant de l'amélioration
                'on récupère donc toutes les autres amélioration
                Dim liste_effet_autre_amelio() As String = Split(element_a_changer(1), "/")
                ' Every piece after the first "/" of the second part is an effect to undo and is
                ' moved to the first part. Only piece 0 stays as the improvement id.
                For boucle As Integer = 1 To liste_effet_autre_amelio.Count - 1
                    'la partie avant le || ne doit pas être vide pour être réinjecté dans la liste des effets à annuler
                    'si elle est vide, cela veut dire que c'est la première amélioration et que l'on est toujours trop haut rang
                    'il faudra passer à un rang inférieur
                    If Not element_a_changer(0).Equals("") Then
                        element_a_changer(0) = element_a_changer(0) & "/"
                    End If
                    element_a_changer(0) = element_a_changer(0) & liste_effet_autre_amelio(boucle)
                Next
                element_a_changer(1) = liste_effet_autre_amelio(0)
            End If
            'on met à jour la liste d'actions annulables afin d'avoir un info propre
            perso_dh.liste_des_actions_annulables(perso_dh.liste_des_actions_annulables.Keys(perso_dh.liste_des_actions_annulables.Count - 1)) = element_a_changer(0)

            'et on va devoir changer la valeur du rang dans les améliorations
            Dim amelioration = Récupère_élément_par_param(perso_dh.améliorations, element_a_changer(1), "id")
            If amelioration IsNot Nothing Then
                'on modifie la valeur de l'amelio
                amelioration.rang -= 1
            Else
                MsgBox("Impossible de trouver l'amélioration ayant pour identifiant " & element_a_changer(1) & " dans l'annulation d'action")
            End If

        End If

        ' The entry is read again after the rewrite above, so the "||--||" marker and the
        ' improvement id are not treated as effects.
        info_action_annulée = perso_dh.liste_des_actions_annulables.Values(perso_dh.liste_des_actions_annulables.Count - 1)

        'on vérifie si la dépense de l'xp est prévue par l'action dans la promotion
        If info_action_annulée.Contains("/dépense_xp_dans_promo;true") Then

            'la dépense de l'xp dans la promo est autorisée
            'suite au retour à l'action, on doit noter que le perso n'a plus le droit à dépenser de l'xp dans sa promo
            info_action_annulée = Replace(info_action_annulée, "/dépense_xp_dans_promo;true", "")

            ' This reverses the "/dépense_xp_dans_promo;true" marker that Verif_passage_niveau
            ' records only when the flag goes from False to True.
            perso_dh.dépense_xp_dans_promo = False

        End If

        ' Action names are compared in lowercase from here on, including the prefix tests below.
        nom_action = StrConv(perso_dh.liste_des_actions_annulables.Keys(perso_dh.liste_des_actions_annulables.Count - 1), VbStrConv.Lowercase)

        'on supprime les effets apportés par l'action à annuler
        If Not info_action_annulée Is Nothing Then
            Dim liste_effet() As String = Split(info_action_annulée, "/")
            For boucle As Integer = 0 To liste_effet.Count - 1
                'si c'était un bonus prévu par l'action, on ne retire pas l'avantage du bonus prévu par l'action
                If nom_action.StartsWith("bonus :") And liste_effet(boucle).StartsWith("comp;") Then
                    Ajout_effet(liste_effet(boucle), perso_dh)
                Else
                    Ote_effet(liste_effet(boucle), perso_dh)
                End If
            Next
        End If

        'on supprime l'action du form
        perso_dh.liste_des_actions_annulables.Remove(perso_dh.liste_des_actions_annulables.Keys(perso_dh.liste_des_actions_annulables.Count - 1))

        'dans certains cas , il y a des actions non gérées par les effets à retirer, elles sont spéciales, elles ne font rien ou sont des répétitions du changement d'effet
        'elle sont gérées en dessous
        Select Case nom_action
            Case "choix d'une divination impériale"
                ComboBox_divination.SelectedItem = Nothing
                ComboBox_divination.Enabled = True
                bouton_aleat_divination.Enabled = True
                Label_score_divination.Text = "(00)"
                perso_dh.divination = ""
            ' The sub-world, appearance buttons and career all depend on the world of origin, so
            ' they are reset and locked until a world is chosen again.
            Case "choix d'un monde d'origine"
                ComboBox_monde_origine.Enabled = True
                bouton_aleat_monde_origine.Enabled = True
                perso_dh.monde_origine = ""
                perso_dh.type_monde_origine = ""
                ComboBox_monde_origine.SelectedItem = Nothing
                ComboBox_origine.Enabled = False
                ComboBox_origine.SelectedItem = Nothing
                bouton_aleat_origine.Enabled = False
                GroupBox_origine.Text = "Origine"
                bouton_age.Enabled = False
                bouton_peau.Enabled = False
                bouton_cheveux.Enabled = False
                bouton_yeux.Enabled = False
                ComboBox_particularités.Enabled = False
                bouton_particularité.Enabled = False
                Bouton_corpulence.Enabled = False
                ComboBox_carriere.SelectedItem = Nothing
            Case "choix d'un sous-monde d'origine"
                perso_dh.sousmonde_origine = ""
                ComboBox_origine.Enabled = True
                bouton_aleat_origine.Enabled = True
            Case "choix d'une carrière"
                perso_dh.carrière = ""
                ' The plan and the improvements come from the career, so both are cleared
                ' entirely.
                perso_dh.plan_de_carrière.Clear()
                perso_dh.améliorations.Clear()
            Case "choix d'une assermentation"
                ComboBox_assermentation.SelectedItem = Nothing
                ComboBox_assermentation.Enabled = True
                bouton_aleat_assermentation.Enabled = True
                Label_score_assermentation.Text = "(00)"
                perso_dh.assermentation = ""
            Case "choix d'un historique"
                perso_dh.historique = ""
            Case "choix d'une promotion alternative"
                'il faut supprimer la promo alternative
                ' par la même occasion, on va modifier les coûts des promotions 2 à 8 répétant les promotions suivantes
                Dim promo As String = ""
                ' This uses the list without the XP marker. In an effect of the form
                ' "switch;promo;x;id", field 3 is the promotion id, and the last such effect wins.
                Dim liste_effet() As String = Split(info_action_annulée, "/")
                For boucle As Integer = 0 To liste_effet.Count - 1
                    'cela signifie que l'effet supprime la promotion du plan de carrière dès le début
                    If liste_effet(boucle).StartsWith("switch;promo;") Then
                        'dans ce cas, l'effet de la promotion à supprimer pour annuler est l'effet qui apparaît directement
                        'on récupère donc l'id de la promotion directement dans cet effet
                        Dim effet_donne() As String = Split(liste_effet(boucle), ";")
                        promo = effet_donne(3)
                    End If
                Next

                If Not promo.Equals("") Then
                    'on récupère la promo à l'aide de son identifiant obtenu précédemment
                    Dim promotion As promotions_personnage = Récupère_élément_par_param(W40KCG.liste_promotions_darkheresy, promo, "id")
                    If promotion IsNot Nothing Then
                        'on récupère les améliorations ajoutées par la promotion alternative
                        Suppression_améliorations_promotion(perso_dh, "promotion", promotion.nom)
                    Else
                        MsgBox("La promotion alternative n'a pas été trouvée")
                    End If

                Else
                    MsgBox("L'id de la promotion alternative n'a pas été trouvé")
                End If

                ' Costs are recalculated for the current rank once the alternative promotion is
                ' gone.
                Modif_cout_améliorations(perso_dh, perso_dh.promotion, False)
            Case "choix d'une cellule inquisitoriale"
                'il faut mettre la case cellule à vide
                Ote_améliorations_promotion(perso_dh, 1, "cellule inquisitoriale", perso_dh.cellule_inquisitoriale)
                ' "-" marks the absence of a cell here, not an empty string.
                perso_dh.cellule_inquisitoriale = "-"
            Case Else
                'on vérifie si le choix était lié à une dépense d'xp
                If nom_action.StartsWith("dépense d'xp") Then

                    ' XP has already been refunded by the removed effects. If the remaining spent
                    ' XP no longer reaches the current rank, that rank's improvements are removed
                    ' and the character drops one rank. Only one rank is dropped per undo.
                    If Rang_après_dépense(perso_dh.xp_actuel) < perso_dh.promotion Then
                        'on supprime les améliorations liées à la promotion
                        Ote_améliorations_promotion(perso_dh, perso_dh.promotion, Nothing, Nothing)

                        perso_dh.promotion -= 1
                        ' Back at the previous rank, XP had already been spent in it, so the flag
                        ' is set again.
                        perso_dh.dépense_xp_dans_promo = True
                    End If

                ElseIf nom_action.StartsWith("choix d'une expérience vécue : ") Then
                    'si c'est une expérience vécue, il faut supprimer l'experience de la liste des xp vecus
                    'et les éventuelles améliorations permises par le rang en promotion
                    Dim texte_xp_vécue As String = Replace(nom_action, "choix d'une expérience vécue : ", "")
                    ' The text comes from nom_action, so it is in lowercase.
                    perso_dh.liste_xp_vécues.Remove(texte_xp_vécue)

                    'on supprime les améliorations permises par l'xp vécues
                    Ote_améliorations_promotion(perso_dh, 1, "expérience vécue", texte_xp_vécue)

                    ' This is the same rank check as for spent XP, because a life experience also
                    ' changes the XP spent.
                    If Rang_après_dépense(perso_dh.xp_actuel) < perso_dh.promotion Then
                        'on supprime les améliorations liées à la promotion
                        Ote_améliorations_promotion(perso_dh, perso_dh.promotion, Nothing, Nothing)

                        perso_dh.promotion -= 1
                        perso_dh.dépense_xp_dans_promo = True
                    End If
                End If
        End Select

        'on recharge l'affichage des infos du personnage
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

#End Region

End Class
