Imports System.IO
Imports System.Text

''' <summary>
''' Bencoding: dictionaries are SortedList with String keys in ordinal order, lists are ArrayList,
''' strings are Byte() and integers are Long.
''' </summary>
Friend NotInheritable Class ArchiveIo

    Friend Shared Function ReadFile(ByVal path As String) As Object
        Return Decode(File.ReadAllBytes(path))
    End Function

    Friend Shared Function Load(ByVal path As String) As SortedList
        Return DirectCast(ReadFile(path), SortedList)
    End Function

    Friend Shared Sub SaveFile(ByVal path As String, ByVal value As Object)
        File.WriteAllBytes(path, BencodeObject(value))
    End Sub

    ''' <summary>Decodes one whole bencoded value; trailing bytes are an error.</summary>
    Friend Shared Function Decode(ByVal data As Byte()) As Object
        Dim position As Integer = 0
        Dim value As Object = DecodeValue(data, position)
        If position <> data.Length Then Throw New InvalidDataException("Trailing data after the bencoded value.")
        Return value
    End Function

    Friend Shared Function BencodeObject(ByVal value As Object) As Byte()
        Using stream As New MemoryStream()
            Encode(stream, value)
            Return stream.ToArray()
        End Using
    End Function

    Private Shared Function DecodeValue(ByVal data As Byte(), ByRef position As Integer) As Object
        If position >= data.Length Then Throw New InvalidDataException("Unexpected end of bencoded data.")
        Select Case ChrW(data(position))
            Case "d"c
                position += 1
                Dim dictionary As New SortedList(StringComparer.Ordinal)
                Do While ReadByte(data, position) <> AscW("e"c)
                    Dim key As String = Encoding.UTF8.GetString(DecodeString(data, position))
                    dictionary(key) = DecodeValue(data, position)
                Loop
                position += 1
                Return dictionary
            Case "l"c
                position += 1
                Dim list As New ArrayList()
                Do While ReadByte(data, position) <> AscW("e"c)
                    list.Add(DecodeValue(data, position))
                Loop
                position += 1
                Return list
            Case "i"c
                Dim endIndex As Integer = Array.IndexOf(data, CByte(AscW("e"c)), position)
                If endIndex < 0 Then Throw New InvalidDataException("Unterminated bencoded integer.")
                Dim number As Long = Long.Parse(Encoding.ASCII.GetString(data, position + 1, endIndex - position - 1), Globalization.CultureInfo.InvariantCulture)
                position = endIndex + 1
                Return number
            Case Else
                Return DecodeString(data, position)
        End Select
    End Function

    Private Shared Function ReadByte(ByVal data As Byte(), ByVal position As Integer) As Byte
        If position >= data.Length Then Throw New InvalidDataException("Unexpected end of bencoded data.")
        Return data(position)
    End Function

    Private Shared Function DecodeString(ByVal data As Byte(), ByRef position As Integer) As Byte()
        Dim colon As Integer = Array.IndexOf(data, CByte(AscW(":"c)), position)
        If colon < 0 Then Throw New InvalidDataException("Bad bencoded string.")
        Dim length As Integer = Integer.Parse(Encoding.ASCII.GetString(data, position, colon - position), Globalization.NumberStyles.None, Globalization.CultureInfo.InvariantCulture)
        If colon + 1 + length > data.Length Then Throw New InvalidDataException("Bencoded string runs past the end.")
        Dim bytes(length - 1) As Byte
        Array.Copy(data, colon + 1, bytes, 0, length)
        position = colon + 1 + length
        Return bytes
    End Function

    Private Shared Sub Encode(ByVal stream As Stream, ByVal value As Object)
        If TypeOf value Is Byte() Then
            Dim bytes As Byte() = DirectCast(value, Byte())
            WriteAscii(stream, bytes.Length & ":")
            stream.Write(bytes, 0, bytes.Length)
        ElseIf TypeOf value Is String Then
            Encode(stream, Encoding.UTF8.GetBytes(DirectCast(value, String)))
        ElseIf TypeOf value Is IDictionary Then
            Dim dictionary As IDictionary = DirectCast(value, IDictionary)
            Dim keys As New List(Of String)
            For Each key As Object In dictionary.Keys
                keys.Add(CStr(key))
            Next
            keys.Sort(StringComparer.Ordinal)
            WriteAscii(stream, "d")
            For Each key As String In keys
                Encode(stream, key)
                Encode(stream, dictionary(key))
            Next
            WriteAscii(stream, "e")
        ElseIf TypeOf value Is IList Then
            WriteAscii(stream, "l")
            For Each item As Object In DirectCast(value, IList)
                Encode(stream, item)
            Next
            WriteAscii(stream, "e")
        ElseIf value IsNot Nothing AndAlso IsNumeric(value) AndAlso Not TypeOf value Is Boolean Then
            WriteAscii(stream, "i" & Convert.ToDecimal(value).ToString(Globalization.CultureInfo.InvariantCulture) & "e")
        Else
            Throw New ArgumentException("Cannot bencode a value of type " & If(value Is Nothing, "Nothing", value.GetType().Name) & ".")
        End If
    End Sub

    Private Shared Sub WriteAscii(ByVal stream As Stream, ByVal text As String)
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(text)
        stream.Write(bytes, 0, bytes.Length)
    End Sub

End Class
