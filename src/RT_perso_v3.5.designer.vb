Partial Class RT_perso_v3
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "FM"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(610, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(62, 64)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "SOC"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(0, 65)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 64)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Jet"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'texte_cc
        '
        Me.texte_cc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.texte_cc.Location = New System.Drawing.Point(65, 65)
        Me.texte_cc.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.texte_cc.MaxLength = 2
        Me.texte_cc.Multiline = True
        Me.texte_cc.Name = "texte_cc"
        Me.texte_cc.Size = New System.Drawing.Size(61, 62)
        Me.texte_cc.TabIndex = 1
        Me.texte_cc.Text = "0"
        Me.texte_cc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_ct
        '
        Me.texte_ct.Location = New System.Drawing.Point(132, 65)
        Me.texte_ct.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.texte_ct.MaxLength = 2
        Me.texte_ct.Multiline = True
        Me.texte_ct.Name = "texte_ct"
        Me.texte_ct.Size = New System.Drawing.Size(61, 62)
        Me.texte_ct.TabIndex = 1
        Me.texte_ct.Text = "0"
        Me.texte_ct.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_f
        '
        Me.texte_f.Location = New System.Drawing.Point(199, 65)
        Me.texte_f.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.texte_f.MaxLength = 2
        Me.texte_f.Multiline = True
        Me.texte_f.Name = "texte_f"
        Me.texte_f.Size = New System.Drawing.Size(61, 62)
        Me.texte_f.TabIndex = 1
        Me.texte_f.Text = "0"
        Me.texte_f.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_e
        '
        Me.texte_e.Location = New System.Drawing.Point(266, 65)
        Me.texte_e.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.texte_e.MaxLength = 2
        Me.texte_e.Multiline = True
        Me.texte_e.Name = "texte_e"
        Me.texte_e.Size = New System.Drawing.Size(61, 62)
        Me.texte_e.TabIndex = 1
        Me.texte_e.Text = "0"
        Me.texte_e.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_int
        '
        Me.texte_int.Location = New System.Drawing.Point(400, 65)
        Me.texte_int.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.texte_int.MaxLength = 2
        Me.texte_int.Multiline = True
        Me.texte_int.Name = "texte_int"
        Me.texte_int.Size = New System.Drawing.Size(61, 62)
        Me.texte_int.TabIndex = 1
        Me.texte_int.Text = "0"
        Me.texte_int.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_per
        '
        Me.texte_per.Location = New System.Drawing.Point(467, 65)
        Me.texte_per.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.texte_per.MaxLength = 2
        Me.texte_per.Multiline = True
        Me.texte_per.Name = "texte_per"
        Me.texte_per.Size = New System.Drawing.Size(61, 62)
        Me.texte_per.TabIndex = 1
        Me.texte_per.Text = "0"
        Me.texte_per.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_fm
        '
        Me.texte_fm.Location = New System.Drawing.Point(534, 65)
        Me.texte_fm.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.texte_fm.MaxLength = 2
        Me.texte_fm.Multiline = True
        Me.texte_fm.Name = "texte_fm"
        Me.texte_fm.Size = New System.Drawing.Size(61, 62)
        Me.texte_fm.TabIndex = 1
        Me.texte_fm.Text = "0"
        Me.texte_fm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'texte_soc
        '
        Me.texte_soc.Location = New System.Drawing.Point(601, 65)
        Me.texte_soc.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.texte_soc.MaxLength = 2
        Me.texte_soc.Multiline = True
        Me.texte_soc.Name = "texte_soc"
        Me.texte_soc.Size = New System.Drawing.Size(61, 62)
        Me.texte_soc.TabIndex = 1
        Me.texte_soc.Text = "0"
        Me.texte_soc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label12.Location = New System.Drawing.Point(0, 129)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 64)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Base"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox_ct_2
        '
        Me.CheckBox_ct_2.AutoCheck = False
        Me.CheckBox_ct_2.Location = New System.Drawing.Point(32, 2)
        Me.CheckBox_ct_2.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_ct_2.Name = "CheckBox_ct_2"
        Me.CheckBox_ct_2.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_ct_2.TabIndex = 3
        Me.CheckBox_ct_2.Text = "CheckBox2"
        Me.CheckBox_ct_2.UseVisualStyleBackColor = True
        '
        'texte_ag
        '
        Me.texte_ag.Location = New System.Drawing.Point(333, 65)
        Me.texte_ag.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.texte_ag.MaxLength = 2
        Me.texte_ag.Multiline = True
        Me.texte_ag.Name = "texte_ag"
        Me.texte_ag.Size = New System.Drawing.Size(61, 62)
        Me.texte_ag.TabIndex = 1
        Me.texte_ag.Text = "0"
        Me.texte_ag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox_ct_3
        '
        Me.CheckBox_ct_3.AutoCheck = False
        Me.CheckBox_ct_3.Location = New System.Drawing.Point(4, 32)
        Me.CheckBox_ct_3.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_ct_3.Name = "CheckBox_ct_3"
        Me.CheckBox_ct_3.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_ct_3.TabIndex = 4
        Me.CheckBox_ct_3.Text = "CheckBox3"
        Me.CheckBox_ct_3.UseVisualStyleBackColor = True
        '
        'CheckBox_ag_3
        '
        Me.CheckBox_ag_3.AutoCheck = False
        Me.CheckBox_ag_3.Location = New System.Drawing.Point(4, 32)
        Me.CheckBox_ag_3.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_ag_3.Name = "CheckBox_ag_3"
        Me.CheckBox_ag_3.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_ag_3.TabIndex = 4
        Me.CheckBox_ag_3.Text = "CheckBox3"
        Me.CheckBox_ag_3.UseVisualStyleBackColor = True
        '
        'CheckBox_e_1
        '
        Me.CheckBox_e_1.AutoCheck = False
        Me.CheckBox_e_1.Location = New System.Drawing.Point(4, 2)
        Me.CheckBox_e_1.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_e_1.Name = "CheckBox_e_1"
        Me.CheckBox_e_1.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_e_1.TabIndex = 2
        Me.CheckBox_e_1.Text = "CheckBox1"
        Me.CheckBox_e_1.UseVisualStyleBackColor = True
        '
        'CheckBox_e_2
        '
        Me.CheckBox_e_2.AutoCheck = False
        Me.CheckBox_e_2.Location = New System.Drawing.Point(32, 2)
        Me.CheckBox_e_2.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_e_2.Name = "CheckBox_e_2"
        Me.CheckBox_e_2.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_e_2.TabIndex = 3
        Me.CheckBox_e_2.Text = "CheckBox2"
        Me.CheckBox_e_2.UseVisualStyleBackColor = True
        '
        'CheckBox_e_3
        '
        Me.CheckBox_e_3.AutoCheck = False
        Me.CheckBox_e_3.Location = New System.Drawing.Point(4, 32)
        Me.CheckBox_e_3.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_e_3.Name = "CheckBox_e_3"
        Me.CheckBox_e_3.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_e_3.TabIndex = 4
        Me.CheckBox_e_3.Text = "CheckBox3"
        Me.CheckBox_e_3.UseVisualStyleBackColor = True
        '
        'CheckBox_e_4
        '
        Me.CheckBox_e_4.AutoCheck = False
        Me.CheckBox_e_4.Location = New System.Drawing.Point(32, 32)
        Me.CheckBox_e_4.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_e_4.Name = "CheckBox_e_4"
        Me.CheckBox_e_4.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_e_4.TabIndex = 5
        Me.CheckBox_e_4.Text = "CheckBox4"
        Me.CheckBox_e_4.UseVisualStyleBackColor = True
        '
        'CheckBox_ag_4
        '
        Me.CheckBox_ag_4.AutoCheck = False
        Me.CheckBox_ag_4.Location = New System.Drawing.Point(32, 32)
        Me.CheckBox_ag_4.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_ag_4.Name = "CheckBox_ag_4"
        Me.CheckBox_ag_4.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_ag_4.TabIndex = 5
        Me.CheckBox_ag_4.Text = "CheckBox4"
        Me.CheckBox_ag_4.UseVisualStyleBackColor = True
        '
        'CheckBox_int_2
        '
        Me.CheckBox_int_2.AutoCheck = False
        Me.CheckBox_int_2.Location = New System.Drawing.Point(32, 2)
        Me.CheckBox_int_2.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_int_2.Name = "CheckBox_int_2"
        Me.CheckBox_int_2.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_int_2.TabIndex = 3
        Me.CheckBox_int_2.Text = "CheckBox2"
        Me.CheckBox_int_2.UseVisualStyleBackColor = True
        '
        'CheckBox_int_3
        '
        Me.CheckBox_int_3.AutoCheck = False
        Me.CheckBox_int_3.Location = New System.Drawing.Point(4, 32)
        Me.CheckBox_int_3.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_int_3.Name = "CheckBox_int_3"
        Me.CheckBox_int_3.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_int_3.TabIndex = 4
        Me.CheckBox_int_3.Text = "CheckBox3"
        Me.CheckBox_int_3.UseVisualStyleBackColor = True
        '
        'CheckBox_int_4
        '
        Me.CheckBox_int_4.AutoCheck = False
        Me.CheckBox_int_4.Location = New System.Drawing.Point(32, 32)
        Me.CheckBox_int_4.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_int_4.Name = "CheckBox_int_4"
        Me.CheckBox_int_4.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_int_4.TabIndex = 5
        Me.CheckBox_int_4.Text = "CheckBox4"
        Me.CheckBox_int_4.UseVisualStyleBackColor = True
        '
        'CheckBox_per_1
        '
        Me.CheckBox_per_1.AutoCheck = False
        Me.CheckBox_per_1.Location = New System.Drawing.Point(4, 2)
        Me.CheckBox_per_1.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_per_1.Name = "CheckBox_per_1"
        Me.CheckBox_per_1.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_per_1.TabIndex = 2
        Me.CheckBox_per_1.Text = "CheckBox1"
        Me.CheckBox_per_1.UseVisualStyleBackColor = True
        '
        'CheckBox_int_1
        '
        Me.CheckBox_int_1.AutoCheck = False
        Me.CheckBox_int_1.Location = New System.Drawing.Point(4, 2)
        Me.CheckBox_int_1.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_int_1.Name = "CheckBox_int_1"
        Me.CheckBox_int_1.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_int_1.TabIndex = 2
        Me.CheckBox_int_1.Text = "CheckBox1"
        Me.CheckBox_int_1.UseVisualStyleBackColor = True
        '
        'CheckBox_ag_1
        '
        Me.CheckBox_ag_1.AutoCheck = False
        Me.CheckBox_ag_1.Location = New System.Drawing.Point(4, 2)
        Me.CheckBox_ag_1.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_ag_1.Name = "CheckBox_ag_1"
        Me.CheckBox_ag_1.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_ag_1.TabIndex = 2
        Me.CheckBox_ag_1.Text = "CheckBox1"
        Me.CheckBox_ag_1.UseVisualStyleBackColor = True
        '
        'CheckBox_ct_4
        '
        Me.CheckBox_ct_4.AutoCheck = False
        Me.CheckBox_ct_4.Location = New System.Drawing.Point(32, 32)
        Me.CheckBox_ct_4.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_ct_4.Name = "CheckBox_ct_4"
        Me.CheckBox_ct_4.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_ct_4.TabIndex = 5
        Me.CheckBox_ct_4.Text = "CheckBox4"
        Me.CheckBox_ct_4.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ListBox_talents)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 5)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox4.Size = New System.Drawing.Size(606, 540)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Talents"
        '
        'CheckBox_f_1
        '
        Me.CheckBox_f_1.AutoCheck = False
        Me.CheckBox_f_1.Location = New System.Drawing.Point(4, 2)
        Me.CheckBox_f_1.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_f_1.Name = "CheckBox_f_1"
        Me.CheckBox_f_1.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_f_1.TabIndex = 2
        Me.CheckBox_f_1.Text = "CheckBox1"
        Me.CheckBox_f_1.UseVisualStyleBackColor = True
        '
        'CheckBox_f_2
        '
        Me.CheckBox_f_2.AutoCheck = False
        Me.CheckBox_f_2.Location = New System.Drawing.Point(32, 2)
        Me.CheckBox_f_2.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_f_2.Name = "CheckBox_f_2"
        Me.CheckBox_f_2.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_f_2.TabIndex = 3
        Me.CheckBox_f_2.Text = "CheckBox2"
        Me.CheckBox_f_2.UseVisualStyleBackColor = True
        '
        'CheckBox_f_3
        '
        Me.CheckBox_f_3.AutoCheck = False
        Me.CheckBox_f_3.Location = New System.Drawing.Point(4, 32)
        Me.CheckBox_f_3.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_f_3.Name = "CheckBox_f_3"
        Me.CheckBox_f_3.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_f_3.TabIndex = 4
        Me.CheckBox_f_3.Text = "CheckBox3"
        Me.CheckBox_f_3.UseVisualStyleBackColor = True
        '
        'CheckBox_f_4
        '
        Me.CheckBox_f_4.AutoCheck = False
        Me.CheckBox_f_4.Location = New System.Drawing.Point(32, 32)
        Me.CheckBox_f_4.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_f_4.Name = "CheckBox_f_4"
        Me.CheckBox_f_4.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_f_4.TabIndex = 5
        Me.CheckBox_f_4.Text = "CheckBox4"
        Me.CheckBox_f_4.UseVisualStyleBackColor = True
        '
        'CheckBox_ag_2
        '
        Me.CheckBox_ag_2.AutoCheck = False
        Me.CheckBox_ag_2.Location = New System.Drawing.Point(32, 2)
        Me.CheckBox_ag_2.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_ag_2.Name = "CheckBox_ag_2"
        Me.CheckBox_ag_2.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_ag_2.TabIndex = 3
        Me.CheckBox_ag_2.Text = "CheckBox2"
        Me.CheckBox_ag_2.UseVisualStyleBackColor = True
        '
        'label_base_cc
        '
        Me.label_base_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_cc.Location = New System.Drawing.Point(65, 129)
        Me.label_base_cc.Name = "label_base_cc"
        Me.label_base_cc.Size = New System.Drawing.Size(62, 64)
        Me.label_base_cc.TabIndex = 2
        Me.label_base_cc.Text = "25"
        Me.label_base_cc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_initiative
        '
        Me.Label_initiative.AutoSize = True
        Me.Label_initiative.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_initiative.Location = New System.Drawing.Point(168, 25)
        Me.Label_initiative.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_initiative.Name = "Label_initiative"
        Me.Label_initiative.Size = New System.Drawing.Size(19, 20)
        Me.Label_initiative.TabIndex = 1
        Me.Label_initiative.Text = "0"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(9, 25)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(145, 20)
        Me.Label79.TabIndex = 0
        Me.Label79.Text = "Initiative totale :"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ListBox_traits)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 835)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox5.Size = New System.Drawing.Size(606, 329)
        Me.GroupBox5.TabIndex = 36
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Traits"
        '
        'ListBox_traits
        '
        Me.ListBox_traits.FormattingEnabled = True
        Me.ListBox_traits.HorizontalScrollbar = True
        Me.ListBox_traits.ItemHeight = 20
        Me.ListBox_traits.Location = New System.Drawing.Point(10, 25)
        Me.ListBox_traits.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ListBox_traits.Name = "ListBox_traits"
        Me.ListBox_traits.Size = New System.Drawing.Size(584, 284)
        Me.ListBox_traits.TabIndex = 14
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(14, 32)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(145, 20)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "Pts. Blessures :"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.ListBox_notes)
        Me.GroupBox21.Location = New System.Drawing.Point(21, 749)
        Me.GroupBox21.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox21.Size = New System.Drawing.Size(1514, 342)
        Me.GroupBox21.TabIndex = 37
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Notes"
        '
        'ListBox_notes
        '
        Me.ListBox_notes.FormattingEnabled = True
        Me.ListBox_notes.HorizontalScrollbar = True
        Me.ListBox_notes.ItemHeight = 20
        Me.ListBox_notes.Location = New System.Drawing.Point(9, 29)
        Me.ListBox_notes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ListBox_notes.Name = "ListBox_notes"
        Me.ListBox_notes.Size = New System.Drawing.Size(1494, 284)
        Me.ListBox_notes.TabIndex = 18
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.Label_influence)
        Me.GroupBox22.Controls.Add(Me.Label80)
        Me.GroupBox22.Location = New System.Drawing.Point(734, 626)
        Me.GroupBox22.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox22.Size = New System.Drawing.Size(214, 69)
        Me.GroupBox22.TabIndex = 36
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Influence"
        '
        'Label_influence
        '
        Me.Label_influence.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_influence.Location = New System.Drawing.Point(186, 25)
        Me.Label_influence.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_influence.Name = "Label_influence"
        Me.Label_influence.Size = New System.Drawing.Size(42, 20)
        Me.Label_influence.TabIndex = 1
        Me.Label_influence.Text = "0"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(9, 25)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(171, 20)
        Me.Label80.TabIndex = 0
        Me.Label80.Text = "Bonus d'influence :"
        '
        'FlowLayoutPanel4
        '
        Me.FlowLayoutPanel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel4.Controls.Add(Me.CheckBox_f_1)
        Me.FlowLayoutPanel4.Controls.Add(Me.CheckBox_f_2)
        Me.FlowLayoutPanel4.Controls.Add(Me.CheckBox_f_3)
        Me.FlowLayoutPanel4.Controls.Add(Me.CheckBox_f_4)
        Me.FlowLayoutPanel4.Location = New System.Drawing.Point(201, 321)
        Me.FlowLayoutPanel4.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        Me.FlowLayoutPanel4.Size = New System.Drawing.Size(62, 71)
        Me.FlowLayoutPanel4.TabIndex = 11
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(138, 105)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(59, 20)
        Me.Label72.TabIndex = 11
        Me.Label72.Text = "m / rd"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(138, 85)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(59, 20)
        Me.Label71.TabIndex = 10
        Me.Label71.Text = "m / rd"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(138, 60)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(59, 20)
        Me.Label70.TabIndex = 9
        Me.Label70.Text = "m / rd"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel3.Controls.Add(Me.CheckBox_ct_1)
        Me.FlowLayoutPanel3.Controls.Add(Me.CheckBox_ct_2)
        Me.FlowLayoutPanel3.Controls.Add(Me.CheckBox_ct_3)
        Me.FlowLayoutPanel3.Controls.Add(Me.CheckBox_ct_4)
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(133, 321)
        Me.FlowLayoutPanel3.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(62, 71)
        Me.FlowLayoutPanel3.TabIndex = 10
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.Label_poussé)
        Me.GroupBox32.Controls.Add(Me.Label_porté)
        Me.GroupBox32.Controls.Add(Me.Label_soulevé)
        Me.GroupBox32.Controls.Add(Me.Label105)
        Me.GroupBox32.Controls.Add(Me.Label104)
        Me.GroupBox32.Controls.Add(Me.Label103)
        Me.GroupBox32.Location = New System.Drawing.Point(957, 197)
        Me.GroupBox32.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox32.Size = New System.Drawing.Size(300, 154)
        Me.GroupBox32.TabIndex = 38
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "Charge"
        '
        'Label_poussé
        '
        Me.Label_poussé.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_poussé.Location = New System.Drawing.Point(110, 97)
        Me.Label_poussé.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_poussé.Name = "Label_poussé"
        Me.Label_poussé.Size = New System.Drawing.Size(159, 20)
        Me.Label_poussé.TabIndex = 5
        Me.Label_poussé.Text = " kgs"
        '
        'Label_porté
        '
        Me.Label_porté.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_porté.Location = New System.Drawing.Point(110, 62)
        Me.Label_porté.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_porté.Name = "Label_porté"
        Me.Label_porté.Size = New System.Drawing.Size(159, 20)
        Me.Label_porté.TabIndex = 4
        Me.Label_porté.Text = " kgs"
        '
        'Label_soulevé
        '
        Me.Label_soulevé.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_soulevé.Location = New System.Drawing.Point(110, 25)
        Me.Label_soulevé.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_soulevé.Name = "Label_soulevé"
        Me.Label_soulevé.Size = New System.Drawing.Size(159, 20)
        Me.Label_soulevé.TabIndex = 3
        Me.Label_soulevé.Text = " kgs"
        '
        'Label105
        '
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(9, 97)
        Me.Label105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(92, 20)
        Me.Label105.TabIndex = 2
        Me.Label105.Text = "Poussé :"
        '
        'Label104
        '
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(9, 62)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(92, 20)
        Me.Label104.TabIndex = 1
        Me.Label104.Text = "Porté :"
        '
        'Label103
        '
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(9, 25)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(92, 20)
        Me.Label103.TabIndex = 0
        Me.Label103.Text = "Soulevé :"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(138, 35)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(59, 20)
        Me.Label69.TabIndex = 8
        Me.Label69.Text = "m / rd"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_course
        '
        Me.Label_course.Location = New System.Drawing.Point(92, 109)
        Me.Label_course.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_course.Name = "Label_course"
        Me.Label_course.Size = New System.Drawing.Size(38, 20)
        Me.Label_course.TabIndex = 7
        Me.Label_course.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_charge
        '
        Me.Label_charge.Location = New System.Drawing.Point(92, 85)
        Me.Label_charge.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_charge.Name = "Label_charge"
        Me.Label_charge.Size = New System.Drawing.Size(38, 20)
        Me.Label_charge.TabIndex = 6
        Me.Label_charge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FlowLayoutPanel5
        '
        Me.FlowLayoutPanel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel5.Controls.Add(Me.CheckBox_e_1)
        Me.FlowLayoutPanel5.Controls.Add(Me.CheckBox_e_2)
        Me.FlowLayoutPanel5.Controls.Add(Me.CheckBox_e_3)
        Me.FlowLayoutPanel5.Controls.Add(Me.CheckBox_e_4)
        Me.FlowLayoutPanel5.Location = New System.Drawing.Point(269, 321)
        Me.FlowLayoutPanel5.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.FlowLayoutPanel5.Name = "FlowLayoutPanel5"
        Me.FlowLayoutPanel5.Size = New System.Drawing.Size(62, 71)
        Me.FlowLayoutPanel5.TabIndex = 11
        '
        'Label_demi
        '
        Me.Label_demi.Location = New System.Drawing.Point(92, 35)
        Me.Label_demi.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_demi.Name = "Label_demi"
        Me.Label_demi.Size = New System.Drawing.Size(38, 20)
        Me.Label_demi.TabIndex = 4
        Me.Label_demi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label_initiative)
        Me.GroupBox20.Controls.Add(Me.Label79)
        Me.GroupBox20.Location = New System.Drawing.Point(734, 548)
        Me.GroupBox20.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox20.Size = New System.Drawing.Size(306, 69)
        Me.GroupBox20.TabIndex = 35
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Initiative"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.onglet_caractéristiques)
        Me.TabControl1.Controls.Add(Me.onglet_voie_origines)
        Me.TabControl1.Controls.Add(Me.onglet_xp_promo)
        Me.TabControl1.Controls.Add(Me.onglet_compétences)
        Me.TabControl1.Controls.Add(Me.onglet_talents_traits)
        Me.TabControl1.Controls.Add(Me.onglet_équipement)
        Me.TabControl1.Controls.Add(Me.onglet_techniques)
        Me.TabControl1.Controls.Add(Me.onglet_mutation_folie)
        Me.TabControl1.Controls.Add(Me.onglet_bonus)
        Me.TabControl1.Location = New System.Drawing.Point(18, 66)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(2078, 1249)
        Me.TabControl1.TabIndex = 30
        '
        'onglet_caractéristiques
        '
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox26)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox32)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox22)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox21)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox20)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox14)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox16)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox13)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox12)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox2)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox9)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox15)
        Me.onglet_caractéristiques.Location = New System.Drawing.Point(4, 29)
        Me.onglet_caractéristiques.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.onglet_caractéristiques.Name = "onglet_caractéristiques"
        Me.onglet_caractéristiques.Size = New System.Drawing.Size(2070, 1216)
        Me.onglet_caractéristiques.TabIndex = 0
        Me.onglet_caractéristiques.Text = "Caractéristiques"
        Me.onglet_caractéristiques.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.Label_taille)
        Me.GroupBox26.Controls.Add(Me.Label164)
        Me.GroupBox26.Location = New System.Drawing.Point(957, 360)
        Me.GroupBox26.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox26.Size = New System.Drawing.Size(300, 82)
        Me.GroupBox26.TabIndex = 34
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Taille"
        '
        'Label_taille
        '
        Me.Label_taille.AutoSize = True
        Me.Label_taille.Location = New System.Drawing.Point(170, 32)
        Me.Label_taille.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_taille.Name = "Label_taille"
        Me.Label_taille.Size = New System.Drawing.Size(68, 20)
        Me.Label_taille.TabIndex = 3
        Me.Label_taille.Text = "Normale"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.Location = New System.Drawing.Point(14, 32)
        Me.Label164.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(67, 20)
        Me.Label164.TabIndex = 0
        Me.Label164.Text = "Taille :"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label_blessures)
        Me.GroupBox14.Controls.Add(Me.Label55)
        Me.GroupBox14.Location = New System.Drawing.Point(734, 360)
        Me.GroupBox14.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox14.Size = New System.Drawing.Size(214, 82)
        Me.GroupBox14.TabIndex = 33
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Blessures"
        '
        'Label_blessures
        '
        Me.Label_blessures.AutoSize = True
        Me.Label_blessures.Location = New System.Drawing.Point(170, 32)
        Me.Label_blessures.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_blessures.Name = "Label_blessures"
        Me.Label_blessures.Size = New System.Drawing.Size(18, 20)
        Me.Label_blessures.TabIndex = 3
        Me.Label_blessures.Text = "0"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label72)
        Me.GroupBox16.Controls.Add(Me.Label71)
        Me.GroupBox16.Controls.Add(Me.Label70)
        Me.GroupBox16.Controls.Add(Me.Label69)
        Me.GroupBox16.Controls.Add(Me.Label_course)
        Me.GroupBox16.Controls.Add(Me.Label_charge)
        Me.GroupBox16.Controls.Add(Me.Label_complet)
        Me.GroupBox16.Controls.Add(Me.Label_demi)
        Me.GroupBox16.Controls.Add(Me.Label64)
        Me.GroupBox16.Controls.Add(Me.Label63)
        Me.GroupBox16.Controls.Add(Me.Label62)
        Me.GroupBox16.Controls.Add(Me.Label61)
        Me.GroupBox16.Location = New System.Drawing.Point(734, 197)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox16.Size = New System.Drawing.Size(214, 154)
        Me.GroupBox16.TabIndex = 34
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Déplacements"
        '
        'Label_complet
        '
        Me.Label_complet.Location = New System.Drawing.Point(92, 60)
        Me.Label_complet.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_complet.Name = "Label_complet"
        Me.Label_complet.Size = New System.Drawing.Size(38, 20)
        Me.Label_complet.TabIndex = 5
        Me.Label_complet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(10, 109)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(69, 20)
        Me.Label64.TabIndex = 3
        Me.Label64.Text = "Course"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(10, 85)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(69, 20)
        Me.Label63.TabIndex = 2
        Me.Label63.Text = "Charge"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(10, 60)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(78, 20)
        Me.Label62.TabIndex = 1
        Me.Label62.Text = "Complet"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(10, 35)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(35, 20)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "1/2"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.NumericUpDown_points_destin)
        Me.GroupBox13.Controls.Add(Me.Label20)
        Me.GroupBox13.Location = New System.Drawing.Point(734, 452)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox13.Size = New System.Drawing.Size(214, 82)
        Me.GroupBox13.TabIndex = 32
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Destin"
        '
        'NumericUpDown_points_destin
        '
        Me.NumericUpDown_points_destin.Location = New System.Drawing.Point(138, 28)
        Me.NumericUpDown_points_destin.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.NumericUpDown_points_destin.Name = "NumericUpDown_points_destin"
        Me.NumericUpDown_points_destin.Size = New System.Drawing.Size(60, 26)
        Me.NumericUpDown_points_destin.TabIndex = 2
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(14, 32)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(115, 20)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Pts. Destin :"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label54)
        Me.GroupBox12.Controls.Add(Me.Label53)
        Me.GroupBox12.Controls.Add(Me.TextBox_poids)
        Me.GroupBox12.Controls.Add(Me.TextBox_taille)
        Me.GroupBox12.Controls.Add(Me.Label52)
        Me.GroupBox12.Controls.Add(Me.Label51)
        Me.GroupBox12.Location = New System.Drawing.Point(1028, 20)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox12.Size = New System.Drawing.Size(288, 125)
        Me.GroupBox12.TabIndex = 30
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Stature et Corpulence"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(207, 69)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(36, 20)
        Me.Label54.TabIndex = 6
        Me.Label54.Text = "Kgs"
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(207, 38)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(36, 20)
        Me.Label53.TabIndex = 5
        Me.Label53.Text = "m."
        '
        'TextBox_poids
        '
        Me.TextBox_poids.Location = New System.Drawing.Point(138, 65)
        Me.TextBox_poids.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox_poids.MaxLength = 4
        Me.TextBox_poids.Name = "TextBox_poids"
        Me.TextBox_poids.Size = New System.Drawing.Size(58, 26)
        Me.TextBox_poids.TabIndex = 3
        Me.TextBox_poids.Text = "0"
        Me.TextBox_poids.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_taille
        '
        Me.TextBox_taille.Location = New System.Drawing.Point(138, 31)
        Me.TextBox_taille.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox_taille.MaxLength = 4
        Me.TextBox_taille.Name = "TextBox_taille"
        Me.TextBox_taille.Size = New System.Drawing.Size(58, 26)
        Me.TextBox_taille.TabIndex = 3
        Me.TextBox_taille.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(9, 66)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(119, 25)
        Me.Label52.TabIndex = 2
        Me.Label52.Text = "Poids"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(9, 35)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(119, 25)
        Me.Label51.TabIndex = 1
        Me.Label51.Text = "Taille :"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox2.Location = New System.Drawing.Point(21, 197)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Size = New System.Drawing.Size(712, 543)
        Me.GroupBox2.TabIndex = 29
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
        Me.FlowLayoutPanel1.Controls.Add(Me.Label83)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_c)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label21)
        Me.FlowLayoutPanel1.Controls.Add(Me.caracs_aleat)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(4, 24)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(700, 514)
        Me.FlowLayoutPanel1.TabIndex = 5
        '
        'label_base_ct
        '
        Me.label_base_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_ct.Location = New System.Drawing.Point(133, 129)
        Me.label_base_ct.Name = "label_base_ct"
        Me.label_base_ct.Size = New System.Drawing.Size(62, 64)
        Me.label_base_ct.TabIndex = 3
        Me.label_base_ct.Text = "25"
        Me.label_base_ct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_f
        '
        Me.label_base_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_f.Location = New System.Drawing.Point(201, 129)
        Me.label_base_f.Name = "label_base_f"
        Me.label_base_f.Size = New System.Drawing.Size(62, 64)
        Me.label_base_f.TabIndex = 4
        Me.label_base_f.Text = "25"
        Me.label_base_f.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_e
        '
        Me.label_base_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_e.Location = New System.Drawing.Point(269, 129)
        Me.label_base_e.Name = "label_base_e"
        Me.label_base_e.Size = New System.Drawing.Size(62, 64)
        Me.label_base_e.TabIndex = 5
        Me.label_base_e.Text = "25"
        Me.label_base_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_ag
        '
        Me.label_base_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_ag.Location = New System.Drawing.Point(337, 129)
        Me.label_base_ag.Name = "label_base_ag"
        Me.label_base_ag.Size = New System.Drawing.Size(62, 64)
        Me.label_base_ag.TabIndex = 6
        Me.label_base_ag.Text = "25"
        Me.label_base_ag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_int
        '
        Me.label_base_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_int.Location = New System.Drawing.Point(405, 129)
        Me.label_base_int.Name = "label_base_int"
        Me.label_base_int.Size = New System.Drawing.Size(62, 64)
        Me.label_base_int.TabIndex = 7
        Me.label_base_int.Text = "25"
        Me.label_base_int.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_per
        '
        Me.label_base_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_per.Location = New System.Drawing.Point(473, 129)
        Me.label_base_per.Name = "label_base_per"
        Me.label_base_per.Size = New System.Drawing.Size(62, 64)
        Me.label_base_per.TabIndex = 8
        Me.label_base_per.Text = "25"
        Me.label_base_per.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_fm
        '
        Me.label_base_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_fm.Location = New System.Drawing.Point(541, 129)
        Me.label_base_fm.Name = "label_base_fm"
        Me.label_base_fm.Size = New System.Drawing.Size(62, 64)
        Me.label_base_fm.TabIndex = 9
        Me.label_base_fm.Text = "25"
        Me.label_base_fm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_base_soc
        '
        Me.label_base_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_base_soc.Location = New System.Drawing.Point(609, 129)
        Me.label_base_soc.Name = "label_base_soc"
        Me.label_base_soc.Size = New System.Drawing.Size(62, 64)
        Me.label_base_soc.TabIndex = 10
        Me.label_base_soc.Text = "25"
        Me.label_base_soc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(0, 193)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(62, 64)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Modif."
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_cc
        '
        Me.label_modif_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_cc.Location = New System.Drawing.Point(65, 193)
        Me.label_modif_cc.Name = "label_modif_cc"
        Me.label_modif_cc.Size = New System.Drawing.Size(62, 64)
        Me.label_modif_cc.TabIndex = 11
        Me.label_modif_cc.Text = "0"
        Me.label_modif_cc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_ct
        '
        Me.label_modif_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_ct.Location = New System.Drawing.Point(133, 193)
        Me.label_modif_ct.Name = "label_modif_ct"
        Me.label_modif_ct.Size = New System.Drawing.Size(62, 64)
        Me.label_modif_ct.TabIndex = 12
        Me.label_modif_ct.Text = "0"
        Me.label_modif_ct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_f
        '
        Me.label_modif_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_f.Location = New System.Drawing.Point(201, 193)
        Me.label_modif_f.Name = "label_modif_f"
        Me.label_modif_f.Size = New System.Drawing.Size(62, 64)
        Me.label_modif_f.TabIndex = 13
        Me.label_modif_f.Text = "0"
        Me.label_modif_f.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_e
        '
        Me.label_modif_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_e.Location = New System.Drawing.Point(269, 193)
        Me.label_modif_e.Name = "label_modif_e"
        Me.label_modif_e.Size = New System.Drawing.Size(62, 64)
        Me.label_modif_e.TabIndex = 14
        Me.label_modif_e.Text = "0"
        Me.label_modif_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_ag
        '
        Me.label_modif_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_ag.Location = New System.Drawing.Point(337, 193)
        Me.label_modif_ag.Name = "label_modif_ag"
        Me.label_modif_ag.Size = New System.Drawing.Size(62, 64)
        Me.label_modif_ag.TabIndex = 15
        Me.label_modif_ag.Text = "0"
        Me.label_modif_ag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_int
        '
        Me.label_modif_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_int.Location = New System.Drawing.Point(405, 193)
        Me.label_modif_int.Name = "label_modif_int"
        Me.label_modif_int.Size = New System.Drawing.Size(62, 64)
        Me.label_modif_int.TabIndex = 16
        Me.label_modif_int.Text = "0"
        Me.label_modif_int.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_per
        '
        Me.label_modif_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_per.Location = New System.Drawing.Point(473, 193)
        Me.label_modif_per.Name = "label_modif_per"
        Me.label_modif_per.Size = New System.Drawing.Size(62, 64)
        Me.label_modif_per.TabIndex = 17
        Me.label_modif_per.Text = "0"
        Me.label_modif_per.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_fm
        '
        Me.label_modif_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_fm.Location = New System.Drawing.Point(541, 193)
        Me.label_modif_fm.Name = "label_modif_fm"
        Me.label_modif_fm.Size = New System.Drawing.Size(62, 64)
        Me.label_modif_fm.TabIndex = 18
        Me.label_modif_fm.Text = "0"
        Me.label_modif_fm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_modif_soc
        '
        Me.label_modif_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_modif_soc.Location = New System.Drawing.Point(609, 193)
        Me.label_modif_soc.Name = "label_modif_soc"
        Me.label_modif_soc.Size = New System.Drawing.Size(62, 64)
        Me.label_modif_soc.TabIndex = 19
        Me.label_modif_soc.Text = "0"
        Me.label_modif_soc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label18.Location = New System.Drawing.Point(0, 257)
        Me.Label18.Margin = New System.Windows.Forms.Padding(0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 64)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "Total"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_cc
        '
        Me.label_total_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_cc.Location = New System.Drawing.Point(65, 257)
        Me.label_total_cc.Name = "label_total_cc"
        Me.label_total_cc.Size = New System.Drawing.Size(62, 64)
        Me.label_total_cc.TabIndex = 20
        Me.label_total_cc.Text = "25"
        Me.label_total_cc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_ct
        '
        Me.label_total_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_ct.Location = New System.Drawing.Point(133, 257)
        Me.label_total_ct.Name = "label_total_ct"
        Me.label_total_ct.Size = New System.Drawing.Size(62, 64)
        Me.label_total_ct.TabIndex = 21
        Me.label_total_ct.Text = "25"
    End Sub
End Class
