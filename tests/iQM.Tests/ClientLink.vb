Imports System.Net.Sockets
Imports System.Reflection

''' <summary>A line client on the program's client port, as an agent or wallboard client is.</summary>
Public Class ClientLink
    Implements IDisposable
    Public ReadOnly Tcp As TcpClient
    Private ReadOnly r As StreamReader
    Private ReadOnly w As StreamWriter

    Public Sub New(port As Integer)
        Dim until As DateTime = DateTime.Now.AddSeconds(20)
        Do
            Try
                Tcp = New TcpClient("127.0.0.1", port)
                Exit Do
            Catch ex As SocketException
                If DateTime.Now > until Then Throw
                Thread.Sleep(200)
            End Try
        Loop
        Tcp.ReceiveTimeout = 10000
        r = New StreamReader(Tcp.GetStream())
        w = New StreamWriter(Tcp.GetStream()) With {.AutoFlush = True}
    End Sub

    Public Sub Send(line As String)
        w.WriteLine(line)
    End Sub

    ''' <summary>Reads lines until one starts with last (that one included).</summary>
    Public Function ReadUntil(last As String) As List(Of String)
        Dim lines As New List(Of String)
        Do
            Dim l As String = r.ReadLine()
            Assert.True(l IsNot Nothing, "the program closed the link; got " & String.Join("|", lines))
            lines.Add(l)
            If l.StartsWith(last) Then Return lines
        Loop
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Tcp.Close()
    End Sub

    ''' <summary>The program's list of connected clients, as NrAgent counts it.</summary>
    Public Shared Function ClientCount() As Integer
        Dim list = GetType(iQM.Form1).GetField("list", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(ProgramHost.Form)
        SyncLock list
            Return list.Count
        End SyncLock
    End Function
End Class
