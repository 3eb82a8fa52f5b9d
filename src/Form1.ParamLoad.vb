' Loads the saved parameter file from the folder in Pfad into the form. It restores the thresholds
' and armed state of the time, calls and abandoned alarms, the logging button, the wrapup
' settings, and four rows of quarter-hour queue figures plus a saved stop time. Param_Load walks
' the XML one element at a time and ends in FunkParFinishing in every case: when the file is
' missing, when it is read fully, and when an error stops the read. FunkParFinishing sets the form
' width. It shows the saved figures only if the saved stop hour is the current hour, and otherwise
' clears them. initPollPbxLink builds a polling client whose connection group name comes from a
' counter shared by all calls.
Imports System.Threading
Imports System.IO.Ports
Imports System.Net
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'runtime variables
    ''' <summary>
    ''' Rows are the quarter-hours 0 to 3 of one hour, columns the queue figures HQ0 to HQ13, stored
    ''' as text and converted only when shown.
    ''' </summary>
    Public Shared M15di(,) As String
    ''' <summary>
    ''' When True, a SetValue attribute in the Wrapup element does not overwrite the WP01set box, so
    ''' the value already in the box wins over the file.
    ''' </summary>
    Public Shared PresPrio As Boolean
    ''' <summary>
    ''' Counter appended to the connection group name in initPollPbxLink. It is shared by every
    ''' Form1 instance and goes up by one on each call.
    ''' </summary>
    Private Shared seq As Integer

    Public Sub Param_Load()
        'read the parameter file
        On Error GoTo ParErr
        ' Declared outside the file check so that the error handler can test it. It stays Nothing
        ' when the file is absent or when the error comes before the reader is created.
        Dim Parreader As Xml.XmlReader
        ' Mono keeps the labels time / calls / aban. above the threshold boxes that they overlap.
        For Each Feld As Control In New Control() {THWWSet, THWAset, THWCSet, THCASet, THAWSet, THAASet}
            Feld.BringToFront()
        Next
        ' Without the file, none of the threshold variables are reset and the controls keep their
        ' current values. Only FunkParFinishing runs.
        If My.Computer.FileSystem.FileExists(Pfad & "iQMParameter.xml") Then
            ' Setting XmlResolver to Nothing keeps the reader from fetching any external DTD or
            ' entity that the file refers to.
            Parreader = New Xml.XmlTextReader(Pfad & "iQMParameter.xml") With {.XmlResolver = Nothing}
            ' The thresholds are reset before parsing, so an alarm or warning attribute missing
            ' from the file leaves the highest value its box format holds: 999 for the three-digit
            ' time boxes and 99 for the two-digit count boxes.
            THWWs = 999
            THWAs = 999
            THCWs = 99
            THCAs = 99
            THAWs = 99
            THAAs = 99
            With Parreader
                ' Read visits every node, but only Element nodes are examined. MoveToNextAttribute
                ' leaves the reader on the element's last attribute, and the next Read continues
                ' from there to the following node.
                While .Read
                    Select Case .NodeType
                        Case Xml.XmlNodeType.Element
                            Select Case .Name
                                'within time ALARMs
                                Case "time"
                                    ' Each attribute is matched by exact name, and unknown names
                                    ' are ignored. Attributes may come in any order, except where
                                    ' noted for Wrapup.
                                    If .AttributeCount > 0 Then
                                        While .MoveToNextAttribute
                                            Select Case .Name
                                                Case "cnt"
                                                    ' Val takes the leading number of the text and
                                                    ' ignores the rest, so "12x" shows as "0012". The
                                                    ' four-digit format pads short values, for example 7
                                                    ' becomes "0007".
                                                    THWAC.Text = Val(.Value).ToString("0000")
                                                Case "alarm"
                                                    THWAset.Text = Val(.Value).ToString("000")
                                                    ' The threshold is read back from the formatted box
                                                    ' text, so it equals what the user sees. For
                                                    ' example, "45.6" formats to "046" and THWAs becomes
                                                    ' 46.
                                                    THWAs = Val(THWAset.Text)
                                                Case "last"
                                                    THWlast.Text = .Value
                                                Case "warning"
                                                    THWWSet.Text = Val(.Value).ToString("000")
                                                    THWWs = Val(THWWset.Text)
                                                Case "set"
                                                    ' Tag first holds the raw set value. It is replaced
                                                    ' by "1" for any non-zero value and then by "2" when
                                                    ' the value is 2.
                                                    THWarm.Tag = .Value
                                                    ' Any non-zero set value arms the alarm: the button
                                                    ' turns orange-red and both threshold boxes are
                                                    ' disabled, so the thresholds cannot be edited while
                                                    ' armed.
                                                    If Val(.Value) <> 0 Then
                                                        THWarm.BackColor = Color.OrangeRed
                                                        THWarm.ForeColor = Color.White
                                                        THWarm.Tag = "1"
                                                        THWWSet.Enabled = False
                                                        THWAset.Enabled = False
                                                    End If
                                                    ' A value of 2 takes the caption from AlarmDummy and
                                                    ' marks Tag "2". A value of 1 takes the caption from
                                                    ' SetDummy. Any other non-zero value keeps the
                                                    ' button's current caption while still showing armed
                                                    ' colours.
                                                    If Val(.Value) = 2 Then
                                                        THWarm.Text = AlarmDummy.Text
                                                        THWarm.Tag = "2"
                                                    End If
                                                    ' The checks are independent Ifs, and at most one
                                                    ' caption test can match a given value.
                                                    If Val(.Value) = 1 Then
                                                        THWarm.Text = SetDummy.Text
                                                    End If
                                            End Select
                                        End While
                                    End If
                                    'calls ALARMs
                                Case "calls"
                                    ' Same attribute handling as the time element, but with the
                                    ' two-digit format. For example, 7 shows as "07", while a
                                    ' value over 99 shows all of its digits, such as "150".
                                    If .AttributeCount > 0 Then
                                        While .MoveToNextAttribute
                                            Select Case .Name
                                                Case "cnt"
                                                    THCAC.Text = Val(.Value).ToString("0000")
                                                Case "alarm"
                                                    THCAset.Text = Val(.Value).ToString("00")
                                                    THCAs = Val(THCAset.Text)
                                                Case "last"
                                                    THClast.Text = .Value
                                                Case "warning"
                                                    THWCset.Text = Val(.Value).ToString("00")
                                                    THCWs = Val(THWCset.Text)
                                                Case "set"
                                                    ' Unlike the time element, Tag is not touched when
                                                    ' set is zero, so the button keeps whatever Tag it
                                                    ' already had.
                                                    If Val(.Value) <> 0 Then
                                                        THCarm.BackColor = Color.OrangeRed
                                                        THCarm.ForeColor = Color.White
                                                        THCarm.Tag = "1"
                                                        THWCset.Enabled = False
                                                        THCAset.Enabled = False
                                                    End If
                                                    If Val(.Value) = 2 Then
                                                        THCarm.Text = AlarmDummy.Text
                                                        THCarm.Tag = "2"
                                                    End If
                                                    If Val(.Value) = 1 Then
                                                        THCarm.Text = SetDummy.Text
                                                    End If
                                            End Select
                                        End While
                                    End If
                                    'abandoned Alarms
                                Case "abandoned"
                                    ' Same handling as the calls element, applied to the
                                    ' abandoned-call boxes and the THAWs and THAAs thresholds.
                                    If .AttributeCount > 0 Then
                                        While .MoveToNextAttribute
                                            Select Case .Name
                                                Case "cnt"
                                                    THAAC.Text = Val(.Value).ToString("0000")
                                                Case "alarm"
                                                    THAAset.Text = Val(.Value).ToString("00")
                                                    THAAs = Val(THAAset.Text)
                                                Case "last"
                                                    THAlast.Text = .Value
                                                Case "warning"
                                                    THAWSet.Text = Val(.Value).ToString("00")
                                                    THAWs = Val(THAWSet.Text)
                                                Case "set"
                                                    ' A non-zero value arms the abandoned alarm and
                                                    ' locks both of its threshold boxes. The 1 and 2
                                                    ' cases below pick the caption as for time.
                                                    If Val(.Value) <> 0 Then
                                                        THAarm.BackColor = Color.OrangeRed
                                                        THAarm.ForeColor = Color.White
                                                        THAarm.Tag = "1"
                                                        THAASet.Enabled = False
                                                        THAWSet.Enabled = False
                                                    End If
                                                    If Val(.Value) = 2 Then
                                                        THAarm.Text = AlarmDummy.Text
                                                        THAarm.Tag = "2"
                                                    End If
                                                    If Val(.Value) = 1 Then
                                                        THAarm.Text = SetDummy.Text
                                                    End If
                                            End Select
                                        End While
                                    End If
                                    'view
                                Case "view"
                                    If .AttributeCount > 0 Then
                                        While .MoveToNextAttribute
                                            Select Case .Name
                                                Case "MinMax"
                                            End Select
                                        End While
                                    End If

                                    'logging
                                Case "log"
                                    If .AttributeCount > 0 Then
                                        While .MoveToNextAttribute
                                            Select Case .Name
                                                ' The button shows the raw attribute text. Only the
                                                ' exact, case-sensitive text "log on" gives the grey
                                                ' look with an empty Tag; any other text marks it
                                                ' orange-red with Tag "1".
                                                Case "Log"
                                                    LogONOFF.Text = .Value
                                                    If .Value = "log on" Then
                                                        LogONOFF.Tag = ""
                                                        LogONOFF.BackColor = Color.DimGray
                                                        LogONOFF.ForeColor = Color.Black
                                                    Else
                                                        LogONOFF.Tag = "1"
                                                        LogONOFF.BackColor = Color.OrangeRed
                                                        LogONOFF.ForeColor = Color.White
                                                    End If
                                            End Select
                                        End While
                                    End If
                                    'wrapup Ups/Overflow
                                Case "Wrapup"
                                    If .AttributeCount > 0 Then
                                        While .MoveToNextAttribute
                                            Select Case .Name
                                                Case "SetValue"
                                                    ' With PresPrio True the box keeps its current
                                                    ' value, and so does GenWRUP if WrapON is read
                                                    ' afterwards.
                                                    If PresPrio = False Then
                                                        WP01set.Text = Val(.Value).ToString("000")
                                                    End If
                                                ' GenWRUP is copied from the WP01set text at the
                                                ' moment WrapON is read, so the order of attributes
                                                ' matters. If SetValue comes after WrapON in the
                                                ' element, GenWRUP takes the box's previous value.
                                                Case "WrapON"
                                                    WP01BUGWR.Tag = .Value
                                                    ' Only the exact text "ON" switches wrapup on. The
                                                    ' set box is then locked and GenWRUP takes its
                                                    ' number, for example "030" gives 30.
                                                    If .Value = "ON" Then
                                                        WP01BUGWR.BackColor = Color.OrangeRed
                                                        WP01set.Enabled = False
                                                        WP01BUGWR.Text = OnDummy.Text
                                                        GenWRUP = Val(WP01set.Text)
                                                    Else
                                                        ' Any other value switches wrapup off: the box is
                                                        ' unlocked, Tag is cleared and GenWRUP becomes 0.
                                                        WP01BUGWR.BackColor = Color.DimGray
                                                        WP01set.Enabled = True
                                                        WP01BUGWR.Tag = ""
                                                        GenWRUP = 0
                                                    End If
                                                Case "WrapOVR"
                                                    WP01INWRU.Tag = .Value
                                                    ' Only the exact text "ON" sets GenOVR. Any other
                                                    ' value clears it, and the button keeps the raw
                                                    ' value in its Tag.
                                                    If .Value = "ON" Then
                                                        WP01INWRU.BackColor = Color.OrangeRed
                                                        WP01INWRU.Text = OnDummy.Text
                                                        GenOVR = True
                                                    Else
                                                        WP01INWRU.BackColor = Color.DimGray
                                                        GenOVR = False
                                                    End If
                                            End Select
                                        End While
                                    End If
                                ' Rows 0 to 3 of M15di are filled from HourlyQueue0 to
                                ' HourlyQueue3, and attributes HQ0 to HQ13 go to columns 0 to 13.
                                ' M15di must already be sized to at least (3, 13), or the
                                ' first assignment fails, the rest of the file is skipped and
                                ' the error is logged.
                                Case "HourlyQueue0"
                                    If .AttributeCount > 0 Then
                                        While .MoveToNextAttribute
                                            Select Case .Name
                                                Case "HQ0"
                                                    M15di(0, 0) = .Value
                                                Case "HQ1"
                                                    M15di(0, 1) = .Value
                                                Case "HQ2"
                                                    M15di(0, 2) = .Value
                                                Case "HQ3"
                                                    M15di(0, 3) = .Value
                                                Case "HQ4"
                                                    M15di(0, 4) = .Value
                                                Case "HQ5"
                                                    M15di(0, 5) = .Value
                                                Case "HQ6"
                                                    M15di(0, 6) = .Value
                                                Case "HQ7"
                                                    M15di(0, 7) = .Value
                                                Case "HQ8"
                                                    M15di(0, 8) = .Value
                                                Case "HQ9"
                                                    M15di(0, 9) = .Value
                                                Case "HQ10"
                                                    M15di(0, 10) = .Value
                                                Case "HQ11"
                                                    M15di(0, 11) = .Value
                                                Case "HQ12"
                                                    M15di(0, 12) = .Value
                                                Case "HQ13"
                                                    M15di(0, 13) = .Value
                                            End Select
                                        End While
                                    End If
                                Case "HourlyQueue1"
                                    If .AttributeCount > 0 Then
                                        While .MoveToNextAttribute
                                            Select Case .Name
                                                Case "HQ0"
                                                    M15di(1, 0) = .Value
                                                Case "HQ1"
                                                    M15di(1, 1) = .Value
                                                Case "HQ2"
                                                    M15di(1, 2) = .Value
                                                Case "HQ3"
                                                    M15di(1, 3) = .Value
                                                Case "HQ4"
                                                    M15di(1, 4) = .Value
                                                Case "HQ5"
                                                    M15di(1, 5) = .Value
                                                Case "HQ6"
                                                    M15di(1, 6) = .Value
                                                Case "HQ7"
                                                    M15di(1, 7) = .Value
                                                Case "HQ8"
                                                    M15di(1, 8) = .Value
                                                Case "HQ9"
                                                    M15di(1, 9) = .Value
                                                Case "HQ10"
                                                    M15di(1, 10) = .Value
                                                Case "HQ11"
                                                    M15di(1, 11) = .Value
                                                Case "HQ12"
                                                    M15di(1, 12) = .Value
                                                Case "HQ13"
                                                    M15di(1, 13) = .Value
                                            End Select
                                        End While
                                    End If
                                Case "HourlyQueue2"
                                    If .AttributeCount > 0 Then
                                        While .MoveToNextAttribute
                                            Select Case .Name
                                                Case "HQ0"
                                                    M15di(2, 0) = .Value
                                                Case "HQ1"
                                                    M15di(2, 1) = .Value
                                                Case "HQ2"
                                                    M15di(2, 2) = .Value
                                                Case "HQ3"
                                                    M15di(2, 3) = .Value
                                                Case "HQ4"
                                                    M15di(2, 4) = .Value
                                                Case "HQ5"
                                                    M15di(2, 5) = .Value
                                                Case "HQ6"
                                                    M15di(2, 6) = .Value
                                                Case "HQ7"
                                                    M15di(2, 7) = .Value
                                                Case "HQ8"
                                                    M15di(2, 8) = .Value
                                                Case "HQ9"
                                                    M15di(2, 9) = .Value
                                                Case "HQ10"
                                                    M15di(2, 10) = .Value
                                                Case "HQ11"
                                                    M15di(2, 11) = .Value
                                                Case "HQ12"
                                                    M15di(2, 12) = .Value
                                                Case "HQ13"
                                                    M15di(2, 13) = .Value
                                            End Select
                                        End While
                                    End If
                                Case "HourlyQueue3"
                                    If .AttributeCount > 0 Then
                                        While .MoveToNextAttribute
                                            Select Case .Name
                                                Case "HQ0"
                                                    M15di(3, 0) = .Value
                                                Case "HQ1"
                                                    M15di(3, 1) = .Value
                                                Case "HQ2"
                                                    M15di(3, 2) = .Value
                                                Case "HQ3"
                                                    M15di(3, 3) = .Value
                                                Case "HQ4"
                                                    M15di(3, 4) = .Value
                                                Case "HQ5"
                                                    M15di(3, 5) = .Value
                                                Case "HQ6"
                                                    M15di(3, 6) = .Value
                                                Case "HQ7"
                                                    M15di(3, 7) = .Value
                                                Case "HQ8"
                                                    M15di(3, 8) = .Value
                                                Case "HQ9"
                                                    M15di(3, 9) = .Value
                                                Case "HQ10"
                                                    M15di(3, 10) = .Value
                                                Case "HQ11"
                                                    M15di(3, 11) = .Value
                                                Case "HQ12"
                                                    M15di(3, 12) = .Value
                                                Case "HQ13"
                                                    M15di(3, 13) = .Value
                                            End Select
                                        End While
                                    End If
                                ' This element holds no queue figures. It holds the saved stop
                                ' hour and minute as text, which FunkParFinishing compares with
                                ' the clock to decide whether the four loaded rows belong to the
                                ' current hour.
                                Case "HourlyQueue4"
                                    If .AttributeCount > 0 Then
                                        While .MoveToNextAttribute
                                            Select Case .Name
                                                Case "QtimeSH"
                                                    QtimeSH = .Value
                                                Case "QtimeSM"
                                                    QtimeSM = .Value
                                            End Select
                                        End While
                                    End If
                            End Select
                    End Select
                End While
                ' This Close is reached only after a full read. The error path closes the reader
                ' in ParErr instead.
                .Close()
            End With
        End If
