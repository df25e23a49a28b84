' Defines two strongly typed tables inside the Data dataset: a time-entry table keyed by tm_tid
' and a per-employee totals table keyed by te_eid. Each table builds its columns, defaults and
' primary-key constraint in InitClass, which its constructor runs between BeginInit and EndInit.
' After cloning or deserialization, InitVars rebinds the typed column fields by column name. Row
' creation goes through NewRowFromBuilder, so every row is the typed row class, and base row
' events are re-raised as typed events. GetTypedTableSchema supplies the XML schema used when a
' table is serialized on its own, and adds the dataset schema to the caller's schema set unless a
' matching one is already there.
Partial Public Class Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class time_masterDataTable
        Inherits Global.System.Data.TypedTableBase(Of time_masterRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindBytm_tid(ByVal tm_tid As Integer) As time_masterRow
            ' Rows.Find searches the primary key that InitClass sets up through the unique
            ' constraint on tm_tid; it returns Nothing when no row has that key, and the cast
            ' passes Nothing through unchanged.
            Return CType(Me.Rows.Find(New Object() {tm_tid}),time_masterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies the schema into the instance made by CreateInstance; InitVars
            ' then points the typed column fields at the copy's own columns, looked up by name.
            Dim cln As time_masterDataTable = CType(MyBase.Clone,time_masterDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base class calls this whenever it needs an empty table of the same kind, so
            ' clones and copies stay typed as time_masterDataTable.
            Return New time_masterDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            ' Each lookup is by column name and returns Nothing when a column of that name is
            ' absent, so a renamed column leaves its field unset rather than failing here.
            Me.columntm_tid = MyBase.Columns("tm_tid")
            Me.columntm_eid = MyBase.Columns("tm_eid")
            Me.columntm_status = MyBase.Columns("tm_status")
            Me.columntm_wcid = MyBase.Columns("tm_wcid")
            Me.columntm_toid = MyBase.Columns("tm_toid")
            Me.columntm_desc = MyBase.Columns("tm_desc")
            Me.columntm_date = MyBase.Columns("tm_date")
            Me.columntm_in = MyBase.Columns("tm_in")
            Me.columntm_out = MyBase.Columns("tm_out")
            Me.columntm_hours = MyBase.Columns("tm_hours")
            Me.columntm_note = MyBase.Columns("tm_note")
            Me.columntm_computerName = MyBase.Columns("tm_computerName")
            Me.columntm_lockout = MyBase.Columns("tm_lockout")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' The order of these Add calls fixes each column's ordinal, which is also the order of
            ' values in a row's ItemArray.
            Me.columntm_tid = New Global.System.Data.DataColumn("tm_tid", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_tid)
            Me.columntm_eid = New Global.System.Data.DataColumn("tm_eid", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_eid)
            Me.columntm_status = New Global.System.Data.DataColumn("tm_status", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_status)
            Me.columntm_wcid = New Global.System.Data.DataColumn("tm_wcid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_wcid)
            Me.columntm_toid = New Global.System.Data.DataColumn("tm_toid", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_toid)
            Me.columntm_desc = New Global.System.Data.DataColumn("tm_desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_desc)
            Me.columntm_date = New Global.System.Data.DataColumn("tm_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_date)
            Me.columntm_in = New Global.System.Data.DataColumn("tm_in", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_in)
            Me.columntm_out = New Global.System.Data.DataColumn("tm_out", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_out)
            Me.columntm_hours = New Global.System.Data.DataColumn("tm_hours", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_hours)
            Me.columntm_note = New Global.System.Data.DataColumn("tm_note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_note)
            Me.columntm_computerName = New Global.System.Data.DataColumn("tm_computerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_computerName)
            Me.columntm_lockout = New Global.System.Data.DataColumn("tm_lockout", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_lockout)
            ' Passing true makes tm_tid the table's primary key, which FindBytm_tid and Rows.Find
            ' depend on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columntm_tid}, true))
            ' A primary key column may not hold DBNull, so a new row must get a tm_tid before it
            ' is added to Rows.
            Me.columntm_tid.AllowDBNull = false
            Me.columntm_tid.Unique = true
            ' Defaults fill new rows made by NewRow, so unset numeric and text fields read as 0 or
            ' "" instead of DBNull. tm_date, tm_in and tm_out have no default and start as DBNull.
            Me.columntm_eid.DefaultValue = CType(0,Integer)
            Me.columntm_status.DefaultValue = CType(0,Short)
            Me.columntm_wcid.DefaultValue = CType("",String)
            ' Assigning a string longer than 10 characters to tm_wcid raises an ArgumentException
            ' rather than truncating it.
            Me.columntm_wcid.MaxLength = 10
            Me.columntm_toid.DefaultValue = CType(0,Integer)
            Me.columntm_desc.DefaultValue = CType("",String)
            ' The same length check applies to tm_desc at 45 characters.
            Me.columntm_desc.MaxLength = 45
            Me.columntm_hours.DefaultValue = CType(0,Double)
            Me.columntm_note.DefaultValue = CType("",String)
            Me.columntm_computerName.DefaultValue = CType("",String)
            Me.columntm_lockout.DefaultValue = CType(0,Byte)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Newtime_masterRow() As time_masterRow
            ' The row comes back detached, with its defaults filled in; it is not part of Rows
            ' until it is added.
            Return CType(Me.NewRow,time_masterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The base NewRow calls this hook, which is why the cast in Newtime_masterRow always
            ' succeeds.
            Return New time_masterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base table which row class to use when it builds typed row arrays.
            Return GetType(time_masterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handlers run first, then the typed event carries the same row and action
            ' cast to time_masterRow.
            MyBase.OnRowChanged(e)
            RaiseEvent time_masterRowChanged(Me, New time_masterRowChangeEvent(CType(e.Row,time_masterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' Raised before the change is committed, so handlers see the row while the change is
            ' still in progress.
            RaiseEvent time_masterRowChanging(Me, New time_masterRowChangeEvent(CType(e.Row,time_masterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent time_masterRowDeleted(Me, New time_masterRowChangeEvent(CType(e.Row,time_masterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent time_masterRowDeleting(Me, New time_masterRowChangeEvent(CType(e.Row,time_masterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Removetime_masterRow(ByVal row As time_masterRow)
            ' Rows.Remove takes the row out of the table at once, unlike marking it deleted, so
            ' the removal is not kept as a pending change for a later update.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Builds a complex type whose content is a sequence: an inline schema element followed
            ' by a diffgram element, tagged with the dataset namespace and the table type name.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A fresh Data instance is made only to read its namespace and serializable schema.
            Dim ds As Data = New Data()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' Optional and unbounded, with lax validation, so an inline schema may appear any
            ' number of times or not at all.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' MinOccurs 1 requires at least one element from the diffgram namespace, which carries
            ' the row data.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' FixedValue makes the namespace attribute carry the dataset's namespace as a
            ' constant.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "time_masterDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' Before anything is added, the set is checked for a schema with the same target
            ' namespace so the same schema is not registered twice.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                ' Both schemas are written out as bytes so they can be compared by content rather
                ' than by reference.
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is emptied before each candidate so leftover bytes from a previous
                        ' candidate do not skew the length or content comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Comparing lengths first skips the byte loop for candidates that cannot
                        ' match.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Reads both streams byte by byte while s1 has bytes left and each
                            ' pair is equal. For 5-byte streams that differ at index 2, the loop
                            ' stops with s1.Position at 3, so that candidate is rejected.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' When s1 has been read to its end, the candidate counts as matching
                            ' and the type is returned without adding the schema.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every path, including the early
                    ' Return inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace was absent or no candidate matched, so the dataset schema
            ' is registered before the type is returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class totals_employeeDataTable
        Inherits Global.System.Data.TypedTableBase(Of totals_employeeRow)
        
        ''' <summary>
        ''' The column fields are set by InitClass on construction and by InitVars after cloning or
        ''' deserialization, and the typed accessors read them.
        ''' </summary>
        Private columnte_eid As Global.System.Data.DataColumn
        
        Private columnte_hours As Global.System.Data.DataColumn
        
        Private columnte_name As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' TableName is set before InitClass so the columns are created on a table that already
            ' has its final name.
            Me.TableName = "totals_employee"
            ' BeginInit and EndInit around InitClass postpone constraint handling until all
            ' columns exist.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Builds an empty typed table from an existing one, copying only table-level settings
            ' and no columns. table.DataSet must not be Nothing, because it is read directly.
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only where the source table overrides
            ' its dataset, so in every other case the new table keeps following the dataset's
            ' values.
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
            ' The base constructor restores the columns from the serialized data; InitVars then
            ' binds the typed fields to them by name.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property te_eidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnte_eid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property te_hoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnte_hours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property te_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnte_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count also counts rows that are marked deleted but not yet accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As totals_employeeRow
            Get
                ' An index outside 0 to Count - 1 raises an IndexOutOfRangeException from the rows
                ' collection.
                Return CType(Me.Rows(index),totals_employeeRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event totals_employeeRowChanging As totals_employeeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event totals_employeeRowChanged As totals_employeeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event totals_employeeRowDeleting As totals_employeeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event totals_employeeRowDeleted As totals_employeeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub Addtotals_employeeRow(ByVal row As totals_employeeRow)
            ' The row must come from this table's NewRow and still be detached, and its te_eid
            ' must be set and not already used.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function Addtotals_employeeRow(ByVal te_eid As Integer, ByVal te_hours As Double, ByVal te_name As String) As totals_employeeRow
            ' NewRow fills in the defaults first, then ItemArray replaces all three values in
            ' InitClass order: te_eid, te_hours, te_name.
            Dim rowtotals_employeeRow As totals_employeeRow = CType(Me.NewRow,totals_employeeRow)
            Dim columnValuesArray() As Object = New Object() {te_eid, te_hours, te_name}
            rowtotals_employeeRow.ItemArray = columnValuesArray
            ' Adding checks the constraints, so calling Add(7, 8.5, "a") and then Add(7, 2.0, "b")
            ' makes the second call raise a ConstraintException for the duplicate key.
            Me.Rows.Add(rowtotals_employeeRow)
            Return rowtotals_employeeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByte_eid(ByVal te_eid As Integer) As totals_employeeRow
            ' Uses the te_eid primary key and returns Nothing when no row matches.
            Return CType(Me.Rows.Find(New Object() {te_eid}),totals_employeeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' Rebinds the typed column fields to the clone's columns, as in the time-entry table.
            Dim cln As totals_employeeDataTable = CType(MyBase.Clone,totals_employeeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New totals_employeeDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            ' Lookups are by name, so these strings must match the names used in InitClass.
            Me.columnte_eid = MyBase.Columns("te_eid")
            Me.columnte_hours = MyBase.Columns("te_hours")
            Me.columnte_name = MyBase.Columns("te_name")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' Column order here decides the positions that the three-value Addtotals_employeeRow
            ' overload fills.
            Me.columnte_eid = New Global.System.Data.DataColumn("te_eid", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnte_eid)
            Me.columnte_hours = New Global.System.Data.DataColumn("te_hours", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnte_hours)
            Me.columnte_name = New Global.System.Data.DataColumn("te_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnte_name)
            ' Passing true makes te_eid the primary key that FindByte_eid searches.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnte_eid}, true))
            ' te_eid has no default, so a row from Newtotals_employeeRow starts with DBNull there
            ' and must get an id before it is added, or the add fails.
            Me.columnte_eid.AllowDBNull = false
            Me.columnte_eid.Unique = true
            ' te_hours starts at 0 and te_name at "", so a new row reads cleanly before those
            ' fields are set.
            Me.columnte_hours.DefaultValue = CType(0,Double)
            Me.columnte_name.DefaultValue = CType("",String)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Newtotals_employeeRow() As totals_employeeRow
            ' Returns a detached typed row that holds the defaults; it has to be passed to
            ' Addtotals_employeeRow to join the table.
            Return CType(Me.NewRow,totals_employeeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The base NewRow calls this hook, which keeps the cast in Newtotals_employeeRow
            ' valid.
            Return New totals_employeeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base table which row class to use when it builds typed row arrays.
            Return GetType(totals_employeeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' Base handlers run first; the typed event then wraps the same row and action.
            RaiseEvent totals_employeeRowChanged(Me, New totals_employeeRowChangeEvent(CType(e.Row,totals_employeeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' Raised before the change is committed, after the base handling has run.
            RaiseEvent totals_employeeRowChanging(Me, New totals_employeeRowChangeEvent(CType(e.Row,totals_employeeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' Raised after removal from the live view, with the row still attached and marked
            ' deleted.
            RaiseEvent totals_employeeRowDeleted(Me, New totals_employeeRowChangeEvent(CType(e.Row,totals_employeeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            ' Raised before a deletion takes effect, with the row still in its prior state.
            RaiseEvent totals_employeeRowDeleting(Me, New totals_employeeRowChangeEvent(CType(e.Row,totals_employeeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Removetotals_employeeRow(ByVal row As totals_employeeRow)
            ' Removes the row from the table immediately instead of marking it deleted, so no
            ' pending deletion is left for a later update.
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
