Partial Public Class DH_perso_v3
    Inherits System.Windows.Forms.Form

    ' Garde en mémoire le personnage créé
    Dim perso_dh As New personnage_darkheresy
    Dim liste_promo_alter_prenables As New Dictionary(Of String, String)
    Dim promo_max As Integer = 0
    Dim liste_comp_spécialisables As New List(Of String)

#Region "Initialisation"
    Public Sub New()
        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        My.Forms.W40KCG.ChoixDuJeuToolStripMenuItem.Enabled = False
        ' The height is capped at 920 and at 50 less than hauteur_max, whichever is smaller.
        Me.AutoSize = False
        Me.Height = Math.Min(My.Forms.W40KCG.hauteur_max - 50, 920)
        Me.Location = New Point(0, 0)
        Try
            ComboBox_type_nom.Items.Clear()
            ComboBox_genre.Items.Clear()
            For Each n As types_nom_darkheresy In My.Forms.W40KCG.liste_types_nom_darkheresy
                ' The check uses the proper-case form, so names that differ only in case appear
                ' once.
                If ComboBox_type_nom.Items.Contains(StrConv(n.type_nom, VbStrConv.ProperCase)) = False Then ComboBox_type_nom.Items.Add(StrConv(n.type_nom, VbStrConv.ProperCase))
                If ComboBox_genre.Items.Contains(StrConv(n.genre, VbStrConv.ProperCase)) = False Then ComboBox_genre.Items.Add(StrConv(n.genre, VbStrConv.ProperCase))
            Next
            ComboBox_divination.Items.Clear()
            For Each d As base_effet_et_seuils In My.Forms.W40KCG.liste_divinations_darkheresy
                ' No duplicate check here, unlike the other lists.
                ComboBox_divination.Items.Add(fonctions.majuscule(d.nom, False))
            Next
            ComboBox_monde_origine.Items.Clear()
            For Each m As mondes_darkheresy In My.Forms.W40KCG.liste_mondes_darkheresy
                If ComboBox_monde_origine.Items.Contains(StrConv(m.nom, VbStrConv.ProperCase)) = False Then ComboBox_monde_origine.Items.Add(StrConv(m.nom, VbStrConv.ProperCase))
            Next
            ' Initialisation des traits
            Dim liste_traits As New List(Of traits_personnage)
            For Each t As base_traits In My.Forms.W40KCG.liste_traits_darkheresy
                Dim base_trait As New traits_personnage
                Dim type_classe As Type = t.GetType ' type de la classe de t 
                Dim props() As Reflection.PropertyInfo = type_classe.GetProperties() ' liste des propriétés de t
                For Each prop As Reflection.PropertyInfo In props ' pour chaque propriété
                    ' Each public property of the source item is copied by reflection onto the new
                    ' object. SetValue throws if the target object is not of the property's
                    ' declaring type or the property is read-only. Any throw jumps to the catch,
                    ' which skips every later step.
                    Dim v = prop.GetValue(t, Nothing)
                    ' Détermine le nom de la propriété de la valeur t, indique la valeur de l'occurence t puis initialise la valeur v en cours
                    prop.SetValue(base_trait, v, Nothing)
                Next
                liste_traits.Add(base_trait)
            Next
            perso_dh.traits = liste_traits
            For Each seuil As seuils_xp In My.Forms.W40KCG.liste_seuils_xp_v3
                ' Starts at 0, so with no thresholds or only negative ranks it stays 0.
                promo_max = Math.Max(promo_max, seuil.rang)
            Next

            ' Initialisation des competences
            Dim liste_competences As New List(Of competences_personnage)
            For Each c As base_competences In My.Forms.W40KCG.liste_compétences_darkheresy
                Dim base_compétence As New competences_personnage
                Dim type_classe As Type = c.GetType ' type de la classe de c 
                Dim props() As Reflection.PropertyInfo = type_classe.GetProperties() ' liste des propriétés de c
                For Each prop As Reflection.PropertyInfo In props ' pour chaque propriété
                    Dim v = prop.GetValue(c, Nothing)
                    ' Détermine le nom de la propriété de la valeur c, indique la valeur de l'occurence c puis initialise la valeur v en cours
                    prop.SetValue(base_compétence, v, Nothing)
                Next
                liste_competences.Add(base_compétence)
            Next
            perso_dh.competences = liste_competences

            ' Initialisation des talents
            Dim liste_talents As New List(Of Talents_personnage)
            For Each t As base_talents In My.Forms.W40KCG.liste_talents_darkheresy
                Dim base_talent As New Talents_personnage
                Dim type_classe As Type = t.GetType ' type de la classe de t 
                Dim props() As Reflection.PropertyInfo = type_classe.GetProperties() ' liste des propriétés de t
                For Each prop As Reflection.PropertyInfo In props ' pour chaque propriété
                    Dim v = prop.GetValue(t, Nothing)
                    ' Détermine le nom de la propriété de la valeur t, indique la valeur de l'occurence t puis initialise la valeur v en cours
                    prop.SetValue(base_talent, v, Nothing)
                Next
                liste_talents.Add(base_talent)
            Next
            perso_dh.talents = liste_talents

            'Initialisation des améliorations
            Dim liste_améliorations As New List(Of Améliorations_personnage)
            ' An empty list is assigned so the upgrades are never left unset after a successful
            ' run.
            perso_dh.améliorations = liste_améliorations
        Catch ex As Exception
            ' The character then keeps only the lists assigned before the failure, and the rest
            ' stay unset.
            MsgBox("Erreur dans l'initialisation du personnage !")
        End Try
    End Sub

#End Region

#Region "choix carriere"
    Private Sub Affiche_carrières()
        ComboBox_carriere.Items.Clear()
        ' Both controls stay disabled unless at least one career passes the filter.
        ComboBox_carriere.Enabled = False
        bouton_aleat_carriere.Enabled = False
        For Each carrière As carrières_darkheresy In My.Forms.W40KCG.liste_carrières_darkheresy
            Dim ajout As Boolean = True
            ' With no home world type, or with the box unchecked, every career is listed.
            If perso_dh.type_monde_origine.Equals("") = False Then
                ' Exclusion des carrière selon le monde d'origine
                If CheckBox_respect_monde_origine.Checked = True Then
                    ' A career that lists the home world type is kept directly. Otherwise it is
                    ' kept only if the home world type itself lists the career.
                    If carrière.types_mondes_autorisés.Contains(perso_dh.type_monde_origine) = False Then
                        Dim type_monde As type_mondes_darkheresy = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_type_mondes_darkheresy, perso_dh.type_monde_origine, "id")
                        If type_monde Is Nothing = False Then
                            ' A value of "-" on the home world type allows no extra careers.
                            If type_monde.carrières_autorisées.Equals("-") = False Then
                                If type_monde.carrières_autorisées.Contains(carrière.id) = False Then
                                    ajout = False
                                    Continue For
                                End If
                            Else
                                ajout = False
                                Continue For
                            End If
                        Else
                            ajout = False
                            Continue For
                        End If
                    End If
                End If
            End If
            If ajout.Equals(True) Then ComboBox_carriere.Items.Add(StrConv(carrière.nom, VbStrConv.ProperCase))
        Next
        If ComboBox_carriere.Items.Count > 0 Then
            ComboBox_carriere.Enabled = True
            bouton_aleat_carriere.Enabled = True
        End If
    End Sub

#End Region

End Class
