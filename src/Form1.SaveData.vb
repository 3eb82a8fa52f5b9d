' Persists the monitor's runtime state. Per-agent daily lines and quarter-hour queue lines are
' appended as semicolon-separated records to log files on VB file numbers 13 and 12, guarded by
' the File13open/File12open flags; each file is closed and marked read-only after writing.
' DatenSpeichern is the bulk save: it refreshes the current quarter, writes thresholds, view
' settings and the four quarter rows of M15di to a UTF-16 XML parameter file, then chains the
' recall list, the IVR buffer, the window position and supervisor data. The call-flow table lives
' in CFtable/CFBool, which Load_IVR fills from a buffer file and Save_IVR rewrites.
Imports System.Net.Sockets
Imports Microsoft.Win32
Imports System.IO
Imports System.ComponentModel
Imports System.Xml
Imports System.Drawing.Printing
Imports System.Security.Principal
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rows from 1 up hold one entry each in columns 1 to 6; row 0 column 0 holds the largest A5
    ''' value seen by Load_IVR.
    ''' </summary>
    Public Shared CFtable(,) As String 'CallFlow array
    ''' <summary>
    ''' Column 0 of a row marks the row as in use; only such rows are written back by Save_IVR.
    ''' </summary>
    Public Shared CFBool(,) As Boolean 'CallFlow array


    ''' <summary>
    ''' Appends one line per agent, 1 to AgentCNT, to the agent log. Each line is day;month followed
    ''' by the Agent columns 1, 23, 24, 21, 22, 26, 27, 28, 30 and 33 in that order.
    ''' </summary>
    Private Sub FuegeAgDazu(ByVal filename As String, ByVal Gestern As Boolean)
        Dim ExDat As String = Pfad & filename
        Dim myMon As Integer = Now.Month
        Dim myTag As Integer = Now.Day
        Dim vz As String = ";"
        Dim myLine As String
        Dim zaehler1 As Integer
        Try
            ' Steps back one day when Gestern is set. On 1 March the day becomes 0, the month
            ' becomes 2, and the day is then taken from DaysInMonth for February of the current
            ' year (28 or 29). On 1 January the month also reaches 0 and the date becomes 31
            ' December.
            If Gestern Then
                myTag -= 1
                If myTag = 0 Then
                    myMon -= 1
                    If myMon = 0 Then
                        myTag = 31
                        myMon = 12
                    Else
                        myTag = Val(System.DateTime.DaysInMonth(Now.Year, myMon.ToString))
                    End If
                End If
            End If
            ' Check if Agent Log File is open
            If Not File13open Then
                ' Opening the log is expected to set File13open; the flag is checked again below
                ' instead of assuming success.
                AgentenLogOeffnen(filename)
            End If
            If File13open Then
                For zaehler1 = 1 To AgentCNT
                    myLine = myTag.ToString("00") & vz & myMon.ToString("00") & vz
                    myLine = myLine + Agent(zaehler1, 1) & vz & Agent(zaehler1, 23) & vz & Agent(zaehler1, 24) & vz & Agent(zaehler1, 21) & vz & Agent(zaehler1, 22) & vz & Agent(zaehler1, 26) & vz & Agent(zaehler1, 27) & vz & Agent(zaehler1, 28) & vz & Agent(zaehler1, 30) & vz & Agent(zaehler1, 33)
                    PrintLine(13, myLine)
                Next
            Else
                ErrorLog(Now & " Storing Agent Call data fails " & Err.Number.ToString & " in file: " & ExDat)
            End If
            ' Close log for Agent
            FileClose(13)
            ' Clearing the flag lets the next call reopen the file through AgentenLogOeffnen.
            File13open = False
            ' The log stays write-protected between saves, so whatever opens it again must first
            ' clear the attribute.
            DateiReadOnly(filename)
            ErrorLog(Now & " Saved Agent DB Log File in file " & ExDat)
        Catch ex As Exception
            ErrorLog(Now & " Error in Storing Agent Call data " & Err.Number.ToString & " in file: " & ExDat)
            FileClose(13)
            File13open = False
        End Try
    End Sub

    ''' <summary>
    ''' Appends one quarter-hour record for quarter Quart (0 to 3) to the WQ log. It also keeps the
    ''' record in memory in newSatz and the myDay buffer.
    ''' </summary>
    Private Sub FuegeWQdazu(ByVal filename As String, ByVal Quart As Integer, ByVal Gestern As Boolean, ByVal ManDump As Boolean)
        Dim ExDat As String = Pfad & filename
        ' myMon is unused here; myTag holds the month and myTag2 the day, so the yesterday
        ' rollback below works on month and day under those names.
        Dim myMon As Integer = Now.Day
        Dim myTag As Integer = Now.Month
        Dim myTag2 As Integer = Now.Day
        Dim vz As String = ";"
        Dim mystring As String
        Dim myZeit As String
        Try
            If Gestern Then
                myTag2 -= 1
                If myTag2 = 0 Then
                    myTag -= 1
                    If myTag = 0 Then
                        myTag2 = 31
                        myTag = 12
                    Else
                        myTag2 = Val(System.DateTime.DaysInMonth(Now.Year, myTag.ToString))
                    End If
                End If
            End If

            If Not File12open Then
                WQLogOeffnen(filename)
            End If
            ' Peaks and the quarter data are refreshed before the line is built from M15di;
            ' Dumpkey keeps SetSpitze from counting a waiting second here.
            Dumpkey = True
            SetSpitze()
            My15Info(Quart)
            ' check if file is open else error 
            If File12open Then
                ' The line starts day;month; then the time is appended as hour;minute.
                myZeit = myTag2.ToString("00") & vz & myTag.ToString("00") & vz
                ' A manual dump stamps the current clock time. Otherwise the time is read from
                ' M15di columns 10 and 11, and 0:00 is written as 24;00 so the last quarter sorts
                ' as the end of the day.
                If ManDump Then
                    myZeit = myZeit & Now.Hour.ToString("00") & vz & Now.Minute.ToString("00")
                Else
                    If Val(M15di(Quart, 10)) = 0 And Val(M15di(Quart, 11)) = 0 Then
                        myZeit = myZeit & "24" & vz & "00"
                    Else
                        myZeit = myZeit & Val(M15di(Quart, 10)).ToString("00") & vz & Val(M15di(Quart, 11)).ToString("00")
                    End If

                End If
                ' Runs before the line is built so the corrected peak and average columns are what
                ' gets logged.
                Peakcheck(Quart)
                ' Fields in order are M15di columns 0, 3, 4, 6, 12, 5, 1, 8, 7, 9 and 13.
                mystring = myZeit & vz & M15di(Quart, 0) & vz & M15di(Quart, 3) & vz & M15di(Quart, 4) & vz & M15di(Quart, 6) & vz & M15di(Quart, 12) & vz & M15di(Quart, 5) & vz & M15di(Quart, 1) & vz & M15di(Quart, 8) & vz & M15di(Quart, 7) & vz & M15di(Quart, 9) & vz & M15di(Quart, 13)
                PrintLine(12, mystring)
                'Merken des neuen Datensatzes
                newGrafStat = True
                newSatz = mystring
                ' myDay(0) holds the record count as a string, and records sit at indices 1 to 96,
                ' one day of quarter hours. After the 96th record the buffer is recreated and
                ' restarted at index 1. Otherwise the count is raised by one and used as the slot,
                ' for example from "5" to "6" with the line stored in myDay(6).
                If myDay(0) = 96 Then
                    ReDim myDay(100)
                    myDay(0) = "1"
                    myDay(1) = mystring
                Else
                    myDay(0) = (Val(myDay(0)) + 1).ToString
                    myDay(Val(myDay(0))) = mystring
                End If

            Else
                ErrorLog(Now & " Opening WQ DB Log File fails " & Pfad & filename)
            End If
            ' Close log for wqs
            FileClose(12)
            File12open = False
            DateiReadOnly(filename)
            ErrorLog(Now & " Saved WQ DB Log File in file " & Pfad & filename)
        Catch ex As Exception
            ErrorLog(Now & " Error in Storing WQ Call data " & Err.Number.ToString & " in file: " & Pfad & filename)
            FileClose(12)
            File12open = False
        End Try
    End Sub

    ''' <summary>
    ''' Reconciles one quarter's M15di figures. Column 8 is treated as the peak, 7 as the average,
    ''' 12 as the call count and 0 as the active count.
    ''' </summary>
    Private Sub Peakcheck(ByVal quart As Integer)
        Dim mySpeak As Integer
        Dim myAverage As Integer
        Dim myCalls As Integer
        Dim myActive As Integer

        mySpeak = Val(M15di(quart, 8))
        myAverage = Val(M15di(quart, 7))
        myCalls = Val(M15di(quart, 12))
        myActive = Val(M15di(quart, 0))
        Try
            ' With no active count, the peak, average, calls and column 9 are all zeroed. Exiting
            ' here also avoids the divisions below by zero.
            If myActive = 0 Then
                M15di(quart, 8) = "0000"
                M15di(quart, 7) = "0000"
                M15di(quart, 12) = "0000"
                M15di(quart, 9) = "0000"
                Exit Sub
            End If

            ' A peak above the call total is reset. With one active, the peak becomes the calls;
            ' otherwise it becomes calls/active + 1. For 10 calls and 4 active, 3.5 is formatted
            ' to "0004".
            If mySpeak > myCalls Then
                ErrorLog(Now & " Peak Recalc " & M15di(quart, 8) & " , " & M15di(quart, 12) & " - " & quart.ToString & " . " & M15di(quart, 0))
                If myActive = 1 Then
                    M15di(quart, 8) = M15di(quart, 12)
                Else
                    M15di(quart, 8) = (myCalls / myActive + 1).ToString("0000")
                End If
                mySpeak = Val(M15di(quart, 8))
            End If
            ' Assignment to an Integer rounds the quotient, so 10 calls over 4 active gives 2 (2.5
            ' rounds to even).
            myAverage = myCalls / myActive
            ' An average above the peak or above the calls lifts the peak to the average, plus one
            ' when more than one is active.
            If myAverage > mySpeak Or myAverage > myCalls Then
                ErrorLog(Now & " Average Recalc " & M15di(quart, 8) & " , " & M15di(quart, 12) & " - " & quart.ToString & " . " & M15di(quart, 0) & " , " & M15di(quart, 7))
                If myActive = 1 Then
                    M15di(quart, 8) = myAverage.ToString("0000")
                Else
                    M15di(quart, 8) = (myAverage.ToString("0000") + 1)
                End If
            End If
            M15di(quart, 7) = myAverage.ToString("0000")
        Catch ex As Exception
            ErrorLog(Now & " Error in Peakcheck " & Err.Number.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces all attributes of the file under Pfad with ReadOnly. A failure is only logged.
    ''' </summary>
    Private Sub DateiReadOnly(ByVal myfile As String)
        Try
            IO.File.SetAttributes(Pfad & myfile, FileAttributes.ReadOnly)
        Catch ex As Exception
            ErrorLog(Now & " Error in Set Writeprotection for Agent Call data " & Err.Number.ToString & " in file: " & Pfad & myfile)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the file under Pfad to normal attributes so it can be written again. On failure, file
    ''' number 12 is also closed and its flag cleared.
    ''' </summary>
    Private Sub DateiReadWrite(ByVal myFile As String)
        Dim myfileinfo As New System.IO.FileInfo(Pfad & myFile)
        With myfileinfo
            Try
                IO.File.SetAttributes(Pfad & myFile, FileAttributes.Normal)
            Catch ex As Exception
                ErrorLog(Now & " Error in remooving write protection in DB Agent Log File " & Err.Number.ToString & " in file: " & Pfad & myFile)
                FileClose(12)
                File12open = False
                Exit Sub
            End Try
        End With
    End Sub

    Private Sub DatenSpeichern()
        ' Every step below runs even if an earlier one fails, so one bad control value or file
        ' error does not stop the remaining saves.
        On Error Resume Next
        ' Verschiedene Dinge Speichern
        Dim daten As System.Text.UnicodeEncoding
        Dim QuarSet As Integer
        Dim xmlout As XmlTextWriter
        Dim zähler2 As Integer
        Dim zähler3 As Integer
        Dim zähler4 As Integer
        Dim zähler5 As Integer

        ' Maps the minute to the current quarter: 0–14 → 0, 15–29 → 1, 30–44 → 2, 45–59 → 3.
        ' Minute 37, for example, gives quarter 2.
        Select Case Val(Now.Minute)
            Case Is < 15
                QuarSet = 0
            Case Is < 30
                QuarSet = 1
            Case Is < 45
                QuarSet = 2
            Case Else
                QuarSet = 3
        End Select
        ' Refreshes the current quarter in M15di before its row is written to the XML below.
        My15Info(QuarSet)
        daten = New System.Text.UnicodeEncoding()
        ' UnicodeEncoding makes the parameter file UTF-16; the file is overwritten on each save.
        xmlout = New XmlTextWriter(Pfad & "iQMParameter.xml", daten)
        ' Cretate File
        With xmlout
            .Formatting = Formatting.Indented
            .Indentation = 4
            ' Write The XML Declarat
            .WriteStartDocument()
            ' Write First Element
            .WriteStartElement("iQMParameter")

            ' Timmers
            ' Write second Element with an attribute
            .WriteStartElement("time")
            ' Each threshold group stores the count, alarm, last and warning texts plus the armed
            ' state kept in the button Tag.
            .WriteAttributeString("cnt", THWAC.Text)
            .WriteAttributeString("alarm", THWAset.Text)
            .WriteAttributeString("last", THWlast.Text)
            .WriteAttributeString("warning", THWWSet.Text)
            .WriteAttributeString("set", THWarm.Tag)
            .WriteEndElement()

            .WriteStartElement("calls")
            .WriteAttributeString("cnt", THCAC.Text)
            .WriteAttributeString("alarm", THCASet.Text)
            .WriteAttributeString("last", THClast.Text)
            .WriteAttributeString("warning", THWCSet.Text)
            .WriteAttributeString("set", THCarm.Tag)
            .WriteEndElement()

            .WriteStartElement("abandoned")
            .WriteAttributeString("cnt", THAAC.Text)
            .WriteAttributeString("alarm", THAASet.Text)
            .WriteAttributeString("last", THAlast.Text)
            .WriteAttributeString("warning", THAWSet.Text)
            .WriteAttributeString("set", THAarm.Tag)
            .WriteEndElement()

            ' Write fourth Element with an attribut
            .WriteStartElement("view")
            ' The MinMax Tag toggled by MaxMin_Click is persisted here.
            .WriteAttributeString("MinMax", MaxMin.Tag)
            .WriteEndElement()

            .WriteStartElement("log")
            .WriteAttributeString("Log", LogONOFF.Text)
            .WriteEndElement()

            .WriteStartElement("Wrapup")
            .WriteAttributeString("SetValue", WP01set.Text)
            .WriteAttributeString("WrapON", WP01BUGWR.Tag)
            .WriteAttributeString("WrapOVR", WP01INWRU.Tag)
            .WriteEndElement()

            ' Quarters 0 to 3 each get an element holding M15di columns 0 to 13 as attributes HQ0
            ' to HQ13. LTrim strips the leading space that Str gives non-negative numbers.
            .WriteStartElement("HourlyQueue0")
            For zähler2 = 0 To 13
                .WriteAttributeString("HQ" & LTrim(Str(zähler2)), M15di(0, zähler2))
            Next zähler2
            .WriteEndElement()

            .WriteStartElement("HourlyQueue1")
            For zähler3 = 0 To 13
                .WriteAttributeString("HQ" & LTrim(Str(zähler3)), M15di(1, zähler3))
            Next zähler3
            .WriteEndElement()

            .WriteStartElement("HourlyQueue2")
            For zähler4 = 0 To 13
                .WriteAttributeString("HQ" & LTrim(Str(zähler4)), M15di(2, zähler4))
            Next zähler4
            .WriteEndElement()

            .WriteStartElement("HourlyQueue3")
            For zähler5 = 0 To 13
                .WriteAttributeString("HQ" & LTrim(Str(zähler5)), M15di(3, zähler5))
            Next zähler5
            .WriteEndElement()

            ' Records the save time, so a later load can tell when the quarter data was written.
            .WriteStartElement("HourlyQueue4")
            .WriteAttributeString("QtimeSH", Now.Hour.ToString("00"))
            .WriteAttributeString("QtimeSM", Now.Minute.ToString("00"))
            .WriteEndElement()
            ' Write End Element
            .WriteEndElement()

            ' Encodes The XML And Writes it to the file
            .Close()
        End With
        ' The remaining stores run only after the XML writer is closed.
        Save_AHx()
        Call RueckrufSpeichern()
        Call Save_IVR()
        ' Position speichern

        StartPosition = FormStartPosition.Manual
        ' Windows reports −32000 for a minimized window, so the position is only saved when it is
        ' meaningful.
        If Not Location.X = -32000 Then
            ' Closing 88 first frees the shared file number in case an earlier use left it open.
            FileClose(88)
            FileOpen(88, Pfad & "iQMPos.txt", OpenMode.Output, OpenAccess.Default)
            PrintLine(88, Location.X)
            PrintLine(88, Location.Y)
            FileClose(88)
        End If
        If Supervisor Then
            SaveSupervisor()
        End If

    End Sub

    ''' <summary>
    ''' Fills the call-flow table from the IVR buffer file and then deletes that file, so the buffer
    ''' is consumed once per load. A missing file leaves the table untouched.
    ''' </summary>
    Private Sub Load_IVR()
        Dim zaehler1 As Integer
        Dim zaehler2 As Integer
        Dim mycount As Integer = 0
        Dim Errornumber As Integer = 0
        Dim Errordescription As String = ""
        Dim xmlin As XmlTextReader = Nothing

        Try
            If Not My.Computer.FileSystem.FileExists(Pfad & "iQM_IVR_Buffer.xml") Then
                Exit Sub
            End If
            xmlin = New XmlTextReader(Pfad & "iQM_IVR_Buffer.xml")
            With xmlin
                ' With no resolver, the reader does not fetch external resources referenced by the
                ' file.
                .XmlResolver = Nothing
                While .Read()
                    'The Read method reads data into the XmlReader
                    Select Case .NodeType
                        'Select case based on the node type
                        '(Element, EndElement, Text etc')
                        Case XmlNodeType.Element
                            '.Element Node requires an opening and closing tag.
                            'An element can contain text, other elements,
                            'or attributes
                            Select Case .Name
                                '.Name Property provides the tag name
                                'Select case based on the tag name
                                Case "Data"
                                    ' Each Data element with attributes takes the next row, so
                                    ' rows are renumbered from 1 in file order. Rows 2 and 5 saved
                                    ' by Save_IVR come back as rows 1 and 2.
                                    If .AttributeCount > 0 Then
                                        mycount = mycount + 1
                                        While .MoveToNextAttribute()
                                            'The MoveToNextAttribute method will move
                                            'the reader to the next attribute within
                                            'the current element.  It will return a Boolean
                                            'indicating whether it was successful.
                                            Select Case .Name
                                                Case "A1"
                                                    CFtable(mycount, 1) = .Value
                                                Case "A2"
                                                    CFtable(mycount, 2) = .Value
                                                Case "A3"
                                                    CFtable(mycount, 3) = .Value
                                                Case "A4"
                                                    ' A4 is always cleared on load; the saved value is
                                                    ' discarded.
                                                    CFtable(mycount, 4) = ""
                                                Case "A5"
                                                    ' A5 is normalized to five digits and marks the row
                                                    ' in use. The largest A5 is tracked for row 0.
                                                    CFtable(mycount, 5) = Val(.Value).ToString("00000") ' entry used , true
                                                    CFBool(mycount, 0) = True
                                                    If Val(.Value) > Errornumber Then Errornumber = Val(.Value)
                                                Case "A6"
                                                    CFtable(mycount, 6) = .Value
                                            End Select
                                        End While
                                    End If
                                Case "Name"
                                    If .AttributeCount > 0 Then
                                        While .MoveToNextAttribute()
                                            Select Case .Name
                                                Case "B"
                                                    ' The B attribute of Name restores myOBfile, the
                                                    ' counterpart of what Save_IVR writes.
                                                    myOBfile = .Value
                                            End Select
                                        End While
                                    End If
                            End Select
                    End Select
                End While
                .Close()
            End With
            ' Str gives the maximum a leading space for non-negative values.
            CFtable(0, 0) = Str(Errornumber)
            CFCNT.Text = mycount.ToString("00")
            ' Deletion happens only after a full read. An exception skips it, leaving the file for
            ' the next attempt while keeping the rows already loaded.
            My.Computer.FileSystem.DeleteFile(Pfad & "iQM_IVR_Buffer.xml")
        Catch ex As Exception
            ErrorLog(Now & " Error in loading IVR Data " & Err.Number.ToString & " Path=" & Pfad)
            If xmlin IsNot Nothing Then xmlin.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the IVR buffer from every in-use row, but only when CFok is set.
    ''' </summary>
    Private Sub Save_IVR()
        On Error Resume Next
        If Not CFok Then Exit Sub
        On Error Resume Next
        Dim daten As New System.Text.UnicodeEncoding()
        Dim xmlout As New XmlTextWriter(Pfad & "iQM_IVR_Buffer.xml", daten)
        Dim zaehler2 As Integer
        Dim zaehler3 As Integer

        ' Cretate File
        With xmlout
            .Formatting = Formatting.Indented
            .Indentation = 4
            ' Write The XML Declarat
            .WriteStartDocument()

            ' Write First Element
            .WriteStartElement("iQM_IVR_Buffer_Data")
            ' Only rows 1 to 99 are scanned; column 0 is not written, because the A5 attribute
            ' re-flags the row on load.
            For zaehler2 = 1 To 99
                If CFBool(zaehler2, 0) Then
                    .WriteStartElement("Data")
                    For zaehler3 = 1 To 6
                        .WriteAttributeString("A" & LTrim(Str(zaehler3)), CFtable(zaehler2, zaehler3))
                    Next zaehler3
                    .WriteEndElement()
                End If
            Next zaehler2

            .WriteStartElement("Name")
            .WriteAttributeString("B", myOBfile)
            .WriteEndElement()

            ' Write End Element
            .WriteEndElement()

            ' Encodes The XML And Writes it to the file
            .Close()
        End With
    End Sub

    ''' <summary>
    ''' Writes the recall list to iQMRecall.xml as plain lines rather than XML. A "V111" header is
    ''' followed by 20 entries of 5 lines each, 101 lines in total. Each line is the two-digit entry
    ''' number, the field digit, then MisC(entry, field): entry 7 field 3 gives "073" followed by
    ''' its text.
    ''' </summary>
    Private Sub RueckrufSpeichern()
        Dim zaehler2 As Integer
        Try
            FileClose(88)
            FileOpen(88, Pfad & "iQMRecall.xml", OpenMode.Output, OpenAccess.Default)
            PrintLine(88, "V111")
            For zaehler2 = 1 To 20
                PrintLine(88, zaehler2.ToString("00") + "1" + MisC(zaehler2, 1))
                PrintLine(88, zaehler2.ToString("00") + "2" + MisC(zaehler2, 2))
                PrintLine(88, zaehler2.ToString("00") + "3" + MisC(zaehler2, 3))
                PrintLine(88, zaehler2.ToString("00") + "4" + MisC(zaehler2, 4))
                PrintLine(88, zaehler2.ToString("00") + "5" + MisC(zaehler2, 5))
            Next
            FileClose(88)
        Catch ex As Exception

            ' The logged counter shows which entry was being written when the failure happened.
            ErrorLog(Now & " Error in Saving Recall list " & Err.Number.ToString & " Lcnt=" & zaehler2.ToString)
            FileClose(88)
        End Try

    End Sub

    ''' <summary>
    ''' Toggles between a compact and a full window width. The state is kept in MaxMin.Tag ("1" is
    ''' compact) so DatenSpeichern can persist it.
    ''' </summary>
    Private Sub MaxMin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaxMin.Click
        On Error Resume Next
        If Val(MaxMin.Tag) = 0 Then
            MaxMin.Tag = "1"
            ' The compact width cuts the form off at Panel80, and Button1 moves to 33.8% of MyWith
            ' less 30. With MyWith at 1000 that is x = 308.
            Me.Width = Panel80.Location.X
            Button1.Location = New Point(MyWith * 0.338 - 30, 5)
        Else
            MaxMin.Tag = "0"
            ' The full width reaches the right edge of Panel59 plus a 15-pixel margin.
            Me.Width = Panel59.Location.X + Panel59.Width + 15
            Button1.Location = New Point(MyWith - 30, 5)
        End If
        ' Lets the form repaint at its new size before the handler returns.
        System.Windows.Forms.Application.DoEvents()
    End Sub

End Class
