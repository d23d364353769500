Partial Class DH_perso
    Inherits System.Windows.Forms.Form

    'NOTE: la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée en utilisant le Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.desc_origine.Location = New System.Drawing.Point(59, 45)
        Me.desc_origine.Multiline = True
        Me.desc_origine.Name = "desc_origine"
        Me.desc_origine.ReadOnly = True
        Me.desc_origine.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.desc_origine.Size = New System.Drawing.Size(223, 44)
        Me.desc_origine.TabIndex = 15
        '
        'ComboBox_origine
        '
        Me.ComboBox_origine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_origine.Enabled = False
        Me.ComboBox_origine.FormattingEnabled = True
        Me.ComboBox_origine.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_origine.Name = "ComboBox_origine"
        Me.ComboBox_origine.Size = New System.Drawing.Size(187, 21)
        Me.ComboBox_origine.TabIndex = 12
        '
        'bouton_aleat_origine
        '
        Me.bouton_aleat_origine.Enabled = False
        Me.bouton_aleat_origine.Location = New System.Drawing.Point(232, 16)
        Me.bouton_aleat_origine.Name = "bouton_aleat_origine"
        Me.bouton_aleat_origine.Size = New System.Drawing.Size(50, 23)
        Me.bouton_aleat_origine.TabIndex = 14
        Me.bouton_aleat_origine.Text = "Aleat."
        Me.bouton_aleat_origine.UseVisualStyleBackColor = True
        '
        'Label_origine
        '
        Me.Label_origine.Location = New System.Drawing.Point(199, 16)
        Me.Label_origine.Name = "Label_origine"
        Me.Label_origine.Size = New System.Drawing.Size(37, 21)
        Me.Label_origine.TabIndex = 13
        Me.Label_origine.Text = "(00)"
        Me.Label_origine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.bouton_depense_xp)
        Me.GroupBox11.Controls.Add(Me.TextBox_montant_xp)
        Me.GroupBox11.Controls.Add(Me.bouton_ajout_xp)
        Me.GroupBox11.Controls.Add(Me.Label_xp_actuel)
        Me.GroupBox11.Controls.Add(Me.Label_xp_total)
        Me.GroupBox11.Controls.Add(Me.Label49)
        Me.GroupBox11.Controls.Add(Me.Label48)
        Me.GroupBox11.Location = New System.Drawing.Point(548, 28)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(250, 95)
        Me.GroupBox11.TabIndex = 8
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Experience"
        '
        'bouton_depense_xp
        '
        Me.bouton_depense_xp.Enabled = False
        Me.bouton_depense_xp.Location = New System.Drawing.Point(6, 66)
        Me.bouton_depense_xp.Name = "bouton_depense_xp"
        Me.bouton_depense_xp.Size = New System.Drawing.Size(238, 23)
        Me.bouton_depense_xp.TabIndex = 6
        Me.bouton_depense_xp.Text = "Dépense d'XP"
        Me.bouton_depense_xp.UseVisualStyleBackColor = True
        '
        'TextBox_montant_xp
        '
        Me.TextBox_montant_xp.Enabled = False
        Me.TextBox_montant_xp.Location = New System.Drawing.Point(179, 32)
        Me.TextBox_montant_xp.MaxLength = 6
        Me.TextBox_montant_xp.Name = "TextBox_montant_xp"
        Me.TextBox_montant_xp.Size = New System.Drawing.Size(65, 20)
        Me.TextBox_montant_xp.TabIndex = 5
        Me.TextBox_montant_xp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bouton_ajout_xp
        '
        Me.bouton_ajout_xp.Enabled = False
        Me.bouton_ajout_xp.Location = New System.Drawing.Point(119, 24)
        Me.bouton_ajout_xp.Name = "bouton_ajout_xp"
        Me.bouton_ajout_xp.Size = New System.Drawing.Size(54, 36)
        Me.bouton_ajout_xp.TabIndex = 4
        Me.bouton_ajout_xp.Text = "Ajouter XP"
        Me.bouton_ajout_xp.UseVisualStyleBackColor = True
        '
        'Label_xp_actuel
        '
        Me.Label_xp_actuel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_xp_actuel.Location = New System.Drawing.Point(70, 45)
        Me.Label_xp_actuel.Name = "Label_xp_actuel"
        Me.Label_xp_actuel.Size = New System.Drawing.Size(43, 16)
        Me.Label_xp_actuel.TabIndex = 3
        Me.Label_xp_actuel.Text = "0"
        Me.Label_xp_actuel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_xp_total
        '
        Me.Label_xp_total.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_xp_total.Location = New System.Drawing.Point(70, 24)
        Me.Label_xp_total.Name = "Label_xp_total"
        Me.Label_xp_total.Size = New System.Drawing.Size(43, 16)
        Me.Label_xp_total.TabIndex = 2
        Me.Label_xp_total.Text = "400"
        Me.Label_xp_total.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(6, 45)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(58, 15)
        Me.Label49.TabIndex = 1
        Me.Label49.Text = "Actuelle :"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(6, 24)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(58, 15)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "Totale :"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox_corruption
        '
        Me.GroupBox_corruption.Controls.Add(Me.TextBox_folie)
        Me.GroupBox_corruption.Controls.Add(Me.TextBox_corruption)
        Me.GroupBox_corruption.Controls.Add(Me.Label46)
        Me.GroupBox_corruption.Controls.Add(Me.Label45)
        Me.GroupBox_corruption.Location = New System.Drawing.Point(517, 271)
        Me.GroupBox_corruption.Name = "GroupBox_corruption"
        Me.GroupBox_corruption.Size = New System.Drawing.Size(121, 84)
        Me.GroupBox_corruption.TabIndex = 8
        Me.GroupBox_corruption.TabStop = False
        Me.GroupBox_corruption.Text = "Corruption Et Folie"
        '
        'TextBox_folie
        '
        Me.TextBox_folie.Location = New System.Drawing.Point(83, 45)
        Me.TextBox_folie.Name = "TextBox_folie"
        Me.TextBox_folie.Size = New System.Drawing.Size(32, 20)
        Me.TextBox_folie.TabIndex = 4
        Me.TextBox_folie.Text = "0"
        Me.TextBox_folie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_corruption
        '
        Me.TextBox_corruption.Location = New System.Drawing.Point(83, 19)
        Me.TextBox_corruption.Name = "TextBox_corruption"
        Me.TextBox_corruption.Size = New System.Drawing.Size(32, 20)
        Me.TextBox_corruption.TabIndex = 3
        Me.TextBox_corruption.Text = "0"
        Me.TextBox_corruption.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(6, 48)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(77, 17)
        Me.Label46.TabIndex = 2
        Me.Label46.Text = "Folie :"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(6, 20)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(77, 17)
        Me.Label45.TabIndex = 1
        Me.Label45.Text = "Corruption :"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox2.Location = New System.Drawing.Point(18, 155)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(469, 309)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Caractéristiques"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Label10)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label8)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label14)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label15)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label9)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label16)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label17)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label11)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_cc)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label12)
        Me.FlowLayoutPanel1.Controls.Add(Me.base_cc)
        Me.FlowLayoutPanel1.Controls.Add(Me.base_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.base_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.base_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.base_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.base_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.base_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.base_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.base_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label13)
        Me.FlowLayoutPanel1.Controls.Add(Me.divers_cc)
        Me.FlowLayoutPanel1.Controls.Add(Me.divers_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.divers_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.divers_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.divers_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.divers_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.divers_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.divers_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.divers_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label18)
        Me.FlowLayoutPanel1.Controls.Add(Me.total_cc)
        Me.FlowLayoutPanel1.Controls.Add(Me.total_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.total_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.total_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.total_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.total_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.total_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.total_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.total_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label19)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel2)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel3)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel4)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel5)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel6)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel7)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel8)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel9)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel10)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label21)
        Me.FlowLayoutPanel1.Controls.Add(Me.caracs_aleat)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 16)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(459, 290)
        Me.FlowLayoutPanel1.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Margin = New System.Windows.Forms.Padding(0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 42)
        Me.Label10.TabIndex = 10
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(44, 0)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 42)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "CC"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(90, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 42)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "CT"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(136, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 42)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "F"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(182, 0)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 42)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "E"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(228, 0)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 42)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "AG"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(274, 0)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(42, 42)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "INT"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(320, 0)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 42)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "PER"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(366, 0)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(42, 42)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "FM"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(412, 0)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(42, 42)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "SOC"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(0, 42)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(42, 42)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Jet"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'texte_cc
        '
        Me.texte_cc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.texte_cc.Location = New System.Drawing.Point(44, 42)
        Me.texte_cc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.texte_cc.MaxLength = 2
        Me.texte_cc.Multiline = True
        Me.texte_cc.Name = "texte_cc"
        Me.texte_cc.Size = New System.Drawing.Size(42, 42)
        Me.texte_cc.TabIndex = 1
        Me.texte_cc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_ct
        '
        Me.texte_ct.Location = New System.Drawing.Point(90, 42)
        Me.texte_ct.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.texte_ct.MaxLength = 2
        Me.texte_ct.Multiline = True
        Me.texte_ct.Name = "texte_ct"
        Me.texte_ct.Size = New System.Drawing.Size(42, 42)
        Me.texte_ct.TabIndex = 1
        Me.texte_ct.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_f
        '
        Me.texte_f.Location = New System.Drawing.Point(136, 42)
        Me.texte_f.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.texte_f.MaxLength = 2
        Me.texte_f.Multiline = True
        Me.texte_f.Name = "texte_f"
        Me.texte_f.Size = New System.Drawing.Size(42, 42)
        Me.texte_f.TabIndex = 1
        Me.texte_f.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_e
        '
        Me.texte_e.Location = New System.Drawing.Point(182, 42)
        Me.texte_e.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.texte_e.MaxLength = 2
        Me.texte_e.Multiline = True
        Me.texte_e.Name = "texte_e"
        Me.texte_e.Size = New System.Drawing.Size(42, 42)
        Me.texte_e.TabIndex = 1
        Me.texte_e.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_ag
        '
        Me.texte_ag.Location = New System.Drawing.Point(228, 42)
        Me.texte_ag.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.texte_ag.MaxLength = 2
        Me.texte_ag.Multiline = True
        Me.texte_ag.Name = "texte_ag"
        Me.texte_ag.Size = New System.Drawing.Size(42, 42)
        Me.texte_ag.TabIndex = 1
        Me.texte_ag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_int
        '
        Me.texte_int.Location = New System.Drawing.Point(274, 42)
        Me.texte_int.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.texte_int.MaxLength = 2
        Me.texte_int.Multiline = True
        Me.texte_int.Name = "texte_int"
        Me.texte_int.Size = New System.Drawing.Size(42, 42)
        Me.texte_int.TabIndex = 1
        Me.texte_int.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_per
        '
        Me.texte_per.Location = New System.Drawing.Point(320, 42)
        Me.texte_per.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.texte_per.MaxLength = 2
        Me.texte_per.Multiline = True
        Me.texte_per.Name = "texte_per"
        Me.texte_per.Size = New System.Drawing.Size(42, 42)
        Me.texte_per.TabIndex = 1
        Me.texte_per.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_fm
        '
        Me.texte_fm.Location = New System.Drawing.Point(366, 42)
        Me.texte_fm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.texte_fm.MaxLength = 2
        Me.texte_fm.Multiline = True
        Me.texte_fm.Name = "texte_fm"
        Me.texte_fm.Size = New System.Drawing.Size(42, 42)
        Me.texte_fm.TabIndex = 1
        Me.texte_fm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_soc
        '
        Me.texte_soc.Location = New System.Drawing.Point(412, 42)
        Me.texte_soc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.texte_soc.MaxLength = 2
        Me.texte_soc.Multiline = True
        Me.texte_soc.Name = "texte_soc"
        Me.texte_soc.Size = New System.Drawing.Size(42, 42)
        Me.texte_soc.TabIndex = 1
        Me.texte_soc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label12.Location = New System.Drawing.Point(0, 84)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 42)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Base"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'base_cc
        '
        Me.base_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.base_cc.Location = New System.Drawing.Point(44, 84)
        Me.base_cc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.base_cc.Name = "base_cc"
        Me.base_cc.Size = New System.Drawing.Size(42, 42)
        Me.base_cc.TabIndex = 2
        Me.base_cc.Text = "0"
        Me.base_cc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'base_ct
        '
        Me.base_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.base_ct.Location = New System.Drawing.Point(90, 84)
        Me.base_ct.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.base_ct.Name = "base_ct"
        Me.base_ct.Size = New System.Drawing.Size(42, 42)
        Me.base_ct.TabIndex = 3
        Me.base_ct.Text = "0"
        Me.base_ct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'base_f
        '
        Me.base_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.base_f.Location = New System.Drawing.Point(136, 84)
        Me.base_f.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.base_f.Name = "base_f"
        Me.base_f.Size = New System.Drawing.Size(42, 42)
        Me.base_f.TabIndex = 4
        Me.base_f.Text = "0"
        Me.base_f.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'base_e
        '
        Me.base_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.base_e.Location = New System.Drawing.Point(182, 84)
        Me.base_e.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.base_e.Name = "base_e"
        Me.base_e.Size = New System.Drawing.Size(42, 42)
        Me.base_e.TabIndex = 5
        Me.base_e.Text = "0"
        Me.base_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'base_ag
        '
        Me.base_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.base_ag.Location = New System.Drawing.Point(228, 84)
        Me.base_ag.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.base_ag.Name = "base_ag"
        Me.base_ag.Size = New System.Drawing.Size(42, 42)
        Me.base_ag.TabIndex = 6
        Me.base_ag.Text = "0"
        Me.base_ag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'base_int
        '
        Me.base_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.base_int.Location = New System.Drawing.Point(274, 84)
        Me.base_int.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.base_int.Name = "base_int"
        Me.base_int.Size = New System.Drawing.Size(42, 42)
        Me.base_int.TabIndex = 7
        Me.base_int.Text = "0"
        Me.base_int.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'base_per
        '
        Me.base_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.base_per.Location = New System.Drawing.Point(320, 84)
        Me.base_per.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.base_per.Name = "base_per"
        Me.base_per.Size = New System.Drawing.Size(42, 42)
        Me.base_per.TabIndex = 8
        Me.base_per.Text = "0"
        Me.base_per.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'base_fm
        '
        Me.base_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.base_fm.Location = New System.Drawing.Point(366, 84)
        Me.base_fm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.base_fm.Name = "base_fm"
        Me.base_fm.Size = New System.Drawing.Size(42, 42)
        Me.base_fm.TabIndex = 9
        Me.base_fm.Text = "0"
        Me.base_fm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'base_soc
        '
        Me.base_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.base_soc.Location = New System.Drawing.Point(412, 84)
        Me.base_soc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.base_soc.Name = "base_soc"
        Me.base_soc.Size = New System.Drawing.Size(42, 42)
        Me.base_soc.TabIndex = 10
        Me.base_soc.Text = "0"
        Me.base_soc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(0, 126)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 42)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Divers"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'divers_cc
        '
        Me.divers_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.divers_cc.Location = New System.Drawing.Point(44, 126)
        Me.divers_cc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.divers_cc.Name = "divers_cc"
        Me.divers_cc.Size = New System.Drawing.Size(42, 42)
        Me.divers_cc.TabIndex = 11
        Me.divers_cc.Text = "0"
        Me.divers_cc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'divers_ct
        '
        Me.divers_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.divers_ct.Location = New System.Drawing.Point(90, 126)
        Me.divers_ct.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.divers_ct.Name = "divers_ct"
        Me.divers_ct.Size = New System.Drawing.Size(42, 42)
        Me.divers_ct.TabIndex = 12
        Me.divers_ct.Text = "0"
        Me.divers_ct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'divers_f
        '
        Me.divers_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.divers_f.Location = New System.Drawing.Point(136, 126)
        Me.divers_f.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.divers_f.Name = "divers_f"
        Me.divers_f.Size = New System.Drawing.Size(42, 42)
        Me.divers_f.TabIndex = 13
        Me.divers_f.Text = "0"
        Me.divers_f.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'divers_e
        '
        Me.divers_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.divers_e.Location = New System.Drawing.Point(182, 126)
        Me.divers_e.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.divers_e.Name = "divers_e"
        Me.divers_e.Size = New System.Drawing.Size(42, 42)
        Me.divers_e.TabIndex = 14
        Me.divers_e.Text = "0"
        Me.divers_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'divers_ag
        '
        Me.divers_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.divers_ag.Location = New System.Drawing.Point(228, 126)
        Me.divers_ag.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.divers_ag.Name = "divers_ag"
        Me.divers_ag.Size = New System.Drawing.Size(42, 42)
        Me.divers_ag.TabIndex = 15
        Me.divers_ag.Text = "0"
        Me.divers_ag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'divers_int
        '
        Me.divers_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.divers_int.Location = New System.Drawing.Point(274, 126)
        Me.divers_int.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.divers_int.Name = "divers_int"
        Me.divers_int.Size = New System.Drawing.Size(42, 42)
        Me.divers_int.TabIndex = 16
        Me.divers_int.Text = "0"
        Me.divers_int.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'divers_per
        '
        Me.divers_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.divers_per.Location = New System.Drawing.Point(320, 126)
        Me.divers_per.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.divers_per.Name = "divers_per"
        Me.divers_per.Size = New System.Drawing.Size(42, 42)
        Me.divers_per.TabIndex = 17
        Me.divers_per.Text = "0"
        Me.divers_per.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'divers_fm
        '
        Me.divers_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.divers_fm.Location = New System.Drawing.Point(366, 126)
        Me.divers_fm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.divers_fm.Name = "divers_fm"
        Me.divers_fm.Size = New System.Drawing.Size(42, 42)
        Me.divers_fm.TabIndex = 18
        Me.divers_fm.Text = "0"
        Me.divers_fm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'divers_soc
        '
        Me.divers_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.divers_soc.Location = New System.Drawing.Point(412, 126)
        Me.divers_soc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.divers_soc.Name = "divers_soc"
        Me.divers_soc.Size = New System.Drawing.Size(42, 42)
        Me.divers_soc.TabIndex = 19
        Me.divers_soc.Text = "0"
        Me.divers_soc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label18.Location = New System.Drawing.Point(0, 168)
        Me.Label18.Margin = New System.Windows.Forms.Padding(0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(42, 42)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "Total"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'total_cc
        '
        Me.total_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_cc.Location = New System.Drawing.Point(44, 168)
        Me.total_cc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.total_cc.Name = "total_cc"
        Me.total_cc.Size = New System.Drawing.Size(42, 42)
        Me.total_cc.TabIndex = 20
        Me.total_cc.Text = "0"
        Me.total_cc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'total_ct
        '
        Me.total_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_ct.Location = New System.Drawing.Point(90, 168)
        Me.total_ct.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.total_ct.Name = "total_ct"
        Me.total_ct.Size = New System.Drawing.Size(42, 42)
        Me.total_ct.TabIndex = 21
        Me.total_ct.Text = "0"
        Me.total_ct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'total_f
        '
        Me.total_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_f.Location = New System.Drawing.Point(136, 168)
        Me.total_f.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.total_f.Name = "total_f"
        Me.total_f.Size = New System.Drawing.Size(42, 42)
        Me.total_f.TabIndex = 22
        Me.total_f.Text = "0"
        Me.total_f.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'total_e
        '
        Me.total_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_e.Location = New System.Drawing.Point(182, 168)
        Me.total_e.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.total_e.Name = "total_e"
        Me.total_e.Size = New System.Drawing.Size(42, 42)
        Me.total_e.TabIndex = 23
        Me.total_e.Text = "0"
        Me.total_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'total_ag
        '
        Me.total_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_ag.Location = New System.Drawing.Point(228, 168)
        Me.total_ag.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.total_ag.Name = "total_ag"
        Me.total_ag.Size = New System.Drawing.Size(42, 42)
        Me.total_ag.TabIndex = 24
        Me.total_ag.Text = "0"
        Me.total_ag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'total_int
        '
        Me.total_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_int.Location = New System.Drawing.Point(274, 168)
        Me.total_int.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.total_int.Name = "total_int"
        Me.total_int.Size = New System.Drawing.Size(42, 42)
        Me.total_int.TabIndex = 25
        Me.total_int.Text = "0"
        Me.total_int.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'total_per
        '
        Me.total_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_per.Location = New System.Drawing.Point(320, 168)
        Me.total_per.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.total_per.Name = "total_per"
        Me.total_per.Size = New System.Drawing.Size(42, 42)
        Me.total_per.TabIndex = 26
        Me.total_per.Text = "0"
        Me.total_per.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'total_fm
        '
        Me.total_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_fm.Location = New System.Drawing.Point(366, 168)
        Me.total_fm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.total_fm.Name = "total_fm"
        Me.total_fm.Size = New System.Drawing.Size(42, 42)
        Me.total_fm.TabIndex = 27
        Me.total_fm.Text = "0"
        Me.total_fm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'total_soc
        '
        Me.total_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_soc.Location = New System.Drawing.Point(412, 168)
        Me.total_soc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.total_soc.Name = "total_soc"
        Me.total_soc.Size = New System.Drawing.Size(42, 42)
        Me.total_soc.TabIndex = 28
        Me.total_soc.Text = "0"
        Me.total_soc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label19.Location = New System.Drawing.Point(0, 210)
        Me.Label19.Margin = New System.Windows.Forms.Padding(0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(42, 42)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "Amel."
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel2.Controls.Add(Me.CheckBox_cc1)
        Me.FlowLayoutPanel2.Controls.Add(Me.CheckBox_cc2)
        Me.FlowLayoutPanel2.Controls.Add(Me.CheckBox_cc3)
        Me.FlowLayoutPanel2.Controls.Add(Me.CheckBox_cc4)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(44, 210)
        Me.FlowLayoutPanel2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(42, 42)
        Me.FlowLayoutPanel2.TabIndex = 10
        '
        'CheckBox_cc1
        '
        Me.CheckBox_cc1.AutoCheck = False
        Me.CheckBox_cc1.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox_cc1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_cc1.Name = "CheckBox_cc1"
        Me.CheckBox_cc1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_cc1.TabIndex = 2
        Me.CheckBox_cc1.Text = "CheckBox1"
        Me.CheckBox_cc1.UseVisualStyleBackColor = True
        '
        'CheckBox_cc2
        '
        Me.CheckBox_cc2.AutoCheck = False
        Me.CheckBox_cc2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_cc2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_cc2.Name = "CheckBox_cc2"
        Me.CheckBox_cc2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_cc2.TabIndex = 3
        Me.CheckBox_cc2.Text = "CheckBox2"
        Me.CheckBox_cc2.UseVisualStyleBackColor = True
        '
        'CheckBox_cc3
        '
        Me.CheckBox_cc3.AutoCheck = False
        Me.CheckBox_cc3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_cc3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_cc3.Name = "CheckBox_cc3"
        Me.CheckBox_cc3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_cc3.TabIndex = 4
        Me.CheckBox_cc3.Text = "CheckBox3"
        Me.CheckBox_cc3.UseVisualStyleBackColor = True
        '
        'CheckBox_cc4
        '
        Me.CheckBox_cc4.AutoCheck = False
        Me.CheckBox_cc4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_cc4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_cc4.Name = "CheckBox_cc4"
        Me.CheckBox_cc4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_cc4.TabIndex = 5
        Me.CheckBox_cc4.Text = "CheckBox4"
        Me.CheckBox_cc4.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel3.Controls.Add(Me.CheckBox_ct1)
        Me.FlowLayoutPanel3.Controls.Add(Me.CheckBox_ct2)
        Me.FlowLayoutPanel3.Controls.Add(Me.CheckBox_ct3)
        Me.FlowLayoutPanel3.Controls.Add(Me.CheckBox_ct4)
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(90, 210)
        Me.FlowLayoutPanel3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(42, 42)
        Me.FlowLayoutPanel3.TabIndex = 10
        '
        'CheckBox_ct1
        '
        Me.CheckBox_ct1.AutoCheck = False
        Me.CheckBox_ct1.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox_ct1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_ct1.Name = "CheckBox_ct1"
        Me.CheckBox_ct1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_ct1.TabIndex = 2
        Me.CheckBox_ct1.Text = "CheckBox1"
        Me.CheckBox_ct1.UseVisualStyleBackColor = True
        '
        'CheckBox_ct2
        '
        Me.CheckBox_ct2.AutoCheck = False
        Me.CheckBox_ct2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_ct2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_ct2.Name = "CheckBox_ct2"
        Me.CheckBox_ct2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_ct2.TabIndex = 3
        Me.CheckBox_ct2.Text = "CheckBox2"
        Me.CheckBox_ct2.UseVisualStyleBackColor = True
        '
        'CheckBox_ct3
        '
        Me.CheckBox_ct3.AutoCheck = False
        Me.CheckBox_ct3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_ct3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_ct3.Name = "CheckBox_ct3"
        Me.CheckBox_ct3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_ct3.TabIndex = 4
        Me.CheckBox_ct3.Text = "CheckBox3"
        Me.CheckBox_ct3.UseVisualStyleBackColor = True
        '
        'CheckBox_ct4
        '
        Me.CheckBox_ct4.AutoCheck = False
        Me.CheckBox_ct4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_ct4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_ct4.Name = "CheckBox_ct4"
        Me.CheckBox_ct4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_ct4.TabIndex = 5
        Me.CheckBox_ct4.Text = "CheckBox4"
        Me.CheckBox_ct4.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel4
        '
        Me.FlowLayoutPanel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel4.Controls.Add(Me.CheckBox_f1)
        Me.FlowLayoutPanel4.Controls.Add(Me.CheckBox_f2)
        Me.FlowLayoutPanel4.Controls.Add(Me.CheckBox_f3)
        Me.FlowLayoutPanel4.Controls.Add(Me.CheckBox_f4)
        Me.FlowLayoutPanel4.Location = New System.Drawing.Point(136, 210)
        Me.FlowLayoutPanel4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        Me.FlowLayoutPanel4.Size = New System.Drawing.Size(42, 42)
        Me.FlowLayoutPanel4.TabIndex = 11
        '
        'CheckBox_f1
        '
        Me.CheckBox_f1.AutoCheck = False
        Me.CheckBox_f1.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox_f1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_f1.Name = "CheckBox_f1"
        Me.CheckBox_f1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_f1.TabIndex = 2
        Me.CheckBox_f1.Text = "CheckBox1"
        Me.CheckBox_f1.UseVisualStyleBackColor = True
        '
        'CheckBox_f2
        '
        Me.CheckBox_f2.AutoCheck = False
        Me.CheckBox_f2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_f2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_f2.Name = "CheckBox_f2"
        Me.CheckBox_f2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_f2.TabIndex = 3
        Me.CheckBox_f2.Text = "CheckBox2"
        Me.CheckBox_f2.UseVisualStyleBackColor = True
        '
        'CheckBox_f3
        '
        Me.CheckBox_f3.AutoCheck = False
        Me.CheckBox_f3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_f3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_f3.Name = "CheckBox_f3"
        Me.CheckBox_f3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_f3.TabIndex = 4
        Me.CheckBox_f3.Text = "CheckBox3"
        Me.CheckBox_f3.UseVisualStyleBackColor = True
        '
        'CheckBox_f4
        '
        Me.CheckBox_f4.AutoCheck = False
        Me.CheckBox_f4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_f4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_f4.Name = "CheckBox_f4"
        Me.CheckBox_f4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_f4.TabIndex = 5
        Me.CheckBox_f4.Text = "CheckBox4"
        Me.CheckBox_f4.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel5
        '
        Me.FlowLayoutPanel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel5.Controls.Add(Me.CheckBox_e1)
        Me.FlowLayoutPanel5.Controls.Add(Me.CheckBox_e2)
        Me.FlowLayoutPanel5.Controls.Add(Me.CheckBox_e3)
        Me.FlowLayoutPanel5.Controls.Add(Me.CheckBox_e4)
        Me.FlowLayoutPanel5.Location = New System.Drawing.Point(182, 210)
        Me.FlowLayoutPanel5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel5.Name = "FlowLayoutPanel5"
        Me.FlowLayoutPanel5.Size = New System.Drawing.Size(42, 42)
        Me.FlowLayoutPanel5.TabIndex = 11
        '
        'CheckBox_e1
        '
        Me.CheckBox_e1.AutoCheck = False
        Me.CheckBox_e1.Location = New System.Drawing.Point(3, 1)
    End Sub
End Class
