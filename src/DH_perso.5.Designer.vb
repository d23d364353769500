Partial Class DH_perso
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'ComboBox_historique
        '
        Me.ComboBox_historique.Name = "ComboBox_historique"
        Me.ComboBox_historique.Size = New System.Drawing.Size(256, 21)
        Me.ComboBox_historique.TabIndex = 0
        '
        'comps
        '
        Me.comps.Controls.Add(Me.GroupBox_competences_2)
        Me.comps.Controls.Add(Me.GroupBox_competences)
        Me.comps.Location = New System.Drawing.Point(4, 22)
        Me.comps.Name = "comps"
        Me.comps.Padding = New System.Windows.Forms.Padding(3)
        Me.comps.Size = New System.Drawing.Size(1305, 782)
        Me.comps.TabIndex = 1
        Me.comps.Text = "Compétences"
        Me.comps.UseVisualStyleBackColor = True
        '
        'GroupBox_competences_2
        '
        Me.GroupBox_competences_2.Controls.Add(Me.ListBox_competences_2)
        Me.GroupBox_competences_2.Controls.Add(Me.FlowLayoutPanel12)
        Me.GroupBox_competences_2.Location = New System.Drawing.Point(638, 18)
        Me.GroupBox_competences_2.Name = "GroupBox_competences_2"
        Me.GroupBox_competences_2.Size = New System.Drawing.Size(622, 764)
        Me.GroupBox_competences_2.TabIndex = 3
        Me.GroupBox_competences_2.TabStop = False
        Me.GroupBox_competences_2.Text = "Compétences (suite)"
        Me.GroupBox_competences_2.Visible = False
        '
        'ListBox_competences_2
        '
        Me.ListBox_competences_2.Dock = System.Windows.Forms.DockStyle.Left
        Me.ListBox_competences_2.FormattingEnabled = True
        Me.ListBox_competences_2.Location = New System.Drawing.Point(3, 43)
        Me.ListBox_competences_2.Name = "ListBox_competences_2"
        Me.ListBox_competences_2.Size = New System.Drawing.Size(303, 718)
        Me.ListBox_competences_2.TabIndex = 0
        '
        'FlowLayoutPanel12
        '
        Me.FlowLayoutPanel12.Controls.Add(Me.Label123)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label124)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label125)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label126)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label127)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label128)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label129)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label130)
        Me.FlowLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel12.Location = New System.Drawing.Point(3, 16)
        Me.FlowLayoutPanel12.Name = "FlowLayoutPanel12"
        Me.FlowLayoutPanel12.Size = New System.Drawing.Size(616, 27)
        Me.FlowLayoutPanel12.TabIndex = 2
        '
        'Label123
        '
        Me.Label123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(1, 0)
        Me.Label123.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(302, 23)
        Me.Label123.TabIndex = 1
        Me.Label123.Text = "Compétences"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label124
        '
        Me.Label124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(305, 0)
        Me.Label124.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(42, 23)
        Me.Label124.TabIndex = 5
        Me.Label124.Text = "Car."
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label125
        '
        Me.Label125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(349, 0)
        Me.Label125.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(42, 23)
        Me.Label125.TabIndex = 8
        Me.Label125.Text = "Base"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label126
        '
        Me.Label126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(393, 0)
        Me.Label126.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(42, 23)
        Me.Label126.TabIndex = 2
        Me.Label126.Text = "Acqu."
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label127
        '
        Me.Label127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(437, 0)
        Me.Label127.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(42, 23)
        Me.Label127.TabIndex = 3
        Me.Label127.Text = "+10"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label128
        '
        Me.Label128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(481, 0)
        Me.Label128.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(42, 23)
        Me.Label128.TabIndex = 4
        Me.Label128.Text = "+20"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label129
        '
        Me.Label129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(525, 0)
        Me.Label129.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(42, 23)
        Me.Label129.TabIndex = 6
        Me.Label129.Text = "Tal."
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label130
        '
        Me.Label130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label130.Location = New System.Drawing.Point(569, 0)
        Me.Label130.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(42, 23)
        Me.Label130.TabIndex = 7
        Me.Label130.Text = "Bonus"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'talents
        '
        Me.talents.Controls.Add(Me.GroupBox36)
        Me.talents.Controls.Add(Me.GroupBox35)
        Me.talents.Controls.Add(Me.GroupBox4)
        Me.talents.Controls.Add(Me.GroupBox3)
        Me.talents.Location = New System.Drawing.Point(4, 22)
        Me.talents.Name = "talents"
        Me.talents.Size = New System.Drawing.Size(1305, 782)
        Me.talents.TabIndex = 2
        Me.talents.Text = "Talents"
        Me.talents.UseVisualStyleBackColor = True
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.Label122)
        Me.GroupBox36.Controls.Add(Me.CheckBox_vivisector)
        Me.GroupBox36.Controls.Add(Me.Label87)
        Me.GroupBox36.Controls.Add(Me.CheckBox_radiopurgateur)
        Me.GroupBox36.Controls.Add(Me.Label121)
        Me.GroupBox36.Controls.Add(Me.CheckBox_psymachine_callophe)
        Me.GroupBox36.Controls.Add(Me.Label120)
        Me.GroupBox36.Controls.Add(Me.CheckBox_portefeu_morgauth)
        Me.GroupBox36.Controls.Add(Me.Label82)
        Me.GroupBox36.Controls.Add(Me.Label83)
        Me.GroupBox36.Controls.Add(Me.CheckBox_pistolet_lancetoile)
        Me.GroupBox36.Controls.Add(Me.CheckBox_lancetoile)
        Me.GroupBox36.Controls.Add(Me.Label119)
        Me.GroupBox36.Controls.Add(Me.CheckBox_lance_toile_lourd_aegis_redback)
        Me.GroupBox36.Controls.Add(Me.CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i)
        Me.GroupBox36.Controls.Add(Me.Label110)
        Me.GroupBox36.Controls.Add(Me.Label118)
        Me.GroupBox36.Controls.Add(Me.CheckBox_lance_aether)
        Me.GroupBox36.Controls.Add(Me.CheckBox_pistolet_shuriken)
        Me.GroupBox36.Controls.Add(Me.Label111)
        Me.GroupBox36.Controls.Add(Me.Label117)
        Me.GroupBox36.Controls.Add(Me.CheckBox_ligne_murmure)
        Me.GroupBox36.Controls.Add(Me.CheckBox_pistolet_éclat)
        Me.GroupBox36.Controls.Add(Me.Label114)
        Me.GroupBox36.Controls.Add(Me.Label85)
        Me.GroupBox36.Controls.Add(Me.CheckBox_percemuraille)
        Me.GroupBox36.Controls.Add(Me.CheckBox_pistolet_ondes_choc)
        Me.GroupBox36.Controls.Add(Me.Label84)
        Me.GroupBox36.Controls.Add(Me.Label116)
        Me.GroupBox36.Controls.Add(Me.CheckBox_matrice_apostatique)
        Me.GroupBox36.Controls.Add(Me.CheckBox_pistolet_aiguilles_galvien_belasco)
        Me.GroupBox36.Controls.Add(Me.Label113)
        Me.GroupBox36.Controls.Add(Me.Label80)
        Me.GroupBox36.Controls.Add(Me.CheckBox_perce_coque)
        Me.GroupBox36.Controls.Add(Me.CheckBox_pistolet_aiguilles)
        Me.GroupBox36.Controls.Add(Me.Label112)
        Me.GroupBox36.Controls.Add(Me.Label115)
        Me.GroupBox36.Controls.Add(Me.CheckBox_pistol)
        Me.GroupBox36.Location = New System.Drawing.Point(995, 23)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(252, 456)
        Me.GroupBox36.TabIndex = 8
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "Formation aux Armes Exotiques (suite)"
        '
        'Label122
        '
        Me.Label122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label122.Location = New System.Drawing.Point(6, 394)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(212, 17)
        Me.Label122.TabIndex = 93
        Me.Label122.Text = "Vivisector"
        '
        'CheckBox_vivisector
        '
        Me.CheckBox_vivisector.AutoCheck = False
        Me.CheckBox_vivisector.AutoSize = True
        Me.CheckBox_vivisector.Location = New System.Drawing.Point(224, 397)
        Me.CheckBox_vivisector.Name = "CheckBox_vivisector"
        Me.CheckBox_vivisector.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_vivisector.TabIndex = 94
        Me.CheckBox_vivisector.UseVisualStyleBackColor = True
        '
        'Label121
        '
        Me.Label121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label121.Location = New System.Drawing.Point(6, 352)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(212, 17)
        Me.Label121.TabIndex = 91
        Me.Label121.Text = "Psymachine de Callophe"
        '
        'CheckBox_psymachine_callophe
        '
        Me.CheckBox_psymachine_callophe.AutoCheck = False
        Me.CheckBox_psymachine_callophe.AutoSize = True
        Me.CheckBox_psymachine_callophe.Location = New System.Drawing.Point(224, 355)
        Me.CheckBox_psymachine_callophe.Name = "CheckBox_psymachine_callophe"
        Me.CheckBox_psymachine_callophe.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_psymachine_callophe.TabIndex = 92
        Me.CheckBox_psymachine_callophe.UseVisualStyleBackColor = True
        '
        'Label120
        '
        Me.Label120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label120.Location = New System.Drawing.Point(6, 331)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(212, 17)
        Me.Label120.TabIndex = 89
        Me.Label120.Text = "Portefeu Morgauth"
        '
        'CheckBox_portefeu_morgauth
        '
        Me.CheckBox_portefeu_morgauth.AutoCheck = False
        Me.CheckBox_portefeu_morgauth.AutoSize = True
        Me.CheckBox_portefeu_morgauth.Location = New System.Drawing.Point(224, 334)
        Me.CheckBox_portefeu_morgauth.Name = "CheckBox_portefeu_morgauth"
        Me.CheckBox_portefeu_morgauth.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_portefeu_morgauth.TabIndex = 90
        Me.CheckBox_portefeu_morgauth.UseVisualStyleBackColor = True
        '
        'Label119
        '
        Me.Label119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label119.Location = New System.Drawing.Point(6, 289)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(212, 16)
        Me.Label119.TabIndex = 20
        Me.Label119.Text = "Pistolet Hypodermique Artifico-Biologis 0.5 I"
        '
        'CheckBox_lance_toile_lourd_aegis_redback
        '
        Me.CheckBox_lance_toile_lourd_aegis_redback.AutoCheck = False
        Me.CheckBox_lance_toile_lourd_aegis_redback.AutoSize = True
        Me.CheckBox_lance_toile_lourd_aegis_redback.Location = New System.Drawing.Point(224, 38)
        Me.CheckBox_lance_toile_lourd_aegis_redback.Name = "CheckBox_lance_toile_lourd_aegis_redback"
        Me.CheckBox_lance_toile_lourd_aegis_redback.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lance_toile_lourd_aegis_redback.TabIndex = 72
        Me.CheckBox_lance_toile_lourd_aegis_redback.UseVisualStyleBackColor = True
        '
        'CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i
        '
        Me.CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i.AutoCheck = False
        Me.CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i.AutoSize = True
        Me.CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i.Location = New System.Drawing.Point(224, 292)
        Me.CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i.Name = "CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i"
        Me.CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i.TabIndex = 19
        Me.CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i.UseVisualStyleBackColor = True
        '
        'Label110
        '
        Me.Label110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label110.Location = New System.Drawing.Point(6, 37)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(212, 16)
        Me.Label110.TabIndex = 71
        Me.Label110.Text = "Lance-Toile Lourd Aegis-Redback"
        '
        'Label118
        '
        Me.Label118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label118.Location = New System.Drawing.Point(6, 268)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(212, 16)
        Me.Label118.TabIndex = 88
        Me.Label118.Text = "Pistolet à Shuriken"
        '
        'CheckBox_lance_aether
        '
        Me.CheckBox_lance_aether.AutoCheck = False
        Me.CheckBox_lance_aether.AutoSize = True
        Me.CheckBox_lance_aether.Location = New System.Drawing.Point(224, 59)
        Me.CheckBox_lance_aether.Name = "CheckBox_lance_aether"
        Me.CheckBox_lance_aether.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lance_aether.TabIndex = 74
        Me.CheckBox_lance_aether.UseVisualStyleBackColor = True
        '
        'CheckBox_pistolet_shuriken
        '
        Me.CheckBox_pistolet_shuriken.AutoCheck = False
        Me.CheckBox_pistolet_shuriken.AutoSize = True
        Me.CheckBox_pistolet_shuriken.Location = New System.Drawing.Point(224, 271)
        Me.CheckBox_pistolet_shuriken.Name = "CheckBox_pistolet_shuriken"
        Me.CheckBox_pistolet_shuriken.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_pistolet_shuriken.TabIndex = 87
        Me.CheckBox_pistolet_shuriken.UseVisualStyleBackColor = True
        '
        'Label111
        '
        Me.Label111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label111.Location = New System.Drawing.Point(6, 58)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(212, 16)
        Me.Label111.TabIndex = 73
        Me.Label111.Text = "Lance d'Aether"
        '
        'Label117
        '
        Me.Label117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label117.Location = New System.Drawing.Point(6, 226)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(212, 16)
        Me.Label117.TabIndex = 86
        Me.Label117.Text = "Pistolet à Eclat"
        '
        'CheckBox_ligne_murmure
        '
        Me.CheckBox_ligne_murmure.AutoCheck = False
        Me.CheckBox_ligne_murmure.AutoSize = True
        Me.CheckBox_ligne_murmure.Location = New System.Drawing.Point(224, 80)
        Me.CheckBox_ligne_murmure.Name = "CheckBox_ligne_murmure"
        Me.CheckBox_ligne_murmure.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_ligne_murmure.TabIndex = 76
        Me.CheckBox_ligne_murmure.UseVisualStyleBackColor = True
        '
        'CheckBox_pistolet_éclat
        '
        Me.CheckBox_pistolet_éclat.AutoCheck = False
        Me.CheckBox_pistolet_éclat.AutoSize = True
        Me.CheckBox_pistolet_éclat.Location = New System.Drawing.Point(224, 229)
        Me.CheckBox_pistolet_éclat.Name = "CheckBox_pistolet_éclat"
        Me.CheckBox_pistolet_éclat.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_pistolet_éclat.TabIndex = 85
        Me.CheckBox_pistolet_éclat.UseVisualStyleBackColor = True
        '
        'Label114
        '
        Me.Label114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label114.Location = New System.Drawing.Point(6, 79)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(212, 16)
        Me.Label114.TabIndex = 75
        Me.Label114.Text = "Ligne de Murmure"
        '
        'Label116
        '
        Me.Label116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label116.Location = New System.Drawing.Point(6, 205)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(212, 16)
        Me.Label116.TabIndex = 84
        Me.Label116.Text = "Pistolet à Aiguilles Galvien de Belasco"
        '
        'CheckBox_matrice_apostatique
        '
        Me.CheckBox_matrice_apostatique.AutoCheck = False
        Me.CheckBox_matrice_apostatique.AutoSize = True
        Me.CheckBox_matrice_apostatique.Location = New System.Drawing.Point(224, 101)
        Me.CheckBox_matrice_apostatique.Name = "CheckBox_matrice_apostatique"
        Me.CheckBox_matrice_apostatique.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_matrice_apostatique.TabIndex = 78
        Me.CheckBox_matrice_apostatique.UseVisualStyleBackColor = True
        '
        'CheckBox_pistolet_aiguilles_galvien_belasco
        '
        Me.CheckBox_pistolet_aiguilles_galvien_belasco.AutoCheck = False
        Me.CheckBox_pistolet_aiguilles_galvien_belasco.AutoSize = True
        Me.CheckBox_pistolet_aiguilles_galvien_belasco.Location = New System.Drawing.Point(224, 208)
        Me.CheckBox_pistolet_aiguilles_galvien_belasco.Name = "CheckBox_pistolet_aiguilles_galvien_belasco"
        Me.CheckBox_pistolet_aiguilles_galvien_belasco.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_pistolet_aiguilles_galvien_belasco.TabIndex = 83
        Me.CheckBox_pistolet_aiguilles_galvien_belasco.UseVisualStyleBackColor = True
        '
        'Label113
        '
        Me.Label113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label113.Location = New System.Drawing.Point(6, 100)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(212, 16)
        Me.Label113.TabIndex = 77
        Me.Label113.Text = "Matrice Apostatique"
        '
        'CheckBox_perce_coque
        '
        Me.CheckBox_perce_coque.AutoCheck = False
        Me.CheckBox_perce_coque.AutoSize = True
        Me.CheckBox_perce_coque.Location = New System.Drawing.Point(224, 122)
        Me.CheckBox_perce_coque.Name = "CheckBox_perce_coque"
        Me.CheckBox_perce_coque.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_perce_coque.TabIndex = 80
        Me.CheckBox_perce_coque.UseVisualStyleBackColor = True
        '
        'Label112
        '
        Me.Label112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label112.Location = New System.Drawing.Point(6, 121)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(212, 16)
        Me.Label112.TabIndex = 79
        Me.Label112.Text = "Perce-Coque"
        '
        'Label115
        '
        Me.Label115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label115.Location = New System.Drawing.Point(6, 163)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(212, 16)
        Me.Label115.TabIndex = 81
        Me.Label115.Text = "Pistol'"
        '
        'CheckBox_pistol
        '
        Me.CheckBox_pistol.AutoCheck = False
        Me.CheckBox_pistol.AutoSize = True
        Me.CheckBox_pistol.Location = New System.Drawing.Point(224, 164)
        Me.CheckBox_pistol.Name = "CheckBox_pistol"
        Me.CheckBox_pistol.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_pistol.TabIndex = 82
        Me.CheckBox_pistol.UseVisualStyleBackColor = True
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Label105)
        Me.GroupBox35.Controls.Add(Me.CheckBox_lame_empyroconductrice)
        Me.GroupBox35.Controls.Add(Me.Label106)
        Me.GroupBox35.Controls.Add(Me.CheckBox_lance_flechettes_cadence_faiseur_veuves)
        Me.GroupBox35.Controls.Add(Me.Label107)
        Me.GroupBox35.Controls.Add(Me.CheckBox_gantelets_foudroyants_acreage)
        Me.GroupBox35.Controls.Add(Me.Label108)
        Me.GroupBox35.Controls.Add(Me.CheckBox_gantelet_douleur_draethien)
        Me.GroupBox35.Controls.Add(Me.Label109)
        Me.GroupBox35.Controls.Add(Me.CheckBox_griffe_furie_scythienne)
        Me.GroupBox35.Controls.Add(Me.Label103)
        Me.GroupBox35.Controls.Add(Me.CheckBox_fusil_hrud)
        Me.GroupBox35.Controls.Add(Me.Label104)
        Me.GroupBox35.Controls.Add(Me.CheckBox_fusil_long_ranger)
        Me.GroupBox35.Controls.Add(Me.Label97)
        Me.GroupBox35.Controls.Add(Me.CheckBox_fusil_éclat)
        Me.GroupBox35.Controls.Add(Me.Label81)
        Me.GroupBox35.Controls.Add(Me.CheckBox_fusil_aiguilles)
        Me.GroupBox35.Controls.Add(Me.Label98)
        Me.GroupBox35.Controls.Add(Me.CheckBox_fleau_double_penolpass)
        Me.GroupBox35.Controls.Add(Me.Label99)
        Me.GroupBox35.Controls.Add(Me.CheckBox_fling)
        Me.GroupBox35.Controls.Add(Me.Label100)
        Me.GroupBox35.Controls.Add(Me.CheckBox_disque_acéré_fedrid)
        Me.GroupBox35.Controls.Add(Me.Label86)
        Me.GroupBox35.Controls.Add(Me.CheckBox_fusil_graviton)
        Me.GroupBox35.Controls.Add(Me.Label101)
        Me.GroupBox35.Controls.Add(Me.CheckBox_couteau_verre_fraal)
        Me.GroupBox35.Controls.Add(Me.Label102)
        Me.GroupBox35.Controls.Add(Me.CheckBox_coup_tonnerre_volonx)
        Me.GroupBox35.Controls.Add(Me.Label76)
        Me.GroupBox35.Controls.Add(Me.CheckBox_chaine_foudroyante_acreage)
        Me.GroupBox35.Controls.Add(Me.Label27)
        Me.GroupBox35.Controls.Add(Me.CheckBox_catapulte_shuriken)
        Me.GroupBox35.Controls.Add(Me.Label25)
        Me.GroupBox35.Controls.Add(Me.CheckBox_catapulte_shuriken_vengeur)
        Me.GroupBox35.Controls.Add(Me.Label24)
        Me.GroupBox35.Controls.Add(Me.CheckBox_blingfling)
        Me.GroupBox35.Controls.Add(Me.Label23)
        Me.GroupBox35.Controls.Add(Me.CheckBox_baton_articulé_fervious)
        Me.GroupBox35.Controls.Add(Me.Label22)
        Me.GroupBox35.Controls.Add(Me.CheckBox_arc_mort_xenarque)
        Me.GroupBox35.Location = New System.Drawing.Point(703, 12)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(280, 467)
        Me.GroupBox35.TabIndex = 7
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "Formation aux Armes Exotiques"
        '
        'Label105
        '
        Me.Label105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label105.Location = New System.Drawing.Point(6, 418)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(242, 16)
        Me.Label105.TabIndex = 69
        Me.Label105.Text = "Lame Empyroconductrice"
        '
        'CheckBox_lame_empyroconductrice
        '
        Me.CheckBox_lame_empyroconductrice.AutoCheck = False
        Me.CheckBox_lame_empyroconductrice.AutoSize = True
        Me.CheckBox_lame_empyroconductrice.Location = New System.Drawing.Point(254, 419)
        Me.CheckBox_lame_empyroconductrice.Name = "CheckBox_lame_empyroconductrice"
        Me.CheckBox_lame_empyroconductrice.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lame_empyroconductrice.TabIndex = 70
        Me.CheckBox_lame_empyroconductrice.UseVisualStyleBackColor = True
        '
        'Label106
        '
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label106.Location = New System.Drawing.Point(6, 439)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(242, 16)
        Me.Label106.TabIndex = 67
        Me.Label106.Text = "Lance-Fléchettes Cadence ""Faiseur de Veuves"""
        '
        'CheckBox_lance_flechettes_cadence_faiseur_veuves
        '
        Me.CheckBox_lance_flechettes_cadence_faiseur_veuves.AutoCheck = False
        Me.CheckBox_lance_flechettes_cadence_faiseur_veuves.AutoSize = True
        Me.CheckBox_lance_flechettes_cadence_faiseur_veuves.Location = New System.Drawing.Point(254, 442)
        Me.CheckBox_lance_flechettes_cadence_faiseur_veuves.Name = "CheckBox_lance_flechettes_cadence_faiseur_veuves"
        Me.CheckBox_lance_flechettes_cadence_faiseur_veuves.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lance_flechettes_cadence_faiseur_veuves.TabIndex = 68
        Me.CheckBox_lance_flechettes_cadence_faiseur_veuves.UseVisualStyleBackColor = True
        '
        'Label107
        '
        Me.Label107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label107.Location = New System.Drawing.Point(6, 376)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(242, 16)
        Me.Label107.TabIndex = 65
        Me.Label107.Text = "Gantelets Foudroyants d'Acreage"
        '
        'CheckBox_gantelets_foudroyants_acreage
        '
        Me.CheckBox_gantelets_foudroyants_acreage.AutoCheck = False
        Me.CheckBox_gantelets_foudroyants_acreage.AutoSize = True
        Me.CheckBox_gantelets_foudroyants_acreage.Location = New System.Drawing.Point(254, 377)
        Me.CheckBox_gantelets_foudroyants_acreage.Name = "CheckBox_gantelets_foudroyants_acreage"
        Me.CheckBox_gantelets_foudroyants_acreage.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_gantelets_foudroyants_acreage.TabIndex = 66
        Me.CheckBox_gantelets_foudroyants_acreage.UseVisualStyleBackColor = True
        '
        'Label108
        '
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label108.Location = New System.Drawing.Point(6, 355)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(242, 16)
        Me.Label108.TabIndex = 61
        Me.Label108.Text = "Gantelet de Douleur Draethien"
        '
        'CheckBox_gantelet_douleur_draethien
        '
        Me.CheckBox_gantelet_douleur_draethien.AutoCheck = False
        Me.CheckBox_gantelet_douleur_draethien.AutoSize = True
        Me.CheckBox_gantelet_douleur_draethien.Location = New System.Drawing.Point(254, 355)
        Me.CheckBox_gantelet_douleur_draethien.Name = "CheckBox_gantelet_douleur_draethien"
        Me.CheckBox_gantelet_douleur_draethien.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_gantelet_douleur_draethien.TabIndex = 62
        Me.CheckBox_gantelet_douleur_draethien.UseVisualStyleBackColor = True
        '
        'Label109
        '
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label109.Location = New System.Drawing.Point(6, 397)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(242, 16)
        Me.Label109.TabIndex = 63
        Me.Label109.Text = "Griffe de Furie Scythienne"
        '
        'CheckBox_griffe_furie_scythienne
        '
        Me.CheckBox_griffe_furie_scythienne.AutoCheck = False
        Me.CheckBox_griffe_furie_scythienne.AutoSize = True
        Me.CheckBox_griffe_furie_scythienne.Location = New System.Drawing.Point(254, 400)
        Me.CheckBox_griffe_furie_scythienne.Name = "CheckBox_griffe_furie_scythienne"
        Me.CheckBox_griffe_furie_scythienne.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_griffe_furie_scythienne.TabIndex = 64
        Me.CheckBox_griffe_furie_scythienne.UseVisualStyleBackColor = True
        '
        'Label103
        '
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label103.Location = New System.Drawing.Point(6, 313)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(242, 16)
        Me.Label103.TabIndex = 59
        Me.Label103.Text = "Fusil Hrud"
        '
        'CheckBox_fusil_hrud
        '
        Me.CheckBox_fusil_hrud.AutoCheck = False
        Me.CheckBox_fusil_hrud.AutoSize = True
        Me.CheckBox_fusil_hrud.Location = New System.Drawing.Point(254, 314)
        Me.CheckBox_fusil_hrud.Name = "CheckBox_fusil_hrud"
        Me.CheckBox_fusil_hrud.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fusil_hrud.TabIndex = 60
        Me.CheckBox_fusil_hrud.UseVisualStyleBackColor = True
        '
        'Label104
        '
        Me.Label104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label104.Location = New System.Drawing.Point(6, 334)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(242, 16)
        Me.Label104.TabIndex = 57
        Me.Label104.Text = "Fusil Long de Ranger"
        '
        'CheckBox_fusil_long_ranger
        '
        Me.CheckBox_fusil_long_ranger.AutoCheck = False
        Me.CheckBox_fusil_long_ranger.AutoSize = True
        Me.CheckBox_fusil_long_ranger.Location = New System.Drawing.Point(254, 337)
        Me.CheckBox_fusil_long_ranger.Name = "CheckBox_fusil_long_ranger"
        Me.CheckBox_fusil_long_ranger.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fusil_long_ranger.TabIndex = 58
        Me.CheckBox_fusil_long_ranger.UseVisualStyleBackColor = True
        '
        'Label97
        '
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.Location = New System.Drawing.Point(6, 271)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(242, 16)
        Me.Label97.TabIndex = 55
        Me.Label97.Text = "Fusil à Eclat"
        '
        'CheckBox_fusil_éclat
        '
        Me.CheckBox_fusil_éclat.AutoCheck = False
        Me.CheckBox_fusil_éclat.AutoSize = True
        Me.CheckBox_fusil_éclat.Location = New System.Drawing.Point(254, 272)
        Me.CheckBox_fusil_éclat.Name = "CheckBox_fusil_éclat"
        Me.CheckBox_fusil_éclat.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fusil_éclat.TabIndex = 56
        Me.CheckBox_fusil_éclat.UseVisualStyleBackColor = True
        '
        'Label98
        '
        Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label98.Location = New System.Drawing.Point(6, 208)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(242, 16)
        Me.Label98.TabIndex = 53
        Me.Label98.Text = "Fléau Double de Pénolpass"
        '
        'CheckBox_fleau_double_penolpass
        '
        Me.CheckBox_fleau_double_penolpass.AutoCheck = False
        Me.CheckBox_fleau_double_penolpass.AutoSize = True
        Me.CheckBox_fleau_double_penolpass.Location = New System.Drawing.Point(254, 210)
        Me.CheckBox_fleau_double_penolpass.Name = "CheckBox_fleau_double_penolpass"
        Me.CheckBox_fleau_double_penolpass.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fleau_double_penolpass.TabIndex = 54
        Me.CheckBox_fleau_double_penolpass.UseVisualStyleBackColor = True
        '
        'Label99
        '
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label99.Location = New System.Drawing.Point(6, 229)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(242, 16)
        Me.Label99.TabIndex = 51
        Me.Label99.Text = "Fling'"
        '
        'CheckBox_fling
        '
        Me.CheckBox_fling.AutoCheck = False
        Me.CheckBox_fling.AutoSize = True
        Me.CheckBox_fling.Location = New System.Drawing.Point(254, 231)
        Me.CheckBox_fling.Name = "CheckBox_fling"
        Me.CheckBox_fling.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fling.TabIndex = 52
        Me.CheckBox_fling.UseVisualStyleBackColor = True
        '
        'Label100
        '
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label100.Location = New System.Drawing.Point(6, 187)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(242, 16)
        Me.Label100.TabIndex = 49
        Me.Label100.Text = "Disque Acéré de Fedrid"
        '
        'CheckBox_disque_acéré_fedrid
        '
        Me.CheckBox_disque_acéré_fedrid.AutoCheck = False
        Me.CheckBox_disque_acéré_fedrid.AutoSize = True
        Me.CheckBox_disque_acéré_fedrid.Location = New System.Drawing.Point(254, 189)
        Me.CheckBox_disque_acéré_fedrid.Name = "CheckBox_disque_acéré_fedrid"
        Me.CheckBox_disque_acéré_fedrid.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_disque_acéré_fedrid.TabIndex = 50
        Me.CheckBox_disque_acéré_fedrid.UseVisualStyleBackColor = True
        '
        'Label101
        '
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Location = New System.Drawing.Point(6, 166)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(242, 16)
        Me.Label101.TabIndex = 47
        Me.Label101.Text = "Couteau de Verre Fra'al"
        '
        'CheckBox_couteau_verre_fraal
        '
        Me.CheckBox_couteau_verre_fraal.AutoCheck = False
        Me.CheckBox_couteau_verre_fraal.AutoSize = True
        Me.CheckBox_couteau_verre_fraal.Location = New System.Drawing.Point(254, 168)
        Me.CheckBox_couteau_verre_fraal.Name = "CheckBox_couteau_verre_fraal"
        Me.CheckBox_couteau_verre_fraal.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_couteau_verre_fraal.TabIndex = 48
        Me.CheckBox_couteau_verre_fraal.UseVisualStyleBackColor = True
        '
        'Label102
        '
        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label102.Location = New System.Drawing.Point(6, 145)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(242, 16)
        Me.Label102.TabIndex = 45
        Me.Label102.Text = "Coup de Tonnerre de Volonx"
        '
        'CheckBox_coup_tonnerre_volonx
        '
        Me.CheckBox_coup_tonnerre_volonx.AutoCheck = False
        Me.CheckBox_coup_tonnerre_volonx.AutoSize = True
        Me.CheckBox_coup_tonnerre_volonx.Location = New System.Drawing.Point(254, 147)
        Me.CheckBox_coup_tonnerre_volonx.Name = "CheckBox_coup_tonnerre_volonx"
        Me.CheckBox_coup_tonnerre_volonx.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_coup_tonnerre_volonx.TabIndex = 46
        Me.CheckBox_coup_tonnerre_volonx.UseVisualStyleBackColor = True
        '
        'Label76
        '
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.Location = New System.Drawing.Point(6, 124)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(242, 16)
        Me.Label76.TabIndex = 43
        Me.Label76.Text = "Chaînes Foudroyantes d'Acreage"
        '
        'CheckBox_chaine_foudroyante_acreage
        '
        Me.CheckBox_chaine_foudroyante_acreage.AutoCheck = False
        Me.CheckBox_chaine_foudroyante_acreage.AutoSize = True
        Me.CheckBox_chaine_foudroyante_acreage.Location = New System.Drawing.Point(254, 126)
        Me.CheckBox_chaine_foudroyante_acreage.Name = "CheckBox_chaine_foudroyante_acreage"
        Me.CheckBox_chaine_foudroyante_acreage.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_chaine_foudroyante_acreage.TabIndex = 44
        Me.CheckBox_chaine_foudroyante_acreage.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(6, 82)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(242, 16)
        Me.Label27.TabIndex = 41
        Me.Label27.Text = "Catapulte à Shuriken"
        '
        'CheckBox_catapulte_shuriken
        '
        Me.CheckBox_catapulte_shuriken.AutoCheck = False
        Me.CheckBox_catapulte_shuriken.AutoSize = True
        Me.CheckBox_catapulte_shuriken.Location = New System.Drawing.Point(254, 84)
        Me.CheckBox_catapulte_shuriken.Name = "CheckBox_catapulte_shuriken"
        Me.CheckBox_catapulte_shuriken.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_catapulte_shuriken.TabIndex = 42
        Me.CheckBox_catapulte_shuriken.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Location = New System.Drawing.Point(6, 103)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(242, 16)
        Me.Label25.TabIndex = 39
        Me.Label25.Text = "Catapulte à Shuriken de Vengeur"
        '
        'CheckBox_catapulte_shuriken_vengeur
        '
        Me.CheckBox_catapulte_shuriken_vengeur.AutoCheck = False
        Me.CheckBox_catapulte_shuriken_vengeur.AutoSize = True
        Me.CheckBox_catapulte_shuriken_vengeur.Location = New System.Drawing.Point(254, 105)
        Me.CheckBox_catapulte_shuriken_vengeur.Name = "CheckBox_catapulte_shuriken_vengeur"
        Me.CheckBox_catapulte_shuriken_vengeur.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_catapulte_shuriken_vengeur.TabIndex = 40
        Me.CheckBox_catapulte_shuriken_vengeur.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(6, 61)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(242, 16)
        Me.Label24.TabIndex = 37
        Me.Label24.Text = "Blingfling'"
        '
        'CheckBox_blingfling
        '
        Me.CheckBox_blingfling.AutoCheck = False
        Me.CheckBox_blingfling.AutoSize = True
        Me.CheckBox_blingfling.Location = New System.Drawing.Point(254, 63)
        Me.CheckBox_blingfling.Name = "CheckBox_blingfling"
        Me.CheckBox_blingfling.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_blingfling.TabIndex = 38
        Me.CheckBox_blingfling.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(6, 40)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(242, 16)
        Me.Label23.TabIndex = 35
        Me.Label23.Text = "Bâtons Articulés de Fervious"
        '
        'CheckBox_baton_articulé_fervious
        '
        Me.CheckBox_baton_articulé_fervious.AutoCheck = False
        Me.CheckBox_baton_articulé_fervious.AutoSize = True
        Me.CheckBox_baton_articulé_fervious.Location = New System.Drawing.Point(254, 42)
        Me.CheckBox_baton_articulé_fervious.Name = "CheckBox_baton_articulé_fervious"
        Me.CheckBox_baton_articulé_fervious.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_baton_articulé_fervious.TabIndex = 36
        Me.CheckBox_baton_articulé_fervious.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(6, 19)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(242, 16)
        Me.Label22.TabIndex = 33
        Me.Label22.Text = "Arc de Mort Xenarque"
        '
        'CheckBox_arc_mort_xenarque
        '
        Me.CheckBox_arc_mort_xenarque.AutoCheck = False
        Me.CheckBox_arc_mort_xenarque.AutoSize = True
        Me.CheckBox_arc_mort_xenarque.Location = New System.Drawing.Point(254, 21)
        Me.CheckBox_arc_mort_xenarque.Name = "CheckBox_arc_mort_xenarque"
        Me.CheckBox_arc_mort_xenarque.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_arc_mort_xenarque.TabIndex = 34
        Me.CheckBox_arc_mort_xenarque.UseVisualStyleBackColor = True
        '
        'equipement
        '
        Me.equipement.Controls.Add(Me.GroupBox37)
        Me.equipement.Controls.Add(Me.GroupBox34)
        Me.equipement.Controls.Add(Me.GroupBox33)
        Me.equipement.Controls.Add(Me.GroupBox22)
        Me.equipement.Controls.Add(Me.GroupBox1)
        Me.equipement.Controls.Add(Me.GroupBox10)
        Me.equipement.Location = New System.Drawing.Point(4, 22)
        Me.equipement.Name = "equipement"
        Me.equipement.Size = New System.Drawing.Size(1305, 782)
        Me.equipement.TabIndex = 4
        Me.equipement.Text = "Equipement"
        Me.equipement.UseVisualStyleBackColor = True
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.TextBox1)
        Me.GroupBox37.Controls.Add(Me.label_pa_tête)
        Me.GroupBox37.Controls.Add(Me.label_pa_jambe_gauche)
        Me.GroupBox37.Controls.Add(Me.label_pa_bras_droit)
        Me.GroupBox37.Controls.Add(Me.label_pa_jambe_droite)
        Me.GroupBox37.Controls.Add(Me.label_pa_corps)
        Me.GroupBox37.Controls.Add(Me.label_pa_bras_gauche)
        Me.GroupBox37.Controls.Add(Me.PictureBox1)
        Me.GroupBox37.Location = New System.Drawing.Point(816, 419)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(486, 332)
        Me.GroupBox37.TabIndex = 34
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "Armure"
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(316, 19)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(162, 96)
        Me.TextBox1.TabIndex = 33
        Me.TextBox1.Text = "- Les armures de qualité médiocre imposent un malus de 10 aux tests d'agilité." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "* Les armure" & _
            "s de bonne qualité offrent 1PA supplémentaire au premier coup reçu dans le round."
        '
        'label_pa_tête
        '
        Me.label_pa_tête.BackColor = System.Drawing.Color.FromArgb(CType(CType(184, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.label_pa_tête.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_tête.Location = New System.Drawing.Point(153, 84)
        Me.label_pa_tête.Name = "label_pa_tête"
        Me.label_pa_tête.Size = New System.Drawing.Size(45, 31)
        Me.label_pa_tête.TabIndex = 18
        Me.label_pa_tête.Text = "0"
        Me.label_pa_tête.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_pa_jambe_gauche
        '
        Me.label_pa_jambe_gauche.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.label_pa_jambe_gauche.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_jambe_gauche.Location = New System.Drawing.Point(207, 279)
        Me.label_pa_jambe_gauche.Name = "label_pa_jambe_gauche"
        Me.label_pa_jambe_gauche.Size = New System.Drawing.Size(45, 31)
        Me.label_pa_jambe_gauche.TabIndex = 23
        Me.label_pa_jambe_gauche.Text = "0"
        Me.label_pa_jambe_gauche.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_pa_bras_droit
        '
        Me.label_pa_bras_droit.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.label_pa_bras_droit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_bras_droit.Location = New System.Drawing.Point(50, 197)
        Me.label_pa_bras_droit.Name = "label_pa_bras_droit"
        Me.label_pa_bras_droit.Size = New System.Drawing.Size(45, 31)
        Me.label_pa_bras_droit.TabIndex = 19
        Me.label_pa_bras_droit.Text = "0"
        Me.label_pa_bras_droit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_pa_jambe_droite
        '
        Me.label_pa_jambe_droite.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.label_pa_jambe_droite.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_jambe_droite.Location = New System.Drawing.Point(89, 279)
        Me.label_pa_jambe_droite.Name = "label_pa_jambe_droite"
        Me.label_pa_jambe_droite.Size = New System.Drawing.Size(45, 31)
        Me.label_pa_jambe_droite.TabIndex = 22
        Me.label_pa_jambe_droite.Text = "0"
        Me.label_pa_jambe_droite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_pa_corps
        '
        Me.label_pa_corps.BackColor = System.Drawing.Color.FromArgb(CType(CType(184, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.label_pa_corps.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_corps.Location = New System.Drawing.Point(143, 170)
        Me.label_pa_corps.Name = "label_pa_corps"
        Me.label_pa_corps.Size = New System.Drawing.Size(45, 31)
        Me.label_pa_corps.TabIndex = 20
        Me.label_pa_corps.Text = "0"
        Me.label_pa_corps.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_pa_bras_gauche
        '
        Me.label_pa_bras_gauche.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.label_pa_bras_gauche.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_bras_gauche.Location = New System.Drawing.Point(248, 199)
        Me.label_pa_bras_gauche.Name = "label_pa_bras_gauche"
        Me.label_pa_bras_gauche.Size = New System.Drawing.Size(45, 31)
        Me.label_pa_bras_gauche.TabIndex = 21
        Me.label_pa_bras_gauche.Text = "0"
        Me.label_pa_bras_gauche.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.armure_dh
        Me.PictureBox1.Location = New System.Drawing.Point(12, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(298, 300)
        Me.PictureBox1.TabIndex = 17
        Me.PictureBox1.TabStop = False
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.bouton_ajout_armure)
        Me.GroupBox34.Controls.Add(Me.DataGrid_armures)
        Me.GroupBox34.Location = New System.Drawing.Point(19, 253)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(1283, 160)
        Me.GroupBox34.TabIndex = 16
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "Armures"
        '
        'bouton_ajout_armure
        '
        Me.bouton_ajout_armure.AutoSize = True
        Me.bouton_ajout_armure.Enabled = False
        Me.bouton_ajout_armure.Location = New System.Drawing.Point(6, 125)
        Me.bouton_ajout_armure.Name = "bouton_ajout_armure"
        Me.bouton_ajout_armure.Size = New System.Drawing.Size(150, 23)
        Me.bouton_ajout_armure.TabIndex = 18
        Me.bouton_ajout_armure.Text = "Ajouter une armure"
        Me.bouton_ajout_armure.UseVisualStyleBackColor = True
        '
        'DataGrid_armures
        '
        Me.DataGrid_armures.AllowUserToAddRows = False
        Me.DataGrid_armures.AllowUserToDeleteRows = False
        Me.DataGrid_armures.AllowUserToResizeRows = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid_armures.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGrid_armures.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    End Sub

End Class
