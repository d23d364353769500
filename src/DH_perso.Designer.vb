Partial Class DH_perso
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.bouton_particularité = New System.Windows.Forms.Button
        Me.ComboBox_particularité = New System.Windows.Forms.ComboBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Textbox_Trones = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label_revenus = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.GroupBox_assermentation = New System.Windows.Forms.GroupBox
        Me.TextBox_desc_assermentation = New System.Windows.Forms.TextBox
        Me.Label_assermentation = New System.Windows.Forms.Label
        Me.Bouton_assermentation = New System.Windows.Forms.Button
        Me.ComboBox_assermentation = New System.Windows.Forms.ComboBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.ComboBox_type_nom = New System.Windows.Forms.ComboBox
        Me.bouton_nom = New System.Windows.Forms.Button
        Me.Label_nom = New System.Windows.Forms.Label
        Me.TextBox_nom = New System.Windows.Forms.TextBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.ComboBox_sexe = New System.Windows.Forms.ComboBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.ListBox_desc_traits = New System.Windows.Forms.ListBox
        Me.ListBox_traits = New System.Windows.Forms.ListBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.CheckBox_respect_monde_origine = New System.Windows.Forms.CheckBox
        Me.bouton_valide_carriere = New System.Windows.Forms.Button
        Me.bouton_choix_promotions = New System.Windows.Forms.Button
        Me.bouton_choix_promotion_alternative = New System.Windows.Forms.Button
        Me.ComboBox_carriere = New System.Windows.Forms.ComboBox
        Me.Label_carriere = New System.Windows.Forms.Label
        Me.bouton_aleat_carriere = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.bouton_valide_monde_origine = New System.Windows.Forms.Button
        Me.Label74 = New System.Windows.Forms.Label
        Me.ComboBox_monde_origine = New System.Windows.Forms.ComboBox
        Me.label_monde_origine = New System.Windows.Forms.Label
        Me.bouton_aleat_monde_origine = New System.Windows.Forms.Button
        Me.GroupBox_origine = New System.Windows.Forms.GroupBox
        Me.bouton_valide_origine = New System.Windows.Forms.Button
        Me.desc_origine = New System.Windows.Forms.TextBox
        Me.ComboBox_origine = New System.Windows.Forms.ComboBox
        Me.bouton_aleat_origine = New System.Windows.Forms.Button
        Me.Label_origine = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.bouton_depense_xp = New System.Windows.Forms.Button
        Me.TextBox_montant_xp = New System.Windows.Forms.TextBox
        Me.bouton_ajout_xp = New System.Windows.Forms.Button
        Me.Label_xp_actuel = New System.Windows.Forms.Label
        Me.Label_xp_total = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.GroupBox_corruption = New System.Windows.Forms.GroupBox
        Me.TextBox_folie = New System.Windows.Forms.TextBox
        Me.TextBox_corruption = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.texte_cc = New System.Windows.Forms.TextBox
        Me.texte_ct = New System.Windows.Forms.TextBox
        Me.texte_f = New System.Windows.Forms.TextBox
        Me.texte_e = New System.Windows.Forms.TextBox
        Me.texte_ag = New System.Windows.Forms.TextBox
        Me.texte_int = New System.Windows.Forms.TextBox
        Me.texte_per = New System.Windows.Forms.TextBox
        Me.texte_fm = New System.Windows.Forms.TextBox
        Me.texte_soc = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.base_cc = New System.Windows.Forms.Label
        Me.base_ct = New System.Windows.Forms.Label
        Me.base_f = New System.Windows.Forms.Label
        Me.base_e = New System.Windows.Forms.Label
        Me.base_ag = New System.Windows.Forms.Label
        Me.base_int = New System.Windows.Forms.Label
        Me.base_per = New System.Windows.Forms.Label
        Me.base_fm = New System.Windows.Forms.Label
        Me.base_soc = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.divers_cc = New System.Windows.Forms.Label
        Me.divers_ct = New System.Windows.Forms.Label
        Me.divers_f = New System.Windows.Forms.Label
        Me.divers_e = New System.Windows.Forms.Label
        Me.divers_ag = New System.Windows.Forms.Label
        Me.divers_int = New System.Windows.Forms.Label
        Me.divers_per = New System.Windows.Forms.Label
        Me.divers_fm = New System.Windows.Forms.Label
        Me.divers_soc = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.total_cc = New System.Windows.Forms.Label
        Me.total_ct = New System.Windows.Forms.Label
        Me.total_f = New System.Windows.Forms.Label
        Me.total_e = New System.Windows.Forms.Label
        Me.total_ag = New System.Windows.Forms.Label
        Me.total_int = New System.Windows.Forms.Label
        Me.total_per = New System.Windows.Forms.Label
        Me.total_fm = New System.Windows.Forms.Label
        Me.total_soc = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel
        Me.CheckBox_cc1 = New System.Windows.Forms.CheckBox
        Me.CheckBox_cc2 = New System.Windows.Forms.CheckBox
        Me.CheckBox_cc3 = New System.Windows.Forms.CheckBox
        Me.CheckBox_cc4 = New System.Windows.Forms.CheckBox
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel
        Me.CheckBox_ct1 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ct2 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ct3 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ct4 = New System.Windows.Forms.CheckBox
        Me.FlowLayoutPanel4 = New System.Windows.Forms.FlowLayoutPanel
        Me.CheckBox_f1 = New System.Windows.Forms.CheckBox
        Me.CheckBox_f2 = New System.Windows.Forms.CheckBox
        Me.CheckBox_f3 = New System.Windows.Forms.CheckBox
        Me.CheckBox_f4 = New System.Windows.Forms.CheckBox
        Me.FlowLayoutPanel5 = New System.Windows.Forms.FlowLayoutPanel
        Me.CheckBox_e1 = New System.Windows.Forms.CheckBox
        Me.CheckBox_e2 = New System.Windows.Forms.CheckBox
        Me.CheckBox_e3 = New System.Windows.Forms.CheckBox
        Me.CheckBox_e4 = New System.Windows.Forms.CheckBox
        Me.FlowLayoutPanel6 = New System.Windows.Forms.FlowLayoutPanel
        Me.CheckBox_ag1 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ag2 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ag3 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ag4 = New System.Windows.Forms.CheckBox
        Me.FlowLayoutPanel7 = New System.Windows.Forms.FlowLayoutPanel
        Me.CheckBox_int1 = New System.Windows.Forms.CheckBox
        Me.CheckBox_int2 = New System.Windows.Forms.CheckBox
        Me.CheckBox_int3 = New System.Windows.Forms.CheckBox
        Me.CheckBox_int4 = New System.Windows.Forms.CheckBox
        Me.FlowLayoutPanel8 = New System.Windows.Forms.FlowLayoutPanel
        Me.CheckBox_per1 = New System.Windows.Forms.CheckBox
        Me.CheckBox_per2 = New System.Windows.Forms.CheckBox
        Me.CheckBox_per3 = New System.Windows.Forms.CheckBox
        Me.CheckBox_per4 = New System.Windows.Forms.CheckBox
        Me.FlowLayoutPanel9 = New System.Windows.Forms.FlowLayoutPanel
        Me.CheckBox_fm1 = New System.Windows.Forms.CheckBox
        Me.CheckBox_fm2 = New System.Windows.Forms.CheckBox
        Me.CheckBox_fm3 = New System.Windows.Forms.CheckBox
        Me.CheckBox_fm4 = New System.Windows.Forms.CheckBox
        Me.FlowLayoutPanel10 = New System.Windows.Forms.FlowLayoutPanel
        Me.CheckBox_soc1 = New System.Windows.Forms.CheckBox
        Me.CheckBox_soc2 = New System.Windows.Forms.CheckBox
        Me.CheckBox_soc3 = New System.Windows.Forms.CheckBox
        Me.CheckBox_soc4 = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.caracs_aleat = New System.Windows.Forms.Button
        Me.GroupBox_competences = New System.Windows.Forms.GroupBox
        Me.ListBox_competences = New System.Windows.Forms.ListBox
        Me.FlowLayoutPanel11 = New System.Windows.Forms.FlowLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.ListBox_talents = New System.Windows.Forms.ListBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.CheckBox_jet_tronçonneuses = New System.Windows.Forms.CheckBox
        Me.CheckBox_jet_primitives = New System.Windows.Forms.CheckBox
        Me.CheckBox_jet_énergétiques = New System.Windows.Forms.CheckBox
        Me.CheckBox_jet_decharge = New System.Windows.Forms.CheckBox
        Me.CheckBox_cac_tronçonneuses = New System.Windows.Forms.CheckBox
        Me.CheckBox_cac_primitives = New System.Windows.Forms.CheckBox
        Me.CheckBox_cac_énergétiques = New System.Windows.Forms.CheckBox
        Me.CheckBox_cac_decharge = New System.Windows.Forms.CheckBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CheckBox_lourdes_lanceurs = New System.Windows.Forms.CheckBox
        Me.CheckBox_base_lanceurs = New System.Windows.Forms.CheckBox
        Me.CheckBox_poing_lanceurs = New System.Windows.Forms.CheckBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.CheckBox_lourdes_primitives = New System.Windows.Forms.CheckBox
        Me.CheckBox_lourdes_plasma = New System.Windows.Forms.CheckBox
        Me.CheckBox_lourdes_lf = New System.Windows.Forms.CheckBox
        Me.CheckBox_lourdes_fusion = New System.Windows.Forms.CheckBox
        Me.CheckBox_lourdes_bolts = New System.Windows.Forms.CheckBox
        Me.CheckBox_lourdes_laser = New System.Windows.Forms.CheckBox
        Me.CheckBox_lourdes_ms = New System.Windows.Forms.CheckBox
        Me.CheckBox_base_primitives = New System.Windows.Forms.CheckBox
        Me.CheckBox_base_plasma = New System.Windows.Forms.CheckBox
        Me.CheckBox_base_lf = New System.Windows.Forms.CheckBox
        Me.CheckBox_base_fusion = New System.Windows.Forms.CheckBox
        Me.CheckBox_base_bolts = New System.Windows.Forms.CheckBox
        Me.CheckBox_base_laser = New System.Windows.Forms.CheckBox
        Me.CheckBox_base_ms = New System.Windows.Forms.CheckBox
        Me.CheckBox_poing_primitives = New System.Windows.Forms.CheckBox
        Me.CheckBox_poing_plasma = New System.Windows.Forms.CheckBox
        Me.CheckBox_poing_lf = New System.Windows.Forms.CheckBox
        Me.CheckBox_poing_fusion = New System.Windows.Forms.CheckBox
        Me.CheckBox_poing_bolts = New System.Windows.Forms.CheckBox
        Me.CheckBox_poing_laser = New System.Windows.Forms.CheckBox
        Me.CheckBox_poing_ms = New System.Windows.Forms.CheckBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.CheckBox_pistolet_aiguilles = New System.Windows.Forms.CheckBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.CheckBox_fusil_aiguilles = New System.Windows.Forms.CheckBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.CheckBox_pistolet_lancetoile = New System.Windows.Forms.CheckBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.CheckBox_lancetoile = New System.Windows.Forms.CheckBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.CheckBox_percemuraille = New System.Windows.Forms.CheckBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.CheckBox_pistolet_ondes_choc = New System.Windows.Forms.CheckBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.CheckBox_fusil_graviton = New System.Windows.Forms.CheckBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.CheckBox_radiopurgateur = New System.Windows.Forms.CheckBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Bouton_corpulence = New System.Windows.Forms.Button
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label_desc_corp = New System.Windows.Forms.Label
        Me.TextBox_poids = New System.Windows.Forms.TextBox
        Me.TextBox_taille = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.TextBox_destin = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.TextBox_blessures = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.bouton_yeux = New System.Windows.Forms.Button
        Me.bouton_cheveux = New System.Windows.Forms.Button
        Me.bouton_peau = New System.Windows.Forms.Button
        Me.bouton_age = New System.Windows.Forms.Button
        Me.Label60 = New System.Windows.Forms.Label
        Me.TextBox_yeux = New System.Windows.Forms.TextBox
        Me.TextBox_cheveux = New System.Windows.Forms.TextBox
        Me.TextBox_peau = New System.Windows.Forms.TextBox
        Me.TextBox_age = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label_course = New System.Windows.Forms.Label
        Me.Label_charge = New System.Windows.Forms.Label
        Me.Label_complet = New System.Windows.Forms.Label
        Me.Label_demi = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.xps_nécessaires = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label_titre = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label_nom_promo = New System.Windows.Forms.Label
        Me.Label_débouchés_promo = New System.Windows.Forms.Label
        Me.Label_rang_promo = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Caracs = New System.Windows.Forms.TabPage
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.Label_initiative = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.ListBox_notes = New System.Windows.Forms.ListBox
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.bouton_valide_divination = New System.Windows.Forms.Button
        Me.Label_divination_description = New System.Windows.Forms.Label
        Me.bouton_aleat_divination = New System.Windows.Forms.Button
        Me.Label_score_divination = New System.Windows.Forms.Label
        Me.ComboBox_divination = New System.Windows.Forms.ComboBox
        Me.Monde_carriere = New System.Windows.Forms.TabPage
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.TextBox_desc_amélioration_élite = New System.Windows.Forms.TextBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.bouton_valide_amélioration_élite = New System.Windows.Forms.Button
        Me.Label_cout_amélioration_élite = New System.Windows.Forms.Label
        Me.ComboBox_amélioration_élite = New System.Windows.Forms.ComboBox
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.TextBox_xp_vécues = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.ComboBox_xp_vecues = New System.Windows.Forms.ComboBox
        Me.bouton_valide_xp_vécues = New System.Windows.Forms.Button
        Me.Label_cout_xp_vécues = New System.Windows.Forms.Label
        Me.GroupBox_historique = New System.Windows.Forms.GroupBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.TextBox_desc_historique = New System.Windows.Forms.TextBox
        Me.bouton_valide_historique = New System.Windows.Forms.Button
        Me.Label_cout_historique = New System.Windows.Forms.Label
        Me.ComboBox_historique = New System.Windows.Forms.ComboBox
        Me.comps = New System.Windows.Forms.TabPage
        Me.GroupBox_competences_2 = New System.Windows.Forms.GroupBox
        Me.ListBox_competences_2 = New System.Windows.Forms.ListBox
        Me.FlowLayoutPanel12 = New System.Windows.Forms.FlowLayoutPanel
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.talents = New System.Windows.Forms.TabPage
        Me.GroupBox36 = New System.Windows.Forms.GroupBox
        Me.Label122 = New System.Windows.Forms.Label
        Me.CheckBox_vivisector = New System.Windows.Forms.CheckBox
        Me.Label121 = New System.Windows.Forms.Label
        Me.CheckBox_psymachine_callophe = New System.Windows.Forms.CheckBox
        Me.Label120 = New System.Windows.Forms.Label
        Me.CheckBox_portefeu_morgauth = New System.Windows.Forms.CheckBox
        Me.Label119 = New System.Windows.Forms.Label
        Me.CheckBox_lance_toile_lourd_aegis_redback = New System.Windows.Forms.CheckBox
        Me.CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i = New System.Windows.Forms.CheckBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.CheckBox_lance_aether = New System.Windows.Forms.CheckBox
        Me.CheckBox_pistolet_shuriken = New System.Windows.Forms.CheckBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.CheckBox_ligne_murmure = New System.Windows.Forms.CheckBox
        Me.CheckBox_pistolet_éclat = New System.Windows.Forms.CheckBox
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.CheckBox_matrice_apostatique = New System.Windows.Forms.CheckBox
        Me.CheckBox_pistolet_aiguilles_galvien_belasco = New System.Windows.Forms.CheckBox
        Me.Label113 = New System.Windows.Forms.Label
        Me.CheckBox_perce_coque = New System.Windows.Forms.CheckBox
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.CheckBox_pistol = New System.Windows.Forms.CheckBox
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.CheckBox_lame_empyroconductrice = New System.Windows.Forms.CheckBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.CheckBox_lance_flechettes_cadence_faiseur_veuves = New System.Windows.Forms.CheckBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.CheckBox_gantelets_foudroyants_acreage = New System.Windows.Forms.CheckBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.CheckBox_gantelet_douleur_draethien = New System.Windows.Forms.CheckBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.CheckBox_griffe_furie_scythienne = New System.Windows.Forms.CheckBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.CheckBox_fusil_hrud = New System.Windows.Forms.CheckBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.CheckBox_fusil_long_ranger = New System.Windows.Forms.CheckBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.CheckBox_fusil_éclat = New System.Windows.Forms.CheckBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.CheckBox_fleau_double_penolpass = New System.Windows.Forms.CheckBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.CheckBox_fling = New System.Windows.Forms.CheckBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.CheckBox_disque_acéré_fedrid = New System.Windows.Forms.CheckBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.CheckBox_couteau_verre_fraal = New System.Windows.Forms.CheckBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.CheckBox_coup_tonnerre_volonx = New System.Windows.Forms.CheckBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.CheckBox_chaine_foudroyante_acreage = New System.Windows.Forms.CheckBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.CheckBox_catapulte_shuriken = New System.Windows.Forms.CheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.CheckBox_catapulte_shuriken_vengeur = New System.Windows.Forms.CheckBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.CheckBox_blingfling = New System.Windows.Forms.CheckBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.CheckBox_baton_articulé_fervious = New System.Windows.Forms.CheckBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.CheckBox_arc_mort_xenarque = New System.Windows.Forms.CheckBox
        Me.equipement = New System.Windows.Forms.TabPage
        Me.GroupBox37 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.label_pa_tête = New System.Windows.Forms.Label
        Me.label_pa_jambe_gauche = New System.Windows.Forms.Label
        Me.label_pa_bras_droit = New System.Windows.Forms.Label
        Me.label_pa_jambe_droite = New System.Windows.Forms.Label
        Me.label_pa_corps = New System.Windows.Forms.Label
        Me.label_pa_bras_gauche = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox34 = New System.Windows.Forms.GroupBox
        Me.bouton_ajout_armure = New System.Windows.Forms.Button
        Me.DataGrid_armures = New System.Windows.Forms.DataGridView
        Me.nom_armure = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.type_armure = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pa_tête = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pa_bras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pa_corps = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pa_jambes = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.poids_armure = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.prix_armure = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dispo_armure = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.qualité_armure = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.supprimer_armure = New System.Windows.Forms.DataGridViewButtonColumn
        Me.notes_armures = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.bouton_ajout_arme_distance = New System.Windows.Forms.Button
        Me.bouton_ajout_arme_cac = New System.Windows.Forms.Button
        Me.DataGrid_armes = New System.Windows.Forms.DataGridView
        Me.nom = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.genre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.groupe = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.portée = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.modes = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dégats = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.type_dégats = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pénétration = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.autonomie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.rechargement = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.attributs = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.accessoires = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.poids = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.qualité = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ajout_attribut_arme = New System.Windows.Forms.DataGridViewButtonColumn
        Me.retirer_attribut_arme = New System.Windows.Forms.DataGridViewButtonColumn
        Me.ajout_accessoire = New System.Windows.Forms.DataGridViewButtonColumn
        Me.retirer_accessoire = New System.Windows.Forms.DataGridViewButtonColumn
        Me.supprimer_arme = New System.Windows.Forms.DataGridViewButtonColumn
        Me.modif_bf = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.notes_armes = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.naturelle = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.Bouton_ajout_equipement_libre = New System.Windows.Forms.Button
        Me.Bouton_suppr_equipement = New System.Windows.Forms.Button
        Me.Bouton_ajout_equipement = New System.Windows.Forms.Button
        Me.ListBox_equipement = New System.Windows.Forms.ListBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.bouton_supprimer_cyber = New System.Windows.Forms.Button
        Me.bouton_ajouter_cyber = New System.Windows.Forms.Button
        Me.ListBox_implants_cyber = New System.Windows.Forms.ListBox
        Me.pouvoirs = New System.Windows.Forms.TabPage
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.bouton_choix_pouvoirs_de_discipline = New System.Windows.Forms.Button
        Me.TreeView_pouvoirs_discipline = New System.Windows.Forms.TreeView
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.bouton_choix_discipline = New System.Windows.Forms.Button
        Me.ListBox_disciplines = New System.Windows.Forms.ListBox
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.bouton_aleat_pouvoir_mineur = New System.Windows.Forms.Button
        Me.ListBox_pouvoirs_mineurs = New System.Windows.Forms.ListBox
        Me.bouton_choix_pouvoirs_mineurs = New System.Windows.Forms.Button
        Me.mutations = New System.Windows.Forms.TabPage
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me.ListBox_effets_malignités = New System.Windows.Forms.ListBox
        Me.ListBox_malignités = New System.Windows.Forms.ListBox
        Me.GroupBox31 = New System.Windows.Forms.GroupBox
        Me.bouton_choix_trouble = New System.Windows.Forms.Button
        Me.ListBox_effets_troubles = New System.Windows.Forms.ListBox
        Me.ListBox_troubles = New System.Windows.Forms.ListBox
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.bouton_aleat_mutation = New System.Windows.Forms.Button
        Me.bouton_choix_mutation = New System.Windows.Forms.Button
        Me.ListBox_effets_mutations = New System.Windows.Forms.ListBox
        Me.ListBox_mutations = New System.Windows.Forms.ListBox
        Me.Bonus = New System.Windows.Forms.TabPage
        Me.GroupBox58 = New System.Windows.Forms.GroupBox
        Me.bouton_ajout_plan_carrière = New System.Windows.Forms.Button
        Me.GroupBox43 = New System.Windows.Forms.GroupBox
        Me.GroupBox46 = New System.Windows.Forms.GroupBox
        Me.ComboBox_mutation_majeure_bonus = New System.Windows.Forms.ComboBox
        Me.Bouton_valider_mutation_majeure_bonus = New System.Windows.Forms.Button
        Me.GroupBox47 = New System.Windows.Forms.GroupBox
        Me.ComboBox_malignités_bonus = New System.Windows.Forms.ComboBox
        Me.Bouton_valider_malignités_bonus = New System.Windows.Forms.Button
        Me.GroupBox44 = New System.Windows.Forms.GroupBox
        Me.ComboBox_troubles_mentaux_bonus = New System.Windows.Forms.ComboBox
        Me.Bouton_valider_troubles_mentaux_bonus = New System.Windows.Forms.Button
        Me.GroupBox45 = New System.Windows.Forms.GroupBox
        Me.ComboBox_mutation_mineure_bonus = New System.Windows.Forms.ComboBox
        Me.Bouton_valider_mutation_mineure_bonus = New System.Windows.Forms.Button
        Me.GroupBox40 = New System.Windows.Forms.GroupBox
        Me.GroupBox42 = New System.Windows.Forms.GroupBox
        Me.ComboBox_trait_créature_bonus = New System.Windows.Forms.ComboBox
        Me.Bouton_valider_trait_créature_bonus = New System.Windows.Forms.Button
        Me.GroupBox41 = New System.Windows.Forms.GroupBox
        Me.ComboBox_trait_bonus = New System.Windows.Forms.ComboBox
        Me.Bouton_valider_trait_bonus = New System.Windows.Forms.Button
        Me.GroupBox38 = New System.Windows.Forms.GroupBox
        Me.GroupBox39 = New System.Windows.Forms.GroupBox
        Me.TextBox_bonus_competences = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.ComboBox_bonus_competences_bonus = New System.Windows.Forms.ComboBox
        Me.Bouton_valider_bonus_competences_bonus = New System.Windows.Forms.Button
        Me.GroupBox48 = New System.Windows.Forms.GroupBox
        Me.ComboBox_competences_bonus = New System.Windows.Forms.ComboBox
        Me.Bouton_valider_competences_bonus = New System.Windows.Forms.Button
        Me.GroupBox49 = New System.Windows.Forms.GroupBox
        Me.ComboBox_talent_bonus = New System.Windows.Forms.ComboBox
        Me.Bouton_valider_talent_bonus = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStrip_bouton_sauvegarder = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.FeuilleOfficielleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FeuilleParBridenorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox_assermentation.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox_origine.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox_corruption.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.FlowLayoutPanel4.SuspendLayout()
        Me.FlowLayoutPanel5.SuspendLayout()
        Me.FlowLayoutPanel6.SuspendLayout()
        Me.FlowLayoutPanel7.SuspendLayout()
        Me.FlowLayoutPanel8.SuspendLayout()
        Me.FlowLayoutPanel9.SuspendLayout()
        Me.FlowLayoutPanel10.SuspendLayout()
        Me.GroupBox_competences.SuspendLayout()
        Me.FlowLayoutPanel11.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Caracs.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.Monde_carriere.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox_historique.SuspendLayout()
        Me.comps.SuspendLayout()
        Me.GroupBox_competences_2.SuspendLayout()
        Me.FlowLayoutPanel12.SuspendLayout()
        Me.talents.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.equipement.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox34.SuspendLayout()
        CType(Me.DataGrid_armures, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox33.SuspendLayout()
        CType(Me.DataGrid_armes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pouvoirs.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.mutations.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.Bonus.SuspendLayout()
        Me.GroupBox58.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.bouton_particularité)
        Me.GroupBox17.Controls.Add(Me.ComboBox_particularité)
        Me.GroupBox17.Location = New System.Drawing.Point(561, 14)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(187, 64)
        Me.GroupBox17.TabIndex = 16
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Particularité Physique"
        '
        'bouton_particularité
        '
        Me.bouton_particularité.Enabled = False
        Me.bouton_particularité.Location = New System.Drawing.Point(133, 24)
        Me.bouton_particularité.Name = "bouton_particularité"
        Me.bouton_particularité.Size = New System.Drawing.Size(46, 20)
        Me.bouton_particularité.TabIndex = 1
        Me.bouton_particularité.Text = "Aleat."
        Me.bouton_particularité.UseVisualStyleBackColor = True
        '
        'ComboBox_particularité
        '
        Me.ComboBox_particularité.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_particularité.FormattingEnabled = True
        Me.ComboBox_particularité.Location = New System.Drawing.Point(6, 25)
        Me.ComboBox_particularité.Name = "ComboBox_particularité"
        Me.ComboBox_particularité.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_particularité.TabIndex = 0
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Textbox_Trones)
        Me.GroupBox10.Controls.Add(Me.Label73)
        Me.GroupBox10.Controls.Add(Me.Label_revenus)
        Me.GroupBox10.Controls.Add(Me.Label65)
        Me.GroupBox10.Controls.Add(Me.Label47)
        Me.GroupBox10.Location = New System.Drawing.Point(19, 669)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(299, 69)
        Me.GroupBox10.TabIndex = 8
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Argent"
        '
        'Textbox_Trones
        '
        Me.Textbox_Trones.Location = New System.Drawing.Point(80, 19)
        Me.Textbox_Trones.Name = "Textbox_Trones"
        Me.Textbox_Trones.Size = New System.Drawing.Size(89, 20)
        Me.Textbox_Trones.TabIndex = 5
        Me.Textbox_Trones.Text = "0"
        Me.Textbox_Trones.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(175, 41)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(81, 13)
        Me.Label73.TabIndex = 4
        Me.Label73.Text = "trônes / mois"
        '
        'Label_revenus
        '
        Me.Label_revenus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_revenus.Location = New System.Drawing.Point(77, 41)
        Me.Label_revenus.Name = "Label_revenus"
        Me.Label_revenus.Size = New System.Drawing.Size(92, 13)
        Me.Label_revenus.TabIndex = 3
        Me.Label_revenus.Text = "0"
        Me.Label_revenus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(6, 41)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(65, 13)
        Me.Label65.TabIndex = 2
        Me.Label65.Text = "Revenus :"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(6, 22)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(54, 13)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "Trônes :"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox_assermentation
        '
        Me.GroupBox_assermentation.Controls.Add(Me.TextBox_desc_assermentation)
        Me.GroupBox_assermentation.Controls.Add(Me.Label_assermentation)
        Me.GroupBox_assermentation.Controls.Add(Me.Bouton_assermentation)
        Me.GroupBox_assermentation.Controls.Add(Me.ComboBox_assermentation)
        Me.GroupBox_assermentation.Location = New System.Drawing.Point(26, 601)
        Me.GroupBox_assermentation.Name = "GroupBox_assermentation"
        Me.GroupBox_assermentation.Size = New System.Drawing.Size(306, 123)
        Me.GroupBox_assermentation.TabIndex = 8
        Me.GroupBox_assermentation.TabStop = False
        Me.GroupBox_assermentation.Text = "Assermentation"
        '
        'TextBox_desc_assermentation
        '
        Me.TextBox_desc_assermentation.BackColor = System.Drawing.Color.White
        Me.TextBox_desc_assermentation.Location = New System.Drawing.Point(10, 52)
        Me.TextBox_desc_assermentation.Multiline = True
        Me.TextBox_desc_assermentation.Name = "TextBox_desc_assermentation"
        Me.TextBox_desc_assermentation.ReadOnly = True
        Me.TextBox_desc_assermentation.Size = New System.Drawing.Size(286, 65)
        Me.TextBox_desc_assermentation.TabIndex = 14
        '
        'Label_assermentation
        '
        Me.Label_assermentation.Location = New System.Drawing.Point(209, 25)
        Me.Label_assermentation.Name = "Label_assermentation"
        Me.Label_assermentation.Size = New System.Drawing.Size(26, 21)
        Me.Label_assermentation.TabIndex = 12
        Me.Label_assermentation.Text = "(00)"
        Me.Label_assermentation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bouton_assermentation
        '
        Me.Bouton_assermentation.Enabled = False
        Me.Bouton_assermentation.Location = New System.Drawing.Point(241, 23)
        Me.Bouton_assermentation.Name = "Bouton_assermentation"
        Me.Bouton_assermentation.Size = New System.Drawing.Size(50, 23)
        Me.Bouton_assermentation.TabIndex = 13
        Me.Bouton_assermentation.Text = "Aleat."
        Me.Bouton_assermentation.UseVisualStyleBackColor = True
        '
        'ComboBox_assermentation
        '
        Me.ComboBox_assermentation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_assermentation.Enabled = False
        Me.ComboBox_assermentation.FormattingEnabled = True
        Me.ComboBox_assermentation.Location = New System.Drawing.Point(10, 25)
        Me.ComboBox_assermentation.Name = "ComboBox_assermentation"
        Me.ComboBox_assermentation.Size = New System.Drawing.Size(193, 21)
        Me.ComboBox_assermentation.TabIndex = 0
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.GroupBox28)
        Me.GroupBox9.Controls.Add(Me.bouton_nom)
        Me.GroupBox9.Controls.Add(Me.Label_nom)
        Me.GroupBox9.Controls.Add(Me.TextBox_nom)
        Me.GroupBox9.Controls.Add(Me.GroupBox8)
        Me.GroupBox9.Location = New System.Drawing.Point(12, 9)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(313, 126)
        Me.GroupBox9.TabIndex = 5
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Nom"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.ComboBox_type_nom)
        Me.GroupBox28.Location = New System.Drawing.Point(166, 16)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(137, 51)
        Me.GroupBox28.TabIndex = 6
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "Type de Nom"
        '
        'ComboBox_type_nom
        '
        Me.ComboBox_type_nom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_type_nom.FormattingEnabled = True
        Me.ComboBox_type_nom.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_type_nom.Name = "ComboBox_type_nom"
        Me.ComboBox_type_nom.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_type_nom.TabIndex = 2
        '
        'bouton_nom
        '
        Me.bouton_nom.Location = New System.Drawing.Point(6, 45)
        Me.bouton_nom.Name = "bouton_nom"
        Me.bouton_nom.Size = New System.Drawing.Size(102, 23)
        Me.bouton_nom.TabIndex = 4
        Me.bouton_nom.Text = "Aléatoire"
        Me.bouton_nom.UseVisualStyleBackColor = True
        '
        'Label_nom
        '
        Me.Label_nom.Location = New System.Drawing.Point(114, 46)
        Me.Label_nom.Name = "Label_nom"
        Me.Label_nom.Size = New System.Drawing.Size(33, 21)
        Me.Label_nom.TabIndex = 3
        Me.Label_nom.Text = "(00)"
        Me.Label_nom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_nom
        '
        Me.TextBox_nom.Location = New System.Drawing.Point(6, 19)
        Me.TextBox_nom.Name = "TextBox_nom"
        Me.TextBox_nom.Size = New System.Drawing.Size(154, 20)
        Me.TextBox_nom.TabIndex = 1
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.ComboBox_sexe)
        Me.GroupBox8.Location = New System.Drawing.Point(166, 71)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(137, 46)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Sexe"
        '
        'ComboBox_sexe
        '
        Me.ComboBox_sexe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_sexe.FormattingEnabled = True
        Me.ComboBox_sexe.Items.AddRange(New Object() {"Féminin", "Masculin"})
        Me.ComboBox_sexe.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_sexe.Name = "ComboBox_sexe"
        Me.ComboBox_sexe.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_sexe.Sorted = True
        Me.ComboBox_sexe.TabIndex = 3
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ListBox_desc_traits)
        Me.GroupBox5.Controls.Add(Me.ListBox_traits)
        Me.GroupBox5.Location = New System.Drawing.Point(26, 229)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(772, 95)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Traits"
        '
        'ListBox_desc_traits
        '
        Me.ListBox_desc_traits.FormattingEnabled = True
        Me.ListBox_desc_traits.HorizontalScrollbar = True
        Me.ListBox_desc_traits.Location = New System.Drawing.Point(149, 16)
        Me.ListBox_desc_traits.Name = "ListBox_desc_traits"
        Me.ListBox_desc_traits.Size = New System.Drawing.Size(611, 69)
        Me.ListBox_desc_traits.TabIndex = 13
        '
        'ListBox_traits
        '
        Me.ListBox_traits.FormattingEnabled = True
        Me.ListBox_traits.Location = New System.Drawing.Point(3, 16)
        Me.ListBox_traits.Name = "ListBox_traits"
        Me.ListBox_traits.Size = New System.Drawing.Size(140, 69)
        Me.ListBox_traits.Sorted = True
        Me.ListBox_traits.TabIndex = 12
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.CheckBox_respect_monde_origine)
        Me.GroupBox7.Controls.Add(Me.bouton_valide_carriere)
        Me.GroupBox7.Controls.Add(Me.bouton_choix_promotions)
        Me.GroupBox7.Controls.Add(Me.bouton_choix_promotion_alternative)
        Me.GroupBox7.Controls.Add(Me.ComboBox_carriere)
        Me.GroupBox7.Controls.Add(Me.Label_carriere)
        Me.GroupBox7.Controls.Add(Me.bouton_aleat_carriere)
        Me.GroupBox7.Location = New System.Drawing.Point(26, 129)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(340, 98)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Carrière"
        '
        'CheckBox_respect_monde_origine
        '
        Me.CheckBox_respect_monde_origine.AutoSize = True
        Me.CheckBox_respect_monde_origine.Checked = True
        Me.CheckBox_respect_monde_origine.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_respect_monde_origine.Enabled = False
        Me.CheckBox_respect_monde_origine.Location = New System.Drawing.Point(199, 21)
        Me.CheckBox_respect_monde_origine.Name = "CheckBox_respect_monde_origine"
        Me.CheckBox_respect_monde_origine.Size = New System.Drawing.Size(135, 17)
        Me.CheckBox_respect_monde_origine.TabIndex = 15
        Me.CheckBox_respect_monde_origine.Text = "Respect monde origine"
        Me.CheckBox_respect_monde_origine.UseVisualStyleBackColor = True
        '
        'bouton_valide_carriere
        '
        Me.bouton_valide_carriere.Enabled = False
        Me.bouton_valide_carriere.Location = New System.Drawing.Point(10, 46)
        Me.bouton_valide_carriere.Name = "bouton_valide_carriere"
        Me.bouton_valide_carriere.Size = New System.Drawing.Size(61, 34)
        Me.bouton_valide_carriere.TabIndex = 14
        Me.bouton_valide_carriere.Text = "Valider"
        Me.bouton_valide_carriere.UseVisualStyleBackColor = True
        '
        'bouton_choix_promotions
        '
        Me.bouton_choix_promotions.Enabled = False
        Me.bouton_choix_promotions.Location = New System.Drawing.Point(140, 46)
        Me.bouton_choix_promotions.Name = "bouton_choix_promotions"
        Me.bouton_choix_promotions.Size = New System.Drawing.Size(86, 34)
        Me.bouton_choix_promotions.TabIndex = 13
        Me.bouton_choix_promotions.Text = "Choix de promotion"
        Me.bouton_choix_promotions.UseVisualStyleBackColor = True
        '
        'bouton_choix_promotion_alternative
        '
        Me.bouton_choix_promotion_alternative.Enabled = False
        Me.bouton_choix_promotion_alternative.Location = New System.Drawing.Point(232, 46)
        Me.bouton_choix_promotion_alternative.Name = "bouton_choix_promotion_alternative"
        Me.bouton_choix_promotion_alternative.Size = New System.Drawing.Size(108, 34)
        Me.bouton_choix_promotion_alternative.TabIndex = 12
        Me.bouton_choix_promotion_alternative.Text = "Choix de promotion alternative"
        Me.bouton_choix_promotion_alternative.UseVisualStyleBackColor = True
        '
        'ComboBox_carriere
        '
        Me.ComboBox_carriere.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_carriere.Enabled = False
        Me.ComboBox_carriere.FormattingEnabled = True
        Me.ComboBox_carriere.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_carriere.Name = "ComboBox_carriere"
        Me.ComboBox_carriere.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_carriere.TabIndex = 9
        '
        'Label_carriere
        '
        Me.Label_carriere.Location = New System.Drawing.Point(162, 19)
        Me.Label_carriere.Name = "Label_carriere"
        Me.Label_carriere.Size = New System.Drawing.Size(26, 21)
        Me.Label_carriere.TabIndex = 10
        Me.Label_carriere.Text = "(00)"
        Me.Label_carriere.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bouton_aleat_carriere
        '
        Me.bouton_aleat_carriere.Enabled = False
        Me.bouton_aleat_carriere.Location = New System.Drawing.Point(77, 46)
        Me.bouton_aleat_carriere.Name = "bouton_aleat_carriere"
        Me.bouton_aleat_carriere.Size = New System.Drawing.Size(57, 34)
        Me.bouton_aleat_carriere.TabIndex = 11
        Me.bouton_aleat_carriere.Text = "Aleat."
        Me.bouton_aleat_carriere.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.bouton_valide_monde_origine)
        Me.GroupBox6.Controls.Add(Me.Label74)
        Me.GroupBox6.Controls.Add(Me.ComboBox_monde_origine)
        Me.GroupBox6.Controls.Add(Me.label_monde_origine)
        Me.GroupBox6.Controls.Add(Me.bouton_aleat_monde_origine)
        Me.GroupBox6.Location = New System.Drawing.Point(26, 28)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(221, 98)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Monde d'origine"
        '
        'bouton_valide_monde_origine
        '
        Me.bouton_valide_monde_origine.Enabled = False
        Me.bouton_valide_monde_origine.Location = New System.Drawing.Point(6, 46)
        Me.bouton_valide_monde_origine.Name = "bouton_valide_monde_origine"
        Me.bouton_valide_monde_origine.Size = New System.Drawing.Size(48, 21)
        Me.bouton_valide_monde_origine.TabIndex = 9
        Me.bouton_valide_monde_origine.Text = "Valider"
        Me.bouton_valide_monde_origine.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(60, 48)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(159, 41)
        Me.Label74.TabIndex = 8
        Me.Label74.Text = "Note : Les mondes uniques ne peuvent être obtenus aléatoirement."
        '
        'ComboBox_monde_origine
        '
        Me.ComboBox_monde_origine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_monde_origine.FormattingEnabled = True
        Me.ComboBox_monde_origine.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_monde_origine.Name = "ComboBox_monde_origine"
        Me.ComboBox_monde_origine.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_monde_origine.Sorted = True
        Me.ComboBox_monde_origine.TabIndex = 5
        '
        'label_monde_origine
        '
        Me.label_monde_origine.Location = New System.Drawing.Point(133, 16)
        Me.label_monde_origine.Name = "label_monde_origine"
        Me.label_monde_origine.Size = New System.Drawing.Size(26, 21)
        Me.label_monde_origine.TabIndex = 7
        Me.label_monde_origine.Text = "(00)"
        Me.label_monde_origine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bouton_aleat_monde_origine
        '
        Me.bouton_aleat_monde_origine.Location = New System.Drawing.Point(165, 19)
        Me.bouton_aleat_monde_origine.Name = "bouton_aleat_monde_origine"
        Me.bouton_aleat_monde_origine.Size = New System.Drawing.Size(50, 23)
        Me.bouton_aleat_monde_origine.TabIndex = 6
        Me.bouton_aleat_monde_origine.Text = "Aleat."
        Me.bouton_aleat_monde_origine.UseVisualStyleBackColor = True
        '
        'GroupBox_origine
        '
        Me.GroupBox_origine.Controls.Add(Me.bouton_valide_origine)
        Me.GroupBox_origine.Controls.Add(Me.desc_origine)
        Me.GroupBox_origine.Controls.Add(Me.ComboBox_origine)
        Me.GroupBox_origine.Controls.Add(Me.bouton_aleat_origine)
        Me.GroupBox_origine.Controls.Add(Me.Label_origine)
        Me.GroupBox_origine.Location = New System.Drawing.Point(253, 28)
        Me.GroupBox_origine.Name = "GroupBox_origine"
        Me.GroupBox_origine.Size = New System.Drawing.Size(295, 98)
        Me.GroupBox_origine.TabIndex = 15
        Me.GroupBox_origine.TabStop = False
        Me.GroupBox_origine.Text = "Origine"
        '
        'bouton_valide_origine
        '
        Me.bouton_valide_origine.Enabled = False
        Me.bouton_valide_origine.Location = New System.Drawing.Point(5, 43)
        Me.bouton_valide_origine.Name = "bouton_valide_origine"
        Me.bouton_valide_origine.Size = New System.Drawing.Size(48, 21)
        Me.bouton_valide_origine.TabIndex = 16
        Me.bouton_valide_origine.Text = "Valider"
        Me.bouton_valide_origine.UseVisualStyleBackColor = True
        '
        'desc_origine
        '
        Me.desc_origine.BackColor = System.Drawing.Color.White
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub
End Class
