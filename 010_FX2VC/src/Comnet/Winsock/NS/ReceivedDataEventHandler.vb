' Defines the handler signature used by events that deliver received data.
Namespace Comnet.Winsock.NS
Public Delegate Sub ReceivedDataEventHandler(sender As Object, e As ReceivedDataEventArgs)
End Namespace
