' Each handler on this chapter-building form fills the shared Choix dialog with
' "seuil;low;high;label" entries and sets its prompt, which includes a random number from
' aleat(100, ""). It then shows the dialog modally, lowercases the chosen entry and splits it on
' semicolons, and uses the fourth field. Friend and enemy picks are stored in liste_infos under
' fixed keys. Upgrade-pack picks append cloned templates to liste_améliorations. Each handler ends
' by redrawing nouveau_chapitre, and the step-by-step handler fires the form's buttons in a fixed
' order so their dialogs follow one another.
Partial Public Class outils_chapitre
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks the chapter's friendly faction. The ranges run from 1 to 100 with no gap or overlap,
    ''' so a roll of 42 falls in 36–45, which is adeptus mechanicus.
    ''' </summary>
    Private Sub bouton_amis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_amis.Click
        ' Choix is shared by every handler, so its list must be emptied or the previous handler's
        ' entries would stay mixed in.
        Choix.liste_choix.Clear()
        Choix.liste_choix.Add("seuil;01;05;administratum")
        Choix.liste_choix.Add("seuil;06;15;adeptus arbites")
        Choix.liste_choix.Add("seuil;16;30;chapitre au choix de l'adeptus astartes")
        Choix.liste_choix.Add("seuil;31;35;adeptus astra telepathica")
        Choix.liste_choix.Add("seuil;36;45;adeptus mechanicus")
        Choix.liste_choix.Add("seuil;46;50;adeptus sororitas")
        Choix.liste_choix.Add("seuil;51;55;adeptus titanicus")
        Choix.liste_choix.Add("seuil;56;58;astropathes")
        Choix.liste_choix.Add("seuil;59;60;capitaines chartistes")
        Choix.liste_choix.Add("seuil;61;65;ecclésiarchie")
        Choix.liste_choix.Add("seuil;66;75;la garde impériale d'un monde spécifique")
        Choix.liste_choix.Add("seuil;76;79;marine impériale")
        Choix.liste_choix.Add("seuil;80;85;inquisition")
        Choix.liste_choix.Add("seuil;86;88;navigators")
        Choix.liste_choix.Add("seuil;89;90;officio assassinorum")
        Choix.liste_choix.Add("seuil;91;93;FDP d'un monde spécifique")
        Choix.liste_choix.Add("seuil;94;98;dynastie de libres marchands")
        Choix.liste_choix.Add("seuil;99;99;schola progenium")
        Choix.liste_choix.Add("seuil;100;100;scholastika psykana")
        ' The random number only appears in the prompt text. Nothing here ties it to the
        ' selection, so the user still picks the row.
        Choix.texte_choix = "Déterminez la faction amie du chapitre (les seuils pour une détermination aléatoire sont entre paranthèses)." & vbCrLf & "le programme a déterminé aléatoirement le nombre " & aleat(100, "")
        Choix.ShowDialog()
        ' Field 0 is "seuil", fields 1 and 2 are the bounds and field 3 is the label. The
        ' selection must therefore have at least four fields. Because of the lowercasing, "FDP
        ' d'un monde spécifique" is stored as "fdp d'un monde spécifique".
        Dim info() As String = Split(StrConv(Choix.effet_choisi, vbLowerCase), ";", -1, CompareMethod.Text)
        ' This adds the key or overwrites it, so clicking again replaces the earlier friend
        ' instead of calling Add on a key that already exists.
        If Not liste_infos.ContainsKey("amis du chapitre") Then liste_infos.Add("amis du chapitre", info(3)) Else liste_infos.Item("amis du chapitre") = info(3)
        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub

    ''' <summary>
    ''' Picks the chapter's enemy. A roll of 1–2 sends the user to a second dialog that uses the
    ''' friendly-faction table.
    ''' </summary>
    Private Sub bouton_ennemis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_ennemis.Click
        Choix.liste_choix.Clear()
        Choix.liste_choix.Add("seuil;01;02;un parmi la liste des amis")
        Choix.liste_choix.Add("seuil;03;31;orks (ou une waaagh! ou un big boss particulier)")
        Choix.liste_choix.Add("seuil;32;42;eldars (ou un vaisseau-monde ou un dirigeant particulier)")
        Choix.liste_choix.Add("seuil;43;51;tyranides (ou une flotte-ruche)")
        Choix.liste_choix.Add("seuil;52;68;space marines du chaos (un groupe, un chapitre ou une légion renégate)")
        Choix.liste_choix.Add("seuil;69;79;un démon, un prince-démon ou un disciple du chaos particulier")
        Choix.liste_choix.Add("seuil;80;87;un groupe lié au chaos (légion titanique renégate, pirates du chaos, régiment de la garde impériale renégat)")
        Choix.liste_choix.Add("seuil;88;96;eldars noirs (ou une cabale ou un dirigeant particulier)")
        Choix.liste_choix.Add("seuil;97;98;taus (ou une force ou un dirigeant particulier)")
        Choix.liste_choix.Add("seuil;99;100;une force ou un groupe autre")
        Choix.texte_choix = "Déterminez la faction ennemie du chapitre (les seuils pour une détermination aléatoire sont entre paranthèses)." & vbCrLf & "le programme a déterminé aléatoirement le nombre " & aleat(100, "")
        Choix.ShowDialog()
        Dim info() As String = Split(StrConv(Choix.effet_choisi, vbLowerCase), ";", -1, CompareMethod.Text)
        ' The comparison works because the stored label is already lowercase and so still matches
        ' after StrConv.
        If Not info(3).Equals("un parmi la liste des amis") Then
            If Not liste_infos.ContainsKey("ennemis du chapitre") Then liste_infos.Add("ennemis du chapitre", info(3)) Else liste_infos.Item("ennemis du chapitre") = info(3)
        Else
            ' This is the same table as bouton_amis_Click, but it has an enemy prompt, and its
            ' result goes under "ennemis du chapitre", not the friends key.
            Choix.liste_choix.Clear()
            Choix.liste_choix.Add("seuil;01;05;administratum")
            Choix.liste_choix.Add("seuil;06;15;adeptus arbites")
            Choix.liste_choix.Add("seuil;16;30;chapitre au choix de l'adeptus astartes")
            Choix.liste_choix.Add("seuil;31;35;adeptus astra telepathica")
            Choix.liste_choix.Add("seuil;36;45;adeptus mechanicus")
            Choix.liste_choix.Add("seuil;46;50;adeptus sororitas")
            Choix.liste_choix.Add("seuil;51;55;adeptus titanicus")
            Choix.liste_choix.Add("seuil;56;58;astropathes")
            Choix.liste_choix.Add("seuil;59;60;capitaines chartistes")
            Choix.liste_choix.Add("seuil;61;65;ecclésiarchie")
            Choix.liste_choix.Add("seuil;66;75;la garde impériale d'un monde spécifique")
            Choix.liste_choix.Add("seuil;76;79;marine impériale")
            Choix.liste_choix.Add("seuil;80;85;inquisition")
            Choix.liste_choix.Add("seuil;86;88;navigators")
            Choix.liste_choix.Add("seuil;89;90;officio assassinorum")
            Choix.liste_choix.Add("seuil;91;93;FDP d'un monde spécifique")
            Choix.liste_choix.Add("seuil;94;98;dynastie de libres marchands")
            Choix.liste_choix.Add("seuil;99;99;schola progenium")
            Choix.liste_choix.Add("seuil;100;100;scholastika psykana")
            Choix.texte_choix = "Déterminez la faction ennemie du chapitre (les seuils pour une détermination aléatoire sont entre paranthèses)." & vbCrLf & "le programme a déterminé aléatoirement le nombre " & aleat(100, "")
            Choix.ShowDialog()
            ' This uses a separate array so the first dialog's result stays apart. Field 3 is
            ' again the faction label.
            Dim info_bis() As String = Split(StrConv(Choix.effet_choisi, vbLowerCase), ";", -1, CompareMethod.Text)
            If Not liste_infos.ContainsKey("ennemis du chapitre") Then liste_infos.Add("ennemis du chapitre", info_bis(3)) Else liste_infos.Item("ennemis du chapitre") = info_bis(3)
        End If
        ' The display is refreshed in both branches, whichever table produced the enemy.
        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub

    ''' <summary>
    ''' Adds a whole upgrade pack. Only the label in field 3 is used, as the key into
    ''' liste_packs_amel, so that collection must be keyed by the lowercase label, for example "la
    ''' force des armes". The trailing "packN" field is not read here.
    ''' </summary>
    Private Sub bouton_ajout_pack_ameliorations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_ajout_pack_ameliorations.Click
        Choix.liste_choix.Clear()
        Choix.liste_choix.Add("seuil;01;10;la force des armes;pack1")
        Choix.liste_choix.Add("seuil;11;20;la mort venue de loin;pack2")
        Choix.liste_choix.Add("seuil;21;30;le savoir, c'est le pouvoir;pack3")
        Choix.liste_choix.Add("seuil;31;40;commander sans douter;pack4")
        Choix.liste_choix.Add("seuil;41;50;contemplez notre colère;pack5")
        Choix.liste_choix.Add("seuil;51;60;connaissance secrète;pack6")
        Choix.liste_choix.Add("seuil;61;70;pas de répit pour l'ennemi;pack7")
        Choix.liste_choix.Add("seuil;71;80;ton équipement tu honoreras;pack8")
        Choix.liste_choix.Add("seuil;81;90;fléau des démons;pack9")
        Choix.liste_choix.Add("seuil;91;100;fléau des xenos;pack10")
        Choix.texte_choix = "Déterminez le pack d'améliorations du chapitre (les seuils pour une détermination aléatoire sont entre paranthèses)." & vbCrLf & "le programme a déterminé aléatoirement le nombre " & aleat(100, "")
        Choix.ShowDialog()
        Dim info() As String = Split(StrConv(Choix.effet_choisi, vbLowerCase), ";", -1, CompareMethod.Text)
        For Each modèle As base_amélioration In liste_packs_amel(info(3))
            ' Cloning keeps the template in liste_packs_amel unchanged when the subcategory and id
            ' are set below, so the pack can be added again.
            Dim amélioration As base_amélioration = modèle.Clone
            ' Every added upgrade is labelled with the current chapter's name.
            amélioration.souscatégorie = nouveau_chapitre.nom
            ' Each clone gets its own id from Nouvel_id, using the "50-chap" prefix and
            ' W40KCG.liste_améliorations_deathwatch.
            amélioration.id = Nouvel_id("50-chap", W40KCG.liste_améliorations_deathwatch, Nothing)
            liste_améliorations.Add(amélioration)
        Next
        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub

    ''' <summary>
    ''' Builds a chapter-category upgrade that is not elite, has promotion 1 and defaults to rank 1.
    ''' The function declares no return type, so callers receive it as Object.
    ''' </summary>
    Private Function init_amels(ByVal _nom As String, ByVal _cout As Integer, ByVal _type As String, Optional ByVal _rang As Integer = 1)
        Dim am As New base_amélioration
        With am
            .catégorie = "chapitre"
            .cout = _cout
            .élite = False
            .nb_max_ou_rang = _rang
            .nom = _nom
            .promotion = 1
            .type = _type
        End With
        Return am
    End Function

    ''' <summary>
    ''' Each PerformClick runs that button's handler synchronously, and most of them open a modal
    ''' dialog, so this order is the order of the prompts. A button that is disabled or hidden does
    ''' not raise Click, and its step is skipped.
    ''' </summary>
    Private Sub bouton_pas_a_pas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_pas_a_pas.Click

        '
        ' pour créer un chapitre pas à pas, création manuelle sans pré-calcul automatique
        '
        bouton_raison_fondation.PerformClick()
        bouton_fondation.PerformClick()
        bouton_progéniteur.PerformClick()
        bouton_fondateur.PerformClick()
        bouton_monde_natal_environnement_et_relations.PerformClick()
        bouton_organisation_codex.PerformClick()
        bouton_doctrine_combat.PerformClick()
        bouton_choix_mode_solo.PerformClick()
        bouton_choix_mode_escouade_assaut.PerformClick()
        bouton_choix_mode_escouade_defense.PerformClick()
        bouton_restriction_spécialité.PerformClick()
        bouton_croyances.PerformClick()
        bouton_modifier_malediction_primarque.PerformClick()
        bouton_statut_actuel.PerformClick()
        bouton_amis.PerformClick()
        bouton_ennemis.PerformClick()
        bouton_modifier_nom_chapitre.PerformClick()
        bouton_ajout_pack_ameliorations.PerformClick()
        ' The sequence does not cover chapter accessories, backgrounds or psychic powers, so the
        ' user is reminded to add them by hand.
        MsgBox("Fin de la construction de chapitre 'pas à pas'" & vbCrLf & _
               "Ne pas oublier les accessoires de chapitres, les passés disponibles et les éventuels pouvoirs psychiques qui seront disponibles en tant que pouvoirs de chapitre")
        ' This final redraw happens after every step has written its results.
        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub

    ''' <summary>
    ''' Shows every stored chapter detail as one "key =&gt; value" line each, for example "amis du
    ''' chapitre =&gt; inquisition".
    ''' </summary>
    Private Sub bouton_réaffiche_infos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_réaffiche_infos.Click
        Dim info As String = ""
        For Each entrée As KeyValuePair(Of String, String) In liste_infos
            ' A line break goes only between entries, so there is no leading blank line, and an
            ' empty liste_infos shows an empty message box.
            If Not info.Equals("") Then info &= vbCrLf
            info &= entrée.Key & " => " & entrée.Value
        Next
        MsgBox(info)
    End Sub
End Class
