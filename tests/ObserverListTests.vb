''' <summary>
''' Checks that ObserverList.Remove takes out only the listener it is given, both in a list of three
''' and in a list of one, and that it changes nothing when given a listener that was never added.
''' Every listener writes its name into the shared notified list. NotifiedBy clears that list, calls
''' Notify and returns the names in the order the listeners were called.
''' </summary>
Public Class ObserverListTests

    Private ReadOnly notified As New List(Of String)

    Private Class Listener
        Implements FreeShutterCount.ICameraEvents

        Public Name As String
        Public Notified As List(Of String)

        Public Sub HandleEvent(ByVal in_sender As FreeShutterCount.ObserverList, ByVal in_Progress As Integer, ByVal in_Completed As Integer) Implements FreeShutterCount.ICameraEvents.HandleEvent
            Notified.Add(Name)
        End Sub
    End Class

    Private Function Listening(ByVal list As FreeShutterCount.ObserverList, ByVal name As String) As Listener
        Dim result As New Listener With {.Name = name, .Notified = notified}
        list.Add(result)
        Return result
    End Function

    Private Function NotifiedBy(ByVal list As FreeShutterCount.ObserverList) As String()
        notified.Clear()
        ' The progress and completed values don't matter here, because Listener ignores them.
        list.Notify(1, 0)
        Return notified.ToArray()
    End Function

    <Fact>
    Public Sub RemoveTakesOutOnlyTheListenerItIsGiven()
        Dim stranger As New Listener With {.Name = "stranger", .Notified = notified}
        Dim list As New FreeShutterCount.ObserverList()
        Dim first = Listening(list, "first")
        Listening(list, "second")
        Listening(list, "third")

        list.Remove(stranger)
        ' Notify is expected to call the newest listener first, so the names come out in the
        ' reverse of the Add order.
        Assert.Equal({"third", "second", "first"}, NotifiedBy(list))

        list.Remove(first)
        Assert.Equal({"third", "second"}, NotifiedBy(list))

        Dim alone As New FreeShutterCount.ObserverList()
        Dim only = Listening(alone, "only")
        alone.Remove(stranger)
        Assert.Equal({"only"}, NotifiedBy(alone))

        alone.Remove(only)
        Assert.Empty(NotifiedBy(alone))
    End Sub

End Class
