' Option Compare Text makes every Select Case below match the category tags, game codes, patch
' types and actions without regard to case, while the String.Equals calls still compare exactly.
' The function loads one XML file whose root holds category elements, each holding entry elements.
' For each entry, the category tag and the game code in params.jeu pick a class name and one of
' the form's lists; the class is created by reflection, filled from the entry's attributes,
' stamped with a provenance and appended to that list. Entries under a "patch" category instead
' edit the condition of an entry that is already loaded, so a file of patches must be loaded after
' the files holding its targets. Progress goes to the BackgroundWorker after each category, so
' each call moves the bar forward by 100 / nb_fichiers_à_charger points from pourcent.
Option Compare Text

Partial Public Class W40KCG
    Inherits System.Windows.Forms.Form

#Region "Chargement des fichiers xml"

    ''' <summary>
    ''' Loads one data file into the lists of the current game (params.jeu). pourcent is the
    ''' progress already reached before this file, and nb_fichiers_à_charger is the total number
    ''' of files, used to size this file's share of the bar. Returns True only when the whole
    ''' file was read. On False, entries added before the error stay in the lists.
    ''' </summary>
    Private Function Charger_fichier_xml(ByVal chemin_fichier As String, ByVal worker As System.ComponentModel.BackgroundWorker, ByVal pourcent As Integer, ByVal nb_fichiers_à_charger As Integer)

        ' Stays False unless the Try block runs to its end. Any exception, whether from loading,
        ' reflection, conversion or a missing patch attribute, leaves it False, and entries added
        ' before the error stay in the lists.
        Dim execute As Boolean = False

        ' Declared outside the Try so the Catch message can name the file. It is still empty if
        ' the failure happens before the split below.
        Dim nom_fichier As String = ""

        Try
            ' The full path is kept for Load. nom_fichier below is only the last segment, used for
            ' messages and for the provenance prefix.
            Dim nom_fichier_complet As String = chemin_fichier

            Dim tab_temp() As String

            tab_temp = Split(chemin_fichier, "/")
            ' The file name is the part after the last slash, or the whole path if there
            ' is none. It is used in messages and to build the provenance.
            nom_fichier = tab_temp(tab_temp.Count - 1)

            Dim xmlDoc As New System.Xml.XmlDocument
            ' A missing file or malformed XML throws here, before any list is touched. The Catch
            ' then shows its message and the function returns False with no progress reported for
            ' this file.
            xmlDoc.Load(nom_fichier_complet)

            'définition step du drapeau
            Dim step_barre As Double = 0
            ' Holds the running progress value, starting at the share already reached by earlier
            ' files, and grows by step_barre after each category.
            Dim step_barre_original As Double = pourcent

            ' An empty root skips the whole loop. No progress is reported for this file, yet the
            ' function still returns True.
            If xmlDoc.DocumentElement.ChildNodes.Count > 0 Then
                ' Each file gets an equal 100 / nb_fichiers_à_charger share, split evenly over the
                ' root's child nodes. With 4 files and a root of 5 children, each child adds 100 /
                ' 4 / 5 = 5 points, so a call starting at pourcent 25 reports 30, 35, 40, 45 and
                ' 50. Comment nodes under the root are counted in ChildNodes too, so they take a
                ' share.
                step_barre = 100 / nb_fichiers_à_charger / xmlDoc.DocumentElement.ChildNodes.Count
                ' Classes are created from this assembly by full name with the "W40KCG." prefix.
                ' Assembly.CreateInstance(String) matches the name case-sensitively and needs a
                ' public parameterless constructor. It returns Nothing when no type of that name
                ' exists, so the GetType call below then throws and the outer Catch ends the whole
                ' file.
                Dim execution_asm As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly

                For Each node As Object In xmlDoc.DocumentElement.ChildNodes 'Conditions1

                    If node.nodetype.Equals("Comment") = False Then

                        ' Only the element children of a category are read. A comment or text
                        ' node between entries is skipped.
                        For Each node2 As System.Xml.XmlElement In node.SelectNodes("*") 'conditions_CT

                            ' Both values are reset for every entry. An empty nom_classe after the
                            ' Select means that no class is known for this category and game,
                            ' which sends the entry to the patch branch or to the "not found"
                            ' message further down.
                            Dim nom_classe As String = ""
                            Dim liste_à_remplir As Object = Nothing
                            ' Case labels are matched under Option Compare Text, so a tag written
                            ' "Armes" or "ARMES" is handled like "armes". A tag with no matching
                            ' label keeps nom_classe empty.
                            Select Case node.Name
                                Case "accessoires_armes"
                                    ' Several categories hold one list per game code, and
                                    ' params.jeu chooses between them. A code with no Case leaves
                                    ' nom_classe or liste_à_remplir unset, with the effects
                                    ' described at the checks further down.
                                    Select Case params.jeu
                                        Case "DH"
                                            nom_classe = "W40KCG.accessoires_armes_darkheresy"
                                        Case "RT"
                                            nom_classe = "W40KCG.accessoires_armes_roguetrader"
                                        Case "DW"
                                            nom_classe = "W40KCG.accessoires_armes_deathwatch"
                                        Case "BC"
                                            nom_classe = "W40KCG.base_avec_effet"
                                        Case "OW"
                                            ' For this code only the message is shown and
                                            ' nom_classe stays empty. Each entry of the category
                                            ' therefore also ends at the "Categorie ... non
                                            ' trouvée" message, so a category with many entries
                                            ' produces two boxes per entry.
                                            MsgBox("Liste des accessoires d'armes manquante dans " & params.jeu)
                                    End Select
                                    ' This list is assigned after the inner Select, so it is set
                                    ' for every game code, including one for which no class was
                                    ' chosen.
                                    liste_à_remplir = liste_accessoires_armes_v3
                                Case "accessoires_chapitre"
                                    nom_classe = "W40KCG.base_avec_effet"
                                    liste_à_remplir = liste_accessoires_de_chapitre_deathwatch
                                Case "améliorations"
                                    ' The shared class is assigned before the per-game Select so
                                    ' that a game needing a different model, as BC does just
                                    ' below, can override it. The same pattern is used for
                                    ' competences and talents.
                                    nom_classe = "W40KCG.base_amélioration"
                                    Select Case params.jeu
                                        Case "DH"
                                            liste_à_remplir = liste_améliorations_darkheresy
                                        Case "RT"
                                            liste_à_remplir = liste_améliorations_roguetrader
                                        Case "DW"
                                            liste_à_remplir = liste_améliorations_deathwatch
                                        Case "BC"
                                            liste_à_remplir = liste_améliorations_blackcrusade
                                            ' This overrides the base_amélioration class set
                                            ' above, so BC entries are created as
                                            ' améliorations_blackcrusade even though they use the
                                            ' same tag.
                                            nom_classe = "W40KCG.améliorations_blackcrusade"
                                        Case "OW"
                                            MsgBox("Liste des améliorations manquante dans " & params.jeu)
                                    End Select
                                Case "améliorations_armure"
                                    nom_classe = "W40KCG.améliorations_armure_blackcrusade"
                                    liste_à_remplir = liste_améliorations_armure_blackcrusade
                                Case "appels_espace"
                                    nom_classe = "W40KCG.base_effet_index_roguetrader"
                                    liste_à_remplir = liste_appels_espace_roguetrader
                                Case "archétypes"
                                    Select Case params.jeu
                                        Case "BC"
                                            nom_classe = "W40KCG.base_avec_effet_et_condition"
                                            liste_à_remplir = liste_archétypes_blackcrusade
                                        Case "DH"
                                            nom_classe = "W40KCG.archétypes_darkheresy"
                                            liste_à_remplir = liste_archétypes_darkheresy
                                    End Select
                                Case "armes"
                                    Select Case params.jeu
                                        Case "DH"
                                            nom_classe = "W40KCG.armes_darkheresy"
                                            liste_à_remplir = liste_armes_darkheresy
                                        Case "RT"
                                            nom_classe = "W40KCG.armes_roguetrader"
                                            liste_à_remplir = liste_armes_roguetrader
                                        Case "DW"
                                            nom_classe = "W40KCG.armes_deathwatch"
                                            liste_à_remplir = liste_armes_deathwatch
                                        Case "BC"
                                            nom_classe = "W40KCG.armes_blackcrusade"
                                            liste_à_remplir = liste_armes_blackcrusade
                                        Case "OW"
                                            MsgBox("Liste des armes manquante dans " & params.jeu)
                                    End Select
                                Case "armures"
                                    Select Case params.jeu
                                        Case "DH"
                                            nom_classe = "W40KCG.armures_darkheresy"
                                            liste_à_remplir = liste_armures_darkheresy
                                        Case "RT"
                                            nom_classe = "W40KCG.armures_roguetrader"
                                            liste_à_remplir = liste_armures_roguetrader
                                        Case "DW"
                                            nom_classe = "W40KCG.armures_deathwatch"
                                            liste_à_remplir = liste_armures_deathwatch
                                        Case "BC"
                                            nom_classe = "W40KCG.armures_blackcrusade"
                                            liste_à_remplir = liste_armures_blackcrusade
                                        Case "OW"
                                            MsgBox("Liste des armures manquante dans " & params.jeu)
                                    End Select
                                Case "assermentations"
                                    nom_classe = "W40KCG.base_effet_et_seuils"
                                    liste_à_remplir = liste_assermentations_darkheresy
                                Case "attributs_armes"
                                    nom_classe = "W40KCG.base_avec_effet"
                                    liste_à_remplir = liste_attributs_armes_v3
                                Case "attributs_armes_démons"
                                    nom_classe = "W40KCG.attributs_armes_démons_blackcrusade"
                                    liste_à_remplir = liste_attributs_armes_démons_blackcrusade
                                Case "branches_psychiques"
                                    nom_classe = "W40KCG.branches_psychiques_roguetrader"
                                    liste_à_remplir = liste_branches_psychiques_roguetrader
                                ' Two tag spellings feed the same lists and class. Under DH or OW,
                                ' no list is chosen, while nom_classe is still set.
                                Case "capacités", "capacités_spéciales"
                                    nom_classe = "W40KCG.base_avec_effet"
                                    Select Case params.jeu
                                        Case "BC"
                                            liste_à_remplir = liste_capacités_blackcrusade
                                        Case "DW"
                                            liste_à_remplir = liste_capacités_deathwatch
                                        Case "RT"
                                            liste_à_remplir = liste_capacités_roguetrader
                                    End Select
                                Case "caprices_vaisseaux"
                                    nom_classe = "W40KCG.base_avec_effet"
                                    liste_à_remplir = liste_caprices_vaisseaux
                                Case "carrières"
                                    ' String.Equals compares exactly, so unlike the Select Case
                                    ' branches this test is case-sensitive: a game code of "dh"
                                    ' would match neither branch here, and both values would stay
                                    ' empty.
                                    If params.jeu.Equals("DH") Then
                                        nom_classe = "W40KCG.carrières_darkheresy"
                                        liste_à_remplir = liste_carrières_darkheresy
                                    ElseIf params.jeu.Equals("RT") Then
                                        nom_classe = "W40KCG.carrières_roguetrader"
                                        liste_à_remplir = liste_carrières_roguetrader
                                    End If
                                Case "carrières_exaltées"
                                    nom_classe = "W40KCG.base_avec_effet_et_condition"
                                    liste_à_remplir = liste_carrières_exaltées_darkheresy
                                Case "cellules_inquisitoriales"
                                    nom_classe = "W40KCG.cellules_inquisitoriales_darkheresy"
                                    liste_à_remplir = liste_cellules_inquisitoriales_darkheresy
                                Case "chapitres"
                                    nom_classe = "W40KCG.chapitres_deathwatch"
                                    liste_à_remplir = liste_chapitres_deathwatch
                                Case "codes_de_conduite_chapitre"
                                    nom_classe = "W40KCG.base"
                                    liste_à_remplir = liste_codes_de_conduite_chapitre_deathwatch
                                Case "codes_de_conduite_personnel"
                                    nom_classe = "W40KCG.base"
                                    liste_à_remplir = liste_codes_de_conduite_personnel_deathwatch
                                Case "competences"
                                    nom_classe = "W40KCG.base_competences"
                                    Select Case params.jeu
                                        Case "DH"
                                            liste_à_remplir = liste_compétences_darkheresy
                                        Case "RT"
                                            liste_à_remplir = liste_compétences_roguetrader
                                        Case "DW"
                                            liste_à_remplir = liste_compétences_deathwatch
                                        Case "BC"
                                            nom_classe = "W40KCG.base_competences_blackcrusade"
                                            liste_à_remplir = liste_compétences_blackcrusade
                                        Case "OW"
                                            MsgBox("Liste des compétences manquante dans " & params.jeu)
                                    End Select
                                Case "coordonnées"
                                    nom_classe = "W40KCG.coordonnées"
                                    liste_à_remplir = liste_coordonnées
                                Case "cybernétiques"
                                    nom_classe = "W40KCG.Definition_cyber"
                                    liste_à_remplir = liste_cybernétiques_v3
                                Case "defauts_armes"
                                    nom_classe = "W40KCG.base_avec_effet"
                                    liste_à_remplir = liste_defauts_armes_blackcrusade
                                Case "disciplines"
                                    Select Case params.jeu
                                        Case "DH"
                                            nom_classe = "W40KCG.base"
                                            liste_à_remplir = liste_disciplines_darkheresy
                                        Case "RT"
                                            nom_classe = "W40KCG.base"
                                            liste_à_remplir = liste_disciplines_roguetrader
                                    End Select
                                Case "disgrâces"
                                    nom_classe = "W40KCG.base_avec_effet"
                                    liste_à_remplir = liste_disgrâces_blackcrusade
                                Case "divinations"
                                    nom_classe = "W40KCG.base_effet_et_seuils"
                                    liste_à_remplir = liste_divinations_darkheresy
                                Case "dons_dieux"
                                    nom_classe = "W40KCG.don_dieux_blackcrusade"
                                    liste_à_remplir = liste_dons_dieux_blackcrusade
                                Case "effets_démoniaques"
                                    nom_classe = "W40KCG.effets_démoniaques"
                                    liste_à_remplir = liste_effets_démoniaques
                                Case "elements_vaisseaux"
                                    nom_classe = "W40KCG.elements_vaisseaux"
                                    liste_à_remplir = liste_elements_vaisseaux
                                Case "épreuves"
                                    nom_classe = "W40KCG.base_effet_index_roguetrader"
                                    liste_à_remplir = liste_épreuves_roguetrader
                                Case "equipements"
                                    Select Case params.jeu
                                        Case "DH"
                                            nom_classe = "W40KCG.équipement_darkheresy"
                                            liste_à_remplir = liste_équipements_darkheresy
                                        Case "RT"
                                            nom_classe = "W40KCG.équipement_roguetrader"
                                            liste_à_remplir = liste_équipements_roguetrader
                                        Case "DW"
                                            nom_classe = "W40KCG.équipement_deathwatch"
                                            liste_à_remplir = liste_équipements_deathwatch
                                        Case "BC"
                                            nom_classe = "W40KCG.équipement_blackcrusade"
                                            liste_à_remplir = liste_équipements_blackcrusade
                                        Case "OW"
                                            MsgBox("Liste des équipements manquante dans " & params.jeu)
                                    End Select
                                Case "extensions"
                                    nom_classe = "W40KCG.extensions" 'définition de la nouvelle classe
                                    liste_à_remplir = liste_extensions_v3
                                Case "faits_d_armes"
                                    nom_classe = "W40KCG.faits_d_armes_deathwatch"
                                    liste_à_remplir = liste_faits_d_armes_deathwatch
                                Case "héritages"
                                    nom_classe = "W40KCG.base_effet_index_roguetrader"
                                    liste_à_remplir = liste_héritages_roguetrader
                                Case "histoires_vaisseaux"
                                    nom_classe = "W40KCG.histoires_vaisseaux"
                                    liste_à_remplir = liste_histoires_vaisseaux
                                Case "historiques"
                                    nom_classe = "W40KCG.base_avec_effet_et_condition"
                                    liste_à_remplir = liste_historiques_darkheresy
                                Case "historiques_armure"
                                    nom_classe = "W40KCG.historique_armure_deathwatch"
                                    liste_à_remplir = liste_historiques_armure_deathwatch
                                Case "honneurs"
                                    nom_classe = "W40KCG.base_avec_effet"
                                    liste_à_remplir = liste_honneurs_deathwatch
                                Case "implants"
                                    nom_classe = "W40KCG.base_avec_effet"
                                    Select Case params.jeu
                                        Case "DH"
                                            liste_à_remplir = liste_implants_darkheresy
                                        Case "RT"
                                            liste_à_remplir = liste_implants_roguetrader
                                        Case "DW"
                                            liste_à_remplir = liste_implants_deathwatch
                                        Case "BC"
                                            liste_à_remplir = liste_implants_blackcrusade
                                        Case "OW"
                                            MsgBox("Liste des implants manquante dans " & params.jeu)
                                    End Select
                                Case "klans_orks"
                                    nom_classe = "W40KCG.base_avec_effet"
                                    liste_à_remplir = liste_klans_orks
                                Case "lignées_navigators"
                                    nom_classe = "W40KCG.lignées_navigators_roguetrader"
                                    liste_à_remplir = liste_lignées_navigators_roguetrader
                                Case "lignées_personnages"
                                    nom_classe = "W40KCG.lignées_personnages_roguetrader"
                                    liste_à_remplir = liste_lignées_personnages_roguetrader
                                Case "maîtrises_compétences"
                                    nom_classe = "W40KCG.base_avec_effet_et_condition"
                                    liste_à_remplir = liste_maitrises_compétences_darkheresy
                                Case "malédictions_primarque"
                                    nom_classe = "W40KCG.malédiction_primarque_deathwatch"
                                    liste_à_remplir = liste_malédictions_primarque_deathwatch
                                Case "malignités"
                                    nom_classe = "W40KCG.base_effet_et_seuils"
                                    liste_à_remplir = liste_malignités_roguetrader
                                Case "marques"
                                    nom_classe = "W40KCG.base_avec_effet"
                                    liste_à_remplir = liste_marques_blackcrusade
                                Case "modes_escouade"
                                    nom_classe = "W40KCG.modes_escouade_deathwatch"
                                    liste_à_remplir = liste_modes_escouade_deathwatch
                                Case "modes_solo"
                                    nom_classe = "W40KCG.base_avec_effet_et_condition"
                                    liste_à_remplir = liste_modes_solo_deathwatch
                                Case "mondes"
                                    Select Case params.jeu
                                        Case "DH"
                                            nom_classe = "W40KCG.mondes_darkheresy"
                                            liste_à_remplir = liste_mondes_darkheresy
                                        Case "RT"
                                            nom_classe = "W40KCG.mondes_roguetrader"
                                            liste_à_remplir = liste_mondes_roguetrader
                                    End Select
                                Case "motivations"
                                    Select Case params.jeu
                                        Case "BC"
                                            nom_classe = "W40KCG.base_avec_effet"
                                            liste_à_remplir = liste_motivations_blackcrusade
                                        Case "RT"
                                            nom_classe = "W40KCG.base_effet_index_roguetrader"
                                            liste_à_remplir = liste_motivations_roguetrader
                                    End Select
                                Case "mutations"
                                    Select Case params.jeu
                                        Case "DH"
                                            nom_classe = "W40KCG.mutations_darkheresy"
                                            liste_à_remplir = liste_mutations_darkheresy
                                        Case "RT"
                                            nom_classe = "W40KCG.base_effet_et_seuils"
                                            liste_à_remplir = liste_mutations_roguetrader
                                    End Select
                                Case "mutations_navigators"
                                    nom_classe = "W40KCG.mutations_navigators_roguetrader"
                                    liste_à_remplir = liste_mutations_navigators_roguetrader
                                Case "orgueils"
                                    nom_classe = "W40KCG.base_avec_effet"
                                    liste_à_remplir = liste_orgueils_blackcrusade
                                Case "passés"
                                    nom_classe = "W40KCG.base"
                                    liste_à_remplir = liste_passés_deathwatch
                                Case "perfectionnements_vaisseaux"
                                    nom_classe = "W40KCG.perfectionnements_vaisseaux"
                                    liste_à_remplir = liste_perfectionnements_vaisseaux
                                Case "personnalisations_armures"
                                    nom_classe = "W40KCG.base_avec_effet_et_condition"
                                    liste_à_remplir = liste_personnalisations_armures_blackcrusade
                                Case "postes_équipages"
                                    nom_classe = "W40KCG.postes_équipages_roguetrader"
                                    liste_à_remplir = liste_postes_équipages_roguetrader
                                ' "pouvoirs" and "techniques_psy" are interchangeable tags:
                                ' params.jeu alone decides the class and list, whichever of the
                                ' two names the file uses.
                                Case "pouvoirs", "techniques_psy"
                                    Select Case params.jeu
                                        Case "DH"
                                            nom_classe = "W40KCG.pouvoirs_darkheresy"
                                            liste_à_remplir = liste_pouvoirs_darkheresy
                                        Case "RT"
                                            nom_classe = "W40KCG.techniques_psy_roguetrader"
                                            liste_à_remplir = liste_techniques_psy_roguetrader
                                        Case "DW"
                                            nom_classe = "W40KCG.pouvoirs_deathwatch"
                                            liste_à_remplir = liste_pouvoirs_deathwatch
                                        Case "BC"
                                            nom_classe = "W40KCG.pouvoirs_blackcrusade"
                                            liste_à_remplir = liste_pouvoirs_blackcrusade
                                        Case "OW"
                                            MsgBox("Liste des pouvoirs manquante dans " & params.jeu)
                                    End Select
                                Case "pouvoirs_exaltés"
                                    Select Case params.jeu
                                        Case "DH"
                                            nom_classe = "W40KCG.pouvoirs_exaltés_darkheresy"
                                            liste_à_remplir = liste_pouvoirs_exaltés_darkheresy
                                        ' Any game code other than DH shows this message once per
                                        ' entry and leaves nom_classe empty, so the "not found"
                                        ' message follows as well.
                                        Case Else
                                            MsgBox("Liste des pouvoirs exaltés manquante dans " & params.jeu)
                                    End Select
                                Case "pouvoirs_navigators"
                                    nom_classe = "W40KCG.Pouvoirs_navigators_roguetrader"
                                    liste_à_remplir = liste_pouvoirs_navigators_roguetrader
                                Case "promotions"
                                    Select Case params.jeu
                                        Case "DH"
                                            nom_classe = "W40KCG.promotions_personnage"
                                            liste_à_remplir = liste_promotions_darkheresy
                                        Case "RT"
                                            nom_classe = "W40KCG.promotions_roguetrader"
                                            liste_à_remplir = liste_promotions_roguetrader
                                    End Select
                                Case "récompenses_dieux"
                                    nom_classe = "W40KCG.récompenses_dieux"
                                    liste_à_remplir = liste_récompenses_dieux_blackcrusade
                                Case "renoms"
                                    nom_classe = "W40KCG.renom_deathwatch"
                                    liste_à_remplir = liste_renoms_deathwatch
                                Case "seuils_xp"
                                    nom_classe = "W40KCG.seuils_xp" 'définition de la nouvelle classe
                                    liste_à_remplir = liste_seuils_xp_v3
                                Case "sousmondes"
                                    nom_classe = "W40KCG.sousmondes_darkheresy"
                                    liste_à_remplir = liste_sousmondes_darkheresy
                                Case "spécialités"
                                    nom_classe = "W40KCG.base_avec_effet"
                                    liste_à_remplir = liste_spécialités_deathwatch
                                Case "spécialités_avancées"
                                    nom_classe = "W40KCG.spécialités_avancées_deathwatch"
                                    liste_à_remplir = liste_spécialités_avancées_deathwatch
                                Case "systèmes_auxiliaires_armures"
                                    nom_classe = "W40KCG.base_avec_effet_et_condition"
                                    liste_à_remplir = liste_systèmes_auxiliaires_armure_blackcrusade
                                Case "talents"
                                    nom_classe = "W40KCG.base_talents"
                                    Select Case params.jeu
                                        Case "DH"
                                            liste_à_remplir = liste_talents_darkheresy
                                        Case "RT"
                                            liste_à_remplir = liste_talents_roguetrader
                                        Case "DW"
                                            liste_à_remplir = liste_talents_deathwatch
                                        Case "BC"
                                            nom_classe = "W40KCG.base_talents_blackcrusade"
                                            liste_à_remplir = liste_talents_blackcrusade
                                        Case "OW"
                                            MsgBox("Liste des talents manquante dans " & params.jeu)
                                    End Select
                                Case "talents_de_foi"
                                    nom_classe = "W40KCG.talents_de_foi_darkheresy"
                                    liste_à_remplir = liste_talents_de_foi_darkheresy
                                Case "talents_virtuose"
                                    nom_classe = "W40KCG.talents_virtuose_darkheresy"
                                    liste_à_remplir = liste_talents_virtuose_darkheresy
                                Case "titres"
                                    nom_classe = "W40KCG.titres"
                                    liste_à_remplir = liste_titres
                                Case "traits"
                                    nom_classe = "W40KCG.base_traits"
                                    Select Case params.jeu
                                        Case "DH"
                                            liste_à_remplir = liste_traits_darkheresy
                                        Case "RT"
                                            liste_à_remplir = liste_traits_roguetrader
                                        Case "DW"
                                            liste_à_remplir = liste_traits_deathwatch
                                        Case "BC"
                                            liste_à_remplir = liste_traits_blackcrusade
                                        Case "OW"
                                            MsgBox("Liste des traits manquante dans " & params.jeu)
                                    End Select
                                Case "transitions"
                                    nom_classe = "W40KCG.base_avec_effet_et_condition"
                                    liste_à_remplir = liste_transitions_darkheresy
                                Case "traumatismes"
                                    nom_classe = "W40KCG.base_avec_effet"
                                    liste_à_remplir = liste_traumatismes_de_guerre_deathwatch
                                Case "trésors_familiaux"
                                    nom_classe = "W40KCG.base_effet_et_seuils"
                                    liste_à_remplir = liste_trésors_familiaux_roguetrader
                                Case "troubles"
                                    Select Case params.jeu
                                        Case "DH"
                                            nom_classe = "W40KCG.base_avec_effet"
                                            liste_à_remplir = liste_troubles_darkheresy
                                        Case "BC"
                                            nom_classe = "W40KCG.base_avec_effet_et_seuils_et_allegeance"
                                            liste_à_remplir = liste_troubles_blackcrusade
                                        Case "RT"
                                            nom_classe = "W40KCG.base_avec_effet"
                                            liste_à_remplir = liste_troubles_roguetrader
                                        Case Else
                                            ' Here a Case Else covers every game code without a
                                            ' list, including OW, where most other categories list
                                            ' OW explicitly.
                                            MsgBox("Jeu manquant dans la liste des troubles : " & params.jeu)
                                    End Select
                                Case "type_mondes"
                                    nom_classe = "W40KCG.type_mondes_darkheresy"
                                    liste_à_remplir = liste_type_mondes_darkheresy
                                Case "types_nom"
                                    Select Case params.jeu
                                        Case "DH"
                                            nom_classe = "W40KCG.types_nom_darkheresy"
                                            liste_à_remplir = liste_types_nom_darkheresy
                                        Case "RT"
                                            nom_classe = "W40KCG.types_nom_roguetrader"
                                            liste_à_remplir = liste_types_nom_roguetrader
                                        Case "DW"
                                            nom_classe = "W40KCG.types_nom_deathwatch"
                                            liste_à_remplir = liste_types_nom_deathwatch
                                        Case "BC"
                                            ' BC and OW only get a message. nom_classe stays
                                            ' empty, so each types_nom entry for them also reaches
                                            ' the "not found" message below.
                                            MsgBox("Liste des types de noms manquante dans " & params.jeu)
                                        Case "OW"
                                            MsgBox("Liste des types de noms manquante dans " & params.jeu)
                                    End Select
                                Case "types_vaisseaux"
                                    nom_classe = "W40KCG.types_vaisseaux"
                                    liste_à_remplir = liste_types_vaisseaux
                                Case "voie_origines_vaisseaux"
                                    nom_classe = "W40KCG.voie_origines_vaisseaux"
                                    liste_à_remplir = liste_voie_origines_vaisseaux
                                Case "xp_vécues"
                                    Select Case params.jeu
                                        Case "DH"
                                            nom_classe = "W40KCG.base_avec_effet_et_condition"
                                            liste_à_remplir = liste_xp_vécues_darkheresy
                                        Case "RT"
                                            nom_classe = "W40KCG.base_avec_effet_et_condition"
                                            liste_à_remplir = liste_xp_vécues_roguetrader
                                        Case "DW"
                                            MsgBox("Liste des expériences vécues manquante dans " & params.jeu)
                                        Case "OW"
                                            MsgBox("Liste des expériences vécues manquante dans " & params.jeu)
                                        Case "OW"
                                            MsgBox("Liste des expériences vécues manquante dans " & params.jeu)
                                    End Select
                                ' Unknown tags, including "patch", land here with nom_classe empty
                                ' and are handled by the Else branch of the check below.
                                Case Else

                            End Select


                            ' String.Equals is an exact comparison. Any non-empty class name, even
                            ' one set while liste_à_remplir stayed Nothing, takes this branch.
                            If nom_classe.Equals("") = False Then '10 - test si la catégorie existe dans la liste : si oui, renseigner avec un objet de la catégorie

                                ' Entries of the extensions category pass this point without being
                                ' created or added. Their category still advances the progress bar
                                ' like any other.
                                If nom_classe.Equals("W40KCG.extensions") = False Then '10_A - non existant car traité au 9, fichier de transition pour mettre à jour les armures et les armes de v2 à v3
                                    ' The object is created with its default values, and only the
                                    ' properties named by attributes in the file are overwritten
                                    ' afterwards.
                                    Dim objet As Object = execution_asm.CreateInstance(nom_classe)
                                    Dim type As Type = objet.GetType()

                                    ' Only attributes are read. Child elements or text inside an
                                    ' entry are ignored.
                                    For Each attribut As System.Xml.XmlAttribute In node2.Attributes

                                        ' Type.GetProperty(String) looks for a public property and
                                        ' matches the attribute name case-sensitively. An
                                        ' attribute written as "Nom" will not match a property
                                        ' "nom".
                                        Dim prprt As System.Reflection.PropertyInfo = type.GetProperty(attribut.Name.ToString)
                                        If prprt IsNot Nothing Then
                                            Dim t As System.Type = prprt.PropertyType
                                            ' The attribute's text is converted to the property's
                                            ' declared type using the current culture. For
                                            ' example, "3" becomes the Integer 3 for an Integer
                                            ' property. Text that cannot be converted throws,
                                            ' which ends the whole file through the outer Catch.
                                            Dim cv As Object = Convert.ChangeType(attribut.Value, t)
                                            prprt.SetValue(objet, cv, Nothing)
                                        Else
                                            ' An unknown attribute only produces a warning. The
                                            ' entry is still kept and added with that value
                                            ' missing.
                                            MessageBox.Show("Attribut " & ControlChars.Quote & attribut.Name.ToString & ControlChars.Quote & " (categorie " & ControlChars.Quote & node.Name & ControlChars.Quote & " du fichier " & ControlChars.Quote & nom_fichier & ControlChars.Quote & ") non trouvé dans le modèle " & ControlChars.Quote & nom_classe.ToString & ControlChars.Quote & " !")
                                        End If

                                    Next attribut

                                    ' Splitting on " - " takes the part of the file name before
                                    ' the first separator. A name without the separator is kept
                                    ' whole, extension included.
                                    Dim tab_nom() As String = Split(nom_fichier, " - ")

                                    ' Example: with params.jeu = "DH" and a file named "Base -
                                    ' armes.xml", the provenance is "dhbase". With a file named
                                    ' "armes.xml", it is "dharmes.xml". StrConv lowers the whole
                                    ' result.
                                    Dim dossier_fichier_xml As String = StrConv(params.jeu & tab_nom(0), vbLowerCase)
                                    Try
                                        ' Set late-bound, so a class without a settable provenance
                                        ' member throws here. That error is caught locally: the
                                        ' message is shown and the entry is still added.
                                        objet.provenance = dossier_fichier_xml
                                    Catch ex As Exception
                                        MsgBox(ex.Message)
                                    End Try
                                    'vérifier si la clé existe au préalable, dans ce cas on écrase

                                    If nom_classe.Equals("W40KCG.seuils_xp") = True Then
                                        ' Since the seuils_xp category always targets
                                        ' liste_seuils_xp_v3, the lookup runs in the same list the
                                        ' new entry is added to. An entry with the same rang that
                                        ' was loaded earlier is removed, so the file loaded last
                                        ' wins for each rank.
                                        Dim temp As seuils_xp = Récupère_élément_par_param(liste_seuils_xp_v3, objet.rang, "rang")
                                        If Not temp Is Nothing Then
                                            liste_à_remplir.remove(temp)
                                        End If
                                    End If

                                    ' This test is an exact comparison, so only the lowercase tag
                                    ' "talents" triggers the replacement. It applies to whichever
                                    ' game's talent list was chosen, which lets a later file
                                    ' redefine a talent by name.
                                    If node.Name.Equals("talents") = True Then
                                        ' The lookup is by the nom of the new object. A found
                                        ' match is removed before the add below, so the redefined
                                        ' talent moves to the end of the list rather than keeping
                                        ' its old position.
                                        Dim temp As Object = Récupère_élément_par_param(liste_à_remplir, objet.nom, "nom")
                                        If Not temp Is Nothing Then
                                            liste_à_remplir.remove(temp)
                                        End If
                                    End If

                                    ' A late-bound call on the chosen list. If nom_classe was set
                                    ' but no list was chosen for this game, liste_à_remplir is
                                    ' Nothing, this call throws, and the outer Catch stops the
                                    ' rest of the file.
                                    liste_à_remplir.add(objet)

                                End If
                            Else
                                ' The exact comparison means only a lowercase "patch" tag reaches
                                ' this branch. Any other unknown category gets the "not found"
                                ' message instead.
                                If node.name.Equals("patch") = True Then

                                    Dim liste As Object = Nothing
                                    ' All five attributes are required. XmlAttributeCollection
                                    ' returns Nothing for a missing name, so reading .Value then
                                    ' throws, and the outer Catch ends the rest of the file.
                                    Dim id_objet As String = node2.Attributes("id_objet").Value
                                    Dim type_objet As String = node2.Attributes("type_objet").Value
                                    Dim action As String = node2.Attributes("action").Value
                                    Dim attribut_concerné As String = node2.Attributes("attribut_concerné").Value
                                    Dim valeur As String = node2.Attributes("valeur").Value

                                    ' Patches are only supported for DH, and there only for three
                                    ' object types. Every other combination shows a message, and
                                    ' Continue For moves on to the next entry of the patch
                                    ' category.
                                    Select Case params.jeu

                                        Case "DH"

                                            Select Case type_objet
                                                Case "carrière exaltée"
                                                    liste = liste_carrières_exaltées_darkheresy
                                                Case "talent"
                                                    liste = liste_talents_darkheresy
                                                Case "transition"
                                                    liste = liste_transitions_darkheresy
                                                Case Else
                                                    MsgBox("Type d'objet '" & type_objet & "' manquant dans les actions de patch des données, donnée '" & id_objet & "' non patchée")
                                                    ' Continue For applies to the innermost For Each,
                                                    ' the loop over entries, so only this patch entry is
                                                    ' skipped and the category's progress step is still
                                                    ' added.
                                                    Continue For
                                            End Select

                                        Case Else
                                            MsgBox("Jeu manquant dans les actions de patch des données, donnée '" & id_objet & "' non patchée")
                                            Continue For

                                    End Select

                                    ' The target is looked up by its id in a list that must
                                    ' already hold it, from earlier in this file or from a file
                                    ' loaded before. When nothing is found, the patch is dropped
                                    ' with no message.
                                    Dim item As Object = Récupère_élément_par_param(liste, id_objet, "id")

                                    ' Patches change the existing object in place, so any other
                                    ' reference to that same object sees the new condition.
                                    If item IsNot Nothing Then

                                        ' Matched under Option Compare Text, so "Remplace" and
                                        ' "AJOUTE" are also accepted. Only the condition attribute
                                        ' can be patched; any other name shows a message and
                                        ' changes nothing.
                                        Select Case action
                                            Case "remplace"
                                                Select Case attribut_concerné
                                                    Case "condition"
                                                        item.condition = valeur
                                                    Case Else
                                                        MsgBox("Attribut '" & attribut_concerné & "' manquant dans les actions de patch des données, donnée '" & id_objet & "' non patchée")
                                                End Select
                                            Case "ajoute"
                                                Select Case attribut_concerné
                                                    Case "condition"
                                                        ' Appends without adding a separator. A condition
                                                        ' "A" patched with valeur " ou B" becomes "A ou B",
                                                        ' so the file must include any spacing or joining
                                                        ' word.
                                                        item.condition &= valeur
                                                    Case Else
                                                        MsgBox("Attribut '" & attribut_concerné & "' manquant dans les actions de patch des données, donnée '" & id_objet & "' non patchée")
                                                End Select

                                            Case Else
                                                MsgBox("Action '" & action & "' manquante dans les actions de patch des données, donnée '" & id_objet & "' non patchée")
                                        End Select

                                    End If

                                Else
                                    ' This message sits inside the entry loop, so it appears once
                                    ' per entry of the unknown category. A category of 10 entries
                                    ' shows it 10 times.
                                    MessageBox.Show("Categorie " & node.Name & " (du fichier '" & nom_fichier & "') non trouvée dans le modèle !")
                                End If
                            End If
                        Next node2

                    End If

                    ' The step is added after every root child, whether it was processed, skipped
                    ' or only produced messages. The bar therefore always reaches pourcent plus
                    ' this file's full share when the loop ends normally.
                    step_barre_original += step_barre
                    ' CInt rounds to the nearest integer, with halves going to the even number.
                    ' Fractional steps such as 100 / 3 / 7 ≈ 4.76 can report the same value twice,
                    ' or skip a value between two reports.
                    worker.ReportProgress(CInt(step_barre_original))
                Next node 'conditions1

            End If

            ' Reached only when every category was read without an exception escaping. Messages
            ' for unknown attributes, categories or patches do not prevent this.
            execute = True

        Catch ex As Exception

            ' After this message, the lists keep every entry added before the failure, and the
            ' progress bar keeps the last value reported.
            MessageBox.Show("Erreur pendant le chargement des données du fichier " & nom_fichier & ", celles-ci seront incomplètes." & ControlChars.NewLine & ex.Message)

        End Try

        ' The function declares no return type, so this Boolean is returned as Object, and callers
        ' receive a boxed True or False.
        Return execute

    End Function

#End Region

End Class
