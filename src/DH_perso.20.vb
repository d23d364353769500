' Lets the user extend the character's career plan and grant bonus skills, talents, traits,
' mutations, malignities and mental disorders. The career-plan button drives the shared Choix
' dialog through up to four modal rounds: category, item, then rank or count, then cost. Each
' round's answer is read back from Choix.effet_choisi. The assembled "kind;name;…" string goes to
' ajout_dans_plan_carrière, which appends to or updates arrays indexed through reverse
' dictionaries. remplir_onglet_bonus refills the bonus combo boxes from the W40KCG tables, and
' each validate button turns its selection into a tagged string for ajout_effet. Option Compare
' Text makes the Select Case and = string tests case-insensitive.
Option Compare Text

Imports System.Math


Partial Public Class DH_perso
    Inherits System.Windows.Forms.Form

    'Il y a les parties récupérées de l'extérieur, et les déclarées dans cette page justement, donc toutes les variables telles
    '  que les talents du perso ne sont déclarées que dans cette page ; mais 划 existe certainement autrement

    Public Structure perso_talents
        ''' <summary>
        ''' One talent held by the character; the bonus tab offers a talent the character already
        ''' knows only while nb_pris is below 1.
        ''' </summary>
        Dim nom As String
        Dim condition As String
        Dim cout As Integer
        Dim nb_max As Integer
        Dim nb_pris As Integer
    End Structure

    '===

    '===

    Public Structure perso_comps
        ''' <summary>
        ''' A purchasable career-plan skill entry; rang and cout stay strings because
        ''' ajout_dans_plan_carrière stores the split text fields exactly as received.
        ''' </summary>
        Dim nom As String
        Dim rang As String
        Dim cout As String
    End Structure

    ''' <summary>
    ''' A skill of the character; rang is treated as 0 to 3 with 3 as the ceiling, so skills at 3
    ''' are neither offered for advancement nor listed for rank bonuses.
    ''' </summary>
    Public Structure perso_competences
        Dim nom As String
        Dim base_avancee As String
        Dim carac As String
        Dim rang As Integer
        Dim bonus_malus As Integer
        Dim talentueux As Boolean
    End Structure

    '===

    '===
    Public Structure carriere_tableau_cout
        Dim carac As String
        Dim simple As Integer
        Dim intermédiaire As Integer
        Dim qualifié As Integer
        Dim expert As Integer
    End Structure
    '===

    '===
    Private Sub bouton_ajout_plan_carrière_Click(sender As Object, e As EventArgs) Handles bouton_ajout_plan_carrière.Click
        'Règle des ajouts : max 5, min double du rang à atteindre sauf pour la première compétence en choisissant par défaut 2 fois
        'Pour le talent le cout est de 1 si l'INT  ou Field Crafter. Le reste c'est le monde des bizarreries sans pattern
        'Pour les traits c'est tjrs 1 sauf qcq bizarreries que je sens d鮚à que je vais me coltiner

        'On propose a priori de sélectionner ce qui existe pour les comp, talent et traits. Si on ajoute des comp/talent
        ' un peu suspects, on propose de tellement rajouter dans la liste pour éviter de devoir le faire a la main.


        ''Avancement carrière : afficher la liste des compétences de base de la carrière, non acquises. Si une compétence est acquise, afficher son numéro de rang et proposer la compétence au rang suivant (1, puis 2, puis 3).
        ''Proposer d'avoir le choix parmi les talents, traits, et parmi les compétences de la carrière et carrières avancées
        ''Cout 5 points pour une compétence de sa carrière (déjà acquise ou non) et pour une carac, le reeste double.
        Dim a As Integer = -1
        ' Choix protocol: fill liste_choix with "type;label" entries, preset effet_choisi to
        ' "annuler" so closing without a choice reads as a cancel, set the prompt, then read the
        ' picked entry back from effet_choisi after ShowDialog.
        Choix.liste_choix.Clear()
        Choix.liste_choix.Add("texte;compétence")
        Choix.liste_choix.Add("texte;talent")
        Choix.liste_choix.Add("texte;trait")
        Choix.effet_choisi = "annuler"
        Choix.texte_choix = "Choisir la catégorie de l'ajout"
        Choix.ShowDialog()

        ' The picked entry is "texte;label", so separation(1) holds the category label; cancelling
        ' skips the whole addition.
        If Choix.effet_choisi.Equals("annuler") = False Then
            Dim separation() As String = Split(Choix.effet_choisi, ";")
            Dim cout As Integer
            Dim sep(), sep3() As String
            Choix.liste_choix.Clear()

            Select Case separation(1)
                Case Is = "compétence"
                    ' Only skills still below rank 3 can be advanced, so maxed skills are left out
                    ' of the list.
                    For i = 0 To competences_perso.Count - 1 Step 1
                        If competences_perso(i).rang < 3 Then Choix.liste_choix.Add("texte;" & competences_perso(i).nom)
                    Next
                    Choix.liste_choix.Sort()
                    ' The category is renamed to "comp" because that is the tag
                    ' ajout_dans_plan_carrière switches on; the second Select Case below also uses
                    ' the new name.
                    separation(1) = "comp"

                Case Is = "talent"
                    For i = 0 To W40KCG.tableau_talents.Count - 1 Step 1
                        ' Catalogue entries have the form "name=…", so only the part before "=" is
                        ' shown.
                        sep = Split(W40KCG.tableau_talents.Item(i), "=")
                        Choix.liste_choix.Add("texte;" & sep(0))
                    Next
                    Choix.liste_choix.Sort()

                Case Is = "trait"
                    For i = 0 To W40KCG.tableau_traits_créatures.Count - 1 Step 1
                        Choix.liste_choix.Add("texte;" & W40KCG.tableau_traits_créatures(i).nom)
                    Next
                    Choix.liste_choix.Sort()

            End Select

            Choix.texte_choix = "Choisir l'élément à ajouter"
            Choix.ShowDialog()
            ' sep3(1) is the chosen skill, talent or trait name from the "texte;name" entry.
            sep3 = Split(Choix.effet_choisi, ";")
            Dim p As Integer

            Select Case separation(1)
                Case Is = "comp"
                    Choix.liste_choix.Clear()
                    p = reverse_competences_perso(sep3(1))
                    ' Only ranks above the current one are offered. For example, a skill at rank 1
                    ' offers ranks 2 and 3 as "comp;name;2" and "comp;name;3", so vérif(2) below
                    ' is the target rank.
                    If competences_perso(p).rang < 1 Then Choix.liste_choix.Add("comp;" & sep3(1) & ";" & 1)
                    If competences_perso(p).rang < 2 Then Choix.liste_choix.Add("comp;" & sep3(1) & ";" & 2)
                    If competences_perso(p).rang < 3 Then Choix.liste_choix.Add("comp;" & sep3(1) & ";" & 3)
                    ' "les 3" appears only for an unlearned skill; it leaves a at -1, which later
                    ' queues ranks 1, 2 and 3 at the same cost.
                    If competences_perso(p).rang = 0 Then Choix.liste_choix.Add("texte;les 3")

                    Choix.texte_choix = "Choisir le rang d'acquisition"
                    Choix.ShowDialog()
                    Dim vérif() As String = Split(Choix.effet_choisi, ";")
                    If vérif(1).Equals("les 3") Then
                        a = -1
                    Else
                        a = CInt(vérif(2))
                    End If

                Case Is = "talent"
                    If sep3(1).Equals("talentueux") Then
                        sep3(1) = "talentueux (au choix)"
                    End If

                    ' effet_choisi still holds the non-numeric "texte;…" answer here, so the
                    ' prompt always appears at least once and repeats until a number comes back.
                    Do While Not IsNumeric(Choix.effet_choisi)
                        Choix.effet_choisi = "textbox"
                        Choix.texte_choix = "Définir le nombre de fois où le talent est prenable"
                        Choix.ShowDialog()
                    Loop


                    a = CInt(Choix.effet_choisi)
                    ' Clearing effet_choisi makes it non-numeric again, so the cost prompt below
                    ' is shown instead of reusing the count as the cost.
                    Choix.effet_choisi = ""

                Case Is = "trait"
                    ' Traits carry a count of 1; the trait branch of ajout_dans_plan_carrière
                    ' ignores this trailing field.
                    a = 1


            End Select

            ' For skills and traits, effet_choisi still holds the previous dialog's "…;…" answer,
            ' so this loop also runs at least once.
            Do While Not IsNumeric(Choix.effet_choisi)
                Choix.effet_choisi = "textbox"
                Choix.texte_choix = "Définir le coût de l'amélioration"
                Choix.ShowDialog()
            Loop
            cout = CInt(Choix.effet_choisi)


            ' a = -1 is the "all three ranks" marker. For example, "les 3" for Dodge at cost 5
            ' queues "comp;Dodge;1;5", "comp;Dodge;2;5" and "comp;Dodge;3;5".
            If a.Equals(-1) = True Then
                If separation(1).Equals("comp") = True Then
                    ajout_dans_plan_carrière(separation(1) & ";" & sep3(1) & ";" & 1 & ";" & cout)
                    ajout_dans_plan_carrière(separation(1) & ";" & sep3(1) & ";" & 2 & ";" & cout)
                    ajout_dans_plan_carrière(separation(1) & ";" & sep3(1) & ";" & 3 & ";" & cout)
                Else
                    ajout_dans_plan_carrière(separation(1) & ";" & sep3(1) & ";" & cout)
                End If
            Else
                If separation(1).Equals("comp") = True Then
                    ajout_dans_plan_carrière(separation(1) & ";" & sep3(1) & ";" & a & ";" & cout)
                Else
                    ' Talents and traits put the cost before the count. For example,
                    ' "talent;name;cout;a" becomes ajout_talents_perso(name, cout, a) in
                    ' ajout_dans_plan_carrière.
                    ajout_dans_plan_carrière(separation(1) & ";" & sep3(1) & ";" & cout & ";" & a)
                End If
            End If

        End If


    End Sub
    Function ajout_dans_plan_carrière(ajout As String)
        ' Several additions can be passed at once separated by "/"; each one is parsed and applied
        ' in turn.
        Dim ajouts As String() = Split(ajout, "/")
        For i = 0 To ajouts.Count - 1 Step 1
            Dim ajoutaajouter As String() = Split(ajouts(i), ";")

            Select Case ajoutaajouter(0)
                Case Is = "comp"
                    ' Skills are keyed by name and rank, so "comp;Dodge;2;5" uses the key
                    ' "Dodge-2" and each rank of a skill gets its own slot.
                    Dim comp As String = ajoutaajouter(1) & "-" & ajoutaajouter(2)
                    If reverse_comps_achetables_perso.ContainsKey(comp) = False Then
                        ' A new key takes the next free slot at index_comps; the array grows by
                        ' one and the counter advances, keeping the array and the dictionary in
                        ' step.
                        ReDim Preserve comps_achetables_perso(index_comps)
                        comps_achetables_perso(index_comps).nom = ajoutaajouter(1)
                        comps_achetables_perso(index_comps).rang = ajoutaajouter(2)
                        comps_achetables_perso(index_comps).cout = ajoutaajouter(3)

                        reverse_comps_achetables_perso.Add(comp, index_comps)
                        index_comps = index_comps + 1
                    Else
                        ' An existing key keeps its slot and only has its rank and cost
                        ' overwritten, so re-adding a rank updates its price.
                        Dim index_trouvé As Integer = reverse_comps_achetables_perso(comp)
                        comps_achetables_perso(index_trouvé).rang = ajoutaajouter(2)
                        comps_achetables_perso(index_trouvé).cout = ajoutaajouter(3)
                    End If


                Case Is = "talent"
                    ' Talent fields are name, cost, then the number of times it may be taken,
                    ' passed in that order.
                    ajout_talents_perso(ajoutaajouter(1), CInt(ajoutaajouter(2)), CInt(ajoutaajouter(3)))

                Case Is = "trait"
                    ' The new slot index is the dictionary count, so the array and the dictionary
                    ' must always grow together. A name already present keeps its slot and only
                    ' its cost is updated.
                    If reverse_traits_achetables_perso.ContainsKey(ajoutaajouter(1)) = False Then
                        Dim q As Integer = reverse_traits_achetables_perso.Count()
                        ReDim Preserve traits_achetables_perso(q)
                        traits_achetables_perso(q).nom = ajoutaajouter(1)
                        traits_achetables_perso(q).rang = 0
                        traits_achetables_perso(q).cout = ajoutaajouter(2)

                        reverse_traits_achetables_perso.Add(ajoutaajouter(1), q)
                    Else
                        traits_achetables_perso(reverse_traits_achetables_perso(ajoutaajouter(1))).cout = ajoutaajouter(2)
                    End If

                Case Else
                    ' Any unrecognised tag is reported and skipped; the remaining "/"-separated
                    ' entries are still processed.
                    MessageBox.Show("Cas d'ajout dans le plan de carrière non trouvé : " & ajoutaajouter(0))

            End Select

        Next

        ' Always returns 0; callers get no success flag.
        Return 0
    End Function
    '===
    Private Sub Bouton_valider_competences_bonus_Click(sender As Object, e As EventArgs) Handles Bouton_valider_competences_bonus.Click
        ' Nothing happens unless an item is actually selected.
        If ComboBox_competences_bonus.SelectedItem Is Nothing = False Then
            ' Items were stored in proper case by remplir_onglet_bonus, so lowering them makes the
            ' suffix tests below match.
            Dim chaine As String = StrConv(ComboBox_competences_bonus.SelectedItem, VbStrConv.Lowercase)
            Dim vérif As Integer = 0
            Dim nom As String = ""
            ' "(Acquisition)" marks an unlearned skill, which gives level 1.
            If chaine.Contains("acquisition") = True Then
                Dim seg() As String = Split(chaine, " (acquisition)")
                nom = seg(0)
                vérif = 1
            Else
                ' "+10" means the current rank is 1 and "+20" means it is 2, giving levels 2 and
                ' 3. For example, "Dodge +10" becomes "comp;dodge;2".
                Dim seg() As String = Split(chaine, " +")
                nom = seg(0)
                Select Case seg(1)
                    Case "10"
                        vérif = 2
                    Case "20"
                        vérif = 3
                End Select
            End If
            ajout_effet("comp;" & nom & ";" & vérif)
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds every combo box on the bonus tab from the W40KCG catalogues, leaving out what the
    ''' character already has. It clears the selection and text each time so a stale choice cannot
    ''' be validated.
    ''' </summary>
    Function remplir_onglet_bonus()
        'J'ai réjoutée la sélection du niveau de la compétence dans la liste des compétences avec un nom du genre "comp Feu (rang à atteindre)"

        ComboBox_competences_bonus.Items.Clear()
        ComboBox_bonus_competences_bonus.Items.Clear()
        TextBox_bonus_competences.Text = "0"

        'Compétences
        For i = 0 To W40KCG.tableau_competences.Count - 1 Step 1
            Dim sep() As String = Split(W40KCG.tableau_competences.Item(i), "=")
            ' Every catalogue skill is looked up directly, so each one must already exist in
            ' reverse_competences_perso or the Dictionary lookup throws.
            Dim index_trouvé As Integer = reverse_competences_perso(sep(0))
            ' Skills at rank 3 match no case and are left out of the rank combo, but every skill
            ' still goes into the flat-bonus combo.
            Select Case competences_perso(index_trouvé).rang
                Case Is = 0
                    ComboBox_competences_bonus.Items.Add(StrConv(sep(0) & " (Acquisition)", VbStrConv.ProperCase))
                Case Is = 1
                    ComboBox_competences_bonus.Items.Add(StrConv(sep(0) & " +10", VbStrConv.ProperCase))
                Case Is = 2
                    ComboBox_competences_bonus.Items.Add(StrConv(sep(0) & " +20", VbStrConv.ProperCase))
            End Select

            ComboBox_bonus_competences_bonus.Items.Add(StrConv(sep(0), VbStrConv.ProperCase))
        Next
        ComboBox_competences_bonus.SelectedItem = Nothing
        ComboBox_competences_bonus.Text = ""
        ComboBox_bonus_competences_bonus.SelectedItem = Nothing
        ComboBox_bonus_competences_bonus.Text = ""


        'talents
        ComboBox_talent_bonus.Items.Clear()
        For i = 0 To W40KCG.tableau_talents.Count - 1 Step 1
            Dim sep() As String = Split(W40KCG.tableau_talents.Item(i), "=")
            ' A talent is offered if the character lacks it, or knows it but has not yet taken it.
            If reverse_talents_perso.ContainsKey(sep(0)) = True Then

                Dim index_trouvé As Integer = reverse_talents_perso(sep(0))
                If talents_perso(index_trouvé).nb_pris < 1 Then
                    ComboBox_talent_bonus.Items.Add(StrConv(sep(0), VbStrConv.ProperCase))
                End If
            Else
                ComboBox_talent_bonus.Items.Add(StrConv(sep(0), VbStrConv.ProperCase))
            End If
        Next
        ComboBox_talent_bonus.SelectedItem = Nothing
        ComboBox_talent_bonus.Text = ""

        'traits
        ComboBox_trait_bonus.Items.Clear()
        For i = 0 To W40KCG.tableau_traits.Count - 1 Step 1
            ' Ownership is tested by exact match against the proper-case text in ListBox_traits,
            ' so both sides must be formatted the same way.
            If ListBox_traits.Items.Contains(StrConv(W40KCG.tableau_traits(i).nom, VbStrConv.ProperCase)) = False Then
                ComboBox_trait_bonus.Items.Add(StrConv(W40KCG.tableau_traits(i).nom, VbStrConv.ProperCase))
            End If
        Next
        ComboBox_trait_bonus.SelectedItem = Nothing
        ComboBox_trait_bonus.Text = ""

        'traits de créatures
        ComboBox_trait_créature_bonus.Items.Clear()
        For i = 0 To W40KCG.tableau_traits_créatures.Count - 1 Step 1
            ' Creature traits whose name contains "surnaturelle" are always offered, even when
            ' already owned, so they can be stacked.
            If ListBox_traits.Items.Contains(StrConv(W40KCG.tableau_traits_créatures(i).nom, VbStrConv.ProperCase)) = False Or W40KCG.tableau_traits_créatures(i).nom.Contains("surnaturelle") = True Then
                ComboBox_trait_créature_bonus.Items.Add(StrConv(W40KCG.tableau_traits_créatures(i).nom, VbStrConv.ProperCase))
            End If
        Next
        ComboBox_trait_créature_bonus.SelectedItem = Nothing
        ComboBox_trait_créature_bonus.Text = ""

        'Mutations
        ComboBox_mutation_mineure_bonus.Items.Clear()
        ComboBox_mutation_majeure_bonus.Items.Clear()
        For i = 0 To W40KCG.tableau_mutation_mineure.Count - 1 Step 1
            Dim sep() As String = Split(W40KCG.tableau_mutation_mineure.Item(i), "=")

            ' Mutations of both severities are tested against the same ListBox_mutations, so a
            ' name held at either severity is hidden from both lists.
            If ListBox_mutations.Items.Contains(StrConv(sep(0), VbStrConv.ProperCase)) = False Then
                ComboBox_mutation_mineure_bonus.Items.Add(StrConv(sep(0), VbStrConv.ProperCase))
            End If

        Next

        For i = 0 To W40KCG.tableau_mutation_majeure.Count - 1 Step 1
            Dim sep() As String = Split(W40KCG.tableau_mutation_majeure.Item(i), "=")


            If ListBox_mutations.Items.Contains(StrConv(sep(0), VbStrConv.ProperCase)) = False Then
                ComboBox_mutation_majeure_bonus.Items.Add(StrConv(sep(0), VbStrConv.ProperCase))
            End If

        Next
        ComboBox_mutation_mineure_bonus.SelectedItem = Nothing
        ComboBox_mutation_mineure_bonus.Text = ""
        ComboBox_mutation_majeure_bonus.SelectedItem = Nothing
        ComboBox_mutation_majeure_bonus.Text = ""

        'malignités
        ComboBox_malignités_bonus.Items.Clear()
        For i = 0 To W40KCG.tableau_malignité.Count - 1 Step 1
            Dim sep() As String = Split(W40KCG.tableau_malignité.Item(i), "=")

            If ListBox_malignités.Items.Contains(StrConv(sep(0), VbStrConv.ProperCase)) = False Then
                ComboBox_malignités_bonus.Items.Add(StrConv(sep(0), VbStrConv.ProperCase))
            End If
        Next
        ComboBox_malignités_bonus.SelectedItem = Nothing
        ComboBox_malignités_bonus.Text = ""

        'Troubles mentaux
        ComboBox_troubles_mentaux_bonus.Items.Clear()

        For i = 0 To W40KCG.tableau_troubles.Count - 1 Step 1
            Dim sep() As String = Split(W40KCG.tableau_troubles.Item(i), "=")
            Dim vérif As Boolean = True

            If dico_troubles_persos.Count > 0 = True Then
                If dico_troubles_persos.ContainsKey(sep(0)) = True Then
                    ' Only a disorder already at "aigu" is hidden; one recorded at any other level
                    ' stays available so it can be taken again.
                    If dico_troubles_persos(sep(0)).Equals("aigu") = True Then
                        vérif = False
                    End If
                End If
            End If
            If vérif = True Then ComboBox_troubles_mentaux_bonus.Items.Add(StrConv(sep(0), VbStrConv.ProperCase))
        Next
        ComboBox_troubles_mentaux_bonus.SelectedItem = Nothing
        ComboBox_troubles_mentaux_bonus.Text = ""

        Return 0
    End Function


    Private Sub Bouton_valider_bonus_competences_bonus_Click(sender As Object, e As EventArgs) Handles Bouton_valider_bonus_competences_bonus.Click
        If ComboBox_bonus_competences_bonus.SelectedItem Is Nothing = False Then
            ' The proper-case label is lowered to find the skill key, and the stored nom is then
            ' used so the effect names the skill exactly as the character record does.
            Dim z As Integer = reverse_competences_perso(StrConv(ComboBox_bonus_competences_bonus.SelectedItem, vbLowerCase))

            ' Here the third field is the raw text of TextBox_bonus_competences, passed unchecked,
            ' whereas the rank button sends a level from 1 to 3.
            ajout_effet("comp;" & competences_perso(z).nom & ";" & TextBox_bonus_competences.Text)
        End If
    End Sub

    ''' <summary>
    ''' Each remaining validate button sends "tag;lowercased name" for its own combo to ajout_effet.
    ''' </summary>
    Private Sub Bouton_valider_talent_bonus_Click(sender As Object, e As EventArgs) Handles Bouton_valider_talent_bonus.Click
        If ComboBox_talent_bonus.SelectedItem Is Nothing = False Then
            ajout_effet("talent;" & StrConv(ComboBox_talent_bonus.SelectedItem, VbStrConv.Lowercase))
        End If
    End Sub

    Private Sub Bouton_valider_trait_bonus_Click(sender As Object, e As EventArgs) Handles Bouton_valider_trait_bonus.Click
        If ComboBox_trait_bonus.SelectedItem Is Nothing = False Then
            ajout_effet("trait;" & StrConv(ComboBox_trait_bonus.SelectedItem, VbStrConv.Lowercase))
        End If
    End Sub


    ''' <summary>
    ''' Creature traits use the same "trait" tag as ordinary traits, so ajout_effet receives them in
    ''' the same form.
    ''' </summary>
    Private Sub Bouton_valider_trait_créature_bonus_Click(sender As Object, e As EventArgs) Handles Bouton_valider_trait_créature_bonus.Click
        If ComboBox_trait_créature_bonus.SelectedItem Is Nothing = False Then
            ajout_effet("trait;" & StrConv(ComboBox_trait_créature_bonus.SelectedItem, VbStrConv.Lowercase))
        End If
    End Sub

    ''' <summary>
    ''' Mutations carry an extra field, "mineure" or "majeure", between the tag and the name.
    ''' </summary>
    Private Sub Bouton_valider_mutation_bonus_Click(sender As Object, e As EventArgs) Handles Bouton_valider_mutation_mineure_bonus.Click
        If ComboBox_mutation_mineure_bonus.SelectedItem Is Nothing = False Then
            ajout_effet("mutation;mineure;" & StrConv(ComboBox_mutation_mineure_bonus.SelectedItem, VbStrConv.Lowercase))
        End If
    End Sub

    Private Sub Bouton_valider_mutation_majeure_bonus_Click(sender As Object, e As EventArgs) Handles Bouton_valider_mutation_majeure_bonus.Click
        If ComboBox_mutation_majeure_bonus.SelectedItem Is Nothing = False Then
            ajout_effet("mutation;majeure;" & StrConv(ComboBox_mutation_majeure_bonus.SelectedItem, VbStrConv.Lowercase))
        End If
    End Sub

    Private Sub Bouton_valider_malignités_bonus_Click(sender As Object, e As EventArgs) Handles Bouton_valider_malignités_bonus.Click
        If ComboBox_malignités_bonus.SelectedItem Is Nothing = False Then
            ajout_effet("malignité;" & StrConv(ComboBox_malignités_bonus.SelectedItem, VbStrConv.Lowercase))
        End If
    End Sub

    Private Sub Bouton_valider_troubles_mentaux_bonus_Click(sender As Object, e As EventArgs) Handles Bouton_valider_troubles_mentaux_bonus.Click
        If ComboBox_troubles_mentaux_bonus.SelectedItem Is Nothing = False Then
            ajout_effet("trouble;" & StrConv(ComboBox_troubles_mentaux_bonus.SelectedItem, VbStrConv.Lowercase))
        End If
    End Sub

End Class
