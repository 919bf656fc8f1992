''' <summary>
''' Keeps clsMasterSettings objects in a list where the extension number acts as the unique key, and
''' raises events so listeners can follow additions, removals, clears and the current count. Adding
''' rejects a duplicate extension, while removing and clearing both end by reporting the new count
''' through checkItemCount.
''' </summary>
Public Class clsCustomCollection
    Inherits System.Collections.CollectionBase

    Public Event ItemAddedToCollection(ByVal item As clsMasterSettings)
    Public Event RemovedItem(ByVal item As clsMasterSettings)
    Public Event ItemsCleared()
    Public Event ItemsInCollection(ByVal itemCount As Integer)

    Public Sub add(ByVal master As clsMasterSettings)
        ' Rejects a duplicate extension before anything is stored, so the list never holds two
        ' entries with the same extension; adding does not raise ItemsInCollection.
        For Each m As clsMasterSettings In Me
            If m.extensionNumber = master.extensionNumber Then
                Throw New Exception("Extension number already used please select another")
            End If
        Next
        Me.List.Add(master)
        RaiseEvent ItemAddedToCollection(master)
    End Sub

    ''' <summary>
    ''' Returns the highest extension plus one, so an empty list gives 1 and extensions 3 and 7 give
    ''' 8; any exception during the scan returns 0.
    ''' </summary>
    Public Function LastExtensionPlusOne() As Integer
        Try
            Dim highestNumber As Integer = 0
            For Each t As clsMasterSettings In Me
                If t.extensionNumber > highestNumber Then highestNumber = t.extensionNumber
            Next
            highestNumber += 1
            Return highestNumber
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function Item(ByVal index As Integer) As clsMasterSettings
        Return Me.List.Item(index)
    End Function

    Public Sub checkItemCount()
        RaiseEvent ItemsInCollection(List.Count)
    End Sub

    Public Sub remove(ByVal master As clsMasterSettings, Optional ByVal raise_event As Boolean = True)
        ' Matches by extension number rather than by object identity, and removes only the first
        ' match; RemovedItem is raised even when nothing matched.
        For item As Integer = 0 To List.Count - 1
            If List.Item(item).extensionNumber = master.extensionNumber Then
                RemoveAt(item)
                Exit For
            End If
        Next
        If raise_event = True Then
            RaiseEvent RemovedItem(master)
        End If
        checkItemCount()
    End Sub

    Public Sub ClearCollection()
        List.Clear()
        RaiseEvent ItemsCleared()
        checkItemCount()
    End Sub
End Class
