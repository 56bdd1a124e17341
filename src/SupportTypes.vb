Imports System.Net.Sockets

''' <summary>A label for the section headings of the dialogs.</summary>
Friend Class StyledLabel
    Inherits Label
End Class

Partial Friend NotInheritable Class GradientButton
    Private Enum ButtonState
        Normal
        Highlight
        Pressed
        Disabled
    End Enum
End Class

''' <summary>The program's images: blank placeholders, as the art is missing.</summary>
Friend NotInheritable Class ImageResources
    ''' <summary>
    ''' Each call makes a new 16×16 bitmap, so no two getters or calls share an image.
    ''' </summary>
    Private Shared Function Blank() As Bitmap
        Return New Bitmap(16, 16)
    End Function
    Friend Shared Function GetImage01() As Bitmap
        Return Blank()
    End Function
    Friend Shared Function GetImage05() As Bitmap
        Return Blank()
    End Function
    Friend Shared Function GetImage06() As Bitmap
        Return Blank()
    End Function
    Friend Shared Function GetImage11() As Bitmap
        Return Blank()
    End Function
    Friend Shared Function GetImage20() As Bitmap
        Return Blank()
    End Function
    Friend Shared Function GetImage21() As Bitmap
        Return Blank()
    End Function
    Friend Shared Function GetImage40() As Bitmap
        Return Blank()
    End Function
    Friend Shared Function GetImage41() As Bitmap
        Return Blank()
    End Function
End Class

Friend Module modGraphics
    ''' <summary>The dialogs' font.</summary>
    Friend ReadOnly DefaultFont As New Font(StringTable.Lookup(421074483), 9.0F)
End Module

''' <summary>Speed limits in bytes per second, and what an announce carries through TcpConnector.</summary>
Friend NotInheritable Class Limits
    ''' <summary>
    ''' 1572864 is 1.5 × 1048576, shown by FormatByteSize as "1.50 MB/s"; 2621440 shows as "2.50
    ''' MB/s".
    ''' </summary>
    Friend Const MaxUploadSpeed As UInt32 = 1572864
    Friend Const MaxDownloadSpeed As UInt32 = 2621440

    ''' <summary>The rule of the speed boxes: empty or not a number is 0, above the cap is the cap.</summary>
    Friend Shared Function LimitSpeed(ByVal box As TextBox, ByVal equals As Label, ByVal cap As UInt32) As UInt32
        ' "fast", "" or "-5" make CULng throw, so the box is set to "0"; "99999999" exceeds
        ' 1572864, so the box becomes "1572864". A fraction such as "2.6" passes both checks and
        ' stays in the box, and it is rounded to 3 for both the label and the result.
        Try
            If CULng(box.Text) > cap Then box.Text = cap
        Catch
            box.Text = 0
        End Try
        ' By here, the box holds a number no larger than cap, and cap fits in UInt32, so neither
        ' conversion below can overflow.
        equals.Text = SystemInfo.FormatByteSize(CULng(box.Text), True)
        Return CUInt(box.Text)
    End Function

    ''' <summary>
    ''' Carried in ConnectCompletedEventArgs.Context, so a completion handler gets the item and
    ''' request text back together with the client or the error.
    ''' </summary>
    Friend NotInheritable Class ConnectionContext
        Friend ReadOnly Item As HashedItem
        Friend ReadOnly Request As String

        Friend Sub New(ByVal item As HashedItem, ByVal request As String)
            Me.Item = item
            Me.Request = request
        End Sub
    End Class
End Class

Friend MustInherit Class ConnectionBase
End Class

Friend NotInheritable Class ConnectCompletedEventArgs
    Inherits EventArgs

    Friend ReadOnly [Error] As Exception
    Friend ReadOnly Client As TcpClient
    Friend ReadOnly Context As Limits.ConnectionContext

    Friend Sub New(ByVal [error] As Exception, ByVal client As TcpClient, ByVal context As Limits.ConnectionContext)
        Me.Error = [error]
        Me.Client = client
        Me.Context = context
    End Sub
End Class

''' <summary>Sizes, speeds and running times as the windows show them.</summary>
Friend NotInheritable Class SystemInfo
    Private Shared ReadOnly Units As String() = {"B", "KB", "MB", "GB", "TB", "PB"}

    ''' <summary>
    ''' Divides by 1024 until below 1024 or at PB. 3000000 gives 2929.69 KB, then "2.86 MB". 512
    ''' stays "512 B" with no decimals. 2048 per second gives "2.00 KB/s". Values past 1024 PB stay
    ''' in PB, such as "2048.00 PB".
    ''' </summary>
    Friend Shared Function FormatByteSize(ByVal bytes As ULong, ByVal perSecond As Boolean) As String
        Dim value As Double = bytes
        Dim unit As Integer = 0
        Do While value >= 1024 AndAlso unit < Units.Length - 1
            value /= 1024
            unit += 1
        Loop
        Dim text As String = If(unit = 0, bytes.ToString(Globalization.CultureInfo.InvariantCulture), value.ToString("0.00", Globalization.CultureInfo.InvariantCulture)) & " " & Units(unit)
        Return If(perSecond, text & "/s", text)
    End Function

    ''' <summary>
    ''' Days are taken out and the clock uses Hours 0–23, so 90061 seconds gives "1d 01:01:01" and
    ''' 3661 gives "01:01:01".
    ''' </summary>
    Friend Shared Function FormatUptime(ByVal seconds As UInteger) As String
        Dim span As TimeSpan = TimeSpan.FromSeconds(seconds)
        Dim clock As String = String.Format("{0:00}:{1:00}:{2:00}", span.Hours, span.Minutes, span.Seconds)
        Return If(span.Days > 0, span.Days & "d " & clock, clock)
    End Function
End Class
