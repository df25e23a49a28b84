' Shows one time record for one employee in a Windows Forms dialog and lets the user edit and save
' its note. The caller sets ConnString, Employee and TimeID before the form loads, because Load
' uses them at once. GetTransaction fills the header labels, then GetNote fills TextReason. Both
' reads go to MySQL with _connString or to OLE DB with SharedParms.iSeriesConnSetup, chosen by
' SharedParms._ibmI. Save hands the trimmed text to DataCache.TimeLoader.
Imports MySql.Data.MySqlClient
Public Class AddNote
    ''' <summary>
    ''' Every Catch in this form reports through this handler with False as the last argument and
    ''' none rethrows, so database errors stay inside the dialog.
    ''' </summary>
    Private Err As SharedServices.ErrorHandler = New SharedServices.ErrorHandler
    ''' <summary>
    ''' Key of the employee, set through Employee; it binds tm_eid in both queries and is passed on
    ''' to SaveNote.
    ''' </summary>
    Private eid As Integer
    ''' <summary>
    ''' Key of the time record, set through TimeID; it binds tm_tid in both queries and is passed on
    ''' to SaveNote.
    ''' </summary>
    Private tid As Integer
    ''' <summary>
    ''' Read only on the MySQL path and by TimeLoader; the OLE DB path takes its connection string
    ''' from SharedParms instead.
    ''' </summary>
    Private _connString As String

    Public Sub New()
        ' This call is required by Designer.
        InitializeComponent()
        ' Add any initialization after InitializeComponent().
    End Sub

    ''' <summary>
    ''' Must be set before the form is shown, since AddNote_Load opens the MySQL connection with it.
    ''' </summary>
    Public WriteOnly Property ConnString As String
        Set(value As String)
            _connString = value
        End Set
    End Property

    ''' <summary>
    ''' Set this and TimeID before showing the form; both queries filter on the pair, so a
    ''' mismatched pair finds no row.
    ''' </summary>
    Public WriteOnly Property Employee As Integer
        Set(value As Integer)
            eid = value
        End Set
    End Property

    Public WriteOnly Property TimeID As Integer
        Set(value As Integer)
            tid = value
        End Set
    End Property

    ''' <summary>
    ''' Sets Cancel explicitly so the caller can tell a dismissal from a successful save.
    ''' </summary>
    Private Sub ButtonCancel_Click(sender As System.Object, e As System.EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ButtonSave_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSave.Click
        SaveNote()
        ' SaveNote traps its own exceptions and sets OK only when the save succeeded.
        Me.Close()
    End Sub

    ''' <summary>
    ''' GetTransaction runs before GetNote, so the labels are filled before the editable note; both
    ''' read the same tid and eid pair.
    ''' </summary>
    Private Sub AddNote_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Text = "Add Notes"
        GetTransaction()
        GetNote()
    End Sub

    ''' <summary>
    ''' Reads tm_note for the tid and eid pair into TextReason and reads only the first row. If
    ''' nothing matches, the box keeps whatever text it already had.
    ''' </summary>
    Private Sub GetNote()
        Dim myConn As New MySqlConnection
        Dim myCmd As New MySqlCommand
        Dim myReader As MySqlDataReader
        Dim oleDbConn As OleDb.OleDbConnection
        Dim oleDbCmd As OleDb.OleDbCommand
        Dim oleDbReader As OleDb.OleDbDataReader

        Try
            ' When _ibmI is False, MySQL is used with named ?name parameters. Otherwise OLE DB is
            ' used, which binds ? markers by position and not by name.
            If SharedServices.SharedParms._ibmI = False Then
                myConn.ConnectionString = _connString
                myConn.Open()

                myCmd.Connection = myConn
                myCmd.CommandText = "SELECT tm_note FROM time_master WHERE tm_tid = ?tm_tid AND tm_eid = ?tm_eid"
                myCmd.Parameters.AddWithValue("?tm_tid", tid)
                myCmd.Parameters.AddWithValue("?tm_eid", eid)
                myCmd.Prepare()
                myReader = myCmd.ExecuteReader

                If myReader.HasRows Then
                    myReader.Read()
                    ' Item returns an Object that is converted to String on assignment; if the
                    ' conversion throws, the Catch below reports it.
                    TextReason.Text = myReader.Item("tm_note")
                End If
                myReader.Close()
            Else
                oleDbConn = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                oleDbCmd = New OleDb.OleDbCommand
                oleDbConn.Open()
                oleDbCmd.Connection = oleDbConn
                oleDbCmd.CommandText = "SELECT tm_note FROM time_master WHERE tm_tid = ? AND tm_eid = ?"
                ' The parameters are added tid first, then eid, to match the order of the two ?
                ' markers in the OLE DB text.
                oleDbCmd.Parameters.Add("?tm_tid", Data.OleDb.OleDbType.Integer).Value = tid
                oleDbCmd.Parameters.Add("?tm_eid", Data.OleDb.OleDbType.Integer).Value = eid
                oleDbCmd.Prepare()
                oleDbReader = oleDbCmd.ExecuteReader

                If oleDbReader.HasRows Then
                    oleDbReader.Read()
                    TextReason.Text = oleDbReader.Item("tm_note")
                End If
                oleDbReader = Nothing
                oleDbConn.Close()
            End If
        Catch ex As Exception
            Err.Trap(ex, "AddNote", "GetNote", False)
        Finally
            ' The MySQL objects are created at declaration, so they exist on both paths. The OLE
            ' DB objects are assigned only on the OLE DB path, hence the Nothing checks.
            myCmd.Dispose()
            myConn.Close()
            If oleDbReader IsNot Nothing Then oleDbReader.Close()
            If oleDbCmd IsNot Nothing Then oleDbCmd.Dispose()
            If oleDbConn IsNot Nothing Then oleDbConn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Joins employee_master to time_master on the employee key, limited to this tid and eid, and
    ''' fills the name, type and status labels from the first row.
    ''' </summary>
    Private Sub GetTransaction()
        Dim myConn As New MySqlConnection
        Dim myCmd As New MySqlCommand
        Dim myReader As MySqlDataReader
        Dim oleDbConn As OleDb.OleDbConnection
        Dim oleDbCmd As OleDb.OleDbCommand
        Dim oleDbReader As OleDb.OleDbDataReader

        Try
            If SharedServices.SharedParms._ibmI = False Then
                myConn.ConnectionString = _connString
                myConn.Open()

                myCmd.Connection = myConn
                myCmd.CommandText = "SELECT em_export, em_firstname, em_lastname, tm_date, tm_in, tm_out, tm_wcid, " &
                                    "tm_toid, tm_hours, tm_type, tm_status " &
                                    "FROM employee_master, time_master " &
                                    "WHERE em_eid = tm_eid AND tm_tid = ?tm_tid AND tm_eid = ?tm_eid"
                myCmd.Parameters.AddWithValue("?tm_tid", tid)
                myCmd.Parameters.AddWithValue("?tm_eid", eid)
                myCmd.Prepare()
                myReader = myCmd.ExecuteReader

                If myReader.HasRows Then
                    myReader.Read()
                    ' Shows the name as "Lastname, Firstname - em_export", with the export value
                    ' after the dash.
                    LabelEmployeeName.Text = String.Format("{0}, {1} - {2}", myReader.Item("em_lastname"), myReader.Item("em_firstname"), myReader.Item("em_export"))

                    ' tm_type 0 shows Regular Hours and 1 shows Time Off. Only type 0 maps
                    ' tm_status (0 Open, 1 Completed, 9 Inactive), so any other value leaves that
                    ' label unchanged.
                    Select Case myReader.Item("tm_type")
                        Case 0
                            LabelTransactionType.Text = "Regular Hours"
                            Select Case myReader.Item("tm_status")
                                Case 0
                                    LabelStatus.Text = "Open"
                                Case 1
                                    LabelStatus.Text = "Completed"
                                Case 9
                                    LabelStatus.Text = "Inactive"
                            End Select
                        Case 1
                            LabelTransactionType.Text = "Time Off"
                    End Select
                Else
                    ' If no joined row matches, the form is closed rather than showing an empty
                    ' record.
                    Me.Close()
                End If
                myReader.Close()
            Else
                oleDbConn = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                oleDbCmd = New OleDb.OleDbCommand
                oleDbConn.Open()
                oleDbCmd.Connection = oleDbConn
                oleDbCmd.CommandText = "SELECT em_export, em_firstname, em_lastname, tm_date, tm_in, tm_out, tm_wcid, " &
                                    "tm_toid, tm_hours, tm_type, tm_status " &
                                    "FROM employee_master, time_master " &
                                    "WHERE em_eid = tm_eid AND tm_tid = ? AND tm_eid = ?"
                ' As in GetNote, the order tid then eid follows the positional ? markers.
                oleDbCmd.Parameters.Add("?tm_tid", Data.OleDb.OleDbType.Integer).Value = tid
                oleDbCmd.Parameters.Add("?tm_eid", Data.OleDb.OleDbType.Integer).Value = eid
                oleDbCmd.Prepare()
                oleDbReader = oleDbCmd.ExecuteReader

                If oleDbReader.HasRows Then
                    oleDbReader.Read()
                    LabelEmployeeName.Text = String.Format("{0}, {1} - {2}", oleDbReader.Item("em_lastname"), oleDbReader.Item("em_firstname"), oleDbReader.Item("em_export"))

                    Select Case oleDbReader.Item("tm_type")
                        Case 0
                            LabelTransactionType.Text = "Regular Hours"
                            Select Case oleDbReader.Item("tm_status")
                                Case 0
                                    LabelStatus.Text = "Open"
                                Case 1
                                    LabelStatus.Text = "Completed"
                                Case 9
                                    LabelStatus.Text = "Inactive"
                            End Select
                        Case 1
                            LabelTransactionType.Text = "Time Off"
                    End Select
                Else
                    Me.Close()
                End If

            End If
        Catch ex As Exception
            ' Reports the form's runtime Name, whereas GetNote and SaveNote pass the literal
            ' "AddNote".
            Err.Trap(ex, Me.Name, "GetTransaction", False)
        Finally
            myCmd.Dispose()
            myConn.Dispose()
            If oleDbReader IsNot Nothing Then oleDbReader.Close()
            If oleDbCmd IsNot Nothing Then oleDbCmd.Dispose()
            If oleDbConn IsNot Nothing Then oleDbConn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Passes the trimmed note and the tid and eid pair to TimeLoader. DialogResult becomes OK only
    ''' if TimeLoader.SaveNote returns without throwing; otherwise Err.Trap reports the error and
    ''' DialogResult stays as it was.
    ''' </summary>
    Private Sub SaveNote()
        Dim tl As New DataCache.TimeLoader(_connString, False, False)

        Try
            ' Set before SaveNote so the loader writes to the same backend the form read from.
            tl.ibmI = SharedServices.SharedParms._ibmI
            tl.SaveNote(TextReason.Text.Trim, tid, eid)
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Err.Trap(ex, "AddNote", "SaveNote", False)
        End Try
    End Sub
End Class
