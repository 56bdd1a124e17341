<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SeedingLimitsForm
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.myLabelLimits = New StyledLabel()
        Me.labelInfo = New System.Windows.Forms.Label()
        Me.labelPercent = New System.Windows.Forms.Label()
        Me.textBoxPercent = New System.Windows.Forms.TextBox()
        Me.labelBytes = New System.Windows.Forms.Label()
        Me.textBoxBytes = New System.Windows.Forms.TextBox()
        Me.labelMinutes = New System.Windows.Forms.Label()
        Me.textBoxMinutes = New System.Windows.Forms.TextBox()
        Me.labelNone = New System.Windows.Forms.Label()
        Me.mclOK = New GradientButton()
        Me.mclClose = New GradientButton()
        Me.SuspendLayout()
        '
        'myLabelLimits
        '
        Me.myLabelLimits.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Bold)
        Me.myLabelLimits.ForeColor = System.Drawing.Color.DimGray
        Me.myLabelLimits.Location = New System.Drawing.Point(9, 9)
        Me.myLabelLimits.Name = "myLabelLimits"
        Me.myLabelLimits.Size = New System.Drawing.Size(312, 21)
        Me.myLabelLimits.Text = "Stop seeding"
        '
        'labelInfo
        '
        Me.labelInfo.Location = New System.Drawing.Point(9, 35)
        Me.labelInfo.Name = "labelInfo"
        Me.labelInfo.Size = New System.Drawing.Size(312, 34)
        '
        'labelPercent
        '
        Me.labelPercent.Location = New System.Drawing.Point(9, 78)
        Me.labelPercent.Name = "labelPercent"
        Me.labelPercent.Size = New System.Drawing.Size(200, 17)
        Me.labelPercent.Text = "At percent done (%)"
        '
        'textBoxPercent
        '
        Me.textBoxPercent.Location = New System.Drawing.Point(211, 75)
        Me.textBoxPercent.Name = "textBoxPercent"
        Me.textBoxPercent.Size = New System.Drawing.Size(110, 23)
        Me.textBoxPercent.TabIndex = 0
        '
        'labelBytes
        '
        Me.labelBytes.Location = New System.Drawing.Point(9, 107)
        Me.labelBytes.Name = "labelBytes"
        Me.labelBytes.Size = New System.Drawing.Size(200, 17)
        Me.labelBytes.Text = "After downloading (bytes)"
        '
        'textBoxBytes
        '
        Me.textBoxBytes.Location = New System.Drawing.Point(211, 104)
        Me.textBoxBytes.Name = "textBoxBytes"
        Me.textBoxBytes.Size = New System.Drawing.Size(110, 23)
        Me.textBoxBytes.TabIndex = 1
        '
        'labelMinutes
        '
        Me.labelMinutes.Location = New System.Drawing.Point(9, 136)
        Me.labelMinutes.Name = "labelMinutes"
        Me.labelMinutes.Size = New System.Drawing.Size(200, 17)
        Me.labelMinutes.Text = "After (minutes)"
        '
        'textBoxMinutes
        '
        Me.textBoxMinutes.Location = New System.Drawing.Point(211, 133)
        Me.textBoxMinutes.Name = "textBoxMinutes"
        Me.textBoxMinutes.Size = New System.Drawing.Size(110, 23)
        Me.textBoxMinutes.TabIndex = 2
        '
        'labelNone
        '
        Me.labelNone.ForeColor = System.Drawing.Color.DimGray
        Me.labelNone.Location = New System.Drawing.Point(9, 163)
        Me.labelNone.Name = "labelNone"
        Me.labelNone.Size = New System.Drawing.Size(312, 17)
        Me.labelNone.Text = "0 or empty: no limit"
        '
        'mclOK
        '
        Me.mclOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.mclOK.ForeColor = System.Drawing.Color.DimGray
        Me.mclOK.Image = ImageResources.GetImage05()
        Me.mclOK.Location = New System.Drawing.Point(145, 190)
        Me.mclOK.Name = "mclOK"
        Me.mclOK.Size = New System.Drawing.Size(85, 25)
        Me.mclOK.TabIndex = 3
        Me.mclOK.SetSubtitle(String.Empty)
        Me.mclOK.SetText("OK")
        '
        'mclClose
        '
        Me.mclClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.mclClose.ForeColor = System.Drawing.Color.DimGray
        Me.mclClose.Image = ImageResources.GetImage11()
        Me.mclClose.Location = New System.Drawing.Point(236, 190)
        Me.mclClose.Name = "mclClose"
        Me.mclClose.Size = New System.Drawing.Size(85, 25)
        Me.mclClose.TabIndex = 4
        Me.mclClose.SetSubtitle(String.Empty)
        Me.mclClose.SetText("Cancel")
        '
        'SeedingLimitsForm
        '
        Me.AcceptButton = Me.mclOK
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.CancelButton = Me.mclClose
        Me.ClientSize = New System.Drawing.Size(330, 224)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.myLabelLimits, Me.labelInfo, Me.labelPercent, Me.textBoxPercent, Me.labelBytes, Me.textBoxBytes, Me.labelMinutes, Me.textBoxMinutes, Me.labelNone, Me.mclOK, Me.mclClose})
        Me.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SeedingLimitsForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seeding limits"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents myLabelLimits As StyledLabel
    Friend WithEvents labelInfo As System.Windows.Forms.Label
    Friend WithEvents labelPercent As System.Windows.Forms.Label
    Friend WithEvents textBoxPercent As System.Windows.Forms.TextBox
    Friend WithEvents labelBytes As System.Windows.Forms.Label
    Friend WithEvents textBoxBytes As System.Windows.Forms.TextBox
    Friend WithEvents labelMinutes As System.Windows.Forms.Label
    Friend WithEvents textBoxMinutes As System.Windows.Forms.TextBox
    Friend WithEvents labelNone As System.Windows.Forms.Label
    Friend WithEvents mclOK As GradientButton
    Friend WithEvents mclClose As GradientButton
End Class
