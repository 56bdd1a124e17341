' Reads a metadata file through ArchiveIo into a SortedList, checks its required keys and caches
' three values from it: the SHA-1 of the re-encoded info dictionary, the piece length and the
' summed file size. Text entries are kept as byte arrays and are decoded and encoded through one
' Encoding, which is code page 1252 unless the file names another. Load must run before the
' derived getters return anything; it runs either directly or through the path constructor. Edits
' made with SetText or SetAnnounceUrl are written by Save but don't refresh the cached hash, size
' or piece length.
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Holds a parsed metadata dictionary and the values derived from it on Load: total size, the info
''' hash and the piece length. The parameterless constructor starts with an empty dictionary and no derived
''' values.
''' </summary>
Friend Class ArchiveReader
    Private myTotalTorrentSize As ULong
    Private myHashTable As SortedList
    Private myPieceLength As Long

    Private myInfoHash() As Byte

    Private myEncoding As Encoding = Encoding.GetEncoding(1252)

    Friend Sub New()
        myHashTable = New SortedList()
    End Sub

    Friend Sub New(ByVal filepath As String)
        Load(filepath)
    End Sub


    ''' <summary>
    ''' Returns Nothing for a missing key. A present value that isn't a byte array fails the cast
    ''' and throws.
    ''' </summary>
    Friend Function GetText(ByVal element As String) As String
        If myHashTable.Contains(element) Then
            Return myEncoding.GetString(DirectCast(myHashTable(element), Byte()))
        End If
        Return Nothing
    End Function


    Friend Sub SetText(ByVal element As String, ByVal value As String)
        myHashTable(element) = myEncoding.GetBytes(value)
    End Sub

    Friend Function GetTotalSize() As ULong
        Return myTotalTorrentSize
    End Function


    Friend Function GetInfoDictionary() As SortedList
        Return DirectCast(myHashTable(StringTable.Lookup(421081145)), SortedList)
    End Function

    Friend Function GetHash() As Byte()
        Return myInfoHash
    End Function


    Friend Function GetDisplayName() As String
        ' Any failure along the path is caught and turned into Nothing: a missing info dictionary,
        ' a missing entry or a value of the wrong type.
        Try
            Return myEncoding.GetString(DirectCast(DirectCast(myHashTable(StringTable.Lookup(421081145)), SortedList)(StringTable.Lookup(421081090)), Byte()))
        Catch
            Return Nothing
        End Try
    End Function


    Friend Function GetAnnounceUrl() As String
        Return myEncoding.GetString(DirectCast(myHashTable(StringTable.Lookup(421081111)), Byte()))
    End Function


    Friend Sub SetAnnounceUrl(ByVal announceUrl As String)
        myHashTable(StringTable.Lookup(421081111)) = myEncoding.GetBytes(announceUrl)
    End Sub

    Friend Function GetTrackers() As List(Of String)
        Dim AllTrackers As New List(Of String)

        ' Each tier is itself a list, and only its first entry is decoded, so a tier holding three
        ' URLs adds one string.
        For Each Tier In DirectCast(myHashTable(StringTable.Lookup(421081572)), IEnumerable)
            AllTrackers.Add(myEncoding.GetString(Tier(0)))
        Next

        Return AllTrackers

    End Function


    Friend Function GetComment() As String

        If myHashTable.Contains(StringTable.Lookup(421081584)) Then
            Return myEncoding.GetString(DirectCast(myHashTable(StringTable.Lookup(421081584)), Byte()))
        Else
            ' A missing comment yields a fixed StringTable text rather than Nothing.
            Return StringTable.Lookup(421081539)
        End If

    End Function


    Friend Function GetPieceLength() As Long
        Return myPieceLength
    End Function


    Friend Sub Load(ByVal filepath As String)

        myHashTable = DirectCast(ArchiveIo.ReadFile(filepath), SortedList)
        ' Each Load starts afresh: the total from 0, and a file that names no encoding is read as
        ' 1252 even after an earlier Load named one.
        myTotalTorrentSize = 0
        myEncoding = Encoding.GetEncoding(1252)
        ProcessTorrent()
    End Sub


    Friend Sub Save(ByVal filepath As String)

        ArchiveIo.SaveFile(filepath, myHashTable)
    End Sub

    Private Function IsSingleFile() As Boolean
        ' Key 421081559 sitting directly in the info dictionary selects the single-file sum. In
        ' the other layout the same key appears in each file entry instead.
        Return DirectCast(myHashTable(StringTable.Lookup(421081145)), SortedList).Contains(StringTable.Lookup(421081559))
    End Function

    Private Sub ProcessTorrent()

        If Not myHashTable.Contains(StringTable.Lookup(421081111)) Then Throw New Exception(StringTable.Lookup(421081562))

        If myHashTable.Contains(StringTable.Lookup(421081527)) Then

            Try
                ' The encoding name is always decoded as 1252, because the encoding it names isn't
                ' known yet. An unknown name falls back to 1252.
                myEncoding = Encoding.GetEncoding(System.Text.Encoding.GetEncoding(1252).GetString(DirectCast(myHashTable(StringTable.Lookup(421081527)), Byte())))
            Catch
                myEncoding = Encoding.GetEncoding(1252)
            End Try

        End If

        If Not myHashTable.Contains(StringTable.Lookup(421081145)) Then Throw New Exception(StringTable.Lookup(421081476))

        Dim allInfoSection As SortedList = DirectCast(myHashTable(StringTable.Lookup(421081145)), SortedList)

        myPieceLength = CType(allInfoSection(StringTable.Lookup(421081453)), Long)

        Dim sha As SHA1 = New SHA1CryptoServiceProvider()
        ' The hash covers the info dictionary as ArchiveIo re-encodes it. It is set before the
        ' pieces check, so a file rejected below still leaves the new dictionary and hash in
        ' place, with the total at 0.
        myInfoHash = sha.ComputeHash(ArchiveIo.BencodeObject(myHashTable(StringTable.Lookup(421081145))))
        If Not allInfoSection.Contains(StringTable.Lookup(421081470)) Then Throw New Exception(StringTable.Lookup(421081421))

        Dim pieces() As Byte = DirectCast(allInfoSection(StringTable.Lookup(421081470)), Byte())
        ' Each piece hash is a 20-byte SHA-1 digest: 60 bytes means 3 pieces, while 50 bytes
        ' throws.
        If ((pieces.Length Mod 20) <> 0) Then Throw New Exception(StringTable.Lookup(421081383))

        If IsSingleFile() Then
            CalculateSizeWhenSingleFile()
        Else
            CalculateSizeWhenMultipleFiles()
        End If
    End Sub

    Private Sub CalculateSizeWhenSingleFile()

        Dim allInfoSection As SortedList = DirectCast(myHashTable(StringTable.Lookup(421081145)), SortedList)
        myTotalTorrentSize = CType(allInfoSection(StringTable.Lookup(421081559)), ULong)
    End Sub

    Private Sub CalculateSizeWhenMultipleFiles()

        Dim allInfoSection As SortedList = DirectCast(myHashTable(StringTable.Lookup(421081145)), SortedList)

        Dim file As SortedList
        Dim fileList As ArrayList = DirectCast(allInfoSection(StringTable.Lookup(421081352)), ArrayList)
        For Each file In fileList
            ' Adds to the total that Load reset to 0; files of 100 and 250 bytes give 350.
            myTotalTorrentSize += CType(file(StringTable.Lookup(421081559)), ULong)
        Next file

    End Sub


End Class
