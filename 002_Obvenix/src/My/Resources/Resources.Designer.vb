Option Compare Text
Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Obvenix.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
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
        '''  Recherche une chaîne localisée semblable à Achat_en.
        '''</summary>
        Friend ReadOnly Property Achat_en() As String
            Get
                Return ResourceManager.GetString("Achat_en", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée semblable à Achat_fr.
        '''</summary>
        Friend ReadOnly Property Achat_fr() As String
            Get
                Return ResourceManager.GetString("Achat_fr", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property appellation_add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("appellation_add", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property appellation_delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("appellation_delete", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property appellation_modify() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("appellation_modify", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ObvenixDataInit() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("ObvenixDataInit", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property ObvenixDataUpdate() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("ObvenixDataUpdate", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property cave_a_vin() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cave_a_vin", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property columns_freeze() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("columns_freeze", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property columns_unfreeze() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("columns_unfreeze", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée semblable à Contrat_en.
        '''</summary>
        Friend ReadOnly Property Contrat_en() As String
            Get
                Return ResourceManager.GetString("Contrat_en", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée semblable à Contrat_fr.
        '''</summary>
        Friend ReadOnly Property Contrat_fr() As String
            Get
                Return ResourceManager.GetString("Contrat_fr", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property country() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("country", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property cursor_loupe16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("cursor_loupe16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property filter_apply() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("filter_apply", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property france32() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("france32", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property icon_cancel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_cancel", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property icon_columns() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_columns", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property icon_contenu() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_contenu", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property icon_contenu1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_contenu1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property icon_copychart() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_copychart", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property icon_database() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_database", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property icon_directory_open() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_directory_open", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property icon_erase() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_erase", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property icon_help() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_help", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property icon_info() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_info", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property icon_maximize() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_maximize", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property icon_minimize() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_minimize", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property icon_preview() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_preview", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property icon_save() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_save", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property icon_statistics() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_statistics", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property icon_tools() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_tools", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property logo3_200_sans_fond() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo3_200_sans_fond", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property logo3_256_sans_fond() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("logo3_256_sans_fond", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property reference_add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reference_add", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property reference_delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reference_delete", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property reference_modify() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reference_modify", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property region_delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("region_delete", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property region32_add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("region32_add", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property region32_modify() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("region32_modify", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sort_alpha() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sort_alpha", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sort_quantityASC() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sort_quantityASC", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sort_quantityDESC() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sort_quantityDESC", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property vin_add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vin_add", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property vin_delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vin_delete", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property vin_modify() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vin_modify", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
