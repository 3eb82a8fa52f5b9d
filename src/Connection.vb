Imports System.IO
Imports System.Net.Sockets

''' <summary>
''' One agent or wallboard client on the TCP port: its stream, a reader and a writer on it, and the
''' nick the client logged on with.
''' </summary>
Public Class Connection
    Public stream As NetworkStream
    Public streamr As StreamReader
    Public streamw As StreamWriter
    Public nick As String
End Class
