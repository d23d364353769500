' Turns the archetype being edited on the form into one '='-separated record line, refreshes the
' form's list textboxes from the in-memory lists, and loads a summary of each saved character
' file. composer_ligne_arch and rempli_textbox_arch share the same lists. Composition rewrites
' list entries in place into the storage form, and the refresh code splits that form back apart
' for display. Inside a record, '/' separates list entries, '||' separates alternatives and ';'
' separates sub-fields. Option Compare Text makes '=' and Select Case comparisons
' case-insensitive, while String.Equals and Contains stay case-sensitive.
Option Compare Text

Imports System.IO

Partial Public Class outils_cartes_et_arch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns "archetype=name=" followed by nine characteristics, movement, wounds, traits,
    ''' skills, talents, powers, armour, weapons, equipment, threat level and description. Mode
    ''' "edition" also converts display-form entries, with parentheses and +10 bonuses, into ';'
    ''' sub-fields; other modes join the lists as they stand. The lists and characteristic textboxes
    ''' are changed as a side effect, so lists must still be in display form when edition mode runs.
    ''' </summary>
    Public Function composer_ligne_arch(ByVal mode As String)

        Dim ligne As String = "archetype=" & StrConv(textbox_nom_arch.Text, vbLowerCase) & "="

        ' Pads single-digit characteristics to two digits and writes the result back into the
        ' textbox: "7" becomes "07", while "12" and "07" stay as they are. CInt throws on an empty
        ' or non-numeric box, and And evaluates both sides, so every box must hold an integer.
        If CInt(textbox_cc.Text) < 10 And textbox_cc.Text.Length = 1 Then textbox_cc.text = "0" & textbox_cc.text
        If CInt(textbox_ct.Text) < 10 And textbox_ct.Text.Length = 1 Then textbox_ct.text = "0" & textbox_ct.text
        If CInt(textbox_f.Text) < 10 And textbox_f.Text.Length = 1 Then textbox_f.text = "0" & textbox_f.text
        If CInt(textbox_e.Text) < 10 And textbox_e.Text.Length = 1 Then textbox_e.text = "0" & textbox_e.text
        If CInt(textbox_ag.Text) < 10 And textbox_ag.Text.Length = 1 Then textbox_ag.text = "0" & textbox_ag.text
        If CInt(textbox_int.Text) < 10 And textbox_int.Text.Length = 1 Then textbox_int.text = "0" & textbox_int.text
        If CInt(textbox_per.Text) < 10 And textbox_per.Text.Length = 1 Then textbox_per.text = "0" & textbox_per.text
        If CInt(textbox_fm.Text) < 10 And textbox_fm.Text.Length = 1 Then textbox_fm.text = "0" & textbox_fm.text
        If CInt(textbox_soc.Text) < 10 And textbox_soc.Text.Length = 1 Then textbox_soc.text = "0" & textbox_soc.text
        ' The nine characteristics are separate '='-terminated fields in this fixed order,
        ' followed by movement and wounds.
        ligne &= textbox_cc.Text & "=" & textbox_ct.Text & "=" & textbox_f.Text & "=" & textbox_e.Text & "=" & textbox_ag.Text & "=" & textbox_int.Text & "=" & textbox_per.Text & "=" & textbox_fm.Text & "=" & textbox_soc.Text & "="
        ligne &= label_valeur_deplacements.Text & "="
        ligne &= textbox_blessures.Text & "="

        Dim traits_temp As String = ""
        For i = 0 To liste_traits_arch.Count - 1
            ' ' ou ' alternatives become '||' directly in the list, so the list keeps the storage
            ' form after this call.
            liste_traits_arch(i) = Replace(liste_traits_arch(i), " ou ", "||", Compare:=CompareMethod.Text)
            ' '/' goes before every entry except the first; an empty list yields an empty field.
            If Not i.Equals(0) Then traits_temp &= "/"

            ' In edition mode a natural-armour trait such as "armure naturelle (tête 2 bras 2
            ' corps 3 jambes 2)" becomes "armure naturelle;2;2;3;2". '=' on mode is
            ' case-insensitive here, whereas Contains is case-sensitive.
            If liste_traits_arch(i).Contains("armure naturelle") And mode = "edition" Then
                liste_traits_arch(i) = Replace(liste_traits_arch(i), " (tête ", ";", Compare:=CompareMethod.Text)
                liste_traits_arch(i) = Replace(liste_traits_arch(i), " bras ", ";", Compare:=CompareMethod.Text)
                liste_traits_arch(i) = Replace(liste_traits_arch(i), " corps ", ";", Compare:=CompareMethod.Text)
                liste_traits_arch(i) = Replace(liste_traits_arch(i), " jambes ", ";", Compare:=CompareMethod.Text)
                liste_traits_arch(i) = Replace(liste_traits_arch(i), ")", "", Compare:=CompareMethod.Text)
            End If

            traits_temp &= liste_traits_arch(i)
        Next i
        ligne &= traits_temp & "="

        Dim comp_temp As String = ""
        For i As Integer = 0 To liste_comp_arch.Count - 1
            liste_comp_arch(i) = Replace(liste_comp_arch(i), " ou ", "||", Compare:=CompareMethod.Text)
            ' Each skill is split into its alternatives so that each alternative gets its own
            ' level suffix.
            Dim comp_split() As String = Split(liste_comp_arch(i), "||", Compare:=CompareMethod.Text)
            liste_comp_arch(i) = ""
            For k As Integer = 0 To comp_split.Count - 1
                ' Edition mode encodes the training level. ';1' is appended, then a trailing +10,
                ' +20 or +30 turns it into 2, 3 or 4: "Perception +20" becomes "Perception +20;1",
                ' then "Perception;3". An entry already ending in ';n' would get a second suffix.
                If mode = "edition" Then
                    comp_split(k) &= ";1"
                    comp_split(k) = Replace(comp_split(k), " +10;1", ";2", Compare:=CompareMethod.Text)
                    comp_split(k) = Replace(comp_split(k), " +20;1", ";3", Compare:=CompareMethod.Text)
                    comp_split(k) = Replace(comp_split(k), " +30;1", ";4", Compare:=CompareMethod.Text)
                End If
                ' Alternatives are rejoined with '||' in their original order.
                If k > 0 Then liste_comp_arch(i) &= "||"
                liste_comp_arch(i) &= comp_split(k)
            Next k
            If Not i.Equals(0) Then comp_temp &= "/"
            comp_temp &= liste_comp_arch(i)
        Next i
        ligne &= comp_temp & "="

        Dim talent_temp As String = ""
        ' Keys are copied first because the dictionary changes inside the loop. Each entry is
        ' removed and re-added under its '||' key with the same value. If the rewritten key
        ' already exists, Add throws ArgumentException.
        Dim talent_keys As New List(Of String)(liste_tal_arch.Keys)
        For i As Integer = 0 To talent_keys.Count - 1
            Dim key As String = Replace(talent_keys(i), " ou ", "||", Compare:=CompareMethod.Text)
            Dim value As Integer = liste_tal_arch(talent_keys(i))
            liste_tal_arch.Remove(talent_keys(i))
            liste_tal_arch.Add(key, value)
            If Not i.Equals(0) Then talent_temp &= "/"
            talent_temp &= key
        Next i
        ligne &= talent_temp & "="

        Dim psy_temp As String = ""
        ' Psychic powers are joined unchanged, with no ' ou ' conversion.
        For i As Integer = 0 To liste_pouvoir_arch.Count - 1
            If Not i.Equals(0) Then psy_temp &= "/"
            psy_temp &= liste_pouvoir_arch(i)
        Next i
        ligne &= psy_temp & "="

        Dim armure_temp As String = ""
        For i As Integer = 0 To liste_armure_arch.Count - 1
            If Not i.Equals(0) Then armure_temp &= "/"

            ' Armour in display form such as "armure de flak (tête : 3 PA bras : 3 PA corps : 4 PA
            ' jambes : 3 PA)" becomes "armure de flak;3;3;4;3". Text comparison lets the lowercase
            ' "pa" patterns match the uppercase PA written by rempli_textbox_arch.
            If mode.Equals("edition") Then
                liste_armure_arch(i) = Replace(liste_armure_arch(i), " (tête : ", ";", Compare:=CompareMethod.Text)
                liste_armure_arch(i) = Replace(liste_armure_arch(i), " pa bras : ", ";", Compare:=CompareMethod.Text)
                liste_armure_arch(i) = Replace(liste_armure_arch(i), " pa corps : ", ";", Compare:=CompareMethod.Text)
                liste_armure_arch(i) = Replace(liste_armure_arch(i), " pa jambes : ", ";", Compare:=CompareMethod.Text)
                liste_armure_arch(i) = Replace(liste_armure_arch(i), " pa)", "", Compare:=CompareMethod.Text)
            End If

            armure_temp &= liste_armure_arch(i)
        Next i
        ligne &= armure_temp & "="

        Dim arme_temp As String = ""
        For i As Integer = 0 To liste_arme_arch.Count - 1
            ' Outside edition mode, weapon entries are emitted as stored. In edition mode each '
            ' ou ' alternative is rebuilt as "name;dégâts;genre;accessories".
            If mode.Equals("edition") Then
                Dim split_arme() As String = Split(liste_arme_arch(i), " ou ", Compare:=CompareMethod.Text)
                liste_arme_arch(i) = ""
                For j As Integer = 0 To split_arme.Count - 1
                    ' The text before ' (' holds the weapon name plus any accessory names; the
                    ' damage in parentheses shown on screen is dropped.
                    Dim split_donnees() As String = Split(split_arme(j), " (", Compare:=CompareMethod.Text)
                    Dim liste_acc_nom_ind As String = ""
                    ' Every known accessory whose name occurs in the name part is cut out together
                    ' with its leading space and collected, '*'-separated, in list order.
                    For k As Integer = 0 To W40KCG.liste_accessoires_armes_v3.Count - 1
                        If split_donnees(0).Contains(W40KCG.liste_accessoires_armes_v3(k).nom) Then
                            split_donnees(0) = Replace(split_donnees(0), " " & W40KCG.liste_accessoires_armes_v3(k).nom, "", Compare:=CompareMethod.Text)
                            If Not liste_acc_nom_ind.Equals("") Then
                                liste_acc_nom_ind &= "*"
                            End If
                            liste_acc_nom_ind &= W40KCG.liste_accessoires_armes_v3(k).nom
                        End If
                    Next k
                    ' Mid from position Length returns the last character, so one trailing space
                    ' left by the cuts is trimmed.
                    If Mid(split_donnees(0), split_donnees(0).Length).Equals(" ") Then split_donnees(0) = Mid(split_donnees(0), 1, split_donnees(0).Length - 1)
                    Dim present As Boolean = False
                    ' Supplementary weapons take priority over the main list. The first entry
                    ' whose first ';' field equals the name exactly (case-sensitive) supplies
                    ' fields 1 and 2 as damage and type.
                    For k As Integer = 0 To liste_arme_arch_suppl.Count - 1
                        Dim item_split() As String = Split(liste_arme_arch_suppl(k), ";", Compare:=CompareMethod.Text)
                        If item_split(0).Equals(split_donnees(0)) Then
                            Dim temp_data() As String = Split(liste_arme_arch_suppl(k), ";", Compare:=CompareMethod.Text)
                            split_arme(j) = split_donnees(0) & ";" & temp_data(1) & ";" & temp_data(2) & ";" & liste_acc_nom_ind
                            present = True
                            Exit For
                        End If
                    Next k
                    If Not present Then
                        ' Otherwise damage and type come from W40KCG.liste_armes_darkheresy,
                        ' looked up by "nom" through Récupère_élément_par_param, which is called
                        ' once for each property.
                        split_arme(j) = split_donnees(0) & ";" & Récupère_élément_par_param(W40KCG.liste_armes_darkheresy, split_donnees(0), "nom").dégâts & ";" & Récupère_élément_par_param(W40KCG.liste_armes_darkheresy, split_donnees(0), "nom").genre & ";" & liste_acc_nom_ind
                    End If

                    ' Alternatives are rejoined with '||', matching the split done in
                    ' rempli_textbox_arch.
                    If Not j.Equals(0) Then liste_arme_arch(i) &= "||"
                    liste_arme_arch(i) &= split_arme(j)
                Next j
            End If
            If Not i.Equals(0) Then arme_temp &= "/"
            arme_temp &= liste_arme_arch(i)
        Next i
        ligne &= arme_temp & "="

        Dim equip_temp As String = ""
        For i As Integer = 0 To liste_equip_arch.Count - 1
            liste_equip_arch(i) = Replace(liste_equip_arch(i), " ou ", "||", Compare:=CompareMethod.Text)
            If Not i.Equals(0) Then equip_temp &= "/"
            equip_temp &= liste_equip_arch(i)
        Next i
        ligne &= equip_temp & "="

        ' The threat level is filled only when params.jeu is exactly "DH" under case-sensitive
        ' Equals. Other games get an empty field, so the field count stays the same.
        If params.jeu.Equals("DH") Then
            ligne &= StrConv(combobox_niveau_de_menace.SelectedItem, vbLowerCase) & "="
        Else
            ligne &= "="
        End If
        ' The description is the last field and has no trailing '='.
        ligne &= StrConv(textbox_description.Text, vbLowerCase)

        Return ligne
    End Function


    ''' <summary>
    ''' Rebuilds one textbox, chosen by the key (trait, comp, talent, pouvoir, armure, arme,
    ''' equipement), as comma-separated entries from its list. An unknown key changes nothing, and 0
    ''' is returned in every case. Traits, skills, powers, armour and equipment are sorted in place
    ''' first; talents and weapons keep their order.
    ''' </summary>
    Public Function rempli_textbox_arch(ByVal textbox)
        Select Case textbox
            Case "trait"
                textbox_traits.Clear()
                liste_traits_arch.Sort()
                For i As Integer = 0 To liste_traits_arch.Count - 1
                    If Not i.Equals(0) Then textbox_traits.Text &= ", "
                    textbox_traits.Text &= affichage_trait(liste_traits_arch(i))
                Next i
            Case "comp"
                textbox_competences.Clear()
                liste_comp_arch.Sort()
                For i As Integer = 0 To liste_comp_arch.Count - 1
                    If Not i.Equals(0) Then textbox_competences.Text &= ", "
                    textbox_competences.Text &= affichage_comp(liste_comp_arch(i))
                Next i
            Case "talent"
                textbox_talents.Clear()
                For i As Integer = 0 To liste_tal_arch.Count - 1
                    If Not i.Equals(0) Then textbox_talents.Text &= ", "
                    textbox_talents.Text &= affichage_comp(liste_tal_arch.Keys(i))
                Next i
            Case "pouvoir"
                textbox_pouvoirs_psychiques.Clear()
                liste_pouvoir_arch.Sort()
                For i As Integer = 0 To liste_pouvoir_arch.Count - 1
                    If Not i.Equals(0) Then textbox_pouvoirs_psychiques.Text &= ", "
                    textbox_pouvoirs_psychiques.Text &= affichage_comp(liste_pouvoir_arch(i))
                Next i
            Case "armure"
                textbox_armure.Clear()
                ' Only the first entry containing "aucune" is removed before it is regenerated, so
                ' repeated refreshes don't pile up copies.
                For i As Integer = 0 To liste_armure_arch.Count - 1
                    If liste_armure_arch(i).Contains("aucune") Then
                        liste_armure_arch.RemoveAt(i)
                        Exit For
                    End If
                Next i

                ' When any armour bonus is positive, an "aucune" entry gets the general bonus
                ' added to each location bonus. '+' binds tighter than '&', so the sums are
                ' numeric: armure 2, armure_tête 1 and the rest 0 give "aucune;3;2;2;2".
                If armure > 0 Or armure_tête > 0 Or armure_bras > 0 Or armure_corps > 0 Or armure_jambes > 0 Then
                    liste_armure_arch.Add("aucune;" & armure + armure_tête & ";" & armure + armure_bras & ";" & armure + armure_corps & ";" & armure + armure_jambes)
                End If

                liste_armure_arch.Sort()
                For i As Integer = 0 To liste_armure_arch.Count - 1
                    If Not i.Equals(0) Then textbox_armure.Text &= ", "
                    ' Each armour entry needs five ';' fields, or indexing past the split throws.
                    ' The text built here is the form that edition mode in composer_ligne_arch
                    ' parses back.
                    Dim split_armure() As String = Split(liste_armure_arch(i), ";", Compare:=CompareMethod.Text)
                    textbox_armure.Text &= affichage_comp(split_armure(0) & " (tête : " & split_armure(1) & " PA bras : " & split_armure(2) & " PA corps : " & split_armure(3) & " PA jambes : " & split_armure(4) & " PA)")
                Next i
            Case "arme"
                textbox_armes.Clear()
                For i As Integer = 0 To liste_arme_arch.Count - 1
                    If Not i.Equals(0) Then textbox_armes.Text &= ", "
                    ' Weapons are stored as '||' alternatives of "name;dégâts;genre;accessories"
                    ' and shown joined by ' ou '. Each alternative needs four ';' fields.
                    Dim split_armes() = Split(liste_arme_arch(i), "||", Compare:=CompareMethod.Text)
                    For k As Integer = 0 To split_armes.Count - 1
                        If Not k.Equals(0) Then textbox_armes.Text &= " ou "
                        Dim split_arme() = Split(split_armes(k), ";", Compare:=CompareMethod.Text)

                        ' '*'-joined accessories become space-separated and gain a leading space,
                        ' so they follow the name.
                        split_arme(3) = Replace(split_arme(3), "*", " ", Compare:=CompareMethod.Text)

                        If split_arme(3) IsNot Nothing Then split_arme(3) = " " & split_arme(3)

                        ' recalcul_degats_arch produces the damage text from base damage, type and
                        ' accessories. It is shown in parentheses, which edition mode later strips
                        ' at ' ('.
                        Dim degats As String = recalcul_degats_arch(split_arme(1), split_arme(2), split_arme(3))
                        textbox_armes.Text &= affichage_comp(split_arme(0) & split_arme(3) & " (" & degats & ")")
                    Next k
                Next i
            Case "equipement"
                textbox_equipement.Clear()
                liste_equip_arch.Sort()
                For i As Integer = 0 To liste_equip_arch.Count - 1
                    If Not i.Equals(0) Then textbox_equipement.Text &= ", "
                    textbox_equipement.Text &= affichage_comp(liste_equip_arch(i))
                Next i
        End Select
        Return 0
    End Function


    ''' <summary>
    ''' Fills liste_persos with one entry per *.perso file in Data/persos/, relative to the current
    ''' directory, holding its index, game, name, career and origin-path choices. The directory is
    ''' listed again for each file, and the array grows by one slot per file through ReDim Preserve.
    ''' With no files the loop never runs, and liste_persos keeps what it held.
    ''' </summary>
    Public Function initialise_liste_persos()
        Dim file_name As String

        Dim folder As String = "Data/persos/"
        Dim nbr_persos As Integer = Directory.GetFileSystemEntries(folder, "*.perso").Count
        For i As Integer = 0 To nbr_persos - 1
            ReDim Preserve liste_persos(i)
            liste_persos(i).Index = i
            file_name = Directory.GetFileSystemEntries(folder, "*.perso")(i)
            ' File number 1 is reused for every file, so it must be closed before the next
            ' FileOpen.
            FileOpen(1, file_name, OpenMode.Input)
            While Not EOF(1)
                ' Each line is key=value, split on every '=', so a value containing '=' keeps only
                ' its first part. Keys not handled below are ignored.
                Dim split_ligne() As String = Split(LineInput(1), "=", Compare:=CompareMethod.Text)
                Select Case split_ligne(0)
                    Case "jeu"
                        liste_persos(i).jeu = split_ligne(1)
                    Case "nom"
                        liste_persos(i).nom = split_ligne(1)
                    Case "carriere"
                        ' An empty career is stored as "?".
                        If split_ligne(1) = "" Then
                            liste_persos(i).carrière = "?"
                        Else
                            liste_persos(i).carrière = split_ligne(1)
                        End If
                    ' Origin-path lines carry a second key in field 1 and the value in field 2.
                    ' For example, "voie_des_origines_perso=monde_natal=X" sets monde to X, and an
                    ' empty value also becomes "?".
                    Case "voie_des_origines_perso"

                        Select Case split_ligne(1)
                            Case "monde_natal"
                                If split_ligne(2) = "" Then
                                    liste_persos(i).monde = "?"
                                Else
                                    liste_persos(i).monde = split_ligne(2)
                                End If
                            Case "heritage"
                                If split_ligne(2) = "" Then
                                    liste_persos(i).héritage = "?"
                                Else
                                    liste_persos(i).héritage = split_ligne(2)
                                End If
                            Case "appel_espace"
                                If split_ligne(2) = "" Then
                                    liste_persos(i).appel_espace = "?"
                                Else
                                    liste_persos(i).appel_espace = split_ligne(2)
                                End If
                            Case "epreuves"
                                If split_ligne(2) = "" Then
                                    liste_persos(i).épreuve = "?"
                                Else
                                    liste_persos(i).épreuve = split_ligne(2)
                                End If
                            Case "motivations"
                                If split_ligne(2) = "" Then
                                    liste_persos(i).motivation = "?"
                                Else
                                    liste_persos(i).motivation = split_ligne(2)
                                End If
                        End Select
                End Select
            End While
            FileClose(1)
        Next i

        Return 0
    End Function

End Class
