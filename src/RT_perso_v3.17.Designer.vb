Partial Class RT_perso_v3
    Inherits System.Windows.Forms.Form

    Friend WithEvents label_motivation_renommee_devotion As Label
    Friend WithEvents label_motivation_vengeance_connaissance As Label
    Friend WithEvents label_appel_espace_impur_chasseur As Label
    Friend WithEvents label_motivation_tenacite_devotion As Label
    Friend WithEvents label_epreuve_mortelle_vendetta_tenebres As Label
    Friend WithEvents label_epreuve_sombre_odyssee_mondes_perdus As Label
    Friend WithEvents label_epreuve_naufrage_produit_education As Label
    Friend WithEvents label_epreuve_cataclysme_mondes_perdus As Label
    Friend WithEvents label_heritage_indigent_survivant_bordure As Label
    Friend WithEvents label_heritage_privilegie_service_trone As Label
    Friend WithEvents label_heritage_puits_science_survivant_bordure As Label
    Friend WithEvents label_heritage_fils_credo_service_trone As Label
    Friend WithEvents label_heritage_mercenaire_origine_surnaturelle As Label
    Friend WithEvents label_heritage_vaurien_origine_surnaturelle As Label
    Friend WithEvents label_monde_natal_monde_mortel_cours_colonisation As Label
    Friend WithEvents label_monde_natal_noblesse_enfant_dynastique As Label
    Friend WithEvents label_monde_natal_monde_imperial_monde_penal As Label
    Friend WithEvents label_monde_natal_monde_ruche_flotte As Label
    Friend WithEvents label_monde_natal_monde_forge_monde_forteresse As Label
    Friend WithEvents label_monde_natal_hors_monde_castellien As Label
    Friend WithEvents label_epreuve_enrole_force_produit_education As Label
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_folie As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox_troubles As System.Windows.Forms.ListBox
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents Bouton_diminuer_folie As System.Windows.Forms.Button
    Friend WithEvents Bouton_ajout_folie As System.Windows.Forms.Button
    Friend WithEvents Label_score_folie As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Bouton_diminuer_corruption As System.Windows.Forms.Button
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox_mutations As System.Windows.Forms.ListBox
    Friend WithEvents Bouton_ajout_corruption As System.Windows.Forms.Button
    Friend WithEvents Label_score_corruption As System.Windows.Forms.Label
    Friend WithEvents Label195 As System.Windows.Forms.Label
    Friend WithEvents GroupBox34 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_poids_transporté As System.Windows.Forms.Label
    Friend WithEvents GroupBox_amélioration As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox_améliorations As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox_xpvecues As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox_xp_vecues As System.Windows.Forms.ListBox
    Friend WithEvents ComboBox_xp_vecues As System.Windows.Forms.ComboBox
    Friend WithEvents bouton_valide_xp_vécues As System.Windows.Forms.Button
    Friend WithEvents bouton_choix_promotion_alternative As System.Windows.Forms.Button
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_promo_xp_max As System.Windows.Forms.Label
    Friend WithEvents Label_promo_xp_min As System.Windows.Forms.Label

End Class
