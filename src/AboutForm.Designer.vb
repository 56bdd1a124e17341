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
        Me.ProductLabel = New StyledLabel()
        Me.VersionLabel = New StyledLabel()
        Me.LinkWebsite = New System.Windows.Forms.LinkLabel()
        Me.LinkSbi = New System.Windows.Forms.LinkLabel()
        Me.LinkIcons = New System.Windows.Forms.LinkLabel()
        Me.CompanyLabel = New StyledLabel()
        Me.CloseButton = New GradientButton()
        Me.TitleLabel = New StyledLabel()
        Me.LinkHelp = New System.Windows.Forms.LinkLabel()
        Me.LinkSupport = New System.Windows.Forms.LinkLabel()
        Me.LinkForums = New System.Windows.Forms.LinkLabel()
        Me.LinkDocs = New System.Windows.Forms.LinkLabel()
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
        TableLayoutPanel1.Controls.Add(Me.ProductLabel, 0, 1)
        TableLayoutPanel1.Controls.Add(Me.VersionLabel, 0, 3)
        TableLayoutPanel1.Controls.Add(Me.LinkWebsite, 0, 2)
        TableLayoutPanel1.Controls.Add(Me.LinkSbi, 0, 12)
        TableLayoutPanel1.Controls.Add(Me.LinkIcons, 0, 4)
        TableLayoutPanel1.Controls.Add(Me.CompanyLabel, 0, 11)
        TableLayoutPanel1.Controls.Add(Me.CloseButton, 0, 13)
        TableLayoutPanel1.Controls.Add(Me.TitleLabel, 0, 0)
        TableLayoutPanel1.Controls.Add(Me.LinkHelp, 0, 7)
        TableLayoutPanel1.Controls.Add(Me.LinkSupport, 0, 8)
        TableLayoutPanel1.Controls.Add(Me.LinkForums, 0, 9)
        TableLayoutPanel1.Controls.Add(Me.LinkDocs, 0, 10)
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
        'ProductLabel
        '
        Me.ProductLabel.AutoSize = True
        Me.ProductLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProductLabel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProductLabel.ForeColor = System.Drawing.Color.DimGray
        Me.ProductLabel.Location = New System.Drawing.Point(3, 40)
        Me.ProductLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.ProductLabel.Name = "MyLabel1"
        Me.ProductLabel.Padding = New System.Windows.Forms.Padding(3)
        Me.ProductLabel.Size = New System.Drawing.Size(248, 21)
        Me.ProductLabel.TabIndex = 0
        Me.ProductLabel.Text = "Dedication and Thankyou:"
        Me.ProductLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VersionLabel
        '
        Me.VersionLabel.AutoSize = True
        Me.VersionLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VersionLabel.ForeColor = System.Drawing.Color.DimGray
        Me.VersionLabel.Location = New System.Drawing.Point(3, 98)
        Me.VersionLabel.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.VersionLabel.Name = "MyLabel2"
        Me.VersionLabel.Padding = New System.Windows.Forms.Padding(3)
        Me.VersionLabel.Size = New System.Drawing.Size(248, 21)
        Me.VersionLabel.TabIndex = 1
        Me.VersionLabel.Text = "Without all of their help, mRatio wouldn't be possible:"
        '
        'LinkWebsite
        '
        Me.LinkWebsite.ActiveLinkColor = System.Drawing.Color.DarkGray
        Me.LinkWebsite.AutoSize = True
        Me.LinkWebsite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkWebsite.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkWebsite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LinkWebsite.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkWebsite.LinkColor = System.Drawing.Color.RoyalBlue
        Me.LinkWebsite.Location = New System.Drawing.Point(3, 67)
        Me.LinkWebsite.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkWebsite.Name = "LinkLabelNames"
        Me.LinkWebsite.Size = New System.Drawing.Size(248, 20)
        Me.LinkWebsite.TabIndex = 2
        Me.LinkWebsite.TabStop = True
        Me.LinkWebsite.Text = "Sky_512, Nova_Ray, Quillon"
        Me.LinkWebsite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'CompanyLabel
        '
        Me.CompanyLabel.AutoSize = True
        Me.CompanyLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CompanyLabel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompanyLabel.ForeColor = System.Drawing.Color.DimGray
        Me.CompanyLabel.Location = New System.Drawing.Point(3, 252)
        Me.CompanyLabel.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.CompanyLabel.Name = "MyLabel3"
        Me.CompanyLabel.Padding = New System.Windows.Forms.Padding(3)
        Me.CompanyLabel.Size = New System.Drawing.Size(248, 21)
        Me.CompanyLabel.TabIndex = 7
        Me.CompanyLabel.Text = "Additional Thanks to:"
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
        'LinkHelp
        '
        Me.LinkHelp.ActiveLinkColor = System.Drawing.Color.DimGray
        Me.LinkHelp.AutoSize = True
        Me.LinkHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkHelp.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkHelp.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkHelp.LinkColor = System.Drawing.Color.Gray
        Me.LinkHelp.Location = New System.Drawing.Point(3, 176)
        Me.LinkHelp.Name = "LinkLabel1"
        Me.LinkHelp.Size = New System.Drawing.Size(248, 17)
        Me.LinkHelp.TabIndex = 29
        Me.LinkHelp.TabStop = True
        Me.LinkHelp.Text = "www.brilefen.com"
        Me.LinkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkSupport
        '
        Me.LinkSupport.ActiveLinkColor = System.Drawing.Color.DimGray
        Me.LinkSupport.AutoSize = True
        Me.LinkSupport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkSupport.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkSupport.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkSupport.LinkColor = System.Drawing.Color.Gray
        Me.LinkSupport.Location = New System.Drawing.Point(3, 193)
        Me.LinkSupport.Name = "LinkLabel2"
        Me.LinkSupport.Size = New System.Drawing.Size(248, 17)
        Me.LinkSupport.TabIndex = 30
        Me.LinkSupport.TabStop = True
        Me.LinkSupport.Text = "www.syncfusion.com"
        Me.LinkSupport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkForums
        '
        Me.LinkForums.ActiveLinkColor = System.Drawing.Color.DimGray
        Me.LinkForums.AutoSize = True
        Me.LinkForums.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkForums.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkForums.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkForums.LinkColor = System.Drawing.Color.Gray
        Me.LinkForums.Location = New System.Drawing.Point(3, 210)
        Me.LinkForums.Name = "LinkLabel3"
        Me.LinkForums.Size = New System.Drawing.Size(248, 17)
        Me.LinkForums.TabIndex = 31
        Me.LinkForums.TabStop = True
        Me.LinkForums.Text = "www.devexpress.com"
        Me.LinkForums.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkDocs
        '
        Me.LinkDocs.ActiveLinkColor = System.Drawing.Color.DimGray
        Me.LinkDocs.AutoSize = True
        Me.LinkDocs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkDocs.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkDocs.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDocs.LinkColor = System.Drawing.Color.Gray
        Me.LinkDocs.Location = New System.Drawing.Point(3, 227)
        Me.LinkDocs.Name = "LinkLabel4"
        Me.LinkDocs.Size = New System.Drawing.Size(248, 17)
        Me.LinkDocs.TabIndex = 32
        Me.LinkDocs.TabStop = True
        Me.LinkDocs.Text = "www.helper-site.example"
        Me.LinkDocs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
    Friend WithEvents ProductLabel As StyledLabel
    Friend WithEvents VersionLabel As StyledLabel
    Friend WithEvents LinkWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents CompanyLabel As StyledLabel
    Friend WithEvents TitleLabel As StyledLabel
    Friend WithEvents LinkDeveloper As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents LinkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkSupport As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkForums As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkDocs As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkGroupList As System.Windows.Forms.LinkLabel
    Friend WithEvents CloseButton As GradientButton
End Class
