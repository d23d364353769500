Partial Class RT_perso_v3
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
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
        Me.GroupBox51.Location = New System.Drawing.Point(686, 463)
        Me.GroupBox51.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox51.Size = New System.Drawing.Size(230, 378)
        Me.GroupBox51.TabIndex = 10
        Me.GroupBox51.TabStop = False
        Me.GroupBox51.Text = "Armes Ork"
        '
        'CheckBox_fling_ork
        '
        Me.CheckBox_fling_ork.AutoCheck = False
        Me.CheckBox_fling_ork.AutoSize = True
        Me.CheckBox_fling_ork.Location = New System.Drawing.Point(194, 28)
        Me.CheckBox_fling_ork.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_fling_ork.Name = "CheckBox_fling_ork"
        Me.CheckBox_fling_ork.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_fling_ork.TabIndex = 33
        Me.CheckBox_fling_ork.Tag = "formation aux armes exotiques (fling' ork)"
        Me.CheckBox_fling_ork.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Location = New System.Drawing.Point(9, 26)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(174, 24)
        Me.Label34.TabIndex = 34
        Me.Label34.Text = "Fling' Ork"
        '
        'Label120
        '
        Me.Label120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label120.Location = New System.Drawing.Point(9, 237)
        Me.Label120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(174, 24)
        Me.Label120.TabIndex = 59
        Me.Label120.Text = "Epée Energétique Eldar"
        '
        'CheckBox_epee_energetique_eldar
        '
        Me.CheckBox_epee_energetique_eldar.AutoCheck = False
        Me.CheckBox_epee_energetique_eldar.AutoSize = True
        Me.CheckBox_epee_energetique_eldar.Location = New System.Drawing.Point(194, 238)
        Me.CheckBox_epee_energetique_eldar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_epee_energetique_eldar.Name = "CheckBox_epee_energetique_eldar"
        Me.CheckBox_epee_energetique_eldar.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_epee_energetique_eldar.TabIndex = 60
        Me.CheckBox_epee_energetique_eldar.Tag = "formation aux armes exotiques (épée énergétique eldar)"
        Me.CheckBox_epee_energetique_eldar.UseVisualStyleBackColor = True
        '
        'Label117
        '
        Me.Label117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label117.Location = New System.Drawing.Point(9, 209)
        Me.Label117.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(174, 24)
        Me.Label117.TabIndex = 57
        Me.Label117.Text = "Tisse-Mort Eldar"
        '
        'CheckBox_tisse_mort_eldar
        '
        Me.CheckBox_tisse_mort_eldar.AutoCheck = False
        Me.CheckBox_tisse_mort_eldar.AutoSize = True
        Me.CheckBox_tisse_mort_eldar.Location = New System.Drawing.Point(194, 211)
        Me.CheckBox_tisse_mort_eldar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_tisse_mort_eldar.Name = "CheckBox_tisse_mort_eldar"
        Me.CheckBox_tisse_mort_eldar.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_tisse_mort_eldar.TabIndex = 58
        Me.CheckBox_tisse_mort_eldar.Tag = "formation aux armes exotiques (tisse-mort eldar)"
        Me.CheckBox_tisse_mort_eldar.UseVisualStyleBackColor = True
        '
        'Label138
        '
        Me.Label138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.Label138.Location = New System.Drawing.Point(9, 720)
        Me.Label138.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(174, 25)
        Me.Label138.TabIndex = 88
        Me.Label138.Text = "Lame Energétique d'Avant-Bras"
        '
        'CheckBox_lame_energetique_avant_bras
        '
        Me.CheckBox_lame_energetique_avant_bras.AutoCheck = False
        Me.CheckBox_lame_energetique_avant_bras.AutoSize = True
        Me.CheckBox_lame_energetique_avant_bras.Location = New System.Drawing.Point(194, 722)
        Me.CheckBox_lame_energetique_avant_bras.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_lame_energetique_avant_bras.Name = "CheckBox_lame_energetique_avant_bras"
        Me.CheckBox_lame_energetique_avant_bras.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_lame_energetique_avant_bras.TabIndex = 87
        Me.CheckBox_lame_energetique_avant_bras.Tag = "formation aux armes exotiques (lame énergétique d'avant-bras)"
        Me.CheckBox_lame_energetique_avant_bras.UseVisualStyleBackColor = True
        '
        'Label114
        '
        Me.Label114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label114.Location = New System.Drawing.Point(9, 148)
        Me.Label114.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(174, 24)
        Me.Label114.TabIndex = 52
        Me.Label114.Text = "Rayonneur Eldar"
        '
        'Label115
        '
        Me.Label115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label115.Location = New System.Drawing.Point(9, 118)
        Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(174, 24)
        Me.Label115.TabIndex = 54
        Me.Label115.Text = "Fusil Solaire Eldar"
        '
        'CheckBox_rayonneur_eldar
        '
        Me.CheckBox_rayonneur_eldar.AutoCheck = False
        Me.CheckBox_rayonneur_eldar.AutoSize = True
        Me.CheckBox_rayonneur_eldar.Location = New System.Drawing.Point(194, 149)
        Me.CheckBox_rayonneur_eldar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_rayonneur_eldar.Name = "CheckBox_rayonneur_eldar"
        Me.CheckBox_rayonneur_eldar.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_rayonneur_eldar.TabIndex = 51
        Me.CheckBox_rayonneur_eldar.Tag = "formation aux armes exotiques (rayonneur eldar)"
        Me.CheckBox_rayonneur_eldar.UseVisualStyleBackColor = True
        '
        'CheckBox_fusil_solaire_eldar
        '
        Me.CheckBox_fusil_solaire_eldar.AutoCheck = False
        Me.CheckBox_fusil_solaire_eldar.AutoSize = True
        Me.CheckBox_fusil_solaire_eldar.Location = New System.Drawing.Point(194, 120)
        Me.CheckBox_fusil_solaire_eldar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_fusil_solaire_eldar.Name = "CheckBox_fusil_solaire_eldar"
        Me.CheckBox_fusil_solaire_eldar.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_fusil_solaire_eldar.TabIndex = 56
        Me.CheckBox_fusil_solaire_eldar.Tag = "formation aux armes exotiques (fusil solaire eldar)"
        Me.CheckBox_fusil_solaire_eldar.UseVisualStyleBackColor = True
        '
        'Label116
        '
        Me.Label116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label116.Location = New System.Drawing.Point(9, 177)
        Me.Label116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(174, 24)
        Me.Label116.TabIndex = 53
        Me.Label116.Text = "Rayonneur Laser Eldar"
        '
        'CheckBox_rayonneur_laser_eldar
        '
        Me.CheckBox_rayonneur_laser_eldar.AutoCheck = False
        Me.CheckBox_rayonneur_laser_eldar.AutoSize = True
        Me.CheckBox_rayonneur_laser_eldar.Location = New System.Drawing.Point(194, 178)
        Me.CheckBox_rayonneur_laser_eldar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_rayonneur_laser_eldar.Name = "CheckBox_rayonneur_laser_eldar"
        Me.CheckBox_rayonneur_laser_eldar.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_rayonneur_laser_eldar.TabIndex = 55
        Me.CheckBox_rayonneur_laser_eldar.Tag = "formation aux armes exotiques (rayonneur laser eldar)"
        Me.CheckBox_rayonneur_laser_eldar.UseVisualStyleBackColor = True
        '
        'Label137
        '
        Me.Label137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label137.Location = New System.Drawing.Point(9, 689)
        Me.Label137.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(174, 25)
        Me.Label137.TabIndex = 86
        Me.Label137.Text = "Lacérateur Galthite"
        '
        'CheckBox_lacérateur_galthite
        '
        Me.CheckBox_lacérateur_galthite.AutoCheck = False
        Me.CheckBox_lacérateur_galthite.AutoSize = True
        Me.CheckBox_lacérateur_galthite.Location = New System.Drawing.Point(194, 691)
        Me.CheckBox_lacérateur_galthite.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_lacérateur_galthite.Name = "CheckBox_lacérateur_galthite"
        Me.CheckBox_lacérateur_galthite.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_lacérateur_galthite.TabIndex = 85
        Me.CheckBox_lacérateur_galthite.Tag = "formation aux armes exotiques (lacérateur galthite)"
        Me.CheckBox_lacérateur_galthite.UseVisualStyleBackColor = True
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
        Me.GroupBox19.Location = New System.Drawing.Point(207, 29)
        Me.GroupBox19.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox19.Size = New System.Drawing.Size(231, 765)
        Me.GroupBox19.TabIndex = 9
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Exotiques"
        '
        'Label136
        '
        Me.Label136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label136.Location = New System.Drawing.Point(9, 657)
        Me.Label136.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(174, 25)
        Me.Label136.TabIndex = 84
        Me.Label136.Text = "Gantelet d'Assaut"
        '
        'CheckBox_gantelet_assaut
        '
        Me.CheckBox_gantelet_assaut.AutoCheck = False
        Me.CheckBox_gantelet_assaut.AutoSize = True
        Me.CheckBox_gantelet_assaut.Location = New System.Drawing.Point(194, 658)
        Me.CheckBox_gantelet_assaut.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_gantelet_assaut.Name = "CheckBox_gantelet_assaut"
        Me.CheckBox_gantelet_assaut.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_gantelet_assaut.TabIndex = 83
        Me.CheckBox_gantelet_assaut.Tag = "formation aux armes exotiques (gantelet d'assaut)"
        Me.CheckBox_gantelet_assaut.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Location = New System.Drawing.Point(9, 57)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(174, 24)
        Me.Label33.TabIndex = 31
        Me.Label33.Text = "Catapulte à Shuriken"
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Location = New System.Drawing.Point(9, 28)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(174, 24)
        Me.Label43.TabIndex = 40
        Me.Label43.Text = "Baiser d'Arlequin"
        '
        'CheckBox_catapulte_shuriken
        '
        Me.CheckBox_catapulte_shuriken.AutoCheck = False
        Me.CheckBox_catapulte_shuriken.AutoSize = True
        Me.CheckBox_catapulte_shuriken.Location = New System.Drawing.Point(194, 58)
        Me.CheckBox_catapulte_shuriken.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_catapulte_shuriken.Name = "CheckBox_catapulte_shuriken"
        Me.CheckBox_catapulte_shuriken.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_catapulte_shuriken.TabIndex = 30
        Me.CheckBox_catapulte_shuriken.Tag = "formation aux armes exotiques (catapulte à shuriken)"
        Me.CheckBox_catapulte_shuriken.UseVisualStyleBackColor = True
        '
        'CheckBox_baiser_arlequin
        '
        Me.CheckBox_baiser_arlequin.AutoCheck = False
        Me.CheckBox_baiser_arlequin.AutoSize = True
        Me.CheckBox_baiser_arlequin.Location = New System.Drawing.Point(194, 29)
        Me.CheckBox_baiser_arlequin.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_baiser_arlequin.Name = "CheckBox_baiser_arlequin"
        Me.CheckBox_baiser_arlequin.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_baiser_arlequin.TabIndex = 50
        Me.CheckBox_baiser_arlequin.Tag = "formation aux armes exotiques (baiser d'arlequin)"
        Me.CheckBox_baiser_arlequin.UseVisualStyleBackColor = True
        '
        'CheckBox_pistolet_shuriken
        '
        Me.CheckBox_pistolet_shuriken.AutoCheck = False
        Me.CheckBox_pistolet_shuriken.AutoSize = True
        Me.CheckBox_pistolet_shuriken.Location = New System.Drawing.Point(194, 88)
        Me.CheckBox_pistolet_shuriken.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_pistolet_shuriken.Name = "CheckBox_pistolet_shuriken"
        Me.CheckBox_pistolet_shuriken.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_pistolet_shuriken.TabIndex = 49
        Me.CheckBox_pistolet_shuriken.Tag = "formation aux armes exotiques (pistolet à shuriken)"
        Me.CheckBox_pistolet_shuriken.UseVisualStyleBackColor = True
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
        Me.GroupBox52.Location = New System.Drawing.Point(686, 37)
        Me.GroupBox52.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox52.Size = New System.Drawing.Size(230, 285)
        Me.GroupBox52.TabIndex = 11
        Me.GroupBox52.TabStop = False
        Me.GroupBox52.Text = "Armes Eldar"
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Location = New System.Drawing.Point(9, 86)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(174, 24)
        Me.Label42.TabIndex = 39
        Me.Label42.Text = "Pistolet à Shuriken"
        '
        'onglet_techniques
        '
        Me.onglet_techniques.Controls.Add(Me.GroupBox_pouvoirs_navigator)
        Me.onglet_techniques.Controls.Add(Me.GroupBox_techniques_astropathe)
        Me.onglet_techniques.Controls.Add(Me.GroupBox27)
        Me.onglet_techniques.Location = New System.Drawing.Point(4, 29)
        Me.onglet_techniques.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.onglet_techniques.Name = "onglet_techniques"
        Me.onglet_techniques.Size = New System.Drawing.Size(2070, 1216)
        Me.onglet_techniques.TabIndex = 7
        Me.onglet_techniques.Text = "Techniques Psychiques"
        Me.onglet_techniques.UseVisualStyleBackColor = True
        '
        'GroupBox_pouvoirs_navigator
        '
        Me.GroupBox_pouvoirs_navigator.Controls.Add(Me.Label163)
        Me.GroupBox_pouvoirs_navigator.Controls.Add(Me.Label106)
        Me.GroupBox_pouvoirs_navigator.Controls.Add(Me.Label99)
        Me.GroupBox_pouvoirs_navigator.Controls.Add(Me.Label100)
        Me.GroupBox_pouvoirs_navigator.Controls.Add(Me.Label101)
        Me.GroupBox_pouvoirs_navigator.Controls.Add(Me.Label102)
        Me.GroupBox_pouvoirs_navigator.Location = New System.Drawing.Point(516, 111)
        Me.GroupBox_pouvoirs_navigator.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox_pouvoirs_navigator.Name = "GroupBox_pouvoirs_navigator"
        Me.GroupBox_pouvoirs_navigator.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox_pouvoirs_navigator.Size = New System.Drawing.Size(729, 751)
        Me.GroupBox_pouvoirs_navigator.TabIndex = 3
        Me.GroupBox_pouvoirs_navigator.TabStop = False
        Me.GroupBox_pouvoirs_navigator.Text = "Pouvoirs de Navigator"
        Me.GroupBox_pouvoirs_navigator.Visible = False
        '
        'Label163
        '
        Me.Label163.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label163.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.Location = New System.Drawing.Point(548, 29)
        Me.Label163.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(95, 34)
        Me.Label163.TabIndex = 11
        Me.Label163.Text = "Parangon"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label106
        '
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(646, 29)
        Me.Label106.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(70, 34)
        Me.Label106.TabIndex = 10
        Me.Label106.Text = "Bonus"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label99
        '
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(6, 29)
        Me.Label99.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(302, 34)
        Me.Label99.TabIndex = 6
        Me.Label99.Text = "Pouvoir"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label100
        '
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(312, 29)
        Me.Label100.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(77, 34)
        Me.Label100.TabIndex = 9
        Me.Label100.Text = "Novice"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label101
        '
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(393, 29)
        Me.Label101.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(77, 34)
        Me.Label101.TabIndex = 7
        Me.Label101.Text = "Adepte"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label102
        '
        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(474, 29)
        Me.Label102.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(70, 34)
        Me.Label102.TabIndex = 8
        Me.Label102.Text = "Maître"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox_techniques_astropathe
        '
        Me.GroupBox_techniques_astropathe.Controls.Add(Me.TreeView_techniques)
        Me.GroupBox_techniques_astropathe.Location = New System.Drawing.Point(21, 111)
        Me.GroupBox_techniques_astropathe.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox_techniques_astropathe.Name = "GroupBox_techniques_astropathe"
        Me.GroupBox_techniques_astropathe.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox_techniques_astropathe.Size = New System.Drawing.Size(486, 751)
        Me.GroupBox_techniques_astropathe.TabIndex = 2
        Me.GroupBox_techniques_astropathe.TabStop = False
        Me.GroupBox_techniques_astropathe.Text = "Techniques d'Astropathe"
        Me.GroupBox_techniques_astropathe.Visible = False
        '
        'TreeView_techniques
        '
        Me.TreeView_techniques.Location = New System.Drawing.Point(9, 29)
        Me.TreeView_techniques.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TreeView_techniques.Name = "TreeView_techniques"
        Me.TreeView_techniques.Size = New System.Drawing.Size(462, 707)
        Me.TreeView_techniques.TabIndex = 1
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Label_niveau_psy)
        Me.GroupBox27.Controls.Add(Me.Label87)
        Me.GroupBox27.Location = New System.Drawing.Point(552, 28)
        Me.GroupBox27.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox27.Size = New System.Drawing.Size(183, 71)
        Me.GroupBox27.TabIndex = 0
        Me.GroupBox27.TabStop = False
        '
        'Label_niveau_psy
        '
        Me.Label_niveau_psy.AutoSize = True
        Me.Label_niveau_psy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_niveau_psy.Location = New System.Drawing.Point(136, 25)
        Me.Label_niveau_psy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_niveau_psy.Name = "Label_niveau_psy"
        Me.Label_niveau_psy.Size = New System.Drawing.Size(19, 20)
        Me.Label_niveau_psy.TabIndex = 1
        Me.Label_niveau_psy.Text = "0"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(9, 25)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(115, 20)
        Me.Label87.TabIndex = 0
        Me.Label87.Text = "Niveau Psy :"
        '
        'onglet_mutation_folie
        '
        Me.onglet_mutation_folie.Controls.Add(Me.Groupbox_mutations_navigators)
        Me.onglet_mutation_folie.Controls.Add(Me.GroupBox_folie)
        Me.onglet_mutation_folie.Controls.Add(Me.GroupBox17)
        Me.onglet_mutation_folie.Location = New System.Drawing.Point(4, 29)
        Me.onglet_mutation_folie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.onglet_mutation_folie.Name = "onglet_mutation_folie"
        Me.onglet_mutation_folie.Size = New System.Drawing.Size(2070, 1216)
        Me.onglet_mutation_folie.TabIndex = 5
        Me.onglet_mutation_folie.Text = "Mutations & Folie"
        Me.onglet_mutation_folie.UseVisualStyleBackColor = True
        '
        'Groupbox_mutations_navigators
        '
        Me.Groupbox_mutations_navigators.Controls.Add(Me.GroupBox50)
        Me.Groupbox_mutations_navigators.Controls.Add(Me.Label_mod_e_mutation_navigator)
        Me.Groupbox_mutations_navigators.Controls.Add(Me.Label84)
        Me.Groupbox_mutations_navigators.Location = New System.Drawing.Point(866, 5)
        Me.Groupbox_mutations_navigators.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Groupbox_mutations_navigators.Name = "Groupbox_mutations_navigators"
        Me.Groupbox_mutations_navigators.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Groupbox_mutations_navigators.Size = New System.Drawing.Size(430, 397)
        Me.Groupbox_mutations_navigators.TabIndex = 34
        Me.Groupbox_mutations_navigators.TabStop = False
        Me.Groupbox_mutations_navigators.Text = "Navigators"
        Me.Groupbox_mutations_navigators.Visible = False
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.ListBox_mutations_navigator)
        Me.GroupBox50.Location = New System.Drawing.Point(14, 80)
        Me.GroupBox50.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox50.Size = New System.Drawing.Size(404, 258)
        Me.GroupBox50.TabIndex = 12
        Me.GroupBox50.TabStop = False
        Me.GroupBox50.Text = "Mutations de Navigator"
        '
        'ListBox_mutations_navigator
        '
        Me.ListBox_mutations_navigator.FormattingEnabled = True
        Me.ListBox_mutations_navigator.ItemHeight = 20
        Me.ListBox_mutations_navigator.Location = New System.Drawing.Point(9, 29)
        Me.ListBox_mutations_navigator.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ListBox_mutations_navigator.Name = "ListBox_mutations_navigator"
        Me.ListBox_mutations_navigator.Size = New System.Drawing.Size(384, 204)
        Me.ListBox_mutations_navigator.Sorted = True
        Me.ListBox_mutations_navigator.TabIndex = 0
        '
        'Label_mod_e_mutation_navigator
        '
        Me.Label_mod_e_mutation_navigator.AutoSize = True
        Me.Label_mod_e_mutation_navigator.Location = New System.Drawing.Point(380, 37)
        Me.Label_mod_e_mutation_navigator.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_mod_e_mutation_navigator.Name = "Label_mod_e_mutation_navigator"
        Me.Label_mod_e_mutation_navigator.Size = New System.Drawing.Size(36, 20)
        Me.Label_mod_e_mutation_navigator.TabIndex = 11
        Me.Label_mod_e_mutation_navigator.Text = "+10"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(9, 34)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(265, 20)
        Me.Label84.TabIndex = 10
        Me.Label84.Text = "Modif jet mutations navigator :"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox_folie
        '
        Me.GroupBox_folie.Controls.Add(Me.GroupBox3)
        Me.GroupBox_folie.Controls.Add(Me.Label194)
        Me.GroupBox_folie.Controls.Add(Me.Bouton_diminuer_folie)
        Me.GroupBox_folie.Controls.Add(Me.Bouton_ajout_folie)
        Me.GroupBox_folie.Controls.Add(Me.Label_score_folie)
        Me.GroupBox_folie.Location = New System.Drawing.Point(4, 5)
        Me.GroupBox_folie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox_folie.Name = "GroupBox_folie"
        Me.GroupBox_folie.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox_folie.Size = New System.Drawing.Size(422, 397)
        Me.GroupBox_folie.TabIndex = 32
        Me.GroupBox_folie.TabStop = False
        Me.GroupBox_folie.Text = "Folie et Troubles Mentaux"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ListBox_troubles)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 74)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox3.Size = New System.Drawing.Size(404, 258)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Troubles mentaux"
        '
        'ListBox_troubles
        '
        Me.ListBox_troubles.FormattingEnabled = True
        Me.ListBox_troubles.ItemHeight = 20
        Me.ListBox_troubles.Location = New System.Drawing.Point(9, 29)
        Me.ListBox_troubles.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ListBox_troubles.Name = "ListBox_troubles"
        Me.ListBox_troubles.Size = New System.Drawing.Size(384, 204)
        Me.ListBox_troubles.TabIndex = 4
        '
        'Label194
        '
        Me.Label194.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label194.Location = New System.Drawing.Point(9, 31)
        Me.Label194.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(69, 26)
        Me.Label194.TabIndex = 2
        Me.Label194.Text = "Folie :"
        Me.Label194.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bouton_diminuer_folie
        '
        Me.Bouton_diminuer_folie.Enabled = False
        Me.Bouton_diminuer_folie.Location = New System.Drawing.Point(9, 342)
        Me.Bouton_diminuer_folie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_diminuer_folie.Name = "Bouton_diminuer_folie"
        Me.Bouton_diminuer_folie.Size = New System.Drawing.Size(404, 35)
        Me.Bouton_diminuer_folie.TabIndex = 11
        Me.Bouton_diminuer_folie.Text = "Diminuer le score de folie"
        Me.Bouton_diminuer_folie.UseVisualStyleBackColor = True
        '
        'Bouton_ajout_folie
        '
        Me.Bouton_ajout_folie.Location = New System.Drawing.Point(147, 26)
        Me.Bouton_ajout_folie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_ajout_folie.Name = "Bouton_ajout_folie"
        Me.Bouton_ajout_folie.Size = New System.Drawing.Size(266, 35)
        Me.Bouton_ajout_folie.TabIndex = 8
        Me.Bouton_ajout_folie.Tag = "folie"
        Me.Bouton_ajout_folie.Text = "Ajouter des points de folie"
        Me.Bouton_ajout_folie.UseVisualStyleBackColor = True
        '
        'Label_score_folie
        '
        Me.Label_score_folie.AutoSize = True
        Me.Label_score_folie.Location = New System.Drawing.Point(87, 34)
        Me.Label_score_folie.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_score_folie.Name = "Label_score_folie"
        Me.Label_score_folie.Size = New System.Drawing.Size(18, 20)
        Me.Label_score_folie.TabIndex = 7
        Me.Label_score_folie.Text = "0"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Bouton_diminuer_corruption)
        Me.GroupBox17.Controls.Add(Me.GroupBox29)
        Me.GroupBox17.Controls.Add(Me.Bouton_ajout_corruption)
        Me.GroupBox17.Controls.Add(Me.Label_score_corruption)
        Me.GroupBox17.Controls.Add(Me.Label195)
        Me.GroupBox17.Location = New System.Drawing.Point(435, 5)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox17.Size = New System.Drawing.Size(422, 397)
        Me.GroupBox17.TabIndex = 33
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Corruption et mutations"
        '
        'Bouton_diminuer_corruption
        '
        Me.Bouton_diminuer_corruption.Enabled = False
        Me.Bouton_diminuer_corruption.Location = New System.Drawing.Point(9, 342)
        Me.Bouton_diminuer_corruption.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_diminuer_corruption.Name = "Bouton_diminuer_corruption"
        Me.Bouton_diminuer_corruption.Size = New System.Drawing.Size(404, 35)
        Me.Bouton_diminuer_corruption.TabIndex = 11
        Me.Bouton_diminuer_corruption.Text = "Supprimer des points de corruption"
        Me.Bouton_diminuer_corruption.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.ListBox_mutations)
        Me.GroupBox29.Location = New System.Drawing.Point(9, 74)
        Me.GroupBox29.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox29.Size = New System.Drawing.Size(404, 258)
        Me.GroupBox29.TabIndex = 4
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "Mutations"
        '
        'ListBox_mutations
        '
        Me.ListBox_mutations.FormattingEnabled = True
        Me.ListBox_mutations.ItemHeight = 20
        Me.ListBox_mutations.Location = New System.Drawing.Point(9, 29)
        Me.ListBox_mutations.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ListBox_mutations.Name = "ListBox_mutations"
        Me.ListBox_mutations.Size = New System.Drawing.Size(384, 204)
        Me.ListBox_mutations.Sorted = True
        Me.ListBox_mutations.TabIndex = 0
        '
        'Bouton_ajout_corruption
        '
        Me.Bouton_ajout_corruption.Location = New System.Drawing.Point(162, 26)
        Me.Bouton_ajout_corruption.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_ajout_corruption.Name = "Bouton_ajout_corruption"
        Me.Bouton_ajout_corruption.Size = New System.Drawing.Size(255, 35)
        Me.Bouton_ajout_corruption.TabIndex = 10
        Me.Bouton_ajout_corruption.Tag = "corruption"
        Me.Bouton_ajout_corruption.Text = "Ajouter des points de corruption"
        Me.Bouton_ajout_corruption.UseVisualStyleBackColor = True
        '
        'Label_score_corruption
        '
        Me.Label_score_corruption.AutoSize = True
        Me.Label_score_corruption.Location = New System.Drawing.Point(134, 37)
        Me.Label_score_corruption.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_score_corruption.Name = "Label_score_corruption"
        Me.Label_score_corruption.Size = New System.Drawing.Size(18, 20)
        Me.Label_score_corruption.TabIndex = 9
        Me.Label_score_corruption.Text = "0"
        '
        'Label195
        '
        Me.Label195.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.Location = New System.Drawing.Point(9, 31)
        Me.Label195.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(116, 26)
        Me.Label195.TabIndex = 1
        Me.Label195.Text = "Corruption :"
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListBox_cyber
        '
        Me.ListBox_cyber.FormattingEnabled = True
        Me.ListBox_cyber.ItemHeight = 20
        Me.ListBox_cyber.Location = New System.Drawing.Point(9, 29)
        Me.ListBox_cyber.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ListBox_cyber.Name = "ListBox_cyber"
        Me.ListBox_cyber.Size = New System.Drawing.Size(700, 284)
        Me.ListBox_cyber.TabIndex = 9
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Bouton_ajout_equipement_libre)
        Me.GroupBox24.Controls.Add(Me.Bouton_suppr_equipement)
        Me.GroupBox24.Controls.Add(Me.Bouton_ajout_equipement)
        Me.GroupBox24.Controls.Add(Me.ListBox_équipements)
        Me.GroupBox24.Location = New System.Drawing.Point(18, 686)
        Me.GroupBox24.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox24.Size = New System.Drawing.Size(448, 422)
        Me.GroupBox24.TabIndex = 12
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Equipement"
        '
        'Bouton_ajout_equipement_libre
        '
        Me.Bouton_ajout_equipement_libre.AutoSize = True
        Me.Bouton_ajout_equipement_libre.Location = New System.Drawing.Point(9, 369)
        Me.Bouton_ajout_equipement_libre.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_ajout_equipement_libre.Name = "Bouton_ajout_equipement_libre"
        Me.Bouton_ajout_equipement_libre.Size = New System.Drawing.Size(328, 43)
        Me.Bouton_ajout_equipement_libre.TabIndex = 20
        Me.Bouton_ajout_equipement_libre.Text = "Ajouter de l'équipement libre"
        Me.Bouton_ajout_equipement_libre.UseVisualStyleBackColor = True
        '
        'Bouton_suppr_equipement
        '
        Me.Bouton_suppr_equipement.AutoSize = True
        Me.Bouton_suppr_equipement.Location = New System.Drawing.Point(208, 325)
        Me.Bouton_suppr_equipement.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_suppr_equipement.Name = "Bouton_suppr_equipement"
        Me.Bouton_suppr_equipement.Size = New System.Drawing.Size(229, 35)
        Me.Bouton_suppr_equipement.TabIndex = 19
        Me.Bouton_suppr_equipement.Text = "Supprimer de l'équipement"
        Me.Bouton_suppr_equipement.UseVisualStyleBackColor = True
        '
        'Bouton_ajout_equipement
        '
        Me.Bouton_ajout_equipement.AutoSize = True
        Me.Bouton_ajout_equipement.Location = New System.Drawing.Point(9, 325)
        Me.Bouton_ajout_equipement.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_ajout_equipement.Name = "Bouton_ajout_equipement"
        Me.Bouton_ajout_equipement.Size = New System.Drawing.Size(191, 35)
        Me.Bouton_ajout_equipement.TabIndex = 18
        Me.Bouton_ajout_equipement.Text = "Ajouter de l'équipement"
        Me.Bouton_ajout_equipement.UseVisualStyleBackColor = True
        '
        'ListBox_équipements
        '
        Me.ListBox_équipements.FormattingEnabled = True
        Me.ListBox_équipements.ItemHeight = 20
        Me.ListBox_équipements.Location = New System.Drawing.Point(9, 29)
        Me.ListBox_équipements.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ListBox_équipements.Name = "ListBox_équipements"
        Me.ListBox_équipements.Size = New System.Drawing.Size(428, 284)
        Me.ListBox_équipements.TabIndex = 1
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Bouton_supprimer_cyber)
        Me.GroupBox23.Controls.Add(Me.Bouton_ajouter_cyber)
        Me.GroupBox23.Controls.Add(Me.ListBox_cyber)
        Me.GroupBox23.Location = New System.Drawing.Point(500, 686)
        Me.GroupBox23.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox23.Size = New System.Drawing.Size(720, 422)
        Me.GroupBox23.TabIndex = 11
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Implants et Cybernétique"
        '
        'Bouton_supprimer_cyber
        '
        Me.Bouton_supprimer_cyber.Enabled = False
        Me.Bouton_supprimer_cyber.Location = New System.Drawing.Point(314, 325)
        Me.Bouton_supprimer_cyber.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_supprimer_cyber.Name = "Bouton_supprimer_cyber"
        Me.Bouton_supprimer_cyber.Size = New System.Drawing.Size(285, 35)
        Me.Bouton_supprimer_cyber.TabIndex = 13
        Me.Bouton_supprimer_cyber.Text = "Supprimer un élément cybernétique"
        Me.Bouton_supprimer_cyber.UseVisualStyleBackColor = True
        '
        'Bouton_ajouter_cyber
        '
        Me.Bouton_ajouter_cyber.Location = New System.Drawing.Point(9, 325)
        Me.Bouton_ajouter_cyber.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_ajouter_cyber.Name = "Bouton_ajouter_cyber"
        Me.Bouton_ajouter_cyber.Size = New System.Drawing.Size(272, 35)
        Me.Bouton_ajouter_cyber.TabIndex = 12
        Me.Bouton_ajouter_cyber.Text = "Ajouter un élément cybernétique"
        Me.Bouton_ajouter_cyber.UseVisualStyleBackColor = True
        '
        'onglet_bonus
        '
        Me.onglet_bonus.Controls.Add(Me.GroupBox58)
        Me.onglet_bonus.Controls.Add(Me.GroupBox43)
        Me.onglet_bonus.Controls.Add(Me.GroupBox40)
        Me.onglet_bonus.Controls.Add(Me.GroupBox36)
        Me.onglet_bonus.Location = New System.Drawing.Point(4, 29)
        Me.onglet_bonus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.onglet_bonus.Name = "onglet_bonus"
        Me.onglet_bonus.Size = New System.Drawing.Size(2070, 1216)
        Me.onglet_bonus.TabIndex = 6
        Me.onglet_bonus.Text = "Bonus"
        Me.onglet_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.Bouton_ajout_plan_carrière)
        Me.GroupBox58.Location = New System.Drawing.Point(778, 506)
        Me.GroupBox58.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox58.Size = New System.Drawing.Size(705, 135)
        Me.GroupBox58.TabIndex = 6
        Me.GroupBox58.TabStop = False
        Me.GroupBox58.Text = "Ajout au plan de carrière"
        '
        'Bouton_ajout_plan_carrière
        '
        Me.Bouton_ajout_plan_carrière.Location = New System.Drawing.Point(9, 55)
        Me.Bouton_ajout_plan_carrière.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_ajout_plan_carrière.Name = "Bouton_ajout_plan_carrière"
        Me.Bouton_ajout_plan_carrière.Size = New System.Drawing.Size(357, 35)
        Me.Bouton_ajout_plan_carrière.TabIndex = 0
        Me.Bouton_ajout_plan_carrière.Text = "Ajouter au plan de carrière"
        Me.Bouton_ajout_plan_carrière.UseVisualStyleBackColor = True
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.GroupBox47)
        Me.GroupBox43.Controls.Add(Me.GroupBox46)
        Me.GroupBox43.Controls.Add(Me.GroupBox44)
        Me.GroupBox43.Controls.Add(Me.GroupBox45)
        Me.GroupBox43.Location = New System.Drawing.Point(778, 72)
        Me.GroupBox43.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox43.Size = New System.Drawing.Size(705, 425)
        Me.GroupBox43.TabIndex = 5
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "Mutations et Troubles Mentaux"
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.ComboBox_malignités_bonus)
        Me.GroupBox47.Controls.Add(Me.Bouton_valider_malignités_bonus)
        Me.GroupBox47.Location = New System.Drawing.Point(9, 29)
        Me.GroupBox47.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox47.Size = New System.Drawing.Size(687, 88)
        Me.GroupBox47.TabIndex = 5
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "Malignités"
        '
        'ComboBox_malignités_bonus
        '
        Me.ComboBox_malignités_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_malignités_bonus.FormattingEnabled = True
        Me.ComboBox_malignités_bonus.Location = New System.Drawing.Point(9, 29)
        Me.ComboBox_malignités_bonus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBox_malignités_bonus.Name = "ComboBox_malignités_bonus"
        Me.ComboBox_malignités_bonus.Size = New System.Drawing.Size(524, 28)
        Me.ComboBox_malignités_bonus.TabIndex = 2
        '
        'Bouton_valider_malignités_bonus
        '
        Me.Bouton_valider_malignités_bonus.Location = New System.Drawing.Point(544, 26)
        Me.Bouton_valider_malignités_bonus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_valider_malignités_bonus.Name = "Bouton_valider_malignités_bonus"
        Me.Bouton_valider_malignités_bonus.Size = New System.Drawing.Size(134, 35)
        Me.Bouton_valider_malignités_bonus.TabIndex = 3
        Me.Bouton_valider_malignités_bonus.Text = "Valider"
        Me.Bouton_valider_malignités_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.ComboBox_mutation_navigator_bonus)
        Me.GroupBox46.Controls.Add(Me.Bouton_valider_mutation_navigator_bonus)
        Me.GroupBox46.Location = New System.Drawing.Point(9, 223)
        Me.GroupBox46.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox46.Size = New System.Drawing.Size(687, 88)
        Me.GroupBox46.TabIndex = 4
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "Mutations de Navigator"
        '
        'ComboBox_mutation_navigator_bonus
        '
        Me.ComboBox_mutation_navigator_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_mutation_navigator_bonus.FormattingEnabled = True
        Me.ComboBox_mutation_navigator_bonus.Location = New System.Drawing.Point(9, 29)
        Me.ComboBox_mutation_navigator_bonus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBox_mutation_navigator_bonus.Name = "ComboBox_mutation_navigator_bonus"
        Me.ComboBox_mutation_navigator_bonus.Size = New System.Drawing.Size(524, 28)
        Me.ComboBox_mutation_navigator_bonus.TabIndex = 2
        '
        'Bouton_valider_mutation_navigator_bonus
        '
        Me.Bouton_valider_mutation_navigator_bonus.Location = New System.Drawing.Point(544, 26)
        Me.Bouton_valider_mutation_navigator_bonus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_valider_mutation_navigator_bonus.Name = "Bouton_valider_mutation_navigator_bonus"
        Me.Bouton_valider_mutation_navigator_bonus.Size = New System.Drawing.Size(134, 35)
        Me.Bouton_valider_mutation_navigator_bonus.TabIndex = 3
        Me.Bouton_valider_mutation_navigator_bonus.Text = "Valider"
        Me.Bouton_valider_mutation_navigator_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.ComboBox_troubles_mentaux_bonus)
        Me.GroupBox44.Controls.Add(Me.Bouton_valider_troubles_mentaux_bonus)
        Me.GroupBox44.Location = New System.Drawing.Point(9, 320)
        Me.GroupBox44.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox44.Size = New System.Drawing.Size(687, 88)
        Me.GroupBox44.TabIndex = 4
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "Troubles Mentaux"
        '
        'ComboBox_troubles_mentaux_bonus
        '
        Me.ComboBox_troubles_mentaux_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_troubles_mentaux_bonus.FormattingEnabled = True
        Me.ComboBox_troubles_mentaux_bonus.Location = New System.Drawing.Point(9, 29)
        Me.ComboBox_troubles_mentaux_bonus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBox_troubles_mentaux_bonus.Name = "ComboBox_troubles_mentaux_bonus"
        Me.ComboBox_troubles_mentaux_bonus.Size = New System.Drawing.Size(524, 28)
        Me.ComboBox_troubles_mentaux_bonus.TabIndex = 2
        '
        'Bouton_valider_troubles_mentaux_bonus
        '
        Me.Bouton_valider_troubles_mentaux_bonus.Location = New System.Drawing.Point(544, 26)
        Me.Bouton_valider_troubles_mentaux_bonus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_valider_troubles_mentaux_bonus.Name = "Bouton_valider_troubles_mentaux_bonus"
        Me.Bouton_valider_troubles_mentaux_bonus.Size = New System.Drawing.Size(134, 35)
        Me.Bouton_valider_troubles_mentaux_bonus.TabIndex = 3
        Me.Bouton_valider_troubles_mentaux_bonus.Text = "Valider"
        Me.Bouton_valider_troubles_mentaux_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.ComboBox_mutation_bonus)
        Me.GroupBox45.Controls.Add(Me.Bouton_valider_mutation_bonus)
        Me.GroupBox45.Location = New System.Drawing.Point(9, 126)
        Me.GroupBox45.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox45.Size = New System.Drawing.Size(687, 88)
        Me.GroupBox45.TabIndex = 0
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "Mutations"
        '
        'ComboBox_mutation_bonus
        '
        Me.ComboBox_mutation_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_mutation_bonus.FormattingEnabled = True
        Me.ComboBox_mutation_bonus.Location = New System.Drawing.Point(9, 29)
        Me.ComboBox_mutation_bonus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBox_mutation_bonus.Name = "ComboBox_mutation_bonus"
        Me.ComboBox_mutation_bonus.Size = New System.Drawing.Size(524, 28)
        Me.ComboBox_mutation_bonus.TabIndex = 2
        '
        'Bouton_valider_mutation_bonus
        '
        Me.Bouton_valider_mutation_bonus.Location = New System.Drawing.Point(544, 26)
        Me.Bouton_valider_mutation_bonus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_valider_mutation_bonus.Name = "Bouton_valider_mutation_bonus"
        Me.Bouton_valider_mutation_bonus.Size = New System.Drawing.Size(134, 35)
        Me.Bouton_valider_mutation_bonus.TabIndex = 3
        Me.Bouton_valider_mutation_bonus.Text = "Valider"
        Me.Bouton_valider_mutation_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.GroupBox41)
        Me.GroupBox40.Location = New System.Drawing.Point(50, 409)
        Me.GroupBox40.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox40.Size = New System.Drawing.Size(705, 138)
        Me.GroupBox40.TabIndex = 1
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "Traits"
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.ComboBox_trait_bonus)
        Me.GroupBox41.Controls.Add(Me.Bouton_valider_trait_bonus)
        Me.GroupBox41.Location = New System.Drawing.Point(9, 29)
        Me.GroupBox41.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox41.Size = New System.Drawing.Size(687, 88)
        Me.GroupBox41.TabIndex = 0
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "Traits de personnage"
        '
        'ComboBox_trait_bonus
        '
        Me.ComboBox_trait_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_trait_bonus.FormattingEnabled = True
        Me.ComboBox_trait_bonus.Location = New System.Drawing.Point(9, 29)
        Me.ComboBox_trait_bonus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBox_trait_bonus.Name = "ComboBox_trait_bonus"
        Me.ComboBox_trait_bonus.Size = New System.Drawing.Size(524, 28)
        Me.ComboBox_trait_bonus.TabIndex = 2
        '
        'Bouton_valider_trait_bonus
        '
        Me.Bouton_valider_trait_bonus.Location = New System.Drawing.Point(544, 26)
        Me.Bouton_valider_trait_bonus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_valider_trait_bonus.Name = "Bouton_valider_trait_bonus"
        Me.Bouton_valider_trait_bonus.Size = New System.Drawing.Size(134, 35)
        Me.Bouton_valider_trait_bonus.TabIndex = 3
        Me.Bouton_valider_trait_bonus.Text = "Valider"
        Me.Bouton_valider_trait_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.GroupBox39)
        Me.GroupBox36.Controls.Add(Me.GroupBox38)
        Me.GroupBox36.Controls.Add(Me.GroupBox37)
        Me.GroupBox36.Location = New System.Drawing.Point(50, 72)
        Me.GroupBox36.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox36.Size = New System.Drawing.Size(705, 328)
        Me.GroupBox36.TabIndex = 0
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "Compétences et Talents"
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.TextBox_bonus_competences)
        Me.GroupBox39.Controls.Add(Me.Label107)
        Me.GroupBox39.Controls.Add(Me.ComboBox_bonus_competences_bonus)
        Me.GroupBox39.Controls.Add(Me.Bouton_valider_bonus_competences_bonus)
        Me.GroupBox39.Location = New System.Drawing.Point(9, 122)
        Me.GroupBox39.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox39.Size = New System.Drawing.Size(687, 83)
        Me.GroupBox39.TabIndex = 4
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Text = "Bonus aux Compétences"
        '
        'TextBox_bonus_competences
        '
        Me.TextBox_bonus_competences.Location = New System.Drawing.Point(488, 31)
        Me.TextBox_bonus_competences.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox_bonus_competences.MaxLength = 3
        Me.TextBox_bonus_competences.Name = "TextBox_bonus_competences"
        Me.TextBox_bonus_competences.Size = New System.Drawing.Size(46, 26)
        Me.TextBox_bonus_competences.TabIndex = 3
        Me.TextBox_bonus_competences.Text = "0"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(459, 34)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(18, 20)
        Me.Label107.TabIndex = 2
        Me.Label107.Text = "+"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox_bonus_competences_bonus
        '
        Me.ComboBox_bonus_competences_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_bonus_competences_bonus.FormattingEnabled = True
        Me.ComboBox_bonus_competences_bonus.Location = New System.Drawing.Point(9, 29)
        Me.ComboBox_bonus_competences_bonus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBox_bonus_competences_bonus.Name = "ComboBox_bonus_competences_bonus"
        Me.ComboBox_bonus_competences_bonus.Size = New System.Drawing.Size(439, 28)
        Me.ComboBox_bonus_competences_bonus.TabIndex = 0
        '
        'Bouton_valider_bonus_competences_bonus
        '
        Me.Bouton_valider_bonus_competences_bonus.Location = New System.Drawing.Point(544, 26)
        Me.Bouton_valider_bonus_competences_bonus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bouton_valider_bonus_competences_bonus.Name = "Bouton_valider_bonus_competences_bonus"
        Me.Bouton_valider_bonus_competences_bonus.Size = New System.Drawing.Size(134, 35)
        Me.Bouton_valider_bonus_competences_bonus.TabIndex = 1
        Me.Bouton_valider_bonus_competences_bonus.Text = "Valider"
        Me.Bouton_valider_bonus_competences_bonus.UseVisualStyleBackColor = True
    End Sub

End Class
