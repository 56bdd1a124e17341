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
        Me.MenuItemOne = New System.Windows.Forms.ToolStripMenuItem("File")
        Me.MenuItemTwo = New System.Windows.Forms.ToolStripMenuItem("Add torrents...", Nothing, AddressOf AddTorrents)
        Me.MenuItemThree = New System.Windows.Forms.ToolStripMenuItem("Exit", Nothing, Sub() Close())
        Me.MenuItemFour = New System.Windows.Forms.ToolStripMenuItem("Tools")
        Me.MenuItemFive = New System.Windows.Forms.ToolStripMenuItem("Settings...", Nothing, Sub() My.Forms.SettingsForm.ShowDialog())
        Me.MenuItemSix = New System.Windows.Forms.ToolStripMenuItem("Language...", Nothing, Sub() My.Forms.LanguagePickerForm.ShowDialog())
        Me.MenuItemSeven = New System.Windows.Forms.ToolStripMenuItem("Difficulty...", Nothing, Sub() My.Forms.DifficultyDialog.ShowDialog())
        Me.MenuItemEight = New System.Windows.Forms.ToolStripMenuItem("Help")
        Me.MenuItemNine = New System.Windows.Forms.ToolStripMenuItem("Statistics...", Nothing, Sub() My.Forms.StatsForm.ShowDialog())
        Me.MenuItemTen = New System.Windows.Forms.ToolStripMenuItem("About...", Nothing, Sub() My.Forms.AboutForm.ShowDialog())
        Me.ToolBar = New System.Windows.Forms.ToolStrip()
        Me.ToolButtonOne = New System.Windows.Forms.ToolStripButton("Add", Nothing, AddressOf AddTorrents)
        Me.SeparatorOne = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolButtonTwo = New System.Windows.Forms.ToolStripButton("Start", Nothing, AddressOf StartSelected)
        Me.ToolButtonThree = New System.Windows.Forms.ToolStripButton("Pause", Nothing, AddressOf PauseSelected)
        Me.ToolButtonFour = New System.Windows.Forms.ToolStripButton("Resume", Nothing, AddressOf ResumeSelected)
        Me.SeparatorTwo = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolButtonFive = New System.Windows.Forms.ToolStripButton("Remove", Nothing, AddressOf RemoveSelectedTorrents)
        Me.ToolButtonSix = New System.Windows.Forms.ToolStripButton("Verify", Nothing, AddressOf VerifySelected)
        Me.ContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuItemFourteen = New System.Windows.Forms.ToolStripMenuItem("Start", Nothing, AddressOf StartSelected)
        Me.ContextMenuItem = New System.Windows.Forms.ToolStripMenuItem("Pause", Nothing, AddressOf PauseSelected)
        Me.SecondaryMenuItem = New System.Windows.Forms.ToolStripMenuItem("Resume", Nothing, AddressOf ResumeSelected)
        Me.MenuItemThirteen = New System.Windows.Forms.ToolStripMenuItem("Remove", Nothing, AddressOf RemoveSelectedTorrents)
        Me.MenuItemFifteen = New System.Windows.Forms.ToolStripMenuItem("Verify", Nothing, AddressOf VerifySelected)
        Me.ImportMenuItem = New System.Windows.Forms.ToolStripMenuItem("Speed")
        Me.MenuItemEleven = New System.Windows.Forms.ToolStripMenuItem("Upload")
        Me.RenameMenuItem = New System.Windows.Forms.ToolStripMenuItem("10%", Nothing, AddressOf SetUploadTo10Percent)
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem("20%", Nothing, AddressOf SetUploadTo20Percent)
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem("40%", Nothing, AddressOf SetUploadTo40Percent)
        Me.SettingsMenuItem = New System.Windows.Forms.ToolStripMenuItem("60%", Nothing, AddressOf SetUploadTo60Percent)
        Me.ZoomMenuItem = New System.Windows.Forms.ToolStripMenuItem("80%", Nothing, AddressOf SetUploadTo80Percent)
        Me.NextMenuItem = New System.Windows.Forms.ToolStripMenuItem("120%", Nothing, AddressOf SetUploadTo120Percent)
        Me.PreviousMenuItem = New System.Windows.Forms.ToolStripMenuItem("140%", Nothing, AddressOf SetUploadTo140Percent)
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem("160%", Nothing, AddressOf SetUploadTo160Percent)
        Me.InvertMenuItem = New System.Windows.Forms.ToolStripMenuItem("200%", Nothing, AddressOf SetUploadTo200Percent)
        Me.MoveMenuItem = New System.Windows.Forms.ToolStripMenuItem("300%", Nothing, AddressOf SetUploadTo300Percent)
        Me.MenuItemTwelve = New System.Windows.Forms.ToolStripMenuItem("Download")
        Me.DownloadPresetItem1 = New System.Windows.Forms.ToolStripMenuItem("10%", Nothing, AddressOf SetDownloadTo10Percent)
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem("20%", Nothing, AddressOf SetDownloadTo20Percent)
        Me.UndoMenuItem = New System.Windows.Forms.ToolStripMenuItem("40%", Nothing, AddressOf SetDownloadTo40Percent)
        Me.RedoMenuItem = New System.Windows.Forms.ToolStripMenuItem("60%", Nothing, AddressOf SetDownloadTo60Percent)
        Me.PinMenuItem = New System.Windows.Forms.ToolStripMenuItem("80%", Nothing, AddressOf SetDownloadTo80Percent)
        Me.UnpinMenuItem = New System.Windows.Forms.ToolStripMenuItem("120%", Nothing, AddressOf SetDownloadTo120Percent)
        Me.LockMenuItem = New System.Windows.Forms.ToolStripMenuItem("140%", Nothing, AddressOf SetDownloadTo140Percent)
        Me.SpareItem = New System.Windows.Forms.ToolStripMenuItem("160%", Nothing, AddressOf SetDownloadTo160Percent)
        Me.DownloadPresetItem9 = New System.Windows.Forms.ToolStripMenuItem("200%", Nothing, AddressOf SetDownloadTo200Percent)
        Me.DownloadPresetItem10 = New System.Windows.Forms.ToolStripMenuItem("300%", Nothing, AddressOf SetDownloadTo300Percent)
        Me.MenuItemSeventeen = New System.Windows.Forms.ToolStripMenuItem("Properties...", Nothing, AddressOf EditTorrentProperties)
        Me.MenuItemEighteen = New System.Windows.Forms.ToolStripMenuItem("Seeding limits...", Nothing, AddressOf EditSeedingLimits)
        Me.MenuItemSixteen = New System.Windows.Forms.ToolStripMenuItem("Details...", Nothing, AddressOf ShowTorrentDetails)
        Me.MenuItemNineteen = New System.Windows.Forms.ToolStripMenuItem("Save torrent as...", Nothing, AddressOf SaveTorrentAs)
        Me.SplitterOne = New System.Windows.Forms.SplitContainer()
        Me.ObjectListView = New BrightIdeasSoftware.FastObjectListView()
        Me.ColumnOne = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tName", .Text = "Name", .Width = 200}
        Me.ColumnTwo = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tStatus", .Text = "Status", .Width = 80}
        Me.ColumnThree = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tSize", .Text = "Size", .Width = 80}
        Me.ColumnFour = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tPercentDone", .Text = "Done %", .Width = 60}
        Me.ColumnFive = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tUploaded", .Text = "Uploaded", .Width = 80}
        Me.ColumnSix = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tDownloaded", .Text = "Downloaded", .Width = 80}
        Me.ColumnSeven = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tCurrentUploadSpeed", .Text = "Upload speed", .Width = 80}
        Me.ColumnEight = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tCurrentDownloadSpeed", .Text = "Download speed", .Width = 80}
        Me.ColumnNine = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tMaxUploadSpeed", .Text = "Upload limit", .Width = 80}
        Me.ColumnTen = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tMaxDownloadSpeed", .Text = "Download limit", .Width = 80}
        Me.ColumnEleven = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tTags", .Text = "Tags", .Width = 80}
        Me.ColumnTwelve = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tEmulation", .Text = "Emulation", .Width = 80}
        Me.ColumnThirteen = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tTrackerMessage", .Text = "Tracker message", .Width = 120}
        Me.ColumnFourteen = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tAnnounceUrl", .Text = "Announce URL", .Width = 150}
        Me.ColumnFifteen = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tTotalBytesLeft", .Text = "Bytes left", .Width = 80}
        Me.ColumnSixteen = New BrightIdeasSoftware.OLVColumn() With {.AspectName = "tHash", .Text = "Hash", .Width = 250}
        Me.CustomItem = New OwnerDrawTabControl()
        Me.TabPage = New System.Windows.Forms.TabPage("Speed limits")
        Dim UploadCaption As New System.Windows.Forms.Label() With {.Text = "Upload limit (B/s)", .Location = New System.Drawing.Point(8, 11), .AutoSize = True}
        Dim DownloadCaption As New System.Windows.Forms.Label() With {.Text = "Download limit (B/s)", .Location = New System.Drawing.Point(8, 39), .AutoSize = True}
        Me.UploadLimitBox = New System.Windows.Forms.TextBox()
        Me.UploadLimitLabel = New System.Windows.Forms.Label()
        Me.DownloadLimitBox = New System.Windows.Forms.TextBox()
        Me.DownloadLimitLabel = New System.Windows.Forms.Label()
        Me.GradualSpeedCheckBox = New System.Windows.Forms.CheckBox()
        Me.ApplyLimitsButton = New GradientButton()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.StatusLabelOne = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelTwo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelThree = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelFour = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelFive = New System.Windows.Forms.ToolStripStatusLabel()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TrayIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.MainMenu.SuspendLayout()
        Me.ToolBar.SuspendLayout()
        Me.ContextMenu.SuspendLayout()
        Me.SplitterOne.Panel1.SuspendLayout()
        Me.SplitterOne.Panel2.SuspendLayout()
        Me.SplitterOne.SuspendLayout()
        Me.CustomItem.SuspendLayout()
        Me.TabPage.SuspendLayout()
        Me.StatusBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MenuItemOne.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemTwo, Me.MenuItemThree})
        Me.MenuItemFour.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemFive, Me.MenuItemSix, Me.MenuItemSeven})
        Me.MenuItemEight.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemNine, Me.MenuItemTen})
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemOne, Me.MenuItemFour, Me.MenuItemEight})
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.TabIndex = 0
        '
        'ToolBar
        '
        Me.ToolBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolButtonOne, Me.SeparatorOne, Me.ToolButtonTwo, Me.ToolButtonThree, Me.ToolButtonFour, Me.SeparatorTwo, Me.ToolButtonFive, Me.ToolButtonSix})
        Me.ToolBar.Name = "ToolBar"
        Me.ToolBar.TabIndex = 1
        '
        'ContextMenu
        '
        Me.MenuItemEleven.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RenameMenuItem, Me.HelpMenuItem, Me.AboutMenuItem, Me.SettingsMenuItem, Me.ZoomMenuItem, Me.NextMenuItem, Me.PreviousMenuItem, Me.SelectAllMenuItem, Me.InvertMenuItem, Me.MoveMenuItem})
        Me.MenuItemTwelve.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DownloadPresetItem1, Me.DeleteMenuItem, Me.UndoMenuItem, Me.RedoMenuItem, Me.PinMenuItem, Me.UnpinMenuItem, Me.LockMenuItem, Me.SpareItem, Me.DownloadPresetItem9, Me.DownloadPresetItem10})
        Me.ImportMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemEleven, Me.MenuItemTwelve})
        For Each preset As System.Windows.Forms.ToolStripItem In Me.MenuItemEleven.DropDownItems.Cast(Of System.Windows.Forms.ToolStripItem)().Concat(Me.MenuItemTwelve.DropDownItems.Cast(Of System.Windows.Forms.ToolStripItem)())
            AddHandler preset.Click, AddressOf ShowSelectionLimits
        Next
        Me.ContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemFourteen, Me.ContextMenuItem, Me.SecondaryMenuItem, Me.MenuItemThirteen, Me.MenuItemFifteen, Me.ImportMenuItem, Me.MenuItemSeventeen, Me.MenuItemEighteen, Me.MenuItemSixteen, Me.MenuItemNineteen})
        Me.ContextMenu.Name = "ContextMenu"
        AddHandler Me.ContextMenu.Opening, AddressOf UpdateMenuState
        '
        'ObjectListView
        '
        Me.ObjectListView.AllColumns.AddRange(New BrightIdeasSoftware.OLVColumn() {Me.ColumnOne, Me.ColumnTwo, Me.ColumnThree, Me.ColumnFour, Me.ColumnFive, Me.ColumnSix, Me.ColumnSeven, Me.ColumnEight, Me.ColumnNine, Me.ColumnTen, Me.ColumnEleven, Me.ColumnTwelve, Me.ColumnThirteen, Me.ColumnFourteen, Me.ColumnFifteen, Me.ColumnSixteen})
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
        'TabPage
        '
        Me.TabPage.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.TabPage.Controls.AddRange(New System.Windows.Forms.Control() {UploadCaption, Me.UploadLimitBox, Me.UploadLimitLabel, DownloadCaption, Me.DownloadLimitBox, Me.DownloadLimitLabel, Me.GradualSpeedCheckBox, Me.ApplyLimitsButton})
        Me.TabPage.ImageKey = String.Empty
        Me.TabPage.Name = "TabPage"
        '
        'CustomItem
        '
        Me.CustomItem.Controls.Add(Me.TabPage)
        Me.CustomItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CustomItem.ItemSize = New System.Drawing.Size(110, 15)
        Me.CustomItem.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.CustomItem.Name = "CustomItem"
        Me.CustomItem.TabIndex = 0
        '
        'SplitterOne
        '
        Me.SplitterOne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitterOne.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitterOne.Name = "SplitterOne"
        Me.SplitterOne.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitterOne.Panel1.Controls.Add(Me.ObjectListView)
        Me.SplitterOne.Panel2.Controls.Add(Me.CustomItem)
        Me.SplitterOne.Size = New System.Drawing.Size(900, 503)
        Me.SplitterOne.SplitterDistance = 340
        Me.SplitterOne.TabIndex = 2
        '
        'StatusBar
        '
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabelOne, Me.StatusLabelTwo, Me.StatusLabelThree, Me.StatusLabelFour, Me.StatusLabelFive})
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
        Me.Controls.Add(Me.SplitterOne)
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
        Me.SplitterOne.Panel1.ResumeLayout(False)
        Me.SplitterOne.Panel2.ResumeLayout(False)
        Me.SplitterOne.ResumeLayout(False)
        Me.CustomItem.ResumeLayout(False)
        Me.TabPage.ResumeLayout(False)
        Me.TabPage.PerformLayout()
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents ContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondaryMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObjectListView As BrightIdeasSoftware.FastObjectListView
    Friend WithEvents ColumnOne As BrightIdeasSoftware.OLVColumn
    Friend WithEvents TrayIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents ColumnTwo As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ButtonOne As GradientButton
    Friend WithEvents ButtonTwo As GradientButton
    Friend WithEvents ButtonThree As GradientButton
    Friend WithEvents ButtonFour As GradientButton
    Friend WithEvents ButtonFive As GradientButton
    Friend WithEvents ButtonSix As GradientButton
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuItemOne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemTwo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemThree As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemFour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitterOne As System.Windows.Forms.SplitContainer
    Friend WithEvents MenuItemFive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemSix As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemSeven As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemEight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemNine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomItem As OwnerDrawTabControl
    Friend WithEvents TabPage As System.Windows.Forms.TabPage
    Friend WithEvents Icons As System.Windows.Forms.ImageList
    Friend WithEvents MenuItemTen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemEleven As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitterTwo As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitterThree As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolBar As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolButtonOne As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolButtonTwo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolButtonThree As System.Windows.Forms.ToolStripButton
    Friend WithEvents SeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolButtonFour As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolButtonFive As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolButtonSix As System.Windows.Forms.ToolStripButton
    Friend WithEvents SeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemTwelve As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemThirteen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemFourteen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemFifteen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabelOne As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabelTwo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabelThree As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabelFour As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabelFive As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuItemSixteen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnThree As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnFour As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnFive As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnSix As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnSeven As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnEight As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnNine As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnTen As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnEleven As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnTwelve As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnThirteen As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnFourteen As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnFifteen As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnSixteen As BrightIdeasSoftware.OLVColumn
    Friend WithEvents MenuItemSeventeen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemEighteen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemNineteen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadLimitBox As System.Windows.Forms.TextBox
    Friend WithEvents UploadLimitLabel As System.Windows.Forms.Label
    Friend WithEvents DownloadLimitBox As System.Windows.Forms.TextBox
    Friend WithEvents DownloadLimitLabel As System.Windows.Forms.Label
    Friend WithEvents GradualSpeedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ApplyLimitsButton As GradientButton
    Friend WithEvents RenameMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviousMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InvertMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadPresetItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PinMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnpinMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LockMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadPresetItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadPresetItem10 As System.Windows.Forms.ToolStripMenuItem

    Friend Function GetContextMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return ContextMenuItem
    End Function

    Friend Function GetSecondaryMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return SecondaryMenuItem
    End Function

    Friend Function GetMenuItemThirteen() As System.Windows.Forms.ToolStripMenuItem
        Return MenuItemThirteen
    End Function

    Friend Function GetMenuItemFourteen() As System.Windows.Forms.ToolStripMenuItem
        Return MenuItemFourteen
    End Function

    Friend Function GetMenuItemFifteen() As System.Windows.Forms.ToolStripMenuItem
        Return MenuItemFifteen
    End Function

    Friend Function GetMenuItemSixteen() As System.Windows.Forms.ToolStripMenuItem
        Return MenuItemSixteen
    End Function

    Friend Function GetMenuItemSeventeen() As System.Windows.Forms.ToolStripMenuItem
        Return MenuItemSeventeen
    End Function

    Friend Function GetMenuItemEighteen() As System.Windows.Forms.ToolStripMenuItem
        Return MenuItemEighteen
    End Function

    Friend Function GetMenuItemNineteen() As System.Windows.Forms.ToolStripMenuItem
        Return MenuItemNineteen
    End Function

    Friend Function GetImportMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return ImportMenuItem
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

    Friend Function GetRenameMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return RenameMenuItem
    End Function

    Friend Function GetHelpMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return HelpMenuItem
    End Function

    Friend Function GetAboutMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return AboutMenuItem
    End Function

    Friend Function GetSettingsMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return SettingsMenuItem
    End Function

    Friend Function GetZoomMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return ZoomMenuItem
    End Function

    Friend Function GetNextMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return NextMenuItem
    End Function

    Friend Function GetPreviousMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return PreviousMenuItem
    End Function

    Friend Function GetSelectAllMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return SelectAllMenuItem
    End Function

    Friend Function GetInvertMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return InvertMenuItem
    End Function

    Friend Function GetMoveMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return MoveMenuItem
    End Function

    Friend Function GetDownloadPresetItem1() As System.Windows.Forms.ToolStripMenuItem
        Return DownloadPresetItem1
    End Function

    Friend Function GetDeleteMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return DeleteMenuItem
    End Function

    Friend Function GetUndoMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return UndoMenuItem
    End Function

    Friend Function GetRedoMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return RedoMenuItem
    End Function

    Friend Function GetPinMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return PinMenuItem
    End Function

    Friend Function GetUnpinMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return UnpinMenuItem
    End Function

    Friend Function GetLockMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return LockMenuItem
    End Function

    Friend Function GetSpareItem() As System.Windows.Forms.ToolStripMenuItem
        Return SpareItem
    End Function

    Friend Function GetDownloadPresetItem9() As System.Windows.Forms.ToolStripMenuItem
        Return DownloadPresetItem9
    End Function

    Friend Function GetDownloadPresetItem10() As System.Windows.Forms.ToolStripMenuItem
        Return DownloadPresetItem10
    End Function
End Class
