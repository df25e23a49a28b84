Partial Public Class Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class employee_masterDataTable
        Inherits Global.System.Data.TypedTableBase(Of employee_masterRow)
        
        Private columnem_eid As Global.System.Data.DataColumn
        
        Private columnem_active As Global.System.Data.DataColumn
        
        Private columnem_firstname As Global.System.Data.DataColumn
        
        Private columnem_lastname As Global.System.Data.DataColumn
        
        Private columnem_name As Global.System.Data.DataColumn
        
        Private columnem_export As Global.System.Data.DataColumn
        
        Private columnem_wcadp As Global.System.Data.DataColumn
        
        Private columnem_wcid As Global.System.Data.DataColumn
        
        Private columnem_ftpt As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event employee_masterRowDeleted As employee_masterRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub Addemployee_masterRow(ByVal row As employee_masterRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function Addemployee_masterRow(ByVal em_eid As Integer, ByVal em_active As Short, ByVal em_firstname As String, ByVal em_lastname As String, ByVal em_name As String, ByVal em_export As Integer, ByVal em_wcadp As Short, ByVal em_wcid As String, ByVal em_ftpt As String) As employee_masterRow
            Dim rowemployee_masterRow As employee_masterRow = CType(Me.NewRow,employee_masterRow)
            Dim columnValuesArray() As Object = New Object() {em_eid, em_active, em_firstname, em_lastname, em_name, em_export, em_wcadp, em_wcid, em_ftpt}
            rowemployee_masterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowemployee_masterRow)
            Return rowemployee_masterRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByem_eid(ByVal em_eid As Integer) As employee_masterRow
            Return CType(Me.Rows.Find(New Object() {em_eid}),employee_masterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As employee_masterDataTable = CType(MyBase.Clone,employee_masterDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New employee_masterDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnem_eid = MyBase.Columns("em_eid")
            Me.columnem_active = MyBase.Columns("em_active")
            Me.columnem_firstname = MyBase.Columns("em_firstname")
            Me.columnem_lastname = MyBase.Columns("em_lastname")
            Me.columnem_name = MyBase.Columns("em_name")
            Me.columnem_export = MyBase.Columns("em_export")
            Me.columnem_wcadp = MyBase.Columns("em_wcadp")
            Me.columnem_wcid = MyBase.Columns("em_wcid")
            Me.columnem_ftpt = MyBase.Columns("em_ftpt")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnem_eid = New Global.System.Data.DataColumn("em_eid", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_eid)
            Me.columnem_active = New Global.System.Data.DataColumn("em_active", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_active)
            Me.columnem_firstname = New Global.System.Data.DataColumn("em_firstname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_firstname)
            Me.columnem_lastname = New Global.System.Data.DataColumn("em_lastname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_lastname)
            Me.columnem_name = New Global.System.Data.DataColumn("em_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_name)
            Me.columnem_export = New Global.System.Data.DataColumn("em_export", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_export)
            Me.columnem_wcadp = New Global.System.Data.DataColumn("em_wcadp", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_wcadp)
            Me.columnem_wcid = New Global.System.Data.DataColumn("em_wcid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_wcid)
            Me.columnem_ftpt = New Global.System.Data.DataColumn("em_ftpt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_ftpt)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnem_eid}, true))
            Me.columnem_eid.AllowDBNull = false
            Me.columnem_eid.Unique = true
            Me.columnem_active.DefaultValue = CType(0,Short)
            Me.columnem_firstname.DefaultValue = CType("",String)
            Me.columnem_firstname.MaxLength = 15
            Me.columnem_lastname.DefaultValue = CType("",String)
            Me.columnem_lastname.MaxLength = 25
            Me.columnem_name.MaxLength = 45
            Me.columnem_export.DefaultValue = CType(0,Integer)
            Me.columnem_wcid.MaxLength = 10
            Me.columnem_ftpt.DefaultValue = CType("",String)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Newemployee_masterRow() As employee_masterRow
            Return CType(Me.NewRow,employee_masterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New employee_masterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(employee_masterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.employee_masterRowChangedEvent) Is Nothing) Then
                RaiseEvent employee_masterRowChanged(Me, New employee_masterRowChangeEvent(CType(e.Row,employee_masterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.employee_masterRowChangingEvent) Is Nothing) Then
                RaiseEvent employee_masterRowChanging(Me, New employee_masterRowChangeEvent(CType(e.Row,employee_masterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.employee_masterRowDeletedEvent) Is Nothing) Then
                RaiseEvent employee_masterRowDeleted(Me, New employee_masterRowChangeEvent(CType(e.Row,employee_masterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.employee_masterRowDeletingEvent) Is Nothing) Then
                RaiseEvent employee_masterRowDeleting(Me, New employee_masterRowChangeEvent(CType(e.Row,employee_masterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Removeemployee_masterRow(ByVal row As employee_masterRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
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
            attribute2.FixedValue = "employee_masterDataTable"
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
        
        Private columnto_tid As Global.System.Data.DataColumn
        
        Private columnto_status As Global.System.Data.DataColumn
        
        Private columnto_eid As Global.System.Data.DataColumn
        
        Private columnto_toid As Global.System.Data.DataColumn
        
        Private columnto_desc As Global.System.Data.DataColumn
        
        Private columnto_date As Global.System.Data.DataColumn
        
        Private columnto_hours As Global.System.Data.DataColumn
        
        Private columnto_note As Global.System.Data.DataColumn
        
        Private columnto_type As Global.System.Data.DataColumn
        
        Private columnto_mgrchk As Global.System.Data.DataColumn
        
        Private columnto_mgrts As Global.System.Data.DataColumn
        
        Private columnto_lockout As Global.System.Data.DataColumn
        
        Private columnto_error As Global.System.Data.DataColumn
        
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
        Public ReadOnly Property to_tidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnto_tid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property to_statusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnto_status
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property to_eidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnto_eid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property to_toidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnto_toid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property to_descColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnto_desc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property to_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnto_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property to_hoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnto_hours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property to_noteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnto_note
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property to_typeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnto_type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property to_mgrchkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnto_mgrchk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property to_mgrtsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnto_mgrts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property to_lockoutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnto_lockout
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property to_errorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnto_error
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
        Public Overloads Function Addtime_offRow(ByVal to_tid As Integer, ByVal to_status As Short, ByVal to_eid As Integer, ByVal to_toid As Integer, ByVal to_desc As String, ByVal to_date As Date, ByVal to_hours As Double, ByVal to_note As String, ByVal to_type As Short, ByVal to_mgrchk As String, ByVal to_mgrts As String, ByVal to_lockout As Byte, ByVal to_error As Boolean) As time_offRow
            Dim rowtime_offRow As time_offRow = CType(Me.NewRow,time_offRow)
            Dim columnValuesArray() As Object = New Object() {to_tid, to_status, to_eid, to_toid, to_desc, to_date, to_hours, to_note, to_type, to_mgrchk, to_mgrts, to_lockout, to_error}
            rowtime_offRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtime_offRow)
            Return rowtime_offRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByto_tid(ByVal to_tid As Integer) As time_offRow
            Return CType(Me.Rows.Find(New Object() {to_tid}),time_offRow)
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
            Me.columnto_tid = MyBase.Columns("to_tid")
            Me.columnto_status = MyBase.Columns("to_status")
            Me.columnto_eid = MyBase.Columns("to_eid")
            Me.columnto_toid = MyBase.Columns("to_toid")
            Me.columnto_desc = MyBase.Columns("to_desc")
            Me.columnto_date = MyBase.Columns("to_date")
            Me.columnto_hours = MyBase.Columns("to_hours")
            Me.columnto_note = MyBase.Columns("to_note")
            Me.columnto_type = MyBase.Columns("to_type")
            Me.columnto_mgrchk = MyBase.Columns("to_mgrchk")
            Me.columnto_mgrts = MyBase.Columns("to_mgrts")
            Me.columnto_lockout = MyBase.Columns("to_lockout")
            Me.columnto_error = MyBase.Columns("to_error")
        End Sub
        
    End Class
    
End Class
