Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pbx_wsdl

    '''<remarks>The SOAP client of the PBX's user.soap service (rpc/encoded), with the operations the program calls.</remarks>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="pbx", [Namespace]:="http://innovaphone.com/pbx")> _
    Partial Public Class pbx
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Completion callback for PollAsync. It is created on first use and then reused for every
        ''' later call.
        ''' </summary>
        Private PollOperationCompleted As System.Threading.SendOrPostCallback

        '''<remarks/>
        Public Sub New()
            MyBase.New()
            ' The endpoint comes from the application setting. Url can still be changed on the
            ' instance before any call is made.
            Me.Url = Global.iQM.My.MySettings.Default.iQM_pbx_wsdl_pbx
        End Sub

        '''<remarks/>
        Public Event PollCompleted As PollCompletedEventHandler

        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://innovaphone.com/pbx#Initialize", RequestNamespace:="http://innovaphone.com/pbx", ResponseNamespace:="http://innovaphone.com/pbx")> _
        Public Function Initialize(ByVal user As String, ByVal appl As String, ByVal v As Boolean, ByVal v501 As Boolean, ByVal v700 As Boolean, ByVal v800 As Boolean, ByVal vgk As Boolean, ByRef key As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> Integer
            ' Invoke sends these arguments in this order as the rpc/encoded request. It returns an
            ' array with the return value at index 0, followed by the ByRef parameters in
            ' declaration order, so results(1) is key.
            Dim results() As Object = Me.Invoke("Initialize", New Object() {user, appl, v, v501, v700, v800, vgk})
            key = CType(results(1), Integer)
            Return CType(results(0), Integer)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://innovaphone.com/pbx#End", RequestNamespace:="http://innovaphone.com/pbx", ResponseNamespace:="http://innovaphone.com/pbx")> _
        Public Sub [End](ByVal session As Integer)
            ' End is a Visual Basic keyword, hence the brackets. Any result is discarded, but a
            ' SOAP fault still surfaces as a SoapException from Invoke.
            Me.Invoke("End", New Object() {session})
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://innovaphone.com/pbx#Echo", RequestNamespace:="http://innovaphone.com/pbx", ResponseNamespace:="http://innovaphone.com/pbx")> _
        Public Function Echo(ByVal session As Integer, ByVal key As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> Integer
            ' Session and key are sent together, and only the integer result at index 0 is read
            ' back.
            Dim results() As Object = Me.Invoke("Echo", New Object() {session, key})
            Return CType(results(0), Integer)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://innovaphone.com/pbx#License", RequestNamespace:="http://innovaphone.com/pbx", ResponseNamespace:="http://innovaphone.com/pbx")> _
        Public Function License(ByVal session As Integer, ByVal name As String) As <System.Xml.Serialization.SoapElementAttribute("return")> String
            ' Returns the server's string for the named license. Nothing here interprets it.
            Dim results() As Object = Me.Invoke("License", New Object() {session, name})
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://innovaphone.com/pbx#Version", RequestNamespace:="http://innovaphone.com/pbx", ResponseNamespace:="http://innovaphone.com/pbx")> _
        Public Function Version(ByRef GatekeeperID As String, ByRef Location As String, ByRef FirmwareVersion As String, ByRef SerialNumber As String) As <System.Xml.Serialization.SoapElementAttribute("return")> Integer
            ' A zero-length array (upper bound -1), so the request carries no parameters. The four
            ' ByRef strings are filled from results(1) to results(4), in the order they are
            ' declared.
            Dim results() As Object = Me.Invoke("Version", New Object(-1) {})
            GatekeeperID = CType(results(1), String)
            Location = CType(results(2), String)
            FirmwareVersion = CType(results(3), String)
            SerialNumber = CType(results(4), String)
            Return CType(results(0), Integer)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://innovaphone.com/pbx#Admin", RequestNamespace:="http://innovaphone.com/pbx", ResponseNamespace:="http://innovaphone.com/pbx")> _
        Public Function Admin(ByVal xml As String) As <System.Xml.Serialization.SoapElementAttribute("return")> String
            ' The XML text goes to the server as a plain string, and the reply comes back the same
            ' way with no parsing on this side.
            Dim results() As Object = Me.Invoke("Admin", New Object() {xml})
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://innovaphone.com/pbx#Calls", RequestNamespace:="http://innovaphone.com/pbx", ResponseNamespace:="http://innovaphone.com/pbx")> _
        Public Function Calls(ByVal session As Integer, ByVal user As String) As <System.Xml.Serialization.SoapElementAttribute("return")> CallInfo()
            ' XmlSerializer builds the CallInfo array from the encoded response, so CType only
            ' casts the already typed object.
            Dim results() As Object = Me.Invoke("Calls", New Object() {session, user})
            Return CType(results(0), CallInfo())
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://innovaphone.com/pbx#UserInitialize", RequestNamespace:="http://innovaphone.com/pbx", ResponseNamespace:="http://innovaphone.com/pbx")> _
        Public Function UserInitialize(ByVal session As Integer, ByVal user As String, ByVal [call] As Boolean, ByVal regContact As Boolean, ByVal hw As String) As <System.Xml.Serialization.SoapElementAttribute("return")> Integer
            ' Brackets around call escape the keyword Call. The SOAP parameter name is still
            ' "call".
            Dim results() As Object = Me.Invoke("UserInitialize", New Object() {session, user, [call], regContact, hw})
            Return CType(results(0), Integer)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://innovaphone.com/pbx#UserCall", RequestNamespace:="http://innovaphone.com/pbx", ResponseNamespace:="http://innovaphone.com/pbx")> _
        Public Function UserCall(ByVal user As Integer, ByVal cn As String, ByVal e164 As String, ByVal h323 As String, ByVal reg As Integer, ByVal info() As Info, ByVal rc As Integer, ByVal srce164 As String) As <System.Xml.Serialization.SoapElementAttribute("return")> Integer
            ' The eight values go over the wire positionally in this order, and info travels as an
            ' encoded Info array.
            Dim results() As Object = Me.Invoke("UserCall", New Object() {user, cn, e164, h323, reg, info, rc, srce164})
            Return CType(results(0), Integer)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://innovaphone.com/pbx#UserConnect", RequestNamespace:="http://innovaphone.com/pbx", ResponseNamespace:="http://innovaphone.com/pbx")> _
        Public Sub UserConnect(ByVal [call] As Integer)
            ' No return value; only a fault from the server changes the outcome for the caller.
            Me.Invoke("UserConnect", New Object() {[call]})
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://innovaphone.com/pbx#UserClear", RequestNamespace:="http://innovaphone.com/pbx", ResponseNamespace:="http://innovaphone.com/pbx")> _
        Public Sub UserClear(ByVal [call] As Integer, ByVal cause As Integer, ByVal info() As Info)
            ' Sends the call handle, a cause value and an Info array; nothing is returned.
            Me.Invoke("UserClear", New Object() {[call], cause, info})
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://innovaphone.com/pbx#UserRedirect", RequestNamespace:="http://innovaphone.com/pbx", ResponseNamespace:="http://innovaphone.com/pbx")> _
        Public Function UserRedirect(ByVal [call] As Integer, ByVal cn As String, ByVal e164 As String, ByVal h323 As String, ByVal info() As Info, ByVal rc As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> Boolean
            ' The server's Boolean answer is taken from results(0).
            Dim results() As Object = Me.Invoke("UserRedirect", New Object() {[call], cn, e164, h323, info, rc})
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://innovaphone.com/pbx#FindUser", RequestNamespace:="http://innovaphone.com/pbx", ResponseNamespace:="http://innovaphone.com/pbx")> _
        Public Function FindUser(ByVal v501 As String, ByVal v700 As String, ByVal v800 As String, ByVal vgk As String, ByVal cn As String, ByVal h323 As String, ByVal e164 As String, ByVal count As Integer, ByVal [next] As Integer, ByVal nohide As Boolean) As <System.Xml.Serialization.SoapElementAttribute("return")> UserInfo()
            ' All ten search values are sent in this order, and the reply is cast to a UserInfo
            ' array. Next is bracketed because it is a keyword.
            Dim results() As Object = Me.Invoke("FindUser", New Object() {v501, v700, v800, vgk, cn, h323, e164, count, [next], nohide})
            Return CType(results(0), UserInfo())
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://innovaphone.com/pbx#Poll", RequestNamespace:="http://innovaphone.com/pbx", ResponseNamespace:="http://innovaphone.com/pbx")> _
        Public Function Poll(ByVal session As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> AnyInfo
            ' Blocks the calling thread until the server answers. PollAsync is the non-blocking
            ' form of the same request.
            Dim results() As Object = Me.Invoke("Poll", New Object() {session})
            Return CType(results(0), AnyInfo)
        End Function

        '''<remarks/>
        Public Overloads Sub PollAsync(ByVal session As Integer)
            ' Starts the poll with no user state, so the completion event cannot tell calls apart
            ' by state.
            Me.PollAsync(session, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub PollAsync(ByVal session As Integer, ByVal userState As Object)
            ' The delegate is built only once, so repeated polls share one callback instance.
            If (Me.PollOperationCompleted Is Nothing) Then
                Me.PollOperationCompleted = AddressOf Me.OnPollOperationCompleted
            End If
            ' InvokeAsync returns at once. The completion is posted through the AsyncOperation
            ' captured here, so a poll started on a WinForms UI thread raises PollCompleted on
            ' that thread.
            Me.InvokeAsync("Poll", New Object() {session}, Me.PollOperationCompleted, userState)
        End Sub

        Private Sub OnPollOperationCompleted(ByVal arg As Object)
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, error, cancellation flag and user state are passed on unchanged. A failed
            ' poll does not throw here; it arrives as Error in the event arguments. With no
            ' handler attached, RaiseEvent does nothing.
            RaiseEvent PollCompleted(Me, New PollCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End Sub
    End Class
End Namespace
