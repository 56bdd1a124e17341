''' <summary>The session: every item the program holds. SKELETON: the engine helper fills it.</summary>
Friend Module GlobalState
    Friend Session As New HashedItemCollection()

    ''' <summary>Loads the saved items into Session and starts the once-a-second clock.</summary>
    Friend Sub LoadSession()
    End Sub

    ''' <summary>Shuts every item down and saves the session (items no longer held are dropped).</summary>
    Friend Sub ShutdownSession()
    End Sub
End Module
