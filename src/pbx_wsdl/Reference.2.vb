' Declares the handler signatures for the completion events of the asynchronous calls in the
' pbx_wsdl namespace, one delegate per operation, each taking the sender and an event-arguments
' object. Operations whose delegate takes the base System.ComponentModel.AsyncCompletedEventArgs
' report only how the call ended. Operations with their own CompletedEventArgs type hand the
' handler a call-specific argument object instead. Handlers attached to an event must match its
' delegate's signature.
Option Strict On
Option Explicit On


Namespace pbx_wsdl
    
    ''' <summary>
    ''' A handler here receives only AsyncCompletedEventArgs, so it learns of failure through Error
    ''' and of cancellation through Cancelled, and can tell overlapping calls apart through
    ''' UserState; there is no call-specific result to read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub UserEndCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' The second parameter is a call-specific type rather than the base arguments class, so
    ''' handlers attached here get that type directly, without a cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub UserFindDestinationCompletedEventHandler(ByVal sender As Object, ByVal e As UserFindDestinationCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub UserHoldCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub UserInfoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Same pattern as above, using UserInitializeCompletedEventArgs as the second parameter type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub UserInitializeCompletedEventHandler(ByVal sender As Object, ByVal e As UserInitializeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub UserLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As UserLicenseCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub UserLocalNumCompletedEventHandler(ByVal sender As Object, ByVal e As UserLocalNumCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub UserMediaTransferCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub UserMessageCompletedEventHandler(ByVal sender As Object, ByVal e As UserMessageCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub UserParkCompletedEventHandler(ByVal sender As Object, ByVal e As UserParkCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub UserPickupCompletedEventHandler(ByVal sender As Object, ByVal e As UserPickupCompletedEventArgs)
    
    ''' <summary>
    ''' Like the UserEnd, UserHold and UserInfo delegates, this one passes only the base arguments
    ''' class, so its handler sees completion state but no returned value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub UserRcCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub UserRedirectCompletedEventHandler(ByVal sender As Object, ByVal e As UserRedirectCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub UserRerouteCompletedEventHandler(ByVal sender As Object, ByVal e As UserRerouteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub UserRetrieveCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub UserTransferCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub UserUUICompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Changing a parameter type on any delegate here stops existing handlers from attaching to the
    ''' matching event until their signatures are changed to match.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub VersionCompletedEventHandler(ByVal sender As Object, ByVal e As VersionCompletedEventArgs)
    
End Namespace
