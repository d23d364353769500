' Fills a PDF character sheet template, chosen by the modèle argument, with the character shown on
' the DH_perso form, and writes the result to Data\persos. The form's text boxes, labels, lists
' and weapon grid are first stamped into the template's AcroFields in one temporary file. The
' psychic powers then go into one or more extra copies of the same template, with a fixed number
' of power slots in each copy. PdfCopy then merges the main-sheet pages that come before the
' powers page with the powers page of every powers file into <name>.pdf, and the intermediate
' files are deleted. Only the "DH_feuille_officielle" and "DH_feuille_by_bridenor" templates get
' layout-specific handling, and the progress bar moves by 20 at five points to reach 100.
Option Compare Text

Imports System.IO
Imports itextsharp.text.pdf
Imports itextsharp.text

Partial Public Class DH_perso
    Inherits System.Windows.Forms.Form

#Region "Fonctions d'impression PDF et XML"

#Region "Impression PDF"

    'impression des données de la feuille DH au format PDF
    Private Sub impression_pdf(ByVal modèle As String)

        ' The lowercased text of TextBox_nom is the stem of every file this method creates: the
        ' temp sheet, each powers file and the final PDF. In proper case it also fills the "nom"
        ' field. An empty name gives the stem "sans nom", so an unnamed character ends up in "sans
        ' nom.pdf" and a name typed as "Jean Dupont" in "jean dupont.pdf". All paths here are
        ' relative, so they resolve against the process's current directory.
        Dim nom_pdf As String = ""
        Dim i As Integer

        'on récupère le nom du perso pour créer le nom du fichier PDF
        If Me.TextBox_nom.Text <> "" Then
            nom_pdf = StrConv(Me.TextBox_nom.Text, VbStrConv.Lowercase)
        Else
            nom_pdf = "sans nom"
        End If

        'on affiche la barre de progression de l'export
        ProgressBar1.Visible = True
        ' The range 0 to 100 matches the five steps of 20 taken after the characteristics, the
        ' skills, the talents and XP, the rest of the main sheet, and the powers.
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        ProgressBar1.Value = 0

        'création de la feuille de personnage
        Dim lecteur_pdf As New PdfReader("Data\" & params.jeu & "\" & modèle & ".pdf")
        ' The filled main sheet goes to <stem>_temp.pdf, which is only an intermediate file. At
        ' merge time only its pages before the powers page are kept, and afterwards it is deleted.
        Dim flux_temp As New FileStream("Data\persos\" & nom_pdf & "_temp.pdf", FileMode.Create, FileAccess.Write)
        Dim tampon_pdf As New PdfStamper(lecteur_pdf, flux_temp)
        Dim x, y, z As Integer
        Dim uneChaine, titre_talent As String
        ' Every write up to End Try goes through this AcroFields object of the first stamper. In
        ' iTextSharp, SetField returns False for a field name the template lacks instead of
        ' throwing, so writing a field that exists on only one template does no harm on the other.
        Dim fieldsReader As AcroFields = tampon_pdf.AcroFields
        ' The Try covers only the main sheet. On any exception the output stream and the template
        ' reader are closed and the exception is rethrown to the caller. The powers and merge
        ' stages after End Try have no such handling.
        Try

        ' This proper-cases the lowercased stem, so a character with no name is printed as "Sans
        ' Nom".
        fieldsReader.SetField("nom", StrConv(nom_pdf, VbStrConv.ProperCase))
        ' Home world and origin share one field, joined by " / ".
        fieldsReader.SetField("monde_origine", ComboBox_monde_origine.Text & " / " & ComboBox_origine.Text)
        fieldsReader.SetField("carriere", ComboBox_carriere.Text)
        fieldsReader.SetField("promotion", Label_nom_promo.Text)
        fieldsReader.SetField("divination", ComboBox_divination.Text)
        fieldsReader.SetField("particularités_physiques", ComboBox_particularité.Text)
        fieldsReader.SetField("sexe", ComboBox_sexe.Text)
        fieldsReader.SetField("stature", Label_desc_corp.Text)
        ' Height, weight and age are copied as typed, with " m", " kg" and " ans" appended.
        fieldsReader.SetField("taille", TextBox_taille.Text & " m")
        fieldsReader.SetField("poids", TextBox_poids.Text & " kg")
        fieldsReader.SetField("peau", TextBox_peau.Text)
        fieldsReader.SetField("cheveux", TextBox_cheveux.Text)
        fieldsReader.SetField("yeux", TextBox_yeux.Text)
        fieldsReader.SetField("age", TextBox_age.Text & " ans")

        'on met les caractéristiques principales
        If total_cc.Text.Length = 2 Then
            fieldsReader.SetField("diz_cc", Mid(Me.total_cc.Text, 1, 1))
        Else : fieldsReader.SetField("diz_cc", 0)
        End If
        fieldsReader.SetField("unite_cc", Strings.Right(Me.total_cc.Text, 1))
        If CheckBox_cc1.Checked Then
            fieldsReader.SetField("cc1", "Oui")
        End If
        If CheckBox_cc2.Checked Then
            fieldsReader.SetField("cc2", "Oui")
        End If
        If CheckBox_cc3.Checked Then
            fieldsReader.SetField("cc3", "Oui")
        End If
        If CheckBox_cc4.Checked Then
            fieldsReader.SetField("cc4", "Oui")
        End If

        ' Same tens/units split and four ticks for ct.
        If total_ct.Text.Length = 2 Then
            fieldsReader.SetField("diz_ct", Mid(Me.total_ct.Text, 1, 1))
        Else : fieldsReader.SetField("diz_ct", 0)
        End If
        fieldsReader.SetField("unite_ct", Strings.Right(Me.total_ct.Text, 1))
        If CheckBox_ct1.Checked Then
            fieldsReader.SetField("ct1", "Oui")
        End If
        If CheckBox_ct2.Checked Then
            fieldsReader.SetField("ct2", "Oui")
        End If
        If CheckBox_ct3.Checked Then
            fieldsReader.SetField("ct3", "Oui")
        End If
        If CheckBox_ct4.Checked Then
            fieldsReader.SetField("ct4", "Oui")
        End If

        ' From f onwards each characteristic also gets its bonus member written in brackets, so a
        ' bonus_f of 3 prints as "(3)".
        If total_f.Text.Length = 2 Then
            fieldsReader.SetField("diz_f", Mid(Me.total_f.Text, 1, 1))
        Else : fieldsReader.SetField("diz_f", 0)
        End If
        fieldsReader.SetField("unite_f", Strings.Right(Me.total_f.Text, 1))
        fieldsReader.SetField("bonus_f", "(" & bonus_f & ")")
        If CheckBox_f1.Checked Then
            fieldsReader.SetField("f1", "Oui")
        End If
        If CheckBox_f2.Checked Then
            fieldsReader.SetField("f2", "Oui")
        End If
        If CheckBox_f3.Checked Then
            fieldsReader.SetField("f3", "Oui")
        End If
        If CheckBox_f4.Checked Then
            fieldsReader.SetField("f4", "Oui")
        End If

        If total_e.Text.Length = 2 Then
            fieldsReader.SetField("diz_e", Mid(Me.total_e.Text, 1, 1))
        Else : fieldsReader.SetField("diz_e", 0)
        End If
        fieldsReader.SetField("unite_e", Strings.Right(Me.total_e.Text, 1))
        fieldsReader.SetField("bonus_e", "(" & bonus_e & ")")
        If CheckBox_e1.Checked Then
            fieldsReader.SetField("e1", "Oui")
        End If
        If CheckBox_e2.Checked Then
            fieldsReader.SetField("e2", "Oui")
        End If
        If CheckBox_e3.Checked Then
            fieldsReader.SetField("e3", "Oui")
        End If
        If CheckBox_e4.Checked Then
            fieldsReader.SetField("e4", "Oui")
        End If

        If total_ag.Text.Length = 2 Then
            fieldsReader.SetField("diz_ag", Mid(Me.total_ag.Text, 1, 1))
        Else : fieldsReader.SetField("diz_ag", 0)
        End If
        fieldsReader.SetField("unite_ag", Strings.Right(Me.total_ag.Text, 1))
        fieldsReader.SetField("bonus_ag", "(" & bonus_ag & ")")
        If CheckBox_ag1.Checked Then
            fieldsReader.SetField("ag1", "Oui")
        End If
        If CheckBox_ag2.Checked Then
            fieldsReader.SetField("ag2", "Oui")
        End If
        If CheckBox_ag3.Checked Then
            fieldsReader.SetField("ag3", "Oui")
        End If
        If CheckBox_ag4.Checked Then
            fieldsReader.SetField("ag4", "Oui")
        End If

        If total_int.Text.Length = 2 Then
            fieldsReader.SetField("diz_int", Mid(Me.total_int.Text, 1, 1))
        Else : fieldsReader.SetField("diz_int", 0)
        End If
        fieldsReader.SetField("unite_int", Strings.Right(Me.total_int.Text, 1))
        fieldsReader.SetField("bonus_int", "(" & bonus_int & ")")
        If CheckBox_int1.Checked Then
            fieldsReader.SetField("int1", "Oui")
        End If
        If CheckBox_int2.Checked Then
            fieldsReader.SetField("int2", "Oui")
        End If
        If CheckBox_int3.Checked Then
            fieldsReader.SetField("int3", "Oui")
        End If
        If CheckBox_int4.Checked Then
            fieldsReader.SetField("int4", "Oui")
        End If

        If total_per.Text.Length = 2 Then
            fieldsReader.SetField("diz_per", Mid(Me.total_per.Text, 1, 1))
        Else : fieldsReader.SetField("diz_per", 0)
        End If
        fieldsReader.SetField("unite_per", Strings.Right(Me.total_per.Text, 1))
        fieldsReader.SetField("bonus_per", "(" & bonus_per & ")")
        If CheckBox_per1.Checked Then
            fieldsReader.SetField("per1", "Oui")
        End If
        If CheckBox_per2.Checked Then
            fieldsReader.SetField("per2", "Oui")
        End If
        If CheckBox_per3.Checked Then
            fieldsReader.SetField("per3", "Oui")
        End If
        If CheckBox_per4.Checked Then
            fieldsReader.SetField("per4", "Oui")
        End If

        If total_fm.Text.Length = 2 Then
            fieldsReader.SetField("diz_fm", Mid(Me.total_fm.Text, 1, 1))
        Else : fieldsReader.SetField("diz_fm", 0)
        End If
        fieldsReader.SetField("unite_fm", Strings.Right(Me.total_fm.Text, 1))
        fieldsReader.SetField("bonus_fm", "(" & bonus_fm & ")")
        If CheckBox_fm1.Checked Then
            fieldsReader.SetField("fm1", "Oui")
        End If
        If CheckBox_fm2.Checked Then
            fieldsReader.SetField("fm2", "Oui")
        End If
        If CheckBox_fm3.Checked Then
            fieldsReader.SetField("fm3", "Oui")
        End If
        If CheckBox_fm4.Checked Then
            fieldsReader.SetField("fm4", "Oui")
        End If

        If total_soc.Text.Length = 2 Then
            fieldsReader.SetField("diz_soc", Mid(Me.total_soc.Text, 1, 1))
        Else : fieldsReader.SetField("diz_soc", 0)
        End If
        fieldsReader.SetField("unite_soc", Strings.Right(Me.total_soc.Text, 1))
        fieldsReader.SetField("bonus_soc", "(" & bonus_soc & ")")
        If CheckBox_soc1.Checked Then
            fieldsReader.SetField("soc1", "Oui")
        End If
        If CheckBox_soc2.Checked Then
            fieldsReader.SetField("soc2", "Oui")
        End If
        If CheckBox_soc3.Checked Then
            fieldsReader.SetField("soc3", "Oui")
        End If
        If CheckBox_soc4.Checked Then
            fieldsReader.SetField("soc4", "Oui")
        End If

        ' The initiative label is written with a fixed French prefix inside the same field.
        fieldsReader.SetField("bonus_initiative", "Bonus à l'initiative : " & Label_initiative.Text)

        ' First step: identity and characteristics are written.
        ProgressBar1.Value += 20

        '****Page 1 : feuille de perso****

        'compétences
        'compteurs des compétences simples et expertises, avancés, langues
        Dim m, l, n As Integer
        ' m, l and n are the 1-based next free slots for the numbered comp_base, comp_avancée and
        ' langue fields. Each one moves on only when a slot of its kind is written, so the skills
        ' fill consecutive slots in list order.
        m = 1
        l = 1
        n = 1

        ' For each skill the loop computes its total y and then writes it either to fixed named
        ' fields or to the next numbered slot. The choice depends on whether the skill is base or
        ' not, on its name and on the template.
        For x = 0 To competences_perso.Count - 1

            ' y starts at 0, so a skill whose carac matches none of the nine names below starts
            ' from 0 before the rank adjustment. Under Option Compare Text this Select Case
            ' ignores case, so "Agilité" matches "agilité". CInt throws if the chosen total box
            ' does not hold a number.
            y = 0
            Select Case competences_perso(x).carac
                Case "capacité de combat"
                    y = CInt(total_cc.Text)
                Case "capacité de tir"
                    y = CInt(total_ct.Text)
                Case "force"
                    y = CInt(total_f.Text)
                Case "endurance"
                    y = CInt(total_e.Text)
                Case "agilité"
                    y = CInt(total_ag.Text)
                Case "intelligence"
                    y = CInt(total_int.Text)
                Case "perception"
                    y = CInt(total_per.Text)
                Case "force mentale"
                    y = CInt(total_fm.Text)
                Case "sociabilité"
                    y = CInt(total_soc.Text)
            End Select

            ' The rank adjusts the characteristic. Rang 0 halves it, rounded down by Math.Floor on
            ' the Double division. Rang 1 keeps it, rang 2 adds 10 and rang 3 adds 20, and any
            ' other value leaves it unchanged. With a matching total of 35, ranks 0 to 3 give 17,
            ' 35, 45 and 55.
            Select Case competences_perso(x).rang
                Case 0
                    y = CInt(Math.Floor(y / 2))
                Case 1
                    'rien
                Case 2
                    y += 10
                Case 3
                    y += 20
            End Select

            'compétences associées à un talent (talentueux et conscience de la magie)
            If ListBox_talents.Items.Contains("Talentueux (" & StrConv(competences_perso(x).nom, VbStrConv.ProperCase) & ")") Then y += 10

            ' Items.Contains compares whole list items exactly, so the +10 above needs a talent
            ' reading exactly "Talentueux (" plus the proper-cased skill name plus ")". Medicae
            ' gains another 10 with Grand Praticien, and déplacement silencieux loses 10 when
            ' Panoplie Machinator is in the equipment list. Bonuses stack: agilité 34 at rang 2
            ' with Talentueux gives 34 + 10 + 10 = 54.
            If competences_perso(x).nom.Equals("medicae") Then
                If ListBox_talents.Items.Contains("Grand Praticien") Then y += 10
            End If

            'bonus équipement
            If competences_perso(x).nom.Equals("déplacement silencieux") Then
                'panoplie machinator
                If ListBox_equipement.Items.Contains("Panoplie Machinator") Then y -= 10
            End If

            'insertion dans le pdf des compétences de base et avancées
            If competences_perso(x).base_avancee = "base" Then
                ' Base skills that have their own block on the sheets go to fixed fields. Rang 1
                ' ticks _1, rang 2 ticks _1 and _2, and rang 3 ticks all three. The total is
                ' written whatever the rank, so an untrained base skill still shows its halved
                ' value. This Select Case also compares as text.
                Select Case competences_perso(x).nom
                    Case "charisme"
                        If competences_perso(x).rang > 0 Then
                            fieldsReader.SetField("charisme_1", "Oui")
                            If competences_perso(x).rang > 1 Then
                                fieldsReader.SetField("charisme_2", "Oui")
                                If competences_perso(x).rang > 2 Then fieldsReader.SetField("charisme_3", "Oui")
                            End If
                        End If
                        ' The total written is y after the rank and talent adjustments, so a
                        ' matching total of 40 at rang 0 prints 20.
                        fieldsReader.SetField("total_charisme", y)
                    Case "contorsionniste"
                        If competences_perso(x).rang > 0 Then
                            fieldsReader.SetField("contorsionniste_1", "Oui")
                            If competences_perso(x).rang > 1 Then
                                fieldsReader.SetField("contorsionniste_2", "Oui")
                                If competences_perso(x).rang > 2 Then fieldsReader.SetField("contorsionniste_3", "Oui")
                            End If
                        End If
                        fieldsReader.SetField("total_contorsionniste", y)
                    Case "déguisement"
                        If competences_perso(x).rang > 0 Then
                            fieldsReader.SetField("déguisement_1", "Oui")
                            If competences_perso(x).rang > 1 Then
                                fieldsReader.SetField("déguisement_2", "Oui")
                                If competences_perso(x).rang > 2 Then fieldsReader.SetField("déguisement_3", "Oui")
                            End If
                        End If
                        fieldsReader.SetField("total_déguisement", y)
                    Case "déplacement silencieux"
                        If competences_perso(x).rang > 0 Then
                            fieldsReader.SetField("déplacement_silencieux_1", "Oui")
                            If competences_perso(x).rang > 1 Then
                                fieldsReader.SetField("déplacement_silencieux_2", "Oui")
                                If competences_perso(x).rang > 2 Then fieldsReader.SetField("déplacement_silencieux_3", "Oui")
                            End If
                        End If
                        ' This total already includes the −10 from Panoplie Machinator when that
                        ' item is carried.
                        fieldsReader.SetField("total_déplacement_silencieux", y)
                    Case "dissimulation"
                        If competences_perso(x).rang > 0 Then
                            fieldsReader.SetField("dissimulation_1", "Oui")
                            If competences_perso(x).rang > 1 Then
                                fieldsReader.SetField("dissimulation_2", "Oui")
                                If competences_perso(x).rang > 2 Then fieldsReader.SetField("dissimulation_3", "Oui")
                            End If
                        End If
                        fieldsReader.SetField("total_dissimulation", y)
                    Case "duperie"
                        If competences_perso(x).rang > 0 Then
                            fieldsReader.SetField("duperie_1", "Oui")
                            If competences_perso(x).rang > 1 Then
                                fieldsReader.SetField("duperie_2", "Oui")
                                If competences_perso(x).rang > 2 Then fieldsReader.SetField("duperie_3", "Oui")
                            End If
                        End If
                        fieldsReader.SetField("total_duperie", y)
                    Case "enquête"
                        If competences_perso(x).rang > 0 Then
                            fieldsReader.SetField("enquête_1", "Oui")
                            If competences_perso(x).rang > 1 Then
                                fieldsReader.SetField("enquête_2", "Oui")
                                If competences_perso(x).rang > 2 Then fieldsReader.SetField("enquête_3", "Oui")
                            End If
                        End If
                        fieldsReader.SetField("total_enquête", y)
                    Case "escalade"
                        If competences_perso(x).rang > 0 Then
                            fieldsReader.SetField("escalade_1", "Oui")
                            If competences_perso(x).rang > 1 Then
                                fieldsReader.SetField("escalade_2", "Oui")
                                If competences_perso(x).rang > 2 Then fieldsReader.SetField("escalade_3", "Oui")
                            End If
                        End If
                        fieldsReader.SetField("total_escalade", y)
                    Case "esquive"
                        If competences_perso(x).rang > 0 Then
                            fieldsReader.SetField("esquive_1", "Oui")
                            If competences_perso(x).rang > 1 Then
                                fieldsReader.SetField("esquive_2", "Oui")
                                If competences_perso(x).rang > 2 Then fieldsReader.SetField("esquive_3", "Oui")
                            End If
                        End If
                        fieldsReader.SetField("total_esquive", y)
                    Case "évaluation"
                        If competences_perso(x).rang > 0 Then
                            fieldsReader.SetField("évaluation_1", "Oui")
                            If competences_perso(x).rang > 1 Then
                                fieldsReader.SetField("évaluation_2", "Oui")
                                If competences_perso(x).rang > 2 Then fieldsReader.SetField("évaluation_3", "Oui")
                            End If
                        End If
                        fieldsReader.SetField("total_évaluation", y)
                    Case "fouille"
                        If competences_perso(x).rang > 0 Then
                            fieldsReader.SetField("fouille_1", "Oui")
                            If competences_perso(x).rang > 1 Then
                                fieldsReader.SetField("fouille_2", "Oui")
                                If competences_perso(x).rang > 2 Then fieldsReader.SetField("fouille_3", "Oui")
                            End If
                        End If
                        fieldsReader.SetField("total_fouille", y)
                    Case "intimidation"
                        If competences_perso(x).rang > 0 Then
                            fieldsReader.SetField("intimidation_1", "Oui")
                            If competences_perso(x).rang > 1 Then
                                fieldsReader.SetField("intimidation_2", "Oui")
                                If competences_perso(x).rang > 2 Then fieldsReader.SetField("intimidation_3", "Oui")
                            End If
                        End If
                        fieldsReader.SetField("total_intimidation", y)
                    Case "jeu"
                        If competences_perso(x).rang > 0 Then
                            fieldsReader.SetField("jeu_1", "Oui")
                            If competences_perso(x).rang > 1 Then
                                fieldsReader.SetField("jeu_2", "Oui")
                                If competences_perso(x).rang > 2 Then fieldsReader.SetField("jeu_3", "Oui")
                            End If
                        End If
                        fieldsReader.SetField("total_jeu", y)
                    Case "logique"
                        If competences_perso(x).rang > 0 Then
                            fieldsReader.SetField("logique_1", "Oui")
                            If competences_perso(x).rang > 1 Then
                                fieldsReader.SetField("logique_2", "Oui")
                                If competences_perso(x).rang > 2 Then fieldsReader.SetField("logique_3", "Oui")
                            End If
                        End If
                        fieldsReader.SetField("total_logique", y)
                    Case "marchandage"
                        If competences_perso(x).rang > 0 Then
                            fieldsReader.SetField("marchandage_1", "Oui")
                            If competences_perso(x).rang > 1 Then
                                fieldsReader.SetField("marchandage_2", "Oui")
                                If competences_perso(x).rang > 2 Then fieldsReader.SetField("marchandage_3", "Oui")
                            End If
                        End If
                        fieldsReader.SetField("total_marchandage", y)
                    Case "natation"
                        If competences_perso(x).rang > 0 Then
                            fieldsReader.SetField("natation_1", "Oui")
                            If competences_perso(x).rang > 1 Then
                                fieldsReader.SetField("natation_2", "Oui")
                                If competences_perso(x).rang > 2 Then fieldsReader.SetField("natation_3", "Oui")
                            End If
                        End If
                        fieldsReader.SetField("total_natation", y)
                    Case "psychologie"
                        If competences_perso(x).rang > 0 Then
                            fieldsReader.SetField("psychologie_1", "Oui")
                            If competences_perso(x).rang > 1 Then
                                fieldsReader.SetField("psychologie_2", "Oui")
                                If competences_perso(x).rang > 2 Then fieldsReader.SetField("psychologie_3", "Oui")
                            End If
                        End If
                        fieldsReader.SetField("total_psychologie", y)
                    ' Here the field stem drops the "aux" of the skill name, so the Case text and
                    ' the field names differ.
                    Case "résistance aux intoxications"
                        If competences_perso(x).rang > 0 Then
                            fieldsReader.SetField("résistance_intoxications_1", "Oui")
                            If competences_perso(x).rang > 1 Then
                                fieldsReader.SetField("résistance_intoxications_2", "Oui")
                                If competences_perso(x).rang > 2 Then fieldsReader.SetField("résistance_intoxications_3", "Oui")
                            End If
                        End If
                        fieldsReader.SetField("total_résistance_intoxications", y)
                    Case "vigilance"
                        If competences_perso(x).rang > 0 Then
                            fieldsReader.SetField("vigilance_1", "Oui")
                            If competences_perso(x).rang > 1 Then
                                fieldsReader.SetField("vigilance_2", "Oui")
                                If competences_perso(x).rang > 2 Then fieldsReader.SetField("vigilance_3", "Oui")
                            End If
                        End If
                        fieldsReader.SetField("total_vigilance", y)

                    Case Else
                        ' Only the bridenor sheet has fixed fields for commandement. On the
                        ' official sheet it goes into the numbered basic skill slots like any
                        ' other.
                        If competences_perso(x).nom.Equals("commandement") And modèle.Equals("DH_feuille_by_bridenor") Then 'traitée à part car inclue avec les autres dans la version classique
                            ' The bridenor template's fixed commandement block uses the same tick
                            ' and total pattern as the named base skills above.
                            If competences_perso(x).rang > 0 Then
                                fieldsReader.SetField("commandement_1", "Oui")
                                If competences_perso(x).rang > 1 Then
                                    fieldsReader.SetField("commandement_2", "Oui")
                                    If competences_perso(x).rang > 2 Then fieldsReader.SetField("commandement_3", "Oui")
                                End If
                            End If
                            fieldsReader.SetField("total_commandement", y)

                        Else 'compétences de bases hors liste
                            ' The official sheet puts the characteristic in brackets after the
                            ' name. The bridenor sheet has a separate car_base field. Other
                            ' templates only get the ticks and the total.
                            If modèle.Equals("DH_feuille_officielle") Then
                                fieldsReader.SetField("comp_base" & m, StrConv(competences_perso(x).nom, VbStrConv.ProperCase) & " (" & StrConv(W40KCG.reverse_dico_caractéristiques(competences_perso(x).carac), VbStrConv.ProperCase) & ")")
                            Else : If modèle.Equals("DH_feuille_by_bridenor") Then
                                    fieldsReader.SetField("comp_base" & m, StrConv(competences_perso(x).nom, VbStrConv.ProperCase))
                                    fieldsReader.SetField("car_base" & m, StrConv(W40KCG.reverse_dico_caractéristiques(competences_perso(x).carac), VbStrConv.ProperCase))
                                End If
                            End If
                            ' Ticks and total use the slot's own names, comp_base<m>_1 to _3 and
                            ' total_comp_base<m>. Templates other than the two named ones get
                            ' these without any skill name.
                            If competences_perso(x).rang > 0 Then
                                fieldsReader.SetField("comp_base" & m & "_1", "Oui")
                                If competences_perso(x).rang > 1 Then
                                    fieldsReader.SetField("comp_base" & m & "_2", "Oui")
                                    If competences_perso(x).rang > 2 Then fieldsReader.SetField("comp_base" & m & "_3", "Oui")
                                End If
                            End If
                            fieldsReader.SetField("total_comp_base" & m, y)
                            ' Moving m on after each unlisted base skill makes the third such
                            ' skill land in comp_base3.
                            m += 1
                        End If
                End Select
            Else
                ' A skill reaches this branch when base_avancee is not "base"; the test uses =
                ' under Option Compare Text, so "Base" also counts as base. On the official
                ' template, langue (bas gothique) has fixed fields and is written at any rank,
                ' like the named base skills.
                If competences_perso(x).nom.Equals("langue (bas gothique)") And modèle.Equals("DH_feuille_officielle") Then
                    If competences_perso(x).rang > 0 Then
                        fieldsReader.SetField("langue_bas_gothique_1", "Oui")
                        If competences_perso(x).rang > 1 Then
                            fieldsReader.SetField("langue_bas_gothique_2", "Oui")
                            If competences_perso(x).rang > 2 Then fieldsReader.SetField("langue_bas_gothique_3", "Oui")
                        End If
                    End If
                    fieldsReader.SetField("total_langue_bas_gothique", y)
                Else 'langues autres que bas gothique et langage tessaranique
                    ' Other languages fill langue1 to langue3 on the official template only when
                    ' trained, and n < 4 caps them at three. A fourth trained language, a language
                    ' on any other template, and langue (bas gothique) outside the official
                    ' template all fall through to the advanced-skill slots. Mid(…, 1, 6).Equals
                    ' is exact, so only names starting with lowercase "langue" qualify.
                    If Mid(competences_perso(x).nom, 1, 6).Equals("langue") And n < 4 And competences_perso(x).rang > 0 And modèle.Equals("DH_feuille_officielle") Then
                        ' Position 9 skips the eight characters of "langue (" and the length
                        ' leaves out the closing bracket. "langue (abc)" has 12 characters, so
                        ' Mid(…, 9, 3) gives "abc".
                        uneChaine = Mid(competences_perso(x).nom, 9, competences_perso(x).nom.Length - 9)
                        fieldsReader.SetField("langue" & n, StrConv(uneChaine, VbStrConv.ProperCase))
                        If competences_perso(x).rang > 0 Then
                            fieldsReader.SetField("langue" & n & "_1", "Oui")
                            If competences_perso(x).rang > 1 Then
                                fieldsReader.SetField("langue" & n & "_2", "Oui")
                                If competences_perso(x).rang > 2 Then
                                    fieldsReader.SetField("langue" & n & "_3", "Oui")
                                End If
                            End If
                        End If
                        fieldsReader.SetField("total_langue" & n, y)
                        n += 1

                    Else 'compétences avancées
                        ' Advanced skills reach the sheet only when trained, so untrained ones
                        ' take no slot and l stays put. The official template shows "Name
                        ' (Characteristic)" in one field. The bridenor template puts the
                        ' characteristic in car_avancée<l>. Other templates get only ticks and
                        ' total.
                        If competences_perso(x).rang > 0 Then
                            If modèle.Equals("DH_feuille_officielle") Then
                                fieldsReader.SetField("comp_avancée" & l, StrConv(competences_perso(x).nom, VbStrConv.ProperCase) & " (" & StrConv(W40KCG.reverse_dico_caractéristiques(competences_perso(x).carac), VbStrConv.ProperCase) & ")")
                            Else : If modèle.Equals("DH_feuille_by_bridenor") Then
                                    fieldsReader.SetField("comp_avancée" & l, StrConv(competences_perso(x).nom, VbStrConv.ProperCase))
                                    fieldsReader.SetField("car_avancée" & l, StrConv(W40KCG.reverse_dico_caractéristiques(competences_perso(x).carac), VbStrConv.ProperCase))
                                End If
                            End If
                            If competences_perso(x).rang > 0 Then
                                fieldsReader.SetField("comp_avancée" & l & "_1", "Oui")
                                If competences_perso(x).rang > 1 Then
                                    fieldsReader.SetField("comp_avancée" & l & "_2", "Oui")
                                    If competences_perso(x).rang > 2 Then
                                        fieldsReader.SetField("comp_avancée" & l & "_3", "Oui")
                                    End If
                                End If
                            End If
                            fieldsReader.SetField("total_comp_avancée" & l, y)
                            l = l + 1
                        End If
                    End If
                End If
            End If
        Next
        ' Second step: skills are written.
        ProgressBar1.Value += 20

        '****Page 2 : talents traits et équipement****

        'compteur de talents
        Dim compteur, s(3) As Integer
        'compteur talents armes
        compteur = 1
        ' s(1) to s(3) are the next free weapon-training slots for the base, melee and pistol
        ' kinds on the official template; s(0) is never used. compteur is the next free talent<n>
        ' slot, which the traits continue after the talents.
        s(1) = 1 'bases
        s(2) = 1 'corps à corps
        s(3) = 1 'poing
        ' Talents with nb_pris of 0 are skipped. Templates other than the two named ones get no
        ' talent fields at all, because neither branch below applies to them.
        For z = 0 To talents_perso.Count - 1
            titre_talent = talents_perso(z).nom
            If talents_perso(z).nb_pris > 0 Then
                If modèle.Equals("DH_feuille_officielle") Then
                    ' "formation aux armes de base" is 27 characters, followed by " (" at
                    ' positions 28 and 29, so the weapon group starts at 30 and the length drops
                    ' the final ")". "formation aux armes de base (laser)" has 35 characters, and
                    ' Mid(…, 30, 5) gives "laser". The s(…) < 3 test allows two slots per kind; a
                    ' third training of the same kind goes to the general talent list below. The
                    ' melee and pistol branches use 36/39 and 28/31 in the same way.
                    If Mid(titre_talent, 1, 27).Equals("formation aux armes de base") And s(1) < 3 Then
                        titre_talent = Mid(titre_talent, 30, titre_talent.Length - 30)
                        fieldsReader.SetField("talent_armes_de_base" & s(1), StrConv(titre_talent, VbStrConv.ProperCase))
                        s(1) += 1
                    ElseIf Mid(titre_talent, 1, 36).Equals("formation aux armes de corps à corps") And s(2) < 3 Then
                        titre_talent = Mid(titre_talent, 39, titre_talent.Length - 39)
                        fieldsReader.SetField("talent_armes_de_corps_a_corps" & s(2), StrConv(titre_talent, VbStrConv.ProperCase))
                        s(2) += 1
                    ElseIf Mid(titre_talent, 1, 28).Equals("formation aux armes de poing") And s(3) < 3 Then
                        titre_talent = Mid(titre_talent, 31, titre_talent.Length - 31)
                        fieldsReader.SetField("talent_armes_de_poing" & s(3), StrConv(titre_talent, VbStrConv.ProperCase))
                        s(3) += 1
                    Else
                        ' The official sheet shows repeated talents inline, such as "Talent X 2".
                        ' The bridenor sheet writes the count in a separate prise_talent field
                        ' instead.
                        If talents_perso(z).nb_pris > 1 Then
                            fieldsReader.SetField("talent" & compteur, StrConv(titre_talent, VbStrConv.ProperCase) & " X " & talents_perso(z).nb_pris)
                        Else : fieldsReader.SetField("talent" & compteur, StrConv(titre_talent, VbStrConv.ProperCase))
                        End If
                        ' compteur moves on only for talents written to talent<n>; weapon
                        ' trainings placed in their own slots do not use a talent slot.
                        compteur += 1
                    End If
                Else
                    ' On the bridenor template each known weapon training is a tick box named
                    ' after kind and weapon group. Because .Equals ignores Option Compare Text,
                    ' the name must match exactly, accents and lowercase included. Exotic
                    ' trainings tick one shared box and are also listed by full name in the talent
                    ' slots, since that single box does not say which weapon.
                    If modèle.Equals("DH_feuille_by_bridenor") Then
                        If talents_perso(z).nom.Equals("formation aux armes de base (bolts)") Then
                            fieldsReader.SetField("base_bolt", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de base (fusion)") Then
                            fieldsReader.SetField("base_fusion", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de base (lance-flammes)") Then
                            fieldsReader.SetField("base_lf", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de base (laser)") Then
                            fieldsReader.SetField("base_laser", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de base (ms)") Then
                            fieldsReader.SetField("base_ms", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de base (plasma)") Then
                            fieldsReader.SetField("base_plasma", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de base (primitives)") Then
                            fieldsReader.SetField("base_primitive", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de corps à corps (décharge)") Then
                            fieldsReader.SetField("cac_décharge", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de corps à corps (énergétiques)") Then
                            fieldsReader.SetField("cac_énergétique", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de corps à corps (primitives)") Then
                            fieldsReader.SetField("cac_primitive", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de corps à corps (tronçonneuses)") Then
                            fieldsReader.SetField("cac_tronçonneuse", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de jet (décharge)") Then
                            fieldsReader.SetField("jet_décharge", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de jet (énergétiques)") Then
                            fieldsReader.SetField("jet_énergétique", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de jet (primitives)") Then
                            fieldsReader.SetField("jet_primitive", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de jet (tronçonneuses)") Then
                            fieldsReader.SetField("jet_tronçonneuse", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de poing (bolts)") Then
                            fieldsReader.SetField("poing_bolt", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de poing (fusion)") Then
                            fieldsReader.SetField("poing_fusion", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de poing (lance-flammes)") Then
                            fieldsReader.SetField("poing_lf", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de poing (laser)") Then
                            fieldsReader.SetField("poing_laser", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de poing (ms)") Then
                            fieldsReader.SetField("poing_ms", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de poing (plasma)") Then
                            fieldsReader.SetField("poing_plasma", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes de poing (primitives)") Then
                            fieldsReader.SetField("poing_primitive", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes lourdes (bolts)") Then
                            fieldsReader.SetField("lourde_bolt", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes lourdes (fusion)") Then
                            fieldsReader.SetField("lourde_fusion", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes lourdes (lance-flammes)") Then
                            fieldsReader.SetField("lourde_lf", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes lourdes (laser)") Then
                            fieldsReader.SetField("lourde_laser", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes lourdes (ms)") Then
                            fieldsReader.SetField("lourde_ms", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes lourdes (plasma)") Then
                            fieldsReader.SetField("lourde_plasma", "Oui")
                        ElseIf talents_perso(z).nom.Equals("formation aux armes lourdes (primitives)") Then
                            fieldsReader.SetField("lourde_primitive", "Oui")
                        ElseIf talents_perso(z).nom.StartsWith("formation aux armes exotiques") Then
                            fieldsReader.SetField("exotique", "Oui")
                            fieldsReader.SetField("talent" & compteur, StrConv(talents_perso(z).nom, VbStrConv.ProperCase))
                            compteur += 1
                        Else
                            ' General talents on the bridenor template get their count in
                            ' prise_talent<n> only when taken more than once; a single take leaves
                            ' that field untouched.
                            fieldsReader.SetField("talent" & compteur, StrConv(talents_perso(z).nom, VbStrConv.ProperCase))
                            If talents_perso(z).nb_pris > 1 Then
                                fieldsReader.SetField("prise_talent" & compteur, talents_perso(z).nb_pris)
                            End If
                            compteur += 1
                        End If
                    End If
                End If
            End If
        Next

        'traits
        For z = 0 To ListBox_traits.Items.Count - 1
            ' Traits continue in the same talent<n> slots after the last talent, so with five
            ' talents written the first trait lands in talent6.
            uneChaine = StrConv(ListBox_traits.Items.Item(z), VbStrConv.ProperCase)
            fieldsReader.SetField("talent" & compteur, uneChaine)
            compteur += 1
        Next

        'dont xp
        fieldsReader.SetField("xp_total", Me.Label_xp_actuel.Text)
        ' xp_total is filled from Label_xp_actuel, and xp_restant is Label_xp_total minus
        ' Label_xp_actuel, so labels of 1000 and 400 give 600. Both labels must hold integers or
        ' CInt throws.
        fieldsReader.SetField("xp_restant", CInt(Me.Label_xp_total.Text) - CInt(Me.Label_xp_actuel.Text))
        fieldsReader.SetField("xp_actuel", CInt(Me.Label_xp_actuel.Text))

        ' Third step: talents, traits and XP are written.
        ProgressBar1.Value += 20

        '****page 3****

        'Notes
        Dim compteur_note As Integer = 0

        ' In VB, = treats Nothing as an empty string, so an empty historique skips this entry and
        ' the list notes start at notes1. Otherwise the historique and its description take
        ' notes1.
        If Not ComboBox_historique.Text = Nothing Then
            fieldsReader.SetField("notes1", ComboBox_historique.Text & " : " & TextBox_desc_historique.Text)
            compteur_note += 1
        End If

        For i = 0 To ListBox_notes.Items.Count - 1
            uneChaine = StrConv(ListBox_notes.Items.Item(i), VbStrConv.ProperCase)
            ' Adding compteur_note shifts the list notes past the historique, so with a historique
            ' the first list note (i = 0) goes to notes2.
            fieldsReader.SetField("notes" & i + 1 + compteur_note, uneChaine)
        Next

        'destin
        fieldsReader.SetField("blessures", TextBox_blessures.Text)
        fieldsReader.SetField("destin", TextBox_destin.Text)

        'fatigue
        fieldsReader.SetField("fatigue", "/ " & Math.Floor(CInt(total_e.Text) / 10))
        ' The fatigue field just above is "/ " followed by the total_e value divided by 10 and
        ' rounded down, so 34 gives "/ 3". That CInt also throws on a non-numeric total.
        fieldsReader.SetField("marche_demi", Label_demi.Text)
        fieldsReader.SetField("marche", Label_complet.Text)
        fieldsReader.SetField("charge", Label_charge.Text)
        fieldsReader.SetField("course", Label_course.Text)
        fieldsReader.SetField("argent", Textbox_Trones.Text)
        fieldsReader.SetField("salaire", Label_revenus.Text)

        'equipement
        Dim compteur_equip As Integer = 1
        ' On the official template each equipment item gets its own equipement<n> field, numbered
        ' from 1 in list order.
        For i = 0 To ListBox_equipement.Items.Count - 1
            If modèle.Equals("DH_feuille_officielle") Then
                fieldsReader.SetField("equipement" & i + 1, fonctions.majuscule(ListBox_equipement.Items(i), False))
            ElseIf modèle.Equals("DH_feuille_by_bridenor") Then
                ' GetField reads back what the field already holds, so each item is appended after
                ' a line break to the earlier items in the same field. The first item in each
                ' field is therefore also preceded by a line break.
                fieldsReader.SetField("equipement" & compteur_equip, fieldsReader.GetField("equipement" & compteur_equip) & vbCrLf & fonctions.majuscule(ListBox_equipement.Items(i), False))
                ' Bridenor equipment goes into four multi-line fields. Items 0 to 16 (17 items) go
                ' in field 1, items 17 to 32 in field 2 and items 33 to 48 in field 3. Everything
                ' after that goes in field 4.
                If i = 16 Then
                    compteur_equip = 2
                ElseIf i = 32 Then
                    compteur_equip = 3
                ElseIf i = 48 Then
                    compteur_equip = 4
                End If
            End If
        Next

        ''''Armes''''
        'boucle sur les armes
        Dim compteur_cac, compteur_d As Integer
        ' Melee and ranged weapons have separate 1-based slot counters, so both lists start at
        ' slot 1 whatever the row order in the grid.
        compteur_cac = 1

        compteur_d = 1

        For i = 0 To DataGrid_armes.RowCount - 1
            Dim espace As String = " "
            Dim qualité As String = ""
            ' Under Option Compare Text this comparison ignores case. "bonne" appends " de bonne
            ' qualité", "moyenne" appends nothing, and any other value X appends " de qualité X".
            If DataGrid_armes.Rows(i).Cells("qualité").Value = "bonne" Then
                qualité = " de bonne qualité"
            ElseIf DataGrid_armes.Rows(i).Cells("qualité").Value = "moyenne" Then
                qualité = ""
            Else : qualité = " de qualité " & DataGrid_armes.Rows(i).Cells("qualité").Value
            End If
            ' Only rows whose genre is exactly "Cac" go to the melee slots, because Equals is
            ' case-sensitive; every other row counts as ranged. Accessories separated by ";" are
            ' joined with spaces after the name, and attributes with ", ". A weapon named N with
            ' accessories "a;b" and quality "bonne" is therefore written "N a b de bonne qualité".
            If DataGrid_armes.Rows(i).Cells("genre").Value.Equals("Cac") Then
                fieldsReader.SetField("arme_cac" & compteur_cac, DataGrid_armes.Rows(i).Cells("nom").Value & espace & Replace(CType(DataGrid_armes.Rows(i).Cells("accessoires").Value, String), ";", " ") & qualité)
                ' Weapon group and type share one field, separated by a space.
                fieldsReader.SetField("groupe_cac" & compteur_cac, DataGrid_armes.Rows(i).Cells("groupe").Value & " " & DataGrid_armes.Rows(i).Cells("type").Value)
                fieldsReader.SetField("dégats_cac" & compteur_cac, DataGrid_armes.Rows(i).Cells("dégats").Value)
                fieldsReader.SetField("type_cac" & compteur_cac, DataGrid_armes.Rows(i).Cells("type_dégats").Value)
                fieldsReader.SetField("penetration_cac" & compteur_cac, DataGrid_armes.Rows(i).Cells("pénétration").Value)
                fieldsReader.SetField("attributs_cac" & compteur_cac, Replace(CType(DataGrid_armes.Rows(i).Cells("attributs").Value, String), ";", ", "))
                compteur_cac = compteur_cac + 1
            Else
                fieldsReader.SetField("arme_distance" & compteur_d, DataGrid_armes.Rows(i).Cells("nom").Value & espace & Replace(CType(DataGrid_armes.Rows(i).Cells("accessoires").Value, String), ";", " ") & qualité)
                fieldsReader.SetField("groupe_distance" & compteur_d, DataGrid_armes.Rows(i).Cells("groupe").Value & " " & DataGrid_armes.Rows(i).Cells("type").Value)
                fieldsReader.SetField("dégats_distance" & compteur_d, DataGrid_armes.Rows(i).Cells("dégats").Value)
                fieldsReader.SetField("type_distance" & compteur_d, DataGrid_armes.Rows(i).Cells("type_dégats").Value)
                fieldsReader.SetField("penetration_distance" & compteur_d, DataGrid_armes.Rows(i).Cells("pénétration").Value)
                fieldsReader.SetField("attributs_distance" & compteur_d, Replace(CType(DataGrid_armes.Rows(i).Cells("attributs").Value, String), ";", ", "))
                ' Only ranged weapons get range, firing modes, autonomie and rechargement; the
                ' rechargement text passes through fonctions.localize before it is written.
                fieldsReader.SetField("portée" & compteur_d, DataGrid_armes.Rows(i).Cells("portée").Value)
                If modèle.Equals("DH_feuille_officielle") Then
                    ' The official sheet needs modes written as three "/"-separated parts. "s/3/-"
                    ' gives "S", "3" and "-". Fewer parts make modes(1) or modes(2) throw. The
                    ' bridenor sheet takes the whole string in one field.
                    Dim modes() As String = Split(DataGrid_armes.Rows(i).Cells("modes").Value, "/")
                    fieldsReader.SetField("mode_c" & compteur_d, StrConv(modes(0), VbStrConv.ProperCase))
                    fieldsReader.SetField("mode_sa" & compteur_d, StrConv(modes(1), VbStrConv.ProperCase))
                    fieldsReader.SetField("mode_fa" & compteur_d, StrConv(modes(2), VbStrConv.ProperCase))
                ElseIf modèle.Equals("DH_feuille_by_bridenor") Then
                    fieldsReader.SetField("mode_c" & compteur_d, StrConv(DataGrid_armes.Rows(i).Cells("modes").Value, VbStrConv.ProperCase))
                End If
                fieldsReader.SetField("autonomie" & compteur_d, DataGrid_armes.Rows(i).Cells("autonomie").Value)
                ' compteur_d moves on only for ranged rows, matching compteur_cac for melee rows.
                fieldsReader.SetField("rechargement" & compteur_d, fonctions.localize(DataGrid_armes.Rows(i).Cells("rechargement").Value))
                compteur_d = compteur_d + 1
            End If
        Next

        'protections
        fieldsReader.SetField("pa_tête", Me.label_pa_tête.Text)
        ' Armour points per location are copied from the form's labels as displayed.
        fieldsReader.SetField("pa_bras_droit", Me.label_pa_bras_droit.Text)
        fieldsReader.SetField("pa_bras_gauche", Me.label_pa_bras_gauche.Text)
        fieldsReader.SetField("pa_corps", Me.label_pa_corps.Text)
        fieldsReader.SetField("pa_jambe_droite", Me.label_pa_jambe_droite.Text)
        fieldsReader.SetField("pa_jambe_gauche", Me.label_pa_jambe_gauche.Text)

        ''''santé mentale'''
        fieldsReader.SetField("folie", TextBox_folie.Text)
        'troubles
        Dim tampon() As String
        For i = 0 To ListBox_troubles.Items.Count - 1
            ' Each trouble item must read "name (gravity)". Splitting on " (" gives the name, and
            ' the second part minus its last character, the ")", gives the gravity. "X (Y)" fills
            ' trouble1 with "X" and gravité_trouble1 with "Y". An item without " (" has no second
            ' part, so tampon(1) throws.
            tampon = Split(ListBox_troubles.Items(i), " (")
            fieldsReader.SetField("trouble" & i + 1, StrConv(tampon(0), VbStrConv.ProperCase))
            fieldsReader.SetField("gravité_trouble" & i + 1, StrConv(Mid(tampon(1), 1, tampon(1).Length - 1), VbStrConv.ProperCase))
        Next

        'corruption
        fieldsReader.SetField("corruption", Me.TextBox_corruption.Text)
        For i = 0 To ListBox_malignités.Items.Count - 1
            ' Malignités and, below, mutations each fill their own fields numbered from 1 in list
            ' order.
            fieldsReader.SetField("malignité" & i + 1, StrConv(ListBox_malignités.Items(i), VbStrConv.ProperCase))
        Next

        'mutations
        For i = 0 To ListBox_effets_mutations.Items.Count - 1
            fieldsReader.SetField("mutation" & i + 1, StrConv(ListBox_effets_mutations.Items(i), VbStrConv.ProperCase))
        Next
        ' Fourth step: the main sheet is complete.
        ProgressBar1.Value += 20
        ' Flattening turns the filled fields into fixed page content. The merge later copies pages
        ' from several files built from the same template, whose field names repeat, and flattened
        ' pages keep their own values. Closing the stamper writes <stem>_temp.pdf.
        tampon_pdf.FormFlattening = True
        tampon_pdf.Close()
        Catch
            ' On failure the stamper is never closed, so the stream and reader are closed here to
            ' release the temp file before the exception reaches the caller.
            flux_temp.Close()
            lecteur_pdf.Close()
            Throw
        End Try

        '****page 4 : pouvoirs s'il y en a****
        Dim niveau_psy As String = ""
        'inscription du niveau de maîtrise de psy
        For i = 0 To ListBox_talents.Items.Count - 1
            ' The last talent starting with "Niveau Psy" wins. "Niveau Psy" is 10 characters
            ' followed by a space, so the level is the single character at position 12: "Niveau
            ' Psy 2" gives "2". With no such talent, niveau_psy stays "".
            If Mid(ListBox_talents.Items.Item(i), 1, 10).Equals("Niveau Psy") Then
                niveau_psy = Mid(ListBox_talents.Items.Item(i), 12, 1)
            End If
        Next

        Dim compteur_p, compteur_fichier As Integer

        ' compteur_p is the next power slot in the current powers file and compteur_fichier is
        ' that file's number. Files are named <stem>_pouvoirs1.pdf, <stem>_pouvoirs2.pdf and so
        ' on, and the same numbering drives the merge and cleanup loops below.
        compteur_p = 1

        compteur_fichier = 1

        Dim pouvoirs As Boolean = False
        'paramètre qui sert à savoir si la dernière page des pouvoirs peut rejoindre la feuille principale

        Dim compteur_p_max As Integer = -1
        'compteur pour le nombre de pouvoirs maximum à ajouter dans le fichier principal
        If modèle.Equals("DH_feuille_officielle") Then
            compteur_p_max = 8
        Else : If modèle.Equals("DH_feuille_by_bridenor") Then
                compteur_p_max = 12
            End If
        End If


        'page pour les pouvoirs mineurs
        lecteur_pdf = New PdfReader("Data\" & params.jeu & "\" & modèle & ".pdf")
        ' The first powers file is opened whether or not the character has any powers, so
        ' <stem>_pouvoirs1.pdf always exists until cleanup. Each powers file is a fresh fill of
        ' the whole template, but only its powers page is used at merge. The psy level and
        ' bonus_fm are written into every powers file so that each powers page shows them.
        tampon_pdf = New PdfStamper(lecteur_pdf, New FileStream("Data\persos\" & nom_pdf & "_pouvoirs" & compteur_fichier & ".pdf", FileMode.Create, FileAccess.Write))
        fieldsReader = tampon_pdf.AcroFields
        fieldsReader.SetField("niveau_psy", niveau_psy)
        fieldsReader.SetField("bonus_fm", bonus_fm)
        'pouvoirs mineurs
        For i = 0 To ListBox_pouvoirs_mineurs.Items.Count - 1
            ' Setting the flag here means the merge adds powers pages as soon as at least one
            ' minor power exists.
            pouvoirs = True ' présence de pouvoirs donc je mettrai la dernière page des pouvoirs dans le pdf principal

            ' Slots run from 1 to compteur_p_max: 8 on the official sheet, 12 on the bridenor one.
            ' Reaching max + 1 means the current file is full. When compteur_p_max stays at -1
            ' this test never fails, so every power is written to the first file.
            If compteur_p <> compteur_p_max + 1 Then

                fieldsReader.SetField("pouvoir" & compteur_p, ListBox_pouvoirs_mineurs.Items(i))
                fieldsReader.SetField("discipline" & compteur_p, "Mineur")
                compteur_p += 1
            Else 'création d'une nouvelle page par ajout d'un nouveau fichier
                tampon_pdf.FormFlattening = True
                tampon_pdf.Close()

                compteur_fichier = compteur_fichier + 1
                ' compteur_p is max + 1 here, so subtracting max restarts it at 1. On the official
                ' template the ninth power moves to _pouvoirs2.pdf and goes into pouvoir1. A new
                ' file is opened only when another power arrives, so exactly 8 powers still fit in
                ' one file. The full file is flattened and closed first, as the main sheet was.
                compteur_p = compteur_p - compteur_p_max
                lecteur_pdf = New PdfReader("Data\" & params.jeu & "\" & modèle & ".pdf")
                tampon_pdf = New PdfStamper(lecteur_pdf, New FileStream("Data\persos\" & nom_pdf & "_pouvoirs" & compteur_fichier & ".pdf", FileMode.Create, FileAccess.Write))
                fieldsReader = tampon_pdf.AcroFields
                fieldsReader.SetField("niveau_psy", niveau_psy)
                fieldsReader.SetField("bonus_fm", bonus_fm)
                fieldsReader.SetField("pouvoir" & compteur_p, ListBox_pouvoirs_mineurs.Items(i))
                fieldsReader.SetField("discipline" & compteur_p, "Mineur")
                compteur_p += 1
            End If
        Next

        'remplissage des pouvoirs par discipline
        For x = 0 To TreeView_pouvoirs_discipline.Nodes.Count - 1
            ' Each top-level node of TreeView_pouvoirs_discipline is a discipline and its child
            ' nodes are its powers. They continue in the same slots and files as the minor powers,
            ' with the parent node's text as the discipline. A discipline node sets the flag even
            ' when it has no children. y, used for skill totals earlier, is reused here as the
            ' child index.
            pouvoirs = True
            For y = 0 To TreeView_pouvoirs_discipline.Nodes(x).Nodes.Count - 1
                If compteur_p <> compteur_p_max + 1 Then
                    fieldsReader.SetField("pouvoir" & compteur_p, TreeView_pouvoirs_discipline.Nodes(x).Nodes(y).Text)
                    fieldsReader.SetField("discipline" & compteur_p, TreeView_pouvoirs_discipline.Nodes(x).Text)
                    compteur_p += 1
                Else
                    tampon_pdf.FormFlattening = True
                    tampon_pdf.Close()
                    compteur_fichier += 1
                    ' Same rollover as for minor powers: back to slot 1 in the next numbered file.
                    compteur_p = compteur_p - compteur_p_max
                    lecteur_pdf = New PdfReader("Data\" & params.jeu & "\" & modèle & ".pdf")
                    tampon_pdf = New PdfStamper(lecteur_pdf, New FileStream("Data\persos\" & nom_pdf & "_pouvoirs" & compteur_fichier & ".pdf", FileMode.Create, FileAccess.Write))
                    fieldsReader = tampon_pdf.AcroFields
                    fieldsReader.SetField("niveau_psy", niveau_psy)
                    fieldsReader.SetField("bonus_fm", bonus_fm)
                    fieldsReader.SetField("pouvoir" & compteur_p, TreeView_pouvoirs_discipline.Nodes(x).Nodes(y).Text)
                    fieldsReader.SetField("discipline" & compteur_p, TreeView_pouvoirs_discipline.Nodes(x).Text)
                    compteur_p += 1
                End If
            Next
        Next
        ' Fifth step: the powers are written, so the bar reaches 100.
        ProgressBar1.Value += 20

        ' This closes the last powers file, full or not. With no powers at all it is the empty
        ' _pouvoirs1.pdf, which is still deleted below.
        tampon_pdf.FormFlattening = True
        tampon_pdf.Close()

        '****fin du remplissage du PDF****

        'lorsque la création du fichier PDF est terminée,on fusionne les fichiers temporaires

        Dim page_pdf As Integer = -1

        'page à laquelle on se arrêter pour ajouter les pouvoirs
        If modèle.Equals("DH_feuille_officielle") Then
            ' page_pdf is the template page that holds the powers. Pages before it come from the
            ' main sheet, and page page_pdf itself is taken from each powers file. On the official
            ' template that means pages 1 to 3 plus one page 4 per powers file.
            page_pdf = 4
        Else : If modèle.Equals("DH_feuille_by_bridenor") Then
                page_pdf = 3
            End If
        End If

        'fusion des fichiers
        Dim page As Integer
        ' PdfCopy writes into the final <stem>.pdf. The Document has to be opened before any page
        ' is added and closed to finish the file.
        Dim document_final As New Document
        'création du fichier final
        Dim copy As New PdfCopy(document_final, New FileStream("Data\persos\" & nom_pdf & ".pdf", FileMode.Create))

        'ouverture du fichier final
        document_final.Open()
        'récupération des infos mises dans le premier fichier temporaire
        lecteur_pdf = New PdfReader("Data\persos\" & nom_pdf & "_temp.pdf")

        'ajout des pages du premier fichier temporaire sauf les pages de pouvoir
        For page = 1 To page_pdf - 1
            ' Pages 1 to page_pdf - 1 of the temp file are added first, in order, which is pages 1
            ' to 3 on the official template.
            document_final.NewPage()
            Dim importPage As PdfImportedPage = copy.GetImportedPage(lecteur_pdf, page)
            copy.AddPage(importPage)
        Next

        'ajout des pages du fichier temporaire correspondant aux pouvoirs
        If pouvoirs = True Then
            ' One powers page is added per powers file, in file order. With 11 powers on the
            ' official template, the final file has pages 1 to 3, then page 4 of _pouvoirs1.pdf (8
            ' powers) and page 4 of _pouvoirs2.pdf (3 powers). Without powers, no powers page is
            ' added and the final file stops before it.
            For i = 1 To compteur_fichier
                lecteur_pdf = New PdfReader("Data\persos\" & nom_pdf & "_pouvoirs" & i & ".pdf")
                document_final.NewPage()
                Dim importPage As PdfImportedPage = copy.GetImportedPage(lecteur_pdf, page_pdf)
                copy.AddPage(importPage)
            Next
        End If

        ' Closing the document finishes the final PDF, and the intermediate files are deleted only
        ' after that.
        document_final.Close()

        'nettoyage des fichiers temporaires une fois la fusion terminée
        File.Delete("Data\persos\" & nom_pdf & "_temp.pdf")
        ' This deletes every powers file up to compteur_fichier, including the empty
        ' _pouvoirs1.pdf created when there were no powers. File.Delete does not throw when a file
        ' is missing.
        For i = 1 To compteur_fichier
            File.Delete("Data\persos\" & nom_pdf & "_pouvoirs" & i & ".pdf")
        Next

        ' This is reached only when no step threw, so after a failure the progress bar stays
        ' visible.
        MsgBox("PDF sauvegardé dans Data\persos\" & nom_pdf & ".pdf")
        ProgressBar1.Visible = False


    End Sub

#End Region

#End Region

End Class
