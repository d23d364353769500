' Event handlers for a character-sheet form, each changing the perso_dh character and then calling
' Traitement_de_réaffichage_et_de_recalcul to refresh the display. The appearance buttons roll
' against tables stored on the origin world's entry in W40KCG.liste_type_mondes_darkheresy. The
' career buttons apply the chosen career's effects and build its career plan from the promotion
' list. The weapon, armour, equipment and cybernetic handlers share the Choix dialog. Each caller
' clears liste_choix, sets texte_choix and presets effet_choisi, calls ShowDialog, and treats an
' effet_choisi still equal to "annuler" as a cancel.
Option Compare Text

Partial Class DH_perso_v3
    Inherits System.Windows.Forms.Form


    Private Sub Bouton_cheveux_Click(sender As Object, e As System.EventArgs) Handles bouton_cheveux.Click
        ' The world's cheveux text is a "/"-separated list of "min-max;value" entries with
        ' inclusive bounds. For example, with "1-30;brun/31-60;noir" a roll of 45 fails the first
        ' entry and picks "noir". If no range holds the roll, the hair keeps its previous value.
        Dim type_mon As type_mondes_darkheresy = Récupère_élément_par_param(W40KCG.liste_type_mondes_darkheresy, perso_dh.type_monde_origine, "id")
        Dim valeur As Integer = aleat(100, "")
        Dim liste_choix As String() = Split(type_mon.cheveux, "/")
        For i = 0 To liste_choix.Count - 1
            Dim borne As String() = Split(liste_choix(i), ";")
            Dim borne_min_max As String() = Split(borne(0), "-")
            If valeur >= CInt(borne_min_max(0)) And valeur <= CInt(borne_min_max(1)) Then
                perso_dh.cheveux = borne(1)
                Exit For
            End If
        Next i
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub TextBox_cheveux_TextChanged(sender As Object, e As System.EventArgs) Handles TextBox_cheveux.TextChanged
        perso_dh.cheveux = TextBox_cheveux.Text
    End Sub

    Private Sub Bouton_yeux_Click(sender As Object, e As System.EventArgs) Handles bouton_yeux.Click
        ' Same table format and lookup as the hair roll, read from the world's yeux text.
        Dim type_mon As type_mondes_darkheresy = Récupère_élément_par_param(W40KCG.liste_type_mondes_darkheresy, perso_dh.type_monde_origine, "id")
        Dim valeur As Integer = aleat(100, "")
        Dim liste_choix As String() = Split(type_mon.yeux, "/")
        For i = 0 To liste_choix.Count - 1
            Dim borne As String() = Split(liste_choix(i), ";")
            Dim borne_min_max As String() = Split(borne(0), "-")
            If valeur >= CInt(borne_min_max(0)) And valeur <= CInt(borne_min_max(1)) Then
                perso_dh.yeux = borne(1)
                Exit For
            End If
        Next i
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub TextBox_yeux_TextChanged(sender As Object, e As System.EventArgs) Handles TextBox_yeux.TextChanged
        perso_dh.yeux = TextBox_yeux.Text
    End Sub

    Private Sub ComboBox_particularités_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBox_particularités.SelectedIndexChanged
        If Not ComboBox_particularités.SelectedItem Is Nothing Then perso_dh.particularités_physiques = ComboBox_particularités.SelectedItem
    End Sub

    Private Sub Bouton_particularité_Click(sender As Object, e As System.EventArgs) Handles bouton_particularité.Click
        ' Same table format and lookup as the hair roll, read from the world's
        ' particularités_physiques text.
        Dim type_mon As type_mondes_darkheresy = Récupère_élément_par_param(W40KCG.liste_type_mondes_darkheresy, perso_dh.type_monde_origine, "id")
        Dim valeur As Integer = aleat(100, "")
        Dim liste_choix As String() = Split(type_mon.particularités_physiques, "/")
        For i = 0 To liste_choix.Count - 1
            Dim borne As String() = Split(liste_choix(i), ";")
            Dim borne_min_max As String() = Split(borne(0), "-")
            If valeur >= CInt(borne_min_max(0)) And valeur <= CInt(borne_min_max(1)) Then
                perso_dh.particularités_physiques = borne(1)
                Exit For
            End If
        Next i
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_corpulence_Click(sender As Object, e As System.EventArgs) Handles Bouton_corpulence.Click
        ' When no gender is set, a random gender entry is selected first, because the gender
        ' decides which height-weight field of the table is read below.
        If perso_dh.sexe.Equals("") Then
            ComboBox_genre.SelectedIndex = aleat(ComboBox_genre.Items.Count - 1, "")
        End If
        Dim type_mon As type_mondes_darkheresy = Récupère_élément_par_param(W40KCG.liste_type_mondes_darkheresy, perso_dh.type_monde_origine, "id")
        ' Corpulence entries carry four ";" fields: range, build, male "height-weight" and female
        ' "height-weight". For example, a roll of 10 on "1-20;mince;170-60;160-50" gives build
        ' "mince", with height 170 and weight 60 for a male.
        Dim liste_choix As String() = Split(type_mon.corpulence, "/")
        Dim valeur As Integer = aleat(100, "")

        For i = 0 To liste_choix.Count - 1
            Dim borne As String() = Split(liste_choix(i), ";")
            Dim borne_min_max As String() = Split(borne(0), "-")
            If valeur >= CInt(borne_min_max(0)) And valeur <= CInt(borne_min_max(1)) Then
                perso_dh.corpulence = borne(1)
                ' String.Equals is exact and case-sensitive, so any gender other than exactly
                ' "masculin" takes the fourth field.
                If perso_dh.sexe.Equals("masculin") Then
                    Dim temp As String() = Split(borne(2), "-")
                    perso_dh.score_taille = temp(0)
                    perso_dh.poids = temp(1)
                Else
                    Dim temp As String() = Split(borne(3), "-")
                    perso_dh.score_taille = temp(0)
                    perso_dh.poids = temp(1)
                End If
                Exit For
            End If
        Next i
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub TextBox_taille_TextChanged(sender As Object, e As System.EventArgs) Handles TextBox_taille.TextChanged
        perso_dh.score_taille = TextBox_taille.Text
    End Sub

    Private Sub TextBox_poids_TextChanged(sender As Object, e As System.EventArgs) Handles TextBox_poids.TextChanged
        ' Only numeric text is stored, so a weight being typed that is not yet numeric leaves the
        ' previous weight in place; height is stored unchecked.
        If IsNumeric(TextBox_poids.Text) Then perso_dh.poids = TextBox_poids.Text
    End Sub

    Private Sub CheckBox_respect_monde_origine_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBox_respect_monde_origine.CheckedChanged
        Affiche_carrières()
    End Sub

    Private Sub ComboBox_carriere_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBox_carriere.SelectedIndexChanged
        If Not ComboBox_carriere.SelectedItem Is Nothing Then
            ' The imperial psyker career can only be validated once a Force Mentale roll exists,
            ' so the validate button stays disabled until then.
            If StrConv(ComboBox_carriere.SelectedItem, VbStrConv.Lowercase).Equals("psyker impérial") And perso_dh.jet_fm.Equals(0) Then
                MsgBox("Il faut d'abord déterminer le score de Force Mentale !!!")
                bouton_valide_carriere.Enabled = False
            Else
                bouton_valide_carriere.Enabled = True
            End If
        Else
            bouton_valide_carriere.Enabled = False
        End If
    End Sub

    Private Sub Bouton_aleat_carriere_Click(sender As Object, e As System.EventArgs) Handles bouton_aleat_carriere.Click
        ComboBox_carriere.SelectedIndex = aleat(ComboBox_carriere.Items.Count, "") - 1
    End Sub

    ''' <summary>
    ''' Applies the chosen career's effect string, adjusted by the richesse and adéquat traits, and
    ''' records it for undo. It then stores the career name, which the promotion scan needs, fills
    ''' the career plan and adds the rank-1 improvements.
    ''' </summary>
    Private Sub Bouton_valide_carriere_Click(sender As Object, e As System.EventArgs) Handles bouton_valide_carriere.Click
        'gestion de la carrière
        Dim carriere_choisie As carrières_darkheresy = Récupère_élément_par_param(W40KCG.liste_carrières_darkheresy, StrConv(ComboBox_carriere.SelectedItem, VbStrConv.Lowercase), "nom")
        If Not carriere_choisie Is Nothing Then
            'application des effets pour tous les perso (riche et adequat sont un traitement à part plus loin dans le code)
            effet_ajouté = Analyse_effet(carriere_choisie.effet, perso_dh)

            'riche
            Dim trait_riche As traits_personnage = Récupère_élément_par_param(perso_dh.traits, "richesse", "nom")
            If Not trait_riche Is Nothing Then
                If trait_riche.rang > 0 Then 'le premier rang donne le double de l'argent de début de partie
                    Dim temp As String() = Split(effet_ajouté, "/")
                    For i = 0 To temp.Count - 1
                        If temp(i).StartsWith("argent") Then
                            Dim detail_argent As String() = Split(temp(i), ";")
                            ' The amount is doubled, for example "argent;100" becomes
                            ' "argent;200". Replace swaps every occurrence of that exact entry
                            ' text in the whole string.
                            effet_ajouté = Replace(effet_ajouté, temp(i), "argent" & ";" & CInt(detail_argent(1)) * 2)
                        ElseIf temp(i).StartsWith("classe sociale") Then
                            Dim detail_classe_sociale As String() = Split(temp(i), ";")
                            effet_ajouté = Replace(effet_ajouté, temp(i), "classe sociale" & ";" & "noblesse")
                        End If
                    Next i
                End If
            End If
            'adequat
            Dim trait_adéquat As traits_personnage = Récupère_élément_par_param(perso_dh.traits, "adéquat", "nom")
            If Not trait_adéquat Is Nothing Then
                If trait_adéquat.rang > 0 Then
                    Dim caract As String = ""
                    ' Under Option Compare Text these Select Case matches ignore case.
                    Select Case carriere_choisie.nom
                        Case "adepte"
                            caract = "int"
                        Case "assassin"
                            caract = "ag"
                        Case "garde impérial"
                            caract = "ct"
                        Case "racaille"
                            caract = "per"
                        Case "technoprêtre"
                            caract = "fm"
                    End Select
                    If Not caract.Equals("") Then
                        ' Appends one more entry, for example "/car;ag;+3" for an assassin, so
                        ' that the bonus is applied and undone with the rest of the career's
                        ' effects.
                        effet_ajouté = effet_ajouté & Replace("/car" & ";" & "variable" & ";" & "+3", "variable", caract)
                    Else 'cas ids ou autre
                        MsgBox("Aucun bonus de caractéristique n'est applicable pour la carrière de " & carriere_choisie.nom & ", le trait 'Adéquat' n'est donc pas appliqué")
                    End If
                End If
            End If

            Ajout_effet(effet_ajouté, perso_dh)

            ' The adjusted effect string is what gets recorded, so undoing this step reverses
            ' exactly what was applied.
            Actions_annulables("choix d'une carrière", effet_ajouté, perso_dh.liste_des_actions_annulables)
            ' Must be set before the promotion scan below, which matches conditions against
            ' perso_dh.carrière.
            perso_dh.carrière = carriere_choisie.nom
            bouton_valide_carriere.Enabled = False
            'sélection plan de carrière (3 ou 4 présélections simultanées au départ), puis sélection de l'amélioration à chaque tirage ou dépense de expérience durant le jeu
            Dim carrière_och_d_dh As String = ""

            For Each promo In W40KCG.liste_promotions_darkheresy
                ' Promotions marked as alternative are skipped. The others whose condition names
                ' this career are grouped by promotion rank in plan_de_carrière, with several ids
                ' for one rank joined by "||".
                If promo.condition.Contains("carrière" & ";" & perso_dh.carrière) And promo.alternative.Equals(False) Then
                    Select Case promo.promotion
                        Case 1
                            ' Keeps the name of a rank-1 promotion; if several match, the last one
                            ' seen wins, and it stays empty when none does.
                            carrière_och_d_dh = promo.nom
                    End Select
                    If perso_dh.plan_de_carrière.ContainsKey(promo.promotion) Then
                        perso_dh.plan_de_carrière(promo.promotion) = perso_dh.plan_de_carrière(promo.promotion) & "||" & promo.id
                    Else
                        perso_dh.plan_de_carrière.Add(promo.promotion, promo.id)
                    End If
                End If
            Next

            ' The three calls add rank-1 improvements for the career itself, for the kept rank-1
            ' promotion and for the elite improvements.
            Ajout_améliorations_promotion(perso_dh, 1, "carrière", perso_dh.carrière)
            Ajout_améliorations_promotion(perso_dh, 1, perso_dh.carrière, carrière_och_d_dh)
            Ajout_améliorations_promotion(perso_dh, 1, "amélioration élite", "amélioration élite")

            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub DataGridView_armes_CellEndEdit(sender As Object, e As System.EventArgs) Handles DataGridView_armes.CellEndEdit
        Dim index_dgv As Integer = DataGridView_armes.CurrentCell.RowIndex
        ' The grid's hidden index_arme column links each row to its weapon in perso_dh.armes. The
        ' result is typed Object, so the property assignments below are late-bound.
        Dim arme_modif As Object = Récupère_élément_par_param(perso_dh.armes, DataGridView_armes.Rows(index_dgv).Cells("index_arme").Value, "index")
        If Not arme_modif Is Nothing Then
            Select Case DataGridView_armes.Columns(DataGridView_armes.CurrentCell.ColumnIndex).Name
                Case "nom_arme"
                    arme_modif.nom = DataGridView_armes.Rows(index_dgv).Cells("nom_arme").Value
                Case "description_arme"
                    arme_modif.description_perso = DataGridView_armes.Rows(index_dgv).Cells("description_arme").Value
                Case "qualité_arme"
                    ' Only the quality is lowercased; the name and description are stored as
                    ' typed.
                    arme_modif.qualité = StrConv(DataGridView_armes.Rows(index_dgv).Cells("qualité_arme").Value, VbStrConv.Lowercase)
                Case Else
                    MsgBox(String.Format("Cas de modification des armes non trouvé : {0}", DataGridView_armes.Columns(DataGridView_armes.CurrentCell.ColumnIndex).Name))
            End Select
        Else
            MsgBox(String.Format("Impossible de récupérer l'arme d'index {0}", DataGridView_armes.Rows(index_dgv).Cells("index_arme").Value))
        End If

        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    'ajout d'une arme : le bouton porte le genre des armes proposées dans son Tag
    Private Sub Bouton_ajout_arme_Click(sender As Object, e As System.EventArgs) Handles bouton_ajout_arme_cac.Click, bouton_ajout_arme_distance.Click
        Choix.liste_choix.Clear()
        For Each arme In W40KCG.liste_armes_darkheresy
            ' Both add buttons share this handler, and the sender's Tag picks which weapon genre
            ' is listed. Each entry's second field is the weapon name read back below, and every
            ' weapon is added at "moyenne" quality.
            If arme.genre.Equals(sender.Tag) Then Choix.liste_choix.Add("arme;" & arme.nom & ";moyenne")
        Next
        Choix.texte_choix = "Choisir une arme à ajouter"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then Ajout_arme_v3(perso_dh, Split(Choix.effet_choisi, ";")(1), "moyenne")
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    'boutons de la grille des armes : accessoires, attributs et suppression
    Private Sub DataGridView_armes_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_armes.CellClick
        ' Header cells report a row or column index of -1 and are ignored.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        Dim arme As armes_darkheresy = Récupère_élément_par_param(perso_dh.armes, CStr(DataGridView_armes.Rows(e.RowIndex).Cells("index_arme").Value), "index")
        If arme Is Nothing Then Exit Sub
        ' The screen is refreshed only when Bouton_grille_armes returns True.
        If Bouton_grille_armes(DataGridView_armes.Columns(e.ColumnIndex).Name, arme, perso_dh.armes) Then Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_ajout_armure_Click(sender As Object, e As System.EventArgs) Handles bouton_ajout_armure.Click
        Choix.liste_choix.Clear()
        For Each armure In W40KCG.liste_armures_darkheresy
            Choix.liste_choix.Add("armure;" & armure.nom & ";moyenne")
        Next
        Choix.texte_choix = "Choisir une armure à ajouter"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then Ajout_armure_v3(perso_dh, Split(Choix.effet_choisi, ";")(1), "moyenne")
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    'grille des armures : suppression et armure portée ou non
    Private Sub DataGridView_armures_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_armures.CellClick
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        Dim armure As armures_darkheresy = Récupère_élément_par_param(perso_dh.armures, CStr(DataGridView_armures.Rows(e.RowIndex).Cells("index_armure").Value), "index")
        If armure Is Nothing Then Exit Sub
        Select Case DataGridView_armures.Columns(e.ColumnIndex).Name
            ' Only the delete and worn columns act; a click on any other column exits without
            ' refreshing.
            Case "suppr_armure" : perso_dh.armures.Remove(armure)
            Case "armure_portée" : armure.armure_portée = Not armure.armure_portée
            Case Else : Exit Sub
        End Select
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    'modification du nom, de la description ou de la qualité d'une armure
    Private Sub DataGridView_armures_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_armures.CellEndEdit
        ' Maps each editable column to the armour property it sets. All three values, name and
        ' description included, are lowercased before Modif_propriété_armure stores them.
        Dim propriétés As New Dictionary(Of String, String) From {{"nom_armure", "nom"}, {"description_armure", "description_perso"}, {"qualité_armure", "qualité"}}
        Dim colonne As String = DataGridView_armures.Columns(e.ColumnIndex).Name
        If propriétés.ContainsKey(colonne) Then
            Modif_propriété_armure(perso_dh, CStr(DataGridView_armures.Rows(e.RowIndex).Cells("index_armure").Value), propriétés(colonne), StrConv(DataGridView_armures.Rows(e.RowIndex).Cells(colonne).Value, VbStrConv.Lowercase))
        End If
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    'ajout d'un équipement de la liste, ou d'un équipement libre tapé par le joueur
    Private Sub Bouton_ajout_equipement_Click(sender As Object, e As System.EventArgs) Handles Bouton_ajout_equipement.Click, Bouton_ajout_equipement_libre.Click
        Choix.liste_choix.Clear()
        For Each équipement In W40KCG.liste_équipements_darkheresy
            Choix.liste_choix.Add("équipement;" & équipement.nom)
        Next
        Choix.texte_choix = "Ajouter un équipement"
        ' The free-entry button presets "textbox" instead of "annuler", so any result other than
        ' "annuler" is accepted.
        Choix.effet_choisi = If(sender Is Bouton_ajout_equipement_libre, "textbox", "annuler")
        Choix.ShowDialog()
        ' The last ";" field is taken, so both a list entry "équipement;nom" and a result with no
        ' separator give the item name.
        If Not Choix.effet_choisi.Equals("annuler") Then perso_dh.équipements.Add(Split(Choix.effet_choisi, ";").Last)
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_suppr_equipement_Click(sender As Object, e As System.EventArgs) Handles Bouton_suppr_equipement.Click
        Choix.liste_choix.Clear()
        For Each équipement In perso_dh.équipements
            Choix.liste_choix.Add("équipement;" & équipement)
        Next
        Choix.texte_choix = "Supprimer un équipement"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        ' The list is built from the character's own equipment, so the second field names an item
        ' it holds.
        If Not Choix.effet_choisi.Equals("annuler") Then perso_dh.équipements.Remove(Split(Choix.effet_choisi, ";")(1))
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    'ajout d'un élément cybernétique : choix de l'élément puis de sa qualité
    Private Sub Bouton_ajouter_cyber_Click(sender As Object, e As System.EventArgs) Handles bouton_ajouter_cyber.Click
        Choix.liste_choix.Clear()
        For Each cyber In W40KCG.liste_cybernétiques_v3
            Choix.liste_choix.Add("texte;" & cyber.nom)
        Next
        Choix.texte_choix = "Choisir un élément cybernétique à ajouter"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        ' The element is chosen first and its quality second; cancelling either dialog exits
        ' without adding anything or refreshing.
        If Choix.effet_choisi.Equals("annuler") Then Exit Sub
        Dim nom_cyber As String = Split(Choix.effet_choisi, ";")(1)
        Choix.liste_choix.Clear()
        For Each qualité In {"médiocre", "moyenne", "bonne", "exceptionnelle"}
            Choix.liste_choix.Add("cyber;" & nom_cyber & ";" & qualité)
        Next
        Choix.texte_choix = "Choisir la qualité de l'élément"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Choix.effet_choisi.Equals("annuler") Then Exit Sub
        ' The third field of "cyber;nom;qualité" is the chosen quality.
        Ajout_cyber(perso_dh, nom_cyber, Split(Choix.effet_choisi, ";")(2))
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    'suppression d'un élément cybernétique et de ses effets
    Private Sub Bouton_supprimer_cyber_Click(sender As Object, e As System.EventArgs) Handles bouton_supprimer_cyber.Click
        Choix.liste_choix.Clear()
        For Each cyber In perso_dh.cybernétiques
            Choix.liste_choix.Add("cyber;" & cyber.nom & ";" & cyber.qualité)
        Next
        Choix.texte_choix = "Choisir l'élément cybernétique à supprimer"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Choix.effet_choisi.Equals("annuler") Then Exit Sub
        Dim détails() As String = Split(Choix.effet_choisi, ";")
        ' An element is matched by both name and quality, so two copies that differ only in
        ' quality stay distinct; if several match, Find returns the first.
        Dim cyber_suppr = perso_dh.cybernétiques.Find(Function(c) c.nom.Equals(détails(1)) And c.qualité.Equals(détails(2)))
        ' The element's effects are removed from the character before the element leaves the list.
        Ote_effet(cyber_suppr.effet, perso_dh)
        perso_dh.cybernétiques.Remove(cyber_suppr)
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

End Class
