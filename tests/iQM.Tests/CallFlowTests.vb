Imports System.Diagnostics
Imports System.Net.Sockets

''' <summary>
''' Call-back requests: files in the call-flow web folder (apache2 stand-in, stubs/apache-callflow)
''' and campaign files in the outbound folder go into the call-back table.
''' </summary>
Public Class CallFlowTests
    Implements IDisposable

    Private Const WebPort As Integer = 18410
    Private webRoot As String

    Public Sub Dispose() Implements IDisposable.Dispose
        ProgramHost.Stop()
        If webRoot IsNot Nothing Then
            Apache("stop")
            Dim until As DateTime = DateTime.Now.AddSeconds(10)
            While File.Exists(webRoot & "apache2.pid") AndAlso DateTime.Now < until
                Thread.Sleep(100)
            End While
        End If
    End Sub

    ''' <summary>Runs stubs/apache-callflow/start.sh on webRoot and WebPort ("start" or "stop").</summary>
    Private Sub Apache(action As String)
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        While Not Directory.Exists(Path.Combine(dir, "stubs/apache-callflow"))
            dir = Path.GetDirectoryName(dir.TrimEnd("/"c))
        End While
        Using p As Process = Process.Start(New ProcessStartInfo("sh", Path.Combine(dir, "stubs/apache-callflow/start.sh") & " " & webRoot & " " & WebPort & " " & action) With {.UseShellExecute = False})
            Assert.True(p.WaitForExit(20000), "apache2 " & action & " did not return")
        End Using
    End Sub

    ''' <summary>Starts the web server and the program with the setup's IVR element pointing at it.</summary>
    Private Function StartWithWebFolder(cfPass As String) As String
        webRoot = Path.Combine(Path.GetTempPath(), "iqmweb_" & Guid.NewGuid().ToString("N")) & "/"
        Apache("start")
        Dim until As DateTime = DateTime.Now.AddSeconds(10)
        Do
            Try
                Using c As New TcpClient("127.0.0.1", WebPort)
                End Using
                Exit Do
            Catch ex As SocketException
                Assert.True(DateTime.Now < until, "apache2 does not listen on " & WebPort)
                Thread.Sleep(100)
            End Try
        Loop
        StartProgram("<IVR IPAddr=""127.0.0.1:" & WebPort & """ CFuser=""cfuser"" CFpass=""" & cfPass & """ CFpath=""/callflow/"" IVRrr=""OFF"" Outbound=""OFF"" />")
        Return webRoot & "www/callflow/DATA/"
    End Function

    ''' <summary>
    ''' Starts the program as a service start does (DienstMode: a failed SOAP Initialize is only
    ''' logged), with a PBX address where nothing listens, and the fields a new process starts with.
    ''' </summary>
    Private Sub StartProgram(ivr As String)
        iQM.Form1.DienstMode = True
        iQM.Form1.CFok = False
        iQM.Form1.mark401 = False
        iQM.Form1.myCFError = 0
        Dim dir As String = ProgramHost.NewDataDir(
            "<COMMUNICATION Ip_Address=""127.0.0.1:18401"" ServerPort=""18402"" IPadapter=""127.0.0.1"" />" & vbLf &
            "<SOAP SOAP_user=""SOAP"" />" & vbLf &
            "<QUEUE Queue_Name=""Queue1"" />" & vbLf &
            "<LAYOUT MonitorLabel=""Hotline"" Language=""English"" />" & vbLf & ivr)
        ProgramHost.Start(dir)
    End Sub

    ''' <summary>Starts the program with outbound on, on a new outbound folder, and returns that folder.</summary>
    Private Function StartWithOutboundFolder() As String
        Dim outb As String = Path.Combine(Path.GetTempPath(), "iqmout_" & Guid.NewGuid().ToString("N")) & "/"
        Directory.CreateDirectory(outb)
        StartProgram("<IVR myOBpath=""" & outb & """ IVRrr=""OFF"" Outbound=""ON"" />")
        Return outb
    End Function

    <Fact>
    Public Sub RequestFileInWebFolderBecomesCallBackAndIsDeletedOnServer()
        Dim data As String = StartWithWebFolder("cfpass")
        Assert.True(ProgramHost.OnUi(Function() iQM.Form1.CFok), "CFstatus did not reach the web folder")
        File.WriteAllText(data & "0891234567-Meier", "")
        ProgramHost.OnUi(Sub() ProgramHost.Form.CFreadFiles())
        Assert.Equal("01", ProgramHost.OnUi(Function() ProgramHost.Form.CFCNT.Text))
        Assert.Equal("0891234567", iQM.Form1.CFtable(1, 1))
        Assert.Equal("Meier", iQM.Form1.CFtable(1, 2))
        Assert.True(iQM.Form1.CFBool(1, 0))
        Assert.False(File.Exists(data & "0891234567-Meier"), "the request file is still on the server")
        Assert.Contains(";CB;NEW;;0891234567;", File.ReadAllText(Directory.GetFiles(ProgramHost.DataDir, "iQM_IVR_*.csv")(0)))
    End Sub

    <Fact>
    Public Sub WrongCredentialsPassOverTheFirst401AndReportTheSecond()
        Dim data As String = StartWithWebFolder("wrong")
        Assert.False(ProgramHost.OnUi(Function() iQM.Form1.CFok))
        File.WriteAllText(data & "0891234567-Meier", "")
        ProgramHost.OnUi(Sub() ProgramHost.Form.CFreadFiles())
        Assert.Equal("1", ProgramHost.OnUi(Function() ProgramHost.Form.RepFehler.Text))
        Assert.DoesNotContain("Error 401 auth. failed", ProgramHost.EventLog())
        ' While the web folder is marked down, only every 12th call after the failure tries again.
        For n As Integer = 1 To 11
            ProgramHost.OnUi(Sub() ProgramHost.Form.CFreadFiles())
        Next
        Assert.Equal("1", ProgramHost.OnUi(Function() ProgramHost.Form.RepFehler.Text))
        ProgramHost.OnUi(Sub() ProgramHost.Form.CFreadFiles())
        Assert.Contains("Error 401 auth. failed /callflow/", ProgramHost.EventLog())
        Assert.Equal("2", ProgramHost.OnUi(Function() ProgramHost.Form.RepFehler.Text))
        Assert.True(File.Exists(data & "0891234567-Meier"))
    End Sub

    <Fact>
    Public Sub CampaignFileInOutboundFolderIsLoadedThenDeleted()
        Dim outb As String = StartWithOutboundFolder()
        File.WriteAllText(outb & "Spring.csv", "0891234567;Kunde A;Note" & vbCrLf & vbCrLf & "0711 99 98 88;Kunde B" & vbCrLf)
        ' One pass reads the file, the next loads its lines, the third deletes it.
        ProgramHost.OnUi(Sub() ProgramHost.Form.CheckOutboundFiles())
        ProgramHost.OnUi(Sub() ProgramHost.Form.CheckOutboundFiles())
        Assert.Equal("02", ProgramHost.OnUi(Function() ProgramHost.Form.CFCNT.Text))
        Assert.Equal("0891234567", iQM.Form1.CFtable(1, 1))
        Assert.Equal("Kunde A;Note", iQM.Form1.CFtable(1, 6))
        Assert.Equal("0711999888", iQM.Form1.CFtable(2, 1))
        Assert.Equal("Spring", ProgramHost.Form.myOBfile)
        Assert.True(File.Exists(outb & "Spring.csv"))
        ProgramHost.OnUi(Sub() ProgramHost.Form.CheckOutboundFiles())
        Assert.False(File.Exists(outb & "Spring.csv"), "the campaign file was not deleted")
        ' A "+" prefix with a three-digit country code keeps all its digits; the trunk 0 goes.
        ProgramHost.OnUi(Sub() iQM.My.MyProject.Forms.setup.Nprefix.Text = "+353")
        Assert.Equal("00353891234567", ProgramHost.OnUi(Function() ProgramHost.Form.Outbound_normalize("0891234567")))
    End Sub

    <Fact>
    Public Sub OutboundOnlyTicksReadTheCampaignAndLeaveTheWebFolderAlone()
        Dim outb As String = StartWithOutboundFolder()
        File.WriteAllText(outb & "Spring.csv", "0891234567;Kunde A" & vbCrLf)
        ' The periodic work reads the campaign file; without IPAddr there is no web folder to list.
        Assert.True(ProgramHost.WaitFor(Function() ProgramHost.Form.CFCNT.Text = "01"), "the campaign file was not read")
        Assert.DoesNotContain("Error in loading Filelist", ProgramHost.EventLog())
    End Sub

    <Fact>
    Public Sub FarEndIvrFileAfterAnEmptyOneBecomesCallBack()
        Dim outb As String = StartWithOutboundFolder()
        ' An empty far-end file can't be read and is deleted; the next one is still read.
        File.WriteAllText(outb & "iQM_far_IVR0891111111", "")
        Assert.True(ProgramHost.WaitFor(Function() Not File.Exists(outb & "iQM_far_IVR0891111111")), "the empty file was not deleted")
        File.WriteAllText(outb & "iQM_far_IVR0892222222", "Meier" & vbCrLf)
        Assert.True(ProgramHost.WaitFor(Function() ProgramHost.Form.CFCNT.Text = "01"), "the second file did not become a call-back")
        Assert.Equal("0892222222", iQM.Form1.CFtable(1, 1))
    End Sub

    <Fact>
    Public Sub ClearCampEmptiesTheCallBackTable()
        Dim outb As String = StartWithOutboundFolder()
        File.WriteAllText(outb & "Spring.csv", "0891234567;Kunde A;Note" & vbCrLf)
        ProgramHost.OnUi(Sub() ProgramHost.Form.CheckOutboundFiles())
        ProgramHost.OnUi(Sub() ProgramHost.Form.CheckOutboundFiles())
        Assert.Equal("01", ProgramHost.OnUi(Function() ProgramHost.Form.CFCNT.Text))
        ProgramHost.OnUi(Sub() ProgramHost.Form.ClearCamp.PerformClick())
        Assert.Equal("00", ProgramHost.OnUi(Function() ProgramHost.Form.CFCNT.Text))
        Assert.Null(iQM.Form1.CFtable(1, 1))
        Assert.False(iQM.Form1.CFBool(1, 0))
    End Sub
End Class
