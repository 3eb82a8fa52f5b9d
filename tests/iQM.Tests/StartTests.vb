''' <summary>
''' Starts the program with an empty PBX address and checks that the setup window's fields hold the
''' values from iQM_Setup.xml. It also checks that the event log has no " 91" entry.
''' </summary>
Public Class StartTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ProgramHost.Stop()
    End Sub

    <Fact>
    Public Sub StartLoadsTheConfigIntoTheWindows()
        Dim dir As String = ProgramHost.NewDataDir(
            "<COMMUNICATION Ip_Address="""" ServerPort=""4711"" />" & vbLf &
            "<SOAP SOAP_user=""SOAP"" />" & vbLf &
            "<QUEUE Queue_Name=""Queue1"" />" & vbLf &
            "<LAYOUT MonitorLabel=""Hotline North"" Language=""English"" />")
        ' Start returns only after Form1's Load has run, so the setup fields are already filled.
        ProgramHost.Start(dir)
        ' Without a PBX address the program stops after loading setup from iQM_Setup.xml.
        Assert.Equal("Hotline North", ProgramHost.OnUi(Function() iQM.My.MyProject.Forms.setup.iQMname.Text))
        Assert.Equal("Queue1", ProgramHost.OnUi(Function() iQM.My.MyProject.Forms.setup.QueueName.Text))
        Assert.Equal("4711", ProgramHost.OnUi(Function() iQM.My.MyProject.Forms.setup.SerPort.Text))
        ' EventLog gives "" when the log file does not exist, so this also passes when nothing was
        ' logged.
        Assert.DoesNotContain(" 91", ProgramHost.EventLog())
    End Sub
End Class
