' Saves the character shown on the form to a text file of key=value lines under Data\persos. The
' save handler reads the form's controls and the form-level lists and values in a fixed sequence,
' and appends one line per value to a list. It writes that list to a .tmp file in ISO-8859-1. It
' then copies the .tmp file to the final .perso name, asking before it overwrites an existing
' character, and deletes the .tmp file. The file-level Option Compare Text makes every = and <>
' string comparison in this code case-insensitive; the .Equals calls stay ordinal and
' case-sensitive.
Option Compare Text

Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Text

Partial Public Class DH_perso
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the character in three phases: it collects every value into liste_sauvegarde, it
    ''' writes that list to "&lt;name&gt;.tmp", and it promotes the .tmp file to
    ''' "&lt;name&gt;.perso". The order of the Add calls is the order of lines in the file. Any code
    ''' that reads the file back depends on that sequence and on the key names. If building the list
    ''' throws, the Finally still closes the writer, but the promotion step never runs and the .tmp
    ''' file is left in place.
    ''' </summary>
    Private Sub ToolStrip_bouton_sauvegarder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_bouton_sauvegarder.Click 'on sauvegarde le perso

        Dim carr As String
        Dim traits As String
        Dim text_traits As String
        Dim notes As String
        Dim attr As String
        Dim accs As String
        Dim liste_sauvegarde As New List(Of String)
        Dim compteur As Integer
        Dim nom_fichier As String
        Dim nouveau_nom As String
        Dim ext_chargees As String
        Dim réponse_remplacer As MsgBoxResult

        ' The bar runs from 0 to 100 and advances by 12.5 at eight checkpoints. Value is an
        ' Integer, so each sum is rounded when it is assigned.
        ProgressBar1.Visible = True
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        ProgressBar1.Value = 0

        ' The file name is the character name in lower case, so "Bob" and "BOB" map to the same
        ' file. An empty name falls back to "sans nom", both here and in the "nom=" line.
        If TextBox_nom.Text <> "" Then
            nom_fichier = StrConv(TextBox_nom.Text, VbStrConv.Lowercase)
        Else
            nom_fichier = "sans nom"
        End If

        ' The writer is created before the Try, so a failure to open the file (for example, a
        ' missing Data\persos folder) leaves this handler before any of the later steps. False
        ' truncates any .tmp file left over from an earlier failed save.
        Dim writer As StreamWriter = New StreamWriter("Data\persos\" & nom_fichier & ".tmp", False, System.Text.Encoding.GetEncoding("ISO-8859-1"))
        Try

        'On charge le nom
        liste_sauvegarde.Add("jeu=" & jeu)
        ' Stores the running application's assembly version next to the game key.
        liste_sauvegarde.Add("version=" & My.Application.Info.Version.ToString)
        If TextBox_nom.Text <> "" Then
            liste_sauvegarde.Add("nom=" & TextBox_nom.Text)
        Else
            liste_sauvegarde.Add("nom=sans nom")
        End If

        'On charge les extensions
        ext_chargees = ""
        ' Builds a ";"-separated list of the active extensions that belong to the current game.
        ' The extension's jeu is compared with .Equals against the lower-cased jeu, so this match
        ' is case-sensitive and the stored value must already be lower case.
        For compteur = 0 To W40KCG.extensions.Count - 1
            If W40KCG.extensions(compteur).actif = True And W40KCG.extensions(compteur).jeu.Equals(StrConv(jeu, VbStrConv.Lowercase)) Then
                ' The separator is added before every entry except the first, so the list has no
                ' leading or trailing ";".
                If Not ext_chargees.Equals("") Then
                    ext_chargees = ext_chargees & ";"
                End If
                ' An extension whose code is "00" is identified by its name in lower case; any
                ' other extension is identified by its code.
                If Not W40KCG.extensions(compteur).code.Equals("00") Then
                    ext_chargees = ext_chargees & W40KCG.extensions(compteur).code
                Else
                    ext_chargees = ext_chargees & StrConv(W40KCG.extensions(compteur).nom, VbStrConv.Lowercase)
                End If
            End If
        Next compteur
        ' Removes the code "50" only when a separator comes before it. For example, "01;50;02"
        ' becomes "01;02", but a list that starts with "50" keeps it.
        ext_chargees = Replace(ext_chargees, ";50", "")
        liste_sauvegarde.Add("extensions=" & ext_chargees)

        ' An unselected combo has SelectedItem Nothing, which equals "" in a VB string comparison,
        ' so these optional keys are simply left out rather than written empty.
        If ComboBox_type_nom.SelectedItem <> "" Then liste_sauvegarde.Add("type_nom=" & ComboBox_type_nom.SelectedItem)
        If ComboBox_particularité.SelectedItem <> "" Then liste_sauvegarde.Add("particularité_physique=" & ComboBox_particularité.SelectedItem)
        If ComboBox_sexe.SelectedItem <> "" Then liste_sauvegarde.Add("sexe=" & ComboBox_sexe.SelectedItem)
        If TextBox_age.Text <> "" Then liste_sauvegarde.Add("age=" & TextBox_age.Text)
        If TextBox_peau.Text <> "" Then liste_sauvegarde.Add("peau=" & TextBox_peau.Text)
        If TextBox_cheveux.Text <> "" Then liste_sauvegarde.Add("cheveux=" & TextBox_cheveux.Text)
        If TextBox_yeux.Text <> "" Then liste_sauvegarde.Add("yeux=" & TextBox_yeux.Text)

        If texte_cc.Text <> "" Then liste_sauvegarde.Add("jet_cc=" & texte_cc.Text)
        If texte_ct.Text <> "" Then liste_sauvegarde.Add("jet_ct=" & texte_ct.Text)
        If texte_f.Text <> "" Then liste_sauvegarde.Add("jet_f=" & texte_f.Text)
        If texte_e.Text <> "" Then liste_sauvegarde.Add("jet_e=" & texte_e.Text)
        If texte_ag.Text <> "" Then liste_sauvegarde.Add("jet_ag=" & texte_ag.Text)
        If texte_int.Text <> "" Then liste_sauvegarde.Add("jet_int=" & texte_int.Text)
        If texte_per.Text <> "" Then liste_sauvegarde.Add("jet_per=" & texte_per.Text)
        If texte_fm.Text <> "" Then liste_sauvegarde.Add("jet_fm=" & texte_fm.Text)
        If texte_soc.Text <> "" Then liste_sauvegarde.Add("jet_soc=" & texte_soc.Text)

        ' Unlike the jet_ lines above, the base_ and divers_ values are written even when they are
        ' empty, so these keys are always present.
        liste_sauvegarde.Add("base_cc=" & base_cc.Text)
        liste_sauvegarde.Add("base_ct=" & base_ct.Text)
        liste_sauvegarde.Add("base_f=" & base_f.Text)
        liste_sauvegarde.Add("base_e=" & base_e.Text)
        liste_sauvegarde.Add("base_ag=" & base_ag.Text)
        liste_sauvegarde.Add("base_int=" & base_int.Text)
        liste_sauvegarde.Add("base_per=" & base_per.Text)
        liste_sauvegarde.Add("base_fm=" & base_fm.Text)
        liste_sauvegarde.Add("base_soc=" & base_soc.Text)

        liste_sauvegarde.Add("divers_cc=" & divers_cc.Text)
        liste_sauvegarde.Add("divers_ct=" & divers_ct.Text)
        liste_sauvegarde.Add("divers_f=" & divers_f.Text)
        liste_sauvegarde.Add("divers_e=" & divers_e.Text)
        liste_sauvegarde.Add("divers_ag=" & divers_ag.Text)
        liste_sauvegarde.Add("divers_int=" & divers_int.Text)
        liste_sauvegarde.Add("divers_per=" & divers_per.Text)
        liste_sauvegarde.Add("divers_fm=" & divers_fm.Text)
        liste_sauvegarde.Add("divers_soc=" & divers_soc.Text)

        ' A CheckState concatenates as its numeric value: 0 for unchecked, 1 for checked and 2 for
        ' indeterminate. Each characteristic has four advance boxes.
        liste_sauvegarde.Add("amel_cc1=" & CheckBox_cc1.CheckState)
        liste_sauvegarde.Add("amel_cc2=" & CheckBox_cc2.CheckState)
        liste_sauvegarde.Add("amel_cc3=" & CheckBox_cc3.CheckState)
        liste_sauvegarde.Add("amel_cc4=" & CheckBox_cc4.CheckState)
        liste_sauvegarde.Add("amel_ct1=" & CheckBox_ct1.CheckState)
        liste_sauvegarde.Add("amel_ct2=" & CheckBox_ct2.CheckState)
        liste_sauvegarde.Add("amel_ct3=" & CheckBox_ct3.CheckState)
        liste_sauvegarde.Add("amel_ct4=" & CheckBox_ct4.CheckState)
        liste_sauvegarde.Add("amel_f1=" & CheckBox_f1.CheckState)
        liste_sauvegarde.Add("amel_f2=" & CheckBox_f2.CheckState)
        liste_sauvegarde.Add("amel_f3=" & CheckBox_f3.CheckState)
        liste_sauvegarde.Add("amel_f4=" & CheckBox_f4.CheckState)
        liste_sauvegarde.Add("amel_e1=" & CheckBox_e1.CheckState)
        liste_sauvegarde.Add("amel_e2=" & CheckBox_e2.CheckState)
        liste_sauvegarde.Add("amel_e3=" & CheckBox_e3.CheckState)
        liste_sauvegarde.Add("amel_e4=" & CheckBox_e4.CheckState)
        liste_sauvegarde.Add("amel_ag1=" & CheckBox_ag1.CheckState)
        liste_sauvegarde.Add("amel_ag2=" & CheckBox_ag2.CheckState)
        liste_sauvegarde.Add("amel_ag3=" & CheckBox_ag3.CheckState)
        liste_sauvegarde.Add("amel_ag4=" & CheckBox_ag4.CheckState)
        liste_sauvegarde.Add("amel_int1=" & CheckBox_int1.CheckState)
        liste_sauvegarde.Add("amel_int2=" & CheckBox_int2.CheckState)
        liste_sauvegarde.Add("amel_int3=" & CheckBox_int3.CheckState)
        liste_sauvegarde.Add("amel_int4=" & CheckBox_int4.CheckState)
        liste_sauvegarde.Add("amel_per1=" & CheckBox_per1.CheckState)
        liste_sauvegarde.Add("amel_per2=" & CheckBox_per2.CheckState)
        liste_sauvegarde.Add("amel_per3=" & CheckBox_per3.CheckState)
        liste_sauvegarde.Add("amel_per4=" & CheckBox_per4.CheckState)
        liste_sauvegarde.Add("amel_fm1=" & CheckBox_fm1.CheckState)
        liste_sauvegarde.Add("amel_fm2=" & CheckBox_fm2.CheckState)
        liste_sauvegarde.Add("amel_fm3=" & CheckBox_fm3.CheckState)
        liste_sauvegarde.Add("amel_fm4=" & CheckBox_fm4.CheckState)
        liste_sauvegarde.Add("amel_soc1=" & CheckBox_soc1.CheckState)
        liste_sauvegarde.Add("amel_soc2=" & CheckBox_soc2.CheckState)
        liste_sauvegarde.Add("amel_soc3=" & CheckBox_soc3.CheckState)
        liste_sauvegarde.Add("amel_soc4=" & CheckBox_soc4.CheckState)

        ' Each characteristic's multiplier and bonus come from form-level values rather than
        ' controls. Note that per is written before ag here, which differs from the order of the
        ' blocks above.
        liste_sauvegarde.Add("multipl_cc=" & multipl_cc)
        liste_sauvegarde.Add("bonus_cc=" & bonus_cc)
        liste_sauvegarde.Add("multipl_ct=" & multipl_ct)
        liste_sauvegarde.Add("bonus_ct=" & bonus_ct)
        liste_sauvegarde.Add("multipl_f=" & multipl_f)
        liste_sauvegarde.Add("bonus_f=" & bonus_f)
        liste_sauvegarde.Add("multipl_e=" & multipl_e)
        liste_sauvegarde.Add("bonus_e=" & bonus_e)
        liste_sauvegarde.Add("multipl_per=" & multipl_per)
        liste_sauvegarde.Add("bonus_per=" & bonus_per)
        liste_sauvegarde.Add("multipl_ag=" & multipl_ag)
        liste_sauvegarde.Add("bonus_ag=" & bonus_ag)
        liste_sauvegarde.Add("multipl_int=" & multipl_int)
        liste_sauvegarde.Add("bonus_int=" & bonus_int)
        liste_sauvegarde.Add("multipl_fm=" & multipl_fm)
        liste_sauvegarde.Add("bonus_fm=" & bonus_fm)
        liste_sauvegarde.Add("multipl_soc=" & multipl_soc)
        liste_sauvegarde.Add("bonus_soc=" & bonus_soc)

        liste_sauvegarde.Add("mod_taille=" & mod_taille)
        liste_sauvegarde.Add("pts_destin=" & TextBox_destin.Text)

        liste_sauvegarde.Add("description_corpulence=" & Label_desc_corp.Text)
        liste_sauvegarde.Add("taille=" & TextBox_taille.Text)
        liste_sauvegarde.Add("poids=" & TextBox_poids.Text)
        liste_sauvegarde.Add("pts_blessures=" & TextBox_blessures.Text)
        liste_sauvegarde.Add("pts_corruption=" & TextBox_corruption.Text)
        liste_sauvegarde.Add("pts_folie=" & TextBox_folie.Text)

        ' The initiative bonus and the speed multiplier are form-level values; their text form is
        ' whatever the field's type converts to.
        liste_sauvegarde.Add("bonus_init=" & bonus_init)
        liste_sauvegarde.Add("multi_vitesse=" & multi_vitesse)

        ' The divination name and its description text are written together or not at all.
        If ComboBox_divination.SelectedItem <> "" Then
            liste_sauvegarde.Add("divination_impériale=" & ComboBox_divination.SelectedItem)
            liste_sauvegarde.Add("texte_divination_impériale=" & Label_divination_description.Text)
        End If

        ' The notes list is flattened into a single line, with items joined by ";" in list order.
        ' For example, the items "a" and "b" give "notes=a;b", and an empty list gives "notes=".
        notes = ""
        For compteur = 0 To ListBox_notes.Items.Count - 1
            If compteur <> 0 Then
                notes = notes & ";"
            End If
            notes = notes + ListBox_notes.Items(compteur)
        Next compteur
        liste_sauvegarde.Add("notes=" & notes)

        ProgressBar1.Value = ProgressBar1.Value + 12.5

        ' The home world is saved only after its validation button has been disabled. A world that
        ' is picked in the combo but not confirmed is not stored.
        If ComboBox_monde_origine.SelectedItem <> "" And bouton_valide_monde_origine.Enabled = False Then
            liste_sauvegarde.Add("monde_origine=" & ComboBox_monde_origine.SelectedItem)
        End If
        If ComboBox_origine.SelectedItem <> "" Then
            liste_sauvegarde.Add("origine=" & ComboBox_origine.SelectedItem)
        End If

        liste_sauvegarde.Add("xp_total=" & Label_xp_total.Text)
        liste_sauvegarde.Add("xp_actuel=" & Label_xp_actuel.Text)

        ' carr stays empty unless the career has been confirmed (its validation button is
        ' disabled), so "carriere=" is always written. The history group's title is stored
        ' whenever a career is selected, confirmed or not.
        carr = ""
        If ComboBox_carriere.SelectedItem <> "" Then
            If bouton_valide_carriere.Enabled = False Then
                carr = ComboBox_carriere.SelectedItem
            End If
            liste_sauvegarde.Add("intitulé_historique=" & GroupBox_historique.Text)
        End If
        liste_sauvegarde.Add("carriere=" & carr)

        ' "?" marks an empty career path. Otherwise the same key is repeated once per step, in
        ' list order.
        If cheminement_professionnel.Count = 0 Then
            liste_sauvegarde.Add("cheminement_professionnel=?")
        Else
            For i = 0 To cheminement_professionnel.Count - 1
                liste_sauvegarde.Add("cheminement_professionnel=" & cheminement_professionnel(i))
            Next i
        End If

        ' Each career-plan entry is written as key=value after the prefix, giving two "=" signs on
        ' the line. The reader must split on the first "=" and then on the next one.
        For i = 0 To dico_carriere.Count - 1
            liste_sauvegarde.Add("plan_de_carriere=" & dico_carriere.Keys(i) & "=" & dico_carriere.Values(i))
        Next i

        ' Replacement careers use the same "prefix=key=value" layout as the career plan.
        For i = 0 To dico_carriere_remplacement.Count - 1
            liste_sauvegarde.Add("carriere_remplacement=" & dico_carriere_remplacement.Keys(i) & "=" & dico_carriere_remplacement.Values(i))
        Next i

        liste_sauvegarde.Add("rang=" & rang)
        liste_sauvegarde.Add("titre=" & Label_titre.Text)
        If Label_débouchés_promo.Text <> "" Then
            liste_sauvegarde.Add("débouchés=" & Label_débouchés_promo.Text)
        End If

        ' Promotion choices and their outlets are stored as two separate lists of repeated keys,
        ' each in its own order.
        For i = 0 To liste_choix_promotions.Count - 1
            liste_sauvegarde.Add("choix_promotion=" & liste_choix_promotions(i))
        Next i
        For i = 0 To liste_choix_promotions_debouchés.Count - 1
            liste_sauvegarde.Add("choix_promotion_débouchés=" & liste_choix_promotions_debouchés(i))
        Next i
        liste_sauvegarde.Add("prise_promo_alter=" & prise_promo_alter.ToString)

        ' The loop runs only when dico_cout_carriere is non-empty, but it counts over
        ' tableau_cout_carriere and reads dico_cout_carriere at the same index i. Each line holds
        ' a label followed by four costs, in the order simple, intermédiaire, qualifié, expert.
        If dico_cout_carriere.Count <> 0 Then
            For i = 0 To tableau_cout_carriere.Count - 1
                liste_sauvegarde.Add("cout_carac=" & dico_cout_carriere(i) & "=" & tableau_cout_carriere(i).simple & "=" & tableau_cout_carriere(i).intermédiaire & "=" & tableau_cout_carriere(i).qualifié & "=" & tableau_cout_carriere(i).expert)
            Next i
        End If

        traits = ""
        text_traits = ""
        ' The traits and their descriptions are two parallel list boxes joined position by
        ' position. ListBox_desc_traits needs at least as many items as ListBox_traits, or the
        ' indexing here throws.
        For i = 0 To ListBox_traits.Items.Count - 1
            If i <> 0 Then
                traits = traits & ";"
                text_traits = text_traits & ";"
            End If
            traits = traits + ListBox_traits.Items(i)
            text_traits = text_traits + ListBox_desc_traits.Items(i)
        Next i
        liste_sauvegarde.Add("traits=" & traits)
        liste_sauvegarde.Add("texte_traits=" & text_traits)

        ' The history's name, text and cost are saved only when a history is selected.
        ' prise_historique is written in every case.
        If ComboBox_historique.SelectedItem <> "" Then
            liste_sauvegarde.Add("historique=" & ComboBox_historique.SelectedItem)
            liste_sauvegarde.Add("texte_historique=" & TextBox_desc_historique.Text)
            liste_sauvegarde.Add("cout_historique=" & Label_cout_historique.Text)
        End If
        liste_sauvegarde.Add("prise_historique=" & prise_historique.ToString)

        ' The lived-experience fields use the combo's Text rather than SelectedItem, and are
        ' written even when empty.
        liste_sauvegarde.Add("xp_vécues=" & ComboBox_xp_vecues.Text)
        liste_sauvegarde.Add("texte_xp_vécues=" & TextBox_xp_vécues.Text)
        liste_sauvegarde.Add("cout_xp_vécues=" & Label_cout_xp_vécues.Text)

        ' The elite advance's name, description and cost are written together, and only when one
        ' is selected.
        If ComboBox_amélioration_élite.SelectedItem <> "" Then
            liste_sauvegarde.Add("amélioration_élite=" & ComboBox_amélioration_élite.SelectedItem)
            liste_sauvegarde.Add("texte_amélioration_élite=" & TextBox_desc_amélioration_élite.Text)
            liste_sauvegarde.Add("cout_amélioration_élite=" & Label_cout_amélioration_élite.Text)
        End If

        If ComboBox_assermentation.SelectedItem <> "" Then
            liste_sauvegarde.Add("assermentation=" & ComboBox_assermentation.SelectedItem)
            liste_sauvegarde.Add("texte_assermentation=" & TextBox_desc_assermentation.Text)
        Else
            'On initialise la valeur pour éviter qu'il ne prenne la suivante dans le fichier
            liste_sauvegarde.Add("assermentation=")
        End If

        ProgressBar1.Value = ProgressBar1.Value + 12.5


        ' Each skill becomes six "="-separated fields: name, base/advanced, characteristic, rank,
        ' bonus/malus and the talentueux flag. A field that contains "=" would shift the fields
        ' after it for anything that splits the line on "=".
        For i = 0 To competences_perso.Count - 1
            liste_sauvegarde.Add("compétence=" & competences_perso(i).nom & "=" & competences_perso(i).base_avancee & "=" & competences_perso(i).carac & "=" & competences_perso(i).rang & "=" & competences_perso(i).bonus_malus & "=" & competences_perso(i).talentueux)
        Next i

        ' Career skills that can be bought keep their name, rank and cost. index_comps follows
        ' them.
        For i = 0 To comps_achetables_perso.Count - 1
            liste_sauvegarde.Add("compétence_de_carriere=" & comps_achetables_perso(i).nom & "=" & comps_achetables_perso(i).rang & "=" & comps_achetables_perso(i).cout)
        Next i

        liste_sauvegarde.Add("index_comps=" & index_comps)

        For i = 0 To traits_achetables_perso.Count - 1
            liste_sauvegarde.Add("traits_carrière=" & traits_achetables_perso(i).nom & "=" & traits_achetables_perso(i).rang & "=" & traits_achetables_perso(i).cout)
        Next i

        ProgressBar1.Value = ProgressBar1.Value + 12.5

        ' The loop starts at index 1, so the first entry of talents_perso is never written. The
        ' fields on this line are separated by ";" instead of "=".
        For i = 1 To talents_perso.Count - 1
            liste_sauvegarde.Add("talent=" & talents_perso(i).nom & ";" & talents_perso(i).cout & ";" & talents_perso(i).nb_pris & ";" & talents_perso(i).nb_max & ";" & talents_perso(i).condition)
        Next i
        For i = 0 To liste_talents_interdits.Count - 1
            liste_sauvegarde.Add("talent_interdit=" & liste_talents_interdits(i))
        Next i

        ProgressBar1.Value = ProgressBar1.Value + 12.5

        ' Implants and equipment are written in lower case, one line per item.
        For i = 0 To ListBox_implants_cyber.Items.Count - 1
            liste_sauvegarde.Add("implant=" & StrConv(ListBox_implants_cyber.Items(i), VbStrConv.Lowercase))
        Next i

        For i = 0 To ListBox_equipement.Items.Count - 1
            liste_sauvegarde.Add("équipement=" & StrConv(ListBox_equipement.Items(i), VbStrConv.Lowercase))
        Next

        ' Empty "attributs" and "accessoires" cells are turned into empty strings. StrConv then
        ' lower-cases the whole line, including the name, quality and notes, and a trailing "="
        ' closes the last field.
        For i = 0 To DataGrid_armes.RowCount - 1
            attr = ""
            accs = ""
            If DataGrid_armes.Rows(i).Cells("attributs").Value IsNot Nothing Then
                attr = StrConv(DataGrid_armes.Rows(i).Cells("attributs").Value, VbStrConv.Lowercase)
            End If
            If DataGrid_armes.Rows(i).Cells("accessoires").Value IsNot Nothing Then
                accs = StrConv(DataGrid_armes.Rows(i).Cells("accessoires").Value, VbStrConv.Lowercase)
            End If
            liste_sauvegarde.Add(StrConv("arme=" & DataGrid_armes.Rows(i).Cells("nom").Value & "=" & attr & "=" & accs & "=" & DataGrid_armes.Rows(i).Cells("qualité").Value & "=" & DataGrid_armes.Rows(i).Cells("notes_armes").Value, VbStrConv.Lowercase) & "=")
        Next i

        ' Each armour becomes eleven "="-separated fields. Name, type, head, arm, leg and price
        ' are lower-cased; body, availability, quality and notes are written as they are. The
        ' weight passes through localize before it is written.
        For i = 0 To DataGrid_armures.RowCount - 1
            liste_sauvegarde.Add("armure=" & StrConv(DataGrid_armures.Rows(i).Cells("nom_armure").Value, VbStrConv.Lowercase) & "=" & StrConv(DataGrid_armures.Rows(i).Cells("type_armure").Value, VbStrConv.Lowercase) & "=" & StrConv(DataGrid_armures.Rows(i).Cells("pa_tête").Value, VbStrConv.Lowercase) & "=" & StrConv(DataGrid_armures.Rows(i).Cells("pa_bras").Value, VbStrConv.Lowercase) & "=" & DataGrid_armures.Rows(i).Cells("pa_corps").Value & "=" & StrConv(DataGrid_armures.Rows(i).Cells("pa_jambes").Value, VbStrConv.Lowercase) & "=" & localize(DataGrid_armures.Rows(i).Cells("poids_armure").Value) & "=" & StrConv(DataGrid_armures.Rows(i).Cells("prix_armure").Value, VbStrConv.Lowercase) & "=" & DataGrid_armures.Rows(i).Cells("dispo_armure").Value & "=" & DataGrid_armures.Rows(i).Cells("qualité_armure").Value & "=" & DataGrid_armures.Rows(i).Cells("notes_armures").Value)
        Next i

        ' These are the armour points currently shown on the sheet for each location, with
        ' separate left and right limbs, written as displayed.
        liste_sauvegarde.Add("pa_tête=" & label_pa_tête.Text)
        liste_sauvegarde.Add("pa_bras_droit=" & label_pa_bras_droit.Text)
        liste_sauvegarde.Add("pa_bras_gauche=" & label_pa_bras_gauche.Text)
        liste_sauvegarde.Add("pa_corps=" & label_pa_corps.Text)
        liste_sauvegarde.Add("pa_jambe_droite=" & label_pa_jambe_droite.Text)
        liste_sauvegarde.Add("pa_jambe_gauche=" & label_pa_jambe_gauche.Text)
        liste_sauvegarde.Add("trônes=" & Textbox_Trones.Text)
        liste_sauvegarde.Add("revenus=" & Label_revenus.Text)
        liste_sauvegarde.Add("classe_revenus=" & classe_revenus)

        ProgressBar1.Value = ProgressBar1.Value + 12.5

        ' Minor powers and disciplines are written one per line. The disciplines still waiting to
        ' be chosen follow them as choix_disciplines.
        For i = 0 To ListBox_pouvoirs_mineurs.Items.Count - 1
            liste_sauvegarde.Add("pouvoir_mineur=" & ListBox_pouvoirs_mineurs.Items(i))
        Next i

        For i = 0 To ListBox_disciplines.Items.Count - 1
            liste_sauvegarde.Add("discipline=" & ListBox_disciplines.Items(i))
        Next i
        For i = 0 To liste_disciplines_à_choisir.Count - 1
            liste_sauvegarde.Add("choix_disciplines=" & liste_disciplines_à_choisir(i))
        Next i

        ' Only the second level of the tree is saved: each child node's text becomes a "pouvoir"
        ' line. The top-level nodes, which group the powers, are not written.
        For i = 0 To TreeView_pouvoirs_discipline.Nodes.Count - 1
            For t = 0 To TreeView_pouvoirs_discipline.Nodes(i).Nodes.Count - 1
                liste_sauvegarde.Add("pouvoir=" & TreeView_pouvoirs_discipline.Nodes(i).Nodes(t).Text)
            Next t
        Next i
        For i = 0 To liste_pouvoirs_discipline_à_choisir.Count - 1
            liste_sauvegarde.Add("choix_pouvoirs=" & liste_pouvoirs_discipline_à_choisir(i))
        Next i

        ProgressBar1.Value = ProgressBar1.Value + 12.5

        'AJOUT DES MALIGNITES
        For i = 0 To ListBox_malignités.Items.Count - 1
            liste_sauvegarde.Add("malignité=" & ListBox_malignités.Items(i))
            liste_sauvegarde.Add("desc_malignité=" & ListBox_effets_malignités.Items(i))
        Next i

        ' The characteristics already tested for corruption are written one per line, in list
        ' order.
        For i = 0 To liste_des_caracs_testées_pour_corruption.Count - 1
            liste_sauvegarde.Add("caracs_testées_corruption=" & liste_des_caracs_testées_pour_corruption(i))
        Next i

        ' Mutations follow the same name and description pairing as malignancies.
        ' ListBox_effets_mutations needs at least as many items as ListBox_mutations.
        For i = 0 To ListBox_mutations.Items.Count - 1
            liste_sauvegarde.Add("mutation=" & ListBox_mutations.Items(i))
            liste_sauvegarde.Add("desc_mutation=" & ListBox_effets_mutations.Items(i))
        Next i
        For i = 0 To liste_mutation_à_choisir.Count - 1
            liste_sauvegarde.Add("choix_mutation=" & liste_mutation_à_choisir(i))
        Next i
        ' Natural armour is written for four locations; arms and legs each have a single value.
        liste_sauvegarde.Add("armure_naturelle_tête=" & armure_naturelle_tête)
        liste_sauvegarde.Add("armure_naturelle_bras=" & armure_naturelle_bras)
        liste_sauvegarde.Add("armure_naturelle_corps=" & armure_naturelle_corps)
        liste_sauvegarde.Add("armure_naturelle_jambes=" & armure_naturelle_jambes)

        ' Three collections are read at the same index: the trouble names, their effects and
        ' dico_troubles_persos. The dictionary entry is written as key;value. All three need at
        ' least as many entries as ListBox_troubles has items.
        For i = 0 To ListBox_troubles.Items.Count - 1
            liste_sauvegarde.Add("troubles=" & ListBox_troubles.Items(i))
            liste_sauvegarde.Add("desc_troubles=" & ListBox_effets_troubles.Items(i))
            liste_sauvegarde.Add("dico_troubles=" & dico_troubles_persos.Keys(i) & ";" & dico_troubles_persos.Values(i))
        Next i
        For i = 0 To liste_trouble_à_choisir.Count - 1
            liste_sauvegarde.Add("choix_troubles=" & liste_trouble_à_choisir(i))
        Next i

        ProgressBar1.Value = ProgressBar1.Value + 12.5

        ' The lines reach the file exactly in the order they were added to the list above.
        For i = 0 To liste_sauvegarde.Count - 1
            writer.WriteLine(liste_sauvegarde(i))
        Next i

        ProgressBar1.Value = ProgressBar1.Value + 12.5
        Finally
            ' Closing the writer flushes the .tmp file before it is copied below, and it also runs
            ' when list building throws.
            writer.Close()
        End Try

        ' The existence check uses the lower-cased name, so any character whose name differs only
        ' in case counts as the same file.
        If File.Exists("Data\persos\" & nom_fichier & ".perso") = True Then
            réponse_remplacer = MsgBox("Un personnage avec ce nom existe déjà, voulez-vous le remplacer ?" & vbLf & vbCr & "Cliquez sur OUI pour écraser le fichier" & vbLf & vbCr & "Cliquez sur NON pour enregistrer en tant que nouveau personnage", MsgBoxStyle.YesNo)
            If réponse_remplacer = MsgBoxResult.Yes Then
                ' The current .perso file is first copied to .bak, replacing any earlier backup.
                ' The new .tmp file then overwrites the .perso file and is deleted.
                File.Copy("Data\persos\" & nom_fichier & ".perso", "Data\persos\" & nom_fichier & ".bak", True)
                File.Copy("Data\persos\" & nom_fichier & ".tmp", "Data\persos\" & nom_fichier & ".perso", True)
                File.Delete("Data\persos\" & nom_fichier & ".tmp")
                MsgBox("Le personnage a été sauvegarder sous Data\persos\" & nom_fichier & ".perso")
            Else
                ' Looks for the first free numbered name, starting at 1. For example, if "bob
                ' (1).perso" already exists, the loop moves on to "bob (2)". If that file does not
                ' exist, the save goes to "bob (2).perso".
                compteur = 1
                nouveau_nom = nom_fichier & " (" & (compteur) & ")"
                Do While File.Exists("Data\persos\" & nouveau_nom & ".perso") = True
                    compteur += 1
                    nouveau_nom = nom_fichier & " (" & (compteur) & ")"
                Loop
                File.Copy("Data\persos\" & nom_fichier & ".tmp", "Data\persos\" & nouveau_nom & ".perso", True)
                File.Delete("Data\persos\" & nom_fichier & ".tmp")
                MsgBox("Le fichier a été renommé en " & nouveau_nom & ".perso")
            End If
        Else
            ' When no file has the name yet, the .tmp file is copied to its final name and then
            ' removed.
            File.Copy("Data\persos\" & nom_fichier & ".tmp", "Data\persos\" & nom_fichier & ".perso", True)
            File.Delete("Data\persos\" & nom_fichier & ".tmp")
            MsgBox("Le personnage a été sauvegarder sous Data\persos\" & nom_fichier & ".perso")
        End If
        ' The bar is hidden only when the save completes, because an exception anywhere above
        ' skips this line.
        ProgressBar1.Visible = False
    End Sub


End Class
