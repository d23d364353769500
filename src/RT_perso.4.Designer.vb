Partial Class RT_perso
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(1, 0)
        Me.Label149.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(302, 23)
        Me.Label149.TabIndex = 1
        Me.Label149.Text = "Compétences"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label150
        '
        Me.Label150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(305, 0)
        Me.Label150.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(42, 23)
        Me.Label150.TabIndex = 5
        Me.Label150.Text = "Car."
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label151
        '
        Me.Label151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(349, 0)
        Me.Label151.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(42, 23)
        Me.Label151.TabIndex = 9
        Me.Label151.Text = "Base"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label152
        '
        Me.Label152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label152.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.Location = New System.Drawing.Point(393, 0)
        Me.Label152.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(42, 23)
        Me.Label152.TabIndex = 2
        Me.Label152.Text = "Acqu."
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label153
        '
        Me.Label153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.Location = New System.Drawing.Point(437, 0)
        Me.Label153.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(42, 23)
        Me.Label153.TabIndex = 3
        Me.Label153.Text = "+10"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label154
        '
        Me.Label154.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.Location = New System.Drawing.Point(481, 0)
        Me.Label154.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(42, 23)
        Me.Label154.TabIndex = 4
        Me.Label154.Text = "+20"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label155
        '
        Me.Label155.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(525, 0)
        Me.Label155.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(42, 23)
        Me.Label155.TabIndex = 6
        Me.Label155.Text = "Tal."
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label156
        '
        Me.Label156.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label156.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label156.Location = New System.Drawing.Point(569, 0)
        Me.Label156.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(42, 23)
        Me.Label156.TabIndex = 10
        Me.Label156.Text = "Bonus"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox_competences
        '
        Me.GroupBox_competences.Controls.Add(Me.ListBox_competences)
        Me.GroupBox_competences.Controls.Add(Me.FlowLayoutPanel11)
        Me.GroupBox_competences.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox_competences.Name = "GroupBox_competences"
        Me.GroupBox_competences.Size = New System.Drawing.Size(621, 771)
        Me.GroupBox_competences.TabIndex = 18
        Me.GroupBox_competences.TabStop = False
        Me.GroupBox_competences.Text = "Compétences"
        '
        'ListBox_competences
        '
        Me.ListBox_competences.Dock = System.Windows.Forms.DockStyle.Left
        Me.ListBox_competences.FormattingEnabled = True
        Me.ListBox_competences.Location = New System.Drawing.Point(3, 43)
        Me.ListBox_competences.Name = "ListBox_competences"
        Me.ListBox_competences.Size = New System.Drawing.Size(303, 725)
        Me.ListBox_competences.TabIndex = 0
        '
        'FlowLayoutPanel11
        '
        Me.FlowLayoutPanel11.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label26)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label108)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label3)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label4)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label75)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label109)
        Me.FlowLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel11.Location = New System.Drawing.Point(3, 16)
        Me.FlowLayoutPanel11.Name = "FlowLayoutPanel11"
        Me.FlowLayoutPanel11.Size = New System.Drawing.Size(615, 27)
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
        'Label108
        '
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(349, 0)
        Me.Label108.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(42, 23)
        Me.Label108.TabIndex = 9
        Me.Label108.Text = "Base"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'Label109
        '
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label109.Location = New System.Drawing.Point(569, 0)
        Me.Label109.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(42, 23)
        Me.Label109.TabIndex = 10
        Me.Label109.Text = "Bonus"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'onglet_talents
        '
        Me.onglet_talents.Controls.Add(Me.GroupBox31)
        Me.onglet_talents.Controls.Add(Me.GroupBox3)
        Me.onglet_talents.Controls.Add(Me.GroupBox4)
        Me.onglet_talents.Location = New System.Drawing.Point(4, 22)
        Me.onglet_talents.Name = "onglet_talents"
        Me.onglet_talents.Size = New System.Drawing.Size(1377, 786)
        Me.onglet_talents.TabIndex = 3
        Me.onglet_talents.Text = "Talents"
        Me.onglet_talents.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.TextBox_capa_speciale)
        Me.GroupBox31.Location = New System.Drawing.Point(4, 360)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(383, 126)
        Me.GroupBox31.TabIndex = 9
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "Capacités Spéciales"
        '
        'TextBox_capa_speciale
        '
        Me.TextBox_capa_speciale.BackColor = System.Drawing.Color.White
        Me.TextBox_capa_speciale.Location = New System.Drawing.Point(6, 19)
        Me.TextBox_capa_speciale.Multiline = True
        Me.TextBox_capa_speciale.Name = "TextBox_capa_speciale"
        Me.TextBox_capa_speciale.ReadOnly = True
        Me.TextBox_capa_speciale.Size = New System.Drawing.Size(371, 101)
        Me.TextBox_capa_speciale.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox54)
        Me.GroupBox3.Controls.Add(Me.GroupBox53)
        Me.GroupBox3.Controls.Add(Me.GroupBox52)
        Me.GroupBox3.Controls.Add(Me.GroupBox51)
        Me.GroupBox3.Controls.Add(Me.GroupBox19)
        Me.GroupBox3.Controls.Add(Me.GroupBox18)
        Me.GroupBox3.Controls.Add(Me.GroupBox11)
        Me.GroupBox3.Controls.Add(Me.GroupBox10)
        Me.GroupBox3.Controls.Add(Me.GroupBox7)
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(414, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(844, 754)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Formations aux Armes"
        '
        'GroupBox54
        '
        Me.GroupBox54.Controls.Add(Me.CheckBox_neurocide)
        Me.GroupBox54.Controls.Add(Me.CheckBox_siffleur_argonite)
        Me.GroupBox54.Controls.Add(Me.Label30)
        Me.GroupBox54.Controls.Add(Me.Label147)
        Me.GroupBox54.Controls.Add(Me.Label144)
        Me.GroupBox54.Controls.Add(Me.CheckBox_pistolet_éclateur)
        Me.GroupBox54.Controls.Add(Me.Label41)
        Me.GroupBox54.Controls.Add(Me.Label148)
        Me.GroupBox54.Controls.Add(Me.CheckBox_marteau_inertie)
        Me.GroupBox54.Controls.Add(Me.CheckBox_pistolet_impulsions)
        Me.GroupBox54.Controls.Add(Me.Label39)
        Me.GroupBox54.Controls.Add(Me.Label146)
        Me.GroupBox54.Controls.Add(Me.Label143)
        Me.GroupBox54.Controls.Add(Me.CheckBox_pistolet_lance_toile)
        Me.GroupBox54.Controls.Add(Me.CheckBox_pistolet_aiguilles)
        Me.GroupBox54.Controls.Add(Me.CheckBox_macromarteau)
        Me.GroupBox54.Controls.Add(Me.Label145)
        Me.GroupBox54.Controls.Add(Me.CheckBox_lanceflechettes)
        Me.GroupBox54.Controls.Add(Me.Label142)
        Me.GroupBox54.Controls.Add(Me.CheckBox_lanceaiguilles_digital)
        Me.GroupBox54.Controls.Add(Me.Label141)
        Me.GroupBox54.Controls.Add(Me.CheckBox_lanceflammes_digital)
        Me.GroupBox54.Controls.Add(Me.CheckBox_lanceur_toile_rasoir)
        Me.GroupBox54.Controls.Add(Me.Label31)
        Me.GroupBox54.Controls.Add(Me.Label140)
        Me.GroupBox54.Controls.Add(Me.CheckBox_laser_digital)
        Me.GroupBox54.Controls.Add(Me.CheckBox_lance_toile_lourd)
        Me.GroupBox54.Controls.Add(Me.Label28)
        Me.GroupBox54.Controls.Add(Me.Label139)
        Me.GroupBox54.Controls.Add(Me.CheckBox_lance_flammes_souffle_dragon)
        Me.GroupBox54.Location = New System.Drawing.Point(298, 24)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Size = New System.Drawing.Size(153, 493)
        Me.GroupBox54.TabIndex = 109
        Me.GroupBox54.TabStop = False
        Me.GroupBox54.Text = "Exotiques (suite)"
        '
        'CheckBox_neurocide
        '
        Me.CheckBox_neurocide.AutoCheck = False
        Me.CheckBox_neurocide.AutoSize = True
        Me.CheckBox_neurocide.Location = New System.Drawing.Point(129, 184)
        Me.CheckBox_neurocide.Name = "CheckBox_neurocide"
        Me.CheckBox_neurocide.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_neurocide.TabIndex = 100
        Me.CheckBox_neurocide.UseVisualStyleBackColor = True
        '
        'CheckBox_siffleur_argonite
        '
        Me.CheckBox_siffleur_argonite.AutoCheck = False
        Me.CheckBox_siffleur_argonite.AutoSize = True
        Me.CheckBox_siffleur_argonite.Location = New System.Drawing.Point(129, 283)
        Me.CheckBox_siffleur_argonite.Name = "CheckBox_siffleur_argonite"
        Me.CheckBox_siffleur_argonite.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_siffleur_argonite.TabIndex = 108
        Me.CheckBox_siffleur_argonite.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Location = New System.Drawing.Point(6, 17)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(117, 17)
        Me.Label30.TabIndex = 28
        Me.Label30.Text = "Lance-Aiguilles Digital"
        '
        'Label147
        '
        Me.Label147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label147.Location = New System.Drawing.Point(6, 282)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(117, 17)
        Me.Label147.TabIndex = 107
        Me.Label147.Text = "Siffleur d'Argonite"
        '
        'Label144
        '
        Me.Label144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label144.Location = New System.Drawing.Point(6, 183)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(117, 17)
        Me.Label144.TabIndex = 99
        Me.Label144.Text = "Neurocide"
        '
        'CheckBox_pistolet_éclateur
        '
        Me.CheckBox_pistolet_éclateur.AutoCheck = False
        Me.CheckBox_pistolet_éclateur.AutoSize = True
        Me.CheckBox_pistolet_éclateur.Location = New System.Drawing.Point(129, 264)
        Me.CheckBox_pistolet_éclateur.Name = "CheckBox_pistolet_éclateur"
        Me.CheckBox_pistolet_éclateur.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_pistolet_éclateur.TabIndex = 106
        Me.CheckBox_pistolet_éclateur.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Location = New System.Drawing.Point(6, 202)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(117, 17)
        Me.Label41.TabIndex = 38
        Me.Label41.Text = "Pistolet à Aiguilles"
        '
        'Label148
        '
        Me.Label148.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label148.Location = New System.Drawing.Point(6, 263)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(117, 17)
        Me.Label148.TabIndex = 105
        Me.Label148.Text = "Pistolet Eclateur"
        '
        'CheckBox_marteau_inertie
        '
        Me.CheckBox_marteau_inertie.AutoCheck = False
        Me.CheckBox_marteau_inertie.AutoSize = True
        Me.CheckBox_marteau_inertie.Location = New System.Drawing.Point(129, 165)
        Me.CheckBox_marteau_inertie.Name = "CheckBox_marteau_inertie"
        Me.CheckBox_marteau_inertie.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_marteau_inertie.TabIndex = 98
        Me.CheckBox_marteau_inertie.UseVisualStyleBackColor = True
        '
        'CheckBox_pistolet_impulsions
        '
        Me.CheckBox_pistolet_impulsions.AutoCheck = False
        Me.CheckBox_pistolet_impulsions.AutoSize = True
        Me.CheckBox_pistolet_impulsions.Location = New System.Drawing.Point(129, 246)
        Me.CheckBox_pistolet_impulsions.Name = "CheckBox_pistolet_impulsions"
        Me.CheckBox_pistolet_impulsions.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_pistolet_impulsions.TabIndex = 104
        Me.CheckBox_pistolet_impulsions.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Location = New System.Drawing.Point(6, 72)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(117, 16)
        Me.Label39.TabIndex = 36
        Me.Label39.Text = "Lance-Fléchettes"
        '
        'Label146
        '
        Me.Label146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label146.Location = New System.Drawing.Point(6, 245)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(117, 17)
        Me.Label146.TabIndex = 103
        Me.Label146.Text = "Pistolet à Impulsions"
        '
        'Label143
        '
        Me.Label143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label143.Location = New System.Drawing.Point(6, 164)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(117, 17)
        Me.Label143.TabIndex = 97
        Me.Label143.Text = "Marteau d'Inertie"
        '
        'CheckBox_pistolet_lance_toile
        '
        Me.CheckBox_pistolet_lance_toile.AutoCheck = False
        Me.CheckBox_pistolet_lance_toile.AutoSize = True
        Me.CheckBox_pistolet_lance_toile.Location = New System.Drawing.Point(129, 227)
        Me.CheckBox_pistolet_lance_toile.Name = "CheckBox_pistolet_lance_toile"
        Me.CheckBox_pistolet_lance_toile.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_pistolet_lance_toile.TabIndex = 102
        Me.CheckBox_pistolet_lance_toile.UseVisualStyleBackColor = True
        '
        'CheckBox_pistolet_aiguilles
        '
        Me.CheckBox_pistolet_aiguilles.AutoCheck = False
        Me.CheckBox_pistolet_aiguilles.AutoSize = True
        Me.CheckBox_pistolet_aiguilles.Location = New System.Drawing.Point(129, 203)
        Me.CheckBox_pistolet_aiguilles.Name = "CheckBox_pistolet_aiguilles"
        Me.CheckBox_pistolet_aiguilles.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_pistolet_aiguilles.TabIndex = 48
        Me.CheckBox_pistolet_aiguilles.UseVisualStyleBackColor = True
        '
        'CheckBox_macromarteau
        '
        Me.CheckBox_macromarteau.AutoCheck = False
        Me.CheckBox_macromarteau.AutoSize = True
        Me.CheckBox_macromarteau.Location = New System.Drawing.Point(129, 146)
        Me.CheckBox_macromarteau.Name = "CheckBox_macromarteau"
        Me.CheckBox_macromarteau.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_macromarteau.TabIndex = 96
        Me.CheckBox_macromarteau.UseVisualStyleBackColor = True
        '
        'Label145
        '
        Me.Label145.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label145.Location = New System.Drawing.Point(6, 226)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(117, 17)
        Me.Label145.TabIndex = 101
        Me.Label145.Text = "Pistolet Lance-Toile"
        '
        'CheckBox_lanceflechettes
        '
        Me.CheckBox_lanceflechettes.AutoCheck = False
        Me.CheckBox_lanceflechettes.AutoSize = True
        Me.CheckBox_lanceflechettes.Location = New System.Drawing.Point(129, 73)
        Me.CheckBox_lanceflechettes.Name = "CheckBox_lanceflechettes"
        Me.CheckBox_lanceflechettes.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lanceflechettes.TabIndex = 46
        Me.CheckBox_lanceflechettes.UseVisualStyleBackColor = True
        '
        'Label142
        '
        Me.Label142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label142.Location = New System.Drawing.Point(6, 145)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(117, 17)
        Me.Label142.TabIndex = 95
        Me.Label142.Text = "Macromarteau"
        '
        'CheckBox_lanceaiguilles_digital
        '
        Me.CheckBox_lanceaiguilles_digital.AutoCheck = False
        Me.CheckBox_lanceaiguilles_digital.AutoSize = True
        Me.CheckBox_lanceaiguilles_digital.Location = New System.Drawing.Point(129, 18)
        Me.CheckBox_lanceaiguilles_digital.Name = "CheckBox_lanceaiguilles_digital"
        Me.CheckBox_lanceaiguilles_digital.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lanceaiguilles_digital.TabIndex = 23
        Me.CheckBox_lanceaiguilles_digital.UseVisualStyleBackColor = True
        '
        'Label141
        '
        Me.Label141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label141.Location = New System.Drawing.Point(6, 108)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(117, 16)
        Me.Label141.TabIndex = 94
        Me.Label141.Text = "Lanceur Toile-Rasoir"
        '
        'CheckBox_lanceflammes_digital
        '
        Me.CheckBox_lanceflammes_digital.AutoCheck = False
        Me.CheckBox_lanceflammes_digital.AutoSize = True
        Me.CheckBox_lanceflammes_digital.Location = New System.Drawing.Point(129, 37)
        Me.CheckBox_lanceflammes_digital.Name = "CheckBox_lanceflammes_digital"
        Me.CheckBox_lanceflammes_digital.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lanceflammes_digital.TabIndex = 24
        Me.CheckBox_lanceflammes_digital.UseVisualStyleBackColor = True
        '
        'CheckBox_lanceur_toile_rasoir
        '
        Me.CheckBox_lanceur_toile_rasoir.AutoCheck = False
        Me.CheckBox_lanceur_toile_rasoir.AutoSize = True
        Me.CheckBox_lanceur_toile_rasoir.Location = New System.Drawing.Point(129, 109)
        Me.CheckBox_lanceur_toile_rasoir.Name = "CheckBox_lanceur_toile_rasoir"
        Me.CheckBox_lanceur_toile_rasoir.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lanceur_toile_rasoir.TabIndex = 93
        Me.CheckBox_lanceur_toile_rasoir.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Location = New System.Drawing.Point(6, 36)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(117, 16)
        Me.Label31.TabIndex = 29
        Me.Label31.Text = "Lance-Flammes Digital"
        '
        'Label140
        '
        Me.Label140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label140.Location = New System.Drawing.Point(6, 90)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(117, 16)
        Me.Label140.TabIndex = 92
        Me.Label140.Text = "Lance-toile Lourd"
        '
        'CheckBox_laser_digital
        '
        Me.CheckBox_laser_digital.AutoCheck = False
        Me.CheckBox_laser_digital.AutoSize = True
        Me.CheckBox_laser_digital.Location = New System.Drawing.Point(129, 127)
        Me.CheckBox_laser_digital.Name = "CheckBox_laser_digital"
        Me.CheckBox_laser_digital.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_laser_digital.TabIndex = 17
        Me.CheckBox_laser_digital.UseVisualStyleBackColor = True
        '
        'CheckBox_lance_toile_lourd
        '
        Me.CheckBox_lance_toile_lourd.AutoCheck = False
        Me.CheckBox_lance_toile_lourd.AutoSize = True
        Me.CheckBox_lance_toile_lourd.Location = New System.Drawing.Point(129, 91)
        Me.CheckBox_lance_toile_lourd.Name = "CheckBox_lance_toile_lourd"
        Me.CheckBox_lance_toile_lourd.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lance_toile_lourd.TabIndex = 91
        Me.CheckBox_lance_toile_lourd.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Location = New System.Drawing.Point(6, 126)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(117, 16)
        Me.Label28.TabIndex = 26
        Me.Label28.Text = "Laser Digital"
        '
        'Label139
        '
        Me.Label139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label139.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!)
        Me.Label139.Location = New System.Drawing.Point(6, 55)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(117, 16)
        Me.Label139.TabIndex = 90
        Me.Label139.Text = "Lance-Flammes Souffle du Dragon"
        '
        'CheckBox_lance_flammes_souffle_dragon
        '
        Me.CheckBox_lance_flammes_souffle_dragon.AutoCheck = False
        Me.CheckBox_lance_flammes_souffle_dragon.AutoSize = True
        Me.CheckBox_lance_flammes_souffle_dragon.Location = New System.Drawing.Point(129, 56)
        Me.CheckBox_lance_flammes_souffle_dragon.Name = "CheckBox_lance_flammes_souffle_dragon"
        Me.CheckBox_lance_flammes_souffle_dragon.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lance_flammes_souffle_dragon.TabIndex = 89
        Me.CheckBox_lance_flammes_souffle_dragon.UseVisualStyleBackColor = True
        '
        'GroupBox53
        '
        Me.GroupBox53.Controls.Add(Me.CheckBox_fusil_de_chasse_kroot)
        Me.GroupBox53.Controls.Add(Me.Label119)
        Me.GroupBox53.Controls.Add(Me.CheckBox_arbalete_kroot)
        Me.GroupBox53.Controls.Add(Me.Label118)
        Me.GroupBox53.Controls.Add(Me.CheckBox_carabine_kroot)
        Me.GroupBox53.Controls.Add(Me.Label32)
        Me.GroupBox53.Location = New System.Drawing.Point(457, 215)
        Me.GroupBox53.Name = "GroupBox53"
        Me.GroupBox53.Size = New System.Drawing.Size(154, 80)
        Me.GroupBox53.TabIndex = 12
        Me.GroupBox53.TabStop = False
        Me.GroupBox53.Text = "Armes Kroot"
        '
        'CheckBox_fusil_de_chasse_kroot
        '
        Me.CheckBox_fusil_de_chasse_kroot.AutoCheck = False
        Me.CheckBox_fusil_de_chasse_kroot.AutoSize = True
        Me.CheckBox_fusil_de_chasse_kroot.Location = New System.Drawing.Point(129, 53)
        Me.CheckBox_fusil_de_chasse_kroot.Name = "CheckBox_fusil_de_chasse_kroot"
        Me.CheckBox_fusil_de_chasse_kroot.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fusil_de_chasse_kroot.TabIndex = 35
        Me.CheckBox_fusil_de_chasse_kroot.UseVisualStyleBackColor = True
        '
        'Label119
        '
        Me.Label119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label119.Location = New System.Drawing.Point(6, 52)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(117, 16)
        Me.Label119.TabIndex = 36
        Me.Label119.Text = "Fusil de Chasse Kroot"
        '
        'CheckBox_arbalete_kroot
        '
        Me.CheckBox_arbalete_kroot.AutoCheck = False
        Me.CheckBox_arbalete_kroot.AutoSize = True
        Me.CheckBox_arbalete_kroot.Location = New System.Drawing.Point(129, 35)
        Me.CheckBox_arbalete_kroot.Name = "CheckBox_arbalete_kroot"
        Me.CheckBox_arbalete_kroot.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_arbalete_kroot.TabIndex = 33
        Me.CheckBox_arbalete_kroot.UseVisualStyleBackColor = True
        '
        'Label118
        '
        Me.Label118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label118.Location = New System.Drawing.Point(6, 34)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(117, 16)
        Me.Label118.TabIndex = 34
        Me.Label118.Text = "Arbalète Kroot"
        '
        'CheckBox_carabine_kroot
        '
        Me.CheckBox_carabine_kroot.AutoCheck = False
        Me.CheckBox_carabine_kroot.AutoSize = True
        Me.CheckBox_carabine_kroot.Location = New System.Drawing.Point(129, 17)
        Me.CheckBox_carabine_kroot.Name = "CheckBox_carabine_kroot"
        Me.CheckBox_carabine_kroot.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_carabine_kroot.TabIndex = 31
        Me.CheckBox_carabine_kroot.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Location = New System.Drawing.Point(6, 16)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(117, 16)
        Me.Label32.TabIndex = 32
        Me.Label32.Text = "Carabine Kroot"
        '
        'GroupBox52
        '
        Me.GroupBox52.Controls.Add(Me.Label120)
        Me.GroupBox52.Controls.Add(Me.CheckBox_epee_energetique_eldar)
        Me.GroupBox52.Controls.Add(Me.Label117)
        Me.GroupBox52.Controls.Add(Me.CheckBox_tisse_mort_eldar)
        Me.GroupBox52.Controls.Add(Me.Label114)
        Me.GroupBox52.Controls.Add(Me.Label115)
        Me.GroupBox52.Controls.Add(Me.CheckBox_rayonneur_eldar)
        Me.GroupBox52.Controls.Add(Me.CheckBox_fusil_solaire_eldar)
        Me.GroupBox52.Controls.Add(Me.Label116)
        Me.GroupBox52.Controls.Add(Me.CheckBox_rayonneur_laser_eldar)
        Me.GroupBox52.Controls.Add(Me.Label33)
        Me.GroupBox52.Controls.Add(Me.Label43)
        Me.GroupBox52.Controls.Add(Me.CheckBox_catapulte_shuriken)
        Me.GroupBox52.Controls.Add(Me.CheckBox_baiser_arlequin)
        Me.GroupBox52.Controls.Add(Me.Label42)
        Me.GroupBox52.Controls.Add(Me.CheckBox_pistolet_shuriken)
        Me.GroupBox52.Location = New System.Drawing.Point(457, 24)
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.Size = New System.Drawing.Size(153, 185)
        Me.GroupBox52.TabIndex = 11
        Me.GroupBox52.TabStop = False
        Me.GroupBox52.Text = "Armes Eldar"
        '
        'Label120
        '
        Me.Label120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label120.Location = New System.Drawing.Point(6, 154)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(117, 16)
        Me.Label120.TabIndex = 59
        Me.Label120.Text = "Epée Energétique Eldar"
        '
        'CheckBox_epee_energetique_eldar
        '
        Me.CheckBox_epee_energetique_eldar.AutoCheck = False
        Me.CheckBox_epee_energetique_eldar.AutoSize = True
        Me.CheckBox_epee_energetique_eldar.Location = New System.Drawing.Point(129, 155)
        Me.CheckBox_epee_energetique_eldar.Name = "CheckBox_epee_energetique_eldar"
        Me.CheckBox_epee_energetique_eldar.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_epee_energetique_eldar.TabIndex = 60
        Me.CheckBox_epee_energetique_eldar.UseVisualStyleBackColor = True
        '
        'Label117
        '
        Me.Label117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label117.Location = New System.Drawing.Point(6, 136)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(117, 16)
        Me.Label117.TabIndex = 57
        Me.Label117.Text = "Tisse-Mort Eldar"
        '
        'CheckBox_tisse_mort_eldar
        '
        Me.CheckBox_tisse_mort_eldar.AutoCheck = False
        Me.CheckBox_tisse_mort_eldar.AutoSize = True
        Me.CheckBox_tisse_mort_eldar.Location = New System.Drawing.Point(129, 137)
        Me.CheckBox_tisse_mort_eldar.Name = "CheckBox_tisse_mort_eldar"
        Me.CheckBox_tisse_mort_eldar.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_tisse_mort_eldar.TabIndex = 58
        Me.CheckBox_tisse_mort_eldar.UseVisualStyleBackColor = True
        '
        'Label114
        '
        Me.Label114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label114.Location = New System.Drawing.Point(6, 96)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(117, 16)
        Me.Label114.TabIndex = 52
        Me.Label114.Text = "Rayonneur Eldar"
        '
        'Label115
        '
        Me.Label115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label115.Location = New System.Drawing.Point(6, 77)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(117, 16)
        Me.Label115.TabIndex = 54
        Me.Label115.Text = "Fusil Solaire Eldar"
        '
        'CheckBox_rayonneur_eldar
        '
        Me.CheckBox_rayonneur_eldar.AutoCheck = False
        Me.CheckBox_rayonneur_eldar.AutoSize = True
        Me.CheckBox_rayonneur_eldar.Location = New System.Drawing.Point(129, 97)
        Me.CheckBox_rayonneur_eldar.Name = "CheckBox_rayonneur_eldar"
        Me.CheckBox_rayonneur_eldar.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_rayonneur_eldar.TabIndex = 51
        Me.CheckBox_rayonneur_eldar.UseVisualStyleBackColor = True
        '
        'CheckBox_fusil_solaire_eldar
        '
        Me.CheckBox_fusil_solaire_eldar.AutoCheck = False
        Me.CheckBox_fusil_solaire_eldar.AutoSize = True
        Me.CheckBox_fusil_solaire_eldar.Location = New System.Drawing.Point(129, 78)
        Me.CheckBox_fusil_solaire_eldar.Name = "CheckBox_fusil_solaire_eldar"
        Me.CheckBox_fusil_solaire_eldar.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fusil_solaire_eldar.TabIndex = 56
        Me.CheckBox_fusil_solaire_eldar.UseVisualStyleBackColor = True
        '
        'Label116
        '
        Me.Label116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label116.Location = New System.Drawing.Point(6, 115)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(117, 16)
        Me.Label116.TabIndex = 53
        Me.Label116.Text = "Rayonneur Laser Eldar"
        '
        'CheckBox_rayonneur_laser_eldar
        '
        Me.CheckBox_rayonneur_laser_eldar.AutoCheck = False
        Me.CheckBox_rayonneur_laser_eldar.AutoSize = True
        Me.CheckBox_rayonneur_laser_eldar.Location = New System.Drawing.Point(129, 116)
        Me.CheckBox_rayonneur_laser_eldar.Name = "CheckBox_rayonneur_laser_eldar"
        Me.CheckBox_rayonneur_laser_eldar.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_rayonneur_laser_eldar.TabIndex = 55
        Me.CheckBox_rayonneur_laser_eldar.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Location = New System.Drawing.Point(6, 37)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(117, 16)
        Me.Label33.TabIndex = 31
        Me.Label33.Text = "Catapulte à Shuriken"
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Location = New System.Drawing.Point(6, 18)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(117, 16)
        Me.Label43.TabIndex = 40
        Me.Label43.Text = "Baiser d'Arlequin"
        '
        'CheckBox_catapulte_shuriken
        '
        Me.CheckBox_catapulte_shuriken.AutoCheck = False
        Me.CheckBox_catapulte_shuriken.AutoSize = True
        Me.CheckBox_catapulte_shuriken.Location = New System.Drawing.Point(129, 38)
        Me.CheckBox_catapulte_shuriken.Name = "CheckBox_catapulte_shuriken"
        Me.CheckBox_catapulte_shuriken.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_catapulte_shuriken.TabIndex = 30
        Me.CheckBox_catapulte_shuriken.UseVisualStyleBackColor = True
        '
        'CheckBox_baiser_arlequin
        '
        Me.CheckBox_baiser_arlequin.AutoCheck = False
        Me.CheckBox_baiser_arlequin.AutoSize = True
        Me.CheckBox_baiser_arlequin.Location = New System.Drawing.Point(129, 19)
        Me.CheckBox_baiser_arlequin.Name = "CheckBox_baiser_arlequin"
        Me.CheckBox_baiser_arlequin.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_baiser_arlequin.TabIndex = 50
        Me.CheckBox_baiser_arlequin.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Location = New System.Drawing.Point(6, 56)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(117, 16)
        Me.Label42.TabIndex = 39
        Me.Label42.Text = "Pistolet à Shuriken"
        '
        'CheckBox_pistolet_shuriken
        '
        Me.CheckBox_pistolet_shuriken.AutoCheck = False
        Me.CheckBox_pistolet_shuriken.AutoSize = True
        Me.CheckBox_pistolet_shuriken.Location = New System.Drawing.Point(129, 57)
        Me.CheckBox_pistolet_shuriken.Name = "CheckBox_pistolet_shuriken"
        Me.CheckBox_pistolet_shuriken.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_pistolet_shuriken.TabIndex = 49
        Me.CheckBox_pistolet_shuriken.UseVisualStyleBackColor = True
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me.CheckBox_pince_énergétique)
        Me.GroupBox51.Controls.Add(Me.Label76)
        Me.GroupBox51.Controls.Add(Me.CheckBox_fouet_a_grot)
        Me.GroupBox51.Controls.Add(Me.CheckBox_alpagueur)
        Me.GroupBox51.Controls.Add(Me.Label110)
        Me.GroupBox51.Controls.Add(Me.CheckBox_gros_kikoup)
        Me.GroupBox51.Controls.Add(Me.Label111)
        Me.GroupBox51.Controls.Add(Me.Label112)
        Me.GroupBox51.Controls.Add(Me.CheckBox_kanon_eud_la_mort)
        Me.GroupBox51.Controls.Add(Me.Label113)
        Me.GroupBox51.Controls.Add(Me.CheckBox_lance_rokettes)
        Me.GroupBox51.Controls.Add(Me.Label25)
        Me.GroupBox51.Controls.Add(Me.CheckBox_pistol_ork)
        Me.GroupBox51.Controls.Add(Me.Label40)
        Me.GroupBox51.Controls.Add(Me.CheckBox_krameur)
        Me.GroupBox51.Controls.Add(Me.CheckBox_gros_fling)
        Me.GroupBox51.Controls.Add(Me.Label98)
        Me.GroupBox51.Controls.Add(Me.CheckBox_kikoup_ork)
        Me.GroupBox51.Controls.Add(Me.Label24)
        Me.GroupBox51.Controls.Add(Me.Label23)
        Me.GroupBox51.Controls.Add(Me.CheckBox_fling_ork)
        Me.GroupBox51.Controls.Add(Me.Label34)
        Me.GroupBox51.Location = New System.Drawing.Point(457, 301)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Size = New System.Drawing.Size(153, 246)
        Me.GroupBox51.TabIndex = 10
        Me.GroupBox51.TabStop = False
        Me.GroupBox51.Text = "Armes Ork"
        '
        'CheckBox_pince_énergétique
        '
        Me.CheckBox_pince_énergétique.AutoCheck = False
        Me.CheckBox_pince_énergétique.AutoSize = True
        Me.CheckBox_pince_énergétique.Location = New System.Drawing.Point(129, 222)
        Me.CheckBox_pince_énergétique.Name = "CheckBox_pince_énergétique"
        Me.CheckBox_pince_énergétique.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_pince_énergétique.TabIndex = 77
        Me.CheckBox_pince_énergétique.UseVisualStyleBackColor = True
        '
        'Label76
        '
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.Location = New System.Drawing.Point(6, 221)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(117, 16)
        Me.Label76.TabIndex = 76
        Me.Label76.Text = "Pince Energétique"
        '
        'CheckBox_fouet_a_grot
        '
        Me.CheckBox_fouet_a_grot.AutoCheck = False
        Me.CheckBox_fouet_a_grot.AutoSize = True
        Me.CheckBox_fouet_a_grot.Location = New System.Drawing.Point(129, 201)
        Me.CheckBox_fouet_a_grot.Name = "CheckBox_fouet_a_grot"
        Me.CheckBox_fouet_a_grot.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fouet_a_grot.TabIndex = 75
        Me.CheckBox_fouet_a_grot.UseVisualStyleBackColor = True
        '
        'CheckBox_alpagueur
        '
        Me.CheckBox_alpagueur.AutoCheck = False
        Me.CheckBox_alpagueur.AutoSize = True
        Me.CheckBox_alpagueur.Location = New System.Drawing.Point(129, 161)
        Me.CheckBox_alpagueur.Name = "CheckBox_alpagueur"
        Me.CheckBox_alpagueur.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_alpagueur.TabIndex = 73
        Me.CheckBox_alpagueur.UseVisualStyleBackColor = True
        '
        'Label110
        '
        Me.Label110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label110.Location = New System.Drawing.Point(6, 180)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(117, 16)
        Me.Label110.TabIndex = 70
        Me.Label110.Text = "Gros Kikoup'"
        '
        'CheckBox_gros_kikoup
        '
        Me.CheckBox_gros_kikoup.AutoCheck = False
        Me.CheckBox_gros_kikoup.AutoSize = True
        Me.CheckBox_gros_kikoup.Location = New System.Drawing.Point(129, 181)
        Me.CheckBox_gros_kikoup.Name = "CheckBox_gros_kikoup"
        Me.CheckBox_gros_kikoup.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_gros_kikoup.TabIndex = 71
        Me.CheckBox_gros_kikoup.UseVisualStyleBackColor = True
        '
        'Label111
        '
        Me.Label111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label111.Location = New System.Drawing.Point(6, 200)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(117, 16)
        Me.Label111.TabIndex = 74
        Me.Label111.Text = "Fouet à Grot"
        '
        'Label112
        '
        Me.Label112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label112.Location = New System.Drawing.Point(6, 160)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(117, 16)
        Me.Label112.TabIndex = 72
        Me.Label112.Text = "Alpagueur"
        '
        'CheckBox_kanon_eud_la_mort
        '
        Me.CheckBox_kanon_eud_la_mort.AutoCheck = False
        Me.CheckBox_kanon_eud_la_mort.AutoSize = True
        Me.CheckBox_kanon_eud_la_mort.Location = New System.Drawing.Point(129, 142)
        Me.CheckBox_kanon_eud_la_mort.Name = "CheckBox_kanon_eud_la_mort"
        Me.CheckBox_kanon_eud_la_mort.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_kanon_eud_la_mort.TabIndex = 68
        Me.CheckBox_kanon_eud_la_mort.UseVisualStyleBackColor = True
        '
        'Label113
        '
        Me.Label113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label113.Location = New System.Drawing.Point(6, 141)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(117, 16)
        Me.Label113.TabIndex = 69
        Me.Label113.Text = "Kanon eud'la Mort"
        '
        'CheckBox_lance_rokettes
        '
        Me.CheckBox_lance_rokettes.AutoCheck = False
        Me.CheckBox_lance_rokettes.AutoSize = True
        Me.CheckBox_lance_rokettes.Location = New System.Drawing.Point(129, 98)
        Me.CheckBox_lance_rokettes.Name = "CheckBox_lance_rokettes"
        Me.CheckBox_lance_rokettes.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lance_rokettes.TabIndex = 67
        Me.CheckBox_lance_rokettes.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Location = New System.Drawing.Point(6, 97)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(117, 16)
        Me.Label25.TabIndex = 66
        Me.Label25.Text = "Lance-Rokettes"
        '
        'CheckBox_pistol_ork
        '
        Me.CheckBox_pistol_ork.AutoCheck = False
        Me.CheckBox_pistol_ork.AutoSize = True
        Me.CheckBox_pistol_ork.Location = New System.Drawing.Point(129, 120)
        Me.CheckBox_pistol_ork.Name = "CheckBox_pistol_ork"
        Me.CheckBox_pistol_ork.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_pistol_ork.TabIndex = 65
        Me.CheckBox_pistol_ork.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Location = New System.Drawing.Point(6, 119)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(117, 16)
        Me.Label40.TabIndex = 64
        Me.Label40.Text = "Pistol' Ork"
        '
        'CheckBox_krameur
        '
        Me.CheckBox_krameur.AutoCheck = False
        Me.CheckBox_krameur.AutoSize = True
        Me.CheckBox_krameur.Location = New System.Drawing.Point(129, 77)
        Me.CheckBox_krameur.Name = "CheckBox_krameur"
        Me.CheckBox_krameur.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_krameur.TabIndex = 63
        Me.CheckBox_krameur.UseVisualStyleBackColor = True
        '
        'CheckBox_gros_fling
        '
        Me.CheckBox_gros_fling.AutoCheck = False
        Me.CheckBox_gros_fling.AutoSize = True
        Me.CheckBox_gros_fling.Location = New System.Drawing.Point(129, 37)
        Me.CheckBox_gros_fling.Name = "CheckBox_gros_fling"
        Me.CheckBox_gros_fling.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_gros_fling.TabIndex = 61
        Me.CheckBox_gros_fling.UseVisualStyleBackColor = True
        '
        'Label98
        '
        Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label98.Location = New System.Drawing.Point(6, 56)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(117, 16)
        Me.Label98.TabIndex = 58
        Me.Label98.Text = "Kikoup' Ork"
        '
        'CheckBox_kikoup_ork
        '
        Me.CheckBox_kikoup_ork.AutoCheck = False
        Me.CheckBox_kikoup_ork.AutoSize = True
        Me.CheckBox_kikoup_ork.Location = New System.Drawing.Point(129, 57)
        Me.CheckBox_kikoup_ork.Name = "CheckBox_kikoup_ork"
        Me.CheckBox_kikoup_ork.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_kikoup_ork.TabIndex = 59
        Me.CheckBox_kikoup_ork.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(6, 76)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(117, 16)
        Me.Label24.TabIndex = 62
        Me.Label24.Text = "Krameur"
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(6, 36)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(117, 16)
        Me.Label23.TabIndex = 60
        Me.Label23.Text = "Gros Fling'"
        '
        'CheckBox_fling_ork
        '
        Me.CheckBox_fling_ork.AutoCheck = False
        Me.CheckBox_fling_ork.AutoSize = True
        Me.CheckBox_fling_ork.Location = New System.Drawing.Point(129, 18)
        Me.CheckBox_fling_ork.Name = "CheckBox_fling_ork"
        Me.CheckBox_fling_ork.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fling_ork.TabIndex = 33
        Me.CheckBox_fling_ork.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Location = New System.Drawing.Point(6, 17)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(117, 16)
        Me.Label34.TabIndex = 34
        Me.Label34.Text = "Fling' Ork"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label138)
        Me.GroupBox19.Controls.Add(Me.CheckBox_lame_energetique_avant_bras)
        Me.GroupBox19.Controls.Add(Me.Label137)
        Me.GroupBox19.Controls.Add(Me.CheckBox_lacérateur_galthite)
        Me.GroupBox19.Controls.Add(Me.Label136)
        Me.GroupBox19.Controls.Add(Me.CheckBox_gantelet_assaut)
        Me.GroupBox19.Controls.Add(Me.CheckBox_fusil_sonique_hurleur)
        Me.GroupBox19.Controls.Add(Me.Label135)
        Me.GroupBox19.Controls.Add(Me.CheckBox_fusil_lance_toile)
        Me.GroupBox19.Controls.Add(Me.Label134)
        Me.GroupBox19.Controls.Add(Me.CheckBox_fusil_flamme_roquette)
        Me.GroupBox19.Controls.Add(Me.Label133)
        Me.GroupBox19.Controls.Add(Me.CheckBox_fusil_eclateur)
        Me.GroupBox19.Controls.Add(Me.Label132)
        Me.GroupBox19.Controls.Add(Me.CheckBox_fusil_impulsions)
        Me.GroupBox19.Controls.Add(Me.Label131)
        Me.GroupBox19.Controls.Add(Me.CheckBox_epee_molle)
        Me.GroupBox19.Controls.Add(Me.Label130)
        Me.GroupBox19.Controls.Add(Me.CheckBox_découpeurs_larn)
        Me.GroupBox19.Controls.Add(Me.CheckBox_coutille_éclats_egarianne)
        Me.GroupBox19.Controls.Add(Me.Label128)
        Me.GroupBox19.Controls.Add(Me.Label129)
        Me.GroupBox19.Controls.Add(Me.CheckBox_carabine_impulsions)
        Me.GroupBox19.Controls.Add(Me.Label127)
        Me.GroupBox19.Controls.Add(Me.CheckBox_canon_éclair)
        Me.GroupBox19.Controls.Add(Me.Label126)
        Me.GroupBox19.Controls.Add(Me.CheckBox_canon_dispersant_meritech)
        Me.GroupBox19.Controls.Add(Me.Label125)
        Me.GroupBox19.Controls.Add(Me.CheckBox_blaster_pointes)
        Me.GroupBox19.Controls.Add(Me.Label124)
        Me.GroupBox19.Controls.Add(Me.CheckBox_blaster_flechettes_xenos)
        Me.GroupBox19.Controls.Add(Me.Label123)
        Me.GroupBox19.Controls.Add(Me.CheckBox_baton_négociation)
        Me.GroupBox19.Controls.Add(Me.Label122)
        Me.GroupBox19.Controls.Add(Me.CheckBox_accelerateur_entropique)
        Me.GroupBox19.Controls.Add(Me.Label121)
        Me.GroupBox19.Controls.Add(Me.Label29)
        Me.GroupBox19.Controls.Add(Me.CheckBox_epee_spectrale)
        Me.GroupBox19.Controls.Add(Me.CheckBox_fuseur_digital)
        Me.GroupBox19.Controls.Add(Me.CheckBox_fusil_rayon_crux)
        Me.GroupBox19.Controls.Add(Me.CheckBox_fusil_graviton)
        Me.GroupBox19.Controls.Add(Me.CheckBox_epee_fractale)
        Me.GroupBox19.Controls.Add(Me.Label88)
        Me.GroupBox19.Controls.Add(Me.Label97)
        Me.GroupBox19.Controls.Add(Me.CheckBox_fusil_aiguilles)
        Me.GroupBox19.Controls.Add(Me.Label35)
        Me.GroupBox19.Controls.Add(Me.Label36)
        Me.GroupBox19.Controls.Add(Me.Label38)
        Me.GroupBox19.Location = New System.Drawing.Point(138, 19)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(154, 497)
        Me.GroupBox19.TabIndex = 9
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Exotiques"
        '
        'Label138
        '
        Me.Label138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.Label138.Location = New System.Drawing.Point(6, 468)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(117, 17)
        Me.Label138.TabIndex = 88
        Me.Label138.Text = "Lame Energétique d'Avant-Bras"
        '
        'CheckBox_lame_energetique_avant_bras
        '
        Me.CheckBox_lame_energetique_avant_bras.AutoCheck = False
        Me.CheckBox_lame_energetique_avant_bras.AutoSize = True
        Me.CheckBox_lame_energetique_avant_bras.Location = New System.Drawing.Point(129, 469)
        Me.CheckBox_lame_energetique_avant_bras.Name = "CheckBox_lame_energetique_avant_bras"
        Me.CheckBox_lame_energetique_avant_bras.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lame_energetique_avant_bras.TabIndex = 87
        Me.CheckBox_lame_energetique_avant_bras.UseVisualStyleBackColor = True
        '
        'Label137
        '
        Me.Label137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label137.Location = New System.Drawing.Point(6, 448)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(117, 17)
        Me.Label137.TabIndex = 86
        Me.Label137.Text = "Lacérateur Galthite"
        '
        'CheckBox_lacérateur_galthite
        '
        Me.CheckBox_lacérateur_galthite.AutoCheck = False
        Me.CheckBox_lacérateur_galthite.AutoSize = True
        Me.CheckBox_lacérateur_galthite.Location = New System.Drawing.Point(129, 449)
        Me.CheckBox_lacérateur_galthite.Name = "CheckBox_lacérateur_galthite"
        Me.CheckBox_lacérateur_galthite.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lacérateur_galthite.TabIndex = 85
        Me.CheckBox_lacérateur_galthite.UseVisualStyleBackColor = True
        '
        'Label136
        '
        Me.Label136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label136.Location = New System.Drawing.Point(6, 427)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(117, 17)
        Me.Label136.TabIndex = 84
        Me.Label136.Text = "Gantelet d'Assaut"
        '
        'CheckBox_gantelet_assaut
        '
        Me.CheckBox_gantelet_assaut.AutoCheck = False
        Me.CheckBox_gantelet_assaut.AutoSize = True
        Me.CheckBox_gantelet_assaut.Location = New System.Drawing.Point(129, 428)
        Me.CheckBox_gantelet_assaut.Name = "CheckBox_gantelet_assaut"
        Me.CheckBox_gantelet_assaut.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_gantelet_assaut.TabIndex = 83
        Me.CheckBox_gantelet_assaut.UseVisualStyleBackColor = True
        '
        'CheckBox_fusil_sonique_hurleur
        '
        Me.CheckBox_fusil_sonique_hurleur.AutoCheck = False
        Me.CheckBox_fusil_sonique_hurleur.AutoSize = True
        Me.CheckBox_fusil_sonique_hurleur.Location = New System.Drawing.Point(129, 391)
        Me.CheckBox_fusil_sonique_hurleur.Name = "CheckBox_fusil_sonique_hurleur"
        Me.CheckBox_fusil_sonique_hurleur.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fusil_sonique_hurleur.TabIndex = 82
        Me.CheckBox_fusil_sonique_hurleur.UseVisualStyleBackColor = True
        '
        'Label135
        '
        Me.Label135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label135.Location = New System.Drawing.Point(6, 390)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(117, 16)
        Me.Label135.TabIndex = 81
        Me.Label135.Text = "Fusil Sonique ""Hurleur"""
        '
        'CheckBox_fusil_lance_toile
        '
        Me.CheckBox_fusil_lance_toile.AutoCheck = False
        Me.CheckBox_fusil_lance_toile.AutoSize = True
        Me.CheckBox_fusil_lance_toile.Location = New System.Drawing.Point(129, 372)
        Me.CheckBox_fusil_lance_toile.Name = "CheckBox_fusil_lance_toile"
        Me.CheckBox_fusil_lance_toile.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fusil_lance_toile.TabIndex = 80
        Me.CheckBox_fusil_lance_toile.UseVisualStyleBackColor = True
        '
        'Label134
        '
        Me.Label134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label134.Location = New System.Drawing.Point(6, 371)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(117, 16)
        Me.Label134.TabIndex = 79
        Me.Label134.Text = "Fusil Lance-Toile"
        '
        'CheckBox_fusil_flamme_roquette
        '
        Me.CheckBox_fusil_flamme_roquette.AutoCheck = False
        Me.CheckBox_fusil_flamme_roquette.AutoSize = True
        Me.CheckBox_fusil_flamme_roquette.Location = New System.Drawing.Point(129, 332)
        Me.CheckBox_fusil_flamme_roquette.Name = "CheckBox_fusil_flamme_roquette"
        Me.CheckBox_fusil_flamme_roquette.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fusil_flamme_roquette.TabIndex = 78
        Me.CheckBox_fusil_flamme_roquette.UseVisualStyleBackColor = True
        '
        'Label133
        '
        Me.Label133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label133.Location = New System.Drawing.Point(6, 331)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(117, 16)
        Me.Label133.TabIndex = 77
        Me.Label133.Text = "Fusil Flamme-Roquette"
        '
        'CheckBox_fusil_eclateur
        '
        Me.CheckBox_fusil_eclateur.AutoCheck = False
        Me.CheckBox_fusil_eclateur.AutoSize = True
        Me.CheckBox_fusil_eclateur.Location = New System.Drawing.Point(129, 311)
        Me.CheckBox_fusil_eclateur.Name = "CheckBox_fusil_eclateur"
        Me.CheckBox_fusil_eclateur.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fusil_eclateur.TabIndex = 76
        Me.CheckBox_fusil_eclateur.UseVisualStyleBackColor = True
        '
        'Label132
        '
        Me.Label132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label132.Location = New System.Drawing.Point(6, 310)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(117, 16)
        Me.Label132.TabIndex = 75
        Me.Label132.Text = "Fusil Eclateur"
        '
        'CheckBox_fusil_impulsions
        '
        Me.CheckBox_fusil_impulsions.AutoCheck = False
        Me.CheckBox_fusil_impulsions.AutoSize = True
        Me.CheckBox_fusil_impulsions.Location = New System.Drawing.Point(129, 273)
        Me.CheckBox_fusil_impulsions.Name = "CheckBox_fusil_impulsions"
        Me.CheckBox_fusil_impulsions.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fusil_impulsions.TabIndex = 74
        Me.CheckBox_fusil_impulsions.UseVisualStyleBackColor = True
        '
        'Label131
        '
        Me.Label131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label131.Location = New System.Drawing.Point(6, 272)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(117, 16)
        Me.Label131.TabIndex = 73
        Me.Label131.Text = "Fusil à Impulsions"
        '
        'CheckBox_epee_molle
        '
        Me.CheckBox_epee_molle.AutoCheck = False
        Me.CheckBox_epee_molle.AutoSize = True
        Me.CheckBox_epee_molle.Location = New System.Drawing.Point(129, 210)
        Me.CheckBox_epee_molle.Name = "CheckBox_epee_molle"
        Me.CheckBox_epee_molle.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_epee_molle.TabIndex = 72
        Me.CheckBox_epee_molle.UseVisualStyleBackColor = True
        '
    End Sub
End Class
