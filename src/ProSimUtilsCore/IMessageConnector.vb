' Contract for message connectors; both members take a message type and message text.
Namespace ProSimUtilsCore
    Public Interface IMessageConnector
        Sub sendMessage(ByVal messageType As String, ByVal message As String)
        Sub getMessage(ByVal messageType As String, ByVal message As String)
    End Interface
End Namespace
