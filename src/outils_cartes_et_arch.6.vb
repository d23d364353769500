' Saves an archetype edited on this form and then returns the form to read-only browsing. The save
' handler checks the inputs and builds the record line with composer_ligne_arch. It then appends
' that line to the user's "50 - perso.book" file, or swaps it in for ligne_éditée. Next it updates
' tableau_archetypes, the name-to-index dictionary reverse_tableau_archetypes and the archetype
' combo box, and rewrites the file. The cancel handler runs after every successful or aborted
' save. It disables the editing controls, resets index_arch to 0 and zeroes the armour totals.
Option Compare Text

Partial Public Class outils_cartes_et_arch
    Inherits System.Windows.Forms.Form


    Private Sub bouton_sauver_Click(sender As Object, e As EventArgs) Handles bouton_sauver.Click
        If textbox_nom_arch.Text.Equals("") Or textbox_nom_arch.Text.Equals("Entrez un nom") Then Exit Sub
        ' The duplicate-name check only applies in creation mode (ligne_éditée empty). Names are
        ' looked up in lowercase, so "Orc" and "orc" collide.
        If reverse_tableau_archetypes.ContainsKey(StrConv(textbox_nom_arch.Text, VbStrConv.Lowercase)) AndAlso ligne_éditée.Equals("") Then
            MessageBox.Show("Un enregistrement avec ce nom existe déjà, merci d'en choisir un autre.")
            Exit Sub
        End If

        If Not IsNumeric(textbox_blessures.Text) Then
            MessageBox.Show("La valeur de Blessures est incorrecte et sera définie à 0.")
            ' A non-numeric wound value is not fatal: the box is reset to 0 and saving goes on.
            textbox_blessures.Text = 0
        End If

        ' The threat level is only required when the game is "DH". For other games the field is
        ' stored empty further down.
        If combobox_niveau_de_menace.SelectedItem Is Nothing And params.jeu.Equals("DH") Then
            MessageBox.Show("Le niveau de menace n'a pas été défini.")
            Exit Sub
        End If

        Dim ligne = composer_ligne_arch("creation")
        ' The whole file is lowercased on reading. Whatever is written back at the end is
        ' therefore entirely lowercase, and ligne_éditée must match this lowercased text to be
        ' found.
        Dim fichier = StrConv(System.IO.File.ReadAllText("Data/" & params.jeu & "/50 - perso.book", System.Text.Encoding.GetEncoding("ISO-8859-1")), VbStrConv.Lowercase)

        ' Only when four newlines in a row exist, each run of three becomes one. For example, four
        ' newlines become two: the first three collapse to one, leaving the fourth.
        If fichier.Contains(vbNewLine & vbNewLine & vbNewLine & vbNewLine) Then
            fichier = Replace(fichier, vbNewLine & vbNewLine & vbNewLine, vbNewLine, , , CompareMethod.Text)
        End If

        If ligne_éditée.Equals("") Then 'mode création
            fichier += ligne
            ' The new archetype takes the next slot after the existing dictionary entries. With 5
            ' entries (indices 0–4), index_arch becomes 5 and the array's upper bound is raised to
            ' 5.
            index_arch = reverse_tableau_archetypes.Count()
            ReDim Preserve tableau_archetypes(index_arch) 'augmente la taille de l'array de 1
            combobox_choix_arch.Items.Add(StrConv(textbox_nom_arch.Text, VbStrConv.ProperCase))
            reverse_tableau_archetypes.Add(StrConv(textbox_nom_arch.Text, VbStrConv.Lowercase), index_arch)
        Else 'mode édition
            ' If the old line is no longer in the file, nothing is saved and the form is reset.
            If fichier.Contains(ligne_éditée) Then
                ' This replacement only changes the in-memory text. If the rename check below
                ' aborts, the file on disk is left untouched because the write happens only at the
                ' end.
                fichier = Replace(fichier, ligne_éditée, ligne, , , CompareMethod.Text)
                Dim currname = StrConv(textbox_nom_arch.Text, VbStrConv.Lowercase)
                ' index_arch is taken as the slot of the entry being edited. A rename moves its
                ' dictionary key and its combo box item, and the array slot stays the same.
                If Not tableau_archetypes(index_arch).nom.Equals(currname) Then
                    If reverse_tableau_archetypes.ContainsKey(currname) Then
                        MessageBox.Show("Une entrée existe déjà avec ce nom")
                        bouton_cancel.PerformClick()
                        Exit Sub
                    Else
                        reverse_tableau_archetypes.Remove(tableau_archetypes(index_arch).nom)
                        reverse_tableau_archetypes.Add(currname, index_arch)
                        combobox_choix_arch.Items.Remove(StrConv(tableau_archetypes(index_arch).nom, VbStrConv.ProperCase))
                        combobox_choix_arch.Items.Add(StrConv(currname, VbStrConv.ProperCase))
                    End If
                End If
            Else
                MessageBox.Show("Erreur dans la mise à jour")
                bouton_cancel.PerformClick()
                Exit Sub
            End If
            ' Clearing ligne_éditée puts the form back into creation mode for the next save.
            ligne_éditée = ""
        End If

        tableau_archetypes(index_arch).nom = StrConv(textbox_nom_arch.Text, VbStrConv.Lowercase)
        ' Any non-numeric characteristic is forced to 0 before being copied into the record.
        If Not IsNumeric(textbox_cc.Text) Then textbox_cc.Text = 0
        If Not IsNumeric(textbox_ct.Text) Then textbox_ct.Text = 0
        If Not IsNumeric(textbox_f.Text) Then textbox_f.Text = 0
        If Not IsNumeric(textbox_e.Text) Then textbox_e.Text = 0
        If Not IsNumeric(textbox_ag.Text) Then textbox_ag.Text = 0
        If Not IsNumeric(textbox_int.Text) Then textbox_int.Text = 0
        If Not IsNumeric(textbox_per.Text) Then textbox_per.Text = 0
        If Not IsNumeric(textbox_fm.Text) Then textbox_fm.Text = 0
        If Not IsNumeric(textbox_soc.Text) Then textbox_soc.Text = 0

        tableau_archetypes(index_arch).cc = textbox_cc.Text
        tableau_archetypes(index_arch).ct = textbox_ct.Text
        tableau_archetypes(index_arch).f = textbox_f.Text
        tableau_archetypes(index_arch).e = textbox_e.Text
        tableau_archetypes(index_arch).ag = textbox_ag.Text
        tableau_archetypes(index_arch).int = textbox_int.Text
        tableau_archetypes(index_arch).per = textbox_per.Text
        tableau_archetypes(index_arch).fm = textbox_fm.Text
        tableau_archetypes(index_arch).soc = textbox_soc.Text
        tableau_archetypes(index_arch).blessures = textbox_blessures.Text
        tableau_archetypes(index_arch).deplacements = label_valeur_deplacements.Text

        ' Every record saved here is tagged as coming from the user's own data.
        tableau_archetypes(index_arch).provenance = "données perso"

        ' Traits, talents, powers, armour, weapons and equipment are each stored as one
        ' "/"-separated string, with no separator before the first item.
        Dim traits As String = ""
        For i As Integer = 0 To liste_traits_arch.Count - 1
            If Not i.Equals(0) Then traits += "/"
            traits += liste_traits_arch(i)
        Next
        tableau_archetypes(index_arch).traits = traits

        Dim compétences As String = ""
        For i As Integer = 0 To liste_comp_arch.Count - 1
            ' Each skill gets a level suffix: plain is ";1" and " +10", " +20", " +30" become
            ' ";2", ";3", ";4". For example "Esquive +20" becomes "Esquive +20;1" and then
            ' "Esquive;3". The list items themselves are overwritten with the suffixed form.
            liste_comp_arch(i) += ";1"
            liste_comp_arch(i) = Replace(liste_comp_arch(i), " +10;1", ";2", , , CompareMethod.Text)
            liste_comp_arch(i) = Replace(liste_comp_arch(i), " +20;1", ";3", , , CompareMethod.Text)
            liste_comp_arch(i) = Replace(liste_comp_arch(i), " +30;1", ";4", , , CompareMethod.Text)

            If Not i.Equals(0) Then compétences += "/"
            compétences += liste_comp_arch(i)

        Next
        tableau_archetypes(index_arch).competences = compétences

        Dim talents As String = ""
        For i As Integer = 0 To liste_tal_arch.Count - 1
            If Not i.Equals(0) Then talents += "/"
            ' Talents are taken from the collection's keys, not its values.
            talents += liste_tal_arch.Keys(i)
        Next
        tableau_archetypes(index_arch).talents = talents

        Dim pouvoirs As String = ""
        For i As Integer = 0 To liste_pouvoir_arch.Count - 1
            If Not i.Equals(0) Then pouvoirs += "/"
            pouvoirs += liste_pouvoir_arch(i)
        Next
        tableau_archetypes(index_arch).pouvoirs_psychiques = pouvoirs

        Dim armures As String = ""
        For i As Integer = 0 To liste_armure_arch.Count - 1
            If Not i.Equals(0) Then armures += "/"
            armures += liste_armure_arch(i)
        Next
        tableau_archetypes(index_arch).armure = armures

        Dim armes As String = ""
        For i As Integer = 0 To liste_arme_arch.Count - 1
            If Not i.Equals(0) Then armes += "/"
            armes += liste_arme_arch(i)
        Next
        tableau_archetypes(index_arch).armes = armes

        Dim equipement As String = ""
        For i As Integer = 0 To liste_equip_arch.Count - 1
            If Not i.Equals(0) Then equipement += "/"
            equipement += liste_equip_arch(i)
        Next
        tableau_archetypes(index_arch).equipement = equipement

        tableau_archetypes(index_arch).index = index_arch
        tableau_archetypes(index_arch).description = StrConv(textbox_description.Text, VbStrConv.Lowercase)
        If params.jeu.Equals("DH") Then
            ' SelectedItem is known to be non-null here for "DH", because of the check at the top.
            tableau_archetypes(index_arch).niveau_de_menace = StrConv(combobox_niveau_de_menace.SelectedItem, VbStrConv.Lowercase)
        Else
            tableau_archetypes(index_arch).niveau_de_menace = ""
        End If

        ' The file is overwritten (append = False) in ISO-8859-1, the same encoding used for
        ' reading. WriteLine adds one trailing newline.
        Dim objWriter As New System.IO.StreamWriter("Data/" & params.jeu & "/50 - perso.book", False, System.Text.Encoding.GetEncoding("ISO-8859-1"))
        objWriter.WriteLine(fichier)
        objWriter.Close()

        MessageBox.Show("Sauvegarde effectuée avec succès")
        ' Reusing the cancel handler locks the controls again after a successful save.
        bouton_cancel.PerformClick()

    End Sub

    Private Sub bouton_cancel_Click(sender As Object, e As EventArgs) Handles bouton_cancel.Click
        Me.Text = "Archétypes"
        textbox_nom_arch.Enabled = False
        ' These buttons are looked up by name in the form's Controls collection, so they must be
        ' direct children of the form.
        Me.Controls("bouton_nouveau").Enabled = True
        Me.Controls("bouton_edit").Enabled = False
        Me.Controls("bouton_sauver").Enabled = False
        Me.Controls("bouton_cancel").Enabled = False
        Me.Controls("combobox_choix_arch").Enabled = True

        textbox_cc.Enabled = False
        textbox_ct.Enabled = False
        textbox_f.Enabled = False
        textbox_e.Enabled = False
        textbox_ag.Enabled = False
        textbox_int.Enabled = False
        textbox_per.Enabled = False
        textbox_fm.Enabled = False
        textbox_soc.Enabled = False
        textbox_blessures.Enabled = False

        ajouter_trait.Enabled = False
        supprimer_trait.Enabled = False

        ajouter_competence.Enabled = False
        supprimer_competence.Enabled = False

        ' The "ou" alternative buttons and the money control are locked along with the add/remove
        ' buttons.
        ou_trait.Enabled = False
        ou_competence.Enabled = False
        ou_talent.Enabled = False
        ou_pouvoir.Enabled = False
        ou_arme.Enabled = False
        ou_equipement.Enabled = False
        argent.Enabled = False

        ajouter_talent.Enabled = False
        supprimer_talent.Enabled = False

        ajouter_pouvoir.Enabled = False
        supprimer_pouvoir.Enabled = False

        ajouter_armure.Enabled = False
        supprimer_armure.Enabled = False

        ajouter_arme.Enabled = False
        supprimer_arme.Enabled = False

        ajouter_equipement.Enabled = False
        supprimer_equipement.Enabled = False

        ' The threat-level combo is only touched for the "DH" game.
        If params.jeu.Equals("DH") Then
            combobox_niveau_de_menace.Enabled = False
        End If
        textbox_description.ReadOnly = True

        ' index_arch is reset, so an edit must select an archetype again before saving.
        index_arch = 0
        ' Editing is re-enabled only when the name box still matches the selected archetype,
        ' compared in lowercase.
        If combobox_choix_arch.SelectedItem IsNot Nothing AndAlso StrConv(textbox_nom_arch.Text, VbStrConv.Lowercase).Equals(StrConv(CType(combobox_choix_arch.SelectedItem, String), VbStrConv.Lowercase)) Then
            Me.Controls("bouton_edit").Enabled = True
        End If

        ' Armour totals for each location are zeroed so the next archetype starts from nothing.
        armure = 0
        armure_tête = 0
        armure_bras = 0
        armure_corps = 0
        armure_jambes = 0

    End Sub

End Class
