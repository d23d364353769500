' Edits an armour through buttons that add or remove its effects, improvements and auxiliary
' systems, each going through the shared Choix dialog. Every handler clears Choix.liste_choix,
' fills it with "texte;..." entries, sets a prompt and often the default answer "annuler", calls
' ShowDialog and then splits Choix.effet_choisi on ";". Effects exist only as text lines in
' ListBox_effet_armure. Improvements and auxiliary systems are kept as slash-separated id strings
' on nouvelle_armure, with their names shown in a list box, so each add or remove updates both.
' Option Compare Text makes Select Case on strings case-insensitive, but the .Equals and .Contains
' calls stay case-sensitive, so answers are lowercased first.
Option Compare Text

Partial Public Class outils_equipement_v3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds an effect line in up to three dialog steps: pick a category, pick an item from the
    ''' list for that category and the current game, then enter a value when the category needs one.
    ''' Results look like "arme : name", "trait : name" or "trait : name : 3", "compétence : name :
    ''' +5", or "note : text".
    ''' </summary>
    Private Sub Bouton_ajout_effet_armure_Click(sender As Object, e As EventArgs) Handles bouton_ajout_effet_armure.Click

        Choix.liste_choix.Clear()
        Dim texte_effet As String = ""
        Dim liste As List(Of String)

        liste = New List(Of String) From {"arme", "caractéristique"}
        ' The "caractéristique non multipliable" category is offered in every game except "BC".
        If Not jeu.Equals("BC") Then
            liste.Add("caractéristique non multipliable")
        End If
        liste.Add("compétence")
        liste.Add("note")
        liste.Add("trait")

        For cmp As Int32 = 0 To liste.Count - 1
            Choix.liste_choix.Add("texte;" & liste(cmp))
        Next
        Choix.texte_choix = "Choisir un effet à ajouter"
        ' Presetting "annuler" gives the check below a value meaning no choice when the dialog
        ' does not replace it.
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()

        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim tableau As String()
            ' Choices come back as "texte;label", so tableau(1) is the label, and lowercasing
            ' keeps the case-sensitive comparisons below predictable.
            tableau = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            Choix.liste_choix.Clear()
            Dim liste_item As Object = Nothing
            ' When a category has no list for the current game, liste_item stays Nothing and the
            ' code below falls back to the free-text note prompt.
            Select Case tableau(1)
                Case "arme"
                    '-----------------------------------------------------------------------------------
                    Select Case jeu
                        Case "DH"
                            liste_item = W40KCG.liste_armes_darkheresy
                        Case "RT"
                            liste_item = W40KCG.liste_armes_roguetrader
                        Case "DW"
                            liste_item = W40KCG.liste_armes_deathwatch
                        Case "BC"
                            liste_item = W40KCG.liste_armes_blackcrusade
                        Case "OW"
                    End Select
                    '-----------------------------------------------------------------------------------
                Case "caractéristique", "caractéristique non multipliable"
                    ' Both characteristic categories read the same dictionary, whose entries are
                    ' listed by value rather than by nom.
                    liste_item = W40KCG.dico_caractéristiques_testables

                Case "compétence"
                    '-----------------------------------------------------------------------------------
                    Select Case jeu
                        Case "DH"
                            liste_item = W40KCG.liste_compétences_darkheresy
                        Case "RT"
                            liste_item = W40KCG.liste_compétences_roguetrader
                        Case "DW"
                            liste_item = W40KCG.liste_compétences_deathwatch
                        Case "BC"
                            liste_item = W40KCG.liste_compétences_blackcrusade
                        Case "OW"
                    End Select
                    '-----------------------------------------------------------------------------------
                Case "note"
                    liste_item = Nothing
                Case "trait"
                    '-----------------------------------------------------------------------------------
                    Select Case jeu
                        Case "DH"
                            liste_item = W40KCG.liste_traits_darkheresy
                        Case "RT"
                            liste_item = W40KCG.liste_traits_roguetrader
                        Case "DW"
                            liste_item = W40KCG.liste_traits_deathwatch
                        Case "BC"
                            liste_item = W40KCG.liste_traits_blackcrusade
                        Case "OW"
                    End Select
                    '-----------------------------------------------------------------------------------
            End Select
            ' Nothing here means either the "note" category or no list found, and both end in the
            ' free-text branch.
            If liste_item IsNot Nothing Then
                For Each item In liste_item
                    ' Characteristic entries come from a dictionary and are shown by their value,
                    ' while weapons, skills and traits are shown by their nom property, all
                    ' accessed late-bound.
                    If tableau(1).StartsWith("caractéristique") Then
                        Choix.liste_choix.Add("texte;" & item.value)
                    Else
                        Choix.liste_choix.Add("texte;" & item.nom)
                    End If
                Next
                Dim nom As String = tableau(1)
                ' The prompt is made plural by appending "s", so "compétence" gives "choisir dans
                ' la liste des compétences".
                Choix.texte_choix = "choisir dans la liste des " & nom & "s"
                Choix.ShowDialog()
                ' nom_fourni(1) holds the chosen item name, lowercased. It becomes part of the
                ' effect text and, for traits, the key for the lookup below.
                Dim nom_fourni As String() = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
                If nom.Equals("arme") Then
                    texte_effet = "arme : " & nom_fourni(1)
                Else
                    If nom.Equals("trait") Then
                        texte_effet = nom & " : " & nom_fourni(1)
                        ' vérification que le trait est multiple et assigner les choix
                        Dim trait_choisi As Object = Récupère_élément_par_param(liste_item, nom_fourni(1), "nom")
                        If trait_choisi IsNot Nothing AndAlso trait_choisi.multiple.Equals(True) Then
                            Choix.effet_choisi = "textbox"
                            ' Resetting effet_choisi to "textbox" before each ShowDialog means any
                            ' non-numeric answer, including the marker itself, keeps the loop
                            ' going. The prompt therefore repeats until the entry passes
                            ' IsNumeric: "abc" is asked again, while "3" ends the loop.
                            Do Until IsNumeric(Choix.effet_choisi)
                                Choix.texte_choix = "Choisir la valeur du choix"
                                Choix.effet_choisi = "textbox"
                                Choix.ShowDialog()
                            Loop
                            texte_effet = texte_effet & " : " & Choix.effet_choisi
                        End If
                    Else
                        ' Characteristics and skills always get a numeric modifier, entered
                        ' through the same repeat-until-numeric loop.
                        Choix.effet_choisi = "textbox"
                        Do Until IsNumeric(Choix.effet_choisi)
                            Choix.texte_choix = "Choisir la valeur du choix"
                            Choix.effet_choisi = "textbox"
                            Choix.ShowDialog()
                        Loop
                        ' An unsigned value gets a leading "+", so "5" becomes "+5" while "-2" and
                        ' "+3" stay as typed. The effect then reads "compétence : name : +5".
                        If Not Choix.effet_choisi.StartsWith("+") Then
                            If Not Choix.effet_choisi.StartsWith("-") Then
                                Choix.effet_choisi = "+" & Choix.effet_choisi
                            End If
                        End If
                        texte_effet = nom & " : " & nom_fourni(1) & " : " & Choix.effet_choisi
                    End If
                End If
            Else
                ' Free text has no numeric check. It is stored as "note : " followed by the text
                ' passed through majuscule.
                Choix.texte_choix = "Indiquez le texte de l'effet"
                Choix.effet_choisi = "textbox"
                Choix.ShowDialog()
                texte_effet = "note : " & majuscule(Choix.effet_choisi, False)
            End If

            ' The full line goes through majuscule again, and the remove handler rebuilds its
            ' match the same way, so both must keep the same call.
            ListBox_effet_armure.Items.Add(majuscule(texte_effet, False))
            ' The remove button is enabled as soon as one effect exists and disabled again once
            ' the list is empty.
            bouton_ote_effet_armure.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Offers every line of ListBox_effet_armure as a choice and removes the one picked. No dialog
    ''' is shown when the list is empty.
    ''' </summary>
    Private Sub Bouton_ote_effet_armure_Click(sender As Object, e As EventArgs) Handles bouton_ote_effet_armure.Click
        Choix.liste_choix.Clear()
        For cmp As Integer = 0 To ListBox_effet_armure.Items.Count - 1
            Choix.liste_choix.Add("texte;" & ListBox_effet_armure.Items(cmp))
        Next
        If Choix.liste_choix.Count > 0 Then
            Choix.effet_choisi = "annuler"
            Choix.texte_choix = "Choisir un effet à supprimer"
            Choix.ShowDialog()
            If Not Choix.effet_choisi.Equals("annuler") Then
                ' Unlike the other handlers, the answer is not lowercased here before majuscule is
                ' reapplied to tableau(1).
                Dim tableau As String() = Split(Choix.effet_choisi, ";")
                ' Items.Remove matches by equality and silently does nothing when no item matches,
                ' so the text is rebuilt with majuscule, as when the effect was added.
                ListBox_effet_armure.Items.Remove(majuscule(tableau(1), False))

                If ListBox_effet_armure.Items.Count.Equals(0) Then
                    bouton_ote_effet_armure.Enabled = False
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds an improvement only after an armour type is chosen. The offer list skips improvements
    ''' already on the armour and those whose utilisable_avec does not cover the selected type.
    ''' </summary>
    Private Sub Bouton_ajout_amel_armure_Click(sender As Object, e As EventArgs) Handles bouton_ajout_amel_armure.Click
        Choix.liste_choix.Clear()
        If ComboBox_type_armure.SelectedItem IsNot Nothing Then
            For Each amélioration In W40KCG.liste_améliorations_armure_blackcrusade
                ' Wrapping both sides in slashes matches whole ids. With id_améliorations "3/12"
                ' the test searches "/3/12/", so id 12 is skipped, while id 1 is still offered
                ' because "/1/" is absent.
                If Not ("/" & nouvelle_armure.id_améliorations & "/").Contains("/" & amélioration.id & "/") Then
                    ' "toutes" marks an improvement usable with any armour type. Otherwise
                    ' utilisable_avec must contain the lowercased type name.
                    If amélioration.utilisable_avec.Equals("toutes") Then
                        Choix.liste_choix.Add("texte;" & amélioration.nom & ";" & amélioration.id)
                    Else
                        If amélioration.utilisable_avec.Contains(StrConv(ComboBox_type_armure.SelectedItem, VbStrConv.Lowercase)) Then
                            Choix.liste_choix.Add("texte;" & amélioration.nom & ";" & amélioration.id)
                        End If
                    End If

                End If
            Next
            Choix.texte_choix = "Choisir une amélioration à ajouter"
            Choix.effet_choisi = "annuler"
            Choix.ShowDialog()
            If Not Choix.effet_choisi.Equals("annuler") Then
                ' Entries are "texte;nom;id", so tableau(1) is the name for the list box and
                ' tableau(2) is the id for the armour.
                Dim tableau As String() = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
                ' A slash goes in only between ids, so the string never starts with one: ""
                ' becomes "7", then "7/12".
                If Not nouvelle_armure.id_améliorations.Equals("") Then
                    nouvelle_armure.id_améliorations &= "/"
                End If
                nouvelle_armure.id_améliorations &= tableau(2)
                ListBox_améliorations_armure.Items.Add(majuscule(tableau(1), False))
                bouton_ote_amel_armure.Enabled = True
            End If
        Else
            MsgBox("Il faut d'abord choisir le type d'armure")
        End If


    End Sub
    ''' <summary>
    ''' Rebuilds the pick list from the stored ids, resolving each through
    ''' Récupère_élément_par_param on "id". Ids with no match are not offered.
    ''' </summary>
    Private Sub Bouton_ote_amel_armure_Click(sender As Object, e As EventArgs) Handles bouton_ote_amel_armure.Click
        Choix.liste_choix.Clear()
        Dim tableau As String() = Split(nouvelle_armure.id_améliorations, "/")
        For cmp As UInt16 = 0 To tableau.Count - 1
            Dim amélioration As améliorations_armure_blackcrusade = Récupère_élément_par_param(W40KCG.liste_améliorations_armure_blackcrusade, tableau(cmp), "id")
            If amélioration IsNot Nothing Then
                Choix.liste_choix.Add("texte;" & amélioration.nom & ";" & amélioration.id)
            End If
        Next
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim valeur As String() = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            ' The id string is rebuilt from the earlier split, dropping every piece equal to the
            ' chosen id and keeping the others in order, so removing 7 from "3/7/12" gives "3/12".
            nouvelle_armure.id_améliorations = ""
            For cmp As UInt16 = 0 To tableau.Count - 1
                If Not tableau(cmp).Equals(valeur(2)) Then
                    If Not nouvelle_armure.id_améliorations.Equals("") Then
                        nouvelle_armure.id_améliorations &= "/"
                    End If
                    nouvelle_armure.id_améliorations &= tableau(cmp)
                End If
            Next
            ' The name is removed from the list box by matching majuscule of the lowercased name,
            ' the same form used when it was added.
            ListBox_améliorations_armure.Items.Remove(majuscule(valeur(1), False))
            ' The remove button is disabled once no improvement is listed.
            If Not ListBox_améliorations_armure.Items.Count > 0 Then
                bouton_ote_amel_armure.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Auxiliary systems are offered only for the armour type "armure énergétique". Other types get
    ''' one message, and no chosen type gets another.
    ''' </summary>
    Private Sub Bouton_ajout_sys_aux_armure_Click(sender As Object, e As EventArgs) Handles bouton_ajout_sys_aux_armure.Click
        Choix.liste_choix.Clear()
        If ComboBox_type_armure.SelectedItem IsNot Nothing Then
            If StrConv(ComboBox_type_armure.SelectedItem, VbStrConv.Lowercase).Equals("armure énergétique") Then

                For Each sys_aux In W40KCG.liste_systèmes_auxiliaires_armure_blackcrusade
                    ' Uses the same whole-id test as for improvements, so systems already in
                    ' id_systèmes_aux are not offered again.
                    If Not ("/" & nouvelle_armure.id_systèmes_aux & "/").Contains("/" & sys_aux.id & "/") Then
                        ' A system whose condition is "légions" is offered only when the
                        ' lowercased armour name contains "légions". Any other condition does not
                        ' restrict it.
                        If sys_aux.condition.Equals("légions") Then
                            If StrConv(TextBox_nom_armure.Text, VbStrConv.Lowercase).Contains("légions") Then
                                Choix.liste_choix.Add("texte;" & sys_aux.nom & ";" & sys_aux.id)
                            End If
                        Else
                            Choix.liste_choix.Add("texte;" & sys_aux.nom & ";" & sys_aux.id)
                        End If
                    End If

                Next
                Choix.texte_choix = "Choisir un système auxiliaire à ajouter"
                Choix.effet_choisi = "annuler"
                Choix.ShowDialog()
                If Not Choix.effet_choisi.Equals("annuler") Then
                    ' Uses the same "texte;nom;id" split and slash-joined append as for
                    ' improvements, with id_systèmes_aux as the store.
                    Dim tableau As String() = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
                    If Not nouvelle_armure.id_systèmes_aux.Equals("") Then
                        nouvelle_armure.id_systèmes_aux &= "/"
                    End If
                    nouvelle_armure.id_systèmes_aux &= tableau(2)
                    ListBox_sys_aux_armure.Items.Add(majuscule(tableau(1), False))
                    bouton_ote_sys_aux_armure.Enabled = True
                End If
            Else
                MsgBox("Les systèmes auxiliaires sont réservés aux armures énergétiques")
            End If
        Else
            MsgBox("Il faut d'abord choisir le type d'armure")
        End If

    End Sub
    ''' <summary>
    ''' Mirrors the improvement removal: choices come from the stored ids, and the chosen id is
    ''' dropped from id_systèmes_aux before its name leaves the list box.
    ''' </summary>
    Private Sub Bouton_ote_sys_aux_armure_Click(sender As Object, e As EventArgs) Handles bouton_ote_sys_aux_armure.Click
        Choix.liste_choix.Clear()
        Dim tableau As String() = Split(nouvelle_armure.id_systèmes_aux, "/")
        For cmp As UInt16 = 0 To tableau.Count - 1
            Dim sys_aux As Object = Récupère_élément_par_param(W40KCG.liste_systèmes_auxiliaires_armure_blackcrusade, tableau(cmp), "id")
            If sys_aux IsNot Nothing Then
                Choix.liste_choix.Add("texte;" & sys_aux.nom & ";" & sys_aux.id)
            End If
        Next
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim valeur As String() = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            ' Clearing first and re-adding the kept ids leaves id_systèmes_aux empty when the last
            ' system is removed, which the add handler then treats as the no-separator case.
            nouvelle_armure.id_systèmes_aux = ""
            For cmp As UInt16 = 0 To tableau.Count - 1
                If Not tableau(cmp).Equals(valeur(2)) Then
                    If Not nouvelle_armure.id_systèmes_aux.Equals("") Then
                        nouvelle_armure.id_systèmes_aux &= "/"
                    End If
                    nouvelle_armure.id_systèmes_aux &= tableau(cmp)
                End If
            Next
            ListBox_sys_aux_armure.Items.Remove(majuscule(valeur(1), False))
            If Not ListBox_sys_aux_armure.Items.Count > 0 Then
                bouton_ote_sys_aux_armure.Enabled = False
            End If
        End If
    End Sub

End Class
