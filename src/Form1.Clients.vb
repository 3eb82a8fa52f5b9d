Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Delegate Sub threadentry(ByRef f As Form1)

    ''' <summary>
    ''' Set by reconnect when the queue user's group forwards are to be left alone (myPBX reads it).
    ''' </summary>
    Public CFUdis As Boolean

    ''' <summary>
    ''' Remote answer rings for the clients' 40 command: row 0 holds the write counter (0, 0) and
    ''' the read pointer (0, 1); rows 1 to 99 the entries.
    ''' </summary>
    Public RemoteC(99, 1) As String
    Public RemAnsw(99, 1) As String

    Private Delegate Sub ItemSetter(ByVal s As String)

    ''' <summary>
    ''' Accepts the agent and wallboard clients on ipendpoint; each one gets its own reading thread.
    ''' </summary>
    Private Sub ListenToNewConnection()
        Try
            server = New TcpListener(ipendpoint)
            server.Start()
            Do
                Dim tcp As TcpClient = server.AcceptTcpClient()
                Dim con As New Connection()
                con.stream = tcp.GetStream()
                con.streamr = New StreamReader(con.stream)
                con.streamw = New StreamWriter(con.stream)
                con.streamw.AutoFlush = True
                con.nick = tcp.Client.RemoteEndPoint.ToString()
                SyncLock list
                    list.Add(con)
                End SyncLock
                Dim reader As New Thread(Sub() ListenToConnection(con))
                reader.IsBackground = True
                reader.Start()
            Loop
        Catch ex As Exception
            ErrorLog(Now & " Event: client listener stopped " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a line to every client; a client that can no longer be written to is dropped.
    ''' </summary>
    Public Sub SendToAllClients(ByVal msg As String)
        SyncLock list
            For i As Integer = list.Count - 1 To 0 Step -1
                Try
                    list(i).streamw.WriteLine(msg)
                Catch ex As Exception
                    Try
                        list(i).stream.Close()
                    Catch
                    End Try
                    list.RemoveAt(i)
                End Try
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' Queues a job for reconnect (71 call, 74 connect/clear, 75 redirect, 15 pause end).
    ''' </summary>
    Public Sub SetItems(ByVal s As String)
        If JobBuffer.InvokeRequired Then
            JobBuffer.Invoke(New ItemSetter(AddressOf SetItems), s)
        Else
            JobBuffer.Items.Add(s)
        End If
    End Sub

    ''' <summary>
    ''' Removes the job reconnect has just carried out.
    ''' </summary>
    Public Sub ClearItem()
        If JobBuffer.Items.Count > 0 Then JobBuffer.Items.RemoveAt(0)
    End Sub

    ''' <summary>
    ''' Queues an agent's group change (IN / OU + cn &amp;# group) or a consult item (CS / CC) for
    ''' the MasterTimer.
    ''' </summary>
    Public Sub MasterItem(ByVal item As String)
        If MasterBuffer.InvokeRequired Then
            MasterBuffer.Invoke(New ItemSetter(AddressOf MasterItem), item)
        Else
            MasterBuffer.Items.Add(item)
        End If
    End Sub

    ''' <summary>
    ''' True when the group named in a client's cn&amp;#group is this iQM's queue group (primary)
    ''' or its second queue group (not primary).
    ''' </summary>
    Function GruppenCheck(ByVal primary As Boolean, ByVal satz As String) As Boolean
        Dim grp As String = ""
        If InStr(satz, "&#") > 0 Then grp = Mid(satz, InStr(satz, "&#") + 2)
        If primary Then Return grp <> "" And grp = GroupName
        Return grp <> "" And grp = SWQGroup
    End Function

    ''' <summary>
    ''' The waiting call is counted.
    ''' </summary>
    Public Sub CheckCall(ByRef ok As Boolean)
        ok = True
    End Sub

    ''' <summary>
    ''' Logs a call-back or recall event in the monthly IVR log of the data folder.
    ''' </summary>
    Public Sub IVRlogSave(ByVal kind As String, ByVal action As String, ByVal result As String, ByVal number As String, ByVal agent As String, ByVal time As String, ByVal note As String)
        Try
            Dim logFile As String = Pfad & "iQM_IVR_" & CleariQMName & "_" & Now.Year.ToString("0000") & "_" & Now.Month.ToString("00") & ".csv"
            SyncLock RemoteC
                My.Computer.FileSystem.WriteAllText(logFile, Now.ToString("dd.MM.yyyy HH:mm:ss") & ";" & kind & ";" & action & ";" & result & ";" & number & ";" & agent & ";" & time & ";" & Replace(note, vbCrLf, " ") & vbCrLf, True)
            End SyncLock
        Catch ex As Exception
            ErrorLog(Now & " Error in IVRlogSave " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the master iQM's lines: "iQM:17" + its GR01 (2) + wrap-up (3) + its queue user gives
    ''' the second queue's agent count and wrap-up when that queue user is our SWQQueueUser.
    ''' </summary>
    Private Sub Listen()
        Dim line As String
        Try
            Do
                line = Masterstreamr.ReadLine()
                If line Is Nothing Then Exit Do
                If Mid(line, 1, 6) = "iQM:17" AndAlso SWQQueueUser = Mid(line, 12, 60) Then
                    MemGr02 = Val(Mid(line, 7, 2))
                    Wup2WQ = Val(Mid(line, 9, 3))
                End If
            Loop
            ErrorLog(Now & " Event: master link closed")
        Catch ex As Exception
            errMastert = Now
            ErrorLog(Now & " Event: master link lost " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The Agents window's row of agent sdr: extension, name, in the queue(s), status, presence, party.
    ''' </summary>
    Function AgentZeile(ByVal sdr As Integer) As String()
                Dim colHead(7) As String
                        colHead(0) = Agent(sdr, 0)
                        colHead(1) = Agent(sdr, 1)
                        If Agent(sdr, 3) = "True" Then
                            colHead(2) = YesDummy.Text
                        Else
                            colHead(2) = NoDummy.Text
                        End If
                        ' With a second queue, Status, Presence and Party sit at indices 4 to 6.
                        ' Without it they sit at 3 to 5.
                        If Not SWQQueueUser = "" Then
                            If Agent(sdr, 14) = "True" Then
                                colHead(3) = YesDummy.Text
                            Else
                                colHead(3) = NoDummy.Text
                            End If
                            If Val(Agent(sdr, 6)) > 0 Then
                                colHead(4) = "WRAPUP"
                            Else
                                If Agent(sdr, 4) = "True" Then
                                    colHead(4) = FreiDummy.Text
                                Else
                                    If Agent(sdr, 7) = "True" Then
                                        colHead(4) = Label89.Text
                                        colHead(6) = ""
                                    Else
                                        colHead(4) = AC06.Text
                                    End If
                                End If
                            End If
                            'Registrierung fehlgeschlagen/nicht möglich Eintrag reinpressen.
                            If Agent(sdr, 32) = "0" Or Agent(sdr, 32) = "2" Then
                                If Agent(sdr, 35) = "1" Then
                                    colHead(3) = "DEREG!/FORK"
                                Else
                                    colHead(3) = "DEREG!"
                                End If
                            End If

                            colHead(6) = Agent(sdr, 8)
                            If Agent(sdr, 5) = "True" Then
                                colHead(5) = OnDummy.Text
                            Else
                                colHead(5) = OffDummy.Text
                            End If
                        Else
                            If Agent(sdr, 4) = "True" Then
                                colHead(3) = FreiDummy.Text
                            Else
                                If Val(Agent(sdr, 6)) > 0 Then
                                    colHead(3) = "WRAPUP"
                                Else
                                    If Agent(sdr, 4) = "True" Then
                                        If Agent(sdr, 7) = "True" Then
                                            colHead(3) = Label89.Text
                                            colHead(6) = ""
                                        Else
                                            colHead(3) = FreiDummy.Text
                                        End If
                                    Else
                                        If Agent(sdr, 7) = "True" Then
                                            colHead(3) = Label89.Text
                                        Else
                                            colHead(3) = AC06.Text
                                        End If
                                    End If
                                End If
                            End If
                            'Registrierung fehlgeschlagen/nicht möglich Eintrag reinpressen.
                            If Agent(sdr, 32) = "0" Or Agent(sdr, 32) = "2" Then
                                If Agent(sdr, 35) = "1" Then
                                    colHead(3) = "DEREG!/FORK"
                                Else
                                    colHead(3) = "DEREG!"
                                End If
                            End If
                            colHead(5) = Agent(sdr, 8)
                            If Agent(sdr, 5) = "True" Then
                                colHead(4) = OnDummy.Text
                            Else
                                colHead(4) = OffDummy.Text
                            End If
                        End If
        Return colHead
    End Function

    ''' <summary>
    ''' Brings the Agents window's rows up to date after the polls changed the agent table.
    ''' </summary>
    Private Sub AgentsAnzeigen()
        Dim row() As String
        AgentNews = False
        For sdr As Integer = 1 To Math.Min(AgentCNT, Agents.ListView1.Items.Count)
            row = AgentZeile(sdr)
            For k As Integer = 0 To Agents.ListView1.Items(sdr - 1).SubItems.Count - 1
                If Agents.ListView1.Items(sdr - 1).SubItems(k).Text <> row(k) Then Agents.ListView1.Items(sdr - 1).SubItems(k).Text = row(k)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Shows the Agents window (filled at start, hidden by its exit for reuse).
    ''' </summary>
    Private Sub AgShow_Click(sender As Object, e As EventArgs) Handles AgShow.Click
        Agents.Show()
        Agents.BringToFront()
    End Sub

    ''' <summary>
    ''' Takes the queued items under the Mtimer lock and carries them out on the PBX: IN / OU + cn
    ''' &amp;# group set the dyn attribute of that group in the user's object (Admin show, then
    ''' modify). Each item is carried out once.
    ''' </summary>
    Private Sub MasterTimer_Tick(sender As Object, e As EventArgs) Handles MasterTimer.Tick
        Dim item, cn, grp, userXml, dyn As String
        Dim p As Integer
        If AgentNews Then AgentsAnzeigen()
        If Mtimer Or MasterBuffer.Items.Count = 0 Then Exit Sub
        Mtimer = True
        For Each o As Object In MasterBuffer.Items
            MasterArbeitsbuffer.Items.Add(o)
        Next
        MasterBuffer.Items.Clear()
        Mtimer = False
        Do While MasterArbeitsbuffer.Items.Count > 0
            item = MasterArbeitsbuffer.Items(0)
            MasterArbeitsbuffer.Items.RemoveAt(0)
            Try
                Select Case Mid(item, 1, 2)
                    Case "IN", "OU"
                        cn = Mid(item, 3, InStr(item & "&#", "&#") - 3)
                        grp = Mid(item, Len(cn) + 5)
                        userXml = pbxTimer.Admin("<show><user cn='" & System.Security.SecurityElement.Escape(cn) & "'/></show>")
                        dyn = "<grp name=" & Chr(34) & grp & Chr(34) & " dyn=" & Chr(34)
                        p = InStr(userXml, dyn)
                        If grp <> "" And p > 0 Then
                            userXml = Mid(userXml, 1, p - 1 + Len(dyn)) & IIf(Mid(item, 1, 2) = "IN", "in", "out") & Mid(userXml, InStr(p + Len(dyn), userXml, Chr(34)))
                            pbxTimer.Admin("<modify>" & Replace(Replace(userXml, "<show>", ""), "</show>", "") & "</modify>")
                            ErrorLog(Now & " Event: agent " & cn & IIf(Mid(item, 1, 2) = "IN", " in ", " out of ") & "group " & grp)
                        Else
                            ErrorLog(Now & " Event: agent " & cn & " has no dynamic group " & grp & " on the PBX")
                        End If
                    Case Else
                        ' CS / CC (consult call and callback of a client) have no PBX operation.
                        ErrorLog(Now & " Event: consult item " & item)
                End Select
            Catch ex As Exception
                ErrorLog(Now & " Error in MasterTimer " & item & " " & ex.Message)
            End Try
        Loop
    End Sub

End Class
