Imports System.IO
Imports System.Text

''' <summary>
''' Dialog that lists the built-in language and every readable language file. OK stores the chosen
''' entry's file name in the settings.
''' </summary>
Friend NotInheritable Class LanguagePickerForm

#Region " Fields "

    ''' <summary>
    ''' Holds the built-in entry first, then one entry per accepted file, with names unique in the
    ''' list.
    ''' </summary>
    Private clsLanguages As New LanguageEntryList

#End Region

    ''' <summary>
    ''' Files missing the name, flag or author key, or that fail to load or decode, are skipped
    ''' without notice. Text fields are decoded with the encoding the file names, itself read as
    ''' windows-1252, and an unknown name falls back to windows-1252. A name already listed is
    ''' skipped, so the built-in entry and the first file win.
    ''' </summary>
    Private Sub LanguagePickerForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Clear the image list
        ObjectListViewLanguages.SmallImageList.Images.Clear()

        ' Setup delegates
        OlvColumnFlag.ImageGetter = AddressOf ResolveItemImageKey

        ' If Language Directory exists
        If Directory.Exists(Path.Combine(Application.StartupPath, StringTable.Lookup(421077145))) Then

            ' Clear the collection
            clsLanguages.Clear()

            ' Set objects
            ObjectListViewLanguages.SetObjects(clsLanguages)

            ' Add the built-in default language
            clsLanguages.Add(New LanguageEntry(StringTable.Lookup(421116989), GetBitmapFromBase64(StringTable.Lookup(421077111)), Nothing, Nothing))

            ' List all the files
            Dim objDirInfo As New DirectoryInfo(Path.Combine(Application.StartupPath, StringTable.Lookup(421077145)))

            ' List all the language files
            For Each objCurrentFile As FileInfo In objDirInfo.GetFiles(StringTable.Lookup(421107297))

                ' Load the file
                Try

                    ' Load the Language File
                    Dim clsLanguageFile As SortedList = ArchiveIo.Load(objCurrentFile.FullName)

                    ' If any of the anchor is empty then skip this file
                    If Not clsLanguageFile.Contains(StringTable.Lookup(421078000)) Or Not clsLanguageFile.Contains(StringTable.Lookup(421077958)) Or Not clsLanguageFile.Contains(StringTable.Lookup(421077970)) Then Continue For

                    ' Determine the encoding
                    Dim objLanguageEncoding As Encoding = Encoding.GetEncoding(1252)

                    ' If we have the encoding line
                    If clsLanguageFile.Contains(StringTable.Lookup(421077894)) Then

                        ' Try to load the language encoding
                        Try

                            ' Try loading it
                            objLanguageEncoding = Encoding.GetEncoding(Encoding.GetEncoding(1252).GetString(CType(clsLanguageFile.Item(StringTable.Lookup(421077894)), Byte())))

                        Catch

                            ' If it didn't load then use the windows-1252 encoding instead
                            objLanguageEncoding = Encoding.GetEncoding(1252)

                        End Try

                    End If

                    ' Skip languages that are already listed
                    If clsLanguages.FindByName(objLanguageEncoding.GetString(CType(clsLanguageFile.Item(StringTable.Lookup(421078000)), Byte()))) IsNot Nothing Then Continue For

                    ' Add it
                    clsLanguages.Add(New LanguageEntry(objLanguageEncoding.GetString(CType(clsLanguageFile.Item(StringTable.Lookup(421078000)), Byte())), GetBitmapFromBase64(objLanguageEncoding.GetString(CType(clsLanguageFile.Item(StringTable.Lookup(421077958)), Byte()))), objCurrentFile.Name, objLanguageEncoding.GetString(CType(clsLanguageFile.Item(StringTable.Lookup(421077970)), Byte()))))

                Catch

                End Try

            Next

            ' If we have any language them show them
            If clsLanguages.Count > 0 Then
                ObjectListViewLanguages.SetObjects(clsLanguages)
            Else
                MsgBox(StringTable.Lookup(421107319), MsgBoxStyle.Critical)
                Me.Close()
            End If

            ' Otherwise the language directory doesn't exists
        Else

            ' Close and show error
            Me.Close()
            MsgBox(StringTable.Lookup(421107319), MsgBoxStyle.Critical)

        End If


    End Sub

    ''' <summary>
    ''' An empty setting value is written when nothing is selected or when reading the selected
    ''' entry's file name throws.
    ''' </summary>
    Private Sub mclOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mclOK.Click

        ' If nothing is selected then fall back to the default language
        If ObjectListViewLanguages.SelectedObject Is Nothing Then
            SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082547), String.Empty)
        Else

            Try

                ' Save the language
                SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082547), DirectCast(ObjectListViewLanguages.SelectedObject, LanguageEntry).GetFileName())

            Catch ex As Exception
                SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082547), String.Empty)

            End Try

        End If

        ' Save program settings
        SettingsStore2.SettingsStore.Save()

    End Sub

    ''' <summary>
    ''' MultiSelect is off, so OK is enabled exactly while one entry is selected.
    ''' </summary>
    Private Sub ObjectListView_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ObjectListViewLanguages.SelectionChanged

        If ObjectListViewLanguages.SelectedObject IsNot Nothing Then
            mclOK.Enabled = True
        Else
            mclOK.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Image getter for the flag column. The language name is the image list key, so names must
    ''' stay unique for each row to keep its own flag. Any failure returns Nothing and the cell
    ''' shows no image.
    ''' </summary>
    Friend Function ResolveItemImageKey(ByVal x As Object) As Object

        Try

            ' Cast the row object into a language entry
            Dim ROWLanguage As LanguageEntry = DirectCast(x, LanguageEntry)

            ' Add an image to the image list
            If Not ObjectListViewLanguages.SmallImageList.Images.ContainsKey(ROWLanguage.Name) Then
                ' Runs on every row draw, so the flag is added only the first time its name is
                ' seen.
                ObjectListViewLanguages.SmallImageList.Images.Add(ROWLanguage.Name, ROWLanguage.Flag)
            End If

            ' Return the unique name which will be the indexkey
            Return ROWLanguage.Name

        Catch
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Invalid Base64 throws FormatException, and bytes that are not an image throw
    ''' ArgumentException. The returned copy no longer needs the stream, which is closed here.
    ''' </summary>
    Private Function GetBitmapFromBase64(base64string As String) As Bitmap

        Using reader As New MemoryStream(Convert.FromBase64String(base64string)), streamed As New Bitmap(reader)

            Return New Bitmap(streamed)

        End Using

    End Function

End Class
