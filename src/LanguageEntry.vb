Imports System.IO
Imports System.Text

''' <summary>One row of the language dialog.</summary>
Friend NotInheritable Class LanguageEntry
    ''' <summary>
    ''' Stays private and is read only through GetFileName, set once by the constructor.
    ''' </summary>
    Private ReadOnly myFileName As String

    Friend ReadOnly Property Name As String
    Friend ReadOnly Property Flag As Bitmap
    Friend ReadOnly Property Author As String

    Friend Sub New(ByVal name As String, ByVal flag As Bitmap, ByVal fileName As String, ByVal author As String)
        Me.Name = name
        Me.Flag = flag
        myFileName = fileName
        Me.Author = author
    End Sub

    Friend Function GetFileName() As String
        Return myFileName
    End Function
End Class

Friend NotInheritable Class LanguageEntryList
    Inherits List(Of LanguageEntry)

    Friend Function FindByName(ByVal name As String) As LanguageEntry
        ' Returns the first entry whose Name equals name, or Nothing when none does; with
        ' duplicate names, the later entries are never found.
        Return Find(Function(entry) entry.Name = name)
    End Function
End Class

''' <summary>The texts of the language file that the settings name.</summary>
Friend NotInheritable Class AppSettingsLoader
    ''' <summary>
    ''' Starts with no file name, so while the setting is unset, CurrentSettings compares Nothing
    ''' with Nothing and keeps this empty loader, whose GetText returns every default.
    ''' </summary>
    Private Shared myCurrent As New AppSettingsLoader(Nothing)

    Private ReadOnly myFileName As String
    Private ReadOnly myTexts As SortedList
    ''' <summary>
    ''' Stays 1252 when the file has no encoding entry, fails to load, or names an encoding that
    ''' GetEncoding rejects, since the empty Catch skips the assignment.
    ''' </summary>
    Private ReadOnly myEncoding As Encoding = Encoding.GetEncoding(1252)

    Private Sub New(ByVal fileName As String)
        myFileName = fileName
        If String.IsNullOrEmpty(fileName) Then Return
        Try
            ' Any failure is swallowed, so a missing or unreadable file leaves myTexts as Nothing
            ' rather than throwing to the caller.
            myTexts = ArchiveIo.Load(Path.Combine(Application.StartupPath, StringTable.Lookup(421077145), fileName))
            If myTexts.Contains(StringTable.Lookup(421077894)) Then
                ' The encoding entry's own bytes are read as 1252 text to get the name passed to
                ' GetEncoding.
                myEncoding = Encoding.GetEncoding(Encoding.GetEncoding(1252).GetString(DirectCast(myTexts(StringTable.Lookup(421077894)), Byte())))
            End If
        Catch
        End Try
    End Sub

    ''' <summary>The texts of the language file named by setting 421082547, read again when it changes.</summary>
    Friend Shared ReadOnly Property CurrentSettings As AppSettingsLoader
        Get
            Dim fileName As String = SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082547))
            ' The setting is read on every access, but the file is loaded again only when the name
            ' differs from the cached loader's.
            If fileName <> myCurrent.myFileName Then myCurrent = New AppSettingsLoader(fileName)
            Return myCurrent
        End Get
    End Property

    Friend Function GetText(ByVal key As String, ByVal [default] As String) As String
        ' SortedList gives Nothing for a missing key, which fails the TypeOf test, so missing keys
        ' and non-byte values both fall back to default.
        If myTexts Is Nothing OrElse Not TypeOf myTexts(key) Is Byte() Then Return [default]
        Return myEncoding.GetString(DirectCast(myTexts(key), Byte()))
    End Function
End Class
