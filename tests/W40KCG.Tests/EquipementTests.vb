''' <summary>
''' The equipment editors as a user drives them: Outils > Equipements > Armes / Armures (saving into
''' Data/JEU/50 - perso.xml, restored afterwards) and, with RT chosen, Outils > Equipements >
''' Equipement, the older editor (saving into Data/RT/50 - perso.book, removed afterwards). The
''' Choix dialogs and message boxes are answered by a timer while they are open.
''' </summary>
Public Class EquipementTests

    ''' <summary>
    ''' Shared queue of pending answers, used in the order the dialogs open. One answer is used per
    ''' tick.
    ''' </summary>
    Private Shared réponses As New Queue(Of String)
    ''' <summary>
    ''' Declared WithEvents so Minuteur_Tick can handle Tick through Handles. It ticks every 30 ms
    ''' on the UI thread while modal dialogs pump messages.
    ''' </summary>
    Private Shared WithEvents minuteur As New Timer With {.Interval = 30}

    ''' <summary>Answers of the next dialogs: start of the option to pick, or text to type.</summary>
    Private Shared Sub Répondre(ParamArray textes() As String)
        For Each texte In textes
            réponses.Enqueue(texte)
        Next
        ' Starting an already running timer has no effect, so Répondre can be called several
        ' times.
        minuteur.Start()
    End Sub

    ''' <summary>
    ''' Each tick first closes every open form whose type name contains "MessageBox", so save
    ''' confirmations never block. It then gives at most one answer to the Choix dialog.
    ''' </summary>
    Private Shared Sub Minuteur_Tick(sender As Object, e As EventArgs) Handles minuteur.Tick
        For Each fenêtre As Form In Application.OpenForms.Cast(Of Form).ToList
            If fenêtre.GetType.Name.Contains("MessageBox") Then fenêtre.Close()
        Next
        Dim choix = Global.W40KCG.My.MyProject.Forms.Choix
        ' When the dialog is not open yet, the answer stays queued for a later tick.
        If Not choix.Visible OrElse réponses.Count = 0 Then Return
        Dim texte As String = réponses.Dequeue()
        ' In list mode it selects the items starting with the answer, ignoring case. The loop does
        ' not stop at a match, so the last matching item ends up selected. Otherwise the answer is
        ' typed into the text box.
        If choix.ListBox_choix.Visible Then
            For Each élément In choix.ListBox_choix.Items
                If CStr(élément).StartsWith(texte, StringComparison.OrdinalIgnoreCase) Then choix.ListBox_choix.SelectedItem = élément
            Next
        Else
            choix.TextBox_texte_choix.Text = texte
        End If
        ' Validates even when no item matched, leaving the dialog with whatever selection it had.
        choix.bouton_valide_choix.PerformClick()
    End Sub

    ''' <summary>Runs the action with the game chosen, then puts the user's file back and reloads.</summary>
    Private Shared Sub Sur_fichier_restauré(jeu As String, fichier As String, action As Action)
        Choisir_jeu(jeu)
        Dim original As Byte() = If(File.Exists(fichier), File.ReadAllBytes(fichier), Nothing)
        minuteur.Start()
        Try
            action()
        Finally
            minuteur.Stop()
            réponses.Clear()
            If original Is Nothing Then File.Delete(fichier) Else File.WriteAllBytes(fichier, original)
            Choisir_jeu(jeu)
        End Try
    End Sub

    ''' <summary>The editor as the Armes / Armures menu items open it (shown here without ShowDialog).</summary>
    Private Shared Function Ouvrir_v3(menu As ToolStripMenuItem) As outils_equipement_v3
        Dim outil As New outils_equipement_v3(menu)
        outil.Show()
        Application.DoEvents()
        Return outil
    End Function

    ''' <summary>A new DW bolter in the weapon editor, with the condition "talent : tir de précision".</summary>
    Private Shared Function Nouveau_bolter_à_condition() As outils_equipement_v3
        Dim outil = Ouvrir_v3(Principal().ArmesToolStripMenuItem1)
        outil.bouton_nouveau_arme.PerformClick()
        outil.TextBox_nom_arme.Text = "bolter d'essai"
        outil.ComboBox_genre_arme.SelectedItem = "Distance"
        outil.ComboBox_type_arme.SelectedItem = "Armes À Bolts"
        outil.ComboBox_groupe_arme.SelectedItem = "Base"
        outil.TextBox_nb_des_degats_arme.Text = "1"
        ' The answer is queued before the click because the click opens a modal dialog and returns
        ' only after the timer has answered it.
        Répondre("talent : tir de précision")
        outil.bouton_ajout_condition_arme.PerformClick()
        Return outil
    End Function

    ''' <summary>The older editor as Outils > Equipements > Equipement opens it (RT chosen).</summary>
    Private Shared Function Ouvrir_RT() As outils_equipement
        Principal().EquipementToolStripMenuItem1.PerformClick()
        Application.DoEvents()
        Return Principal().MdiChildren.OfType(Of outils_equipement).Last
    End Function

    Private Const Fichier_RT As String = "Data/RT/50 - perso.book"
    Private Shared ReadOnly Latin1 As Text.Encoding = Text.Encoding.GetEncoding("ISO-8859-1")
    ' two melee weapons (with and without attributes) and an armour as the older editor writes them
    Private Shared ReadOnly Lignes_RT As String() = {"arme=hache d'essai==cac=primitives=corps à corps==/=1d10=i===/=équilibrée;fiable=3 kg=courant==+1",
                                                     "arme=dague d'essai==cac=primitives=corps à corps==/=1d5=p===/== kg=courant==+1",
                                                     "armure=cuirasse d'essai=primitive=0=2=4=2=5=rare="}

    ''' <summary>
    ''' Returns the attribute or node value found by the XPath, or Nothing when nothing matches.
    ''' </summary>
    Private Shared Function Lire(fichier As String, chemin As String) As String
        Dim doc As New Xml.XmlDocument
        doc.Load(fichier)
        Return doc.SelectSingleNode(chemin)?.Value
    End Function

    <Fact>
    Public Sub Armes_DH_une_nouvelle_arme_va_dans_les_données_perso_et_revient_au_chargement()
        Const fichier As String = "Data/DH/50 - perso.xml"
        Sur_fichier_restauré("DH", fichier,
            Sub()
                Dim fenêtre = Principal()
                Dim outil = Ouvrir_v3(fenêtre.ArmesToolStripMenuItem1)
                ' The editor lists exactly the weapons loaded for the game. Adding a condition is
                ' disabled until a weapon is being created.
                Assert.Equal(fenêtre.liste_armes_darkheresy.Count, outil.ComboBox_choix_arme.Items.Count)
                Assert.False(outil.bouton_ajout_condition_arme.Enabled)

                outil.bouton_nouveau_arme.PerformClick()
                outil.TextBox_nom_arme.Text = "fusil d'essai"
                outil.ComboBox_genre_arme.SelectedItem = "Distance"
                ' Choosing "Distance" already sets the strength-bonus modifier to "0".
                Assert.Equal("0", outil.ComboBox_modif_bf_arme.SelectedItem)
                outil.ComboBox_type_arme.SelectedItem = "Armes Laser"
                outil.ComboBox_groupe_arme.SelectedItem = "Base"
                outil.TextBox_nb_des_degats_arme.Text = "1"
                outil.TextBox_score_degats_arme.Text = "4"
                outil.ComboBox_type_degats_arme.SelectedItem = "E"
                outil.TextBox_prix_arme.Text = "120"
                ' Fiable is added and then removed, so only Précise remains. Values are saved in
                ' lower case.
                Répondre("Fiable")
                outil.bouton_ajout_attribut_arme.PerformClick()
                Répondre("Silencieux")
                outil.bouton_ajout_accessoire_arme.PerformClick()
                Répondre("Fiable")
                outil.bouton_ote_attribut_arme.PerformClick()
                Répondre("Précise")
                outil.bouton_ajout_attribut_arme.PerformClick()
                outil.bouton_sauver_arme.PerformClick()

                Assert.Equal("précise", Lire(fichier, "//armes/arme[@nom=""fusil d'essai""]/@attributs"))
                Assert.Equal("silencieux", Lire(fichier, "//armes/arme[@nom=""fusil d'essai""]/@accessoires"))
                Assert.Equal("120", Lire(fichier, "//armes/arme[@nom=""fusil d'essai""]/@prix"))
                ' A dice count of 1 and a score of 4 are saved as "1d10+4".
                Assert.Equal("1d10+4", Lire(fichier, "//armes/arme[@nom=""fusil d'essai""]/@dégâts"))
                outil.Close()

                ' Reloading the game reads the saved file, which is where the new weapon and its
                ' "dh50" origin come from.
                Choisir_jeu("DH")
                Dim arme = fenêtre.liste_armes_darkheresy.Single(Function(a) a.nom = "fusil d'essai")
                Assert.Equal("dh50", arme.provenance)
                Assert.Equal("e", arme.type_dégâts)
            End Sub)
    End Sub

    <Fact>
    Public Sub Armes_DW_une_condition_et_une_condition_au_choix_sont_enregistrées()
        Const fichier As String = "Data/DW/50 - perso.xml"
        Sur_fichier_restauré("DW", fichier,
            Sub()
                Dim outil = Nouveau_bolter_à_condition()
                ' Two answers for one click, because the multiple-condition button opens two
                ' dialogs in a row.
                Répondre("rang : 2", "renom : 20")
                outil.bouton_ajout_condition_multiple_arme.PerformClick()
                ' The list shows the alternatives title-cased and joined by "Ou". They are saved
                ' as "rang;2||renom;20", after the plain condition and a "/".
                Assert.Equal({"Talent : Tir De Précision", "Rang : 2 Ou Renom : 20"}, outil.ListBox_condition_arme.Items.Cast(Of String))
                Assert.True(outil.bouton_ote_condition_arme.Enabled)
                outil.bouton_sauver_arme.PerformClick()

                Assert.Equal("talent;tir de précision/rang;2||renom;20", Lire(fichier, "//armes/arme[@nom=""bolter d'essai""]/@condition"))
                outil.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Armes_DW_une_arme_dont_on_ote_toutes_les_conditions_est_enregistrée_sans_condition()
        Const fichier As String = "Data/DW/50 - perso.xml"
        Sur_fichier_restauré("DW", fichier,
            Sub()
                Dim outil = Nouveau_bolter_à_condition()
                outil.bouton_sauver_arme.PerformClick()

                ' The combo shows names title-cased, so the exact search uses "Bolter D'essai".
                outil.ComboBox_choix_arme.SelectedIndex = outil.ComboBox_choix_arme.FindStringExact("Bolter D'essai")
                outil.bouton_edit_arme.PerformClick()
                Répondre("Talent : Tir De Précision")
                outil.bouton_ote_condition_arme.PerformClick()
                Assert.Empty(outil.ListBox_condition_arme.Items)
                outil.bouton_sauver_arme.PerformClick()
                ' A weapon left without conditions is saved with "-".
                Assert.Equal("-", Lire(fichier, "//armes/arme[@nom=""bolter d'essai""]/@condition"))
                outil.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Armures_DH_une_armure_dont_on_ote_tous_les_effets_est_enregistrée_sans_effet()
        Const fichier As String = "Data/DH/50 - perso.xml"
        Sur_fichier_restauré("DH", fichier,
            Sub()
                Dim outil = Ouvrir_v3(Principal().ArmuresToolStripMenuItem1)
                outil.bouton_nouveau_armure.PerformClick()
                outil.TextBox_nom_armure.Text = "cuirasse d'essai"
                outil.ComboBox_type_armure.SelectedItem = "Armure Carapace"
                ' The effect is entered in two dialogs: its kind first, then its value.
                Répondre("note", "10")
                outil.bouton_ajout_effet_armure.PerformClick()
                outil.bouton_sauver_armure.PerformClick()
                Assert.Equal("note;10", Lire(fichier, "//armures/armure[@nom=""cuirasse d'essai""]/@effet"))

                outil.ComboBox_choix_armure.SelectedIndex = outil.ComboBox_choix_armure.FindStringExact("Cuirasse D'essai")
                outil.bouton_edit_armure.PerformClick()
                Répondre("Note")
                outil.bouton_ote_effet_armure.PerformClick()
                Assert.Empty(outil.ListBox_effet_armure.Items)
                outil.bouton_sauver_armure.PerformClick()
                ' As with conditions, an armour with no effect left is saved as "-".
                Assert.Equal("-", Lire(fichier, "//armures/armure[@nom=""cuirasse d'essai""]/@effet"))
                outil.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Armures_DH_une_nouvelle_armure_puis_ses_points_modifiés()
        Const fichier As String = "Data/DH/50 - perso.xml"
        Sur_fichier_restauré("DH", fichier,
            Sub()
                Dim fenêtre = Principal()
                Dim outil = Ouvrir_v3(fenêtre.ArmuresToolStripMenuItem1)
                Assert.Equal(fenêtre.liste_armures_darkheresy.Count, outil.ComboBox_choix_armure.Items.Count)

                outil.bouton_nouveau_armure.PerformClick()
                outil.TextBox_nom_armure.Text = "cuirasse d'essai"
                outil.TextBox_pa_tete.Text = "2"
                outil.TextBox_pa_bras.Text = "3"
                outil.TextBox_pa_corps.Text = "4"
                outil.TextBox_pa_jambes.Text = "3"
                ' One value for the arms fills both arm labels, and one for the legs fills both
                ' leg labels.
                Assert.Equal({"2", "3", "3", "4", "3", "3"}, {outil.Label_pa_tete.Text, outil.Label_pa_bras_d.Text, outil.Label_pa_bras_g.Text, outil.Label_pa_corps.Text, outil.Label_pa_jambe_d.Text, outil.Label_pa_jambe_g.Text})
                outil.ComboBox_type_armure.SelectedItem = "Armure Carapace"
                outil.TextBox_prix_armure.Text = "150"
                outil.bouton_sauver_armure.PerformClick()
                Assert.Equal("4", Lire(fichier, "//armures/armure[@nom=""cuirasse d'essai""]/@pa_corps"))
                Assert.Equal("150", Lire(fichier, "//armures/armure[@nom=""cuirasse d'essai""]/@prix"))

                ' the armour now chosen in the list can be edited: its body points go to 6
                outil.ComboBox_choix_armure.SelectedIndex = outil.ComboBox_choix_armure.FindStringExact("Cuirasse D'essai")
                Assert.True(outil.bouton_edit_armure.Enabled)
                outil.bouton_edit_armure.PerformClick()
                outil.TextBox_pa_corps.Text = "6"
                outil.bouton_sauver_armure.PerformClick()
                Dim doc As New Xml.XmlDocument
                doc.Load(fichier)
                ' Exactly one armour element remains, so saving an edited armour replaces its
                ' entry instead of adding a second one.
                Assert.Equal(1, doc.SelectNodes("//armures/armure").Count)
                Assert.Equal("6", Lire(fichier, "//armures/armure[@nom=""cuirasse d'essai""]/@pa_corps"))
                outil.Close()

                Choisir_jeu("DH")
                ' pa_corps is read back from the reloaded list as a string.
                Assert.Equal("6", fenêtre.liste_armures_darkheresy.Single(Function(a) a.nom = "cuirasse d'essai").pa_corps)
            End Sub)
    End Sub

    <Fact>
    Public Sub Equipement_RT_l_ancien_outil_liste_les_armes_de_RT_et_sauve_une_nouvelle_arme()
        Const fichier As String = "Data/RT/50 - perso.book"
        Sur_fichier_restauré("RT", fichier,
            Sub()
                Dim fenêtre = Principal()
                Dim outil = Ouvrir_RT()
                Assert.Equal(fenêtre.liste_armes_roguetrader.Count, outil.ComboBox_choix_arme.Items.Count)
                Assert.Equal(fenêtre.liste_armures_roguetrader.Count, outil.ComboBox_choix_armure.Items.Count)

                outil.ComboBox_choix_arme.SelectedItem = "Fusil Automatique"
                ' Selecting a loaded weapon splits its damage into dice count, dice type, sign and
                ' score. Editing stays disabled for a weapon that comes from the game data.
                Assert.Equal({"1", "d10", "+", "3"}, {outil.TextBox_nb_des_degats_arme.Text, outil.ComboBox_type_des_degats_arme.SelectedItem, outil.ComboBox_signe_degats_arme.SelectedItem, outil.TextBox_score_degats_arme.Text})
                Assert.False(outil.bouton_edit_arme.Enabled)

                outil.bouton_nouveau_arme.PerformClick()
                outil.TextBox_nom_arme.Text = "carabine d'essai"
                outil.ComboBox_genre_arme.SelectedItem = "Distance"
                outil.ComboBox_type_arme.SelectedItem = "Bolt"
                outil.ComboBox_groupe_arme.SelectedItem = "Base"
                outil.ComboBox_mode_c.SelectedItem = "c"
                outil.TextBox_mode_sa_arme.Text = "3"
                outil.TextBox_mode_fa_arme.Text = "-"
                outil.TextBox_nb_des_degats_arme.Text = "1"
                outil.ComboBox_type_des_degats_arme.SelectedItem = "d10"
                outil.ComboBox_type_degats_arme.SelectedItem = "X"
                outil.ComboBox_rechargement_arme.SelectedItem = "1"
                outil.ComboBox_disponibilité_arme.SelectedItem = "Rare"
                Répondre("Attribut : Fiable")
                outil.bouton_ajout_attribut.PerformClick()
                outil.bouton_sauver_arme.PerformClick()

                ' The older editor writes one "="-separated line per item, lower-cased. Modes are
                ' joined as "c/3/-", the damage is "1d10", an empty weight still gives " kg", and
                ' the strength modifier defaults to "0".
                Assert.Equal("arme=carabine d'essai==distance=bolt=base==c/3/-=1d10=x===1=fiable= kg=rare==0",
                             File.ReadAllText(fichier, Text.Encoding.GetEncoding("ISO-8859-1")).Trim)
                outil.ComboBox_choix_arme.SelectedItem = "Carabine D'essai"
                Assert.Equal("Fiable", outil.ListBox_attributs_arme.Items(0))
                ' Editing is enabled for a weapon read from the user's file.
                Assert.True(outil.bouton_edit_arme.Enabled)
                outil.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Equipement_RT_une_arme_de_corps_à_corps_sans_rechargement_est_refusée_puis_sauvée_une_fois_remplie()
        Sur_fichier_restauré("RT", Fichier_RT,
            Sub()
                ' The timer is stopped here so the message boxes stay open for Avec_messages,
                ' which returns the texts shown during the click.
                minuteur.Stop()
                Dim outil = Ouvrir_RT()
                outil.bouton_nouveau_arme.PerformClick()
                outil.TextBox_nom_arme.Text = "hache d'essai"
                outil.ComboBox_genre_arme.SelectedItem = "Corps À Corps"
                outil.ComboBox_type_arme.SelectedItem = "Primitives"
                outil.ComboBox_groupe_arme.SelectedItem = "Corps À Corps"
                outil.ComboBox_mode_c.SelectedItem = "-"
                outil.TextBox_mode_sa_arme.Text = "-"
                outil.TextBox_mode_fa_arme.Text = "-"
                outil.TextBox_nb_des_degats_arme.Text = "1"
                outil.ComboBox_type_des_degats_arme.SelectedItem = "d10"
                outil.ComboBox_type_degats_arme.SelectedItem = "I"
                outil.ComboBox_disponibilité_arme.SelectedItem = "Courant"
                outil.ComboBox_modif_bf_arme.SelectedItem = "+1"
                ' The first save is refused because no reload value is chosen. For a melee weapon
                ' "/" fills it.
                Assert.Equal({"Le nom, le genre, le type, le groupe, le mode coup par coup, le type de dégâts, le rechargement et la disponibilité sont obligatoires !"},
                             Avec_messages(AddressOf outil.bouton_sauver_arme.PerformClick))
                outil.ComboBox_rechargement_arme.SelectedItem = "/"
                Assert.Equal({"Arme sauvegardée avec succès"}, Avec_messages(AddressOf outil.bouton_sauver_arme.PerformClick))
                Assert.Equal({"arme=hache d'essai==cac=primitives=corps à corps==/=1d10=i===/== kg=courant==+1"}, File.ReadAllLines(Fichier_RT, Latin1))
                outil.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Equipement_RT_les_armes_et_armures_sauvées_sont_dans_l_outil_à_sa_réouverture()
        Sur_fichier_restauré("RT", Fichier_RT,
            Sub()
                File.WriteAllLines(Fichier_RT, Lignes_RT, Latin1)
                Dim outil = Ouvrir_RT()
                ' The combo holds the loaded weapons plus the two written to the file. The armour
                ' line goes only to the armour list.
                Assert.Equal(Principal().liste_armes_roguetrader.Count + 2, outil.ComboBox_choix_arme.Items.Count)
                outil.ComboBox_choix_arme.SelectedItem = "Hache D'essai"
                Assert.Equal({"Corps À Corps", "-", "-", "-", "/", "3 kg"}, {outil.ComboBox_genre_arme.SelectedItem, outil.ComboBox_mode_c.SelectedItem, outil.TextBox_mode_sa_arme.Text, outil.TextBox_mode_fa_arme.Text, outil.ComboBox_rechargement_arme.SelectedItem, outil.TextBox_poids_arme.Text})
                ' Attributes read from the file are shown title-cased and in the file's order.
                Assert.Equal({"Équilibrée", "Fiable"}, outil.ListBox_attributs_arme.Items.Cast(Of String))
                Assert.True(outil.bouton_edit_arme.Enabled)
                outil.ComboBox_choix_armure.SelectedItem = "Cuirasse D'essai"
                Assert.Equal({"Primitive", "2", "4", "Rare"}, {outil.ComboBox_type_armure.SelectedItem, outil.TextBox_pa_bras.Text, outil.TextBox_pa_corps.Text, outil.ComboBox_disponibilité_armure.SelectedItem})
                Assert.True(outil.bouton_edit_armure.Enabled)
                outil.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Equipement_RT_une_arme_ou_une_armure_modifiée_garde_une_seule_ligne()
        Sur_fichier_restauré("RT", Fichier_RT,
            Sub()
                File.WriteAllLines(Fichier_RT, Lignes_RT, Latin1)
                Dim outil = Ouvrir_RT()
                outil.ComboBox_choix_arme.SelectedItem = "Dague D'essai"
                outil.bouton_edit_arme.PerformClick()
                outil.TextBox_penetration_arme.Text = "2"
                outil.bouton_sauver_arme.PerformClick()
                outil.TabControl_outil.SelectedTab = outil.TabPage_armures
                outil.ComboBox_choix_armure.SelectedItem = "Cuirasse D'essai"
                outil.bouton_edit_armure.PerformClick()
                outil.TextBox_pa_corps.Text = "6"
                outil.bouton_sauver_armure.PerformClick()
                ' Each edited item keeps its single line in place while the other lines stay
                ' untouched. The penetration is written right after the damage type ("=p=" becomes
                ' "=p=2"), and the armour's body points change from 4 to 6.
                Assert.Equal({Lignes_RT(0), Replace(Lignes_RT(1), "=p=", "=p=2"), Replace(Lignes_RT(2), "=4=", "=6=")}, File.ReadAllLines(Fichier_RT, Latin1))
                outil.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Equipement_RT_annuler_le_choix_d_un_attribut_n_ajoute_rien()
        Sur_fichier_restauré("RT", Fichier_RT,
            Sub()
                Dim outil = Ouvrir_RT()
                outil.bouton_nouveau_arme.PerformClick()
                ' Cancelling the attribute dialog must leave the attribute list empty.
                Avec(AddressOf outil.bouton_ajout_attribut.PerformClick, Bouton("Annuler"))
                Assert.Empty(outil.ListBox_attributs_arme.Items)
                outil.Close()
            End Sub)
    End Sub

End Class
