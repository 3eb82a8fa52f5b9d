Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Security.Principal
Imports System.Threading.Thread
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads iQM_Setup.xml from the Pfad folder. Each known attribute is copied into the setup
    ''' dialog, and some also into runtime fields; then start-up finishes. Attributes missing from
    ''' the file leave their control and field unchanged.
    ''' </summary>
    Public Sub LoadConfig()
        ' Any runtime error, whether from bad XML or a failed assignment, does not stop this
        ' method. Execution carries on with the next statement, so a damaged file can leave some
        ' controls filled and others at their previous values, and LoadFinishing is still reached.
        On Error Resume Next
        ' The file name is appended straight to Pfad, so Pfad must end with a path separator. If
        ' the file does not exist, nothing is read and only LoadFinishing runs.
        If My.Computer.FileSystem.FileExists(Pfad & "iQM_Setup.xml") = True Then

            ' The reader is opened on the path built from Pfad and the fixed file name. It holds
            ' the file open until the Close call after the loop. It is forward-only, so each node
            ' is seen once, in document order, and a setting cannot be looked up again once the
            ' reader has passed it.
            Dim reader As XmlTextReader = New XmlTextReader(Pfad & "iQM_Setup.xml")
            ' With no resolver, external DTDs or entities referenced by the file are not fetched.
            reader.XmlResolver = Nothing

            ' Inside this block, members written with a leading dot and members written as
            ' reader.Name or reader.Value refer to the same reader object. Both forms read
            ' whichever node or attribute the reader is on at that moment.
            With reader
                ' Read visits every node in document order, and element names are matched at any
                ' nesting depth. If an element or attribute appears more than once, the last one
                ' read wins.
                Do While (.Read())
                    ' Only element nodes are examined. Text content, comments, whitespace, end
                    ' tags and the XML declaration match no Case and pass through untouched. Every
                    ' setting must therefore be stored as an attribute; a value written as element
                    ' text is never read.
                    Select Case .NodeType
                        Case XmlNodeType.Element ' The node is an element.
                            ' The element name is compared with the seven section names below. An
                            ' element with any other name, such as the document root, is passed
                            ' over, but its child elements are still reached by later Read calls.
                            Select Case .Name
                                ' COMMUNICATION holds the connection settings for the primary and
                                ' standby systems and their credentials. It also sets four Form1
                                ' fields: NoWarnIfUnreg, BeSlave, ClientpW and Supervisor.
                                ' Everything else in this element changes only the dialog.
                                Case "COMMUNICATION"
                                    ' MoveToNextAttribute leaves the reader on an attribute. The
                                    ' next Read then continues with the node after this element,
                                    ' so the outer loop is not disturbed.
                                    If reader.AttributeCount > 0 Then
                                        ' The first call moves to the first attribute and each
                                        ' later call to the next. It returns False after the last
                                        ' one, which ends this loop. Attributes are therefore
                                        ' handled in the order they appear in the file, and each
                                        ' Case below sees only the current attribute's Name and
                                        ' Value.
                                        Do While reader.MoveToNextAttribute
                                            ' Attribute names not listed here are ignored.
                                            Select Case reader.Name
                                                Case "Ip_Address"
                                                    ' The address is copied as plain text, with no
                                                    ' format check here.
                                                    setup.PBXtcpip.Text = reader.Value
                                                Case "Admin_User"
                                                    ' Credential attributes go through AESent before
                                                    ' reaching the dialog. The address and port values
                                                    ' are used exactly as stored.
                                                    setup.AuthUser.Text = AESent(reader.Value)
                                                ' Like Admin_User, the password reaches AuthPass
                                                ' only as the result of AESent. No Form1 field
                                                ' receives it.
                                                Case "Admin_PW"
                                                    setup.AuthPass.Text = AESent(reader.Value)
                                                ' ServerPort and Dyna_PBX are copied as text, and
                                                ' the parentheses only group the expression. There
                                                ' is no numeric conversion or range check here, so a
                                                ' value such as "abc" appears in SerPort unchanged.
                                                Case "ServerPort"
                                                    setup.SerPort.Text = (reader.Value)
                                                Case "Dyna_PBX"
                                                    setup.DynaPBX.Text = (reader.Value)
                                                Case "HTTPS"
                                                    ' On/off flags in this element count as set only for
                                                    ' the exact value ON. Any other value, including an
                                                    ' empty one, clears them.
                                                    If reader.Value = "ON" Then
                                                        setup.httpsSupport.Checked = True
                                                    Else
                                                        setup.httpsSupport.Checked = False
                                                    End If
                                                ' Stb attributes fill the standby-system controls
                                                ' and are handled the same way as their primary
                                                ' counterparts.
                                                Case "StbIp_Address"
                                                    setup.StbPBXtcpip.Text = reader.Value
                                                Case "StbAdmin_User"
                                                    setup.StbAuthUser.Text = AESent(reader.Value)
                                                Case "StbAdmin_PW"
                                                    setup.StbAuthPass.Text = AESent(reader.Value)
                                                Case "StbHTTPS"
                                                    If reader.Value = "ON" Then
                                                        setup.StbhttpsSupport.Checked = True
                                                    Else
                                                        setup.StbhttpsSupport.Checked = False
                                                    End If
                                                ' NoUnRegWarn follows the ON-only rule of this
                                                ' element. An empty value, or any text other than
                                                ' ON, turns off both the checkbox and NoWarnIfUnreg.
                                                Case "NoUnRegWarn"
                                                    If reader.Value = "ON" Then
                                                        setup.NoUnRegWarn.Checked = True
                                                        ' The dialog checkbox and the runtime field are set
                                                        ' together from the same value, so they agree after
                                                        ' loading.
                                                        NoWarnIfUnreg = True
                                                    Else
                                                        setup.NoUnRegWarn.Checked = False
                                                        NoWarnIfUnreg = False
                                                    End If
                                                ' BeSlave names two things: the dialog checkbox,
                                                ' reached through setup, and a Form1 field, used
                                                ' without a prefix. Each branch sets both, so once
                                                ' the attribute is read they hold the same value.
                                                Case "BeSlave"
                                                    If reader.Value = "ON" Then
                                                        setup.BeSlave.Checked = True
                                                        BeSlave = True
                                                    Else
                                                        setup.BeSlave.Checked = False
                                                        BeSlave = False
                                                    End If
                                                ' The adapter number is stored as text in
                                                ' IPadapterNr and is not converted to a number here.
                                                Case "IPadapter"
                                                    setup.IPadapterNr.Text = reader.Value
                                                ' Client_PW is the only credential in COMMUNICATION
                                                ' whose AESent result is also kept in a Form1 field.
                                                ' The other four credentials go only to the dialog.
                                                Case "Client_PW"
                                                    setup.Clientpw.Text = AESent(reader.Value)
                                                    ' ClientpW takes the text box content, which is the
                                                    ' value returned by AESent rather than the stored
                                                    ' attribute.
                                                    ClientpW = setup.Clientpw.Text
                                                ' The checkbox and the Supervisor field are set
                                                ' together under the ON-only rule. A file without
                                                ' this attribute leaves Supervisor at whatever value
                                                ' it had before LoadConfig ran.
                                                Case "Supervisor_CheckBox"
                                                    If reader.Value = "ON" Then
                                                        setup.Supervisor_CheckBox.Checked = True
                                                        Supervisor = True
                                                    Else
                                                        setup.Supervisor_CheckBox.Checked = False
                                                        Supervisor = False
                                                    End If
                                            End Select
                                        Loop
                                    End If
                                ' SOAP contributes one setting: SOAP_user is written to the PBXObj
                                ' box. Every other attribute of this element is ignored.
                                Case "SOAP"
                                    If reader.AttributeCount > 0 Then
                                        Do While reader.MoveToNextAttribute
                                            Select Case reader.Name
                                                Case "SOAP_user"
                                                    setup.PBXObj.Text = reader.Value
                                            End Select
                                        Loop
                                    End If
                                ' QUEUE carries the queue names, sound and forking options and the
                                ' queue password. IgnorePres, NoDegCNT, OneAGin, DelAbCalls,
                                ' GetCalls and QueuePass also set Form1 fields. PCsound and
                                ' AllowForking change only the dialog.
                                Case "QUEUE"
                                    If reader.AttributeCount > 0 Then
                                        Do While reader.MoveToNextAttribute
                                            Select Case reader.Name
                                                Case "Queue_Name"
                                                    setup.QueueName.Text = reader.Value
                                                ' Group_Name is recognised, but its Case has no
                                                ' statements, so the value is read and dropped. The
                                                ' effect is the same as for an unlisted attribute,
                                                ' and SWQGroup below behaves the same way.
                                                Case "Group_Name"
                                                ' PCsound, and AllowForking below, change only their
                                                ' checkboxes under the ON-only rule. No Form1 field
                                                ' is set from either one here.
                                                Case "PCsound"
                                                    If reader.Value = "ON" Then
                                                        setup.PCsound.Checked = True
                                                    Else
                                                        setup.PCsound.Checked = False
                                                    End If
                                                Case "AllowForking"
                                                    If reader.Value = "ON" Then
                                                        setup.AllowForking.Checked = True
                                                    Else
                                                        setup.AllowForking.Checked = False
                                                    End If
                                                ' The sound file path is copied as given. Whether
                                                ' the file exists is not checked while loading.
                                                Case "Wavefile"
                                                    setup.WaveFile.Text = reader.Value
                                                ' The runtime field is IgnPres, which is not named
                                                ' after the attribute. In the same way, NoDegCNT
                                                ' sets NoCntDereg and OneAGin sets OneAgentIn, so
                                                ' the attribute names alone do not lead to these
                                                ' fields.
                                                Case "IgnorePres"
                                                    If reader.Value = "ON" Then
                                                        setup.IgnorePres.Checked = True
                                                        IgnPres = True
                                                    Else
                                                        setup.IgnorePres.Checked = False
                                                        IgnPres = False
                                                    End If
                                                Case "NoDegCNT"
                                                    If reader.Value = "ON" Then
                                                        setup.NoDegCNT.Checked = True
                                                        NoCntDereg = True
                                                    Else
                                                        setup.NoDegCNT.Checked = False
                                                        NoCntDereg = False
                                                    End If
                                                Case "OneAGin"
                                                    If reader.Value = "ON" Then
                                                        setup.OneAGin.Checked = True
                                                        OneAgentIn = True
                                                    Else
                                                        setup.OneAGin.Checked = False
                                                        OneAgentIn = False
                                                    End If
                                                ' SWQName fills SWQQueueName, and AutoManual and
                                                ' LessCalls fill TAutoManual and TLessCalls. All
                                                ' three are kept as raw text.
                                                Case "SWQName"
                                                    setup.SWQQueueName.Text = reader.Value
                                                Case "AutoManual"
                                                    setup.TAutoManual.Text = reader.Value
                                                Case "LessCalls"
                                                    setup.TLessCalls.Text = reader.Value
                                                Case "SWQGroup"
                                                ' QueuePass is handled in three steps. The box is
                                                ' filled, the QueuePass field copies the box, and
                                                ' LdapQ is set from the raw attribute. The field and
                                                ' the control share a name, and only the setup
                                                ' prefix tells them apart.
                                                Case "QueuePass"
                                                    setup.QueuePass.Text = reader.Value
                                                    QueuePass = setup.QueuePass.Text
                                                    ' An empty QueuePass compares equal to vbNullString,
                                                    ' so LdapQ becomes False. For example, QueuePass=""
                                                    ' gives False and QueuePass="abc" gives True.
                                                    If reader.Value = vbNullString Then
                                                        LdapQ = False
                                                    Else
                                                        LdapQ = True
                                                    End If
                                                ' DelAbCalls drives okLoesch, another field whose
                                                ' name differs from the attribute's. okLoesch is
                                                ' True only when the value is exactly ON.
                                                Case "DelAbCalls"
                                                    If reader.Value = "ON" Then
                                                        setup.DelAbCalls.Checked = True
                                                        okLoesch = True
                                                    Else
                                                        setup.DelAbCalls.Checked = False
                                                        okLoesch = False
                                                    End If
                                                ' The order of these Cases has no effect on the
                                                ' result. Assignments happen in the order the
                                                ' attributes appear in the file, so GrLabel1 may
                                                ' well be filled before GrLabel2.
                                                Case "GrLabel2"
                                                    setup.GrLabel2.Text = reader.Value
                                                Case "GrLabel1"
                                                    setup.GrLabel1.Text = reader.Value
                                                ' MinDuration stays text in the dialog only. By
                                                ' contrast, THDSeconds and THDqueue in AGENTLOGGING
                                                ' are also converted with Val into fields.
                                                Case "MinDuration"
                                                    setup.MinDuration.Text = reader.Value
                                                ' Like BeSlave, GetCalls names both the checkbox and
                                                ' a Form1 field, and each branch sets both.
                                                Case "GetCalls"
                                                    If reader.Value = "ON" Then
                                                        setup.GetCalls.Checked = True
                                                        GetCalls = True
                                                    Else
                                                        setup.GetCalls.Checked = False
                                                        GetCalls = False
                                                    End If
                                            End Select
                                        Loop
                                    End If
                                ' Every LOGGING attribute writes only to controls of the setup
                                ' dialog, and none sets a Form1 field. emailPassword is the one
                                ' value here passed through AESent.
                                Case "LOGGING"
                                    If reader.AttributeCount > 0 Then
                                        Do While reader.MoveToNextAttribute
                                            Select Case reader.Name
                                                Case "CSV"
                                                    ' The CSV attribute fills ChrSep and is copied
                                                    ' whole. Nothing here limits it to a single
                                                    ' character.
                                                    setup.ChrSep.Text = reader.Value
                                                Case "LogDir"
                                                    setup.LogDir.Text = reader.Value
                                                Case "AlarmAutoReset"
                                                    setup.AlarmAutoReset.Text = reader.Value
                                                ' The mail account, server, domain, sender and user
                                                ' are copied as text, with no format checks.
                                                Case "emailAccount"
                                                    setup.emailAccount.Text = reader.Value
                                                Case "emailServer"
                                                    setup.emailServer.Text = reader.Value
                                                Case "emailDomain"
                                                    setup.emailDomain.Text = reader.Value
                                                Case "FromEmail"
                                                    setup.FromEmail.Text = reader.Value
                                                Case "emailUser"
                                                    setup.emailUser.Text = reader.Value
                                                Case "emailPassword"
                                                    setup.emailPassword.Text = AESent(reader.Value)
                                                ' TraceEmail and every email flag after it use the
                                                ' ON-only rule. An empty value clears the checkbox,
                                                ' while a missing attribute leaves it as it was.
                                                Case "TraceEmail"
                                                    If reader.Value = "ON" Then
                                                        setup.TraceEmail.Checked = True
                                                    Else
                                                        setup.TraceEmail.Checked = False
                                                    End If
                                                ' iQM_ID fills the iQMid box as plain text.
                                                Case "iQM_ID"
                                                    setup.iQMid.Text = reader.Value
                                                ' The attribute names do not match the control
                                                ' names. emailhour sets emailH, emailday sets
                                                ' emailD, emailmonth sets emailA and emailreset sets
                                                ' emailR.
                                                Case "emailhour"
                                                    If reader.Value = "ON" Then
                                                        setup.emailH.Checked = True
                                                    Else
                                                        setup.emailH.Checked = False
                                                    End If
                                                Case "emailday"
                                                    If reader.Value = "ON" Then
                                                        setup.emailD.Checked = True
                                                    Else
                                                        setup.emailD.Checked = False
                                                    End If
                                                Case "emailmonth"
                                                    If reader.Value = "ON" Then
                                                        setup.emailA.Checked = True
                                                    Else
                                                        setup.emailA.Checked = False
                                                    End If
                                                Case "emailreset"
                                                    If reader.Value = "ON" Then
                                                        setup.emailR.Checked = True
                                                    Else
                                                        setup.emailR.Checked = False
                                                    End If
                                                Case "SSLmail"
                                                    If reader.Value = "ON" Then
                                                        setup.SSLmail.Checked = True
                                                    Else
                                                        setup.SSLmail.Checked = False
                                                    End If
                                                Case "Oldemail"
                                                    If reader.Value = "ON" Then
                                                        setup.Oldemail.Checked = True
                                                    Else
                                                        setup.Oldemail.Checked = False
                                                    End If
                                                Case "Achtzehn"
                                                    If reader.Value = "ON" Then
                                                        setup.Achtzehn.Checked = True
                                                    Else
                                                        setup.Achtzehn.Checked = False
                                                    End If
                                                ' mailPort stays text, with no numeric check here.
                                                Case "mailPort"
                                                    setup.mailPort.Text = reader.Value
                                            End Select
                                        Loop
                                    End If
                                ' LAYOUT holds display settings. Language and Layout are written
                                ' into the Sprache and LayoutX controls, the same controls that
                                ' Loadregional fills and reads.
                                Case "LAYOUT"
                                    If reader.AttributeCount > 0 Then
                                        Do While reader.MoveToNextAttribute
                                            Select Case reader.Name
                                                Case "MonitorLabel"
                                                    setup.iQMname.Text = reader.Value
                                                ' When Loadregional runs after this, it picks its
                                                ' language resource from this text. It accepts
                                                ' English, Deutsch, Italiano or Francais and falls
                                                ' back to English for anything else. It applies the
                                                ' fixed Italian texts only for Italiano, so the
                                                ' stored value must use one of those four spellings
                                                ' to take effect.
                                                Case "Language"
                                                    setup.Sprache.Text = reader.Value
                                                Case "Foreground"
                                                    If reader.Value = "ON" Then
                                                        setup.AlwaysFG.Checked = True
                                                    Else
                                                        setup.AlwaysFG.Checked = False
                                                    End If
                                                ' The layout name is assigned as text to LayoutX.
                                                ' Loadregional lists six layout names in that
                                                ' control.
                                                Case "Layout"
                                                    setup.LayoutX.Text = reader.Value
                                                ' The setup password goes through AESent, like the
                                                ' credentials in COMMUNICATION and IVR, before it
                                                ' reaches SetupPW.
                                                Case "Password"
                                                    setup.SetupPW.Text = AESent(reader.Value)
                                                Case "ShwoIdleStat"
                                                    setup.ShwoIdleStat.Text = reader.Value
                                                    ' PresLabel keeps the raw attribute text, exactly as
                                                    ' shown in the dialog.
                                                    PresLabel = reader.Value
                                                ' The six queue-name boxes each take their own
                                                ' attribute, one to one, as raw text.
                                                Case "_1QueueName"
                                                    setup._1QueueName.Text = reader.Value
                                                Case "_2QueueName"
                                                    setup._2QueueName.Text = reader.Value
                                                Case "_3QueueName"
                                                    setup._3QueueName.Text = reader.Value
                                                Case "_4QueueName"
                                                    setup._4QueueName.Text = reader.Value
                                                Case "_5QueueName"
                                                    setup._5QueueName.Text = reader.Value
                                                Case "_6QueueName"
                                                    setup._6QueueName.Text = reader.Value
                                            End Select
                                        Loop
                                    End If
                                ' AGENTLOGGING mixes both flag rules. AgentLog, SendEachDay and
                                ' CSVlog count as set only for ON. SendAgent, SendWQ, WQeachHour,
                                ' WQskip, NurFromWQ, Carryover and MyDBGon count as set unless the
                                ' value is OFF. For example, SendAgent="" checks its box, while
                                ' AgentLog="" clears its box.
                                Case "AGENTLOGGING"
                                    If reader.AttributeCount > 0 Then
                                        Do While reader.MoveToNextAttribute
                                            Select Case reader.Name
                                                ' AgentLog and SendEachDay also set AGlogON and
                                                ' SendeJedenTag. Those fields therefore stay in step
                                                ' with their checkboxes.
                                                Case "AgentLog"
                                                    If reader.Value = "ON" Then
                                                        setup.AgentLog.Checked = True
                                                        AGlogON = True
                                                    Else
                                                        setup.AgentLog.Checked = False
                                                        AGlogON = False
                                                    End If
                                                Case "SendEachDay"
                                                    If reader.Value = "ON" Then
                                                        setup.SendEachDay.Checked = True
                                                        SendeJedenTag = True
                                                    Else
                                                        setup.SendEachDay.Checked = False
                                                        SendeJedenTag = False
                                                    End If
                                                ' The seconds value goes to the THDagents box, not
                                                ' to a control named after the attribute. SWsek
                                                ' receives the number converted from the same text.
                                                Case "THDSeconds"
                                                    ' Val takes the leading number of the text. For
                                                    ' example, "12" gives 12, "12abc" gives 12, and ""
                                                    ' or "abc" gives 0. The text box keeps the raw
                                                    ' string.
                                                    SWsek = Val(reader.Value)
                                                    setup.THDagents.Text = reader.Value
                                                ' For example, THDqueue="30" gives SWque 30 and
                                                ' shows 30. THDqueue="0" shows 0 in the box but
                                                ' gives SWque 9999.
                                                Case "THDqueue"
                                                    SWque = Val(reader.Value)
                                                    setup.THDqueue.Text = reader.Value
                                                    ' A zero, empty or non-numeric THDqueue becomes 9999
                                                    ' in SWque, while the text box still shows what the
                                                    ' file held. SWsek gets no such substitution.
                                                    If SWque = 0 Then SWque = 9999
                                                Case "SendAgent"
                                                    ' These flags use the opposite default: only the
                                                    ' exact value OFF clears them, and any other value,
                                                    ' including an empty one, sets them.
                                                    If reader.Value = "OFF" Then
                                                        setup.SendAgent.Checked = False
                                                    Else
                                                        setup.SendAgent.Checked = True
                                                    End If
                                                Case "SendWQ"
                                                    If reader.Value = "OFF" Then
                                                        setup.SendWQ.Checked = False
                                                    Else
                                                        setup.SendWQ.Checked = True
                                                    End If
                                                Case "WQeachHour"
                                                    If reader.Value = "OFF" Then
                                                        setup.WQeachHour.Checked = False
                                                    Else
                                                        setup.WQeachHour.Checked = True
                                                    End If
                                                Case "WQskip"
                                                    If reader.Value = "OFF" Then
                                                        setup.WQskip.Checked = False
                                                    Else
                                                        setup.WQskip.Checked = True
                                                    End If
                                                ' Among the flags from SendAgent onward, CSVlog is
                                                ' the only one that uses the ON-only rule. An empty
                                                ' CSVlog value clears both the checkbox and the
                                                ' CSVlog field, which share the name.
                                                Case "CSVlog"
                                                    If reader.Value = "ON" Then
                                                        setup.CSVlog.Checked = True
                                                        CSVlog = True
                                                    Else
                                                        setup.CSVlog.Checked = False
                                                        CSVlog = False
                                                    End If
                                                Case "NurFromWQ"
                                                    ' JustQueue is Shared, so this value is seen by
                                                    ' every Form1 instance.
                                                    If reader.Value = "OFF" Then
                                                        setup.NurFromWQ.Checked = False
                                                        JustQueue = False
                                                    Else
                                                        setup.NurFromWQ.Checked = True
                                                        JustQueue = True
                                                    End If
                                                ' Carryover sets PeriodOffset under the OFF rule, so
                                                ' only the exact text OFF makes PeriodOffset False.
                                                Case "Carryover"
                                                    If reader.Value = "OFF" Then
                                                        setup.Carryover.Checked = False
                                                        PeriodOffset = False
                                                    Else
                                                        setup.Carryover.Checked = True
                                                        PeriodOffset = True
                                                    End If
                                                Case "MyDBGon"
                                                    If reader.Value = "OFF" Then
                                                        ' The myPBX field and the checkbox are set together,
                                                        ' and only the exact value OFF turns both off.
                                                        myPBX.myDBGon = False
                                                        setup.MyDBGon.Checked = False
                                                    Else
                                                        myPBX.myDBGon = True
                                                        setup.MyDBGon.Checked = True
                                                    End If
                                            End Select
                                        Loop
                                    End If
                                ' IVR sets three Form1 fields: CFPfad, myOBpath and RRinIVR. Only
                                ' CFpass goes through AESent. Every flag in this element counts as
                                ' set unless its value is exactly OFF.
                                Case "IVR"
                                    If reader.AttributeCount > 0 Then
                                        Do While reader.MoveToNextAttribute
                                            Select Case reader.Name
                                                ' IPAddr sets only the text. Whether the box can be
                                                ' edited is decided by IVRrr, whichever of the two
                                                ' attributes comes first in the file.
                                                Case "IPAddr"
                                                    setup.IPAddr.Text = reader.Value
                                                ' CFuser is copied as text, while the matching
                                                ' CFpass goes through AESent.
                                                Case "CFuser"
                                                    setup.CFuser.Text = reader.Value
                                                Case "CFpass"
                                                    setup.CFpass.Text = AESent(reader.Value)
                                                Case "CFpath"
                                                    setup.CFpath.Text = reader.Value
                                                    ' CFPfad is Shared, so the loaded path is visible to
                                                    ' all instances as well as in the dialog.
                                                    CFPfad = reader.Value
                                                Case "myOBpath"
                                                    setup.myOBpath.Text = reader.Value
                                                    ' The field and the text box hold the same raw value
                                                    ' after loading.
                                                    myOBpath = reader.Value
                                                Case "IVRrr"
                                                    ' IVRrr also decides whether IPAddr can be edited:
                                                    ' when it is on, the address box is disabled. If
                                                    ' IVRrr is absent, the Enabled state is left as it
                                                    ' was, whatever IPAddr was loaded.
                                                    If reader.Value = "OFF" Then
                                                        setup.IVRrr.Checked = False
                                                        setup.IPAddr.Enabled = True
                                                        RRinIVR = False
                                                    Else
                                                        setup.IVRrr.Checked = True
                                                        setup.IPAddr.Enabled = False
                                                        RRinIVR = True
                                                    End If
                                                ' Outbound, StbyPCAP and HTTPS in this element
                                                ' change only their checkboxes. Unlike IVRrr, they
                                                ' set no field and no Enabled state.
                                                Case "Outbound"
                                                    If reader.Value = "OFF" Then
                                                        setup.Outbound.Checked = False
                                                    Else
                                                        setup.Outbound.Checked = True
                                                    End If
                                                ' Nprefix and Outb_Trunk are copied as text, with no
                                                ' checks.
                                                Case "Nprefix"
                                                    setup.Nprefix.Text = reader.Value
                                                Case "Outb_Trunk"
                                                    setup.Outb_Trunk.Text = reader.Value
                                                Case "StbyPCAP"
                                                    If reader.Value = "OFF" Then
                                                        setup.StbyPCAP.Checked = False
                                                    Else
                                                        setup.StbyPCAP.Checked = True
                                                    End If
                                                ' This HTTPS is the IVR element's own attribute and
                                                ' drives a different control from the COMMUNICATION
                                                ' HTTPS. Here only OFF clears it, while there only
                                                ' ON sets it.
                                                Case "HTTPS"
                                                    If reader.Value = "OFF" Then
                                                        setup.HTTPS.Checked = False
                                                    Else
                                                        setup.HTTPS.Checked = True
                                                    End If
                                            End Select
                                        Loop
                                    End If
                            End Select
                    End Select
                Loop
                ' Releases the file handle that the reader has held since it was created. This
                ' runs only when the file existed.
                reader.Close()
            End With
        End If
        ' Runs whether or not the file existed or was read completely, so it must cope with
        ' controls and fields still at their defaults.
        LoadFinishing()
    End Sub

End Class
