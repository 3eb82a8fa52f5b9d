' Restores today's per-agent call counters from a tab-separated temp file into the Agent table. It
' opens or creates the semicolon-separated agent and WQ logs on file numbers 13 and 12, writing
' two header rows only to a new file. It also makes timestamped snapshot copies of the monthly AG
' and WQ files under CSV\ for mailing. Each dump routine builds the monthly name from
' CleariQMName, year and month, creates that file read-only when it is missing, copies it, makes
' the copy writable, adds current data to the copy and mails it. File numbers 12 to 15 and the
' File12open/File13open flags are shared with the rest of the form.
Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Agent log "

    'Darf nur einmal am Tag mit Kopf erstellt werden!!

    Private Sub myAcsvLoad()
        ' Holds "-" until the real name is built, so the outer catch always has something to log.
        Dim myFilename As String = "-"
        Dim myJahr, myMonat, myTag As String
        Try
            myJahr = Now.Year.ToString("0000")
            myMonat = Now.Month.ToString("00")
            myTag = Now.Day.ToString("00")
            ' The name follows today's date, so on day 7 of month 3 the file is iQMagTmp plus the
            ' four-digit year plus 0307.csv under Pfad; a file from an earlier day is never read.
            myFilename = Pfad & "iQMagTmp" & myJahr & myMonat & myTag & ".csv"

            If My.Computer.FileSystem.FileExists(myFilename) Then
                Dim RandomData As Integer = 0
                Dim lx As Integer
                Dim myAG As Boolean
                ' If the file disappears after the existence check, FileMode.Open raises and the
                ' outer catch logs it.
                Dim myTCPstream As FileStream = New FileStream(myFilename, FileMode.Open)
                Dim sr As StreamReader = New StreamReader(myTCPstream)

                Dim strLine As String
                Dim myData() As String
                Try
                    While sr.Peek <> -1
                        strLine = sr.ReadLine
                        ' Field 0 holds the name matched against column 1 of the Agent table;
                        ' fields 1 to 9 hold counter values, stored as strings.
                        myData = Split(strLine, vbTab)

                        ' At least ten fields are required. Extra fields are ignored, and shorter
                        ' rows are only logged.
                        If myData.Count > 9 Then
                            myAG = False
                            ' Agent rows run from 1 to AgentCNT. The first row whose column 1
                            ' equals field 0 takes the values, and the loop stops.
                            For lx = 1 To AgentCNT
                                If Agent(lx, 1) = myData(0) Then
                                    myAG = True
                                    ' Fields map to non-sequential columns: 1→23, 2→24, 3→21,
                                    ' 4→22, 5→26, 6→27, 7→28, 8→30, 9→33. Changing the file's
                                    ' field order would put counters in the wrong columns.
                                    Agent(lx, 23) = myData(1) ' PP
                                    Agent(lx, 24) = myData(2) ' PT
                                    Agent(lx, 21) = myData(3) ' BI
                                    Agent(lx, 22) = myData(4) ' BS
                                    Agent(lx, 26) = myData(5) ' NR
                                    Agent(lx, 27) = myData(6) ' NF
                                    Agent(lx, 28) = myData(7) ' NA
                                    Agent(lx, 30) = myData(8) ' CC
                                    Agent(lx, 33) = myData(9) ' CB
                                    Exit For
                                End If
                            Next
                            If Not myAG Then
                                ErrorLog(Now & " No Agent found for temporary Agent Call data " & strLine)
                            End If
                        Else
                            ErrorLog(Now & " Unexpected Data in Loading temporary Agent Call data " & strLine)
                        End If
                    End While
                Catch ex As Exception
                    ' An error stops reading the remaining rows, but rows already applied keep
                    ' their values, and the reader is still closed below.
                    ErrorLog(Now & " Unexpected Error in Loading temporary Agent Call data " & Err.Number.ToString & "file: " & myFilename)
                End Try
                sr.Close()
                ' This success message is logged even when the inner catch fired.
                ErrorLog(Now & " Loaded temporary Agent Call data from file " & myFilename)

            Else
                ErrorLog(Now & " No temporary Agent Call data file found" & myFilename)
            End If
        Catch ex As Exception
            ErrorLog(Now & " Error in Loading temporary Agent Call data " & Err.Number.ToString & "file: " & myFilename)
        End Try

    End Sub
    Private Sub AgentenLogOeffnen(ByVal filename As String)
        ' http://www.akadia.com/services/dateien_oeffnen.html
        Dim myFilename As String = Pfad & filename
        Dim Semikolon As String = ";"  ' ";" TAb: Chr(9)
        Dim stringout As String
        Try
            'Versuchen den File zu öffnen/ oder einen neuen zu erzeugen.
            File13open = False
            ' Closing number 13 first lets the routine be called again, for example for another
            ' file name, without a file-already-open error.
            FileClose(13)
            If Not My.Computer.FileSystem.FileExists(myFilename) Then
                ' Append mode creates the missing file. Headers are written only in this branch,
                ' so an existing log never gets them twice.
                FileOpen(13, myFilename, OpenMode.Append, OpenAccess.ReadWrite)
                ' Row one holds 12 semicolon-joined column titles from fixed text, Label80 and the
                ' XS* values, with no trailing separator. Row two has 12 cells under them, and its
                ' first three are empty.
                Dim myAgentHead() As String = New String() {"DD", Semikolon, "MM", Semikolon, Label80.Text, Semikolon,
                XSB2, Semikolon, XSC2, Semikolon, XSG2, Semikolon, XSF2, Semikolon,
                XSB2, Semikolon, XSC2, Semikolon, XSN2, Semikolon,
                XSO2, Semikolon, XSQ2}
                stringout = String.Concat(myAgentHead)
                PrintLine(13, stringout)
                '2016-11-15
                myAgentHead = New String() {"", Semikolon, "", Semikolon, "", Semikolon,
                XSB3, Semikolon, XSB3, Semikolon, XSE3, Semikolon, XSB3, Semikolon,
                XSE3, Semikolon, XSE3, Semikolon, XSE3, Semikolon,
                XSE3, Semikolon, XSB3}
                stringout = String.Concat(myAgentHead)
                PrintLine(13, stringout)
                ' Kopfdaten erzeugen
                ErrorLog(Now & " New Agent DB Log file created" & " file: " & myFilename)
            Else
                Try
                    ' The existing file is made writable before opening, because the dump routines
                    ' set monthly files read-only with DateiReadOnly.
                    DateiReadWrite(filename)
                    FileOpen(13, myFilename, OpenMode.Append, OpenAccess.ReadWrite)
                Catch ex As Exception
                    ErrorLog(Now & " Error in opening Agent DB Log File " & Err.Number.ToString & " in file: " & myFilename)
                    FileClose(13)
                    File13open = False
                    TCPerror.Text = "WARNING: Error in Opening DB Agent Log File!"
                    ' Leaving here skips the assignment below, so File13open stays False.
                    Exit Sub
                End Try
            End If

            ' This is reached only when file number 13 is open for append.
            File13open = True

        Catch ex As Exception
            ErrorLog(Now & " General Error in Opening DB Agent Log File " & Err.Number.ToString & " in file: " & myFilename)
            FileClose(13)

            TCPerror.Text = "WARNING: Error in Opening DB Agent Log File!"
            File13open = False
        End Try

    End Sub

