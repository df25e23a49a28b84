' Holds process-wide flags and connection values, plus helpers for an OLE DB data source.
' iSeriesConnSetup fills sIseries and sLibrary from the registry unless support mode is on, then
' formats a connection string from them. The two timestamp functions turn fixed-layout timestamp
' text into Date values. UASetLibl runs a remote command on an open connection and falls back to a
' second procedure location when the first call fails.
Imports System
Imports System.Security.Cryptography
Imports System.Net.NetworkInformation


Imports System.Data
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Module SharedParms
    Public _ibmI As Boolean = False
    Public _encryptionEnabled As Boolean = False
    Public _isSupportMode As Boolean
    Public debug As Boolean

    Public decryptHash As String = "<decrypt-hash>"
    Public obritixUID As String = "access"
    Public obritixPWD As String = "<db-password>"
    Public obritixSVR As String = Nothing
    Public asiServer As String = "timeserver.example"

    ''' <summary>
    ''' iSeriesConnSetup fills these from the registry. In support mode it uses whatever values are
    ''' already set here.
    ''' </summary>
    Public sIseries As String
    Public sEmployeePRType As String
    Public sLibrary As String

    'Create and return ODBC/OLEDB objects from available connection strings
    Public Function iSeriesConnSetup()

        Dim ConStringI As String = ""

        If Not _isSupportMode Then
            Dim sRegistryEntry As String = "SOFTWARE\Obritix"
            ' If the key is absent, OpenSubKey returns Nothing and the next line throws.
            Dim objRegKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey(sRegistryEntry, False)
            sIseries = objRegKey.GetValue("AldeRiaSystemI", Nothing)
            sLibrary = objRegKey.GetValue("AldeRiaCompanyLib", Nothing)
            objRegKey.Close()
        End If

        ' With sIseries HOST and sLibrary DATA, the result is Provider=IBMDA400;Data
        ' Source=HOST;Default Collection=DATA;Block Size=128. Unset values leave empty segments.
        ConStringI = String.Format("Provider=IBMDA400;Data Source={0};Default Collection={1};Block Size=128", sIseries, sLibrary)

        Return ConStringI

    End Function

    ''' <summary>
    ''' Reads fixed positions: year 0-3, month 5-6, day 8-9, hour 11-12, minute 14-15 and second
    ''' 17-18. The separators are not checked, and non-digit text at those positions makes the
    ''' conversion throw. Input shorter than 19 characters returns the default Date.
    ''' </summary>
    Public Function DecodeTimestamp(ByVal i As String) As Date
        Dim tsEpoch As Date = Nothing
        Dim sTmp As String = Nothing
        Const EPOCH_LENGTH As Integer = 19
        Dim iMth As Integer, iDay As Integer

        'Valid timestamps should be at least 19 characters in length
        'Timestamp starts with 4 digit year, MM, DD, HH, MN, SS
        If i.Length >= EPOCH_LENGTH Then
            Dim iYr As Integer = i.Substring(0, 4)
            iMth = i.Substring(5, 2)
            iDay = i.Substring(8, 2)
            Dim iHr As Integer = i.Substring(11, 2)
            Dim iMin As Integer = i.Substring(14, 2)
            Dim iSec As Integer = i.Substring(17, 2)

            'Zero values produce a violation error when converting to date
            If iMth = 0 Then iMth = 1
            If iDay = 0 Then iDay = 1
            ' An all-zero timestamp becomes year 1, month 1, day 1, which fails the after-1900
            ' check below, so the default Date is returned.
            If iYr = 0 Then iYr = 1

            sTmp = iMth & "/" & iDay & "/" & iYr & " " & iHr & ":" & iMin & ":" & iSec
            If IsDate(sTmp) Then
                If CDate(sTmp) > CDate("01/01/1900") And CDate(sTmp) < CDate("12/31/2499") Then tsEpoch = CDate(sTmp)
            End If
        End If

        Return tsEpoch

    End Function

    ' ********************************************************************
    ' [ DESCRIPTION ]
    ' Takes the timpstamp from the iseries dataset and converts it
    ' into a DateTime format
    ' ********************************************************************
    Public Function decodeiSeriesTimestamp(ByVal iTS As String)
        Dim tsEpoch As Date
        ' Dots become colons, the first 10 characters are the date, and the time is the 8
        ' characters starting two before the first colon. For example, YYYY-MM-DD-HH.MM.SS yields
        ' HH:MM:SS from index 11. Input shorter than 19 characters throws; unparseable text
        ' returns the default Date.
        Dim myDate As String = iTS.ToString.Substring(0, 19).Replace(".", ":")
        Dim mydate2 As String = myDate.Substring(0, 10)
        Dim time As String = myDate.Substring(myDate.IndexOf(":") - 2, 8)

        If IsDate(String.Format("{0} {1}", mydate2, time)) Then
            tsEpoch = CDate(String.Format("{0} {1}", mydate2, time))
            Return tsEpoch
        End If

        Return tsEpoch
    End Function

    Public Sub UASetLibl(ByVal con As OleDbConnection, ByVal datalib As String)
        Try 'db
            Dim oCmd As OleDbCommand
            Dim sql As String
            ' The third character of datalib is the library code. Any other character ends the
            ' call without running a command, and a shorter datalib throws into the silent outer
            ' Catch.
            Dim libCode As String = datalib.Substring(2, 1)

            If Not Char.IsLetterOrDigit(libCode, 0) Then Return

            sql = String.Format("CALL UEDGEV8.RUNCMD('UASETLIBL {0}')", libCode)

            oCmd = New OleDbCommand(sql, con)
            oCmd.Connection = con
            oCmd.CommandText = sql

            Try
                oCmd.Prepare()
                oCmd.ExecuteNonQuery()

            Catch ex As Exception
                ' The same command is retried through the second procedure location.
                sql = String.Format("CALL QGPL.RUNCMD('UASETLIBL {0}')", libCode)

                oCmd.Dispose()
                oCmd = New OleDbCommand(sql, con)
                oCmd.Connection = con
                oCmd.CommandText = sql
                oCmd.Prepare()
                oCmd.ExecuteNonQuery()
            Finally
                ' Disposes whichever command is current, which is the retry command after a
                ' fallback.
                oCmd.Dispose()
            End Try

        Catch ex As Exception
        End Try 'db
    End Sub

End Module

#Region " Fins/Bills ******************************************************************************************************************************* "


#End Region
