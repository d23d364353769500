''' <summary>
''' Archétypes de combat (armes de mêlée + armes à distance). Correspond à Armes ET armure dans RT.
''' </summary>
''' <remarks></remarks>
<Serializable()>
Public Class armes_roguetrader
    Inherits base_armes
    ''' <summary>
    ''' Modèle de l'arme
    ''' </summary>
    ''' <remarks></remarks>
    Private _modèle As String = ""
#Region "Accesseurs"
    Public Property modèle() As String
        Get
            Return Me._modèle
        End Get
        Set(ByVal value As String)
            Me._modèle = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Disponibilité de l'arme : domestique, commun, rare, ... C'est un mot clé de recherche utile pour construire son personnage.
    ''' </summary>
    ''' <remarks></remarks>
    Private _disponibilité As String = ""
#Region "Accesseurs"
    Public Property disponibilité() As String
        Get
            Return Me._disponibilité
        End Get
        Set(ByVal value As String)
            Me._disponibilité = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Modificateur de classe d'armure 
    ''' </summary>
    ''' <remarks></remarks>
    Private _modif_bf As String = "0"
#Region "Accesseurs"
    ''' <summary>
    ''' Kept as text with the default "0". Code that converts it to a number must cope with anything
    ''' non-numeric that was loaded.
    ''' </summary>
    Public Property modif_bf() As String
        Get
            Return Me._modif_bf
        End Get
        Set(ByVal value As String)
            Me._modif_bf = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
#End Region
End Class
''' <summary>
''' Contient les détails d'une armure/effet/seuil.
''' </summary>
''' <remarks></remarks>
<Serializable()>
Public Class armures_roguetrader
    Inherits base_armures
    ''' <summary>
    ''' Disponibilité de l'armure : domestique, commun, rare, ... C'est un mot clé de recherche utile pour construire son personnage.
    ''' </summary>
    ''' <remarks></remarks>
    Private _disponibilité As String = ""
#Region "Accesseurs"
    Public Property disponibilité() As String
        Get
            Return Me._disponibilité
        End Get
        Set(ByVal value As String)
            Me._disponibilité = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
#End Region
End Class
''' <summary>
''' Sert dans branches_psychiques.
''' </summary>
''' <remarks></remarks>
Public Class base_effet_index_roguetrader
    Inherits base_avec_effet
    ''' <summary>
    ''' Index permettant de trier les pouvoirs.
    ''' </summary>
    ''' <remarks></remarks>
    Private _index As String = ""
    ''' <summary>
    ''' Sorting on this index is textual because it is a String, so "10" comes before "9". Pad the
    ''' numbers if numeric order is wanted.
    ''' </summary>
    Public Property index() As String
        Get
            Return Me._index
        End Get
        Set(ByVal value As String)
            Me._index = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
End Class
''' <summary>
''' Contient les disciplines utilisables par les pouvoirs psychiques.
''' </summary>
''' <remarks></remarks>
Public Class branches_psychiques_roguetrader
    Inherits base
    ''' <summary>
    ''' Discpline 
    ''' </summary>
    ''' <remarks></remarks>
    Private _discipline As String = ""
    ''' <summary>
    ''' Stored as given, unlike most setters here, which lowercase. Comparing it with lowercased
    ''' values needs a case-insensitive match.
    ''' </summary>
    Public Property discipline() As String
        Get
            Return _discipline
        End Get
        Set(value As String)
            _discipline = value
        End Set
    End Property
End Class
''' <summary>
''' The default "humain" matches the default world type in mondes_roguetrader, which also stores
''' lower case. A career with no stated requirement therefore matches a world with no stated type.
''' </summary>
Public Class carrières_roguetrader
    Inherits base_avec_effet
    ''' <summary>
    ''' Type de monde requis pour avoir accès à cette carrière, par défaut humain.
    ''' </summary>
    ''' <remarks></remarks>
    Private _type_monde_requis As String = "humain"
#Region "Accesseurs"
    Public Property type_monde_requis() As String
        Get
            Return Me._type_monde_requis
        End Get
        Set(ByVal value As String)
            Me._type_monde_requis = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
#End Region
End Class
''' <summary>
''' Classe contenant les détails d'un implant corporel, en particulier combat_mod.
''' </summary>
''' <remarks></remarks>
Public Class cyber_personnage_roguetrader
    Inherits cyber_personnage

End Class
''' <summary>
''' Contient le descriptif des éléments disponibles sur un vaisseau.
''' </summary>
''' <remarks></remarks>
Public Class elements_vaisseaux
    Inherits base_avec_effet
    ''' <summary>
    ''' A quelle catégorie de vaisseau s'applique cette coque.
    ''' </summary>
    ''' <remarks></remarks>
    Private _catégorie As String = ""
