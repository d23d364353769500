Partial Class DH_perso
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'CheckBox_e1
        '
        Me.CheckBox_e1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_e1.Name = "CheckBox_e1"
        Me.CheckBox_e1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_e1.TabIndex = 2
        Me.CheckBox_e1.Text = "CheckBox1"
        Me.CheckBox_e1.UseVisualStyleBackColor = True
        '
        'CheckBox_e2
        '
        Me.CheckBox_e2.AutoCheck = False
        Me.CheckBox_e2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_e2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_e2.Name = "CheckBox_e2"
        Me.CheckBox_e2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_e2.TabIndex = 3
        Me.CheckBox_e2.Text = "CheckBox2"
        Me.CheckBox_e2.UseVisualStyleBackColor = True
        '
        'CheckBox_e3
        '
        Me.CheckBox_e3.AutoCheck = False
        Me.CheckBox_e3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_e3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_e3.Name = "CheckBox_e3"
        Me.CheckBox_e3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_e3.TabIndex = 4
        Me.CheckBox_e3.Text = "CheckBox3"
        Me.CheckBox_e3.UseVisualStyleBackColor = True
        '
        'CheckBox_e4
        '
        Me.CheckBox_e4.AutoCheck = False
        Me.CheckBox_e4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_e4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_e4.Name = "CheckBox_e4"
        Me.CheckBox_e4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_e4.TabIndex = 5
        Me.CheckBox_e4.Text = "CheckBox4"
        Me.CheckBox_e4.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel6
        '
        Me.FlowLayoutPanel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel6.Controls.Add(Me.CheckBox_ag1)
        Me.FlowLayoutPanel6.Controls.Add(Me.CheckBox_ag2)
        Me.FlowLayoutPanel6.Controls.Add(Me.CheckBox_ag3)
        Me.FlowLayoutPanel6.Controls.Add(Me.CheckBox_ag4)
        Me.FlowLayoutPanel6.Location = New System.Drawing.Point(228, 210)
        Me.FlowLayoutPanel6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel6.Name = "FlowLayoutPanel6"
        Me.FlowLayoutPanel6.Size = New System.Drawing.Size(42, 42)
        Me.FlowLayoutPanel6.TabIndex = 11
        '
        'CheckBox_ag1
        '
        Me.CheckBox_ag1.AutoCheck = False
        Me.CheckBox_ag1.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox_ag1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_ag1.Name = "CheckBox_ag1"
        Me.CheckBox_ag1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_ag1.TabIndex = 2
        Me.CheckBox_ag1.Text = "CheckBox1"
        Me.CheckBox_ag1.UseVisualStyleBackColor = True
        '
        'CheckBox_ag2
        '
        Me.CheckBox_ag2.AutoCheck = False
        Me.CheckBox_ag2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_ag2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_ag2.Name = "CheckBox_ag2"
        Me.CheckBox_ag2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_ag2.TabIndex = 3
        Me.CheckBox_ag2.Text = "CheckBox2"
        Me.CheckBox_ag2.UseVisualStyleBackColor = True
        '
        'CheckBox_ag3
        '
        Me.CheckBox_ag3.AutoCheck = False
        Me.CheckBox_ag3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_ag3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_ag3.Name = "CheckBox_ag3"
        Me.CheckBox_ag3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_ag3.TabIndex = 4
        Me.CheckBox_ag3.Text = "CheckBox3"
        Me.CheckBox_ag3.UseVisualStyleBackColor = True
        '
        'CheckBox_ag4
        '
        Me.CheckBox_ag4.AutoCheck = False
        Me.CheckBox_ag4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_ag4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_ag4.Name = "CheckBox_ag4"
        Me.CheckBox_ag4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_ag4.TabIndex = 5
        Me.CheckBox_ag4.Text = "CheckBox4"
        Me.CheckBox_ag4.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel7
        '
        Me.FlowLayoutPanel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel7.Controls.Add(Me.CheckBox_int1)
        Me.FlowLayoutPanel7.Controls.Add(Me.CheckBox_int2)
        Me.FlowLayoutPanel7.Controls.Add(Me.CheckBox_int3)
        Me.FlowLayoutPanel7.Controls.Add(Me.CheckBox_int4)
        Me.FlowLayoutPanel7.Location = New System.Drawing.Point(274, 210)
        Me.FlowLayoutPanel7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel7.Name = "FlowLayoutPanel7"
        Me.FlowLayoutPanel7.Size = New System.Drawing.Size(42, 42)
        Me.FlowLayoutPanel7.TabIndex = 11
        '
        'CheckBox_int1
        '
        Me.CheckBox_int1.AutoCheck = False
        Me.CheckBox_int1.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox_int1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_int1.Name = "CheckBox_int1"
        Me.CheckBox_int1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_int1.TabIndex = 2
        Me.CheckBox_int1.Text = "CheckBox1"
        Me.CheckBox_int1.UseVisualStyleBackColor = True
        '
        'CheckBox_int2
        '
        Me.CheckBox_int2.AutoCheck = False
        Me.CheckBox_int2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_int2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_int2.Name = "CheckBox_int2"
        Me.CheckBox_int2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_int2.TabIndex = 3
        Me.CheckBox_int2.Text = "CheckBox2"
        Me.CheckBox_int2.UseVisualStyleBackColor = True
        '
        'CheckBox_int3
        '
        Me.CheckBox_int3.AutoCheck = False
        Me.CheckBox_int3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_int3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_int3.Name = "CheckBox_int3"
        Me.CheckBox_int3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_int3.TabIndex = 4
        Me.CheckBox_int3.Text = "CheckBox3"
        Me.CheckBox_int3.UseVisualStyleBackColor = True
        '
        'CheckBox_int4
        '
        Me.CheckBox_int4.AutoCheck = False
        Me.CheckBox_int4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_int4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_int4.Name = "CheckBox_int4"
        Me.CheckBox_int4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_int4.TabIndex = 5
        Me.CheckBox_int4.Text = "CheckBox4"
        Me.CheckBox_int4.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel8
        '
        Me.FlowLayoutPanel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel8.Controls.Add(Me.CheckBox_per1)
        Me.FlowLayoutPanel8.Controls.Add(Me.CheckBox_per2)
        Me.FlowLayoutPanel8.Controls.Add(Me.CheckBox_per3)
        Me.FlowLayoutPanel8.Controls.Add(Me.CheckBox_per4)
        Me.FlowLayoutPanel8.Location = New System.Drawing.Point(320, 210)
        Me.FlowLayoutPanel8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel8.Name = "FlowLayoutPanel8"
        Me.FlowLayoutPanel8.Size = New System.Drawing.Size(42, 42)
        Me.FlowLayoutPanel8.TabIndex = 11
        '
        'CheckBox_per1
        '
        Me.CheckBox_per1.AutoCheck = False
        Me.CheckBox_per1.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox_per1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_per1.Name = "CheckBox_per1"
        Me.CheckBox_per1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_per1.TabIndex = 2
        Me.CheckBox_per1.Text = "CheckBox1"
        Me.CheckBox_per1.UseVisualStyleBackColor = True
        '
        'CheckBox_per2
        '
        Me.CheckBox_per2.AutoCheck = False
        Me.CheckBox_per2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_per2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_per2.Name = "CheckBox_per2"
        Me.CheckBox_per2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_per2.TabIndex = 3
        Me.CheckBox_per2.Text = "CheckBox2"
        Me.CheckBox_per2.UseVisualStyleBackColor = True
        '
        'CheckBox_per3
        '
        Me.CheckBox_per3.AutoCheck = False
        Me.CheckBox_per3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_per3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_per3.Name = "CheckBox_per3"
        Me.CheckBox_per3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_per3.TabIndex = 4
        Me.CheckBox_per3.Text = "CheckBox3"
        Me.CheckBox_per3.UseVisualStyleBackColor = True
        '
        'CheckBox_per4
        '
        Me.CheckBox_per4.AutoCheck = False
        Me.CheckBox_per4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_per4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_per4.Name = "CheckBox_per4"
        Me.CheckBox_per4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_per4.TabIndex = 5
        Me.CheckBox_per4.Text = "CheckBox4"
        Me.CheckBox_per4.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel9
        '
        Me.FlowLayoutPanel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel9.Controls.Add(Me.CheckBox_fm1)
        Me.FlowLayoutPanel9.Controls.Add(Me.CheckBox_fm2)
        Me.FlowLayoutPanel9.Controls.Add(Me.CheckBox_fm3)
        Me.FlowLayoutPanel9.Controls.Add(Me.CheckBox_fm4)
        Me.FlowLayoutPanel9.Location = New System.Drawing.Point(366, 210)
        Me.FlowLayoutPanel9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel9.Name = "FlowLayoutPanel9"
        Me.FlowLayoutPanel9.Size = New System.Drawing.Size(42, 42)
        Me.FlowLayoutPanel9.TabIndex = 11
        '
        'CheckBox_fm1
        '
        Me.CheckBox_fm1.AutoCheck = False
        Me.CheckBox_fm1.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox_fm1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_fm1.Name = "CheckBox_fm1"
        Me.CheckBox_fm1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_fm1.TabIndex = 2
        Me.CheckBox_fm1.Text = "CheckBox1"
        Me.CheckBox_fm1.UseVisualStyleBackColor = True
        '
        'CheckBox_fm2
        '
        Me.CheckBox_fm2.AutoCheck = False
        Me.CheckBox_fm2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_fm2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_fm2.Name = "CheckBox_fm2"
        Me.CheckBox_fm2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_fm2.TabIndex = 3
        Me.CheckBox_fm2.Text = "CheckBox2"
        Me.CheckBox_fm2.UseVisualStyleBackColor = True
        '
        'CheckBox_fm3
        '
        Me.CheckBox_fm3.AutoCheck = False
        Me.CheckBox_fm3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_fm3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_fm3.Name = "CheckBox_fm3"
        Me.CheckBox_fm3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_fm3.TabIndex = 4
        Me.CheckBox_fm3.Text = "CheckBox3"
        Me.CheckBox_fm3.UseVisualStyleBackColor = True
        '
        'CheckBox_fm4
        '
        Me.CheckBox_fm4.AutoCheck = False
        Me.CheckBox_fm4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_fm4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_fm4.Name = "CheckBox_fm4"
        Me.CheckBox_fm4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_fm4.TabIndex = 5
        Me.CheckBox_fm4.Text = "CheckBox4"
        Me.CheckBox_fm4.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel10
        '
        Me.FlowLayoutPanel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel10.Controls.Add(Me.CheckBox_soc1)
        Me.FlowLayoutPanel10.Controls.Add(Me.CheckBox_soc2)
        Me.FlowLayoutPanel10.Controls.Add(Me.CheckBox_soc3)
        Me.FlowLayoutPanel10.Controls.Add(Me.CheckBox_soc4)
        Me.FlowLayoutPanel10.Location = New System.Drawing.Point(412, 210)
        Me.FlowLayoutPanel10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel10.Name = "FlowLayoutPanel10"
        Me.FlowLayoutPanel10.Size = New System.Drawing.Size(42, 42)
        Me.FlowLayoutPanel10.TabIndex = 11
        '
        'CheckBox_soc1
        '
        Me.CheckBox_soc1.AutoCheck = False
        Me.CheckBox_soc1.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox_soc1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_soc1.Name = "CheckBox_soc1"
        Me.CheckBox_soc1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_soc1.TabIndex = 3
        Me.CheckBox_soc1.Text = "CheckBox2"
        Me.CheckBox_soc1.UseVisualStyleBackColor = True
        '
        'CheckBox_soc2
        '
        Me.CheckBox_soc2.AutoCheck = False
        Me.CheckBox_soc2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_soc2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_soc2.Name = "CheckBox_soc2"
        Me.CheckBox_soc2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_soc2.TabIndex = 2
        Me.CheckBox_soc2.Text = "CheckBox1"
        Me.CheckBox_soc2.UseVisualStyleBackColor = True
        '
        'CheckBox_soc3
        '
        Me.CheckBox_soc3.AutoCheck = False
        Me.CheckBox_soc3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_soc3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_soc3.Name = "CheckBox_soc3"
        Me.CheckBox_soc3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_soc3.TabIndex = 4
        Me.CheckBox_soc3.Text = "CheckBox3"
        Me.CheckBox_soc3.UseVisualStyleBackColor = True
        '
        'CheckBox_soc4
        '
        Me.CheckBox_soc4.AutoCheck = False
        Me.CheckBox_soc4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_soc4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_soc4.Name = "CheckBox_soc4"
        Me.CheckBox_soc4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_soc4.TabIndex = 5
        Me.CheckBox_soc4.Text = "CheckBox4"
        Me.CheckBox_soc4.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(0, 252)
        Me.Label21.Margin = New System.Windows.Forms.Padding(0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(42, 23)
        Me.Label21.TabIndex = 30
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'caracs_aleat
        '
        Me.caracs_aleat.Location = New System.Drawing.Point(45, 255)
        Me.caracs_aleat.Name = "caracs_aleat"
        Me.caracs_aleat.Size = New System.Drawing.Size(409, 23)
        Me.caracs_aleat.TabIndex = 29
        Me.caracs_aleat.Text = "Caracs aléatoires"
        Me.caracs_aleat.UseVisualStyleBackColor = True
        '
        'GroupBox_competences
        '
        Me.GroupBox_competences.Controls.Add(Me.ListBox_competences)
        Me.GroupBox_competences.Controls.Add(Me.FlowLayoutPanel11)
        Me.GroupBox_competences.Location = New System.Drawing.Point(10, 12)
        Me.GroupBox_competences.Name = "GroupBox_competences"
        Me.GroupBox_competences.Size = New System.Drawing.Size(622, 764)
        Me.GroupBox_competences.TabIndex = 2
        Me.GroupBox_competences.TabStop = False
        Me.GroupBox_competences.Text = "Compétences"
        '
        'ListBox_competences
        '
        Me.ListBox_competences.Dock = System.Windows.Forms.DockStyle.Left
        Me.ListBox_competences.FormattingEnabled = True
        Me.ListBox_competences.Location = New System.Drawing.Point(3, 43)
        Me.ListBox_competences.Name = "ListBox_competences"
        Me.ListBox_competences.Size = New System.Drawing.Size(303, 718)
        Me.ListBox_competences.TabIndex = 0
        '
        'FlowLayoutPanel11
        '
        Me.FlowLayoutPanel11.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label26)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label96)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label3)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label4)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label75)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label95)
        Me.FlowLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel11.Location = New System.Drawing.Point(3, 16)
        Me.FlowLayoutPanel11.Name = "FlowLayoutPanel11"
        Me.FlowLayoutPanel11.Size = New System.Drawing.Size(616, 27)
        Me.FlowLayoutPanel11.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(1, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(302, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Compétences"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(305, 0)
        Me.Label26.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(42, 23)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "Car."
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label96
        '
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(349, 0)
        Me.Label96.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(42, 23)
        Me.Label96.TabIndex = 8
        Me.Label96.Text = "Base"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(393, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Acqu."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(437, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "+10"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(481, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 23)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "+20"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(525, 0)
        Me.Label75.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(42, 23)
        Me.Label75.TabIndex = 6
        Me.Label75.Text = "Tal."
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label95
        '
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label95.Location = New System.Drawing.Point(569, 0)
        Me.Label95.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(42, 23)
        Me.Label95.TabIndex = 7
        Me.Label95.Text = "Bonus"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ListBox_talents)
        Me.GroupBox4.Location = New System.Drawing.Point(25, 23)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(392, 395)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Talents"
        '
        'ListBox_talents
        '
        Me.ListBox_talents.FormattingEnabled = True
        Me.ListBox_talents.Location = New System.Drawing.Point(3, 16)
        Me.ListBox_talents.Name = "ListBox_talents"
        Me.ListBox_talents.Size = New System.Drawing.Size(386, 368)
        Me.ListBox_talents.Sorted = True
        Me.ListBox_talents.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel2)
        Me.GroupBox3.Controls.Add(Me.Panel1)
        Me.GroupBox3.Location = New System.Drawing.Point(433, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(264, 297)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Formations aux Armes"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.CheckBox_jet_tronçonneuses)
        Me.Panel2.Controls.Add(Me.CheckBox_jet_primitives)
        Me.Panel2.Controls.Add(Me.CheckBox_jet_énergétiques)
        Me.Panel2.Controls.Add(Me.CheckBox_jet_decharge)
        Me.Panel2.Controls.Add(Me.CheckBox_cac_tronçonneuses)
        Me.Panel2.Controls.Add(Me.CheckBox_cac_primitives)
        Me.Panel2.Controls.Add(Me.CheckBox_cac_énergétiques)
        Me.Panel2.Controls.Add(Me.CheckBox_cac_decharge)
        Me.Panel2.Controls.Add(Me.Label43)
        Me.Panel2.Controls.Add(Me.Label42)
        Me.Panel2.Controls.Add(Me.Label38)
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.Controls.Add(Me.Label36)
        Me.Panel2.Controls.Add(Me.Label35)
        Me.Panel2.Location = New System.Drawing.Point(10, 190)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(244, 97)
        Me.Panel2.TabIndex = 1
        '
        'CheckBox_jet_tronçonneuses
        '
        Me.CheckBox_jet_tronçonneuses.AutoCheck = False
        Me.CheckBox_jet_tronçonneuses.AutoSize = True
        Me.CheckBox_jet_tronçonneuses.Location = New System.Drawing.Point(179, 75)
        Me.CheckBox_jet_tronçonneuses.Name = "CheckBox_jet_tronçonneuses"
        Me.CheckBox_jet_tronçonneuses.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_jet_tronçonneuses.TabIndex = 20
        Me.CheckBox_jet_tronçonneuses.UseVisualStyleBackColor = True
        '
        'CheckBox_jet_primitives
        '
        Me.CheckBox_jet_primitives.AutoCheck = False
        Me.CheckBox_jet_primitives.AutoSize = True
        Me.CheckBox_jet_primitives.Location = New System.Drawing.Point(179, 58)
        Me.CheckBox_jet_primitives.Name = "CheckBox_jet_primitives"
        Me.CheckBox_jet_primitives.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_jet_primitives.TabIndex = 19
        Me.CheckBox_jet_primitives.UseVisualStyleBackColor = True
        '
        'CheckBox_jet_énergétiques
        '
        Me.CheckBox_jet_énergétiques.AutoCheck = False
        Me.CheckBox_jet_énergétiques.AutoSize = True
        Me.CheckBox_jet_énergétiques.Location = New System.Drawing.Point(179, 41)
        Me.CheckBox_jet_énergétiques.Name = "CheckBox_jet_énergétiques"
        Me.CheckBox_jet_énergétiques.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_jet_énergétiques.TabIndex = 18
        Me.CheckBox_jet_énergétiques.UseVisualStyleBackColor = True
        '
        'CheckBox_jet_decharge
        '
        Me.CheckBox_jet_decharge.AutoCheck = False
        Me.CheckBox_jet_decharge.AutoSize = True
        Me.CheckBox_jet_decharge.Location = New System.Drawing.Point(179, 24)
        Me.CheckBox_jet_decharge.Name = "CheckBox_jet_decharge"
        Me.CheckBox_jet_decharge.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_jet_decharge.TabIndex = 17
        Me.CheckBox_jet_decharge.UseVisualStyleBackColor = True
        '
        'CheckBox_cac_tronçonneuses
        '
        Me.CheckBox_cac_tronçonneuses.AutoCheck = False
        Me.CheckBox_cac_tronçonneuses.AutoSize = True
        Me.CheckBox_cac_tronçonneuses.Location = New System.Drawing.Point(127, 75)
        Me.CheckBox_cac_tronçonneuses.Name = "CheckBox_cac_tronçonneuses"
        Me.CheckBox_cac_tronçonneuses.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_cac_tronçonneuses.TabIndex = 16
        Me.CheckBox_cac_tronçonneuses.UseVisualStyleBackColor = True
        '
        'CheckBox_cac_primitives
        '
        Me.CheckBox_cac_primitives.AutoCheck = False
        Me.CheckBox_cac_primitives.AutoSize = True
        Me.CheckBox_cac_primitives.Location = New System.Drawing.Point(127, 58)
        Me.CheckBox_cac_primitives.Name = "CheckBox_cac_primitives"
        Me.CheckBox_cac_primitives.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_cac_primitives.TabIndex = 15
        Me.CheckBox_cac_primitives.UseVisualStyleBackColor = True
        '
        'CheckBox_cac_énergétiques
        '
        Me.CheckBox_cac_énergétiques.AutoCheck = False
        Me.CheckBox_cac_énergétiques.AutoSize = True
        Me.CheckBox_cac_énergétiques.Location = New System.Drawing.Point(127, 41)
        Me.CheckBox_cac_énergétiques.Name = "CheckBox_cac_énergétiques"
        Me.CheckBox_cac_énergétiques.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_cac_énergétiques.TabIndex = 14
        Me.CheckBox_cac_énergétiques.UseVisualStyleBackColor = True
        '
        'CheckBox_cac_decharge
        '
        Me.CheckBox_cac_decharge.AutoCheck = False
        Me.CheckBox_cac_decharge.AutoSize = True
        Me.CheckBox_cac_decharge.Location = New System.Drawing.Point(127, 24)
        Me.CheckBox_cac_decharge.Name = "CheckBox_cac_decharge"
        Me.CheckBox_cac_decharge.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_cac_decharge.TabIndex = 13
        Me.CheckBox_cac_decharge.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Location = New System.Drawing.Point(164, 7)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(47, 15)
        Me.Label43.TabIndex = 12
        Me.Label43.Text = "Jet"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Location = New System.Drawing.Point(111, 7)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(47, 15)
        Me.Label42.TabIndex = 11
        Me.Label42.Text = "CàC"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Location = New System.Drawing.Point(3, 75)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(83, 15)
        Me.Label38.TabIndex = 10
        Me.Label38.Text = "Tronçonneuses"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Location = New System.Drawing.Point(3, 58)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(83, 15)
        Me.Label37.TabIndex = 9
        Me.Label37.Text = "Primitives"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Location = New System.Drawing.Point(3, 41)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(83, 15)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = "Energétiques"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(3, 24)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(83, 15)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "Décharge"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.CheckBox_lourdes_lanceurs)
        Me.Panel1.Controls.Add(Me.CheckBox_base_lanceurs)
        Me.Panel1.Controls.Add(Me.CheckBox_poing_lanceurs)
        Me.Panel1.Controls.Add(Me.Label88)
        Me.Panel1.Controls.Add(Me.CheckBox_lourdes_primitives)
        Me.Panel1.Controls.Add(Me.CheckBox_lourdes_plasma)
        Me.Panel1.Controls.Add(Me.CheckBox_lourdes_lf)
        Me.Panel1.Controls.Add(Me.CheckBox_lourdes_fusion)
        Me.Panel1.Controls.Add(Me.CheckBox_lourdes_bolts)
        Me.Panel1.Controls.Add(Me.CheckBox_lourdes_laser)
        Me.Panel1.Controls.Add(Me.CheckBox_lourdes_ms)
        Me.Panel1.Controls.Add(Me.CheckBox_base_primitives)
        Me.Panel1.Controls.Add(Me.CheckBox_base_plasma)
        Me.Panel1.Controls.Add(Me.CheckBox_base_lf)
        Me.Panel1.Controls.Add(Me.CheckBox_base_fusion)
        Me.Panel1.Controls.Add(Me.CheckBox_base_bolts)
        Me.Panel1.Controls.Add(Me.CheckBox_base_laser)
        Me.Panel1.Controls.Add(Me.CheckBox_base_ms)
        Me.Panel1.Controls.Add(Me.CheckBox_poing_primitives)
        Me.Panel1.Controls.Add(Me.CheckBox_poing_plasma)
        Me.Panel1.Controls.Add(Me.CheckBox_poing_lf)
        Me.Panel1.Controls.Add(Me.CheckBox_poing_fusion)
        Me.Panel1.Controls.Add(Me.CheckBox_poing_bolts)
        Me.Panel1.Controls.Add(Me.CheckBox_poing_laser)
        Me.Panel1.Controls.Add(Me.CheckBox_poing_ms)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Location = New System.Drawing.Point(10, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(244, 165)
        Me.Panel1.TabIndex = 0
        '
        'CheckBox_lourdes_lanceurs
        '
        Me.CheckBox_lourdes_lanceurs.AutoCheck = False
        Me.CheckBox_lourdes_lanceurs.AutoSize = True
        Me.CheckBox_lourdes_lanceurs.Location = New System.Drawing.Point(207, 127)
        Me.CheckBox_lourdes_lanceurs.Name = "CheckBox_lourdes_lanceurs"
        Me.CheckBox_lourdes_lanceurs.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_lanceurs.TabIndex = 34
        Me.CheckBox_lourdes_lanceurs.UseVisualStyleBackColor = True
        '
        'CheckBox_base_lanceurs
        '
        Me.CheckBox_base_lanceurs.AutoCheck = False
        Me.CheckBox_base_lanceurs.AutoSize = True
        Me.CheckBox_base_lanceurs.Location = New System.Drawing.Point(154, 126)
        Me.CheckBox_base_lanceurs.Name = "CheckBox_base_lanceurs"
        Me.CheckBox_base_lanceurs.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_lanceurs.TabIndex = 33
        Me.CheckBox_base_lanceurs.UseVisualStyleBackColor = True
        '
        'CheckBox_poing_lanceurs
        '
        Me.CheckBox_poing_lanceurs.AutoCheck = False
        Me.CheckBox_poing_lanceurs.AutoSize = True
        Me.CheckBox_poing_lanceurs.Location = New System.Drawing.Point(101, 126)
        Me.CheckBox_poing_lanceurs.Name = "CheckBox_poing_lanceurs"
        Me.CheckBox_poing_lanceurs.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_poing_lanceurs.TabIndex = 32
        Me.CheckBox_poing_lanceurs.UseVisualStyleBackColor = True
        '
        'Label88
        '
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label88.Location = New System.Drawing.Point(3, 126)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(83, 15)
        Me.Label88.TabIndex = 31
        Me.Label88.Text = "Lanceurs"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_lourdes_primitives
        '
        Me.CheckBox_lourdes_primitives.AutoCheck = False
        Me.CheckBox_lourdes_primitives.AutoSize = True
        Me.CheckBox_lourdes_primitives.Location = New System.Drawing.Point(207, 143)
        Me.CheckBox_lourdes_primitives.Name = "CheckBox_lourdes_primitives"
        Me.CheckBox_lourdes_primitives.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_primitives.TabIndex = 30
        Me.CheckBox_lourdes_primitives.UseVisualStyleBackColor = True
        '
        'CheckBox_lourdes_plasma
        '
        Me.CheckBox_lourdes_plasma.AutoCheck = False
        Me.CheckBox_lourdes_plasma.AutoSize = True
        Me.CheckBox_lourdes_plasma.Location = New System.Drawing.Point(207, 109)
        Me.CheckBox_lourdes_plasma.Name = "CheckBox_lourdes_plasma"
        Me.CheckBox_lourdes_plasma.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_plasma.TabIndex = 29
        Me.CheckBox_lourdes_plasma.UseVisualStyleBackColor = True
        '
        'CheckBox_lourdes_lf
        '
        Me.CheckBox_lourdes_lf.AutoCheck = False
        Me.CheckBox_lourdes_lf.AutoSize = True
        Me.CheckBox_lourdes_lf.Location = New System.Drawing.Point(207, 92)
        Me.CheckBox_lourdes_lf.Name = "CheckBox_lourdes_lf"
        Me.CheckBox_lourdes_lf.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_lf.TabIndex = 28
        Me.CheckBox_lourdes_lf.UseVisualStyleBackColor = True
        '
        'CheckBox_lourdes_fusion
        '
        Me.CheckBox_lourdes_fusion.AutoCheck = False
        Me.CheckBox_lourdes_fusion.AutoSize = True
        Me.CheckBox_lourdes_fusion.Location = New System.Drawing.Point(207, 75)
        Me.CheckBox_lourdes_fusion.Name = "CheckBox_lourdes_fusion"
        Me.CheckBox_lourdes_fusion.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_fusion.TabIndex = 27
        Me.CheckBox_lourdes_fusion.UseVisualStyleBackColor = True
        '
        'CheckBox_lourdes_bolts
        '
        Me.CheckBox_lourdes_bolts.AutoCheck = False
        Me.CheckBox_lourdes_bolts.AutoSize = True
        Me.CheckBox_lourdes_bolts.Location = New System.Drawing.Point(207, 58)
        Me.CheckBox_lourdes_bolts.Name = "CheckBox_lourdes_bolts"
        Me.CheckBox_lourdes_bolts.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_bolts.TabIndex = 26
        Me.CheckBox_lourdes_bolts.UseVisualStyleBackColor = True
        '
        'CheckBox_lourdes_laser
        '
        Me.CheckBox_lourdes_laser.AutoCheck = False
        Me.CheckBox_lourdes_laser.AutoSize = True
        Me.CheckBox_lourdes_laser.Location = New System.Drawing.Point(207, 41)
        Me.CheckBox_lourdes_laser.Name = "CheckBox_lourdes_laser"
        Me.CheckBox_lourdes_laser.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_laser.TabIndex = 25
        Me.CheckBox_lourdes_laser.UseVisualStyleBackColor = True
        '
        'CheckBox_lourdes_ms
        '
        Me.CheckBox_lourdes_ms.AutoCheck = False
        Me.CheckBox_lourdes_ms.AutoSize = True
        Me.CheckBox_lourdes_ms.Location = New System.Drawing.Point(207, 24)
        Me.CheckBox_lourdes_ms.Name = "CheckBox_lourdes_ms"
        Me.CheckBox_lourdes_ms.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_ms.TabIndex = 24
        Me.CheckBox_lourdes_ms.UseVisualStyleBackColor = True
        '
        'CheckBox_base_primitives
        '
        Me.CheckBox_base_primitives.AutoCheck = False
        Me.CheckBox_base_primitives.AutoSize = True
        Me.CheckBox_base_primitives.Location = New System.Drawing.Point(154, 143)
        Me.CheckBox_base_primitives.Name = "CheckBox_base_primitives"
        Me.CheckBox_base_primitives.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_primitives.TabIndex = 23
        Me.CheckBox_base_primitives.UseVisualStyleBackColor = True
        '
        'CheckBox_base_plasma
        '
        Me.CheckBox_base_plasma.AutoCheck = False
        Me.CheckBox_base_plasma.AutoSize = True
        Me.CheckBox_base_plasma.Location = New System.Drawing.Point(154, 109)
        Me.CheckBox_base_plasma.Name = "CheckBox_base_plasma"
        Me.CheckBox_base_plasma.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_plasma.TabIndex = 22
        Me.CheckBox_base_plasma.UseVisualStyleBackColor = True
        '
        'CheckBox_base_lf
        '
        Me.CheckBox_base_lf.AutoCheck = False
        Me.CheckBox_base_lf.AutoSize = True
        Me.CheckBox_base_lf.Location = New System.Drawing.Point(154, 92)
        Me.CheckBox_base_lf.Name = "CheckBox_base_lf"
        Me.CheckBox_base_lf.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_lf.TabIndex = 21
        Me.CheckBox_base_lf.UseVisualStyleBackColor = True
        '
        'CheckBox_base_fusion
        '
        Me.CheckBox_base_fusion.AutoCheck = False
        Me.CheckBox_base_fusion.AutoSize = True
        Me.CheckBox_base_fusion.Location = New System.Drawing.Point(154, 75)
        Me.CheckBox_base_fusion.Name = "CheckBox_base_fusion"
        Me.CheckBox_base_fusion.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_fusion.TabIndex = 20
        Me.CheckBox_base_fusion.UseVisualStyleBackColor = True
        '
        'CheckBox_base_bolts
        '
        Me.CheckBox_base_bolts.AutoCheck = False
        Me.CheckBox_base_bolts.AutoSize = True
        Me.CheckBox_base_bolts.Location = New System.Drawing.Point(154, 58)
        Me.CheckBox_base_bolts.Name = "CheckBox_base_bolts"
        Me.CheckBox_base_bolts.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_bolts.TabIndex = 19
        Me.CheckBox_base_bolts.UseVisualStyleBackColor = True
        '
        'CheckBox_base_laser
        '
        Me.CheckBox_base_laser.AutoCheck = False
        Me.CheckBox_base_laser.AutoSize = True
        Me.CheckBox_base_laser.Location = New System.Drawing.Point(154, 41)
        Me.CheckBox_base_laser.Name = "CheckBox_base_laser"
        Me.CheckBox_base_laser.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_laser.TabIndex = 18
        Me.CheckBox_base_laser.UseVisualStyleBackColor = True
        '
        'CheckBox_base_ms
        '
        Me.CheckBox_base_ms.AutoCheck = False
        Me.CheckBox_base_ms.AutoSize = True
        Me.CheckBox_base_ms.Location = New System.Drawing.Point(154, 24)
        Me.CheckBox_base_ms.Name = "CheckBox_base_ms"
        Me.CheckBox_base_ms.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_ms.TabIndex = 17
        Me.CheckBox_base_ms.UseVisualStyleBackColor = True
        '
        'CheckBox_poing_primitives
        '
        Me.CheckBox_poing_primitives.AutoCheck = False
        Me.CheckBox_poing_primitives.AutoSize = True
        Me.CheckBox_poing_primitives.Location = New System.Drawing.Point(101, 143)
        Me.CheckBox_poing_primitives.Name = "CheckBox_poing_primitives"
        Me.CheckBox_poing_primitives.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_poing_primitives.TabIndex = 16
        Me.CheckBox_poing_primitives.UseVisualStyleBackColor = True
        '
        'CheckBox_poing_plasma
        '
        Me.CheckBox_poing_plasma.AutoCheck = False
        Me.CheckBox_poing_plasma.AutoSize = True
        Me.CheckBox_poing_plasma.Location = New System.Drawing.Point(101, 109)
        Me.CheckBox_poing_plasma.Name = "CheckBox_poing_plasma"
        Me.CheckBox_poing_plasma.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_poing_plasma.TabIndex = 15
        Me.CheckBox_poing_plasma.UseVisualStyleBackColor = True
        '
        'CheckBox_poing_lf
        '
        Me.CheckBox_poing_lf.AutoCheck = False
        Me.CheckBox_poing_lf.AutoSize = True
        Me.CheckBox_poing_lf.Location = New System.Drawing.Point(101, 92)
        Me.CheckBox_poing_lf.Name = "CheckBox_poing_lf"
        Me.CheckBox_poing_lf.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_poing_lf.TabIndex = 14
        Me.CheckBox_poing_lf.UseVisualStyleBackColor = True
        '
        'CheckBox_poing_fusion
        '
        Me.CheckBox_poing_fusion.AutoCheck = False
        Me.CheckBox_poing_fusion.AutoSize = True
        Me.CheckBox_poing_fusion.Location = New System.Drawing.Point(101, 75)
        Me.CheckBox_poing_fusion.Name = "CheckBox_poing_fusion"
        Me.CheckBox_poing_fusion.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_poing_fusion.TabIndex = 13
        Me.CheckBox_poing_fusion.UseVisualStyleBackColor = True
        '
        'CheckBox_poing_bolts
        '
        Me.CheckBox_poing_bolts.AutoCheck = False
        Me.CheckBox_poing_bolts.AutoSize = True
        Me.CheckBox_poing_bolts.Location = New System.Drawing.Point(101, 60)
        Me.CheckBox_poing_bolts.Name = "CheckBox_poing_bolts"
        Me.CheckBox_poing_bolts.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_poing_bolts.TabIndex = 12
        Me.CheckBox_poing_bolts.UseVisualStyleBackColor = True
        '
        'CheckBox_poing_laser
        '
        Me.CheckBox_poing_laser.AutoCheck = False
        Me.CheckBox_poing_laser.AutoSize = True
        Me.CheckBox_poing_laser.Location = New System.Drawing.Point(101, 41)
        Me.CheckBox_poing_laser.Name = "CheckBox_poing_laser"
        Me.CheckBox_poing_laser.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_poing_laser.TabIndex = 11
        Me.CheckBox_poing_laser.UseVisualStyleBackColor = True
        '
        'CheckBox_poing_ms
        '
        Me.CheckBox_poing_ms.AutoCheck = False
        Me.CheckBox_poing_ms.AutoSize = True
        Me.CheckBox_poing_ms.Location = New System.Drawing.Point(101, 24)
        Me.CheckBox_poing_ms.Name = "CheckBox_poing_ms"
        Me.CheckBox_poing_ms.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_poing_ms.TabIndex = 10
        Me.CheckBox_poing_ms.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Location = New System.Drawing.Point(191, 7)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(47, 15)
        Me.Label41.TabIndex = 9
        Me.Label41.Text = "Lourdes"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Location = New System.Drawing.Point(138, 7)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(47, 15)
        Me.Label40.TabIndex = 8
        Me.Label40.Text = "Base"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Location = New System.Drawing.Point(85, 7)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(47, 15)
        Me.Label39.TabIndex = 7
        Me.Label39.Text = "Poing"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Location = New System.Drawing.Point(3, 143)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(83, 15)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Primitives"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Location = New System.Drawing.Point(3, 109)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(83, 15)
        Me.Label33.TabIndex = 5
        Me.Label33.Text = "Plasma"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Location = New System.Drawing.Point(3, 92)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(83, 15)
        Me.Label32.TabIndex = 4
        Me.Label32.Text = "Lance-Flammes"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Location = New System.Drawing.Point(3, 75)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(83, 15)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "Fusion"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Location = New System.Drawing.Point(3, 58)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(83, 15)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "Bolts"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Location = New System.Drawing.Point(3, 41)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(83, 15)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "Laser"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Location = New System.Drawing.Point(3, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(83, 15)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Mun. Solides"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
    End Sub

End Class
