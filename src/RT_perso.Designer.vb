Partial Class RT_perso
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.onglet_caractéristiques = New System.Windows.Forms.TabPage()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.Label_poussé = New System.Windows.Forms.Label()
        Me.Label_porté = New System.Windows.Forms.Label()
        Me.Label_soulevé = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.Label_influence = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.ListBox_notes = New System.Windows.Forms.ListBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ListBox_traits = New System.Windows.Forms.ListBox()
        Me.ListBox_desc_traits = New System.Windows.Forms.ListBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Label_initiative = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.TextBox_blessures = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.GroupBox_corruption = New System.Windows.Forms.GroupBox()
        Me.TextBox_folie = New System.Windows.Forms.TextBox()
        Me.TextBox_corruption = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label_course = New System.Windows.Forms.Label()
        Me.Label_charge = New System.Windows.Forms.Label()
        Me.Label_complet = New System.Windows.Forms.Label()
        Me.Label_demi = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.TextBox_destin = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TextBox_poids = New System.Windows.Forms.TextBox()
        Me.TextBox_taille = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.texte_cc = New System.Windows.Forms.TextBox()
        Me.texte_ct = New System.Windows.Forms.TextBox()
        Me.texte_f = New System.Windows.Forms.TextBox()
        Me.texte_e = New System.Windows.Forms.TextBox()
        Me.texte_ag = New System.Windows.Forms.TextBox()
        Me.texte_int = New System.Windows.Forms.TextBox()
        Me.texte_per = New System.Windows.Forms.TextBox()
        Me.texte_fm = New System.Windows.Forms.TextBox()
        Me.texte_soc = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.base_cc = New System.Windows.Forms.Label()
        Me.base_ct = New System.Windows.Forms.Label()
        Me.base_f = New System.Windows.Forms.Label()
        Me.base_e = New System.Windows.Forms.Label()
        Me.base_ag = New System.Windows.Forms.Label()
        Me.base_int = New System.Windows.Forms.Label()
        Me.base_per = New System.Windows.Forms.Label()
        Me.base_fm = New System.Windows.Forms.Label()
        Me.base_soc = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.divers_cc = New System.Windows.Forms.Label()
        Me.divers_ct = New System.Windows.Forms.Label()
        Me.divers_f = New System.Windows.Forms.Label()
        Me.divers_e = New System.Windows.Forms.Label()
        Me.divers_ag = New System.Windows.Forms.Label()
        Me.divers_int = New System.Windows.Forms.Label()
        Me.divers_per = New System.Windows.Forms.Label()
        Me.divers_fm = New System.Windows.Forms.Label()
        Me.divers_soc = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.total_cc = New System.Windows.Forms.Label()
        Me.total_ct = New System.Windows.Forms.Label()
        Me.total_f = New System.Windows.Forms.Label()
        Me.total_e = New System.Windows.Forms.Label()
        Me.total_ag = New System.Windows.Forms.Label()
        Me.total_int = New System.Windows.Forms.Label()
        Me.total_per = New System.Windows.Forms.Label()
        Me.total_fm = New System.Windows.Forms.Label()
        Me.total_soc = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckBox_cc1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_cc2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_cc3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_cc4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_cc5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_cc6 = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckBox_ct1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ct2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ct3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ct4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ct5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ct6 = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel4 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckBox_f1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_f2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_f3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_f4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_f5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_f6 = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel5 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckBox_e1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_e2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_e3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_e4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_e5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_e6 = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel6 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckBox_ag1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ag2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ag3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ag4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ag5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ag6 = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel7 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckBox_int1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_int2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_int3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_int4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_int5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_int6 = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel8 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckBox_per1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_per2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_per3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_per4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_per5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_per6 = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel9 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckBox_fm1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_fm2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_fm3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_fm4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_fm5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_fm6 = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel10 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckBox_soc1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_soc2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_soc3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_soc4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_soc5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_soc6 = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.caracs_aleat = New System.Windows.Forms.Button()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.bouton_particularité = New System.Windows.Forms.Button()
        Me.ComboBox_particularité = New System.Windows.Forms.ComboBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.bouton_age = New System.Windows.Forms.Button()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.TextBox_yeux = New System.Windows.Forms.TextBox()
        Me.TextBox_cheveux = New System.Windows.Forms.TextBox()
        Me.TextBox_peau = New System.Windows.Forms.TextBox()
        Me.TextBox_age = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.onglet_voie_origines = New System.Windows.Forms.TabPage()
        Me.GroupBox_klan = New System.Windows.Forms.GroupBox()
        Me.Label_klan = New System.Windows.Forms.Label()
        Me.GroupBox_lignées_personnage = New System.Windows.Forms.GroupBox()
        Me.bouton_valide_lignée_perso = New System.Windows.Forms.Button()
        Me.ComboBox_lignée_perso = New System.Windows.Forms.ComboBox()
        Me.bouton_aleat_lignée_perso = New System.Windows.Forms.Button()
        Me.Label_lignée_perso = New System.Windows.Forms.Label()
        Me.GroupBox_lignée_navigator = New System.Windows.Forms.GroupBox()
        Me.bouton_valide_lignée_navigator = New System.Windows.Forms.Button()
        Me.ComboBox_lignée_navigator = New System.Windows.Forms.ComboBox()
        Me.bouton_aleat_lignée_navigator = New System.Windows.Forms.Button()
        Me.Label_lignée_navigator = New System.Windows.Forms.Label()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.TextBox_effet = New System.Windows.Forms.TextBox()
        Me.GroupBox_voie_origines = New System.Windows.Forms.GroupBox()
        Me.GroupBox_carrière = New System.Windows.Forms.GroupBox()
        Me.bouton_valide_carrières = New System.Windows.Forms.Button()
        Me.ComboBox_carrières = New System.Windows.Forms.ComboBox()
        Me.bouton_aleat_carrières = New System.Windows.Forms.Button()
        Me.Label_carrières = New System.Windows.Forms.Label()
        Me.GroupBox_motivations = New System.Windows.Forms.GroupBox()
        Me.bouton_valide_motivations = New System.Windows.Forms.Button()
        Me.ComboBox_motivations = New System.Windows.Forms.ComboBox()
        Me.bouton_aleat_motivations = New System.Windows.Forms.Button()
        Me.Label_motivations = New System.Windows.Forms.Label()
        Me.GroupBox_épreuves = New System.Windows.Forms.GroupBox()
        Me.bouton_valide_épreuves = New System.Windows.Forms.Button()
        Me.ComboBox_épreuves = New System.Windows.Forms.ComboBox()
        Me.bouton_aleat_épreuves = New System.Windows.Forms.Button()
        Me.Label_épreuves = New System.Windows.Forms.Label()
        Me.GroupBox_appel_espace = New System.Windows.Forms.GroupBox()
        Me.bouton_valide_appel_espace = New System.Windows.Forms.Button()
        Me.ComboBox_appel_espace = New System.Windows.Forms.ComboBox()
        Me.bouton_aleat_appel_espace = New System.Windows.Forms.Button()
        Me.Label_appel_espace = New System.Windows.Forms.Label()
        Me.GroupBox_héritage = New System.Windows.Forms.GroupBox()
        Me.bouton_valide_héritage = New System.Windows.Forms.Button()
        Me.ComboBox_héritage = New System.Windows.Forms.ComboBox()
        Me.bouton_aleat_héritage = New System.Windows.Forms.Button()
        Me.Label_héritage = New System.Windows.Forms.Label()
        Me.GroupBox_monde_natal = New System.Windows.Forms.GroupBox()
        Me.bouton_valide_monde_natal = New System.Windows.Forms.Button()
        Me.ComboBox_monde_natal = New System.Windows.Forms.ComboBox()
        Me.bouton_aleat_monde_natal = New System.Windows.Forms.Button()
        Me.Label_monde_natal = New System.Windows.Forms.Label()
        Me.onglet_xp_promo = New System.Windows.Forms.TabPage()
        Me.GroupBox56 = New System.Windows.Forms.GroupBox()
        Me.bouton_modifier_poste_equipage = New System.Windows.Forms.Button()
        Me.bouton_valider_poste_equipage = New System.Windows.Forms.Button()
        Me.ComboBox_poste_equipage = New System.Windows.Forms.ComboBox()
        Me.GroupBox50 = New System.Windows.Forms.GroupBox()
        Me.ListBox_xp_vécues = New System.Windows.Forms.ListBox()
        Me.ComboBox_xp_vécues = New System.Windows.Forms.ComboBox()
        Me.Bouton_xp_vécues = New System.Windows.Forms.Button()
        Me.GroupBox49 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_promotions_alternatives = New System.Windows.Forms.ComboBox()
        Me.bouton_choix_promo_alter = New System.Windows.Forms.Button()
        Me.GroupBox48 = New System.Windows.Forms.GroupBox()
        Me.label_rang8 = New System.Windows.Forms.Label()
        Me.label_rang7 = New System.Windows.Forms.Label()
        Me.label_rang6 = New System.Windows.Forms.Label()
        Me.label_rang5 = New System.Windows.Forms.Label()
        Me.label_rang4 = New System.Windows.Forms.Label()
        Me.label_rang3 = New System.Windows.Forms.Label()
        Me.label_rang2 = New System.Windows.Forms.Label()
        Me.label_rang1 = New System.Windows.Forms.Label()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.xps_nécessaires = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label_titre = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label_nom_promo = New System.Windows.Forms.Label()
        Me.Label_débouchés_promo = New System.Windows.Forms.Label()
        Me.Label_rang_promo = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.bouton_depense_xp = New System.Windows.Forms.Button()
        Me.TextBox_montant_xp = New System.Windows.Forms.TextBox()
        Me.bouton_ajout_xp = New System.Windows.Forms.Button()
        Me.Label_xp_actuel = New System.Windows.Forms.Label()
        Me.Label_xp_total = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.onglet_compétences = New System.Windows.Forms.TabPage()
        Me.GroupBox_competences_2 = New System.Windows.Forms.GroupBox()
        Me.ListBox_competences_2 = New System.Windows.Forms.ListBox()
        Me.FlowLayoutPanel12 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.GroupBox_competences = New System.Windows.Forms.GroupBox()
        Me.ListBox_competences = New System.Windows.Forms.ListBox()
        Me.FlowLayoutPanel11 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.onglet_talents = New System.Windows.Forms.TabPage()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.TextBox_capa_speciale = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox54 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_neurocide = New System.Windows.Forms.CheckBox()
        Me.CheckBox_siffleur_argonite = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.CheckBox_pistolet_éclateur = New System.Windows.Forms.CheckBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.CheckBox_marteau_inertie = New System.Windows.Forms.CheckBox()
        Me.CheckBox_pistolet_impulsions = New System.Windows.Forms.CheckBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.CheckBox_pistolet_lance_toile = New System.Windows.Forms.CheckBox()
        Me.CheckBox_pistolet_aiguilles = New System.Windows.Forms.CheckBox()
        Me.CheckBox_macromarteau = New System.Windows.Forms.CheckBox()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.CheckBox_lanceflechettes = New System.Windows.Forms.CheckBox()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.CheckBox_lanceaiguilles_digital = New System.Windows.Forms.CheckBox()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.CheckBox_lanceflammes_digital = New System.Windows.Forms.CheckBox()
        Me.CheckBox_lanceur_toile_rasoir = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.CheckBox_laser_digital = New System.Windows.Forms.CheckBox()
        Me.CheckBox_lance_toile_lourd = New System.Windows.Forms.CheckBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.CheckBox_lance_flammes_souffle_dragon = New System.Windows.Forms.CheckBox()
        Me.GroupBox53 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_fusil_de_chasse_kroot = New System.Windows.Forms.CheckBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.CheckBox_arbalete_kroot = New System.Windows.Forms.CheckBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.CheckBox_carabine_kroot = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox52 = New System.Windows.Forms.GroupBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.CheckBox_epee_energetique_eldar = New System.Windows.Forms.CheckBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.CheckBox_tisse_mort_eldar = New System.Windows.Forms.CheckBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.CheckBox_rayonneur_eldar = New System.Windows.Forms.CheckBox()
        Me.CheckBox_fusil_solaire_eldar = New System.Windows.Forms.CheckBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.CheckBox_rayonneur_laser_eldar = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.CheckBox_catapulte_shuriken = New System.Windows.Forms.CheckBox()
        Me.CheckBox_baiser_arlequin = New System.Windows.Forms.CheckBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.CheckBox_pistolet_shuriken = New System.Windows.Forms.CheckBox()
        Me.GroupBox51 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_pince_énergétique = New System.Windows.Forms.CheckBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.CheckBox_fouet_a_grot = New System.Windows.Forms.CheckBox()
        Me.CheckBox_alpagueur = New System.Windows.Forms.CheckBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.CheckBox_gros_kikoup = New System.Windows.Forms.CheckBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.CheckBox_kanon_eud_la_mort = New System.Windows.Forms.CheckBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.CheckBox_lance_rokettes = New System.Windows.Forms.CheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.CheckBox_pistol_ork = New System.Windows.Forms.CheckBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.CheckBox_krameur = New System.Windows.Forms.CheckBox()
        Me.CheckBox_gros_fling = New System.Windows.Forms.CheckBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.CheckBox_kikoup_ork = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.CheckBox_fling_ork = New System.Windows.Forms.CheckBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.CheckBox_lame_energetique_avant_bras = New System.Windows.Forms.CheckBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.CheckBox_lacérateur_galthite = New System.Windows.Forms.CheckBox()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.CheckBox_gantelet_assaut = New System.Windows.Forms.CheckBox()
        Me.CheckBox_fusil_sonique_hurleur = New System.Windows.Forms.CheckBox()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.CheckBox_fusil_lance_toile = New System.Windows.Forms.CheckBox()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.CheckBox_fusil_flamme_roquette = New System.Windows.Forms.CheckBox()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.CheckBox_fusil_eclateur = New System.Windows.Forms.CheckBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.CheckBox_fusil_impulsions = New System.Windows.Forms.CheckBox()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.CheckBox_epee_molle = New System.Windows.Forms.CheckBox()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.CheckBox_découpeurs_larn = New System.Windows.Forms.CheckBox()
        Me.CheckBox_coutille_éclats_egarianne = New System.Windows.Forms.CheckBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.CheckBox_carabine_impulsions = New System.Windows.Forms.CheckBox()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.CheckBox_canon_éclair = New System.Windows.Forms.CheckBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.CheckBox_canon_dispersant_meritech = New System.Windows.Forms.CheckBox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.CheckBox_blaster_pointes = New System.Windows.Forms.CheckBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.CheckBox_blaster_flechettes_xenos = New System.Windows.Forms.CheckBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.CheckBox_baton_négociation = New System.Windows.Forms.CheckBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.CheckBox_accelerateur_entropique = New System.Windows.Forms.CheckBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CheckBox_epee_spectrale = New System.Windows.Forms.CheckBox()
        Me.CheckBox_fuseur_digital = New System.Windows.Forms.CheckBox()
        Me.CheckBox_fusil_rayon_crux = New System.Windows.Forms.CheckBox()
        Me.CheckBox_fusil_graviton = New System.Windows.Forms.CheckBox()
        Me.CheckBox_epee_fractale = New System.Windows.Forms.CheckBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.CheckBox_fusil_aiguilles = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_lf_universels = New System.Windows.Forms.CheckBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.CheckBox_lourdes_primitives = New System.Windows.Forms.CheckBox()
        Me.CheckBox_lourdes_lanceurs = New System.Windows.Forms.CheckBox()
        Me.CheckBox_lourdes_plasma = New System.Windows.Forms.CheckBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.CheckBox_lourdes_ms = New System.Windows.Forms.CheckBox()
        Me.CheckBox_lourdes_laser = New System.Windows.Forms.CheckBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.CheckBox_lourdes_bolts = New System.Windows.Forms.CheckBox()
        Me.CheckBox_lourdes_fusion = New System.Windows.Forms.CheckBox()
        Me.CheckBox_lourdes_lf = New System.Windows.Forms.CheckBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.CheckBox_poing_primitives = New System.Windows.Forms.CheckBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.CheckBox_poing_universelles = New System.Windows.Forms.CheckBox()
        Me.CheckBox_poing_ms = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.CheckBox_jet_universelles = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.CheckBox_cac_universelles = New System.Windows.Forms.CheckBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.CheckBox_cac_primitives = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_base_lf = New System.Windows.Forms.CheckBox()
        Me.CheckBox_base_universelles = New System.Windows.Forms.CheckBox()
        Me.CheckBox_base_lanceurs = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.CheckBox_base_ms = New System.Windows.Forms.CheckBox()
        Me.CheckBox_base_primitives = New System.Windows.Forms.CheckBox()
        Me.CheckBox_base_laser = New System.Windows.Forms.CheckBox()
        Me.CheckBox_base_bolts = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ListBox_talents = New System.Windows.Forms.ListBox()
        Me.onglet_équipement = New System.Windows.Forms.TabPage()
        Me.GroupBox57 = New System.Windows.Forms.GroupBox()
        Me.Label_nom_armure_jambe_gauche = New System.Windows.Forms.Label()
        Me.Label_nom_armure_jambe_droite = New System.Windows.Forms.Label()
        Me.Label_nom_armure_corps = New System.Windows.Forms.Label()
        Me.Label_nom_armure_bras_gauche = New System.Windows.Forms.Label()
        Me.Label_nom_armure_bras_droit = New System.Windows.Forms.Label()
        Me.Label_nom_armure_tete = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.label_pa_tête = New System.Windows.Forms.Label()
        Me.Label_poids_armure = New System.Windows.Forms.Label()
        Me.label_pa_bras_droit = New System.Windows.Forms.Label()
        Me.label_pa_jambe_gauche = New System.Windows.Forms.Label()
        Me.label_pa_corps = New System.Windows.Forms.Label()
        Me.label_pa_jambe_droite = New System.Windows.Forms.Label()
        Me.label_pa_bras_gauche = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.bouton_ajout_armure = New System.Windows.Forms.Button()
        Me.DataGrid_armures = New System.Windows.Forms.DataGridView()
        Me.nom_armure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.type_armure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pa_tête = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pa_bras = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pa_corps = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pa_jambes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.poids_armure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dispo_armure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qualité_armure = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.supprimer_armure = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.notes_armures = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.bouton_ajout_arme_distance = New System.Windows.Forms.Button()
        Me.bouton_ajout_arme_cac = New System.Windows.Forms.Button()
        Me.DataGrid_armes = New System.Windows.Forms.DataGridView()
        Me.nom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.modèle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.genre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.groupe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.portée = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.modes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dégats = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.type_dégats = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pénétration = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.autonomie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rechargement = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.attributs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.accessoires = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.poids = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qualité = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ajout_attribut_arme = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.retirer_attribut_arme = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ajout_accessoire = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.retirer_accessoire = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.supprimer_arme = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.modif_bf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.notes_armes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.naturelle = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Bouton_ajout_equipement_libre = New System.Windows.Forms.Button()
        Me.Bouton_suppr_equipement = New System.Windows.Forms.Button()
        Me.Bouton_ajout_equipement = New System.Windows.Forms.Button()
        Me.ListBox_equipement = New System.Windows.Forms.ListBox()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.bouton_supprimer_cyber = New System.Windows.Forms.Button()
        Me.bouton_ajouter_cyber = New System.Windows.Forms.Button()
        Me.ListBox_implants_cyber = New System.Windows.Forms.ListBox()
        Me.onglet_techniques = New System.Windows.Forms.TabPage()
        Me.GroupBox_pouvoirs_navigator = New System.Windows.Forms.GroupBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.GroupBox_pouvoirs_astropathe = New System.Windows.Forms.GroupBox()
        Me.TreeView_pouvoirs = New System.Windows.Forms.TreeView()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.Label_niveau_psy = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.onglet_mutation_folie = New System.Windows.Forms.TabPage()
        Me.GroupBox55 = New System.Windows.Forms.GroupBox()
        Me.ListBox_troubles = New System.Windows.Forms.ListBox()
        Me.GroupBox35 = New System.Windows.Forms.GroupBox()
        Me.ListBox_mutations = New System.Windows.Forms.ListBox()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.ListBox_malignités = New System.Windows.Forms.ListBox()
        Me.onglet_bonus = New System.Windows.Forms.TabPage()
        Me.GroupBox58 = New System.Windows.Forms.GroupBox()
        Me.bouton_ajout_plan_carrière = New System.Windows.Forms.Button()
        Me.GroupBox43 = New System.Windows.Forms.GroupBox()
        Me.GroupBox47 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_malignités_bonus = New System.Windows.Forms.ComboBox()
        Me.Bouton_valider_malignités_bonus = New System.Windows.Forms.Button()
        Me.GroupBox46 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_mutation_navigator_bonus = New System.Windows.Forms.ComboBox()
        Me.Bouton_valider_mutation_navigator_bonus = New System.Windows.Forms.Button()
        Me.GroupBox44 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_troubles_mentaux_bonus = New System.Windows.Forms.ComboBox()
        Me.Bouton_valider_troubles_mentaux_bonus = New System.Windows.Forms.Button()
        Me.GroupBox45 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_mutation_bonus = New System.Windows.Forms.ComboBox()
        Me.Bouton_valider_mutation_bonus = New System.Windows.Forms.Button()
        Me.GroupBox40 = New System.Windows.Forms.GroupBox()
        Me.GroupBox42 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_trait_créature_bonus = New System.Windows.Forms.ComboBox()
        Me.Bouton_valider_trait_créature_bonus = New System.Windows.Forms.Button()
        Me.GroupBox41 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_trait_bonus = New System.Windows.Forms.ComboBox()
        Me.Bouton_valider_trait_bonus = New System.Windows.Forms.Button()
        Me.GroupBox36 = New System.Windows.Forms.GroupBox()
        Me.GroupBox39 = New System.Windows.Forms.GroupBox()
        Me.TextBox_bonus_competences = New System.Windows.Forms.TextBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.ComboBox_bonus_competences_bonus = New System.Windows.Forms.ComboBox()
        Me.Bouton_valider_bonus_competences_bonus = New System.Windows.Forms.Button()
        Me.GroupBox38 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_competences_bonus = New System.Windows.Forms.ComboBox()
        Me.Bouton_valider_competences_bonus = New System.Windows.Forms.Button()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_talent_bonus = New System.Windows.Forms.ComboBox()
        Me.Bouton_valider_talent_bonus = New System.Windows.Forms.Button()
        Me.bouton_annule_dernière_action = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.bouton_générer_pdf = New System.Windows.Forms.Button()
        Me.bouton_sauvegarder = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_type_nom = New System.Windows.Forms.ComboBox()
        Me.bouton_nom = New System.Windows.Forms.Button()
        Me.Label_nom = New System.Windows.Forms.Label()
        Me.TextBox_nom = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_sexe = New System.Windows.Forms.ComboBox()
        Me.TabControl1.SuspendLayout()
        Me.onglet_caractéristiques.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox_corruption.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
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
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.onglet_voie_origines.SuspendLayout()
        Me.GroupBox_klan.SuspendLayout()
        Me.GroupBox_lignées_personnage.SuspendLayout()
        Me.GroupBox_lignée_navigator.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox_carrière.SuspendLayout()
        Me.GroupBox_motivations.SuspendLayout()
        Me.GroupBox_épreuves.SuspendLayout()
        Me.GroupBox_appel_espace.SuspendLayout()
        Me.GroupBox_héritage.SuspendLayout()
        Me.GroupBox_monde_natal.SuspendLayout()
        Me.onglet_xp_promo.SuspendLayout()
        Me.GroupBox56.SuspendLayout()
        Me.GroupBox50.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.onglet_compétences.SuspendLayout()
        Me.GroupBox_competences_2.SuspendLayout()
        Me.FlowLayoutPanel12.SuspendLayout()
        Me.GroupBox_competences.SuspendLayout()
        Me.FlowLayoutPanel11.SuspendLayout()
        Me.onglet_talents.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox54.SuspendLayout()
        Me.GroupBox53.SuspendLayout()
        Me.GroupBox52.SuspendLayout()
        Me.GroupBox51.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.onglet_équipement.SuspendLayout()
        Me.GroupBox57.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox30.SuspendLayout()
        CType(Me.DataGrid_armures, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox33.SuspendLayout()
        CType(Me.DataGrid_armes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.onglet_techniques.SuspendLayout()
        Me.GroupBox_pouvoirs_navigator.SuspendLayout()
        Me.GroupBox_pouvoirs_astropathe.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.onglet_mutation_folie.SuspendLayout()
        Me.GroupBox55.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.onglet_bonus.SuspendLayout()
        Me.GroupBox58.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(145, 17)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(267, 23)
        Me.ProgressBar1.TabIndex = 23
        Me.ProgressBar1.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.onglet_caractéristiques)
        Me.TabControl1.Controls.Add(Me.onglet_voie_origines)
        Me.TabControl1.Controls.Add(Me.onglet_xp_promo)
        Me.TabControl1.Controls.Add(Me.onglet_compétences)
        Me.TabControl1.Controls.Add(Me.onglet_talents)
        Me.TabControl1.Controls.Add(Me.onglet_équipement)
        Me.TabControl1.Controls.Add(Me.onglet_techniques)
        Me.TabControl1.Controls.Add(Me.onglet_mutation_folie)
        Me.TabControl1.Controls.Add(Me.onglet_bonus)
        Me.TabControl1.Location = New System.Drawing.Point(12, 50)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1385, 812)
        Me.TabControl1.TabIndex = 25
        '
        'onglet_caractéristiques
        '
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox9)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox32)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox22)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox21)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox5)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox20)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox14)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox_corruption)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox16)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox13)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox12)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox2)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox17)
        Me.onglet_caractéristiques.Controls.Add(Me.GroupBox15)
        Me.onglet_caractéristiques.Location = New System.Drawing.Point(4, 22)
        Me.onglet_caractéristiques.Name = "onglet_caractéristiques"
        Me.onglet_caractéristiques.Size = New System.Drawing.Size(1377, 786)
        Me.onglet_caractéristiques.TabIndex = 0
        Me.onglet_caractéristiques.Text = "Caractéristiques"
        Me.onglet_caractéristiques.UseVisualStyleBackColor = True
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.Label_poussé)
        Me.GroupBox32.Controls.Add(Me.Label_porté)
        Me.GroupBox32.Controls.Add(Me.Label_soulevé)
        Me.GroupBox32.Controls.Add(Me.Label105)
        Me.GroupBox32.Controls.Add(Me.Label104)
        Me.GroupBox32.Controls.Add(Me.Label103)
        Me.GroupBox32.Location = New System.Drawing.Point(698, 360)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox32.TabIndex = 38
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "Charge"
        '
        'Label_poussé
        '
        Me.Label_poussé.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_poussé.Location = New System.Drawing.Point(73, 63)
        Me.Label_poussé.Name = "Label_poussé"
        Me.Label_poussé.Size = New System.Drawing.Size(61, 13)
        Me.Label_poussé.TabIndex = 5
        Me.Label_poussé.Text = " kgs"
        '
        'Label_porté
        '
        Me.Label_porté.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_porté.Location = New System.Drawing.Point(73, 40)
        Me.Label_porté.Name = "Label_porté"
        Me.Label_porté.Size = New System.Drawing.Size(61, 13)
        Me.Label_porté.TabIndex = 4
        Me.Label_porté.Text = " kgs"
        '
        'Label_soulevé
        '
        Me.Label_soulevé.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_soulevé.Location = New System.Drawing.Point(73, 16)
        Me.Label_soulevé.Name = "Label_soulevé"
        Me.Label_soulevé.Size = New System.Drawing.Size(61, 13)
        Me.Label_soulevé.TabIndex = 3
        Me.Label_soulevé.Text = " kgs"
        '
        'Label105
        '
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(6, 63)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(61, 13)
        Me.Label105.TabIndex = 2
        Me.Label105.Text = "Poussé :"
        '
        'Label104
        '
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(6, 40)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(61, 13)
        Me.Label104.TabIndex = 1
        Me.Label104.Text = "Porté :"
        '
        'Label103
        '
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(6, 16)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(61, 13)
        Me.Label103.TabIndex = 0
        Me.Label103.Text = "Soulevé :"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.Label_influence)
        Me.GroupBox22.Controls.Add(Me.Label80)
        Me.GroupBox22.Location = New System.Drawing.Point(696, 302)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(192, 45)
        Me.GroupBox22.TabIndex = 36
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Influence"
        '
        'Label_influence
        '
        Me.Label_influence.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_influence.Location = New System.Drawing.Point(124, 16)
        Me.Label_influence.Name = "Label_influence"
        Me.Label_influence.Size = New System.Drawing.Size(28, 13)
        Me.Label_influence.TabIndex = 1
        Me.Label_influence.Text = "0"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(6, 16)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(116, 13)
        Me.Label80.TabIndex = 0
        Me.Label80.Text = "Bonus d'influence :"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.ListBox_notes)
        Me.GroupBox21.Location = New System.Drawing.Point(788, 499)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(562, 184)
        Me.GroupBox21.TabIndex = 37
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Notes"
        '
        'ListBox_notes
        '
        Me.ListBox_notes.FormattingEnabled = True
        Me.ListBox_notes.HorizontalScrollbar = True
        Me.ListBox_notes.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_notes.Name = "ListBox_notes"
        Me.ListBox_notes.Size = New System.Drawing.Size(550, 160)
        Me.ListBox_notes.TabIndex = 18
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ListBox_traits)
        Me.GroupBox5.Controls.Add(Me.ListBox_desc_traits)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 499)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(772, 184)
        Me.GroupBox5.TabIndex = 36
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Traits"
        '
        'ListBox_traits
        '
        Me.ListBox_traits.FormattingEnabled = True
        Me.ListBox_traits.HorizontalScrollbar = True
        Me.ListBox_traits.Location = New System.Drawing.Point(6, 16)
        Me.ListBox_traits.Name = "ListBox_traits"
        Me.ListBox_traits.Size = New System.Drawing.Size(143, 160)
        Me.ListBox_traits.TabIndex = 14
        '
        'ListBox_desc_traits
        '
        Me.ListBox_desc_traits.FormattingEnabled = True
        Me.ListBox_desc_traits.HorizontalScrollbar = True
        Me.ListBox_desc_traits.Location = New System.Drawing.Point(155, 16)
        Me.ListBox_desc_traits.Name = "ListBox_desc_traits"
        Me.ListBox_desc_traits.Size = New System.Drawing.Size(611, 160)
        Me.ListBox_desc_traits.TabIndex = 13
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label_initiative)
        Me.GroupBox20.Controls.Add(Me.Label79)
        Me.GroupBox20.Location = New System.Drawing.Point(696, 251)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(192, 45)
        Me.GroupBox20.TabIndex = 35
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Initiative"
        '
        'Label_initiative
        '
        Me.Label_initiative.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_initiative.Location = New System.Drawing.Point(124, 16)
        Me.Label_initiative.Name = "Label_initiative"
        Me.Label_initiative.Size = New System.Drawing.Size(28, 13)
        Me.Label_initiative.TabIndex = 1
        Me.Label_initiative.Text = "0"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(6, 16)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(119, 13)
        Me.Label79.TabIndex = 0
        Me.Label79.Text = "Bonus à l'initiative :"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.TextBox_blessures)
        Me.GroupBox14.Controls.Add(Me.Label55)
        Me.GroupBox14.Location = New System.Drawing.Point(536, 360)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(156, 53)
        Me.GroupBox14.TabIndex = 33
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Blessures"
        '
        'TextBox_blessures
        '
        Me.TextBox_blessures.Location = New System.Drawing.Point(110, 18)
        Me.TextBox_blessures.MaxLength = 2
        Me.TextBox_blessures.Name = "TextBox_blessures"
        Me.TextBox_blessures.Size = New System.Drawing.Size(34, 20)
        Me.TextBox_blessures.TabIndex = 1
        Me.TextBox_blessures.Text = "0"
        Me.TextBox_blessures.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(9, 21)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(95, 13)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "Pts. Blessures :"
        '
        'GroupBox_corruption
        '
        Me.GroupBox_corruption.Controls.Add(Me.TextBox_folie)
        Me.GroupBox_corruption.Controls.Add(Me.TextBox_corruption)
        Me.GroupBox_corruption.Controls.Add(Me.Label46)
        Me.GroupBox_corruption.Controls.Add(Me.Label45)
        Me.GroupBox_corruption.Location = New System.Drawing.Point(536, 270)
        Me.GroupBox_corruption.Name = "GroupBox_corruption"
        Me.GroupBox_corruption.Size = New System.Drawing.Size(121, 84)
        Me.GroupBox_corruption.TabIndex = 31
        Me.GroupBox_corruption.TabStop = False
        Me.GroupBox_corruption.Text = "Corruption Et Folie"
        '
        'TextBox_folie
        '
        Me.TextBox_folie.Location = New System.Drawing.Point(83, 45)
        Me.TextBox_folie.Name = "TextBox_folie"
        Me.TextBox_folie.Size = New System.Drawing.Size(32, 20)
        Me.TextBox_folie.TabIndex = 4
        Me.TextBox_folie.Text = "0"
        Me.TextBox_folie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_corruption
        '
        Me.TextBox_corruption.Location = New System.Drawing.Point(83, 19)
        Me.TextBox_corruption.Name = "TextBox_corruption"
        Me.TextBox_corruption.Size = New System.Drawing.Size(32, 20)
        Me.TextBox_corruption.TabIndex = 3
        Me.TextBox_corruption.Text = "0"
        Me.TextBox_corruption.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(6, 48)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(77, 17)
        Me.Label46.TabIndex = 2
        Me.Label46.Text = "Folie :"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(6, 20)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(77, 17)
        Me.Label45.TabIndex = 1
        Me.Label45.Text = "Corruption :"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.GroupBox16.Location = New System.Drawing.Point(536, 164)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(143, 100)
        Me.GroupBox16.TabIndex = 34
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Déplacements"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(92, 68)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(41, 13)
        Me.Label72.TabIndex = 11
        Me.Label72.Text = "m / rd"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(92, 55)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(41, 13)
        Me.Label71.TabIndex = 10
        Me.Label71.Text = "m / rd"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(92, 39)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(41, 13)
        Me.Label70.TabIndex = 9
        Me.Label70.Text = "m / rd"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(92, 23)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(41, 13)
        Me.Label69.TabIndex = 8
        Me.Label69.Text = "m / rd"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_course
        '
        Me.Label_course.Location = New System.Drawing.Point(61, 71)
        Me.Label_course.Name = "Label_course"
        Me.Label_course.Size = New System.Drawing.Size(25, 13)
        Me.Label_course.TabIndex = 7
        Me.Label_course.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_charge
        '
        Me.Label_charge.Location = New System.Drawing.Point(61, 55)
        Me.Label_charge.Name = "Label_charge"
        Me.Label_charge.Size = New System.Drawing.Size(25, 13)
        Me.Label_charge.TabIndex = 6
        Me.Label_charge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_complet
        '
        Me.Label_complet.Location = New System.Drawing.Point(61, 39)
        Me.Label_complet.Name = "Label_complet"
        Me.Label_complet.Size = New System.Drawing.Size(25, 13)
        Me.Label_complet.TabIndex = 5
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