' Reached both by falling through after parsing and by Resume from the error handler, so the
' finishing step runs on every path.
ParDone:
        FunkParFinishing()
        Exit Sub
ParErr:
        ' The log line carries the current time, the error number and its description.
        ErrorLog(Now & " Error in Param Load " & Err.Number.ToString & " " & Err.Description)
        If Parreader IsNot Nothing Then Parreader.Close()
        ' Resume clears the pending error and continues at ParDone. Errors inside FunkParFinishing
        ' are handled by its own Try block instead of this handler.
        Resume ParDone
    End Sub
    ''' <summary>
    ''' Fixes the form width and decides whether the quarter-hour figures loaded from the file still
    ''' apply. It shows them and flags partial data, or wipes them. It must run after Param_Load has
    ''' set QtimeSH, QtimeSM and M15di.
    ''' </summary>
    Private Sub FunkParFinishing()
        Dim csh As Integer
        Dim csm As Integer
        Try
            ' The width is clamped to at least 1130. For example, 900 becomes 1130 and 1300 stays
            ' 1300.
            MyWith = Me.Width
            If MyWith < 1130 Then
                MyWith = 1130
            End If
            Me.Width = MyWith
            If Supervisor Then
                ' In supervisor mode the form shrinks to 0.338 of the clamped width. For example,
                ' 1130 times 0.338 is 381.94, which is rounded to 382 when assigned to Width.
                Me.Width = MyWith * 0.338
            End If
            ' The saved figures are used only when a stop hour was read and it equals the current
            ' hour. In every other case, including a restart in a later hour, the else branch
            ' wipes them.
            If (QtimeSH <> "") And (Val(Now.Hour) = Val(QtimeSH)) Then
                ' The saved stop minute is mapped to its quarter: 0 to 14 gives 0, 15 to 29 gives
                ' 1, 30 to 44 gives 2, and 45 or more gives 3. For example, "37" gives csh 2.
                Select Case Val(QtimeSM)
                    Case Is < 15
                        csh = 0
                    Case Is < 30
                        csh = 1
                    Case Is < 45
                        csh = 2
                    Case Else
                        csh = 3
                End Select
                ' The current minute is mapped the same way. For example, 10:52 gives csm 3, which
                ' selects the row of M15di that is shown.
                Select Case Val(Now.Minute)
                    Case Is < 15
                        csm = 0
                    Case Is < 30
                        csm = 1
                    Case Is < 45
                        csm = 2
                    Case Else
                        csm = 3
                End Select
                ' Only columns 0, 1, 3, 5, 7, 8, 9, 12 and 13 of the current quarter's row are
                ' shown here. Each is passed through Val and padded to the width of its label, for
                ' example 5 becomes "0005".
                M15CI.Text = Val(M15di(csm, 0)).ToString("0000")
                M15CO.Text = Val(M15di(csm, 1)).ToString("0000")
                M15CA.Text = Val(M15di(csm, 3)).ToString("0000")
                M15AL.Text = Val(M15di(csm, 5)).ToString("00")
                M15WA.Text = Val(M15di(csm, 7)).ToString("0000")
                M15WP.Text = Val(M15di(csm, 8)).ToString("0000")
                M15TH.Text = Val(M15di(csm, 9)).ToString("0000")
                M15sek.Text = Val(M15di(csm, 12)).ToString("000000")
                M15AO.Text = Val(M15di(csm, 13)).ToString("0000")
                ' When the stop and the current time fall in the same quarter, that quarter's
                ' figures are partial. For example, a stop at 10:37 and a restart at 10:40 both
                ' map to 2, so My15Info gets row 2 and the partial marker is set. At 10:50 the row
                ' is still shown but without the marker.
                If csh = csm Then
                    My15Info(csm)
                    If Supervisor = False Then
                        ' The PartialQ marker is made visible only for non-supervisors, but its
                        ' tooltip is set in both modes.
                        PartialQ.Visible = True
                    End If
                    ' The tooltip joins the stop hour and minute and the restart hour and minute
                    ' as text, with no separator between hour and minute.
                    Me.ToolTip1.SetToolTip(Me.PartialQ, "Partial data! iQM last stop at " & QtimeSH & QtimeSM & " and last restart at " & QtimeUH & QtimeUM)
                End If
            Else
                ' The stop time is cleared and every cell of rows 0 to 3, columns 0 to 13, is
                ' emptied, so figures from another hour are never shown. This needs M15di to be
                ' sized at least (3, 13); otherwise the exception is caught and logged, and the
                ' remaining cells are not cleared.
                QtimeSH = ""
                QtimeSM = ""
                Dim i, c As Integer
                For i = 0 To 3
                    For c = 0 To 13
                        M15di(i, c) = ""
                    Next
                Next

            End If
        Catch ex As Exception
            ' Any exception in the width or quarter logic ends the method here, and the log line
            ' holds only the error number.
            ErrorLog(Now & " Error in Func. Par. Finishing " & Err.Number.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Creates a new polling client for this form on each call. Under On Error Resume Next a
    ''' failing statement is skipped, so the caller can get a partly set-up client, or Nothing if
    ''' the constructor itself fails.
    ''' </summary>
    Function initPollPbxLink() As myPBX
        On Error Resume Next
        Dim pbxUri As New Uri(pbxUrl)
        initPollPbxLink = New myPBX(Me)
        ' The client gets the same pbxUrl text as its Url, a timeout of 2000 and
        ' pre-authentication, each set per instance.
        initPollPbxLink.Url = pbxUrl
        initPollPbxLink.PreAuthenticate = True
        initPollPbxLink.Timeout = 2000
        ' WorkonSTBY selects the standby user and password. Otherwise the primary pair is used,
        ' and both use an empty domain.
        If WorkonSTBY Then
            initPollPbxLink.Credentials = New NetworkCredential(StbhttpUser, StbhttpPw, "")
        Else
            initPollPbxLink.Credentials = New NetworkCredential(httpUser, httpPw, "")
        End If
        ' Each call gets its own group name, such as "poll0" and then "poll1", because seq goes up
        ' by one after it is used.
        initPollPbxLink.ConnectionGroupName = "poll" & seq.ToString
        seq = seq + 1
    End Function
End Class