#Region "Accesseurs"
    ''' <summary>
    ''' None of the setters in this class lowercase, so catégorie, type and catégorie_coque keep the
    ''' case they were loaded with.
    ''' </summary>
    Public Property catégorie() As String
        Get
            Return Me._catégorie
        End Get
        Set(ByVal value As String)
            Me._catégorie = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Type de section dont fait partie l'élément. Peut correspondre à un type de coque (volume/vitesse) ou un processus.
    ''' </summary>
    ''' <remarks></remarks>
    Private _type As String = ""
#Region "Accesseurs"
    Public Property type() As String
        Get
            Return Me._type
        End Get
        Set(ByVal value As String)
            Me._type = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Catégorie dans laquelle le type se classe, par exemple aérodynamique ou robuste.
    ''' </summary>
    ''' <remarks></remarks>
    Private _catégorie_coque As String = ""
#Region "Accesseurs"
    Public Property catégorie_coque() As String
        Get
            Return Me._catégorie_coque
        End Get
        Set(ByVal value As String)
            Me._catégorie_coque = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Quantité d'énergie produite.
    ''' </summary>
    ''' <remarks></remarks>
    Private _énergie As Integer = 0
#Region "Accesseurs"
    Public Property énergie() As Integer
        Get
            Return Me._énergie
        End Get
        Set(ByVal value As Integer)
            Me._énergie = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Espace consommé.
    ''' </summary>
    ''' <remarks></remarks>
    Private _espace As Integer = 0
#Region "Accesseurs"
    Public Property espace() As Integer
        Get
            Return Me._espace
        End Get
        Set(ByVal value As Integer)
            Me._espace = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Points de vie.
    ''' </summary>
    ''' <remarks></remarks>
    Private _pv As Integer = 0
#Region "Accesseurs"
    Public Property pv() As Integer
        Get
            Return Me._pv
        End Get
        Set(ByVal value As Integer)
            Me._pv = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Essaye d'unicité, à moitié ou totalement.
    ''' </summary>
    ''' <remarks></remarks>
    Private _unique As Boolean = False
#Region "Accesseurs"
    ''' <summary>
    ''' False by default, so an element counts as non-unique unless the data says so.
    ''' </summary>
    Public Property unique() As Boolean
        Get
            Return Me._unique
        End Get
        Set(ByVal value As Boolean)
            Me._unique = value
        End Set
    End Property
#End Region

End Class
''' <summary>
''' Sert dans equipement_rt.
''' </summary>
''' <remarks></remarks>
Public Class équipement_roguetrader
    Inherits base_équipement
    ''' <summary>
    ''' Disponibilité de l'équipement : domestique, commun, rare, ... C'est un mot clé de recherche utile pour construire son personnage.
    ''' </summary>
    ''' <remarks></remarks>
    Private _disponibilité As String = ""
#Region "Accesseurs"
    Public Property disponibilité() As String
        Get
            Return Me._disponibilité
        End Get
        Set(ByVal value As String)
            Me._disponibilité = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
#End Region
End Class
''' <summary>
''' Classe contenant la description d'une histoire (par exemple, la catégorie de coque à un cout différent).
''' </summary>
''' <remarks></remarks>
Public Class histoires_vaisseaux
    Inherits base_avec_effet
    ''' <summary>
    ''' Catégorie de coque spécifique à laquelle est réservée l'histoire.
    ''' </summary>
    ''' <remarks></remarks>
    Private _limitation_de_coque As String = ""
#Region "Accesseurs"
    ''' <summary>
    ''' Stored as given. Comparing it with the lowercased coques_autorisées in
    ''' perfectionnements_vaisseaux needs a case-insensitive match.
    ''' </summary>
    Public Property limitation_de_coque() As String
        Get
            Return Me._limitation_de_coque
        End Get
        Set(ByVal value As String)
            Me._limitation_de_coque = value
        End Set
    End Property
#End Region

End Class
''' <summary>
''' Contient l'ensemble des lignées navigators.
''' </summary>
''' <remarks></remarks>
Public Class lignées_navigators_roguetrader
    Inherits base_avec_effet
    ''' <summary>
    ''' Nb mutations de départ auquel a droit le futur navigator.
    ''' </summary>
    ''' <remarks></remarks>
    Private _nb_mutations_initiales As Integer = 0
#Region "Accesseurs"
    Public Property nb_mutations_initiales As Integer
        Get
            Return _nb_mutations_initiales
        End Get
        Set(ByVal value As Integer)
            _nb_mutations_initiales = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Mutations possibles au départ pour le navigator.
    ''' Format :
    ''' NOM|EFFET ; NOM|EFFET ; ...
    ''' </summary>
    ''' <remarks></remarks>
    Private _mutations As String = ""
#Region "Accesseurs"
    ''' <summary>
    ''' Entries are separated by ";" and name and effect by "|", with spaces around ";". Splitting
    ''' "a|x ; b|y" on ";" gives "a|x " and " b|y", which need trimming. Stored without lowercasing.
    ''' </summary>
    Public Property mutations As String
        Get
            Return _mutations
        End Get
        Set(ByVal value As String)
            _mutations = value
        End Set
    End Property
#End Region
End Class
''' <summary>
''' The type is lowercased on assignment, like most other lookup keys here.
''' </summary>
Public Class lignées_personnages_roguetrader
    Inherits base_avec_effet
    Private _type As String = ""
