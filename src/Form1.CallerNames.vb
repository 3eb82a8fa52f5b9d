Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Namen_in_Tabelle()
        Dim myMax As Integer
        Dim F As Boolean
        Dim c As String
        Dim d As String
        Dim c_E As String
        Dim position As Integer
        Dim position_Alt As Integer
        Dim k As Integer
        Dim m As String
        Dim nr As String

        Try
            c_E = ""
            c = ""
            d = ""
            m = ""
            ' Row 0, column 0 holds a count, so "5" gives 6, but the value is then set to 99 and
            ' the match loop scans rows 1 to 99.
            myMax = Val(myPBX.WQLa(0, 0)) + 1
            'insgesamt 
            If myMax > 99 Then myMax = 99
            F = False
            myMax = 99

            m = WebBrowser1.Document.Body.OuterHtml.ToString

            If InStr(m, "call-name") = 0 Then Exit Sub

            While 1 = 1

                'find start of Name
                position = InStr(m, "call-name")
                position_Alt = position
                If position = 0 Then Exit While

                ' Offset 11 skips call-name plus the closing quote and bracket; the name is the
                ' text before the next "</" within 140 characters, and an empty or missing name
                ' ends the scan.
                d = Mid(m, position + 11, 140)
                position = InStr(d, "</")
                If position <= 1 Then Exit While
                c = Mid(d, 1, position - 1)

                'find start of call-number
                position = InStr(m, "call-number"">")
                If position = 0 Then Exit While

                ' Skips the 13 characters of the call-number marker.
                position = position + 13
                If position > position_Alt Then position_Alt = position
                d = Mid(m, position, 280)
                position = InStr(d, "</")
                If position <= 1 Then Exit While
                c_E = Mid(d, 1, position - 1)

                ' Drops the text up to the later of the two markers, so the next pass reaches the
                ' following pair instead of finding the same one again.
                m = Mid(m, position_Alt + 5, Len(m))

                For k = 1 To myMax
                    If myPBX.WQLa(k, 0) <> "" Then
                        nr = myPBX.WQLa(k, 0)
                        ' A Chr(172) mark after the first character ends the comparable number, so
                        ' "123¬x" matches "123".
                        If InStr(nr, Chr(172)) > 1 Then nr = Mid$(nr, 1, InStr(nr, Chr(172)) - 1)
                        If nr = c_E Then
                            myPBX.WQLa(k, 2) = c

                        End If
                    End If
                Next
            End While

        Catch ex As Exception
            ErrorLog(Now() + "Error in navigating: " & Err.Description)
        End Try
    End Sub

    Private Sub Namen_in_Tabelle_ALT()
        'check whether Name is assigned - ALT aber schnell
        Dim myMax As Integer
        Dim F As Boolean
        Dim T As String
        Dim xf As Integer
        Dim X As Integer

        Try

            myMax = Val(myPBX.WQLa(0, 0)) + 1
            'insgesamt 
            F = False
            T = ""
            If myMax > 99 Then myMax = 99

            For xf = 1 To myMax

                If myPBX.WQLa(xf, 1) <> "" Then
                    If (myPBX.WQLa(xf, 2) = "") Or (myPBX.WQLa(xf, 2) = Nothing) Then
                        ' The page HTML is read only once, on the first row that needs a name, and
                        ' the refresh counter is reset at that point.
                        If F = False Then
                            myName = WebBrowser1.Document.Body.OuterHtml.ToString
                            F = True
                            MinutenRefresh = 0
                            MyDebugString = Now.ToString & " " & Len(myName).ToString

                        End If
                        'locate the name
                        If InStr(myPBX.WQLa(xf, 0), Chr(172)) > 1 Then
                            X = InStr(myName, "call-number"">" & Mid$(myPBX.WQLa(xf, 0), 1, InStr(myPBX.WQLa(xf, 0), Chr(172)) - 1))
                        Else
                            X = InStr(myName, "call-number"">" & myPBX.WQLa(xf, 0))
                        End If
                        If X > 0 Then
                            If (myPBX.WQLa(xf, 2) <> "") Or (myPBX.WQLa(xf, 2) = Nothing) Then
                                ' Looks back up to 180 characters so that the preceding call-name
                                ' marker falls inside the 280-character window, with X clamped to
                                ' 1 near the start of the page.
                                X = X - 180
                                If X < 1 Then X = 1
                                T = Mid$(myName, X, 280)

                                If InStr(T, "call-number") > 0 And InStr(T, "call-name") > 0 Then
                                    X = InStr(T, "call-name")
                                    If X > 0 Then
                                        T = Mid$(T, X + 11, 140)
                                        X = InStr(T, "</")
                                        If X > 1 Then
                                            T = Mid$(T, 1, X - 1)
                                            myPBX.WQLa(xf, 2) = T
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Next


        Catch ex As Exception
            ErrorLog(Now() + "Error in navigating: " & Err.Description)
        End Try

    End Sub

End Class
