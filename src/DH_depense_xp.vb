Option Compare Text
Public Class DH_depense_xp

    ''' <summary>
    ''' Holds the last accepted list text. After the first click this is the category name, and
    ''' after the second the chosen item.
    ''' </summary>
    Dim choix_depense As String = "rien"

    Dim prendre_car As Boolean = False
    Dim prendre_comp As Boolean = False
    Dim prendre_talent As Boolean = False
    Dim prendre_carriere_alternative As Boolean = False
    Dim prendre_xp_vecue As Boolean = False
    ''' <summary>
    ''' Remaining xp, computed once at load from total minus spent.
    ''' </summary>
    Dim xp_restant As Integer = 0
    ''' <summary>
    ''' Holds one "code;level" entry for the next affordable level of each characteristic.
    ''' </summary>
    Dim tableau_car As New List(Of String)
    Dim tableau_comps As New List(Of String)
    Dim tableau_talent As New List(Of String)
    Dim tableau_trait As New List(Of String)
    ''' <summary>
    ''' Maps a characteristic's display name to the label shown for it in the list.
    ''' </summary>
    Dim car_couts As New Dictionary(Of String, String)
    ''' <summary>
    ''' Maps a talent label to the talent name. comps_couts maps a skill label to its "name-rank"
    ''' key.
    ''' </summary>
    Dim talents_couts As New Dictionary(Of String, String)
    Dim comps_couts As New Dictionary(Of String, String)
    ''' <summary>
    ''' Reset at the start of each verif_depense call, and set only when a rank is gained.
    ''' </summary>
    Dim nouvelle_promo As Boolean = False

    ''' <summary>
    ''' Builds the first-level menu. A category is listed only when at least one item in it is
    ''' affordable with xp_restant and, for talents, meets its prerequisites. Each category also
    ''' fills the list that the second click on bouton_valide_depense displays. The validate button
    ''' stays disabled when nothing can be bought. Always returns 0.
    ''' </summary>
    Public Function remplir_listbox()

        'On passe chaque carac en revue, afin de calculer le prix de la prochaine amélioration

        Dim compteur1 As Integer = 0    'Servira à compter le nombre d'achats disponibles au total
        Dim compteur2 As Integer = 0    'Servira à tester s'il y a des achats de caractéristique disponibes

        'CC
        If DH_perso.CheckBox_cc4.Checked = True Then
            'Ne rien faire, il n'y a pas d'amélioration plus haute que "expert"
        ElseIf DH_perso.CheckBox_cc3.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("cc")).expert Then   'Si le coût pour avoir le niveau expert de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("cc;4")
                compteur2 += 1
            End If
        ElseIf DH_perso.CheckBox_cc2.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("cc")).qualifié Then   'Si le coût pour avoir le niveau qualifié de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("cc;3")
                compteur2 += 1
            End If
        ElseIf DH_perso.CheckBox_cc1.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("cc")).intermédiaire Then   'Si le coût pour avoir le niveau intermédiaire de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("cc;2")
                compteur2 += 1
            End If
        Else
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("cc")).simple Then   'Si le coût pour avoir le niveau simple de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("cc;1")
                compteur2 += 1
            End If
        End If

        'CT
        If DH_perso.CheckBox_ct4.Checked = True Then
            'Ne rien faire, il n'y a pas d'amélioration plus haute que "expert"
        ElseIf DH_perso.CheckBox_ct3.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("ct")).expert Then   'Si le coût pour avoir le niveau expert de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("ct;4")
                compteur2 += 1
            End If
        ElseIf DH_perso.CheckBox_ct2.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("ct")).qualifié Then   'Si le coût pour avoir le niveau qualifié de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("ct;3")
                compteur2 += 1
            End If
        ElseIf DH_perso.CheckBox_ct1.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("ct")).intermédiaire Then  'Si le coût pour avoir le niveau intermédiaire de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("ct;2")
                compteur2 += 1
            End If
        Else
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("ct")).simple Then   'Si le coût pour avoir le niveau simple de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("ct;1")
                compteur2 += 1
            End If
        End If

        'F
        If DH_perso.CheckBox_f4.Checked = True Then
            'Ne rien faire, il n'y a pas d'amélioration plus haute que "expert"
        ElseIf DH_perso.CheckBox_f3.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("f")).expert Then   'Si le coût pour avoir le niveau expert de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("f;4")
                compteur2 += 1
            End If
        ElseIf DH_perso.CheckBox_f2.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("f")).qualifié Then   'Si le coût pour avoir le niveau qualifié de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("f;3")
                compteur2 += 1
            End If
        ElseIf DH_perso.CheckBox_f1.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("f")).intermédiaire Then   'Si le coût pour avoir le niveau intermédiaire de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("f;2")
                compteur2 += 1
            End If
        Else
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("f")).simple Then   'Si le coût pour avoir le niveau simple de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("f;1")
                compteur2 += 1
            End If
        End If

        'E
        If DH_perso.CheckBox_e4.Checked = True Then
            'Ne rien faire, il n'y a pas d'amélioration plus haute que "expert"
        ElseIf DH_perso.CheckBox_e3.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("e")).expert Then   'Si le coût pour avoir le niveau expert de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("e;4")
                compteur2 += 1
            End If
        ElseIf DH_perso.CheckBox_e2.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("e")).qualifié Then   'Si le coût pour avoir le niveau qualifié de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("e;3")
                compteur2 += 1
            End If
        ElseIf DH_perso.CheckBox_e1.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("e")).intermédiaire Then   'Si le coût pour avoir le niveau intermédiaire de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("e;2")
                compteur2 += 1
            End If
        Else
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("e")).simple Then   'Si le coût pour avoir le niveau simple de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("e;1")
                compteur2 += 1
            End If
        End If

        'AG
        If DH_perso.CheckBox_ag4.Checked = True Then
            'Ne rien faire, il n'y a pas d'amélioration plus haute que "expert"
        ElseIf DH_perso.CheckBox_ag3.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("ag")).expert Then   'Si le coût pour avoir le niveau expert de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("ag;4")
                compteur2 += 1
            End If
        ElseIf DH_perso.CheckBox_ag2.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("ag")).qualifié Then   'Si le coût pour avoir le niveau qualifié de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("ag;3")
                compteur2 += 1
            End If
        ElseIf DH_perso.CheckBox_ag1.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("ag")).intermédiaire Then   'Si le coût pour avoir le niveau intermédiaire de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("ag;2")
                compteur2 += 1
            End If
        Else
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("ag")).simple Then   'Si le coût pour avoir le niveau simple de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("ag;1")
                compteur2 += 1
            End If
        End If

        'INT
        If DH_perso.CheckBox_int4.Checked = True Then
            'Ne rien faire, il n'y a pas d'amélioration plus haute que "expert"
        ElseIf DH_perso.CheckBox_int3.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("int")).expert Then   'Si le coût pour avoir le niveau expert de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("int;4")
                compteur2 += 1
            End If
        ElseIf DH_perso.CheckBox_int2.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("int")).qualifié Then  'Si le coût pour avoir le niveau qualifié de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("int;3")
                compteur2 += 1
            End If
        ElseIf DH_perso.CheckBox_int1.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("int")).intermédiaire Then   'Si le coût pour avoir le niveau intermédiaire de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("int;2")
                compteur2 += 1
            End If
        Else
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("int")).simple Then   'Si le coût pour avoir le niveau simple de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("int;1")
                compteur2 += 1
            End If
        End If

        'PER
        If DH_perso.CheckBox_per4.Checked = True Then
            'Ne rien faire, il n'y a pas d'amélioration plus haute que "expert"
        ElseIf DH_perso.CheckBox_per3.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("per")).expert Then   'Si le coût pour avoir le niveau expert de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("per;4")
                compteur2 += 1
            End If
        ElseIf DH_perso.CheckBox_per2.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("per")).qualifié Then  'Si le coût pour avoir le niveau qualifié de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("per;3")
                compteur2 += 1
            End If
        ElseIf DH_perso.CheckBox_per1.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("per")).intermédiaire Then   'Si le coût pour avoir le niveau intermédiaire de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("per;2")
                compteur2 += 1
            End If
        Else
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("per")).simple Then   'Si le coût pour avoir le niveau simple de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("per;1")
                compteur2 += 1
            End If
        End If

        'FM
        If DH_perso.CheckBox_fm4.Checked = True Then
            'Ne rien faire, il n'y a pas d'amélioration plus haute que "expert"
        ElseIf DH_perso.CheckBox_fm3.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("fm")).expert Then   'Si le coût pour avoir le niveau expert de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("fm;4")
                compteur2 += 1
            End If
        ElseIf DH_perso.CheckBox_fm2.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("fm")).qualifié Then  'Si le coût pour avoir le niveau qualifié de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("fm;3")
                compteur2 += 1
            End If
        ElseIf DH_perso.CheckBox_fm1.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("fm")).intermédiaire Then   'Si le coût pour avoir le niveau intermédiaire de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("fm;2")
                compteur2 += 1
            End If
        Else
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("fm")).simple Then
                tableau_car.Add("fm;1")
                compteur2 += 1
            End If
        End If

        'SOC
        If DH_perso.CheckBox_soc4.Checked = True Then
            'Ne rien faire, il n'y a pas d'amélioration plus haute que "expert"
        ElseIf DH_perso.CheckBox_soc3.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("soc")).expert Then   'Si le coût pour avoir le niveau expert de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("soc;4")
                compteur2 += 1
            End If
        ElseIf DH_perso.CheckBox_soc2.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("soc")).qualifié Then  'Si le coût pour avoir le niveau qualifié de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("soc;3")
                compteur2 += 1
            End If
        ElseIf DH_perso.CheckBox_soc1.Checked = True Then
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("soc")).intermédiaire Then   'Si le coût pour avoir le niveau intermédiaire de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("soc;2")
                compteur2 += 1
            End If
        Else
            If xp_restant >= DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("soc")).simple Then  'Si le coût pour avoir le niveau simple de la caracs est inférieur ou égal au xp restant, on peut faire un achat
                tableau_car.Add("soc;1")
                compteur2 += 1
            End If
        End If

        'Evaluation de l'achat de caracs
        If compteur2 >= 1 Then     'Si on peut faire au moins un achat de carac
            prendre_car = True
            ' The category names are matched as exact strings by the Select Case in
            ' bouton_valide_depense_Click, so renaming one here needs the same change there.
            ListBox_choix_depense.Items.Add("Caractéristique")
            bouton_valide_depense.Enabled = True
        End If

        'Compétences
        'Pour chaque comp achetable, vérifier qu'elle est disponible, sinon annoncer le prochain rang
        'puis créer une liste des achats possibles, dans tableau_comps

        For i_comp As Integer = 0 To DH_perso.comps_achetables_perso.Count - 1
            Dim comp_evaluee As String = DH_perso.comps_achetables_perso(i_comp).nom
            If DH_perso.comps_achetables_perso(i_comp).cout <= xp_restant Then
                ' For each affordable purchasable skill, the character's skill with the same name
                ' is found. The entry is offered only when its rank is exactly one above the
                ' current rank, so ranks are bought in order. Exit For stops at the first name
                ' match whether or not the rank fits, so the character's skill list must hold the
                ' name for anything to be offered.
                For i_perso As Integer = 0 To DH_perso.reverse_competences_perso.Count - 1
                    If DH_perso.competences_perso(i_perso).nom.Equals(DH_perso.comps_achetables_perso(i_comp).nom) Then  'une comps possible existe déjà en entier avec un rang inférieur
                        If DH_perso.competences_perso(i_perso).rang = DH_perso.comps_achetables_perso(i_comp).rang - 1 Then  'Le rang de la comps est celui qui le suit
                            Dim comp_bonus As String = ""
                            ' Rank 2 shows " +10" and rank 3 shows " +20". Rank 1 and any other
                            ' rank show no suffix.
                            Select Case DH_perso.comps_achetables_perso(i_comp).rang
                                Case 2
                                    comp_bonus = " +10"
                                Case 3
                                    comp_bonus = " +20"
                            End Select
                            ' The visible label maps in comps_couts to "name-rank", which is the
                            ' key format of reverse_comps_achetables_perso. For example, "x +10
                            ' (200 xp)" maps to "x-2". Dictionary.Add throws if two entries
                            ' produce the same label.
                            tableau_comps.Add(DH_perso.comps_achetables_perso(i_comp).nom & comp_bonus & " (" & DH_perso.comps_achetables_perso(i_comp).cout & " xp)")
                            comps_couts.Add(DH_perso.comps_achetables_perso(i_comp).nom & comp_bonus & " (" & DH_perso.comps_achetables_perso(i_comp).cout & " xp)", DH_perso.comps_achetables_perso(i_comp).nom & "-" & DH_perso.comps_achetables_perso(i_comp).rang)

                        End If
                        Exit For
                    End If
                Next

            End If

        Next

        If tableau_comps.Count > 0 Then
            ListBox_choix_depense.Items.Add("Compétences")
            bouton_valide_depense.Enabled = True
        End If

        'Talents

        For i_talent As Integer = 0 To DH_perso.talents_perso.Count - 1
            If DH_perso.talents_perso(i_talent).cout <= xp_restant Then
                ' nb_max = -1 means the talent can be taken any number of times. Otherwise it is
                ' offered only while nb_pris is below nb_max.
                If (DH_perso.talents_perso(i_talent).nb_pris < DH_perso.talents_perso(i_talent).nb_max) Or (DH_perso.talents_perso(i_talent).nb_max = -1) Then
                    Dim talent_evalue As String = DH_perso.talents_perso(i_talent).nom
                    Dim condition_evaluee As String = DH_perso.talents_perso(i_talent).condition


                    Dim bonus As String = ""
                    'Exclusion des talents composés, Somnambule, Hypnotisme & Science de l'esquive, qui doivent être pris à la place de rectilinéaire, esquive & parade
                    If DH_perso.liste_talents_interdits.Contains(DH_perso.talents_perso(i_talent).nom) Then
                        Continue For
                    End If

                    ' For a "talentueux (skill)" talent, the skill name is appended to the
                    ' condition as one more ";" field, so a condition ending in "comp;comp" checks
                    ' that skill. Mid starts at character 13, just after "talentueux (", and drops
                    ' the closing parenthesis: "talentueux (x)" yields ";x". Contains is
                    ' case-sensitive, so the stored name must be lowercase.
                    If DH_perso.talents_perso(i_talent).nom.Contains("talentueux") Then
                        If Not DH_perso.talents_perso(i_talent).nom.Contains("/") Then
                            bonus = ";" & Mid(DH_perso.talents_perso(i_talent).nom, 13, DH_perso.talents_perso(i_talent).nom.Length - 13)
                        Else
                            MsgBox("Talentueux + condition multiple à faire !")
                        End If
                    End If

                    Dim condition_validee As Integer
                    condition_validee = verif_condition(DH_perso.talents_perso(i_talent).condition & bonus)

                    If condition_validee = 1 Then
                        ' Labels are stored exactly as the names are held. The second click
                        ' lower-cases the chosen text to find the label again, so this relies on
                        ' talent names being lowercase.
                        tableau_talent.Add(DH_perso.talents_perso(i_talent).nom & " (" & DH_perso.talents_perso(i_talent).cout & " xp)")
                        talents_couts.Add(DH_perso.talents_perso(i_talent).nom & " (" & DH_perso.talents_perso(i_talent).cout & " xp)", DH_perso.talents_perso(i_talent).nom)
                    End If

                End If
            End If
        Next


        If tableau_talent.Count > 0 Then
            ListBox_choix_depense.Items.Add("Talents")
            bouton_valide_depense.Enabled = True
        End If

        'Traits, seulement dans le cas des créatures

        For i_trait As Integer = 0 To DH_perso.reverse_traits_achetables_perso.Count - 1
            If DH_perso.traits_achetables_perso(i_trait).cout <= xp_restant Then
                ' rang 0 means the trait is not owned yet. Buying it raises rang, so each trait is
                ' offered only once.
                If DH_perso.traits_achetables_perso(i_trait).rang = 0 Then      'Il est donc encore achetable
                    tableau_trait.Add(DH_perso.traits_achetables_perso(i_trait).nom & " (" & DH_perso.traits_achetables_perso(i_trait).cout & " xp)")
                End If
            End If
        Next

        If tableau_trait.Count > 0 Then
            ListBox_choix_depense.Items.Add("Traits")
            bouton_valide_depense.Enabled = True
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Checks a prerequisite string and returns 1 when it is met, 0 otherwise. Parts separated by
    ''' "/" are checked one after another, and any failing part sets marqueur to 0. A part
    ''' containing "||" is a list of alternatives: each is checked by a recursive call and at least
    ''' one must return 1. Because "/" is split first, "car;f;30/talent;a||talent;b" reads as F of
    ''' at least 30 and then either a or b. Each simple part is "type;arg" or "type;arg;arg". A type
    ''' not listed below leaves marqueur unchanged.
    ''' </summary>
    Function verif_condition(ByVal condition)
        'Deux types de conditions : expérience "interne" (caracs, talents, compétences) et issue de l'univers (carrières qui les procurent)
        'Cette fonction traite ces différents cas.

        'Vérif de la condition-Début
        Dim marqueur As Integer = 1     'Va servir à vérifier que toutes les conditions sont bonnes

        Dim tableau_condition() As String = Split(condition, "/")
        For compteur As Integer = 0 To tableau_condition.Count - 1
            'Il faut tester les différents cas de préalables : Xp intérieure (carac, talents, comp) ou extérieure (carrières)
            If Not tableau_condition(compteur).Contains("||") Then
                Dim tableau_condition_deux_points As String() = Split(tableau_condition(compteur), ";")
                'Vérif xp intérieure-Début
                'Si c'est une carac
                Select Case tableau_condition_deux_points(0)
                    Case "car"
                        Select Case tableau_condition_deux_points(1)
                            Case "cc"
                                ' The threshold is a string compared with the integer total, and
                                ' late binding compares them as numbers. For example, "car;cc;30"
                                ' passes with a total of 35 and fails with 25.
                                If Not CInt(DH_perso.total_cc.Text) >= tableau_condition_deux_points(2) Then    'Si la carac qui suit n'est pas assez développée
                                    marqueur = 0
                                End If

                            Case "ct"
                                If Not CInt(DH_perso.total_ct.Text) >= tableau_condition_deux_points(2) Then    'Si la carac qui suit n'est pas assez développée
                                    marqueur = 0
                                End If

                            Case "f"
                                If Not CInt(DH_perso.total_f.Text) >= tableau_condition_deux_points(2) Then    'Si la carac qui suit n'est pas assez développée
                                    marqueur = 0
                                End If

                            Case "e"
                                If Not CInt(DH_perso.total_e.Text) >= tableau_condition_deux_points(2) Then    'Si la carac qui suit n'est pas assez développée
                                    marqueur = 0
                                End If

                            Case "ag"
                                If Not CInt(DH_perso.total_ag.Text) >= tableau_condition_deux_points(2) Then    'Si la carac qui suit n'est pas assez développée
                                    marqueur = 0
                                End If

                            Case "int"
                                If Not CInt(DH_perso.total_int.Text) >= tableau_condition_deux_points(2) Then    'Si la carac qui suit n'est pas assez développée
                                    marqueur = 0
                                End If

                            Case "per"
                                If Not CInt(DH_perso.total_per.Text) >= tableau_condition_deux_points(2) Then    'Si la carac qui suit n'est pas assez développée
                                    marqueur = 0
                                End If

                            Case "fm"
                                If Not CInt(DH_perso.total_fm.Text) >= tableau_condition_deux_points(2) Then    'Si la carac qui suit n'est pas assez développée
                                    marqueur = 0
                                End If

                            Case "soc"
                                If Not CInt(DH_perso.total_soc.Text) >= tableau_condition_deux_points(2) Then    'Si la carac qui suit n'est pas assez développée
                                    marqueur = 0
                                End If

                        End Select


                        ' Exit Select only leaves the Select Case, not the For loop, so the
                        ' remaining "/" parts are still checked after a failure.
                        If marqueur = 0 Then
                            Exit Select
                        End If

                        'Si c'est un talent
                    Case "talent"
                        ' Two fields, "talent;name", require that one talent. Three fields,
                        ' "talent;text;n", require at least n owned talents whose lowercased text
                        ' contains text, so text must be written in lowercase. Example:
                        ' "talent;x;2" passes with two owned talents containing "x".
                        If tableau_condition_deux_points.Count = 2 Then
                            Dim index_Talent As Integer
                            ' FindString does a case-insensitive prefix search and returns -1 when
                            ' nothing matches. Any owned talent whose text starts with the name
                            ' therefore meets the requirement.
                            index_Talent = DH_perso.ListBox_talents.FindString(StrConv(tableau_condition_deux_points(1), vbProperCase))
                            If index_Talent = -1 Then
                                marqueur = 0
                                Exit Select
                            End If
                        ElseIf tableau_condition_deux_points.Count = 3 Then 'Si le talent est entré comme "contient plusieurs x",
                            'il faut aller chercher les entrées dans les talents du perso

                            Dim talent_perso As String
                            Dim nombre_talent_perso As Integer = 0

                            For compteur_talent As Integer = 0 To DH_perso.ListBox_talents.Items.Count - 1
                                talent_perso = StrConv(DH_perso.ListBox_talents.Items(compteur_talent), vbLowerCase)

                                If StrConv(DH_perso.ListBox_talents.Items(compteur_talent).ToString, vbLowerCase).Contains(tableau_condition_deux_points(1)) Then
                                    nombre_talent_perso += 1
                                End If
                            Next

                            If nombre_talent_perso < CInt(tableau_condition_deux_points(2)) Then
                                marqueur = 0
                                Exit Select
                            End If

                        Else
                            MsgBox(tableau_condition_deux_points.Count)
                        End If
                        'Si c'est une carrière prérequise
                    Case "carriere"
                        ' Equals is case-sensitive, and the selected career is lowercased before
                        ' the comparison, so the career in the condition must be written in
                        ' lowercase.
                        If Not tableau_condition_deux_points(1).Equals(StrConv(DH_perso.ComboBox_carriere.SelectedItem, vbLowerCase)) Then
                            marqueur = 0
                            Exit Select
                        End If

                        'Vérif xp intérieure-Fin
                        'Vérif xp stockées-Début
                    Case "comp"
                        ' "comp;comp;name" asks for at least rank 1 in the named skill, and passes
                        ' without a check when the name contains "au choix". "comp;name;n" asks
                        ' for rank n or more. Both branches look the skill up by name in
                        ' reverse_competences_perso, so the name must exist there.
                        If tableau_condition_deux_points(1) = ("comp") Then    'Ex : Métier (Soldat), la note indiquant "comp" est "au choix" alors
                            'Vérif condition générique : une carac au choix devrait être au moins +1
                            If Not tableau_condition_deux_points(2).Contains("au choix") Then
                                Dim index_tableau_perso As Integer = DH_perso.reverse_competences_perso(tableau_condition_deux_points(2))
                                If DH_perso.competences_perso(index_tableau_perso).rang < 1 Then
                                    marqueur = 0
                                    Exit Select
                                End If
                            Else
                                marqueur = 1
                            End If

                        Else
                            Dim index_tableau_perso As Integer = DH_perso.reverse_competences_perso(tableau_condition_deux_points(1))
                            If Not DH_perso.competences_perso(index_tableau_perso).rang >= tableau_condition_deux_points(2) Then
                                marqueur = 0
                                Exit Select
                            End If
                        End If

                    ' "-" means no requirement, and marqueur is left as it is.
                    Case "-"    'Pour les cas où il n'y a pas de sélection demandée

                        'Vérif xp stockées-Fin
                End Select
                'Vérif xp intérieure-Fin
            Else
                Dim tableau_plusieurs_conditions() As String = Split(tableau_condition(compteur), "||")
                Dim option_validée As Boolean = False
                For compteur2 As Integer = 0 To tableau_plusieurs_conditions.Count - 1
                    ' Each alternative goes through verif_condition on its own. It may be a full
                    ' "type;arg;arg" part, but it cannot hold a "/", since those were already
                    ' split off by the caller.
                    If verif_condition(tableau_plusieurs_conditions(compteur2)) = 1 Then
                        option_validée = True
                    End If
                Next
                If Not option_validée Then
                    marqueur = 0
                    Exit For
                End If

            End If

        Next

        'Vérif condition(s) si condition(s) il y a-Fin
        'Vérif de la condition-Fin

        Return marqueur
    End Function


    ''' <summary>
    ''' Runs after each purchase. It closes the dialog and locks the background choice when none was
    ''' taken. When the spent xp reaches the next threshold, it raises the rank by one and loads
    ''' that career's skills and talents. It then refreshes the xp needed for the next rank, income,
    ''' alternative promotions and lived xp. Label_xp_actuel holds spent xp, not remaining xp.
    ''' </summary>
    Public Function verif_depense()
        'Vérification selon le type d'achat choisi, pour voir le prochain rang achetable
        nouvelle_promo = False

        ' Spent xp equal to total xp means nothing is left to spend, so the spend button is turned
        ' off.
        If CInt(DH_perso.Label_xp_actuel.Text) = CInt(DH_perso.Label_xp_total.Text) Then
            DH_perso.bouton_depense_xp.Enabled = False
        End If

        'Finir cette méthode avec fermeture de la boite de dialogue
        Me.Close()
        ' When no background was taken, spending xp clears and locks the background choice.
        If DH_perso.prise_historique = False Then
            If DH_perso.ComboBox_historique.Text <> "" Then
                DH_perso.ComboBox_historique.Text = ""
            End If
            DH_perso.ComboBox_historique.Enabled = False
            DH_perso.bouton_valide_historique.Enabled = False
        End If


        'Si le rang actuel est différent de celui du rang suivant, on le rentre
        '(si la difference de xp permet aussi à d'autres promotions d'être prises,
        'alors une boucle permettra de vérifier les promos suivantes)
        Dim rang_original As Integer = DH_perso.rang
        Dim rang_final As Integer

        ' Finds the rank whose threshold band holds the spent xp, starting from the current rank.
        ' Example: with thresholds of 1000 for rank 2 and 2000 for rank 3, 1500 spent xp gives
        ' rang_final 2. When no band below 8 matches, the loop reaches 8 and rang_final becomes 8.
        For compteur As Integer = rang_original To 8
            If compteur < 8 Then
                If CInt(DH_perso.Label_xp_actuel.Text) >= W40KCG.dico_seuils_promotion(compteur) And CInt(DH_perso.Label_xp_actuel.Text) < W40KCG.dico_seuils_promotion(compteur + 1) Then
                    rang_final = compteur
                    Exit For
                End If
            ElseIf compteur = 8 Then
                rang_final = 8
            Else
                MsgBox("Ascension ?")
            End If
        Next

        If rang_final > rang_original Then
            nouvelle_promo = True
            Dim nom_prochaine_carriere As String
            ' Only one rank is gained per call, even when rang_final is more than one above the
            ' current rank.
            Dim rang_suivant As Integer = rang_original + 1

            DH_perso.rang = rang_suivant
            DH_perso.Label_rang_promo.Text = rang_suivant

            Dim tableau_prochaine_carriere() As String
            nom_prochaine_carriere = DH_perso.dico_carriere(rang_suivant)


            ' A career name containing ";" lists several options for that rank. Without ";", the
            ' single career is applied now. With it, either the player chooses, or the option is
            ' inferred from the branch already taken.
            If Not nom_prochaine_carriere.Contains(";") Then
                'Remplir le texte des débouchés de la promo
                If rang_suivant <> 8 Then
                    'Si la carriere d'apres s'ecrit avec deux choix, alors reporter les deux
                    If DH_perso.dico_carriere(rang_suivant + 1).Contains(";") Then
                        ' The next rank's options are shown together, joined by " ou ".
                        Dim tableau_carriere_de_promotion() As String = Split(DH_perso.dico_carriere(rang_suivant + 1), ";")
                        DH_perso.Label_débouchés_promo.Text = StrConv(tableau_carriere_de_promotion(0), vbProperCase)
                        For compteur_promo As Integer = 1 To tableau_carriere_de_promotion.Count - 1
                            DH_perso.Label_débouchés_promo.Text += " ou " & StrConv(tableau_carriere_de_promotion(compteur_promo), vbProperCase)
                        Next
                    Else
                        'Si la carriere d'apres est celle d'un rang 7, alors la remplir correctement
                        DH_perso.Label_débouchés_promo.Text = StrConv(DH_perso.dico_carriere(rang_suivant + 1), vbProperCase)
                    End If

                Else
                    'Rang 8, ascension - pas de prochaine carriere
                    DH_perso.Label_débouchés_promo.Text = "-"
                End If

                Dim fichier_promotions As String
                ' cheminement_professionnel records the career taken at each promotion. Its last
                ' entry is read on later promotions to follow the same branch.
                DH_perso.cheminement_professionnel.AddLast(nom_prochaine_carriere)
                DH_perso.Label_nom_promo.Text = StrConv(nom_prochaine_carriere, vbProperCase)
                DH_perso.Label_titre.Text = StrConv(DH_perso.dico_titres(DH_perso.rang), vbProperCase)
                'Trouver le fichier en fonction de la carriere
                fichier_promotions = ""
                ' The promotion file path is "Data\<params.jeu>\<field 9 of the matching
                ' row>\promotions\<valeur_carriere>\<career>.prom". The matching row is the one in
                ' tableau_rang_des_promotions whose first "="-separated field equals
                ' valeur_carriere.
                For compteur_promo As Integer = 0 To W40KCG.tableau_rang_des_promotions.Count - 1
                    tableau_prochaine_carriere = Split(W40KCG.tableau_rang_des_promotions(compteur_promo), "=")
                    If tableau_prochaine_carriere(0).Equals(DH_perso.valeur_carriere) Then
                        fichier_promotions = "Data\" & params.jeu & "\" & tableau_prochaine_carriere(9) & "\promotions\" & DH_perso.valeur_carriere & "\" & nom_prochaine_carriere & ".prom"
                        Exit For
                    End If
                Next

                Dim contenu_ligne_memo As String
                ' Uses legacy VB file number 1, so no other file may be open on number 1 while
                ' this runs. FileClose(1) below releases it.
                FileOpen(1, fichier_promotions, OpenMode.Input)

                Do Until EOF(1)
                    ' Each line is "type=name=rank=cost", split on "=". Only "comp" and "talent"
                    ' lines are used, and every other type is skipped.
                    tableau_prochaine_carriere = Split(LineInput(1), "=")
                    Select Case tableau_prochaine_carriere(0)   'On ne prend pas en compte les caracs, ces dernières ont été prises en compte lors de l'achat de la carriere précédente
                        Case "comp" 'Competences

                            'Dans le cas d'une comp "au choix"
                            If tableau_prochaine_carriere(1).Contains("au choix") Then
                                ' An "au choix" skill is replaced by the name DH_perso.choix_comp
                                ' returns. The key and the stored entry then use that concrete
                                ' name.
                                tableau_prochaine_carriere(1) = DH_perso.choix_comp(tableau_prochaine_carriere(1))

                            End If

                            contenu_ligne_memo = tableau_prochaine_carriere(1) & "-" & tableau_prochaine_carriere(2)
                            ' The key is "name-rank". A new key appends an entry. An existing key
                            ' keeps its slot and only takes the cost from the file, since its rank
                            ' is the same one already in the key.
                            If Not DH_perso.reverse_comps_achetables_perso.ContainsKey(contenu_ligne_memo) Then
                                ' ReDim Preserve grows the array to index_comps + 1 slots.
                                ' index_comps must equal the number of entries already stored, and
                                ' it is advanced right after the key is added.
                                ReDim Preserve DH_perso.comps_achetables_perso(DH_perso.index_comps)
                                DH_perso.comps_achetables_perso(DH_perso.index_comps).nom = tableau_prochaine_carriere(1)
                                DH_perso.comps_achetables_perso(DH_perso.index_comps).rang = tableau_prochaine_carriere(2)
                                DH_perso.comps_achetables_perso(DH_perso.index_comps).cout = tableau_prochaine_carriere(3)

                                DH_perso.reverse_comps_achetables_perso.Add(contenu_ligne_memo, DH_perso.index_comps)
                                DH_perso.index_comps += 1
                            Else
                                Dim index_comp As Integer = DH_perso.reverse_comps_achetables_perso(contenu_ligne_memo)
                                DH_perso.comps_achetables_perso(index_comp).rang = tableau_prochaine_carriere(2)
                                DH_perso.comps_achetables_perso(index_comp).cout = tableau_prochaine_carriere(3)

                            End If

                        Case "talent"
                            DH_perso.ajout_talents_perso(tableau_prochaine_carriere(1), tableau_prochaine_carriere(2), tableau_prochaine_carriere(3))

                    End Select
                Loop

                FileClose(1)

            Else        'S'il y a plusieurs valeurs, alors faire apparaitre une listebox avec les choix à faire, soit l'équivalent des carrieres de promotion plurielles
                ' The spend button stays disabled while a promotion choice is pending. The
                ' inferred-branch path below turns it back on once the career has been applied.
                DH_perso.bouton_depense_xp.Enabled = False
                tableau_prochaine_carriere = Split(nom_prochaine_carriere, ";")

                ' These are the options for the rank after the new one. At rank 8, Split gives the
                ' single entry "-", which is then shown as the outlet for every option.
                Dim tableau_carriere_actuelle() As String = Nothing
                If rang_suivant < 8 Then
                    tableau_carriere_actuelle = Split(DH_perso.dico_carriere(rang_suivant + 1), ";")
                ElseIf rang_suivant = 8 Then
                    tableau_carriere_actuelle = Split("-", " ")
                End If

                'Trouver l'adjectif lié à la carrière d'origine, puis voir quelle option suit la promo
                Dim carriere_origine As String = DH_perso.dico_carriere(rang_original)
                ' cheminement_professionnel must hold at least one entry, because Last is read
                ' before the branch test.
                Dim derniere_promo As String = DH_perso.cheminement_professionnel.Last.Value
                Dim tableau_carriere_remplacee() As String

                ' When the previous rank had a single career, the player must pick one with
                ' bouton_choix_promotions. Otherwise the branch was already chosen. The last
                ' career taken is located among the previous rank's options, and the option at the
                ' same position is taken at the new rank. Example: previous options "a;b", last
                ' taken "b" and new options "c;d" give "d".
                If Not carriere_origine.Contains(";") Then
                    For compteur_carres As Integer = 0 To tableau_prochaine_carriere.Count - 1
                        DH_perso.liste_choix_promotions.Add(tableau_prochaine_carriere(compteur_carres))
                        ' When the next rank has several options, option i of the new rank pairs
                        ' with option i of the next rank. This needs at least as many next-rank
                        ' entries as new-rank options. When the next rank has one career, every
                        ' option shares it.
                        If tableau_carriere_actuelle.Count > 1 Then
                            DH_perso.liste_choix_promotions_debouchés.Add(tableau_carriere_actuelle(compteur_carres))
                        Else
                            DH_perso.liste_choix_promotions_debouchés.Add(tableau_carriere_actuelle(0))
                        End If

                    Next
                    DH_perso.Label_nom_promo.Text = "Choix à faire"
                    DH_perso.bouton_choix_promotions.Enabled = True
                    DH_perso.Label_débouchés_promo.Text = "Suivant le choix"
                Else
                    tableau_carriere_remplacee = Split(carriere_origine, ";")

                    'Si la carrière utilisée initialement a été remplacée, modifier la valeur de recherche de la remplacante en celle remplacée
                    If DH_perso.dico_carriere_remplacement.ContainsKey(derniere_promo) Then
                        derniere_promo = DH_perso.dico_carriere_remplacement(derniere_promo)
                    End If

                    For compteur_carres As Integer = 0 To tableau_carriere_remplacee.Count - 1
                        If tableau_carriere_remplacee(compteur_carres).Equals(derniere_promo) Then
                            ' Re-split because the promotions table loop below overwrites
                            ' tableau_prochaine_carriere.
                            tableau_prochaine_carriere = Split(nom_prochaine_carriere, ";")
                            nom_prochaine_carriere = tableau_prochaine_carriere(compteur_carres)
                            If rang_suivant <> 8 Then       'Si on n'est pas au rang 8
                                'Si la carrier d'apres a deux valeurs, on prend celle qui correspond
                                'au premier element si carrier remplacee[0] et au deuxieme au reste, si c'est 1 ou deux
                                If DH_perso.dico_carriere(rang_suivant + 1).Contains(";") Then
                                    Dim tableau_carriere_de_promotion() As String = Split(DH_perso.dico_carriere(rang_suivant + 1), ";")
                                    DH_perso.Label_débouchés_promo.Text = StrConv(tableau_carriere_de_promotion(compteur_carres), vbProperCase)
                                Else
                                    DH_perso.Label_débouchés_promo.Text = StrConv(DH_perso.dico_carriere(rang_suivant + 1), vbProperCase)
                                End If
                            Else
                                'Rang 8, ascension - pas de prochaine carriere
                                DH_perso.Label_débouchés_promo.Text = "-"
                            End If

                            Dim ligne_talent_promotion() As String
                            Dim fichier_promotions As String

                            DH_perso.cheminement_professionnel.AddLast(nom_prochaine_carriere)
                            DH_perso.Label_nom_promo.Text = StrConv(nom_prochaine_carriere, vbProperCase)
                            DH_perso.Label_titre.Text = StrConv(DH_perso.dico_titres(DH_perso.rang), vbProperCase)
                            'Trouver le fichier en fonction de la carriere
                            fichier_promotions = ""

                            For compteur_promo As Integer = 0 To W40KCG.tableau_rang_des_promotions.Count - 1
                                tableau_prochaine_carriere = Split(W40KCG.tableau_rang_des_promotions(compteur_promo), "=")
                                If tableau_prochaine_carriere(0).Equals(DH_perso.valeur_carriere) Then
                                    fichier_promotions = "Data\" & params.jeu & "\" & tableau_prochaine_carriere(9) & "\promotions\" & DH_perso.valeur_carriere & "\" & nom_prochaine_carriere & ".prom"
                                    Exit For
                                End If
                            Next

                            FileOpen(1, fichier_promotions, OpenMode.Input)

                            Do Until EOF(1)
                                ligne_talent_promotion = Split(LineInput(1), "=")
                                Select Case ligne_talent_promotion(0)   'On ne prend pas en compte les caracs, ces dernières ont été prises en compte lors de l'achat de la carriere précédente
                                    Case "comp" 'Competences

                                        'Dans le cas d'une comp "au choix"
                                        If ligne_talent_promotion(1).Contains("au choix") Then
                                            ligne_talent_promotion(1) = DH_perso.choix_comp(ligne_talent_promotion(1))
                                        End If

                                        Dim ligne_comp_promotion As String
                                        ligne_comp_promotion = ligne_talent_promotion(1) & "-" & ligne_talent_promotion(2)
                                        If Not DH_perso.reverse_comps_achetables_perso.ContainsKey(ligne_comp_promotion) Then
                                            ReDim Preserve DH_perso.comps_achetables_perso(DH_perso.index_comps)
                                            DH_perso.comps_achetables_perso(DH_perso.index_comps).nom = ligne_talent_promotion(1)
                                            DH_perso.comps_achetables_perso(DH_perso.index_comps).rang = ligne_talent_promotion(2)
                                            DH_perso.comps_achetables_perso(DH_perso.index_comps).cout = ligne_talent_promotion(3)

                                            DH_perso.reverse_comps_achetables_perso.Add(ligne_comp_promotion, DH_perso.index_comps)
                                            DH_perso.index_comps += 1
                                        Else
                                            Dim index_comp As Integer = DH_perso.reverse_comps_achetables_perso(ligne_comp_promotion)
                                            DH_perso.comps_achetables_perso(index_comp).rang = ligne_talent_promotion(2)
                                            DH_perso.comps_achetables_perso(index_comp).cout = ligne_talent_promotion(3)

                                        End If

                                    Case "talent"
                                        DH_perso.ajout_talents_perso(ligne_talent_promotion(1), ligne_talent_promotion(2), ligne_talent_promotion(3))

                                End Select

                            Loop

                            FileClose(1)
                        End If
                    Next

                    ' The branch was inferred and its file loaded, so spending can continue.
                    DH_perso.bouton_depense_xp.Enabled = True
                End If

            End If


        End If

        If DH_perso.rang.Equals(8) Then
            DH_perso.xps_nécessaires.Text = "-"
        Else
            ' The xp needed is the next rank's threshold minus the spent xp. Example: 2000 - 1700
            ' = 300.
            DH_perso.xps_nécessaires.Text = W40KCG.dico_seuils_promotion(DH_perso.rang + 1) - CInt(DH_perso.Label_xp_actuel.Text)
        End If

        ' Runs on every call, whether or not a promotion happened.
        DH_perso.argent("revenus", DH_perso.classe_revenus, 1)

        If nouvelle_promo = True Then
            ' A pending promotion choice turns off alternative promotions. Otherwise they are
            ' checked again for the current rank.
            If DH_perso.bouton_choix_promotions.Enabled = True Then
                DH_perso.prise_promo_alter = False
                DH_perso.bouton_choix_promotion_alternative.Enabled = False
            Else
                DH_perso.verif_promotions_alternatives()
            End If

        Else
            DH_perso.prise_promo_alter = False
            DH_perso.bouton_choix_promotion_alternative.Enabled = False
        End If

        DH_perso.verif_xp_vécues()

        Return 0

    End Function

    ''' <summary>
    ''' xp_restant is computed only here. It stays valid because every purchase ends in
    ''' verif_depense, which closes the dialog. Example: a total of 1000 with 700 spent leaves 300.
    ''' </summary>
    Private Sub depense_xp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        xp_restant = CInt(DH_perso.Label_xp_total.Text) - CInt(DH_perso.Label_xp_actuel.Text)    'On fait un calcul pour voir combien d'xp il reste

        Me.Text = "Choix de l'amélioration"
        'Basé sur un calcul des prix : si prix vide, alors pas possible d'acheter l'objet
        car_couts.Add(W40KCG.dico_caractéristiques("cc"), "")
        car_couts.Add(W40KCG.dico_caractéristiques("ct"), "")
        car_couts.Add(W40KCG.dico_caractéristiques("f"), "")
        car_couts.Add(W40KCG.dico_caractéristiques("e"), "")
        car_couts.Add(W40KCG.dico_caractéristiques("ag"), "")
        car_couts.Add(W40KCG.dico_caractéristiques("int"), "")
        car_couts.Add(W40KCG.dico_caractéristiques("per"), "")
        car_couts.Add(W40KCG.dico_caractéristiques("fm"), "")
        car_couts.Add(W40KCG.dico_caractéristiques("soc"), "")

        remplir_listbox()


    End Sub

    ''' <summary>
    ''' Two-step handler. The first accepted click picks a category, fills the list with that
    ''' category's items and renames the window. The second click matches the chosen item and pays
    ''' for it. With no item selected, nothing happens.
    ''' </summary>
    Private Sub bouton_valide_depense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_valide_depense.Click

        If Not ListBox_choix_depense.SelectedItem = "" Then
            choix_depense = ListBox_choix_depense.SelectedItem

            ListBox_choix_depense.Items.Clear()

            ' Option Compare Text makes these string cases case-insensitive.
            Select Case choix_depense
                Case "Caractéristique"
                    For index_car As Integer = 0 To tableau_car.Count - 1
                        Dim tableau_temp() As String = Split(tableau_car(index_car), ";")
                        ' Dictionary.Add throws on an existing key, so the placeholder is removed
                        ' before the displayed label is stored.
                        car_couts.Remove(W40KCG.dico_caractéristiques(tableau_temp(0)))
                        Select Case tableau_temp(1)
                            Case 1
                                ' The cost itself is the condition, so a cost of 0 is false and
                                ' that level is not listed.
                                If DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere(tableau_temp(0))).simple Then
                                    ListBox_choix_depense.Items.Add(W40KCG.dico_caractéristiques(tableau_temp(0)) & " (" & DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere(tableau_temp(0))).simple & " xp)")
                                    car_couts.Add(W40KCG.dico_caractéristiques(tableau_temp(0)), W40KCG.dico_caractéristiques(tableau_temp(0)) & " (" & DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere(tableau_temp(0))).simple & " xp)")
                                End If
                            Case 2
                                If DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere(tableau_temp(0))).intermédiaire Then
                                    ListBox_choix_depense.Items.Add(W40KCG.dico_caractéristiques(tableau_temp(0)) & " (" & DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere(tableau_temp(0))).intermédiaire & " xp)")
                                    car_couts.Add(W40KCG.dico_caractéristiques(tableau_temp(0)), W40KCG.dico_caractéristiques(tableau_temp(0)) & " (" & DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere(tableau_temp(0))).intermédiaire & " xp)")
                                End If
                            Case 3
                                If DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere(tableau_temp(0))).qualifié Then
                                    ListBox_choix_depense.Items.Add(W40KCG.dico_caractéristiques(tableau_temp(0)) & " (" & DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere(tableau_temp(0))).qualifié & " xp)")
                                    car_couts.Add(W40KCG.dico_caractéristiques(tableau_temp(0)), W40KCG.dico_caractéristiques(tableau_temp(0)) & " (" & DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere(tableau_temp(0))).qualifié & " xp)")
                                End If
                            Case 4
                                If DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere(tableau_temp(0))).expert Then
                                    ListBox_choix_depense.Items.Add(W40KCG.dico_caractéristiques(tableau_temp(0)) & " (" & DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere(tableau_temp(0))).expert & " xp)")
                                    car_couts.Add(W40KCG.dico_caractéristiques(tableau_temp(0)), W40KCG.dico_caractéristiques(tableau_temp(0)) & " (" & DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere(tableau_temp(0))).expert & " xp)")
                                End If
                        End Select
                    Next
                    Me.Text = "Choix de caractéristique"
                Case "Talents"
                    For index_talent As Integer = 0 To tableau_talent.Count - 1
                        ListBox_choix_depense.Items.Add(StrConv(tableau_talent(index_talent), vbProperCase))
                    Next
                    Me.Text = "Choix de talent"
                Case "Compétences"
                    For index_comp As Integer = 0 To tableau_comps.Count - 1
                        ListBox_choix_depense.Items.Add(StrConv(tableau_comps(index_comp), vbProperCase))
                    Next
                    Me.Text = "Choix de compétence"
                Case "Traits"
                    For index_trait As Integer = 0 To tableau_trait.Count - 1
                        ListBox_choix_depense.Items.Add(StrConv(tableau_trait(index_trait), vbProperCase))
                    Next
                    Me.Text = "Choix de trait"
                Case Else
                    Select Case choix_depense
                        ' A characteristic is bought when the selected text equals the label
                        ' stored for it in car_couts. Select Case takes the first match in the
                        ' order listed.
                        Case car_couts(W40KCG.dico_caractéristiques("cc"))
                            'Seulement quand la carac est sélectionnée, pour le cc
                            For index_car As Integer = 0 To tableau_car.Count - 1
                                Dim tableau_temp() As String = Split(tableau_car(index_car), ";")
                                ' tableau_car holds at most one entry per characteristic, so
                                ' verif_depense runs once per purchase.
                                If tableau_temp(0).Equals("cc") Then
                                    Select Case tableau_temp(1)
                                        Case 1
                                            DH_perso.CheckBox_cc1.Checked = True
                                            ' Label_xp_actuel holds spent xp, so the level's cost
                                            ' is added to it. For example, 700 spent plus a cost
                                            ' of 250 becomes 950.
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("cc")).simple
                                        Case 2
                                            DH_perso.CheckBox_cc2.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("cc")).intermédiaire
                                        Case 3
                                            DH_perso.CheckBox_cc3.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("cc")).qualifié
                                        Case 4
                                            DH_perso.CheckBox_cc4.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("cc")).expert
                                    End Select
                                    ' Adding 5 to the Text string is a numeric addition under late
                                    ' binding: "35" becomes "40". Each level gained adds 5 points.
                                    DH_perso.total_cc.Text += 5        'On ajoute 5 points de caracs pour un palier gagné
                                    DH_perso.recalcul_caracs()

                                    verif_depense()
                                End If
                            Next
                        Case car_couts(W40KCG.dico_caractéristiques("ct"))
                            'Seulement quand la carac est sélectionnée, pour la ct
                            For index_car As Integer = 0 To tableau_car.Count - 1
                                Dim tableau_temp() As String = Split(tableau_car(index_car), ";")
                                If tableau_temp(0).Equals("ct") Then
                                    Select Case tableau_temp(1)
                                        Case 1
                                            DH_perso.CheckBox_ct1.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("ct")).simple
                                        Case 2
                                            DH_perso.CheckBox_ct2.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("ct")).intermédiaire
                                        Case 3
                                            DH_perso.CheckBox_ct3.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("ct")).qualifié
                                        Case 4
                                            DH_perso.CheckBox_ct4.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("ct")).expert
                                    End Select
                                    DH_perso.total_ct.Text += 5        'On ajoute 5 points de caracs pour un palier gagné
                                    DH_perso.recalcul_caracs()

                                    verif_depense()
                                End If
                            Next
                        Case car_couts(W40KCG.dico_caractéristiques("f"))
                            'Seulement quand la carac est sélectionnée, pour la f
                            For index_car As Integer = 0 To tableau_car.Count - 1
                                Dim tableau_temp() As String = Split(tableau_car(index_car), ";")
                                If tableau_temp(0).Equals("f") Then
                                    Select Case tableau_temp(1)
                                        Case 1
                                            DH_perso.CheckBox_f1.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("f")).simple
                                        Case 2
                                            DH_perso.CheckBox_f2.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("f")).intermédiaire
                                        Case 3
                                            DH_perso.CheckBox_f3.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("f")).qualifié
                                        Case 4
                                            DH_perso.CheckBox_f4.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("f")).expert
                                    End Select
                                    DH_perso.total_f.Text += 5        'On ajoute 5 points de caracs pour un palier gagné
                                    DH_perso.recalcul_caracs()

                                    verif_depense()
                                End If
                            Next
                        Case car_couts(W40KCG.dico_caractéristiques("e"))
                            'Seulement quand la carac est sélectionnée, pour l'e
                            For index_car As Integer = 0 To tableau_car.Count - 1
                                Dim tableau_temp() As String = Split(tableau_car(index_car), ";")
                                If tableau_temp(0).Equals("e") Then
                                    Select Case tableau_temp(1)
                                        Case 1
                                            DH_perso.CheckBox_e1.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("e")).simple
                                        Case 2
                                            DH_perso.CheckBox_e2.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("e")).intermédiaire
                                        Case 3
                                            DH_perso.CheckBox_e3.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("e")).qualifié
                                        Case 4
                                            DH_perso.CheckBox_e4.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("e")).expert
                                    End Select
                                    DH_perso.total_e.Text += 5        'On ajoute 5 points de caracs pour un palier gagné
                                    DH_perso.recalcul_caracs()

                                    verif_depense()
                                End If
                            Next
                        Case car_couts(W40KCG.dico_caractéristiques("ag"))
                            'Seulement quand la carac est sélectionnée, pour l'ag
                            For index_car As Integer = 0 To tableau_car.Count - 1
                                Dim tableau_temp() As String = Split(tableau_car(index_car), ";")
                                If tableau_temp(0).Equals("ag") Then
                                    Select Case tableau_temp(1)
                                        Case 1
                                            DH_perso.CheckBox_ag1.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("ag")).simple
                                        Case 2
                                            DH_perso.CheckBox_ag2.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("ag")).intermédiaire
                                        Case 3
                                            DH_perso.CheckBox_ag3.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("ag")).qualifié
                                        Case 4
                                            DH_perso.CheckBox_ag4.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("ag")).expert
                                    End Select
                                    DH_perso.total_ag.Text += 5        'On ajoute 5 points de caracs pour un palier gagné
                                    DH_perso.recalcul_caracs()

                                    verif_depense()
                                End If
                            Next
                        Case car_couts(W40KCG.dico_caractéristiques("int"))
                            'Seulement quand la carac est sélectionnée, pour l'int
                            For index_car As Integer = 0 To tableau_car.Count - 1
                                Dim tableau_temp() As String = Split(tableau_car(index_car), ";")
                                If tableau_temp(0).Equals("int") Then
                                    Select Case tableau_temp(1)
                                        Case 1
                                            DH_perso.CheckBox_int1.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("int")).simple
                                        Case 2
                                            DH_perso.CheckBox_int2.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("int")).intermédiaire
                                        Case 3
                                            DH_perso.CheckBox_int3.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("int")).qualifié
                                        Case 4
                                            DH_perso.CheckBox_int4.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("int")).expert
                                    End Select
                                    DH_perso.total_int.Text += 5        'On ajoute 5 points de caracs pour un palier gagné
                                    DH_perso.recalcul_caracs()

                                    verif_depense()
                                End If
                            Next
                        Case car_couts(W40KCG.dico_caractéristiques("per"))
                            'Seulement quand la carac est sélectionnée, pour la per
                            For index_car As Integer = 0 To tableau_car.Count - 1
                                Dim tableau_temp() As String = Split(tableau_car(index_car), ";")
                                If tableau_temp(0).Equals("per") Then
                                    Select Case tableau_temp(1)
                                        Case 1
                                            DH_perso.CheckBox_per1.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("per")).simple
                                        Case 2
                                            DH_perso.CheckBox_per2.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("per")).intermédiaire
                                        Case 3
                                            DH_perso.CheckBox_per3.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("per")).qualifié
                                        Case 4
                                            DH_perso.CheckBox_per4.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("per")).expert
                                    End Select
                                    DH_perso.total_per.Text += 5        'On ajoute 5 points de caracs pour un palier gagné
                                    DH_perso.recalcul_caracs()

                                    verif_depense()
                                End If
                            Next
                        Case car_couts(W40KCG.dico_caractéristiques("fm"))
                            'Seulement quand la carac est sélectionnée, pour la fm
                            For index_car As Integer = 0 To tableau_car.Count - 1
                                Dim tableau_temp() As String = Split(tableau_car(index_car), ";")
                                If tableau_temp(0).Equals("fm") Then
                                    Select Case tableau_temp(1)
                                        Case 1
                                            DH_perso.CheckBox_fm1.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("fm")).simple
                                        Case 2
                                            DH_perso.CheckBox_fm2.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("fm")).intermédiaire
                                        Case 3
                                            DH_perso.CheckBox_fm3.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("fm")).qualifié
                                        Case 4
                                            DH_perso.CheckBox_fm4.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("fm")).expert
                                    End Select
                                    DH_perso.total_fm.Text += 5        'On ajoute 5 points de caracs pour un palier gagné
                                    DH_perso.recalcul_caracs()

                                    verif_depense()
                                End If
                            Next
                        Case car_couts(W40KCG.dico_caractéristiques("soc"))
                            'Seulement quand la carac est sélectionnée, pour la soc
                            For index_car As Integer = 0 To tableau_car.Count - 1
                                Dim tableau_temp() As String = Split(tableau_car(index_car), ";")
                                If tableau_temp(0).Equals("soc") Then
                                    Select Case tableau_temp(1)
                                        Case 1
                                            DH_perso.CheckBox_soc1.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("soc")).simple
                                        Case 2
                                            DH_perso.CheckBox_soc2.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("soc")).intermédiaire
                                        Case 3
                                            DH_perso.CheckBox_soc3.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("soc")).qualifié
                                        Case 4
                                            DH_perso.CheckBox_soc4.Checked = True
                                            DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.tableau_cout_carriere(DH_perso.reverse_dico_cout_carriere("soc")).expert
                                    End Select
                                    DH_perso.total_soc.Text += 5        'On ajoute 5 points de caracs pour un palier gagné
                                    DH_perso.recalcul_caracs()

                                    verif_depense()
                                End If
                            Next
                        Case Else
                            ' The list is displayed in proper case, so the choice is lower-cased
                            ' to find the stored entry again. Example: "Xyz (200 Xp)" becomes "xyz
                            ' (200 xp)". List.Contains compares exactly, so this only works when
                            ' names were stored in lowercase. Talents are tested before skills and
                            ' traits.
                            If tableau_talent.Contains(StrConv(choix_depense, vbLowerCase)) Then
                                'Seulement quand le talent est sélectionné
                                choix_depense = talents_couts(StrConv(choix_depense, vbLowerCase))
                                Dim index_talent = DH_perso.reverse_talents_perso(choix_depense)

                                'Ajouter xp et total de talents achetés à la JBox dédiée

                                DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.talents_perso(index_talent).cout

                                DH_perso.ajout_talent(StrConv(choix_depense, vbLowerCase))
                                If choix_depense.Contains("talentueux") Then
                                    Dim tableau_temp() As String
                                    ' Splitting "talentueux (x)" on " (" and dropping the last
                                    ' character of the second part gives "x".
                                    tableau_temp = Split(choix_depense, " (")
                                    Dim nom_comps_talentueux As String = Mid(tableau_temp(1), 1, tableau_temp(1).Length - 1)

                                    If nom_comps_talentueux.Equals("un au choix") Or nom_comps_talentueux.Equals("au choix") Then
                                        ' The list is cleared first so options from an earlier use
                                        ' of Choix are not offered again.
                                        Choix.liste_choix.Clear()
                                        'On balaie les compétences une à une, et à chaque ajout d'une comps non talentueuse, on l'inscrit en choix possible
                                        For index_comps As Integer = 0 To W40KCG.tableau_competences.Count - 1
                                            Dim tableau_comps_temp() As String = Split(W40KCG.tableau_competences(index_comps), "=")
                                            ' Only skills not already marked talentueux are
                                            ' offered. Every skill in tableau_competences must
                                            ' have an entry in reverse_competences_perso.
                                            If Not DH_perso.competences_perso(DH_perso.reverse_competences_perso(tableau_comps_temp(0))).talentueux = True Then
                                                Choix.liste_choix.Add("texte;" & tableau_comps_temp(0))
                                            End If
                                        Next

                                        Choix.texte_choix = "choisir une compétence qui recevra le talent 'talentueux'"
                                        Choix.ShowDialog()

                                        ' effet_choisi has the "texte;name" form of the entries
                                        ' above, so field 1 is the skill name.
                                        Dim tableau_choix_comps_t() As String = Split(Choix.effet_choisi, ";")
                                        nom_comps_talentueux = tableau_choix_comps_t(1)
                                    End If

                                    Dim index_competences As Integer = DH_perso.reverse_competences_perso(nom_comps_talentueux)
                                    DH_perso.competences_perso(index_competences).talentueux = True
                                    DH_perso.redessine_competences()

                                End If
                                verif_depense()
                            ElseIf tableau_comps.Contains(StrConv(choix_depense, vbLowerCase)) Then
                                choix_depense = comps_couts(StrConv(choix_depense, vbLowerCase))
                                'Seulement quand la comp est sélectionnée
                                Dim index_competences = DH_perso.reverse_competences_perso(DH_perso.comps_achetables_perso(DH_perso.reverse_comps_achetables_perso(choix_depense)).nom)
                                DH_perso.competences_perso(index_competences).rang = DH_perso.comps_achetables_perso(DH_perso.reverse_comps_achetables_perso(choix_depense)).rang

                                DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.comps_achetables_perso(DH_perso.reverse_comps_achetables_perso(choix_depense)).cout

                                DH_perso.redessine_competences()
                                verif_depense()
                            ElseIf tableau_trait.Contains(StrConv(choix_depense, vbLowerCase)) Then
                                ' Trait labels are "name (cost xp)". The part before " (" is the
                                ' key of reverse_traits_achetables_perso.
                                Dim tableau_choix_traits_créatures() As String = Split(StrConv(choix_depense, vbLowerCase), " (")
                                choix_depense = tableau_choix_traits_créatures(0)

                                Dim index_trait = DH_perso.reverse_traits_achetables_perso(choix_depense)

                                DH_perso.Label_xp_actuel.Text = CInt(DH_perso.Label_xp_actuel.Text) + DH_perso.traits_achetables_perso(index_trait).cout
                                ' Once rang is no longer 0, the trait is not offered again.
                                DH_perso.traits_achetables_perso(index_trait).rang += 1

                                ' The effect is looked up in the general trait table first, then
                                ' in the creature trait table.
                                If W40KCG.reverse_tableau_traits.ContainsKey(choix_depense) Then
                                    index_trait = W40KCG.reverse_tableau_traits.Item(choix_depense)
                                    DH_perso.ajout_effet(W40KCG.tableau_traits(index_trait).effet)
                                ElseIf W40KCG.reverse_tableau_traits_créatures.ContainsKey(choix_depense) Then
                                    index_trait = W40KCG.reverse_tableau_traits_créatures.Item(choix_depense)
                                    DH_perso.ajout_effet(W40KCG.tableau_traits_créatures(index_trait).effet)
                                Else
                                    MessageBox.Show("Impossible de trouver le trait " & choix_depense)
                                    ' Exit Sub skips verif_depense and the elite-improvement reset
                                    ' below, so the dialog is not closed by this click.
                                    Exit Sub
                                End If

                                verif_depense()

                            End If

                    End Select

            End Select

            ' This runs on every accepted click, including the first one that only picks a
            ' category. Opening a category therefore already locks the elite improvement choice.
            If DH_perso.bouton_valide_amélioration_élite.Enabled = True Then
                DH_perso.ComboBox_amélioration_élite.SelectedItem = ""
                DH_perso.bouton_valide_amélioration_élite.Enabled = False
            End If

            DH_perso.ComboBox_amélioration_élite.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' A double-click acts the same as pressing the validate button.
    ''' </summary>
    Private Sub ListBox_choix_depense_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox_choix_depense.DoubleClick
        'Balancer un clic dans le bouton de validation en double cliquant
        bouton_valide_depense.PerformClick()
    End Sub

    Private Sub ListBox_choix_depense_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListBox_choix_depense.KeyPress
        'Si Echap est pressée, annuler le choix
        If e.KeyChar = Chr(27) Then
            Me.Close()
        End If
    End Sub
End Class
