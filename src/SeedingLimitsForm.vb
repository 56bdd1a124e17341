''' <summary>SKELETON: the dialogs helper writes it.</summary>
Friend NotInheritable Class SeedingLimitsForm
    Inherits Form
    Private ReadOnly myInfo As New Label(), myFirst As New TextBox(), mySecond As New TextBox(), myThird As New TextBox()
    Friend Function GetInfoLabel() As Label
        Return myInfo
    End Function
    Friend Function GetFirstLimitBox() As TextBox
        Return myFirst
    End Function
    Friend Function GetSecondLimitBox() As TextBox
        Return mySecond
    End Function
    Friend Function GetThirdLimitBox() As TextBox
        Return myThird
    End Function
    Friend Function GetFirstLimit() As Double
        Return 0
    End Function
    Friend Function GetSecondLimit() As ULong
        Return 0
    End Function
    Friend Function GetThirdLimit() As UInteger
        Return 0
    End Function
End Class
