''' <summary>
''' The PBX link against the stand-in PBX (stubs/PbxStub, in-process): the queue figures the
''' program computes from the polls, the credential check and the licence check.
''' </summary>
Public Class PbxTests
    Implements IDisposable

    Private pbx As PbxStub.PbxStub

    Public Sub Dispose() Implements IDisposable.Dispose
        ProgramHost.Stop()
        If pbx IsNot Nothing Then pbx.Stop()
    End Sub

    ''' <summary>Starts the stand-in on port with the given call lines and the program on it with password pw.</summary>
    Private Sub StartBoth(port As Integer, pw As String, calls As String, Optional supervisor As Boolean = False)
        Dim dir As String = ProgramHost.NewDataDir(
            "<COMMUNICATION Ip_Address=""127.0.0.1:" & port & """ Admin_User=""admin"" Admin_PW=""" & pw & """ ServerPort=""0"" HTTPS=""OFF""" & If(supervisor, " Supervisor_CheckBox=""ON""", "") & " />" & vbLf &
            "<SOAP SOAP_user=""SOAP"" />" & vbLf &
            "<QUEUE Queue_Name=""Queue1"" MinDuration=""3"" />" & vbLf &
            "<LAYOUT MonitorLabel=""Hotline"" Language=""English""" & If(supervisor, " _1QueueName=""Queue1""", "") & " />")
        ' A supervisor loads its agents from the agent list.
        If supervisor Then File.WriteAllLines(dir & "iQMagentlist.txt", {"Alice", "Bob", "Carl", "Dora"})
        File.WriteAllText(dir & "scenario.txt",
            "login admin pbxpw" & vbLf &
            "user cn=SOAP type=ep groups=Hotline" & vbLf &
            "user cn=Queue1 e164=100 type=waiting primary=Hotline groups=Hotline:active" & vbLf &
            "user cn=Alice e164=201 type=ep groups=Hotline:in" & vbLf &
            "user cn=Bob e164=202 type=ep groups=Hotline:out" & vbLf & calls)
        pbx = New PbxStub.PbxStub()
        pbx.Start(dir & "scenario.txt", port)
        ProgramHost.Start(dir)
    End Sub

    Private Shared Function Text(read As Func(Of iQM.Form1, String)) As String
        Return ProgramHost.OnUi(Function() read(ProgramHost.Form))
    End Function

    ''' <summary>
    ''' One program start for the whole polling job: under Mono a second program polling in the
    ''' same test process shares the program's Shared call tables with the first one.
    ''' </summary>
    <Fact>
    Public Sub TwoCallsGiveTheQueueFiguresAndTheLicenceNeverGrants()
        ' Call 1 waits 9 s and is answered by Alice; call 2 hangs up after 5 s while call 1 waits.
        StartBoth(18050, "pbxpw",
            "call at=2 from=0301111 queue=Queue1 wait=9 answer=Alice talk=3" & vbLf &
            "call at=3 from=0302222 queue=Queue1 wait=5" & vbLf)
        Assert.True(ProgramHost.WaitFor(Function() ProgramHost.Form.CW01.Text = "02", 30), "two calls waiting")
        Assert.True(ProgramHost.WaitFor(Function() ProgramHost.Form.CA01.Text = "01", 15), "abandoned shown while call 1 still waits")
        Assert.Equal("01", Text(Function(f) f.CW01.Text))
        Assert.True(ProgramHost.WaitFor(Function() ProgramHost.Form.CW01.Text = "00", 15), "queue empty after the answer")
        Assert.Equal("000002", Text(Function(f) f.AH01TC.Text))
        Assert.Equal("00001", Text(Function(f) f.AH01TA.Text))
        Assert.Equal("50", Text(Function(f) f.AH01AA.Text))
        Assert.DoesNotContain(" 91", ProgramHost.EventLog())
        ' The licence is asked for on the periodic reconnect; the stand-in never grants it.
        Assert.True(ProgramHost.WaitFor(Function() ProgramHost.Form.TCPerror.Text = "iQM DEMO-MODE", 20), "DEMO mode shown")
        Assert.True(Text(Function(f) f.Achtung.Visible.ToString()) = "True")
    End Sub

    <Fact>
    Public Sub SupervisorCountsTheQueueCallsAndTheAgentsGroups()
        StartBoth(18052, "pbxpw",
            "call at=2 from=0301111 queue=Queue1 wait=1 answer=Alice talk=1" & vbLf &
            "call at=3 from=0302222 queue=Queue1 wait=10" & vbLf &
            "call at=15 from=0303333 queue=Queue1 wait=1 answer=Bob talk=1" & vbLf &
            "user cn=Carl e164=204 type=ep groups=Other" & vbLf &
            "user cn=Dora type=ep groups=Hotline:in" & vbLf, True)
        ' Call 1 is answered and ends while call 2 waits on: call 2 stays in the waiting count (965).
        Assert.True(ProgramHost.WaitFor(Function() ProgramHost.Form.Q_list_Cnt(0, 0) = 2 And ProgramHost.Form.Q_list_Cnt(0, 1) = 1, 30), "call 1 answered")
        Assert.False(ProgramHost.WaitFor(Function() ProgramHost.Form.SupCalls(0) <> 1, 5), "call 2 left the waiting count before its end")
        ' Received and answered calls of supervisor queue 1, and no call left waiting.
        Assert.True(ProgramHost.WaitFor(Function() ProgramHost.Form.Q_list_Cnt(0, 0) = 3 And ProgramHost.Form.Q_list_Cnt(0, 1) = 2, 30),
                    "queue counts " & ProgramHost.OnUi(Function() ProgramHost.Form.Q_list_Cnt(0, 0) & "/" & ProgramHost.Form.Q_list_Cnt(0, 1)))
        Assert.True(ProgramHost.WaitFor(Function() ProgramHost.Form.SupCalls(0) = 0, 15), "a call still waits")
        ' Alice is logged in to the queue's group, Bob out (the calls they take report them once more).
        Dim agents As Func(Of String) = Function() Text(Function(f) f.Agent(1, 1) & " " & f.Agent(1, 21) & "|" & f.Agent(2, 1) & " " & f.Agent(2, 21))
        Assert.True(ProgramHost.WaitFor(Function() agents() = "Alice IN|Bob OU", 15), agents())
        ' Carl is not in the queue's group; Dora, skipped for want of a number, leaves his row alone.
        Assert.Equal("Carl ", Text(Function(f) f.Agent(3, 1) & " " & f.Agent(3, 11)))
    End Sub

    <Fact>
    Public Sub AWrongPasswordIsRefused()
        StartBoth(18051, "wrong", "")
        Assert.True(ProgramHost.WaitFor(Function() ProgramHost.EventLog().Contains("<in read out SOAP user"), 20), "the failed login is logged")
        Assert.DoesNotContain("running session", Text(Function(f) f.TCPid.Text))
    End Sub

End Class
