Option Strict Off
Option Explicit On

Partial Public Class MySQL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class employee_masterDataTable
        Inherits Global.System.Data.TypedTableBase(Of employee_masterRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property em_jabberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnem_jabber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property em_alloweditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnem_allowedit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property em_hrmgrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnem_hrmgr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property em_remoteaccessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnem_remoteaccess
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
        Public ReadOnly Property em_emppColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnem_empp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property em_autotimeoffColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnem_autotimeoff
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property em_autohoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnem_autohours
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As employee_masterRow
            Get
                Return CType(Me.Rows(index),employee_masterRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub Addemployee_masterRow(ByVal row As employee_masterRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function Addemployee_masterRow(ByVal em_eid As Long, ByVal em_active As Short, ByVal em_email As String, ByVal em_password As String, ByVal em_firstname As String, ByVal em_lastname As String, ByVal em_doh As Date, ByVal em_admin As Short, ByVal em_superuser As Short, ByVal em_wcid As String, ByVal em_card As String, ByVal em_jabber As Byte, ByVal em_allowedit As Byte, ByVal em_hrmgr As Short, ByVal em_remoteaccess As Short, ByVal em_wcadp As Short, ByVal em_empp As String, ByVal em_autotimeoff As Short, ByVal em_autohours As Double, ByVal em_export As Integer) As employee_masterRow
            Dim rowemployee_masterRow As employee_masterRow = CType(Me.NewRow,employee_masterRow)
            Dim columnValuesArray() As Object = New Object() {em_eid, em_active, em_email, em_password, em_firstname, em_lastname, em_doh, em_admin, em_superuser, em_wcid, em_card, em_jabber, em_allowedit, em_hrmgr, em_remoteaccess, em_wcadp, em_empp, em_autotimeoff, em_autohours, em_export}
            rowemployee_masterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowemployee_masterRow)
            Return rowemployee_masterRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByem_eid(ByVal em_eid As Long) As employee_masterRow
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
            Me.columnem_email = MyBase.Columns("em_email")
            Me.columnem_password = MyBase.Columns("em_password")
            Me.columnem_firstname = MyBase.Columns("em_firstname")
            Me.columnem_lastname = MyBase.Columns("em_lastname")
            Me.columnem_doh = MyBase.Columns("em_doh")
            Me.columnem_admin = MyBase.Columns("em_admin")
            Me.columnem_superuser = MyBase.Columns("em_superuser")
            Me.columnem_wcid = MyBase.Columns("em_wcid")
            Me.columnem_card = MyBase.Columns("em_card")
            Me.columnem_jabber = MyBase.Columns("em_jabber")
            Me.columnem_allowedit = MyBase.Columns("em_allowedit")
            Me.columnem_hrmgr = MyBase.Columns("em_hrmgr")
            Me.columnem_remoteaccess = MyBase.Columns("em_remoteaccess")
            Me.columnem_wcadp = MyBase.Columns("em_wcadp")
            Me.columnem_empp = MyBase.Columns("em_empp")
            Me.columnem_autotimeoff = MyBase.Columns("em_autotimeoff")
            Me.columnem_autohours = MyBase.Columns("em_autohours")
            Me.columnem_export = MyBase.Columns("em_export")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnem_eid = New Global.System.Data.DataColumn("em_eid", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_eid)
            Me.columnem_active = New Global.System.Data.DataColumn("em_active", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_active)
            Me.columnem_email = New Global.System.Data.DataColumn("em_email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_email)
            Me.columnem_password = New Global.System.Data.DataColumn("em_password", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_password)
            Me.columnem_firstname = New Global.System.Data.DataColumn("em_firstname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_firstname)
            Me.columnem_lastname = New Global.System.Data.DataColumn("em_lastname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_lastname)
            Me.columnem_doh = New Global.System.Data.DataColumn("em_doh", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_doh)
            Me.columnem_admin = New Global.System.Data.DataColumn("em_admin", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_admin)
            Me.columnem_superuser = New Global.System.Data.DataColumn("em_superuser", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_superuser)
            Me.columnem_wcid = New Global.System.Data.DataColumn("em_wcid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_wcid)
            Me.columnem_card = New Global.System.Data.DataColumn("em_card", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_card)
            Me.columnem_jabber = New Global.System.Data.DataColumn("em_jabber", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_jabber)
            Me.columnem_allowedit = New Global.System.Data.DataColumn("em_allowedit", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_allowedit)
            Me.columnem_hrmgr = New Global.System.Data.DataColumn("em_hrmgr", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_hrmgr)
            Me.columnem_remoteaccess = New Global.System.Data.DataColumn("em_remoteaccess", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_remoteaccess)
            Me.columnem_wcadp = New Global.System.Data.DataColumn("em_wcadp", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_wcadp)
            Me.columnem_empp = New Global.System.Data.DataColumn("em_empp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_empp)
            Me.columnem_autotimeoff = New Global.System.Data.DataColumn("em_autotimeoff", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_autotimeoff)
            Me.columnem_autohours = New Global.System.Data.DataColumn("em_autohours", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_autohours)
            Me.columnem_export = New Global.System.Data.DataColumn("em_export", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnem_export)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnem_eid}, true))
            Me.columnem_eid.AllowDBNull = false
            Me.columnem_eid.Unique = true
            Me.columnem_active.AllowDBNull = false
            Me.columnem_email.AllowDBNull = false
            Me.columnem_email.MaxLength = 45
            Me.columnem_password.AllowDBNull = false
            Me.columnem_password.MaxLength = 20
            Me.columnem_firstname.AllowDBNull = false
            Me.columnem_firstname.MaxLength = 15
            Me.columnem_lastname.AllowDBNull = false
            Me.columnem_lastname.MaxLength = 25
            Me.columnem_doh.AllowDBNull = false
            Me.columnem_admin.AllowDBNull = false
            Me.columnem_superuser.AllowDBNull = false
            Me.columnem_wcid.AllowDBNull = false
            Me.columnem_wcid.MaxLength = 10
            Me.columnem_card.AllowDBNull = false
            Me.columnem_card.MaxLength = 25
            Me.columnem_jabber.AllowDBNull = false
            Me.columnem_allowedit.AllowDBNull = false
            Me.columnem_hrmgr.AllowDBNull = false
            Me.columnem_remoteaccess.AllowDBNull = false
            Me.columnem_wcadp.AllowDBNull = false
            Me.columnem_empp.AllowDBNull = false
            Me.columnem_empp.MaxLength = 1
            Me.columnem_autotimeoff.AllowDBNull = false
            Me.columnem_autohours.AllowDBNull = false
            Me.columnem_export.AllowDBNull = false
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
    Partial Public Class timeoff_typesDataTable
        Inherits Global.System.Data.TypedTableBase(Of timeoff_typesRow)
        
        Private columntt_toid As Global.System.Data.DataColumn
        
        Private columntt_desc As Global.System.Data.DataColumn
        
        Private columntt_overtime As Global.System.Data.DataColumn
        
        Private columntt_status As Global.System.Data.DataColumn
        
        Private columntt_type As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "timeoff_types"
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
        Public ReadOnly Property tt_overtimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntt_overtime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property tt_statusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntt_status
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As timeoff_typesRow
            Get
                Return CType(Me.Rows(index),timeoff_typesRow)
            End Get
        End Property
        
    End Class
    
End Class
