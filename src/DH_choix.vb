' Runs a single-purpose picker dialog whose mode is read from DH_perso.bouton_cliqué. The load
' handler fills ComboBox_choix for that mode from the W40KCG tables and from the character's
' current lists, and the button handler writes the chosen item back into DH_perso's lists, trees,
' arrays and buttons. Several modes consume the head of a queue held by DH_perso, such as
' disciplines, powers, mutations or mental disorders, and then update that queue's button count.
' Both handlers must see the same bouton_cliqué. Option Compare Text makes "=" and Select Case on
' strings case-insensitive, but String.Equals stays case-sensitive, which is why names are
' lowercased before Equals.
Option Compare Text
Imports System.Windows.Forms
Public Class DH_choix

    ''' <summary>
    ''' Pass counter for the corruption test. It is 0 until corruption mode starts, 1 while the
    ''' first characteristic is picked and 2 for the second. The click handler reads it to decide
    ''' whether to ask again or finish.
    ''' </summary>
    Dim choix_carac_corruption As Integer = 0

    ''' <summary>
    ''' Fills the combo and sets the captions for the current mode. Names are shown in ProperCase,
    ''' so the click handler lowercases SelectedItem again before matching it against table keys or
    ''' reverse dictionaries. A mode that no Case matches leaves the combo as it is.
    ''' </summary>
    Private Sub choix_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Select Case DH_perso.bouton_cliqué

            Case "promotion_alternative"
                Label1.Text = "Choisir une promotion alternative"
                ComboBox_choix.Items.Clear()
                ' The first entry lets the user decline. The click handler then changes nothing
                ' and only closes the form.
                ComboBox_choix.Items.Add("Aucune")
                For i = 0 To DH_perso.liste_choix_promotion_alternative.Count - 1
                    ComboBox_choix.Items.Add(StrConv(DH_perso.liste_choix_promotion_alternative(i), VbStrConv.ProperCase))
                Next i
                Me.Text = "Choix de la promotion alternative"

            Case "promotions"
                Label1.Text = "Choisir une promotion"
                ComboBox_choix.Items.Clear()
                ' Sorting is switched off so that item positions stay equal to the positions in
                ' liste_choix_promotions. The click handler uses SelectedIndex to read the
                ' matching entry of liste_choix_promotions_debouchés, a parallel list.
                ComboBox_choix.Sorted = 0
                For b = 0 To DH_perso.liste_choix_promotions.Count - 1
                    ComboBox_choix.Items.Add(StrConv(DH_perso.liste_choix_promotions.Item(b), VbStrConv.ProperCase))
                Next b

                Me.Text = "Choix de la promotion"

            Case "pouvoirs mineurs"

                Label1.Text = "Choisir un pouvoir mineur"

                ' Walks every power and keeps only those whose discipline is "mineur" and whose
                ' ProperCase name is not already in ListBox_pouvoirs_mineurs. The "=" comparison
                ' is case-insensitive under Option Compare Text.
                For y = 0 To (W40KCG.tableau_pouvoirs.Count(Of structure_pouvoirs)() - 1)
                    If W40KCG.tableau_pouvoirs(y).discipline = "mineur" And DH_perso.ListBox_pouvoirs_mineurs.Items.Contains(StrConv(W40KCG.tableau_pouvoirs(y).nom, VbStrConv.ProperCase)) = False Then
                        ComboBox_choix.Items.Add(StrConv(W40KCG.tableau_pouvoirs(y).nom, VbStrConv.ProperCase))
                    End If
                Next y

            Case "discipline"

                ' The head of liste_disciplines_à_choisir takes one of three forms: the marker
                ' "discipline ou pouvoirs", the marker "discipline", or the name of a discipline
                ' already chosen. Each form shows a different list, and the click handler branches
                ' on the same three forms.
                If DH_perso.liste_disciplines_à_choisir.Item(0).Equals("discipline ou pouvoirs") Then

                    Label1.Text = "Choisir une nouvelle discipline ou des pouvoirs dans une discipline connue"
                    ' These two fixed labels are matched again, lowercased, in the click handler.
                    ComboBox_choix.Items.Add("Nouvelle discipline")
                    ComboBox_choix.Items.Add("Pouvoirs supplémentaires")

                ElseIf DH_perso.liste_disciplines_à_choisir.Item(0).Equals("discipline") Then

                    Label1.Text = "Choisir une discipline"

                    For a = 0 To W40KCG.tableau_discipline.Count - 1
                        ' Each table line has the form "name=...". Only the part before the first
                        ' "=" is used, and it is skipped when ListBox_disciplines already shows
                        ' it.
                        Dim tab() As String = Split(W40KCG.tableau_discipline.Item(a), "=", , vbTextCompare)
                        If Not DH_perso.ListBox_disciplines.Items.Contains(StrConv(tab(0), VbStrConv.ProperCase)) Then
                            ComboBox_choix.Items.Add(StrConv(tab(0), VbStrConv.ProperCase))
                        End If
                    Next a

                Else

                    ' In this branch the head holds a discipline name that was put there after a
                    ' new discipline was chosen. All powers whose discipline field equals that
                    ' name, lowercased, are offered.
                    Label1.Text = "Choisir un pouvoir de " & DH_perso.liste_disciplines_à_choisir(0)
                    Dim choix As String = StrConv(DH_perso.liste_disciplines_à_choisir(0), VbStrConv.Lowercase)

                    For x = 0 To (W40KCG.tableau_pouvoirs.Count(Of structure_pouvoirs)() - 1)
                        If W40KCG.tableau_pouvoirs(x).discipline = choix Then
                            ComboBox_choix.Items.Add(StrConv(W40KCG.tableau_pouvoirs(x).nom, VbStrConv.ProperCase))
                        End If
                    Next x

                End If

            ' Offers each non-minor power whose discipline appears in ListBox_disciplines and
            ' which is not yet a child node anywhere in TreeView_pouvoirs_discipline.
            Case "pouvoirs de discipline"

                Label1.Text = "Choisir un pouvoir de discipline"

                For x = 0 To (W40KCG.tableau_pouvoirs.Count(Of structure_pouvoirs)() - 1)
                    If W40KCG.tableau_pouvoirs(x).discipline <> "mineur" Then
                        If DH_perso.ListBox_disciplines.Items.Contains(StrConv(W40KCG.tableau_pouvoirs(x).discipline, VbStrConv.ProperCase)) Then
                            Dim displayed As Boolean = False
                            ' The tree has two levels: top nodes are disciplines and their
                            ' children are powers. The scan keeps going after a hit, and displayed
                            ' simply stays True.
                            For y = 0 To DH_perso.TreeView_pouvoirs_discipline.Nodes.Count - 1
                                For z = 0 To DH_perso.TreeView_pouvoirs_discipline.Nodes(y).Nodes.Count - 1
                                    If DH_perso.TreeView_pouvoirs_discipline.Nodes(y).Nodes(z).Text.Equals(StrConv(W40KCG.tableau_pouvoirs(x).nom, VbStrConv.ProperCase)) Then
                                        displayed = True
                                    End If
                                Next z
                            Next y
                            If displayed = False Then
                                ComboBox_choix.Items.Add(StrConv(W40KCG.tableau_pouvoirs(x).nom, VbStrConv.ProperCase))
                            End If
                        End If
                    End If
                Next x

            Case "mutation"

                ' The head of liste_mutation_à_choisir picks the minor or the major table. Any
                ' other value leaves the combo empty. In both branches, mutations already listed
                ' in ListBox_mutations are left out.
                Select Case DH_perso.liste_mutation_à_choisir(0)

                    Case "mineure"

                        Label1.Text = "Choisir une mutation mineure"

                        For x = 0 To W40KCG.tableau_mutation_mineure.Count - 1
                            Dim tab() As String = Split(W40KCG.tableau_mutation_mineure.Item(x), "=", , vbTextCompare)
                            If Not DH_perso.ListBox_mutations.Items.Contains(StrConv(tab(0), VbStrConv.ProperCase)) Then
                                ComboBox_choix.Items.Add(StrConv(tab(0), VbStrConv.ProperCase))
                            End If
                        Next x

                    Case "majeure"

                        Label1.Text = "Choisir une mutation majeure"

                        For x = 0 To W40KCG.tableau_mutation_majeure.Count - 1
                            Dim tab() As String = Split(W40KCG.tableau_mutation_majeure.Item(x), "=", , vbTextCompare)
                            If Not DH_perso.ListBox_mutations.Items.Contains(StrConv(tab(0), VbStrConv.ProperCase)) Then
                                ComboBox_choix.Items.Add(StrConv(tab(0), VbStrConv.ProperCase))
                            End If
                        Next x

                End Select

            Case "corruption"

                ' Starts the first of two passes. choisir_carac_corruption clears and refills the
                ' combo with the characteristics not yet tested.
                choix_carac_corruption = 1

                choisir_carac_corruption()

            Case "trouble"

                ' With no disorder recorded yet, only disorders whose second "=" field contains
                ' "mineur" are offered. Later, every disorder is listed, and disorders the
                ' character already has get the suffix " (gravité supérieure)". The click handler
                ' detects that suffix and strips it.
                If DH_perso.dico_troubles_persos.Count <= 0 Then 'premier trouble
                    For a = 0 To W40KCG.tableau_troubles.Count - 1
                        Dim tab() As String = Split(W40KCG.tableau_troubles.Item(a), "=")
                        If tab(1).Contains("mineur") Then
                            ComboBox_choix.Items.Add(StrConv(tab(0), VbStrConv.ProperCase))
                        End If
                    Next a
                Else 'second trouble
                    For a = 0 To W40KCG.tableau_troubles.Count - 1
                        Dim tab() As String = Split(W40KCG.tableau_troubles.Item(a), "=")
                        If DH_perso.dico_troubles_persos.ContainsKey(tab(0)) Then
                            ComboBox_choix.Items.Add(StrConv(tab(0), VbStrConv.ProperCase) & " (gravité supérieure)")
                            'car supérieure au mineur, sinon le test est pas obligatoire
                        Else
                            ComboBox_choix.Items.Add(StrConv(tab(0), VbStrConv.ProperCase))
                        End If
                    Next a
                End If


            Case "talent démoniaque"
                Me.Text = "Choisir le talent démoniaque"

                ' The second field of a demonic talent line is a "/"-separated list of conditions,
                ' each "kind;arg[;threshold]". "talent;X" needs X in ListBox_talents,
                ' "car;corruption;N" needs corruption of at least N, and "-" needs nothing. Kinds
                ' not handled here do not block. Example: with "car;corruption;30" and corruption
                ' 25, dispo becomes False and the talent is not offered.
                For a = 0 To W40KCG.tableau_talents_démoniaques.Count - 1
                    Dim tab() As String = Split(W40KCG.tableau_talents_démoniaques.Item(a), "=", , vbTextCompare)

                    If Not DH_perso.ListBox_talents.Items.Contains(StrConv(tab(0), VbStrConv.ProperCase)) Then
                        Dim tab1() As String = Split(tab(1), "/")

                        Dim dispo As Boolean = True

                        For b = 0 To tab1.Count - 1
                            Dim tab2() As String = Split(tab1(b), ";")

                            Select Case tab2(0)
                                Case "talent"

                                    If DH_perso.ListBox_talents.Items.Contains(StrConv(tab2(1), VbStrConv.ProperCase)) Then
                                        'on ne change rien
                                    Else
                                        dispo = False
                                        Exit For
                                    End If

                                Case "car"
                                    Select Case tab2(1)
                                        Case "corruption"
                                            ' The threshold is still a string. It is converted
                                            ' implicitly for the Integer comparison, and Exit For
                                            ' stops at the first unmet condition.
                                            If CInt(DH_perso.TextBox_corruption.Text) >= tab2(2) Then
                                                'on ne change rien
                                            Else
                                                dispo = False
                                                Exit For
                                            End If


                                    End Select
                                Case "-"
                                    'on ne change rien
                            End Select
                        Next

                        If dispo Then
                            ComboBox_choix.Items.Add(StrConv(tab(0), VbStrConv.ProperCase))
                        End If

                    End If
                Next a

            Case "ajout_attribut_arme"
                ' Reads the weapon row at DH_perso.ligne_datagrid, whose "attributs" cell holds
                ' ";"-separated names. Each global attribute is offered unless the row already has
                ' it. Equals is case-sensitive, so the row's entries are lowercased before the
                ' comparison.
                Dim attributs_de_l_arme() As String = Split(DH_perso.DataGrid_armes.Rows(DH_perso.ligne_datagrid).Cells.Item("attributs").Value, ";")

                For b = 0 To W40KCG.attributs_armes.Count - 1
                    Dim present As Boolean = False

                    For c = 0 To attributs_de_l_arme.Count - 1
                        If W40KCG.attributs_armes.Item(b).Equals(StrConv(attributs_de_l_arme(c), VbStrConv.Lowercase)) Then
                            present = True
                        End If
                    Next c
                    
                    If present = False Then
                        ComboBox_choix.Items.Add(StrConv(W40KCG.attributs_armes.Item(b), VbStrConv.ProperCase))
                    End If
                Next b

                Label1.Text = "Choisir un attribut à ajouter"
                Me.Text = "Ajouter un attribut"

            Case "retirer_attribut_arme"
                Dim attributs_de_l_arme() As String = Split(DH_perso.DataGrid_armes.Rows(DH_perso.ligne_datagrid).Cells.Item("attributs").Value, ";")

                ' Removal lists the row's own entries unchanged, so fonctions.oter_attribut_arme
                ' gets the exact stored text.
                For b = 0 To (attributs_de_l_arme.Count - 1)
                    ComboBox_choix.Items.Add(attributs_de_l_arme(b))
                Next b

                Label1.Text = "Choisir un attribut à retirer"
                Me.Text = "Retirer un attribut"

            Case "ajout_accessoire"
                ' Same scheme as adding attributes, but on the "accessoires" cell and the
                ' W40KCG.accessoires_armes list.
                Dim accessoires_de_l_arme() As String = Split(DH_perso.DataGrid_armes.Rows(DH_perso.ligne_datagrid).Cells.Item("accessoires").Value, ";")

                For b = 0 To W40KCG.accessoires_armes.Count - 1
                    Dim present As Boolean = False
                    For c = 0 To accessoires_de_l_arme.Count - 1
                        If W40KCG.accessoires_armes.Item(b).Equals(StrConv(accessoires_de_l_arme(c), VbStrConv.Lowercase)) Then
                            present = True
                        End If
                    Next c
                    If present = False Then
                        ComboBox_choix.Items.Add(StrConv(W40KCG.accessoires_armes.Item(b), VbStrConv.ProperCase))
                    End If

                Next b

                Label1.Text = "Choisir un accessoire à ajouter"
                Me.Text = "ajouter un accessoire"

            Case "retirer_accessoire"
                Dim accessoires_de_l_arme() As String = Split(DH_perso.DataGrid_armes.Rows(DH_perso.ligne_datagrid).Cells.Item("accessoires").Value, ";")

                ' Accessories are listed as stored. The click handler lowercases the selection
                ' before passing it on.
                For c = 0 To (accessoires_de_l_arme.Count - 1)
                    ComboBox_choix.Items.Add(accessoires_de_l_arme(c))
                Next

                Label1.Text = "Choisir un accessoire à retirer"
                Me.Text = "Retirer un accessoire"
        End Select

    End Sub

    ''' <summary>
    ''' Applies the selection for the current mode. Most branches end with Me.Close. Code placed
    ''' after Close still runs, because Close does not leave the sub. Bouton_choix is enabled by the
    ''' selection-changed handler and disabled again by choisir_carac_corruption.
    ''' </summary>
    Private Sub Bouton_choix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bouton_choix.Click

        Select Case DH_perso.bouton_cliqué

            Case "talent démoniaque"
                ' The talent is registered with ajout_talents_perso using the arguments 0 and 1,
                ' then handed to ajout_talent. Both get the lowercased name.
                DH_perso.ajout_talents_perso(StrConv(ComboBox_choix.SelectedItem, VbStrConv.Lowercase), 0, 1)
                DH_perso.ajout_talent(StrConv(ComboBox_choix.SelectedItem, VbStrConv.Lowercase))

                Me.Close()

            Case "promotion_alternative"

                ' "Aucune" matches case-insensitively here, so declining leaves the career path,
                ' the alternative list and its button unchanged.
                Select Case ComboBox_choix.SelectedItem

                    Case "Aucune"

                    Case Else

                        DH_perso.Label_nom_promo.Text = ComboBox_choix.SelectedItem

                        ' The last node of cheminement_professionnel holds the promotion just
                        ' taken. It is read before RemoveLast, replaced by the alternative, and
                        ' the pair alternative→base is recorded in dico_carriere_remplacement.
                        Dim base As String = DH_perso.cheminement_professionnel.Last.Value

                        Dim chaine As String = StrConv(ComboBox_choix.SelectedItem, VbStrConv.Lowercase)

                        DH_perso.cheminement_professionnel.RemoveLast()
                        DH_perso.cheminement_professionnel.AddLast(chaine)

                        DH_perso.dico_carriere_remplacement.Add(chaine, base)

                        ' Raises the costs tied to the base promotion and applies the
                        ' alternative's own file. See the function below.
                        modif_couts_promo_alter(base, chaine)

                        ' Clearing the list and disabling the button lets only one alternative be
                        ' taken for this promotion step.
                        DH_perso.liste_choix_promotion_alternative.Clear()
                        DH_perso.bouton_choix_promotion_alternative.Enabled = False
                        DH_perso.prise_promo_alter = False

                End Select

                Me.Close()

            Case "promotions"
                DH_perso.Label_nom_promo.Text = ComboBox_choix.SelectedItem
                DH_perso.Label_titre.Text = StrConv(DH_perso.dico_titres.Item(DH_perso.rang), VbStrConv.ProperCase)
                ' Relies on the combo being unsorted, so that SelectedIndex lines up with
                ' liste_choix_promotions_debouchés.
                DH_perso.Label_débouchés_promo.Text = StrConv(DH_perso.liste_choix_promotions_debouchés.Item(ComboBox_choix.SelectedIndex), VbStrConv.ProperCase)

                'chargement du talent
                Dim tab_talents() As String
                Dim tab_comps() As String
                Dim promo As String = StrConv(ComboBox_choix.SelectedItem, VbStrConv.Lowercase)
                ' The promotion is appended to the career path before its file is read.
                DH_perso.cheminement_professionnel.AddLast(promo)

                Dim chemin_promo As String = ""
                ' Lines of tableau_rang_des_promotions start with the career name, and field 9 is
                ' the folder used in the path. Example: career c, folder f and promotion p give
                ' Data\<jeu>\f\promotions\c\p.prom. If no line matches, chemin_promo stays empty
                ' and FileOpen gets an empty path.
                For a = 0 To W40KCG.tableau_rang_des_promotions.Count - 1
                    tab_talents = Split(W40KCG.tableau_rang_des_promotions(a), "=")

                    If tab_talents(0).Equals(DH_perso.valeur_carriere) Then
                        chemin_promo = "Data\" & jeu & "\" & tab_talents(9) & "\promotions\" & DH_perso.valeur_carriere & "\" & promo & ".prom"
                        Exit For
                    End If
                Next a


                'chargement des nouvelles compétences et talents

                FileOpen(1, chemin_promo, OpenMode.Input)

                ' Each line has the form "kind=name=rank=cost". "comp" lines grow the
                ' buyable-skill array, and "talent" lines go to ajout_talents_perso. A skill "au
                ' choix" is replaced by the name that DH_perso.choix_comp returns before it is
                ' keyed.
                Do While Not EOF(1)

                    tab_talents = Split(LineInput(1), "=")

                    Select Case tab_talents(0)
                        Case "comp"
                            If tab_talents(1).Contains("au choix") Then
                                tab_talents(1) = DH_perso.choix_comp(tab_talents(1))
                            End If

                            Dim reverse As String = tab_talents(1) & "-" & tab_talents(2)
                            ' The key "name-rank" lets a skill recur at different ranks while
                            ' skipping exact repeats. modif_couts_promo_alter looks up entries by
                            ' the same key later.
                            If Not DH_perso.reverse_comps_achetables_perso.ContainsKey(reverse) Then
                                ' index_comps is the next free slot. ReDim Preserve grows the
                                ' array to index_comps+1 elements, and the increment afterwards
                                ' keeps the array length equal to index_comps.
                                ReDim Preserve DH_perso.comps_achetables_perso(DH_perso.index_comps)
                                DH_perso.comps_achetables_perso(DH_perso.index_comps).nom = tab_talents(1)
                                DH_perso.comps_achetables_perso(DH_perso.index_comps).rang = tab_talents(2)
                                DH_perso.comps_achetables_perso(DH_perso.index_comps).cout = tab_talents(3)

                                DH_perso.reverse_comps_achetables_perso.Add(reverse, DH_perso.index_comps)


                                DH_perso.index_comps += 1
                            End If

                        Case "talent"
                            DH_perso.ajout_talents_perso(tab_talents(1), tab_talents(2), tab_talents(3))
                    End Select
                Loop 'tant que vraie

                ' File number 1 is shared with modif_couts_promo_alter. It is closed here before
                ' any later handler can open it again.
                FileClose(1)

                'fin chargement talent et comps

                DH_perso.liste_choix_promotions.Clear()
                DH_perso.liste_choix_promotions_debouchés.Clear()
                DH_perso.bouton_choix_promotions.Enabled = 0
                ' The alternative-promotion button is re-enabled only if alternatives are still
                ' listed.
                If DH_perso.liste_choix_promotion_alternative.Count > 0 Then
                    DH_perso.bouton_choix_promotion_alternative.Enabled = True
                End If
                DH_perso.bouton_depense_xp.Enabled = 1

                'avancé dans la carrière

                Me.Close()

                ' The income call and the alternative check run after Close, on DH_perso, which
                ' stays open.
                DH_perso.argent("revenus", DH_perso.classe_revenus, 1)

                DH_perso.verif_promotions_alternatives()

            Case "discipline"

                ' "Nouvelle discipline" turns the head marker into "discipline" and clicks
                ' DH_perso's discipline button, which reopens this picker in the plain discipline
                ' state. "Pouvoirs supplémentaires" drops the head and hands over to
                ' ajout_effet_talent.
                If DH_perso.liste_disciplines_à_choisir.Item(0).Equals("discipline ou pouvoirs") Then

                    If StrConv(ComboBox_choix.SelectedItem, VbStrConv.Lowercase).Equals("nouvelle discipline") Then

                        DH_perso.liste_disciplines_à_choisir(0) = "discipline"
                        Me.Close()
                        DH_perso.bouton_choix_discipline.PerformClick()

                    ElseIf StrConv(ComboBox_choix.SelectedItem, VbStrConv.Lowercase).Equals("pouvoirs supplémentaires") Then

                        DH_perso.liste_disciplines_à_choisir.RemoveAt(0)
                        DH_perso.ajout_effet_talent("pouvoirs de discipline", "pouvoirs discipline;fm")

                        Me.Close()

                    Else
                        ' Shows any selection that matches neither label.
                        MsgBox(ComboBox_choix.SelectedItem)
                    End If

                ElseIf DH_perso.liste_disciplines_à_choisir.Item(0).Equals("discipline") Then
                    ' The new discipline becomes a list entry and a top tree node. The head is
                    ' then replaced by the discipline's name, so the picker reopened by
                    ' PerformClick offers that discipline's powers. The queue length stays the
                    ' same until a power is picked.
                    DH_perso.ListBox_disciplines.Items.Add(ComboBox_choix.SelectedItem)
                    DH_perso.TreeView_pouvoirs_discipline.Nodes.Add(ComboBox_choix.SelectedItem)
                    Me.Close()

                    DH_perso.liste_disciplines_à_choisir.RemoveAt(0)
                    DH_perso.liste_disciplines_à_choisir.Insert(0, ComboBox_choix.SelectedItem)
                    DH_perso.bouton_choix_discipline.PerformClick()

                Else
                    ' reverse_tableau_pouvoirs maps a lowercase power name to its index in
                    ' tableau_pouvoirs, which gives the discipline. b stays 0 when no top node
                    ' matches, so the power is then placed under the first node.
                    Dim pouvoir As String = StrConv(ComboBox_choix.SelectedItem, VbStrConv.Lowercase)
                    Dim mult As Integer = W40KCG.reverse_tableau_pouvoirs.Item(pouvoir)
                    Dim a As String = W40KCG.tableau_pouvoirs.Item(mult).discipline

                    Dim b As Integer = 0
                    ' GetNodeCount(0) passes False and counts only top-level nodes, which are the
                    ' disciplines.
                    For x = 0 To DH_perso.TreeView_pouvoirs_discipline.GetNodeCount(0) - 1
                        If DH_perso.TreeView_pouvoirs_discipline.Nodes(x).Text = StrConv(a, VbStrConv.ProperCase) Then
                            b = x
                            Exit For
                        End If
                    Next x

                    DH_perso.TreeView_pouvoirs_discipline.Nodes(b).Nodes.Add(ComboBox_choix.SelectedItem)
                    DH_perso.TreeView_pouvoirs_discipline.ExpandAll()
                    
                    DH_perso.liste_disciplines_à_choisir.RemoveAt(0)
                End If

                ' The tree is sorted and the queue count refreshed after every branch. This also
                ' happens after a reopened picker has run through PerformClick.
                DH_perso.TreeView_pouvoirs_discipline.Sort()

                If DH_perso.liste_disciplines_à_choisir.Count <= 0 Then
                    DH_perso.bouton_choix_discipline.Enabled = 0
                End If

                DH_perso.bouton_choix_discipline.Text = "Choisir une discipline (" & DH_perso.liste_disciplines_à_choisir.Count & ")"

                Me.Close()

            Case "pouvoirs de discipline"

                Dim pouvoir As String = StrConv(ComboBox_choix.SelectedItem, VbStrConv.Lowercase)
                ' Same power-to-discipline lookup as in the discipline branch, but this mode
                ' consumes liste_pouvoirs_discipline_à_choisir.
                Dim mult As Integer = W40KCG.reverse_tableau_pouvoirs.Item(pouvoir)
                Dim a As String = W40KCG.tableau_pouvoirs.Item(mult).discipline

                Dim b As Integer = 0
                For x = 0 To DH_perso.TreeView_pouvoirs_discipline.GetNodeCount(0) - 1
                    If DH_perso.TreeView_pouvoirs_discipline.Nodes(x).Text = StrConv(a, VbStrConv.ProperCase) Then
                        b = x
                        Exit For
                    End If
                Next x

                DH_perso.TreeView_pouvoirs_discipline.Nodes(b).Nodes.Add(ComboBox_choix.SelectedItem)
                DH_perso.TreeView_pouvoirs_discipline.ExpandAll()
                DH_perso.liste_pouvoirs_discipline_à_choisir.RemoveAt(0)

                If DH_perso.liste_pouvoirs_discipline_à_choisir.Count <= 0 Then
                    DH_perso.bouton_choix_pouvoirs_de_discipline.Enabled = False
                End If

                DH_perso.bouton_choix_pouvoirs_de_discipline.Text = "Choisir les pouvoirs de discipline (" & DH_perso.liste_pouvoirs_discipline_à_choisir.Count & ")"

                Me.Close()

            Case "mutation"

                ' Field 4 of the mutation line is the description text, and field 3 is the effect
                ' string passed to ajout_effet_talent. If no line matches, desc stays empty and no
                ' effect is added.
                Dim desc As String = ""

                Select Case DH_perso.liste_mutation_à_choisir.Item(0)

                    Case "mineure"

                        Dim a As String = StrConv(ComboBox_choix.SelectedItem, VbStrConv.Lowercase)

                        For x = 0 To W40KCG.tableau_mutation_mineure.Count - 1
                            Dim tab() As String = Split(W40KCG.tableau_mutation_mineure.Item(x), "=", , vbTextCompare)
                            If tab(0).Equals(a) Then
                                desc = tab(4)
                                DH_perso.ajout_effet_talent("mutation", tab(3))
                                Exit For
                            End If
                        Next x

                        DH_perso.ListBox_effets_mutations.Items.Add(ComboBox_choix.SelectedItem & " (mutation mineure) : " & desc)

                    Case "majeure"

                        Dim a As String = StrConv(ComboBox_choix.SelectedItem, VbStrConv.Lowercase)

                        For x = 0 To W40KCG.tableau_mutation_majeure.Count - 1
                            Dim tab() As String = Split(W40KCG.tableau_mutation_majeure.Item(x), "=", , vbTextCompare)
                            If tab(0).Equals(a) Then
                                desc = tab(4)
                                DH_perso.ajout_effet_talent("mutation", tab(3))
                                Exit For
                            End If
                        Next x

                        DH_perso.ListBox_effets_mutations.Items.Add(ComboBox_choix.SelectedItem & " (mutation majeure) : " & desc)

                End Select

                ' ListBox_mutations is the list the load handler checks, so this mutation is not
                ' offered again. Both mutation buttons follow the queue: enabled while entries
                ' remain, disabled once it is empty.
                DH_perso.ListBox_mutations.Items.Add(ComboBox_choix.SelectedItem)
                DH_perso.liste_mutation_à_choisir.RemoveAt(0)
                DH_perso.bouton_choix_mutation.Text = "Choisir la mutation (" & DH_perso.liste_mutation_à_choisir.Count & ")"
                If DH_perso.liste_mutation_à_choisir.Count > 0 Then
                    DH_perso.bouton_choix_mutation.Enabled = True
                    DH_perso.bouton_aleat_mutation.Enabled = True
                Else
                    DH_perso.bouton_choix_mutation.Enabled = False
                    DH_perso.bouton_aleat_mutation.Enabled = False
                End If
                Me.Close()

            Case "corruption"

                ' Each chosen characteristic is recorded. choisir_carac_corruption leaves recorded
                ' ones out, so the second pass cannot repeat the first.
                DH_perso.liste_des_caracs_testées_pour_corruption.Add(ComboBox_choix.SelectedItem)

                If choix_carac_corruption = 1 Then

                    ' After the first pick the form stays open and is refilled for the second
                    ' pick.
                    choix_carac_corruption = 2

                    choisir_carac_corruption()

                Else
                    ' Chr(10) & Chr(13) breaks the message across lines. A Yes queues a minor
                    ' mutation, and No only closes.
                    Dim a As MsgBoxResult = MsgBox("Si les deux tests sont ratés, le personnage gagne une mutation mineure (voir DARK HERESY p.236)." & Chr(10) & Chr(13) & "Faut-il ajouter une mutation ?", MsgBoxStyle.YesNo)

                    If a = MsgBoxResult.Yes Then
                        ' A "mineure" entry makes the next mutation pick use the minor table.
                        DH_perso.liste_mutation_à_choisir.Add("mineure")
                        DH_perso.bouton_choix_mutation.Enabled = True
                        DH_perso.bouton_choix_mutation.Text = "Choisir la mutation (" & DH_perso.liste_mutation_à_choisir.Count & ")"
                        DH_perso.bouton_aleat_mutation.Enabled = True

                    End If

                    Me.Close()
                End If


            Case "trouble"

                ' The first disorder is always stored at severity "mineur", both in the list text
                ' and in dico_troubles_persos. Its effect text comes from field 2 of the table
                ' line.
                If DH_perso.ListBox_troubles.Items.Count <= 0 Then 'premier trouble

                    For a = 0 To W40KCG.tableau_troubles.Count - 1
                        Dim tab() As String = Split(W40KCG.tableau_troubles.Item(a), "=")
                        If tab(0).Equals(StrConv(ComboBox_choix.SelectedItem, VbStrConv.Lowercase)) Then

                            DH_perso.ListBox_troubles.Items.Add(StrConv(tab(0), VbStrConv.ProperCase) & " (mineur)")
                            DH_perso.ListBox_effets_troubles.Items.Add(StrConv(tab(0), VbStrConv.ProperCase) & " : " & tab(2))
                            DH_perso.dico_troubles_persos.Add(tab(0), "mineur")
                            Exit For
                        End If
                    Next a

                Else  'second trouble
                    ' The suffix marks a disorder the character already has. It is cut off with
                    ' Split, and the current severity is read from dico_troubles_persos under the
                    ' lowercase name.
                    If ComboBox_choix.SelectedItem.ToString.Contains(" (gravité supérieure)") Then 'le trouble existe déjà

                        Dim tab0() As String = Split(ComboBox_choix.SelectedItem, " (gravité supérieure)")

                        Dim a As String = StrConv(tab0(0), VbStrConv.Lowercase)

                        Dim gravité_des_premier_trouble As String = DH_perso.dico_troubles_persos.Item(a)


                        For b = 0 To W40KCG.tableau_troubles.Count - 1
                            Dim tab As String() = Split(W40KCG.tableau_troubles.Item(b), "=")
                            If tab(0).Equals(a) Then
                                ' Field 1 of the line lists severities in order, separated by ";".
                                ' The new severity is the one after the current one, capped at the
                                ' last. Example: with "mineur;x;y" and current "x", c=1 gives "y";
                                ' with current "y", Math.Min(3,2)=2 keeps "y". If no severity
                                ' matches, the new value stays empty.
                                Dim tab2() As String = Split(tab(1), ";")
                                Dim gravité_des_nouveaux_troubles As String = ""

                                For c = 0 To tab2.Count - 1
                                    If tab2(c).Equals(gravité_des_premier_trouble) Then
                                        gravité_des_nouveaux_troubles = tab2(Math.Min(c + 1, tab2.Count - 1))
                                        Exit For
                                    End If
                                Next c

                                ' The list entry is found by substring match on the ProperCase
                                ' name, removed and added again at the end with the new severity.
                                ' The effects list is left as it is. GoTo leaves both loops at
                                ' once.
                                For c = 0 To DH_perso.ListBox_troubles.Items.Count - 1
                                    If DH_perso.ListBox_troubles.Items.Item(c).ToString.Contains(StrConv(a, VbStrConv.ProperCase)) Then
                                        DH_perso.ListBox_troubles.Items.RemoveAt(c)

                                        DH_perso.ListBox_troubles.Items.Add(StrConv(a, VbStrConv.ProperCase) & " (" & gravité_des_nouveaux_troubles & ")")

                                        DH_perso.dico_troubles_persos.Item(a) = gravité_des_nouveaux_troubles

                                        GoTo fin_trouble
                                    End If
                                Next c


                                Exit For
                            End If
                        Next

                    Else 'le trouble n'est pas dans la liste

                        ' A disorder new to the character starts at the first severity listed in
                        ' its line.
                        For b = 0 To W40KCG.tableau_troubles.Count - 1
                            Dim tab() As String = Split(W40KCG.tableau_troubles.Item(b), "=")
                            If tab(0).Equals(StrConv(ComboBox_choix.SelectedItem, VbStrConv.Lowercase)) Then
                                Dim tab2() As String = Split(tab(1), ";")

                                DH_perso.ListBox_troubles.Items.Add(StrConv(tab(0), VbStrConv.ProperCase) & " (" & tab2(0) & ")")
                                DH_perso.ListBox_effets_troubles.Items.Add(StrConv(tab(0), VbStrConv.ProperCase) & " : " & tab(2))
                                DH_perso.dico_troubles_persos.Add(tab(0), tab2(0))
                                Exit For
                            End If
                        Next

                    End If
                End If

' Every trouble path ends here, so each pick consumes exactly one queue entry.
fin_trouble:
                DH_perso.liste_trouble_à_choisir.RemoveAt(0)
                DH_perso.bouton_choix_trouble.Text = "Choisir le trouble mental (" & DH_perso.liste_trouble_à_choisir.Count & ")"
                If DH_perso.liste_trouble_à_choisir.Count <= 0 Then
                    DH_perso.bouton_choix_trouble.Enabled = 0
                End If

                Me.Close()

            Case "ajout_attribut_arme"

                ' Editing the weapon row is left to fonctions. Attribute names are passed as
                ' shown, and accessory names are passed lowercased.
                fonctions.ajouter_attribut_arme(DH_perso.DataGrid_armes, DH_perso.ligne_datagrid, ComboBox_choix.SelectedItem, 0)

                Me.Close()

            Case "retirer_attribut_arme"
                fonctions.oter_attribut_arme(DH_perso.DataGrid_armes, DH_perso.ligne_datagrid, ComboBox_choix.SelectedItem)

                Me.Close()

            Case "ajout_accessoire"

                fonctions.ajouter_accessoire_arme(DH_perso.DataGrid_armes, DH_perso.ligne_datagrid, StrConv(ComboBox_choix.SelectedItem, VbStrConv.Lowercase))
                Me.Close()

            Case "retirer_accessoire"
                fonctions.oter_accessoire_arme(DH_perso.DataGrid_armes, DH_perso.ligne_datagrid, StrConv(ComboBox_choix.SelectedItem, VbStrConv.Lowercase))
                Me.Close()
        End Select

    End Sub

    ''' <summary>
    ''' Any selection enables the button. Only in "armure" mode is a preview built.
    ''' </summary>
    Private Sub ComboBox_choix_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_choix.SelectedIndexChanged

        Bouton_choix.Enabled = 1

        Select Case DH_perso.bouton_cliqué
            Case "armure"

                TextBox1.ForeColor = Color.Black

                Dim mult_A As Integer = 0
                Dim mult_pa_tête As Integer = 0
                Dim mult_pa_bras As Integer = 0
                Dim mult_pa_corps As Integer = 0
                Dim mult_pa_jambes As Integer = 0


                ' An armour choice may combine pieces separated by "/". Each piece maps through
                ' dico_armures to an index, and that index is the key into the four per-location
                ' dictionaries, whose values are summed. Example: pieces giving head 2 and 1 show
                ' "PA Tête : 3".
                Dim tab() As String = Split(StrConv(ComboBox_choix.SelectedItem, VbStrConv.Lowercase), "/")
                'séparation des différentes parties de l'armures 

                For a = 0 To (tab.Count - 1)

                    mult_A = W40KCG.dico_armures.Item(tab(a))

                    mult_pa_tête += W40KCG.dico_armures_pa_tête.Item(mult_A)
                    mult_pa_bras += W40KCG.dico_armures_pa_bras.Item(mult_A)
                    mult_pa_corps += W40KCG.dico_armures_pa_corps.Item(mult_A)
                    mult_pa_jambes += W40KCG.dico_armures_pa_jambes.Item(mult_A)

                Next a

                TextBox1.Text = "PA Tête : " & mult_pa_tête & Chr(13) & Chr(10) & "PA Bras : " & mult_pa_bras & Chr(13) & Chr(10)
                TextBox1.Text = TextBox1.Text & "PA Corps : " & mult_pa_corps & Chr(13) & Chr(10) & "PA Jambes : " & mult_pa_jambes

        End Select

    End Sub

    ''' <summary>
    ''' Runs after an alternative promotion replaces base. It first adds 50 to the cost of every
    ''' skill and talent named in the base promotion's file, then reads the alternative's file and
    ''' applies its effects, skills, talents, traits, cost tables and titles. Returns 0. Both
    ''' parameters are untyped.
    ''' </summary>
    Public Function modif_couts_promo_alter(ByVal base, ByVal alter)

        ' Lowercased so that Equals can match the table key.
        alter = StrConv(alter, VbStrConv.Lowercase)

        Dim chemin As String
        Dim chemin_prom_alter As String
        Dim chemin_prom_base As String = ""
        Dim chemin_prom_cible As String = ""

        Dim talent As String()


        ' Field 9 of the career line gives the base promotion's folder, and field 4 of the
        ' alternative's line gives its folder. Alternative files are read from a fixed
        ' "alternatives" subfolder.
        For a = 0 To W40KCG.tableau_rang_des_promotions.Count - 1
            talent = Split(W40KCG.tableau_rang_des_promotions(a), "=")

            If talent(0).Equals(DH_perso.valeur_carriere) Then
                chemin_prom_base = talent(9)
                Exit For
            End If
        Next

        For a = 0 To W40KCG.tableau_promotions_alternatives.Count - 1
            talent = Split(W40KCG.tableau_promotions_alternatives(a), "=")

            If talent(0).Equals(alter) Then
                chemin_prom_cible = talent(4)
                Exit For
            End If
        Next




        chemin = "Data\" & jeu & "\" & chemin_prom_base & "\promotions\" & DH_perso.valeur_carriere & "\" & base & ".prom"
        chemin_prom_alter = "Data\" & jeu & "\" & chemin_prom_cible & "\promotions\alternatives\" & alter & ".prom"


        Dim tab_talents() As String
        'chargement de la promotion de base

        FileOpen(1, chemin, OpenMode.Input)
        ' Finally frees file number 1 even if a lookup throws, because the next FileOpen reuses
        ' that number.
        Try

        Do While Not EOF(1)

            tab_talents = Split(LineInput(1), "=")

            Select Case tab_talents(0)
                Case "comp"

                    ' A free-choice line ("au choix") was stored under the skill chosen for it,
                    ' so its own name is no key and it is passed over.
                    If DH_perso.reverse_comps_achetables_perso.ContainsKey(tab_talents(1) & "-" & tab_talents(2)) Then
                        Dim mult As Integer = DH_perso.reverse_comps_achetables_perso.Item(tab_talents(1) & "-" & tab_talents(2))

                        DH_perso.comps_achetables_perso(mult).cout += 50
                    End If

                Case "talent"

                    ' Talent names are looked up directly in reverse_talents_perso, and their
                    ' stored cost rises by 50.
                    Dim mult As Integer = DH_perso.reverse_talents_perso.Item(tab_talents(1))
                    DH_perso.talents_perso(mult).cout += 50

            End Select
        Loop 'tant que vraie

        Finally
            FileClose(1)
        End Try


        'modif de valeurs en fonction de la promotion alternative

        FileOpen(1, chemin_prom_alter, OpenMode.Input)

        Do While Not EOF(1)

            tab_talents = Split(LineInput(1), "=")

            Select Case tab_talents(0)
                ' Effect lines have the form "effet=kind=target=value". For "car", the value may
                ' have a sign, dice "NdM", and a trailing "+k", "-k" or "-BFM". Example: "-2d10+3"
                ' sets moins, strips the sign, takes mult_dé=3, sums two aleat results, adds 3,
                ' then negates the total.
                Case "effet"
                    Select Case tab_talents(1)
                        Case "car"
                            Dim mult As Integer = 0
                            Dim mult_dé As Integer = 0
                            Dim moins As Boolean = False
                            Dim declinaison_moins As Boolean = False
                            Dim tab() As String

                            If tab_talents(3).StartsWith("+") Then
                                tab_talents(3) = Mid(tab_talents(3), 2)
                            ElseIf tab_talents(3).StartsWith("-") Then
                                moins = True
                                tab_talents(3) = Mid(tab_talents(3), 2)
                            End If

                            ' "+" is checked before "-", so a value carries at most one of the two
                            ' modifiers in a form that is handled here.
                            If tab_talents(3).Contains("+") Then
                                Dim tab1() As String = Split(tab_talents(3), "+")
                                tab_talents(3) = tab1(0)
                                mult_dé = CInt(tab1(1))
                            End If

                            If tab_talents(3).Contains("-") Then
                                declinaison_moins = True

                                tab = Split(tab_talents(3), "-")
                                tab_talents(3) = tab(0)

                                If IsNumeric(tab(1)) Then
                                    mult_dé = tab(1)
                                ElseIf tab(1).Equals("BFM") Then
                                    ' For "BFM" the modifier is the tens of total_fm. Example: 42
                                    ' gives 4, so "3-BFM" gives 3-4=-1, which is clamped to 0.
                                    mult_dé = Math.Floor(CInt(DH_perso.total_fm.Text) / 10)
                                Else
                                    MsgBox("Effet prom alter : " & tab_talents(2) & " : " & tab(1))

                                End If
                            End If

                            If tab_talents(3).Contains("d") Then
                                Dim tab2() As String = Split(tab_talents(3), "d")

                                For c As Integer = 0 To (tab2(0) - 1)
                                    ' Each of tab2(0) calls adds the return value of
                                    ' fonctions.aleat for a die of size tab2(1). The label is
                                    ' built from the characteristic name found in
                                    ' dico_caractéristiques.
                                    mult += fonctions.aleat(tab2(1), "caractéristique " & W40KCG.dico_caractéristiques.Item(tab_talents(2)) & " : +" & tab_talents(3))
                                Next c

                            Else
                                mult = tab_talents(3)

                            End If

                            If declinaison_moins = True Then
                                mult = mult - mult_dé

                                ' The clamp applies only to a subtracted modifier and comes before
                                ' the sign, so a leading "-" can still make the result negative.
                                If mult < 0 Then
                                    mult = 0
                                End If
                            Else
                                mult = mult + mult_dé
                            End If


                            If moins = True Then
                                mult = -1 * mult
                            End If

                            ' Only these four targets are written. "soc" goes into the divers_soc
                            ' field and is followed by recalcul_caracs.
                            Select Case tab_talents(2)
                                Case "soc"
                                    DH_perso.divers_soc.Text = CInt(DH_perso.divers_soc.Text) + mult
                                    DH_perso.recalcul_caracs()
                                Case "corruption"
                                    DH_perso.TextBox_corruption.Text = CInt(DH_perso.TextBox_corruption.Text) + mult
                                Case "folie"
                                    DH_perso.TextBox_folie.Text = CInt(DH_perso.TextBox_folie.Text) + mult
                                Case "destin"
                                    DH_perso.TextBox_destin.Text = CInt(DH_perso.TextBox_destin.Text) + mult
                                Case Else
                                    MsgBox("Autre carac à modifier par une promo alternative")
                            End Select

                        ' Every faith or demonic talent is added once to liste_talents_interdits,
                        ' and removed from ListBox_talents if it is shown there.
                        Case "talent interdit"
                            Select Case tab_talents(2)
                                Case "talent de foi"

                                    For x = 0 To W40KCG.tableau_talents_de_foi.Count - 1
                                        Dim tab() As String = Split(W40KCG.tableau_talents_de_foi.Item(x), "=", , vbTextCompare)
                                        If Not DH_perso.liste_talents_interdits.Contains(tab(0)) Then
                                            DH_perso.liste_talents_interdits.Add(tab(0))
                                        End If

                                        If DH_perso.ListBox_talents.Items.Contains(StrConv(tab(0), VbStrConv.ProperCase)) Then
                                            Dim index As Integer = DH_perso.ListBox_talents.Items.IndexOf(StrConv(tab(0), VbStrConv.ProperCase))

                                            DH_perso.ListBox_talents.Items.RemoveAt(index)

                                        End If


                                    Next x

                                Case "talent démoniaque"
                                    For x = 0 To W40KCG.tableau_talents_démoniaques.Count - 1
                                        Dim tab() As String = Split(W40KCG.tableau_talents_démoniaques.Item(x), "=", , vbTextCompare)
                                        If Not DH_perso.liste_talents_interdits.Contains(tab(0)) Then
                                            DH_perso.liste_talents_interdits.Add(tab(0))
                                        End If

                                        If DH_perso.ListBox_talents.Items.Contains(StrConv(tab(0), VbStrConv.ProperCase)) Then

                                            Dim index As Integer = DH_perso.ListBox_talents.Items.IndexOf(StrConv(tab(0), VbStrConv.ProperCase))

                                            DH_perso.ListBox_talents.Items.RemoveAt(index)
                                        End If

                                    Next x

                                Case Else
                                    MsgBox("Choix de promo alternative : talent interdit : autre cas : " & tab_talents(2))

                            End Select

                        Case "trait"
                            DH_perso.ajout_effet_old_version("trait", tab_talents(2))

                        Case "talent"
                            DH_perso.ajout_talents_perso(tab_talents(2), 0, 1)
                            DH_perso.ajout_talent(tab_talents(2))

                        Case Else
                            DH_perso.ajout_effet(tab_talents(1))

                    End Select


                ' A new skill key is appended as in the promotion handler. An existing key has its
                ' rank and cost overwritten, which also replaces the +50 added in the first pass.
                Case "comp"

                    If tab_talents(1).Contains("au choix") Then
                        tab_talents(1) = DH_perso.choix_comp(tab_talents(1))
                    End If

                    Dim mult_comp2 As String = tab_talents(1) & "-" & tab_talents(2)
                    
                    If Not DH_perso.reverse_comps_achetables_perso.ContainsKey(mult_comp2) Then

                        ReDim Preserve DH_perso.comps_achetables_perso(DH_perso.index_comps)
                        DH_perso.comps_achetables_perso(DH_perso.index_comps).nom = tab_talents(1)
                        DH_perso.comps_achetables_perso(DH_perso.index_comps).rang = tab_talents(2)
                        DH_perso.comps_achetables_perso(DH_perso.index_comps).cout = tab_talents(3)

                        DH_perso.reverse_comps_achetables_perso.Add(mult_comp2, DH_perso.index_comps)

                        DH_perso.index_comps += 1
                    Else
                        Dim mult_comp1 As Integer = DH_perso.reverse_comps_achetables_perso.Item(mult_comp2)

                        DH_perso.comps_achetables_perso(mult_comp1).rang = tab_talents(2)
                        DH_perso.comps_achetables_perso(mult_comp1).cout = tab_talents(3)
                    End If

                Case "talent"
                    DH_perso.ajout_talents_perso(tab_talents(1), tab_talents(2), tab_talents(3))

                Case "trait"
                    DH_perso.ajout_effet_old_version("trait", tab_talents(1))
                Case "cout"

                    ' reverse_dico_cout_carriere maps a name to its slot in tableau_cout_carriere.
                    ' Fields 2 to 5 set its four cost tiers.
                    Dim mult As Integer = DH_perso.reverse_dico_cout_carriere.Item(tab_talents(1))

                    DH_perso.tableau_cout_carriere(mult).simple = CInt(tab_talents(2))
                    DH_perso.tableau_cout_carriere(mult).intermédiaire = CInt(tab_talents(3))
                    DH_perso.tableau_cout_carriere(mult).qualifié = CInt(tab_talents(4))
                    DH_perso.tableau_cout_carriere(mult).expert = CInt(tab_talents(5))

                Case "titre"

                    ' Titles are overwritten per rank before the title label is refreshed below
                    ' with the current rank.
                    DH_perso.dico_titres.Item(tab_talents(1)) = tab_talents(2)

            End Select
        Loop 'tant que vraie

        FileClose(1)

        DH_perso.Label_titre.Text = StrConv(DH_perso.dico_titres.Item(DH_perso.rang), VbStrConv.ProperCase)

        Return 0
    End Function

    ''' <summary>
    ''' Prepares one corruption pass. It resets the captions and the combo, and disables the button
    ''' until a new selection is made. Characteristics already in
    ''' DH_perso.liste_des_caracs_testées_pour_corruption are left out, and this code never empties
    ''' that list. Returns 0.
    ''' </summary>
    Public Function choisir_carac_corruption()

        Me.Text = "Test de Corruption"

        Label1.Text = "Choisir la caractéristique " & choix_carac_corruption & " à tester (Voir DARK HERESY p.236)"
        ComboBox_choix.Items.Clear()
        ComboBox_choix.Text = ""
        Bouton_choix.Enabled = 0

        For a = 0 To W40KCG.dico_caractéristiques_testables.Count - 1
            If Not DH_perso.liste_des_caracs_testées_pour_corruption.Contains(W40KCG.dico_caractéristiques_testables.Values(a)) Then
                ComboBox_choix.Items.Add(W40KCG.dico_caractéristiques_testables.Values(a))
            End If
        Next

        Return 0
    End Function

End Class
