Imports System.Collections.Concurrent
Imports System.Net
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading

Public Class EngineTests

    ''' <summary>A tracker on 127.0.0.1 that keeps every request and answers with Body.</summary>
    Private NotInheritable Class FakeTracker
        Implements IDisposable
        Friend ReadOnly Requests As New BlockingCollection(Of String)
        Friend Body As String = "d8:intervali1800e5:peers0:e"
        Private ReadOnly myListener As New TcpListener(IPAddress.Loopback, 0)

        Friend Sub New()
            myListener.Start()
            Dim t As New Thread(AddressOf Serve) With {.IsBackground = True}
            t.Start()
        End Sub

        Friend ReadOnly Property Port As Integer
            Get
                Return CType(myListener.LocalEndpoint, IPEndPoint).Port
            End Get
        End Property

        Private Sub Serve()
            Try
                Do
                    Using client As TcpClient = myListener.AcceptTcpClient()
                        Dim s = client.GetStream()
                        Dim text As New StringBuilder()
                        Do Until text.ToString().EndsWith(vbCrLf & vbCrLf)
                            text.Append(ChrW(s.ReadByte()))
                        Loop
                        Requests.Add(text.ToString())
                        Dim reply = Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & vbCrLf & Body)
                        s.Write(reply, 0, reply.Length)
                    End Using
                Loop
            Catch
            End Try
        End Sub

        Friend Function NextRequest(Optional ByVal timeout As Integer = 5000) As String
            Dim r As String = Nothing
            Requests.TryTake(r, timeout)
            Return r
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            myListener.Stop()
        End Sub
    End Class

    ''' <summary>Writes 3000 bytes of data (two files when multi) and a torrent for them; piece length 1024.</summary>
    Private Shared Function MakeItem(ByVal port As Integer, Optional ByVal multi As Boolean = False) As HashedItem
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim data(2999) As Byte
        Dim rnd As New Random()
        rnd.NextBytes(data)
        Dim name As String = "d" & Guid.NewGuid().ToString("N")
        Dim info As New SortedList(StringComparer.Ordinal)
        info(StringTable.Lookup(421081090)) = name
        info(StringTable.Lookup(421081453)) = 1024L
        Dim pieces As New List(Of Byte)
        For i As Integer = 0 To 2999 Step 1024
            pieces.AddRange(SHA1.Create().ComputeHash(data, i, Math.Min(1024, 3000 - i)))
        Next
        info(StringTable.Lookup(421081470)) = pieces.ToArray()
        If multi Then
            Directory.CreateDirectory(Path.Combine(folder, name, "sub"))
            File.WriteAllBytes(Path.Combine(folder, name, "a"), data.Take(1500).ToArray())
            File.WriteAllBytes(Path.Combine(folder, name, "sub", "b"), data.Skip(1500).ToArray())
            Dim files As New ArrayList
            For Each p As ArrayList In {New ArrayList From {"a"}, New ArrayList From {"sub", "b"}}
                files.Add(New SortedList(StringComparer.Ordinal) From {{StringTable.Lookup(421081559), 1500L}, {"path", p}})
            Next
            info(StringTable.Lookup(421081352)) = files
        Else
            File.WriteAllBytes(Path.Combine(folder, name), data)
            info(StringTable.Lookup(421081559)) = 3000L
        End If
        Dim torrent As New SortedList(StringComparer.Ordinal)
        torrent(StringTable.Lookup(421081111)) = "http://127.0.0.1:" & port & "/announce"
        torrent(StringTable.Lookup(421081145)) = info
        Dim torrentFile As String = Path.Combine(folder, "t.torrent")
        File.WriteAllBytes(torrentFile, ArchiveIo.BencodeObject(torrent))
        Return New HashedItem(New ArchiveReader(torrentFile), folder)
    End Function

    Private Shared Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        For i As Integer = 1 To 50
            If condition() Then Return True
            Thread.Sleep(100)
        Next
        Return False
    End Function

    <Fact>
    Public Sub StartAnnouncesStartedAndTickGrowsAmountsAndTotals()
        Using tracker As New FakeTracker()
            Dim item = MakeItem(tracker.Port)
            Assert.True(item.IsPaused())
            item.tMaxUploadSpeed = 100
            item.tMaxDownloadSpeed = 50
            SettingsStore2.SettingsStore.SetValue(TotalUploadedBytes, "1000")
            SettingsStore2.SettingsStore.SetValue(TotalDownloadedBytes, "0")
            item.Start()
            Dim request = tracker.NextRequest()
            Assert.StartsWith("GET /announce?info_hash=", request)
            Assert.Contains("&peer_id=-GC0100-", request)
            Assert.Contains("&left=3000&event=started HTTP/1.0", request)
            Assert.Contains("User-Agent: GenericClient/1.0", request)
            item.Tick()
            Assert.Equal({100UL, 50UL, 2950UL}, {item.tUploaded, item.tDownloaded, item.tTotalBytesLeft})
            Assert.Equal("1100", SettingsStore2.SettingsStore.GetValue(TotalUploadedBytes))
            Assert.Equal("50", SettingsStore2.SettingsStore.GetValue(TotalDownloadedBytes))
        End Using
    End Sub

    <Fact>
    Public Sub PauseStopsGrowth()
        Dim item = MakeItem(1)
        item.tMaxUploadSpeed = 100
        item.Resume()
        item.Tick()
        item.Pause()
        item.Tick()
        Assert.True(item.IsPaused())
        Assert.Equal(100UL, item.tUploaded)
    End Sub

    <Fact>
    Public Sub ResumeOfANewItemAnnouncesStartedOnceAndShutdownStopped()
        Using tracker As New FakeTracker()
            Dim item = MakeItem(tracker.Port)
            item.Resume()
            Assert.False(item.IsPaused())
            Assert.Contains("&event=started", tracker.NextRequest())
            item.Pause()
            item.Resume()
            item.Shutdown()
            Assert.Contains("&event=stopped", tracker.NextRequest())
            Assert.Null(tracker.NextRequest(500))
        End Using
    End Sub

    <Fact>
    Public Sub ShutdownAnnouncesStopped()
        Using tracker As New FakeTracker()
            Dim item = MakeItem(tracker.Port)
            item.Start()
            tracker.NextRequest()
            item.Shutdown()
            Assert.Contains("&event=stopped", tracker.NextRequest(0))
            Assert.True(item.IsPaused())
        End Using
    End Sub

    <Fact>
    Public Sub IntervalFromTheAnswerTriggersAnAnnounceWithoutEvent()
        Using tracker As New FakeTracker() With {.Body = "d8:intervali2ee"}
            Dim item = MakeItem(tracker.Port)
            item.Start()
            tracker.NextRequest()
            Dim request As String = Nothing
            Assert.True(WaitFor(Function()
                                    item.Tick()
                                    request = tracker.NextRequest(0)
                                    Return request IsNot Nothing
                                End Function))
            Assert.DoesNotContain("event=", request)
        End Using
    End Sub

    <Fact>
    Public Sub FailureReasonIsShown()
        Using tracker As New FakeTracker() With {.Body = "d14:failure reason4:nopee"}
            Dim item = MakeItem(tracker.Port)
            item.Start()
            Assert.True(WaitFor(Function() item.tTrackerMessage = "nope"))
        End Using
    End Sub

    <Fact>
    Public Sub ConnectErrorIsShown()
        Dim port As Integer
        Using tracker As New FakeTracker()
            port = tracker.Port
        End Using
        Dim item = MakeItem(port)
        item.Start()
        Assert.True(WaitFor(Function() item.tTrackerMessage <> ""))
    End Sub

    <Fact>
    Public Sub VerifyCountsMatchingPiecesAcrossFiles()
        Dim item = MakeItem(1, True)
        item.Verify()
        Assert.Equal(100.0, item.tPercentDone)
        Dim second As String = Path.Combine(item.tLocalFolder, item.tName, "sub", "b")
        Dim bytes = File.ReadAllBytes(second)
        bytes(0) = CByte(bytes(0) Xor 1)
        File.WriteAllBytes(second, bytes)
        item.Verify()
        Assert.Equal(1024UL, item.tTotalBytesLeft)
        Assert.True(item.tPercentDone < 100)
    End Sub

    <Fact>
    Public Sub HasLocalFilesFollowsTheFolder()
        Dim item = MakeItem(1)
        Assert.True(item.HasLocalFiles())
        File.Delete(Path.Combine(item.tLocalFolder, item.tName))
        Assert.False(item.HasLocalFiles())
        item.Verify()
        Assert.Equal(3000UL, item.tTotalBytesLeft)
    End Sub

    <Fact>
    Public Sub SeedingLimitsStopTheDownload()
        Dim run = Function(percent As Double, bytes As ULong, minutes As UInteger, speed As UInteger, ticks As Integer)
                      Dim item = MakeItem(1)
                      item.tMaxDownloadSpeed = speed
                      item.SetSeedingLimits(percent, bytes, minutes)
                      item.Resume()
                      For i As Integer = 1 To ticks
                          item.Tick()
                      Next
                      Return item.tDownloaded
                  End Function
        Assert.Equal(300UL, run(10, 0, 0, 1000, 3))
        Assert.Equal(120UL, run(0, 120, 0, 100, 3))
        Assert.Equal(60UL, run(0, 0, 1, 1, 70))
    End Sub

    <Fact>
    Public Sub ApplyPropertiesChangesOnlyTheGivenKeys()
        Dim item = MakeItem(1)
        item.tMaxDownloadSpeed = 7
        item.ApplyProperties(New SortedList From {{HashedItem.PropertyUploadSpeed, 500UI}, {HashedItem.PropertyGradualSpeeds, True}, {HashedItem.PropertyTags, "x"}})
        Assert.Equal(500UI, item.tMaxUploadSpeed)
        Assert.Equal(7UI, item.tMaxDownloadSpeed)
        Assert.True(item.tGradualSpeeds)
        Assert.Equal("x", item.tTags)
    End Sub

    <Fact>
    Public Sub GradualSpeedsClimbInSteps()
        Dim item = MakeItem(1)
        item.tMaxUploadSpeed = 1000
        item.tGradualSpeeds = True
        item.Resume()
        item.Tick()
        item.Tick()
        Assert.Equal(200UI, item.tCurrentUploadSpeed)
        Assert.Equal(300UL, item.tUploaded)
    End Sub

    <Fact>
    Public Sub DownloadNeverPassesWhatIsLeftAndCompletedIsAnnouncedOnce()
        Using tracker As New FakeTracker()
            Dim item = MakeItem(tracker.Port)
            item.tMaxDownloadSpeed = 5000
            item.Start()
            tracker.NextRequest()
            item.Tick()
            Assert.Equal({3000UL, 0UL}, {item.tDownloaded, item.tTotalBytesLeft})
            Assert.Equal(100.0, item.tPercentDone)
            Assert.Contains("&left=0&event=completed", tracker.NextRequest())
            item.Tick()
            Assert.Null(tracker.NextRequest(500))
        End Using
    End Sub

    <Fact>
    Public Sub SaveStateThenLoadSessionRestoresTheItemAndShutdownDropsRemovedOnes()
        Using tracker As New FakeTracker()
            Dim item = MakeItem(tracker.Port)
            item.tUploaded = 777
            item.tTags = "t"
            item.SetPercentDone(50)
            item.Resume()
            item.SaveState()
            GlobalState.Session.Clear()
            GlobalState.LoadSession()
            Dim loaded = GlobalState.Session.FindByHash(item.tHash)
            Assert.Equal({777UL, 1500UL}, {loaded.tUploaded, loaded.tTotalBytesLeft})
            Assert.Equal("t", loaded.tTags)
            Assert.False(loaded.IsPaused())
            Assert.Contains("event=started", tracker.NextRequest())
            loaded.Shutdown()
            GlobalState.Session.RemoveItem(loaded)
            GlobalState.ShutdownSession()
            Assert.False(Directory.Exists(Path.Combine(GlobalState.SessionFolder, item.tHash)))
        End Using
    End Sub

    <Fact>
    Public Sub EmulationsSkipUnreadableFiles()
        Dim bad As String = Path.Combine(Application.StartupPath, EmulationEntry.FolderName, "bad.dat")
        File.WriteAllText(bad, "d4:name1:xe")
        Try
            Dim all = EmulationEntry.LoadAll()
            Assert.Equal({"Generic client"}, all.Select(Function(x) x.Name).ToArray())
            Assert.Equal("GenericClient/1.0", all(0).UserAgent)
        Finally
            File.Delete(bad)
        End Try
    End Sub

End Class
