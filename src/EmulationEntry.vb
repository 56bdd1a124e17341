Imports System.IO
Imports System.Text

''' <summary>A client that the engine emulates.</summary>
Friend NotInheritable Class EmulationEntry
    Friend Const FolderName As String = "Emulations"

    Friend Property Name As String
    Friend Property Author As String
    Friend Property PeerIdPrefix As String
    Friend Property UserAgent As String
    Friend Property FileName As String

    ''' <summary>Every readable emulation file in the folder beside the program.</summary>
    Friend Shared Function LoadAll() As List(Of EmulationEntry)
        Dim all As New List(Of EmulationEntry)
        Dim folder As String = Path.Combine(Application.StartupPath, FolderName)
        If Not Directory.Exists(folder) Then Return all
        Dim files As String() = Directory.GetFiles(folder)
        Array.Sort(files, StringComparer.Ordinal)
        For Each file As String In files
            Try
                Dim values As SortedList = ArchiveIo.Load(file)
                ' A missing key throws here, so the file is skipped.
                Dim text = Function(key As String) Encoding.UTF8.GetString(DirectCast(values(key), Byte()))
                all.Add(New EmulationEntry With {.Name = text("name"), .Author = text("author"), .PeerIdPrefix = text("peer id prefix"), .UserAgent = text("user agent"), .FileName = Path.GetFileName(file)})
            Catch
            End Try
        Next
        Return all
    End Function
End Class
