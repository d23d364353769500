Partial Class RT_perso_v3
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RT_perso_v3))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox38.Controls.Add(Me.ComboBox_competences_bonus)
        Me.GroupBox38.Controls.Add(Me.Bouton_valider_competences_bonus)
        Me.GroupBox38.Location = New System.Drawing.Point(9, 29)
        Me.GroupBox38.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox38.Size = New System.Drawing.Size(687, 83)
        Me.GroupBox38.TabIndex = 3
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "Compétences"
        '
        'ComboBox_competences_bonus
        '
        Me.ComboBox_competences_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_competences_bonus.FormattingEnabled = True
        Me.ComboBox_competences_bonus.Location = New System.Drawing.Point(9, 29)
        Me.ComboBox_competences_bonus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBox_competences_bonus.Name = "ComboBox_competences_bonus"
        Me.ComboBox_competences_bonus.Size = New System.Drawing.Size(524, 28)
        Me.ComboBox_competences_bonus.TabIndex = 0
        '
        'Bouton_valider_competences_bonus
        '
        Me.Bouton_valider_competences_bonus.Location = New System.Drawing.Point(544, 26)
        Me.Bouton_valider_competences_bonus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_valider_competences_bonus.Name = "Bouton_valider_competences_bonus"
        Me.Bouton_valider_competences_bonus.Size = New System.Drawing.Size(134, 35)
        Me.Bouton_valider_competences_bonus.TabIndex = 1
        Me.Bouton_valider_competences_bonus.Text = "Valider"
        Me.Bouton_valider_competences_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.ComboBox_talent_bonus)
        Me.GroupBox37.Controls.Add(Me.Bouton_valider_talent_bonus)
        Me.GroupBox37.Location = New System.Drawing.Point(9, 214)
        Me.GroupBox37.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox37.Size = New System.Drawing.Size(687, 83)
        Me.GroupBox37.TabIndex = 2
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "Talents"
        '
        'ComboBox_talent_bonus
        '
        Me.ComboBox_talent_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_talent_bonus.FormattingEnabled = True
        Me.ComboBox_talent_bonus.Location = New System.Drawing.Point(9, 29)
        Me.ComboBox_talent_bonus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBox_talent_bonus.Name = "ComboBox_talent_bonus"
        Me.ComboBox_talent_bonus.Size = New System.Drawing.Size(524, 28)
        Me.ComboBox_talent_bonus.Sorted = True
        Me.ComboBox_talent_bonus.TabIndex = 0
        '
        'Bouton_valider_talent_bonus
        '
        Me.Bouton_valider_talent_bonus.Location = New System.Drawing.Point(544, 26)
        Me.Bouton_valider_talent_bonus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_valider_talent_bonus.Name = "Bouton_valider_talent_bonus"
        Me.Bouton_valider_talent_bonus.Size = New System.Drawing.Size(134, 35)
        Me.Bouton_valider_talent_bonus.TabIndex = 1
        Me.Bouton_valider_talent_bonus.Text = "Valider"
        Me.Bouton_valider_talent_bonus.UseVisualStyleBackColor = True
        '
        'bouton_annule_dernière_action
        '
        Me.bouton_annule_dernière_action.AutoSize = True
        Me.bouton_annule_dernière_action.Enabled = False
        Me.bouton_annule_dernière_action.Location = New System.Drawing.Point(147, 15)
        Me.bouton_annule_dernière_action.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.bouton_annule_dernière_action.Name = "bouton_annule_dernière_action"
        Me.bouton_annule_dernière_action.Size = New System.Drawing.Size(62, 35)
        Me.bouton_annule_dernière_action.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.bouton_annule_dernière_action, "Annuler dernière action")
        Me.bouton_annule_dernière_action.UseVisualStyleBackColor = True
        '
        'CheckBox_base_lf
        '
        Me.CheckBox_base_lf.AutoCheck = False
        Me.CheckBox_base_lf.AutoSize = True
        Me.CheckBox_base_lf.Location = New System.Drawing.Point(142, 52)
        Me.CheckBox_base_lf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_base_lf.Name = "CheckBox_base_lf"
        Me.CheckBox_base_lf.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_base_lf.TabIndex = 40
        Me.CheckBox_base_lf.Tag = "formation aux armes de base (lance-flammes)"
        Me.CheckBox_base_lf.UseVisualStyleBackColor = True
        '
        'CheckBox_base_universelles
        '
        Me.CheckBox_base_universelles.AutoCheck = False
        Me.CheckBox_base_universelles.AutoSize = True
        Me.CheckBox_base_universelles.Location = New System.Drawing.Point(142, 183)
        Me.CheckBox_base_universelles.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_base_universelles.Name = "CheckBox_base_universelles"
        Me.CheckBox_base_universelles.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_base_universelles.TabIndex = 38
        Me.CheckBox_base_universelles.Tag = "formation aux armes de base (universelles)"
        Me.CheckBox_base_universelles.UseVisualStyleBackColor = True
        '
        'CheckBox_base_lanceurs
        '
        Me.CheckBox_base_lanceurs.AutoCheck = False
        Me.CheckBox_base_lanceurs.AutoSize = True
        Me.CheckBox_base_lanceurs.Location = New System.Drawing.Point(142, 78)
        Me.CheckBox_base_lanceurs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_base_lanceurs.Name = "CheckBox_base_lanceurs"
        Me.CheckBox_base_lanceurs.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_base_lanceurs.TabIndex = 33
        Me.CheckBox_base_lanceurs.Tag = "formation aux armes de base (lanceurs)"
        Me.CheckBox_base_lanceurs.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(9, 51)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(124, 22)
        Me.Label27.TabIndex = 39
        Me.Label27.Text = "Lance-Flammes"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label67
        '
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.Location = New System.Drawing.Point(9, 182)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(124, 22)
        Me.Label67.TabIndex = 37
        Me.Label67.Text = "Universelles"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label49.Location = New System.Drawing.Point(9, 103)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(124, 22)
        Me.Label49.TabIndex = 35
        Me.Label49.Text = "Laser"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListBox_talents
        '
        Me.ListBox_talents.FormattingEnabled = True
        Me.ListBox_talents.ItemHeight = 20
        Me.ListBox_talents.Location = New System.Drawing.Point(4, 25)
        Me.ListBox_talents.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ListBox_talents.Name = "ListBox_talents"
        Me.ListBox_talents.Size = New System.Drawing.Size(590, 504)
        Me.ListBox_talents.Sorted = True
        Me.ListBox_talents.TabIndex = 0
        '
        'onglet_équipement
        '
        Me.onglet_équipement.Controls.Add(Me.GroupBox34)
        Me.onglet_équipement.Controls.Add(Me.GroupBox57)
        Me.onglet_équipement.Controls.Add(Me.GroupBox30)
        Me.onglet_équipement.Controls.Add(Me.GroupBox33)
        Me.onglet_équipement.Controls.Add(Me.GroupBox24)
        Me.onglet_équipement.Controls.Add(Me.GroupBox23)
        Me.onglet_équipement.Location = New System.Drawing.Point(4, 29)
        Me.onglet_équipement.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.onglet_équipement.Name = "onglet_équipement"
        Me.onglet_équipement.Size = New System.Drawing.Size(2070, 1216)
        Me.onglet_équipement.TabIndex = 4
        Me.onglet_équipement.Text = "Equipement"
        Me.onglet_équipement.UseVisualStyleBackColor = True
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.Label_poids_transporté)
        Me.GroupBox34.Location = New System.Drawing.Point(18, 1117)
        Me.GroupBox34.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox34.Size = New System.Drawing.Size(200, 83)
        Me.GroupBox34.TabIndex = 36
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "Poids transporté"
        '
        'Label_poids_transporté
        '
        Me.Label_poids_transporté.AutoSize = True
        Me.Label_poids_transporté.Location = New System.Drawing.Point(9, 34)
        Me.Label_poids_transporté.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_poids_transporté.Name = "Label_poids_transporté"
        Me.Label_poids_transporté.Size = New System.Drawing.Size(47, 20)
        Me.Label_poids_transporté.TabIndex = 0
        Me.Label_poids_transporté.Text = "0 kgs"
        '
        'GroupBox57
        '
        Me.GroupBox57.Controls.Add(Me.Label_nom_armure_jambe_gauche)
        Me.GroupBox57.Controls.Add(Me.Label_nom_armure_jambe_droite)
        Me.GroupBox57.Controls.Add(Me.Label_nom_armure_corps)
        Me.GroupBox57.Controls.Add(Me.Label_nom_armure_bras_gauche)
        Me.GroupBox57.Controls.Add(Me.Label_nom_armure_bras_droit)
        Me.GroupBox57.Controls.Add(Me.Label_nom_armure_tete)
        Me.GroupBox57.Controls.Add(Me.TextBox1)
        Me.GroupBox57.Controls.Add(Me.label_pa_tête)
        Me.GroupBox57.Controls.Add(Me.Label_poids_armure)
        Me.GroupBox57.Controls.Add(Me.label_pa_bras_droit)
        Me.GroupBox57.Controls.Add(Me.label_pa_jambe_gauche)
        Me.GroupBox57.Controls.Add(Me.label_pa_corps)
        Me.GroupBox57.Controls.Add(Me.label_pa_jambe_droite)
        Me.GroupBox57.Controls.Add(Me.label_pa_bras_gauche)
        Me.GroupBox57.Controls.Add(Me.PictureBox1)
        Me.GroupBox57.Location = New System.Drawing.Point(1228, 646)
        Me.GroupBox57.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox57.Size = New System.Drawing.Size(792, 508)
        Me.GroupBox57.TabIndex = 33
        Me.GroupBox57.TabStop = False
        Me.GroupBox57.Text = "Armure"
        '
        'Label_nom_armure_jambe_gauche
        '
        Me.Label_nom_armure_jambe_gauche.Location = New System.Drawing.Point(537, 331)
        Me.Label_nom_armure_jambe_gauche.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_nom_armure_jambe_gauche.Name = "Label_nom_armure_jambe_gauche"
        Me.Label_nom_armure_jambe_gauche.Size = New System.Drawing.Size(150, 35)
        Me.Label_nom_armure_jambe_gauche.TabIndex = 45
        Me.Label_nom_armure_jambe_gauche.Text = "nom_armure_jambe_gauche"
        Me.Label_nom_armure_jambe_gauche.Visible = False
        '
        'Label_nom_armure_jambe_droite
        '
        Me.Label_nom_armure_jambe_droite.Location = New System.Drawing.Point(537, 295)
        Me.Label_nom_armure_jambe_droite.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_nom_armure_jambe_droite.Name = "Label_nom_armure_jambe_droite"
        Me.Label_nom_armure_jambe_droite.Size = New System.Drawing.Size(150, 35)
        Me.Label_nom_armure_jambe_droite.TabIndex = 44
        Me.Label_nom_armure_jambe_droite.Text = "nom_armure_jambe_droite"
        Me.Label_nom_armure_jambe_droite.Visible = False
        '
        'Label_nom_armure_corps
        '
        Me.Label_nom_armure_corps.Location = New System.Drawing.Point(537, 260)
        Me.Label_nom_armure_corps.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_nom_armure_corps.Name = "Label_nom_armure_corps"
        Me.Label_nom_armure_corps.Size = New System.Drawing.Size(150, 35)
        Me.Label_nom_armure_corps.TabIndex = 43
        Me.Label_nom_armure_corps.Text = "nom_armure_corps"
        Me.Label_nom_armure_corps.Visible = False
        '
        'Label_nom_armure_bras_gauche
        '
        Me.Label_nom_armure_bras_gauche.Location = New System.Drawing.Point(537, 234)
        Me.Label_nom_armure_bras_gauche.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_nom_armure_bras_gauche.Name = "Label_nom_armure_bras_gauche"
        Me.Label_nom_armure_bras_gauche.Size = New System.Drawing.Size(150, 35)
        Me.Label_nom_armure_bras_gauche.TabIndex = 42
        Me.Label_nom_armure_bras_gauche.Text = "nom_armure_bras_gauche"
        Me.Label_nom_armure_bras_gauche.Visible = False
        '
        'Label_nom_armure_bras_droit
        '
        Me.Label_nom_armure_bras_droit.Location = New System.Drawing.Point(537, 208)
        Me.Label_nom_armure_bras_droit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_nom_armure_bras_droit.Name = "Label_nom_armure_bras_droit"
        Me.Label_nom_armure_bras_droit.Size = New System.Drawing.Size(150, 35)
        Me.Label_nom_armure_bras_droit.TabIndex = 41
        Me.Label_nom_armure_bras_droit.Text = "nom_armure_bras_droit"
        Me.Label_nom_armure_bras_droit.Visible = False
        '
        'Label_nom_armure_tete
        '
        Me.Label_nom_armure_tete.Location = New System.Drawing.Point(537, 182)
        Me.Label_nom_armure_tete.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_nom_armure_tete.Name = "Label_nom_armure_tete"
        Me.Label_nom_armure_tete.Size = New System.Drawing.Size(150, 35)
        Me.Label_nom_armure_tete.TabIndex = 40
        Me.Label_nom_armure_tete.Text = "nom_armure_tête"
        Me.Label_nom_armure_tete.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(537, 29)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(242, 147)
        Me.TextBox1.TabIndex = 32
        Me.TextBox1.Text = "- Les armures de qualité médiocre imposent un malus de 10 aux tests d'agilité." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "* Les armures de bonne qualité o" &
    "ffrent 1PA supplémentaire au premier coup reçu dans le round."
        '
        'label_pa_tête
        '
        Me.label_pa_tête.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.label_pa_tête.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_tête.Location = New System.Drawing.Point(207, 98)
        Me.label_pa_tête.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_pa_tête.Name = "label_pa_tête"
        Me.label_pa_tête.Size = New System.Drawing.Size(68, 40)
        Me.label_pa_tête.TabIndex = 24
        Me.label_pa_tête.Text = "0"
        Me.label_pa_tête.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_poids_armure
        '
        Me.Label_poids_armure.BackColor = System.Drawing.Color.White
        Me.Label_poids_armure.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.Label_poids_armure.Location = New System.Drawing.Point(404, 306)
        Me.Label_poids_armure.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_poids_armure.Name = "Label_poids_armure"
        Me.Label_poids_armure.Size = New System.Drawing.Size(106, 40)
        Me.Label_poids_armure.TabIndex = 30
        Me.Label_poids_armure.Text = "0 kg"
        Me.Label_poids_armure.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_pa_bras_droit
        '
        Me.label_pa_bras_droit.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.label_pa_bras_droit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_bras_droit.Location = New System.Drawing.Point(66, 206)
        Me.label_pa_bras_droit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_pa_bras_droit.Name = "label_pa_bras_droit"
        Me.label_pa_bras_droit.Size = New System.Drawing.Size(68, 42)
        Me.label_pa_bras_droit.TabIndex = 25
        Me.label_pa_bras_droit.Text = "0"
        Me.label_pa_bras_droit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_pa_jambe_gauche
        '
        Me.label_pa_jambe_gauche.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.label_pa_jambe_gauche.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_jambe_gauche.Location = New System.Drawing.Point(350, 428)
        Me.label_pa_jambe_gauche.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_pa_jambe_gauche.Name = "label_pa_jambe_gauche"
        Me.label_pa_jambe_gauche.Size = New System.Drawing.Size(68, 40)
        Me.label_pa_jambe_gauche.TabIndex = 29
        Me.label_pa_jambe_gauche.Text = "0"
        Me.label_pa_jambe_gauche.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_pa_corps
        '
        Me.label_pa_corps.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.label_pa_corps.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_corps.Location = New System.Drawing.Point(207, 318)
        Me.label_pa_corps.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_pa_corps.Name = "label_pa_corps"
        Me.label_pa_corps.Size = New System.Drawing.Size(68, 40)
        Me.label_pa_corps.TabIndex = 26
        Me.label_pa_corps.Text = "0"
        Me.label_pa_corps.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_pa_jambe_droite
        '
        Me.label_pa_jambe_droite.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.label_pa_jambe_droite.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_jambe_droite.Location = New System.Drawing.Point(63, 423)
        Me.label_pa_jambe_droite.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_pa_jambe_droite.Name = "label_pa_jambe_droite"
        Me.label_pa_jambe_droite.Size = New System.Drawing.Size(68, 48)
        Me.label_pa_jambe_droite.TabIndex = 28
        Me.label_pa_jambe_droite.Text = "0"
        Me.label_pa_jambe_droite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_pa_bras_gauche
        '
        Me.label_pa_bras_gauche.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.label_pa_bras_gauche.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_bras_gauche.Location = New System.Drawing.Point(350, 205)
        Me.label_pa_bras_gauche.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_pa_bras_gauche.Name = "label_pa_bras_gauche"
        Me.label_pa_bras_gauche.Size = New System.Drawing.Size(68, 40)
        Me.label_pa_bras_gauche.TabIndex = 27
        Me.label_pa_bras_gauche.Text = "0"
        Me.label_pa_bras_gauche.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(9, 29)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(519, 462)
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.Bouton_ajout_armure)
        Me.GroupBox30.Controls.Add(Me.DataGridView_armures)
        Me.GroupBox30.Location = New System.Drawing.Point(18, 391)
        Me.GroupBox30.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox30.Size = New System.Drawing.Size(2002, 246)
        Me.GroupBox30.TabIndex = 17
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "Armures"
        '
        'Bouton_ajout_armure
        '
        Me.Bouton_ajout_armure.AutoSize = True
        Me.Bouton_ajout_armure.Location = New System.Drawing.Point(36, 192)
        Me.Bouton_ajout_armure.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_ajout_armure.Name = "Bouton_ajout_armure"
        Me.Bouton_ajout_armure.Size = New System.Drawing.Size(232, 30)
        Me.Bouton_ajout_armure.TabIndex = 17
        Me.Bouton_ajout_armure.Text = "Ajouter une armure"
        Me.Bouton_ajout_armure.UseVisualStyleBackColor = True
        '
        'DataGridView_armures
        '
        Me.DataGridView_armures.AllowUserToAddRows = False
        Me.DataGridView_armures.AllowUserToDeleteRows = False
        Me.DataGridView_armures.AllowUserToResizeRows = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_armures.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView_armures.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_armures.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nom_armure, Me.type_armure, Me.pa_tête, Me.pa_bras, Me.pa_corps, Me.pa_jambes, Me.poids_armure, Me.dispo_armure, Me.qualité_armure, Me.id_armure, Me.index_armure, Me.suppr_armure, Me.armure_portée, Me.description_armure})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_armures.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView_armures.Location = New System.Drawing.Point(9, 29)
        Me.DataGridView_armures.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DataGridView_armures.Name = "DataGridView_armures"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_armures.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView_armures.RowHeadersVisible = False
        Me.DataGridView_armures.RowHeadersWidth = 62
        Me.DataGridView_armures.Size = New System.Drawing.Size(1906, 154)
        Me.DataGridView_armures.TabIndex = 16
        '
        'nom_armure
        '
        Me.nom_armure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.nom_armure.HeaderText = "Nom"
        Me.nom_armure.MinimumWidth = 100
        Me.nom_armure.Name = "nom_armure"
        Me.nom_armure.ReadOnly = True
        '
        'type_armure
        '
        Me.type_armure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.type_armure.HeaderText = "Type"
        Me.type_armure.MinimumWidth = 8
        Me.type_armure.Name = "type_armure"
        Me.type_armure.ReadOnly = True
        Me.type_armure.Width = 81
        '
        'pa_tête
        '
        Me.pa_tête.HeaderText = "PA Tête"
        Me.pa_tête.MinimumWidth = 8
        Me.pa_tête.Name = "pa_tête"
        Me.pa_tête.ReadOnly = True
        Me.pa_tête.Width = 150
        '
        'pa_bras
        '
        Me.pa_bras.HeaderText = "PA Bras"
        Me.pa_bras.MinimumWidth = 8
        Me.pa_bras.Name = "pa_bras"
        Me.pa_bras.ReadOnly = True
        Me.pa_bras.Width = 150
        '
        'pa_corps
        '
        Me.pa_corps.HeaderText = "PA Corps"
        Me.pa_corps.MinimumWidth = 8
        Me.pa_corps.Name = "pa_corps"
        Me.pa_corps.ReadOnly = True
        Me.pa_corps.Width = 150
        '
        'pa_jambes
        '
        Me.pa_jambes.HeaderText = "PA Jambes"
        Me.pa_jambes.MinimumWidth = 8
        Me.pa_jambes.Name = "pa_jambes"
        Me.pa_jambes.ReadOnly = True
        Me.pa_jambes.Width = 150
        '
        'poids_armure
        '
        Me.poids_armure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.poids_armure.HeaderText = "Poids"
        Me.poids_armure.MinimumWidth = 8
        Me.poids_armure.Name = "poids_armure"
        Me.poids_armure.ReadOnly = True
        Me.poids_armure.Width = 87
        '
        'dispo_armure
        '
        Me.dispo_armure.HeaderText = "Disponibilité"
        Me.dispo_armure.MinimumWidth = 8
        Me.dispo_armure.Name = "dispo_armure"
        Me.dispo_armure.ReadOnly = True
        Me.dispo_armure.Width = 150
        '
        'qualité_armure
        '
        Me.qualité_armure.HeaderText = "Qualité"
        Me.qualité_armure.Items.AddRange(New Object() {"Médiocre", "Moyenne", "Bonne", "Exceptionnelle"})
        Me.qualité_armure.MinimumWidth = 8
        Me.qualité_armure.Name = "qualité_armure"
        Me.qualité_armure.Width = 150
        '
        'id_armure
        '
        Me.id_armure.HeaderText = "id"
        Me.id_armure.MinimumWidth = 8
        Me.id_armure.Name = "id_armure"
        Me.id_armure.ReadOnly = True
        Me.id_armure.Visible = False
        Me.id_armure.Width = 150
        '
        'index_armure
        '
        Me.index_armure.HeaderText = "index"
        Me.index_armure.MinimumWidth = 8
        Me.index_armure.Name = "index_armure"
        Me.index_armure.ReadOnly = True
        Me.index_armure.Visible = False
        Me.index_armure.Width = 150
        '
        'suppr_armure
        '
        Me.suppr_armure.HeaderText = "Suppr. armure"
        Me.suppr_armure.MinimumWidth = 8
        Me.suppr_armure.Name = "suppr_armure"
        Me.suppr_armure.ReadOnly = True
        Me.suppr_armure.Text = "-"
        Me.suppr_armure.ToolTipText = "Supprimer l'armure"
        Me.suppr_armure.UseColumnTextForButtonValue = True
        Me.suppr_armure.Width = 40
        '
        'armure_portée
        '
        Me.armure_portée.HeaderText = "Portée ?"
        Me.armure_portée.MinimumWidth = 8
        Me.armure_portée.Name = "armure_portée"
        Me.armure_portée.Width = 150
        '
        'description_armure
        '
        Me.description_armure.HeaderText = "Description"
        Me.description_armure.MinimumWidth = 8
        Me.description_armure.Name = "description_armure"
        Me.description_armure.Width = 150
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.Bouton_ajout_arme_distance)
        Me.GroupBox33.Controls.Add(Me.Bouton_ajout_arme_cac)
        Me.GroupBox33.Controls.Add(Me.DataGridView_armes)
        Me.GroupBox33.Location = New System.Drawing.Point(18, 23)
        Me.GroupBox33.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox33.Size = New System.Drawing.Size(2002, 358)
        Me.GroupBox33.TabIndex = 14
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "Armes (le bf des armes de corps-à-corps est inclus)"
        '
        'Bouton_ajout_arme_distance
        '
        Me.Bouton_ajout_arme_distance.AutoSize = True
        Me.Bouton_ajout_arme_distance.Location = New System.Drawing.Point(378, 312)
        Me.Bouton_ajout_arme_distance.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_ajout_arme_distance.Name = "Bouton_ajout_arme_distance"
        Me.Bouton_ajout_arme_distance.Size = New System.Drawing.Size(327, 36)
        Me.Bouton_ajout_arme_distance.TabIndex = 17
        Me.Bouton_ajout_arme_distance.Tag = "distance"
        Me.Bouton_ajout_arme_distance.Text = "Ajouter une arme à distance"
        Me.Bouton_ajout_arme_distance.UseVisualStyleBackColor = True
        '
        'Bouton_ajout_arme_cac
        '
        Me.Bouton_ajout_arme_cac.AutoSize = True
        Me.Bouton_ajout_arme_cac.Location = New System.Drawing.Point(36, 312)
        Me.Bouton_ajout_arme_cac.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_ajout_arme_cac.Name = "Bouton_ajout_arme_cac"
        Me.Bouton_ajout_arme_cac.Size = New System.Drawing.Size(319, 36)
        Me.Bouton_ajout_arme_cac.TabIndex = 16
        Me.Bouton_ajout_arme_cac.Tag = "corps à corps"
        Me.Bouton_ajout_arme_cac.Text = "Ajouter une arme de corps à corps"
        Me.Bouton_ajout_arme_cac.UseVisualStyleBackColor = True
        '
        'DataGridView_armes
        '
        Me.DataGridView_armes.AllowUserToAddRows = False
        Me.DataGridView_armes.AllowUserToDeleteRows = False
        Me.DataGridView_armes.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_armes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView_armes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_armes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nom_arme, Me.modèle_arme, Me.genre_arme, Me.groupe_arme, Me.type_arme, Me.portée_arme, Me.modes_arme, Me.dégâts_arme, Me.type_dégâts_arme, Me.pénétration_arme, Me.autonomie_arme, Me.rechargement_arme, Me.attributs_arme, Me.accessoires_arme, Me.poids_arme, Me.qualité_arme, Me.index_arme, Me.id_arme, Me.ajout_attribut_arme, Me.suppr_attribut_arme, Me.ajout_accessoire_arme, Me.suppr_accessoire_arme, Me.supprimer_arme, Me.modif_bf, Me.description_arme, Me.naturelle})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_armes.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView_armes.Location = New System.Drawing.Point(9, 29)
        Me.DataGridView_armes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DataGridView_armes.Name = "DataGridView_armes"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_armes.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView_armes.RowHeadersVisible = False
        Me.DataGridView_armes.RowHeadersWidth = 62
        Me.DataGridView_armes.Size = New System.Drawing.Size(1984, 274)
        Me.DataGridView_armes.TabIndex = 15
        '
        'nom_arme
        '
        Me.nom_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.nom_arme.HeaderText = "Nom"
        Me.nom_arme.MinimumWidth = 100
        Me.nom_arme.Name = "nom_arme"
        Me.nom_arme.ReadOnly = True
        '
        'modèle_arme
        '
        Me.modèle_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.modèle_arme.HeaderText = "Modèle"
        Me.modèle_arme.MinimumWidth = 8
        Me.modèle_arme.Name = "modèle_arme"
        Me.modèle_arme.ReadOnly = True
        Me.modèle_arme.Width = 99
        '
        'genre_arme
        '
        Me.genre_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.genre_arme.HeaderText = "Genre"
        Me.genre_arme.MinimumWidth = 8
        Me.genre_arme.Name = "genre_arme"
        Me.genre_arme.ReadOnly = True
        Me.genre_arme.Width = 91
        '
        'groupe_arme
        '
        Me.groupe_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.groupe_arme.HeaderText = "Groupe"
        Me.groupe_arme.MinimumWidth = 8
        Me.groupe_arme.Name = "groupe_arme"
        Me.groupe_arme.ReadOnly = True
        '
        'type_arme
        '
        Me.type_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.type_arme.HeaderText = "Type"
        Me.type_arme.MinimumWidth = 8
        Me.type_arme.Name = "type_arme"
        Me.type_arme.ReadOnly = True
        Me.type_arme.Width = 81
        '
        'portée_arme
        '
        Me.portée_arme.HeaderText = "Portée"
        Me.portée_arme.MinimumWidth = 8
        Me.portée_arme.Name = "portée_arme"
        Me.portée_arme.ReadOnly = True
        Me.portée_arme.Width = 55
        '
        'modes_arme
        '
        Me.modes_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.modes_arme.HeaderText = "Modes"
        Me.modes_arme.MinimumWidth = 8
        Me.modes_arme.Name = "modes_arme"
        Me.modes_arme.ReadOnly = True
        Me.modes_arme.Width = 95
        '
        'dégâts_arme
        '
        Me.dégâts_arme.HeaderText = "Dégats"
        Me.dégâts_arme.MinimumWidth = 8
        Me.dégâts_arme.Name = "dégâts_arme"
        Me.dégâts_arme.ReadOnly = True
        Me.dégâts_arme.Width = 56
        '
        'type_dégâts_arme
        '
        Me.type_dégâts_arme.HeaderText = "Type"
        Me.type_dégâts_arme.MinimumWidth = 8
        Me.type_dégâts_arme.Name = "type_dégâts_arme"
        Me.type_dégâts_arme.ReadOnly = True
        Me.type_dégâts_arme.Width = 35
        '
        'pénétration_arme
        '
        Me.pénétration_arme.HeaderText = "Pén."
        Me.pénétration_arme.MinimumWidth = 8
        Me.pénétration_arme.Name = "pénétration_arme"
        Me.pénétration_arme.ReadOnly = True
        Me.pénétration_arme.Width = 35
        '
        'autonomie_arme
        '
        Me.autonomie_arme.HeaderText = "Auton."
        Me.autonomie_arme.MinimumWidth = 8
        Me.autonomie_arme.Name = "autonomie_arme"
        Me.autonomie_arme.ReadOnly = True
        Me.autonomie_arme.Width = 40
        '
        'rechargement_arme
        '
        Me.rechargement_arme.HeaderText = "Rech."
        Me.rechargement_arme.MinimumWidth = 8
        Me.rechargement_arme.Name = "rechargement_arme"
        Me.rechargement_arme.ReadOnly = True
        Me.rechargement_arme.Width = 40
        '
        'attributs_arme
        '
        Me.attributs_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.attributs_arme.HeaderText = "Attributs"
        Me.attributs_arme.MinimumWidth = 8
        Me.attributs_arme.Name = "attributs_arme"
        Me.attributs_arme.ReadOnly = True
        Me.attributs_arme.Width = 108
        '
        'accessoires_arme
        '
        Me.accessoires_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.accessoires_arme.HeaderText = "Accessoires"
        Me.accessoires_arme.MinimumWidth = 8
        Me.accessoires_arme.Name = "accessoires_arme"
        Me.accessoires_arme.ReadOnly = True
        Me.accessoires_arme.Width = 138
        '
        'poids_arme
        '
        Me.poids_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.poids_arme.HeaderText = "Poids"
        Me.poids_arme.MinimumWidth = 8
        Me.poids_arme.Name = "poids_arme"
        Me.poids_arme.ReadOnly = True
        Me.poids_arme.Width = 87
        '
        'qualité_arme
        '
        Me.qualité_arme.HeaderText = "Qualité"
        Me.qualité_arme.Items.AddRange(New Object() {"Médiocre", "Moyenne", "Bonne", "Exceptionnelle"})
        Me.qualité_arme.MinimumWidth = 8
        Me.qualité_arme.Name = "qualité_arme"
        Me.qualité_arme.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.qualité_arme.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.qualité_arme.Width = 150
        '
        'index_arme
        '
        Me.index_arme.HeaderText = "index"
        Me.index_arme.MinimumWidth = 8
        Me.index_arme.Name = "index_arme"
        Me.index_arme.ReadOnly = True
        Me.index_arme.Visible = False
        Me.index_arme.Width = 150
        '
        'id_arme
        '
        Me.id_arme.HeaderText = "id"
        Me.id_arme.MinimumWidth = 8
        Me.id_arme.Name = "id_arme"
        Me.id_arme.ReadOnly = True
        Me.id_arme.Visible = False
        Me.id_arme.Width = 150
        '
        'ajout_attribut_arme
        '
        Me.ajout_attribut_arme.HeaderText = "Ajout. Attrib."
        Me.ajout_attribut_arme.MinimumWidth = 8
        Me.ajout_attribut_arme.Name = "ajout_attribut_arme"
        Me.ajout_attribut_arme.ReadOnly = True
        Me.ajout_attribut_arme.Text = "+"
        Me.ajout_attribut_arme.ToolTipText = "Ajouter un attribut"
        Me.ajout_attribut_arme.UseColumnTextForButtonValue = True
        Me.ajout_attribut_arme.Width = 35
        '
        'suppr_attribut_arme
        '
        Me.suppr_attribut_arme.HeaderText = "Supp. Attrib."
        Me.suppr_attribut_arme.MinimumWidth = 8
        Me.suppr_attribut_arme.Name = "suppr_attribut_arme"
        Me.suppr_attribut_arme.ReadOnly = True
        Me.suppr_attribut_arme.Text = "-"
        Me.suppr_attribut_arme.ToolTipText = "Supprimer un attribut"
        Me.suppr_attribut_arme.UseColumnTextForButtonValue = True
        Me.suppr_attribut_arme.Width = 35
        '
        'ajout_accessoire_arme
        '
        Me.ajout_accessoire_arme.HeaderText = "Ajout. Access."
        Me.ajout_accessoire_arme.MinimumWidth = 8
        Me.ajout_accessoire_arme.Name = "ajout_accessoire_arme"
        Me.ajout_accessoire_arme.ReadOnly = True
        Me.ajout_accessoire_arme.Text = "+"
        Me.ajout_accessoire_arme.ToolTipText = "Ajouter un accessoire"
        Me.ajout_accessoire_arme.UseColumnTextForButtonValue = True
        Me.ajout_accessoire_arme.Width = 35
        '
        'suppr_accessoire_arme
        '
        Me.suppr_accessoire_arme.HeaderText = "Supp. Access."
        Me.suppr_accessoire_arme.MinimumWidth = 8
        Me.suppr_accessoire_arme.Name = "suppr_accessoire_arme"
        Me.suppr_accessoire_arme.ReadOnly = True
        Me.suppr_accessoire_arme.Text = "-"
        Me.suppr_accessoire_arme.ToolTipText = "Supprimer un accessoire"
        Me.suppr_accessoire_arme.UseColumnTextForButtonValue = True
        Me.suppr_accessoire_arme.Width = 35
        '
        'supprimer_arme
        '
        Me.supprimer_arme.HeaderText = "Suppr. arme"
        Me.supprimer_arme.MinimumWidth = 8
        Me.supprimer_arme.Name = "supprimer_arme"
        Me.supprimer_arme.ReadOnly = True
        Me.supprimer_arme.Text = "-"
        Me.supprimer_arme.ToolTipText = "Supprimer l'arme"
        Me.supprimer_arme.UseColumnTextForButtonValue = True
        Me.supprimer_arme.Width = 40
        '
        'modif_bf
        '
        Me.modif_bf.HeaderText = "modif_bf"
        Me.modif_bf.MinimumWidth = 8
        Me.modif_bf.Name = "modif_bf"
        Me.modif_bf.ReadOnly = True
        Me.modif_bf.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.modif_bf.Visible = False
        Me.modif_bf.Width = 150
        '
        'description_arme
        '
        Me.description_arme.HeaderText = "Description"
        Me.description_arme.MinimumWidth = 8
        Me.description_arme.Name = "description_arme"
        Me.description_arme.Width = 150
        '
        'naturelle
        '
        Me.naturelle.HeaderText = "naturelle"
        Me.naturelle.MinimumWidth = 8
        Me.naturelle.Name = "naturelle"
        Me.naturelle.ReadOnly = True
        Me.naturelle.Visible = False
        Me.naturelle.Width = 150
        '
        'Label65
        '
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Location = New System.Drawing.Point(9, 155)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(124, 22)
        Me.Label65.TabIndex = 36
        Me.Label65.Text = "Primitives"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Location = New System.Drawing.Point(9, 77)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(124, 22)
        Me.Label48.TabIndex = 35
        Me.Label48.Text = "Lanceurs"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label73)
        Me.GroupBox7.Controls.Add(Me.CheckBox_jet_universelles)
        Me.GroupBox7.Location = New System.Drawing.Point(21, 843)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox7.Size = New System.Drawing.Size(177, 60)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Jet"
        '
        'Label73
        '
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.Location = New System.Drawing.Point(9, 23)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(124, 22)
        Me.Label73.TabIndex = 16
        Me.Label73.Text = "Universelles"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_jet_universelles
        '
        Me.CheckBox_jet_universelles.AutoCheck = False
        Me.CheckBox_jet_universelles.AutoSize = True
        Me.CheckBox_jet_universelles.Location = New System.Drawing.Point(142, 23)
        Me.CheckBox_jet_universelles.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_jet_universelles.Name = "CheckBox_jet_universelles"
        Me.CheckBox_jet_universelles.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_jet_universelles.TabIndex = 17
        Me.CheckBox_jet_universelles.Tag = "formation aux armes de jet (universelles)"
        Me.CheckBox_jet_universelles.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label68)
        Me.GroupBox6.Controls.Add(Me.CheckBox_cac_universelles)
        Me.GroupBox6.Controls.Add(Me.Label37)
        Me.GroupBox6.Controls.Add(Me.CheckBox_cac_primitives)
        Me.GroupBox6.Location = New System.Drawing.Point(16, 260)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox6.Size = New System.Drawing.Size(177, 95)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Corps à Corps"
        '
        'Label68
        '
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Location = New System.Drawing.Point(9, 51)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(124, 22)
        Me.Label68.TabIndex = 14
        Me.Label68.Text = "Universelles"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_cac_universelles
        '
        Me.CheckBox_cac_universelles.AutoCheck = False
        Me.CheckBox_cac_universelles.AutoSize = True
        Me.CheckBox_cac_universelles.Location = New System.Drawing.Point(142, 51)
        Me.CheckBox_cac_universelles.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_cac_universelles.Name = "CheckBox_cac_universelles"
        Me.CheckBox_cac_universelles.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_cac_universelles.TabIndex = 15
        Me.CheckBox_cac_universelles.Tag = "formation aux armes de corps à corps (universelles)"
        Me.CheckBox_cac_universelles.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Location = New System.Drawing.Point(9, 25)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(124, 22)
        Me.Label37.TabIndex = 9
        Me.Label37.Text = "Primitives"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_cac_primitives
        '
        Me.CheckBox_cac_primitives.AutoCheck = False
        Me.CheckBox_cac_primitives.AutoSize = True
        Me.CheckBox_cac_primitives.Location = New System.Drawing.Point(142, 25)
        Me.CheckBox_cac_primitives.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_cac_primitives.Name = "CheckBox_cac_primitives"
        Me.CheckBox_cac_primitives.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_cac_primitives.TabIndex = 15
        Me.CheckBox_cac_primitives.Tag = "formation aux armes de corps à corps (primitives)"
        Me.CheckBox_cac_primitives.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox_base_lf)
        Me.GroupBox1.Controls.Add(Me.CheckBox_base_universelles)
        Me.GroupBox1.Controls.Add(Me.CheckBox_base_lanceurs)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label67)
        Me.GroupBox1.Controls.Add(Me.Label65)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.Label66)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.CheckBox_base_ms)
        Me.GroupBox1.Controls.Add(Me.CheckBox_base_primitives)
        Me.GroupBox1.Controls.Add(Me.CheckBox_base_laser)
        Me.GroupBox1.Controls.Add(Me.CheckBox_base_bolts)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 29)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(177, 222)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Base"
        '
        'Label66
        '
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label66.Location = New System.Drawing.Point(9, 129)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(124, 22)
        Me.Label66.TabIndex = 35
        Me.Label66.Text = "Mun. Solides"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label47.Location = New System.Drawing.Point(9, 25)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(124, 22)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "Bolts"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_base_ms
        '
        Me.CheckBox_base_ms.AutoCheck = False
        Me.CheckBox_base_ms.AutoSize = True
        Me.CheckBox_base_ms.Location = New System.Drawing.Point(142, 131)
        Me.CheckBox_base_ms.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_base_ms.Name = "CheckBox_base_ms"
        Me.CheckBox_base_ms.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_base_ms.TabIndex = 17
        Me.CheckBox_base_ms.Tag = "formation aux armes de base (ms)"
        Me.CheckBox_base_ms.UseVisualStyleBackColor = True
        '
        'CheckBox_base_primitives
        '
        Me.CheckBox_base_primitives.AutoCheck = False
        Me.CheckBox_base_primitives.AutoSize = True
        Me.CheckBox_base_primitives.Location = New System.Drawing.Point(142, 157)
        Me.CheckBox_base_primitives.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_base_primitives.Name = "CheckBox_base_primitives"
        Me.CheckBox_base_primitives.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_base_primitives.TabIndex = 23
        Me.CheckBox_base_primitives.Tag = "formation aux armes de base (primitives)"
        Me.CheckBox_base_primitives.UseVisualStyleBackColor = True
        '
        'CheckBox_base_laser
        '
        Me.CheckBox_base_laser.AutoCheck = False
        Me.CheckBox_base_laser.AutoSize = True
        Me.CheckBox_base_laser.Location = New System.Drawing.Point(142, 105)
        Me.CheckBox_base_laser.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_base_laser.Name = "CheckBox_base_laser"
        Me.CheckBox_base_laser.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_base_laser.TabIndex = 18
        Me.CheckBox_base_laser.Tag = "formation aux armes de base (laser)"
        Me.CheckBox_base_laser.UseVisualStyleBackColor = True
        '
        'CheckBox_base_bolts
        '
        Me.CheckBox_base_bolts.AutoCheck = False
        Me.CheckBox_base_bolts.AutoSize = True
        Me.CheckBox_base_bolts.Location = New System.Drawing.Point(142, 26)
        Me.CheckBox_base_bolts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_base_bolts.Name = "CheckBox_base_bolts"
        Me.CheckBox_base_bolts.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_base_bolts.TabIndex = 19
        Me.CheckBox_base_bolts.Tag = "formation aux armes de base (bolts)"
        Me.CheckBox_base_bolts.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.ListBox_capacités_spéciales)
        Me.GroupBox31.Location = New System.Drawing.Point(6, 554)
        Me.GroupBox31.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox31.Size = New System.Drawing.Size(606, 272)
        Me.GroupBox31.TabIndex = 9
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "Capacités Spéciales"
        '
        'ListBox_capacités_spéciales
        '
        Me.ListBox_capacités_spéciales.FormattingEnabled = True
        Me.ListBox_capacités_spéciales.ItemHeight = 20
        Me.ListBox_capacités_spéciales.Location = New System.Drawing.Point(10, 29)
        Me.ListBox_capacités_spéciales.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ListBox_capacités_spéciales.Name = "ListBox_capacités_spéciales"
        Me.ListBox_capacités_spéciales.Size = New System.Drawing.Size(584, 224)
        Me.ListBox_capacités_spéciales.TabIndex = 0
        '
        'GroupBox_formation_armes
        '
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox54)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox53)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox52)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox51)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox19)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox18)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox11)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox10)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox7)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox6)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox1)
        Me.GroupBox_formation_armes.Location = New System.Drawing.Point(621, 5)
        Me.GroupBox_formation_armes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox_formation_armes.Name = "GroupBox_formation_armes"
        Me.GroupBox_formation_armes.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox_formation_armes.Size = New System.Drawing.Size(1266, 1160)
        Me.GroupBox_formation_armes.TabIndex = 7
        Me.GroupBox_formation_armes.TabStop = False
        Me.GroupBox_formation_armes.Text = "Formations aux Armes"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Margin = New System.Windows.Forms.Padding(0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 65)
        Me.Label10.TabIndex = 10
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(66, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 64)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "CC"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(134, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 64)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "CT"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(202, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 64)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "F"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(270, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 64)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "E"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(338, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(62, 64)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "AG"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox_ct_1
        '
        Me.CheckBox_ct_1.AutoCheck = False
        Me.CheckBox_ct_1.Location = New System.Drawing.Point(4, 2)
        Me.CheckBox_ct_1.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_ct_1.Name = "CheckBox_ct_1"
        Me.CheckBox_ct_1.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_ct_1.TabIndex = 2
        Me.CheckBox_ct_1.Text = "CheckBox1"
        Me.CheckBox_ct_1.UseVisualStyleBackColor = True
        '
        'CheckBox_cc_1
        '
        Me.CheckBox_cc_1.AutoCheck = False
        Me.CheckBox_cc_1.Location = New System.Drawing.Point(4, 2)
        Me.CheckBox_cc_1.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_cc_1.Name = "CheckBox_cc_1"
        Me.CheckBox_cc_1.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_cc_1.TabIndex = 2
        Me.CheckBox_cc_1.Text = "CheckBox1"
        Me.CheckBox_cc_1.UseVisualStyleBackColor = True
        '
        'CheckBox_cc_2
        '
        Me.CheckBox_cc_2.AutoCheck = False
        Me.CheckBox_cc_2.Location = New System.Drawing.Point(32, 2)
        Me.CheckBox_cc_2.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_cc_2.Name = "CheckBox_cc_2"
        Me.CheckBox_cc_2.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_cc_2.TabIndex = 3
        Me.CheckBox_cc_2.Text = "CheckBox2"
        Me.CheckBox_cc_2.UseVisualStyleBackColor = True
        '
        'CheckBox_cc_3
        '
        Me.CheckBox_cc_3.AutoCheck = False
        Me.CheckBox_cc_3.Location = New System.Drawing.Point(4, 32)
        Me.CheckBox_cc_3.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_cc_3.Name = "CheckBox_cc_3"
        Me.CheckBox_cc_3.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_cc_3.TabIndex = 4
        Me.CheckBox_cc_3.Text = "CheckBox3"
        Me.CheckBox_cc_3.UseVisualStyleBackColor = True
        '
        'CheckBox_cc_4
        '
        Me.CheckBox_cc_4.AutoCheck = False
        Me.CheckBox_cc_4.Location = New System.Drawing.Point(32, 32)
        Me.CheckBox_cc_4.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_cc_4.Name = "CheckBox_cc_4"
        Me.CheckBox_cc_4.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_cc_4.TabIndex = 5
        Me.CheckBox_cc_4.Text = "CheckBox4"
        Me.CheckBox_cc_4.UseVisualStyleBackColor = True
        '
        'CheckBox_per_2
        '
        Me.CheckBox_per_2.AutoCheck = False
        Me.CheckBox_per_2.Location = New System.Drawing.Point(32, 2)
        Me.CheckBox_per_2.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_per_2.Name = "CheckBox_per_2"
        Me.CheckBox_per_2.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_per_2.TabIndex = 3
        Me.CheckBox_per_2.Text = "CheckBox2"
        Me.CheckBox_per_2.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(406, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 64)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "INT"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(474, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 64)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "PER"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(542, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 64)
    End Sub

End Class
