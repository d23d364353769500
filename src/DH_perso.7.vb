' Two routines on the character form decide which actions the player may take next. They read the
' form's controls and the shared tables on My.Forms.W40KCG, and they only switch buttons on or
' off. verif_promotions_alternatives filters the alternative-promotion table by career, rank and
' career path. It then checks each entry's slash-separated conditions against the current
' character, fills liste_choix_promotion_alternative and enables the promotion button.
' verif_xp_depensable subtracts spent xp from total xp and collects every affordable
' characteristic advance, skill, talent and trait; it enables the spend button if anything is
' affordable. Both read controls directly, so they give current answers only when called after
' those controls are updated. Option Compare Text makes the = operator and Select Case on strings
' case-insensitive, but String.Contains and String.Equals stay case-sensitive.
Option Compare Text
Imports System
Imports System.Drawing.Printing
Imports System.Drawing.Printing.PaperSize
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Public Class DH_perso
    Inherits System.Windows.Forms.Form

    'VARIABLES

    'FONCTIONS
    Function verif_promotions_alternatives()
        'on ne propose que les promotions alternatives dispo avec la caracteristique de carriere choisi
        'on ne propose que les promotions alternatives dont les conditions sont remplies
        'gestion de la promotion alternative
        liste_choix_promotion_alternative.Clear()
        ' The list was just cleared, so when no career is chosen it stays empty and the button
        ' ends up disabled. VB's string comparison treats an empty item and a Nothing item alike
        ' here.
        If Not ComboBox_carriere.SelectedItem = "" Then
            For k = 0 To My.Forms.W40KCG.tableau_promotions_alternatives.Count - 1
                ' Each table entry has the form "name=careers=conditions=rank". An entry with
                ' fewer than four "=" fields makes the indexing below throw.
                Dim recup_promotions_alternatives = Split(My.Forms.W40KCG.tableau_promotions_alternatives(k), "=")
                ' Promotions already recorded in cheminement_professionnel are never offered
                ' again.
                If Not cheminement_professionnel.Contains(recup_promotions_alternatives(0)) Then
                    ' Field 1 must contain valeur_carriere as a substring, or be "-" for any
                    ' career. Field 3 is converted to a number and compared with rang, so it must
                    ' be numeric. Example: field 1 "ab" with valeur_carriere "b" and field 3 "2"
                    ' with rang 3 passes. Or evaluates both sides, which is harmless here.
                    If (recup_promotions_alternatives(1).Contains(valeur_carriere) Or recup_promotions_alternatives(1).Equals("-")) And recup_promotions_alternatives(3) <= rang Then
                        ' Conditions are separated by "/". Each condition is separated by ";" as
                        ' kind;subject;value[;value], and all of them must hold (logical AND).
                        Dim condition_pendante = Split(recup_promotions_alternatives(2), "/")
                        'regarde si toutes les conditions sont remplies
                        Dim resultat_toutes_conditions As Boolean = True
                        ' The flag starts True and is only ever set to False, so one failed
                        ' condition rejects the entry. Exit For leaves this j loop early. Branches
                        ' that fail without Exit For still reject the entry, because nothing
                        ' resets the flag.
                        For j = 0 To condition_pendante.Count - 1
                            Dim recup_condition_pendante = Split(condition_pendante(j), ";")
                            ' This Select Case is case-insensitive because of Option Compare Text,
                            ' so "CAR" and "car" select the same branch.
                            Select Case recup_condition_pendante(0)
                                ' A "-" condition means no requirement and always passes.
                                Case "-"
                                ' The form is "car;stat;minimum". The stat's total textbox must be
                                ' an integer at least equal to the minimum, and CInt throws if the
                                ' textbox holds text. Example: "car;f;35" passes when total_f
                                ' shows 40 and fails at 30.
                                Case "car"
                                    Select Case recup_condition_pendante(1)
                                        Case "cc"
                                            If CInt(total_cc.Text) >= recup_condition_pendante(2) Then
                                            Else
                                                resultat_toutes_conditions = False
                                                Exit For
                                            End If
                                        Case "ct"
                                            If CInt(total_ct.Text) >= recup_condition_pendante(2) Then
                                            Else
                                                resultat_toutes_conditions = False
                                                Exit For
                                            End If
                                        Case "f"
                                            If CInt(total_f.Text) >= recup_condition_pendante(2) Then
                                            Else
                                                resultat_toutes_conditions = False
                                                Exit For
                                            End If
                                        Case "e"
                                            If CInt(total_e.Text) >= recup_condition_pendante(2) Then
                                            Else
                                                resultat_toutes_conditions = False
                                                Exit For
                                            End If
                                        Case "ag"
                                            If CInt(total_ag.Text) >= recup_condition_pendante(2) Then
                                            Else
                                                resultat_toutes_conditions = False
                                                Exit For
                                            End If
                                        Case "int"
                                            If CInt(total_int.Text) >= recup_condition_pendante(2) Then
                                            Else
                                                resultat_toutes_conditions = False
                                                Exit For
                                            End If
                                        Case "per"
                                            If CInt(total_per.Text) >= recup_condition_pendante(2) Then
                                            Else
                                                resultat_toutes_conditions = False
                                                Exit For
                                            End If
                                        Case "fm"
                                            If CInt(total_fm.Text) >= recup_condition_pendante(2) Then
                                            Else
                                                resultat_toutes_conditions = False
                                                Exit For
                                            End If
                                        Case "soc"
                                            If CInt(total_soc.Text) >= recup_condition_pendante(2) Then
                                            Else
                                                resultat_toutes_conditions = False
                                                Exit For
                                            End If
                                        ' Folie uses an extra field: "car;folie;<;N" requires
                                        ' folie ≤ N and "car;folie;>;N" requires folie ≥ N, both
                                        ' inclusive. Any other operator leaves the condition
                                        ' unchecked, so it passes.
                                        Case "folie"
                                            Select Case recup_condition_pendante(2)
                                                Case "<"
                                                    If CInt(TextBox_folie.Text) <= recup_condition_pendante(3) Then
                                                    Else
                                                        resultat_toutes_conditions = False
                                                        Exit For
                                                    End If
                                                Case ">"
                                                    If CInt(TextBox_folie.Text) >= recup_condition_pendante(3) Then
                                                    Else
                                                        resultat_toutes_conditions = False
                                                        Exit For
                                                    End If
                                            End Select
                                        ' Corruption follows the same "<" and ">" inclusive rule
                                        ' as folie, and an unknown operator likewise passes.
                                        Case "corruption"
                                            Select Case recup_condition_pendante(2)
                                                Case "<"
                                                    If CInt(TextBox_corruption.Text) <= recup_condition_pendante(3) Then
                                                    Else
                                                        resultat_toutes_conditions = False
                                                        Exit For
                                                    End If
                                                Case ">"
                                                    If CInt(TextBox_corruption.Text) >= recup_condition_pendante(3) Then
                                                    Else
                                                        resultat_toutes_conditions = False
                                                        Exit For
                                                    End If
                                            End Select
                                    End Select
                                ' The character's homeworld index comes from
                                ' reverse_tableau_monde, keyed by the lower-cased selected world.
                                ' Field 1 chooses whether field 2 is matched against the world's
                                ' name ("nom") or its type ("type").
                                Case "monde"
                                    Dim recup_id_monde_perso As Integer = My.Forms.W40KCG.reverse_tableau_monde(StrConv(ComboBox_monde_origine.SelectedItem, vbLowerCase))
                                    ' A leading "-" in field 2 turns the list into an exclusion
                                    ' list. An empty field 2 makes Substring throw.
                                    If Not recup_condition_pendante(2).Substring(0, 1) = "-" Then
                                        Select Case recup_condition_pendante(1)
                                            Case "nom"
                                                ' Field 2 may hold several names. The condition
                                                ' passes if the world's name appears anywhere inside
                                                ' it, using a case-sensitive substring test.
                                                If recup_condition_pendante(2).Contains(My.Forms.W40KCG.tableau_monde(recup_id_monde_perso).nom) Then
                                                Else
                                                    resultat_toutes_conditions = False
                                                    Exit For
                                                End If
                                            Case "type"
                                                If recup_condition_pendante(2).Contains(My.Forms.W40KCG.tableau_monde(recup_id_monde_perso).type_monde) Then
                                                Else
                                                    resultat_toutes_conditions = False
                                                    Exit For
                                                End If
                                        End Select
                                    Else
                                        ' Mid drops the leading "-", so "-ruche" becomes "ruche".
                                        ' Mid accepts a length longer than the rest of the string.
                                        recup_condition_pendante(2) = Mid(recup_condition_pendante(2), 2, recup_condition_pendante(2).Length)
                                        Select Case recup_condition_pendante(1)
                                            Case "nom"
                                                ' In the negated form, finding the world's name in
                                                ' the list fails the condition, and any other world
                                                ' passes.
                                                If recup_condition_pendante(2).Contains(My.Forms.W40KCG.tableau_monde(recup_id_monde_perso).nom) Then
                                                    resultat_toutes_conditions = False
                                                    Exit For
                                                End If
                                            Case "type"
                                                If recup_condition_pendante(2).Contains(My.Forms.W40KCG.tableau_monde(recup_id_monde_perso).type_monde) Then
                                                    resultat_toutes_conditions = False
                                                    Exit For
                                                End If
                                        End Select
                                    End If
                                ' The form is "histo;background". The lower-cased selected
                                ' background must equal field 1 exactly, and Equals is
                                ' case-sensitive, so field 1 must be written in lower case.
                                Case "histo"
                                    If ComboBox_historique.SelectedItem IsNot Nothing Then
                                        If recup_condition_pendante(1).Equals(StrConv(CStr(ComboBox_historique.SelectedItem), vbLowerCase)) Then
                                        Else
                                            resultat_toutes_conditions = False
                                            Exit For
                                        End If
                                    Else
                                        ' With no background selected the condition fails. The
                                        ' loop continues, but the entry is already rejected.
                                        resultat_toutes_conditions = False
                                    End If
                                ' The form is "comp;text". The condition passes if any key of
                                ' reverse_competences_perso contains the text and the matching
                                ' skill has a rank above 0. A skill that is known but at rank 0
                                ' does not count.
                                Case "comp"
                                    Dim comp_trouvee As Boolean = False
                                    For l = 0 To reverse_competences_perso.Count - 1
                                        If reverse_competences_perso.Keys(l).Contains(recup_condition_pendante(1)) Then
                                            Dim num_competences_perso As Integer = reverse_competences_perso(reverse_competences_perso.Keys(l))
                                            If competences_perso(num_competences_perso).rang > 0 Then
                                                comp_trouvee = True
                                                ' This Exit For leaves only the l loop, so the
                                                ' checks of the remaining conditions still run.
                                                Exit For
                                            End If
                                        End If
                                    Next
                                    If Not comp_trouvee Then
                                        resultat_toutes_conditions = False
                                    End If
                                ' The talent name is the part of a ListBox_talents item before its
                                ' first ";", lower-cased before comparison.
                                Case "talent"
                                    Dim compte_talents = 0
                                    ' The two-field form "talent;name" needs one owned talent
                                    ' whose name equals field 1 exactly, so field 1 must be in
                                    ' lower case.
                                    If recup_condition_pendante.Count = 2 Then
                                        For m = 0 To ListBox_talents.Items.Count - 1
                                            Dim recup_talent_actuel = Split(CStr(ListBox_talents.Items(m)), ";")
                                            If StrConv(recup_talent_actuel(0), vbLowerCase).Equals(recup_condition_pendante(1)) Then
                                                compte_talents += 1
                                                Exit For
                                            End If
                                        Next
                                        If compte_talents <= 0 Then
                                            resultat_toutes_conditions = False
                                        End If
                                    ElseIf recup_condition_pendante.Count = 3 Then
                                        For m = 0 To ListBox_talents.Items.Count - 1
                                            Dim recup_talent_actuel = Split(CStr(ListBox_talents.Items(m)), ";")
                                            If StrConv(recup_talent_actuel(0), vbLowerCase).Contains(recup_condition_pendante(1)) Then
                                                compte_talents += 1
                                            End If
                                        Next
                                        If compte_talents < recup_condition_pendante(2) Then
                                            resultat_toutes_conditions = False
                                        End If
                                    Else
                                        ' Any other field count shows the count in a message box
                                        ' and leaves the flag untouched, so that condition passes.
                                        MsgBox(recup_condition_pendante.Count)
                                    End If
                                ' The form is "promotion;name". It requires that promotion to be
                                ' already present in the career path.
                                Case "promotion"
                                    If cheminement_professionnel.Contains(recup_condition_pendante(1)) Then
                                        'ok
                                    Else
                                        resultat_toutes_conditions = False
                                        Exit For
                                    End If
                                ' Only the second level of the discipline tree, which holds the
                                ' powers under each discipline node, is searched. The search does
                                ' not stop at the first match, and the = comparison is
                                ' case-insensitive.
                                Case "pouvoir"
                                    Dim pouvoir_trouve As Boolean = False
                                    For n = 0 To TreeView_pouvoirs_discipline.Nodes.Count - 1
                                        For o = 0 To TreeView_pouvoirs_discipline.Nodes(n).Nodes.Count - 1
                                            If TreeView_pouvoirs_discipline.Nodes(n).Nodes(o).Text = StrConv(recup_condition_pendante(1), vbProperCase) Then
                                                pouvoir_trouve = True
                                            End If
                                        Next
                                    Next
                                    If Not pouvoir_trouve Then
                                        resultat_toutes_conditions = False
                                    End If
                                ' The selected lived-experience text must equal the proper-cased
                                ' field 1. Equals is case-sensitive, so the proper-casing is what
                                ' makes "x" match "X".
                                Case "expérience vécue"
                                    If ComboBox_xp_vecues.Text.Equals(StrConv(recup_condition_pendante(1), vbProperCase)) Then
                                        'donc il accepte cette carriere
                                    Else
                                        resultat_toutes_conditions = False
                                        Exit For
                                    End If

                                Case Else
                                    ' Unknown condition kinds only show a message and do not
                                    ' reject the entry.
                                    MsgBox("Condition de promotion alternative : " & recup_condition_pendante(0))
                            End Select
                        Next
                        ' Only entries whose conditions all held are added to the choices, under
                        ' their name from field 0.
                        If resultat_toutes_conditions Then
                            liste_choix_promotion_alternative.Add(recup_promotions_alternatives(0))
                        End If
                    Else
                        'rien
                    End If
                End If
            Next
        End If
        'pour dire que la promotion alternative est available
        If liste_choix_promotion_alternative.Count > 0 Then
            ' The button's state always mirrors whether the rebuilt list has at least one choice.
            bouton_choix_promotion_alternative.Enabled = True
        Else
            bouton_choix_promotion_alternative.Enabled = False
        End If
        ' The function has no declared return type, so it returns Object, and the value 0 carries
        ' no meaning.
        Return 0
    End Function

    ''' <summary>
    ''' The spend button is disabled first and re-enabled only if at least one purchase is found, so
    ''' a stale enabled state never survives a call.
    ''' </summary>
    Function verif_xp_depensable()
        'comprend achat de caracteristique, achat de comps, achat de talent, achat de traits
        bouton_depense_xp.Enabled = False
        ' Without a selected career nothing is checked and the button stays disabled.
        If ComboBox_carriere.SelectedItem IsNot Nothing Then

            ' Available xp is total minus spent. Example: a total of 1200 and 900 spent gives 300.
            ' CInt throws if either label is not numeric.
            Dim xp_A_dispo = CInt(Label_xp_total.Text) - CInt(Label_xp_actuel.Text)

            'genere une carriere fictive de cout des carac
            'il faut check les rangs des carac actuels (3 en cc = checkbox de 3 cocher)
            Dim liste_achat_possible_carac As New List(Of String) 'liste que les carac
            ' The four lists exist only to test for emptiness. Their "stat;level" and "name (cost
            ' xp)" entries are not used outside this function.
            Dim liste_achat_possible_comp As New List(Of String) 'liste que les comp
            Dim liste_achat_possible_talent As New List(Of String) 'liste que les talents
            Dim liste_achat_possible_trait As New List(Of String) 'liste que les traits

            '1)gestion des points de carac
            Dim compte_caracteristiques As Integer = 0
            ' Four checkboxes per characteristic record the advances already bought, and the
            ' highest checked box decides the next level and its cost. With none checked, level 1
            ' costs simple; after 1 box, level 2 costs intermédiaire; after 2, level 3 costs
            ' qualifié; after 3, level 4 costs expert; with 4 checked, nothing is offered.
            ' Example: cc2 checked with qualifié at 500 and 300 xp available offers nothing.
            If CheckBox_cc4.Checked Then
                'non dispo
            ElseIf CheckBox_cc3.Checked Then
                'achat en maitre possible ? bah 4
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("cc")).expert Then
                    liste_achat_possible_carac.Add("cc;4")
                End If
            ElseIf CheckBox_cc2.Checked Then
                'achat en expert possible ? bah 3
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("cc")).qualifié Then
                    liste_achat_possible_carac.Add("cc;3")
                End If
            ElseIf CheckBox_cc1.Checked Then
                'achat en qualifier possible ? bah 2
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("cc")).intermédiaire Then
                    liste_achat_possible_carac.Add("cc;2")
                End If
            Else
                'achat en interme
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("cc")).simple Then
                    liste_achat_possible_carac.Add("cc;1")
                End If
            End If
            ' The same ladder applies to ct. Higher boxes are tested first, so the lower boxes'
            ' state does not matter once a higher one is checked.
            If CheckBox_ct4.Checked Then
                'non dispo
            ElseIf CheckBox_ct3.Checked Then
                'achat en maitre possible ? bah 4
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("ct")).expert Then
                    liste_achat_possible_carac.Add("ct;4")
                End If
            ElseIf CheckBox_ct2.Checked Then
                'achat en expert possible ? bah 3
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("ct")).qualifié Then
                    liste_achat_possible_carac.Add("ct;3")
                End If
            ElseIf CheckBox_ct1.Checked Then
                'achat en qualifier possible ? bah 2
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("ct")).intermédiaire Then
                    liste_achat_possible_carac.Add("ct;2")
                End If
            Else
                'achat en interme
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("ct")).simple Then
                    liste_achat_possible_carac.Add("ct;1")
                End If
            End If
            ' For f, costs come from the career cost row found through
            ' reverse_dico_cout_carriere("f"), like every other stat.
            If CheckBox_f4.Checked Then
                'non dispo
            ElseIf CheckBox_f3.Checked Then
                'achat en maitre possible ? bah 4
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("f")).expert Then
                    liste_achat_possible_carac.Add("f;4")
                End If
            ElseIf CheckBox_f2.Checked Then
                'achat en expert possible ? bah 3
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("f")).qualifié Then
                    liste_achat_possible_carac.Add("f;3")
                End If
            ElseIf CheckBox_f1.Checked Then
                'achat en qualifier possible ? bah 2
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("f")).intermédiaire Then
                    liste_achat_possible_carac.Add("f;2")
                End If
            Else
                'achat en interme
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("f")).simple Then
                    liste_achat_possible_carac.Add("f;1")
                End If
            End If
            If CheckBox_e4.Checked Then
                'non dispo
            ElseIf CheckBox_e3.Checked Then
                'achat en maitre possible ? bah 4
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("e")).expert Then
                    liste_achat_possible_carac.Add("e;4")
                End If
            ElseIf CheckBox_e2.Checked Then
                'achat en expert possible ? bah 3
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("e")).qualifié Then
                    liste_achat_possible_carac.Add("e;3")
                End If
            ElseIf CheckBox_e1.Checked Then
                'achat en qualifier possible ? bah 2
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("e")).intermédiaire Then
                    liste_achat_possible_carac.Add("e;2")
                End If
            Else
                'achat en interme
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("e")).simple Then
                    liste_achat_possible_carac.Add("e;1")
                End If
            End If
            If CheckBox_ag4.Checked Then
                'non dispo
            ElseIf CheckBox_ag3.Checked Then
                'achat en maitre possible ? bah 4
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("ag")).expert Then
                    liste_achat_possible_carac.Add("ag;4")
                End If
            ElseIf CheckBox_ag2.Checked Then
                'achat en expert possible ? bah 3
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("ag")).qualifié Then
                    liste_achat_possible_carac.Add("ag;3")
                End If
            ElseIf CheckBox_ag1.Checked Then
                'achat en qualifier possible ? bah 2
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("ag")).intermédiaire Then
                    liste_achat_possible_carac.Add("ag;2")
                End If
            Else
                'achat en interme
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("ag")).simple Then
                    liste_achat_possible_carac.Add("ag;1")
                End If
            End If
            ' For int, the same four-level ladder and xp comparison apply.
            If CheckBox_int4.Checked Then
                'non dispo
            ElseIf CheckBox_int3.Checked Then
                'achat en maitre possible ? bah 4
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("int")).expert Then
                    liste_achat_possible_carac.Add("int;4")
                End If
            ElseIf CheckBox_int2.Checked Then
                'achat en expert possible ? bah 3
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("int")).qualifié Then
                    liste_achat_possible_carac.Add("int;3")
                End If
            ElseIf CheckBox_int1.Checked Then
                'achat en qualifier possible ? bah 2
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("int")).intermédiaire Then
                    liste_achat_possible_carac.Add("int;2")
                End If
            Else
                'achat en interme
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("int")).simple Then
                    liste_achat_possible_carac.Add("int;1")
                End If
            End If
            If CheckBox_per4.Checked Then
                'non dispo
            ElseIf CheckBox_per3.Checked Then
                'achat en maitre possible ? bah 4
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("per")).expert Then
                    liste_achat_possible_carac.Add("per;4")
                End If
            ElseIf CheckBox_per2.Checked Then
                'achat en expert possible ? bah 3
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("per")).qualifié Then
                    liste_achat_possible_carac.Add("per;3")
                End If
            ElseIf CheckBox_per1.Checked Then
                'achat en qualifier possible ? bah 2
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("per")).intermédiaire Then
                    liste_achat_possible_carac.Add("per;2")
                End If
            Else
                'achat en interme
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("per")).simple Then
                    liste_achat_possible_carac.Add("per;1")
                End If
            End If
            If CheckBox_fm4.Checked Then
                'non dispo
            ElseIf CheckBox_fm3.Checked Then
                'achat en maitre possible ? bah 4
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("fm")).expert Then
                    liste_achat_possible_carac.Add("fm;4")
                End If
            ElseIf CheckBox_fm2.Checked Then
                'achat en expert possible ? bah 3
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("fm")).qualifié Then
                    liste_achat_possible_carac.Add("fm;3")
                End If
            ElseIf CheckBox_fm1.Checked Then
                'achat en qualifier possible ? bah 2
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("fm")).intermédiaire Then
                    liste_achat_possible_carac.Add("fm;2")
                End If
            Else
                'achat en interme
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("fm")).simple Then
                    liste_achat_possible_carac.Add("fm;1")
                End If
            End If
            ' soc is the last of the nine characteristics checked, each following the identical
            ' ladder.
            If CheckBox_soc4.Checked Then
                'non dispo
            ElseIf CheckBox_soc3.Checked Then
                'achat en maitre possible ? bah 4
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("soc")).expert Then
                    liste_achat_possible_carac.Add("soc;4")
                End If
            ElseIf CheckBox_soc2.Checked Then
                'achat en expert possible ? bah 3
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("soc")).qualifié Then
                    liste_achat_possible_carac.Add("soc;3")
                End If
            ElseIf CheckBox_soc1.Checked Then
                'achat en qualifier possible ? bah 2
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("soc")).intermédiaire Then
                    liste_achat_possible_carac.Add("soc;2")
                End If
            Else
                'achat en interme
                If xp_A_dispo >= tableau_cout_carriere(reverse_dico_cout_carriere("soc")).simple Then
                    liste_achat_possible_carac.Add("soc;1")
                End If
            End If

            '2)gestion des comps achetables
            For i = 0 To comps_achetables_perso.Count - 1
                ' A skill is affordable when its cost, converted with CDbl, is at most the
                ' available xp.
                If CDbl(comps_achetables_perso(i).cout) <= xp_A_dispo Then
                    ' The offered skill's name must be a key of reverse_competences_perso to find
                    ' the character's current entry.
                    Dim recup_rang_comp_perso = reverse_competences_perso(comps_achetables_perso(i).nom)
                    'check les comps qu il a actuellement
                    If competences_perso(recup_rang_comp_perso).rang = CDbl(comps_achetables_perso(i).rang) - 1 Then  'il faut self.rang -1 car c'est taff dans le sens in : actuel, out :desirer
                        'ok pour le rang
                        'mais je met un comp ou un talent de spe ?

                        '     ABILITY ACHETABLE? 
                        Dim symbole_spe As String = ""
                        ' An offer is valid only when the current rank is exactly one below the
                        ' offered rank, which rules out skipping a rank. Rank 2 labels as " +10",
                        ' rank 3 as " +20", and any other rank gets no suffix, so an offer reads
                        ' for example "Esquive +10 (200 xp)".
                        Select Case comps_achetables_perso(i).rang
                            Case 2
                                symbole_spe = " +10"
                            Case 3
                                symbole_spe = " +20"
                        End Select
                        liste_achat_possible_comp.Add(comps_achetables_perso(i).nom & symbole_spe & " (" & comps_achetables_perso(i).cout & " xp)")
                    End If
                End If
            Next

            '3)gestion des talents achetables
            For i = 0 To talents_perso.Count - 1
                ' A talent must be affordable and not capped. An nb_max of -1 means it can be
                ' taken any number of times.
                If talents_perso(i).cout <= xp_A_dispo Then
                    'on check si le talent n a pas deja atteind son nb de maximum
                    If talents_perso(i).nb_pris < talents_perso(i).nb_max Or talents_perso(i).nb_max = -1 Then
                        Dim nom_talent = talents_perso(i).nom
                        Dim condition_talent = talents_perso(i).condition
                        Dim symbole_talent As String = ""
                        'on ouze un talent special
                        If liste_talents_interdits.Contains(talents_perso(i).nom) Then
                            ' Talents listed in liste_talents_interdits are skipped before their
                            ' conditions are evaluated.
                            Continue For
                        End If

                        ' For a "talentueux" name, Mid keeps the text from character 13 up to but
                        ' excluding the last character. Example: "talentueux (x)" yields "x",
                        ' which is appended as ";x" to the talent's condition.
                        If talents_perso(i).nom.Contains("talentueux") Then
                            If Not talents_perso(i).nom.Contains("/") Then
                                symbole_talent = ";" & Mid(talents_perso(i).nom, 13, talents_perso(i).nom.Length - 13)
                            Else
                                ' Names containing "/" only show a message and get no suffix, so
                                ' their condition is checked without it.
                                MsgBox("Talentueux + condition multiple à faire !")
                            End If
                        End If
                        'on ajouter le check des conditions ici
                        Dim recup_verif_condition As Integer = My.Forms.DH_depense_xp.verif_condition(talents_perso(i).condition & symbole_talent)
                        If recup_verif_condition = 1 Then
                            ' Offered talents use the same "name (cost xp)" label format as
                            ' skills.
                            liste_achat_possible_talent.Add(talents_perso(i).nom & " (" & talents_perso(i).cout & " xp)")
                        End If
                    End If
                End If
            Next
            '4)gestion des traits
            For i = 0 To reverse_traits_achetables_perso.Count - 1
                ' A trait is offered only when it is affordable and its rank is 0, meaning it is
                ' not yet owned.
                If CDbl(traits_achetables_perso(i).cout) <= xp_A_dispo Then
                    If CDbl(traits_achetables_perso(i).rang) = 0 Then
                        liste_achat_possible_trait.Add(traits_achetables_perso(i).nom & " (" & traits_achetables_perso(i).cout & " xp)")
                    End If
                End If
            Next
            ' Any one non-empty list is enough to enable the spend button. Otherwise it stays
            ' disabled from the start of the function.
            If liste_achat_possible_carac.Count > 0 Then
                bouton_depense_xp.Enabled = True
            End If
            If liste_achat_possible_comp.Count > 0 Then
                bouton_depense_xp.Enabled = True
            End If
            If liste_achat_possible_talent.Count > 0 Then
                bouton_depense_xp.Enabled = True
            End If
            If liste_achat_possible_trait.Count > 0 Then
                bouton_depense_xp.Enabled = True
            End If
        End If


        ' The return value is constant and serves no purpose for callers.
        Return 0
    End Function


End Class
