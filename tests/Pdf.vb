Imports System.IO

' The tests share one printer folder, one database and the WinForms of one process: one at a time.

''' <summary>What the cups-pdf printer writes: the newest PDF in ~/PDF and its text, page by page.</summary>
Public Module Pdf

    Public ReadOnly Folder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")

    ''' <summary>Runs the print, then waits for the PDF it lands as and returns its pages' text.</summary>
    Public Function PrintedPages(print As Action) As String()
        Directory.CreateDirectory(Folder)
        Dim before = New HashSet(Of String)(Directory.GetFiles(Folder, "*.pdf"))
        print()
        Dim limit = Date.Now.AddSeconds(60)
        Do While Date.Now < limit
            For Each f In Directory.GetFiles(Folder, "*.pdf")
                If Not before.Contains(f) Then
                    Threading.Thread.Sleep(1500)
                    Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & f & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    Dim text = p.StandardOutput.ReadToEnd()
                    p.WaitForExit()
                    Return text.TrimEnd(ChrW(12), ControlChars.Lf).Split(ChrW(12))
                End If
            Next
            Threading.Thread.Sleep(500)
        Loop
        Throw New TimeoutException("no PDF landed in " & Folder)
    End Function

End Module
