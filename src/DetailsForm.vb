''' <summary>Shows one item; its announce URL may be edited, and OK applies it and saves the item.</summary>
Partial Friend NotInheritable Class DetailsForm

    Private myItem As HashedItem

    Friend Sub LoadItem(ByVal item As HashedItem)
        myItem = item
        labelName.Text = item.tName
        labelHash.Text = item.tHash
        labelSize.Text = SystemInfo.FormatByteSize(item.tSize, False)
        labelPieceLength.Text = SystemInfo.FormatByteSize(CULng(item.Torrent.GetPieceLength()), False)
        labelComment.Text = item.Torrent.GetComment()
        labelUploaded.Text = SystemInfo.FormatByteSize(item.tUploaded, False)
        labelDownloaded.Text = SystemInfo.FormatByteSize(item.tDownloaded, False)
        labelLeft.Text = SystemInfo.FormatByteSize(item.tTotalBytesLeft, False)
        textBoxAnnounceUrl.Text = item.Torrent.GetAnnounceUrl()
        listBoxTrackers.Items.Clear()
        Try
            listBoxTrackers.Items.AddRange(item.Torrent.GetTrackers().ToArray())
        Catch
            ' GetTrackers throws when the torrent has no announce-list: none are shown.
        End Try
    End Sub

    Private Sub mclOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mclOK.Click
        myItem.Torrent.SetAnnounceUrl(textBoxAnnounceUrl.Text)
        myItem.SaveState()
    End Sub

End Class
