' Builds the form's display text from resx-formatted text resources and applies it to the form.
' The English resource is parsed first into the shared RegText table, which fixes the set of keys.
' If another language is selected, its resource then overwrites the values of matching keys. The
' table is then used to replace control captions equal to a key, set tooltips for keys starting
' with TTT, and fill the XS/XA text fields. A few Italian values are hard-coded at the end. The
' English pass must run before the translated pass, because the translated pass only updates rows
' that already exist.
Imports System.Data.OleDb
Imports System.Resources

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows are filled from index 1: column 0 holds the resource key and column 1 holds the text
    ''' shown for it.
    ''' </summary>
    Public Shared RegText(,) As String

    ''' <summary>
    ''' With On Error Resume Next, a runtime error here, such as a row index beyond RegText's
    ''' bounds, does not stop the method; execution continues with the next statement.
    ''' </summary>
    Sub Loadregional()

        On Error Resume Next

        ' The list is cleared first, so calling the method again does not add the layout names
        ' twice.
        setup.LayoutX.Items.Clear()
        setup.LayoutX.Items.Add("V10_Black")
        setup.LayoutX.Items.Add("Black")
        setup.LayoutX.Items.Add("Green 1")
        setup.LayoutX.Items.Add("Green 2")
        setup.LayoutX.Items.Add("Steel Blue")
        setup.LayoutX.Items.Add("Sienna")

        Dim A1 As String
        Dim A2 As String
        Dim X1 As Integer
        Dim Logout As String
        Dim WS1 As Integer


        ' The English resource is always parsed, whatever language is selected, so every key comes
        ' from it.
        A1 = My.Resources.Resources_en

        ' RegWoerter ends one past the last filled row, and later loops run 1 To RegWoerter.
        RegWoerter = 1

        Do
            ' InStr is 1-based and returns 0 when the text is not found; the Loop Until test stops
            ' once no further entry remains.
            X1 = InStr(A1, "<data name=" & Chr(34))
            ' Skips past the 12 characters of <data name=" so the key starts at the first
            ' character. Each cut keeps everything from there on.
            A1 = Mid(A1, X1 + 12)

            ' The key runs up to the next quote. For example, with A1 = "Mute" xml:space..., X1 is
            ' 5 and Logout becomes Mute.
            X1 = InStr(A1, Chr(34))
            Logout = Mid(A1, 1, X1 - 1)

            ' <value> is 7 characters long, so the cut begins at the first character of the value.
            X1 = InStr(A1, "<value>")
            A1 = Mid(A1, X1 + 7)

            ' The value ends at the next "</", normally </value>, so <value>Exit</value> yields
            ' Exit.
            X1 = InStr(A1, "</")
            A2 = Mid(A1, 1, X1 - 1)

            ' Keys starting with XAGENT are left out of the table.
            If Mid(Logout, 1, 6) <> "XAGENT" Then
                RegText(RegWoerter, 0) = Logout
                RegText(RegWoerter, 1) = A2
                RegWoerter = RegWoerter + 1
            End If
        Loop Until InStr(A1, "<data name=") = 0


        setup.Sprache.Items.Add("English")
        setup.Sprache.Items.Add("Deutsch")
        setup.Sprache.Items.Add("Italiano")
        setup.Sprache.Items.Add("Francais")


        ' An unknown or empty selection falls back to the English resource.
        Select Case setup.Sprache.Text

            Case "English"
                A1 = My.Resources.Resources_en
            Case "Deutsch"
                A1 = My.Resources.Resources_de
            Case "Italiano"
                A1 = My.Resources.Resources_it
            Case "Francais"
                A1 = My.Resources.Resources_fr
            Case Else
                A1 = My.Resources.Resources_en

        End Select

        WS1 = 1

        ' Comparing the whole resource strings means English skips the second pass, since the
        ' table already holds English values.
        If A1 <> My.Resources.Resources_en Then
            Do
                X1 = InStr(A1, "<data name=" & Chr(34))
                A1 = Mid(A1, X1 + 12)

                X1 = InStr(A1, Chr(34))
                Logout = Mid(A1, 1, X1 - 1)

                X1 = InStr(A1, "<value>")
                A1 = Mid(A1, X1 + 7)

                X1 = InStr(A1, "</")
                A2 = Mid(A1, 1, X1 - 1)

                ' Every row is checked, so a key is updated in every row that carries it; a
                ' translated key missing from English is dropped.
                For WS1 = 1 To RegWoerter
                    If Logout = RegText(WS1, 0) Then
                        ' Each &apos; (6 characters) becomes character 180. Only translated values
                        ' get this replacement, and each pass keeps at most 500 characters after
                        ' the entity.
                        Do
                            If InStr(A2, "&apos;") > 0 Then
                                ' Example: l&apos;ora becomes l, then Chr(180), then ora.
                                A2 = Mid(A2, 1, InStr(A2, "&apos;") - 1) & Chr(180) & Mid(A2, InStr(A2, "&apos;") + 6, 500)
                            End If
                        Loop Until InStr(A2, "&apos;") = 0

                        RegText(WS1, 1) = A2
                    End If
                Next

            Loop Until InStr(A1, "<data name=") = 0
        End If


        ' The first pass handles top-level Panels and GroupBoxes and goes only one level into
        ' their children; deeper controls are not visited.
        Dim StatusCtrl1 As System.Windows.Forms.Control
        Dim StatusCtrl2 As System.Windows.Forms.Control
        Dim StatusCtrl3 As System.Windows.Forms.Control
        Dim StatusCtrl4 As System.Windows.Forms.Control
        For Each StatusCtrl1 In Me.Controls

            If TypeOf StatusCtrl1 Is Panel Then
                For Each StatusCtrl2 In StatusCtrl1.Controls
                    ' Only Labels, GroupBoxes and Buttons are translated, and only when their
                    ' whole Text equals a key exactly.
                    If TypeOf StatusCtrl2 Is Label Or TypeOf StatusCtrl2 Is GroupBox Or TypeOf StatusCtrl2 Is Button Then
                        For WS1 = 1 To RegWoerter
                            If StatusCtrl2.Text = RegText(WS1, 0) Then
                                StatusCtrl2.Text = RegText(WS1, 1)
                            End If
                        Next
                    End If
                Next
            End If

            ' A GroupBox's own caption is replaced as well as the captions of its direct children.
            If TypeOf StatusCtrl1 Is GroupBox Then
                For WS1 = 1 To RegWoerter
                    If StatusCtrl1.Text = RegText(WS1, 0) Then
                        StatusCtrl1.Text = RegText(WS1, 1)
                    End If
                Next
                For Each StatusCtrl3 In StatusCtrl1.Controls
                    If TypeOf StatusCtrl3 Is Label Or TypeOf StatusCtrl3 Is GroupBox Or TypeOf StatusCtrl3 Is Button Then
                        For WS1 = 1 To RegWoerter
                            If StatusCtrl3.Text = RegText(WS1, 0) Then
                                StatusCtrl3.Text = RegText(WS1, 1)
                            End If
                        Next
                    End If
                Next
            End If

        Next

        ' The second pass covers top-level controls. A top-level GroupBox caption is checked again
        ' here, but after the first pass it matches only if its translated text is itself a key.
        For Each StatusCtrl4 In Me.Controls

            If TypeOf StatusCtrl4 Is Label Or TypeOf StatusCtrl4 Is GroupBox Or TypeOf StatusCtrl4 Is Button Then
                For WS1 = 1 To RegWoerter
                    If StatusCtrl4.Text = RegText(WS1, 0) Then
                        StatusCtrl4.Text = RegText(WS1, 1)
                    End If
                Next
            End If
        Next

        ' Exit Message Box
        For WS1 = 1 To RegWoerter

            ' The text of the ExitWarning entry is placed in CloseDummy.
            If RegText(WS1, 0) = "ExitWarning" Then
                CloseDummy.Text = RegText(WS1, 1)
            End If

            ' For TTT keys, characters 4 to 13 of the key name the target control. For example,
            ' TTTMute gives Mute after RTrim.
            If Mid(RegText(WS1, 0), 1, 3) = "TTT" Then

                If Mid(RegText(WS1, 1), 1, 3) = "TTT" Then
                    ' A value that also starts with TTT loses its first 14 characters and keeps at
                    ' most 99 characters after them.
                    RegText(WS1, 1) = Mid(RegText(WS1, 1), 15, 99)
                End If

                ' A TTT key whose name is not listed here sets no tooltip.
                Select Case RTrim(Mid(RegText(WS1, 0), 4, 10))
                    Case "WP01INWRU"
                        ToolTip1.SetToolTip(WP01INWRU, RegText(WS1, 1))
                    Case "WP01BUGWR"
                        ToolTip1.SetToolTip(WP01BUGWR, RegText(WS1, 1))
                    Case "LogONOFF"
                        ToolTip1.SetToolTip(LogONOFF, RegText(WS1, 1))
                    Case "ResetButt"
                        ToolTip1.SetToolTip(ResetButt, RegText(WS1, 1))
                    Case "QMexit"
                        ToolTip1.SetToolTip(QMexit, RegText(WS1, 1))
                    Case "AgShow"
                        ToolTip1.SetToolTip(AgShow, RegText(WS1, 1))
                    Case "Mute"
                        ToolTip1.SetToolTip(Mute, RegText(WS1, 1))
                    Case "Csetup"
                        ToolTip1.SetToolTip(Csetup, RegText(WS1, 1))

                    Case "THWWSet"
                        ToolTip1.SetToolTip(THWWSet, RegText(WS1, 1))
                    Case "THWAset"
                        ToolTip1.SetToolTip(THWAset, RegText(WS1, 1))
                    Case "THWCSet"
                        ToolTip1.SetToolTip(THWCSet, RegText(WS1, 1))
                    Case "THCASet"
                        ToolTip1.SetToolTip(THCASet, RegText(WS1, 1))
                    Case "THAWSet"
                        ToolTip1.SetToolTip(THAWSet, RegText(WS1, 1))
                    Case "THAASet"
                        ToolTip1.SetToolTip(THAASet, RegText(WS1, 1))
                    Case "THWarm"
                        ToolTip1.SetToolTip(THWarm, RegText(WS1, 1))
                    Case "THCarm"
                        ToolTip1.SetToolTip(THCarm, RegText(WS1, 1))
                    Case "THAarm"
                        ToolTip1.SetToolTip(THAarm, RegText(WS1, 1))

                End Select
            Else

                ' Keys without the TTT prefix are matched by exact text to fill the XS and XA
                ' string fields used elsewhere.
                If RegText(WS1, 0) = "create:" Then
                    XSA1 = RegText(WS1, 1)
                End If


                If RegText(WS1, 0) = "calls" Then
                    XSB1 = RegText(WS1, 1)
                End If

                If RegText(WS1, 0) = "ring" Then
                    XSE1 = RegText(WS1, 1)
                End If

                If RegText(WS1, 0) = "talk" Then
                    XSH1 = RegText(WS1, 1)
                End If

                If RegText(WS1, 0) = "logged" Then
                    XSN1 = RegText(WS1, 1)
                End If

                If RegText(WS1, 0) = "new" Then
                    XSP1 = RegText(WS1, 1)
                End If

                If RegText(WS1, 0) = "data until:" Then
                    XSA2 = RegText(WS1, 1)
                End If

                If RegText(WS1, 0) = "calls IN" Then
                    XSB2 = RegText(WS1, 1)
                End If


                If RegText(WS1, 0) = "calls OUT" Then
                    XSC2 = RegText(WS1, 1)
                End If


                If RegText(WS1, 0) = "calls total" Then
                    XSD2 = RegText(WS1, 1)
                End If


                If RegText(WS1, 0) = "time" Then
                    XSE2 = RegText(WS1, 1)
                End If


                If RegText(WS1, 0) = "abandoned" Then
                    XSF2 = RegText(WS1, 1)
                End If


                If RegText(WS1, 0) = "TimeToAns." Then
                    XSG2 = RegText(WS1, 1)
                End If


                If RegText(WS1, 0) = "aver.IN" Then
                    XSK2 = RegText(WS1, 1)
                End If


                If RegText(WS1, 0) = "aver.OUT" Then
                    XSL2 = RegText(WS1, 1)
                End If


                If RegText(WS1, 0) = "aver.total" Then
                    XSM2 = RegText(WS1, 1)
                End If


                If RegText(WS1, 0) = "wrap up" Then
                    XSN2 = RegText(WS1, 1)
                End If

                If RegText(WS1, 0) = "group" Then
                    XSO2 = RegText(WS1, 1)
                End If


                If RegText(WS1, 0) = "thd.overfl." Then
                    XSQ2 = RegText(WS1, 1)
                End If

                If RegText(WS1, 0) = "nr." Then
                    XSB3 = RegText(WS1, 1)
                End If

                If RegText(WS1, 0) = "sec." Then
                    XSE3 = RegText(WS1, 1)
                End If

                If RegText(WS1, 0) = "min." Then
                    XSI3 = RegText(WS1, 1)
                End If

                If RegText(WS1, 0) = "total" Then
                    XSA4 = RegText(WS1, 1)
                End If

                If RegText(WS1, 0) = "min." Then
                    XSI3 = RegText(WS1, 1)
                End If

                If RegText(WS1, 0) = "served" Then
                    XAF2 = RegText(WS1, 1)
                End If

                If RegText(WS1, 0) = "periods" Then
                    XAH2 = RegText(WS1, 1)
                End If


            End If

        Next

        ' For Italian, these assignments run after the resource values and replace them.
        If setup.Sprache.Text = "Italiano" Then
            XSB1 = "chiamate"
            XSE1 = "chiamate"
            XSH1 = "conversazione"
            XSN1 = "attivi"

            XSB2 = "in ingresso"
            XSC2 = "in uscita"
            XSE2 = "in attesa"
            XSG2 = "indirizzate tempo risposta operatore"
            XSK2 = "media ingresso"
            XSL2 = "media uscita"
            XSM2 = "media totale"
            XSN2 = "wrap up"
            XSO2 = "presenza attiva in gruppo"
            XSQ2 = "super.soglia"

            XAF2 = "risposte"
            XAH2 = "periodi"
            XSF2 = "rinuncia"
            XSD2 = "totali"

        End If

        ' Keeps at most the first 17 characters of GroupBox2's caption, whether or not it was
        ' translated.
        GroupBox2.Text = Mid(GroupBox2.Text, 1, 17)

    End Sub

End Class
