''' <summary>Edits the selected item's speeds, gradual increase and tags.</summary>
Partial Friend NotInheritable Class TorrentPropertiesForm

    ''' <summary>Reused by every GetProperties call; the caller clones it.</summary>
    Private myProperties As New SortedList()

    Friend Sub SetCompleted(ByVal completed As Boolean)
        textBoxDownloadSpeed.Enabled = Not completed
    End Sub

    Friend Function GetProperties() As SortedList
        ValidateSpeeds(Nothing, Nothing)
        myProperties(HashedItem.PropertyUploadSpeed) = CUInt(textBoxUploadSpeed.Text)
        myProperties(HashedItem.PropertyDownloadSpeed) = CUInt(textBoxDownloadSpeed.Text)
        myProperties(HashedItem.PropertyGradualSpeeds) = checkBoxGradualIncrease.Checked
        myProperties(HashedItem.PropertyTags) = textBoxTags.Text
        Return myProperties
    End Function

    Private Sub TorrentPropertiesForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim item As HashedItem = DirectCast(MyProviders.GetForms().MainForm.GetObjectListView().SelectedObject, HashedItem)
        textBoxUploadSpeed.Text = item.tMaxUploadSpeed
        textBoxDownloadSpeed.Text = item.tMaxDownloadSpeed
        checkBoxGradualIncrease.Checked = item.tGradualSpeeds
        textBoxTags.Text = item.tTags
        ValidateSpeeds(Nothing, Nothing)
    End Sub

    Private Sub ValidateSpeeds(ByVal sender As Object, ByVal e As EventArgs) Handles textBoxUploadSpeed.Leave, textBoxDownloadSpeed.Leave
        ClampSpeed(textBoxUploadSpeed, labelUploadSpeedEquals, Limits.MaxUploadSpeed)
        ClampSpeed(textBoxDownloadSpeed, labelDownloadSpeedEquals, Limits.MaxDownloadSpeed)
    End Sub

    ''' <summary>As the main window's limit boxes: empty or not a number gives 0, above the cap gives the cap.</summary>
    Private Shared Sub ClampSpeed(ByVal box As TextBox, ByVal equals As Label, ByVal max As UInt32)
        Try
            If CULng(box.Text) > max Then box.Text = max
        Catch
            box.Text = 0
        End Try
        equals.Text = SystemInfo.FormatByteSize(CULng(box.Text), True)
    End Sub

End Class
