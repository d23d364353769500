' Sets up a new Deathwatch character form. The constructor fills the form-level character with
' fresh skill, talent and trait objects copied by reflection from the global catalogues, and gives
' every other collection an empty list. It then loads the chapter, speciality and personal-code
' names into their combo boxes. The Try/Catch makes sure that each list property is assigned, even
' when a copy fails partway through.
Imports iTextSharp.text
Imports System.Reflection

Partial Public Class DW_perso
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Character being built on this form; the constructor assigns all of its list properties.
    ''' </summary>
    Dim perso_dw As New personnage_deathwatch
    ''' <summary>
    ''' Starts False; nothing in this constructor changes it.
    ''' </summary>
    Dim edition_de_marque As Boolean = False 'permet de savoir lorsqu'une marque de fabriaue est créée ou modifiée cf point4 pour comprendre

    Sub New()

        ' This call is required by the designer.

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        W40KCG.ChoixDuJeuToolStripMenuItem.Enabled = False
        ' Height is capped at both 920 and 50 below W40KCG.hauteur_max: a value of 800 gives 750,
        ' and a value of 1080 gives 920.
        Me.Height = Math.Min(W40KCG.hauteur_max - 50, 920)
        Me.Location = New Point(0, 0)

        ' The lists are declared before the Try so the Catch can still attach them; after a
        ' failure a list keeps only the items added before it.
        Dim comp_perso_dw As New List(Of competences_personnage)
        Dim pouv_perso_dw As New List(Of pouvoirs_deathwatch)
        Dim Talents_personnage_dw As New List(Of Talents_personnage)
        Dim traits_perso_dw As New List(Of traits_personnage)
        Dim arm_perso_dw As New List(Of armes_deathwatch)
        Dim armu_perso_dw As New List(Of armures_deathwatch)
        Dim cyb_perso_dw As New List(Of cyber_personnage_deathwatch)
        Dim trau_perso_dw As New List(Of String)
        Dim améliorations_perso_dw As New List(Of Améliorations_personnage)
        Dim marques_perso_dw As New List(Of marque_de_fabrique_deathwatch)

        Try

            For Each element In W40KCG.liste_compétences_deathwatch
                Dim compétence_a_ajouter As New competences_personnage
                ' Properties come from the catalogue element's runtime type and are written by the
                ' same name onto the new object, so both types must expose matching writable
                ' properties.
                Dim type_element As Type = element.GetType()
                Dim properties As PropertyInfo() = type_element.GetProperties
                ' Parcourir les propriétés
                For Each [property] As PropertyInfo In properties
                    Dim propertyValue As Object = [property].GetValue(element, Nothing)
                    ' SetValue throws if the target does not have this property or it cannot be
                    ' written. The Catch below then ends the whole block and assigns the lists
                    ' that were not reached.
                    [property].SetValue(compétence_a_ajouter, propertyValue, Nothing)
                Next
                comp_perso_dw.Add(compétence_a_ajouter)
            Next

            perso_dw.competences = comp_perso_dw
            ' No power catalogue is copied, so pouvoirs always starts empty.
            perso_dw.pouvoirs = pouv_perso_dw


            For Each element In W40KCG.liste_talents_deathwatch
                Dim talent_a_ajouter As New Talents_personnage
                Dim type_element As Type = element.GetType()
                Dim properties As PropertyInfo() = type_element.GetProperties
                ' Parcourir les propriétés
                For Each [property] As PropertyInfo In properties
                    Dim propertyValue As Object = [property].GetValue(element, Nothing)
                    [property].SetValue(talent_a_ajouter, propertyValue, Nothing)
                Next
                Talents_personnage_dw.Add(talent_a_ajouter)
            Next
            perso_dw.talents = Talents_personnage_dw

            ' Traits are copied the same way. A failure here leaves the gear lists below
            ' to be assigned by the Catch.
            For Each element In W40KCG.liste_traits_deathwatch
                Dim trait_a_ajouter As New traits_personnage
                Dim type_element As Type = element.GetType()
                Dim properties As PropertyInfo() = type_element.GetProperties
                ' Parcourir les propriétés
                For Each [property] As PropertyInfo In properties
                    Dim propertyValue As Object = [property].GetValue(element, Nothing)
                    [property].SetValue(trait_a_ajouter, propertyValue, Nothing)
                Next
                traits_perso_dw.Add(trait_a_ajouter)
            Next
            perso_dw.traits = traits_perso_dw

            perso_dw.armes = arm_perso_dw
            perso_dw.armures = armu_perso_dw
            perso_dw.cybernétiques = cyb_perso_dw
            perso_dw.traumatismes = trau_perso_dw
            perso_dw.améliorations = améliorations_perso_dw
            perso_dw.marques_de_fabrique = marques_perso_dw
            perso_dw.id_honneurs = New List(Of String)
            perso_dw.id_modes_escouade_autres_chapitre = New List(Of String)

        Catch ex As Exception

            ' The error only goes to debug output; the form still opens with whatever was copied.
            System.Diagnostics.Debug.WriteLine(ex.ToString())
            perso_dw.competences = comp_perso_dw
            perso_dw.pouvoirs = pouv_perso_dw
            perso_dw.talents = Talents_personnage_dw
            perso_dw.traits = traits_perso_dw
            perso_dw.armes = arm_perso_dw
            perso_dw.armures = armu_perso_dw
            perso_dw.cybernétiques = cyb_perso_dw
            perso_dw.traumatismes = trau_perso_dw
            perso_dw.améliorations = améliorations_perso_dw
            perso_dw.marques_de_fabrique = marques_perso_dw
            ' These checks keep any lists the Try already assigned and only fill in those still
            ' Nothing.
            If perso_dw.id_honneurs Is Nothing Then perso_dw.id_honneurs = New List(Of String)
            If perso_dw.id_modes_escouade_autres_chapitre Is Nothing Then perso_dw.id_modes_escouade_autres_chapitre = New List(Of String)

        End Try

        ' These are assigned outside the Try, so they are set on both paths.
        perso_dw.capacité_spéciale = New List(Of String)
        perso_dw.implants = New List(Of String)

        For Each chap In W40KCG.liste_chapitres_deathwatch
            ' Names are added in catalogue order and converted to proper case, so a combo box
            ' index lines up with the catalogue index.
            ComboBox_chapitre.Items.Add(StrConv(chap.nom, VbStrConv.ProperCase))
        Next

        For Each spe In W40KCG.liste_spécialités_deathwatch
            ComboBox_spécialité.Items.Add(StrConv(spe.nom, VbStrConv.ProperCase))
        Next

        For Each conduite In W40KCG.liste_codes_de_conduite_personnel_deathwatch
            ComboBox_code_conduite_personnel.Items.Add(StrConv(conduite.nom, VbStrConv.ProperCase))
        Next
    End Sub
End Class
