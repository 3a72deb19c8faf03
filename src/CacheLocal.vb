''' <summary>
''' The program's in-memory cache. Each item is kept for the minutes given to AddItem, and GetItem
''' gives Nothing once it has expired or when the key was never stored.
''' </summary>
Public Class CacheLocal
    Private Shared ReadOnly items As New Dictionary(Of String, KeyValuePair(Of Object, Date))

    Public Shared Function GetItem(ByVal key As String) As Object
        SyncLock items
            Dim item As KeyValuePair(Of Object, Date) = Nothing
            If items.TryGetValue(key, item) AndAlso item.Value > Now Then Return item.Key
            items.Remove(key)
            Return Nothing
        End SyncLock
    End Function

    Public Shared Sub AddItem(ByVal key As String, ByVal value As Object, ByVal minutes As Integer)
        SyncLock items
            items(key) = New KeyValuePair(Of Object, Date)(value, Now.AddMinutes(minutes))
        End SyncLock
    End Sub
End Class
