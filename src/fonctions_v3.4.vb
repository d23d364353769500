Option Compare Text

Partial Module fonctions_v3

    ''' <summary>
    ''' Ajoute une cybernétique à un personnage
    ''' </summary>
    ''' <param name="perso">personnage concerné</param>
    ''' <param name="nom_cyber">cybernétique à ajouter</param>
    ''' <param name="qualité">choix de la qualité</param>
    Public Sub Ajout_cyber(perso As Object, nom_cyber As String, qualité As String)
        Dim cyber_complet, cyber
        Dim cyber_liste
        Dim effet

        'on identifie le type de jeu pour savoir quelle liste de cybernétique utiliser
        Select Case params.jeu
            Case "BC"
                cyber_liste = W40KCG.liste_cybernétiques_v3
                cyber_complet = New cyber_personnage_blackcrusade
            Case "DH"
                cyber_liste = W40KCG.liste_cybernétiques_v3
                cyber_complet = New cyber_personnage_darkheresy
            Case "DW"
                cyber_liste = W40KCG.liste_cybernétiques_v3
                cyber_complet = New cyber_personnage_deathwatch
            Case "RT"
                cyber_liste = W40KCG.liste_cybernétiques_v3
                cyber_complet = New cyber_personnage_roguetrader
            Case Else
                MsgBox("Jeu manquant dans les possibilités d'ajout de cybernétique : " & params.jeu_long)
        End Select

        'gestion de la qualité
        If qualité.Equals("") Then qualité = "moyenne"
        'Gestion de la qualité automatique du DW
        If params.jeu.Equals("DW") Then
            ' Deathwatch quality follows renown and replaces any quality passed in: renown 45
            ' gives exceptionnelle, 60 or more gives de maître, and below 20 the chosen or default
            ' quality stays.
            If perso.renom >= 60 Then
                qualité = "de maître"
            ElseIf perso.renom >= 20 Then
                qualité = "exceptionnelle"
            End If
        End If

        ' The name is lowercased before the lookup on the nom field.
        cyber = Récupère_élément_par_param(cyber_liste, StrConv(nom_cyber, VbStrConv.Lowercase), "nom")
        'on vérifie que l'on a trouvé un résultat
        If Not cyber Is Nothing Then
            cyber_complet.id = cyber.id.ToString 'evite une dépendance du cyber_complet à cyber
            cyber_complet.nom = cyber.nom.ToString
            cyber_complet.qualité = qualité
            'on applique les effets correspondant à la qualité
            Select Case qualité
                Case "médiocre" : cyber_complet.effet = cyber.effet_qualité_médiocre
                Case "moyenne" : cyber_complet.effet = cyber.effet_qualité_moyenne
                Case "bonne" : cyber_complet.effet = cyber.effet_qualité_bonne
                Case "exceptionnelle" : cyber_complet.effet = cyber.effet_qualité_exceptionnelle
                Case "de maître" : cyber_complet.effet = cyber.effet_qualité_de_maître
                Case Else
                    MsgBox("qualité " & qualité & " inconnue dans la fonction d'ajout d'élément cybernétique")
            End Select
            ' Requisition is only recorded for Deathwatch.
            If params.jeu.Equals("DW") Then cyber_complet.réquisition = CInt(cyber.réquisition.ToString)
            ' The stored effect is the analysed one for this character, so the record matches what
            ' Ajout_effet applies.
            effet = Analyse_effet(cyber_complet.effet, perso)
            cyber_complet.effet = effet
            cyber_complet.type = cyber.type
            '-----------Ajout des effets s'il y en a
            Ajout_effet(effet, perso)
            perso.cybernétiques.add(cyber_complet)
        Else
            ' When the name is not found, nothing is added and no effect is applied.
            MsgBox(String.Format("Impossible de récupérer l'élément cybernétique {0} dans la fonction d'ajout de cybernétique", nom_cyber))
        End If
    End Sub
End Module
