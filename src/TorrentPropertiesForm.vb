''' <summary>Edits the selected item's speeds, gradual increase and tags.</summary>
Partial Friend NotInheritable Class TorrentPropertiesForm

    ''' <summary>Reused by every GetProperties call; the caller clones it.</summary>
    Private myProperties As New SortedList()

    ''' <summary>
    ''' Only disables the box; its text remains and GetProperties still reads it.
    ''' </summary>
    Friend Sub SetCompleted(ByVal completed As Boolean)
        textBoxDownloadSpeed.Enabled = Not completed
    End Sub

    ''' <summary>
    ''' Validation runs first so both boxes hold capped numbers; otherwise CUInt would throw on text
    ''' such as "fast".
    ''' </summary>
    Friend Function GetProperties() As SortedList
        ValidateSpeeds(Nothing, Nothing)
        myProperties(HashedItem.PropertyUploadSpeed) = CUInt(textBoxUploadSpeed.Text)
        myProperties(HashedItem.PropertyDownloadSpeed) = CUInt(textBoxDownloadSpeed.Text)
        myProperties(HashedItem.PropertyGradualSpeeds) = checkBoxGradualIncrease.Checked
        myProperties(HashedItem.PropertyTags) = textBoxTags.Text
        Return myProperties
    End Function

    Private Sub TorrentPropertiesForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Expects exactly one row selected in the main list before the dialog loads; otherwise
        ' SelectedObject is Nothing.
        Dim item As HashedItem = DirectCast(My.Forms.MainForm.GetObjectListView().SelectedObject, HashedItem)
        textBoxUploadSpeed.Text = item.tMaxUploadSpeed
        textBoxDownloadSpeed.Text = item.tMaxDownloadSpeed
        checkBoxGradualIncrease.Checked = item.tGradualSpeeds
        textBoxTags.Text = item.tTags
        ' Runs at load so the equals labels show the converted speeds before any box loses focus.
        ValidateSpeeds(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Leaving either box revalidates both, rewriting bad or oversized text in place.
    ''' </summary>
    Private Sub ValidateSpeeds(ByVal sender As Object, ByVal e As EventArgs) Handles textBoxUploadSpeed.Leave, textBoxDownloadSpeed.Leave
        Limits.LimitSpeed(textBoxUploadSpeed, labelUploadSpeedEquals, Limits.MaxUploadSpeed)
        Limits.LimitSpeed(textBoxDownloadSpeed, labelDownloadSpeedEquals, Limits.MaxDownloadSpeed)
    End Sub

End Class
