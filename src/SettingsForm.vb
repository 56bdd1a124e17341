' Loads stored settings into a tabbed settings dialog, keeps dependent inputs enabled or disabled
' to match the radios and checks that govern them, filters and clamps what the user types, and
' writes every value back when Apply is clicked. Each setting is addressed by the key
' StringTable.Lookup returns for a numeric id. The load handler and OnApplyClick must use the same
' id for the same control, so that a saved value comes back into the control it left. The key
' handlers share one flag so that Ctrl+A in a text box selects its text without the following
' character reaching the box. The readme text on the bugs tab is read from disk on demand and can
' be cleared or reloaded.
Imports System.IO

Partial Friend Class SettingsForm
    Inherits System.Windows.Forms.Form

#Region "Variables"
    ''' <summary>
    ''' Declared WithEvents so Handles clauses can bind to them; among these fields,
    ''' TextBoxIpHostname is the one whose key events are bound by Handles in this class.
    ''' </summary>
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
    ''' Set by a KeyDown handler when Ctrl+A selects all text, and cleared by the next KeyPress
    ''' handler that sees it, which discards that keystroke. It is one flag for all text boxes, so
    ''' it relies on the KeyPress for a key arriving right after its KeyDown.
    ''' </summary>
    Private _selectAllPressed As Boolean
#End Region

