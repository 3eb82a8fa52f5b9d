Partial Public Class myPBX
    Inherits pbx_wsdl.pbx
    ''' <summary>
    ''' Records a caller in the 20-row recall table Form1.MisC. Row 0, column 0 holds the index of
    ''' the row last written. Column 1 holds the caller, column 2 a timestamp with an optional "(n)"
    ''' repeat count, and a non-empty column 3 marks a reminder row. On every call the chosen row's
    ''' columns 0, 3 and 4 are cleared and column 5 is rebuilt.
    ''' </summary>
    Public Sub RRTabelleSchreiben(ByVal Anrufer As String, myleg2 As String)
        Form1.RcalSys = True
        Try
        Dim idx As Integer
        Dim reminderIndex As Integer = 0
        Dim boo As Boolean = False
        Dim foundAnrufer As Boolean = False
        Dim numb As Integer
        Dim j As Integer
        Dim ZahlEin As Integer
        ' The fallback row is the one after the last written, wrapping from 20 to 1. A full table
        ' is therefore overwritten round-robin.
        numb = Val(Form1.MisC(0, 0))
        numb = numb + 1
        If numb > 20 Then
            numb = 1
        End If

        ' An "unknown" caller is replaced by the pending Form1.myAnrufer. That value is then
        ' cleared, so it is applied to one call only.
        If Anrufer = "unknown" And Form1.myAnrufer <> "" Then
            Anrufer = Form1.myAnrufer
            Form1.myAnrufer = ""
        End If
        For idx = 1 To 20
            If Form1.MisC(idx, 1) = Anrufer Then
                numb = idx
                ' For a repeat caller, the count after "(" is incremented. A stamp without a count
                ' leaves j at 0, which is raised to 2: the second call shows "(2)", and "(2)"
                ' later becomes "(3)".
                If InStr(Form1.MisC(numb, 2), "(") > 0 Then
                    j = Val(Mid(Form1.MisC(numb, 2), InStr(Form1.MisC(numb, 2), "(") + 1, 10)) + 1
                End If
                If j < 2 Then j = 2
                Form1.MisC(numb, 2) = DateTime.Now.ToString & "(" & LTrim(Str(j)) & ")"
                boo = True
                foundAnrufer = True
                Exit For
            End If
        Next

        If foundAnrufer = False Then
            For idx = 1 To 20 'Neue Zeile in der Tabelle
                If Form1.MisC(idx, 1) = "" Then
                    numb = idx
                    Form1.MisC(numb, 2) = DateTime.Now.ToString
                    Form1.MisC(numb, 1) = Anrufer
                    boo = True
                    Exit For
                End If

                ' reminderIndex is the first row with column 3 set. It only takes effect when no
                ' empty row exists.
                If reminderIndex = 0 Then
                    If Form1.MisC(idx, 3) <> "" Then reminderIndex = idx
                End If
            Next
            Form1.IVRlogSave("MC", "NEW", "", Anrufer, "", "", "")
        End If

        Form1.MisC(0, 0) = Str(numb)

        ' Table full and caller new. A reminder row wins over the round-robin row, but its column
        ' 3 is filled, so the hand-over below runs only for a round-robin row.
        If boo = False Then
            If reminderIndex <> 0 Then numb = reminderIndex 'remindercall
            ' With RRinIVR on, the caller about to be overwritten is copied into the first CFtable
            ' slot 1..99 whose two CFBool flags are both False. If no slot is free, nothing is
            ' copied.
            If Form1.RRinIVR = True Then
                If Form1.MisC(numb, 1) <> "" Then
                    If Form1.MisC(numb, 3) = "" Then
                        Dim x As Integer = 0
                        Dim i As Integer = 0
                        ZahlEin = 0
                        For idx = 1 To 99
                            If Form1.CFBool(idx, 0) = False Then
                                If Form1.CFBool(idx, 1) = False Then
                                    If x = 0 Then
                                        x = idx
                                        ' The sequence number continues from CFtable(0,0),
                                        ' wrapping from 32000 to 1, and is stored with five
                                        ' digits, e.g. 42 becomes "00042".
                                        i = Val(Form1.CFtable(0, 0)) + 1
                                        If i > 32000 Then i = 1
                                        Form1.CFtable(idx, 1) = Form1.MisC(numb, 1)
                                        Form1.CFtable(idx, 2) = ""
                                        Form1.CFtable(idx, 3) = Now
                                        Form1.CFtable(idx, 4) = ""
                                        Form1.CFtable(0, 0) = Str(i)
                                        Form1.CFtable(idx, 5) = i.ToString("00000")
                                        Form1.CFBool(idx, 0) = True
                                        ZahlEin = ZahlEin + 1
                                        Dim z As Long
                                        ' IVRSCNT is shown with six digits and CFCNT with two.
                                        z = Val(Form1.IVRSCNT.Text) + 1
                                        ZahlEin = Val(Form1.CFCNT.Text) + 1
                                        Form1.IVRSCNT.Text = z.ToString("000000")
                                        Form1.CFCNT.Text = ZahlEin.ToString("00")
                                        Exit For

                                    End If
                                End If
                            End If
                        Next


                    End If
                End If
            End If
            Form1.MisC(numb, 1) = Anrufer
            Form1.MisC(numb, 2) = DateTime.Now.ToString
        End If
        Form1.MisC(numb, 0) = ""
        Form1.MisC(numb, 3) = ""
        Form1.MisC(numb, 4) = ""
        Form1.MisC(numb, 5) = ""
            ' Column 5 ends up as AnrufNamen followed by myleg2, the internally called extension.
            Form1.MisC(numb, 5) = AnrufNamen
            Form1.MisC(numb, 5) = Form1.MisC(numb, 5) + myleg2 'Durchwahl des intern angerufenen in der MC Liste anzeigen
        ' Saved so the next call's round-robin starts after this row.
        Form1.MisC(0, 0) = numb.ToString
        Catch ex As Exception
         Form1.ErrorLog(DateAndTime.Now & " Error in Recall Table" & Str(Err.Number))
         End Try
    End Sub

    ''' <summary>
    ''' Incremental mean: AlterDS is the mean of Anzahl-1 earlier values. For example 10, 3, 16
    ''' gives (10*2+16)/3 = 12, and fractions are rounded when stored in the Long. Below two values
    ''' Neuerw is returned, a negative Neuerw keeps the old mean, and an error returns 0.
    ''' </summary>
    Function Durchschnitt(ByVal AlterDS As Long, ByVal Anzahl As Integer, ByVal Neuerw As Integer)
        Try
            If Anzahl < 2 Then Return Neuerw
            If Neuerw < 0 Then Return AlterDS
            AlterDS = ((AlterDS * (Anzahl - 1)) + Neuerw) / (Anzahl)
            Return AlterDS
        Catch ex As Exception
            Form1.ErrorLog(DateAndTime.Now & " Error in Average" & Str(Err.Number))
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Splits a seconds count into the two-digit strings Zentmin and ZentSek, e.g. "125" gives "02"
    ''' and "05". Non-numeric text yields "00" for both via Val.
    ''' </summary>
    Sub TagMin(ByVal Zeit As String)
        ''Ein- /Ausgabe Countertime
        Dim i As Integer
        Try
            Zentmin = "00"
            ZentSek = "00"
            i = Val(Zeit)
            ' 5940 seconds is 99:00, the largest value whose minutes fit in two digits.
            If i > 5940 Then 'wegen Überlauf größern Wert begrenzen !
                i = 5940
            End If
            Zentmin = (Fix(i / 60)).ToString("00")
            ZentSek = (i - (Int(i / 60) * 60)).ToString("00")

        Catch ex As Exception
            Form1.ErrorLog(DateAndTime.Now & " Error in TagMin " & Str(Err.Number))
        End Try
    End Sub

    ''' <summary>
    ''' Adds expStatus &amp; MyUser &amp; "&amp;#" &amp; myGruppe through Form1.MasterItem only if
    ''' MasterBuffer does not already hold that exact string.
    ''' </summary>
    Sub DoubleCheck(ByVal expStatus As String, ByVal myGruppe As String, ByVal MyUser As String)
    Dim j As Integer
        Try
            ' Form1.Mtimer acts as a lock flag. The loop pumps messages until the flag is free,
            ' then takes it; both the normal and the error path release it.
            Do
                System.Windows.Forms.Application.DoEvents()
            Loop Until Form1.Mtimer = False
            Form1.Mtimer = True 'show master lock
            If Form1.MasterBuffer.Items.Count > 0 Then
                Dim vorhanden As Boolean = False
                ' Items is zero-based, hence j - 1.
                For j = 1 To Form1.MasterBuffer.Items.Count
                    If Form1.MasterBuffer.Items(j - 1) <> Nothing Then
                        If Form1.MasterBuffer.Items(j - 1) = expStatus & MyUser & "&#" & myGruppe Then
                            vorhanden = True
                        End If
                    End If
            Next
                If vorhanden = False Then Form1.MasterItem(expStatus & MyUser & "&#" & myGruppe)
        Else
            Form1.MasterItem(expStatus & MyUser & "&#" & myGruppe)
        End If
        Form1.Mtimer = False 'release master lock

        Catch ex As Exception
         Form1.ErrorLog(DateAndTime.Now & " Error in MasterItem" & Str(Err.Number))
         Form1.Mtimer = False
        End Try
    End Sub 'doublecheck

    ''' <summary>
    ''' Delegate for handing a completed poll and its form, both by reference, to a thread entry.
    ''' </summary>
    Public Delegate Sub threadentry2(ByRef f As Form1, ByRef e As pbx_wsdl.PollCompletedEventArgs)
End Class
