Partial Class DH_perso_v3
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DH_perso_v3))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.CheckBox_fling.TabIndex = 52
        Me.CheckBox_fling.Tag = "formation aux armes exotiques (fling')"
        Me.CheckBox_fling.UseVisualStyleBackColor = True
        '
        'Label114
        '
        Me.Label114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label114.Location = New System.Drawing.Point(8, 725)
        Me.Label114.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(322, 19)
        Me.Label114.TabIndex = 75
        Me.Label114.Text = "Ligne de Murmure"
        '
        'Label100
        '
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label100.Location = New System.Drawing.Point(8, 231)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(322, 19)
        Me.Label100.TabIndex = 49
        Me.Label100.Text = "Disque Acéré de Fedrid"
        '
        'CheckBox_disque_acéré_fedrid
        '
        Me.CheckBox_disque_acéré_fedrid.AutoCheck = False
        Me.CheckBox_disque_acéré_fedrid.AutoSize = True
        Me.CheckBox_disque_acéré_fedrid.Location = New System.Drawing.Point(339, 234)
        Me.CheckBox_disque_acéré_fedrid.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_disque_acéré_fedrid.Name = "CheckBox_disque_acéré_fedrid"
        Me.CheckBox_disque_acéré_fedrid.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_disque_acéré_fedrid.TabIndex = 50
        Me.CheckBox_disque_acéré_fedrid.Tag = "formation aux armes exotiques (disque acéré de fedrid)"
        Me.CheckBox_disque_acéré_fedrid.UseVisualStyleBackColor = True
        '
        'CheckBox_percemuraille
        '
        Me.CheckBox_percemuraille.AutoCheck = False
        Me.CheckBox_percemuraille.AutoSize = True
        Me.CheckBox_percemuraille.Location = New System.Drawing.Point(339, 832)
        Me.CheckBox_percemuraille.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_percemuraille.Name = "CheckBox_percemuraille"
        Me.CheckBox_percemuraille.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_percemuraille.TabIndex = 29
        Me.CheckBox_percemuraille.Tag = "formation aux armes exotiques (perce-muraille)"
        Me.CheckBox_percemuraille.UseVisualStyleBackColor = True
        '
        'Label86
        '
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Location = New System.Drawing.Point(8, 387)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(322, 19)
        Me.Label86.TabIndex = 27
        Me.Label86.Text = "Fusil Graviton"
        '
        'CheckBox_fusil_graviton
        '
        Me.CheckBox_fusil_graviton.AutoCheck = False
        Me.CheckBox_fusil_graviton.AutoSize = True
        Me.CheckBox_fusil_graviton.Location = New System.Drawing.Point(339, 390)
        Me.CheckBox_fusil_graviton.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_fusil_graviton.Name = "CheckBox_fusil_graviton"
        Me.CheckBox_fusil_graviton.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_fusil_graviton.TabIndex = 31
        Me.CheckBox_fusil_graviton.Tag = "formation aux armes exotiques (fusil graviton)"
        Me.CheckBox_fusil_graviton.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label84.Location = New System.Drawing.Point(8, 829)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(322, 19)
        Me.Label84.TabIndex = 25
        Me.Label84.Text = "Perce-Muraille"
        '
        'Label101
        '
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Location = New System.Drawing.Point(8, 205)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(322, 19)
        Me.Label101.TabIndex = 47
        Me.Label101.Text = "Couteau de Verre Fra'al"
        '
        'CheckBox_couteau_verre_fraal
        '
        Me.CheckBox_couteau_verre_fraal.AutoCheck = False
        Me.CheckBox_couteau_verre_fraal.AutoSize = True
        Me.CheckBox_couteau_verre_fraal.Location = New System.Drawing.Point(339, 208)
        Me.CheckBox_couteau_verre_fraal.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_couteau_verre_fraal.Name = "CheckBox_couteau_verre_fraal"
        Me.CheckBox_couteau_verre_fraal.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_couteau_verre_fraal.TabIndex = 48
        Me.CheckBox_couteau_verre_fraal.Tag = "formation aux armes exotiques (couteau de verre fra'al)"
        Me.CheckBox_couteau_verre_fraal.UseVisualStyleBackColor = True
        '
        'CheckBox_matrice_apostatique
        '
        Me.CheckBox_matrice_apostatique.AutoCheck = False
        Me.CheckBox_matrice_apostatique.AutoSize = True
        Me.CheckBox_matrice_apostatique.Location = New System.Drawing.Point(339, 754)
        Me.CheckBox_matrice_apostatique.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_matrice_apostatique.Name = "CheckBox_matrice_apostatique"
        Me.CheckBox_matrice_apostatique.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_matrice_apostatique.TabIndex = 78
        Me.CheckBox_matrice_apostatique.Tag = "formation aux armes exotiques (matrice apostatique)"
        Me.CheckBox_matrice_apostatique.UseVisualStyleBackColor = True
        '
        'Label102
        '
        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label102.Location = New System.Drawing.Point(8, 179)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(322, 19)
        Me.Label102.TabIndex = 45
        Me.Label102.Text = "Coup de Tonnerre de Volonx"
        '
        'CheckBox_coup_tonnerre_volonx
        '
        Me.CheckBox_coup_tonnerre_volonx.AutoCheck = False
        Me.CheckBox_coup_tonnerre_volonx.AutoSize = True
        Me.CheckBox_coup_tonnerre_volonx.Location = New System.Drawing.Point(339, 182)
        Me.CheckBox_coup_tonnerre_volonx.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_coup_tonnerre_volonx.Name = "CheckBox_coup_tonnerre_volonx"
        Me.CheckBox_coup_tonnerre_volonx.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_coup_tonnerre_volonx.TabIndex = 46
        Me.CheckBox_coup_tonnerre_volonx.Tag = "formation aux armes exotiques (coup de tonnerre de volonx)"
        Me.CheckBox_coup_tonnerre_volonx.UseVisualStyleBackColor = True
        '
        'Label113
        '
        Me.Label113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label113.Location = New System.Drawing.Point(8, 751)
        Me.Label113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(322, 19)
        Me.Label113.TabIndex = 77
        Me.Label113.Text = "Matrice Apostatique"
        '
        'Label76
        '
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.Location = New System.Drawing.Point(8, 153)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(322, 19)
        Me.Label76.TabIndex = 43
        Me.Label76.Text = "Chaînes Foudroyantes d'Acreage"
        '
        'CheckBox_chaine_foudroyante_acreage
        '
        Me.CheckBox_chaine_foudroyante_acreage.AutoCheck = False
        Me.CheckBox_chaine_foudroyante_acreage.AutoSize = True
        Me.CheckBox_chaine_foudroyante_acreage.Location = New System.Drawing.Point(339, 156)
        Me.CheckBox_chaine_foudroyante_acreage.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_chaine_foudroyante_acreage.Name = "CheckBox_chaine_foudroyante_acreage"
        Me.CheckBox_chaine_foudroyante_acreage.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_chaine_foudroyante_acreage.TabIndex = 44
        Me.CheckBox_chaine_foudroyante_acreage.Tag = "formation aux armes exotiques (chaînes foudroyantes d'acreage)"
        Me.CheckBox_chaine_foudroyante_acreage.UseVisualStyleBackColor = True
        '
        'CheckBox_perce_coque
        '
        Me.CheckBox_perce_coque.AutoCheck = False
        Me.CheckBox_perce_coque.AutoSize = True
        Me.CheckBox_perce_coque.Location = New System.Drawing.Point(339, 806)
        Me.CheckBox_perce_coque.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_perce_coque.Name = "CheckBox_perce_coque"
        Me.CheckBox_perce_coque.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_perce_coque.TabIndex = 80
        Me.CheckBox_perce_coque.Tag = "formation aux armes exotiques (perce-coque)"
        Me.CheckBox_perce_coque.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(8, 101)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(322, 19)
        Me.Label27.TabIndex = 41
        Me.Label27.Text = "Catapulte à Shuriken"
        '
        'CheckBox_catapulte_shuriken
        '
        Me.CheckBox_catapulte_shuriken.AutoCheck = False
        Me.CheckBox_catapulte_shuriken.AutoSize = True
        Me.CheckBox_catapulte_shuriken.Location = New System.Drawing.Point(339, 104)
        Me.CheckBox_catapulte_shuriken.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_catapulte_shuriken.Name = "CheckBox_catapulte_shuriken"
        Me.CheckBox_catapulte_shuriken.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_catapulte_shuriken.TabIndex = 42
        Me.CheckBox_catapulte_shuriken.Tag = "formation aux armes exotiques (catapulte à shuriken)"
        Me.CheckBox_catapulte_shuriken.UseVisualStyleBackColor = True
        '
        'Label112
        '
        Me.Label112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label112.Location = New System.Drawing.Point(8, 803)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(322, 19)
        Me.Label112.TabIndex = 79
        Me.Label112.Text = "Perce-Coque"
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Location = New System.Drawing.Point(8, 127)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(322, 19)
        Me.Label25.TabIndex = 39
        Me.Label25.Text = "Catapulte à Shuriken de Vengeur"
        '
        'Label115
        '
        Me.Label115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label115.Location = New System.Drawing.Point(8, 855)
        Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(322, 19)
        Me.Label115.TabIndex = 81
        Me.Label115.Text = "Pistol'"
        '
        'CheckBox_catapulte_shuriken_vengeur
        '
        Me.CheckBox_catapulte_shuriken_vengeur.AutoCheck = False
        Me.CheckBox_catapulte_shuriken_vengeur.AutoSize = True
        Me.CheckBox_catapulte_shuriken_vengeur.Location = New System.Drawing.Point(339, 130)
        Me.CheckBox_catapulte_shuriken_vengeur.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_catapulte_shuriken_vengeur.Name = "CheckBox_catapulte_shuriken_vengeur"
        Me.CheckBox_catapulte_shuriken_vengeur.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_catapulte_shuriken_vengeur.TabIndex = 40
        Me.CheckBox_catapulte_shuriken_vengeur.Tag = "formation aux armes exotiques (catapulte à shuriken de vengeur)"
        Me.CheckBox_catapulte_shuriken_vengeur.UseVisualStyleBackColor = True
        '
        'CheckBox_pistol
        '
        Me.CheckBox_pistol.AutoCheck = False
        Me.CheckBox_pistol.AutoSize = True
        Me.CheckBox_pistol.Location = New System.Drawing.Point(339, 858)
        Me.CheckBox_pistol.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_pistol.Name = "CheckBox_pistol"
        Me.CheckBox_pistol.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_pistol.TabIndex = 82
        Me.CheckBox_pistol.Tag = "formation aux armes exotiques (pistol')"
        Me.CheckBox_pistol.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(8, 75)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(322, 19)
        Me.Label24.TabIndex = 37
        Me.Label24.Text = "Blingfling'"
        '
        'CheckBox_blingfling
        '
        Me.CheckBox_blingfling.AutoCheck = False
        Me.CheckBox_blingfling.AutoSize = True
        Me.CheckBox_blingfling.Location = New System.Drawing.Point(339, 78)
        Me.CheckBox_blingfling.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_blingfling.Name = "CheckBox_blingfling"
        Me.CheckBox_blingfling.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_blingfling.TabIndex = 38
        Me.CheckBox_blingfling.Tag = "formation aux armes exotiques (blingfling')"
        Me.CheckBox_blingfling.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(8, 49)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(322, 19)
        Me.Label23.TabIndex = 35
        Me.Label23.Text = "Bâtons Articulés de Fervious"
        '
        'CheckBox_baton_articulé_fervious
        '
        Me.CheckBox_baton_articulé_fervious.AutoCheck = False
        Me.CheckBox_baton_articulé_fervious.AutoSize = True
        Me.CheckBox_baton_articulé_fervious.Location = New System.Drawing.Point(339, 52)
        Me.CheckBox_baton_articulé_fervious.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_baton_articulé_fervious.Name = "CheckBox_baton_articulé_fervious"
        Me.CheckBox_baton_articulé_fervious.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_baton_articulé_fervious.TabIndex = 36
        Me.CheckBox_baton_articulé_fervious.Tag = "formation aux armes exotiques (bâtons articulés de fervious)"
        Me.CheckBox_baton_articulé_fervious.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(8, 23)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(322, 19)
        Me.Label22.TabIndex = 33
        Me.Label22.Text = "Arc de Mort Xenarque"
        '
        'CheckBox_arc_mort_xenarque
        '
        Me.CheckBox_arc_mort_xenarque.AutoCheck = False
        Me.CheckBox_arc_mort_xenarque.AutoSize = True
        Me.CheckBox_arc_mort_xenarque.Location = New System.Drawing.Point(339, 26)
        Me.CheckBox_arc_mort_xenarque.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_arc_mort_xenarque.Name = "CheckBox_arc_mort_xenarque"
        Me.CheckBox_arc_mort_xenarque.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_arc_mort_xenarque.TabIndex = 34
        Me.CheckBox_arc_mort_xenarque.Tag = "formation aux armes exotiques (arc de mort xenarque)"
        Me.CheckBox_arc_mort_xenarque.UseVisualStyleBackColor = True
        '
        'equipement
        '
        Me.equipement.Controls.Add(Me.GroupBox54)
        Me.equipement.Controls.Add(Me.GroupBox37)
        Me.equipement.Controls.Add(Me.GroupBox34)
        Me.equipement.Controls.Add(Me.GroupBox33)
        Me.equipement.Controls.Add(Me.GroupBox22)
        Me.equipement.Controls.Add(Me.GroupBox1)
        Me.equipement.Controls.Add(Me.GroupBox10)
        Me.equipement.Location = New System.Drawing.Point(4, 25)
        Me.equipement.Margin = New System.Windows.Forms.Padding(4)
        Me.equipement.Name = "equipement"
        Me.equipement.Size = New System.Drawing.Size(1845, 997)
        Me.equipement.TabIndex = 4
        Me.equipement.Text = "Equipement"
        Me.equipement.UseVisualStyleBackColor = True
        '
        'GroupBox54
        '
        Me.GroupBox54.Controls.Add(Me.Label_poids_transporté)
        Me.GroupBox54.Location = New System.Drawing.Point(432, 823)
        Me.GroupBox54.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox54.Size = New System.Drawing.Size(177, 85)
        Me.GroupBox54.TabIndex = 35
        Me.GroupBox54.TabStop = False
        Me.GroupBox54.Text = "Poids transporté"
        '
        'Label_poids_transporté
        '
        Me.Label_poids_transporté.AutoSize = True
        Me.Label_poids_transporté.Location = New System.Drawing.Point(8, 27)
        Me.Label_poids_transporté.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_poids_transporté.Name = "Label_poids_transporté"
        Me.Label_poids_transporté.Size = New System.Drawing.Size(42, 17)
        Me.Label_poids_transporté.TabIndex = 0
        Me.Label_poids_transporté.Text = "0 kgs"
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.Label_nom_armure_jambe_gauche)
        Me.GroupBox37.Controls.Add(Me.Label_nom_armure_jambe_droite)
        Me.GroupBox37.Controls.Add(Me.Label_nom_armure_corps)
        Me.GroupBox37.Controls.Add(Me.Label_nom_armure_bras_gauche)
        Me.GroupBox37.Controls.Add(Me.Label_nom_armure_bras_droit)
        Me.GroupBox37.Controls.Add(Me.Label_nom_armure_tete)
        Me.GroupBox37.Controls.Add(Me.TextBox1)
        Me.GroupBox37.Controls.Add(Me.label_pa_tête)
        Me.GroupBox37.Controls.Add(Me.label_pa_jambe_gauche)
        Me.GroupBox37.Controls.Add(Me.label_pa_bras_droit)
        Me.GroupBox37.Controls.Add(Me.label_pa_jambe_droite)
        Me.GroupBox37.Controls.Add(Me.label_pa_corps)
        Me.GroupBox37.Controls.Add(Me.label_pa_bras_gauche)
        Me.GroupBox37.Controls.Add(Me.PictureBox1)
        Me.GroupBox37.Location = New System.Drawing.Point(1088, 516)
        Me.GroupBox37.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox37.Size = New System.Drawing.Size(648, 409)
        Me.GroupBox37.TabIndex = 34
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "Armure"
        '
        'Label_nom_armure_jambe_gauche
        '
        Me.Label_nom_armure_jambe_gauche.Location = New System.Drawing.Point(417, 320)
        Me.Label_nom_armure_jambe_gauche.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_nom_armure_jambe_gauche.Name = "Label_nom_armure_jambe_gauche"
        Me.Label_nom_armure_jambe_gauche.Size = New System.Drawing.Size(133, 28)
        Me.Label_nom_armure_jambe_gauche.TabIndex = 39
        Me.Label_nom_armure_jambe_gauche.Text = "nom_armure_jambe_gauche"
        Me.Label_nom_armure_jambe_gauche.Visible = False
        '
        'Label_nom_armure_jambe_droite
        '
        Me.Label_nom_armure_jambe_droite.Location = New System.Drawing.Point(417, 292)
        Me.Label_nom_armure_jambe_droite.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_nom_armure_jambe_droite.Name = "Label_nom_armure_jambe_droite"
        Me.Label_nom_armure_jambe_droite.Size = New System.Drawing.Size(133, 28)
        Me.Label_nom_armure_jambe_droite.TabIndex = 38
        Me.Label_nom_armure_jambe_droite.Text = "nom_armure_jambe_droite"
        Me.Label_nom_armure_jambe_droite.Visible = False
        '
        'Label_nom_armure_corps
        '
        Me.Label_nom_armure_corps.Location = New System.Drawing.Point(417, 263)
        Me.Label_nom_armure_corps.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_nom_armure_corps.Name = "Label_nom_armure_corps"
        Me.Label_nom_armure_corps.Size = New System.Drawing.Size(133, 28)
        Me.Label_nom_armure_corps.TabIndex = 37
        Me.Label_nom_armure_corps.Text = "nom_armure_corps"
        Me.Label_nom_armure_corps.Visible = False
        '
        'Label_nom_armure_bras_gauche
        '
        Me.Label_nom_armure_bras_gauche.Location = New System.Drawing.Point(417, 242)
        Me.Label_nom_armure_bras_gauche.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_nom_armure_bras_gauche.Name = "Label_nom_armure_bras_gauche"
        Me.Label_nom_armure_bras_gauche.Size = New System.Drawing.Size(133, 28)
        Me.Label_nom_armure_bras_gauche.TabIndex = 36
        Me.Label_nom_armure_bras_gauche.Text = "nom_armure_bras_gauche"
        Me.Label_nom_armure_bras_gauche.Visible = False
        '
        'Label_nom_armure_bras_droit
        '
        Me.Label_nom_armure_bras_droit.Location = New System.Drawing.Point(417, 222)
        Me.Label_nom_armure_bras_droit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_nom_armure_bras_droit.Name = "Label_nom_armure_bras_droit"
        Me.Label_nom_armure_bras_droit.Size = New System.Drawing.Size(133, 28)
        Me.Label_nom_armure_bras_droit.TabIndex = 35
        Me.Label_nom_armure_bras_droit.Text = "nom_armure_bras_droit"
        Me.Label_nom_armure_bras_droit.Visible = False
        '
        'Label_nom_armure_tete
        '
        Me.Label_nom_armure_tete.Location = New System.Drawing.Point(417, 201)
        Me.Label_nom_armure_tete.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_nom_armure_tete.Name = "Label_nom_armure_tete"
        Me.Label_nom_armure_tete.Size = New System.Drawing.Size(133, 28)
        Me.Label_nom_armure_tete.TabIndex = 34
        Me.Label_nom_armure_tete.Text = "nom_armure_tête"
        Me.Label_nom_armure_tete.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(421, 23)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(215, 173)
        Me.TextBox1.TabIndex = 33
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'label_pa_tête
        '
        Me.label_pa_tête.BackColor = System.Drawing.Color.FromArgb(CType(CType(184, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.label_pa_tête.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_tête.Location = New System.Drawing.Point(191, 102)
        Me.label_pa_tête.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_pa_tête.Name = "label_pa_tête"
        Me.label_pa_tête.Size = New System.Drawing.Size(60, 38)
        Me.label_pa_tête.TabIndex = 18
        Me.label_pa_tête.Text = "0"
        Me.label_pa_tête.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_pa_jambe_gauche
        '
        Me.label_pa_jambe_gauche.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.label_pa_jambe_gauche.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_jambe_gauche.Location = New System.Drawing.Point(276, 343)
        Me.label_pa_jambe_gauche.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_pa_jambe_gauche.Name = "label_pa_jambe_gauche"
        Me.label_pa_jambe_gauche.Size = New System.Drawing.Size(60, 38)
        Me.label_pa_jambe_gauche.TabIndex = 23
        Me.label_pa_jambe_gauche.Text = "0"
        Me.label_pa_jambe_gauche.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_pa_bras_droit
        '
        Me.label_pa_bras_droit.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.label_pa_bras_droit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_bras_droit.Location = New System.Drawing.Point(67, 242)
        Me.label_pa_bras_droit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_pa_bras_droit.Name = "label_pa_bras_droit"
        Me.label_pa_bras_droit.Size = New System.Drawing.Size(60, 38)
        Me.label_pa_bras_droit.TabIndex = 19
        Me.label_pa_bras_droit.Text = "0"
        Me.label_pa_bras_droit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_pa_jambe_droite
        '
        Me.label_pa_jambe_droite.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.label_pa_jambe_droite.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_jambe_droite.Location = New System.Drawing.Point(119, 343)
        Me.label_pa_jambe_droite.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_pa_jambe_droite.Name = "label_pa_jambe_droite"
        Me.label_pa_jambe_droite.Size = New System.Drawing.Size(60, 38)
        Me.label_pa_jambe_droite.TabIndex = 22
        Me.label_pa_jambe_droite.Text = "0"
        Me.label_pa_jambe_droite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_pa_corps
        '
        Me.label_pa_corps.BackColor = System.Drawing.Color.FromArgb(CType(CType(184, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.label_pa_corps.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_corps.Location = New System.Drawing.Point(191, 209)
        Me.label_pa_corps.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_pa_corps.Name = "label_pa_corps"
        Me.label_pa_corps.Size = New System.Drawing.Size(60, 38)
        Me.label_pa_corps.TabIndex = 20
        Me.label_pa_corps.Text = "0"
        Me.label_pa_corps.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_pa_bras_gauche
        '
        Me.label_pa_bras_gauche.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.label_pa_bras_gauche.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.label_pa_bras_gauche.Location = New System.Drawing.Point(331, 245)
        Me.label_pa_bras_gauche.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_pa_bras_gauche.Name = "label_pa_bras_gauche"
        Me.label_pa_bras_gauche.Size = New System.Drawing.Size(60, 38)
        Me.label_pa_bras_gauche.TabIndex = 21
        Me.label_pa_bras_gauche.Text = "0"
        Me.label_pa_bras_gauche.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.armure_dh
        Me.PictureBox1.Location = New System.Drawing.Point(16, 23)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(397, 369)
        Me.PictureBox1.TabIndex = 17
        Me.PictureBox1.TabStop = False
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.DataGridView_armures)
        Me.GroupBox34.Controls.Add(Me.bouton_ajout_armure)
        Me.GroupBox34.Location = New System.Drawing.Point(25, 311)
        Me.GroupBox34.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox34.Size = New System.Drawing.Size(1711, 197)
        Me.GroupBox34.TabIndex = 16
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "Armures"
        '
        'DataGridView_armures
        '
        Me.DataGridView_armures.AllowUserToAddRows = False
        Me.DataGridView_armures.AllowUserToResizeRows = False
        Me.DataGridView_armures.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView_armures.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_armures.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nom_armure, Me.type_armure, Me.pa_tête, Me.pa_bras, Me.pa_corps, Me.pa_jambes, Me.qualité_armure, Me.disponibilité_armure, Me.id_armure, Me.index_armure, Me.suppr_armure, Me.armure_portée, Me.description_armure})
        Me.DataGridView_armures.Location = New System.Drawing.Point(11, 23)
        Me.DataGridView_armures.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView_armures.MultiSelect = False
        Me.DataGridView_armures.Name = "DataGridView_armures"
        Me.DataGridView_armures.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView_armures.RowHeadersVisible = False
        Me.DataGridView_armures.RowHeadersWidth = 51
        Me.DataGridView_armures.Size = New System.Drawing.Size(1303, 123)
        Me.DataGridView_armures.TabIndex = 19
        '
        'nom_armure
        '
        Me.nom_armure.Frozen = True
        Me.nom_armure.HeaderText = "Nom"
        Me.nom_armure.MinimumWidth = 6
        Me.nom_armure.Name = "nom_armure"
        Me.nom_armure.Width = 66
        '
        'type_armure
        '
        Me.type_armure.HeaderText = "Type"
        Me.type_armure.MinimumWidth = 6
        Me.type_armure.Name = "type_armure"
        Me.type_armure.ReadOnly = True
        Me.type_armure.Visible = False
        Me.type_armure.Width = 56
        '
        'pa_tête
        '
        Me.pa_tête.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.pa_tête.DefaultCellStyle = DataGridViewCellStyle1
        Me.pa_tête.HeaderText = "PA Tête"
        Me.pa_tête.MinimumWidth = 35
        Me.pa_tête.Name = "pa_tête"
        Me.pa_tête.ReadOnly = True
        Me.pa_tête.Width = 35
        '
        'pa_bras
        '
        Me.pa_bras.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.pa_bras.DefaultCellStyle = DataGridViewCellStyle5
        Me.pa_bras.HeaderText = "PA Bras"
        Me.pa_bras.MinimumWidth = 35
        Me.pa_bras.Name = "pa_bras"
        Me.pa_bras.ReadOnly = True
        Me.pa_bras.Width = 35
        '
        'pa_corps
        '
        Me.pa_corps.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.pa_corps.DefaultCellStyle = DataGridViewCellStyle6
        Me.pa_corps.HeaderText = "PA Corps"
        Me.pa_corps.MinimumWidth = 40
        Me.pa_corps.Name = "pa_corps"
        Me.pa_corps.ReadOnly = True
        Me.pa_corps.Width = 40
        '
        'pa_jambes
        '
        Me.pa_jambes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.pa_jambes.DefaultCellStyle = DataGridViewCellStyle7
        Me.pa_jambes.HeaderText = "PA Jambes"
        Me.pa_jambes.MinimumWidth = 45
        Me.pa_jambes.Name = "pa_jambes"
        Me.pa_jambes.ReadOnly = True
        Me.pa_jambes.Width = 45
        '
        'qualité_armure
        '
        Me.qualité_armure.HeaderText = "Qualité"
        Me.qualité_armure.Items.AddRange(New Object() {"Médiocre", "Moyenne", "Bonne", "Exceptionnelle"})
        Me.qualité_armure.MinimumWidth = 6
        Me.qualité_armure.Name = "qualité_armure"
        Me.qualité_armure.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.qualité_armure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.qualité_armure.Width = 82
        '
        'disponibilité_armure
        '
        Me.disponibilité_armure.HeaderText = "Dispo."
        Me.disponibilité_armure.MinimumWidth = 6
        Me.disponibilité_armure.Name = "disponibilité_armure"
        Me.disponibilité_armure.ReadOnly = True
        Me.disponibilité_armure.Visible = False
        Me.disponibilité_armure.Width = 43
        '
        'id_armure
        '
        Me.id_armure.HeaderText = "id"
        Me.id_armure.MinimumWidth = 6
        Me.id_armure.Name = "id_armure"
        Me.id_armure.ReadOnly = True
        Me.id_armure.Visible = False
        Me.id_armure.Width = 40
        '
        'index_armure
        '
        Me.index_armure.HeaderText = "index"
        Me.index_armure.MinimumWidth = 6
        Me.index_armure.Name = "index_armure"
        Me.index_armure.ReadOnly = True
        Me.index_armure.Visible = False
        Me.index_armure.Width = 57
        '
        'suppr_armure
        '
        Me.suppr_armure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.suppr_armure.HeaderText = "Supp. Arm."
        Me.suppr_armure.MinimumWidth = 35
        Me.suppr_armure.Name = "suppr_armure"
        Me.suppr_armure.ReadOnly = True
        Me.suppr_armure.Text = "-"
        Me.suppr_armure.ToolTipText = "Supprimer une armuree"
        Me.suppr_armure.UseColumnTextForButtonValue = True
        Me.suppr_armure.Width = 35
        '
        'armure_portée
        '
        Me.armure_portée.FalseValue = "toto"
        Me.armure_portée.HeaderText = "Portée ?"
        Me.armure_portée.MinimumWidth = 55
        Me.armure_portée.Name = "armure_portée"
        Me.armure_portée.TrueValue = "titi"
        Me.armure_portée.Width = 68
        '
        'description_armure
        '
        Me.description_armure.HeaderText = "Description"
        Me.description_armure.MinimumWidth = 6
        Me.description_armure.Name = "description_armure"
        Me.description_armure.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.description_armure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.description_armure.Width = 85
        '
        'bouton_ajout_armure
        '
        Me.bouton_ajout_armure.AutoSize = True
        Me.bouton_ajout_armure.Enabled = False
        Me.bouton_ajout_armure.Location = New System.Drawing.Point(8, 154)
        Me.bouton_ajout_armure.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_ajout_armure.Name = "bouton_ajout_armure"
        Me.bouton_ajout_armure.Size = New System.Drawing.Size(200, 33)
        Me.bouton_ajout_armure.TabIndex = 18
        Me.bouton_ajout_armure.Text = "Ajouter une armure"
        Me.bouton_ajout_armure.UseVisualStyleBackColor = True
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.DataGridView_armes)
        Me.GroupBox33.Controls.Add(Me.bouton_ajout_arme_distance)
        Me.GroupBox33.Controls.Add(Me.bouton_ajout_arme_cac)
        Me.GroupBox33.Location = New System.Drawing.Point(25, 17)
        Me.GroupBox33.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox33.Size = New System.Drawing.Size(1711, 287)
        Me.GroupBox33.TabIndex = 13
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "Armes"
        '
        'DataGridView_armes
        '
        Me.DataGridView_armes.AllowUserToAddRows = False
        Me.DataGridView_armes.AllowUserToResizeRows = False
        Me.DataGridView_armes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView_armes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_armes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nom_arme, Me.genre_arme, Me.type_arme, Me.groupe_arme, Me.portée_arme, Me.modes_arme, Me.dégâts_arme, Me.type_dégâts_arme, Me.pénétration_arme, Me.autonomie_arme, Me.rechargement_arme, Me.qualité_arme, Me.accessoires_arme, Me.attributs_arme, Me.id_arme, Me.index_arme, Me.ajout_accessoire_arme, Me.suppr_accessoire_arme, Me.ajout_attribut_arme, Me.suppr_attribut_arme, Me.supprimer_arme, Me.description_arme})
        Me.DataGridView_armes.Location = New System.Drawing.Point(12, 23)
        Me.DataGridView_armes.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView_armes.MultiSelect = False
        Me.DataGridView_armes.Name = "DataGridView_armes"
        Me.DataGridView_armes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView_armes.RowHeadersVisible = False
        Me.DataGridView_armes.RowHeadersWidth = 51
        Me.DataGridView_armes.Size = New System.Drawing.Size(1607, 219)
        Me.DataGridView_armes.TabIndex = 19
        '
        'nom_arme
        '
        Me.nom_arme.Frozen = True
        Me.nom_arme.HeaderText = "Nom"
        Me.nom_arme.MinimumWidth = 6
        Me.nom_arme.Name = "nom_arme"
        Me.nom_arme.Width = 66
        '
        'genre_arme
        '
        Me.genre_arme.HeaderText = "Genre"
        Me.genre_arme.MinimumWidth = 6
        Me.genre_arme.Name = "genre_arme"
        Me.genre_arme.ReadOnly = True
        Me.genre_arme.Width = 77
        '
        'type_arme
        '
        Me.type_arme.HeaderText = "Type"
        Me.type_arme.MinimumWidth = 6
        Me.type_arme.Name = "type_arme"
        Me.type_arme.ReadOnly = True
        Me.type_arme.Width = 69
        '
        'groupe_arme
        '
        Me.groupe_arme.HeaderText = "Groupe"
        Me.groupe_arme.MinimumWidth = 6
        Me.groupe_arme.Name = "groupe_arme"
        Me.groupe_arme.ReadOnly = True
        Me.groupe_arme.Width = 85
        '
        'portée_arme
        '
        Me.portée_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.portée_arme.HeaderText = "Portée"
        Me.portée_arme.MinimumWidth = 42
        Me.portée_arme.Name = "portée_arme"
        Me.portée_arme.ReadOnly = True
        Me.portée_arme.Width = 42
        '
        'modes_arme
        '
        Me.modes_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.modes_arme.HeaderText = "Modes"
        Me.modes_arme.MinimumWidth = 42
        Me.modes_arme.Name = "modes_arme"
        Me.modes_arme.ReadOnly = True
        Me.modes_arme.Width = 42
        '
        'dégâts_arme
        '
        Me.dégâts_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.dégâts_arme.HeaderText = "Dégâts"
        Me.dégâts_arme.MinimumWidth = 6
        Me.dégâts_arme.Name = "dégâts_arme"
        Me.dégâts_arme.ReadOnly = True
        Me.dégâts_arme.Width = 6
        '
        'type_dégâts_arme
        '
        Me.type_dégâts_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.type_dégâts_arme.HeaderText = "T."
        Me.type_dégâts_arme.MinimumWidth = 7
        Me.type_dégâts_arme.Name = "type_dégâts_arme"
        Me.type_dégâts_arme.ReadOnly = True
        Me.type_dégâts_arme.ToolTipText = "Type de Dégâts"
        Me.type_dégâts_arme.Width = 7
        '
        'pénétration_arme
        '
        Me.pénétration_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.pénétration_arme.DefaultCellStyle = DataGridViewCellStyle8
        Me.pénétration_arme.HeaderText = "Pén."
        Me.pénétration_arme.MinimumWidth = 35
        Me.pénétration_arme.Name = "pénétration_arme"
        Me.pénétration_arme.ReadOnly = True
        Me.pénétration_arme.ToolTipText = "Pénétration"
        Me.pénétration_arme.Width = 35
        '
        'autonomie_arme
        '
        Me.autonomie_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.autonomie_arme.DefaultCellStyle = DataGridViewCellStyle9
        Me.autonomie_arme.HeaderText = "AT"
        Me.autonomie_arme.MinimumWidth = 25
        Me.autonomie_arme.Name = "autonomie_arme"
        Me.autonomie_arme.ReadOnly = True
        Me.autonomie_arme.ToolTipText = "Autonomie"
        Me.autonomie_arme.Width = 25
        '
        'rechargement_arme
        '
        Me.rechargement_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.rechargement_arme.DefaultCellStyle = DataGridViewCellStyle10
        Me.rechargement_arme.HeaderText = "Rech."
        Me.rechargement_arme.MinimumWidth = 38
        Me.rechargement_arme.Name = "rechargement_arme"
        Me.rechargement_arme.ReadOnly = True
        Me.rechargement_arme.ToolTipText = "Rechargement"
        Me.rechargement_arme.Width = 38
        '
        'qualité_arme
        '
        Me.qualité_arme.HeaderText = "Qualité"
        Me.qualité_arme.Items.AddRange(New Object() {"Médiocre", "Moyenne", "Bonne", "Exceptionnelle"})
        Me.qualité_arme.MinimumWidth = 6
        Me.qualité_arme.Name = "qualité_arme"
        Me.qualité_arme.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.qualité_arme.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.qualité_arme.Width = 82
        '
        'accessoires_arme
        '
        Me.accessoires_arme.HeaderText = "Accessoires"
        Me.accessoires_arme.MinimumWidth = 6
        Me.accessoires_arme.Name = "accessoires_arme"
        Me.accessoires_arme.ReadOnly = True
        Me.accessoires_arme.ToolTipText = "Accessoires"
        Me.accessoires_arme.Width = 113
        '
        'attributs_arme
        '
        Me.attributs_arme.HeaderText = "Attributs"
        Me.attributs_arme.MinimumWidth = 6
        Me.attributs_arme.Name = "attributs_arme"
        Me.attributs_arme.ReadOnly = True
        Me.attributs_arme.ToolTipText = "Attributs"
        Me.attributs_arme.Width = 89
        '
        'id_arme
        '
        Me.id_arme.HeaderText = "id"
        Me.id_arme.MinimumWidth = 6
        Me.id_arme.Name = "id_arme"
        Me.id_arme.ReadOnly = True
        Me.id_arme.Visible = False
        Me.id_arme.Width = 40
        '
        'index_arme
        '
        Me.index_arme.HeaderText = "index"
        Me.index_arme.MinimumWidth = 6
        Me.index_arme.Name = "index_arme"
        Me.index_arme.ReadOnly = True
        Me.index_arme.Visible = False
        Me.index_arme.Width = 57
        '
        'ajout_accessoire_arme
        '
        Me.ajout_accessoire_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ajout_accessoire_arme.HeaderText = "Ajout Acc."
        Me.ajout_accessoire_arme.MinimumWidth = 35
        Me.ajout_accessoire_arme.Name = "ajout_accessoire_arme"
        Me.ajout_accessoire_arme.ReadOnly = True
        Me.ajout_accessoire_arme.Text = "+"
        Me.ajout_accessoire_arme.ToolTipText = "Ajouter un accessoire"
        Me.ajout_accessoire_arme.UseColumnTextForButtonValue = True
        Me.ajout_accessoire_arme.Width = 35
        '
        'suppr_accessoire_arme
        '
        Me.suppr_accessoire_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.suppr_accessoire_arme.HeaderText = "Suppr. Acc."
        Me.suppr_accessoire_arme.MinimumWidth = 40
        Me.suppr_accessoire_arme.Name = "suppr_accessoire_arme"
        Me.suppr_accessoire_arme.ReadOnly = True
        Me.suppr_accessoire_arme.Text = "-"
        Me.suppr_accessoire_arme.ToolTipText = "Supprimer un accessoire"
        Me.suppr_accessoire_arme.UseColumnTextForButtonValue = True
        Me.suppr_accessoire_arme.Width = 40
        '
        'ajout_attribut_arme
        '
        Me.ajout_attribut_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ajout_attribut_arme.HeaderText = "Ajout Att."
        Me.ajout_attribut_arme.MinimumWidth = 35
        Me.ajout_attribut_arme.Name = "ajout_attribut_arme"
        Me.ajout_attribut_arme.ReadOnly = True
        Me.ajout_attribut_arme.Text = "+"
        Me.ajout_attribut_arme.ToolTipText = "Ajouter un attribut"
        Me.ajout_attribut_arme.UseColumnTextForButtonValue = True
        Me.ajout_attribut_arme.Width = 35
        '
        'suppr_attribut_arme
        '
        Me.suppr_attribut_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.suppr_attribut_arme.HeaderText = "Suppr. Att."
        Me.suppr_attribut_arme.MinimumWidth = 40
        Me.suppr_attribut_arme.Name = "suppr_attribut_arme"
        Me.suppr_attribut_arme.ReadOnly = True
        Me.suppr_attribut_arme.Text = "-"
        Me.suppr_attribut_arme.ToolTipText = "Supprimer un attribut"
        Me.suppr_attribut_arme.UseColumnTextForButtonValue = True
        Me.suppr_attribut_arme.Width = 40
        '
        'supprimer_arme
        '
        Me.supprimer_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.supprimer_arme.HeaderText = "Supp. Arme"
        Me.supprimer_arme.MinimumWidth = 35
        Me.supprimer_arme.Name = "supprimer_arme"
        Me.supprimer_arme.ReadOnly = True
        Me.supprimer_arme.Text = "-"
        Me.supprimer_arme.ToolTipText = "Supprimer une arme"
        Me.supprimer_arme.UseColumnTextForButtonValue = True
        Me.supprimer_arme.Width = 35
        '
        'description_arme
        '
        Me.description_arme.HeaderText = "Description"
        Me.description_arme.MinimumWidth = 6
        Me.description_arme.Name = "description_arme"
        Me.description_arme.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.description_arme.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.description_arme.Width = 85
        '
        'bouton_ajout_arme_distance
        '
        Me.bouton_ajout_arme_distance.AutoSize = True
        Me.bouton_ajout_arme_distance.Enabled = False
        Me.bouton_ajout_arme_distance.Location = New System.Drawing.Point(335, 251)
        Me.bouton_ajout_arme_distance.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_ajout_arme_distance.Name = "bouton_ajout_arme_distance"
        Me.bouton_ajout_arme_distance.Size = New System.Drawing.Size(261, 33)
        Me.bouton_ajout_arme_distance.TabIndex = 18
        Me.bouton_ajout_arme_distance.Tag = "distance"
        Me.bouton_ajout_arme_distance.Text = "Ajouter une arme à distance"
        Me.bouton_ajout_arme_distance.UseVisualStyleBackColor = True
        '
        'bouton_ajout_arme_cac
        '
        Me.bouton_ajout_arme_cac.AutoSize = True
        Me.bouton_ajout_arme_cac.Enabled = False
        Me.bouton_ajout_arme_cac.Location = New System.Drawing.Point(11, 251)
        Me.bouton_ajout_arme_cac.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_ajout_arme_cac.Name = "bouton_ajout_arme_cac"
        Me.bouton_ajout_arme_cac.Size = New System.Drawing.Size(316, 33)
        Me.bouton_ajout_arme_cac.TabIndex = 17
        Me.bouton_ajout_arme_cac.Tag = "corps à corps"
        Me.bouton_ajout_arme_cac.Text = "Ajouter une arme de corps à corps"
        Me.bouton_ajout_arme_cac.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.Bouton_ajout_equipement_libre)
        Me.GroupBox22.Controls.Add(Me.Bouton_suppr_equipement)
        Me.GroupBox22.Controls.Add(Me.Bouton_ajout_equipement)
        Me.GroupBox22.Controls.Add(Me.ListBox_équipements)
        Me.GroupBox22.Location = New System.Drawing.Point(25, 516)
        Me.GroupBox22.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox22.Size = New System.Drawing.Size(471, 300)
        Me.GroupBox22.TabIndex = 11
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Equipement"
        '
        'Bouton_ajout_equipement_libre
        '
        Me.Bouton_ajout_equipement_libre.AutoSize = True
        Me.Bouton_ajout_equipement_libre.Location = New System.Drawing.Point(8, 263)
        Me.Bouton_ajout_equipement_libre.Margin = New System.Windows.Forms.Padding(4)
        Me.Bouton_ajout_equipement_libre.Name = "Bouton_ajout_equipement_libre"
        Me.Bouton_ajout_equipement_libre.Size = New System.Drawing.Size(256, 33)
        Me.Bouton_ajout_equipement_libre.TabIndex = 21
        Me.Bouton_ajout_equipement_libre.Text = "Ajouter un équipement libre"
        Me.Bouton_ajout_equipement_libre.UseVisualStyleBackColor = True
        '
        'Bouton_suppr_equipement
        '
        Me.Bouton_suppr_equipement.AutoSize = True
        Me.Bouton_suppr_equipement.Location = New System.Drawing.Point(273, 228)
        Me.Bouton_suppr_equipement.Margin = New System.Windows.Forms.Padding(4)
        Me.Bouton_suppr_equipement.Name = "Bouton_suppr_equipement"
        Me.Bouton_suppr_equipement.Size = New System.Drawing.Size(249, 33)
        Me.Bouton_suppr_equipement.TabIndex = 20
        Me.Bouton_suppr_equipement.Text = "Supprimer de l'équipement"
        Me.Bouton_suppr_equipement.UseVisualStyleBackColor = True
        '
        'Bouton_ajout_equipement
        '
        Me.Bouton_ajout_equipement.AutoSize = True
        Me.Bouton_ajout_equipement.Location = New System.Drawing.Point(8, 228)
        Me.Bouton_ajout_equipement.Margin = New System.Windows.Forms.Padding(4)
        Me.Bouton_ajout_equipement.Name = "Bouton_ajout_equipement"
        Me.Bouton_ajout_equipement.Size = New System.Drawing.Size(223, 33)
        Me.Bouton_ajout_equipement.TabIndex = 19
        Me.Bouton_ajout_equipement.Text = "Ajouter de l'équipement"
        Me.Bouton_ajout_equipement.UseVisualStyleBackColor = True
        '
        'ListBox_équipements
        '
        Me.ListBox_équipements.FormattingEnabled = True
        Me.ListBox_équipements.ItemHeight = 16
        Me.ListBox_équipements.Location = New System.Drawing.Point(8, 23)
        Me.ListBox_équipements.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox_équipements.Name = "ListBox_équipements"
        Me.ListBox_équipements.Size = New System.Drawing.Size(453, 196)
        Me.ListBox_équipements.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.bouton_supprimer_cyber)
        Me.GroupBox1.Controls.Add(Me.bouton_ajouter_cyber)
        Me.GroupBox1.Controls.Add(Me.ListBox_cyber)
        Me.GroupBox1.Location = New System.Drawing.Point(496, 516)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(584, 300)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Implants et Cybernétique"
        '
        'bouton_supprimer_cyber
        '
        Me.bouton_supprimer_cyber.Enabled = False
        Me.bouton_supprimer_cyber.Location = New System.Drawing.Point(319, 263)
        Me.bouton_supprimer_cyber.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_supprimer_cyber.Name = "bouton_supprimer_cyber"
        Me.bouton_supprimer_cyber.Size = New System.Drawing.Size(253, 28)
        Me.bouton_supprimer_cyber.TabIndex = 11
        Me.bouton_supprimer_cyber.Text = "Supprimer un élément cybernétique"
        Me.bouton_supprimer_cyber.UseVisualStyleBackColor = True
        '
        'bouton_ajouter_cyber
        '
        Me.bouton_ajouter_cyber.Location = New System.Drawing.Point(8, 263)
        Me.bouton_ajouter_cyber.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_ajouter_cyber.Name = "bouton_ajouter_cyber"
        Me.bouton_ajouter_cyber.Size = New System.Drawing.Size(241, 28)
        Me.bouton_ajouter_cyber.TabIndex = 10
        Me.bouton_ajouter_cyber.Text = "Ajouter un élément cybernétique"
        Me.bouton_ajouter_cyber.UseVisualStyleBackColor = True
        '
        'ListBox_cyber
        '
        Me.ListBox_cyber.FormattingEnabled = True
        Me.ListBox_cyber.ItemHeight = 16
        Me.ListBox_cyber.Location = New System.Drawing.Point(8, 23)
        Me.ListBox_cyber.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox_cyber.Name = "ListBox_cyber"
        Me.ListBox_cyber.Size = New System.Drawing.Size(563, 228)
        Me.ListBox_cyber.TabIndex = 9
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Textbox_Trones)
        Me.GroupBox10.Controls.Add(Me.Label73)
        Me.GroupBox10.Controls.Add(Me.Label_revenus)
        Me.GroupBox10.Controls.Add(Me.Label65)
        Me.GroupBox10.Controls.Add(Me.Label47)
        Me.GroupBox10.Location = New System.Drawing.Point(25, 823)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Size = New System.Drawing.Size(399, 85)
        Me.GroupBox10.TabIndex = 8
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Argent"
        '
        'Textbox_Trones
        '
        Me.Textbox_Trones.Location = New System.Drawing.Point(107, 23)
        Me.Textbox_Trones.Margin = New System.Windows.Forms.Padding(4)
        Me.Textbox_Trones.Name = "Textbox_Trones"
        Me.Textbox_Trones.Size = New System.Drawing.Size(117, 22)
        Me.Textbox_Trones.TabIndex = 5
        Me.Textbox_Trones.Text = "0"
        Me.Textbox_Trones.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(233, 50)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(102, 17)
        Me.Label73.TabIndex = 4
        Me.Label73.Text = "trônes / mois"
        '
        'Label_revenus
        '
        Me.Label_revenus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_revenus.Location = New System.Drawing.Point(103, 50)
        Me.Label_revenus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_revenus.Name = "Label_revenus"
        Me.Label_revenus.Size = New System.Drawing.Size(123, 16)
        Me.Label_revenus.TabIndex = 3
        Me.Label_revenus.Text = "0"
        Me.Label_revenus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(8, 50)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(81, 17)
        Me.Label65.TabIndex = 2
        Me.Label65.Text = "Revenus :"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(8, 27)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(69, 17)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "Trônes :"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pouvoirs
        '
        Me.pouvoirs.Controls.Add(Me.Label_niveau_psy)
        Me.pouvoirs.Controls.Add(Me.GroupBox26)
        Me.pouvoirs.Controls.Add(Me.GroupBox_pouvoirs)
        Me.pouvoirs.Location = New System.Drawing.Point(4, 25)
        Me.pouvoirs.Margin = New System.Windows.Forms.Padding(4)
        Me.pouvoirs.Name = "pouvoirs"
        Me.pouvoirs.Size = New System.Drawing.Size(1845, 997)
        Me.pouvoirs.TabIndex = 5
        Me.pouvoirs.Text = "Pouvoirs"
        Me.pouvoirs.UseVisualStyleBackColor = True
        '
        'Label_niveau_psy
        '
        Me.Label_niveau_psy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_niveau_psy.Location = New System.Drawing.Point(4, 23)
        Me.Label_niveau_psy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_niveau_psy.Name = "Label_niveau_psy"
        Me.Label_niveau_psy.Size = New System.Drawing.Size(133, 28)
        Me.Label_niveau_psy.TabIndex = 15
        Me.Label_niveau_psy.Text = "Niveau psy : 0"
        Me.Label_niveau_psy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.bouton_rang_pouvoir)
        Me.GroupBox26.Controls.Add(Me.TreeView_pouvoirs_exaltés)
        Me.GroupBox26.Location = New System.Drawing.Point(515, 55)
        Me.GroupBox26.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox26.Size = New System.Drawing.Size(503, 726)
        Me.GroupBox26.TabIndex = 14
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Pouvoirs Exaltés"
        '
        'bouton_rang_pouvoir
        '
        Me.bouton_rang_pouvoir.Location = New System.Drawing.Point(8, 690)
        Me.bouton_rang_pouvoir.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_rang_pouvoir.Name = "bouton_rang_pouvoir"
        Me.bouton_rang_pouvoir.Size = New System.Drawing.Size(263, 28)
        Me.bouton_rang_pouvoir.TabIndex = 1
        Me.bouton_rang_pouvoir.Text = "Débloquer un rang de pouvoir exalté"
        Me.bouton_rang_pouvoir.UseVisualStyleBackColor = True
        '
        'TreeView_pouvoirs_exaltés
        '
        Me.TreeView_pouvoirs_exaltés.Location = New System.Drawing.Point(8, 17)
        Me.TreeView_pouvoirs_exaltés.Margin = New System.Windows.Forms.Padding(4)
        Me.TreeView_pouvoirs_exaltés.Name = "TreeView_pouvoirs_exaltés"
        Me.TreeView_pouvoirs_exaltés.ShowPlusMinus = False
        Me.TreeView_pouvoirs_exaltés.Size = New System.Drawing.Size(480, 665)
        Me.TreeView_pouvoirs_exaltés.TabIndex = 0
        '
        'GroupBox_pouvoirs
        '
        Me.GroupBox_pouvoirs.Controls.Add(Me.TreeView_pouvoirs)
        Me.GroupBox_pouvoirs.Location = New System.Drawing.Point(4, 55)
        Me.GroupBox_pouvoirs.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_pouvoirs.Name = "GroupBox_pouvoirs"
        Me.GroupBox_pouvoirs.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_pouvoirs.Size = New System.Drawing.Size(503, 726)
        Me.GroupBox_pouvoirs.TabIndex = 13
        Me.GroupBox_pouvoirs.TabStop = False
        Me.GroupBox_pouvoirs.Text = "Pouvoirs"
        '
        'TreeView_pouvoirs
        '
        Me.TreeView_pouvoirs.Location = New System.Drawing.Point(8, 17)
        Me.TreeView_pouvoirs.Margin = New System.Windows.Forms.Padding(4)
        Me.TreeView_pouvoirs.Name = "TreeView_pouvoirs"
        Me.TreeView_pouvoirs.ShowPlusMinus = False
        Me.TreeView_pouvoirs.Size = New System.Drawing.Size(480, 701)
        Me.TreeView_pouvoirs.TabIndex = 0
        '
        'folie_et_corruption
        '
        Me.folie_et_corruption.Controls.Add(Me.GroupBox_folie)
        Me.folie_et_corruption.Controls.Add(Me.GroupBox_corruption)
        Me.folie_et_corruption.Location = New System.Drawing.Point(4, 25)
        Me.folie_et_corruption.Margin = New System.Windows.Forms.Padding(4)
        Me.folie_et_corruption.Name = "folie_et_corruption"
        Me.folie_et_corruption.Size = New System.Drawing.Size(1845, 997)
        Me.folie_et_corruption.TabIndex = 6
        Me.folie_et_corruption.Text = "Folie & Corruption"
        Me.folie_et_corruption.UseVisualStyleBackColor = True
        '
        'GroupBox_folie
        '
        Me.GroupBox_folie.Controls.Add(Me.GroupBox11)
        Me.GroupBox_folie.Controls.Add(Me.Label46)
        Me.GroupBox_folie.Controls.Add(Me.bouton_diminuer_folie)
        Me.GroupBox_folie.Controls.Add(Me.bouton_ajout_folie)
        Me.GroupBox_folie.Controls.Add(Me.Label_score_folie)
        Me.GroupBox_folie.Location = New System.Drawing.Point(11, 20)
        Me.GroupBox_folie.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_folie.Name = "GroupBox_folie"
        Me.GroupBox_folie.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_folie.Size = New System.Drawing.Size(375, 318)
        Me.GroupBox_folie.TabIndex = 1
        Me.GroupBox_folie.TabStop = False
        Me.GroupBox_folie.Text = "Folie et Troubles Mentaux"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.ListBox_troubles)
        Me.GroupBox11.Location = New System.Drawing.Point(8, 59)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox11.Size = New System.Drawing.Size(359, 207)
        Me.GroupBox11.TabIndex = 12
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Troubles mentaux"
        '
        'ListBox_troubles
        '
        Me.ListBox_troubles.FormattingEnabled = True
        Me.ListBox_troubles.ItemHeight = 16
        Me.ListBox_troubles.Location = New System.Drawing.Point(8, 23)
        Me.ListBox_troubles.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox_troubles.Name = "ListBox_troubles"
        Me.ListBox_troubles.Size = New System.Drawing.Size(341, 164)
        Me.ListBox_troubles.TabIndex = 4
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(8, 25)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(61, 21)
        Me.Label46.TabIndex = 2
        Me.Label46.Text = "Folie :"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bouton_diminuer_folie
        '
        Me.bouton_diminuer_folie.Enabled = False
        Me.bouton_diminuer_folie.Location = New System.Drawing.Point(8, 273)
        Me.bouton_diminuer_folie.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_diminuer_folie.Name = "bouton_diminuer_folie"
        Me.bouton_diminuer_folie.Size = New System.Drawing.Size(359, 28)
        Me.bouton_diminuer_folie.TabIndex = 11
    End Sub

End Class
