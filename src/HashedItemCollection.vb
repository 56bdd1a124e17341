''' <summary>
''' Typed list of HashedItem. Hash lookups are linear scans over tHash, and the first match wins.
''' </summary>
Friend NotInheritable Class HashedItemCollection
    Inherits CollectionBase

    ' Empty constructor
    Friend Sub New()
        MyBase.New()
    End Sub ' New

    ' Create a Collection from another Collection
    Friend Sub New(ByVal value As HashedItemCollection)
        Me.AddAllItems(value)

        ' Only this constructor sorts, which needs HashedItem to be comparable or throws
        ' InvalidOperationException. The others keep insertion order.
        InnerList.Sort()
    End Sub ' New

    ' Create a Collection from an array
    Friend Sub New(ByVal value As HashedItem())
        Me.AddItems(value)
    End Sub ' New

    ' Find an item by its hash
    Friend Function FindByHash(ByVal hash As String) As HashedItem

        ' For each item in the collection
        For Each clsCurrentItem As HashedItem In Me

            ' If we found the one matching
            If clsCurrentItem.tHash = hash Then

                ' Return the item
                Return clsCurrentItem

            End If
        Next

        ' If not found return Nothing
        Return Nothing

    End Function ' FindByHash

    ' Replace the item with the given hash
    Friend Sub ReplaceByHash(ByVal hash As String, ByVal Value As HashedItem)

        ' A Nothing value is ignored. Only the first item with the hash is replaced, and nothing
        ' changes if none matches.
        If Value Is Nothing Then Exit Sub

        ' For each item in the collection
        For I As Integer = 0 To List.Count - 1

            ' If we found the one matching
            If CType(List(I), HashedItem).tHash = hash Then

                ' Replace it
                List(I) = Value

                ' Exit the method
                Exit Sub

            End If
        Next
    End Sub ' ReplaceByHash

    ' Get the item at the given index
    Friend Function GetItem(ByVal nIndex As Integer) As HashedItem
        ' An index outside 0 to Count - 1 throws ArgumentOutOfRangeException.
        Return CType(List(nIndex), HashedItem)
    End Function ' GetItem

    ' Set the item at the given index
    Friend Sub SetItem(ByVal nIndex As Integer, ByVal Value As HashedItem)
        List(nIndex) = Value
    End Sub ' SetItem

    ' Add an object to the end of the Collection
    Friend Function AddItem(ByVal value As HashedItem) As Integer
        Return List.Add(value)
    End Function ' AddItem

    ' Add a range of objects to the end of the collection
    Friend Sub AddItems(ByVal value As HashedItem())
        Dim I As Integer = 0
        ' A Nothing array throws NullReferenceException. Items before a failing add stay added.
        Do While I < value.Length
            AddItem(value(I))
            I += 1
        Loop
    End Sub ' AddItems

    ' Add a collection to the end of the collection
    Friend Sub AddAllItems(ByVal value As HashedItemCollection)
        Dim I As Integer = 0
        Do While I < value.Count
            AddItem(value.GetItem(I))
            I += 1
        Loop
    End Sub ' AddAllItems

    ' Checks if an item is contained in the collection
    Friend Function ContainsItem(ByVal value As HashedItem) As Boolean
        ' Matches by HashedItem.Equals, not by hash. Use ContainsHash to match by hash.
        Return List.Contains(value)
    End Function

    ' Checks if a hash is contained in the collection
    Friend Function ContainsHash(ByVal value As String) As Boolean

        For Each clsCurrentItem As HashedItem In Me

            ' String = follows the Option Compare setting, binary and case sensitive by default.
            If clsCurrentItem.tHash = value Then Return True

        Next

        Return False

    End Function

    ' Copies the Collection to an array
    Friend Sub CopyItemsTo(ByVal array As HashedItem(), ByVal index As Integer)
        List.CopyTo(array, index)
    End Sub ' CopyItemsTo

    ' Get the index of the specifed object
    Friend Function IndexOfItem(ByVal value As HashedItem) As Integer
        Return List.IndexOf(value)
    End Function

    ' Insert an object to the Collection at a specific index
    Friend Sub InsertItem(ByVal index As Integer, ByVal value As HashedItem)
        List.Insert(index, value)
    End Sub

    ' Removes the first occurrence of the specified object from this collection.
    Friend Sub RemoveItem(ByVal value As HashedItem)
        List.Remove(value)
    End Sub

End Class
