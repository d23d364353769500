Option Compare Text

Partial Public Class BC_perso
    Inherits System.Windows.Forms.Form

    Public perso_bc As New personnage_blackcrusade

    ''' <summary>
    ''' Trait ID mapped to experience cost, one table per henchman tier. Costs for the same trait
    ''' rise with the tier, and some traits exist in only some tiers.
    ''' </summary>
    Public liste_traits_laquais_inferieur As New Dictionary(Of String, Integer)
    Public liste_traits_laquais_normal As New Dictionary(Of String, Integer)
    Public liste_traits_laquais_grand As New Dictionary(Of String, Integer)

    Dim type_tri_améliorations As String = "allégeance"


    ''' <summary>
    ''' The menus are reset only on Yes or No, because those are the answers that let the form
    ''' actually close.
    ''' </summary>
    Private Sub BC_perso_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' MsgBoxStyle.OkCancel (1) Or AbortRetryIgnore (2) gives 3, the value of YesNoCancel, so
        ' the user sees Yes, No and Cancel. Question (32) only adds the icon.
        Dim Résultat_Save As MsgBoxResult = MsgBox("Voulez-vous sauvegarder ?", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question)
        ' Yes saves through the toolbar button's own handler before closing. Cancel keeps the form
        ' open and leaves the menus as they are.
        If Résultat_Save = MsgBoxResult.Yes Then

            ' On sauvegarde
            ToolStripButton_sauvegarder.PerformClick()

        ElseIf Résultat_Save = MsgBoxResult.Cancel Then

            ' On prend note d'annuler la fermeture
            e.Cancel = True

        End If

        ' On fait le ménage si on ferme
        If Résultat_Save = MsgBoxResult.Yes Or Résultat_Save = MsgBoxResult.No Then

            ' On réactive les menus
            W40KCG.NouveauPersoToolStripMenuItem.Enabled = True
            W40KCG.OuvrirPersoToolStripMenuItem.Enabled = True
            W40KCG.FermerPersoToolStripMenuItem.Enabled = False
            W40KCG.ChoixDuJeuToolStripMenuItem.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Gives the character its own copies of the rule lists, so edits to it do not change W40KCG's
    ''' master lists. Also fills the henchman trait cost tables. The weapon, armour and power lists
    ''' start empty.
    ''' </summary>
    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' The game choice menu stays disabled for as long as this sheet is open. It is enabled
        ' again only when FormClosing lets the close go through.
        W40KCG.ChoixDuJeuToolStripMenuItem.Enabled = False

        ' On initialise la hauteur maximale de la fenêtre puis on la place en haut à gauche
        Me.Height = Math.Min(W40KCG.hauteur_max - 50, 920)

        ' The height set above is capped at 920 pixels and otherwise kept 50 under hauteur_max.
        ' For example, 1080 gives 920, and 800 gives 750.
        Me.Location = New Point(0, 0)


        ' On génère les listes nécessaires 


        Dim liste_armes_base As New List(Of armes_blackcrusade)
        Dim liste_armures_base As New List(Of armures_blackcrusade)
        Dim liste_compétences_base As New List(Of competences_personnage_blackcrusade)
        Dim liste_talents_base As New List(Of talents_personnage_blackcrusade)
        Dim liste_traits_base As New List(Of traits_personnage)
        Dim liste_pouvoirs_base As New List(Of pouvoirs_blackcrusade)

        ' The character holds these same list instances, so items added to the local lists show up
        ' on perso_bc.
        perso_bc.armes = liste_armes_base
        perso_bc.armures = liste_armures_base
        perso_bc.laquais = New List(Of laquais_blackcrusade)
        perso_bc.cybernétiques = New List(Of cyber_personnage_blackcrusade)
        perso_bc.pouvoirs = liste_pouvoirs_base
        perso_bc.capacité_spéciale = New List(Of String)

        ' If any copy in this block throws, its remaining steps are skipped with no message. The
        ' lists not yet assigned stay unset and the quality table may be partly filled.
        Try

            ' copie compétence
            For Each elem As base_competences_blackcrusade In W40KCG.liste_compétences_blackcrusade
                Dim copie_compétence As New competences_personnage_blackcrusade

                ' The properties come from the source's runtime type, so every one of them needs a
                ' setter, and the target must accept them; otherwise SetValue throws. The copy is
                ' shallow: a property holding a list or other object stays shared with the W40KCG
                ' master list. Properties holding values or strings are the character's own.
                Dim ObjType As Type = elem.GetType()
                Dim list As System.Reflection.PropertyInfo() = ObjType.GetProperties()
                For Each propertyInfo As System.Reflection.PropertyInfo In list
                    ' get the value from property
                    Dim value As Object = propertyInfo.GetValue(elem, Nothing)
                    ' set the value to property
                    propertyInfo.SetValue(copie_compétence, value, Nothing)
                Next

                liste_compétences_base.Add(copie_compétence)
            Next

            perso_bc.competences = liste_compétences_base

            ' copy talent

            For Each elem As base_talents_blackcrusade In W40KCG.liste_talents_blackcrusade
                Dim copie_talent As New talents_personnage_blackcrusade

                Dim ObjType As Type = elem.GetType()
                Dim list As System.Reflection.PropertyInfo() = ObjType.GetProperties()
                For Each propertyInfo As System.Reflection.PropertyInfo In list
                    ' get the value from property
                    Dim value As Object = propertyInfo.GetValue(elem, Nothing)
                    ' set the value to property
                    propertyInfo.SetValue(copie_talent, value, Nothing)
                Next

                liste_talents_base.Add(copie_talent)
            Next

            perso_bc.talents = liste_talents_base


            ' copy trait

            For Each elem As base_traits In W40KCG.liste_traits_blackcrusade
                Dim copie_trait As New traits_personnage

                Dim ObjType As Type = elem.GetType()
                Dim list As System.Reflection.PropertyInfo() = ObjType.GetProperties()
                For Each propertyInfo As System.Reflection.PropertyInfo In list
                    ' get the value from property
                    Dim value As Object = propertyInfo.GetValue(elem, Nothing)
                    ' set the value to property
                    propertyInfo.SetValue(copie_trait, value, Nothing)
                Next

                liste_traits_base.Add(copie_trait)
            Next

            perso_bc.traits = liste_traits_base

            ' Prépare les tableaux trié 


            W40KCG.tableau_qualité.Clear()
            ' The table lives in W40KCG and is shared, so it is cleared first and rebuilt by each
            ' new sheet. Ranks run from 1 (universel, most common) to 11 (unique, rarest), giving
            ' a numeric order to sort availabilities by.
            W40KCG.tableau_qualité.Add("universel", 1)
            W40KCG.tableau_qualité.Add("banal", 2)
            W40KCG.tableau_qualité.Add("très courant", 3)
            W40KCG.tableau_qualité.Add("courant", 4)
            W40KCG.tableau_qualité.Add("assez courant", 5)
            W40KCG.tableau_qualité.Add("inhabituel", 6)
            W40KCG.tableau_qualité.Add("rare", 7)
            W40KCG.tableau_qualité.Add("très rare", 8)
            W40KCG.tableau_qualité.Add("extrêmement rare", 9)
            W40KCG.tableau_qualité.Add("presque unique", 10)
            W40KCG.tableau_qualité.Add("unique", 11)


        Catch ex As Exception
        End Try

        ' copy améliorations

        Try


            ' Failures here are reported but do not stop construction. The character then has no
            ' améliorations list assigned.
            Dim liste_amel_base As New List(Of améliorations_blackcrusade)

            For Each elem As améliorations_blackcrusade In W40KCG.liste_améliorations_blackcrusade
                Dim copie_amélioration As New améliorations_blackcrusade

                Dim ObjType As Type = elem.GetType()
                Dim list As System.Reflection.PropertyInfo() = ObjType.GetProperties()
                For Each propertyInfo As System.Reflection.PropertyInfo In list
                    ' get the value from property
                    Dim value As Object = propertyInfo.GetValue(elem, Nothing)
                    ' set the value to property
                    propertyInfo.SetValue(copie_amélioration, value, Nothing)
                Next

                liste_amel_base.Add(copie_amélioration)

            Next

            perso_bc.améliorations = liste_amel_base

        Catch ex As Exception
            MsgBox("Problème au chargement des améliorations : " & vbCrLf & ex.Message)
        End Try




        ' copie des expérience de base pour les traits en laquais

        ' inférieur

        liste_traits_laquais_inferieur.Add("01-trait02", 1) 'Ambidextre
        ' Dictionary.Add throws on a key that is already present, and nothing here catches it.
        ' Each trait ID may appear only once per table, or the form cannot be built. The value is
        ' the experience cost for that henchman tier, e.g. Courageux costs 5 here, 8 in normal and
        ' 10 in grand.
        liste_traits_laquais_inferieur.Add("01-trait03", 1) 'Amphibie
        liste_traits_laquais_inferieur.Add("01-trait04", 1) 'Arme naturelle
        liste_traits_laquais_inferieur.Add("01-trait07", 4) 'Arme lourde
        liste_traits_laquais_inferieur.Add("01-trait09", 1) 'Armes dupliquées (gauche)
        liste_traits_laquais_inferieur.Add("01-trait10", 1) 'Armes dupliquées (droite)
        liste_traits_laquais_inferieur.Add("01-trait11", 1) 'Armes dupliquées (deux têtes)
        liste_traits_laquais_inferieur.Add("01-trait12", 2) 'Blindage
        liste_traits_laquais_inferieur.Add("01-trait16", 2) 'Blindage naturel
        liste_traits_laquais_inferieur.Add("01-trait18", 1) 'Chargueur extensible
        liste_traits_laquais_inferieur.Add("01-trait22", 5) 'Courageux
        liste_traits_laquais_inferieur.Add("01-trait26", 1) 'Démentiel
        liste_traits_laquais_inferieur.Add("01-trait29", 4) 'Dur à cuire
        liste_traits_laquais_inferieur.Add("01-trait30", 2) 'Endurance
        liste_traits_laquais_inferieur.Add("01-trait37", 1) 'Implant psychique
        liste_traits_laquais_inferieur.Add("01-trait41", 1) 'Mouvement accru
        liste_traits_laquais_inferieur.Add("01-trait42", 1) 'Mouvement limité
        liste_traits_laquais_inferieur.Add("01-trait44", 1) 'Odorat (faible)
        liste_traits_laquais_inferieur.Add("01-trait45", 3) 'Odorat (aigu)
        liste_traits_laquais_inferieur.Add("01-trait47", 10) 'Réparateur rapide
        liste_traits_laquais_inferieur.Add("01-trait48", 1) 'Subterfuge




        ' normal

        liste_traits_laquais_normal.Add("01-trait03", 1) 'Amphibie
        liste_traits_laquais_normal.Add("01-trait26", 1) 'Démentiel
        liste_traits_laquais_normal.Add("01-trait09", 1) 'Armes dupliquées (gauche)
        liste_traits_laquais_normal.Add("01-trait11", 1) 'Armes dupliquées (deux têtes)
        liste_traits_laquais_normal.Add("01-trait10", 1) 'Armes dupliquées (droite)
        liste_traits_laquais_normal.Add("01-trait16", 4) 'Blindage naturel
        liste_traits_laquais_normal.Add("01-trait22", 8) 'Courageux
        liste_traits_laquais_normal.Add("01-trait42", 1) 'Mouvement limité
        liste_traits_laquais_normal.Add("01-trait32", 1) 'Flexible
        liste_traits_laquais_normal.Add("01-trait05", 1) 'Arme longue
        liste_traits_laquais_normal.Add("01-trait35", 1) 'Impénétrable
        liste_traits_laquais_normal.Add("01-trait29", 6) 'Dur à cuire
        liste_traits_laquais_normal.Add("01-trait30", 4) 'Endurance
        liste_traits_laquais_normal.Add("01-trait12", 3) 'blindage
        liste_traits_laquais_normal.Add("01-trait07", 6) 'Arme lourde
        liste_traits_laquais_normal.Add("01-trait04", 1) 'Arme naturelle
        liste_traits_laquais_normal.Add("01-trait39", 1) 'Morsure
        liste_traits_laquais_normal.Add("01-trait40", 1) 'Morsure empoisonnée
        liste_traits_laquais_normal.Add("01-trait43", 2) 'Odorat (surpuissant)
        liste_traits_laquais_normal.Add("01-trait47", 10) 'Réparateur rapide
        liste_traits_laquais_normal.Add("01-trait18", 1) 'chargeur extensible
        liste_traits_laquais_normal.Add("01-trait02", 1) 'Ambidextre
        liste_traits_laquais_normal.Add("01-trait37", 1) 'implant psychique
        liste_traits_laquais_normal.Add("01-trait44", 1) 'odorat faible
        liste_traits_laquais_normal.Add("01-trait48", 3) 'subterfuge
        liste_traits_laquais_normal.Add("01-trait24", 1) 'deux coeur

        liste_traits_laquais_normal.Add("01-trait01", 3) 'Antipathie xenos

        liste_traits_laquais_normal.Add("01-trait13", 3) 'vile corruption
        liste_traits_laquais_normal.Add("01-trait14", 3) 'Voile dissimulateur
        liste_traits_laquais_normal.Add("01-trait19", 3) 'Adeptus
        liste_traits_laquais_normal.Add("01-trait20", 3) 'Cultiste du chaos (hérétique)
        liste_traits_laquais_normal.Add("01-trait21", 3) 'Culte de la mort
        liste_traits_laquais_normal.Add("01-trait28", 3) 'Garde impériale
        liste_traits_laquais_normal.Add("01-trait34", 3) 'Marine spatial
        liste_traits_laquais_normal.Add("01-trait46", 3) 'Voile dissimulateur

        liste_traits_laquais_normal.Add("01-trait45", 5) 'Odorat aigu


        ' grand

        liste_traits_laquais_grand.Add("01-trait02", 1) 'Ambidextre
        liste_traits_laquais_grand.Add("01-trait03", 1) 'Amphibie
        liste_traits_laquais_grand.Add("01-trait05", 1) 'Arme longue
        liste_traits_laquais_grand.Add("01-trait04", 1) 'Arme naturelle
        liste_traits_laquais_grand.Add("01-trait06", 1) 'Arme archaïque
        liste_traits_laquais_grand.Add("01-trait07", 8) 'Arme lourde
        liste_traits_laquais_grand.Add("01-trait08", 1) 'Arme non lourde
        liste_traits_laquais_grand.Add("01-trait09", 1) 'Armes dupliquées (gauche)
        liste_traits_laquais_grand.Add("01-trait10", 1) 'Armes dupliquées (droite)
        liste_traits_laquais_grand.Add("01-trait11", 1) 'Armes dupliquées (deux têtes)
        liste_traits_laquais_grand.Add("01-trait12", 4) 'Blindage

        liste_traits_laquais_grand.Add("01-trait01", 4) 'Antipathie xenos
        liste_traits_laquais_grand.Add("01-trait13", 4) 'vile corruption
        liste_traits_laquais_grand.Add("01-trait14", 4) 'voile dissimulateur
        liste_traits_laquais_grand.Add("01-trait19", 4) 'adeptus
        liste_traits_laquais_grand.Add("01-trait20", 4) 'cultiste du chaos hérétique
        liste_traits_laquais_grand.Add("01-trait21", 4) 'culte de la mort
        liste_traits_laquais_grand.Add("01-trait28", 4) 'guarde impériale
        liste_traits_laquais_grand.Add("01-trait34", 4) 'marine spatial
        liste_traits_laquais_grand.Add("01-trait46", 4) 'voile dissimulateur

        liste_traits_laquais_grand.Add("01-trait15", 1) 'Arme dédiée
        liste_traits_laquais_grand.Add("01-trait16", 6) 'Blindage naturel
        liste_traits_laquais_grand.Add("01-trait17", 4) 'Bouclier atomique
        liste_traits_laquais_grand.Add("01-trait18", 1) 'Chargeur extensible
        liste_traits_laquais_grand.Add("01-trait22", 10) 'Courageux
        liste_traits_laquais_grand.Add("01-trait24", 1) 'Deux cauers
        liste_traits_laquais_grand.Add("01-trait26", 1) 'Démentiel
        liste_traits_laquais_grand.Add("01-trait29", 10) 'Dur à cuire
        liste_traits_laquais_grand.Add("01-trait30", 6) 'Endurance
        liste_traits_laquais_grand.Add("01-trait32", 1) 'Flexible
        liste_traits_laquais_grand.Add("01-trait35", 2) 'Impénétrable
        liste_traits_laquais_grand.Add("01-trait37", 1) 'Implant psychique
        liste_traits_laquais_grand.Add("01-trait40", 1) 'Morsure empoisonnée
        liste_traits_laquais_grand.Add("01-trait41", 1) 'Mouvement accru
        liste_traits_laquais_grand.Add("01-trait42", 1) 'Mouvement limité
        liste_traits_laquais_grand.Add("01-trait43", 4) 'Odorat surpuissant
        liste_traits_laquais_grand.Add("01-trait44", 1) 'Odorat (faible)
        liste_traits_laquais_grand.Add("01-trait45", 10) 'Odorat (aigu)
        liste_traits_laquais_grand.Add("01-trait47", 10) 'Réparateur rapide
        liste_traits_laquais_grand.Add("01-trait48", 4) 'Subterfue


        ' This trait is present in the grand table only.
        liste_traits_laquais_grand.Add("01-trait49", 6)


    End Sub

    ''' <summary>
    ''' An empty nom_perso_ouvert means a new character. It gets an origin choice and starting
    ''' effects; otherwise the named character is loaded.
    ''' </summary>
    Private Sub BC_perso_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        If W40KCG.nom_perso_ouvert = "" Then

            Try
                'On affiche les choix pour créer un personnage
                Choix.liste_choix.Clear()
                Choix.liste_choix.Add("texte;Humain")
                Choix.liste_choix.Add("texte;Space Marine du Chaos")
                Choix.texte_choix = "choisir l'origine du personnage"
                Choix.ShowDialog()

                ' Analyse du choix
                Dim tableau_type_de_perso_ajouter() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
                ' Index 1 is the text after "texte;", lowercased so it matches the Case labels
                ' below. If effet_choisi holds no ";", this index is out of range and the Catch
                ' below takes over.
                perso_bc.origine = tableau_type_de_perso_ajouter(1)

                Dim effet_human As String = "-"
                Dim effet_spaceM As String = "-"
                Dim effet_textuel As String = "-"
                Dim effet_arme As String = ""
                Dim effet_car As String = ""

                ' With no Case Else, any other origin applies only the placeholder effects and
                ' leaves xp_total untouched.
                Select Case perso_bc.origine
                    Case "humain"

                        effet_human = "comp;connaissances générales (2 au choix);1/comp;langue (bas gothique);1/comp;métier (au choix);1"
                        effet_textuel = "trait;on tire, on raconte pas sa vie !"
                        effet_car = "car;base_cc;25/car;base_ct;25/car;base_f;25/car;base_e;25/car;base_ag;25/car;base_int;25/car;base_per;25/car;base_fm;25/car;base_soc;25"
                        perso_bc.xp_total = 1000

                    Case "space marine du chaos"

                        effet_human = "comp;athlétisme;1/comp;connaissances générales (guerre);1/comp;connaissances interdites (adeptus astartes);1/comp;connaissances interdites (hérésie d'horus et la guerre éternelle);1/comp;esquive;1/comp;langue (bas gothique);1/comp;pilotage (surface);1/comp;orientation (surface);1/comp;parade;1/comp;vigilance;1"
                        effet_spaceM = "id talent;01-talent03/id talent;01-talent12/id talent;01-talent26/id talent;01-talent89/id talent;01-talent148/id talent;01-talent190/id talent;01-talent189/id talent;01-talent192/id talent;01-talent200/id talent;01-talent202/id talent;01-talent207"
                        effet_textuel = "trait;amphibie/trait;endurance surnaturelle;3/trait;force surnaturelle;3"
                        effet_arme = "armure;armure énergétique des légions/arme;pistolet bolter des légions||arme;bolter des légions/arme;dague de combat des légions/"
                        effet_car = "car;base_cc;30/car;base_ct;30/car;base_f;30/car;base_e;30/car;base_ag;30/car;base_int;30/car;base_per;30/car;base_fm;30/car;base_soc;30"
                        perso_bc.xp_total = 500

                End Select

                ' on applique
                Dim effet_global As String = effet_human & "/" & effet_spaceM & "/" & effet_textuel & "/" & effet_arme & effet_car
                ' The string built above puts no "/" between effet_arme and effet_car. So
                ' effet_arme must either be empty (humain) or end with "/" (space marine du
                ' chaos), or the first "car" entry is glued to the last weapon.
                Dim effet_global_analyser As String = Analyse_effet(effet_global, perso_bc)
                Ajout_effet(effet_global_analyser, perso_bc)

            Catch ex As Exception
                ' After this message, the recalculation below still runs. The sheet therefore
                ' opens with whatever was applied before the error.
                MsgBox(ex.Message)
            End Try

            ' CALCUL de réaffichage

            Traitement_de_réaffichage_et_de_recalcul()

        Else
            Charger_perso(W40KCG.nom_perso_ouvert)
        End If


    End Sub

    ''' <summary>
    ''' Ouvre un personnage sauvegardé : les compétences, talents et traits lus (seuls ceux qui ont un
    ''' rang sont dans le fichier) remplacent ceux de même nom dans les listes complètes de New(), les
    ''' listes absentes du fichier restent celles de New().
    ''' </summary>
    Private Sub Charger_perso(ByVal fichier As String)
        Dim perso_lu As personnage_blackcrusade = Lire_perso(fichier)
        Fusionne_liste(perso_bc.competences, perso_lu.competences)
        Fusionne_liste(perso_bc.talents, perso_lu.talents)
        Fusionne_liste(perso_bc.traits, perso_lu.traits)
        For Each propriété As Reflection.PropertyInfo In GetType(personnage_blackcrusade).GetProperties
            If propriété.CanWrite AndAlso propriété.GetValue(perso_lu, Nothing) Is Nothing Then propriété.SetValue(perso_lu, propriété.GetValue(perso_bc, Nothing), Nothing)
        Next
        perso_lu.competences = perso_bc.competences
        perso_lu.talents = perso_bc.talents
        perso_lu.traits = perso_bc.traits
        perso_bc = perso_lu
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Fusionne_liste(ByVal liste_complète As Object, ByVal liste_lue As Object)
        If liste_lue Is Nothing Then Exit Sub
        For Each élément In liste_lue
            Dim existant = Récupère_élément_par_param(liste_complète, élément.nom, "nom")
            If existant IsNot Nothing Then
                liste_complète(liste_complète.IndexOf(existant)) = élément
            Else
                liste_complète.Add(élément)
            End If
        Next
    End Sub

End Class
