' Start-up code for the main form, plus the shared event-log writer. Setup_Load settles the log
' folder Pfad from the command line, iQM_Logdir.txt or the AppData folder, logs the start and
' loads the saved configuration. In setup-only mode it ends the process there; otherwise it loads
' the other settings, pings the main or standby PBX and builds pbxUrl and CFPath from whichever
' host answered. ErrorLog appends each message to iQM_Event_Log.txt under Pfad, so messages logged
' before Pfad is set land in a file relative to the working directory. IPadapter picks the local
' address and port for the TCP endpoint and reports them in Agport.
Imports System.Net.Sockets
Imports System.Net
Imports System.Threading
Imports System.IO
Imports System.Data.OleDb
Imports System.Web
Imports System.Resources

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends one line to the event log using file number 99, which Setup_Load also uses; ErrRecur
    ''' marks a write in progress and ResMess carries a failed message into the next call.
    ''' </summary>
    Public Sub ErrorLog(ByVal Mess As String)
        Try
            ' A write is already marked as running: pump messages for at most about 0.1 s of Timer
            ' seconds, then clear the flag and write anyway.
            If ErrRecur Then
                Dim LogTime As Double = DateAndTime.Timer
                Do
                    Application.DoEvents()
                    If Val(DateAndTime.Timer) - Val(LogTime) > 0.1 Then ErrRecur = False
                Loop While ErrRecur ' Warten bis Datei freigeben
            End If
            ErrRecur = True
            If ResMess <> "" Then Mess = ResMess + Mess
            ' Closes any handle still left open on number 99 so the FileOpen below cannot fail
            ' with "file already open".
            FileClose(99)
            FileOpen(99, Pfad + "iQM_Event_Log.txt", OpenMode.Append) ' Weiteres Log pfad1
            PrintLine(99, Mess)
            FileClose(99)
            ResMess = ""
            ErrRecur = False
        Catch ex As Exception
            If ResMess = "" Then
                ResMess = "RECOVER " + Err.Number.ToString + " " + Mess
            Else
                ResMess = "" ' verhindert ErrorLog Loop
            End If
            ErrRecur = False
        End Try
    End Sub
    Public Sub Setup_Load()
        ' 1) Find out Path
        On Error Resume Next
        Dim MainLog, inFile2 As String
        Pfad = ""
        Dim commands As String() = Environment.GetCommandLineArgs()
        ' Index 0 is the program path. "IQMPATH=" is 8 characters, so Mid from 9 keeps the rest,
        ' e.g. "iqmpath=D:\Logs\" gives "D:\Logs\" and marks service mode.
        For i As Integer = 1 To commands.Count - 1
            If InStr(UCase(commands(i)), "IQMPATH=") > 0 Then
                Pfad = Mid(commands(i), 9, 100)
                DienstMode = True
            End If
            If InStr(UCase(commands(i)), "SETUP") > 0 Then
                NurSetup = True
                ' Arguments after the first one containing SETUP are not examined.
                Exit For
            End If
        Next
        If Pfad = "" Then
            If IO.File.Exists("iQM_Logdir.txt") Then
                FileOpen(88, "iQM_Logdir.txt", OpenMode.Input)
                Pfad = LineInput(88)
                FileClose(88)
            Else
                Pfad = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\"
                ' Moves top-level iQM* files from AppData into its iQM subfolder; Err.Clear before
                ' each copy makes the delete happen only when that copy succeeded.
                For Each sFile As String In My.Computer.FileSystem.GetFiles(Pfad, _
                 FileIO.SearchOption.SearchTopLevelOnly, "iQM*.*")
                    inFile2 = My.Computer.FileSystem.GetName(sFile)
                    Err.Clear()
                    My.Computer.FileSystem.CopyFile(sFile, Pfad + "\iQM\" + My.Computer.FileSystem.GetName(sFile))
                    If Err.Number = 0 Then My.Computer.FileSystem.DeleteFile(sFile)
                Next
                Pfad = Pfad + "iQM\"
            End If
        End If
        setup.DefPath.Text = Pfad
        ErrorLog(Now() + " Start up - Setup Load " + Version + " " + Build)
        MainLog = ""
        FileClose(99)
        ' ErrorLog has just appended a line, so an empty first line means the log folder could not
        ' be written or read.
        FileOpen(99, Pfad + "iQM_Event_Log.txt", OpenMode.Input) 'Load main log path0 
        MainLog = LineInput(99)
        FileClose(99)
        If MainLog = "" Then
            TCPerror.Text = "WARNING: Invalid Path for Log Files!"
            Achtung.Visible = True
        End If
        setup.Text = " setup " + Version + " " + Build
        LoadConfig() 'Load files from last run
        If NurSetup Then
            setup.Text = setup.Text + " <iQM SETUP STAND ALONE>"
            Csetup.PerformClick() ' setup_click the setup window 
            Me.Hide()
            ' Setup-only mode: this waits until NurSetup is cleared, then ends the process without
            ' running the rest of start-up. With a setup password the click only shows the password
            ' box on this window, so the window shows until setup is open (the hide and show also
            ' map it under Mono, which leaves Me.Show in Load undone until Load returns).
            Do
                ' The main window is shown only while the setup window is hidden, e.g. while the
                ' password box is waiting.
                Me.Visible = Not setup.Visible
                Application.DoEvents()
            Loop While NurSetup
            Me.Dispose()
            End
        End If
        ' These loaders run only after LoadConfig and only outside setup-only mode.
        Loadregional() ' load regional settings
        Param_Load() ' load questionaire 
        LoadRueckruf() 'load Rueckruf configuration
        Load_IVR() ' load Connection confi

        ' 2) initiate PBX ping
        If setup.PBXtcpip.Text <> "" Then
            If IsValidIP(setup.emailServer.Text) Then
                PingEmail = setup.emailServer.Text
                If InStr(PingEmail, ":") > 0 Then
                    PingEmail = Mid(PingEmail, 1, InStr(PingEmail, ":") - 1)
                End If
            End If
            PingPBX = setup.PBXtcpip.Text
            If IsValidIP(setup.PBXtcpip.Text) Then
                PingPBX = setup.PBXtcpip.Text
                If InStr(PingPBX, ":") > 0 Then
                    PingPBX = Mid(PingPBX, 1, InStr(PingPBX, ":") - 1)
                End If
            End If
            PingStbPBX = setup.StbPBXtcpip.Text
            If IsValidIP(setup.StbPBXtcpip.Text) Then
                PingStbPBX = setup.StbPBXtcpip.Text
                If InStr(PingStbPBX, ":") > 0 Then
                    PingStbPBX = Mid(PingStbPBX, 1, InStr(PingStbPBX, ":") - 1)
                End If
            End If
        End If
        ' This visibility is overwritten by the AgentLog branch further down, which decides the
        ' final state.
        If ExcelStart <> Nothing Then
            DumpStat.Visible = True
            DumpWQ.Visible = True
        End If
        If AH01.Tag = "" Then AH01.Tag = Now.Hour
        LoadCNT()
        TagsUpdate()
        TCPid.Text = pbxhanl
        If Stbpbxhanl <> "" Then StandbyPBX = True
        ' Tag "1" skips both pings and, below, leaves pbxUrl empty.
        If Me.Tag <> "1" Then
            ' The main PBX gets 2000 ms. The standby is tried only when a standby host name is
            ' configured.
            If My.Computer.Network.Ping(PingPBX, 2000) Then
                ErrorLog(Now() + " Start-up Event: PBX ping o.k. on " + pbxhanl)
                TCPid.Text = pbxhanl
                WorkonSTBY = False
            Else
                If StandbyPBX = True Then
                    If My.Computer.Network.Ping(PingStbPBX, 2000) Then
                        ErrorLog(Now() + " Start-upEvent: Main PBX down - Try Start up with Standby PB")
                        WorkonSTBY = True
                        TCPid.Text = Stbpbxhanl
                    Else
                        WorkonSTBY = False
                        ErrorLog(Now() + " Start-up Event: PBX ping on Main and Standby PBX Failed")
                    End If
                End If
            End If
        End If
        If Me.Tag = "1" Then
            pbxUrl = ""
        Else
            If WorkonSTBY Then
                If setup.StbhttpsSupport.Checked Then htps = "s" Else htps = ""
                If Val(setup.DynaPBX.Text) = 0 Then
                    pbxUrl = "http" + htps + "://" + Stbpbxhanl + "/PBX0/user.soap"
                Else
                    pbxUrl = "http" + htps + "://" + Stbpbxhanl + "/PBX0-" + setup.DynaPBX.Text + "/user.soap"
                End If
                StandbyActive.Visible = True
                StandbyLabel.Visible = True
                ' CFPath is built only for a CFPfad other than "" or "/", e.g. "/app" gives
                ' ".../DRIVE/CF0/app/DATA/".
                If CFPfad <> "" And CFPfad <> "/" Then
                    CFPath = "http" + htps + "://" + Stbpbxhanl + "/DRIVE/CF0" + CFPfad + "/DATA/"
                Else
                    CFPath = ""
                End If
            Else
                If setup.httpsSupport.Checked Then htps = "s" Else htps = ""
                If Val(setup.DynaPBX.Text) = 0 Then
                    pbxUrl = "http" + htps + "://" + pbxhanl + "/PBX0/user.soap"
                Else
                    pbxUrl = "http" + htps + "://" + pbxhanl + "/PBX0-" + setup.DynaPBX.Text + "/user.soap"
                End If
                StandbyActive.Visible = False
                StandbyLabel.Visible = False
                If CFPfad <> "" And CFPfad <> "/" Then
                    CFPath = "http" + htps + "://" + pbxhanl + "/DRIVE/CF0" + CFPfad + "/DATA/"
                Else
                    CFPath = ""
                End If
            End If
            ' Runs after CFPath is built, so the replacement only affects later uses of CFPfad.
            If CFfullPath <> "" Then CFPfad = CFfullPath
        End If

        If setup.AgentLog.Checked Then
            DumpStat.Visible = True
            DumpWQ.Visible = True
            ' Shown after the start, Mono keeps them below the pictures PictureBox2 / PictureBox5 at their place.
            DumpStat.BringToFront()
            DumpWQ.BringToFront()
        Else
            DumpStat.Visible = False
            DumpWQ.Visible = False
            PictureBox2.Visible = False
            PictureBox5.Visible = False
        End If
        ' E-mail is enabled whenever an account name is entered; no other field is checked here.
        If setup.emailAccount.Text <> "" Then emailReady = True Else emailReady = False ' enable email function
        HistTimer()
    End Sub

    Public Sub IPadapter()
        ' no PPPoE interface
        Dim FirstLocalIP As String = ""
        Try
            Dim oWMI As Object = GetObject("winmgmts:")
            ' WMI query for network adapters that have IP enabled.
            Dim oAdapters = oWMI.execquery("SELECT * FROM Win32_NetworkAdapterConfiguration WHERE IPEnabled = True")
            Dim isFirst As Boolean = True
            Dim oAdapter As Object
            Dim connectionCount As Integer = 0

            ' Only the first adapter returned is used, and its first address is kept.
            For Each oAdapter In oAdapters
                If isFirst Then
                    FirstLocalIP = oAdapter.IPAddress(0)
                    isFirst = False
                End If
            Next

            ' A non-empty IPadapterNr is used as the local address instead of the detected one.
            If setup.IPadapterNr.Text = "" Then
                'TCP/IP 
                setup.OwnTCP.Text = FirstLocalIP
            Else
                setup.OwnTCP.Text = setup.IPadapterNr.Text
            End If
            ' Val yields 0 for an empty or non-numeric port text.
            IPport = Val(setup.SerPort.Text)
            ' IPAddress.Parse throws on an empty or malformed address, which lands in the Catch
            ' and shows the "not valid" text.
            ipendpoint = New System.Net.IPEndPoint(IPAddress.Parse(setup.OwnTCP.Text), IPport)
            Dim LogIP As String = " TCP/IP: Client on " + setup.OwnTCP.Text + " port " + IPport.ToString
            ErrorLog(Now() + LogIP)
            Agport.Text = LogIP
        Catch ex As Exception
            ' Inside a Catch, Err.Number is filled from the caught exception, so this branch runs
            ' for any failure above.
            If Err.Number Then
                ErrorLog(Now() + " Event:" + Str(Err.Number) + "<error in detecting IP adress of IP-adapter> ")
                Agport.Text = "TCP/IP " + setup.OwnTCP.Text + " port " + IPport.ToString + " not valid! (check your Setup)"
            End If
        End Try
    End Sub
End Class
