Imports W40KCG

''' <summary>
''' The effect engine (fonctions_v3.Analyse_effet, Ajout_effet, Ote_effet) on characters built
''' from the loaded data, the way the sheets build them.
''' </summary>
Public Class EffetsTests

    ''' <summary>
    ''' Builds a fresh Dark Heresy character the way the sheets do. Its skill, talent and trait
    ''' lists are new objects copied from every entry the main window loaded, keeping id, name and
    ''' type or effect. Effects can then find any of them by name or id, and changes to them never
    ''' reach the loaded lists. Upgrades start empty and jet_e is 30.
    ''' </summary>
    Private Function Nouveau_perso_dh() As personnage_darkheresy
        ' the game is loaded once: each load runs the main window's background loader again
        Dim fenêtre = Principal()
        ' Switches the game only when DH is not already the current one, which avoids a reload for
        ' each character.
        If Not Global.W40KCG.params.jeu.Equals("DH") Then Choisir_jeu("DH")
        Dim perso As New personnage_darkheresy
        perso.competences = fenêtre.liste_compétences_darkheresy.Select(Function(c) New competences_personnage With {.id = c.id, .nom = c.nom, .type = c.type}).ToList()
        perso.talents = fenêtre.liste_talents_darkheresy.Select(Function(t) New Talents_personnage With {.id = t.id, .nom = t.nom, .effet = t.effet}).ToList()
        perso.traits = fenêtre.liste_traits_darkheresy.Select(Function(t) New traits_personnage With {.id = t.id, .nom = t.nom, .effet = t.effet}).ToList()
        perso.améliorations = New List(Of Améliorations_personnage)
        perso.jet_e = 30
        ' Recalcul_caracs comes last so it sees the filled lists and jet_e.
        Recalcul_caracs(perso)
        Return perso
    End Function

    ''' <summary>Every public value of the character, lists item by item (name and rank).</summary>
    Private Function État(ByVal perso As Object) As String
        Dim texte As New Text.StringBuilder
        For Each propriété In perso.GetType.GetProperties()
            Dim valeur = propriété.GetValue(perso, Nothing)
            texte.Append(propriété.Name & "=")
            ' A string is itself IEnumerable (of chars), so it is tested first to be written
            ' whole. A property holding Nothing is not IEnumerable, and appending Nothing adds no
            ' text.
            If TypeOf valeur Is String OrElse Not TypeOf valeur Is IEnumerable Then
                texte.Append(valeur)
            Else
                For Each élément In valeur
                    ' Items without a nom property, such as the plain strings in notes, are
                    ' written with ToString.
                    If TypeOf élément Is String OrElse élément.GetType.GetProperty("nom") Is Nothing Then
                        texte.Append(élément.ToString & ",")
                    Else
                        texte.Append(élément.nom & If(élément.GetType.GetProperty("rang") Is Nothing, "", ":" & élément.rang) & ",")
                    End If
                Next
            End If
            texte.AppendLine()
        Next
        Return texte.ToString
    End Function

    ''' <summary>
    ''' Round trip over many effect kinds at once: the career's own effect, characteristic changes,
    ''' a rolled wound formula, a trait, a note, a cybernetic and a cost. The state must change when
    ''' the effect is added, and Ote_effet must bring the snapshot back exactly.
    ''' </summary>
    <Fact>
    Public Sub Un_effet_ajouté_puis_ôté_rend_le_personnage_tel_quil_était()
        Dim perso = Nouveau_perso_dh()
        Dim avant As String = État(perso)
        ' First throws if no career has this exact name, so the test stops here rather than
        ' building an empty effect.
        Dim carrière = Principal().liste_carrières_darkheresy.First(Function(c) c.nom = "garde impérial")
        ' Analyse_effet fixes the dice roll into the string once, so Ajout_effet and Ote_effet
        ' work with the same wound number.
        Dim effet As String = Analyse_effet(carrière.effet & "/car;ag;+5/car;fm;-5/car;blessure;be*2+1d5/trait;robuste;1/note;moral +2/cyber;oeil bionique;bonne/cout;100", perso)

        Ajout_effet(effet, perso)
        Assert.NotEqual(avant, État(perso))
        Ote_effet(effet, perso)

        Assert.Equal(avant, État(perso))
    End Sub

    ''' <summary>
    ''' Analyse_effet replaces a formula with its result, written as a signed number.
    ''' </summary>
    <Fact>
    Public Sub Analyse_effet_tire_les_dés_et_calcule_les_formules()
        Dim perso = Nouveau_perso_dh()
        Dim effet As String = Analyse_effet("car;blessure;be*2+1d5", perso)

        Assert.Matches("^car;blessure;\+\d+$", effet)
        Dim points As Integer = CInt(Split(effet, ";")(2))
        ' The bounds take be as 3 on a fresh character: 3*2 = 6, plus a d5 roll of 1 to 5, gives 7
        ' to 11.
        Assert.InRange(points, 3 * 2 + 1, 3 * 2 + 5)
        Ajout_effet(effet, perso)
        ' Wounds start at zero here, so after the add they equal the rolled number.
        Assert.Equal(points, perso.blessures)
    End Sub

    ''' <summary>
    ''' Each numeric effect targets its own field. "car;cc" goes to the modifier,
    ''' "caractéristique;capacité de combat" to the upgrade level, "car;base_ct" to the base, "cout"
    ''' to current xp, "argent" to money and "taille" to size.
    ''' </summary>
    <Fact>
    Public Sub Les_nombres_vont_à_la_caractéristique_aux_xp_et_à_largent_nommés()
        Dim perso = Nouveau_perso_dh()
        Ajout_effet("car;cc;+5/caractéristique;capacité de combat;1/car;destin;+2/car;base_ct;30/cout;200/argent;80/taille;+1", perso)

        Assert.Equal(5, perso.modif_cc)
        Assert.Equal(1, perso.amel_cc)
        ' The total of 10 combines the +5 modifier with the one upgrade level, so Ajout_effet
        ' already recomputes totals.
        Assert.Equal(10, perso.total_cc)
        Assert.Equal(2, perso.points_destin)
        Assert.Equal(30, perso.total_ct)
        Assert.Equal(200, perso.xp_actuel)
        Assert.Equal(80, perso.argent)
        ' A size of 5 after +1 means a fresh character starts at size 4.
        Assert.Equal(5, perso.taille)
    End Sub

    ''' <summary>
    ''' The third field of a comp effect decides what changes. A bare number sets the level, a
    ''' signed number adds to bonus_malus, and a word replaces the type.
    ''' </summary>
    <Fact>
    Public Sub Une_compétence_prend_le_niveau_le_score_ou_le_type_donné()
        Dim perso = Nouveau_perso_dh()
        ' comp refers to the item inside perso.competences, so the assertions below see what
        ' Ajout_effet changes.
        Dim comp = perso.competences.First(Function(c) c.nom = "alphabétisation")

        Ajout_effet("comp;alphabétisation;2/comp;alphabétisation;+10/comp;alphabétisation;base", perso)
        Assert.Equal(2, comp.rang)
        Assert.Equal(10, comp.bonus_malus)
        Assert.Equal("base", comp.type)

        ' the sheets' bonus undo puts back the previous level through Ajout_effet
        Ajout_effet("comp;alphabétisation;0", perso)
        Assert.Equal(0, comp.rang)
        ' Removing a level-2 grant leaves level 1 even though the current level is 0, so the level
        ' comes from the effect, not from the character.
        Ote_effet("comp;alphabétisation;2", perso)
        Assert.Equal(1, comp.rang)

        ' The specialisation effect names the skill by id, not by name.
        Ajout_effet("spécialisation comp;" & comp.id & ";true", perso)
        Assert.True(comp.spécialisé)
    End Sub

    <Fact>
    Public Sub Un_talent_ou_un_trait_gagne_un_rang_et_apporte_son_effet()
        Dim perso = Nouveau_perso_dh()
        ' A trait effect is followed by the trait's own effect, inserted right after it (robuste
        ' brings car;blessure;+2). Removing the whole string therefore also removes those wounds.
        ' A talent can be given by id.
        Dim effet As String = Analyse_effet("trait;robuste;1/id talent;01-talent01", perso)

        Assert.Equal("trait;robuste;1/car;blessure;+2/id talent;01-talent01", effet)
        Ajout_effet(effet, perso)
        Assert.Equal(1, perso.traits.First(Function(t) t.nom = "robuste").rang)
        ' The 2 wounds come only from robuste's inserted effect.
        Assert.Equal(2, perso.blessures)
        Assert.Equal(1, perso.talents.First(Function(t) t.id = "01-talent01").rang)
    End Sub

    <Fact>
    Public Sub Un_nom_au_choix_qui_na_quune_possibilité_est_pris_sans_demander()
        Dim perso = Nouveau_perso_dh()
        ' "(au choix)" with a single possible language is resolved without opening the Choix
        ' dialog.
        Assert.Equal("comp;langue (haut gothique);1", Analyse_effet("comp;langue (au choix);1", perso))
    End Sub

    <Fact>
    Public Sub Les_objets_et_les_textes_sont_ajoutés_puis_ôtés()
        Dim perso = Nouveau_perso_dh()
        ' One string can carry a weapon, an armour, a cybernetic with its quality, a note,
        ' equipment, a social class and a career-plan slot (slot 9 gets the given id).
        Ajout_effet("arme;couteau/armure;gilet pare-balles/cyber;oeil bionique;bonne/note;tir discret/équipement;rations/classe sociale;militaire/plan de carrière;9;01-carex01", perso)

        Assert.Equal("couteau", perso.armes.Single().nom)
        Assert.Equal("gilet pare-balles", perso.armures.Single().nom)
        Assert.Equal("bonne", perso.cybernétiques.Single().qualité)
        ' "vision nette" is listed before the given note, so it comes from the bionic eye's own
        ' effect, applied while the cybernetic is added.
        Assert.Equal({"vision nette", "tir discret"}, perso.notes)
        Assert.Equal({"rations"}, perso.équipements)
        Assert.Equal("militaire", perso.classe_sociale)
        Assert.Equal("01-carex01", perso.plan_de_carrière(9))

        Ote_effet("cyber;oeil bionique;bonne/arme;couteau/armure;gilet pare-balles", perso)
        Assert.Empty(perso.cybernétiques)
        ' Removing the cybernetic also removes the note it brought, while the note added directly
        ' stays.
        Assert.Equal({"tir discret"}, perso.notes)
        Assert.Empty(perso.armes)
        Assert.Empty(perso.armures)
    End Sub

    ''' <summary>
    ''' "||" separates alternatives and "++" joins the parts of one alternative. The chosen one
    ''' replaces the choice in the result, with its parts joined by "/".
    ''' </summary>
    <Fact>
    Public Sub Un_choix_entre_effets_passe_par_le_dialogue_et_reste_dans_leffet()
        Dim perso = Nouveau_perso_dh()
        Dim choix = Global.W40KCG.My.MyProject.Forms.Choix
        ' Analyse_effet blocks while the modal Choix dialog is open. A Windows Forms timer still
        ' ticks inside the dialog's message loop, so it can answer from there.
        Dim minuterie As New Timer With {.Interval = 50}
        AddHandler minuterie.Tick, Sub()
                                       ' Earlier ticks can fire before the dialog is shown or
                                       ' filled. The timer waits for the two alternatives, then
                                       ' picks the second one.
                                       If choix.Visible AndAlso choix.ListBox_choix.Items.Count = 2 Then
                                           minuterie.Stop()
                                           choix.ListBox_choix.SelectedIndex = 1
                                           choix.bouton_valide_choix.PerformClick()
                                       End If
                                   End Sub
        minuterie.Start()

        Dim effet As String = Analyse_effet("note;a/car;soc;+3||comp;commerce;1++note;b", perso)
        ' Disposing the timer stops it, so it cannot answer a dialog opened later.
        minuterie.Dispose()

        Assert.Equal("note;a/comp;commerce;1/note;b", effet)
    End Sub

    ''' <summary>
    ''' Black Crusade mark. A temporary mark is added to the shared list and removed again in
    ''' Finally, so other tests never see it.
    ''' </summary>
    <Fact>
    Public Sub Une_marque_garde_son_effet_pour_être_ôtée()
        Principal()
        ' The mark list lives on the main form instance, which Principal() creates first.
        Dim marques = Global.W40KCG.My.MyProject.Forms.W40KCG.liste_marques_blackcrusade
        Dim marque As New base_avec_effet With {.id = "01-marque01", .nom = "khorne", .effet = "car;cc;+10"}
        marques.Add(marque)
        Try
            Dim perso As New personnage_blackcrusade
            Ajout_effet(Analyse_effet("marque;01-marque01", perso), perso)
            ' effet_de_marque keeps the expanded effect, which is what is later passed to
            ' Ote_effet. After removal it holds "-".
            Assert.Equal("marque;01-marque01/car;cc;+10", perso.effet_de_marque)
            Assert.Equal("khorne", perso.allégeance_marque)
            Assert.Equal(10, perso.modif_cc)

            Ote_effet(perso.effet_de_marque, perso)
            Assert.Equal("-", perso.effet_de_marque)
            Assert.Equal(0, perso.modif_cc)
        Finally
            marques.Remove(marque)
        End Try
    End Sub

    <Fact>
    Public Sub Une_marque_de_fabrique_d_armure_ou_d_équipement_est_ajoutée_puis_ôtée()
        Choisir_jeu("DW")
        ' The test supplies empty weapon, armour and mark lists itself, since this character is
        ' not built through Nouveau_perso_dh.
        Dim perso As New personnage_deathwatch With {.armes = New List(Of armes_deathwatch), .armures = New List(Of armures_deathwatch), .marques_de_fabrique = New List(Of marque_de_fabrique_deathwatch)}
        ' Format used here: "marque de fabrique;name;kind of object;maximum cost".
        Dim effet As String = "marque de fabrique;bouclier de combat;armure;20/marque de fabrique;grappin astartes;équipement;5"
        Ajout_effet(effet, perso)

        Assert.True(perso.armures.Single().marque_de_fabrique)
        ' Each record reads as kind:model id:current cost:maximum cost. The armour gets 10 out of
        ' 20 and the equipment 3 out of 5, and the last field of each effect ends up as the
        ' maximum.
        Assert.Equal({"armure:01-armure02:10:20", "équipement:01-equipement03:3:5"}, perso.marques_de_fabrique.Select(Function(m) String.Join(":", m.type_objet, m.id_modèle, m.cout_actuel, m.cout_max)))
        ' The record is tied to its object through the object's index, not its name.
        Assert.Equal(perso.armures.Single().index, perso.marques_de_fabrique(0).index_objet)
        Ote_effet(effet, perso)
        Assert.Empty(perso.armures)
        Assert.Empty(perso.marques_de_fabrique)
    End Sub

    ''' <summary>Types the text into the Choix dialog's box and validates it.</summary>
    Private Function Taper(texte As String) As Action(Of Form)
        Return Sub(f)
                   Dim c As Choix = CType(f, Choix)
                   c.TextBox_texte_choix.Text = texte
                   c.bouton_valide_choix.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub Un_nombre_trop_grand_pour_un_entier_est_redemandé()
        Principal()
        Dim nombre As Integer = 0
        ' 99999999999 is larger than Integer.MaxValue (2147483647), so the first answer is refused
        ' and the dialog asks again. The second answer, 5, is returned.
        Avec(Sub() nombre = Choisir_un_nombre(), Taper("99999999999"), Taper("5"))
        Assert.Equal(5, nombre)
    End Sub

    <Fact>
    Public Sub Les_systèmes_auxiliaires_d_une_armure_énergétique_supportent_l_annulation()
        Choisir_jeu("BC")
        Dim perso As New personnage_blackcrusade With {.armures = New List(Of armures_blackcrusade)}
        Dim proposés As New List(Of Integer)
        Dim premier As Action(Of Form) = Sub(f)
                                             Dim c As Choix = CType(f, Choix)
                                             proposés.Add(c.ListBox_choix.Items.Count)
                                             c.ListBox_choix.SelectedIndex = 0
                                             c.bouton_valide_choix.PerformClick()
                                         End Sub
        ' The first dialog is cancelled and two more still follow. Each of those takes the first
        ' item offered.
        Avec(Sub() Ajout_armure_v3(perso, "armure énergétique des légions"), Bouton("Annuler"), premier, premier)

        ' 4 systems are offered the first time and 3 the second, so a system already chosen is not
        ' offered again.
        Assert.Equal({4, 3}, proposés)
        ' The chosen system ids are stored joined by "/".
        Assert.Equal("01-système_auxiliaire01/01-système_auxiliaire02", perso.armures.Single().id_systèmes_aux)
    End Sub

End Class
