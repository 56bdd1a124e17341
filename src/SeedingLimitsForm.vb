''' <summary>
''' Asks when the selected item stops: at a percent done, after a downloaded amount, after a time.
''' 0 means no limit; a box the caller disabled reads 0.
''' </summary>
Partial Friend NotInheritable Class SeedingLimitsForm

    Friend Function GetInfoLabel() As Label
        Return labelInfo
    End Function

    Friend Function GetPercentLimitBox() As TextBox
        Return textBoxPercent
    End Function

    Friend Function GetBytesLimitBox() As TextBox
        Return textBoxBytes
    End Function

    Friend Function GetMinutesLimitBox() As TextBox
        Return textBoxMinutes
    End Function

    Friend Function GetPercentLimit() As Double
        If Not textBoxPercent.Enabled Then Return 0
        Try
            Return Math.Max(0, Math.Min(100, CDbl(textBoxPercent.Text)))
        Catch
            Return 0
        End Try
    End Function

    Friend Function GetBytesLimit() As ULong
        If Not textBoxBytes.Enabled Then Return 0
        Try
            Return CULng(textBoxBytes.Text)
        Catch
            Return 0
        End Try
    End Function

    Friend Function GetMinutesLimit() As UInteger
        If Not textBoxMinutes.Enabled Then Return 0
        Try
            Return CUInt(textBoxMinutes.Text)
        Catch
            Return 0
        End Try
    End Function

End Class
