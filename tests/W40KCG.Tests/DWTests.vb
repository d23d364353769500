Imports W40KCG

''' <summary>
''' The DW character sheet driven as a user does: Nouveau perso with DW chosen, characteristics,
''' chapter and speciality, XP, weapon and armour, then save, close, open again and print.
''' </summary>
Public Class DWTests

    ''' <summary>
    ''' Each call reads the form's default instance again, and Visual Basic replaces a disposed
    ''' default instance with a new one; this is why the reopen test calls Fiche() again rather than
    ''' reusing the form it closed.
    ''' </summary>
    Private Shared ReadOnly Fiche As Func(Of DW_perso) = Function() Global.W40KCG.My.MyProject.Forms.DW_perso


    ''' <summary>Nouveau perso, with DW chosen, as a user does.</summary>
    Private Shared Function Nouveau() As DW_perso
        ' The game is switched only when another one is current, so tests that run one after
        ' another under DW do not pay for the switch again.
        If Not Global.W40KCG.params.jeu.Equals("DW") Then Choisir_jeu("DW")
        ' The close item is enabled only while a character is open, so a sheet left open by an
        ' earlier test is closed first and each test starts from an empty sheet.
        If Principal().FermerPersoToolStripMenuItem.Enabled Then Fermer()
        Principal().NouveauPersoToolStripMenuItem.PerformClick()
        ' DoEvents lets the messages from the click run before the sheet is read back.
        Application.DoEvents()
        Return Fiche()
    End Function

    ''' <summary>Fermer perso, without saving.</summary>
    Private Shared Sub Fermer()
        ' Non is passed as the answer to whatever the close action asks, so nothing is written to
        ' Data/persos.
        Avec(Sub() Principal().FermerPersoToolStripMenuItem.PerformClick(), Non)
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks a button of the sheet with its tab shown, as a user does.</summary>
    Private Shared Sub Cliquer(bouton As Control)
        ' The button's parents are walked up to its TabPage; the button must therefore sit on a
        ' page of the sheet's tab control.
        Dim page As Control = bouton
        Do Until TypeOf page Is TabPage
            page = page.Parent
        Loop
        ' Button.PerformClick raises Click only when the button can be selected, which a button on
        ' a hidden tab page cannot; selecting its page first makes the click take effect.
        Fiche().TabControl_perso.SelectedTab = page
        Application.DoEvents()
        CType(bouton, IButtonControl).PerformClick()
    End Sub

    ''' <summary>
    ''' Calls a protected OnXxx method by reflection, for events such as a double click or a grid
    ''' cell click that have no public Perform method. The single element of the argument array is
    ''' the EventArgs the event needs.
    ''' </summary>
    Private Shared Sub Déclencher(contrôle As Control, méthode As String, args As EventArgs)
        contrôle.GetType.GetMethod(méthode, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(contrôle, {args})
    End Sub

    ''' <summary>
    ''' Chapter, with its first chapter accessory, then speciality, as the tab offers them.
    ''' </summary>
    Private Shared Sub Chapitre_et_spécialité(f As DW_perso, spécialité As String)
        ' The name must match an item of the combo exactly, including case, or nothing is
        ' selected.
        f.ComboBox_chapitre.SelectedItem = "Lions De Cendre"
        ' The answer "cape de cendre" picks the chapter accessory that the later tests expect on
        ' the sheet and in the PDF.
        Avec(Sub() Cliquer(f.bouton_valide_chapitre), Choisir("cape de cendre"))
        f.ComboBox_spécialité.SelectedItem = spécialité
        Avec(Sub() Cliquer(f.bouton_valide_spécialité))
    End Sub

    ''' <summary>Buys, with a double click, the first advance of the XP tab whose text contains texte.</summary>
    Private Shared Sub Acheter(f As DW_perso, texte As String)
        f.TabControl_perso.SelectedTab = f.xp_promos
        ' The lists are tried in this order, so the first match in an enabled list wins, even when
        ' a later list offers the same text. A disabled list is skipped, because a locked list
        ' does not sell.
        For Each liste In {f.ListBox_améliorations_sm, f.ListBox_améliorations_dw, f.ListBox_améliorations_chapitre, f.ListBox_améliorations_spécialité}
            ' texte is read by late binding on the list items, and the match is a case-sensitive
            ' Contains, so a short text such as "Force" can match "Force +10" before "Force +5".
            Dim a = liste.Items.Cast(Of Object).FirstOrDefault(Function(x) x.texte.Contains(texte))
            If a Is Nothing OrElse Not liste.Enabled Then Continue For
            liste.SelectedItem = a
            Déclencher(liste, "OnDoubleClick", EventArgs.Empty)
            ' Only one advance is bought per call.
            Return
        Next
        Assert.Fail("amélioration introuvable : " & texte)
    End Sub

    <Fact>
    Public Sub Nouveau_perso_tire_ses_caractéristiques()
        Dim f = Nouveau()
        Cliquer(f.caracs_aleat)
        For Each boîte In {f.texte_cc, f.texte_ct, f.texte_f, f.texte_e, f.texte_ag, f.texte_int, f.texte_per, f.texte_fm, f.texte_soc}
            ' Each rolled characteristic is checked against the 2 to 20 range.
            Assert.InRange(CInt(boîte.Text), 2, 20)
        Next
        ' The total is 30 plus the typed characteristic; for example, a rolled 7 in agility shows
        ' 37.
        Assert.Equal(30 + CInt(f.texte_ag.Text), CInt(f.label_total_ag.Text))
        ' Typing 12 gives a total of 30 + 12 = 42, and the bonus is the tens digit of that total,
        ' 4.
        f.texte_f.Text = "12"
        Assert.Equal("42", f.label_total_f.Text)
        Assert.Equal("4", f.label_bonus_f.Text)
        Fermer()
    End Sub

    <Fact>
    Public Sub Une_spécialité_que_le_chapitre_interdit_est_refusée_tant_que_la_case_est_cochée()
        Dim f = Nouveau()
        f.ComboBox_chapitre.SelectedItem = "Lions De Cendre"
        Avec(Sub() Cliquer(f.bouton_valide_chapitre), Choisir("sceau de serment"))
        ' Once validated, the chapter combo is locked.
        Assert.False(f.ComboBox_chapitre.Enabled)
        Assert.Equal("Sceau De Serment", f.Label_accessoire_chapitre.Text)
        ' With the limitation box checked, the list no longer offers a speciality that this
        ' chapter forbids.
        Assert.DoesNotContain("Archiviste", f.ComboBox_spécialité.Items.Cast(Of String))
        f.ComboBox_spécialité.SelectedItem = "Archiviste"
        Assert.False(f.bouton_valide_spécialité.Enabled)
        ' Unchecking the box lifts the limitation. The speciality is then chosen again, and only
        ' after that does the validate button become enabled.
        f.CheckBox_respect_limitation_chapitre_spécialité.Checked = False
        f.ComboBox_spécialité.SelectedItem = "Archiviste"
        Assert.True(f.bouton_valide_spécialité.Enabled)
        Fermer()
    End Sub

    <Fact>
    Public Sub Une_spécialité_choisie_ôte_les_chapitres_qui_l_interdisent()
        Dim f = Nouveau()
        f.ComboBox_spécialité.SelectedItem = "Apothicaire"
        Avec(Sub() Cliquer(f.bouton_valide_spécialité))
        ' This works in the other direction: a validated speciality removes from the chapter list
        ' any chapter that forbids it, while allowed chapters stay listed.
        Assert.DoesNotContain("Gardiens D'acier", f.ComboBox_chapitre.Items.Cast(Of String))
        Assert.Contains("Lions De Cendre", f.ComboBox_chapitre.Items.Cast(Of String))
        Fermer()
    End Sub

    <Fact>
    Public Sub Chapitre_et_spécialité_apportent_leurs_effets_et_leurs_améliorations()
        Dim f = Nouveau()
        Chapitre_et_spécialité(f, "Apothicaire")
        ' The strength total of 35 becomes the reference value for the XP test below.
        Assert.Equal("35", f.label_total_f.Text)
        Assert.Contains("Medicae", f.ListBox_competences.Items.Cast(Of String))
        Assert.Contains("Soins De Campagne", f.ListBox_talents.Items.Cast(Of String))
        Assert.Equal("Cape De Cendre", f.Label_accessoire_chapitre.Text)
        ' The chapter advances list is enabled only after a chapter has been validated.
        Assert.True(f.ListBox_améliorations_chapitre.Enabled)
        Assert.Contains(f.ListBox_améliorations_chapitre.Items.Cast(Of Object), Function(a) a.texte.Contains("Intimidation"))
        Assert.Contains(f.ListBox_améliorations_spécialité.Items.Cast(Of Object), Function(a) a.texte.Contains("Medicae"))
        ' A single undo takes back the last step, the speciality, together with its skills,
        ' talents and advances, while the chapter stays.
        f.ToolStripButton_annuler.PerformClick()
        Assert.True(f.ComboBox_spécialité.Enabled)
        Assert.DoesNotContain("Soins De Campagne", f.ListBox_talents.Items.Cast(Of String))
        Assert.Empty(f.ListBox_améliorations_spécialité.Items)
        Fermer()
    End Sub

    ''' <summary>
    ''' Spending XP: a skill, a talent and a characteristic advance bought with a double click,
    ''' each paid from the XP left; undo gives the last one back.
    ''' </summary>
    <Fact>
    Public Sub Dépenser_l_xp_achète_compétence_talent_et_caractéristique()
        Dim f = Nouveau()
        Chapitre_et_spécialité(f, "Apothicaire")
        Acheter(f, "Compétence Vigilance")
        ' The XP figure rises as advances are bought: 12000 after chapter and speciality, 12100
        ' after Vigilance.
        Assert.Equal("12100", f.Label_xp_actuel.Text)
        Assert.Contains("Vigilance", f.ListBox_competences.Items.Cast(Of String))
        Acheter(f, "Talent Ambidextre")
        Acheter(f, "Force")
        ' After the talent and the strength advance it reads 12900. Undoing the strength gives
        ' 12400, so strength cost 500 and Ambidextre 300.
        Assert.Equal("12900", f.Label_xp_actuel.Text)
        Assert.Contains("Ambidextre", f.ListBox_talents.Items.Cast(Of String))
        Assert.Equal("40", f.label_total_f.Text)
        ' The first strength advance ticks the first strength box and adds 5 to the total, which
        ' goes from 35 to 40.
        Assert.True(f.CheckBox_f_1.Checked)
        f.ToolStripButton_annuler.PerformClick()
        Assert.Equal("35", f.label_total_f.Text)
        Assert.Equal("12400", f.Label_xp_actuel.Text)
        ' The undone advance is back in the marine advances list, ready to be bought again.
        Assert.Contains(f.ListBox_améliorations_sm.Items.Cast(Of Object), Function(a) a.texte.Contains("Force"))
        Fermer()
    End Sub

    ''' <summary>A power bought with XP costs what the power chosen costs.</summary>
    <Fact>
    Public Sub Un_pouvoir_acheté_coûte_le_prix_du_pouvoir_choisi()
        Dim f = Nouveau()
        f.ComboBox_chapitre.SelectedItem = "Gardiens D'acier"
        Avec(Sub() Cliquer(f.bouton_valide_chapitre))
        f.ComboBox_spécialité.SelectedItem = "Archiviste"
        Avec(Sub() Cliquer(f.bouton_valide_spécialité))
        f.TabControl_perso.SelectedTab = f.xp_promos
        ' The power advance comes from the speciality list, which is why the list is read only
        ' after Archiviste is validated.
        f.ListBox_améliorations_spécialité.SelectedItem = f.ListBox_améliorations_spécialité.Items.Cast(Of Object).First(Function(a) a.texte.Contains("Pouvoir"))
        ' The dialog answer picks which power is bought, and it is this choice that sets the cost:
        ' the XP goes from 12000 to 12400.
        Avec(Sub() Déclencher(f.ListBox_améliorations_spécialité, "OnDoubleClick", EventArgs.Empty), Choisir("bouclier mental"))
        Assert.Equal("12400", f.Label_xp_actuel.Text)
        ' The powers tree is flattened to its second level. The first power shown is already on
        ' the sheet after the Archiviste speciality; the bought one comes after it.
        Assert.Equal({"Trait De Foudre", "Bouclier Mental"}, f.TreeView_pouvoirs.Nodes.Cast(Of TreeNode).SelectMany(Function(n) n.Nodes.Cast(Of TreeNode)).Select(Function(n) n.Text))
        Fermer()
    End Sub

    ''' <summary>
    ''' Undoing a bonus trait without effect takes back that trait only, not the effect of the
    ''' trait granted before it.
    ''' </summary>
    <Fact>
    Public Sub Annuler_un_trait_sans_effet_garde_l_effet_du_trait_précédent()
        Dim f = Nouveau()
        f.texte_f.Text = "12"
        f.ComboBox_trait_bonus.SelectedItem = "Force Surnaturelle"
        Cliquer(f.Bouton_valider_trait_bonus)
        ' With strength 12 the bonus is 4 (total 42); the trait raises it to 8.
        Assert.Equal("8", f.label_bonus_f.Text)
        f.ComboBox_trait_bonus.SelectedItem = "Sens Aiguisés"
        Cliquer(f.Bouton_valider_trait_bonus)
        Assert.Contains("Sens Aiguisés", f.ListBox_traits.Items.Cast(Of String))
        f.ToolStripButton_annuler.PerformClick()
        Assert.DoesNotContain("Sens Aiguisés", f.ListBox_traits.Items.Cast(Of String))
        ' The undo takes back the second trait only, so the bonus granted by the first trait stays
        ' at 8.
        Assert.Equal("8", f.label_bonus_f.Text)
        Fermer()
    End Sub

    <Fact>
    Public Sub La_spécialité_donne_les_blessures()
        Dim f = Nouveau()
        ' Before a speciality is chosen, the wounds show 0.
        Assert.Equal("0", f.Label_blessures.Text)
        f.ComboBox_spécialité.SelectedItem = "Marine D'assaut"
        Avec(Sub() Cliquer(f.bouton_valide_spécialité))
        ' The speciality sets the wounds, and the test accepts any value from 19 to 23, which lets
        ' a roll take part in the result.
        Assert.InRange(CInt(f.Label_blessures.Text), 19, 23)
        Fermer()
    End Sub

    ''' <summary>
    ''' A mark of manufacture advance brings a signature bolter; its name and quality, edited in
    ''' the marks tab, go to the weapon and into the saved file; undo takes mark and weapon back.
    ''' </summary>
    <Fact>
    Public Sub Une_marque_de_fabrique_achetée_se_modifie_s_enregistre_et_s_annule()
        ' This is the path the save writes for this name; the Finally block removes it whatever
        ' the test outcome.
        Dim fichier As String = "Data/persos/frère orsino.dw"
        Dim f = Nouveau()
        Try
            f.TextBox_nom.Text = "Frère Orsino"
            Chapitre_et_spécialité(f, "Apothicaire")
            Acheter(f, "Marque de fabrique")
            ' The mark of manufacture costs 500: the XP goes from 12000 to 12500 and returns to
            ' 12000 on undo.
            Assert.Equal("12500", f.Label_xp_actuel.Text)
            f.TabControl_perso.SelectedTab = f.marques_fabrique
            ' The signature weapon is the first entry of the marks combo, and it is read in its
            ' own tab.
            f.ComboBox_marques_de_fabrique.SelectedIndex = 0
            Assert.Equal("bolter astartes", f.Label_nom_marque.Text)
            Assert.Equal("10", f.Label_cout_max_marque.Text)
            ' The new name is typed into the Choix dialog, which is then validated by its own
            ' button.
            Avec(Sub() f.bouton_modifier_nom_marque.PerformClick(), Sub(c As Choix)
                                                                     c.TextBox_texte_choix.Text = "colère d'orsino"
                                                                     c.bouton_valide_choix.PerformClick()
                                                                 End Sub)
            Avec(Sub() f.bouton_modifier_qualité_marque.PerformClick(), Choisir("de maître"))
            f.bouton_enregistrer_marque_de_fabrique.PerformClick()
            Dim arme = f.DataGridView_armes.Rows(0)
            ' The grid shows the edited name and quality with their first letters capitalised, and
            ' the damage as given here.
            Assert.Equal({"Colère d'orsino", "De Maître", "1d10+11"}, {arme.Cells("nom_arme").Value, arme.Cells("qualité_arme").Value, arme.Cells("dégâts_arme").Value})
            Avec(Sub() f.ToolStripButton_sauvegarder.PerformClick(), OK)
            ' The saved file keeps the name as typed, in lower case, as an attribute.
            Assert.Contains("nom=""colère d'orsino""", File.ReadAllText(fichier))
            f.ToolStripButton_annuler.PerformClick()
            ' A single undo removes both the mark and its weapon row.
            Assert.Empty(f.ComboBox_marques_de_fabrique.Items)
            Assert.Equal(0, f.DataGridView_armes.RowCount)
            Assert.Equal("12000", f.Label_xp_actuel.Text)
            Fermer()
        Finally
            File.Delete(fichier)
        End Try
    End Sub

    ''' <summary>
    ''' With XP added, advances bought up to promotion 3 open the marine d'assaut's advanced
    ''' speciality.
    ''' </summary>
    <Fact>
    Public Sub Avec_de_l_xp_les_améliorations_mènent_à_la_promotion_3_et_à_la_spécialité_avancée()
        Dim f = Nouveau()
        Chapitre_et_spécialité(f, "Marine D'assaut")
        ' 10000 XP is added first, so that the whole chain of advances can be paid for.
        f.TextBox_montant_xp.Text = "10000"
        Cliquer(f.bouton_ajout_xp)
        ' The texts are short fragments, so their order matters: "Vigilance (" buys the skill
        ' itself before "Vigilance +10" can be offered.
        For Each texte In {"Vigilance (", "Vigilance +10", "Ambidextre", "Force +5", "Marque", "Intimidation", "universelles", "warp"}
            Acheter(f, texte)
        Next
        ' After these purchases the character is at promotion 2, and the advanced speciality stays
        ' locked.
        Assert.Equal("2", f.Label_promotion.Text)
        Assert.False(f.bouton_spé_avancée.Enabled)
        For Each texte In {"Capacité de combat +5", "Endurance +5", "Force +10"}
            Acheter(f, texte)
        Next
        ' Three more advances reach promotion 3, which enables the advanced speciality button.
        Assert.Equal("3", f.Label_promotion.Text)
        Avec(Sub() Cliquer(f.bouton_spé_avancée), Choisir("maître des lames"))
        Assert.Equal("Maître des lames", f.Label_spé_avancée.Text)
        Fermer()
    End Sub

    <Fact>
    Public Sub Une_arme_et_une_armure_portée_s_affichent()
        Dim f = Nouveau()
        Avec(Sub() Cliquer(f.bouton_ajout_arme_distance), Choisir("bolter astartes"))
        Assert.Equal("Bolter astartes", f.DataGridView_armes.Rows(0).Cells("nom_arme").Value)
        ' The armour is set up through a chain of Choix answers: the armour, its quality, then its
        ' history entries, which appear joined in the grid.
        Avec(Sub() Cliquer(f.bouton_ajouter_armure), Choisir("armure énergétique"), Choisir("de base"), Choisir("marquée"), Choisir("cicatrices"), Choisir("trophée"))
        Dim grille = f.DataGridView_armures
        Assert.Equal("Marquée par le feu, trophée de guerre", grille.Rows(0).Cells("historiques_armure").Value)
        ' Armour that is only added protects nothing: body armour points stay at 0.
        Assert.Equal("0", f.Label_pa_corps.Text)
        ' Clicking the worn cell of row 0 puts the armour on, and the body armour points and
        ' armour name follow it.
        Déclencher(grille, "OnCellClick", New DataGridViewCellEventArgs(grille.Columns("armure_portée").Index, 0))
        Assert.Equal("10", f.Label_pa_corps.Text)
        Assert.Equal("Armure énergétique astartes", f.Label_nom_armure_corps.Text)
        Fermer()
    End Sub

    <Fact>
    Public Sub Un_attribut_ajouté_par_la_grille_des_armes_s_affiche()
        Dim f = Nouveau()
        Avec(Sub() Cliquer(f.bouton_ajout_arme_distance), Choisir("bolter astartes"))
        Dim grille = f.DataGridView_armes
        ' Clicking the add-attribute cell opens a Choix dialog. The chosen attribute is appended
        ' to the weapon's existing attributes, separated by a comma.
        Avec(Sub() Déclencher(grille, "OnCellClick", New DataGridViewCellEventArgs(grille.Columns("ajout_attribut_arme").Index, 0)), Choisir("fiable"))
        Assert.Equal("Déchirante, fiable", grille.Rows(0).Cells("attributs_arme").Value)
        Fermer()
    End Sub

    <Fact>
    Public Sub Un_passé_choisi_remplace_le_texte_du_passé_et_reste_choisi()
        Dim f = Nouveau()
        Chapitre_et_spécialité(f, "Apothicaire")
        ' Text typed by hand is replaced as soon as a background is chosen.
        f.TextBox_passé.Text = "Mon propre passé"
        f.ComboBox_passé.SelectedItem = "Enfant Des Ruches"
        Assert.Equal("Recruté dans les bas-fonds d'une cité-ruche.", f.TextBox_passé.Text)
        ' An unrelated button is clicked to check that the background choice and its text survive
        ' a refresh of the sheet.
        Cliquer(f.bouton_ajout_xp)
        Assert.Equal("Enfant Des Ruches", f.ComboBox_passé.SelectedItem)
        Assert.Equal("Recruté dans les bas-fonds d'une cité-ruche.", f.TextBox_passé.Text)
        Fermer()
    End Sub

    ''' <summary>
    ''' Save writes Data/persos/nom.dw; after Fermer perso, Ouvrir perso lists it and opens it with
    ''' the same values.
    ''' </summary>
    <Fact>
    Public Sub Sauvegarder_fermer_et_rouvrir_garde_le_personnage()
        Dim fichier As String = "Data/persos/frère varro.dw"
        Dim f = Nouveau()
        ' Any earlier file is deleted, so that File.Exists afterwards proves this save wrote it.
        File.Delete(fichier)
        Try
            f.TextBox_nom.Text = "Frère Varro"
            f.texte_cc.Text = "15"
            Chapitre_et_spécialité(f, "Apothicaire")
            Avec(Sub() Cliquer(f.bouton_ajout_arme_distance), Choisir("bolter astartes"))
            ' A snapshot of the sheet as a single pipe-joined string. It includes the undo
            ' button's text and the count of marine advances, so that the undo state and the
            ' advance lists are compared too. Rows(0) needs the weapon added above.
            Dim valeurs = Function(g As DW_perso) String.Join("|", g.TextBox_nom.Text, g.label_total_cc.Text, g.label_total_f.Text, g.ComboBox_chapitre.Text, g.ComboBox_spécialité.Text,
                g.Label_accessoire_chapitre.Text, g.Label_xp_actuel.Text, g.ToolStripButton_annuler.Text, String.Join(",", g.ListBox_competences.Items.Cast(Of String)),
                String.Join(",", g.ListBox_talents.Items.Cast(Of String)), g.DataGridView_armes.Rows(0).Cells("nom_arme").Value, g.ListBox_améliorations_sm.Items.Count)
            Dim avant As String = valeurs(f)
            Avec(Sub() f.ToolStripButton_sauvegarder.PerformClick(), OK)
            Assert.True(File.Exists(fichier))
            Fermer()
            ' Closing hides the sheet; the reopened sheet is fetched again through Fiche().
            Assert.False(f.Visible)

            Principal().OuvrirPersoToolStripMenuItem.PerformClick()
            Dim liste = Application.OpenForms.OfType(Of liste_persos_v3).First()
            ' The list entries carry the file path as their id, in the same relative form as
            ' fichier.
            liste.Listbox_objets.SelectedItem = liste.Listbox_objets.Items.Cast(Of liste_associative_clef_valeur).First(Function(i) i.id = fichier)
            liste.Bouton_ok.PerformClick()
            Application.DoEvents()
            ' A new default instance is read here, because the earlier one was closed.
            f = Fiche()
            Assert.Equal(avant, valeurs(f))
            ' The reopened chapter stays validated, so its button remains disabled.
            Assert.False(f.bouton_valide_chapitre.Enabled)
            Fermer()
        Finally
            File.Delete(fichier)
        End Try
    End Sub

    <Fact>
    Public Sub Générer_le_pdf_écrit_la_feuille_du_personnage()
        Dim f = Nouveau()
        f.TextBox_nom.Text = "Frère Cassian"
        Chapitre_et_spécialité(f, "Apothicaire")
        Avec(Sub() f.ToolStripButton_générer_pdf.PerformClick(), OK)
        ' The PDF is named after the character in lower case, in the same folder as the saves.
        Dim lecteur As New iTextSharp.text.pdf.PdfReader("Data/persos/frère cassian.pdf")
        ' The form has no AcroForm entry in its catalog, so the output has no fillable form left.
        Assert.Null(lecteur.Catalog.Get(iTextSharp.text.pdf.PdfName.Acroform))
        Dim texte As String = ""
        ' Every indirect object is visited, and each stream is decompressed by GetStreamBytes and
        ' read as Windows-1252. The expected strings can therefore be found in the content
        ' streams.
        For i As Integer = 1 To lecteur.XrefSize - 1
            Dim flux = TryCast(lecteur.GetPdfObject(i), iTextSharp.text.pdf.PrStream)
            If flux IsNot Nothing Then texte &= Text.Encoding.GetEncoding(1252).GetString(iTextSharp.text.pdf.PdfReader.GetStreamBytes(flux))
        Next
        ' the sheet and one page for the chapter accessory's note
        Assert.Equal(2, lecteur.NumberOfPages)
        ' The reader is closed before the delete, so that it no longer holds the file.
        lecteur.Close()
        File.Delete("Data/persos/frère cassian.pdf")
        ' The last string is part of the accessory's note, which is printed on its own page.
        For Each attendu In {"Frère Cassian", "Lions De Cendre", "Apothicaire", "Medicae", "Soins De Campagne", "de cendre : +5 aux tests"}
            Assert.Contains(attendu, texte)
        Next
        Fermer()
    End Sub

End Class
