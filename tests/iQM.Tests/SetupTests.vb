Imports System.Windows.Forms

''' <summary>The setup dialog, the help window and the languages.</summary>
Public Class SetupTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so this runs before every Start here. DienstMode
    ''' is Shared and this class's Dispose leaves it set, so it carries over to later tests in the
    ''' same process.
    ''' </summary>
    Public Sub New()
        ' A service start names IQMPATH on its command line, which sets DienstMode: a failed SOAP
        ' Initialize is then only logged instead of asking with a modal box.
        iQM.Form1.DienstMode = True
    End Sub

    ''' <summary>
    ''' Stop drops the default instances of Form1, setup and Agents, so the next test's Start makes
    ''' new forms instead of reusing these.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ProgramHost.Stop()
    End Sub

    Private Const NoPbx As String = "127.0.0.1:18301"

    <Fact>
    Public Sub SaveWritesSetupAndNextStartReadsItBack()
        ' With an empty Ip_Address the start shows setup at once. ServerPort 4711 is overwritten
        ' with 18302 below, which shows that the save rewrites existing values.
        Dim dir As String = ProgramHost.NewDataDir(
            "<COMMUNICATION Ip_Address="""" ServerPort=""4711"" />" & vbLf &
            "<QUEUE Queue_Name=""Queue1"" />" & vbLf &
            "<LAYOUT MonitorLabel=""Hotline"" Language=""English"" />")
        ProgramHost.Start(dir)
        ' Without a PBX address the start stops early with setup shown.
        Assert.True(ProgramHost.OnUi(Function() iQM.My.MyProject.Forms.setup.Visible))
        ' The fields belong to the window thread, so they are filled and saved inside one OnUi
        ' call there.
        ProgramHost.OnUi(Sub()
                             Dim s As iQM.setup = iQM.My.MyProject.Forms.setup
                             s.PBXtcpip.Text = NoPbx
                             s.QueueName.Text = "Queue9"
                             s.SerPort.Text = "18302"
                             s.CFpass.Text = "cfsecret"
                             ' The change notice is a modal box; this save is not about it.
                             iQM.setup.ReqReset = False
                             ' CAS is the save button. The file is read right after this OnUi
                             ' returns, so the assertions rely on the click writing iQM_Setup.xml
                             ' before it returns.
                             s.CAS.PerformClick()
                         End Sub)
        Dim xml As String = File.ReadAllText(dir & "iQM_Setup.xml")
        Assert.Contains("Ip_Address=""" & NoPbx & """", xml)
        Assert.Contains("Queue_Name=""Queue9""", xml)
        ' The call-flow server's password is stored encrypted, as the other passwords are.
        Assert.DoesNotContain("cfsecret", xml)
        ' The save also closes the setup window.
        Assert.False(ProgramHost.OnUi(Function() iQM.My.MyProject.Forms.setup.Visible))

        ProgramHost.Stop()
        ' Stop then Start on the same folder gives a new setup instance. Every value read below
        ' can therefore only have come back from the saved iQM_Setup.xml.
        ProgramHost.Start(dir)
        Assert.Equal(NoPbx, ProgramHost.OnUi(Function() iQM.My.MyProject.Forms.setup.PBXtcpip.Text))
        Assert.Equal("Queue9", ProgramHost.OnUi(Function() iQM.My.MyProject.Forms.setup.QueueName.Text))
        Assert.Equal("18302", ProgramHost.OnUi(Function() iQM.My.MyProject.Forms.setup.SerPort.Text))
        ' The password comes back as typed, though the file does not contain it. Reading the setup
        ' must turn the stored form back into the text.
        Assert.Equal("cfsecret", ProgramHost.OnUi(Function() iQM.My.MyProject.Forms.setup.CFpass.Text))
        ' MonitorLabel was never touched in setup, so the save kept it from the first file.
        Assert.Equal("Hotline", ProgramHost.OnUi(Function() ProgramHost.Form.Ueberschrift.Text))
    End Sub

    <Fact>
    Public Sub SetupButtonAsksForTheSetupPassword()
        ' Password in LAYOUT is the setup password. The PBX address is set, so the start does not
        ' show setup by itself, as checked next.
        Dim dir As String = ProgramHost.NewDataDir(
            "<COMMUNICATION Ip_Address=""" & NoPbx & """ ServerPort=""18302"" />" & vbLf &
            "<QUEUE Queue_Name=""Queue1"" />" & vbLf &
            "<LAYOUT Language=""English"" Password=""geheim"" />")
        Dim f As iQM.Form1 = ProgramHost.Start(dir)
        Assert.False(ProgramHost.OnUi(Function() iQM.My.MyProject.Forms.setup.Visible))
        ' The first click shows the password box, the second checks what was typed in it.
        ProgramHost.OnUi(Sub() f.Csetup.PerformClick())
        Assert.True(ProgramHost.OnUi(Function() f.EnterPW.Visible))
        ' A wrong password neither opens setup nor keeps the box shown. The next click therefore
        ' starts over at the box.
        ProgramHost.OnUi(Sub()
                             f.EnterPW.Text = "falsch"
                             f.Csetup.PerformClick()
                         End Sub)
        Assert.False(ProgramHost.OnUi(Function() iQM.My.MyProject.Forms.setup.Visible))
        Assert.False(ProgramHost.OnUi(Function() f.EnterPW.Visible))

        ' Three steps in one call: the click shows the box again, the text is typed, and the
        ' second click checks it.
        ProgramHost.OnUi(Sub()
                             f.Csetup.PerformClick()
                             f.EnterPW.Text = "geheim"
                             f.Csetup.PerformClick()
                         End Sub)
        Assert.True(ProgramHost.OnUi(Function() iQM.My.MyProject.Forms.setup.Visible))
    End Sub

    <Fact>
    Public Sub SetupStartShowsThePasswordBoxAndOpensSetupOnThePassword()
        Dim dir As String = ProgramHost.NewDataDir(
            "<COMMUNICATION Ip_Address=""" & NoPbx & """ ServerPort=""18302"" />" & vbLf &
            "<LAYOUT Language=""English"" Password=""geheim"" />")
        ' With setupOnly, Start returns once its control exists, not after Load. The password box
        ' is therefore polled for with WaitFor.
        Dim f As iQM.Form1 = ProgramHost.Start(dir, setupOnly:=True)
        Assert.True(ProgramHost.WaitFor(Function() f.Visible AndAlso f.EnterPW.Visible), "the password box is not shown")
        ProgramHost.OnUi(Sub()
                             f.EnterPW.Text = "geheim"
                             f.Csetup.PerformClick()
                         End Sub)
        Assert.True(ProgramHost.OnUi(Function() iQM.My.MyProject.Forms.setup.Visible))
        ' The main window is hidden after the right password, so only setup stays on screen. This
        ' is polled, not read once.
        Assert.True(ProgramHost.WaitFor(Function() Not f.Visible), "the main window stays beside setup")
    End Sub

    <Fact>
    Public Sub ChosenLanguageTranslatesTheMainWindow()
        ' Deutsch picks the German texts. The checks compare whole strings, so editing those texts
        ' breaks this test.
        Dim dir As String = ProgramHost.NewDataDir(
            "<COMMUNICATION Ip_Address=""" & NoPbx & """ ServerPort=""18302"" />" & vbLf &
            "<QUEUE Queue_Name=""Queue1"" />" & vbLf &
            "<LAYOUT Language=""Deutsch"" />")
        Dim f As iQM.Form1 = ProgramHost.Start(dir)
        Assert.Equal("wartend", ProgramHost.OnUi(Function() f.Label2.Text))
        Assert.Equal("aktuelle Stunde", ProgramHost.OnUi(Function() f.AH01.Text))
        ' Tooltips (TTT keys) and the exit question (ExitWarning) come from the same text.
        Assert.Equal("Beendet die Anwendung (Exit)", ProgramHost.OnUi(Function() f.ToolTip1.GetToolTip(f.QMexit)))
        ' CloseDummy holds the exit question. Only its start is compared.
        Assert.StartsWith("Achtung:", ProgramHost.OnUi(Function() f.CloseDummy.Text))
    End Sub
End Class
