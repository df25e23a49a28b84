''' <summary>
''' One file entry of a package listing; timestamp and version stay text.
''' </summary>
Public Class Files
    Public Property uid As Integer
    Public Property timestamp As String
    Public Property filename As String
    Public Property version As String
    Public Property filesize As Long
End Class

Public Class GetFileList
    Public Property package As String
    Public Property files As List(Of Files)
End Class

''' <summary>
''' The version answer of the update server, {"build":"M.m"}, that CheckForUpdates.HasUpdate reads.
''' </summary>
Public Class CheckVersion
    Public Property build As String
End Class
