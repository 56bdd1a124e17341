Imports System.Text

Public Class DialogsTests

    ''' <summary>
    ''' ASCII bytes stand for bencoded strings here.
    ''' </summary>
    Private Shared Function Bytes(ByVal text As String) As Byte()
        Return Encoding.ASCII.GetBytes(text)
    End Function

    ''' <summary>A one-file torrent in a temp folder, loaded the way the program loads one.</summary>
    Private Shared Function MakeItem(ByVal announce As String, ByVal ParamArray trackers As String()) As HashedItem
        ' The ordinal comparer keeps keys in raw-string order, the order bencoded dictionaries
        ' require.
        Dim info As New SortedList(StringComparer.Ordinal)
        info(StringTable.Lookup(421081090)) = Bytes("disk.iso")
        ' These are Long so they encode as bencoded integers; the details test expects 16384 back
        ' as FormatByteSize(16384).
        info(StringTable.Lookup(421081453)) = 16384L
        info(StringTable.Lookup(421081470)) = New Byte(39) {}
        info(StringTable.Lookup(421081559)) = 3000000L
        Dim root As New SortedList(StringComparer.Ordinal)
        root(StringTable.Lookup(421081111)) = Bytes(announce)
        root(StringTable.Lookup(421081145)) = info
        root(StringTable.Lookup(421081584)) = Bytes("made by the test")
        If trackers.Length > 0 Then
            ' Each URL becomes its own one-entry list, so ("a", "b") encodes as [[a], [b]]. With
            ' no trackers, the key is left out entirely, and the cancel test expects an empty
            ' tracker list.
            root(StringTable.Lookup(421081572)) = New ArrayList(trackers.Select(Function(t) New ArrayList From {Bytes(t)}).ToArray())
        End If
        ' A fresh folder per call keeps items from sharing files; the same folder is also passed
        ' to HashedItem.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim file As String = Path.Combine(folder, "disk.torrent")
        IO.File.WriteAllBytes(file, ArchiveIo.BencodeObject(root))
        Return New HashedItem(New ArchiveReader(file), folder)
    End Function

    ''' <summary>Shows the dialog modally; a timer runs the user's actions, which end with a button click.</summary>
    Private Shared Function RunDialog(ByVal dialog As Form, ByVal userActions As Action) As DialogResult
        Dim failure As Exception = Nothing
        ' A Forms timer ticks on the message loop that ShowDialog runs, so the actions execute
        ' while the dialog is modal and visible.
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   ' Stopped first so a slow or failing action cannot fire a
                                   ' second time.
                                   timer.Stop()
                                   Try
                                       userActions()
                                   Catch ex As Exception
                                       ' An exception thrown inside the modal loop would not reach
                                       ' the test, so it is kept and rethrown after ShowDialog
                                       ' returns.
                                       failure = ex
                                   End Try
                                   ' If no button set a result, the dialog is closed anyway, so
                                   ' ShowDialog returns Cancel instead of waiting forever.
                                   If dialog.DialogResult = DialogResult.None Then dialog.Close()
                               End Sub
        timer.Start()
        Try
            Dim result As DialogResult = dialog.ShowDialog()
            If failure IsNot Nothing Then Throw failure
            Return result
        Finally
            timer.Dispose()
        End Try
    End Function

    <Fact>
    Public Sub PropertiesShowTheSelectedItemAndReturnTheEditedValues()
        Dim item As HashedItem = MakeItem("http://a/announce")
        item.tMaxUploadSpeed = 2048
        item.tMaxDownloadSpeed = 4096
        item.tGradualSpeeds = True
        item.tTags = "linux"
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082533), "False")
        ' Saved so the value is on disk as well as in memory before the main form is shown.
        SettingsStore2.SettingsStore.Save()
        Dim main As MainForm = My.Forms.MainForm
        main.Show()
        main.GetObjectListView().SetObjects(New HashedItem() {item})
        ' TorrentPropertiesForm_Load reads the selected row, so this selection must exist before
        ' the dialog opens.
        main.GetObjectListView().Items(0).Selected = True
        Dim dialog As TorrentPropertiesForm = My.Forms.TorrentPropertiesForm
        ' Set before showing; shown(3) then checks that the download box is disabled.
        dialog.SetCompleted(True)
        Dim shown As Object() = Nothing
        Dim afterLeave As String = Nothing
        Dim result As DialogResult = RunDialog(dialog, Sub()
                                                           ' Captured before any edit. Load copied 2048 and
                                                           ' 4096, and the label already reads "2.00 KB/s"
                                                           ' because Load validates.
                                                           shown = {dialog.textBoxUploadSpeed.Text, dialog.labelUploadSpeedEquals.Text, dialog.textBoxDownloadSpeed.Text, dialog.textBoxDownloadSpeed.Enabled, dialog.checkBoxGradualIncrease.Checked, dialog.textBoxTags.Text}
                                                           dialog.textBoxUploadSpeed.Focus()
                                                           dialog.textBoxUploadSpeed.Text = "fast"
                                                           ' Moving focus raises Leave on the upload box, and
                                                           ' ValidateSpeeds rewrites "fast" to "0", so
                                                           ' afterLeave is "0".
                                                           dialog.textBoxTags.Focus()
                                                           afterLeave = dialog.textBoxUploadSpeed.Text
                                                           ' No Leave follows this edit, so the cap is applied
                                                           ' only when GetProperties validates: 99999999
                                                           ' becomes 1572864, and the label reads "1.50 MB/s".
                                                           dialog.textBoxUploadSpeed.Text = "99999999"
                                                           dialog.checkBoxGradualIncrease.Checked = False
                                                           dialog.textBoxTags.Text = "iso"
                                                           dialog.mclOK.PerformClick()
                                                       End Sub)
        Assert.Equal(DialogResult.OK, result)
        Assert.Equal(New Object() {"2048", SystemInfo.FormatByteSize(2048, True), "4096", False, True, "linux"}, shown)
        Assert.Equal("0", afterLeave)
        ' Cloned because GetProperties hands back the same list on every call.
        Dim properties As SortedList = CType(dialog.GetProperties().Clone(), SortedList)
        item.ApplyProperties(properties)
        ' Assert.Equal compares boxed values, so the expected value must be a UInt32 like the
        ' stored CUInt result.
        Assert.Equal(Limits.MaxUploadSpeed, properties(HashedItem.PropertyUploadSpeed))
        Assert.Equal(SystemInfo.FormatByteSize(Limits.MaxUploadSpeed, True), dialog.labelUploadSpeedEquals.Text)
        ' 4096UI, not 4096, because an Integer would not equal the boxed UInteger. The disabled
        ' box still contributes its text.
        Assert.Equal(4096UI, properties(HashedItem.PropertyDownloadSpeed))
        Assert.Equal(False, properties(HashedItem.PropertyGradualSpeeds))
        Assert.Equal("iso", properties(HashedItem.PropertyTags))
    End Sub

    <Fact>
    Public Sub SeedingLimitsParseAndCapTheBoxes()
        ' The My.Forms default instance is shared between tests, so each test sets every box's
        ' Enabled state itself.
        Dim dialog As SeedingLimitsForm = My.Forms.SeedingLimitsForm
        dialog.GetInfoLabel().Text = "50% done"
        dialog.GetPercentLimitBox().Enabled = True
        dialog.GetBytesLimitBox().Enabled = True
        dialog.GetMinutesLimitBox().Enabled = True
        Dim result As DialogResult = RunDialog(dialog, Sub()
                                                           ' "150" is clamped to 100, "5000000000" is too big
                                                           ' for UInteger but fits the ULong of GetBytesLimit,
                                                           ' and "soon" fails CUInt and reads 0.
                                                           dialog.GetPercentLimitBox().Text = "150"
                                                           dialog.GetBytesLimitBox().Text = "5000000000"
                                                           dialog.GetMinutesLimitBox().Text = "soon"
                                                           dialog.mclOK.PerformClick()
                                                       End Sub)
        Assert.Equal(DialogResult.OK, result)
        Assert.Equal(100.0, dialog.GetPercentLimit())
        Assert.Equal(5000000000UL, dialog.GetBytesLimit())
        Assert.Equal(0UI, dialog.GetMinutesLimit())
        ' Only checks that SetSeedingLimits accepts the parsed values without throwing.
        MakeItem("http://a/announce").SetSeedingLimits(dialog.GetPercentLimit(), dialog.GetBytesLimit(), dialog.GetMinutesLimit())
    End Sub

    <Fact>
    Public Sub SeedingLimitsOfAFinishedItemStayDisabledAndReadZero()
        Dim dialog As SeedingLimitsForm = My.Forms.SeedingLimitsForm
        dialog.GetPercentLimitBox().Text = "40"
        dialog.GetBytesLimitBox().Text = "1000"
        dialog.GetMinutesLimitBox().Text = "60"
        ' The texts remain, but disabled boxes make every getter return 0 whatever they hold.
        dialog.GetPercentLimitBox().Enabled = False
        dialog.GetBytesLimitBox().Enabled = False
        dialog.GetMinutesLimitBox().Enabled = False
        Dim enabled As Boolean = True
        Dim result As DialogResult = RunDialog(dialog, Sub()
                                                           ' Read while the dialog is showing, to prove that
                                                           ' showing it does not re-enable the boxes.
                                                           enabled = dialog.GetPercentLimitBox().Enabled Or dialog.GetBytesLimitBox().Enabled Or dialog.GetMinutesLimitBox().Enabled
                                                           dialog.mclOK.PerformClick()
                                                       End Sub)
        Assert.Equal(DialogResult.OK, result)
        Assert.False(enabled)
        Assert.Equal(0.0, dialog.GetPercentLimit())
        Assert.Equal(0UL, dialog.GetBytesLimit())
        Assert.Equal(0UI, dialog.GetMinutesLimit())
    End Sub

    <Fact>
    Public Sub DetailsShowTheItemAndOkAppliesTheEditedAnnounceUrl()
        ' The announce URL also appears as the first tracker, so the list shows both URLs in
        ' order.
        Dim item As HashedItem = MakeItem("http://a/announce", "http://a/announce", "http://b/announce")
        item.tName = "disk.iso"
        item.tHash = "0A1B"
        item.tSize = 3000000
        item.tUploaded = 1024
        item.tDownloaded = 2048
        ' Expected labels trace through FormatByteSize: 3000000 gives "2.86 MB", 1024 gives "1.00
        ' KB", 2048 gives "2.00 KB" and 512 gives "512 B".
        item.tTotalBytesLeft = 512
        Dim dialog As DetailsForm = My.Forms.DetailsForm
        dialog.LoadItem(item)
        Assert.Equal({"disk.iso", "0A1B", SystemInfo.FormatByteSize(3000000, False), SystemInfo.FormatByteSize(16384, False), "made by the test", SystemInfo.FormatByteSize(1024, False), SystemInfo.FormatByteSize(2048, False), SystemInfo.FormatByteSize(512, False), "http://a/announce"},
                     {dialog.labelName.Text, dialog.labelHash.Text, dialog.labelSize.Text, dialog.labelPieceLength.Text, dialog.labelComment.Text, dialog.labelUploaded.Text, dialog.labelDownloaded.Text, dialog.labelLeft.Text, dialog.textBoxAnnounceUrl.Text})
        Assert.Equal(New Object() {"http://a/announce", "http://b/announce"}, dialog.listBoxTrackers.Items.Cast(Of Object)().ToArray())
        Dim result As DialogResult = RunDialog(dialog, Sub()
                                                           dialog.textBoxAnnounceUrl.Text = "http://c/announce"
                                                           dialog.mclOK.PerformClick()
                                                       End Sub)
        Assert.Equal(DialogResult.OK, result)
        ' Pressing OK writes the edited URL into the item's torrent, not just into the box.
        Assert.Equal("http://c/announce", item.Torrent.GetAnnounceUrl())
    End Sub

    <Fact>
    Public Sub DetailsCancelLeavesTheAnnounceUrlAndTheNextItemIsShownAfresh()
        Dim dialog As DetailsForm = My.Forms.DetailsForm
        dialog.LoadItem(MakeItem("http://a/announce", "http://a/announce"))
        Dim item As HashedItem = MakeItem("http://d/announce")
        ' Reusing the same dialog: the second LoadItem must replace, not append to, the first
        ' item's tracker list, which the empty assertion below checks.
        dialog.LoadItem(item)
        Assert.Equal("http://d/announce", dialog.textBoxAnnounceUrl.Text)
        Assert.Empty(dialog.listBoxTrackers.Items)
        Dim result As DialogResult = RunDialog(dialog, Sub()
                                                           dialog.textBoxAnnounceUrl.Text = "http://e/announce"
                                                           ' Closing yields Cancel, and the edited URL must not
                                                           ' reach the torrent.
                                                           dialog.mclClose.PerformClick()
                                                       End Sub)
        Assert.Equal(DialogResult.Cancel, result)
        Assert.Equal("http://d/announce", item.Torrent.GetAnnounceUrl())
    End Sub

End Class
