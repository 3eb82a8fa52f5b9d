Imports System.IO
Imports System.Net.Sockets

''' <summary>
''' One agent or wallboard client on the TCP port: its stream, a reader and a writer on it, and its
''' nick (the client's address).
''' </summary>
Public Class Connection
    Public stream As NetworkStream
    Public streamr As StreamReader
    Public streamw As StreamWriter
    Public nick As String
End Class
