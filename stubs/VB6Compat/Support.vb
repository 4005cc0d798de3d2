' Stand-in for the helpers of the VB6 compatibility library, which is not to be had here.
Public Module Support

    ' The program's folder.
    Public Function GetPath() As String
        Return Application.StartupPath
    End Function

    ' The text of a list's item; "" when index is -1 (nothing selected).
    Public Function GetItemString(ByVal list As ListBox, ByVal index As Integer) As String
        If index = -1 Then Return ""
        Return list.GetItemText(list.Items(index))
    End Function

    Public Sub SetItemString(ByVal list As ListBox, ByVal index As Integer, ByVal text As String)
        list.Items(index) = text
    End Sub
End Module
