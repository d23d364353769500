' Main window of the program, kept as one part of a partial form class. It exposes the shared
' reference data as public fields: lists grouped by the game named in each suffix, two-way
' dictionaries, and one-slot arrays with sorted name-to-index maps. It also opens the tool and
' list windows from the menus. Tool windows open as MDI children of this form, some set dialogs
' open modally, and list windows open free-standing. Several handlers write a shared selector
' string just before opening a window, so that order must be kept. The form stores its size and
' recomputes hauteur_max on every SizeChanged.
Imports System
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports System.IO.Path
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Drawing.Text
Imports iTextSharp.text.html
Imports WF = System.Windows.Forms
Imports System.ComponentModel.TypeDescriptor

Partial Public Class W40KCG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the outer form size taken by Donnees_affichage, not the client area or the screen
    ''' resolution.
    ''' </summary>
    Dim reso_height As Integer = 0
    Dim reso_width As Integer = 0
    ''' <summary>
    ''' Public so other code can read the usable height; it is refreshed on each SizeChanged.
    ''' </summary>
    Public hauteur_max As Integer = 0

    Dim dico_jeu As New Dictionary(Of String, String)
    ''' <summary>
    ''' Forms a two-way pair with reverse_dico_taille, and nothing here keeps the two in step. If
    ''' two keys share one Integer value, only one of them can appear in the reverse map.
    ''' </summary>
    Public dico_taille As New dictionary(Of String, Integer)
    Public reverse_dico_taille As New dictionary(Of Integer, String)


    ''' <summary>
    ''' In VB each name in a multi-variable "As New" declaration gets its own instance, so these are
    ''' separate lists, not two names for one list.
    ''' </summary>
    Public tableau_talents, tableau_promotions_alternatives As New List(Of String)
    ''' <summary>
    ''' Three separate dictionaries, one per name, each created empty when the form is constructed.
    ''' </summary>
    Public dico_caractéristiques, dico_caractéristiques_testables, reverse_dico_caractéristiques As New Dictionary(Of String, String)
    ''' <summary>
    ''' Keyed by text with Integer values, while every dictionary on the next line is keyed by
    ''' Integer. Any lookup that links them must go through an Integer taken from here.
    ''' </summary>
    Public dico_armes As New Dictionary(Of String, Integer)
    ''' <summary>
    ''' Each name gets its own empty Integer-to-String dictionary. Adding the same Integer key twice
    ''' to one of them makes Dictionary.Add throw.
    ''' </summary>
    Public dico_armes_genre, dico_armes_modèle, dico_armes_type, dico_armes_groupe, dico_armes_portée, dico_armes_modes, dico_armes_dégats, dico_armes_type_dégats, dico_armes_pénétration, dico_armes_autonomie, dico_armes_rechargement, dico_armes_attributs, dico_armes_poids, dico_armes_prix, dico_armes_dispo, dico_armes_description, dico_armes_provenance, dico_armes_modif_bf As New Dictionary(Of Integer, String)
    Public dico_armures As New Dictionary(Of String, Integer)
    ''' <summary>
    ''' Same per-name rule as the weapon dictionaries above: separate empty dictionaries, each keyed
    ''' by Integer.
    ''' </summary>
    Public dico_armures_type, dico_armures_pa_tête, dico_armures_pa_bras, dico_armures_pa_corps, dico_armures_pa_jambes, dico_armures_poids, dico_armures_prix, dico_armures_dispo, dico_armures_description, dico_armures_provenance As New Dictionary(Of Integer, String)
    ''' <summary>
    ''' Both are String-to-Integer dictionaries and both start empty.
    ''' </summary>
    Public tableau_qualité, tableau_disponibilité As New Dictionary(Of String, Integer)
    Public dico_poids As New Dictionary(Of Integer, String)
    ''' <summary>
    ''' Declared without New, so it stays Nothing until some code assigns it. Reading it earlier
    ''' raises a NullReferenceException.
    ''' </summary>
    Public dico_carac_BC As Dictionary(Of String, String)
    ''' <summary>
    ''' In VB a bound of (0) gives one element at index 0. Adding more entries needs ReDim, and
    ''' ReDim Preserve is needed to keep existing entries.
    ''' </summary>
    Public tableau_type_vaisseau(0) As definition_type_vaisseau
    ''' <summary>
    ''' A plain Dictionary, unlike the SortedDictionary maps below, so enumerating it does not
    ''' guarantee the names come out in sorted order.
    ''' </summary>
    Public reverse_tableau_type_vaisseau As New Dictionary(Of String, Integer)
    Public tableau_elements_vaisseau(0) As definition_elements_vaisseau
    ''' <summary>
    ''' Maps a name to an index in the array above. As a SortedDictionary it enumerates names in key
    ''' order, which suits filling sorted pick lists.
    ''' </summary>
    Public reverse_tableau_elements_vaisseau As New SortedDictionary(Of String, Integer)
    Public caprices_vaisseau(0) As caprices_et_histoires_vaisseau
    Public reverse_caprices_vaisseau As New SortedDictionary(Of String, Integer)
    Public histoires_vaisseau(0) As caprices_et_histoires_vaisseau
    Public reverse_histoires_vaisseau As New SortedDictionary(Of String, Integer)
    Public perfectionnement_vaisseau(0) As caprices_et_histoires_vaisseau
    Public reverse_perfectionnement_vaisseau As New SortedDictionary(Of String, Integer)
    Public voie_origine_vaisseau(0) As voie_orig_vaisseau
    Public reverse_voie_origine_vaisseau As New SortedDictionary(Of String, Integer)
    ''' <summary>
    ''' Text-to-text dictionary, created empty like the other dictionaries.
    ''' </summary>
    Public typage_talents As New Dictionary(Of String, String)

    ''' <summary>
    ''' Same one-slot array plus sorted name-to-index map pattern as the ship arrays above.
    ''' </summary>
    Public tableau_poste_equipage(0) As postes_equipage
    Public reverse_tableau_poste_equipage As New SortedDictionary(Of String, Integer)

    ''' <summary>
    ''' The lists from here to the v3 block each start empty. A suffix at the end of each name tells
    ''' which game set the list belongs to.
    ''' </summary>
    Public liste_améliorations_blackcrusade As New List(Of améliorations_blackcrusade)
    Public liste_archétypes_blackcrusade As New List(Of base_avec_effet_et_condition)
    Public liste_améliorations_armure_blackcrusade As New List(Of améliorations_armure_blackcrusade)
    Public liste_armes_blackcrusade As New List(Of armes_blackcrusade)
    Public liste_armures_blackcrusade As New List(Of armures_blackcrusade)
    Public liste_attributs_armes_démons_blackcrusade As New List(Of attributs_armes_démons_blackcrusade)
    Public liste_capacités_blackcrusade As New List(Of base_avec_effet)
    Public liste_compétences_blackcrusade As New List(Of base_competences_blackcrusade)
    Public liste_defauts_armes_blackcrusade As New List(Of base_avec_effet)
    Public liste_disgrâces_blackcrusade As New List(Of base_avec_effet)
    Public liste_dons_dieux_blackcrusade As New List(Of don_dieux_blackcrusade)
    Public liste_équipements_blackcrusade As New List(Of équipement_blackcrusade)
    Public liste_implants_blackcrusade As New List(Of base_avec_effet)
    Public liste_marques_blackcrusade As New List(Of base_avec_effet)
    Public liste_motivations_blackcrusade As New List(Of base_avec_effet)
    Public liste_orgueils_blackcrusade As New List(Of base_avec_effet)
    Public liste_personnalisations_armures_blackcrusade As New List(Of base_avec_effet_et_condition)
    Public liste_pouvoirs_blackcrusade As New List(Of pouvoirs_blackcrusade)
    Public liste_récompenses_dieux_blackcrusade As New List(Of récompenses_dieux)
    Public liste_systèmes_auxiliaires_armure_blackcrusade As New List(Of base_avec_effet_et_condition)
    Public liste_talents_blackcrusade As New List(Of base_talents_blackcrusade)
    Public liste_traits_blackcrusade As New List(Of base_traits)
    Public liste_troubles_blackcrusade As New List(Of base_avec_effet_et_seuils_et_allegeance)


    ''' <summary>
    ''' The next game's group. Several lists reuse the generic record types, such as
    ''' base_avec_effet, under different names.
    ''' </summary>
    Public liste_améliorations_darkheresy As New List(Of base_amélioration)
    Public liste_archétypes_darkheresy As New List(Of archétypes_darkheresy)
    Public liste_armes_darkheresy As New List(Of armes_darkheresy)
    Public liste_armures_darkheresy As New List(Of armures_darkheresy)
    Public liste_assermentations_darkheresy As New List(Of base_effet_et_seuils)
    Public liste_carrières_darkheresy As New List(Of carrières_darkheresy)
    Public liste_carrières_exaltées_darkheresy As New List(Of base_avec_effet_et_condition)
    Public liste_cellules_inquisitoriales_darkheresy As New List(Of cellules_inquisitoriales_darkheresy)
    Public liste_compétences_darkheresy As New List(Of base_competences)
    Public liste_disciplines_darkheresy As New List(Of base)
    Public liste_divinations_darkheresy As New List(Of base_effet_et_seuils)
    Public liste_effets_démoniaques As New List(Of effets_démoniaques)
    Public liste_équipements_darkheresy As New List(Of équipement_darkheresy)
    Public liste_historiques_darkheresy As New List(Of base_avec_effet_et_condition)
    Public liste_implants_darkheresy As New List(Of base_avec_effet)
    Public liste_maitrises_compétences_darkheresy As New List(Of base_avec_effet_et_condition)
    Public liste_mondes_darkheresy As New List(Of mondes_darkheresy)
    Public liste_mutations_darkheresy As New List(Of mutations_darkheresy)
    Public liste_pouvoirs_darkheresy As New List(Of pouvoirs_darkheresy)
    Public liste_pouvoirs_exaltés_darkheresy As New List(Of pouvoirs_exaltés_darkheresy)
    Public liste_promotions_darkheresy As New List(Of promotions_personnage)
    Public liste_sousmondes_darkheresy As New List(Of sousmondes_darkheresy)
    Public liste_talents_darkheresy As New List(Of base_talents)
    Public liste_talents_de_foi_darkheresy As New List(Of talents_de_foi_darkheresy)
    Public liste_talents_virtuose_darkheresy As New List(Of talents_virtuose_darkheresy)
    Public liste_traits_darkheresy As New List(Of base_traits)
    Public liste_transitions_darkheresy As New List(Of base_avec_effet_et_condition)
    Public liste_troubles_darkheresy As New List(Of base_avec_effet)
    Public liste_type_mondes_darkheresy As New List(Of type_mondes_darkheresy)
    Public liste_types_nom_darkheresy As New List(Of types_nom_darkheresy)
    Public liste_xp_vécues_darkheresy As New List(Of base_avec_effet_et_condition)

    ''' <summary>
    ''' Group for the next game set, built the same way: one empty typed list per kind of record.
    ''' </summary>
    Public liste_accessoires_de_chapitre_deathwatch As New List(Of base_avec_effet)
    Public liste_améliorations_deathwatch As New List(Of base_amélioration)
    Public liste_armes_deathwatch As New List(Of armes_deathwatch)
    Public liste_armures_deathwatch As New List(Of armures_deathwatch)
    Public liste_capacités_deathwatch As New List(Of base_avec_effet)
    Public liste_chapitres_deathwatch As New List(Of chapitres_deathwatch)
    Public liste_codes_de_conduite_chapitre_deathwatch As New List(Of base)
    Public liste_codes_de_conduite_personnel_deathwatch As New List(Of base)
    Public liste_compétences_deathwatch As New List(Of base_competences)
    Public liste_équipements_deathwatch As New List(Of équipement_deathwatch)
    Public liste_faits_d_armes_deathwatch As New List(Of faits_d_armes_deathwatch)
    Public liste_historiques_armure_deathwatch As New List(Of historique_armure_deathwatch)
    Public liste_honneurs_deathwatch As New List(Of base_avec_effet)
    Public liste_implants_deathwatch As New List(Of base_avec_effet)
    Public liste_malédictions_primarque_deathwatch As New List(Of malédiction_primarque_deathwatch)
    Public liste_modes_escouade_deathwatch As New List(Of modes_escouade_deathwatch)
    Public liste_modes_solo_deathwatch As New List(Of base_avec_effet_et_condition)
    Public liste_passés_deathwatch As New List(Of base)
    Public liste_pouvoirs_deathwatch As New List(Of pouvoirs_deathwatch)
    Public liste_renoms_deathwatch As New List(Of renom_deathwatch)
    Public liste_spécialités_deathwatch As New List(Of base_avec_effet)
    Public liste_talents_deathwatch As New List(Of base_talents)
    Public liste_traits_deathwatch As New List(Of base_traits)
    Public liste_traumatismes_de_guerre_deathwatch As New List(Of base_avec_effet)
    Public liste_types_nom_deathwatch As New List(Of types_nom_deathwatch)
    Public liste_spécialités_avancées_deathwatch As New List(Of spécialités_avancées_deathwatch)

    ''' <summary>
    ''' Group for the game set matched by the "RT" check in EquipementToolStripMenuItem1_Click. It
    ''' also holds the ship lists that pair with the arrays and maps above.
    ''' </summary>
    Public liste_améliorations_roguetrader As New List(Of base_amélioration)
    Public liste_appels_espace_roguetrader As New List(Of base_effet_index_roguetrader)
    Public liste_armes_roguetrader As New List(Of armes_roguetrader)
    Public liste_armures_roguetrader As New List(Of armures_roguetrader)
    Public liste_branches_psychiques_roguetrader As New List(Of branches_psychiques_roguetrader)
    Public liste_capacités_roguetrader As New List(Of base_avec_effet)
    Public liste_caprices_vaisseaux As New List(Of base_avec_effet)
    Public liste_carrières_roguetrader As New List(Of carrières_roguetrader)
    Public liste_compétences_roguetrader As New List(Of base_competences)
    Public liste_disciplines_roguetrader As New List(Of base)
    Public liste_elements_vaisseaux As New List(Of elements_vaisseaux)
    Public liste_épreuves_roguetrader As New List(Of base_effet_index_roguetrader)
    Public liste_équipements_roguetrader As New List(Of équipement_roguetrader)
    Public liste_héritages_roguetrader As New List(Of base_effet_index_roguetrader)
    Public liste_histoires_vaisseaux As New List(Of histoires_vaisseaux)
    Public liste_implants_roguetrader As New List(Of base_avec_effet)
    Public liste_klans_orks As New List(Of base_avec_effet)
    Public liste_lignées_navigators_roguetrader As New List(Of lignées_navigators_roguetrader)
    Public liste_lignées_personnages_roguetrader As New List(Of lignées_personnages_roguetrader)
    Public liste_malignités_roguetrader As New List(Of base_effet_et_seuils)
    Public liste_motivations_roguetrader As New List(Of base_effet_index_roguetrader)
    Public liste_mondes_roguetrader As New List(Of mondes_roguetrader)
    Public liste_mutations_roguetrader As New List(Of base_effet_et_seuils)
    Public liste_mutations_navigators_roguetrader As New List(Of mutations_navigators_roguetrader)
    Public liste_perfectionnements_vaisseaux As New List(Of perfectionnements_vaisseaux)
    Public liste_postes_équipages_roguetrader As New List(Of postes_équipages_roguetrader)
    Public liste_pouvoirs_navigators_roguetrader As New List(Of Pouvoirs_navigators_roguetrader)
    Public liste_promotions_roguetrader As New List(Of promotions_roguetrader)
    Public liste_talents_roguetrader As New List(Of base_talents)
    Public liste_techniques_psy_roguetrader As New List(Of techniques_psy_roguetrader)
    Public liste_traits_roguetrader As New List(Of base_traits)
    Public liste_trésors_familiaux_roguetrader As New List(Of base_effet_et_seuils)
    Public liste_troubles_roguetrader As New List(Of base_avec_effet)
    Public liste_types_nom_roguetrader As New List(Of types_nom_roguetrader)
    Public liste_types_vaisseaux As New List(Of types_vaisseaux)
    Public liste_voie_origines_vaisseaux As New List(Of voie_origines_vaisseaux)
    Public liste_xp_vécues_roguetrader As New List(Of base_avec_effet_et_condition)

    'v3
    Public liste_accessoires_armes_v3 As New List(Of Object)
    Public liste_attributs_armes_v3 As New List(Of base_avec_effet)
    Public liste_cybernétiques_v3 As New List(Of Definition_cyber)
    Public liste_extensions_v3 As New List(Of extensions)
    Public liste_titres As New List(Of titres)
    Public liste_seuils_xp_v3 As New List(Of Seuils_xp)
    ''' <summary>
    ''' Text-to-text option store for the v3 data, created empty.
    ''' </summary>
    Public options_v3 As New Dictionary(Of String, String)

    ''' <summary>
    ''' Created empty with the form; nothing in this part fills it.
    ''' </summary>
    Public liste_coordonnées As New List(Of coordonnées)

    ''' <summary>
    ''' Any code that creates the form gets its sizes computed before the form is first shown.
    ''' </summary>
    Public Sub New()

        InitializeComponent()
        ' Runs after InitializeComponent so it reads the size set by the designer rather than the
        ' default form size.
        Donnees_affichage()

    End Sub

    ''' <summary>
    ''' Passes a fixed address to Ouvrir_lien; the help button below passes the same address.
    ''' </summary>
    Private Sub Blog_Click(sender As System.Object, e As System.EventArgs) Handles blog.Click
        Ouvrir_lien("http://projet-blog.example")
    End Sub

    Private Sub ArmesToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ArmesToolStripMenuItem1.Click

        ' Both the weapon and armour items build the same dialog type and hand it the clicked
        ' item, the only difference between the two handlers.
        Dim gestion As New outils_equipement_v3(sender)
        ' ShowDialog is modal, so the main window takes no input until this dialog closes.
        gestion.ShowDialog()

    End Sub

    Private Sub ArmuresToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ArmuresToolStripMenuItem1.Click

        Dim gestion As New outils_equipement_v3(sender)
        gestion.ShowDialog()

    End Sub

    Private Sub EquipementToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles EquipementToolStripMenuItem1.Click

        ' String.Equals here is exact and case-sensitive, so only the value "RT" opens the tool.
        ' Any other value, including "rt", shows the message instead.
        If Not params.jeu.Equals("RT") Then
            MsgBox("A venir ultérieurement")
        Else
            ' Written before the window is touched, the same order used by the other handlers that
            ' set choix_menu_liste.
            choix_menu_liste = "equipement"
            ' The window is reached by name rather than created here, so repeated clicks bring
            ' back the same instance as an MDI child.
            outils_equipement.MdiParent = Me
            outils_equipement.Show()
        End If

    End Sub

    Private Sub Paramètrages_Click(sender As System.Object, e As System.EventArgs) Handles OptionsToolStripMenuItem.Click, ChoixDesExtensionsToolStripMenuItem.Click

        ' parametrages reads the menu chosen in its constructor
        menu_choisi = If(sender Is OptionsToolStripMenuItem, "options", "extensions")
        ' Any sender other than the options item gives "extensions". The dialog is modal, so
        ' menu_choisi cannot be changed by another menu click while it is open.
        Dim fenêtre As New parametrages
        fenêtre.ShowDialog()

    End Sub

    Private Sub AProposDeW40KCGToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AProposDeW40KCGToolStripMenuItem.Click

        Dim fenêtre As New about
        fenêtre.ShowDialog()

    End Sub

    Private Sub CartographieToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CartographieToolStripMenuItem.Click

        ' A new map window is created on each click, so several maps can be open at once inside
        ' this form.
        Dim carte As New cartes_v3
        carte.MdiParent = Me
        carte.Show()

    End Sub

    Private Sub ArchétypesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ArchétypesToolStripMenuItem.Click

        ' outils_cartes_et_arch builds the tool that choix_menu_liste names when it is created
        choix_menu_liste = "archetypes"
        ' Same pattern as the equipment tool: one instance reached by name, attached to this form
        ' as an MDI child.
        outils_cartes_et_arch.MdiParent = Me
        outils_cartes_et_arch.Show()

    End Sub

    Private Sub ConstructionDeVaisseauToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ConstructionDeVaisseauToolStripMenuItem.Click

        ' Placeholder: the menu item only shows a message and opens nothing.
        MsgBox("A venir ultérieurement")

    End Sub

    Private Sub ToolStrip_aide_Click(sender As System.Object, e As System.EventArgs) Handles ToolStrip_aide.Click

        ' Same address as Blog_Click.
        Ouvrir_lien("http://projet-blog.example")

    End Sub

    ''' <summary>
    ''' Handles both hover and click on the menu bar, so any pointer activity there hides the
    ''' progress bar and its label.
    ''' </summary>
    Private Sub MenuStrip1_MouseHover(sender As Object, e As System.EventArgs) Handles MenuStrip1.MouseClick, MenuStrip1.MouseHover

        Label_progress_bar.Visible = False
        ProgressBar1.Visible = False

    End Sub

    ''' <summary>
    ''' One handler serves fifteen menu items. Each click creates a new non-modal listes_v3 that is not
    ''' an MDI child, so several list windows can be open side by side.
    ''' </summary>
    Private Sub ListesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ListeDesPromotionsToolStripMenuItem.Click, ListeDesExperiencesVécuesToolStripMenuItem.Click, ListeDesCarrieresToolStripMenuItem.Click, TalentsDeVirtuoseToolStripMenuItem.Click, PouvoirsPsychiquesExaltésToolStripMenuItem.Click, MaîtrisesDeCompétencesToolStripMenuItem.Click, HistoriquesToolStripMenuItem.Click, CarrièresExaltéesToolStripMenuItem.Click, ModesEscouadeToolStripMenuItem.Click, ListeDesTalentsToolStripMenuItem.Click, ListeDesCompetencesToolStripMenuItem.Click, PouvoirsPsychiquesToolStripMenuItem.Click, ListeDesTraitsToolStripMenuItem.Click, ArmesToolStripMenuItem.Click, ArmuresToolStripMenuItem.Click

        ' The clicked item is the constructor's only input, so it is all that tells the fifteen
        ' menu entries apart.
        Dim tableau As New listes_v3(sender)
        tableau.Show()

    End Sub

    Private Sub AutresToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AutresToolStripMenuItem.Click

        ' Placeholder, like the ship-building item.
        MsgBox("A venir ultérieurement")

    End Sub

    Private Sub PageFacebookDuProjetToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PageFacebookDuProjetToolStripMenuItem.Click

        Ouvrir_lien("http://projet-page.example")

    End Sub

    ''' <summary>
    ''' Called from the constructor and from SizeChanged, so the fields always reflect the last
    ''' outer size of the form.
    ''' </summary>
    Private Sub Donnees_affichage()

        'hauteur de la zone de travail (en tenant compte du clipboard et de toute la colonne droite vers les boutons)
        reso_height = Me.Size.Height
        reso_width = Me.Size.Width

        ' Subtracts two fixed margins from the outer height. For example, a form 800 pixels tall
        ' gives 800 - 24 - 25 = 751. A form shorter than 49 pixels makes the value negative.
        hauteur_max = Me.Size.Height - 24 - 25

    End Sub

    Private Sub W40KCG_ClientSizeChanged(sender As System.Object, e As System.EventArgs) Handles Me.ClientSizeChanged
    End Sub

    Private Sub W40KCG_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
    End Sub

    Private Sub W40KCG_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged

        ' Recomputes on every size change, including maximise and restore.
        Donnees_affichage()

    End Sub

    Private Sub GroupesDePJsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GroupesDePJsToolStripMenuItem.Click
        ' The selector is written before outils_voies_et_arch is reached, so the tool sees this
        ' value when it is created.
        choix_menu_liste = "voie des origines"
        outils_voies_et_arch.MdiParent = Me
        outils_voies_et_arch.Show()
    End Sub

    Private Sub ConversionDesPersosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ConversionDesPersosToolStripMenuItem.Click
        ' Single named instance shown as an MDI child, just like the data conversion tool below.
        outil_conversion_persos.MdiParent = Me
        outil_conversion_persos.Show()
    End Sub

    Private Sub ConversionDesDonnéesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ConversionDesDonnéesToolStripMenuItem.Click
        outil_conversion_données.MdiParent = Me
        outil_conversion_données.Show()
    End Sub

    Private Sub VisualisationDesPromosAlterToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VisualisationDesPromosAlterToolStripMenuItem.Click

        ' A game the tool refuses closes it while it is built, before its Closed handler can
        ' give the game menu back.
        If Outil_promos_alter.IsDisposed Then
            ChoixDuJeuToolStripMenuItem.Enabled = True
            Exit Sub
        End If
        Outil_promos_alter.MdiParent = Me
        Outil_promos_alter.Show()

    End Sub

    Private Sub GestionDesPromotionsAlternativesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GestionDesPromotionsAlternativesToolStripMenuItem.Click

        ' Unlike the viewing tool above, this handler does not check IsDisposed before showing the
        ' window.
        Outil_gestion_promos_alter.MdiParent = Me
        Outil_gestion_promos_alter.Show()

    End Sub

    Private Sub CréationDeChapitreToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CréationDeChapitreToolStripMenuItem.Click
        ' The tool disposes itself when it closes, so each click opens a new one.
        Dim outil As New outils_chapitre
        outil.MdiParent = Me
        outil.Show()
    End Sub

    Private Sub CréationDentitéDémoniaqueToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CréationDentitéDémoniaqueToolStripMenuItem.Click
        ' Same as the chapter tool: it disposes itself when it closes.
        Dim outil As New outil_création_démon
        outil.MdiParent = Me
        outil.Show()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            ' components is Nothing when the designer added no components, so the check avoids a
            ' null call. Managed components are released only when disposing is True.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
