''' <summary>
''' Opened only by AdminLoader's SupportToolStripMenuItem_Click, a handler no menu item is joined
''' to: the form holds nothing more than that call uses.
''' </summary>
Public Class AldeRiaRescue

End Class
