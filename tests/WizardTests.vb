Imports System.Security.Cryptography

''' <summary>
''' xUnit creates a new instance for each test, so each test gets its own folder from the field
''' initialiser, and Dispose removes it.
''' </summary>
Public Class WizardTests
    Implements IDisposable

    ''' <summary>
    ''' The N format gives 32 hex digits with no dashes, which keeps each instance's folder name
    ''' unique.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "wizard" & Guid.NewGuid().ToString("N"))).FullName

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(folder, True)
    End Sub

    Private Shared Sub SetSetting(ByVal key As Integer, ByVal value As String)
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(key), value)
    End Sub

    ''' <summary>Writes a one-file torrent; without an announce URL it fails to load.</summary>
    Private Function MakeTorrent(ByVal name As String, ByVal length As Long, Optional ByVal announce As String = "http://127.0.0.1:1/announce") As String
        ' Unlike SupportTests.MakeTorrent, name and announce are stored as ASCII bytes and the
        ' file is written with BencodeObject directly. The byte-array entry has 40 bytes.
        Dim info As New SortedList(StringComparer.Ordinal)
        info(StringTable.Lookup(421081090)) = Text.Encoding.ASCII.GetBytes(name)
        info(StringTable.Lookup(421081453)) = 16384L
        info(StringTable.Lookup(421081470)) = New Byte(39) {}
        info(StringTable.Lookup(421081559)) = length
        Dim root As New SortedList(StringComparer.Ordinal)
        If announce IsNot Nothing Then root(StringTable.Lookup(421081111)) = Text.Encoding.ASCII.GetBytes(announce)
        root(StringTable.Lookup(421081145)) = info
        Dim file As String = Path.Combine(folder, name & ".torrent")
        IO.File.WriteAllBytes(file, ArchiveIo.BencodeObject(root))
        Return file
    End Function

    Private Shared Function Cells(ByVal list As ListView, ByVal row As Integer) As String()
        ' SubItems(0) is the item itself, so the row's own text comes first, followed by the other
        ' columns.
        Return list.Items(row).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray()
    End Function

    <Fact>
    Public Sub DroppedFilesAndAFoldersTorrentFilesAreLoaded()
        Dim first As String = MakeTorrent("a", 10)
        MakeTorrent("b", 20)
        IO.File.WriteAllText(Path.Combine(folder, "notes.txt"), "x")
        Using form As New AddTorrentWizardForm()
            form.Show()
            ' OnDragDropFiles is called directly with a FileDrop data object holding one path. The
            ' wizard must switch to the torrents tab and list that file.
            form.OnDragDropFiles(form, New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {first}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
            Assert.Same(form.TorrentsTab, form.WizardTabs.SelectedTab)
            Assert.Equal(1, form.TorrentsListView.Items.Count)
            form.LoadFolder(folder)
            ' The first three rows are a, a, b. The folder's torrent files follow the dropped one,
            ' and a is not skipped as a duplicate.
            Assert.Equal({"a", "a", "b"}, Enumerable.Range(0, 3).Select(Function(i) form.TorrentsListView.Items(i).Text).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub RowsShowNameHashAnnounceSizeOrTheException()
        Dim good As String = MakeTorrent("good", 3000, "http://tracker.test/announce")
        Dim broken As String = MakeTorrent("broken", 5, Nothing)
        Dim info As SortedList = DirectCast(ArchiveIo.ReadFile(good), SortedList)(StringTable.Lookup(421081145))
        ' The expected hash is SHA-1 of the re-bencoded inner dictionary, written by BitConverter
        ' as uppercase hex with the dashes removed.
        Dim hash As String = BitConverter.ToString(SHA1.Create().ComputeHash(ArchiveIo.BencodeObject(info))).Replace("-", "")
        Using form As New AddTorrentWizardForm()
            form.Show()
            form.LoadFiles({good, broken})
            Assert.Equal({"good", hash, "", "http://tracker.test/announce", SystemInfo.FormatByteSize(3000, False)}, Cells(form.TorrentsListView, 0))
            ' A broken row falls back to the file name and puts the load error in the third
            ' column, where a good row leaves that column empty.
            Assert.Equal({"broken.torrent", "", StringTable.Lookup(421081562), "", ""}, Cells(form.TorrentsListView, 1))
        End Using
    End Sub

    <Fact>
    Public Sub RemoveMenuItemDropsTheSelectedRow()
        Using form As New AddTorrentWizardForm()
            form.Show()
            form.LoadFiles({MakeTorrent("one", 1), MakeTorrent("two", 2)})
            form.TorrentsListView.Items(0).Selected = True
            form.RemoveMenuItem.PerformClick()
            Assert.Equal(1, form.TorrentsListView.Items.Count)
            Assert.Equal("two", form.TorrentsListView.Items(0).Text)
        End Using
    End Sub

    ''' <summary>Needs the engine's EmulationEntry.LoadAll and the emulation shipped beside the program.</summary>
    <Fact>
    Public Sub EmulationListShowsNameAndAuthorAndTheChosenOneIsStored()
        ' The session is cleared, so the item added by Finish is at index 0.
        GlobalState.Session.Clear()
        Dim entries As List(Of EmulationEntry) = EmulationEntry.LoadAll()
        Assert.NotEmpty(entries)
        Using form As New AddTorrentWizardForm()
            form.Show()
            form.WizardTabs.SelectedTab = form.EmulationTab
            Assert.Equal({entries(0).Name, entries(0).Author}, Cells(form.EmulationsListView, 0))
            Assert.True(form.EmulationsListView.Items(0).Selected)
            Dim last As Integer = entries.Count - 1
            ' The first row starts selected. Choosing the last one instead checks that Finish
            ' stores the selected entry's file name, not the default.
            form.EmulationsListView.Items(last).Selected = True
            form.LoadFiles({MakeTorrent("emu", 1)})
            form.WizardTabs.SelectedTab = form.FinishTab
            form.FinishLink.PerformClick()
            Assert.Equal(entries(last).FileName, GlobalState.Session.GetItem(0).tEmulation)
        End Using
    End Sub

    <Fact>
    Public Sub SpeedDefaultsComeFromSettingsAndAreClamped()
        ' An oversized upload setting and a non-numeric download setting are clamped when the
        ' wizard opens. Upload becomes the maximum, with its label formatted to match, and
        ' download becomes 0.
        SetSetting(421083249, "99999999999")
        SetSetting(421083230, "fast")
        SetSetting(421083282, "True")
        Using form As New AddTorrentWizardForm()
            form.Show()
            Assert.Equal(CStr(Limits.MaxUploadSpeed), form.UploadSpeedTextBox.Text)
            Assert.Equal(SystemInfo.FormatByteSize(Limits.MaxUploadSpeed, True), form.UploadSpeedEqualsLabel.Text)
            Assert.Equal("0", form.DownloadSpeedTextBox.Text)
            Assert.True(form.GradualIncreaseCheckBox.Checked)
            form.WizardTabs.SelectedTab = form.OptionsTab
            ' Focus returns True only if the control could take focus, so the options tab is
            ' selected first. Moving focus to the download box raises Leave on the emptied upload
            ' box, which writes 0.
            Assert.True(form.UploadSpeedTextBox.Focus())
            form.UploadSpeedTextBox.Text = ""
            Assert.True(form.DownloadSpeedTextBox.Focus())
            Assert.Equal("0", form.UploadSpeedTextBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectionDefaultsComeFromSettingsAndAreStoredWithTheItem()
        GlobalState.Session.Clear()
        ' A stored proxy type of 3 selects SOCKS5, and switching to HTTP makes the item store 4.
        ' Credentials come from the settings, and the non-numeric done setting ends up as 0 on the
        ' item.
        SetSetting(421082918, "3")
        SetSetting(421083332, "True")
        SetSetting(421083352, "user")
        SetSetting(421083327, "secret")
        SetSetting(421083137, "not a number")
        Using form As New AddTorrentWizardForm()
            form.Show()
            Assert.True(form.Socks5Radio.Checked)
            form.HttpRadio.Checked = True
            form.LoadFiles({MakeTorrent("proxied", 1)})
            form.WizardTabs.SelectedTab = form.FinishTab
            form.FinishLink.PerformClick()
        End Using
        Dim item As HashedItem = GlobalState.Session.GetItem(0)
        Assert.Equal({"4", "True", "user", "secret", "0"}, {CStr(item.tProxyType), CStr(item.tProxyAuthentication), item.tProxyUsername, item.tProxyPassword, CStr(item.tPercentDone)})
    End Sub

    ''' <summary>Two items and the percent done need the engine (tHash, SetPercentDone).</summary>
    <Fact>
    Public Sub FinishAddsOnePausedItemPerNewTorrentOnlyOnce()
        GlobalState.Session.Clear()
        SetSetting(421083137, "40")
        ' The third file has no announce URL and fails to load, so only two items can be added.
        Dim files As String() = {MakeTorrent("x", 1000), MakeTorrent("y", 2000), MakeTorrent("bad", 1, Nothing)}
        ' Running the wizard twice over the same files must keep the count at 2, because a torrent
        ' already in the session is not added again.
        For round As Integer = 1 To 2
            Using form As New AddTorrentWizardForm()
                form.Show()
                form.LoadFiles(files)
                form.TagsTextBox.Text = "tag"
                form.UploadSpeedTextBox.Text = "1024"
                form.DownloadSpeedTextBox.Text = "99999999999"
                form.WizardTabs.SelectedTab = form.FinishTab
                form.FinishLink.PerformClick()
                Assert.Equal(DialogResult.OK, form.DialogResult)
            End Using
            Assert.Equal(2, GlobalState.Session.Count)
        Next
        Dim item As HashedItem = GlobalState.Session.GetItem(1)
        ' The second item keeps 1024 as given, gets its download text clamped to
        ' Limits.MaxDownloadSpeed, and uses the torrents' folder as its local folder. It is
        ' created paused, with the stored done value of 40.
        Assert.Equal({"y", "tag", "1024", CStr(Limits.MaxDownloadSpeed), folder}, {item.tName, item.tTags, CStr(item.tMaxUploadSpeed), CStr(item.tMaxDownloadSpeed), item.tLocalFolder})
        Assert.True(item.IsPaused())
        Assert.Equal(40.0, item.tPercentDone)
    End Sub

    <Fact>
    Public Sub PreviousNextCancelMoveAndTheWizardStartsCleanEachTime()
        Dim form As New AddTorrentWizardForm()
        Dim seen As New List(Of Integer)
        ' The Tick event marks this as the Windows Forms timer. It fires on the UI thread inside
        ' ShowDialog's modal loop, so the handler can drive the open wizard.
        Dim timer As New Timer() With {.Interval = 50}
        Dim file As String = MakeTorrent("nav", 1)
        AddHandler timer.Tick, Sub()
                                   ' Stopped first, so the handler runs once per round; it is
                                   ' restarted before each ShowDialog.
                                   timer.Stop()
                                   seen.Add(form.TorrentsListView.Items.Count)
                                   seen.Add(form.WizardTabs.SelectedIndex)
                                   form.LoadFiles({file})
                                   form.TorrentsNextLink.PerformClick()
                                   seen.Add(form.WizardTabs.SelectedIndex)
                                   form.EmulationPreviousLink.PerformClick()
                                   seen.Add(form.WizardTabs.SelectedIndex)
                                   form.TorrentsCancelLink.PerformClick()
                               End Sub
        For round As Integer = 1 To 2
            timer.Start()
            Assert.Equal(DialogResult.Cancel, form.ShowDialog())
        Next
        form.Dispose()
        ' In each round the wizard opens with 0 rows on tab 0, Next goes to tab 2 and Previous to
        ' tab 1. The second round repeats this exactly, so the same form instance starts clean
        ' each time it is shown.
        Assert.Equal({0, 0, 2, 1, 0, 0, 2, 1}, seen.ToArray())
    End Sub

End Class
