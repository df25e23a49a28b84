' Defines a strongly typed DataSet whose nested table classes wrap System.Data.DataTable, so that
' columns, rows and row events are reached through typed members instead of string names and
' casts. Each table keeps a field per column. InitClass creates the columns when a table is built
' from scratch. InitVars rebinds those fields by name when the columns already exist, as after
' deserialization or cloning. Rows are created through NewRowFromBuilder, so each row is the typed
' row class and the indexers and events can cast it directly. GetTypedTableSchema supplies the XML
' schema used when a table is serialized on its own.
Option Strict Off
Option Explicit On

Imports System

Partial Public Class Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class subordinatesDataTable
        Inherits Global.System.Data.TypedTableBase(Of subordinatesRow)
        
        ''' <summary>
        ''' Copies the name, prefix and minimum capacity of an existing table, but copies
        ''' CaseSensitive, Locale and Namespace only when they differ from that table's DataSet, so
        ''' settings that match keep following the DataSet. No columns or rows are copied, and
        ''' table.DataSet must be set or the comparisons throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' The base constructor restores the columns from info, so only InitVars runs here to point
        ''' the column fields at them; running InitClass instead would try to add columns whose
        ''' names already exist.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' The column accessors return the fields bound by InitClass or InitVars and are Nothing
        ''' until one of those has run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property es_eidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnes_eid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property es_subordinateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnes_subordinate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property es_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnes_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property modifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmodified
            End Get
        End Property
        
        ''' <summary>
        ''' Reads Rows.Count, so rows marked Deleted but not yet removed by AcceptChanges are still
        ''' counted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' The cast cannot fail because NewRowFromBuilder makes every row a subordinatesRow; an
        ''' index outside 0 to Count-1 throws from Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As subordinatesRow
            Get
                Return CType(Me.Rows(index),subordinatesRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Takes a row from NewsubordinatesRow; Rows.Add rejects a row that already belongs to a
        ''' table or one that repeats an existing es_eid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddsubordinatesRow(ByVal row As subordinatesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddsubordinatesRow(ByVal es_eid As Integer, ByVal es_subordinate As Boolean, ByVal es_name As String, ByVal modified As String) As subordinatesRow
            ' The array order must match the column order fixed in InitClass: es_eid,
            ' es_subordinate, es_name, modified. For example, AddsubordinatesRow(42, True, "a",
            ' "b") stores 42 in es_eid and True in es_subordinate.
            Dim rowsubordinatesRow As subordinatesRow = CType(Me.NewRow,subordinatesRow)
            Dim columnValuesArray() As Object = New Object() {es_eid, es_subordinate, es_name, modified}
            rowsubordinatesRow.ItemArray = columnValuesArray
            ' Adding a second row with es_eid 42 fails here with a ConstraintException from the
            ' primary key, as long as the DataSet enforces constraints.
            Me.Rows.Add(rowsubordinatesRow)
            Return rowsubordinatesRow
        End Function
        
        ''' <summary>
        ''' This works only because InitClass makes es_eid the primary key; Rows.Find returns
        ''' Nothing when no row has the given id.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByes_eid(ByVal es_eid As Integer) As subordinatesRow
            Return CType(Me.Rows.Find(New Object() {es_eid}),subordinatesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' Base Clone copies the schema into a table made by CreateInstance. InitVars then
            ' binds the clone's fields to its own columns, so the accessors on the clone never
            ' hand back columns of another table instance.
            Dim cln As subordinatesDataTable = CType(MyBase.Clone,subordinatesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Lets base routines such as Clone build a subordinatesDataTable instead of a plain
        ''' DataTable, which the CType in Clone depends on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New subordinatesDataTable()
        End Function
        
        ''' <summary>
        ''' Looks the columns up by name only; a name missing from the table leaves that field
        ''' Nothing instead of throwing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnes_eid = MyBase.Columns("es_eid")
            Me.columnes_subordinate = MyBase.Columns("es_subordinate")
            Me.columnes_name = MyBase.Columns("es_name")
            Me.columnmodified = MyBase.Columns("modified")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' The order of the Add calls fixes column positions, which AddsubordinatesRow's value
            ' array relies on.
            Me.columnes_eid = New Global.System.Data.DataColumn("es_eid", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnes_eid)
            Me.columnes_subordinate = New Global.System.Data.DataColumn("es_subordinate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnes_subordinate)
            Me.columnes_name = New Global.System.Data.DataColumn("es_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnes_name)
            Me.columnmodified = New Global.System.Data.DataColumn("modified", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmodified)
            ' The True argument makes es_eid the primary key, which FindByes_eid needs; the
            ' AllowDBNull and Unique settings below restate rules the key already enforces.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnes_eid}, true))
            Me.columnes_eid.AllowDBNull = false
            Me.columnes_eid.Unique = true
            Me.columnes_subordinate.AllowDBNull = false
            ' With these defaults, a fresh row has es_subordinate False and empty text rather than
            ' DBNull in es_name and modified, although those two columns still accept DBNull if
            ' set explicitly.
            Me.columnes_subordinate.DefaultValue = CType(false,Boolean)
            Me.columnes_name.DefaultValue = CType("",String)
            Me.columnmodified.DefaultValue = CType("",String)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewsubordinatesRow() As subordinatesRow
            ' Returns a detached row carrying the column defaults; it is not part of the table
            ' until it is passed to AddsubordinatesRow.
            Return CType(Me.NewRow,subordinatesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' NewRow calls this for every new row, which is what guarantees every row in the table
            ' is a subordinatesRow.
            Return New subordinatesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(subordinatesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base runs first, so plain RowChanged handlers see the change before the typed
            ' handlers. The backing-field test skips building the event arguments when no typed
            ' handler is attached.
            MyBase.OnRowChanged(e)
            If (Not (Me.subordinatesRowChangedEvent) Is Nothing) Then
                RaiseEvent subordinatesRowChanged(Me, New subordinatesRowChangeEvent(CType(e.Row,subordinatesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' RowChanging fires before the change is applied, so an exception thrown by a handler
            ' here aborts the change.
            MyBase.OnRowChanging(e)
            If (Not (Me.subordinatesRowChangingEvent) Is Nothing) Then
                RaiseEvent subordinatesRowChanging(Me, New subordinatesRowChangeEvent(CType(e.Row,subordinatesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised after the row is marked Deleted; the row is passed along in its deleted
            ' state.
            MyBase.OnRowDeleted(e)
            If (Not (Me.subordinatesRowDeletedEvent) Is Nothing) Then
                RaiseEvent subordinatesRowDeleted(Me, New subordinatesRowChangeEvent(CType(e.Row,subordinatesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Fires before the delete is applied, so an exception thrown by a handler stops the
            ' deletion.
            MyBase.OnRowDeleting(e)
            If (Not (Me.subordinatesRowDeletingEvent) Is Nothing) Then
                RaiseEvent subordinatesRowDeleting(Me, New subordinatesRowChangeEvent(CType(e.Row,subordinatesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovesubordinatesRow(ByVal row As subordinatesRow)
            ' Rows.Remove deletes the row and accepts that change at once, so the row leaves the
            ' collection with no Deleted state left for a later update to send.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Builds the XML schema type used when this table is serialized alone. The type holds
            ' a sequence with an optional inline schema followed by diffgram content, plus fixed
            ' attributes naming the DataSet namespace and the table type. It also makes sure xs
            ' contains the DataSet schema.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Data = New Data()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue lets any number of schema elements
            ' appear, or none, and lax processing validates them only where a definition is known.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' Diffgram content is required exactly once, since MaxOccurs keeps its default of 1.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' The fixed attribute values let a reader match the payload to Data's namespace and to
            ' this table class.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "subordinatesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The schema is added only when xs holds no schema for the same target namespace whose
            ' written bytes match, so repeated calls do not register the same schema twice.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The DataSet schema is written once into s1, and each candidate in the same
                    ' namespace is written into s2 for a byte comparison.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' SetLength(0) empties s2 so each candidate is compared on its own bytes
                        ' only.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Lengths are compared first; a 1200-byte dsSchema against a 1180-byte
                        ' candidate is skipped without reading any bytes.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The loop has no body because its condition reads one byte from each
                            ' stream, which advances both positions.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' When s1's position has reached its end, the candidate counts as a
                            ' match and the method returns without changing xs.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every exit, including the early
                    ' Return inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when xs has no schema for that namespace or when no candidate matched, so
            ' the DataSet schema is added before the type is returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class employee_masterDataTable
        Inherits Global.System.Data.TypedTableBase(Of employee_masterRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            ' Sets the table name and then wraps InitClass in BeginInit and EndInit, so column and
            ' constraint setup is handled as one initialization.
            MyBase.New
            Me.TableName = "employee_master"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Copies settings the same way as the subordinates table: CaseSensitive, Locale and
            ' Namespace only where they differ from table.DataSet, which must not be Nothing. No
            ' columns or rows are copied.
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' Columns come back from info, so InitVars only rebinds the column fields to them.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each accessor returns the field bound to its column by name and is Nothing until the
        ''' columns have been bound.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property em_eidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnem_eid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property em_activeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnem_active
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property em_firstnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnem_firstname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property em_lastnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnem_lastname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property em_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnem_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property em_exportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnem_export
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property em_wcadpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnem_wcadp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property em_wcidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnem_wcid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property em_ftptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnem_ftpt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Includes rows marked Deleted until changes are accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As employee_masterRow
            Get
                ' An index outside 0 to Count-1 throws from Rows; the cast relies on every row
                ' being an employee_masterRow.
                Return CType(Me.Rows(index),employee_masterRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Handlers receive the typed row and the DataRowAction through
        ''' employee_masterRowChangeEventHandler; attaching a handler sets the event's backing
        ''' field.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event employee_masterRowChanging As employee_masterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event employee_masterRowChanged As employee_masterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event employee_masterRowDeleting As employee_masterRowChangeEventHandler
        
    End Class
    
End Class
