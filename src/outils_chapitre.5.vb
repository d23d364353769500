' Button handlers for the chapter editor. They edit nouveau_chapitre and the form's side lists
' through the shared Choix dialog. Each handler clears Choix.liste_choix and fills it with entries
' shaped "texte;label;id" or "seuil;min;max;label". It then sets the prompt, shows the dialog
' modally and splits the returned Choix.effet_choisi on ";". Effects, pasts and chapter
' accessories are slash-separated id strings on nouveau_chapitre, powers live in liste_pouvoirs,
' and background answers go into liste_infos under fixed keys. Each handler finishes its change
' with réaffiche_détails_chapitre(nouveau_chapitre), so the display follows the new state.
Option Compare Text

Partial Public Class outils_chapitre
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Offers the listed effects, then rebuilds nouveau_chapitre.effet without the chosen id. For
    ''' example, effet "e1/e2/e3" and a chosen "texte;Force;e2" give "e1/e3".
    ''' </summary>
    Private Sub bouton_suppr_effet_Click(sender As Object, e As EventArgs) Handles bouton_suppr_effet.Click

        Choix.liste_choix.Clear()

        For Each param In ListBox_effets.Items
            Choix.liste_choix.Add("texte" & ";" & param.texte & ";" & param.id)
        Next

        ' Preset to the "annuler" sentinel so that, unless the dialog stores another entry, the If
        ' below leaves the chapter untouched.
        Choix.effet_choisi = "annuler"
        Choix.texte_choix = "Choisir l'effet à supprimer"
        Choix.ShowDialog()

        If Not (Choix.effet_choisi.Equals("annuler")) Then
            Dim paramètres = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            ' Removing the lowercased "texte;label;" prefix leaves only the id. For example,
            ' "texte;force;e2" minus "texte;force;" gives "e2".
            Dim effet_à_supprimer = Replace(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), "texte;" & paramètres(1) & ";", "")


            ' Both sides are lowercased because String.Equals is case-sensitive whatever Option
            ' Compare says. As a result, the rebuilt effet string is stored entirely in lower
            ' case.
            Dim tableau_effets_existants = Split(StrConv(nouveau_chapitre.effet, VbStrConv.Lowercase), "/")
            Dim nouveau_tableau As String = ""


            For i As Integer = 0 To tableau_effets_existants.Count - 1

                ' Every entry equal to the id is dropped, so duplicates all go. A slash is added
                ' only between kept entries, so removing the sole entry leaves "".
                If Not (tableau_effets_existants(i).Equals(effet_à_supprimer)) Then
                    If Not (nouveau_tableau.Equals("")) Then
                        nouveau_tableau = nouveau_tableau & "/"
                    End If
                    nouveau_tableau = nouveau_tableau & tableau_effets_existants(i)
                End If

            Next

            nouveau_chapitre.effet = nouveau_tableau
            réaffiche_détails_chapitre(nouveau_chapitre)
        End If

    End Sub

    ''' <summary>
    ''' Appends a past from the catalogue, offering only pasts whose id is not already in
    ''' nouveau_chapitre.passés.
    ''' </summary>
    Private Sub bouton_ajout_passé_Click(sender As Object, e As EventArgs) Handles bouton_ajout_passé.Click

        Choix.liste_choix.Clear()

        For Each param In W40KCG.liste_passés_deathwatch
            ' The slashes around both sides make the test match whole ids only. With passés
            ' "3/12", the test string is "/3/12/": id 1 looks for "/1/" and is offered, while id
            ' 12 finds "/12/" and is skipped.
            If Not (("/" & nouveau_chapitre.passés & "/").Contains("/" & param.id & "/")) Then
                Choix.liste_choix.Add("texte" & ";" & param.nom & ";" & param.id)
            End If
        Next

        Choix.effet_choisi = "annuler"
        Choix.texte_choix = "choisir le passé de chapitre à ajouter"
        Choix.ShowDialog()

        If Not (Choix.effet_choisi.Equals("annuler")) Then
            Dim paramètres = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")

            ' The separator goes in only when something is already there, so the first past does
            ' not start with "/".
            If Not (nouveau_chapitre.passés.Equals("")) Then
                nouveau_chapitre.passés += "/"
            End If
            ' Field 2 of a "texte" entry is the id, here lowercased along with the rest.
            nouveau_chapitre.passés += paramètres(2)

            réaffiche_détails_chapitre(nouveau_chapitre)
        End If
    End Sub

    ''' <summary>
    ''' Works like the effect removal: it strips the "texte;label;" prefix to get the id and
    ''' rebuilds passés in lower case without it.
    ''' </summary>
    Private Sub bouton_suppr_passé_Click(sender As Object, e As EventArgs) Handles bouton_suppr_passé.Click

        Choix.liste_choix.Clear()

        For Each param In ListBox_passés.Items
            Choix.liste_choix.Add("texte" & ";" & param.texte & ";" & param.id)
        Next

        Choix.effet_choisi = "annuler"
        Choix.texte_choix = "Choisir le passé à supprimer"
        Choix.ShowDialog()

        If Not (Choix.effet_choisi.Equals("annuler")) Then
            Dim paramètres = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            Dim passé_à_supprimer = Replace(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), "texte;" & paramètres(1) & ";", "")


            Dim tableau_passé_existants = Split(StrConv(nouveau_chapitre.passés, VbStrConv.Lowercase), "/")
            Dim nouveau_tableau As String = ""


            For i As Integer = 0 To tableau_passé_existants.Count - 1

                If Not (tableau_passé_existants(i).Equals(passé_à_supprimer)) Then
                    If Not (nouveau_tableau.Equals("")) Then
                        nouveau_tableau = nouveau_tableau & "/"
                    End If
                    nouveau_tableau = nouveau_tableau & tableau_passé_existants(i)
                End If

            Next

            nouveau_chapitre.passés = nouveau_tableau
            réaffiche_détails_chapitre(nouveau_chapitre)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same whole-id slash test as the past addition, against the chapter accessories
    ''' catalogue.
    ''' </summary>
    Private Sub bouton_ajout_accessoire_Click(sender As Object, e As EventArgs) Handles bouton_ajout_accessoire.Click
        Choix.liste_choix.Clear()

        For Each param In W40KCG.liste_accessoires_de_chapitre_deathwatch
            If Not (("/" & nouveau_chapitre.accessoires_chapitre & "/").Contains("/" & param.id & "/")) Then
                Choix.liste_choix.Add("texte" & ";" & param.nom & ";" & param.id)
            End If
        Next

        Choix.effet_choisi = "annuler"
        Choix.texte_choix = "choisir l'accessoire de chapitre à ajouter"
        Choix.ShowDialog()

        If Not (Choix.effet_choisi.Equals("annuler")) Then
            Dim paramètres = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")

            If Not (nouveau_chapitre.accessoires_chapitre.Equals("")) Then
                nouveau_chapitre.accessoires_chapitre += "/"
            End If
            nouveau_chapitre.accessoires_chapitre += paramètres(2)

            réaffiche_détails_chapitre(nouveau_chapitre)
        End If
    End Sub

    ''' <summary>
    ''' Works like the effect removal, applied to accessoires_chapitre.
    ''' </summary>
    Private Sub bouton_suppr_accessoire_Click(sender As Object, e As EventArgs) Handles bouton_suppr_accessoire.Click

        Choix.liste_choix.Clear()

        For Each param In ListBox_accessoires_chapitre.Items
            Choix.liste_choix.Add("texte" & ";" & param.texte & ";" & param.id)
        Next

        Choix.effet_choisi = "annuler"
        Choix.texte_choix = "Choisir l'accessoire à supprimer"
        Choix.ShowDialog()

        If Not (Choix.effet_choisi.Equals("annuler")) Then
            Dim paramètres = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            Dim accessoire_à_supprimer = Replace(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), "texte;" & paramètres(1) & ";", "")


            Dim tableau_accessoires_existants = Split(StrConv(nouveau_chapitre.accessoires_chapitre, VbStrConv.Lowercase), "/")
            Dim nouveau_tableau As String = ""


            For i As Integer = 0 To tableau_accessoires_existants.Count - 1

                If Not (tableau_accessoires_existants(i).Equals(accessoire_à_supprimer)) Then
                    If Not (nouveau_tableau.Equals("")) Then
                        nouveau_tableau = nouveau_tableau & "/"
                    End If
                    nouveau_tableau = nouveau_tableau & tableau_accessoires_existants(i)
                End If

            Next

            nouveau_chapitre.accessoires_chapitre = nouveau_tableau
            réaffiche_détails_chapitre(nouveau_chapitre)
        End If
    End Sub

    Private Sub bouton_vider_liste_ameliorations_Click(sender As Object, e As EventArgs) Handles bouton_vider_liste_ameliorations.Click
        ' No dialog is involved; the improvements list is emptied outright and the details are
        ' redrawn.
        liste_améliorations.Clear()
        réaffiche_détails_chapitre(nouveau_chapitre)

    End Sub


    Private Sub bouton_ajout_pouvoir_Click(sender As Object, e As EventArgs) Handles bouton_ajout_pouvoir.Click

        Choix.liste_choix.Clear()

        For Each pouvoir In W40KCG.liste_pouvoirs_deathwatch
            ' The label carries the discipline and XP cost only for display. The handler reads
            ' back only field 2, the id.
            Choix.liste_choix.Add("texte" & ";" & pouvoir.nom & " (discipline " & pouvoir.discipline & ", cout " & pouvoir.cout & " xps)" & ";" & pouvoir.id)
        Next

        Choix.texte_choix = "choisir un pouvoir"
        Choix.ShowDialog()

        Dim paramètres = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")

        Dim pouv As pouvoirs_deathwatch
        ' Finds the catalogue power whose id matches the chosen one.
        pouv = Récupère_élément_par_param(W40KCG.liste_pouvoirs_deathwatch, paramètres(2), "id")

        Dim nouv_pouv As New pouvoirs_deathwatch
        nouv_pouv = pouv.Clone
        ' The copy from Clone gets an id from Nouvel_id built on the "50-pouv" prefix and the
        ' catalogue list before it joins liste_pouvoirs.
        nouv_pouv.id = Nouvel_id("50-pouv", W40KCG.liste_pouvoirs_deathwatch, Nothing)
        liste_pouvoirs.Add(nouv_pouv)

        réaffiche_détails_chapitre(nouveau_chapitre)

    End Sub

    Private Sub bouton_suppr_pouvoir_Click(sender As Object, e As EventArgs) Handles bouton_suppr_pouvoir.Click
        Choix.liste_choix.Clear()

        For Each pouvoir In liste_pouvoirs
            Choix.liste_choix.Add("texte" & ";" & pouvoir.nom & ";" & pouvoir.id)
        Next

        Choix.effet_choisi = "annuler"
        Choix.texte_choix = "Choisir le pouvoir à supprimer"
        Choix.ShowDialog()

        If Not (Choix.effet_choisi.Equals("annuler")) Then
            Dim param = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")

            ' The lookup is by id within the form's own liste_pouvoirs, and the object found is
            ' the one removed.
            Dim obj = Récupère_élément_par_param(liste_pouvoirs, param(2), "id")

            liste_pouvoirs.Remove(obj)

            réaffiche_détails_chapitre(nouveau_chapitre)
        End If
    End Sub


    Private Sub bouton_raison_fondation_Click(sender As Object, e As EventArgs) Handles bouton_raison_fondation.Click

        Choix.liste_choix.Clear()

        ' A "seuil" entry is "seuil;min;max;label". These four ranges cover 1 to 10 with no gap or
        ' overlap.
        Choix.liste_choix.Add("seuil" & ";" & "1" & ";" & "4" & ";" & "stratégie prédictive")
        Choix.liste_choix.Add("seuil" & ";" & "5" & ";" & "6" & ";" & "riposte")
        Choix.liste_choix.Add("seuil" & ";" & "7" & ";" & "8" & ";" & "force armée")
        Choix.liste_choix.Add("seuil" & ";" & "9" & ";" & "10" & ";" & "croisade")

        ' The aleat(10) roll is only printed in the prompt and the user still picks. A shown 6
        ' falls in 5–6, so "riposte" matches the roll.
        Choix.texte_choix = "choisir la raison qui a conduit à la création du chapitre (les seuils pour une détermination aléatoire sont entre paranthèses)." & vbNewLine & "le programme a déterminé aléatoirement le nombre " & aleat(10, "")
        Choix.ShowDialog()

        ' For "seuil" entries, field 3 is the label, which is what gets stored.
        Dim paramètres = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")

        Dim aide = "raison de la fondation"

        ' Inserts the key or overwrites it, so clicking again replaces the earlier answer instead
        ' of adding a second one.
        If Not (liste_infos.ContainsKey(aide)) Then
            liste_infos.Add(aide, paramètres(3))
        Else
            liste_infos(aide) = paramètres(3)
        End If

        réaffiche_détails_chapitre(nouveau_chapitre)

    End Sub

    Private Sub bouton_fondation_Click(sender As Object, e As EventArgs) Handles bouton_fondation.Click

        Choix.liste_choix.Clear()

        ' The twelve ranges cover 1 to 100 for the aleat(100) roll shown below. A shown 37 falls
        ' in 31–40, the 36th millennium.
        Choix.liste_choix.Add("seuil" & ";" & "1" & ";" & "1" & ";" & "31ème millénaire")
        Choix.liste_choix.Add("seuil" & ";" & "2" & ";" & "5" & ";" & "32ème millénaire")
        Choix.liste_choix.Add("seuil" & ";" & "6" & ";" & "10" & ";" & "33ème millénaire")
        Choix.liste_choix.Add("seuil" & ";" & "11" & ";" & "20" & ";" & "34ème millénaire")
        Choix.liste_choix.Add("seuil" & ";" & "21" & ";" & "30" & ";" & "35ème millénaire")
        Choix.liste_choix.Add("seuil" & ";" & "31" & ";" & "40" & ";" & "36ème millénaire")
        Choix.liste_choix.Add("seuil" & ";" & "41" & ";" & "50" & ";" & "37ème millénaire")
        Choix.liste_choix.Add("seuil" & ";" & "51" & ";" & "60" & ";" & "38ème millénaire")
        Choix.liste_choix.Add("seuil" & ";" & "61" & ";" & "70" & ";" & "39ème millénaire")
        Choix.liste_choix.Add("seuil" & ";" & "71" & ";" & "80" & ";" & "40ème millénaire")
        Choix.liste_choix.Add("seuil" & ";" & "81" & ";" & "95" & ";" & "41ème millénaire")
        Choix.liste_choix.Add("seuil" & ";" & "96" & ";" & "100" & ";" & "inconnu")

        Choix.texte_choix = "choisir la période de fondation du chapitre (les seuils pour une détermination aléatoire sont entre paranthèses)." & vbNewLine & "le programme a déterminé aléatoirement le nombre " & aleat(100, "")
        Choix.ShowDialog()

        Dim paramètres = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")

        ' The answer goes under this fixed key in liste_infos, added or overwritten as for the
        ' founding reason.
        Dim aide = "période de la fondation"

        If Not (liste_infos.ContainsKey(aide)) Then
            liste_infos.Add(aide, paramètres(3))
        Else
            liste_infos(aide) = paramètres(3)
        End If

        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub

    Private Sub bouton_progéniteur_Click(sender As Object, e As EventArgs) Handles bouton_progéniteur.Click
        Choix.liste_choix.Clear()
        ' "-" is the value of a chapter without progenitor (first founding).
        Choix.liste_choix.Add("texte;aucun (première fondation);-")
        For Each chapitre As chapitres_deathwatch In W40KCG.liste_chapitres_deathwatch
            ' The chapter name is both the label and the value field, so field 2 read after the
            ' dialog is the lowercased name.
            Choix.liste_choix.Add("texte;" & chapitre.nom & ";" & chapitre.nom)
        Next
        Choix.texte_choix = "choisir le chapitre progéniteur, dont le chapitre a reçu la semence génétique"
        Choix.ShowDialog()
        ' The progenitor is kept by name, as the conditions on "id progeniteur" compare it.
        nouveau_chapitre.progeniteur = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")(2)
        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub

    Private Sub bouton_fondateur_Click(sender As Object, e As EventArgs) Handles bouton_fondateur.Click
        Choix.liste_choix.Clear()
        ' Four ranges over 1 to 10 for the père fondateur, matched against the aleat(10) roll
        ' shown in the prompt.
        Choix.liste_choix.Add("seuil;1;3;un capitaine du chapitre progéniteur")
        Choix.liste_choix.Add("seuil;4;6;un héros de la légion d'origine")
        Choix.liste_choix.Add("seuil;7;8;un champion désigné par les hauts seigneurs de terra")
        Choix.liste_choix.Add("seuil;9;10;inconnu, son nom s'est perdu dans les archives")
        Choix.texte_choix = "choisir le père fondateur du chapitre (les seuils pour une détermination aléatoire sont entre paranthèses)." & vbNewLine & "le programme a déterminé aléatoirement le nombre " & aleat(10, "")
        Choix.ShowDialog()
        Dim paramètres = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
        ' Assignment through the indexer stores the label under "père fondateur", replacing any
        ' earlier answer.
        liste_infos("père fondateur") = paramètres(3)
        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub

    ''' <summary>
    ''' Two steps, each kept in the information list: the home world's environment, then the
    ''' chapter's relations with it.
    ''' </summary>
    Private Sub bouton_monde_natal_environnement_et_relations_Click(sender As Object, e As EventArgs) Handles bouton_monde_natal_environnement_et_relations.Click
        Choix.liste_choix.Clear()
        Choix.liste_choix.Add("seuil;1;2;monde sauvage")
        Choix.liste_choix.Add("seuil;3;4;monde féodal")
        Choix.liste_choix.Add("seuil;5;6;monde-ruche")
        Choix.liste_choix.Add("seuil;7;8;monde mort ou glacé")
        Choix.liste_choix.Add("seuil;9;10;flotte, le chapitre n'a pas de monde natal")
        Choix.texte_choix = "choisir l'environnement du monde natal du chapitre (les seuils pour une détermination aléatoire sont entre paranthèses)." & vbNewLine & "le programme a déterminé aléatoirement le nombre " & aleat(10, "")
        Choix.ShowDialog()
        ' First step: field 3, the environment label, goes under "monde natal" before the list is
        ' rebuilt for the second question.
        liste_infos("monde natal") = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")(3)

        Choix.liste_choix.Clear()
        Choix.liste_choix.Add("seuil;1;4;le chapitre y recrute sans se mêler de son gouvernement")
        Choix.liste_choix.Add("seuil;5;7;le chapitre gouverne le monde")
        Choix.liste_choix.Add("seuil;8;9;la population vénère le chapitre comme des dieux")
        ' The range 10–10 makes this last answer match a shown roll of exactly 10.
        Choix.liste_choix.Add("seuil;10;10;la population ignore tout du chapitre")
        Choix.texte_choix = "choisir les relations du chapitre avec son monde natal (les seuils pour une détermination aléatoire sont entre paranthèses)." & vbNewLine & "le programme a déterminé aléatoirement le nombre " & aleat(10, "")
        Choix.ShowDialog()
        ' Second step: the relations label goes under its own key, and only then is the chapter
        ' redrawn, once for both answers.
        liste_infos("relations avec le monde natal") = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")(3)
        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub

End Class
