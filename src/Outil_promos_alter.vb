' Lets the user pick a career and shows, as a grid, the alternative promotions that career can
' take and at which rank. The constructor binds the career and promotion lists for the current
' game (params.jeu) and fills the combo box. Choosing an item lowercases it and passes it to
' Affiche_promos, which filters every promotion through Verif_condition_promo_alter and lays out
' one row per match. Each coloured rank label carries its promotion name in Tag, which the hover
' handler uses to find the promotion again for the tooltip. Option Compare Text changes only the =
' and <> operators; String.Equals, StartsWith and Contains used here stay case-sensitive.
Option Compare Text
Imports System.Windows.Forms

Public Class Outil_promos_alter

    Private Sub ComboBox_carrière_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_carrière.SelectedIndexChanged
        If ComboBox_carrière.SelectedItem IsNot Nothing Then
            ' The lowercase text is what every career name in Verif_condition_promo_alter is
            ' compared against with String.Equals, so names in conditions must match it exactly.
            Affiche_promos(StrConv(ComboBox_carrière.SelectedItem, VbStrConv.Lowercase))
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the grid from scratch for one career. Both sorted dictionaries hold the same keys
    ''' (promotion names), so index i in each refers to the same promotion and rows come out in name
    ''' order. A matching name seen twice makes Add throw, so names must be unique among the
    ''' promotions that pass the filter.
    ''' </summary>
    Private Sub Affiche_promos(ByVal carrière As String)
        GroupBox2.Controls.Clear()
        Dim liste_colonne As New SortedDictionary(Of String, Integer)
        Dim liste_colonne_span As New SortedDictionary(Of String, Boolean)

        For Each Promo In liste_promos_alter
            Dim affiche As Boolean = True
            If CBool(Verif_condition_promo_alter(Promo.condition, carrière)).Equals(False) Then Continue For
            Dim rang As Object = Nothing
            ' Dark Heresy keeps its rank in promotion and lists only entries flagged alternative;
            ' the other games read rang directly.
            If params.jeu.Equals("DH") Then
                rang = Promo.promotion
                If Not Promo.alternative Then Continue For
            Else
                rang = Promo.rang
            End If
            ' A rank such as "3+" stores 3 as the column and sets the span flag, so the label
            ' later covers columns 3 to 8.
            If rang.ToString.Contains("+") Then
                liste_colonne.Add(Promo.nom, Replace(rang.ToString, "+", ""))
                liste_colonne_span.Add(Promo.nom, True)
            Else
                liste_colonne.Add(Promo.nom, rang)
                ' Without "+", Dark Heresy and Deathwatch ranks still span to the last column
                ' unless the condition mentions "promotion"; Rogue Trader ranks fill one cell.
                If params.jeu.Equals("DH") Or params.jeu.Equals("DW") Then
                    If Promo.condition.contains("promotion") Then affiche = False
                    liste_colonne_span.Add(Promo.nom, affiche)
                Else
                    liste_colonne_span.Add(Promo.nom, False)
                End If
            End If
        Next

        Dim nb_promos As Integer = liste_colonne.Count

        ' One name column plus eight rank columns (28% + 8 × 9% = 100%), and one header row plus
        ' one row per promotion.
        Dim tlp_rang As New TableLayoutPanel With {.ColumnCount = 9, .RowCount = nb_promos + 1, .Size = New Point(770, (nb_promos + 2) * 21)}
        tlp_rang.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 28))
        tlp_rang.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 9))
        tlp_rang.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 9))
        tlp_rang.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 9))
        tlp_rang.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 9))
        tlp_rang.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 9))
        tlp_rang.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 9))
        tlp_rang.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 9))
        tlp_rang.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 9))

        tlp_rang.RowStyles.Add(New RowStyle(SizeType.Absolute, 20))
        tlp_rang.Controls.Add(New Label With {.Text = "Promotion"}, 0, 0)
        tlp_rang.Controls.Add(New Label With {.Text = "1"}, 1, 0)
        tlp_rang.Controls.Add(New Label With {.Text = "2"}, 2, 0)
        tlp_rang.Controls.Add(New Label With {.Text = "3"}, 3, 0)
        tlp_rang.Controls.Add(New Label With {.Text = "4"}, 4, 0)
        tlp_rang.Controls.Add(New Label With {.Text = "5"}, 5, 0)
        tlp_rang.Controls.Add(New Label With {.Text = "6"}, 6, 0)
        tlp_rang.Controls.Add(New Label With {.Text = "7"}, 7, 0)
        tlp_rang.Controls.Add(New Label With {.Text = "8"}, 8, 0)

        tlp_rang.CellBorderStyle = TableLayoutPanelCellBorderStyle.Inset

        For i = 0 To nb_promos - 1
            tlp_rang.RowStyles.Add(New RowStyle(SizeType.Absolute, 20))
        Next

        ' Base width of one rank label, derived from the computed width of column 1.
        Dim taille = (tlp_rang.Width * tlp_rang.GetColumnWidths()(1)) / 37.1
        For i = 0 To nb_promos - 1
            tlp_rang.Controls.Add(New Label With {.Text = majuscule(liste_colonne.Keys(i)), .BorderStyle = BorderStyle.None, .AutoSize = True}, 0, i + 1)
            Dim Label_rang As New Label With {.BackColor = Color.IndianRed, .Size = New Point(taille, 20), .BorderStyle = BorderStyle.FixedSingle, .Tag = liste_colonne.Keys(i)}
            ' The rank value is used as the column index, so rank 1 lands in column 1 under the
            ' header "1".
            tlp_rang.Controls.Add(Label_rang, liste_colonne.Values(i), i + 1)
            AddHandler Label_rang.MouseHover, AddressOf Label_affiche_condition_MouseHouver
            If liste_colonne_span.Values(i).Equals(True) Then
                ' Spans to the right edge: for rank 3, 9 − 3 = 6 columns (3 to 8), and the label
                ' is widened to 6 × taille.
                tlp_rang.SetColumnSpan(Label_rang, 9 - liste_colonne.Values(i))
                Label_rang.Size = New Point(taille * (9 - liste_colonne.Values(i)), 20)
            End If
        Next
        GroupBox2.Controls.Add(tlp_rang)
    End Sub

    ''' <summary>
    ''' Returns whether a condition string allows the selected career. Clauses separated by "/" must
    ''' all hold; a clause containing "||" holds if any of its alternatives does, each checked by a
    ''' recursive call. An empty condition splits into one empty clause that matches no prefix, so
    ''' it passes, as does any unrecognised clause.
    ''' </summary>
    Private Function Verif_condition_promo_alter(ByVal condition As String, ByVal carrière_sélectionnée As String)

        Dim ok As Boolean = True

        Dim liste = Split(condition, "/")
        For i = 0 To liste.Count - 1
            If liste(i).Contains("||") Then
                Dim liste_2 As String() = Split(liste(i), "||")
                ' Kept apart from ok, so that a clause that failed before stays failed.
                Dim ok_alternative As Boolean = False
                For ii = 0 To liste_2.Count - 1
                    If Verif_condition_promo_alter(liste_2(ii), carrière_sélectionnée) Then
                        ok_alternative = True
                        Exit For
                    End If
                Next
                If Not ok_alternative Then ok = False
            ElseIf liste(i).StartsWith("carrière;") Then
                Dim condition_c As String() = Split(liste(i), ";")
                ' Required career: a mismatch fails the whole condition at once, without reading
                ' later clauses.
                If Not condition_c(1).Equals(carrière_sélectionnée) Then
                    ok = False
                    Exit For
                End If
            ElseIf liste(i).StartsWith("-carrière;") Then
                Dim condition_c As String() = Split(liste(i), ";")
                If condition_c(1).Equals(carrière_sélectionnée) Then
                    ok = False
                    Exit For
                End If
            ElseIf liste(i).StartsWith("type_monde_origine;") Then
                Dim condition_c As String() = Split(liste(i), ";")
                ' Compares the selected career's required world type; the clause is skipped when
                ' the career is not found, and has no effect for Dark Heresy.
                Dim Elément = Récupère_élément_par_param(liste_carrières, carrière_sélectionnée, "nom")
                If Elément Is Nothing Then Continue For
                If params.jeu.Equals("DH") Then
                Else
                    If Not Elément.type_monde_requis.Equals(condition_c(1)) Then
                        ok = False
                    End If
                End If
            ElseIf liste(i).StartsWith("-type_monde_origine;") Then
                Dim condition_c As String() = Split(liste(i), ";")
                Dim Elément = Récupère_élément_par_param(liste_carrières, carrière_sélectionnée, "nom")
                If Elément Is Nothing Then Continue For
                If params.jeu.Equals("DH") Then
                Else
                    If Elément.type_monde_requis.Equals(condition_c(1)) Then
                        ok = False
                    End If
                End If
            ElseIf liste(i).StartsWith("id_promotion;") Then
                Dim condition_c As String() = Split(liste(i), ";")
                ' Holds when the condition text of the promotion with this id mentions the
                ' selected career name; an unknown id skips the clause.
                Dim Elément = Récupère_élément_par_param(liste_promos_alter, condition_c(1), "id")
                If Elément Is Nothing Then Continue For
                If Not Elément.condition.contains(carrière_sélectionnée) Then
                    ok = False
                End If
            ElseIf liste(i).StartsWith("-id_promotion;") Then
                MsgBox("Vérification de condition de promotion manquante !")
            ElseIf liste(i).StartsWith("id spécialité;") Then
                Dim condition_c As String() = Split(liste(i), ";")
                ' Looks up a career by id and requires it to be the selected one; the negated form
                ' below requires the opposite.
                Dim Elément = Récupère_élément_par_param(liste_carrières, condition_c(1), "id")
                If Elément Is Nothing Then Continue For
                If Not Elément.nom.Equals(carrière_sélectionnée) Then
                    ok = False
                End If
            ElseIf liste(i).StartsWith("-id spécialité;") Then
                Dim condition_c As String() = Split(liste(i), ";")
                Dim Elément = Récupère_élément_par_param(liste_carrières, condition_c(1), "id")
                If Elément Is Nothing Then Continue For
                If Elément.nom.Equals(carrière_sélectionnée) Then
                    ok = False
                End If
            Else
                ' condition non gérée
            End If

        Next
        ' No clause ever sets ok back to True, so once a clause fails the result stays False even
        ' when later clauses are still evaluated.
        Return ok


    End Function

    ''' <summary>
    ''' Rebuilds the tooltip on each hover from the promotion named in the label's Tag; if no
    ''' promotion has that name, the text passed on is empty.
    ''' </summary>
    Private Sub Label_affiche_condition_MouseHouver(ByVal sender As Object, ByVal e As System.EventArgs)
        ToolTip1.SetToolTip(sender, vbNullString)
        Dim texte As String = ""
        Dim Elément = Récupère_élément_par_param(liste_promos_alter, sender.tag, "nom")
        If Elément IsNot Nothing Then
            texte = majuscule(Elément.nom & vbNewLine & vbNewLine & "Conditions :" & vbNewLine & Rendre_texte_lisible(Elément.condition) & vbNewLine & vbNewLine & "Description :" & vbNewLine & Elément.description)
        End If
        Affiche_tooltip(ToolTip1, texte, Nothing, sender)
    End Sub

    ''' <summary>
    ''' Chosen once in New from the current game and read by every other method; both are
    ''' late-bound, so members such as nom, condition and rang are resolved at run time.
    ''' </summary>
    Private liste_carrières = Nothing
    Private liste_promos_alter = Nothing

    Private Sub Outil_promos_alter_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
        ' Re-enables the game-choice item disabled in New; the lists bound at construction would
        ' not follow a change of game while the form is open.
        W40KCG.ChoixDuJeuToolStripMenuItem.Enabled = True
        Me.Dispose()
    End Sub
    Public Sub New()
        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        W40KCG.ChoixDuJeuToolStripMenuItem.Enabled = False
        ' An unsupported game shows a message, closes the form and leaves the combo box empty.
        Select Case params.jeu
            Case "DH"
                liste_carrières = W40KCG.liste_carrières_darkheresy
                liste_promos_alter = W40KCG.liste_promotions_darkheresy
            Case "DW"
                liste_carrières = W40KCG.liste_spécialités_deathwatch
                liste_promos_alter = W40KCG.liste_spécialités_avancées_deathwatch
            Case "RT"
                liste_carrières = W40KCG.liste_carrières_roguetrader
                liste_promos_alter = W40KCG.liste_promotions_roguetrader
            Case Else
                MsgBox("Le jeu " & params.jeu_long & " n'est pas encore géré dans ce module !")
                Me.Close()
                Exit Sub
        End Select
        ComboBox_carrière.Items.Clear()
        ' Items keep list order; the displayed form is lowercased again on selection before any
        ' matching.
        For Each Elément In liste_carrières
            ComboBox_carrière.Items.Add(majuscule(Elément.nom))
        Next



    End Sub
End Class
