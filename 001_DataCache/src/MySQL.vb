' Defines the column layout, null rules, length limits and unique keys of two typed tables held in
' the MySQL dataset, and gives typed ways to create, add, find, remove and watch their rows. For
' the overtime table, the public constructor sets the table name and then runs InitClass between
' BeginInit and EndInit to build the columns. The clone and deserialization paths instead get
' their columns from the base class and call InitVars to rebind the cached column fields by name.
' Row events from the base table are raised again as typed events that carry the typed row.
' GetTypedTableSchema supplies the XML schema type used when a table is serialized, and adds the
' dataset schema to the caller's schema set only when no matching copy is found there.
Imports System.Data

Partial Public Class MySQL
    Inherits System.Data.DataSet
    Partial Public Class constantsDataTable
        Inherits TypedTableBase(Of constantsRow)

        ''' <summary>
        ''' Builds every column and then applies the key, null and length rules. The order in which
        ''' columns are added here fixes the position each value takes in a row's ItemArray.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Private Sub InitClass()
            ' cn_id is a Byte, so ids must fit in 0 to 255; a value of 256 cannot be stored in
            ' this column.
            Me.columncn_id = New DataColumn("cn_id", GetType(Byte), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_id)
            Me.columncn_status = New DataColumn("cn_status", GetType(Byte), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_status)
            Me.columncn_company = New DataColumn("cn_company", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_company)
            Me.columncn_cfname = New DataColumn("cn_cfname", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_cfname)
            Me.columncn_clname = New DataColumn("cn_clname", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_clname)
            Me.columncn_cemail = New DataColumn("cn_cemail", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_cemail)
            Me.columncn_address1 = New DataColumn("cn_address1", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_address1)
            Me.columncn_address2 = New DataColumn("cn_address2", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_address2)
            Me.columncn_address3 = New DataColumn("cn_address3", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_address3)
            Me.columncn_city = New DataColumn("cn_city", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_city)
            Me.columncn_state = New DataColumn("cn_state", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_state)
            Me.columncn_zipcode = New DataColumn("cn_zipcode", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_zipcode)
            Me.columncn_phone = New DataColumn("cn_phone", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_phone)
            Me.columncn_fax = New DataColumn("cn_fax", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_fax)
            Me.columncn_url = New DataColumn("cn_url", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_url)
            ' cn_offset, cn_dst and cn_round are Short columns (-32768 to 32767), while cn_othours
            ' below is a Long.
            Me.columncn_offset = New DataColumn("cn_offset", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_offset)
            Me.columncn_dst = New DataColumn("cn_dst", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_dst)
            Me.columncn_date = New DataColumn("cn_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_date)
            Me.columncn_othours = New DataColumn("cn_othours", GetType(Long), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_othours)
            Me.columncn_ottype = New DataColumn("cn_ottype", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_ottype)
            Me.columncn_round = New DataColumn("cn_round", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncn_round)
            ' The final False argument means this unique constraint does not make cn_id the
            ' primary key. Unlike the overtime table, cn_id is never set to disallow nulls below.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columncn_id}, False))
            ' A second row carrying an id already present in the table is refused with a
            ' ConstraintException when it is added.
            Me.columncn_id.Unique = True
            ' Every column after cn_id is non-null, and none sets a DefaultValue, so a fresh row
            ' holds DBNull in each of them. Adding that row before all of these columns are
            ' assigned raises a NoNullAllowedException.
            Me.columncn_status.AllowDBNull = False
            Me.columncn_company.AllowDBNull = False
            ' MaxLength limits string length on assignment: a 46-character company name is
            ' rejected with an ArgumentException, while one of 45 characters is accepted.
            Me.columncn_company.MaxLength = 45
            Me.columncn_cfname.AllowDBNull = False
            Me.columncn_cfname.MaxLength = 15
            Me.columncn_clname.AllowDBNull = False
            Me.columncn_clname.MaxLength = 25
            Me.columncn_cemail.AllowDBNull = False
            Me.columncn_cemail.MaxLength = 45
            Me.columncn_address1.AllowDBNull = False
            Me.columncn_address1.MaxLength = 45
            Me.columncn_address2.AllowDBNull = False
            Me.columncn_address2.MaxLength = 45
            Me.columncn_address3.AllowDBNull = False
            Me.columncn_address3.MaxLength = 45
            Me.columncn_city.AllowDBNull = False
            Me.columncn_city.MaxLength = 25
            Me.columncn_state.AllowDBNull = False
            ' cn_state accepts at most 2 characters, so "ABC" is refused while "AB" is stored.
            Me.columncn_state.MaxLength = 2
            Me.columncn_zipcode.AllowDBNull = False
            Me.columncn_zipcode.MaxLength = 10
            Me.columncn_phone.AllowDBNull = False
            Me.columncn_phone.MaxLength = 20
            Me.columncn_fax.AllowDBNull = False
            Me.columncn_fax.MaxLength = 20
            Me.columncn_url.AllowDBNull = False
            Me.columncn_url.MaxLength = 45
            Me.columncn_offset.AllowDBNull = False
            Me.columncn_dst.AllowDBNull = False
            Me.columncn_date.AllowDBNull = False
            Me.columncn_othours.AllowDBNull = False
            Me.columncn_ottype.AllowDBNull = False
            ' cn_ottype holds at most a single character.
            Me.columncn_ottype.MaxLength = 1
            Me.columncn_round.AllowDBNull = False
        End Sub

        ''' <summary>
        ''' Returns a detached typed row with no values set. It belongs to no row collection until
        ''' it is added, so the constraints and null rules are checked only at that point.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function NewconstantsRow() As constantsRow
            ' The cast succeeds because NewRowFromBuilder below is what the base NewRow uses to
            ' build the row.
            Return CType(Me.NewRow, constantsRow)
        End Function

        ''' <summary>
        ''' The base table calls this whenever it needs a row object, so every row in this table is
        ''' a constantsRow. The casts in NewconstantsRow and the event methods depend on this.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New constantsRow(builder)
        End Function

        ''' <summary>
        ''' Reports to the base table the same row type that NewRowFromBuilder creates.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(constantsRow)
        End Function

        ''' <summary>
        ''' Runs the base handling first, so untyped RowChanged handlers see the change before typed
        ''' ones. The typed event is raised only when a handler is attached, so no wrapper object is
        ''' built otherwise.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.constantsRowChangedEvent) Is Nothing) Then
                RaiseEvent constantsRowChanged(Me, New constantsRowChangeEvent(CType(e.Row, constantsRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Follows the same pattern as OnRowChanged for changes that are about to happen, and
        ''' passes the Action value through unchanged.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.constantsRowChangingEvent) Is Nothing) Then
                RaiseEvent constantsRowChanging(Me, New constantsRowChangeEvent(CType(e.Row, constantsRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Wraps the base deleted notification in the typed event args, but only when a typed
        ''' handler exists.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.constantsRowDeletedEvent) Is Nothing) Then
                RaiseEvent constantsRowDeleted(Me, New constantsRowChangeEvent(CType(e.Row, constantsRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raises the typed deleting event after the base notification, and only when a typed
        ''' handler exists.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.constantsRowDeletingEvent) Is Nothing) Then
                RaiseEvent constantsRowDeleting(Me, New constantsRowChangeEvent(CType(e.Row, constantsRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out of the collection at once instead of marking it Deleted,
        ''' so no Deleted state remains for change tracking.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub RemoveconstantsRow(ByVal row As constantsRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Produces the schema type that XML serialization uses for this table. The type is a
        ''' sequence of zero or more XML Schema elements followed by at least one diffgram element,
        ''' plus fixed attributes naming the dataset namespace and this table type. As a side
        ''' effect, it adds the dataset's schema to xs unless a matching schema is already there.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            ' A fresh MySQL instance is created only to read its namespace and its serializable
            ' schema.
            Dim ds As MySQL = New MySQL()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is how an unbounded maximum occurrence count is expressed for a
            ' schema particle.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MaxOccurs is left at its default of one, so exactly one diffgram element is
            ' expected.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' The fixed value ties this table type to the namespace of the dataset.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "constantsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' A comparison is needed only when xs already holds schemas for the same target
            ' namespace; otherwise the schema is added directly below.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    ' The dataset schema is written once to s1. Each candidate is then written
                    ' into s2, and SetLength(0) first clears the bytes left by the previous
                    ' candidate.
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Lengths are compared first, so a schema of a different size is skipped
                        ' without reading. For example, 800 bytes against 812 moves straight on to
                        ' the next candidate.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' Reads both streams in step while their bytes agree. The loop body is
                            ' empty because each ReadByte call advances its stream's position.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' Reaching the end of s1 counts as a match, so the type is returned
                            ' without adding a second copy of the schema.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' The Finally block closes both streams on every exit, including the early
                    ' Return inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Reached when xs has no schema for the namespace, or when no candidate matched.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class overtimeDataTable
        Inherits TypedTableBase(Of overtimeRow)

        ''' <summary>
        ''' These fields cache the table's columns. InitClass fills them while building the columns,
        ''' InitVars refills them by name, and the typed column properties return them.
        ''' </summary>
        Private columntm_tid As DataColumn

        Private columntm_eid As DataColumn

        Private columntm_in As DataColumn

        Private columntm_out As DataColumn

        Private columntm_date As DataColumn

        Private columntm_type As DataColumn

        Private columntm_wcid As DataColumn

        Private columntm_toid As DataColumn

        Private columntm_hours As DataColumn

        Private columntm_status As DataColumn

        Private columntm_note As DataColumn

        ''' <summary>
        ''' Builds an empty overtime table. BeginInit and EndInit bracket InitClass so that column
        ''' and constraint setup is applied as one initialization step.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "overtime"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Friend Sub New(ByVal table As DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when the source table overrides
            ' its dataset's value. A table that simply inherits these from its dataset therefore
            ' keeps inheriting them after the copy.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string names, so two cultures that both print as
            ' "fr-FR" count as equal.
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
        ''' This constructor is used for deserialization. The base class restores the columns and
        ''' rows from info, and InitVars then points the cached fields at the restored columns by
        ''' name.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property tm_tidColumn() As DataColumn
            Get
                Return Me.columntm_tid
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property tm_eidColumn() As DataColumn
            Get
                Return Me.columntm_eid
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property tm_inColumn() As DataColumn
            Get
                Return Me.columntm_in
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property tm_outColumn() As DataColumn
            Get
                Return Me.columntm_out
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property tm_dateColumn() As DataColumn
            Get
                Return Me.columntm_date
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property tm_typeColumn() As DataColumn
            Get
                Return Me.columntm_type
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property tm_wcidColumn() As DataColumn
            Get
                Return Me.columntm_wcid
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property tm_toidColumn() As DataColumn
            Get
                Return Me.columntm_toid
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property tm_hoursColumn() As DataColumn
            Get
                Return Me.columntm_hours
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property tm_statusColumn() As DataColumn
            Get
                Return Me.columntm_status
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property tm_noteColumn() As DataColumn
            Get
                Return Me.columntm_note
            End Get
        End Property

        ''' <summary>
        ''' Browsable(False) hides Count from designer property grids. The value counts every entry
        ''' in Rows, including rows marked Deleted but not yet accepted.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at the given index; an index outside 0 to Count-1 throws an
        ''' IndexOutOfRangeException from the row collection.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As overtimeRow
            Get
                Return CType(Me.Rows(index), overtimeRow)
            End Get
        End Property

        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event overtimeRowChanging As overtimeRowChangeEventHandler

        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event overtimeRowChanged As overtimeRowChangeEventHandler

        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event overtimeRowDeleting As overtimeRowChangeEventHandler

        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event overtimeRowDeleted As overtimeRowChangeEventHandler

        ''' <summary>
        ''' Adds a row that was created earlier through this table's NewRow. A row that already
        ''' belongs to another table is refused with an ArgumentException.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Overloads Sub AddovertimeRow(ByVal row As overtimeRow)
            Me.Rows.Add(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Overloads Function AddovertimeRow( _
                    ByVal tm_tid As Long, _
                    ByVal tm_eid As Long, _
                    ByVal tm_in As Date, _
                    ByVal tm_out As Date, _
                    ByVal tm_date As Date, _
                    ByVal tm_type As Byte, _
                    ByVal tm_wcid As String, _
                    ByVal tm_toid As Long, _
                    ByVal tm_hours As Double, _
                    ByVal tm_status As Byte, _
                    ByVal tm_note As String) As overtimeRow
            ' Starts from NewRow so that the result is a typed overtimeRow, still detached from
            ' the table.
            Dim rowovertimeRow As overtimeRow = CType(Me.NewRow, overtimeRow)
            ' Values are listed in the exact column order InitClass creates, because ItemArray
            ' assigns them by position: the first value goes to tm_tid and the ninth to tm_hours.
            ' Reordering the columns without changing this array would put values into the wrong
            ' columns or make type conversion fail.
            Dim columnValuesArray() As Object = New Object() {tm_tid, tm_eid, tm_in, tm_out, tm_date, tm_type, tm_wcid, tm_toid, tm_hours, tm_status, tm_note}
            rowovertimeRow.ItemArray = columnValuesArray
            ' Adding the row checks the constraints: a tm_tid that is already present raises a
            ' ConstraintException, and the row is not added.
            Me.Rows.Add(rowovertimeRow)
            Return rowovertimeRow
        End Function

        ''' <summary>
        ''' Rows.Find needs a primary key, which Constraint1 in InitClass supplies on tm_tid. It
        ''' returns Nothing when no row has that id; for example, FindBytm_tid(42) on an empty table
        ''' returns Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function FindBytm_tid(ByVal tm_tid As Long) As overtimeRow
            Return CType(Me.Rows.Find(New Object() {tm_tid}), overtimeRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Overrides Function Clone() As DataTable
            ' The base Clone copies the table definition into a new instance obtained from
            ' CreateInstance. InitVars then rebinds the clone's cached column fields by name to
            ' the columns the clone actually holds.
            Dim cln As overtimeDataTable = CType(MyBase.Clone, overtimeDataTable)
            cln.InitVars()
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Function CreateInstance() As DataTable
            ' The base class uses this whenever it needs a new instance of the same type, as in
            ' Clone, so copies stay overtimeDataTable rather than becoming a plain DataTable.
            Return New overtimeDataTable()
        End Function

        ''' <summary>
        ''' Looks up each column by name. If a name here differs from the one used in InitClass, the
        ''' lookup yields Nothing, and the matching typed property returns Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Friend Sub InitVars()
            Me.columntm_tid = MyBase.Columns("tm_tid")
            Me.columntm_eid = MyBase.Columns("tm_eid")
            Me.columntm_in = MyBase.Columns("tm_in")
            Me.columntm_out = MyBase.Columns("tm_out")
            Me.columntm_date = MyBase.Columns("tm_date")
            Me.columntm_type = MyBase.Columns("tm_type")
            Me.columntm_wcid = MyBase.Columns("tm_wcid")
            Me.columntm_toid = MyBase.Columns("tm_toid")
            Me.columntm_hours = MyBase.Columns("tm_hours")
            Me.columntm_status = MyBase.Columns("tm_status")
            Me.columntm_note = MyBase.Columns("tm_note")
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Private Sub InitClass()
            ' tm_tid, tm_eid and tm_toid are Long columns, so ids up to 9,223,372,036,854,775,807
            ' fit.
            Me.columntm_tid = New DataColumn("tm_tid", GetType(Long), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_tid)
            Me.columntm_eid = New DataColumn("tm_eid", GetType(Long), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_eid)
            ' tm_in and tm_out are the only columns not made non-null below, so they may hold
            ' DBNull, while tm_date is required.
            Me.columntm_in = New DataColumn("tm_in", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_in)
            Me.columntm_out = New DataColumn("tm_out", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_out)
            Me.columntm_date = New DataColumn("tm_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_date)
            Me.columntm_type = New DataColumn("tm_type", GetType(Byte), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_type)
            Me.columntm_wcid = New DataColumn("tm_wcid", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_wcid)
            Me.columntm_toid = New DataColumn("tm_toid", GetType(Long), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_toid)
            ' tm_hours is a Double, so fractional values such as 7.5 are stored as given.
            Me.columntm_hours = New DataColumn("tm_hours", GetType(Double), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_hours)
            Me.columntm_status = New DataColumn("tm_status", GetType(Byte), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_status)
            Me.columntm_note = New DataColumn("tm_note", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_note)
            ' True makes this constraint the primary key on tm_tid, which FindBytm_tid depends on.
            ' A primary key also rules out nulls, so the AllowDBNull line below states the same
            ' rule again.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columntm_tid}, True))
            Me.columntm_tid.AllowDBNull = False
            Me.columntm_tid.Unique = True
            Me.columntm_eid.AllowDBNull = False
            Me.columntm_date.AllowDBNull = False
            Me.columntm_type.AllowDBNull = False
            Me.columntm_wcid.AllowDBNull = False
            ' tm_wcid accepts up to 10 characters: "ABCDEFGHIJ" fits, and any longer value is
            ' rejected.
            Me.columntm_wcid.MaxLength = 10
            Me.columntm_toid.AllowDBNull = False
            Me.columntm_hours.AllowDBNull = False
            Me.columntm_status.AllowDBNull = False
            ' tm_note is required and capped at 250 characters. An empty string satisfies the null
            ' rule because it is not DBNull.
            Me.columntm_note.AllowDBNull = False
            Me.columntm_note.MaxLength = 250
        End Sub

    End Class

End Class
