Option Compare Text
Option Strict Off
Option Explicit On
Partial Public Class RT_perso_v3
    Inherits System.Windows.Forms.Form

    'région du choix des options de base :


    Private Sub Bouton_annule_dernière_action_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bouton_annule_dernière_action.Click

        ' Undo always works on the last recorded entry, so the list must hold at least one action.
        ' An entry containing "||--||" has the form "effects||--||upgrade id" and also raised the
        ' rank of an existing amélioration.
        If perso_rt.liste_des_actions_annulables.Values(perso_rt.liste_des_actions_annulables.Count - 1).Contains("||--||") Then
            ' dans ce cas, il faut virer (remplacé par un ajout si le contexte le permet) l oupgrade subi par l'amélioration du perso
            Dim texte_upgrade_annulé = Split(perso_rt.liste_des_actions_annulables.Values(perso_rt.liste_des_actions_annulables.Count - 1), "||--||")
            ' Only the first "/"-separated piece after the marker is the id. Any later pieces are
            ' effects and are moved back to the effects side. Example: "a/b||--||12/c" gives
            ' effects "a/b/c" and id "12".
            If texte_upgrade_annulé(1).Contains("/") Then
                Dim split_effets_pour_assemblage_liste_effet = Split(texte_upgrade_annulé(1), "/")
                For nt = 1 To split_effets_pour_assemblage_liste_effet.Count - 1
                    ' Adds a separator only when the effects side is not empty, so no leading "/"
                    ' is produced.
                    If Not texte_upgrade_annulé(0).Equals("") Then
                        texte_upgrade_annulé(0) &= "/"
                    End If
                    texte_upgrade_annulé(0) &= split_effets_pour_assemblage_liste_effet(nt)
                Next
                texte_upgrade_annulé(1) = split_effets_pour_assemblage_liste_effet(0)
            End If
            ' Writes the entry back without the marker and id, because the effect reversal below
            ' reads this same last value again.
            perso_rt.liste_des_actions_annulables(perso_rt.liste_des_actions_annulables.Keys(perso_rt.liste_des_actions_annulables.Count - 1)) = texte_upgrade_annulé(0)

            ' maintenant, on recherche l'amélioration
            Dim amélioration_upgradée = fonctions_v3.Récupère_élément_par_param(perso_rt.Améliorations, texte_upgrade_annulé(1), "id")
            If Not amélioration_upgradée Is Nothing Then
                ' Undoing the upgrade lowers the rank by one rather than removing the
                ' amélioration.
                amélioration_upgradée.rang -= 1
            Else
                MsgBox("Impossible de trouver l'amélioration ayant pour identifiant " & texte_upgrade_annulé(1) & " dans l'annulation d'action")
            End If

        End If

        'on récupère efficacement l'action annulée (l'histoire de l'heure et de la minute pourrait bien merder là ducoup...)
        Dim action_annulée As String = perso_rt.liste_des_actions_annulables.Values(perso_rt.liste_des_actions_annulables.Count - 1)

        ' This flag is not an effect. It is stripped before the "/" split so that it never reaches
        ' Ote_effet.
        If action_annulée.Contains("/dépense_xp_dans_promo;true") Then   ' car dans le cas d'une dépense d'xp dans une amélioration de promo non actée (la promo pouvant ou non être gagnée), on veut pas virer la promo floue qui est gagnée dans l'annulation
            action_annulée = Replace(action_annulée, "/dépense_xp_dans_promo;true", "", , , CompareMethod.Text)
            perso_rt.dépense_xp_dans_promo = False
        End If

        ' The key is lowercased, so the StartsWith tests below only match because their prefixes
        ' are lowercase. Select Case needs no lowercasing because Option Compare Text makes it
        ' case-insensitive, which is why the mixed-case labels such as "Choix d'un héritage" still
        ' match.
        Dim Clé_annulée As String = StrConv(perso_rt.liste_des_actions_annulables.Keys(perso_rt.liste_des_actions_annulables.Count - 1), VbStrConv.Lowercase)

        'on ote ou on ajoute les effets de la ou des commandes philosophiquement opposées
        If Not action_annulée Is Nothing Then
            ' Each "/"-separated effect of the action is reversed on its own, in stored order.
            Dim split_effets_de_la_fonction = Split(action_annulée, "/")
            For nt = 0 To split_effets_de_la_fonction.Count - 1
                'mise en exergue du cas rare du choix d'une carrière proposant des comp. 
                If Clé_annulée.StartsWith("bonus :") And split_effets_de_la_fonction(nt).StartsWith("comp;") Then
                    ' dans ce cas, on ajoute des comp gagnées lors de la dépense, elles ne sont pas à supprimer
                    fonctions_v3.Ajout_effet(split_effets_de_la_fonction(nt), perso_rt)
                Else
                    ' The entry is removed from the undo list only after its effects have been
                    ' reversed. The Select below works from the saved key, not from the list.
                    fonctions_v3.Ote_effet(split_effets_de_la_fonction(nt), perso_rt)
                End If

            Next

        End If


        'On ote l'action des actions annulables
        perso_rt.liste_des_actions_annulables.Remove(perso_rt.liste_des_actions_annulables.Keys(perso_rt.liste_des_actions_annulables.Count - 1))

        ' on annule les commandes autres que la dépense d'xp.
        Select Case Clé_annulée

            ' Origin-path choices are reset to "-", the value used for "not chosen".
            Case "choix d'un monde natal"
                ' on réinitialise le monde natal
                ' note, il peut y avoir des effets qui en résultent directement, en lien avec celui ci ...
                ' On y va donc à l'ancienne et on effectue des traitements aspécifiques au cas par cas. 

                perso_rt.monde_natal = "-"
                perso_rt.type_monde_origine = "-"

            Case "choix d'une carrière"

                perso_rt.Carrière = "-"
                ' Undoing a career drops every amélioration, not only the ones tied to the career.
                perso_rt.Améliorations.Clear()
                ' The ork klan is kept when the home world is "ork", because the klan is then
                ' still valid without the career.
                If Not perso_rt.monde_natal.Equals("ork") Then
                    perso_rt.klan_ork = "-"
                End If

            Case "Choix d'un héritage"

                perso_rt.héritage = "-"


            Case "Choix d'un appel de l'espace"
                perso_rt.Appel_espace = "-"

            Case "Choix d'une épreuve"
                perso_rt.épreuve = "-"

            Case "Choix d'une motivation"
                perso_rt.motivation = "-"


            Case "Choix d'une lignée de personnage"
                perso_rt.lignée_perso = "-"


            Case "Choix d'une lignée de navigator"
                perso_rt.Lignée_navigator = "-"

            Case "choix d'un poste d'équipage"
                perso_rt.Poste_equipage = "-"

            Case Else
                ' The key does not say which characteristic was raised. Only the promotion rank is
                ' rechecked against the current spent XP.
                If Clé_annulée.StartsWith("dépense d'xp") Then
                    'on sait seulement qu'un truc a été dépensé mais pas forcément le bon en cas d'upgrade de carac. 
                    Dim Si_on_fait_un_upgrade_de_carac = fonctions_v3.Rang_après_dépense(perso_rt.xp_actuel)

                    ' When the rank reachable with the remaining spend is below the current
                    ' promotion, the last promotion is withdrawn.
                    If Si_on_fait_un_upgrade_de_carac < perso_rt.promotion Then
                        ' This runs before the decrement because it needs the rank being
                        ' withdrawn.
                        fonctions_v3.Ote_améliorations_promotion(perso_rt, perso_rt.promotion)
                        perso_rt.promotion -= 1
                        ' The flag makes the next promotion gain count as already accepted.
                        perso_rt.dépense_xp_dans_promo = True ' l'action précédente n'a pas été supprimée, une promo pourrait être gagnée valider l'annulé implique donc l'acceptation de la promo à venir.
                    End If

                ElseIf Clé_annulée.StartsWith("choix d'une expérience vécue : ") Then
                    'on va passer par un crochet pour savoir quelle Xp vécue a été sélectionnée. 
                    Dim Xp_vécue_choisie = Replace(Clé_annulée, "choix d'une expérience vécue : ", "")
                    ' The name comes from the lowercased key, so it is lowercase here.
                    perso_rt.Xp_vécues.Remove(Xp_vécue_choisie)
                    ' ensuite, même combine qu'au_dessus
                    fonctions_v3.Ote_améliorations_promotion(perso_rt, 1, "expérience vécue", Xp_vécue_choisie)
                    ' Same rank recheck as for a plain XP spend, because removing the experience
                    ' can also drop the promotion.
                    Dim Si_on_fait_un_upgrade_de_carac = fonctions_v3.Rang_après_dépense(perso_rt.xp_actuel)
                    If Si_on_fait_un_upgrade_de_carac < perso_rt.promotion Then   ' ici, la seule technique c'est d'osciller sur une carac spé, pas solide comme solution. 
                        fonctions_v3.Ote_améliorations_promotion(perso_rt, perso_rt.promotion)
                        perso_rt.promotion -= 1
                        perso_rt.dépense_xp_dans_promo = True ' l'action précédente n'a pas été supprimée, une promo pourrait être gagnée valider l'annulé implique donc l'acceptation de la promo à venir.
                    End If

                ElseIf Clé_annulée.StartsWith("choix d'une promotion alternative : ") Then
                    ' dans ce cas, il faut annuler deux choses : les effets de la promotion, mais aussi les upgrades effectués sur la promo ! 
                    Dim Promotion_alternative_choisie = Replace(Clé_annulée, "choix d'une promotion alternative : ", "")
                    ' faut d'abord l'identifier dans la liste des promos pour identifier le Rang où l'upgrade a eu lieu
                    Dim Promotion_alternative As promotions_roguetrader = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_promotions_roguetrader, Promotion_alternative_choisie, "nom")
                    ' The promotion is looked up by name in the form's master list. It stays at
                    ' the current rank; only its content is undone.
                    If Not Promotion_alternative Is Nothing Then
                        ' on vire les effets
                        fonctions_v3.Ote_améliorations_promotion(perso_rt, perso_rt.promotion, "promotion", Promotion_alternative.nom)

                        ' The career plan slot for this rank goes back to holding its own rank
                        ' number as text.
                        perso_rt.Plan_de_carrière(perso_rt.promotion) = perso_rt.promotion.ToString
                        ' Only améliorations bought at the current promotion rank are touched, and
                        ' their cost is halved. Running this undo twice halves them twice.
                        For Each am In perso_rt.Améliorations
                            If Not am.promotion.Equals(perso_rt.promotion) Then
                                Continue For
                            End If
                            am.cout /= 2
                        Next

                    Else
                        ' The message text is shown to the user as written.
                        MsgBox("Impossible Decimal trouver la promotion alternative " & Promotion_alternative_choisie)
                    End If
                End If

        End Select

        'on raffiche tout ça tant qu'à faire, sNif
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    ''' <summary>
    ''' Tags have the form "carrière;name". A name not found in the list shows nothing, unlike the
    ''' other origin labels, which show a message.
    ''' </summary>
    Private Sub Label_carrieres_click(ByVal sender As Object, ByVal e As EventArgs) Handles Label_libre_marchand.Click, Label_navigator.Click, Label_astropathe.Click, Label_sénéchal.Click, Label_missionnaire.Click, Label_explorator.Click, Label_maître_du_vide.Click, Label_archimilitant.Click
        'on va chercher le base effet index correspondant
        Dim nom_appel = Replace(sender.tag, "carrière;", "")
        Dim résultat_recherche_carrière As carrières_roguetrader = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_carrières_roguetrader, nom_appel, "nom")
        If Not résultat_recherche_carrière Is Nothing Then
            Details_voie_origine("carrière", résultat_recherche_carrière.nom, fonctions_v3.Rendre_texte_lisible(résultat_recherche_carrière.effet), True)
        End If


    End Sub


    Private Sub Label_monde_natal_click(ByVal sender As Object, ByVal e As EventArgs) Handles label_monde_natal_monde_mortel_cours_colonisation.Click, label_monde_natal_noblesse_enfant_dynastique.Click, label_monde_natal_monde_imperial_monde_penal.Click, label_monde_natal_monde_ruche_flotte.Click, label_monde_natal_monde_forge_monde_forteresse.Click, label_monde_natal_hors_monde_castellien.Click

        ' Tags have the form "prefix;name1;name2…". Index 0 is the prefix and is skipped, so a tag
        ' with no ";" displays nothing.
        Dim Entrées_à_traiter = Split(sender.tag, ";")
        For ind = 1 To Entrées_à_traiter.Count - 1
            Dim résultat_recherche As mondes_roguetrader = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_mondes_roguetrader, Entrées_à_traiter(ind), "nom")
            'l'idée c'est que normalement que le premier paragraphe s'inscrit dans la voie du monde natal
            If Not résultat_recherche Is Nothing Then
                ' The first name replaces the detail text and later names are appended below it.
                ' The order of names in the tag is therefore the display order.
                If ind.Equals(1) Then
                    Details_voie_origine("monde natal", résultat_recherche.nom, fonctions_v3.Rendre_texte_lisible(résultat_recherche.effet), True)
                Else
                    Details_voie_origine("monde natal", résultat_recherche.nom, fonctions_v3.Rendre_texte_lisible(résultat_recherche.effet), False)
                End If
            Else
                MsgBox(Entrées_à_traiter(ind) & " nothing")
            End If


        Next

    End Sub

    Private Sub Label_heritage_click(ByVal sender As Object, ByVal e As EventArgs) Handles label_heritage_indigent_survivant_bordure.Click, label_heritage_privilegie_service_trone.Click, label_heritage_puits_science_survivant_bordure.Click, label_heritage_fils_credo_service_trone.Click, label_heritage_mercenaire_origine_surnaturelle.Click, label_heritage_vaurien_origine_surnaturelle.Click

        Dim Entrées_à_traiter = Split(sender.tag, ";")
        For ind = 1 To Entrées_à_traiter.Count - 1
            Dim résultat_recherche As base_effet_index_roguetrader = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_héritages_roguetrader, Entrées_à_traiter(ind), "nom")
            'l'idée c'est que normalement que le premier paragraphe s'inscrit dans la voie du monde natal
            If Not résultat_recherche Is Nothing Then
                If ind.Equals(1) Then
                    Details_voie_origine("héritage", résultat_recherche.nom, fonctions_v3.Rendre_texte_lisible(résultat_recherche.effet), True)
                Else
                    Details_voie_origine("héritage", résultat_recherche.nom, fonctions_v3.Rendre_texte_lisible(résultat_recherche.effet), False)
                End If
            Else
                MsgBox(Entrées_à_traiter(ind) & " nothing")
            End If


        Next
    End Sub

    Private Sub Label_appel_espace_click(ByVal sender As Object, ByVal e As EventArgs) Handles label_appel_espace_criminel_croisade.Click, label_appel_espace_elu_destinee_nouveaux_horizons.Click, label_appel_espace_devot_nouveaux_horizons.Click, label_appel_espace_lie_devoir_chasseur.Click, label_appel_espace_felon_croisade.Click, label_appel_espace_impur_chasseur.Click

        Dim Entrées_à_traiter = Split(sender.tag, ";")
        For ind = 1 To Entrées_à_traiter.Count - 1
            Dim résultat_recherche As base_effet_index_roguetrader = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_appels_espace_roguetrader, Entrées_à_traiter(ind), "nom")
            'l'idée c'est que normalement que le premier paragraphe s'inscrit dans la voie du monde natal
            If Not résultat_recherche Is Nothing Then
                If ind.Equals(1) Then
                    Details_voie_origine("appel de l'espace", résultat_recherche.nom, fonctions_v3.Rendre_texte_lisible(résultat_recherche.effet), True)
                Else
                    Details_voie_origine("appel de l'espace", résultat_recherche.nom, fonctions_v3.Rendre_texte_lisible(résultat_recherche.effet), False)
                End If
            Else
                MsgBox(Entrées_à_traiter(ind) & " nothing")
            End If


        Next
    End Sub

    Private Sub Label_epreuve_click(ByVal sender As Object, ByVal e As EventArgs) Handles label_epreuve_souffle_guerre_tenebres.Click, label_epreuve_mortelle_vendetta_tenebres.Click, label_epreuve_sombre_odyssee_mondes_perdus.Click, label_epreuve_naufrage_produit_education.Click, label_epreuve_cataclysme_mondes_perdus.Click, label_epreuve_enrole_force_produit_education.Click

        Dim Entrées_à_traiter = Split(sender.tag, ";")
        For ind = 1 To Entrées_à_traiter.Count - 1
            Dim résultat_recherche As base_effet_index_roguetrader = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_épreuves_roguetrader, Entrées_à_traiter(ind), "nom")
            'l'idée c'est que normalement que le premier paragraphe s'inscrit dans la voie du monde natal
            If Not résultat_recherche Is Nothing Then
                If ind.Equals(1) Then
                    Details_voie_origine("épreuve", résultat_recherche.nom, fonctions_v3.Rendre_texte_lisible(résultat_recherche.effet), True)
                Else
                    Details_voie_origine("épreuve", résultat_recherche.nom, fonctions_v3.Rendre_texte_lisible(résultat_recherche.effet), False)
                End If
            Else
                MsgBox(Entrées_à_traiter(ind) & " nothing")
            End If


        Next
    End Sub

    Private Sub Label_motivations_click(ByVal sender As Object, ByVal e As EventArgs) Handles label_motivation_fortune_excitation.Click, label_motivation_peur.Click, label_motivation_prestige_excitation.Click, label_motivation_fierte_connaissance.Click, label_motivation_renommee_devotion.Click, label_motivation_vengeance_connaissance.Click, label_motivation_tenacite_devotion.Click

        Dim Entrées_à_traiter = Split(sender.tag, ";")
        For ind = 1 To Entrées_à_traiter.Count - 1
            Dim résultat_recherche As base_effet_index_roguetrader = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_motivations_roguetrader, Entrées_à_traiter(ind), "nom")
            'l'idée c'est que normalement que le premier paragraphe s'inscrit dans la voie du monde natal
            If Not résultat_recherche Is Nothing Then
                If ind.Equals(1) Then
                    Details_voie_origine("motivation", résultat_recherche.nom, fonctions_v3.Rendre_texte_lisible(résultat_recherche.effet), True)
                Else
                    Details_voie_origine("motivation", résultat_recherche.nom, fonctions_v3.Rendre_texte_lisible(résultat_recherche.effet), False)
                End If
            Else
                MsgBox(Entrées_à_traiter(ind) & " nothing")
            End If


        Next
    End Sub


    Private Sub Label_lignées_click(ByVal sender As Object, ByVal e As EventArgs) Handles Label_lignée_histoire_longue.Click, Label_lignée_sang_sorcier.Click, Label_lignée_opulence.Click, Label_lignée_disgrace.Click, Label_lignée_maudit_nom.Click, Label_lignée_fiere_tradition.Click
        'on va chercher le base effet index correspondant à la lignée.
        Dim nom_appel = Replace(sender.tag, "lignée;", "")
        ' Same lookup pattern as careers, with the "lignée;" prefix removed.
        Dim résultat_recherche_lignée As lignées_personnages_roguetrader = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_lignées_personnages_roguetrader, nom_appel, "nom")
        If Not résultat_recherche_lignée Is Nothing Then
            Details_voie_origine("lignée", résultat_recherche_lignée.nom, fonctions_v3.Rendre_texte_lisible(résultat_recherche_lignée.effet), True)
        End If

    End Sub

    Private Sub Details_voie_origine(ByVal type_appel As String, ByVal nom_appel As String, ByVal effet_lisible As String, ByVal effet_unique As Boolean)
        'prépare le texte à afficher dans la textbox détail voie origine.

        Dim texte_à_afficher = "Détail "

        ' Picks the French article for the option type. An unlisted type gets no article and the
        ' text reads "Détail " followed by the type.
        Select Case type_appel
            Case "carrière", "motivation", "lignée"
                texte_à_afficher &= "de la "
            Case "héritage", "appel de l'espace", "épreuve"
                ' The trailing space is part of the displayed text, giving "de l' héritage".
                texte_à_afficher &= "de l' "
            Case "monde natal"
                texte_à_afficher &= "du "
        End Select


        ' True clears the previous detail text, while False appends after a blank line.
        If effet_unique Then
            textbox_detail_voie_origine.Text = texte_à_afficher & type_appel & " " & nom_appel & " :" & vbNewLine & effet_lisible
        Else
            textbox_detail_voie_origine.Text &= vbNewLine & vbNewLine & texte_à_afficher & type_appel & " " & nom_appel & " :" & vbNewLine & effet_lisible
        End If


    End Sub

    ''' <summary>
    ''' The same handler serves both buttons. The button's Tag must be exactly "folie" or
    ''' "corruption", or the effect stays empty.
    ''' </summary>
    Private Sub Bouton_ajout_folie_ou_corruption_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bouton_ajout_folie.Click, Bouton_ajout_corruption.Click
        Choix.effet_choisi = "textbox"

        ' The sentinel "textbox" is not numeric, so the dialog always opens at least once. Zero is
        ' accepted and negative input is refused.
        While Not IsNumeric(Choix.effet_choisi) OrElse Choix.effet_choisi.StartsWith("-") OrElse Math.Round(CDbl(Choix.effet_choisi)) > Integer.MaxValue
            'c'est bien beau de faire une servante qui afficher avec une valeur dans le label mais en cas d'erreur elle met plus ce qu'on spécifie avant de rafficher, donc faut doubler à chaque fois le texte. 
            Choix.effet_choisi = "textbox"
            Choix.texte_choix = String.Format("Choisir un nombre de points de {0} à ajouter", sender.tag)
            Choix.ShowDialog()
        End While
        ' CInt rounds decimals to the nearest even integer, so "2,5" gives 2 and "3,5" gives 4.
        Dim Effet_final As String = ""

        Select Case sender.tag ' ça va être le contexte du tag quand je fais le truc suivant.
            Case "folie"
                Effet_final = fonctions_v3.Analyse_effet("car;folie;+" & CInt(Choix.effet_choisi), perso_rt)
            Case "corruption"
                Effet_final = fonctions_v3.Analyse_effet("car;corruption;+" & CInt(Choix.effet_choisi), perso_rt)
        End Select

        ' The undo entry stores the analysed effect with "++" turned into "/", matching the "/"
        ' split used by the undo handler.
        fonctions_v3.Ajout_effet(Effet_final, perso_rt)

        'ici les actions annulables doivent tournicoter. 
        fonctions_v3.Actions_annulables("Ajout de points de " & sender.Tag, Replace(Effet_final, "++", "/", , , CompareMethod.Text), perso_rt.liste_des_actions_annulables)

        'on affiche les réullttas
        Traitement_de_réaffichage_et_de_recalcul()

    End Sub

    ''' <summary>
    ''' Lowering insanity is never recorded for undo.
    ''' </summary>
    Private Sub Bouton_diminuer_folie_Click(sender As Object, e As EventArgs) Handles Bouton_diminuer_folie.Click
        ' la difficulté dans ce cas, c'est que diminuer les points de folie coûte normalement pas mal d'xp, 
        'donc 100xp par point de folie à éviter. 
        Dim prix_de_chaque_point_de_folie As Integer = 0
        Dim SiOuinon As MsgBoxResult = MessageBox.Show("La diminution des points de folie coûte normalement 100 XPs par point. Souhaitez-vous payer le coût ?", "Suppression de points de folie", MessageBoxButtons.YesNo)
        If SiOuinon = MsgBoxResult.Yes Then
            prix_de_chaque_point_de_folie = 100
        End If

        ' Available XP is xp_total minus xp_actuel. Example: 1000 − 750 = 250, 250/100 = 2.5, and
        ' the integer division truncates that to 2, so at most 2 points or the current points,
        ' whichever is smaller.
        Dim Possibilité_max_suppression As Integer = Math.Min((perso_rt.xp_total - perso_rt.xp_actuel) \ 100, perso_rt.points_folie)
        ' When the user declines to pay, the only cap is the current insanity points.
        If prix_de_chaque_point_de_folie.Equals(0) Then
            Possibilité_max_suppression = perso_rt.points_folie
        End If

        Dim Choix_limité_pas_solide As Boolean = False
        Choix.effet_choisi = "textbox"
        ' Loops until the value is numeric and between 0 and the cap. Zero is accepted, which
        ' removes nothing.
        While Choix_limité_pas_solide.Equals(False)
            If IsNumeric(Choix.effet_choisi) Then
                If Not Math.Round(CDbl(Choix.effet_choisi)) < 0 Then
                    If Not Math.Round(CDbl(Choix.effet_choisi)) > Possibilité_max_suppression Then
                        Choix_limité_pas_solide = True
                    End If
                End If
            End If
            If Choix_limité_pas_solide = False Then
                Choix.effet_choisi = "textbox"
                Choix.texte_choix = String.Format("Choisir un nombre de points de folie à supprimer (maximum {0})", Possibilité_max_suppression)
                Choix.ShowDialog()
            End If

        End While
        ' The points are subtracted and xp_actuel grows by 100 per point when paying. The cap
        ' above keeps xp_actuel within xp_total.
        Dim nombre_de_points As Integer = CInt(Choix.effet_choisi)

        ' on vire le nombre de points
        perso_rt.points_folie -= nombre_de_points
        'on paye le coût. 
        perso_rt.xp_actuel += nombre_de_points * prix_de_chaque_point_de_folie
        Traitement_de_réaffichage_et_de_recalcul()

    End Sub

    Private Sub Bouton_diminuer_corruption_Click(sender As Object, e As EventArgs) Handles Bouton_diminuer_corruption.Click
        Choix.effet_choisi = "textbox"
        ' Loops until the value is numeric, not negative, and no more than the current corruption
        ' points. An over-large value is reset to the sentinel to force another prompt.
        While Not IsNumeric(Choix.effet_choisi) OrElse Choix.effet_choisi.StartsWith("-") OrElse Math.Round(CDbl(Choix.effet_choisi)) > Integer.MaxValue
            Choix.effet_choisi = "textbox"
            Choix.texte_choix = String.Format("Choisir un nombre de points de corruption à supprimer (maximum {0})", perso_rt.points_corruption)
            Choix.ShowDialog()
            If IsNumeric(Choix.effet_choisi) Then
                If Math.Round(CDbl(Choix.effet_choisi)) > perso_rt.points_corruption Then
                    Choix.effet_choisi = "textbox"
                End If
            End If
        End While

        ' This is applied as a negative characteristic effect and is never recorded for undo.
        fonctions_v3.Ajout_effet("car;corruption;-" & CInt(Choix.effet_choisi), perso_rt)

        'on affiche les réullttas
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_ajout_xp_Click(sender As Object, e As EventArgs) Handles bouton_ajout_xp.Click
        Choix.effet_choisi = "textbox"
        ' Negative amounts are accepted and lower xp_total. After a first non-numeric entry the
        ' prompt is prefixed with the error text.
        While Not IsNumeric(Choix.effet_choisi) OrElse Math.Round(CDbl(Choix.effet_choisi)) > Integer.MaxValue OrElse Math.Round(CDbl(Choix.effet_choisi)) < Integer.MinValue
            Choix.texte_choix = "Choisir le montant d'XP à ajouter. Les chiffres négatifs retrancheront l'xp disponible."
            If Not Choix.effet_choisi.Equals("textbox") Then
                Choix.texte_choix = "Entrée incorrecte !!! " & Choix.texte_choix
            End If
            Choix.effet_choisi = "textbox"
            Choix.ShowDialog()
        End While
        'récupérer le nombre d'xp, tout ça.
        perso_rt.xp_total += CInt(Choix.effet_choisi)

        'On affiche
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub


End Class
