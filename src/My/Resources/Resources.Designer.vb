Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Retourne l'instance ResourceManager mise en cache utilisée par cette classe.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("W40KCG.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Remplace la propriété CurrentUICulture du thread actuel pour toutes
        '''  les recherches de ressources à l'aide de cette classe de ressources fortement typée.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property accept() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("accept", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property appel_espace() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("appel_espace", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property appel_espace_criminel_ou_croisade() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("appel_espace_criminel_ou_croisade", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property appel_espace_devot_ou_nouveaux_horizons() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("appel_espace_devot_ou_nouveaux_horizons", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property appel_espace_elu_destinee_ou_nouveaux_horizons() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("appel_espace_elu_destinee_ou_nouveaux_horizons", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property appel_espace_felon_ou_croisade() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("appel_espace_felon_ou_croisade", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property appel_espace_impur_ou_chasseur() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("appel_espace_impur_ou_chasseur", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property appel_espace_lie_devoir_ou_chasseur() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("appel_espace_lie_devoir_ou_chasseur", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_double() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("application_double", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property armure_bc() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("armure_bc", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property armure_dh() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("armure_dh", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property armure_dw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("armure_dw", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property armure_rt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("armure_rt", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bin() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bin", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bullet_green() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bullet_green", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bullet_orange() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bullet_orange", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bullet_red() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bullet_red", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cancel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cancel", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cancel1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cancel1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property carriere() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("carriere", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property carriere_archimilitant() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("carriere_archimilitant", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property carriere_astropathe() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("carriere_astropathe", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property carriere_explorator() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("carriere_explorator", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property carriere_libre_marchand() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("carriere_libre_marchand", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property carriere_maitre_vide() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("carriere_maitre_vide", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property carriere_missionnaire() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("carriere_missionnaire", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property carriere_navigator() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("carriere_navigator", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property carriere_sénéchal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("carriere_sénéchal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property database_add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("database_add", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property database_edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("database_edit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property defaire() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("defaire", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property disk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("disk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property epreuves() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("epreuves", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property epreuves_cataclysme_ou_mondes_perdus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("epreuves_cataclysme_ou_mondes_perdus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property epreuves_enrole_force_ou_produit_education() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("epreuves_enrole_force_ou_produit_education", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property epreuves_mortelle_vendetta_ou_tenebres() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("epreuves_mortelle_vendetta_ou_tenebres", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property epreuves_naufrage_ou_produit_education() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("epreuves_naufrage_ou_produit_education", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property epreuves_sombre_odyssee_ou_mondes_perdus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("epreuves_sombre_odyssee_ou_mondes_perdus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property epreuves_souffle_guerre_ou_tenebres() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("epreuves_souffle_guerre_ou_tenebres", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fb", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property heritage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("heritage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property heritage_fils_credo_ou_service_trone() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("heritage_fils_credo_ou_service_trone", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property heritage_fils_credo_ou_service_trone1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("heritage_fils_credo_ou_service_trone1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property heritage_indigent_ou_survivant_bordure() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("heritage_indigent_ou_survivant_bordure", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property heritage_indigent_ou_survivant_bordure1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("heritage_indigent_ou_survivant_bordure1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property heritage_mercenaire_ou_origine_surnaturelle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("heritage_mercenaire_ou_origine_surnaturelle", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property heritage_mercenaire_ou_origine_surnaturelle1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("heritage_mercenaire_ou_origine_surnaturelle1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property heritage_privilegie_ou_service_trone() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("heritage_privilegie_ou_service_trone", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property heritage_privilegie_ou_service_trone1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("heritage_privilegie_ou_service_trone1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property heritage_puits_science_ou_survivant_bordure() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("heritage_puits_science_ou_survivant_bordure", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property heritage_puits_science_ou_survivant_bordure1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("heritage_puits_science_ou_survivant_bordure1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property heritage_vaurien_ou_origine_surnaturelle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("heritage_vaurien_ou_origine_surnaturelle", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property heritage_vaurien_ou_origine_surnaturelle1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("heritage_vaurien_ou_origine_surnaturelle1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property heritage1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("heritage1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lignee() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lignee", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lignee_disgrace() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lignee_disgrace", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lignee_fiere_tradition() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lignee_fiere_tradition", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lignee_histoire_longue_glorieuse() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lignee_histoire_longue_glorieuse", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lignee_maudit_nom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lignee_maudit_nom", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lignee_opulence() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lignee_opulence", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lignee_sang_sorcier() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lignee_sang_sorcier", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property monde_natal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("monde_natal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property monde_natal_hors_monde_ou_castellien() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("monde_natal_hors_monde_ou_castellien", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property monde_natal_imperial_ou_penal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("monde_natal_imperial_ou_penal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property monde_natal_monde_forge_ou_monde_forteresse() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("monde_natal_monde_forge_ou_monde_forteresse", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property monde_natal_monde_ruche_ou_flotte() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("monde_natal_monde_ruche_ou_flotte", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property monde_natal_mortel_ou_en_cours_colonisation() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("monde_natal_mortel_ou_en_cours_colonisation", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property monde_natal_noblesse_ou_enfant_dynastique() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("monde_natal_noblesse_ou_enfant_dynastique", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property motivations() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("motivations", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property motivations_fierte_ou_connaissance() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("motivations_fierte_ou_connaissance", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property motivations_fortune_ou_excitation() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("motivations_fortune_ou_excitation", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property motivations_peur() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("motivations_peur", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property motivations_prestige_ou_excitation() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("motivations_prestige_ou_excitation", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property motivations_renommee_ou_devotion() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("motivations_renommee_ou_devotion", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property motivations_tenacite_ou_devotion() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("motivations_tenacite_ou_devotion", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property motivations_vengeance_ou_connaissance() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("motivations_vengeance_ou_connaissance", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pdf() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pdf", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property script_edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("script_edit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
