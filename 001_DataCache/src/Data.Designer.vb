'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("Data"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class Data
    Inherits Global.System.Data.DataSet
    
    Private tablesubordinates As subordinatesDataTable
    
    Private tableemployee_master As employee_masterDataTable
    
    Private tabletime_off As time_offDataTable
    
    Private tabletime_card As time_cardDataTable
    
    Private tableworkcode_master As workcode_masterDataTable
    
    Private tabletimeoff_types As timeoff_typesDataTable
    
    Private tabletotal_time As total_timeDataTable
    
    Private tabletime_master As time_masterDataTable
    
    Private tabletotals_employee As totals_employeeDataTable
    
    Private tabletotals_workcode As totals_workcodeDataTable
    
    Private tablepayroll_periods As payroll_periodsDataTable
    
    Private tablepunched_in As punched_inDataTable
    
    Private tabletime_changes As time_changesDataTable
    
    Private tabletime_default As time_defaultDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("subordinates")) Is Nothing) Then
                MyBase.Tables.Add(New subordinatesDataTable(ds.Tables("subordinates")))
            End If
            If (Not (ds.Tables("employee_master")) Is Nothing) Then
                MyBase.Tables.Add(New employee_masterDataTable(ds.Tables("employee_master")))
            End If
            If (Not (ds.Tables("time_off")) Is Nothing) Then
                MyBase.Tables.Add(New time_offDataTable(ds.Tables("time_off")))
            End If
            If (Not (ds.Tables("time_card")) Is Nothing) Then
                MyBase.Tables.Add(New time_cardDataTable(ds.Tables("time_card")))
            End If
            If (Not (ds.Tables("workcode_master")) Is Nothing) Then
                MyBase.Tables.Add(New workcode_masterDataTable(ds.Tables("workcode_master")))
            End If
            If (Not (ds.Tables("timeoff_types")) Is Nothing) Then
                MyBase.Tables.Add(New timeoff_typesDataTable(ds.Tables("timeoff_types")))
            End If
            If (Not (ds.Tables("total_time")) Is Nothing) Then
                MyBase.Tables.Add(New total_timeDataTable(ds.Tables("total_time")))
            End If
            If (Not (ds.Tables("time_master")) Is Nothing) Then
                MyBase.Tables.Add(New time_masterDataTable(ds.Tables("time_master")))
            End If
            If (Not (ds.Tables("totals_employee")) Is Nothing) Then
                MyBase.Tables.Add(New totals_employeeDataTable(ds.Tables("totals_employee")))
            End If
            If (Not (ds.Tables("totals_workcode")) Is Nothing) Then
                MyBase.Tables.Add(New totals_workcodeDataTable(ds.Tables("totals_workcode")))
            End If
            If (Not (ds.Tables("payroll_periods")) Is Nothing) Then
                MyBase.Tables.Add(New payroll_periodsDataTable(ds.Tables("payroll_periods")))
            End If
            If (Not (ds.Tables("punched_in")) Is Nothing) Then
                MyBase.Tables.Add(New punched_inDataTable(ds.Tables("punched_in")))
            End If
            If (Not (ds.Tables("time_changes")) Is Nothing) Then
                MyBase.Tables.Add(New time_changesDataTable(ds.Tables("time_changes")))
            End If
            If (Not (ds.Tables("time_default")) Is Nothing) Then
                MyBase.Tables.Add(New time_defaultDataTable(ds.Tables("time_default")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property subordinates() As subordinatesDataTable
        Get
            Return Me.tablesubordinates
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property employee_master() As employee_masterDataTable
        Get
            Return Me.tableemployee_master
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property time_off() As time_offDataTable
        Get
            Return Me.tabletime_off
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property time_card() As time_cardDataTable
        Get
            Return Me.tabletime_card
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property workcode_master() As workcode_masterDataTable
        Get
            Return Me.tableworkcode_master
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property timeoff_types() As timeoff_typesDataTable
        Get
            Return Me.tabletimeoff_types
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property total_time() As total_timeDataTable
        Get
            Return Me.tabletotal_time
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property time_master() As time_masterDataTable
        Get
            Return Me.tabletime_master
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property totals_employee() As totals_employeeDataTable
        Get
            Return Me.tabletotals_employee
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property totals_workcode() As totals_workcodeDataTable
        Get
            Return Me.tabletotals_workcode
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property payroll_periods() As payroll_periodsDataTable
        Get
            Return Me.tablepayroll_periods
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property punched_in() As punched_inDataTable
        Get
            Return Me.tablepunched_in
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property time_changes() As time_changesDataTable
        Get
            Return Me.tabletime_changes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property time_default() As time_defaultDataTable
        Get
            Return Me.tabletime_default
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As Data = CType(MyBase.Clone,Data)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("subordinates")) Is Nothing) Then
                MyBase.Tables.Add(New subordinatesDataTable(ds.Tables("subordinates")))
            End If
            If (Not (ds.Tables("employee_master")) Is Nothing) Then
                MyBase.Tables.Add(New employee_masterDataTable(ds.Tables("employee_master")))
            End If
            If (Not (ds.Tables("time_off")) Is Nothing) Then
                MyBase.Tables.Add(New time_offDataTable(ds.Tables("time_off")))
            End If
            If (Not (ds.Tables("time_card")) Is Nothing) Then
                MyBase.Tables.Add(New time_cardDataTable(ds.Tables("time_card")))
            End If
            If (Not (ds.Tables("workcode_master")) Is Nothing) Then
                MyBase.Tables.Add(New workcode_masterDataTable(ds.Tables("workcode_master")))
            End If
            If (Not (ds.Tables("timeoff_types")) Is Nothing) Then
                MyBase.Tables.Add(New timeoff_typesDataTable(ds.Tables("timeoff_types")))
            End If
            If (Not (ds.Tables("total_time")) Is Nothing) Then
                MyBase.Tables.Add(New total_timeDataTable(ds.Tables("total_time")))
            End If
            If (Not (ds.Tables("time_master")) Is Nothing) Then
                MyBase.Tables.Add(New time_masterDataTable(ds.Tables("time_master")))
            End If
            If (Not (ds.Tables("totals_employee")) Is Nothing) Then
                MyBase.Tables.Add(New totals_employeeDataTable(ds.Tables("totals_employee")))
            End If
            If (Not (ds.Tables("totals_workcode")) Is Nothing) Then
                MyBase.Tables.Add(New totals_workcodeDataTable(ds.Tables("totals_workcode")))
            End If
            If (Not (ds.Tables("payroll_periods")) Is Nothing) Then
                MyBase.Tables.Add(New payroll_periodsDataTable(ds.Tables("payroll_periods")))
            End If
            If (Not (ds.Tables("punched_in")) Is Nothing) Then
                MyBase.Tables.Add(New punched_inDataTable(ds.Tables("punched_in")))
            End If
            If (Not (ds.Tables("time_changes")) Is Nothing) Then
                MyBase.Tables.Add(New time_changesDataTable(ds.Tables("time_changes")))
            End If
            If (Not (ds.Tables("time_default")) Is Nothing) Then
                MyBase.Tables.Add(New time_defaultDataTable(ds.Tables("time_default")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablesubordinates = CType(MyBase.Tables("subordinates"),subordinatesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablesubordinates) Is Nothing) Then
                Me.tablesubordinates.InitVars
            End If
        End If
        Me.tableemployee_master = CType(MyBase.Tables("employee_master"),employee_masterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableemployee_master) Is Nothing) Then
                Me.tableemployee_master.InitVars
            End If
        End If
        Me.tabletime_off = CType(MyBase.Tables("time_off"),time_offDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletime_off) Is Nothing) Then
                Me.tabletime_off.InitVars
            End If
        End If
        Me.tabletime_card = CType(MyBase.Tables("time_card"),time_cardDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletime_card) Is Nothing) Then
                Me.tabletime_card.InitVars
            End If
        End If
        Me.tableworkcode_master = CType(MyBase.Tables("workcode_master"),workcode_masterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableworkcode_master) Is Nothing) Then
                Me.tableworkcode_master.InitVars
            End If
        End If
        Me.tabletimeoff_types = CType(MyBase.Tables("timeoff_types"),timeoff_typesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletimeoff_types) Is Nothing) Then
                Me.tabletimeoff_types.InitVars
            End If
        End If
        Me.tabletotal_time = CType(MyBase.Tables("total_time"),total_timeDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletotal_time) Is Nothing) Then
                Me.tabletotal_time.InitVars
            End If
        End If
        Me.tabletime_master = CType(MyBase.Tables("time_master"),time_masterDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletime_master) Is Nothing) Then
                Me.tabletime_master.InitVars
            End If
        End If
        Me.tabletotals_employee = CType(MyBase.Tables("totals_employee"),totals_employeeDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletotals_employee) Is Nothing) Then
                Me.tabletotals_employee.InitVars
            End If
        End If
        Me.tabletotals_workcode = CType(MyBase.Tables("totals_workcode"),totals_workcodeDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletotals_workcode) Is Nothing) Then
                Me.tabletotals_workcode.InitVars
            End If
        End If
        Me.tablepayroll_periods = CType(MyBase.Tables("payroll_periods"),payroll_periodsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepayroll_periods) Is Nothing) Then
                Me.tablepayroll_periods.InitVars
            End If
        End If
        Me.tablepunched_in = CType(MyBase.Tables("punched_in"),punched_inDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepunched_in) Is Nothing) Then
                Me.tablepunched_in.InitVars
            End If
        End If
        Me.tabletime_changes = CType(MyBase.Tables("time_changes"),time_changesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletime_changes) Is Nothing) Then
                Me.tabletime_changes.InitVars
            End If
        End If
        Me.tabletime_default = CType(MyBase.Tables("time_default"),time_defaultDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletime_default) Is Nothing) Then
                Me.tabletime_default.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "Data"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/Data.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablesubordinates = New subordinatesDataTable()
        MyBase.Tables.Add(Me.tablesubordinates)
        Me.tableemployee_master = New employee_masterDataTable()
        MyBase.Tables.Add(Me.tableemployee_master)
        Me.tabletime_off = New time_offDataTable()
        MyBase.Tables.Add(Me.tabletime_off)
        Me.tabletime_card = New time_cardDataTable()
        MyBase.Tables.Add(Me.tabletime_card)
        Me.tableworkcode_master = New workcode_masterDataTable()
        MyBase.Tables.Add(Me.tableworkcode_master)
        Me.tabletimeoff_types = New timeoff_typesDataTable()
        MyBase.Tables.Add(Me.tabletimeoff_types)
        Me.tabletotal_time = New total_timeDataTable()
        MyBase.Tables.Add(Me.tabletotal_time)
        Me.tabletime_master = New time_masterDataTable()
        MyBase.Tables.Add(Me.tabletime_master)
        Me.tabletotals_employee = New totals_employeeDataTable()
        MyBase.Tables.Add(Me.tabletotals_employee)
        Me.tabletotals_workcode = New totals_workcodeDataTable()
        MyBase.Tables.Add(Me.tabletotals_workcode)
        Me.tablepayroll_periods = New payroll_periodsDataTable()
        MyBase.Tables.Add(Me.tablepayroll_periods)
        Me.tablepunched_in = New punched_inDataTable()
        MyBase.Tables.Add(Me.tablepunched_in)
        Me.tabletime_changes = New time_changesDataTable()
        MyBase.Tables.Add(Me.tabletime_changes)
        Me.tabletime_default = New time_defaultDataTable()
        MyBase.Tables.Add(Me.tabletime_default)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializesubordinates() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeemployee_master() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetime_off() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetime_card() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeworkcode_master() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetimeoff_types() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetotal_time() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetime_master() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetotals_employee() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetotals_workcode() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializepayroll_periods() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializepunched_in() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetime_changes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetime_default() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As Data = New Data()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class subordinatesDataTable
        Inherits Global.System.Data.TypedTableBase(Of subordinatesRow)
        
        Private columnes_eid As Global.System.Data.DataColumn
        
        Private columnes_subordinate As Global.System.Data.DataColumn
        
        Private columnes_name As Global.System.Data.DataColumn
        
        Private columnmodified As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "subordinates"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event subordinatesRowChanging As subordinatesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event subordinatesRowChanged As subordinatesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event subordinatesRowDeleting As subordinatesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event subordinatesRowDeleted As subordinatesRowChangeEventHandler
        
    End Class
    
End Class
