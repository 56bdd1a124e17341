''' <summary>SKELETON: the dialogs helper writes it.</summary>
Friend NotInheritable Class TorrentPropertiesForm
    Inherits Form
    Friend Sub SetCompleted(ByVal completed As Boolean)
    End Sub
    Friend Function GetProperties() As SortedList
        Return New SortedList()
    End Function
End Class
