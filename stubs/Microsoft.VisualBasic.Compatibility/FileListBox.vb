' Stand-in for the VB6 compatibility library's FileListBox, which is not to be had here. It holds
' only what MainForm uses: a ListBox whose items the form adds, clears and reads, and the Pattern
' property that the designer sets.
Namespace VB6
    Public Class FileListBox
        Inherits System.Windows.Forms.ListBox

        Public Property Pattern As String = "*.*"
    End Class
End Namespace
