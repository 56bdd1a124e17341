Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading

''' <summary>
''' One torrent item of the session and its emulated transfer.
''' </summary>
Friend NotInheritable Class HashedItem

    ' Keys of the properties dialog's list, read by ApplyProperties.
    Friend Const PropertyUploadSpeed As String = "upload speed"
    Friend Const PropertyDownloadSpeed As String = "download speed"
    Friend Const PropertyGradualSpeeds As String = "gradual speeds"
    Friend Const PropertyTags As String = "tags"

    ' What the main list shows (read by the columns' AspectName).
    Friend tHash As String
    Friend tName As String
    Friend tSize As ULong
    Friend tTotalBytesLeft As ULong
    Friend tPercentDone As Double
    Friend tUploaded As ULong
    Friend tDownloaded As ULong
    Friend tCurrentUploadSpeed As UInt32
    Friend tCurrentDownloadSpeed As UInt32
    Friend tMaxUploadSpeed As UInt32
    Friend tMaxDownloadSpeed As UInt32
    Friend tGradualSpeeds As Boolean
    Friend tTags As String
    Friend tEmulation As String
    Friend tStatus As String
    Friend tTrackerMessage As String
    Friend tLocalFolder As String
    Friend tProxyType As Integer
    Friend tProxyAuthentication As Boolean
    Friend tProxyUsername As String
    Friend tProxyPassword As String

    Friend ReadOnly Torrent As ArchiveReader

    Private Const TorrentFileName As String = "item.torrent"
    Private Const StateFileName As String = "state.dat"
    Private Shared ReadOnly myRandom As New Random()
    Private Shared ReadOnly myPort As Integer = myRandom.Next(49152, 65535)

    Private myPaused As Boolean = True
    Private myStarted As Boolean
    Private myInterval As Integer = 1800
    Private mySecondsToAnnounce As Integer = 1800
    Private mySecondsRunning As Long
    Private myPeerIdSuffix As String
    Private myLimitPercent As Double
    Private myLimitBytes As ULong
    Private myLimitMinutes As UInteger

    Friend Sub New(ByVal torrent As ArchiveReader, ByVal localFolder As String)
        Me.Torrent = torrent
        tLocalFolder = localFolder
        tHash = BitConverter.ToString(torrent.GetHash()).Replace("-", "")
        tName = torrent.GetDisplayName()
        tSize = torrent.GetTotalSize()
        tTotalBytesLeft = tSize
        tTags = ""
        tEmulation = ""
        tTrackerMessage = ""
        tStatus = "Paused"
        UpdatePercent()
        For i As Integer = 1 To 20
            myPeerIdSuffix &= ChrW(AscW("a"c) + myRandom.Next(26))
        Next
    End Sub

    Friend ReadOnly Property tAnnounceUrl As String
        Get
            Return Torrent.GetAnnounceUrl()
        End Get
    End Property

    ''' <summary>Sets percent done and bytes left as if that share of the data were already there.</summary>
    Friend Sub SetPercentDone(ByVal percent As Double)
        tTotalBytesLeft = tSize - CULng(Math.Floor(tSize * Math.Min(Math.Max(percent, 0), 100) / 100))
        UpdatePercent()
    End Sub

    Private Sub UpdatePercent()
        tPercentDone = If(tSize = 0, 100, Math.Floor((tSize - tTotalBytesLeft) * 10000.0 / tSize) / 100)
    End Sub

    ''' <summary>Each file of the torrent as its full local path and its length.</summary>
    Private Function GetFiles() As List(Of KeyValuePair(Of String, Long))
        Dim info As SortedList = Torrent.GetInfoDictionary()
        Dim name As String = Encoding.UTF8.GetString(DirectCast(info(StringTable.Lookup(421081090)), Byte()))
        Dim files As New List(Of KeyValuePair(Of String, Long))
        If info.Contains(StringTable.Lookup(421081559)) Then
            files.Add(New KeyValuePair(Of String, Long)(Path.Combine(tLocalFolder, name), CLng(info(StringTable.Lookup(421081559)))))
        Else
            For Each f As SortedList In DirectCast(info(StringTable.Lookup(421081352)), ArrayList)
                Dim filePath As String = Path.Combine(tLocalFolder, name)
                For Each part As Byte() In DirectCast(f("path"), ArrayList)
                    filePath = Path.Combine(filePath, Encoding.UTF8.GetString(part))
                Next
                files.Add(New KeyValuePair(Of String, Long)(filePath, CLng(f(StringTable.Lookup(421081559)))))
            Next
        End If
        Return files
    End Function

    Friend Function HasLocalFiles() As Boolean
        Return GetFiles().Any(Function(f) File.Exists(f.Key))
    End Function

    Friend Function IsPaused() As Boolean
        Return myPaused
    End Function

    Friend Sub Pause()
        myPaused = True
        tCurrentUploadSpeed = 0
        tCurrentDownloadSpeed = 0
        tStatus = "Paused"
    End Sub

    ''' <summary>Runs the item; one not started in this run is started, so the tracker hears of it.</summary>
    Friend Sub [Resume]()
        If Not myStarted Then
            Start()
            Return
        End If
        myPaused = False
        tStatus = "Running"
    End Sub

    Friend Sub Start()
        myStarted = True
        [Resume]()
        mySecondsRunning = 0
        Announce("started")
    End Sub

    ''' <summary>Sets bytes left from the local pieces that match the torrent's piece hashes.</summary>
    Friend Sub Verify()
        Dim pieceLength As Integer = CInt(Torrent.GetPieceLength())
        Dim hashes As Byte() = DirectCast(Torrent.GetInfoDictionary()(StringTable.Lookup(421081470)), Byte())
        Dim buffer(pieceLength - 1) As Byte
        Dim filled As Integer = 0, piece As Integer = 0, pieceOk As Boolean = True, good As ULong = 0
        Dim sha As SHA1 = SHA1.Create()
        Dim checkPiece = Sub()
                             Dim digest As Byte() = sha.ComputeHash(buffer, 0, filled)
                             If pieceOk AndAlso piece * 20 + 20 <= hashes.Length AndAlso digest.SequenceEqual(hashes.Skip(piece * 20).Take(20)) Then good += CULng(filled)
                             piece += 1
                             filled = 0
                             pieceOk = True
                         End Sub
        For Each f In GetFiles()
            Dim remaining As Long = f.Value
            Using stream As Stream = If(File.Exists(f.Key), File.OpenRead(f.Key), Nothing)
                Do While remaining > 0
                    Dim count As Integer = CInt(Math.Min(pieceLength - filled, remaining))
                    Dim got As Integer = 0
                    Do While stream IsNot Nothing AndAlso got < count
                        Dim n As Integer = stream.Read(buffer, filled + got, count - got)
                        If n = 0 Then Exit Do
                        got += n
                    Loop
                    ' A missing or short file leaves its piece unmatched.
                    If got < count Then pieceOk = False
                    filled += count
                    remaining -= count
                    If filled = pieceLength Then checkPiece()
                Loop
            End Using
        Next
        If filled > 0 Then checkPiece()
        tTotalBytesLeft = tSize - Math.Min(good, tSize)
        UpdatePercent()
    End Sub

    Friend Sub Shutdown()
        StopAndAnnounce().WaitOne(5000)
    End Sub

    ''' <summary>Stops the item; the returned handle is set once the stopped announce is answered.</summary>
    Friend Function StopAndAnnounce() As WaitHandle
        Dim done As WaitHandle = New ManualResetEvent(True)
        If myStarted Then done = Announce("stopped")
        myStarted = False
        Pause()
        tStatus = "Stopped"
        Return done
    End Function

    Friend Sub Tick()
        If myPaused Then Return
        mySecondsRunning += 1
        tCurrentUploadSpeed = Climb(tCurrentUploadSpeed, tMaxUploadSpeed)
        ' Room: what may still be downloaded now, within the seeding limits.
        Dim room As ULong = tTotalBytesLeft
        If myLimitPercent > 0 Then
            Dim keepLeft As Double = tSize * (100 - myLimitPercent) / 100
            room = If(room > keepLeft, CULng(Math.Floor(room - keepLeft)), 0UL)
        End If
        If myLimitBytes > 0 Then room = If(tDownloaded >= myLimitBytes, 0UL, Math.Min(room, myLimitBytes - tDownloaded))
        If myLimitMinutes > 0 AndAlso mySecondsRunning > myLimitMinutes * 60L Then room = 0
        Dim down As ULong = 0
        If room > 0 Then
            tCurrentDownloadSpeed = Climb(tCurrentDownloadSpeed, tMaxDownloadSpeed)
            down = Math.Min(CULng(tCurrentDownloadSpeed), room)
        Else
            tCurrentDownloadSpeed = 0
        End If
        tUploaded += tCurrentUploadSpeed
        tDownloaded += down
        tTotalBytesLeft -= down
        UpdatePercent()
        AddToTotal(TotalUploadedBytes, tCurrentUploadSpeed)
        AddToTotal(TotalDownloadedBytes, down)
        mySecondsToAnnounce -= 1
        If down > 0 AndAlso tTotalBytesLeft = 0 Then
            Announce("completed")
        ElseIf mySecondsToAnnounce <= 0 Then
            Announce(Nothing)
        End If
    End Sub

    Private Function Climb(ByVal current As UInt32, ByVal limit As UInt32) As UInt32
        If Not tGradualSpeeds OrElse current >= limit Then Return limit
        Return CUInt(Math.Min(CLng(limit), current + Math.Max(1L, limit \ 10)))
    End Function

    Private Shared Sub AddToTotal(ByVal key As String, ByVal amount As ULong)
        Dim total As ULong = 0
        ULong.TryParse(SettingsStore2.SettingsStore.GetValue(key), total)
        SettingsStore2.SettingsStore.SetValue(key, (total + amount).ToString(Globalization.CultureInfo.InvariantCulture))
    End Sub

    Private Function GetEmulation() As EmulationEntry
        Dim all As List(Of EmulationEntry) = EmulationEntry.LoadAll()
        Dim found As EmulationEntry = all.FirstOrDefault(Function(x) x.FileName = tEmulation)
        If found Is Nothing Then found = all.FirstOrDefault()
        If found Is Nothing Then found = New EmulationEntry With {.PeerIdPrefix = ""}
        Return found
    End Function

    Private Shared Function Escape(ByVal bytes As Byte()) As String
        Dim text As New StringBuilder()
        For Each b As Byte In bytes
            Dim c As Char = ChrW(b)
            If Char.IsLetterOrDigit(c) AndAlso b < 128 OrElse "-_.~".IndexOf(c) >= 0 Then text.Append(c) Else text.Append("%" & b.ToString("X2"))
        Next
        Return text.ToString()
    End Function

    ''' <summary>Sends one announce; the handle is set when the answer (or the error) is handled.</summary>
    Private Function Announce(ByVal eventName As String) As WaitHandle
        Dim done As New ManualResetEvent(False)
        mySecondsToAnnounce = myInterval
        Try
            Dim url As New Uri(tAnnounceUrl)
            Dim emulation As EmulationEntry = GetEmulation()
            Dim peerId As String = (emulation.PeerIdPrefix & myPeerIdSuffix).Substring(0, 20)
            Dim target As String = url.PathAndQuery & If(url.Query = "", "?", "&")
            target &= "info_hash=" & Escape(Torrent.GetHash()) & "&peer_id=" & Escape(Encoding.ASCII.GetBytes(peerId)) & "&port=" & myPort &
                "&uploaded=" & tUploaded & "&downloaded=" & tDownloaded & "&left=" & tTotalBytesLeft & If(eventName Is Nothing, "", "&event=" & eventName)
            Dim request As String = "GET " & target & " HTTP/1.0" & vbCrLf & "Host: " & url.Authority & vbCrLf &
                If(String.IsNullOrEmpty(emulation.UserAgent), "", "User-Agent: " & emulation.UserAgent & vbCrLf) & vbCrLf
            Dim connector As New TcpConnector(New Limits.ConnectionContext(Me, request), url.Host, If(url.Port > 0, url.Port, 80))
            AddHandler connector.ConnectCompleted, Sub(sender, e) OnConnected(e, done)
            connector.Connect()
        Catch ex As Exception
            tTrackerMessage = ex.Message
            done.Set()
        End Try
        Return done
    End Function

    ''' <summary>Runs on a thread-pool thread: sends the request, reads the whole answer, handles it.</summary>
    Private Sub OnConnected(ByVal e As ConnectCompletedEventArgs, ByVal done As ManualResetEvent)
        Try
            If e.Error IsNot Nothing Then Throw e.Error
            Dim stream = e.Client.GetStream()
            e.Client.ReceiveTimeout = 15000
            Dim request As Byte() = Encoding.ASCII.GetBytes(e.Context.Request)
            stream.Write(request, 0, request.Length)
            Dim answer As New MemoryStream()
            stream.CopyTo(answer)
            Dim data As Byte() = answer.ToArray()
            Dim bodyStart As Integer = 0
            For i As Integer = 0 To data.Length - 4
                If data(i) = 13 AndAlso data(i + 1) = 10 AndAlso data(i + 2) = 13 AndAlso data(i + 3) = 10 Then
                    bodyStart = i + 4
                    Exit For
                End If
            Next
            Dim reply As SortedList = DirectCast(ArchiveIo.Decode(data.Skip(bodyStart).ToArray()), SortedList)
            If reply.Contains("failure reason") Then
                tTrackerMessage = Encoding.UTF8.GetString(DirectCast(reply("failure reason"), Byte()))
            Else
                tTrackerMessage = ""
            End If
            If reply.Contains("interval") AndAlso CLng(reply("interval")) > 0 Then
                myInterval = CInt(reply("interval"))
                mySecondsToAnnounce = myInterval
            End If
        Catch ex As Exception
            tTrackerMessage = ex.Message
        Finally
            If e.Client IsNot Nothing Then e.Client.Close()
            done.Set()
        End Try
    End Sub

    Friend Sub ApplyProperties(ByVal properties As SortedList)
        If properties.Contains(PropertyUploadSpeed) Then tMaxUploadSpeed = CUInt(properties(PropertyUploadSpeed))
        If properties.Contains(PropertyDownloadSpeed) Then tMaxDownloadSpeed = CUInt(properties(PropertyDownloadSpeed))
        If properties.Contains(PropertyGradualSpeeds) Then tGradualSpeeds = CBool(properties(PropertyGradualSpeeds))
        If properties.Contains(PropertyTags) Then tTags = CStr(properties(PropertyTags))
    End Sub

    ''' <summary>Writes the torrent and the item's state into its own folder of the session folder.</summary>
    Friend Sub SaveState()
        Dim folder As String = Path.Combine(GlobalState.SessionFolder, tHash)
        Directory.CreateDirectory(folder)
        Torrent.Save(Path.Combine(folder, TorrentFileName))
        Dim state As New SortedList(StringComparer.Ordinal)
        state("uploaded") = tUploaded
        state("downloaded") = tDownloaded
        state("left") = tTotalBytesLeft
        state("upload speed") = tMaxUploadSpeed
        state("download speed") = tMaxDownloadSpeed
        state("gradual") = If(tGradualSpeeds, 1, 0)
        state("tags") = If(tTags, "")
        state("emulation") = If(tEmulation, "")
        state("proxy type") = tProxyType
        state("proxy authentication") = If(tProxyAuthentication, 1, 0)
        state("proxy username") = If(tProxyUsername, "")
        state("proxy password") = If(tProxyPassword, "")
        state("local folder") = If(tLocalFolder, "")
        state("running") = If(myPaused, 0, 1)
        state("limit percent") = myLimitPercent.ToString(Globalization.CultureInfo.InvariantCulture)
        state("limit bytes") = myLimitBytes
        state("limit minutes") = myLimitMinutes
        ArchiveIo.SaveFile(Path.Combine(folder, StateFileName), state)
    End Sub

    ''' <summary>The item saved in the folder; one that was running starts again.</summary>
    Friend Shared Function LoadState(ByVal folder As String) As HashedItem
        Dim state As SortedList = ArchiveIo.Load(Path.Combine(folder, StateFileName))
        Dim text = Function(key As String) Encoding.UTF8.GetString(DirectCast(state(key), Byte()))
        Dim item As New HashedItem(New ArchiveReader(Path.Combine(folder, TorrentFileName)), text("local folder"))
        item.tUploaded = CULng(state("uploaded"))
        item.tDownloaded = CULng(state("downloaded"))
        item.tTotalBytesLeft = CULng(state("left"))
        item.tMaxUploadSpeed = CUInt(state("upload speed"))
        item.tMaxDownloadSpeed = CUInt(state("download speed"))
        item.tGradualSpeeds = CLng(state("gradual")) <> 0
        item.tTags = text("tags")
        item.tEmulation = text("emulation")
        item.tProxyType = CInt(state("proxy type"))
        item.tProxyAuthentication = CLng(state("proxy authentication")) <> 0
        item.tProxyUsername = text("proxy username")
        item.tProxyPassword = text("proxy password")
        item.SetSeedingLimits(Double.Parse(text("limit percent"), Globalization.CultureInfo.InvariantCulture), CULng(state("limit bytes")), CUInt(state("limit minutes")))
        item.UpdatePercent()
        If CLng(state("running")) <> 0 Then item.Start()
        Return item
    End Function

    Friend Sub SetSeedingLimits(ByVal percent As Double, ByVal bytes As ULong, ByVal minutes As UInteger)
        myLimitPercent = percent
        myLimitBytes = bytes
        myLimitMinutes = minutes
    End Sub

End Class
