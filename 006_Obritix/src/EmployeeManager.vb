' Declares the grid columns, sick and vacation policy text boxes, and private state fields of a
' Windows Forms form; the imports bring MySQL client and registry types into scope.
Imports MySql.Data.MySqlClient
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EmployeeManager
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in this class attach to these columns' events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents TminDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents TmoutDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents TmhoursDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents TmwcidDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents TmnoteDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents TmmgrchkDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents TmmgrtsDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents tm_desc As DataGridViewTextBoxColumn
    Friend WithEvents tm_computerName As DataGridViewTextBoxColumn
    Friend WithEvents tm_lockout As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Unlike its neighbours this is a check box column, so its cells show a tick state rather than
    ''' text.
    ''' </summary>
    Friend WithEvents tm_error As DataGridViewCheckBoxColumn
    Friend WithEvents GroupASiADP As GroupBox
    Friend WithEvents Label14 As Label
    Friend WithEvents TextSickPolicy As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents TextVacationPolicy As TextBox
    Friend WithEvents td_eid As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Typed as a combo box column despite its text-box-style name, so code must treat its cells as
    ''' list selections.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Boolean fields start False and Integer fields start at zero until assigned.
    ''' </summary>
    Private haschanges As Boolean
    Private isnew As Boolean
    Private emp As Integer
    Private Time As TimeServer.Time
    ''' <summary>
    ''' Unassigned Date fields hold Date.MinValue.
    ''' </summary>
    Private PayrollSDate As Date
    Private PayrollEDate As Date
    Private loaded As Boolean
    Private cardchanged As Boolean
    Private kioskid As String
    Private lastEmployeeSelection As Integer
    Private lastEmployeeScrollIndex As Integer
    Private bSave As Boolean
    Private prLocked As Boolean
    Private skipSave As Boolean
    ''' <summary>
    ''' String fields start as Nothing, not an empty string.
    ''' </summary>
    Private _subList As String
    Private _subListFull As String
    Private super As Boolean
    Private hr As Boolean
    Private bReset As Boolean
    Private _lastEID As Long
    Private _isBRILALIN As Boolean
    Private reg As RegistryKey
    Private sIseries As String
    Private sLibrary As String
End Class
