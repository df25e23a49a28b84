' Data is a typed DataSet, and this part of it defines two strongly typed tables:
' punched_inDataTable, a six-column table keyed on pi_tid, and time_changesDataTable, a
' nineteen-column table whose rows are looked up by a (tc_date, tc_tid) pair. Each table keeps its
' DataColumn objects in private fields, and every typed accessor reads those fields. The fields
' are filled by InitClass when a table is built from scratch, or by InitVars when the columns
' already exist, as after deserialization or Clone. New rows come from NewRow, which calls back
' into NewRowFromBuilder so that every row is an instance of the typed row class. The typed
' Changed, Changing, Deleted and Deleting events are raised after the base DataTable events.
' GetTypedTableSchema supplies the XML schema used when a table is serialized on its own, and it
' adds the DataSet schema to the target set only when no identical copy is already there.
Partial Public Class Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class punched_inDataTable
        Inherits Global.System.Data.TypedTableBase(Of punched_inRow)
        
        ''' <summary>
        ''' Builds the whole punched_in column set, and the order of the Columns.Add calls fixes
        ''' each column's ordinal, which is the order ItemArray uses. After this runs, pi_tid is the
        ''' primary key and cannot be null. pi_eid and pi_hours start at 0 and pi_name and
        ''' pi_workcode start as empty strings, while pi_in has no default, so a new row holds
        ''' DBNull there until it is set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnpi_tid = New Global.System.Data.DataColumn("pi_tid", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpi_tid)
            Me.columnpi_eid = New Global.System.Data.DataColumn("pi_eid", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpi_eid)
            Me.columnpi_name = New Global.System.Data.DataColumn("pi_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpi_name)
            Me.columnpi_workcode = New Global.System.Data.DataColumn("pi_workcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpi_workcode)
            Me.columnpi_in = New Global.System.Data.DataColumn("pi_in", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpi_in)
            Me.columnpi_hours = New Global.System.Data.DataColumn("pi_hours", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpi_hours)
            ' The final True marks this unique constraint as the table's primary key, so Rows.Find
            ' on this table works with a single pi_tid value. Adding a second row with an existing
            ' pi_tid throws a ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnpi_tid}, true))
            Me.columnpi_tid.AllowDBNull = false
            Me.columnpi_tid.Unique = true
            Me.columnpi_eid.DefaultValue = CType(0,Integer)
            Me.columnpi_name.DefaultValue = CType("",String)
            ' A value longer than 45 characters is rejected when it is assigned. The limit is
            ' checked by the column and is not trimmed, so callers must shorten text themselves.
            Me.columnpi_name.MaxLength = 45
            Me.columnpi_workcode.DefaultValue = CType("",String)
            Me.columnpi_workcode.MaxLength = 45
            Me.columnpi_hours.DefaultValue = CType(0,Double)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Newpunched_inRow() As punched_inRow
            ' Returns a detached row that already holds the column defaults. It is not part of
            ' Rows until it is passed to Rows.Add.
            Return CType(Me.NewRow,punched_inRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The base DataTable calls this for every row it creates, including rows made by
            ' NewRow, Load and merges, so the cast in Newpunched_inRow always succeeds.
            Return New punched_inRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base class which row type to use when it allocates typed row arrays, for
            ' example in Select.
            Return GetType(punched_inRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call runs first, so handlers of the generic RowChanged event run before
            ' handlers of the typed event. The Nothing check skips building the event arguments
            ' when nothing is subscribed.
            MyBase.OnRowChanged(e)
            If (Not (Me.punched_inRowChangedEvent) Is Nothing) Then
                RaiseEvent punched_inRowChanged(Me, New punched_inRowChangeEvent(CType(e.Row,punched_inRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before the change is committed. An exception thrown by either the generic or
            ' the typed handler leaves the method that made the change, so that change does not
            ' complete.
            MyBase.OnRowChanging(e)
            If (Not (Me.punched_inRowChangingEvent) Is Nothing) Then
                RaiseEvent punched_inRowChanging(Me, New punched_inRowChangeEvent(CType(e.Row,punched_inRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Runs after a row is marked Deleted. Most field values of such a row can then be read
            ' only through its Original version.
            MyBase.OnRowDeleted(e)
            If (Not (Me.punched_inRowDeletedEvent) Is Nothing) Then
                RaiseEvent punched_inRowDeleted(Me, New punched_inRowChangeEvent(CType(e.Row,punched_inRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Fires before the row is marked deleted, in the same order as the other events:
            ' generic handlers first, then typed handlers.
            MyBase.OnRowDeleting(e)
            If (Not (Me.punched_inRowDeletingEvent) Is Nothing) Then
                RaiseEvent punched_inRowDeleting(Me, New punched_inRowChangeEvent(CType(e.Row,punched_inRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Removepunched_inRow(ByVal row As punched_inRow)
            ' Rows.Remove takes the row out of the collection completely instead of marking it
            ' Deleted. Because of this, no pending delete is left for a later data adapter update
            ' to send back.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Builds the schema type that XML serialization uses for this table on its own. The
            ' type holds any number of elements from the XML Schema namespace, followed by at
            ' least one element from the diffgram namespace. Two fixed attributes record the
            ' DataSet namespace and the table type name.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A throwaway Data instance, created only to read the namespace and the serializable
            ' schema of the DataSet.
            Dim ds As Data = New Data()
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
            attribute2.FixedValue = "punched_inDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The DataSet schema must be present in xs exactly once. The code below first looks
            ' for an existing schema in the same target namespace that serializes to the same
            ' bytes.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The DataSet schema is written once into s1. Each candidate is then rewritten
                    ' into s2, after SetLength(0) clears the previous candidate.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Candidates of a different byte length are skipped without reading them.
                        ' Only schemas of equal length go through the byte loop.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Reads both streams in step, one byte at a time, and stops at the
                            ' first unequal pair or when s1 reaches its end. Reaching the end of
                            ' s1 is treated as a match.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                ' A matching schema is already registered, so the type is returned
                                ' without adding a duplicate. The Finally block still closes both
                                ' streams.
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
            ' This line is reached when xs has no schema in this namespace or when no candidate
            ' matched. For example, an empty xs gets the DataSet schema added here.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class time_changesDataTable
        Inherits Global.System.Data.TypedTableBase(Of time_changesRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            ' Sets the table name before the columns are created, and creates them between
            ' BeginInit and EndInit. This delays initialization-time work such as constraint setup
            ' until EndInit.
            MyBase.New
            Me.TableName = "time_changes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when the source table overrides
            ' its DataSet's value. Otherwise this table keeps inheriting the value from whichever
            ' DataSet it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture names. For example, a table set to fr-FR
            ' inside a DataSet set to en-US keeps fr-FR, while a table that matches its DataSet
            ' copies nothing.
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
            ' The base constructor restores the columns from the serialized data, and InitVars
            ' then binds the column fields to them. Without InitVars, every ...Column property
            ' would return Nothing.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tc_tidColumn() As Global.System.Data.DataColumn
            Get
                ' Each of these column properties returns the field set by InitClass or InitVars.
                ' It returns Nothing if it is read before either has run, or if the table has no
                ' column of that name.
                Return Me.columntc_tid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tc_eidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntc_eid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tc_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntc_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tc_reasonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntc_reason
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tc_oinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntc_oin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tc_ninColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntc_nin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tc_ooutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntc_oout
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tc_noutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntc_nout
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tc_owcdescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntc_owcdesc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tc_nwcdescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntc_nwcdesc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tc_otoidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntc_otoid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tc_ntoidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntc_ntoid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tc_cenameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntc_cename
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tc_ohoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntc_ohours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tc_nhoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntc_nhours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tc_enameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntc_ename
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tc_ceidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntc_ceid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tc_todateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntc_todate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tc_seqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntc_seq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every row in the collection, including rows marked Deleted that have not
                ' yet been accepted. Browsable(False) keeps this property out of design-time
                ' property grids.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As time_changesRow
            Get
                ' Out-of-range indexes throw from the underlying Rows collection. The cast always
                ' succeeds, because NewRowFromBuilder creates every row as a typed row.
                Return CType(Me.Rows(index),time_changesRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub Addtime_changesRow(ByVal row As time_changesRow)
            ' The row must have been created by this table's NewRow. Adding a row that belongs to
            ' another table, or one that is already in Rows, throws.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function Addtime_changesRow(ByVal tc_tid As Integer, ByVal tc_eid As Integer, ByVal tc_date As Date, ByVal tc_reason As String, ByVal tc_oin As Date, ByVal tc_nin As Date, ByVal tc_oout As Date, ByVal tc_nout As Date, ByVal tc_owcdesc As String, ByVal tc_nwcdesc As String, ByVal tc_otoid As String, ByVal tc_ntoid As String, ByVal tc_cename As String, ByVal tc_ohours As Double, ByVal tc_nhours As Double, ByVal tc_ename As String, ByVal tc_ceid As Integer, ByVal tc_todate As Date, ByVal tc_seq As Integer) As time_changesRow
            ' Creates the row through NewRow so that column defaults are in place before the
            ' values overwrite them.
            Dim rowtime_changesRow As time_changesRow = CType(Me.NewRow,time_changesRow)
            ' The array order must match the column ordinals exactly. For example, tc_tid fills
            ' ordinal 0, tc_date fills ordinal 2 and tc_seq fills ordinal 18, nineteen values in
            ' all. Reordering the columns without reordering this array would put values into the
            ' wrong columns, or fail on a type conversion.
            Dim columnValuesArray() As Object = New Object() {tc_tid, tc_eid, tc_date, tc_reason, tc_oin, tc_nin, tc_oout, tc_nout, tc_owcdesc, tc_nwcdesc, tc_otoid, tc_ntoid, tc_cename, tc_ohours, tc_nhours, tc_ename, tc_ceid, tc_todate, tc_seq}
            rowtime_changesRow.ItemArray = columnValuesArray
            ' Constraint checks run here. If the key is a duplicate, Rows.Add throws and the row
            ' is not added, even though its values were already set.
            Me.Rows.Add(rowtime_changesRow)
            Return rowtime_changesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindBytc_datetc_tid(ByVal tc_date As Date, ByVal tc_tid As Integer) As time_changesRow
            ' Rows.Find matches the key array position by position against the table's primary key
            ' columns, so tc_date must come before tc_tid. It returns Nothing when no row has that
            ' pair, and it throws if the table has no primary key.
            Return CType(Me.Rows.Find(New Object() {tc_date, tc_tid}),time_changesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone creates the new table through CreateInstance and copies the schema
            ' without the rows. InitVars then re-reads the column fields from the clone's own
            ' Columns collection, so its typed accessors refer to the clone's columns.
            Dim cln As time_changesDataTable = CType(MyBase.Clone,time_changesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Called by the base class whenever it needs a new instance, for example in Clone and
            ' Copy. This makes those copies time_changesDataTable objects rather than plain
            ' DataTables.
            Return New time_changesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columntc_tid = MyBase.Columns("tc_tid")
            Me.columntc_eid = MyBase.Columns("tc_eid")
            Me.columntc_date = MyBase.Columns("tc_date")
            Me.columntc_reason = MyBase.Columns("tc_reason")
            Me.columntc_oin = MyBase.Columns("tc_oin")
            Me.columntc_nin = MyBase.Columns("tc_nin")
            Me.columntc_oout = MyBase.Columns("tc_oout")
            Me.columntc_nout = MyBase.Columns("tc_nout")
            Me.columntc_owcdesc = MyBase.Columns("tc_owcdesc")
            Me.columntc_nwcdesc = MyBase.Columns("tc_nwcdesc")
            Me.columntc_otoid = MyBase.Columns("tc_otoid")
            Me.columntc_ntoid = MyBase.Columns("tc_ntoid")
            Me.columntc_cename = MyBase.Columns("tc_cename")
            Me.columntc_ohours = MyBase.Columns("tc_ohours")
            Me.columntc_nhours = MyBase.Columns("tc_nhours")
            Me.columntc_ename = MyBase.Columns("tc_ename")
            Me.columntc_ceid = MyBase.Columns("tc_ceid")
            Me.columntc_todate = MyBase.Columns("tc_todate")
            Me.columntc_seq = MyBase.Columns("tc_seq")
        End Sub
        
    End Class
    
End Class