#End Region

#Region " WQ log "

    ''' <summary>
    ''' Uses the same scheme as AgentenLogOeffnen, but for file number 12 with File12open. The
    ''' header has 15 columns, starting with DD, MM, hh and mm, and the second row leaves those four
    ''' cells empty.
    ''' </summary>
    Private Sub WQLogOeffnen(ByVal filename As String)
        ' http://www.akadia.com/services/dateien_oeffnen.html
        Dim myFilename As String = Pfad & filename
        Dim Semikolon As String = ";"  ' ";" TAb: Chr(9)
        Dim stringout As String
        Try
            'Versuchen den File zu öffnen/ oder einen neuen zu erzeugen.
            File12open = False
            FileClose(12)
            If Not My.Computer.FileSystem.FileExists(myFilename) Then
                FileOpen(12, myFilename, OpenMode.Append, OpenAccess.ReadWrite)
                Dim mywqHead() As String = New String() {"DD", Semikolon, "MM", Semikolon, "hh", Semikolon, "mm", Semikolon,
                XSB2, Semikolon, XSF2, Semikolon, XAF2, Semikolon,
                XSF2, Semikolon, XSE2, Semikolon, XSN1, Semikolon,
                "trans", Semikolon, Label_Peak.Text, Semikolon, Label_average.Text, Semikolon, XSQ2, Semikolon, XSC2}
                stringout = String.Concat(mywqHead)
                PrintLine(12, stringout)
                '2016-11-15
                mywqHead = New String() {"", Semikolon, "", Semikolon, "", Semikolon, "", Semikolon,
                XSB3, Semikolon, XSB3, Semikolon, Label14.Text, Semikolon, Label14.Text, Semikolon,
               XSE3, Semikolon, XSB3, Semikolon, XSB3, Semikolon,
                XSE3, Semikolon, XSE3, Semikolon, XSB3, Semikolon, XSB3}
                ' Kopfdaten erzeugen
                stringout = String.Concat(mywqHead)
                PrintLine(12, stringout)
                ErrorLog(Now & " New WQ DB Log file created" & " file: " & myFilename)
            Else
                Try
                    DateiReadWrite(filename)
                    FileOpen(12, myFilename, OpenMode.Append, OpenAccess.ReadWrite)
                Catch ex As Exception
                    ErrorLog(Now & " Error in opening WQ DB Log File " & Err.Number.ToString & " in file: " & myFilename)
                    FileClose(12)
                    File12open = False
                    TCPerror.Text = "WARNING: Error in Opening DB WQ Log-File!"
                    Exit Sub
                End Try
            End If


            File12open = True

        Catch ex As Exception
            ErrorLog(Now & " General Error in Opening DB WQ Log File " & Err.Number.ToString & " in file: " & myFilename)
            FileClose(12)

            TCPerror.Text = "WARNING: Error in Opening DB WQ Log File!"
            File12open = False
        End Try

    End Sub

#End Region

    Private Sub Time_CSV(ByVal MyDatei As String)
        Dim filename As String = Pfad & MyDatei
        Try
            ' With And rather than AndAlso, both checks run every time. The mail goes out only
            ' when the file exists and setup.SendAgent is checked.
            If (My.Computer.FileSystem.FileExists(filename)) And (setup.SendAgent.Checked) Then
                eMail("Statistic AG " & CleariQMName, filename)
            End If
        Catch ex As Exception
            ErrorLog(Now & " Error " & Err.Number.ToString & " in sending Agent mail file" & filename)
        End Try
    End Sub
    ''' <summary>
    ''' Works like Time_CSV but is gated by setup.SendWQ and puts MeinTyp in the subject; ManWQdump
    ''' passes "WQ".
    ''' </summary>
    Private Sub WQ_CSV(ByVal MyDatei As String, ByVal MeinTyp As String)
        Dim filename As String = Pfad & MyDatei
        Try
            If (My.Computer.FileSystem.FileExists(filename)) And (setup.SendWQ.Checked) Then
                eMail("Statistic " & MeinTyp & " " & CleariQMName, filename)
            End If
        Catch ex As Exception
            ErrorLog(Now & " Error " & Err.Number.ToString & " in sending WQ mail file" & filename)
        End Try
    End Sub
    Private Sub ManAGdump()
        ' One monthly file per name: in month 3 this gives iQM_AG_, the name, the year and _03.
        Dim myTitel As String = "iQM_AG_" & CleariQMName & "_" & Now.Year.ToString("0000") & "_" & Now.Month.ToString("00")
        Dim myMonth As String = Now.Month.ToString("00")
        Dim myStringSeparationvalue As String = ";"  ' ";" TAb: Chr(9)
        Dim myZeit, myZeit2, myFile, myStunde, myminute As String
        ' Check if file exist. If does not exist then create new
        Try
            ' When the monthly file is missing, FuegeAgDazu is run on it, file number 12 is closed
            ' with its flag cleared, and the file is set read-only.
            If Not My.Computer.FileSystem.FileExists(Pfad & myTitel & ".csv") Then
                FuegeAgDazu(myTitel & ".csv", False)
                FileClose(12)
                File12open = False
                DateiReadOnly(myTitel & ".csv")
            End If

            myStunde = Now.Hour.ToString("00")
            myminute = Now.Minute.ToString("00")

            ' Day and hhmmss are appended, so day 7 at 14:05:09 ends in _07_140509.csv. Dumps
            ' within the same second overwrite each other, because CopyFile is told to overwrite.
            myZeit = "CSV\" & myTitel & "_" & Now.Day.ToString("00") & "_" & myStunde & myminute & Now.Second.ToString("00") & ".csv"

            Try
                My.Computer.FileSystem.CopyFile(Pfad & myTitel & ".csv", Pfad & myZeit, True)
            Catch ex As Exception
                ' A failed copy is only logged; the steps below still run on whatever is at the
                ' snapshot path.
                ErrorLog(Now & " Error " & Err.Number.ToString & " in filecopy AG file " & Pfad & myTitel & ".csv" & " to " & Pfad & myTitel & "_" & Now.Day.ToString("00") & "_" & myStunde & myminute & Now.Second.ToString("00") & ".csv")
            End Try
            DateiReadWrite(myZeit)
            ' Rows for today's day number are removed from the copy before FuegeAgDazu adds to it.
            ' The monthly file itself is left unchanged here.
            LoescheTagHeraus(Pfad, myZeit)
            FuegeAgDazu(myZeit, False)
            DateiReadWrite(myZeit)
            ' The copy is mailed as "Statistic AG " plus the name when SendAgent is checked.
            Time_CSV(myZeit)
        Catch ex As Exception
            ErrorLog(Now & " Error in ManAGdump " & Err.Number.ToString)
        End Try


    End Sub
    Private Sub ManWQdump()
        Dim myTitel As String = "iQM_WQ_" & CleariQMName & "_" & Now.Year.ToString("0000") & "_" & Now.Month.ToString("00")
        Dim myMonth As String = Now.Month.ToString("00")
        Dim myStringSeparationvalue As String = ";"  ' ";" TAb: Chr(9)
        Dim myZeit, myZeit2, myFile As String
        Dim iquarter As Integer  ' 0-3
        Dim myStunde, myminute As String
        Dim myjahr, myDays As Integer
        Dim mynewDay As Boolean = False
        Dim mynewFile As Boolean = False
        ' Check if file exist. If does not exist then create new

        Try
            ' Minutes map to quarters: 0–14→0, 15–29→1, 30–44→2, 45–59→3; for example, minute 37
            ' gives 2.
            Select Case Now.Minute
                Case Is < 15
                    iquarter = 0
                Case Is < 30
                    iquarter = 1
                Case Is < 45
                    iquarter = 2
                Case Else
                    iquarter = 3
            End Select

            myjahr = Now.Year
            myDays = Now.Day - 1

            ' Because myDays is Day−1, mynewDay is True only from 00:00 to 00:14 on the first day
            ' of the month.
            If (Now.Hour = 0) And (iquarter = 0) AndAlso (myDays = 0) Then
                mynewDay = True
            End If


            ' A missing monthly WQ file gets only the two header rows from WQLogOeffnen, after
            ' My15Info runs with the current quarter.
            If Not My.Computer.FileSystem.FileExists(Pfad & myTitel & ".csv") Then
                My15Info(iquarter)
                WQLogOeffnen(myTitel & ".csv")
                FileClose(12)
                File12open = False
                DateiReadOnly(myTitel & ".csv")
                mynewFile = True
            End If

            myStunde = Now.Hour.ToString("00")
            myminute = Now.Minute.ToString("00")

            myZeit = "CSV\" & myTitel & "_" & Now.Day.ToString("00") & "_" & myStunde & myminute & Now.Second.ToString("00") & ".csv"

            Try
                My.Computer.FileSystem.CopyFile(Pfad & myTitel & ".csv", Pfad & myZeit, True)
            Catch ex As Exception
                ErrorLog(Now & " Error " & Err.Number.ToString & " in filecopy WQ file " & Pfad & myTitel & ".csv" & " to " & Pfad & myTitel & "_" & Now.Day.ToString("00") & "_" & myStunde & myminute & Now.Second.ToString("00") & ".csv")
            End Try

            ' On the dump that creates the monthly file, the snapshot is still copied, but nothing
            ' is appended and no mail is sent.
            If Not mynewFile Then
                DateiReadWrite(myZeit)
                My15Info(iquarter)
                ' FuegeWQdazu writes to the snapshot, receiving the quarter and the first-day
                ' flag.
                FuegeWQdazu(myZeit, iquarter, mynewDay, True)
                DateiReadWrite(myZeit)
                WQ_CSV(myZeit, "WQ")
            End If

        Catch ex As Exception
            ErrorLog(Now & " Error in ManWQdump " & Err.Number.ToString)
        End Try


    End Sub
    ''' <summary>
    ''' Rewrites myPfad &amp; filename through a .tmp twin, using file numbers 14 for reading and 15
    ''' for writing. The first line is always kept.
    ''' </summary>
    Private Sub LoescheTagHeraus(myPfad As String, filename As String)
        Dim myfileTMP As String
        Dim mySTR As String
        Try
            myfileTMP = myPfad & filename
            If My.Computer.FileSystem.FileExists(myPfad & filename) Then
                FileOpen(14, myfileTMP, OpenMode.Input)
                FileOpen(15, myfileTMP & ".tmp", OpenMode.Output)
                mySTR = LineInput(14)
                PrintLine(15, mySTR)
                ' The agent log's second header row starts with ";;", so it never matches a day
                ' number and survives.
                Do
                    mySTR = LineInput(14)
                    ' Rows whose first two characters equal today's day number are left out. For
                    ' example, on day 7 every row starting with "07" is dropped.
                    If Mid(mySTR, 1, 2) = Now.Day.ToString("00") Then
                        ' skip printing
                    Else
                        PrintLine(15, mySTR)
                    End If


                Loop While Not EOF(14)
                FileClose(14)
                FileClose(15)
                My.Computer.FileSystem.DeleteFile(myfileTMP)
                ' RenameFile takes a bare name. Mid(filename, 5, 200) drops the first four
                ' characters (the "CSV\" prefix the dump routines pass), so CSV\x.csv.tmp becomes
                ' x.csv in the same CSV folder.
                My.Computer.FileSystem.RenameFile(myfileTMP & ".tmp", Mid(filename, 5, 200))
            End If
        Catch ex As Exception
            ErrorLog(Now & " Error in ClearToday " & Err.Number.ToString)
            ' Both numbers are closed so later calls can reopen them. The original survives any
            ' error raised before the delete.
            FileClose(14)
            FileClose(15)
        End Try
    End Sub
End Class
