Partial Class outils_equipement_v3
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(outils_equipement_v3))
        Me.TabControl_outil = New System.Windows.Forms.TabControl()
        Me.TabPage_armes = New System.Windows.Forms.TabPage()
        Me.GroupBox_filtres = New System.Windows.Forms.GroupBox()
        Me.CheckBox_filtre_démon = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_groupe_aucun = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_groupe_jet = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_groupe_poing = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_groupe_montée = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_groupe_lourde = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_groupe_cac = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_groupe_base = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_groupe_tous = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_type_traditionnelle = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_type_relique = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_type_force = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_type_tronçonneuse = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_type_primitive = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_type_plasma = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_type_ms = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_type_laser = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_type_lanceur = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_type_lf = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_type_grenade = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_type_fusion = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_type_exotique = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_type_énergétique = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_type_décharge = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_type_bolt = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_type_tous = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_distance = New System.Windows.Forms.CheckBox()
        Me.CheckBox_filtre_cac = New System.Windows.Forms.CheckBox()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.GroupBox_carac_arme = New System.Windows.Forms.GroupBox()
        Me.GroupBox_arme_démon = New System.Windows.Forms.GroupBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label_force_liaison_démon = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label_nb_attributs_démons = New System.Windows.Forms.Label()
        Me.Label_alignement_démon = New System.Windows.Forms.Label()
        Me.Label_fm_démon = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.CheckBox_arme_démon = New System.Windows.Forms.CheckBox()
        Me.GroupBox_attributs_armes_démons = New System.Windows.Forms.GroupBox()
        Me.Bouton_aléatoire_attribut_démon = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.ListBox_attributs_armes_demons = New System.Windows.Forms.ListBox()
        Me.bouton_ajout_attribut_arme_demon = New System.Windows.Forms.Button()
        Me.bouton_ote_attribut_arme_demon = New System.Windows.Forms.Button()
        Me.GroupBox_conditions = New System.Windows.Forms.GroupBox()
        Me.ListBox_condition_arme = New System.Windows.Forms.ListBox()
        Me.bouton_ajout_condition_arme = New System.Windows.Forms.Button()
        Me.bouton_ote_condition_arme = New System.Windows.Forms.Button()
        Me.bouton_ajout_condition_multiple_arme = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ListBox_defaut_arme = New System.Windows.Forms.ListBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.bouton_ote_défaut_arme = New System.Windows.Forms.Button()
        Me.bouton_ajout_défaut_arme = New System.Windows.Forms.Button()
        Me.ComboBox_qualité_arme = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.bouton_ote_accessoire_arme = New System.Windows.Forms.Button()
        Me.bouton_ajout_accessoire_arme = New System.Windows.Forms.Button()
        Me.ListBox_accessoires_arme = New System.Windows.Forms.ListBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox_requisition_arme = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ComboBox_mode_c = New System.Windows.Forms.ComboBox()
        Me.ComboBox_modif_bf_arme = New System.Windows.Forms.ComboBox()
        Me.bouton_ote_attribut_arme = New System.Windows.Forms.Button()
        Me.bouton_ajout_attribut_arme = New System.Windows.Forms.Button()
        Me.ListBox_attributs_arme = New System.Windows.Forms.ListBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBox_modèle_arme = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBox_prix_arme = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBox_poids_arme = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBox_rechargement_arme = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox_autonomie_arme = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox_penetration_arme = New System.Windows.Forms.TextBox()
        Me.TextBox_score_degats_arme = New System.Windows.Forms.TextBox()
        Me.ComboBox_signe_degats_arme = New System.Windows.Forms.ComboBox()
        Me.ComboBox_type_des_degats_arme = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox_mode_fa_arme = New System.Windows.Forms.TextBox()
        Me.TextBox_mode_sa_arme = New System.Windows.Forms.TextBox()
        Me.ComboBox_groupe_arme = New System.Windows.Forms.ComboBox()
        Me.ComboBox_type_arme = New System.Windows.Forms.ComboBox()
        Me.ComboBox_genre_arme = New System.Windows.Forms.ComboBox()
        Me.ComboBox_disponibilité_arme = New System.Windows.Forms.ComboBox()
        Me.ComboBox_type_degats_arme = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox_provenance_arme = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox_nb_des_degats_arme = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox_portée_arme = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBox_nom_arme = New System.Windows.Forms.TextBox()
        Me.TextBox_description_arme = New System.Windows.Forms.TextBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.GroupBox_armes = New System.Windows.Forms.GroupBox()
        Me.ComboBox_choix_arme = New System.Windows.Forms.ComboBox()
        Me.bouton_nouveau_arme = New System.Windows.Forms.Button()
        Me.bouton_cancel_arme = New System.Windows.Forms.Button()
        Me.bouton_edit_arme = New System.Windows.Forms.Button()
        Me.bouton_sauver_arme = New System.Windows.Forms.Button()
        Me.TabPage_armures = New System.Windows.Forms.TabPage()
        Me.GroupBox_carac_armure = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.bouton_ote_sys_aux_armure = New System.Windows.Forms.Button()
        Me.ListBox_sys_aux_armure = New System.Windows.Forms.ListBox()
        Me.bouton_ajout_sys_aux_armure = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ListBox_améliorations_armure = New System.Windows.Forms.ListBox()
        Me.bouton_ajout_amel_armure = New System.Windows.Forms.Button()
        Me.bouton_ote_amel_armure = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ListBox_effet_armure = New System.Windows.Forms.ListBox()
        Me.bouton_ajout_effet_armure = New System.Windows.Forms.Button()
        Me.bouton_ote_effet_armure = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.bouton_ajout_condition_multiple_armure = New System.Windows.Forms.Button()
        Me.bouton_ote_condition_armure = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.bouton_ajout_condition_armure = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListBox_condition_armure = New System.Windows.Forms.ListBox()
        Me.TextBox_provenance_armure = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox_disponibilité_armure = New System.Windows.Forms.ComboBox()
        Me.TextBox_nb_historiques_armure = New System.Windows.Forms.TextBox()
        Me.ComboBox_qualité_armure = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBox_requisition_armure = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ComboBox_type_armure = New System.Windows.Forms.ComboBox()
        Me.Label_pa_jambe_g = New System.Windows.Forms.Label()
        Me.Label_pa_jambe_d = New System.Windows.Forms.Label()
        Me.Label_pa_bras_g = New System.Windows.Forms.Label()
        Me.Label_pa_corps = New System.Windows.Forms.Label()
        Me.Label_pa_bras_d = New System.Windows.Forms.Label()
        Me.Label_pa_tete = New System.Windows.Forms.Label()
        Me.PictureBox_armure = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox_prix_armure = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox_poids_armure = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox_pa_jambes = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox_pa_bras = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox_pa_corps = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox_pa_tete = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox_nom_armure = New System.Windows.Forms.TextBox()
        Me.TextBox_description_armure = New System.Windows.Forms.TextBox()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.GroupBox_armures = New System.Windows.Forms.GroupBox()
        Me.ComboBox_choix_armure = New System.Windows.Forms.ComboBox()
        Me.bouton_nouveau_armure = New System.Windows.Forms.Button()
        Me.bouton_cancel_armure = New System.Windows.Forms.Button()
        Me.bouton_edit_armure = New System.Windows.Forms.Button()
        Me.bouton_sauver_armure = New System.Windows.Forms.Button()
        Me.TabPage_equipements = New System.Windows.Forms.TabPage()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.bouton_effet_arme_ointe = New System.Windows.Forms.Button()
        Me.TabControl_outil.SuspendLayout()
        Me.TabPage_armes.SuspendLayout()
        Me.GroupBox_filtres.SuspendLayout()
        Me.GroupBox_carac_arme.SuspendLayout()
        Me.GroupBox_arme_démon.SuspendLayout()
        Me.GroupBox_attributs_armes_démons.SuspendLayout()
        Me.GroupBox_conditions.SuspendLayout()
        Me.GroupBox_armes.SuspendLayout()
        Me.TabPage_armures.SuspendLayout()
        Me.GroupBox_carac_armure.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox_armure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_armures.SuspendLayout()
        Me.TabPage_equipements.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl_outil
        '
        Me.TabControl_outil.Controls.Add(Me.TabPage_armes)
        Me.TabControl_outil.Controls.Add(Me.TabPage_armures)
        Me.TabControl_outil.Controls.Add(Me.TabPage_equipements)
        Me.TabControl_outil.Location = New System.Drawing.Point(12, 12)
        Me.TabControl_outil.Name = "TabControl_outil"
        Me.TabControl_outil.SelectedIndex = 0
        Me.TabControl_outil.Size = New System.Drawing.Size(988, 668)
        Me.TabControl_outil.TabIndex = 2
        '
        'TabPage_armes
        '
        Me.TabPage_armes.Controls.Add(Me.GroupBox_filtres)
        Me.TabPage_armes.Controls.Add(Me.GroupBox_carac_arme)
        Me.TabPage_armes.Controls.Add(Me.GroupBox_armes)
        Me.TabPage_armes.Controls.Add(Me.bouton_nouveau_arme)
        Me.TabPage_armes.Controls.Add(Me.bouton_cancel_arme)
        Me.TabPage_armes.Controls.Add(Me.bouton_edit_arme)
        Me.TabPage_armes.Controls.Add(Me.bouton_sauver_arme)
        Me.TabPage_armes.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_armes.Name = "TabPage_armes"
        Me.TabPage_armes.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_armes.Size = New System.Drawing.Size(980, 642)
        Me.TabPage_armes.TabIndex = 0
        Me.TabPage_armes.Text = "Armes"
        Me.TabPage_armes.UseVisualStyleBackColor = True
        '
        'GroupBox_filtres
        '
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_démon)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_groupe_aucun)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_groupe_jet)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_groupe_poing)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_groupe_montée)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_groupe_lourde)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_groupe_cac)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_groupe_base)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_groupe_tous)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_type_traditionnelle)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_type_relique)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_type_force)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_type_tronçonneuse)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_type_primitive)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_type_plasma)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_type_ms)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_type_laser)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_type_lanceur)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_type_lf)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_type_grenade)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_type_fusion)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_type_exotique)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_type_énergétique)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_type_décharge)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_type_bolt)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_type_tous)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_distance)
        Me.GroupBox_filtres.Controls.Add(Me.CheckBox_filtre_cac)
        Me.GroupBox_filtres.Controls.Add(Me.ShapeContainer2)
        Me.GroupBox_filtres.Location = New System.Drawing.Point(352, 6)
        Me.GroupBox_filtres.Name = "GroupBox_filtres"
        Me.GroupBox_filtres.Size = New System.Drawing.Size(619, 118)
        Me.GroupBox_filtres.TabIndex = 22
        Me.GroupBox_filtres.TabStop = False
        Me.GroupBox_filtres.Text = "Filtres"
        '
        'CheckBox_filtre_démon
        '
        Me.CheckBox_filtre_démon.AutoSize = True
        Me.CheckBox_filtre_démon.Checked = True
        Me.CheckBox_filtre_démon.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_filtre_démon.Location = New System.Drawing.Point(191, 19)
        Me.CheckBox_filtre_démon.Name = "CheckBox_filtre_démon"
        Me.CheckBox_filtre_démon.Size = New System.Drawing.Size(60, 17)
        Me.CheckBox_filtre_démon.TabIndex = 28
        Me.CheckBox_filtre_démon.Text = "Démon"
        Me.CheckBox_filtre_démon.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_groupe_aucun
        '
        Me.CheckBox_filtre_groupe_aucun.AutoSize = True
        Me.CheckBox_filtre_groupe_aucun.Location = New System.Drawing.Point(453, 91)
        Me.CheckBox_filtre_groupe_aucun.Name = "CheckBox_filtre_groupe_aucun"
        Me.CheckBox_filtre_groupe_aucun.Size = New System.Drawing.Size(57, 17)
        Me.CheckBox_filtre_groupe_aucun.TabIndex = 27
        Me.CheckBox_filtre_groupe_aucun.Text = "Aucun"
        Me.CheckBox_filtre_groupe_aucun.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_groupe_jet
        '
        Me.CheckBox_filtre_groupe_jet.AutoSize = True
        Me.CheckBox_filtre_groupe_jet.Location = New System.Drawing.Point(215, 91)
        Me.CheckBox_filtre_groupe_jet.Name = "CheckBox_filtre_groupe_jet"
        Me.CheckBox_filtre_groupe_jet.Size = New System.Drawing.Size(40, 17)
        Me.CheckBox_filtre_groupe_jet.TabIndex = 26
        Me.CheckBox_filtre_groupe_jet.Text = "Jet"
        Me.CheckBox_filtre_groupe_jet.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_groupe_poing
        '
        Me.CheckBox_filtre_groupe_poing.AutoSize = True
        Me.CheckBox_filtre_groupe_poing.Location = New System.Drawing.Point(394, 91)
        Me.CheckBox_filtre_groupe_poing.Name = "CheckBox_filtre_groupe_poing"
        Me.CheckBox_filtre_groupe_poing.Size = New System.Drawing.Size(53, 17)
        Me.CheckBox_filtre_groupe_poing.TabIndex = 25
        Me.CheckBox_filtre_groupe_poing.Text = "Poing"
        Me.CheckBox_filtre_groupe_poing.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_groupe_montée
        '
        Me.CheckBox_filtre_groupe_montée.AutoSize = True
        Me.CheckBox_filtre_groupe_montée.Location = New System.Drawing.Point(326, 91)
        Me.CheckBox_filtre_groupe_montée.Name = "CheckBox_filtre_groupe_montée"
        Me.CheckBox_filtre_groupe_montée.Size = New System.Drawing.Size(62, 17)
        Me.CheckBox_filtre_groupe_montée.TabIndex = 24
        Me.CheckBox_filtre_groupe_montée.Text = "Montée"
        Me.CheckBox_filtre_groupe_montée.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_groupe_lourde
        '
        Me.CheckBox_filtre_groupe_lourde.AutoSize = True
        Me.CheckBox_filtre_groupe_lourde.Location = New System.Drawing.Point(261, 91)
        Me.CheckBox_filtre_groupe_lourde.Name = "CheckBox_filtre_groupe_lourde"
        Me.CheckBox_filtre_groupe_lourde.Size = New System.Drawing.Size(59, 17)
        Me.CheckBox_filtre_groupe_lourde.TabIndex = 23
        Me.CheckBox_filtre_groupe_lourde.Text = "Lourde"
        Me.CheckBox_filtre_groupe_lourde.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_groupe_cac
        '
        Me.CheckBox_filtre_groupe_cac.AutoSize = True
        Me.CheckBox_filtre_groupe_cac.Location = New System.Drawing.Point(118, 91)
        Me.CheckBox_filtre_groupe_cac.Name = "CheckBox_filtre_groupe_cac"
        Me.CheckBox_filtre_groupe_cac.Size = New System.Drawing.Size(91, 17)
        Me.CheckBox_filtre_groupe_cac.TabIndex = 22
        Me.CheckBox_filtre_groupe_cac.Text = "Corps à corps"
        Me.CheckBox_filtre_groupe_cac.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_groupe_base
        '
        Me.CheckBox_filtre_groupe_base.AutoSize = True
        Me.CheckBox_filtre_groupe_base.Location = New System.Drawing.Point(62, 91)
        Me.CheckBox_filtre_groupe_base.Name = "CheckBox_filtre_groupe_base"
        Me.CheckBox_filtre_groupe_base.Size = New System.Drawing.Size(50, 17)
        Me.CheckBox_filtre_groupe_base.TabIndex = 21
        Me.CheckBox_filtre_groupe_base.Text = "Base"
        Me.CheckBox_filtre_groupe_base.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_groupe_tous
        '
        Me.CheckBox_filtre_groupe_tous.AutoSize = True
        Me.CheckBox_filtre_groupe_tous.Checked = True
        Me.CheckBox_filtre_groupe_tous.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_filtre_groupe_tous.Location = New System.Drawing.Point(6, 91)
        Me.CheckBox_filtre_groupe_tous.Name = "CheckBox_filtre_groupe_tous"
        Me.CheckBox_filtre_groupe_tous.Size = New System.Drawing.Size(50, 17)
        Me.CheckBox_filtre_groupe_tous.TabIndex = 20
        Me.CheckBox_filtre_groupe_tous.Text = "Tous"
        Me.CheckBox_filtre_groupe_tous.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_traditionnelle
        '
        Me.CheckBox_filtre_type_traditionnelle.AutoSize = True
        Me.CheckBox_filtre_type_traditionnelle.Location = New System.Drawing.Point(388, 68)
        Me.CheckBox_filtre_type_traditionnelle.Name = "CheckBox_filtre_type_traditionnelle"
        Me.CheckBox_filtre_type_traditionnelle.Size = New System.Drawing.Size(89, 17)
        Me.CheckBox_filtre_type_traditionnelle.TabIndex = 18
        Me.CheckBox_filtre_type_traditionnelle.Text = "Traditionnelle"
        Me.CheckBox_filtre_type_traditionnelle.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_relique
        '
        Me.CheckBox_filtre_type_relique.AutoSize = True
        Me.CheckBox_filtre_type_relique.Location = New System.Drawing.Point(320, 68)
        Me.CheckBox_filtre_type_relique.Name = "CheckBox_filtre_type_relique"
        Me.CheckBox_filtre_type_relique.Size = New System.Drawing.Size(62, 17)
        Me.CheckBox_filtre_type_relique.TabIndex = 17
        Me.CheckBox_filtre_type_relique.Text = "Relique"
        Me.CheckBox_filtre_type_relique.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_force
        '
        Me.CheckBox_filtre_type_force.AutoSize = True
        Me.CheckBox_filtre_type_force.Location = New System.Drawing.Point(353, 45)
        Me.CheckBox_filtre_type_force.Name = "CheckBox_filtre_type_force"
        Me.CheckBox_filtre_type_force.Size = New System.Drawing.Size(53, 17)
        Me.CheckBox_filtre_type_force.TabIndex = 16
        Me.CheckBox_filtre_type_force.Text = "Force"
        Me.CheckBox_filtre_type_force.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_tronçonneuse
        '
        Me.CheckBox_filtre_type_tronçonneuse.AutoSize = True
        Me.CheckBox_filtre_type_tronçonneuse.Location = New System.Drawing.Point(483, 68)
        Me.CheckBox_filtre_type_tronçonneuse.Name = "CheckBox_filtre_type_tronçonneuse"
        Me.CheckBox_filtre_type_tronçonneuse.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox_filtre_type_tronçonneuse.TabIndex = 15
        Me.CheckBox_filtre_type_tronçonneuse.Text = "Tronçonneuse"
        Me.CheckBox_filtre_type_tronçonneuse.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_primitive
        '
        Me.CheckBox_filtre_type_primitive.AutoSize = True
        Me.CheckBox_filtre_type_primitive.Location = New System.Drawing.Point(249, 68)
        Me.CheckBox_filtre_type_primitive.Name = "CheckBox_filtre_type_primitive"
        Me.CheckBox_filtre_type_primitive.Size = New System.Drawing.Size(65, 17)
        Me.CheckBox_filtre_type_primitive.TabIndex = 14
        Me.CheckBox_filtre_type_primitive.Text = "Primitive"
        Me.CheckBox_filtre_type_primitive.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_plasma
        '
        Me.CheckBox_filtre_type_plasma.AutoSize = True
        Me.CheckBox_filtre_type_plasma.Location = New System.Drawing.Point(183, 68)
        Me.CheckBox_filtre_type_plasma.Name = "CheckBox_filtre_type_plasma"
        Me.CheckBox_filtre_type_plasma.Size = New System.Drawing.Size(60, 17)
        Me.CheckBox_filtre_type_plasma.TabIndex = 13
        Me.CheckBox_filtre_type_plasma.Text = "Plasma"
        Me.CheckBox_filtre_type_plasma.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_ms
        '
        Me.CheckBox_filtre_type_ms.AutoSize = True
        Me.CheckBox_filtre_type_ms.Location = New System.Drawing.Point(135, 68)
        Me.CheckBox_filtre_type_ms.Name = "CheckBox_filtre_type_ms"
        Me.CheckBox_filtre_type_ms.Size = New System.Drawing.Size(42, 17)
        Me.CheckBox_filtre_type_ms.TabIndex = 12
        Me.CheckBox_filtre_type_ms.Text = "MS"
        Me.CheckBox_filtre_type_ms.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_laser
        '
        Me.CheckBox_filtre_type_laser.AutoSize = True
        Me.CheckBox_filtre_type_laser.Location = New System.Drawing.Point(77, 68)
        Me.CheckBox_filtre_type_laser.Name = "CheckBox_filtre_type_laser"
        Me.CheckBox_filtre_type_laser.Size = New System.Drawing.Size(52, 17)
        Me.CheckBox_filtre_type_laser.TabIndex = 11
        Me.CheckBox_filtre_type_laser.Text = "Laser"
        Me.CheckBox_filtre_type_laser.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_lanceur
        '
        Me.CheckBox_filtre_type_lanceur.AutoSize = True
        Me.CheckBox_filtre_type_lanceur.Location = New System.Drawing.Point(6, 68)
        Me.CheckBox_filtre_type_lanceur.Name = "CheckBox_filtre_type_lanceur"
        Me.CheckBox_filtre_type_lanceur.Size = New System.Drawing.Size(65, 17)
        Me.CheckBox_filtre_type_lanceur.TabIndex = 10
        Me.CheckBox_filtre_type_lanceur.Text = "Lanceur"
        Me.CheckBox_filtre_type_lanceur.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_lf
        '
        Me.CheckBox_filtre_type_lf.AutoSize = True
        Me.CheckBox_filtre_type_lf.Location = New System.Drawing.Point(551, 45)
        Me.CheckBox_filtre_type_lf.Name = "CheckBox_filtre_type_lf"
        Me.CheckBox_filtre_type_lf.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox_filtre_type_lf.TabIndex = 9
        Me.CheckBox_filtre_type_lf.Text = "LF"
        Me.CheckBox_filtre_type_lf.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_grenade
        '
        Me.CheckBox_filtre_type_grenade.AutoSize = True
        Me.CheckBox_filtre_type_grenade.Location = New System.Drawing.Point(478, 45)
        Me.CheckBox_filtre_type_grenade.Name = "CheckBox_filtre_type_grenade"
        Me.CheckBox_filtre_type_grenade.Size = New System.Drawing.Size(67, 17)
        Me.CheckBox_filtre_type_grenade.TabIndex = 8
        Me.CheckBox_filtre_type_grenade.Text = "Grenade"
        Me.CheckBox_filtre_type_grenade.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_fusion
        '
        Me.CheckBox_filtre_type_fusion.AutoSize = True
        Me.CheckBox_filtre_type_fusion.Location = New System.Drawing.Point(415, 45)
        Me.CheckBox_filtre_type_fusion.Name = "CheckBox_filtre_type_fusion"
        Me.CheckBox_filtre_type_fusion.Size = New System.Drawing.Size(57, 17)
        Me.CheckBox_filtre_type_fusion.TabIndex = 7
        Me.CheckBox_filtre_type_fusion.Text = "Fusion"
        Me.CheckBox_filtre_type_fusion.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_exotique
        '
        Me.CheckBox_filtre_type_exotique.AutoSize = True
        Me.CheckBox_filtre_type_exotique.Location = New System.Drawing.Point(280, 45)
        Me.CheckBox_filtre_type_exotique.Name = "CheckBox_filtre_type_exotique"
        Me.CheckBox_filtre_type_exotique.Size = New System.Drawing.Size(67, 17)
        Me.CheckBox_filtre_type_exotique.TabIndex = 6
        Me.CheckBox_filtre_type_exotique.Text = "Exotique"
        Me.CheckBox_filtre_type_exotique.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_énergétique
        '
        Me.CheckBox_filtre_type_énergétique.AutoSize = True
        Me.CheckBox_filtre_type_énergétique.Location = New System.Drawing.Point(191, 45)
        Me.CheckBox_filtre_type_énergétique.Name = "CheckBox_filtre_type_énergétique"
        Me.CheckBox_filtre_type_énergétique.Size = New System.Drawing.Size(83, 17)
        Me.CheckBox_filtre_type_énergétique.TabIndex = 5
        Me.CheckBox_filtre_type_énergétique.Text = "Energétique"
        Me.CheckBox_filtre_type_énergétique.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_décharge
        '
        Me.CheckBox_filtre_type_décharge.AutoSize = True
        Me.CheckBox_filtre_type_décharge.Location = New System.Drawing.Point(112, 45)
        Me.CheckBox_filtre_type_décharge.Name = "CheckBox_filtre_type_décharge"
        Me.CheckBox_filtre_type_décharge.Size = New System.Drawing.Size(73, 17)
        Me.CheckBox_filtre_type_décharge.TabIndex = 4
        Me.CheckBox_filtre_type_décharge.Text = "Décharge"
        Me.CheckBox_filtre_type_décharge.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_bolt
        '
        Me.CheckBox_filtre_type_bolt.AutoSize = True
        Me.CheckBox_filtre_type_bolt.Location = New System.Drawing.Point(62, 45)
        Me.CheckBox_filtre_type_bolt.Name = "CheckBox_filtre_type_bolt"
        Me.CheckBox_filtre_type_bolt.Size = New System.Drawing.Size(44, 17)
        Me.CheckBox_filtre_type_bolt.TabIndex = 3
        Me.CheckBox_filtre_type_bolt.Text = "Bolt"
        Me.CheckBox_filtre_type_bolt.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_tous
        '
        Me.CheckBox_filtre_type_tous.AutoSize = True
        Me.CheckBox_filtre_type_tous.Checked = True
        Me.CheckBox_filtre_type_tous.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_filtre_type_tous.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox_filtre_type_tous.Name = "CheckBox_filtre_type_tous"
        Me.CheckBox_filtre_type_tous.Size = New System.Drawing.Size(50, 17)
        Me.CheckBox_filtre_type_tous.TabIndex = 2
        Me.CheckBox_filtre_type_tous.Text = "Tous"
        Me.CheckBox_filtre_type_tous.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_distance
        '
        Me.CheckBox_filtre_distance.AutoSize = True
        Me.CheckBox_filtre_distance.Checked = True
        Me.CheckBox_filtre_distance.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_filtre_distance.Location = New System.Drawing.Point(103, 19)
        Me.CheckBox_filtre_distance.Name = "CheckBox_filtre_distance"
        Me.CheckBox_filtre_distance.Size = New System.Drawing.Size(68, 17)
        Me.CheckBox_filtre_distance.TabIndex = 1
        Me.CheckBox_filtre_distance.Text = "Distance"
        Me.CheckBox_filtre_distance.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_cac
        '
        Me.CheckBox_filtre_cac.AutoSize = True
        Me.CheckBox_filtre_cac.Checked = True
        Me.CheckBox_filtre_cac.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_filtre_cac.Location = New System.Drawing.Point(6, 19)
        Me.CheckBox_filtre_cac.Name = "CheckBox_filtre_cac"
        Me.CheckBox_filtre_cac.Size = New System.Drawing.Size(91, 17)
        Me.CheckBox_filtre_cac.TabIndex = 0
        Me.CheckBox_filtre_cac.Text = "Corps à corps"
        Me.CheckBox_filtre_cac.UseVisualStyleBackColor = True
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape6, Me.LineShape3, Me.LineShape2})
        Me.ShapeContainer2.Size = New System.Drawing.Size(613, 99)
        Me.ShapeContainer2.TabIndex = 19
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape6
        '
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 172
        Me.LineShape6.X2 = 172
        Me.LineShape6.Y1 = -4
        Me.LineShape6.Y2 = 19
        '
        'LineShape3
        '
        Me.LineShape3.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = -1
        Me.LineShape3.X2 = 613
        Me.LineShape3.Y1 = 71
        Me.LineShape3.Y2 = 71
        '
        'LineShape2
        '
        Me.LineShape2.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 0
        Me.LineShape2.X2 = 614
        Me.LineShape2.Y1 = 23
        Me.LineShape2.Y2 = 23
        '
        'GroupBox_carac_arme
        '
        Me.GroupBox_carac_arme.Controls.Add(Me.bouton_effet_arme_ointe)
        Me.GroupBox_carac_arme.Controls.Add(Me.GroupBox_arme_démon)
        Me.GroupBox_carac_arme.Controls.Add(Me.GroupBox_attributs_armes_démons)
        Me.GroupBox_carac_arme.Controls.Add(Me.GroupBox_conditions)
        Me.GroupBox_carac_arme.Controls.Add(Me.ListBox_defaut_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label42)
        Me.GroupBox_carac_arme.Controls.Add(Me.bouton_ote_défaut_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.bouton_ajout_défaut_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.ComboBox_qualité_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label34)
        Me.GroupBox_carac_arme.Controls.Add(Me.bouton_ote_accessoire_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.bouton_ajout_accessoire_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.ListBox_accessoires_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label35)
        Me.GroupBox_carac_arme.Controls.Add(Me.TextBox_requisition_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label33)
        Me.GroupBox_carac_arme.Controls.Add(Me.TextBox1)
        Me.GroupBox_carac_arme.Controls.Add(Me.ComboBox_mode_c)
        Me.GroupBox_carac_arme.Controls.Add(Me.ComboBox_modif_bf_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.bouton_ote_attribut_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.bouton_ajout_attribut_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.ListBox_attributs_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label31)
        Me.GroupBox_carac_arme.Controls.Add(Me.TextBox_modèle_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label30)
        Me.GroupBox_carac_arme.Controls.Add(Me.TextBox_prix_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label29)
        Me.GroupBox_carac_arme.Controls.Add(Me.TextBox_poids_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label17)
        Me.GroupBox_carac_arme.Controls.Add(Me.ComboBox_rechargement_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label16)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label15)
        Me.GroupBox_carac_arme.Controls.Add(Me.TextBox_autonomie_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label14)
        Me.GroupBox_carac_arme.Controls.Add(Me.TextBox_penetration_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.TextBox_score_degats_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.ComboBox_signe_degats_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.ComboBox_type_des_degats_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label13)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label12)
        Me.GroupBox_carac_arme.Controls.Add(Me.TextBox_mode_fa_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.TextBox_mode_sa_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.ComboBox_groupe_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.ComboBox_type_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.ComboBox_genre_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.ComboBox_disponibilité_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.ComboBox_type_degats_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label18)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label19)
        Me.GroupBox_carac_arme.Controls.Add(Me.TextBox_provenance_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label20)
        Me.GroupBox_carac_arme.Controls.Add(Me.TextBox_nb_des_degats_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label21)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label22)
        Me.GroupBox_carac_arme.Controls.Add(Me.TextBox_portée_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label23)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label24)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label25)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label26)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label27)
        Me.GroupBox_carac_arme.Controls.Add(Me.Label28)
        Me.GroupBox_carac_arme.Controls.Add(Me.TextBox_nom_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.TextBox_description_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.ShapeContainer1)
        Me.GroupBox_carac_arme.Location = New System.Drawing.Point(6, 130)
        Me.GroupBox_carac_arme.Name = "GroupBox_carac_arme"
        Me.GroupBox_carac_arme.Size = New System.Drawing.Size(965, 504)
        Me.GroupBox_carac_arme.TabIndex = 21
        Me.GroupBox_carac_arme.TabStop = False
        Me.GroupBox_carac_arme.Text = "Caractéristiques de l'arme"
        '
        'GroupBox_arme_démon
        '
        Me.GroupBox_arme_démon.Controls.Add(Me.Label45)
        Me.GroupBox_arme_démon.Controls.Add(Me.Label_force_liaison_démon)
        Me.GroupBox_arme_démon.Controls.Add(Me.Label44)
        Me.GroupBox_arme_démon.Controls.Add(Me.Label_nb_attributs_démons)
        Me.GroupBox_arme_démon.Controls.Add(Me.Label_alignement_démon)
        Me.GroupBox_arme_démon.Controls.Add(Me.Label_fm_démon)
        Me.GroupBox_arme_démon.Controls.Add(Me.Label43)
        Me.GroupBox_arme_démon.Controls.Add(Me.Label41)
        Me.GroupBox_arme_démon.Controls.Add(Me.CheckBox_arme_démon)
        Me.GroupBox_arme_démon.Location = New System.Drawing.Point(287, 45)
        Me.GroupBox_arme_démon.Name = "GroupBox_arme_démon"
        Me.GroupBox_arme_démon.Size = New System.Drawing.Size(163, 122)
        Me.GroupBox_arme_démon.TabIndex = 81
        Me.GroupBox_arme_démon.TabStop = False
        Me.GroupBox_arme_démon.Text = "Arme Démon"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(8, 97)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(98, 13)
        Me.Label45.TabIndex = 8
        Me.Label45.Text = "Nombre d'attributs :"
        '
        'Label_force_liaison_démon
        '
        Me.Label_force_liaison_démon.AutoSize = True
        Me.Label_force_liaison_démon.Location = New System.Drawing.Point(99, 75)
        Me.Label_force_liaison_démon.Name = "Label_force_liaison_démon"
        Me.Label_force_liaison_démon.Size = New System.Drawing.Size(13, 13)
        Me.Label_force_liaison_démon.TabIndex = 7
        Me.Label_force_liaison_démon.Text = "0"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(6, 75)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(87, 13)
        Me.Label44.TabIndex = 6
        Me.Label44.Text = "Force de liaison :"
        '
        'Label_nb_attributs_démons
        '
        Me.Label_nb_attributs_démons.AutoSize = True
        Me.Label_nb_attributs_démons.Location = New System.Drawing.Point(115, 97)
        Me.Label_nb_attributs_démons.Name = "Label_nb_attributs_démons"
        Me.Label_nb_attributs_démons.Size = New System.Drawing.Size(13, 13)
        Me.Label_nb_attributs_démons.TabIndex = 5
        Me.Label_nb_attributs_démons.Text = "0"
        '
        'Label_alignement_démon
        '
        Me.Label_alignement_démon.AutoSize = True
        Me.Label_alignement_démon.Location = New System.Drawing.Point(77, 59)
        Me.Label_alignement_démon.Name = "Label_alignement_démon"
        Me.Label_alignement_démon.Size = New System.Drawing.Size(51, 13)
        Me.Label_alignement_démon.TabIndex = 4
        Me.Label_alignement_démon.Text = "Universel"
        '
        'Label_fm_démon
        '
        Me.Label_fm_démon.AutoSize = True
        Me.Label_fm_démon.Location = New System.Drawing.Point(140, 40)
        Me.Label_fm_démon.Name = "Label_fm_démon"
        Me.Label_fm_démon.Size = New System.Drawing.Size(13, 13)
        Me.Label_fm_démon.TabIndex = 3
        Me.Label_fm_démon.Text = "0"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(6, 58)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(65, 13)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "Alignement :"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(6, 40)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(131, 13)
        Me.Label41.TabIndex = 1
        Me.Label41.Text = "Force Mentale du démon :"
        '
        'CheckBox_arme_démon
        '
        Me.CheckBox_arme_démon.AutoSize = True
        Me.CheckBox_arme_démon.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox_arme_démon.Name = "CheckBox_arme_démon"
        Me.CheckBox_arme_démon.Size = New System.Drawing.Size(85, 17)
        Me.CheckBox_arme_démon.TabIndex = 0
        Me.CheckBox_arme_démon.Text = "Arme démon"
        Me.CheckBox_arme_démon.UseVisualStyleBackColor = True
        '
        'GroupBox_attributs_armes_démons
        '
        Me.GroupBox_attributs_armes_démons.Controls.Add(Me.Bouton_aléatoire_attribut_démon)
        Me.GroupBox_attributs_armes_démons.Controls.Add(Me.Label36)
        Me.GroupBox_attributs_armes_démons.Controls.Add(Me.ListBox_attributs_armes_demons)
        Me.GroupBox_attributs_armes_démons.Controls.Add(Me.bouton_ajout_attribut_arme_demon)
        Me.GroupBox_attributs_armes_démons.Controls.Add(Me.bouton_ote_attribut_arme_demon)
        Me.GroupBox_attributs_armes_démons.Location = New System.Drawing.Point(432, 272)
        Me.GroupBox_attributs_armes_démons.Name = "GroupBox_attributs_armes_démons"
        Me.GroupBox_attributs_armes_démons.Size = New System.Drawing.Size(509, 84)
        Me.GroupBox_attributs_armes_démons.TabIndex = 80
        Me.GroupBox_attributs_armes_démons.TabStop = False
        Me.GroupBox_attributs_armes_démons.Text = "Attributs des armes démons"
        '
        'Bouton_aléatoire_attribut_démon
        '
        Me.Bouton_aléatoire_attribut_démon.Location = New System.Drawing.Point(235, 55)
        Me.Bouton_aléatoire_attribut_démon.Name = "Bouton_aléatoire_attribut_démon"
        Me.Bouton_aléatoire_attribut_démon.Size = New System.Drawing.Size(188, 23)
        Me.Bouton_aléatoire_attribut_démon.TabIndex = 80
        Me.Bouton_aléatoire_attribut_démon.Text = "Détermination aléatoire des attributs"
        Me.Bouton_aléatoire_attribut_démon.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(235, 14)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(250, 63)
        Me.Label36.TabIndex = 79
        Me.Label36.Text = "Note : les attributs 'assassine', 'résistance singulière' et 'la bête au-dedans' " & _
            "sont automatiquement inclus et non reportés ici"
        '
        'ListBox_attributs_armes_demons
        '
        Me.ListBox_attributs_armes_demons.FormattingEnabled = True
        Me.ListBox_attributs_armes_demons.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_attributs_armes_demons.Name = "ListBox_attributs_armes_demons"
        Me.ListBox_attributs_armes_demons.Size = New System.Drawing.Size(188, 56)
        Me.ListBox_attributs_armes_demons.Sorted = True
        Me.ListBox_attributs_armes_demons.TabIndex = 78
        '
        'bouton_ajout_attribut_arme_demon
        '
        Me.bouton_ajout_attribut_arme_demon.Location = New System.Drawing.Point(200, 20)
        Me.bouton_ajout_attribut_arme_demon.Name = "bouton_ajout_attribut_arme_demon"
        Me.bouton_ajout_attribut_arme_demon.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ajout_attribut_arme_demon.TabIndex = 75
        Me.bouton_ajout_attribut_arme_demon.Text = "+"
        Me.bouton_ajout_attribut_arme_demon.UseVisualStyleBackColor = True
        '
        'bouton_ote_attribut_arme_demon
        '
        Me.bouton_ote_attribut_arme_demon.Location = New System.Drawing.Point(200, 52)
        Me.bouton_ote_attribut_arme_demon.Name = "bouton_ote_attribut_arme_demon"
        Me.bouton_ote_attribut_arme_demon.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ote_attribut_arme_demon.TabIndex = 77
        Me.bouton_ote_attribut_arme_demon.Text = "-"
        Me.bouton_ote_attribut_arme_demon.UseVisualStyleBackColor = True
        '
        'GroupBox_conditions
        '
        Me.GroupBox_conditions.Controls.Add(Me.ListBox_condition_arme)
        Me.GroupBox_conditions.Controls.Add(Me.bouton_ajout_condition_arme)
        Me.GroupBox_conditions.Controls.Add(Me.bouton_ote_condition_arme)
        Me.GroupBox_conditions.Controls.Add(Me.bouton_ajout_condition_multiple_arme)
        Me.GroupBox_conditions.Controls.Add(Me.TextBox2)
        Me.GroupBox_conditions.Controls.Add(Me.ShapeContainer4)
        Me.GroupBox_conditions.Location = New System.Drawing.Point(449, 270)
        Me.GroupBox_conditions.Name = "GroupBox_conditions"
        Me.GroupBox_conditions.Size = New System.Drawing.Size(492, 86)
        Me.GroupBox_conditions.TabIndex = 79
        Me.GroupBox_conditions.TabStop = False
        Me.GroupBox_conditions.Text = "Conditions"
        '
        'ListBox_condition_arme
        '
        Me.ListBox_condition_arme.FormattingEnabled = True
        Me.ListBox_condition_arme.HorizontalScrollbar = True
        Me.ListBox_condition_arme.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_condition_arme.Name = "ListBox_condition_arme"
        Me.ListBox_condition_arme.Size = New System.Drawing.Size(348, 56)
        Me.ListBox_condition_arme.TabIndex = 66
        '
        'bouton_ajout_condition_arme
        '
        Me.bouton_ajout_condition_arme.Location = New System.Drawing.Point(360, 19)
        Me.bouton_ajout_condition_arme.Name = "bouton_ajout_condition_arme"
        Me.bouton_ajout_condition_arme.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ajout_condition_arme.TabIndex = 63
        Me.bouton_ajout_condition_arme.Text = "+"
        Me.bouton_ajout_condition_arme.UseVisualStyleBackColor = True
        '
        'bouton_ote_condition_arme
        '
        Me.bouton_ote_condition_arme.Enabled = False
        Me.bouton_ote_condition_arme.Location = New System.Drawing.Point(360, 51)
        Me.bouton_ote_condition_arme.Name = "bouton_ote_condition_arme"
        Me.bouton_ote_condition_arme.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ote_condition_arme.TabIndex = 65
        Me.bouton_ote_condition_arme.Text = "-"
        Me.bouton_ote_condition_arme.UseVisualStyleBackColor = True
        '
        'bouton_ajout_condition_multiple_arme
        '
        Me.bouton_ajout_condition_multiple_arme.Location = New System.Drawing.Point(401, 35)
        Me.bouton_ajout_condition_multiple_arme.Name = "bouton_ajout_condition_multiple_arme"
        Me.bouton_ajout_condition_multiple_arme.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ajout_condition_multiple_arme.TabIndex = 69
        Me.bouton_ajout_condition_multiple_arme.Text = "||"
        Me.bouton_ajout_condition_multiple_arme.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Enabled = False
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.TextBox2.Location = New System.Drawing.Point(395, 10)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(87, 19)
        Me.TextBox2.TabIndex = 70
        Me.TextBox2.Text = "Condition au choix"
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape4})
        Me.ShapeContainer4.Size = New System.Drawing.Size(486, 67)
        Me.ShapeContainer4.TabIndex = 71
        Me.ShapeContainer4.TabStop = False
        '
        'LineShape4
        '
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 419
        Me.LineShape4.X2 = 419
        Me.LineShape4.Y1 = 12
        Me.LineShape4.Y2 = 22
        '
        'ListBox_defaut_arme
        '
        Me.ListBox_defaut_arme.FormattingEnabled = True
        Me.ListBox_defaut_arme.Location = New System.Drawing.Point(546, 174)
        Me.ListBox_defaut_arme.Name = "ListBox_defaut_arme"
        Me.ListBox_defaut_arme.Size = New System.Drawing.Size(188, 56)
        Me.ListBox_defaut_arme.Sorted = True
        Me.ListBox_defaut_arme.TabIndex = 74
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Location = New System.Drawing.Point(455, 174)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(85, 56)
        Me.Label42.TabIndex = 73
        Me.Label42.Text = "Défauts :"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bouton_ote_défaut_arme
        '
        Me.bouton_ote_défaut_arme.Location = New System.Drawing.Point(740, 201)
        Me.bouton_ote_défaut_arme.Name = "bouton_ote_défaut_arme"
        Me.bouton_ote_défaut_arme.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ote_défaut_arme.TabIndex = 72
        Me.bouton_ote_défaut_arme.Text = "-"
        Me.bouton_ote_défaut_arme.UseVisualStyleBackColor = True
        '
        'bouton_ajout_défaut_arme
        '
        Me.bouton_ajout_défaut_arme.Location = New System.Drawing.Point(740, 174)
        Me.bouton_ajout_défaut_arme.Name = "bouton_ajout_défaut_arme"
        Me.bouton_ajout_défaut_arme.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ajout_défaut_arme.TabIndex = 71
        Me.bouton_ajout_défaut_arme.Text = "+"
        Me.bouton_ajout_défaut_arme.UseVisualStyleBackColor = True
        '
        'ComboBox_qualité_arme
        '
        Me.ComboBox_qualité_arme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_qualité_arme.FormattingEnabled = True
        Me.ComboBox_qualité_arme.Location = New System.Drawing.Point(541, 358)
        Me.ComboBox_qualité_arme.Name = "ComboBox_qualité_arme"
        Me.ComboBox_qualité_arme.Size = New System.Drawing.Size(196, 21)
        Me.ComboBox_qualité_arme.TabIndex = 68
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Location = New System.Drawing.Point(450, 359)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(85, 20)
        Me.Label34.TabIndex = 67
        Me.Label34.Text = "Qualité :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bouton_ote_accessoire_arme
        '
        Me.bouton_ote_accessoire_arme.Location = New System.Drawing.Point(741, 144)
        Me.bouton_ote_accessoire_arme.Name = "bouton_ote_accessoire_arme"
        Me.bouton_ote_accessoire_arme.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ote_accessoire_arme.TabIndex = 61
        Me.bouton_ote_accessoire_arme.Text = "-"
        Me.bouton_ote_accessoire_arme.UseVisualStyleBackColor = True
        '
        'bouton_ajout_accessoire_arme
        '
        Me.bouton_ajout_accessoire_arme.Location = New System.Drawing.Point(741, 115)
        Me.bouton_ajout_accessoire_arme.Name = "bouton_ajout_accessoire_arme"
        Me.bouton_ajout_accessoire_arme.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ajout_accessoire_arme.TabIndex = 59
        Me.bouton_ajout_accessoire_arme.Text = "+"
        Me.bouton_ajout_accessoire_arme.UseVisualStyleBackColor = True
        '
        'ListBox_accessoires_arme
        '
        Me.ListBox_accessoires_arme.FormattingEnabled = True
        Me.ListBox_accessoires_arme.Location = New System.Drawing.Point(546, 111)
        Me.ListBox_accessoires_arme.Name = "ListBox_accessoires_arme"
        Me.ListBox_accessoires_arme.Size = New System.Drawing.Size(188, 56)
        Me.ListBox_accessoires_arme.Sorted = True
        Me.ListBox_accessoires_arme.TabIndex = 62
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(455, 111)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(85, 56)
        Me.Label35.TabIndex = 60
        Me.Label35.Text = "Accessoires :"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_requisition_arme
        '
        Me.TextBox_requisition_arme.Location = New System.Drawing.Point(817, 242)
        Me.TextBox_requisition_arme.Name = "TextBox_requisition_arme"
        Me.TextBox_requisition_arme.Size = New System.Drawing.Size(38, 20)
        Me.TextBox_requisition_arme.TabIndex = 55
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Location = New System.Drawing.Point(726, 243)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(85, 20)
        Me.Label33.TabIndex = 56
        Me.Label33.Text = "Réquisition :"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.TextBox1.Location = New System.Drawing.Point(6, 262)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(334, 30)
        Me.TextBox1.TabIndex = 53
        Me.TextBox1.Text = "0 pour les armes à distance et la majorité des armes de corps à corps, -1 si le b" & _
            "onus de force n'est pas utilisé"
        '
        'ComboBox_mode_c
        '
        Me.ComboBox_mode_c.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_mode_c.FormattingEnabled = True
        Me.ComboBox_mode_c.ItemHeight = 13
        Me.ComboBox_mode_c.Items.AddRange(New Object() {"-", "c"})
        Me.ComboBox_mode_c.Location = New System.Drawing.Point(85, 172)
        Me.ComboBox_mode_c.Name = "ComboBox_mode_c"
        Me.ComboBox_mode_c.Size = New System.Drawing.Size(38, 21)
        Me.ComboBox_mode_c.Sorted = True
        Me.ComboBox_mode_c.TabIndex = 6
        '
        'ComboBox_modif_bf_arme
        '
        Me.ComboBox_modif_bf_arme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_modif_bf_arme.FormattingEnabled = True
        Me.ComboBox_modif_bf_arme.ItemHeight = 13
        Me.ComboBox_modif_bf_arme.Items.AddRange(New Object() {"-1", "0"})
        Me.ComboBox_modif_bf_arme.Location = New System.Drawing.Point(85, 235)
        Me.ComboBox_modif_bf_arme.Name = "ComboBox_modif_bf_arme"
        Me.ComboBox_modif_bf_arme.Size = New System.Drawing.Size(66, 21)
        Me.ComboBox_modif_bf_arme.Sorted = True
        Me.ComboBox_modif_bf_arme.TabIndex = 14
        '
        'bouton_ote_attribut_arme
        '
        Me.bouton_ote_attribut_arme.Location = New System.Drawing.Point(740, 82)
        Me.bouton_ote_attribut_arme.Name = "bouton_ote_attribut_arme"
        Me.bouton_ote_attribut_arme.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ote_attribut_arme.TabIndex = 50
        Me.bouton_ote_attribut_arme.Text = "-"
        Me.bouton_ote_attribut_arme.UseVisualStyleBackColor = True
        '
        'bouton_ajout_attribut_arme
        '
        Me.bouton_ajout_attribut_arme.Location = New System.Drawing.Point(740, 50)
        Me.bouton_ajout_attribut_arme.Name = "bouton_ajout_attribut_arme"
        Me.bouton_ajout_attribut_arme.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ajout_attribut_arme.TabIndex = 18
        Me.bouton_ajout_attribut_arme.Text = "+"
        Me.bouton_ajout_attribut_arme.UseVisualStyleBackColor = True
        '
        'ListBox_attributs_arme
        '
        Me.ListBox_attributs_arme.FormattingEnabled = True
        Me.ListBox_attributs_arme.Location = New System.Drawing.Point(546, 49)
        Me.ListBox_attributs_arme.Name = "ListBox_attributs_arme"
        Me.ListBox_attributs_arme.Size = New System.Drawing.Size(188, 56)
        Me.ListBox_attributs_arme.Sorted = True
        Me.ListBox_attributs_arme.TabIndex = 51
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Location = New System.Drawing.Point(450, 20)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(85, 20)
        Me.Label31.TabIndex = 46
        Me.Label31.Text = "Modèle"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_modèle_arme
        '
        Me.TextBox_modèle_arme.Location = New System.Drawing.Point(541, 21)
        Me.TextBox_modèle_arme.Multiline = True
        Me.TextBox_modèle_arme.Name = "TextBox_modèle_arme"
        Me.TextBox_modèle_arme.Size = New System.Drawing.Size(320, 20)
        Me.TextBox_modèle_arme.TabIndex = 2
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Location = New System.Drawing.Point(455, 49)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(85, 56)
        Me.Label30.TabIndex = 43
        Me.Label30.Text = "Attributs :"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_prix_arme
        '
        Me.TextBox_prix_arme.Location = New System.Drawing.Point(682, 242)
        Me.TextBox_prix_arme.Name = "TextBox_prix_arme"
        Me.TextBox_prix_arme.Size = New System.Drawing.Size(38, 20)
        Me.TextBox_prix_arme.TabIndex = 20
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Location = New System.Drawing.Point(591, 243)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(85, 20)
        Me.Label29.TabIndex = 41
        Me.Label29.Text = "Prix :"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_poids_arme
        '
        Me.TextBox_poids_arme.Location = New System.Drawing.Point(547, 243)
        Me.TextBox_poids_arme.Name = "TextBox_poids_arme"
        Me.TextBox_poids_arme.Size = New System.Drawing.Size(38, 20)
        Me.TextBox_poids_arme.TabIndex = 19
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(456, 243)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(85, 20)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "Poids :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox_rechargement_arme
        '
        Me.ComboBox_rechargement_arme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_rechargement_arme.FormattingEnabled = True
        Me.ComboBox_rechargement_arme.Items.AddRange(New Object() {"spécial", "-", "1/2", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox_rechargement_arme.Location = New System.Drawing.Point(97, 359)
        Me.ComboBox_rechargement_arme.Name = "ComboBox_rechargement_arme"
        Me.ComboBox_rechargement_arme.Size = New System.Drawing.Size(84, 21)
        Me.ComboBox_rechargement_arme.TabIndex = 17
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(6, 358)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 20)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "Rechargement :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(6, 329)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(85, 20)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "Autonomie :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_autonomie_arme
        '
        Me.TextBox_autonomie_arme.Location = New System.Drawing.Point(97, 330)
        Me.TextBox_autonomie_arme.Name = "TextBox_autonomie_arme"
        Me.TextBox_autonomie_arme.Size = New System.Drawing.Size(38, 20)
        Me.TextBox_autonomie_arme.TabIndex = 16
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(6, 301)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 20)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "Pénétration :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_penetration_arme
        '
        Me.TextBox_penetration_arme.Location = New System.Drawing.Point(97, 301)
        Me.TextBox_penetration_arme.Name = "TextBox_penetration_arme"
        Me.TextBox_penetration_arme.Size = New System.Drawing.Size(38, 20)
        Me.TextBox_penetration_arme.TabIndex = 15
        '
        'TextBox_score_degats_arme
        '
        Me.TextBox_score_degats_arme.Location = New System.Drawing.Point(233, 205)
        Me.TextBox_score_degats_arme.Name = "TextBox_score_degats_arme"
        Me.TextBox_score_degats_arme.Size = New System.Drawing.Size(35, 20)
        Me.TextBox_score_degats_arme.TabIndex = 12
        '
        'ComboBox_signe_degats_arme
        '
        Me.ComboBox_signe_degats_arme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_signe_degats_arme.FormattingEnabled = True
        Me.ComboBox_signe_degats_arme.ItemHeight = 13
        Me.ComboBox_signe_degats_arme.Items.AddRange(New Object() {"", "-", "+"})
        Me.ComboBox_signe_degats_arme.Location = New System.Drawing.Point(195, 205)
        Me.ComboBox_signe_degats_arme.Name = "ComboBox_signe_degats_arme"
        Me.ComboBox_signe_degats_arme.Size = New System.Drawing.Size(32, 21)
        Me.ComboBox_signe_degats_arme.Sorted = True
        Me.ComboBox_signe_degats_arme.TabIndex = 11
        '
        'ComboBox_type_des_degats_arme
        '
        Me.ComboBox_type_des_degats_arme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_type_des_degats_arme.FormattingEnabled = True
        Me.ComboBox_type_des_degats_arme.ItemHeight = 13
        Me.ComboBox_type_des_degats_arme.Items.AddRange(New Object() {"d10", "d5"})
        Me.ComboBox_type_des_degats_arme.Location = New System.Drawing.Point(129, 205)
        Me.ComboBox_type_des_degats_arme.Name = "ComboBox_type_des_degats_arme"
        Me.ComboBox_type_des_degats_arme.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox_type_des_degats_arme.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(195, 174)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 20)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "/"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(126, 174)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 20)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "/"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_mode_fa_arme
        '
        Me.TextBox_mode_fa_arme.Location = New System.Drawing.Point(223, 174)
        Me.TextBox_mode_fa_arme.Name = "TextBox_mode_fa_arme"
        Me.TextBox_mode_fa_arme.Size = New System.Drawing.Size(35, 20)
        Me.TextBox_mode_fa_arme.TabIndex = 8
        '
        'TextBox_mode_sa_arme
        '
        Me.TextBox_mode_sa_arme.Location = New System.Drawing.Point(154, 174)
        Me.TextBox_mode_sa_arme.Name = "TextBox_mode_sa_arme"
        Me.TextBox_mode_sa_arme.Size = New System.Drawing.Size(35, 20)
        Me.TextBox_mode_sa_arme.TabIndex = 7
        '
        'ComboBox_groupe_arme
        '
        Me.ComboBox_groupe_arme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_groupe_arme.FormattingEnabled = True
        Me.ComboBox_groupe_arme.Items.AddRange(New Object() {"Aucun", "Base", "Corps À Corps", "Jet", "Lourde", "Montée", "Poing"})
        Me.ComboBox_groupe_arme.Location = New System.Drawing.Point(85, 110)
        Me.ComboBox_groupe_arme.Name = "ComboBox_groupe_arme"
        Me.ComboBox_groupe_arme.Size = New System.Drawing.Size(196, 21)
        Me.ComboBox_groupe_arme.Sorted = True
        Me.ComboBox_groupe_arme.TabIndex = 4
        '
        'ComboBox_type_arme
        '
        Me.ComboBox_type_arme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_type_arme.FormattingEnabled = True
        Me.ComboBox_type_arme.Items.AddRange(New Object() {"Armes À Bolts", "Armes À Décharge", "Armes À Fusion", "Armes À Munitions Solides", "Armes À Plasma", "Armes De Force", "Armes Énergétiques", "Armes Exotiques", "Armes Lance-Flammes", "Armes Laser", "Armes Primitives", "Armes Traditionnelles", "Armes Tronçonneuses", "Grenades Et Missiles", "Lanceurs", "Relique"})
        Me.ComboBox_type_arme.Location = New System.Drawing.Point(85, 80)
        Me.ComboBox_type_arme.Name = "ComboBox_type_arme"
        Me.ComboBox_type_arme.Size = New System.Drawing.Size(196, 21)
        Me.ComboBox_type_arme.Sorted = True
        Me.ComboBox_type_arme.TabIndex = 3
        '
        'ComboBox_genre_arme
        '
        Me.ComboBox_genre_arme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_genre_arme.FormattingEnabled = True
        Me.ComboBox_genre_arme.Items.AddRange(New Object() {"Corps À Corps", "Distance"})
        Me.ComboBox_genre_arme.Location = New System.Drawing.Point(85, 49)
        Me.ComboBox_genre_arme.Name = "ComboBox_genre_arme"
        Me.ComboBox_genre_arme.Size = New System.Drawing.Size(196, 21)
        Me.ComboBox_genre_arme.Sorted = True
        Me.ComboBox_genre_arme.TabIndex = 2
        '
        'ComboBox_disponibilité_arme
        '
        Me.ComboBox_disponibilité_arme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_disponibilité_arme.FormattingEnabled = True
        Me.ComboBox_disponibilité_arme.Items.AddRange(New Object() {"-", "Universel", "Extrêmement Banal", "Banal", "Très Courant", "Courant", "Assez Courant", "Peu Courant", "Inhabituel", "Rare", "Très Rare", "Extrêmement Rare", "Presque Unique", "Unique", "Conférée"})
        Me.ComboBox_disponibilité_arme.Location = New System.Drawing.Point(541, 385)
        Me.ComboBox_disponibilité_arme.Name = "ComboBox_disponibilité_arme"
        Me.ComboBox_disponibilité_arme.Size = New System.Drawing.Size(196, 21)
        Me.ComboBox_disponibilité_arme.TabIndex = 21
        '
        'ComboBox_type_degats_arme
        '
        Me.ComboBox_type_degats_arme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_type_degats_arme.FormattingEnabled = True
        Me.ComboBox_type_degats_arme.ItemHeight = 13
        Me.ComboBox_type_degats_arme.Items.AddRange(New Object() {"-", "*", "E", "I", "P", "X"})
        Me.ComboBox_type_degats_arme.Location = New System.Drawing.Point(274, 205)
        Me.ComboBox_type_degats_arme.Name = "ComboBox_type_degats_arme"
        Me.ComboBox_type_degats_arme.Size = New System.Drawing.Size(66, 21)
        Me.ComboBox_type_degats_arme.Sorted = True
        Me.ComboBox_type_degats_arme.TabIndex = 13
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(6, 235)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 20)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "Modif BF :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(6, 386)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(85, 20)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "Provenance :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_provenance_arme
        '
        Me.TextBox_provenance_arme.Enabled = False
        Me.TextBox_provenance_arme.Location = New System.Drawing.Point(97, 387)
        Me.TextBox_provenance_arme.Name = "TextBox_provenance_arme"
        Me.TextBox_provenance_arme.Size = New System.Drawing.Size(196, 20)
        Me.TextBox_provenance_arme.TabIndex = 52
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(6, 204)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(73, 20)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "Dégats :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_nb_des_degats_arme
        '
        Me.TextBox_nb_des_degats_arme.Location = New System.Drawing.Point(85, 205)
        Me.TextBox_nb_des_degats_arme.Name = "TextBox_nb_des_degats_arme"
        Me.TextBox_nb_des_degats_arme.Size = New System.Drawing.Size(35, 20)
        Me.TextBox_nb_des_degats_arme.TabIndex = 9
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(6, 173)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(73, 20)
        Me.Label21.TabIndex = 14
        Me.Label21.Text = "Modes :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(6, 142)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(73, 20)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = "Portée :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_portée_arme
        '
        Me.TextBox_portée_arme.Location = New System.Drawing.Point(85, 143)
        Me.TextBox_portée_arme.Name = "TextBox_portée_arme"
        Me.TextBox_portée_arme.Size = New System.Drawing.Size(38, 20)
        Me.TextBox_portée_arme.TabIndex = 5
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(6, 80)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(73, 20)
        Me.Label23.TabIndex = 10
        Me.Label23.Text = "Type :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(6, 111)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(73, 20)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "Groupe :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Location = New System.Drawing.Point(6, 49)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(73, 20)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = "Genre :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Location = New System.Drawing.Point(450, 386)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(85, 20)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Disponibilité :"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(6, 413)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(85, 82)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Description :"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Location = New System.Drawing.Point(6, 18)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(73, 20)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "Nom :"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_nom_arme
        '
        Me.TextBox_nom_arme.Location = New System.Drawing.Point(85, 19)
        Me.TextBox_nom_arme.Multiline = True
        Me.TextBox_nom_arme.Name = "TextBox_nom_arme"
        Me.TextBox_nom_arme.Size = New System.Drawing.Size(358, 20)
        Me.TextBox_nom_arme.TabIndex = 1
        '
        'TextBox_description_arme
        '
        Me.TextBox_description_arme.Location = New System.Drawing.Point(97, 413)
        Me.TextBox_description_arme.Multiline = True
        Me.TextBox_description_arme.Name = "TextBox_description_arme"
        Me.TextBox_description_arme.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_description_arme.Size = New System.Drawing.Size(832, 82)
        Me.TextBox_description_arme.TabIndex = 22
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(959, 485)
        Me.ShapeContainer1.TabIndex = 54
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 40
        Me.LineShape1.X2 = 40
        Me.LineShape1.Y1 = 235
        Me.LineShape1.Y2 = 245
        '
        'GroupBox_armes
        '
        Me.GroupBox_armes.Controls.Add(Me.ComboBox_choix_arme)
        Me.GroupBox_armes.Location = New System.Drawing.Point(6, 51)
        Me.GroupBox_armes.Name = "GroupBox_armes"
        Me.GroupBox_armes.Size = New System.Drawing.Size(340, 56)
        Me.GroupBox_armes.TabIndex = 9
        Me.GroupBox_armes.TabStop = False
        Me.GroupBox_armes.Text = "Choix d'une arme"
        '
        'ComboBox_choix_arme
        '
        Me.ComboBox_choix_arme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_choix_arme.FormattingEnabled = True
        Me.ComboBox_choix_arme.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_choix_arme.Name = "ComboBox_choix_arme"
        Me.ComboBox_choix_arme.Size = New System.Drawing.Size(328, 21)
        Me.ComboBox_choix_arme.Sorted = True
        Me.ComboBox_choix_arme.TabIndex = 4
        '
        'bouton_nouveau_arme
        '
        Me.bouton_nouveau_arme.Image = My.Resources.Resources.database_add
        Me.bouton_nouveau_arme.Location = New System.Drawing.Point(5, 6)
        Me.bouton_nouveau_arme.Name = "bouton_nouveau_arme"
        Me.bouton_nouveau_arme.Size = New System.Drawing.Size(30, 30)
        Me.bouton_nouveau_arme.TabIndex = 4
        Me.bouton_nouveau_arme.UseVisualStyleBackColor = True
        '
        'bouton_cancel_arme
        '
        Me.bouton_cancel_arme.Enabled = False
        Me.bouton_cancel_arme.Image = My.Resources.Resources.cancel1
        Me.bouton_cancel_arme.Location = New System.Drawing.Point(113, 6)
        Me.bouton_cancel_arme.Name = "bouton_cancel_arme"
        Me.bouton_cancel_arme.Size = New System.Drawing.Size(30, 30)
        Me.bouton_cancel_arme.TabIndex = 7
        Me.bouton_cancel_arme.UseVisualStyleBackColor = True
        '
        'bouton_edit_arme
        '
        Me.bouton_edit_arme.Enabled = False
        Me.bouton_edit_arme.Image = My.Resources.Resources.database_edit
        Me.bouton_edit_arme.Location = New System.Drawing.Point(41, 6)
        Me.bouton_edit_arme.Name = "bouton_edit_arme"
        Me.bouton_edit_arme.Size = New System.Drawing.Size(30, 30)
        Me.bouton_edit_arme.TabIndex = 5
        Me.bouton_edit_arme.UseVisualStyleBackColor = True
        '
        'bouton_sauver_arme
        '
        Me.bouton_sauver_arme.Enabled = False
        Me.bouton_sauver_arme.Image = My.Resources.Resources.disk
        Me.bouton_sauver_arme.Location = New System.Drawing.Point(77, 6)
        Me.bouton_sauver_arme.Name = "bouton_sauver_arme"
        Me.bouton_sauver_arme.Size = New System.Drawing.Size(30, 30)
        Me.bouton_sauver_arme.TabIndex = 6
        Me.bouton_sauver_arme.UseVisualStyleBackColor = True
        '
        'TabPage_armures
        '
        Me.TabPage_armures.Controls.Add(Me.GroupBox_carac_armure)
        Me.TabPage_armures.Controls.Add(Me.GroupBox_armures)
        Me.TabPage_armures.Controls.Add(Me.bouton_nouveau_armure)
        Me.TabPage_armures.Controls.Add(Me.bouton_cancel_armure)
        Me.TabPage_armures.Controls.Add(Me.bouton_edit_armure)
        Me.TabPage_armures.Controls.Add(Me.bouton_sauver_armure)
        Me.TabPage_armures.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_armures.Name = "TabPage_armures"
        Me.TabPage_armures.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_armures.Size = New System.Drawing.Size(980, 642)
        Me.TabPage_armures.TabIndex = 1
        Me.TabPage_armures.Text = "Armures"
        Me.TabPage_armures.UseVisualStyleBackColor = True
        '
        'GroupBox_carac_armure
        '
        Me.GroupBox_carac_armure.Controls.Add(Me.GroupBox3)
        Me.GroupBox_carac_armure.Controls.Add(Me.GroupBox2)
        Me.GroupBox_carac_armure.Controls.Add(Me.GroupBox1)
        Me.GroupBox_carac_armure.Controls.Add(Me.TextBox3)
        Me.GroupBox_carac_armure.Controls.Add(Me.bouton_ajout_condition_multiple_armure)
        Me.GroupBox_carac_armure.Controls.Add(Me.bouton_ote_condition_armure)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label37)
        Me.GroupBox_carac_armure.Controls.Add(Me.bouton_ajout_condition_armure)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label3)
        Me.GroupBox_carac_armure.Controls.Add(Me.ListBox_condition_armure)
        Me.GroupBox_carac_armure.Controls.Add(Me.TextBox_provenance_armure)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label40)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label10)
        Me.GroupBox_carac_armure.Controls.Add(Me.ComboBox_disponibilité_armure)
        Me.GroupBox_carac_armure.Controls.Add(Me.TextBox_nb_historiques_armure)
        Me.GroupBox_carac_armure.Controls.Add(Me.ComboBox_qualité_armure)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label39)
        Me.GroupBox_carac_armure.Controls.Add(Me.TextBox_requisition_armure)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label38)
        Me.GroupBox_carac_armure.Controls.Add(Me.ComboBox_type_armure)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label_pa_jambe_g)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label_pa_jambe_d)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label_pa_bras_g)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label_pa_corps)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label_pa_bras_d)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label_pa_tete)
        Me.GroupBox_carac_armure.Controls.Add(Me.PictureBox_armure)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label11)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label9)
        Me.GroupBox_carac_armure.Controls.Add(Me.TextBox_prix_armure)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label8)
        Me.GroupBox_carac_armure.Controls.Add(Me.TextBox_poids_armure)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label7)
        Me.GroupBox_carac_armure.Controls.Add(Me.TextBox_pa_jambes)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label6)
        Me.GroupBox_carac_armure.Controls.Add(Me.TextBox_pa_bras)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label5)
        Me.GroupBox_carac_armure.Controls.Add(Me.TextBox_pa_corps)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label4)
        Me.GroupBox_carac_armure.Controls.Add(Me.TextBox_pa_tete)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label2)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label1)
        Me.GroupBox_carac_armure.Controls.Add(Me.TextBox_nom_armure)
        Me.GroupBox_carac_armure.Controls.Add(Me.TextBox_description_armure)
        Me.GroupBox_carac_armure.Controls.Add(Me.ShapeContainer3)
        Me.GroupBox_carac_armure.Location = New System.Drawing.Point(6, 118)
        Me.GroupBox_carac_armure.Name = "GroupBox_carac_armure"
        Me.GroupBox_carac_armure.Size = New System.Drawing.Size(965, 518)
        Me.GroupBox_carac_armure.TabIndex = 20
        Me.GroupBox_carac_armure.TabStop = False
        Me.GroupBox_carac_armure.Text = "Caractéristiques de l'armure"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.bouton_ote_sys_aux_armure)
        Me.GroupBox3.Controls.Add(Me.ListBox_sys_aux_armure)
        Me.GroupBox3.Controls.Add(Me.bouton_ajout_sys_aux_armure)
        Me.GroupBox3.Location = New System.Drawing.Point(647, 350)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(297, 100)
        Me.GroupBox3.TabIndex = 92
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Sys. Aux."
        '
        'bouton_ote_sys_aux_armure
        '
        Me.bouton_ote_sys_aux_armure.Enabled = False
        Me.bouton_ote_sys_aux_armure.Location = New System.Drawing.Point(266, 77)
        Me.bouton_ote_sys_aux_armure.Name = "bouton_ote_sys_aux_armure"
        Me.bouton_ote_sys_aux_armure.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ote_sys_aux_armure.TabIndex = 92
        Me.bouton_ote_sys_aux_armure.Text = "-"
        Me.bouton_ote_sys_aux_armure.UseVisualStyleBackColor = True
        '
        'ListBox_sys_aux_armure
        '
        Me.ListBox_sys_aux_armure.FormattingEnabled = True
        Me.ListBox_sys_aux_armure.HorizontalScrollbar = True
        Me.ListBox_sys_aux_armure.Location = New System.Drawing.Point(11, 18)
        Me.ListBox_sys_aux_armure.Name = "ListBox_sys_aux_armure"
        Me.ListBox_sys_aux_armure.Size = New System.Drawing.Size(249, 82)
        Me.ListBox_sys_aux_armure.TabIndex = 93
        '
        'bouton_ajout_sys_aux_armure
        '
        Me.bouton_ajout_sys_aux_armure.Enabled = False
        Me.bouton_ajout_sys_aux_armure.Location = New System.Drawing.Point(266, 18)
        Me.bouton_ajout_sys_aux_armure.Name = "bouton_ajout_sys_aux_armure"
        Me.bouton_ajout_sys_aux_armure.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ajout_sys_aux_armure.TabIndex = 90
        Me.bouton_ajout_sys_aux_armure.Text = "+"
        Me.bouton_ajout_sys_aux_armure.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ListBox_améliorations_armure)
        Me.GroupBox2.Controls.Add(Me.bouton_ajout_amel_armure)
        Me.GroupBox2.Controls.Add(Me.bouton_ote_amel_armure)
        Me.GroupBox2.Location = New System.Drawing.Point(324, 342)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(303, 108)
        Me.GroupBox2.TabIndex = 91
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Améliorations"
        '
        'ListBox_améliorations_armure
        '
        Me.ListBox_améliorations_armure.FormattingEnabled = True
        Me.ListBox_améliorations_armure.HorizontalScrollbar = True
        Me.ListBox_améliorations_armure.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_améliorations_armure.Name = "ListBox_améliorations_armure"
        Me.ListBox_améliorations_armure.Size = New System.Drawing.Size(249, 82)
        Me.ListBox_améliorations_armure.TabIndex = 89
        '
        'bouton_ajout_amel_armure
        '
        Me.bouton_ajout_amel_armure.Location = New System.Drawing.Point(261, 19)
        Me.bouton_ajout_amel_armure.Name = "bouton_ajout_amel_armure"
        Me.bouton_ajout_amel_armure.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ajout_amel_armure.TabIndex = 86
        Me.bouton_ajout_amel_armure.Text = "+"
        Me.bouton_ajout_amel_armure.UseVisualStyleBackColor = True
        '
        'bouton_ote_amel_armure
        '
        Me.bouton_ote_amel_armure.Enabled = False
        Me.bouton_ote_amel_armure.Location = New System.Drawing.Point(261, 78)
        Me.bouton_ote_amel_armure.Name = "bouton_ote_amel_armure"
        Me.bouton_ote_amel_armure.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ote_amel_armure.TabIndex = 88
        Me.bouton_ote_amel_armure.Text = "-"
        Me.bouton_ote_amel_armure.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ListBox_effet_armure)
        Me.GroupBox1.Controls.Add(Me.bouton_ajout_effet_armure)
        Me.GroupBox1.Controls.Add(Me.bouton_ote_effet_armure)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 342)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(303, 100)
        Me.GroupBox1.TabIndex = 90
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Effets"
        '
        'ListBox_effet_armure
        '
        Me.ListBox_effet_armure.FormattingEnabled = True
        Me.ListBox_effet_armure.HorizontalScrollbar = True
        Me.ListBox_effet_armure.Location = New System.Drawing.Point(6, 12)
        Me.ListBox_effet_armure.Name = "ListBox_effet_armure"
        Me.ListBox_effet_armure.Size = New System.Drawing.Size(249, 82)
        Me.ListBox_effet_armure.TabIndex = 83
        '
        'bouton_ajout_effet_armure
        '
        Me.bouton_ajout_effet_armure.Location = New System.Drawing.Point(261, 12)
        Me.bouton_ajout_effet_armure.Name = "bouton_ajout_effet_armure"
        Me.bouton_ajout_effet_armure.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ajout_effet_armure.TabIndex = 80
        Me.bouton_ajout_effet_armure.Text = "+"
        Me.bouton_ajout_effet_armure.UseVisualStyleBackColor = True
        '
        'bouton_ote_effet_armure
        '
        Me.bouton_ote_effet_armure.Enabled = False
        Me.bouton_ote_effet_armure.Location = New System.Drawing.Point(261, 71)
        Me.bouton_ote_effet_armure.Name = "bouton_ote_effet_armure"
        Me.bouton_ote_effet_armure.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ote_effet_armure.TabIndex = 82
        Me.bouton_ote_effet_armure.Text = "-"
        Me.bouton_ote_effet_armure.UseVisualStyleBackColor = True
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.Enabled = False
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.TextBox3.Location = New System.Drawing.Point(437, 175)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(87, 19)
        Me.TextBox3.TabIndex = 84
        Me.TextBox3.Text = "Condition au choix"
        '
        'bouton_ajout_condition_multiple_armure
        '
        Me.bouton_ajout_condition_multiple_armure.Location = New System.Drawing.Point(495, 204)
        Me.bouton_ajout_condition_multiple_armure.Name = "bouton_ajout_condition_multiple_armure"
        Me.bouton_ajout_condition_multiple_armure.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ajout_condition_multiple_armure.TabIndex = 79
        Me.bouton_ajout_condition_multiple_armure.Text = "||"
        Me.bouton_ajout_condition_multiple_armure.UseVisualStyleBackColor = True
        '
        'bouton_ote_condition_armure
        '
        Me.bouton_ote_condition_armure.Enabled = False
        Me.bouton_ote_condition_armure.Location = New System.Drawing.Point(460, 237)
        Me.bouton_ote_condition_armure.Name = "bouton_ote_condition_armure"
        Me.bouton_ote_condition_armure.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ote_condition_armure.TabIndex = 77
        Me.bouton_ote_condition_armure.Text = "-"
        Me.bouton_ote_condition_armure.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Location = New System.Drawing.Point(6, 269)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(73, 20)
        Me.Label37.TabIndex = 69
        Me.Label37.Text = "Qualité :"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bouton_ajout_condition_armure
        '
        Me.bouton_ajout_condition_armure.Location = New System.Drawing.Point(460, 204)
        Me.bouton_ajout_condition_armure.Name = "bouton_ajout_condition_armure"
        Me.bouton_ajout_condition_armure.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ajout_condition_armure.TabIndex = 75
        Me.bouton_ajout_condition_armure.Text = "+"
        Me.bouton_ajout_condition_armure.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(6, 302)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Disponibilité :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListBox_condition_armure
        '
        Me.ListBox_condition_armure.FormattingEnabled = True
        Me.ListBox_condition_armure.HorizontalScrollbar = True
        Me.ListBox_condition_armure.Location = New System.Drawing.Point(85, 204)
        Me.ListBox_condition_armure.Name = "ListBox_condition_armure"
        Me.ListBox_condition_armure.Size = New System.Drawing.Size(369, 56)
        Me.ListBox_condition_armure.TabIndex = 78
        '
        'TextBox_provenance_armure
        '
        Me.TextBox_provenance_armure.Enabled = False
        Me.TextBox_provenance_armure.Location = New System.Drawing.Point(366, 270)
        Me.TextBox_provenance_armure.Name = "TextBox_provenance_armure"
        Me.TextBox_provenance_armure.Size = New System.Drawing.Size(158, 20)
        Me.TextBox_provenance_armure.TabIndex = 9
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Location = New System.Drawing.Point(6, 204)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(73, 56)
        Me.Label40.TabIndex = 76
        Me.Label40.Text = "Condition :"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(287, 269)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(73, 20)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Provenance :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox_disponibilité_armure
        '
        Me.ComboBox_disponibilité_armure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_disponibilité_armure.FormattingEnabled = True
        Me.ComboBox_disponibilité_armure.Items.AddRange(New Object() {"Très Courant", "Assez Courant", "Courant", "Inhabituel", "Rare", "Très Rare", "Extrêmement Rare", "Presque Unique"})
        Me.ComboBox_disponibilité_armure.Location = New System.Drawing.Point(85, 303)
        Me.ComboBox_disponibilité_armure.Name = "ComboBox_disponibilité_armure"
        Me.ComboBox_disponibilité_armure.Size = New System.Drawing.Size(196, 21)
        Me.ComboBox_disponibilité_armure.TabIndex = 10
        '
        'TextBox_nb_historiques_armure
        '
        Me.TextBox_nb_historiques_armure.Location = New System.Drawing.Point(449, 49)
        Me.TextBox_nb_historiques_armure.Name = "TextBox_nb_historiques_armure"
        Me.TextBox_nb_historiques_armure.Size = New System.Drawing.Size(38, 20)
        Me.TextBox_nb_historiques_armure.TabIndex = 73
        '
        'ComboBox_qualité_armure
        '
        Me.ComboBox_qualité_armure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_qualité_armure.FormattingEnabled = True
        Me.ComboBox_qualité_armure.Location = New System.Drawing.Point(85, 268)
        Me.ComboBox_qualité_armure.Name = "ComboBox_qualité_armure"
        Me.ComboBox_qualité_armure.Size = New System.Drawing.Size(196, 21)
        Me.ComboBox_qualité_armure.TabIndex = 70
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Location = New System.Drawing.Point(349, 50)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(94, 20)
        Me.Label39.TabIndex = 74
        Me.Label39.Text = "Nb. Historiques :"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_requisition_armure
        '
        Me.TextBox_requisition_armure.Location = New System.Drawing.Point(449, 80)
        Me.TextBox_requisition_armure.Name = "TextBox_requisition_armure"
        Me.TextBox_requisition_armure.Size = New System.Drawing.Size(38, 20)
        Me.TextBox_requisition_armure.TabIndex = 71
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Location = New System.Drawing.Point(349, 81)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(94, 20)
        Me.Label38.TabIndex = 72
        Me.Label38.Text = "Réquisition :"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox_type_armure
        '
        Me.ComboBox_type_armure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_type_armure.FormattingEnabled = True
        Me.ComboBox_type_armure.ItemHeight = 13
        Me.ComboBox_type_armure.Items.AddRange(New Object() {"Armure Carapace", "Armure Énergétique", "Armure Pare-Balles", "Bouclier", "Casque", "Champ De Force", "Écran", "Relique"})
        Me.ComboBox_type_armure.Location = New System.Drawing.Point(85, 173)
        Me.ComboBox_type_armure.Name = "ComboBox_type_armure"
        Me.ComboBox_type_armure.Size = New System.Drawing.Size(196, 21)
        Me.ComboBox_type_armure.Sorted = True
        Me.ComboBox_type_armure.TabIndex = 8
        '
        'Label_pa_jambe_g
        '
        Me.Label_pa_jambe_g.AutoEllipsis = True
        Me.Label_pa_jambe_g.AutoSize = True
        Me.Label_pa_jambe_g.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_pa_jambe_g.Location = New System.Drawing.Point(735, 287)
        Me.Label_pa_jambe_g.Name = "Label_pa_jambe_g"
        Me.Label_pa_jambe_g.Size = New System.Drawing.Size(14, 13)
        Me.Label_pa_jambe_g.TabIndex = 27
        Me.Label_pa_jambe_g.Text = "0"
        Me.Label_pa_jambe_g.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_pa_jambe_d
        '
        Me.Label_pa_jambe_d.AutoEllipsis = True
        Me.Label_pa_jambe_d.AutoSize = True
        Me.Label_pa_jambe_d.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_pa_jambe_d.Location = New System.Drawing.Point(613, 287)
        Me.Label_pa_jambe_d.Name = "Label_pa_jambe_d"
        Me.Label_pa_jambe_d.Size = New System.Drawing.Size(14, 13)
        Me.Label_pa_jambe_d.TabIndex = 26
        Me.Label_pa_jambe_d.Text = "0"
        Me.Label_pa_jambe_d.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_pa_bras_g
        '
        Me.Label_pa_bras_g.AutoEllipsis = True
        Me.Label_pa_bras_g.AutoSize = True
        Me.Label_pa_bras_g.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_pa_bras_g.Location = New System.Drawing.Point(773, 204)
        Me.Label_pa_bras_g.Name = "Label_pa_bras_g"
        Me.Label_pa_bras_g.Size = New System.Drawing.Size(14, 13)
        Me.Label_pa_bras_g.TabIndex = 25
        Me.Label_pa_bras_g.Text = "0"
        Me.Label_pa_bras_g.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_pa_corps
        '
        Me.Label_pa_corps.AutoEllipsis = True
        Me.Label_pa_corps.AutoSize = True
        Me.Label_pa_corps.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_pa_corps.Location = New System.Drawing.Point(673, 176)
        Me.Label_pa_corps.Name = "Label_pa_corps"
        Me.Label_pa_corps.Size = New System.Drawing.Size(14, 13)
        Me.Label_pa_corps.TabIndex = 24
        Me.Label_pa_corps.Text = "0"
        Me.Label_pa_corps.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_pa_bras_d
        '
        Me.Label_pa_bras_d.AutoEllipsis = True
        Me.Label_pa_bras_d.AutoSize = True
        Me.Label_pa_bras_d.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_pa_bras_d.Location = New System.Drawing.Point(575, 204)
        Me.Label_pa_bras_d.Name = "Label_pa_bras_d"
        Me.Label_pa_bras_d.Size = New System.Drawing.Size(14, 13)
        Me.Label_pa_bras_d.TabIndex = 23
        Me.Label_pa_bras_d.Text = "0"
        Me.Label_pa_bras_d.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_pa_tete
        '
        Me.Label_pa_tete.AutoEllipsis = True
        Me.Label_pa_tete.AutoSize = True
        Me.Label_pa_tete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_pa_tete.Location = New System.Drawing.Point(673, 92)
        Me.Label_pa_tete.Name = "Label_pa_tete"
        Me.Label_pa_tete.Size = New System.Drawing.Size(14, 13)
        Me.Label_pa_tete.TabIndex = 22
        Me.Label_pa_tete.Text = "0"
        Me.Label_pa_tete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox_armure
        '
        Me.PictureBox_armure.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_armure.Image = My.Resources.Resources.armure_dh
        Me.PictureBox_armure.Location = New System.Drawing.Point(530, 19)
        Me.PictureBox_armure.Name = "PictureBox_armure"
        Me.PictureBox_armure.Size = New System.Drawing.Size(354, 307)
        Me.PictureBox_armure.TabIndex = 21
        Me.PictureBox_armure.TabStop = False
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(6, 172)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 20)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Type :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(349, 142)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 20)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Prix :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_prix_armure
        '
        Me.TextBox_prix_armure.Location = New System.Drawing.Point(449, 142)
        Me.TextBox_prix_armure.Name = "TextBox_prix_armure"
        Me.TextBox_prix_armure.Size = New System.Drawing.Size(38, 20)
        Me.TextBox_prix_armure.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(349, 112)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 20)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Poids :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_poids_armure
        '
        Me.TextBox_poids_armure.Location = New System.Drawing.Point(449, 111)
        Me.TextBox_poids_armure.Name = "TextBox_poids_armure"
        Me.TextBox_poids_armure.Size = New System.Drawing.Size(38, 20)
        Me.TextBox_poids_armure.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(6, 142)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 20)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "PA Jambes :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_pa_jambes
        '
        Me.TextBox_pa_jambes.Location = New System.Drawing.Point(85, 143)
        Me.TextBox_pa_jambes.Name = "TextBox_pa_jambes"
        Me.TextBox_pa_jambes.Size = New System.Drawing.Size(38, 20)
        Me.TextBox_pa_jambes.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(6, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 20)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "PA Bras :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_pa_bras
        '
        Me.TextBox_pa_bras.Location = New System.Drawing.Point(85, 81)
        Me.TextBox_pa_bras.Name = "TextBox_pa_bras"
        Me.TextBox_pa_bras.Size = New System.Drawing.Size(38, 20)
        Me.TextBox_pa_bras.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(6, 111)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "PA Corps :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_pa_corps
        '
        Me.TextBox_pa_corps.Location = New System.Drawing.Point(85, 112)
        Me.TextBox_pa_corps.Name = "TextBox_pa_corps"
        Me.TextBox_pa_corps.Size = New System.Drawing.Size(38, 20)
        Me.TextBox_pa_corps.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(6, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 20)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "PA Tête :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_pa_tete
        '
        Me.TextBox_pa_tete.Location = New System.Drawing.Point(85, 50)
        Me.TextBox_pa_tete.Name = "TextBox_pa_tete"
        Me.TextBox_pa_tete.Size = New System.Drawing.Size(38, 20)
        Me.TextBox_pa_tete.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(6, 456)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 59)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Description :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(6, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Nom :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_nom_armure
        '
        Me.TextBox_nom_armure.Location = New System.Drawing.Point(85, 19)
        Me.TextBox_nom_armure.Multiline = True
        Me.TextBox_nom_armure.Name = "TextBox_nom_armure"
        Me.TextBox_nom_armure.Size = New System.Drawing.Size(393, 20)
        Me.TextBox_nom_armure.TabIndex = 1
        '
        'TextBox_description_armure
        '
        Me.TextBox_description_armure.Location = New System.Drawing.Point(80, 456)
        Me.TextBox_description_armure.Multiline = True
        Me.TextBox_description_armure.Name = "TextBox_description_armure"
        Me.TextBox_description_armure.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_description_armure.Size = New System.Drawing.Size(804, 59)
        Me.TextBox_description_armure.TabIndex = 11
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape5})
        Me.ShapeContainer3.Size = New System.Drawing.Size(959, 499)
        Me.ShapeContainer3.TabIndex = 85
        Me.ShapeContainer3.TabStop = False
        '
        'LineShape5
        '
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 508
        Me.LineShape5.X2 = 508
        Me.LineShape5.Y1 = 176
        Me.LineShape5.Y2 = 190
        '
        'GroupBox_armures
        '
        Me.GroupBox_armures.Controls.Add(Me.ComboBox_choix_armure)
        Me.GroupBox_armures.Location = New System.Drawing.Point(6, 56)
        Me.GroupBox_armures.Name = "GroupBox_armures"
        Me.GroupBox_armures.Size = New System.Drawing.Size(406, 56)
        Me.GroupBox_armures.TabIndex = 8
        Me.GroupBox_armures.TabStop = False
        Me.GroupBox_armures.Text = "Choix d'une armure"
        '
        'ComboBox_choix_armure
        '
        Me.ComboBox_choix_armure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_choix_armure.FormattingEnabled = True
        Me.ComboBox_choix_armure.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_choix_armure.Name = "ComboBox_choix_armure"
        Me.ComboBox_choix_armure.Size = New System.Drawing.Size(389, 21)
        Me.ComboBox_choix_armure.Sorted = True
        Me.ComboBox_choix_armure.TabIndex = 4
        '
        'bouton_nouveau_armure
        '
        Me.bouton_nouveau_armure.Image = My.Resources.Resources.database_add
        Me.bouton_nouveau_armure.Location = New System.Drawing.Point(5, 6)
        Me.bouton_nouveau_armure.Name = "bouton_nouveau_armure"
        Me.bouton_nouveau_armure.Size = New System.Drawing.Size(30, 30)
        Me.bouton_nouveau_armure.TabIndex = 4
        Me.bouton_nouveau_armure.UseVisualStyleBackColor = True
        '
        'bouton_cancel_armure
        '
        Me.bouton_cancel_armure.Enabled = False
        Me.bouton_cancel_armure.Image = My.Resources.Resources.cancel1
        Me.bouton_cancel_armure.Location = New System.Drawing.Point(113, 6)
        Me.bouton_cancel_armure.Name = "bouton_cancel_armure"
        Me.bouton_cancel_armure.Size = New System.Drawing.Size(30, 30)
        Me.bouton_cancel_armure.TabIndex = 7
        Me.bouton_cancel_armure.UseVisualStyleBackColor = True
        '
        'bouton_edit_armure
        '
        Me.bouton_edit_armure.Enabled = False
        Me.bouton_edit_armure.Image = My.Resources.Resources.database_edit
        Me.bouton_edit_armure.Location = New System.Drawing.Point(41, 6)
        Me.bouton_edit_armure.Name = "bouton_edit_armure"
        Me.bouton_edit_armure.Size = New System.Drawing.Size(30, 30)
        Me.bouton_edit_armure.TabIndex = 5
        Me.bouton_edit_armure.UseVisualStyleBackColor = True
        '
        'bouton_sauver_armure
        '
        Me.bouton_sauver_armure.Enabled = False
        Me.bouton_sauver_armure.Image = My.Resources.Resources.disk
        Me.bouton_sauver_armure.Location = New System.Drawing.Point(77, 6)
        Me.bouton_sauver_armure.Name = "bouton_sauver_armure"
        Me.bouton_sauver_armure.Size = New System.Drawing.Size(30, 30)
        Me.bouton_sauver_armure.TabIndex = 6
        Me.bouton_sauver_armure.UseVisualStyleBackColor = True
        '
        'TabPage_equipements
        '
        Me.TabPage_equipements.Controls.Add(Me.Label32)
        Me.TabPage_equipements.Controls.Add(Me.Button5)
        Me.TabPage_equipements.Controls.Add(Me.Button6)
        Me.TabPage_equipements.Controls.Add(Me.Button7)
        Me.TabPage_equipements.Controls.Add(Me.Button8)
        Me.TabPage_equipements.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_equipements.Name = "TabPage_equipements"
        Me.TabPage_equipements.Size = New System.Drawing.Size(980, 642)
        Me.TabPage_equipements.TabIndex = 2
        Me.TabPage_equipements.Text = "Equipements"
        Me.TabPage_equipements.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Location = New System.Drawing.Point(5, 39)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(89, 15)
        Me.Label32.TabIndex = 8
        Me.Label32.Text = "Prochainement..."
        '
        'Button5
        '
        Me.Button5.Image = My.Resources.Resources.database_add
        Me.Button5.Location = New System.Drawing.Point(5, 6)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(30, 30)
        Me.Button5.TabIndex = 4
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Enabled = False
        Me.Button6.Image = My.Resources.Resources.cancel1
        Me.Button6.Location = New System.Drawing.Point(113, 6)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(30, 30)
        Me.Button6.TabIndex = 7
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Enabled = False
        Me.Button7.Image = My.Resources.Resources.database_edit
        Me.Button7.Location = New System.Drawing.Point(41, 6)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(30, 30)
        Me.Button7.TabIndex = 5
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Enabled = False
        Me.Button8.Image = My.Resources.Resources.disk
        Me.Button8.Location = New System.Drawing.Point(77, 6)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(30, 30)
        Me.Button8.TabIndex = 6
        Me.Button8.UseVisualStyleBackColor = True
        '
        'bouton_effet_arme_ointe
        '
        Me.bouton_effet_arme_ointe.Enabled = False
        Me.bouton_effet_arme_ointe.Location = New System.Drawing.Point(775, 50)
        Me.bouton_effet_arme_ointe.Name = "bouton_effet_arme_ointe"
        Me.bouton_effet_arme_ointe.Size = New System.Drawing.Size(184, 30)
        Me.bouton_effet_arme_ointe.TabIndex = 82
        Me.bouton_effet_arme_ointe.Text = "Ajouter un effet d'arme ointe"
        Me.bouton_effet_arme_ointe.UseVisualStyleBackColor = True
        '
        'outils_equipement_v3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(999, 682)
        Me.Controls.Add(Me.TabControl_outil)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "outils_equipement_v3"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "outils_equipement_v3"
        Me.TabControl_outil.ResumeLayout(False)
        Me.TabPage_armes.ResumeLayout(False)
        Me.GroupBox_filtres.ResumeLayout(False)
        Me.GroupBox_filtres.PerformLayout()
        Me.GroupBox_carac_arme.ResumeLayout(False)
        Me.GroupBox_carac_arme.PerformLayout()
        Me.GroupBox_arme_démon.ResumeLayout(False)
        Me.GroupBox_arme_démon.PerformLayout()
        Me.GroupBox_attributs_armes_démons.ResumeLayout(False)
        Me.GroupBox_conditions.ResumeLayout(False)
        Me.GroupBox_conditions.PerformLayout()
        Me.GroupBox_armes.ResumeLayout(False)
        Me.TabPage_armures.ResumeLayout(False)
        Me.GroupBox_carac_armure.ResumeLayout(False)
        Me.GroupBox_carac_armure.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBox_armure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_armures.ResumeLayout(False)
        Me.TabPage_equipements.ResumeLayout(False)
        Me.TabPage_equipements.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
