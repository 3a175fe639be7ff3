' Defines a typed DataSet with tables for regions, appellations and a list of contents, each a
' strongly typed DataTable whose rows are exposed as typed row classes. The appellations table
' builds its columns and constraints in InitClass when constructed, keeps the columns in private
' fields, and uses InitVars to re-read those fields by column name after deserialization or
' cloning. Base-table row notifications are passed on as typed events. Each table's shared
' GetTypedTableSchema describes the table for XML serialization and adds the dataset schema to the
' caller's set only when no byte-identical copy is already there. Option Compare Text makes this
' file's string comparisons with <> ignore case.
Option Compare Text

Partial Public Class CaveDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dt_RegionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of dt_RegionsRow)
        
        ''' <summary>
        ''' Builds the XML schema type for the regions table and returns it. The type is a sequence
        ''' of any number of XSD-namespace elements followed by one diffgram element, plus fixed
        ''' namespace and tableTypeName attributes. As a side effect, the dataset's own schema is
        ''' added to xs unless an identical schema is already registered, so repeated calls never
        ''' register it twice.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A fresh dataset instance is created only to read its Namespace and its serializable
            ' schema.
            Dim ds As CaveDataSet = New CaveDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue allows zero or unbounded schema elements
            ' before the diffgram.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MaxOccurs keeps its default of 1, so exactly one diffgram element is required.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' Fixing the attribute to the dataset's namespace ties this table type to that
            ' dataset.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "dt_RegionsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Contains only tells whether some schema with this target namespace exists, so the
            ' contents are compared byte by byte below before deciding to skip the Add.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The dataset schema is serialized once into s1 as the reference bytes for
                    ' every comparison.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Truncating s2 before each write keeps leftover bytes from the previous
                        ' candidate out of the length check.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Different lengths cannot match, so the byte loop runs only for
                        ' candidates of equal size.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Advances while bytes agree and stops at the first mismatch. Because
                            ' the lengths are equal, s2 cannot run out before s1. Example: for two
                            ' 100-byte schemas differing at the 41st byte, the loop stops with
                            ' s1.Position at 41, not 100, so the schema is not treated as a match.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched, so the type is
                            ' returned without adding a duplicate schema to xs.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams whether the method returns early,
                    ' finishes the loop, or throws.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' This is reached when the namespace was absent or no registered schema matched byte
            ' for byte.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class dt_AppellationsDataTable
        Inherits Global.System.Data.TypedTableBase(Of dt_AppellationsRow)
        
        ''' <summary>
        ''' Column references are assigned by InitClass on construction and re-assigned by InitVars
        ''' after deserialization or Clone. The column properties return them.
        ''' </summary>
        Private columnN_appellation As Global.System.Data.DataColumn
        
        Private columnAppellation As Global.System.Data.DataColumn
        
        Private columnN_region As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dt_Appellations"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are set only when they differ from the owning
            ' dataset's values, so matching settings stay inherited from whichever dataset this
            ' table joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString names, and under Option Compare Text the
            ' comparison ignores case.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Under Option Compare Text, namespaces that differ only in letter case count as equal
            ' and are not copied.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are always copied, with no dataset comparison.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property N_appellationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_appellation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AppellationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAppellation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property N_regionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_region
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count includes rows marked Deleted until their changes are accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As dt_AppellationsRow
            Get
                ' Casting succeeds because NewRowFromBuilder makes every row of this table a
                ' dt_AppellationsRow. An out-of-range index throws from Rows.
                Return CType(Me.Rows(index),dt_AppellationsRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events are raised by the OnRow overrides below, and only when at least
        ''' one handler is attached.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_AppellationsRowChanging As dt_AppellationsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_AppellationsRowChanged As dt_AppellationsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_AppellationsRowDeleting As dt_AppellationsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_AppellationsRowDeleted As dt_AppellationsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Adddt_AppellationsRow(ByVal row As dt_AppellationsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Adddt_AppellationsRow(ByVal Appellation As String, ByVal N_region As Long) As dt_AppellationsRow
            Dim rowdt_AppellationsRow As dt_AppellationsRow = CType(Me.NewRow,dt_AppellationsRow)
            ' The Nothing slot leaves N_appellation at the auto-increment value NewRow already
            ' assigned. For example, the first row gets -1 and the next -2.
            Dim columnValuesArray() As Object = New Object() {Nothing, Appellation, N_region}
            rowdt_AppellationsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdt_AppellationsRow)
            Return rowdt_AppellationsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByN_appellation(ByVal N_appellation As Long) As dt_AppellationsRow
            ' Find searches the primary key set by Constraint2, so it matches on N_appellation
            ' alone and returns Nothing when no row has that key.
            Return CType(Me.Rows.Find(New Object() {N_appellation}),dt_AppellationsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies the structure into a new instance from CreateInstance.
            ' InitVars then points the fields at the clone's own columns instead of leaving them
            ' Nothing.
            Dim cln As dt_AppellationsDataTable = CType(MyBase.Clone,dt_AppellationsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Base operations such as Clone call this to get a typed table rather than a plain
            ' DataTable.
            Return New dt_AppellationsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Lookups are by column name, so renaming a column in InitClass requires the same name
            ' here, or the field becomes Nothing.
            Me.columnN_appellation = MyBase.Columns("N_appellation")
            Me.columnAppellation = MyBase.Columns("Appellation")
            Me.columnN_region = MyBase.Columns("N_region")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Each column has a name, a type, no expression, and element mapping for XML.
            Me.columnN_appellation = New Global.System.Data.DataColumn("N_appellation", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_appellation)
            Me.columnAppellation = New Global.System.Data.DataColumn("Appellation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAppellation)
            Me.columnN_region = New Global.System.Data.DataColumn("N_region", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_region)
            ' Constraint1 keeps Appellation unique without being a key. Constraint2's true flag
            ' makes N_appellation the primary key that FindByN_appellation relies on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnAppellation}, false))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint2", New Global.System.Data.DataColumn() {Me.columnN_appellation}, true))
            ' With seed -1 and step -1, rows added in this table get keys -1, -2, -3 and so on,
            ' counting down.
            Me.columnN_appellation.AutoIncrement = true
            Me.columnN_appellation.AutoIncrementSeed = -1
            Me.columnN_appellation.AutoIncrementStep = -1
            Me.columnN_appellation.AllowDBNull = false
            Me.columnN_appellation.Unique = true
            Me.columnAppellation.AllowDBNull = false
            Me.columnAppellation.Unique = true
            ' Longer Appellation values are rejected when assigned.
            Me.columnAppellation.MaxLength = 60
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newdt_AppellationsRow() As dt_AppellationsRow
            ' Returns a detached row that already holds its auto-increment key. It joins the table
            ' only when passed to Adddt_AppellationsRow.
            Return CType(Me.NewRow,dt_AppellationsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Overriding the row factory makes NewRow produce typed rows, which the casts in this
            ' class depend on.
            Return New dt_AppellationsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dt_AppellationsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs first, then the typed event. The backing field is checked so
            ' that no event-args object is built when nothing is subscribed.
            MyBase.OnRowChanged(e)
            If (Not (Me.dt_AppellationsRowChangedEvent) Is Nothing) Then
                RaiseEvent dt_AppellationsRowChanged(Me, New dt_AppellationsRowChangeEvent(CType(e.Row,dt_AppellationsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Runs before the change is committed, and the typed Changing event receives the same
            ' row and action as the base notification.
            MyBase.OnRowChanging(e)
            If (Not (Me.dt_AppellationsRowChangingEvent) Is Nothing) Then
                RaiseEvent dt_AppellationsRowChanging(Me, New dt_AppellationsRowChangeEvent(CType(e.Row,dt_AppellationsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' By the time this runs the row is in the Deleted state, so handlers should not expect
            ' to read its current values.
            MyBase.OnRowDeleted(e)
            If (Not (Me.dt_AppellationsRowDeletedEvent) Is Nothing) Then
                RaiseEvent dt_AppellationsRowDeleted(Me, New dt_AppellationsRowChangeEvent(CType(e.Row,dt_AppellationsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before a delete takes effect, and it carries the same typed row wrapper as
            ' the other events.
            MyBase.OnRowDeleting(e)
            If (Not (Me.dt_AppellationsRowDeletingEvent) Is Nothing) Then
                RaiseEvent dt_AppellationsRowDeleting(Me, New dt_AppellationsRowChangeEvent(CType(e.Row,dt_AppellationsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removedt_AppellationsRow(ByVal row As dt_AppellationsRow)
            ' Rows.Remove takes the row out of the table immediately rather than marking it
            ' Deleted, so no deletion remains to be accepted or rejected later.
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Works the same way as the regions table's method. Only the fixed tableTypeName differs,
        ''' and the dataset schema is added to xs only when no byte-identical copy is already
        ''' registered.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CaveDataSet = New CaveDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "dt_AppellationsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' An existing target namespace leads to the byte comparison below instead of an
            ' immediate Add.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The reference bytes are written once and compared against each registered
                    ' schema in turn.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Stops at the first differing byte. s1.Position equals s1.Length only
                            ' when every byte matched.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' A full match returns early, so xs keeps a single copy of this
                            ' dataset's schema.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when no registered schema matched, so this call is the one that registers
            ' the dataset schema.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class dt_CaveListeContenuDataTable
        Inherits Global.System.Data.TypedTableBase(Of dt_CaveListeContenuRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Sets the table name first, then builds the structure inside BeginInit and EndInit.
            Me.TableName = "dt_CaveListeContenu"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Settings equal to the owning dataset's are left to be inherited, and the string
            ' comparisons below ignore case under Option Compare Text.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied every time.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' InitVars rebinds the column fields to the deserialized columns by name.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property N_refColumn() As Global.System.Data.DataColumn
            Get
                ' Returns the cached column reference, which is only as current as the last
                ' InitVars or InitClass run.
                Return Me.columnN_ref
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property N_vinColumn() As Global.System.Data.DataColumn
            Get
                ' Returns the cached reference for N_vin, and it follows the same binding rules as
                ' the other column properties.
                Return Me.columnN_vin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PaysColumn() As Global.System.Data.DataColumn
            Get
                ' Returns the cached Pays column, which is refreshed after Clone or
                ' deserialization.
                Return Me.columnPays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RegionColumn() As Global.System.Data.DataColumn
            Get
                ' Returns the cached Region column reference.
                Return Me.columnRegion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AppellationColumn() As Global.System.Data.DataColumn
            Get
                ' Returns the cached Appellation column of this table, which is separate from the
                ' column of the same name in dt_AppellationsDataTable.
                Return Me.columnAppellation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CouleurColumn() As Global.System.Data.DataColumn
            Get
                ' Returns the cached Couleur column reference.
                Return Me.columnCouleur
            End Get
        End Property
        
    End Class
    
End Class
