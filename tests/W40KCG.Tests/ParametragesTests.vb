Imports System.Xml

''' <summary>
''' Options, extensions, about box, conversion tools and alternative promotions.
''' </summary>
Public Class ParametragesTests

    ''' <summary>
    ''' Loads the file from disk on each call, so assertions see what the tool wrote rather than a
    ''' cached copy.
    ''' </summary>
    Private Shared Function Préférences() As XmlDocument
        Dim doc As New XmlDocument
        doc.Load("Data/prefs.xml")
        Return doc
    End Function

    <Fact>
    Public Sub Options_changent_le_jeu_de_départ_et_une_option_DH()
        Choisir_jeu("DH")
        ' The preferences are kept as text and written back in Finally, and DH is reloaded, so the
        ' changed starting game and option do not reach later tests.
        Dim avant As String = File.ReadAllText("Data/prefs.xml")
        Try
            ' menu_choisi is set before the settings window is built, so the window opens on that
            ' part.
            Principal().menu_choisi = "options"
            Dim fenêtre As New Global.W40KCG.parametrages
            fenêtre.Show()
            fenêtre.combobox_jeu.SelectedItem = "Rogue Trader"
            CType(fenêtre.GroupBox_options.Controls("combobox_limite_points_destin"), ComboBox).SelectedItem = "Non"
            ' Validating also writes the preferences file, which is read back next.
            fenêtre.extensions_valid.PerformClick()
            Dim doc As XmlDocument = Préférences()
            Assert.Equal("Rogue Trader", doc.SelectSingleNode("//options/jeu_de_départ/@valeur").Value)
            ' The combo shows "Non" but the file stores lowercase "non".
            Assert.Equal("non", doc.SelectSingleNode("//options/option_dh[@nom='limite_points_destin']/@valeur").Value)
            ' The in-memory option table holds the new value too, so no reload is needed.
            Assert.Equal("non", Principal().options_v3("limite_points_destin"))
        Finally
            File.WriteAllText("Data/prefs.xml", avant)
            Choisir_jeu("DH")
        End Try
    End Sub

    <Fact>
    Public Sub Une_extension_déchargée_disparaît_des_listes()
        Choisir_jeu("RT")
        Dim avant As String = File.ReadAllText("Data/prefs.xml")
        Try
            ' Before unloading, the RT weapon list holds an entry with id "02-arme01", checked for
            ' removal afterwards.
            Assert.Contains(Principal().liste_armes_roguetrader, Function(a) a.id = "02-arme01")
            Principal().menu_choisi = "extensions"
            Dim fenêtre As New Global.W40KCG.parametrages
            fenêtre.Show()
            ' the base book can't be unticked
            Assert.False(CType(fenêtre.Controls("checkbox_rt01"), CheckBox).AutoCheck)
            CType(fenêtre.Controls("checkbox_rt02"), CheckBox).Checked = False
            fenêtre.extensions_valid.PerformClick()
            ' Validation reloads the data in the background, so the test waits for the loader
            ' before checking the list.
            Attendre_chargement()
            Assert.DoesNotContain(Principal().liste_armes_roguetrader, Function(a) a.id = "02-arme01")
            ' Other weapons remain, so the reload dropped only the extension's entries and did not
            ' empty the list.
            Assert.NotEmpty(Principal().liste_armes_roguetrader)
            ' The loaded flag is stored as the text "False".
            Assert.Equal("False", Préférences().SelectSingleNode("//extensions/extension[@id='rt02']/@chargée").Value)
        Finally
            File.WriteAllText("Data/prefs.xml", avant)
            ' Restoring the file does not reset the in-memory flags, so every extension is marked
            ' loaded before RT is reloaded.
            Principal().liste_extensions_v3.ForEach(Sub(x) x.chargée = True)
            Choisir_jeu("RT")
        End Try
    End Sub

    <Fact>
    Public Sub A_propos_montre_la_version_et_l_historique()
        ' Called only to set the working directory and start the main window that the about box
        ' reads from.
        Principal()
        Dim fenêtre As New Global.W40KCG.about
        Assert.Equal("4.31.0.0", fenêtre.label_version.Text)
        Assert.Contains("4.31 : ", fenêtre.historique.Text)
        Assert.Contains("refonte des données", fenêtre.historique.Text)
    End Sub

    <Fact>
    Public Sub Un_ancien_perso_est_converti_en_xml()
        Choisir_jeu("RT")
        Dim ancien As String = "Data/persos/test conversion.perso"
        Dim converti As String = "Data/persos/test conversion.rt"
        ' A character in the old key=value format. Its close-combat roll of 12 is checked again
        ' after conversion.
        File.WriteAllLines(ancien, {"jeu=RT", "nom=test conversion", "age=30", "jet_cc=12", "carriere=libre-marchand", "xp=500=4500"})
        Try
            Dim fenêtre As New Global.W40KCG.outil_conversion_persos
            fenêtre.Show()
            ' The list shows the character name capitalised, so the button is found as "Test
            ' Conversion".
            Dim bouton As RadioButton = fenêtre.groupbox_liste_persos.Controls.OfType(Of RadioButton).Single(Function(r) r.Text = "Test Conversion")
            bouton.Checked = True
            Dim messages = Avec_messages(Sub() fenêtre.bouton_convertir.PerformClick())
            Assert.Contains(messages, Function(m) m.Contains("Conversion terminée"))
            Dim doc As New XmlDocument
            doc.Load(converti)
            Assert.Equal("perso_rt", doc.DocumentElement.Name)
            Assert.Equal("test conversion", doc.SelectSingleNode("//nom/@valeur").Value)
            ' a converted character is no longer offered
            Assert.Empty(fenêtre.groupbox_liste_persos.Controls.OfType(Of RadioButton).Where(Function(r) r.Text = "Test Conversion"))
            fenêtre.Close()
            ' the converted character opens in its sheet
            Principal().nom_perso_ouvert = converti
            Dim fiche = Global.W40KCG.My.MyProject.Forms.RT_perso_v3
            Avec_messages(Sub()
                              fiche.MdiParent = Principal()
                              fiche.Show()
                          End Sub)
            Assert.Equal("Test Conversion", fiche.TextBox_nom.Text)
            Assert.Equal("12", fiche.texte_cc.Text)
            ' Closing asks a question that is answered No here, and the sheet must then be hidden.
            Avec_messages(Sub() fiche.Close(), DialogResult.No)
            Assert.False(fiche.Visible)
        Finally
            ' Cleared so later sheets do not open this test's file.
            Principal().nom_perso_ouvert = Nothing
            File.Delete(ancien)
            File.Delete(converti)
        End Try
    End Sub

    <Fact>
    Public Sub Une_conversion_en_erreur_ne_bloque_pas_la_suivante()
        Choisir_jeu("RT")
        Dim cassé As String = "Data/persos/test cassé.perso"
        Dim ancien As String = "Data/persos/test conversion.perso"
        Dim converti As String = "Data/persos/test conversion.rt"
        ' a line without its value ends the first conversion with an error
        File.WriteAllLines(cassé, {"jeu=RT", "nom=test cassé", "age"})
        File.WriteAllLines(ancien, {"jeu=RT", "nom=test conversion", "age=30", "jet_cc=12", "carriere=libre-marchand", "xp=500=4500"})
        Try
            Dim fenêtre As New Global.W40KCG.outil_conversion_persos
            fenêtre.Show()
            ' A lazy query, re-run on each Single, so it always reads the buttons currently in the
            ' group box.
            Dim boutons = fenêtre.groupbox_liste_persos.Controls.OfType(Of RadioButton)
            boutons.Single(Function(r) r.Text = "Test Cassé").Checked = True
            ' The conversion error escapes from the click and ThrowsAny catches it. Avec_messages
            ' still stops its timer in its Finally.
            Assert.ThrowsAny(Of Exception)(Sub() Avec_messages(Sub() fenêtre.bouton_convertir.PerformClick()))
            boutons.Single(Function(r) r.Text = "Test Conversion").Checked = True
            ' The second conversion must succeed and write its file despite the earlier failure.
            Dim messages = Avec_messages(Sub() fenêtre.bouton_convertir.PerformClick())
            Assert.Contains(messages, Function(m) m.Contains("Conversion terminée"))
            Assert.True(File.Exists(converti))
            fenêtre.Close()
        Finally
            File.Delete(cassé)
            File.Delete(ancien)
            File.Delete(converti)
        End Try
    End Sub

    <Fact>
    Public Sub Le_convertisseur_de_données_liste_les_types_et_convertit_les_attributs()
        Choisir_jeu("RT")
        Dim livre As String = "Data/RT/test.book"
        Dim tempête As String = "Data/RT/02 - dans la tempête.xml"
        Dim avant As String = File.ReadAllText(tempête)
        ' Only the two data types named in the book are listed, each once, in order of first use.
        ' The desc line and the trailing blank line add no type.
        File.WriteAllLines(livre, {"desc=un livre", "arme=fusil", "armure=gilet", "arme=pistolet", ""})
        Try
            Dim fenêtre As New Global.W40KCG.outil_conversion_données
            fenêtre.Show()
            Assert.Equal({"arme", "armure"}, fenêtre.combobox_type_données.Items.Cast(Of String).ToArray)
            Dim messages = Avec_messages(Sub() fenêtre.bouton_convertir.PerformClick())
            ' Converting rewrites the book "02 - dans la tempête", whose text is saved beforehand
            ' and restored in Finally.
            Assert.Contains(messages, Function(m) m.Contains("2 lignes modifiées"))
            Assert.Contains("attributs=""dispersion/fiable""", File.ReadAllText(tempête))
            fenêtre.Close()
        Finally
            File.Delete(livre)
            File.WriteAllText(tempête, avant)
        End Try
    End Sub

    <Fact>
    Public Sub Les_promotions_alternatives_se_montrent_par_carrière()
        Choisir_jeu("DH")
        Dim fenêtre As New Global.W40KCG.Outil_promos_alter
        ' The career combo is filled when the window is built, before it is shown.
        Assert.NotEmpty(fenêtre.ComboBox_carrière.Items)
        Dim promo = Principal().liste_promotions_darkheresy.First(Function(p) p.alternative)
        ' The second ";"-field of the promotion's condition names a career, capitalised with
        ' majuscule to match the combo. For example, "carrière;explorator" gives "explorator".
        fenêtre.ComboBox_carrière.SelectedItem = Global.W40KCG.fonctions.majuscule(Split(promo.condition, ";")(1))
        ' Reads texts two levels down: each child of GroupBox2 and that child's own controls.
        Dim textes = fenêtre.GroupBox2.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.Cast(Of Control)).Select(Function(c) c.Text)
        Assert.Contains(textes, Function(t) t.ToLower.Contains(promo.nom))
        fenêtre.Close()
        ' the management window opens
        Dim gestion As New Global.W40KCG.Outil_gestion_promos_alter
        gestion.Show()
        Assert.True(gestion.Visible)
        gestion.Close()
    End Sub

    <Fact>
    Public Sub Les_promotions_alternatives_refusent_BC_et_rendent_le_choix_du_jeu()
        Choisir_jeu("BC")
        Try
            ' For BC the item must show exactly one message, naming Black Crusade, open no
            ' promotions window and leave game choice enabled.
            Dim messages = Avec_messages(Sub() Principal().VisualisationDesPromosAlterToolStripMenuItem.PerformClick())
            Assert.Equal(1, messages.Count)
            Assert.Contains("Black Crusade", messages(0))
            Assert.Empty(Principal().MdiChildren.OfType(Of Global.W40KCG.Outil_promos_alter))
            Assert.True(Principal().ChoixDuJeuToolStripMenuItem.Enabled)
        Finally
            Choisir_jeu("DH")
        End Try
    End Sub

    <Fact>
    Public Sub Les_promotions_alternatives_gardent_une_clause_fausse_malgré_une_alternative_vraie()
        Choisir_jeu("RT")
        ' RT careers are all from a human world, so the first clause fails for libre-marchand
        Dim promo As New Global.W40KCG.promotions_roguetrader With {.nom = "promo xenos", .rang = "2", .condition = "type_monde_origine;xenos/carrière;libre-marchand||carrière;explorator"}
        ' Added only to the in-memory list and removed in Finally, so no data file changes.
        Principal().liste_promotions_roguetrader.Add(promo)
        Try
            Principal().VisualisationDesPromosAlterToolStripMenuItem.PerformClick()
            Dim fenêtre = Principal().MdiChildren.OfType(Of Global.W40KCG.Outil_promos_alter).First
            fenêtre.ComboBox_carrière.SelectedItem = "Libre-marchand"
            ' Reads the lowercased texts two levels down in GroupBox2, as in the previous test.
            Dim textes = fenêtre.GroupBox2.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.Cast(Of Control)).Select(Function(c) c.Text.ToLower)
            ' A real promotion is still listed, showing the list is not simply empty. The added
            ' one must be absent even though one of its career alternatives names libre-marchand.
            Assert.Contains("négociant accompli", textes)
            Assert.DoesNotContain("promo xenos", textes)
            fenêtre.Close()
        Finally
            Principal().liste_promotions_roguetrader.Remove(promo)
            Choisir_jeu("DH")
        End Try
    End Sub

End Class
