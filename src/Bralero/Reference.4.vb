Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Bralero
    
    ''' <summary>
    ''' Typed DataSet holding one table, History. XmlSerializer asks GetTypedDataSetSchema for the
    ''' schema, and the root element is ReportHistory.
    ''' </summary>
    <System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
     System.Xml.Serialization.XmlRootAttribute("ReportHistory"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReportHistory
        Inherits DataSet
        
        Private tableHistory As HistoryDataTable
        
        ''' <summary>
        ''' IncludeSchema writes the schema inline with the data, so a reader without this class can
        ''' still rebuild the table. ExcludeSchema assumes the receiver already has the structure.
        ''' </summary>
        Private _schemaSerializationMode As SchemaSerializationMode = SchemaSerializationMode.IncludeSchema
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.BeginInit
            Me.InitClass
            ' The handlers are attached after InitClass. They only act on removals: dropping a
            ' table re-runs InitVars, so History never keeps pointing at a detached table.
            Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
            AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Returns Nothing when no table named History is present, for example after it is removed
        ''' or after reading XML that lacks it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property History() As HistoryDataTable
            Get
                Return Me.tableHistory
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Property SchemaSerializationMode() As SchemaSerializationMode
            Get
                Return Me._schemaSerializationMode
            End Get
            Set
                Me._schemaSerializationMode = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shadows ReadOnly Property Tables() As DataTableCollection
            Get
                Return MyBase.Tables
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shadows ReadOnly Property Relations() As DataRelationCollection
            Get
                Return MyBase.Relations
            End Get
        End Property
        
        ''' <summary>
        ''' The base DataSet calls this to rebuild the derived structure. It repeats the
        ''' constructor's setup but does not attach the schema-change handlers.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub InitializeDerivedDataSet()
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As DataSet
            ' The base clone creates the copy through the constructor, which always sets
            ' IncludeSchema. The mode is copied explicitly below, and InitVars rebinds the cached
            ' table and column fields to the copy's own objects.
            Dim cln As ReportHistory = CType(MyBase.Clone,ReportHistory)
            cln.InitVars
            cln.SchemaSerializationMode = Me.SchemaSerializationMode
            Return cln
        End Function
        
        ''' <summary>
        ''' Returning false stops property-based persistence of Tables. InitClass recreates the
        ''' table instead.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function ShouldSerializeTables() As Boolean
            Return false
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function ShouldSerializeRelations() As Boolean
            Return false
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
            ' Reset removes History. That fires SchemaChanged, which clears the cached field until
            ' InitVars runs at the end.
            If (Me.DetermineSchemaSerializationMode(reader) = SchemaSerializationMode.IncludeSchema) Then
                Me.Reset
                Dim ds As DataSet = New DataSet
                ds.ReadXml(reader)
                If (Not (ds.Tables("History")) Is Nothing) Then
                    ' This constructor copies table-level settings only. Columns and rows arrive
                    ' with the Merge below. If the incoming XML has no History table, none is
                    ' added and History stays Nothing.
                    MyBase.Tables.Add(New HistoryDataTable(ds.Tables("History")))
                End If
                MyBase.DataSetName = ds.DataSetName
                MyBase.Prefix = ds.Prefix
                MyBase.Namespace = ds.Namespace
                MyBase.Locale = ds.Locale
                MyBase.CaseSensitive = ds.CaseSensitive
                MyBase.EnforceConstraints = ds.EnforceConstraints
                ' preserveChanges is false, so incoming values overwrite local ones.
                ' MissingSchemaAction.Add creates the columns that were not copied above.
                Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
                Me.InitVars
            Else
                ' Without an inline schema, the XML is read into the structure that the
                ' constructor already built.
                Me.ReadXml(reader)
                Me.InitVars
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
            Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream
            Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
            ' Rewind before reading back. Otherwise the reader starts at the end of the stream and
            ' sees no schema.
            stream.Position = 0
            Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars()
            Me.InitVars(true)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars(ByVal initTable As Boolean)
            ' If a table named History exists but is a plain DataTable, this cast throws
            ' InvalidCastException. If no such table exists, the field becomes Nothing.
            Me.tableHistory = CType(MyBase.Tables("History"),HistoryDataTable)
            If (initTable = true) Then
                If (Not (Me.tableHistory) Is Nothing) Then
                    Me.tableHistory.InitVars
                End If
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            MyBase.DataSetName = "ReportHistory"
            MyBase.Prefix = ""
            ' GetTypedDataSetSchema uses this namespace for its xs:any element, so the two must
            ' agree.
            MyBase.Namespace = "http://tempuri.org/ReportHistory.xsd"
            ' Locale governs sorting and string comparison inside the table, independent of the
            ' thread culture.
            MyBase.Locale = New System.Globalization.CultureInfo("en-GB")
            ' With constraints enforced, the non-null rule on CreationDate is checked whenever
            ' rows are added or merged.
            MyBase.EnforceConstraints = true
            Me.SchemaSerializationMode = SchemaSerializationMode.IncludeSchema
            Me.tableHistory = New HistoryDataTable
            MyBase.Tables.Add(Me.tableHistory)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Function ShouldSerializeHistory() As Boolean
            Return false
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
            ' Added tables are handled by the explicit InitVars calls. Only a removal can leave
            ' the cached field stale.
            If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
                Me.InitVars
            End If
        End Sub
        
        ''' <summary>
        ''' Schema provider for XmlSerializer. It describes the content as xs:any in the dataset
        ''' namespace and adds the full dataset schema to xs unless a byte-identical copy is already
        ''' registered under the same target namespace.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim ds As ReportHistory = New ReportHistory
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
            Dim any As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any.Namespace = ds.Namespace
            sequence.Items.Add(any)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                Try 
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                        ' The buffer is reused for each candidate. Truncating it stops bytes from
                        ' an earlier, longer schema from leaking into the comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Stops at the first differing byte. Reaching the end of s1 means
                            ' every byte matched, and since the lengths are equal, s2 cannot run
                            ' out first. A schema that shares the namespace but differs by even
                            ' one byte is not treated as a match, so dsSchema is added alongside
                            ' it.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Runs on the early Return as well, so both streams are closed on every path.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
        Public Class HistoryDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' These column fields are cached. InitVars re-resolves them by name after clones and
            ''' schema reads.
            ''' </summary>
            Private columnVersion As DataColumn
            
            Private columnCreationDate As DataColumn
            
            Private columnComments As DataColumn
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "History"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            ''' <summary>
            ''' Requires table.DataSet to be set, because it is dereferenced below. Settings that
            ''' match the owning DataSet are left to be inherited rather than copied.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As DataTable)
                MyBase.New
                Me.TableName = table.TableName
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                ' Locales are compared by their culture name.
                If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                    Me.Locale = table.Locale
                End If
                If (table.Namespace <> table.DataSet.Namespace) Then
                    Me.Namespace = table.Namespace
                End If
                Me.Prefix = table.Prefix
                Me.MinimumCapacity = table.MinimumCapacity
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property VersionColumn() As DataColumn
                Get
                    Return Me.columnVersion
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property CreationDateColumn() As DataColumn
                Get
                    Return Me.columnCreationDate
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property CommentsColumn() As DataColumn
                Get
                    Return Me.columnComments
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Count() As Integer
                Get
                    ' The count includes rows marked Deleted but not yet accepted. Reading fields
                    ' from such a row through Item throws.
                    Return Me.Rows.Count
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As HistoryRow
                Get
                    Return CType(Me.Rows(index),HistoryRow)
                End Get
            End Property
            
            Public Event HistoryRowChanging As HistoryRowChangeEventHandler
            
            Public Event HistoryRowChanged As HistoryRowChangeEventHandler
            
            Public Event HistoryRowDeleting As HistoryRowChangeEventHandler
            
            Public Event HistoryRowDeleted As HistoryRowChangeEventHandler
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddHistoryRow(ByVal row As HistoryRow)
                Me.Rows.Add(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddHistoryRow(ByVal Version As Integer, ByVal CreationDate As Date, ByVal Comments As String) As HistoryRow
                Dim rowHistoryRow As HistoryRow = CType(Me.NewRow,HistoryRow)
                ' The value order must match the column order created in InitClass: Version,
                ' CreationDate, Comments. Because CreationDate is a non-nullable Date, passing
                ' Nothing stores Date.MinValue rather than null.
                Dim columnValuesArray() As Object = New Object() {Version, CreationDate, Comments}
                rowHistoryRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowHistoryRow)
                Return rowHistoryRow
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                ' Yields untyped DataRow objects, including rows in the Deleted state.
                Return Me.Rows.GetEnumerator
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As DataTable
                Dim cln As HistoryDataTable = CType(MyBase.Clone,HistoryDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As DataTable
                ' Base Clone and Copy use this factory to get a typed instance. Without it, the
                ' cast in Clone would fail.
                Return New HistoryDataTable
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                ' Lookups are by name. A missing column leaves its field Nothing, and the row
                ' accessors then fail.
                Me.columnVersion = MyBase.Columns("Version")
                Me.columnCreationDate = MyBase.Columns("CreationDate")
                Me.columnComments = MyBase.Columns("Comments")
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                Me.columnVersion = New DataColumn("Version", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVersion)
                Me.columnCreationDate = New DataColumn("CreationDate", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCreationDate)
                Me.columnComments = New DataColumn("Comments", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnComments)
                ' Rows.Add rejects DBNull in CreationDate. A row from NewHistoryRow starts with
                ' DBNull there, so set CreationDate before adding the row.
                Me.columnCreationDate.AllowDBNull = false
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewHistoryRow() As HistoryRow
                Return CType(Me.NewRow,HistoryRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                ' Every row is created as a HistoryRow. The casts in Item and in the row events
                ' rely on this.
                Return New HistoryRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(HistoryRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                ' The base call runs first, so untyped RowChanged subscribers see the change
                ' before the typed event is raised. The typed event is skipped when it has no
                ' handlers.
                MyBase.OnRowChanged(e)
                If (Not (Me.HistoryRowChangedEvent) Is Nothing) Then
                    RaiseEvent HistoryRowChanged(Me, New HistoryRowChangeEvent(CType(e.Row,HistoryRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                If (Not (Me.HistoryRowChangingEvent) Is Nothing) Then
                    RaiseEvent HistoryRowChanging(Me, New HistoryRowChangeEvent(CType(e.Row,HistoryRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.HistoryRowDeletedEvent) Is Nothing) Then
                    RaiseEvent HistoryRowDeleted(Me, New HistoryRowChangeEvent(CType(e.Row,HistoryRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                If (Not (Me.HistoryRowDeletingEvent) Is Nothing) Then
                    RaiseEvent HistoryRowDeleting(Me, New HistoryRowChangeEvent(CType(e.Row,HistoryRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveHistoryRow(ByVal row As HistoryRow)
                Me.Rows.Remove(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
                Dim ds As ReportHistory = New ReportHistory
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "HistoryDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Try 
                        Dim schema As System.Xml.Schema.XmlSchema = Nothing
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                            s2.SetLength(0)
                            schema.Write(s2)
                            If (s1.Length = s2.Length) Then
                                s1.Position = 0
                                s2.Position = 0
                                
                                Do While ((s1.Position <> s1.Length)  _
                                            AndAlso (s1.ReadByte = s2.ReadByte))
                                    
                                    
                                Loop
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
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
        '''<summary>
        '''Represents strongly named DataRow class.
        '''</summary>
        Public Class HistoryRow
            Inherits DataRow
            
            Private tableHistory As HistoryDataTable
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal rb As DataRowBuilder)
                MyBase.New(rb)
                ' The owning table is cached once. The column accessors below go through it.
                Me.tableHistory = CType(Me.Table,HistoryDataTable)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Version() As Integer
                Get
                    Try 
                        ' Version allows nulls. A DBNull value fails the cast and is rethrown as
                        ' StrongTypingException, so check IsVersionNull first.
                        Return CType(Me(Me.tableHistory.VersionColumn),Integer)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Version' in table 'History' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableHistory.VersionColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property CreationDate() As Date
                Get
                    ' There is no null handling here because the column disallows nulls once a row
                    ' is added. A detached new row whose CreationDate was never set still holds
                    ' DBNull, and reading it throws InvalidCastException.
                    Return CType(Me(Me.tableHistory.CreationDateColumn),Date)
                End Get
                Set
                    Me(Me.tableHistory.CreationDateColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Comments() As String
                Get
                    Try 
                        ' Comments allows nulls. Check IsCommentsNull before reading to avoid
                        ' StrongTypingException.
                        Return CType(Me(Me.tableHistory.CommentsColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Comments' in table 'History' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableHistory.CommentsColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsVersionNull() As Boolean
                Return Me.IsNull(Me.tableHistory.VersionColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetVersionNull()
                Me(Me.tableHistory.VersionColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsCommentsNull() As Boolean
                Return Me.IsNull(Me.tableHistory.CommentsColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetCommentsNull()
                Me(Me.tableHistory.CommentsColumn) = System.Convert.DBNull
            End Sub
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        Public Class HistoryRowChangeEvent
            Inherits EventArgs
            
            Private eventRow As HistoryRow
            
            Private eventAction As DataRowAction
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As HistoryRow, ByVal action As DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As HistoryRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        Public Delegate Sub HistoryRowChangeEventHandler(ByVal sender As Object, ByVal e As HistoryRowChangeEvent)
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Enum eGEN_RoomStatusItem_Status
        
        '''<remarks/>
        Status_OutOfService
        
        '''<remarks/>
        Status_Occupied
        
        '''<remarks/>
        Status_Vacant
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Enum eGEN_RoomStatusItem_HKStatus
        
        '''<remarks/>
        HKStatus_DoNothing
        
        '''<remarks/>
        HKStatus_Freshen
        
        '''<remarks/>
        HKStatus_PartialClean
        
        '''<remarks/>
        HKStatus_FullClean
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Enum enmAd1AvsResult
        
        '''<remarks/>
        Unknown
        
        '''<remarks/>
        Matched
        
        '''<remarks/>
        NotChecked
        
        '''<remarks/>
        PartialMatch
        
        '''<remarks/>
        NotSupportedByAcquirer
        
        '''<remarks/>
        NotMatched
        
        '''<remarks/>
        AVSFeatureNotEnabledOnServer
    End Enum
End Namespace
