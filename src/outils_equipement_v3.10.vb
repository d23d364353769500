Option Compare Text

Partial Public Class outils_equipement_v3
    Inherits System.Windows.Forms.Form

    ' ARMES

    ' attribue valeur par défaut de modif bf = 0 s'il s'agit d'une arme à distance
    Private Sub ComboBox_genre_arme_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_genre_arme.SelectedIndexChanged
        ' Only an enabled combo with a selection resets the strength modifier; while the combo is
        ' disabled, its selection can change without touching ComboBox_modif_bf_arme.
        If ComboBox_genre_arme.Enabled = True And ComboBox_genre_arme.SelectedItem IsNot Nothing Then
            If ComboBox_genre_arme.SelectedItem.Equals("Distance") Then
                ' When this changes the index, it raises
                ' ComboBox_modif_bf_arme_SelectedIndexChanged, so the tooltip follows the forced
                ' "0".
                ComboBox_modif_bf_arme.SelectedItem = "0"
            End If
        End If
    End Sub

    ' l'infobulle explique la valeur choisie
    Private Sub ComboBox_modif_bf_arme_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_modif_bf_arme.SelectedIndexChanged
        ' SelectedItem is an Object, so each Case is a late-bound comparison, and Option Compare
        ' Text makes it ignore case: "X2" matches "x2". No selection (Nothing) falls to Case Else
        ' and leaves an empty tip.
        Select Case ComboBox_modif_bf_arme.SelectedItem
            Case "-1" : ToolTip1.SetToolTip(ComboBox_modif_bf_arme, "Le bonus de force n'est pas utilisé")
            Case "0" : ToolTip1.SetToolTip(ComboBox_modif_bf_arme, "Le bonus de force s'ajoute normalement")
            Case "1" : ToolTip1.SetToolTip(ComboBox_modif_bf_arme, "Le bonus de force compte une fois de plus")
            Case "x2" : ToolTip1.SetToolTip(ComboBox_modif_bf_arme, "Le bonus de force est doublé")
            Case Else : ToolTip1.SetToolTip(ComboBox_modif_bf_arme, "")
        End Select
    End Sub

    Private Sub ComboBox_type_degats_arme_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_type_degats_arme.SelectedIndexChanged
        ' The tip is whatever Nom_type_dégâts returns for the selected item, looked up again on
        ' every change of selection.
        ToolTip1.SetToolTip(ComboBox_type_degats_arme, Nom_type_dégâts(ComboBox_type_degats_arme.SelectedItem))
    End Sub

    ''' <summary>
    ''' Each add button passes its data list to Ajout_ou_retrait (add mode), and the matching remove
    ''' button passes Nothing (remove mode) on the same ListBox. Unlike the condition buttons, these
    ''' handlers leave the buttons' Enabled state as it is.
    ''' </summary>
    Private Sub Bouton_ajout_attribut_arme_Click(sender As Object, e As EventArgs) Handles bouton_ajout_attribut_arme.Click
        Ajout_ou_retrait(ListBox_attributs_arme, W40KCG.liste_attributs_armes_v3, "Choisir un attribut à ajouter")
    End Sub

    Private Sub Bouton_ote_attribut_arme_Click(sender As Object, e As EventArgs) Handles bouton_ote_attribut_arme.Click
        Ajout_ou_retrait(ListBox_attributs_arme, Nothing, "Choisir un attribut à supprimer")
    End Sub

    Private Sub Bouton_ajout_accessoire_arme_Click(sender As Object, e As EventArgs) Handles bouton_ajout_accessoire_arme.Click
        Ajout_ou_retrait(ListBox_accessoires_arme, W40KCG.liste_accessoires_armes_v3, "Choisir un accessoire à ajouter")
    End Sub

    Private Sub Bouton_ote_accessoire_arme_Click(sender As Object, e As EventArgs) Handles bouton_ote_accessoire_arme.Click
        Ajout_ou_retrait(ListBox_accessoires_arme, Nothing, "Choisir un accessoire à supprimer")
    End Sub

    Private Sub Bouton_ajout_défaut_arme_Click(sender As Object, e As EventArgs) Handles bouton_ajout_défaut_arme.Click
        Ajout_ou_retrait(ListBox_defaut_arme, W40KCG.liste_defauts_armes_blackcrusade, "Choisir un défaut à ajouter")
    End Sub

    Private Sub Bouton_ote_défaut_arme_Click(sender As Object, e As EventArgs) Handles bouton_ote_défaut_arme.Click
        Ajout_ou_retrait(ListBox_defaut_arme, Nothing, "Choisir un défaut à supprimer")
    End Sub

    ''' <summary>
    ''' Une condition est saisie en texte ("talent : nom du talent"), " : " séparant les valeurs. Le bouton
    ''' "||" saisit une condition au choix : deux conditions dont l'une suffit, réunies par " ou ".
    ''' </summary>
    Private Sub Bouton_ajout_condition_Click(sender As Object, e As EventArgs) Handles bouton_ajout_condition_arme.Click, bouton_ajout_condition_armure.Click, bouton_ajout_condition_multiple_arme.Click, bouton_ajout_condition_multiple_armure.Click
        Dim condition As String = ""
        ' sender is an Object, so its Name is read late-bound. The two "multiple" buttons run the
        ' loop twice and the others once. Example: entries "talent : a" then "trait : b" give
        ' "talent : a ou trait : b", stored as "Talent : A Ou Trait : B" after ProperCase.
        For i = 1 To If(sender.name.contains("multiple"), 2, 1)
            If Not condition.Equals("") Then condition &= " ou "
            Choix.texte_choix = "Indiquez la condition (ex : talent : nom du talent)"
            Choix.effet_choisi = "textbox"
            Choix.ShowDialog()
            ' effet_choisi, preset to "textbox" before the dialog, is read back after it closes as
            ' the text entered.
            condition &= Choix.effet_choisi
        Next
        ' Buttons whose Name ends with "_arme" (the single and the multiple weapon buttons) feed
        ' the weapon list. Every other sender feeds the armour list, so renaming a button changes
        ' where its condition goes.
        If sender.name.EndsWith("_arme") Then
            ListBox_condition_arme.Items.Add(StrConv(condition, VbStrConv.ProperCase))
            bouton_ote_condition_arme.Enabled = True
        Else
            ListBox_condition_armure.Items.Add(StrConv(condition, VbStrConv.ProperCase))
            bouton_ote_condition_armure.Enabled = True
        End If
    End Sub

    Private Sub Bouton_ote_condition_arme_Click(sender As Object, e As EventArgs) Handles bouton_ote_condition_arme.Click
        Ajout_ou_retrait(ListBox_condition_arme, Nothing, "Choisir une condition à supprimer")
        ' This is evaluated after each attempt, whether cancelled or not, so the remove button
        ' turns off as soon as the list is empty.
        bouton_ote_condition_arme.Enabled = ListBox_condition_arme.Items.Count > 0
    End Sub

    Private Sub Bouton_ote_condition_armure_Click(sender As Object, e As EventArgs) Handles bouton_ote_condition_armure.Click
        Ajout_ou_retrait(ListBox_condition_armure, Nothing, "Choisir une condition à supprimer")
        bouton_ote_condition_armure.Enabled = ListBox_condition_armure.Items.Count > 0
    End Sub

    ''' <summary>
    ''' Attributs d'arme démon choisis à la main : ceux de l'alignement du démon et les universels, dans la
    ''' limite du nombre d'attributs du démon. Leurs effets s'appliquent à l'arme comme au tirage aléatoire.
    ''' </summary>
    Private Sub Bouton_ajout_attribut_arme_demon_Click(sender As Object, e As EventArgs) Handles bouton_ajout_attribut_arme_demon.Click
        Choix.liste_choix.Clear()
        For Each attribut_démon As attributs_armes_démons_blackcrusade In W40KCG.liste_attributs_armes_démons_blackcrusade
            ' Offered are the attributes whose alignment is "universel" or equals the shown
            ' alignment in lower case, and whose ProperCase name is not listed yet. Or evaluates
            ' both sides.
            If (attribut_démon.alignement.Equals("universel") Or attribut_démon.alignement.Equals(StrConv(Label_alignement_démon.Text, vbLowerCase))) And Not ListBox_attributs_armes_demons.Items.Contains(StrConv(attribut_démon.nom, vbProperCase)) Then
                ' Each entry has the form "texte;name;id". After the choice, field 1 is the name
                ' and field 2 the id.
                Choix.liste_choix.Add("texte;" & attribut_démon.nom & ";" & attribut_démon.id)
            End If
        Next
        Choix.texte_choix = "Choisir un attribut d'arme démon à ajouter"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            ' The whole choice is lower-cased before splitting, so "texte;Nom;Id" gives tableau(1)
            ' = "nom" and tableau(2) = "id". The id reaches Ajout_attribut_démon in lower case,
            ' and the name is shown again in ProperCase.
            Dim tableau As String() = Split(StrConv(Choix.effet_choisi, vbLowerCase), ";")
            Ajout_attribut_démon(tableau(2))
            ListBox_attributs_armes_demons.Items.Add(StrConv(tableau(1), vbProperCase))
        End If
        ' The remove button stays on while at least one attribute is listed. The add button stays
        ' on while fewer are listed than the number in Label_nb_attributs_démons: with "2", it
        ' turns off after the second attribute. CInt throws if that label is not numeric.
        bouton_ote_attribut_arme_demon.Enabled = ListBox_attributs_armes_demons.Items.Count > 0
        bouton_ajout_attribut_arme_demon.Enabled = ListBox_attributs_armes_demons.Items.Count < CInt(Label_nb_attributs_démons.Text)
    End Sub

    Private Sub Bouton_ote_attribut_arme_demon_Click(sender As Object, e As EventArgs) Handles bouton_ote_attribut_arme_demon.Click
        ' In remove mode, Ajout_ou_retrait returns the removed name in ProperCase, or "" if
        ' nothing was chosen.
        Dim nom As String = Ajout_ou_retrait(ListBox_attributs_armes_demons, Nothing, "Choisir un attribut d'arme démon à supprimer")
        ' Data names are matched in lower case on the "nom" field. When nothing matches, no effect
        ' is withdrawn.
        Dim attribut_démon As Object = Récupère_élément_par_param(W40KCG.liste_attributs_armes_démons_blackcrusade, StrConv(nom, vbLowerCase), "nom")
        If attribut_démon IsNot Nothing Then Ote_attribut_démon(attribut_démon.id)
        bouton_ote_attribut_arme_demon.Enabled = ListBox_attributs_armes_demons.Items.Count > 0
        bouton_ajout_attribut_arme_demon.Enabled = ListBox_attributs_armes_demons.Items.Count < CInt(Label_nb_attributs_démons.Text)
    End Sub

    ''' <summary>
    ''' Propose par la fenêtre de choix les noms d'une liste de données pas encore dans la liste affichée
    ''' et ajoute celui choisi ; sans liste de données, propose les éléments affichés et retire celui
    ''' choisi. Renvoie le nom choisi, "" si rien n'a été choisi.
    ''' </summary>
    Private Function Ajout_ou_retrait(ByVal liste_affichée As ListBox, ByVal liste_données As Object, ByVal texte As String) As String
        ' Choix's list is cleared first so that entries from an earlier dialog do not remain among
        ' the offers.
        Choix.liste_choix.Clear()
        If liste_données Is Nothing Then
            For Each élément In liste_affichée.Items
                Choix.liste_choix.Add("texte;" & élément)
            Next
        Else
            ' Each data element is read late-bound and must expose nom. Names are compared in
            ' ProperCase because that is how they are added below: "tir rapide" is offered only
            ' while "Tir Rapide" is absent.
            For Each élément In liste_données
                If Not liste_affichée.Items.Contains(StrConv(élément.nom, VbStrConv.ProperCase)) Then Choix.liste_choix.Add("texte;" & élément.nom)
            Next
        End If
        ' When there is nothing to offer, the dialog is skipped and "" is returned, the same value
        ' as a cancel.
        If Choix.liste_choix.Count.Equals(0) Then Return ""
        Choix.texte_choix = texte
        ' Presetting "annuler" makes a dialog closed without a choice read as a cancel.
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Choix.effet_choisi.Equals("annuler") Then Return ""
        ' Field 1 of "texte;name" is the name. ProperCase matches the form in which items are
        ' stored, so Items.Remove finds them.
        Dim nom As String = StrConv(Split(Choix.effet_choisi, ";")(1), VbStrConv.ProperCase)
        If liste_données Is Nothing Then
            liste_affichée.Items.Remove(nom)
        Else
            liste_affichée.Items.Add(nom)
        End If
        Return nom
    End Function

    ' ARMURES

    ''' <summary>
    ''' Les points d'armure saisis s'affichent sur l'image de l'armure.
    ''' </summary>
    Private Sub TextBox_pa_TextChanged(sender As Object, e As EventArgs) Handles TextBox_pa_tete.TextChanged, TextBox_pa_bras.TextChanged, TextBox_pa_corps.TextChanged, TextBox_pa_jambes.TextChanged
        ' A change in any of the four boxes copies all four values. The arms and legs values each
        ' fill both the left and the right labels.
        Label_pa_tete.Text = TextBox_pa_tete.Text
        Label_pa_bras_d.Text = TextBox_pa_bras.Text
        Label_pa_bras_g.Text = TextBox_pa_bras.Text
        Label_pa_corps.Text = TextBox_pa_corps.Text
        Label_pa_jambe_d.Text = TextBox_pa_jambes.Text
        Label_pa_jambe_g.Text = TextBox_pa_jambes.Text
    End Sub

    Private Sub Bouton_nouveau_armure_Click(sender As Object, e As EventArgs) Handles bouton_nouveau_armure.Click
        Effacer_champs(choix_objet)
        GroupBox_carac_armure.Enabled = True
        bouton_nouveau_armure.Enabled = False
        bouton_edit_armure.Enabled = False
        bouton_sauver_armure.Enabled = True
        bouton_cancel_armure.Enabled = True
        ' The armour choice stays locked until save or cancel, so the displayed armour cannot
        ' change during creation.
        ComboBox_choix_armure.Enabled = False
        TextBox_provenance_armure.Text = "Données Perso"

        ' The flag is False here and True in Bouton_edit_armure_Click, which tells a new armour
        ' from an edited one.
        mode_edit_armure = False

        ' With Option Compare Text in this file, the game code matches regardless of case. "OW"
        ' creates no object, so nouvelle_armure keeps its previous value.
        Select Case params.jeu
            Case "DH" : nouvelle_armure = New armures_darkheresy
            Case "RT" : nouvelle_armure = New armures_roguetrader
            Case "DW" : nouvelle_armure = New armures_deathwatch
            Case "BC" : nouvelle_armure = New armures_blackcrusade
            Case "OW"
        End Select

        ' même provenance que les armes créées, c'est elle qui rend l'armure modifiable
        nouvelle_armure.provenance = StrConv(params.jeu & "50", VbStrConv.Lowercase)
    End Sub

    Private Sub Bouton_edit_armure_Click(sender As Object, e As EventArgs) Handles bouton_edit_armure.Click
        GroupBox_carac_armure.Enabled = True
        bouton_nouveau_armure.Enabled = False
        bouton_edit_armure.Enabled = False
        bouton_sauver_armure.Enabled = True
        bouton_cancel_armure.Enabled = True

        mode_edit_armure = True

        ' An armour must be selected, since SelectedItem is read late-bound for its id. The id is
        ' compared as text against the "id" field of liste_des_armures.
        Dim armure_affichée = Récupère_élément_par_param(liste_des_armures, ComboBox_choix_armure.SelectedItem.id.ToString, "id")
        If armure_affichée IsNot Nothing Then
            ' The edit goes on in nouvelle_armure, which receives the clone of the displayed
            ' armour.
            nouvelle_armure = armure_affichée.clone
        Else
            ' When the id is not found, nouvelle_armure keeps its previous value while the buttons
            ' already show edit mode.
            MsgBox("Impossible de récupérer les données de l'armure d'id " & ComboBox_choix_armure.SelectedItem.id.ToString)
        End If
    End Sub

End Class
