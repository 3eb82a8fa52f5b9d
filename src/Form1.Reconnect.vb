' Checks whether the PBX session is still alive and, if it has been lost or an agent reload is
' requested, rebuilds it from scratch. When the session is healthy, an echo confirms it, demo
' licensing is resolved, and queued call, clear and redirect jobs from JobBuffer are sent to the
' PBX through pbxTimer. When the echo fails, no session exists or AgentRelaod is set, the method
' logs in again, reads the SOAP user's groups and initializes the waiting-queue users (or the
' supervisor's six queues). It then rebuilds the Agent table, either from an agent list file or
' from a paged search of the PBX. Finally it refreshes the Agents list view and, for a new
' session, starts polling through a myPBX link; while AgentINI is set, any call to this method
' returns at once.
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Type
Imports System.IO
Imports System.Data.OleDb
Imports iQM.pbx_wsdl

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments, returns nothing and works only on Form1 fields. pbxSession, pbxKey and
    ''' pbxbroken describe the connection. Agent is a table whose rows are numbered from 1 and whose
    ''' columns are numbered, and AgentCNT is its row count. The outcome is left in pbxbroken,
    ''' pbxSession, the agent table and the status labels.
    ''' </summary>
    Private Sub reconnect()
        'Gedacht als robuste Re-Initialisierung der PBX
        Dim me164 As String                 'My Ext. number
        ' While jobs are parsed, this holds characters 5 and 6 of the entry. For jobs 71 and 75
        ' that is the length of the number field; for job 74 it is a status code.
        Dim UserStatus As Integer           'Number length or device status
        ' The presentation fields are cleared before each job that passes them to pbxTimer;
        ' nothing here reads them afterwards.
        Dim PbxSrcPNam As String            'Called party persentation name
        Dim PbxSrcPNum As Integer           'Called party number
        Dim PbxDestPNam As String           'Calling party persentation name
        Dim PbxDestPNum As String           'Calling party number
        Dim PbxCallRef As Integer
        Dim amd As String
        Dim arCNT As Integer
        ' These two flags are never assigned, so both are passed to UserInitialize with the
        ' default value False.
        Dim callInitA, callInitB As Boolean
        Dim pbxCallUser As Integer
        Dim pbxCallRes As Integer

        ' Re-entry guard. AgentINI is set while agents are being loaded, and that phase pumps
        ' messages with Application.DoEvents. Any call made while the flag is set returns without
        ' touching the session or the job buffer.
        If AgentINI Then Exit Sub

        ' A positive pbxSession means a session exists and only needs checking. Zero or less marks
        ' the connection as broken and leads straight to the rebuild below.
        If pbxSession > 0 Then

            Try
                ' Echocheck requests one real echo and is then cleared. Without it, the session is
                ' assumed alive (1) with no round trip, so later calls skip the echo until
                ' something sets the flag again.
                If Echocheck Then
                    Echoresult = pbxTimer.Echo(pbxSession, pbxKey)
                    Echocheck = False
                Else
                    Echoresult = 1
                End If
            Catch ex As Exception
                ' An echo that throws counts as a failed echo, which triggers the single retry
                ' below.
                Echoresult = 0
                ErrorLog(Now & " Error: Echo fails once in reconnet, session " & pbxSession.ToString & " pbxkey = " & pbxKey.ToString)
            End Try

            Try
                ' Only one retry follows a failed first echo. If the second result is also 0, or
                ' the retry throws, Echoresult stays 0; that later sets pbxbroken and forces the
                ' rebuild.
                If Echoresult = 0 Then
                    ' Waits one second without pumping messages before the second echo, so the
                    ' form does not respond during this wait.
                    Thread.Sleep(1000)
                    Echoresult = pbxTimer.Echo(pbxSession, pbxKey)
                End If
                If Echoresult = 0 Then
                    ErrorLog(Now & " Error: Echoresult still 0 in reconnet, session " & pbxSession.ToString & " pbxkey = " & pbxKey.ToString)
                End If


            Catch ex As Exception
                ErrorLog(Now & " Error: Echo fails again in reconnet, session " & pbxSession.ToString & " pbxkey = " & pbxKey.ToString)
            End Try

            Try
                ' Supervisor instances never run in demo mode. For the others, demo mode ends as
                ' soon as the PBX grants one of the queue-monitor licenses, tried in the order 10,
                ' 9, 8.
                If Supervisor Then DemoMode = False
                If DemoMode Then
                    Dim MaxQueue As String
                    ' Assigning the number 0 to the string gives "0". If neither the 10 nor the 9
                    ' license is granted, MaxQueue stays "0" and the second-queue request below
                    ' asks for QueueMonitor0.
                    MaxQueue = 0
                    Dim lic As String
                    lic = pbxTimer.License(pbxSession, "QueueMonitor10=1")
                    ' InStr returns a 1-based position or 0, so a reply counts as a grant when it
                    ' contains the license name anywhere; QueueMonitor10 is tested before
                    ' QueueMonitor9.
                    If InStr(lic, "QueueMonitor10") Then
                        DemoMode = False
                        MaxQueue = "10"
                    ElseIf InStr(lic, "QueueMonitor9") Then
                        DemoMode = False
                        MaxQueue = "9"
                    End If
                    ' When SWQQueueUser is the literal "a", a second license of the same size is
                    ' requested. If the reply lacks it, SWQQueueUser is cleared, which disables
                    ' the second waiting queue for the rest of this run, and a warning is shown.
                    If SWQQueueUser = "a" Then
                        lic = pbxTimer.License(pbxSession, "QueueMonitor" & MaxQueue & "=1")
                        If InStr(lic, "QueueMonitor" & MaxQueue) = 0 Then
                            SWQQueueUser = ""
                            TCPerror.Text = "Warning: No additional license for 2nd WQ found!"
                            Achtung.Visible = True
                            ErrorLog(Now & " Warning: " & TCPerror.Text)
                        End If
                    End If
                    ' QueueMonitor8 is tried only if neither larger license ended demo mode, and
                    ' it leaves MaxQueue unchanged.
                    If DemoMode Then
                        lic = pbxTimer.License(pbxSession, "QueueMonitor8=1")
                        If InStr(lic, "QueueMonitor8") Then
                            DemoMode = False
                        End If
                    End If
                End If


                ' Still in demo mode after every request: the warning banner is raised and logged,
                ' but the session itself carries on.
                If DemoMode Then
                    AchtStat = True
                    TCPerror.Text = "iQM DEMO-MODE"
                    ErrorLog(Now & " Warning: " & TCPerror.Text)
                    Achtung.Visible = True
                End If

                ' AchtStat is set True on every pass that reaches this point, not only in demo
                ' mode.
                AchtStat = True
                ' Pending jobs are taken from index 0 of JobBuffer. The first two characters of
                ' each entry select the job: 15, 71 (call), 74 (clear) or 75 (redirect). Entries
                ' with any other code pass through the Select with no action.
                If JobBuffer.Items.Count > 0 Then
                    Do
                        ' Layout for jobs 71 and 75: characters 5-6 give the length n of a number
                        ' field that starts at character 7, and the agent name follows it (up to
                        ' 30 characters). Example: "71xx03501Alice" gives n = 3, number "501" and
                        ' name "Alice".
                        Select Case Mid(JobBuffer.Items(0), 1, 2)

                            ' Job 15: the agent name starts at character 3 (up to 30 characters).
                            ' In the matching row, column 6 becomes -1 and column 31 becomes
                            ' "FALSE".
                            Case Is = "15"
                                For arCNT = 1 To AgentCNT
                                    If Agent(arCNT, 1) = Mid(JobBuffer.Items(0), 3, 30) Then Exit For
                                Next
                                Agent(arCNT, 6) = -1
                                Agent(arCNT, 31) = "FALSE"
                                ' AG05 is counted down but never below zero: "03" becomes "02",
                                ' and "00" stays "00". A non-numeric text is read by Val as 0 and
                                ' ends as "00".
                                If Val(AG05.Text) - 1 > -1 Then
                                    AG05.Text = (Val(AG05.Text) - 1).ToString("00")
                                Else
                                    AG05.Text = "00"
                                End If

                            Case Is = "71"              'Call
                                ' Val reads the two-digit length. A non-numeric field gives 0, so
                                ' amd becomes empty and the name starts at character 7.
                                UserStatus = Val(Mid(JobBuffer.Items(0), 5, 2))
                                amd = Mid(JobBuffer.Items(0), 7, UserStatus)
                                me164 = Mid(JobBuffer.Items(0), 7 + UserStatus, 30)
                                ' The elements of pbxDestInfo start out as Nothing; element 0 is
                                ' what UserCall receives.
                                Dim pbxDestInfo(5) As Array
                                PbxSrcPNam = ""
                                PbxDestPNam = ""
                                PbxDestPNum = ""
                                ' The agent's call list is fetched into arInfo(0) before the agent
                                ' is looked up, whether or not a matching row exists.
                                arInfo(0) = pbxTimer.Calls(pbxSession, me164)
                                For arCNT = 1 To AgentCNT
                                    If Agent(arCNT, 1) = me164 Then
                                        ' tTick is reset to 0 whenever a job acts on an agent,
                                        ' here and in jobs 74 and 75.
                                        tTick = 0
                                        ' Both branches have the same effect: a user handle is
                                        ' opened for the agent's name, and UserCall dials amd from
                                        ' it only when that handle is positive.
                                        If Not Val(Agent(arCNT, 12)) = 0 Then
                                            pbxCallUser = pbxTimer.UserInitialize(pbxSession, me164, callInitA, callInitB, "")
                                            If pbxCallUser <= 0 Then Exit For
                                            pbxCallRes = pbxTimer.UserCall(pbxCallUser, PbxSrcPNam, amd, PbxDestPNam, PbxSrcPNum, pbxDestInfo(0), PbxCallRef, PbxDestPNum)

                                        Else
                                            pbxCallUser = pbxTimer.UserInitialize(pbxSession, me164, callInitA, callInitB, "")
                                            If pbxCallUser > 0 Then
                                                pbxCallRes = pbxTimer.UserCall(pbxCallUser, PbxSrcPNam, amd, PbxDestPNam, PbxSrcPNum, pbxDestInfo(0), PbxCallRef, PbxDestPNum)

                                            End If
                                        End If
                                        ' Only the first row with this name is used.
                                        Exit For
                                    End If
                                Next
                            Case Is = "74"              'Clear
                                ' Job 74 layout: characters 5-6 are a status code and the agent
                                ' name starts at character 7. Only codes 8 and 27 act; any other
                                ' code does nothing.
                                me164 = Mid(JobBuffer.Items(0), 7, 30)
                                UserStatus = Val(Mid(JobBuffer.Items(0), 5, 2))
                                For arCNT = 1 To AgentCNT
                                    If Agent(arCNT, 1) = me164 Then
                                        Select Case UserStatus
                                            ' Code 8 calls UserConnect with the number in column
                                            ' 12 when the text in column 7 converts to True.
                                            ' Visual Basic converts texts such as "True" and
                                            ' "False" to Boolean here.
                                            Case 8
                                                If Agent(arCNT, 7) Then

                                                    tTick = 0
                                                    pbxTimer.UserConnect(Val(Agent(arCNT, 12)))
                                                End If

                                            ' Code 27 clears with the fixed value 16 when column 9
                                            ' or column 7 reads "True", passing arInfo(5) as the
                                            ' last argument.
                                            Case 27
                                                If Agent(arCNT, 9) = "True" Or Agent(arCNT, 7) = "True" Then
                                                    tTick = 0

                                                    pbxTimer.UserClear(Val(Agent(arCNT, 12)), 16, arInfo(5))
                                                End If

                                        End Select
                                        Exit For
                                    End If
                                Next
                            ' Job 75 uses the same layout as job 71. It runs only when the number
                            ' field is a non-zero number and a name is present.
                            Case Is = "75"              'Redirect
                                UserStatus = Val(Mid(JobBuffer.Items(0), 5, 2))
                                amd = Mid(JobBuffer.Items(0), 7, UserStatus)
                                me164 = Mid(JobBuffer.Items(0), 7 + UserStatus, 30)
                                If Not Val(amd) = 0 And Not me164 = "" Then
                                    PbxSrcPNam = ""
                                    PbxDestPNam = ""
                                    ' Unlike the other jobs, this loop does not stop at the first
                                    ' match. Every row with the name and with column 9 or 7 at
                                    ' "True" is cleared first, and only then is the redirect
                                    ' issued.
                                    For arCNT = 1 To AgentCNT
                                        If Agent(arCNT, 1) = me164 Then
                                            If Agent(arCNT, 9) = "True" Or Agent(arCNT, 7) = "True" Then
                                                tTick = 0
                                                pbxTimer.UserClear(Val(Agent(arCNT, 12)), 16, arInfo(5))
                                            End If
                                        End If
                                    Next
                                    Dim Result As Boolean
                                    Result = pbxTimer.UserRedirect(Val(amd), me164, PbxSrcPNam, PbxDestPNam, arInfo(5), 0)
                                    ' Unless PresPrio is set, the first matching row gets column
                                    ' 31 reset to "FALSE" after the redirect, as job 15 does.
                                    For arCNT = 1 To AgentCNT
                                        If Agent(arCNT, 1) = me164 Then
                                            If PresPrio Then Exit For
                                            Agent(arCNT, 31) = "FALSE"
                                            Exit For
                                        End If
                                    Next
                                End If
                        End Select
                        ' The loop condition is checked after ClearItem. If that call drops one
                        ' entry, three queued jobs give two handled now and one left for a later
                        ' call.
                        ClearItem()
                    Loop Until JobBuffer.Items.Count < 2
                End If
            Catch ex As Exception
                ' Any exception during licensing or job handling is logged, and ClearItem is
                ' called as after a handled job. The remaining jobs wait for the next call.
                ErrorLog(Now & " Error in Reconnect " & ex.ToString)
                ClearItem()
            End Try
        Else
            ' No session at all is treated the same as a broken connection.
            pbxbroken = True
        End If
        ' An echo result of 0 from either attempt marks the connection broken, even after jobs
        ' were processed above.
        If Echoresult = 0 Then
            pbxbroken = True
        End If


        'Workaround, da das andere Programm nicht schnell angepasst wird.
        If pbxbroken Or AgentRelaod Then
            ' The rebuild runs when the connection is broken or AgentRelaod asks for a fresh agent
            ' table. Shared myPBX tables are reset first: the first cells of WQLa and SWQCReg are
            ' cleared, and Handl becomes a new 101 x 5 string array with every cell Nothing.
            myPBX.WQLa(0, 0) = ""
            myPBX.SWQCReg(0, 0) = ""
            myPBX.Handl = New String(100, 4) {}

            ' pbxInit stays True unless the outer Try fails, and it decides at the end whether
            ' polling starts or the reload flag is cleared. SWQinit is set True after each full
            ' page of the paged search.
            Dim pbxInit As Boolean
            pbxInit = True
            Dim SWQinit As Boolean
            SWQinit = False

            Try
                ' A plain agent reload keeps the current session. Only a broken connection logs in
                ' again through SOAPlogin; if pbxUrl is then empty, the attempt ends with
                ' pbxbroken still True, so a later call tries again.
                If Not AgentRelaod Then
                    ErrorLog(Now & " Event: PBX connection down: Echoresult =" & Echoresult.ToString & " PBX Session = " & pbxSession.ToString)
                    SOAPlogin()
                    If pbxUrl = "" Then Exit Sub
                    TCPid.Text = "Try to connect PBX " & pbxUrl
                    ErrorLog(Now & " Event: " & TCPid.Text)
                    TCPid.Tag = "0"
                End If

                ' UserGr receives the names of the groups that the SOAP user ipbxUser belongs to.
                ' Up to 101 names fit (indexes 0 to 100), and unused slots stay Nothing; the
                ' non-supervisor agent checks below compare against this list.
                Dim UserGr() As Object
                Dim cnt1 As Integer
                ReDim UserGr(100)
                cnt1 = 0
                Try
                    pbxUser = ""
                    ' The user name is XML-escaped before it is placed in the quoted cn attribute
                    ' of the Admin query, the same as in every Admin query of this method.
                    pbxUser = pbxTimer.Admin("<show><user cn='" & System.Security.SecurityElement.Escape(ipbxUser) & "'/></show>")
                    ' cnt1 records how far the parsing got, and the error log below reports it if
                    ' anything throws.
                    cnt1 = 1
                    Dim pnt As Integer
                    Dim tmp As String
                    Dim cnt As Integer
                    tmp = pbxUser
                    cnt = 0
                    Do
                        cnt1 = 2
                        ' The binary compare makes the search case-sensitive. "<grp name=" plus
                        ' the quote is 11 characters, so pnt + 11 is the first character of the
                        ' group name, which runs to the next quote. Example: a reply containing
                        ' <grp name="Sales" mode="active"/> yields Sales.
                        pnt = InStr(tmp, "<grp name=" & Chr(34), CompareMethod.Binary)
                        cnt1 = 3
                        If pnt > 0 Then
                            cnt1 = 4
                            ' tmp is cut at the start of each name, so the next InStr finds the
                            ' following group tag. The loop ends when no tag is left or a tag has
                            ' no closing quote.
                            tmp = Mid(tmp, pnt + 11)
                            cnt1 = 5
                            pnt = InStr(tmp, Chr(34), CompareMethod.Binary)
                            cnt1 = 6
                            If pnt > 0 Then
                                cnt1 = 7
                                UserGr(cnt) = Mid(tmp, 1, pnt - 1)
                                cnt1 = 8
                                cnt = cnt + 1
                            End If
                        End If
                    Loop Until pnt = 0
                Catch ex As Exception
                    ' On failure, an ordinary instance ends the PBX session, pumps messages for
                    ' about one second, zeroes pbxSession and returns with pbxbroken True. With
                    ' DienstMode set, the error is only logged and the method carries on with the
                    ' groups read so far.
                    ErrorLog(Now & " Event:" & Str(Err.Number) & " <in read out SOAP user Efl " & cnt1.ToString & " pbxuser= " & pbxUser & " ipbxuser= " & ipbxUser)
                    If Not DienstMode Then
                        If pbxSession > 0 Then
                            ErrorLog(Now & " Try to shoot down session " & pbxSession.ToString)
                            pbxTimer.End(pbxSession)
                            ' DateAndTime.Timer counts seconds since midnight, and adding 86400
                            ' before Mod keeps the elapsed time correct across midnight. Example:
                            ' start 86399.5 and now 0.7 give (0.7 - 86399.5 + 86400) Mod 86400 =
                            ' 1.2, which ends the wait.
                            Dim Wartx As Double = DateAndTime.Timer
                            Do
                                Application.DoEvents()
                            Loop Until (DateAndTime.Timer - Wartx + 86400) Mod 86400 > 1 ' Timer starts again at 0 at midnight
                        End If
                        pbxSession = 0
                        pbxbroken = True
                        Exit Sub
                    End If
                End Try

                ' The SOAP user is reported missing when ipbxUser is empty or the Admin reply has
                ' no cn= attribute. Initialization still goes on after the warning.
                If ipbxUser = "" Or InStr(pbxUser, "cn=") = 0 Then
                    ErrorLog(Now & " Warning: No SOAP user in configuration defined")
                    TCPerror.Text = "WARNING: No SOAP user defined/SOAP user not found!"
                    Achtung.Visible = True
                End If

                Try
                    ' A reload reuses the existing pbxSession; otherwise a new session is opened
                    ' for ipbxUser with pbxKey passed along.
                    If Not AgentRelaod Then pbxSession = pbxTimer.Initialize(ipbxUser, "pelvovo iQM", True, True, True, True, True, pbxKey)
                Catch ex As Exception
                    ErrorLog(Now & " Event:" & Str(Err.Number) & "<in PBXtimer initialize with pbxkey= " & pbxKey & " and PBXuser=" & pbxUser)
                    ' For an ordinary instance, a failed initialize is fatal. After the message
                    ' box, the setup form is opened through Csetup, the main form is hidden and
                    ' messages are pumped until NurSetup turns False; then Beenden runs and End
                    ' stops the process. In DienstMode the error is only logged.
                    If Not DienstMode Then
                        If pbxSession > 0 Then
                            pbxTimer.End(pbxSession)
                        End If
                        Dim Antw As MsgBoxResult = MsgBox("initialize SOAP FAILS", MsgBoxStyle.OkOnly, "pelvovo Queue Monitor")
                        NurSetup = True
                        Csetup.PerformClick()
                        Me.Hide()
                        Do
                            Application.DoEvents()
                        Loop Until NurSetup = False
                        Beenden("SOAP Error")
                        Dispose()
                        End
                    End If
                End Try


                Dim sudo164 As String
                sudo164 = ""
                ' The SOAP user itself is registered with UserInitialize. sudo164 is cleared
                ' before most UserInitialize calls in this method.
                pbxUserId = pbxTimer.UserInitialize(pbxSession, ipbxUser, True, True, sudo164)
                ErrorLog(Now & " Event: SOAP User initialisation. pbxUserID:" & Str(pbxUserId) & " session:" & Str(pbxSession))

                Dim cnt3 As Integer
                Dim returnNUMBER As String      'Return E164 number
                Dim returnID As String
                Dim HINWEIS As String           'Start name for the user search
                Dim me323 As String             'My H323 Name
                Dim hin1, hin2, hin3 As String
                Dim hin4 As Integer
                Dim tGroupName As String

                returnNUMBER = ""
                returnID = "0"
                me323 = ""
                me164 = ""
                hin1 = "0"
                hin2 = "0"
                hin3 = "0"

                ' Queue setup runs for a configured waiting queue (QueueUser) or for a supervisor.
                ' With neither, no queue user is initialized and GroupName keeps its value from
                ' earlier.
                If Not QueueUser = "" Or Supervisor Then
                    Dim HC, UC, hMC, UMC As String
                    Try
                        HC = ""
                        UC = ""
                        hMC = ""
                        UMC = ""
                        ' Version fills the four strings, and only hMC is used afterwards. The
                        ' first two characters decide Version13: a hMC starting "13." gives 13 >
                        ' 12. A failure here is ignored and Version13 keeps its value. The return
                        ' value lands in pbxUserId.
                        pbxUserId = pbxTimer.Version(HC, UC, hMC, UMC)
                        VersionLab.Text = hMC
                        If Val(Mid(hMC, 1, 2)) > 12 Then
                            Version13 = True
                        End If
                    Catch ex As Exception

                    End Try
                    If Not Supervisor Then
                        ' Nothing happens, and no warning is shown, when the reply has no <user>
                        ' element with exactly this cn. If the element exists but its type is not
                        ' waiting, a warning is shown and the queue is not initialized.
                        pbxUser = pbxTimer.Admin("<show><user cn='" & System.Security.SecurityElement.Escape(QueueUser) & "'/></show>")
                        If InStr(pbxUser, "<user cn=" & Chr(34) & QueueUser & Chr(34)) > 0 Then
                            If InStr(pbxUser, " type=" & Chr(34) & "waiting" & Chr(34)) > 0 Then
                                WQ1wup = 0
                                ' WQ1wup stays 0 unless op-presence-set is true. "op-presence-to="
                                ' is 15 characters, so pnt11 + 16 skips the opening quote, and Val
                                ' stops at the closing quote: op-presence-to="30" gives 30.
                                If InStr(pbxUser, "op-presence-set=" & Chr(34) & "true") > 0 Then
                                    Dim pnt11 As Integer
                                    pnt11 = InStr(pbxUser, "op-presence-to=", CompareMethod.Binary)
                                    If pnt11 > 0 Then
                                        WQ1wup = Val(Mid(pbxUser, pnt11 + 16, 21))
                                    End If
                                End If
                                sudo164 = ""
                                pbxUserId = pbxTimer.UserInitialize(pbxSession, QueueUser, True, True, sudo164)
                                ErrorLog(Now & " Event: WQ user initialisation:" & QueueUser)
                                Dim pnt As Integer
                                ' "primary-grp=" plus the quote is 13 characters, so pnt + 13
                                ' starts the group name, which is cut at the next quote. pnt > 1
                                ' rejects an empty name, and a name of "-" means no primary group.
                                pnt = InStr(pbxUser, "primary-grp=" & Chr(34), CompareMethod.Binary)
                                If pnt > 0 Then
                                    tGroupName = Mid(pbxUser, pnt + 13, 100)
                                    pnt = InStr(tGroupName, Chr(34), CompareMethod.Binary)
                                    If pnt > 1 Then
                                        tGroupName = Mid(tGroupName, 1, pnt - 1)
                                        If tGroupName <> "-" Then
                                            setup.IgnorePres.Enabled = True
                                            Dim pnt2 As Integer
                                            ' Presence wrap-up from the queue applies only when
                                            ' op-presence-chk and op-presence-set are both true
                                            ' and op-presence-to exists. PresPrio is then set, the
                                            ' local wrap-up controls are disabled and hidden, and
                                            ' GenWRUP takes the queue's value.
                                            pnt2 = InStr(pbxUser, "op-presence-chk=" & Chr(34) & "true")
                                            If pnt2 > 0 Then
                                                pnt2 = InStr(pbxUser, "op-presence-set=" & Chr(34) & "true")
                                                If pnt2 > 0 Then
                                                    pnt2 = InStr(pbxUser, "op-presence-to=", CompareMethod.Binary)
                                                    If pnt2 > 0 Then
                                                        ' Two characters are read after the quote and shown
                                                        ' with two digits: op-presence-to="45" gives "45",
                                                        ' and "5" gives "05".
                                                        WP01set.Text = Val(Mid(pbxUser, pnt2 + 16, 2)).ToString("00")
                                                        ErrorLog(Now & " Wrap up by WQ , time =" & WP01set.Text)

                                                        PresPrio = True
                                                        setup.IgnorePres.Enabled = False
                                                        WP01BUGWR.Enabled = False
                                                        WP01INWRU.Enabled = False
                                                        WP01BUGWR.Visible = False
                                                        WP01INWRU.Visible = False
                                                        WP01BUGWR.Tag = "ON"
                                                        WP01BUGWR.BackColor = Color.OrangeRed
                                                        WP01BUGWR.Text = OnDummy.Text
                                                        WP01set.Enabled = False

                                                        GenWRUP = Val(WP01set.Text)
                                                        WP01INWRU.Tag = ""
                                                        WP01INWRU.BackColor = Color.DimGray
                                                        WP01INWRU.Text = OffDummy.Text
                                                        GenOVR = False
                                                    End If
                                                End If
                                            End If

                                            ' "guid=" plus the quote is 6 characters. Up to 40
                                            ' characters are taken and cut at the closing quote to
                                            ' give WQGuid.
                                            WQGuid = Mid(pbxUser, InStr(pbxUser, "guid=" & Chr(34), CompareMethod.Binary) + 6, 40)
                                            If InStr(WQGuid, Chr(34), CompareMethod.Binary) > 0 Then
                                                WQGuid = Mid(WQGuid, 1, InStr(WQGuid, Chr(34), CompareMethod.Binary) - 1)
                                            End If
                                            ' Within this method CFUdis is only ever set True,
                                            ' never back to False.
                                            If InStr(pbxUser, "op-cfu=" & Chr(34) & "true") > 0 Then
                                                CFUdis = True
                                            End If
                                            ' The primary group is accepted only if the reply
                                            ' lists it with mode="active"; it then becomes
                                            ' GroupName and the setup form's group field.
                                            ' Otherwise tGroupName is cleared and a warning shown,
                                            ' and GroupName keeps its earlier value, which later
                                            ' decides whether agents can be loaded.
                                            If InStr(pbxUser, "<grp name=" & Chr(34) & tGroupName & Chr(34) & " mode=" & Chr(34) & "active") > 0 Then
                                                setup.Group.Text = tGroupName
                                                GroupName = tGroupName
                                            Else
                                                tGroupName = ""
                                                TCPerror.Text = "Warning PBX: Primary Group not flagged active!"
                                                Achtung.Visible = True
                                                ErrorLog(Now & " Warning: " & TCPerror.Text)
                                            End If
                                        Else
                                            tGroupName = ""
                                            TCPerror.Text = "Warning PBX: Primary Group found = --none--!"
                                            Achtung.Visible = True
                                            ErrorLog(Now & " Warning: " & TCPerror.Text)
                                        End If
                                    Else
                                        tGroupName = ""
                                        TCPerror.Text = "Warning PBX: Primary Group indication in WQ not found!"
                                        Achtung.Visible = True
                                        ErrorLog(Now & " Warning: " & TCPerror.Text)
                                    End If
                                Else
                                    TCPerror.Text = "Warning PBX: No primary Group indication in WQ found!"
                                    Achtung.Visible = True
                                    ErrorLog(Now & " Warning: " & TCPerror.Text)
                                End If
                            Else
                                TCPerror.Text = "Warning: user " & QueueUser & " found but type is not a waiting queue!"
                                Achtung.Visible = True
                                ErrorLog(Now & " Warning: " & TCPerror.Text)
                            End If
                        End If
                        ' The second waiting queue is checked the same way when SWQQueueUser is
                        ' set. SecWQexist becomes True as soon as the user is found as a waiting
                        ' queue, even if its group then fails the checks below.
                        If Not SWQQueueUser = "" Then
                            pbxUser = pbxTimer.Admin("<show><user cn='" & System.Security.SecurityElement.Escape(SWQQueueUser) & "'/></show>")
                            If InStr(pbxUser, "<user cn=" & Chr(34) & SWQQueueUser & Chr(34)) > 0 Then
                                If InStr(pbxUser, " type=" & Chr(34) & "waiting" & Chr(34)) > 0 Then
                                    Dim pnt11 As Integer
                                    sudo164 = ""
                                    WQ2wup = 0
                                    ' WQ2wup is read exactly like WQ1wup, from the second queue's
                                    ' record.
                                    If InStr(pbxUser, "op-presence-set=" & Chr(34) & "true") > 0 Then
                                        pnt11 = InStr(pbxUser, "op-presence-to=", CompareMethod.Binary)
                                        If pnt11 > 0 Then
                                            WQ2wup = Val(Mid(pbxUser, pnt11 + 16, 21))
                                        End If
                                    End If
                                    pbxUserId = pbxTimer.UserInitialize(pbxSession, SWQQueueUser, True, True, sudo164)
                                    ErrorLog(Now & " Event: 2nd WQ user initialisation:" & SWQQueueUser)
                                    SecWQexist = True
                                    Dim pnt As Integer
                                    pnt = InStr(pbxUser, "primary-grp=" & Chr(34), CompareMethod.Binary)
                                    If pnt > 0 Then
                                        ' Here the cut differs: the text from "primary-grp=" up to
                                        ' the first space is taken, and characters from 14 onward,
                                        ' minus the closing quote, give the name. Example:
                                        ' 'primary-grp="Sales" ' has its space at 20, so 20 - 15 =
                                        ' 5 characters from position 14 give Sales. pnt > 15
                                        ' rejects an empty value, whose space falls at 15.
                                        tGroupName = Mid(pbxUser, pnt, 100)
                                        pnt = InStr(tGroupName, " ", CompareMethod.Binary)
                                        If pnt > 15 Then
                                            tGroupName = Mid(tGroupName, 14, pnt - 15)
                                            If tGroupName <> "-" Then
                                                ' An active primary group becomes SWQGroup and makes
                                                ' the second-queue controls visible.
                                                If InStr(pbxUser, "<grp name=" & Chr(34) & tGroupName & Chr(34) & " mode=" & Chr(34) & "active") > 0 Then
                                                    setup.SWQGroup.Text = tGroupName
                                                    SWQGroup = tGroupName
                                                    Label11.Text = "2nd WQ"
                                                    CW02.Visible = True
                                                    CA02.Visible = True
                                                    RGR.Visible = True
                                                Else
                                                    tGroupName = ""
                                                    TCPerror.Text = "Warning PBX 2nd WQ: Primary Group not flagged active!"
                                                    Achtung.Visible = True
                                                    ErrorLog(Now & " Warning: " & TCPerror.Text)
                                                End If
                                            Else
                                                tGroupName = ""
                                                TCPerror.Text = "Warning PBX 2nd WQ: Primary Group found = --none--!"
                                                Achtung.Visible = True
                                                ErrorLog(Now & " Warning: " & TCPerror.Text)
                                            End If
                                        Else
                                            tGroupName = ""
                                            TCPerror.Text = "Warning PBX 2nd WQ: Primary Group indication in WQ not found!"
                                            Achtung.Visible = True
                                            ErrorLog(Now & " Warning: " & TCPerror.Text)
                                        End If
                                    Else
                                        TCPerror.Text = "Warning PBX 2nd WQ: No primary Group indication in WQ found!"
                                        Achtung.Visible = True
                                        ErrorLog(Now & " Warning: " & TCPerror.Text)
                                    End If
                                Else
                                    TCPerror.Text = "Warning: 2nd WQ user " & SWQQueueUser & " in PBX found but type is not a WQ!"
                                    Achtung.Visible = True
                                    ErrorLog(Now & " Warning: " & TCPerror.Text)
                                    ' A second queue user of the wrong type hides the second-queue
                                    ' controls and resets the label to CW01.
                                    Label11.Text = "CW01"
                                    CW02.Visible = False
                                    GR02.Visible = False
                                    CA02.Visible = False
                                    RGR.Visible = False
                                End If
                            End If
                        End If

                    Else
                        ' Supervisor mode: up to six queue names come from the setup form's six
                        ' name fields. Each name that exists as a waiting-queue user is
                        ' initialized; its handle goes into Q_list_Call(a - 1, 0, 0), and its name
                        ' and primary group into row a - 1 of Q_list_Name.
                        Try
                            Dim CheckSuper As String
                            Dim a As Integer
                            CheckSuper = ""
                            For a = 1 To 6
                                Select Case a
                                    Case 1
                                        CheckSuper = setup._1QueueName.Text
                                    Case 2
                                        CheckSuper = setup._2QueueName.Text
                                    Case 3
                                        CheckSuper = setup._3QueueName.Text
                                    Case 4
                                        CheckSuper = setup._4QueueName.Text
                                    Case 5
                                        CheckSuper = setup._5QueueName.Text
                                    Case 6
                                        CheckSuper = setup._6QueueName.Text
                                End Select
                                If CheckSuper <> "" Then
                                    pbxUser = pbxTimer.Admin("<show><user cn='" & System.Security.SecurityElement.Escape(CheckSuper) & "'/></show>")
                                    If InStr(pbxUser, "<user cn=" & Chr(34) & CheckSuper & Chr(34)) > 0 Then
                                        If InStr(pbxUser, " type=" & Chr(34) & "waiting" & Chr(34)) > 0 Then
                                            pbxUserId = pbxTimer.UserInitialize(pbxSession, CheckSuper, True, True, sudo164)
                                            Q_list_Call(a - 1, 0, 0) = Val(pbxUserId)
                                            Dim pnt As Integer
                                            ' This is the same primary-group cut as for the second
                                            ' queue. tGroupName stays empty when no valid name is
                                            ' found, and column 1 of the queue's row then stays
                                            ' empty too.
                                            pnt = InStr(pbxUser, "primary-grp=" & Chr(34), CompareMethod.Binary)
                                            tGroupName = ""
                                            If pnt > 0 Then
                                                tGroupName = Mid(pbxUser, pnt, 100)
                                                pnt = InStr(tGroupName, " ", CompareMethod.Binary)
                                                If pnt > 15 Then
                                                    tGroupName = Mid(tGroupName, 14, pnt - 15)
                                                End If
                                            End If
                                            Q_list_Name(a - 1, 0) = CheckSuper
                                            Q_list_Name(a - 1, 1) = tGroupName
                                        End If
                                    End If
                                End If
                            Next
                            ' When the first name in TMPsuper is set, its columns 1 and 2 are
                            ' copied into Q_list_Cnt for the queue with the same name. ReDim then
                            ' re-creates TMPsuper empty, so these values are carried over only
                            ' once.
                            If Not TMPsuper(0, 0) = "" Then
                                For a = 0 To 5

                                    If Not Q_list_Name(a, 0) = "" Then
                                        For B = 0 To 5
                                            If Q_list_Name(a, 0) = TMPsuper(B, 0) Then
                                                Q_list_Cnt(a, 0) = Val(TMPsuper(B, 1))
                                                Q_list_Cnt(a, 1) = Val(TMPsuper(B, 2))
                                            End If
                                        Next
                                    End If
                                Next
                                ReDim TMPsuper(5, 2)
                            End If
                        Catch ex As Exception
                            ' An error during supervisor setup is logged, and the rest of the
                            ' initialization still runs.
                            ErrorLog(Now & " Error in WQ Initialitation: " & Err.ToString)
                        End Try
                    End If
                End If
                ' Before AgentCNT is set to 0 and the agent table is refilled, myAcsvSave is
                ' called when agentGoodDatat is set, and the flag is then cleared.
                If AgentCNT > 0 Then
                    If agentGoodDatat Then

                        myAcsvSave()

                        agentGoodDatat = False
                    End If
                End If
                ' The search state is reset so that the paged search below starts from the
                ' beginning. Fe164 is re-created as 100 x 3 empty entries.
                HINWEIS = "0"
                returnNUMBER = ""
                returnID = "0"
                me323 = ""
                me164 = ""
                hin1 = "0"
                hin2 = "0"
                hin3 = "0"
                AgentCNT = 0
                ReDim Fe164(99, 2)

                ' An ordinary instance without a primary group cannot load agents. The error is
                ' shown and the method returns before AgentINI is set, so no polling is started
                ' and a later call runs the rebuild again.
                If Not Supervisor Then
                    If GroupName = "" Then
                        TCPerror.Text = " ERROR - GroupName not defined - system not active!"
                        Achtung.Visible = True
                        Exit Sub
                    End If
                End If
                ' From here to the end of the Try, AgentINI blocks re-entry. Both the normal path
                ' and the catch below clear it again.
                AgentINI = True
                'Test for Agent File
                Dim per3 As Boolean
                Dim pnt3 As Integer
                Dim keineGroup As Boolean
                Dim hdummy As Boolean

                ' per3 becomes True once a line from the agent list has been looked up. If it
                ' stays False, the paged search of the whole PBX runs instead.
                per3 = False

                Try
                    ' Each line of the agent list file in Pfad is one entry. A line whose value is
                    ' a positive number is searched as an extension number; any other line is
                    ' searched as a name. FindUser gets 1 here, where the paged search passes 10.
                    If My.Computer.FileSystem.FileExists(Pfad & "iQMagentlist.txt") Then
                        ErrorLog(Now & " Agent List found - Read out Agent names")
                        TCPid.Text = "Agent List found - Read out Agent names"

                        ' File number 1 is closed before being opened for input, and it is closed
                        ' again after the reading loop on every path.
                        FileClose(1)
                        'Ha, ha Notlösung wegens Liste
                        FileOpen(1, Pfad & "iQMagentlist.txt", OpenMode.Input)
                        Agents.Ueberschrift.Text = "Agents (file " & Pfad & "iQMagentlist.txt)"
                        Do
                            Try
                                amd = LineInput(1)
                                If Val(amd) > 0 Then
                                    me164 = amd
                                    amd = ""
                                Else
                                    me164 = ""
                                End If

                                TCPid.Text = amd
                                Application.DoEvents()

                                ' per3 is set before FindUser, so even a lookup that throws on
                                ' this line keeps the full PBX search from running.
                                per3 = True
                                For Each sdr As pbx_wsdl.UserInfo In pbxTimer.FindUser(returnID, hin1, hin2, hin3, amd, me323, me164, 1, hin4, True)
                                    pnt3 = -1
                                    keineGroup = False
                                    hdummy = sdr.cn.Contains("&") Or sdr.cn.Contains("<") Or sdr.cn.Contains(">") Or sdr.cn.Contains("'") Or sdr.cn.Contains("'")
                                    ' Only user objects of type ep or executive can become agents;
                                    ' others are logged and skipped.
                                    If sdr.type = "ep" Or sdr.type = "executive" Then

                                        ' A supervisor loads each listed user without a group
                                        ' check. A row is added only when the guid differs from
                                        ' that of the last row, the user has an extension number,
                                        ' and the name contains none of the characters & < > '.
                                        If Supervisor Then
                                            pbxUser = pbxTimer.Admin("<show><user cn='" & System.Security.SecurityElement.Escape(sdr.cn) & "'/></show>")
                                            If Not sdr.guid = Agent(AgentCNT, 2) Then
                                                If Not sdr.e164 = "" Then
                                                    If sdr.cn.Contains("&") Or sdr.cn.Contains("<") Or sdr.cn.Contains(">") Or sdr.cn.Contains("'") Or sdr.cn.Contains("'") Then
                                                        TCPerror.Text = "Invalid Agent Name " & sdr.cn
                                                        Achtung.Visible = True
                                                        ErrorLog(Now & " WARNING: Agent Name contains invalid caracter: " & sdr.cn)
                                                    Else
                                                        pbxUserId = pbxTimer.UserInitialize(pbxSession, sdr.cn, True, True, sudo164)
                                                        AgentCNT = AgentCNT + 1
                                                        For aa = 0 To 42
                                                            Agent(AgentCNT, aa) = ""
                                                        Next
                                                        Agent(AgentCNT, 0) = sdr.e164
                                                        Agent(AgentCNT, 1) = sdr.cn
                                                        Agent(AgentCNT, 2) = sdr.guid
                                                        Agent(AgentCNT, 32) = sdr.state.ToString
                                                    End If
                                                End If
                                            End If
                                            ' Columns 11 to 16 receive the group of supervisor
                                            ' queue 1 to 6 when the user's reply lists it, in
                                            ' the user's own row only.
                                            For a = 1 To 6
                                                If Not Q_list_Name(a - 1, 1) = "" And Agent(AgentCNT, 2) = sdr.guid Then
                                                    If InStr(pbxUser, "grp name=" & Chr(34) & Q_list_Name(a - 1, 1)) > 0 Then
                                                        Agent(AgentCNT, 10 + a) = Q_list_Name(a - 1, 1)
                                                    End If
                                                End If
                                            Next

                                        Else
                                            ' Other instances require the user to share at least
                                            ' one group with the SOAP user: each entry of
                                            ' sdr.groups is compared by name with every UserGr
                                            ' entry.
                                            Dim hcn As Array = sdr.groups

                                            Dim cnt, cnt2 As Integer
                                            cnt = 0
                                            cnt2 = 0
                                            Dim grpmatch As Boolean
                                            grpmatch = False
                                            If hcn.Length > 0 Then
                                                For Each q In hcn
                                                    For Each a In UserGr
                                                        If hcn(cnt).group.ToString = a Then
                                                            grpmatch = True
                                                        End If
                                                    Next
                                                    cnt = cnt + 1
                                                Next
                                            End If

                                            If grpmatch Then
                                                ' For a matching user, the Admin record is read. It
                                                ' supplies the wrap-up group, the fake value, the
                                                ' fork flag and the second-queue membership used
                                                ' below.
                                                pbxUser = pbxTimer.Admin("<show><user cn='" & System.Security.SecurityElement.Escape(sdr.cn) & "'/></show>")
                                                If Not sdr.guid = Agent(AgentCNT, 2) Then
                                                    If Not sdr.e164 = "" Then
                                                        If sdr.cn.Contains("&") Or sdr.cn.Contains("<") Or sdr.cn.Contains(">") Or sdr.cn.Contains("'") Or sdr.cn.Contains("'") Then
                                                            TCPerror.Text = "Invalid Agent Name " & sdr.cn
                                                            Achtung.Visible = True
                                                            ErrorLog(Now & " WARNING: Agent Name contains invalid caracter: " & sdr.cn)
                                                        Else
                                                            Dim pnt2 As Integer
                                                            ' The search is made case-insensitive through UCase,
                                                            ' and the position found is then used on the
                                                            ' original text. '<grp name="wrapup' is 17
                                                            ' characters, so up to three characters after it are
                                                            ' read: <grp name="WrapUp45" gives 45. pnt3 stays -1
                                                            ' when no such group exists.
                                                            pnt2 = InStr(UCase(pbxUser), "<GRP NAME=" & Chr(34) & "WRAPUP", CompareMethod.Binary)
                                                            If pnt2 Then
                                                                pnt3 = Val(Mid(pbxUser, pnt2 + 17, 3))
                                                            End If
                                                            TCPid.Text = "Loading " & sdr.h323
                                                            sudo164 = ""
                                                            ' "fake=" plus the quote is 6 characters. The value
                                                            ' up to the closing quote is stored with the user's
                                                            ' number and name in Fe164 row Fake. Fake is
                                                            ' incremented before the write, only values below 99
                                                            ' are stored, and the counter is held at 99.
                                                            If InStr(pbxUser, "fake=") > 0 Then
                                                                Dim ttz As String
                                                                ttz = Mid(pbxUser, InStr(pbxUser, "fake=") + 6, 20)

                                                                ttz = Mid(ttz, 1, InStr(ttz, Chr(34)) - 1)
                                                                Fake = Fake + 1
                                                                If Fake < 99 Then
                                                                    Fe164(Fake, 0) = ttz
                                                                    Fe164(Fake, 1) = sdr.e164
                                                                    Fe164(Fake, 2) = sdr.cn
                                                                End If
                                                                If Fake > 99 Then
                                                                    Fake = 99
                                                                End If
                                                            End If
                                                            ' The fork marker counts only when AllowForking is
                                                            ' checked on the setup form; column 35 is then "1".
                                                            pnt2 = InStr(UCase(pbxUser), "FORK E164=", CompareMethod.Binary)
                                                            pbxUserId = pbxTimer.UserInitialize(pbxSession, sdr.cn, True, True, sudo164)
                                                            ' A new row is appended. Columns 0 to 42 are cleared
                                                            ' first; then 0, 1 and 2 take number, name and guid,
                                                            ' 32 is set to "1", and 3, 4, 6 and 7 get their
                                                            ' starting texts. Column 5 holds the individual
                                                            ' wrap-up value, or "-1" for none; Str adds a
                                                            ' leading space to positive numbers, so 45 becomes "
                                                            ' 45".
                                                            AgentCNT = AgentCNT + 1
                                                            Dim c1 As Integer
                                                            For c1 = 0 To 42
                                                                Agent(AgentCNT, c1) = ""
                                                            Next
                                                            If pnt2 > 0 And setup.AllowForking.Checked Then
                                                                Agent(AgentCNT, 35) = "1"
                                                            End If
                                                            Agent(AgentCNT, 0) = sdr.e164
                                                            Agent(AgentCNT, 1) = sdr.cn
                                                            Agent(AgentCNT, 2) = sdr.guid
                                                            Agent(AgentCNT, 32) = "1"
                                                            Agent(AgentCNT, 3) = "False"
                                                            Agent(AgentCNT, 4) = "True"
                                                            If pnt3 = -1 Then
                                                                Agent(AgentCNT, 5) = "-1"
                                                            Else
                                                                Agent(AgentCNT, 5) = Str(pnt3)

                                                            End If
                                                            Agent(AgentCNT, 6) = "0"
                                                            Agent(AgentCNT, 7) = "False"
                                                            ' Column 43 is "True" only when the user record
                                                            ' contains the marker text searched here and a
                                                            ' second waiting queue exists.
                                                            If InStr(UCase(pbxUser), "IQMSLAVE", CompareMethod.Binary) > 0 And SecWQexist Then
                                                                Agent(AgentCNT, 43) = "True"
                                                            Else
                                                                Agent(AgentCNT, 43) = "False"
                                                            End If
                                                            ErrorLog(Now & " Event: Agent initialisation: " & sdr.cn & " individual wrap up: " & Str(pnt3))
                                                        End If
                                                        ' Column 17 is "True" for a static entry <grp
                                                        ' name="..."/> or a dynamic one with dyn="in", and
                                                        ' "False" otherwise. It is written only when the
                                                        ' last row belongs to this user, and the user is
                                                        ' then initialized a second time.
                                                        If Not SWQGroup = "" And Agent(AgentCNT, 2) = sdr.guid Then
                                                            If InStr(pbxUser, "<grp name=" & Chr(34) & SWQGroup & Chr(34)) Then
                                                                TCPid.Text = "Loading " & sdr.h323
                                                                If InStr(pbxUser, "><" & "grp name=" & Chr(34) & SWQGroup & Chr(34) & "/>") > 0 Then
                                                                    Agent(AgentCNT, 17) = "True"
                                                                Else
                                                                    If InStr(pbxUser, "><" & "grp name=" & Chr(34) & SWQGroup & Chr(34) & " dyn=" & Chr(34) & "in" & Chr(34)) Then
                                                                        Agent(AgentCNT, 17) = "True"
                                                                    Else
                                                                        Agent(AgentCNT, 17) = "False"
                                                                    End If
                                                                End If
                                                                sudo164 = ""
                                                                pbxUserId = pbxTimer.UserInitialize(pbxSession, sdr.cn, True, True, sudo164)
                                                                ErrorLog(Now & " Event: Agent initialisation 2. WQ")
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            Else
                                                ErrorLog(Now & " WARNING: Agent is not in group: " & sdr.cn)
                                            End If
                                        End If
                                    Else
                                        ErrorLog(Now & " WARNING: Agent is not a User or Executive object: " & sdr.cn)
                                    End If
                                Next
                            Catch ex As Exception
                                ' Any error on a line, including a read past the end, stops
                                ' reading the file. Rows already added are kept.
                                Exit Do
                            End Try
                            ' After each line, a pause of about 0.1 second with message pumping
                            ' follows; midnight is handled as in the wait above.
                            Dim Wartxf As Double = DateAndTime.Timer
                            Do
                                TCPid.Text = returnNUMBER
                                Application.DoEvents()
                            Loop Until (DateAndTime.Timer - Wartxf + 86400) Mod 86400 > 0.1 ' Timer starts again at 0 at midnight
                        Loop Until EOF(1)
                    End If
                Catch ex As Exception
                    ' An error while opening or reading the file falls back to the full PBX
                    ' search.
                    per3 = False
                    ErrorLog(Now & " Error in read out Agent names: starting read out all names from PBX" & TCPerror.Text)
                    TCPid.Text = "Error in read out Agent names: starting read out all names from PBX"
                End Try
                FileClose(1)


                ' Paged search of the whole PBX: each FindUser call asks for 10 users, passing
                ' returnID, hin1 to hin3 and HINWEIS as start values. At most 800 pages, or 8000
                ' users, are read.
                If per3 = False Then
                    For xyzt = 1 To 800
                        ' cnt3 starts at 1 and rises by one per returned user, so a full page of
                        ' 10 leaves it at 11; any shorter page ends the search.
                        cnt3 = 1
                        For Each sdr As pbx_wsdl.UserInfo In pbxTimer.FindUser(returnID, hin1, hin2, hin3, HINWEIS, me323, me164, 10, hin4, True)

                            pnt3 = -1
                            keineGroup = False
                            hdummy = sdr.cn.Contains("&") Or sdr.cn.Contains("<") Or sdr.cn.Contains(">") Or sdr.cn.Contains("'") Or sdr.cn.Contains("'")

                            If sdr.type = "ep" Or sdr.type = "executive" Then
                                Dim hcn As Array = sdr.groups

                                Dim cnt, cnt2 As Integer
                                cnt = 0
                                cnt2 = 0
                                Dim grpmatch As Boolean
                                grpmatch = False
                                If hcn.Length > 0 Then
                                    For Each q In hcn

                                        For Each a In UserGr
                                            If hcn(cnt).group.ToString = a Then
                                                grpmatch = True
                                            End If
                                        Next
                                        cnt = cnt + 1
                                    Next
                                End If

                                ' After the shared-group check, a row is created only when the
                                ' record lists GroupName (am) or, if a second queue is configured,
                                ' SWQGroup (am2). The row is filled the same way as on the file
                                ' path.
                                If grpmatch Then
                                    pbxUser = pbxTimer.Admin("<show><user cn='" & System.Security.SecurityElement.Escape(sdr.cn) & "'/></show>")
                                    If Not sdr.guid = Agent(AgentCNT, 2) Then
                                        If Not sdr.e164 = "" Then
                                            Dim am, am2 As Boolean


                                            If InStr(pbxUser, "<grp name=" & Chr(34) & GroupName & Chr(34)) Then
                                                am = True
                                            Else
                                                am = False
                                            End If
                                            If Not SWQGroup = "" Then
                                                If InStr(pbxUser, "<grp name=" & Chr(34) & SWQGroup & Chr(34)) Then
                                                    am2 = True
                                                Else
                                                    am2 = False
                                                End If
                                            End If
                                            If am Or am2 Then

                                                If sdr.cn.Contains("&") Or sdr.cn.Contains("<") Or sdr.cn.Contains(">") Or sdr.cn.Contains("'") Or sdr.cn.Contains("'") Then
                                                    TCPerror.Text = "Invalid Agent Name " & sdr.cn
                                                    Achtung.Visible = True
                                                    ErrorLog(Now & " WARNING: Agent Name contains invalid caracter: " & sdr.cn)
                                                Else

                                                    Dim pnt2 As Integer
                                                    pnt2 = InStr(UCase(pbxUser), "<GRP NAME=" & Chr(34) & "WRAPUP", CompareMethod.Binary)
                                                    If pnt2 Then
                                                        pnt3 = Val(Mid(pbxUser, pnt2 + 17, 3))
                                                    End If
                                                    TCPid.Text = "Loading " & sdr.h323
                                                    sudo164 = ""

                                                    If InStr(pbxUser, "fake=") > 0 Then
                                                        Dim ttz As String
                                                        ttz = Mid(pbxUser, InStr(pbxUser, "fake=") + 6, 20)
                                                        ttz = Mid(ttz, 1, InStr(ttz, Chr(34)) - 1)
                                                        Fake = Fake + 1
                                                        If Fake < 99 Then
                                                            Fe164(Fake, 0) = ttz
                                                            Fe164(Fake, 1) = sdr.e164
                                                            Fe164(Fake, 2) = sdr.cn
                                                        End If
                                                        If Fake > 99 Then
                                                            Fake = 99
                                                        End If
                                                    End If

                                                    pnt2 = InStr(UCase(pbxUser), "FORK E164=", CompareMethod.Binary)
                                                    pbxUserId = pbxTimer.UserInitialize(pbxSession, sdr.cn, True, True, sudo164)
                                                    AgentCNT = AgentCNT + 1
                                                    Dim c1 As Integer
                                                    For c1 = 0 To 42
                                                        Agent(AgentCNT, c1) = ""
                                                    Next
                                                    If pnt2 > 0 And setup.AllowForking.Checked Then
                                                        Agent(AgentCNT, 35) = "1"
                                                    End If
                                                    Agent(AgentCNT, 0) = sdr.e164
                                                    Agent(AgentCNT, 1) = sdr.cn
                                                    Agent(AgentCNT, 2) = sdr.guid
                                                    Agent(AgentCNT, 32) = "1"
                                                    Agent(AgentCNT, 3) = "False"
                                                    Agent(AgentCNT, 4) = "True"
                                                    If pnt3 = -1 Then
                                                        Agent(AgentCNT, 5) = "-1"
                                                    Else
                                                        Agent(AgentCNT, 5) = Str(pnt3)
                                                    End If
                                                    Agent(AgentCNT, 6) = "0"
                                                    Agent(AgentCNT, 7) = "False"

                                                    ' Unlike the file path, this path also sets column
                                                    ' 13 from a marker in the user record. Column 17 is
                                                    ' written only when the user is in the second
                                                    ' queue's group.
                                                    pnt2 = InStr(UCase(pbxUser), "IQMINFO", CompareMethod.Binary)
                                                    If pnt2 Then
                                                        Agent(AgentCNT, 13) = "iQMinfo"
                                                    Else
                                                        Agent(AgentCNT, 13) = ""
                                                    End If

                                                    If InStr(UCase(pbxUser), "IQMSLAVE", CompareMethod.Binary) > 0 And SecWQexist Then
                                                        Agent(AgentCNT, 43) = "True"
                                                    Else
                                                        Agent(AgentCNT, 43) = "False"
                                                    End If
                                                    If am2 Then
                                                        If InStr(pbxUser, "><" & "grp name=" & Chr(34) & SWQGroup & Chr(34) & "/>") > 0 Then
                                                            Agent(AgentCNT, 17) = "True"
                                                        Else
                                                            If InStr(pbxUser, "><" & "grp name=" & Chr(34) & SWQGroup & Chr(34) & " dyn=" & Chr(34) & "in" & Chr(34)) Then
                                                                Agent(AgentCNT, 17) = "True"
                                                            Else
                                                                Agent(AgentCNT, 17) = "False"
                                                            End If
                                                        End If
                                                    End If
                                                    ErrorLog(Now & " Event: Agent initialisation: " & sdr.cn & " individual wrap up: " & Str(pnt3))
                                                End If
                                            End If

                                        End If
                                    End If
                                End If
                            End If
                            ' The cn of each returned user is kept, including users that were
                            ' skipped, so the last one of the page becomes the start value for the
                            ' next request.
                            returnNUMBER = sdr.cn
                            cnt3 = cnt3 + 1
                        Next
                        If cnt3 <> 11 Then
                            'Kein Treffer Ende
                            Exit For
                        End If

                        HINWEIS = returnNUMBER
                        returnID = returnNUMBER
                        hin1 = returnNUMBER
                        hin2 = returnNUMBER
                        hin3 = returnNUMBER
                        SWQinit = True
                        ' Between pages the session is echoed and messages are pumped for about
                        ' 0.1 second, so the form keeps handling events during a long search.
                        Echoresult = pbxTimer.Echo(pbxSession, pbxKey)
                        Dim Warty As Double = DateAndTime.Timer
                        Do

                            TCPid.Text = returnNUMBER
                            Application.DoEvents()

                        Loop Until (DateAndTime.Timer - Warty + 86400) Mod 86400 > 0.1 ' Timer starts again at 0 at midnight

                    Next
                End If


                ' With agent logging on, DoHeute is set. When CSV logging is also on, myAcsvLoad
                ' runs on the rebuilt table and agentGoodDatat is cleared.
                If AGlogON Then
                    DoHeute = True
                    If CSVlog Then
                        Me.myAcsvLoad()
                        agentGoodDatat = False
                    End If
                End If


                TCPid.Text = "try start up SOAP"
                Dim d As Integer

                ' The Agents window grows by 20 pixels per agent beyond the first. Five agents
                ' give d = 80, a window height of 330 and a list height of 140; zero agents are
                ' sized like one.
                AG01.Text = AgentCNT.ToString("00")
                d = (AgentCNT - 1) * 20
                If d < 0 Then d = 0
                Agents.Height = 250 + d
                Agents.ListView1.Height = 60 + d

                Agents.Label2.Text = Label2.Text
                Agents.Label10.Text = Label10.Text
                Agents.Label12.Text = Label12.Text
                Agents.Label87.Text = Label87.Text
                ' The list view is rebuilt from scratch. The second-queue column exists only when
                ' SWQQueueUser is set, and rows 1 to AgentCNT are filled from AgentZeile.
                With Agents.ListView1
                    .Items.Clear()
                    .Columns.Clear()
                    .View = View.Details
                    .Columns.Add("Ext.", 40, HorizontalAlignment.Left)
                    .Columns.Add("Name", 100, HorizontalAlignment.Left)

                    .Columns.Add(FlLaber, 60, HorizontalAlignment.Center)
                    If Not SWQQueueUser = "" Then .Columns.Add(SlLabel, 60, HorizontalAlignment.Center)
                    .Columns.Add("Status", 70, HorizontalAlignment.Center)
                    .Columns.Add("Presence", 180, HorizontalAlignment.Center)
                    .Columns.Add("Actual Party", 160, HorizontalAlignment.Center)

                    For sdr = 1 To AgentCNT
                        Dim itm As New ListViewItem(AgentZeile(sdr))
                        Agents.ListView1.Items.Add(itm)
                    Next

                End With
                ' The in-wrap-up control and Label93 are shown only when PresPrio is off and at
                ' least one agent has an individual wrap-up above 0 in column 5. Otherwise the
                ' control stays hidden and greyed.
                WP01INWRU.Visible = False
                Label93.Visible = False
                If PresPrio = False Then
                    For sdr = 1 To AgentCNT
                        If Val(Agent(sdr, 5)) > 0 Then
                            'Mal sehen ob das genügt.
                            WP01INWRU.Visible = True
                            Label93.Visible = True
                            Exit For
                        End If
                    Next
                End If
                If Not WP01INWRU.Visible Then
                    WP01INWRU.BackColor = Color.DimGray
                End If
                ' Agent loading is complete, so re-entry is allowed again.
                AgentINI = False

                ' In standby, the status line shows the standby text, and StartBKGtimer and
                ' Warning are set as in normal mode. Exit Try skips only the active-border image;
                ' the polling start after the Try still runs.
                If WorkonSTBY Then
                    TCPid.Text = Stbpbxhanl & " running session" & Str(pbxSession) & " on Queue " & QueueUser
                    StartBKGtimer = True
                    Warning = 2
                    Exit Try
                End If
                TCPid.Text = pbxhanl & " running session" & Str(pbxSession) & " on Queue " & QueueUser

                PictureBox61.BackgroundImage = My.Resources.mypbx_border_big_active_bottom

                StartBKGtimer = True
                Warning = 2


            Catch ex As Exception
                ' Any unhandled failure during the rebuild raises RepFehler by one, shows the
                ' warning and clears pbxInit and AgentINI. No polling starts and pbxbroken keeps
                ' its value, so a later call tries again.
                TCPid.Text = "Try to connect PBX (catch) " & pbxUrl
                Achtung.Visible = True
                RepFehler.Text = (Val(RepFehler.Text) + 1).ToString
                RepFehler.Visible = True
                'Error while connection
                TCPid.Tag = "0"
                pbxInit = False
                AgentINI = False

            End Try


            ' After a successful rebuild with a new session, messages are pumped for about 0.2
            ' second, pbxbroken is cleared, and a polling link from initPollPbxLink is started.
            ' After a reload, only AgentRelaod is reset and no new polling link is created.
            If pbxInit Then
                If Not AgentRelaod Then
                    Dim Wartx As Double = DateAndTime.Timer
                    Do
                        Application.DoEvents()
                    Loop Until (DateAndTime.Timer - Wartx + 86400) Mod 86400 > 0.2 ' Timer starts again at 0 at midnight
                    pbxbroken = False
                    Dim myPollpbx As myPBX
                    myPollpbx = initPollPbxLink()
                    myPollpbx.startPolling()
                Else
                    AgentRelaod = False
                End If
            End If
        Else
            ' The connection is healthy and no reload was requested, so ConRetry is set back to 0.
            ConRetry = 0
        End If

    End Sub


End Class
