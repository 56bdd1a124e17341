' Code-behind of the main window that works on the items selected in the object list view.
' UpdateMenuState sets which context-menu entries are enabled and calls ComputePresetSpeeds, which
' fills _speedPresets and the preset menu labels. The SetUploadTo and SetDownloadTo handlers later
' write those slots to the selection. ShowSelectionLimits fills the limit boxes, the Validate
' handlers check edits, and ApplySpeedLimits writes them back and disables the apply button again.
' On load, settings and the session are read and the launch count is increased. RefreshStatus
' totals the session into the status bar, and closing the form shuts the session down.
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Twenty preset speeds. Slots 0 to 9 come from the upload base and slots 10 to 19 from the
    ''' download base, using the same ten factors in the same order. Only ComputePresetSpeeds writes
    ''' them, so until the menu has been opened once every slot holds 0.
    ''' </summary>
    Private _speedPresets(19) As UInt32

    ''' <summary>
    ''' Normalizes the upload box. Empty text becomes 0, a value above Limits.MaxUploadSpeed is
    ''' clamped to that maximum, and any text CULng can't convert (letters, a negative number) is
    ''' reset to 0 by the Catch. Each path ends with the label showing the formatted size.
    ''' </summary>
    Private Sub ValidateUploadLimit(ByVal sender As Object, ByVal e As EventArgs)

        ' In Visual Basic string comparison, Nothing equals the empty string, so this test catches
        ' an empty box.
        If GetUploadLimitBox().Text = Nothing Then
            GetUploadLimitBox().Text = 0
        End If

        Try

            ' Example: typing "abc" makes CULng throw here, and the Catch then writes 0 and shows
            ' the formatted size of 0.
            If CULng(GetUploadLimitBox().Text) > Limits.MaxUploadSpeed Then
                GetUploadLimitBox().Text = Limits.MaxUploadSpeed
            End If
            GetUploadLimitLabel().Text = SystemInfo.FormatByteSize(CULng(GetUploadLimitBox().Text), True)

        Catch
            GetUploadLimitBox().Text = 0
            GetUploadLimitLabel().Text = SystemInfo.FormatByteSize(CULng(GetUploadLimitBox().Text), True)
        End Try

    End Sub

    ''' <summary>
    ''' Same rules as ValidateUploadLimit, applied to the download box and Limits.MaxDownloadSpeed.
    ''' </summary>
    Private Sub ValidateDownloadLimit(ByVal sender As Object, ByVal e As EventArgs)

        If GetDownloadLimitBox().Text = Nothing Then
            GetDownloadLimitBox().Text = 0
        End If

        Try

            If CULng(GetDownloadLimitBox().Text) > Limits.MaxDownloadSpeed Then
                GetDownloadLimitBox().Text = Limits.MaxDownloadSpeed
            End If
            GetDownloadLimitLabel().Text = SystemInfo.FormatByteSize(CULng(GetDownloadLimitBox().Text), True)

        Catch
            GetDownloadLimitBox().Text = 0
            GetDownloadLimitLabel().Text = SystemInfo.FormatByteSize(CULng(GetDownloadLimitBox().Text), True)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the limit boxes to every selected item. A box still holding the mixed marker, or a
    ''' check box left Indeterminate, is skipped, so values that differ across a multi-selection
    ''' stay as they were. Other text goes through CUInt, which needs numeric text; the Validate
    ''' handlers reset anything else to 0.
    ''' </summary>
    Private Sub ApplySpeedLimits(ByVal sender As Object, ByVal e As EventArgs)

        For Each t As HashedItem In GetObjectListView().SelectedObjects

            If GetGradualSpeedCheckBox().CheckState <> CheckState.Indeterminate Then
                t.tGradualSpeeds = GetGradualSpeedCheckBox().Checked
            End If
            If GetUploadLimitBox().Text <> StringTable.Lookup(421105869) Then
                t.tMaxUploadSpeed = CUInt(GetUploadLimitBox().Text)
            End If

            If GetDownloadLimitBox().Text <> StringTable.Lookup(421105869) Then
                t.tMaxDownloadSpeed = CUInt(GetDownloadLimitBox().Text)
            End If

        Next

        ' The button stays off until one of the EnableAfterLimit handlers re-arms it after another
        ' edit.
        GetApplyLimitsButton().Enabled = False

    End Sub

    ''' <summary>
    ''' Re-arms the apply button after a limit edit. EnableAfterLimitReset and EnableAfterLimitCopy
    ''' below do exactly the same thing.
    ''' </summary>
    Private Sub EnableAfterLimitEdit(ByVal sender As Object, ByVal e As EventArgs)

        GetApplyLimitsButton().Enabled = True

    End Sub

    Private Sub EnableAfterLimitReset(ByVal sender As Object, ByVal e As EventArgs)

        GetApplyLimitsButton().Enabled = True

    End Sub

    Private Sub EnableAfterLimitCopy(ByVal sender As Object, ByVal e As EventArgs)

        GetApplyLimitsButton().Enabled = True

    End Sub

    ''' <summary>
    ''' Sets menu entries before the menu opens, in three cases: no selection, one item, or several.
    ''' e.Cancel is never set, so the menu always opens.
    ''' </summary>
    Private Sub UpdateMenuState(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

        ' With nothing selected, all ten entries are disabled, and _speedPresets keeps whatever
        ' values it held before.
        If GetObjectListView().SelectedObjects.Count <= 0 Then
            GetPauseMenuItem().Enabled = False
            GetResumeMenuItem().Enabled = False
            GetRemoveMenuItem().Enabled = False
            GetSpeedMenuItem().Enabled = False
            GetDetailsMenuItem().Enabled = False
            GetStartMenuItem().Enabled = False
            GetVerifyMenuItem().Enabled = False
            GetPropertiesMenuItem().Enabled = False
            GetSeedingLimitsMenuItem().Enabled = False
            GetSaveTorrentAsMenuItem().Enabled = False
        Else

            ' Pause, Resume, Remove and Start are switched off first. The paused test below then
            ' turns on only the ones that fit the item's state.
            If GetObjectListView().SelectedObjects.Count = 1 Then
                GetDetailsMenuItem().Enabled = True
                GetSpeedMenuItem().Enabled = True
                GetPauseMenuItem().Enabled = False
                GetResumeMenuItem().Enabled = False
                GetRemoveMenuItem().Enabled = False
                GetStartMenuItem().Enabled = False
                GetSaveTorrentAsMenuItem().Enabled = True
                Dim item As HashedItem = GetObjectListView().SelectedObjects(0)
                ' For a single item, VerifyMenuItem depends on local files. A multi-selection
                ' enables it without this check.
                If item.HasLocalFiles() = True Then
                    GetVerifyMenuItem().Enabled = True
                Else
                    GetVerifyMenuItem().Enabled = False
                End If
                ' A paused item gets ResumeMenuItem and StartMenuItem. A running one gets
                ' PauseMenuItem, RemoveMenuItem, PropertiesMenuItem and SeedingLimitsMenuItem.
                If item.IsPaused() = True Then
                    GetResumeMenuItem().Enabled = True
                    GetStartMenuItem().Enabled = True

                    GetPropertiesMenuItem().Enabled = False
                    GetSeedingLimitsMenuItem().Enabled = False

                Else
                    GetPauseMenuItem().Enabled = True
                    GetRemoveMenuItem().Enabled = True

                    GetPropertiesMenuItem().Enabled = True
                    GetSeedingLimitsMenuItem().Enabled = True
                End If
                ' With a single item, the presets are scaled from that item's own limits.
                ComputePresetSpeeds(item.tMaxUploadSpeed, item.tMaxDownloadSpeed)
            Else

                ' With several items, the entries that act on exactly one item are switched off.
                GetDetailsMenuItem().Enabled = False
                GetSaveTorrentAsMenuItem().Enabled = False
                GetPropertiesMenuItem().Enabled = False

                GetSeedingLimitsMenuItem().Enabled = False
                Dim oneIsPaused As Boolean = False
                Dim oneIsStarted As Boolean = False
                Dim oneIsNotAwaitingHashCheck As Boolean = False
                Dim avgTotalUp As ULong = 0
                Dim avgTotalDown As ULong = 0

                ' Both flags are set in the same branch, so oneIsStarted and
                ' oneIsNotAwaitingHashCheck always agree, and Remove follows Pause. The sums are
                ' ULong, so adding many UInt32 limits can't overflow before the division.
                For Each t As HashedItem In GetObjectListView().SelectedObjects
                    If t.IsPaused() = True Then
                        oneIsPaused = True
                    Else
                        oneIsStarted = True
                        oneIsNotAwaitingHashCheck = True
                    End If
                    avgTotalUp = avgTotalUp + t.tMaxUploadSpeed
                    avgTotalDown = avgTotalDown + t.tMaxDownloadSpeed
                Next

                GetSpeedMenuItem().Enabled = True

                ' The average is a Double that is converted when passed, rounding to nearest even.
                ' Example: limits 101 and 100 sum to 201, and 201 / 2 = 100.5 becomes 100.
                ComputePresetSpeeds(avgTotalUp / GetObjectListView().SelectedObjects.Count, avgTotalDown / GetObjectListView().SelectedObjects.Count)

                GetVerifyMenuItem().Enabled = True

                If oneIsStarted = True Then
                    GetPauseMenuItem().Enabled = True
                Else
                    GetPauseMenuItem().Enabled = False
                End If

                If oneIsNotAwaitingHashCheck = True Then
                    GetRemoveMenuItem().Enabled = True
                Else
                    GetRemoveMenuItem().Enabled = False
                End If

                If oneIsPaused = True Then
                    GetResumeMenuItem().Enabled = True
                    GetStartMenuItem().Enabled = True
                Else
                    GetResumeMenuItem().Enabled = False
                    GetStartMenuItem().Enabled = False
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Only running items are paused, so Pause is never called on an item that is already paused.
    ''' </summary>
    Private Sub PauseSelected(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            If t.IsPaused() = False Then
                t.Pause()
            End If
        Next

    End Sub

    ''' <summary>
    ''' Only paused items get Resume; running ones are skipped.
    ''' </summary>
    Private Sub ResumeSelected(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            If t.IsPaused() = True Then
                t.Resume()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when the stored setting read here converts to True. Answering No
    ''' returns before anything is touched.
    ''' </summary>
    Private Sub RemoveSelectedTorrents(ByVal sender As Object, ByVal e As EventArgs)
        If CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083121))) Then
            If MsgBox(AppSettingsLoader.CurrentSettings.GetText(StringTable.Lookup(421105806), StringTable.Lookup(421105808)), MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing) = MsgBoxResult.No Then Return
        End If

        ' Items are gathered first and removed in a second pass, so the session is never changed
        ' while the selection is being walked. Paused items are collected too.
        Dim selected As HashedItemCollection = New HashedItemCollection()

        For Each t As HashedItem In GetObjectListView().SelectedObjects
            selected.AddItem(t)
        Next

        ' Each item is shut down before it leaves the session. The list is then rebound, and
        ' RefreshStatus recounts the status bar without the removed items.
        For Each t As HashedItem In selected
            t.Shutdown()
            GlobalState.Session.RemoveItem(t)
        Next

        selected.Clear()
        selected = Nothing

        GetObjectListView().SetObjects(GlobalState.Session)
        RefreshStatus(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Start is called only on paused items.
    ''' </summary>
    Private Sub StartSelected(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            If t.IsPaused() = True Then
                t.Start()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Verify runs on every selected item, paused or not. The menu enables it for a single item
    ''' only when that item has local files.
    ''' </summary>
    Private Sub VerifySelected(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.Verify()
        Next
    End Sub

    ''' <summary>
    ''' Continues only when the message box returns Yes, and only for a single selection. The item
    ''' is looked up again in the session by hash to read its bytes left. Zero bytes left marks it
    ''' completed in the properties form.
    ''' </summary>
    Private Sub EditTorrentProperties(ByVal sender As Object, ByVal e As EventArgs)
        If MsgBox(AppSettingsLoader.CurrentSettings.GetText(StringTable.Lookup(421105778), StringTable.Lookup(421105732)), MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.OkCancel, Nothing) = MsgBoxResult.Yes Then

            If GetObjectListView().SelectedObjects.Count = 1 Then
                If GlobalState.Session.FindByHash(DirectCast(GetObjectListView().SelectedObjects(0), HashedItem).tHash).tTotalBytesLeft > 0 Then
                    My.Forms.TorrentPropertiesForm.SetCompleted(False)
                Else
                    My.Forms.TorrentPropertiesForm.SetCompleted(True)
                End If
                ' A clone of the form's list is applied, so later changes to the form's own list
                ' don't reach the item. State is saved next, and the limit boxes are reloaded from
                ' the item.
                If My.Forms.TorrentPropertiesForm.ShowDialog() = DialogResult.OK Then
                    DirectCast(GetObjectListView().SelectedObjects(0), HashedItem).ApplyProperties(CType(My.Forms.TorrentPropertiesForm.GetProperties().Clone(), SortedList))
                    DirectCast(GetObjectListView().SelectedObjects(0), HashedItem).SaveState()
                    ShowSelectionLimits(sender, e)

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Continues only on a Yes answer and a single selection. A complete item (0 bytes left) gets a
    ''' fixed info text, and its three limit boxes are disabled. Otherwise the info text shows
    ''' percent done and the formatted bytes left, and the boxes are enabled.
    ''' </summary>
    Private Sub EditSeedingLimits(ByVal sender As Object, ByVal e As EventArgs)
        If MsgBox(AppSettingsLoader.CurrentSettings.GetText(StringTable.Lookup(421106175), StringTable.Lookup(421106113)), MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.OkCancel, Nothing) = MsgBoxResult.Yes Then
            If GetObjectListView().SelectedObjects.Count = 1 Then
                If DirectCast(GetObjectListView().SelectedObjects(0), HashedItem).tTotalBytesLeft = 0 Then
                    My.Forms.SeedingLimitsForm.GetInfoLabel().Text = AppSettingsLoader.CurrentSettings.GetText(StringTable.Lookup(421106073), StringTable.Lookup(421106019))
                    My.Forms.SeedingLimitsForm.GetPercentLimitBox().Enabled = False
                    My.Forms.SeedingLimitsForm.GetBytesLimitBox().Enabled = False
                    My.Forms.SeedingLimitsForm.GetMinutesLimitBox().Enabled = False
                Else
                    My.Forms.SeedingLimitsForm.GetInfoLabel().Text = String.Format(AppSettingsLoader.CurrentSettings.GetText(StringTable.Lookup(421105999), StringTable.Lookup(421106001)), DirectCast(GetObjectListView().SelectedObjects(0), HashedItem).tPercentDone, SystemInfo.FormatByteSize(DirectCast(GetObjectListView().SelectedObjects(0), HashedItem).tTotalBytesLeft, False))
                    My.Forms.SeedingLimitsForm.GetPercentLimitBox().Enabled = True
                    My.Forms.SeedingLimitsForm.GetBytesLimitBox().Enabled = True
                    My.Forms.SeedingLimitsForm.GetMinutesLimitBox().Enabled = True
                End If
                ' The three limits are applied only when the dialog closes with OK.
                If My.Forms.SeedingLimitsForm.ShowDialog() = DialogResult.OK Then
                    DirectCast(GetObjectListView().SelectedObjects(0), HashedItem).SetSeedingLimits(My.Forms.SeedingLimitsForm.GetPercentLimit(), My.Forms.SeedingLimitsForm.GetBytesLimit(), My.Forms.SeedingLimitsForm.GetMinutesLimit())
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens details only for a single selection. The list is refreshed only when the dialog
    ''' returns OK.
    ''' </summary>
    Private Sub ShowTorrentDetails(ByVal sender As Object, ByVal e As EventArgs)

        If GetObjectListView().SelectedObjects.Count = 1 Then
            My.Forms.DetailsForm.LoadItem(DirectCast(GetObjectListView().SelectedObjects(0), HashedItem))
            If My.Forms.DetailsForm.ShowDialog() = DialogResult.OK Then
                GetObjectListView().RefreshObjects(GlobalState.Session)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clamps both bases, then derives ten values from each. A base above its maximum is replaced
    ''' by a fixed constant, not by the maximum, and a base below 5 is raised to 5. The divisors
    ''' 1.6667 and 1.25 give roughly 60% and 80%. Example: upload 1000 gives 100, 200, 400, 600
    ''' (599.988 rounded), 800, 1200, 1400, 1600, 2000 and 3000.
    ''' </summary>
    Private Sub ComputePresetSpeeds(ByVal upload As UInt32, ByVal download As UInt32)
        If upload > Limits.MaxUploadSpeed Then
            upload = 1572860
        End If
        If upload < 5 Then upload = 5
        If download > Limits.MaxDownloadSpeed Then
            download = 2621435
        End If
        If download < 5 Then download = 5

        ' CUInt rounds to nearest even. At the minimum base of 5, 5 / 10 = 0.5 becomes 0, so the
        ' 10% preset can still be 0.
        _speedPresets(0) = CUInt(upload / 10)
        _speedPresets(1) = CUInt(upload / 5)
        _speedPresets(2) = CUInt(upload / 2.5)
        _speedPresets(3) = CUInt(upload / 1.6667)
        _speedPresets(4) = CUInt(upload / 1.25)
        _speedPresets(5) = CUInt(upload * 1.2)
        _speedPresets(6) = CUInt(upload * 1.4)
        _speedPresets(7) = CUInt(upload * 1.6)
        _speedPresets(8) = CUInt(upload * 2)
        _speedPresets(9) = CUInt(upload * 3)

        ' The download slots start at 10, using the same factors as the upload slots.
        _speedPresets(10) = CUInt(download / 10)
        _speedPresets(11) = CUInt(download / 5)
        _speedPresets(12) = CUInt(download / 2.5)
        _speedPresets(13) = CUInt(download / 1.6667)
        _speedPresets(14) = CUInt(download / 1.25)
        _speedPresets(15) = CUInt(download * 1.2)
        _speedPresets(16) = CUInt(download * 1.4)
        _speedPresets(17) = CUInt(download * 1.6)
        _speedPresets(18) = CUInt(download * 2)
        _speedPresets(19) = CUInt(download * 3)


        ' Each preset menu entry shows its slot's value as a formatted speed, so the label and the
        ' value written on click always come from the same slot.
        GetUpload10PercentMenuItem().Text = SystemInfo.FormatByteSize(_speedPresets(0), True)
        GetUpload20PercentMenuItem().Text = SystemInfo.FormatByteSize(_speedPresets(1), True)
        GetUpload40PercentMenuItem().Text = SystemInfo.FormatByteSize(_speedPresets(2), True)
        GetUpload60PercentMenuItem().Text = SystemInfo.FormatByteSize(_speedPresets(3), True)
        GetUpload80PercentMenuItem().Text = SystemInfo.FormatByteSize(_speedPresets(4), True)
        GetUpload120PercentMenuItem().Text = SystemInfo.FormatByteSize(_speedPresets(5), True)
        GetUpload140PercentMenuItem().Text = SystemInfo.FormatByteSize(_speedPresets(6), True)
        GetUpload160PercentMenuItem().Text = SystemInfo.FormatByteSize(_speedPresets(7), True)
        GetUpload200PercentMenuItem().Text = SystemInfo.FormatByteSize(_speedPresets(8), True)
        GetUpload300PercentMenuItem().Text = SystemInfo.FormatByteSize(_speedPresets(9), True)

        GetDownload10PercentMenuItem().Text = SystemInfo.FormatByteSize(_speedPresets(10), True)
        GetDownload20PercentMenuItem().Text = SystemInfo.FormatByteSize(_speedPresets(11), True)
        GetDownload40PercentMenuItem().Text = SystemInfo.FormatByteSize(_speedPresets(12), True)
        GetDownload60PercentMenuItem().Text = SystemInfo.FormatByteSize(_speedPresets(13), True)
        GetDownload80PercentMenuItem().Text = SystemInfo.FormatByteSize(_speedPresets(14), True)
        GetDownload120PercentMenuItem().Text = SystemInfo.FormatByteSize(_speedPresets(15), True)
        GetDownload140PercentMenuItem().Text = SystemInfo.FormatByteSize(_speedPresets(16), True)
        GetDownload160PercentMenuItem().Text = SystemInfo.FormatByteSize(_speedPresets(17), True)
        GetDownload200PercentMenuItem().Text = SystemInfo.FormatByteSize(_speedPresets(18), True)
        GetDownload300PercentMenuItem().Text = SystemInfo.FormatByteSize(_speedPresets(19), True)
    End Sub

    ''' <summary>
    ''' Writes slot 0 to every selected item. All preset handlers read values computed at the last
    ''' menu opening; for a multi-selection those come from the averaged limits.
    ''' </summary>
    Private Sub SetUploadTo10Percent(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.tMaxUploadSpeed = _speedPresets(0)
        Next
    End Sub

    Private Sub SetUploadTo20Percent(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.tMaxUploadSpeed = _speedPresets(1)
        Next
    End Sub

    Private Sub SetUploadTo40Percent(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.tMaxUploadSpeed = _speedPresets(2)
        Next
    End Sub

    Private Sub SetUploadTo60Percent(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.tMaxUploadSpeed = _speedPresets(3)
        Next
    End Sub

    Private Sub SetUploadTo80Percent(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.tMaxUploadSpeed = _speedPresets(4)
        Next
    End Sub

    Private Sub SetUploadTo120Percent(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.tMaxUploadSpeed = _speedPresets(5)
        Next
    End Sub

    Private Sub SetUploadTo140Percent(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.tMaxUploadSpeed = _speedPresets(6)
        Next
    End Sub

    Private Sub SetUploadTo160Percent(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.tMaxUploadSpeed = _speedPresets(7)
        Next
    End Sub

    Private Sub SetUploadTo200Percent(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.tMaxUploadSpeed = _speedPresets(8)
        Next
    End Sub

    Private Sub SetUploadTo300Percent(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.tMaxUploadSpeed = _speedPresets(9)
        Next
    End Sub

    ''' <summary>
    ''' Download presets read slots 10 to 19, mirroring the upload handlers.
    ''' </summary>
    Private Sub SetDownloadTo10Percent(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.tMaxDownloadSpeed = _speedPresets(10)
        Next
    End Sub

    Private Sub SetDownloadTo20Percent(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.tMaxDownloadSpeed = _speedPresets(11)
        Next
    End Sub

    Private Sub SetDownloadTo40Percent(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.tMaxDownloadSpeed = _speedPresets(12)
        Next
    End Sub

    Private Sub SetDownloadTo60Percent(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.tMaxDownloadSpeed = _speedPresets(13)
        Next
    End Sub

    Private Sub SetDownloadTo80Percent(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.tMaxDownloadSpeed = _speedPresets(14)
        Next
    End Sub

    Private Sub SetDownloadTo120Percent(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.tMaxDownloadSpeed = _speedPresets(15)
        Next
    End Sub

    Private Sub SetDownloadTo140Percent(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.tMaxDownloadSpeed = _speedPresets(16)
        Next
    End Sub

    Private Sub SetDownloadTo160Percent(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.tMaxDownloadSpeed = _speedPresets(17)
        Next
    End Sub

    Private Sub SetDownloadTo200Percent(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.tMaxDownloadSpeed = _speedPresets(18)
        Next
    End Sub

    Private Sub SetDownloadTo300Percent(ByVal sender As Object, ByVal e As EventArgs)
        For Each t As HashedItem In GetObjectListView().SelectedObjects
            t.tMaxDownloadSpeed = _speedPresets(19)
        Next
    End Sub


    ''' <summary>
    ''' Set when the form is created. RefreshStatus reports the seconds elapsed since then to
    ''' StatsForm.
    ''' </summary>
    Private ReadOnly myStartTime As Date = Date.Now

    ''' <summary>
    ''' Settings load first, because the session, the launch counter and the first-run check all
    ''' read them.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        SettingsStore2.SettingsStore.Load()
        GlobalState.LoadSession()
        GetObjectListView().SetObjects(GlobalState.Session)
        ' Val reads the leading number of the stored count, so a non-numeric stored value counts
        ' as 0 and this launch as 1. The new count is saved right away, before the first-run
        ' dialog.
        Dim launches As UInteger = CUInt(Val(SettingsStore2.SettingsStore.GetValue("Launches"))) + 1UI
        SettingsStore2.SettingsStore.SetValue("Launches", CStr(launches))
        SettingsStore2.SettingsStore.Save()
        My.Forms.StatsForm.SetLaunches(launches)
        ' First run: the dialog's close button is disabled while 421082533 is true, so a preset must be picked.
        If SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082533)) Is Nothing Then
            SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082533), "True")
            My.Forms.DifficultyDialog.ShowDialog()
            ' The flag is cleared and saved only after the dialog has closed, so the next launch
            ' skips this block.
            SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082533), "False")
            SettingsStore2.SettingsStore.Save()
        End If
        RefreshStatus(Nothing, Nothing)
    End Sub

    Private Sub MainForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Shuts the session down once the window has closed.
        GlobalState.ShutdownSession()
    End Sub

    ''' <summary>
    ''' Totals the whole session, not just the selection. It counts items that aren't paused and
    ''' sums current speeds and transferred bytes in ULong accumulators. Example: two items
    ''' uploading 30 and 70 show the formatted size of 100. It is also called from load and after
    ''' removal, with Nothing for both arguments.
    ''' </summary>
    Private Sub RefreshStatus(ByVal sender As Object, ByVal e As EventArgs)
        GetObjectListView().RefreshObjects(GlobalState.Session)
        Dim running As Integer = 0
        Dim upSpeed, downSpeed, uploaded, downloaded As ULong
        For Each t As HashedItem In GlobalState.Session
            If Not t.IsPaused() Then running += 1
            upSpeed += t.tCurrentUploadSpeed
            downSpeed += t.tCurrentDownloadSpeed
            uploaded += t.tUploaded
            downloaded += t.tDownloaded
        Next
        TorrentsStatusLabel.Text = "Torrents: " & GlobalState.Session.Count
        RunningStatusLabel.Text = "Running: " & running
        UploadStatusLabel.Text = "Upload: " & SystemInfo.FormatByteSize(upSpeed, True)
        DownloadStatusLabel.Text = "Download: " & SystemInfo.FormatByteSize(downSpeed, True)
        TransferredStatusLabel.Text = "Uploaded: " & SystemInfo.FormatByteSize(uploaded, False) & ", downloaded: " & SystemInfo.FormatByteSize(downloaded, False)
        ' Elapsed seconds are rounded by CUInt before being passed on.
        My.Forms.StatsForm.SetRunningTime(CUInt((Date.Now - myStartTime).TotalSeconds))
    End Sub

    ''' <summary>
    ''' The list is rebound after the wizard whatever it returned, so any items it added appear.
    ''' </summary>
    Private Sub AddTorrents(ByVal sender As Object, ByVal e As EventArgs)
        My.Forms.AddTorrentWizardForm.ShowDialog()
        GetObjectListView().SetObjects(GlobalState.Session)
    End Sub

    ''' <summary>
    ''' Returns early when SelectedObject is Nothing. The suggested file name is the item name plus
    ''' ".torrent", and the file is written only when the dialog returns OK.
    ''' </summary>
    Private Sub SaveTorrentAs(ByVal sender As Object, ByVal e As EventArgs)
        Dim item As HashedItem = GetObjectListView().SelectedObject
        If item Is Nothing Then Return
        Using dialog As New SaveFileDialog() With {.Filter = "Torrent files|*.torrent", .FileName = item.tName & ".torrent"}
            If dialog.ShowDialog() = DialogResult.OK Then item.Torrent.Save(dialog.FileName)
        End Using
    End Sub

    ''' <summary>Shows the selection's limits; where the selected items differ, the mixed text or Indeterminate.</summary>
    Private Sub ShowSelectionLimits(ByVal sender As Object, ByVal e As EventArgs)
        ' The same lookup that ApplySpeedLimits compares against, so a mixed field is recognized
        ' and skipped on apply.
        Dim mixed As String = StringTable.Lookup(421105869)
        Dim up, down, upLabel, downLabel As String
        up = String.Empty : down = String.Empty : upLabel = String.Empty : downLabel = String.Empty
        Dim gradual As CheckState = CheckState.Unchecked
        ' With no selection, both boxes and labels stay blank and the check box stays unchecked.
        If GetObjectListView().SelectedObjects.Count > 0 Then
            Dim first As HashedItem = GetObjectListView().SelectedObjects(0)
            up = CStr(first.tMaxUploadSpeed)
            down = CStr(first.tMaxDownloadSpeed)
            upLabel = SystemInfo.FormatByteSize(first.tMaxUploadSpeed, True)
            downLabel = SystemInfo.FormatByteSize(first.tMaxDownloadSpeed, True)
            If first.tGradualSpeeds Then gradual = CheckState.Checked
            ' Every item is compared with the first one. Example: uploads 50, 50 and 80 turn the
            ' upload box to the mixed text with a blank label, while equal downloads of 20 keep
            ' "20".
            For Each t As HashedItem In GetObjectListView().SelectedObjects
                If t.tMaxUploadSpeed <> first.tMaxUploadSpeed Then up = mixed : upLabel = String.Empty
                If t.tMaxDownloadSpeed <> first.tMaxDownloadSpeed Then down = mixed : downLabel = String.Empty
                If t.tGradualSpeeds <> first.tGradualSpeeds Then gradual = CheckState.Indeterminate
            Next
        End If
        GetUploadLimitBox().Text = up
        GetUploadLimitLabel().Text = upLabel
        GetDownloadLimitBox().Text = down
        GetDownloadLimitLabel().Text = downLabel
        GetGradualSpeedCheckBox().CheckState = gradual
        ' The boxes now match the items, so there is nothing to apply until an edit re-arms the
        ' button.
        GetApplyLimitsButton().Enabled = False
    End Sub
End Class
