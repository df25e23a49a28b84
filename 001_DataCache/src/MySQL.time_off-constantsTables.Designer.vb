Option Strict Off
Option Explicit On

Partial Public Class MySQL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class time_offDataTable
        Inherits Global.System.Data.TypedTableBase(Of time_offRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columntm_tid = New Global.System.Data.DataColumn("tm_tid", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_tid)
            Me.columntm_eid = New Global.System.Data.DataColumn("tm_eid", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_eid)
            Me.columntm_in = New Global.System.Data.DataColumn("tm_in", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_in)
            Me.columntm_out = New Global.System.Data.DataColumn("tm_out", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_out)
            Me.columntm_date = New Global.System.Data.DataColumn("tm_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_date)
            Me.columntm_type = New Global.System.Data.DataColumn("tm_type", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_type)
            Me.columntm_wcid = New Global.System.Data.DataColumn("tm_wcid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_wcid)
            Me.columntt_toid = New Global.System.Data.DataColumn("tt_toid", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntt_toid)
            Me.columntt_desc = New Global.System.Data.DataColumn("tt_desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntt_desc)
            Me.columntm_hours = New Global.System.Data.DataColumn("tm_hours", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_hours)
            Me.columntm_status = New Global.System.Data.DataColumn("tm_status", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_status)
            Me.columntm_note = New Global.System.Data.DataColumn("tm_note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_note)
            Me.columntt_type = New Global.System.Data.DataColumn("tt_type", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntt_type)
            Me.columnem_export = New Global.System.Data.DataColumn("em_export", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_export)
            Me.columnem_wcadp = New Global.System.Data.DataColumn("em_wcadp", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_wcadp)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columntm_tid, Me.columntt_toid}, true))
            Me.columntm_tid.AllowDBNull = false
            Me.columntm_eid.AllowDBNull = false
            Me.columntm_date.AllowDBNull = false
            Me.columntm_type.AllowDBNull = false
            Me.columntm_wcid.AllowDBNull = false
            Me.columntm_wcid.MaxLength = 10
            Me.columntt_toid.AllowDBNull = false
            Me.columntt_desc.AllowDBNull = false
            Me.columntt_desc.MaxLength = 45
            Me.columntm_hours.AllowDBNull = false
            Me.columntm_status.AllowDBNull = false
            Me.columntm_note.AllowDBNull = false
            Me.columntm_note.MaxLength = 250
            Me.columntt_type.AllowDBNull = false
            Me.columnem_export.AllowDBNull = false
            Me.columnem_export.MaxLength = 25
            Me.columnem_wcadp.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Newtime_offRow() As time_offRow
            Return CType(Me.NewRow,time_offRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New time_offRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(time_offRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent time_offRowChanged(Me, New time_offRowChangeEvent(CType(e.Row,time_offRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent time_offRowChanging(Me, New time_offRowChangeEvent(CType(e.Row,time_offRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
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
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As MySQL = New MySQL()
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
            attribute2.FixedValue = "time_offDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class constantsDataTable
        Inherits Global.System.Data.TypedTableBase(Of constantsRow)
        
        Private columncn_id As Global.System.Data.DataColumn
        
        Private columncn_status As Global.System.Data.DataColumn
        
        Private columncn_company As Global.System.Data.DataColumn
        
        Private columncn_cfname As Global.System.Data.DataColumn
        
        Private columncn_clname As Global.System.Data.DataColumn
        
        Private columncn_cemail As Global.System.Data.DataColumn
        
        Private columncn_address1 As Global.System.Data.DataColumn
        
        Private columncn_address2 As Global.System.Data.DataColumn
        
        Private columncn_address3 As Global.System.Data.DataColumn
        
        Private columncn_city As Global.System.Data.DataColumn
        
        Private columncn_state As Global.System.Data.DataColumn
        
        Private columncn_zipcode As Global.System.Data.DataColumn
        
        Private columncn_phone As Global.System.Data.DataColumn
        
        Private columncn_fax As Global.System.Data.DataColumn
        
        Private columncn_url As Global.System.Data.DataColumn
        
        Private columncn_offset As Global.System.Data.DataColumn
        
        Private columncn_dst As Global.System.Data.DataColumn
        
        Private columncn_date As Global.System.Data.DataColumn
        
        Private columncn_othours As Global.System.Data.DataColumn
        
        Private columncn_ottype As Global.System.Data.DataColumn
        
        Private columncn_round As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "constants"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_statusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_status
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_companyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_company
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_cfnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_cfname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_clnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_clname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_cemailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_cemail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_address1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_address1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_address2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_address2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_address3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_address3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_cityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_city
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_stateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_state
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_zipcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_zipcode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_phoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_phone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_faxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_fax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_urlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_url
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_offsetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_offset
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_dstColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_dst
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_othoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_othours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_ottypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_ottype
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property cn_roundColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncn_round
            End Get
        End Property
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As constantsRow
            Get
                Return CType(Me.Rows(index),constantsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event constantsRowChanging As constantsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event constantsRowChanged As constantsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event constantsRowDeleting As constantsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event constantsRowDeleted As constantsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddconstantsRow(ByVal row As constantsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddconstantsRow( _
                    ByVal cn_id As Byte,  _
                    ByVal cn_status As Byte,  _
                    ByVal cn_company As String,  _
                    ByVal cn_cfname As String,  _
                    ByVal cn_clname As String,  _
                    ByVal cn_cemail As String,  _
                    ByVal cn_address1 As String,  _
                    ByVal cn_address2 As String,  _
                    ByVal cn_address3 As String,  _
                    ByVal cn_city As String,  _
                    ByVal cn_state As String,  _
                    ByVal cn_zipcode As String,  _
                    ByVal cn_phone As String,  _
                    ByVal cn_fax As String,  _
                    ByVal cn_url As String,  _
                    ByVal cn_offset As Short,  _
                    ByVal cn_dst As Short,  _
                    ByVal cn_date As Date,  _
                    ByVal cn_othours As Long,  _
                    ByVal cn_ottype As String,  _
                    ByVal cn_round As Short) As constantsRow
            Dim rowconstantsRow As constantsRow = CType(Me.NewRow,constantsRow)
            Dim columnValuesArray() As Object = New Object() {cn_id, cn_status, cn_company, cn_cfname, cn_clname, cn_cemail, cn_address1, cn_address2, cn_address3, cn_city, cn_state, cn_zipcode, cn_phone, cn_fax, cn_url, cn_offset, cn_dst, cn_date, cn_othours, cn_ottype, cn_round}
            rowconstantsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowconstantsRow)
            Return rowconstantsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As constantsDataTable = CType(MyBase.Clone,constantsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New constantsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncn_id = MyBase.Columns("cn_id")
            Me.columncn_status = MyBase.Columns("cn_status")
            Me.columncn_company = MyBase.Columns("cn_company")
            Me.columncn_cfname = MyBase.Columns("cn_cfname")
            Me.columncn_clname = MyBase.Columns("cn_clname")
            Me.columncn_cemail = MyBase.Columns("cn_cemail")
            Me.columncn_address1 = MyBase.Columns("cn_address1")
            Me.columncn_address2 = MyBase.Columns("cn_address2")
            Me.columncn_address3 = MyBase.Columns("cn_address3")
            Me.columncn_city = MyBase.Columns("cn_city")
            Me.columncn_state = MyBase.Columns("cn_state")
            Me.columncn_zipcode = MyBase.Columns("cn_zipcode")
            Me.columncn_phone = MyBase.Columns("cn_phone")
            Me.columncn_fax = MyBase.Columns("cn_fax")
            Me.columncn_url = MyBase.Columns("cn_url")
            Me.columncn_offset = MyBase.Columns("cn_offset")
            Me.columncn_dst = MyBase.Columns("cn_dst")
            Me.columncn_date = MyBase.Columns("cn_date")
            Me.columncn_othours = MyBase.Columns("cn_othours")
            Me.columncn_ottype = MyBase.Columns("cn_ottype")
            Me.columncn_round = MyBase.Columns("cn_round")
        End Sub
        
    End Class
    
End Class
