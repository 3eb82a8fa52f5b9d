' PbxStub: a plain stand-in for the PBX's SOAP service (user.soap), which can't be had here.
' It serves /PBX0/user.soap (and /PBX0-<n>/user.soap) on 127.0.0.1:<port> with the rpc/encoded
' SOAP envelopes the program's proxy (src/pbx_wsdl/pbx.vb) sends, and answers only the operations
' the program calls. Users and timed queue calls come from a scenario file (see
' example-scenario.txt); each Poll returns what changed since the previous Poll of its session.
' License never grants. Credentials are checked (HTTP Basic after a 401 challenge).
' Run: mono stubs/PbxStub/bin/Debug/net48/PbxStub.exe <scenario file> [<address>:]<port>
' (an address other than 127.0.0.1 only inside a network namespace of its own, for the standby PBX check)
Imports System.Net
Imports System.Text
Imports System.Xml


    ''' <summary>
    ''' Imitates the PBX's SOAP user service over HTTP. Start loads the scenario into Users and the
    ''' call list, a listener thread hands each request to its own thread, and a 100 ms timer moves
    ''' each scenario call through phases 0 to 4 by creating and changing legs. Every change raises
    ''' the shared counter ver and stamps it on the user or leg. Poll then returns to each session
    ''' the monitored users and legs stamped after that session's LastVer. All of this shared state
    ''' is guarded by lk, and scenario time counts from the first Poll, so no call appears before a
    ''' client has polled.
    ''' </summary>
    Public Class StubGroup
        Public Name As String
        ''' <summary>"in" or "out" for a dynamic membership, "" for a static one.</summary>
        Public Dyn As String = ""
        ''' <summary>"active" for the queue's own group, else "".</summary>
        Public Mode As String = ""
    End Class

    Public Class StubUser
        Public Cn, E164, Type, Guid, Primary As String
        Public Groups As New List(Of StubGroup)
        ''' <summary>"open", "closed" or "" (no presence); Activity is its a= text.</summary>
        Public Presence As String = ""
        Public Activity As String = "available"
        Public Registered As Boolean = True
        Public Alert, Channel As Integer
        Public Handle As Integer
        ''' <summary>The change number of the last change of this user.</summary>
        Public Ver As Long = 1
    End Class

    Public Class StubLeg
        Public Id, UserHandle, State As Integer
        Public UserCn As String
        Public Active As Boolean = True
        ''' <summary>Parties: type, cn, e164, h323.</summary>
        Public No As New List(Of String())
        Public Ver As Long
    End Class

    Class StubCall
        Public At, Wait, Talk As Double
        Public From, Queue, Agent As String
        Public Phase As Integer
        Public QLeg, ALeg As StubLeg
    End Class

    Class Session
        Public Id, Key As Integer
        Public LastVer As Long
        Public Monitored As New HashSet(Of String)
        Public Fresh As New HashSet(Of String)
    End Class

    ''' <summary>The stand-in PBX; usable in-process (Start/Stop) and from the command line.</summary>
    Public Class PbxStub
        Const Ns As String = "http://innovaphone.com/pbx"
        Public ReadOnly Users As New List(Of StubUser)
        Public ReadOnly Legs As New List(Of StubLeg)
        ''' <summary>UserCall/UserConnect/UserClear/UserRedirect and Admin modifies, one line each.</summary>
        Public ReadOnly Recorded As New List(Of String)
        Public AdminUser As String = "admin"
        Public AdminPw As String = ""
        Private ReadOnly calls As New List(Of StubCall)
        Private ReadOnly sessions As New Dictionary(Of Integer, Session)
        Private listener As HttpListener
        Private clock As Timer
        Private started As DateTime = DateTime.MinValue
        Private ver As Long = 1
        Private nextId As Integer = 100
        Private ReadOnly lk As New Object

        Public Sub Start(scenarioPath As String, port As Integer, Optional host As String = "127.0.0.1")
            Load(File.ReadAllLines(scenarioPath))
            listener = New HttpListener()
            listener.Prefixes.Add("http://" & host & ":" & port & "/")
            listener.Start()
            Dim t As New Thread(AddressOf Serve) With {.IsBackground = True}
            t.Start()
            clock = New Timer(Sub(o) Advance(), Nothing, 100, 100)
            Say("PbxStub listening on http://" & host & ":" & port & "/PBX0/user.soap")
        End Sub

        Public Sub [Stop]()
            If clock IsNot Nothing Then clock.Dispose()
            Try
                If listener IsNot Nothing Then listener.Close()
            Catch
            End Try
            listener = Nothing
        End Sub

        Private Sub Say(line As String)
            Console.WriteLine(DateTime.Now.ToString("HH:mm:ss") & " " & line)
        End Sub

        Private Sub Record(line As String)
            SyncLock lk
                Recorded.Add(line)
            End SyncLock
            Say(line)
        End Sub

        ' ---------------------------------------------------------------- scenario
        Private Sub Load(lines As String())
            For Each raw In lines
                Dim l As String = raw.Trim()
                If l = "" OrElse l.StartsWith("#") Then Continue For
                Dim w As String() = l.Split({" "c, vbTab(0)}, StringSplitOptions.RemoveEmptyEntries)
                Dim kv As New Dictionary(Of String, String)
                For Each t In w.Skip(1)
                    Dim p As Integer = t.IndexOf("="c)
                    If p > 0 Then kv(t.Substring(0, p)) = t.Substring(p + 1) Else kv(t) = ""
                Next
                Select Case w(0)
                    Case "login"
                        AdminUser = w(1) : AdminPw = If(w.Length > 2, w(2), "")
                    Case "user"
                        Dim u As New StubUser With {.Cn = kv("cn"), .E164 = Val2(kv, "e164", ""), .Type = Val2(kv, "type", "ep"),
                            .Primary = Val2(kv, "primary", ""), .Registered = Val2(kv, "reg", "1") <> "0",
                            .Guid = Guid.NewGuid().ToString("N").ToUpper(), .Handle = Users.Count + 1}
                        For Each g In Val2(kv, "groups", "").Split({","c}, StringSplitOptions.RemoveEmptyEntries)
                            Dim gp As String() = g.Split(":"c)
                            Dim sg As New StubGroup With {.Name = gp(0)}
                            If gp.Length > 1 Then
                                If gp(1) = "active" Then sg.Mode = "active" Else sg.Dyn = gp(1)
                            End If
                            u.Groups.Add(sg)
                        Next
                        Dim pr As String() = Val2(kv, "presence", "").Split(":"c)
                        u.Presence = pr(0)
                        If pr.Length > 1 Then u.Activity = pr(1)
                        Users.Add(u)
                    Case "call"
                        Dim c As New StubCall With {.At = Val(Val2(kv, "at", "0")), .From = Val2(kv, "from", ""), .Queue = kv("queue"),
                            .Wait = Val(Val2(kv, "wait", "5")), .Agent = Val2(kv, "answer", ""), .Talk = Val(Val2(kv, "talk", "5"))}
                        calls.Add(c)
                    Case Else
                        Throw New FormatException("scenario: unknown line " & l)
                End Select
            Next
        End Sub

        Private Shared Function Val2(kv As Dictionary(Of String, String), k As String, d As String) As String
            If kv.ContainsKey(k) Then Return kv(k)
            Return d
        End Function

        ' ---------------------------------------------------------------- timed call events
        Private Sub Touch(u As StubUser)
            ver += 1 : u.Ver = ver
        End Sub

        Private Function NewLeg(u As StubUser, state As Integer, ParamArray no As String()()) As StubLeg
            nextId += 1 : ver += 1
            Dim l As New StubLeg With {.Id = nextId, .UserCn = u.Cn, .UserHandle = u.Handle, .State = state, .Ver = ver}
            l.No.AddRange(no)
            Legs.Add(l)
            Return l
        End Function

        Private Sub Change(l As StubLeg, state As Integer, active As Boolean)
            ver += 1
            l.State = state : l.Active = active : l.Ver = ver
        End Sub

        ''' <summary>Carries out the scenario's call events due by now (seconds after the first Poll).</summary>
        Private Sub Advance()
            SyncLock lk
                If started = DateTime.MinValue Then Return
                Dim t As Double = (DateTime.Now - started).TotalSeconds
                For Each c In calls
                    Dim q As StubUser = Users.FirstOrDefault(Function(u) u.Cn = c.Queue)
                    Dim a As StubUser = Users.FirstOrDefault(Function(u) u.Cn = c.Agent)
                    If q Is Nothing Then Continue For
                    If c.Phase = 0 AndAlso t >= c.At Then
                        ' The call arrives at the queue and waits (state 132).
                        c.QLeg = NewLeg(q, 132, {"peer", "", c.From, ""}, {"this", q.Cn, q.E164, q.Cn})
                        c.Phase = 1
                        Say("call " & c.QLeg.Id & " from " & c.From & " waits in " & q.Cn)
                    End If
                    If c.Phase = 1 AndAlso a IsNot Nothing AndAlso t >= c.At + c.Wait - Math.Min(3, c.Wait) Then
                        a.Alert = 1 : Touch(a)
                        c.Phase = 2
                        Say("call " & c.QLeg.Id & " rings at " & a.Cn)
                    End If
                    If c.Phase >= 1 AndAlso c.Phase <= 2 AndAlso t >= c.At + c.Wait Then
                        If a Is Nothing Then
                            ' Nobody answers: the caller hangs up (low bits 7: ended).
                            Change(c.QLeg, 135, False)
                            c.Phase = 4
                            Say("call " & c.QLeg.Id & " abandoned")
                        Else
                            Change(c.QLeg, 133, True)
                            c.ALeg = NewLeg(a, 5, {"this", a.Cn, a.E164, a.Cn}, {"peer", "", c.From, q.Cn})
                            a.Alert = 0 : a.Channel = 1 : Touch(a)
                            c.Phase = 3
                            Say("call " & c.QLeg.Id & " answered by " & a.Cn)
                        End If
                    End If
                    If c.Phase = 3 AndAlso t >= c.At + c.Wait + c.Talk Then
                        Change(c.QLeg, 135, False)
                        Change(c.ALeg, 7, False)
                        a.Channel = 0 : Touch(a)
                        c.Phase = 4
                        Say("call " & c.QLeg.Id & " ended")
                    End If
                Next
            End SyncLock
        End Sub

        ' ---------------------------------------------------------------- HTTP / SOAP
        Private Sub Serve()
            Do
                Dim ctx As HttpListenerContext
                Try
                    ctx = listener.GetContext()
                Catch
                    Return
                End Try
                Dim w As New Thread(Sub() Handle(ctx)) With {.IsBackground = True}
                w.Start()
            Loop
        End Sub

        Private Sub Handle(ctx As HttpListenerContext)
            Try
                Dim auth As String = ctx.Request.Headers("Authorization")
                Dim ok As Boolean = False
                If auth IsNot Nothing AndAlso auth.StartsWith("Basic ") Then
                    ok = Encoding.UTF8.GetString(Convert.FromBase64String(auth.Substring(6))) = AdminUser & ":" & AdminPw
                    If Not ok Then Say("refused: wrong credentials")
                End If
                If Not ok Then
                    ctx.Response.StatusCode = 401
                    ctx.Response.AddHeader("WWW-Authenticate", "Basic realm=""PBX""")
                    ctx.Response.Close()
                    Return
                End If
                Dim body As String
                Using r As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                    body = r.ReadToEnd()
                End Using
                Dim doc As New XmlDocument()
                doc.LoadXml(body)
                Dim op As XmlElement = Nothing
                For Each n As XmlNode In doc.DocumentElement.ChildNodes
                    If n.LocalName = "Body" Then
                        For Each m As XmlNode In n.ChildNodes
                            If TypeOf m Is XmlElement Then op = m : Exit For
                        Next
                    End If
                Next
                Dim args As New Dictionary(Of String, String)
                For Each p As XmlNode In op.ChildNodes
                    If TypeOf p Is XmlElement Then args(p.LocalName) = p.InnerText
                Next
                Dim result As String = Answer(op.LocalName, args)
                Dim xml As String = "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/"" xmlns:soapenc=""http://schemas.xmlsoap.org/soap/encoding/"" xmlns:tns=""" & Ns & """ xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema""><soap:Body soap:encodingStyle=""http://schemas.xmlsoap.org/soap/encoding/""><tns:" & op.LocalName & "Response>" & result & "</tns:" & op.LocalName & "Response></soap:Body></soap:Envelope>"
                Dim bytes As Byte() = Encoding.UTF8.GetBytes(xml)
                ctx.Response.ContentType = "text/xml; charset=utf-8"
                ctx.Response.ContentLength64 = bytes.Length
                ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
                ctx.Response.Close()
            Catch ex As Exception
                Say("error: " & ex.Message)
                Try
                    ctx.Response.StatusCode = 500
                    ctx.Response.Close()
                Catch
                End Try
            End Try
        End Sub

        Private Function Answer(op As String, a As Dictionary(Of String, String)) As String
            Select Case op
                Case "Initialize"
                    SyncLock lk
                        Dim ses As New Session With {.Id = sessions.Count + 1, .Key = 4711 + sessions.Count}
                        sessions(ses.Id) = ses
                        Say("Initialize user=" & a("user") & " session=" & ses.Id)
                        Return I("return", ses.Id) & I("key", ses.Key)
                    End SyncLock
                Case "End"
                    SyncLock lk
                        sessions.Remove(CInt(a("session")))
                    End SyncLock
                    Return ""
                Case "Echo"
                    SyncLock lk
                        Dim ses As Session = Nothing
                        If sessions.TryGetValue(CInt(a("session")), ses) AndAlso ses.Key = CInt(a("key")) Then Return I("return", ses.Id)
                        Return I("return", 0)
                    End SyncLock
                Case "License"
                    ' No licence is ever granted: the program stays in its demo mode.
                    Say("License " & a("name") & " refused")
                    Return S("return", "")
                Case "Version"
                    ' Every field here is fixed, whereas a real PBX reports its own gatekeeper ID,
                    ' location, firmware version and serial number.
                    Return I("return", 0) & S("GatekeeperID", "PbxStub") & S("Location", "stand-in") & S("FirmwareVersion", "13r1 stand-in") & S("SerialNumber", "0")
                Case "Admin"
                    Return S("return", Admin(a("xml")))
                Case "Calls"
                    SyncLock lk
                        Return Arr("return", "CallInfo", Legs.Where(Function(l) l.Active AndAlso l.UserCn = a("user")).Select(AddressOf CallXml))
                    End SyncLock
                Case "UserInitialize"
                    SyncLock lk
                        Dim u As StubUser = Users.FirstOrDefault(Function(x) x.Cn = a("user"))
                        Dim ses As Session = Nothing
                        If u Is Nothing OrElse Not sessions.TryGetValue(CInt(a("session")), ses) Then Return I("return", 0)
                        ses.Monitored.Add(u.Cn) : ses.Fresh.Add(u.Cn)
                        Return I("return", u.Handle)
                    End SyncLock
                Case "UserCall"
                    ' This only records the request and hands back a new id. No leg is created and
                    ' nothing is dialled, so unlike on a real PBX the placed call never shows up
                    ' in Calls or Poll.
                    Record("UserCall user=" & CnOf(a("user")) & " e164=" & a("e164") & " cn=" & a("cn"))
                    SyncLock lk
                        nextId += 1
                        Return I("return", nextId)
                    End SyncLock
                Case "UserConnect"
                    ' UserConnect, UserClear and UserRedirect only record their arguments and
                    ' change no leg or user. A real PBX would connect, clear or redirect the call,
                    ' and report that in later polls.
                    Record("UserConnect call=" & a("call"))
                    Return ""
                Case "UserClear"
                    Record("UserClear call=" & a("call") & " cause=" & a("cause"))
                    Return ""
                Case "UserRedirect"
                    Record("UserRedirect call=" & a("call") & " cn=" & a("cn") & " e164=" & a("e164"))
                    Return B("return", True)
                Case "FindUser"
                    SyncLock lk
                        Dim found As IEnumerable(Of StubUser)
                        If a("e164") <> "" Then
                            found = Users.Where(Function(u) u.E164 = a("e164"))
                        Else
                            found = Users.Where(Function(u) String.Compare(u.Cn, a("cn"), StringComparison.OrdinalIgnoreCase) >= 0).OrderBy(Function(u) u.Cn, StringComparer.OrdinalIgnoreCase)
                        End If
                        Return Arr("return", "UserInfo", found.Take(Math.Max(1, CInt(a("count")))).Select(Function(u) UserXml(u, True)))
                    End SyncLock
                Case "Poll"
                    Return Poll(CInt(a("session")))
            End Select
            ' Any operation not listed above ends here, and Handle turns the exception into a bare
            ' HTTP 500 with no SOAP fault body, unlike a SOAP service, which returns a fault
            ' envelope.
            Throw New NotSupportedException(op)
        End Function

        Private Function CnOf(handle As String) As String
            SyncLock lk
                Dim u As StubUser = Users.FirstOrDefault(Function(x) x.Handle = CInt(handle))
                Return If(u Is Nothing, handle, u.Cn)
            End SyncLock
        End Function

        ''' <summary>Holds an idle Poll about one second; returns the users and calls changed since the session's last Poll.</summary>
        Private Function Poll(id As Integer) As String
            Dim until As DateTime = DateTime.Now.AddSeconds(1)
            Do
                SyncLock lk
                    If started = DateTime.MinValue Then started = DateTime.Now
                    Dim ses As Session = Nothing
                    If Not sessions.TryGetValue(id, ses) Then Throw New InvalidOperationException("no session " & id)
                    If ver > ses.LastVer OrElse ses.Fresh.Count > 0 OrElse DateTime.Now >= until Then
                        Dim from As Long = ses.LastVer
                        ses.LastVer = ver
                        Dim us = Users.Where(Function(u) ses.Monitored.Contains(u.Cn) AndAlso (u.Ver > from OrElse ses.Fresh.Contains(u.Cn))).ToList()
                        Dim ls = Legs.Where(Function(l) ses.Monitored.Contains(l.UserCn) AndAlso l.Ver > from AndAlso (from > 0 OrElse l.Active)).ToList()
                        ses.Fresh.Clear()
                        ' The reg and info arrays are always empty here. Registration shows only
                        ' through each user's state field, which comes from the scenario's reg
                        ' flag and never changes.
                        Return "<return xsi:type=""tns:AnyInfo"">" & Arr("user", "UserInfo", us.Select(Function(u) UserXml(u, False))) &
                            Arr("call", "CallInfo", ls.Select(AddressOf CallXml)) & Arr("reg", "RegInfo", {}) & Arr("info", "Info", {}) & "</return>"
                    End If
                End SyncLock
                Thread.Sleep(50)
            Loop
        End Function

        ' ---------------------------------------------------------------- Admin
        Private Function Admin(xml As String) As String
            Dim doc As New XmlDocument()
            doc.LoadXml(xml)
            SyncLock lk
                If doc.DocumentElement.Name = "show" Then
                    Dim q As XmlElement = doc.DocumentElement("user")
                    Dim u As StubUser = If(q Is Nothing, Nothing, Users.FirstOrDefault(Function(x) x.Cn = q.GetAttribute("cn")))
                    If u Is Nothing Then Return "<show/>"
                    Return "<show>" & AdminXml(u) & "</show>"
                End If
                ' Any other command (a modify): take over the dyn attribute of each group given.
                For Each e As XmlElement In doc.GetElementsByTagName("user")
                    Dim u As StubUser = Users.FirstOrDefault(Function(x) x.Cn = e.GetAttribute("cn"))
                    If u Is Nothing Then Continue For
                    For Each g As XmlElement In e.GetElementsByTagName("grp")
                        Dim sg As StubGroup = u.Groups.FirstOrDefault(Function(x) x.Name = g.GetAttribute("name"))
                        If sg IsNot Nothing AndAlso g.HasAttribute("dyn") AndAlso sg.Dyn <> g.GetAttribute("dyn") Then
                            sg.Dyn = g.GetAttribute("dyn")
                            Touch(u)
                            Record("Admin " & u.Cn & " group " & sg.Name & " dyn=" & sg.Dyn)
                        End If
                    Next
                Next
                Return "<ok/>"
            End SyncLock
        End Function

        Private Function AdminXml(u As StubUser) As String
            Dim sb As New StringBuilder()
            ' The PBX's attribute order: primary-grp before guid (the program reads its value up to the next space).
            sb.Append("<user cn=""" & Esc(u.Cn) & """ e164=""" & Esc(u.E164) & """ h323=""" & Esc(u.Cn) & """ type=""" & Esc(u.Type) & """")
            If u.Primary <> "" Then sb.Append(" primary-grp=""" & Esc(u.Primary) & """")
            sb.Append(" guid=""" & u.Guid & """ op-conn=""true"">")
            For Each g In u.Groups
                sb.Append("<grp name=""" & Esc(g.Name) & """")
                If g.Mode <> "" Then sb.Append(" mode=""" & g.Mode & """")
                If g.Dyn <> "" Then sb.Append(" dyn=""" & g.Dyn & """")
                sb.Append("/>")
            Next
            If u.Presence <> "" Then sb.Append("<presence s=""" & u.Presence & """ a=""" & Esc(u.Activity) & """/>")
            sb.Append("</user>")
            Return sb.ToString()
        End Function

        ' ---------------------------------------------------------------- SOAP encoding
        Private Shared Function Esc(v As String) As String
            Return System.Security.SecurityElement.Escape(If(v, ""))
        End Function
        Private Shared Function S(n As String, v As String) As String
            Return "<" & n & " xsi:type=""xsd:string"">" & Esc(v) & "</" & n & ">"
        End Function
        Private Shared Function I(n As String, v As Integer) As String
            Return "<" & n & " xsi:type=""xsd:int"">" & v & "</" & n & ">"
        End Function
        Private Shared Function B(n As String, v As Boolean) As String
            Return "<" & n & " xsi:type=""xsd:boolean"">" & If(v, "true", "false") & "</" & n & ">"
        End Function
        ''' <summary>An encoded array; the Mono client reads an array only with its soapenc type.</summary>
        Private Shared Function Arr(n As String, t As String, items As IEnumerable(Of String)) As String
            Dim l = items.ToList()
            Return "<" & n & " xsi:type=""soapenc:Array"" soapenc:arrayType=""tns:" & t & "[" & l.Count & "]"">" &
                String.Concat(l.Select(Function(x) "<item xsi:type=""tns:" & t & """>" & x & "</item>")) & "</" & n & ">"
        End Function

        ''' <summary>A UserInfo: all groups for FindUser; for Poll only the groups the user is logged in to.</summary>
        Private Function UserXml(u As StubUser, allGroups As Boolean) As String
            ' For Poll, groups with dyn "out" are dropped entirely rather than sent as inactive.
            ' Only FindUser ever shows such a group, with active false.
            Dim gs = u.Groups.Where(Function(g) allGroups OrElse g.Dyn <> "out").Select(Function(g) S("group", g.Name) & B("active", g.Dyn <> "out"))
            Dim x As String = S("guid", u.Guid) & B("active", True) & I("state", If(u.Registered, 1, 0)) & I("channel", u.Channel) & I("alert", u.Alert) &
                S("cn", u.Cn) & S("dn", u.Cn) & S("type", u.Type) & S("e164", u.E164) & S("h323", u.Cn) & B("h323email", False)
            ' Every monitored user has a presence: open and no activity while available.
            x &= "<presence xsi:type=""tns:Presence""><status xsi:type=""tns:PresenceStatus"">" & If(u.Presence <> "", u.Presence, "open") & "</status>"
            If u.Presence <> "" Then x &= "<activity xsi:type=""tns:PresenceActivity"">" & u.Activity & "</activity>"
            x &= S("note", "") & "</presence>"
            Return x & Arr("groups", "Group", gs) & Arr("info", "Info", {})
        End Function

        Private Function CallXml(l As StubLeg) As String
            Dim nos = l.No.Select(Function(p) S("type", p(0)) & S("cn", p(1)) & S("dn", p(1)) & S("e164", p(2)) & S("h323", p(3)))
            ' The reg field is always 0 and msg is only r-conn or r-rel, chosen by Active alone.
            ' The finer call messages a real PBX sends as a call progresses never appear.
            Return I("user", l.UserHandle) & I("call", l.Id) & I("reg", 0) & B("active", l.Active) & I("state", l.State) &
                Arr("No", "No", nos) & S("msg", If(l.Active, "r-conn", "r-rel")) & Arr("info", "Info", {})
        End Function
    End Class

    Module Program
        Sub Main(args As String())
            If args.Length < 2 Then
                Console.WriteLine("usage: PbxStub.exe <scenario file> [<address>:]<port>")
                Environment.Exit(2)
            End If
            Dim pbx As New PbxStub()
            Dim hp As String() = args(1).Split(":"c)
            If hp.Length > 1 Then pbx.Start(args(0), CInt(hp(1)), hp(0)) Else pbx.Start(args(0), CInt(hp(0)))
            Thread.Sleep(Timeout.Infinite)
        End Sub
    End Module
