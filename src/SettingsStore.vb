Imports System.IO
Imports System.Text

''' <summary>
''' Keys of the program's running totals in the settings store.
''' </summary>
Friend Module SettingsKeys
    Friend Const TotalUploadedBytes As String = "TotalUploadedBytes"
    Friend Const TotalDownloadedBytes As String = "TotalDownloadedBytes"
End Module

Namespace SettingsStore2

    ''' <summary>
    ''' The program's settings: strings by key, kept in a bencoded file beside the program. A key
    ''' never set reads Nothing as an Object, which CBool, CDec and CUInt read as False or 0.
    ''' </summary>
    Friend NotInheritable Class SettingsStore

        Friend Const FileName As String = "Settings.dat"

        Private Shared myValues As SortedList

        Friend Shared ReadOnly Property FilePath As String
            Get
                Return Path.Combine(Application.StartupPath, FileName)
            End Get
        End Property

        ''' <summary>Reads the settings file again; a missing or unreadable file gives no settings.</summary>
        Friend Shared Sub Load()
            Try
                myValues = ArchiveIo.Load(FilePath)
            Catch
                myValues = New SortedList(StringComparer.Ordinal)
            End Try
        End Sub

        Friend Shared Function GetValue(ByVal key As String) As Object
            If myValues Is Nothing Then Load()
            If Not myValues.Contains(key) Then Return Nothing
            Return Encoding.UTF8.GetString(DirectCast(myValues(key), Byte()))
        End Function

        Friend Shared Sub SetValue(ByVal key As String, ByVal value As String)
            If myValues Is Nothing Then Load()
            myValues(key) = Encoding.UTF8.GetBytes(If(value, String.Empty))
        End Sub

        Friend Shared Sub Save()
            If myValues Is Nothing Then Load()
            ArchiveIo.SaveFile(FilePath, myValues)
        End Sub

    End Class

End Namespace
