Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Mail reports: the Mail and dump buttons queue mails (eMail), SendEmails sends them by
''' SMTP (to a sink of this file on 127.0.0.1) or, with no server and domain set, through
''' myOutlook to the Outlook stand-in's folder.
''' </summary>
Public Class MailTests
    Implements IDisposable

    Private Const SmtpPort As Integer = 18226
    Private Sink As SmtpSink

    Public Sub Dispose() Implements IDisposable.Dispose
        ProgramHost.Stop()
        iQM.Form1.DienstMode = False
        If Sink IsNot Nothing Then Sink.Close()
        Environment.SetEnvironmentVariable("IQM_OUTLOOK", Nothing)
    End Sub

    ''' <summary>Starts the program on a PBX address where nothing listens, as a service start (IQMPATH) does.</summary>
    Private Shared Function StartWith(logging As String, Optional agentLogging As String = "SendAgent=""ON"" SendWQ=""ON""") As iQM.Form1
        Dim dir As String = ProgramHost.NewDataDir(
            "<COMMUNICATION Ip_Address=""127.0.0.1:18201"" ServerPort=""18210"" IPadapter=""127.0.0.1"" />" & vbLf &
            "<SOAP SOAP_user=""SOAP"" />" & vbLf &
            "<QUEUE Queue_Name=""Queue1"" />" & vbLf &
            "<LOGGING CSV="";"" " & logging & " />" & vbLf &
            "<LAYOUT MonitorLabel=""Hotline"" Language=""English"" />" & vbLf &
            "<AGENTLOGGING AgentLog=""ON"" " & agentLogging & " />")
        ' A start with IQMPATH= on its command line sets DienstMode: a failed PBX login is logged, not asked about.
        iQM.Form1.DienstMode = True
        Return ProgramHost.Start(dir)
    End Function

    Private Const ViaSmtp As String = "emailAccount=""supervisor@example.org"" emailServer=""127.0.0.1"" mailPort=""18226"" emailDomain=""example.org"" iQM_ID=""Sales"""

    <Fact>
    Public Sub HourChangeMailsTheHourBySmtp()
        Sink = New SmtpSink(SmtpPort)
        Dim f As iQM.Form1 = StartWith(ViaSmtp & " emailhour=""ON""")
        ' The background timer saves and mails the hour, then sends what is queued.
        Dim title As String = ProgramHost.OnUi(Function()
                                                   f.AH01TC.Text = "000017"
                                                   f.AH01.Tag = (DateTime.Now.Hour + 23) Mod 24
                                                   Return f.AH03.Text
                                               End Function)
        Assert.True(Sink.WaitFor(1), "no mail arrived")
        Dim mail As String = Sink.Mails(0)
        Assert.Contains("From: iQM-Sales@example.org", mail)
        Assert.Contains("To: supervisor@example.org", mail)
        Assert.Contains("Subject: " & title, mail)
        Assert.Matches("calls +" & vbTab & "000017", mail)
        Assert.True(ProgramHost.WaitFor(Function() CInt(Val(f.emailBuffer(0, 0))) = 0), "the mail stays queued")
    End Sub

    <Fact>
    Public Sub DumpWQSendsTheQueueCsvAsAttachment()
        Sink = New SmtpSink(SmtpPort)
        Dim f As iQM.Form1 = StartWith(ViaSmtp)
        ProgramHost.OnUi(Sub()
                             ' The first dump of a month only makes the monthly file; the second mails a copy.
                             f.DumpWQ.PerformClick()
                             Thread.Sleep(1100)
                             f.DumpWQ.PerformClick()
                             f.SendEmails()
                         End Sub)
        Assert.True(Sink.WaitFor(1), "no mail arrived")
        Thread.Sleep(500)
        Assert.Equal(1, Sink.Mails.Count)
        Dim mail As String = Sink.Mails(0)
        Assert.Contains("Subject: Statistic WQ Queue1", mail)
        Dim name As String = "iQM_WQ_Queue1_" & Now.ToString("yyyy_MM_dd_")
        Dim at As Integer = mail.IndexOf("filename=" & name)
        Assert.True(at > 0, "no attachment " & name & " in " & mail)
        ' The attachment is base64 from the blank line after its headers up to the boundary.
        Dim body As String = mail.Substring(mail.IndexOf(vbCrLf & vbCrLf, at) + 4)
        body = body.Substring(0, body.IndexOf("--")).Replace(vbCrLf, "")
        Dim csv As String() = Encoding.UTF8.GetString(Convert.FromBase64String(body)).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        ' The WQ log's own header (not the agent log's), then the dump's line of today.
        Assert.StartsWith("DD;MM;hh;mm;", csv(0))
        Assert.StartsWith(Now.ToString("dd;MM;"), csv(csv.Length - 1))
        ' The monthly file the first dump made is a WQ log too, and the copies were made from it.
        Assert.StartsWith("DD;MM;hh;mm;", File.ReadAllText(ProgramHost.DataDir & "iQM_WQ_Queue1_" & Now.ToString("yyyy_MM") & ".csv"))
        Assert.DoesNotContain("in filecopy", ProgramHost.EventLog())
    End Sub

    <Fact>
    Public Sub DumpStatMailsTheAgentCsvUnderSendAgent()
        Sink = New SmtpSink(SmtpPort)
        Dim f As iQM.Form1 = StartWith(ViaSmtp, "SendAgent=""ON"" SendWQ=""OFF""")
        ProgramHost.OnUi(Sub()
                             f.DumpStat.PerformClick()
                             f.SendEmails()
                         End Sub)
        Assert.True(Sink.WaitFor(1), "no mail arrived")
        Assert.Contains("Subject: Statistic AG Queue1", Sink.Mails(0))
        Assert.Contains("filename=iQM_AG_Queue1_" & Now.ToString("yyyy_MM_dd_"), Sink.Mails(0))
    End Sub

    <Fact>
    Public Sub WithoutServerTheMailGoesThroughOutlook()
        Dim f As iQM.Form1 = StartWith("emailAccount=""supervisor@example.org""")
        Dim outbox As String = ProgramHost.DataDir & "Outlook"
        Environment.SetEnvironmentVariable("IQM_OUTLOOK", outbox)
        ' The hour change moves "actual hour" into "last hour", whose Mail button mails what it shows.
        ProgramHost.OnUi(Sub()
                             f.AH01TC.Text = "000023"
                             f.AH01.Tag = (DateTime.Now.Hour + 23) Mod 24
                         End Sub)
        Assert.True(ProgramHost.WaitFor(Function() f.AH03TC.Text = "000023"), "the hour was not moved")
        Dim title As String = ProgramHost.OnUi(Function()
                                                   f.LstHour.PerformClick()
                                                   f.SendEmails()
                                                   Return f.AH03.Text
                                               End Function)
        Dim sent As String() = Directory.GetFiles(outbox)
        Assert.Single(sent)
        Dim mail As String = File.ReadAllText(sent(0))
        Assert.Contains("To: supervisor@example.org", mail)
        Assert.Contains("Subject: " & title, mail)
        ' Outlook gets HTML: each line ends with <br>.
        Assert.Contains("000023" & vbCrLf & "<br>", mail)
    End Sub

    <Fact>
    Public Sub WithoutAccountNothingIsQueued()
        Sink = New SmtpSink(SmtpPort)
        Dim f As iQM.Form1 = StartWith("emailServer=""127.0.0.1"" mailPort=""18226"" emailDomain=""example.org""")
        Dim queued As Integer = ProgramHost.OnUi(Function()
                                                     f.LstHour.PerformClick()
                                                     Return CInt(Val(f.emailBuffer(0, 0)))
                                                 End Function)
        Assert.Equal(0, queued)
        ProgramHost.OnUi(Sub() f.SendEmails())
        Assert.False(Sink.WaitFor(1, 1), "a mail was sent")
    End Sub

    ''' <summary>A small SMTP server on 127.0.0.1 that keeps each message's DATA text.</summary>
    Private Class SmtpSink
        Public ReadOnly Mails As New List(Of String)
        Private ReadOnly Listener As TcpListener

        Public Sub New(port As Integer)
            Listener = New TcpListener(IPAddress.Loopback, port)
            Listener.Start()
            Dim t As New Thread(AddressOf Serve)
            t.IsBackground = True
            t.Start()
        End Sub

        Private Sub Serve()
            Try
                Do
                    Using client As TcpClient = Listener.AcceptTcpClient()
                        client.ReceiveTimeout = 10000
                        Dim s As NetworkStream = client.GetStream()
                        Dim r As New StreamReader(s, Encoding.ASCII)
                        Dim w As New StreamWriter(s, Encoding.ASCII) With {.AutoFlush = True, .NewLine = vbCrLf}
                        w.WriteLine("220 sink")
                        Do
                            Dim line As String = r.ReadLine()
                            If line Is Nothing Then Exit Do
                            Dim verb As String = line.ToUpperInvariant()
                            If verb.StartsWith("DATA") Then
                                w.WriteLine("354 go on")
                                Dim text As New StringBuilder()
                                Do
                                    line = r.ReadLine()
                                    If line Is Nothing OrElse line = "." Then Exit Do
                                    text.Append(line).Append(vbCrLf)
                                Loop
                                SyncLock Mails
                                    Mails.Add(text.ToString())
                                End SyncLock
                                w.WriteLine("250 kept")
                            ElseIf verb.StartsWith("QUIT") Then
                                w.WriteLine("221 bye")
                                Exit Do
                            Else
                                w.WriteLine("250 ok")
                            End If
                        Loop
                    End Using
                Loop
            Catch ex As Exception
                ' the listener was closed
            End Try
        End Sub

        Public Function WaitFor(count As Integer, Optional seconds As Integer = 10) As Boolean
            Dim until As DateTime = DateTime.Now.AddSeconds(seconds)
            Do
                SyncLock Mails
                    If Mails.Count >= count Then Return True
                End SyncLock
                Thread.Sleep(100)
            Loop While DateTime.Now < until
            Return False
        End Function

        Public Sub Close()
            Listener.Stop()
        End Sub
    End Class
End Class
