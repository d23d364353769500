Option Compare Text
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO

Partial Public Class RT_perso_v3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Remplit la feuille Data/RT/RT_feuille_officielle.pdf à partir de perso_rt et des valeurs
    ''' affichées (armes, armures, déplacements), ajoute les pages de notes et réunit le tout dans
    ''' Data/persos/nom.pdf.
    ''' </summary>
    Private Sub Bouton_générer_pdf_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bouton_générer_pdf.Click
        ' An empty character name falls back to "sans nom". Any other name is lowered, so every
        ' file path below uses the lowercase form.
        Dim nom_perso As String = "sans nom"
        If Not perso_rt.nom.Equals("") Then nom_perso = StrConv(perso_rt.nom, VbStrConv.Lowercase)

        ' The filled sheet goes to a temporary "_temp" file first. It is merged with the note
        ' pages further down and deleted once the final PDF exists.
        Dim lecteur As New PdfReader("Data/" & params.jeu & "/RT_feuille_officielle.pdf")
        Dim flux As New FileStream("Data/persos/" & nom_perso & "_temp.pdf", FileMode.Create, FileAccess.Write)
        Dim rédacteur As New PdfStamper(lecteur, flux)
        Dim champs As AcroFields = rédacteur.AcroFields

        ' The name and sex are title-cased word by word. The other text fields go through
        ' majuscule, which raises only their first letter.
        champs.SetField("nom", StrConv(perso_rt.nom, VbStrConv.ProperCase))
        champs.SetField("carrière", majuscule(perso_rt.Carrière, False))
        champs.SetField("rang", perso_rt.promotion & " " & Label_nom_promo.Text)
        champs.SetField("monde_natal", majuscule(perso_rt.monde_natal, False))
        champs.SetField("héritage", majuscule(perso_rt.héritage, False))
        champs.SetField("appel_espace", majuscule(perso_rt.Appel_espace, False))
        champs.SetField("épreuve", majuscule(perso_rt.épreuve, False))
        champs.SetField("motivation", majuscule(perso_rt.motivation, False))
        champs.SetField("lignée", majuscule(perso_rt.lignée_perso, False))
        champs.SetField("poste_équipage", majuscule(perso_rt.Poste_equipage, False))
        champs.SetField("sexe", StrConv(perso_rt.sexe, VbStrConv.ProperCase))
        champs.SetField("age", perso_rt.age)
        champs.SetField("taille", perso_rt.score_taille)
        champs.SetField("poids", perso_rt.poids)
        champs.SetField("peau", majuscule(perso_rt.peau, False))
        champs.SetField("cheveux", majuscule(perso_rt.cheveux, False))
        champs.SetField("yeux", majuscule(perso_rt.yeux, False))

        'Caractéristiques : dizaine, unité et bonus
        For Each carac In {"cc", "ct", "f", "e", "ag", "int", "per", "fm", "soc"}
            ' CallByName reads the property called "total_" plus the code. For example, a total of
            ' 37 writes 3 in the tens field and 7 in the units field.
            Dim total As Integer = CallByName(perso_rt, "total_" & carac, CallType.Get)
            champs.SetField("dizaine_" & carac, Math.Floor(total / 10))
            champs.SetField("unité_" & carac, total Mod 10)
        Next
        ' This loop has no cc or ct, so those two characteristics get no bonus field.
        For Each carac In {"f", "e", "ag", "int", "per", "fm", "soc"}
            champs.SetField("bonus_" & carac, CallByName(perso_rt, "bonus_" & carac, CallType.Get))
        Next

        'Compétences : celles affichées par la feuille (rang, base, bonus ou talentueux)
        Dim indice As Integer = 1
        For Each comp In perso_rt.competences
            ' Field numbers count only the skills shown here, so the filled fields run from 1 with
            ' no gaps, whatever the order of perso_rt.competences.
            If comp.rang > 0 Or comp.type = "base" Or comp.bonus_malus <> 0 Or comp.talentueux = True Then
                ' The first rank adds nothing, each further rank adds 10, and talentueux adds 10.
                ' For example, rank 3 with no modifier and talentueux gives 0 + 20 + 10 = 30.
                Dim bonus As Integer = comp.bonus_malus + Math.Max(comp.rang - 1, 0) * 10 + If(comp.talentueux, 10, 0)
                ' The characteristic is cut to its first three letters. A zero or positive bonus
                ' gets a "+" sign, so a skill with no bonus reads "+0".
                champs.SetField("compétence_" & indice, String.Format("{0} ({1}.) {2}{3}", majuscule(comp.nom, False), majuscule(Mid(comp.carac, 1, 3), False), If(bonus < 0, "", "+"), bonus))
                indice += 1
            End If
        Next

        'Talents et traits, tels qu'affichés
        indice = 1
        ' Talents and traits share one numbering, so the first trait takes the field after the
        ' last talent.
        For Each liste As ListBox In {ListBox_talents, ListBox_traits}
            For Each élément In liste.Items
                champs.SetField("talents_traits_" & indice, élément)
                indice += 1
            Next
        Next

        'Armes, telles que calculées dans la grille
        For i = 0 To DataGridView_armes.RowCount - 1
            For Each colonne In {"nom", "groupe", "portée", "modes", "dégâts", "pénétration", "autonomie", "rechargement", "attributs"}
                ' Grid rows count from 0 but field numbers from 1. Appending "" turns an empty
                ' cell (Nothing) into an empty string.
                champs.SetField("arme_" & colonne & "_" & i + 1, DataGridView_armes.Rows(i).Cells(colonne & "_arme").Value & "")
            Next
        Next

        'Armures par localisation
        champs.SetField("armure_tête", Label_nom_armure_tete.Text & " " & label_pa_tête.Text)
        champs.SetField("armure_bras_droit", Label_nom_armure_bras_droit.Text & " " & label_pa_bras_droit.Text)
        champs.SetField("armure_bras_gauche", Label_nom_armure_bras_gauche.Text & " " & label_pa_bras_gauche.Text)
        champs.SetField("armure_corps", Label_nom_armure_corps.Text & " " & label_pa_corps.Text)
        champs.SetField("armure_jambe_droite", Label_nom_armure_jambe_droite.Text & " " & label_pa_jambe_droite.Text)
        champs.SetField("armure_jambe_gauche", Label_nom_armure_jambe_gauche.Text & " " & label_pa_jambe_gauche.Text)

        indice = 1
        ' Equipment and cybernetics share one numbering, with cybernetics listed after all the
        ' equipment.
        For Each élément In ListBox_équipements.Items.Cast(Of Object).Concat(ListBox_cyber.Items.Cast(Of Object))
            champs.SetField("équipement_" & indice, élément)
            indice += 1
        Next

        champs.SetField("blessures", perso_rt.blessures)
        champs.SetField("destin", perso_rt.points_destin)
        champs.SetField("folie", perso_rt.points_folie)
        champs.SetField("corruption", perso_rt.points_corruption)
        champs.SetField("initiative", Label_initiative.Text)
        champs.SetField("déplacement", String.Format("{0}/{1}/{2}/{3}", Label_demi.Text, Label_complet.Text, Label_charge.Text, Label_course.Text))
        champs.SetField("xp_total", perso_rt.xp_total)
        champs.SetField("xp_dépensés", perso_rt.xp_actuel)
        ' The remaining XP is total minus spent. For example, 5000 total and 4200 spent gives 800.
        champs.SetField("xp_restant", perso_rt.xp_total - perso_rt.xp_actuel)
        ' Flattening turns the fields into fixed page content. Closing the stamper writes the
        ' temporary file, and the stream is closed after it.
        rédacteur.FormFlattening = True
        rédacteur.Close()
        flux.Close()

        'Pages de notes, 30 notes par page
        Dim nb_pages_notes As Integer = Math.Ceiling(perso_rt.notes.Count / 30)
        For page = 0 To nb_pages_notes - 1
            ' Each page gets a new reader, stream and stamper on the blank notes template and is
            ' written to its own numbered file.
            lecteur = New PdfReader("Data/" & params.jeu & "/RT_feuille_notes_officielle.pdf")
            flux = New FileStream("Data/persos/" & nom_perso & "_notes" & page & ".pdf", FileMode.Create, FileAccess.Write)
            rédacteur = New PdfStamper(lecteur, flux)
            rédacteur.AcroFields.SetField("titre", "Notes")
            ' Page p takes notes p*30 to p*30+29. Each note's first letter is raised, and the
            ' notes are separated by a blank line.
            rédacteur.AcroFields.SetField("notes", Join(perso_rt.notes.Skip(page * 30).Take(30).Select(Function(n) majuscule(n, False)).ToArray, vbNewLine & vbNewLine))
            rédacteur.FormFlattening = True
            rédacteur.Close()
            flux.Close()
        Next

        'Réunion des pages
        Dim document As New Document()
        flux = New FileStream("Data/persos/" & nom_perso & ".pdf", FileMode.Create)
        ' PdfCopy appends the pages of each file in turn to the final PDF. The document must be
        ' opened before any page is added.
        Dim copie As New PdfCopy(document, flux)
        document.Open()
        ' The character sheet comes first, then the note pages in page order, which is the page
        ' order of the final PDF.
        Dim fichiers As New List(Of String) From {"Data/persos/" & nom_perso & "_temp.pdf"}
        For page = 0 To nb_pages_notes - 1
            fichiers.Add("Data/persos/" & nom_perso & "_notes" & page & ".pdf")
        Next
        For Each fichier In fichiers
            lecteur = New PdfReader(fichier)
            ' le formulaire aplati n'a plus de champs : il n'est pas recopié (sinon référence vide)
            lecteur.Catalog.Remove(PdfName.Acroform)
            ' iText numbers pages from 1.
            For page = 1 To lecteur.NumberOfPages
                copie.AddPage(copie.GetImportedPage(lecteur, page))
            Next
            lecteur.Close()
        Next
        ' Closing the document finishes the merged file. The temporary files are deleted only
        ' after every one of them has been copied.
        document.Close()
        flux.Close()
        For Each fichier In fichiers
            File.Delete(fichier)
        Next

        MsgBox("PDF sauvegardé dans Data/persos/" & nom_perso & ".pdf")
    End Sub

End Class
