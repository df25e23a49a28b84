Option Strict Off
Option Explicit On

Partial Public Class MySQL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class pay_periodDataTable
        Inherits Global.System.Data.TypedTableBase(Of pay_periodRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Newpay_periodRow() As pay_periodRow
            Return CType(Me.NewRow,pay_periodRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New pay_periodRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(pay_periodRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.pay_periodRowChangedEvent) Is Nothing) Then
                RaiseEvent pay_periodRowChanged(Me, New pay_periodRowChangeEvent(CType(e.Row,pay_periodRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.pay_periodRowChangingEvent) Is Nothing) Then
                RaiseEvent pay_periodRowChanging(Me, New pay_periodRowChangeEvent(CType(e.Row,pay_periodRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.pay_periodRowDeletedEvent) Is Nothing) Then
                RaiseEvent pay_periodRowDeleted(Me, New pay_periodRowChangeEvent(CType(e.Row,pay_periodRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.pay_periodRowDeletingEvent) Is Nothing) Then
                RaiseEvent pay_periodRowDeleting(Me, New pay_periodRowChangeEvent(CType(e.Row,pay_periodRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Removepay_periodRow(ByVal row As pay_periodRow)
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
            attribute2.FixedValue = "pay_periodDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class employee_masterRow
        Inherits Global.System.Data.DataRow
        
        Private tableemployee_master As employee_masterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableemployee_master = CType(Me.Table,employee_masterDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_eid() As Long
            Get
                Return CType(Me(Me.tableemployee_master.em_eidColumn),Long)
            End Get
            Set
                Me(Me.tableemployee_master.em_eidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_active() As Short
            Get
                Return CType(Me(Me.tableemployee_master.em_activeColumn),Short)
            End Get
            Set
                Me(Me.tableemployee_master.em_activeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_email() As String
            Get
                Return CType(Me(Me.tableemployee_master.em_emailColumn),String)
            End Get
            Set
                Me(Me.tableemployee_master.em_emailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_password() As String
            Get
                Return CType(Me(Me.tableemployee_master.em_passwordColumn),String)
            End Get
            Set
                Me(Me.tableemployee_master.em_passwordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_firstname() As String
            Get
                Return CType(Me(Me.tableemployee_master.em_firstnameColumn),String)
            End Get
            Set
                Me(Me.tableemployee_master.em_firstnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_lastname() As String
            Get
                Return CType(Me(Me.tableemployee_master.em_lastnameColumn),String)
            End Get
            Set
                Me(Me.tableemployee_master.em_lastnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_doh() As Date
            Get
                Return CType(Me(Me.tableemployee_master.em_dohColumn),Date)
            End Get
            Set
                Me(Me.tableemployee_master.em_dohColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_admin() As Short
            Get
                Return CType(Me(Me.tableemployee_master.em_adminColumn),Short)
            End Get
            Set
                Me(Me.tableemployee_master.em_adminColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_superuser() As Short
            Get
                Return CType(Me(Me.tableemployee_master.em_superuserColumn),Short)
            End Get
            Set
                Me(Me.tableemployee_master.em_superuserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_wcid() As String
            Get
                Return CType(Me(Me.tableemployee_master.em_wcidColumn),String)
            End Get
            Set
                Me(Me.tableemployee_master.em_wcidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_card() As String
            Get
                Return CType(Me(Me.tableemployee_master.em_cardColumn),String)
            End Get
            Set
                Me(Me.tableemployee_master.em_cardColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_jabber() As Byte
            Get
                Return CType(Me(Me.tableemployee_master.em_jabberColumn),Byte)
            End Get
            Set
                Me(Me.tableemployee_master.em_jabberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_allowedit() As Byte
            Get
                Return CType(Me(Me.tableemployee_master.em_alloweditColumn),Byte)
            End Get
            Set
                Me(Me.tableemployee_master.em_alloweditColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_hrmgr() As Short
            Get
                Return CType(Me(Me.tableemployee_master.em_hrmgrColumn),Short)
            End Get
            Set
                Me(Me.tableemployee_master.em_hrmgrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_remoteaccess() As Short
            Get
                Return CType(Me(Me.tableemployee_master.em_remoteaccessColumn),Short)
            End Get
            Set
                Me(Me.tableemployee_master.em_remoteaccessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_wcadp() As Short
            Get
                Return CType(Me(Me.tableemployee_master.em_wcadpColumn),Short)
            End Get
            Set
                Me(Me.tableemployee_master.em_wcadpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_empp() As String
            Get
                Return CType(Me(Me.tableemployee_master.em_emppColumn),String)
            End Get
            Set
                Me(Me.tableemployee_master.em_emppColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_autotimeoff() As Short
            Get
                Return CType(Me(Me.tableemployee_master.em_autotimeoffColumn),Short)
            End Get
            Set
                Me(Me.tableemployee_master.em_autotimeoffColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_autohours() As Double
            Get
                Return CType(Me(Me.tableemployee_master.em_autohoursColumn),Double)
            End Get
            Set
                Me(Me.tableemployee_master.em_autohoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_export() As Integer
            Get
                Return CType(Me(Me.tableemployee_master.em_exportColumn),Integer)
            End Get
            Set
                Me(Me.tableemployee_master.em_exportColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class timeoff_typesRow
        Inherits Global.System.Data.DataRow
        
        Private tabletimeoff_types As timeoff_typesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletimeoff_types = CType(Me.Table,timeoff_typesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tt_toid() As Long
            Get
                Return CType(Me(Me.tabletimeoff_types.tt_toidColumn),Long)
            End Get
            Set
                Me(Me.tabletimeoff_types.tt_toidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tt_desc() As String
            Get
                Return CType(Me(Me.tabletimeoff_types.tt_descColumn),String)
            End Get
            Set
                Me(Me.tabletimeoff_types.tt_descColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tt_overtime() As Short
            Get
                Return CType(Me(Me.tabletimeoff_types.tt_overtimeColumn),Short)
            End Get
            Set
                Me(Me.tabletimeoff_types.tt_overtimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tt_status() As Byte
            Get
                Return CType(Me(Me.tabletimeoff_types.tt_statusColumn),Byte)
            End Get
            Set
                Me(Me.tabletimeoff_types.tt_statusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tt_type() As Byte
            Get
                Return CType(Me(Me.tabletimeoff_types.tt_typeColumn),Byte)
            End Get
            Set
                Me(Me.tabletimeoff_types.tt_typeColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class workcode_masterRow
        Inherits Global.System.Data.DataRow
        
        Private tableworkcode_master As workcode_masterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableworkcode_master = CType(Me.Table,workcode_masterDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property wm_wcid() As String
            Get
                Return CType(Me(Me.tableworkcode_master.wm_wcidColumn),String)
            End Get
            Set
                Me(Me.tableworkcode_master.wm_wcidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property wm_status() As Byte
            Get
                Return CType(Me(Me.tableworkcode_master.wm_statusColumn),Byte)
            End Get
            Set
                Me(Me.tableworkcode_master.wm_statusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property wm_desc() As String
            Get
                Return CType(Me(Me.tableworkcode_master.wm_descColumn),String)
            End Get
            Set
                Me(Me.tableworkcode_master.wm_descColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property wm_lunch() As Long
            Get
                Return CType(Me(Me.tableworkcode_master.wm_lunchColumn),Long)
            End Get
            Set
                Me(Me.tableworkcode_master.wm_lunchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property wm_hours() As Long
            Get
                Return CType(Me(Me.tableworkcode_master.wm_hoursColumn),Long)
            End Get
            Set
                Me(Me.tableworkcode_master.wm_hoursColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class time_cardRow
        Inherits Global.System.Data.DataRow
        
        Private tabletime_card As time_cardDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletime_card = CType(Me.Table,time_cardDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_tid() As Long
            Get
                Return CType(Me(Me.tabletime_card.tm_tidColumn),Long)
            End Get
            Set
                Me(Me.tabletime_card.tm_tidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_eid() As Long
            Get
                Return CType(Me(Me.tabletime_card.tm_eidColumn),Long)
            End Get
            Set
                Me(Me.tabletime_card.tm_eidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_in() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletime_card.tm_inColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tm_in' in table 'time_card' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletime_card.tm_inColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_out() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletime_card.tm_outColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tm_out' in table 'time_card' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletime_card.tm_outColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_date() As Date
            Get
                Return CType(Me(Me.tabletime_card.tm_dateColumn),Date)
            End Get
            Set
                Me(Me.tabletime_card.tm_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_type() As Byte
            Get
                Return CType(Me(Me.tabletime_card.tm_typeColumn),Byte)
            End Get
            Set
                Me(Me.tabletime_card.tm_typeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_wcid() As String
            Get
                Return CType(Me(Me.tabletime_card.tm_wcidColumn),String)
            End Get
            Set
                Me(Me.tabletime_card.tm_wcidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property wm_desc() As String
            Get
                Return CType(Me(Me.tabletime_card.wm_descColumn),String)
            End Get
            Set
                Me(Me.tabletime_card.wm_descColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_hours() As Double
            Get
                Return CType(Me(Me.tabletime_card.tm_hoursColumn),Double)
            End Get
            Set
                Me(Me.tabletime_card.tm_hoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_status() As Byte
            Get
                Return CType(Me(Me.tabletime_card.tm_statusColumn),Byte)
            End Get
            Set
                Me(Me.tabletime_card.tm_statusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_export() As Long
            Get
                Return CType(Me(Me.tabletime_card.em_exportColumn),Long)
            End Get
            Set
                Me(Me.tabletime_card.em_exportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_note() As String
            Get
                Return CType(Me(Me.tabletime_card.tm_noteColumn),String)
            End Get
            Set
                Me(Me.tabletime_card.tm_noteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_apptag() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletime_card.tm_apptagColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tm_apptag' in table 'time_card' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletime_card.tm_apptagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_wcadp() As Short
            Get
                Return CType(Me(Me.tabletime_card.em_wcadpColumn),Short)
            End Get
            Set
                Me(Me.tabletime_card.em_wcadpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_desc() As String
            Get
                Return CType(Me(Me.tabletime_card.tm_descColumn),String)
            End Get
            Set
                Me(Me.tabletime_card.tm_descColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_mgrchk() As String
            Get
                Try 
                    Return CType(Me(Me.tabletime_card.tm_mgrchkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tm_mgrchk' in table 'time_card' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletime_card.tm_mgrchkColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
