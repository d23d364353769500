Imports W40KCG

''' <summary>
''' The RT character sheet driven as a user does: a new character, characteristics, origin path,
''' career, skill, talent, weapon, armour and XP, then save, close, open again and print.
''' </summary>
Public Class RTTests

    ''' <summary>
    ''' Reads the My.Forms default instance afresh on every call rather than keeping one reference,
    ''' because a closed form is disposed and the next read of the default instance yields a new
    ''' sheet.
    ''' </summary>
    Private Shared ReadOnly Fiche As Func(Of RT_perso_v3) = Function() Global.W40KCG.My.MyProject.Forms.RT_perso_v3


    ''' <summary>Opens the sheet as the main window and the character list do.</summary>
    Private Shared Function Ouvrir(Optional fichier As String = "") As RT_perso_v3
        ' If an earlier test left the sheet open it is closed first, so the file name and MDI
        ' parent below apply to a freshly loaded form.
        Choisir_jeu("RT")
        Dim fenêtre = Principal()
        If Fiche().Visible Then Fermer()
        ' The file name is set before Show, so it is already in place when the sheet loads.
        fenêtre.nom_perso_ouvert = fichier
        Fiche().MdiParent = fenêtre
        Fiche().Show()
        ' Lets the queued load and paint messages run before the test touches any control.
        Application.DoEvents()
        Return Fiche()
    End Function

    ''' <summary>Clicks a cell of a grid, as the mouse does.</summary>
    Private Shared Sub Cliquer(grille As DataGridView, ligne As Integer, colonne As String)
        ' OnCellClick is protected, so it is reached by reflection; invoking it raises CellClick
        ' for the named column's index and row without a real mouse or a visible grid.
        Dim clic = grille.GetType.GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        clic.Invoke(grille, {New DataGridViewCellEventArgs(grille.Columns(colonne).Index, ligne)})
    End Sub

    Private Shared Sub Fermer()
        ' The close goes through Avec with Non as its handler, the same shape used below for
        ' clicks that are followed by a box.
        Avec(Sub() Fiche().Close(), Non)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Rolls the characteristics, then walks the origin path from the home world to the
    ''' motivation and takes the career, as the origin tab offers them in turn.
    ''' </summary>
    Private Shared Sub Origines_et_carrière(f As RT_perso_v3)
        ' The characteristics are rolled before the path starts.
        f.caracs_aleat.PerformClick()
        f.TabControl1.SelectedTab = f.onglet_voie_origines
        ' The steps run in a fixed order from home world to career, each combo paired with the
        ' button that validates it.
        For Each étape In {New With {.combo = f.ComboBox_mondes_natals, .bouton = f.bouton_valide_monde_natal, .nom = "Hors-monde"},
                           New With {.combo = f.ComboBox_héritages, .bouton = f.bouton_valide_héritage, .nom = "Indigent"},
                           New With {.combo = f.ComboBox_appels_espace, .bouton = f.bouton_valide_appel_espace, .nom = "Dévot"},
                           New With {.combo = f.ComboBox_épreuves, .bouton = f.bouton_valide_épreuve, .nom = "Cataclysme"},
                           New With {.combo = f.ComboBox_motivations, .bouton = f.bouton_valide_motivation, .nom = "Fortune"},
                           New With {.combo = f.ComboBox_carrières, .bouton = f.bouton_valide_carrière, .nom = "Libre-marchand"}}
            ' Each combo must already be enabled by the step before it; the step name is the
            ' failure message, so a broken link in the chain is named.
            Assert.True(étape.combo.Enabled, étape.nom)
            étape.combo.SelectedItem = étape.nom
            Avec(Sub() étape.bouton.PerformClick())
        Next
    End Sub

    <Fact>
    Public Sub Nouveau_perso_tire_ses_caractéristiques()
        Dim f = Ouvrir()
        ' la grille des caractéristiques garde ses dix colonnes : le bouton reste visible sous elle
        Assert.True(f.caracs_aleat.Bottom <= f.FlowLayoutPanel1.ClientSize.Height)
        f.caracs_aleat.PerformClick()
        For Each boîte In {f.texte_cc, f.texte_ct, f.texte_f, f.texte_e, f.texte_ag, f.texte_int, f.texte_per, f.texte_fm, f.texte_soc}
            Assert.InRange(CInt(boîte.Text), 2, 20)
        Next
        ' An Agility total is 25 plus the rolled value.
        Assert.Equal(25 + CInt(f.texte_ag.Text), CInt(f.label_total_ag.Text))
        ' Typing 12 into Strength must update its total at once: 25 + 12 = 37.
        f.texte_f.Text = "12"
        Assert.Equal("37", f.label_total_f.Text)
        Fermer()
    End Sub

    <Fact>
    Public Sub La_voie_des_origines_mène_à_la_carrière_et_à_ses_améliorations()
        Dim f = Ouvrir()
        Origines_et_carrière(f)
        ' After the path the Perception total is 30 plus the rolled value, five more than the
        ' plain base of 25 seen for Agility.
        Assert.Equal(30 + CInt(f.texte_per.Text), CInt(f.label_total_per.Text))
        Assert.True(f.ListBox_competences.Items.Contains("Commandement"))
        Assert.True(f.ListBox_talents.Items.Contains("Formation aux armes de poing (universelles)"))
        Assert.Equal("Pistolet automatique", f.DataGridView_armes.Rows(0).Cells("nom_arme").Value)
        Assert.True(f.GroupBox_amélioration.Enabled)
        Assert.NotEmpty(f.ListBox_améliorations.Items)
        Fermer()
    End Sub

    <Fact>
    Public Sub Les_bonus_donnent_une_compétence_et_un_talent()
        Dim f = Ouvrir()
        f.TabControl1.SelectedTab = f.onglet_bonus
        f.ComboBox_competences_bonus.SelectedItem = "Esquive"
        ' The handler Choisir("esquive : +10") is passed after the click that validates the bonus
        ' skill.
        Avec(Sub() f.Bouton_valider_competences_bonus.PerformClick(), Choisir("esquive : +10"))
        Assert.True(f.ListBox_competences.Items.Contains("Esquive"))
        f.ComboBox_talent_bonus.SelectedItem = "Réflexes éclair"
        f.Bouton_valider_talent_bonus.PerformClick()
        Assert.True(f.ListBox_talents.Items.Contains("Réflexes éclair"))
        ' Undo must remove only the talent just added; the skill added before it is not checked.
        f.bouton_annule_dernière_action.PerformClick()
        Assert.False(f.ListBox_talents.Items.Contains("Réflexes éclair"))
        Fermer()
    End Sub

    <Fact>
    Public Sub Armes_et_armures_s_ajoutent_et_se_retirent()
        Dim f = Ouvrir()
        f.TabControl1.SelectedTab = f.onglet_équipement
        Avec(Sub() f.Bouton_ajout_arme_cac.PerformClick(), Choisir("sabre"))
        Avec(Sub() f.Bouton_ajout_armure.PerformClick(), Choisir("combinaison"))
        ' Row 0 of each grid is read, since the sheet opens with both grids empty.
        Assert.Equal("Sabre", f.DataGridView_armes.Rows(0).Cells("nom_arme").Value)
        Assert.Equal("Combinaison renforcée", f.DataGridView_armures.Rows(0).Cells("nom_armure").Value)
        ' une armure ajoutée n'est pas portée tant qu'on ne coche pas sa case
        Assert.Equal("0", f.label_pa_corps.Text)
        ' Clicking the worn cell marks the armour as worn, and the body armour points rise from 0
        ' to 3.
        Cliquer(f.DataGridView_armures, 0, "armure_portée")
        Assert.Equal("3", f.label_pa_corps.Text)
        ' A click on the delete column removes the weapon row, leaving the grid empty.
        Cliquer(f.DataGridView_armes, 0, "supprimer_arme")
        Assert.Equal(0, f.DataGridView_armes.RowCount)
        Fermer()
    End Sub

    <Fact>
    Public Sub Dépenser_de_l_xp_achète_une_amélioration_et_s_annule()
        Dim f = Ouvrir()
        Origines_et_carrière(f)
        f.TabControl1.SelectedTab = f.onglet_xp_promo
        ' Label_xp_actuel is read as the XP spent: buying the 100-XP raise adds 100 to it, and
        ' undo takes it back.
        Dim xp As Integer = CInt(f.Label_xp_actuel.Text)
        Dim total_soc As Integer = CInt(f.label_total_soc.Text)
        ' The list holds objects, so texte is read late-bound; the Sociability raise is located by
        ' its text prefix.
        f.ListBox_améliorations.SelectedIndex = f.ListBox_améliorations.Items.Cast(Of Object).ToList.FindIndex(Function(a) a.texte.StartsWith("Amélioration de caractéristique Sociabilité"))
        ' OnDoubleClick is protected and is invoked by reflection to raise DoubleClick, as the
        ' mouse would.
        Avec(Sub() f.ListBox_améliorations.GetType.GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.ListBox_améliorations, {EventArgs.Empty}))
        Assert.Equal(xp + 100, CInt(f.Label_xp_actuel.Text))
        Assert.Equal(total_soc + 5, CInt(f.label_total_soc.Text))
        Avec(Sub() f.bouton_annule_dernière_action.PerformClick())
        Assert.Equal(xp, CInt(f.Label_xp_actuel.Text))
        Assert.Equal(total_soc, CInt(f.label_total_soc.Text))
        Fermer()
    End Sub

    ''' <summary>Types the text in the Choix box and validates it.</summary>
    Private Shared Function Saisir(texte As String) As Action(Of Form)
        ' The returned handler casts its form to Choix, so it must only be handed that box; the
        ' text is filled in before validating.
        Return Sub(c As Form)
                   DirectCast(c, Choix).TextBox_texte_choix.Text = texte
                   DirectCast(c, Choix).bouton_valide_choix.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub Le_poste_d_équipage_choisi_n_apparaît_qu_une_fois()
        Dim f = Ouvrir()
        Origines_et_carrière(f)
        f.TabControl1.SelectedTab = f.onglet_xp_promo
        f.ComboBox_poste_equipage.SelectedItem = "Capitaine"
        f.bouton_valider_poste_equipage.PerformClick()
        ' Adding XP after the post is chosen must not add Capitaine to the combo a second time;
        ' the assert expects exactly one item.
        Avec(Sub() f.bouton_ajout_xp.PerformClick(), Saisir("100"))
        Assert.Equal({"Capitaine"}, f.ComboBox_poste_equipage.Items.Cast(Of String))
        Fermer()
    End Sub

    ''' <summary>
    ''' Paying 100 XP a point, 270 XP left removes at most 2 insanity points.
    ''' </summary>
    <Fact>
    Public Sub Diminuer_la_folie_en_payant_ne_dépasse_pas_l_xp_disponible()
        Dim f = Ouvrir()
        f.TabControl1.SelectedTab = f.onglet_mutation_folie
        Avec(Sub() f.Bouton_ajout_folie.PerformClick(), Saisir("5"))
        Assert.Equal("5", f.Label_score_folie.Text)
        f.TabControl1.SelectedTab = f.onglet_xp_promo
        ' The amount typed is 270 − total + spent, so that total − spent equals 270 afterwards;
        ' with 500 total and 400 spent, 170 is added, leaving 670 − 400 = 270.
        Avec(Sub() f.bouton_ajout_xp.PerformClick(), Saisir(CStr(270 - CInt(f.Label_xp_total.Text) + CInt(f.Label_xp_actuel.Text))))
        f.TabControl1.SelectedTab = f.onglet_mutation_folie
        Dim invite As String = ""
        ' Two handlers follow the click: one answers the first box with Oui or Yes, the next
        ' records the Choix prompt before typing 2.
        Avec(Sub() f.Bouton_diminuer_folie.PerformClick(), Bouton("Oui", "Yes"), Sub(c As Form)
                                                                                   invite = DirectCast(c, Choix).texte_choix
                                                                                   Saisir("2")(c)
                                                                               End Sub)
        ' With 270 XP left at 100 a point, the prompt caps the decrease at 2, and the score falls
        ' from 5 to 3.
        Assert.Contains("(maximum 2)", invite)
        Assert.Equal("3", f.Label_score_folie.Text)
        Assert.True(CInt(f.Label_xp_actuel.Text) <= CInt(f.Label_xp_total.Text))
        Fermer()
    End Sub

    <Fact>
    Public Sub Sauvegarder_fermer_ouvrir_et_imprimer_rendent_le_même_perso()
        ' The path is relative, so it resolves against the test's working directory.
        Dim fichier As String = "Data/persos/testeur rt.rt"
        Dim f = Ouvrir()
        ' The file is deleted first so that the existence check after saving proves this run wrote
        ' it.
        File.Delete(fichier)
        Origines_et_carrière(f)
        f.TextBox_nom.Text = "Testeur rt"
        f.TabControl1.SelectedTab = f.onglet_équipement
        Avec(Sub() f.Bouton_ajout_armure.PerformClick(), Choisir("combinaison"))
        Cliquer(f.DataGridView_armures, 0, "armure_portée")
        ' Joins the checked fields into one string, so a single assert compares the sheet before
        ' saving with the sheet reopened.
        Dim valeurs = Function(g As RT_perso_v3) String.Join("|", g.label_total_cc.Text, g.label_total_soc.Text, g.Label_blessures.Text, g.NumericUpDown_points_destin.Value,
            g.ComboBox_carrières.Text, g.ComboBox_mondes_natals.Text, g.ComboBox_motivations.Text, g.Label_xp_actuel.Text,
            String.Join(",", g.ListBox_competences.Items.Cast(Of String)), String.Join(",", g.ListBox_talents.Items.Cast(Of String)),
            g.DataGridView_armes.Rows(0).Cells("nom_arme").Value, g.DataGridView_armures.Rows(0).Cells("nom_armure").Value, g.label_pa_corps.Text, g.ListBox_améliorations.Items.Count)
        Dim avant As String = valeurs(f)
        Avec(Sub() f.Bouton_sauvegarder.PerformClick(), OK)
        Assert.True(File.Exists(fichier))
        Fermer()
        ' f still refers to the closed instance; the reopened sheet is a new default instance
        ' returned by Ouvrir.
        Assert.False(f.Visible)

        f = Ouvrir(fichier)
        ' The name typed as "Testeur rt" comes back with each word capitalised.
        Assert.Equal("Testeur Rt", f.TextBox_nom.Text)
        Assert.Equal(avant, valeurs(f))

        Avec(Sub() f.Bouton_générer_pdf.PerformClick(), OK)
        ' les champs aplatis sont écrits en clair dans les flux de la page
        Dim lecteur As New iTextSharp.text.pdf.PdfReader("Data/persos/testeur rt.pdf")
        ' A catalog with no AcroForm entry means the form fields were flattened into page content.
        Assert.Null(lecteur.Catalog.Get(iTextSharp.text.pdf.PdfName.Acroform))
        Dim texte As String = ""
        ' Object 0 heads the PDF free list, so the scan starts at 1; every stream found is read
        ' decompressed.
        For i = 1 To lecteur.XrefSize - 1
            Dim flux = TryCast(lecteur.GetPdfObject(i), iTextSharp.text.pdf.PrStream)
            ' Code page 28591 is ISO-8859-1, which maps each byte to one character, so accented
            ' text in the streams can be matched.
            If flux IsNot Nothing Then texte &= Text.Encoding.GetEncoding(28591).GetString(iTextSharp.text.pdf.PdfReader.GetStreamBytes(flux))
        Next
        lecteur.Close()
        ' The Perception total expected in the PDF is read from the reopened sheet.
        For Each attendu In {"Testeur Rt", "Libre-marchand", "Hors-monde", "Commandement", "Pistolet automatique", "Combinaison renforcée", f.label_total_per.Text}
            Assert.Contains(attendu, texte)
        Next
        Fermer()
        ' Both the save file and the PDF are removed, so later runs start without them.
        File.Delete(fichier)
        File.Delete("Data/persos/testeur rt.pdf")
    End Sub

End Class
