' Drives the roll, allegiance, manifestation and gift steps of building a demon on this form. Each
' handler reads and changes the shared nouveau_démon record, and uses the Choix dialog to let the
' user pick: it fills liste_choix with "kind;text;id" options, sets texte_choix, then reads back
' effet_choisi. Every chosen effect string passes through Ajouter_effet_démon and is logged in
' liste_des_actions_annulables under "étape 4" or "étape 5", so that a later removal can cut it
' out again and hand it to Oter_effet_démon. puissance must be set before rolling, and allégeance
' before the gift lists can filter by it. Option Compare Text makes Select Case matching
' case-insensitive, but String.Equals and Contains stay ordinal and case-sensitive.
Option Compare Text

Partial Public Class outil_création_démon
    Inherits System.Windows.Forms.Form

#Region "création du nouveau personnage"
    ''' <summary>
    ''' One handler serves every roll button and dispatches on the clicked button's Tag. Each Tag
    ''' must hold one of the literal keys below; a Tag that matches none of them only triggers the
    ''' refresh. Every roll overwrites the characteristic's earlier value rather than adding to it.
    ''' </summary>
    Private Sub Boutons_jet(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_jet_bl.Click, bouton_jet_soc.Click, bouton_jet_fm.Click, bouton_jet_per.Click, bouton_jet_int.Click, bouton_jet_ag.Click, bouton_jet_e.Click, bouton_jet_f.Click, bouton_jet_ct.Click, bouton_jet_cc.Click, bouton_jet_tous.Click
        Select Case sender.tag
            Case "cc"
                ' Each ordinary characteristic is the sum of two separate aleat(10, "") calls, and
                ' the same pattern repeats for ct through soc.
                nouveau_démon.jet_cc = aleat(10, "") + aleat(10, "")
            Case "ct"
                nouveau_démon.jet_ct = aleat(10, "") + aleat(10, "")
            Case "f"
                nouveau_démon.jet_f = aleat(10, "") + aleat(10, "")
            Case "e"
                nouveau_démon.jet_e = aleat(10, "") + aleat(10, "")
            Case "ag"
                nouveau_démon.jet_ag = aleat(10, "") + aleat(10, "")
            Case "int"
                nouveau_démon.jet_int = aleat(10, "") + aleat(10, "")
            Case "per"
                nouveau_démon.jet_per = aleat(10, "") + aleat(10, "")
            Case "fm"
                nouveau_démon.jet_fm = aleat(10, "") + aleat(10, "")
            Case "soc"
                nouveau_démon.jet_soc = aleat(10, "") + aleat(10, "")
            Case "bl"
                ' bl starts from a single aleat(10, "") call. Only a "majeur" demon adds nine
                ' more, so its bl is the sum of ten calls, while every other power gets just one.
                nouveau_démon.jet_bl = aleat(10, "")
                ' String.Equals is ordinal and ignores Option Compare Text, so puissance must be
                ' stored in exactly this lowercase spelling.
                If nouveau_démon.puissance.Equals("majeur") Then
                    nouveau_démon.jet_bl += aleat(10, "") + aleat(10, "") + aleat(10, "") + aleat(10, "") + aleat(10, "") + aleat(10, "") + aleat(10, "") + aleat(10, "") + aleat(10, "")
                End If
            Case "tous"
                ' Clearing the flag stops the refresh at the end of this handler while the ten
                ' simulated clicks below re-enter it one by one.
                affiche_caracs = False
                ' PerformClick raises Click synchronously, so each nested roll finishes before the
                ' next line runs.
                bouton_jet_cc.PerformClick()
                bouton_jet_ct.PerformClick()
                bouton_jet_f.PerformClick()
                bouton_jet_e.PerformClick()
                bouton_jet_ag.PerformClick()
                bouton_jet_int.PerformClick()
                bouton_jet_per.PerformClick()
                bouton_jet_fm.PerformClick()
                bouton_jet_soc.PerformClick()
                bouton_jet_bl.PerformClick()
                ' The flag is restored before the outer call reaches the refresh test, so the
                ' whole batch ends with one Afficher_démon instead of ten. If a nested roll
                ' throws, the flag stays False and later single rolls no longer refresh until
                ' "tous" completes.
                affiche_caracs = True
        End Select

        'mise à jour de l'affichage
        If affiche_caracs Then
            Afficher_démon()
        End If
    End Sub
    ''' <summary>
    ''' Runs step 3: the user picks the allegiance, the description type is set, and the
    ''' allegiance's effects are built, applied and recorded as the "étape 4" log entry.
    ''' </summary>
    Private Sub Bouton_valide_caracs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_valide_caracs.Click
        'choix de l'allégeance
        Choix.liste_choix.Clear()
        ' The text after the first ";" becomes the allegiance. "sans allégeance" is offered only
        ' to minor demons and, since it matches no case below, produces an empty effect string.
        With Choix.liste_choix
            .Add("texte;khorne")
            .Add("texte;nurgle")
            .Add("texte;slaanesh")
            .Add("texte;tzeentch")
            If nouveau_démon.puissance.Equals("mineur") Then .Add("texte;sans allégeance")
        End With
        ' Heralds are named as they are; any other power is prefixed, so "mineur" gives
        ' "...l'allégeance du démon mineur".
        Dim texte_tmp As String = nouveau_démon.puissance
        If Not nouveau_démon.puissance.Equals("héraut") Then
            texte_tmp = "démon " & nouveau_démon.puissance
        End If
        Choix.texte_choix = "Etape 3 : Déterminez l'allégeance du " & texte_tmp
        Choix.ShowDialog()
        ' Unlike the manifestation and gift handlers, this one does not preset effet_choisi to
        ' "annuler". The split therefore needs the dialog to return a "kind;value" string, and
        ' tableau(1) is taken as the allegiance name.
        Dim tableau() As String = Split(Choix.effet_choisi, ";")
        nouveau_démon.allégeance = tableau(1)

        'description
        nouveau_démon.type = Afficher_desc()

        'effets liés à l'allégeance
        Dim effets As String = ""
        ' The effect string lists entries separated by "/", and each entry's fields are separated
        ' by ";". The first field names the kind (car, talent, trait, comp, note, niveau psy,
        ' pouvoir psychique, discipline) that Ajouter_effet_démon receives.
        Select Case nouveau_démon.allégeance
            Case "khorne"
                effets = "car;allégeance_cc;+20/car;allégeance_f;+20"
                effets &= "/talent;charge de berserker/talent;frénésie/talent;haine (tous)"
                effets &= "/note;démon de khorne : peut entrer en frénésie au moyen d'une action gratuite"
                ' Each allegiance gives a common base, then adds extras chosen by exact puissance;
                ' a power matching none of the three branches gets the base only.
                If nouveau_démon.puissance.Equals("mineur") Then
                    effets &= "/comp;esquive;=;1"
                ElseIf nouveau_démon.puissance.Equals("héraut") Then
                    effets &= "/trait;force surnaturelle;=;1"
                ElseIf nouveau_démon.puissance.Equals("majeur") Then
                    ' For a major demon this cc entry is whatever raises jet_cc plus puissance_cc
                    ' to 70, with a floor of 20. With jet_cc 12 and puissance_cc 30 it is 70 − 12
                    ' − 30 = 28. With jet_cc 18 and puissance_cc 40 it would be 12, so Math.Max
                    ' raises it to 20. Unlike the "+20" entry, this value carries no sign.
                    effets &= "/car;allégeance_cc;" & Math.Max(70 - nouveau_démon.jet_cc - puissance_cc, 20)
                    effets &= "/talent;assaut acharné/talent;charge brutale/talent;rage guerrière/talent;résistance (pouvoirs psychiques)"
                    effets &= "/trait;force surnaturelle;=;2"
                End If
            Case "nurgle"
                effets = "car;allégeance_e;+20/car;allégeance_bl;+10"
                effets &= "/talent;vigoureux"
                If nouveau_démon.puissance.Equals("héraut") Then
                    effets &= "/trait;endurance surnaturelle;=;1"
                ElseIf nouveau_démon.puissance.Equals("majeur") Then
                    ' Same floor-of-20 rule, but aiming at 75 for e: jet_e 10 and puissance_e 35
                    ' give 30.
                    effets &= "/car;allégeance_e;" & Math.Max(75 - nouveau_démon.jet_e - puissance_e, 20)
                    effets &= "/trait;endurance surnaturelle;=;2"
                End If
            Case "slaanesh"
                effets = "car;allégeance_ag;+20/car;allégeance_soc;+20"
                effets &= "/talent;sens aiguisés (tous)"
                effets &= "/comp;charisme;=;1"
                If nouveau_démon.puissance.Equals("mineur") Then
                    effets &= "/comp;esquive;=;1"
                ElseIf nouveau_démon.puissance.Equals("héraut") Then
                    effets &= "/comp;charisme;=;2"
                    effets &= "/trait;agilité surnaturelle;=;1/trait;sociabilité surnaturelle;=;1"
                ElseIf nouveau_démon.puissance.Equals("majeur") Then
                    ' Same rule for ag with a target of 75; if jet_ag plus puissance_ag already
                    ' reaches 55 or more, the entry is 20.
                    effets &= "/car;allégeance_ag;" & Math.Max(75 - nouveau_démon.jet_ag - puissance_ag, 20)
                    effets &= "/comp;charisme;=;3"
                    effets &= "/talent;cible rapide/talent;contre-attaque/talent;coup infaillible/talent;coup précis/talent;mur d'acier/talent;pas de côté"
                    effets &= "/trait;agilité surnaturelle;=;2/trait;sociabilité surnaturelle;=;2"
                End If
            Case "tzeentch"
                ' Tzeentch gets no paired characteristic bonuses. Its base grants a psy level
                ' entry of 3, to which heralds add "+1" and major demons "+5".
                effets = "car;allégeance_fm;+10/niveau psy;3"
                If nouveau_démon.puissance.Equals("mineur") Then
                    effets &= "/pouvoir psychique;au choix;mineur;3"
                ElseIf nouveau_démon.puissance.Equals("héraut") Then
                    effets &= "/comp;duperie;=;2"
                    effets &= "/trait;intelligence surnaturelle;=;1/trait;force mentale surnaturelle;=;1"
                    effets &= "/niveau psy;+1/pouvoir psychique;au choix;mineur;3/pouvoir psychique;au choix;au choix"
                ElseIf nouveau_démon.puissance.Equals("majeur") Then
                    ' Same floor-of-20 rule for fm with a target of 75, on top of the base +10
                    ' entry.
                    effets &= "/car;allégeance_fm;" & Math.Max(75 - nouveau_démon.jet_fm - puissance_fm, 20)
                    effets &= "/comp;duperie;=;3/comp;psychologie;=;1/comp;fouille;=;1"
                    effets &= "/talent;forte tête/talent;résistance (pouvoirs psychiques)"
                    effets &= "/trait;intelligence surnaturelle;=;2/trait;force mentale surnaturelle;=;2"
                    effets &= "/niveau psy;+5/discipline;au choix"
                End If
        End Select
        ' The logged string is the value Ajouter_effet_démon returns, not the one built above, so
        ' undo works from what that method produced.
        effets = Ajouter_effet_démon(effets)

        ' mise à jour de l'affichage
        nouveau_démon.liste_des_actions_annulables.Add("étape 4", effets)
        ' Advances the step counter by three in one go.
        nouveau_démon.étape += 3
        Afficher_démon()
    End Sub
#End Region

    ''' <summary>
    ''' Offers the catalogue entries whose type is exactly "manifestation mineure" and that the
    ''' demon does not own yet, then applies the chosen one and logs it under "étape 4".
    ''' </summary>
    Private Sub Bouton_ajout_manifestation_mineure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_ajout_manifestation_mineure.Click
        'choix de la manifestation mineure
        Choix.liste_choix.Clear()
        For Each ed As effets_démoniaques In W40KCG.liste_effets_démoniaques
            ' Effects already owned are skipped, so the list shows only new ones.
            If nouveau_démon.effets_démoniaques.ContainsKey(ed.id) Then Continue For
            If Not ed.type.Equals("manifestation mineure") Then Continue For
            ' Each option reads "texte;seuil : nom;id". The threshold and name are display text
            ' only; the third field carries the id used below.
            Choix.liste_choix.Add("texte;" & ed.seuil & " : " & ed.nom & ";" & ed.id)
        Next
        Choix.texte_choix = "Déterminez la manifestation mineure"
        ' Presetting "annuler" means that closing the dialog without a choice leaves this value,
        ' and nothing is added.
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            'ajout au dictionnaire des effets démon
            Dim effet_a_affecter As String = ""
            ' Lowercasing before the split makes the id used as the dictionary key and the lookup
            ' value lowercase.
            Dim tableau() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            ' If no catalogue entry has this id, the body stays empty and only the "effet
            ' démoniaque;id++" header is recorded.
            Dim effet As effets_démoniaques = Récupère_élément_par_param(W40KCG.liste_effets_démoniaques, tableau(2), "id")
            If Not effet Is Nothing Then
                effet_a_affecter = Ajouter_effet_démon(effet.effet)
                ' Turning "/" into "++" folds the whole effect into a single "/"-separated segment
                ' of the step log, so it can later be found and removed as one unit. For example,
                ' "talent;a/trait;b" becomes "talent;a++trait;b".
                effet_a_affecter = Replace(effet_a_affecter, "/", "++")
            End If
            ' With id "m7" and the body above, the stored string is "effet
            ' démoniaque;m7++talent;a++trait;b".
            effet_a_affecter = "effet démoniaque;" & tableau(2) & "++" & effet_a_affecter
            ' The same string serves as the dictionary value and as the log segment, which is what
            ' lets the delete handler find it with Replace.
            nouveau_démon.effets_démoniaques.Add(tableau(2), effet_a_affecter)

            ' mise à jour de l'affichage
            If nouveau_démon.liste_des_actions_annulables.ContainsKey("étape 4") Then
                ' A later manifestation is appended as one more "/" segment after the allegiance
                ' effects already logged for this step.
                nouveau_démon.liste_des_actions_annulables("étape 4") &= "/" & effet_a_affecter
            Else
                nouveau_démon.liste_des_actions_annulables.Add("étape 4", effet_a_affecter)
            End If
            Afficher_démon()
        End If
    End Sub
    ''' <summary>
    ''' Lists the owned effects whose catalogue type is "manifestation mineure", skipping ids that
    ''' are no longer in the catalogue, and undoes the one chosen.
    ''' </summary>
    Private Sub Bouton_suppr_manifestation_mineure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_suppr_manifestation_mineure.Click
        'choix de la manifestation mineure
        Choix.liste_choix.Clear()
        For Each str As String In nouveau_démon.effets_démoniaques.Keys
            Dim ed As effets_démoniaques = Récupère_élément_par_param(W40KCG.liste_effets_démoniaques, str, "id")
            If ed Is Nothing Then Continue For
            If Not ed.type.Equals("manifestation mineure") Then Continue For
            Choix.liste_choix.Add("texte;" & ed.nom & ";" & ed.id)
        Next
        Choix.effet_choisi = "annuler"
        Choix.texte_choix = "Choisir la manifestation mineure à supprimer"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim tableau() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            ' The key comes from the lowercase ids stored by the add handlers, which the list
            ' above was built from.
            Dim effet As String = nouveau_démon.effets_démoniaques.Item(tableau(2))
            ' The stored segment is cut out as text. For "x/S/y", removing S leaves "x//y", and
            ' the next line collapses that to "x/y".
            nouveau_démon.liste_des_actions_annulables("étape 4") = Replace(nouveau_démon.liste_des_actions_annulables("étape 4"), effet, "")
            nouveau_démon.liste_des_actions_annulables("étape 4") = Replace(nouveau_démon.liste_des_actions_annulables("étape 4"), "//", "/")
            ' Restoring "/" turns the segment back into an ordinary effect string whose first
            ' entry is "effet démoniaque;id", and Oter_effet_démon reverses it.
            effet = Replace(effet, "++", "/")
            Oter_effet_démon(effet)

            ' mise à jour de l'affichage
            Afficher_démon()
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the minor manifestation, filtered on the exact type "manifestation majeure" and
    ''' logged under the same "étape 4" key.
    ''' </summary>
    Private Sub Bouton_ajout_manifestation_majeure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_ajout_manifestation_majeure.Click
        'choix de la manifestation majeure
        Choix.liste_choix.Clear()
        For Each ed As effets_démoniaques In W40KCG.liste_effets_démoniaques
            If nouveau_démon.effets_démoniaques.ContainsKey(ed.id) Then Continue For
            If Not ed.type.Equals("manifestation majeure") Then Continue For
            Choix.liste_choix.Add("texte;" & ed.seuil & " : " & ed.nom & ";" & ed.id)
        Next
        Choix.texte_choix = "Déterminez la manifestation majeure"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            'ajout au dictionnaire des effets démon
            Dim effet_a_affecter As String = ""
            Dim tableau() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            Dim effet As effets_démoniaques = Récupère_élément_par_param(W40KCG.liste_effets_démoniaques, tableau(2), "id")
            If Not effet Is Nothing Then
                effet_a_affecter = Ajouter_effet_démon(effet.effet)
                effet_a_affecter = Replace(effet_a_affecter, "/", "++")
            End If
            effet_a_affecter = "effet démoniaque;" & tableau(2) & "++" & effet_a_affecter
            nouveau_démon.effets_démoniaques.Add(tableau(2), effet_a_affecter)

            ' mise à jour de l'affichage
            If nouveau_démon.liste_des_actions_annulables.ContainsKey("étape 4") Then
                nouveau_démon.liste_des_actions_annulables("étape 4") &= "/" & effet_a_affecter
            Else
                nouveau_démon.liste_des_actions_annulables.Add("étape 4", effet_a_affecter)
            End If
            Afficher_démon()
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the minor removal: it lists owned "manifestation majeure" entries and strips the
    ''' chosen one from "étape 4".
    ''' </summary>
    Private Sub Bouton_suppr_manifestation_majeure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_suppr_manifestation_majeure.Click
        'choix de la manifestation majeure
        Choix.liste_choix.Clear()
        For Each str As String In nouveau_démon.effets_démoniaques.Keys
            Dim ed As effets_démoniaques = Récupère_élément_par_param(W40KCG.liste_effets_démoniaques, str, "id")
            If ed Is Nothing Then Continue For
            If Not ed.type.Equals("manifestation majeure") Then Continue For
            Choix.liste_choix.Add("texte;" & ed.nom & ";" & ed.id)
        Next
        Choix.effet_choisi = "annuler"
        Choix.texte_choix = "Choisir la manifestation majeure à supprimer"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim tableau() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            Dim effet As String = nouveau_démon.effets_démoniaques.Item(tableau(2))
            nouveau_démon.liste_des_actions_annulables("étape 4") = Replace(nouveau_démon.liste_des_actions_annulables("étape 4"), effet, "")
            nouveau_démon.liste_des_actions_annulables("étape 4") = Replace(nouveau_démon.liste_des_actions_annulables("étape 4"), "//", "/")
            effet = Replace(effet, "++", "/")
            Oter_effet_démon(effet)

            ' mise à jour de l'affichage
            Afficher_démon()
        End If
    End Sub
    ''' <summary>
    ''' Offers unowned gifts whose type contains both "don mineur" and the current allegiance name,
    ''' then logs the choice under "étape 5".
    ''' </summary>
    Private Sub Bouton_ajout_don_mineur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_ajout_don_mineur.Click
        'choix du don mineur
        Choix.liste_choix.Clear()
        For Each ed As effets_démoniaques In W40KCG.liste_effets_démoniaques
            If nouveau_démon.effets_démoniaques.ContainsKey(ed.id) Then Continue For
            ' Contains is an ordinal substring test, so one type text can name several allegiances
            ' and still match each of them. Case differences, however, make it fail.
            If Not ed.type.Contains("don mineur") Then Continue For
            If Not ed.type.Contains(nouveau_démon.allégeance) Then Continue For
            Choix.liste_choix.Add("texte;" & ed.seuil & " : " & ed.nom & ";" & ed.id)
        Next
        Choix.texte_choix = "Déterminez le don mineur"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            'ajout au dictionnaire des effets démon
            Dim effet_a_affecter As String = ""
            Dim tableau() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            Dim effet As effets_démoniaques = Récupère_élément_par_param(W40KCG.liste_effets_démoniaques, tableau(2), "id")
            If Not effet Is Nothing Then
                effet_a_affecter = Ajouter_effet_démon(effet.effet)
                effet_a_affecter = Replace(effet_a_affecter, "/", "++")
            End If
            effet_a_affecter = "effet démoniaque;" & tableau(2) & "++" & effet_a_affecter
            nouveau_démon.effets_démoniaques.Add(tableau(2), effet_a_affecter)

            ' mise à jour de l'affichage
            If nouveau_démon.liste_des_actions_annulables.ContainsKey("étape 5") Then
                nouveau_démon.liste_des_actions_annulables("étape 5") &= "/" & effet_a_affecter
            Else
                nouveau_démon.liste_des_actions_annulables.Add("étape 5", effet_a_affecter)
            End If
            Afficher_démon()
        End If
    End Sub
    ''' <summary>
    ''' The removal list checks only "don mineur", not the allegiance, so it shows every owned minor
    ''' gift.
    ''' </summary>
    Private Sub Bouton_suppr_don_mineur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_suppr_don_mineur.Click
        'choix des dons
        Choix.liste_choix.Clear()
        For Each str As String In nouveau_démon.effets_démoniaques.Keys
            Dim ed As effets_démoniaques = Récupère_élément_par_param(W40KCG.liste_effets_démoniaques, str, "id")
            If ed Is Nothing Then Continue For
            If Not ed.type.Contains("don mineur") Then Continue For
            Choix.liste_choix.Add("texte;" & ed.nom & ";" & ed.id)
        Next
        Choix.effet_choisi = "annuler"
        Choix.texte_choix = "Choisir le don mineur à supprimer"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim tableau() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            Dim effet As String = nouveau_démon.effets_démoniaques.Item(tableau(2))
            ' Cuts the stored segment out of "étape 5" and then collapses the doubled separator,
            ' the same way manifestation removal handles "étape 4".
            nouveau_démon.liste_des_actions_annulables("étape 5") = Replace(nouveau_démon.liste_des_actions_annulables("étape 5"), effet, "")
            nouveau_démon.liste_des_actions_annulables("étape 5") = Replace(nouveau_démon.liste_des_actions_annulables("étape 5"), "//", "/")
            effet = Replace(effet, "++", "/")
            Oter_effet_démon(effet)

            ' mise à jour de l'affichage
            Afficher_démon()
        End If
    End Sub
    ''' <summary>
    ''' The wanted type is "don " followed by puissance: "majeur" gives "don majeur", "héraut" gives
    ''' "don héraut", and "mineur" gives "don mineur", which offers the same entries as the minor
    ''' gift button.
    ''' </summary>
    Private Sub Bouton_ajout_don_autre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_ajout_don_autre.Click
        'choix du don
        Choix.liste_choix.Clear()
        For Each ed As effets_démoniaques In W40KCG.liste_effets_démoniaques
            If nouveau_démon.effets_démoniaques.ContainsKey(ed.id) Then Continue For
            If Not ed.type.Contains("don " & nouveau_démon.puissance) Then Continue For
            If Not ed.type.Contains(nouveau_démon.allégeance) Then Continue For
            Choix.liste_choix.Add("texte;" & ed.seuil & " : " & ed.nom & ";" & ed.id)
        Next
        Choix.texte_choix = "Déterminez le don majeur"
        ' Heralds get their own prompt; every other power keeps the "don majeur" wording.
        If nouveau_démon.puissance.Equals("héraut") Then Choix.texte_choix = "Déterminez le don de héraut"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            'ajout au dictionnaire des effets démon
            Dim effet_a_affecter As String = ""
            Dim tableau() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            Dim effet As effets_démoniaques = Récupère_élément_par_param(W40KCG.liste_effets_démoniaques, tableau(2), "id")
            If Not effet Is Nothing Then
                effet_a_affecter = Ajouter_effet_démon(effet.effet)
                effet_a_affecter = Replace(effet_a_affecter, "/", "++")
            End If
            effet_a_affecter = "effet démoniaque;" & tableau(2) & "++" & effet_a_affecter
            nouveau_démon.effets_démoniaques.Add(tableau(2), effet_a_affecter)

            ' mise à jour de l'affichage
            If nouveau_démon.liste_des_actions_annulables.ContainsKey("étape 5") Then
                nouveau_démon.liste_des_actions_annulables("étape 5") &= "/" & effet_a_affecter
            Else
                nouveau_démon.liste_des_actions_annulables.Add("étape 5", effet_a_affecter)
            End If
            Afficher_démon()
        End If
    End Sub
    ''' <summary>
    ''' Removal filters on the same "don " plus puissance text, again without checking the
    ''' allegiance, and edits "étape 5".
    ''' </summary>
    Private Sub Bouton_suppr_don_autre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_suppr_don_autre.Click
        'choix des dons
        Choix.liste_choix.Clear()
        For Each str As String In nouveau_démon.effets_démoniaques.Keys
            Dim ed As effets_démoniaques = Récupère_élément_par_param(W40KCG.liste_effets_démoniaques, str, "id")
            If ed Is Nothing Then Continue For
            If Not ed.type.Contains("don " & nouveau_démon.puissance) Then Continue For
            Choix.liste_choix.Add("texte;" & ed.nom & ";" & ed.id)
        Next
        Choix.effet_choisi = "annuler"
        Choix.texte_choix = "Choisir le don majeur à supprimer"
        If nouveau_démon.puissance.Equals("héraut") Then Choix.texte_choix = "Choisir le don de héraut à supprimer"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim tableau() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            Dim effet As String = nouveau_démon.effets_démoniaques.Item(tableau(2))
            nouveau_démon.liste_des_actions_annulables("étape 5") = Replace(nouveau_démon.liste_des_actions_annulables("étape 5"), effet, "")
            nouveau_démon.liste_des_actions_annulables("étape 5") = Replace(nouveau_démon.liste_des_actions_annulables("étape 5"), "//", "/")
            effet = Replace(effet, "++", "/")
            Oter_effet_démon(effet)

            ' mise à jour de l'affichage
            Afficher_démon()
        End If
    End Sub
End Class
