Partial Class outil_création_démon
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(outil_création_démon))
        Me.GroupBox_choix_démon = New System.Windows.Forms.GroupBox()
        Me.ComboBox_choix_démon = New System.Windows.Forms.ComboBox()
        Me.bouton_nouveau_démon = New System.Windows.Forms.Button()
        Me.bouton_cancel_démon = New System.Windows.Forms.Button()
        Me.bouton_edit_démon = New System.Windows.Forms.Button()
        Me.bouton_sauver_démon = New System.Windows.Forms.Button()
        Me.GroupBox_type_démon = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox_nom = New System.Windows.Forms.TextBox()
        Me.Label_type = New System.Windows.Forms.Label()
        Me.GroupBox_caracs = New System.Windows.Forms.GroupBox()
        Me.bouton_valide_caracs = New System.Windows.Forms.Button()
        Me.Label_total_bl = New System.Windows.Forms.Label()
        Me.Label_total_soc = New System.Windows.Forms.Label()
        Me.Label_total_fm = New System.Windows.Forms.Label()
        Me.Label_total_per = New System.Windows.Forms.Label()
        Me.Label_total_int = New System.Windows.Forms.Label()
        Me.Label_total_ag = New System.Windows.Forms.Label()
        Me.Label_total_e = New System.Windows.Forms.Label()
        Me.Label_total_f = New System.Windows.Forms.Label()
        Me.Label_total_ct = New System.Windows.Forms.Label()
        Me.Label_total_cc = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label_allégeance_bl = New System.Windows.Forms.Label()
        Me.Label_allégeance_soc = New System.Windows.Forms.Label()
        Me.Label_allégeance_fm = New System.Windows.Forms.Label()
        Me.Label_allégeance_per = New System.Windows.Forms.Label()
        Me.Label_allégeance_int = New System.Windows.Forms.Label()
        Me.Label_allégeance_ag = New System.Windows.Forms.Label()
        Me.Label_allégeance_e = New System.Windows.Forms.Label()
        Me.Label_allégeance_f = New System.Windows.Forms.Label()
        Me.Label_allégeance_ct = New System.Windows.Forms.Label()
        Me.Label_allégeance_cc = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.bouton_jet_tous = New System.Windows.Forms.Button()
        Me.Label_jet_bl = New System.Windows.Forms.Label()
        Me.Label_jet_soc = New System.Windows.Forms.Label()
        Me.Label_jet_fm = New System.Windows.Forms.Label()
        Me.Label_jet_per = New System.Windows.Forms.Label()
        Me.Label_jet_int = New System.Windows.Forms.Label()
        Me.Label_jet_ag = New System.Windows.Forms.Label()
        Me.Label_jet_e = New System.Windows.Forms.Label()
        Me.Label_jet_f = New System.Windows.Forms.Label()
        Me.Label_jet_ct = New System.Windows.Forms.Label()
        Me.Label_jet_cc = New System.Windows.Forms.Label()
        Me.Label_bonus_soc = New System.Windows.Forms.Label()
        Me.Label_bonus_fm = New System.Windows.Forms.Label()
        Me.Label_bonus_per = New System.Windows.Forms.Label()
        Me.Label_bonus_int = New System.Windows.Forms.Label()
        Me.Label_bonus_ag = New System.Windows.Forms.Label()
        Me.Label_bonus_e = New System.Windows.Forms.Label()
        Me.Label_bonus_f = New System.Windows.Forms.Label()
        Me.Label_bonus_ct = New System.Windows.Forms.Label()
        Me.Label_bonus_cc = New System.Windows.Forms.Label()
        Me.bouton_jet_bl = New System.Windows.Forms.Button()
        Me.bouton_jet_soc = New System.Windows.Forms.Button()
        Me.bouton_jet_fm = New System.Windows.Forms.Button()
        Me.bouton_jet_per = New System.Windows.Forms.Button()
        Me.bouton_jet_int = New System.Windows.Forms.Button()
        Me.bouton_jet_ag = New System.Windows.Forms.Button()
        Me.bouton_jet_e = New System.Windows.Forms.Button()
        Me.bouton_jet_f = New System.Windows.Forms.Button()
        Me.bouton_jet_ct = New System.Windows.Forms.Button()
        Me.bouton_jet_cc = New System.Windows.Forms.Button()
        Me.Label_puissance_bl = New System.Windows.Forms.Label()
        Me.Label_puissance_soc = New System.Windows.Forms.Label()
        Me.Label_puissance_fm = New System.Windows.Forms.Label()
        Me.Label_puissance_per = New System.Windows.Forms.Label()
        Me.Label_puissance_int = New System.Windows.Forms.Label()
        Me.Label_puissance_ag = New System.Windows.Forms.Label()
        Me.Label_puissance_e = New System.Windows.Forms.Label()
        Me.Label_puissance_f = New System.Windows.Forms.Label()
        Me.Label_puissance_ct = New System.Windows.Forms.Label()
        Me.Label_puissance_cc = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox_compétences = New System.Windows.Forms.GroupBox()
        Me.ListBox_compétences = New System.Windows.Forms.ListBox()
        Me.GroupBox_talents = New System.Windows.Forms.GroupBox()
        Me.ListBox_talents = New System.Windows.Forms.ListBox()
        Me.GroupBox_traits = New System.Windows.Forms.GroupBox()
        Me.ListBox_traits = New System.Windows.Forms.ListBox()
        Me.GroupBox_manifestations = New System.Windows.Forms.GroupBox()
        Me.bouton_valide_manifestations = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.bouton_suppr_manifestation_majeure = New System.Windows.Forms.Button()
        Me.bouton_ajout_manifestation_majeure = New System.Windows.Forms.Button()
        Me.Label_manifestations_majeures = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.bouton_suppr_manifestation_mineure = New System.Windows.Forms.Button()
        Me.Label_manifestations_mineures = New System.Windows.Forms.Label()
        Me.bouton_ajout_manifestation_mineure = New System.Windows.Forms.Button()
        Me.ListBox_manifestations = New System.Windows.Forms.ListBox()
        Me.GroupBox_dons_dieux = New System.Windows.Forms.GroupBox()
        Me.bouton_valide_dons = New System.Windows.Forms.Button()
        Me.GroupBox_dons_autres = New System.Windows.Forms.GroupBox()
        Me.bouton_suppr_don_autre = New System.Windows.Forms.Button()
        Me.bouton_ajout_don_autre = New System.Windows.Forms.Button()
        Me.Label_dons_autres = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.bouton_suppr_don_mineur = New System.Windows.Forms.Button()
        Me.Label_dons_mineurs = New System.Windows.Forms.Label()
        Me.bouton_ajout_don_mineur = New System.Windows.Forms.Button()
        Me.ListBox_dons_dieux = New System.Windows.Forms.ListBox()
        Me.GroupBox_faiblesse = New System.Windows.Forms.GroupBox()
        Me.bouton_faiblesse = New System.Windows.Forms.Button()
        Me.Label_faiblesse = New System.Windows.Forms.Label()
        Me.GroupBox_description = New System.Windows.Forms.GroupBox()
        Me.TextBox_description = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.bouton_annuler_étape = New System.Windows.Forms.Button()
        Me.bouton_générer_pdf = New System.Windows.Forms.Button()
        Me.bouton_suppr_pouvoir_majeur = New System.Windows.Forms.Button()
        Me.bouton_ajout_pouvoir_majeur = New System.Windows.Forms.Button()
        Me.bouton_suppr_pouvoir_mineur = New System.Windows.Forms.Button()
        Me.bouton_ajout_pouvoir_mineur = New System.Windows.Forms.Button()
        Me.bouton_suppr_discipline = New System.Windows.Forms.Button()
        Me.bouton_ajout_discipline = New System.Windows.Forms.Button()
        Me.Label_étape = New System.Windows.Forms.Label()
        Me.GroupBox_armes = New System.Windows.Forms.GroupBox()
        Me.bouton_ajout_arme_distance = New System.Windows.Forms.Button()
        Me.Bouton_supprimer_arme = New System.Windows.Forms.Button()
        Me.bouton_ajout_arme_cac = New System.Windows.Forms.Button()
        Me.ListBox_armes = New System.Windows.Forms.ListBox()
        Me.ListBox_notes = New System.Windows.Forms.ListBox()
        Me.Label_niveau_psy = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox_pouvoirs_psychiques = New System.Windows.Forms.GroupBox()
        Me.GroupBox_disciplines = New System.Windows.Forms.GroupBox()
        Me.Label_disciplines = New System.Windows.Forms.Label()
        Me.ListBox_disciplines = New System.Windows.Forms.ListBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label_pouvoirs_majeurs = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label_pouvoirs_mineurs = New System.Windows.Forms.Label()
        Me.ListBox_pouvoirs_psychiques = New System.Windows.Forms.ListBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox_choix_démon.SuspendLayout()
        Me.GroupBox_type_démon.SuspendLayout()
        Me.GroupBox_caracs.SuspendLayout()
        Me.GroupBox_compétences.SuspendLayout()
        Me.GroupBox_talents.SuspendLayout()
        Me.GroupBox_traits.SuspendLayout()
        Me.GroupBox_manifestations.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox_dons_dieux.SuspendLayout()
        Me.GroupBox_dons_autres.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox_faiblesse.SuspendLayout()
        Me.GroupBox_description.SuspendLayout()
        Me.GroupBox_armes.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox_pouvoirs_psychiques.SuspendLayout()
        Me.GroupBox_disciplines.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox_choix_démon
        '
        Me.GroupBox_choix_démon.Controls.Add(Me.ComboBox_choix_démon)
        Me.GroupBox_choix_démon.Location = New System.Drawing.Point(240, 6)
        Me.GroupBox_choix_démon.Name = "GroupBox_choix_démon"
        Me.GroupBox_choix_démon.Size = New System.Drawing.Size(357, 56)
        Me.GroupBox_choix_démon.TabIndex = 14
        Me.GroupBox_choix_démon.TabStop = False
        Me.GroupBox_choix_démon.Text = "Choix d'un démon"
        '
        'ComboBox_choix_démon
        '
        Me.ComboBox_choix_démon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_choix_démon.FormattingEnabled = True
        Me.ComboBox_choix_démon.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_choix_démon.Name = "ComboBox_choix_démon"
        Me.ComboBox_choix_démon.Size = New System.Drawing.Size(345, 21)
        Me.ComboBox_choix_démon.Sorted = True
        Me.ComboBox_choix_démon.TabIndex = 4
        '
        'bouton_nouveau_démon
        '
        Me.bouton_nouveau_démon.Image = My.Resources.Resources.database_add
        Me.bouton_nouveau_démon.Location = New System.Drawing.Point(4, 12)
        Me.bouton_nouveau_démon.Name = "bouton_nouveau_démon"
        Me.bouton_nouveau_démon.Size = New System.Drawing.Size(30, 30)
        Me.bouton_nouveau_démon.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.bouton_nouveau_démon, "Nouveau Démon")
        Me.bouton_nouveau_démon.UseVisualStyleBackColor = True
        '
        'bouton_cancel_démon
        '
        Me.bouton_cancel_démon.Enabled = False
        Me.bouton_cancel_démon.Image = My.Resources.Resources.cancel1
        Me.bouton_cancel_démon.Location = New System.Drawing.Point(112, 12)
        Me.bouton_cancel_démon.Name = "bouton_cancel_démon"
        Me.bouton_cancel_démon.Size = New System.Drawing.Size(30, 30)
        Me.bouton_cancel_démon.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.bouton_cancel_démon, "Annuler Démon")
        Me.bouton_cancel_démon.UseVisualStyleBackColor = True
        '
        'bouton_edit_démon
        '
        Me.bouton_edit_démon.Enabled = False
        Me.bouton_edit_démon.Image = My.Resources.Resources.database_edit
        Me.bouton_edit_démon.Location = New System.Drawing.Point(40, 12)
        Me.bouton_edit_démon.Name = "bouton_edit_démon"
        Me.bouton_edit_démon.Size = New System.Drawing.Size(30, 30)
        Me.bouton_edit_démon.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.bouton_edit_démon, "Editer Démon")
        Me.bouton_edit_démon.UseVisualStyleBackColor = True
        '
        'bouton_sauver_démon
        '
        Me.bouton_sauver_démon.Enabled = False
        Me.bouton_sauver_démon.Image = My.Resources.Resources.disk
        Me.bouton_sauver_démon.Location = New System.Drawing.Point(76, 12)
        Me.bouton_sauver_démon.Name = "bouton_sauver_démon"
        Me.bouton_sauver_démon.Size = New System.Drawing.Size(30, 30)
        Me.bouton_sauver_démon.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.bouton_sauver_démon, "Sauvegarder Démon")
        Me.bouton_sauver_démon.UseVisualStyleBackColor = True
        '
        'GroupBox_type_démon
        '
        Me.GroupBox_type_démon.Controls.Add(Me.Label15)
        Me.GroupBox_type_démon.Controls.Add(Me.TextBox_nom)
        Me.GroupBox_type_démon.Controls.Add(Me.Label_type)
        Me.GroupBox_type_démon.Enabled = False
        Me.GroupBox_type_démon.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox_type_démon.Name = "GroupBox_type_démon"
        Me.GroupBox_type_démon.Size = New System.Drawing.Size(357, 79)
        Me.GroupBox_type_démon.TabIndex = 15
        Me.GroupBox_type_démon.TabStop = False
        Me.GroupBox_type_démon.Text = "Type de démon"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(4, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Nom :"
        '
        'TextBox_nom
        '
        Me.TextBox_nom.Location = New System.Drawing.Point(53, 19)
        Me.TextBox_nom.Name = "TextBox_nom"
        Me.TextBox_nom.Size = New System.Drawing.Size(298, 20)
        Me.TextBox_nom.TabIndex = 0
        '
        'Label_type
        '
        Me.Label_type.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_type.Location = New System.Drawing.Point(6, 42)
        Me.Label_type.Name = "Label_type"
        Me.Label_type.Size = New System.Drawing.Size(345, 23)
        Me.Label_type.TabIndex = 0
        Me.Label_type.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox_caracs
        '
        Me.GroupBox_caracs.Controls.Add(Me.bouton_valide_caracs)
        Me.GroupBox_caracs.Controls.Add(Me.Label_total_bl)
        Me.GroupBox_caracs.Controls.Add(Me.Label_total_soc)
        Me.GroupBox_caracs.Controls.Add(Me.Label_total_fm)
        Me.GroupBox_caracs.Controls.Add(Me.Label_total_per)
        Me.GroupBox_caracs.Controls.Add(Me.Label_total_int)
        Me.GroupBox_caracs.Controls.Add(Me.Label_total_ag)
        Me.GroupBox_caracs.Controls.Add(Me.Label_total_e)
        Me.GroupBox_caracs.Controls.Add(Me.Label_total_f)
        Me.GroupBox_caracs.Controls.Add(Me.Label_total_ct)
        Me.GroupBox_caracs.Controls.Add(Me.Label_total_cc)
        Me.GroupBox_caracs.Controls.Add(Me.Label25)
        Me.GroupBox_caracs.Controls.Add(Me.Label_allégeance_bl)
        Me.GroupBox_caracs.Controls.Add(Me.Label_allégeance_soc)
        Me.GroupBox_caracs.Controls.Add(Me.Label_allégeance_fm)
        Me.GroupBox_caracs.Controls.Add(Me.Label_allégeance_per)
        Me.GroupBox_caracs.Controls.Add(Me.Label_allégeance_int)
        Me.GroupBox_caracs.Controls.Add(Me.Label_allégeance_ag)
        Me.GroupBox_caracs.Controls.Add(Me.Label_allégeance_e)
        Me.GroupBox_caracs.Controls.Add(Me.Label_allégeance_f)
        Me.GroupBox_caracs.Controls.Add(Me.Label_allégeance_ct)
        Me.GroupBox_caracs.Controls.Add(Me.Label_allégeance_cc)
        Me.GroupBox_caracs.Controls.Add(Me.Label14)
        Me.GroupBox_caracs.Controls.Add(Me.Label13)
        Me.GroupBox_caracs.Controls.Add(Me.Label12)
        Me.GroupBox_caracs.Controls.Add(Me.Label11)
        Me.GroupBox_caracs.Controls.Add(Me.bouton_jet_tous)
        Me.GroupBox_caracs.Controls.Add(Me.Label_jet_bl)
        Me.GroupBox_caracs.Controls.Add(Me.Label_jet_soc)
        Me.GroupBox_caracs.Controls.Add(Me.Label_jet_fm)
        Me.GroupBox_caracs.Controls.Add(Me.Label_jet_per)
        Me.GroupBox_caracs.Controls.Add(Me.Label_jet_int)
        Me.GroupBox_caracs.Controls.Add(Me.Label_jet_ag)
        Me.GroupBox_caracs.Controls.Add(Me.Label_jet_e)
        Me.GroupBox_caracs.Controls.Add(Me.Label_jet_f)
        Me.GroupBox_caracs.Controls.Add(Me.Label_jet_ct)
        Me.GroupBox_caracs.Controls.Add(Me.Label_jet_cc)
        Me.GroupBox_caracs.Controls.Add(Me.Label_bonus_soc)
        Me.GroupBox_caracs.Controls.Add(Me.Label_bonus_fm)
        Me.GroupBox_caracs.Controls.Add(Me.Label_bonus_per)
        Me.GroupBox_caracs.Controls.Add(Me.Label_bonus_int)
        Me.GroupBox_caracs.Controls.Add(Me.Label_bonus_ag)
        Me.GroupBox_caracs.Controls.Add(Me.Label_bonus_e)
        Me.GroupBox_caracs.Controls.Add(Me.Label_bonus_f)
        Me.GroupBox_caracs.Controls.Add(Me.Label_bonus_ct)
        Me.GroupBox_caracs.Controls.Add(Me.Label_bonus_cc)
        Me.GroupBox_caracs.Controls.Add(Me.bouton_jet_bl)
        Me.GroupBox_caracs.Controls.Add(Me.bouton_jet_soc)
        Me.GroupBox_caracs.Controls.Add(Me.bouton_jet_fm)
        Me.GroupBox_caracs.Controls.Add(Me.bouton_jet_per)
        Me.GroupBox_caracs.Controls.Add(Me.bouton_jet_int)
        Me.GroupBox_caracs.Controls.Add(Me.bouton_jet_ag)
        Me.GroupBox_caracs.Controls.Add(Me.bouton_jet_e)
        Me.GroupBox_caracs.Controls.Add(Me.bouton_jet_f)
        Me.GroupBox_caracs.Controls.Add(Me.bouton_jet_ct)
        Me.GroupBox_caracs.Controls.Add(Me.bouton_jet_cc)
        Me.GroupBox_caracs.Controls.Add(Me.Label_puissance_bl)
        Me.GroupBox_caracs.Controls.Add(Me.Label_puissance_soc)
        Me.GroupBox_caracs.Controls.Add(Me.Label_puissance_fm)
        Me.GroupBox_caracs.Controls.Add(Me.Label_puissance_per)
        Me.GroupBox_caracs.Controls.Add(Me.Label_puissance_int)
        Me.GroupBox_caracs.Controls.Add(Me.Label_puissance_ag)
        Me.GroupBox_caracs.Controls.Add(Me.Label_puissance_e)
        Me.GroupBox_caracs.Controls.Add(Me.Label_puissance_f)
        Me.GroupBox_caracs.Controls.Add(Me.Label_puissance_ct)
        Me.GroupBox_caracs.Controls.Add(Me.Label_puissance_cc)
        Me.GroupBox_caracs.Controls.Add(Me.Label10)
        Me.GroupBox_caracs.Controls.Add(Me.Label9)
        Me.GroupBox_caracs.Controls.Add(Me.Label8)
        Me.GroupBox_caracs.Controls.Add(Me.Label7)
        Me.GroupBox_caracs.Controls.Add(Me.Label6)
        Me.GroupBox_caracs.Controls.Add(Me.Label5)
        Me.GroupBox_caracs.Controls.Add(Me.Label4)
        Me.GroupBox_caracs.Controls.Add(Me.Label3)
        Me.GroupBox_caracs.Controls.Add(Me.Label2)
        Me.GroupBox_caracs.Controls.Add(Me.Label1)
        Me.GroupBox_caracs.Enabled = False
        Me.GroupBox_caracs.Location = New System.Drawing.Point(7, 95)
        Me.GroupBox_caracs.Name = "GroupBox_caracs"
        Me.GroupBox_caracs.Size = New System.Drawing.Size(455, 300)
        Me.GroupBox_caracs.TabIndex = 16
        Me.GroupBox_caracs.TabStop = False
        Me.GroupBox_caracs.Text = "Etape 2 : Caractéristiques"
        '
        'bouton_valide_caracs
        '
        Me.bouton_valide_caracs.Enabled = False
        Me.bouton_valide_caracs.Location = New System.Drawing.Point(8, 265)
        Me.bouton_valide_caracs.Name = "bouton_valide_caracs"
        Me.bouton_valide_caracs.Size = New System.Drawing.Size(314, 32)
        Me.bouton_valide_caracs.TabIndex = 75
        Me.bouton_valide_caracs.Text = "Valider les caractéristiques"
        Me.bouton_valide_caracs.UseVisualStyleBackColor = True
        '
        'Label_total_bl
        '
        Me.Label_total_bl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_total_bl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_total_bl.Location = New System.Drawing.Point(282, 236)
        Me.Label_total_bl.Name = "Label_total_bl"
        Me.Label_total_bl.Size = New System.Drawing.Size(40, 21)
        Me.Label_total_bl.TabIndex = 74
        Me.Label_total_bl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_total_soc
        '
        Me.Label_total_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_total_soc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_total_soc.Location = New System.Drawing.Point(282, 214)
        Me.Label_total_soc.Name = "Label_total_soc"
        Me.Label_total_soc.Size = New System.Drawing.Size(40, 21)
        Me.Label_total_soc.TabIndex = 73
        Me.Label_total_soc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_total_fm
        '
        Me.Label_total_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_total_fm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_total_fm.Location = New System.Drawing.Point(282, 192)
        Me.Label_total_fm.Name = "Label_total_fm"
        Me.Label_total_fm.Size = New System.Drawing.Size(40, 21)
        Me.Label_total_fm.TabIndex = 72
        Me.Label_total_fm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_total_per
        '
        Me.Label_total_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_total_per.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_total_per.Location = New System.Drawing.Point(282, 170)
        Me.Label_total_per.Name = "Label_total_per"
        Me.Label_total_per.Size = New System.Drawing.Size(40, 21)
        Me.Label_total_per.TabIndex = 71
        Me.Label_total_per.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_total_int
        '
        Me.Label_total_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_total_int.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_total_int.Location = New System.Drawing.Point(282, 148)
        Me.Label_total_int.Name = "Label_total_int"
        Me.Label_total_int.Size = New System.Drawing.Size(40, 21)
        Me.Label_total_int.TabIndex = 70
        Me.Label_total_int.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_total_ag
        '
        Me.Label_total_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_total_ag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_total_ag.Location = New System.Drawing.Point(282, 126)
        Me.Label_total_ag.Name = "Label_total_ag"
        Me.Label_total_ag.Size = New System.Drawing.Size(40, 21)
        Me.Label_total_ag.TabIndex = 69
        Me.Label_total_ag.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_total_e
        '
        Me.Label_total_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_total_e.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_total_e.Location = New System.Drawing.Point(282, 104)
        Me.Label_total_e.Name = "Label_total_e"
        Me.Label_total_e.Size = New System.Drawing.Size(40, 21)
        Me.Label_total_e.TabIndex = 68
        Me.Label_total_e.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_total_f
        '
        Me.Label_total_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_total_f.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_total_f.Location = New System.Drawing.Point(282, 82)
        Me.Label_total_f.Name = "Label_total_f"
        Me.Label_total_f.Size = New System.Drawing.Size(40, 21)
        Me.Label_total_f.TabIndex = 67
        Me.Label_total_f.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_total_ct
        '
        Me.Label_total_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_total_ct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_total_ct.Location = New System.Drawing.Point(282, 60)
        Me.Label_total_ct.Name = "Label_total_ct"
        Me.Label_total_ct.Size = New System.Drawing.Size(40, 21)
        Me.Label_total_ct.TabIndex = 66
        Me.Label_total_ct.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_total_cc
        '
        Me.Label_total_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_total_cc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_total_cc.Location = New System.Drawing.Point(282, 38)
        Me.Label_total_cc.Name = "Label_total_cc"
        Me.Label_total_cc.Size = New System.Drawing.Size(40, 21)
        Me.Label_total_cc.TabIndex = 65
        Me.Label_total_cc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label25.Location = New System.Drawing.Point(282, 16)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 21)
        Me.Label25.TabIndex = 64
        Me.Label25.Text = "Total"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_allégeance_bl
        '
        Me.Label_allégeance_bl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_allégeance_bl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_allégeance_bl.Location = New System.Drawing.Point(236, 236)
        Me.Label_allégeance_bl.Name = "Label_allégeance_bl"
        Me.Label_allégeance_bl.Size = New System.Drawing.Size(40, 21)
        Me.Label_allégeance_bl.TabIndex = 63
        Me.Label_allégeance_bl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_allégeance_soc
        '
        Me.Label_allégeance_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_allégeance_soc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_allégeance_soc.Location = New System.Drawing.Point(236, 214)
        Me.Label_allégeance_soc.Name = "Label_allégeance_soc"
        Me.Label_allégeance_soc.Size = New System.Drawing.Size(40, 21)
        Me.Label_allégeance_soc.TabIndex = 62
        Me.Label_allégeance_soc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_allégeance_fm
        '
        Me.Label_allégeance_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_allégeance_fm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_allégeance_fm.Location = New System.Drawing.Point(236, 192)
        Me.Label_allégeance_fm.Name = "Label_allégeance_fm"
        Me.Label_allégeance_fm.Size = New System.Drawing.Size(40, 21)
        Me.Label_allégeance_fm.TabIndex = 61
        Me.Label_allégeance_fm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_allégeance_per
        '
        Me.Label_allégeance_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_allégeance_per.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_allégeance_per.Location = New System.Drawing.Point(236, 170)
        Me.Label_allégeance_per.Name = "Label_allégeance_per"
        Me.Label_allégeance_per.Size = New System.Drawing.Size(40, 21)
        Me.Label_allégeance_per.TabIndex = 60
        Me.Label_allégeance_per.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_allégeance_int
        '
        Me.Label_allégeance_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_allégeance_int.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_allégeance_int.Location = New System.Drawing.Point(236, 148)
        Me.Label_allégeance_int.Name = "Label_allégeance_int"
        Me.Label_allégeance_int.Size = New System.Drawing.Size(40, 21)
        Me.Label_allégeance_int.TabIndex = 59
        Me.Label_allégeance_int.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_allégeance_ag
        '
        Me.Label_allégeance_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_allégeance_ag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_allégeance_ag.Location = New System.Drawing.Point(236, 126)
        Me.Label_allégeance_ag.Name = "Label_allégeance_ag"
        Me.Label_allégeance_ag.Size = New System.Drawing.Size(40, 21)
        Me.Label_allégeance_ag.TabIndex = 58
        Me.Label_allégeance_ag.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_allégeance_e
        '
        Me.Label_allégeance_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_allégeance_e.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_allégeance_e.Location = New System.Drawing.Point(236, 104)
        Me.Label_allégeance_e.Name = "Label_allégeance_e"
        Me.Label_allégeance_e.Size = New System.Drawing.Size(40, 21)
        Me.Label_allégeance_e.TabIndex = 57
        Me.Label_allégeance_e.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_allégeance_f
        '
        Me.Label_allégeance_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_allégeance_f.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_allégeance_f.Location = New System.Drawing.Point(236, 82)
        Me.Label_allégeance_f.Name = "Label_allégeance_f"
        Me.Label_allégeance_f.Size = New System.Drawing.Size(40, 21)
        Me.Label_allégeance_f.TabIndex = 56
        Me.Label_allégeance_f.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_allégeance_ct
        '
        Me.Label_allégeance_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_allégeance_ct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_allégeance_ct.Location = New System.Drawing.Point(236, 60)
        Me.Label_allégeance_ct.Name = "Label_allégeance_ct"
        Me.Label_allégeance_ct.Size = New System.Drawing.Size(40, 21)
        Me.Label_allégeance_ct.TabIndex = 55
        Me.Label_allégeance_ct.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_allégeance_cc
        '
        Me.Label_allégeance_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_allégeance_cc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_allégeance_cc.Location = New System.Drawing.Point(236, 38)
        Me.Label_allégeance_cc.Name = "Label_allégeance_cc"
        Me.Label_allégeance_cc.Size = New System.Drawing.Size(40, 21)
        Me.Label_allégeance_cc.TabIndex = 54
        Me.Label_allégeance_cc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.Location = New System.Drawing.Point(328, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 21)
        Me.Label14.TabIndex = 53
        Me.Label14.Text = "Bonus"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(236, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 21)
        Me.Label13.TabIndex = 52
        Me.Label13.Text = "Base A."
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label13, "Base Allégeance")
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Bold)
        Me.Label12.Location = New System.Drawing.Point(190, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 21)
        Me.Label12.TabIndex = 51
        Me.Label12.Text = "Base P."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label12, "Base Puissance")
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(144, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 21)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "Jet"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label11, "Jet + Bonus éventuel")
        '
        'bouton_jet_tous
        '
        Me.bouton_jet_tous.Location = New System.Drawing.Point(421, 38)
        Me.bouton_jet_tous.Name = "bouton_jet_tous"
        Me.bouton_jet_tous.Size = New System.Drawing.Size(21, 221)
        Me.bouton_jet_tous.TabIndex = 49
        Me.bouton_jet_tous.Tag = "tous"
        Me.bouton_jet_tous.Text = "Tous"
        Me.bouton_jet_tous.UseVisualStyleBackColor = True
        '
        'Label_jet_bl
        '
        Me.Label_jet_bl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_jet_bl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_jet_bl.Location = New System.Drawing.Point(144, 236)
        Me.Label_jet_bl.Name = "Label_jet_bl"
        Me.Label_jet_bl.Size = New System.Drawing.Size(40, 21)
        Me.Label_jet_bl.TabIndex = 48
        Me.Label_jet_bl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_jet_soc
        '
        Me.Label_jet_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_jet_soc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_jet_soc.Location = New System.Drawing.Point(144, 214)
        Me.Label_jet_soc.Name = "Label_jet_soc"
        Me.Label_jet_soc.Size = New System.Drawing.Size(40, 21)
        Me.Label_jet_soc.TabIndex = 47
        Me.Label_jet_soc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_jet_fm
        '
        Me.Label_jet_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_jet_fm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_jet_fm.Location = New System.Drawing.Point(144, 192)
        Me.Label_jet_fm.Name = "Label_jet_fm"
        Me.Label_jet_fm.Size = New System.Drawing.Size(40, 21)
        Me.Label_jet_fm.TabIndex = 46
        Me.Label_jet_fm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_jet_per
        '
        Me.Label_jet_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_jet_per.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_jet_per.Location = New System.Drawing.Point(144, 170)
        Me.Label_jet_per.Name = "Label_jet_per"
        Me.Label_jet_per.Size = New System.Drawing.Size(40, 21)
        Me.Label_jet_per.TabIndex = 45
        Me.Label_jet_per.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_jet_int
        '
        Me.Label_jet_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_jet_int.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_jet_int.Location = New System.Drawing.Point(144, 148)
        Me.Label_jet_int.Name = "Label_jet_int"
        Me.Label_jet_int.Size = New System.Drawing.Size(40, 21)
        Me.Label_jet_int.TabIndex = 44
        Me.Label_jet_int.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_jet_ag
        '
        Me.Label_jet_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_jet_ag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_jet_ag.Location = New System.Drawing.Point(144, 126)
        Me.Label_jet_ag.Name = "Label_jet_ag"
        Me.Label_jet_ag.Size = New System.Drawing.Size(40, 21)
        Me.Label_jet_ag.TabIndex = 43
        Me.Label_jet_ag.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_jet_e
        '
        Me.Label_jet_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_jet_e.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_jet_e.Location = New System.Drawing.Point(144, 104)
        Me.Label_jet_e.Name = "Label_jet_e"
        Me.Label_jet_e.Size = New System.Drawing.Size(40, 21)
        Me.Label_jet_e.TabIndex = 42
        Me.Label_jet_e.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_jet_f
        '
        Me.Label_jet_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_jet_f.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_jet_f.Location = New System.Drawing.Point(144, 82)
        Me.Label_jet_f.Name = "Label_jet_f"
        Me.Label_jet_f.Size = New System.Drawing.Size(40, 21)
        Me.Label_jet_f.TabIndex = 41
        Me.Label_jet_f.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_jet_ct
        '
        Me.Label_jet_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_jet_ct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_jet_ct.Location = New System.Drawing.Point(144, 60)
        Me.Label_jet_ct.Name = "Label_jet_ct"
        Me.Label_jet_ct.Size = New System.Drawing.Size(40, 21)
        Me.Label_jet_ct.TabIndex = 40
        Me.Label_jet_ct.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_jet_cc
        '
        Me.Label_jet_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_jet_cc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_jet_cc.Location = New System.Drawing.Point(144, 38)
        Me.Label_jet_cc.Name = "Label_jet_cc"
        Me.Label_jet_cc.Size = New System.Drawing.Size(40, 21)
        Me.Label_jet_cc.TabIndex = 39
        Me.Label_jet_cc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_bonus_soc
        '
        Me.Label_bonus_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_bonus_soc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_bonus_soc.Location = New System.Drawing.Point(328, 214)
        Me.Label_bonus_soc.Name = "Label_bonus_soc"
        Me.Label_bonus_soc.Size = New System.Drawing.Size(40, 21)
        Me.Label_bonus_soc.TabIndex = 38
        Me.Label_bonus_soc.Text = "(0)"
        Me.Label_bonus_soc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_bonus_fm
        '
        Me.Label_bonus_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_bonus_fm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_bonus_fm.Location = New System.Drawing.Point(328, 192)
        Me.Label_bonus_fm.Name = "Label_bonus_fm"
        Me.Label_bonus_fm.Size = New System.Drawing.Size(40, 21)
        Me.Label_bonus_fm.TabIndex = 37
        Me.Label_bonus_fm.Text = "(0)"
        Me.Label_bonus_fm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_bonus_per
        '
        Me.Label_bonus_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_bonus_per.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_bonus_per.Location = New System.Drawing.Point(328, 170)
        Me.Label_bonus_per.Name = "Label_bonus_per"
        Me.Label_bonus_per.Size = New System.Drawing.Size(40, 21)
        Me.Label_bonus_per.TabIndex = 36
        Me.Label_bonus_per.Text = "(0)"
        Me.Label_bonus_per.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_bonus_int
        '
        Me.Label_bonus_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_bonus_int.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_bonus_int.Location = New System.Drawing.Point(328, 148)
        Me.Label_bonus_int.Name = "Label_bonus_int"
        Me.Label_bonus_int.Size = New System.Drawing.Size(40, 21)
        Me.Label_bonus_int.TabIndex = 35
        Me.Label_bonus_int.Text = "(0)"
        Me.Label_bonus_int.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_bonus_ag
        '
        Me.Label_bonus_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_bonus_ag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_bonus_ag.Location = New System.Drawing.Point(328, 126)
        Me.Label_bonus_ag.Name = "Label_bonus_ag"
        Me.Label_bonus_ag.Size = New System.Drawing.Size(40, 21)
        Me.Label_bonus_ag.TabIndex = 34
        Me.Label_bonus_ag.Text = "(0)"
        Me.Label_bonus_ag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_bonus_e
        '
        Me.Label_bonus_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_bonus_e.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_bonus_e.Location = New System.Drawing.Point(328, 104)
        Me.Label_bonus_e.Name = "Label_bonus_e"
        Me.Label_bonus_e.Size = New System.Drawing.Size(40, 21)
        Me.Label_bonus_e.TabIndex = 33
        Me.Label_bonus_e.Text = "(0)"
        Me.Label_bonus_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_bonus_f
        '
        Me.Label_bonus_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_bonus_f.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_bonus_f.Location = New System.Drawing.Point(328, 82)
        Me.Label_bonus_f.Name = "Label_bonus_f"
        Me.Label_bonus_f.Size = New System.Drawing.Size(40, 21)
        Me.Label_bonus_f.TabIndex = 32
        Me.Label_bonus_f.Text = "(0)"
        Me.Label_bonus_f.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_bonus_ct
        '
        Me.Label_bonus_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_bonus_ct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_bonus_ct.Location = New System.Drawing.Point(328, 60)
        Me.Label_bonus_ct.Name = "Label_bonus_ct"
        Me.Label_bonus_ct.Size = New System.Drawing.Size(40, 21)
        Me.Label_bonus_ct.TabIndex = 31
        Me.Label_bonus_ct.Text = "(0)"
        Me.Label_bonus_ct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_bonus_cc
        '
        Me.Label_bonus_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_bonus_cc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_bonus_cc.Location = New System.Drawing.Point(328, 38)
        Me.Label_bonus_cc.Name = "Label_bonus_cc"
        Me.Label_bonus_cc.Size = New System.Drawing.Size(40, 21)
        Me.Label_bonus_cc.TabIndex = 30
        Me.Label_bonus_cc.Text = "(0)"
        Me.Label_bonus_cc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bouton_jet_bl
        '
        Me.bouton_jet_bl.Location = New System.Drawing.Point(373, 236)
        Me.bouton_jet_bl.Name = "bouton_jet_bl"
        Me.bouton_jet_bl.Size = New System.Drawing.Size(42, 21)
        Me.bouton_jet_bl.TabIndex = 29
        Me.bouton_jet_bl.Tag = "bl"
        Me.bouton_jet_bl.Text = "Jet"
        Me.bouton_jet_bl.UseVisualStyleBackColor = True
        '
        'bouton_jet_soc
        '
        Me.bouton_jet_soc.Location = New System.Drawing.Point(373, 214)
        Me.bouton_jet_soc.Name = "bouton_jet_soc"
        Me.bouton_jet_soc.Size = New System.Drawing.Size(42, 21)
        Me.bouton_jet_soc.TabIndex = 28
        Me.bouton_jet_soc.Tag = "soc"
        Me.bouton_jet_soc.Text = "Jet"
        Me.bouton_jet_soc.UseVisualStyleBackColor = True
        '
        'bouton_jet_fm
        '
        Me.bouton_jet_fm.Location = New System.Drawing.Point(373, 192)
        Me.bouton_jet_fm.Name = "bouton_jet_fm"
        Me.bouton_jet_fm.Size = New System.Drawing.Size(42, 21)
        Me.bouton_jet_fm.TabIndex = 27
        Me.bouton_jet_fm.Tag = "fm"
        Me.bouton_jet_fm.Text = "Jet"
        Me.bouton_jet_fm.UseVisualStyleBackColor = True
        '
        'bouton_jet_per
        '
        Me.bouton_jet_per.Location = New System.Drawing.Point(373, 170)
        Me.bouton_jet_per.Name = "bouton_jet_per"
        Me.bouton_jet_per.Size = New System.Drawing.Size(42, 21)
        Me.bouton_jet_per.TabIndex = 26
        Me.bouton_jet_per.Tag = "per"
        Me.bouton_jet_per.Text = "Jet"
        Me.bouton_jet_per.UseVisualStyleBackColor = True
        '
        'bouton_jet_int
        '
        Me.bouton_jet_int.Location = New System.Drawing.Point(373, 148)
        Me.bouton_jet_int.Name = "bouton_jet_int"
        Me.bouton_jet_int.Size = New System.Drawing.Size(42, 21)
        Me.bouton_jet_int.TabIndex = 25
        Me.bouton_jet_int.Tag = "int"
        Me.bouton_jet_int.Text = "Jet"
        Me.bouton_jet_int.UseVisualStyleBackColor = True
        '
        'bouton_jet_ag
        '
        Me.bouton_jet_ag.Location = New System.Drawing.Point(373, 126)
        Me.bouton_jet_ag.Name = "bouton_jet_ag"
        Me.bouton_jet_ag.Size = New System.Drawing.Size(42, 21)
        Me.bouton_jet_ag.TabIndex = 24
        Me.bouton_jet_ag.Tag = "ag"
        Me.bouton_jet_ag.Text = "Jet"
        Me.bouton_jet_ag.UseVisualStyleBackColor = True
        '
        'bouton_jet_e
        '
        Me.bouton_jet_e.Location = New System.Drawing.Point(373, 104)
        Me.bouton_jet_e.Name = "bouton_jet_e"
        Me.bouton_jet_e.Size = New System.Drawing.Size(42, 21)
        Me.bouton_jet_e.TabIndex = 23
        Me.bouton_jet_e.Tag = "e"
        Me.bouton_jet_e.Text = "Jet"
        Me.bouton_jet_e.UseVisualStyleBackColor = True
        '
        'bouton_jet_f
        '
        Me.bouton_jet_f.Location = New System.Drawing.Point(373, 82)
        Me.bouton_jet_f.Name = "bouton_jet_f"
        Me.bouton_jet_f.Size = New System.Drawing.Size(42, 21)
        Me.bouton_jet_f.TabIndex = 22
        Me.bouton_jet_f.Tag = "f"
        Me.bouton_jet_f.Text = "Jet"
        Me.bouton_jet_f.UseVisualStyleBackColor = True
        '
        'bouton_jet_ct
        '
        Me.bouton_jet_ct.Location = New System.Drawing.Point(373, 60)
        Me.bouton_jet_ct.Name = "bouton_jet_ct"
        Me.bouton_jet_ct.Size = New System.Drawing.Size(42, 21)
        Me.bouton_jet_ct.TabIndex = 21
        Me.bouton_jet_ct.Tag = "ct"
        Me.bouton_jet_ct.Text = "Jet"
        Me.bouton_jet_ct.UseVisualStyleBackColor = True
        '
        'bouton_jet_cc
        '
        Me.bouton_jet_cc.Location = New System.Drawing.Point(373, 38)
        Me.bouton_jet_cc.Name = "bouton_jet_cc"
        Me.bouton_jet_cc.Size = New System.Drawing.Size(42, 21)
        Me.bouton_jet_cc.TabIndex = 20
        Me.bouton_jet_cc.Tag = "cc"
        Me.bouton_jet_cc.Text = "Jet"
        Me.bouton_jet_cc.UseVisualStyleBackColor = True
        '
        'Label_puissance_bl
        '
        Me.Label_puissance_bl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_puissance_bl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_puissance_bl.Location = New System.Drawing.Point(190, 236)
        Me.Label_puissance_bl.Name = "Label_puissance_bl"
        Me.Label_puissance_bl.Size = New System.Drawing.Size(40, 21)
        Me.Label_puissance_bl.TabIndex = 19
        Me.Label_puissance_bl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_puissance_soc
        '
        Me.Label_puissance_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_puissance_soc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_puissance_soc.Location = New System.Drawing.Point(190, 214)
        Me.Label_puissance_soc.Name = "Label_puissance_soc"
        Me.Label_puissance_soc.Size = New System.Drawing.Size(40, 21)
        Me.Label_puissance_soc.TabIndex = 18
        Me.Label_puissance_soc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_puissance_fm
        '
        Me.Label_puissance_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_puissance_fm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_puissance_fm.Location = New System.Drawing.Point(190, 192)
        Me.Label_puissance_fm.Name = "Label_puissance_fm"
        Me.Label_puissance_fm.Size = New System.Drawing.Size(40, 21)
        Me.Label_puissance_fm.TabIndex = 17
        Me.Label_puissance_fm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_puissance_per
        '
        Me.Label_puissance_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_puissance_per.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_puissance_per.Location = New System.Drawing.Point(190, 170)
        Me.Label_puissance_per.Name = "Label_puissance_per"
        Me.Label_puissance_per.Size = New System.Drawing.Size(40, 21)
        Me.Label_puissance_per.TabIndex = 16
        Me.Label_puissance_per.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_puissance_int
        '
        Me.Label_puissance_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_puissance_int.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_puissance_int.Location = New System.Drawing.Point(190, 148)
        Me.Label_puissance_int.Name = "Label_puissance_int"
        Me.Label_puissance_int.Size = New System.Drawing.Size(40, 22)
        Me.Label_puissance_int.TabIndex = 15
        Me.Label_puissance_int.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_puissance_ag
        '
        Me.Label_puissance_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_puissance_ag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_puissance_ag.Location = New System.Drawing.Point(190, 126)
        Me.Label_puissance_ag.Name = "Label_puissance_ag"
        Me.Label_puissance_ag.Size = New System.Drawing.Size(40, 21)
        Me.Label_puissance_ag.TabIndex = 14
        Me.Label_puissance_ag.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_puissance_e
        '
        Me.Label_puissance_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_puissance_e.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_puissance_e.Location = New System.Drawing.Point(190, 104)
        Me.Label_puissance_e.Name = "Label_puissance_e"
        Me.Label_puissance_e.Size = New System.Drawing.Size(40, 21)
        Me.Label_puissance_e.TabIndex = 13
        Me.Label_puissance_e.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_puissance_f
        '
        Me.Label_puissance_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_puissance_f.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_puissance_f.Location = New System.Drawing.Point(190, 82)
        Me.Label_puissance_f.Name = "Label_puissance_f"
        Me.Label_puissance_f.Size = New System.Drawing.Size(40, 21)
        Me.Label_puissance_f.TabIndex = 12
        Me.Label_puissance_f.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_puissance_ct
        '
        Me.Label_puissance_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_puissance_ct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_puissance_ct.Location = New System.Drawing.Point(190, 60)
        Me.Label_puissance_ct.Name = "Label_puissance_ct"
        Me.Label_puissance_ct.Size = New System.Drawing.Size(40, 21)
        Me.Label_puissance_ct.TabIndex = 11
        Me.Label_puissance_ct.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_puissance_cc
        '
        Me.Label_puissance_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_puissance_cc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_puissance_cc.Location = New System.Drawing.Point(190, 38)
        Me.Label_puissance_cc.Name = "Label_puissance_cc"
        Me.Label_puissance_cc.Size = New System.Drawing.Size(40, 21)
        Me.Label_puissance_cc.TabIndex = 10
        Me.Label_puissance_cc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(7, 236)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(131, 21)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Blessures :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 214)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(131, 21)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Sociabilité :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(7, 192)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(131, 21)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Force Mentale :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 170)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(131, 21)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Perception :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 148)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(131, 21)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Intelligence :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(131, 21)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Agilité :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(131, 21)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Endurance :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(131, 21)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Force :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(131, 21)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Capacité de Tir :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Capacité de Combat :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox_compétences
        '
        Me.GroupBox_compétences.Controls.Add(Me.ListBox_compétences)
        Me.GroupBox_compétences.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox_compétences.Name = "GroupBox_compétences"
        Me.GroupBox_compétences.Size = New System.Drawing.Size(393, 179)
        Me.GroupBox_compétences.TabIndex = 18
        Me.GroupBox_compétences.TabStop = False
        Me.GroupBox_compétences.Text = "Compétences"
        '
        'ListBox_compétences
        '
        Me.ListBox_compétences.FormattingEnabled = True
        Me.ListBox_compétences.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_compétences.Name = "ListBox_compétences"
        Me.ListBox_compétences.Size = New System.Drawing.Size(381, 147)
        Me.ListBox_compétences.Sorted = True
        Me.ListBox_compétences.TabIndex = 0
        '
        'GroupBox_talents
        '
        Me.GroupBox_talents.Controls.Add(Me.ListBox_talents)
        Me.GroupBox_talents.Location = New System.Drawing.Point(429, 3)
        Me.GroupBox_talents.Name = "GroupBox_talents"
        Me.GroupBox_talents.Size = New System.Drawing.Size(393, 179)
        Me.GroupBox_talents.TabIndex = 19
        Me.GroupBox_talents.TabStop = False
        Me.GroupBox_talents.Text = "Talents"
        '
        'ListBox_talents
        '
        Me.ListBox_talents.FormattingEnabled = True
        Me.ListBox_talents.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_talents.Name = "ListBox_talents"
        Me.ListBox_talents.Size = New System.Drawing.Size(381, 147)
        Me.ListBox_talents.Sorted = True
        Me.ListBox_talents.TabIndex = 0
        '
        'GroupBox_traits
        '
        Me.GroupBox_traits.Controls.Add(Me.ListBox_traits)
        Me.GroupBox_traits.Location = New System.Drawing.Point(3, 188)
        Me.GroupBox_traits.Name = "GroupBox_traits"
        Me.GroupBox_traits.Size = New System.Drawing.Size(393, 228)
        Me.GroupBox_traits.TabIndex = 20
        Me.GroupBox_traits.TabStop = False
        Me.GroupBox_traits.Text = "Traits"
        '
        'ListBox_traits
        '
        Me.ListBox_traits.FormattingEnabled = True
        Me.ListBox_traits.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_traits.Name = "ListBox_traits"
        Me.ListBox_traits.Size = New System.Drawing.Size(381, 199)
        Me.ListBox_traits.Sorted = True
        Me.ListBox_traits.TabIndex = 0
        '
        'GroupBox_manifestations
        '
        Me.GroupBox_manifestations.Controls.Add(Me.bouton_valide_manifestations)
        Me.GroupBox_manifestations.Controls.Add(Me.GroupBox3)
        Me.GroupBox_manifestations.Controls.Add(Me.GroupBox2)
        Me.GroupBox_manifestations.Controls.Add(Me.ListBox_manifestations)
        Me.GroupBox_manifestations.Enabled = False
        Me.GroupBox_manifestations.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox_manifestations.Name = "GroupBox_manifestations"
        Me.GroupBox_manifestations.Size = New System.Drawing.Size(596, 132)
        Me.GroupBox_manifestations.TabIndex = 19
        Me.GroupBox_manifestations.TabStop = False
        Me.GroupBox_manifestations.Text = "Etape 5 : Manifestations"
        '
        'bouton_valide_manifestations
        '
        Me.bouton_valide_manifestations.Location = New System.Drawing.Point(271, 91)
        Me.bouton_valide_manifestations.Name = "bouton_valide_manifestations"
        Me.bouton_valide_manifestations.Size = New System.Drawing.Size(220, 23)
        Me.bouton_valide_manifestations.TabIndex = 3
        Me.bouton_valide_manifestations.Text = "Valider l'étape"
        Me.ToolTip1.SetToolTip(Me.bouton_valide_manifestations, "Passe à l'étape suivante")
        Me.bouton_valide_manifestations.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.bouton_suppr_manifestation_majeure)
        Me.GroupBox3.Controls.Add(Me.bouton_ajout_manifestation_majeure)
        Me.GroupBox3.Controls.Add(Me.Label_manifestations_majeures)
        Me.GroupBox3.Location = New System.Drawing.Point(384, 19)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(107, 51)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Majeures"
        '
        'bouton_suppr_manifestation_majeure
        '
        Me.bouton_suppr_manifestation_majeure.Location = New System.Drawing.Point(68, 19)
        Me.bouton_suppr_manifestation_majeure.Name = "bouton_suppr_manifestation_majeure"
        Me.bouton_suppr_manifestation_majeure.Size = New System.Drawing.Size(36, 23)
        Me.bouton_suppr_manifestation_majeure.TabIndex = 6
        Me.bouton_suppr_manifestation_majeure.Text = "-"
        Me.ToolTip1.SetToolTip(Me.bouton_suppr_manifestation_majeure, "Supprimer une manifestation majeure")
        Me.bouton_suppr_manifestation_majeure.UseVisualStyleBackColor = True
        '
        'bouton_ajout_manifestation_majeure
        '
        Me.bouton_ajout_manifestation_majeure.Location = New System.Drawing.Point(26, 19)
        Me.bouton_ajout_manifestation_majeure.Name = "bouton_ajout_manifestation_majeure"
        Me.bouton_ajout_manifestation_majeure.Size = New System.Drawing.Size(36, 23)
        Me.bouton_ajout_manifestation_majeure.TabIndex = 5
        Me.bouton_ajout_manifestation_majeure.Text = "+"
        Me.ToolTip1.SetToolTip(Me.bouton_ajout_manifestation_majeure, "Ajouter une manifestation majeure")
        Me.bouton_ajout_manifestation_majeure.UseVisualStyleBackColor = True
        '
        'Label_manifestations_majeures
        '
        Me.Label_manifestations_majeures.AutoSize = True
        Me.Label_manifestations_majeures.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_manifestations_majeures.Location = New System.Drawing.Point(6, 24)
        Me.Label_manifestations_majeures.Name = "Label_manifestations_majeures"
        Me.Label_manifestations_majeures.Size = New System.Drawing.Size(14, 13)
        Me.Label_manifestations_majeures.TabIndex = 1
        Me.Label_manifestations_majeures.Text = "0"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.bouton_suppr_manifestation_mineure)
        Me.GroupBox2.Controls.Add(Me.Label_manifestations_mineures)
        Me.GroupBox2.Controls.Add(Me.bouton_ajout_manifestation_mineure)
        Me.GroupBox2.Location = New System.Drawing.Point(271, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(107, 51)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Mineures"
        '
        'bouton_suppr_manifestation_mineure
        '
        Me.bouton_suppr_manifestation_mineure.Location = New System.Drawing.Point(68, 19)
        Me.bouton_suppr_manifestation_mineure.Name = "bouton_suppr_manifestation_mineure"
        Me.bouton_suppr_manifestation_mineure.Size = New System.Drawing.Size(36, 23)
        Me.bouton_suppr_manifestation_mineure.TabIndex = 4
        Me.bouton_suppr_manifestation_mineure.Text = "-"
        Me.ToolTip1.SetToolTip(Me.bouton_suppr_manifestation_mineure, "Supprimer une manifestation mineure")
        Me.bouton_suppr_manifestation_mineure.UseVisualStyleBackColor = True
        '
        'Label_manifestations_mineures
        '
        Me.Label_manifestations_mineures.AutoSize = True
        Me.Label_manifestations_mineures.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_manifestations_mineures.Location = New System.Drawing.Point(6, 24)
        Me.Label_manifestations_mineures.Name = "Label_manifestations_mineures"
        Me.Label_manifestations_mineures.Size = New System.Drawing.Size(14, 13)
        Me.Label_manifestations_mineures.TabIndex = 0
        Me.Label_manifestations_mineures.Text = "1"
        '
        'bouton_ajout_manifestation_mineure
        '
        Me.bouton_ajout_manifestation_mineure.Location = New System.Drawing.Point(26, 19)
        Me.bouton_ajout_manifestation_mineure.Name = "bouton_ajout_manifestation_mineure"
        Me.bouton_ajout_manifestation_mineure.Size = New System.Drawing.Size(36, 23)
        Me.bouton_ajout_manifestation_mineure.TabIndex = 3
        Me.bouton_ajout_manifestation_mineure.Text = "+"
        Me.ToolTip1.SetToolTip(Me.bouton_ajout_manifestation_mineure, "Ajouter une manifestation mineure")
        Me.bouton_ajout_manifestation_mineure.UseVisualStyleBackColor = True
        '
        'ListBox_manifestations
        '
        Me.ListBox_manifestations.FormattingEnabled = True
        Me.ListBox_manifestations.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_manifestations.Name = "ListBox_manifestations"
        Me.ListBox_manifestations.Size = New System.Drawing.Size(259, 95)
        Me.ListBox_manifestations.Sorted = True
        Me.ListBox_manifestations.TabIndex = 0
        '
        'GroupBox_dons_dieux
        '
        Me.GroupBox_dons_dieux.Controls.Add(Me.bouton_valide_dons)
        Me.GroupBox_dons_dieux.Controls.Add(Me.GroupBox_dons_autres)
        Me.GroupBox_dons_dieux.Controls.Add(Me.GroupBox4)
        Me.GroupBox_dons_dieux.Controls.Add(Me.ListBox_dons_dieux)
        Me.GroupBox_dons_dieux.Enabled = False
        Me.GroupBox_dons_dieux.Location = New System.Drawing.Point(6, 148)
        Me.GroupBox_dons_dieux.Name = "GroupBox_dons_dieux"
        Me.GroupBox_dons_dieux.Size = New System.Drawing.Size(596, 179)
        Me.GroupBox_dons_dieux.TabIndex = 21
        Me.GroupBox_dons_dieux.TabStop = False
        Me.GroupBox_dons_dieux.Text = "Etape 6 : Dons des Dieux"
        '
        'bouton_valide_dons
        '
        Me.bouton_valide_dons.Location = New System.Drawing.Point(414, 138)
        Me.bouton_valide_dons.Name = "bouton_valide_dons"
        Me.bouton_valide_dons.Size = New System.Drawing.Size(176, 23)
        Me.bouton_valide_dons.TabIndex = 4
        Me.bouton_valide_dons.Text = "Valider l'étape"
        Me.ToolTip1.SetToolTip(Me.bouton_valide_dons, "Passe à l'étape suivante")
        Me.bouton_valide_dons.UseVisualStyleBackColor = True
        '
        'GroupBox_dons_autres
        '
        Me.GroupBox_dons_autres.Controls.Add(Me.bouton_suppr_don_autre)
        Me.GroupBox_dons_autres.Controls.Add(Me.bouton_ajout_don_autre)
        Me.GroupBox_dons_autres.Controls.Add(Me.Label_dons_autres)
        Me.GroupBox_dons_autres.Location = New System.Drawing.Point(414, 76)
        Me.GroupBox_dons_autres.Name = "GroupBox_dons_autres"
        Me.GroupBox_dons_autres.Size = New System.Drawing.Size(176, 56)
        Me.GroupBox_dons_autres.TabIndex = 3
        Me.GroupBox_dons_autres.TabStop = False
        Me.GroupBox_dons_autres.Text = "Dons Autres restant"
        '
        'bouton_suppr_don_autre
        '
        Me.bouton_suppr_don_autre.Location = New System.Drawing.Point(128, 19)
        Me.bouton_suppr_don_autre.Name = "bouton_suppr_don_autre"
        Me.bouton_suppr_don_autre.Size = New System.Drawing.Size(36, 23)
        Me.bouton_suppr_don_autre.TabIndex = 6
        Me.bouton_suppr_don_autre.Text = "-"
        Me.ToolTip1.SetToolTip(Me.bouton_suppr_don_autre, "Supprimer une manifestation majeure")
        Me.bouton_suppr_don_autre.UseVisualStyleBackColor = True
        '
        'bouton_ajout_don_autre
        '
        Me.bouton_ajout_don_autre.Location = New System.Drawing.Point(86, 19)
        Me.bouton_ajout_don_autre.Name = "bouton_ajout_don_autre"
        Me.bouton_ajout_don_autre.Size = New System.Drawing.Size(36, 23)
        Me.bouton_ajout_don_autre.TabIndex = 5
        Me.bouton_ajout_don_autre.Text = "+"
        Me.ToolTip1.SetToolTip(Me.bouton_ajout_don_autre, "Ajouter une manifestation majeure")
        Me.bouton_ajout_don_autre.UseVisualStyleBackColor = True
        '
        'Label_dons_autres
        '
        Me.Label_dons_autres.AutoSize = True
        Me.Label_dons_autres.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_dons_autres.Location = New System.Drawing.Point(6, 24)
        Me.Label_dons_autres.Name = "Label_dons_autres"
        Me.Label_dons_autres.Size = New System.Drawing.Size(14, 13)
        Me.Label_dons_autres.TabIndex = 1
        Me.Label_dons_autres.Text = "0"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.bouton_suppr_don_mineur)
        Me.GroupBox4.Controls.Add(Me.Label_dons_mineurs)
        Me.GroupBox4.Controls.Add(Me.bouton_ajout_don_mineur)
        Me.GroupBox4.Location = New System.Drawing.Point(414, 19)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(176, 51)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Dons Mineurs restant"
        '
        'bouton_suppr_don_mineur
        '
        Me.bouton_suppr_don_mineur.Location = New System.Drawing.Point(127, 19)
        Me.bouton_suppr_don_mineur.Name = "bouton_suppr_don_mineur"
        Me.bouton_suppr_don_mineur.Size = New System.Drawing.Size(36, 23)
        Me.bouton_suppr_don_mineur.TabIndex = 4
        Me.bouton_suppr_don_mineur.Text = "-"
        Me.ToolTip1.SetToolTip(Me.bouton_suppr_don_mineur, "Supprimer une manifestation mineure")
        Me.bouton_suppr_don_mineur.UseVisualStyleBackColor = True
        '
        'Label_dons_mineurs
        '
        Me.Label_dons_mineurs.AutoSize = True
        Me.Label_dons_mineurs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_dons_mineurs.Location = New System.Drawing.Point(6, 24)
        Me.Label_dons_mineurs.Name = "Label_dons_mineurs"
        Me.Label_dons_mineurs.Size = New System.Drawing.Size(14, 13)
        Me.Label_dons_mineurs.TabIndex = 0
        Me.Label_dons_mineurs.Text = "1"
        '
        'bouton_ajout_don_mineur
        '
        Me.bouton_ajout_don_mineur.Location = New System.Drawing.Point(85, 19)
        Me.bouton_ajout_don_mineur.Name = "bouton_ajout_don_mineur"
        Me.bouton_ajout_don_mineur.Size = New System.Drawing.Size(36, 23)
        Me.bouton_ajout_don_mineur.TabIndex = 3
        Me.bouton_ajout_don_mineur.Text = "+"
        Me.ToolTip1.SetToolTip(Me.bouton_ajout_don_mineur, "Ajouter une manifestation mineure")
        Me.bouton_ajout_don_mineur.UseVisualStyleBackColor = True
        '
        'ListBox_dons_dieux
        '
        Me.ListBox_dons_dieux.FormattingEnabled = True
        Me.ListBox_dons_dieux.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_dons_dieux.Name = "ListBox_dons_dieux"
        Me.ListBox_dons_dieux.Size = New System.Drawing.Size(398, 147)
        Me.ListBox_dons_dieux.TabIndex = 0
        '
        'GroupBox_faiblesse
        '
        Me.GroupBox_faiblesse.Controls.Add(Me.bouton_faiblesse)
        Me.GroupBox_faiblesse.Controls.Add(Me.Label_faiblesse)
        Me.GroupBox_faiblesse.Enabled = False
        Me.GroupBox_faiblesse.Location = New System.Drawing.Point(6, 342)
        Me.GroupBox_faiblesse.Name = "GroupBox_faiblesse"
        Me.GroupBox_faiblesse.Size = New System.Drawing.Size(522, 54)
        Me.GroupBox_faiblesse.TabIndex = 22
        Me.GroupBox_faiblesse.TabStop = False
        Me.GroupBox_faiblesse.Text = "Etape 7 : Faiblesse (Optionnel)"
        '
        'bouton_faiblesse
        '
        Me.bouton_faiblesse.Location = New System.Drawing.Point(178, 17)
        Me.bouton_faiblesse.Name = "bouton_faiblesse"
        Me.bouton_faiblesse.Size = New System.Drawing.Size(118, 22)
        Me.bouton_faiblesse.TabIndex = 1
        Me.bouton_faiblesse.Text = "Définir une faiblesse"
        Me.bouton_faiblesse.UseVisualStyleBackColor = True
        '
        'Label_faiblesse
        '
        Me.Label_faiblesse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_faiblesse.Location = New System.Drawing.Point(6, 17)
        Me.Label_faiblesse.Name = "Label_faiblesse"
        Me.Label_faiblesse.Size = New System.Drawing.Size(166, 22)
        Me.Label_faiblesse.TabIndex = 0
        Me.Label_faiblesse.Text = "Aucune faiblesse selectionnée"
        Me.Label_faiblesse.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox_description
        '
        Me.GroupBox_description.Controls.Add(Me.TextBox_description)
        Me.GroupBox_description.Enabled = False
        Me.GroupBox_description.Location = New System.Drawing.Point(369, 6)
        Me.GroupBox_description.Name = "GroupBox_description"
        Me.GroupBox_description.Size = New System.Drawing.Size(593, 79)
        Me.GroupBox_description.TabIndex = 23
        Me.GroupBox_description.TabStop = False
        Me.GroupBox_description.Text = "Description (apparence)"
        '
        'TextBox_description
        '
        Me.TextBox_description.Location = New System.Drawing.Point(6, 18)
        Me.TextBox_description.Multiline = True
        Me.TextBox_description.Name = "TextBox_description"
        Me.TextBox_description.Size = New System.Drawing.Size(581, 55)
        Me.TextBox_description.TabIndex = 0
        '
        'bouton_annuler_étape
        '
        Me.bouton_annuler_étape.Enabled = False
        Me.bouton_annuler_étape.Image = My.Resources.Resources.defaire
        Me.bouton_annuler_étape.Location = New System.Drawing.Point(127, 48)
        Me.bouton_annuler_étape.Name = "bouton_annuler_étape"
        Me.bouton_annuler_étape.Size = New System.Drawing.Size(30, 30)
        Me.bouton_annuler_étape.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.bouton_annuler_étape, "Annuler l'étape")
        Me.bouton_annuler_étape.UseVisualStyleBackColor = True
        '
        'bouton_générer_pdf
        '
        Me.bouton_générer_pdf.Enabled = False
        Me.bouton_générer_pdf.Image = CType(resources.GetObject("bouton_générer_pdf.Image"), System.Drawing.Image)
        Me.bouton_générer_pdf.Location = New System.Drawing.Point(179, 10)
        Me.bouton_générer_pdf.Name = "bouton_générer_pdf"
        Me.bouton_générer_pdf.Size = New System.Drawing.Size(32, 32)
        Me.bouton_générer_pdf.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.bouton_générer_pdf, "Générer le pdf")
        Me.bouton_générer_pdf.UseVisualStyleBackColor = True
        '
        'bouton_suppr_pouvoir_majeur
        '
        Me.bouton_suppr_pouvoir_majeur.Location = New System.Drawing.Point(128, 19)
        Me.bouton_suppr_pouvoir_majeur.Name = "bouton_suppr_pouvoir_majeur"
        Me.bouton_suppr_pouvoir_majeur.Size = New System.Drawing.Size(36, 23)
        Me.bouton_suppr_pouvoir_majeur.TabIndex = 6
        Me.bouton_suppr_pouvoir_majeur.Text = "-"
        Me.ToolTip1.SetToolTip(Me.bouton_suppr_pouvoir_majeur, "Supprimer un pouvoir majeur")
        Me.bouton_suppr_pouvoir_majeur.UseVisualStyleBackColor = True
        '
        'bouton_ajout_pouvoir_majeur
        '
        Me.bouton_ajout_pouvoir_majeur.Location = New System.Drawing.Point(86, 19)
        Me.bouton_ajout_pouvoir_majeur.Name = "bouton_ajout_pouvoir_majeur"
        Me.bouton_ajout_pouvoir_majeur.Size = New System.Drawing.Size(36, 23)
        Me.bouton_ajout_pouvoir_majeur.TabIndex = 5
        Me.bouton_ajout_pouvoir_majeur.Text = "+"
        Me.ToolTip1.SetToolTip(Me.bouton_ajout_pouvoir_majeur, "Ajouter un pouvoir majeur")
        Me.bouton_ajout_pouvoir_majeur.UseVisualStyleBackColor = True
        '
        'bouton_suppr_pouvoir_mineur
        '
        Me.bouton_suppr_pouvoir_mineur.Location = New System.Drawing.Point(127, 19)
        Me.bouton_suppr_pouvoir_mineur.Name = "bouton_suppr_pouvoir_mineur"
        Me.bouton_suppr_pouvoir_mineur.Size = New System.Drawing.Size(36, 23)
        Me.bouton_suppr_pouvoir_mineur.TabIndex = 4
        Me.bouton_suppr_pouvoir_mineur.Text = "-"
        Me.ToolTip1.SetToolTip(Me.bouton_suppr_pouvoir_mineur, "Supprimer un pouvoir mineur")
        Me.bouton_suppr_pouvoir_mineur.UseVisualStyleBackColor = True
        '
        'bouton_ajout_pouvoir_mineur
        '
        Me.bouton_ajout_pouvoir_mineur.Location = New System.Drawing.Point(85, 19)
        Me.bouton_ajout_pouvoir_mineur.Name = "bouton_ajout_pouvoir_mineur"
        Me.bouton_ajout_pouvoir_mineur.Size = New System.Drawing.Size(36, 23)
        Me.bouton_ajout_pouvoir_mineur.TabIndex = 3
        Me.bouton_ajout_pouvoir_mineur.Text = "+"
        Me.ToolTip1.SetToolTip(Me.bouton_ajout_pouvoir_mineur, "Ajouter un pouvoir mineur")
        Me.bouton_ajout_pouvoir_mineur.UseVisualStyleBackColor = True
        '
        'bouton_suppr_discipline
        '
        Me.bouton_suppr_discipline.Location = New System.Drawing.Point(94, 19)
        Me.bouton_suppr_discipline.Name = "bouton_suppr_discipline"
        Me.bouton_suppr_discipline.Size = New System.Drawing.Size(36, 23)
        Me.bouton_suppr_discipline.TabIndex = 8
        Me.bouton_suppr_discipline.Text = "-"
        Me.ToolTip1.SetToolTip(Me.bouton_suppr_discipline, "Supprimer un pouvoir majeur")
        Me.bouton_suppr_discipline.UseVisualStyleBackColor = True
        '
        'bouton_ajout_discipline
        '
        Me.bouton_ajout_discipline.Location = New System.Drawing.Point(52, 19)
        Me.bouton_ajout_discipline.Name = "bouton_ajout_discipline"
        Me.bouton_ajout_discipline.Size = New System.Drawing.Size(36, 23)
        Me.bouton_ajout_discipline.TabIndex = 7
        Me.bouton_ajout_discipline.Text = "+"
        Me.ToolTip1.SetToolTip(Me.bouton_ajout_discipline, "Ajouter un pouvoir majeur")
        Me.bouton_ajout_discipline.UseVisualStyleBackColor = True
        '
        'Label_étape
        '
        Me.Label_étape.AutoSize = True
        Me.Label_étape.Location = New System.Drawing.Point(182, 57)
        Me.Label_étape.Name = "Label_étape"
        Me.Label_étape.Size = New System.Drawing.Size(13, 13)
        Me.Label_étape.TabIndex = 27
        Me.Label_étape.Text = "0"
        Me.Label_étape.Visible = False
        '
        'GroupBox_armes
        '
        Me.GroupBox_armes.Controls.Add(Me.bouton_ajout_arme_distance)
        Me.GroupBox_armes.Controls.Add(Me.Bouton_supprimer_arme)
        Me.GroupBox_armes.Controls.Add(Me.bouton_ajout_arme_cac)
        Me.GroupBox_armes.Controls.Add(Me.ListBox_armes)
        Me.GroupBox_armes.Enabled = False
        Me.GroupBox_armes.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox_armes.Name = "GroupBox_armes"
        Me.GroupBox_armes.Size = New System.Drawing.Size(522, 123)
        Me.GroupBox_armes.TabIndex = 28
        Me.GroupBox_armes.TabStop = False
        Me.GroupBox_armes.Text = "Armes"
        '
        'bouton_ajout_arme_distance
        '
        Me.bouton_ajout_arme_distance.Location = New System.Drawing.Point(277, 48)
        Me.bouton_ajout_arme_distance.Name = "bouton_ajout_arme_distance"
        Me.bouton_ajout_arme_distance.Size = New System.Drawing.Size(192, 23)
        Me.bouton_ajout_arme_distance.TabIndex = 5
        Me.bouton_ajout_arme_distance.Tag = "distance"
        Me.bouton_ajout_arme_distance.Text = "Ajouter une arme à distance"
        Me.bouton_ajout_arme_distance.UseVisualStyleBackColor = True
        '
        'Bouton_supprimer_arme
        '
        Me.Bouton_supprimer_arme.Location = New System.Drawing.Point(277, 91)
        Me.Bouton_supprimer_arme.Name = "Bouton_supprimer_arme"
        Me.Bouton_supprimer_arme.Size = New System.Drawing.Size(122, 23)
        Me.Bouton_supprimer_arme.TabIndex = 4
        Me.Bouton_supprimer_arme.Text = "Supprimer une arme"
        Me.Bouton_supprimer_arme.UseVisualStyleBackColor = True
        '
        'bouton_ajout_arme_cac
        '
        Me.bouton_ajout_arme_cac.Location = New System.Drawing.Point(277, 19)
        Me.bouton_ajout_arme_cac.Name = "bouton_ajout_arme_cac"
        Me.bouton_ajout_arme_cac.Size = New System.Drawing.Size(192, 23)
        Me.bouton_ajout_arme_cac.TabIndex = 3
        Me.bouton_ajout_arme_cac.Tag = "corps à corps"
        Me.bouton_ajout_arme_cac.Text = "Ajouter une arme de corps à corps"
        Me.bouton_ajout_arme_cac.UseVisualStyleBackColor = True
        '
        'ListBox_armes
        '
        Me.ListBox_armes.FormattingEnabled = True
        Me.ListBox_armes.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_armes.Name = "ListBox_armes"
        Me.ListBox_armes.Size = New System.Drawing.Size(265, 95)
        Me.ListBox_armes.TabIndex = 0
        '
        'ListBox_notes
        '
        Me.ListBox_notes.FormattingEnabled = True
        Me.ListBox_notes.HorizontalScrollbar = True
        Me.ListBox_notes.Location = New System.Drawing.Point(6, 22)
        Me.ListBox_notes.Name = "ListBox_notes"
        Me.ListBox_notes.Size = New System.Drawing.Size(476, 264)
        Me.ListBox_notes.Sorted = True
        Me.ListBox_notes.TabIndex = 29
        '
        'Label_niveau_psy
        '
        Me.Label_niveau_psy.AutoSize = True
        Me.Label_niveau_psy.Location = New System.Drawing.Point(9, 16)
        Me.Label_niveau_psy.Name = "Label_niveau_psy"
        Me.Label_niveau_psy.Size = New System.Drawing.Size(13, 13)
        Me.Label_niveau_psy.TabIndex = 30
        Me.Label_niveau_psy.Text = "0"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(18, 87)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(976, 529)
        Me.TabControl1.TabIndex = 31
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox_type_démon)
        Me.TabPage1.Controls.Add(Me.GroupBox_caracs)
        Me.TabPage1.Controls.Add(Me.GroupBox_description)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(968, 503)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Nom et Caractéristiques"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ListBox_notes)
        Me.GroupBox1.Location = New System.Drawing.Point(468, 98)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(488, 297)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Notes"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox_manifestations)
        Me.TabPage2.Controls.Add(Me.GroupBox_dons_dieux)
        Me.TabPage2.Controls.Add(Me.GroupBox_faiblesse)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(968, 503)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Manifestations, Dons et Faiblesse"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox_pouvoirs_psychiques)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox_armes)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(968, 503)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Armes et Pouvoirs Psychiques"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox_pouvoirs_psychiques
        '
        Me.GroupBox_pouvoirs_psychiques.Controls.Add(Me.GroupBox_disciplines)
        Me.GroupBox_pouvoirs_psychiques.Controls.Add(Me.ListBox_disciplines)
        Me.GroupBox_pouvoirs_psychiques.Controls.Add(Me.GroupBox7)
        Me.GroupBox_pouvoirs_psychiques.Controls.Add(Me.GroupBox8)
        Me.GroupBox_pouvoirs_psychiques.Controls.Add(Me.ListBox_pouvoirs_psychiques)
        Me.GroupBox_pouvoirs_psychiques.Enabled = False
        Me.GroupBox_pouvoirs_psychiques.Location = New System.Drawing.Point(9, 183)
        Me.GroupBox_pouvoirs_psychiques.Name = "GroupBox_pouvoirs_psychiques"
        Me.GroupBox_pouvoirs_psychiques.Size = New System.Drawing.Size(956, 179)
        Me.GroupBox_pouvoirs_psychiques.TabIndex = 32
        Me.GroupBox_pouvoirs_psychiques.TabStop = False
        Me.GroupBox_pouvoirs_psychiques.Text = "Pouvoirs Psychiques"
        '
        'GroupBox_disciplines
        '
        Me.GroupBox_disciplines.Controls.Add(Me.bouton_suppr_discipline)
        Me.GroupBox_disciplines.Controls.Add(Me.bouton_ajout_discipline)
        Me.GroupBox_disciplines.Controls.Add(Me.Label_disciplines)
        Me.GroupBox_disciplines.Location = New System.Drawing.Point(776, 19)
        Me.GroupBox_disciplines.Name = "GroupBox_disciplines"
        Me.GroupBox_disciplines.Size = New System.Drawing.Size(180, 80)
        Me.GroupBox_disciplines.TabIndex = 6
        Me.GroupBox_disciplines.TabStop = False
        Me.GroupBox_disciplines.Text = "Disciplines"
        '
        'Label_disciplines
        '
        Me.Label_disciplines.AutoSize = True
        Me.Label_disciplines.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_disciplines.Location = New System.Drawing.Point(6, 19)
        Me.Label_disciplines.Name = "Label_disciplines"
        Me.Label_disciplines.Size = New System.Drawing.Size(14, 13)
        Me.Label_disciplines.TabIndex = 5
        Me.Label_disciplines.Text = "0"
        '
        'ListBox_disciplines
        '
        Me.ListBox_disciplines.FormattingEnabled = True
        Me.ListBox_disciplines.Location = New System.Drawing.Point(596, 19)
        Me.ListBox_disciplines.Name = "ListBox_disciplines"
        Me.ListBox_disciplines.Size = New System.Drawing.Size(174, 147)
        Me.ListBox_disciplines.TabIndex = 4
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.bouton_suppr_pouvoir_majeur)
        Me.GroupBox7.Controls.Add(Me.bouton_ajout_pouvoir_majeur)
        Me.GroupBox7.Controls.Add(Me.Label_pouvoirs_majeurs)
        Me.GroupBox7.Location = New System.Drawing.Point(414, 76)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(176, 56)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Pouvoirs Majeurs"
        Me.GroupBox7.Visible = False
        '
        'Label_pouvoirs_majeurs
        '
        Me.Label_pouvoirs_majeurs.AutoSize = True
        Me.Label_pouvoirs_majeurs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_pouvoirs_majeurs.Location = New System.Drawing.Point(6, 24)
        Me.Label_pouvoirs_majeurs.Name = "Label_pouvoirs_majeurs"
        Me.Label_pouvoirs_majeurs.Size = New System.Drawing.Size(14, 13)
        Me.Label_pouvoirs_majeurs.TabIndex = 1
        Me.Label_pouvoirs_majeurs.Text = "0"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.bouton_suppr_pouvoir_mineur)
        Me.GroupBox8.Controls.Add(Me.Label_pouvoirs_mineurs)
        Me.GroupBox8.Controls.Add(Me.bouton_ajout_pouvoir_mineur)
        Me.GroupBox8.Location = New System.Drawing.Point(414, 19)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(176, 51)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Pouvoirs mineurs"
        '
        'Label_pouvoirs_mineurs
        '
        Me.Label_pouvoirs_mineurs.AutoSize = True
        Me.Label_pouvoirs_mineurs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_pouvoirs_mineurs.Location = New System.Drawing.Point(6, 24)
        Me.Label_pouvoirs_mineurs.Name = "Label_pouvoirs_mineurs"
        Me.Label_pouvoirs_mineurs.Size = New System.Drawing.Size(14, 13)
        Me.Label_pouvoirs_mineurs.TabIndex = 0
        Me.Label_pouvoirs_mineurs.Text = "0"
        '
        'ListBox_pouvoirs_psychiques
        '
        Me.ListBox_pouvoirs_psychiques.FormattingEnabled = True
        Me.ListBox_pouvoirs_psychiques.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_pouvoirs_psychiques.Name = "ListBox_pouvoirs_psychiques"
        Me.ListBox_pouvoirs_psychiques.Size = New System.Drawing.Size(398, 147)
        Me.ListBox_pouvoirs_psychiques.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label_niveau_psy)
        Me.GroupBox5.Location = New System.Drawing.Point(9, 132)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(80, 45)
        Me.GroupBox5.TabIndex = 31
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Niveau Psy"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox_traits)
        Me.TabPage4.Controls.Add(Me.GroupBox_talents)
        Me.TabPage4.Controls.Add(Me.GroupBox_compétences)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(968, 503)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Compétences, Talents et Traits"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'outil_création_démon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(999, 682)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label_étape)
        Me.Controls.Add(Me.bouton_annuler_étape)
        Me.Controls.Add(Me.bouton_générer_pdf)
        Me.Controls.Add(Me.GroupBox_choix_démon)
        Me.Controls.Add(Me.bouton_nouveau_démon)
        Me.Controls.Add(Me.bouton_cancel_démon)
        Me.Controls.Add(Me.bouton_edit_démon)
        Me.Controls.Add(Me.bouton_sauver_démon)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "outil_création_démon"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Création d'entité démoniaque"
        Me.GroupBox_choix_démon.ResumeLayout(False)
        Me.GroupBox_type_démon.ResumeLayout(False)
        Me.GroupBox_type_démon.PerformLayout()
        Me.GroupBox_caracs.ResumeLayout(False)
        Me.GroupBox_compétences.ResumeLayout(False)
        Me.GroupBox_talents.ResumeLayout(False)
        Me.GroupBox_traits.ResumeLayout(False)
        Me.GroupBox_manifestations.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox_dons_dieux.ResumeLayout(False)
        Me.GroupBox_dons_autres.ResumeLayout(False)
        Me.GroupBox_dons_autres.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox_faiblesse.ResumeLayout(False)
        Me.GroupBox_description.ResumeLayout(False)
        Me.GroupBox_description.PerformLayout()
        Me.GroupBox_armes.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox_pouvoirs_psychiques.ResumeLayout(False)
        Me.GroupBox_disciplines.ResumeLayout(False)
        Me.GroupBox_disciplines.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
