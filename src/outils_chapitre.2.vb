' Windows form for browsing the Deathwatch chapters held in W40KCG and showing one chapter's
' details. The constructor fills the chapter combobox from W40KCG.liste_chapitres_deathwatch,
' builds the named upgrade packs, and starts with no chapter shown. Picking a chapter rebuilds the
' form-level upgrade and power lists by matching the chapter's name against W40KCG's global lists.
' réaffiche_détails_chapitre then rewrites every label and list box from the chapter, from those
' two lists, and from lookups by id through nom_par_id. The mode field, "lecture" by default,
' decides whether the change buttons or the combobox can be used, so it has to be set before a
' redisplay for the change to show.
Partial Public Class outils_chapitre
    Inherits System.Windows.Forms.Form

    Dim nouveau_chapitre As New chapitres_deathwatch
    ''' <summary>
    ''' Upgrades of the selected chapter, cleared and refilled on each combobox selection;
    ''' réaffiche_détails_chapitre lists these rather than reading upgrades from the chapter itself.
    ''' </summary>
    Dim liste_améliorations As New List(Of base_amélioration)
    ''' <summary>
    ''' Psychic powers of the selected chapter, rebuilt on each selection in the same way as
    ''' liste_améliorations and shown in ListBox_pouvoirs.
    ''' </summary>
    Dim liste_pouvoirs As New List(Of pouvoirs_deathwatch)
    ''' <summary>
    ''' "lecture" keeps the form read-only: the group boxes' buttons and bouton_pas_a_pas are
    ''' disabled while the chapter combobox stays enabled. Any other value swaps both, and it only
    ''' takes effect at the next call to réaffiche_détails_chapitre.
    ''' </summary>
    Dim mode As String = "lecture"
    ''' <summary>
    ''' Named upgrade packs keyed by pack title; the constructor fills it once. Dictionary.Add
    ''' throws on a repeated title, so every pack needs a distinct key.
    ''' </summary>
    Dim liste_packs_amel As New Dictionary(Of String, List(Of base_amélioration))
    Dim liste_infos As New Dictionary(Of String, String)

    Public Sub New()
        ' Cet appel de méthode est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        init_liste_chapitre()

        'puis init liste_packs_amel
        Dim pack_am1 As New List(Of base_amélioration)
        ' Every pack below follows the same layout: two skills ("compétence"), each added at 1, 2
        ' and 3 as the last argument, then four "talent" entries at 1, ten entries in all. Each
        ' init_amels result is cast to base_amélioration before it is stored. Packs are
        ' independent, so the same name can carry different numbers in different packs, e.g.
        ' "vigilance" with 200 here in "la mort venue de loin" and 100 in "connaissance secrète".
        pack_am1.Add(CType(init_amels("acrobatie", 100, "compétence", 1), base_amélioration))
        pack_am1.Add(CType(init_amels("acrobatie", 100, "compétence", 2), base_amélioration))
        pack_am1.Add(CType(init_amels("acrobatie", 100, "compétence", 3), base_amélioration))
        pack_am1.Add(CType(init_amels("investigation", 100, "compétence", 1), base_amélioration))
        pack_am1.Add(CType(init_amels("investigation", 100, "compétence", 2), base_amélioration))
        pack_am1.Add(CType(init_amels("investigation", 100, "compétence", 3), base_amélioration))
        pack_am1.Add(CType(init_amels("maître d'armes", 300, "talent", 1), base_amélioration))
        pack_am1.Add(CType(init_amels("maître du combat", 300, "talent", 1), base_amélioration))
        pack_am1.Add(CType(init_amels("assaut acharné", 400, "talent", 1), base_amélioration))
        pack_am1.Add(CType(init_amels("étripeur", 400, "talent", 1), base_amélioration))

        liste_packs_amel.Add("la force des armes", pack_am1)

        Dim pack_am2 As New List(Of base_amélioration)
        pack_am2.Add(CType(init_amels("vigilance", 200, "compétence", 1), base_amélioration))
        pack_am2.Add(CType(init_amels("vigilance", 200, "compétence", 2), base_amélioration))
        pack_am2.Add(CType(init_amels("vigilance", 200, "compétence", 3), base_amélioration))
        pack_am2.Add(CType(init_amels("dissimulation", 300, "compétence", 1), base_amélioration))
        pack_am2.Add(CType(init_amels("dissimulation", 300, "compétence", 2), base_amélioration))
        pack_am2.Add(CType(init_amels("dissimulation", 300, "compétence", 3), base_amélioration))
        pack_am2.Add(CType(init_amels("formation aux armes exotiques (au choix)", 400, "talent", 1), base_amélioration))
        pack_am2.Add(CType(init_amels("haine (eldars)", 400, "talent", 1), base_amélioration))
        pack_am2.Add(CType(init_amels("tir en mouvement", 400, "talent", 1), base_amélioration))
        pack_am2.Add(CType(init_amels("as du bolter", 1000, "talent", 1), base_amélioration))

        liste_packs_amel.Add("la mort venue de loin", pack_am2)

        Dim pack_am3 As New List(Of base_amélioration)
        pack_am3.Add(CType(init_amels("connaissances interdites (au choix)", 200, "compétence", 1), base_amélioration))
        pack_am3.Add(CType(init_amels("connaissances interdites (au choix)", 200, "compétence", 2), base_amélioration))
        pack_am3.Add(CType(init_amels("connaissances interdites (au choix)", 200, "compétence", 3), base_amélioration))
        pack_am3.Add(CType(init_amels("connaissances scholastiques (au choix)", 100, "compétence", 1), base_amélioration))
        pack_am3.Add(CType(init_amels("connaissances scholastiques (au choix)", 100, "compétence", 2), base_amélioration))
        pack_am3.Add(CType(init_amels("connaissances scholastiques (au choix)", 100, "compétence", 3), base_amélioration))
        pack_am3.Add(CType(init_amels("pair (inquisition)", 300, "talent", 1), base_amélioration))
        pack_am3.Add(CType(init_amels("haine (eldars noirs)", 400, "talent", 1), base_amélioration))
        pack_am3.Add(CType(init_amels("prémonition", 500, "talent", 1), base_amélioration))
        pack_am3.Add(CType(init_amels("connaissances décuplées", 900, "talent", 1), base_amélioration))

        liste_packs_amel.Add("le savoir, c'est le pouvoir", pack_am3)

        Dim pack_am4 As New List(Of base_amélioration)
        pack_am4.Add(CType(init_amels("charisme", 100, "compétence", 1), base_amélioration))
        pack_am4.Add(CType(init_amels("charisme", 100, "compétence", 2), base_amélioration))
        pack_am4.Add(CType(init_amels("charisme", 100, "compétence", 3), base_amélioration))
        pack_am4.Add(CType(init_amels("commandement", 100, "compétence", 1), base_amélioration))
        pack_am4.Add(CType(init_amels("commandement", 100, "compétence", 2), base_amélioration))
        pack_am4.Add(CType(init_amels("commandement", 100, "compétence", 3), base_amélioration))
        pack_am4.Add(CType(init_amels("talentueux (commandement)", 400, "talent", 1), base_amélioration))
        pack_am4.Add(CType(init_amels("aux portes de l'enfer", 500, "talent", 1), base_amélioration))
        pack_am4.Add(CType(init_amels("discipline de fer", 500, "talent", 1), base_amélioration))
        pack_am4.Add(CType(init_amels("inébranlable", 700, "talent", 1), base_amélioration))

        liste_packs_amel.Add("commander sans douter", pack_am4)

        Dim pack_am5 As New List(Of base_amélioration)
        pack_am5.Add(CType(init_amels("interrogatoire", 100, "compétence", 1), base_amélioration))
        pack_am5.Add(CType(init_amels("interrogatoire", 100, "compétence", 2), base_amélioration))
        pack_am5.Add(CType(init_amels("interrogatoire", 100, "compétence", 3), base_amélioration))
        pack_am5.Add(CType(init_amels("intimidation", 100, "compétence", 1), base_amélioration))
        pack_am5.Add(CType(init_amels("intimidation", 100, "compétence", 2), base_amélioration))
        pack_am5.Add(CType(init_amels("intimidation", 100, "compétence", 3), base_amélioration))
        pack_am5.Add(CType(init_amels("double équipier", 100, "talent", 1), base_amélioration))
        pack_am5.Add(CType(init_amels("vigoureux", 300, "talent", 1), base_amélioration))
        pack_am5.Add(CType(init_amels("coup écrasant", 500, "talent", 1), base_amélioration))
        pack_am5.Add(CType(init_amels("devoir funeste", 700, "talent", 1), base_amélioration))

        liste_packs_amel.Add("contemplez notre colère", pack_am5)

        Dim pack_am6 As New List(Of base_amélioration)
        pack_am6.Add(CType(init_amels("vigilance", 100, "compétence", 1), base_amélioration))
        pack_am6.Add(CType(init_amels("vigilance", 100, "compétence", 2), base_amélioration))
        pack_am6.Add(CType(init_amels("vigilance", 100, "compétence", 3), base_amélioration))
        pack_am6.Add(CType(init_amels("connaissances interdites (warp)", 200, "compétence", 1), base_amélioration))
        pack_am6.Add(CType(init_amels("connaissances interdites (warp)", 200, "compétence", 2), base_amélioration))
        pack_am6.Add(CType(init_amels("connaissances interdites (warp)", 200, "compétence", 3), base_amélioration))
        pack_am6.Add(CType(init_amels("talentueux (connaissances interdites (warp))", 300, "talent", 1), base_amélioration))
        pack_am6.Add(CType(init_amels("haine (psykers)", 300, "talent", 1), base_amélioration))
        pack_am6.Add(CType(init_amels("fléau des hérétiques", 1000, "talent", 1), base_amélioration))
        pack_am6.Add(CType(init_amels("forte tête", 1400, "talent", 1), base_amélioration))

        liste_packs_amel.Add("connaissance secrète", pack_am6)

        Dim pack_am7 As New List(Of base_amélioration)
        pack_am7.Add(CType(init_amels("equive", 100, "compétence", 1), base_amélioration))
        pack_am7.Add(CType(init_amels("equive", 200, "compétence", 2), base_amélioration))
        pack_am7.Add(CType(init_amels("equive", 200, "compétence", 3), base_amélioration))
        pack_am7.Add(CType(init_amels("tactique (au choix)", 100, "compétence", 1), base_amélioration))
        pack_am7.Add(CType(init_amels("tactique (au choix)", 100, "compétence", 2), base_amélioration))
        pack_am7.Add(CType(init_amels("tactique (au choix)", 100, "compétence", 3), base_amélioration))
        pack_am7.Add(CType(init_amels("combat à deux armes (corps à corps)", 400, "talent", 1), base_amélioration))
        pack_am7.Add(CType(init_amels("combat à deux armes (tir)", 400, "talent", 1), base_amélioration))
        pack_am7.Add(CType(init_amels("tir en puissance", 400, "talent", 1), base_amélioration))
        pack_am7.Add(CType(init_amels("pistolero", 600, "talent", 1), base_amélioration))

        liste_packs_amel.Add("pas de répit pour l'ennemi", pack_am7)

        Dim pack_am8 As New List(Of base_amélioration)
        pack_am8.Add(CType(init_amels("dissimulation", 100, "compétence", 1), base_amélioration))
        pack_am8.Add(CType(init_amels("dissimulation", 100, "compétence", 2), base_amélioration))
        pack_am8.Add(CType(init_amels("dissimulation", 100, "compétence", 3), base_amélioration))
        pack_am8.Add(CType(init_amels("tactique (au choix)", 100, "compétence", 1), base_amélioration))
        pack_am8.Add(CType(init_amels("tactique (au choix)", 100, "compétence", 2), base_amélioration))
        pack_am8.Add(CType(init_amels("tactique (au choix)", 100, "compétence", 3), base_amélioration))
        pack_am8.Add(CType(init_amels("formation aux armes exotiques (au choix)", 400, "talent", 1), base_amélioration))
        pack_am8.Add(CType(init_amels("formation aux armes exotiques (au choix)", 400, "talent", 1), base_amélioration))
        pack_am8.Add(CType(init_amels("rechargement rapide", 400, "talent", 1), base_amélioration))
        pack_am8.Add(CType(init_amels("visée indépendante", 700, "talent", 1), base_amélioration))

        liste_packs_amel.Add("ton équipement tu honoreras", pack_am8)

        Dim pack_am9 As New List(Of base_amélioration)
        pack_am9.Add(CType(init_amels("codes secrets (inquisition)", 200, "compétence", 1), base_amélioration))
        pack_am9.Add(CType(init_amels("codes secrets (inquisition)", 200, "compétence", 2), base_amélioration))
        pack_am9.Add(CType(init_amels("codes secrets (inquisition)", 200, "compétence", 3), base_amélioration))
        pack_am9.Add(CType(init_amels("connaissances interdites (démonologie)", 200, "compétence", 1), base_amélioration))
        pack_am9.Add(CType(init_amels("connaissances interdites (démonologie)", 200, "compétence", 2), base_amélioration))
        pack_am9.Add(CType(init_amels("connaissances interdites (démonologie)", 200, "compétence", 3), base_amélioration))
        pack_am9.Add(CType(init_amels("coup de massue", 400, "talent", 1), base_amélioration))
        pack_am9.Add(CType(init_amels("mort au sorcier", 700, "talent", 1), base_amélioration))
        pack_am9.Add(CType(init_amels("tueur de démons", 900, "talent", 1), base_amélioration))
        pack_am9.Add(CType(init_amels("forte tête", 1000, "talent", 1), base_amélioration))

        liste_packs_amel.Add("fléau des démons", pack_am9)

        Dim pack_am10 As New List(Of base_amélioration)
        pack_am10.Add(CType(init_amels("connaissances interdites (au choix)", 100, "compétence", 1), base_amélioration))
        pack_am10.Add(CType(init_amels("connaissances interdites (au choix)", 100, "compétence", 2), base_amélioration))
        pack_am10.Add(CType(init_amels("connaissances interdites (au choix)", 100, "compétence", 3), base_amélioration))
        pack_am10.Add(CType(init_amels("connaissances interdites (xenos)", 100, "compétence", 1), base_amélioration))
        pack_am10.Add(CType(init_amels("connaissances interdites (xenos)", 100, "compétence", 2), base_amélioration))
        pack_am10.Add(CType(init_amels("connaissances interdites (xenos)", 100, "compétence", 3), base_amélioration))
        pack_am10.Add(CType(init_amels("haine (xenos au choix)", 300, "talent", 1), base_amélioration))
        pack_am10.Add(CType(init_amels("blasé", 400, "talent", 1), base_amélioration))
        pack_am10.Add(CType(init_amels("pair (inquisition)", 400, "talent", 1), base_amélioration))
        pack_am10.Add(CType(init_amels("chasseur de xenos", 900, "talent", 1), base_amélioration))

        liste_packs_amel.Add("fléau des xenos", pack_am10)

        'enfin prépare la combobox
        ComboBox_choix_chapitre.Enabled = True
        ' The chapter-name box starts hidden while the chooser box is shown.
        ' réaffiche_détails_chapitre also hides GroupBox_nom_chapitre whenever no chapter is
        ' given.
        GroupBox_nom_chapitre.Visible = False
        GroupBox_choix_chapitre.Visible = True
    End Sub

    ''' <summary>
    ''' Runs on every change of selection, including the ones caused by init_liste_chapitre binding
    ''' the list and then clearing the selection.
    ''' </summary>
    Private Sub ComboBox_choix_chapitre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_choix_chapitre.SelectedIndexChanged
        ' Reset first, so that a cleared selection or a chapter from another source leaves editing
        ' disabled.
        bouton_edit_chapitre.Enabled = False
        If ComboBox_choix_chapitre.SelectedItem IsNot Nothing Then
            ' The selected item is a liste_associative_clef_valeur built by init_liste_chapitre,
            ' and its id is read through late binding. It is turned into a string because
            ' init_liste_chapitre stored the id as text and the lookup goes by the "id" parameter.
            Dim temp_id As String = ComboBox_choix_chapitre.SelectedItem.id.ToString
            Dim chapitre As chapitres_deathwatch = CType(Récupère_élément_par_param(W40KCG.liste_chapitres_deathwatch, temp_id, "id"), chapitres_deathwatch)
            ' Only chapters whose provenance is exactly "dw50" can be edited. Every other chapter
            ' stays view-only here.
            If chapitre.provenance.Equals("dw50") Then
                bouton_edit_chapitre.Enabled = True
            End If
            'recharge la liste d'améliorations
            liste_améliorations.Clear()
            ' An upgrade belongs to the chapter when its catégorie is "chapitre" and its
            ' souscatégorie equals the chapter's name. String.Equals compares case-sensitively, so
            ' the two names must match exactly.
            For Each a As base_amélioration In W40KCG.liste_améliorations_deathwatch
                If a.catégorie.Equals("chapitre") And a.souscatégorie.Equals(chapitre.nom) Then
                    liste_améliorations.Add(a)
                End If
            Next
            'récupère s'il y en a les pouvoirs
            liste_pouvoirs.Clear()
            ' Powers are linked by chapter name, not by id, so renaming a chapter detaches its
            ' powers unless their chapitre field changes too.
            For Each p As pouvoirs_deathwatch In W40KCG.liste_pouvoirs_deathwatch
                If p.chapitre.Equals(chapitre.nom) Then
                    liste_pouvoirs.Add(p)
                End If
            Next
            'réaffiche les détails
            réaffiche_détails_chapitre(chapitre)
        Else
            'est arrivé avec rien du tout
            réaffiche_détails_chapitre(Nothing)
        End If
    End Sub

    Private Sub outils_chapitre_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The form disposes itself on close, so it cannot be shown again; a new instance has to be
        ' created each time.
        Me.Dispose()
    End Sub

    'initialise la list chapitre
    Private Sub init_liste_chapitre()
        ' The binding is cleared first so the combobox drops the previous list before a new
        ' ArrayList is attached.
        ComboBox_choix_chapitre.DataSource = Nothing
        Dim liste As New ArrayList
        Dim texte, id As String

        For Each c As chapitres_deathwatch In W40KCG.liste_chapitres_deathwatch
            ' ProperCase capitalises each word of the displayed name, e.g. "blood angels" becomes
            ' "Blood Angels". The raw name is still what the upgrade and power matching uses.
            texte = StrConv(c.nom, VbStrConv.ProperCase)
            id = c.id.ToString
            liste.Add(New liste_associative_clef_valeur(texte, id))
        Next

        ' Display and value members refer to the texte and id properties of
        ' liste_associative_clef_valeur.
        ComboBox_choix_chapitre.DataSource = liste
        ComboBox_choix_chapitre.DisplayMember = "texte"
        ComboBox_choix_chapitre.ValueMember = "id"
        ' Binding a non-empty list can select its first entry. Clearing the selection afterwards
        ' makes the form open with no chapter displayed, and the handler then hides the detail
        ' groups.
        ComboBox_choix_chapitre.SelectedItem = Nothing
    End Sub

    ''' <summary>
    ''' Shows the chapter in the detail group boxes, or clears and hides them for Nothing. The
    ''' change buttons are enabled only while a chapter is created, copied or edited (mode other
    ''' than "lecture"). Upgrades and powers come from the form's lists, not from the chapter.
    ''' </summary>
    Private Sub réaffiche_détails_chapitre(ByVal chapitre As chapitres_deathwatch)
        ' The list boxes are filled through Items.Add rather than a DataSource, so they must be
        ' emptied by hand. DisplayMember makes each liste_associative_clef_valeur show its texte.
        For Each liste As ListBox In {ListBox_effets, ListBox_passés, ListBox_accessoires_chapitre, ListBox_améliorations_chapitre, ListBox_pouvoirs}
            liste.Items.Clear()
            liste.DisplayMember = "texte"
        Next
        ' Every label is blanked before refilling, so any field the chapter leaves unset, such as
        ' a curse that cannot be found, shows as empty rather than keeping the previous chapter's
        ' text.
        For Each étiquette As Label In {Label_nom_chapitre, Label_description, Label_progeniteur, Label_mode_solo, Label_mode_escouade_assaut, Label_mode_escouade_defense, Label_spés_interdites, Label_implant_non_fonctionnel, Label_code_conduite, Label_malediction_primarque_nom, Label_malediction_primarque_effet1, Label_malediction_primarque_effet2, Label_malediction_primarque_effet3}
            étiquette.Text = ""
        Next
        For Each groupe As GroupBox In {GroupBox_nom_chapitre, GroupBox_description, GroupBox_effets_chapitre, GroupBox_passés, GroupBox_accessoires_chapire, GroupBox_améliorations_chapitre, GroupBox_pouvoirs_chapitre, GroupBox1, GroupBox_mode_solo_chapitre, GroupBox_mode_escouade_assaut, GroupBox_mode_escouade_défense, GroupBox_spécialités_interdites, GroupBox_implant_non_fonctionnel, GroupBox_malediction_primarque, GroupBox_code_de_conduite, GroupBox2}
            ' Every detail group box follows one rule: visible with a chapter, hidden for Nothing.
            groupe.Visible = chapitre IsNot Nothing
            ' Only buttons placed directly in a group box are switched, because OfType on Controls
            ' does not look inside nested containers.
            For Each bouton As Button In groupe.Controls.OfType(Of Button)()
                bouton.Enabled = Not mode.Equals("lecture")
            Next
        Next
        bouton_pas_a_pas.Enabled = Not mode.Equals("lecture")
        ComboBox_choix_chapitre.Enabled = mode.Equals("lecture")
        ' For Nothing the method stops here, leaving everything cleared and hidden.
        If chapitre Is Nothing Then Return

        Label_nom_chapitre.Text = StrConv(chapitre.nom, VbStrConv.ProperCase)
        Label_description.Text = majuscule(chapitre.description, False)
        Label_progeniteur.Text = StrConv(chapitre.progeniteur, VbStrConv.ProperCase)
        Label_mode_solo.Text = majuscule(chapitre.mode_solo, False)
        ' Slash-separated lists are shown comma-separated, e.g. "a/b/c" becomes "a, b, c" before
        ' majuscule is applied.
        Label_spés_interdites.Text = majuscule(Replace(chapitre.spécialité_interdite, "/", ", "), False)
        Label_implant_non_fonctionnel.Text = majuscule(Replace(chapitre.implant_non_fonctionnel, "/", ", "), False)
        'les éléments rangés par id affichent leur nom
        Label_mode_escouade_assaut.Text = nom_par_id(W40KCG.liste_modes_escouade_deathwatch, chapitre.mode_escouade_assaut)
        Label_mode_escouade_defense.Text = nom_par_id(W40KCG.liste_modes_escouade_deathwatch, chapitre.mode_escouade_defense)
        Label_code_conduite.Text = nom_par_id(W40KCG.liste_codes_de_conduite_chapitre_deathwatch, chapitre.code_conduite_chapitre)
        ' The curse is looked up by id. If nothing matches, its four labels stay blank from the
        ' clearing step above.
        Dim malédiction As malédiction_primarque_deathwatch = Récupère_élément_par_param(W40KCG.liste_malédictions_primarque_deathwatch, chapitre.malédiction_primarque, "id")
        If malédiction IsNot Nothing Then
            Label_malediction_primarque_nom.Text = majuscule(malédiction.nom, False)
            ' Each of the three level effects passes through Rendre_texte_lisible and is trimmed
            ' before majuscule, in the same way as the chapter effects below.
            Label_malediction_primarque_effet1.Text = majuscule(Rendre_texte_lisible(malédiction.effet_niveau1).Trim, False)
            Label_malediction_primarque_effet2.Text = majuscule(Rendre_texte_lisible(malédiction.effet_niveau2).Trim, False)
            Label_malediction_primarque_effet3.Text = majuscule(Rendre_texte_lisible(malédiction.effet_niveau3).Trim, False)
        End If
        ' Each list item keeps the stored entry as its id: the removal buttons take it out of the
        ' chapter's string by that id.
        For Each effet As String In Split(chapitre.effet, "/")
            ' Empty pieces are skipped, e.g. "a//b/" splits into "a", "", "b", "" and gives two
            ' list items, and an empty string gives none.
            If Not effet.Equals("") Then ListBox_effets.Items.Add(New liste_associative_clef_valeur(majuscule(Rendre_texte_lisible(effet).Trim, False), effet))
        Next
        For Each id As String In Split(chapitre.passés, "/")
            ' Backgrounds are shown by name through nom_par_id, while the raw id stays as the
            ' item's id.
            If Not id.Equals("") Then ListBox_passés.Items.Add(New liste_associative_clef_valeur(nom_par_id(W40KCG.liste_passés_deathwatch, id), id))
        Next
        For Each id As String In Split(chapitre.accessoires_chapitre, "/")
            ' Chapter accessories follow the same pattern as backgrounds, looked up in the
            ' accessory list.
            If Not id.Equals("") Then ListBox_accessoires_chapitre.Items.Add(New liste_associative_clef_valeur(nom_par_id(W40KCG.liste_accessoires_de_chapitre_deathwatch, id), id))
        Next
        For Each a As base_amélioration In liste_améliorations
            ' The text is built as type, name, rank and XP, e.g. type "talent", name "étripeur",
            ' rank 1 and cout 400 give "talent étripeur (rang 1, 400 xps)" before majuscule. The
            ' upgrade's id is kept as the item's id.
            ListBox_améliorations_chapitre.Items.Add(New liste_associative_clef_valeur(majuscule(a.type & " " & a.nom & " (rang " & a.nb_max_ou_rang & ", " & a.cout & " xps)", False), a.id))
        Next
        For Each p As pouvoirs_deathwatch In liste_pouvoirs
            ' Powers show their name with their discipline and keep their id as the item's id.
            ListBox_pouvoirs.Items.Add(New liste_associative_clef_valeur(majuscule(p.nom & " (discipline " & p.discipline & ")", False), p.id))
        Next
    End Sub

    ''' <summary>The name of the entry of that id in the list, or the id itself when it is unknown.</summary>
    Private Function nom_par_id(ByVal liste As Object, ByVal id As String) As String
        ' Lookup goes through the "id" parameter. The result is untyped, so .nom below is resolved
        ' by late binding on whatever type the list holds.
        Dim élément = Récupère_élément_par_param(liste, id, "id")
        If élément Is Nothing Then Return id
        ' Found names are proper-cased, e.g. "assaut" becomes "Assaut". The fallback id above is
        ' returned unchanged.
        Return StrConv(élément.nom, VbStrConv.ProperCase)
    End Function

End Class
