' Stand-in tracker for trying the program: listens on 127.0.0.1:PORT, answers every announce with
' a bencoded interval and an empty peer list, and prints one line per announce.
' Usage: Tracker.exe PORT [INTERVAL]
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module Tracker

    Sub Main(ByVal args As String())
        Dim interval As Integer = If(args.Length > 1, CInt(args(1)), 30)
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("Tracker on 127.0.0.1:" & args(0))
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Dim stream As NetworkStream = client.GetStream()
                    Dim body As String = Answer(ReadRequestLine(stream), interval)
                    Dim reply As Byte() = Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Type: text/plain" & vbCrLf & "Content-Length: " & body.Length & vbCrLf & vbCrLf & body)
                    stream.Write(reply, 0, reply.Length)
                Catch ex As Exception
                    Console.WriteLine("error: " & ex.Message)
                End Try
            End Using
        Loop
    End Sub

    ''' <summary>Reads the request up to its blank line and returns its first line.</summary>
    Private Function ReadRequestLine(ByVal stream As Stream) As String
        Dim text As New StringBuilder()
        Do
            Dim b As Integer = stream.ReadByte()
            If b < 0 Then Exit Do
            text.Append(ChrW(b))
        Loop Until text.ToString().EndsWith(vbCrLf & vbCrLf)
        Return text.ToString().Split(ChrW(13))(0)
    End Function

    Private Function Answer(ByVal requestLine As String, ByVal interval As Integer) As String
        Dim values As New Dictionary(Of String, Byte())
        Dim target As String = requestLine.Split(" "c)(1)
        If target.Contains("?") Then
            For Each pair As String In target.Substring(target.IndexOf("?"c) + 1).Split("&"c)
                Dim parts As String() = pair.Split("="c)
                values(parts(0)) = Unescape(If(parts.Length > 1, parts(1), ""))
            Next
        End If
        If Not values.ContainsKey("info_hash") Then
            Console.WriteLine("refused: no info_hash")
            Return "d14:failure reason17:missing info_hashe"
        End If
        Console.WriteLine(String.Format("event={0} info_hash={1} uploaded={2} downloaded={3} left={4}",
            Text(values, "event"), BitConverter.ToString(values("info_hash")).Replace("-", ""), Text(values, "uploaded"), Text(values, "downloaded"), Text(values, "left")))
        ' Unlike a real tracker, no announcing client is recorded, so the peer list never grows;
        ' fields other than info_hash only feed the log line, and the request path is never
        ' checked.
        Return "d8:intervali" & interval & "e5:peers0:e"
    End Function

    Private Function Text(ByVal values As Dictionary(Of String, Byte()), ByVal key As String) As String
        Return If(values.ContainsKey(key), Encoding.ASCII.GetString(values(key)), "-")
    End Function

    Private Function Unescape(ByVal value As String) As Byte()
        Dim bytes As New List(Of Byte)
        Dim i As Integer = 0
        Do While i < value.Length
            If value(i) = "%"c AndAlso i + 2 < value.Length Then
                bytes.Add(Convert.ToByte(value.Substring(i + 1, 2), 16))
                i += 3
            Else
                bytes.Add(CByte(AscW(If(value(i) = "+"c, " "c, value(i)))))
                i += 1
            End If
        Loop
        Return bytes.ToArray()
    End Function

End Module
