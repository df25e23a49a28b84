' Keeps one company's settings row (the constants row with cn_id = 1) in memory and writes it
' back. The constructor stores the connection string and loads the row at once. The typed
' properties then read and change the cached fields, and Save pushes them back in one UPDATE. On
' every load and save, SharedParms._ibmI picks the backend: MySQL using the stored string, or OLE
' DB using SharedParms.iSeriesConnSetup(). Exceptions in either direction are caught and passed to
' Err.Trap, so callers use ConstantsSetup to learn whether a row was found.
Option Strict Off
Option Explicit On
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb


Public Class Constants

#Region "Variables"

    ''' <summary>
    ''' Receives every exception caught in LoadConstants and SaveConstants. Inside this class the
    ''' name Err refers to this field, not to the Visual Basic Err object.
    ''' </summary>
    Private Err As New ErrorHandler

    ''' <summary>
    ''' Set once by the constructor and used only by the MySQL branches. The IBM i branches ask
    ''' SharedParms for a fresh connection string on each call.
    ''' </summary>
    Private conn As String

    ''' <summary>
    ''' These fields are Object so they can take whatever type the data reader returns, with Option
    ''' Strict Off letting each typed property convert on read and write. Until a load fills them
    ''' they hold Nothing, which reads back as Nothing from String properties and as 0 or False from
    ''' numeric and Boolean ones.
    ''' </summary>
    Private sCompanyName, sAddress1, sAddress2, sAddress3, sCity, sState, sZip As Object
    Private sContactFirstName, sContactLastName, sContactEmail, sCompanyURL As Object
    Private sCompanyPhone, sCompanyFax, sOvertimeType, iHolidayTOID As Object
    Private sVacaHeading, sSickHeading As Object
    ''' <summary>
    ''' Filled only by the IBM i load (CN_COMPPASS), so under MySQL it holds only what a caller has
    ''' assigned.
    ''' </summary>
    Private _mobilePassword As Object
    Private iOvertimeHours, iMaxHours, isemiMonthlyStartDate1, isemiMonthlyStartDate2 As Object
    ''' <summary>
    ''' Loaded by both backends but written back only by the IBM i save.
    ''' </summary>
    Private iOffset As Object
    ''' <summary>
    ''' Most of these hold the True/False result of an "= 1" test made at load time. bLockoutPR
    ''' instead holds the raw column value, and bNoPR is filled only on IBM i.
    ''' </summary>
    Private bRoundToQuarterHour, bNoPR, bManagerApproval, bNegativeVaca, bSuperOverride, bClientRequestTimeOff, bLockoutPR As Object
    Private _showComputerName As Object
    ''' <summary>
    ''' Becomes True only when a load finds the cn_id = 1 row. It stays False if the row is missing
    ''' or the load throws before reaching it.
    ''' </summary>
    Private _constSetup As Boolean = False
    ''' <summary>
    ''' There is no setter, so this starts False and can change only during LoadConstants.
    ''' </summary>
    Private bIsBRILALIN As Boolean = False

