' Turns the result of one completed PBX poll into updates of the agent, queue and statistics
' tables held on Form1, then arms the next poll. In supervisor mode it only maps user group
' membership, alert and presence onto the agent rows and counts calls per queue, and it sends each
' result to the clients as iQM:961 to iQM:966 messages. Otherwise it first runs a user pass, which
' fetches each matched agent's configuration through Admin and updates ring, presence, channel and
' primary-group time. It then runs a call pass, which walks every party of every call to track
' each agent's main and second call, wake-up timers, the SWQCReg and WQLa waiting registers, the
' Handl table of queue calls and the period counters. The user pass must come first, because the
' call pass reads the channel state it leaves in KanalJeAgent and Kanal. startPolling is called at
' the end of the supervisor path, after a finished call pass and from the outer catch of the user
' pass.
Partial Public Class myPBX
    Inherits iQM.pbx_wsdl.pbx

    ''' <summary>
    ''' Maps an agent's column 1 value to whether the user pass last saw that agent's channel in
    ''' use. Entries are set in the user pass and are not removed in this method, so a value
    ''' outlives the poll that wrote it and is still read in later polls when the agent's entry is
    ''' not refreshed.
    ''' </summary>
    Private KanalJeAgent As New Dictionary(Of String, Boolean)

    ''' <summary>
    ''' Receives the finished poll, whose e.Result.user and e.Result.call carry the users and the
    ''' calls. Every value it changes lives in Form1 tables and controls or in class-level registers
    ''' (WQLa, SWQCReg, Handl, KanalJeAgent), so the state persists from poll to poll and each pass
    ''' applies changes to it. Errors are caught block by block and logged through Form1.ErrorLog
    ''' together with a step marker, so one failing entry is logged and the loop goes on with the
    ''' next one where the handler allows it.
    ''' </summary>
    Public Sub callPollResult(ByRef f As Form1, ByRef e As iQM.pbx_wsdl.PollCompletedEventArgs)
        Dim cpsw As Boolean = True
        ' hint holds the number of the first party of the current call, or "unknown" when that
        ' party has none; it is the caller number written to CallHandle, WQLa, Handl and the RR
        ' table.
        Dim hint As String = ""
        Dim si As Integer = 0
        Dim version As String
        ' eli is the matched agent row in the supervisor path and a step marker in the user pass,
        ' written to the error log when that pass fails.
        Dim eli As Integer
        Dim GroupChange As Boolean
        Dim singleElem As Object
        Dim Xnow As String
        Dim tempptr As Integer
        Dim GroupString As String
        Dim STwait As Integer
        Dim CNstr As String
        ' handlemin holds the first free Handl row while a new queue call is looked up.
        Dim handlemin As Integer
        Dim Wert As Long
        Dim Wert2 As Long
        ' intv is only assigned when a queue call ends unanswered; since it is declared once for
        ' the whole method, a value from an earlier call stays in place for later calls of the
        ' same poll and steers the counter refresh.
        Dim intv As TimeSpan
        Dim HUPspan As TimeSpan
        Dim stellenHandle As TimeSpan
        Dim HUP As Date
        Dim HUP2 As Date
        ' tHnow starts at the current time for each call and is lowered to the oldest start stamp
        ' found in Handl, so Now minus tHnow gives the longest current wait.
        Dim tHnow As Date
        Dim HUPS As Integer
        Dim callInwork As Integer
        Dim topHt As Integer
        ' ob, si and xag serve as step markers; each catch block logs them so a failure can be
        ' traced to the step that raised it.
        Dim ob As Integer
        Dim fla As Integer
        Dim x As Integer
        Dim zahlerHandle As Integer
        Dim zahlerCall As Integer
        Dim crInfo As String
        Dim callHandle As Integer
        Dim callcheck As Boolean
        Dim CRstate As Integer
        Dim numLen As Integer
        Dim StH As String
        Dim CR3 As Integer
        ' flagne turns True when the WQLa scan finds the current call; flg keeps the first empty
        ' row seen before that point.
        Dim flagne As Boolean
        Dim flg As Integer
        Dim idx As Integer
        Dim hitcard As Boolean
        Dim FlagWQLa As Boolean
        Dim vorgerTime As Integer
        ' SetnewCallP is True when a finished main call was replaced by the agent's second call.
        ' It is assigned only in that test, so in other states it keeps the value left by an
        ' earlier agent or party, starting from False.
        Dim SetnewCallP As Boolean
        Dim HubFlag As Boolean
        Dim rrr As Integer
        Dim avH As Long
        Dim Wup2Do As Integer

        ' Supervisor mode skips all call timing and statistics and only mirrors group, alert and
        ' presence state plus per-queue call counts to the connected clients.
        If Form1.Supervisor Then

            Try

                ' A non-zero array length counts as True. If e.Result.user is Nothing the access
                ' throws, the catch below swallows it and the call loop of this branch is skipped
                ' as well.
                If e.Result.user.Length Then

                    ' Rows 1 to AgentCNT of Form1.Agent are searched by column 1 for the user's
                    ' cn; eli stays 0 when no row matches, and the user is then ignored.
                    For Each UI In e.Result.user
                        eli = 0
                        For iii = 1 To Form1.AgentCNT
                            If Form1.Agent(iii, 1) = UI.cn.ToString Then
                                eli = iii
                                Exit For
                            End If
                        Next

                        If eli > 0 Then

                            ' Column 32 only follows UI.state when the guid in column 2 also
                            ' matches: state 0 gives "0", any other state "1". A cn match with a
                            ' different guid keeps the old value, which still decides IN or OU
                            ' below.
                            If UI.guid = Form1.Agent(eli, 2) Then
                                If UI.state = 0 Then
                                    Form1.Agent(eli, 32) = "0"
                                Else
                                    Form1.Agent(eli, 32) = "1"
                                End If
                            End If

                            ' grFlag has six entries, indexes 0 to 5, one for each configured
                            ' group column 11 to 16; an entry turns True when the user is listed
                            ' in that group.
                            Dim grFlag(5) As Boolean

                            ' Each group of the user is compared with all six configured names,
                            ' and a match writes the status column 21 to 26 at the same offset:
                            ' "IN" when column 32 is "1", else "OU". For example a group equal to
                            ' column 13 sets grFlag(2) and column 23.
                            For icnt = 1 To UI.groups.Length
                                If UI.groups(icnt - 1).group.ToString = Form1.Agent(eli, 11) Then
                                    grFlag(0) = True
                                    If Form1.Agent(eli, 32) = "1" Then Form1.Agent(eli, 21) = "IN" Else Form1.Agent(eli, 21) = "OU"
                                End If
                                If UI.groups(icnt - 1).group.ToString = Form1.Agent(eli, 12) Then
                                    grFlag(1) = True
                                    If Form1.Agent(eli, 32) = "1" Then Form1.Agent(eli, 22) = "IN" Else Form1.Agent(eli, 22) = "OU"
                                End If
                                If UI.groups(icnt - 1).group.ToString = Form1.Agent(eli, 13) Then
                                    grFlag(2) = True
                                    If Form1.Agent(eli, 32) = "1" Then Form1.Agent(eli, 23) = "IN" Else Form1.Agent(eli, 23) = "OU"
                                End If
                                If UI.groups(icnt - 1).group.ToString = Form1.Agent(eli, 14) Then
                                    grFlag(3) = True
                                    If Form1.Agent(eli, 32) = "1" Then Form1.Agent(eli, 24) = "IN" Else Form1.Agent(eli, 24) = "OU"
                                End If
                                If UI.groups(icnt - 1).group.ToString = Form1.Agent(eli, 15) Then
                                    grFlag(4) = True
                                    If Form1.Agent(eli, 32) = "1" Then Form1.Agent(eli, 25) = "IN" Else Form1.Agent(eli, 25) = "OU"
                                End If
                                If UI.groups(icnt - 1).group.ToString = Form1.Agent(eli, 16) Then
                                    grFlag(5) = True
                                    If Form1.Agent(eli, 32) = "1" Then Form1.Agent(eli, 26) = "IN" Else Form1.Agent(eli, 26) = "OU"
                                End If
                            Next

                            ' Column 4 becomes "1" while the user is alerted, "2" when not alerted
                            ' but channel equals 1, and "0" otherwise; the alert wins when both
                            ' are set.
                            If UI.alert = 1 Then
                                Form1.Agent(eli, 4) = "1"
                            Else
                                If UI.channel = 1 Then
                                    Form1.Agent(eli, 4) = "2"
                                Else
                                    Form1.Agent(eli, 4) = "0"
                                End If
                            End If

                            Dim tcnt As Integer = 0

                            ' Configured groups the user is not listed in get "OU" when their name
                            ' column is filled and "--" when it is empty, so an unused slot can be
                            ' told from a left group. A name column that reads "IN" is left
                            ' unchanged.
                            Do While tcnt <= 5
                                If Not grFlag(tcnt) Then
                                    If Form1.Agent(eli, 11 + tcnt) = "IN" Then

                                    Else
                                        If Form1.Agent(eli, 11 + tcnt) <> "" Then
                                            Form1.Agent(eli, 21 + tcnt) = "OU"
                                        Else
                                            Form1.Agent(eli, 21 + tcnt) = "--"
                                        End If
                                    End If
                                End If


                                tcnt += 1
                            Loop

                            ' With Visual Basic string comparison Nothing equals the empty string,
                            ' so this test also skips an empty cn. Column 10 gets the presence
                            ' activity text, or "" when none is specified.
                            If UI.cn <> Nothing Then
                                If UI.presence.activitySpecified Then
                                    Form1.Agent(eli, 10) = (UI.presence.activity).ToString
                                Else
                                    Form1.Agent(eli, 10) = ""
                                End If
                            End If

                            ' Three messages per matched user: iQM:961 carries the six
                            ' two-character statuses followed by the agent name, iQM:962 the
                            ' column 4 digit and the name, iQM:963 the activity, a comma and the
                            ' name. The fixed-width parts come first and the name last, so the
                            ' parts can be split by position.
                            Form1.SendToAllClients("iQM:961" & Form1.Agent(eli, 21) & Form1.Agent(eli, 22) & Form1.Agent(eli, 23) & Form1.Agent(eli, 24) & Form1.Agent(eli, 25) & Form1.Agent(eli, 26) & Form1.Agent(eli, 1))
                            Form1.SendToAllClients("iQM:962" & Form1.Agent(eli, 4).ToString & Form1.Agent(eli, 1))
                            Form1.SendToAllClients("iQM:963" & Form1.Agent(eli, 10) & "," & Form1.Agent(eli, 1))

                        End If
                    Next

                End If


                ' Every party of every call is checked against the six queue names in
                ' Q_list_Name(0 to 5, 0); a party with an empty cn is skipped.
                For Each CI In e.Result.call

                    cpsw = False

                    For Each CR In CI.No
                        If CR.cn <> "" Then

                            For iii = 0 To 5
                                If Form1.Q_list_Name(iii, 0) = CR.cn Then
                                    ' ci2 keeps the low four bits of the call state; for example
                                    ' state 133 (128 + 5) gives 5 and is handled like a plain 5.
                                    Dim ci2 As Integer = CI.state And 15
                                    Dim qz As Integer = 0
                                    Dim QQQi As Integer
                                    ' Slots 0 to 50 of that queue are scanned: qz marks the first
                                    ' free slot (call id 0) and is replaced by the slot holding
                                    ' this call id if there is one. Example: slots 0 and 1 hold
                                    ' calls 11 and 12 and slot 2 is free; call 12 gives qz 1, call
                                    ' 13 gives qz 2. With no free slot and no match qz stays 0.
                                    For QQQi = 0 To 50
                                        If qz = 0 Then
                                            If Form1.Q_list_Call(iii, QQQi, 0) = 0 Then qz = QQQi
                                        End If
                                        If Form1.Q_list_Call(iii, QQQi, 0) = CI.call Then
                                            qz = QQQi
                                            Exit For
                                        End If
                                    Next

                                    Select Case ci2
                                        ' State 4 registers a call: only a slot that was free adds
                                        ' to the queue's call total Q_list_Cnt(iii, 0) and to the
                                        ' waiting count SupCalls, capped at 99 for its two-digit
                                        ' message. The slot then holds the call id and "0" for not
                                        ' yet answered, and later polls of the same call find it
                                        ' by id, so they do not count it again.
                                        Case 4
                                            If Form1.Q_list_Call(iii, qz, 0) = 0 Then
                                                Form1.Q_list_Cnt(iii, 0) += 1
                                                Form1.SupCalls(iii) += 1
                                                If Form1.SupCalls(iii) > 99 Then Form1.SupCalls(iii) = 99
                                            End If
                                            Form1.Q_list_Call(iii, qz, 0) = CI.call
                                            Form1.Q_list_Call(iii, qz, 1) = "0"
                                        ' State 5 counts the answer once: only while column 1 is
                                        ' still "0" does Q_list_Cnt(iii, 1) rise and, if the slot
                                        ' holds a call, SupCalls drop, floored at 0. Column 1 then
                                        ' turns "1", so later polls of the same call change
                                        ' nothing.
                                        Case 5
                                            If Form1.Q_list_Call(iii, qz, 1) = "0" Then
                                                Form1.Q_list_Cnt(iii, 1) += 1
                                                If Form1.Q_list_Call(iii, qz, 0) Then
                                                    Form1.SupCalls(iii) -= 1
                                                    If Form1.SupCalls(iii) < 0 Then Form1.SupCalls(iii) = 0
                                                End If
                                            End If
                                            Form1.Q_list_Call(iii, qz, 1) = "1"
                                        ' States 6 and 7 are handled the same way: the slot is
                                        ' freed for reuse, and the waiting count only drops if the
                                        ' call was never answered.
                                        Case 6
                                            If Form1.Q_list_Call(iii, qz, 0) Then
                                                Form1.Q_list_Call(iii, qz, 0) = 0
                                                ' An answered call (column 1 "1") already left the waiting count in Case 5.
                                                If Form1.Q_list_Call(iii, qz, 1) = "0" Then Form1.SupCalls(iii) -= 1
                                                If Form1.SupCalls(iii) < 0 Then Form1.SupCalls(iii) = 0
                                            End If
                                        Case 7
                                            If Form1.Q_list_Call(iii, qz, 0) Then
                                                Form1.Q_list_Call(iii, qz, 0) = 0
                                                ' An answered call (column 1 "1") already left the waiting count in Case 5.
                                                If Form1.Q_list_Call(iii, qz, 1) = "0" Then Form1.SupCalls(iii) -= 1
                                                If Form1.SupCalls(iii) < 0 Then Form1.SupCalls(iii) = 0
                                            End If
                                    End Select


                                    ' iQM:964 sends both queue counters as six digits followed by
                                    ' the queue name, so totals 12 and 7 give 000012000007;
                                    ' iQM:965 sends SupCalls as two digits with the party cn;
                                    ' iQM:966 sends the queue index and Form1.Ccnt for it. All
                                    ' three go out on every poll that sees a matching party, not
                                    ' only on change.
                                    Form1.SendToAllClients("iQM:964" & Form1.Q_list_Cnt(iii, 0).ToString("000000") & Form1.Q_list_Cnt(iii, 1).ToString("000000") & Form1.Q_list_Name(iii, 0))
                                    Form1.SendToAllClients("iQM:965" & Form1.SupCalls(iii).ToString("00") & CR.cn)
                                    Form1.SendToAllClients("iQM:966" & iii.ToString & Form1.Ccnt(iii).ToString)

                                    ' Only the first queue whose name matches the party is
                                    ' updated.
                                    Exit For
                                End If
                            Next
                        End If
                    Next
                Next
            Catch cps As Exception
            End Try


            ' Polling is re-armed at the end of the supervisor path, once also after an error.
            startPolling()

            ' Leaving here keeps supervisor mode out of the agent and call-statistics passes
            ' below.
            Exit Sub
        End If


        ' Agent mode. This outer Try only catches failures that escape the inner handlers of the
        ' user pass; it then re-arms polling and returns.
        Try

            If e.Result.user.Length Then

                Try

                    ' si records how far the user pass got: 1 before the loop, 2 inside a user, 3
                    ' after one; the link-error handler logs it.
                    si = 1

                    For Each UI In e.Result.user

                        si = 2
                        'reads primary groups of first agents

                        Try

                            ' The primary group is read once. Setting it to "FFFF" first marks the
                            ' read as done, so a reply without a usable primary-grp keeps "FFFF"
                            ' and is not requested again. tTick, the watchdog count, is reset
                            ' before the Admin request, and the queue name goes through
                            ' SecurityElement.Escape before it is placed in the attribute.
                            If Form1.PrimaryGroup = "" Then 'read only once

                                Form1.PrimaryGroup = "FFFF"
                                Form1.tTick = 0 'reset watchdog
                                GroupString = Admin("<show><user cn='" & System.Security.SecurityElement.Escape(My.Forms.setup.QueueName.Text) & "'/></show>")
                                ' A reply without an op-conn= attribute is reported on screen and
                                ' in the error log, but the pass continues.
                                If InStr(GroupString, "op-conn=") = 0 Then
                                    Form1.TCPerror.Text = "SOAP flag in PBX for WQ not active!"
                                    Form1.Achtung.Visible = True
                                    Form1.ErrorLog(Now & " Error: " & Form1.TCPerror.Text)
                                End If
                                ' InStr gives the position of the attribute name; the name with
                                ' its opening quote is 13 characters, so Mid from that position
                                ' plus 13 starts at the value. The value runs to the next quote
                                ' and is accepted only when that quote is the third character or
                                ' later, that is a value of at least two characters. Example:
                                ' primary-grp="Sales" yields Sales.
                                tempptr = InStr(GroupString, "primary-grp=" & Chr(34))

                                If tempptr > 0 Then
                                    GroupString = Mid(GroupString, tempptr + 13, 100)
                                    tempptr = InStr(GroupString, Chr(34))
                                    If tempptr > 2 Then
                                        Form1.PrimaryGroup = Mid(GroupString, 1, tempptr - 1) 'read primary queue group
                                    End If
                                End If

                                ' "-- none --" is logged like a missing group; either value stays
                                ' in PrimaryGroup and the group comparison further down still
                                ' looks for it as a group name.
                                If Form1.PrimaryGroup = "FFFF" Or Form1.PrimaryGroup = "-- none --" Then
                                    Form1.ErrorLog(Now & " Error: No primary Group found")
                                End If

                            End If

                        Catch sie As Exception

                            ' In a Catch block Visual Basic also fills the Err object, so
                            ' Err.Number carries the error code shown in the message.
                            If Err.Number Then
                                Form1.TCPerror.Text = " Event:" & Str(Err.Number) & " <error in Reading first Time Groups>"
                                Form1.Achtung.Visible = True
                                Form1.ErrorLog(Now & Form1.TCPerror.Text)
                            End If

                            Err.Clear()

                        End Try

                        eli = 0
                        Try

                            ' The queue user itself is not an agent; its entry only supplies the
                            ' wake-up time, and only when PresPrio is set.
                            If UI.guid = Form1.WQGuid Then

                                If Form1.PresPrio Then
                                    'read time for WUP
                                    GroupString = Admin("<show><user cn='" & System.Security.SecurityElement.Escape(Form1.QueueUser) & "'/></show>")
                                    ' "op-presence-to=" plus the opening quote is 16 characters;
                                    ' the next three characters go through Val, which stops at the
                                    ' closing quote. Example: op-presence-to="45" yields 45, shown
                                    ' as 045 and stored in GenWRUP. Without the attribute the
                                    ' field shows "00" and GenWRUP becomes 0.
                                    STwait = InStr(GroupString, "op-presence-to=")
                                    If STwait > 0 Then
                                        Form1.WP01set.Text = Val(Mid(GroupString, STwait + 16, 3)).ToString("000")
                                    Else
                                        Form1.WP01set.Text = "00"
                                    End If
                                    Form1.GenWRUP = Val(Form1.WP01set.Text)
                                End If

                            Else


                                ' Every agent row with this guid in column 2 is updated, since the
                                ' loop has no early exit. From here on eli steps through fixed
                                ' markers so the error log shows the last step reached.
                                eli = 1
                                For xag = 1 To Form1.AgentCNT

                                    If UI.guid = Form1.Agent(xag, 2) Then

                                        ' State 0 with column 35 at "1" stores "2" in column 32
                                        ' instead of warning. Otherwise only the change from "1"
                                        ' to "0" clears column 3 and raises the warning, so an
                                        ' agent that stays at state 0 is reported once, and not at
                                        ' all when NoWarnIfUnreg is set.
                                        If UI.state = 0 Then

                                            If Form1.Agent(xag, 35) = "1" Then  'NoStateButPres
                                                Form1.Agent(xag, 32) = "2"
                                            Else
                                                If Form1.Agent(xag, 32) = "1" Then
                                                    Form1.Agent(xag, 3) = "False"
                                                    Form1.Agent(xag, 32) = "0"
                                                    If Not Form1.NoWarnIfUnreg Then
                                                        Form1.SetItems("11" & Form1.Agent(xag, 1))
                                                        Form1.ErrorLog(Now & " AGENT_WARNING " & Form1.Agent(xag, 0) & " " & Form1.Agent(xag, 1) & "-- PHONE NOT O.K. --")
                                                    End If
                                                End If
                                            End If
                                        Else
                                            If Form1.Agent(xag, 32) <> "1" Then Form1.Agent(xag, 32) = "1"
                                        End If

                                        ' AgentNews flags that agent data changed; the watchdog is
                                        ' reset because an Admin request follows for each matched
                                        ' agent.
                                        eli = 2
                                        Form1.AgentNews = True
                                        Form1.tTick = 0 'reset watchdog

                                        'check Info what PHONE to login

                                        GroupString = Admin("<show><user cn='" & System.Security.SecurityElement.Escape(Form1.Agent(xag, 1)) & "'/></show>")
                                        ' userXml keeps the whole reply, because GroupString is
                                        ' cut down to the presence element below while the
                                        ' call-forward check still needs the full text.
                                        Dim userXml As String = GroupString


                                        ' "addr=" with its quote is 6 characters; the address up
                                        ' to the next quote goes to column 18 when it has at least
                                        ' two characters.
                                        tempptr = InStr(GroupString, "addr=" & Chr(34))
                                        If tempptr > 0 Then
                                            Xnow = Mid(GroupString, tempptr + 6, 100)
                                            tempptr = InStr(Xnow, Chr(34))
                                            If tempptr > 2 Then
                                                Form1.Agent(xag, 18) = Mid(Xnow, 1, tempptr - 1)
                                            End If


                                        End If

                                        ' When the product attribute starts with the matched text,
                                        ' the five characters beginning one character after that
                                        ' text go to column 19; the offset 21 is the matched
                                        ' text's length of 20 plus one.
                                        tempptr = InStr(GroupString, "product=" & Chr(34) & "innovaphone")
                                        If tempptr > 0 Then
                                            Xnow = Mid(GroupString, tempptr + 21, 5)
                                            Form1.Agent(xag, 19) = Xnow
                                        End If

                                        ' Column 17 follows the dynamic membership in SWQGroup:
                                        ' the group name followed by the dyn "out" pattern gives
                                        ' "False" and records this agent in LastUserOUT, the "in"
                                        ' pattern gives "True". If neither appears column 17 keeps
                                        ' its value; if both do, "True" wins because it is checked
                                        ' last.
                                        If InStr(GroupString, Form1.SWQGroup & Chr(34) & " dyn=" & Chr(34) & "out") Then
                                            Form1.Agent(xag, 17) = "False"
                                            Form1.LastUserOUT = Form1.Agent(xag, 1) 'lock what agent got LogOff
                                        End If

                                        If InStr(GroupString, Form1.SWQGroup & Chr(34) & " dyn=" & Chr(34) & "in") Then Form1.Agent(xag, 17) = "True"
                                        ' With AutoManual configured, column 46 becomes "ON" or
                                        ' "OFF" from the same dyn pattern and keeps its value when
                                        ' that group is absent; without AutoManual it is "False".
                                        If Form1.AutoManual <> "" Then
                                            If InStr(GroupString, Form1.AutoManual & Chr(34) & " dyn=" & Chr(34) & "out") Then
                                                Form1.Agent(xag, 46) = "OFF"
                                            End If
                                            If InStr(GroupString, Form1.AutoManual & Chr(34) & " dyn=" & Chr(34) & "in") Then
                                                Form1.Agent(xag, 46) = "ON"
                                            End If
                                        Else
                                            Form1.Agent(xag, 46) = "False"
                                        End If

                                        eli = 3
                                        ' No alert: column 7 clears. A stamp still in column 20
                                        ' means the ringing has just ended, so the ring time is
                                        ' booked once and the stamp is cleared.
                                        If UI.alert = 0 Then
                                            Form1.Agent(xag, 7) = "False"
                                            If Form1.Agent(xag, 20) <> "" Then
                                                eli = 4
                                                ' Val of the stamp text is non-zero for a stored
                                                ' date and 0 for "" or "0", so this separates a
                                                ' finished ring from none.
                                                If Val(Form1.Agent(xag, 20)) Then
                                                    ' Ring time is the difference between the stamp in
                                                    ' column 20 and now, for example 25 s. Column 20 is
                                                    ' stamped by the first poll that sees the alert
                                                    ' (474), so it measures from the start of ringing.
                                                    Sekunden = DateDiff("s", Form1.Agent(xag, 20), Date.Now.ToString)
                                                    ' With SWsek at 20, a ring of 25 seconds adds one to
                                                    ' column 33 while a ring of 15 does not; SWsek 0
                                                    ' turns the check off.
                                                    If Form1.SWsek > 0 AndAlso Sekunden > Form1.SWsek Then
                                                        Form1.Agent(xag, 33) = Str(Val(Form1.Agent(xag, 33)) + 1)
                                                    End If

                                                    ' With JustQueue set, rings on calls not marked as
                                                    ' queue calls in column 37 add nothing to the ring
                                                    ' total.
                                                    If Form1.JustQueue And Form1.Agent(xag, 37) <> "TRUE" Then
                                                        Sekunden = 0
                                                    End If


                                                    ' Column 21 sums ring seconds as text; Str adds a
                                                    ' leading space that Val ignores on the next read,
                                                    ' so 30 plus 25 is stored as " 55". The agent then
                                                    ' gets "OUT" in column 16 and column 9 is cleared.
                                                    Form1.Agent(xag, 21) = Str(Val(Form1.Agent(xag, 21)) + Sekunden)
                                                    If myDBGon Then agent_Trace(Form1.Agent(xag, 1), "_RNG detect ", "_OUT")

                                                    Form1.Agent(xag, 16) = "OUT"
                                                    Form1.Agent(xag, 9) = "False"

                                                    Form1.Agent(xag, 20) = ""
                                                End If
                                            End If

                                            ' The presence part is cut from "<presence" for up to
                                            ' 2000 characters and, with debugging off, trimmed
                                            ' after the first "/>" (tempptr + 1 keeps both
                                            ' characters). If no presence element exists tempptr
                                            ' stays 0 and the no-presence branch below runs.
                                            tempptr = InStr(GroupString, "<presence")

                                            If tempptr > 0 Then

                                                GroupString = Mid(GroupString, tempptr, 2000)

                                                If myDBGon = False Then
                                                    tempptr = InStr(GroupString, "/>")
                                                    If tempptr > 0 Then GroupString = Mid(GroupString, 1, tempptr + 1)
                                                End If


                                                ' File number 55 is closed first, then the presence
                                                ' text is appended with a time stamp to
                                                ' iQM_Presence_Log.txt in Form1.Pfad and closed
                                                ' again, so the file is not held open between polls.
                                                FileClose(55) ' close the file
                                                FileOpen(55, Form1.Pfad & "iQM_Presence_Log.txt", OpenMode.Append, OpenAccess.ReadWrite)
                                                PrintLine(55, Now & " " & GroupString)
                                                FileClose(55)

                                                ' tempptr now holds the position of the activity
                                                ' attribute a= inside the trimmed presence text, or
                                                ' 0 when it has none.
                                                tempptr = InStr(GroupString, "a=")
                                            End If

                                            eli = 5
                                            If tempptr > 0 Then
                                                eli = 6
                                                ' Only an open presence state changes anything here;
                                                ' an activity with another state leaves columns 6,
                                                ' 10 and 11 as they are.
                                                If InStr(GroupString, "s=" & Chr(34) & "open" & Chr(34)) > 0 Then
                                                    'agent available for presence to WQ

                                                    If Form1.PresPrio And Form1.Agent(xag, 6) = "-1" Then
                                                        ' With PresPrio, an agent whose column 6 reads "-1"
                                                        ' is switched to "1" and marked "TRUE" in column 31;
                                                        ' every other case writes "-1" to column 6.
                                                        Form1.Agent(xag, 6) = "1"
                                                        Form1.Agent(xag, 31) = "TRUE"
                                                    Else
                                                        Form1.Agent(xag, 6) = "-1"
                                                    End If

                                                    Form1.Agent(xag, 10) = "True"

                                                    ' The activity value is taken from just after a="
                                                    ' and cut two characters before "/>", which drops
                                                    ' its closing quote: a="lunch"/> leaves lunch.
                                                    GroupString = Mid(GroupString, tempptr + 3, 100)
                                                    tempptr = InStr(GroupString, "/>")
                                                    If tempptr > 2 Then
                                                        GroupString = Mid(GroupString, 1, tempptr - 2)
                                                    End If

                                                    ' Column 11 is rewritten only when the activity text
                                                    ' is not already part of it, so the appended HH:mm
                                                    ' dd.MM stamp keeps the time the activity was first
                                                    ' seen.
                                                    If InStr(Form1.Agent(xag, 11), GroupString) = 0 Then
                                                        eli = 7
                                                        Form1.Agent(xag, 11) = GroupString & " (" & Now.Hour.ToString("00") & ":" & Now.Minute.ToString("00") & " " & Now.Day.ToString("00") & "." & Now.Month.ToString("00") & ")"

                                                    End If

                                                End If

                                            Else
                                                'no Presence

                                                Form1.Agent(xag, 10) = "False"
                                                ' Column 10 has just become "False"; column 6 is
                                                ' reset under PresPrio and column 11 gets only the
                                                ' current HH:mm dd.MM stamp, renewed on each poll
                                                ' without presence.
                                                If Form1.PresPrio Then Form1.Agent(xag, 6) = "-1"
                                                eli = 8
                                                Form1.Agent(xag, 11) = " (" & Now.Hour.ToString("00") & ":" & Now.Minute.ToString("00") & " " & Now.Day.ToString("00") & "." & Now.Month.ToString("00") & ")"

                                            End If
                                            ' With CFUdis set, column 3 mirrors call forwarding: a
                                            ' cfu forward with an e164 endpoint in the full user
                                            ' reply makes it "False", none makes it "True". The
                                            ' primary-group step below does not set column 3 to
                                            ' "True" while CFUdis is on.
                                            If Form1.CFUdis Then

                                                eli = 9
                                                If InStr(userXml, "type=" & Chr(34) & "cfu" & Chr(34) & "><ep e164=") > 0 Then
                                                    Form1.Agent(xag, 3) = "False"
                                                Else
                                                    Form1.Agent(xag, 3) = "True"
                                                End If
                                            End If


                                        Else
                                            ' Alert present: column 7 is "True" and column 20 is
                                            ' stamped only on the first poll that sees the alert,
                                            ' so the ring time is measured from there. Without
                                            ' PresPrio column 31 is set to "TRUE".
                                            eli = 10
                                            Form1.Agent(xag, 7) = "True"
                                            If Val(Form1.Agent(xag, 20)) = 0 Then Form1.Agent(xag, 20) = Date.Now.ToString
                                            If Not Form1.PresPrio Then Form1.Agent(xag, 31) = "TRUE"

                                        End If

                                        'take care about time count

                                        If UI.channel Then
                                            ' KanalJeAgent keeps each matched agent's channel state
                                            ' for the call pass at 968. Kanal holds the value of the
                                            ' last matched agent and stands in for an agent not seen.
                                            Kanal = True
                                            KanalJeAgent(Form1.Agent(xag, 1)) = True
                                            eli = 11
                                            ' A busy channel sets column 4 to "False" and stamps
                                            ' column 25 unless it already holds a start time, so
                                            ' column 25 keeps the time the talk began across
                                            ' polls.
                                            Form1.Agent(xag, 4) = "False"
                                            If Form1.Agent(xag, 25) = "" Then
                                                Form1.Agent(xag, 25) = Date.Now.ToString
                                            Else
                                                If Val(Form1.Agent(xag, 25)) = 0 Then
                                                    Form1.Agent(xag, 25) = Date.Now.ToString
                                                End If
                                            End If

                                            ' Channel value 2 restamps column 45 on every poll, so
                                            ' it ends up holding the last poll that saw that
                                            ' value.
                                            If UI.channel = 2 Then Form1.Agent(xag, 45) = Date.Now.ToString
                                            If Form1.PresPrio Then Form1.Agent(xag, 6) = "-1"
                                            If myDBGon Then agent_Trace(Form1.Agent(xag, 1), "_Talk_Channel_", UI.channel.ToString)

                                        Else
                                            ' No channel: both Kanal and this agent's KanalJeAgent
                                            ' entry become False for the call pass.
                                            Kanal = False
                                            KanalJeAgent(Form1.Agent(xag, 1)) = False


                                        End If

                                        ' GroupChange is True when any of the user's groups equals
                                        ' PrimaryGroup; singleElem is typed Object, so .group is
                                        ' resolved at run time.
                                        eli = 27
                                        GroupChange = False
                                        For Each singleElem In UI.groups
                                            If Form1.PrimaryGroup <> "" Then
                                                If singleElem.group = Form1.PrimaryGroup Then GroupChange = True
                                            End If
                                        Next


                                        eli = 28
                                        ' Membership in the primary group starts a timer: column 3
                                        ' turns "True" and column 29 takes the start time, unless
                                        ' CFUdis controls column 3.
                                        If GroupChange Then
                                            eli = 29
                                            If Form1.Agent(xag, 3) = "False" Then
                                                If Not Form1.CFUdis Then Form1.Agent(xag, 3) = "True" : Form1.Agent(xag, 29) = Date.Now.ToString

                                            End If

                                        Else
                                            ' Leaving the primary group books the seconds since
                                            ' column 29 into column 30, capped at 86400. Example:
                                            ' column 30 at 86000 plus 600 more would exceed the
                                            ' cap, so column 30 becomes 86400 and nothing is
                                            ' added. Column 29 is then set to "0".
                                            eli = 30
                                            Sekunden = 0
                                            If Form1.Agent(xag, 3) = "True" Then
                                                Form1.Agent(xag, 3) = "False"

                                                If Form1.Agent(xag, 29) <> "" Then
                                                    If Val(Form1.Agent(xag, 29)) Then
                                                        eli = 31
                                                        Sekunden = DateDiff("s", Form1.Agent(xag, 29), Date.Now.ToString)
                                                    End If

                                                End If

                                                If Val(Form1.Agent(xag, 30)) + Sekunden > 86400 Then
                                                    Form1.Agent(xag, 30) = "86400"
                                                    Sekunden = 0
                                                End If

                                                Form1.Agent(xag, 30) = Str(Val(Form1.Agent(xag, 30)) + Sekunden)
                                                Form1.Agent(xag, 29) = "0"
                                            End If

                                        End If

                                    End If

                                Next


                            End If

