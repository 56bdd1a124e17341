Imports System.Net
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading

''' <summary>
''' Covers the about, statistics, preset and language dialogs, the torrent reader and writer, and
''' TcpConnector. Several tests write keys into the shared settings store and into folders beside
''' the program.
''' </summary>
Public Class SupportTests

    ''' <summary>Runs an action that may show a message box, closes the box and returns its text.</summary>
    Friend Shared Function CloseMessageBoxDuring(ByVal action As Action) As String
        ' Returns Nothing if no such form appears while the action runs.
        Dim seen As String = Nothing
        ' A Windows Forms timer ticks on the UI thread, and that message loop keeps running while
        ' a modal box is open. So every 200 ms the tick can find and close a modal form the action
        ' raised.
        Dim timer As New System.Windows.Forms.Timer() With {.Interval = 200}
        ' Snapshot of the forms open before the action, so only a form raised by the action itself
        ' is closed.
        Dim known As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If Not known.Contains(f) AndAlso f.Modal Then
                                           ' The text is built by joining every private instance
                                           ' String field of that form. The result holds the
                                           ' message among other strings, so callers check with
                                           ' Contains rather than Equal.
                                           seen = String.Join(" ", f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f))))
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            ' Disposing stops the timer, so it cannot close forms opened by later tests.
            timer.Dispose()
        End Try
        Return seen
    End Function

    <Fact>
    Public Sub AboutShowsVersionALinkThatCannotOpenAndItsCloseButton()
        Dim about As New AboutForm()
        about.Show()
        Dim version As Version = Reflection.Assembly.GetEntryAssembly().GetName().Version
        ' The title must end with major, minor and build joined by the separator from the string
        ' table. The revision is not part of it.
        Assert.EndsWith(version.Major & StringTable.Lookup(421075599) & version.Minor & StringTable.Lookup(421075599) & version.Build, about.TitleLabel.Text)
        ' OnLinkClicked is protected, so it is invoked by reflection with the label's first link.
        ' The form then reports in a modal box, and the helper captures that box's text.
        Dim text As String = CloseMessageBoxDuring(Sub() about.LinkIcons.GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(about.LinkIcons, {New LinkLabelLinkClickedEventArgs(about.LinkIcons.Links(0))}))
        Assert.Contains("www.famfamfam.com", text)
        ' The close button's screen rectangle is mapped into the form's client coordinates, which
        ' also works for a button inside nested containers. It must lie wholly inside the visible
        ' client area.
        Dim shown As Rectangle = about.RectangleToClient(about.CloseButton.RectangleToScreen(about.CloseButton.ClientRectangle))
        Assert.True(about.ClientRectangle.Contains(shown), shown.ToString())
        about.CloseButton.PerformClick()
        Assert.True(about.IsDisposed)
    End Sub

    <Fact>
    Public Sub StatisticsShowTotalsRatioRunningTimeAndLaunches()
        SettingsStore2.SettingsStore.SetValue(TotalUploadedBytes, "2500")
        SettingsStore2.SettingsStore.SetValue(TotalDownloadedBytes, "1000")
        Dim stats As New StatsForm()
        stats.SetRunningTime(3661)
        stats.SetLaunches(3)
        stats.Show()
        Assert.Equal(SystemInfo.FormatByteSize(2500, False), stats.LabelTotalUpload.Text)
        ' 2500 uploaded over 1000 downloaded gives 2.5. CStr is used so the expected decimal
        ' separator follows the current culture, as the label's does.
        Assert.Equal(CStr(2.5), stats.LabelTotalRatio.Text)
        ' 3661 seconds is 1 hour, 1 minute and 1 second, shown as 01:01:01.
        Assert.Equal("01:01:01", stats.LabelRunningTime.Text)
        Assert.Equal("3", stats.LabelLaunches.Text)
        stats.Close()
        ' A zero download total leaves the ratio undefined, and a fresh form shows n.a. instead.
        SettingsStore2.SettingsStore.SetValue(TotalDownloadedBytes, "0")
        stats = New StatsForm()
        stats.Show()
        Assert.Equal("n.a.", stats.LabelTotalRatio.Text)
        stats.Close()
    End Sub

    <Fact>
    Public Sub DifficultyPresetWritesItsKeysWhichSurviveARestart()
        ' With this key True, the dialog opens with its close button disabled, so a preset must be
        ' picked. Setting it to False at the end enables the button.
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082533), "True")
        Dim dialog As New DifficultyDialog()
        dialog.Show()
        Assert.False(dialog.mclClose.Enabled)
        dialog.MyCommandLinkExpert.PerformClick()
        Assert.Equal(DialogResult.OK, dialog.DialogResult)
        dialog.Close()
        ' Save, then clearing a key, then Load shows the preset reached the file, because the
        ' cleared key only comes back if Load read it from disk.
        SettingsStore2.SettingsStore.Save()
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083816), Nothing)
        SettingsStore2.SettingsStore.Load()
        Assert.Equal(StringTable.Lookup(421104274), SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083816)))
        Assert.Equal(StringTable.Lookup(421104263), SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082498)))
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082533), "False")
        dialog = New DifficultyDialog()
        dialog.Show()
        Assert.True(dialog.mclClose.Enabled)
        dialog.Close()
    End Sub

    <Fact>
    Public Sub LanguageDialogListsReadableFilesAndTheChosenFileGivesTheTexts()
        Dim folder As String = Path.Combine(Application.StartupPath, StringTable.Lookup(421077145))
        Dim file As String = Path.Combine(folder, StringTable.Lookup(421107297))
        Directory.CreateDirectory(folder)
        ' An ordinal SortedList keeps the keys in the raw order that bencoded dictionaries
        ' require.
        Dim language As New SortedList(StringComparer.Ordinal)
        language(StringTable.Lookup(421078000)) = "Testish"
        language(StringTable.Lookup(421077958)) = StringTable.Lookup(421077111)
        language(StringTable.Lookup(421077894)) = "utf-8"
        language(StringTable.Lookup(421105806)) = "Really remove?"
        ArchiveIo.SaveFile(file, language)
        Try
            ' A file missing its author key is skipped.
            Dim picker As New LanguagePickerForm()
            picker.Show()
            ' The count of 1 is the baseline without the test file, and adding the missing key
            ' below raises it to 2.
            Assert.Equal(1, picker.ObjectListViewLanguages.Items.Count)
            picker.Close()

            language(StringTable.Lookup(421077970)) = "Someone"
            ArchiveIo.SaveFile(file, language)
            picker = New LanguagePickerForm()
            picker.Show()
            Assert.Equal(2, picker.ObjectListViewLanguages.Items.Count)
            ' Selecting a row enables OK. OK stores the chosen file name in the settings and loads
            ' its texts into AppSettingsLoader.CurrentSettings.
            picker.ObjectListViewLanguages.Items(1).Selected = True
            Assert.True(picker.mclOK.Enabled)
            picker.mclOK.PerformClick()
            Assert.Equal(StringTable.Lookup(421107297), SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082547)))
            ' A text present in the file is returned as written, and a key missing from it falls
            ' back to the default given.
            Assert.Equal("Really remove?", AppSettingsLoader.CurrentSettings.GetText(StringTable.Lookup(421105806), "default"))
            Assert.Equal("default", AppSettingsLoader.CurrentSettings.GetText(StringTable.Lookup(421105808), "default"))
            picker.Close()
        Finally
            ' The finally clears the stored choice and removes the folder even when an assert
            ' fails, so later tests do not pick up the test language.
            SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082547), String.Empty)
            Directory.Delete(folder, True)
        End Try
        Dim noFolder As New LanguagePickerForm()
        ' With the folder gone, showing the picker raises a modal box whose text is captured. The
        ' picker must end up disposed. The folder is recreated before the asserts, so it exists
        ' again even if one of them fails.
        Dim shown As String = CloseMessageBoxDuring(Sub() noFolder.Show())
        Directory.CreateDirectory(folder)
        Assert.Contains(StringTable.Lookup(421107319), shown)
        Assert.True(noFolder.IsDisposed)
    End Sub

    ''' <summary>
    ''' Builds a torrent dictionary in memory. The byte-array entry holds pieces zero bytes, 20
    ''' unless the caller passes another count. The multi-file form lists two files of 100 and 250
    ''' bytes, named f100 and f250.
    ''' </summary>
    Friend Shared Function MakeTorrent(ByVal multiFile As Boolean, Optional ByVal pieces As Integer = 20) As SortedList
        Dim info As New SortedList(StringComparer.Ordinal)
        info(StringTable.Lookup(421081090)) = "data"
        info(StringTable.Lookup(421081453)) = 16384L
        info(StringTable.Lookup(421081470)) = New Byte(pieces - 1) {}
        If multiFile Then
            Dim files As New ArrayList()
            For Each size As Long In {100L, 250L}
                Dim entry As New SortedList(StringComparer.Ordinal)
                entry(StringTable.Lookup(421081559)) = size
                entry("path") = New ArrayList From {"f" & size}
                files.Add(entry)
            Next
            info(StringTable.Lookup(421081352)) = files
        Else
            info(StringTable.Lookup(421081559)) = 1234L
        End If
        Dim torrent As New SortedList(StringComparer.Ordinal)
        torrent(StringTable.Lookup(421081111)) = "http://127.0.0.1:1/announce"
        torrent(StringTable.Lookup(421081145)) = info
        Return torrent
    End Function

    <Fact>
    Public Sub TorrentFilesLoadWithNameHashSizeAndSaveToTheSameHash()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim singleFile As String = Path.Combine(folder, "single.torrent")
        Dim torrent As SortedList = MakeTorrent(False)
        torrent(StringTable.Lookup(421081584)) = "a comment"
        ArchiveIo.SaveFile(singleFile, torrent)
        Dim reader As New ArchiveReader(singleFile)
        Assert.Equal("data", reader.GetDisplayName())
        Assert.Equal(1234UL, reader.GetTotalSize())
        Assert.Equal("http://127.0.0.1:1/announce", reader.GetAnnounceUrl())
        Assert.Equal("a comment", reader.GetComment())
        ' The expected hash is SHA-1 over the bencoded inner dictionary alone, so announce and
        ' comment entries must not affect it.
        Assert.Equal(SHA1.Create().ComputeHash(ArchiveIo.BencodeObject(torrent(StringTable.Lookup(421081145)))), reader.GetHash())
        reader.Save(Path.Combine(folder, "copy.torrent"))
        ' Saving and re-reading must give the same hash, so the inner dictionary is written back
        ' with identical bytes.
        Assert.Equal(reader.GetHash(), New ArchiveReader(Path.Combine(folder, "copy.torrent")).GetHash())

        Dim multi As String = Path.Combine(folder, "multi.torrent")
        torrent = MakeTorrent(True)
        ' Two tiers with one URL each. The reader must return them as one list in tier order.
        torrent(StringTable.Lookup(421081572)) = New ArrayList From {New ArrayList From {"http://127.0.0.1:2/a"}, New ArrayList From {"http://127.0.0.1:3/b"}}
        ArchiveIo.SaveFile(multi, torrent)
        reader = New ArchiveReader(multi)
        ' 100 + 250 = 350, the sum of the two file entries.
        Assert.Equal(350UL, reader.GetTotalSize())
        Assert.Equal({"http://127.0.0.1:2/a", "http://127.0.0.1:3/b"}, reader.GetTrackers())
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub BrokenTorrentFilesRaiseTheirExceptions()
        Dim file As String = Path.GetTempFileName()
        Dim torrent As SortedList = MakeTorrent(False)
        ' Each case breaks one thing and expects its own message from the string table. First the
        ' announce entry is removed, then a 50-byte array is used instead of the default 20, then
        ' that entry is removed from the inner dictionary.
        torrent.Remove(StringTable.Lookup(421081111))
        ArchiveIo.SaveFile(file, torrent)
        Assert.Equal(StringTable.Lookup(421081562), Assert.ThrowsAny(Of Exception)(Function() New ArchiveReader(file)).Message)
        torrent = MakeTorrent(False, 50)
        ArchiveIo.SaveFile(file, torrent)
        Assert.Equal(StringTable.Lookup(421081383), Assert.ThrowsAny(Of Exception)(Function() New ArchiveReader(file)).Message)
        DirectCast(torrent(StringTable.Lookup(421081145)), SortedList).Remove(StringTable.Lookup(421081470))
        ArchiveIo.SaveFile(file, torrent)
        Assert.Equal(StringTable.Lookup(421081421), Assert.ThrowsAny(Of Exception)(Function() New ArchiveReader(file)).Message)
        ' A truncated dictionary only has to fail; any exception is accepted.
        IO.File.WriteAllText(file, "d3:abc")
        Assert.ThrowsAny(Of Exception)(Function() New ArchiveReader(file))
        IO.File.Delete(file)
    End Sub

    ''' <summary>
    ''' Waits on a ManualResetEvent that the ConnectCompleted handler sets. The asynchronous connect
    ''' gets up to 10 seconds, and the assert fails the test if the event never fires.
    ''' </summary>
    Private Shared Function ConnectAndWait(ByVal port As Integer) As ConnectCompletedEventArgs
        Dim result As ConnectCompletedEventArgs = Nothing
        Dim done As New ManualResetEvent(False)
        Dim connector As New TcpConnector(Nothing, "127.0.0.1", port)
        AddHandler connector.ConnectCompleted, Sub(sender, e)
                                                   result = e
                                                   done.Set()
                                               End Sub
        connector.Connect()
        Assert.True(done.WaitOne(10000))
        Return result
    End Function

    <Fact>
    Public Sub TcpConnectorReportsTheClientOrTheError()
        ' Port 0 lets the system pick a free port, which is read back from LocalEndpoint after
        ' Start.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = DirectCast(listener.LocalEndpoint, IPEndPoint).Port
        Dim opened As ConnectCompletedEventArgs = ConnectAndWait(port)
        Assert.Null(opened.Error)
        Assert.True(opened.Client.Connected)
        opened.Client.Close()
        listener.Stop()
        ' After Stop nothing listens on that port, so the second connect must report an error
        ' instead of a client.
        Dim closed As ConnectCompletedEventArgs = ConnectAndWait(port)
        Assert.NotNull(closed.Error)
    End Sub

End Class