#Region "Accesseurs"
    Public Property type As String
        Get
            Return _type
        End Get
        Set(ByVal value As String)
            _type = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
#End Region
End Class
''' <summary>
''' Classe utilisée afin de définir les mondes natifs.
''' </summary>
''' <remarks></remarks>
Public Class mondes_roguetrader
    Inherits base_avec_effet
    ''' <summary>
    ''' Index du monde (pour le trier).
    ''' </summary>
    ''' <remarks></remarks>
    Private _index As Integer = 0
#Region "Accesseurs"
    ''' <summary>
    ''' An Integer, so worlds sort in numeric order, unlike the text index in
    ''' base_effet_index_roguetrader.
    ''' </summary>
    Public Property index() As Integer
        Get
            Return Me._index
        End Get
        Set(ByVal value As Integer)
            Me._index = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Destination de carrière pour les natifs de ce monde.
    ''' </summary>
    ''' <remarks></remarks>
    Private _destin As String = ""
#Region "Accesseurs"
    Public Property destin() As String
        Get
            Return Me._destin
        End Get
        Set(ByVal value As String)
            Me._destin = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Type de monde : sélection parmi les types de monde.
    ''' </summary>
    ''' <remarks></remarks>
    Private _type As String = "humain"
#Region "Accesseurs"
    ''' <summary>
    ''' The default "humain" lines up with carrières_roguetrader.type_monde_requis, so an unset
    ''' world type and an unset career requirement match.
    ''' </summary>
    Public Property type() As String
        Get
            Return Me._type
        End Get
        Set(ByVal value As String)
            Me._type = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
#End Region

End Class
''' <summary>
''' Contient l'ensemble des mutations naviagtors, avec un effet et des seuils d'acquisition. Possible d'y rajouter d'autres variables facilement.
''' </summary>
''' <remarks></remarks>
Public Class mutations_navigators_roguetrader
    Inherits base_effet_et_seuils
    ''' <summary>
    ''' Incompatiblité avec d'autres mutations.
    ''' </summary>
    ''' <remarks></remarks>
    Private _incompatibilité As String = "-"
#Region "Accesseurs"
    ''' <summary>
    ''' "-" means no incompatibility. Names are lowercased so they can be compared with other
    ''' lowercased mutation data.
    ''' </summary>
    Public Property incompatibilité() As String
        Get
            Return Me._incompatibilité
        End Get
        Set(ByVal value As String)
            Me._incompatibilité = StrConv(value, VbStrConv.Lowercase) '(conversion en minuscule de value)
        End Set
    End Property
#End Region
End Class
''' <summary>
''' Classe contenant la description d'un perfectionnement (par exemple, la catégorie de coque pouvant l'utiliser).
''' </summary>
''' <remarks></remarks>
Public Class perfectionnements_vaisseaux
    Inherits base_avec_effet
    ''' <summary>
    ''' Liste des catégories de coque pouvant utiliser ce perfectionnmement.
    ''' </summary>
    ''' <remarks></remarks>
    Private _coques_autorisées As String = ""
#Region "Accesseurs"
    ''' <summary>
    ''' Lowercased, while elements_vaisseaux.catégorie_coque and
    ''' histoires_vaisseaux.limitation_de_coque keep their original case. Compare them without
    ''' regard to case.
    ''' </summary>
    Public Property coques_autorisées() As String
        Get
            Return Me._coques_autorisées
        End Get
        Set(ByVal value As String)
            Me._coques_autorisées = StrConv(value, VbStrConv.Lowercase)
        End Set
    End Property
#End Region
End Class
