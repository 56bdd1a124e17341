<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StatsForm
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
        Me.LabelTotalUpload = New System.Windows.Forms.Label()
        Me.LabelTotalDownload = New System.Windows.Forms.Label()
        Me.LabelTotalRatio = New System.Windows.Forms.Label()
        Me.LabelRunningTime = New System.Windows.Forms.Label()
        Me.LabelLaunches = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Dim TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.mclClose = New GradientButton()
        Me.MyLabelMainWindow = New StyledLabel()
        TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelTotalUpload
        '
        Me.LabelTotalUpload.AutoSize = True
        Me.LabelTotalUpload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelTotalUpload.Font = New System.Drawing.Font(modGraphics.DefaultFont.Name, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalUpload.ForeColor = System.Drawing.Color.DimGray
        Me.LabelTotalUpload.Location = New System.Drawing.Point(130, 36)
        Me.LabelTotalUpload.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelTotalUpload.Name = "LabelTotalUpload"
        Me.LabelTotalUpload.Size = New System.Drawing.Size(78, 15)
        Me.LabelTotalUpload.TabIndex = 6
        Me.LabelTotalUpload.Text = "Text"
        Me.LabelTotalUpload.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelTotalDownload
        '
        Me.LabelTotalDownload.AutoSize = True
        Me.LabelTotalDownload.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotalDownload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelTotalDownload.Font = New System.Drawing.Font(modGraphics.DefaultFont.Name, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalDownload.ForeColor = System.Drawing.Color.DimGray
        Me.LabelTotalDownload.Location = New System.Drawing.Point(130, 57)
        Me.LabelTotalDownload.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelTotalDownload.Name = "LabelTotalDownload"
        Me.LabelTotalDownload.Size = New System.Drawing.Size(78, 15)
        Me.LabelTotalDownload.TabIndex = 7
        Me.LabelTotalDownload.Text = "Text"
        Me.LabelTotalDownload.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelTotalRatio
        '
        Me.LabelTotalRatio.AutoSize = True
        Me.LabelTotalRatio.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotalRatio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelTotalRatio.Font = New System.Drawing.Font(modGraphics.DefaultFont.Name, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalRatio.ForeColor = System.Drawing.Color.DimGray
        Me.LabelTotalRatio.Location = New System.Drawing.Point(130, 78)
        Me.LabelTotalRatio.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelTotalRatio.Name = "LabelTotalRatio"
        Me.LabelTotalRatio.Size = New System.Drawing.Size(78, 15)
        Me.LabelTotalRatio.TabIndex = 8
        Me.LabelTotalRatio.Text = "Text"
        Me.LabelTotalRatio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelRunningTime
        '
        Me.LabelRunningTime.AutoSize = True
        Me.LabelRunningTime.BackColor = System.Drawing.Color.Transparent
        Me.LabelRunningTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelRunningTime.Font = New System.Drawing.Font(modGraphics.DefaultFont.Name, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRunningTime.ForeColor = System.Drawing.Color.DimGray
        Me.LabelRunningTime.Location = New System.Drawing.Point(130, 99)
        Me.LabelRunningTime.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelRunningTime.Name = "LabelRunningTime"
        Me.LabelRunningTime.Size = New System.Drawing.Size(78, 15)
        Me.LabelRunningTime.TabIndex = 9
        Me.LabelRunningTime.Text = "Text"
        Me.LabelRunningTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelLaunches
        '
        Me.LabelLaunches.AutoSize = True
        Me.LabelLaunches.BackColor = System.Drawing.Color.Transparent
        Me.LabelLaunches.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelLaunches.Font = New System.Drawing.Font(modGraphics.DefaultFont.Name, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLaunches.ForeColor = System.Drawing.Color.DimGray
        Me.LabelLaunches.Location = New System.Drawing.Point(130, 120)
        Me.LabelLaunches.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelLaunches.Name = "LabelLaunches"
        Me.LabelLaunches.Size = New System.Drawing.Size(78, 15)
        Me.LabelLaunches.TabIndex = 10
        Me.LabelLaunches.Text = "Text"
        Me.LabelLaunches.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font(modGraphics.DefaultFont.Name, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(9, 36)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Total Uploaded"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font(modGraphics.DefaultFont.Name, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(9, 57)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Total Downloaded"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font(modGraphics.DefaultFont.Name, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(9, 78)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 15)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Total Ratio"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font(modGraphics.DefaultFont.Name, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(9, 99)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Running Time"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font(modGraphics.DefaultFont.Name, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(9, 120)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(115, 15)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Total Launches"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel1
        '
        TableLayoutPanel1.AutoSize = True
        TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        TableLayoutPanel1.ColumnCount = 4
        TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel1.Controls.Add(Me.Label1, 1, 2)
        TableLayoutPanel1.Controls.Add(Me.LabelLaunches, 2, 6)
        TableLayoutPanel1.Controls.Add(Me.LabelTotalUpload, 2, 2)
        TableLayoutPanel1.Controls.Add(Me.Label5, 1, 6)
        TableLayoutPanel1.Controls.Add(Me.LabelRunningTime, 2, 5)
        TableLayoutPanel1.Controls.Add(Me.Label2, 1, 3)
        TableLayoutPanel1.Controls.Add(Me.LabelTotalRatio, 2, 4)
        TableLayoutPanel1.Controls.Add(Me.Label4, 1, 5)
        TableLayoutPanel1.Controls.Add(Me.LabelTotalDownload, 2, 3)
        TableLayoutPanel1.Controls.Add(Me.Label3, 1, 4)
        TableLayoutPanel1.Controls.Add(Me.mclClose, 0, 8)
        TableLayoutPanel1.Controls.Add(Me.MyLabelMainWindow, 1, 1)
        TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel1.Font = New System.Drawing.Font(modGraphics.DefaultFont.Name, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TableLayoutPanel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 10
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel1.Size = New System.Drawing.Size(218, 186)
        TableLayoutPanel1.TabIndex = 11
        '
        'mclClose
        '
        Me.mclClose.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.mclClose.SetAutoSizeText(True)
        Me.mclClose.BackColor = System.Drawing.Color.Transparent
        TableLayoutPanel1.SetColumnSpan(Me.mclClose, 4)
        Me.mclClose.SetSubtitleColor(System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer)))
        Me.mclClose.SetSubtitleFont(New System.Drawing.Font(modGraphics.DefaultFont.Name, 9.0!))
        Me.mclClose.SetSubtitle(String.Empty)
        Me.mclClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.mclClose.Font = New System.Drawing.Font(modGraphics.DefaultFont.Name, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mclClose.ForeColor = System.Drawing.Color.DimGray
        Me.mclClose.Image = ImageResources.GetImage11()
        Me.mclClose.Location = New System.Drawing.Point(66, 151)
        Me.mclClose.Name = "mclClose"
        Me.mclClose.Size = New System.Drawing.Size(85, 25)
        Me.mclClose.TabIndex = 26
        Me.mclClose.SetText("Close")
        Me.mclClose.UseVisualStyleBackColor = False
        '
        'MyLabelMainWindow
        '
        Me.MyLabelMainWindow.AutoSize = True
        TableLayoutPanel1.SetColumnSpan(Me.MyLabelMainWindow, 2)
        Me.MyLabelMainWindow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyLabelMainWindow.Font = New System.Drawing.Font(modGraphics.DefaultFont.Name, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyLabelMainWindow.ForeColor = System.Drawing.Color.DimGray
        Me.MyLabelMainWindow.Location = New System.Drawing.Point(9, 9)
        Me.MyLabelMainWindow.Margin = New System.Windows.Forms.Padding(3)
        Me.MyLabelMainWindow.Name = "MyLabelMainWindol"
        Me.MyLabelMainWindow.Padding = New System.Windows.Forms.Padding(3)
        Me.MyLabelMainWindow.Size = New System.Drawing.Size(199, 21)
        Me.MyLabelMainWindow.TabIndex = 27
        Me.MyLabelMainWindow.Text = "Shared Statistics"
        '
        'StatsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(224, 192)
        Me.Controls.Add(TableLayoutPanel1)
        Me.Font = New System.Drawing.Font(modGraphics.DefaultFont.Name, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SharedStats"
        Me.Padding = New System.Windows.Forms.Padding(3)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        TableLayoutPanel1.ResumeLayout(False)
        TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelTotalUpload As System.Windows.Forms.Label
    Friend WithEvents LabelTotalDownload As System.Windows.Forms.Label
    Friend WithEvents LabelTotalRatio As System.Windows.Forms.Label
    Friend WithEvents LabelRunningTime As System.Windows.Forms.Label
    Friend WithEvents LabelLaunches As System.Windows.Forms.Label
    Friend WithEvents mclClose As GradientButton
    Friend WithEvents MyLabelMainWindow As StyledLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
