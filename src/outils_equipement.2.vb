' Builds a weapon's text record and drives the weapon filters of the equipment form.
' creer_ligne_arme reads the form's text boxes, combo boxes and attribute list, then writes one
' "="-separated line into the shared field ligne_finale_arme. The two attribute buttons fill the
' shared choix dialog with "prefix;value" entries, show it modally and read back effet_choisi to
' add or remove entries in ListBox_attributs_arme. Each filter check box handler clears the
' current weapon selection and calls remplir_combobox_choix_arme, which rebuilds the weapon list
' from armes. Option Compare Text makes "=" and Select Case string comparisons ignore case, while
' .Equals calls still compare exactly.
Option Compare Text

Partial Public Class outils_equipement
    Inherits System.Windows.Forms.Form

#Region "Méthodes"

    ''' <summary>
    ''' Assembles the record in a fixed field order, with "=" after each field except the last one,
    ''' the bf modifier. That gives 16 fields, plus the model when params.jeu is "RT" or the price
    ''' when it is "DH". Most text is lowercased, but fire modes, damage, penetration, autonomy,
    ''' price and bf are copied as typed. The result is left in ligne_finale_arme rather than
    ''' returned, so callers must read that field after the call. The weight step also rewrites
    ''' TextBox_poids_arme.
    ''' </summary>
    Private Sub creer_ligne_arme()

        'Initialisation de la variable destinée au résultat
        ligne_finale_arme = StrConv(TextBox_nom_arme.Text, VbStrConv.Lowercase) + "="

        'Si on est dans la première édition, il faut ajouter le modèle de l'arme
        If params.jeu.Equals("RT") Then ligne_finale_arme += StrConv(TextBox_modèle_arme.Text, VbStrConv.Lowercase) + "="

        'Le type
        If StrConv(ComboBox_genre_arme.SelectedItem, VbStrConv.Lowercase).Equals("corps à corps") Then
            ' The melee genre is stored under the short code "cac". Every other genre is stored as
            ' its lowercased label. The test lowercases first, so the label's case does not
            ' matter.
            ligne_finale_arme += "cac="
        Else
            ligne_finale_arme += StrConv(ComboBox_genre_arme.SelectedItem, VbStrConv.Lowercase) + "="
        End If

        'La classe
        ligne_finale_arme += StrConv(ComboBox_type_arme.SelectedItem, VbStrConv.Lowercase) + "="

        'La groupe
        ligne_finale_arme += StrConv(ComboBox_groupe_arme.SelectedItem, VbStrConv.Lowercase) + "="

        'La portée
        ligne_finale_arme += StrConv(TextBox_portée_arme.Text, VbStrConv.Lowercase) + "="

        'Les modes de feu
        If ComboBox_mode_c.SelectedItem.Equals("-") And TextBox_mode_sa_arme.Text.Equals("-") And TextBox_mode_fa_arme.Text.Equals("-") Then
            ' The three fire modes collapse to a bare "/" only when all three are "-". Otherwise
            ' they are joined as C/SA/FA, e.g. "s", "2" and "-" give "s/2/-=". The check uses
            ' .Equals, so it is exact and case-sensitive.
            ligne_finale_arme += "/="
        Else
            ligne_finale_arme &= ComboBox_mode_c.SelectedItem & "/" & TextBox_mode_sa_arme.Text & "/" & TextBox_mode_fa_arme.Text & "="
        End If

        'Les degats
        Dim les_degats As String = ""
        ' The dice count field accepts three markers, "-", "spécial" and "*", which are kept alone
        ' without the dice type. Any other text is joined to the dice type, e.g. "2" and "d10"
        ' give "2d10".
        If TextBox_nb_des_degats_arme.Text.Equals("-") Then
            les_degats = "-"
        ElseIf TextBox_nb_des_degats_arme.Text.Equals("spécial") Then
            les_degats = "spécial"
        ElseIf TextBox_nb_des_degats_arme.Text.Equals("*") Then
            les_degats = "*"
        Else
            les_degats = TextBox_nb_des_degats_arme.Text & ComboBox_type_des_degats_arme.SelectedItem
        End If
        ' A flat bonus is appended only when a sign is selected, e.g. "2d10" with "+" and "3"
        ' gives "2d10+3". The sign is appended after the marker cases as well.
        If ComboBox_signe_degats_arme.SelectedItem IsNot Nothing Then les_degats &= ComboBox_signe_degats_arme.SelectedItem & TextBox_score_degats_arme.Text
        ligne_finale_arme += les_degats + "="

        'Le type de dégats
        ligne_finale_arme += StrConv(ComboBox_type_degats_arme.SelectedItem, VbStrConv.Lowercase) + "="

        'La pénétration
        ligne_finale_arme += TextBox_penetration_arme.Text + "="

        'L'autonomie
        ligne_finale_arme += TextBox_autonomie_arme.Text + "="

        'Le rechargement
        ligne_finale_arme += StrConv(ComboBox_rechargement_arme.SelectedItem, VbStrConv.Lowercase) + "="

        'Les attributs (on prend l'ensemble des attributs ajoutés)
        Dim les_attributs As String = ""
        ' Attributes are joined by ";" with no leading or trailing separator, so two items give
        ' "a;b". An empty list gives an empty field, and the line just gets "=" here.
        For i As Integer = 0 To ListBox_attributs_arme.Items.Count - 1
            If i > 0 Then les_attributs += ";"
            les_attributs += StrConv(ListBox_attributs_arme.Items(i), VbStrConv.Lowercase)
        Next
        ligne_finale_arme += les_attributs + "="

        'Le poids
        TextBox_poids_arme.Text = Replace(TextBox_poids_arme.Text, "kgs", "kg")
        ' The unit is normalised in the text box itself before it is read: "kgs" becomes "kg", and
        ' a value without "kg" gets " kg". So "3" becomes "3 kg" and "2 kgs" becomes "2 kg".
        ' Because the text box keeps the result, a second call adds no further unit.
        If Not TextBox_poids_arme.Text.Contains("kg") Then TextBox_poids_arme.Text += " kg"
        ligne_finale_arme += StrConv(TextBox_poids_arme.Text, VbStrConv.Lowercase) + "="

        'Le prix, si on est dans la deuxième édition
        If params.jeu.Equals("DH") Then ligne_finale_arme += TextBox_prix_arme.Text + "="

        'La disponibilité
        ligne_finale_arme += StrConv(ComboBox_disponibilité_arme.SelectedItem, VbStrConv.Lowercase) + "="

        'La description
        ligne_finale_arme += StrConv(TextBox_description_arme.Text, VbStrConv.Lowercase) + "="

        'Le bf
        ligne_finale_arme &= ComboBox_modif_bf_arme.SelectedItem

    End Sub

    ''' <summary>
    ''' Lets the user pick one attribute from W40KCG.liste_attributs_armes_v3 through the choix
    ''' dialog and appends it to ListBox_attributs_arme in proper case. Each option is
    ''' "attribut;name", and the chosen option comes back in choix.effet_choisi. After splitting on
    ''' ";", the name is at index 1.
    ''' </summary>
    Private Sub bouton_ajout_attribut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_ajout_attribut.Click

        'Vidage de la combobox
        choix.liste_choix.Clear()
        For Each attribut_arme In W40KCG.liste_attributs_armes_v3
            choix.liste_choix.Add("attribut;" & attribut_arme.nom)
        Next

        ' With no attributes loaded, the dialog is not shown and the list is left as it is.
        If choix.liste_choix.Count > 0 Then

            'Choix de la stat à modifier
            choix.effet_choisi = "annuler"
            choix.texte_choix = "Choisir un attribut à ajouter"
            choix.ShowDialog()
            ' effet_choisi was preset to "annuler" before the dialog was shown. If it still holds
            ' that value afterwards, nothing was picked and the method leaves without touching the
            ' list.
            If choix.effet_choisi = "annuler" Then Exit Sub

            'Stat choisie
            Dim choix_fait As String() = Split(choix.effet_choisi, ";")

            'Si l'attribut est une zone d'effet
            If choix_fait(1).Equals("zone d'effet") Then

                'Choix de la valeur entière
                choix.liste_choix.Clear()
                ' The area-of-effect attribute needs a size. A second dialog offers whole metres
                ' from 1 to 10 plus "autre"; picking "nb_au_choix;5" turns the name into "zone
                ' d'effet (5)".
                For valeur_entiere As Integer = 1 To 10
                    choix.liste_choix.Add("nb_au_choix;" + CStr(valeur_entiere))
                Next
                choix.liste_choix.Add("texte;autre")
                choix.texte_choix = "Choisir une zone d'effet (en m)"
                choix.ShowDialog()
                Dim effet_choisi2 As String() = Split(choix.effet_choisi, ";")
                If Not effet_choisi2(1).Equals("autre") Then
                    choix_fait(1) += " (" + effet_choisi2(1) + ")"
                Else
                    ' For "autre", a third dialog is shown with an empty list and effet_choisi
                    ' preset to "textbox". Its whole result is appended in parentheses without
                    ' splitting, so free text such as "12" becomes "zone d'effet (12)".
                    choix.liste_choix.Clear()
                    choix.effet_choisi = "textbox"
                    choix.texte_choix = "Choisir une zone d'effet (en m)"
                    choix.ShowDialog()
                    choix_fait(1) += " (" + choix.effet_choisi + ")"
                End If

            End If

            'Ajout de l'attribut dans la liste
            ListBox_attributs_arme.Items.Add(StrConv(choix_fait(1), VbStrConv.ProperCase))
        End If
    End Sub

    ''' <summary>
    ''' Lists the weapon's current attributes in the choix dialog as "texte;item" entries and
    ''' removes the one picked. Items were added in proper case, so applying ProperCase to the
    ''' chosen text gives the same string and Remove finds it by value. With duplicates, only the
    ''' first matching item is removed.
    ''' </summary>
    Private Sub bouton_ote_attribut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_ote_attribut.Click

        'Vidage de la combobox
        choix.liste_choix.Clear()

        'Ajout de tous les attributs qui sont déjà dans la liste
        For compte As Integer = 0 To ListBox_attributs_arme.Items.Count - 1
            choix.liste_choix.Add("texte;" & ListBox_attributs_arme.Items(compte))
        Next

        ' An empty attribute list skips the dialog entirely.
        If choix.liste_choix.Count > 0 Then

            'Choix de la stat à modifier
            choix.texte_choix = "Choisir un attribut à supprimer"
            choix.ShowDialog()

            'Stat choisie
            Dim choix_fait As String() = Split(choix.effet_choisi, ";")

            'Suppression de l'attribut dans la liste
            ListBox_attributs_arme.Items.Remove(StrConv(choix_fait(1), VbStrConv.ProperCase))

        End If
    End Sub

    ''' <summary>
    ''' Either genre box changing clears the selection before the rebuild, since the selected weapon
    ''' may be filtered out of the new list.
    ''' </summary>
    Private Sub CheckBox_filtres_Changées(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_filtre_distance.CheckedChanged, CheckBox_filtre_cac.CheckedChanged
        ComboBox_choix_arme.SelectedItem = Nothing
        remplir_combobox_choix_arme()
    End Sub

    ''' <summary>
    ''' Rebuilds ComboBox_choix_arme from armes by applying two filters in turn: the genre boxes
    ''' first, then the type boxes, where "tous" keeps every type. Afterwards the group box title
    ''' shows how many weapons were listed.
    ''' </summary>
    Private Sub remplir_combobox_choix_arme()

        Dim garder_arme As Boolean
        'Remplissage par défaut
        ComboBox_choix_arme.Items.Clear()

        For compte As Integer = 0 To armes.Count - 1

            ' Reset for each weapon, so a weapon is listed only if its own type passed. Continue
            ' For below drops a weapon before any type check.
            garder_arme = False

            'On vérifie le genre
            Select Case armes(compte).genre
                ' Genres other than these two are not filtered here and go straight on to the type
                ' check.
                Case "corps à corps"
                    If Not CheckBox_filtre_cac.Checked Then Continue For
                Case "distance"
                    If Not CheckBox_filtre_distance.Checked Then Continue For
            End Select

            'On vérifie que l'on peut l'ajouter en fonction de ces filtres
            If CheckBox_filtre_type_tous.Checked Then
                ' With "tous" checked the type is not examined, so unknown types are kept without
                ' a message.
                garder_arme = True
            Else
                ' Matching ignores case under Option Compare Text. A type with no matching case
                ' shows a message box for each such weapon and leaves that weapon out of the list.
                Select Case armes(compte).type
                    Case "bolt" : If CheckBox_filtre_type_bolt.Checked Then garder_arme = True
                    Case "décharge" : If CheckBox_filtre_type_décharge.Checked Then garder_arme = True
                    Case "énergétiques" : If CheckBox_filtre_type_énergétique.Checked Then garder_arme = True
                    Case "exotiques" : If CheckBox_filtre_type_exotique.Checked Then garder_arme = True
                    Case "force" : If CheckBox_filtre_type_force.Checked Then garder_arme = True
                    Case "fusion" : If CheckBox_filtre_type_fusion.Checked Then garder_arme = True
                    Case "grenades" : If CheckBox_filtre_type_grenade.Checked Then garder_arme = True
                    Case "lance-flammes" : If CheckBox_filtre_type_lf.Checked Then garder_arme = True
                    Case "lanceurs" : If CheckBox_filtre_type_lanceur.Checked Then garder_arme = True
                    Case "laser" : If CheckBox_filtre_type_laser.Checked Then garder_arme = True
                    Case "ms" : If CheckBox_filtre_type_ms.Checked Then garder_arme = True
                    Case "plasma" : If CheckBox_filtre_type_plasma.Checked Then garder_arme = True
                    Case "primitives" : If CheckBox_filtre_type_primitive.Checked Then garder_arme = True
                    Case "tronçonneuses" : If CheckBox_filtre_type_tronçonneuse.Checked Then garder_arme = True
                    Case Else : MsgBox("Cas de filtrage non trouvé : " + armes(compte).type)
                End Select
            End If

            ' The displayed text is the proper-cased name. When the model is neither Nothing nor
            ' empty, it is added after "--" and the whole string is proper-cased together.
            If garder_arme Then
                If armes(compte).modèle Is Nothing Then
                    ComboBox_choix_arme.Items.Add(StrConv(armes(compte).nom, VbStrConv.ProperCase))
                Else
                    If armes(compte).modèle.Equals("") Then
                        ComboBox_choix_arme.Items.Add(StrConv(armes(compte).nom, VbStrConv.ProperCase))
                    Else
                        ComboBox_choix_arme.Items.Add(StrConv(armes(compte).nom + "--" + armes(compte).modèle, VbStrConv.ProperCase))
                    End If
                End If
            End If

        Next

        'Nombre d'objets dans la combobox
        GroupBox_armes.Text = "Choix d'une arme (" + CStr(ComboBox_choix_arme.Items.Count) + ")"

    End Sub

#Region "Checkbox type"

    ''' <summary>
    ''' Checking "tous" unchecks all 14 type boxes. Each box's handler is detached while its Checked
    ''' is set to False and attached again afterwards. This keeps those handlers from running and
    ''' rebuilding the list 14 times; the list is rebuilt once at the end. Unchecking "tous" changes
    ''' no other box and only rebuilds the list.
    ''' </summary>
    Private Sub CheckBox_filtre_type_tous_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_filtre_type_tous.CheckedChanged
        If CheckBox_filtre_type_tous.Checked Then
            RemoveHandler CheckBox_filtre_type_bolt.CheckedChanged, AddressOf CheckBox_filtre_type_bolt_CheckedChanged
            CheckBox_filtre_type_bolt.Checked = False
            AddHandler CheckBox_filtre_type_bolt.CheckedChanged, AddressOf CheckBox_filtre_type_bolt_CheckedChanged
            RemoveHandler CheckBox_filtre_type_décharge.CheckedChanged, AddressOf CheckBox_filtre_type_décharge_CheckedChanged
            CheckBox_filtre_type_décharge.Checked = False
            AddHandler CheckBox_filtre_type_décharge.CheckedChanged, AddressOf CheckBox_filtre_type_décharge_CheckedChanged
            RemoveHandler CheckBox_filtre_type_énergétique.CheckedChanged, AddressOf CheckBox_filtre_type_énergétique_CheckedChanged
            CheckBox_filtre_type_énergétique.Checked = False
            AddHandler CheckBox_filtre_type_énergétique.CheckedChanged, AddressOf CheckBox_filtre_type_énergétique_CheckedChanged
            RemoveHandler CheckBox_filtre_type_exotique.CheckedChanged, AddressOf CheckBox_filtre_type_exotique_CheckedChanged
            CheckBox_filtre_type_exotique.Checked = False
            AddHandler CheckBox_filtre_type_exotique.CheckedChanged, AddressOf CheckBox_filtre_type_exotique_CheckedChanged
            RemoveHandler CheckBox_filtre_type_force.CheckedChanged, AddressOf CheckBox_filtre_type_force_CheckedChanged
            CheckBox_filtre_type_force.Checked = False
            AddHandler CheckBox_filtre_type_force.CheckedChanged, AddressOf CheckBox_filtre_type_force_CheckedChanged
            RemoveHandler CheckBox_filtre_type_fusion.CheckedChanged, AddressOf CheckBox_filtre_type_fusion_CheckedChanged
            CheckBox_filtre_type_fusion.Checked = False
            AddHandler CheckBox_filtre_type_fusion.CheckedChanged, AddressOf CheckBox_filtre_type_fusion_CheckedChanged
            RemoveHandler CheckBox_filtre_type_grenade.CheckedChanged, AddressOf CheckBox_filtre_type_grenade_CheckedChanged
            CheckBox_filtre_type_grenade.Checked = False
            AddHandler CheckBox_filtre_type_grenade.CheckedChanged, AddressOf CheckBox_filtre_type_grenade_CheckedChanged
            RemoveHandler CheckBox_filtre_type_lf.CheckedChanged, AddressOf CheckBox_filtre_type_lf_CheckedChanged
            CheckBox_filtre_type_lf.Checked = False
            AddHandler CheckBox_filtre_type_lf.CheckedChanged, AddressOf CheckBox_filtre_type_lf_CheckedChanged
            RemoveHandler CheckBox_filtre_type_lanceur.CheckedChanged, AddressOf CheckBox_filtre_type_lanceur_CheckedChanged
            CheckBox_filtre_type_lanceur.Checked = False
            AddHandler CheckBox_filtre_type_lanceur.CheckedChanged, AddressOf CheckBox_filtre_type_lanceur_CheckedChanged
            RemoveHandler CheckBox_filtre_type_laser.CheckedChanged, AddressOf CheckBox_filtre_type_laser_CheckedChanged
            CheckBox_filtre_type_laser.Checked = False
            AddHandler CheckBox_filtre_type_laser.CheckedChanged, AddressOf CheckBox_filtre_type_laser_CheckedChanged
            RemoveHandler CheckBox_filtre_type_ms.CheckedChanged, AddressOf CheckBox_filtre_type_ms_CheckedChanged
            CheckBox_filtre_type_ms.Checked = False
            AddHandler CheckBox_filtre_type_ms.CheckedChanged, AddressOf CheckBox_filtre_type_ms_CheckedChanged
            RemoveHandler CheckBox_filtre_type_plasma.CheckedChanged, AddressOf CheckBox_filtre_type_plasma_CheckedChanged
            CheckBox_filtre_type_plasma.Checked = False
            AddHandler CheckBox_filtre_type_plasma.CheckedChanged, AddressOf CheckBox_filtre_type_plasma_CheckedChanged
            RemoveHandler CheckBox_filtre_type_primitive.CheckedChanged, AddressOf CheckBox_filtre_type_primitive_CheckedChanged
            CheckBox_filtre_type_primitive.Checked = False
            AddHandler CheckBox_filtre_type_primitive.CheckedChanged, AddressOf CheckBox_filtre_type_primitive_CheckedChanged
            RemoveHandler CheckBox_filtre_type_tronçonneuse.CheckedChanged, AddressOf CheckBox_filtre_type_tronçonneuse_CheckedChanged
            CheckBox_filtre_type_tronçonneuse.Checked = False
            AddHandler CheckBox_filtre_type_tronçonneuse.CheckedChanged, AddressOf CheckBox_filtre_type_tronçonneuse_CheckedChanged
        End If
        ' Runs whether "tous" was checked or unchecked, clearing the selection before the rebuild.
        ComboBox_choix_arme.SelectedItem = Nothing
        remplir_combobox_choix_arme()
    End Sub

    ''' <summary>
    ''' Checking a single type box unchecks "tous", because while "tous" is checked every type is
    ''' kept and the box would have no effect. The "tous" handler is detached meanwhile so it does
    ''' not rebuild the list a second time. Unchecking the box only rebuilds. The other type
    ''' handlers below follow this same pattern.
    ''' </summary>
    Private Sub CheckBox_filtre_type_bolt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_filtre_type_bolt.CheckedChanged
        If CheckBox_filtre_type_bolt.Checked Then
            RemoveHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
            CheckBox_filtre_type_tous.Checked = False
            AddHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
        End If
        ComboBox_choix_arme.SelectedItem = Nothing
        remplir_combobox_choix_arme()
    End Sub

    ''' <summary>
    ''' Governs weapons whose type is "décharge" in remplir_combobox_choix_arme.
    ''' </summary>
    Private Sub CheckBox_filtre_type_décharge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_filtre_type_décharge.CheckedChanged
        If CheckBox_filtre_type_décharge.Checked Then
            RemoveHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
            CheckBox_filtre_type_tous.Checked = False
            AddHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
        End If
        ComboBox_choix_arme.SelectedItem = Nothing
        remplir_combobox_choix_arme()
    End Sub

    ''' <summary>
    ''' Governs weapons whose type is "énergétiques".
    ''' </summary>
    Private Sub CheckBox_filtre_type_énergétique_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_filtre_type_énergétique.CheckedChanged
        If CheckBox_filtre_type_énergétique.Checked Then
            RemoveHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
            CheckBox_filtre_type_tous.Checked = False
            AddHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
        End If
        ComboBox_choix_arme.SelectedItem = Nothing
        remplir_combobox_choix_arme()
    End Sub

    ''' <summary>
    ''' Governs weapons whose type is "exotiques".
    ''' </summary>
    Private Sub CheckBox_filtre_type_exotique_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_filtre_type_exotique.CheckedChanged
        If CheckBox_filtre_type_exotique.Checked Then
            RemoveHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
            CheckBox_filtre_type_tous.Checked = False
            AddHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
        End If
        ComboBox_choix_arme.SelectedItem = Nothing
        remplir_combobox_choix_arme()
    End Sub

    ''' <summary>
    ''' Governs weapons whose type is "force".
    ''' </summary>
    Private Sub CheckBox_filtre_type_force_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_filtre_type_force.CheckedChanged
        If CheckBox_filtre_type_force.Checked Then
            RemoveHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
            CheckBox_filtre_type_tous.Checked = False
            AddHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
        End If
        ComboBox_choix_arme.SelectedItem = Nothing
        remplir_combobox_choix_arme()
    End Sub

    ''' <summary>
    ''' Governs weapons whose type is "fusion".
    ''' </summary>
    Private Sub CheckBox_filtre_type_fusion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_filtre_type_fusion.CheckedChanged
        If CheckBox_filtre_type_fusion.Checked Then
            RemoveHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
            CheckBox_filtre_type_tous.Checked = False
            AddHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
        End If
        ComboBox_choix_arme.SelectedItem = Nothing
        remplir_combobox_choix_arme()
    End Sub

    ''' <summary>
    ''' Governs weapons whose type is "grenades".
    ''' </summary>
    Private Sub CheckBox_filtre_type_grenade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_filtre_type_grenade.CheckedChanged
        If CheckBox_filtre_type_grenade.Checked Then
            RemoveHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
            CheckBox_filtre_type_tous.Checked = False
            AddHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
        End If
        ComboBox_choix_arme.SelectedItem = Nothing
        remplir_combobox_choix_arme()
    End Sub

    ''' <summary>
    ''' The lf box governs weapons whose type is "lance-flammes".
    ''' </summary>
    Private Sub CheckBox_filtre_type_lf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_filtre_type_lf.CheckedChanged
        If CheckBox_filtre_type_lf.Checked Then
            RemoveHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
            CheckBox_filtre_type_tous.Checked = False
            AddHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
        End If
        ComboBox_choix_arme.SelectedItem = Nothing
        remplir_combobox_choix_arme()
    End Sub

    ''' <summary>
    ''' Governs weapons whose type is "lanceurs".
    ''' </summary>
    Private Sub CheckBox_filtre_type_lanceur_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_filtre_type_lanceur.CheckedChanged
        If CheckBox_filtre_type_lanceur.Checked Then
            RemoveHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
            CheckBox_filtre_type_tous.Checked = False
            AddHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
        End If
        ComboBox_choix_arme.SelectedItem = Nothing
        remplir_combobox_choix_arme()
    End Sub

    ''' <summary>
    ''' Governs weapons whose type is "laser".
    ''' </summary>
    Private Sub CheckBox_filtre_type_laser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_filtre_type_laser.CheckedChanged
        If CheckBox_filtre_type_laser.Checked Then
            RemoveHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
            CheckBox_filtre_type_tous.Checked = False
            AddHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
        End If
        ComboBox_choix_arme.SelectedItem = Nothing
        remplir_combobox_choix_arme()
    End Sub

    ''' <summary>
    ''' Governs weapons whose type is "ms".
    ''' </summary>
    Private Sub CheckBox_filtre_type_ms_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_filtre_type_ms.CheckedChanged
        If CheckBox_filtre_type_ms.Checked Then
            RemoveHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
            CheckBox_filtre_type_tous.Checked = False
            AddHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
        End If
        ComboBox_choix_arme.SelectedItem = Nothing
        remplir_combobox_choix_arme()
    End Sub

    ''' <summary>
    ''' Governs weapons whose type is "plasma".
    ''' </summary>
    Private Sub CheckBox_filtre_type_plasma_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_filtre_type_plasma.CheckedChanged
        If CheckBox_filtre_type_plasma.Checked Then
            RemoveHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
            CheckBox_filtre_type_tous.Checked = False
            AddHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
        End If
        ComboBox_choix_arme.SelectedItem = Nothing
        remplir_combobox_choix_arme()
    End Sub

    ''' <summary>
    ''' Governs weapons whose type is "primitives".
    ''' </summary>
    Private Sub CheckBox_filtre_type_primitive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_filtre_type_primitive.CheckedChanged
        If CheckBox_filtre_type_primitive.Checked Then
            RemoveHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
            CheckBox_filtre_type_tous.Checked = False
            AddHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
        End If
        ComboBox_choix_arme.SelectedItem = Nothing
        remplir_combobox_choix_arme()
    End Sub

    ''' <summary>
    ''' Governs weapons whose type is "tronçonneuses". It is the last of the 14 type boxes that
    ''' checking "tous" clears.
    ''' </summary>
    Private Sub CheckBox_filtre_type_tronçonneuse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_filtre_type_tronçonneuse.CheckedChanged
        If CheckBox_filtre_type_tronçonneuse.Checked Then
            RemoveHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
            CheckBox_filtre_type_tous.Checked = False
            AddHandler CheckBox_filtre_type_tous.CheckedChanged, AddressOf CheckBox_filtre_type_tous_CheckedChanged
        End If
        ComboBox_choix_arme.SelectedItem = Nothing
        remplir_combobox_choix_arme()
    End Sub

#End Region

#End Region

End Class
