' Logs an exception to error.log in the application folder and can also show it to the user. Trap
' appends a block with the time, class name, routine name, the full exception text and a separator
' line, so successive errors stack up in one file.
Imports System.IO

Public Class ErrorHandler
    ' ********************************************************************
    ' ********************************************************************
    Public Sub New()
    End Sub

    ' ********************************************************************
    ' ********************************************************************
    Public Sub Trap(ByVal ex As Exception, ByVal form As String, ByVal subroutine As String, Optional supress As Boolean = False)
        Try
            ' True opens the log for appending. If the file cannot be opened, the empty outer
            ' Catch swallows the failure and no message appears, even when supress is False.
            Dim file As New StreamWriter(String.Format("{0}\{1}", My.Application.Info.DirectoryPath, "error.log"), True)
            Try
                file.WriteLine(String.Format("Date:{0}{1}", vbTab, DateTime.Now.ToString("MM/dd/yyyy HH:mm:ss")))
                file.WriteLine(String.Format("Class:{0}{1}", vbTab, form))
                file.WriteLine(String.Format("Sub:{0}{1}", vbTab, subroutine))
                file.WriteLine()
                file.WriteLine(ex.ToString())
                file.WriteLine()
                file.WriteLine("--- --- ---")
                file.WriteLine()

                ' supress only hides this box; the log entry is written either way.
                If Not supress Then MessageBox.Show("An error has occured and has been logged. Please contact support if this problem persists." & vbNewLine & _
                                                    "The error contains the following information:" & vbNewLine & vbNewLine & ex.ToString(), _
                                                    String.Format("{0} - {1}", My.Application.Info.Title, "Error Handler"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch newex As Exception
                ' Reached when writing the entry fails part way; the writer is still closed below.
                MessageBox.Show("An error has occured in the error handler subroutine. Please notify support if this problem persists.", _
                                String.Format("{0} - {1}", My.Application.Info.Title, "Error Handler"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                file.Close()
            End Try
        Catch
        End Try
    End Sub
End Class
