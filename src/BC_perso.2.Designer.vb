Partial Class BC_perso
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_infamie)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label12)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_cc)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_infamie)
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
        Me.FlowLayoutPanel1.Controls.Add(Me.label_modif_infamie)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label66)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_cc)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_infamie)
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
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel13)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label31)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_cc)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_infamie)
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
        Me.FlowLayoutPanel1.Controls.Add(Me.label_total_infamie)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label21)
        Me.FlowLayoutPanel1.Controls.Add(Me.caracs_aleat)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 16)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(509, 399)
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
        'Label98
        '
        Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(458, 0)
        Me.Label98.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(42, 42)
        Me.Label98.TabIndex = 61
        Me.Label98.Text = "INF"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.texte_cc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.texte_cc.Location = New System.Drawing.Point(44, 42)
        Me.texte_cc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.texte_cc.MaxLength = 2
        Me.texte_cc.Multiline = True
        Me.texte_cc.Name = "texte_cc"
        Me.texte_cc.Size = New System.Drawing.Size(42, 42)
        Me.texte_cc.TabIndex = 1
        Me.texte_cc.Text = "2d10"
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
        Me.texte_ct.Text = "2d10"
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
        Me.texte_f.Text = "2d10"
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
        Me.texte_e.Text = "2d10"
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
        Me.texte_ag.Text = "2d10"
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
        Me.texte_int.Text = "2d10"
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
        Me.texte_per.Text = "2d10"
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
        Me.texte_fm.Text = "2d10"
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
        Me.texte_soc.Text = "2d10"
        Me.texte_soc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_infamie
        '
        Me.texte_infamie.Location = New System.Drawing.Point(458, 42)
        Me.texte_infamie.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.texte_infamie.MaxLength = 2
        Me.texte_infamie.Multiline = True
        Me.texte_infamie.Name = "texte_infamie"
        Me.texte_infamie.Size = New System.Drawing.Size(42, 42)
        Me.texte_infamie.TabIndex = 62
        Me.texte_infamie.Text = "2d10"
        Me.texte_infamie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'label_base_cc
        '
        Me.label_base_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_cc.Location = New System.Drawing.Point(44, 84)
        Me.label_base_cc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_base_cc.Name = "label_base_cc"
        Me.label_base_cc.Size = New System.Drawing.Size(42, 42)
        Me.label_base_cc.TabIndex = 2
        Me.label_base_cc.Text = "30"
        Me.label_base_cc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_ct
        '
        Me.label_base_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_ct.Location = New System.Drawing.Point(90, 84)
        Me.label_base_ct.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_base_ct.Name = "label_base_ct"
        Me.label_base_ct.Size = New System.Drawing.Size(42, 42)
        Me.label_base_ct.TabIndex = 3
        Me.label_base_ct.Text = "30"
        Me.label_base_ct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_f
        '
        Me.label_base_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_f.Location = New System.Drawing.Point(136, 84)
        Me.label_base_f.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_base_f.Name = "label_base_f"
        Me.label_base_f.Size = New System.Drawing.Size(42, 42)
        Me.label_base_f.TabIndex = 4
        Me.label_base_f.Text = "30"
        Me.label_base_f.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_e
        '
        Me.label_base_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_e.Location = New System.Drawing.Point(182, 84)
        Me.label_base_e.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_base_e.Name = "label_base_e"
        Me.label_base_e.Size = New System.Drawing.Size(42, 42)
        Me.label_base_e.TabIndex = 5
        Me.label_base_e.Text = "30"
        Me.label_base_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_ag
        '
        Me.label_base_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_ag.Location = New System.Drawing.Point(228, 84)
        Me.label_base_ag.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_base_ag.Name = "label_base_ag"
        Me.label_base_ag.Size = New System.Drawing.Size(42, 42)
        Me.label_base_ag.TabIndex = 6
        Me.label_base_ag.Text = "30"
        Me.label_base_ag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_int
        '
        Me.label_base_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_int.Location = New System.Drawing.Point(274, 84)
        Me.label_base_int.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_base_int.Name = "label_base_int"
        Me.label_base_int.Size = New System.Drawing.Size(42, 42)
        Me.label_base_int.TabIndex = 7
        Me.label_base_int.Text = "30"
        Me.label_base_int.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_per
        '
        Me.label_base_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_per.Location = New System.Drawing.Point(320, 84)
        Me.label_base_per.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_base_per.Name = "label_base_per"
        Me.label_base_per.Size = New System.Drawing.Size(42, 42)
        Me.label_base_per.TabIndex = 8
        Me.label_base_per.Text = "30"
        Me.label_base_per.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_fm
        '
        Me.label_base_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_fm.Location = New System.Drawing.Point(366, 84)
        Me.label_base_fm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_base_fm.Name = "label_base_fm"
        Me.label_base_fm.Size = New System.Drawing.Size(42, 42)
        Me.label_base_fm.TabIndex = 9
        Me.label_base_fm.Text = "30"
        Me.label_base_fm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_soc
        '
        Me.label_base_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_soc.Location = New System.Drawing.Point(412, 84)
        Me.label_base_soc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_base_soc.Name = "label_base_soc"
        Me.label_base_soc.Size = New System.Drawing.Size(42, 42)
        Me.label_base_soc.TabIndex = 10
        Me.label_base_soc.Text = "30"
        Me.label_base_soc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_infamie
        '
        Me.label_base_infamie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_infamie.Location = New System.Drawing.Point(458, 84)
        Me.label_base_infamie.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_base_infamie.Name = "label_base_infamie"
        Me.label_base_infamie.Size = New System.Drawing.Size(42, 42)
        Me.label_base_infamie.TabIndex = 63
        Me.label_base_infamie.Text = "19"
        Me.label_base_infamie.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.Label13.Text = "Modif."
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_cc
        '
        Me.label_modif_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_cc.Location = New System.Drawing.Point(44, 126)
        Me.label_modif_cc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_modif_cc.Name = "label_modif_cc"
        Me.label_modif_cc.Size = New System.Drawing.Size(42, 42)
        Me.label_modif_cc.TabIndex = 11
        Me.label_modif_cc.Text = "0"
        Me.label_modif_cc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_ct
        '
        Me.label_modif_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_ct.Location = New System.Drawing.Point(90, 126)
        Me.label_modif_ct.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_modif_ct.Name = "label_modif_ct"
        Me.label_modif_ct.Size = New System.Drawing.Size(42, 42)
        Me.label_modif_ct.TabIndex = 12
        Me.label_modif_ct.Text = "0"
        Me.label_modif_ct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_f
        '
        Me.label_modif_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_f.Location = New System.Drawing.Point(136, 126)
        Me.label_modif_f.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_modif_f.Name = "label_modif_f"
        Me.label_modif_f.Size = New System.Drawing.Size(42, 42)
        Me.label_modif_f.TabIndex = 13
        Me.label_modif_f.Text = "0"
        Me.label_modif_f.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_e
        '
        Me.label_modif_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_e.Location = New System.Drawing.Point(182, 126)
        Me.label_modif_e.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_modif_e.Name = "label_modif_e"
        Me.label_modif_e.Size = New System.Drawing.Size(42, 42)
        Me.label_modif_e.TabIndex = 14
        Me.label_modif_e.Text = "0"
        Me.label_modif_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_ag
        '
        Me.label_modif_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_ag.Location = New System.Drawing.Point(228, 126)
        Me.label_modif_ag.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_modif_ag.Name = "label_modif_ag"
        Me.label_modif_ag.Size = New System.Drawing.Size(42, 42)
        Me.label_modif_ag.TabIndex = 15
        Me.label_modif_ag.Text = "0"
        Me.label_modif_ag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_int
        '
        Me.label_modif_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_int.Location = New System.Drawing.Point(274, 126)
        Me.label_modif_int.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_modif_int.Name = "label_modif_int"
        Me.label_modif_int.Size = New System.Drawing.Size(42, 42)
        Me.label_modif_int.TabIndex = 16
        Me.label_modif_int.Text = "0"
        Me.label_modif_int.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_per
        '
        Me.label_modif_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_per.Location = New System.Drawing.Point(320, 126)
        Me.label_modif_per.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_modif_per.Name = "label_modif_per"
        Me.label_modif_per.Size = New System.Drawing.Size(42, 42)
        Me.label_modif_per.TabIndex = 17
        Me.label_modif_per.Text = "0"
        Me.label_modif_per.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_fm
        '
        Me.label_modif_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_fm.Location = New System.Drawing.Point(366, 126)
        Me.label_modif_fm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_modif_fm.Name = "label_modif_fm"
        Me.label_modif_fm.Size = New System.Drawing.Size(42, 42)
        Me.label_modif_fm.TabIndex = 18
        Me.label_modif_fm.Text = "0"
        Me.label_modif_fm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_soc
        '
        Me.label_modif_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_soc.Location = New System.Drawing.Point(412, 126)
        Me.label_modif_soc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_modif_soc.Name = "label_modif_soc"
        Me.label_modif_soc.Size = New System.Drawing.Size(42, 42)
        Me.label_modif_soc.TabIndex = 19
        Me.label_modif_soc.Text = "0"
        Me.label_modif_soc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_infamie
        '
        Me.label_modif_infamie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_infamie.Location = New System.Drawing.Point(458, 126)
        Me.label_modif_infamie.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_modif_infamie.Name = "label_modif_infamie"
        Me.label_modif_infamie.Size = New System.Drawing.Size(42, 42)
        Me.label_modif_infamie.TabIndex = 64
        Me.label_modif_infamie.Text = "0"
        Me.label_modif_infamie.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label66.Location = New System.Drawing.Point(0, 168)
        Me.Label66.Margin = New System.Windows.Forms.Padding(0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(42, 42)
        Me.Label66.TabIndex = 43
        Me.Label66.Text = "Modif. non multipliable"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_non_mult_cc
        '
        Me.label_bonus_non_mult_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_non_mult_cc.Location = New System.Drawing.Point(44, 168)
        Me.label_bonus_non_mult_cc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_bonus_non_mult_cc.Name = "label_bonus_non_mult_cc"
        Me.label_bonus_non_mult_cc.Size = New System.Drawing.Size(42, 42)
        Me.label_bonus_non_mult_cc.TabIndex = 44
        Me.label_bonus_non_mult_cc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_non_mult_ct
        '
        Me.label_bonus_non_mult_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_non_mult_ct.Location = New System.Drawing.Point(90, 168)
        Me.label_bonus_non_mult_ct.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_bonus_non_mult_ct.Name = "label_bonus_non_mult_ct"
        Me.label_bonus_non_mult_ct.Size = New System.Drawing.Size(42, 42)
        Me.label_bonus_non_mult_ct.TabIndex = 45
        Me.label_bonus_non_mult_ct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_non_mult_f
        '
        Me.label_bonus_non_mult_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_non_mult_f.Location = New System.Drawing.Point(136, 168)
        Me.label_bonus_non_mult_f.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_bonus_non_mult_f.Name = "label_bonus_non_mult_f"
        Me.label_bonus_non_mult_f.Size = New System.Drawing.Size(42, 42)
        Me.label_bonus_non_mult_f.TabIndex = 46
        Me.label_bonus_non_mult_f.Text = "0"
        Me.label_bonus_non_mult_f.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_non_mult_e
        '
        Me.label_bonus_non_mult_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_non_mult_e.Location = New System.Drawing.Point(182, 168)
        Me.label_bonus_non_mult_e.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_bonus_non_mult_e.Name = "label_bonus_non_mult_e"
        Me.label_bonus_non_mult_e.Size = New System.Drawing.Size(42, 42)
        Me.label_bonus_non_mult_e.TabIndex = 47
        Me.label_bonus_non_mult_e.Text = "0"
        Me.label_bonus_non_mult_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_non_mult_ag
        '
        Me.label_bonus_non_mult_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_non_mult_ag.Location = New System.Drawing.Point(228, 168)
        Me.label_bonus_non_mult_ag.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_bonus_non_mult_ag.Name = "label_bonus_non_mult_ag"
        Me.label_bonus_non_mult_ag.Size = New System.Drawing.Size(42, 42)
        Me.label_bonus_non_mult_ag.TabIndex = 48
        Me.label_bonus_non_mult_ag.Text = "0"
        Me.label_bonus_non_mult_ag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_non_mult_int
        '
        Me.label_bonus_non_mult_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_non_mult_int.Location = New System.Drawing.Point(274, 168)
        Me.label_bonus_non_mult_int.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_bonus_non_mult_int.Name = "label_bonus_non_mult_int"
        Me.label_bonus_non_mult_int.Size = New System.Drawing.Size(42, 42)
        Me.label_bonus_non_mult_int.TabIndex = 49
        Me.label_bonus_non_mult_int.Text = "0"
        Me.label_bonus_non_mult_int.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_non_mult_per
        '
        Me.label_bonus_non_mult_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_non_mult_per.Location = New System.Drawing.Point(320, 168)
        Me.label_bonus_non_mult_per.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_bonus_non_mult_per.Name = "label_bonus_non_mult_per"
        Me.label_bonus_non_mult_per.Size = New System.Drawing.Size(42, 42)
        Me.label_bonus_non_mult_per.TabIndex = 50
        Me.label_bonus_non_mult_per.Text = "0"
        Me.label_bonus_non_mult_per.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_non_mult_fm
        '
        Me.label_bonus_non_mult_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_non_mult_fm.Location = New System.Drawing.Point(366, 168)
        Me.label_bonus_non_mult_fm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_bonus_non_mult_fm.Name = "label_bonus_non_mult_fm"
        Me.label_bonus_non_mult_fm.Size = New System.Drawing.Size(42, 42)
        Me.label_bonus_non_mult_fm.TabIndex = 51
        Me.label_bonus_non_mult_fm.Text = "0"
        Me.label_bonus_non_mult_fm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_non_mult_soc
        '
        Me.label_bonus_non_mult_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_non_mult_soc.Location = New System.Drawing.Point(412, 168)
        Me.label_bonus_non_mult_soc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_bonus_non_mult_soc.Name = "label_bonus_non_mult_soc"
        Me.label_bonus_non_mult_soc.Size = New System.Drawing.Size(42, 42)
        Me.label_bonus_non_mult_soc.TabIndex = 52
        Me.label_bonus_non_mult_soc.Text = "0"
        Me.label_bonus_non_mult_soc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_non_mult_infamie
        '
        Me.label_bonus_non_mult_infamie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_non_mult_infamie.Location = New System.Drawing.Point(458, 168)
        Me.label_bonus_non_mult_infamie.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_bonus_non_mult_infamie.Name = "label_bonus_non_mult_infamie"
        Me.label_bonus_non_mult_infamie.Size = New System.Drawing.Size(42, 42)
        Me.label_bonus_non_mult_infamie.TabIndex = 65
        Me.label_bonus_non_mult_infamie.Text = "0"
        Me.label_bonus_non_mult_infamie.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.FlowLayoutPanel2.Controls.Add(Me.CheckBox_cc_1)
        Me.FlowLayoutPanel2.Controls.Add(Me.CheckBox_cc_2)
        Me.FlowLayoutPanel2.Controls.Add(Me.CheckBox_cc_3)
        Me.FlowLayoutPanel2.Controls.Add(Me.CheckBox_cc_4)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(44, 210)
        Me.FlowLayoutPanel2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(42, 42)
        Me.FlowLayoutPanel2.TabIndex = 10
        '
        'CheckBox_cc_1
        '
        Me.CheckBox_cc_1.AutoCheck = False
        Me.CheckBox_cc_1.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox_cc_1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_cc_1.Name = "CheckBox_cc_1"
        Me.CheckBox_cc_1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_cc_1.TabIndex = 2
        Me.CheckBox_cc_1.Text = "CheckBox1"
        Me.CheckBox_cc_1.UseVisualStyleBackColor = True
        '
        'CheckBox_cc_2
        '
        Me.CheckBox_cc_2.AutoCheck = False
        Me.CheckBox_cc_2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_cc_2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_cc_2.Name = "CheckBox_cc_2"
        Me.CheckBox_cc_2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_cc_2.TabIndex = 3
        Me.CheckBox_cc_2.Text = "CheckBox2"
        Me.CheckBox_cc_2.UseVisualStyleBackColor = True
        '
        'CheckBox_cc_3
        '
        Me.CheckBox_cc_3.AutoCheck = False
        Me.CheckBox_cc_3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_cc_3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_cc_3.Name = "CheckBox_cc_3"
        Me.CheckBox_cc_3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_cc_3.TabIndex = 4
        Me.CheckBox_cc_3.Text = "CheckBox3"
        Me.CheckBox_cc_3.UseVisualStyleBackColor = True
        '
        'CheckBox_cc_4
        '
        Me.CheckBox_cc_4.AutoCheck = False
        Me.CheckBox_cc_4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_cc_4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_cc_4.Name = "CheckBox_cc_4"
        Me.CheckBox_cc_4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_cc_4.TabIndex = 5
        Me.CheckBox_cc_4.Text = "CheckBox4"
        Me.CheckBox_cc_4.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel3.Controls.Add(Me.CheckBox_ct_1)
        Me.FlowLayoutPanel3.Controls.Add(Me.CheckBox_ct_2)
        Me.FlowLayoutPanel3.Controls.Add(Me.CheckBox_ct_3)
        Me.FlowLayoutPanel3.Controls.Add(Me.CheckBox_ct_4)
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(90, 210)
        Me.FlowLayoutPanel3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(42, 42)
        Me.FlowLayoutPanel3.TabIndex = 10
        '
        'CheckBox_ct_1
        '
        Me.CheckBox_ct_1.AutoCheck = False
        Me.CheckBox_ct_1.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox_ct_1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_ct_1.Name = "CheckBox_ct_1"
        Me.CheckBox_ct_1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_ct_1.TabIndex = 2
        Me.CheckBox_ct_1.Text = "CheckBox1"
        Me.CheckBox_ct_1.UseVisualStyleBackColor = True
        '
        'CheckBox_ct_2
        '
        Me.CheckBox_ct_2.AutoCheck = False
        Me.CheckBox_ct_2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_ct_2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_ct_2.Name = "CheckBox_ct_2"
        Me.CheckBox_ct_2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_ct_2.TabIndex = 3
        Me.CheckBox_ct_2.Text = "CheckBox2"
        Me.CheckBox_ct_2.UseVisualStyleBackColor = True
        '
        'CheckBox_ct_3
        '
        Me.CheckBox_ct_3.AutoCheck = False
        Me.CheckBox_ct_3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_ct_3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_ct_3.Name = "CheckBox_ct_3"
        Me.CheckBox_ct_3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_ct_3.TabIndex = 4
        Me.CheckBox_ct_3.Text = "CheckBox3"
        Me.CheckBox_ct_3.UseVisualStyleBackColor = True
        '
        'CheckBox_ct_4
        '
        Me.CheckBox_ct_4.AutoCheck = False
        Me.CheckBox_ct_4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_ct_4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_ct_4.Name = "CheckBox_ct_4"
        Me.CheckBox_ct_4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_ct_4.TabIndex = 5
        Me.CheckBox_ct_4.Text = "CheckBox4"
        Me.CheckBox_ct_4.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel4
        '
        Me.FlowLayoutPanel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel4.Controls.Add(Me.CheckBox_f_1)
        Me.FlowLayoutPanel4.Controls.Add(Me.CheckBox_f_2)
        Me.FlowLayoutPanel4.Controls.Add(Me.CheckBox_f_3)
        Me.FlowLayoutPanel4.Controls.Add(Me.CheckBox_f_4)
        Me.FlowLayoutPanel4.Location = New System.Drawing.Point(136, 210)
        Me.FlowLayoutPanel4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        Me.FlowLayoutPanel4.Size = New System.Drawing.Size(42, 42)
        Me.FlowLayoutPanel4.TabIndex = 11
        '
        'CheckBox_f_1
        '
        Me.CheckBox_f_1.AutoCheck = False
        Me.CheckBox_f_1.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox_f_1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_f_1.Name = "CheckBox_f_1"
        Me.CheckBox_f_1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_f_1.TabIndex = 2
        Me.CheckBox_f_1.Text = "CheckBox1"
        Me.CheckBox_f_1.UseVisualStyleBackColor = True
        '
        'CheckBox_f_2
        '
        Me.CheckBox_f_2.AutoCheck = False
        Me.CheckBox_f_2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_f_2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_f_2.Name = "CheckBox_f_2"
        Me.CheckBox_f_2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_f_2.TabIndex = 3
        Me.CheckBox_f_2.Text = "CheckBox2"
        Me.CheckBox_f_2.UseVisualStyleBackColor = True
        '
        'CheckBox_f_3
        '
        Me.CheckBox_f_3.AutoCheck = False
        Me.CheckBox_f_3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_f_3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_f_3.Name = "CheckBox_f_3"
        Me.CheckBox_f_3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_f_3.TabIndex = 4
        Me.CheckBox_f_3.Text = "CheckBox3"
        Me.CheckBox_f_3.UseVisualStyleBackColor = True
        '
        'CheckBox_f_4
        '
        Me.CheckBox_f_4.AutoCheck = False
        Me.CheckBox_f_4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_f_4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_f_4.Name = "CheckBox_f_4"
        Me.CheckBox_f_4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_f_4.TabIndex = 5
        Me.CheckBox_f_4.Text = "CheckBox4"
        Me.CheckBox_f_4.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel5
        '
        Me.FlowLayoutPanel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel5.Controls.Add(Me.CheckBox_e_1)
        Me.FlowLayoutPanel5.Controls.Add(Me.CheckBox_e_2)
        Me.FlowLayoutPanel5.Controls.Add(Me.CheckBox_e_3)
        Me.FlowLayoutPanel5.Controls.Add(Me.CheckBox_e_4)
        Me.FlowLayoutPanel5.Location = New System.Drawing.Point(182, 210)
        Me.FlowLayoutPanel5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel5.Name = "FlowLayoutPanel5"
        Me.FlowLayoutPanel5.Size = New System.Drawing.Size(42, 42)
        Me.FlowLayoutPanel5.TabIndex = 11
        '
        'CheckBox_e_1
        '
        Me.CheckBox_e_1.AutoCheck = False
        Me.CheckBox_e_1.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox_e_1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_e_1.Name = "CheckBox_e_1"
        Me.CheckBox_e_1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_e_1.TabIndex = 2
        Me.CheckBox_e_1.Text = "CheckBox1"
        Me.CheckBox_e_1.UseVisualStyleBackColor = True
        '
        'CheckBox_e_2
        '
        Me.CheckBox_e_2.AutoCheck = False
        Me.CheckBox_e_2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_e_2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_e_2.Name = "CheckBox_e_2"
        Me.CheckBox_e_2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_e_2.TabIndex = 3
        Me.CheckBox_e_2.Text = "CheckBox2"
        Me.CheckBox_e_2.UseVisualStyleBackColor = True
        '
        'CheckBox_e_3
        '
        Me.CheckBox_e_3.AutoCheck = False
        Me.CheckBox_e_3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_e_3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_e_3.Name = "CheckBox_e_3"
        Me.CheckBox_e_3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_e_3.TabIndex = 4
        Me.CheckBox_e_3.Text = "CheckBox3"
        Me.CheckBox_e_3.UseVisualStyleBackColor = True
        '
        'CheckBox_e_4
        '
        Me.CheckBox_e_4.AutoCheck = False
        Me.CheckBox_e_4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_e_4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_e_4.Name = "CheckBox_e_4"
        Me.CheckBox_e_4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_e_4.TabIndex = 5
        Me.CheckBox_e_4.Text = "CheckBox4"
        Me.CheckBox_e_4.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel6
        '
        Me.FlowLayoutPanel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel6.Controls.Add(Me.CheckBox_ag_1)
        Me.FlowLayoutPanel6.Controls.Add(Me.CheckBox_ag_2)
        Me.FlowLayoutPanel6.Controls.Add(Me.CheckBox_ag_3)
        Me.FlowLayoutPanel6.Controls.Add(Me.CheckBox_ag_4)
        Me.FlowLayoutPanel6.Location = New System.Drawing.Point(228, 210)
        Me.FlowLayoutPanel6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel6.Name = "FlowLayoutPanel6"
        Me.FlowLayoutPanel6.Size = New System.Drawing.Size(42, 42)
        Me.FlowLayoutPanel6.TabIndex = 11
        '
        'CheckBox_ag_1
        '
        Me.CheckBox_ag_1.AutoCheck = False
        Me.CheckBox_ag_1.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox_ag_1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_ag_1.Name = "CheckBox_ag_1"
        Me.CheckBox_ag_1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_ag_1.TabIndex = 2
        Me.CheckBox_ag_1.Text = "CheckBox1"
        Me.CheckBox_ag_1.UseVisualStyleBackColor = True
        '
        'CheckBox_ag_2
        '
        Me.CheckBox_ag_2.AutoCheck = False
        Me.CheckBox_ag_2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_ag_2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_ag_2.Name = "CheckBox_ag_2"
        Me.CheckBox_ag_2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_ag_2.TabIndex = 3
        Me.CheckBox_ag_2.Text = "CheckBox2"
        Me.CheckBox_ag_2.UseVisualStyleBackColor = True
        '
        'CheckBox_ag_3
        '
        Me.CheckBox_ag_3.AutoCheck = False
        Me.CheckBox_ag_3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_ag_3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_ag_3.Name = "CheckBox_ag_3"
        Me.CheckBox_ag_3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_ag_3.TabIndex = 4
        Me.CheckBox_ag_3.Text = "CheckBox3"
        Me.CheckBox_ag_3.UseVisualStyleBackColor = True
        '
        'CheckBox_ag_4
        '
        Me.CheckBox_ag_4.AutoCheck = False
        Me.CheckBox_ag_4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_ag_4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_ag_4.Name = "CheckBox_ag_4"
        Me.CheckBox_ag_4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_ag_4.TabIndex = 5
        Me.CheckBox_ag_4.Text = "CheckBox4"
        Me.CheckBox_ag_4.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel7
        '
        Me.FlowLayoutPanel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel7.Controls.Add(Me.CheckBox_int_1)
        Me.FlowLayoutPanel7.Controls.Add(Me.CheckBox_int_2)
        Me.FlowLayoutPanel7.Controls.Add(Me.CheckBox_int_3)
        Me.FlowLayoutPanel7.Controls.Add(Me.CheckBox_int_4)
        Me.FlowLayoutPanel7.Location = New System.Drawing.Point(274, 210)
        Me.FlowLayoutPanel7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel7.Name = "FlowLayoutPanel7"
        Me.FlowLayoutPanel7.Size = New System.Drawing.Size(42, 42)
        Me.FlowLayoutPanel7.TabIndex = 11
        '
        'CheckBox_int_1
        '
        Me.CheckBox_int_1.AutoCheck = False
        Me.CheckBox_int_1.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox_int_1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_int_1.Name = "CheckBox_int_1"
        Me.CheckBox_int_1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_int_1.TabIndex = 2
        Me.CheckBox_int_1.Text = "CheckBox1"
        Me.CheckBox_int_1.UseVisualStyleBackColor = True
        '
        'CheckBox_int_2
        '
        Me.CheckBox_int_2.AutoCheck = False
        Me.CheckBox_int_2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_int_2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_int_2.Name = "CheckBox_int_2"
        Me.CheckBox_int_2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_int_2.TabIndex = 3
        Me.CheckBox_int_2.Text = "CheckBox2"
        Me.CheckBox_int_2.UseVisualStyleBackColor = True
        '
        'CheckBox_int_3
        '
        Me.CheckBox_int_3.AutoCheck = False
        Me.CheckBox_int_3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_int_3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_int_3.Name = "CheckBox_int_3"
        Me.CheckBox_int_3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_int_3.TabIndex = 4
        Me.CheckBox_int_3.Text = "CheckBox3"
        Me.CheckBox_int_3.UseVisualStyleBackColor = True
        '
        'CheckBox_int_4
        '
        Me.CheckBox_int_4.AutoCheck = False
        Me.CheckBox_int_4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_int_4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_int_4.Name = "CheckBox_int_4"
        Me.CheckBox_int_4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_int_4.TabIndex = 5
        Me.CheckBox_int_4.Text = "CheckBox4"
        Me.CheckBox_int_4.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel8
        '
        Me.FlowLayoutPanel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel8.Controls.Add(Me.CheckBox_per_1)
        Me.FlowLayoutPanel8.Controls.Add(Me.CheckBox_per_2)
        Me.FlowLayoutPanel8.Controls.Add(Me.CheckBox_per_3)
        Me.FlowLayoutPanel8.Controls.Add(Me.CheckBox_per_4)
        Me.FlowLayoutPanel8.Location = New System.Drawing.Point(320, 210)
        Me.FlowLayoutPanel8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel8.Name = "FlowLayoutPanel8"
        Me.FlowLayoutPanel8.Size = New System.Drawing.Size(42, 42)
        Me.FlowLayoutPanel8.TabIndex = 11
        '
        'CheckBox_per_1
        '
        Me.CheckBox_per_1.AutoCheck = False
        Me.CheckBox_per_1.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox_per_1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_per_1.Name = "CheckBox_per_1"
        Me.CheckBox_per_1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_per_1.TabIndex = 2
        Me.CheckBox_per_1.Text = "CheckBox1"
        Me.CheckBox_per_1.UseVisualStyleBackColor = True
        '
        'CheckBox_per_2
        '
        Me.CheckBox_per_2.AutoCheck = False
        Me.CheckBox_per_2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_per_2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_per_2.Name = "CheckBox_per_2"
        Me.CheckBox_per_2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_per_2.TabIndex = 3
        Me.CheckBox_per_2.Text = "CheckBox2"
        Me.CheckBox_per_2.UseVisualStyleBackColor = True
        '
        'CheckBox_per_3
        '
        Me.CheckBox_per_3.AutoCheck = False
        Me.CheckBox_per_3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_per_3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_per_3.Name = "CheckBox_per_3"
        Me.CheckBox_per_3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_per_3.TabIndex = 4
        Me.CheckBox_per_3.Text = "CheckBox3"
        Me.CheckBox_per_3.UseVisualStyleBackColor = True
        '
        'CheckBox_per_4
        '
        Me.CheckBox_per_4.AutoCheck = False
        Me.CheckBox_per_4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_per_4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_per_4.Name = "CheckBox_per_4"
        Me.CheckBox_per_4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_per_4.TabIndex = 5
        Me.CheckBox_per_4.Text = "CheckBox4"
        Me.CheckBox_per_4.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel9
        '
        Me.FlowLayoutPanel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel9.Controls.Add(Me.CheckBox_fm_1)
        Me.FlowLayoutPanel9.Controls.Add(Me.CheckBox_fm_2)
        Me.FlowLayoutPanel9.Controls.Add(Me.CheckBox_fm_3)
        Me.FlowLayoutPanel9.Controls.Add(Me.CheckBox_fm_4)
        Me.FlowLayoutPanel9.Location = New System.Drawing.Point(366, 210)
        Me.FlowLayoutPanel9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel9.Name = "FlowLayoutPanel9"
        Me.FlowLayoutPanel9.Size = New System.Drawing.Size(42, 42)
        Me.FlowLayoutPanel9.TabIndex = 11
        '
        'CheckBox_fm_1
        '
        Me.CheckBox_fm_1.AutoCheck = False
        Me.CheckBox_fm_1.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox_fm_1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_fm_1.Name = "CheckBox_fm_1"
        Me.CheckBox_fm_1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_fm_1.TabIndex = 2
        Me.CheckBox_fm_1.Text = "CheckBox1"
        Me.CheckBox_fm_1.UseVisualStyleBackColor = True
        '
        'CheckBox_fm_2
        '
        Me.CheckBox_fm_2.AutoCheck = False
        Me.CheckBox_fm_2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_fm_2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_fm_2.Name = "CheckBox_fm_2"
        Me.CheckBox_fm_2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_fm_2.TabIndex = 3
        Me.CheckBox_fm_2.Text = "CheckBox2"
        Me.CheckBox_fm_2.UseVisualStyleBackColor = True
        '
        'CheckBox_fm_3
        '
        Me.CheckBox_fm_3.AutoCheck = False
        Me.CheckBox_fm_3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_fm_3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_fm_3.Name = "CheckBox_fm_3"
        Me.CheckBox_fm_3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_fm_3.TabIndex = 4
        Me.CheckBox_fm_3.Text = "CheckBox3"
        Me.CheckBox_fm_3.UseVisualStyleBackColor = True
        '
        'CheckBox_fm_4
        '
        Me.CheckBox_fm_4.AutoCheck = False
        Me.CheckBox_fm_4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_fm_4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_fm_4.Name = "CheckBox_fm_4"
        Me.CheckBox_fm_4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_fm_4.TabIndex = 5
        Me.CheckBox_fm_4.Text = "CheckBox4"
        Me.CheckBox_fm_4.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel10
        '
        Me.FlowLayoutPanel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel10.Controls.Add(Me.CheckBox_soc_1)
        Me.FlowLayoutPanel10.Controls.Add(Me.CheckBox_soc_2)
        Me.FlowLayoutPanel10.Controls.Add(Me.CheckBox_soc_3)
        Me.FlowLayoutPanel10.Controls.Add(Me.CheckBox_soc_4)
        Me.FlowLayoutPanel10.Location = New System.Drawing.Point(412, 210)
        Me.FlowLayoutPanel10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel10.Name = "FlowLayoutPanel10"
        Me.FlowLayoutPanel10.Size = New System.Drawing.Size(42, 42)
        Me.FlowLayoutPanel10.TabIndex = 11
        '
        'CheckBox_soc_1
        '
        Me.CheckBox_soc_1.AutoCheck = False
        Me.CheckBox_soc_1.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox_soc_1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_soc_1.Name = "CheckBox_soc_1"
        Me.CheckBox_soc_1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_soc_1.TabIndex = 3
        Me.CheckBox_soc_1.Text = "CheckBox2"
        Me.CheckBox_soc_1.UseVisualStyleBackColor = True
        '
        'CheckBox_soc_2
        '
        Me.CheckBox_soc_2.AutoCheck = False
        Me.CheckBox_soc_2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_soc_2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_soc_2.Name = "CheckBox_soc_2"
        Me.CheckBox_soc_2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_soc_2.TabIndex = 2
        Me.CheckBox_soc_2.Text = "CheckBox1"
        Me.CheckBox_soc_2.UseVisualStyleBackColor = True
        '
        'CheckBox_soc_3
        '
        Me.CheckBox_soc_3.AutoCheck = False
        Me.CheckBox_soc_3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_soc_3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_soc_3.Name = "CheckBox_soc_3"
        Me.CheckBox_soc_3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_soc_3.TabIndex = 4
        Me.CheckBox_soc_3.Text = "CheckBox3"
        Me.CheckBox_soc_3.UseVisualStyleBackColor = True
        '
        'CheckBox_soc_4
        '
        Me.CheckBox_soc_4.AutoCheck = False
        Me.CheckBox_soc_4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_soc_4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_soc_4.Name = "CheckBox_soc_4"
        Me.CheckBox_soc_4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_soc_4.TabIndex = 5
        Me.CheckBox_soc_4.Text = "CheckBox4"
        Me.CheckBox_soc_4.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel13
        '
        Me.FlowLayoutPanel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel13.Controls.Add(Me.CheckBox_infamie_1)
        Me.FlowLayoutPanel13.Controls.Add(Me.CheckBox_infamie_2)
        Me.FlowLayoutPanel13.Controls.Add(Me.CheckBox_infamie_3)
        Me.FlowLayoutPanel13.Controls.Add(Me.CheckBox_infamie_4)
        Me.FlowLayoutPanel13.Location = New System.Drawing.Point(458, 210)
        Me.FlowLayoutPanel13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel13.Name = "FlowLayoutPanel13"
        Me.FlowLayoutPanel13.Size = New System.Drawing.Size(42, 42)
        Me.FlowLayoutPanel13.TabIndex = 66
        '
        'CheckBox_infamie_1
        '
        Me.CheckBox_infamie_1.AutoCheck = False
        Me.CheckBox_infamie_1.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox_infamie_1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_infamie_1.Name = "CheckBox_infamie_1"
        Me.CheckBox_infamie_1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_infamie_1.TabIndex = 3
        Me.CheckBox_infamie_1.Text = "CheckBox2"
        Me.CheckBox_infamie_1.UseVisualStyleBackColor = True
        '
        'CheckBox_infamie_2
        '
        Me.CheckBox_infamie_2.AutoCheck = False
        Me.CheckBox_infamie_2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_infamie_2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
    End Sub
End Class
