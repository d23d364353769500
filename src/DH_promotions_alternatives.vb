' Displays the alternative promotions listed in W40KCG.tableau_promotions_alternatives, where each
' entry is a "="-separated string whose first field is the name. Selecting a name finds its entry
' and builds the path to its .prom file from params.jeu and the entry's fifth field. The file is
' then read line by line as key=value fields to fill the labels and the skill and talent lists.
' Option Compare Text makes the "=" comparisons and Select Case matching case-insensitive.
Option Compare Text
Public Class DH_promotions_alternatives

    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Text = "Promotions Alternatives (" & W40KCG.tableau_promotions_alternatives.Count & ")"
        'On affiche toutes les promotions alternatives dans la liste
        For i = 0 To (W40KCG.tableau_promotions_alternatives.Count - 1) Step 1
            Dim decoupage() As String = Split(W40KCG.tableau_promotions_alternatives.Item(i), "=", , CompareMethod.Text)
            ' The name is shown in proper case, so "chasseur de primes" appears as "Chasseur De
            ' Primes".
            liste_promotions_alternatives.Items.Add(StrConv(decoupage(0), VbStrConv.ProperCase))
        Next
    End Sub

    Private Sub liste_promotions_alternatives_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles liste_promotions_alternatives.SelectedIndexChanged
        liste_competences.Items.Clear()
        liste_talents.Items.Clear()
        ' Lowercasing turns the displayed proper-case name back into the form used for the lookup
        ' and the file name.
        Dim texte = StrConv(liste_promotions_alternatives.SelectedItem, VbStrConv.Lowercase)
        label_nom.Text = liste_promotions_alternatives.SelectedItem
        Dim fichier As String = ""
        Dim extension_text As String = ""
        'On va chercher la promotion alternative dans le tableau
        For i = 0 To (W40KCG.tableau_promotions_alternatives.Count - 1) Step 1
            Dim variable() As String = Split(W40KCG.tableau_promotions_alternatives.Item(i), "=", , CompareMethod.Text)
            ' String.Equals compares ordinally, unaffected by Option Compare Text, so a match
            ' requires the stored name to be lowercase.
            If variable(0).Equals(texte) Then
                extension_text = StrConv(W40KCG.extensions(trouve_index_extension(variable(4))).nom, VbStrConv.ProperCase)
                ' For example, game "g", folder "ext" and name "x" give
                ' "Data\g\ext\promotions\alternatives\x.prom".
                fichier = "Data\" & params.jeu & "\" & variable(4) & "\promotions\alternatives\" & texte & ".prom"
                Exit For
            End If
        Next

        Dim ligne As String
        'On ouvre le fichier et on lit tout
        FileOpen(1, fichier, OpenMode.Input, OpenAccess.Default)
        Do While Not EOF(1)
            ligne = LineInput(1)
            'Chaque ligne contient une information
            Dim donnees() As String = Split(ligne, "=", , CompareMethod.Text)
            'Suivant le nom de l'info...
            Select Case donnees(0)
                Case Is = "carriere"
                    donnees(1) = StrConv(donnees(1), VbStrConv.ProperCase)
                    donnees(1) = Replace(donnees(1), ";", ", ")
                    label_carriere.Text = donnees(1)
                Case Is = "rang"
                    label_rang.Text = donnees(1)
                Case Is = "conditions"
                    label_conditions.Text = donnees(1)
                Case Is = "description"
                    label_description.Text = donnees(1)
                ' Skill lines carry name, level and specialisation, so "comp=perception=2="
                ' becomes "Perception + 10", and level 3 adds " + 20".
                Case Is = "comp"
                    donnees(1) = StrConv(donnees(1), VbStrConv.ProperCase)
                    If Not donnees(3) = "" Then
                        donnees(1) = donnees(1) & " (" & StrConv(donnees(3), VbStrConv.ProperCase) & ")"
                    End If
                    If donnees(2) = 2 Then
                        liste_competences.Items.Add(donnees(1) & " + 10")
                    ElseIf donnees(2) = 3 Then
                        liste_competences.Items.Add(donnees(1) & " + 20")
                    Else
                        liste_competences.Items.Add(donnees(1))
                    End If
                ' Talent lines carry a name and an optional specialisation shown in parentheses.
                Case Is = "talent"
                    donnees(1) = StrConv(donnees(1), VbStrConv.ProperCase)
                    If Not donnees(2) = "" Then
                        donnees(1) = donnees(1) & " (" & StrConv(donnees(2), VbStrConv.ProperCase) & ")"
                    End If
                    liste_talents.Items.Add(donnees(1))
            End Select
            ' This is assigned on every line read, so it changes only if the file has at least one
            ' line.
            label_provenance.Text = extension_text
        Loop
        'on ferme le fichier
        FileClose(1)
    End Sub
End Class
