Imports System.Net.Sockets
Imports System.Reflection

''' <summary>
''' The program started once with the PBX stand-in in-process, for ClientTests and AgentsTests.
''' </summary>
Public Class PbxProgram
    Implements IDisposable
    ''' <summary>
    ''' Passed to the program as ServerPort; every ClientLink in the collection connects here.
    ''' </summary>
    Public Const ClientPort As Integer = 18510
    Public ReadOnly Pbx As New PbxStub.PbxStub()

    Public Sub New()
        Dim dir As String = ProgramHost.NewDataDir(
            "<COMMUNICATION Ip_Address=""127.0.0.1:18520"" Admin_User=""admin"" Admin_PW=""pbxpw"" ServerPort=""" & ClientPort & """ HTTPS=""OFF"" IPadapter=""127.0.0.1"" Client_PW=""agents7"" />" & vbLf &
            "<SOAP SOAP_user=""SOAP"" />" & vbLf &
            "<QUEUE Queue_Name=""Queue1"" MinDuration=""3"" />" & vbLf &
            "<LAYOUT MonitorLabel=""Hotline"" Language=""English"" />")
        ' Alice and Bob are logged in to Hotline and Carol is logged out with the presence
        ' activity lunch. That gives 2 logged agents and 3 agents of the queue, which the later
        ' tests expect as AG02 = 2, iQM:3002, iQM:9003 and three iQM:41 lines.
        File.WriteAllLines(dir & "scenario.txt", {
            "login admin pbxpw",
            "user cn=SOAP type=ep groups=Hotline",
            "user cn=Queue1 e164=100 type=waiting primary=Hotline groups=Hotline:active",
            "user cn=Alice e164=201 type=ep groups=Hotline:in",
            "user cn=Bob e164=202 type=ep groups=Hotline:in",
            "user cn=Carol e164=203 type=ep groups=Hotline:out presence=open:lunch"})
        Pbx.Start(dir & "scenario.txt", 18520)
        ProgramHost.Start(dir)
        ' Waits up to 30 seconds. On failure the message shows AG01, AG02, AG03, pollActive and
        ' AgentCNT, so the assertion reports how far start-up got.
        Dim ok As Boolean = ProgramHost.WaitFor(Function() Val(ProgramHost.Form.AG02.Text) = 2, 30)
        Assert.True(ok, "the agents logged in by the scenario are not shown " & ProgramHost.OnUi(Function() ProgramHost.Form.AG01.Text & "/" & ProgramHost.Form.AG02.Text & "/" & ProgramHost.Form.AG03.Text & "/" & ProgramHost.Form.pollActive & "/" & ProgramHost.Form.AgentCNT))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim server = CType(GetType(iQM.Form1).GetField("server", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(ProgramHost.Form), TcpListener)
        If server IsNot Nothing Then server.Stop()
        ProgramHost.Stop()
        Pbx.Stop()
    End Sub

    ''' <summary>Waits until the stand-in has recorded a line starting with start.</summary>
    Public Function WaitRecorded(start As String, Optional seconds As Integer = 20) As Boolean
        Dim until As DateTime = DateTime.Now.AddSeconds(seconds)
        Do
            ' ToArray copies the list inside the lock, and the scan then runs over that copy.
            SyncLock Pbx.Recorded
                If Pbx.Recorded.ToArray().Any(Function(l) l.StartsWith(start)) Then Return True
            End SyncLock
            ' Polls every 200 ms. Because this is a Do…Loop While, the list is checked at least
            ' once even when seconds is 0.
            Thread.Sleep(200)
        Loop While DateTime.Now < until
        Return False
    End Function
End Class

''' <summary>
''' Every class marked Collection("PbxProgram") gets the same PbxProgram instance, and that instance
''' is disposed once after the last of them.
''' </summary>
<CollectionDefinition("PbxProgram")>
Public Class PbxProgramCollection
    Implements ICollectionFixture(Of PbxProgram)
End Class

''' <summary>Agent and wallboard clients over TCP (Form1.ClientCommands.vb ListenToConnection).</summary>
<Collection("PbxProgram")>
Public Class ClientTests
    Private ReadOnly p As PbxProgram

    Public Sub New(p As PbxProgram)
        Me.p = p
    End Sub

    <Fact>
    Public Sub ClientPasswordIsChecked()
        Using c As New ClientLink(PbxProgram.ClientPort)
            c.Send("00wrong")
            ' ReadUntil returns the lines up to and including the first one that starts with
            ' "iQM:00"; a refused password answers "iQM:0099".
            Assert.Equal("iQM:0099", c.ReadUntil("iQM:00").Last())
            ' After the refused password a command is not carried out (else it answers iQM:1511).
            c.Send("11Bob&#Other")
            c.Send("00agents7")
            ' The right password is answered "iQM:0000". No "iQM:1511" may appear in the lines
            ' read before it.
            Dim lines = c.ReadUntil("iQM:00")
            Assert.DoesNotContain("iQM:1511", lines)
            Assert.Equal("iQM:0000", lines.Last())
        End Using
    End Sub

    <Fact>
    Public Sub FiguresAndAgentsGoToTheClient()
        Using c As New ClientLink(PbxProgram.ClientPort)
            c.Send("99")
            ' The figures are read up to the line that starts with "iQM:67".
            Dim figures = c.ReadUntil("iQM:67")
            ' iQM:30 logged agents, iQM:90 agents of the queue, as the scenario has them.
            Assert.Contains("iQM:3002", figures.Select(Function(l) Left(l, 8)))
            Assert.Contains("iQM:9003", figures)
            c.Send("04")
            Dim agents = c.ReadUntil("iQM:43")
            ' One "iQM:41" line per agent of the queue: Alice, Bob and Carol.
            Assert.Equal(3, agents.Where(Function(l) l.StartsWith("iQM:41")).Count())
            Assert.Contains(agents, Function(l) l.StartsWith("iQM:41") And l.Contains(";201;Alice;"))
            ' Carol's presence activity, as the PBX's Admin show has it, with the time it began.
            Assert.Contains(agents, Function(l) l.Contains(";203;Carol;") And l.Contains(";lunch ("))
        End Using
    End Sub

    <Fact>
    Public Sub LogOutFromAClientReachesThePbx()
        Using c As New ClientLink(PbxProgram.ClientPort)
            c.Send("11Bob&#Hotline")
            Assert.True(p.WaitRecorded("Admin Bob group Hotline dyn=out"), "the log-out did not reach the PBX")
            Assert.True(ProgramHost.WaitFor(Function() Val(ProgramHost.Form.AG02.Text) = 1), "the logged figure did not drop")
            ' "11" logs out and "10" logs in; each takes cn&#group.
            c.Send("10Bob&#Hotline")
            Assert.True(p.WaitRecorded("Admin Bob group Hotline dyn=in"), "the log-in did not reach the PBX")
            Assert.True(ProgramHost.WaitFor(Function() Val(ProgramHost.Form.AG02.Text) = 2), "the logged figure did not come back")
            ' A group that is not this queue's is refused.
            c.Send("11Bob&#Other")
            Assert.Equal("iQM:1511", c.ReadUntil("iQM:15").Last())
        End Using
    End Sub

    <Fact>
    Public Sub RecallDialReachesUserCall()
        Using c As New ClientLink(PbxProgram.ClientPort)
            c.Send("7100100309876543Alice")
            Assert.True(p.WaitRecorded("UserCall user=Alice e164=0309876543"), "the recall call did not reach the PBX")
        End Using
    End Sub

    <Fact>
    Public Sub ClientThatClosesIsDropped()
        ' Not in a Using block, because the link is disposed partway through the test.
        Dim c As New ClientLink(PbxProgram.ClientPort)
        c.Send("00agents7")
        c.ReadUntil("iQM:00")
        ' Taken after the login reply, when this client is counted in the list.
        Dim before As Integer = ClientLink.ClientCount()
        c.Dispose()
        Assert.True(ProgramHost.WaitFor(Function() ClientLink.ClientCount() = before - 1, 10), "the closed client stays in the list")
        ' NrAgent shows the list count as text, so it must fall to the same value.
        Assert.True(ProgramHost.WaitFor(Function() ProgramHost.Form.NrAgent.Text = (before - 1).ToString(), 5), "NrAgent still counts the closed client")
        Assert.Contains("Lost connection to Client", ProgramHost.EventLog())
        ' A command that fails (callback row -1) ends the link as well: the client leaves the list.
        Using d As New ClientLink(PbxProgram.ClientPort)
            d.Send("00agents7")
            d.ReadUntil("iQM:00")
            d.Send("62-1")
            ' After c was dropped the count was before - 1; d raised it to before, and the failed
            ' command must bring it back to before - 1.
            Assert.True(ProgramHost.WaitFor(Function() ClientLink.ClientCount() = before - 1, 10), "the client whose command failed stays in the list")
        End Using
    End Sub
End Class
