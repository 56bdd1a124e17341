<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LanguagePickerForm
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
        Me.ObjectListViewLanguages = New BrightIdeasSoftware.ObjectListView()
        Me.OlvColumnFlag = New BrightIdeasSoftware.OLVColumn()
        Me.OlvColumnLanguageName = New BrightIdeasSoftware.OLVColumn()
        Me.OlvColumnAuthor = New BrightIdeasSoftware.OLVColumn()
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.mclOK = New GradientButton()
        Me.mclClose = New GradientButton()
        Dim TableLayoutPanelMain As System.Windows.Forms.TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        TableLayoutPanelMain.SuspendLayout()
        CType(Me.ObjectListViewLanguages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanelMain
        '
        TableLayoutPanelMain.ColumnCount = 3
        TableLayoutPanelMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanelMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        TableLayoutPanelMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        TableLayoutPanelMain.Controls.Add(Me.ObjectListViewLanguages, 0, 0)
        TableLayoutPanelMain.Controls.Add(Me.mclOK, 1, 1)
        TableLayoutPanelMain.Controls.Add(Me.mclClose, 2, 1)
        TableLayoutPanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanelMain.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TableLayoutPanelMain.Location = New System.Drawing.Point(3, 3)
        TableLayoutPanelMain.Name = StringTable.Lookup(421075521)
        TableLayoutPanelMain.RowCount = 2
        TableLayoutPanelMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanelMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanelMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanelMain.Size = New System.Drawing.Size(228, 256)
        TableLayoutPanelMain.TabIndex = 0
        '
        'ObjectListViewLanguages
        '
        Me.ObjectListViewLanguages.AllColumns.Add(Me.OlvColumnFlag)
        Me.ObjectListViewLanguages.AllColumns.Add(Me.OlvColumnLanguageName)
        Me.ObjectListViewLanguages.AllColumns.Add(Me.OlvColumnAuthor)
        Me.ObjectListViewLanguages.AlternateRowBackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ObjectListViewLanguages.BackColor = System.Drawing.Color.White
        Me.ObjectListViewLanguages.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.OlvColumnFlag, Me.OlvColumnLanguageName, Me.OlvColumnAuthor})
        TableLayoutPanelMain.SetColumnSpan(Me.ObjectListViewLanguages, 3)
        Me.ObjectListViewLanguages.Cursor = System.Windows.Forms.Cursors.Default
        Me.ObjectListViewLanguages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ObjectListViewLanguages.EmptyListMsg = String.Empty
        Me.ObjectListViewLanguages.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ObjectListViewLanguages.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ObjectListViewLanguages.FullRowSelect = True
        Me.ObjectListViewLanguages.GroupWithItemCountFormat = String.Empty
        Me.ObjectListViewLanguages.HasCollapsibleGroups = False
        Me.ObjectListViewLanguages.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ObjectListViewLanguages.HeaderUsesThemes = False
        Me.ObjectListViewLanguages.HideSelection = False
        Me.ObjectListViewLanguages.HighlightBackgroundColor = System.Drawing.Color.DodgerBlue
        Me.ObjectListViewLanguages.HighlightForegroundColor = System.Drawing.Color.White
        Me.ObjectListViewLanguages.Location = New System.Drawing.Point(3, 3)
        Me.ObjectListViewLanguages.MultiSelect = False
        Me.ObjectListViewLanguages.Name = StringTable.Lookup(421107404)
        Me.ObjectListViewLanguages.OverlayText.Text = String.Empty
        Me.ObjectListViewLanguages.OwnerDraw = True
        Me.ObjectListViewLanguages.SelectedColumnTint = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ObjectListViewLanguages.ShowGroups = False
        Me.ObjectListViewLanguages.ShowHeaderInAllViews = False
        Me.ObjectListViewLanguages.ShowImagesOnSubItems = True
        Me.ObjectListViewLanguages.ShowItemToolTips = True
        Me.ObjectListViewLanguages.Size = New System.Drawing.Size(222, 219)
        Me.ObjectListViewLanguages.SmallImageList = Me.ImageList
        Me.ObjectListViewLanguages.TabIndex = 26
        Me.ObjectListViewLanguages.UnfocusedHighlightBackgroundColor = System.Drawing.Color.CornflowerBlue
        Me.ObjectListViewLanguages.UnfocusedHighlightForegroundColor = System.Drawing.Color.White
        Me.ObjectListViewLanguages.UseAlternatingBackColors = True
        Me.ObjectListViewLanguages.UseCompatibleStateImageBehavior = False
        Me.ObjectListViewLanguages.UseCustomSelectionColors = True
        Me.ObjectListViewLanguages.View = System.Windows.Forms.View.Details
        '
        'OlvColumnFlag
        '
        Me.OlvColumnFlag.AspectName = StringTable.Lookup(421107362)
        Me.OlvColumnFlag.HeaderTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.OlvColumnFlag.IsEditable = False
        Me.OlvColumnFlag.MaximumWidth = 22
        Me.OlvColumnFlag.MinimumWidth = 22
        Me.OlvColumnFlag.Text = String.Empty
        Me.OlvColumnFlag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.OlvColumnFlag.Width = 22
        '
        'OlvColumnLanguageName
        '
        Me.OlvColumnLanguageName.AspectName = StringTable.Lookup(421076455)
        Me.OlvColumnLanguageName.FillsFreeSpace = True
        Me.OlvColumnLanguageName.GroupWithItemCountFormat = String.Empty
        Me.OlvColumnLanguageName.GroupWithItemCountSingularFormat = String.Empty
        Me.OlvColumnLanguageName.HeaderTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.OlvColumnLanguageName.IsEditable = False
        Me.OlvColumnLanguageName.Text = String.Empty
        Me.OlvColumnLanguageName.ToolTipText = String.Empty
        '
        'OlvColumnAuthor
        '
        Me.OlvColumnAuthor.AspectName = StringTable.Lookup(421085005)
        Me.OlvColumnAuthor.IsEditable = False
        Me.OlvColumnAuthor.Text = String.Empty
        Me.OlvColumnAuthor.Width = 100
        '
        'ImageList
        '
        Me.ImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList.ImageSize = New System.Drawing.Size(16, 11)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'mclOK
        '
        Me.mclOK.SetAutoSizeText(True)
        Me.mclOK.BackColor = System.Drawing.Color.Transparent
        Me.mclOK.SetSubtitleColor(System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer)))
        Me.mclOK.SetSubtitleFont(New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!))
        Me.mclOK.SetSubtitle(String.Empty)
        Me.mclOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.mclOK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mclOK.Enabled = False
        Me.mclOK.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mclOK.ForeColor = System.Drawing.Color.DimGray
        Me.mclOK.Image = ImageResources.GetImage05()
        Me.mclOK.Location = New System.Drawing.Point(84, 228)
        Me.mclOK.Name = StringTable.Lookup(421107383)
        Me.mclOK.Size = New System.Drawing.Size(75, 25)
        Me.mclOK.TabIndex = 24
        Me.mclOK.SetText(StringTable.Lookup(421107387))
        Me.mclOK.UseVisualStyleBackColor = False
        '
        'mclClose
        '
        Me.mclClose.SetAutoSizeText(True)
        Me.mclClose.BackColor = System.Drawing.Color.Transparent
        Me.mclClose.SetSubtitleColor(System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer)))
        Me.mclClose.SetSubtitleFont(New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!))
        Me.mclClose.SetSubtitle(String.Empty)
        Me.mclClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.mclClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mclClose.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mclClose.ForeColor = System.Drawing.Color.DimGray
        Me.mclClose.Image = ImageResources.GetImage11()
        Me.mclClose.Location = New System.Drawing.Point(165, 228)
        Me.mclClose.Name = StringTable.Lookup(421074973)
        Me.mclClose.Size = New System.Drawing.Size(60, 25)
        Me.mclClose.TabIndex = 25
        Me.mclClose.SetText(StringTable.Lookup(421107330))
        Me.mclClose.UseVisualStyleBackColor = False
        '
        'LanguagePickerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(234, 262)
        Me.Controls.Add(TableLayoutPanelMain)
        Me.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(200, 250)
        Me.Name = StringTable.Lookup(421107338)
        Me.Padding = New System.Windows.Forms.Padding(3)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        TableLayoutPanelMain.ResumeLayout(False)
        CType(Me.ObjectListViewLanguages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mclOK As GradientButton
    Friend WithEvents mclClose As GradientButton
    Friend WithEvents ObjectListViewLanguages As BrightIdeasSoftware.ObjectListView
    Friend WithEvents OlvColumnLanguageName As BrightIdeasSoftware.OLVColumn
    Friend WithEvents OlvColumnFlag As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents OlvColumnAuthor As BrightIdeasSoftware.OLVColumn
End Class
