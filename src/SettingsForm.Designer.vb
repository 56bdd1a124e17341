Partial Class SettingsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents myTabControlOptions As OwnerDrawTabControl
    Friend WithEvents tabPageGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tabPageConnection As System.Windows.Forms.TabPage
    Friend WithEvents tabPageInterface As System.Windows.Forms.TabPage
    Friend WithEvents tabPageDefault As System.Windows.Forms.TabPage
    Friend WithEvents tabPagePerformance As System.Windows.Forms.TabPage
    Friend WithEvents imageList As System.Windows.Forms.ImageList
    Friend WithEvents tabPageBugs As System.Windows.Forms.TabPage
    Friend WithEvents numericUpDownPortB As System.Windows.Forms.NumericUpDown
    Friend WithEvents numericUpDownFixedPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents numericUpDownPortA As System.Windows.Forms.NumericUpDown
    Friend WithEvents radioButtonRandomPort As System.Windows.Forms.RadioButton
    Friend WithEvents radioButtonFixedPort As System.Windows.Forms.RadioButton
    Friend WithEvents linkLabelCheckPort As System.Windows.Forms.LinkLabel
    Friend WithEvents checkBoxImproveMemoryConsumption As System.Windows.Forms.CheckBox
    Friend WithEvents numericUpDownSecondsUpdateInterface As System.Windows.Forms.NumericUpDown
    Friend WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents mclApply As GradientButton
    Friend WithEvents mclClose As GradientButton
    Friend WithEvents myLabelGlobalPort As StyledLabel
    Friend WithEvents myLabelInternet As StyledLabel
    Friend WithEvents myLabelMainWindow As StyledLabel
    Friend WithEvents myLabelMemory As StyledLabel
    Friend WithEvents myLabelInterface As StyledLabel
    Friend WithEvents myLabelLogging As StyledLabel
    Friend WithEvents toolTipHelp As System.Windows.Forms.ToolTip
    Friend WithEvents checkBoxShowFavIcons As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxEnableLogging As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxAllowAnyLogging As System.Windows.Forms.CheckBox
    Friend WithEvents radioButtonNoProxy As System.Windows.Forms.RadioButton
    Friend WithEvents radioButtonSocks4 As System.Windows.Forms.RadioButton
    Friend WithEvents radioButtonSocks4a As System.Windows.Forms.RadioButton
    Friend WithEvents radioButtonSocks5 As System.Windows.Forms.RadioButton
    Friend WithEvents radioButtonHttp As System.Windows.Forms.RadioButton
    Friend WithEvents labelProxy As System.Windows.Forms.Label
    Friend WithEvents checkBoxProxyAuthentication As System.Windows.Forms.CheckBox
    Friend WithEvents textBoxProxyUsername As System.Windows.Forms.TextBox
    Friend WithEvents textBoxProxyPassword As System.Windows.Forms.TextBox
    Friend WithEvents myLabelTrayIcon As StyledLabel
    Friend WithEvents checkBoxAlwaysShowTray As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxMinimizeTray As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxMinimizedTrayNotification As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxShowCopyMenuItem As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxShowLogTab As System.Windows.Forms.CheckBox
    Friend WithEvents myLabelLogData As StyledLabel
    Friend WithEvents tableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents myCommandLinkClean As GradientButton
    Friend WithEvents myCommandLinkReload As GradientButton
    Friend WithEvents textBoxLogData As System.Windows.Forms.TextBox
    Friend WithEvents checkBoxShowUpdateMenuItem As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxShowScrapeMenuItem As System.Windows.Forms.CheckBox
    Friend WithEvents textBoxHostName As System.Windows.Forms.TextBox
    Friend WithEvents textBoxHostPort As System.Windows.Forms.TextBox
    Friend WithEvents myLabelSpeeds As StyledLabel
    Friend WithEvents myLabelOverall As StyledLabel
    Friend WithEvents checkBoxGradualIncrease As System.Windows.Forms.CheckBox
    Friend WithEvents tableLayoutPanel14 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labelDownloadSpeed As System.Windows.Forms.Label
    Friend WithEvents labelUploadSpeed As System.Windows.Forms.Label
    Friend WithEvents textBoxUploadSpeed As System.Windows.Forms.TextBox
    Friend WithEvents textBoxDownloadSpeed As System.Windows.Forms.TextBox
    Friend WithEvents labelUploadSpeedEquals As System.Windows.Forms.Label
    Friend WithEvents labelDownloadSpeedEquals As System.Windows.Forms.Label
    Friend WithEvents myLabelDone As StyledLabel
    Friend WithEvents radioButtonLeecher As System.Windows.Forms.RadioButton
    Friend WithEvents radioButtonSeeder As System.Windows.Forms.RadioButton
    Friend WithEvents radioButtonCustom As System.Windows.Forms.RadioButton
    Friend WithEvents textBoxDone As System.Windows.Forms.TextBox
    Friend WithEvents checkBoxShowStatusBar As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxShowToolbarPanel As System.Windows.Forms.CheckBox

    Friend Function GetShowIconsCheck() As System.Windows.Forms.CheckBox
        Return checkBoxShowFavIcons
    End Function

    Friend Function GetLogCheck() As System.Windows.Forms.CheckBox
        Return checkBoxShowCopyMenuItem
    End Function

    Friend Function GetUseProxyCheck() As System.Windows.Forms.CheckBox
        Return checkBoxShowUpdateMenuItem
    End Function

    Friend Function GetDebugCheck() As System.Windows.Forms.CheckBox
        Return checkBoxShowScrapeMenuItem
    End Function

    Friend Function GetVerboseCheck() As System.Windows.Forms.CheckBox
        Return checkBoxShowLogTab
    End Function

    Friend Function GetSslCheck() As System.Windows.Forms.CheckBox
        Return checkBoxShowToolbarPanel
    End Function

    Friend Function GetReadOnlyCheck() As System.Windows.Forms.CheckBox
        Return checkBoxShowStatusBar
    End Function

    Friend Function GetHiddenCheck() As System.Windows.Forms.CheckBox
        Return checkBoxAlwaysShowTray
    End Function

    Friend Function GetEnableLoggingCheck() As System.Windows.Forms.CheckBox
        Return checkBoxEnableLogging
    End Function

    Friend Function GetExtraOptionCheck() As System.Windows.Forms.CheckBox
        Return checkBoxAllowAnyLogging
    End Function

    Friend Function GetCacheCheck() As System.Windows.Forms.CheckBox
        Return checkBoxImproveMemoryConsumption
    End Function

    Friend Function GetCompactViewCheck() As System.Windows.Forms.CheckBox
        Return checkBoxMinimizeTray
    End Function

    Friend Function GetAutoSaveCheck() As System.Windows.Forms.CheckBox
        Return checkBoxMinimizedTrayNotification
    End Function

    Friend Function GetMaxEntriesInput() As System.Windows.Forms.NumericUpDown
        Return numericUpDownSecondsUpdateInterface
    End Function

    Friend Function GetShortcutsTab() As System.Windows.Forms.TabPage
        Return tabPageBugs
    End Function

    Friend Function GetReadmeTextBox() As System.Windows.Forms.TextBox
        Return textBoxLogData
    End Function

    Friend Function GetModeRadioOne() As System.Windows.Forms.RadioButton
        Return radioButtonRandomPort
    End Function

    Friend Function GetModeRadioTwo() As System.Windows.Forms.RadioButton
        Return radioButtonFixedPort
    End Function

    Friend Function GetPortInput() As System.Windows.Forms.NumericUpDown
        Return numericUpDownPortA
    End Function

    Friend Function GetTimeoutInput() As System.Windows.Forms.NumericUpDown
        Return numericUpDownPortB
    End Function

    Friend Function GetRetryCountInput() As System.Windows.Forms.NumericUpDown
        Return numericUpDownFixedPort
    End Function

    Friend Function GetThemeRadioDark() As System.Windows.Forms.RadioButton
        Return radioButtonNoProxy
    End Function

    Friend Function GetThemeRadioLight() As System.Windows.Forms.RadioButton
        Return radioButtonSocks4
    End Function

    Friend Function GetThemeRadioSystem() As System.Windows.Forms.RadioButton
        Return radioButtonSocks4a
    End Function

    Friend Function GetFontRadioSmall() As System.Windows.Forms.RadioButton
        Return radioButtonSocks5
    End Function

    Friend Function GetFontRadioLarge() As System.Windows.Forms.RadioButton
        Return radioButtonHttp
    End Function

    Friend Function GetUserInput() As System.Windows.Forms.TextBox
        Return textBoxHostName
    End Function

    Friend Function GetSearchBox() As System.Windows.Forms.TextBox
        Return textBoxHostPort
    End Function

    Friend Function GetSecondaryToggleCheck() As System.Windows.Forms.CheckBox
        Return checkBoxProxyAuthentication
    End Function

    Friend Function GetSecondaryTextInput() As System.Windows.Forms.TextBox
        Return textBoxProxyUsername
    End Function

    Friend Function GetNameInput() As System.Windows.Forms.TextBox
        Return textBoxProxyPassword
    End Function

    Friend Function GetKeyInput() As System.Windows.Forms.TextBox
        Return textBoxUploadSpeed
    End Function

    Friend Function GetNoteLabel() As System.Windows.Forms.Label
        Return labelUploadSpeedEquals
    End Function

    Friend Function GetSecondSizeInput() As System.Windows.Forms.TextBox
        Return textBoxDownloadSpeed
    End Function

    Friend Function GetWarningLabel() As System.Windows.Forms.Label
        Return labelDownloadSpeedEquals
    End Function

    Friend Function GetRememberCheck() As System.Windows.Forms.CheckBox
        Return checkBoxGradualIncrease
    End Function

    Friend Function GetSortRadioName() As System.Windows.Forms.RadioButton
        Return radioButtonLeecher
    End Function

    Friend Function GetSortRadioDate() As System.Windows.Forms.RadioButton
        Return radioButtonSeeder
    End Function

    Friend Function GetSortRadioCustom() As System.Windows.Forms.RadioButton
        Return radioButtonCustom
    End Function

    Friend Function GetFilterBox() As System.Windows.Forms.TextBox
        Return textBoxDone
    End Function

    Friend Function GetIconList() As System.Windows.Forms.ImageList
        Return imageList
    End Function

    Friend Function GetPageSelector() As OwnerDrawTabControl
        Return myTabControlOptions
    End Function
End Class
