' Collects call-queue figures per quarter hour, sends them as an hourly table, and appends daily
' and hourly records to per-year text files with optional e-mail. My15Info fills one row of the
' shared M15di array for each quarter; My15send reads rows 0 to 3, mails them and clears them, so
' every quarter of an hour should be captured before it runs. QuarterWQ picks the monthly CSV name
' and hands the write to FuegeWQdazu, using StatCSV to block a second run while one is in
' progress. SaveDay and SaveHour reuse the shared ActualRec string for the file line and then for
' the mail text.
Imports System.IO.Ports
Imports System.IO
Imports System.DBNull
Imports System
Imports System.Convert
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Math
Imports System.Security.Permissions
Imports Microsoft.Win32
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data.SqlClient


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the name of the monthly WQ CSV file for the current quarter and passes it with the
    ''' quarter index to FuegeWQdazu.
    ''' </summary>
    Private Sub QuarterWQ(ByVal quart As Integer)
        Dim cc As String = ""
        Dim NewFileName As Boolean = False
        ' StatCSV works as a busy flag: a call made while another is still running returns at once
        ' and writes nothing.
        If StatCSV = True Then
            Exit Sub
        End If
        StatCSV = True
        Try
            Dim ATwentyFour As Integer = Now.Year
            ' Because one is subtracted, ADayNow is zero only on the first day of a month, which
            ' is the only case that moves the month back.
            Dim ADayNow As Integer = Now.Day - 1
            Dim AMonthNow As Integer = Now.Month
            ' At 00:00 the record (24:00) still belongs to the day before: NewFileName dates it
            ' back. On day 1 it also goes to the month before's file. On 1 January this also
            ' steps the year back, giving _2023_12 for a 2024 start.
            If Now.Hour = 0 And quart = 0 Then  'new start of day
                NewFileName = True
                If ADayNow = 0 Then
                    AMonthNow = AMonthNow - 1
                    If AMonthNow = 0 Then
                        ATwentyFour = ATwentyFour - 1
                        ' The string "12" is converted to the Integer 12 on assignment.
                        AMonthNow = "12"
                    End If
                End If
            End If

            ' For example, with CleariQMName "Q1", 1 March at 00:00 and quart 0, the month steps
            ' back to 2 and the name ends in "_Q1_" plus the year, then "_02.csv".
            cc = "iQM_WQ_" & CleariQMName & "_" & ATwentyFour.ToString("0000") & "_" & AMonthNow.ToString("00") & ".csv"
            FuegeWQdazu(cc, quart, NewFileName, False)
            ' The Catch also clears StatCSV, so a failed write does not block every later call.
            StatCSV = False

        Catch ex As Exception
            ErrorLog(Now & " Error in prepare WQ Call data " & Err.Number.ToString & " in file: " & cc)
            StatCSV = False
        End Try
    End Sub


    ''' <summary>
    ''' Copies the current 15-minute counters from the form into row quart of M15di and derives the
    ''' total, percentage and time columns.
    ''' </summary>
    Sub My15Info(ByVal quart As Integer)
        '    0             1              2        3           4                  5          6                     7             8            9        10        11       12            13                 
        'M15di(quart, 0) = M15CI.Text                             load 15 min arrays
        'M15di(quart, 1) = M15CO.Text
        'M15di(quart, 2) = M15CT.Text
        'M15di(quart, 3) = M15CA.Text
        'M15di(quart, 4) = M15DP.Text
        'M15di(quart, 5) = M15AL.Text
        'M15di(quart, 6) = M15DA.Text
        'M15di(quart, 7) = M15WA.Text
        'M15di(quart, 8) = M15WP.Text
        'M15di(quart, 9) = M15TH.Text
        'M15di(quart, 10) = hour of the day HH
        'M15di(quart, 11) = this quarter MM
        'M15di(quart, 12) = M15sek.Text
        'M15di(quart, 13) = M15AO.Text
        '
        Try

            M15di(quart, 0) = M15CI.Text
            M15di(quart, 1) = M15CO.Text
            ' Column 3 is the smaller of CI and CA, so the percentage below can never drop under
            ' zero.
            If Val(M15CI.Text) < Val(M15CA.Text) Then    ' if the answered is less than aban then substract from IN counter
                M15di(quart, 3) = M15CI.Text
            Else
                M15di(quart, 3) = M15CA.Text
            End If
            M15di(quart, 5) = M15AL.Text
            M15di(quart, 7) = M15WA.Text
            M15di(quart, 8) = M15WP.Text
            M15di(quart, 9) = M15TH.Text
            M15di(quart, 12) = M15sek.Text
            M15di(quart, 13) = M15AO.Text
            ' Any quart above 2, not only 3, is labelled as minute 45.
            Select Case quart
                Case 0
                    M15di(quart, 11) = "00"
                Case 1
                    M15di(quart, 11) = "15"
                Case 2
                    M15di(quart, 11) = "30"
                Case Else
                    M15di(quart, 11) = "45"
            End Select
            M15di(quart, 10) = Now.Hour.ToString("00")
            'calculate
            M15di(quart, 2) = (Val(M15di(quart, 0)) + Val(M15di(quart, 1))).ToString
            If Val(M15di(quart, 0)) > 0 Then
                ' Example: CI 40 and column 3 of 10 give 100 - 25 = "75.0" in column 4 and "25.0"
                ' in column 6; a value under ten prints with a leading zero, such as "05.0".
                M15di(quart, 4) = (100 - (Val(M15di(quart, 3)) / Val(M15di(quart, 0))) * 100).ToString("00.0")
                M15di(quart, 6) = (100 - Val(M15di(quart, 4))).ToString("00.0")
            Else
                ' With no IN calls the division is skipped and both percentages are "00.0".
                M15di(quart, 4) = "00.0"
                M15di(quart, 6) = "00.0"
            End If
            PartialQ.Visible = False
        Catch ex As Exception
            If Err.Number <> 0 Then
                TCPerror.Text = " Event:" & Str(Err.Number) & " <error in 15 Min online update"
                Achtung.Visible = True
                ErrorLog(Now & TCPerror.Text)
                ' Besides logging, a failure shows the Achtung warning and sets StatPC to 99.
                StatPC = 99
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when hourly WQ mail is enabled; it builds a tab-separated table from the four
    ''' quarter rows, mails it and then empties M15di.
    ''' </summary>
    Sub My15send()
        ' Captures the 15 min data and load into the M15di array indexed by quarter
        If setup.WQeachHour.Checked = False Then
            Exit Sub
        End If
        Try
            Dim SendQueue As String = ""
            Dim AnDat As String
            Dim TAB As String = Chr(9)
            Dim i As Integer
            Dim j As Integer
            Dim writer As String = ""
            Dim EinLeer As Boolean

            SendQueue = ""

            ' Every header field is cut to its first five characters (XSA4 to four), keeping the
            ' columns narrow.
            SendQueue = Mid(XSE2, 1, 5) & TAB   'the rest will use it as prefix
            AnDat = SendQueue & Mid(XSB1, 1, 5) & TAB & Mid(XSB1, 1, 5) & TAB & Mid(XSB1, 1, 5) & TAB & Mid(XSB1, 1, 5) & TAB & Mid(XSB1, 1, 5) &
                TAB & "Agent" & TAB & Mid(XSB1, 1, 5) & TAB & Mid(XSE2, 1, 5) & TAB & Mid(XSE2, 1, 5) & TAB & Mid(XSE2, 1, 5)
            writer = AnDat & vbCr

            AnDat = TAB & "IN" & TAB & "OUT" & TAB & Mid(XSA4, 1, 4) & TAB & Mid(XSF2, 1, 5) & TAB & Mid(XAF2, 1, 5) & TAB & Mid(XSN1, 1, 5) & TAB & Mid(XSF2, 1, 5)
            AnDat = AnDat & TAB & Mid(XSK2, 1, 5) & TAB & Mid(Label_Peak.Text, 1, 5) & TAB & Mid(XSQ2, 1, 5)
            writer = writer & AnDat & vbCr

            'now write the four quarters
            EinLeer = False
            For i = 0 To 3
                AnDat = ""
                For j = 0 To 9
                    ' A quarter counts as having data when any of columns 0 to 9, except column 5,
                    ' holds a nonzero value.
                    If Val(M15di(i, j)) <> 0 AndAlso j <> 5 Then EinLeer = True    ' zero anrufe alle 15 minuten zaehlen nicht als leer
                    AnDat = AnDat & M15di(i, j) & TAB
                Next
                ' Each row starts with hour and minute joined, such as "1445", then columns 0 to
                ' 9, an empty field and column 13; column 12 is not sent.
                AnDat = M15di(i, 10) & M15di(i, 11) & TAB & AnDat & TAB & M15di(i, 13)
                writer = writer & AnDat & vbCr
            Next
            ' A recorded stop time adds a partial-data note; only the stop time is reset, while
            ' the restart time stays.
            If Val(QtimeSH) <> 0 Or Val(QtimeSM) <> 0 Then
                writer = writer & "Partial data! iQM last stop at " & QtimeSH & QtimeSM & " and last restart at " & QtimeUH & QtimeUM & vbCr
                QtimeSH = ""
                QtimeSM = ""
            End If
            ' An hour with no data is still mailed unless the WQskip option is checked.
            If EinLeer Then
                eMail("Hourly Queue Data", writer)                          'sende mail
            Else
                If setup.WQskip.Checked = False Then eMail("Hourly Queue Data", writer)                          'sende mail
            End If
            'clear 
            For i = 0 To 3
                ' All fourteen columns of the four rows are emptied, so the next hour starts
                ' without values from this one.
                For j = 0 To 9
                    M15di(i, j) = ""
                Next
                M15di(i, 10) = ""
                M15di(i, 11) = ""
                M15di(i, 12) = ""
                M15di(i, 13) = ""
            Next
        Catch ex As Exception
            If Err.Number <> 0 Then
                TCPerror.Text = " Event:" & Str(Err.Number) & " <error in 15 Min online compose"
                Achtung.Visible = True
                ErrorLog(Now & TCPerror.Text)
                StatPC = 99
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Writes mess to the error log behind the current time.
    ''' </summary>
    Public Sub Meldung(ByVal mess As String)
        ErrorLog(Now & mess)
    End Sub

    ''' <summary>
    ''' Checks that an IPv4 text has four dot-separated numeric parts of at most three characters
    ''' each, the first 1 to 255 and the rest 0 to 255; any text containing a colon is accepted
    ''' without further checks.
    ''' </summary>
    Public Function IsValidIP(ByVal sIP As String) As Boolean
        Dim bRet As Boolean = False
        Try


            ' we just verify that we have 4 numbers separated by 3 dots and nothing else
            If InStr(sIP, ":", CompareMethod.Binary) = 0 Then       'not ipv6
                If sIP.Length > 0 Then
                    Dim Slist() As String = sIP.Split("."c)
                    If Slist.Length = 4 Then
                        bRet = True
                        Dim i As Integer
                        Dim iVerifyer As Integer
                        For i = 0 To 3
                            ' just verify if all 4 "tokens" are numeric
                            If IsNumeric(Slist(i)) = False OrElse Slist(i).Length > 3 Then
                                bRet = False
                                Exit For
                            End If

                            ' A part that passes IsNumeric but that Int32.Parse rejects throws
                            ' here while bRet is True.
                            iVerifyer = Int32.Parse(Slist(i))

                            If i = 0 Then
                                ' refuse 0 as first number
                                If iVerifyer < 1 Or iVerifyer > 255 Then
                                    bRet = False
                                    Exit For
                                End If
                            Else
                                If iVerifyer < 0 Or iVerifyer > 255 Then
                                    bRet = False
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                End If
            Else
                bRet = True
            End If
            Return bRet
        Catch ex As Exception
            ' Exceptions from Int32.Parse arrive here with bRet True, so this returns False for
            ' them.
            Return Not bRet
        End Try

    End Function

    ''' <summary>
    ''' Appends the daily totals to the yearly day file and, when daily mail is on, mails the day
    ''' block and, in a new month, the month block.
    ''' </summary>
    Private Sub SaveDay()
        Dim opentext As String
        Dim leer As Boolean
        Try
            ' Str puts a leading space before a positive number, so the file name has a space
            ' before the year; files already saved keep that form.
            FileOpen(77, Pfad & "iQMDayData" & Str(Now.Year) & ".txt", OpenMode.Append)
            ActualRec = Now & ChrSep & AH07TWD.Text & "." & AH07TWH.Text & ":" & AH07TWM.Text & ":" & AH07TWS.Text & ChrSep & AH07PWM.Text & ":" & AH07PWS.Text _
                & ChrSep & AH07AWM.Text & ":" & AH07AWS.Text & ChrSep & AH07TC.Text & ChrSep & AH07PC.Text & ChrSep & AH07AC.Text & ChrSep & AH07TA.Text & ChrSep & AH07PA.Text _
                & ChrSep & AH07AA.Text & ChrSep & AH07AAM.Text & ":" & AH07AAS.Text
            PrintLine(77, ActualRec)
            FileClose(77)
            If setup.emailD.Checked = True Then
                opentext = ""
                ' With both domain and server fields empty, "<br>" follows every line break in the
                ' mail body.
                If setup.emailDomain.Text = "" And setup.emailServer.Text = "" Then
                    opentext = "<br>"
                End If

                leer = False
                ' The day counts as having data when total wait, total calls or total abandoned is
                ' nonzero; otherwise the mail goes out only if WQskip is unchecked.
                If Val(AH07TWD.Text) <> 0 Or
                    Val(AH07TWH.Text) <> 0 Or
                    Val(AH07TWM.Text) <> 0 Or
                    Val(AH07TWS.Text) <> 0 Then leer = True
                If Val(AH07TC.Text) <> 0 Then leer = True
                If Val(AH07TA.Text) <> 0 Then leer = True
                If leer = True Or setup.WQskip.Checked = False Then
                    ' Each label is padded with spaces or cut to exactly 14 characters before the
                    ' tab, keeping the values aligned.
                    ActualRec = Mid(Label75.Text & Space(14), 1, 14) & vbTab & Now & vbCrLf & opentext 'Date Time
                    ActualRec = ActualRec & Mid(Label_WT.Text & Space(14), 1, 14) & vbTab & AH07TWD.Text & "." & AH07TWH.Text & ":" & AH07TWM.Text & ":" & AH07TWS.Text & vbCrLf & opentext
                    ActualRec = ActualRec & Mid(Label_Peak.Text & Space(14), 1, 14) & vbTab & AH07PWM.Text & ":" & AH07PWS.Text & vbCrLf & opentext 'peak wait
                    ActualRec = ActualRec & Mid(Label_average.Text & Space(14), 1, 14) & vbTab & AH07AWM.Text & ":" & AH07AWS.Text & vbCrLf & opentext 'average wait
                    ActualRec = ActualRec & Mid(Label_calls.Text & Space(14), 1, 14) & vbTab & AH07TC.Text & vbCrLf & opentext ' total calls
                    ActualRec = ActualRec & Mid(Label_Peak.Text & Space(14), 1, 14) & vbTab & AH07PC.Text & vbCrLf & opentext 'peak calls
                    ActualRec = ActualRec & Mid(Label_average.Text & Space(14), 1, 14) & vbTab & AH07AC.Text & vbCrLf & opentext 'average calls
                    ActualRec = ActualRec & Mid(Label_aban.Text & Space(14), 1, 14) & vbTab & AH07TA.Text & vbCrLf & opentext 'total aban
                    ActualRec = ActualRec & Mid(Label_Peak.Text & Space(14), 1, 14) & vbTab & AH07PA.Text & vbCrLf & opentext 'peak aban
                    ActualRec = ActualRec & Mid(Label_average.Text & Space(14), 1, 14) & vbTab & AH07AA.Text & vbCrLf & opentext 'average aban
                    ActualRec = ActualRec & Mid(Label_average.Text & Space(14), 1, 14) & vbTab & AH07AAM.Text & ":" & AH07AAS.Text & vbCrLf & opentext
                    ' At hour 18 the day mail uses the AH07 subject text; at every other hour it
                    ' uses AH04.
                    If Val(Now.Hour) = 18 Then
                        eMail(AH07.Text, ActualRec)     ' email the current daily data string 18 means 6PM
                    Else
                        eMail(AH04.Text, ActualRec)     ' email the current daily data string
                    End If
                End If
                ' The AH08 month block is mailed whenever the tag does not hold the current month
                ' number; an empty tag gives 0 and so always differs.
                If Val(AH08.Tag) <> Now.Month Then                                 'is this still the same month?
                    ActualRec = Mid(Label75.Text & Space(14), 1, 14) & vbTab & Now & vbCrLf & opentext  'Date Time
                    ActualRec = ActualRec & Mid(Label_WT.Text & Space(14), 1, 14) & vbTab & AH08TWD.Text & "." & AH08TWH.Text & ":" & AH08TWM.Text & ":" & AH08TWS.Text _
                        & vbCrLf & opentext ' total wait
                    ActualRec = ActualRec & Mid(Label_Peak.Text & Space(14), 1, 14) & vbTab & AH08PWM.Text & ":" & AH08PWS.Text & vbCrLf & opentext 'peak wait
                    ActualRec = ActualRec & Mid(Label_average.Text & Space(14), 1, 14) & vbTab & AH08AWM.Text & ":" & AH08AWS.Text & vbCrLf & opentext 'average wait
                    ActualRec = ActualRec & Mid(Label_calls.Text & Space(14), 1, 14) & vbTab & AH08TC.Text & vbCrLf & opentext ' total calls
                    ActualRec = ActualRec & Mid(Label_Peak.Text & Space(14), 1, 14) & vbTab & AH08PC.Text & vbCrLf & opentext 'peak calls
                    ActualRec = ActualRec & Mid(Label_average.Text & Space(14), 1, 14) & vbTab & AH08AC.Text & vbCrLf & opentext 'average calls
                    ActualRec = ActualRec & Mid(Label_aban.Text & Space(14), 1, 14) & vbTab & AH08TA.Text & vbCrLf & opentext 'total abandom
                    ActualRec = ActualRec & Mid(Label_Peak.Text & Space(14), 1, 14) & vbTab & AH08PA.Text & vbCrLf & opentext 'peak aban
                    ActualRec = ActualRec & Mid(Label_average.Text & Space(14), 1, 14) & vbTab & AH08AA.Text & vbCrLf & opentext 'average aban
                    ActualRec = ActualRec & Mid(Label_average.Text & Space(14), 1, 14) & vbTab & AH08AAM.Text & ":" & AH08AAS.Text & vbCrLf & opentext ' minutes agents
                    eMail(AH08.Text, ActualRec)         'sende mail
                End If
            End If

            ' After a successful run, LastSave.Text shows the previous save date and the Tag holds
            ' today's date as dd.MM.yyyy for the next call.
            LastSave.Text = LastSave.Tag
            LastSave.Tag = Now.Day.ToString("00") & "." & Now.Month.ToString("00") & "." & Now.Year.ToString
        Catch ex As Exception
            If Err.Number <> 0 Then
                ErrorLog(Now & " Event:" & Str(Err.Number) & " <error in Saving Daily Data Routine")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes the hourly totals from the AH01 fields to the yearly hour file, after
    ''' HourCounterCheck, and mails them when hourly mail is enabled.
    ''' </summary>
    Private Sub SaveHour()
        Try
            HourCounterCheck()
            ' The line has the same field order and separators as the day file, read from the AH01
            ' controls instead of AH07.
            FileOpen(66, Pfad & "iQMHourData" & Str(Now.Year) & ".txt", OpenMode.Append)
            ActualRec = Now & ChrSep & AH01TWD.Text & "." & AH01TWH.Text & ":" & AH01TWM.Text & ":" & AH01TWS.Text & ChrSep & AH01PWM.Text & ":" & AH01PWS.Text _
                & ChrSep & AH01AWM.Text & ":" & AH01AWS.Text & ChrSep & AH01TC.Text & ChrSep & AH01PC.Text & ChrSep & AH01AC.Text & ChrSep & AH01TA.Text & ChrSep & AH01PA.Text _
                & ChrSep & AH01AA.Text & ChrSep & AH01AAM.Text & ":" & AH01AAS.Text
            PrintLine(66, ActualRec)
            FileClose(66)
            If setup.emailH.Checked = True Then
                HourEmail("AH01")
            End If

        Catch ex As Exception
            If Err.Number <> 0 Then
                ErrorLog(Now & " Event:" & Str(Err.Number) & " <error in Saving Daily Data Routine")
            End If
        End Try
    End Sub

End Class
