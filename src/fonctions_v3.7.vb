' Helpers that edit a character object through late binding: raising or lowering upgrade costs for
' a promotion, adjusting damage strings, renaming weapons, setting armour properties by name,
' generating free ids and removing a promotion's upgrades. Lookups go through
' Récupère_élément_par_param with an "index" or "id" key, and failures show a MsgBox instead of
' throwing. Text comparison mode makes the Select Case on params.jeu ignore case.
Option Compare Text
Imports System.Reflection
Imports System.Windows.Forms
Partial Module fonctions_v3

    ''' <summary>
    ''' Only the "DH" game changes anything: each upgrade of the given promotion that is not a
    ''' characteristic upgrade gains 50 cost and is marked élite, or loses 50 and is unmarked. The
    ''' other listed games show one message per matching upgrade.
    ''' </summary>
    Public Sub Modif_cout_améliorations(perso As Object, promotion_à_modifier As Integer, plus_cher As Boolean)
        For Each liste_amél_perso As Améliorations_personnage In perso.améliorations
            If liste_amél_perso.promotion.Equals(promotion_à_modifier) And Not liste_amél_perso.type.Equals("amélioration de caractéristique") Then

                Select Case params.jeu
                    Case "DH"
                        Select Case plus_cher
                            Case True
                                liste_amél_perso.cout += 50
                                liste_amél_perso.élite = True
                            Case False
                                liste_amél_perso.cout -= 50
                                liste_amél_perso.élite = False
                        End Select
                    Case "RT"
                        MsgBox("Jeu " & params.jeu_long & " non paramétré dans la modification du cout des améliorations !")
                    Case "DW"
                        MsgBox("Jeu " & params.jeu_long & " non paramétré dans la modification du cout des améliorations !")
                    Case "BC"
                        MsgBox("Jeu " & params.jeu_long & " non paramétré dans la modification du cout des améliorations !")
                    Case "OW"
                        MsgBox("Jeu " & params.jeu_long & " non paramétré dans la modification du cout des améliorations !")
                End Select


            End If
        Next
    End Sub

    ''' <summary>
    ''' Splits the damage at the first "+" (checked before "-") into dice and fixed parts, adds
    ''' modif, then rebuilds the string. Example: "1d10+2" with modif -5 gives val_supp -3 and
    ''' returns "1d10-3"; "1d10" with 0 returns "1d10".
    ''' </summary>
    Public Function Modif_dégats_armes_v3(dégats As String, modif As Integer)
        Dim val_de_dés = ""
        Dim val_supp = 0

        '' récupère la partie fixe des dégats de l'arme (avant le +)
        If dégats.Contains("+") Then
            Dim string_dégats = Split(dégats, "+")
            val_de_dés = string_dégats(0)
            val_supp += CInt(string_dégats(1))
        ElseIf dégats.Contains("-") Then
            Dim string_dégats = Split(dégats, "-")
            val_de_dés = string_dégats(0)
            val_supp -= CInt(string_dégats(1))
        Else
            val_de_dés = dégats
        End If
        '' Additionne la partie fixe des dégats avec le bonus aux dégats
        val_supp += modif

        '' reconstitue la chaine de caractères pour les dégats
        If val_supp > 0 Then
            dégats = val_de_dés & "+" & val_supp
        ElseIf val_supp < 0 Then
            ' A negative number carries its own minus sign, so it is appended directly.
            dégats = val_de_dés & val_supp
        Else
            dégats = val_de_dés
        End If

        Return dégats

    End Function

    ''' <summary>
    ''' The new name is stored in lowercase; if no weapon matches the index, only a message is
    ''' shown.
    ''' </summary>
    Public Sub Modif_nom_arme(perso, index_arme, nouveau_nom)
        Dim arme_a_modifier = Récupère_élément_par_param(perso.armes, index_arme, "index")
        If Not arme_a_modifier Is Nothing Then
            arme_a_modifier.nom = StrConv(nouveau_nom, VbStrConv.Lowercase)
        Else
            MsgBox(String.Format("Impossible de trouver l'arme d'index {0} dans la fonction de modification de nom d'arme", index_arme))
        End If

    End Sub

    ''' <summary>
    ''' Sets a property chosen by name through reflection, so propriété must name an existing public
    ''' property whose type accepts nouvelle_valeur.
    ''' </summary>
    Public Sub Modif_propriété_armure(perso, index_armure, propriété, nouvelle_valeur)
        Dim armure_a_modifier = Récupère_élément_par_param(perso.armures, index_armure, "index")
        If Not armure_a_modifier Is Nothing Then
            Dim thisType As Type = armure_a_modifier.GetType()
            Dim thisPropertyInfo As PropertyInfo = thisType.GetProperty(propriété)
            thisPropertyInfo.SetValue(armure_a_modifier, nouvelle_valeur, Nothing)
        Else
            MsgBox(String.Format("Impossible de trouver l'armure d'index {0} dans la fonction de modification de nom d'armure", index_armure))
        End If

    End Sub


    ''' <summary>
    ''' Tries suffixe01, suffixe02, and so on until neither liste nor liste2 (when given) holds that
    ''' id. Numbers below 10 get a leading zero, and from 10 upward the bare number is used, e.g.
    ''' suffixe10.
    ''' </summary>
    Public Function Nouvel_id(suffixe As String, liste As Object, Optional ByRef liste2 As Object = Nothing) As String
        Dim resultat As String
        Dim compte = 0
        resultat = suffixe
        Dim élément_trouvé = Nothing

        ' compte < 1 forces at least one pass, because élément_trouvé starts as Nothing.
        While élément_trouvé IsNot Nothing Or compte < 1
            compte += 1
            If compte < 10 Then
                resultat = suffixe & "0" & compte
            Else
                resultat = suffixe & compte
            End If
            élément_trouvé = Récupère_élément_par_param(liste, resultat, "id")
            If élément_trouvé Is Nothing And liste2 IsNot Nothing Then élément_trouvé = Récupère_élément_par_param(liste2, resultat, "id")
        End While

        Nouvel_id = resultat
        Exit Function

    End Function

    ''' <summary>
    ''' Builds a new list that keeps every upgrade from other promotions. Upgrades of the given
    ''' promotion survive only when both catégorie and souscatégorie are given and the upgrade does
    ''' not match both. Without them, the whole promotion is removed.
    ''' </summary>
    Public Sub Ote_améliorations_promotion(perso As Object, rang_promotion_à_supprimer As Integer, Optional catégorie As String = Nothing, Optional souscatégorie As String = Nothing)
        Dim liste_des_améliorations As Object = perso.améliorations
        Dim liste_de_nouvelles_améliorations As New List(Of Améliorations_personnage)
        Try
            For Each une_amélioration In liste_des_améliorations
                If Not une_amélioration.promotion.Equals(rang_promotion_à_supprimer) Then
                    liste_de_nouvelles_améliorations.Add(une_amélioration)
                Else
                    '' Si un type de catégorie a été fourni :
                    If catégorie IsNot Nothing And souscatégorie IsNot Nothing Then
                        If Not (catégorie.Equals(une_amélioration.catégorie) And souscatégorie.Equals(une_amélioration.souscatégorie)) Then
                            liste_de_nouvelles_améliorations.Add(une_amélioration)
                        End If
                    End If
                End If
            Next
            ' Assigned after the loop, so an exception leaves the original list untouched.
            perso.améliorations = liste_de_nouvelles_améliorations
        Catch ex As Exception
            MsgBox("Erreur dans la suppression d'amélioration de personnage")
        End Try
    End Sub


End Module
