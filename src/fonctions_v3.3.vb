' Adds armour from the current game's catalogue to a character, and edits the "/"-separated id
' lists that hold an armour's Black Crusade customisations and auxiliary systems. Every player
' choice goes through the shared Choix dialog. The caller clears and fills liste_choix with
' ";"-separated entries, sets texte_choix and calls ShowDialog. It then lowercases effet_choisi
' and splits it on ";" to read the picked field. Ajout_armure_v3 clones the catalogue entry and
' gives it a free index, then either runs the Deathwatch history picks or passes Black Crusade
' power armour to Ajoute_element_armure; that routine and Ote_element_armure rewrite the id
' strings on the armour object.
Option Compare Text

Partial Module fonctions_v3

    ''' <summary>
    ''' Returns the index given to the new armour, or 0 when the name is not found in the catalogue;
    ''' qualité is stored as given.
    ''' </summary>
    Public Function Ajout_armure_v3(ByVal perso As Object, ByVal nom_armure As String, Optional qualité As String = "moyenne")
        Dim id_armure As Integer = 0
        Dim armure = Nothing
        Dim liste_armures

        ' The catalogue follows params.jeu; a game not listed here only shows a message and leaves
        ' liste_armures unset.
        Select Case params.jeu
            Case "DH"
                liste_armures = W40KCG.liste_armures_darkheresy
            Case "DW"
                liste_armures = W40KCG.liste_armures_deathwatch
            Case "BC"
                liste_armures = W40KCG.liste_armures_blackcrusade
            Case "RT"
                liste_armures = W40KCG.liste_armures_roguetrader
            Case Else
                MsgBox("Jeu manquant dans les possibilités d'ajout d'armure : " & params.jeu_long)
        End Select

        ' The lookup uses the lowercased name against the "nom" field.
        Dim armure_catalogue = Récupère_élément_par_param(liste_armures, StrConv(nom_armure, VbStrConv.Lowercase), "nom")

        If armure_catalogue IsNot Nothing Then

            armure = armure_catalogue.clone
            armure.qualité = qualité
            ' existante starts as the armour itself, so the loop always increments before its
            ' first check, and the first candidate is count + 1. Example: with two armours indexed
            ' 1 and 3, the search starts at 2, tries 3 (taken), then 4 (free), so 4 is used.
            armure.index = perso.armures.count

            Dim existante = armure

            Do Until existante Is Nothing

                armure.index += 1
                existante = Récupère_élément_par_param(perso.armures, armure.index, "index")

            Loop

            id_armure = armure.index

            ' The armour is added only after its index is fixed, so the search above compares it
            ' against earlier armours only.
            perso.armures.Add(armure)

            'suite de l'ajout de l'armure

            'ajout des historique dw

            If params.jeu.Equals("DW") Then

                If armure_catalogue.nb_historiques > 0 Then

                    Dim liste_historiques
                    If params.jeu.Equals("DW") Then liste_historiques = W40KCG.liste_historiques_armure_deathwatch

                    Dim liste_noms_historiques As New List(Of String)
                    Dim liste_types_historiques As New List(Of String)

                    ' Each step takes two dialogs: first a table, then a history from that table.
                    For etape As Integer = 1 To armure_catalogue.nb_historiques

                        Choix.liste_choix.Clear()

                        ' Each table can be picked only once per armour, so each later step offers
                        ' fewer tables. Entries read "seuil;min;max;table", so retour(3) is the
                        ' lowercased table name.
                        If Not liste_types_historiques.Contains("de base") Then Choix.liste_choix.Add("seuil;1;1;de base")
                        If Not liste_types_historiques.Contains("cicatrices de bataille") Then Choix.liste_choix.Add("seuil;2;2;cicatrices de bataille")
                        If Not liste_types_historiques.Contains("légendes de guerre") Then Choix.liste_choix.Add("seuil;3;3;légendes de guerre")
                        If Not liste_types_historiques.Contains("savoir-faire d'artificier") Then Choix.liste_choix.Add("seuil;4;4;savoir-faire d'artificier")

                        ' The number from aleat(5, "") is only shown as a suggestion; the player
                        ' still picks in the dialog.
                        Choix.texte_choix = String.Format("Sélectionner la table où choisir l'historique de l'armure n°{0}/{1}." & vbCrLf & "Le programe a choisi le nombre " & aleat(5, "") & ", '5' correspondant à un choix de la table par le joueur", etape, armure_catalogue.nb_historiques)

                        Choix.ShowDialog()
                        Dim retour = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
                        liste_types_historiques.Add(retour(3))

                        Choix.liste_choix.Clear()

                        ' Histories already taken for this armour are left out. Those with
                        ' seuil_min 0 appear as "texte;name", the others as "seuil;min;max;name".
                        For Each ligne In liste_historiques
                            If Not liste_noms_historiques.Contains(ligne.nom) And ligne.type.Equals(retour(3)) Then
                                If ligne.seuil_min.Equals(0) Then
                                    Choix.liste_choix.Add("texte;" & ligne.nom)
                                Else
                                    Choix.liste_choix.Add("seuil;" & ligne.seuil_min & ";" & ligne.seuil_max & ";" & ligne.nom)
                                End If
                            End If
                        Next

                        Choix.texte_choix = String.Format("Choisir l'historique de l'armure n°{0}/{1}" & vbCrLf & "Si des seuils existent, ils sont indiqués entre paranthèses. Le programme a choisi le nombre " & aleat(10, ""), etape, armure_catalogue.nb_historiques)

                        Choix.ShowDialog()
                        retour = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")

                        ' The name sits in a different field for each entry form. For
                        ' "texte;name", retour(1) is the name; for "seuil;min;max;name", retour(1)
                        ' is the numeric minimum, so the name is taken from retour(3).
                        If IsNumeric(retour(1)) Then retour(1) = retour(3)
                        liste_noms_historiques.Add(retour(1))

                        ' historique and effet grow as "/"-separated lists; a separator is added
                        ' only when the field already holds text.
                        If Not armure.historique.Equals("") Then armure.historique &= "/"
                        armure.historique &= retour(1)

                        If Not armure.effet.Equals("") Then armure.effet &= "/"

                        ' The history's raw effect text goes through Analyse_effet with the
                        ' character before it is appended.
                        Dim effet As String = Récupère_élément_par_param(liste_historiques, retour(1), "nom").effet
                        armure.effet &= Analyse_effet(effet, perso)

                    Next

                End If

            End If

            If params.jeu.Equals("BC") Then
                ' Black Crusade power armour gets three auxiliary systems, picked by the player.
                If armure_catalogue.type.Equals("armure énergétique") Then
                    Ajoute_element_armure("au choix", "systèmes auxiliaires", armure, 3)
                End If
            End If

        Else
            MsgBox(String.Format("Impossible de récupérer l'armure {0} dans la fonction d'ajout d'armure", nom_armure))
        End If

        Return id_armure

    End Function

    ''' <summary>
    ''' Appends one given id, or nombre_elems ids picked by the player, to the armour's
    ''' "/"-separated id property chosen by type_ajout.
    ''' </summary>
    Public Sub Ajoute_element_armure(ByVal id_element As String, ByVal type_ajout As String, ByRef armure As Object, Optional nombre_elems As Integer = 1)
        Dim source = Nothing
        Dim test_suppr = Nothing
        Dim liste_id As New List(Of String)

        ' type_ajout must be one of these two values, because it sets both the catalogue to pick
        ' from and the property name that reflection reads and writes below.
        Select Case type_ajout
            Case "personnalisation"
                source = W40KCG.liste_personnalisations_armures_blackcrusade
                test_suppr = "id_personnalisations"
            Case "systèmes auxiliaires"
                source = W40KCG.liste_systèmes_auxiliaires_armure_blackcrusade
                test_suppr = "id_systèmes_aux"
        End Select

        Dim type_objet As Type = armure.GetType
        Dim prop As Reflection.PropertyInfo = type_objet.GetProperty(test_suppr)
        ' var holds the property's current "/"-separated string; it is extended below and then
        ' written back.
        Dim var = prop.GetValue(armure, Nothing)

        'on ajoute un élément par le nombre d'éléments
        If Not id_element.Equals("au choix") Then

            liste_id.Add(id_element)

        Else

            Choix.liste_choix.Clear()

            For a = 1 To nombre_elems

                Choix.liste_choix.Clear()

                ' An entry is offered only if its id is not already in the stored string and not
                ' already picked in this call. An entry whose condition is "légions" also needs
                ' the armour's name to contain "légions".
                For Each ligne In source
                    If Not var.contains(ligne.id) Then
                        If Not liste_id.Contains(ligne.id) Then
                            If Not ((ligne.condition.Equals("légions") And Not armure.nom.contains("légions"))) Then
                                Choix.liste_choix.Add("texte;" & ligne.nom & ";" & ligne.id)
                                ' effet_choisi is preset to "annuler", so a dialog closed without
                                ' a pick yields a single field; UBound 0 then fails the >= 2 test
                                ' and nothing is added.
                                Choix.effet_choisi = "annuler"
                            End If
                        End If
                    End If
                Next

                If Choix.liste_choix.count > 0 Then

                    Choix.texte_choix = "choisir le " & type_ajout & " " & a & "/" & nombre_elems & " à ajouter pour l'armure '" & armure.nom & "'"
                    Choix.ShowDialog()
                    Dim retour = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
                    ' Entries read "texte;name;id", so retour(2) is the lowercased id.
                    If UBound(retour) >= 2 Then liste_id.Add(retour(2))

                Else

                    MsgBox("Il n'y a pas de " + type_ajout + " à ajouter")

                End If

            Next

        End If

        For a = 0 To liste_id.Count - 1

            If Not var.Equals("") Then
                var &= "/"
            End If

            var &= liste_id(a)

            ' The property is written back after each id, so the nested call below sees the armour
            ' with this id already stored.
            prop.SetValue(armure, var, Nothing)

            ' This customisation brings two further auxiliary systems, chosen through a nested
            ' call on the same armour.
            If liste_id(a).Equals("01-personnalisation_armure05") Then
                Ajoute_element_armure("au choix", "systèmes auxiliaires", armure, 2)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Removes an auxiliary system id from id_systèmes_aux, either the given id or one the player
    ''' picks; only "systèmes auxiliaires" is handled.
    ''' </summary>
    Public Sub Ote_element_armure(ByVal id_element As String, ByVal type_suppr As String, ByRef armure As Object)
        Dim test_suppr = Nothing

        Select Case type_suppr
            Case "systèmes auxiliaires"
                test_suppr = armure.id_systèmes_aux
        End Select

        Dim tempo = Split(test_suppr, "/")

        If id_element.Equals("au choix") Then

            Choix.liste_choix.Clear()

            ' Only ids found in the auxiliary systems catalogue are offered. If none are found,
            ' the routine stops with a message and leaves the property unchanged.
            For a = 0 To tempo.Count - 1
                Dim système_auxiliaire = Récupère_élément_par_param(W40KCG.liste_systèmes_auxiliaires_armure_blackcrusade, tempo(a), "id")
                If système_auxiliaire IsNot Nothing Then
                    Choix.liste_choix.Add("texte;" & système_auxiliaire.nom & ";" & système_auxiliaire.id)
                End If
            Next

            If Choix.liste_choix.count > 0 Then
                Choix.texte_choix = "choisir le système auxiliaire à supprimer pour l'armure '" & armure.nom & "'"
                Choix.ShowDialog()
                Dim retour = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
                id_element = retour(2)
            Else
                MsgBox("Il n'y a aucun système auxiliaire à supprimer")
                Exit Sub
            End If

        End If

        ' Rebuilds the list without every occurrence of id_element; for example, "a/b/a" minus "a"
        ' gives "b".
        Dim a_garder As String = ""
        For a = 0 To tempo.Count - 1
            If Not tempo(a).Equals(id_element) Then
                If Not a_garder.Equals("") Then a_garder += "/"
                a_garder += tempo(a)
            End If
        Next

        armure.id_systèmes_aux = a_garder

    End Sub

End Module
