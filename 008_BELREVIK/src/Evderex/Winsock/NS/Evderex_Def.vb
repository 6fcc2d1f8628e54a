' Handler signature for received-data events: a sender plus ReceivedDataEventArgs.
Imports System.Net.Sockets
Namespace Evderex.Winsock.NS
    Public Delegate Sub ReceivedDataEventHandler(sender As Object, e As ReceivedDataEventArgs)
End Namespace
