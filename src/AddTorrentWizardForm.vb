Imports System.IO

Partial Friend NotInheritable Class AddTorrentWizardForm

    ''' <summary>One torrent file of the list; the columns read its fields by name.</summary>
    Private NotInheritable Class TorrentRow
        Friend Name As String
        Friend Hash As String
        Friend Exception As String
        Friend Announce As String
        Friend Size As String
        Friend FilePath As String
        Friend Reader As ArchiveReader
    End Class

    Private ReadOnly myRows As New List(Of TorrentRow)
    Private myEmulation As EmulationEntry
    Private myPercentDone As Double

    Private Shared Function Setting(ByVal key As Integer) As Object
        Return SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(key))
    End Function

    Private Function ProxyRadios() As RadioButton()
        Return New RadioButton() {NoProxyRadio, Socks4Radio, Socks4aRadio, Socks5Radio, HttpRadio}
    End Function

    ''' <summary>Every opening starts on the first tab with no torrents and the defaults of the settings.</summary>
    Private Sub OnLoadReset(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        myRows.Clear()
        TorrentsListView.SetObjects(myRows)
        WizardTabs.SelectedTab = InputMethodTab

        Dim emulations As List(Of EmulationEntry) = EmulationEntry.LoadAll()
        EmulationsListView.SetObjects(emulations)
        myEmulation = Nothing
        If emulations.Count > 0 Then
            myEmulation = emulations(0)
            EmulationsListView.Items(0).Selected = True
        End If

        TagsTextBox.Text = String.Empty
        UploadSpeedTextBox.Text = Setting(421083249)
        DownloadSpeedTextBox.Text = Setting(421083230)
        OnUploadSpeedLeave(Nothing, Nothing)
        OnDownloadSpeedLeave(Nothing, Nothing)
        GradualIncreaseCheckBox.Checked = CBool(Setting(421083282))
        Try
            myPercentDone = CDbl(Setting(421083137))
        Catch
            myPercentDone = 0
        End Try
        DoneLabel.Text = "New torrents start " & myPercentDone & "% done (see Settings)."

        Dim proxy As Integer
        If Not Integer.TryParse(Setting(421082918), proxy) OrElse proxy < 0 OrElse proxy > 4 Then proxy = 0
        ProxyRadios()(proxy).Checked = True
        ProxyAuthenticationCheckBox.Checked = CBool(Setting(421083332))
        ProxyUsernameTextBox.Text = Setting(421083352)
        ProxyPasswordTextBox.Text = Setting(421083327)
        OnProxyAuthenticationChanged(Nothing, Nothing)
    End Sub

    ''' <summary>Adds a row per file: its torrent's values, or the exception of a file that fails to load.</summary>
    Friend Sub LoadFiles(ByVal paths As IEnumerable(Of String))
        For Each filePath As String In paths
            Dim row As New TorrentRow With {.FilePath = filePath}
            Try
                row.Reader = New ArchiveReader(filePath)
                row.Name = row.Reader.GetDisplayName()
                row.Hash = BitConverter.ToString(row.Reader.GetHash()).Replace("-", String.Empty)
                row.Announce = row.Reader.GetAnnounceUrl()
                row.Size = SystemInfo.FormatByteSize(row.Reader.GetTotalSize(), False)
            Catch ex As Exception
                row = New TorrentRow With {.FilePath = filePath, .Name = Path.GetFileName(filePath), .Exception = ex.Message}
            End Try
            myRows.Add(row)
        Next
        TorrentsListView.SetObjects(myRows)
        WizardTabs.SelectedTab = TorrentsTab
    End Sub

    Friend Sub LoadFolder(ByVal folder As String)
        Dim files As String() = Directory.GetFiles(folder, "*.torrent")
        Array.Sort(files)
        LoadFiles(files)
    End Sub

    Private Sub OnFileLinkClick(ByVal sender As Object, ByVal e As EventArgs) Handles SingleFileLink.Click, MultipleFilesLink.Click
        FileSelector.Multiselect = sender Is MultipleFilesLink
        If FileSelector.ShowDialog(Me) = DialogResult.OK Then LoadFiles(FileSelector.FileNames)
    End Sub

    Private Sub OnFolderLinkClick(ByVal sender As Object, ByVal e As EventArgs) Handles FolderLink.Click
        If FolderDialog.ShowDialog(Me) = DialogResult.OK Then LoadFolder(FolderDialog.SelectedPath)
    End Sub

    Private Sub OnDragEnterFiles(ByVal sender As Object, ByVal e As DragEventArgs) Handles MyBase.DragEnter, DragDropLabel.DragEnter
        e.Effect = If(e.Data.GetDataPresent(DataFormats.FileDrop), DragDropEffects.Copy, DragDropEffects.None)
    End Sub

    Friend Sub OnDragDropFiles(ByVal sender As Object, ByVal e As DragEventArgs) Handles MyBase.DragDrop, DragDropLabel.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then LoadFiles(DirectCast(e.Data.GetData(DataFormats.FileDrop), String()))
    End Sub

    Private Sub OnRemoveClick(ByVal sender As Object, ByVal e As EventArgs) Handles RemoveMenuItem.Click
        For Each row As TorrentRow In TorrentsListView.SelectedObjects
            myRows.Remove(row)
        Next
        TorrentsListView.SetObjects(myRows)
    End Sub

    Private Sub OnEmulationSelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EmulationsListView.SelectionChanged
        If EmulationsListView.SelectedObject IsNot Nothing Then myEmulation = EmulationsListView.SelectedObject
    End Sub

    Private Sub OnUploadSpeedLeave(ByVal sender As Object, ByVal e As EventArgs) Handles UploadSpeedTextBox.Leave
        Limits.LimitSpeed(UploadSpeedTextBox, UploadSpeedEqualsLabel, Limits.MaxUploadSpeed)
    End Sub

    Private Sub OnDownloadSpeedLeave(ByVal sender As Object, ByVal e As EventArgs) Handles DownloadSpeedTextBox.Leave
        Limits.LimitSpeed(DownloadSpeedTextBox, DownloadSpeedEqualsLabel, Limits.MaxDownloadSpeed)
    End Sub

    Private Sub OnProxyAuthenticationChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ProxyAuthenticationCheckBox.CheckedChanged
        ProxyUsernameTextBox.Enabled = ProxyAuthenticationCheckBox.Checked
        ProxyPasswordTextBox.Enabled = ProxyAuthenticationCheckBox.Checked
    End Sub

    Private Sub OnNextClick(ByVal sender As Object, ByVal e As EventArgs) Handles NextLink.Click, TorrentsNextLink.Click, EmulationNextLink.Click, OptionsNextLink.Click, ConnectionNextLink.Click
        WizardTabs.SelectedIndex += 1
    End Sub

    Private Sub OnPreviousClick(ByVal sender As Object, ByVal e As EventArgs) Handles TorrentsPreviousLink.Click, EmulationPreviousLink.Click, OptionsPreviousLink.Click, ConnectionPreviousLink.Click, FinishPreviousLink.Click
        WizardTabs.SelectedIndex -= 1
    End Sub

    Private Sub CloseWith(ByVal result As DialogResult)
        DialogResult = result
        If Not Modal Then Close()
    End Sub

    Private Sub OnCancelClick(ByVal sender As Object, ByVal e As EventArgs) Handles CancelLink.Click, TorrentsCancelLink.Click, EmulationCancelLink.Click, OptionsCancelLink.Click, ConnectionCancelLink.Click, FinishCancelLink.Click
        CloseWith(DialogResult.Cancel)
    End Sub

    ''' <summary>Adds a paused item for every loaded torrent the session does not hold yet.</summary>
    Private Sub OnFinishClick(ByVal sender As Object, ByVal e As EventArgs) Handles FinishLink.Click
        Dim upload As UInt32 = Limits.LimitSpeed(UploadSpeedTextBox, UploadSpeedEqualsLabel, Limits.MaxUploadSpeed)
        Dim download As UInt32 = Limits.LimitSpeed(DownloadSpeedTextBox, DownloadSpeedEqualsLabel, Limits.MaxDownloadSpeed)
        Dim proxy As Integer = Array.FindIndex(ProxyRadios(), Function(radio) radio.Checked)
        For Each row As TorrentRow In myRows
            If row.Reader Is Nothing Then Continue For
            Dim item As New HashedItem(row.Reader, Path.GetDirectoryName(row.FilePath))
            If GlobalState.Session.ContainsHash(item.tHash) Then Continue For
            item.tTags = TagsTextBox.Text
            item.tMaxUploadSpeed = upload
            item.tMaxDownloadSpeed = download
            item.tGradualSpeeds = GradualIncreaseCheckBox.Checked
            If myEmulation IsNot Nothing Then item.tEmulation = myEmulation.FileName
            item.tProxyType = proxy
            item.tProxyAuthentication = ProxyAuthenticationCheckBox.Checked
            item.tProxyUsername = ProxyUsernameTextBox.Text
            item.tProxyPassword = ProxyPasswordTextBox.Text
            item.SetPercentDone(myPercentDone)
            item.SaveState()
            GlobalState.Session.AddItem(item)
        Next
        CloseWith(DialogResult.OK)
    End Sub

End Class
