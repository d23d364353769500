Partial Class outils_chapitre
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(outils_chapitre))
        Me.GroupBox_choix_chapitre = New System.Windows.Forms.GroupBox()
        Me.ComboBox_choix_chapitre = New System.Windows.Forms.ComboBox()
        Me.GroupBox_nom_chapitre = New System.Windows.Forms.GroupBox()
        Me.Label_nom_chapitre = New System.Windows.Forms.Label()
        Me.bouton_modifier_nom_chapitre = New System.Windows.Forms.Button()
        Me.GroupBox_spécialités_interdites = New System.Windows.Forms.GroupBox()
        Me.Label_spés_interdites = New System.Windows.Forms.Label()
        Me.bouton_restriction_spécialité = New System.Windows.Forms.Button()
        Me.GroupBox_implant_non_fonctionnel = New System.Windows.Forms.GroupBox()
        Me.bouton_implants_non_fonctionnels = New System.Windows.Forms.Button()
        Me.Label_implant_non_fonctionnel = New System.Windows.Forms.Label()
        Me.ListBox_effets = New System.Windows.Forms.ListBox()
        Me.bouton_suppr_effet = New System.Windows.Forms.Button()
        Me.bouton_ajout_effet = New System.Windows.Forms.Button()
        Me.GroupBox_effets_chapitre = New System.Windows.Forms.GroupBox()
        Me.bouton_choix_caracs = New System.Windows.Forms.Button()
        Me.GroupBox_mode_solo_chapitre = New System.Windows.Forms.GroupBox()
        Me.Label_mode_solo = New System.Windows.Forms.Label()
        Me.bouton_choix_mode_solo = New System.Windows.Forms.Button()
        Me.GroupBox_code_de_conduite = New System.Windows.Forms.GroupBox()
        Me.Label_code_conduite = New System.Windows.Forms.Label()
        Me.GroupBox_passés = New System.Windows.Forms.GroupBox()
        Me.ListBox_passés = New System.Windows.Forms.ListBox()
        Me.bouton_ajout_passé = New System.Windows.Forms.Button()
        Me.bouton_suppr_passé = New System.Windows.Forms.Button()
        Me.GroupBox_description = New System.Windows.Forms.GroupBox()
        Me.Label_description = New System.Windows.Forms.Label()
        Me.bouton_modifier_description = New System.Windows.Forms.Button()
        Me.GroupBox_accessoires_chapire = New System.Windows.Forms.GroupBox()
        Me.ListBox_accessoires_chapitre = New System.Windows.Forms.ListBox()
        Me.bouton_ajout_accessoire = New System.Windows.Forms.Button()
        Me.bouton_suppr_accessoire = New System.Windows.Forms.Button()
        Me.bouton_copie_chapitre = New System.Windows.Forms.Button()
        Me.bouton_nouveau_chapitre = New System.Windows.Forms.Button()
        Me.bouton_cancel_chapitre = New System.Windows.Forms.Button()
        Me.bouton_edit_chapitre = New System.Windows.Forms.Button()
        Me.bouton_sauver_chapitre = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.bouton_réaffiche_infos = New System.Windows.Forms.Button()
        Me.GroupBox_améliorations_chapitre = New System.Windows.Forms.GroupBox()
        Me.bouton_ajout_pack_ameliorations = New System.Windows.Forms.Button()
        Me.ListBox_améliorations_chapitre = New System.Windows.Forms.ListBox()
        Me.bouton_vider_liste_ameliorations = New System.Windows.Forms.Button()
        Me.GroupBox_malediction_primarque = New System.Windows.Forms.GroupBox()
        Me.bouton_modifier_malediction_primarque = New System.Windows.Forms.Button()
        Me.Label_malediction_primarque_effet3 = New System.Windows.Forms.Label()
        Me.Label_malediction_primarque_effet2 = New System.Windows.Forms.Label()
        Me.Label_malediction_primarque_effet1 = New System.Windows.Forms.Label()
        Me.Label_malediction_primarque_nom = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox_mode_escouade_assaut = New System.Windows.Forms.GroupBox()
        Me.Label_mode_escouade_assaut = New System.Windows.Forms.Label()
        Me.bouton_choix_mode_escouade_assaut = New System.Windows.Forms.Button()
        Me.GroupBox_mode_escouade_défense = New System.Windows.Forms.GroupBox()
        Me.Label_mode_escouade_defense = New System.Windows.Forms.Label()
        Me.bouton_choix_mode_escouade_defense = New System.Windows.Forms.Button()
        Me.GroupBox_pouvoirs_chapitre = New System.Windows.Forms.GroupBox()
        Me.ListBox_pouvoirs = New System.Windows.Forms.ListBox()
        Me.bouton_ajout_pouvoir = New System.Windows.Forms.Button()
        Me.bouton_suppr_pouvoir = New System.Windows.Forms.Button()
        Me.bouton_raison_fondation = New System.Windows.Forms.Button()
        Me.bouton_fondation = New System.Windows.Forms.Button()
        Me.bouton_progéniteur = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label_progeniteur = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.bouton_ennemis = New System.Windows.Forms.Button()
        Me.bouton_amis = New System.Windows.Forms.Button()
        Me.bouton_statut_actuel = New System.Windows.Forms.Button()
        Me.bouton_croyances = New System.Windows.Forms.Button()
        Me.bouton_doctrine_combat = New System.Windows.Forms.Button()
        Me.bouton_organisation_codex = New System.Windows.Forms.Button()
        Me.bouton_monde_natal_environnement_et_relations = New System.Windows.Forms.Button()
        Me.bouton_fondateur = New System.Windows.Forms.Button()
        Me.bouton_pas_a_pas = New System.Windows.Forms.Button()
        Me.GroupBox_choix_chapitre.SuspendLayout()
        Me.GroupBox_nom_chapitre.SuspendLayout()
        Me.GroupBox_spécialités_interdites.SuspendLayout()
        Me.GroupBox_implant_non_fonctionnel.SuspendLayout()
        Me.GroupBox_effets_chapitre.SuspendLayout()
        Me.GroupBox_mode_solo_chapitre.SuspendLayout()
        Me.GroupBox_code_de_conduite.SuspendLayout()
        Me.GroupBox_passés.SuspendLayout()
        Me.GroupBox_description.SuspendLayout()
        Me.GroupBox_accessoires_chapire.SuspendLayout()
        Me.GroupBox_améliorations_chapitre.SuspendLayout()
        Me.GroupBox_malediction_primarque.SuspendLayout()
        Me.GroupBox_mode_escouade_assaut.SuspendLayout()
        Me.GroupBox_mode_escouade_défense.SuspendLayout()
        Me.GroupBox_pouvoirs_chapitre.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox_choix_chapitre
        '
        Me.GroupBox_choix_chapitre.Controls.Add(Me.ComboBox_choix_chapitre)
        Me.GroupBox_choix_chapitre.Location = New System.Drawing.Point(12, 48)
        Me.GroupBox_choix_chapitre.Name = "GroupBox_choix_chapitre"
        Me.GroupBox_choix_chapitre.Size = New System.Drawing.Size(282, 56)
        Me.GroupBox_choix_chapitre.TabIndex = 12
        Me.GroupBox_choix_chapitre.TabStop = False
        Me.GroupBox_choix_chapitre.Text = "Choix du Chapitre"
        '
        'ComboBox_choix_chapitre
        '
        Me.ComboBox_choix_chapitre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_choix_chapitre.Enabled = False
        Me.ComboBox_choix_chapitre.FormattingEnabled = True
        Me.ComboBox_choix_chapitre.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_choix_chapitre.Name = "ComboBox_choix_chapitre"
        Me.ComboBox_choix_chapitre.Size = New System.Drawing.Size(270, 21)
        Me.ComboBox_choix_chapitre.Sorted = True
        Me.ComboBox_choix_chapitre.TabIndex = 4
        '
        'GroupBox_nom_chapitre
        '
        Me.GroupBox_nom_chapitre.Controls.Add(Me.Label_nom_chapitre)
        Me.GroupBox_nom_chapitre.Controls.Add(Me.bouton_modifier_nom_chapitre)
        Me.GroupBox_nom_chapitre.Location = New System.Drawing.Point(12, 110)
        Me.GroupBox_nom_chapitre.Name = "GroupBox_nom_chapitre"
        Me.GroupBox_nom_chapitre.Size = New System.Drawing.Size(282, 54)
        Me.GroupBox_nom_chapitre.TabIndex = 19
        Me.GroupBox_nom_chapitre.TabStop = False
        Me.GroupBox_nom_chapitre.Text = "Nom du Chapitre"
        '
        'Label_nom_chapitre
        '
        Me.Label_nom_chapitre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_nom_chapitre.Location = New System.Drawing.Point(6, 19)
        Me.Label_nom_chapitre.Name = "Label_nom_chapitre"
        Me.Label_nom_chapitre.Size = New System.Drawing.Size(189, 23)
        Me.Label_nom_chapitre.TabIndex = 2
        Me.Label_nom_chapitre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bouton_modifier_nom_chapitre
        '
        Me.bouton_modifier_nom_chapitre.Enabled = False
        Me.bouton_modifier_nom_chapitre.Location = New System.Drawing.Point(201, 19)
        Me.bouton_modifier_nom_chapitre.Name = "bouton_modifier_nom_chapitre"
        Me.bouton_modifier_nom_chapitre.Size = New System.Drawing.Size(75, 23)
        Me.bouton_modifier_nom_chapitre.TabIndex = 1
        Me.bouton_modifier_nom_chapitre.Text = "Modifier"
        Me.bouton_modifier_nom_chapitre.UseVisualStyleBackColor = True
        '
        'GroupBox_spécialités_interdites
        '
        Me.GroupBox_spécialités_interdites.Controls.Add(Me.Label_spés_interdites)
        Me.GroupBox_spécialités_interdites.Controls.Add(Me.bouton_restriction_spécialité)
        Me.GroupBox_spécialités_interdites.Location = New System.Drawing.Point(300, 293)
        Me.GroupBox_spécialités_interdites.Name = "GroupBox_spécialités_interdites"
        Me.GroupBox_spécialités_interdites.Size = New System.Drawing.Size(282, 54)
        Me.GroupBox_spécialités_interdites.TabIndex = 20
        Me.GroupBox_spécialités_interdites.TabStop = False
        Me.GroupBox_spécialités_interdites.Text = "Spécialités Interdites"
        '
        'Label_spés_interdites
        '
        Me.Label_spés_interdites.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_spés_interdites.Location = New System.Drawing.Point(6, 16)
        Me.Label_spés_interdites.Name = "Label_spés_interdites"
        Me.Label_spés_interdites.Size = New System.Drawing.Size(189, 23)
        Me.Label_spés_interdites.TabIndex = 2
        Me.Label_spés_interdites.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bouton_restriction_spécialité
        '
        Me.bouton_restriction_spécialité.Enabled = False
        Me.bouton_restriction_spécialité.Location = New System.Drawing.Point(201, 16)
        Me.bouton_restriction_spécialité.Name = "bouton_restriction_spécialité"
        Me.bouton_restriction_spécialité.Size = New System.Drawing.Size(75, 23)
        Me.bouton_restriction_spécialité.TabIndex = 1
        Me.bouton_restriction_spécialité.Text = "Choisir"
        Me.bouton_restriction_spécialité.UseVisualStyleBackColor = True
        '
        'GroupBox_implant_non_fonctionnel
        '
        Me.GroupBox_implant_non_fonctionnel.Controls.Add(Me.bouton_implants_non_fonctionnels)
        Me.GroupBox_implant_non_fonctionnel.Controls.Add(Me.Label_implant_non_fonctionnel)
        Me.GroupBox_implant_non_fonctionnel.Location = New System.Drawing.Point(22, 291)
        Me.GroupBox_implant_non_fonctionnel.Name = "GroupBox_implant_non_fonctionnel"
        Me.GroupBox_implant_non_fonctionnel.Size = New System.Drawing.Size(272, 54)
        Me.GroupBox_implant_non_fonctionnel.TabIndex = 21
        Me.GroupBox_implant_non_fonctionnel.TabStop = False
        Me.GroupBox_implant_non_fonctionnel.Text = "Implant(s) non fonctionnel(s)"
        '
        'bouton_implants_non_fonctionnels
        '
        Me.bouton_implants_non_fonctionnels.Enabled = False
        Me.bouton_implants_non_fonctionnels.Location = New System.Drawing.Point(212, 16)
        Me.bouton_implants_non_fonctionnels.Name = "bouton_implants_non_fonctionnels"
        Me.bouton_implants_non_fonctionnels.Size = New System.Drawing.Size(54, 23)
        Me.bouton_implants_non_fonctionnels.TabIndex = 1
        Me.bouton_implants_non_fonctionnels.Text = "Choisir"
        Me.bouton_implants_non_fonctionnels.UseVisualStyleBackColor = True
        '
        'Label_implant_non_fonctionnel
        '
        Me.Label_implant_non_fonctionnel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_implant_non_fonctionnel.Location = New System.Drawing.Point(6, 16)
        Me.Label_implant_non_fonctionnel.Name = "Label_implant_non_fonctionnel"
        Me.Label_implant_non_fonctionnel.Size = New System.Drawing.Size(200, 23)
        Me.Label_implant_non_fonctionnel.TabIndex = 0
        Me.Label_implant_non_fonctionnel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListBox_effets
        '
        Me.ListBox_effets.FormattingEnabled = True
        Me.ListBox_effets.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_effets.Name = "ListBox_effets"
        Me.ListBox_effets.Size = New System.Drawing.Size(189, 69)
        Me.ListBox_effets.Sorted = True
        Me.ListBox_effets.TabIndex = 62
        '
        'bouton_suppr_effet
        '
        Me.bouton_suppr_effet.Enabled = False
        Me.bouton_suppr_effet.Location = New System.Drawing.Point(244, 65)
        Me.bouton_suppr_effet.Name = "bouton_suppr_effet"
        Me.bouton_suppr_effet.Size = New System.Drawing.Size(32, 23)
        Me.bouton_suppr_effet.TabIndex = 61
        Me.bouton_suppr_effet.Text = " - "
        Me.bouton_suppr_effet.UseVisualStyleBackColor = True
        '
        'bouton_ajout_effet
        '
        Me.bouton_ajout_effet.Enabled = False
        Me.bouton_ajout_effet.Location = New System.Drawing.Point(201, 65)
        Me.bouton_ajout_effet.Name = "bouton_ajout_effet"
        Me.bouton_ajout_effet.Size = New System.Drawing.Size(32, 23)
        Me.bouton_ajout_effet.TabIndex = 60
        Me.bouton_ajout_effet.Text = " + "
        Me.bouton_ajout_effet.UseVisualStyleBackColor = True
        '
        'GroupBox_effets_chapitre
        '
        Me.GroupBox_effets_chapitre.Controls.Add(Me.ListBox_effets)
        Me.GroupBox_effets_chapitre.Controls.Add(Me.bouton_ajout_effet)
        Me.GroupBox_effets_chapitre.Controls.Add(Me.bouton_suppr_effet)
        Me.GroupBox_effets_chapitre.Controls.Add(Me.bouton_choix_caracs)
        Me.GroupBox_effets_chapitre.Location = New System.Drawing.Point(12, 407)
        Me.GroupBox_effets_chapitre.Name = "GroupBox_effets_chapitre"
        Me.GroupBox_effets_chapitre.Size = New System.Drawing.Size(282, 102)
        Me.GroupBox_effets_chapitre.TabIndex = 63
        Me.GroupBox_effets_chapitre.TabStop = False
        Me.GroupBox_effets_chapitre.Text = "Effets"
        '
        'bouton_choix_caracs
        '
        Me.bouton_choix_caracs.Enabled = False
        Me.bouton_choix_caracs.Location = New System.Drawing.Point(201, 19)
        Me.bouton_choix_caracs.Name = "bouton_choix_caracs"
        Me.bouton_choix_caracs.Size = New System.Drawing.Size(75, 40)
        Me.bouton_choix_caracs.TabIndex = 74
        Me.bouton_choix_caracs.Text = "Choix des caracs"
        Me.bouton_choix_caracs.UseVisualStyleBackColor = True
        '
        'GroupBox_mode_solo_chapitre
        '
        Me.GroupBox_mode_solo_chapitre.Controls.Add(Me.Label_mode_solo)
        Me.GroupBox_mode_solo_chapitre.Controls.Add(Me.bouton_choix_mode_solo)
        Me.GroupBox_mode_solo_chapitre.Location = New System.Drawing.Point(12, 351)
        Me.GroupBox_mode_solo_chapitre.Name = "GroupBox_mode_solo_chapitre"
        Me.GroupBox_mode_solo_chapitre.Size = New System.Drawing.Size(282, 54)
        Me.GroupBox_mode_solo_chapitre.TabIndex = 21
        Me.GroupBox_mode_solo_chapitre.TabStop = False
        Me.GroupBox_mode_solo_chapitre.Text = "Mode Solo"
        '
        'Label_mode_solo
        '
        Me.Label_mode_solo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_mode_solo.Location = New System.Drawing.Point(6, 16)
        Me.Label_mode_solo.Name = "Label_mode_solo"
        Me.Label_mode_solo.Size = New System.Drawing.Size(189, 23)
        Me.Label_mode_solo.TabIndex = 0
        Me.Label_mode_solo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bouton_choix_mode_solo
        '
        Me.bouton_choix_mode_solo.Enabled = False
        Me.bouton_choix_mode_solo.Location = New System.Drawing.Point(201, 16)
        Me.bouton_choix_mode_solo.Name = "bouton_choix_mode_solo"
        Me.bouton_choix_mode_solo.Size = New System.Drawing.Size(75, 23)
        Me.bouton_choix_mode_solo.TabIndex = 76
        Me.bouton_choix_mode_solo.Text = "Choisir"
        Me.bouton_choix_mode_solo.UseVisualStyleBackColor = True
        '
        'GroupBox_code_de_conduite
        '
        Me.GroupBox_code_de_conduite.Controls.Add(Me.Label_code_conduite)
        Me.GroupBox_code_de_conduite.Location = New System.Drawing.Point(22, 230)
        Me.GroupBox_code_de_conduite.Name = "GroupBox_code_de_conduite"
        Me.GroupBox_code_de_conduite.Size = New System.Drawing.Size(272, 54)
        Me.GroupBox_code_de_conduite.TabIndex = 22
        Me.GroupBox_code_de_conduite.TabStop = False
        Me.GroupBox_code_de_conduite.Text = "Code de conduite"
        '
        'Label_code_conduite
        '
        Me.Label_code_conduite.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_code_conduite.Location = New System.Drawing.Point(6, 16)
        Me.Label_code_conduite.Name = "Label_code_conduite"
        Me.Label_code_conduite.Size = New System.Drawing.Size(254, 23)
        Me.Label_code_conduite.TabIndex = 0
        Me.Label_code_conduite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox_passés
        '
        Me.GroupBox_passés.Controls.Add(Me.ListBox_passés)
        Me.GroupBox_passés.Controls.Add(Me.bouton_ajout_passé)
        Me.GroupBox_passés.Controls.Add(Me.bouton_suppr_passé)
        Me.GroupBox_passés.Location = New System.Drawing.Point(608, 228)
        Me.GroupBox_passés.Name = "GroupBox_passés"
        Me.GroupBox_passés.Size = New System.Drawing.Size(272, 85)
        Me.GroupBox_passés.TabIndex = 64
        Me.GroupBox_passés.TabStop = False
        Me.GroupBox_passés.Text = "Passés"
        '
        'ListBox_passés
        '
        Me.ListBox_passés.FormattingEnabled = True
        Me.ListBox_passés.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_passés.Name = "ListBox_passés"
        Me.ListBox_passés.Size = New System.Drawing.Size(216, 56)
        Me.ListBox_passés.Sorted = True
        Me.ListBox_passés.TabIndex = 62
        '
        'bouton_ajout_passé
        '
        Me.bouton_ajout_passé.Enabled = False
        Me.bouton_ajout_passé.Location = New System.Drawing.Point(228, 19)
        Me.bouton_ajout_passé.Name = "bouton_ajout_passé"
        Me.bouton_ajout_passé.Size = New System.Drawing.Size(32, 23)
        Me.bouton_ajout_passé.TabIndex = 60
        Me.bouton_ajout_passé.Text = " + "
        Me.bouton_ajout_passé.UseVisualStyleBackColor = True
        '
        'bouton_suppr_passé
        '
        Me.bouton_suppr_passé.Enabled = False
        Me.bouton_suppr_passé.Location = New System.Drawing.Point(228, 52)
        Me.bouton_suppr_passé.Name = "bouton_suppr_passé"
        Me.bouton_suppr_passé.Size = New System.Drawing.Size(32, 23)
        Me.bouton_suppr_passé.TabIndex = 61
        Me.bouton_suppr_passé.Text = " - "
        Me.bouton_suppr_passé.UseVisualStyleBackColor = True
        '
        'GroupBox_description
        '
        Me.GroupBox_description.Controls.Add(Me.Label_description)
        Me.GroupBox_description.Controls.Add(Me.bouton_modifier_description)
        Me.GroupBox_description.Location = New System.Drawing.Point(12, 518)
        Me.GroupBox_description.Name = "GroupBox_description"
        Me.GroupBox_description.Size = New System.Drawing.Size(947, 54)
        Me.GroupBox_description.TabIndex = 23
        Me.GroupBox_description.TabStop = False
        Me.GroupBox_description.Text = "Description"
        '
        'Label_description
        '
        Me.Label_description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_description.Location = New System.Drawing.Point(6, 19)
        Me.Label_description.Name = "Label_description"
        Me.Label_description.Size = New System.Drawing.Size(874, 23)
        Me.Label_description.TabIndex = 3
        Me.Label_description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bouton_modifier_description
        '
        Me.bouton_modifier_description.Enabled = False
        Me.bouton_modifier_description.Location = New System.Drawing.Point(886, 19)
        Me.bouton_modifier_description.Name = "bouton_modifier_description"
        Me.bouton_modifier_description.Size = New System.Drawing.Size(55, 23)
        Me.bouton_modifier_description.TabIndex = 2
        Me.bouton_modifier_description.Text = "Modifier"
        Me.ToolTip1.SetToolTip(Me.bouton_modifier_description, "Attention : cliquer sur modifier réinitialise le champ !")
        Me.bouton_modifier_description.UseVisualStyleBackColor = True
        '
        'GroupBox_accessoires_chapire
        '
        Me.GroupBox_accessoires_chapire.Controls.Add(Me.ListBox_accessoires_chapitre)
        Me.GroupBox_accessoires_chapire.Controls.Add(Me.bouton_ajout_accessoire)
        Me.GroupBox_accessoires_chapire.Controls.Add(Me.bouton_suppr_accessoire)
        Me.GroupBox_accessoires_chapire.Location = New System.Drawing.Point(608, 319)
        Me.GroupBox_accessoires_chapire.Name = "GroupBox_accessoires_chapire"
        Me.GroupBox_accessoires_chapire.Size = New System.Drawing.Size(272, 86)
        Me.GroupBox_accessoires_chapire.TabIndex = 65
        Me.GroupBox_accessoires_chapire.TabStop = False
        Me.GroupBox_accessoires_chapire.Text = "Accessoires du chapitre"
        '
        'ListBox_accessoires_chapitre
        '
        Me.ListBox_accessoires_chapitre.FormattingEnabled = True
        Me.ListBox_accessoires_chapitre.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_accessoires_chapitre.Name = "ListBox_accessoires_chapitre"
        Me.ListBox_accessoires_chapitre.Size = New System.Drawing.Size(216, 56)
        Me.ListBox_accessoires_chapitre.Sorted = True
        Me.ListBox_accessoires_chapitre.TabIndex = 62
        '
        'bouton_ajout_accessoire
        '
        Me.bouton_ajout_accessoire.Enabled = False
        Me.bouton_ajout_accessoire.Location = New System.Drawing.Point(228, 19)
        Me.bouton_ajout_accessoire.Name = "bouton_ajout_accessoire"
        Me.bouton_ajout_accessoire.Size = New System.Drawing.Size(32, 23)
        Me.bouton_ajout_accessoire.TabIndex = 60
        Me.bouton_ajout_accessoire.Text = " + "
        Me.bouton_ajout_accessoire.UseVisualStyleBackColor = True
        '
        'bouton_suppr_accessoire
        '
        Me.bouton_suppr_accessoire.Enabled = False
        Me.bouton_suppr_accessoire.Location = New System.Drawing.Point(228, 52)
        Me.bouton_suppr_accessoire.Name = "bouton_suppr_accessoire"
        Me.bouton_suppr_accessoire.Size = New System.Drawing.Size(32, 23)
        Me.bouton_suppr_accessoire.TabIndex = 61
        Me.bouton_suppr_accessoire.Text = " - "
        Me.bouton_suppr_accessoire.UseVisualStyleBackColor = True
        '
        'bouton_copie_chapitre
        '
        Me.bouton_copie_chapitre.Image = CType(resources.GetObject("bouton_copie_chapitre.Image"), System.Drawing.Image)
        Me.bouton_copie_chapitre.Location = New System.Drawing.Point(48, 12)
        Me.bouton_copie_chapitre.Name = "bouton_copie_chapitre"
        Me.bouton_copie_chapitre.Size = New System.Drawing.Size(30, 30)
        Me.bouton_copie_chapitre.TabIndex = 66
        Me.ToolTip1.SetToolTip(Me.bouton_copie_chapitre, "Nouveau depuis un chapitre existant")
        Me.bouton_copie_chapitre.UseVisualStyleBackColor = True
        '
        'bouton_nouveau_chapitre
        '
        Me.bouton_nouveau_chapitre.Image = My.Resources.Resources.database_add
        Me.bouton_nouveau_chapitre.Location = New System.Drawing.Point(12, 12)
        Me.bouton_nouveau_chapitre.Name = "bouton_nouveau_chapitre"
        Me.bouton_nouveau_chapitre.Size = New System.Drawing.Size(30, 30)
        Me.bouton_nouveau_chapitre.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.bouton_nouveau_chapitre, "Nouveau chapitre")
        Me.bouton_nouveau_chapitre.UseVisualStyleBackColor = True
        '
        'bouton_cancel_chapitre
        '
        Me.bouton_cancel_chapitre.Enabled = False
        Me.bouton_cancel_chapitre.Image = My.Resources.Resources.cancel1
        Me.bouton_cancel_chapitre.Location = New System.Drawing.Point(156, 12)
        Me.bouton_cancel_chapitre.Name = "bouton_cancel_chapitre"
        Me.bouton_cancel_chapitre.Size = New System.Drawing.Size(30, 30)
        Me.bouton_cancel_chapitre.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.bouton_cancel_chapitre, "Annuler les modifications")
        Me.bouton_cancel_chapitre.UseVisualStyleBackColor = True
        '
        'bouton_edit_chapitre
        '
        Me.bouton_edit_chapitre.Enabled = False
        Me.bouton_edit_chapitre.Image = My.Resources.Resources.database_edit
        Me.bouton_edit_chapitre.Location = New System.Drawing.Point(84, 12)
        Me.bouton_edit_chapitre.Name = "bouton_edit_chapitre"
        Me.bouton_edit_chapitre.Size = New System.Drawing.Size(30, 30)
        Me.bouton_edit_chapitre.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.bouton_edit_chapitre, "Editer un chapitre")
        Me.bouton_edit_chapitre.UseVisualStyleBackColor = True
        '
        'bouton_sauver_chapitre
        '
        Me.bouton_sauver_chapitre.Enabled = False
        Me.bouton_sauver_chapitre.Image = My.Resources.Resources.disk
        Me.bouton_sauver_chapitre.Location = New System.Drawing.Point(120, 12)
        Me.bouton_sauver_chapitre.Name = "bouton_sauver_chapitre"
        Me.bouton_sauver_chapitre.Size = New System.Drawing.Size(30, 30)
        Me.bouton_sauver_chapitre.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.bouton_sauver_chapitre, "Sauvegarder le chapitre")
        Me.bouton_sauver_chapitre.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        '
        'bouton_réaffiche_infos
        '
        Me.bouton_réaffiche_infos.Enabled = False
        Me.bouton_réaffiche_infos.Location = New System.Drawing.Point(79, 170)
        Me.bouton_réaffiche_infos.Name = "bouton_réaffiche_infos"
        Me.bouton_réaffiche_infos.Size = New System.Drawing.Size(145, 23)
        Me.bouton_réaffiche_infos.TabIndex = 80
        Me.bouton_réaffiche_infos.Text = "Réafficher les informations"
        Me.ToolTip1.SetToolTip(Me.bouton_réaffiche_infos, "Ces informations sont à titre informatif et non sont pas conservées lors de la sa" & _
        "uvegarde !")
        Me.bouton_réaffiche_infos.UseVisualStyleBackColor = True
        '
        'GroupBox_améliorations_chapitre
        '
        Me.GroupBox_améliorations_chapitre.Controls.Add(Me.bouton_ajout_pack_ameliorations)
        Me.GroupBox_améliorations_chapitre.Controls.Add(Me.ListBox_améliorations_chapitre)
        Me.GroupBox_améliorations_chapitre.Controls.Add(Me.bouton_vider_liste_ameliorations)
        Me.GroupBox_améliorations_chapitre.Location = New System.Drawing.Point(300, 353)
        Me.GroupBox_améliorations_chapitre.Name = "GroupBox_améliorations_chapitre"
        Me.GroupBox_améliorations_chapitre.Size = New System.Drawing.Size(302, 160)
        Me.GroupBox_améliorations_chapitre.TabIndex = 66
        Me.GroupBox_améliorations_chapitre.TabStop = False
        Me.GroupBox_améliorations_chapitre.Text = "Améliorations du chapitre"
        '
        'bouton_ajout_pack_ameliorations
        '
        Me.bouton_ajout_pack_ameliorations.Enabled = False
        Me.bouton_ajout_pack_ameliorations.Location = New System.Drawing.Point(212, 19)
        Me.bouton_ajout_pack_ameliorations.Name = "bouton_ajout_pack_ameliorations"
        Me.bouton_ajout_pack_ameliorations.Size = New System.Drawing.Size(90, 62)
        Me.bouton_ajout_pack_ameliorations.TabIndex = 63
        Me.bouton_ajout_pack_ameliorations.Text = "Ajouter un pack d'améliorations"
        Me.bouton_ajout_pack_ameliorations.UseVisualStyleBackColor = True
        '
        'ListBox_améliorations_chapitre
        '
        Me.ListBox_améliorations_chapitre.FormattingEnabled = True
        Me.ListBox_améliorations_chapitre.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_améliorations_chapitre.Name = "ListBox_améliorations_chapitre"
        Me.ListBox_améliorations_chapitre.Size = New System.Drawing.Size(200, 134)
        Me.ListBox_améliorations_chapitre.TabIndex = 62
        '
        'bouton_vider_liste_ameliorations
        '
        Me.bouton_vider_liste_ameliorations.Enabled = False
        Me.bouton_vider_liste_ameliorations.Location = New System.Drawing.Point(212, 87)
        Me.bouton_vider_liste_ameliorations.Name = "bouton_vider_liste_ameliorations"
        Me.bouton_vider_liste_ameliorations.Size = New System.Drawing.Size(90, 66)
        Me.bouton_vider_liste_ameliorations.TabIndex = 61
        Me.bouton_vider_liste_ameliorations.Text = "Vider la liste"
        Me.bouton_vider_liste_ameliorations.UseVisualStyleBackColor = True
        '
        'GroupBox_malediction_primarque
        '
        Me.GroupBox_malediction_primarque.Controls.Add(Me.bouton_modifier_malediction_primarque)
        Me.GroupBox_malediction_primarque.Controls.Add(Me.Label_malediction_primarque_effet3)
        Me.GroupBox_malediction_primarque.Controls.Add(Me.Label_malediction_primarque_effet2)
        Me.GroupBox_malediction_primarque.Controls.Add(Me.Label_malediction_primarque_effet1)
        Me.GroupBox_malediction_primarque.Controls.Add(Me.Label_malediction_primarque_nom)
        Me.GroupBox_malediction_primarque.Controls.Add(Me.Label4)
        Me.GroupBox_malediction_primarque.Controls.Add(Me.Label3)
        Me.GroupBox_malediction_primarque.Controls.Add(Me.Label2)
        Me.GroupBox_malediction_primarque.Controls.Add(Me.Label1)
        Me.GroupBox_malediction_primarque.Location = New System.Drawing.Point(300, 8)
        Me.GroupBox_malediction_primarque.Name = "GroupBox_malediction_primarque"
        Me.GroupBox_malediction_primarque.Size = New System.Drawing.Size(302, 159)
        Me.GroupBox_malediction_primarque.TabIndex = 67
        Me.GroupBox_malediction_primarque.TabStop = False
        Me.GroupBox_malediction_primarque.Text = "Malédiction du Primarque"
        '
        'bouton_modifier_malediction_primarque
        '
        Me.bouton_modifier_malediction_primarque.Enabled = False
        Me.bouton_modifier_malediction_primarque.Location = New System.Drawing.Point(6, 128)
        Me.bouton_modifier_malediction_primarque.Name = "bouton_modifier_malediction_primarque"
        Me.bouton_modifier_malediction_primarque.Size = New System.Drawing.Size(290, 23)
        Me.bouton_modifier_malediction_primarque.TabIndex = 74
        Me.bouton_modifier_malediction_primarque.Text = "Modifier malédiction du primarque"
        Me.bouton_modifier_malediction_primarque.UseVisualStyleBackColor = True
        '
        'Label_malediction_primarque_effet3
        '
        Me.Label_malediction_primarque_effet3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_malediction_primarque_effet3.Location = New System.Drawing.Point(102, 102)
        Me.Label_malediction_primarque_effet3.Name = "Label_malediction_primarque_effet3"
        Me.Label_malediction_primarque_effet3.Size = New System.Drawing.Size(194, 23)
        Me.Label_malediction_primarque_effet3.TabIndex = 73
        Me.Label_malediction_primarque_effet3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_malediction_primarque_effet2
        '
        Me.Label_malediction_primarque_effet2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_malediction_primarque_effet2.Location = New System.Drawing.Point(103, 76)
        Me.Label_malediction_primarque_effet2.Name = "Label_malediction_primarque_effet2"
        Me.Label_malediction_primarque_effet2.Size = New System.Drawing.Size(193, 23)
        Me.Label_malediction_primarque_effet2.TabIndex = 72
        Me.Label_malediction_primarque_effet2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_malediction_primarque_effet1
        '
        Me.Label_malediction_primarque_effet1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_malediction_primarque_effet1.Location = New System.Drawing.Point(103, 52)
        Me.Label_malediction_primarque_effet1.Name = "Label_malediction_primarque_effet1"
        Me.Label_malediction_primarque_effet1.Size = New System.Drawing.Size(193, 23)
        Me.Label_malediction_primarque_effet1.TabIndex = 71
        Me.Label_malediction_primarque_effet1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_malediction_primarque_nom
        '
        Me.Label_malediction_primarque_nom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_malediction_primarque_nom.Location = New System.Drawing.Point(103, 26)
        Me.Label_malediction_primarque_nom.Name = "Label_malediction_primarque_nom"
        Me.Label_malediction_primarque_nom.Size = New System.Drawing.Size(193, 23)
        Me.Label_malediction_primarque_nom.TabIndex = 70
        Me.Label_malediction_primarque_nom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(14, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Effet niveau 3 :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(14, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Effet niveau 2 :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(14, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Effet niveau 1 :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(14, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nom :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox_mode_escouade_assaut
        '
        Me.GroupBox_mode_escouade_assaut.Controls.Add(Me.Label_mode_escouade_assaut)
        Me.GroupBox_mode_escouade_assaut.Controls.Add(Me.bouton_choix_mode_escouade_assaut)
        Me.GroupBox_mode_escouade_assaut.Location = New System.Drawing.Point(300, 173)
        Me.GroupBox_mode_escouade_assaut.Name = "GroupBox_mode_escouade_assaut"
        Me.GroupBox_mode_escouade_assaut.Size = New System.Drawing.Size(282, 54)
        Me.GroupBox_mode_escouade_assaut.TabIndex = 68
        Me.GroupBox_mode_escouade_assaut.TabStop = False
        Me.GroupBox_mode_escouade_assaut.Text = "Mode Escouade Assaut"
        '
        'Label_mode_escouade_assaut
        '
        Me.Label_mode_escouade_assaut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_mode_escouade_assaut.Location = New System.Drawing.Point(6, 16)
        Me.Label_mode_escouade_assaut.Name = "Label_mode_escouade_assaut"
        Me.Label_mode_escouade_assaut.Size = New System.Drawing.Size(189, 23)
        Me.Label_mode_escouade_assaut.TabIndex = 78
        Me.Label_mode_escouade_assaut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bouton_choix_mode_escouade_assaut
        '
        Me.bouton_choix_mode_escouade_assaut.Enabled = False
        Me.bouton_choix_mode_escouade_assaut.Location = New System.Drawing.Point(201, 16)
        Me.bouton_choix_mode_escouade_assaut.Name = "bouton_choix_mode_escouade_assaut"
        Me.bouton_choix_mode_escouade_assaut.Size = New System.Drawing.Size(75, 23)
        Me.bouton_choix_mode_escouade_assaut.TabIndex = 77
        Me.bouton_choix_mode_escouade_assaut.Text = "Choisir"
        Me.bouton_choix_mode_escouade_assaut.UseVisualStyleBackColor = True
        '
        'GroupBox_mode_escouade_défense
        '
        Me.GroupBox_mode_escouade_défense.Controls.Add(Me.Label_mode_escouade_defense)
        Me.GroupBox_mode_escouade_défense.Controls.Add(Me.bouton_choix_mode_escouade_defense)
        Me.GroupBox_mode_escouade_défense.Location = New System.Drawing.Point(300, 233)
        Me.GroupBox_mode_escouade_défense.Name = "GroupBox_mode_escouade_défense"
        Me.GroupBox_mode_escouade_défense.Size = New System.Drawing.Size(282, 54)
        Me.GroupBox_mode_escouade_défense.TabIndex = 22
        Me.GroupBox_mode_escouade_défense.TabStop = False
        Me.GroupBox_mode_escouade_défense.Text = "Mode Escouade Défense"
        '
        'Label_mode_escouade_defense
        '
        Me.Label_mode_escouade_defense.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_mode_escouade_defense.Location = New System.Drawing.Point(6, 19)
        Me.Label_mode_escouade_defense.Name = "Label_mode_escouade_defense"
        Me.Label_mode_escouade_defense.Size = New System.Drawing.Size(189, 23)
        Me.Label_mode_escouade_defense.TabIndex = 79
        Me.Label_mode_escouade_defense.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bouton_choix_mode_escouade_defense
        '
        Me.bouton_choix_mode_escouade_defense.Enabled = False
        Me.bouton_choix_mode_escouade_defense.Location = New System.Drawing.Point(201, 19)
        Me.bouton_choix_mode_escouade_defense.Name = "bouton_choix_mode_escouade_defense"
        Me.bouton_choix_mode_escouade_defense.Size = New System.Drawing.Size(75, 23)
        Me.bouton_choix_mode_escouade_defense.TabIndex = 78
        Me.bouton_choix_mode_escouade_defense.Text = "Choisir"
        Me.bouton_choix_mode_escouade_defense.UseVisualStyleBackColor = True
        '
        'GroupBox_pouvoirs_chapitre
        '
        Me.GroupBox_pouvoirs_chapitre.Controls.Add(Me.ListBox_pouvoirs)
        Me.GroupBox_pouvoirs_chapitre.Controls.Add(Me.bouton_ajout_pouvoir)
        Me.GroupBox_pouvoirs_chapitre.Controls.Add(Me.bouton_suppr_pouvoir)
        Me.GroupBox_pouvoirs_chapitre.Location = New System.Drawing.Point(608, 411)
        Me.GroupBox_pouvoirs_chapitre.Name = "GroupBox_pouvoirs_chapitre"
        Me.GroupBox_pouvoirs_chapitre.Size = New System.Drawing.Size(272, 102)
        Me.GroupBox_pouvoirs_chapitre.TabIndex = 69
        Me.GroupBox_pouvoirs_chapitre.TabStop = False
        Me.GroupBox_pouvoirs_chapitre.Text = "Pouvoirs de Chapitre"
        '
        'ListBox_pouvoirs
        '
        Me.ListBox_pouvoirs.FormattingEnabled = True
        Me.ListBox_pouvoirs.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_pouvoirs.Name = "ListBox_pouvoirs"
        Me.ListBox_pouvoirs.Size = New System.Drawing.Size(216, 69)
        Me.ListBox_pouvoirs.Sorted = True
        Me.ListBox_pouvoirs.TabIndex = 62
        '
        'bouton_ajout_pouvoir
        '
        Me.bouton_ajout_pouvoir.Enabled = False
        Me.bouton_ajout_pouvoir.Location = New System.Drawing.Point(228, 19)
        Me.bouton_ajout_pouvoir.Name = "bouton_ajout_pouvoir"
        Me.bouton_ajout_pouvoir.Size = New System.Drawing.Size(32, 23)
        Me.bouton_ajout_pouvoir.TabIndex = 60
        Me.bouton_ajout_pouvoir.Text = " + "
        Me.bouton_ajout_pouvoir.UseVisualStyleBackColor = True
        '
        'bouton_suppr_pouvoir
        '
        Me.bouton_suppr_pouvoir.Enabled = False
        Me.bouton_suppr_pouvoir.Location = New System.Drawing.Point(228, 65)
        Me.bouton_suppr_pouvoir.Name = "bouton_suppr_pouvoir"
        Me.bouton_suppr_pouvoir.Size = New System.Drawing.Size(32, 23)
        Me.bouton_suppr_pouvoir.TabIndex = 61
        Me.bouton_suppr_pouvoir.Text = " - "
        Me.bouton_suppr_pouvoir.UseVisualStyleBackColor = True
        '
        'bouton_raison_fondation
        '
        Me.bouton_raison_fondation.Enabled = False
        Me.bouton_raison_fondation.Location = New System.Drawing.Point(6, 13)
        Me.bouton_raison_fondation.Name = "bouton_raison_fondation"
        Me.bouton_raison_fondation.Size = New System.Drawing.Size(132, 23)
        Me.bouton_raison_fondation.TabIndex = 70
        Me.bouton_raison_fondation.Text = "Raison de la fondation"
        Me.bouton_raison_fondation.UseVisualStyleBackColor = True
        '
        'bouton_fondation
        '
        Me.bouton_fondation.Enabled = False
        Me.bouton_fondation.Location = New System.Drawing.Point(6, 42)
        Me.bouton_fondation.Name = "bouton_fondation"
        Me.bouton_fondation.Size = New System.Drawing.Size(132, 23)
        Me.bouton_fondation.TabIndex = 71
        Me.bouton_fondation.Text = "Fondation"
        Me.bouton_fondation.UseVisualStyleBackColor = True
        '
        'bouton_progéniteur
        '
        Me.bouton_progéniteur.Enabled = False
        Me.bouton_progéniteur.Location = New System.Drawing.Point(201, 16)
        Me.bouton_progéniteur.Name = "bouton_progéniteur"
        Me.bouton_progéniteur.Size = New System.Drawing.Size(75, 23)
        Me.bouton_progéniteur.TabIndex = 72
        Me.bouton_progéniteur.Text = "Choisir"
        Me.bouton_progéniteur.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label_progeniteur)
        Me.GroupBox1.Controls.Add(Me.bouton_progéniteur)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 170)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(282, 54)
        Me.GroupBox1.TabIndex = 73
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Chapitre progéniteur"
        '
        'Label_progeniteur
        '
        Me.Label_progeniteur.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_progeniteur.Location = New System.Drawing.Point(6, 16)
        Me.Label_progeniteur.Name = "Label_progeniteur"
        Me.Label_progeniteur.Size = New System.Drawing.Size(189, 23)
        Me.Label_progeniteur.TabIndex = 73
        Me.Label_progeniteur.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.bouton_réaffiche_infos)
        Me.GroupBox2.Controls.Add(Me.bouton_ennemis)
        Me.GroupBox2.Controls.Add(Me.bouton_amis)
        Me.GroupBox2.Controls.Add(Me.bouton_statut_actuel)
        Me.GroupBox2.Controls.Add(Me.bouton_croyances)
        Me.GroupBox2.Controls.Add(Me.bouton_doctrine_combat)
        Me.GroupBox2.Controls.Add(Me.bouton_organisation_codex)
        Me.GroupBox2.Controls.Add(Me.bouton_monde_natal_environnement_et_relations)
        Me.GroupBox2.Controls.Add(Me.bouton_fondateur)
        Me.GroupBox2.Controls.Add(Me.bouton_fondation)
        Me.GroupBox2.Controls.Add(Me.bouton_raison_fondation)
        Me.GroupBox2.Location = New System.Drawing.Point(608, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(293, 204)
        Me.GroupBox2.TabIndex = 75
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Divers"
        '
        'bouton_ennemis
        '
        Me.bouton_ennemis.Enabled = False
        Me.bouton_ennemis.Location = New System.Drawing.Point(144, 130)
        Me.bouton_ennemis.Name = "bouton_ennemis"
        Me.bouton_ennemis.Size = New System.Drawing.Size(132, 23)
        Me.bouton_ennemis.TabIndex = 79
        Me.bouton_ennemis.Text = "Ennemis du chapitre"
        Me.bouton_ennemis.UseVisualStyleBackColor = True
        '
        'bouton_amis
        '
        Me.bouton_amis.Enabled = False
        Me.bouton_amis.Location = New System.Drawing.Point(144, 101)
        Me.bouton_amis.Name = "bouton_amis"
        Me.bouton_amis.Size = New System.Drawing.Size(132, 23)
        Me.bouton_amis.TabIndex = 78
        Me.bouton_amis.Text = "Amis du chapitre"
        Me.bouton_amis.UseVisualStyleBackColor = True
        '
        'bouton_statut_actuel
        '
        Me.bouton_statut_actuel.Enabled = False
        Me.bouton_statut_actuel.Location = New System.Drawing.Point(144, 71)
        Me.bouton_statut_actuel.Name = "bouton_statut_actuel"
        Me.bouton_statut_actuel.Size = New System.Drawing.Size(132, 23)
        Me.bouton_statut_actuel.TabIndex = 77
        Me.bouton_statut_actuel.Text = "Statut actuel"
        Me.bouton_statut_actuel.UseVisualStyleBackColor = True
        '
        'bouton_croyances
        '
        Me.bouton_croyances.Enabled = False
        Me.bouton_croyances.Location = New System.Drawing.Point(144, 41)
        Me.bouton_croyances.Name = "bouton_croyances"
        Me.bouton_croyances.Size = New System.Drawing.Size(132, 23)
        Me.bouton_croyances.TabIndex = 76
        Me.bouton_croyances.Text = "Croyances"
        Me.bouton_croyances.UseVisualStyleBackColor = True
        '
        'bouton_doctrine_combat
        '
        Me.bouton_doctrine_combat.Enabled = False
        Me.bouton_doctrine_combat.Location = New System.Drawing.Point(144, 13)
        Me.bouton_doctrine_combat.Name = "bouton_doctrine_combat"
        Me.bouton_doctrine_combat.Size = New System.Drawing.Size(132, 23)
        Me.bouton_doctrine_combat.TabIndex = 75
        Me.bouton_doctrine_combat.Text = "Doctrine de combat"
        Me.bouton_doctrine_combat.UseVisualStyleBackColor = True
        '
        'bouton_organisation_codex
        '
        Me.bouton_organisation_codex.Enabled = False
        Me.bouton_organisation_codex.Location = New System.Drawing.Point(6, 130)
        Me.bouton_organisation_codex.Name = "bouton_organisation_codex"
        Me.bouton_organisation_codex.Size = New System.Drawing.Size(132, 23)
        Me.bouton_organisation_codex.TabIndex = 74
        Me.bouton_organisation_codex.Text = "Organisation Codex"
        Me.bouton_organisation_codex.UseVisualStyleBackColor = True
        '
        'bouton_monde_natal_environnement_et_relations
        '
        Me.bouton_monde_natal_environnement_et_relations.Enabled = False
        Me.bouton_monde_natal_environnement_et_relations.Location = New System.Drawing.Point(6, 101)
        Me.bouton_monde_natal_environnement_et_relations.Name = "bouton_monde_natal_environnement_et_relations"
        Me.bouton_monde_natal_environnement_et_relations.Size = New System.Drawing.Size(132, 23)
        Me.bouton_monde_natal_environnement_et_relations.TabIndex = 73
        Me.bouton_monde_natal_environnement_et_relations.Text = "Monde natal"
        Me.bouton_monde_natal_environnement_et_relations.UseVisualStyleBackColor = True
        '
        'bouton_fondateur
        '
        Me.bouton_fondateur.Enabled = False
        Me.bouton_fondateur.Location = New System.Drawing.Point(6, 71)
        Me.bouton_fondateur.Name = "bouton_fondateur"
        Me.bouton_fondateur.Size = New System.Drawing.Size(132, 23)
        Me.bouton_fondateur.TabIndex = 72
        Me.bouton_fondateur.Text = "Père fondateur"
        Me.bouton_fondateur.UseVisualStyleBackColor = True
        '
        'bouton_pas_a_pas
        '
        Me.bouton_pas_a_pas.Enabled = False
        Me.bouton_pas_a_pas.Location = New System.Drawing.Point(192, 16)
        Me.bouton_pas_a_pas.Name = "bouton_pas_a_pas"
        Me.bouton_pas_a_pas.Size = New System.Drawing.Size(75, 23)
        Me.bouton_pas_a_pas.TabIndex = 77
        Me.bouton_pas_a_pas.Text = "Pas à pas"
        Me.bouton_pas_a_pas.UseVisualStyleBackColor = True
        '
        'outils_chapitre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(971, 582)
        Me.Controls.Add(Me.bouton_pas_a_pas)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox_pouvoirs_chapitre)
        Me.Controls.Add(Me.GroupBox_mode_escouade_défense)
        Me.Controls.Add(Me.GroupBox_mode_escouade_assaut)
        Me.Controls.Add(Me.GroupBox_malediction_primarque)
        Me.Controls.Add(Me.GroupBox_améliorations_chapitre)
        Me.Controls.Add(Me.bouton_copie_chapitre)
        Me.Controls.Add(Me.GroupBox_accessoires_chapire)
        Me.Controls.Add(Me.GroupBox_description)
        Me.Controls.Add(Me.GroupBox_passés)
        Me.Controls.Add(Me.GroupBox_code_de_conduite)
        Me.Controls.Add(Me.GroupBox_mode_solo_chapitre)
        Me.Controls.Add(Me.GroupBox_effets_chapitre)
        Me.Controls.Add(Me.GroupBox_implant_non_fonctionnel)
        Me.Controls.Add(Me.GroupBox_spécialités_interdites)
        Me.Controls.Add(Me.GroupBox_nom_chapitre)
        Me.Controls.Add(Me.GroupBox_choix_chapitre)
        Me.Controls.Add(Me.bouton_nouveau_chapitre)
        Me.Controls.Add(Me.bouton_cancel_chapitre)
        Me.Controls.Add(Me.bouton_edit_chapitre)
        Me.Controls.Add(Me.bouton_sauver_chapitre)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "outils_chapitre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Création de chapitre"
        Me.GroupBox_choix_chapitre.ResumeLayout(False)
        Me.GroupBox_nom_chapitre.ResumeLayout(False)
        Me.GroupBox_spécialités_interdites.ResumeLayout(False)
        Me.GroupBox_implant_non_fonctionnel.ResumeLayout(False)
        Me.GroupBox_effets_chapitre.ResumeLayout(False)
        Me.GroupBox_mode_solo_chapitre.ResumeLayout(False)
        Me.GroupBox_code_de_conduite.ResumeLayout(False)
        Me.GroupBox_passés.ResumeLayout(False)
        Me.GroupBox_description.ResumeLayout(False)
        Me.GroupBox_accessoires_chapire.ResumeLayout(False)
        Me.GroupBox_améliorations_chapitre.ResumeLayout(False)
        Me.GroupBox_malediction_primarque.ResumeLayout(False)
        Me.GroupBox_mode_escouade_assaut.ResumeLayout(False)
        Me.GroupBox_mode_escouade_défense.ResumeLayout(False)
        Me.GroupBox_pouvoirs_chapitre.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
