' Presents a dialog that asks the user to pick one entry from a list of semicolon-separated effect
' codes, or to type free text. Before showing the form, the caller fills liste_choix with codes,
' texte_choix with a prompt and effet_choisi with a mode, and reads the result back from
' effet_choisi afterwards. On load, each code goes through Effet_vers_affichage, which stores the
' raw code in correspondance and the readable label in reverse_correspondance.
' Affichage_vers_effet later uses those two maps to turn the selected label back into its code.
' The form cancels its own closing until validation or the cancel button sets choix_effectué.
' Option Compare Text makes = and Select Case string matches case-insensitive, but .Equals,
' .StartsWith and .Contains stay case-sensitive.
Option Compare Text

Public Class Choix

    ''' <summary>
    ''' Raw effect codes offered in the list; each one gets a display label at load, and the list is
    ''' emptied after a list entry is validated.
    ''' </summary>
    Public liste_choix As New List(Of String)
    ''' <summary>
    ''' Prompt shown above the list; an empty value gets a default French prompt, and FormClosing
    ''' resets it to empty.
    ''' </summary>
    Public texte_choix As String = ""
    ''' <summary>
    ''' Serves as input and output: on entry it is "annuler" to offer a cancel button, "textbox" or
    ''' "textbox||default" for free text, or anything else for list mode; on exit it holds the
    ''' chosen code, the lowercased typed text, or "annuler".
    ''' </summary>
    Public effet_choisi As String = ""
    ''' <summary>
    ''' Gate checked by FormClosing; only validation or cancel set it, so the user cannot dismiss
    ''' the form without a result.
    ''' </summary>
    Private choix_effectué As Boolean = False

    ''' <summary>
    ''' Maps a sequential integer key to the raw code, filled by Effet_vers_affichage in list order.
    ''' </summary>
    Private correspondance As New Dictionary(Of Integer, String)
    ''' <summary>
    ''' Maps each unique display label back to its integer key in correspondance; labels are made
    ''' unique by a numeric suffix so that duplicates never collide.
    ''' </summary>
    Private reverse_correspondance As New Dictionary(Of String, Integer)

    Private Sub Choix_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both maps are cleared on every load so that labels from an earlier showing cannot match
        ' the new list.
        correspondance.Clear()
        reverse_correspondance.Clear()

        TextBox_texte_choix.Text = ""
        ' Only the exact mode "annuler" shows the cancel button; list mode then resets
        ' effet_choisi to empty below, because "annuler" does not contain "textbox".
        If effet_choisi = "annuler" Then
            bouton_annuler.Enabled = True
            bouton_annuler.Visible = True
        Else
            bouton_annuler.Enabled = False
            bouton_annuler.Visible = False
        End If

        ' Any mode without "textbox" means list mode: effet_choisi is cleared so a leftover mode
        ' is never returned, and validation stays disabled until an item is selected.
        If effet_choisi.Contains("textbox") = False Then
            effet_choisi = ""
            ListBox_choix.Items.Clear()
            choix_effectué = False
            bouton_valide_choix.Enabled = False
            ListBox_choix.Visible = True
            TextBox_texte_choix.Visible = False

            ' Labels are generated in list order, so the correspondance keys follow the same order
            ' as liste_choix.
            For i As Int32 = 0 To liste_choix.Count - 1
                ListBox_choix.Items.Add(Effet_vers_affichage(liste_choix(i)))
            Next
        Else
            choix_effectué = False
            ' A bare "textbox" starts with an empty box and validation disabled. A
            ' "textbox||default" prefills the box with "default" and enables validation; setting
            ' the text also raises TextChanged, which re-evaluates the button.
            If effet_choisi.Equals("textbox") Then
                bouton_valide_choix.Enabled = False
            Else
                bouton_valide_choix.Enabled = True
                TextBox_texte_choix.Text = Replace(effet_choisi, "textbox||", "")
            End If

            ListBox_choix.Visible = False
            TextBox_texte_choix.Visible = True
        End If

        If texte_choix.Equals("") Then
            Label_texte_choix.Text = "Faites un choix dans la liste ci-dessous :"
        Else
            Label_texte_choix.Text = majuscule(texte_choix, False)
        End If

    End Sub

    ''' <summary>
    ''' Prefers a list selection, which is mapped back to its raw code. With the list hidden (text
    ''' mode), it returns the typed text lowercased. A visible list with nothing selected returns
    ''' without closing.
    ''' </summary>
    Private Sub Bouton_valide_choix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_valide_choix.Click
        If ListBox_choix.SelectedItem IsNot Nothing Then
            effet_choisi = Affichage_vers_effet(ListBox_choix.SelectedItem)
            liste_choix.Clear()
        Else
            If ListBox_choix.Visible.Equals(False) Then
                effet_choisi = StrConv(TextBox_texte_choix.Text, vbLowerCase)
            Else
                Return
            End If
        End If
        choix_effectué = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the explanation label on every selection change and enables validation, even when the
    ''' selection becomes empty.
    ''' </summary>
    Private Sub Listbox_choix_selectedindexchanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox_choix.SelectedIndexChanged
        Me.Label_explication_choix.Text = ""
        If ListBox_choix.SelectedItem IsNot Nothing Then
            Dim effet As String = StrConv(ListBox_choix.SelectedItem, vbLowerCase)
            If effet.StartsWith("klan : ") Then
                effet = Mid(effet, 8)
            End If

        End If
        bouton_valide_choix.Enabled = True
    End Sub

    ''' <summary>
    ''' Double-click validates at once by enabling the button and then simulating a click, so it
    ''' follows the same path as a normal validation.
    ''' </summary>
    Private Sub Listbox_choix_doubleclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox_choix.DoubleClick
        If ListBox_choix.SelectedItem IsNot Nothing Then
            bouton_valide_choix.Enabled = True
            bouton_valide_choix.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Closing is refused until choix_effectué is set, which covers the title-bar close too.
    ''' Selection and prompt are reset even when closing is refused.
    ''' </summary>
    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If choix_effectué.Equals(False) Then
            e.Cancel = True
        End If
        ListBox_choix.SelectedItem = Nothing
        texte_choix = ""
    End Sub

    ''' <summary>
    ''' Converts one raw effect code into a readable, proper-cased and unique label and records the
    ''' code→label link. The first field, split on ";", chooses the wording; later fields fill it
    ''' in, so most cases index fixed positions and expect that many fields. Keys start at
    ''' correspondance.Count - 1, so on a fresh dialog they run -1, 0, 1 and so on, and every call
    ''' gets a new key.
    ''' </summary>
    Public Function Effet_vers_affichage(ByVal effet)
        Dim count = correspondance.Count - 1
        correspondance.Add(count, effet)
        Dim valeurs_effet() As String = Split(effet, ";")
        Select Case valeurs_effet(0)
            Case "-"
                effet = "rien"

            ' A model written as "name--model" becomes "name modèle model". The field count then
            ' decides whether quality (field 2) and an extra word (field 3) are appended; for
            ' example "arme;fusil;bonne" gives "arme : fusil de qualité bonne".
            Case "arme"
                If valeurs_effet(1).Contains("--") Then
                    Dim sous_valeur = Split(valeurs_effet(1), "--")
                    valeurs_effet(1) = sous_valeur(0) + " modèle " + sous_valeur(1)
                End If
                Select Case valeurs_effet.Count
                    Case 2
                        effet = "arme : " & valeurs_effet(1)
                    Case 3
                        effet = "arme : " & valeurs_effet(1) & " de qualité " & valeurs_effet(2)
                    Case 4
                        effet = "arme : " & valeurs_effet(1) & " " & valeurs_effet(3) & " de qualité " & valeurs_effet(2)
                End Select

            Case "arme_réquisition"
                effet = "arme : " & valeurs_effet(1) & " (" & valeurs_effet(2) & ")"

            Case "armure"
                ' Natural armour uses fields 2 and 3 as location and value, for example
                ' "armure;naturelle;corps;2" gives "armure naturelle au corps : 2".
                If valeurs_effet(1).Equals("naturelle") = False Then
                    If valeurs_effet.Count > 2 Then
                        effet = "armure : " & valeurs_effet(1) & " de qualité " & valeurs_effet(2)
                    Else
                        effet = "armure : " & valeurs_effet(1)
                    End If
                Else
                    effet = "armure naturelle au " & valeurs_effet(2) & " : " & valeurs_effet(3)
                End If

            Case "armure_réquisition"
                effet = "armure : " & valeurs_effet(1) & " (" & valeurs_effet(2) & ")"

            Case "compétence"
                effet = "compétence"

            Case "caractéristique"
                effet = "caractéristique"

            ' The characteristic code is looked up in W40KCG.dico_caractéristiques. Only the
            ' three-field form checks the key and falls back to the proper-cased code; the two-
            ' and four-field forms index it directly. The four-field form shows five points per
            ' level, for example "car;x;2;300" gives "+10 (coût : 300 xps)".
            Case "car"
                If valeurs_effet.Count = 2 Then
                    effet = "caractéristique " & W40KCG.dico_caractéristiques(valeurs_effet(1))
                ElseIf valeurs_effet.Count = 3 Then
                    If W40KCG.dico_caractéristiques.ContainsKey(valeurs_effet(1)) Then
                        effet = "caractéristique " & W40KCG.dico_caractéristiques(valeurs_effet(1)) & " : " & valeurs_effet(2)
                    Else
                        effet = "caractéristique " & StrConv(valeurs_effet(1), vbProperCase) & " : " & valeurs_effet(2)
                    End If
                ElseIf valeurs_effet.Count = 4 Then
                    effet = "caractéristique " & W40KCG.dico_caractéristiques(valeurs_effet(1)) & " : +" & 5 * CInt(valeurs_effet(2)) & " (coût : " & valeurs_effet(3) & " xps)"
                End If

            Case "carrière_exaltée"
                effet = valeurs_effet(1)

            ' Fields after the first are rejoined with ";" and every ":" is spaced out, for
            ' example "choix_origine;a:b" gives "a : b".
            Case "choix_origine"
                effet = ""
                For i As Integer = 1 To valeurs_effet.Count - 1
                    If i > 1 Then
                        effet = effet + ";"
                    End If
                    effet = effet + valeurs_effet(i)
                Next
                effet = Replace(effet, ":", " : ")

            ' With three fields, level codes 1–4 read as acquisition, +10, +20 and +30; "+1",
            ' "base" and "base & +1" have their own wording, and any other value is shown as is.
            ' With four fields, only codes 1–3 are translated, and field 3 is the xp cost.
            Case "comp"
                If valeurs_effet.Count = 2 Then
                    effet = "compétence " & valeurs_effet(1) & " : accessible"
                ElseIf valeurs_effet.Count = 3 Then
                    Select Case valeurs_effet(2)
                        Case "1"
                            effet = "compétence " & valeurs_effet(1) & " : acquisition"
                        Case "2"
                            effet = "compétence " & valeurs_effet(1) & " : +10"
                        Case "3"
                            effet = "compétence " & valeurs_effet(1) & " : +20"
                        Case "4"
                            effet = "compétence " & valeurs_effet(1) & " : +30"
                        Case "+1"
                            effet = "compétence " & valeurs_effet(1) & " : niveau supérieur"
                        Case "base & +1"
                            effet = "compétence " & valeurs_effet(1) & " : de base et niveau supérieur"
                        Case "base"
                            effet = "compétence " & valeurs_effet(1) & " : compétence de base"
                        Case Else
                            effet = "compétence " & valeurs_effet(1) & " : " & valeurs_effet(2)
                    End Select
                ElseIf valeurs_effet.Count = 4 Then
                    Select Case valeurs_effet(2)
                        Case "1"
                            valeurs_effet(2) = "acquisition"
                        Case "2"
                            valeurs_effet(2) = "+10"
                        Case "3"
                            valeurs_effet(2) = "+20"
                    End Select
                    effet = "compétence " & valeurs_effet(1) & " : " & valeurs_effet(2) & " (coût : " & valeurs_effet(3) & " xps)"
                End If

            Case "cyber"
                If valeurs_effet.Count > 3 Then
                    effet = "élément cybernétique " & valeurs_effet(1) & " de qualité " & valeurs_effet(2) & " (coût : " & valeurs_effet(3) & " xps)"
                Else
                    effet = "élément cybernétique " & valeurs_effet(1) & " de qualité " & valeurs_effet(2)
                End If
            Case "équipement"
                effet = "équipement : " & valeurs_effet(1)

            Case "équipement_réquisition"
                effet = "équipement : " & valeurs_effet(1) & " (" & valeurs_effet(2) & ")"

            Case "marque de fabrique"
                effet = "marque de fabrique : " & valeurs_effet(1) & " (" & valeurs_effet(2) & ")"

            Case "switch"
                effet = String.Format("échange entre {0} et {1}", valeurs_effet(2), valeurs_effet(3))

            Case "talent"
                If valeurs_effet.Count = 1 Then
                    effet = "talent"
                ElseIf valeurs_effet.Count = 2 Then
                    effet = "talent : " & valeurs_effet(1)
                ElseIf valeurs_effet.Count = 3 Then
                    effet = "talent : " & valeurs_effet(1)
                ElseIf valeurs_effet.Count = 4 Then
                    ' With four fields, a name of the form "name_suffix" is cut at the first "_",
                    ' and field 3 is shown as the cost.
                    If valeurs_effet(1).Contains("_") Then
                        Dim valeurs() As String = Split(valeurs_effet(1), "_")
                        valeurs_effet(1) = valeurs(0)
                    End If
                    effet = "talent : " & valeurs_effet(1) & " (cout : " & valeurs_effet(3) & " xps)"
                End If

            Case "id talent"
                ' The talent list depends on params.jeu; for any game other than BC or DH, a
                ' message is shown, la_liste stays Nothing and the label stays the raw code.
                Dim la_liste
                Select Case params.jeu
                    Case "BC"
                        la_liste = W40KCG.liste_talents_blackcrusade
                    Case "DH"
                        la_liste = W40KCG.liste_talents_darkheresy
                    Case Else
                        MsgBox("Jeu manquant " & params.jeu_long & " dans la gestion du choix des talents par id")
                End Select

                If la_liste IsNot Nothing Then
                    Dim temp_talent = Récupère_élément_par_param(la_liste, valeurs_effet(1), "id")
                    effet = "talent : " & temp_talent.nom
                End If

            Case "implant"
                If valeurs_effet.Count > 3 Then
                    effet = "implant " & valeurs_effet(1) & " de qualité " & valeurs_effet(2) & " (coût : " & valeurs_effet(3) & " xps)"
                Else
                    effet = "implant " & valeurs_effet(1) & " de qualité " & valeurs_effet(2)
                End If

            Case "mutation"
                Select Case valeurs_effet(1)
                    ' A signed field 2 is a number of mutations and gets a plural "s" only when
                    ' its absolute value exceeds 1, for example "+2" gives "+2 mutations
                    ' aléatoires". An unsigned field 2 is read as an xp cost.
                    Case "aléatoire"
                        If valeurs_effet.Count > 2 Then
                            If valeurs_effet(2).StartsWith("+") Or valeurs_effet(2).StartsWith("-") Then
                                Dim depend As String = ""
                                If Math.Abs(CInt(valeurs_effet(2))) > 1 Then
                                    depend = "s"
                                End If
                                effet = String.Format("{0} mutation{1} aléatoire{1}", valeurs_effet(2), depend)
                            Else
                                effet = "mutation aléatoire (" & valeurs_effet(2) & " xps)"
                            End If
                        Else
                            effet = "mutation aléatoire"
                        End If

                    Case "choix limité"
                        ' Drops the first two characters and the last one of the range field, for
                        ' example "ab12-45z" becomes "12-45".
                        valeurs_effet(3) = Mid(valeurs_effet(3), 3, valeurs_effet(3).Length - 3)
                        effet = "choisir une mutation (coût : " & valeurs_effet(2) & " xps), restriction : plage " & valeurs_effet(3)

                    Case Else
                        If valeurs_effet.Count = 2 Then
                            effet = "mutation : " & valeurs_effet(1)
                        ElseIf valeurs_effet.Count = 3 Then
                            effet = "mutation : " & valeurs_effet(1) & " (" & valeurs_effet(2) & ")"
                        Else
                            effet = "mutation : " & valeurs_effet(1) & " (" & valeurs_effet(2) & " - " & valeurs_effet(3) & ")"
                        End If
                End Select

            Case "attribut"
                effet = "attribut : " & valeurs_effet(1)

            Case "accessoire"
                effet = "accessoire : " & valeurs_effet(1)

            Case "pouvoir"
                ' Two fields give just the name. Otherwise the field layout depends on params.jeu
                ' (RT, DH or DW); any other game leaves the raw code as the label.
                If valeurs_effet.Count.Equals(2) Then
                    effet = "pouvoir " & valeurs_effet(1)
                Else
                    If params.jeu.Equals("RT") Then
                        effet = "pouvoir " & valeurs_effet(2) & " : " & valeurs_effet(1) & " (branche " & valeurs_effet(3) & ")"
                    ElseIf params.jeu.Equals("DH") Then
                        effet = "pouvoir " & valeurs_effet(1) & " (" & valeurs_effet(2) & ")"
                    ElseIf params.jeu.Equals("DW") Then
                        effet = "pouvoir " & valeurs_effet(1) & " : " & valeurs_effet(3) & "xps (discipline " & valeurs_effet(2) & ")"
                    End If
                End If

            Case "discipline"
                effet = "discipline : " & valeurs_effet(1)

            Case "pouvoir_navigator"
                effet = "pouvoir de navigator : " & valeurs_effet(1)

            Case "mutation_navigator"
                effet = "mutation de navigator : " & valeurs_effet(1) & " (" & valeurs_effet(2) & " - " & valeurs_effet(3) & ")"

            Case "malignité"
                effet = "malignité : " & valeurs_effet(1) & " (" & valeurs_effet(2) & " - " & valeurs_effet(3) & ")"

            Case "capacité spéciale"
                effet = "capacité spéciale : " & valeurs_effet(1)

            Case "trésor familial"
                effet = "trésor familial : " & valeurs_effet(1) & " (" & valeurs_effet(2) & " - " & valeurs_effet(3) & ")"

            Case "trait"
                If valeurs_effet.Count = 1 Then
                    effet = "trait"
                Else
                    effet = "trait : " & valeurs_effet(1)
                End If
            Case "achat_trait"
                effet = valeurs_effet(1) & " (Cout : " & valeurs_effet(3) & " XPs)"

            Case "trait_arch"
                effet = "trait : " & valeurs_effet(1) & " " & valeurs_effet(2)

            ' The transition is found by id in the Dark Heresy list. A condition of "-" means all
            ' careers. Otherwise, each "/"-separated part starting with "id carrière exaltée"
            ' holds "||"-separated "x;id" entries whose career names are joined with ", ". If
            ' there is no such part, the restriction stays empty.
            Case "transition"
                Dim transi = Récupère_élément_par_param(W40KCG.liste_transitions_darkheresy, valeurs_effet(1), "id")
                Dim restriction As String = ""
                If Not transi.condition.Equals("-") Then
                    Dim temp_liste() As String = Split(transi.condition, "/")
                    For i As Integer = 0 To temp_liste.Count - 1
                        If temp_liste(i).StartsWith("id carrière exaltée") Then
                            Dim temp_liste_carrières() As String = Split(temp_liste(i), "||")
                            For j As Integer = 0 To temp_liste_carrières.Count - 1
                                Dim carr_split() As String = Split(temp_liste_carrières(j), ";")
                                Dim carrière_exaltée = Récupère_élément_par_param(W40KCG.liste_carrières_exaltées_darkheresy, carr_split(1), "id")
                                If restriction.Equals("") = False Then
                                    restriction += ", "
                                End If
                                restriction &= carrière_exaltée.nom
                            Next
                        End If

                    Next
                Else
                    restriction = "toutes"
                End If
                effet = transi.nom & " (carrières : " & restriction & ")"

            Case "comp_archetype"
                ' Alternatives joined by "||" are rewritten on the whole raw code by text
                ' replacement. For example "comp_archetype;a;2||comp_archetype;b;1" becomes
                ' "competence : a +10 ou b". The order matters: ";1" and ";2" are replaced before
                ' the prefix is removed.
                If effet.contains("||") Then
                    effet = "competence : " & effet

                    effet = Replace(effet, "||", " ou ")
                    effet = Replace(effet, ";1", "")
                    effet = Replace(effet, ";2", " +10")
                    effet = Replace(effet, ";3", " +20")
                    effet = Replace(effet, ";4", " +30")
                    effet = Replace(effet, "comp_archetype;", "")
                Else
                    Select Case valeurs_effet.Count
                        Case 2
                            effet = "compétence : " & valeurs_effet(1)
                        Case 3
                            Select Case valeurs_effet(2)
                                Case "1"
                                    effet = "compétence : " & valeurs_effet(1)
                                Case "2"
                                    effet = "compétence : " & valeurs_effet(1) & " +10"
                                Case "3"
                                    effet = "compétence : " & valeurs_effet(1) & " +20"
                                Case "4"
                                    effet = "compétence : " & valeurs_effet(1) & " +30"
                            End Select
                        ' Other field counts leave the label as the raw code.
                        Case Else
                    End Select

                End If

            Case "pouvoir_archetype"
                Select Case valeurs_effet.Count
                    Case 2
                        effet = "pouvoir : " & valeurs_effet(1)
                    Case 3
                        effet = "pouvoir : " & valeurs_effet(1) & " (Discipline : " & valeurs_effet(2) & ")"
                    Case Else
                        MessageBox.Show("Suppression de pouvoir d'archetype, cas manquant : " & CStr(valeurs_effet.Count))
                End Select

            Case "armure_archetype"
                effet = "armure : " & valeurs_effet(1) & " (tête : " & valeurs_effet(2) & " PA, bras : " & valeurs_effet(3) & " PA, corps : " & valeurs_effet(4) & " PA, jambes : " & valeurs_effet(5) & " PA)"

            Case "arme_archetype"
                ' The first alternative still carries the code prefix, so its name and damage are
                ' at fields 1 and 2, with an optional suffix at field 4. Later alternatives have
                ' no prefix, so everything shifts down by one. "*" in the suffix becomes a space.
                If effet.contains("||") Then ' Cas où l'arme possede deux sous arguments
                    Dim liste_armes() As String = Split(effet, "||")
                    For i As Integer = 0 To liste_armes.Count - 1
                        Dim liste_arg() As String = Split(liste_armes(i), ";")
                        Dim suffix As String = " "
                        If i.Equals(0) Then
                            If liste_arg.Count.Equals(5) Then
                                suffix = Replace(liste_arg(4), "*", " ")
                            End If
                            effet = "arme : " & liste_arg(1) & suffix & " (dégats : " & liste_arg(2) & ")"
                        Else
                            If liste_arg.Count.Equals(4) Then
                                suffix = Replace(liste_arg(3), "*", " ")
                            End If
                            effet = effet & " ou " & liste_arg(0) & suffix & " (dégats : " & liste_arg(1) & ")"
                        End If
                    Next
                Else
                    Dim suffix As String = " "
                    If valeurs_effet.Count.Equals(5) Then
                        suffix = Replace(valeurs_effet(4), "*", " ")
                    End If

                    effet = "arme : " & valeurs_effet(1) & suffix & " (dégats : " & valeurs_effet(2) & ")"
                End If

            Case "equipement"
                effet = "equipement : " & valeurs_effet(1)

            Case "element_vaisseau"
                effet = "Element de vaisseau : " & StrConv(valeurs_effet(1), vbProperCase) & " (Energie : " & valeurs_effet(2) & ", Espace : " & valeurs_effet(3) & ", PV : " & valeurs_effet(4) & ")"

            Case "nb_au_choix"
                effet = valeurs_effet(1)

            Case "texte"
                effet = StrConv(valeurs_effet(1), vbProperCase)

            Case "note"
                effet = "Note : " & StrConv(valeurs_effet(1), vbProperCase)

            Case "arme_vaisseau"
                effet = "Arme de vaisseau (Puissance de feu : " & valeurs_effet(1) & ", Dégats : " & valeurs_effet(2) & ", Niveau de critique : " & valeurs_effet(3) & ", Portée : " & valeurs_effet(4) & ")"

            Case "element_particulier_vaisseau"
                effet = "Element de vaisseau : " & valeurs_effet(1)

            Case "klan_ork"
                effet = "Klan : " & StrConv(valeurs_effet(1), vbProperCase)

            Case "attribut_arme"
                effet = "attribut d'arme : " & StrConv(valeurs_effet(1), vbProperCase)

            Case "technique psychique"
                effet = "technique psychique : " & StrConv(valeurs_effet(1), vbProperCase)

            Case "trouble"
                effet = StrConv(valeurs_effet(1), vbProperCase) & " (degré " & valeurs_effet(2) & ")"

            Case "seuil"
                effet = majuscule(valeurs_effet(3), False) & " (" & valeurs_effet(1) & " - " & valeurs_effet(2) & ")"

            ' Unknown code types keep the raw code as their label; the message appears only in
            ' debug mode.
            Case Else
                If params.affiche_debug.Equals(True) Then
                    MsgBox("Amélioration de l'affichage, cas non géré : " & effet)
                End If

        End Select

        ' Proper case capitalises the first letter of every word, so labels compared later must be
        ' in this exact form.
        effet = StrConv(effet, vbProperCase) ' Met les lettres en majuscule

        ' Identical labels get "_2", "_3" and so on, for example a second "Arme : Fusil" becomes
        ' "Arme : Fusil_2". This keeps each label's key in reverse_correspondance unique.
        Dim numéro As Integer = 1
        Dim la_clef As String = effet
        While reverse_correspondance.ContainsKey(la_clef)
            numéro = numéro + 1
            la_clef = effet & "_" & numéro
        End While
        reverse_correspondance.Add(la_clef, count)

        Return la_clef
    End Function

    ''' <summary>
    ''' Takes a label produced by Effet_vers_affichage for this showing and returns its raw code; an
    ''' unknown label makes the dictionary lookup throw.
    ''' </summary>
    Public Function Affichage_vers_effet(ByVal affichage)
        Dim clef As Integer = reverse_correspondance(affichage)
        affichage = correspondance(clef)

        ' For choix_origine codes, everything up to the first ":" is dropped and the rest is
        ' rejoined with ":", for example "choix_origine;a:b:c" returns "b:c".
        If affichage.ToString.StartsWith("choix_origine") Then
            Dim parties = Split(affichage, ":")
            affichage = ""
            For i As Integer = 1 To parties.Count - 1
                If i > 1 Then
                    affichage = affichage & ":"
                End If
                affichage = affichage & parties(i)
            Next
        End If

        Return affichage
    End Function

    ''' <summary>
    ''' Cancel sets the result and the gate together, so FormClosing lets the form close.
    ''' </summary>
    Private Sub Bouton_annuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_annuler.Click
        Me.effet_choisi = "annuler"
        choix_effectué = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validation in text mode requires a non-empty box; this also runs when Load prefills a
    ''' default text.
    ''' </summary>
    Private Sub TextBox_texte_choix_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_texte_choix.TextChanged
        If TextBox_texte_choix.Text = "" Then ' Code pour griser le bouton valide du choix si la valeur dans la textbox est vide
            bouton_valide_choix.Enabled = False
        Else
            bouton_valide_choix.Enabled = True
        End If
    End Sub
End Class
