Imports System.IO

Partial Friend Class SettingsForm
    Inherits System.Windows.Forms.Form

#Region "Variables"
    Friend WithEvents CheckBoxShowDetailsPanel As System.Windows.Forms.CheckBox
    Friend WithEvents MyLabelPanels As StyledLabel
    Friend WithEvents CheckBoxShowLeftPanel As System.Windows.Forms.CheckBox
    Friend WithEvents MyLabelHelp As StyledLabel
    Friend WithEvents CheckBoxShowHelp As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxShowWafflesMethod As System.Windows.Forms.CheckBox
    Friend WithEvents MyLabelBitTorrent As StyledLabel
    Friend WithEvents TextBoxIpHostname As System.Windows.Forms.TextBox
    Friend WithEvents LabelIpHostname As System.Windows.Forms.Label
    Friend WithEvents CheckBoxPortMapping As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCloseToTray As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxShowConfirmationExiting As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxShowConfirmationDelete As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxShowFlashMethod As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' One flag is shared by every Ctrl+A pair on this form. A KeyDown handler sets it after
    ''' selecting all, and the next KeyPress in any of the digit or text handlers clears it and
    ''' swallows that character.
    ''' </summary>
    Private _loaded As Boolean
#End Region

#Region "Events"

    Private Sub OnFormLoadLoadSettings(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CHECKBOXES
        GetShowIconsCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082814)))
        GetLogCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082773)))
        GetUseProxyCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082732)))
        GetVerboseCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082689)))
        CheckBoxShowWafflesMethod.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082714)))
        CheckBoxShowFlashMethod.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082628)))
        GetDebugCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083108)))
        CheckBoxShowConfirmationDelete.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083121)))
        CheckBoxShowConfirmationExiting.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083094)))
        CheckBoxShowLeftPanel.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082856)))
        CheckBoxShowDetailsPanel.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082874)))
        GetReadOnlyCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082833)))
        GetHiddenCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082796)))
        ' Both radios are set from the same stored Boolean, and in opposite senses, so exactly one
        ' of them ends up checked whatever the old state of the pair was.
        GetModeRadioTwo.Checked = Not CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083019)))
        GetModeRadioOne.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083019)))
        ' Setting Value throws ArgumentOutOfRangeException when the stored number lies outside the
        ' control's Minimum and Maximum. The same rule applies to the two inputs below and to
        ' GetMaxEntriesInput.
        GetRetryCountInput.Value = CDec(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083061)))
        GetPortInput.Value = CDec(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082977)))
        GetTimeoutInput.Value = CDec(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082999)))
        CheckBoxPortMapping.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082953)))
        TextBoxIpHostname.Text = SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082116))

        ' RADIOBUTTONS
        Select Case SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082918))
            ' Stored values 0 to 4 each select one of five radios. Any other value, including one
            ' that is not an integer, falls back to the dark theme radio.
            Case 0
                GetThemeRadioDark.Checked = True

            Case 1
                GetThemeRadioLight.Checked = True

            Case 2
                GetThemeRadioSystem.Checked = True

            Case 3
                GetFontRadioSmall.Checked = True

            Case 4
                GetFontRadioLarge.Checked = True

            Case Else
                GetThemeRadioDark.Checked = True

        End Select

        GetUserInput.Text = SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082881))
        GetSearchBox.Text = SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082904))
        GetSecondaryToggleCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083332)))
        GetSecondaryTextInput.Text = SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083352))
        GetNameInput.Text = SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083327))
        GetRememberCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083282)))
        GetKeyInput.Text = SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083249))
        GetSecondSizeInput.Text = SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083230))

        Try
            ' CUInt throws on text that is not a number, on negatives and above UInt32.MaxValue,
            ' and the Catch then falls back to the first radio. A fractional value is rounded
            ' first, so "100.4" becomes 100 and selects the second radio, while "75.5" becomes 76
            ' and selects the custom radio.
            Dim speedLimit As UInt32 = CUInt(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083137)))

            If speedLimit = 0 Then
                GetSortRadioName.Checked = True
            ElseIf speedLimit = 100 Then
                GetSortRadioDate.Checked = True
            Else
                GetSortRadioCustom.Checked = True
                ' The raw stored text is copied here rather than the rounded number, so "75.5"
                ' shows as "75.5". OnPercentLeave validates it again when the box loses focus.
                GetFilterBox.Text = SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083137))
            End If
        Catch ex As Exception
            GetSortRadioName.Checked = True
        End Try

        GetEnableLoggingCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083622)))
        GetMaxEntriesInput.Value = CDec(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083644)))
        GetCompactViewCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083559)))
        GetAutoSaveCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083568)))
        GetExtraOptionCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083494)))
        GetSslCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083531)))
        CheckBoxCloseToTray.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083519)))
        GetCacheCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083467)))
        CheckBoxShowHelp.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083445)))

        ' IMAGES
        GetIconList.ColorDepth = ColorDepth.Depth32Bit
        ' The list is cleared first so that only these six keyed images are in it, in this order.
        ' Image indexes follow the order of the Add calls.
        GetIconList.Images.Clear()
        GetIconList.Images.Add(StringTable.Lookup(421109641), ImageResources.GetImage41())
        GetIconList.Images.Add(StringTable.Lookup(421076675), ImageResources.GetImage20())
        GetIconList.Images.Add(StringTable.Lookup(421109662), ImageResources.GetImage01())
        GetIconList.Images.Add(StringTable.Lookup(421076729), ImageResources.GetImage21())
        GetIconList.Images.Add(StringTable.Lookup(421109609), ImageResources.GetImage40())
        GetIconList.Images.Add(StringTable.Lookup(421109569), ImageResources.GetImage06())

        ' Force repaint
        GetPageSelector.Invalidate()
    End Sub


    ''' <summary>
    ''' The readme is read again from the program's startup folder each time the shortcuts tab
    ''' becomes selected. Any read failure leaves the text box unchanged.
    ''' </summary>
    Private Sub OnSelectedTabLoadReadme(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetPageSelector.SelectedTab Is GetShortcutsTab Then
            Try
                ' Open application readme file
                Using reader As New FileStream(IO.Path.Combine(Application.StartupPath, StringTable.Lookup(421077206)), FileMode.Open, FileAccess.Read)
                    SyncLock reader
                        Using readerStream As New StreamReader(reader)
                            ' Read whole file
                            GetReadmeTextBox.Text = readerStream.ReadToEnd()
                            readerStream.Close()
                        End Using
                    End SyncLock
                End Using
            Catch ex As Exception
            End Try
        End If
    End Sub


    Private Sub OnLinkClickedOpenUrl(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            Process.Start(StringTable.Lookup(421101749))
        Catch ex As Exception
            ' If the link cannot be started, the same text is shown in a message box so it can be
            ' opened by hand.
            MsgBox(StringTable.Lookup(421101749), MsgBoxStyle.Information)
        End Try
    End Sub


    ''' <summary>
    ''' The retry count is editable only while the second mode radio is checked.
    ''' </summary>
    Private Sub OnNoLimitCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If GetModeRadioTwo.Checked Then
            GetRetryCountInput.Enabled = True
        Else
            GetRetryCountInput.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' The port and timeout inputs are editable only while the first mode radio is checked.
    ''' </summary>
    Private Sub OnLimitCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If GetModeRadioOne.Checked Then
            GetPortInput.Enabled = True
            GetTimeoutInput.Enabled = True
        Else
            GetPortInput.Enabled = False
            GetTimeoutInput.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Each radio handler acts only when its own radio is checked. CheckedChanged also fires on the
    ''' radio being unchecked, so that radio's handler does nothing, and only the newly checked
    ''' radio decides which inputs are enabled.
    ''' </summary>
    Private Sub OnRadioNoneChanged(ByVal sender As Object, ByVal e As EventArgs)
        If GetThemeRadioDark.Checked Then
            GetUserInput.Enabled = False
            GetSearchBox.Enabled = False
            GetSecondaryToggleCheck.Enabled = False
            GetSecondaryTextInput.Enabled = False
            GetNameInput.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' With this radio and the system radio, GetNameInput stays disabled even when the secondary
    ''' toggle is on. The two font radios enable it. OnSecondaryToggleChanged repeats this table and
    ''' must be kept in step with it.
    ''' </summary>
    Private Sub OnRadioOptionOneChanged(ByVal sender As Object, ByVal e As EventArgs)
        If GetThemeRadioLight.Checked Then
            GetUserInput.Enabled = True
            GetSearchBox.Enabled = True
            GetSecondaryToggleCheck.Enabled = True
            If GetSecondaryToggleCheck.Checked Then
                GetSecondaryTextInput.Enabled = True
                GetNameInput.Enabled = False
            Else
                GetSecondaryTextInput.Enabled = False
                GetNameInput.Enabled = False
            End If
        End If
    End Sub


    Private Sub OnRadioOptionTwoChanged(ByVal sender As Object, ByVal e As EventArgs)
        If GetThemeRadioSystem.Checked Then
            GetUserInput.Enabled = True
            GetSearchBox.Enabled = True
            GetSecondaryToggleCheck.Enabled = True
            If GetSecondaryToggleCheck.Checked Then
                GetSecondaryTextInput.Enabled = True
                GetNameInput.Enabled = False
            Else
                GetSecondaryTextInput.Enabled = False
                GetNameInput.Enabled = False
            End If
        End If
    End Sub


    Private Sub OnRadioOptionThreeChanged(ByVal sender As Object, ByVal e As EventArgs)
        If GetFontRadioSmall.Checked Then
            GetUserInput.Enabled = True
            GetSearchBox.Enabled = True
            GetSecondaryToggleCheck.Enabled = True
            If GetSecondaryToggleCheck.Checked Then
                GetSecondaryTextInput.Enabled = True
                GetNameInput.Enabled = True
            Else
                GetSecondaryTextInput.Enabled = False
                GetNameInput.Enabled = False
            End If
        End If
    End Sub


    Private Sub OnRadioOptionFourChanged(ByVal sender As Object, ByVal e As EventArgs)
        If GetFontRadioLarge.Checked Then
            GetUserInput.Enabled = True
            GetSearchBox.Enabled = True
            GetSecondaryToggleCheck.Enabled = True
            If GetSecondaryToggleCheck.Checked Then
                GetSecondaryTextInput.Enabled = True
                GetNameInput.Enabled = True
            Else
                GetSecondaryTextInput.Enabled = False
                GetNameInput.Enabled = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' When none of the four radios is checked, that is the dark radio, both dependent inputs stay
    ''' disabled whatever the toggle says.
    ''' </summary>
    Private Sub OnSecondaryToggleChanged(ByVal sender As Object, ByVal e As EventArgs)
        If GetSecondaryToggleCheck.Checked Then
            If GetThemeRadioLight.Checked Then
                GetSecondaryTextInput.Enabled = True
                GetNameInput.Enabled = False
            ElseIf GetThemeRadioSystem.Checked Then
                GetSecondaryTextInput.Enabled = True
                GetNameInput.Enabled = False
            ElseIf GetFontRadioSmall.Checked Then
                GetSecondaryTextInput.Enabled = True
                GetNameInput.Enabled = True
            ElseIf GetFontRadioLarge.Checked Then
                GetSecondaryTextInput.Enabled = True
                GetNameInput.Enabled = True
            Else
                GetSecondaryTextInput.Enabled = False
                GetNameInput.Enabled = False
            End If
        Else
            GetSecondaryTextInput.Enabled = False
            GetNameInput.Enabled = False
        End If
    End Sub


    Private Sub OnTextBoxKeyDownSelectAll(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBoxIpHostname.KeyDown
        ' Ctrl+A (Select All)
        If e.Control And e.KeyCode = Keys.A Then
            CType(sender, TextBox).SelectAll()
            _loaded = True
        End If
    End Sub


    ''' <summary>
    ''' Ctrl+A still raises KeyPress with a control character after KeyDown. Marking it handled
    ''' keeps that character from reaching the box, which would otherwise replace the text just
    ''' selected.
    ''' </summary>
    Private Sub OnTextBoxKeyPressSuppressAfterSelectAll(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBoxIpHostname.KeyPress
        ' (Ctrl+)A (Select All)
        If _loaded Then
            e.Handled = True
            _loaded = False
            Return
        End If
    End Sub

#End Region


#Region "DownloadLimit"

    Private Sub OnDigitsOnlyKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' (Ctrl+)A (Select All)
        If _loaded Then
            e.Handled = True
            _loaded = False
            Return
        End If

        ' Digits
        If (e.KeyChar >= ChrW(48) And e.KeyChar <= ChrW(57)) Then
            e.Handled = False
            ' allow backspace
        ElseIf Convert.ToInt32(e.KeyChar) = 8 Then
            e.Handled = False
            ' cancel all other keys
        Else
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Empty text becomes "0" and anything above 99999 is capped, so "123456" becomes "99999". Text
    ''' that CULng cannot convert, such as a number above UInt64.MaxValue, is reset to "80".
    ''' </summary>
    Private Sub OnMaxValueLeave(ByVal sender As Object, ByVal e As EventArgs)
        ' If empty
        If GetSearchBox.Text = Nothing Then
            GetSearchBox.Text = 0
        End If

        Try
            ' Limit number of characters
            If CULng(GetSearchBox.Text) > 99999 Then
                GetSearchBox.Text = 99999
            End If
        Catch
            GetSearchBox.Text = 80
        End Try
    End Sub

#End Region


#Region "DiskSpace"

    Private Sub OnKeyDownSelectAllFirst(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Ctrl+A (Select All)
        If e.Control And e.KeyCode = Keys.A Then
            CType(sender, TextBox).SelectAll()
            _loaded = True
        End If
    End Sub


    Private Sub OnKeyDownSelectAllSecond(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Ctrl+A (Select All)
        If e.Control And e.KeyCode = Keys.A Then
            CType(sender, TextBox).SelectAll()
            _loaded = True
        End If
    End Sub


    Private Sub OnDigitsOnlyKeyPressSecond(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' (Ctrl+)A (Select All)
        If _loaded Then
            e.Handled = True
            _loaded = False
            Return
        End If

        ' Digits
        If (e.KeyChar >= ChrW(48) And e.KeyChar <= ChrW(57)) Then
            e.Handled = False
            ' allow backspace
        ElseIf Convert.ToInt32(e.KeyChar) = 8 Then
            e.Handled = False
            ' cancel all other keys
        Else
            e.Handled = True
        End If
    End Sub


    Private Sub OnDecimalKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' (Ctrl+)A (Select All)
        If _loaded Then
            e.Handled = True
            _loaded = False
            Return
        End If

        ' Digits
        If (e.KeyChar >= ChrW(48) And e.KeyChar <= ChrW(57)) Then
            e.Handled = False
            ' dot is allowed
        ElseIf e.KeyChar = "."c Then
            e.Handled = False
            ' comma becomes a dot
        ElseIf e.KeyChar = ","c Then
            ' A typed comma is swapped for a dot so that the invariant-culture parse in
            ' OnPercentLeave accepts it on any locale.
            e.KeyChar = "."c
            e.Handled = False
            ' allow backspace
        ElseIf Convert.ToInt32(e.KeyChar) = 8 Then
            e.Handled = False
            ' cancel all other keys
        Else
            e.Handled = True
        End If
    End Sub


    Private Sub OnPercentLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' If empty
        If GetFilterBox.Text = Nothing Then
            GetFilterBox.Text = 0
        End If

        ' Limit
        Try
            ' The invariant culture makes "." the decimal separator. "150.5" becomes "100", and
            ' text that does not parse, such as "1.2.3", becomes "0".
            If Convert.ToSingle(GetFilterBox.Text, System.Globalization.CultureInfo.InvariantCulture.NumberFormat) > 100 Then ' 100% (upper limit)
                GetFilterBox.Text = 100
            End If
        Catch
            GetFilterBox.Text = 0
        End Try
    End Sub


    Private Sub OnSizeLeaveLimit(ByVal sender As Object, ByVal e As System.EventArgs)
        ' If empty
        If GetKeyInput.Text = Nothing Then
            GetKeyInput.Text = 0
        End If

        Try
            ' Limit
            If CULng(GetKeyInput.Text) > Limits.FirstSizeLimit Then
                GetKeyInput.Text = Limits.FirstSizeLimit
            End If

            ' Update unit field
            GetNoteLabel.Text = SystemInfo.FormatByteSize(CULng(GetKeyInput.Text), True)
        Catch
            GetKeyInput.Text = 0

            ' Update unit field
            GetNoteLabel.Text = SystemInfo.FormatByteSize(CULng(GetKeyInput.Text), True)
        End Try
    End Sub


    Private Sub OnSecondSizeLeaveLimit(ByVal sender As Object, ByVal e As System.EventArgs)
        ' If empty
        If GetSecondSizeInput.Text = Nothing Then
            GetSecondSizeInput.Text = 0
        End If

        Try
            ' Limit
            If CULng(GetSecondSizeInput.Text) > Limits.SecondSizeLimit Then
                GetSecondSizeInput.Text = Limits.SecondSizeLimit
            End If

            ' Update unit field
            GetWarningLabel.Text = SystemInfo.FormatByteSize(CULng(GetSecondSizeInput.Text), True)
        Catch
            GetSecondSizeInput.Text = 0

            ' Update unit field
            GetWarningLabel.Text = SystemInfo.FormatByteSize(CULng(GetSecondSizeInput.Text), True)
        End Try
    End Sub


    ''' <summary>
    ''' The filter box is editable only while the custom radio is checked. The first two radios only
    ''' disable it, and the third handler enables it.
    ''' </summary>
    Private Sub OnFirstRadioDisableInput(ByVal sender As Object, ByVal e As EventArgs)
        If GetSortRadioName.Checked Then
            GetFilterBox.Enabled = False
        End If
    End Sub


    Private Sub OnSecondRadioDisableInput(ByVal sender As Object, ByVal e As EventArgs)
        If GetSortRadioDate.Checked Then
            GetFilterBox.Enabled = False
        End If
    End Sub


    Private Sub OnThirdRadioEnableInput(ByVal sender As Object, ByVal e As EventArgs)
        If GetSortRadioCustom.Checked Then
            GetFilterBox.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Only the Enabled state of the auto-save box follows this check. Its Checked value is kept.
    ''' </summary>
    Private Sub OnToggleEnablesSubOption(ByVal sender As Object, ByVal e As EventArgs)
        If GetCompactViewCheck.Checked Then
            GetAutoSaveCheck.Enabled = True
        Else
            GetAutoSaveCheck.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' The same read as OnSelectedTabLoadReadme, but with no check on which tab is selected.
    ''' </summary>
    Private Sub OnFormLoadReadFile(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Open application readme file
            Using reader As New FileStream(IO.Path.Combine(Application.StartupPath, StringTable.Lookup(421077206)), FileMode.Open, FileAccess.Read)
                SyncLock reader
                    Using readerStream As New StreamReader(reader)
                        ' Read whole file
                        GetReadmeTextBox.Text = readerStream.ReadToEnd()
                        readerStream.Close()
                    End Using
                End SyncLock
            End Using
        Catch ex As Exception
        End Try
    End Sub

#End Region


#Region "Buttons"

    ''' <summary>
    ''' Stores every control under the key OnFormLoadLoadSettings reads it from, then saves.
    ''' </summary>
    Private Sub OnApplyClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim checks As New Dictionary(Of Integer, CheckBox) From {
            {421082814, GetShowIconsCheck()}, {421082773, GetLogCheck()}, {421082732, GetUseProxyCheck()},
            {421082689, GetVerboseCheck()}, {421082714, CheckBoxShowWafflesMethod}, {421082628, CheckBoxShowFlashMethod},
            {421083108, GetDebugCheck()}, {421083121, CheckBoxShowConfirmationDelete}, {421083094, CheckBoxShowConfirmationExiting},
            {421082856, CheckBoxShowLeftPanel}, {421082874, CheckBoxShowDetailsPanel}, {421082833, GetReadOnlyCheck()},
            {421082796, GetHiddenCheck()}, {421082953, CheckBoxPortMapping}, {421083332, GetSecondaryToggleCheck()},
            {421083282, GetRememberCheck()}, {421083622, GetEnableLoggingCheck()}, {421083559, GetCompactViewCheck()},
            {421083568, GetAutoSaveCheck()}, {421083494, GetExtraOptionCheck()}, {421083531, GetSslCheck()},
            {421083519, CheckBoxCloseToTray}, {421083467, GetCacheCheck()}, {421083445, CheckBoxShowHelp}}
        For Each pair As KeyValuePair(Of Integer, CheckBox) In checks
            SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(pair.Key), CStr(pair.Value.Checked))
        Next

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083019), CStr(GetModeRadioOne.Checked))
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083061), CStr(GetRetryCountInput.Value))
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082977), CStr(GetPortInput.Value))
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082999), CStr(GetTimeoutInput.Value))
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083644), CStr(GetMaxEntriesInput.Value))
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082116), TextBoxIpHostname.Text)
        Dim radios As RadioButton() = {GetThemeRadioDark, GetThemeRadioLight, GetThemeRadioSystem, GetFontRadioSmall, GetFontRadioLarge}
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082918), CStr(Math.Max(0, Array.FindIndex(radios, Function(r) r.Checked))))
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082881), GetUserInput.Text)
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082904), GetSearchBox.Text)
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083352), GetSecondaryTextInput.Text)
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083327), GetNameInput.Text)
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083249), GetKeyInput.Text)
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083230), GetSecondSizeInput.Text)
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083137), If(GetSortRadioCustom.Checked, GetFilterBox.Text, If(GetSortRadioDate.Checked, "100", "0")))
        SettingsStore2.SettingsStore.Save()
    End Sub


    Private Sub OnCloseClick(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub


    Private Sub OnCleanClick(ByVal sender As Object, ByVal e As EventArgs)
        GetReadmeTextBox.Clear()
    End Sub

#End Region

End Class