#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Getter and setter pass through to an Object field, and the same pattern repeats for every
    ''' read-write property below. A value set here is held in memory only until Save writes it.
    ''' </summary>
    Public Property CompanyName() As String
        Get
            Return sCompanyName
        End Get
        Set(ByVal Value As String)
            sCompanyName = Value
        End Set
    End Property

    Public ReadOnly Property ConstantsSetup() As Boolean
        Get
            '************************************************************************************************
            'Description:   Constants Setup Property
            '
            'Parameters:    (None)
            '
            'Modification history:
            '
            ' Date      Reason
            ' 10/31/07  True is returned if the constants setup.  This property is used to 
            '           avoid errors.
            '************************************************************************************************
            ConstantsSetup = _constSetup
        End Get
    End Property

    Public Property Address1() As String
        Get
            Return sAddress1
        End Get
        Set(ByVal Value As String)
            sAddress1 = Value
        End Set
    End Property

    Public Property Address2() As String
        Get
            Return sAddress2
        End Get
        Set(ByVal Value As String)
            sAddress2 = Value
        End Set
    End Property

    Public Property Address3() As String
        Get
            Return sAddress3
        End Get
        Set(ByVal Value As String)
            sAddress3 = Value
        End Set
    End Property

    Public Property City() As String
        Get
            Return sCity
        End Get
        Set(ByVal Value As String)
            sCity = Value
        End Set
    End Property

    Public Property State() As String
        Get
            Return sState
        End Get
        Set(ByVal Value As String)
            sState = Value
        End Set
    End Property

    Public Property Zip() As String
        Get
            Return sZip
        End Get
        Set(ByVal Value As String)
            sZip = Value
        End Set
    End Property

    ''' <summary>
    ''' Loaded as True only when the column equals exactly 1, and saved back as 1 or 0 by both
    ''' backends.
    ''' </summary>
    Public Property ClientRequestTimeoff() As Boolean
        Get
            Return bClientRequestTimeOff
        End Get
        Set(ByVal Value As Boolean)
            bClientRequestTimeOff = Value
        End Set
    End Property
    Public Property ContactFirstName() As String
        Get
            Return sContactFirstName
        End Get
        Set(ByVal Value As String)
            sContactFirstName = Value
        End Set
    End Property

    Public Property ContactLastName() As String
        Get
            Return sContactLastName
        End Get
        Set(ByVal Value As String)
            sContactLastName = Value
        End Set
    End Property

    Public Property ContactEmail() As String
        Get
            Return sContactEmail
        End Get
        Set(ByVal Value As String)
            sContactEmail = Value
        End Set
    End Property

    Public Property CompanyURL() As String
        Get
            Return sCompanyURL
        End Get
        Set(ByVal Value As String)
            sCompanyURL = Value
        End Set
    End Property

    Public Property CompanyPhone() As String
        Get
            Return sCompanyPhone
        End Get
        Set(ByVal Value As String)
            sCompanyPhone = Value
        End Set
    End Property

    Public Property CompanyFax() As String
        Get
            Return sCompanyFax
        End Get
        Set(ByVal Value As String)
            sCompanyFax = Value
        End Set
    End Property

    ''' <summary>
    ''' The column value is stored unconverted and becomes Boolean only here. So a stored 2 reads as
    ''' True, whereas cn_round = 2 would load as False.
    ''' </summary>
    Public Property LockoutPR() As Boolean
        Get
            Return bLockoutPR
        End Get
        Set(ByVal Value As Boolean)
            bLockoutPR = Value
        End Set
    End Property

    ''' <summary>
    ''' Sent as an OleDbType.Integer parameter on IBM i and passed as-is on MySQL.
    ''' </summary>
    Public Property OvertimeHours() As Integer
        Get
            Return iOvertimeHours
        End Get
        Set(ByVal Value As Integer)
            iOvertimeHours = Value
        End Set
    End Property

    Public Property OvertimeType() As String
        Get
            Return sOvertimeType
        End Get
        Set(ByVal Value As String)
            sOvertimeType = Value
        End Set
    End Property

    Public Property RoundToQuarterHour() As Boolean
        Get
            Return bRoundToQuarterHour
        End Get
        Set(ByVal Value As Boolean)
            bRoundToQuarterHour = Value
        End Set
    End Property

    Public Property ManagerApproval() As Boolean
        Get
            Return bManagerApproval
        End Get
        Set(ByVal Value As Boolean)
            bManagerApproval = Value
        End Set
    End Property

    ''' <summary>
    ''' Only the IBM i backend both loads and saves CN_COMPPASS. Under MySQL a value set here is
    ''' kept in memory but never written.
    ''' </summary>
    Public Property MobilePassword() As String
        Get
            Return _mobilePassword
        End Get
        Set(ByVal value As String)
            _mobilePassword = value
        End Set
    End Property

    Public Property NegativeVaca() As Boolean
        Get
            Return bNegativeVaca
        End Get
        Set(ByVal Value As Boolean)
            bNegativeVaca = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter converts the stored object to Integer, so an unloaded field reads as 0.
    ''' </summary>
    Public Property HolidayTOID() As Integer
        Get
            'January Issue
            Return iHolidayTOID
        End Get
        Set(ByVal Value As Integer)
            iHolidayTOID = Value
        End Set
    End Property

    Public Property MaxHours() As Integer
        Get
            Return iMaxHours
        End Get
        Set(ByVal Value As Integer)
            iMaxHours = Value
        End Set
    End Property

    Public Property VacationHeading() As String
        Get
            Return sVacaHeading
        End Get
        Set(ByVal Value As String)
            sVacaHeading = Value
        End Set
    End Property

    ''' <summary>
    ''' Both semi-monthly values are loaded and saved unchanged on both backends, with no range
    ''' check here.
    ''' </summary>
    Public Property SemiMonthlyStartDate1() As Integer
        Get
            Return isemiMonthlyStartDate1
        End Get
        Set(ByVal Value As Integer)
            isemiMonthlyStartDate1 = Value
        End Set
    End Property

    Public Property SemiMonthlyStartDate2() As Integer
        Get
            Return isemiMonthlyStartDate2
        End Get
        Set(ByVal Value As Integer)
            isemiMonthlyStartDate2 = Value
        End Set
    End Property

    ''' <summary>
    ''' Loaded unconverted, but both save branches turn it into 1 or 0.
    ''' </summary>
    Public Property ShowComputerName() As Boolean
        Get
            Return _showComputerName
        End Get
        Set(ByVal Value As Boolean)
            _showComputerName = Value
        End Set
    End Property

    Public Property SickHeading() As String
        Get
            Return sSickHeading
        End Get
        Set(ByVal Value As String)
            sSickHeading = Value
        End Set
    End Property

    Public Property SuperOverride() As Boolean
        Get
            Return bSuperOverride
        End Get
        Set(ByVal Value As Boolean)
            bSuperOverride = Value
        End Set
    End Property

    ''' <summary>
    ''' There is no setter. The value can only come from the IBM i load.
    ''' </summary>
    Public ReadOnly Property IsBRILALIN() As Boolean
        Get
            Return bIsBRILALIN
        End Get
    End Property

    ''' <summary>
    ''' Loaded by both backends. Only the IBM i save writes cn_offset back, so under MySQL a change
    ''' here does not persist.
    ''' </summary>
    Public Property UTCOffset() As Long
        Get
            Return iOffset
        End Get
        Set(ByVal Value As Long)
            iOffset = Value
        End Set
    End Property

    ''' <summary>
    ''' Loaded (CN_noPR = 1 gives True) and saved as 1 or 0 only on IBM i. Under MySQL it stays
    ''' False unless set in memory.
    ''' </summary>
    Public Property NoPR() As Boolean
        Get
            Return bNoPR
        End Get
        Set(ByVal Value As Boolean)
            bNoPR = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Because the load runs here, each new instance costs one database round trip. If the load
    ''' fails, the object is still returned, with ConstantsSetup False unless the row was found
    ''' before the failure.
    ''' </summary>
    Public Sub New(ByVal ConnString As String)
        ' Constructors Create a new instance of the class and initialize class setting variables if any

        ' Store connection string
        conn = ConnString

        ' Load data from the constants table
        LoadConstants()

    End Sub

    ''' <summary>
    ''' Writes all cached fields through an UPDATE on cn_id = 1. No row is inserted, so if the row
    ''' doesn't exist the statement changes nothing.
    ''' </summary>
    Public Sub Save()
        ' Sub name: Save()
        ' Description: Public save.  Gives the user（service/form) a generic interface
        '               for saving constants
        SaveConstants()
    End Sub

    ''' <summary>
    ''' Fills the private fields directly rather than returning anything. The typed properties
    ''' expose the values afterwards.
    ''' </summary>
    Private Sub LoadConstants()
        ' Sub name: LoadConstants()
        ' Description: Loads constants from the constants table of the TEIL database
        Using cn As New MySqlConnection
            Using cm As New MySqlCommand
                ' These are built only at the top of the IBM i branch inside the Try, so
                ' iSeriesConnSetup() runs only under IBM i and an exception from it is trapped.
                Dim cniSeries As OleDbConnection
                Dim cmiSeries As OleDbCommand
                Try
                    ' The backend is read from SharedParms on each call, so one instance can load
                    ' from one backend and save to the other if the flag changes in between.
                    If SharedParms._ibmI = False Then
                        cn.ConnectionString = conn
                        cn.Open()
                        cm.Connection = cn
                        cm.CommandText = "SELECT cn_company, cn_address1, cn_address2, cn_address3, cn_city, cn_state, cn_zipcode, " & _
                         "cn_cfname, cn_clname, cn_cemail, cn_url, cn_phone, cn_fax, cn_othours, cn_ottype, " & _
                         "cn_round, cn_approval, cn_holidayID, cn_maxHours,cn_negativeVacation, cn_superOverride, " & _
                         "cn_clientRequestTimeoff, cn_vacationheading, cn_sickheading, cn_lockpr, cn_semiStart1, " & _
                         "cn_semiStart2, cn_showComputerName, cn_offset FROM constants WHERE cn_id = 1"

                        ' When no row matches, HasRows is False: nothing is copied and _constSetup
                        ' keeps its earlier value.
                        Dim dr As MySqlDataReader = cm.ExecuteReader
                        If dr.HasRows Then
                            _constSetup = True 'constants are setup
                            ' Only the first returned row is read.
                            dr.Read()

                            sCompanyName = dr.Item("cn_company")
                            sAddress1 = dr.Item("cn_address1")
                            sAddress2 = dr.Item("cn_address2")
                            sAddress3 = dr.Item("cn_address3")
                            sCity = dr.Item("cn_city")
                            sState = dr.Item("cn_state")
                            sZip = dr.Item("cn_zipcode")
                            sContactFirstName = dr.Item("cn_cfname")
                            sContactLastName = dr.Item("cn_clname")
                            sContactEmail = dr.Item("cn_cemail")
                            sCompanyURL = dr.Item("cn_url")
                            sCompanyPhone = dr.Item("cn_phone")
                            sCompanyFax = dr.Item("cn_fax")
                            iOvertimeHours = dr.Item("cn_othours")
                            sOvertimeType = dr.Item("cn_ottype")
                            ' A late-bound comparison: a stored 1 gives True, while 0 or 2 gives
                            ' False. The same rule applies to cn_approval, cn_negativeVacation,
                            ' cn_superOverride and cn_clientRequestTimeoff.
                            bRoundToQuarterHour = (dr.Item("cn_round") = 1)
                            bManagerApproval = (dr.Item("cn_approval") = 1)
                            iHolidayTOID = dr.Item("cn_holidayID")
                            iMaxHours = dr.Item("cn_maxHours")
                            bNegativeVaca = (dr.Item("cn_negativeVacation") = 1)
                            bSuperOverride = (dr.Item("cn_superOverride") = 1)
                            bClientRequestTimeOff = dr.Item("cn_clientRequestTimeoff") = 1
                            sVacaHeading = dr.Item("cn_vacationheading")
                            sSickHeading = dr.Item("cn_sickheading")
                            ' No "= 1" test here. The raw value is kept and converted later by
                            ' LockoutPR.
                            bLockoutPR = dr.Item("cn_lockpr")
                            isemiMonthlyStartDate1 = dr.Item("cn_semistart1")
                            isemiMonthlyStartDate2 = dr.Item("cn_semistart2")
                            _showComputerName = dr.Item("cn_showComputerName")
                            iOffset = dr.Item("cn_offset")
                        End If
                        ' The reader is closed before the connection, because an open reader holds
                        ' that MySQL connection.
                        dr.Close()
                        cn.Close()
                    Else
                        ' Both OLE DB objects are created only on this path and are disposed in
                        ' Finally whichever way the Try exits.
                        cniSeries = New OleDbConnection(SharedParms.iSeriesConnSetup())
                        cmiSeries = New OleDbCommand
                        cniSeries.Open()
                        cmiSeries.Connection = cniSeries
                        ' Same column list as the MySQL query plus CN_COMPPASS and CN_noPR. These
                        ' two columns fill MobilePassword and NoPR.
                        cmiSeries.CommandText = "SELECT cn_company, cn_address1, cn_address2, cn_address3, cn_city, cn_state, cn_zipcode, " & _
                            "cn_cfname, cn_clname, cn_cemail, cn_url, cn_phone, cn_fax, cn_othours, cn_ottype, " & _
                            "cn_round, cn_approval, cn_holidayID, cn_maxHours,cn_negativeVacation, cn_superOverride, " & _
                            "cn_clientRequestTimeoff, cn_vacationheading, cn_sickheading, cn_lockpr, cn_semiStart1, " & _
                            "cn_semiStart2, cn_showComputerName, cn_offset, CN_COMPPASS,CN_noPR FROM constants WHERE cn_id = 1"

                        ' The Using block closes the reader even if a field copy throws.
                        Using drisSeries As OleDbDataReader = cmiSeries.ExecuteReader
                        If drisSeries.HasRows Then
                            _constSetup = True 'constants are setup
                            drisSeries.Read()

                            sCompanyName = drisSeries.Item("cn_company")
                            sAddress1 = drisSeries.Item("cn_address1")
                            sAddress2 = drisSeries.Item("cn_address2")
                            sAddress3 = drisSeries.Item("cn_address3")
                            sCity = drisSeries.Item("cn_city")
                            sState = drisSeries.Item("cn_state")
                            sZip = drisSeries.Item("cn_zipcode")
                            sContactFirstName = drisSeries.Item("cn_cfname")
                            sContactLastName = drisSeries.Item("cn_clname")
                            sContactEmail = drisSeries.Item("cn_cemail")
                            sCompanyURL = drisSeries.Item("cn_url")
                            sCompanyPhone = drisSeries.Item("cn_phone")
                            sCompanyFax = drisSeries.Item("cn_fax")
                            iOvertimeHours = drisSeries.Item("cn_othours")
                            sOvertimeType = drisSeries.Item("cn_ottype")
                            bRoundToQuarterHour = (drisSeries.Item("cn_round") = 1)
                            bManagerApproval = (drisSeries.Item("cn_approval") = 1)
                            iHolidayTOID = drisSeries.Item("cn_holidayID")
                            iMaxHours = drisSeries.Item("cn_maxHours")
                            bNegativeVaca = (drisSeries.Item("cn_negativeVacation") = 1)
                            bSuperOverride = (drisSeries.Item("cn_superOverride") = 1)
                            bClientRequestTimeOff = drisSeries.Item("cn_clientRequestTimeoff") = 1
                            sVacaHeading = drisSeries.Item("cn_vacationheading")
                            sSickHeading = drisSeries.Item("cn_sickheading")
                            bLockoutPR = drisSeries.Item("cn_lockpr")
                            isemiMonthlyStartDate1 = drisSeries.Item("cn_semistart1")
                            isemiMonthlyStartDate2 = drisSeries.Item("cn_semistart2")
                            _showComputerName = drisSeries.Item("cn_showComputerName")
                            iOffset = drisSeries.Item("cn_offset")
                            _mobilePassword = drisSeries.Item("CN_COMPPASS")
                            ' NoPR uses the same exact-1 test as the other flag columns.
                            bNoPR = (drisSeries.Item("CN_noPR") = 1)
                            ' This is the only place that sets IsBRILALIN. It requires an exact
                            ' match of the trimmed name against the literal.
                            If sCompanyName.trim = "Northbrook Farm Supply" Then bIsBRILALIN = True

                        End If
                        drisSeries.Close()
                        End Using
                        cniSeries.Close()
                    End If
                Catch ex As Exception
                    ' _constSetup is set before any field is copied. So an exception while copying
                    ' leaves ConstantsSetup True with only the earlier fields filled.
                    Err.Trap(ex, "Constants", "LoadConstants", False)
                Finally
                    ' On the MySQL path both variables are still Nothing, so these checks are what
                    ' let Finally run without throwing.
                    If cmiSeries IsNot Nothing Then cmiSeries.Dispose()
                    If cniSeries IsNot Nothing Then cniSeries.Dispose()
                End Try
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Each backend builds its statement from the current field values, so what is saved is
    ''' whatever the properties hold at the moment Save is called.
    ''' </summary>
    Private Sub SaveConstants()
        ' Sub name: SaveConstants()
        ' Description: Saves the information on the companies Constants form
        Using cn As New MySqlConnection
            Using cm As New MySqlCommand
                Dim cniSeries As OleDbConnection
                Dim cmiSeries As OleDbCommand
                Try
                    If SharedParms._ibmI = False Then
                        'January Issue
                        cn.ConnectionString = conn
                        cn.Open()
                        cm.Connection = cn

                        cm.CommandText = ""
                        ' Covers the columns the MySQL load reads except cn_offset. CN_COMPPASS
                        ' and cn_noPR are not written on this path.
                        cm.CommandText = "UPDATE constants SET " & _
                        "cn_company = ?cn_company, cn_address1 = ?cn_address1, cn_address2 = ?cn_address2, " & _
                        "cn_address3 = ?cn_address3, cn_city = ?cn_city, cn_state = ?cn_state, " & _
                        "cn_zipcode = ?cn_zipcode, cn_cfname = ?cn_cfname, cn_clname = ?cn_clname, " & _
                        "cn_cemail = ?cn_cemail, cn_url = ?cn_url, cn_phone = ?cn_phone, " & _
                        "cn_fax = ?cn_fax, cn_othours = ?cn_othours, cn_ottype = ?cn_ottype, " & _
                        "cn_round = ?cn_round, cn_approval = ?cn_approval, cn_holidayID = ?cn_holidayID, " & _
                        "cn_maxHours = ?cn_maxHours, cn_negativeVacation = ?cn_negativeVacation, " & _
                        "cn_superOverride =?cn_superOverride, cn_clientRequestTimeoff =?cn_clientRequestTimeoff , " & _
                        "cn_vacationheading =?cn_vacationheading, cn_sickheading =?cn_sickheading, " & _
                        "cn_lockpr=?cn_lockpr,cn_semistart1=?cn_semistart1,cn_semistart2=?cn_semistart2, " & _
                        "cn_showComputerName=?cn_showComputerName WHERE cn_id = 1" '9/1/09 Sick and vacation headings added

                        'January Issue
                        cm.Parameters.AddWithValue("?cn_company", sCompanyName)
                        ' MySql.Data binds "?name" parameters by name. That is why cn_approval and
                        ' cn_holidayID can be added before cn_round without mismatching.
                        cm.Parameters.AddWithValue("?cn_address1", sAddress1)
                        cm.Parameters.AddWithValue("?cn_address2", sAddress2)
                        cm.Parameters.AddWithValue("?cn_address3", sAddress3)
                        cm.Parameters.AddWithValue("?cn_city", sCity)
                        cm.Parameters.AddWithValue("?cn_state", sState)
                        cm.Parameters.AddWithValue("?cn_zipcode", sZip)
                        cm.Parameters.AddWithValue("?cn_cfname", sContactFirstName)
                        cm.Parameters.AddWithValue("?cn_clname", sContactLastName)
                        cm.Parameters.AddWithValue("?cn_cemail", sContactEmail)
                        cm.Parameters.AddWithValue("?cn_url", sCompanyURL)
                        cm.Parameters.AddWithValue("?cn_phone", sCompanyPhone)
                        cm.Parameters.AddWithValue("?cn_fax", sCompanyFax)
                        cm.Parameters.AddWithValue("?cn_othours", iOvertimeHours)
                        cm.Parameters.AddWithValue("?cn_ottype", sOvertimeType)
                        ' The Boolean from the ManagerApproval property is sent as-is, unlike the
                        ' neighbouring flags, which are mapped to 1 or 0 explicitly.
                        cm.Parameters.AddWithValue("?cn_approval", ManagerApproval)
                        cm.Parameters.AddWithValue("?cn_holidayID", iHolidayTOID)
                        ' Writing 1 or 0 keeps the column readable by the "= 1" test in
                        ' LoadConstants. For example, True saves 1, which loads back as True.
                        If bRoundToQuarterHour Then
                            cm.Parameters.AddWithValue("?cn_round", 1)
                        Else
                            cm.Parameters.AddWithValue("?cn_round", 0)
                        End If
                        cm.Parameters.AddWithValue("?cn_maxHours", iMaxHours)
                        If bNegativeVaca Then
                            cm.Parameters.AddWithValue("?cn_negativeVacation", 1)
                        Else
                            cm.Parameters.AddWithValue("?cn_negativeVacation", 0)
                        End If
                        If bSuperOverride Then
                            cm.Parameters.AddWithValue("?cn_superOverride", 1)
                        Else
                            cm.Parameters.AddWithValue("?cn_superOverride", 0)
                        End If
                        If bClientRequestTimeOff Then
                            cm.Parameters.AddWithValue("?cn_clientRequestTimeoff", 1)
                        Else
                            cm.Parameters.AddWithValue("?cn_clientRequestTimeoff", 0)
                        End If
                        cm.Parameters.AddWithValue("?cn_vacationheading", sVacaHeading)
                        cm.Parameters.AddWithValue("?cn_sickheading", sSickHeading)
                        ' The stored object is sent unconverted: either the loaded column value or
                        ' a Boolean assigned through LockoutPR.
                        cm.Parameters.AddWithValue("?cn_lockpr", bLockoutPR)
                        cm.Parameters.AddWithValue("?cn_semistart1", isemiMonthlyStartDate1)
                        cm.Parameters.AddWithValue("?cn_semistart2", isemiMonthlyStartDate2)
                        If _showComputerName Then
                            cm.Parameters.AddWithValue("?cn_showComputerName", 1)
                        Else
                            cm.Parameters.AddWithValue("?cn_showComputerName", 0)
                        End If

                        ' Prepare runs on the open connection before execution, and no row count
                        ' is checked afterwards.
                        cm.Prepare()
                        cm.ExecuteNonQuery()
                        ' cn closes at End Using, after cm: MySql.Data throws when a prepared
                        ' command is disposed once its connection is closed.
                    Else
                        cniSeries = New OleDbConnection(SharedParms.iSeriesConnSetup())
                        cmiSeries = New OleDbCommand
                        ' IBM i 7 August 2012
                        cniSeries.Open()
                        cmiSeries.Connection = cniSeries

                        cmiSeries.CommandText = ""
                        ' OLE DB uses positional "?" markers. Each parameter below is matched by
                        ' the order in which it is added, not by its name.
                        cmiSeries.CommandText = "UPDATE constants SET " & _
                        "cn_company = ?, cn_address1 = ?, cn_address2 = ?, " & _
                        "cn_address3 = ?, cn_city = ?, cn_state = ?, " & _
                        "cn_zipcode = ?, cn_cfname = ?, cn_clname = ?, " & _
                        "cn_cemail = ?, cn_url = ?, cn_phone = ?, " & _
                        "cn_fax = ?, cn_othours = ?, cn_ottype = ?, " & _
                        "cn_round = ?, cn_approval = ?, cn_holidayID = ?, " & _
                        "cn_maxHours = ?, cn_negativeVacation = ?, " & _
                        "cn_superOverride =?, cn_clientRequestTimeoff =? , " & _
                        "cn_vacationheading =?, cn_sickheading =?, " & _
                        "cn_lockpr=?, cn_semistart1=?, cn_semistart2=?, " & _
                        "cn_showComputerName=?, CN_COMPPASS=?, cn_offset=?, cn_noPR=? WHERE cn_id = 1" '9/1/09 Sick and vacation headings added
                        ' The names are only labels. Adding these in a different order from the
                        ' SET list would write values into the wrong columns. The Char sizes
                        ' declare each parameter's length.
                        cmiSeries.Parameters.Add("?cn_company", OleDbType.Char, 45).Value = sCompanyName
                        cmiSeries.Parameters.Add("?cn_address1", OleDbType.Char, 45).Value = sAddress1
                        cmiSeries.Parameters.Add("?cn_address2", OleDbType.Char, 45).Value = sAddress2
                        cmiSeries.Parameters.Add("?cn_address3", OleDbType.Char, 45).Value = sAddress3
                        cmiSeries.Parameters.Add("?cn_city", OleDbType.Char, 25).Value = sCity
                        cmiSeries.Parameters.Add("?cn_state", OleDbType.Char, 2).Value = sState
                        ' A non-numeric zip is replaced with "0" in the field itself, so Zip reads
                        ' "0" after saving. For example, "ABCDE" becomes "0" and is saved as 0,
                        ' while "60062" is saved as 60062.
                        If IsNumeric(sZip) = False Then sZip = "0"
                        ' CLng turns the numeric string into a number for the integer parameter.
                        cmiSeries.Parameters.Add("?cn_zipcode", OleDbType.Integer).Value = CLng(sZip) 'January 2013
                        cmiSeries.Parameters.Add("?cn_cfname", OleDbType.Char, 15).Value = sContactFirstName
                        cmiSeries.Parameters.Add("?cn_clname", OleDbType.Char, 25).Value = sContactLastName
                        cmiSeries.Parameters.Add("?cn_cemail", OleDbType.Char, 45).Value = sContactEmail
                        cmiSeries.Parameters.Add("?cn_url", OleDbType.Char, 45).Value = sCompanyURL
                        cmiSeries.Parameters.Add("?cn_phone", OleDbType.Char, 20).Value = sCompanyPhone
                        cmiSeries.Parameters.Add("?cn_fax", OleDbType.Char, 20).Value = sCompanyFax
                        cmiSeries.Parameters.Add("?cn_othours", OleDbType.Integer).Value = iOvertimeHours
                        cmiSeries.Parameters.Add("?cn_ottype", OleDbType.Char, 1).Value = sOvertimeType
                        If bRoundToQuarterHour Then
                            cmiSeries.Parameters.Add("?cn_round", OleDbType.Integer).Value = 1
                        Else
                            cmiSeries.Parameters.Add("?cn_round", OleDbType.Integer).Value = 0
                        End If
                        ' Unlike the MySQL branch, approval is sent here as an explicit 1 or 0.
                        If ManagerApproval = True Then
                            cmiSeries.Parameters.Add("?cn_approval", OleDbType.Integer).Value = 1
                        Else
                            cmiSeries.Parameters.Add("?cn_approval", OleDbType.Integer).Value = 0
                        End If
                        cmiSeries.Parameters.Add("?cn_holidayID", OleDbType.Integer).Value = iHolidayTOID
                        cmiSeries.Parameters.Add("?cn_maxHours", OleDbType.Integer).Value = iMaxHours
                        If bNegativeVaca Then
                            cmiSeries.Parameters.Add("?cn_negativeVacation", OleDbType.Integer).Value = 1
                        Else
                            cmiSeries.Parameters.Add("?cn_negativeVacation", OleDbType.Integer).Value = 0
                        End If
                        If bSuperOverride Then
                            cmiSeries.Parameters.Add("?cn_superOverride", OleDbType.Integer).Value = 1
                        Else
                            cmiSeries.Parameters.Add("?cn_superOverride", OleDbType.Integer).Value = 0
                        End If
                        If bClientRequestTimeOff Then
                            cmiSeries.Parameters.Add("?cn_clientRequestTimeoff", OleDbType.Integer).Value = 1
                        Else
                            cmiSeries.Parameters.Add("?cn_clientRequestTimeoff", OleDbType.Integer).Value = 0
                        End If
                        cmiSeries.Parameters.Add("?cn_vacationheading", OleDbType.Char, 10).Value = sVacaHeading
                        cmiSeries.Parameters.Add("?cn_sickheading", OleDbType.Char, 10).Value = sSickHeading
                        ' Lockout is normalised to 1 or 0 on this path, whereas the MySQL branch
                        ' sends the raw value.
                        If bLockoutPR Then
                            cmiSeries.Parameters.Add("?cn_lockpr", OleDbType.Integer).Value = 1
                        Else
                            cmiSeries.Parameters.Add("?cn_lockpr", OleDbType.Integer).Value = 0
                        End If
                        cmiSeries.Parameters.Add("?cn_semistart1", OleDbType.Integer).Value = isemiMonthlyStartDate1
                        cmiSeries.Parameters.Add("?cn_semistart2", OleDbType.Integer).Value = isemiMonthlyStartDate2
                        If _showComputerName Then
                            cmiSeries.Parameters.Add("?cn_showComputerName", OleDbType.Integer).Value = 1
                        Else
                            cmiSeries.Parameters.Add("?cn_showComputerName", OleDbType.Integer).Value = 0
                        End If
                        ' This backend also writes the password, offset and no-PR flag, matching
                        ' the three extra columns its load reads.
                        cmiSeries.Parameters.Add("?CN_COMPPASS", OleDbType.Char, 30).Value = _mobilePassword
                        cmiSeries.Parameters.Add("?cn_offset", OleDbType.Integer).Value = iOffset
                        'NoPR
                        If bNoPR Then
                            cmiSeries.Parameters.Add("?cn_noPR", OleDbType.Integer).Value = 1
                        Else
                            cmiSeries.Parameters.Add("?cn_noPR", OleDbType.Integer).Value = 0
                        End If
                        cmiSeries.Prepare()
                        cmiSeries.ExecuteNonQuery()

                        ' The connection is closed here and disposed again in Finally.
                        cniSeries.Close()
                    End If
                Catch ex As Exception
                    ' Passed to the same handler as load failures. On failure, the in-memory
                    ' fields keep the values the caller set.
                    Err.Trap(ex, "Constants", "SaveConstants", False)
                Finally
                    ' Reached on both paths. The checks skip disposal when the MySQL branch ran
                    ' and these were never created.
                    If cmiSeries IsNot Nothing Then cmiSeries.Dispose()
                    If cniSeries IsNot Nothing Then cniSeries.Dispose()
                End Try
            End Using
        End Using
    End Sub

End Class
