<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutForm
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
        Me.LinkGroupList = New System.Windows.Forms.LinkLabel()
        Me.LinkDeveloper = New System.Windows.Forms.LinkLabel()
        Me.DedicationLabel = New StyledLabel()
        Me.HelpersLabel = New StyledLabel()
        Me.LinkNames = New System.Windows.Forms.LinkLabel()
        Me.LinkSbi = New System.Windows.Forms.LinkLabel()
        Me.LinkIcons = New System.Windows.Forms.LinkLabel()
        Me.AdditionalThanksLabel = New StyledLabel()
        Me.CloseButton = New GradientButton()
        Me.TitleLabel = New StyledLabel()
        Me.LinkHomepage = New System.Windows.Forms.LinkLabel()
        Me.LinkSyncfusion = New System.Windows.Forms.LinkLabel()
        Me.LinkDevExpress = New System.Windows.Forms.LinkLabel()
        Me.LinkHelperSite = New System.Windows.Forms.LinkLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Dim TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
        TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        TableLayoutPanel1.ColumnCount = 1
        TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel1.Controls.Add(Me.LinkGroupList, 0, 6)
        TableLayoutPanel1.Controls.Add(Me.LinkDeveloper, 0, 5)
        TableLayoutPanel1.Controls.Add(Me.DedicationLabel, 0, 1)
        TableLayoutPanel1.Controls.Add(Me.HelpersLabel, 0, 3)
        TableLayoutPanel1.Controls.Add(Me.LinkNames, 0, 2)
        TableLayoutPanel1.Controls.Add(Me.LinkSbi, 0, 12)
        TableLayoutPanel1.Controls.Add(Me.LinkIcons, 0, 4)
        TableLayoutPanel1.Controls.Add(Me.AdditionalThanksLabel, 0, 11)
        TableLayoutPanel1.Controls.Add(Me.CloseButton, 0, 13)
        TableLayoutPanel1.Controls.Add(Me.TitleLabel, 0, 0)
        TableLayoutPanel1.Controls.Add(Me.LinkHomepage, 0, 7)
        TableLayoutPanel1.Controls.Add(Me.LinkSyncfusion, 0, 8)
        TableLayoutPanel1.Controls.Add(Me.LinkDevExpress, 0, 9)
        TableLayoutPanel1.Controls.Add(Me.LinkHelperSite, 0, 10)
        TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TableLayoutPanel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        TableLayoutPanel1.Location = New System.Drawing.Point(10, 10)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 14
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel1.Size = New System.Drawing.Size(254, 332)
        TableLayoutPanel1.TabIndex = 12
        '
        'LinkGroupList
        '
        Me.LinkGroupList.ActiveLinkColor = System.Drawing.Color.DodgerBlue
        Me.LinkGroupList.AutoSize = True
        Me.LinkGroupList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkGroupList.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkGroupList.ForeColor = System.Drawing.Color.Gray
        Me.LinkGroupList.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkGroupList.LinkColor = System.Drawing.Color.RoyalBlue
        Me.LinkGroupList.Location = New System.Drawing.Point(3, 156)
        Me.LinkGroupList.Name = "LinkLabelGroupListView"
        Me.LinkGroupList.Size = New System.Drawing.Size(248, 20)
        Me.LinkGroupList.TabIndex = 33
        Me.LinkGroupList.TabStop = True
        Me.LinkGroupList.Text = "www.iconarchive.com"
        Me.LinkGroupList.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.LinkGroupList, "http://www.iconarchive.com/")
        Me.LinkGroupList.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'LinkDeveloper
        '
        Me.LinkDeveloper.ActiveLinkColor = System.Drawing.Color.DodgerBlue
        Me.LinkDeveloper.AutoSize = True
        Me.LinkDeveloper.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkDeveloper.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkDeveloper.ForeColor = System.Drawing.Color.Gray
        Me.LinkDeveloper.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDeveloper.LinkColor = System.Drawing.Color.RoyalBlue
        Me.LinkDeveloper.Location = New System.Drawing.Point(3, 139)
        Me.LinkDeveloper.Name = "LinkLabelDeveloperIcons"
        Me.LinkDeveloper.Size = New System.Drawing.Size(248, 17)
        Me.LinkDeveloper.TabIndex = 28
        Me.LinkDeveloper.TabStop = True
        Me.LinkDeveloper.Text = "www.smallbusinessicons.com"
        Me.LinkDeveloper.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.LinkDeveloper, "http://www.smallbusinessicons.com/")
        Me.LinkDeveloper.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'DedicationLabel
        '
        Me.DedicationLabel.AutoSize = True
        Me.DedicationLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DedicationLabel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DedicationLabel.ForeColor = System.Drawing.Color.DimGray
        Me.DedicationLabel.Location = New System.Drawing.Point(3, 40)
        Me.DedicationLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.DedicationLabel.Name = "MyLabel1"
        Me.DedicationLabel.Padding = New System.Windows.Forms.Padding(3)
        Me.DedicationLabel.Size = New System.Drawing.Size(248, 21)
        Me.DedicationLabel.TabIndex = 0
        Me.DedicationLabel.Text = "Dedication and Thankyou:"
        Me.DedicationLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HelpersLabel
        '
        Me.HelpersLabel.AutoSize = True
        Me.HelpersLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpersLabel.ForeColor = System.Drawing.Color.DimGray
        Me.HelpersLabel.Location = New System.Drawing.Point(3, 98)
        Me.HelpersLabel.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.HelpersLabel.Name = "MyLabel2"
        Me.HelpersLabel.Padding = New System.Windows.Forms.Padding(3)
        Me.HelpersLabel.Size = New System.Drawing.Size(248, 21)
        Me.HelpersLabel.TabIndex = 1
        Me.HelpersLabel.Text = "Without all of their help, mRatio wouldn't be possible:"
        '
        'LinkNames
        '
        Me.LinkNames.ActiveLinkColor = System.Drawing.Color.DarkGray
        Me.LinkNames.AutoSize = True
        Me.LinkNames.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkNames.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkNames.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LinkNames.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkNames.LinkColor = System.Drawing.Color.RoyalBlue
        Me.LinkNames.Location = New System.Drawing.Point(3, 67)
        Me.LinkNames.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkNames.Name = "LinkLabelNames"
        Me.LinkNames.Size = New System.Drawing.Size(248, 20)
        Me.LinkNames.TabIndex = 2
        Me.LinkNames.TabStop = True
        Me.LinkNames.Text = "Sky_512, Nova_Ray, Quillon"
        Me.LinkNames.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkSbi
        '
        Me.LinkSbi.ActiveLinkColor = System.Drawing.Color.OrangeRed
        Me.LinkSbi.AutoSize = True
        Me.LinkSbi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkSbi.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkSbi.ForeColor = System.Drawing.Color.Gray
        Me.LinkSbi.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkSbi.LinkColor = System.Drawing.Color.DarkOrange
        Me.LinkSbi.Location = New System.Drawing.Point(3, 276)
        Me.LinkSbi.Name = "LinkLabelSBI"
        Me.LinkSbi.Size = New System.Drawing.Size(248, 17)
        Me.LinkSbi.TabIndex = 9
        Me.LinkSbi.TabStop = True
        Me.LinkSbi.Text = "  View Program Updates"
        Me.LinkSbi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LinkSbi.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'LinkIcons
        '
        Me.LinkIcons.ActiveLinkColor = System.Drawing.Color.DodgerBlue
        Me.LinkIcons.AutoSize = True
        Me.LinkIcons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkIcons.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkIcons.ForeColor = System.Drawing.Color.Gray
        Me.LinkIcons.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkIcons.LinkColor = System.Drawing.Color.RoyalBlue
        Me.LinkIcons.Location = New System.Drawing.Point(3, 122)
        Me.LinkIcons.Name = "LinkLabelIcons"
        Me.LinkIcons.Size = New System.Drawing.Size(248, 17)
        Me.LinkIcons.TabIndex = 6
        Me.LinkIcons.TabStop = True
        Me.LinkIcons.Text = "www.famfamfam.com"
        Me.LinkIcons.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.LinkIcons, "http://www.famfamfam.com")
        Me.LinkIcons.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'AdditionalThanksLabel
        '
        Me.AdditionalThanksLabel.AutoSize = True
        Me.AdditionalThanksLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdditionalThanksLabel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdditionalThanksLabel.ForeColor = System.Drawing.Color.DimGray
        Me.AdditionalThanksLabel.Location = New System.Drawing.Point(3, 252)
        Me.AdditionalThanksLabel.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.AdditionalThanksLabel.Name = "MyLabel3"
        Me.AdditionalThanksLabel.Padding = New System.Windows.Forms.Padding(3)
        Me.AdditionalThanksLabel.Size = New System.Drawing.Size(248, 21)
        Me.AdditionalThanksLabel.TabIndex = 7
        Me.AdditionalThanksLabel.Text = "Additional Thanks to:"
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CloseButton.SetAutoSizeText(True)
        Me.CloseButton.BackColor = System.Drawing.Color.Transparent
        Me.CloseButton.SetSubtitleColor(System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer)))
        Me.CloseButton.SetSubtitleFont(New System.Drawing.Font("Segoe UI", 9.0!))
        Me.CloseButton.SetSubtitle(String.Empty)
        Me.CloseButton.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ForeColor = System.Drawing.Color.DimGray
        Me.CloseButton.Image = ImageResources.GetImage11()
        Me.CloseButton.Location = New System.Drawing.Point(87, 304)
        Me.CloseButton.Name = "mclClose"
        Me.CloseButton.Size = New System.Drawing.Size(80, 25)
        Me.CloseButton.TabIndex = 25
        Me.CloseButton.SetText("mRatio")
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TitleLabel.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.DimGray
        Me.TitleLabel.Location = New System.Drawing.Point(3, 3)
        Me.TitleLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.TitleLabel.Name = "MyLabelmRatio"
        Me.TitleLabel.Padding = New System.Windows.Forms.Padding(3)
        Me.TitleLabel.Size = New System.Drawing.Size(248, 31)
        Me.TitleLabel.TabIndex = 26
        Me.TitleLabel.Text = "mRatio"
        '
        'LinkHomepage
        '
        Me.LinkHomepage.ActiveLinkColor = System.Drawing.Color.DimGray
        Me.LinkHomepage.AutoSize = True
        Me.LinkHomepage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkHomepage.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkHomepage.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkHomepage.LinkColor = System.Drawing.Color.Gray
        Me.LinkHomepage.Location = New System.Drawing.Point(3, 176)
        Me.LinkHomepage.Name = "LinkLabel1"
        Me.LinkHomepage.Size = New System.Drawing.Size(248, 17)
        Me.LinkHomepage.TabIndex = 29
        Me.LinkHomepage.TabStop = True
        Me.LinkHomepage.Text = "www.brilefen.com"
        Me.LinkHomepage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkSyncfusion
        '
        Me.LinkSyncfusion.ActiveLinkColor = System.Drawing.Color.DimGray
        Me.LinkSyncfusion.AutoSize = True
        Me.LinkSyncfusion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkSyncfusion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkSyncfusion.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkSyncfusion.LinkColor = System.Drawing.Color.Gray
        Me.LinkSyncfusion.Location = New System.Drawing.Point(3, 193)
        Me.LinkSyncfusion.Name = "LinkLabel2"
        Me.LinkSyncfusion.Size = New System.Drawing.Size(248, 17)
        Me.LinkSyncfusion.TabIndex = 30
        Me.LinkSyncfusion.TabStop = True
        Me.LinkSyncfusion.Text = "www.syncfusion.com"
        Me.LinkSyncfusion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkDevExpress
        '
        Me.LinkDevExpress.ActiveLinkColor = System.Drawing.Color.DimGray
        Me.LinkDevExpress.AutoSize = True
        Me.LinkDevExpress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkDevExpress.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkDevExpress.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDevExpress.LinkColor = System.Drawing.Color.Gray
        Me.LinkDevExpress.Location = New System.Drawing.Point(3, 210)
        Me.LinkDevExpress.Name = "LinkLabel3"
        Me.LinkDevExpress.Size = New System.Drawing.Size(248, 17)
        Me.LinkDevExpress.TabIndex = 31
        Me.LinkDevExpress.TabStop = True
        Me.LinkDevExpress.Text = "www.devexpress.com"
        Me.LinkDevExpress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkHelperSite
        '
        Me.LinkHelperSite.ActiveLinkColor = System.Drawing.Color.DimGray
        Me.LinkHelperSite.AutoSize = True
        Me.LinkHelperSite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkHelperSite.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkHelperSite.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkHelperSite.LinkColor = System.Drawing.Color.Gray
        Me.LinkHelperSite.Location = New System.Drawing.Point(3, 227)
        Me.LinkHelperSite.Name = "LinkLabel4"
        Me.LinkHelperSite.Size = New System.Drawing.Size(248, 17)
        Me.LinkHelperSite.TabIndex = 32
        Me.LinkHelperSite.TabStop = True
        Me.LinkHelperSite.Text = "www.helper-site.example"
        Me.LinkHelperSite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolTip
        '
        Me.ToolTip.AutoPopDelay = 15000
        Me.ToolTip.InitialDelay = 500
        Me.ToolTip.ReshowDelay = 100
        Me.ToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip.ToolTipTitle = "More Information:"
        '
        'AboutForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(274, 420)
        Me.Controls.Add(TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutForm"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        TableLayoutPanel1.ResumeLayout(False)
        TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LinkIcons As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkSbi As System.Windows.Forms.LinkLabel
    Friend WithEvents DedicationLabel As StyledLabel
    Friend WithEvents HelpersLabel As StyledLabel
    Friend WithEvents LinkNames As System.Windows.Forms.LinkLabel
    Friend WithEvents AdditionalThanksLabel As StyledLabel
    Friend WithEvents TitleLabel As StyledLabel
    Friend WithEvents LinkDeveloper As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents LinkHomepage As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkSyncfusion As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkDevExpress As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkHelperSite As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkGroupList As System.Windows.Forms.LinkLabel
    Friend WithEvents CloseButton As GradientButton
End Class
