Imports System.Reflection

''' <summary>
''' Drives SettingsForm through its own event handlers. The helpers raise protected On… methods by
''' reflection, so the form reacts as if a user acted. Each test opens a shown form, so work done at
''' Load is in place before any control is read.
''' </summary>
Public Class SettingsFormTests

    ''' <summary>
    ''' Turns a numeric id into the key text through StringTable.Lookup. The tests treat the ids as
    ''' opaque keys: they compare what the store holds under a key with what the form shows.
    ''' </summary>
    Private Shared Function Key(ByVal id As Integer) As String
        Return StringTable.Lookup(id)
    End Function

    ''' <summary>
    ''' The form is shown and not just built, because Show raises Load the first time. That way
    ''' anything the form sets up when it loads has run before a test looks at its controls.
    ''' </summary>
    Private Shared Function Open() As SettingsForm
        Dim f As New SettingsForm()
        f.Show()
        Return f
    End Function

    ''' <summary>Raises a control's event the way Windows Forms does, through its protected On… method.</summary>
    Private Shared Sub Raise(ByVal c As Control, ByVal name As String, ByVal e As EventArgs)
        ' GetMethod searches Control with NonPublic and Instance, so the name must be an On…
        ' method declared on Control. Invoke then dispatches virtually, so an override in TextBox
        ' or in the form's controls still runs. A misspelt name makes GetMethod return Nothing,
        ' and the Invoke call then throws a NullReferenceException.
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>
    ''' Returns the same args object after the handlers have run. Callers read Handled to see
    ''' whether the key was swallowed, and KeyChar because a handler may rewrite the character.
    ''' </summary>
    Private Shared Function Press(ByVal box As TextBox, ByVal ch As Char) As KeyPressEventArgs
        Dim e As New KeyPressEventArgs(ch)
        Raise(box, "OnKeyPress", e)
        Return e
    End Function

    ''' <summary>
    ''' Setting Text and then raising Leave mimics typing into the box and tabbing away. The
    ''' returned Text is whatever the form's Leave handler rewrote it to, which is how the clamping
    ''' cases are observed.
    ''' </summary>
    Private Shared Function LeaveWith(ByVal box As TextBox, ByVal text As String) As String
        box.Text = text
        Raise(box, "OnLeave", EventArgs.Empty)
        Return box.Text
    End Function

    <Fact>
    Public Sub OpeningShowsStoredSettingsOnAFreshStoreAndAfterEachPreset()
        ' With the settings file deleted, Load gives the store its starting state, so the asserts
        ' below describe the form on a first run.
        IO.File.Delete(SettingsStore2.SettingsStore.FilePath)
        SettingsStore2.SettingsStore.Load()
        Dim f As SettingsForm = Open()
        ' The expected first-run view has no delete confirmation, a zero refresh interval, fixed
        ' port, no proxy and the leecher choice. The inputs tied to the other radios are disabled.
        Assert.False(f.CheckBoxShowConfirmationDelete.Checked)
        Assert.Equal(0D, f.GetSecondsUpdateInterfaceInput().Value)
        Assert.True(f.GetFixedPortRadio().Checked)
        Assert.True(f.GetFixedPortInput().Enabled)
        Assert.False(f.GetPortAInput().Enabled)
        Assert.True(f.GetNoProxyRadio().Checked)
        Assert.False(f.GetHostNameInput().Enabled)
        Assert.True(f.GetLeecherRadio().Checked)
        Assert.False(f.GetDoneInput().Enabled)
        Assert.False(f.GetMinimizedTrayNotificationCheck().Enabled)
        f.Close()

        ' With this key False, DifficultyDialog opens with its close button enabled (see the
        ' preset test in SupportTests), so the dialog can be shown and closed freely in the loop.
        SettingsStore2.SettingsStore.SetValue(Key(421082533), "False")
        ' Each lambda picks one of the three preset buttons, and clicking it writes that preset
        ' into the store. The reopened settings form must then show exactly what the store holds
        ' for that preset.
        For Each pick As Func(Of DifficultyDialog, Button) In {Function(d As DifficultyDialog) d.MyCommandLinkBeginner, Function(d As DifficultyDialog) d.MyCommandLinkNormal, Function(d As DifficultyDialog) d.MyCommandLinkExpert}
            Dim dialog As New DifficultyDialog()
            dialog.Show()
            pick(dialog).PerformClick()
            dialog.Close()
            f = Open()
            ' Expected values are read back from the store rather than hard-coded, so one loop
            ' checks the store-to-form mapping for every preset without repeating any preset's
            ' numbers.
            Assert.Equal(CDec(SettingsStore2.SettingsStore.GetValue(Key(421083644))), f.GetSecondsUpdateInterfaceInput().Value)
            Assert.Equal(CBool(SettingsStore2.SettingsStore.GetValue(Key(421082856))), f.CheckBoxShowLeftPanel.Checked)
            Assert.Equal(CBool(SettingsStore2.SettingsStore.GetValue(Key(421083445))), f.CheckBoxShowHelp.Checked)
            ' Here the stored boolean is compared with Enabled, not Checked. This stored value
            ' decides whether the tray notification check can be used at all.
            Assert.Equal(CBool(SettingsStore2.SettingsStore.GetValue(Key(421083559))), f.GetMinimizedTrayNotificationCheck().Enabled)
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub ProxyRadiosAndAuthenticationEnableTheirInputs()
        Dim f As SettingsForm = Open()
        ' Authentication is cleared first, so the credential boxes start disabled for the first
        ' pair.
        f.GetProxyAuthenticationCheck().Checked = False
        ' Each tuple pairs a proxy radio with whether it enables the password box. With
        ' authentication on, both SOCKS4 variants enable only the username, while SOCKS5 and HTTP
        ' enable both boxes.
        For Each pair In {Tuple.Create(f.radioButtonSocks4, False), Tuple.Create(f.radioButtonSocks4a, False), Tuple.Create(f.radioButtonSocks5, True), Tuple.Create(f.radioButtonHttp, True)}
            ' Going back to no proxy between pairs makes each radio prove it enables host, port
            ' and authentication from a disabled start, not from the previous pair's state.
            f.radioButtonNoProxy.Checked = True
            Assert.False(f.textBoxHostName.Enabled Or f.textBoxHostPort.Enabled Or f.checkBoxProxyAuthentication.Enabled)
            pair.Item1.Checked = True
            Assert.True(f.textBoxHostName.Enabled And f.textBoxHostPort.Enabled And f.checkBoxProxyAuthentication.Enabled)
            Assert.False(f.textBoxProxyUsername.Enabled Or f.textBoxProxyPassword.Enabled)
            f.checkBoxProxyAuthentication.Checked = True
            Assert.True(f.textBoxProxyUsername.Enabled)
            Assert.Equal(pair.Item2, f.textBoxProxyPassword.Enabled)
            f.checkBoxProxyAuthentication.Checked = False
            Assert.False(f.textBoxProxyUsername.Enabled Or f.textBoxProxyPassword.Enabled)
        Next
        ' Ticking authentication and then choosing no proxy must still disable the check and both
        ' credential boxes, so the no-proxy rule wins over the authentication check.
        f.checkBoxProxyAuthentication.Checked = True
        f.radioButtonNoProxy.Checked = True
        Assert.False(f.checkBoxProxyAuthentication.Enabled Or f.textBoxProxyUsername.Enabled Or f.textBoxProxyPassword.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub PortAndDoneRadiosAndTrayCheckEnableTheirInputs()
        Dim f As SettingsForm = Open()
        ' Random port enables the A and B range inputs and disables the fixed port, and fixed port
        ' does the reverse. Only one kind of port input is usable at a time.
        f.radioButtonRandomPort.Checked = True
        Assert.True(f.numericUpDownPortA.Enabled And f.numericUpDownPortB.Enabled)
        Assert.False(f.numericUpDownFixedPort.Enabled)
        f.radioButtonFixedPort.Checked = True
        Assert.False(f.numericUpDownPortA.Enabled Or f.numericUpDownPortB.Enabled)
        Assert.True(f.numericUpDownFixedPort.Enabled)
        f.radioButtonCustom.Checked = True
        Assert.True(f.textBoxDone.Enabled)
        f.radioButtonLeecher.Checked = True
        Assert.False(f.textBoxDone.Enabled)
        ' Custom is selected again before Seeder so that the done box starts enabled. Otherwise
        ' the following assert would pass without proving anything.
        f.radioButtonCustom.Checked = True
        f.radioButtonSeeder.Checked = True
        Assert.False(f.textBoxDone.Enabled)
        f.checkBoxMinimizeTray.Checked = True
        Assert.True(f.checkBoxMinimizedTrayNotification.Enabled)
        f.checkBoxMinimizeTray.Checked = False
        Assert.False(f.checkBoxMinimizedTrayNotification.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub LeavingTheBoxesClampsAndLabelsThem()
        Dim f As SettingsForm = Open()
        ' Host port traced: empty text becomes 0. Six digits are clamped to 99999. A number too
        ' large to parse at all falls back to 80 rather than to the maximum.
        Assert.Equal("0", LeaveWith(f.textBoxHostPort, ""))
        Assert.Equal("99999", LeaveWith(f.textBoxHostPort, "123456"))
        Assert.Equal("80", LeaveWith(f.textBoxHostPort, "99999999999999999999999"))
        ' Speed boxes clamp to the Limits maximum, and non-numeric text becomes 0. Each Leave also
        ' sets the matching label to SystemInfo.FormatByteSize of the resulting number, while an
        ' in-range 2048 is kept as typed.
        Assert.Equal(CStr(Limits.MaxUploadSpeed), LeaveWith(f.textBoxUploadSpeed, "99999999"))
        Assert.Equal(SystemInfo.FormatByteSize(Limits.MaxUploadSpeed, True), f.labelUploadSpeedEquals.Text)
        Assert.Equal("0", LeaveWith(f.textBoxUploadSpeed, "abc"))
        Assert.Equal(SystemInfo.FormatByteSize(0, True), f.labelUploadSpeedEquals.Text)
        Assert.Equal(CStr(Limits.MaxDownloadSpeed), LeaveWith(f.textBoxDownloadSpeed, "99999999"))
        Assert.Equal(SystemInfo.FormatByteSize(Limits.MaxDownloadSpeed, True), f.labelDownloadSpeedEquals.Text)
        Assert.Equal("2048", LeaveWith(f.textBoxDownloadSpeed, "2048"))
        Assert.Equal(SystemInfo.FormatByteSize(2048, True), f.labelDownloadSpeedEquals.Text)
        Assert.Equal("0", LeaveWith(f.textBoxDownloadSpeed, ""))
        ' The done box takes a decimal percent. 150.5 is capped at 100 and 75.5 passes through,
        ' while text that does not parse, such as 1.2.3 or an empty box, becomes 0.
        Assert.Equal("100", LeaveWith(f.textBoxDone, "150.5"))
        Assert.Equal("75.5", LeaveWith(f.textBoxDone, "75.5"))
        Assert.Equal("0", LeaveWith(f.textBoxDone, "1.2.3"))
        Assert.Equal("0", LeaveWith(f.textBoxDone, ""))
        f.Close()
    End Sub

    <Fact>
    Public Sub TypedKeysAreFilteredAndCtrlASelectsAllWithoutTyping()
        Dim f As SettingsForm = Open()
        ' Handled True means the key was swallowed. Letters and the minus sign are rejected in the
        ' numeric boxes, while digits and backspace (character 8) are let through.
        Assert.True(Press(f.textBoxHostPort, "a"c).Handled)
        Assert.False(Press(f.textBoxHostPort, "5"c).Handled)
        Assert.False(Press(f.textBoxUploadSpeed, ChrW(8)).Handled)
        Assert.True(Press(f.textBoxUploadSpeed, "-"c).Handled)
        ' In the done box a comma is accepted but rewritten to a period through KeyChar, so either
        ' key types the same decimal separator.
        Dim comma As KeyPressEventArgs = Press(f.textBoxDone, ","c)
        Assert.False(comma.Handled)
        Assert.Equal("."c, comma.KeyChar)
        Assert.True(Press(f.textBoxDone, "x"c).Handled)
        For Each box As TextBox In {f.textBoxUploadSpeed, f.textBoxDownloadSpeed}
            box.Text = "12345"
            ' Ctrl+A arrives as a KeyDown with Control or A, and the handler selects all 5
            ' characters of 12345. The KeyPress that follows carries character 1, which must be
            ' swallowed so nothing is typed, while a plain digit afterwards is still accepted.
            Raise(box, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.A))
            Assert.Equal(5, box.SelectionLength)
            Assert.True(Press(box, ChrW(1)).Handled)
            Assert.False(Press(box, "7"c).Handled)
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub ReadmeTabShowsTheShippedFileWhenSelectedAndOnReload()
        ' The expected text is read from the file beside the executable, so whole contents are
        ' compared, not a fragment.
        Dim text As String = IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, Key(421077206)))
        Dim f As SettingsForm = Open()
        ' The box is empty until that page is selected. After Clean empties it, Reload fills it
        ' again from the same file.
        Assert.Equal("", f.GetReadmeTextBox().Text)
        f.GetPageSelector().SelectedTab = f.GetBugsTab()
        Assert.Equal(text, f.GetReadmeTextBox().Text)
        f.myCommandLinkClean.PerformClick()
        Assert.Equal("", f.GetReadmeTextBox().Text)
        f.myCommandLinkReload.PerformClick()
        Assert.Equal(text, f.GetReadmeTextBox().Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ApplyStoresEveryControlAndAReopenedDialogShowsThem()
        Dim f As SettingsForm = Open()
        ' AllOf searches every nested container, so this reaches check boxes on pages that are not
        ' selected too. Flipping each value, rather than setting it, keeps the test independent of
        ' the starting values.
        Dim checks As List(Of CheckBox) = AllOf(Of CheckBox)(f)
        Dim wanted As New Dictionary(Of String, Boolean)
        For Each c As CheckBox In checks
            c.Checked = Not c.Checked
            ' Values are recorded by name because the reopened form has new control instances,
            ' which can only be matched by name.
            wanted(c.Name) = c.Checked
        Next
        f.radioButtonHttp.Checked = True
        f.radioButtonRandomPort.Checked = True
        f.radioButtonCustom.Checked = True
        f.textBoxDone.Text = "42.5"
        f.numericUpDownPortA.Value = 6881
        f.numericUpDownPortB.Value = 6999
        f.numericUpDownFixedPort.Value = 7000
        f.numericUpDownSecondsUpdateInterface.Value = 3
        ' Each box gets the length of its own name as text. That is digits only, so the numeric
        ' boxes' filters keep it.
        Dim texts As TextBox() = {f.TextBoxIpHostname, f.textBoxHostName, f.textBoxHostPort, f.textBoxProxyUsername, f.textBoxProxyPassword, f.textBoxUploadSpeed, f.textBoxDownloadSpeed}
        Dim names As String() = texts.Select(Function(t) t.Name).ToArray()
        For Each t As TextBox In texts
            t.Text = t.Name.Length.ToString()
        Next
        ' Apply writes to the store. Close must then hide the form, and the reopen below shows
        ' whether the values were kept.
        f.mclApply.PerformClick()
        Assert.Equal(f.CheckBoxShowConfirmationDelete.Checked, CBool(SettingsStore2.SettingsStore.GetValue(Key(421083121))))
        f.mclClose.PerformClick()
        Assert.False(f.Visible)

        ' Reloading before reopening means the form shows what Load returns after Apply, not just
        ' what Apply left in memory.
        SettingsStore2.SettingsStore.Load()
        f = Open()
        For Each c As CheckBox In AllOf(Of CheckBox)(f)
            Assert.Equal(wanted(c.Name), c.Checked)
        Next
        Assert.True(f.radioButtonHttp.Checked And f.radioButtonRandomPort.Checked And f.radioButtonCustom.Checked)
        Assert.Equal("42.5", f.textBoxDone.Text)
        Assert.Equal(New Decimal() {6881, 6999, 7000, 3}, {f.numericUpDownPortA.Value, f.numericUpDownPortB.Value, f.numericUpDownFixedPort.Value, f.numericUpDownSecondsUpdateInterface.Value})
        For Each name As String In names
            ' Controls.Find with searchAllChildren True finds the box at any depth, and (0) takes
            ' the first match.
            Assert.Equal(name.Length.ToString(), DirectCast(f.Controls.Find(name, True)(0), TextBox).Text)
        Next
        ' After Apply, the seeder choice stores 100 as the done value, although 42.5 is still in
        ' the box. SOCKS4a is stored as 2, which fits the wizard test where 3 selects SOCKS5 and
        ' HTTP is stored as 4.
        f.radioButtonSeeder.Checked = True
        f.radioButtonSocks4a.Checked = True
        f.CheckBoxShowConfirmationDelete.Checked = Not f.CheckBoxShowConfirmationDelete.Checked
        f.mclApply.PerformClick()
        Assert.Equal("100", SettingsStore2.SettingsStore.GetValue(Key(421083137)))
        Assert.Equal("2", SettingsStore2.SettingsStore.GetValue(Key(421082918)))
        Assert.Equal(f.CheckBoxShowConfirmationDelete.Checked, CBool(SettingsStore2.SettingsStore.GetValue(Key(421083121))))
        f.Close()
    End Sub

    ''' <summary>
    ''' Depth-first search: each child is tested, then its own children are searched. Matches come
    ''' parent before child, and controls inside panels or tab pages are included. A parent with no
    ''' children gives an empty list.
    ''' </summary>
    Private Shared Function AllOf(Of T As Control)(ByVal parent As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each c As Control In parent.Controls
            If TypeOf c Is T Then found.Add(DirectCast(c, T))
            found.AddRange(AllOf(Of T)(c))
        Next
        Return found
    End Function

End Class
