Partial Class RT_perso
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RT_perso))
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label130.Location = New System.Drawing.Point(6, 209)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(117, 16)
        Me.Label130.TabIndex = 71
        Me.Label130.Text = "Epée Molle"
        '
        'CheckBox_découpeurs_larn
        '
        Me.CheckBox_découpeurs_larn.AutoCheck = False
        Me.CheckBox_découpeurs_larn.AutoSize = True
        Me.CheckBox_découpeurs_larn.Location = New System.Drawing.Point(129, 168)
        Me.CheckBox_découpeurs_larn.Name = "CheckBox_découpeurs_larn"
        Me.CheckBox_découpeurs_larn.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_découpeurs_larn.TabIndex = 70
        Me.CheckBox_découpeurs_larn.UseVisualStyleBackColor = True
        '
        'CheckBox_coutille_éclats_egarianne
        '
        Me.CheckBox_coutille_éclats_egarianne.AutoCheck = False
        Me.CheckBox_coutille_éclats_egarianne.AutoSize = True
        Me.CheckBox_coutille_éclats_egarianne.Location = New System.Drawing.Point(129, 148)
        Me.CheckBox_coutille_éclats_egarianne.Name = "CheckBox_coutille_éclats_egarianne"
        Me.CheckBox_coutille_éclats_egarianne.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_coutille_éclats_egarianne.TabIndex = 69
        Me.CheckBox_coutille_éclats_egarianne.UseVisualStyleBackColor = True
        '
        'Label128
        '
        Me.Label128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label128.Location = New System.Drawing.Point(6, 147)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(117, 16)
        Me.Label128.TabIndex = 67
        Me.Label128.Text = "Coutille à Eclats Egarianne"
        '
        'Label129
        '
        Me.Label129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label129.Location = New System.Drawing.Point(6, 167)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(117, 17)
        Me.Label129.TabIndex = 68
        Me.Label129.Text = "Découpeurs Larn"
        '
        'CheckBox_carabine_impulsions
        '
        Me.CheckBox_carabine_impulsions.AutoCheck = False
        Me.CheckBox_carabine_impulsions.AutoSize = True
        Me.CheckBox_carabine_impulsions.Location = New System.Drawing.Point(129, 130)
        Me.CheckBox_carabine_impulsions.Name = "CheckBox_carabine_impulsions"
        Me.CheckBox_carabine_impulsions.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_carabine_impulsions.TabIndex = 66
        Me.CheckBox_carabine_impulsions.UseVisualStyleBackColor = True
        '
        'Label127
        '
        Me.Label127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label127.Location = New System.Drawing.Point(6, 129)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(117, 16)
        Me.Label127.TabIndex = 65
        Me.Label127.Text = "Carabine à Impulsions"
        '
        'CheckBox_canon_éclair
        '
        Me.CheckBox_canon_éclair.AutoCheck = False
        Me.CheckBox_canon_éclair.AutoSize = True
        Me.CheckBox_canon_éclair.Location = New System.Drawing.Point(129, 109)
        Me.CheckBox_canon_éclair.Name = "CheckBox_canon_éclair"
        Me.CheckBox_canon_éclair.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_canon_éclair.TabIndex = 64
        Me.CheckBox_canon_éclair.UseVisualStyleBackColor = True
        '
        'Label126
        '
        Me.Label126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label126.Location = New System.Drawing.Point(6, 108)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(117, 16)
        Me.Label126.TabIndex = 63
        Me.Label126.Text = "Canon Eclair"
        '
        'CheckBox_canon_dispersant_meritech
        '
        Me.CheckBox_canon_dispersant_meritech.AutoCheck = False
        Me.CheckBox_canon_dispersant_meritech.AutoSize = True
        Me.CheckBox_canon_dispersant_meritech.Location = New System.Drawing.Point(129, 91)
        Me.CheckBox_canon_dispersant_meritech.Name = "CheckBox_canon_dispersant_meritech"
        Me.CheckBox_canon_dispersant_meritech.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_canon_dispersant_meritech.TabIndex = 62
        Me.CheckBox_canon_dispersant_meritech.UseVisualStyleBackColor = True
        '
        'Label125
        '
        Me.Label125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.Label125.Location = New System.Drawing.Point(6, 90)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(117, 16)
        Me.Label125.TabIndex = 61
        Me.Label125.Text = "Canon Dispersant Meritech"
        '
        'CheckBox_blaster_pointes
        '
        Me.CheckBox_blaster_pointes.AutoCheck = False
        Me.CheckBox_blaster_pointes.AutoSize = True
        Me.CheckBox_blaster_pointes.Location = New System.Drawing.Point(129, 74)
        Me.CheckBox_blaster_pointes.Name = "CheckBox_blaster_pointes"
        Me.CheckBox_blaster_pointes.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_blaster_pointes.TabIndex = 60
        Me.CheckBox_blaster_pointes.UseVisualStyleBackColor = True
        '
        'Label124
        '
        Me.Label124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label124.Location = New System.Drawing.Point(6, 73)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(117, 16)
        Me.Label124.TabIndex = 59
        Me.Label124.Text = "Blaster à Pointes"
        '
        'CheckBox_blaster_flechettes_xenos
        '
        Me.CheckBox_blaster_flechettes_xenos.AutoCheck = False
        Me.CheckBox_blaster_flechettes_xenos.AutoSize = True
        Me.CheckBox_blaster_flechettes_xenos.Location = New System.Drawing.Point(129, 54)
        Me.CheckBox_blaster_flechettes_xenos.Name = "CheckBox_blaster_flechettes_xenos"
        Me.CheckBox_blaster_flechettes_xenos.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_blaster_flechettes_xenos.TabIndex = 58
        Me.CheckBox_blaster_flechettes_xenos.UseVisualStyleBackColor = True
        '
        'Label123
        '
        Me.Label123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label123.Location = New System.Drawing.Point(6, 53)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(117, 16)
        Me.Label123.TabIndex = 57
        Me.Label123.Text = "Blaster à Fléchettes Xenos"
        '
        'CheckBox_baton_négociation
        '
        Me.CheckBox_baton_négociation.AutoCheck = False
        Me.CheckBox_baton_négociation.AutoSize = True
        Me.CheckBox_baton_négociation.Location = New System.Drawing.Point(129, 36)
        Me.CheckBox_baton_négociation.Name = "CheckBox_baton_négociation"
        Me.CheckBox_baton_négociation.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_baton_négociation.TabIndex = 56
        Me.CheckBox_baton_négociation.UseVisualStyleBackColor = True
        '
        'Label122
        '
        Me.Label122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label122.Location = New System.Drawing.Point(6, 35)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(117, 16)
        Me.Label122.TabIndex = 55
        Me.Label122.Text = "Bâton de Négociation"
        '
        'CheckBox_accelerateur_entropique
        '
        Me.CheckBox_accelerateur_entropique.AutoCheck = False
        Me.CheckBox_accelerateur_entropique.AutoSize = True
        Me.CheckBox_accelerateur_entropique.Location = New System.Drawing.Point(129, 17)
        Me.CheckBox_accelerateur_entropique.Name = "CheckBox_accelerateur_entropique"
        Me.CheckBox_accelerateur_entropique.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_accelerateur_entropique.TabIndex = 54
        Me.CheckBox_accelerateur_entropique.UseVisualStyleBackColor = True
        '
        'Label121
        '
        Me.Label121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label121.Location = New System.Drawing.Point(6, 16)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(117, 16)
        Me.Label121.TabIndex = 53
        Me.Label121.Text = "Accélérateur Entropique"
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Location = New System.Drawing.Point(6, 408)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(117, 16)
        Me.Label29.TabIndex = 27
        Me.Label29.Text = "Fuseur Digital"
        '
        'CheckBox_epee_spectrale
        '
        Me.CheckBox_epee_spectrale.AutoCheck = False
        Me.CheckBox_epee_spectrale.AutoSize = True
        Me.CheckBox_epee_spectrale.Location = New System.Drawing.Point(129, 230)
        Me.CheckBox_epee_spectrale.Name = "CheckBox_epee_spectrale"
        Me.CheckBox_epee_spectrale.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_epee_spectrale.TabIndex = 52
        Me.CheckBox_epee_spectrale.UseVisualStyleBackColor = True
        '
        'CheckBox_fuseur_digital
        '
        Me.CheckBox_fuseur_digital.AutoCheck = False
        Me.CheckBox_fuseur_digital.AutoSize = True
        Me.CheckBox_fuseur_digital.Location = New System.Drawing.Point(129, 409)
        Me.CheckBox_fuseur_digital.Name = "CheckBox_fuseur_digital"
        Me.CheckBox_fuseur_digital.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fuseur_digital.TabIndex = 22
        Me.CheckBox_fuseur_digital.UseVisualStyleBackColor = True
        '
        'CheckBox_fusil_rayon_crux
        '
        Me.CheckBox_fusil_rayon_crux.AutoCheck = False
        Me.CheckBox_fusil_rayon_crux.AutoSize = True
        Me.CheckBox_fusil_rayon_crux.Location = New System.Drawing.Point(129, 292)
        Me.CheckBox_fusil_rayon_crux.Name = "CheckBox_fusil_rayon_crux"
        Me.CheckBox_fusil_rayon_crux.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fusil_rayon_crux.TabIndex = 44
        Me.CheckBox_fusil_rayon_crux.UseVisualStyleBackColor = True
        '
        'CheckBox_fusil_graviton
        '
        Me.CheckBox_fusil_graviton.AutoCheck = False
        Me.CheckBox_fusil_graviton.AutoSize = True
        Me.CheckBox_fusil_graviton.Location = New System.Drawing.Point(129, 351)
        Me.CheckBox_fusil_graviton.Name = "CheckBox_fusil_graviton"
        Me.CheckBox_fusil_graviton.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fusil_graviton.TabIndex = 45
        Me.CheckBox_fusil_graviton.UseVisualStyleBackColor = True
        '
        'CheckBox_epee_fractale
        '
        Me.CheckBox_epee_fractale.AutoCheck = False
        Me.CheckBox_epee_fractale.AutoSize = True
        Me.CheckBox_epee_fractale.Location = New System.Drawing.Point(129, 189)
        Me.CheckBox_epee_fractale.Name = "CheckBox_epee_fractale"
        Me.CheckBox_epee_fractale.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_epee_fractale.TabIndex = 51
        Me.CheckBox_epee_fractale.UseVisualStyleBackColor = True
        '
        'Label88
        '
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label88.Location = New System.Drawing.Point(6, 188)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(117, 16)
        Me.Label88.TabIndex = 41
        Me.Label88.Text = "Epée Fractale"
        '
        'Label97
        '
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.Location = New System.Drawing.Point(6, 229)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(117, 17)
        Me.Label97.TabIndex = 42
        Me.Label97.Text = "Epée Spectrale"
        '
        'CheckBox_fusil_aiguilles
        '
        Me.CheckBox_fusil_aiguilles.AutoCheck = False
        Me.CheckBox_fusil_aiguilles.AutoSize = True
        Me.CheckBox_fusil_aiguilles.Location = New System.Drawing.Point(129, 251)
        Me.CheckBox_fusil_aiguilles.Name = "CheckBox_fusil_aiguilles"
        Me.CheckBox_fusil_aiguilles.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fusil_aiguilles.TabIndex = 32
        Me.CheckBox_fusil_aiguilles.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(6, 250)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(117, 17)
        Me.Label35.TabIndex = 33
        Me.Label35.Text = "Fusil à Aiguilles"
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Location = New System.Drawing.Point(6, 291)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(117, 16)
        Me.Label36.TabIndex = 34
        Me.Label36.Text = "Fusil à Rayon Crux"
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Location = New System.Drawing.Point(6, 350)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(117, 16)
        Me.Label38.TabIndex = 35
        Me.Label38.Text = "Fusil Graviton"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.CheckBox_lf_universels)
        Me.GroupBox18.Controls.Add(Me.Label96)
        Me.GroupBox18.Location = New System.Drawing.Point(14, 492)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(118, 42)
        Me.GroupBox18.TabIndex = 8
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Lance-Flammes"
        '
        'CheckBox_lf_universels
        '
        Me.CheckBox_lf_universels.AutoCheck = False
        Me.CheckBox_lf_universels.AutoSize = True
        Me.CheckBox_lf_universels.Location = New System.Drawing.Point(95, 17)
        Me.CheckBox_lf_universels.Name = "CheckBox_lf_universels"
        Me.CheckBox_lf_universels.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lf_universels.TabIndex = 33
        Me.CheckBox_lf_universels.UseVisualStyleBackColor = True
        '
        'Label96
        '
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Location = New System.Drawing.Point(6, 16)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(83, 15)
        Me.Label96.TabIndex = 20
        Me.Label96.Text = "Universelles"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label95)
        Me.GroupBox11.Controls.Add(Me.Label94)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_primitives)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_lanceurs)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_plasma)
        Me.GroupBox11.Controls.Add(Me.Label93)
        Me.GroupBox11.Controls.Add(Me.Label92)
        Me.GroupBox11.Controls.Add(Me.Label91)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_ms)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_laser)
        Me.GroupBox11.Controls.Add(Me.Label78)
        Me.GroupBox11.Controls.Add(Me.Label90)
        Me.GroupBox11.Controls.Add(Me.Label89)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_bolts)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_fusion)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_lf)
        Me.GroupBox11.Location = New System.Drawing.Point(11, 324)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(118, 162)
        Me.GroupBox11.TabIndex = 7
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Lourdes"
        '
        'Label95
        '
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label95.Location = New System.Drawing.Point(6, 135)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(83, 15)
        Me.Label95.TabIndex = 33
        Me.Label95.Text = "Primitives"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label94.Location = New System.Drawing.Point(6, 118)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(83, 15)
        Me.Label94.TabIndex = 33
        Me.Label94.Text = "Plasma"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_lourdes_primitives
        '
        Me.CheckBox_lourdes_primitives.AutoCheck = False
        Me.CheckBox_lourdes_primitives.AutoSize = True
        Me.CheckBox_lourdes_primitives.Location = New System.Drawing.Point(95, 136)
        Me.CheckBox_lourdes_primitives.Name = "CheckBox_lourdes_primitives"
        Me.CheckBox_lourdes_primitives.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_primitives.TabIndex = 30
        Me.CheckBox_lourdes_primitives.UseVisualStyleBackColor = True
        '
        'CheckBox_lourdes_lanceurs
        '
        Me.CheckBox_lourdes_lanceurs.AutoCheck = False
        Me.CheckBox_lourdes_lanceurs.AutoSize = True
        Me.CheckBox_lourdes_lanceurs.Location = New System.Drawing.Point(95, 68)
        Me.CheckBox_lourdes_lanceurs.Name = "CheckBox_lourdes_lanceurs"
        Me.CheckBox_lourdes_lanceurs.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_lanceurs.TabIndex = 34
        Me.CheckBox_lourdes_lanceurs.UseVisualStyleBackColor = True
        '
        'CheckBox_lourdes_plasma
        '
        Me.CheckBox_lourdes_plasma.AutoCheck = False
        Me.CheckBox_lourdes_plasma.AutoSize = True
        Me.CheckBox_lourdes_plasma.Location = New System.Drawing.Point(95, 119)
        Me.CheckBox_lourdes_plasma.Name = "CheckBox_lourdes_plasma"
        Me.CheckBox_lourdes_plasma.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_plasma.TabIndex = 29
        Me.CheckBox_lourdes_plasma.UseVisualStyleBackColor = True
        '
        'Label93
        '
        Me.Label93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label93.Location = New System.Drawing.Point(6, 101)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(83, 15)
        Me.Label93.TabIndex = 35
        Me.Label93.Text = "Mun. Solides"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label92
        '
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label92.Location = New System.Drawing.Point(6, 84)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(83, 15)
        Me.Label92.TabIndex = 35
        Me.Label92.Text = "Laser"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label91
        '
        Me.Label91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label91.Location = New System.Drawing.Point(6, 67)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(83, 15)
        Me.Label91.TabIndex = 35
        Me.Label91.Text = "Lanceurs"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_lourdes_ms
        '
        Me.CheckBox_lourdes_ms.AutoCheck = False
        Me.CheckBox_lourdes_ms.AutoSize = True
        Me.CheckBox_lourdes_ms.Location = New System.Drawing.Point(95, 102)
        Me.CheckBox_lourdes_ms.Name = "CheckBox_lourdes_ms"
        Me.CheckBox_lourdes_ms.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_ms.TabIndex = 24
        Me.CheckBox_lourdes_ms.UseVisualStyleBackColor = True
        '
        'CheckBox_lourdes_laser
        '
        Me.CheckBox_lourdes_laser.AutoCheck = False
        Me.CheckBox_lourdes_laser.AutoSize = True
        Me.CheckBox_lourdes_laser.Location = New System.Drawing.Point(95, 85)
        Me.CheckBox_lourdes_laser.Name = "CheckBox_lourdes_laser"
        Me.CheckBox_lourdes_laser.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_laser.TabIndex = 25
        Me.CheckBox_lourdes_laser.UseVisualStyleBackColor = True
        '
        'Label78
        '
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label78.Location = New System.Drawing.Point(6, 50)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(83, 15)
        Me.Label78.TabIndex = 37
        Me.Label78.Text = "Lance-Flammes"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label90.Location = New System.Drawing.Point(6, 16)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(83, 15)
        Me.Label90.TabIndex = 35
        Me.Label90.Text = "Bolts"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label89
        '
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label89.Location = New System.Drawing.Point(6, 33)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(83, 15)
        Me.Label89.TabIndex = 36
        Me.Label89.Text = "Fusion"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_lourdes_bolts
        '
        Me.CheckBox_lourdes_bolts.AutoCheck = False
        Me.CheckBox_lourdes_bolts.AutoSize = True
        Me.CheckBox_lourdes_bolts.Location = New System.Drawing.Point(95, 19)
        Me.CheckBox_lourdes_bolts.Name = "CheckBox_lourdes_bolts"
        Me.CheckBox_lourdes_bolts.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_bolts.TabIndex = 26
        Me.CheckBox_lourdes_bolts.UseVisualStyleBackColor = True
        '
        'CheckBox_lourdes_fusion
        '
        Me.CheckBox_lourdes_fusion.AutoCheck = False
        Me.CheckBox_lourdes_fusion.AutoSize = True
        Me.CheckBox_lourdes_fusion.Location = New System.Drawing.Point(95, 34)
        Me.CheckBox_lourdes_fusion.Name = "CheckBox_lourdes_fusion"
        Me.CheckBox_lourdes_fusion.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_fusion.TabIndex = 27
        Me.CheckBox_lourdes_fusion.UseVisualStyleBackColor = True
        '
        'CheckBox_lourdes_lf
        '
        Me.CheckBox_lourdes_lf.AutoCheck = False
        Me.CheckBox_lourdes_lf.AutoSize = True
        Me.CheckBox_lourdes_lf.Location = New System.Drawing.Point(95, 51)
        Me.CheckBox_lourdes_lf.Name = "CheckBox_lourdes_lf"
        Me.CheckBox_lourdes_lf.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_lf.TabIndex = 28
        Me.CheckBox_lourdes_lf.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label22)
        Me.GroupBox10.Controls.Add(Me.CheckBox_poing_primitives)
        Me.GroupBox10.Controls.Add(Me.Label74)
        Me.GroupBox10.Controls.Add(Me.Label77)
        Me.GroupBox10.Controls.Add(Me.CheckBox_poing_universelles)
        Me.GroupBox10.Controls.Add(Me.CheckBox_poing_ms)
        Me.GroupBox10.Location = New System.Drawing.Point(11, 237)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(118, 81)
        Me.GroupBox10.TabIndex = 6
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Poing"
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(6, 33)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(83, 15)
        Me.Label22.TabIndex = 20
        Me.Label22.Text = "Primitives"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_poing_primitives
        '
        Me.CheckBox_poing_primitives.AutoCheck = False
        Me.CheckBox_poing_primitives.AutoSize = True
        Me.CheckBox_poing_primitives.Location = New System.Drawing.Point(95, 34)
        Me.CheckBox_poing_primitives.Name = "CheckBox_poing_primitives"
        Me.CheckBox_poing_primitives.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_poing_primitives.TabIndex = 21
        Me.CheckBox_poing_primitives.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Location = New System.Drawing.Point(6, 50)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(83, 15)
        Me.Label74.TabIndex = 17
        Me.Label74.Text = "Universelles"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.Location = New System.Drawing.Point(6, 16)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(83, 15)
        Me.Label77.TabIndex = 16
        Me.Label77.Text = "Mun. Solides"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_poing_universelles
        '
        Me.CheckBox_poing_universelles.AutoCheck = False
        Me.CheckBox_poing_universelles.AutoSize = True
        Me.CheckBox_poing_universelles.Location = New System.Drawing.Point(95, 51)
        Me.CheckBox_poing_universelles.Name = "CheckBox_poing_universelles"
        Me.CheckBox_poing_universelles.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_poing_universelles.TabIndex = 19
        Me.CheckBox_poing_universelles.UseVisualStyleBackColor = True
        '
        'CheckBox_poing_ms
        '
        Me.CheckBox_poing_ms.AutoCheck = False
        Me.CheckBox_poing_ms.AutoSize = True
        Me.CheckBox_poing_ms.Location = New System.Drawing.Point(95, 17)
        Me.CheckBox_poing_ms.Name = "CheckBox_poing_ms"
        Me.CheckBox_poing_ms.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_poing_ms.TabIndex = 16
        Me.CheckBox_poing_ms.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label73)
        Me.GroupBox7.Controls.Add(Me.CheckBox_jet_universelles)
        Me.GroupBox7.Location = New System.Drawing.Point(14, 540)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(118, 39)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Jet"
        '
        'Label73
        '
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.Location = New System.Drawing.Point(6, 15)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(83, 15)
        Me.Label73.TabIndex = 16
        Me.Label73.Text = "Universelles"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_jet_universelles
        '
        Me.CheckBox_jet_universelles.AutoCheck = False
        Me.CheckBox_jet_universelles.AutoSize = True
        Me.CheckBox_jet_universelles.Location = New System.Drawing.Point(95, 15)
        Me.CheckBox_jet_universelles.Name = "CheckBox_jet_universelles"
        Me.CheckBox_jet_universelles.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_jet_universelles.TabIndex = 17
        Me.CheckBox_jet_universelles.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label68)
        Me.GroupBox6.Controls.Add(Me.CheckBox_cac_universelles)
        Me.GroupBox6.Controls.Add(Me.Label37)
        Me.GroupBox6.Controls.Add(Me.CheckBox_cac_primitives)
        Me.GroupBox6.Location = New System.Drawing.Point(11, 169)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(118, 62)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Corps à Corps"
        '
        'Label68
        '
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Location = New System.Drawing.Point(6, 33)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(83, 15)
        Me.Label68.TabIndex = 14
        Me.Label68.Text = "Universelles"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_cac_universelles
        '
        Me.CheckBox_cac_universelles.AutoCheck = False
        Me.CheckBox_cac_universelles.AutoSize = True
        Me.CheckBox_cac_universelles.Location = New System.Drawing.Point(95, 33)
        Me.CheckBox_cac_universelles.Name = "CheckBox_cac_universelles"
        Me.CheckBox_cac_universelles.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_cac_universelles.TabIndex = 15
        Me.CheckBox_cac_universelles.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Location = New System.Drawing.Point(6, 16)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(83, 15)
        Me.Label37.TabIndex = 9
        Me.Label37.Text = "Primitives"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_cac_primitives
        '
        Me.CheckBox_cac_primitives.AutoCheck = False
        Me.CheckBox_cac_primitives.AutoSize = True
        Me.CheckBox_cac_primitives.Location = New System.Drawing.Point(95, 16)
        Me.CheckBox_cac_primitives.Name = "CheckBox_cac_primitives"
        Me.CheckBox_cac_primitives.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_cac_primitives.TabIndex = 15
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
        Me.GroupBox1.Location = New System.Drawing.Point(11, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(118, 144)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Base"
        '
        'CheckBox_base_lf
        '
        Me.CheckBox_base_lf.AutoCheck = False
        Me.CheckBox_base_lf.AutoSize = True
        Me.CheckBox_base_lf.Location = New System.Drawing.Point(95, 34)
        Me.CheckBox_base_lf.Name = "CheckBox_base_lf"
        Me.CheckBox_base_lf.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_lf.TabIndex = 40
        Me.CheckBox_base_lf.UseVisualStyleBackColor = True
        '
        'CheckBox_base_universelles
        '
        Me.CheckBox_base_universelles.AutoCheck = False
        Me.CheckBox_base_universelles.AutoSize = True
        Me.CheckBox_base_universelles.Location = New System.Drawing.Point(95, 119)
        Me.CheckBox_base_universelles.Name = "CheckBox_base_universelles"
        Me.CheckBox_base_universelles.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_universelles.TabIndex = 38
        Me.CheckBox_base_universelles.UseVisualStyleBackColor = True
        '
        'CheckBox_base_lanceurs
        '
        Me.CheckBox_base_lanceurs.AutoCheck = False
        Me.CheckBox_base_lanceurs.AutoSize = True
        Me.CheckBox_base_lanceurs.Location = New System.Drawing.Point(95, 51)
        Me.CheckBox_base_lanceurs.Name = "CheckBox_base_lanceurs"
        Me.CheckBox_base_lanceurs.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_lanceurs.TabIndex = 33
        Me.CheckBox_base_lanceurs.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(6, 33)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(83, 15)
        Me.Label27.TabIndex = 39
        Me.Label27.Text = "Lance-Flammes"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label67
        '
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.Location = New System.Drawing.Point(6, 118)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(83, 15)
        Me.Label67.TabIndex = 37
        Me.Label67.Text = "Universelles"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Location = New System.Drawing.Point(6, 101)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(83, 15)
        Me.Label65.TabIndex = 36
        Me.Label65.Text = "Primitives"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label49.Location = New System.Drawing.Point(6, 67)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(83, 15)
        Me.Label49.TabIndex = 35
        Me.Label49.Text = "Laser"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Location = New System.Drawing.Point(6, 50)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(83, 15)
        Me.Label48.TabIndex = 35
        Me.Label48.Text = "Lanceurs"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label66
        '
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label66.Location = New System.Drawing.Point(6, 84)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(83, 15)
        Me.Label66.TabIndex = 35
        Me.Label66.Text = "Mun. Solides"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label47.Location = New System.Drawing.Point(6, 16)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(83, 15)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "Bolts"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_base_ms
        '
        Me.CheckBox_base_ms.AutoCheck = False
        Me.CheckBox_base_ms.AutoSize = True
        Me.CheckBox_base_ms.Location = New System.Drawing.Point(95, 85)
        Me.CheckBox_base_ms.Name = "CheckBox_base_ms"
        Me.CheckBox_base_ms.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_ms.TabIndex = 17
        Me.CheckBox_base_ms.UseVisualStyleBackColor = True
        '
        'CheckBox_base_primitives
        '
        Me.CheckBox_base_primitives.AutoCheck = False
        Me.CheckBox_base_primitives.AutoSize = True
        Me.CheckBox_base_primitives.Location = New System.Drawing.Point(95, 102)
        Me.CheckBox_base_primitives.Name = "CheckBox_base_primitives"
        Me.CheckBox_base_primitives.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_primitives.TabIndex = 23
        Me.CheckBox_base_primitives.UseVisualStyleBackColor = True
        '
        'CheckBox_base_laser
        '
        Me.CheckBox_base_laser.AutoCheck = False
        Me.CheckBox_base_laser.AutoSize = True
        Me.CheckBox_base_laser.Location = New System.Drawing.Point(95, 68)
        Me.CheckBox_base_laser.Name = "CheckBox_base_laser"
        Me.CheckBox_base_laser.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_laser.TabIndex = 18
        Me.CheckBox_base_laser.UseVisualStyleBackColor = True
        '
        'CheckBox_base_bolts
        '
        Me.CheckBox_base_bolts.AutoCheck = False
        Me.CheckBox_base_bolts.AutoSize = True
        Me.CheckBox_base_bolts.Location = New System.Drawing.Point(95, 17)
        Me.CheckBox_base_bolts.Name = "CheckBox_base_bolts"
        Me.CheckBox_base_bolts.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_bolts.TabIndex = 19
        Me.CheckBox_base_bolts.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ListBox_talents)
        Me.GroupBox4.Location = New System.Drawing.Point(4, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(392, 351)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Talents"
        '
        'ListBox_talents
        '
        Me.ListBox_talents.FormattingEnabled = True
        Me.ListBox_talents.Location = New System.Drawing.Point(3, 16)
        Me.ListBox_talents.Name = "ListBox_talents"
        Me.ListBox_talents.Size = New System.Drawing.Size(386, 329)
        Me.ListBox_talents.Sorted = True
        Me.ListBox_talents.TabIndex = 0
        '
        'onglet_équipement
        '
        Me.onglet_équipement.Controls.Add(Me.GroupBox57)
        Me.onglet_équipement.Controls.Add(Me.GroupBox30)
        Me.onglet_équipement.Controls.Add(Me.GroupBox33)
        Me.onglet_équipement.Controls.Add(Me.GroupBox24)
        Me.onglet_équipement.Controls.Add(Me.GroupBox23)
        Me.onglet_équipement.Location = New System.Drawing.Point(4, 22)
        Me.onglet_équipement.Name = "onglet_équipement"
        Me.onglet_équipement.Size = New System.Drawing.Size(1377, 786)
        Me.onglet_équipement.TabIndex = 4
        Me.onglet_équipement.Text = "Equipement"
        Me.onglet_équipement.UseVisualStyleBackColor = True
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
        Me.GroupBox57.Location = New System.Drawing.Point(819, 420)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Size = New System.Drawing.Size(528, 330)
        Me.GroupBox57.TabIndex = 33
        Me.GroupBox57.TabStop = False
        Me.GroupBox57.Text = "Armure"
        '
        'Label_nom_armure_jambe_gauche
        '
        Me.Label_nom_armure_jambe_gauche.Location = New System.Drawing.Point(358, 215)
        Me.Label_nom_armure_jambe_gauche.Name = "Label_nom_armure_jambe_gauche"
        Me.Label_nom_armure_jambe_gauche.Size = New System.Drawing.Size(100, 23)
        Me.Label_nom_armure_jambe_gauche.TabIndex = 45
        Me.Label_nom_armure_jambe_gauche.Text = "nom_armure_jambe_gauche"
        Me.Label_nom_armure_jambe_gauche.Visible = False
        '
        'Label_nom_armure_jambe_droite
        '
        Me.Label_nom_armure_jambe_droite.Location = New System.Drawing.Point(358, 192)
        Me.Label_nom_armure_jambe_droite.Name = "Label_nom_armure_jambe_droite"
        Me.Label_nom_armure_jambe_droite.Size = New System.Drawing.Size(100, 23)
        Me.Label_nom_armure_jambe_droite.TabIndex = 44
        Me.Label_nom_armure_jambe_droite.Text = "nom_armure_jambe_droite"
        Me.Label_nom_armure_jambe_droite.Visible = False
        '
        'Label_nom_armure_corps
        '
        Me.Label_nom_armure_corps.Location = New System.Drawing.Point(358, 169)
        Me.Label_nom_armure_corps.Name = "Label_nom_armure_corps"
        Me.Label_nom_armure_corps.Size = New System.Drawing.Size(100, 23)
        Me.Label_nom_armure_corps.TabIndex = 43
        Me.Label_nom_armure_corps.Text = "nom_armure_corps"
        Me.Label_nom_armure_corps.Visible = False
        '
        'Label_nom_armure_bras_gauche
        '
        Me.Label_nom_armure_bras_gauche.Location = New System.Drawing.Point(358, 152)
        Me.Label_nom_armure_bras_gauche.Name = "Label_nom_armure_bras_gauche"
        Me.Label_nom_armure_bras_gauche.Size = New System.Drawing.Size(100, 23)
        Me.Label_nom_armure_bras_gauche.TabIndex = 42
        Me.Label_nom_armure_bras_gauche.Text = "nom_armure_bras_gauche"
        Me.Label_nom_armure_bras_gauche.Visible = False
        '
        'Label_nom_armure_bras_droit
        '
        Me.Label_nom_armure_bras_droit.Location = New System.Drawing.Point(358, 135)
        Me.Label_nom_armure_bras_droit.Name = "Label_nom_armure_bras_droit"
        Me.Label_nom_armure_bras_droit.Size = New System.Drawing.Size(100, 23)
        Me.Label_nom_armure_bras_droit.TabIndex = 41
        Me.Label_nom_armure_bras_droit.Text = "nom_armure_bras_droit"
        Me.Label_nom_armure_bras_droit.Visible = False
        '
        'Label_nom_armure_tete
        '
        Me.Label_nom_armure_tete.Location = New System.Drawing.Point(358, 118)
        Me.Label_nom_armure_tete.Name = "Label_nom_armure_tete"
        Me.Label_nom_armure_tete.Size = New System.Drawing.Size(100, 23)
        Me.Label_nom_armure_tete.TabIndex = 40
        Me.Label_nom_armure_tete.Text = "nom_armure_tête"
        Me.Label_nom_armure_tete.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(358, 19)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(162, 96)
        Me.TextBox1.TabIndex = 32
        Me.TextBox1.Text = "- Les armures de qualité médiocre imposent un malus de 10 aux tests d'agilité." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "* Les armures de bonne qualité offrent 1PA supplémentaire au " & _
            "premier coup reçu dans le round."
        '
        'label_pa_tête
        '
        Me.label_pa_tête.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.label_pa_tête.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_tête.Location = New System.Drawing.Point(138, 64)
        Me.label_pa_tête.Name = "label_pa_tête"
        Me.label_pa_tête.Size = New System.Drawing.Size(45, 26)
        Me.label_pa_tête.TabIndex = 24
        Me.label_pa_tête.Text = "0"
        Me.label_pa_tête.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_poids_armure
        '
        Me.Label_poids_armure.BackColor = System.Drawing.Color.White
        Me.Label_poids_armure.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.Label_poids_armure.Location = New System.Drawing.Point(269, 199)
        Me.Label_poids_armure.Name = "Label_poids_armure"
        Me.Label_poids_armure.Size = New System.Drawing.Size(71, 26)
        Me.Label_poids_armure.TabIndex = 30
        Me.Label_poids_armure.Text = "0 kg"
        Me.Label_poids_armure.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_pa_bras_droit
        '
        Me.label_pa_bras_droit.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.label_pa_bras_droit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_bras_droit.Location = New System.Drawing.Point(44, 134)
        Me.label_pa_bras_droit.Name = "label_pa_bras_droit"
        Me.label_pa_bras_droit.Size = New System.Drawing.Size(45, 27)
        Me.label_pa_bras_droit.TabIndex = 25
        Me.label_pa_bras_droit.Text = "0"
        Me.label_pa_bras_droit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_pa_jambe_gauche
        '
        Me.label_pa_jambe_gauche.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.label_pa_jambe_gauche.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_jambe_gauche.Location = New System.Drawing.Point(233, 278)
        Me.label_pa_jambe_gauche.Name = "label_pa_jambe_gauche"
        Me.label_pa_jambe_gauche.Size = New System.Drawing.Size(45, 26)
        Me.label_pa_jambe_gauche.TabIndex = 29
        Me.label_pa_jambe_gauche.Text = "0"
        Me.label_pa_jambe_gauche.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_pa_corps
        '
        Me.label_pa_corps.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.label_pa_corps.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_corps.Location = New System.Drawing.Point(138, 207)
        Me.label_pa_corps.Name = "label_pa_corps"
        Me.label_pa_corps.Size = New System.Drawing.Size(45, 26)
        Me.label_pa_corps.TabIndex = 26
        Me.label_pa_corps.Text = "0"
        Me.label_pa_corps.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_pa_jambe_droite
        '
        Me.label_pa_jambe_droite.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.label_pa_jambe_droite.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_jambe_droite.Location = New System.Drawing.Point(42, 275)
        Me.label_pa_jambe_droite.Name = "label_pa_jambe_droite"
        Me.label_pa_jambe_droite.Size = New System.Drawing.Size(45, 31)
        Me.label_pa_jambe_droite.TabIndex = 28
        Me.label_pa_jambe_droite.Text = "0"
        Me.label_pa_jambe_droite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_pa_bras_gauche
        '
        Me.label_pa_bras_gauche.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.label_pa_bras_gauche.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_bras_gauche.Location = New System.Drawing.Point(233, 133)
        Me.label_pa_bras_gauche.Name = "label_pa_bras_gauche"
        Me.label_pa_bras_gauche.Size = New System.Drawing.Size(45, 26)
        Me.label_pa_bras_gauche.TabIndex = 27
        Me.label_pa_bras_gauche.Text = "0"
        Me.label_pa_bras_gauche.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(6, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(346, 300)
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.bouton_ajout_armure)
        Me.GroupBox30.Controls.Add(Me.DataGrid_armures)
        Me.GroupBox30.Location = New System.Drawing.Point(12, 254)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(1335, 160)
        Me.GroupBox30.TabIndex = 17
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "Armures"
        '
        'bouton_ajout_armure
        '
        Me.bouton_ajout_armure.AutoSize = True
        Me.bouton_ajout_armure.Location = New System.Drawing.Point(24, 125)
        Me.bouton_ajout_armure.Name = "bouton_ajout_armure"
        Me.bouton_ajout_armure.Size = New System.Drawing.Size(150, 27)
        Me.bouton_ajout_armure.TabIndex = 17
        Me.bouton_ajout_armure.Text = "Ajouter une armure"
        Me.bouton_ajout_armure.UseVisualStyleBackColor = True
        '
        'DataGrid_armures
        '
        Me.DataGrid_armures.AllowUserToAddRows = False
        Me.DataGrid_armures.AllowUserToDeleteRows = False
        Me.DataGrid_armures.AllowUserToResizeRows = False
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid_armures.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.DataGrid_armures.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid_armures.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nom_armure, Me.type_armure, Me.pa_tête, Me.pa_bras, Me.pa_corps, Me.pa_jambes, Me.poids_armure, Me.dispo_armure, Me.qualité_armure, Me.supprimer_armure, Me.notes_armures})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid_armures.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGrid_armures.Location = New System.Drawing.Point(6, 19)
        Me.DataGrid_armures.Name = "DataGrid_armures"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid_armures.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.DataGrid_armures.RowHeadersVisible = False
        Me.DataGrid_armures.Size = New System.Drawing.Size(1271, 100)
        Me.DataGrid_armures.TabIndex = 16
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
        Me.type_armure.Name = "type_armure"
        Me.type_armure.ReadOnly = True
        Me.type_armure.Width = 56
        '
        'pa_tête
        '
        Me.pa_tête.HeaderText = "PA Tête"
        Me.pa_tête.Name = "pa_tête"
        Me.pa_tête.ReadOnly = True
        '
        'pa_bras
        '
        Me.pa_bras.HeaderText = "PA Bras"
        Me.pa_bras.Name = "pa_bras"
        Me.pa_bras.ReadOnly = True
        '
        'pa_corps
        '
        Me.pa_corps.HeaderText = "PA Corps"
        Me.pa_corps.Name = "pa_corps"
        Me.pa_corps.ReadOnly = True
        '
        'pa_jambes
        '
        Me.pa_jambes.HeaderText = "PA Jambes"
        Me.pa_jambes.Name = "pa_jambes"
        Me.pa_jambes.ReadOnly = True
        '
        'poids_armure
        '
        Me.poids_armure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.poids_armure.HeaderText = "Poids"
        Me.poids_armure.Name = "poids_armure"
        Me.poids_armure.ReadOnly = True
        Me.poids_armure.Width = 58
        '
        'dispo_armure
        '
        Me.dispo_armure.HeaderText = "Disponibilité"
        Me.dispo_armure.Name = "dispo_armure"
        Me.dispo_armure.ReadOnly = True
        '
        'qualité_armure
        '
        Me.qualité_armure.HeaderText = "Qualité"
        Me.qualité_armure.Items.AddRange(New Object() {"médiocre", "moyenne", "bonne", "exceptionnelle"})
        Me.qualité_armure.Name = "qualité_armure"
        '
        'supprimer_armure
        '
        Me.supprimer_armure.HeaderText = "Suppr. armure"
        Me.supprimer_armure.Name = "supprimer_armure"
        Me.supprimer_armure.ReadOnly = True
        Me.supprimer_armure.Text = "-"
        Me.supprimer_armure.ToolTipText = "Supprimer l'armure"
        Me.supprimer_armure.UseColumnTextForButtonValue = True
        Me.supprimer_armure.Width = 40
        '
        'notes_armures
        '
        Me.notes_armures.HeaderText = "Notes"
        Me.notes_armures.Name = "notes_armures"
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.bouton_ajout_arme_distance)
        Me.GroupBox33.Controls.Add(Me.bouton_ajout_arme_cac)
        Me.GroupBox33.Controls.Add(Me.DataGrid_armes)
        Me.GroupBox33.Location = New System.Drawing.Point(12, 15)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(1335, 233)
        Me.GroupBox33.TabIndex = 14
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "Armes"
        '
        'bouton_ajout_arme_distance
        '
        Me.bouton_ajout_arme_distance.AutoSize = True
        Me.bouton_ajout_arme_distance.Location = New System.Drawing.Point(209, 204)
        Me.bouton_ajout_arme_distance.Name = "bouton_ajout_arme_distance"
        Me.bouton_ajout_arme_distance.Size = New System.Drawing.Size(196, 27)
        Me.bouton_ajout_arme_distance.TabIndex = 17
        Me.bouton_ajout_arme_distance.Text = "Ajouter une arme à distance"
        Me.bouton_ajout_arme_distance.UseVisualStyleBackColor = True
        '
        'bouton_ajout_arme_cac
        '
        Me.bouton_ajout_arme_cac.AutoSize = True
        Me.bouton_ajout_arme_cac.Location = New System.Drawing.Point(24, 203)
        Me.bouton_ajout_arme_cac.Name = "bouton_ajout_arme_cac"
        Me.bouton_ajout_arme_cac.Size = New System.Drawing.Size(237, 27)
        Me.bouton_ajout_arme_cac.TabIndex = 16
        Me.bouton_ajout_arme_cac.Text = "Ajouter une arme de corps à corps"
        Me.bouton_ajout_arme_cac.UseVisualStyleBackColor = True
        '
        'DataGrid_armes
        '
        Me.DataGrid_armes.AllowUserToAddRows = False
        Me.DataGrid_armes.AllowUserToDeleteRows = False
        Me.DataGrid_armes.AllowUserToResizeRows = False
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid_armes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.DataGrid_armes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid_armes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nom, Me.modèle, Me.genre, Me.groupe, Me.type, Me.portée, Me.modes, Me.dégats, Me.type_dégats, Me.pénétration, Me.autonomie, Me.rechargement, Me.attributs, Me.accessoires, Me.poids, Me.qualité, Me.ajout_attribut_arme, Me.retirer_attribut_arme, Me.ajout_accessoire, Me.retirer_accessoire, Me.supprimer_arme, Me.modif_bf, Me.notes_armes, Me.naturelle})
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid_armes.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGrid_armes.Location = New System.Drawing.Point(6, 19)
        Me.DataGrid_armes.Name = "DataGrid_armes"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid_armes.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.DataGrid_armes.RowHeadersVisible = False
        Me.DataGrid_armes.Size = New System.Drawing.Size(1323, 178)
        Me.DataGrid_armes.TabIndex = 15
        '
        'nom
        '
        Me.nom.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.nom.HeaderText = "Nom"
        Me.nom.MinimumWidth = 100
        Me.nom.Name = "nom"
        Me.nom.ReadOnly = True
        '
        'modèle
        '
        Me.modèle.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.modèle.HeaderText = "Modèle"
        Me.modèle.Name = "modèle"
        Me.modèle.ReadOnly = True
        Me.modèle.Width = 67
        '
        'genre
        '
        Me.genre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.genre.HeaderText = "Genre"
        Me.genre.Name = "genre"
        Me.genre.ReadOnly = True
        Me.genre.Width = 61
        '
        'groupe
        '
        Me.groupe.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.groupe.HeaderText = "Groupe"
        Me.groupe.Name = "groupe"
        Me.groupe.ReadOnly = True
        Me.groupe.Width = 67
        '
        'type
        '
        Me.type.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.type.HeaderText = "Type"
        Me.type.Name = "type"
        Me.type.ReadOnly = True
        Me.type.Width = 56
        '
        'portée
        '
        Me.portée.HeaderText = "Portée"
        Me.portée.Name = "portée"
        Me.portée.ReadOnly = True
        Me.portée.Width = 55
        '
        'modes
        '
        Me.modes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.modes.HeaderText = "Modes"
        Me.modes.Name = "modes"
        Me.modes.ReadOnly = True
        Me.modes.Width = 64
        '
        'dégats
        '
        Me.dégats.HeaderText = "Dégats"
        Me.dégats.Name = "dégats"
        Me.dégats.ReadOnly = True
        Me.dégats.Width = 56
        '
        'type_dégats
        '
        Me.type_dégats.HeaderText = "Type"
        Me.type_dégats.Name = "type_dégats"
        Me.type_dégats.ReadOnly = True
        Me.type_dégats.Width = 35
        '
        'pénétration
        '
        Me.pénétration.HeaderText = "Pén."
        Me.pénétration.Name = "pénétration"
        Me.pénétration.ReadOnly = True
        Me.pénétration.Width = 35
        '
        'autonomie
        '
        Me.autonomie.HeaderText = "Auton."
        Me.autonomie.Name = "autonomie"
        Me.autonomie.ReadOnly = True
        Me.autonomie.Width = 40
        '
        'rechargement
        '
        Me.rechargement.HeaderText = "Rech."
        Me.rechargement.Name = "rechargement"
        Me.rechargement.ReadOnly = True
        Me.rechargement.Width = 40
        '
        'attributs
        '
        Me.attributs.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.attributs.HeaderText = "Attributs"
        Me.attributs.Name = "attributs"
        Me.attributs.ReadOnly = True
        Me.attributs.Width = 70
        '
        'accessoires
        '
        Me.accessoires.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.accessoires.HeaderText = "Accessoires"
        Me.accessoires.Name = "accessoires"
        Me.accessoires.ReadOnly = True
        Me.accessoires.Width = 89
        '
        'poids
        '
        Me.poids.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.poids.HeaderText = "Poids"
        Me.poids.Name = "poids"
        Me.poids.ReadOnly = True
        Me.poids.Width = 58
        '
        'qualité
        '
        Me.qualité.HeaderText = "Qualité"
        Me.qualité.Items.AddRange(New Object() {"médiocre", "moyenne", "bonne", "exceptionnelle"})
        Me.qualité.Name = "qualité"
        Me.qualité.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.qualité.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'ajout_attribut_arme
        '
        Me.ajout_attribut_arme.HeaderText = "Ajout. Attrib."
        Me.ajout_attribut_arme.Name = "ajout_attribut_arme"
        Me.ajout_attribut_arme.ReadOnly = True
        Me.ajout_attribut_arme.Text = "+"
        Me.ajout_attribut_arme.ToolTipText = "Ajouter un attribut"
        Me.ajout_attribut_arme.UseColumnTextForButtonValue = True
        Me.ajout_attribut_arme.Width = 35
        '
        'retirer_attribut_arme
        '
        Me.retirer_attribut_arme.HeaderText = "Ret. Attrib."
        Me.retirer_attribut_arme.Name = "retirer_attribut_arme"
        Me.retirer_attribut_arme.ReadOnly = True
        Me.retirer_attribut_arme.Text = "-"
        Me.retirer_attribut_arme.ToolTipText = "Supprimer un attribut"
        Me.retirer_attribut_arme.UseColumnTextForButtonValue = True
        Me.retirer_attribut_arme.Width = 35
        '
        'ajout_accessoire
        '
        Me.ajout_accessoire.HeaderText = "Ajout. Access."
        Me.ajout_accessoire.Name = "ajout_accessoire"
        Me.ajout_accessoire.ReadOnly = True
        Me.ajout_accessoire.Text = "+"
        Me.ajout_accessoire.ToolTipText = "Ajouter un accessoire"
        Me.ajout_accessoire.UseColumnTextForButtonValue = True
        Me.ajout_accessoire.Width = 35
        '
        'retirer_accessoire
        '
        Me.retirer_accessoire.HeaderText = "Ret. Access."
        Me.retirer_accessoire.Name = "retirer_accessoire"
        Me.retirer_accessoire.ReadOnly = True
        Me.retirer_accessoire.Text = "-"
    End Sub

End Class
