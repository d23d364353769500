' Starts the main form and drives the loading of game data. At form load it fills the lookup
' tables, shows a status icon based on Verif_version, reads Data/prefs.xml, and scans each game
' folder for extension XML files into liste_extensions_v3, taking each file's loaded flag from the
' preferences. It then picks the starting game by clicking that game's menu item.
' Init_tableaux_xml empties every per-game list, reloads the game's options and starts
' bgw_progressbar, whose DoWork relies on liste_extensions_v3 being filled first. Option Compare
' Text makes = and Select Case string comparisons in this file ignore case.
Option Compare Text

Imports System.Xml
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.IO
Imports System.ComponentModel

Partial Public Class W40KCG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads, and the order of its steps matters. The extension list and
    ''' xmlpref must exist before the starting game's menu item is clicked, because the game data
    ''' loading reads liste_extensions_v3.
    ''' </summary>
    Private Sub W40KCG_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' on crée les tables de données
        tableau_qualité.Add("médiocre", 0)
        ' Quality names map to ranks 0 to 3, from lowest to highest.
        tableau_qualité.Add("moyenne", 1)
        tableau_qualité.Add("bonne", 2)
        tableau_qualité.Add("exceptionnelle", 3)

        ' on crée les tables de données
        dico_taille.Add("minuscule", 1)
        ' Size names map to ranks 1 to 7, and reverse_dico_taille below maps the same ranks back
        ' to the names. A size added here also needs an entry there, or a rank-to-name lookup will
        ' miss it.
        dico_taille.Add("très petite", 2)
        dico_taille.Add("petite", 3)
        dico_taille.Add("moyenne", 4)
        dico_taille.Add("grande", 5)
        dico_taille.Add("imposante", 6)
        dico_taille.Add("impressionante", 7)

        reverse_dico_taille.Add(1, "minuscule")
        reverse_dico_taille.Add(2, "très petite")
        reverse_dico_taille.Add(3, "petite")
        reverse_dico_taille.Add(4, "moyenne")
        reverse_dico_taille.Add(5, "grande")
        reverse_dico_taille.Add(6, "imposante")
        reverse_dico_taille.Add(7, "impressionante")

        ' Verif_version returns a status code. A result of 1 shows the accept icon, 0 shows the
        ' cancel icon, and any other value shows the unknown icon. Each branch makes exactly one
        ' of the three visible.
        Dim sta As Integer = Verif_version()
        If sta = 1 Then
            ToolStripStatusversion_accept.Visible = True
            ToolStripStatusversion_cancel.Visible = False
            ToolStripStatusversion_inconnu.Visible = False
        ElseIf sta = 0 Then
            ToolStripStatusversion_accept.Visible = False
            ToolStripStatusversion_cancel.Visible = True
            ToolStripStatusversion_inconnu.Visible = False
        Else
            ToolStripStatusversion_accept.Visible = False
            ToolStripStatusversion_cancel.Visible = False
            ToolStripStatusversion_inconnu.Visible = True
        End If

        'S'occuper des préférences en cours.

        dico_jeu.Add("DH", "Dark Heresy")
        ' The two-letter codes are also folder names under Data, and they are the values stored in
        ' each extension's jeu field.
        dico_jeu.Add("RT", "Rogue Trader")
        dico_jeu.Add("DW", "Deathwatch")
        dico_jeu.Add("BC", "Black Crusade")
        dico_jeu.Add("OW", "Only War")
        ' When prefs.xml is missing, xmlpref stays empty. Later queries on it then return Nothing,
        ' so extensions keep their default loaded state and the starting-game lookup falls into
        ' its error message.
        Dim xmlpref As New XmlDocument
        If File.Exists("Data/prefs.xml") Then
            xmlpref.Load("Data/prefs.xml")
            Dim node_version As XmlNode = xmlpref.SelectSingleNode("//version")
            Dim reserve_version As Double = 1
            ' Replacing "." with "," lets CDbl, which follows the current culture, read a value
            ' such as "1.5" under a comma decimal separator. A file older than reserve_version (1)
            ' only triggers a warning, and loading continues.
            Dim ver As Double = CDbl(Replace(node_version.Attributes("valeur").Value, ".", ","))
            If ver < reserve_version Then
                MessageBox.Show("La version du fichier de préférence 'prefs.xml' est inférieure à la version requise" & vbCrLf & "Des options vont être manquantes et risquent de perturber le fonctionnement normal du programme.", "Erreur de fichier de préférences", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MsgBox("Le fichier de préférences 'prefs.xml' est introuvable dans le répertoire 'Data'." & vbCrLf & "Le programme utilisera toutes les extensions et les options par défaut")
        End If

        Try
            ' The list is emptied before the scan so that a second scan rebuilds it instead of
            ' adding to it.
            liste_extensions_v3.Clear()
            For j = 0 To dico_jeu.Count - 1

                ' Each game code maps to a folder, for example "Data/DH". A missing folder throws,
                ' which ends the whole scan; extensions already added stay in the list.
                Dim fichiers_xml As String() = System.IO.Directory.GetFileSystemEntries("Data/" & dico_jeu.Keys(j), "*.xml")
                For Each chemin As String In fichiers_xml
                    Dim xmld As New XmlDocument
                    xmld.Load(chemin)
                    ' Only the first extension element of each file is read. A file without one is
                    ' skipped.
                    Dim node_extension As XmlNode = xmld.SelectSingleNode("//extensions/extension")

                    If Not node_extension Is Nothing Then

                        Dim extension As New extensions

                        ' The id and nom attributes are read without a null check. A file that
                        ' lacks either one throws, which ends the scan and leads to the error
                        ' message below.
                        extension.id = node_extension.Attributes("id").Value
                        extension.nom = node_extension.Attributes("nom").Value
                        If Not node_extension.Attributes("auteur") Is Nothing Then
                            extension.auteur = node_extension.Attributes("auteur").Value
                        End If
                        If Not node_extension.Attributes("contrib") Is Nothing Then
                            ' CBool parses the attribute text, so a value such as "True" or
                            ' "False" works. Text it cannot convert throws and ends the scan.
                            extension.contrib = CBool(node_extension.Attributes("contrib").Value)
                        End If

                        extension.chemin = chemin
                        extension.jeu = dico_jeu.Keys(j)

                        Dim selectedextension As XmlNode
                        ' The id is placed inside single quotes in the XPath query, so an id that
                        ' contains an apostrophe makes the query invalid and throws. When
                        ' prefs.xml has no entry for this id, chargée keeps the value the
                        ' extensions type starts with.
                        selectedextension = xmlpref.SelectSingleNode("//extensions/extension[@id='" & extension.id & "']")
                        If Not selectedextension Is Nothing Then
                            extension.chargée = CBool(selectedextension.Attributes("chargée").Value)
                        End If
                        liste_extensions_v3.Add(extension)

                    Else
                    End If

                Next

            Next

        Catch ex As Exception
            ' Any failure while scanning lands here. Extensions added before the failure stay in
            ' liste_extensions_v3.
            MessageBox.Show("Erreur à l'initialisation des extensions !", "Erreur critique", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Try
            Dim node_jeu As XmlNode = xmlpref.SelectSingleNode("//options/jeu_de_départ")
            ' The preference value is lowercased and compared with each game's full name. For
            ' example, "Rogue Trader" matches the "rogue trader" case and clicks that game's menu
            ' item.
            Dim selectmenu As String = StrConv(node_jeu.Attributes("valeur").Value, VbStrConv.Lowercase)
            Select Case selectmenu
                Case "dark heresy"
                    DarkHeresyToolStripMenuItem1.PerformClick()
                Case "rogue trader"
                    RogueTraderToolStripMenuItem1.PerformClick()
                Case "deathwatch"
                    DeathWatchToolStripMenuItem1.PerformClick()
                Case "black crusade"
                    BlackCrusadeToolStripMenuItem.PerformClick()
                Case "only war"
                ' Any value not listed above shows a warning and falls back to Dark Heresy. A
                ' missing jeu_de_départ node throws instead and is caught below.
                Case Else
                    MsgBox("Il ne faut pas bidouiller les fichiers de config à la main !")
                    DarkHeresyToolStripMenuItem1.PerformClick()
            End Select

        Catch ex As Exception
            MessageBox.Show("Erreur à la lecture des options !", "Erreur critique", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' The window caption shows the assembly version taken from the application info.
        Version.Text = "W40KCG " & My.Application.Info.Version.ToString

        ' Characteristic codes map to their display labels. This table also covers non-testable
        ' values such as corruption, destin and the navigator mutation modifier.
        dico_caractéristiques.Add("cc", "Capacité de Combat")
        dico_caractéristiques.Add("ct", "Capacité de Tir")
        dico_caractéristiques.Add("f", "Force")
        dico_caractéristiques.Add("e", "Endurance")
        dico_caractéristiques.Add("ag", "Agilité")
        dico_caractéristiques.Add("int", "Intelligence")
        dico_caractéristiques.Add("per", "Perception")
        dico_caractéristiques.Add("fm", "Force Mentale")
        dico_caractéristiques.Add("soc", "Sociabilité")
        dico_caractéristiques.Add("corruption", "Corruption")
        dico_caractéristiques.Add("folie", "Folie")
        dico_caractéristiques.Add("destin", "destin")
        dico_caractéristiques.Add("initiative", "initiative")
        dico_caractéristiques.Add("influence", "influence")
        dico_caractéristiques.Add("blessures", "blessures")
        dico_caractéristiques.Add("mod_e_mutation_navigator", "modificateur de mutations de navigator")

        ' Only the nine core characteristics can be tested. They are the first nine entries of
        ' dico_caractéristiques, with the same labels.
        dico_caractéristiques_testables.Add("cc", "Capacité de Combat")
        dico_caractéristiques_testables.Add("ct", "Capacité de Tir")
        dico_caractéristiques_testables.Add("f", "Force")
        dico_caractéristiques_testables.Add("e", "Endurance")
        dico_caractéristiques_testables.Add("ag", "Agilité")
        dico_caractéristiques_testables.Add("int", "Intelligence")
        dico_caractéristiques_testables.Add("per", "Perception")
        dico_caractéristiques_testables.Add("fm", "Force Mentale")
        dico_caractéristiques_testables.Add("soc", "Sociabilité")

        ' Reverse lookup from the lowercase form of a label back to its code.
        ' mod_e_mutation_navigator has no reverse entry.
        reverse_dico_caractéristiques.Add("capacité de combat", "cc")
        reverse_dico_caractéristiques.Add("capacité de tir", "ct")
        reverse_dico_caractéristiques.Add("force", "f")
        reverse_dico_caractéristiques.Add("endurance", "e")
        reverse_dico_caractéristiques.Add("agilité", "ag")
        reverse_dico_caractéristiques.Add("intelligence", "int")
        reverse_dico_caractéristiques.Add("perception", "per")
        reverse_dico_caractéristiques.Add("force mentale", "fm")
        reverse_dico_caractéristiques.Add("sociabilité", "soc")
        reverse_dico_caractéristiques.Add("corruption", "corruption")
        reverse_dico_caractéristiques.Add("folie", "folie")
        reverse_dico_caractéristiques.Add("destin", "destin")
        reverse_dico_caractéristiques.Add("initiative", "initiative")
        reverse_dico_caractéristiques.Add("influence", "influence")
        reverse_dico_caractéristiques.Add("blessures", "blessures")

    End Sub

    ''' <summary>
    ''' Prepares and starts a full data load for the game in params.jeu. It shows the progress bar,
    ''' resets every per-game list, reloads the option values and hands the file loading to the
    ''' background worker.
    ''' </summary>
    Public Sub Init_tableaux_xml()
        ProgressBar1.Visible = True
        Label_progress_bar.Visible = True
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100

        ' dico_poids is rebuilt only when the game is RT. For any other game it keeps whatever it
        ' already held. Keys run from 0 to 20, and each value holds three slash-separated numbers.
        Select Case params.jeu
            Case "RT"
                dico_poids.Clear()
                dico_poids.Add(0, "0.9/2.25/4.5")
                dico_poids.Add(1, "2.25/4.5/9")
                dico_poids.Add(2, "4.5/9/18")
                dico_poids.Add(3, "9/18/36")
                dico_poids.Add(4, "18/36/72")
                dico_poids.Add(5, "27/54/108")
                dico_poids.Add(6, "36/72/144")
                dico_poids.Add(7, "45/90/180")
                dico_poids.Add(8, "56/112/225")
                dico_poids.Add(9, "67/135/270")
                dico_poids.Add(10, "78/157/315")
                dico_poids.Add(11, "90/180/360")
                dico_poids.Add(12, "112/225/450")
                dico_poids.Add(13, "225/450/900")
                dico_poids.Add(14, "337/675/1350")
                dico_poids.Add(15, "450/900/1800")
                dico_poids.Add(16, "675/1350/2700")
                dico_poids.Add(17, "900/1800/3600")
                dico_poids.Add(18, "1350/2700/5400")
                dico_poids.Add(19, "1800/3600/7200")
                dico_poids.Add(20, "2250/4500/9000")
        End Select

        ' Every game's lists are cleared, not only the current game's. After a game switch, no
        ' entries from an earlier load remain.
        liste_améliorations_blackcrusade.Clear()
        liste_archétypes_blackcrusade.Clear()
        liste_améliorations_armure_blackcrusade.Clear()
        liste_armes_blackcrusade.Clear()
        liste_armures_blackcrusade.Clear()
        liste_attributs_armes_démons_blackcrusade.Clear()
        liste_capacités_blackcrusade.Clear()
        liste_compétences_blackcrusade.Clear()
        liste_disgrâces_blackcrusade.Clear()
        liste_dons_dieux_blackcrusade.Clear()
        liste_équipements_blackcrusade.Clear()
        liste_implants_blackcrusade.Clear()
        liste_marques_blackcrusade.Clear()
        liste_motivations_blackcrusade.Clear()
        liste_orgueils_blackcrusade.Clear()
        liste_personnalisations_armures_blackcrusade.Clear()
        liste_pouvoirs_blackcrusade.Clear()
        liste_récompenses_dieux_blackcrusade.Clear()
        liste_systèmes_auxiliaires_armure_blackcrusade.Clear()
        liste_talents_blackcrusade.Clear()
        liste_traits_blackcrusade.Clear()
        liste_troubles_blackcrusade.Clear()

        liste_améliorations_darkheresy.Clear()
        liste_archétypes_darkheresy.Clear()
        liste_armes_darkheresy.Clear()
        liste_armures_darkheresy.Clear()
        liste_assermentations_darkheresy.Clear()
        liste_carrières_darkheresy.Clear()
        liste_carrières_exaltées_darkheresy.Clear()
        liste_cellules_inquisitoriales_darkheresy.Clear()
        liste_compétences_darkheresy.Clear()
        liste_disciplines_darkheresy.Clear()
        liste_divinations_darkheresy.Clear()
        liste_effets_démoniaques.Clear()
        liste_équipements_darkheresy.Clear()
        liste_historiques_darkheresy.Clear()
        liste_implants_darkheresy.Clear()
        liste_maitrises_compétences_darkheresy.Clear()
        liste_mondes_darkheresy.Clear()
        liste_mutations_darkheresy.Clear()
        liste_pouvoirs_darkheresy.Clear()
        liste_pouvoirs_exaltés_darkheresy.Clear()
        liste_promotions_darkheresy.Clear()
        liste_sousmondes_darkheresy.Clear()
        liste_talents_darkheresy.Clear()
        liste_talents_de_foi_darkheresy.Clear()
        liste_talents_virtuose_darkheresy.Clear()
        liste_traits_darkheresy.Clear()
        liste_transitions_darkheresy.Clear()
        liste_troubles_darkheresy.Clear()
        liste_type_mondes_darkheresy.Clear()
        liste_types_nom_darkheresy.Clear()
        liste_xp_vécues_darkheresy.Clear()

        liste_compétences_deathwatch.Clear()
        liste_talents_deathwatch.Clear()
        liste_traits_deathwatch.Clear()
        liste_chapitres_deathwatch.Clear()
        liste_spécialités_deathwatch.Clear()
        liste_capacités_deathwatch.Clear()
        liste_types_nom_deathwatch.Clear()
        liste_codes_de_conduite_chapitre_deathwatch.Clear()
        liste_codes_de_conduite_personnel_deathwatch.Clear()
        liste_implants_deathwatch.Clear()
        liste_passés_deathwatch.Clear()
        liste_améliorations_deathwatch.Clear()
        liste_armes_deathwatch.Clear()
        liste_pouvoirs_deathwatch.Clear()
        liste_renoms_deathwatch.Clear()
        liste_armures_deathwatch.Clear()
        liste_historiques_armure_deathwatch.Clear()
        liste_honneurs_deathwatch.Clear()
        liste_accessoires_de_chapitre_deathwatch.Clear()
        liste_équipements_deathwatch.Clear()
        liste_faits_d_armes_deathwatch.Clear()
        liste_modes_escouade_deathwatch.Clear()
        liste_modes_solo_deathwatch.Clear()
        liste_malédictions_primarque_deathwatch.Clear()
        liste_traumatismes_de_guerre_deathwatch.Clear()
        liste_spécialités_avancées_deathwatch.Clear()

        liste_améliorations_roguetrader.Clear()
        liste_appels_espace_roguetrader.Clear()
        liste_armes_roguetrader.Clear()
        liste_armures_roguetrader.Clear()
        liste_branches_psychiques_roguetrader.Clear()
        liste_capacités_roguetrader.Clear()
        liste_caprices_vaisseaux.Clear()
        liste_carrières_roguetrader.Clear()
        liste_compétences_roguetrader.Clear()
        liste_disciplines_roguetrader.Clear()
        liste_elements_vaisseaux.Clear()
        liste_épreuves_roguetrader.Clear()
        liste_équipements_roguetrader.Clear()
        liste_héritages_roguetrader.Clear()
        liste_histoires_vaisseaux.Clear()
        liste_implants_roguetrader.Clear()
        liste_klans_orks.Clear()
        liste_lignées_navigators_roguetrader.Clear()
        liste_lignées_personnages_roguetrader.Clear()
        liste_malignités_roguetrader.Clear()
        liste_motivations_roguetrader.Clear()
        liste_mondes_roguetrader.Clear()
        liste_mutations_roguetrader.Clear()
        liste_mutations_navigators_roguetrader.Clear()
        liste_perfectionnements_vaisseaux.Clear()
        liste_postes_équipages_roguetrader.Clear()
        liste_pouvoirs_navigators_roguetrader.Clear()
        liste_promotions_roguetrader.Clear()
        liste_talents_roguetrader.Clear()
        liste_techniques_psy_roguetrader.Clear()
        liste_traits_roguetrader.Clear()
        liste_trésors_familiaux_roguetrader.Clear()
        liste_troubles_roguetrader.Clear()
        liste_types_nom_roguetrader.Clear()
        liste_types_vaisseaux.Clear()
        liste_voie_origines_vaisseaux.Clear()
        liste_xp_vécues_roguetrader.Clear()

        ' These shared lists are cleared too, so they also get fresh contents on each load.
        liste_seuils_xp_v3.Clear()
        liste_titres.Clear()
        liste_attributs_armes_v3.Clear()
        liste_accessoires_armes_v3.Clear()
        liste_cybernétiques_v3.Clear()
        liste_coordonnées.Clear()

        options_v3.Clear()

        Dim pref As New XmlDocument
        If File.Exists("Data/prefs.xml") Then
            pref.Load("Data/prefs.xml")
            ' The element name is built from the lowercase game code. For example, params.jeu "DH"
            ' selects //options/option_dh. Both the name and the value are stored in lowercase.
            ' When prefs.xml is missing, options_v3 stays empty.
            Dim nodes_options As XmlNodeList = pref.SelectNodes("//options/option_" & StrConv(params.jeu, VbStrConv.Lowercase))
            If nodes_options.Count > 0 Then
                For Each node_option As XmlNode In nodes_options
                    options_v3.Add(StrConv(node_option.Attributes("nom").Value, VbStrConv.Lowercase), StrConv(node_option.Attributes("valeur").Value, VbStrConv.Lowercase))
                Next
            End If
        Else
            MsgBox("Le fichier de préférences 'prefs.xml' est introuvable dans le répertoire 'Data'." & vbCrLf & "Le programme utilisera toutes les extensions et les options par défaut")
        End If

        Try
            ' GetFileSystemEntries runs before the worker starts. If the game folder is missing,
            ' it throws here, and no background work begins.
            bgw_progressbar.RunWorkerAsync(System.IO.Directory.GetFileSystemEntries("Data/" & params.jeu & "/", "*.xml"))
        Catch ex As Exception
            ' RunWorkerAsync also throws when the worker is already running. In that case the
            ' progress bar stays visible, because the running job still reports to it.
            If Not bgw_progressbar.IsBusy Then
                ProgressBar1.Visible = False
                Label_progress_bar.Visible = False
            End If
            MessageBox.Show("Erreur au chargement des données du jeu !" & vbCrLf & ex.Message, "Erreur critique", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on a background thread, so it must not touch form controls. Progress goes through
    ''' ReportProgress, which needs WorkerReportsProgress set to True on the worker.
    ''' </summary>
    Private Sub Bgw_progressbar_dowork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw_progressbar.DoWork

        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)

        Dim progress As Double = 0

        Dim progress_incrementation As Double
        Dim chargement_liste_extensions As New List(Of String)

        For Each ext As extensions In liste_extensions_v3
            ' An extension is loaded only when it is marked chargée and its jeu equals the
            ' lowercased params.jeu. String.Equals is case-sensitive and is not affected by Option
            ' Compare Text.
            If ext.chargée.Equals(True) And ext.jeu.Equals(StrConv(params.jeu, VbStrConv.Lowercase)) Then
                chargement_liste_extensions.Add(ext.chemin)
            End If
        Next


        ' Each file is worth an equal share of 100. With 3 files, the step is 33.33 and the
        ' reported values are 33, 67 and 100. With no files, the loop never runs and nothing is
        ' reported.
        progress_incrementation = 100 / chargement_liste_extensions.Count
        For Each chemin As String In chargement_liste_extensions

            ' Charger_fichier_xml receives the progress reached before this file. e.Result is
            ' overwritten on each pass, so after the loop it holds the last file's result.
            e.Result = Charger_fichier_xml(chemin, worker, CInt(progress), chargement_liste_extensions.Count)

            progress = progress + progress_incrementation

            ' A file that does not return True still advances the running total but reports
            ' nothing. The next file that succeeds reports the total including the skipped share.
            If e.Result.Equals(True) Then
                worker.ReportProgress(CInt(progress))
            End If
        Next


    End Sub

    ''' <summary>
    ''' Runs on the UI thread for each ReportProgress call.
    ''' </summary>
    Private Sub Bgw_progressbar_progresschanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgw_progressbar.ProgressChanged

        ' ProgressBar.Value throws when set above Maximum, so larger percentages are clamped to
        ' 100.
        If e.ProgressPercentage > ProgressBar1.Maximum Then
            ProgressBar1.Value = ProgressBar1.Maximum
        Else
            ProgressBar1.Value = e.ProgressPercentage
        End If

        Label_progress_bar.Text = "Chargement : " & CStr(ProgressBar1.Value) & " % "
        ' Refresh repaints the label and the bar at once, without waiting for the next paint
        ' cycle.
        Label_progress_bar.Refresh()
        ProgressBar1.Refresh()

    End Sub

    ''' <summary>
    ''' Runs on the UI thread once DoWork returns. e.Result carries the last value DoWork stored.
    ''' </summary>
    Private Sub Bgw_progressbar_runworkercompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgw_progressbar.RunWorkerCompleted


    End Sub

End Class
