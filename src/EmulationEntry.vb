''' <summary>A client that the engine emulates. SKELETON: the engine helper fills it.</summary>
Friend NotInheritable Class EmulationEntry
    Friend Const FolderName As String = "Emulations"

    Friend Property Name As String
    Friend Property Author As String
    Friend Property PeerIdPrefix As String
    Friend Property UserAgent As String
    Friend Property FileName As String

    ''' <summary>Every readable emulation file in the folder beside the program.</summary>
    Friend Shared Function LoadAll() As List(Of EmulationEntry)
        Return New List(Of EmulationEntry)
    End Function
End Class
