Imports System.IO

''' <summary>The session: every item the program holds.</summary>
Friend Module GlobalState
    Friend Session As New HashedItemCollection()

    Private myClock As Timer

    ''' <summary>The folder beside the program that holds one subfolder per saved item.</summary>
    Friend ReadOnly Property SessionFolder As String
        Get
            Return Path.Combine(Application.StartupPath, "Session")
        End Get
    End Property

    ''' <summary>Loads the saved items into Session and starts the once-a-second clock.</summary>
    Friend Sub LoadSession()
        If Directory.Exists(SessionFolder) Then
            For Each folder As String In Directory.GetDirectories(SessionFolder)
                Try
                    Dim item As HashedItem = HashedItem.LoadState(folder)
                    If Not Session.ContainsHash(item.tHash) Then Session.AddItem(item)
                Catch
                    ' An unreadable item is left out.
                End Try
            Next
        End If
        If myClock Is Nothing Then
            myClock = New Timer() With {.Interval = 1000}
            AddHandler myClock.Tick, Sub(sender, e)
                                         For Each item As HashedItem In Session
                                             item.Tick()
                                         Next
                                     End Sub
        End If
        myClock.Start()
    End Sub

    ''' <summary>Shuts every item down and saves the session (items no longer held are dropped).</summary>
    Friend Sub ShutdownSession()
        If myClock IsNot Nothing Then myClock.Stop()
        Dim stops As New List(Of Threading.WaitHandle)
        For Each item As HashedItem In Session
            ' Saved before the shutdown, so an item running now starts again at the next load.
            item.SaveState()
            stops.Add(item.StopAndAnnounce())
        Next
        Dim deadline As DateTime = DateTime.Now.AddSeconds(5)
        For Each done As Threading.WaitHandle In stops
            done.WaitOne(CInt(Math.Max(0, (deadline - DateTime.Now).TotalMilliseconds)))
        Next
        If Directory.Exists(SessionFolder) Then
            For Each folder As String In Directory.GetDirectories(SessionFolder)
                If Not Session.ContainsHash(Path.GetFileName(folder)) Then Directory.Delete(folder, True)
            Next
        End If
        SettingsStore2.SettingsStore.Save()
    End Sub
End Module
