Option Strict Off
Option Explicit On

Partial Public Class MySQL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class time_cardDataTable
        Inherits Global.System.Data.TypedTableBase(Of time_cardRow)
        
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
            Me.columnwm_desc = New Global.System.Data.DataColumn("wm_desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwm_desc)
            Me.columntm_hours = New Global.System.Data.DataColumn("tm_hours", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_hours)
            Me.columntm_status = New Global.System.Data.DataColumn("tm_status", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_status)
            Me.columnem_export = New Global.System.Data.DataColumn("em_export", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_export)
            Me.columntm_note = New Global.System.Data.DataColumn("tm_note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_note)
            Me.columntm_apptag = New Global.System.Data.DataColumn("tm_apptag", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_apptag)
            Me.columnem_wcadp = New Global.System.Data.DataColumn("em_wcadp", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_wcadp)
            Me.columntm_desc = New Global.System.Data.DataColumn("tm_desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_desc)
            Me.columntm_mgrchk = New Global.System.Data.DataColumn("tm_mgrchk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_mgrchk)
            Me.columntm_mgrts = New Global.System.Data.DataColumn("tm_mgrts", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntm_mgrts)
            Me.columnem_export1 = New Global.System.Data.DataColumn("em_export1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_export1)
            Me.columnem_wcid = New Global.System.Data.DataColumn("em_wcid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_wcid)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columntm_tid, Me.columntm_wcid, Me.columntm_hours}, true))
            Me.columntm_tid.AllowDBNull = false
            Me.columntm_eid.AllowDBNull = false
            Me.columntm_eid.DefaultValue = CType(0,Long)
            Me.columntm_in.DefaultValue = CType(time_cardDataTable.columntm_in_defaultValue,Object)
            Me.columntm_out.DefaultValue = CType(time_cardDataTable.columntm_out_defaultValue,Object)
            Me.columntm_date.AllowDBNull = false
            Me.columntm_type.AllowDBNull = false
            Me.columntm_wcid.AllowDBNull = false
            Me.columntm_wcid.MaxLength = 10
            Me.columnwm_desc.AllowDBNull = false
            Me.columnwm_desc.MaxLength = 45
            Me.columntm_hours.AllowDBNull = false
            Me.columntm_status.AllowDBNull = false
            Me.columnem_export.AllowDBNull = false
            Me.columnem_export.DefaultValue = CType(0,Long)
            Me.columntm_note.AllowDBNull = false
            Me.columntm_note.MaxLength = 250
            Me.columnem_wcadp.AllowDBNull = false
            Me.columntm_desc.AllowDBNull = false
            Me.columntm_desc.MaxLength = 45
            Me.columntm_mgrchk.DefaultValue = CType("0",String)
            Me.columntm_mgrchk.MaxLength = 7
            Me.columntm_mgrts.AllowDBNull = false
            Me.columntm_mgrts.DefaultValue = CType(time_cardDataTable.columntm_mgrts_defaultValue,Object)
            Me.columnem_export1.AllowDBNull = false
            Me.columnem_export1.Caption = "em_export"
            Me.columnem_wcid.AllowDBNull = false
            Me.columnem_wcid.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Newtime_cardRow() As time_cardRow
            Return CType(Me.NewRow,time_cardRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New time_cardRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(time_cardRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent time_cardRowChanged(Me, New time_cardRowChangeEvent(CType(e.Row,time_cardRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent time_cardRowChanging(Me, New time_cardRowChangeEvent(CType(e.Row,time_cardRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent time_cardRowDeleted(Me, New time_cardRowChangeEvent(CType(e.Row,time_cardRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent time_cardRowDeleting(Me, New time_cardRowChangeEvent(CType(e.Row,time_cardRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Removetime_cardRow(ByVal row As time_cardRow)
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
            attribute2.FixedValue = "time_cardDataTable"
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
    Partial Public Class time_offDataTable
        Inherits Global.System.Data.TypedTableBase(Of time_offRow)
        
        Private columntm_tid As Global.System.Data.DataColumn
        
        Private columntm_eid As Global.System.Data.DataColumn
        
        Private columntm_in As Global.System.Data.DataColumn
        
        Private columntm_out As Global.System.Data.DataColumn
        
        Private columntm_date As Global.System.Data.DataColumn
        
        Private columntm_type As Global.System.Data.DataColumn
        
        Private columntm_wcid As Global.System.Data.DataColumn
        
        Private columntt_toid As Global.System.Data.DataColumn
        
        Private columntt_desc As Global.System.Data.DataColumn
        
        Private columntm_hours As Global.System.Data.DataColumn
        
        Private columntm_status As Global.System.Data.DataColumn
        
        Private columntm_note As Global.System.Data.DataColumn
        
        Private columntt_type As Global.System.Data.DataColumn
        
        Private columnem_export As Global.System.Data.DataColumn
        
        Private columnem_wcadp As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "time_off"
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
        Public ReadOnly Property tm_tidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntm_tid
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
        Public ReadOnly Property tm_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntm_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tm_typeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntm_type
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
        Public ReadOnly Property tt_toidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntt_toid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tt_descColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntt_desc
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
        Public ReadOnly Property tm_statusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntm_status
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
        Public ReadOnly Property tt_typeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntt_type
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As time_offRow
            Get
                Return CType(Me.Rows(index),time_offRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event time_offRowChanging As time_offRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event time_offRowChanged As time_offRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event time_offRowDeleting As time_offRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event time_offRowDeleted As time_offRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub Addtime_offRow(ByVal row As time_offRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function Addtime_offRow( _
                    ByVal tm_tid As Long,  _
                    ByVal tm_eid As Long,  _
                    ByVal tm_in As Date,  _
                    ByVal tm_out As Date,  _
                    ByVal tm_date As Date,  _
                    ByVal tm_type As Byte,  _
                    ByVal tm_wcid As String,  _
                    ByVal tt_toid As Long,  _
                    ByVal tt_desc As String,  _
                    ByVal tm_hours As Double,  _
                    ByVal tm_status As Byte,  _
                    ByVal tm_note As String,  _
                    ByVal tt_type As Byte,  _
                    ByVal em_export As String,  _
                    ByVal em_wcadp As Short) As time_offRow
            Dim rowtime_offRow As time_offRow = CType(Me.NewRow,time_offRow)
            Dim columnValuesArray() As Object = New Object() {tm_tid, tm_eid, tm_in, tm_out, tm_date, tm_type, tm_wcid, tt_toid, tt_desc, tm_hours, tm_status, tm_note, tt_type, em_export, em_wcadp}
            rowtime_offRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtime_offRow)
            Return rowtime_offRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindBytm_tidtt_toid(ByVal tm_tid As Long, ByVal tt_toid As Long) As time_offRow
            Return CType(Me.Rows.Find(New Object() {tm_tid, tt_toid}),time_offRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As time_offDataTable = CType(MyBase.Clone,time_offDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New time_offDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columntm_tid = MyBase.Columns("tm_tid")
            Me.columntm_eid = MyBase.Columns("tm_eid")
            Me.columntm_in = MyBase.Columns("tm_in")
            Me.columntm_out = MyBase.Columns("tm_out")
            Me.columntm_date = MyBase.Columns("tm_date")
            Me.columntm_type = MyBase.Columns("tm_type")
            Me.columntm_wcid = MyBase.Columns("tm_wcid")
            Me.columntt_toid = MyBase.Columns("tt_toid")
            Me.columntt_desc = MyBase.Columns("tt_desc")
            Me.columntm_hours = MyBase.Columns("tm_hours")
            Me.columntm_status = MyBase.Columns("tm_status")
            Me.columntm_note = MyBase.Columns("tm_note")
            Me.columntt_type = MyBase.Columns("tt_type")
            Me.columnem_export = MyBase.Columns("em_export")
            Me.columnem_wcadp = MyBase.Columns("em_wcadp")
        End Sub
        
    End Class
    
End Class
