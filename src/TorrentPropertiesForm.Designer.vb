<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TorrentPropertiesForm
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.myLabelSpeeds = New StyledLabel()
        Me.labelUploadSpeed = New System.Windows.Forms.Label()
        Me.textBoxUploadSpeed = New System.Windows.Forms.TextBox()
        Me.labelUploadSpeedEquals = New System.Windows.Forms.Label()
        Me.labelDownloadSpeed = New System.Windows.Forms.Label()
        Me.textBoxDownloadSpeed = New System.Windows.Forms.TextBox()
        Me.labelDownloadSpeedEquals = New System.Windows.Forms.Label()
        Me.checkBoxGradualIncrease = New System.Windows.Forms.CheckBox()
        Me.myLabelTags = New StyledLabel()
        Me.textBoxTags = New System.Windows.Forms.TextBox()
        Me.mclOK = New GradientButton()
        Me.mclClose = New GradientButton()
        Me.SuspendLayout()
        '
        'myLabelSpeeds
        '
        Me.myLabelSpeeds.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Bold)
        Me.myLabelSpeeds.ForeColor = System.Drawing.Color.DimGray
        Me.myLabelSpeeds.Location = New System.Drawing.Point(9, 9)
        Me.myLabelSpeeds.Name = "myLabelSpeeds"
        Me.myLabelSpeeds.Size = New System.Drawing.Size(312, 21)
        Me.myLabelSpeeds.Text = "Maximum speeds"
        '
        'labelUploadSpeed
        '
        Me.labelUploadSpeed.Location = New System.Drawing.Point(9, 42)
        Me.labelUploadSpeed.Name = "labelUploadSpeed"
        Me.labelUploadSpeed.Size = New System.Drawing.Size(130, 17)
        Me.labelUploadSpeed.Text = "Upload (bytes/s)"
        '
        'textBoxUploadSpeed
        '
        Me.textBoxUploadSpeed.Location = New System.Drawing.Point(141, 39)
        Me.textBoxUploadSpeed.Name = "textBoxUploadSpeed"
        Me.textBoxUploadSpeed.Size = New System.Drawing.Size(80, 23)
        Me.textBoxUploadSpeed.TabIndex = 0
        '
        'labelUploadSpeedEquals
        '
        Me.labelUploadSpeedEquals.Location = New System.Drawing.Point(227, 42)
        Me.labelUploadSpeedEquals.Name = "labelUploadSpeedEquals"
        Me.labelUploadSpeedEquals.Size = New System.Drawing.Size(94, 17)
        '
        'labelDownloadSpeed
        '
        Me.labelDownloadSpeed.Location = New System.Drawing.Point(9, 71)
        Me.labelDownloadSpeed.Name = "labelDownloadSpeed"
        Me.labelDownloadSpeed.Size = New System.Drawing.Size(130, 17)
        Me.labelDownloadSpeed.Text = "Download (bytes/s)"
        '
        'textBoxDownloadSpeed
        '
        Me.textBoxDownloadSpeed.Location = New System.Drawing.Point(141, 68)
        Me.textBoxDownloadSpeed.Name = "textBoxDownloadSpeed"
        Me.textBoxDownloadSpeed.Size = New System.Drawing.Size(80, 23)
        Me.textBoxDownloadSpeed.TabIndex = 1
        '
        'labelDownloadSpeedEquals
        '
        Me.labelDownloadSpeedEquals.Location = New System.Drawing.Point(227, 71)
        Me.labelDownloadSpeedEquals.Name = "labelDownloadSpeedEquals"
        Me.labelDownloadSpeedEquals.Size = New System.Drawing.Size(94, 17)
        '
        'checkBoxGradualIncrease
        '
        Me.checkBoxGradualIncrease.Location = New System.Drawing.Point(12, 97)
        Me.checkBoxGradualIncrease.Name = "checkBoxGradualIncrease"
        Me.checkBoxGradualIncrease.Size = New System.Drawing.Size(309, 21)
        Me.checkBoxGradualIncrease.TabIndex = 2
        Me.checkBoxGradualIncrease.Text = "Increase the speeds gradually"
        '
        'myLabelTags
        '
        Me.myLabelTags.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Bold)
        Me.myLabelTags.ForeColor = System.Drawing.Color.DimGray
        Me.myLabelTags.Location = New System.Drawing.Point(9, 127)
        Me.myLabelTags.Name = "myLabelTags"
        Me.myLabelTags.Size = New System.Drawing.Size(312, 21)
        Me.myLabelTags.Text = "Tags"
        '
        'textBoxTags
        '
        Me.textBoxTags.Location = New System.Drawing.Point(9, 152)
        Me.textBoxTags.Name = "textBoxTags"
        Me.textBoxTags.Size = New System.Drawing.Size(312, 23)
        Me.textBoxTags.TabIndex = 3
        '
        'mclOK
        '
        Me.mclOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.mclOK.ForeColor = System.Drawing.Color.DimGray
        Me.mclOK.Image = ImageResources.GetImage05()
        Me.mclOK.Location = New System.Drawing.Point(145, 187)
        Me.mclOK.Name = "mclOK"
        Me.mclOK.Size = New System.Drawing.Size(85, 25)
        Me.mclOK.TabIndex = 4
        Me.mclOK.SetSubtitle(String.Empty)
        Me.mclOK.SetText("OK")
        '
        'mclClose
        '
        Me.mclClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.mclClose.ForeColor = System.Drawing.Color.DimGray
        Me.mclClose.Image = ImageResources.GetImage11()
        Me.mclClose.Location = New System.Drawing.Point(236, 187)
        Me.mclClose.Name = "mclClose"
        Me.mclClose.Size = New System.Drawing.Size(85, 25)
        Me.mclClose.TabIndex = 5
        Me.mclClose.SetSubtitle(String.Empty)
        Me.mclClose.SetText("Cancel")
        '
        'TorrentPropertiesForm
        '
        Me.AcceptButton = Me.mclOK
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.CancelButton = Me.mclClose
        Me.ClientSize = New System.Drawing.Size(330, 221)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.myLabelSpeeds, Me.labelUploadSpeed, Me.textBoxUploadSpeed, Me.labelUploadSpeedEquals, Me.labelDownloadSpeed, Me.textBoxDownloadSpeed, Me.labelDownloadSpeedEquals, Me.checkBoxGradualIncrease, Me.myLabelTags, Me.textBoxTags, Me.mclOK, Me.mclClose})
        Me.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TorrentPropertiesForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Torrent properties"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents myLabelSpeeds As StyledLabel
    Friend WithEvents labelUploadSpeed As System.Windows.Forms.Label
    Friend WithEvents textBoxUploadSpeed As System.Windows.Forms.TextBox
    Friend WithEvents labelUploadSpeedEquals As System.Windows.Forms.Label
    Friend WithEvents labelDownloadSpeed As System.Windows.Forms.Label
    Friend WithEvents textBoxDownloadSpeed As System.Windows.Forms.TextBox
    Friend WithEvents labelDownloadSpeedEquals As System.Windows.Forms.Label
    Friend WithEvents checkBoxGradualIncrease As System.Windows.Forms.CheckBox
    Friend WithEvents myLabelTags As StyledLabel
    Friend WithEvents textBoxTags As System.Windows.Forms.TextBox
    Friend WithEvents mclOK As GradientButton
    Friend WithEvents mclClose As GradientButton
End Class
