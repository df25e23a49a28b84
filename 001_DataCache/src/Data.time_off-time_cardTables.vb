' Defines part of the typed Data DataSet with two strongly typed tables whose rows are time_offRow
' and time_cardRow objects. In time_offDataTable, InitClass builds thirteen typed columns with
' default values and makes to_tid a non-null primary key. Row events from the base DataTable are
' re-raised there as typed events after the base handler runs. time_cardDataTable keeps one
' DataColumn field per column, exposes each through a read-only property, and fills those fields
' by name in InitVars when columns are created by cloning or deserialization. Rows are added,
' found and removed through typed wrappers over the Rows collection.
' time_offDataTable.GetTypedTableSchema describes the table for XML serialization and registers
' the DataSet schema in a schema set unless an equal one is already there.
Option Strict Off
Option Explicit On

Partial Class Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class time_offDataTable
        Inherits Global.System.Data.TypedTableBase(Of time_offRow)
        
        ''' <summary>
        ''' Builds the time_off schema in a fixed order: each column is created with its type and
        ''' added, then the key constraint, nullability and defaults are applied. The order of the
        ''' Columns.Add calls is the positional order that ItemArray uses, so reordering a column
        ''' shifts every positional value. Columns given no DefaultValue here (to_date, to_type and
        ''' to_mgrts) hold DBNull in a freshly created row until they are set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' MappingType.Element makes each column serialize as a child XML element rather than
            ' as an attribute.
            Me.columnto_tid = New Global.System.Data.DataColumn("to_tid", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnto_tid)
            Me.columnto_status = New Global.System.Data.DataColumn("to_status", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnto_status)
            Me.columnto_eid = New Global.System.Data.DataColumn("to_eid", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnto_eid)
            Me.columnto_toid = New Global.System.Data.DataColumn("to_toid", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnto_toid)
            Me.columnto_desc = New Global.System.Data.DataColumn("to_desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnto_desc)
            Me.columnto_date = New Global.System.Data.DataColumn("to_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnto_date)
            Me.columnto_hours = New Global.System.Data.DataColumn("to_hours", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnto_hours)
            Me.columnto_note = New Global.System.Data.DataColumn("to_note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnto_note)
            Me.columnto_type = New Global.System.Data.DataColumn("to_type", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnto_type)
            Me.columnto_mgrchk = New Global.System.Data.DataColumn("to_mgrchk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnto_mgrchk)
            Me.columnto_mgrts = New Global.System.Data.DataColumn("to_mgrts", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnto_mgrts)
            Me.columnto_lockout = New Global.System.Data.DataColumn("to_lockout", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnto_lockout)
            Me.columnto_error = New Global.System.Data.DataColumn("to_error", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnto_error)
            ' The final True makes this unique constraint the table's primary key, so Rows.Find on
            ' this table searches by to_tid alone.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnto_tid}, true))
            ' These two settings restate what the primary-key constraint already enforces. A row
            ' with a null or repeated to_tid is rejected when added; for example, adding a second
            ' row with to_tid 7 raises a ConstraintException.
            Me.columnto_tid.AllowDBNull = false
            Me.columnto_tid.Unique = true
            ' Defaults fill new rows, so most columns start as 0, an empty string or False instead
            ' of DBNull. The casts supply each default already in its column's own type.
            Me.columnto_status.DefaultValue = CType(0,Short)
            Me.columnto_eid.DefaultValue = CType(0,Integer)
            Me.columnto_toid.DefaultValue = CType(0,Integer)
            Me.columnto_desc.DefaultValue = CType("",String)
            Me.columnto_hours.DefaultValue = CType(0,Double)
            Me.columnto_note.DefaultValue = CType("",String)
            Me.columnto_mgrchk.DefaultValue = CType("",String)
            Me.columnto_lockout.DefaultValue = CType(0,Byte)
            Me.columnto_error.DefaultValue = CType(false,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Newtime_offRow() As time_offRow
            ' The cast holds because the base NewRow obtains its row objects from
            ' NewRowFromBuilder below, which returns a time_offRow. The returned row is detached
            ' and only joins the table when it is added.
            Return CType(Me.NewRow,time_offRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The base table calls this whenever it needs a row object, so rows created by loading
            ' or merging are time_offRow instances too.
            Return New time_offRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base class which row type to use when it creates arrays of rows.
            Return GetType(time_offRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs first and raises the untyped RowChanged event, so untyped
            ' subscribers run before time_offRowChanged subscribers. Both receive the same row and
            ' action.
            MyBase.OnRowChanged(e)
            RaiseEvent time_offRowChanged(Me, New time_offRowChangeEvent(CType(e.Row,time_offRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' An exception thrown by a time_offRowChanging handler propagates out of the pending
            ' add or edit and stops it.
            RaiseEvent time_offRowChanging(Me, New time_offRowChangeEvent(CType(e.Row,time_offRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' Raised after the row has been deleted, so handlers can no longer read its current
            ' values.
            RaiseEvent time_offRowDeleted(Me, New time_offRowChangeEvent(CType(e.Row,time_offRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent time_offRowDeleting(Me, New time_offRowChangeEvent(CType(e.Row,time_offRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Removetime_offRow(ByVal row As time_offRow)
            ' Rows.Remove takes the row out of the table at once instead of marking it Deleted, so
            ' no pending deletion remains for a later save. A row that is not in this table makes
            ' the call throw.
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Supplies the XML schema type used when this table is serialized on its own. The type is
        ''' a sequence of a lax wildcard for XML Schema content, repeated zero or more times, and
        ''' one required DiffGram wildcard. Two fixed attributes carry the DataSet namespace and the
        ''' table class name. As a side effect, the DataSet's full schema is added to xs when no
        ''' equal schema is already there.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A separate Data instance is created only so its Namespace and serializable schema
            ' can be read.
            Dim ds As Data = New Data()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 together with MaxOccurs Decimal.MaxValue encodes an unbounded repeat.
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
            attribute2.FixedValue = "time_offDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' A byte comparison runs only when xs already holds schemas for the same target
            ' namespace; otherwise execution falls through to the Add below.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' s1 is written once with the DataSet schema and serves as the reference for
                    ' every candidate in the loop.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is reused for each candidate, and SetLength(0) empties it first so
                        ' bytes from an earlier candidate do not remain in the comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' A length mismatch rules out a candidate cheaply, so the byte scan runs
                        ' only for equal-length schemas. Both streams are rewound because writing
                        ' left them at their ends.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Each pass reads one byte from each stream and stops at an unequal
                            ' pair or when s1 reaches its end. The loop body is empty because
                            ' ReadByte does the advancing.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 counts as a match, and the method returns
                            ' without adding the DataSet schema to xs again.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block also runs on the early Return, so both memory streams are
                    ' closed on every exit path.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace is new or no candidate matched; the DataSet schema is
            ' added so later lookups in xs find it.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class time_cardDataTable
        Inherits Global.System.Data.TypedTableBase(Of time_cardRow)
        
        ''' <summary>
        ''' Creates an empty time_card table. The name is set first, then InitClass runs between
        ''' BeginInit and EndInit, so the table finishes its initialization only at EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "time_card"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings from another table, which must belong to a DataSet, because
        ''' every comparison reads table.DataSet. CaseSensitive, Locale and Namespace are copied
        ''' only when they differ from the DataSet's, so a table that inherits them keeps
        ''' inheriting. Prefix and MinimumCapacity are always copied. No columns or rows are copied.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name; for example, a table with fr-FR in a DataSet
            ' with en-US gets fr-FR set explicitly.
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
        ''' On the deserialization path, the base constructor restores columns and rows from info,
        ''' and InitClass is not called. InitVars then binds the column fields to the restored
        ''' columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tm_tidColumn() As Global.System.Data.DataColumn
            Get
                ' Each column property returns the field set by InitClass or InitVars. The value
                ' is Nothing if InitVars found no column of that name.
                Return Me.columntm_tid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tm_statusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntm_status
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tm_eidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntm_eid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tm_wcidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntm_wcid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tm_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntm_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tm_inColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntm_in
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tm_outColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntm_out
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tm_hoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntm_hours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tm_noteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntm_note
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tm_mgrchkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntm_mgrchk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tm_mgrtsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntm_mgrts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tm_descColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntm_desc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tm_computerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntm_computerName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tm_appTagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntm_appTag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tm_lockoutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntm_lockout
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tm_errorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntm_error
            End Get
        End Property
        
        ''' <summary>
        ''' This count includes rows marked Deleted until their changes are accepted.
        ''' Browsable(False) keeps the property out of designer property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As time_cardRow
            Get
                ' Serves as the default property, so table(i) returns the row at position i
                ' already typed. An index outside 0 to Count - 1 throws.
                Return CType(Me.Rows(index),time_cardRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event time_cardRowChanging As time_cardRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event time_cardRowChanged As time_cardRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event time_cardRowDeleting As time_cardRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event time_cardRowDeleted As time_cardRowChangeEventHandler
        
        ''' <summary>
        ''' The row must come from this table's NewRow and must not already belong to a table, or
        ''' Rows.Add throws. Constraint checks run as part of the add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub Addtime_cardRow(ByVal row As time_cardRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds and adds a row in one call. Every column value is passed explicitly, so column
        ''' defaults do not apply; passing 0 for tm_lockout, for example, stores 0 as a supplied
        ''' value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function Addtime_cardRow( _
                    ByVal tm_tid As Integer,  _
                    ByVal tm_status As Short,  _
                    ByVal tm_eid As Integer,  _
                    ByVal tm_wcid As String,  _
                    ByVal tm_date As Date,  _
                    ByVal tm_in As Date,  _
                    ByVal tm_out As Date,  _
                    ByVal tm_hours As Double,  _
                    ByVal tm_note As String,  _
                    ByVal tm_mgrchk As String,  _
                    ByVal tm_mgrts As String,  _
                    ByVal tm_desc As String,  _
                    ByVal tm_computerName As String,  _
                    ByVal tm_appTag As String,  _
                    ByVal tm_lockout As Byte,  _
                    ByVal tm_error As Boolean) As time_cardRow
            ' The cast relies on this table's NewRow producing time_cardRow objects.
            Dim rowtime_cardRow As time_cardRow = CType(Me.NewRow,time_cardRow)
            ' ItemArray assigns by position, so this array's order must match the table's column
            ' order exactly: tm_tid goes to column 0, tm_status to column 1, and so on up to
            ' tm_error at column 15. Two same-typed arguments passed in swapped order would land
            ' in each other's columns without any error.
            Dim columnValuesArray() As Object = New Object() {tm_tid, tm_status, tm_eid, tm_wcid, tm_date, tm_in, tm_out, tm_hours, tm_note, tm_mgrchk, tm_mgrts, tm_desc, tm_computerName, tm_appTag, tm_lockout, tm_error}
            rowtime_cardRow.ItemArray = columnValuesArray
            ' The row is added only after all its values are set, so constraints are checked
            ' against the complete row.
            Me.Rows.Add(rowtime_cardRow)
            Return rowtime_cardRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindBytm_wcidtm_tid(ByVal tm_wcid As String, ByVal tm_tid As Integer) As time_cardRow
            ' Find matches the values in the order of the table's PrimaryKey columns, so this call
            ' relies on that key being tm_wcid followed by tm_tid. It returns Nothing when no row
            ' matches and throws when the table has no primary key. For example,
            ' FindBytm_wcidtm_tid("A", 5) returns the row whose tm_wcid is "A" and whose tm_tid is
            ' 5.
            Return CType(Me.Rows.Find(New Object() {tm_wcid, tm_tid}),time_cardRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone builds the copy through CreateInstance and copies the schema into it.
            ' InitVars then rebinds the column fields by name, so the clone's properties return
            ' the clone's own columns and not the source's.
            Dim cln As time_cardDataTable = CType(MyBase.Clone,time_cardDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base class calls this when it needs a new empty table of this type, as in Clone,
            ' so copies keep the typed class.
            Return New time_cardDataTable()
        End Function
        
        ''' <summary>
        ''' Looks up existing columns by name rather than creating them. A name with no matching
        ''' column leaves that field Nothing, and the matching column property then returns Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columntm_tid = MyBase.Columns("tm_tid")
            Me.columntm_status = MyBase.Columns("tm_status")
            Me.columntm_eid = MyBase.Columns("tm_eid")
            Me.columntm_wcid = MyBase.Columns("tm_wcid")
            Me.columntm_date = MyBase.Columns("tm_date")
            Me.columntm_in = MyBase.Columns("tm_in")
            Me.columntm_out = MyBase.Columns("tm_out")
            Me.columntm_hours = MyBase.Columns("tm_hours")
            Me.columntm_note = MyBase.Columns("tm_note")
            Me.columntm_mgrchk = MyBase.Columns("tm_mgrchk")
            Me.columntm_mgrts = MyBase.Columns("tm_mgrts")
            Me.columntm_desc = MyBase.Columns("tm_desc")
            Me.columntm_computerName = MyBase.Columns("tm_computerName")
            Me.columntm_appTag = MyBase.Columns("tm_appTag")
            Me.columntm_lockout = MyBase.Columns("tm_lockout")
            Me.columntm_error = MyBase.Columns("tm_error")
        End Sub
        
    End Class
    
End Class