1:

                        Catch

                            ' Logs the step marker eli, Err.Erl, the agent index xag and column 0
                            ' of that row; the For Each then continues with the next user.
                            If Err.Number Then
                                Form1.TCPerror.Text = " Event:" & Str(Err.Number) & " <error in Looping all Agents>"
                                Form1.Achtung.Visible = True
                                Form1.ErrorLog(Now & Form1.TCPerror.Text)
                                Form1.ErrorLog(Now & "CPS:" & eli.ToString & " eln:" & Err.Erl.ToString & " me.xag:" & xag.ToString)
                                Dim hlp5 As String = ""

                                For pop = 0 To 30
                                    hlp5 &= pop.ToString & " " & Form1.Agent(xag, pop)

                                Next

                                Form1.ErrorLog(Now & Form1.Agent(xag, 0))

                            End If

                            Err.Clear()


                        End Try

                        si = 3


                    Next

                    ' CntSet runs once after all users, before the call pass reads the updated
                    ' rows.
                    CntSet()
                Catch

                    ' A failure in the user loop outside its inner handlers invalidates the PBX
                    ' session, counts the error in RepFehler and empties rows 0 to 99 of WQLa and
                    ' SWQCReg, so the waiting registers are rebuilt by later polls. The Exit Sub
                    ' below skips the call pass and does not call startPolling.
                    form.pbxSession = -1 'denn mit dieser Verbindung wird es wahrscheinlich nichts mehr....

                    If Err.Number Then
                        Form1.TCPerror.Text = " Event:" & Str(Err.Number) & " <error in User Info (link not o.k.)>"
                        Form1.Achtung.Visible = True
                        Form1.RepFehler.Text = (Val(Form1.RepFehler.Text) + 1).ToString
                        Form1.RepFehler.Visible = True
                        Form1.ErrorLog(Now & Form1.TCPerror.Text & " - " & si.ToString)

                        For s = 0 To 99
                            WQLa(s, 0) = ""
                            WQLa(s, 1) = ""
                            WQLa(s, 2) = ""
                            WQLa(s, 3) = ""
                            SWQCReg(s, 0) = ""
                            SWQCReg(s, 1) = ""
                        Next

                    End If

                    Err.Clear()

                    Exit Sub

                End Try

            End If

        Catch

            ' The outer handler re-arms the poll and hands a pending webreq1 over to webreq2, the
            ' same step as after a finished call pass.
            startPolling()

            If webreq1 Then
                webreq1 = False
                webreq2 = True
            End If

            Exit Sub

        End Try

        ' Call pass: each call is handled party by party, and every party runs through agent
        ' tracking, the waiting registers, the Handl table and the counters in that order.
        Try

            For Each CI In e.Result.call


                ' Both are reset per call: tHnow to the current time, and CNstr to empty until a
                ' leg2 party supplies its number.
                tHnow = Now
                CNstr = ""

                version = "ci.msg=" & CI.msg & " ci.user=" & Str(CI.user) & " ci.call=" & Str(CI.call) & " ci.state=" & Str(CI.state) & " ci.reg=" & Str(CI.reg) & "ci.active="

                If CI.active Then
                    version &= "True"
                Else
                    version &= "False"
                End If
                ' TopH and topHt restart at 0 for each call. topHt later picks the queue-call step
                ' for the call: 1 for a newly created Handl row, 99 for an existing row or no
                ' step, 2 when the call was passed on (its row is marked BUSY), 3 when it is
                ' inactive, 4 when it is counted as abandoned.
                TopH = 0
                topHt = 0

                Try

                    For Each CR In CI.No

                        CRstate = 0
                        CR3 = 0
                        StH = ""

                        callHandle = Len(MyConf)

                        ' callcheck is passed to Form1.CheckCall further down; when it is False
                        ' afterwards the remaining parties of this call are skipped.
                        callcheck = False

                        ' crInfo is only used in the debug traces of the direction step.
                        crInfo = "cr.e164=" & CR.e164 & " cr.type=" & CR.type & " ci.cn=" & CR.cn & " ci.dn=" & CR.dn & " ci.h323=" & CR.h323 & " ci.state=" & Str(CI.state)

                        ' With Fake entries configured, a party whose cn matches column 2 of Fe164
                        ' rows 1 to Fake gets the number from column 1 before anything else reads
                        ' CR.e164.
                        If Form1.Fake > 0 Then
                            For cV = 1 To Form1.Fake
                                If Form1.Fe164(cV, 2) = CR.cn Then
                                    CR.e164 = Form1.Fe164(cV, 1)
                                    Exit For
                                End If
                            Next
                        End If

                        Try

                            ob = 0

                            ' TopH flips for each party: the first party sets it to 1, sets topHt
                            ' to 99 and supplies hint; the second sets it back to 0, the third to
                            ' 1 again. Tests that require TopH = 0 therefore apply to the second,
                            ' fourth and later even parties, unless a Handl lookup has put a row
                            ' number into TopH in between.
                            If TopH = 0 Then
                                topHt = 99
                                TopH = 1
                                hint = CR.e164
                                If hint = "" Then hint = "unknown"
                            Else
                                TopH = 0
                            End If

                            ob = 1

                            ' Active call: every agent row is checked twice, first as the owner of
                            ' the call through column 12, then as the party itself through column
                            ' 1.
                            If CI.active Then

                                ob = 2
                                For i = 1 To Form1.AgentCNT 'new one


                                    ' Column 12 holds the agent's main call id. If the agent is
                                    ' not ringing (column 7 "False"), column 34 gets the current
                                    ' longest wait in seconds from TC01M and TC01S while column 15
                                    ' marks a call in progress, so 02 and 10 give 130; otherwise
                                    ' column 34 is emptied.
                                    If Val(Form1.Agent(i, 12)) = CI.call Then

                                        If Form1.Agent(i, 7) = "False" Then 'taken care about minimal duration

                                            If Form1.Agent(i, 15) = "True" Then 'before maybe added nl
                                                Form1.Agent(i, 34) = (Val(Form1.TC01S.Text) + Val(Form1.TC01M.Text) * 60).ToString
                                            Else
                                                Form1.Agent(i, 34) = ""
                                            End If

                                        End If


                                        ' A party whose h323 name equals a queue user, compared
                                        ' without case, marks the call as a queue call in columns
                                        ' 36 and 37; for the SWQ queue user column 39 also stores
                                        ' the call id, for the plain queue user column 42 is set.
                                        If Form1.SWQQueueUser <> "" AndAlso UCase(CR.h323) = UCase(Form1.SWQQueueUser) Then
                                            'this is the situation that talkin goes directly to user
                                            Form1.Agent(i, 39) = CI.call.ToString
                                            Form1.Agent(i, 36) = "TRUE"
                                            Form1.Agent(i, 37) = "TRUE"

                                        End If
                                        If UCase(CR.h323) = UCase(Form1.QueueUser) Then
                                            Form1.Agent(i, 36) = "TRUE"
                                            Form1.Agent(i, 37) = "TRUE"
                                            Form1.Agent(i, 42) = "TRUE"

                                        End If

                                        ' The party type decides where the number goes. "peer"
                                        ' fills column 8 once ("-" when it has no number) and
                                        ' later only replaces it with a number that starts with
                                        ' the stored one, so 123 may grow to 12345 while 456 does
                                        ' not replace it. "leg2" goes to column 40 and CNstr,
                                        ' "leg2orig" to column 41, and "this" overwrites column 8.
                                        ' "peer" and "this" only apply when the party is not the
                                        ' agent.
                                        Select Case CR.type
                                            Case "peer"
                                                If CR.cn <> Form1.Agent(i, 1) Then
                                                    If Form1.Agent(i, 8) = "" Then
                                                        Form1.Agent(i, 8) = CR.e164
                                                        If Form1.Agent(i, 8) = "" Then Form1.Agent(i, 8) = "-"
                                                    Else
                                                        If Form1.Agent(i, 8) <> CR.e164 Then
                                                            numLen = Len(Form1.Agent(i, 8))
                                                            If numLen > 0 Then
                                                                If Left(CR.e164, Len(Form1.Agent(i, 8))) = Form1.Agent(i, 8) Then
                                                                    Form1.Agent(i, 8) = CR.e164
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            Case "leg2"
                                                Form1.Agent(i, 40) = CR.e164
                                                CNstr = CR.e164
                                            Case "leg2orig"
                                                Form1.Agent(i, 41) = CR.e164
                                            Case "this"
                                                If CR.cn <> Form1.Agent(i, 1) Then
                                                    Form1.Agent(i, 8) = CR.e164
                                                    If Form1.Agent(i, 8) = "" Then
                                                        Form1.Agent(i, 8) = "-"
                                                    End If
                                                End If
                                        End Select


                                        ' The direction is kept from the first poll that sees it:
                                        ' bit 128 of the state means "OUT", a clear bit "IN", and
                                        ' neither overwrites the other until column 16 is emptied.
                                        ' State 7 leaves it untouched. Example: 133 has bit 128
                                        ' set and gives "OUT".
                                        If CI.state <> 7 Then
                                            If (CI.state And 128) = 128 Then
                                                If Form1.Agent(i, 16) <> "IN" Then Form1.Agent(i, 16) = "OUT"
                                                If myDBGon Then agent_Trace(Form1.Agent(i, 16), "_CI_State OUT_", crInfo)

                                            Else
                                                If Form1.Agent(i, 16) <> "OUT" Then Form1.Agent(i, 16) = "IN"
                                                If myDBGon Then agent_Trace(Form1.Agent(i, 16), "_CI_State IN_", crInfo)

                                            End If
                                        End If

                                        ob = 3
                                    End If

                                    ' Second check: this party is the agent's own extension.
                                    If Form1.Agent(i, 1) = CR.cn Then

                                        ob = 4

                                        ' With both a main call (column 12) and a second call id
                                        ' (column 38) and the agent waiting for a queue call, the
                                        ' main call is entered in Form1.CallHandle: the row
                                        ' already holding this id, else the first empty row. hint,
                                        ' column 37 and the second call id are stored there. With
                                        ' all 100 rows in use and no match, nothing is stored.
                                        If Form1.Agent(i, 12) <> "" And Form1.Agent(i, 38) <> "" Then

                                            If Form1.Agent(i, 37) = "TRUE" Then 'the agentes waits for call to WQ

                                                If Val(Form1.Agent(i, 12)) = CI.call Then

                                                    idx = -1
                                                    hitcard = False
                                                    For zahlerCall = 0 To 99
                                                        If idx = -1 Then
                                                            If Form1.CallHandle(zahlerCall, 1) = "" Then idx = zahlerCall ' do first if empty
                                                        End If
                                                        If Val(Form1.CallHandle(zahlerCall, 1)) = CI.call Then
                                                            idx = zahlerCall
                                                            Exit For
                                                        End If
                                                    Next

                                                    If idx <> -1 Then
                                                        Form1.CallHandle(idx, 2) = hint

                                                        Form1.CallHandle(idx, 3) = Form1.Agent(i, 37) 'set agent to get call
                                                        Form1.CallHandle(idx, 1) = Form1.Agent(i, 38) 'set call handle

                                                    End If
                                                End If

                                            End If

                                        Else

                                            ' Otherwise every CallHandle row whose id equals this
                                            ' call copies its queue flag into column 37 and its
                                            ' number into column 8 ("-" when empty); with several
                                            ' matches the last row wins.
                                            For Zahlerh = 0 To 99
                                                If Val(Form1.CallHandle(Zahlerh, 1)) = CI.call Then
                                                    Form1.Agent(i, 37) = Form1.CallHandle(Zahlerh, 3)
                                                    Form1.Agent(i, 8) = Form1.CallHandle(Zahlerh, 2)
                                                    If Form1.Agent(i, 8) = "" Then Form1.Agent(i, 8) = "-"
                                                End If
                                            Next

                                        End If


                                        ' A call id above the main one becomes the main call when
                                        ' none is set, else the second call in column 38; a lower
                                        ' id leaves both alone. Example: main 100 and a new call
                                        ' 105 stores 105, with Str's leading space, in column 38.
                                        If CI.call > Val(Form1.Agent(i, 12)) Then
                                            'attention what is main call, at least two numbers
                                            If Form1.Agent(i, 12) = "" Then
                                                Form1.Agent(i, 12) = Str(CI.call)
                                            Else
                                                Form1.Agent(i, 38) = Str(CI.call)
                                            End If
                                        End If

                                        ' CRstate is the low three bits: 4 and 5, also reached by
                                        ' 132 and 133, mark the call in progress in column 15. Any
                                        ' other value ends it: state exactly 7 also sets column 4
                                        ' and clears the main call and its number, and column 15
                                        ' is cleared when the ended call is the only call or the
                                        ' second one.
                                        CRstate = CI.state And 7
                                        If CRstate = 5 Or CRstate = 4 Then
                                            Form1.Agent(i, 15) = "True"
                                        Else

                                            If CI.state = 7 Then
                                                Form1.Agent(i, 4) = "True"
                                                Form1.Agent(i, 12) = ""
                                                Form1.Agent(i, 8) = ""
                                            End If

                                            If Val(Form1.Agent(i, 38)) = 0 Then
                                                'there is no second call
                                                If CI.call = Val(Form1.Agent(i, 12)) Then
                                                    Form1.Agent(i, 15) = "False"
                                                End If

                                            Else
                                                'there is second call
                                                If CI.call = Val(Form1.Agent(i, 38)) Then
                                                    Form1.Agent(i, 15) = "False"
                                                    Form1.Agent(i, 38) = ""
                                                End If
                                            End If


                                        End If

                                        ' The bits worth 1 and 4 both set in an active call, as in
                                        ' states 5 or 133, set column 9.
                                        If (CI.active) And (CI.state And 5) = 5 Then
                                            Form1.Agent(i, 9) = "True"
                                        End If

                                        ' Mask 133 needs the bits worth 128, 4 and 1, as in state
                                        ' 133. The wake-up handling then runs only when column 25
                                        ' holds a start, column 15 reads True, column 31 is "TRUE"
                                        ' and either column 3 is "True" or column 39 holds an id.
                                        If (CI.active) And (CI.state And 133) = 133 Then

                                            ob = 5
                                            Form1.Agent(i, 9) = "True"
                                            If Val(Form1.Agent(i, 25)) <> 0 And Form1.Agent(i, 15) And Form1.Agent(i, 31) = "TRUE" AndAlso (Form1.Agent(i, 3) = "True" Or Val(Form1.Agent(i, 39)) > 0) Then
                                                ' MisC rows 1 to 20: column 0 is emptied on every
                                                ' row, and a row whose number in column 1 equals
                                                ' this agent's number in column 8 gets the time and
                                                ' agent name and sets RcalSys.
                                                If Form1.Agent(i, 3) = "True" Then

                                                    For mc = 1 To 20
                                                        Form1.MisC(mc, 0) = ""
                                                        If Form1.MisC(mc, 1) = Form1.Agent(i, 8) Then
                                                            Form1.MisC(mc, 4) = Date.Now.ToString
                                                            Form1.MisC(mc, 3) = Form1.Agent(i, 1)

                                                            Form1.RcalSys = True
                                                        End If
                                                    Next
                                                End If

                                                ' Wup2Do is only non-zero for a queue call marked in
                                                ' column 36: it starts from GenWRUP and is replaced
                                                ' by the agent's own column 5 when that is positive
                                                ' and GenOVR is off. Example: GenWRUP 30, column 5
                                                ' "45", GenOVR off gives 45. Column 36 is cleared so
                                                ' this happens once per call.
                                                Wup2Do = 0

                                                If Form1.Agent(i, 36) = "TRUE" Then
                                                    Form1.Agent(i, 36) = ""
                                                    Wup2Do = Form1.GenWRUP
                                                    If Not Form1.GenOVR Then
                                                        If Val(Form1.Agent(i, 5)) > 0 Then Wup2Do = Val(Form1.Agent(i, 5))
                                                    End If
                                                End If

                                                ' Without PresPrio and outside BeSlave mode, a
                                                ' positive Wup2Do calls DoubleCheck with "OU" for
                                                ' the agent in GroupName and SWQGroup. Before that
                                                ' the current column 3, or column 17 for the SWQ
                                                ' group, is saved as "True" or "False" in column 44
                                                ' or 47, depending on column 43. Columns 6 and 31
                                                ' are reset afterwards. With PresPrio only column 31
                                                ' becomes "TRUE".
                                                If Not Form1.PresPrio Then
                                                    If Not Form1.BeSlave Then

                                                        If Wup2Do > 0 Then
                                                            Xnow = "OUT"
                                                            If Form1.Agent(i, 43) = "True" Then
                                                                If Form1.SWQQueueUser <> "" Then
                                                                    If Form1.Agent(i, 3) = "True" Then
                                                                        Form1.Agent(i, 44) = "True" 'CFUsave
                                                                    Else
                                                                        Form1.Agent(i, 44) = "False" 'CFUsave
                                                                    End If

                                                                    DoubleCheck("OU", Form1.GroupName, Form1.Agent(i, 1))
                                                                End If
                                                                DoubleCheck("OU", Form1.SWQGroup, Form1.Agent(i, 1))
                                                            Else

                                                                If Form1.Agent(i, 3) = "True" Then
                                                                    Form1.Agent(i, 47) = "True" 'CFUsave
                                                                Else
                                                                    Form1.Agent(i, 47) = "False" 'CFUsave
                                                                End If

                                                                DoubleCheck("OU", Form1.GroupName, Form1.Agent(i, 1))

                                                                If Form1.SWQQueueUser <> "" Then

                                                                    If Form1.Agent(i, 17) = "True" Then
                                                                        Form1.Agent(i, 44) = "True" 'CFUsave WQ
                                                                    Else
                                                                        Form1.Agent(i, 44) = "False" 'CFUsave WQ
                                                                    End If

                                                                    DoubleCheck("OU", Form1.SWQGroup, Form1.Agent(i, 1))

                                                                End If
                                                            End If

                                                            Form1.Agent(i, 6) = "-1"
                                                            Form1.Agent(i, 31) = "FALSE"
                                                        End If
                                                    End If
                                                Else
                                                    Form1.Agent(i, 31) = "TRUE"
                                                End If


                                            End If

                                        End If

                                    End If

                                Next


                            Else

                                ' Inactive call: the first CallHandle row holding its id is
                                ' emptied so the row can be reused.
                                ob = 6

                                For chIdx = 0 To 99 'avoid not canceled handles with Abo
                                    If Val(Form1.CallHandle(chIdx, 1)) = CI.call Then
                                        Form1.CallHandle(chIdx, 1) = ""
                                        Form1.CallHandle(chIdx, 2) = ""
                                        Form1.CallHandle(chIdx, 3) = ""
                                        Exit For
                                    End If
                                Next

                                ' Every agent row whose extension is this party is settled for the
                                ' ended call.
                                For i = 1 To Form1.AgentCNT

                                    ob = 7
                                    If Form1.Agent(i, 1) = CR.cn Then
                                        ' Column 39 is cleared once its direct queue call is gone.
                                        If CI.call = Val(Form1.Agent(i, 39)) Then Form1.Agent(i, 39) = ""

                                        ob = 8
                                        ' State 6 counts one in M15CO when column 42 marked the
                                        ' call as passing through the queue user, then clears
                                        ' columns 36 and 42.
                                        If CI.state = 6 Then
                                            If Form1.Agent(i, 42) = "TRUE" Then
                                                Form1.M15CO.Text = (Val(Form1.M15CO.Text) + 1).ToString("0000")
                                            End If

                                            Form1.Agent(i, 36) = "" 'WupisDoubleNo
                                            Form1.Agent(i, 42) = ""

                                        End If

                                        ' Only the end of the agent's main call is settled here;
                                        ' Val turns the stored id into a number for the comparison
                                        ' with the call id.
                                        If Val(Form1.Agent(i, 12)) = CI.call.ToString Then

                                            ' The test accepts low bits 6 or 7, so states 6, 7,
                                            ' 134 and 135 all pass.
                                            If (CI.state And 7) = 7 Or (CI.state And 6) = 6 Then

                                                If Not If(KanalJeAgent.ContainsKey(Form1.Agent(i, 1)), KanalJeAgent(Form1.Agent(i, 1)), Kanal) Then
                                                    Form1.Agent(i, 45) = "0"
                                                    Form1.Agent(i, 38) = "" '24.05.2023
                                                End If


                                                ' A second call that is this same call is dropped.
                                                If Val(Form1.Agent(i, 38)) = CI.call.ToString Then
                                                    Form1.Agent(i, 38) = ""
                                                End If


                                                ' A remaining second call becomes the main call: it
                                                ' counts in column 24 and M15AO, and the seconds
                                                ' since column 45 are added to column 27 before
                                                ' column 45 is reset to "0". SetnewCallP then keeps
                                                ' the call fields below from being cleared.
                                                If Form1.Agent(i, 38) <> "" Then

                                                    SetnewCallP = True

                                                    Form1.Agent(i, 12) = Form1.Agent(i, 38)
                                                    Form1.Agent(i, 38) = ""
                                                    Form1.Agent(i, 24) = (Val(Form1.Agent(i, 24)) + 1).ToString

                                                    Form1.M15AO.Text = (Val(Form1.M15AO.Text) + 1).ToString("0000")
                                                    Sekunden = 0

                                                    If Form1.Agent(i, 45) <> "" Then
                                                        If Val(Form1.Agent(i, 45)) Then
                                                            Sekunden = DateDiff("s", Form1.Agent(i, 45), Date.Now.ToString)
                                                        End If
                                                    End If

                                                    Form1.Agent(i, 27) = Str(Val(Form1.Agent(i, 27)) + Sekunden)
                                                    Form1.Agent(i, 45) = "0"

                                                Else


                                                    ' No second call: the call is over, and the
                                                    ' direction counters and the wake-up timer are
                                                    ' settled.
                                                    SetnewCallP = False


                                                    Sekunden = 0

                                                    If myDBGon Then agent_Trace(Form1.Agent(i, 4), "_One_Flag_SP_", Form1.Agent(i, 9) & "_DI_ " & Form1.Agent(i, 16) & "_oCNT_" & Form1.Agent(i, 24) & "_iCNT_" & Form1.Agent(i, 23) & Form1.Agent(i, 1))

                                                    '09.02.2022  
                                                    If Form1.MinDurTH > 0 Then

                                                        ' With MinDurTH set, a call whose start in column 25
                                                        ' lies fewer than MinDurTH seconds back has its
                                                        ' direction cleared, so it is not counted below;
                                                        ' with MinDurTH 5, a call started 3 seconds ago is
                                                        ' dropped. A failing date conversion is logged and
                                                        ' the call is counted normally.
                                                        Try

                                                            If Val(Form1.Agent(i, 25)) <> 0 Then
                                                                If IsDate(Form1.Agent(i, 25)) Then
                                                                    If DateDiff("s", Form1.Agent(i, 25), Date.Now) < Form1.MinDurTH Then
                                                                        If myDBGon Then agent_Trace(Form1.Agent(i, 1), "_Short_Call_dir_" & Form1.Agent(i, 16), Form1.Agent(i, 25) & " - " & Date.Now)
                                                                        Form1.Agent(i, 16) = ""
                                                                    End If
                                                                End If
                                                            End If

                                                        Catch er As Exception

                                                            Form1.ErrorLog(Now & " Event:" & Str(Err.Number) & " <error in Short Call Evaluation")


                                                        End Try

                                                    End If


                                                    ' Counting happens once per call: only while column
                                                    ' 4 is still "False", which the same step turns to
                                                    ' "True". A call without a direction only resets
                                                    ' columns 4 and 25 in the Else branch.
                                                    If Form1.Agent(i, 16) = "IN" Or Form1.Agent(i, 16) = "OUT" Then
                                                        If Form1.Agent(i, 4) = "False" Then

                                                            Form1.agentGoodDatat = True

                                                            Form1.Agent(i, 4) = "True" 'start Idle timer again after end of call HL
                                                            ' When column 9 is not "True", column 25 is reset to
                                                            ' "0", so the talk time added below is 0; a queue
                                                            ' call marked in column 36 still counts in column
                                                            ' 22.
                                                            If Form1.Agent(i, 9) = "True" Then

                                                            Else
                                                                If Form1.Agent(i, 36) = "TRUE" Then Form1.Agent(i, 22) = Str(Val(Form1.Agent(i, 22)) + 1)
                                                                Form1.Agent(i, 25) = "0" '27.08.2020 subtract one because call ended in WQ
                                                            End If

                                                            ' Outgoing: column 23 counts the call (under
                                                            ' JustQueue only queue calls marked in column 37)
                                                            ' and column 26 adds the seconds since column 25,
                                                            ' again 0 under JustQueue for other calls.
                                                            If Form1.Agent(i, 16) <> "IN" Then

                                                                If Form1.JustQueue = False Then
                                                                    Form1.Agent(i, 23) = (Val(Form1.Agent(i, 23)) + 1).ToString
                                                                Else

                                                                    If Form1.Agent(i, 37) = "TRUE" Then
                                                                        Form1.Agent(i, 23) = (Val(Form1.Agent(i, 23)) + 1).ToString
                                                                    Else
                                                                        If myDBGon Then agent_Trace(Form1.Agent(i, 1), "_Just_WQ_missmatch_", Form1.Agent(i, 37))
                                                                    End If

                                                                End If

                                                                If Form1.Agent(i, 25) <> "" Then
                                                                    If Val(Form1.Agent(i, 25)) <> 0 Then
                                                                        If IsDate(Form1.Agent(i, 25)) Then
                                                                            Sekunden = DateDiff("s", Form1.Agent(i, 25), Date.Now)
                                                                        End If
                                                                    End If
                                                                End If
                                                                If Form1.JustQueue And Form1.Agent(i, 37) <> "TRUE" Then
                                                                    Sekunden = 0
                                                                End If
                                                                Form1.Agent(i, 26) = Str(Val(Form1.Agent(i, 26)) + Sekunden)

                                                            Else

                                                                ' Incoming: column 24 and M15AO count the call, a
                                                                ' MisC row with the same number gets this agent and
                                                                ' time and sets RcalSys, and the seconds since
                                                                ' column 25 go to column 27.
                                                                Form1.Agent(i, 24) = (Val(Form1.Agent(i, 24)) + 1).ToString

                                                                If Form1.Agent(i, 8) <> "" Then

                                                                    For ccl = 1 To 20
                                                                        If Form1.MisC(ccl, 1) = Form1.Agent(i, 8) Then
                                                                            Form1.MisC(ccl, 4) = Date.Now.ToString
                                                                            Form1.MisC(ccl, 3) = Form1.Agent(i, 1)

                                                                            Form1.RcalSys = True
                                                                        End If
                                                                    Next

                                                                End If
                                                                Form1.M15AO.Text = (Val(Form1.M15AO.Text) + 1).ToString("0000")
                                                                If Form1.Agent(i, 25) <> "" Then
                                                                    If Val(Form1.Agent(i, 25)) Then
                                                                        Sekunden = DateDiff("s", Form1.Agent(i, 25), Date.Now.ToString)
                                                                    End If
                                                                End If

                                                                Form1.Agent(i, 27) = Str(Val(Form1.Agent(i, 27)) + Sekunden)

                                                            End If

                                                            ' Column 25 is reset so the next call starts a fresh
                                                            ' talk time.
                                                            Form1.Agent(i, 25) = "0"
                                                            'Wakeup Call

                                                            Wup2Do = 0

                                                            ' The wake-up time only starts after a queue call
                                                            ' (column 37 or 39). With PresPrio and column 31
                                                            ' "TRUE", column 6 gets GenWRUP. A direct SWQ call
                                                            ' with column 6 at "-1" gets Wup2WQ when that is
                                                            ' set. Otherwise, without PresPrio and column 31 not
                                                            ' "TRUE", column 5 overrides unless GenOVR, and
                                                            ' column 6 is set only when it reads "-1" and the
                                                            ' time is positive. Each case adds the seconds to
                                                            ' column 28.
                                                            Wup2Do = Form1.GenWRUP
                                                            If Form1.Agent(i, 37) = "TRUE" Or Val(Form1.Agent(i, 39)) > 0 Then


                                                                If (Form1.PresPrio And Form1.Agent(i, 31) = "TRUE") Then
                                                                    Form1.Agent(i, 31) = "FALSE"
                                                                    Form1.Agent(i, 6) = "1"
                                                                    Form1.Agent(i, 6) = Str(Wup2Do)
                                                                    Form1.Agent(i, 28) = Str(Val(Form1.Agent(i, 28)) + Wup2Do)

                                                                ElseIf Val(Form1.Agent(i, 39)) > 0 And Form1.Agent(i, 6) = "-1" Then
                                                                    'make separat timer for wup2me to have no effect on xagW(...,6)

                                                                    If Form1.Wup2WQ > 0 Then Wup2Do = Form1.Wup2WQ

                                                                    Form1.tTick = 0
                                                                    Xnow = "OUT"

                                                                    PBXchgOK = False
                                                                    Form1.Agent(i, 6) = Str(Wup2Do)
                                                                    Form1.Agent(i, 28) = Str(Val(Form1.Agent(i, 28)) + Wup2Do)

                                                                ElseIf Not Form1.PresPrio And Form1.Agent(i, 31) <> "TRUE" Then

                                                                    If Not Form1.GenOVR Then
                                                                        If Val(Form1.Agent(i, 5)) > 0 Then Wup2Do = Val(Form1.Agent(i, 5))
                                                                    End If

                                                                    If Wup2Do > 0 And Form1.Agent(i, 6) = "-1" Then
                                                                        Form1.tTick = 0
                                                                        Xnow = "OUT"

                                                                        PBXchgOK = False
                                                                        Form1.Agent(i, 6) = Str(Wup2Do)
                                                                        Form1.Agent(i, 28) = Str(Val(Form1.Agent(i, 28)) + Wup2Do)


                                                                    End If

                                                                End If


                                                            End If

                                                            ' Clearing columns 9 and 37 ends the queue-call
                                                            ' marking for this agent.
                                                            Form1.Agent(i, 9) = "False"
                                                            Form1.Agent(i, 37) = ""
                                                        End If
                                                    Else
                                                        ' No direction known: column 4 returns to "True" and
                                                        ' column 25 to "0" without counting.
                                                        If Form1.Agent(i, 4) = "False" Then
                                                            Form1.Agent(i, 4) = "True"
                                                            Form1.Agent(i, 25) = "0"
                                                        End If
                                                    End If

                                                End If

                                            End If



                                            If CI.state = 6 Then

                                            End If


                                            ' Unless the second call took over, the agent's call
                                            ' fields are emptied; column 42 is kept for a call
                                            ' whose low four bits are 6.
                                            If Not SetnewCallP Then

                                                Form1.Agent(i, 8) = ""
                                                Form1.Agent(i, 40) = ""
                                                Form1.Agent(i, 41) = ""
                                                Form1.Agent(i, 12) = ""
                                                Form1.Agent(i, 16) = ""
                                                Form1.Agent(i, 36) = ""
                                                If (CI.state And 15) <> 6 Then Form1.Agent(i, 42) = ""

                                            End If

                                        End If

                                    End If


                                Next

                            End If


                            ' CntSet runs after every party, after the agent updates and before
                            ' the registers.
                            CntSet()

                            ' SWQCReg row 0, column 0 holds the number of waiting entries as
                            ' two-digit text; rows 1 to that number hold call id (column 0) and
                            ' caller number (column 1). The loop leaves vorgerTime at the row for
                            ' this call, or 0, and a party other than the SWQ queue user with a
                            ' number updates the stored number.
                            vorgerTime = 0
                            ob = 9

                            'manage Call Info Here

                            For i2 As Integer = 1 To Val(SWQCReg(0, 0))
                                ob = 10
                                If CI.call = Val(SWQCReg(i2, 0)) Then

                                    ob = 11

                                    If Form1.SWQQueueUser <> "" Then
                                        If CR.cn <> Form1.SWQQueueUser Then
                                            If CR.e164 <> "" Then
                                                SWQCReg(i2, 1) = CR.e164
                                            End If
                                        End If
                                    End If

                                    vorgerTime = i2

                                    Exit For
                                End If
                            Next
                            ob = 12
                            ' The register is only maintained from the SWQ queue user's party or
                            ' for a call already in it, with TopH = 0 and a non-empty cn.
                            If (CR.cn = Form1.SWQQueueUser Or vorgerTime <> 0) And TopH = 0 And CR.cn <> "" Then
                                If CI.active Then
                                    ob = 13
                                    ' The queue user's party with low bits 5, 6 or 7 means the
                                    ' call has left the SWQ stage: the stored number goes to
                                    ' RRTabelleSchreiben when GetCalls is set, and the row is
                                    ' removed.
                                    If CR.cn = Form1.SWQQueueUser And ((CI.state And 7) = 5 Or (CI.state And 6) = 6) Then
                                        'OldCall / SWQLayer passed          
                                        If vorgerTime <> 0 Then 'vorgerTime is an Flag Register number (1-99) 

                                            ob = 14
                                            If Form1.GetCalls Then RRTabelleSchreiben(SWQCReg(vorgerTime, 1), "")
                                            SWQCReg(vorgerTime, 0) = ""

                                            'sort waiting Reg
                                            rrr = 0

                                            ' Removal shifts the following rows up by one and
                                            ' lowers the count. Example: count 03 and row 2
                                            ' removed: row 3 moves to row 2 and the count becomes
                                            ' 02; a count below 0 becomes "".
                                            For rrr = vorgerTime To Val(SWQCReg(0, 0))
                                                SWQCReg(rrr, 0) = SWQCReg(rrr + 1, 0)
                                                SWQCReg(rrr, 1) = SWQCReg(rrr + 1, 1)

                                            Next
                                            SWQCReg(rrr + 1, 0) = ""
                                            SWQCReg(rrr + 1, 1) = ""

                                            SWQCReg(0, 0) = (Val(SWQCReg(0, 0)) - 1).ToString("00")

                                            If Val(SWQCReg(0, 0)) < 0 Then
                                                SWQCReg(0, 0) = ""
                                            End If

                                        End If

                                    Else
                                        ob = 15
                                        ' A call not yet in the register is appended: count 02
                                        ' becomes 03 and row 3 takes it. The row then gets the
                                        ' call id and, for parties other than the queue user, the
                                        ' number.
                                        If vorgerTime = 0 Then 'SWQ QueueID not in Reg -Control - New Call in SWQLayer
                                            SWQCReg(0, 0) = (Val(SWQCReg(0, 0)) + 1).ToString("00") ' registertime
                                            vorgerTime = Val(SWQCReg(0, 0))

                                        End If

                                        'we have a Call - fill SWQLayer Information

                                        If vorgerTime > 0 Then
                                            ob = 16
                                            SWQCReg(vorgerTime, 0) = Str(CI.call)
                                            If CR.cn <> Form1.SWQQueueUser Then SWQCReg(vorgerTime, 1) = CR.e164

                                        End If
                                    End If
                                Else

                                    ' An inactive call still in the register is removed with the
                                    ' same shift.
                                    ob = 17
                                    If vorgerTime > 0 Then
                                        ob = 18
                                        SWQCReg(vorgerTime, 0) = ""

                                        'sort waiting Reg
                                        rrr = 0

                                        For rrr = vorgerTime To Val(SWQCReg(0, 0))
                                            SWQCReg(rrr, 0) = SWQCReg(rrr + 1, 0)
                                            SWQCReg(rrr, 1) = SWQCReg(rrr + 1, 1)

                                        Next

                                        SWQCReg(rrr + 1, 1) = ""
                                        SWQCReg(rrr + 1, 0) = ""

                                        SWQCReg(0, 0) = (Val(SWQCReg(0, 0)) - 1).ToString("00")

                                        If Val(SWQCReg(0, 0)) < 0 Then
                                            SWQCReg(0, 0) = ""
                                        End If


                                    End If

                                End If

                            End If
                            ob = 19


                            ' WQchange marks a change in the waiting count, comparing the shown
                            ' CW02 with the register count before CW02 is rewritten.
                            If Val(Form1.CW02.Text) <> Val(SWQCReg(0, 0)) Then
                                WQchange = True
                            End If

                            Form1.CW02.Text = Val(SWQCReg(0, 0)).ToString("00") 'CW02 is for waitingcalls, not for queued calls

                            flagne = False
                            flg = 0

                            ' The WQLa scan covers rows 1 to 99; it finds the row for this call,
                            ' and flg records the first empty row seen before it.
                            fla = Val(WQLa(0, 0)) + 1
                            If fla > 99 Then fla = 99
                            fla = 99

                            For x = 1 To fla
                                If CI.call = Val(WQLa(x, 1)) Then


                                    ' Inside a WQLa row, Chr(172) separates the caller number from
                                    ' numbers added by leg2 parties, and a leg2 party appends a
                                    ' separator and hint. Any other party replaces "unknown" with
                                    ' the number in brackets, or replaces the part before the
                                    ' first separator with hint, keeping up to 20 characters from
                                    ' the separator on; Form1.myAnrufer takes the result.
                                    If CR.type = "leg2" Then

                                        If WQLa(x, 0) = "" Then
                                            WQLa(x, 0) = Chr(172) & hint
                                        Else
                                            WQLa(x, 0) &= Chr(172) & hint
                                        End If
                                    Else

                                        If WQLa(x, 0) = "unknown" Then
                                            If hint <> "" Then
                                                WQLa(x, 0) = "(" & hint & ")"
                                                Form1.myAnrufer = WQLa(x, 0)
                                            End If
                                        Else
                                            If InStr(WQLa(x, 0), Chr(172)) = 0 Then
                                                WQLa(x, 0) = hint
                                            Else
                                                WQLa(x, 0) = hint & Mid(WQLa(x, 0), InStr(WQLa(x, 0), Chr(172)), 20)
                                            End If
                                            Form1.myAnrufer = WQLa(x, 0)
                                        End If
                                    End If
                                    flagne = True
                                    fla = x
                                    Exit For
                                End If

                                If flg = 0 Then
                                    If WQLa(x, 0) = "" Then flg = x
                                End If
                            Next

                            ' For the queue user's party with TopH = 0, topHt records the queue
                            ' stage: 2 for an active call with low bits 5, 1 for another active
                            ' state when a new Handl row is created (99 when one exists), and 3
                            ' for an inactive call.
                            If CR.cn = Form1.QueueUser And TopH = 0 Then
                                ob = 20
                                If CI.active Then

                                    If (CI.state And 15) = 5 Then
                                        If CI.active Then topHt = 2

                                        'OldCall / SWQLayer passed    

                                    Else
                                        topHt = 1

                                        ' handlemin ends at the first empty Handl row after row 0,
                                        ' since a 0 value keeps the test open; TopH becomes the
                                        ' row already holding this call.
                                        handlemin = 0
                                        For zahlerHandle = 0 To 99
                                            If handlemin = 0 And (Val(Handl(zahlerHandle, 0)) = 0) Then handlemin = zahlerHandle
                                            ob = 21
                                            If Val(Handl(zahlerHandle, 0)) = CI.call Then
                                                TopH = zahlerHandle
                                                topHt = 99
                                                Exit For
                                            End If

                                        Next

                                        ' A call without a row gets the first empty one with its
                                        ' id and number; its start time is stamped in the new-call
                                        ' step.
                                        If TopH = 0 Then
                                            ob = 22
                                            TopH = handlemin
                                            Handl(TopH, 0) = Str(CI.call)
                                            Handl(TopH, 1) = CR.e164
                                        End If

                                    End If

                                Else
                                    topHt = 3
                                    'OldCall / SWQLayer passed    
                                End If
                                ob = 23
                                ' States 132 and 129 of an active call add a WQLa row at flg when
                                ' the scan found none, with hint and the call id, and flag
                                ' WQchange.
                                If CI.active And (CI.state = 132 Or CI.state = 129) Then

                                    ob = 24
                                    ' New Value in WQLa for this Call

                                    ob = 26
                                    ' flagne False means the scan found no row for this call.
                                    If Not flagne Then
                                        WQLa(flg, 0) = hint
                                        WQLa(flg, 1) = Str(CI.call)
                                        WQLa(flg, 2) = ""
                                        WQLa(flg, 3) = ""

                                        WQchange = True

                                    End If

                                ElseIf CI.state = 134 Or CI.state = 133 Or Not CI.active Then
                                    ' States 134 and 133, or an inactive call, mark the WQLa row
                                    ' in column 3. When the longest wait shown in TC01 has reached
                                    ' SWque seconds, M15TH counts the call.
                                    ob = 27
                                    fla = Val(WQLa(0, 0))
                                    If fla > 99 Then
                                        fla = 99
                                    End If

                                    ob = 28
                                    fla = 99
                                    FlagWQLa = False

                                    For x = 1 To fla
                                        If CI.call = Val(WQLa(x, 1)) Then
                                            WQLa(x, 3) = "True" 'gestoppter Call mit Handle Freigabe
                                            FlagWQLa = True
                                            Exit For
                                        End If
                                    Next

                                    ob = 29
                                    If FlagWQLa Then

                                        If Val(Form1.TC01S.Text) + Val(Form1.TC01M.Text) * 60 >= Form1.SWque Then
                                            Form1.M15TH.Text = (Val(Form1.M15TH.Text) + 1).ToString("0000")
                                        End If

                                        ob = 30
                                        WQchange = True

                                    End If

                                End If

                            End If

                            ' When the queue user's call is gone, all WQLa rows for it are emptied
                            ' and the name from column 2 is kept in AnrufNamen.
                            If CR.cn = Form1.QueueUser And Not CI.active Then
                                For x = 1 To 99
                                    If CI.call = Val(WQLa(x, 1)) Then
                                        AnrufNamen = WQLa(x, 2)
                                        WQLa(x, 1) = ""
                                        WQLa(x, 0) = ""
                                        WQLa(x, 2) = ""
                                        WQLa(x, 3) = ""
                                    End If
                                Next
                            End If


                        Catch

                            ' The register step logs ob together with topHt, TopH, AgentCNT,
                            ' vorgerTime and fla, then goes on with the queue-call steps.
                            If Err.Number Then
                                Form1.TCPerror.Text = " Event:" & Str(Err.Number) & " - " & Err.Erl.ToString & " <error in Building Call Register>"
                                Form1.Achtung.Visible = True

                                Form1.ErrorLog(Now & Form1.TCPerror.Text)
                                Form1.ErrorLog(ob.ToString)
                                Form1.ErrorLog(topHt.ToString & " " & TopH.ToString & " " & Form1.AgentCNT.ToString & " " & vorgerTime.ToString & " " & fla.ToString)

                            End If

                            Err.Clear()


                        End Try


                        ' A newly created Handl row (topHt 1) is counted once: its empty start
                        ' column is stamped, so later polls of the same call skip this block.
                        If topHt = 1 And TopH <> 0 Then
                            Try

                                If Handl(TopH, 2) = "" Then
                                    Handl(TopH, 2) = Date.Now.ToString
                                    ' callInwork is the new waiting count, the shown CW01 plus
                                    ' one; webreq1 marks a new call for the hand-over at the end
                                    ' of the pass, and M15CI counts it.
                                    callInwork = Val(Form1.CW01.Text) + 1
                                    webreq1 = True
                                    Form1.M15CI.Text = (Val(Form1.M15CI.Text) + 1).ToString("0000")

                                    ' The call alarm fires at THCAs waiting calls only while
                                    ' THCarm.Tag is positive; it sets the tag to "2", counts in
                                    ' THCAC, writes the alarm and copies a configured auto-reset
                                    ' value to THCASet.Tag.
                                    If callInwork >= Form1.THCAs Then
                                        If Val(Form1.THCarm.Tag) > 0 Then
                                            Form1.THCarm.Text = Form1.AlarmDummy.Text
                                            Form1.THCarm.Tag = "2"
                                            Form1.THClast.Text = Date.Now.ToString
                                            Form1.THCAC.Tag = "1"
                                            Form1.THCAC.Text = (Val(Form1.THCAC.Text) + 1).ToString("0000")
                                            Form1.AlarmWrite("call", Form1.THCAC.Text, Form1.THCASet.Text, Str(Val(Form1.CW01.Text)) + 1)
                                            If Val(My.Forms.setup.AlarmAutoReset.Text) > 0 Then Form1.THCASet.Tag = My.Forms.setup.AlarmAutoReset.Text
                                        End If

                                    End If

                                    ' Panel4 turns OrangeRed at THCWs waiting calls and DimGray
                                    ' below; the Agents form copies the colour, and AgentNews is
                                    ' set only when the colour changes.
                                    If callInwork >= Form1.THCWs Then
                                        If Form1.Panel4.BackColor <> Color.OrangeRed Then Form1.Panel4.BackColor = Color.OrangeRed : Agents.Panel4.BackColor = Form1.Panel4.BackColor : Form1.AgentNews = True
                                    Else
                                        If Form1.Panel4.BackColor <> Color.DimGray Then Form1.Panel4.BackColor = Color.DimGray : Agents.Panel4.BackColor = Form1.Panel4.BackColor : Form1.AgentNews = True

                                    End If

                                    ' GabbageCTR takes the new waiting count, capped at 99.
                                    If callInwork > 99 Then callInwork = 99
                                    GabbageCTR = callInwork
                                    Form1.CW01.Text = callInwork.ToString("00")

                                    ' Five periods (AH01, AH02, AH06, AH07, AH08) keep a sample
                                    ' count in AC.Tag and a sum of waiting counts in PC.Tag;
                                    ' AC.Text shows their mean. Example: three samples summing to
                                    ' 7 give 7 / 3, stored in the Long Wert as 2 and shown as 002.
                                    ' Means are capped at 999.
                                    Wert = Val(Form1.AH01AC.Tag) + 1
                                    If Wert > 999 Then Wert = 999
                                    Form1.AH01AC.Tag = Str(Wert)
                                    Form1.AH01PC.Tag = Str(Val(Form1.AH01PC.Tag) + callInwork)
                                    If Wert > 0 Then Wert = Val(Form1.AH01PC.Tag) / Wert
                                    If Wert > 999 Then Wert = 999
                                    Form1.AH01AC.Text = Wert.ToString("000")

                                    Wert = Val(Form1.AH02AC.Tag) + 1
                                    If Wert > 999 Then Wert = 999
                                    Form1.AH02AC.Tag = Str(Wert)
                                    Form1.AH02PC.Tag = Str(Val(Form1.AH02PC.Tag) + callInwork)
                                    If Wert > 0 Then
                                        Wert = Val(Form1.AH02PC.Tag) / Wert
                                    End If
                                    If Wert > 999 Then Wert = 999
                                    Form1.AH02AC.Text = Wert.ToString("000")

                                    Wert = Val(Form1.AH06AC.Tag) + 1
                                    If Wert > 999 Then Wert = 999
                                    Form1.AH06AC.Tag = Str(Wert)
                                    Form1.AH06PC.Tag = Str(Val(Form1.AH06PC.Tag) + callInwork)
                                    If Wert > 0 Then
                                        Wert = Val(Form1.AH06PC.Tag) / Wert
                                    End If
                                    If Wert > 999 Then Wert = 999
                                    Form1.AH06AC.Text = Wert.ToString("000")

                                    Wert = Val(Form1.AH07AC.Tag) + 1
                                    If Wert > 999 Then Wert = 999
                                    Form1.AH07AC.Tag = Str(Wert)
                                    Form1.AH07PC.Tag = Str(Val(Form1.AH07PC.Tag) + callInwork)
                                    If Wert > 0 Then
                                        Wert = Val(Form1.AH07PC.Tag) / Wert
                                    End If
                                    If Wert > 999 Then Wert = 999
                                    Form1.AH07AC.Text = Wert.ToString("000")

                                    Wert = Val(Form1.AH08AC.Tag) + 1
                                    Form1.AH08AC.Tag = Str(Wert)
                                    Form1.AH08PC.Tag = Str(Val(Form1.AH08PC.Tag) + callInwork)
                                    If Wert > 0 Then
                                        Wert = Val(Form1.AH08PC.Tag) / Wert
                                    End If
                                    If Wert > 999 Then Wert = 999
                                    Form1.AH08AC.Text = Wert.ToString("000")


                                    'watch for new higher values
                                    If callInwork > 999 Then callInwork = 999


                                    ' PC.Text keeps the highest waiting count seen per period.
                                    If callInwork > Val(Form1.AH01PC.Text) Then
                                        Form1.AH01PC.Text = callInwork.ToString("000")
                                    End If
                                    If callInwork > Val(Form1.AH02PC.Text) Then
                                        Form1.AH02PC.Text = callInwork.ToString("000")
                                    End If
                                    If callInwork > Val(Form1.AH06PC.Text) Then
                                        Form1.AH06PC.Text = callInwork.ToString("000")
                                    End If
                                    If callInwork > Val(Form1.AH07PC.Text) Then
                                        Form1.AH07PC.Text = callInwork.ToString("000")
                                    End If
                                    If callInwork > Val(Form1.AH08PC.Text) Then
                                        Form1.AH08PC.Text = callInwork.ToString("000")
                                    End If

                                    ' The TC totals count new queue calls per period, capped at
                                    ' their display width: six digits for AH01, AH07 and AH08,
                                    ' seven for AH02 and AH06.
                                    myLongPos = Val(Form1.AH01TC.Text) + 1
                                    If myLongPos > 999999 Then myLongPos = 999999
                                    Form1.AH01TC.Text = myLongPos.ToString("000000")

                                    myLongPos = Val(Form1.AH02TC.Text) + 1
                                    If myLongPos > 9999999 Then myLongPos = 9999999
                                    Form1.AH02TC.Text = myLongPos.ToString("0000000")

                                    myLongPos = Val(Form1.AH06TC.Text) + 1
                                    If myLongPos > 9999999 Then myLongPos = 9999999
                                    Form1.AH06TC.Text = myLongPos.ToString("0000000")

                                    myLongPos = Val(Form1.AH07TC.Text) + 1
                                    If myLongPos > 999999 Then myLongPos = 999999
                                    Form1.AH07TC.Text = myLongPos.ToString("000000")

                                    myLongPos = Val(Form1.AH08TC.Text) + 1
                                    If myLongPos > 999999 Then myLongPos = 999999
                                    Form1.AH08TC.Text = myLongPos.ToString("000000")

                                End If

                            Catch

                                If Err.Number Then
                                    Form1.TCPerror.Text = " Event:" & Str(Err.Number) & " <error in New Call>"
                                    Form1.Achtung.Visible = True
                                    Form1.ErrorLog(Now & Form1.TCPerror.Text)
                                End If

                                Err.Clear()

                            End Try

                        End If

                        'now when signs are gone out, when calls are gone
                        If topHt = 2 Or topHt = 3 Then 'topHt 3 is for CI.active = false
                            ' Everything from here to the CW01 and total-wait refresh runs only
                            ' for topHt 2 or 3, so the counters move only when the queue user's
                            ' call is passed on or no longer active.
                            Try

                                ' GabbageCTR is rebuilt below from the Handl rows 1 to 99 that
                                ' still hold a start time.
                                GabbageCTR = 0

                                For ccc = 1 To 99

                                    ' The row for this call; its start time gives the wait in
                                    ' HUPS, or 0 when the row has no start.
                                    If Val(Handl(ccc, 0)) = Val(CI.call) Then

                                        TopH = ccc
                                        If Handl(ccc, 2) <> "" Then
                                            HUP = Handl(ccc, 2)
                                        Else
                                            HUP = Now
                                        End If
                                        HUPspan = Now.Subtract(HUP)
                                        ' HUPS counts the whole span in seconds, so a wait of
                                        ' 1 h 2 min 5 s gives 3725.
                                        ' The sign is dropped too, so a start stamp in the future
                                        ' still yields a positive value.
                                        HUPS = Fix(HUPspan.TotalSeconds)
                                        If HUPS < 0 Then HUPS = HUPS * -1


                                        ' Passed on (topHt 2): the row keeps its id, is marked
                                        ' BUSY, loses its start time and stores the number in
                                        ' column 4, so it no longer counts as waiting.
                                        If topHt = 2 Then
                                            Handl(ccc, 3) = "BUSY"
                                            Handl(ccc, 2) = ""
                                            Handl(ccc, 4) = hint

                                        Else
                                            ' Gone (topHt 3): a row that still has a start and
                                            ' waited at least MinDurTH seconds goes to
                                            ' RRTabelleSchreiben with hint and the leg2 number in
                                            ' CNstr, and intv takes its wait.
                                            If Handl(ccc, 2) <> "" And HUPS >= Form1.MinDurTH Then

                                                'there is no Call before ended in PBX - in SOAP it is, mark the Answered Handle 
                                                RRTabelleSchreiben(hint, CNstr)

                                                If Handl(ccc, 3) <> "BUSY" Then
                                                    If Handl(ccc, 2) <> "" Then

                                                        HUP2 = Handl(ccc, 2)
                                                        intv = Now - HUP2

                                                        ' intv is kept only while its seconds plus one stay
                                                        ' below the longest wait shown in TC01; otherwise it
                                                        ' is reset to zero. Example: a 40-second wait
                                                        ' against a shown 01:10, that is 70 s, keeps 40
                                                        ' seconds. Only the Seconds and Minutes parts of
                                                        ' intv are read.
                                                        If intv.Seconds + 1 + intv.Minutes * 60 >= Val(Form1.TC01S.Text) + Val(Form1.TC01M.Text) * 60 Then

                                                            intv = Now - Now

                                                        End If


                                                    End If
                                                End If

                                                Handl(ccc, 0) = ""

                                                Handl(ccc, 1) = ""
                                                Handl(ccc, 2) = ""

                                            End If

                                            ' A row not passed on counts as abandoned when it
                                            ' waited at least MinDurTH seconds (topHt 4); a
                                            ' shorter one is dropped with topHt 1. Example:
                                            ' MinDurTH 5 and 12 seconds waited gives 4. The row is
                                            ' emptied in both cases.
                                            If Handl(ccc, 3) <> "BUSY" Then

                                                If HUPS >= Form1.MinDurTH Then
                                                    topHt = 4
                                                Else
                                                    topHt = 1 ' new Call stopped
                                                End If

                                            End If

                                            Handl(ccc, 0) = ""

                                            Handl(ccc, 1) = ""

                                            Handl(ccc, 2) = ""
                                            Handl(ccc, 3) = ""

                                            Handl(ccc, 4) = ""

                                        End If

                                        ' waitInwork is the waiting count after this call left,
                                        ' floored at 0; it only drives Panel4 here, while CW01 is
                                        ' rewritten from GabbageCTR later.
                                        callInwork = Val(Form1.CW01.Text) - 1
                                        If callInwork < 0 Then callInwork = 0
                                        Dim waitInwork As Integer = callInwork

                                        If topHt = 4 Then

                                            ' An abandoned call adds one to CA01, capped at 99
                                            ' with a log entry, and Panel5 follows THAWs the way
                                            ' Panel4 follows THCWs.
                                            callInwork = Val(Form1.CA01.Text) + 1
                                            If callInwork > 99 Then
                                                callInwork = 99
                                                Form1.ErrorLog(Now & "Abandoned >99 " & HUPS.ToString & " - " & Handl(ccc, 3))
                                            End If


                                            Form1.CA01.Text = callInwork.ToString("00")


                                            If callInwork >= Form1.THAWs Then
                                                If Form1.Panel5.BackColor <> Color.OrangeRed Then Form1.Panel5.BackColor = Color.OrangeRed : Agents.Panel5.BackColor = Form1.Panel5.BackColor : Form1.AgentNews = True
                                            Else
                                                If Form1.Panel5.BackColor <> Color.DimGray Then Form1.Panel5.BackColor = Color.DimGray : Agents.Panel5.BackColor = Form1.Panel5.BackColor : Form1.AgentNews = True

                                            End If
                                        End If

                                        If waitInwork >= Form1.THCWs Then
                                            If Form1.Panel4.BackColor <> Color.OrangeRed Then Form1.Panel4.BackColor = Color.OrangeRed : Agents.Panel4.BackColor = Form1.Panel4.BackColor : Form1.AgentNews = True

                                        Else
                                            If Form1.Panel4.BackColor <> Color.DimGray Then Form1.Panel4.BackColor = Color.DimGray : Agents.Panel4.BackColor = Form1.Panel4.BackColor : Form1.AgentNews = True

                                        End If


                                        If topHt = 4 Then

                                            ' The abandon alarm works like the call alarm, keyed
                                            ' on THAAs, THAarm, THAAC and THAASet.
                                            If callInwork >= Form1.THAAs Then
                                                If Val(Form1.THAarm.Tag) > 0 Then
                                                    Form1.THAarm.Text = Form1.AlarmDummy.Text
                                                    Form1.THAarm.Tag = "2"

                                                    Form1.THAAC.Tag = "1"
                                                    Form1.THAlast.Text = Date.Now.ToString
                                                    Form1.THAAC.Text = (Val(Form1.THAAC.Text) + 1).ToString("0000")
                                                    Form1.AlarmWrite("aban", Form1.THAAC.Text, Form1.THAASet.Text, Form1.CA01.Text)
                                                    If Val(My.Forms.setup.AlarmAutoReset.Text) > 0 Then Form1.THAASet.Tag = My.Forms.setup.AlarmAutoReset.Text
                                                End If

                                            End If


                                            ' Per period PA keeps the highest abandon count and TA
                                            ' the total of abandoned calls, capped at display
                                            ' width; M15CA counts them as well.
                                            If callInwork > Val(Form1.AH01PA.Text) Then Form1.AH01PA.Text = callInwork.ToString("000")
                                            If callInwork > Val(Form1.AH02PA.Text) Then Form1.AH02PA.Text = callInwork.ToString("000")
                                            If callInwork > Val(Form1.AH06PA.Text) Then Form1.AH06PA.Text = callInwork.ToString("000")
                                            If callInwork > Val(Form1.AH07PA.Text) Then Form1.AH07PA.Text = callInwork.ToString("000")
                                            If callInwork > Val(Form1.AH08PA.Text) Then Form1.AH08PA.Text = callInwork.ToString("000")

                                            myLongPos = Val(Form1.AH01TA.Text) + 1
                                            If myLongPos > 99999 Then myLongPos = 99999
                                            Form1.AH01TA.Text = myLongPos.ToString("00000")

                                            Form1.M15CA.Text = (Val(Form1.M15CA.Text) + 1).ToString("0000")


                                            myLongPos = Val(Form1.AH02TA.Text) + 1
                                            If myLongPos > 999999 Then myLongPos = 999999
                                            Form1.AH02TA.Text = myLongPos.ToString("000000")

                                            myLongPos = Val(Form1.AH06TA.Text) + 1
                                            If myLongPos > 999999 Then myLongPos = 999999
                                            Form1.AH06TA.Text = myLongPos.ToString("000000")

                                            myLongPos = Val(Form1.AH07TA.Text) + 1
                                            If myLongPos > 99999 Then myLongPos = 99999
                                            Form1.AH07TA.Text = myLongPos.ToString("00000")

                                            myLongPos = Val(Form1.AH08TA.Text) + 1
                                            If myLongPos > 99999 Then myLongPos = 99999
                                            Form1.AH08TA.Text = myLongPos.ToString("00000")


                                            ' For each period Durchschnitt receives the previous
                                            ' Tag, the period's abandon total and this wait in
                                            ' HUPS; the result goes back into the Tag, and ZentSek
                                            ' and Zentmin, read right after TagMin, fill the
                                            ' seconds and minutes labels.
                                            avH = Val(Form1.AH02AAS.Tag)

                                            Form1.AH02AAS.Tag = Durchschnitt(avH, Val(Form1.AH02TA.Text), HUPS).ToString
                                            TagMin(Form1.AH02AAS.Tag)
                                            Form1.AH02AAS.Text = ZentSek
                                            Form1.AH02AAM.Text = Zentmin

                                            avH = Val(Form1.AH01AAS.Tag)

                                            Form1.AH01AAS.Tag = Durchschnitt(avH, Val(Form1.AH01TA.Text), HUPS).ToString
                                            TagMin(Form1.AH01AAS.Tag)
                                            Form1.AH01AAS.Text = ZentSek
                                            Form1.AH01AAM.Text = Zentmin

                                            avH = Val(Form1.AH07AAS.Tag)

                                            Form1.AH07AAS.Tag = Durchschnitt(avH, Val(Form1.AH07TA.Text), HUPS).ToString
                                            TagMin(Form1.AH07AAS.Tag)
                                            Form1.AH07AAS.Text = ZentSek
                                            Form1.AH07AAM.Text = Zentmin

                                            avH = Val(Form1.AH08AAS.Tag)

                                            Form1.AH08AAS.Tag = Durchschnitt(avH, Val(Form1.AH08TA.Text), HUPS).ToString
                                            TagMin(Form1.AH08AAS.Tag)
                                            Form1.AH08AAS.Text = ZentSek
                                            Form1.AH08AAM.Text = Zentmin

                                            avH = Val(Form1.AH06AAS.Tag)

                                            Form1.AH06AAS.Tag = Durchschnitt(avH, Val(Form1.AH06TA.Text), HUPS).ToString
                                            TagMin(Form1.AH06AAS.Tag)
                                            Form1.AH06AAS.Text = ZentSek
                                            Form1.AH06AAM.Text = Zentmin


                                        End If

                                    End If

                                    ' Checked for every row: rows still holding a start time are
                                    ' counted in GabbageCTR, the earliest start lowers tHnow and
                                    ' the latest raises HUP; the stored strings are converted to
                                    ' dates for the comparison.
                                    If Handl(ccc, 2) <> "" Then
                                        GabbageCTR += 1
                                        If Handl(ccc, 2) < tHnow Then tHnow = Handl(ccc, 2)
                                        If Handl(ccc, 2) > HUP Then HUP = Handl(ccc, 2)
                                    End If

                                    ' The abandon rate per period is TA / TC × 100 as a whole
                                    ' percentage, capped at 99. Example: 3 abandoned of 40 calls
                                    ' gives 7.5, stored in the Integer as 8 and shown as 08.
                                    If Val(Form1.AH01TC.Text) > 0 Then
                                        callInwork = Val(Form1.AH01TA.Text) / Val(Form1.AH01TC.Text) * 100
                                        If callInwork > 99 Then callInwork = 99
                                        Form1.AH01AA.Text = callInwork.ToString("00")
                                    End If

                                    If Val(Form1.AH02TC.Text) > 0 Then
                                        callInwork = Val(Form1.AH02TA.Text) / Val(Form1.AH02TC.Text) * 100
                                        If callInwork > 99 Then callInwork = 99
                                        Form1.AH02AA.Text = callInwork.ToString("00")
                                    End If

                                    If Val(Form1.AH06TC.Text) > 0 Then
                                        callInwork = Val(Form1.AH06TA.Text) / Val(Form1.AH06TC.Text) * 100
                                        If callInwork > 99 Then callInwork = 99
                                        Form1.AH06AA.Text = callInwork.ToString("00")
                                    End If

                                    If Val(Form1.AH07TC.Text) > 0 Then
                                        callInwork = Val(Form1.AH07TA.Text) / Val(Form1.AH07TC.Text) * 100
                                        If callInwork > 99 Then callInwork = 99
                                        Form1.AH07AA.Text = callInwork.ToString("00")
                                    End If

                                    If Val(Form1.AH08TC.Text) > 0 Then
                                        callInwork = Val(Form1.AH08TA.Text) / Val(Form1.AH08TC.Text) * 100
                                        If callInwork > 99 Then callInwork = 99
                                        Form1.AH08AA.Text = callInwork.ToString("00")
                                    End If

                                Next

                            Catch

                                If Err.Number Then
                                    Form1.TCPerror.Text = " Event:" & Str(Err.Number) & " <error in CR Processing>"
                                    Form1.Achtung.Visible = True
                                    Form1.ErrorLog(Now & Form1.TCPerror.Text)
                                End If

                                Err.Clear()

                            End Try

                            Try

                                '-----------------------------Refresh Call time counters------------------- 

                                xag = 0

                                ' The interval to add is the just-ended wait in intv when it has
                                ' seconds or minutes, else the time since the oldest waiting start
                                ' in tHnow, which is near zero when nothing waits.
                                If intv.Seconds + intv.Minutes > 0 Then
                                    xag = 1
                                    stellenHandle = intv
                                Else
                                    xag = 2
                                    stellenHandle = Now - tHnow
                                End If

                                HubFlag = False

                                ' An interval longer than the shown longest wait TC01 is dropped
                                ' and HubFlag set. Example: TC01 at 01:30 and an interval of 1:45
                                ' gives zero.
                                If stellenHandle.Minutes > Val(Form1.TC01M.Text) Then
                                    stellenHandle = Now - Now
                                    HubFlag = True
                                ElseIf stellenHandle.Minutes = Val(Form1.TC01M.Text) AndAlso Val(stellenHandle.Seconds) > Val(Form1.TC01S.Text) Then
                                    stellenHandle = Now - Now
                                    HubFlag = True
                                End If

                                ' Per period the average wait is the total in TW days, hours,
                                ' minutes and seconds divided by the TC call count. A new highest
                                ' average is stored in PWS.Tag and also shown in the peak labels.
                                ' Example: 5 minutes total over 4 calls gives 75 s, shown as
                                ' 01:15; minutes are capped at 99.
                                If Val(Form1.AH01TC.Text) > 0 Then
                                    xag = 3
                                    Wert = (Val(Form1.AH01TWD.Text) * 86400 + Val(Form1.AH01TWH.Text) * 3600 + Val(Form1.AH01TWM.Text) * 60 + Val(Form1.AH01TWS.Text)) / Val(Form1.AH01TC.Text)
                                    If Wert > Val(Form1.AH01PWS.Tag) Then
                                        Form1.AH01PWS.Tag = Wert.ToString
                                        Wert2 = Fix(Wert / 60)
                                        Wert = Wert - Wert2 * 60
                                        If Wert > 59 Then Wert = 0
                                        If Wert2 > 99 Then Wert2 = 99
                                        Form1.AH01AWM.Text = Wert2.ToString("00")
                                        Form1.AH01AWS.Text = Wert.ToString("00")
                                        Form1.AH01PWS.Text = Form1.AH01AWS.Text
                                        Form1.AH01PWM.Text = Form1.AH01AWM.Text

                                    Else
                                        Wert2 = Fix(Wert / 60)
                                        Wert = Wert - Wert2 * 60
                                        If Wert > 59 Then Wert = 0
                                        If Wert2 > 99 Then Wert2 = 99
                                        Form1.AH01AWM.Text = Wert2.ToString("00")
                                        Form1.AH01AWS.Text = Wert.ToString("00")

                                    End If


                                End If

                                ' M15WA is the M15 block's total wait in seconds divided by its
                                ' counted calls.
                                If Val(Form1.M15CI.Text) > 0 Then
                                    xag = 4
                                    Form1.M15WA.Text = (Val(Form1.M15sek.Text) / Val(Form1.M15CI.Text)).ToString("0000")
                                End If

                                If Val(Form1.AH02TC.Text) > 0 Then
                                    xag = 5
                                    Wert = (Val(Form1.AH02TWD.Text) * 86400 + Val(Form1.AH02TWH.Text) * 3600 + Val(Form1.AH02TWM.Text) * 60 + Val(Form1.AH02TWS.Text)) / Val(Form1.AH02TC.Text)
                                    If Wert > Val(Form1.AH02PWS.Tag) Then
                                        xag = 6
                                        Form1.AH02PWS.Tag = Wert.ToString
                                        Wert2 = Fix(Wert / 60)
                                        Wert = Wert - Wert2 * 60
                                        If Wert > 59 Then Wert = 0
                                        If Wert2 > 99 Then Wert2 = 99
                                        Form1.AH02AWM.Text = Wert2.ToString("00")
                                        Form1.AH02AWS.Text = Wert.ToString("00")
                                        Form1.AH02PWS.Text = Form1.AH02AWS.Text
                                        Form1.AH02PWM.Text = Form1.AH02AWM.Text
                                    Else
                                        xag = 7
                                        Wert2 = Fix(Wert / 60)
                                        Wert = Wert - Wert2 * 60
                                        If Wert > 59 Then Wert = 0
                                        If Wert2 > 99 Then Wert2 = 99
                                        Form1.AH02AWM.Text = Wert2.ToString("00")
                                        Form1.AH02AWS.Text = Wert.ToString("00")
                                    End If
                                End If

                                If Val(Form1.AH06TC.Text) > 0 Then
                                    xag = 8
                                    Wert = (Val(Form1.AH06TWD.Text) * 86400 + Val(Form1.AH06TWH.Text) * 3600 + Val(Form1.AH06TWM.Text) * 60 + Val(Form1.AH06TWS.Text)) / Val(Form1.AH06TC.Text)
                                    If Wert > Val(Form1.AH06PWS.Tag) Then
                                        xag = 9
                                        Form1.AH06PWS.Tag = Wert.ToString
                                        Wert2 = Fix(Wert / 60)
                                        Wert = Wert - Wert2 * 60
                                        If Wert > 59 Then Wert = 0
                                        If Wert2 > 99 Then Wert2 = 99
                                        Form1.AH06AWM.Text = Wert2.ToString("00")
                                        Form1.AH06AWS.Text = Wert.ToString("00")
                                        Form1.AH06PWS.Text = Form1.AH06AWS.Text
                                        Form1.AH06PWM.Text = Form1.AH06AWM.Text
                                    Else
                                        xag = 10
                                        Wert2 = Fix(Wert / 60)
                                        Wert = Wert - Wert2 * 60
                                        If Wert > 59 Then Wert = 0
                                        If Wert2 > 99 Then Wert2 = 99
                                        Form1.AH06AWM.Text = Wert2.ToString("00")
                                        Form1.AH06AWS.Text = Wert.ToString("00")
                                    End If
                                End If

                                If Val(Form1.AH07TC.Text) > 0 Then
                                    xag = 11
                                    Wert = (Val(Form1.AH07TWD.Text) * 86400 + Val(Form1.AH07TWH.Text) * 3600 + Val(Form1.AH07TWM.Text) * 60 + Val(Form1.AH07TWS.Text)) / Val(Form1.AH07TC.Text)
                                    If Wert > Val(Form1.AH07PWS.Tag) Then
                                        xag = 12
                                        Form1.AH07PWS.Tag = Wert.ToString
                                        Wert2 = Fix(Wert / 60)
                                        Wert = Wert - Wert2 * 60
                                        If Wert > 59 Then Wert = 0
                                        If Wert2 > 99 Then Wert2 = 99
                                        Form1.AH07AWM.Text = Wert2.ToString("00")
                                        Form1.AH07AWS.Text = Wert.ToString("00")
                                        Form1.AH07PWS.Text = Form1.AH07AWS.Text
                                        Form1.AH07PWM.Text = Form1.AH07AWM.Text
                                    Else
                                        xag = 13
                                        Wert2 = Fix(Wert / 60)
                                        Wert = Wert - Wert2 * 60
                                        If Wert > 59 Then Wert = 0
                                        If Wert2 > 99 Then Wert2 = 99
                                        Form1.AH07AWM.Text = Wert2.ToString("00")
                                        Form1.AH07AWS.Text = Wert.ToString("00")
                                    End If
                                End If

                                If Val(Form1.AH08TC.Text) > 0 Then
                                    xag = 14
                                    Wert = (Val(Form1.AH08TWD.Text) * 86400 + Val(Form1.AH08TWH.Text) * 3600 + Val(Form1.AH08TWM.Text) * 60 + Val(Form1.AH08TWS.Text)) / Val(Form1.AH08TC.Text)
                                    If Wert > Val(Form1.AH08PWS.Tag) Then
                                        xag = 15
                                        Form1.AH08PWS.Tag = Wert.ToString
                                        Wert2 = Fix(Wert / 60)
                                        Wert = Wert - Wert2 * 60
                                        If Wert > 59 Then Wert = 0
                                        If Wert2 > 99 Then Wert2 = 99
                                        Form1.AH08AWM.Text = Wert2.ToString("00")
                                        Form1.AH08AWS.Text = Wert.ToString("00")
                                        Form1.AH08PWS.Text = Form1.AH08AWS.Text
                                        Form1.AH08PWM.Text = Form1.AH08AWM.Text
                                    Else
                                        xag = 16
                                        Wert2 = Fix(Wert / 60)
                                        Wert = Wert - Wert2 * 60
                                        If Wert > 59 Then Wert = 0
                                        If Wert2 > 99 Then Wert2 = 99
                                        Form1.AH08AWM.Text = Wert2.ToString("00")
                                        Form1.AH08AWS.Text = Wert.ToString("00")
                                    End If
                                End If

                            Catch

                                If Err.Number Then
                                    Form1.TCPerror.Text = " Event:" & Str(Err.Number) & " <error in Refresh Counter> eln:" & Err.Erl.ToString & " me.xag:" & xag.ToString
                                    Form1.Achtung.Visible = True
                                    Form1.ErrorLog(Now & Form1.TCPerror.Text)
                                    Form1.ErrorLog(Now & " Interv:" & stellenHandle.ToString)
                                    Form1.ErrorLog(Now & " AH01:" & Form1.AH01TWD.Text & Form1.AH01TWH.Text & Form1.AH01TWM.Text & Form1.AH01TWS.Text & Form1.AH01TC.Text & "T:" & Form1.AH01PWS.Tag)
                                    Form1.ErrorLog(Now & " AH02:" & Form1.AH02TWD.Text & Form1.AH02TWH.Text & Form1.AH02TWM.Text & Form1.AH02TWS.Text & Form1.AH02TC.Text & "T:" & Form1.AH02PWS.Tag)
                                    Form1.ErrorLog(Now & " AH06:" & Form1.AH06TWD.Text & Form1.AH06TWH.Text & Form1.AH06TWM.Text & Form1.AH06TWS.Text & Form1.AH06TC.Text & "T:" & Form1.AH06PWS.Tag)
                                    Form1.ErrorLog(Now & " AH07:" & Form1.AH07TWD.Text & Form1.AH07TWH.Text & Form1.AH07TWM.Text & Form1.AH07TWS.Text & Form1.AH07TC.Text & "T:" & Form1.AH07PWS.Tag)
                                    Form1.ErrorLog(Now & " AH08:" & Form1.AH08TWD.Text & Form1.AH08TWH.Text & Form1.AH08TWM.Text & Form1.AH08TWS.Text & Form1.AH08TC.Text & "T:" & Form1.AH08PWS.Tag)

                                End If

                                Err.Clear()

                            End Try

                            ' With no Handl row holding a start time nothing waits: the abandon
                            ' and waiting counts, the longest wait and all three panels are reset,
                            ' and THWAC.Tag is cleared.
                            If GabbageCTR = 0 Then
                                Form1.CA01.Text = "00"
                                Form1.CW01.Text = "00"
                                Form1.TC01S.Text = "00"
                                Form1.TC01M.Text = "00"
                                If Form1.Panel1.BackColor <> Color.DimGray Then Form1.Panel1.BackColor = Color.DimGray : Agents.Panel1.BackColor = Form1.Panel1.BackColor : Form1.AgentNews = True
                                If Form1.Panel4.BackColor <> Color.DimGray Then Form1.Panel4.BackColor = Color.DimGray : Agents.Panel4.BackColor = Form1.Panel4.BackColor : Form1.AgentNews = True
                                If Form1.Panel5.BackColor <> Color.DimGray Then Form1.Panel5.BackColor = Color.DimGray : Agents.Panel5.BackColor = Form1.Panel5.BackColor : Form1.AgentNews = True
                                Form1.THWAC.Tag = ""
                            Else
                                Try

                                    ' callcheck is passed to Form1.CheckCall; when it is False
                                    ' afterwards the remaining parties of this call are skipped.
                                    Form1.CheckCall(callcheck)

                                    If Not callcheck Then Exit For

                                    If GabbageCTR > 99 Then GabbageCTR = 99
                                    ' CW01 shows the rows still waiting, capped at 99.
                                    Form1.CW01.Text = GabbageCTR.ToString("00")

                                    ' The shown longest wait TC01 only follows the interval when
                                    ' no call ended with an interval and HubFlag is off; minutes
                                    ' above 99 show as 00.
                                    If Not HubFlag AndAlso intv.Seconds + intv.Minutes = 0 Then
                                        If GabbageCTR = 0 Then
                                            Form1.TC01M.Text = "00"
                                            Form1.TC01S.Text = "00"
                                        Else
                                            Form1.TC01S.Text = stellenHandle.Seconds.ToString("00")
                                            If stellenHandle.Minutes > 99 Then Form1.TC01M.Text = "00" Else Form1.TC01M.Text = stellenHandle.Minutes.ToString("00")
                                        End If
                                    End If

                                    ' The interval is added to each period's total wait with
                                    ' carries: seconds above 59 carry one minute, minutes above 59
                                    ' one hour, hours above 23 one day. Example: 59 min 50 s plus
                                    ' 20 s gives 70 s, so 10 s and 60 min, which becomes 0 min and
                                    ' one more hour. M15sek adds the interval in seconds.
                                    Wert = Val(Form1.AH01TWS.Text) + stellenHandle.Seconds
                                    Form1.M15sek.Text = (Val(Form1.M15sek.Text) + stellenHandle.Seconds + stellenHandle.Minutes * 60).ToString("000000")
                                    If Wert > 59 Then Wert = Wert - 60 : Wert2 = 1 Else Wert2 = 0
                                    Form1.AH01TWS.Text = Wert.ToString("00")
                                    Wert2 += Val(Form1.AH01TWM.Text) + stellenHandle.Minutes
                                    If Wert2 > 59 Then Wert2 = Wert2 - 60 : Wert = 1 Else Wert = 0
                                    Form1.AH01TWM.Text = Wert2.ToString("00")
                                    Wert += Val(Form1.AH01TWH.Text)
                                    If Wert > 23 Then Form1.AH01TWD.Text = (1 + Val(Form1.AH01TWD.Text)).ToString("0000") : Form1.AH01TWH.Text = (Wert - 24).ToString("00") Else Form1.AH01TWH.Text = Wert.ToString("00")

                                    Wert = Val(Form1.AH02TWS.Text) + stellenHandle.Seconds
                                    If Wert > 59 Then Wert = Wert - 60 : Wert2 = 1 Else Wert2 = 0
                                    Form1.AH02TWS.Text = Wert.ToString("00")
                                    Wert2 += Val(Form1.AH02TWM.Text) + stellenHandle.Minutes
                                    If Wert2 > 59 Then Wert2 = Wert2 - 60 : Wert = 1 Else Wert = 0
                                    Form1.AH02TWM.Text = Wert2.ToString("00")
                                    Wert += Val(Form1.AH02TWH.Text)
                                    If Wert > 23 Then Form1.AH02TWD.Text = (1 + Val(Form1.AH02TWD.Text)).ToString("0000") : Form1.AH02TWH.Text = (Wert - 24).ToString("00") Else Form1.AH02TWH.Text = Wert.ToString("00")

                                    Wert = Val(Form1.AH06TWS.Text) + stellenHandle.Seconds
                                    If Wert > 59 Then Wert = Wert - 60 : Wert2 = 1 Else Wert2 = 0
                                    Form1.AH06TWS.Text = Wert.ToString("00")
                                    Wert2 += Val(Form1.AH06TWM.Text) + stellenHandle.Minutes
                                    If Wert2 > 59 Then Wert2 = Wert2 - 60 : Wert = 1 Else Wert = 0
                                    Form1.AH06TWM.Text = Wert2.ToString("00")
                                    Wert += Val(Form1.AH06TWH.Text)
                                    If Wert > 23 Then Form1.AH06TWD.Text = (1 + Val(Form1.AH06TWD.Text)).ToString("0000") : Form1.AH06TWH.Text = (Wert - 24).ToString("00") Else Form1.AH06TWH.Text = Wert.ToString("00")

                                    Wert = Val(Form1.AH07TWS.Text) + stellenHandle.Seconds
                                    If Wert > 59 Then Wert = Wert - 60 : Wert2 = 1 Else Wert2 = 0
                                    Form1.AH07TWS.Text = Wert.ToString("00")
                                    Wert2 += Val(Form1.AH07TWM.Text) + stellenHandle.Minutes
                                    If Wert2 > 59 Then Wert2 = Wert2 - 60 : Wert = 1 Else Wert = 0
                                    Form1.AH07TWM.Text = Wert2.ToString("00")
                                    Wert += Val(Form1.AH07TWH.Text)
                                    If Wert > 23 Then Form1.AH07TWD.Text = (1 + Val(Form1.AH07TWD.Text)).ToString("0000") : Form1.AH07TWH.Text = (Wert - 24).ToString("00") Else Form1.AH07TWH.Text = Wert.ToString("00")

                                    Wert = Val(Form1.AH08TWS.Text) + stellenHandle.Seconds
                                    If Wert > 59 Then Wert = Wert - 60 : Wert2 = 1 Else Wert2 = 0
                                    Form1.AH08TWS.Text = Wert.ToString("00")
                                    Wert2 += Val(Form1.AH08TWM.Text) + stellenHandle.Minutes
                                    If Wert2 > 59 Then Wert2 = Wert2 - 60 : Wert = 1 Else Wert = 0
                                    Form1.AH08TWM.Text = Wert2.ToString("00")
                                    Wert += Val(Form1.AH08TWH.Text)
                                    If Wert > 23 Then Form1.AH08TWD.Text = (1 + Val(Form1.AH08TWD.Text)).ToString("0000") : Form1.AH08TWH.Text = (Wert - 24).ToString("00") Else Form1.AH08TWH.Text = Wert.ToString("00")


                                Catch

                                    If Err.Number Then
                                        Form1.TCPerror.Text = " Event:" & Str(Err.Number) & " <error in Gabbage Collect>"
                                        Form1.Achtung.Visible = True
                                        Form1.ErrorLog(Now & Form1.TCPerror.Text)
                                    End If

                                    Err.Clear()

                                End Try

                            End If


                        End If

                    Next

                Catch

                    ' A failure in one call logs a link error, counts it in RepFehler and leaves
                    ' the method, so the remaining calls of this poll and the re-arming below are
                    ' skipped.
                    If Err.Number Then
                        Form1.TCPerror.Text = " Event:" & Str(Err.Number) & " <error in Call Register (link not o.k.)>"
                        Form1.Achtung.Visible = True
                        Form1.RepFehler.Text = (Val(Form1.RepFehler.Text) + 1).ToString
                        Form1.RepFehler.Visible = True
                        Form1.ErrorLog(Now & Form1.TCPerror.Text)
                    End If

                    Err.Clear()

                    Exit Sub

                End Try

            Next

            ' After every call is handled, the next poll is armed and a webreq1 raised by a new
            ' call is handed to webreq2.
            startPolling()

            If webreq1 Then
                webreq1 = False
                webreq2 = True
            End If

        Catch

            ' Errors outside the per-call handler, such as a missing call array, also invalidate
            ' the PBX session and are counted in RepFehler.
            form.pbxSession = -1 'denn mit dieser Verbindung wird es wahrscheinlich nichts mehr....

            If Err.Number Then


                Form1.TCPerror.Text = " Event:" & Str(Err.Number) & " <error in Call Info (link not o.k.)>"
                Form1.Achtung.Visible = True
                Form1.RepFehler.Text = (Val(Form1.RepFehler.Text) + 1).ToString
                Form1.RepFehler.Visible = True
                Form1.ErrorLog(Now & Form1.TCPerror.Text)

            End If

            Err.Clear()


        End Try

    End Sub


End Class
