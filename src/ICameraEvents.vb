''' <summary>
''' Receives an ObserverList sender with integer progress and completion values.
''' </summary>
Public Interface ICameraEvents
    Sub HandleEvent(ByVal in_sender As ObserverList, ByVal in_Progress As Integer, ByVal in_Completed As Integer)
End Interface
