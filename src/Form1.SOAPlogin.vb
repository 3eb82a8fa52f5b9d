Imports System.Windows
Imports System.Data.SqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'From setup

    'form1 public parameter

    Public Sub SOAPlogin()
        '****************************************************************************************
        'this procedure handles SOAP and WorkonSTBY
        '****************************************************************************************
        WorkonSTBY = False 'set it to active default
        ' Cleared first because the standby check and the early exit both test for an empty URL; a
        ' URL left from an earlier call would skip the fallback.
        pbxUrl = ""
        Dim STBY As Boolean = False
        StandbyLabel.Visible = False
        StandbyActive.Visible = False

        'workon the active PBX on default
        Try
            ' Waits up to 1000 ms; a failed ping leaves pbxUrl empty, which lets the standby be
            ' tried.
            If My.Computer.Network.Ping(PingPBX, 1000) Then
                ErrorLog(Now() + " " + "Ping on active PBX o.k. " + PingPBX) 'no winERR here
                TCPid.Text = " Ping on active PBX o.k. " + PingPBX

                If setup.httpsSupport.Checked Then htps = "s" Else htps = ""
                'mind the DynaPBX setup!
                If Val(setup.DynaPBX.Text) = 0 Then
                    pbxUrl = "http" + htps + "://" + pbxhanl + "/PBX0/user.soap"
                Else
                    pbxUrl = "http" + htps + "://" + pbxhanl + "/PBX0-" + setup.DynaPBX.Text + "/user.soap"
                End If

            Else 'Ping on main PBX Fails
                ErrorLog(Now() + " " + "Ping on active PBX Fails " + PingPBX) 'no winERR here
                TCPid.Text = " Ping on active PBX Fails " + PingPBX

            End If  'end ping active
        Catch aab As Exception
            ErrorLog(Now() + " " + "Event:" + Str(Err.Number) + " in ping main PBX ") 'no winERR here
            pbxUrl = ""
            TCPid.Text = " Error in Ping main PBX"
        End Try ' end try-catch

        'workon at standby PBX if it exists and has http SOAP access
        If pbxUrl = "" And StandbyPBX Then
            Try
                If My.Computer.Network.Ping(PingStbPBX, 1000) Then
                    'mind the DynaPBX setup!
                    If setup.StbhttpsSupport.Checked Then htps = "s" Else htps = ""
                    ' The standby uses the same DynaPBX setting but its own https choice.
                    If Val(setup.DynaPBX.Text) = 0 Then
                        pbxUrl = "http" + htps + "://" + Stbpbxhanl + "/PBX0/user.soap"
                    Else
                        pbxUrl = "http" + htps + "://" + Stbpbxhanl + "/PBX0-" + setup.DynaPBX.Text + "/user.soap"
                    End If
                    ' Only set once the standby URL is built; it selects the standby login below.
                    STBY = True
                    TCPid.Text = " Ping on Standby PBX o.k." + PingStbPBX
                Else 'Ping on PBX Fails
                    ErrorLog(Now() + " " + "Ping on Standby PBX Fails " + PingStbPBX) 'no winERR here
                    TCPid.Text = " Ping on Standby PBX Fails " + PingStbPBX
                End If
            Catch aab As Exception
                ErrorLog(Now() + " " + "Event:" + Str(Err.Number) + " in ping Standby PBX ") 'no winERR here
                pbxUrl = ""
                TCPid.Text = " Error in Ping Standby PBX"
            End Try ' end try-catch
        End If 'end if pbxUrl

        ' Neither exchange answered, so the standby marks stay hidden and WorkonSTBY stays False
        ' from the reset above.
        If pbxUrl = "" Then
            Exit Sub
        End If

        'now start the soap connection

        Try  'open the http link
            pbxTimer.Url = pbxUrl
            If STBY Then
                pbxTimer.Credentials = New System.Net.NetworkCredential(StbhttpUser, StbhttpPw, "")
            Else
                pbxTimer.Credentials = New System.Net.NetworkCredential(httpUser, httpPw, "")
            End If

        Catch aab As Exception
            If STBY Then
                ErrorLog(Now() + " " + "SOAP Login in Standby PBX Fails:" + Str(Err.Number))
                TCPid.Text = " Error in SOAP login Standby PBX"
            Else
                ErrorLog(Now() + " " + "SOAP Login in Active PBX Fails:" + Str(Err.Number))
                TCPid.Text = " Error in SOAP login Active PBX"
            End If
            ' After a failed login both flags are reset, so the form shows the main exchange as in
            ' use.
            STBY = False
            pbxUrl = ""
        End Try 'end No SOAP Login in either

        If STBY Then
            StandbyLabel.Visible = True
            WorkonSTBY = True
            StandbyActive.Visible = True
        Else
            StandbyLabel.Visible = False
            WorkonSTBY = False
            StandbyActive.Visible = False
        End If

    End Sub

End Class 'end form1
