' Sets up the equipment tool window for the game held in the shared value jeu. The constructor
' opens the tab named after the sender. A Select Case on the game then enables, disables or fills
' the weapon and armour fields, fills the quality list and points liste_des_armes and
' liste_des_armures at that game's lists in W40KCG. Only after that are the quality combos bound
' and the two initialisation routines run. The game-choice menu item in W40KCG is disabled for as
' long as the window is open and re-enabled when it closes. Option Compare Text makes string
' comparisons in this file ignore case, so the Select Case would match "dh" as well as "DH".
Option Compare Text
Partial Public Class outils_equipement_v3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled only by the game switch in the constructor, and the order of the Add calls is the
    ''' order shown in both quality combos.
    ''' </summary>
    Dim liste_qualités As New List(Of String) ' est utilisée par les armes ET les armures

    Dim mode_edit_arme As Boolean = False
    Dim mode_edit_armure As Boolean = False
    ''' <summary>
    ''' Field initializers run as the form is built, before InitializeComponent and before jeu is
    ''' examined, so both attribute lists are fetched once per window whatever the game.
    ''' </summary>
    Dim liste_attrs_armes = ordre_des_donnees.ordre_donnees_xml("armes")
    Dim liste_attrs_armures = ordre_des_donnees.ordre_donnees_xml("armures")
    ''' <summary>
    ''' Stays False unless the DH branch finds the required extension loaded, and it alone decides
    ''' whether the anointed-weapon button is shown.
    ''' </summary>
    Dim arme_ointe As Boolean = False

    Public Sub New(ByVal sender As Object)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        W40KCG.ChoixDuJeuToolStripMenuItem.Enabled = False
        ' choix_objet is state shared outside this class; for example a sender whose text is
        ' "Armes" gives "armes" and selects the tab named "TabPage_armes".
        choix_objet = StrConv(sender.ToString, VbStrConv.Lowercase)
        TabControl_outil.SelectedTab = TabControl_outil.TabPages("TabPage_" & choix_objet)
        liste_qualités.Clear()
        ' The demon-weapon controls start hidden and disabled for every game, and only the BC
        ' branch makes the filter and the two groups visible again.
        CheckBox_filtre_démon.Visible = False
        GroupBox_attributs_armes_démons.Visible = False
        GroupBox_attributs_armes_démons.Enabled = False
        GroupBox_arme_démon.Visible = False
        'Les divers paramètres qui diffèrent entre les jeux
        ' faut toujours les réinitialisés
        Select Case jeu
            ' DH is the only branch that enables the armour-effect list and its buttons; the
            ' unused fields are disabled and show "N/A" rather than being left blank.
            Case "DH"
                TextBox_prix_arme.Enabled = True
                TextBox_prix_arme.Text = ""
                TextBox_modèle_arme.Enabled = False
                TextBox_modèle_arme.Text = "N/A"
                TextBox_requisition_arme.Enabled = False
                TextBox_requisition_arme.Text = "N/A"
                ListBox_condition_arme.Enabled = False
                bouton_ajout_condition_arme.Enabled = False
                bouton_ote_condition_arme.Enabled = False
                bouton_ajout_condition_multiple_arme.Enabled = False
                bouton_ajout_condition_multiple_armure.Enabled = False

                PictureBox_armure.Image = My.Resources.armure_dh
                TextBox_prix_armure.Enabled = True
                TextBox_prix_armure.Text = ""
                TextBox_requisition_armure.Enabled = False
                TextBox_requisition_armure.Text = "N/A"
                TextBox_nb_historiques_armure.Enabled = False
                TextBox_nb_historiques_armure.Text = "N/A"
                ListBox_condition_armure.Enabled = False
                bouton_ajout_condition_armure.Enabled = False
                bouton_ote_condition_armure.Enabled = False
                ListBox_effet_armure.Enabled = True
                bouton_ajout_effet_armure.Enabled = True
                bouton_ote_effet_armure.Enabled = True
                bouton_ajout_défaut_arme.Visible = False
                bouton_ote_défaut_arme.Visible = False
                bouton_ajout_amel_armure.Enabled = False
                bouton_ote_amel_armure.Enabled = False
                bouton_ajout_sys_aux_armure.Enabled = False
                bouton_ote_sys_aux_armure.Enabled = False

                liste_qualités.Add("Médiocre")
                liste_qualités.Add("Moyenne")
                liste_qualités.Add("Bonne")
                liste_qualités.Add("Exceptionnelle")

                ' The game's weapon and armour lists must be chosen here, before the
                ' initialisation routines are called after the Select Case.
                liste_des_armes = W40KCG.liste_armes_darkheresy
                liste_des_armures = W40KCG.liste_armures_darkheresy

                ' Items.Add appends to whatever the designer put in the combo; DH, RT and DW add
                ' "1" while BC adds "x2".
                ComboBox_modif_bf_arme.Items.Add("1")

                ' The extension is searched in liste_extensions_v3 by its "id" parameter;
                ' arme_ointe becomes True only when it is both found and marked chargée, so a
                ' missing entry leaves the anointed button hidden.
                Dim extension_ointe As extensions = Récupère_élément_par_param(W40KCG.liste_extensions_v3, "dh08", "id")
                If Not extension_ointe Is Nothing Then
                    If extension_ointe.chargée.Equals(True) Then
                        arme_ointe = True
                    End If
                End If
            Case "RT"
                TextBox_prix_arme.Enabled = False
                TextBox_prix_arme.Text = "N/A"
                TextBox_modèle_arme.Enabled = True
                TextBox_modèle_arme.Text = ""
                TextBox_requisition_arme.Enabled = False
                TextBox_requisition_arme.Text = "N/A"
                ListBox_condition_arme.Enabled = False
                bouton_ajout_condition_arme.Enabled = False
                bouton_ote_condition_arme.Enabled = False
                bouton_ajout_condition_multiple_arme.Enabled = False
                bouton_ajout_condition_multiple_armure.Enabled = False

                PictureBox_armure.Image = My.Resources.armure_rt
                ' Moves the armour-point labels to match the RT armour picture. DW and BC use
                ' their own coordinates, for example x 673 for the head here against 658 for them,
                ' while DH keeps the designer positions.
                Label_pa_tete.Location = New Point(673, 67)
                Label_pa_bras_d.Location = New Point(575, 139)
                Label_pa_bras_g.Location = New Point(765, 139)
                Label_pa_corps.Location = New Point(673, 206)
                Label_pa_jambe_d.Location = New Point(575, 287)
                Label_pa_jambe_g.Location = New Point(765, 287)
                TextBox_prix_armure.Enabled = False
                TextBox_prix_armure.Text = "N/A"
                TextBox_nb_historiques_armure.Enabled = False
                TextBox_nb_historiques_armure.Text = "N/A"
                ListBox_condition_armure.Enabled = False
                bouton_ajout_condition_armure.Enabled = False
                bouton_ote_condition_armure.Enabled = False
                ListBox_effet_armure.Enabled = False
                bouton_ajout_effet_armure.Enabled = False
                bouton_ote_effet_armure.Enabled = False
                bouton_ajout_défaut_arme.Visible = False
                bouton_ote_défaut_arme.Visible = False
                bouton_ajout_amel_armure.Enabled = False
                bouton_ote_amel_armure.Enabled = False
                bouton_ajout_sys_aux_armure.Enabled = False
                bouton_ote_sys_aux_armure.Enabled = False
                liste_qualités.Add("Médiocre")
                liste_qualités.Add("Moyenne")
                liste_qualités.Add("Bonne")
                liste_qualités.Add("Exceptionnelle")

                liste_des_armes = W40KCG.liste_armes_roguetrader
                liste_des_armures = W40KCG.liste_armures_roguetrader

                ComboBox_modif_bf_arme.Items.Add("1")
            ' DW leaves requisition, conditions, historiques and armour effects untouched, so they
            ' keep their designer state. It is the only branch that disables the two availability
            ' combos, and its quality set differs: Moyenne, Exceptionnelle and De Maître.
            Case "DW"
                TextBox_prix_arme.Enabled = False
                TextBox_prix_arme.Text = "N/A"
                TextBox_modèle_arme.Enabled = False
                TextBox_modèle_arme.Text = ""
                ComboBox_disponibilité_arme.Enabled = False
                PictureBox_armure.Image = My.Resources.armure_dw
                Label_pa_tete.Location = New Point(658, 67)
                Label_pa_bras_d.Location = New Point(571, 144)
                Label_pa_bras_g.Location = New Point(745, 144)
                Label_pa_corps.Location = New Point(663, 171)
                Label_pa_jambe_d.Location = New Point(585, 287)
                Label_pa_jambe_g.Location = New Point(735, 287)
                TextBox_prix_armure.Enabled = False
                TextBox_prix_armure.Text = "N/A"
                ComboBox_disponibilité_armure.Enabled = False
                bouton_ajout_défaut_arme.Visible = False
                bouton_ote_défaut_arme.Visible = False
                bouton_ajout_amel_armure.Enabled = False
                bouton_ote_amel_armure.Enabled = False
                bouton_ajout_sys_aux_armure.Enabled = False
                bouton_ote_sys_aux_armure.Enabled = False

                liste_des_armes = W40KCG.liste_armes_deathwatch
                liste_des_armures = W40KCG.liste_armures_deathwatch

                liste_qualités.Add("Moyenne")
                liste_qualités.Add("Exceptionnelle")
                liste_qualités.Add("De Maître")

                ComboBox_modif_bf_arme.Items.Add("1")
            ' BC shows the demon controls and hides the conditions group. Left += 17 is relative,
            ' which is fine because each window is a new instance built from the designer
            ' position.
            Case "BC"
                CheckBox_filtre_démon.Visible = True
                GroupBox_arme_démon.Visible = True

                GroupBox_conditions.Visible = False
                GroupBox_attributs_armes_démons.Visible = True
                GroupBox_attributs_armes_démons.Left += 17

                TextBox_prix_arme.Enabled = False
                TextBox_prix_arme.Text = "N/A"
                TextBox_modèle_arme.Enabled = False
                TextBox_modèle_arme.Text = "N/A"
                TextBox_requisition_arme.Enabled = False
                TextBox_requisition_arme.Text = "N/A"
                ListBox_condition_arme.Enabled = False
                bouton_ajout_condition_arme.Enabled = False
                bouton_ote_condition_arme.Enabled = False
                bouton_ajout_condition_multiple_arme.Enabled = False
                bouton_ajout_condition_multiple_armure.Enabled = False

                PictureBox_armure.Image = My.Resources.armure_bc
                Label_pa_tete.Location = New Point(658, 67)
                Label_pa_bras_d.Location = New Point(571, 144)
                Label_pa_bras_g.Location = New Point(745, 144)
                Label_pa_corps.Location = New Point(663, 171)
                Label_pa_jambe_d.Location = New Point(595, 287)
                Label_pa_jambe_g.Location = New Point(725, 287)
                TextBox_prix_armure.Enabled = False
                TextBox_prix_armure.Text = "N/A"
                TextBox_requisition_armure.Enabled = False
                TextBox_requisition_armure.Text = "N/A"
                TextBox_nb_historiques_armure.Enabled = False
                TextBox_nb_historiques_armure.Text = "N/A"
                ListBox_condition_armure.Enabled = False
                bouton_ajout_condition_armure.Enabled = False
                bouton_ote_condition_armure.Enabled = False

                bouton_ajout_défaut_arme.Visible = True
                bouton_ote_défaut_arme.Visible = True
                ' The add buttons for improvements and auxiliary systems start enabled while their
                ' remove buttons start disabled.
                bouton_ajout_amel_armure.Enabled = True
                bouton_ote_amel_armure.Enabled = False
                bouton_ajout_sys_aux_armure.Enabled = True
                bouton_ote_sys_aux_armure.Enabled = False

                liste_qualités.Add("Médiocre")
                liste_qualités.Add("Moyenne")
                liste_qualités.Add("Bonne")
                liste_qualités.Add("Exceptionnelle")

                liste_des_armes = W40KCG.liste_armes_blackcrusade
                liste_des_armures = W40KCG.liste_armures_blackcrusade

                ComboBox_modif_bf_arme.Items.Add("x2")
            ' For OW nothing is set: the quality list stays empty, so both combos are bound to
            ' empty lists, and the shared weapon and armour lists are not reassigned.
            Case "OW"
                'Il n'y a pas d 'armes dans oW

        End Select

        ' The armour combo is bound to a copy of the list, so each combo keeps its own currency
        ' position and the two qualities can be chosen independently. The list is
        ' bound only after the game switch has filled it, because a plain List(Of String) does not
        ' tell the combo about items added later.
        ComboBox_qualité_arme.DataSource = liste_qualités
        ComboBox_qualité_armure.DataSource = New List(Of String)(liste_qualités)

        ' These run only after the game lists have been chosen and the quality combos bound.
        Initialisation_des_armes()
        Initialisation_des_armures()

        ' arme_ointe can only have become True in the DH branch, so for every other game the
        ' button is hidden.
        If arme_ointe = True Then
            bouton_effet_arme_ointe.Visible = True
        Else
            bouton_effet_arme_ointe.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Re-enables the game-choice menu item that the constructor disabled, so the game cannot be
    ''' changed while this tool is open.
    ''' </summary>
    Private Sub Outils_equipement_v3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        W40KCG.ChoixDuJeuToolStripMenuItem.Enabled = True
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Handles both tab changes and focus. Unlike the constructor, it takes choix_objet from the
    ''' tab's caption rather than its name, so a caption "Armes" gives "armes" and the title "Outils
    ''' : les armes".
    ''' </summary>
    Private Sub TabControl_outil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl_outil.SelectedIndexChanged, TabControl_outil.GotFocus
        choix_objet = StrConv(TabControl_outil.SelectedTab.Text, VbStrConv.Lowercase)
        Me.Text = "Outils : les " & choix_objet
    End Sub

End Class
