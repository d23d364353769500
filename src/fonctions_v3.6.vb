' Upgrades a saved character sheet, stored as XML, to the data and layout the running program
' expects. The single function loads the file and turns the dotted release string it was saved
' with into one decimal number. It then runs, in order, every upgrade block whose threshold is
' above that number, so an old sheet passes through each later block in turn. Most blocks are
' further limited to one game code read from params.jeu, and some fill in entries from catalogues
' held by the W40KCG form. A shared counter records the changes; at the end the version node is
' stamped with the running application's version, the document is saved over the same file, and
' the count is shown to the user.
Option Compare Text

Imports System.IO.Compression
Imports System.Xml
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports iTextSharp.text.pdf.draw
Imports System.ComponentModel

Partial Module fonctions_v3


#Region "fonctions de mise à niveau de personnages suite à la mise à jour du programme"


    ''' <summary>
    ''' Takes the sheet location and the release string it was saved with, both untyped and so
    ''' late-bound. fichier goes to both XmlDocument.Load and XmlDocument.Save, so it must be
    ''' something both overloads accept, such as a file path, and the file is overwritten in place.
    ''' A version string that does not parse, an unreadable file or a missing attribute raises an
    ''' exception that reaches the caller; if this happens before the Save call, the file on disk is
    ''' left as it was.
    ''' </summary>
    Public Function Mise_à_niveau_perso_v3(ByVal fichier, ByVal version_origine) As Boolean

        ' Counts changes for the final message. Most blocks add one per node they touch. The
        ' career plan step and the elohiem step add one for the whole step. The RT career step
        ' subtracts one to cancel its own increment for careers it cannot place.
        Dim compteur As Integer = 0

        Dim tableau_version = Split(version_origine, ".")
        Dim numéro_version = ""
        For i = 0 To tableau_version.Count - 1
            numéro_version &= tableau_version(i)
            ' i < 1 is true only for the first part, so exactly one comma goes in, whatever the
            ' number of parts.
            If i < 1 Then numéro_version &= ","
        Next
        ' The thresholds below compare these decimals, so 3.11 comes before 3.2, and "3.10" reads
        ' the same as "3.1". A release string with no dot stays a whole number, e.g. "4" gives 4.
        ' The comma is read as the decimal mark whatever the system's culture.
        Dim numéro_version_double = Double.Parse(numéro_version, Globalization.CultureInfo.GetCultureInfo("fr-FR"))

        Dim doc_mise_à_niveau As New XmlDocument

        ' The whole sheet is held in memory. Every block below edits this document, and nothing
        ' reaches disk until the Save call near the end, so the order of the blocks only matters
        ' within this one document.
        doc_mise_à_niveau.Load(fichier)

        '-----2.0


        '-----2.1

        If numéro_version_double < 3.1 Then
            'en 2.1,les pouvoirs du sur-vivant, de l'enclume et de l'abominateur passent en unique
            If params.jeu.Equals("DW") Then

                ' Every step from 2.1 through 3.1 sits inside this one DW test under the 3.1
                ' threshold, so sheets of other games skip all of them, even the caractéristique
                ' and réacteur renames.
                Dim nœud_pouvoir As XmlNode

                ' Renames go from the highest id down: 14 to 15, then 13 to 14, then 12 to 13.
                ' Each lookup therefore finds only nodes that have not yet moved. Going upwards
                ' would let a node just moved from 13 to 14 be found again by the 14 lookup and
                ' pushed to 15. SelectSingleNode returns the first match only, so one armure per
                ' id is moved.
                nœud_pouvoir = doc_mise_à_niveau.SelectSingleNode("//armures/armure[@id='01-armure14']")
                If Not nœud_pouvoir Is Nothing Then
                    nœud_pouvoir.Attributes("id").Value = "01-armure15"
                    compteur += 1
                End If
                nœud_pouvoir = Nothing
                ' The same variable is reused for the next id down; the new query replaces
                ' whatever it held.
                nœud_pouvoir = doc_mise_à_niveau.SelectSingleNode("//armures/armure[@id='01-armure13']")
                If Not nœud_pouvoir Is Nothing Then
                    nœud_pouvoir.Attributes("id").Value = "01-armure14"
                    compteur += 1
                End If
                nœud_pouvoir = Nothing
                nœud_pouvoir = doc_mise_à_niveau.SelectSingleNode("//armures/armure[@id='01-armure12']")
                If Not nœud_pouvoir Is Nothing Then
                    nœud_pouvoir.Attributes("id").Value = "01-armure13"
                    compteur += 1
                End If
                ' Several items share 01-armure11, so every match is scanned. Only those whose nom
                ' is exactly "manteau d'adamantium" take 01-armure12, the id freed by the rename
                ' just above.
                Dim liste_arme = doc_mise_à_niveau.SelectNodes("//armures/armure[@id='01-armure11']")
                If liste_arme.Count > 0 Then
                    For Each arme_convertie As XmlNode In liste_arme
                        ' String.Equals compares ordinally and ignores Option Compare Text, so a
                        ' nom that differs only in case is not moved. The same holds for every
                        ' Equals test in this function.
                        If arme_convertie.Attributes("nom").Value.Equals("manteau d'adamantium") Then
                            arme_convertie.Attributes("id").Value = "01-armure12"
                            compteur += 1
                        End If
                    Next
                End If

                ' Every caractéristique improvement gets the longer type name. The XPath matches
                ' only the old value, so entries that already carry the new name are left alone,
                ' and running the step again changes nothing.
                Dim liste_améliorations = doc_mise_à_niveau.SelectNodes("//améliorations/amélioration[@type='caractéristique']")
                If liste_améliorations.Count > 0 Then
                    For Each améliorations_converties As XmlNode In liste_améliorations
                        améliorations_converties.Attributes("type").Value = "amélioration de caractéristique"
                        compteur += 1
                    Next
                End If

                '-----2.2
                Dim liste_équipements = doc_mise_à_niveau.SelectNodes("//équipements/équipement[@valeur='réacteur dorsal']")
                ' Only the exact old equipment value matches. Entries already converted, or
                ' spelled differently, are not touched.
                If liste_équipements.Count > 0 Then
                    For Each équipement_converti As XmlNode In liste_équipements
                        équipement_converti.Attributes("valeur").Value = "réacteur dorsal astartes"
                        compteur += 1
                    Next
                End If

                '-----3.1
                liste_équipements = Nothing
                ' Rank 0 powers are removed from the sheet entirely. Each is taken out of the
                ' first pouvoirs element in the document, and each removal counts one.
                Dim liste_pouvoirs = doc_mise_à_niveau.SelectNodes("//pouvoirs/pouvoir[@rang='0']")
                If liste_pouvoirs.Count > 0 Then
                    For Each pouvoir_0 As XmlNode In liste_pouvoirs
                        ' The removal goes through the parent found by //pouvoirs, not through the
                        ' power's own ParentNode.
                        doc_mise_à_niveau.SelectSingleNode("//pouvoirs").RemoveChild(pouvoir_0)
                        compteur += 1
                    Next
                End If

                liste_pouvoirs = Nothing
                ' Rank 1 powers stay on the sheet but lose their rang attribute. After this and
                ' the removal above, no pouvoir with rang 0 or 1 remains.
                liste_pouvoirs = doc_mise_à_niveau.SelectNodes("//pouvoirs/pouvoir[@rang='1']")
                If liste_pouvoirs.Count > 0 Then
                    For Each pouvoir_1 As XmlNode In liste_pouvoirs
                        ' GetNamedItem finds the rang attribute node, and Remove detaches it from
                        ' the element's attribute collection.
                        pouvoir_1.Attributes.Remove(pouvoir_1.Attributes.GetNamedItem("rang"))
                        compteur += 1
                    Next
                End If
            End If
        End If

        '-----3.11
        If numéro_version_double < 3.11 Then
            'les armures et les armes ont maintenant un index qui les identifie. la comptage de toutes les armures est fait et l'index de chaque arme et armure est enregistré 
            If params.jeu.Equals("DH") Then
                ' Weapons and armours are numbered separately, each from 0 in document order:
                ' three armes get 0, 1, 2 and two armures get 0, 1. The RT step under 4.31 numbers
                ' from 1 instead. Here only DH sheets are numbered.
                Dim index_arme, index_armure As Integer
                index_arme = 0
                index_armure = 0
                ' Any index already saved is replaced, because every weapon is renumbered by
                ' position.
                Dim liste_armes = doc_mise_à_niveau.SelectNodes("//armes/arme")
                If liste_armes.Count > 0 Then
                    For Each arme As XmlNode In liste_armes
                        ' SetAttribute creates a missing index attribute or overwrites an
                        ' existing one. The Integer is stored as its text.
                        CType(arme, XmlElement).SetAttribute("index", CStr(index_arme))
                        ' The counter goes up after the assignment, so the first element gets 0.
                        index_arme += 1
                        compteur += 1
                    Next
                End If
                liste_armes = Nothing
                ' The same variable now holds the armour list, but armours use their own counter,
                ' which also starts at 0.
                liste_armes = doc_mise_à_niveau.SelectNodes("//armures/armure")
                If liste_armes.Count > 0 Then
                    For Each armure As XmlNode In liste_armes
                        CType(armure, XmlElement).SetAttribute("index", CStr(index_armure))
                        index_armure += 1
                        compteur += 1
                    Next
                End If
            End If
        End If

        '-----3.2
        If numéro_version_double < 3.2 Then
            'ajout des plan de carrière pour DH
            'volonté de fer n'est plus un pouvoir (3.2)
            'en 3.2, ajout de la carrière au repérage de la connaissance militaire
            'amélioration des bonus locaux pour les Terminator et chevaliers Sacris (3.2)
            'en 3.2 : réduction du coût de réacquisition de l'eighty-four (3.2)


            If params.jeu.Equals("DH") Then
                ' The plan counts as complete once it has 8 or more entries. A shorter plan is
                ' filled in from the program's promotion catalogue for the sheet's current career.
                ' The // path also matches the container itself when it shares the entry name; the
                ' nested path excludes it.
                Dim liste_plan_de_carrière = doc_mise_à_niveau.SelectNodes("//plan_de_carrière/plan_de_carrière")
                If liste_plan_de_carrière.Count < 8 Then
                    ' Without a carrière node nothing is added and the counter is not touched.
                    Dim carrière = doc_mise_à_niveau.SelectSingleNode("//carrière")
                    If Not carrière Is Nothing Then
                        ' The career is lowercased because String.Contains, used below, compares
                        ' case-sensitively whatever Option Compare Text says.
                        Dim carrière_actuelle = StrConv(carrière.Attributes("valeur").Value, VbStrConv.Lowercase)
                        ' Maps each promotion rank to the ids available at that rank. Several
                        ' catalogue entries at the same rank are joined with "||": ids A then B at
                        ' rank 3 give "A||B", in catalogue order.
                        Dim promo As New Dictionary(Of Integer, String)
                        For Each promotion_i In My.Forms.W40KCG.liste_promotions_darkheresy
                            ' Alternative promotions are left out, so the plan gets only the
                            ' standard id list for each rank. The condition must contain the text
                            ' "carrière;" followed by the lowercased career.
                            If promotion_i.condition.Contains("carrière;" + carrière_actuelle) And promotion_i.alternative.Equals(False) Then
                                If promo.ContainsKey(promotion_i.promotion) Then
                                    promo(promotion_i.promotion) += "||" + promotion_i.id
                                Else
                                    promo.Add(promotion_i.promotion, promotion_i.id)
                                End If
                            End If
                        Next

                        ' Sheets saved before 3.2 have no container: it goes under the root, as saved.
                        If doc_mise_à_niveau.SelectSingleNode("//plan_de_carrière") Is Nothing Then doc_mise_à_niveau.DocumentElement.AppendChild(doc_mise_à_niveau.CreateElement("plan_de_carrière"))
                        ' Dictionary entries come back in insertion order here, so ranks are added
                        ' in the order they first appeared in the catalogue, not sorted.
                        For Each promotion_i In promo
                            ' A rank already in the plan keeps its saved value. Only missing ranks
                            ' are added, so the choices stored in a partly filled plan survive.
                            Dim promotion_xml = doc_mise_à_niveau.SelectSingleNode("//plan_de_carrière/plan_de_carrière[@clef='" + CStr(promotion_i.Key) + "']")
                            If promotion_xml Is Nothing Then
                                ' Each entry is a plan_de_carrière element nested inside the
                                ' container of the same name, with clef for the rank and valeur
                                ' for the id list.
                                Dim nouveau_plan As XmlElement = doc_mise_à_niveau.CreateElement("plan_de_carrière")

                                Dim attribut_clef As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "clef", Nothing)
                                Dim attribut_valeur As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "valeur", Nothing)

                                ' The Integer key is stored as its text, so rank 3 becomes "3",
                                ' the same form the lookup just above searches for.
                                attribut_clef.Value = promotion_i.Key
                                attribut_valeur.Value = promotion_i.Value
                                nouveau_plan.Attributes.SetNamedItem(attribut_clef)
                                nouveau_plan.Attributes.SetNamedItem(attribut_valeur)
                                ' The container is an ancestor of its own entries, so it comes
                                ' first in document order and //plan_de_carrière returns it rather
                                ' than one of the entries.
                                doc_mise_à_niveau.SelectSingleNode("//plan_de_carrière").AppendChild(nouveau_plan)
                            End If
                        Next
                        ' Counted once for the whole plan, however many ranks were added, even
                        ' none.
                        compteur += 1
                    End If
                End If

                ' The 01-amel584 improvement is repriced at 500 xp. When it was already bought
                ' (rang "1"), 250 xp go back to the current xp, for example 1200 becomes 1450. The
                ' improvement must carry cout and rang attributes.
                Dim aptitude = doc_mise_à_niveau.SelectSingleNode("//améliorations/amélioration[@id='01-amel584']")
                If Not aptitude Is Nothing Then
                    aptitude.Attributes("cout").Value = "500"
                    If aptitude.Attributes("rang").Value.Equals("1") Then
                        Dim nœud_xp = doc_mise_à_niveau.SelectSingleNode("//xp_actuel")
                        If Not nœud_xp Is Nothing Then
                            ' CInt reads the saved text, and the sum is written back as text
                            ' through late binding.
                            nœud_xp.Attributes("valeur").Value = CInt(nœud_xp.Attributes("valeur").Value) + 250
                        End If
                    End If
                    compteur += 1
                End If

                ' For a trait 02-trait27 at rank 1, base_e and base_soc swap their values, and the
                ' origin-world undo record is rewritten to match. The swap happens only inside the
                ' loop below, so a sheet without that undo record keeps its values as they were.
                Dim trait = doc_mise_à_niveau.SelectSingleNode("//traits/trait[@id='02-trait27']")
                If Not trait Is Nothing Then
                    If trait.Attributes("rang").Value.Equals("1") Then
                        Dim force_base As Integer = 0
                        Dim social As Integer = 0
                        ' Both base values are read before either is written, so the swap uses the
                        ' original numbers on both sides.
                        Dim xml_force_base = doc_mise_à_niveau.SelectSingleNode("//base_e")
                        If Not xml_force_base Is Nothing Then
                            force_base = CInt(xml_force_base.Attributes("valeur").Value)
                            Dim xml_social = doc_mise_à_niveau.SelectSingleNode("//base_soc")
                            If Not xml_social Is Nothing Then
                                social = CInt(xml_social.Attributes("valeur").Value)
                                ' Undo records are scanned in document order, and only the first
                                ' whose key is "choix d'un monde d'origine" is used.
                                Dim liste_annulations = doc_mise_à_niveau.SelectNodes("//liste_des_actions_annulables/liste_des_actions_annulable")
                                If liste_annulations.Count > 0 Then
                                    For Each annule As XmlNode In liste_annulations
                                        ' With base_e 35 and base_soc 25, the values become 25 and
                                        ' 35. The zero deltas "car;base_e;0" and "car;base_soc;0"
                                        ' become "car;base_e;-10" and "car;base_soc;10", so the
                                        ' record holds how far each value moved.
                                        If annule.Attributes("clef").Value.Equals("choix d'un monde d'origine") Then
                                            ' The Integer values are written to string attributes
                                            ' through late binding and are stored as their text.
                                            xml_force_base.Attributes("valeur").Value = social
                                            xml_social.Attributes("valeur").Value = force_base
                                            ' Replace with CompareMethod.Text matches regardless
                                            ' of case, but only the literal form ending in ;0. A
                                            ' record holding other amounts keeps them, while the
                                            ' values above are still swapped.
                                            annule.Attributes("valeur").Value = Replace(annule.Attributes("valeur").Value, "car;base_e;0", "car;base_e;" + CStr(social - force_base), , , CompareMethod.Text)
                                            annule.Attributes("valeur").Value = Replace(annule.Attributes("valeur").Value, "car;base_soc;0", "car;base_soc;" + CStr(force_base - social), , , CompareMethod.Text)
                                            compteur += 1
                                            ' Exit For stops after the first matching record, so a
                                            ' second record with the same key is neither read nor
                                            ' edited.
                                            Exit For
                                        End If
                                    Next
                                End If
                            End If
                        End If
                    End If
                End If

                ' Every armure is checked, so each copy of a fixed id is updated, unlike the
                ' single-node lookups used for talents below. The attributes written here must
                ' already exist on the element; a missing one raises a NullReferenceException.
                Dim liste_armures = doc_mise_à_niveau.SelectNodes("//armures/armure")
                If liste_armures.Count > 0 Then
                    For Each armure As XmlNode In liste_armures
                        ' The ids are tested in turn, so one armour gets at most one of these four
                        ' fixes.
                        If armure.Attributes("id").Value.Equals("01-armure10") Then
                            armure.Attributes("pa_tête").Value = "4"
                            armure.Attributes("pa_jambes").Value = "4"
                            compteur += 1
                        ElseIf armure.Attributes("id").Value.Equals("01-armure17") Then
                            armure.Attributes("pa_tête").Value = "3"
                            armure.Attributes("pa_jambes").Value = "3"
                            armure.Attributes("pa_bras").Value = "3"
                            compteur += 1
                        ElseIf armure.Attributes("id").Value.Equals("01-armure12") Then
                            armure.Attributes("effet").Value = "car;f;+10"
                            armure.Attributes("description").Value = "+10 à la force du porteur. ces armures lourdes et sophistiquées intègrent une alimentation qui augmente la force de leurs porteurs. voir dark heresy p.145"
                            ' Equals is ordinal, so only the exact text "True", the form
                            ' Boolean.ToString writes, counts as worn. Only then is the sheet's
                            ' modif_f lowered by 10 (30 becomes 20), keeping the stored modifier
                            ' in step with the changed effect. An armour that is not worn leaves
                            ' modif_f alone.
                            If armure.Attributes("armure_portée").Value.Equals("True") Then
                                Dim liste_bonus_f = doc_mise_à_niveau.SelectSingleNode("//modif_f")
                                If Not liste_bonus_f Is Nothing Then
                                    ' The difference is written back as text; a sheet without
                                    ' modif_f gets the new effect and description only.
                                    liste_bonus_f.Attributes("valeur").Value = CInt(liste_bonus_f.Attributes("valeur").Value) - 10
                                End If
                            End If
                            compteur += 1
                        ElseIf armure.Attributes("id").Value.Equals("01-armure13") Then
                            armure.Attributes("description").Value = "+20 à la force du porteur. augmente la taille d'un cran. ces armures lourdes et sophistiquées intègrent une alimentation qui augmente la force de leurs porteurs. voir dark heresy p.145"
                            compteur += 1
                        End If
                    Next
                End If

                ' Each talent fix replaces the whole effet text of the first talent with that id
                ' and counts one if found. Bracketed tokens such as [bfm] are stored literally,
                ' unevaluated.
                Dim talent = doc_mise_à_niveau.SelectSingleNode("//talents/talent[@id='01-talent26']")
                If Not talent Is Nothing Then
                    talent.Attributes("effet").Value = "note;charge luminen : après 1 minute de méditation et d'incantation rituelle, test d'e (difficulté variable) pour recharger ou alimenter une machine, test d'e pour ne pas encaisser 1 point de fatigue"
                    compteur += 1
                End If

                ' The same variable is reused for each following talent; a talent missing from the
                ' sheet is simply skipped.
                talent = doc_mise_à_niveau.SelectSingleNode("//talents/talent[@id='01-talent28']")
                If Not talent Is Nothing Then
                    talent.Attributes("effet").Value = "note;choc luminen : au contact, test de ct ou de saisie pour infliger 1d10+3 points de dégâts d'énergie. test d'e pour ne pas encaisser 1 point de fatigue. considéré comme une attaque standard effectuée au moyen d'une demi-action"
                    compteur += 1
                End If

                talent = doc_mise_à_niveau.SelectSingleNode("//talents/talent[@id='01-talent55']")
                If Not talent Is Nothing Then
                    talent.Attributes("effet").Value = "note;explosion luminen : test de ct pour canaliser une boule d'énergie sur une cible dans un rayon de 10m, qui subit 1d10+[bfm] points de dégâts d'énergie. test d'e pour ne pas encaisser 1 point de fatigue. considéré comme une attaque standard effectuée au moyen d'une demi-action"
                    compteur += 1
                End If

                talent = doc_mise_à_niveau.SelectSingleNode("//talents/talent[@id='01-talent110']")
                If Not talent Is Nothing Then
                    talent.Attributes("effet").Value = "note;logis-implant : en réaction, peut effectuer un test de techomaîtrise pour bénéficier de +10 en cc et en ct jusqu'à la fin de votre prochain tour. test d'e pour ne pas encaisser 1 point de fatigue"
                    compteur += 1
                End If

                talent = doc_mise_à_niveau.SelectSingleNode("//talents/talent[@id='01-talent36']")
                If Not talent Is Nothing Then
                    talent.Attributes("effet").Value = "note;conversion du corpus : peut sacrifier définitivement jusqu'à [bfm] points d'endurance par round pour bénéficier d'1d10 supplémentaire par point sacrifié au prochain jet de puissance"
                    compteur += 1
                End If

                talent = doc_mise_à_niveau.SelectSingleNode("//talents/talent[@id='01-talent39']")
                If Not talent Is Nothing Then
                    talent.Attributes("effet").Value = "note;coup double : armé de deux armes au corps à corps au moyen d'une action complète, peut n'effectuer qu'un seul test de cc pour toucher avec les deux armes. peut effectuer une action de visée au préalable. pas de malus de -20 dû à l'utilisation de deux armes. l'armure est déduite de chacun des coups, mais le bonus d'endurance n'est déduit qu'une fois. un seul test d'esquive ou de parade pour éviter les deux coups"
                    compteur += 1
                End If

                talent = doc_mise_à_niveau.SelectSingleNode("//talents/talent[@id='01-talent51']")
                If Not talent Is Nothing Then
                    talent.Attributes("effet").Value = "note;discipline de fer : [bfm] alliés sous votre commandement et vous ayant dans leur champ de vision peuvent relancer les tests de fm visant à résister aux effets de la peur et de l'effroi"
                    compteur += 1
                End If

                talent = doc_mise_à_niveau.SelectSingleNode("//talents/talent[@id='01-talent98']")
                If Not talent Is Nothing Then
                    talent.Attributes("effet").Value = "note;frénésie : après 1 round de préparation, bénéficie d'un bonus de +10 en cc, f, e et fm et un malus de -10 en ct et en int, attaquant l'ennemi le plus proche au corps à corps avec (si possible) une attaque à outrance, ne pouvant prendre la fuite, battre en retraite ou parer. sous l'effet de la frénésie, immunisé contre la peur, l'assommement et la fatigue"
                    compteur += 1
                End If

                talent = doc_mise_à_niveau.SelectSingleNode("//talents/talent[@id='01-talent179']")
                If Not talent Is Nothing Then
                    talent.Attributes("effet").Value = "note;sur ses gardes : peut user de réactivité au moyen d'une action gratuite quand armé d'une arme de poing, d'une arme à distance de base ou d'une arme de corps à corps à une main"
                    compteur += 1
                End If

                talent = doc_mise_à_niveau.SelectSingleNode("//talents/talent[@id='01-talent182']")
                If Not talent Is Nothing Then
                    talent.Attributes("effet").Value = "note;tir double : armé de deux armes de poing au moyen d'une action complète, peut n'effectuer qu'un seul test de ct pour toucher avec les deux armes. peut effectuer une action de visée avant de tirer. pas de malus de -20 dû à l'utilisation de deux armes. les points d'armure sont déduits deux fois, mais pas le bonus d'endurance. un seul test d'esquive permet d'éviter les deux tirs"
                    compteur += 1
                End If

                ' Power fixes replace only the description; the effects and other attributes of
                ' the power stay as saved.
                Dim pouvoir = doc_mise_à_niveau.SelectSingleNode("//pouvoirs/pouvoir[@id='01-pouvoir09']")
                If Not pouvoir Is Nothing Then
                    pouvoir.Attributes("description").Value = "détecte automatiquement la direction de toute créature vivante présente dans le périmètre. surpuissance : +10m de portée tous les 5 points. voir dark heresy p.166"
                    compteur += 1
                End If

                pouvoir = doc_mise_à_niveau.SelectSingleNode("//pouvoirs/pouvoir[@id='01-pouvoir10']")
                If Not pouvoir Is Nothing Then
                    pouvoir.Attributes("description").Value = "jusqu'au début de votre prochain tour, devient invisible même pour les équipements de détection optique. toutes les attaques vous visant subissent un malus de -30 (-10 avec le talent 'combat aveugle'). test de psyniscience moyen (+0) pour ne pas subir le malus. voir dark heresy p.166"
                    compteur += 1
                End If

                pouvoir = doc_mise_à_niveau.SelectSingleNode("//pouvoirs/pouvoir[@id='01-pouvoir21']")
                If Not pouvoir Is Nothing Then
                    pouvoir.Attributes("description").Value = "une arme non primitive à portée s'enraye immédiatement. surpuissance : +10m de portée ou 1 arme supplémentaire tous les 5 points. voir dark heresy p.167"
                    compteur += 1
                End If

                pouvoir = doc_mise_à_niveau.SelectSingleNode("//pouvoirs/pouvoir[@id='01-pouvoir39']")
                If Not pouvoir Is Nothing Then
                    pouvoir.Attributes("description").Value = "chaque round, la cible doit entreprendre une action gratuite et un test de force mentale pour agir normalement. En cas d'échec, elle doit dépenser une action complète pour faire un test d'endurance moyen (+0) pour se libérer ou souffrir d'asphyxie. surpuissance : la difficulté augmente d'un cran tous les 10 points. voir dark heresy p.170"
                    compteur += 1
                End If
            ElseIf params.jeu.Equals("DW") Then
                ' For DW the 3.2 step renames one improvement, then adds two new improvements
                ' under améliorations when that container exists.
                Dim promotion_spé_armure = doc_mise_à_niveau.SelectSingleNode("//améliorations/amélioration[@id='01-spé441']")
                If Not promotion_spé_armure Is Nothing Then
                    promotion_spé_armure.Attributes("nom").Value = "marque de fabrique (héros) (armure:armure d'artificier de l'astartes)"
                    compteur += 1
                End If

                'ajouter la promotion d'un autre chapitre
                If Not (doc_mise_à_niveau.SelectSingleNode("//améliorations")) Is Nothing Then

                    ' No check is made for an existing 02-dw01 or 02-dw02, so every pass through
                    ' this branch appends both entries again. Each attribute is built as a
                    ' separate node and attached with SetNamedItem.
                    Dim nouveau_type_id As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "id", Nothing)
                    nouveau_type_id.Value = "02-dw01"
                    Dim nouveau_type_catégorie As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "catégorie", Nothing)
                    nouveau_type_catégorie.Value = "deathwatch"
                    Dim nouveau_type_souscatégorie As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "souscatégorie", Nothing)
                    nouveau_type_souscatégorie.Value = "deathwatch"
                    Dim nouveau_type_promotion As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "promotion", Nothing)
                    nouveau_type_promotion.Value = "1"
                    Dim nouveau_type_type As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "type", Nothing)
                    nouveau_type_type.Value = "spécial"
                    Dim nouveau_type_nom As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "nom", Nothing)
                    nouveau_type_nom.Value = "capacité de mode escouade d'un autre chapitre"
                    Dim nouveau_type_coût As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "cout", Nothing)
                    nouveau_type_coût.Value = "500"
                    Dim nouveau_type_nb_max_ou_rang As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "nb_max_ou_rang", Nothing)
                    nouveau_type_nb_max_ou_rang.Value = "-1"
                    Dim nouveau_type_condition As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "condition", Nothing)
                    nouveau_type_condition.Value = "renom;40"
                    Dim nouveau_type_élite As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "élite", Nothing)
                    nouveau_type_élite.Value = "true"
                    ' The first new entry gets ten attributes, including condition "renom;40" and
                    ' élite "true" in lowercase, stored exactly as written.
                    Dim nouveau_promotion As XmlElement = doc_mise_à_niveau.CreateElement("amélioration")

                    nouveau_promotion.Attributes.SetNamedItem(nouveau_type_id)
                    nouveau_promotion.Attributes.SetNamedItem(nouveau_type_catégorie)
                    nouveau_promotion.Attributes.SetNamedItem(nouveau_type_souscatégorie)
                    nouveau_promotion.Attributes.SetNamedItem(nouveau_type_promotion)
                    nouveau_promotion.Attributes.SetNamedItem(nouveau_type_type)
                    nouveau_promotion.Attributes.SetNamedItem(nouveau_type_nom)
                    nouveau_promotion.Attributes.SetNamedItem(nouveau_type_coût)
                    nouveau_promotion.Attributes.SetNamedItem(nouveau_type_nb_max_ou_rang)
                    nouveau_promotion.Attributes.SetNamedItem(nouveau_type_condition)
                    nouveau_promotion.Attributes.SetNamedItem(nouveau_type_élite)
                    doc_mise_à_niveau.SelectSingleNode("//améliorations").AppendChild(nouveau_promotion)
                    compteur += 1

                    ' The variables are pointed at new attribute nodes because an attribute can
                    ' belong to only one element; attaching the nodes already set on the first
                    ' entry to a second element would fail.
                    nouveau_type_id = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "id", Nothing)
                    nouveau_type_id.Value = "02-dw02"
                    nouveau_type_catégorie = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "catégorie", Nothing)
                    nouveau_type_catégorie.Value = "deathwatch"
                    nouveau_type_souscatégorie = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "souscatégorie", Nothing)
                    nouveau_type_souscatégorie.Value = "deathwatch"
                    nouveau_type_promotion = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "promotion", Nothing)
                    nouveau_type_promotion.Value = "2"
                    nouveau_type_type = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "type", Nothing)
                    nouveau_type_type.Value = "talent"
                    nouveau_type_nom = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "nom", Nothing)
                    nouveau_type_nom.Value = "resserrer les liens"
                    nouveau_type_coût = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "cout", Nothing)
                    nouveau_type_coût.Value = "500"
                    nouveau_type_nb_max_ou_rang = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "nb_max_ou_rang", Nothing)
                    nouveau_type_nb_max_ou_rang.Value = "1"
                    ' The second entry has eight attributes and carries neither condition nor
                    ' élite.
                    nouveau_promotion = doc_mise_à_niveau.CreateElement("amélioration")

                    nouveau_promotion.Attributes.SetNamedItem(nouveau_type_id)
                    nouveau_promotion.Attributes.SetNamedItem(nouveau_type_catégorie)
                    nouveau_promotion.Attributes.SetNamedItem(nouveau_type_souscatégorie)
                    nouveau_promotion.Attributes.SetNamedItem(nouveau_type_promotion)
                    nouveau_promotion.Attributes.SetNamedItem(nouveau_type_type)
                    nouveau_promotion.Attributes.SetNamedItem(nouveau_type_nom)
                    nouveau_promotion.Attributes.SetNamedItem(nouveau_type_coût)
                    nouveau_promotion.Attributes.SetNamedItem(nouveau_type_nb_max_ou_rang)
                    doc_mise_à_niveau.SelectSingleNode("//améliorations").AppendChild(nouveau_promotion)
                    ' Each of the two additions counts one.
                    compteur += 1

                End If
            End If
        End If

        '-----4.01
        If numéro_version_double < 4.01 Then
            'passage de la taille de chiffre à mot
            'en 4.01 les champs de force ne sont plus cumulatifs
            'en 4.01 modification de la taille du chainglaive pour qu'il soit comptabilisé comme les spées tronçonneuses
            'en 4.01 correction des pouvoirs qui ne comptaient pas comme des dons

            Dim taille = doc_mise_à_niveau.SelectSingleNode("//taille")
            ' taille is read for every game, not only DH or DW, and the node found here is reused
            ' by the size increases in the armour steps below.
            If Not taille Is Nothing Then
                'correction du passage à texte
                If IsNumeric(taille.Attributes("valeur").Value) Then
                    ' A purely numeric size is not converted; it is reset to "moyenne" and then
                    ' mapped like any other word, so "4" ends up as the dico_taille entry for
                    ' "moyenne".
                    taille.Attributes("valeur").Value = "moyenne"
                    compteur += 1
                End If
                ' The saved word is replaced by its dico_taille entry, and this mapping is not
                ' counted. The armour steps below apply CInt to the value written here and add 1,
                ' so they rely on the entry being numeric text.
                taille.Attributes("valeur").Value = My.Forms.W40KCG.dico_taille(taille.Attributes("valeur").Value)
            End If

            ' For DH, each armour found gets a new effet and description. If it is worn, the stat
            ' its effect touches is raised once on the sheet. Several worn armours that raise size
            ' each add one to the same taille node.
            If params.jeu.Equals("DH") Then
                ' The doubled quotes become plain quotes inside the XPath literal, which quote the
                ' id value.
                Dim armure = doc_mise_à_niveau.SelectSingleNode("//armures/armure[@id=""01-armure13""]")
                'armure de maître artificier du chapitre
                If Not armure Is Nothing Then
                    armure.Attributes("effet").Value = "car;f;+20/taille;+1"
                    armure.Attributes("description").Value = "ces armures lourdes et sophistiquées intègrent une alimentation qui augmente la force de leurs porteurs. voir dark heresy p.145"
                    ' Only a worn armour raises the size, and only if the sheet has a taille node:
                    ' a mapped value of 4 becomes 5.
                    If armure.Attributes("armure_portée").Value.Equals("True") Then
                        If Not taille Is Nothing Then
                            taille.Attributes("valeur").Value = CInt(taille.Attributes("valeur").Value) + 1
                        End If
                    End If
                    compteur += 1
                End If

                'armure d'artificier d'hérésie (traité inquisitorial p.137)
                armure = doc_mise_à_niveau.SelectSingleNode("//armures/armure[@id=""02-armure07""]")
                ' 02-armure07 puts its force bonus into bonus_f_non_mult rather than into size.
                If Not armure Is Nothing Then
                    armure.Attributes("effet").Value = "car;modif_f_non_mult;+10"
                    armure.Attributes("description").Value = "technoprêtre uniquement. equipé de photoverres et d'un respirateur. nécessite la possession d'une cyberchape et d'un transformateur de puissance pour que l'armure fonctionne. portée par les guerriers des magi militants et les technaugures de terrain rattachés à la garde impériale, cette armure forgée à la main à partir de plaques d'adamantium et de céramite incorpore des prières et des incantations fractales défensives apposées par microgravure. voir le traité inquisitorial p.137"
                    If armure.Attributes("armure_portée").Value.Equals("True") Then
                        ' When 02-armure07 is worn, bonus_f_non_mult goes up by 10, so 5 becomes
                        ' 15. A sheet without that node gets the new texts only.
                        Dim modif_f_non_mult = doc_mise_à_niveau.SelectSingleNode("//bonus_f_non_mult")
                        If Not modif_f_non_mult Is Nothing Then
                            modif_f_non_mult.Attributes("valeur").Value = CInt(modif_f_non_mult.Attributes("valeur").Value) + 10
                        End If
                    End If
                    compteur += 1
                End If


                'armure homéostatique (traité inquisitorial p.151)
                armure = doc_mise_à_niveau.SelectSingleNode("//armures/armure[@id=""02-armure10""]")
                ' 02-armure10 gives a skill bonus instead of a stat bonus.
                If Not armure Is Nothing Then
                    armure.Attributes("effet").Value = "comp;survie;+10"
                    armure.Attributes("description").Value = "equipée d'un recycleur, d'un microvox et de photolentilles. conçues pour maintenir leur porteur à température constante quelles que soient les conditions atmosphériques, les combinaisons homéostatiques servent autant dans les déserts que dans les environnements les plus froids. voir le traité inquisitorial p.151"
                    If armure.Attributes("armure_portée").Value.Equals("True") Then
                        ' When 02-armure10 is worn, the bonus is added to bonus_malus of
                        ' competence 01-comp120, so 0 becomes 10. A sheet lacking that competence
                        ' gets no bonus but still counts the armour update.
                        Dim compétence = doc_mise_à_niveau.SelectSingleNode("//competences/competence[@id=""01-comp120""]")
                        If Not compétence Is Nothing Then
                            compétence.Attributes("bonus_malus").Value = CInt(compétence.Attributes("bonus_malus").Value) + 10
                        End If
                    End If
                    compteur += 1
                End If

                'méga-armure ork (créatures et anathèmes p.102)
                armure = doc_mise_à_niveau.SelectSingleNode("//armures/armure[@id=""04-armure01""]")
                ' 04-armure01 follows the same pattern as 01-armure13: both texts are replaced,
                ' and taille goes up by one when the armour is worn.
                If Not armure Is Nothing Then
                    armure.Attributes("effet").Value = "car;f;+30/taille;+;1"
                    armure.Attributes("description").Value = "armure ork. la méga-armure est la protection personnelle ork la plus épaisse et la plus solide existante. seuls les nobz orks les plus riches (et donc les plus costauds) la portent. voir créatures et anathèmes p.102"
                    If armure.Attributes("armure_portée").Value.Equals("True") Then
                        If Not taille Is Nothing Then
                            taille.Attributes("valeur").Value = CInt(taille.Attributes("valeur").Value) + 1
                        End If
                    End If
                    compteur += 1
                End If

                'armure Ignatus de Corax Wing (ascension p.143)
                armure = doc_mise_à_niveau.SelectSingleNode("//armures/armure[@id=""06-armure01""]")
                ' 06-armure01 follows the same pattern; its effect chains a force bonus, a
                ' movement bonus and a size step.
                If Not armure Is Nothing Then
                    armure.Attributes("effet").Value = "car;f;+20/car;déplacement;add;+1/taille;+1"
                    armure.Attributes("description").Value = "le heaume intègre des photoverres de bonne qualité, un microvox et un auspex complet. si couverte de runes de protection hexagrammiques, +20 aux tests pour résister aux pouvoirs ou attaques psychiques, double le nombre de pa contre les attaques psychiques et les armes warp n'ignorent pas les pa. l'armure ignatus est produite par les plus habiles artisans du mechanicus afin d'équiper expressément les agents de l'inquisition. voir ascension p.143"
                    If armure.Attributes("armure_portée").Value.Equals("True") Then
                        If Not taille Is Nothing Then
                            taille.Attributes("valeur").Value = CInt(taille.Attributes("valeur").Value) + 1
                        End If
                    End If
                    compteur += 1
                End If
            ElseIf params.jeu.Equals("DW") Then
                ' The note is matched by its full old text, so only a note worded exactly this way
                ' gets the new wording.
                Dim pouvoir = doc_mise_à_niveau.SelectSingleNode("//notes/note[@valeur=""rein oolithique : peut relancer tout test d'nedurance raté visant à résister aux poisons et substances toxiques""]")
                If Not pouvoir Is Nothing Then
                    pouvoir.Attributes("valeur").Value = "rein oolithique : peut relancer tout test d'endurance raté visant à résister aux poisons et substances toxiques"
                    compteur += 1
                End If

                ' Every DW armour below follows one pattern: the whole effet text is replaced, and
                ' taille gains one if the armour is worn. Each effet chains several effects with
                ' "/" and ends with "taille;grande".
                Dim armure = doc_mise_à_niveau.SelectSingleNode("//armures/armure[@id=""01-armure01""]")
                If Not armure Is Nothing Then
                    armure.Attributes("effet").Value = "car;bonus_non_mult;f;+20/note;armure énergétique de l'astartes : si le casque est porté autosens conférant le trait nyctalope et donnant +10 aux tests basés sur la vue et l'ouïe, une immunité aux grenades photoniques et incapacitantes et permettant d'effectuer un coup ciblé au prix d'une demi-action, est parfaitement étanche, contient des injecteurs procurant +10 aux tests de résistance contre l'attribut toxique ou équivalent et 6 doses d'antidouleurs permettant d'ignorer les effets critiques pendant 1d10 rounds, un biomoniteur qui permet de se remettre d'un assomement dès le round suivant, contient un vox-link, des semelles magnétiques, un recyclage des nutriments, une suppression du recul permettant d'utiliser les armes de base à une main et impose une dextérité limitée (-10 aux tests nécessitant des manipulations fines)/taille;grande"
                    ' Same worn test as in the DH steps: only the exact text "True" raises the
                    ' size.
                    If armure.Attributes("armure_portée").Value.Equals("True") Then
                        If Not taille Is Nothing Then
                            taille.Attributes("valeur").Value = CInt(taille.Attributes("valeur").Value) + 1
                        End If
                    End If
                    compteur += 1
                End If

                ' 01-armure02 repeats the 01-armure01 pattern with its own effet text.
                armure = doc_mise_à_niveau.SelectSingleNode("//armures/armure[@id=""01-armure02""]")
                If Not armure Is Nothing Then
                    armure.Attributes("effet").Value = "car;bonus_non_mult;f;+20/note;armure d'artificier de l'astartes : si le casque est porté autosens conférant le trait nyctalope et donnant +10 aux tests basés sur la vue et l'ouïe, une immunité aux grenades photoniques et incapacitantes et permettant d'effectuer un coup ciblé au prix d'une demi-action, est parfaitement étanche, contient des injecteurs procurant +10 aux tests de résistance contre l'attribut toxique ou équivalent et 6 doses d'antidouleurs permettant d'ignorer les effets critiques pendant 1d10 rounds, un biomoniteur qui permet de se remettre d'un assomement dès le round suivant, contient un vox-link, des semelles magnétiques, un recyclage des nutriments, une suppression du recul permettant d'utiliser les armes de base à une main et impose une dextérité limitée (-10 aux tests nécessitant des manipulations fines). Le casque inclut une UIC/taille;grande"
                    If armure.Attributes("armure_portée").Value.Equals("True") Then
                        If Not taille Is Nothing Then
                            taille.Attributes("valeur").Value = CInt(taille.Attributes("valeur").Value) + 1
                        End If
                    End If
                    compteur += 1
                End If

                ' The 01-armure04 effet also adds an agility malus and a trait besides the force
                ' bonus.
                armure = doc_mise_à_niveau.SelectSingleNode("//armures/armure[@id=""01-armure04""]")
                If Not armure Is Nothing Then
                    armure.Attributes("effet").Value = "car;bonus_non_mult;f;+30/car;ag;-20/trait;autostabilisant/note;armure terminator de l'astartes : ne peut esquiver, permet d'utiliser les armes lourdes ou montées à 1 main, si le casque est porté autosens conférant le trait nyctalope et donnant +10 aux tests basés sur la vue et l'ouïe, une immunité aux grenades photoniques et incapacitantes, permettant d'effectuer un coup ciblé au prix d'une demi-action, possèdant les mêmes capacités qu'un auspex et augmentant le rang de promotion effectif de l'escouade de 1 pour la distance de soutien si au moins un autre frère de bataille porte une armure terminator, la crux terminatus offre la protection d'un champ de force de niveau de protection 35 sans risque de surcharge, est parfaitement étanche, contient des injecteurs procurant +10 aux tests de résistance contre l'attribut toxique ou équivalent et 6 doses d'antidouleurs permettant d'ignorer les effets critiques pendant 1d10 rounds, un biomoniteur qui permet de se remettre d'un assomement dès le round suivant, contient un vox-link, des semelles magnétiques, un recyclage des nutriments et impose une dextérité limitée (-10 aux tests nécessitant des manipulations fines)/taille;grande"
                    If armure.Attributes("armure_portée").Value.Equals("True") Then
                        If Not taille Is Nothing Then
                            taille.Attributes("valeur").Value = CInt(taille.Attributes("valeur").Value) + 1
                        End If
                    End If
                    compteur += 1
                End If

                ' The 01-armure13 effet starts with an integrated weapon entry ahead of its notes
                ' and force bonus.
                armure = doc_mise_à_niveau.SelectSingleNode("//armures/armure[@id=""01-armure13""]")
                If Not armure Is Nothing Then
                    armure.Attributes("effet").Value = "arme;épée intégrée de l'armure du croisé implacable/note;armure du croisé implacable : +20 aux tests pour résister à des effets psychiques. Double les PA contre les attaques psychiques et les attaques warp qui causent des dégâts. conserve ses pa contre les attaques possèdant le trait arme warp/car;bonus_non_mult;f;+20/note;armure du croisé implacable : si le casque est porté autosens conférant le trait nyctalope et donnant +10 aux tests basés sur la vue et l'ouïe, une immunité aux grenades photoniques et incapacitantes et permettant d'effectuer un coup ciblé au prix d'une demi-action, est parfaitement étanche, contient des injecteurs procurant +10 aux tests de résistance contre l'attribut toxique ou équivalent et 6 doses d'antidouleurs permettant d'ignorer les effets critiques pendant 1d10 rounds, un biomoniteur qui permet de se remettre d'un assomement dès le round suivant, contient un vox-link, des semelles magnétiques, un recyclage des nutriments, une suppression du recul permettant d'utiliser les armes de base à une main et impose une dextérité limitée (-10 aux tests nécessitant des manipulations fines). Le casque inclut une UIC/taille;grande"
                    If armure.Attributes("armure_portée").Value.Equals("True") Then
                        If Not taille Is Nothing Then
                            taille.Attributes("valeur").Value = CInt(taille.Attributes("valeur").Value) + 1
                        End If
                    End If
                    compteur += 1
                End If

                ' 02-armure08 and the armours after it also add skill or characteristic modifiers
                ' within their effet text; each is updated only if found.
                armure = doc_mise_à_niveau.SelectSingleNode("//armures/armure[@id=""02-armure08""]")
                If Not armure Is Nothing Then
                    armure.Attributes("effet").Value = "car;bonus_non_mult;f;+25/comp;déplacement silencieux;-10/comp;dissimulation;-10/note;armure énergétique mkii crusade : le chef d'escouade gagne un bonus de +10 en commandement et en sociabilité pour prévenir des dégats de cohésion/note;armure énergétique mkii crusade : bonus de +20 en sociabilité envers d'autres space marines/note;armure énergétique mkii crusade : si le casque est porté autosens conférant le trait nyctalope et donnant +5 aux tests basés sur la vue et l'ouïe, une immunité aux grenades photoniques et incapacitantes et permettant d'effectuer un coup ciblé au prix d'une demi-action, est parfaitement étanche, contient des injecteurs procurant +10 aux tests de résistance contre l'attribut toxique ou équivalent et 6 doses d'antidouleurs permettant d'ignorer les effets critiques pendant 1d10 rounds, un biomoniteur qui permet de se remettre d'un assomement dès le round suivant, contient un vox-link, des semelles magnétiques, un recyclage des nutriments, une suppression du recul permettant d'utiliser les armes de base à une main et impose une dextérité limitée (-20 aux tests nécessitant des manipulations fines)/taille;grande"
                    If armure.Attributes("armure_portée").Value.Equals("True") Then
                        If Not taille Is Nothing Then
                            taille.Attributes("valeur").Value = CInt(taille.Attributes("valeur").Value) + 1
                        End If
                    End If
                    compteur += 1
                End If

                ' 02-armure09 follows the same update and size step.
                armure = doc_mise_à_niveau.SelectSingleNode("//armures/armure[@id=""02-armure09""]")
                If Not armure Is Nothing Then
                    armure.Attributes("effet").Value = "car;bonus_non_mult;f;+25/comp;déplacement silencieux;-20/comp;dissimulation;-20/note;armure énergétique mkiii iron : la protection arrière de cette armure n'est que de 6 pa/note;armure énergétique mkiii iron : le chef d'escouade gagne un bonus de +5 en commandement ou en sociabilité pour prévenir des dégats de cohésion/note;armure énergétique mkiii iron : si le casque est porté autosens conférant le trait nyctalope et donnant +5 aux tests basés sur la vue et l'ouïe, une immunité aux grenades photoniques et incapacitantes et permettant d'effectuer un coup ciblé au prix d'une demi-action, est parfaitement étanche, contient des injecteurs procurant +10 aux tests de résistance contre l'attribut toxique ou équivalent et 8 doses d'antidouleurs permettant d'ignorer les effets critiques pendant 1d10 rounds, un biomoniteur qui permet de se remettre d'un assomement dès le round suivant, contient un vox-link, des semelles magnétiques, un recyclage des nutriments, une suppression du recul permettant d'utiliser les armes de base à une main et impose une dextérité limitée (-20 aux tests nécessitant des manipulations fines)/taille;grande"
                    If armure.Attributes("armure_portée").Value.Equals("True") Then
                        If Not taille Is Nothing Then
                            taille.Attributes("valeur").Value = CInt(taille.Attributes("valeur").Value) + 1
                        End If
                    End If
                    compteur += 1
                End If

                ' 02-armure10 follows the same update and size step.
                armure = doc_mise_à_niveau.SelectSingleNode("//armures/armure[@id=""02-armure10""]")
                If Not armure Is Nothing Then
                    armure.Attributes("effet").Value = "car;bonus_non_mult;f;+20/note;armure énergétique mkiv maximus : bonus de +15 en sociabilité envers d'autres space marines/note;armure énergétique mkiv maximus : si le casque est porté autosens conférant le trait nyctalope et donnant +10 aux tests basés sur la vue et l'ouïe, une immunité aux grenades photoniques et incapacitantes et permettant d'effectuer un coup ciblé au prix d'une demi-action, est parfaitement étanche, contient des injecteurs procurant +10 aux tests de résistance contre l'attribut toxique ou équivalent et 6 doses d'antidouleurs permettant d'ignorer les effets critiques pendant 1d10 rounds, un biomoniteur qui permet de se remettre d'un assomement dès le round suivant, contient un vox-link, des semelles magnétiques, un recyclage des nutriments, une suppression du recul permettant d'utiliser les armes de base à une main et impose une dextérité limitée (-10 aux tests nécessitant des manipulations fines)/taille;grande"
                    If armure.Attributes("armure_portée").Value.Equals("True") Then
                        If Not taille Is Nothing Then
                            taille.Attributes("valeur").Value = CInt(taille.Attributes("valeur").Value) + 1
                        End If
                    End If
                    compteur += 1
                End If

                ' 02-armure11 follows the same update and size step.
                armure = doc_mise_à_niveau.SelectSingleNode("//armures/armure[@id=""02-armure11""]")
                If Not armure Is Nothing Then
                    armure.Attributes("effet").Value = "car;bonus_non_mult;f;+20/note;armure énergétique mkv heresy : bonus de +10 en sociabilité envers d'autres space marines mais malus de -10 en sociabilité face aux inquisiteurs et leurs agents/note;armure énergétique mkv heresy : si le casque est porté autosens conférant le trait nyctalope et donnant +5 aux tests basés sur la vue et l'ouïe, une immunité aux grenades photoniques et incapacitantes et permettant d'effectuer un coup ciblé au prix d'une demi-action, est parfaitement étanche, contient des injecteurs procurant +10 aux tests de résistance contre l'attribut toxique ou équivalent et 6 doses d'antidouleurs permettant d'ignorer les effets critiques pendant 1d10 rounds, un biomoniteur qui permet de se remettre d'un assomement dès le round suivant, contient un vox-link, des semelles magnétiques, un recyclage des nutriments, une suppression du recul permettant d'utiliser les armes de base à une main et impose une dextérité limitée (-10 aux tests nécessitant des manipulations fines)/taille;grande"
                    If armure.Attributes("armure_portée").Value.Equals("True") Then
                        If Not taille Is Nothing Then
                            taille.Attributes("valeur").Value = CInt(taille.Attributes("valeur").Value) + 1
                        End If
                    End If
                    compteur += 1
                End If

                ' 02-armure12 follows the same update and size step.
                armure = doc_mise_à_niveau.SelectSingleNode("//armures/armure[@id=""02-armure12""]")
                If Not armure Is Nothing Then
                    armure.Attributes("effet").Value = "car;bonus_non_mult;f;+20/car;ag;+10/note;armure énergétique mkvi corvus : si le casque est porté autosens conférant le trait nyctalope et donnant +15 aux tests basés sur la vue et l'ouïe, une immunité aux grenades photoniques et incapacitantes et permettant d'effectuer un coup ciblé au prix d'une demi-action, est parfaitement étanche, contient des injecteurs procurant +10 aux tests de résistance contre l'attribut toxique ou équivalent et 6 doses d'antidouleurs permettant d'ignorer les effets critiques pendant 1d10 rounds, un biomoniteur qui permet de se remettre d'un assomement dès le round suivant, contient un vox-link, des semelles magnétiques, un recyclage des nutriments, une suppression du recul permettant d'utiliser les armes de base à une main et impose une dextérité limitée (-10 aux tests nécessitant des manipulations fines)/taille;grande"
                    If armure.Attributes("armure_portée").Value.Equals("True") Then
                        If Not taille Is Nothing Then
                            taille.Attributes("valeur").Value = CInt(taille.Attributes("valeur").Value) + 1
                        End If
                    End If
                    compteur += 1
                End If

                ' 02-armure13 is the last DW armour fixed in the 4.01 step; all of these share the
                ' one taille node, so every worn armour adds one.
                armure = doc_mise_à_niveau.SelectSingleNode("//armures/armure[@id=""02-armure13""]")
                If Not armure Is Nothing Then
                    armure.Attributes("effet").Value = "car;bonus_non_mult;f;+20/comp;commandement;+5/note;armure énergétique mkviii errant : chaque fois qu'une attaque touche la tête, lancer 1d10, sur 8+ elle touche finalement le corps/note;armure énergétique mkviii errant : si le casque est porté autosens conférant le trait nyctalope et donnant +10 aux tests basés sur la vue et l'ouïe, une immunité aux grenades photoniques et incapacitantes et permettant d'effectuer un coup ciblé au prix d'une demi-action, est parfaitement étanche, contient des injecteurs procurant +10 aux tests de résistance contre l'attribut toxique ou équivalent et 6 doses d'antidouleurs permettant d'ignorer les effets critiques pendant 1d10 rounds, un biomoniteur qui permet de se remettre d'un assomement dès le round suivant, contient un vox-link, des semelles magnétiques, un recyclage des nutriments, une suppression du recul permettant d'utiliser les armes de base à une main et impose une dextérité limitée (-10 aux tests nécessitant des manipulations fines)/taille;grande"
                    If armure.Attributes("armure_portée").Value.Equals("True") Then
                        If Not taille Is Nothing Then
                            taille.Attributes("valeur").Value = CInt(taille.Attributes("valeur").Value) + 1
                        End If
                    End If
                    compteur += 1
                End If

            End If

        End If
        '-----4.1
        If numéro_version_double < 4.1 Then
            'ajouter la possibilité de promotions alternatives pour les repentristes
            'en 4_1, ajout du type de compétences pour les améliorations
            'en 4_1, une approche culturelle de classe P
            'ajouter la possibilité pour les soeurs de l'eglise d'avoir accès à la source avec un surcout de 50

            If params.jeu.Equals("DH") Then

                ' DH sheets must have a carrière node here. The value is read without a null
                ' check, and a sheet without it raises a NullReferenceException.
                Dim carrière_actuelle = doc_mise_à_niveau.SelectSingleNode("//carrière")
                ' Equals is ordinal, so only the exact text "sororitas" qualifies.
                If carrière_actuelle.Attributes("valeur").Value.Equals("sororitas") Then
                    ' The promotion node is likewise read without a check; its value must convert
                    ' with CInt.
                    Dim rang_actuel = doc_mise_à_niveau.SelectSingleNode("//promotion")
                    ' Elohiem entries are considered only from rank 5 on: a rank-4 sororitas is
                    ' left unchanged.
                    If CInt(rang_actuel.Attributes("valeur").Value) >= 5 Then
                        'on vérifie si l'elohiem est ajoutable
                        Dim peut_elohiem As Boolean = False
                        Dim elohiem_utilisable As Boolean = False
                        ' Also assumes rank 5 is in the career plan. When rank 5 holds another id,
                        ' the "choix d'une promotion alternative" undo record is read if present.
                        Dim tableau_carrière = doc_mise_à_niveau.SelectSingleNode("//plan_de_carrière/plan_de_carrière[@clef=""5""]")
                        ' There are two ways to qualify: rank 5 of the plan is 02-promo09 itself,
                        ' or an undo record shows a switch to 02-promo09. Only the second way sets
                        ' elohiem_utilisable, which adds 50 to each cost and marks the entries
                        ' élite "True".
                        If tableau_carrière.Attributes("valeur").Value.Equals("02-promo09") Then
                            peut_elohiem = True
                        Else
                            ' The undo record is looked up by its key anywhere in the document;
                            ' only the first match is read.
                            Dim annulations = doc_mise_à_niveau.SelectSingleNode("//liste_des_actions_annulable[@clef=""choix d'une promotion alternative""]")
                            ' AndAlso skips the Contains call when no record exists. The trailing
                            ' ";" in the search text keeps a longer id that starts with 02-promo09
                            ' from matching.
                            If Not annulations Is Nothing AndAlso annulations.Attributes("valeur").Value.Contains("switch;promo;02-promo09;") Then
                                peut_elohiem = True
                                elohiem_utilisable = True
                            End If
                        End If
                        ' With neither condition met, no entry is added and nothing is counted.
                        If peut_elohiem.Equals(True) Then
                            ' Each catalogue entry is tested in turn. Select Case with only Case 5
                            ' keeps rank-5 entries, and the two Continue For lines then keep only
                            ' catégorie sororitas with souscatégorie elohiem.
                            For Each elohiem_i In My.Forms.W40KCG.liste_améliorations_darkheresy
                                Select Case elohiem_i.promotion
                                    Case 5
                                        ' Continue For inside the Select Case moves to the next
                                        ' catalogue entry of the For Each.
                                        If Not elohiem_i.catégorie.Equals("sororitas") Then Continue For
                                        If Not elohiem_i.souscatégorie.Equals("elohiem") Then Continue For
                                        Dim nouveau_type_id As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "id", Nothing)
                                        nouveau_type_id.Value = elohiem_i.id
                                        Dim nouveau_type_catégorie As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "catégorie", Nothing)
                                        nouveau_type_catégorie.Value = elohiem_i.catégorie
                                        Dim nouveau_type_souscatégorie As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "souscatégorie", Nothing)
                                        nouveau_type_souscatégorie.Value = elohiem_i.souscatégorie
                                        Dim nouveau_type_promotion As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "promotion", Nothing)
                                        ' Numeric catalogue fields such as promotion and
                                        ' nb_max_ou_rang are stored as their text through late
                                        ' binding.
                                        nouveau_type_promotion.Value = elohiem_i.promotion
                                        Dim nouveau_type_type As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "type", Nothing)
                                        nouveau_type_type.Value = elohiem_i.type
                                        Dim nouveau_type_nom As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "nom", Nothing)
                                        nouveau_type_nom.Value = elohiem_i.nom
                                        Dim nouveau_type_coût As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "cout", Nothing)
                                        ' A catalogue cost of 300 is saved as "300" on the direct
                                        ' route, or "350" on the alternative route.
                                        If elohiem_utilisable.Equals(False) Then
                                            nouveau_type_coût.Value = CStr(elohiem_i.cout)
                                        Else
                                            nouveau_type_coût.Value = CStr(elohiem_i.cout + 50)
                                        End If
                                        Dim nouveau_type_nb_max_ou_rang As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "nb_max_ou_rang", Nothing)
                                        nouveau_type_nb_max_ou_rang.Value = elohiem_i.nb_max_ou_rang
                                        Dim nouveau_type_élite As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "élite", Nothing)
                                        ' Boolean.ToString writes "True" or "False", so élite
                                        ' tells the two routes apart.
                                        nouveau_type_élite.Value = elohiem_utilisable.ToString
                                        Dim nouveau_promotion As XmlElement = doc_mise_à_niveau.CreateElement("amélioration")

                                        nouveau_promotion.Attributes.SetNamedItem(nouveau_type_id)
                                        nouveau_promotion.Attributes.SetNamedItem(nouveau_type_catégorie)
                                        nouveau_promotion.Attributes.SetNamedItem(nouveau_type_souscatégorie)
                                        nouveau_promotion.Attributes.SetNamedItem(nouveau_type_promotion)
                                        nouveau_promotion.Attributes.SetNamedItem(nouveau_type_type)
                                        nouveau_promotion.Attributes.SetNamedItem(nouveau_type_nom)
                                        nouveau_promotion.Attributes.SetNamedItem(nouveau_type_coût)
                                        nouveau_promotion.Attributes.SetNamedItem(nouveau_type_nb_max_ou_rang)
                                        nouveau_promotion.Attributes.SetNamedItem(nouveau_type_élite)
                                        ' Nothing checks for an id already present, so a second
                                        ' pass would append the same entries again.
                                        doc_mise_à_niveau.SelectSingleNode("//améliorations").AppendChild(nouveau_promotion)
                                End Select
                            Next
                            ' Counted once for all the elohiem entries added, however many there
                            ' were.
                            compteur += 1
                        End If

                    End If
                End If

                ' This runs for every DH sheet, not only sororitas. Each improvement must carry a
                ' type attribute, and only the exact value "comp" is renamed, since Equals is
                ' ordinal.
                Dim liste_améliorations = doc_mise_à_niveau.SelectNodes("//améliorations/amélioration")
                For Each promotion As XmlNode In liste_améliorations
                    If promotion.Attributes("type").Value.Equals("comp") Then
                        promotion.Attributes("type").Value = "compétence"
                        compteur += 1
                    End If
                Next
            End If
        End If

        '----4.11
        If numéro_version_double < 4.11 Then
            'en 4-11, mise à jour des TID bloqués
            If params.jeu.Equals("DH") Then
                ' Only the first trait with the old id is moved to 03-trait01; the step is limited
                ' to DH sheets.
                Dim bogue_trait_tid = doc_mise_à_niveau.SelectSingleNode("//traits/trait[@id='04-trait01']")
                If Not bogue_trait_tid Is Nothing Then
                    bogue_trait_tid.Attributes("id").Value = "03-trait01"
                    compteur += 1
                End If
            End If

            '----4.3
            'en 4-3, ajout du provenant pour les ralliés à la traque
            'ajout des index pour les armes et les armures
        End If

        '----4.31
        If numéro_version_double < 4.31 Then
            'en 4-31, mise à jour pour massive refonte de RT

            If params.jeu.Equals("RT") Then
                ' For RT sheets, the character's current rank decides which improvements stay.
                ' CInt raises an exception on a missing or non-numeric value.
                Dim carrière_actuelle = doc_mise_à_niveau.SelectSingleNode("//promotion")
                Dim nb_promo = CInt(carrière_actuelle.Attributes("valeur").Value)
                'correction des carrières qui ne disposent pas de "provenance" <> 4.31
                Dim liste_modifs As New List(Of String)

                'on corrige la carrière des améliorations
                Dim liste_améliorations = doc_mise_à_niveau.SelectNodes("//améliorations/amélioration")
                ' Improvements whose promotion is above the current rank are queued and removed
                ' only after this loop, so the node list is not edited while it is walked. Each
                ' queued one counts one and skips the provenance handling.
                For Each promotion As XmlNode In liste_améliorations
                    ' The String attribute is compared with an Integer, so it is converted to a
                    ' number: "10" > 5 holds, where a text comparison would not.
                    If promotion.Attributes("promotion").Value > nb_promo Then
                        liste_modifs.Add(promotion.Attributes("id").Value)
                        compteur += 1
                        Continue For
                    End If

                    ' A missing provenance is first added empty, so the test below treats absent
                    ' and empty the same way.
                    If IsNothing(promotion.Attributes("provenance")) Then
                        Dim nouveau_nœud As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "provenance", Nothing)
                        nouveau_nœud.Value = ""
                        promotion.Attributes.SetNamedItem(nouveau_nœud)
                    End If
                    ' Only an empty provenance is filled; an improvement that already has one
                    ' keeps it.
                    If promotion.Attributes("provenance").Value.Equals("") Then
                        Dim carrière = promotion.Attributes("souscatégorie").Value
                        ' These = comparisons follow Option Compare Text, so "Explorator" matches
                        ' "explorator", unlike the Equals calls elsewhere. Careers in this first
                        ' list get rt01, those in the second list get rt02.
                        If carrière = "archimilitant" Or carrière = "astropathe émérite" Or carrière = "explorator" Or carrière = "libre-marchand" Or carrière = "maître du vide" Or carrière = "missionnaire" Or carrière = "navigator" Or carrière = "sénéchal" Then
                            promotion.Attributes("provenance").Value = "rt01"
                        ElseIf carrière = "korsaire ork" Or carrière = "mercenaire kroot" Or carrière = "acquisitionniste" Or carrière = "adhérent drusinien" Or carrière = "augmenticiste" Or carrière = "corsaire calixien" Or carrière = "genetor" Or carrière = "guerrier endocrinien" Or carrière = "héritier de la navis" Or carrière = "initié transsubstantiel" Or carrière = "kommando ork" Or carrière = "légende des étendues" Or carrière = "maréchal de l'air" Or carrière = "mentor kroot" Or carrière = "mékano ork" Or carrière = "porteur de flambeau" Or carrière = "xenographe" Or carrière = "agent du trône" Or carrière = "aperçu de l'au-delà" Then
                            promotion.Attributes("provenance").Value = "rt02"
                        Else
                            ' An unknown career is reported and keeps an empty provenance. The
                            ' decrement here and the increment after the If cancel out, so it adds
                            ' nothing to the count.
                            MsgBox("Carrière " + promotion.Attributes("souscatégorie").Value + " non trouvée. Aucune modification effectuée sur cet enregistrement")
                            'pas de comptage de modif, c'est une erreur !
                            compteur -= 1
                        End If
                        ' Reached for both known and unknown careers, so a known career counts
                        ' one.
                        compteur += 1

                    End If
                Next

                ' Each queued id is looked up again and removed from the first améliorations
                ' element.
                For Each modif_a_effacer In liste_modifs
                    Dim promotion_a_effacer = doc_mise_à_niveau.SelectSingleNode("//améliorations/amélioration[@id='" + modif_a_effacer + "']")
                    ' The improvement to remove is found by id, so if two improvements share an
                    ' id, the first in the document goes.
                    doc_mise_à_niveau.SelectSingleNode("//améliorations").RemoveChild(promotion_a_effacer)
                Next


                'ajout d'un index aux armes
                Dim nb_armes = 0
                ' RT weapons are renumbered from 1 in document order, replacing any saved index:
                ' three armes get 1, 2, 3.
                Dim liste_armes = doc_mise_à_niveau.SelectNodes("//armes/arme")
                For Each arme As XmlNode In liste_armes
                    nb_armes += 1
                    ' The placeholder 0 is overwritten two lines below. The attribute is created
                    ' only so that the assignment has a node to write to.
                    If IsNothing(arme.Attributes("index")) Then
                        Dim nouveau_nœud As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "index", Nothing)
                        nouveau_nœud.Value = 0
                        arme.Attributes.SetNamedItem(nouveau_nœud)
                    End If
                    ' The Integer counter is stored as its text through late binding.
                    arme.Attributes("index").Value = nb_armes
                    ' attributs is created empty when missing, so the Replace that follows always
                    ' has a value. Its ";" separators become "/", so "a;b" becomes "a/b". A value
                    ' that already uses "/" is unchanged.
                    If IsNothing(arme.Attributes("attributs")) Then
                        Dim nouveau_nœud As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "attributs", Nothing)
                        nouveau_nœud.Value = ""
                        arme.Attributes.SetNamedItem(nouveau_nœud)
                    End If
                    'remplacement des ; par des / pour les armes de statbuilder
                    arme.Attributes("attributs").Value = Replace(arme.Attributes("attributs").Value, ";", "/", , , CompareMethod.Text)

                    ' Each weapon counts one, whether or not anything about it changed.
                    compteur += 1
                Next

                Dim nb_armures = 0

                ' Armours get the same renumbering from 1, on their own counter, so the first
                ' armure is 1 even when weapons come before it.
                Dim liste_armures = doc_mise_à_niveau.SelectNodes("//armures/armure")
                For Each armure As XmlNode In liste_armures
                    nb_armures += 1
                    If IsNothing(armure.Attributes("index")) Then
                        Dim nouveau_nœud As XmlNode = doc_mise_à_niveau.CreateNode(XmlNodeType.Attribute, "index", Nothing)
                        nouveau_nœud.Value = 0
                        armure.Attributes.SetNamedItem(nouveau_nœud)
                    End If
                    ' Any saved armour index is replaced by its position.
                    armure.Attributes("index").Value = nb_armures
                    ' Each armour counts one, like the weapons.
                    compteur += 1
                Next

            End If
        End If

        'on met à jour le numéro de version du fichier
        Dim nœud_numéro_version As XmlNode = doc_mise_à_niveau.SelectSingleNode("//version")
        ' A sheet without a version node is still saved with all its other changes. Only the stamp
        ' is skipped, and the user is told.
        If nœud_numéro_version Is Nothing Then
            MsgBox("Impossible de mettre à jour le numéro de version du fichier !")
        Else
            ' Version.ToString gives four dotted parts, which the parser at the top folds into one
            ' decimal. If this stamp is later passed back as version_origine, every block whose
            ' threshold that decimal reaches is skipped.
            nœud_numéro_version.Attributes("valeur").Value = My.Application.Info.Version.ToString
        End If
        ' The document is written back to the same location it was read from, replacing the
        ' original file even when nothing changed.
        doc_mise_à_niveau.Save(fichier)


        ' The plural ending is added to both words: 1 gives "1 entrée mise à jour", 3 gives "3
        ' entrées mises à jour".
        If compteur > 0 Then
            Dim fin As String = ""
            ' A count of exactly 1 keeps the singular; any higher count gets the "s".
            If compteur > 1 Then
                fin = "s"
            End If
            MessageBox.Show(compteur & " entrée" & fin & " mise" & fin & " à jour")
        Else
            ' With no changes, a message appears only when params.affiche_debug is set; otherwise
            ' the call is silent.
            If params.affiche_debug Then MessageBox.Show("Aucune entrée à mettre à jour")
        End If

        ' True is returned on every path that reaches this line; failures come out as exceptions,
        ' never as False.
        Return True
    End Function

#End Region


End Module
