Imports System.IO
Imports System.Security.Cryptography
Imports System.Data.Sql

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "LongRunning"
    ''' <summary>
    ''' Serves one client connection for its whole life by reading lines in a loop. The first two
    ''' characters of each line pick a command, and replies go back on the same connection as lines
    ''' that start with "iQM:". Each command block below is a separate If rather than an ElseIf, so
    ''' every block tests the same line. A few blocks, such as the newGrafStat delivery and the MisC
    ''' broadcast, do not depend on the command and run after every line. Any exception, including a
    ''' closed client, lands in the inner Catch. That Catch releases what this nick held, logs the
    ''' cause, closes the streams and leaves the method.
    ''' </summary>
    Private Sub ListenToConnection(ByVal con As Connection)
        Dim vorIdent3 As String
        Try
            Dim Indy As Integer
            Dim loopi As Integer
            Dim loopj As Integer
            Dim vonWW As Integer
            Dim SATZ As String
            Dim rp As Integer
            Dim rp1 As Integer
            Dim rp2 As Integer
            Dim WarteCNT As Integer
            Dim CFnr As Integer
            ' rp is a progress marker set before each risky step. The inner Catch writes it into
            ' the error log, so a failure other than a lost connection shows how far processing of
            ' the line got.
            rp = 0
            Do
                Dim mx As Integer
                Dim mj As Integer
                Dim mk1 As Integer
                Dim Indy2 As Integer
                Dim rezepZahl As Integer
                Dim aktZahl As Integer
                Dim nAgent As Boolean

                Dim IVRagent As String
                Dim IVR_Nick As String

                Dim iCount As Integer
                Dim neuSMS As String
                Dim neuTo As String
                Dim MsgIn As String

                Dim IVR_Index As Integer
                Dim iVal, rawX, rawY, rawZ As Integer
                Dim tmpStrIN As String
                Dim envelopCheck As Integer
                Dim TMP1 As String
                Dim TMP2 As String
                Dim SyncInd1, SyncInd2 As Integer
                Dim sync1 As String
                Dim tmpSyncWQcs As String
                Dim tmpSyncInd1 As Integer
                Dim tmpSyncInd2 As String
                Dim MicCountX As Integer
                Dim ok1 As Boolean
                Dim CS1, CC1, CS2, CC2 As Integer
                Dim TMP3, MyLab4, tmpSyncLab4, MyLab5, MyLab2 As String
                Dim MyLab3 As Integer
                Dim oldRP As Integer
                Dim tmpSompUser As String
                Dim x7X, x7Y1, x7Y2, x7Z As Integer
                Dim AGWS As Boolean
                Dim agBytes As Integer
                Dim agByteStr As String
                Dim MisCID As Integer
                Dim MisCINr As Integer
                Dim MisCI As Integer
                Dim MisCIS As String
                Dim MisCItem As Integer
                Dim SACheck, tmpSC, tmpSCR, tmpSCI As String
                Dim tmpSCL As String
                Dim AgentNR As Integer

                Try
                    ' ReadLine blocks until a whole line arrives and returns Nothing only when the
                    ' stream has ended.
                    SATZ = con.streamr.ReadLine()
                    ' Raising error 57 turns end of stream into an exception, so the shared
                    ' cleanup in the Catch runs. Err.Number then equals 57, which selects the
                    ' "Lost connection" log text instead of the generic one.
                    If SATZ Is Nothing Then Err.Raise(57) ' the client has closed: lost connection
                    rp = 1
                    ' Command "00" is the password exchange. With ClientpW empty every client gets
                    ' "iQM:0000". Otherwise characters 3 to 52 go through AESent and are compared
                    ' with ClientpW: a mismatch replies 0099 and sets con.refused, a match replies
                    ' 0000 and clears it. The flag lives on the connection, so it holds across
                    ' later lines.
                    If Mid(SATZ, 1, 2) = "00" Then
                        If ClientpW = "" Then
                            con.streamw.WriteLine("iQM:0000")
                        Else
                            If AESent(Mid(SATZ, 3, 50)) <> ClientpW Then
                                con.streamw.WriteLine("iQM:0099")
                                con.refused = True
                            Else
                                con.streamw.WriteLine("iQM:0000")
                                con.refused = False
                            End If
                        End If
                    End If
                    ' After a refused password no command is carried out until a right one.
                    If con.refused Then Continue Do
                    ' ----- CF List input
                    If Mid(SATZ, 1, 2) = "05" Then
                        ' Command "05" stores up to 199 characters after the code in the first
                        ' empty Note2File slot from 0 to 10. When all eleven slots are taken, the
                        ' line is dropped without a reply.
                        For iVal = 0 To 10
                            If Note2File(iVal) = "" Then
                                Note2File(iVal) = Mid(SATZ, 3, 199)
                                Exit For
                            End If
                        Next
                    End If
                    ' ----- Consult call
                    If Mid(SATZ, 1, 2) = "08" Then
                        ' Commands "08" and "09" are forwarded to MasterItem with the code swapped
                        ' for "CS" or "CC", carrying up to 99 characters of payload.
                        MasterItem("CS" & Mid(SATZ, 3, 99))
                    End If

                    ' ----- Consult callback
                    If Mid(SATZ, 1, 2) = "09" Then
                        MasterItem("CC" & Mid(SATZ, 3, 99))
                    End If

                    ' ----- Inbound
                    If Mid(SATZ, 1, 2) = "10" Then
                        ' Commands "10" to "13" pass the whole line to GruppenCheck, with True for
                        ' 10/11 and False for 12/13. On success the payload goes to MasterItem as
                        ' "IN" or "OU". On failure the reply is "iQM:15" followed by the command
                        ' code, so a refused "11" answers "iQM:1511".
                        If GruppenCheck(True, SATZ) Then
                            MasterItem("IN" & Mid(SATZ, 3, 99))
                        Else
                            con.streamw.WriteLine("iQM:1510")
                        End If
                    End If
                    rp = 2
                    ' ----- Outbound
                    If Mid(SATZ, 1, 2) = "11" Then
                        If GruppenCheck(True, SATZ) Then
                            MasterItem("OU" & Mid(SATZ, 3, 99))
                        Else
                            con.streamw.WriteLine("iQM:1511")
                        End If
                    End If
                    rp = 3
                    ' ----- Inbound
                    If Mid(SATZ, 1, 2) = "12" Then
                        If GruppenCheck(False, SATZ) Then
                            MasterItem("IN" & Mid(SATZ, 3, 99))
                        Else
                            con.streamw.WriteLine("iQM:1512")
                        End If
                    End If
                    rp = 4
                    ' ----- Outbound
                    If Mid(SATZ, 1, 2) = "13" Then
                        If GruppenCheck(False, SATZ) Then
                            MasterItem("OU" & Mid(SATZ, 3, 99))
                        Else
                            con.streamw.WriteLine("iQM:1513")
                        End If
                    End If

                    rp = 5
                    ' ======================= Work Quing ========================
                    If Mid(SATZ, 1, 2) = "50" Then
                        ' Command "50" reloads the day list through LadeWQcsvTag with empty
                        ' arguments, but only when myDay(0) holds a zero or non-numeric count. It
                        ' replies "iQM:58" in either case.
                        If Val(myDay(0)) = 0 Then
                            LadeWQcsvTag("", "")
                        End If
                        con.streamw.WriteLine("iQM:58")
                    End If
                    ' ======================= Work Quing ========================
                    If Mid(SATZ, 1, 2) = "51" Then
                        ' Command "51" passes characters 5 to 34 as the first argument and the two
                        ' characters at 3 and 4 as the second, then replies "iQM:58".
                        LadeWQcsvTag(Mid(SATZ, 5, 30), Mid(SATZ, 3, 2))
                        con.streamw.WriteLine("iQM:58")
                    End If
                    ' ======================= Work Quing ========================
                    If Mid(SATZ, 1, 2) = "52" Then
                        ' Index 0 of myDay holds the entry count as text. The reply is a 55 header
                        ' with that count, one 52 line per entry from 1 to the count, and a
                        ' closing 57. For example, myDay(0) = "3" gives a header, three entry
                        ' lines and 57.
                        con.streamw.WriteLine("iQM:55" & myDay(0))
                        For loopi = 1 To Val(myDay(0))
                            con.streamw.WriteLine("iQM:52" & myDay(loopi))
                        Next
                        con.streamw.WriteLine("iQM:57")
                    End If
                    ' ======================= Work Quing ========================
                    If Mid(SATZ, 1, 2) = "53" Then
                        ' Same framing as command "52", but over oldDay with header 56 and entry
                        ' code 53.
                        con.streamw.WriteLine("iQM:56" & oldDay(0))
                        For loopi = 1 To Val(oldDay(0))
                            con.streamw.WriteLine("iQM:53" & oldDay(loopi))
                        Next
                        con.streamw.WriteLine("iQM:57")
                    End If
                    ' ======================= Note  ========================
                    If Mid(SATZ, 1, 2) = "54" Then
                        ' InStr returns the 1-based position of the first "&", and subtracting 3
                        ' gives the length of the nick that sits between the code and the "&". For
                        ' "54anna&hi" the "&" is at 7, so the length is 4 and the nick is "anna".
                        ' With no "&" the length is -3, and with "&" right after the code it is 0;
                        ' both leave the nick empty.
                        loopi = InStr(SATZ, "&") - 3
                        If loopi > 0 Then
                            IVR_Nick = Mid(SATZ, 3, loopi)
                        Else
                            IVR_Nick = ""
                        End If
                        ' Every "&" becomes a LF followed by CR, in that order. Up to 300
                        ' characters from position 3, including the nick part, go to eMail.
                        ' ActualRec is not a local, so it keeps this text after the line is
                        ' handled.
                        TMP1 = vbLf & vbCr
                        ActualRec = SATZ.Replace("&", TMP1)
                        eMail(IVR_Nick, Mid(ActualRec, 3, 300))
                    End If
                    ' ======================= Note  ========================
                    If newGrafStat = True Then
                        newGrafStat = False
                        con.streamw.WriteLine("iQM:54" & newSatz)
                    End If
                    ' ======================= CallBack  ========================
                    ' =========================================================
                    If Mid(SATZ, 1, 2) = "96" Then
                        ' Command "96" is answered only when Supervisor is set. For queue slots 0
                        ' to 5 it sends the name, two counts padded to six digits each, SupCalls
                        ' padded to two digits and Ccnt. It then sends three status lines for
                        ' every agent from 1 to AgentCNT.
                        If Supervisor = True Then
                            For iVal = 0 To 5
                                con.streamw.WriteLine("iQM:960" & iVal.ToString("0") & Q_list_Name(iVal, 0))
                                con.streamw.WriteLine("iQM:964" & Q_list_Cnt(iVal, 0).ToString("000000") & Q_list_Cnt(iVal, 1).ToString("000000") & Q_list_Name(iVal, 0))
                                con.streamw.WriteLine("iQM:965" & SupCalls(iVal).ToString("00") & Q_list_Name(iVal, 0))
                                con.streamw.WriteLine("iQM:966" & iVal.ToString() & Ccnt(iVal).ToString())
                            Next
                            For AGsCNT = 1 To AgentCNT
                                con.streamw.WriteLine("iQM:961" & Agent(AGsCNT, 21) & Agent(AGsCNT, 22) & Agent(AGsCNT, 23) & Agent(AGsCNT, 24) & Agent(AGsCNT, 25) & Agent(AGsCNT, 26) & Agent(AGsCNT, 1))
                                con.streamw.WriteLine("iQM:962" & Agent(AGsCNT, 4).ToString() & Agent(AGsCNT, 1))
                                con.streamw.WriteLine("iQM:963" & Agent(AGsCNT, 10) & "," & Agent(AGsCNT, 1))
                            Next
                        End If
                    End If
                    ' ======================= Remote Answer  ========================
                    ' ===============================================================
                    If Mid(SATZ, 1, 2) = "40" Then
                        ' RemoteC works as a ring of 99 slots, with RemoteC(0, 0) holding the last
                        ' written index as text. The index wraps from 99 back to 1. The code goes
                        ' in column 0 and up to 30 characters of payload go in column 1.
                        mx = Val(RemoteC(0, 0)) + 1
                        If mx > 99 Then mx = 1
                        RemoteC(mx, 0) = Mid(SATZ, 3, 2)
                        RemoteC(mx, 1) = Mid(SATZ, 5, 30)
                        RemoteC(0, 0) = mx.ToString()
                        Try
                            ' RemAnsw(0, 0) is the last written answer and RemAnsw(0, 1) the last
                            ' one sent. The loop steps the sent index with the same 99-to-1 wrap
                            ' and writes each pending answer until it catches up. For example,
                            ' sent = 98 and written = 2 sends slots 99, 1 and 2. The sent marker
                            ' is stored before each write. Nothing is sent while the written index
                            ' is 0. Errors here are only logged, and the connection stays open.
                            mj = RemAnsw(0, 1)
                            mk1 = RemAnsw(0, 0)
                            If mk1 <> 0 Then
                                If mj <> mk1 Then
                                    Do
                                        mj += 1
                                        If mj > 99 Then mj = 1
                                        RemAnsw(0, 1) = mj.ToString()
                                        con.streamw.WriteLine("iQM:" & RemAnsw(mj, 1) & RemAnsw(mj, 0))
                                    Loop Until mj = mk1
                                End If
                            End If
                        Catch ex As Exception
                            ErrorLog(CStr(Now) + "Remote Answer - Error: " + ex.ToString())
                        End Try
                    End If
                    rp = 6
                    ' ======================= SWQ Logon User  =======================
                    ' ===============================================================
                    If ((Mid(SATZ, 1, 2) = "03" Or Mid(SATZ, 1, 2) = "01")) And (Supervisor = False) Then
                        rp = 7
                        For AGsCNT = 1 To AgentCNT
                            If con.nick = AGsend(AGsCNT, 0) Then
                                Exit For
                            End If
                        Next
                        rp = 8
                        If AGsCNT > AgentCNT Then
                            For AGsCNT = 1 To AgentCNT + 1
                                If AGsend(AGsCNT, 0) = "" Then
                                    AGsend(AGsCNT, 0) = con.nick
                                    Exit For
                                End If
                            Next
                        End If
                        rp = 9
                        ' The callback counts and file name are sent only while CFok is set.
                        If CFok Then con.streamw.WriteLine("iQM:60" & CFCNT.Text & AGCNT.Text & myOBfile)
                        rp = 10
                        ' The queue users line is followed by every WQLa entry from 1 to 99 that
                        ' is non-empty and whose column 3 is not "True". Column 2, when present,
                        ' is appended after a "-". If SWQQueueUser is set, a 69 count header and
                        ' the 68 registrations follow. 67 closes the block.
                        con.streamw.WriteLine("iQM:65" & QueueUser & ";" & SWQQueueUser)
                        rp = 11
                        rp1 = Val(myPBX.WQLa(0, 0))
                        rp = 12
                        For rp2 = 1 To 99
                            If myPBX.WQLa(rp2, 0) <> "" And myPBX.WQLa(rp2, 3) <> "True" Then
                                If myPBX.WQLa(rp2, 2) = "" Then
                                    con.streamw.WriteLine("iQM:66" & myPBX.WQLa(rp2, 0) & ";" & myPBX.WQLa(rp2, 1))
                                Else
                                    con.streamw.WriteLine("iQM:66" & myPBX.WQLa(rp2, 0) & ";" & myPBX.WQLa(rp2, 1) & "-" & myPBX.WQLa(rp2, 2))
                                End If
                            End If
                        Next
                        rp = 13
                        If SWQQueueUser <> "" Then
                            con.streamw.WriteLine("iQM:69" & myPBX.SWQCReg(0, 0))
                            For rp2 = 1 To Val(myPBX.SWQCReg(0, 0))
                                con.streamw.WriteLine("iQM:68" & myPBX.SWQCReg(rp2, 0) & ";" & myPBX.SWQCReg(rp2, 1))
                            Next
                        End If
                        rp = 14
                        con.streamw.WriteLine("iQM:67")
                        rp = 15
                        rp = 170
                        ' Tag stores the last RGR text that was sent, and Nothing is turned into
                        ' empty text first so the comparison works. Tag belongs to the form rather
                        ' than to the connection, so a changed text goes out as 31 only on the
                        ' first poll after the change.
                        If RGR.Tag = Nothing Then RGR.Tag = ""
                        rp = 171
                        If RGR.Text = Nothing Then RGR.Text = ""
                        rp = 172
                        If RGR.Tag <> RGR.Text Then
                            rp = 173
                            RGR.Tag = RGR.Text
                            rp = 174
                            con.streamw.WriteLine("iQM:31" & RGR.Text)
                        End If
                        rp = 18
                        ' CW01, TC01M and TC01S are sent on every poll and also recorded in the
                        ' row.
                        AGsend(AGsCNT, 1) = CW01.Text
                        con.streamw.WriteLine("iQM:22" & CW01.Text)
                        rp = 19
                        AGsend(AGsCNT, 2) = TC01M.Text
                        con.streamw.WriteLine("iQM:20" & TC01M.Text)
                        AGsend(AGsCNT, 3) = TC01S.Text
                        con.streamw.WriteLine("iQM:21" & TC01S.Text)
                        If Val(Mid(SATZ, 13, 2)) <> Val(AG02.Text) Or Val(Mid(SATZ, 15, 2)) <> Val(AG03.Text) Or warnTrans = True Then
                            If warnTrans = True Then warnTrans = False
                            AGsend(AGsCNT, 14) = AG02.Text
                            con.streamw.WriteLine("iQM:30" & AG02.Text & WarnStatus)
                            AGsend(AGsCNT, 4) = AG03.Text
                            con.streamw.WriteLine("iQM:23" & AG03.Text)
                        End If
                        rp = 23
                        ' Columns 5, 6, 8 and 9 of the row cache CA01, AG05, AH07TC and AH07TA.
                        ' Codes 27, 91, 94 and 95 go out only when the text differs from the
                        ' cached value, and a freshly claimed empty row differs from any non-empty
                        ' text.
                        If AGsend(AGsCNT, 5) <> CA01.Text Then
                            AGsend(AGsCNT, 5) = CA01.Text
                            con.streamw.WriteLine("iQM:27" & CA01.Text)
                        End If
                        rp = 24
                        If AGsend(AGsCNT, 6) <> AG05.Text Then
                            AGsend(AGsCNT, 6) = AG05.Text
                            con.streamw.WriteLine("iQM:91" & AG05.Text)
                        End If
                        rp = 26
                        If AGsend(AGsCNT, 8) <> AH07TC.Text Then
                            AGsend(AGsCNT, 8) = AH07TC.Text
                            con.streamw.WriteLine("iQM:94" & AH07TC.Text)
                        End If
                        rp = 27
                        If AGsend(AGsCNT, 9) <> AH07TA.Text Then
                            AGsend(AGsCNT, 9) = AH07TA.Text
                            con.streamw.WriteLine("iQM:95" & AH07TA.Text)
                        End If
                        rp = 28
                        ' Each panel's colour maps to a flag: OrangeRed means "True", any other
                        ' colour "False". Columns 10 to 12 hold the last state sent, so codes 24,
                        ' 25 and 26 go out only on a transition. The first poll on an empty row
                        ' sends all three.
                        If Panel1.BackColor = Color.OrangeRed Then
                            If AGsend(AGsCNT, 10) <> "True" Then
                                AGsend(AGsCNT, 10) = "True"
                                con.streamw.WriteLine("iQM:24True")
                            End If
                        Else
                            If AGsend(AGsCNT, 10) <> "False" Then
                                AGsend(AGsCNT, 10) = "False"
                                con.streamw.WriteLine("iQM:24False")
                            End If
                        End If
                        rp = 29

                        If Panel4.BackColor = Color.OrangeRed Then
                            If AGsend(AGsCNT, 11) <> "True" Then
                                AGsend(AGsCNT, 11) = "True"
                                con.streamw.WriteLine("iQM:25True")
                            End If
                        Else
                            If AGsend(AGsCNT, 11) <> "False" Then
                                AGsend(AGsCNT, 11) = "False"
                                con.streamw.WriteLine("iQM:25False")
                            End If
                        End If
                        rp = 30

                        If Panel5.BackColor = Color.OrangeRed Then
                            If AGsend(AGsCNT, 12) <> "True" Then
                                AGsend(AGsCNT, 12) = "True"
                                con.streamw.WriteLine("iQM:26True")
                            End If
                        Else
                            If AGsend(AGsCNT, 12) <> "False" Then
                                AGsend(AGsCNT, 12) = "False"
                                con.streamw.WriteLine("iQM:26False")
                            End If
                        End If
                        rp = 31
                        ' PING closes every poll reply.
                        con.streamw.WriteLine("iQM:PING")
                    End If
                    ' ====================================================================
                    ' CLient wants data
                    rp = 32
                    ' Command "04" is ignored entirely while BeSlave is set. Str gives the count a
                    ' leading space. Each 41 line uses Mid(Str(Indy), 2, 2), which drops that
                    ' space from the index, so agent 7 is sent as "7". The index is followed by
                    ' agent fields 0 to 11 and a fixed set of further columns, each ended by ";".
                    If Mid(SATZ, 1, 2) = "04" Then         ' WE Start Here
                        If BeSlave = False Then
                            rp = 33
                            con.streamw.WriteLine("iQM:85" & Str(AgentCNT))
                            ' With characters 3-4 present, a single 40 header precedes the list.
                            ' Without them, a 40 header precedes every agent, and each record is
                            ' also stored in AGsend column 19+Indy of the row that AGsCNT
                            ' currently points to. This branch does not look that row up itself.
                            ' Both forms end with an 85 count and a 43 terminator.
                            If Mid(SATZ, 3, 2) <> "" Then       ' We ask for one Agent
                                rp = 34
                                con.streamw.WriteLine("iQM:40" & Label85.Text)
                                rp = 35
                                For Indy = 1 To AgentCNT
                                    tmpSompUser = ""
                                    For loopi = 0 To 11
                                        tmpSompUser = tmpSompUser & Agent(Indy, loopi) & ";"
                                    Next
                                    tmpSompUser = tmpSompUser & Agent(Indy, 18) & ";" & Agent(Indy, 19) & ";" & Agent(Indy, 17) & ";" & Agent(Indy, 32) & ";" & Agent(Indy, 34) & ";" & Agent(Indy, 39) & ";" & Agent(Indy, 40) & ";" & Agent(Indy, 41) & ";" & Agent(Indy, 42) & ";" & Agent(Indy, 46) & ";"
                                    con.streamw.WriteLine("iQM:41" & Mid(Str(Indy), 2, 2) & ";" & tmpSompUser)
                                Next
                                rp = 36
                                con.streamw.WriteLine("iQM:85" & Str(AgentCNT))
                                con.streamw.WriteLine("iQM:43")
                                rp = 37
                            Else
                                AGWS = False
                                tmpSompUser = ""
                                rp = 38
                                For Indy = 1 To AgentCNT
                                    tmpSompUser = ""
                                    For loopi = 0 To 11
                                        tmpSompUser = tmpSompUser & Agent(Indy, loopi) & ";"
                                    Next
                                    tmpSompUser = tmpSompUser & Agent(Indy, 18) & ";" & Agent(Indy, 19) & ";" & Agent(Indy, 17) & ";" & Agent(Indy, 32) & ";" & Agent(Indy, 34) & ";" & Agent(Indy, 39) & ";" & Agent(Indy, 40) & ";" & Agent(Indy, 41) & ";" & Agent(Indy, 42) & ";" & Agent(Indy, 46) & ";"
                                    con.streamw.WriteLine("iQM:40" & Label85.Text)
                                    AGsend(AGsCNT, 19 + Indy) = tmpSompUser
                                    con.streamw.WriteLine("iQM:41" & Mid(Str(Indy), 2, 2) & ";" & tmpSompUser)
                                Next
                                rp = 39
                                con.streamw.WriteLine("iQM:85" & Str(AgentCNT))
                                con.streamw.WriteLine("iQM:43")
                                rp = 40
                            End If
                        End If

                    End If
                    '--------------  CALLBACKS  ------------------

                    rp = 41

                    ' Command "61" first releases the slot given in characters 4-5 when CFok is
                    ' set and the slot number is above 0. It clears both flags and logs CALLED or
                    ' NOCALL depending on whether column 2 is filled, with the text from character
                    ' 6 as a note. Character 3 is not read.
                    If Mid(SATZ, 1, 2) = "61" Then
                        IVRrp1 = 0
                        If CFok Then
                            rp = 42
                            IVRdummy = Val(Mid(SATZ, 4, 2))
                            If IVRdummy > 0 Then
                                CFBool(IVRdummy, 0) = False
                                CFBool(IVRdummy, 1) = False
                                If CFtable(IVRdummy, 2) <> "" Then
                                    IVRlogSave("CB", "DEL", "CALLED", CFtable(IVRdummy, 1), CFtable(IVRdummy, 4), CFtable(IVRdummy, 3), Mid(SATZ, 6, 1000))
                                Else
                                    IVRlogSave("CB", "DEL", "NOCALL", CFtable(IVRdummy, 1), CFtable(IVRdummy, 4), CFtable(IVRdummy, 3), Mid(SATZ, 6, 1000))
                                End If
                            End If
                        End If
                        IVRdummy = 0
                        CFjobs = 0
                        AGjobs = 0
                        rp = 43
                        ' The next job is the waiting slot (flag 0 True, flag 1 False) with the
                        ' lowest column 5 value. Only a strictly smaller value replaces the pick,
                        ' so ties go to the lowest slot number. For example, slot 3 holding 00007
                        ' and slot 9 holding 00002 picks slot 9. CFjobs counts all waiting slots
                        ' found in the scan.
                        For loopi = 1 To 99
                            If CFBool(loopi, 0) = True AndAlso CFBool(loopi, 1) = False Then
                                CFjobs += 1
                                If IVRdummy = 0 Then
                                    IVRdummy = Val(CFtable(loopi, 5))
                                    IVRrp1 = loopi
                                Else
                                    If IVRdummy > Val(CFtable(loopi, 5)) Then
                                        IVRdummy = Val(CFtable(loopi, 5))
                                        IVRrp1 = loopi
                                    End If
                                End If
                            End If
                        Next
                        rp = 44
                        ' The chosen slot is marked taken, assigned to this nick and moved from
                        ' the waiting count to the agent count. The reply carries the slot as two
                        ' digits plus its sequence, number, name, status and note. With nothing
                        ' waiting the reply is "61NONE". CFJCHG is raised in both cases.
                        If IVRrp1 > 0 Then
                            rp = 45
                            CFBool(IVRrp1, 1) = True
                            CFtable(IVRrp1, 4) = con.nick
                            CFjobs = CFjobs - 1
                            AGjobs += 1
                            con.streamw.WriteLine("iQM:61" & IVRrp1.ToString("00") & CFtable(IVRrp1, 5) & CFtable(IVRrp1, 3) & ";" & CFtable(IVRrp1, 1) & "-" & CFtable(IVRrp1, 2) & "/" & CFtable(IVRrp1, 6))
                        Else
                            rp = 46
                            con.streamw.WriteLine("iQM:61NONE")
                        End If
                        CFJCHG = True       ' CalbBack
                    End If

                    rp = 47
                    ' Command "62" puts the slot from characters 3-4 back in the queue. It clears
                    ' the taken flag and stamps the slot with the next number from the counter in
                    ' CFtable(0, 0), padded to five digits, so it sorts after the jobs already
                    ' waiting. For example, a counter of 41 gives "00042". The text from character
                    ' 5 becomes the note. Both job counters are clamped to the range 0 to 99.
                    If Mid(SATZ, 1, 2) = "62" Then
                        rp = 48
                        IVRrp1 = Val(Mid(SATZ, 3, 2))
                        CFBool(IVRrp1, 1) = False
                        IVRdummy = Val(CFtable(0, 0)) + 1
                        CFtable(0, 0) = Str(IVRdummy)
                        CFtable(IVRrp1, 5) = IVRdummy.ToString("00000")
                        CFtable(IVRrp1, 6) = Mid(SATZ, 5, 1000)
                        IVRdummy = 0
                        IVRrp1 = 0
                        AGjobs -= 1
                        If AGjobs < 0 Then AGjobs = 0
                        CFjobs += 1
                        If CFjobs > 99 Then CFjobs = 99
                        CFJCHG = True       ' CallBack
                    End If
                    '--------------  QSTAT Group  ------------------
                    '
                    rp = 49
                    If Mid(SATZ, 1, 2) = "79" Then
                        con.streamw.WriteLine("iQM:88" & GroupName & ";" & SWQGroup)
                    End If
                    ' ======================= SWQ Group Agent  ========================
                    ' =================================================================
                    rp = 50
                    ' Command "70" answers only when MisC(0, 0) holds a non-zero count. It sends a
                    ' count header, then five lines tagged 1 to 5 for each of slots 1 to 20 that
                    ' has a name. vonWW is declared outside the loop, so the value taken from
                    ' characters 11-12 is kept for the comparison further down.
                    If Mid(SATZ, 1, 2) = "70" Then
                        rp = 51
                        If Val(MisC(0, 0)) <> 0 Then
                            vonWW = Val(Mid(SATZ, 11, 2))
                            rp = 52
                            con.streamw.WriteLine("iQM:70000" & Val(MisC(0, 0)).ToString("00"))
                            For loopi = 1 To 20
                                If MisC(loopi, 1) <> "" Then
                                    con.streamw.WriteLine("iQM:70" + loopi.ToString("00") + "1" + MisC(loopi, 1))
                                    con.streamw.WriteLine("iQM:70" + loopi.ToString("00") + "2" + MisC(loopi, 2))
                                    con.streamw.WriteLine("iQM:70" + loopi.ToString("00") + "3" + MisC(loopi, 3))
                                    con.streamw.WriteLine("iQM:70" + loopi.ToString("00") + "4" + MisC(loopi, 4))
                                    con.streamw.WriteLine("iQM:70" + loopi.ToString("00") + "5" + MisC(loopi, 5))
                                End If
                            Next
                            rp = 53

                            con.streamw.WriteLine("iQM:85" & Str(AgentCNT))
                            con.streamw.WriteLine("iQM:43")
                        End If
                    End If
                    ' ===================================================================
                    ' ======================= Data Update  ========SyncWQ==============
                    ' =================================================================
                    rp = 54
                    ' Commands "74" and "75" pass the whole line to SetItems and set Synch.
                    If Mid(SATZ, 1, 2) = "74" Or Mid(SATZ, 1, 2) = "75" Then    ' iQM:74
                        SetItems(SATZ)
                        Synch = True
                    End If
                    rp = 55
                    ' ================== Date with Master Startup ==================
                    ' ==============================================================
                    If Mid(SATZ, 1, 2) = "99" Then
                        rp = 56
                        If pbxbroken = True Then
                            con.streamw.WriteLine("iQM:800")
                        Else
                            con.streamw.WriteLine("iQM:801")
                        End If
                        rp = 57
                        con.streamw.WriteLine("iQM:86" & iQMsite)
                        con.streamw.WriteLine("iQM:85" & Str(AgentCNT))
                        con.streamw.WriteLine("iQM:13" & pbxhanl)
                        con.streamw.WriteLine("iQM:30" & AG02.Text & WarnStatus)
                        con.streamw.WriteLine("iQM:23" & AG03.Text)
                        con.streamw.WriteLine("iQM:20" & TC01M.Text)
                        con.streamw.WriteLine("iQM:22" & CW01.Text)
                        con.streamw.WriteLine("iQM:99" & FlLaber & " § " & SlLabel & " $ " & PresLabel)
                        con.streamw.WriteLine("iQM:91" & AG05.Text)
                        con.streamw.WriteLine("iQM:92" & AG02.Text)
                        If CFok Then con.streamw.WriteLine("iQM:60" & CFCNT.Text & AGCNT.Text & myOBfile)
                        If TrunkFlag = True Then
                            con.streamw.WriteLine("iQM:28ON")
                        Else
                            con.streamw.WriteLine("iQM:28OFF")
                        End If
                        If DropFlag = True Then
                            con.streamw.WriteLine("iQM:29ON")
                        Else
                            con.streamw.WriteLine("iQM:29OFF")
                        End If
                        con.streamw.WriteLine("iQM:90" & AG01.Text)

                        myPBX.WQchange = False
                        rp = 58
                        con.streamw.WriteLine("iQM:65" & QueueUser & ";" & SWQQueueUser)
                        rp = 59
                        For rp2 = 1 To 99
                            If myPBX.WQLa(rp2, 0) <> "" Then
                                If myPBX.WQLa(rp2, 2) = "" Then
                                    con.streamw.WriteLine("iQM:66" & myPBX.WQLa(rp2, 0) & ";" & myPBX.WQLa(rp2, 1))
                                Else
                                    con.streamw.WriteLine("iQM:66" & myPBX.WQLa(rp2, 0) & ";" & myPBX.WQLa(rp2, 1) & "-" & myPBX.WQLa(rp2, 2))
                                End If
                            End If
                        Next
                        rp = 60
                        If SWQQueueUser <> "" Then
                            rp = 61
                            For rp2 = 1 To Val(myPBX.SWQCReg(0, 0))
                                con.streamw.WriteLine("iQM:68" & myPBX.SWQCReg(rp2, 0) & ";" & myPBX.SWQCReg(rp2, 1))
                            Next
                        End If
                        rp = 62
                        con.streamw.WriteLine("iQM:67")
                    End If
                    ' ====================== Pause Agent ===================3
                    rp = 63
                    ' Command "14" finds the agent by the name in characters 5 to 34. If no name
                    ' matches, AgentNR ends at AgentCNT+1. The agent is sent to MasterItem as "OU"
                    ' once for each of the two groups.
                    If Mid(SATZ, 1, 2) = "14" Then
                        rp = 64
                        For AgentNR = 1 To AgentCNT
                            If Agent(AgentNR, 1) = Mid(SATZ, 5, 30) Then Exit For
                        Next
                        rp = 65
                        If GenOVR = False Then
                            If Val(Agent(AgentNR, 5)) > 0 Then
                                oldRP = Val(Agent(AgentNR, 5))
                            End If
                            rp = 66
                        End If
                        rp = 67
                        MasterItem("OU" & Agent(AgentNR, 1) & "&#" & SWQGroup)
                        rp = 68
                        MasterItem("OU" & Agent(AgentNR, 1) & "&#" & GroupName)
                        rp = 69
                        ' Column 6 takes GenWRUP. Column 28 grows by GenWRUP minus the two digits
                        ' at characters 3-4. For example, 10 + 30 - 5 gives "35".
                        oldRP = GenWRUP
                        Agent(AgentNR, 6) = oldRP
                        Agent(AgentNR, 28) = (Val(Agent(AgentNR, 28)) + oldRP - Val(Mid(SATZ, 3, 2))).ToString()
                        Synch = True
                    End If
                    rp = 70
                    ' ================== Pause Agent ===================
                    If Mid(SATZ, 1, 2) = "15" Then        '
                        ' Command "15" takes the agent name from character 3. It resets columns 6,
                        ' 31 and 37 before handing the whole line to SetItems.
                        For AgentNR = 1 To AgentCNT
                            If Agent(AgentNR, 1) = Mid(SATZ, 3, 30) Then Exit For
                        Next
                        Agent(AgentNR, 6) = "-1"      ' IQM:15
                        Agent(AgentNR, 31) = "FALSE"
                        Agent(AgentNR, 37) = ""
                        SetItems(SATZ)
                    End If

                    ' ================== Pause Agent ===================
                    ' ======================= SWQ Logon User =================
                    If Mid(SATZ, 1, 2) = "16" Then
                        ' Command "16" marks the named agent "OUT". A name that matches no agent
                        ' changes nothing.
                        For AgentNR = 1 To AgentCNT
                            If Agent(AgentNR, 1) = Mid(SATZ, 3, 30) Then
                                Agent(AgentNR, 48) = "OUT"
                                Exit For
                            End If
                        Next
                    End If
                    rp = 71
                    ' ======================= SWQ Logon User =================
                    ' ========================================================
                    If Mid(SATZ, 1, 2) = "17" Then
                        rp = 72
                        ' Command "17" takes new values for MemGr02 (characters 3-4) and Wup2WQ
                        ' (characters 5-7) only when characters 8 to 67 equal SWQQueueUser. The
                        ' reply always carries GR01 and QueueUser. The three-digit value between
                        ' them is WP01set when WP01BUGWR.Tag is "ON" and "000" otherwise.
                        If SWQQueueUser = Mid(SATZ, 8, 60) Then
                            rp = 73
                            MemGr02 = Val(Mid(SATZ, 3, 2))
                            Wup2WQ = Val(Mid(SATZ, 5, 3))
                        End If
                        If WP01BUGWR.Tag = "ON" Then
                            rp = 74
                            con.streamw.WriteLine("iQM:17" + GR01.Text + Val(WP01set.Text).ToString("000") + QueueUser)
                        Else
                            rp = 75
                            con.streamw.WriteLine("iQM:17" + GR01.Text + "000" + QueueUser)
                        End If
                    End If
                    rp = 76
                    ' ============================ Auto setp ================ 
                    nAgent = False
                    ' =================== Set VERTRIEB / Service / WEB =================
                    If Mid(SATZ, 1, 2) = "71" Then
                        rp = 77
                        ' Characters 5-6 give the length of an identifier that starts at 7. The
                        ' identifier is cut at its first "-", and up to 30 characters after it
                        ' form the label. For example, "71RA05A1-2xlabel" gives length 5, "A1-2x"
                        ' becomes "A1", and the label is "label". A non-numeric length makes the
                        ' conversion throw, which ends the connection through the Catch.
                        SyncInd1 = Mid(SATZ, 5, 2)
                        sync1 = Mid(SATZ, 7, SyncInd1)
                        If InStr(sync1, "-") > 0 Then sync1 = Mid(sync1, 1, InStr(sync1, "-") - 1)
                        tmpSyncLab4 = Mid(SATZ, 7 + SyncInd1, 30)
                        If sync1 <> "" Then
                            SetItems(SATZ)
                            Synch = True
                            ' Column 0 is cleared in all 20 MisC slots. A slot whose name matches
                            ' gets the current time and the label, is logged as called by this
                            ' nick, and sets RcalSys so the broadcast below runs.
                            For SyncInd2 = 1 To 20
                                MisC(SyncInd2, 0) = ""
                                If MisC(SyncInd2, 1) = sync1 Then
                                    MisC(SyncInd2, 4) = System.DateTime.Now.ToString()
                                    MisC(SyncInd2, 3) = tmpSyncLab4
                                    RcalSys = True
                                    IVRlogSave("MC", "CAL", "CALLED", sync1, con.nick, MisC(SyncInd2, 4), "")
                                End If
                            Next

                            ' =================== Set VERTRIEB / Service / WEB =================
                            If Mid(SATZ, 3, 2) = "RA" Then
                                For SyncInd2 = 1 To 99
                                    If CFtable(SyncInd2, 1) = sync1 Then
                                        CFtable(SyncInd2, 2) = "Called"
                                        Exit For
                                    End If
                                Next

                            End If
                        End If
                    End If


                    '=====================================================
                    rp = 78
                    If Mid(SATZ, 1, 2) = "72" Then        ' 
                        rp = 79
                        ' Command "72" takes the slot number from characters 5-6 and caps it at
                        ' 20. The removal is logged as CALLED when the slot has a timestamp and
                        ' NOCALL otherwise. All six columns are then emptied, and RcalSys forces
                        ' the broadcast below.
                        tmpSyncInd1 = Mid(SATZ, 5, 2)
                        If tmpSyncInd1 > 20 Then tmpSyncInd1 = 20
                        If MisC(tmpSyncInd1, 4) <> "" Then tmpSCL = "CALLED" Else tmpSCL = "NOCALL"
                        IVRlogSave("MC", "DEL", tmpSCL, MisC(tmpSyncInd1, 1), con.nick, MisC(tmpSyncInd1, 4), "")
                        MisC(tmpSyncInd1, 0) = ""
                        MisC(tmpSyncInd1, 1) = ""
                        MisC(tmpSyncInd1, 2) = ""
                        MisC(tmpSyncInd1, 3) = ""
                        MisC(tmpSyncInd1, 4) = ""
                        MisC(tmpSyncInd1, 5) = ""
                        Synch = True
                        RcalSys = True
                        rp = 81
                    End If
                    ' This check runs after every line, whatever the command. When the MisC count
                    ' differs from what this connection last saw in vonWW, or RcalSys is set, the
                    ' whole list goes to all clients. Updating vonWW first keeps the next line
                    ' from repeating the broadcast.
                    If vonWW <> Val(MisC(0, 0)) Or RcalSys = True Then
                        RcalSys = False
                        vonWW = Val(MisC(0, 0))
                        SendToAllClients("iQM:70000" & Val(MisC(0, 0)).ToString("00"))
                        For loopi = 1 To 20
                            If MisC(loopi, 1) <> "" Then
                                SendToAllClients("iQM:70" + loopi.ToString("00") + "1" + MisC(loopi, 1))
                                SendToAllClients("iQM:70" + loopi.ToString("00") + "2" + MisC(loopi, 2))
                                SendToAllClients("iQM:70" + loopi.ToString("00") + "3" + MisC(loopi, 3))
                                SendToAllClients("iQM:70" + loopi.ToString("00") + "4" + MisC(loopi, 4))
                                SendToAllClients("iQM:70" + loopi.ToString("00") + "5" + MisC(loopi, 5))
                            End If
                        Next
                        SendToAllClients("iQM:85" & Str(AgentCNT))
                        SendToAllClients("iQM:43")
                    End If
                    rp = 82
                    ' ============================================  Data Update ============
                    If Mid(SATZ, 1, 2) = "73" Then
                        SetItems(SATZ)
                    End If
                    rp = 84
                    '================================================================
                    '================================================================
                    If Mid(SATZ, 1, 2) = "81" Then
                        rp = 85
                        con.streamw.WriteLine("iQM:81" & RTCNTall)
                        HistTimer()
                        con.streamw.WriteLine("iQM:82" & HICNTall)
                        iVal = Val(AH01AWM.Text * 60) + Val(AH01AWS.Text)
                        If iVal = 0 Then iVal = Val(AH06AWM.Text * 60) + Val(AH06AWS.Text)
                        If iVal > 99 Then iVal = 99
                        con.streamw.WriteLine("iQM:93" & LTrim(Str(iVal)))
                    End If
                    rp = 85
                    '================================================================
                    '================================================================
                    If Mid(SATZ, 1, 2) = "82" Then
                        rp = 86
                        Select Case Mid(SATZ, 3, 2)
                            Case "01"
                                con.streamw.WriteLine("iQM:82" & HICNTall)
                            Case "02"
                                con.streamw.WriteLine("iQM:81" & RTCNTall)
                            Case "03"
                                con.streamw.WriteLine("iQM:4800" & UPTd.Text & UPTh.Text & UPTm.Text & UPTs.Text)
                                con.streamw.WriteLine("iQM:4801" & Startup.Text)
                                con.streamw.WriteLine("iQM:4802" & TCPid.Text)
                                If DumpStat.Visible = True Then
                                    con.streamw.WriteLine("iQM:4813ON")
                                Else
                                    con.streamw.WriteLine("iQM:4813OFF")
                                End If
                                If DumpWQ.Visible = True Then
                                    con.streamw.WriteLine("iQM:4814ON")
                                Else
                                    con.streamw.WriteLine("iQM:4814OFF")
                                End If
                                If DienstMode = True Then
                                    con.streamw.WriteLine("iQM:4815ON")
                                Else
                                    con.streamw.WriteLine("iQM:4815OFF")
                                End If
                                ' The arm tags map to "1" or "2" when they hold those values. Any
                                ' other value, including an empty or unset tag, maps to "3".
                                Select Case THWarm.Tag
                                    Case "1"
                                        tmpSyncWQcs = "1"
                                    Case "2"
                                        tmpSyncWQcs = "2"
                                    Case Else
                                        tmpSyncWQcs = "3"
                                End Select
                                con.streamw.WriteLine("iQM:4809" & tmpSyncWQcs & THWWSet.Text & THWAset.Text & THWAC.Text & THWlast.Text)

                                Select Case THCarm.Tag
                                    Case "1"
                                        tmpSyncWQcs = "1"
                                    Case "2"
                                        tmpSyncWQcs = "2"
                                    Case Else
                                        tmpSyncWQcs = "3"
                                End Select
                                con.streamw.WriteLine("iQM:4811" & tmpSyncWQcs & THWCSet.Text & THCASet.Text & THCAC.Text & THClast.Text)

                                Select Case THAarm.Tag
                                    Case "1"
                                        tmpSyncWQcs = "1"
                                    Case "2"
                                        tmpSyncWQcs = "2"
                                    Case Else
                                        tmpSyncWQcs = "3"
                                End Select
                                con.streamw.WriteLine("iQM:4812" & tmpSyncWQcs & THAWSet.Text & THAASet.Text & THAAC.Text & THAlast.Text)
                                If Achtung.Visible = True Then
                                    con.streamw.WriteLine("iQM:4803ON")
                                Else
                                    con.streamw.WriteLine("iQM:4803OFF")
                                End If
                                con.streamw.WriteLine("iQM:4802" & TCPid.Text)
                                con.streamw.WriteLine("iQM:4804" & TCPerror.Text)
                                If StandbyLabel.Visible = True Then
                                    con.streamw.WriteLine("iQM:4805" & StandbyLabel.Text)
                                Else
                                    con.streamw.WriteLine("iQM:4805")
                                End If
                                If DemoMode = True Then
                                    con.streamw.WriteLine("iQM:4806ON")
                                Else
                                    con.streamw.WriteLine("iQM:4806OFF")
                                End If
                                con.streamw.WriteLine("iQM:4807" & RepFehler.Text)
                                ' The first digit of the 4808 flag is 0 when WP01BUGWR.Tag is
                                ' empty and 1 otherwise. The second digit is 0 or 1 from
                                ' WP01INWRU.Tag while that control is visible, and 2 when it is
                                ' hidden. PresPrio replaces both digits with "99". For example, a
                                ' tag of "ON" with a visible control and an empty tag gives "10".
                                If WP01BUGWR.Tag = "" Then
                                    tmpSyncWQcs = "0"
                                Else
                                    tmpSyncWQcs = "1"
                                End If
                                If WP01INWRU.Visible Then       'Schritt 1
                                    If WP01INWRU.Tag = "" Then
                                        tmpSyncWQcs += "0"
                                    Else
                                        tmpSyncWQcs += "1"
                                    End If
                                Else
                                    tmpSyncWQcs += "2"
                                End If
                                If PresPrio = True Then tmpSyncWQcs = "99"
                                con.streamw.WriteLine("iQM:4808" & tmpSyncWQcs & WP01set.Text)
                                ' MyDebugString is cleared once it is sent, so only the first
                                ' connection to request the status set receives it.
                                If MyDebugString <> "" Then
                                    con.streamw.WriteLine("iQM:4810" & MyDebugString)
                                    MyDebugString = ""
                                End If
                        End Select
                        iVal = Val(AH01AWM.Text * 60) + Val(AH01AWS.Text)
                        If iVal = 0 Then iVal = Val(AH06AWM.Text * 60) + Val(AH06AWS.Text)
                        If iVal > 99 Then iVal = 99
                        con.streamw.WriteLine("iQM:93" & LTrim(Str(iVal)))
                    End If
                    '
                    '================ fehler Stuff ===================== 1010
                    '=================================================== 1010
                    If Mid(SATZ, 1, 2) = "88" Then
                        tmpSC = Mid(SATZ, 4, 30)
                        Select Case Mid(SATZ, 3, 1)
                            Case "0"

                            Case "1"

                            Case "2"

                            Case "3"

                            Case "4"

                        End Select
                    End If
                Catch ex As Exception
                    ' Cleanup after any failure. Every column from 0 to 100 of this nick's AGsend
                    ' row is emptied. A reconnecting client with the same nick therefore starts
                    ' with an empty cache and gets every cached field again on its first poll.
                    In01Loop = False
                    For Indy = 1 To 99
                        If con.nick = AGsend(Indy, 0) Then
                            For Indy2 = 0 To 100
                                AGsend(Indy, Indy2) = ""
                            Next
                            Exit For
                        End If
                    Next
                    ' Callbacks still held by this nick are queued again as if it had sent "62".
                    ' They get a fresh sequence number at the back of the queue, and the counters
                    ' stay clamped to 0 to 99. Each slot keeps its column 6 note.
                    If CFok Then
                        For IVR_Index = 1 To 99
                            If CFtable(IVR_Index, 4) = con.nick Then
                                If CFBool(IVR_Index, 1) = True Then
                                    CFBool(IVR_Index, 1) = False
                                    IVRdummy = Val(CFtable(0, 0)) + 1
                                    CFtable(0, 0) = Str(IVRdummy)
                                    CFtable(IVR_Index, 5) = IVRdummy.ToString("00000")
                                    IVRdummy = 0
                                    IVRrp1 = 0
                                    CFjobs += 1
                                    If CFjobs > 99 Then CFjobs = 99
                                    AGjobs -= 1
                                    If AGjobs < 0 Then AGjobs = 0
                                    CFJCHG = True       ' CallBack
                                End If
                            End If
                        Next
                    End If
                    ' Error 57 comes from the end-of-stream check and is logged as a lost
                    ' connection. Any other error is logged with the rp marker.
                    If Err.Number <> 0 Then
                        If Err.Number = 57 Then
                            ErrorLog(Now & " Event:" & Str(Err.Number) + " Lost connection to Client " + con.nick)
                        Else
                            ErrorLog(Now & " Event:" & Str(Err.Number) + " error in Listen to Client " + con.nick + " Flag " + rp.ToString())
                        End If
                    End If
                    ' Every list entry with this nick is removed. The scan restarts after each
                    ' removal because RemoveAt shifts the later indices. Each removal closes this
                    ' connection's three streams. The outer loop ends after a full pass that
                    ' removes nothing; two entries with the same nick take three passes.
                    If list.Count > 0 Then
                        Try
                            Indy = 1
                            Do
                                ok1 = True
                                For loopi = 1 To list.Count
                                    If list(loopi - 1).nick = con.nick Then
                                        list.RemoveAt(loopi - 1)
                                        con.stream.Close()
                                        con.streamr.Close()
                                        con.streamw.Close()
                                        ok1 = False
                                    End If
                                    If ok1 = False Then Exit For
                                Next
                            Loop While ok1 = False
                            ' Leaving the method ends the read loop for this connection.
                            Exit Sub
                        Catch exClose As Exception
                            ErrorLog(Now & " Event:" & Str(Err.Number) + " error in closing Client " + con.nick)
                        End Try
                    End If
                    ' When the list is empty, the method still ends here.
                    Exit Sub
                End Try
            Loop
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
