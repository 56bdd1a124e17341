<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingsForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.myTabControlOptions = New OwnerDrawTabControl()
        Me.tabPageGeneral = New System.Windows.Forms.TabPage()
        Me.tabPageConnection = New System.Windows.Forms.TabPage()
        Me.tabPageInterface = New System.Windows.Forms.TabPage()
        Me.tabPageDefault = New System.Windows.Forms.TabPage()
        Me.tabPagePerformance = New System.Windows.Forms.TabPage()
        Me.tabPageBugs = New System.Windows.Forms.TabPage()
        Me.imageList = New System.Windows.Forms.ImageList(Me.components)
        Me.toolTipHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.mclApply = New GradientButton()
        Me.mclClose = New GradientButton()
        Me.myLabelMainWindow = New StyledLabel()
        Me.CheckBoxShowConfirmationDelete = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShowConfirmationExiting = New System.Windows.Forms.CheckBox()
        Me.MyLabelPanels = New StyledLabel()
        Me.CheckBoxShowLeftPanel = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShowDetailsPanel = New System.Windows.Forms.CheckBox()
        Me.checkBoxShowToolbarPanel = New System.Windows.Forms.CheckBox()
        Me.checkBoxShowStatusBar = New System.Windows.Forms.CheckBox()
        Me.myLabelTrayIcon = New StyledLabel()
        Me.checkBoxAlwaysShowTray = New System.Windows.Forms.CheckBox()
        Me.checkBoxMinimizeTray = New System.Windows.Forms.CheckBox()
        Me.checkBoxMinimizedTrayNotification = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCloseToTray = New System.Windows.Forms.CheckBox()
        Me.MyLabelHelp = New StyledLabel()
        Me.CheckBoxShowHelp = New System.Windows.Forms.CheckBox()
        Me.myLabelGlobalPort = New StyledLabel()
        Me.radioButtonRandomPort = New System.Windows.Forms.RadioButton()
        Me.numericUpDownPortA = New System.Windows.Forms.NumericUpDown()
        Me.numericUpDownPortB = New System.Windows.Forms.NumericUpDown()
        Me.radioButtonFixedPort = New System.Windows.Forms.RadioButton()
        Me.numericUpDownFixedPort = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxPortMapping = New System.Windows.Forms.CheckBox()
        Me.linkLabelCheckPort = New System.Windows.Forms.LinkLabel()
        Me.LabelIpHostname = New System.Windows.Forms.Label()
        Me.TextBoxIpHostname = New System.Windows.Forms.TextBox()
        Me.myLabelInternet = New StyledLabel()
        Me.labelProxy = New System.Windows.Forms.Label()
        Me.radioButtonNoProxy = New System.Windows.Forms.RadioButton()
        Me.radioButtonSocks4 = New System.Windows.Forms.RadioButton()
        Me.radioButtonSocks4a = New System.Windows.Forms.RadioButton()
        Me.radioButtonSocks5 = New System.Windows.Forms.RadioButton()
        Me.radioButtonHttp = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textBoxHostName = New System.Windows.Forms.TextBox()
        Me.textBoxHostPort = New System.Windows.Forms.TextBox()
        Me.checkBoxProxyAuthentication = New System.Windows.Forms.CheckBox()
        Me.textBoxProxyUsername = New System.Windows.Forms.TextBox()
        Me.textBoxProxyPassword = New System.Windows.Forms.TextBox()
        Me.myLabelInterface = New StyledLabel()
        Me.checkBoxShowFavIcons = New System.Windows.Forms.CheckBox()
        Me.checkBoxShowCopyMenuItem = New System.Windows.Forms.CheckBox()
        Me.checkBoxShowUpdateMenuItem = New System.Windows.Forms.CheckBox()
        Me.checkBoxShowScrapeMenuItem = New System.Windows.Forms.CheckBox()
        Me.checkBoxShowLogTab = New System.Windows.Forms.CheckBox()
        Me.MyLabelBitTorrent = New StyledLabel()
        Me.CheckBoxShowWafflesMethod = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShowFlashMethod = New System.Windows.Forms.CheckBox()
        Me.myLabelSpeeds = New StyledLabel()
        Me.tableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.labelUploadSpeed = New System.Windows.Forms.Label()
        Me.textBoxUploadSpeed = New System.Windows.Forms.TextBox()
        Me.labelUploadSpeedEquals = New System.Windows.Forms.Label()
        Me.labelDownloadSpeed = New System.Windows.Forms.Label()
        Me.textBoxDownloadSpeed = New System.Windows.Forms.TextBox()
        Me.labelDownloadSpeedEquals = New System.Windows.Forms.Label()
        Me.checkBoxGradualIncrease = New System.Windows.Forms.CheckBox()
        Me.myLabelDone = New StyledLabel()
        Me.radioButtonLeecher = New System.Windows.Forms.RadioButton()
        Me.radioButtonSeeder = New System.Windows.Forms.RadioButton()
        Me.radioButtonCustom = New System.Windows.Forms.RadioButton()
        Me.textBoxDone = New System.Windows.Forms.TextBox()
        Me.myLabelMemory = New StyledLabel()
        Me.checkBoxImproveMemoryConsumption = New System.Windows.Forms.CheckBox()
        Me.myLabelOverall = New StyledLabel()
        Me.numericUpDownSecondsUpdateInterface = New System.Windows.Forms.NumericUpDown()
        Me.myLabelLogging = New StyledLabel()
        Me.checkBoxEnableLogging = New System.Windows.Forms.CheckBox()
        Me.checkBoxAllowAnyLogging = New System.Windows.Forms.CheckBox()
        Me.tableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.myLabelLogData = New StyledLabel()
        Me.textBoxLogData = New System.Windows.Forms.TextBox()
        Me.myCommandLinkClean = New GradientButton()
        Me.myCommandLinkReload = New GradientButton()
        Dim flowGeneral As New System.Windows.Forms.FlowLayoutPanel()
        Dim flowConnection As New System.Windows.Forms.FlowLayoutPanel()
        Dim flowInterface As New System.Windows.Forms.FlowLayoutPanel()
        Dim flowDefault As New System.Windows.Forms.FlowLayoutPanel()
        Dim flowPerformance As New System.Windows.Forms.FlowLayoutPanel()
        Dim tablePorts As New System.Windows.Forms.TableLayoutPanel()
        Dim flowIp As New System.Windows.Forms.FlowLayoutPanel()
        Dim flowProxyType As New System.Windows.Forms.FlowLayoutPanel()
        Dim flowProxyHost As New System.Windows.Forms.FlowLayoutPanel()
        Dim flowProxyUser As New System.Windows.Forms.FlowLayoutPanel()
        Dim flowDone As New System.Windows.Forms.FlowLayoutPanel()
        Dim flowUpdate As New System.Windows.Forms.FlowLayoutPanel()
        Dim labelTo As New System.Windows.Forms.Label()
        Dim labelHostPort As New System.Windows.Forms.Label()
        Dim labelUser As New System.Windows.Forms.Label()
        Dim labelPassword As New System.Windows.Forms.Label()
        Dim labelUpdate As New System.Windows.Forms.Label()
        Me.tableLayoutPanel1.SuspendLayout()
        Me.myTabControlOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'tableLayoutPanel1
        '
        Me.tableLayoutPanel1.ColumnCount = 3
        Me.tableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tableLayoutPanel1.RowCount = 2
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tableLayoutPanel1.Controls.Add(Me.myTabControlOptions, 0, 0)
        Me.tableLayoutPanel1.SetColumnSpan(Me.myTabControlOptions, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.mclApply, 1, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.mclClose, 2, 1)
        Me.tableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        '
        'myTabControlOptions
        '
        Me.myTabControlOptions.Controls.Add(Me.tabPageGeneral)
        Me.myTabControlOptions.Controls.Add(Me.tabPageConnection)
        Me.myTabControlOptions.Controls.Add(Me.tabPageInterface)
        Me.myTabControlOptions.Controls.Add(Me.tabPageDefault)
        Me.myTabControlOptions.Controls.Add(Me.tabPagePerformance)
        Me.myTabControlOptions.Controls.Add(Me.tabPageBugs)
        Me.myTabControlOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.myTabControlOptions.ImageList = Me.imageList
        Me.myTabControlOptions.ItemSize = New System.Drawing.Size(100, 15)
        Me.myTabControlOptions.Name = "myTabControlOptions"
        Me.myTabControlOptions.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.myTabControlOptions.TabIndex = 0
        Me.tabPageGeneral.Controls.Add(flowGeneral)
        Me.tabPageGeneral.ImageKey = StringTable.Lookup(421109641)
        Me.tabPageGeneral.Name = "tabPageGeneral"
        Me.tabPageGeneral.Text = "General"
        Me.tabPageConnection.Controls.Add(flowConnection)
        Me.tabPageConnection.ImageKey = StringTable.Lookup(421076675)
        Me.tabPageConnection.Name = "tabPageConnection"
        Me.tabPageConnection.Text = "Connection"
        Me.tabPageInterface.Controls.Add(flowInterface)
        Me.tabPageInterface.ImageKey = StringTable.Lookup(421109662)
        Me.tabPageInterface.Name = "tabPageInterface"
        Me.tabPageInterface.Text = "Interface"
        Me.tabPageDefault.Controls.Add(flowDefault)
        Me.tabPageDefault.ImageKey = StringTable.Lookup(421076729)
        Me.tabPageDefault.Name = "tabPageDefault"
        Me.tabPageDefault.Text = "Defaults"
        Me.tabPagePerformance.Controls.Add(flowPerformance)
        Me.tabPagePerformance.ImageKey = StringTable.Lookup(421109609)
        Me.tabPagePerformance.Name = "tabPagePerformance"
        Me.tabPagePerformance.Text = "Performance"
        Me.tabPageBugs.Controls.Add(Me.tableLayoutPanel12)
        Me.tabPageBugs.ImageKey = StringTable.Lookup(421109569)
        Me.tabPageBugs.Name = "tabPageBugs"
        Me.tabPageBugs.Text = "Read me"
        Me.imageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imageList.ImageSize = New System.Drawing.Size(16, 16)
        '
        'The pages' panels: one column of headings, check boxes and rows
        '
        For Each flow As System.Windows.Forms.FlowLayoutPanel In {flowGeneral, flowConnection, flowInterface, flowDefault, flowPerformance}
            flow.AutoScroll = True
            flow.Dock = System.Windows.Forms.DockStyle.Fill
            flow.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
            flow.Padding = New System.Windows.Forms.Padding(6)
            flow.WrapContents = False
        Next
        For Each flow As System.Windows.Forms.FlowLayoutPanel In {flowIp, flowProxyType, flowProxyHost, flowProxyUser, flowDone, flowUpdate}
            flow.AutoSize = True
            flow.WrapContents = False
        Next
        For Each heading As StyledLabel In {Me.myLabelMainWindow, Me.MyLabelPanels, Me.myLabelTrayIcon, Me.MyLabelHelp, Me.myLabelGlobalPort, Me.myLabelInternet, Me.myLabelInterface, Me.MyLabelBitTorrent, Me.myLabelSpeeds, Me.myLabelDone, Me.myLabelMemory, Me.myLabelOverall, Me.myLabelLogging, Me.myLabelLogData}
            heading.AutoSize = True
            heading.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Bold)
            heading.ForeColor = System.Drawing.Color.DimGray
            heading.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Next
        For Each box As System.Windows.Forms.NumericUpDown In {Me.numericUpDownPortA, Me.numericUpDownPortB, Me.numericUpDownFixedPort, Me.numericUpDownSecondsUpdateInterface}
            box.Maximum = New Decimal(Integer.MaxValue)
            box.Size = New System.Drawing.Size(90, 23)
        Next
        For Each item As System.Windows.Forms.Control In {Me.radioButtonRandomPort, labelTo, Me.radioButtonFixedPort, Me.LabelIpHostname, Me.labelProxy, Me.Label2, labelHostPort, labelUser, labelPassword, Me.labelUploadSpeed, Me.labelUploadSpeedEquals, Me.labelDownloadSpeed, Me.labelDownloadSpeedEquals, Me.radioButtonLeecher, Me.radioButtonSeeder, Me.radioButtonCustom, labelUpdate, Me.radioButtonNoProxy, Me.radioButtonSocks4, Me.radioButtonSocks4a, Me.radioButtonSocks5, Me.radioButtonHttp}
            item.Anchor = System.Windows.Forms.AnchorStyles.Left
            item.AutoSize = True
        Next
        For Each item As System.Windows.Forms.Control In {Me.CheckBoxShowConfirmationDelete, Me.CheckBoxShowConfirmationExiting, Me.CheckBoxShowLeftPanel, Me.CheckBoxShowDetailsPanel, Me.checkBoxShowToolbarPanel, Me.checkBoxShowStatusBar, Me.checkBoxAlwaysShowTray, Me.checkBoxMinimizeTray, Me.checkBoxMinimizedTrayNotification, Me.CheckBoxCloseToTray, Me.CheckBoxShowHelp, Me.CheckBoxPortMapping, Me.linkLabelCheckPort, Me.checkBoxProxyAuthentication, Me.checkBoxShowFavIcons, Me.checkBoxShowCopyMenuItem, Me.checkBoxShowUpdateMenuItem, Me.checkBoxShowScrapeMenuItem, Me.checkBoxShowLogTab, Me.CheckBoxShowWafflesMethod, Me.CheckBoxShowFlashMethod, Me.checkBoxGradualIncrease, Me.checkBoxImproveMemoryConsumption, Me.checkBoxEnableLogging, Me.checkBoxAllowAnyLogging}
            item.AutoSize = True
        Next
        '
        'tabPageGeneral
        '
        flowGeneral.Controls.AddRange(New System.Windows.Forms.Control() {Me.myLabelMainWindow, Me.CheckBoxShowConfirmationDelete, Me.CheckBoxShowConfirmationExiting, Me.MyLabelPanels, Me.CheckBoxShowLeftPanel, Me.CheckBoxShowDetailsPanel, Me.checkBoxShowToolbarPanel, Me.checkBoxShowStatusBar, Me.myLabelTrayIcon, Me.checkBoxAlwaysShowTray, Me.checkBoxMinimizeTray, Me.checkBoxMinimizedTrayNotification, Me.CheckBoxCloseToTray, Me.MyLabelHelp, Me.CheckBoxShowHelp})
        Me.myLabelMainWindow.Name = "myLabelMainWindow"
        Me.myLabelMainWindow.Text = "Main window"
        Me.CheckBoxShowConfirmationDelete.Name = "CheckBoxShowConfirmationDelete"
        Me.CheckBoxShowConfirmationDelete.Text = "Ask before removing torrents"
        Me.CheckBoxShowConfirmationExiting.Name = "CheckBoxShowConfirmationExiting"
        Me.CheckBoxShowConfirmationExiting.Text = "Ask before exiting"
        Me.MyLabelPanels.Name = "MyLabelPanels"
        Me.MyLabelPanels.Text = "Panels"
        Me.CheckBoxShowLeftPanel.Name = "CheckBoxShowLeftPanel"
        Me.CheckBoxShowLeftPanel.Text = "Show the left panel"
        Me.CheckBoxShowDetailsPanel.Name = "CheckBoxShowDetailsPanel"
        Me.CheckBoxShowDetailsPanel.Text = "Show the details panel"
        Me.checkBoxShowToolbarPanel.Name = "checkBoxShowToolbarPanel"
        Me.checkBoxShowToolbarPanel.Text = "Show the toolbar"
        Me.checkBoxShowStatusBar.Name = "checkBoxShowStatusBar"
        Me.checkBoxShowStatusBar.Text = "Show the status bar"
        Me.myLabelTrayIcon.Name = "myLabelTrayIcon"
        Me.myLabelTrayIcon.Text = "Tray icon"
        Me.checkBoxAlwaysShowTray.Name = "checkBoxAlwaysShowTray"
        Me.checkBoxAlwaysShowTray.Text = "Always show the tray icon"
        Me.checkBoxMinimizeTray.Name = "checkBoxMinimizeTray"
        Me.checkBoxMinimizeTray.Text = "Minimize to the tray"
        Me.checkBoxMinimizedTrayNotification.Enabled = False
        Me.checkBoxMinimizedTrayNotification.Margin = New System.Windows.Forms.Padding(23, 3, 3, 3)
        Me.checkBoxMinimizedTrayNotification.Name = "checkBoxMinimizedTrayNotification"
        Me.checkBoxMinimizedTrayNotification.Text = "Notify when minimized to the tray"
        Me.CheckBoxCloseToTray.Name = "CheckBoxCloseToTray"
        Me.CheckBoxCloseToTray.Text = "Close to the tray"
        Me.MyLabelHelp.Name = "MyLabelHelp"
        Me.MyLabelHelp.Text = "Help"
        Me.CheckBoxShowHelp.Name = "CheckBoxShowHelp"
        Me.CheckBoxShowHelp.Text = "Show help tips"
        '
        'tabPageConnection
        '
        flowConnection.Controls.AddRange(New System.Windows.Forms.Control() {Me.myLabelGlobalPort, tablePorts, Me.CheckBoxPortMapping, Me.linkLabelCheckPort, flowIp, Me.myLabelInternet, flowProxyType, flowProxyHost, Me.checkBoxProxyAuthentication, flowProxyUser})
        Me.myLabelGlobalPort.Name = "myLabelGlobalPort"
        Me.myLabelGlobalPort.Text = "Listening port"
        tablePorts.AutoSize = True
        tablePorts.ColumnCount = 4
        tablePorts.Controls.AddRange(New System.Windows.Forms.Control() {Me.radioButtonRandomPort, Me.numericUpDownPortA, labelTo, Me.numericUpDownPortB, Me.radioButtonFixedPort, Me.numericUpDownFixedPort})
        Me.radioButtonRandomPort.Name = "radioButtonRandomPort"
        Me.radioButtonRandomPort.Text = "Random port from"
        Me.numericUpDownPortA.Enabled = False
        Me.numericUpDownPortA.Name = "numericUpDownPortA"
        labelTo.Text = "to"
        Me.numericUpDownPortB.Enabled = False
        Me.numericUpDownPortB.Name = "numericUpDownPortB"
        Me.radioButtonFixedPort.Name = "radioButtonFixedPort"
        Me.radioButtonFixedPort.Text = "Fixed port"
        Me.numericUpDownFixedPort.Enabled = False
        Me.numericUpDownFixedPort.Name = "numericUpDownFixedPort"
        Me.CheckBoxPortMapping.Name = "CheckBoxPortMapping"
        Me.CheckBoxPortMapping.Text = "Map the port on the router (UPnP)"
        Me.linkLabelCheckPort.Name = "linkLabelCheckPort"
        Me.linkLabelCheckPort.Text = "Check whether the port is open"
        flowIp.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelIpHostname, Me.TextBoxIpHostname})
        Me.LabelIpHostname.Name = "LabelIpHostname"
        Me.LabelIpHostname.Text = "IP or host name sent to the tracker:"
        Me.TextBoxIpHostname.Name = "TextBoxIpHostname"
        Me.TextBoxIpHostname.Size = New System.Drawing.Size(160, 23)
        Me.myLabelInternet.Name = "myLabelInternet"
        Me.myLabelInternet.Text = "Proxy"
        flowProxyType.Controls.AddRange(New System.Windows.Forms.Control() {Me.labelProxy, Me.radioButtonNoProxy, Me.radioButtonSocks4, Me.radioButtonSocks4a, Me.radioButtonSocks5, Me.radioButtonHttp})
        Me.labelProxy.Name = "labelProxy"
        Me.labelProxy.Text = "Type:"
        Me.radioButtonNoProxy.Name = "radioButtonNoProxy"
        Me.radioButtonNoProxy.Text = "None"
        Me.radioButtonSocks4.Name = "radioButtonSocks4"
        Me.radioButtonSocks4.Text = "SOCKS4"
        Me.radioButtonSocks4a.Name = "radioButtonSocks4a"
        Me.radioButtonSocks4a.Text = "SOCKS4a"
        Me.radioButtonSocks5.Name = "radioButtonSocks5"
        Me.radioButtonSocks5.Text = "SOCKS5"
        Me.radioButtonHttp.Name = "radioButtonHttp"
        Me.radioButtonHttp.Text = "HTTP"
        flowProxyHost.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label2, Me.textBoxHostName, labelHostPort, Me.textBoxHostPort})
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Host:"
        Me.textBoxHostName.Enabled = False
        Me.textBoxHostName.Name = "textBoxHostName"
        Me.textBoxHostName.Size = New System.Drawing.Size(160, 23)
        labelHostPort.Text = "Port:"
        Me.textBoxHostPort.Enabled = False
        Me.textBoxHostPort.Name = "textBoxHostPort"
        Me.textBoxHostPort.Size = New System.Drawing.Size(60, 23)
        Me.checkBoxProxyAuthentication.Enabled = False
        Me.checkBoxProxyAuthentication.Name = "checkBoxProxyAuthentication"
        Me.checkBoxProxyAuthentication.Text = "The proxy needs a user name"
        flowProxyUser.Controls.AddRange(New System.Windows.Forms.Control() {labelUser, Me.textBoxProxyUsername, labelPassword, Me.textBoxProxyPassword})
        labelUser.Text = "User:"
        Me.textBoxProxyUsername.Enabled = False
        Me.textBoxProxyUsername.Name = "textBoxProxyUsername"
        labelPassword.Text = "Password:"
        Me.textBoxProxyPassword.Enabled = False
        Me.textBoxProxyPassword.Name = "textBoxProxyPassword"
        Me.textBoxProxyPassword.PasswordChar = "*"c
        '
        'tabPageInterface
        '
        flowInterface.Controls.AddRange(New System.Windows.Forms.Control() {Me.myLabelInterface, Me.checkBoxShowFavIcons, Me.checkBoxShowCopyMenuItem, Me.checkBoxShowUpdateMenuItem, Me.checkBoxShowScrapeMenuItem, Me.checkBoxShowLogTab, Me.MyLabelBitTorrent, Me.CheckBoxShowWafflesMethod, Me.CheckBoxShowFlashMethod})
        Me.myLabelInterface.Name = "myLabelInterface"
        Me.myLabelInterface.Text = "List and menus"
        Me.checkBoxShowFavIcons.Name = "checkBoxShowFavIcons"
        Me.checkBoxShowFavIcons.Text = "Show the trackers' icons"
        Me.checkBoxShowCopyMenuItem.Name = "checkBoxShowCopyMenuItem"
        Me.checkBoxShowCopyMenuItem.Text = "Show the Copy menu item"
        Me.checkBoxShowUpdateMenuItem.Name = "checkBoxShowUpdateMenuItem"
        Me.checkBoxShowUpdateMenuItem.Text = "Show the Update menu item"
        Me.checkBoxShowScrapeMenuItem.Name = "checkBoxShowScrapeMenuItem"
        Me.checkBoxShowScrapeMenuItem.Text = "Show the Scrape menu item"
        Me.checkBoxShowLogTab.Name = "checkBoxShowLogTab"
        Me.checkBoxShowLogTab.Text = "Show the log tab"
        Me.MyLabelBitTorrent.Name = "MyLabelBitTorrent"
        Me.MyLabelBitTorrent.Text = "Add methods"
        Me.CheckBoxShowWafflesMethod.Name = "CheckBoxShowWafflesMethod"
        Me.CheckBoxShowWafflesMethod.Text = "Show the Waffles method"
        Me.CheckBoxShowFlashMethod.Name = "CheckBoxShowFlashMethod"
        Me.CheckBoxShowFlashMethod.Text = "Show the Flash method"
        '
        'tabPageDefault
        '
        flowDefault.Controls.AddRange(New System.Windows.Forms.Control() {Me.myLabelSpeeds, Me.tableLayoutPanel14, Me.checkBoxGradualIncrease, Me.myLabelDone, flowDone})
        Me.myLabelSpeeds.Name = "myLabelSpeeds"
        Me.myLabelSpeeds.Text = "Speeds of new torrents"
        Me.tableLayoutPanel14.AutoSize = True
        Me.tableLayoutPanel14.ColumnCount = 3
        Me.tableLayoutPanel14.Controls.AddRange(New System.Windows.Forms.Control() {Me.labelUploadSpeed, Me.textBoxUploadSpeed, Me.labelUploadSpeedEquals, Me.labelDownloadSpeed, Me.textBoxDownloadSpeed, Me.labelDownloadSpeedEquals})
        Me.tableLayoutPanel14.Name = "tableLayoutPanel14"
        Me.labelUploadSpeed.Name = "labelUploadSpeed"
        Me.labelUploadSpeed.Text = "Upload (bytes/s):"
        Me.textBoxUploadSpeed.Name = "textBoxUploadSpeed"
        Me.labelUploadSpeedEquals.Name = "labelUploadSpeedEquals"
        Me.labelDownloadSpeed.Name = "labelDownloadSpeed"
        Me.labelDownloadSpeed.Text = "Download (bytes/s):"
        Me.textBoxDownloadSpeed.Name = "textBoxDownloadSpeed"
        Me.labelDownloadSpeedEquals.Name = "labelDownloadSpeedEquals"
        Me.checkBoxGradualIncrease.Name = "checkBoxGradualIncrease"
        Me.checkBoxGradualIncrease.Text = "Increase the speeds gradually"
        Me.myLabelDone.Name = "myLabelDone"
        Me.myLabelDone.Text = "Done when added"
        flowDone.Controls.AddRange(New System.Windows.Forms.Control() {Me.radioButtonLeecher, Me.radioButtonSeeder, Me.radioButtonCustom, Me.textBoxDone})
        Me.radioButtonLeecher.Name = "radioButtonLeecher"
        Me.radioButtonLeecher.Text = "0% (leecher)"
        Me.radioButtonSeeder.Name = "radioButtonSeeder"
        Me.radioButtonSeeder.Text = "100% (seeder)"
        Me.radioButtonCustom.Name = "radioButtonCustom"
        Me.radioButtonCustom.Text = "Custom (%):"
        Me.textBoxDone.Enabled = False
        Me.textBoxDone.Name = "textBoxDone"
        Me.textBoxDone.Size = New System.Drawing.Size(60, 23)
        '
        'tabPagePerformance
        '
        flowPerformance.Controls.AddRange(New System.Windows.Forms.Control() {Me.myLabelMemory, Me.checkBoxImproveMemoryConsumption, Me.myLabelOverall, flowUpdate, Me.myLabelLogging, Me.checkBoxEnableLogging, Me.checkBoxAllowAnyLogging})
        Me.myLabelMemory.Name = "myLabelMemory"
        Me.myLabelMemory.Text = "Memory"
        Me.checkBoxImproveMemoryConsumption.Name = "checkBoxImproveMemoryConsumption"
        Me.checkBoxImproveMemoryConsumption.Text = "Use less memory"
        Me.myLabelOverall.Name = "myLabelOverall"
        Me.myLabelOverall.Text = "Window"
        flowUpdate.Controls.AddRange(New System.Windows.Forms.Control() {labelUpdate, Me.numericUpDownSecondsUpdateInterface})
        labelUpdate.Text = "Seconds between window updates:"
        Me.numericUpDownSecondsUpdateInterface.Name = "numericUpDownSecondsUpdateInterface"
        Me.myLabelLogging.Name = "myLabelLogging"
        Me.myLabelLogging.Text = "Logging"
        Me.checkBoxEnableLogging.Name = "checkBoxEnableLogging"
        Me.checkBoxEnableLogging.Text = "Keep a log"
        Me.checkBoxAllowAnyLogging.Name = "checkBoxAllowAnyLogging"
        Me.checkBoxAllowAnyLogging.Text = "Log every message"
        '
        'tabPageBugs
        '
        Me.tableLayoutPanel12.ColumnCount = 3
        Me.tableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tableLayoutPanel12.RowCount = 3
        Me.tableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tableLayoutPanel12.Controls.Add(Me.myLabelLogData, 0, 0)
        Me.tableLayoutPanel12.Controls.Add(Me.textBoxLogData, 0, 1)
        Me.tableLayoutPanel12.SetColumnSpan(Me.textBoxLogData, 3)
        Me.tableLayoutPanel12.Controls.Add(Me.myCommandLinkClean, 1, 2)
        Me.tableLayoutPanel12.Controls.Add(Me.myCommandLinkReload, 2, 2)
        Me.tableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tableLayoutPanel12.Name = "tableLayoutPanel12"
        Me.myLabelLogData.Name = "myLabelLogData"
        Me.myLabelLogData.Text = "The program's read-me file"
        Me.textBoxLogData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textBoxLogData.Multiline = True
        Me.textBoxLogData.Name = "textBoxLogData"
        Me.textBoxLogData.ReadOnly = True
        Me.textBoxLogData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.myCommandLinkClean.Name = "myCommandLinkClean"
        Me.myCommandLinkClean.SetSubtitle(String.Empty)
        Me.myCommandLinkClean.Size = New System.Drawing.Size(75, 25)
        Me.myCommandLinkClean.SetText("Clear")
        Me.myCommandLinkReload.Name = "myCommandLinkReload"
        Me.myCommandLinkReload.SetSubtitle(String.Empty)
        Me.myCommandLinkReload.Size = New System.Drawing.Size(75, 25)
        Me.myCommandLinkReload.SetText("Reload")
        '
        'mclApply
        '
        Me.mclApply.Image = ImageResources.GetImage05()
        Me.mclApply.Name = "mclApply"
        Me.mclApply.SetSubtitle(String.Empty)
        Me.mclApply.Size = New System.Drawing.Size(75, 25)
        Me.mclApply.TabIndex = 1
        Me.mclApply.SetText("Apply")
        '
        'mclClose
        '
        Me.mclClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.mclClose.Image = ImageResources.GetImage11()
        Me.mclClose.Name = "mclClose"
        Me.mclClose.SetSubtitle(String.Empty)
        Me.mclClose.Size = New System.Drawing.Size(75, 25)
        Me.mclClose.TabIndex = 2
        Me.mclClose.SetText("Close")
        '
        'Events
        '
        AddHandler Me.radioButtonRandomPort.CheckedChanged, AddressOf OnRandomPortCheckedChanged
        AddHandler Me.radioButtonFixedPort.CheckedChanged, AddressOf OnFixedPortCheckedChanged
        AddHandler Me.radioButtonNoProxy.CheckedChanged, AddressOf OnNoProxyRadioChanged
        AddHandler Me.radioButtonSocks4.CheckedChanged, AddressOf OnSocks4RadioChanged
        AddHandler Me.radioButtonSocks4a.CheckedChanged, AddressOf OnSocks4aRadioChanged
        AddHandler Me.radioButtonSocks5.CheckedChanged, AddressOf OnSocks5RadioChanged
        AddHandler Me.radioButtonHttp.CheckedChanged, AddressOf OnHttpRadioChanged
        AddHandler Me.radioButtonLeecher.CheckedChanged, AddressOf OnLeecherRadioDisableInput
        AddHandler Me.radioButtonSeeder.CheckedChanged, AddressOf OnSeederRadioDisableInput
        AddHandler Me.radioButtonCustom.CheckedChanged, AddressOf OnCustomRadioEnableInput
        AddHandler Me.checkBoxProxyAuthentication.CheckedChanged, AddressOf OnProxyAuthenticationChanged
        AddHandler Me.checkBoxMinimizeTray.CheckedChanged, AddressOf OnMinimizeTrayEnablesNotification
        AddHandler Me.textBoxHostPort.KeyPress, AddressOf OnDigitsOnlyKeyPress
        AddHandler Me.textBoxHostPort.Leave, AddressOf OnHostPortLeave
        AddHandler Me.textBoxUploadSpeed.KeyDown, AddressOf OnUploadSpeedKeyDownSelectAll
        AddHandler Me.textBoxUploadSpeed.KeyPress, AddressOf OnSpeedDigitsOnlyKeyPress
        AddHandler Me.textBoxUploadSpeed.Leave, AddressOf OnUploadSpeedLeave
        AddHandler Me.textBoxDownloadSpeed.KeyDown, AddressOf OnDownloadSpeedKeyDownSelectAll
        AddHandler Me.textBoxDownloadSpeed.KeyPress, AddressOf OnSpeedDigitsOnlyKeyPress
        AddHandler Me.textBoxDownloadSpeed.Leave, AddressOf OnDownloadSpeedLeave
        AddHandler Me.textBoxDone.KeyPress, AddressOf OnDecimalKeyPress
        AddHandler Me.textBoxDone.Leave, AddressOf OnPercentLeave
        AddHandler Me.linkLabelCheckPort.LinkClicked, AddressOf OnLinkClickedOpenUrl
        AddHandler Me.myTabControlOptions.SelectedIndexChanged, AddressOf OnSelectedTabLoadReadme
        AddHandler Me.myCommandLinkReload.Click, AddressOf OnReloadReadFile
        AddHandler Me.myCommandLinkClean.Click, AddressOf OnCleanClick
        AddHandler Me.mclApply.Click, AddressOf OnApplyClick
        AddHandler Me.mclClose.Click, AddressOf OnCloseClick
        '
        'SettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.CancelButton = Me.mclClose
        Me.ClientSize = New System.Drawing.Size(620, 470)
        Me.Controls.Add(Me.tableLayoutPanel1)
        Me.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SettingsForm"
        Me.Padding = New System.Windows.Forms.Padding(3)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.myTabControlOptions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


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

    Friend Function GetShowFavIconsCheck() As System.Windows.Forms.CheckBox
        Return checkBoxShowFavIcons
    End Function

    Friend Function GetShowCopyMenuItemCheck() As System.Windows.Forms.CheckBox
        Return checkBoxShowCopyMenuItem
    End Function

    Friend Function GetShowUpdateMenuItemCheck() As System.Windows.Forms.CheckBox
        Return checkBoxShowUpdateMenuItem
    End Function

    Friend Function GetShowScrapeMenuItemCheck() As System.Windows.Forms.CheckBox
        Return checkBoxShowScrapeMenuItem
    End Function

    Friend Function GetShowLogTabCheck() As System.Windows.Forms.CheckBox
        Return checkBoxShowLogTab
    End Function

    Friend Function GetShowToolbarPanelCheck() As System.Windows.Forms.CheckBox
        Return checkBoxShowToolbarPanel
    End Function

    Friend Function GetShowStatusBarCheck() As System.Windows.Forms.CheckBox
        Return checkBoxShowStatusBar
    End Function

    Friend Function GetAlwaysShowTrayCheck() As System.Windows.Forms.CheckBox
        Return checkBoxAlwaysShowTray
    End Function

    Friend Function GetEnableLoggingCheck() As System.Windows.Forms.CheckBox
        Return checkBoxEnableLogging
    End Function

    Friend Function GetAllowAnyLoggingCheck() As System.Windows.Forms.CheckBox
        Return checkBoxAllowAnyLogging
    End Function

    Friend Function GetImproveMemoryConsumptionCheck() As System.Windows.Forms.CheckBox
        Return checkBoxImproveMemoryConsumption
    End Function

    Friend Function GetMinimizeTrayCheck() As System.Windows.Forms.CheckBox
        Return checkBoxMinimizeTray
    End Function

    Friend Function GetMinimizedTrayNotificationCheck() As System.Windows.Forms.CheckBox
        Return checkBoxMinimizedTrayNotification
    End Function

    Friend Function GetSecondsUpdateInterfaceInput() As System.Windows.Forms.NumericUpDown
        Return numericUpDownSecondsUpdateInterface
    End Function

    Friend Function GetBugsTab() As System.Windows.Forms.TabPage
        Return tabPageBugs
    End Function

    Friend Function GetReadmeTextBox() As System.Windows.Forms.TextBox
        Return textBoxLogData
    End Function

    Friend Function GetRandomPortRadio() As System.Windows.Forms.RadioButton
        Return radioButtonRandomPort
    End Function

    Friend Function GetFixedPortRadio() As System.Windows.Forms.RadioButton
        Return radioButtonFixedPort
    End Function

    Friend Function GetPortAInput() As System.Windows.Forms.NumericUpDown
        Return numericUpDownPortA
    End Function

    Friend Function GetPortBInput() As System.Windows.Forms.NumericUpDown
        Return numericUpDownPortB
    End Function

    Friend Function GetFixedPortInput() As System.Windows.Forms.NumericUpDown
        Return numericUpDownFixedPort
    End Function

    Friend Function GetNoProxyRadio() As System.Windows.Forms.RadioButton
        Return radioButtonNoProxy
    End Function

    Friend Function GetSocks4Radio() As System.Windows.Forms.RadioButton
        Return radioButtonSocks4
    End Function

    Friend Function GetSocks4aRadio() As System.Windows.Forms.RadioButton
        Return radioButtonSocks4a
    End Function

    Friend Function GetSocks5Radio() As System.Windows.Forms.RadioButton
        Return radioButtonSocks5
    End Function

    Friend Function GetHttpRadio() As System.Windows.Forms.RadioButton
        Return radioButtonHttp
    End Function

    Friend Function GetHostNameInput() As System.Windows.Forms.TextBox
        Return textBoxHostName
    End Function

    Friend Function GetHostPortInput() As System.Windows.Forms.TextBox
        Return textBoxHostPort
    End Function

    Friend Function GetProxyAuthenticationCheck() As System.Windows.Forms.CheckBox
        Return checkBoxProxyAuthentication
    End Function

    Friend Function GetProxyUsernameInput() As System.Windows.Forms.TextBox
        Return textBoxProxyUsername
    End Function

    Friend Function GetProxyPasswordInput() As System.Windows.Forms.TextBox
        Return textBoxProxyPassword
    End Function

    Friend Function GetUploadSpeedInput() As System.Windows.Forms.TextBox
        Return textBoxUploadSpeed
    End Function

    Friend Function GetUploadSpeedEqualsLabel() As System.Windows.Forms.Label
        Return labelUploadSpeedEquals
    End Function

    Friend Function GetDownloadSpeedInput() As System.Windows.Forms.TextBox
        Return textBoxDownloadSpeed
    End Function

    Friend Function GetDownloadSpeedEqualsLabel() As System.Windows.Forms.Label
        Return labelDownloadSpeedEquals
    End Function

    Friend Function GetGradualIncreaseCheck() As System.Windows.Forms.CheckBox
        Return checkBoxGradualIncrease
    End Function

    Friend Function GetLeecherRadio() As System.Windows.Forms.RadioButton
        Return radioButtonLeecher
    End Function

    Friend Function GetSeederRadio() As System.Windows.Forms.RadioButton
        Return radioButtonSeeder
    End Function

    Friend Function GetCustomRadio() As System.Windows.Forms.RadioButton
        Return radioButtonCustom
    End Function

    Friend Function GetDoneInput() As System.Windows.Forms.TextBox
        Return textBoxDone
    End Function

    Friend Function GetIconList() As System.Windows.Forms.ImageList
        Return imageList
    End Function

    Friend Function GetPageSelector() As OwnerDrawTabControl
        Return myTabControlOptions
    End Function
End Class
