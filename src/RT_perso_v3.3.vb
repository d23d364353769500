' Event handlers that let the user preview, confirm or roll each background choice of a character:
' career, home world, heritage, call of the void, trial, motivation, character lineage and
' navigator lineage. Changing a combo box looks the item up by its lowercased name, shows its
' effect as a tooltip and enables the matching validate button. Validating looks the item up
' again, turns its effect string into a concrete effect with Analyse_effet, applies it with
' Ajout_effet, records it with Actions_annulables, stores the name on perso_rt, then refreshes the
' form. The random buttons only set SelectedIndex, so the selection handler does the preview and
' validation stays a separate step. The form field effet_ajouté carries the analysed effect from
' analysis through application to the undo record.
Option Compare Text

Imports System.Math

Partial Public Class RT_perso_v3
    Inherits System.Windows.Forms.Form


#Region "Choix carrières, mondes natals, héritages, épreuves, motivations, appels de l'espace, lignée de naviguateur et de personnage"

    ''' <summary>
    ''' Preview only: nothing is applied to perso_rt here. If the lookup finds no item, the validate
    ''' button keeps whatever state it had before.
    ''' </summary>
    Private Sub ComboBox_carrières_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_carrières.SelectedIndexChanged

        ' SelectedItem is Nothing when no entry is selected (SelectedIndex -1), and that is the
        ' only case that disables the button.
        If ComboBox_carrières.SelectedItem IsNot Nothing Then
            ' The displayed text is lowercased before the lookup, so the "nom" values in the list
            ' must be stored in lowercase to match.
            Dim carrière_choisie As carrières_roguetrader = Récupère_élément_par_param(W40KCG.liste_carrières_roguetrader, StrConv(ComboBox_carrières.SelectedItem, vbLowerCase), "nom")
            If carrière_choisie IsNot Nothing Then
                ' The raw effect string is turned into readable text by Rendre_texte_lisible
                ' before it is shown in the tooltip.
                Affiche_tooltip(ToolTip1, Rendre_texte_lisible(carrière_choisie.effet), Nothing, ComboBox_carrières)
                bouton_valide_carrière.Enabled = True
            End If
        Else
            bouton_valide_carrière.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Confirms the career and also sets up the advance lists that depend on it.
    ''' </summary>
    Private Sub Bouton_valide_carrière_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_valide_carrière.Click
        ' Clears the preview tooltip first, so it is cleared even when the lookup below finds
        ' nothing.
        ToolTip1.SetToolTip(ComboBox_carrières, Nothing)
        Dim carrière_choisie As carrières_roguetrader = Récupère_élément_par_param(W40KCG.liste_carrières_roguetrader, StrConv(ComboBox_carrières.SelectedItem, vbLowerCase), "nom")

        If carrière_choisie IsNot Nothing Then
            ' The analysed result is kept in effet_ajouté so that exactly the same string is
            ' applied and recorded as undoable.
            effet_ajouté = Analyse_effet(carrière_choisie.effet, perso_rt)
            Ajout_effet(effet_ajouté, perso_rt)
            Actions_annulables("choix d'une carrière", effet_ajouté, perso_rt.liste_des_actions_annulables)
            perso_rt.Carrière = carrière_choisie.nom
            ' Unlike the other validate handlers in this region, this one disables its button once
            ' the choice is applied.
            bouton_valide_carrière.Enabled = False
            ' Both calls run only after perso_rt.Carrière has been set, because the first one
            ' receives that name as its last argument.
            Ajout_améliorations_promotion(perso_rt, 1, "carrière", perso_rt.Carrière)
            Ajout_améliorations_promotion(perso_rt, 1, "amélioration élite", "amélioration élite")

            ' Runs after the career effect is applied, so any armour that effect added to
            ' perso_rt.Armures is also marked as worn.
            For Each armure In perso_rt.Armures
                armure.armure_portée = True
            Next

            ' Called last, so the refresh sees the career name, the advances and the worn armour.
            Traitement_de_réaffichage_et_de_recalcul()

        End If
    End Sub

    ''' <summary>
    ''' aleat(Count, "") - 1 becomes a zero-based index. Setting SelectedIndex raises
    ''' SelectedIndexChanged, which previews the item but does not validate it.
    ''' </summary>
    Private Sub Bouton_aleat_carrière_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_aleat_carrière.Click
        Dim n As Integer = aleat(ComboBox_carrières.Items.Count, "") - 1
        ComboBox_carrières.SelectedIndex = n
        ' The label shows the one-based number padded to two digits: n = 3 gives "(04)" and n = 11
        ' gives "(12)".
        If n < 9 Then
            Label_carrières.Text = "(0" & n + 1 & ")"
        Else
            Label_carrières.Text = "(" & n + 1 & ")"
        End If
    End Sub

    Private Sub ComboBox_mondes_natals_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_mondes_natals.SelectedIndexChanged

        If ComboBox_mondes_natals.SelectedItem IsNot Nothing Then
            Dim monde_choisi As mondes_roguetrader = Récupère_élément_par_param(W40KCG.liste_mondes_roguetrader, StrConv(ComboBox_mondes_natals.SelectedItem, vbLowerCase), "nom")
            If monde_choisi IsNot Nothing Then
                Affiche_tooltip(ToolTip1, Rendre_texte_lisible(monde_choisi.effet), Nothing, ComboBox_mondes_natals)
                bouton_valide_monde_natal.Enabled = True
            End If
        Else
            bouton_valide_monde_natal.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Confirms the home world. Its effect is split so the wounds part can be applied separately,
    ''' after the other effects and after a fate roll.
    ''' </summary>
    Private Sub Bouton_valide_monde_natal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_valide_monde_natal.Click
        ToolTip1.SetToolTip(ComboBox_mondes_natals, Nothing)
        ' An Endurance roll of 0 means it has not been made yet, and the message requires
        ' Endurance before a home world can be chosen. Nothing is applied in that case.
        If perso_rt.jet_e.Equals(0) Then
            MsgBox("Le score d'Endurance doit être déterminé avant que le Monde Natal ne puisse être choisi !")
        Else
            Dim monde_choisi As mondes_roguetrader = Récupère_élément_par_param(W40KCG.liste_mondes_roguetrader, StrConv(ComboBox_mondes_natals.SelectedItem, vbLowerCase), "nom")

            If monde_choisi IsNot Nothing Then
                Dim effets_classiques As String = ""
                Dim blessures As String = ""

                'On sépare les blessures des autres effets
                Dim effets() As String = Split(monde_choisi.effet, "/")
                ' The effect string is split on "/". A part starting with "car;blessure;be*2" goes
                ' into blessures; if several match, only the last one is kept. All other parts are
                ' joined again with "/".
                For i = 0 To effets.Count - 1
                    If effets(i).StartsWith("car;blessure;be*2") Then
                        blessures = effets(i)
                    Else
                        ' A separator is added only once text already exists, so the rebuilt
                        ' string has no leading "/".
                        If Not effets_classiques.Equals("") Then
                            effets_classiques &= "/"
                        End If
                        effets_classiques &= effets(i)
                    End If
                Next

                'On applique les effets qui ne sont pas des blessures, puis on cherche quel effet appliquer à la caractéristique destin
                effet_ajouté = Analyse_effet(effets_classiques, perso_rt)

                ' monde_choisi.destin holds "range;points" pairs separated by "/". For display,
                ' "1-5;2/6-10;3" becomes "1-5 : 2, 6-10 : 3", which labels the roll.
                Dim destins As String = Replace(monde_choisi.destin, "/", ", ")
                ' The labelled text goes to aleat only as a caption; the ranges are parsed again
                ' below from the raw destin string.
                destins = Replace(destins, ";", " : ")
                ' The roll is matched against the ranges in monde_choisi.destin to decide how many
                ' fate points to add.
                Dim valeur As Integer = aleat(10, "Points de destin : " & destins)
                Dim plages_destins() As String = Split(monde_choisi.destin, "/")

                ' Each entry has the form "low-high;points". The first range that contains the
                ' roll adds "/car;destin;+points" to effet_ajouté. With "1-5;2/6-10;3" and a roll
                ' of 7, the second entry matches and "/car;destin;+3" is appended. If no range
                ' matches, no fate effect is added.
                For j = 0 To plages_destins.Count - 1
                    Dim plages_splittées() As String = Split(plages_destins(j), ";")
                    Dim bornes_plages() As String = Split(plages_splittées(0), "-")

                    ' The string bounds are converted to numbers for the comparison with the
                    ' Integer roll. And does not short-circuit, so both comparisons are always
                    ' evaluated.
                    If valeur >= bornes_plages(0) And valeur <= bornes_plages(1) Then
                        ' The fate effect is appended after Analyse_effet has run, so it is not
                        ' analysed, only applied.
                        effet_ajouté &= "/car;destin;+" & CInt(plages_splittées(1))
                        Exit For
                    End If
                Next

                ' Applies the non-wound effects plus the fate points before the wounds are
                ' analysed.
                Ajout_effet(effet_ajouté, perso_rt)

                ' The wounds part is analysed against perso_rt only after the previous effects are
                ' applied, so any character value it reads already includes them.
                Dim blessures_avec_caractéristiques = Analyse_effet(blessures, perso_rt)
                Ajout_effet(blessures_avec_caractéristiques, perso_rt)

                ' A single undo entry covers both applied strings, joined with "/".
                Actions_annulables("choix d'un Monde Natal", effet_ajouté & "/" & blessures_avec_caractéristiques, perso_rt.liste_des_actions_annulables)
                perso_rt.monde_natal = monde_choisi.nom
                ' The home world type is stored alongside its name.
                perso_rt.type_monde_origine = monde_choisi.type

                Traitement_de_réaffichage_et_de_recalcul()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Same random pick and two-digit label as the career roll, applied to the home world list.
    ''' </summary>
    Private Sub Bouton_aleat_monde_natal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_aleat_monde_natal.Click
        Dim n As Integer = aleat(ComboBox_mondes_natals.Items.Count, "") - 1
        ComboBox_mondes_natals.SelectedIndex = n
        If n < 9 Then
            Label_monde_natal.Text = "(0" & n + 1 & ")"
        Else
            Label_monde_natal.Text = "(" & n + 1 & ")"
        End If
    End Sub

    ''' <summary>
    ''' Preview for heritages; same lookup, tooltip and button logic as the career preview.
    ''' </summary>
    Private Sub ComboBox_héritages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_héritages.SelectedIndexChanged

        If ComboBox_héritages.SelectedItem IsNot Nothing Then
            Dim héritage_choisi As base_effet_index_roguetrader = Récupère_élément_par_param(W40KCG.liste_héritages_roguetrader, StrConv(ComboBox_héritages.SelectedItem, vbLowerCase), "nom")
            If héritage_choisi IsNot Nothing Then
                Affiche_tooltip(ToolTip1, Rendre_texte_lisible(héritage_choisi.effet), Nothing, ComboBox_héritages)
                bouton_valide_héritage.Enabled = True
            End If
        Else
            bouton_valide_héritage.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Confirms the heritage: analyse, apply, record as undoable, store the name and refresh. The
    ''' validate button is left enabled afterwards.
    ''' </summary>
    Private Sub Bouton_valide_héritage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_valide_héritage.Click
        ToolTip1.SetToolTip(ComboBox_héritages, Nothing)
        Dim héritage_choisi As base_effet_index_roguetrader = Récupère_élément_par_param(W40KCG.liste_héritages_roguetrader, StrConv(ComboBox_héritages.SelectedItem, vbLowerCase), "nom")

        If héritage_choisi IsNot Nothing Then
            effet_ajouté = Analyse_effet(héritage_choisi.effet, perso_rt)
            Ajout_effet(effet_ajouté, perso_rt)
            Actions_annulables("choix d'un Héritage", effet_ajouté, perso_rt.liste_des_actions_annulables)
            perso_rt.héritage = héritage_choisi.nom
            Traitement_de_réaffichage_et_de_recalcul()

        End If
    End Sub

    ''' <summary>
    ''' Random heritage: sets the zero-based index from aleat and shows the one-based number padded
    ''' to two digits.
    ''' </summary>
    Private Sub Bouton_aleat_héritage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_aleat_héritage.Click
        Dim n As Integer = aleat(ComboBox_héritages.Items.Count, "") - 1
        ComboBox_héritages.SelectedIndex = n
        If n < 9 Then
            Label_héritage.Text = "(0" & n + 1 & ")"
        Else
            Label_héritage.Text = "(" & n + 1 & ")"
        End If
    End Sub

    ''' <summary>
    ''' Preview for calls of the void; the validate button is enabled only when the lookup succeeds.
    ''' </summary>
    Private Sub ComboBox_appels_espace_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_appels_espace.SelectedIndexChanged

        If ComboBox_appels_espace.SelectedItem IsNot Nothing Then
            Dim appel_choisi As base_effet_index_roguetrader = Récupère_élément_par_param(W40KCG.liste_appels_espace_roguetrader, StrConv(ComboBox_appels_espace.SelectedItem, vbLowerCase), "nom")
            If appel_choisi IsNot Nothing Then
                Affiche_tooltip(ToolTip1, Rendre_texte_lisible(appel_choisi.effet), Nothing, ComboBox_appels_espace)
                bouton_valide_appel_espace.Enabled = True
            End If
        Else
            bouton_valide_appel_espace.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Confirms the call of the void, using the same sequence of analysis, application, undo
    ''' record, name storage and refresh as the other choices.
    ''' </summary>
    Private Sub Bouton_valide_appel_espace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_valide_appel_espace.Click
        ToolTip1.SetToolTip(ComboBox_appels_espace, Nothing)
        Dim appel_choisi As base_effet_index_roguetrader = Récupère_élément_par_param(W40KCG.liste_appels_espace_roguetrader, StrConv(ComboBox_appels_espace.SelectedItem, vbLowerCase), "nom")

        If appel_choisi IsNot Nothing Then
            effet_ajouté = Analyse_effet(appel_choisi.effet, perso_rt)
            Ajout_effet(effet_ajouté, perso_rt)
            Actions_annulables("choix d'un Appel de l'espace", effet_ajouté, perso_rt.liste_des_actions_annulables)
            perso_rt.Appel_espace = appel_choisi.nom
            Traitement_de_réaffichage_et_de_recalcul()

        End If
    End Sub

    ''' <summary>
    ''' Random call of the void: selection only, with a two-digit label such as "(07)" for index 6.
    ''' </summary>
    Private Sub Bouton_aleat_appel_espace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_aleat_appel_espace.Click
        Dim n As Integer = aleat(ComboBox_appels_espace.Items.Count, "") - 1
        ComboBox_appels_espace.SelectedIndex = n
        If n < 9 Then
            Label_appel_espace.Text = "(0" & n + 1 & ")"
        Else
            Label_appel_espace.Text = "(" & n + 1 & ")"
        End If
    End Sub

    ''' <summary>
    ''' Preview for trials; a missing selection disables the validate button.
    ''' </summary>
    Private Sub ComboBox_épreuves_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_épreuves.SelectedIndexChanged
        If ComboBox_épreuves.SelectedItem IsNot Nothing Then
            Dim épreuve_choisie As base_effet_index_roguetrader = Récupère_élément_par_param(W40KCG.liste_épreuves_roguetrader, StrConv(ComboBox_épreuves.SelectedItem, vbLowerCase), "nom")
            If épreuve_choisie IsNot Nothing Then
                Affiche_tooltip(ToolTip1, Rendre_texte_lisible(épreuve_choisie.effet), Nothing, ComboBox_épreuves)
                bouton_valide_épreuve.Enabled = True
            End If
        Else
            bouton_valide_épreuve.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Confirms the trial; the tooltip is cleared before the lookup, even if the lookup fails.
    ''' </summary>
    Private Sub Bouton_valide_épreuve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_valide_épreuve.Click
        ToolTip1.SetToolTip(ComboBox_épreuves, Nothing)
        Dim épreuve_choisie As base_effet_index_roguetrader = Récupère_élément_par_param(W40KCG.liste_épreuves_roguetrader, StrConv(ComboBox_épreuves.SelectedItem, vbLowerCase), "nom")

        If épreuve_choisie IsNot Nothing Then
            effet_ajouté = Analyse_effet(épreuve_choisie.effet, perso_rt)
            Ajout_effet(effet_ajouté, perso_rt)
            Actions_annulables("choix d'une épreuve", effet_ajouté, perso_rt.liste_des_actions_annulables)
            perso_rt.épreuve = épreuve_choisie.nom
            Traitement_de_réaffichage_et_de_recalcul()

        End If
    End Sub

    ''' <summary>
    ''' Random trial; the selection handler shows the tooltip and enables validation.
    ''' </summary>
    Private Sub Bouton_aleat_épreuve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_aleat_épreuve.Click
        Dim n As Integer = aleat(ComboBox_épreuves.Items.Count, "") - 1
        ComboBox_épreuves.SelectedIndex = n
        If n < 9 Then
            Label_épreuves.Text = "(0" & n + 1 & ")"
        Else
            Label_épreuves.Text = "(" & n + 1 & ")"
        End If
    End Sub

    ''' <summary>
    ''' Preview for motivations, looked up by lowercased name in liste_motivations_roguetrader.
    ''' </summary>
    Private Sub ComboBox_motivations_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_motivations.SelectedIndexChanged
        If ComboBox_motivations.SelectedItem IsNot Nothing Then
            Dim motivation_choisie As base_effet_index_roguetrader = Récupère_élément_par_param(W40KCG.liste_motivations_roguetrader, StrConv(ComboBox_motivations.SelectedItem, vbLowerCase), "nom")
            If motivation_choisie IsNot Nothing Then
                Affiche_tooltip(ToolTip1, Rendre_texte_lisible(motivation_choisie.effet), Nothing, ComboBox_motivations)
                bouton_valide_motivation.Enabled = True
            End If
        Else
            bouton_valide_motivation.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Confirms the motivation; effet_ajouté is overwritten here, so it only holds the most recent
    ''' choice.
    ''' </summary>
    Private Sub Bouton_valide_motivation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_valide_motivation.Click
        ToolTip1.SetToolTip(ComboBox_motivations, Nothing)
        Dim motivation_choisie As base_effet_index_roguetrader = Récupère_élément_par_param(W40KCG.liste_motivations_roguetrader, StrConv(ComboBox_motivations.SelectedItem, vbLowerCase), "nom")

        If motivation_choisie IsNot Nothing Then
            effet_ajouté = Analyse_effet(motivation_choisie.effet, perso_rt)
            Ajout_effet(effet_ajouté, perso_rt)
            Actions_annulables("choix d'une Motivation", effet_ajouté, perso_rt.liste_des_actions_annulables)
            perso_rt.motivation = motivation_choisie.nom
            Traitement_de_réaffichage_et_de_recalcul()

        End If
    End Sub

    ''' <summary>
    ''' Random motivation: one-based number with two digits, e.g. index 9 gives "(10)".
    ''' </summary>
    Private Sub Bouton_aleat_motivation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_aleat_motivation.Click
        Dim n As Integer = aleat(ComboBox_motivations.Items.Count, "") - 1
        ComboBox_motivations.SelectedIndex = n
        If n < 9 Then
            Label_motivations.Text = "(0" & n + 1 & ")"
        Else
            Label_motivations.Text = "(" & n + 1 & ")"
        End If
    End Sub

    ''' <summary>
    ''' Preview for character lineages, using its own list type and list.
    ''' </summary>
    Private Sub ComboBox_lignée_perso_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_lignée_perso.SelectedIndexChanged
        If ComboBox_lignée_perso.SelectedItem IsNot Nothing Then
            Dim lignée_choisie As lignées_personnages_roguetrader = Récupère_élément_par_param(W40KCG.liste_lignées_personnages_roguetrader, StrConv(ComboBox_lignée_perso.SelectedItem, vbLowerCase), "nom")
            If lignée_choisie IsNot Nothing Then
                Affiche_tooltip(ToolTip1, Rendre_texte_lisible(lignée_choisie.effet), Nothing, ComboBox_lignée_perso)
                bouton_valide_lignée_perso.Enabled = True
            End If
        Else
            bouton_valide_lignée_perso.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Confirms the character lineage through the usual sequence: Analyse_effet, then Ajout_effet,
    ''' then Actions_annulables.
    ''' </summary>
    Private Sub Bouton_valide_lignée_perso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_valide_lignée_perso.Click
        ToolTip1.SetToolTip(ComboBox_lignée_perso, Nothing)
        Dim lignée_choisie As lignées_personnages_roguetrader = Récupère_élément_par_param(W40KCG.liste_lignées_personnages_roguetrader, StrConv(ComboBox_lignée_perso.SelectedItem, vbLowerCase), "nom")

        If lignée_choisie IsNot Nothing Then
            effet_ajouté = Analyse_effet(lignée_choisie.effet, perso_rt)
            Ajout_effet(effet_ajouté, perso_rt)
            Actions_annulables("Choix d'une lignée de personnage", effet_ajouté, perso_rt.liste_des_actions_annulables)
            perso_rt.lignée_perso = lignée_choisie.nom
            Traitement_de_réaffichage_et_de_recalcul()

        End If
    End Sub

    ''' <summary>
    ''' Random character lineage; it only changes the selection.
    ''' </summary>
    Private Sub Bouton_aleat_lignée_perso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_aleat_lignée_perso.Click
        Dim n As Integer = aleat(ComboBox_lignée_perso.Items.Count, "") - 1
        ComboBox_lignée_perso.SelectedIndex = n
        If n < 9 Then
            Label_lignée_perso.Text = "(0" & n + 1 & ")"
        Else
            Label_lignée_perso.Text = "(" & n + 1 & ")"
        End If
    End Sub

    ''' <summary>
    ''' Preview for navigator lineages; the tooltip shows only the effect, not the mutations.
    ''' </summary>
    Private Sub ComboBox_lignée_navigator_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_lignée_navigator.SelectedIndexChanged
        If ComboBox_lignée_navigator.SelectedItem IsNot Nothing Then
            Dim lignée_choisie As lignées_navigators_roguetrader = Récupère_élément_par_param(W40KCG.liste_lignées_navigators_roguetrader, StrConv(ComboBox_lignée_navigator.SelectedItem, vbLowerCase), "nom")
            If lignée_choisie IsNot Nothing Then
                Affiche_tooltip(ToolTip1, Rendre_texte_lisible(lignée_choisie.effet), Nothing, ComboBox_lignée_navigator)
                bouton_valide_lignée_navigator.Enabled = True
            End If
        Else
            bouton_valide_lignée_navigator.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Confirms a navigator lineage. Besides its effect, it analyses a built effect that holds the
    ''' lineage's starting mutation count and its mutation list.
    ''' </summary>
    Private Sub Bouton_valide_lignée_navigator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_valide_lignée_navigator.Click
        ToolTip1.SetToolTip(ComboBox_lignée_navigator, Nothing)
        Dim lignée_choisie As lignées_navigators_roguetrader = Récupère_élément_par_param(W40KCG.liste_lignées_navigators_roguetrader, StrConv(ComboBox_lignée_navigator.SelectedItem, vbLowerCase), "nom")

        If lignée_choisie IsNot Nothing Then
            effet_ajouté = Analyse_effet(lignée_choisie.effet, perso_rt)
            ' Builds "mutation_navigator;count;list" from the lineage fields so Analyse_effet can
            ' resolve the mutations against perso_rt like any other effect. The result is kept
            ' apart from effet_ajouté.
            Dim mutations As String = Analyse_effet("mutation_navigator;" & lignée_choisie.nb_mutations_initiales & ";" & lignée_choisie.mutations, perso_rt)
            ' The effect and the mutations are joined with "/" and applied, then recorded, as one
            ' string, so a single undo entry covers both.
            Ajout_effet(effet_ajouté & "/" & mutations, perso_rt)
            Actions_annulables("Choix d'une lignée de navigator", effet_ajouté & "/" & mutations, perso_rt.liste_des_actions_annulables)
            perso_rt.Lignée_navigator = lignée_choisie.nom
            Traitement_de_réaffichage_et_de_recalcul()
        End If

    End Sub

    ''' <summary>
    ''' Random navigator lineage; validation and the mutation roll happen only when the validate
    ''' button is clicked.
    ''' </summary>
    Private Sub Bouton_aleat_lignée_navigator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_aleat_lignée_navigator.Click
        Dim n As Integer = aleat(ComboBox_lignée_navigator.Items.Count, "") - 1
        ComboBox_lignée_navigator.SelectedIndex = n
        If n < 9 Then
            Label_lignée_navigator.Text = "(0" & n + 1 & ")"
        Else
            Label_lignée_navigator.Text = "(" & n + 1 & ")"
        End If
    End Sub


#End Region

End Class
