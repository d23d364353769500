''' <summary>
''' Outils menu: archetypes (outils_cartes_et_arch) and groups of player characters on the origin
''' path (outils_voies_et_arch).
''' </summary>
Public Class OutilsTests

    Private Shared Function Contrôles(ByVal parent As Control) As IEnumerable(Of Control)
        ' Flattens the control tree recursively, each parent before its children, so text boxes
        ' inside group boxes and panels are found too.
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Contrôles(c)))
    End Function

    <Fact>
    Public Sub Archétypes_liste_les_archétypes_DH_et_en_montre_un()
        Choisir_jeu("DH")
        Principal().ArchétypesToolStripMenuItem.PerformClick()
        ' The tool is the project's default instance, so it must be closed at the end for the next
        ' test to start fresh.
        Dim fenêtre = Global.W40KCG.My.MyProject.Forms.outils_cartes_et_arch
        Try
            ' Exactly these two archetypes, in this order. The save test empties the book
            ' afterwards so its saved archetype does not show up here.
            Assert.Equal({"Brute Des Ruches", "Cultiste"}, fenêtre.combobox_choix_arch.Items.Cast(Of String).ToArray)
            fenêtre.combobox_choix_arch.SelectedItem = "Cultiste"
            Dim textes = Contrôles(fenêtre).OfType(Of TextBox).Select(Function(t) t.Text).ToList
            ' Find with searchAllChildren reaches the box by name wherever it is nested.
            Assert.Equal("35", CType(fenêtre.Controls.Find("textbox_fm", True)(0), TextBox).Text)
            Assert.Equal("30", fenêtre.textbox_ag.Text)
            Assert.Contains("Esquive +10, Alphabétisation", textes)
            Assert.Contains("Formation Aux Armes De Poing (Laser)", textes)
            Assert.Contains("Murmure", textes)
            Assert.Contains("Pistolet Laser (1D10+2)", textes)
            Assert.Contains("Livre De Base", textes)
        Finally
            fenêtre.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Archétypes_un_archétype_sauvé_une_fois_revient_et_s_édite_en_place()
        Dim livre As String = "Data/DH/50 - perso.book"
        Dim outil As Global.W40KCG.outils_cartes_et_arch = Nothing
        Try
            Choisir_jeu("DH")
            Principal().ArchétypesToolStripMenuItem.PerformClick()
            outil = Global.W40KCG.My.MyProject.Forms.outils_cartes_et_arch
            outil.bouton_nouveau.PerformClick()
            outil.textbox_nom_arch.Text = "garde test"
            For Each c In {"cc", "ct", "f", "e", "ag", "int", "per", "fm", "soc"}
                ' Sets all nine characteristic boxes to 31. Agility is the fifth, which places it
                ' in the saved line.
                outil.Controls.Find("textbox_" & c, True)(0).Text = "31"
            Next
            ' The wounds box is not public, so it is reached through reflection on the form's
            ' field.
            CType(outil.GetType.GetField("textbox_blessures", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(outil), TextBox).Text = "9"
            ' The combo to use is found by content: the first whose items include "Xenos Minima".
            Contrôles(outil).OfType(Of ComboBox).First(Function(c) c.Items.Contains("Xenos Minima")).SelectedItem = "Xenos Minima"
            Assert.Equal({"Sauvegarde effectuée avec succès"}, Avec_messages(Sub() outil.bouton_sauver.PerformClick()))
            ' DH loaded again and the tool opened anew: the saved archetype is listed and editable
            Choisir_jeu("DH")
            Principal().ArchétypesToolStripMenuItem.PerformClick()
            outil = Global.W40KCG.My.MyProject.Forms.outils_cartes_et_arch
            ' The name saved as "garde test" is listed capitalised as "Garde Test".
            outil.combobox_choix_arch.SelectedItem = "Garde Test"
            Assert.Equal("31", outil.textbox_ag.Text)
            Assert.True(outil.bouton_edit.Enabled)
            outil.bouton_edit.PerformClick()
            outil.textbox_ag.Text = "42"
            Assert.Equal({"Sauvegarde effectuée avec succès"}, Avec_messages(Sub() outil.bouton_sauver.PerformClick()))
            Dim lignes = File.ReadAllLines(livre).Where(Function(l) l <> "").ToArray
            ' After two saves the book holds exactly one non-empty line, so the edit replaced the
            ' line instead of adding one. The fifth value went from 31 to 42, wounds 9 follow the
            ' " / / /" field, and the origin is stored lowercase at the end.
            Assert.Equal({"archetype=garde test=31=31=31=31=42=31=31=31=31= / / /=9========xenos minima="}, lignes)
        Finally
            If outil IsNot Nothing Then outil.Close()
            ' Emptying the book, rather than deleting it, keeps the file in place while leaving no
            ' archetype for other tests.
            File.WriteAllText(livre, "")
        End Try
    End Sub

    <Fact>
    Public Sub Archétypes_un_choix_dont_la_première_option_est_annulée_ne_garde_que_la_seconde()
        Choisir_jeu("DH")
        Principal().ArchétypesToolStripMenuItem.PerformClick()
        Dim outil = Global.W40KCG.My.MyProject.Forms.outils_cartes_et_arch
        Try
            outil.bouton_nouveau.PerformClick()
            ' Answers three dialogs in order: pick the line containing "2", cancel the message box
            ' that follows, then pick "robuste". Choisir lowercases only the list lines, so the
            ' searched texts are given in lowercase.
            Avec(Sub() outil.ou_trait.PerformClick(), Choisir("2"), Bouton("Annuler"), Choisir("robuste"))
            Assert.Contains("Robuste", Contrôles(outil).OfType(Of TextBox).Select(Function(t) t.Text))
        Finally
            ' Cancelling before closing discards the unfinished archetype, so nothing is saved to
            ' the book.
            outil.bouton_cancel.PerformClick()
            outil.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Archétypes_un_talent_supplémentaire_déjà_pris_n_est_plus_offert()
        Choisir_jeu("DH")
        Principal().ArchétypesToolStripMenuItem.PerformClick()
        Dim outil = Global.W40KCG.My.MyProject.Forms.outils_cartes_et_arch
        ' the add buttons answer MouseClick, which PerformClick does not raise
        Dim plus As Action = Sub() GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(outil.ajouter_talent, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        ' Filled by the second dialog's handler before it cancels, then checked once Avec returns.
        Dim offres As String() = Nothing
        Try
            outil.bouton_nouveau.PerformClick()
            ' The first click takes "puits de pouvoir". The second click only records what is
            ' offered.
            Avec(plus, Choisir("puits de pouvoir"))
            Avec(plus, Sub(f)
                           offres = CType(f, Choix).ListBox_choix.Items.Cast(Of String).ToArray
                           Bouton("Annuler")(f)
                       End Sub)
            ' Once the single talent is taken it is no longer offered, while its X3 form still is.
            Assert.DoesNotContain("Talent : Puits De Pouvoir", offres)
            Assert.Contains("Talent : Puits De Pouvoir X3", offres)
        Finally
            outil.bouton_cancel.PerformClick()
            outil.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Groupes_de_PJs_colorie_les_choix_des_persos_cochés()
        Choisir_jeu("RT")
        Dim fichiers As String() = {"Data/persos/test groupe a.perso", "Data/persos/test groupe b.perso"}
        ' Both characters chose appel_espace=criminel. Character b chose a different home world
        ' and left motivations empty, which sets up the colour checks.
        File.WriteAllLines(fichiers(0), {"jeu=RT", "nom=test groupe a", "carriere=libre-marchand", "voie_des_origines_perso=monde_natal=monde-ruche", "voie_des_origines_perso=heritage=indigent", "voie_des_origines_perso=appel_espace=criminel", "voie_des_origines_perso=epreuves=cataclysme", "voie_des_origines_perso=motivations=fortune"})
        File.WriteAllLines(fichiers(1), {"jeu=RT", "nom=test groupe b", "carriere=explorator", "voie_des_origines_perso=monde_natal=monde-forge", "voie_des_origines_perso=heritage=fils du credo", "voie_des_origines_perso=appel_espace=criminel", "voie_des_origines_perso=epreuves=mortelle vendetta", "voie_des_origines_perso=motivations="})
        Dim fenêtre As Form = Nothing
        Try
            Principal().GroupesDePJsToolStripMenuItem.PerformClick()
            fenêtre = Global.W40KCG.My.MyProject.Forms.outils_voies_et_arch
            Dim voie As Control = fenêtre.Controls("GroupBox_voie_origines")
            ' each character's tick box stands on its label's row; a click on it sets CheckState
            Dim case_de = Function(nom As String) voie.Controls.OfType(Of CheckBox).Single(Function(c) c.Top = voie.Controls(nom).Top + 3)
            Dim couleur = Function(clef As String) voie.Controls(clef).BackColor
            Assert.Equal("Test Groupe A, libre-marchand", voie.Controls("label_test_groupe_a").Text)
            ' Ticking a colours each of a's five chosen origin steps IndianRed. A choice nobody
            ' ticked, monde-origine;3, stays Transparent.
            case_de("label_test_groupe_a").CheckState = CheckState.Checked
            For Each clef In {"monde-origine;1", "héritage;2", "appel_espace;1", "épreuves;1", "motivations;1"}
                Assert.Equal(Color.IndianRed, couleur(clef))
            Next
            Assert.Equal(Color.Transparent, couleur("monde-origine;3"))
            ' Ticking b and unticking a leaves only b's choices coloured. The shared call to
            ' adventure keeps its colour while a's own choices go back to Transparent.
            case_de("label_test_groupe_b").CheckState = CheckState.Checked
            case_de("label_test_groupe_a").CheckState = CheckState.Unchecked
            ' the call to adventure both chose stays coloured; b chose no motivation
            Assert.Equal(Color.IndianRed, couleur("appel_espace;1"))
            Assert.Equal(Color.IndianRed, couleur("monde-origine;3"))
            Assert.Equal(Color.Transparent, couleur("monde-origine;1"))
            Assert.Equal(Color.Transparent, couleur("motivations;1"))
        Finally
            ' The window is Nothing if the menu click threw, hence the check. The two character
            ' files are deleted either way.
            If fenêtre IsNot Nothing Then fenêtre.Close()
            For Each f In fichiers
                File.Delete(f)
            Next
        End Try
    End Sub

End Class
