Option Compare Text

Partial Public Class DW_perso
    Inherits System.Windows.Forms.Form

#Region "Chargement, caractéristiques et limitations"

    ''' <summary>
    ''' Le fichier ne garde que les compétences, talents et traits acquis : ils remplacent ceux de
    ''' même nom du personnage vierge, qui donne aussi les listes que le fichier ne contient pas.
    ''' </summary>
    Private Sub Charger_perso(ByVal fichier As String)
        ' Both objects are read by property name through CallByName, so each of the three names
        ' must be a list property of personnage_deathwatch whose entries expose nom; perso_dw is
        ' still the blank character at this point.
        Dim perso_lu As personnage_deathwatch = Lire_perso(fichier)
        For Each nom_liste As String In {"competences", "talents", "traits"}
            Dim complète As Object = CallByName(perso_dw, nom_liste, CallType.Get)
            Dim lue As Object = CallByName(perso_lu, nom_liste, CallType.Get)
            If lue IsNot Nothing Then
                ' The full list fixes which entries exist and their order: each entry is looked up
                ' by nom in the saved list and replaced in place when found, so saved entries
                ' whose name the full list lacks are dropped. When the file has no such list (lue
                ' is Nothing), the full list is kept unchanged.
                For i As Integer = 0 To complète.Count - 1
                    Dim sauvée As Object = Récupère_élément_par_param(lue, complète(i).nom, "nom")
                    If sauvée IsNot Nothing Then complète(i) = sauvée
                Next
            End If
        Next
        ' Every property the file left as Nothing, and the three lists just merged into perso_dw,
        ' are copied onto the loaded object. For example, a file without talents ends up with the
        ' blank character's talents, with any saved ones already put in their place.
        For Each propriété In GetType(personnage_deathwatch).GetProperties
            Dim valeur As Object = propriété.GetValue(perso_lu, Nothing)
            If valeur Is Nothing Or {"competences", "talents", "traits"}.Contains(propriété.Name) Then propriété.SetValue(perso_lu, propriété.GetValue(perso_dw, Nothing), Nothing)
        Next
        ' The loaded object replaces the form's character only after the merge, and the display is
        ' rebuilt from it.
        perso_dw = perso_lu
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub DW_perso_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'un nouveau personnage reçoit les améliorations de space marine et de la deathwatch du premier rang
        If W40KCG.nom_perso_ouvert = "" Then
            Ajout_améliorations_promotion(perso_dw, 1, "space marine", "space marine")
            Ajout_améliorations_promotion(perso_dw, 1, "deathwatch", "deathwatch")
            Traitement_de_réaffichage_et_de_recalcul()
        Else
            ' An opened character gets no rank 1 improvements here; they come from the file or the
            ' blank character through Charger_perso.
            Charger_perso(W40KCG.nom_perso_ouvert)
        End If
    End Sub

    Private Sub Jet_carac_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles texte_cc.TextChanged, texte_ct.TextChanged, texte_f.TextChanged, texte_e.TextChanged, texte_ag.TextChanged, texte_int.TextChanged, texte_per.TextChanged, texte_fm.TextChanged, texte_soc.TextChanged
        ' Changes raised before the form is created are ignored, so filling the boxes while the
        ' form is built does not write rolls or recalculate.
        If Me.Created = True Then
            ' An empty box is left as is so the user can clear it while typing. Non-numeric text
            ' is replaced by "0", which raises this handler again with a numeric value.
            If sender.text.equals("") = False Then
                sender.forecolor = Color.Black
                If IsNumeric(sender.text) = False Then sender.text = "0"
                ' The name of the control that raised the event picks which roll field receives
                ' its text.
                Select Case sender.name
                    Case "texte_cc" : perso_dw.jet_cc = sender.text
                    Case "texte_ct" : perso_dw.jet_ct = sender.text
                    Case "texte_f" : perso_dw.jet_f = sender.text
                    Case "texte_e" : perso_dw.jet_e = sender.text
                    Case "texte_ag" : perso_dw.jet_ag = sender.text
                    Case "texte_int" : perso_dw.jet_int = sender.text
                    Case "texte_per" : perso_dw.jet_per = sender.text
                    Case "texte_fm" : perso_dw.jet_fm = sender.text
                    Case "texte_soc" : perso_dw.jet_soc = sender.text
                End Select
                ' A value outside 2 to 20, such as 1 or 25, is still stored; it is only shown in
                ' red.
                If CInt(sender.text) < 2 Or CInt(sender.text) > 20 Then sender.forecolor = Color.Red
                Traitement_de_réaffichage_et_de_recalcul()
            End If
        End If
    End Sub

    Private Sub Caracs_aleat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles caracs_aleat.Click
        ' Each roll is the sum of two separate aleat(10, "") draws.
        perso_dw.jet_cc = aleat(10, "") + aleat(10, "")
        perso_dw.jet_ct = aleat(10, "") + aleat(10, "")
        perso_dw.jet_f = aleat(10, "") + aleat(10, "")
        perso_dw.jet_e = aleat(10, "") + aleat(10, "")
        perso_dw.jet_ag = aleat(10, "") + aleat(10, "")
        perso_dw.jet_int = aleat(10, "") + aleat(10, "")
        perso_dw.jet_per = aleat(10, "") + aleat(10, "")
        perso_dw.jet_fm = aleat(10, "") + aleat(10, "")
        perso_dw.jet_soc = aleat(10, "") + aleat(10, "")
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    ''' <summary>
    ''' Tant que la spécialité n'est pas choisie, la liste n'offre pas celles que le chapitre
    ''' interdit (si la case de respect de la limitation est cochée).
    ''' </summary>
    Private Sub Verif_limitation_spécialité()
        ' An empty array means nothing is forbidden, which is the case when no chapter is found or
        ' the box is unchecked.
        Dim interdites() As String = {}
        Dim chapitre As chapitres_deathwatch = Récupère_élément_par_param(W40KCG.liste_chapitres_deathwatch, perso_dw.chapitre, "nom")
        ' spécialité_interdite holds speciality names separated by "/".
        If chapitre IsNot Nothing And CheckBox_respect_limitation_chapitre_spécialité.Checked Then interdites = Split(chapitre.spécialité_interdite, "/")
        ' The selection is kept before Clear, which drops it, and is put back only if that item is
        ' still offered.
        Dim choisie As Object = ComboBox_spécialité.SelectedItem
        ComboBox_spécialité.Items.Clear()
        For Each spe In W40KCG.liste_spécialités_deathwatch
            If Not interdites.Contains(spe.nom) Then ComboBox_spécialité.Items.Add(StrConv(spe.nom, VbStrConv.ProperCase))
        Next
        If choisie IsNot Nothing AndAlso ComboBox_spécialité.Items.Contains(choisie) Then ComboBox_spécialité.SelectedItem = choisie
    End Sub

    ''' <summary>
    ''' Tant que le chapitre n'est pas choisi, la liste n'offre pas ceux qui interdisent la
    ''' spécialité déjà choisie (si la case de respect de la limitation est cochée).
    ''' </summary>
    Private Sub Verif_limitation_chapitre()
        ' The current item is saved before the list is rebuilt and restored only if still offered,
        ' as in Verif_limitation_spécialité.
        Dim choisi As Object = ComboBox_chapitre.SelectedItem
        ComboBox_chapitre.Items.Clear()
        For Each chap In W40KCG.liste_chapitres_deathwatch
            ' A chapter is hidden only when all three hold: the box is checked, a speciality is
            ' already set, and that speciality is in the chapter's "/"-separated list.
            If Not (CheckBox_respect_limitation_chapitre_chapitre.Checked And Not perso_dw.spécialité.Equals("") And Split(chap.spécialité_interdite, "/").Contains(perso_dw.spécialité)) Then
                ComboBox_chapitre.Items.Add(StrConv(chap.nom, VbStrConv.ProperCase))
            End If
        Next
        If choisi IsNot Nothing AndAlso ComboBox_chapitre.Items.Contains(choisi) Then ComboBox_chapitre.SelectedItem = choisi
    End Sub

    ''' <summary>
    ''' Both boxes go through the full recalculation rather than rebuilding one list.
    ''' </summary>
    Private Sub CheckBox_respect_limitation_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_respect_limitation_chapitre_chapitre.CheckedChanged, CheckBox_respect_limitation_chapitre_spécialité.CheckedChanged
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    ''' <summary>
    ''' Spécialités avancées dont le personnage, qui n'en a pas encore, remplit les conditions et
    ''' peut payer le coût.
    ''' </summary>
    Private Function Spécialités_avancées_possibles() As List(Of spécialités_avancées_deathwatch)
        Dim liste As New List(Of spécialités_avancées_deathwatch)
        ' An empty list is returned once an advanced speciality is set, so a character can take
        ' only one.
        If perso_dw.spécialité_avancée.Equals("") Then
            For Each spé_av As spécialités_avancées_deathwatch In W40KCG.liste_spécialités_avancées_deathwatch
                ' The budget is xp_total minus xp_actuel: with 1000 and 800 there are 200 left, so
                ' a speciality costing 250 is not offered.
                If Verif_respect_condition(spé_av.condition, perso_dw) And spé_av.cout <= perso_dw.xp_total - perso_dw.xp_actuel Then liste.Add(spé_av)
            Next
        End If
        Return liste
    End Function

    Private Sub Verif_spécialités_avancées()
        ' The button is enabled only when at least one advanced speciality is possible.
        bouton_spé_avancée.Enabled = Spécialités_avancées_possibles.Count > 0
    End Sub

#End Region

End Class
