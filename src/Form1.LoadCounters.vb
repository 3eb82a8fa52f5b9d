' Loads saved counter and timing values from an XML file in the folder held by Pfad and shows them
' in the form's text boxes. There is one group of boxes for each element from AH01 to AH08, plus a
' job count taken from the IVR element. LoadCNT reads the file once from start to end. For each
' recognised element it walks the attributes, turns each known attribute into a number with Val,
' and writes it zero-padded into the matching box. After closing the file it calls HiPeakShape,
' stores peak totals in seconds in several Tag properties, calls Nachfuehren, and then writes the
' current month into AH08's Tag and caption.
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The whole file is read before anything derived from it is computed. If an element or
    ''' attribute is absent from the file, its boxes keep their previous text. If an element appears
    ''' more than once, the attributes of the later occurrence overwrite the earlier values.
    ''' </summary>
    Private Sub LoadCNT()
        ' A runtime error, such as a missing or malformed file, does not abort the method.
        ' Execution carries on with the following statement, so the steps after the read loop
        ' still run on whatever the boxes currently contain.
        On Error Resume Next
        ' Setting XmlResolver to Nothing stops the reader from resolving external resources such
        ' as a referenced DTD. The file name is appended directly to Pfad with no separator added,
        ' so Pfad must already end with a path separator to point inside a folder.
        Dim myXMLReader As XmlReader = New XmlTextReader(Pfad & "iQMAH.xml") With {.XmlResolver = Nothing}
        With myXMLReader
            ' Read moves forward one node at a time until the end of the document. Only element
            ' nodes are examined, so text, comments, whitespace and end tags pass through without
            ' effect.
            While (.Read())
                If (.NodeType = XmlNodeType.Element) Then
                    ' The element name selects which group of boxes receives the attributes.
                    ' Elements with any other name are passed over, as are their attributes.
                    Select Case .Name
                        Case "AH01"
                            ' MoveToNextAttribute places the reader on each attribute in turn and
                            ' returns False after the last one. Leaving the reader on an attribute
                            ' is harmless, because the next Read continues with the node that
                            ' follows the element.
                            If (.AttributeCount > 0) Then
                                While (.MoveToNextAttribute())
                                    ' Each known attribute name maps to exactly one box of the
                                    ' AH01 group. Names not listed here fall through the Select
                                    ' and are ignored.
                                    Select Case .Name
                                        Case "Wsec"
                                            ' Val reads the leading number of the string and
                                            ' yields 0 when there is none. The "00" format pads to
                                            ' at least two digits but never truncates. For
                                            ' example, "7" shows as 07, "" or "abc" as 00, and
                                            ' "123" stays 123; a fraction is rounded, so "7.6"
                                            ' shows as 08.
                                            AH01TWS.Text = Val(.Value).ToString("00")
                                        Case "Wmin"
                                            AH01TWM.Text = Val(.Value).ToString("00")
                                        Case "Whr"
                                            AH01TWH.Text = Val(.Value).ToString("00")
                                        Case "Wday"
                                            ' The day count gets four-digit padding, so 12 becomes
                                            ' 0012 and 12345 stays 12345.
                                            AH01TWD.Text = Val(.Value).ToString("0000")
                                        Case "Wpeaksec"
                                            AH01PWS.Text = Val(.Value).ToString("00")
                                        Case "Wpeakmin"
                                            AH01PWM.Text = Val(.Value).ToString("00")
                                        Case "Wavsec"
                                            AH01AWS.Text = Val(.Value).ToString("00")
                                        Case "Wavmin"
                                            AH01AWM.Text = Val(.Value).ToString("00")
                                        Case "Abasec"
                                            AH01AAS.Text = Val(.Value).ToString("00")
                                        Case "Abamin"
                                            AH01AAM.Text = Val(.Value).ToString("00")
                                        Case "TC"
                                            ' For AH01, TC is padded to six digits and TA to five.
                                            ' AH02 and AH06 use seven and six for these two
                                            ' fields, so a TC of 42 shows as 000042 here but as
                                            ' 0000042 in those groups.
                                            AH01TC.Text = Val(.Value).ToString("000000")
                                        Case "PC"
                                            ' PC, AC and PA are padded to three digits in every
                                            ' group, so 5 becomes 005.
                                            AH01PC.Text = Val(.Value).ToString("000")
                                        Case "AC"
                                            AH01AC.Text = Val(.Value).ToString("000")
                                        Case "TA"
                                            AH01TA.Text = Val(.Value).ToString("00000")
                                        Case "PA"
                                            AH01PA.Text = Val(.Value).ToString("000")
                                        Case "AA"
                                            ' AA uses two-digit padding like the time fields, so 3
                                            ' becomes 03 and a larger count is shown in full.
                                            AH01AA.Text = Val(.Value).ToString("00")
                                    End Select
                                End While
                            End If
                        ' AH02 has the same attribute names as AH01 but targets the AH02 boxes. It
                        ' also uses wider TC and TA formats and accepts one extra attribute.
                        Case "AH02"
                            If (.AttributeCount > 0) Then
                                While (.MoveToNextAttribute())
                                    Select Case .Name
                                        Case "Wsec"
                                            AH02TWS.Text = Val(.Value).ToString("00")
                                        Case "Wmin"
                                            AH02TWM.Text = Val(.Value).ToString("00")
                                        Case "Whr"
                                            AH02TWH.Text = Val(.Value).ToString("00")
                                        Case "Wday"
                                            AH02TWD.Text = Val(.Value).ToString("0000")
                                        Case "Wpeaksec"
                                            AH02PWS.Text = Val(.Value).ToString("00")
                                        Case "Wpeakmin"
                                            AH02PWM.Text = Val(.Value).ToString("00")
                                        Case "Wavsec"
                                            AH02AWS.Text = Val(.Value).ToString("00")
                                        Case "Wavmin"
                                            AH02AWM.Text = Val(.Value).ToString("00")
                                        Case "Abasec"
                                            AH02AAS.Text = Val(.Value).ToString("00")
                                        Case "Abamin"
                                            AH02AAM.Text = Val(.Value).ToString("00")
                                        Case "TC"
                                            ' AH02 uses seven-digit TC and six-digit TA padding, a
                                            ' pair of widths shared only with AH06.
                                            AH02TC.Text = Val(.Value).ToString("0000000")
                                        Case "PC"
                                            AH02PC.Text = Val(.Value).ToString("000")
                                        Case "AC"
                                            AH02AC.Text = Val(.Value).ToString("000")
                                        Case "TA"
                                            AH02TA.Text = Val(.Value).ToString("000000")
                                        Case "PA"
                                            AH02PA.Text = Val(.Value).ToString("000")
                                        Case "AA"
                                            AH02AA.Text = Val(.Value).ToString("00")
                                        ' XX is the only attribute copied as raw text instead of
                                        ' going through Val. An empty value leaves whatever
                                        ' FromReset already shows.
                                        Case "XX"
                                            If (.Value <> "") Then FromReset.Text = .Value
                                    End Select
                                End While
                            End If
                        ' AH03, like AH04, AH05, AH07 and AH08, uses the same field widths as
                        ' AH01, including six-digit TC and five-digit TA.
                        Case "AH03"
                            If (.AttributeCount > 0) Then
                                While (.MoveToNextAttribute())
                                    Select Case .Name
                                        Case "Wsec"
                                            AH03TWS.Text = Val(.Value).ToString("00")
                                        Case "Wmin"
                                            AH03TWM.Text = Val(.Value).ToString("00")
                                        Case "Whr"
                                            AH03TWH.Text = Val(.Value).ToString("00")
                                        Case "Wday"
                                            AH03TWD.Text = Val(.Value).ToString("0000")
                                        Case "Wpeaksec"
                                            AH03PWS.Text = Val(.Value).ToString("00")
                                        Case "Wpeakmin"
                                            AH03PWM.Text = Val(.Value).ToString("00")
                                        Case "Wavsec"
                                            AH03AWS.Text = Val(.Value).ToString("00")
                                        Case "Wavmin"
                                            AH03AWM.Text = Val(.Value).ToString("00")
                                        Case "Abasec"
                                            AH03AAS.Text = Val(.Value).ToString("00")
                                        Case "Abamin"
                                            AH03AAM.Text = Val(.Value).ToString("00")
                                        Case "TC"
                                            AH03TC.Text = Val(.Value).ToString("000000")
                                        Case "PC"
                                            AH03PC.Text = Val(.Value).ToString("000")
                                        Case "AC"
                                            AH03AC.Text = Val(.Value).ToString("000")
                                        Case "TA"
                                            AH03TA.Text = Val(.Value).ToString("00000")
                                        Case "PA"
                                            AH03PA.Text = Val(.Value).ToString("000")
                                        Case "AA"
                                            AH03AA.Text = Val(.Value).ToString("00")
                                    End Select
                                End While
                            End If

                        ' AH04 uses the mapping and widths of AH01, written into the AH04 boxes.
                        Case "AH04"
                            If (.AttributeCount > 0) Then
                                While (.MoveToNextAttribute())
                                    Select Case .Name
                                        Case "Wsec"
                                            AH04TWS.Text = Val(.Value).ToString("00")
                                        Case "Wmin"
                                            AH04TWM.Text = Val(.Value).ToString("00")
                                        Case "Whr"
                                            AH04TWH.Text = Val(.Value).ToString("00")
                                        Case "Wday"
                                            AH04TWD.Text = Val(.Value).ToString("0000")
                                        Case "Wpeaksec"
                                            AH04PWS.Text = Val(.Value).ToString("00")
                                        Case "Wpeakmin"
                                            AH04PWM.Text = Val(.Value).ToString("00")
                                        Case "Wavsec"
                                            AH04AWS.Text = Val(.Value).ToString("00")
                                        Case "Wavmin"
                                            AH04AWM.Text = Val(.Value).ToString("00")
                                        Case "Abasec"
                                            AH04AAS.Text = Val(.Value).ToString("00")
                                        Case "Abamin"
                                            AH04AAM.Text = Val(.Value).ToString("00")
                                        Case "TC"
                                            AH04TC.Text = Val(.Value).ToString("000000")
                                        Case "PC"
                                            AH04PC.Text = Val(.Value).ToString("000")
                                        Case "AC"
                                            AH04AC.Text = Val(.Value).ToString("000")
                                        Case "TA"
                                            AH04TA.Text = Val(.Value).ToString("00000")
                                        Case "PA"
                                            AH04PA.Text = Val(.Value).ToString("000")
                                        Case "AA"
                                            AH04AA.Text = Val(.Value).ToString("00")
                                    End Select
                                End While
                            End If
                        ' AH05 uses the mapping and widths of AH01, written into the AH05 boxes.
                        Case "AH05"
                            If (.AttributeCount > 0) Then
                                While (.MoveToNextAttribute())
                                    Select Case .Name
                                        Case "Wsec"
                                            AH05TWS.Text = Val(.Value).ToString("00")
                                        Case "Wmin"
                                            AH05TWM.Text = Val(.Value).ToString("00")
                                        Case "Whr"
                                            AH05TWH.Text = Val(.Value).ToString("00")
                                        Case "Wday"
                                            AH05TWD.Text = Val(.Value).ToString("0000")
                                        Case "Wpeaksec"
                                            AH05PWS.Text = Val(.Value).ToString("00")
                                        Case "Wpeakmin"
                                            AH05PWM.Text = Val(.Value).ToString("00")
                                        Case "Wavsec"
                                            AH05AWS.Text = Val(.Value).ToString("00")
                                        Case "Wavmin"
                                            AH05AWM.Text = Val(.Value).ToString("00")
                                        Case "Abasec"
                                            AH05AAS.Text = Val(.Value).ToString("00")
                                        Case "Abamin"
                                            AH05AAM.Text = Val(.Value).ToString("00")
                                        Case "TC"
                                            AH05TC.Text = Val(.Value).ToString("000000")
                                        Case "PC"
                                            AH05PC.Text = Val(.Value).ToString("000")
                                        Case "AC"
                                            AH05AC.Text = Val(.Value).ToString("000")
                                        Case "TA"
                                            AH05TA.Text = Val(.Value).ToString("00000")
                                        Case "PA"
                                            AH05PA.Text = Val(.Value).ToString("000")
                                        Case "AA"
                                            AH05AA.Text = Val(.Value).ToString("00")
                                    End Select
                                End While
                            End If
                        ' AH06 shares AH02's wider TC and TA formats but has no XX attribute.
                        Case "AH06"
                            If (.AttributeCount > 0) Then
                                While (.MoveToNextAttribute())
                                    Select Case .Name
                                        Case "Wsec"
                                            AH06TWS.Text = Val(.Value).ToString("00")
                                        Case "Wmin"
                                            AH06TWM.Text = Val(.Value).ToString("00")
                                        Case "Whr"
                                            AH06TWH.Text = Val(.Value).ToString("00")
                                        Case "Wday"
                                            AH06TWD.Text = Val(.Value).ToString("0000")
                                        Case "Wpeaksec"
                                            AH06PWS.Text = Val(.Value).ToString("00")
                                        Case "Wpeakmin"
                                            AH06PWM.Text = Val(.Value).ToString("00")
                                        Case "Wavsec"
                                            AH06AWS.Text = Val(.Value).ToString("00")
                                        Case "Wavmin"
                                            AH06AWM.Text = Val(.Value).ToString("00")
                                        Case "Abasec"
                                            AH06AAS.Text = Val(.Value).ToString("00")
                                        Case "Abamin"
                                            AH06AAM.Text = Val(.Value).ToString("00")
                                        Case "TC"
                                            AH06TC.Text = Val(.Value).ToString("0000000")
                                        Case "PC"
                                            AH06PC.Text = Val(.Value).ToString("000")
                                        Case "AC"
                                            AH06AC.Text = Val(.Value).ToString("000")
                                        Case "TA"
                                            AH06TA.Text = Val(.Value).ToString("000000")
                                        Case "PA"
                                            AH06PA.Text = Val(.Value).ToString("000")
                                        Case "AA"
                                            AH06AA.Text = Val(.Value).ToString("00")
                                    End Select
                                End While
                            End If
                        ' AH07 uses the mapping and widths of AH01, written into the AH07 boxes.
                        Case "AH07"
                            If (.AttributeCount > 0) Then
                                While (.MoveToNextAttribute())
                                    Select Case .Name
                                        Case "Wsec"
                                            AH07TWS.Text = Val(.Value).ToString("00")
                                        Case "Wmin"
                                            AH07TWM.Text = Val(.Value).ToString("00")
                                        Case "Whr"
                                            AH07TWH.Text = Val(.Value).ToString("00")
                                        Case "Wday"
                                            AH07TWD.Text = Val(.Value).ToString("0000")
                                        Case "Wpeaksec"
                                            AH07PWS.Text = Val(.Value).ToString("00")
                                        Case "Wpeakmin"
                                            AH07PWM.Text = Val(.Value).ToString("00")
                                        Case "Wavsec"
                                            AH07AWS.Text = Val(.Value).ToString("00")
                                        Case "Wavmin"
                                            AH07AWM.Text = Val(.Value).ToString("00")
                                        Case "Abasec"
                                            AH07AAS.Text = Val(.Value).ToString("00")
                                        Case "Abamin"
                                            AH07AAM.Text = Val(.Value).ToString("00")
                                        Case "TC"
                                            AH07TC.Text = Val(.Value).ToString("000000")
                                        Case "PC"
                                            AH07PC.Text = Val(.Value).ToString("000")
                                        Case "AC"
                                            AH07AC.Text = Val(.Value).ToString("000")
                                        Case "TA"
                                            AH07TA.Text = Val(.Value).ToString("00000")
                                        Case "PA"
                                            AH07PA.Text = Val(.Value).ToString("000")
                                        Case "AA"
                                            AH07AA.Text = Val(.Value).ToString("00")
                                    End Select
                                End While
                            End If
                        ' AH08 uses the mapping and widths of AH01. Its boxes also feed the
                        ' peak-seconds Tag computed after the loop.
                        Case "AH08"
                            If (.AttributeCount > 0) Then
                                While (.MoveToNextAttribute())
                                    Select Case .Name
                                        Case "Wsec"
                                            AH08TWS.Text = Val(.Value).ToString("00")
                                        Case "Wmin"
                                            AH08TWM.Text = Val(.Value).ToString("00")
                                        Case "Whr"
                                            AH08TWH.Text = Val(.Value).ToString("00")
                                        Case "Wday"
                                            AH08TWD.Text = Val(.Value).ToString("0000")
                                        Case "Wpeaksec"
                                            AH08PWS.Text = Val(.Value).ToString("00")
                                        Case "Wpeakmin"
                                            AH08PWM.Text = Val(.Value).ToString("00")
                                        Case "Wavsec"
                                            AH08AWS.Text = Val(.Value).ToString("00")
                                        Case "Wavmin"
                                            AH08AWM.Text = Val(.Value).ToString("00")
                                        Case "Abasec"
                                            AH08AAS.Text = Val(.Value).ToString("00")
                                        Case "Abamin"
                                            AH08AAM.Text = Val(.Value).ToString("00")
                                        Case "TC"
                                            AH08TC.Text = Val(.Value).ToString("000000")
                                        Case "PC"
                                            AH08PC.Text = Val(.Value).ToString("000")
                                        Case "AC"
                                            AH08AC.Text = Val(.Value).ToString("000")
                                        Case "TA"
                                            AH08TA.Text = Val(.Value).ToString("00000")
                                        Case "PA"
                                            AH08PA.Text = Val(.Value).ToString("000")
                                        Case "AA"
                                            AH08AA.Text = Val(.Value).ToString("00")
                                    End Select
                                End While
                            End If
                        ' The IVR element supplies a single value, its Jobs attribute, padded to
                        ' six digits, so 315 becomes 000315. Any other IVR attribute is ignored.
                        Case "IVR"
                            If (.AttributeCount > 0) Then
                                While (.MoveToNextAttribute())
                                    Select Case .Name
                                        Case "Jobs"
                                            IVRSCNT.Text = Val(.Value).ToString("000000")
                                    End Select
                                End While
                            End If
                    End Select
                End If
            End While
            ' The file is closed as soon as the loop ends, before any of the derived values below
            ' are computed from the box texts.
            .Close()
        End With

        ' HiPeakShape runs only after every box has been filled from the file, so it sees the
        ' freshly loaded values rather than those from before the call.
        HiPeakShape()


        ' Each peak seconds box gets the peak as total seconds in its Tag, built from that group's
        ' minute and second boxes. For example, PWM "02" and PWS "15" give 2*60+15 = 135, which
        ' Str stores as " 135" with a leading space for a non-negative number. Only AH01, AH02,
        ' AH06, AH07 and AH08 receive this Tag here; the AH03 to AH05 boxes keep whatever Tag they
        ' already had.
        AH01PWS.Tag = Str(Val(AH01PWM.Text) * 60 + Val(AH01PWS.Text))
        ' The AH02 total is built from the AH02 minute and second boxes just loaded, the same way
        ' as for AH01.
        AH02PWS.Tag = Str(Val(AH02PWM.Text) * 60 + Val(AH02PWS.Text))
        AH06PWS.Tag = Str(Val(AH06PWM.Text) * 60 + Val(AH06PWS.Text))
        AH07PWS.Tag = Str(Val(AH07PWM.Text) * 60 + Val(AH07PWS.Text))
        ' The AH08 total completes the set. Because these Tags are assigned before Nachfuehren is
        ' called, that call already sees them.
        AH08PWS.Tag = Str(Val(AH08PWM.Text) * 60 + Val(AH08PWS.Text))

        ' Legiere die heutigen Werte nach:
        Nachfuehren()

        ' The current month number is stored in AH08's Tag through Str, so month 4 becomes " 4"
        ' with a leading space.
        AH08.Tag = Str(Now.Month)
        ' The caption keeps only one month suffix. If it already contains an equals sign,
        ' everything from "= " onward is replaced, so repeated loads do not stack suffixes;
        ' otherwise the suffix is appended once.
        If InStr(AH08.Text, "=") > 0 Then
            ' The cut point is found by searching for "= " including the space. In month 4, a
            ' caption "Total = 3." plus a year becomes "Total =  4." plus the current year, with
            ' the double space coming from Str. If the caption has "=" with no space after it, the
            ' search returns 0 and Mid receives a length of -1 and raises an error. On Error
            ' Resume Next then skips this assignment, leaving the caption unchanged.
            AH08.Text = Mid(AH08.Text, 1, InStr(AH08.Text, "= ") - 1) & "= " & Str(Now.Month) & "." & Now.Year.ToString
        Else
            ' Appending " = " with a space after the sign lets the "= " search match on the next
            ' call, so a later load replaces the suffix instead of adding a second one.
            AH08.Text = AH08.Text & " = " & Str(Now.Month) & "." & Now.Year.ToString
        End If

    End Sub

End Class
