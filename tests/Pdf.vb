Imports System.IO

' The tests share one printer folder, one database and the WinForms of one process: one at a time.

''' <summary>What the cups-pdf printer writes: the newest PDF in ~/PDF and its text, page by page.</summary>
Public Module Pdf

    Public ReadOnly Folder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")

    ''' <summary>Runs the print, then waits for the PDF it lands as (or the given count of PDFs, one a
    ''' print job) and returns their pages' text, in the order they landed.</summary>
    Public Function PrintedPages(print As Action, Optional count As Integer = 1) As String()
        Directory.CreateDirectory(Folder)
        Dim before = New HashSet(Of String)(Directory.GetFiles(Folder, "*.pdf"))
        print()
        Dim limit = Date.Now.AddSeconds(60)
        Do While Date.Now < limit
            Dim landed = Directory.GetFiles(Folder, "*.pdf").Where(Function(f) Not before.Contains(f)).OrderBy(Function(f) File.GetLastWriteTimeUtc(f)).ToArray()
            If landed.Length >= count Then
                Threading.Thread.Sleep(1500)
                Return landed.SelectMany(
                    Function(f)
                        Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & f & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                        Dim text = p.StandardOutput.ReadToEnd()
                        p.WaitForExit()
                        Return text.TrimEnd(ChrW(12), ControlChars.Lf).Split(ChrW(12))
                    End Function).ToArray()
            End If
            Threading.Thread.Sleep(500)
        Loop
        Throw New TimeoutException("no PDF landed in " & Folder)
    End Function

End Module
