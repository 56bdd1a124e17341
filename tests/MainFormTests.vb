Imports System.Security.Cryptography
Imports SettingsStore2

Public Class MainFormTests

    Private Shared ReadOnly P300 As UInteger() = {30, 60, 120, 180, 240, 360, 420, 480, 600, 900}

    Private Shared Function L(n As Integer) As String
        Return StringTable.Lookup(n)
    End Function

    ' An item of a one-file torrent whose 100 bytes of data lie beside it, in a folder of its own.
    Private Shared Function NewItem(up As UInteger, down As UInteger) As HashedItem
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim name As String = Path.GetRandomFileName()
        Directory.CreateDirectory(folder)
        File.WriteAllBytes(Path.Combine(folder, name), New Byte(99) {})
        Dim info As New SortedList(StringComparer.Ordinal) From {{L(421081090), name}, {L(421081453), 16384L}, {L(421081559), 100L}, {L(421081470), SHA1.Create().ComputeHash(New Byte(99) {})}}
        ArchiveIo.SaveFile(Path.Combine(folder, "t"), New SortedList(StringComparer.Ordinal) From {{L(421081111), "http://127.0.0.1:1/announce"}, {L(421081145), info}})
        Return New HashedItem(New ArchiveReader(Path.Combine(folder, "t")), folder) With {.tMaxUploadSpeed = up, .tMaxDownloadSpeed = down, .tTotalBytesLeft = 100}
    End Function

    ' Starts the window as the program does (not a first run), then lists these items.
    Private Shared Function Open(ParamArray items() As HashedItem) As MainForm
        SettingsStore.SetValue(L(421082533), "False")
        SettingsStore.SetValue(L(421083121), "False")
        SettingsStore.Save()
        Dim f As MainForm = My.Forms.MainForm
        f.Show()
        f.RefreshTimer.Enabled = False
        GlobalState.Session.Clear()
        Array.ForEach(items, Sub(t) GlobalState.Session.AddItem(t))
        f.ObjectListView.SetObjects(GlobalState.Session)
        Return f
    End Function

    Private Shared Sub Pick(f As MainForm, ParamArray rows() As Integer)
        f.ObjectListView.SelectedItems.Clear()
        Array.ForEach(rows, Sub(i) f.ObjectListView.Items(i).Selected = True)
    End Sub

    ' Opens and closes the context menu; returns its enabled items.
    Private Shared Function MenuShows(f As MainForm) As String
        f.ContextMenu.Show(f.ObjectListView, New Point(5, 5))
        f.ContextMenu.Close()
        Return String.Join(",", f.ContextMenu.Items.Cast(Of ToolStripItem)().Where(Function(i) i.Enabled).Select(Function(i) i.Text))
    End Function

    Private Shared Function Presets(f As MainForm) As String
        Return String.Join(",", f.UploadSpeedMenuItem.DropDownItems.Cast(Of ToolStripItem)().Concat(f.DownloadSpeedMenuItem.DropDownItems.Cast(Of ToolStripItem)()).Select(Function(i) i.Text))
    End Function

    Private Shared ReadOnly Labels As String = String.Join(",", P300.Concat(P300.Select(Function(v) v * 2UI)).Select(Function(v) SystemInfo.FormatByteSize(v, True)))

    ' Runs action while a timer answers each modal window that opens, in turn; others are closed and fail the test.
    Private Shared Sub Answering(action As Action, ParamArray answers() As Action(Of Form))
        Dim queue As New Queue(Of Action(Of Form))(answers)
        Dim answered As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
        Dim extra As Integer = 0
        Using timer As New Timer() With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                answered.RemoveAll(Function(x) x.IsDisposed OrElse Not x.Visible)
                For Each d As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible AndAlso Not x.IsDisposed AndAlso Not answered.Contains(x)).ToList()
                    answered.Add(d)
                    If queue.Count > 0 Then queue.Dequeue()(d) Else extra += 1 : d.Close()
                Next
            End Sub
            timer.Start()
            action()
        End Using
        Assert.Equal(0, queue.Count + extra)
    End Sub

    Private Shared Function Press(text As String) As Action(Of Form)
        Return Sub(d) DirectCast(d.Controls.Cast(Of Control)().First(Function(c) c.Text = text), Button).PerformClick()
    End Function

    <Fact>
    Public Sub MenuFollowsSelectionAndLabelsPresets()
        Dim running = NewItem(200, 400), paused = NewItem(300, 600)
        running.Start()
        Using f = Open(running, paused)
            Assert.Equal(String.Empty, MenuShows(f))
            Pick(f, 1)
            Assert.Equal("Start,Resume,Verify,Speed,Details...,Save torrent as...", MenuShows(f))
            Assert.Equal(Labels, Presets(f))
            Pick(f, 0)
            Assert.Equal("Pause,Remove,Verify,Speed,Properties...,Seeding limits...,Details...,Save torrent as...", MenuShows(f))
            paused.tMaxUploadSpeed = 400
            paused.tMaxDownloadSpeed = 800
            Pick(f, 0, 1)
            Assert.Equal("Start,Pause,Resume,Remove,Verify,Speed", MenuShows(f))
            Assert.Equal(Labels, Presets(f))
        End Using
    End Sub

    <Fact>
    Public Sub EachPresetSetsItsSpeedOnTheSelection()
        Dim a = NewItem(300, 600), b = NewItem(300, 600)
        Using f = Open(a, b)
            Pick(f, 0, 1)
            MenuShows(f)
            For i As Integer = 0 To 9
                f.UploadSpeedMenuItem.DropDownItems(i).PerformClick()
                f.DownloadSpeedMenuItem.DropDownItems(i).PerformClick()
                Assert.Equal({P300(i), P300(i) * 2UI, P300(i), P300(i) * 2UI}, {a.tMaxUploadSpeed, a.tMaxDownloadSpeed, b.tMaxUploadSpeed, b.tMaxDownloadSpeed})
            Next
        End Using
    End Sub

    <Fact>
    Public Sub StartPauseResumeVerifyActOnTheSelection()
        Dim a = NewItem(1, 1), b = NewItem(1, 1)
        Using f = Open(a, b)
            Pick(f, 0, 1)
            f.StartToolButton.PerformClick()
            Assert.False(a.IsPaused() OrElse b.IsPaused())
            Pick(f, 0)
            f.PauseMenuItem.PerformClick()
            Assert.True(a.IsPaused() AndAlso Not b.IsPaused())
            f.ResumeToolButton.PerformClick()
            Assert.False(a.IsPaused())
            f.VerifyMenuItem.PerformClick()
            Assert.Equal({0UL, 100UL}, {a.tTotalBytesLeft, b.tTotalBytesLeft})
        End Using
    End Sub

    <Fact>
    Public Sub RemoveTakesTheSelectedItemsRunningOrPausedAfterConfirmation()
        Dim a = NewItem(1, 1), b = NewItem(1, 1), c = NewItem(1, 1)
        a.Start()
        Using f = Open(a, b, c)
            SettingsStore.SetValue(L(421083121), "True")
            Pick(f, 0, 1)
            Answering(Sub() f.RemoveMenuItem.PerformClick(), Press("No"))
            Assert.Equal(3, f.ObjectListView.Items.Count)
            Answering(Sub() f.RemoveToolButton.PerformClick(), Press("Yes"))
            Assert.Same(c, f.ObjectListView.Items.Cast(Of ListViewItem)().Single().Tag)
            Assert.Equal("Torrents: 1", f.TorrentsStatusLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LimitBoxesShowTheSelection()
        Dim a = NewItem(100, 200)
        a.tGradualSpeeds = True
        Using f = Open(a, NewItem(100, 300))
            Pick(f, 0)
            Assert.Equal({"100", "100 B/s", "200", "Checked"}, {f.UploadLimitBox.Text, f.UploadLimitLabel.Text, f.DownloadLimitBox.Text, f.GradualSpeedCheckBox.CheckState.ToString()})
            Pick(f, 0, 1)
            Assert.Equal({"100", L(421105869), "Indeterminate", "False"}, {f.UploadLimitBox.Text, f.DownloadLimitBox.Text, f.GradualSpeedCheckBox.CheckState.ToString(), CStr(f.ApplyLimitsButton.Enabled)})
        End Using
    End Sub

    <Fact>
    Public Sub LeavingALimitBoxClampsAndLabels()
        Using f = Open()
            For Each c In {(f.UploadLimitBox, f.UploadLimitLabel, "", 0UI), (f.UploadLimitBox, f.UploadLimitLabel, "fast", 0UI), (f.UploadLimitBox, f.UploadLimitLabel, "99999999", Limits.MaxUploadSpeed), (f.DownloadLimitBox, f.DownloadLimitLabel, "99999999", Limits.MaxDownloadSpeed)}
                f.ActiveControl = c.Item1
                c.Item1.Text = c.Item3
                f.ActiveControl = f.ObjectListView
                Assert.Equal({CStr(c.Item4), SystemInfo.FormatByteSize(c.Item4, True)}, {c.Item1.Text, c.Item2.Text})
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ApplyWritesLimitsUntilTheNextEdit()
        Dim a = NewItem(100, 200), b = NewItem(150, 300)
        Using f = Open(a, b)
            Pick(f, 0, 1)
            f.UploadLimitBox.Text = "500"
            f.GradualSpeedCheckBox.CheckState = CheckState.Checked
            f.ApplyLimitsButton.PerformClick()
            Assert.Equal({500UI, 200UI, 500UI, 300UI}, {a.tMaxUploadSpeed, a.tMaxDownloadSpeed, b.tMaxUploadSpeed, b.tMaxDownloadSpeed})
            Assert.True(a.tGradualSpeeds AndAlso b.tGradualSpeeds AndAlso Not f.ApplyLimitsButton.Enabled)
            f.DownloadLimitBox.Text = "7"
            Assert.True(f.ApplyLimitsButton.Enabled)
            f.ApplyLimitsButton.PerformClick()
            f.GradualSpeedCheckBox.CheckState = CheckState.Unchecked
            Assert.True(f.ApplyLimitsButton.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub PropertiesAndSeedingLimitsAfterYes()
        Dim a = NewItem(777, 777)
        a.Start()
        Using f = Open(a)
            Pick(f, 0)
            MenuShows(f)
            Answering(Sub() f.PropertiesMenuItem.PerformClick(), Press("Yes"), Sub(d) d.DialogResult = DialogResult.OK)
            Dim p As SortedList = My.Forms.TorrentPropertiesForm.GetProperties()
            Assert.Equal({CStr(p(HashedItem.PropertyUploadSpeed)), CStr(p(HashedItem.PropertyTags))}, {CStr(a.tMaxUploadSpeed), a.tTags})
            a.tTotalBytesLeft = 0
            Dim boxEnabled As Boolean = True
            Answering(Sub() f.SeedingLimitsMenuItem.PerformClick(), Press("Yes"), Sub(d)
                boxEnabled = DirectCast(d, SeedingLimitsForm).GetPercentLimitBox().Enabled
                d.DialogResult = DialogResult.OK
            End Sub)
            Assert.False(boxEnabled)
        End Using
    End Sub

    <Fact>
    Public Sub PresetsAndPropertiesRefreshTheLimitBoxesSoApplyKeepsThem()
        Dim a = NewItem(300, 600)
        a.Start()
        Using f = Open(a)
            Pick(f, 0)
            MenuShows(f)
            f.UploadSpeedMenuItem.DropDownItems(9).PerformClick()
            Assert.Equal({"900", SystemInfo.FormatByteSize(900, True), "600"}, {f.UploadLimitBox.Text, f.UploadLimitLabel.Text, f.DownloadLimitBox.Text})
            f.DownloadLimitBox.Text = "7"
            f.ApplyLimitsButton.PerformClick()
            Assert.Equal({900UI, 7UI}, {a.tMaxUploadSpeed, a.tMaxDownloadSpeed})
            Answering(Sub() f.PropertiesMenuItem.PerformClick(), Press("Yes"), Sub(d)
                DirectCast(d, TorrentPropertiesForm).textBoxUploadSpeed.Text = "1234"
                d.DialogResult = DialogResult.OK
            End Sub)
            Assert.Equal("1234", f.UploadLimitBox.Text)
            f.DownloadLimitBox.Text = "8"
            f.ApplyLimitsButton.PerformClick()
            Assert.Equal({1234UI, 8UI}, {a.tMaxUploadSpeed, a.tMaxDownloadSpeed})
        End Using
    End Sub

    <Fact>
    Public Sub DetailsRefreshTheListOnOk()
        Dim a = NewItem(1, 1)
        Using f = Open(a)
            Pick(f, 0)
            MenuShows(f)
            a.tName = "renamed"
            Answering(Sub() f.DetailsMenuItem.PerformClick(), Sub(d) d.DialogResult = DialogResult.Cancel)
            Assert.NotEqual("renamed", f.ObjectListView.Items(0).Text)
            Answering(Sub() f.DetailsMenuItem.PerformClick(), Sub(d) d.DialogResult = DialogResult.OK)
            Assert.Equal("renamed", f.ObjectListView.Items(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveTorrentAsWritesTheFile()
        Dim a = NewItem(1, 1)
        Dim target As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".torrent")
        Using f = Open(a)
            Pick(f, 0)
            MenuShows(f)
            Answering(Sub() f.SaveTorrentAsMenuItem.PerformClick(), Sub(d)
                d.Controls.OfType(Of ComboBox)().First(Function(c) c.Text.EndsWith(".torrent")).Text = target
                Press("Save")(d)
            End Sub)
        End Using
        Assert.Equal(a.Torrent.GetHash(), New ArchiveReader(target).GetHash())
    End Sub

    <Fact>
    Public Sub TimerKeepsStatusListAndRunningTime()
        Dim a = NewItem(1, 1), b = NewItem(1, 1)
        a.tCurrentUploadSpeed = 2048
        b.tCurrentDownloadSpeed = 1024
        Using f = Open(a, b)
            a.tUploaded = 5000
            f.RefreshTimer.Enabled = True
            Dim until As Date = Date.Now.AddMilliseconds(1300)
            Do While Date.Now < until
                Application.DoEvents()
            Loop
            Assert.Equal("5000", f.ObjectListView.Items(0).SubItems(4).Text)
            Assert.Equal("Torrents: 2 Running: 0 Upload: 2.00 KB/s Download: 1.00 KB/s Uploaded: 4.88 KB, downloaded: 0 B", String.Join(" ", f.StatusBar.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text)))
            Dim stats As StatsForm = My.Forms.StatsForm
            Dim shown As String() = Nothing
            Answering(Sub() f.StatisticsMenuItem.PerformClick(), Sub(d)
                shown = {stats.LabelRunningTime.Text, stats.LabelLaunches.Text}
                d.Close()
            End Sub)
            Assert.True(stats.GetRunningTime() >= 1)
            Assert.Equal({SystemInfo.FormatUptime(stats.GetRunningTime()), SettingsStore.GetValue("Launches")}, shown)
        End Using
    End Sub

    <Fact>
    Public Sub MenusOpenTheDialogsAndTheWizard()
        Dim added = NewItem(1, 1)
        Using f = Open(NewItem(1, 1))
            For Each m In {(f.SettingsMenuItem, GetType(SettingsForm)), (f.LanguageMenuItem, GetType(LanguagePickerForm)), (f.DifficultyMenuItem, GetType(DifficultyDialog)), (f.AboutMenuItem, GetType(AboutForm))}
                Dim seen As Type = Nothing
                Answering(Sub() m.Item1.PerformClick(), Sub(d)
                    seen = d.GetType()
                    d.Close()
                End Sub)
                Assert.Equal(m.Item2, seen)
            Next
            Answering(Sub() f.AddToolButton.PerformClick(), Sub(d)
                GlobalState.Session.AddItem(added)
                d.Close()
            End Sub)
            Assert.Same(added, f.ObjectListView.Items(1).Tag)
        End Using
    End Sub

    <Fact>
    Public Sub StartLoadsCountsAndAsksDifficultyFirst()
        Dim saved = NewItem(1, 1)
        saved.SaveState()
        GlobalState.Session.Clear()
        ArchiveIo.SaveFile(SettingsStore.FilePath, New SortedList(StringComparer.Ordinal) From {{"Launches", "4"}})
        Dim closeEnabled As Boolean = True
        Using f As New MainForm()
            Answering(Sub() f.Show(), Sub(d)
                closeEnabled = DirectCast(d, DifficultyDialog).mclClose.Enabled
                DirectCast(d, DifficultyDialog).MyCommandLinkNormal.PerformClick()
            End Sub)
            Assert.False(closeEnabled)
            Assert.Equal({"False", "5", "5"}, {SettingsStore.GetValue(L(421082533)), SettingsStore.GetValue("Launches"), My.Forms.StatsForm.LabelLaunches.Text})
            Assert.NotNull(GlobalState.Session.FindByHash(saved.tHash))
            Assert.Equal(GlobalState.Session.Count, f.ObjectListView.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ExitShutsDownAndSaves()
        Dim a = NewItem(1, 1)
        Dim f = Open(a)
        SettingsStore.SetValue("Launches", "42")
        f.ExitMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
        SettingsStore.Load()
        Assert.Equal("42", SettingsStore.GetValue("Launches"))
        GlobalState.Session.Clear()
        GlobalState.LoadSession()
        Assert.NotNull(GlobalState.Session.FindByHash(a.tHash))
    End Sub

End Class
