' Moves callback requests into a 99-slot callback table, reads new requests from an outbound
' folder and a WebDAV listing, sends agent state to connected clients, and keeps peak waiting
' times, queue timers and uptime counters on the form. Outbound files whose path contains
' "iQM_far_IVR" are read by IVRreadFile into the 11-entry Note2File queue. CheckOutboundFiles
' moves one queued entry per call into CFtable/CFBool, using FreieCFpos, which hands back the
' chosen free slot through the shared FrCFpos field. OutbPP selects the outbound step: 0 reads the
' folder, 1 loads fields, 2 deletes the current OutbFile, and DeleteIVRFile sets it back to 0.
' Each SekTimer tick updates the warning state and calls alleclient; when GabbageCTR is positive
' it also calls SetSpitze, which ends in HiPeakShape. CFRekur and SpitzRekur stop CFreadFiles and
' SetSpitze from re-entering themselves.
Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.FileIO.FileIOPermission
Imports Microsoft.VisualBasic.CallType
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports libdb
Imports System.Web.Security
Imports System.ServiceModel
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the file held in OutbFile, if there is one, and resets OutbPP to 0 so the next
    ''' CheckOutboundFiles call reads the folder again. If the delete throws, OutbPP keeps its old
    ''' value, so under OutbPP = 2 the delete is tried again on the next call.
    ''' </summary>
    Public Sub DeleteIVRFile()
        'on Archive server only
        Try
            If OutbFile <> "" Then
                My.Computer.FileSystem.DeleteFile(OutbFile)
                ' Clearing the path stops a later call from deleting the same name again.
                OutbFile = ""
            End If
            OutbPP = 0
        Catch
            Meldung("Error in Delete IVR File " + Err.Number.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when a busy slot among 1 to 99 already holds this number, otherwise False. As a
    ''' side effect it stores the first slot whose two CFBool flags are both False in FrCFpos, but
    ''' only while FrCFpos is still 0, so the caller has to reset FrCFpos after using it. Slot 0 is
    ''' not scanned; its CFtable(0, 0) cell holds the running sequence number.
    ''' </summary>
    Public Function FreieCFpos(ByVal numer As String)
        Dim ergebnis As Object = 0
        For n = 1 To 99
            ' A slot with both flags False counts as free. A slot with either flag set is compared
            ' on column 1, the number. On a match the scan stops, so FrCFpos can only come from
            ' free slots before that match.
            If Not CFBool(n, 0) And Not CFBool(n, 1) Then
                If FrCFpos = 0 Then FrCFpos = n
            ElseIf CFtable(n, 1) = numer Then
                Return True
            End If
        Next n
        Return False
    End Function
    Public Sub CheckOutboundFiles()
        Dim dateiname, dummy, numer, USER As String
        Dim pos, sek, nach, vor As Integer
        Try
            ' Only the first non-empty Note2File entry is handled per call, and it is cleared
            ' before any check. A duplicate number or a full table therefore discards the entry.
            For nn = 0 To 10
                If Note2File(nn) <> "" Then
                    dateiname = Note2File(nn)
                    Note2File(nn) = ""
                    ' Splits "number;text;user". For example, "0123;abc;bob" gives numer "0123",
                    ' dummy "abc" and USER "bob". A bare "0123" leaves dummy and USER empty, so
                    ' column 6 becomes ";".
                    nach = InStr(dateiname, ";")
                    If nach > 0 Then
                        numer = Mid(dateiname, 1, nach - 1)
                    Else
                        numer = dateiname
                    End If
                    ' Stops when the number is already in the table or no free slot was found.
                    If Not FreieCFpos(numer) = False OrElse FrCFpos = 0 Then Exit For
                    If nach = 0 Then
                        dummy = ""
                        USER = ""
                    Else
                        dummy = Mid(dateiname, nach + 1, 1000)
                        nach = InStr(dummy, ";")
                        If nach = 0 Then
                            USER = ""
                        Else
                            USER = Mid(dummy, nach + 1, 1000)
                            dummy = Mid(dummy, 1, nach - 1)
                        End If
                    End If

                    If FrCFpos = 0 Then Exit For
                    CFtable(FrCFpos, 1) = numer
                    CFtable(FrCFpos, 2) = ""
                    CFtable(FrCFpos, 3) = Now
                    CFtable(FrCFpos, 4) = ""
                    ' The sequence number is kept in CFtable(0, 0) and wraps from 32000 back to 1.
                    ' A stored "32000" gives 32001, then 1, written as "00001" in column 5.
                    sek = Val(CFtable(0, 0)) + 1
                    If sek > 32000 Then sek = 1
                    CFtable(0, 0) = sek.ToString
                    CFtable(FrCFpos, 5) = sek.ToString("00000")
                    CFtable(FrCFpos, 6) = dummy + ";" + USER
                    ' Flag 0 marks the slot busy, so FreieCFpos skips it as free and compares its
                    ' number from now on.
                    CFBool(FrCFpos, 0) = True
                    IVRSCNT.Text = (Val(IVRSCNT.Text) + 1).ToString("000000")
                    CFCNT.Text = (Val(CFCNT.Text) + 1).ToString("00")
                    IVRlogSave("US", "NEW", "", CFtable(FrCFpos, 1), dummy, "", CFtable(FrCFpos, 6))
                    ' Reset so the next FreieCFpos call can record a new free slot.
                    FrCFpos = 0
                    Exit For
                End If
            Next nn
            ' While more than 80 callbacks are counted, no further outbound work is done on this
            ' call.
            If Val(CFCNT.Text) > 80 Then Exit Sub
            ' OutbPP is the outbound step: 0 reads a file, 1 runs OutLoadField, 2 deletes
            ' OutbFile.
            Select Case OutbPP
                Case 0
                    If My.Computer.FileSystem.GetFiles(myOBpath).Count = 0 Then Exit Sub
                    ' Only the first file returned is looked at on each call. OutbFile keeps its
                    ' path even when the file is not read.
                    For Each foundFile As String In My.Computer.FileSystem.GetFiles(myOBpath)
                        OutbFile = foundFile
                        ' if far end we serve IVR Files with numbers
                        ' here we read only the next call to the CallBack Table.
                        If InStr(OutbFile, "iQM_far_IVR") > 0 Then
                            IVRreadFile(OutbFile)
                            Exit For
                        End If
                        ' Ordinary outbound files are read only while the callback count is zero.
                        If Val(CFCNT.Text) = 0 Then OutbReadFile(OutbFile)
                        Exit For
                    Next
                Case 1
                    OutLoadField()
                Case 2
                    DeleteIVRFile()
            End Select
        Catch
            Meldung("Error in Check Outbound Files " + Err.Number.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the first line of a far IVR file and queues "&lt;path text after the
    ''' marker&gt;;&lt;line&gt;" in the first empty Note2File entry. If all 11 entries are full, the
    ''' text is not queued, but the file is still deleted. It relies on IVRname and OutbFile naming
    ''' the same file.
    ''' </summary>
    Private Sub IVRreadFile(ByVal IVRname As String)
        'on Archive Server
        'read the outbound call back
        Dim im, nn As Integer
        Dim numer As String
        Try
            FileOpen(44, IVRname, OpenMode.Input)
            numer = LTrim(RTrim(LineInput(44)))
            FileClose(44)
            ' The marker is 11 characters long, so this is the position just after it. If the
            ' marker starts at position 20, im is 31.
            im = InStr(OutbFile, "iQM_far_IVR") + 11
            IVRname = Mid(IVRname, im, 200) + ";" + numer
            '
            ' there is learning how to put a new callback in the next free memory spot
            '
            For nn = 0 To 10
                If Note2File(nn) = "" Then
                    Note2File(nn) = IVRname
                    Exit For
                End If
            Next nn
            ' On success the file is removed here, so OutbPP stays 0.
            My.Computer.FileSystem.DeleteFile(OutbFile)
        Catch
            FileClose(44)
            Meldung("Error in Read far IVR Files " + Err.Number.ToString)
            ' On failure the file handle is closed and OutbPP 2 makes the next CheckOutboundFiles
            ' call delete the file through DeleteIVRFile.
            OutbPP = 2
        End Try
    End Sub
    ''' <summary>
    ''' Fetches the "DATA/" listing under myCFpath with DigestAuthFixer and the setup credentials,
    ''' then passes the response string to WebStrgDecode. Success clears the down flag and the
    ''' pending 401 mark.
    ''' </summary>
    Public Sub CFreadFiles()
        'on Outbound Server
        Dim mode As String
        Try
            If CFRekur Then Exit Sub
            ' While WebDAV is marked down, calls 1 to 11 return at once and the 12th resets the
            ' counter, calls CFstatus and tries the fetch again.
            If WebdavIsDown Then
                WebDavDel = WebDavDel + 1
                If WebDavDel < 12 Then Exit Sub
                WebDavDel = 0
                CFstatus()
            End If
            ' Set before the network call and cleared on both paths, so an overlapping call
            ' returns at the top.
            CFRekur = True

            Dim webdavFilereader = New DigestAuthFixer(NetzwerkPfad, setup.CFuser.Text, setup.CFpass.Text)
            mode = webdavFilereader.GrabResponse(myCFpath + "DATA/", NetzwerkPfad, False, False, setup.CFuser.Text, setup.CFpass.Text, False, "")
            mark401 = False
            WebStrgDecode(mode)
            WebdavIsDown = False
            CFRekur = False
        Catch ex As Exception
            CFRekur = False
            WebdavIsDown = True
            ' After ten counted errors the error display is no longer updated, and myCFError stops
            ' growing.
            If myCFError > 9 Then Exit Sub
            myCFError = myCFError + 1
            TCPerror.Text = " Event:" + Str(Err.Number) + " <error in processing IVR Files>"
            Achtung.Visible = True
            RepFehler.Visible = True
            RepFehler.Text = myCFError.ToString("0")
            ' A first 401 only sets mark401. A 401 with the mark still set is reported, so a
            ' single auth failure stays silent.
            If InStr(ex.Message, "(401") > 0 Then
                If Not mark401 Then mark401 = True Else Meldung("Error 401 auth. failed " + myCFpath)
            Else
                Meldung("Error in loading Filelist " & Err.Number)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Builds a semicolon-joined record for each agent and sends only the records that changed
    ''' since the last send. Changes are detected against the cache in AGsend(AGsCNT, 19 + agent
    ''' index). It also counts the agents whose column 17 is "True" into RM2WQ and shows that count
    ''' in RGR.
    ''' </summary>
    Public Sub alleclient()
        Dim Agentout As String
        Dim os, mm As Integer
        Dim once As Boolean
        Try
            once = False
            Agentout = ""
            RM2WQ = 0
            For mm = 1 To AgentCNT
                If Agent(mm, 17) = "True" Then RM2WQ = RM2WQ + 1
                Agentout = ""
                For os = 0 To 11
                    Agentout = Agentout + Agent(mm, os) + ";"
                Next os
                ' Columns 0 to 11 are followed by 18, 19, 17, 32, 34, 39, 40, 41, 42, 46 and 48,
                ' each ending with ";". Receivers depend on this order.
                Agentout = Agentout + Agent(mm, 18) + ";" + Agent(mm, 19) + ";" + Agent(mm, 17) + ";" + Agent(mm, 32) + ";" + Agent(mm, 34) + ";" + Agent(mm, 39) + ";" + Agent(mm, 40) + ";" + Agent(mm, 41) + ";" + Agent(mm, 42) + ";" + Agent(mm, 46) + ";"
                Agentout = Agentout + Agent(mm, 48) + ";"
                If AGsend(AGsCNT, 19 + mm) <> Agentout Then
                    ' "iQM:40" goes out once, ahead of the first changed agent in this pass.
                    If Not once Then
                        once = True
                        SendToAllClients("iQM:40" + Label85.Text)
                    End If
                    AGsend(AGsCNT, 19 + mm) = Agentout
                    ' Str puts a leading space before positive numbers, so Mid from 2 keeps the
                    ' digits. Agent 7 gives "7" and agent 12 gives "12".
                    SendToAllClients("iQM:41" + Mid(Str(mm), 2, 2) + ";" + Agentout)
                End If
            Next mm
            ' These two messages are sent on every call, whether or not anything changed.
            SendToAllClients("iQM:92" + AG02.Text)
            SendToAllClients("iQM:90" + AG01.Text)
            'certain activities only on new DATA38 Signal
            If once Then
                ' Str(AgentCNT) keeps its leading space, so the message carries a space before the
                ' count.
                SendToAllClients("iQM:85" + Str(AgentCNT))
                SendToAllClients("iQM:43")
            End If
            RGR.Text = RM2WQ.ToString("00")
        Catch ex As Exception
            ' Errors are logged only when the day of the month differs from that of the last
            ' logged error, which limits the log to about one entry per day.
            If errAlleDate.Day <> Now.Day Then
                errAlleDate = Now
                ErrorLog(Now + " Error in update all clients " + Err.Number.ToString + " " + ex.Message)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Caps each peak display at 99 minutes. When the minutes go above 99, the seconds field is
    ''' also set to "99".
    ''' </summary>
    Public Sub HiPeakShape()
        If Val(AH01PWM.Text) > 99 Then
            AH01PWM.Text = "99"
            AH01PWS.Text = "99"
        End If
        If Val(AH02PWM.Text) > 99 Then
            AH02PWM.Text = "99"
            AH02PWS.Text = "99"
        End If
        If Val(AH03PWM.Text) > 99 Then
            AH03PWM.Text = "99"
            AH03PWS.Text = "99"
        End If
        If Val(AH04PWM.Text) > 99 Then
            AH04PWM.Text = "99"
            AH04PWS.Text = "99"
        End If
        If Val(AH05PWM.Text) > 99 Then
            AH05PWM.Text = "99"
            AH05PWS.Text = "99"
        End If
        If Val(AH06PWM.Text) > 99 Then
            AH06PWM.Text = "99"
            AH06PWS.Text = "99"
        End If
        If Val(AH07PWM.Text) > 99 Then
            AH07PWM.Text = "99"
            AH07PWS.Text = "99"
        End If
        If Val(AH08PWM.Text) > 99 Then
            AH08PWM.Text = "99"
            AH08PWS.Text = "99"
        End If
    End Sub

    ''' <summary>
    ''' Advances the running wait time in TC01M:TC01S by one second and records it as a new peak in
    ''' queues 1, 2, 6, 7 and 8 and in M15WP. SpitzRekur blocks re-entry.
    ''' </summary>
    Public Sub SetSpitze()
        Try
            If SpitzRekur Then Exit Sub
            SpitzRekur = True
            ' Dumpkey skips the one-second increment once.
            If Dumpkey Then
                Dumpkey = False
                DeltaS = Val(TC01S.Text)
            Else
                DeltaS = Val(TC01S.Text) + 1
            End If
            DeltaM = Val(TC01M.Text)
            If DeltaS > 59 Then
                DeltaS = 0
                DeltaM = DeltaM + 1
            End If
            ' For example, TC01M "02" and TC01S "59" give DeltaS 60, which carries over to 0 and
            ' minute 3, so DeltaSekWQ is 180. The 5940 cap equals 99 minutes.
            DeltaSekWQ = DeltaS + DeltaM * 60
            'reach the limit!
            If DeltaSekWQ > 5940 Then DeltaSekWQ = 5940
            'To find the Peaks
            'To find the Peak
            If DeltaSekWQ > Val(AH02PWS.Tag) Then
                ' The Tag holds the peak in seconds and the texts show it as mm:ss. A peak of 185
                ' seconds shows "03" and "05".
                AH02PWS.Tag = DeltaSekWQ.ToString
                AH02PWM.Text = Fix(DeltaSekWQ / 60).ToString("00")
                AH02PWS.Text = (DeltaSekWQ - Fix(DeltaSekWQ / 60) * 60).ToString("00")
            End If
            'To find the Peak
            If DeltaSekWQ > Val(AH01PWS.Tag) Then
                AH01PWS.Tag = DeltaSekWQ.ToString
                AH01PWM.Text = Fix(DeltaSekWQ / 60).ToString("00")
                AH01PWS.Text = (DeltaSekWQ - Fix(DeltaSekWQ / 60) * 60).ToString("00")
            End If
            'To find the Peak
            If DeltaSekWQ > Val(AH06PWS.Tag) Then
                AH06PWS.Tag = DeltaSekWQ.ToString
                AH06PWM.Text = Fix(DeltaSekWQ / 60).ToString("00")
                AH06PWS.Text = (DeltaSekWQ - Fix(DeltaSekWQ / 60) * 60).ToString("00")
            End If
            'To find the Peak
            If DeltaSekWQ > Val(AH07PWS.Tag) Then
                AH07PWS.Tag = DeltaSekWQ.ToString
                AH07PWM.Text = Fix(DeltaSekWQ / 60).ToString("00")
                AH07PWS.Text = (DeltaSekWQ - Fix(DeltaSekWQ / 60) * 60).ToString("00")
            End If
            'To find the Peak
            If DeltaSekWQ > Val(AH08PWS.Tag) Then
                AH08PWS.Tag = DeltaSekWQ.ToString
                AH08PWM.Text = Fix(DeltaSekWQ / 60).ToString("00")
                AH08PWS.Text = (DeltaSekWQ - Fix(DeltaSekWQ / 60) * 60).ToString("00")
            End If
            ' M15WP keeps the largest total seconds seen, written with four digits.
            If Val(M15WP.Text) < DeltaSekWQ Then M15WP.Text = DeltaSekWQ.ToString("0000")
            ' The cap on DeltaSekWQ does not limit DeltaM, so minutes above 99 roll the display
            ' back to "00".
            If DeltaM > 99 Then
                TC01M.Text = "00"
            Else
                TC01M.Text = DeltaM.ToString("00")
            End If
            ' While CW01 is zero, the seconds shown stay at "00".
            If Val(CW01.Text) = 0 Then
                TC01S.Text = "00"
            Else
                TC01S.Text = DeltaS.ToString("00")
            End If
            SpitzRekur = False
            ' Called after the guard is released, so it clamps the peaks written above.
            HiPeakShape()
        Catch
            SpitzRekur = False
        End Try
    End Sub
    ''' <summary>
    ''' Runs the periodic updates. It counts active supervisor calls, runs the warning countdown and
    ''' refreshes clients on every tick. When the PBX garbage counter is positive, it also updates
    ''' peaks, threshold colours, the alarm and the queue timers. The uptime counter advances on
    ''' every tick.
    ''' </summary>
    Private Sub SekTimer_Tick(sender As Object, e As EventArgs) Handles SekTimer.Tick
        Dim mk As Integer
        Try
            If Supervisor Then
                For mk = 0 To 5
                    If SupCalls(mk) > 0 Then
                        Ccnt(mk) += 1
                    End If
                Next mk
            End If
            ' The warning fires on the tick where Warning is exactly 0 and then falls to -1, which
            ' ends the countdown. A start of 3 fires on the fourth tick. With one agent in and a
            ' last user out, the PBX gets a double check and the status becomes "LS" plus that
            ' user.
            If Warning <> -1 Then
                If Warning = 0 Then
                    WarnFlag = True
                    Panel81.BackColor = Color.Red
                    WarnStatus = "ON"
                    warnTrans = True
                    If OneAgentIn AndAlso LastUserOUT <> "" Then
                        pbxTimer.DoubleCheck("IN", GroupName, LastUserOUT)
                        WarnStatus = "LS" + LastUserOUT
                    End If
                End If
                Warning -= 1
            Else
                ' After the countdown, the warning is cleared only once GR01 is non-zero.
                If WarnFlag AndAlso Val(GR01.Text) <> 0 Then
                    WarnFlag = False
                    Panel81.BackColor = Color.DimGray
                    WarnStatus = ""
                    warnTrans = True
                End If
            End If
            NrAgent.Text = list.Count.ToString
            alleclient()
            If myPBX.GabbageCTR > 0 Then
                'Berechnung des Spitzenwertes
                SetSpitze()
                ' Colours change only on a transition, and each change sets AgentNews so that the
                ' Agents form's panel follows.
                If DeltaSekWQ >= THWWs Then
                    If Panel1.BackColor <> Color.OrangeRed Then
                        Panel1.BackColor = Color.OrangeRed
                        Agents.Panel1.BackColor = Panel1.BackColor
                        AgentNews = True
                    End If
                Else
                    If Panel1.BackColor <> Color.DimGray Then
                        Panel1.BackColor = Color.DimGray
                        Agents.Panel1.BackColor = Panel1.BackColor
                        AgentNews = True
                    End If
                End If
                If DeltaSekWQ >= THWAs AndAlso (Val(THWarm.Tag) > 0 And THWAC.Tag = "") Then
                    'start Alarm Transaction
                    THWarm.Text = AlarmDummy.Text
                    ' An empty THWAC.Tag lets the alarm start. Setting it to "1" blocks further
                    ' alarms until something clears the Tag again. THWarm.Tag must also be
                    ' positive.
                    THWarm.Tag = "2"
                    THWAC.Tag = "1"
                    THWlast.Text = System.DateTime.Now
                    THWAC.Text = (Val(THWAC.Text) + 1).ToString("0000")
                    AlarmWrite("time", THWAC.Text, THWAset.Text, CW01.Text)
                    ' A positive auto-reset setting is copied into THWAset.Tag.
                    If Val(setup.AlarmAutoReset.Text) > 0 Then THWAset.Tag = setup.AlarmAutoReset.Text
                End If
                'PeakShape Queue1
                DeltaS = Val(AH01TWS.Text) + 1
                ' Each of queues 1, 2, 6, 7 and 8 keeps a day:hour:minute:second timer that
                ' advances one second per tick with carries. "0000" 23:59:59 becomes "0001"
                ' 00:00:00.
                DeltaM = Val(AH01TWM.Text)
                DeltaH = Val(AH01TWH.Text)
                DeltaD = Val(AH01TWD.Text)
                If DeltaS > 59 Then
                    DeltaS = 0
                    DeltaM = DeltaM + 1
                End If
                If DeltaM > 59 Then
                    DeltaM = 0
                    DeltaH = DeltaH + 1
                End If
                If DeltaH > 23 Then
                    DeltaH = 0
                    DeltaD = DeltaD + 1
                End If
                AH01TWM.Text = DeltaM.ToString("00")
                AH01TWS.Text = DeltaS.ToString("00")
                AH01TWH.Text = DeltaH.ToString("00")
                AH01TWD.Text = DeltaD.ToString("0000")
                'PeakShape queue2
                DeltaS = Val(AH02TWS.Text) + 1
                DeltaM = Val(AH02TWM.Text)
                DeltaH = Val(AH02TWH.Text)
                DeltaD = Val(AH02TWD.Text)
                If DeltaS > 59 Then
                    DeltaS = 0
                    DeltaM = DeltaM + 1
                End If
                If DeltaM > 59 Then
                    DeltaM = 0
                    DeltaH = DeltaH + 1
                End If
                If DeltaH > 23 Then
                    DeltaH = 0
                    DeltaD = DeltaD + 1
                End If
                AH02TWM.Text = DeltaM.ToString("00")
                AH02TWS.Text = DeltaS.ToString("00")
                AH02TWH.Text = DeltaH.ToString("00")
                AH02TWD.Text = DeltaD.ToString("0000")
                'PeakShape queue6
                DeltaS = Val(AH06TWS.Text) + 1
                DeltaM = Val(AH06TWM.Text)
                DeltaH = Val(AH06TWH.Text)
                DeltaD = Val(AH06TWD.Text)
                If DeltaS > 59 Then
                    DeltaS = 0
                    DeltaM = DeltaM + 1
                End If
                If DeltaM > 59 Then
                    DeltaM = 0
                    DeltaH = DeltaH + 1
                End If
                If DeltaH > 23 Then
                    DeltaH = 0
                    DeltaD = DeltaD + 1
                End If
                AH06TWM.Text = DeltaM.ToString("00")
                AH06TWS.Text = DeltaS.ToString("00")
                AH06TWH.Text = DeltaH.ToString("00")
                AH06TWD.Text = DeltaD.ToString("0000")
                'PeakShape queue7
                DeltaS = Val(AH07TWS.Text) + 1
                DeltaM = Val(AH07TWM.Text)
                DeltaH = Val(AH07TWH.Text)
                DeltaD = Val(AH07TWD.Text)
                If DeltaS > 59 Then
                    DeltaS = 0
                    DeltaM = DeltaM + 1
                End If
                If DeltaM > 59 Then
                    DeltaM = 0
                    DeltaH = DeltaH + 1
                End If
                If DeltaH > 23 Then
                    DeltaH = 0
                    DeltaD = DeltaD + 1
                End If
                AH07TWM.Text = DeltaM.ToString("00")
                AH07TWS.Text = DeltaS.ToString("00")
                AH07TWH.Text = DeltaH.ToString("00")
                AH07TWD.Text = DeltaD.ToString("0000")
                'PeakShape queue8
                DeltaS = Val(AH08TWS.Text) + 1
                DeltaM = Val(AH08TWM.Text)
                DeltaH = Val(AH08TWH.Text)
                DeltaD = Val(AH08TWD.Text)
                If DeltaS > 59 Then
                    DeltaS = 0
                    DeltaM = DeltaM + 1
                End If
                If DeltaM > 59 Then
                    DeltaM = 0
                    DeltaH = DeltaH + 1
                End If
                If DeltaH > 23 Then
                    DeltaH = 0
                    DeltaD = DeltaD + 1
                End If
                AH08TWM.Text = DeltaM.ToString("00")
                AH08TWS.Text = DeltaS.ToString("00")
                AH08TWH.Text = DeltaH.ToString("00")
                AH08TWD.Text = DeltaD.ToString("0000")
                M15sek.Text = (Val(M15sek.Text) + 1).ToString("000000")
            End If
            ' Uptime advances by one second plus BKGToadd. Any total of 60 or more sets the
            ' seconds to "00" and adds one minute. With UPTs 58 and BKGToadd 3 the total is 62,
            ' the seconds become "00" and the minutes go up by one. Minutes carry into hours at 60
            ' and hours into days at 24.
            DeltaS = Val(UPTs.Text) + 1 + BKGToadd
            If DeltaS >= 60 Then
                UPTs.Text = "00"
                DeltaS = Val(UPTm.Text) + 1
                If DeltaS = 60 Then
                    UPTm.Text = "00"
                    DeltaS = Val(UPTh.Text) + 1
                    If DeltaS = 24 Then
                        UPTh.Text = "00"
                        UPTd.Text = (Val(UPTd.Text) + 1).ToString("0000")
                    Else
                        UPTh.Text = (Val(UPTh.Text) + 1).ToString("00")
                    End If
                Else
                    UPTm.Text = (Val(UPTm.Text) + 1).ToString("00")
                End If
            Else
                UPTs.Text = DeltaS.ToString("00")
            End If
            GR02.Text = MemGr02.ToString("00")
            If iamAMaster Then WU2ndQ.Text = Wup2WQ.ToString("000")
        Catch ex As Exception
            ' Uses the same once-per-day logging rule as alleclient, with its own date in
            ' errSekDate.
            If errSekDate.Day <> Now.Day Then
                errSekDate = Now
                ErrorLog(Now + " Error in Sektime " + Err.Number.ToString + " " + ex.Message)
            End If
        End Try
    End Sub
End Class
