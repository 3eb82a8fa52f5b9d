' Stand-in for WMI (Windows Management Instrumentation), a Windows service that can't be had here.
' Compiled into the program: IPadapter (Form1.SetupLoad.vb) asks GetObject("winmgmts:") for
' "SELECT * FROM Win32_NetworkAdapterConfiguration WHERE IPEnabled = True" and keeps the first
' adapter's IPAddress(0). This answers that query from this machine's adapters
' (System.Net.NetworkInformation): every adapter that is up and has an address, loopback left out
' as WMI leaves it out, IPv4 addresses before IPv6 ones.
Imports System.Net.NetworkInformation
Imports System.Net.Sockets

''' <summary>
''' GetObject of Microsoft.VisualBasic, found first by the program's code (a module of the root
''' namespace): "winmgmts:" gives the WMI stand-in, every other call goes on to Interaction.GetObject.
''' </summary>
Public Module WmiMoniker
    Public Function GetObject(Optional ByVal PathName As String = Nothing, Optional ByVal [Class] As String = Nothing) As Object
        If PathName IsNot Nothing AndAlso PathName.StartsWith("winmgmts:", StringComparison.OrdinalIgnoreCase) Then Return New WmiServices()
        Return Interaction.GetObject(PathName, [Class])
    End Function
End Module

Public Class WmiServices
    Public Function ExecQuery(ByVal query As String) As List(Of WmiAdapterConfiguration)
        If InStr(query, "FROM Win32_NetworkAdapterConfiguration", CompareMethod.Text) = 0 Then Throw New NotSupportedException("the WMI stand-in answers only Win32_NetworkAdapterConfiguration: " & query)
        Dim adapters As New List(Of WmiAdapterConfiguration)
        For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
            If nic.OperationalStatus <> OperationalStatus.Up OrElse nic.NetworkInterfaceType = NetworkInterfaceType.Loopback Then Continue For
            Dim addresses = From a In nic.GetIPProperties().UnicastAddresses
                            Order By If(a.Address.AddressFamily = AddressFamily.InterNetwork, 0, 1)
                            Select ip = a.Address.ToString()
            ' IPEnabled = True: an adapter without an address is not bound to TCP/IP.
            If addresses.Any() Then adapters.Add(New WmiAdapterConfiguration With {.IPAddress = addresses.ToArray()})
        Next
        Return adapters
    End Function
End Class

Public Class WmiAdapterConfiguration
    Public Property IPAddress As String()
End Class
