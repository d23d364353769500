Partial Class outils_equipement
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(outils_equipement))
        Me.TabControl_outil = New System.Windows.Forms.TabControl()
        Me.TabPage_armes = New System.Windows.Forms.TabPage()
        Me.GroupBox_filtres = New System.Windows.Forms.GroupBox()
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
        Me.GroupBox_carac_arme = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ComboBox_mode_c = New System.Windows.Forms.ComboBox()
        Me.ComboBox_modif_bf_arme = New System.Windows.Forms.ComboBox()
        Me.bouton_ote_attribut = New System.Windows.Forms.Button()
        Me.bouton_ajout_attribut = New System.Windows.Forms.Button()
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
        Me.ComboBox_disponibilité_armure = New System.Windows.Forms.ComboBox()
        Me.ComboBox_type_armure = New System.Windows.Forms.ComboBox()
        Me.Label_pa_jambe_g = New System.Windows.Forms.Label()
        Me.Label_pa_jambe_d = New System.Windows.Forms.Label()
        Me.Label_pa_bras_g = New System.Windows.Forms.Label()
        Me.Label_pa_corps = New System.Windows.Forms.Label()
        Me.Label_pa_bras_d = New System.Windows.Forms.Label()
        Me.Label_pa_tete = New System.Windows.Forms.Label()
        Me.PictureBox_armure = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox_provenance_armure = New System.Windows.Forms.TextBox()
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox_nom_armure = New System.Windows.Forms.TextBox()
        Me.TextBox_description_armure = New System.Windows.Forms.TextBox()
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
        Me.TabControl_outil.SuspendLayout()
        Me.TabPage_armes.SuspendLayout()
        Me.GroupBox_filtres.SuspendLayout()
        Me.GroupBox_carac_arme.SuspendLayout()
        Me.GroupBox_armes.SuspendLayout()
        Me.TabPage_armures.SuspendLayout()
        Me.GroupBox_carac_armure.SuspendLayout()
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
        Me.TabControl_outil.Size = New System.Drawing.Size(955, 566)
        Me.TabControl_outil.TabIndex = 1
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
        Me.TabPage_armes.Size = New System.Drawing.Size(947, 540)
        Me.TabPage_armes.TabIndex = 0
        Me.TabPage_armes.Text = "Armes"
        Me.TabPage_armes.UseVisualStyleBackColor = True
        '
        'GroupBox_filtres
        '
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
        Me.GroupBox_filtres.Location = New System.Drawing.Point(418, 6)
        Me.GroupBox_filtres.Name = "GroupBox_filtres"
        Me.GroupBox_filtres.Size = New System.Drawing.Size(523, 106)
        Me.GroupBox_filtres.TabIndex = 22
        Me.GroupBox_filtres.TabStop = False
        Me.GroupBox_filtres.Text = "Filtres"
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
        Me.CheckBox_filtre_type_tronçonneuse.Location = New System.Drawing.Point(424, 68)
        Me.CheckBox_filtre_type_tronçonneuse.Name = "CheckBox_filtre_type_tronçonneuse"
        Me.CheckBox_filtre_type_tronçonneuse.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox_filtre_type_tronçonneuse.TabIndex = 15
        Me.CheckBox_filtre_type_tronçonneuse.Text = "Tronçonneuse"
        Me.CheckBox_filtre_type_tronçonneuse.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_primitive
        '
        Me.CheckBox_filtre_type_primitive.AutoSize = True
        Me.CheckBox_filtre_type_primitive.Location = New System.Drawing.Point(353, 68)
        Me.CheckBox_filtre_type_primitive.Name = "CheckBox_filtre_type_primitive"
        Me.CheckBox_filtre_type_primitive.Size = New System.Drawing.Size(65, 17)
        Me.CheckBox_filtre_type_primitive.TabIndex = 14
        Me.CheckBox_filtre_type_primitive.Text = "Primitive"
        Me.CheckBox_filtre_type_primitive.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_plasma
        '
        Me.CheckBox_filtre_type_plasma.AutoSize = True
        Me.CheckBox_filtre_type_plasma.Location = New System.Drawing.Point(287, 68)
        Me.CheckBox_filtre_type_plasma.Name = "CheckBox_filtre_type_plasma"
        Me.CheckBox_filtre_type_plasma.Size = New System.Drawing.Size(60, 17)
        Me.CheckBox_filtre_type_plasma.TabIndex = 13
        Me.CheckBox_filtre_type_plasma.Text = "Plasma"
        Me.CheckBox_filtre_type_plasma.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_ms
        '
        Me.CheckBox_filtre_type_ms.AutoSize = True
        Me.CheckBox_filtre_type_ms.Location = New System.Drawing.Point(239, 68)
        Me.CheckBox_filtre_type_ms.Name = "CheckBox_filtre_type_ms"
        Me.CheckBox_filtre_type_ms.Size = New System.Drawing.Size(42, 17)
        Me.CheckBox_filtre_type_ms.TabIndex = 12
        Me.CheckBox_filtre_type_ms.Text = "MS"
        Me.CheckBox_filtre_type_ms.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_laser
        '
        Me.CheckBox_filtre_type_laser.AutoSize = True
        Me.CheckBox_filtre_type_laser.Location = New System.Drawing.Point(181, 68)
        Me.CheckBox_filtre_type_laser.Name = "CheckBox_filtre_type_laser"
        Me.CheckBox_filtre_type_laser.Size = New System.Drawing.Size(52, 17)
        Me.CheckBox_filtre_type_laser.TabIndex = 11
        Me.CheckBox_filtre_type_laser.Text = "Laser"
        Me.CheckBox_filtre_type_laser.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_lanceur
        '
        Me.CheckBox_filtre_type_lanceur.AutoSize = True
        Me.CheckBox_filtre_type_lanceur.Location = New System.Drawing.Point(110, 68)
        Me.CheckBox_filtre_type_lanceur.Name = "CheckBox_filtre_type_lanceur"
        Me.CheckBox_filtre_type_lanceur.Size = New System.Drawing.Size(65, 17)
        Me.CheckBox_filtre_type_lanceur.TabIndex = 10
        Me.CheckBox_filtre_type_lanceur.Text = "Lanceur"
        Me.CheckBox_filtre_type_lanceur.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_lf
        '
        Me.CheckBox_filtre_type_lf.AutoSize = True
        Me.CheckBox_filtre_type_lf.Location = New System.Drawing.Point(68, 68)
        Me.CheckBox_filtre_type_lf.Name = "CheckBox_filtre_type_lf"
        Me.CheckBox_filtre_type_lf.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox_filtre_type_lf.TabIndex = 9
        Me.CheckBox_filtre_type_lf.Text = "LF"
        Me.CheckBox_filtre_type_lf.UseVisualStyleBackColor = True
        '
        'CheckBox_filtre_type_grenade
        '
        Me.CheckBox_filtre_type_grenade.AutoSize = True
        Me.CheckBox_filtre_type_grenade.Location = New System.Drawing.Point(6, 68)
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
        'GroupBox_carac_arme
        '
        Me.GroupBox_carac_arme.Controls.Add(Me.TextBox1)
        Me.GroupBox_carac_arme.Controls.Add(Me.ComboBox_mode_c)
        Me.GroupBox_carac_arme.Controls.Add(Me.ComboBox_modif_bf_arme)
        Me.GroupBox_carac_arme.Controls.Add(Me.bouton_ote_attribut)
        Me.GroupBox_carac_arme.Controls.Add(Me.bouton_ajout_attribut)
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
        Me.GroupBox_carac_arme.Location = New System.Drawing.Point(6, 118)
        Me.GroupBox_carac_arme.Name = "GroupBox_carac_arme"
        Me.GroupBox_carac_arme.Size = New System.Drawing.Size(935, 416)
        Me.GroupBox_carac_arme.TabIndex = 21
        Me.GroupBox_carac_arme.TabStop = False
        Me.GroupBox_carac_arme.Text = "Caractéristiques de l'arme"
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.TextBox1.Location = New System.Drawing.Point(6, 262)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(275, 30)
        Me.TextBox1.TabIndex = 53
        Me.TextBox1.Text = "Par défaut, les armes à distance doivent avoir ""0"" comme valeur, le bonus de forc" & _
            "e ne s'ajoutant pas aux dégats"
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
        Me.ComboBox_modif_bf_arme.Items.AddRange(New Object() {"-", "+1", "0"})
        Me.ComboBox_modif_bf_arme.Location = New System.Drawing.Point(85, 235)
        Me.ComboBox_modif_bf_arme.Name = "ComboBox_modif_bf_arme"
        Me.ComboBox_modif_bf_arme.Size = New System.Drawing.Size(66, 21)
        Me.ComboBox_modif_bf_arme.Sorted = True
        Me.ComboBox_modif_bf_arme.TabIndex = 14
        '
        'bouton_ote_attribut
        '
        Me.bouton_ote_attribut.Location = New System.Drawing.Point(770, 175)
        Me.bouton_ote_attribut.Name = "bouton_ote_attribut"
        Me.bouton_ote_attribut.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ote_attribut.TabIndex = 50
        Me.bouton_ote_attribut.Text = "-"
        Me.bouton_ote_attribut.UseVisualStyleBackColor = True
        '
        'bouton_ajout_attribut
        '
        Me.bouton_ajout_attribut.Location = New System.Drawing.Point(770, 143)
        Me.bouton_ajout_attribut.Name = "bouton_ajout_attribut"
        Me.bouton_ajout_attribut.Size = New System.Drawing.Size(29, 23)
        Me.bouton_ajout_attribut.TabIndex = 18
        Me.bouton_ajout_attribut.Text = "+"
        Me.bouton_ajout_attribut.UseVisualStyleBackColor = True
        '
        'ListBox_attributs_arme
        '
        Me.ListBox_attributs_arme.FormattingEnabled = True
        Me.ListBox_attributs_arme.Location = New System.Drawing.Point(576, 142)
        Me.ListBox_attributs_arme.Name = "ListBox_attributs_arme"
        Me.ListBox_attributs_arme.Size = New System.Drawing.Size(188, 56)
        Me.ListBox_attributs_arme.Sorted = True
        Me.ListBox_attributs_arme.TabIndex = 51
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Location = New System.Drawing.Point(485, 18)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(73, 20)
        Me.Label31.TabIndex = 46
        Me.Label31.Text = "Modèle"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_modèle_arme
        '
        Me.TextBox_modèle_arme.Location = New System.Drawing.Point(564, 19)
        Me.TextBox_modèle_arme.Multiline = True
        Me.TextBox_modèle_arme.Name = "TextBox_modèle_arme"
        Me.TextBox_modèle_arme.Size = New System.Drawing.Size(320, 20)
        Me.TextBox_modèle_arme.TabIndex = 2
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Location = New System.Drawing.Point(485, 142)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(85, 56)
        Me.Label30.TabIndex = 43
        Me.Label30.Text = "Attributs :"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_prix_arme
        '
        Me.TextBox_prix_arme.Location = New System.Drawing.Point(576, 245)
        Me.TextBox_prix_arme.Name = "TextBox_prix_arme"
        Me.TextBox_prix_arme.Size = New System.Drawing.Size(38, 20)
        Me.TextBox_prix_arme.TabIndex = 20
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Location = New System.Drawing.Point(485, 246)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(85, 20)
        Me.Label29.TabIndex = 41
        Me.Label29.Text = "Prix :"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_poids_arme
        '
        Me.TextBox_poids_arme.Location = New System.Drawing.Point(576, 214)
        Me.TextBox_poids_arme.Name = "TextBox_poids_arme"
        Me.TextBox_poids_arme.Size = New System.Drawing.Size(38, 20)
        Me.TextBox_poids_arme.TabIndex = 19
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(485, 214)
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
        Me.ComboBox_rechargement_arme.Items.AddRange(New Object() {"/", "1/2", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox_rechargement_arme.Location = New System.Drawing.Point(576, 110)
        Me.ComboBox_rechargement_arme.Name = "ComboBox_rechargement_arme"
        Me.ComboBox_rechargement_arme.Size = New System.Drawing.Size(84, 21)
        Me.ComboBox_rechargement_arme.TabIndex = 17
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(485, 109)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 20)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "Rechargement :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(485, 80)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(85, 20)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "Autonomie :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_autonomie_arme
        '
        Me.TextBox_autonomie_arme.Location = New System.Drawing.Point(576, 81)
        Me.TextBox_autonomie_arme.Name = "TextBox_autonomie_arme"
        Me.TextBox_autonomie_arme.Size = New System.Drawing.Size(38, 20)
        Me.TextBox_autonomie_arme.TabIndex = 16
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(485, 49)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 20)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "Pénétration :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_penetration_arme
        '
        Me.TextBox_penetration_arme.Location = New System.Drawing.Point(576, 48)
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
        Me.ComboBox_groupe_arme.Items.AddRange(New Object() {"Base", "Corps À Corps", "Corps À Corps / Jet", "Jet", "Lourde", "Poing"})
        Me.ComboBox_groupe_arme.Location = New System.Drawing.Point(85, 110)
        Me.ComboBox_groupe_arme.Name = "ComboBox_groupe_arme"
        Me.ComboBox_groupe_arme.Size = New System.Drawing.Size(196, 21)
        Me.ComboBox_groupe_arme.TabIndex = 4
        '
        'ComboBox_type_arme
        '
        Me.ComboBox_type_arme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_type_arme.FormattingEnabled = True
        Me.ComboBox_type_arme.Items.AddRange(New Object() {"Bolt", "Décharge", "Énergétiques", "Exotiques", "Force", "Fusion", "Grenades", "Lance-Flammes", "Lanceurs", "Laser", "Ms", "Plasma", "Primitives", "Tronçonneuses"})
        Me.ComboBox_type_arme.Location = New System.Drawing.Point(85, 80)
        Me.ComboBox_type_arme.Name = "ComboBox_type_arme"
        Me.ComboBox_type_arme.Size = New System.Drawing.Size(196, 21)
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
        Me.ComboBox_genre_arme.TabIndex = 2
        '
        'ComboBox_disponibilité_arme
        '
        Me.ComboBox_disponibilité_arme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_disponibilité_arme.FormattingEnabled = True
        Me.ComboBox_disponibilité_arme.Items.AddRange(New Object() {"-", "Universel", "Extrêmement Banal", "Banal", "Très Courant", "Courant", "Assez Courant", "Peu Courant", "Inhabituel", "Rare", "Très Rare", "Extrêmement Rare", "Presque Unique", "Unique"})
        Me.ComboBox_disponibilité_arme.Location = New System.Drawing.Point(576, 271)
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
        Me.Label19.Location = New System.Drawing.Point(6, 303)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(73, 20)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "Provenance :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_provenance_arme
        '
        Me.TextBox_provenance_arme.Enabled = False
        Me.TextBox_provenance_arme.Location = New System.Drawing.Point(85, 303)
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
        Me.Label26.Location = New System.Drawing.Point(485, 272)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(85, 20)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Disponibilité :"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(6, 328)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(73, 82)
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
        Me.TextBox_nom_arme.Size = New System.Drawing.Size(393, 20)
        Me.TextBox_nom_arme.TabIndex = 1
        '
        'TextBox_description_arme
        '
        Me.TextBox_description_arme.Location = New System.Drawing.Point(85, 329)
        Me.TextBox_description_arme.Multiline = True
        Me.TextBox_description_arme.Name = "TextBox_description_arme"
        Me.TextBox_description_arme.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_description_arme.Size = New System.Drawing.Size(844, 81)
        Me.TextBox_description_arme.TabIndex = 22
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(929, 397)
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
        Me.GroupBox_armes.Location = New System.Drawing.Point(6, 56)
        Me.GroupBox_armes.Name = "GroupBox_armes"
        Me.GroupBox_armes.Size = New System.Drawing.Size(406, 56)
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
        Me.ComboBox_choix_arme.Size = New System.Drawing.Size(389, 21)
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
        Me.TabPage_armures.Size = New System.Drawing.Size(947, 540)
        Me.TabPage_armures.TabIndex = 1
        Me.TabPage_armures.Text = "Armures"
        Me.TabPage_armures.UseVisualStyleBackColor = True
        '
        'GroupBox_carac_armure
        '
        Me.GroupBox_carac_armure.Controls.Add(Me.ComboBox_disponibilité_armure)
        Me.GroupBox_carac_armure.Controls.Add(Me.ComboBox_type_armure)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label_pa_jambe_g)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label_pa_jambe_d)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label_pa_bras_g)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label_pa_corps)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label_pa_bras_d)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label_pa_tete)
        Me.GroupBox_carac_armure.Controls.Add(Me.PictureBox_armure)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label11)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label10)
        Me.GroupBox_carac_armure.Controls.Add(Me.TextBox_provenance_armure)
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
        Me.GroupBox_carac_armure.Controls.Add(Me.Label3)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label2)
        Me.GroupBox_carac_armure.Controls.Add(Me.Label1)
        Me.GroupBox_carac_armure.Controls.Add(Me.TextBox_nom_armure)
        Me.GroupBox_carac_armure.Controls.Add(Me.TextBox_description_armure)
        Me.GroupBox_carac_armure.Location = New System.Drawing.Point(6, 118)
        Me.GroupBox_carac_armure.Name = "GroupBox_carac_armure"
        Me.GroupBox_carac_armure.Size = New System.Drawing.Size(890, 416)
        Me.GroupBox_carac_armure.TabIndex = 20
        Me.GroupBox_carac_armure.TabStop = False
        Me.GroupBox_carac_armure.Text = "Caractéristiques de l'armure"
        '
        'ComboBox_disponibilité_armure
        '
        Me.ComboBox_disponibilité_armure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_disponibilité_armure.FormattingEnabled = True
        Me.ComboBox_disponibilité_armure.Location = New System.Drawing.Point(85, 298)
        Me.ComboBox_disponibilité_armure.Name = "ComboBox_disponibilité_armure"
        Me.ComboBox_disponibilité_armure.Size = New System.Drawing.Size(196, 21)
        Me.ComboBox_disponibilité_armure.TabIndex = 10
        '
        'ComboBox_type_armure
        '
        Me.ComboBox_type_armure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_type_armure.FormattingEnabled = True
        Me.ComboBox_type_armure.ItemHeight = 13
        Me.ComboBox_type_armure.Location = New System.Drawing.Point(85, 236)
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
        Me.Label11.Location = New System.Drawing.Point(6, 235)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 20)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Type :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(6, 266)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(73, 20)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Provenance :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_provenance_armure
        '
        Me.TextBox_provenance_armure.Enabled = False
        Me.TextBox_provenance_armure.Location = New System.Drawing.Point(85, 267)
        Me.TextBox_provenance_armure.Name = "TextBox_provenance_armure"
        Me.TextBox_provenance_armure.Size = New System.Drawing.Size(196, 20)
        Me.TextBox_provenance_armure.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(6, 204)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 20)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Prix :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_prix_armure
        '
        Me.TextBox_prix_armure.Location = New System.Drawing.Point(85, 205)
        Me.TextBox_prix_armure.Name = "TextBox_prix_armure"
        Me.TextBox_prix_armure.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_prix_armure.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(6, 173)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 20)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Poids :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_poids_armure
        '
        Me.TextBox_poids_armure.Location = New System.Drawing.Point(85, 174)
        Me.TextBox_poids_armure.Name = "TextBox_poids_armure"
        Me.TextBox_poids_armure.Size = New System.Drawing.Size(70, 20)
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
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(6, 297)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Disponibilité :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(6, 328)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 82)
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
        Me.TextBox_description_armure.Location = New System.Drawing.Point(80, 329)
        Me.TextBox_description_armure.Multiline = True
        Me.TextBox_description_armure.Name = "TextBox_description_armure"
        Me.TextBox_description_armure.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_description_armure.Size = New System.Drawing.Size(804, 81)
        Me.TextBox_description_armure.TabIndex = 11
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
        Me.TabPage_equipements.Size = New System.Drawing.Size(947, 540)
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
        'outils_equipement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(971, 582)
        Me.Controls.Add(Me.TabControl_outil)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "outils_equipement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "outils_equipement"
        Me.TabControl_outil.ResumeLayout(False)
        Me.TabPage_armes.ResumeLayout(False)
        Me.GroupBox_filtres.ResumeLayout(False)
        Me.GroupBox_filtres.PerformLayout()
        Me.GroupBox_carac_arme.ResumeLayout(False)
        Me.GroupBox_carac_arme.PerformLayout()
        Me.GroupBox_armes.ResumeLayout(False)
        Me.TabPage_armures.ResumeLayout(False)
        Me.GroupBox_carac_armure.ResumeLayout(False)
        Me.GroupBox_carac_armure.PerformLayout()
        CType(Me.PictureBox_armure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_armures.ResumeLayout(False)
        Me.TabPage_equipements.ResumeLayout(False)
        Me.TabPage_equipements.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
