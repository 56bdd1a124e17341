<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DifficultyDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DifficultyDialog))
        Dim TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MyCommandLinkBeginner = New GradientButton()
        Me.MyCommandLinkNormal = New GradientButton()
        Me.MyCommandLinkExpert = New GradientButton()
        Me.mclClose = New GradientButton()
        TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        TableLayoutPanel1.AutoSize = True
        TableLayoutPanel1.ColumnCount = 3
        TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        TableLayoutPanel1.Controls.Add(Me.Label2, 1, 2)
        TableLayoutPanel1.Controls.Add(Me.MyCommandLinkBeginner, 1, 3)
        TableLayoutPanel1.Controls.Add(Me.MyCommandLinkNormal, 1, 4)
        TableLayoutPanel1.Controls.Add(Me.MyCommandLinkExpert, 1, 5)
        TableLayoutPanel1.Controls.Add(Me.mclClose, 1, 6)
        TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel1.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TableLayoutPanel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        TableLayoutPanel1.Name = StringTable.Lookup(421101571)
        TableLayoutPanel1.RowCount = 8
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel1.Size = New System.Drawing.Size(374, 332)
        TableLayoutPanel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        TableLayoutPanel1.SetColumnSpan(Me.Label1, 2)
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(3, 16)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Label1.Name = StringTable.Lookup(421089560)
        Me.Label1.Size = New System.Drawing.Size(348, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = StringTable.Lookup(421114781)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(18, 50)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0, 6, 0, 12)
        Me.Label2.MaximumSize = New System.Drawing.Size(350, 0)
        Me.Label2.Name = StringTable.Lookup(421090031)
        Me.Label2.Size = New System.Drawing.Size(336, 30)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = StringTable.Lookup(421114751)
        '
        'MyCommandLinkBeginner
        '
        Me.MyCommandLinkBeginner.SetAutoSizeText(True)
        Me.MyCommandLinkBeginner.BackColor = System.Drawing.Color.Transparent
        Me.MyCommandLinkBeginner.SetSubtitleColor(System.Drawing.Color.DimGray)
        Me.MyCommandLinkBeginner.SetSubtitleFont(New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!))
        Me.MyCommandLinkBeginner.SetSubtitle(StringTable.Lookup(421115010))
        Me.MyCommandLinkBeginner.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.MyCommandLinkBeginner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyCommandLinkBeginner.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyCommandLinkBeginner.ForeColor = System.Drawing.Color.DodgerBlue
        Me.MyCommandLinkBeginner.Image = CType(resources.GetObject(StringTable.Lookup(421101592)), System.Drawing.Image)
        Me.MyCommandLinkBeginner.Location = New System.Drawing.Point(21, 95)
        Me.MyCommandLinkBeginner.Name = StringTable.Lookup(421102074)
        Me.MyCommandLinkBeginner.Size = New System.Drawing.Size(330, 60)
        Me.MyCommandLinkBeginner.TabIndex = 0
        Me.MyCommandLinkBeginner.SetText(StringTable.Lookup(421115077))
        Me.MyCommandLinkBeginner.UseVisualStyleBackColor = False
        '
        'MyCommandLinkNormal
        '
        Me.MyCommandLinkNormal.SetAutoSizeText(True)
        Me.MyCommandLinkNormal.BackColor = System.Drawing.Color.Transparent
        Me.MyCommandLinkNormal.SetSubtitleColor(System.Drawing.Color.DimGray)
        Me.MyCommandLinkNormal.SetSubtitleFont(New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!))
        Me.MyCommandLinkNormal.SetSubtitle(StringTable.Lookup(421114913))
        Me.MyCommandLinkNormal.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.MyCommandLinkNormal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyCommandLinkNormal.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyCommandLinkNormal.ForeColor = System.Drawing.Color.Green
        Me.MyCommandLinkNormal.Image = CType(resources.GetObject(StringTable.Lookup(421102046)), System.Drawing.Image)
        Me.MyCommandLinkNormal.Location = New System.Drawing.Point(21, 161)
        Me.MyCommandLinkNormal.Name = StringTable.Lookup(421102014)
        Me.MyCommandLinkNormal.Size = New System.Drawing.Size(330, 60)
        Me.MyCommandLinkNormal.TabIndex = 1
        Me.MyCommandLinkNormal.SetText(StringTable.Lookup(421115100))
        Me.MyCommandLinkNormal.UseVisualStyleBackColor = False
        '
        'MyCommandLinkExpert
        '
        Me.MyCommandLinkExpert.SetAutoSizeText(True)
        Me.MyCommandLinkExpert.BackColor = System.Drawing.Color.Transparent
        Me.MyCommandLinkExpert.SetSubtitleColor(System.Drawing.Color.DimGray)
        Me.MyCommandLinkExpert.SetSubtitleFont(New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!))
        Me.MyCommandLinkExpert.SetSubtitle(StringTable.Lookup(421115376))
        Me.MyCommandLinkExpert.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.MyCommandLinkExpert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyCommandLinkExpert.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyCommandLinkExpert.ForeColor = System.Drawing.Color.Black
        Me.MyCommandLinkExpert.Image = CType(resources.GetObject(StringTable.Lookup(421101968)), System.Drawing.Image)
        Me.MyCommandLinkExpert.Location = New System.Drawing.Point(21, 227)
        Me.MyCommandLinkExpert.Name = StringTable.Lookup(421101936)
        Me.MyCommandLinkExpert.Size = New System.Drawing.Size(330, 60)
        Me.MyCommandLinkExpert.TabIndex = 2
        Me.MyCommandLinkExpert.SetText(StringTable.Lookup(421115043))
        Me.MyCommandLinkExpert.UseVisualStyleBackColor = False
        '
        'mclClose
        '
        Me.mclClose.SetAutoSizeText(True)
        Me.mclClose.BackColor = System.Drawing.Color.Transparent
        Me.mclClose.SetSubtitleColor(System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer)))
        Me.mclClose.SetSubtitleFont(New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!))
        Me.mclClose.SetSubtitle(String.Empty)
        Me.mclClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.mclClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.mclClose.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mclClose.ForeColor = System.Drawing.Color.DimGray
        Me.mclClose.Image = ImageResources.GetImage11()
        Me.mclClose.Location = New System.Drawing.Point(264, 293)
        Me.mclClose.Name = StringTable.Lookup(421074973)
        Me.mclClose.Size = New System.Drawing.Size(87, 25)
        Me.mclClose.TabIndex = 3
        Me.mclClose.SetText(StringTable.Lookup(421075426))
        Me.mclClose.UseVisualStyleBackColor = False
        '
        'DifficultyDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(380, 338)
        Me.ControlBox = False
        Me.Controls.Add(TableLayoutPanel1)
        Me.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = StringTable.Lookup(421101898)
        Me.Padding = New System.Windows.Forms.Padding(3)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringTable.Lookup(421101741)
        TableLayoutPanel1.ResumeLayout(False)
        TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyCommandLinkBeginner As GradientButton
    Friend WithEvents MyCommandLinkNormal As GradientButton
    Friend WithEvents MyCommandLinkExpert As GradientButton
    Friend WithEvents mclClose As GradientButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
