Partial Public Class MySQL
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class time_cardRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_mgrts() As Date
            Get
                Return CType(Me(Me.tabletime_card.tm_mgrtsColumn),Date)
            End Get
            Set
                Me(Me.tabletime_card.tm_mgrtsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_export1() As Integer
            Get
                Return CType(Me(Me.tabletime_card.em_export1Column),Integer)
            End Get
            Set
                Me(Me.tabletime_card.em_export1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_wcid() As String
            Get
                Return CType(Me(Me.tabletime_card.em_wcidColumn),String)
            End Get
            Set
                Me(Me.tabletime_card.em_wcidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Istm_inNull() As Boolean
            Return Me.IsNull(Me.tabletime_card.tm_inColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Settm_inNull()
            Me(Me.tabletime_card.tm_inColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Istm_outNull() As Boolean
            Return Me.IsNull(Me.tabletime_card.tm_outColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Settm_outNull()
            Me(Me.tabletime_card.tm_outColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Istm_apptagNull() As Boolean
            Return Me.IsNull(Me.tabletime_card.tm_apptagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Settm_apptagNull()
            Me(Me.tabletime_card.tm_apptagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Istm_mgrchkNull() As Boolean
            Return Me.IsNull(Me.tabletime_card.tm_mgrchkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Settm_mgrchkNull()
            Me(Me.tabletime_card.tm_mgrchkColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class time_offRow
        Inherits Global.System.Data.DataRow
        
        Private tabletime_off As time_offDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletime_off = CType(Me.Table,time_offDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_tid() As Long
            Get
                Return CType(Me(Me.tabletime_off.tm_tidColumn),Long)
            End Get
            Set
                Me(Me.tabletime_off.tm_tidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_eid() As Long
            Get
                Return CType(Me(Me.tabletime_off.tm_eidColumn),Long)
            End Get
            Set
                Me(Me.tabletime_off.tm_eidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_in() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletime_off.tm_inColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tm_in' in table 'time_off' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletime_off.tm_inColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_out() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletime_off.tm_outColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tm_out' in table 'time_off' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletime_off.tm_outColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_date() As Date
            Get
                Return CType(Me(Me.tabletime_off.tm_dateColumn),Date)
            End Get
            Set
                Me(Me.tabletime_off.tm_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_type() As Byte
            Get
                Return CType(Me(Me.tabletime_off.tm_typeColumn),Byte)
            End Get
            Set
                Me(Me.tabletime_off.tm_typeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_wcid() As String
            Get
                Return CType(Me(Me.tabletime_off.tm_wcidColumn),String)
            End Get
            Set
                Me(Me.tabletime_off.tm_wcidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tt_toid() As Long
            Get
                Return CType(Me(Me.tabletime_off.tt_toidColumn),Long)
            End Get
            Set
                Me(Me.tabletime_off.tt_toidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tt_desc() As String
            Get
                Return CType(Me(Me.tabletime_off.tt_descColumn),String)
            End Get
            Set
                Me(Me.tabletime_off.tt_descColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_hours() As Double
            Get
                Return CType(Me(Me.tabletime_off.tm_hoursColumn),Double)
            End Get
            Set
                Me(Me.tabletime_off.tm_hoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_status() As Byte
            Get
                Return CType(Me(Me.tabletime_off.tm_statusColumn),Byte)
            End Get
            Set
                Me(Me.tabletime_off.tm_statusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_note() As String
            Get
                Return CType(Me(Me.tabletime_off.tm_noteColumn),String)
            End Get
            Set
                Me(Me.tabletime_off.tm_noteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tt_type() As Byte
            Get
                Return CType(Me(Me.tabletime_off.tt_typeColumn),Byte)
            End Get
            Set
                Me(Me.tabletime_off.tt_typeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_export() As String
            Get
                Return CType(Me(Me.tabletime_off.em_exportColumn),String)
            End Get
            Set
                Me(Me.tabletime_off.em_exportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property em_wcadp() As Short
            Get
                Return CType(Me(Me.tabletime_off.em_wcadpColumn),Short)
            End Get
            Set
                Me(Me.tabletime_off.em_wcadpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Istm_inNull() As Boolean
            Return Me.IsNull(Me.tabletime_off.tm_inColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Settm_inNull()
            Me(Me.tabletime_off.tm_inColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Istm_outNull() As Boolean
            Return Me.IsNull(Me.tabletime_off.tm_outColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Settm_outNull()
            Me(Me.tabletime_off.tm_outColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class constantsRow
        Inherits Global.System.Data.DataRow
        
        Private tableconstants As constantsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableconstants = CType(Me.Table,constantsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_id() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableconstants.cn_idColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cn_id' in table 'constants' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableconstants.cn_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_status() As Byte
            Get
                Return CType(Me(Me.tableconstants.cn_statusColumn),Byte)
            End Get
            Set
                Me(Me.tableconstants.cn_statusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_company() As String
            Get
                Return CType(Me(Me.tableconstants.cn_companyColumn),String)
            End Get
            Set
                Me(Me.tableconstants.cn_companyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_cfname() As String
            Get
                Return CType(Me(Me.tableconstants.cn_cfnameColumn),String)
            End Get
            Set
                Me(Me.tableconstants.cn_cfnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_clname() As String
            Get
                Return CType(Me(Me.tableconstants.cn_clnameColumn),String)
            End Get
            Set
                Me(Me.tableconstants.cn_clnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_cemail() As String
            Get
                Return CType(Me(Me.tableconstants.cn_cemailColumn),String)
            End Get
            Set
                Me(Me.tableconstants.cn_cemailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_address1() As String
            Get
                Return CType(Me(Me.tableconstants.cn_address1Column),String)
            End Get
            Set
                Me(Me.tableconstants.cn_address1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_address2() As String
            Get
                Return CType(Me(Me.tableconstants.cn_address2Column),String)
            End Get
            Set
                Me(Me.tableconstants.cn_address2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_address3() As String
            Get
                Return CType(Me(Me.tableconstants.cn_address3Column),String)
            End Get
            Set
                Me(Me.tableconstants.cn_address3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_city() As String
            Get
                Return CType(Me(Me.tableconstants.cn_cityColumn),String)
            End Get
            Set
                Me(Me.tableconstants.cn_cityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_state() As String
            Get
                Return CType(Me(Me.tableconstants.cn_stateColumn),String)
            End Get
            Set
                Me(Me.tableconstants.cn_stateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_zipcode() As String
            Get
                Return CType(Me(Me.tableconstants.cn_zipcodeColumn),String)
            End Get
            Set
                Me(Me.tableconstants.cn_zipcodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_phone() As String
            Get
                Return CType(Me(Me.tableconstants.cn_phoneColumn),String)
            End Get
            Set
                Me(Me.tableconstants.cn_phoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_fax() As String
            Get
                Return CType(Me(Me.tableconstants.cn_faxColumn),String)
            End Get
            Set
                Me(Me.tableconstants.cn_faxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_url() As String
            Get
                Return CType(Me(Me.tableconstants.cn_urlColumn),String)
            End Get
            Set
                Me(Me.tableconstants.cn_urlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_offset() As Short
            Get
                Return CType(Me(Me.tableconstants.cn_offsetColumn),Short)
            End Get
            Set
                Me(Me.tableconstants.cn_offsetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_dst() As Short
            Get
                Return CType(Me(Me.tableconstants.cn_dstColumn),Short)
            End Get
            Set
                Me(Me.tableconstants.cn_dstColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_date() As Date
            Get
                Return CType(Me(Me.tableconstants.cn_dateColumn),Date)
            End Get
            Set
                Me(Me.tableconstants.cn_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_othours() As Long
            Get
                Return CType(Me(Me.tableconstants.cn_othoursColumn),Long)
            End Get
            Set
                Me(Me.tableconstants.cn_othoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_ottype() As String
            Get
                Return CType(Me(Me.tableconstants.cn_ottypeColumn),String)
            End Get
            Set
                Me(Me.tableconstants.cn_ottypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property cn_round() As Short
            Get
                Return CType(Me(Me.tableconstants.cn_roundColumn),Short)
            End Get
            Set
                Me(Me.tableconstants.cn_roundColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Iscn_idNull() As Boolean
            Return Me.IsNull(Me.tableconstants.cn_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setcn_idNull()
            Me(Me.tableconstants.cn_idColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class overtimeRow
        Inherits Global.System.Data.DataRow
        
        Private tableovertime As overtimeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableovertime = CType(Me.Table,overtimeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_tid() As Long
            Get
                Return CType(Me(Me.tableovertime.tm_tidColumn),Long)
            End Get
            Set
                Me(Me.tableovertime.tm_tidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_eid() As Long
            Get
                Return CType(Me(Me.tableovertime.tm_eidColumn),Long)
            End Get
            Set
                Me(Me.tableovertime.tm_eidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_in() As Date
            Get
                Try 
                    Return CType(Me(Me.tableovertime.tm_inColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tm_in' in table 'overtime' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableovertime.tm_inColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_out() As Date
            Get
                Try 
                    Return CType(Me(Me.tableovertime.tm_outColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tm_out' in table 'overtime' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableovertime.tm_outColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_date() As Date
            Get
                Return CType(Me(Me.tableovertime.tm_dateColumn),Date)
            End Get
            Set
                Me(Me.tableovertime.tm_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_type() As Byte
            Get
                Return CType(Me(Me.tableovertime.tm_typeColumn),Byte)
            End Get
            Set
                Me(Me.tableovertime.tm_typeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_wcid() As String
            Get
                Return CType(Me(Me.tableovertime.tm_wcidColumn),String)
            End Get
            Set
                Me(Me.tableovertime.tm_wcidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_toid() As Long
            Get
                Return CType(Me(Me.tableovertime.tm_toidColumn),Long)
            End Get
            Set
                Me(Me.tableovertime.tm_toidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_hours() As Double
            Get
                Return CType(Me(Me.tableovertime.tm_hoursColumn),Double)
            End Get
            Set
                Me(Me.tableovertime.tm_hoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_status() As Byte
            Get
                Return CType(Me(Me.tableovertime.tm_statusColumn),Byte)
            End Get
            Set
                Me(Me.tableovertime.tm_statusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tm_note() As String
            Get
                Return CType(Me(Me.tableovertime.tm_noteColumn),String)
            End Get
            Set
                Me(Me.tableovertime.tm_noteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Istm_inNull() As Boolean
            Return Me.IsNull(Me.tableovertime.tm_inColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Settm_inNull()
            Me(Me.tableovertime.tm_inColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Istm_outNull() As Boolean
            Return Me.IsNull(Me.tableovertime.tm_outColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Settm_outNull()
            Me(Me.tableovertime.tm_outColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class time_defaultRow
        Inherits Global.System.Data.DataRow
        
        Private tabletime_default As time_defaultDataTable
        
    End Class
    
End Class
