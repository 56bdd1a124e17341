<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class MainForm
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
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem("File")
        Me.AddTorrentsMenuItem = New System.Windows.Forms.ToolStripMenuItem("Add torrents...", Nothing, AddressOf AddTorrents)
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem("Exit", Nothing, Sub() Close())
        Me.ToolsMenuItem = New System.Windows.Forms.ToolStripMenuItem("Tools")
        Me.SettingsMenuItem = New System.Windows.Forms.ToolStripMenuItem("Settings...", Nothing, Sub() My.Forms.SettingsForm.ShowDialog())
        Me.LanguageMenuItem = New System.Windows.Forms.ToolStripMenuItem("Language...", Nothing, Sub() My.Forms.LanguagePickerForm.ShowDialog())
        Me.DifficultyMenuItem = New System.Windows.Forms.ToolStripMenuItem("Difficulty...", Nothing, Sub() My.Forms.DifficultyDialog.ShowDialog())
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem("Help")
        Me.StatisticsMenuItem = New System.Windows.Forms.ToolStripMenuItem("Statistics...", Nothing, Sub() My.Forms.StatsForm.ShowDialog())
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem("About...", Nothing, Sub() My.Forms.AboutForm.ShowDialog())
        Me.ToolBar = New System.Windows.Forms.ToolStrip()
        Me.AddToolButton = New System.Windows.Forms.ToolStripButton("Add", Nothing, AddressOf AddTorrents)
        Me.SeparatorOne = New System.Windows.Forms.ToolStripSeparator()
        Me.StartToolButton = New System.Windows.Forms.ToolStripButton("Start", Nothing, AddressOf StartSelected)
        Me.PauseToolButton = New System.Windows.Forms.ToolStripButton("Pause", Nothing, AddressOf PauseSelected)
        Me.ResumeToolButton = New System.Windows.Forms.ToolStripButton("Resume", Nothing, AddressOf ResumeSelected)
        Me.SeparatorTwo = New System.Windows.Forms.ToolStripSeparator()
        Me.RemoveToolButton = New System.Windows.Forms.ToolStripButton("Remove", Nothing, AddressOf RemoveSelectedTorrents)
        Me.VerifyToolButton = New System.Windows.Forms.ToolStripButton("Verify", Nothing, AddressOf VerifySelected)
        Me.ContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.StartMenuItem = New System.Windows.Forms.ToolStripMenuItem("Start", Nothing, AddressOf StartSelected)
        Me.PauseMenuItem = New System.Windows.Forms.ToolStripMenuItem("Pause", Nothing, AddressOf PauseSelected)
        Me.ResumeMenuItem = New System.Windows.Forms.ToolStripMenuItem("Resume", Nothing, AddressOf ResumeSelected)
        Me.RemoveMenuItem = New System.Windows.Forms.ToolStripMenuItem("Remove", Nothing, AddressOf RemoveSelectedTorrents)
        Me.VerifyMenuItem = New System.Windows.Forms.ToolStripMenuItem("Verify", Nothing, AddressOf VerifySelected)
        Me.SpeedMenuItem = New System.Windows.Forms.ToolStripMenuItem("Speed")
        Me.UploadSpeedMenuItem = New System.Windows.Forms.ToolStripMenuItem("Upload")
        Me.Upload10PercentMenuItem = New System.Windows.Forms.ToolStripMenuItem("10%", Nothing, AddressOf SetUploadTo10Percent)
        Me.Upload20PercentMenuItem = New System.Windows.Forms.ToolStripMenuItem("20%", Nothing, AddressOf SetUploadTo20Percent)
        Me.Upload40PercentMenuItem = New System.Windows.Forms.ToolStripMenuItem("40%", Nothing, AddressOf SetUploadTo40Percent)
        Me.Upload60PercentMenuItem = New System.Windows.Forms.ToolStripMenuItem("60%", Nothing, AddressOf SetUploadTo60Percent)
        Me.Upload80PercentMenuItem = New System.Windows.Forms.ToolStripMenuItem("80%", Nothing, AddressOf SetUploadTo80Percent)
        Me.Upload120PercentMenuItem = New System.Windows.Forms.ToolStripMenuItem("120%", Nothing, AddressOf SetUploadTo120Percent)
        Me.Upload140PercentMenuItem = New System.Windows.Forms.ToolStripMenuItem("140%", Nothing, AddressOf SetUploadTo140Percent)
        Me.Upload160PercentMenuItem = New System.Windows.Forms.ToolStripMenuItem("160%", Nothing, AddressOf SetUploadTo160Percent)
        Me.Upload200PercentMenuItem = New System.Windows.Forms.ToolStripMenuItem("200%", Nothing, AddressOf SetUploadTo200Percent)
        Me.Upload300PercentMenuItem = New System.Windows.Forms.ToolStripMenuItem("300%", Nothing, AddressOf SetUploadTo300Percent)
        Me.DownloadSpeedMenuItem = New System.Windows.Forms.ToolStripMenuItem("Download")
        Me.Download10PercentMenuItem = New System.Windows.Forms.ToolStripMenuItem("10%", Nothing, AddressOf SetDownloadTo10Percent)
        Me.Download20PercentMenuItem = New System.Windows.Forms.ToolStripMenuItem("20%", Nothing, AddressOf SetDownloadTo20Percent)
        Me.Download40PercentMenuItem = New System.Windows.Forms.ToolStripMenuItem("40%", Nothing, AddressOf SetDownloadTo40Percent)
        Me.Download60PercentMenuItem = New System.Windows.Forms.ToolStripMenuItem("60%", Nothing, AddressOf SetDownloadTo60Percent)
        Me.Download80PercentMenuItem = New System.Windows.Forms.ToolStripMenuItem("80%", Nothing, AddressOf SetDownloadTo80Percent)
        Me.Download120PercentMenuItem = New System.Windows.Forms.ToolStripMenuItem("120%", Nothing, AddressOf SetDownloadTo120Percent)
        Me.Download140PercentMenuItem = New System.Windows.Forms.ToolStripMenuItem("140%", Nothing, AddressOf SetDownloadTo140Percent)
        Me.Download160PercentMenuItem = New System.Windows.Forms.ToolStripMenuItem("160%", Nothing, AddressOf SetDownloadTo160Percent)
        Me.Download200PercentMenuItem = New System.Windows.Forms.ToolStripMenuItem("200%", Nothing, AddressOf SetDownloadTo200Percent)
        Me.Download300PercentMenuItem = New System.Windows.Forms.ToolStripMenuItem("300%", Nothing, AddressOf SetDownloadTo300Percent)
        Me.PropertiesMenuItem = New System.Windows.Forms.ToolStripMenuItem("Properties...", Nothing, AddressOf EditTorrentProperties)
        Me.SeedingLimitsMenuItem = New System.Windows.Forms.ToolStripMenuItem("Seeding limits...", Nothing, AddressOf EditSeedingLimits)
        Me.DetailsMenuItem = New System.Windows.Forms.ToolStripMenuItem("Details...", Nothing, AddressOf ShowTorrentDetails)
        Me.SaveTorrentAsMenuItem = New System.Windows.Forms.ToolStripMenuItem("Save torrent as...", Nothing, AddressOf SaveTorrentAs)
        Me.MainSplitter = New System.Windows.Forms.SplitContainer()
        Me.ObjectListView = New BrightIdeasSoftware.FastObjectListView()
        Me.NameColumn = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tName", .Text = "Name", .Width = 200}
        Me.StatusColumn = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tStatus", .Text = "Status", .Width = 80}
        Me.SizeColumn = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tSize", .Text = "Size", .Width = 80}
        Me.PercentDoneColumn = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tPercentDone", .Text = "Done %", .Width = 60}
        Me.UploadedColumn = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tUploaded", .Text = "Uploaded", .Width = 80}
        Me.DownloadedColumn = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tDownloaded", .Text = "Downloaded", .Width = 80}
        Me.UploadSpeedColumn = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tCurrentUploadSpeed", .Text = "Upload speed", .Width = 80}
        Me.DownloadSpeedColumn = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tCurrentDownloadSpeed", .Text = "Download speed", .Width = 80}
        Me.UploadLimitColumn = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tMaxUploadSpeed", .Text = "Upload limit", .Width = 80}
        Me.DownloadLimitColumn = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tMaxDownloadSpeed", .Text = "Download limit", .Width = 80}
        Me.TagsColumn = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tTags", .Text = "Tags", .Width = 80}
        Me.EmulationColumn = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tEmulation", .Text = "Emulation", .Width = 80}
        Me.TrackerMessageColumn = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tTrackerMessage", .Text = "Tracker message", .Width = 120}
        Me.AnnounceUrlColumn = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tAnnounceUrl", .Text = "Announce URL", .Width = 150}
        Me.BytesLeftColumn = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tTotalBytesLeft", .Text = "Bytes left", .Width = 80}
        Me.HashColumn = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tHash", .Text = "Hash", .Width = 250}
        Me.LimitsTabControl = New OwnerDrawTabControl()
        Me.SpeedLimitsTabPage = New System.Windows.Forms.TabPage("Speed limits")
        Dim UploadCaption As New System.Windows.Forms.Label() With {.Text = "Upload limit (B/s)", .Location = New System.Drawing.Point(8, 11), .AutoSize = True}
        Dim DownloadCaption As New System.Windows.Forms.Label() With {.Text = "Download limit (B/s)", .Location = New System.Drawing.Point(8, 39), .AutoSize = True}
        Me.UploadLimitBox = New System.Windows.Forms.TextBox()
        Me.UploadLimitLabel = New System.Windows.Forms.Label()
        Me.DownloadLimitBox = New System.Windows.Forms.TextBox()
        Me.DownloadLimitLabel = New System.Windows.Forms.Label()
        Me.GradualSpeedCheckBox = New System.Windows.Forms.CheckBox()
        Me.ApplyLimitsButton = New GradientButton()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.TorrentsStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.RunningStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.UploadStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DownloadStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TransferredStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TrayIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.MainMenu.SuspendLayout()
        Me.ToolBar.SuspendLayout()
        Me.ContextMenu.SuspendLayout()
        Me.MainSplitter.Panel1.SuspendLayout()
        Me.MainSplitter.Panel2.SuspendLayout()
        Me.MainSplitter.SuspendLayout()
        Me.LimitsTabControl.SuspendLayout()
        Me.SpeedLimitsTabPage.SuspendLayout()
        Me.StatusBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.FileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddTorrentsMenuItem, Me.ExitMenuItem})
        Me.ToolsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsMenuItem, Me.LanguageMenuItem, Me.DifficultyMenuItem})
        Me.HelpMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatisticsMenuItem, Me.AboutMenuItem})
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem, Me.ToolsMenuItem, Me.HelpMenuItem})
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.TabIndex = 0
        '
        'ToolBar
        '
        Me.ToolBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolButton, Me.SeparatorOne, Me.StartToolButton, Me.PauseToolButton, Me.ResumeToolButton, Me.SeparatorTwo, Me.RemoveToolButton, Me.VerifyToolButton})
        Me.ToolBar.Name = "ToolBar"
        Me.ToolBar.TabIndex = 1
        '
        'ContextMenu
        '
        Me.UploadSpeedMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Upload10PercentMenuItem, Me.Upload20PercentMenuItem, Me.Upload40PercentMenuItem, Me.Upload60PercentMenuItem, Me.Upload80PercentMenuItem, Me.Upload120PercentMenuItem, Me.Upload140PercentMenuItem, Me.Upload160PercentMenuItem, Me.Upload200PercentMenuItem, Me.Upload300PercentMenuItem})
        Me.DownloadSpeedMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Download10PercentMenuItem, Me.Download20PercentMenuItem, Me.Download40PercentMenuItem, Me.Download60PercentMenuItem, Me.Download80PercentMenuItem, Me.Download120PercentMenuItem, Me.Download140PercentMenuItem, Me.Download160PercentMenuItem, Me.Download200PercentMenuItem, Me.Download300PercentMenuItem})
        Me.SpeedMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UploadSpeedMenuItem, Me.DownloadSpeedMenuItem})
        For Each preset As System.Windows.Forms.ToolStripItem In Me.UploadSpeedMenuItem.DropDownItems.Cast(Of System.Windows.Forms.ToolStripItem)().Concat(Me.DownloadSpeedMenuItem.DropDownItems.Cast(Of System.Windows.Forms.ToolStripItem)())
            AddHandler preset.Click, AddressOf ShowSelectionLimits
        Next
        Me.ContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartMenuItem, Me.PauseMenuItem, Me.ResumeMenuItem, Me.RemoveMenuItem, Me.VerifyMenuItem, Me.SpeedMenuItem, Me.PropertiesMenuItem, Me.SeedingLimitsMenuItem, Me.DetailsMenuItem, Me.SaveTorrentAsMenuItem})
        Me.ContextMenu.Name = "ContextMenu"
        AddHandler Me.ContextMenu.Opening, AddressOf UpdateMenuState
        '
        'ObjectListView
        '
        Me.ObjectListView.AllColumns.AddRange(New BrightIdeasSoftware.OLVColumn() {Me.NameColumn, Me.StatusColumn, Me.SizeColumn, Me.PercentDoneColumn, Me.UploadedColumn, Me.DownloadedColumn, Me.UploadSpeedColumn, Me.DownloadSpeedColumn, Me.UploadLimitColumn, Me.DownloadLimitColumn, Me.TagsColumn, Me.EmulationColumn, Me.TrackerMessageColumn, Me.AnnounceUrlColumn, Me.BytesLeftColumn, Me.HashColumn})
        Me.ObjectListView.Columns.AddRange(Me.ObjectListView.AllColumns.ToArray())
        Me.ObjectListView.ContextMenuStrip = Me.ContextMenu
        Me.ObjectListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ObjectListView.HideSelection = False
        Me.ObjectListView.MultiSelect = True
        Me.ObjectListView.Name = "ObjectListView"
        Me.ObjectListView.SmallImageList = Me.Icons
        Me.ObjectListView.TabIndex = 0
        AddHandler Me.ObjectListView.SelectionChanged, AddressOf ShowSelectionLimits
        '
        'UploadLimitBox, UploadLimitLabel, DownloadLimitBox, DownloadLimitLabel
        '
        Me.UploadLimitBox.Location = New System.Drawing.Point(150, 8)
        Me.UploadLimitBox.Name = "UploadLimitBox"
        Me.UploadLimitBox.Size = New System.Drawing.Size(100, 23)
        Me.UploadLimitBox.TabIndex = 0
        AddHandler Me.UploadLimitBox.Leave, AddressOf ValidateUploadLimit
        AddHandler Me.UploadLimitBox.TextChanged, AddressOf EnableAfterLimitEdit
        Me.UploadLimitLabel.Location = New System.Drawing.Point(260, 11)
        Me.UploadLimitLabel.Name = "UploadLimitLabel"
        Me.UploadLimitLabel.Size = New System.Drawing.Size(120, 18)
        Me.DownloadLimitBox.Location = New System.Drawing.Point(150, 36)
        Me.DownloadLimitBox.Name = "DownloadLimitBox"
        Me.DownloadLimitBox.Size = New System.Drawing.Size(100, 23)
        Me.DownloadLimitBox.TabIndex = 1
        AddHandler Me.DownloadLimitBox.Leave, AddressOf ValidateDownloadLimit
        AddHandler Me.DownloadLimitBox.TextChanged, AddressOf EnableAfterLimitReset
        Me.DownloadLimitLabel.Location = New System.Drawing.Point(260, 39)
        Me.DownloadLimitLabel.Name = "DownloadLimitLabel"
        Me.DownloadLimitLabel.Size = New System.Drawing.Size(120, 18)
        '
        'GradualSpeedCheckBox
        '
        Me.GradualSpeedCheckBox.AutoSize = True
        Me.GradualSpeedCheckBox.Location = New System.Drawing.Point(11, 66)
        Me.GradualSpeedCheckBox.Name = "GradualSpeedCheckBox"
        Me.GradualSpeedCheckBox.TabIndex = 2
        Me.GradualSpeedCheckBox.Text = "Increase speeds gradually"
        Me.GradualSpeedCheckBox.ThreeState = True
        AddHandler Me.GradualSpeedCheckBox.CheckStateChanged, AddressOf EnableAfterLimitCopy
        '
        'ApplyLimitsButton
        '
        Me.ApplyLimitsButton.Enabled = False
        Me.ApplyLimitsButton.Location = New System.Drawing.Point(150, 92)
        Me.ApplyLimitsButton.Name = "ApplyLimitsButton"
        Me.ApplyLimitsButton.Size = New System.Drawing.Size(85, 25)
        Me.ApplyLimitsButton.TabIndex = 3
        Me.ApplyLimitsButton.SetSubtitle(String.Empty)
        Me.ApplyLimitsButton.SetText("Apply")
        AddHandler Me.ApplyLimitsButton.Click, AddressOf ApplySpeedLimits
        '
        'SpeedLimitsTabPage
        '
        Me.SpeedLimitsTabPage.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.SpeedLimitsTabPage.Controls.AddRange(New System.Windows.Forms.Control() {UploadCaption, Me.UploadLimitBox, Me.UploadLimitLabel, DownloadCaption, Me.DownloadLimitBox, Me.DownloadLimitLabel, Me.GradualSpeedCheckBox, Me.ApplyLimitsButton})
        Me.SpeedLimitsTabPage.ImageKey = String.Empty
        Me.SpeedLimitsTabPage.Name = "SpeedLimitsTabPage"
        '
        'LimitsTabControl
        '
        Me.LimitsTabControl.Controls.Add(Me.SpeedLimitsTabPage)
        Me.LimitsTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LimitsTabControl.ItemSize = New System.Drawing.Size(110, 15)
        Me.LimitsTabControl.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.LimitsTabControl.Name = "LimitsTabControl"
        Me.LimitsTabControl.TabIndex = 0
        '
        'MainSplitter
        '
        Me.MainSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainSplitter.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.MainSplitter.Name = "MainSplitter"
        Me.MainSplitter.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.MainSplitter.Panel1.Controls.Add(Me.ObjectListView)
        Me.MainSplitter.Panel2.Controls.Add(Me.LimitsTabControl)
        Me.MainSplitter.Size = New System.Drawing.Size(900, 503)
        Me.MainSplitter.SplitterDistance = 340
        Me.MainSplitter.TabIndex = 2
        '
        'StatusBar
        '
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TorrentsStatusLabel, Me.RunningStatusLabel, Me.UploadStatusLabel, Me.DownloadStatusLabel, Me.TransferredStatusLabel})
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.TabIndex = 3
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Enabled = True
        Me.RefreshTimer.Interval = 1000
        AddHandler Me.RefreshTimer.Tick, AddressOf RefreshStatus
        '
        'TrayIcon
        '
        Me.TrayIcon.Icon = Me.Icon
        Me.TrayIcon.Text = "Torrents"
        '
        'MainForm
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.MainSplitter)
        Me.Controls.Add(Me.ToolBar)
        Me.Controls.Add(Me.MainMenu)
        Me.Controls.Add(Me.StatusBar)
        Me.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MainMenuStrip = Me.MainMenu
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Torrents"
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.ToolBar.ResumeLayout(False)
        Me.ToolBar.PerformLayout()
        Me.ContextMenu.ResumeLayout(False)
        Me.MainSplitter.Panel1.ResumeLayout(False)
        Me.MainSplitter.Panel2.ResumeLayout(False)
        Me.MainSplitter.ResumeLayout(False)
        Me.LimitsTabControl.ResumeLayout(False)
        Me.SpeedLimitsTabPage.ResumeLayout(False)
        Me.SpeedLimitsTabPage.PerformLayout()
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents ContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PauseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResumeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObjectListView As BrightIdeasSoftware.FastObjectListView
    Friend WithEvents NameColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents TrayIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents StatusColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ButtonOne As GradientButton
    Friend WithEvents ButtonTwo As GradientButton
    Friend WithEvents ButtonThree As GradientButton
    Friend WithEvents ButtonFour As GradientButton
    Friend WithEvents ButtonFive As GradientButton
    Friend WithEvents ButtonSix As GradientButton
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddTorrentsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainSplitter As System.Windows.Forms.SplitContainer
    Friend WithEvents SettingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanguageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DifficultyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatisticsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LimitsTabControl As OwnerDrawTabControl
    Friend WithEvents SpeedLimitsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents Icons As System.Windows.Forms.ImageList
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadSpeedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitterTwo As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitterThree As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolBar As System.Windows.Forms.ToolStrip
    Friend WithEvents AddToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents StartToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PauseToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ResumeToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RemoveToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents VerifyToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DownloadSpeedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerifyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents TorrentsStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents RunningStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents UploadStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DownloadStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TransferredStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DetailsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SizeColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents PercentDoneColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents UploadedColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents DownloadedColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents UploadSpeedColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents DownloadSpeedColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents UploadLimitColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents DownloadLimitColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents TagsColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents EmulationColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents TrackerMessageColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents AnnounceUrlColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents BytesLeftColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents HashColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents PropertiesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeedingLimitsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveTorrentAsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadLimitBox As System.Windows.Forms.TextBox
    Friend WithEvents UploadLimitLabel As System.Windows.Forms.Label
    Friend WithEvents DownloadLimitBox As System.Windows.Forms.TextBox
    Friend WithEvents DownloadLimitLabel As System.Windows.Forms.Label
    Friend WithEvents GradualSpeedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ApplyLimitsButton As GradientButton
    Friend WithEvents Upload10PercentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Upload20PercentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Upload40PercentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Upload60PercentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Upload80PercentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Upload120PercentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Upload140PercentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Upload160PercentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Upload200PercentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Upload300PercentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Download10PercentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Download20PercentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Download40PercentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Download60PercentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Download80PercentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Download120PercentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Download140PercentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Download160PercentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Download200PercentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Download300PercentMenuItem As System.Windows.Forms.ToolStripMenuItem

    Friend Function GetPauseMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return PauseMenuItem
    End Function

    Friend Function GetResumeMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return ResumeMenuItem
    End Function

    Friend Function GetRemoveMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return RemoveMenuItem
    End Function

    Friend Function GetStartMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return StartMenuItem
    End Function

    Friend Function GetVerifyMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return VerifyMenuItem
    End Function

    Friend Function GetDetailsMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return DetailsMenuItem
    End Function

    Friend Function GetPropertiesMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return PropertiesMenuItem
    End Function

    Friend Function GetSeedingLimitsMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return SeedingLimitsMenuItem
    End Function

    Friend Function GetSaveTorrentAsMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return SaveTorrentAsMenuItem
    End Function

    Friend Function GetSpeedMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return SpeedMenuItem
    End Function

    Friend Function GetObjectListView() As BrightIdeasSoftware.FastObjectListView
        Return ObjectListView
    End Function

    Friend Function GetUploadLimitBox() As System.Windows.Forms.TextBox
        Return UploadLimitBox
    End Function

    Friend Function GetUploadLimitLabel() As System.Windows.Forms.Label
        Return UploadLimitLabel
    End Function

    Friend Function GetDownloadLimitBox() As System.Windows.Forms.TextBox
        Return DownloadLimitBox
    End Function

    Friend Function GetDownloadLimitLabel() As System.Windows.Forms.Label
        Return DownloadLimitLabel
    End Function

    Friend Function GetGradualSpeedCheckBox() As System.Windows.Forms.CheckBox
        Return GradualSpeedCheckBox
    End Function

    Friend Function GetApplyLimitsButton() As GradientButton
        Return ApplyLimitsButton
    End Function

    Friend Function GetUpload10PercentMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return Upload10PercentMenuItem
    End Function

    Friend Function GetUpload20PercentMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return Upload20PercentMenuItem
    End Function

    Friend Function GetUpload40PercentMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return Upload40PercentMenuItem
    End Function

    Friend Function GetUpload60PercentMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return Upload60PercentMenuItem
    End Function

    Friend Function GetUpload80PercentMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return Upload80PercentMenuItem
    End Function

    Friend Function GetUpload120PercentMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return Upload120PercentMenuItem
    End Function

    Friend Function GetUpload140PercentMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return Upload140PercentMenuItem
    End Function

    Friend Function GetUpload160PercentMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return Upload160PercentMenuItem
    End Function

    Friend Function GetUpload200PercentMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return Upload200PercentMenuItem
    End Function

    Friend Function GetUpload300PercentMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return Upload300PercentMenuItem
    End Function

    Friend Function GetDownload10PercentMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return Download10PercentMenuItem
    End Function

    Friend Function GetDownload20PercentMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return Download20PercentMenuItem
    End Function

    Friend Function GetDownload40PercentMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return Download40PercentMenuItem
    End Function

    Friend Function GetDownload60PercentMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return Download60PercentMenuItem
    End Function

    Friend Function GetDownload80PercentMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return Download80PercentMenuItem
    End Function

    Friend Function GetDownload120PercentMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return Download120PercentMenuItem
    End Function

    Friend Function GetDownload140PercentMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return Download140PercentMenuItem
    End Function

    Friend Function GetDownload160PercentMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return Download160PercentMenuItem
    End Function

    Friend Function GetDownload200PercentMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return Download200PercentMenuItem
    End Function

    Friend Function GetDownload300PercentMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return Download300PercentMenuItem
    End Function
End Class
