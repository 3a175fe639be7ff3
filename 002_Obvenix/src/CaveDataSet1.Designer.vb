Option Compare Text
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("CaveDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class CaveDataSet
    Inherits Global.System.Data.DataSet
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("dt_APPSETTINGS")) Is Nothing) Then
                MyBase.Tables.Add(New dt_APPSETTINGSDataTable(ds.Tables("dt_APPSETTINGS")))
            End If
            If (Not (ds.Tables("dt_Format")) Is Nothing) Then
                MyBase.Tables.Add(New dt_FormatDataTable(ds.Tables("dt_Format")))
            End If
            If (Not (ds.Tables("dt_References")) Is Nothing) Then
                MyBase.Tables.Add(New dt_ReferencesDataTable(ds.Tables("dt_References")))
            End If
            If (Not (ds.Tables("dt_Regions")) Is Nothing) Then
                MyBase.Tables.Add(New dt_RegionsDataTable(ds.Tables("dt_Regions")))
            End If
            If (Not (ds.Tables("dt_Appellations")) Is Nothing) Then
                MyBase.Tables.Add(New dt_AppellationsDataTable(ds.Tables("dt_Appellations")))
            End If
            If (Not (ds.Tables("dt_CaveListeContenu")) Is Nothing) Then
                MyBase.Tables.Add(New dt_CaveListeContenuDataTable(ds.Tables("dt_CaveListeContenu")))
            End If
            If (Not (ds.Tables("dt_ListeMets")) Is Nothing) Then
                MyBase.Tables.Add(New dt_ListeMetsDataTable(ds.Tables("dt_ListeMets")))
            End If
            If (Not (ds.Tables("dt_Couleurs")) Is Nothing) Then
                MyBase.Tables.Add(New dt_CouleursDataTable(ds.Tables("dt_Couleurs")))
            End If
            If (Not (ds.Tables("dt_VinsAchat")) Is Nothing) Then
                MyBase.Tables.Add(New dt_VinsAchatDataTable(ds.Tables("dt_VinsAchat")))
            End If
            If (Not (ds.Tables("dt_ListeInvites")) Is Nothing) Then
                MyBase.Tables.Add(New dt_ListeInvitesDataTable(ds.Tables("dt_ListeInvites")))
            End If
            If (Not (ds.Tables("dt_ListeDegust")) Is Nothing) Then
                MyBase.Tables.Add(New dt_ListeDegustDataTable(ds.Tables("dt_ListeDegust")))
            End If
            If (Not (ds.Tables("dt_VinsConsom")) Is Nothing) Then
                MyBase.Tables.Add(New dt_VinsConsomDataTable(ds.Tables("dt_VinsConsom")))
            End If
            If (Not (ds.Tables("dt_Vins")) Is Nothing) Then
                MyBase.Tables.Add(New dt_VinsDataTable(ds.Tables("dt_Vins")))
            End If
            If (Not (ds.Tables("dt_RefCep")) Is Nothing) Then
                MyBase.Tables.Add(New dt_RefCepDataTable(ds.Tables("dt_RefCep")))
            End If
            If (Not (ds.Tables("dt_Cepages")) Is Nothing) Then
                MyBase.Tables.Add(New dt_CepagesDataTable(ds.Tables("dt_Cepages")))
            End If
            If (Not (ds.Tables("dt_Pays")) Is Nothing) Then
                MyBase.Tables.Add(New dt_PaysDataTable(ds.Tables("dt_Pays")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_APPSETTINGS() As dt_APPSETTINGSDataTable
        Get
            Return Me.tabledt_APPSETTINGS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_Format() As dt_FormatDataTable
        Get
            Return Me.tabledt_Format
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_References() As dt_ReferencesDataTable
        Get
            Return Me.tabledt_References
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_Regions() As dt_RegionsDataTable
        Get
            Return Me.tabledt_Regions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_Appellations() As dt_AppellationsDataTable
        Get
            Return Me.tabledt_Appellations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_CaveListeContenu() As dt_CaveListeContenuDataTable
        Get
            Return Me.tabledt_CaveListeContenu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_ListeMets() As dt_ListeMetsDataTable
        Get
            Return Me.tabledt_ListeMets
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_Couleurs() As dt_CouleursDataTable
        Get
            Return Me.tabledt_Couleurs
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_VinsAchat() As dt_VinsAchatDataTable
        Get
            Return Me.tabledt_VinsAchat
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_ListeInvites() As dt_ListeInvitesDataTable
        Get
            Return Me.tabledt_ListeInvites
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_ListeDegust() As dt_ListeDegustDataTable
        Get
            Return Me.tabledt_ListeDegust
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_VinsConsom() As dt_VinsConsomDataTable
        Get
            Return Me.tabledt_VinsConsom
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_Vins() As dt_VinsDataTable
        Get
            Return Me.tabledt_Vins
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_RefCep() As dt_RefCepDataTable
        Get
            Return Me.tabledt_RefCep
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_Cepages() As dt_CepagesDataTable
        Get
            Return Me.tabledt_Cepages
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_Pays() As dt_PaysDataTable
        Get
            Return Me.tabledt_Pays
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As CaveDataSet = CType(MyBase.Clone,CaveDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("dt_APPSETTINGS")) Is Nothing) Then
                MyBase.Tables.Add(New dt_APPSETTINGSDataTable(ds.Tables("dt_APPSETTINGS")))
            End If
            If (Not (ds.Tables("dt_Format")) Is Nothing) Then
                MyBase.Tables.Add(New dt_FormatDataTable(ds.Tables("dt_Format")))
            End If
            If (Not (ds.Tables("dt_References")) Is Nothing) Then
                MyBase.Tables.Add(New dt_ReferencesDataTable(ds.Tables("dt_References")))
            End If
            If (Not (ds.Tables("dt_Regions")) Is Nothing) Then
                MyBase.Tables.Add(New dt_RegionsDataTable(ds.Tables("dt_Regions")))
            End If
            If (Not (ds.Tables("dt_Appellations")) Is Nothing) Then
                MyBase.Tables.Add(New dt_AppellationsDataTable(ds.Tables("dt_Appellations")))
            End If
            If (Not (ds.Tables("dt_CaveListeContenu")) Is Nothing) Then
                MyBase.Tables.Add(New dt_CaveListeContenuDataTable(ds.Tables("dt_CaveListeContenu")))
            End If
            If (Not (ds.Tables("dt_ListeMets")) Is Nothing) Then
                MyBase.Tables.Add(New dt_ListeMetsDataTable(ds.Tables("dt_ListeMets")))
            End If
            If (Not (ds.Tables("dt_Couleurs")) Is Nothing) Then
                MyBase.Tables.Add(New dt_CouleursDataTable(ds.Tables("dt_Couleurs")))
            End If
            If (Not (ds.Tables("dt_VinsAchat")) Is Nothing) Then
                MyBase.Tables.Add(New dt_VinsAchatDataTable(ds.Tables("dt_VinsAchat")))
            End If
            If (Not (ds.Tables("dt_ListeInvites")) Is Nothing) Then
                MyBase.Tables.Add(New dt_ListeInvitesDataTable(ds.Tables("dt_ListeInvites")))
            End If
            If (Not (ds.Tables("dt_ListeDegust")) Is Nothing) Then
                MyBase.Tables.Add(New dt_ListeDegustDataTable(ds.Tables("dt_ListeDegust")))
            End If
            If (Not (ds.Tables("dt_VinsConsom")) Is Nothing) Then
                MyBase.Tables.Add(New dt_VinsConsomDataTable(ds.Tables("dt_VinsConsom")))
            End If
            If (Not (ds.Tables("dt_Vins")) Is Nothing) Then
                MyBase.Tables.Add(New dt_VinsDataTable(ds.Tables("dt_Vins")))
            End If
            If (Not (ds.Tables("dt_RefCep")) Is Nothing) Then
                MyBase.Tables.Add(New dt_RefCepDataTable(ds.Tables("dt_RefCep")))
            End If
            If (Not (ds.Tables("dt_Cepages")) Is Nothing) Then
                MyBase.Tables.Add(New dt_CepagesDataTable(ds.Tables("dt_Cepages")))
            End If
            If (Not (ds.Tables("dt_Pays")) Is Nothing) Then
                MyBase.Tables.Add(New dt_PaysDataTable(ds.Tables("dt_Pays")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabledt_APPSETTINGS = CType(MyBase.Tables("dt_APPSETTINGS"),dt_APPSETTINGSDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_APPSETTINGS) Is Nothing) Then
                Me.tabledt_APPSETTINGS.InitVars
            End If
        End If
        Me.tabledt_Format = CType(MyBase.Tables("dt_Format"),dt_FormatDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_Format) Is Nothing) Then
                Me.tabledt_Format.InitVars
            End If
        End If
        Me.tabledt_References = CType(MyBase.Tables("dt_References"),dt_ReferencesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_References) Is Nothing) Then
                Me.tabledt_References.InitVars
            End If
        End If
        Me.tabledt_Regions = CType(MyBase.Tables("dt_Regions"),dt_RegionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_Regions) Is Nothing) Then
                Me.tabledt_Regions.InitVars
            End If
        End If
        Me.tabledt_Appellations = CType(MyBase.Tables("dt_Appellations"),dt_AppellationsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_Appellations) Is Nothing) Then
                Me.tabledt_Appellations.InitVars
            End If
        End If
        Me.tabledt_CaveListeContenu = CType(MyBase.Tables("dt_CaveListeContenu"),dt_CaveListeContenuDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_CaveListeContenu) Is Nothing) Then
                Me.tabledt_CaveListeContenu.InitVars
            End If
        End If
        Me.tabledt_ListeMets = CType(MyBase.Tables("dt_ListeMets"),dt_ListeMetsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_ListeMets) Is Nothing) Then
                Me.tabledt_ListeMets.InitVars
            End If
        End If
        Me.tabledt_Couleurs = CType(MyBase.Tables("dt_Couleurs"),dt_CouleursDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_Couleurs) Is Nothing) Then
                Me.tabledt_Couleurs.InitVars
            End If
        End If
        Me.tabledt_VinsAchat = CType(MyBase.Tables("dt_VinsAchat"),dt_VinsAchatDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_VinsAchat) Is Nothing) Then
                Me.tabledt_VinsAchat.InitVars
            End If
        End If
        Me.tabledt_ListeInvites = CType(MyBase.Tables("dt_ListeInvites"),dt_ListeInvitesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_ListeInvites) Is Nothing) Then
                Me.tabledt_ListeInvites.InitVars
            End If
        End If
        Me.tabledt_ListeDegust = CType(MyBase.Tables("dt_ListeDegust"),dt_ListeDegustDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_ListeDegust) Is Nothing) Then
                Me.tabledt_ListeDegust.InitVars
            End If
        End If
        Me.tabledt_VinsConsom = CType(MyBase.Tables("dt_VinsConsom"),dt_VinsConsomDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_VinsConsom) Is Nothing) Then
                Me.tabledt_VinsConsom.InitVars
            End If
        End If
        Me.tabledt_Vins = CType(MyBase.Tables("dt_Vins"),dt_VinsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_Vins) Is Nothing) Then
                Me.tabledt_Vins.InitVars
            End If
        End If
        Me.tabledt_RefCep = CType(MyBase.Tables("dt_RefCep"),dt_RefCepDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_RefCep) Is Nothing) Then
                Me.tabledt_RefCep.InitVars
            End If
        End If
        Me.tabledt_Cepages = CType(MyBase.Tables("dt_Cepages"),dt_CepagesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_Cepages) Is Nothing) Then
                Me.tabledt_Cepages.InitVars
            End If
        End If
        Me.tabledt_Pays = CType(MyBase.Tables("dt_Pays"),dt_PaysDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_Pays) Is Nothing) Then
                Me.tabledt_Pays.InitVars
            End If
        End If
    End Sub
    
End Class
