Imports GlobalTools
Imports System.Timers
Imports LineControls
Imports BurnSiteData
Imports System.ComponentModel

Partial Public Class EmployeeManager
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private ReadOnly Err As New SharedServices.ErrorHandler
    Private ReadOnly econst As New SharedServices.Constants(Parameters.ConnString)
    ''' <summary>
    ''' Taken once when the form is built, so a daylight-saving change while it stays open is not
    ''' picked up. CInt rounds half-hours to the even hour: +5:30 gives 5.5, which becomes 6.
    ''' </summary>
    Private offset As Integer = CInt(TimeZone.CurrentTimeZone.GetUtcOffset(Date.Now).TotalHours)

    Private _isloading As Boolean = False
    Private _selectedEid As Long = 0
    Private _isSaving As Boolean = False
    Private loadingSubs As Boolean = False
    Private _selectLastEID As Boolean = False
    Private _retryCount As Long = 0
    Private _employeeFilter As Boolean = False
    Private pullSubs As Boolean = False
    Private _isAdmin As Boolean = False
    Private _isRCC As Boolean = False
    Private _empActive As Boolean = False
    Private _isAgVantage As Boolean = False
    Private _addEmployee As Boolean = False

    Private c As New MySql.Data.MySqlClient.MySqlConnection
    ''' <summary>
    ''' The IBM i connection, made when the form loads in IBM i mode.
    ''' </summary>
    Private ic As OleDb.OleDbConnection

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