#Region "Events"

    ''' <summary>
    ''' Runs when the form loads and copies each stored value into its control, converting the
    ''' stored text with CBool, CDec or a Select Case; nothing is written back here. A stored text
    ''' that CBool or CDec cannot convert throws and stops this handler, so every control after the
    ''' failing line keeps whatever value it already had.
    ''' </summary>
    Private Sub OnFormLoadLoadSettings(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CHECKBOXES
        GetShowFavIconsCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082814)))
        GetShowCopyMenuItemCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082773)))
        GetShowUpdateMenuItemCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082732)))
        GetShowLogTabCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082689)))
        CheckBoxShowWafflesMethod.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082714)))
        CheckBoxShowFlashMethod.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082628)))
        GetShowScrapeMenuItemCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083108)))
        CheckBoxShowConfirmationDelete.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083121)))
        CheckBoxShowConfirmationExiting.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083094)))
        CheckBoxShowLeftPanel.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082856)))
        CheckBoxShowDetailsPanel.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082874)))
        GetShowStatusBarCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082833)))
        GetAlwaysShowTrayCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082796)))
        ' Both radios come from one stored value: "True" checks the random port radio and clears
        ' the fixed one, and "False" does the opposite, so exactly one of them is checked after
        ' load. OnApplyClick stores only the random radio's state.
        GetFixedPortRadio.Checked = Not CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083019)))
        GetRandomPortRadio.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083019)))
        ' Setting Value throws ArgumentOutOfRangeException when the stored number lies outside the
        ' control's Minimum and Maximum. The same rule applies to the two inputs below and to
        ' GetSecondsUpdateInterfaceInput.
        GetFixedPortInput.Value = CDec(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083061)))
        GetPortAInput.Value = CDec(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082977)))
        GetPortBInput.Value = CDec(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082999)))
        CheckBoxPortMapping.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082953)))
        ' The stored text is copied unchanged, with no conversion or range check.
        TextBoxIpHostname.Text = SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082116))

        ' RADIOBUTTONS
        Select Case SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082918))
            ' Stored values 0 to 4 each select one of five radios. Any other value, including one
            ' that is not an integer, falls back to the no-proxy radio.
            Case 0
                GetNoProxyRadio.Checked = True

            Case 1
                GetSocks4Radio.Checked = True

            Case 2
                GetSocks4aRadio.Checked = True

            Case 3
                GetSocks5Radio.Checked = True

            Case 4
                GetHttpRadio.Checked = True

            Case Else
                GetNoProxyRadio.Checked = True

        End Select

        ' These text boxes receive the stored strings unchanged; their digit filters and Leave
        ' handlers only act on key presses and when focus leaves the box, so an out-of-range
        ' stored value shows as is until then.
        GetHostNameInput.Text = SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082881))
        GetHostPortInput.Text = SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082904))
        GetProxyAuthenticationCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083332)))
        GetProxyUsernameInput.Text = SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083352))
        GetProxyPasswordInput.Text = SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083327))
        GetGradualIncreaseCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083282)))
        GetUploadSpeedInput.Text = SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083249))
        GetDownloadSpeedInput.Text = SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083230))

        Try
            ' CUInt throws on text that is not a number, on negatives and above UInt32.MaxValue,
            ' and the Catch then falls back to the leecher radio. A fractional value is rounded
            ' first, so "100.4" becomes 100 and selects the seeder radio, while "75.5" becomes 76
            ' and selects the custom radio.
            Dim speedLimit As UInt32 = CUInt(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083137)))

            ' Exactly 0 and 100 map to the two fixed radios, and these are the same two strings
            ' OnApplyClick writes for the leecher and seeder radios, so they round-trip. Any other
            ' value, such as 50, selects the custom radio.
            If speedLimit = 0 Then
                GetLeecherRadio.Checked = True
            ElseIf speedLimit = 100 Then
                GetSeederRadio.Checked = True
            Else
                GetCustomRadio.Checked = True
                ' The done box gets the stored text itself, not the rounded speedLimit, so a
                ' stored "75.5" appears as 75.5 even though 76 chose the radio.
                GetDoneInput.Text = SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083137))
            End If
        Catch ex As Exception
            ' A value that fails conversion is treated like 0, and the done box is left unchanged.
            GetLeecherRadio.Checked = True
        End Try

        GetEnableLoggingCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083622)))
        GetSecondsUpdateInterfaceInput.Value = CDec(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083644)))
        GetMinimizeTrayCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083559)))
        GetMinimizedTrayNotificationCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083568)))
        GetAllowAnyLoggingCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083494)))
        GetShowToolbarPanelCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083531)))
        CheckBoxCloseToTray.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083519)))
        GetImproveMemoryConsumptionCheck.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083467)))
        CheckBoxShowHelp.Checked = CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421083445)))

        ' IMAGES
        GetIconList.ColorDepth = ColorDepth.Depth32Bit
        ' Clearing first means the list holds just these six images, so indices 0 to 5 follow the
        ' order of the Add calls below, whatever the list held before.
        GetIconList.Images.Clear()
        ' Each image is added under a key taken from StringTable, so it can be reached by that key
        ' as well as by its index.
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
    ''' The readme is read again from the program's startup folder each time the bugs tab
    ''' becomes selected. Any read failure leaves the text box unchanged.
    ''' </summary>
    Private Sub OnSelectedTabLoadReadme(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only a change to the bugs tab reads the file, and it is read again on every such
        ' selection, so edits to the file on disk show up without reopening the form.
        If GetPageSelector.SelectedTab Is GetBugsTab Then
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
            ' Process.Start hands the looked-up string to the shell to open. If that fails for any
            ' reason, the same string is shown in a message box so the user can still see it.
            Process.Start(StringTable.Lookup(421101749))
        Catch ex As Exception
            MsgBox(StringTable.Lookup(421101749), MsgBoxStyle.Information)
        End Try
    End Sub


    ''' <summary>
    ''' The fixed port is editable only while the fixed port radio is checked.
    ''' </summary>
    Private Sub OnFixedPortCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' CheckedChanged fires both on the radio that gains the check and on the one that loses
        ' it, so both branches are needed here, unlike the proxy radio handlers, which act only on
        ' gaining it.
        If GetFixedPortRadio.Checked Then
            GetFixedPortInput.Enabled = True
        Else
            GetFixedPortInput.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' The two port inputs are editable only while the random port radio is checked.
    ''' </summary>
    Private Sub OnRandomPortCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If GetRandomPortRadio.Checked Then
            GetPortAInput.Enabled = True
            GetPortBInput.Enabled = True
        Else
            GetPortAInput.Enabled = False
            GetPortBInput.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Each proxy radio handler acts only when its own radio becomes checked; the call for the
    ''' radio losing the check does nothing, so the result does not depend on which of the two
    ''' handlers runs first. Choosing no proxy disables all five proxy inputs but leaves the
    ''' authentication check's Checked value as it was.
    ''' </summary>
    Private Sub OnNoProxyRadioChanged(ByVal sender As Object, ByVal e As EventArgs)
        If GetNoProxyRadio.Checked Then
            GetHostNameInput.Enabled = False
            GetHostPortInput.Enabled = False
            GetProxyAuthenticationCheck.Enabled = False
            GetProxyUsernameInput.Enabled = False
            GetProxyPasswordInput.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' With this radio and the SOCKS4a radio, GetProxyPasswordInput stays disabled even when proxy
    ''' authentication is on. The SOCKS5 and HTTP radios enable it. OnProxyAuthenticationChanged
    ''' repeats this table and must be kept in step with it.
    ''' </summary>
    Private Sub OnSocks4RadioChanged(ByVal sender As Object, ByVal e As EventArgs)
        If GetSocks4Radio.Checked Then
            GetHostNameInput.Enabled = True
            GetHostPortInput.Enabled = True
            ' Re-enabling the authentication check undoes the no-proxy handler, and the two inputs
            ' below follow its current Checked value.
            GetProxyAuthenticationCheck.Enabled = True
            If GetProxyAuthenticationCheck.Checked Then
                GetProxyUsernameInput.Enabled = True
                GetProxyPasswordInput.Enabled = False
            Else
                GetProxyUsernameInput.Enabled = False
                GetProxyPasswordInput.Enabled = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same table as OnSocks4RadioChanged: the username follows the authentication check and the
    ''' password stays disabled.
    ''' </summary>
    Private Sub OnSocks4aRadioChanged(ByVal sender As Object, ByVal e As EventArgs)
        If GetSocks4aRadio.Checked Then
            GetHostNameInput.Enabled = True
            GetHostPortInput.Enabled = True
            GetProxyAuthenticationCheck.Enabled = True
            If GetProxyAuthenticationCheck.Checked Then
                GetProxyUsernameInput.Enabled = True
                GetProxyPasswordInput.Enabled = False
            Else
                GetProxyUsernameInput.Enabled = False
                GetProxyPasswordInput.Enabled = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' Here both the username and the password follow the authentication check, the same as in the
    ''' HTTP handler.
    ''' </summary>
    Private Sub OnSocks5RadioChanged(ByVal sender As Object, ByVal e As EventArgs)
        If GetSocks5Radio.Checked Then
            GetHostNameInput.Enabled = True
            GetHostPortInput.Enabled = True
            GetProxyAuthenticationCheck.Enabled = True
            If GetProxyAuthenticationCheck.Checked Then
                GetProxyUsernameInput.Enabled = True
                GetProxyPasswordInput.Enabled = True
            Else
                GetProxyUsernameInput.Enabled = False
                GetProxyPasswordInput.Enabled = False
            End If
        End If
    End Sub


    Private Sub OnHttpRadioChanged(ByVal sender As Object, ByVal e As EventArgs)
        If GetHttpRadio.Checked Then
            GetHostNameInput.Enabled = True
            GetHostPortInput.Enabled = True
            GetProxyAuthenticationCheck.Enabled = True
            If GetProxyAuthenticationCheck.Checked Then
                GetProxyUsernameInput.Enabled = True
                GetProxyPasswordInput.Enabled = True
            Else
                GetProxyUsernameInput.Enabled = False
                GetProxyPasswordInput.Enabled = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' When none of the four radios is checked, that is the no-proxy radio, both dependent inputs
    ''' stay disabled whatever the authentication check says.
    ''' </summary>
    Private Sub OnProxyAuthenticationChanged(ByVal sender As Object, ByVal e As EventArgs)
        If GetProxyAuthenticationCheck.Checked Then
            ' Example: with SOCKS4a checked, ticking the check enables only the username;
            ' switching to SOCKS5 afterwards lets OnSocks5RadioChanged enable the password too.
            If GetSocks4Radio.Checked Then
                GetProxyUsernameInput.Enabled = True
                GetProxyPasswordInput.Enabled = False
            ElseIf GetSocks4aRadio.Checked Then
                GetProxyUsernameInput.Enabled = True
                GetProxyPasswordInput.Enabled = False
            ElseIf GetSocks5Radio.Checked Then
                GetProxyUsernameInput.Enabled = True
                GetProxyPasswordInput.Enabled = True
            ElseIf GetHttpRadio.Checked Then
                GetProxyUsernameInput.Enabled = True
                GetProxyPasswordInput.Enabled = True
            Else
                GetProxyUsernameInput.Enabled = False
                GetProxyPasswordInput.Enabled = False
            End If
        Else
            GetProxyUsernameInput.Enabled = False
            GetProxyPasswordInput.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Selects all text in whichever text box raised the event and sets the shared flag, which the
    ''' KeyPress handler for the same keystroke reads and clears.
    ''' </summary>
    Private Sub OnTextBoxKeyDownSelectAll(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBoxIpHostname.KeyDown
        ' Ctrl+A (Select All)
        If e.Control And e.KeyCode = Keys.A Then
            CType(sender, TextBox).SelectAll()
            _selectAllPressed = True
        End If
    End Sub


    ''' <summary>
    ''' Discards the one KeyPress that follows a Ctrl+A and clears the flag, so only that keystroke
    ''' is dropped. The Return matches the filters below, where it skips their character checks.
    ''' </summary>
    Private Sub OnTextBoxKeyPressSuppressAfterSelectAll(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBoxIpHostname.KeyPress
        ' (Ctrl+)A (Select All)
        If _selectAllPressed Then
            e.Handled = True
            _selectAllPressed = False
            Return
        End If
    End Sub

#End Region


#Region "HostPort"

    ''' <summary>
    ''' Lets through only the digits 0 to 9 and backspace; everything else, including a minus sign
    ''' and a dot, is swallowed. The flag check comes first, so the keystroke after Ctrl+A is
    ''' dropped whatever it is.
    ''' </summary>
    Private Sub OnDigitsOnlyKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' (Ctrl+)A (Select All)
        If _selectAllPressed Then
            e.Handled = True
            _selectAllPressed = False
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
    ''' Normalises the port text when focus leaves: empty becomes 0, values above 99999 are cut to
    ''' 99999 (for example 123456 becomes 99999), and text that CULng cannot read falls back to 80.
    ''' </summary>
    Private Sub OnHostPortLeave(ByVal sender As Object, ByVal e As EventArgs)
        ' If empty
        If GetHostPortInput.Text = Nothing Then
            ' The integer is converted implicitly to the string "0".
            GetHostPortInput.Text = 0
        End If

        Try
            ' Limit number of characters
            If CULng(GetHostPortInput.Text) > 99999 Then
                GetHostPortInput.Text = 99999
            End If
        Catch
            ' For example, a 21-digit entry overflows CULng and lands here, so a huge number ends
            ' up as 80 rather than 99999.
            GetHostPortInput.Text = 80
        End Try
    End Sub

#End Region


#Region "Speeds"

    ''' <summary>
    ''' Same logic as OnTextBoxKeyDownSelectAll; it sets the same shared flag, which
    ''' OnSpeedDigitsOnlyKeyPress or OnDecimalKeyPress then clears.
    ''' </summary>
    Private Sub OnUploadSpeedKeyDownSelectAll(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Ctrl+A (Select All)
        If e.Control And e.KeyCode = Keys.A Then
            CType(sender, TextBox).SelectAll()
            _selectAllPressed = True
        End If
    End Sub


    ''' <summary>
    ''' Identical to the upload variant; only the method name differs.
    ''' </summary>
    Private Sub OnDownloadSpeedKeyDownSelectAll(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Ctrl+A (Select All)
        If e.Control And e.KeyCode = Keys.A Then
            CType(sender, TextBox).SelectAll()
            _selectAllPressed = True
        End If
    End Sub


    ''' <summary>
    ''' Same rules as OnDigitsOnlyKeyPress, digits and backspace only, so a speed cannot be typed
    ''' with a fraction or a sign.
    ''' </summary>
    Private Sub OnSpeedDigitsOnlyKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' (Ctrl+)A (Select All)
        If _selectAllPressed Then
            e.Handled = True
            _selectAllPressed = False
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
    ''' Lets digits, a dot and backspace through and turns a comma into a dot, so whatever the
    ''' keyboard layout, the text uses the dot that the invariant-culture parse in OnPercentLeave
    ''' expects. Rewriting KeyChar while leaving Handled false makes the box insert the dot in place
    ''' of the comma.
    ''' </summary>
    Private Sub OnDecimalKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' (Ctrl+)A (Select All)
        If _selectAllPressed Then
            e.Handled = True
            _selectAllPressed = False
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


    ''' <summary>
    ''' Normalises the done text on leaving: empty becomes 0, a value over 100 becomes 100 (for
    ''' example 150.5 becomes 100), and text Convert.ToSingle cannot read becomes 0. Values from 0
    ''' to 100 keep their text, fractions included.
    ''' </summary>
    Private Sub OnPercentLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' If empty
        If GetDoneInput.Text = Nothing Then
            GetDoneInput.Text = 0
        End If

        ' Limit
        Try
            ' The invariant culture makes the dot the decimal separator here whatever the user's
            ' culture, matching what OnDecimalKeyPress lets through.
            If Convert.ToSingle(GetDoneInput.Text, System.Globalization.CultureInfo.InvariantCulture.NumberFormat) > 100 Then ' 100% (upper limit)
                GetDoneInput.Text = 100
            End If
        Catch
            GetDoneInput.Text = 0
        End Try
    End Sub


    ''' <summary>
    ''' Clamps the upload speed to Limits.MaxUploadSpeed and refreshes the label beside it through
    ''' SystemInfo.FormatByteSize. The label is rewritten in both paths, so after leaving it is
    ''' computed from the text the box ends with.
    ''' </summary>
    Private Sub OnUploadSpeedLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' If empty
        If GetUploadSpeedInput.Text = Nothing Then
            GetUploadSpeedInput.Text = 0
        End If

        Try
            ' Limit
            If CULng(GetUploadSpeedInput.Text) > Limits.MaxUploadSpeed Then
                GetUploadSpeedInput.Text = Limits.MaxUploadSpeed
            End If

            ' Update unit field
            GetUploadSpeedEqualsLabel.Text = SystemInfo.FormatByteSize(CULng(GetUploadSpeedInput.Text), True)
        Catch
            ' Text CULng cannot read, such as a number past the unsigned 64-bit range, resets to
            ' 0, and the label is then formatted from that 0.
            GetUploadSpeedInput.Text = 0

            ' Update unit field
            GetUploadSpeedEqualsLabel.Text = SystemInfo.FormatByteSize(CULng(GetUploadSpeedInput.Text), True)
        End Try
    End Sub


    ''' <summary>
    ''' Mirror of OnUploadSpeedLeave for the download box, with Limits.MaxDownloadSpeed as the
    ''' ceiling; keep the two handlers in step.
    ''' </summary>
    Private Sub OnDownloadSpeedLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' If empty
        If GetDownloadSpeedInput.Text = Nothing Then
            GetDownloadSpeedInput.Text = 0
        End If

        Try
            ' Limit
            If CULng(GetDownloadSpeedInput.Text) > Limits.MaxDownloadSpeed Then
                GetDownloadSpeedInput.Text = Limits.MaxDownloadSpeed
            End If

            ' Update unit field
            GetDownloadSpeedEqualsLabel.Text = SystemInfo.FormatByteSize(CULng(GetDownloadSpeedInput.Text), True)
        Catch
            GetDownloadSpeedInput.Text = 0

            ' Update unit field
            GetDownloadSpeedEqualsLabel.Text = SystemInfo.FormatByteSize(CULng(GetDownloadSpeedInput.Text), True)
        End Try
    End Sub


    ''' <summary>
    ''' The done box is editable only while the custom radio is checked. The leecher and seeder radios
    ''' only disable it, and the custom handler enables it.
    ''' </summary>
    Private Sub OnLeecherRadioDisableInput(ByVal sender As Object, ByVal e As EventArgs)
        If GetLeecherRadio.Checked Then
            GetDoneInput.Enabled = False
        End If
    End Sub


    Private Sub OnSeederRadioDisableInput(ByVal sender As Object, ByVal e As EventArgs)
        If GetSeederRadio.Checked Then
            GetDoneInput.Enabled = False
        End If
    End Sub


    Private Sub OnCustomRadioEnableInput(ByVal sender As Object, ByVal e As EventArgs)
        If GetCustomRadio.Checked Then
            GetDoneInput.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Only the Enabled state of the tray notification box follows this check. Its Checked value is kept.
    ''' </summary>
    Private Sub OnMinimizeTrayEnablesNotification(ByVal sender As Object, ByVal e As EventArgs)
        ' Both branches are needed because the event fires on checking and on unchecking.
        If GetMinimizeTrayCheck.Checked Then
            GetMinimizedTrayNotificationCheck.Enabled = True
        Else
            GetMinimizedTrayNotificationCheck.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Reads the readme the same way as OnSelectedTabLoadReadme but without the tab check, so it
    ''' refreshes the text whichever tab is shown; a failed read is ignored and the old text stays.
    ''' </summary>
    Private Sub OnReloadReadFile(ByVal sender As Object, ByVal e As EventArgs)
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
        ' Pairs each checkbox with the numeric id of its key; the ids must match those in
        ' OnFormLoadLoadSettings, or a value is saved under one key and read from another. A
        ' duplicate id in this initializer makes Dictionary.Add throw ArgumentException before
        ' anything is stored.
        Dim checks As New Dictionary(Of Integer, CheckBox) From {
            {421082814, GetShowFavIconsCheck()}, {421082773, GetShowCopyMenuItemCheck()}, {421082732, GetShowUpdateMenuItemCheck()},
            {421082689, GetShowLogTabCheck()}, {421082714, CheckBoxShowWafflesMethod}, {421082628, CheckBoxShowFlashMethod},
            {421083108, GetShowScrapeMenuItemCheck()}, {421083121, CheckBoxShowConfirmationDelete}, {421083094, CheckBoxShowConfirmationExiting},
            {421082856, CheckBoxShowLeftPanel}, {421082874, CheckBoxShowDetailsPanel}, {421082833, GetShowStatusBarCheck()},
            {421082796, GetAlwaysShowTrayCheck()}, {421082953, CheckBoxPortMapping}, {421083332, GetProxyAuthenticationCheck()},
            {421083282, GetGradualIncreaseCheck()}, {421083622, GetEnableLoggingCheck()}, {421083559, GetMinimizeTrayCheck()},
            {421083568, GetMinimizedTrayNotificationCheck()}, {421083494, GetAllowAnyLoggingCheck()}, {421083531, GetShowToolbarPanelCheck()},
            {421083519, CheckBoxCloseToTray}, {421083467, GetImproveMemoryConsumptionCheck()}, {421083445, CheckBoxShowHelp}}
        For Each pair As KeyValuePair(Of Integer, CheckBox) In checks
            ' CStr of a Boolean gives "True" or "False", which CBool in the load handler turns
            ' back into the same value.
            SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(pair.Key), CStr(pair.Value.Checked))
        Next

        ' Only the random radio is stored; the load handler derives the fixed radio as its
        ' negation, so one key covers both.
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083019), CStr(GetRandomPortRadio.Checked))
        ' Decimal values are stored as text with CStr and read back with CDec, so 5000 becomes
        ' "5000" and loads again as 5000.
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083061), CStr(GetFixedPortInput.Value))
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082977), CStr(GetPortAInput.Value))
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082999), CStr(GetPortBInput.Value))
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083644), CStr(GetSecondsUpdateInterfaceInput.Value))
        ' The host text is saved unconverted, the same way the load handler reads it.
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082116), TextBoxIpHostname.Text)
        Dim radios As RadioButton() = {GetNoProxyRadio, GetSocks4Radio, GetSocks4aRadio, GetSocks5Radio, GetHttpRadio}
        ' FindIndex returns the position of the first checked radio, 0 to 4, in the same order as
        ' the load handler's cases; for example SOCKS5 gives 3. If none is checked it returns -1,
        ' and Math.Max turns that into 0, the no-proxy value.
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082918), CStr(Math.Max(0, Array.FindIndex(radios, Function(r) r.Checked))))
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082881), GetHostNameInput.Text)
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082904), GetHostPortInput.Text)
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083352), GetProxyUsernameInput.Text)
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083327), GetProxyPasswordInput.Text)
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083249), GetUploadSpeedInput.Text)
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083230), GetDownloadSpeedInput.Text)
        ' Follows the load mapping: custom writes the done text, seeder writes "100", and leecher,
        ' or no radio checked, writes "0". A custom entry of exactly 100 or 0 therefore reopens as
        ' the seeder or leecher radio.
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083137), If(GetCustomRadio.Checked, GetDoneInput.Text, If(GetSeederRadio.Checked, "100", "0")))
        ' Save is called only after every SetValue above; an exception on an earlier line stops
        ' the handler before it is reached.
        SettingsStore2.SettingsStore.Save()
    End Sub


    Private Sub OnCloseClick(ByVal sender As Object, ByVal e As EventArgs)
        ' This handler calls no SetValue, so edits that have not been applied are not written by
        ' it.
        Close()
    End Sub


    Private Sub OnCleanClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Only the text box is cleared; the file on disk is untouched, and OnReloadReadFile or
        ' selecting the bugs tab again brings the text back.
        GetReadmeTextBox.Clear()
    End Sub

#End Region

End Class
