' Handles the chapter editor's buttons for starting a new chapter, copying or editing an existing
' one, cancelling, and saving. The start buttons all put the chapter into nouveau_chapitre, set
' liste_améliorations and liste_pouvoirs, and go through passe_en_édition, which records the mode
' and swaps which buttons are enabled; cancel swaps them back and sets the mode to "lecture".
' Saving writes the chapter and every entry of both lists into Data/DW/50 - perso.xml and into the
' matching lists on the W40KCG form, tagging each with provenance "dw50" and linking upgrades and
' powers to the chapter through its lowercase name. In edit mode the save first drops the
' chapter's earlier dw50 upgrades and powers from both file and memory, so the two lists must hold
' the chapter's full set.
Imports System.Xml
Partial Public Class outils_chapitre
    Inherits System.Windows.Forms.Form

    Private Sub bouton_sauver_chapitre_Click(sender As Object, e As EventArgs) Handles bouton_sauver_chapitre.Click
        ' Both conditions are evaluated, since VB's And does not short-circuit; the check only
        ' asks for confirmation and never blocks the save on its own.
        If nouveau_chapitre.spécialité_interdite.Contains("archiviste") And liste_pouvoirs.Count > 0 Then
            ' Casting the DialogResult to MsgBoxResult works because both enums give Yes and No
            ' the same underlying values.
            If CType(MessageBox.Show("La spécialité 'archiviste' a été interdite pour le chapitre, mais des pouvoirs ont été définis, ce qui est incohérent." & vbCrLf & "Voulez-vous continuer la sauvegarde ?", "Choix à l'enregistrement", MessageBoxButtons.YesNo), MsgBoxResult).Equals(MsgBoxResult.No) Then Return
        End If

        ' A relative path, so it resolves against the process's current directory; the file must
        ' already exist with a root element, as Load and DocumentElement are used without checks.
        Dim chemin_fichier As String = "Data/DW/50 - perso.xml"
        Dim doc As New XmlDocument()
        doc.Load(chemin_fichier)
        Dim noeud_section As XmlNode = doc.SelectSingleNode("//chapitres")
        Dim attribut, noeud_chapitre As XmlNode
        Dim réponse As MsgBoxResult

        ' Each of the three sections (chapitres, améliorations, pouvoirs) is created under the
        ' root the first time it is needed, so a file holding only a root element still accepts a
        ' save.
        If noeud_section Is Nothing Then
            Dim element_chapitres As XmlElement = doc.CreateElement("chapitres")
            doc.DocumentElement.AppendChild(element_chapitres)
            noeud_section = doc.SelectSingleNode("//chapitres")
        End If

        attribut = Nothing
        ' Chapter ids are the key between memory and file: a match means the chapter was saved
        ' before and its node is updated in place; no match means a new node is built.
        noeud_chapitre = doc.SelectSingleNode("//chapitres/chapitre[@id='" & nouveau_chapitre.id & "']")

        If noeud_chapitre Is Nothing Then
            Dim element_chapitre As XmlElement = doc.CreateElement("chapitre")
            ' SetNamedItem replaces an attribute of the same name, so each attribute is set once
            ' even though the same variable is reused for every one.
            attribut = doc.CreateNode(XmlNodeType.Attribute, "id", Nothing)
            attribut.Value = nouveau_chapitre.id
            element_chapitre.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "nom", Nothing)
            attribut.Value = nouveau_chapitre.nom
            element_chapitre.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "accessoires_chapitre", Nothing)
            attribut.Value = nouveau_chapitre.accessoires_chapitre
            element_chapitre.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "code_conduite_chapitre", Nothing)
            attribut.Value = nouveau_chapitre.code_conduite_chapitre
            element_chapitre.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "description", Nothing)
            attribut.Value = nouveau_chapitre.description
            element_chapitre.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "effet", Nothing)
            attribut.Value = nouveau_chapitre.effet
            element_chapitre.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "implant_non_fonctionnel", Nothing)
            attribut.Value = nouveau_chapitre.implant_non_fonctionnel
            element_chapitre.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "malédiction_primarque", Nothing)
            attribut.Value = nouveau_chapitre.malédiction_primarque
            element_chapitre.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "mode_escouade_assaut", Nothing)
            attribut.Value = nouveau_chapitre.mode_escouade_assaut
            element_chapitre.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "mode_escouade_defense", Nothing)
            attribut.Value = nouveau_chapitre.mode_escouade_defense
            element_chapitre.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "mode_solo", Nothing)
            attribut.Value = nouveau_chapitre.mode_solo
            element_chapitre.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "passés", Nothing)
            attribut.Value = nouveau_chapitre.passés
            element_chapitre.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "progeniteur", Nothing)
            attribut.Value = nouveau_chapitre.progeniteur
            element_chapitre.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "spécialité_interdite", Nothing)
            attribut.Value = nouveau_chapitre.spécialité_interdite
            element_chapitre.Attributes.SetNamedItem(attribut)
            noeud_section.AppendChild(element_chapitre)
            ' Provenance is set only on the object, not written to the file; the removal filters
            ' below match on "dw50", so only entries belonging to this file are ever replaced.
            nouveau_chapitre.provenance = "dw50"
            ' Only a new chapter joins the global list; an edited chapter is already the list's
            ' own object, so its fields are current without adding it again.
            My.Forms.W40KCG.liste_chapitres_deathwatch.Add(nouveau_chapitre)
        Else
            ' The existing node must carry every one of these attributes, as Attributes(name)
            ' gives Nothing for an absent one.
            noeud_chapitre.Attributes("nom").Value = nouveau_chapitre.nom
            noeud_chapitre.Attributes("accessoires_chapitre").Value = nouveau_chapitre.accessoires_chapitre
            noeud_chapitre.Attributes("code_conduite_chapitre").Value = nouveau_chapitre.code_conduite_chapitre
            noeud_chapitre.Attributes("description").Value = nouveau_chapitre.description
            noeud_chapitre.Attributes("effet").Value = nouveau_chapitre.effet
            noeud_chapitre.Attributes("implant_non_fonctionnel").Value = nouveau_chapitre.implant_non_fonctionnel
            noeud_chapitre.Attributes("malédiction_primarque").Value = nouveau_chapitre.malédiction_primarque
            noeud_chapitre.Attributes("mode_escouade_assaut").Value = nouveau_chapitre.mode_escouade_assaut
            noeud_chapitre.Attributes("mode_escouade_defense").Value = nouveau_chapitre.mode_escouade_defense
            noeud_chapitre.Attributes("mode_solo").Value = nouveau_chapitre.mode_solo
            noeud_chapitre.Attributes("passés").Value = nouveau_chapitre.passés
            noeud_chapitre.Attributes("progeniteur").Value = nouveau_chapitre.progeniteur
            noeud_chapitre.Attributes("spécialité_interdite").Value = nouveau_chapitre.spécialité_interdite

            ' Matching entries are collected first and removed in a second loop, because removing
            ' from a List while For Each walks it raises InvalidOperationException.
            Dim pouvoirs_a_supprimer As New List(Of base_pouvoirs)
            Dim noeud_pouvoir As XmlNode = Nothing
            For Each pouvoir As pouvoirs_deathwatch In My.Forms.W40KCG.liste_pouvoirs_deathwatch
                ' Powers are linked to their chapter by the chapitre text and upgrades by
                ' souscatégorie; both comparisons are exact, case-sensitive string matches against
                ' the chapter name.
                If pouvoir.chapitre.Equals(nouveau_chapitre.nom) And pouvoir.provenance.Equals("dw50") Then pouvoirs_a_supprimer.Add(pouvoir)
            Next
            For Each pouvoir_suppr As base_pouvoirs In pouvoirs_a_supprimer
                My.Forms.W40KCG.liste_pouvoirs_deathwatch.Remove(pouvoir_suppr)
                ' The node is found by id anywhere under a pouvoirs element and removed through
                ' its parent; an id missing from the file is skipped, so memory and file are each
                ' cleaned as far as they hold the entry.
                noeud_pouvoir = doc.SelectSingleNode("//pouvoirs/pouvoir[@id='" & pouvoir_suppr.id & "']")
                If noeud_pouvoir IsNot Nothing Then
                    Dim parent_pouvoir As XmlNode = noeud_pouvoir.ParentNode
                    parent_pouvoir.RemoveChild(noeud_pouvoir)
                End If
            Next

            Dim améliorations_a_supprimer As New List(Of base_amélioration)
            Dim noeud_amélioration As XmlNode = Nothing
            For Each amélioration As base_amélioration In My.Forms.W40KCG.liste_améliorations_deathwatch
                If amélioration.souscatégorie.Equals(nouveau_chapitre.nom) And amélioration.provenance.Equals("dw50") Then améliorations_a_supprimer.Add(amélioration)
            Next
            For Each amélioration_suppr As base_amélioration In améliorations_a_supprimer
                My.Forms.W40KCG.liste_améliorations_deathwatch.Remove(amélioration_suppr)
                noeud_amélioration = doc.SelectSingleNode("//améliorations/amélioration[@id='" & amélioration_suppr.id & "']")
                If noeud_amélioration IsNot Nothing Then
                    Dim parent_amélioration As XmlNode = noeud_amélioration.ParentNode
                    parent_amélioration.RemoveChild(noeud_amélioration)
                End If
            Next
        End If

        ' noeud_section is reused from here on to point at the section that new entries are
        ' appended to.
        noeud_section = doc.SelectSingleNode("//améliorations")
        If noeud_section Is Nothing Then
            Dim element_améliorations As XmlElement = doc.CreateElement("améliorations")
            doc.DocumentElement.AppendChild(element_améliorations)
            noeud_section = doc.SelectSingleNode("//améliorations")
        End If

        ' Every entry in the local list is rewritten on each save, whether it is new or was loaded
        ' for editing, since the matching old entries were removed above.
        For Each amélioration As base_amélioration In liste_améliorations
            ' The new id is taken while the pending entries are not yet in the global list, so
            ' Nouvel_id receives the local list as well to see them.
            amélioration.id = fonctions_v3.Nouvel_id("50-chap", My.Forms.W40KCG.liste_améliorations_deathwatch, liste_améliorations)
            ' The lowercase chapter name is what links the upgrade to its chapter; renaming a
            ' chapter therefore changes the link on the next save.
            amélioration.souscatégorie = StrConv(nouveau_chapitre.nom, VbStrConv.Lowercase)
            amélioration.provenance = "dw50"
            Dim element_amélioration As XmlElement = doc.CreateElement("amélioration")
            attribut = doc.CreateNode(XmlNodeType.Attribute, "id", Nothing)
            attribut.Value = amélioration.id
            element_amélioration.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "catégorie", Nothing)
            attribut.Value = amélioration.catégorie
            element_amélioration.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "souscatégorie", Nothing)
            attribut.Value = amélioration.souscatégorie
            element_amélioration.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "promotion", Nothing)
            ' Numbers and flags are written with CStr, so they take the current culture's text
            ' form in the file.
            attribut.Value = CStr(amélioration.promotion)
            element_amélioration.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "type", Nothing)
            attribut.Value = amélioration.type
            element_amélioration.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "nom", Nothing)
            attribut.Value = amélioration.nom
            element_amélioration.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "cout", Nothing)
            attribut.Value = CStr(amélioration.cout)
            element_amélioration.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "nb_max_ou_rang", Nothing)
            attribut.Value = CStr(amélioration.nb_max_ou_rang)
            element_amélioration.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "condition", Nothing)
            attribut.Value = amélioration.condition
            element_amélioration.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "effet", Nothing)
            attribut.Value = amélioration.effet
            element_amélioration.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "élite", Nothing)
            attribut.Value = CStr(amélioration.élite)
            element_amélioration.Attributes.SetNamedItem(attribut)
            noeud_section.AppendChild(element_amélioration)
        Next

        ' The upgrades join the global list only after all of them are written, keeping the global
        ' list free of them while ids are still being handed out.
        For Each amélioration As base_amélioration In liste_améliorations
            My.Forms.W40KCG.liste_améliorations_deathwatch.Add(amélioration)
        Next

        noeud_section = doc.SelectSingleNode("//pouvoirs")
        If noeud_section Is Nothing Then
            Dim element_pouvoirs As XmlElement = doc.CreateElement("pouvoirs")
            doc.DocumentElement.AppendChild(element_pouvoirs)
            noeud_section = doc.SelectSingleNode("//pouvoirs")
        End If

        ' Same pattern as the upgrades: fresh id from Nouvel_id with prefix "50-pouv", lowercase
        ' chapter name as the link, then the element with all attributes.
        For Each pouvoir As pouvoirs_deathwatch In liste_pouvoirs
            pouvoir.id = fonctions_v3.Nouvel_id("50-pouv", My.Forms.W40KCG.liste_pouvoirs_deathwatch, liste_pouvoirs)
            pouvoir.chapitre = StrConv(nouveau_chapitre.nom, VbStrConv.Lowercase)
            pouvoir.provenance = "dw50"
            Dim element_pouvoir As XmlElement = doc.CreateElement("pouvoir")
            attribut = doc.CreateNode(XmlNodeType.Attribute, "id", Nothing)
            attribut.Value = pouvoir.id
            element_pouvoir.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "nom", Nothing)
            attribut.Value = pouvoir.nom
            element_pouvoir.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "discipline", Nothing)
            attribut.Value = pouvoir.discipline
            element_pouvoir.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "chapitre", Nothing)
            attribut.Value = pouvoir.chapitre
            element_pouvoir.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "cout", Nothing)
            attribut.Value = CStr(pouvoir.cout)
            element_pouvoir.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "condition", Nothing)
            attribut.Value = pouvoir.condition
            element_pouvoir.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "action", Nothing)
            attribut.Value = pouvoir.action
            element_pouvoir.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "opposé", Nothing)
            attribut.Value = CStr(pouvoir.opposé)
            element_pouvoir.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "portée", Nothing)
            attribut.Value = pouvoir.portée
            element_pouvoir.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "prolongeable", Nothing)
            attribut.Value = CStr(pouvoir.prolongeable)
            element_pouvoir.Attributes.SetNamedItem(attribut)
            attribut = doc.CreateNode(XmlNodeType.Attribute, "description", Nothing)
            attribut.Value = pouvoir.description
            element_pouvoir.Attributes.SetNamedItem(attribut)
            noeud_section.AppendChild(element_pouvoir)
        Next

        ' Added after the writing loop for the same id reason as the upgrades.
        For Each pouvoir As pouvoirs_deathwatch In liste_pouvoirs
            My.Forms.W40KCG.liste_pouvoirs_deathwatch.Add(pouvoir)
        Next

        ' Memory was already changed above; the file is written only here, so an exception before
        ' this point leaves the global lists and the file out of step.
        doc.Save(chemin_fichier)
        ' Runs after both the file and the in-memory lists hold the saved chapter.
        init_liste_chapitre()
        réponse = MessageBox.Show("Voulez-vous rester sur cet enregistrement ?", "Choix à l'enregistrement", MessageBoxButtons.YesNo)
        If réponse.Equals(MsgBoxResult.No) Then
            ' PerformClick does nothing on a disabled button; cancel is enabled here because
            ' passe_en_édition turned it on, so this reuses the cancel handler to return to read
            ' mode.
            bouton_cancel_chapitre.PerformClick()
        Else
            ' Staying keeps the form in its edit mode with the saved chapter shown.
            réaffiche_détails_chapitre(nouveau_chapitre)
        End If
    End Sub

    ''' <summary>
    ''' Returns the form to read mode: new and copy become available again, editing, saving and
    ''' cancelling are disabled, and the detail display is emptied by passing Nothing.
    ''' </summary>
    Private Sub bouton_cancel_chapitre_Click(sender As Object, e As EventArgs) Handles bouton_cancel_chapitre.Click
        bouton_nouveau_chapitre.Enabled = True
        bouton_copie_chapitre.Enabled = True
        bouton_edit_chapitre.Enabled = False
        bouton_sauver_chapitre.Enabled = False
        bouton_cancel_chapitre.Enabled = False
        mode = "lecture"
        liste_infos.Clear()
        réaffiche_détails_chapitre(Nothing)
    End Sub

    Private Sub bouton_nouveau_chapitre_Click(sender As Object, e As EventArgs) Handles bouton_nouveau_chapitre.Click
        ' The two texts without initializer start empty, as the display and the file need a value.
        nouveau_chapitre = New chapitres_deathwatch With {.code_conduite_chapitre = "", .mode_solo = ""}
        ' The id is reserved against the global chapter list only; it becomes the chapter's key in
        ' the file on the first save.
        nouveau_chapitre.id = Nouvel_id("50-chapitre", W40KCG.liste_chapitres_deathwatch)
        ' Both lists are cleared because the save writes every entry they hold under the new
        ' chapter.
        liste_améliorations.Clear()
        liste_pouvoirs.Clear()
        passe_en_édition("création")
    End Sub

    ''' <summary>
    ''' Edits the chosen chapter itself, so that the save, which updates its node, leaves the
    ''' in-memory list in step with the file.
    ''' </summary>
    Private Sub bouton_edit_chapitre_Click(sender As Object, e As EventArgs) Handles bouton_edit_chapitre.Click
        ' Needs an item in the combo box; the id is read late-bound from SelectedItem and used to
        ' fetch the list's own object rather than a copy.
        nouveau_chapitre = Récupère_élément_par_param(W40KCG.liste_chapitres_deathwatch, ComboBox_choix_chapitre.SelectedItem.id.ToString, "id")
        passe_en_édition("édition")
    End Sub

    ''' <summary>
    ''' New chapter from the chosen one (asked for when none is chosen): its upgrades and powers are
    ''' copied, and it needs a name of its own, since the name links it to them.
    ''' </summary>
    Private Sub bouton_copie_chapitre_Click(sender As Object, e As EventArgs) Handles bouton_copie_chapitre.Click
        ' With nothing selected, the user picks the source in the Choix dialog; each entry is
        ' "texte;name;id", and effet_choisi is preset to "annuler" so closing without a pick
        ' counts as a cancel.
        If ComboBox_choix_chapitre.SelectedItem Is Nothing Then
            Choix.liste_choix.Clear()
            For Each chapitre As chapitres_deathwatch In W40KCG.liste_chapitres_deathwatch
                Choix.liste_choix.Add("texte;" & chapitre.nom & ";" & chapitre.id)
            Next
            Choix.effet_choisi = "annuler"
            Choix.texte_choix = "choisir le chapitre à copier"
            Choix.ShowDialog()
            If Choix.effet_choisi.Equals("annuler") Then Return
            'la sélection charge ses améliorations et pouvoirs
            ComboBox_choix_chapitre.SelectedValue = Split(Choix.effet_choisi, ";")(2)
        End If
        Dim modèle As chapitres_deathwatch = Récupère_élément_par_param(W40KCG.liste_chapitres_deathwatch, ComboBox_choix_chapitre.SelectedItem.id.ToString, "id")
        ' The clone is what gets edited, leaving the source chapter in the global list untouched
        ' until a save.
        nouveau_chapitre = modèle.Clone
        nouveau_chapitre.id = Nouvel_id("50-chapitre", W40KCG.liste_chapitres_deathwatch)
        ' Each entry is cloned because the save rewrites id, link and provenance on the entries it
        ' writes; without the clones it would change the very objects the lists were loaded with.
        liste_améliorations = liste_améliorations.ConvertAll(Function(a) CType(a.Clone, base_amélioration))
        liste_pouvoirs = liste_pouvoirs.ConvertAll(Function(p) CType(p.Clone, pouvoirs_deathwatch))
        passe_en_édition("création")
        ' Called after the switch to creation mode, since the copy must get its own name before it
        ' can be saved with its own upgrades and powers.
        bouton_modifier_nom_chapitre_Click(sender, e)
        ' Shown again after the rename so the display carries the new name.
        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub

    ''' <summary>
    ''' Shared entry into editing for new, copy and edit; the mode text tells later code whether the
    ''' chapter is being created ("création") or changed ("édition").
    ''' </summary>
    Private Sub passe_en_édition(ByVal nouveau_mode As String)
        mode = nouveau_mode
        bouton_nouveau_chapitre.Enabled = False
        bouton_copie_chapitre.Enabled = False
        bouton_edit_chapitre.Enabled = False
        bouton_sauver_chapitre.Enabled = True
        bouton_cancel_chapitre.Enabled = True
        ' liste_infos is emptied on every mode change, both here and on cancel, so nothing from
        ' the previous chapter carries over.
        liste_infos.Clear()
        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub

End Class
