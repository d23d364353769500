Partial Class DH_perso_v3
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_cc)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label13)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_modif_cc)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_modif_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_modif_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_modif_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_modif_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_modif_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_modif_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_modif_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_modif_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label132)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_cc)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label19)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel_cc)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label131)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_c)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label18)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_total_cc)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_total_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_total_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_total_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_total_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_total_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_total_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_total_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_total_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label21)
        Me.FlowLayoutPanel1.Controls.Add(Me.caracs_aleat)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(4, 19)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(622, 480)
        Me.FlowLayoutPanel1.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Margin = New System.Windows.Forms.Padding(0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 52)
        Me.Label10.TabIndex = 10
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(59, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 51)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "CC"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label5, "Capacité de Combat")
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(120, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 51)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "CT"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label6, "Capacité de Tir")
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(181, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 51)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "F"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label7, "Force")
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(242, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 51)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "E"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label8, "Endurance")
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(303, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 51)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "AG"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label14, "Agilité")
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(364, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 51)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "INT"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label15, "Intelligence")
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(425, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 51)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "PER"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label9, "Perception")
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(486, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(55, 51)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "FM"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label16, "Force Mentale")
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(547, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(55, 51)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "SOC"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label17, "Sociabilité")
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(0, 52)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 51)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Jet"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label11, "Jet de caractéristique (2d10, peut être déterminé aléatoirement par le programme)" & _
        "")
        '
        'texte_cc
        '
        Me.texte_cc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.texte_cc.Location = New System.Drawing.Point(58, 52)
        Me.texte_cc.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.texte_cc.MaxLength = 2
        Me.texte_cc.Multiline = True
        Me.texte_cc.Name = "texte_cc"
        Me.texte_cc.Size = New System.Drawing.Size(55, 51)
        Me.texte_cc.TabIndex = 1
        Me.texte_cc.Text = "2d10"
        Me.texte_cc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_ct
        '
        Me.texte_ct.Location = New System.Drawing.Point(119, 52)
        Me.texte_ct.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.texte_ct.MaxLength = 2
        Me.texte_ct.Multiline = True
        Me.texte_ct.Name = "texte_ct"
        Me.texte_ct.Size = New System.Drawing.Size(55, 51)
        Me.texte_ct.TabIndex = 1
        Me.texte_ct.Text = "2d10"
        Me.texte_ct.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_f
        '
        Me.texte_f.Location = New System.Drawing.Point(180, 52)
        Me.texte_f.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.texte_f.MaxLength = 2
        Me.texte_f.Multiline = True
        Me.texte_f.Name = "texte_f"
        Me.texte_f.Size = New System.Drawing.Size(55, 51)
        Me.texte_f.TabIndex = 1
        Me.texte_f.Text = "2d10"
        Me.texte_f.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_e
        '
        Me.texte_e.Location = New System.Drawing.Point(241, 52)
        Me.texte_e.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.texte_e.MaxLength = 2
        Me.texte_e.Multiline = True
        Me.texte_e.Name = "texte_e"
        Me.texte_e.Size = New System.Drawing.Size(55, 51)
        Me.texte_e.TabIndex = 1
        Me.texte_e.Text = "2d10"
        Me.texte_e.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_ag
        '
        Me.texte_ag.Location = New System.Drawing.Point(302, 52)
        Me.texte_ag.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.texte_ag.MaxLength = 2
        Me.texte_ag.Multiline = True
        Me.texte_ag.Name = "texte_ag"
        Me.texte_ag.Size = New System.Drawing.Size(55, 51)
        Me.texte_ag.TabIndex = 1
        Me.texte_ag.Text = "2d10"
        Me.texte_ag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_int
        '
        Me.texte_int.Location = New System.Drawing.Point(363, 52)
        Me.texte_int.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.texte_int.MaxLength = 2
        Me.texte_int.Multiline = True
        Me.texte_int.Name = "texte_int"
        Me.texte_int.Size = New System.Drawing.Size(55, 51)
        Me.texte_int.TabIndex = 1
        Me.texte_int.Text = "2d10"
        Me.texte_int.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_per
        '
        Me.texte_per.Location = New System.Drawing.Point(424, 52)
        Me.texte_per.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.texte_per.MaxLength = 2
        Me.texte_per.Multiline = True
        Me.texte_per.Name = "texte_per"
        Me.texte_per.Size = New System.Drawing.Size(55, 51)
        Me.texte_per.TabIndex = 1
        Me.texte_per.Text = "2d10"
        Me.texte_per.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_fm
        '
        Me.texte_fm.Location = New System.Drawing.Point(485, 52)
        Me.texte_fm.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.texte_fm.MaxLength = 2
        Me.texte_fm.Multiline = True
        Me.texte_fm.Name = "texte_fm"
        Me.texte_fm.Size = New System.Drawing.Size(55, 51)
        Me.texte_fm.TabIndex = 1
        Me.texte_fm.Text = "2d10"
        Me.texte_fm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_soc
        '
        Me.texte_soc.Location = New System.Drawing.Point(546, 52)
        Me.texte_soc.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.texte_soc.MaxLength = 2
        Me.texte_soc.Multiline = True
        Me.texte_soc.Name = "texte_soc"
        Me.texte_soc.Size = New System.Drawing.Size(55, 51)
        Me.texte_soc.TabIndex = 1
        Me.texte_soc.Text = "2d10"
        Me.texte_soc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label12.Location = New System.Drawing.Point(0, 103)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(55, 51)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Base"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label12, "Les scores de base déterminés par le monde d'origine")
        '
        'label_base_cc
        '
        Me.label_base_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_cc.Location = New System.Drawing.Point(58, 103)
        Me.label_base_cc.Name = "label_base_cc"
        Me.label_base_cc.Size = New System.Drawing.Size(55, 51)
        Me.label_base_cc.TabIndex = 2
        Me.label_base_cc.Text = "0"
        Me.label_base_cc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_ct
        '
        Me.label_base_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_ct.Location = New System.Drawing.Point(119, 103)
        Me.label_base_ct.Name = "label_base_ct"
        Me.label_base_ct.Size = New System.Drawing.Size(55, 51)
        Me.label_base_ct.TabIndex = 3
        Me.label_base_ct.Text = "0"
        Me.label_base_ct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_f
        '
        Me.label_base_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_f.Location = New System.Drawing.Point(180, 103)
        Me.label_base_f.Name = "label_base_f"
        Me.label_base_f.Size = New System.Drawing.Size(55, 51)
        Me.label_base_f.TabIndex = 4
        Me.label_base_f.Text = "0"
        Me.label_base_f.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_e
        '
        Me.label_base_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_e.Location = New System.Drawing.Point(241, 103)
        Me.label_base_e.Name = "label_base_e"
        Me.label_base_e.Size = New System.Drawing.Size(55, 51)
        Me.label_base_e.TabIndex = 5
        Me.label_base_e.Text = "0"
        Me.label_base_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_ag
        '
        Me.label_base_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_ag.Location = New System.Drawing.Point(302, 103)
        Me.label_base_ag.Name = "label_base_ag"
        Me.label_base_ag.Size = New System.Drawing.Size(55, 51)
        Me.label_base_ag.TabIndex = 6
        Me.label_base_ag.Text = "0"
        Me.label_base_ag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_int
        '
        Me.label_base_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_int.Location = New System.Drawing.Point(363, 103)
        Me.label_base_int.Name = "label_base_int"
        Me.label_base_int.Size = New System.Drawing.Size(55, 51)
        Me.label_base_int.TabIndex = 7
        Me.label_base_int.Text = "0"
        Me.label_base_int.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_per
        '
        Me.label_base_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_per.Location = New System.Drawing.Point(424, 103)
        Me.label_base_per.Name = "label_base_per"
        Me.label_base_per.Size = New System.Drawing.Size(55, 51)
        Me.label_base_per.TabIndex = 8
        Me.label_base_per.Text = "0"
        Me.label_base_per.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_fm
        '
        Me.label_base_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_fm.Location = New System.Drawing.Point(485, 103)
        Me.label_base_fm.Name = "label_base_fm"
        Me.label_base_fm.Size = New System.Drawing.Size(55, 51)
        Me.label_base_fm.TabIndex = 9
        Me.label_base_fm.Text = "0"
        Me.label_base_fm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_soc
        '
        Me.label_base_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_soc.Location = New System.Drawing.Point(546, 103)
        Me.label_base_soc.Name = "label_base_soc"
        Me.label_base_soc.Size = New System.Drawing.Size(55, 51)
        Me.label_base_soc.TabIndex = 10
        Me.label_base_soc.Text = "0"
        Me.label_base_soc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(0, 154)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 51)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Modif."
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label13, "Les divers modificateurs appliqués")
        '
        'label_modif_cc
        '
        Me.label_modif_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_cc.Location = New System.Drawing.Point(58, 154)
        Me.label_modif_cc.Name = "label_modif_cc"
        Me.label_modif_cc.Size = New System.Drawing.Size(55, 51)
        Me.label_modif_cc.TabIndex = 11
        Me.label_modif_cc.Text = "0"
        Me.label_modif_cc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_ct
        '
        Me.label_modif_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_ct.Location = New System.Drawing.Point(119, 154)
        Me.label_modif_ct.Name = "label_modif_ct"
        Me.label_modif_ct.Size = New System.Drawing.Size(55, 51)
        Me.label_modif_ct.TabIndex = 12
        Me.label_modif_ct.Text = "0"
        Me.label_modif_ct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_f
        '
        Me.label_modif_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_f.Location = New System.Drawing.Point(180, 154)
        Me.label_modif_f.Name = "label_modif_f"
        Me.label_modif_f.Size = New System.Drawing.Size(55, 51)
        Me.label_modif_f.TabIndex = 13
        Me.label_modif_f.Text = "0"
        Me.label_modif_f.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_e
        '
        Me.label_modif_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_e.Location = New System.Drawing.Point(241, 154)
        Me.label_modif_e.Name = "label_modif_e"
        Me.label_modif_e.Size = New System.Drawing.Size(55, 51)
        Me.label_modif_e.TabIndex = 14
        Me.label_modif_e.Text = "0"
        Me.label_modif_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_ag
        '
        Me.label_modif_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_ag.Location = New System.Drawing.Point(302, 154)
        Me.label_modif_ag.Name = "label_modif_ag"
        Me.label_modif_ag.Size = New System.Drawing.Size(55, 51)
        Me.label_modif_ag.TabIndex = 15
        Me.label_modif_ag.Text = "0"
        Me.label_modif_ag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_int
        '
        Me.label_modif_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_int.Location = New System.Drawing.Point(363, 154)
        Me.label_modif_int.Name = "label_modif_int"
        Me.label_modif_int.Size = New System.Drawing.Size(55, 51)
        Me.label_modif_int.TabIndex = 16
        Me.label_modif_int.Text = "0"
        Me.label_modif_int.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_per
        '
        Me.label_modif_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_per.Location = New System.Drawing.Point(424, 154)
        Me.label_modif_per.Name = "label_modif_per"
        Me.label_modif_per.Size = New System.Drawing.Size(55, 51)
        Me.label_modif_per.TabIndex = 17
        Me.label_modif_per.Text = "0"
        Me.label_modif_per.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_fm
        '
        Me.label_modif_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_fm.Location = New System.Drawing.Point(485, 154)
        Me.label_modif_fm.Name = "label_modif_fm"
        Me.label_modif_fm.Size = New System.Drawing.Size(55, 51)
        Me.label_modif_fm.TabIndex = 18
        Me.label_modif_fm.Text = "0"
        Me.label_modif_fm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_soc
        '
        Me.label_modif_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_soc.Location = New System.Drawing.Point(546, 154)
        Me.label_modif_soc.Name = "label_modif_soc"
        Me.label_modif_soc.Size = New System.Drawing.Size(55, 51)
        Me.label_modif_soc.TabIndex = 19
        Me.label_modif_soc.Text = "0"
        Me.label_modif_soc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label132
        '
        Me.Label132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label132.Location = New System.Drawing.Point(0, 205)
        Me.Label132.Margin = New System.Windows.Forms.Padding(0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(55, 51)
        Me.Label132.TabIndex = 53
        Me.Label132.Text = "Modif. non multipliable"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label132, "Les modificateurs qui ne sont pas multipliables dans le calcul du bonus de caract" & _
        "éristique")
        '
        'label_bonus_non_mult_cc
        '
        Me.label_bonus_non_mult_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_non_mult_cc.Location = New System.Drawing.Point(58, 205)
        Me.label_bonus_non_mult_cc.Name = "label_bonus_non_mult_cc"
        Me.label_bonus_non_mult_cc.Size = New System.Drawing.Size(55, 51)
        Me.label_bonus_non_mult_cc.TabIndex = 54
        Me.label_bonus_non_mult_cc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_non_mult_ct
        '
        Me.label_bonus_non_mult_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_non_mult_ct.Location = New System.Drawing.Point(119, 205)
        Me.label_bonus_non_mult_ct.Name = "label_bonus_non_mult_ct"
        Me.label_bonus_non_mult_ct.Size = New System.Drawing.Size(55, 51)
        Me.label_bonus_non_mult_ct.TabIndex = 55
        Me.label_bonus_non_mult_ct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_non_mult_f
        '
        Me.label_bonus_non_mult_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_non_mult_f.Location = New System.Drawing.Point(180, 205)
        Me.label_bonus_non_mult_f.Name = "label_bonus_non_mult_f"
        Me.label_bonus_non_mult_f.Size = New System.Drawing.Size(55, 51)
        Me.label_bonus_non_mult_f.TabIndex = 56
        Me.label_bonus_non_mult_f.Text = "0"
        Me.label_bonus_non_mult_f.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_non_mult_e
        '
        Me.label_bonus_non_mult_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_non_mult_e.Location = New System.Drawing.Point(241, 205)
        Me.label_bonus_non_mult_e.Name = "label_bonus_non_mult_e"
        Me.label_bonus_non_mult_e.Size = New System.Drawing.Size(55, 51)
        Me.label_bonus_non_mult_e.TabIndex = 57
        Me.label_bonus_non_mult_e.Text = "0"
        Me.label_bonus_non_mult_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_non_mult_ag
        '
        Me.label_bonus_non_mult_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_non_mult_ag.Location = New System.Drawing.Point(302, 205)
        Me.label_bonus_non_mult_ag.Name = "label_bonus_non_mult_ag"
        Me.label_bonus_non_mult_ag.Size = New System.Drawing.Size(55, 51)
        Me.label_bonus_non_mult_ag.TabIndex = 58
        Me.label_bonus_non_mult_ag.Text = "0"
        Me.label_bonus_non_mult_ag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_non_mult_int
        '
        Me.label_bonus_non_mult_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_non_mult_int.Location = New System.Drawing.Point(363, 205)
        Me.label_bonus_non_mult_int.Name = "label_bonus_non_mult_int"
        Me.label_bonus_non_mult_int.Size = New System.Drawing.Size(55, 51)
        Me.label_bonus_non_mult_int.TabIndex = 59
        Me.label_bonus_non_mult_int.Text = "0"
        Me.label_bonus_non_mult_int.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_non_mult_per
        '
        Me.label_bonus_non_mult_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_non_mult_per.Location = New System.Drawing.Point(424, 205)
        Me.label_bonus_non_mult_per.Name = "label_bonus_non_mult_per"
        Me.label_bonus_non_mult_per.Size = New System.Drawing.Size(55, 51)
        Me.label_bonus_non_mult_per.TabIndex = 60
        Me.label_bonus_non_mult_per.Text = "0"
        Me.label_bonus_non_mult_per.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_non_mult_fm
        '
        Me.label_bonus_non_mult_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_non_mult_fm.Location = New System.Drawing.Point(485, 205)
        Me.label_bonus_non_mult_fm.Name = "label_bonus_non_mult_fm"
        Me.label_bonus_non_mult_fm.Size = New System.Drawing.Size(55, 51)
        Me.label_bonus_non_mult_fm.TabIndex = 61
        Me.label_bonus_non_mult_fm.Text = "0"
        Me.label_bonus_non_mult_fm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_non_mult_soc
        '
        Me.label_bonus_non_mult_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_non_mult_soc.Location = New System.Drawing.Point(546, 205)
        Me.label_bonus_non_mult_soc.Name = "label_bonus_non_mult_soc"
        Me.label_bonus_non_mult_soc.Size = New System.Drawing.Size(55, 51)
        Me.label_bonus_non_mult_soc.TabIndex = 62
        Me.label_bonus_non_mult_soc.Text = "0"
        Me.label_bonus_non_mult_soc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label19.Location = New System.Drawing.Point(0, 256)
        Me.Label19.Margin = New System.Windows.Forms.Padding(0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(55, 75)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "Amel."
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label19, "Les améliorations de caractéristiques achetées")
        '
        'FlowLayoutPanel_cc
        '
        Me.FlowLayoutPanel_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel_cc.Controls.Add(Me.CheckBox_cc_1)
        Me.FlowLayoutPanel_cc.Controls.Add(Me.CheckBox_cc_2)
        Me.FlowLayoutPanel_cc.Controls.Add(Me.CheckBox_cc_3)
        Me.FlowLayoutPanel_cc.Controls.Add(Me.CheckBox_cc_4)
        Me.FlowLayoutPanel_cc.Controls.Add(Me.CheckBox_cc_5)
        Me.FlowLayoutPanel_cc.Controls.Add(Me.CheckBox_cc_6)
        Me.FlowLayoutPanel_cc.Location = New System.Drawing.Point(58, 256)
        Me.FlowLayoutPanel_cc.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.FlowLayoutPanel_cc.Name = "FlowLayoutPanel_cc"
        Me.FlowLayoutPanel_cc.Size = New System.Drawing.Size(55, 75)
        Me.FlowLayoutPanel_cc.TabIndex = 10
        '
        'CheckBox_cc_1
        '
        Me.CheckBox_cc_1.AutoCheck = False
        Me.CheckBox_cc_1.Location = New System.Drawing.Point(4, 1)
        Me.CheckBox_cc_1.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_cc_1.Name = "CheckBox_cc_1"
        Me.CheckBox_cc_1.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_cc_1.TabIndex = 2
        Me.CheckBox_cc_1.Text = "CheckBox1"
        Me.CheckBox_cc_1.UseVisualStyleBackColor = True
        '
        'CheckBox_cc_2
        '
        Me.CheckBox_cc_2.AutoCheck = False
        Me.CheckBox_cc_2.Location = New System.Drawing.Point(30, 1)
        Me.CheckBox_cc_2.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_cc_2.Name = "CheckBox_cc_2"
        Me.CheckBox_cc_2.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_cc_2.TabIndex = 3
        Me.CheckBox_cc_2.Text = "CheckBox2"
        Me.CheckBox_cc_2.UseVisualStyleBackColor = True
        '
        'CheckBox_cc_3
        '
        Me.CheckBox_cc_3.AutoCheck = False
        Me.CheckBox_cc_3.Location = New System.Drawing.Point(4, 24)
        Me.CheckBox_cc_3.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_cc_3.Name = "CheckBox_cc_3"
        Me.CheckBox_cc_3.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_cc_3.TabIndex = 4
        Me.CheckBox_cc_3.Text = "CheckBox3"
        Me.CheckBox_cc_3.UseVisualStyleBackColor = True
        '
        'CheckBox_cc_4
        '
        Me.CheckBox_cc_4.AutoCheck = False
        Me.CheckBox_cc_4.Location = New System.Drawing.Point(30, 24)
        Me.CheckBox_cc_4.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_cc_4.Name = "CheckBox_cc_4"
        Me.CheckBox_cc_4.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_cc_4.TabIndex = 5
        Me.CheckBox_cc_4.Text = "CheckBox4"
        Me.CheckBox_cc_4.UseVisualStyleBackColor = True
        '
        'CheckBox_cc_5
        '
        Me.CheckBox_cc_5.AutoCheck = False
        Me.CheckBox_cc_5.Location = New System.Drawing.Point(4, 47)
        Me.CheckBox_cc_5.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_cc_5.Name = "CheckBox_cc_5"
        Me.CheckBox_cc_5.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_cc_5.TabIndex = 6
        Me.CheckBox_cc_5.Text = "CheckBox4"
        Me.CheckBox_cc_5.UseVisualStyleBackColor = True
        '
        'CheckBox_cc_6
        '
        Me.CheckBox_cc_6.AutoCheck = False
        Me.CheckBox_cc_6.Location = New System.Drawing.Point(30, 47)
        Me.CheckBox_cc_6.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_cc_6.Name = "CheckBox_cc_6"
        Me.CheckBox_cc_6.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_cc_6.TabIndex = 7
        Me.CheckBox_cc_6.Text = "CheckBox4"
        Me.CheckBox_cc_6.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel_ct
        '
        Me.FlowLayoutPanel_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel_ct.Controls.Add(Me.CheckBox_ct_1)
        Me.FlowLayoutPanel_ct.Controls.Add(Me.CheckBox_ct_2)
        Me.FlowLayoutPanel_ct.Controls.Add(Me.CheckBox_ct_3)
        Me.FlowLayoutPanel_ct.Controls.Add(Me.CheckBox_ct_4)
        Me.FlowLayoutPanel_ct.Controls.Add(Me.CheckBox_ct_5)
        Me.FlowLayoutPanel_ct.Controls.Add(Me.CheckBox_ct_6)
        Me.FlowLayoutPanel_ct.Location = New System.Drawing.Point(119, 256)
        Me.FlowLayoutPanel_ct.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.FlowLayoutPanel_ct.Name = "FlowLayoutPanel_ct"
        Me.FlowLayoutPanel_ct.Size = New System.Drawing.Size(55, 75)
        Me.FlowLayoutPanel_ct.TabIndex = 10
        '
        'CheckBox_ct_1
        '
        Me.CheckBox_ct_1.AutoCheck = False
        Me.CheckBox_ct_1.Location = New System.Drawing.Point(4, 1)
        Me.CheckBox_ct_1.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_ct_1.Name = "CheckBox_ct_1"
        Me.CheckBox_ct_1.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_ct_1.TabIndex = 2
        Me.CheckBox_ct_1.Text = "CheckBox1"
        Me.CheckBox_ct_1.UseVisualStyleBackColor = True
        '
        'CheckBox_ct_2
        '
        Me.CheckBox_ct_2.AutoCheck = False
        Me.CheckBox_ct_2.Location = New System.Drawing.Point(30, 1)
        Me.CheckBox_ct_2.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_ct_2.Name = "CheckBox_ct_2"
        Me.CheckBox_ct_2.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_ct_2.TabIndex = 3
        Me.CheckBox_ct_2.Text = "CheckBox2"
        Me.CheckBox_ct_2.UseVisualStyleBackColor = True
        '
        'CheckBox_ct_3
        '
        Me.CheckBox_ct_3.AutoCheck = False
        Me.CheckBox_ct_3.Location = New System.Drawing.Point(4, 24)
        Me.CheckBox_ct_3.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_ct_3.Name = "CheckBox_ct_3"
        Me.CheckBox_ct_3.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_ct_3.TabIndex = 4
        Me.CheckBox_ct_3.Text = "CheckBox3"
        Me.CheckBox_ct_3.UseVisualStyleBackColor = True
        '
        'CheckBox_ct_4
        '
        Me.CheckBox_ct_4.AutoCheck = False
        Me.CheckBox_ct_4.Location = New System.Drawing.Point(30, 24)
        Me.CheckBox_ct_4.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_ct_4.Name = "CheckBox_ct_4"
        Me.CheckBox_ct_4.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_ct_4.TabIndex = 5
        Me.CheckBox_ct_4.Text = "CheckBox4"
        Me.CheckBox_ct_4.UseVisualStyleBackColor = True
        '
        'CheckBox_ct_5
        '
        Me.CheckBox_ct_5.AutoCheck = False
        Me.CheckBox_ct_5.Location = New System.Drawing.Point(4, 47)
        Me.CheckBox_ct_5.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_ct_5.Name = "CheckBox_ct_5"
        Me.CheckBox_ct_5.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_ct_5.TabIndex = 6
        Me.CheckBox_ct_5.Text = "CheckBox3"
        Me.CheckBox_ct_5.UseVisualStyleBackColor = True
        '
        'CheckBox_ct_6
        '
        Me.CheckBox_ct_6.AutoCheck = False
        Me.CheckBox_ct_6.Location = New System.Drawing.Point(30, 47)
        Me.CheckBox_ct_6.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_ct_6.Name = "CheckBox_ct_6"
        Me.CheckBox_ct_6.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_ct_6.TabIndex = 7
        Me.CheckBox_ct_6.Text = "CheckBox3"
        Me.CheckBox_ct_6.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel_f
        '
        Me.FlowLayoutPanel_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel_f.Controls.Add(Me.CheckBox_f_1)
        Me.FlowLayoutPanel_f.Controls.Add(Me.CheckBox_f_2)
        Me.FlowLayoutPanel_f.Controls.Add(Me.CheckBox_f_3)
        Me.FlowLayoutPanel_f.Controls.Add(Me.CheckBox_f_4)
        Me.FlowLayoutPanel_f.Controls.Add(Me.CheckBox_f_5)
        Me.FlowLayoutPanel_f.Controls.Add(Me.CheckBox_f_6)
        Me.FlowLayoutPanel_f.Location = New System.Drawing.Point(180, 256)
        Me.FlowLayoutPanel_f.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.FlowLayoutPanel_f.Name = "FlowLayoutPanel_f"
        Me.FlowLayoutPanel_f.Size = New System.Drawing.Size(55, 75)
        Me.FlowLayoutPanel_f.TabIndex = 11
        '
        'CheckBox_f_1
        '
        Me.CheckBox_f_1.AutoCheck = False
        Me.CheckBox_f_1.Location = New System.Drawing.Point(4, 1)
        Me.CheckBox_f_1.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_f_1.Name = "CheckBox_f_1"
        Me.CheckBox_f_1.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_f_1.TabIndex = 2
        Me.CheckBox_f_1.Text = "CheckBox1"
        Me.CheckBox_f_1.UseVisualStyleBackColor = True
        '
        'CheckBox_f_2
        '
        Me.CheckBox_f_2.AutoCheck = False
        Me.CheckBox_f_2.Location = New System.Drawing.Point(30, 1)
        Me.CheckBox_f_2.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_f_2.Name = "CheckBox_f_2"
        Me.CheckBox_f_2.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_f_2.TabIndex = 3
        Me.CheckBox_f_2.Text = "CheckBox2"
        Me.CheckBox_f_2.UseVisualStyleBackColor = True
        '
        'CheckBox_f_3
        '
        Me.CheckBox_f_3.AutoCheck = False
        Me.CheckBox_f_3.Location = New System.Drawing.Point(4, 24)
        Me.CheckBox_f_3.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_f_3.Name = "CheckBox_f_3"
        Me.CheckBox_f_3.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_f_3.TabIndex = 4
        Me.CheckBox_f_3.Text = "CheckBox3"
        Me.CheckBox_f_3.UseVisualStyleBackColor = True
        '
        'CheckBox_f_4
        '
        Me.CheckBox_f_4.AutoCheck = False
        Me.CheckBox_f_4.Location = New System.Drawing.Point(30, 24)
        Me.CheckBox_f_4.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_f_4.Name = "CheckBox_f_4"
        Me.CheckBox_f_4.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_f_4.TabIndex = 5
        Me.CheckBox_f_4.Text = "CheckBox4"
        Me.CheckBox_f_4.UseVisualStyleBackColor = True
        '
        'CheckBox_f_5
        '
        Me.CheckBox_f_5.AutoCheck = False
        Me.CheckBox_f_5.Location = New System.Drawing.Point(4, 47)
        Me.CheckBox_f_5.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_f_5.Name = "CheckBox_f_5"
        Me.CheckBox_f_5.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_f_5.TabIndex = 6
        Me.CheckBox_f_5.Text = "CheckBox3"
        Me.CheckBox_f_5.UseVisualStyleBackColor = True
        '
        'CheckBox_f_6
        '
        Me.CheckBox_f_6.AutoCheck = False
        Me.CheckBox_f_6.Location = New System.Drawing.Point(30, 47)
        Me.CheckBox_f_6.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_f_6.Name = "CheckBox_f_6"
        Me.CheckBox_f_6.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_f_6.TabIndex = 7
        Me.CheckBox_f_6.Text = "CheckBox3"
        Me.CheckBox_f_6.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel_e
        '
        Me.FlowLayoutPanel_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel_e.Controls.Add(Me.CheckBox_e_1)
        Me.FlowLayoutPanel_e.Controls.Add(Me.CheckBox_e_2)
        Me.FlowLayoutPanel_e.Controls.Add(Me.CheckBox_e_3)
        Me.FlowLayoutPanel_e.Controls.Add(Me.CheckBox_e_4)
        Me.FlowLayoutPanel_e.Controls.Add(Me.CheckBox_e_5)
        Me.FlowLayoutPanel_e.Controls.Add(Me.CheckBox_e_6)
        Me.FlowLayoutPanel_e.Location = New System.Drawing.Point(241, 256)
        Me.FlowLayoutPanel_e.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.FlowLayoutPanel_e.Name = "FlowLayoutPanel_e"
        Me.FlowLayoutPanel_e.Size = New System.Drawing.Size(55, 75)
        Me.FlowLayoutPanel_e.TabIndex = 11
        '
        'CheckBox_e_1
        '
        Me.CheckBox_e_1.AutoCheck = False
        Me.CheckBox_e_1.Location = New System.Drawing.Point(4, 1)
        Me.CheckBox_e_1.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_e_1.Name = "CheckBox_e_1"
        Me.CheckBox_e_1.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_e_1.TabIndex = 2
        Me.CheckBox_e_1.Text = "CheckBox1"
        Me.CheckBox_e_1.UseVisualStyleBackColor = True
        '
        'CheckBox_e_2
        '
        Me.CheckBox_e_2.AutoCheck = False
        Me.CheckBox_e_2.Location = New System.Drawing.Point(30, 1)
        Me.CheckBox_e_2.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_e_2.Name = "CheckBox_e_2"
        Me.CheckBox_e_2.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_e_2.TabIndex = 3
        Me.CheckBox_e_2.Text = "CheckBox2"
        Me.CheckBox_e_2.UseVisualStyleBackColor = True
        '
        'CheckBox_e_3
        '
        Me.CheckBox_e_3.AutoCheck = False
        Me.CheckBox_e_3.Location = New System.Drawing.Point(4, 24)
        Me.CheckBox_e_3.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_e_3.Name = "CheckBox_e_3"
        Me.CheckBox_e_3.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_e_3.TabIndex = 4
        Me.CheckBox_e_3.Text = "CheckBox3"
        Me.CheckBox_e_3.UseVisualStyleBackColor = True
        '
        'CheckBox_e_4
        '
        Me.CheckBox_e_4.AutoCheck = False
        Me.CheckBox_e_4.Location = New System.Drawing.Point(30, 24)
        Me.CheckBox_e_4.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_e_4.Name = "CheckBox_e_4"
        Me.CheckBox_e_4.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_e_4.TabIndex = 5
        Me.CheckBox_e_4.Text = "CheckBox4"
        Me.CheckBox_e_4.UseVisualStyleBackColor = True
        '
        'CheckBox_e_5
        '
        Me.CheckBox_e_5.AutoCheck = False
        Me.CheckBox_e_5.Location = New System.Drawing.Point(4, 47)
        Me.CheckBox_e_5.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_e_5.Name = "CheckBox_e_5"
        Me.CheckBox_e_5.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_e_5.TabIndex = 6
        Me.CheckBox_e_5.Text = "CheckBox3"
        Me.CheckBox_e_5.UseVisualStyleBackColor = True
        '
        'CheckBox_e_6
        '
        Me.CheckBox_e_6.AutoCheck = False
        Me.CheckBox_e_6.Location = New System.Drawing.Point(30, 47)
        Me.CheckBox_e_6.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_e_6.Name = "CheckBox_e_6"
        Me.CheckBox_e_6.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_e_6.TabIndex = 7
        Me.CheckBox_e_6.Text = "CheckBox3"
        Me.CheckBox_e_6.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel_ag
        '
        Me.FlowLayoutPanel_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel_ag.Controls.Add(Me.CheckBox_ag_1)
        Me.FlowLayoutPanel_ag.Controls.Add(Me.CheckBox_ag_2)
        Me.FlowLayoutPanel_ag.Controls.Add(Me.CheckBox_ag_3)
        Me.FlowLayoutPanel_ag.Controls.Add(Me.CheckBox_ag_4)
        Me.FlowLayoutPanel_ag.Controls.Add(Me.CheckBox_ag_5)
        Me.FlowLayoutPanel_ag.Controls.Add(Me.CheckBox_ag_6)
        Me.FlowLayoutPanel_ag.Location = New System.Drawing.Point(302, 256)
        Me.FlowLayoutPanel_ag.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.FlowLayoutPanel_ag.Name = "FlowLayoutPanel_ag"
        Me.FlowLayoutPanel_ag.Size = New System.Drawing.Size(55, 75)
        Me.FlowLayoutPanel_ag.TabIndex = 11
        '
        'CheckBox_ag_1
        '
        Me.CheckBox_ag_1.AutoCheck = False
        Me.CheckBox_ag_1.Location = New System.Drawing.Point(4, 1)
        Me.CheckBox_ag_1.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_ag_1.Name = "CheckBox_ag_1"
        Me.CheckBox_ag_1.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_ag_1.TabIndex = 2
        Me.CheckBox_ag_1.Text = "CheckBox1"
        Me.CheckBox_ag_1.UseVisualStyleBackColor = True
        '
        'CheckBox_ag_2
        '
        Me.CheckBox_ag_2.AutoCheck = False
        Me.CheckBox_ag_2.Location = New System.Drawing.Point(30, 1)
        Me.CheckBox_ag_2.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_ag_2.Name = "CheckBox_ag_2"
        Me.CheckBox_ag_2.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_ag_2.TabIndex = 3
        Me.CheckBox_ag_2.Text = "CheckBox2"
        Me.CheckBox_ag_2.UseVisualStyleBackColor = True
        '
        'CheckBox_ag_3
        '
        Me.CheckBox_ag_3.AutoCheck = False
        Me.CheckBox_ag_3.Location = New System.Drawing.Point(4, 24)
        Me.CheckBox_ag_3.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_ag_3.Name = "CheckBox_ag_3"
        Me.CheckBox_ag_3.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_ag_3.TabIndex = 4
        Me.CheckBox_ag_3.Text = "CheckBox3"
        Me.CheckBox_ag_3.UseVisualStyleBackColor = True
        '
        'CheckBox_ag_4
        '
        Me.CheckBox_ag_4.AutoCheck = False
        Me.CheckBox_ag_4.Location = New System.Drawing.Point(30, 24)
        Me.CheckBox_ag_4.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_ag_4.Name = "CheckBox_ag_4"
        Me.CheckBox_ag_4.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_ag_4.TabIndex = 5
        Me.CheckBox_ag_4.Text = "CheckBox4"
        Me.CheckBox_ag_4.UseVisualStyleBackColor = True
        '
        'CheckBox_ag_5
        '
        Me.CheckBox_ag_5.AutoCheck = False
        Me.CheckBox_ag_5.Location = New System.Drawing.Point(4, 47)
        Me.CheckBox_ag_5.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_ag_5.Name = "CheckBox_ag_5"
        Me.CheckBox_ag_5.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_ag_5.TabIndex = 6
        Me.CheckBox_ag_5.Text = "CheckBox3"
        Me.CheckBox_ag_5.UseVisualStyleBackColor = True
        '
        'CheckBox_ag_6
        '
        Me.CheckBox_ag_6.AutoCheck = False
        Me.CheckBox_ag_6.Location = New System.Drawing.Point(30, 47)
        Me.CheckBox_ag_6.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_ag_6.Name = "CheckBox_ag_6"
        Me.CheckBox_ag_6.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_ag_6.TabIndex = 7
        Me.CheckBox_ag_6.Text = "CheckBox3"
        Me.CheckBox_ag_6.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel_int
        '
        Me.FlowLayoutPanel_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel_int.Controls.Add(Me.CheckBox_int_1)
        Me.FlowLayoutPanel_int.Controls.Add(Me.CheckBox_int_2)
        Me.FlowLayoutPanel_int.Controls.Add(Me.CheckBox_int_3)
        Me.FlowLayoutPanel_int.Controls.Add(Me.CheckBox_int_4)
        Me.FlowLayoutPanel_int.Controls.Add(Me.CheckBox_int_5)
        Me.FlowLayoutPanel_int.Controls.Add(Me.CheckBox_int_6)
        Me.FlowLayoutPanel_int.Location = New System.Drawing.Point(363, 256)
        Me.FlowLayoutPanel_int.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.FlowLayoutPanel_int.Name = "FlowLayoutPanel_int"
        Me.FlowLayoutPanel_int.Size = New System.Drawing.Size(55, 75)
        Me.FlowLayoutPanel_int.TabIndex = 11
        '
        'CheckBox_int_1
        '
        Me.CheckBox_int_1.AutoCheck = False
        Me.CheckBox_int_1.Location = New System.Drawing.Point(4, 1)
        Me.CheckBox_int_1.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_int_1.Name = "CheckBox_int_1"
        Me.CheckBox_int_1.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_int_1.TabIndex = 2
        Me.CheckBox_int_1.Text = "CheckBox1"
        Me.CheckBox_int_1.UseVisualStyleBackColor = True
        '
        'CheckBox_int_2
        '
        Me.CheckBox_int_2.AutoCheck = False
        Me.CheckBox_int_2.Location = New System.Drawing.Point(30, 1)
        Me.CheckBox_int_2.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_int_2.Name = "CheckBox_int_2"
        Me.CheckBox_int_2.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_int_2.TabIndex = 3
        Me.CheckBox_int_2.Text = "CheckBox2"
        Me.CheckBox_int_2.UseVisualStyleBackColor = True
        '
        'CheckBox_int_3
        '
        Me.CheckBox_int_3.AutoCheck = False
        Me.CheckBox_int_3.Location = New System.Drawing.Point(4, 24)
        Me.CheckBox_int_3.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_int_3.Name = "CheckBox_int_3"
        Me.CheckBox_int_3.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_int_3.TabIndex = 4
        Me.CheckBox_int_3.Text = "CheckBox3"
        Me.CheckBox_int_3.UseVisualStyleBackColor = True
        '
        'CheckBox_int_4
        '
        Me.CheckBox_int_4.AutoCheck = False
        Me.CheckBox_int_4.Location = New System.Drawing.Point(30, 24)
        Me.CheckBox_int_4.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_int_4.Name = "CheckBox_int_4"
        Me.CheckBox_int_4.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_int_4.TabIndex = 5
        Me.CheckBox_int_4.Text = "CheckBox4"
        Me.CheckBox_int_4.UseVisualStyleBackColor = True
        '
        'CheckBox_int_5
        '
        Me.CheckBox_int_5.AutoCheck = False
        Me.CheckBox_int_5.Location = New System.Drawing.Point(4, 47)
        Me.CheckBox_int_5.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_int_5.Name = "CheckBox_int_5"
        Me.CheckBox_int_5.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_int_5.TabIndex = 6
        Me.CheckBox_int_5.Text = "CheckBox3"
        Me.CheckBox_int_5.UseVisualStyleBackColor = True
        '
        'CheckBox_int_6
        '
        Me.CheckBox_int_6.AutoCheck = False
        Me.CheckBox_int_6.Location = New System.Drawing.Point(30, 47)
        Me.CheckBox_int_6.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_int_6.Name = "CheckBox_int_6"
        Me.CheckBox_int_6.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_int_6.TabIndex = 7
        Me.CheckBox_int_6.Text = "CheckBox3"
        Me.CheckBox_int_6.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel_per
        '
        Me.FlowLayoutPanel_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel_per.Controls.Add(Me.CheckBox_per_1)
        Me.FlowLayoutPanel_per.Controls.Add(Me.CheckBox_per_2)
        Me.FlowLayoutPanel_per.Controls.Add(Me.CheckBox_per_3)
        Me.FlowLayoutPanel_per.Controls.Add(Me.CheckBox_per_4)
        Me.FlowLayoutPanel_per.Controls.Add(Me.CheckBox_per_5)
        Me.FlowLayoutPanel_per.Controls.Add(Me.CheckBox_per_6)
        Me.FlowLayoutPanel_per.Location = New System.Drawing.Point(424, 256)
        Me.FlowLayoutPanel_per.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.FlowLayoutPanel_per.Name = "FlowLayoutPanel_per"
        Me.FlowLayoutPanel_per.Size = New System.Drawing.Size(55, 75)
        Me.FlowLayoutPanel_per.TabIndex = 11
        '
        'CheckBox_per_1
        '
        Me.CheckBox_per_1.AutoCheck = False
        Me.CheckBox_per_1.Location = New System.Drawing.Point(4, 1)
        Me.CheckBox_per_1.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_per_1.Name = "CheckBox_per_1"
        Me.CheckBox_per_1.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_per_1.TabIndex = 2
        Me.CheckBox_per_1.Text = "CheckBox1"
        Me.CheckBox_per_1.UseVisualStyleBackColor = True
        '
        'CheckBox_per_2
        '
        Me.CheckBox_per_2.AutoCheck = False
        Me.CheckBox_per_2.Location = New System.Drawing.Point(30, 1)
        Me.CheckBox_per_2.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_per_2.Name = "CheckBox_per_2"
        Me.CheckBox_per_2.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_per_2.TabIndex = 3
        Me.CheckBox_per_2.Text = "CheckBox2"
        Me.CheckBox_per_2.UseVisualStyleBackColor = True
        '
        'CheckBox_per_3
        '
        Me.CheckBox_per_3.AutoCheck = False
        Me.CheckBox_per_3.Location = New System.Drawing.Point(4, 24)
        Me.CheckBox_per_3.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_per_3.Name = "CheckBox_per_3"
        Me.CheckBox_per_3.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_per_3.TabIndex = 4
        Me.CheckBox_per_3.Text = "CheckBox3"
        Me.CheckBox_per_3.UseVisualStyleBackColor = True
        '
        'CheckBox_per_4
        '
        Me.CheckBox_per_4.AutoCheck = False
        Me.CheckBox_per_4.Location = New System.Drawing.Point(30, 24)
        Me.CheckBox_per_4.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_per_4.Name = "CheckBox_per_4"
        Me.CheckBox_per_4.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_per_4.TabIndex = 5
        Me.CheckBox_per_4.Text = "CheckBox4"
        Me.CheckBox_per_4.UseVisualStyleBackColor = True
        '
        'CheckBox_per_5
        '
        Me.CheckBox_per_5.AutoCheck = False
        Me.CheckBox_per_5.Location = New System.Drawing.Point(4, 47)
        Me.CheckBox_per_5.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_per_5.Name = "CheckBox_per_5"
        Me.CheckBox_per_5.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_per_5.TabIndex = 6
        Me.CheckBox_per_5.Text = "CheckBox3"
        Me.CheckBox_per_5.UseVisualStyleBackColor = True
        '
        'CheckBox_per_6
        '
        Me.CheckBox_per_6.AutoCheck = False
        Me.CheckBox_per_6.Location = New System.Drawing.Point(30, 47)
        Me.CheckBox_per_6.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_per_6.Name = "CheckBox_per_6"
        Me.CheckBox_per_6.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_per_6.TabIndex = 7
        Me.CheckBox_per_6.Text = "CheckBox3"
        Me.CheckBox_per_6.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel_fm
        '
        Me.FlowLayoutPanel_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel_fm.Controls.Add(Me.CheckBox_fm_1)
        Me.FlowLayoutPanel_fm.Controls.Add(Me.CheckBox_fm_2)
        Me.FlowLayoutPanel_fm.Controls.Add(Me.CheckBox_fm_3)
        Me.FlowLayoutPanel_fm.Controls.Add(Me.CheckBox_fm_4)
        Me.FlowLayoutPanel_fm.Controls.Add(Me.CheckBox_fm_5)
        Me.FlowLayoutPanel_fm.Controls.Add(Me.CheckBox_fm_6)
        Me.FlowLayoutPanel_fm.Location = New System.Drawing.Point(485, 256)
        Me.FlowLayoutPanel_fm.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.FlowLayoutPanel_fm.Name = "FlowLayoutPanel_fm"
        Me.FlowLayoutPanel_fm.Size = New System.Drawing.Size(55, 75)
        Me.FlowLayoutPanel_fm.TabIndex = 11
        '
        'CheckBox_fm_1
        '
        Me.CheckBox_fm_1.AutoCheck = False
        Me.CheckBox_fm_1.Location = New System.Drawing.Point(4, 1)
        Me.CheckBox_fm_1.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_fm_1.Name = "CheckBox_fm_1"
        Me.CheckBox_fm_1.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_fm_1.TabIndex = 2
        Me.CheckBox_fm_1.Text = "CheckBox1"
        Me.CheckBox_fm_1.UseVisualStyleBackColor = True
        '
        'CheckBox_fm_2
        '
        Me.CheckBox_fm_2.AutoCheck = False
        Me.CheckBox_fm_2.Location = New System.Drawing.Point(30, 1)
        Me.CheckBox_fm_2.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_fm_2.Name = "CheckBox_fm_2"
        Me.CheckBox_fm_2.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_fm_2.TabIndex = 3
        Me.CheckBox_fm_2.Text = "CheckBox2"
        Me.CheckBox_fm_2.UseVisualStyleBackColor = True
        '
        'CheckBox_fm_3
        '
        Me.CheckBox_fm_3.AutoCheck = False
        Me.CheckBox_fm_3.Location = New System.Drawing.Point(4, 24)
        Me.CheckBox_fm_3.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_fm_3.Name = "CheckBox_fm_3"
        Me.CheckBox_fm_3.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_fm_3.TabIndex = 4
        Me.CheckBox_fm_3.Text = "CheckBox3"
        Me.CheckBox_fm_3.UseVisualStyleBackColor = True
        '
        'CheckBox_fm_4
        '
        Me.CheckBox_fm_4.AutoCheck = False
        Me.CheckBox_fm_4.Location = New System.Drawing.Point(30, 24)
        Me.CheckBox_fm_4.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_fm_4.Name = "CheckBox_fm_4"
        Me.CheckBox_fm_4.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_fm_4.TabIndex = 5
        Me.CheckBox_fm_4.Text = "CheckBox4"
        Me.CheckBox_fm_4.UseVisualStyleBackColor = True
        '
        'CheckBox_fm_5
        '
        Me.CheckBox_fm_5.AutoCheck = False
        Me.CheckBox_fm_5.Location = New System.Drawing.Point(4, 47)
        Me.CheckBox_fm_5.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_fm_5.Name = "CheckBox_fm_5"
        Me.CheckBox_fm_5.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_fm_5.TabIndex = 6
        Me.CheckBox_fm_5.Text = "CheckBox3"
        Me.CheckBox_fm_5.UseVisualStyleBackColor = True
        '
        'CheckBox_fm_6
        '
        Me.CheckBox_fm_6.AutoCheck = False
        Me.CheckBox_fm_6.Location = New System.Drawing.Point(30, 47)
        Me.CheckBox_fm_6.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_fm_6.Name = "CheckBox_fm_6"
        Me.CheckBox_fm_6.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_fm_6.TabIndex = 7
        Me.CheckBox_fm_6.Text = "CheckBox3"
        Me.CheckBox_fm_6.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel_soc
        '
        Me.FlowLayoutPanel_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel_soc.Controls.Add(Me.CheckBox_soc_1)
        Me.FlowLayoutPanel_soc.Controls.Add(Me.CheckBox_soc_2)
        Me.FlowLayoutPanel_soc.Controls.Add(Me.CheckBox_soc_3)
        Me.FlowLayoutPanel_soc.Controls.Add(Me.CheckBox_soc_4)
        Me.FlowLayoutPanel_soc.Controls.Add(Me.CheckBox_soc_5)
        Me.FlowLayoutPanel_soc.Controls.Add(Me.CheckBox_soc_6)
        Me.FlowLayoutPanel_soc.Location = New System.Drawing.Point(546, 256)
        Me.FlowLayoutPanel_soc.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.FlowLayoutPanel_soc.Name = "FlowLayoutPanel_soc"
        Me.FlowLayoutPanel_soc.Size = New System.Drawing.Size(55, 75)
    End Sub
End Class
