<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend NotInheritable Class AddTorrentWizardForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.WizardTabs = New OwnerDrawTabControl()
        Me.InputMethodTab = New System.Windows.Forms.TabPage()
        Me.EmulationTab = New System.Windows.Forms.TabPage()
        Me.OptionsTab = New System.Windows.Forms.TabPage()
        Me.FinishTab = New System.Windows.Forms.TabPage()
        Me.DragDropLabel = New System.Windows.Forms.Label()
        Me.SingleFileLink = New GradientButton()
        Me.MultipleFilesLink = New GradientButton()
        Me.FolderLink = New GradientButton()
        Me.TorrentsTab = New System.Windows.Forms.TabPage()
        Me.SmallImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.NextLink = New GradientButton()
        Me.CancelLink = New GradientButton()
        Me.TorrentsListView = New BrightIdeasSoftware.ObjectListView()
        Me.FolderDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.FileSelector = New System.Windows.Forms.OpenFileDialog()
        Me.NameColumn = New BrightIdeasSoftware.OLVColumn()
        Me.HashColumn = New BrightIdeasSoftware.OLVColumn()
        Me.ExceptionColumn = New BrightIdeasSoftware.OLVColumn()
        Me.EmulationsListView = New BrightIdeasSoftware.ObjectListView()
        Me.EmulationNameColumn = New BrightIdeasSoftware.OLVColumn()
        Me.EmulationAuthorColumn = New BrightIdeasSoftware.OLVColumn()
        Me.TorrentsPreviousLink = New GradientButton()
        Me.TorrentsNextLink = New GradientButton()
        Me.TorrentsCancelLink = New GradientButton()
        Me.AnnounceColumn = New BrightIdeasSoftware.OLVColumn()
        Me.SizeColumn = New BrightIdeasSoftware.OLVColumn()
        Me.ImportedTorrentsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RemoveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TorrentsHelpLabel = New System.Windows.Forms.Label()
        Me.EmulationHelpLabel = New System.Windows.Forms.Label()
        Me.EmulationPreviousLink = New GradientButton()
        Me.EmulationCancelLink = New GradientButton()
        Me.EmulationNextLink = New GradientButton()
        Me.ConnectionTab = New System.Windows.Forms.TabPage()
        Me.TagsLabel = New StyledLabel()
        Me.TagsTextBox = New System.Windows.Forms.TextBox()
        Me.SpeedsLabel = New StyledLabel()
        Me.OptionsPreviousLink = New GradientButton()
        Me.OptionsNextLink = New GradientButton()
        Me.OptionsCancelLink = New GradientButton()
        Me.FinishPreviousLink = New GradientButton()
        Me.FinishLink = New GradientButton()
        Me.FinishCancelLink = New GradientButton()
        Me.HelpToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.OverallLabel = New StyledLabel()
        Me.GradualIncreaseCheckBox = New System.Windows.Forms.CheckBox()
        Me.ConnectionPreviousLink = New GradientButton()
        Me.ConnectionNextLink = New GradientButton()
        Me.ConnectionCancelLink = New GradientButton()
        Me.InternetLabel = New StyledLabel()
        Me.NoProxyRadio = New System.Windows.Forms.RadioButton()
        Me.Socks4Radio = New System.Windows.Forms.RadioButton()
        Me.Socks4aRadio = New System.Windows.Forms.RadioButton()
        Me.HttpRadio = New System.Windows.Forms.RadioButton()
        Me.Socks5Radio = New System.Windows.Forms.RadioButton()
        Me.ProxyAuthenticationCheckBox = New System.Windows.Forms.CheckBox()
        Me.ProxyUsernameTextBox = New System.Windows.Forms.TextBox()
        Me.ProxyPasswordTextBox = New System.Windows.Forms.TextBox()
        Me.ProxyLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.DownloadSpeedLabel = New System.Windows.Forms.Label()
        Me.UploadSpeedLabel = New System.Windows.Forms.Label()
        Me.UploadSpeedTextBox = New System.Windows.Forms.TextBox()
        Me.DownloadSpeedTextBox = New System.Windows.Forms.TextBox()
        Me.UploadSpeedEqualsLabel = New System.Windows.Forms.Label()
        Me.DownloadSpeedEqualsLabel = New System.Windows.Forms.Label()
        Me.ProxyLabel = New System.Windows.Forms.Label()
        Me.DoneLabel = New StyledLabel()
        Dim UsernameLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim PasswordLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim FinishHelpLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Me.WizardTabs.SuspendLayout()
        Me.InputMethodTab.SuspendLayout()
        Me.TorrentsTab.SuspendLayout()
        Me.EmulationTab.SuspendLayout()
        Me.OptionsTab.SuspendLayout()
        Me.ConnectionTab.SuspendLayout()
        Me.FinishTab.SuspendLayout()
        Me.ProxyLayoutPanel.SuspendLayout()
        Me.ImportedTorrentsMenu.SuspendLayout()
        CType(Me.TorrentsListView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmulationsListView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardTabs
        '
        Me.WizardTabs.Controls.Add(Me.InputMethodTab)
        Me.WizardTabs.Controls.Add(Me.TorrentsTab)
        Me.WizardTabs.Controls.Add(Me.EmulationTab)
        Me.WizardTabs.Controls.Add(Me.OptionsTab)
        Me.WizardTabs.Controls.Add(Me.ConnectionTab)
        Me.WizardTabs.Controls.Add(Me.FinishTab)
        Me.WizardTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardTabs.ImageList = Me.SmallImageList
        Me.WizardTabs.Name = "WizardTabs"
        Me.WizardTabs.TabIndex = 0
        '
        'InputMethodTab
        '
        Me.InputMethodTab.Controls.AddRange(New System.Windows.Forms.Control() {Me.DragDropLabel, Me.SingleFileLink, Me.MultipleFilesLink, Me.FolderLink, Me.NextLink, Me.CancelLink})
        Me.InputMethodTab.ImageKey = String.Empty
        Me.InputMethodTab.Name = "InputMethodTab"
        Me.InputMethodTab.Padding = New System.Windows.Forms.Padding(3)
        Me.InputMethodTab.Text = "Input method"
        Me.InputMethodTab.UseVisualStyleBackColor = True
        '
        'TorrentsTab
        '
        Me.TorrentsTab.Controls.AddRange(New System.Windows.Forms.Control() {Me.TorrentsHelpLabel, Me.TorrentsListView, Me.TorrentsPreviousLink, Me.TorrentsNextLink, Me.TorrentsCancelLink})
        Me.TorrentsTab.ImageKey = String.Empty
        Me.TorrentsTab.Name = "TorrentsTab"
        Me.TorrentsTab.Padding = New System.Windows.Forms.Padding(3)
        Me.TorrentsTab.Text = "Torrents"
        Me.TorrentsTab.UseVisualStyleBackColor = True
        '
        'EmulationTab
        '
        Me.EmulationTab.Controls.AddRange(New System.Windows.Forms.Control() {Me.EmulationHelpLabel, Me.EmulationsListView, Me.EmulationPreviousLink, Me.EmulationNextLink, Me.EmulationCancelLink})
        Me.EmulationTab.ImageKey = String.Empty
        Me.EmulationTab.Name = "EmulationTab"
        Me.EmulationTab.Padding = New System.Windows.Forms.Padding(3)
        Me.EmulationTab.Text = "Emulation"
        Me.EmulationTab.UseVisualStyleBackColor = True
        '
        'OptionsTab
        '
        Me.OptionsTab.Controls.AddRange(New System.Windows.Forms.Control() {Me.TagsLabel, Me.TagsTextBox, Me.SpeedsLabel, Me.UploadSpeedLabel, Me.UploadSpeedTextBox, Me.UploadSpeedEqualsLabel, Me.DownloadSpeedLabel, Me.DownloadSpeedTextBox, Me.DownloadSpeedEqualsLabel, Me.OverallLabel, Me.GradualIncreaseCheckBox, Me.DoneLabel, Me.OptionsPreviousLink, Me.OptionsNextLink, Me.OptionsCancelLink})
        Me.OptionsTab.ImageKey = String.Empty
        Me.OptionsTab.Name = "OptionsTab"
        Me.OptionsTab.Padding = New System.Windows.Forms.Padding(3)
        Me.OptionsTab.Text = "Options"
        Me.OptionsTab.UseVisualStyleBackColor = True
        '
        'ConnectionTab
        '
        Me.ConnectionTab.Controls.AddRange(New System.Windows.Forms.Control() {Me.InternetLabel, Me.ProxyLabel, Me.ProxyLayoutPanel, Me.ConnectionPreviousLink, Me.ConnectionNextLink, Me.ConnectionCancelLink})
        Me.ConnectionTab.ImageKey = String.Empty
        Me.ConnectionTab.Name = "ConnectionTab"
        Me.ConnectionTab.Padding = New System.Windows.Forms.Padding(3)
        Me.ConnectionTab.Text = "Connection"
        Me.ConnectionTab.UseVisualStyleBackColor = True
        '
        'FinishTab
        '
        Me.FinishTab.Controls.AddRange(New System.Windows.Forms.Control() {FinishHelpLabel, Me.FinishPreviousLink, Me.FinishLink, Me.FinishCancelLink})
        Me.FinishTab.ImageKey = String.Empty
        Me.FinishTab.Name = "FinishTab"
        Me.FinishTab.Padding = New System.Windows.Forms.Padding(3)
        Me.FinishTab.Text = "Finish"
        Me.FinishTab.UseVisualStyleBackColor = True
        '
        'DragDropLabel
        '
        Me.DragDropLabel.AllowDrop = True
        Me.DragDropLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DragDropLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DragDropLabel.Location = New System.Drawing.Point(12, 12)
        Me.DragDropLabel.Name = "DragDropLabel"
        Me.DragDropLabel.Size = New System.Drawing.Size(520, 130)
        Me.DragDropLabel.Text = "Drop torrent files here"
        '
        'SingleFileLink
        '
        Me.SingleFileLink.Location = New System.Drawing.Point(12, 152)
        Me.SingleFileLink.Name = "SingleFileLink"
        Me.SingleFileLink.Size = New System.Drawing.Size(520, 36)
        Me.SingleFileLink.TabIndex = 0
        Me.SingleFileLink.SetSubtitle(String.Empty)
        Me.SingleFileLink.SetText("Add one torrent file")
        '
        'MultipleFilesLink
        '
        Me.MultipleFilesLink.Location = New System.Drawing.Point(12, 194)
        Me.MultipleFilesLink.Name = "MultipleFilesLink"
        Me.MultipleFilesLink.Size = New System.Drawing.Size(520, 36)
        Me.MultipleFilesLink.TabIndex = 1
        Me.MultipleFilesLink.SetSubtitle(String.Empty)
        Me.MultipleFilesLink.SetText("Add several torrent files")
        '
        'FolderLink
        '
        Me.FolderLink.Location = New System.Drawing.Point(12, 236)
        Me.FolderLink.Name = "FolderLink"
        Me.FolderLink.Size = New System.Drawing.Size(520, 36)
        Me.FolderLink.TabIndex = 2
        Me.FolderLink.SetSubtitle(String.Empty)
        Me.FolderLink.SetText("Add the torrent files of a folder")
        '
        'NextLink
        '
        Me.NextLink.Location = New System.Drawing.Point(342, 300)
        Me.NextLink.Name = "NextLink"
        Me.NextLink.Size = New System.Drawing.Size(90, 28)
        Me.NextLink.TabIndex = 3
        Me.NextLink.SetSubtitle(String.Empty)
        Me.NextLink.SetText("Next")
        '
        'CancelLink
        '
        Me.CancelLink.Location = New System.Drawing.Point(442, 300)
        Me.CancelLink.Name = "CancelLink"
        Me.CancelLink.Size = New System.Drawing.Size(90, 28)
        Me.CancelLink.TabIndex = 4
        Me.CancelLink.SetSubtitle(String.Empty)
        Me.CancelLink.SetText("Cancel")
        '
        'TorrentsHelpLabel
        '
        Me.TorrentsHelpLabel.Location = New System.Drawing.Point(12, 8)
        Me.TorrentsHelpLabel.Name = "TorrentsHelpLabel"
        Me.TorrentsHelpLabel.Size = New System.Drawing.Size(520, 18)
        Me.TorrentsHelpLabel.Text = "These torrents will be added. Right-click one to remove it."
        '
        'TorrentsListView
        '
        Me.TorrentsListView.AllColumns.Add(Me.NameColumn)
        Me.TorrentsListView.AllColumns.Add(Me.HashColumn)
        Me.TorrentsListView.AllColumns.Add(Me.ExceptionColumn)
        Me.TorrentsListView.AllColumns.Add(Me.AnnounceColumn)
        Me.TorrentsListView.AllColumns.Add(Me.SizeColumn)
        Me.TorrentsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NameColumn, Me.HashColumn, Me.ExceptionColumn, Me.AnnounceColumn, Me.SizeColumn})
        Me.TorrentsListView.ContextMenuStrip = Me.ImportedTorrentsMenu
        Me.TorrentsListView.HideSelection = False
        Me.TorrentsListView.Location = New System.Drawing.Point(12, 30)
        Me.TorrentsListView.Name = "TorrentsListView"
        Me.TorrentsListView.Size = New System.Drawing.Size(520, 260)
        Me.TorrentsListView.TabIndex = 0
        '
        'NameColumn
        '
        Me.NameColumn.AspectName = "Name"
        Me.NameColumn.Text = "Name"
        Me.NameColumn.Width = 140
        '
        'HashColumn
        '
        Me.HashColumn.AspectName = "Hash"
        Me.HashColumn.Text = "Hash"
        Me.HashColumn.Width = 110
        '
        'ExceptionColumn
        '
        Me.ExceptionColumn.AspectName = "Exception"
        Me.ExceptionColumn.Text = "Error"
        Me.ExceptionColumn.Width = 100
        '
        'AnnounceColumn
        '
        Me.AnnounceColumn.AspectName = "Announce"
        Me.AnnounceColumn.Text = "Announce URL"
        Me.AnnounceColumn.Width = 100
        '
        'SizeColumn
        '
        Me.SizeColumn.AspectName = "Size"
        Me.SizeColumn.Text = "Size"
        Me.SizeColumn.Width = 66
        '
        'ImportedTorrentsMenu
        '
        Me.ImportedTorrentsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveMenuItem})
        Me.ImportedTorrentsMenu.Name = "ImportedTorrentsMenu"
        '
        'RemoveMenuItem
        '
        Me.RemoveMenuItem.Name = "RemoveMenuItem"
        Me.RemoveMenuItem.Text = "Remove"
        '
        'TorrentsPreviousLink
        '
        Me.TorrentsPreviousLink.Location = New System.Drawing.Point(242, 300)
        Me.TorrentsPreviousLink.Name = "TorrentsPreviousLink"
        Me.TorrentsPreviousLink.Size = New System.Drawing.Size(90, 28)
        Me.TorrentsPreviousLink.TabIndex = 1
        Me.TorrentsPreviousLink.SetSubtitle(String.Empty)
        Me.TorrentsPreviousLink.SetText("Previous")
        '
        'TorrentsNextLink
        '
        Me.TorrentsNextLink.Location = New System.Drawing.Point(342, 300)
        Me.TorrentsNextLink.Name = "TorrentsNextLink"
        Me.TorrentsNextLink.Size = New System.Drawing.Size(90, 28)
        Me.TorrentsNextLink.TabIndex = 2
        Me.TorrentsNextLink.SetSubtitle(String.Empty)
        Me.TorrentsNextLink.SetText("Next")
        '
        'TorrentsCancelLink
        '
        Me.TorrentsCancelLink.Location = New System.Drawing.Point(442, 300)
        Me.TorrentsCancelLink.Name = "TorrentsCancelLink"
        Me.TorrentsCancelLink.Size = New System.Drawing.Size(90, 28)
        Me.TorrentsCancelLink.TabIndex = 3
        Me.TorrentsCancelLink.SetSubtitle(String.Empty)
        Me.TorrentsCancelLink.SetText("Cancel")
        '
        'EmulationHelpLabel
        '
        Me.EmulationHelpLabel.Location = New System.Drawing.Point(12, 8)
        Me.EmulationHelpLabel.Name = "EmulationHelpLabel"
        Me.EmulationHelpLabel.Size = New System.Drawing.Size(520, 18)
        Me.EmulationHelpLabel.Text = "Choose the client to emulate."
        '
        'EmulationsListView
        '
        Me.EmulationsListView.AllColumns.Add(Me.EmulationNameColumn)
        Me.EmulationsListView.AllColumns.Add(Me.EmulationAuthorColumn)
        Me.EmulationsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.EmulationNameColumn, Me.EmulationAuthorColumn})
        Me.EmulationsListView.HideSelection = False
        Me.EmulationsListView.Location = New System.Drawing.Point(12, 30)
        Me.EmulationsListView.MultiSelect = False
        Me.EmulationsListView.Name = "EmulationsListView"
        Me.EmulationsListView.Size = New System.Drawing.Size(520, 260)
        Me.EmulationsListView.TabIndex = 0
        '
        'EmulationNameColumn
        '
        Me.EmulationNameColumn.AspectName = "Name"
        Me.EmulationNameColumn.Text = "Client"
        Me.EmulationNameColumn.Width = 300
        '
        'EmulationAuthorColumn
        '
        Me.EmulationAuthorColumn.AspectName = "Author"
        Me.EmulationAuthorColumn.Text = "Author"
        Me.EmulationAuthorColumn.Width = 200
        '
        'EmulationPreviousLink
        '
        Me.EmulationPreviousLink.Location = New System.Drawing.Point(242, 300)
        Me.EmulationPreviousLink.Name = "EmulationPreviousLink"
        Me.EmulationPreviousLink.Size = New System.Drawing.Size(90, 28)
        Me.EmulationPreviousLink.TabIndex = 1
        Me.EmulationPreviousLink.SetSubtitle(String.Empty)
        Me.EmulationPreviousLink.SetText("Previous")
        '
        'EmulationNextLink
        '
        Me.EmulationNextLink.Location = New System.Drawing.Point(342, 300)
        Me.EmulationNextLink.Name = "EmulationNextLink"
        Me.EmulationNextLink.Size = New System.Drawing.Size(90, 28)
        Me.EmulationNextLink.TabIndex = 2
        Me.EmulationNextLink.SetSubtitle(String.Empty)
        Me.EmulationNextLink.SetText("Next")
        '
        'EmulationCancelLink
        '
        Me.EmulationCancelLink.Location = New System.Drawing.Point(442, 300)
        Me.EmulationCancelLink.Name = "EmulationCancelLink"
        Me.EmulationCancelLink.Size = New System.Drawing.Size(90, 28)
        Me.EmulationCancelLink.TabIndex = 3
        Me.EmulationCancelLink.SetSubtitle(String.Empty)
        Me.EmulationCancelLink.SetText("Cancel")
        '
        'TagsLabel
        '
        Me.TagsLabel.Location = New System.Drawing.Point(12, 12)
        Me.TagsLabel.Name = "TagsLabel"
        Me.TagsLabel.Size = New System.Drawing.Size(520, 18)
        Me.TagsLabel.Text = "Tags"
        '
        'TagsTextBox
        '
        Me.TagsTextBox.Location = New System.Drawing.Point(12, 34)
        Me.TagsTextBox.Name = "TagsTextBox"
        Me.TagsTextBox.Size = New System.Drawing.Size(520, 23)
        Me.TagsTextBox.TabIndex = 0
        '
        'SpeedsLabel
        '
        Me.SpeedsLabel.Location = New System.Drawing.Point(12, 70)
        Me.SpeedsLabel.Name = "SpeedsLabel"
        Me.SpeedsLabel.Size = New System.Drawing.Size(520, 18)
        Me.SpeedsLabel.Text = "Speeds (bytes per second)"
        '
        'UploadSpeedLabel
        '
        Me.UploadSpeedLabel.Location = New System.Drawing.Point(12, 97)
        Me.UploadSpeedLabel.Name = "UploadSpeedLabel"
        Me.UploadSpeedLabel.Size = New System.Drawing.Size(160, 18)
        Me.UploadSpeedLabel.Text = "Upload speed:"
        '
        'UploadSpeedTextBox
        '
        Me.UploadSpeedTextBox.Location = New System.Drawing.Point(180, 94)
        Me.UploadSpeedTextBox.Name = "UploadSpeedTextBox"
        Me.UploadSpeedTextBox.Size = New System.Drawing.Size(100, 23)
        Me.UploadSpeedTextBox.TabIndex = 1
        '
        'UploadSpeedEqualsLabel
        '
        Me.UploadSpeedEqualsLabel.Location = New System.Drawing.Point(290, 97)
        Me.UploadSpeedEqualsLabel.Name = "UploadSpeedEqualsLabel"
        Me.UploadSpeedEqualsLabel.Size = New System.Drawing.Size(240, 18)
        '
        'DownloadSpeedLabel
        '
        Me.DownloadSpeedLabel.Location = New System.Drawing.Point(12, 126)
        Me.DownloadSpeedLabel.Name = "DownloadSpeedLabel"
        Me.DownloadSpeedLabel.Size = New System.Drawing.Size(160, 18)
        Me.DownloadSpeedLabel.Text = "Download speed:"
        '
        'DownloadSpeedTextBox
        '
        Me.DownloadSpeedTextBox.Location = New System.Drawing.Point(180, 123)
        Me.DownloadSpeedTextBox.Name = "DownloadSpeedTextBox"
        Me.DownloadSpeedTextBox.Size = New System.Drawing.Size(100, 23)
        Me.DownloadSpeedTextBox.TabIndex = 2
        '
        'DownloadSpeedEqualsLabel
        '
        Me.DownloadSpeedEqualsLabel.Location = New System.Drawing.Point(290, 126)
        Me.DownloadSpeedEqualsLabel.Name = "DownloadSpeedEqualsLabel"
        Me.DownloadSpeedEqualsLabel.Size = New System.Drawing.Size(240, 18)
        '
        'OverallLabel
        '
        Me.OverallLabel.Location = New System.Drawing.Point(12, 162)
        Me.OverallLabel.Name = "OverallLabel"
        Me.OverallLabel.Size = New System.Drawing.Size(520, 18)
        Me.OverallLabel.Text = "Overall"
        '
        'GradualIncreaseCheckBox
        '
        Me.GradualIncreaseCheckBox.Location = New System.Drawing.Point(12, 186)
        Me.GradualIncreaseCheckBox.Name = "GradualIncreaseCheckBox"
        Me.GradualIncreaseCheckBox.Size = New System.Drawing.Size(520, 22)
        Me.GradualIncreaseCheckBox.TabIndex = 3
        Me.GradualIncreaseCheckBox.Text = "Increase the speeds gradually"
        '
        'DoneLabel
        '
        Me.DoneLabel.Location = New System.Drawing.Point(12, 218)
        Me.DoneLabel.Name = "DoneLabel"
        Me.DoneLabel.Size = New System.Drawing.Size(520, 18)
        '
        'OptionsPreviousLink
        '
        Me.OptionsPreviousLink.Location = New System.Drawing.Point(242, 300)
        Me.OptionsPreviousLink.Name = "OptionsPreviousLink"
        Me.OptionsPreviousLink.Size = New System.Drawing.Size(90, 28)
        Me.OptionsPreviousLink.TabIndex = 4
        Me.OptionsPreviousLink.SetSubtitle(String.Empty)
        Me.OptionsPreviousLink.SetText("Previous")
        '
        'OptionsNextLink
        '
        Me.OptionsNextLink.Location = New System.Drawing.Point(342, 300)
        Me.OptionsNextLink.Name = "OptionsNextLink"
        Me.OptionsNextLink.Size = New System.Drawing.Size(90, 28)
        Me.OptionsNextLink.TabIndex = 5
        Me.OptionsNextLink.SetSubtitle(String.Empty)
        Me.OptionsNextLink.SetText("Next")
        '
        'OptionsCancelLink
        '
        Me.OptionsCancelLink.Location = New System.Drawing.Point(442, 300)
        Me.OptionsCancelLink.Name = "OptionsCancelLink"
        Me.OptionsCancelLink.Size = New System.Drawing.Size(90, 28)
        Me.OptionsCancelLink.TabIndex = 6
        Me.OptionsCancelLink.SetSubtitle(String.Empty)
        Me.OptionsCancelLink.SetText("Cancel")
        '
        'InternetLabel
        '
        Me.InternetLabel.Location = New System.Drawing.Point(12, 12)
        Me.InternetLabel.Name = "InternetLabel"
        Me.InternetLabel.Size = New System.Drawing.Size(520, 18)
        Me.InternetLabel.Text = "Internet connection"
        '
        'ProxyLabel
        '
        Me.ProxyLabel.Location = New System.Drawing.Point(12, 36)
        Me.ProxyLabel.Name = "ProxyLabel"
        Me.ProxyLabel.Size = New System.Drawing.Size(520, 18)
        Me.ProxyLabel.Text = "Proxy used to reach the trackers:"
        '
        'ProxyLayoutPanel
        '
        Me.ProxyLayoutPanel.ColumnCount = 2
        Me.ProxyLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ProxyLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ProxyLayoutPanel.Controls.Add(Me.NoProxyRadio, 0, 0)
        Me.ProxyLayoutPanel.Controls.Add(Me.Socks4Radio, 0, 1)
        Me.ProxyLayoutPanel.Controls.Add(Me.Socks4aRadio, 0, 2)
        Me.ProxyLayoutPanel.Controls.Add(Me.Socks5Radio, 0, 3)
        Me.ProxyLayoutPanel.Controls.Add(Me.HttpRadio, 0, 4)
        Me.ProxyLayoutPanel.Controls.Add(Me.ProxyAuthenticationCheckBox, 1, 0)
        Me.ProxyLayoutPanel.Controls.Add(UsernameLabel, 1, 1)
        Me.ProxyLayoutPanel.Controls.Add(Me.ProxyUsernameTextBox, 1, 2)
        Me.ProxyLayoutPanel.Controls.Add(PasswordLabel, 1, 3)
        Me.ProxyLayoutPanel.Controls.Add(Me.ProxyPasswordTextBox, 1, 4)
        Me.ProxyLayoutPanel.Location = New System.Drawing.Point(12, 60)
        Me.ProxyLayoutPanel.Name = "ProxyLayoutPanel"
        Me.ProxyLayoutPanel.RowCount = 5
        Me.ProxyLayoutPanel.Size = New System.Drawing.Size(520, 150)
        Me.ProxyLayoutPanel.TabIndex = 0
        '
        'NoProxyRadio
        '
        Me.NoProxyRadio.Name = "NoProxyRadio"
        Me.NoProxyRadio.Size = New System.Drawing.Size(250, 24)
        Me.NoProxyRadio.TabIndex = 0
        Me.NoProxyRadio.Text = "No proxy"
        '
        'Socks4Radio
        '
        Me.Socks4Radio.Name = "Socks4Radio"
        Me.Socks4Radio.Size = New System.Drawing.Size(250, 24)
        Me.Socks4Radio.TabIndex = 1
        Me.Socks4Radio.Text = "SOCKS4"
        '
        'Socks4aRadio
        '
        Me.Socks4aRadio.Name = "Socks4aRadio"
        Me.Socks4aRadio.Size = New System.Drawing.Size(250, 24)
        Me.Socks4aRadio.TabIndex = 2
        Me.Socks4aRadio.Text = "SOCKS4a"
        '
        'Socks5Radio
        '
        Me.Socks5Radio.Name = "Socks5Radio"
        Me.Socks5Radio.Size = New System.Drawing.Size(250, 24)
        Me.Socks5Radio.TabIndex = 3
        Me.Socks5Radio.Text = "SOCKS5"
        '
        'HttpRadio
        '
        Me.HttpRadio.Name = "HttpRadio"
        Me.HttpRadio.Size = New System.Drawing.Size(250, 24)
        Me.HttpRadio.TabIndex = 4
        Me.HttpRadio.Text = "HTTP"
        '
        'ProxyAuthenticationCheckBox
        '
        Me.ProxyAuthenticationCheckBox.Name = "ProxyAuthenticationCheckBox"
        Me.ProxyAuthenticationCheckBox.Size = New System.Drawing.Size(250, 24)
        Me.ProxyAuthenticationCheckBox.TabIndex = 5
        Me.ProxyAuthenticationCheckBox.Text = "The proxy needs a login"
        '
        'UsernameLabel
        '
        UsernameLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        UsernameLabel.Name = "UsernameLabel"
        UsernameLabel.Size = New System.Drawing.Size(250, 24)
        UsernameLabel.Text = "Username:"
        '
        'ProxyUsernameTextBox
        '
        Me.ProxyUsernameTextBox.Name = "ProxyUsernameTextBox"
        Me.ProxyUsernameTextBox.Size = New System.Drawing.Size(250, 23)
        Me.ProxyUsernameTextBox.TabIndex = 6
        '
        'PasswordLabel
        '
        PasswordLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        PasswordLabel.Name = "PasswordLabel"
        PasswordLabel.Size = New System.Drawing.Size(250, 24)
        PasswordLabel.Text = "Password:"
        '
        'ProxyPasswordTextBox
        '
        Me.ProxyPasswordTextBox.UseSystemPasswordChar = True
        Me.ProxyPasswordTextBox.Name = "ProxyPasswordTextBox"
        Me.ProxyPasswordTextBox.Size = New System.Drawing.Size(250, 23)
        Me.ProxyPasswordTextBox.TabIndex = 7
        '
        'ConnectionPreviousLink
        '
        Me.ConnectionPreviousLink.Location = New System.Drawing.Point(242, 300)
        Me.ConnectionPreviousLink.Name = "ConnectionPreviousLink"
        Me.ConnectionPreviousLink.Size = New System.Drawing.Size(90, 28)
        Me.ConnectionPreviousLink.TabIndex = 1
        Me.ConnectionPreviousLink.SetSubtitle(String.Empty)
        Me.ConnectionPreviousLink.SetText("Previous")
        '
        'ConnectionNextLink
        '
        Me.ConnectionNextLink.Location = New System.Drawing.Point(342, 300)
        Me.ConnectionNextLink.Name = "ConnectionNextLink"
        Me.ConnectionNextLink.Size = New System.Drawing.Size(90, 28)
        Me.ConnectionNextLink.TabIndex = 2
        Me.ConnectionNextLink.SetSubtitle(String.Empty)
        Me.ConnectionNextLink.SetText("Next")
        '
        'ConnectionCancelLink
        '
        Me.ConnectionCancelLink.Location = New System.Drawing.Point(442, 300)
        Me.ConnectionCancelLink.Name = "ConnectionCancelLink"
        Me.ConnectionCancelLink.Size = New System.Drawing.Size(90, 28)
        Me.ConnectionCancelLink.TabIndex = 3
        Me.ConnectionCancelLink.SetSubtitle(String.Empty)
        Me.ConnectionCancelLink.SetText("Cancel")
        '
        'FinishHelpLabel
        '
        FinishHelpLabel.Location = New System.Drawing.Point(12, 12)
        FinishHelpLabel.Name = "FinishHelpLabel"
        FinishHelpLabel.Size = New System.Drawing.Size(520, 40)
        FinishHelpLabel.Text = "Press Finish to add the torrents to the list. They start paused."
        '
        'FinishPreviousLink
        '
        Me.FinishPreviousLink.Location = New System.Drawing.Point(242, 300)
        Me.FinishPreviousLink.Name = "FinishPreviousLink"
        Me.FinishPreviousLink.Size = New System.Drawing.Size(90, 28)
        Me.FinishPreviousLink.TabIndex = 0
        Me.FinishPreviousLink.SetSubtitle(String.Empty)
        Me.FinishPreviousLink.SetText("Previous")
        '
        'FinishLink
        '
        Me.FinishLink.Location = New System.Drawing.Point(342, 300)
        Me.FinishLink.Name = "FinishLink"
        Me.FinishLink.Size = New System.Drawing.Size(90, 28)
        Me.FinishLink.TabIndex = 1
        Me.FinishLink.SetSubtitle(String.Empty)
        Me.FinishLink.SetText("Finish")
        '
        'FinishCancelLink
        '
        Me.FinishCancelLink.Location = New System.Drawing.Point(442, 300)
        Me.FinishCancelLink.Name = "FinishCancelLink"
        Me.FinishCancelLink.Size = New System.Drawing.Size(90, 28)
        Me.FinishCancelLink.TabIndex = 2
        Me.FinishCancelLink.SetSubtitle(String.Empty)
        Me.FinishCancelLink.SetText("Cancel")
        '
        'FileSelector
        '
        Me.FileSelector.Filter = "Torrent files (*.torrent)|*.torrent"
        '
        'AddTorrentWizardForm
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(560, 370)
        Me.Controls.Add(Me.WizardTabs)
        Me.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddTorrentWizardForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add torrents"
        Me.WizardTabs.ResumeLayout(False)
        Me.InputMethodTab.ResumeLayout(False)
        Me.TorrentsTab.ResumeLayout(False)
        Me.EmulationTab.ResumeLayout(False)
        Me.OptionsTab.ResumeLayout(False)
        Me.ConnectionTab.ResumeLayout(False)
        Me.FinishTab.ResumeLayout(False)
        Me.OptionsTab.PerformLayout()
        Me.ProxyLayoutPanel.ResumeLayout(False)
        Me.ImportedTorrentsMenu.ResumeLayout(False)
        CType(Me.TorrentsListView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmulationsListView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizardTabs As OwnerDrawTabControl
    Friend WithEvents InputMethodTab As System.Windows.Forms.TabPage
    Friend WithEvents EmulationTab As System.Windows.Forms.TabPage
    Friend WithEvents OptionsTab As System.Windows.Forms.TabPage
    Friend WithEvents FinishTab As System.Windows.Forms.TabPage
    Friend WithEvents DragDropLabel As System.Windows.Forms.Label
    Friend WithEvents SingleFileLink As GradientButton
    Friend WithEvents MultipleFilesLink As GradientButton
    Friend WithEvents FolderLink As GradientButton
    Friend WithEvents TorrentsTab As System.Windows.Forms.TabPage
    Friend WithEvents SmallImageList As System.Windows.Forms.ImageList
    Friend WithEvents NextLink As GradientButton
    Friend WithEvents CancelLink As GradientButton
    Friend WithEvents TorrentsListView As BrightIdeasSoftware.ObjectListView
    Friend WithEvents FolderDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents FileSelector As System.Windows.Forms.OpenFileDialog
    Friend WithEvents NameColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents HashColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ExceptionColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents EmulationsListView As BrightIdeasSoftware.ObjectListView
    Friend WithEvents EmulationNameColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents EmulationAuthorColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents TorrentsPreviousLink As GradientButton
    Friend WithEvents TorrentsNextLink As GradientButton
    Friend WithEvents TorrentsCancelLink As GradientButton
    Friend WithEvents AnnounceColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents SizeColumn As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ImportedTorrentsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RemoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TorrentsHelpLabel As System.Windows.Forms.Label
    Friend WithEvents EmulationHelpLabel As System.Windows.Forms.Label
    Friend WithEvents EmulationPreviousLink As GradientButton
    Friend WithEvents EmulationCancelLink As GradientButton
    Friend WithEvents EmulationNextLink As GradientButton
    Friend WithEvents ConnectionTab As System.Windows.Forms.TabPage
    Friend WithEvents TagsLabel As StyledLabel
    Friend WithEvents TagsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SpeedsLabel As StyledLabel
    Friend WithEvents OptionsPreviousLink As GradientButton
    Friend WithEvents OptionsNextLink As GradientButton
    Friend WithEvents OptionsCancelLink As GradientButton
    Friend WithEvents FinishPreviousLink As GradientButton
    Friend WithEvents FinishLink As GradientButton
    Friend WithEvents FinishCancelLink As GradientButton
    Friend WithEvents HelpToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents OverallLabel As StyledLabel
    Friend WithEvents GradualIncreaseCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ConnectionPreviousLink As GradientButton
    Friend WithEvents ConnectionNextLink As GradientButton
    Friend WithEvents ConnectionCancelLink As GradientButton
    Friend WithEvents InternetLabel As StyledLabel
    Friend WithEvents NoProxyRadio As System.Windows.Forms.RadioButton
    Friend WithEvents Socks4Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Socks4aRadio As System.Windows.Forms.RadioButton
    Friend WithEvents HttpRadio As System.Windows.Forms.RadioButton
    Friend WithEvents Socks5Radio As System.Windows.Forms.RadioButton
    Friend WithEvents ProxyAuthenticationCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ProxyUsernameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProxyPasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProxyLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DownloadSpeedLabel As System.Windows.Forms.Label
    Friend WithEvents UploadSpeedLabel As System.Windows.Forms.Label
    Friend WithEvents UploadSpeedTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DownloadSpeedTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UploadSpeedEqualsLabel As System.Windows.Forms.Label
    Friend WithEvents DownloadSpeedEqualsLabel As System.Windows.Forms.Label
    Friend WithEvents ProxyLabel As System.Windows.Forms.Label
    Friend WithEvents DoneLabel As StyledLabel
End Class
