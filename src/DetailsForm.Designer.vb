<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DetailsForm
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Dim Label1 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label2 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label3 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label4 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label5 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label6 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label7 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label8 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label9 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label10 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Me.myLabelTorrent = New StyledLabel()
        Me.myLabelTransfer = New StyledLabel()
        Me.myLabelTrackers = New StyledLabel()
        Me.labelName = New System.Windows.Forms.Label()
        Me.labelHash = New System.Windows.Forms.Label()
        Me.labelSize = New System.Windows.Forms.Label()
        Me.labelPieceLength = New System.Windows.Forms.Label()
        Me.labelComment = New System.Windows.Forms.Label()
        Me.labelUploaded = New System.Windows.Forms.Label()
        Me.labelDownloaded = New System.Windows.Forms.Label()
        Me.labelLeft = New System.Windows.Forms.Label()
        Me.textBoxAnnounceUrl = New System.Windows.Forms.TextBox()
        Me.listBoxTrackers = New System.Windows.Forms.ListBox()
        Me.mclOK = New GradientButton()
        Me.mclClose = New GradientButton()
        Me.SuspendLayout()
        '
        'myLabelTorrent
        '
        Me.myLabelTorrent.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Bold)
        Me.myLabelTorrent.ForeColor = System.Drawing.Color.DimGray
        Me.myLabelTorrent.Location = New System.Drawing.Point(9, 9)
        Me.myLabelTorrent.Name = "myLabelTorrent"
        Me.myLabelTorrent.Size = New System.Drawing.Size(442, 21)
        Me.myLabelTorrent.Text = "Torrent"
        '
        'Label1
        '
        Label1.Location = New System.Drawing.Point(9, 36)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(110, 17)
        Label1.Text = "Name"
        '
        'labelName
        '
        Me.labelName.AutoEllipsis = True
        Me.labelName.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Bold)
        Me.labelName.ForeColor = System.Drawing.Color.DimGray
        Me.labelName.Location = New System.Drawing.Point(121, 36)
        Me.labelName.Name = "labelName"
        Me.labelName.Size = New System.Drawing.Size(330, 17)
        '
        'Label2
        '
        Label2.Location = New System.Drawing.Point(9, 57)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(110, 17)
        Label2.Text = "Hash"
        '
        'labelHash
        '
        Me.labelHash.AutoEllipsis = True
        Me.labelHash.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Bold)
        Me.labelHash.ForeColor = System.Drawing.Color.DimGray
        Me.labelHash.Location = New System.Drawing.Point(121, 57)
        Me.labelHash.Name = "labelHash"
        Me.labelHash.Size = New System.Drawing.Size(330, 17)
        '
        'Label3
        '
        Label3.Location = New System.Drawing.Point(9, 78)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(110, 17)
        Label3.Text = "Size"
        '
        'labelSize
        '
        Me.labelSize.AutoEllipsis = True
        Me.labelSize.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Bold)
        Me.labelSize.ForeColor = System.Drawing.Color.DimGray
        Me.labelSize.Location = New System.Drawing.Point(121, 78)
        Me.labelSize.Name = "labelSize"
        Me.labelSize.Size = New System.Drawing.Size(330, 17)
        '
        'Label4
        '
        Label4.Location = New System.Drawing.Point(9, 99)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(110, 17)
        Label4.Text = "Piece length"
        '
        'labelPieceLength
        '
        Me.labelPieceLength.AutoEllipsis = True
        Me.labelPieceLength.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Bold)
        Me.labelPieceLength.ForeColor = System.Drawing.Color.DimGray
        Me.labelPieceLength.Location = New System.Drawing.Point(121, 99)
        Me.labelPieceLength.Name = "labelPieceLength"
        Me.labelPieceLength.Size = New System.Drawing.Size(330, 17)
        '
        'Label5
        '
        Label5.Location = New System.Drawing.Point(9, 120)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(110, 17)
        Label5.Text = "Comment"
        '
        'labelComment
        '
        Me.labelComment.AutoEllipsis = True
        Me.labelComment.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Bold)
        Me.labelComment.ForeColor = System.Drawing.Color.DimGray
        Me.labelComment.Location = New System.Drawing.Point(121, 120)
        Me.labelComment.Name = "labelComment"
        Me.labelComment.Size = New System.Drawing.Size(330, 17)
        '
        'myLabelTransfer
        '
        Me.myLabelTransfer.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Bold)
        Me.myLabelTransfer.ForeColor = System.Drawing.Color.DimGray
        Me.myLabelTransfer.Location = New System.Drawing.Point(9, 147)
        Me.myLabelTransfer.Name = "myLabelTransfer"
        Me.myLabelTransfer.Size = New System.Drawing.Size(442, 21)
        Me.myLabelTransfer.Text = "Transfer"
        '
        'Label6
        '
        Label6.Location = New System.Drawing.Point(9, 174)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(110, 17)
        Label6.Text = "Uploaded"
        '
        'labelUploaded
        '
        Me.labelUploaded.AutoEllipsis = True
        Me.labelUploaded.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Bold)
        Me.labelUploaded.ForeColor = System.Drawing.Color.DimGray
        Me.labelUploaded.Location = New System.Drawing.Point(121, 174)
        Me.labelUploaded.Name = "labelUploaded"
        Me.labelUploaded.Size = New System.Drawing.Size(330, 17)
        '
        'Label7
        '
        Label7.Location = New System.Drawing.Point(9, 195)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(110, 17)
        Label7.Text = "Downloaded"
        '
        'labelDownloaded
        '
        Me.labelDownloaded.AutoEllipsis = True
        Me.labelDownloaded.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Bold)
        Me.labelDownloaded.ForeColor = System.Drawing.Color.DimGray
        Me.labelDownloaded.Location = New System.Drawing.Point(121, 195)
        Me.labelDownloaded.Name = "labelDownloaded"
        Me.labelDownloaded.Size = New System.Drawing.Size(330, 17)
        '
        'Label8
        '
        Label8.Location = New System.Drawing.Point(9, 216)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(110, 17)
        Label8.Text = "Left"
        '
        'labelLeft
        '
        Me.labelLeft.AutoEllipsis = True
        Me.labelLeft.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Bold)
        Me.labelLeft.ForeColor = System.Drawing.Color.DimGray
        Me.labelLeft.Location = New System.Drawing.Point(121, 216)
        Me.labelLeft.Name = "labelLeft"
        Me.labelLeft.Size = New System.Drawing.Size(330, 17)
        '
        'myLabelTrackers
        '
        Me.myLabelTrackers.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!, System.Drawing.FontStyle.Bold)
        Me.myLabelTrackers.ForeColor = System.Drawing.Color.DimGray
        Me.myLabelTrackers.Location = New System.Drawing.Point(9, 243)
        Me.myLabelTrackers.Name = "myLabelTrackers"
        Me.myLabelTrackers.Size = New System.Drawing.Size(442, 21)
        Me.myLabelTrackers.Text = "Trackers"
        '
        'Label9
        '
        Label9.Location = New System.Drawing.Point(9, 273)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(110, 17)
        Label9.Text = "Announce URL"
        '
        'textBoxAnnounceUrl
        '
        Me.textBoxAnnounceUrl.Location = New System.Drawing.Point(121, 270)
        Me.textBoxAnnounceUrl.Name = "textBoxAnnounceUrl"
        Me.textBoxAnnounceUrl.Size = New System.Drawing.Size(330, 23)
        Me.textBoxAnnounceUrl.TabIndex = 0
        '
        'Label10
        '
        Label10.Location = New System.Drawing.Point(9, 302)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(110, 17)
        Label10.Text = "All trackers"
        '
        'listBoxTrackers
        '
        Me.listBoxTrackers.Location = New System.Drawing.Point(121, 299)
        Me.listBoxTrackers.Name = "listBoxTrackers"
        Me.listBoxTrackers.Size = New System.Drawing.Size(330, 64)
        Me.listBoxTrackers.TabIndex = 1
        '
        'mclOK
        '
        Me.mclOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.mclOK.ForeColor = System.Drawing.Color.DimGray
        Me.mclOK.Image = ImageResources.GetImage05()
        Me.mclOK.Location = New System.Drawing.Point(275, 373)
        Me.mclOK.Name = "mclOK"
        Me.mclOK.Size = New System.Drawing.Size(85, 25)
        Me.mclOK.TabIndex = 2
        Me.mclOK.SetSubtitle(String.Empty)
        Me.mclOK.SetText("OK")
        '
        'mclClose
        '
        Me.mclClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.mclClose.ForeColor = System.Drawing.Color.DimGray
        Me.mclClose.Image = ImageResources.GetImage11()
        Me.mclClose.Location = New System.Drawing.Point(366, 373)
        Me.mclClose.Name = "mclClose"
        Me.mclClose.Size = New System.Drawing.Size(85, 25)
        Me.mclClose.TabIndex = 3
        Me.mclClose.SetSubtitle(String.Empty)
        Me.mclClose.SetText("Cancel")
        '
        'DetailsForm
        '
        Me.AcceptButton = Me.mclOK
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.CancelButton = Me.mclClose
        Me.ClientSize = New System.Drawing.Size(460, 407)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.myLabelTorrent, Me.myLabelTransfer, Me.myLabelTrackers, Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8, Label9, Label10, Me.labelName, Me.labelHash, Me.labelSize, Me.labelPieceLength, Me.labelComment, Me.labelUploaded, Me.labelDownloaded, Me.labelLeft, Me.textBoxAnnounceUrl, Me.listBoxTrackers, Me.mclOK, Me.mclClose})
        Me.Font = New System.Drawing.Font(StringTable.Lookup(421074483), 9.0!)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DetailsForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Torrent details"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents myLabelTorrent As StyledLabel
    Friend WithEvents myLabelTransfer As StyledLabel
    Friend WithEvents myLabelTrackers As StyledLabel
    Friend WithEvents labelName As System.Windows.Forms.Label
    Friend WithEvents labelHash As System.Windows.Forms.Label
    Friend WithEvents labelSize As System.Windows.Forms.Label
    Friend WithEvents labelPieceLength As System.Windows.Forms.Label
    Friend WithEvents labelComment As System.Windows.Forms.Label
    Friend WithEvents labelUploaded As System.Windows.Forms.Label
    Friend WithEvents labelDownloaded As System.Windows.Forms.Label
    Friend WithEvents labelLeft As System.Windows.Forms.Label
    Friend WithEvents textBoxAnnounceUrl As System.Windows.Forms.TextBox
    Friend WithEvents listBoxTrackers As System.Windows.Forms.ListBox
    Friend WithEvents mclOK As GradientButton
    Friend WithEvents mclClose As GradientButton
End Class
