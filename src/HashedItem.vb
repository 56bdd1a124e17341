''' <summary>
''' One torrent item of the session and its emulated transfer. SKELETON: the engine helper fills it.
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

    Friend Sub New(ByVal torrent As ArchiveReader, ByVal localFolder As String)
        Me.Torrent = torrent
        tLocalFolder = localFolder
    End Sub

    Friend ReadOnly Property tAnnounceUrl As String
        Get
            Return Torrent.GetEntryName()
        End Get
    End Property

    ''' <summary>Sets percent done and bytes left as if that share of the data were already there.</summary>
    Friend Sub SetPercentDone(ByVal percent As Double)
    End Sub

    Friend Function HasLocalFiles() As Boolean
        Return False
    End Function

    Friend Function IsPaused() As Boolean
        Return True
    End Function

    Friend Sub Pause()
    End Sub

    Friend Sub [Resume]()
    End Sub

    Friend Sub Start()
    End Sub

    Friend Sub Verify()
    End Sub

    Friend Sub Shutdown()
    End Sub

    Friend Sub Tick()
    End Sub

    Friend Sub ApplyProperties(ByVal properties As SortedList)
    End Sub

    Friend Sub SaveState()
    End Sub

    Friend Sub SetSeedingLimits(ByVal first As Double, ByVal second As ULong, ByVal third As UInteger)
    End Sub

End Class
