Imports System.IO
Imports System.Net.Sockets

''' <summary>
''' One agent or wallboard client on the TCP port: its stream, a reader and a writer on it, and its
''' nick (the client's address); refused while its last password was wrong.
''' </summary>
Public Class Connection
    Public stream As NetworkStream
    Public streamr As StreamReader
    Public streamw As StreamWriter
    Public nick As String
    Public refused As Boolean
End Class
