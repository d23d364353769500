' Keeps the character's talents on this form. ajout_talents_perso registers a talent in the
' talents_perso array and in the reverse_talents_perso name-to-index map, and ajout_talent later
' takes it, so a name must be registered before it is taken. ajout_talent resolves choice lists
' and "au choix" placeholders through the modal Choix dialog, ticks the matching weapon-training
' checkbox on a first take, and keeps ListBox_talents showing each talent once with an "(x n)"
' count. Rows of W40KCG.tableau_talents are split on "=" into name, condition and effect. Option
' Compare Text makes the Select Case and "=" string comparisons ignore case, while Contains,
' Equals and StartsWith still match case.
Option Compare Text

Partial Public Class DH_perso
    Inherits Form

    ''' <summary>
    ''' Takes one more rank of a talent. On a first take it may resolve a placeholder name and
    ''' re-key the talent's entry under the resolved name; on a repeat it updates the count shown in
    ''' the list. It then applies the talent's effect and reads a psy level from the name. The name
    ''' must already be a key of reverse_talents_perso.
    ''' </summary>
    Function ajout_talent(ByVal talent As String)

        ' A ";" separates alternatives, and the user picks one. Each option is sent as
        ' "talent;<name>", so field 1 of the result is the name: "a;b" gives the options
        ' "talent;a" and "talent;b", and picking the second sets talent to "b".
        If talent.Contains(";") Then
            Dim list_talent_choix() As String = Split(talent, ";")
            Choix.liste_choix.Clear()
            For k As Integer = 0 To list_talent_choix.Count - 1
                Choix.liste_choix.Add("talent" + ";" + list_talent_choix(k))
            Next
            Choix.texte_choix = "Choisir un talent"
            Choix.ShowDialog()

            Dim list_effet() As String = Split(Choix.effet_choisi, ";")
            talent = list_effet(1)
        End If
        ' A count of 0 means a first take. The count is read through the name-to-index map filled
        ' by ajout_talents_perso.
        If talents_perso(reverse_talents_perso(talent)).nb_pris = 0 Then
            ' Contains matches case here, while the Select Case below ignores it. An unmatched
            ' training name only shows an error, and the talent is still counted and listed.
            If talent.ToString.Contains("formation aux armes") Then
                Select Case talent
                    Case "formation aux armes de poing (ms)"
                        CheckBox_poing_ms.Checked = True
                    Case "formation aux armes de poing (laser)"
                        CheckBox_poing_laser.Checked = True
                    Case "formation aux armes de poing (bolts)"
                        CheckBox_poing_bolts.Checked = True
                    Case "formation aux armes de poing (fusion)"
                        CheckBox_poing_fusion.Checked = True
                    Case "formation aux armes de poing (lance-flammes)"
                        CheckBox_poing_lf.Checked = True
                    Case "formation aux armes de poing (plasma)"
                        CheckBox_poing_plasma.Checked = True
                    Case "formation aux armes de poing (lanceurs)"
                        CheckBox_poing_lanceurs.Checked = True
                    Case "formation aux armes de poing (primitives)"
                        CheckBox_poing_primitives.Checked = True
                    Case "formation aux armes de base (ms)"
                        CheckBox_base_ms.Checked = True
                    Case "formation aux armes de base (laser)"
                        CheckBox_base_laser.Checked = True
                    Case "formation aux armes de base (bolts)"
                        CheckBox_base_bolts.Checked = True
                    Case "formation aux armes de base (fusion)"
                        CheckBox_base_fusion.Checked = True
                    Case "formation aux armes de base (lance-flammes)"
                        CheckBox_base_lf.Checked = True
                    Case "formation aux armes de base (plasma)"
                        CheckBox_base_plasma.Checked = True
                    Case "formation aux armes de base (lanceurs)"
                        CheckBox_base_lanceurs.Checked = True
                    Case "formation aux armes de base (primitives)"
                        CheckBox_base_primitives.Checked = True
                    Case "formation aux armes lourdes (ms)"
                        CheckBox_lourdes_ms.Checked = True
                    Case "formation aux armes lourdes (laser)"
                        CheckBox_lourdes_laser.Checked = True
                    Case "formation aux armes lourdes (bolts)"
                        CheckBox_lourdes_bolts.Checked = True
                    Case "formation aux armes lourdes (fusion)"
                        CheckBox_lourdes_fusion.Checked = True
                    Case "formation aux armes lourdes (lance-flammes)"
                        CheckBox_lourdes_lf.Checked = True
                    Case "formation aux armes lourdes (plasma)"
                        CheckBox_lourdes_plasma.Checked = True
                    Case "formation aux armes lourdes (lanceurs)"
                        CheckBox_lourdes_lanceurs.Checked = True
                    Case "formation aux armes lourdes (primitives)"
                        CheckBox_lourdes_primitives.Checked = True
                    Case "formation aux armes de corps à corps (décharge)"
                        CheckBox_cac_decharge.Checked = True
                    Case "formation aux armes de corps à corps (énergétiques)"
                        CheckBox_cac_énergétiques.Checked = True
                    Case "formation aux armes de corps à corps (primitives)"
                        CheckBox_cac_primitives.Checked = True
                    Case "formation aux armes de corps à corps (tronçonneuses)"
                        CheckBox_cac_tronçonneuses.Checked = True
                    Case "formation aux armes de jet (décharge)"
                        CheckBox_jet_decharge.Checked = True
                    Case "formation aux armes de jet (énergétiques)"
                        CheckBox_jet_énergétiques.Checked = True
                    Case "formation aux armes de jet (primitives)"
                        CheckBox_jet_primitives.Checked = True
                    Case "formation aux armes de jet (tronçonneuses)"
                        CheckBox_jet_tronçonneuses.Checked = True
                    Case "formation aux armes exotiques (pistolet à aiguilles)"
                        CheckBox_pistolet_aiguilles.Checked = True
                    Case "formation aux armes exotiques (fusil à aiguilles)"
                        CheckBox_fusil_aiguilles.Checked = True
                    Case "formation aux armes exotiques (pistolet lance-toile)"
                        CheckBox_pistolet_lancetoile.Checked = True
                    Case "formation aux armes exotiques (lance-toile)"
                        CheckBox_lancetoile.Checked = True
                    Case "formation aux armes exotiques (perce-muraille)"
                        CheckBox_percemuraille.Checked = True
                    Case "formation aux armes exotiques (pistolet à ondes de choc)"
                        CheckBox_pistolet_ondes_choc.Checked = True
                    Case "formation aux armes exotiques (fusil graviton)"
                        CheckBox_fusil_graviton.Checked = True
                    Case "formation aux armes exotiques (radiopurgateur)"
                        CheckBox_radiopurgateur.Checked = True
                    Case "formation aux armes exotiques (arc de mort xenarque)"
                        CheckBox_arc_mort_xenarque.Checked = True
                    Case "formation aux armes exotiques (bâtons articulés de fervious)"
                        CheckBox_baton_articulé_fervious.Checked = True
                    Case "formation aux armes exotiques (blingfling')"
                        CheckBox_blingfling.Checked = True
                    Case "formation aux armes exotiques (catapulte à shuriken)"
                        CheckBox_catapulte_shuriken.Checked = True
                    Case "formation aux armes exotiques (catapulte à shuriken de vengeur)"
                        CheckBox_catapulte_shuriken_vengeur.Checked = True
                    Case "formation aux armes exotiques (chaînes foudroyantes d'acreage)"
                        CheckBox_chaine_foudroyante_acreage.Checked = True
                    Case "formation aux armes exotiques (coup de tonnerre de volonx)"
                        CheckBox_coup_tonnerre_volonx.Checked = True
                    Case "formation aux armes exotiques (couteau de verre fra'al)"
                        CheckBox_couteau_verre_fraal.Checked = True
                    Case "formation aux armes exotiques (disque acéré de fedrid)"
                        CheckBox_disque_acéré_fedrid.Checked = True
                    Case "formation aux armes exotiques (fléau double de pénolpass)"
                        CheckBox_fleau_double_penolpass.Checked = True
                    Case "formation aux armes exotiques (fling')"
                        CheckBox_fling.Checked = True
                    Case "formation aux armes exotiques (fusil à éclat)"
                        CheckBox_fusil_éclat.Checked = True
                    Case "formation aux armes exotiques (fusil hrud)"
                        CheckBox_fusil_hrud.Checked = True
                    Case "formation aux armes exotiques (fusil long de ranger)"
                        CheckBox_fusil_long_ranger.Checked = True
                    Case "formation aux armes exotiques (gantelet de douleur draethien)"
                        CheckBox_gantelet_douleur_draethien.Checked = True
                    Case "formation aux armes exotiques (gantelets foudroyants d'acreage)"
                        CheckBox_gantelets_foudroyants_acreage.Checked = True
                    Case "formation aux armes exotiques (griffe de furie scythienne)"
                        CheckBox_griffe_furie_scythienne.Checked = True
                    Case "formation aux armes exotiques (lame empyroconductrice)"
                        CheckBox_lame_empyroconductrice.Checked = True
                    Case "formation aux armes exotiques (lance-fléchettes cadence faiseur de veuves)"
                        CheckBox_lance_flechettes_cadence_faiseur_veuves.Checked = True
                    Case "formation aux armes exotiques (lance-toile lourd aegis-redback)"
                        CheckBox_lance_toile_lourd_aegis_redback.Checked = True
                    Case "formation aux armes exotiques (lance d'aether)"
                        CheckBox_lance_aether.Checked = True
                    Case "formation aux armes exotiques (ligne de murmure)"
                        CheckBox_ligne_murmure.Checked = True
                    Case "formation aux armes exotiques (matrice apostatique)"
                        CheckBox_matrice_apostatique.Checked = True
                    Case "formation aux armes exotiques (perce-coque)"
                        CheckBox_perce_coque.Checked = True
                    Case "formation aux armes exotiques (pistol')"
                        CheckBox_pistol.Checked = True
                    Case "formation aux armes exotiques (pistolet à aiguilles galvien de belasco)"
                        CheckBox_pistolet_aiguilles_galvien_belasco.Checked = True
                    Case "formation aux armes exotiques (pistolet à éclat)"
                        CheckBox_pistolet_éclat.Checked = True
                    Case "formation aux armes exotiques (pistolet à shuriken)"
                        CheckBox_pistolet_shuriken.Checked = True
                    Case "formation aux armes exotiques (pistolet hypodermique artifico-biologis 0.5 i)"
                        CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i.Checked = True
                    Case "formation aux armes exotiques (portefeu morgauth)"
                        CheckBox_portefeu_morgauth.Checked = True
                    Case "formation aux armes exotiques (psymachine de callophe)"
                        CheckBox_psymachine_callophe.Checked = True
                    Case "formation aux armes exotiques (vivisector)"
                        CheckBox_vivisector.Checked = True
                    Case Else
                        MsgBox("Formation non trouvée : " + talent, MsgBoxStyle.Critical)
                End Select
            End If

            ' The count goes up before any rename, so the renamed entry keeps it.
            talents_perso(reverse_talents_perso(talent)).nb_pris += 1

            ' Keeps the placeholder name, because it is still the key in reverse_talents_perso
            ' that must be moved once the talent is resolved.
            Dim avant_talent As String = talent
            ' Placeholders are resolved only when no saved character is open. With one open, the
            ' stored name is used as it is.
            If W40KCG.nom_perso_ouvert.Equals("") Then
                If talent.Contains("au choix") Then
                    ' Cutting 28 characters removes " (xenos - une race au choix)": "haine (xenos
                    ' - une race au choix)" becomes "haine", and each option becomes "haine
                    ' (<race>)", one per key of W40KCG.races_xenos.
                    If talent.Contains("xenos - une race au choix") Then
                        talent = Mid(talent, 1, talent.Length - 28)
                        Choix.liste_choix.Clear()
                        For i As Integer = 0 To W40KCG.races_xenos.Count - 1
                            Choix.liste_choix.Add("talent" + ";" + talent + " (" + W40KCG.races_xenos.Keys(i) + ")")
                        Next
                        If Choix.liste_choix.Count > 0 Then
                            If talent.Contains("haine") Then
                                Choix.texte_choix = "Choisir la race Xenos haïe"
                            Else
                                ' For a name without "haine" the warning is shown, but the dialog
                                ' still opens with whatever texte_choix it held before.
                                MsgBox("Choix du texte xenos, cas manquant : " + talent)
                            End If
                            Choix.ShowDialog()
                            Dim list_talent() As String = Split(Choix.effet_choisi, ";")
                            talent = list_talent(1)
                        End If
                    ElseIf talent.Contains("haine (culte - un au choix") Or talent.Contains("haine (culte (spécifique))") Then
                        Choix.liste_choix.Clear()
                        For j As Integer = 0 To W40KCG.cultes.Count - 1
                            Choix.liste_choix.Add("talent;haine (" + W40KCG.cultes.Keys(j) + ")")
                        Next
                        If Choix.liste_choix.Count > 0 Then
                            Choix.texte_choix = "Choisir le culte haïe"
                            Choix.ShowDialog()
                            Dim list_talent() As String = Split(Choix.effet_choisi, ";")
                            talent = list_talent(1)
                        End If
                    Else
                        ' The order of these tests matters. Both longer phrases contain "au
                        ' choix", so testing that first would cut too little. Example: "X (un au
                        ' choix)" loses " (un au choix)", 14 characters, and leaves the root "X".
                        Dim talent_racine As String = ""
                        If talent.Contains("une au choix") Then
                            talent_racine = Mid(talent, 1, talent.Length - 15)
                        ElseIf talent.Contains("un au choix") Then
                            talent_racine = Mid(talent, 1, talent.Length - 14)
                        ElseIf talent.Contains("au choix") Then
                            talent_racine = Mid(talent, 1, talent.Length - 11)
                        Else
                            MsgBox("Recherche de talent, cas manquant : " + talent)
                            Return 0
                        End If
                        Choix.liste_choix.Clear()

                        ' Every talent row whose name starts with the root is offered, so the
                        ' choice covers all the variants of that talent.
                        For i As Integer = 0 To W40KCG.tableau_talents.Count - 1
                            Dim vec As String() = Split(W40KCG.tableau_talents(i), "=")
                            If vec(0).StartsWith(talent_racine) Then
                                Choix.liste_choix.Add("talent" + ";" + vec(0))
                            End If
                        Next
                        If Choix.liste_choix.Count > 0 Then
                            Choix.texte_choix = "Choisir le talent"
                            Choix.ShowDialog()

                            Dim vec2 As String() = Split(Choix.effet_choisi, ";")
                            talent = vec2(1)
                            ' This generic pick needs a second step: the user then chooses the
                            ' race, which gives "haine (<race>)".
                            If talent.Equals("haine (xenos (spécifiques))") Then
                                Choix.liste_choix.Clear()
                                For i As Integer = 0 To W40KCG.races_xenos.Count - 1
                                    Choix.liste_choix.Add("talent" + ";" + "haine" + " (" + W40KCG.races_xenos.Keys(i) + ")")
                                Next
                                If Choix.liste_choix.Count > 0 Then
                                    Choix.texte_choix = "Choisir la race Xenos haïe"
                                    Choix.ShowDialog()
                                    Dim list_talent As String() = Split(Choix.effet_choisi, ";")
                                    talent = list_talent(1)
                                End If
                            End If
                        Else
                            ' The early return leaves the entry counted under its placeholder
                            ' name, with no list item and no effect applied.
                            MessageBox.Show("Ajout de talent, cas manquant : " + talent)
                            Return 0
                        End If
                    End If
                    ' Re-keys the entry: the array slot keeps its index but takes the resolved
                    ' name, and the map moves from the old key to the new one, so later lookups by
                    ' the resolved name find it.
                    Dim index_talent_temp = reverse_talents_perso(avant_talent)
                    talents_perso(reverse_talents_perso(avant_talent)).nom = talent
                    reverse_talents_perso.Remove(avant_talent)
                    reverse_talents_perso.Add(talent, index_talent_temp)
                End If
            End If

            ' The list shows names in proper case. The repeat branch builds the same way, so its
            ' Remove calls match this text.
            ListBox_talents.Items.Add(StrConv(talent, vbProperCase))
        Else
            ' Repeats are capped at nb_max. At the cap the call changes nothing, though the effect
            ' and psy steps below still run.
            If talents_perso(reverse_talents_perso(talent)).nb_pris < talents_perso(reverse_talents_perso(talent)).nb_max Then
                Dim pris As Integer = talents_perso(reverse_talents_perso(talent)).nb_pris
                ' The displayed text changes with the count. With nb_pris = 1, the plain name is
                ' removed and "talent (x 2)" is added. With nb_pris = 2, "talent (x 2)" is removed
                ' and "talent (x 3)" is added. Both texts go through proper case.
                If pris - 1 = 0 Then
                    ListBox_talents.Items.Remove(StrConv(talent, vbProperCase))
                Else
                    ListBox_talents.Items.Remove(StrConv(talent & " (x " & pris & ")", vbProperCase))
                End If
                If pris = 0 Then
                    ListBox_talents.Items.Add(StrConv(talent, vbProperCase))
                Else
                    ListBox_talents.Items.Add(StrConv(talent & " (x " & (pris + 1) & ")", vbProperCase))
                End If
                talents_perso(reverse_talents_perso(talent)).nb_pris += 1
            End If
        End If

        ' The effect is applied only while building a new character. The resolved name must equal
        ' a row name exactly; field 2 of that row is the effect, and only the first match is used.
        If W40KCG.nom_perso_ouvert = "" Then
            For j As Integer = 0 To W40KCG.tableau_talents.Count - 1
                Dim vec As String() = Split(W40KCG.tableau_talents(j), "=")
                If vec(0).Equals(talent) Then
                    ajout_effet_talent(talent, vec(2))
                    Exit For
                End If
            Next
        End If
        ' Takes the text after "niveau psy " without regard to case: "Niveau Psy 3" becomes
        ' "niveau psy 3", which splits into "" and "3", so niveau_psy gets "3".
        If StrConv(talent, VbStrConv.Lowercase).StartsWith("niveau psy") Then
            Dim vec As String() = Split(StrConv(talent, vbLowerCase), "niveau psy ")
            niveau_psy = vec(1)
        End If

        ' Every path returns 0, so the result carries no information.
        Return 0
    End Function

    ''' <summary>
    ''' Registers a talent with its cost and maximum count, or updates only the cost if a slot
    ''' already has that name. Names containing ";" are skipped, because ajout_talent resolves such
    ''' lists before it looks up the chosen name.
    ''' </summary>
    Function ajout_talents_perso(ByVal talent As String, ByVal cout As Integer, ByVal nb_max As Integer)
        Dim index_talent1 As Integer = 0
        If talent.ToString.Contains(";") = False Then
            Dim trouver As Boolean = False
            ' The search covers slots 1 to index_talent - 1, where index_talent is one past the
            ' last registered slot. Slot 0 is never compared, and the match is exact and
            ' case-sensitive.
            For index_talent1 = 1 To index_talent - 1
                If talents_perso(index_talent1).nom.Equals(talent) Then
                    trouver = True
                    Exit For
                End If
            Next
            If trouver = False Then

                ' The phrase is replaced by the organisation the user gives. effet_choisi is
                ' preset to "textbox" before the dialog, and whatever it holds afterwards goes
                ' into the name. The duplicate check above ran on the name before this
                ' replacement.
                If talent.Contains("ennemi de la faction") Then
                    Choix.effet_choisi = "textbox"
                    Choix.texte_choix = "Choisir l'organisation ennemie de la faction"
                    Choix.ShowDialog()
                    talent = Replace(talent, "ennemi de la faction", Choix.effet_choisi)
                End If

                ' Setting the upper bound to the old Count grows the array by exactly one. With
                ' length 5, the indices become 0 to 5 and the new talent goes in slot 5.
                index_talent = talents_perso.Count
                ReDim Preserve talents_perso(index_talent)

                ' "-" stands when no talent row matches.
                Dim condition_prestige As String = "-"

                talents_perso(index_talent).nom = talent
                Dim talent_racine As String = ""
                ' Every name containing "talentueux" shares the single "talentueux" row for its
                ' condition.
                If talent.ToString.Contains("talentueux") Then
                    talent_racine = "talentueux"
                Else
                    talent_racine = talents_perso(index_talent).nom
                End If
                For i As Integer = 0 To W40KCG.tableau_talents.Count - 1
                    Dim vec As String() = Split(W40KCG.tableau_talents(i), "=")
                    If vec(0).Equals(talent_racine) Then
                        condition_prestige = vec(1)
                        Exit For
                    End If
                Next
                ' The condition is field 1 of the matching row.
                talents_perso(index_talent).condition = condition_prestige

                talents_perso(index_talent).cout = cout
                talents_perso(index_talent).nb_max = nb_max
                ' A count of 0 sends the first ajout_talent call into the first-take branch.
                talents_perso(index_talent).nb_pris = 0
                ' ajout_talent finds the slot only through this map entry.
                reverse_talents_perso.Add(talent, index_talent)
                ' index_talent now equals the array length again, ready for the next search and
                ' append.
                index_talent += 1
            Else
                ' Registering a name again keeps nb_max and nb_pris and replaces only the cost.
                talents_perso(index_talent1).cout = cout
            End If
        End If
        ' Every path returns 0.
        Return 0
    End Function
End Class
