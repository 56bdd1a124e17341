Partial Friend NotInheritable Class StatsForm

    Private mRunningTime As UInteger = 0

    Friend Function GetRunningTime() As UInteger
        Return mRunningTime
    End Function

    Friend Sub SetRunningTime(value As UInteger)
        If mRunningTime <> value Then
            mRunningTime = value
            If Me.Visible Then
                LabelRunningTime.Text = SystemInfo.FormatUptime(mRunningTime)
            End If
        End If
    End Sub

    Friend Sub SetLaunches(value As UInteger)
        If value = 1 Then
            LabelLaunches.Text = CStr(value)
        Else
            LabelLaunches.Text = CStr(value)
        End If
    End Sub

    Private Sub StatsForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LabelTotalUpload.Text = SystemInfo.FormatByteSize(CULng(SettingsStore2.SettingsStore.GetValue(TotalUploadedBytes)), False)
        LabelTotalDownload.Text = SystemInfo.FormatByteSize(CULng(SettingsStore2.SettingsStore.GetValue(TotalDownloadedBytes)), False)
        ' Zero downloaded bytes shows n.a. instead of dividing by zero; otherwise the ratio is
        ' uploaded over downloaded, rounded to three places, e.g. 2500 / 1000 gives 2.5.
        If CDbl(SettingsStore2.SettingsStore.GetValue(TotalDownloadedBytes)) > 0 Then
            LabelTotalRatio.Text = CStr(Math.Round(CDbl(SettingsStore2.SettingsStore.GetValue(TotalUploadedBytes)) / CDbl(SettingsStore2.SettingsStore.GetValue(TotalDownloadedBytes)), 3))
        Else
            LabelTotalRatio.Text = "n.a."
        End If

        ' Catches up on running time set while the form was hidden, since SetRunningTime skips the
        ' label then.
        LabelRunningTime.Text = SystemInfo.FormatUptime(mRunningTime)
    End Sub

End Class
