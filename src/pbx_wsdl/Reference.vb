' Defines the SOAP-encoded data classes and the asynchronous completion types that the pbx_wsdl
' web service client uses. Classes such as AnyInfo, UserInfo, CallInfo and RegInfo are property
' bags with no logic, and System.Xml.Serialization maps them to and from SOAP-encoded elements in
' the namespace named by their SoapType attributes. They nest through arrays of Info, No and Group
' to form object trees. Each *CompletedEventArgs class holds the outcome of one asynchronous call
' as an object array. Each of its read-only properties first calls RaiseExceptionIfNecessary and
' then casts one fixed slot of that array. The delegates give the handler signatures for those
' completions, and calls without results use the plain AsyncCompletedEventArgs.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pbx_wsdl
    
    ''' <summary>
    ''' Serializable lets runtime formatters copy the private fields, DebuggerStepThrough makes the
    ''' debugger step over these accessors, and SoapType places the type in the XML namespace named
    ''' in the attribute so that SOAP-encoded messages match it. AnyInfo only groups four
    ''' independent arrays, and PollCompletedEventArgs.Result hands one of these objects back as the
    ''' outcome of a poll.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://innovaphone.com/pbx")>  _
    Public Class AnyInfo
        
        ''' <summary>
        ''' Stays Nothing until it is assigned, and when read from a message it is filled only if
        ''' the message carries the matching element. Callers should test for Nothing before looping
        ''' over it, and the same holds for the other three arrays.
        ''' </summary>
        Private userField() As UserInfo
        
        ''' <summary>
        ''' Call records of the same CallInfo type that CallsCompletedEventArgs.Result returns as a
        ''' bare array.
        ''' </summary>
        Private callField() As CallInfo
        
        ''' <summary>
        ''' Registration records, each RegInfo carrying its own nested Info array.
        ''' </summary>
        Private regField() As RegInfo
        
        ''' <summary>
        ''' Generic type and value pairs held at this top level rather than inside a user, call or
        ''' registration record.
        ''' </summary>
        Private infoField() As Info
        
        '''<remarks/>
        Public Property user() As UserInfo()
            Get
                ' Hands back the stored array reference, not a copy, so editing an element through
                ' the result changes what this object will serialize.
                Return Me.userField
            End Get
            Set
                ' Keeps the caller's array as it is, with no copy and no Nothing check, so later
                ' edits the caller makes to that array are seen here too.
                Me.userField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [call]() As CallInfo()
            Get
                Return Me.callField
            End Get
            Set
                Me.callField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property reg() As RegInfo()
            Get
                Return Me.regField
            End Get
            Set
                Me.regField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property info() As Info()
            Get
                ' Same reference rule as user: the returned array is the live field, shared with
                ' whoever set it.
                Return Me.infoField
            End Get
            Set
                Me.infoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://innovaphone.com/pbx")>  _
    Public Class UserInfo
        
        ''' <summary>
        ''' Describes one user. Strings such as cn, dn, e164 and h323 are stored as received,
        ''' without parsing. The Integer and Boolean members are value types that always hold a
        ''' value, so an active, state, channel or alert that was never received reads as False or
        ''' 0. That cannot be told apart from a 0 or False that was actually sent.
        ''' </summary>
        Private guidField As String
        
        ''' <summary>
        ''' Boolean with no matching Specified flag, so it is written on every serialization, and a
        ''' new instance sends False.
        ''' </summary>
        Private activeField As Boolean
        
        ''' <summary>
        ''' Plain Integer whose meaning this class does not check; any value, including a negative
        ''' one, is stored and passed through.
        ''' </summary>
        Private stateField As Integer
        
        ''' <summary>
        ''' channel and alert, like state, are raw Integers that default to 0 and have no range
        ''' check here.
        ''' </summary>
        Private channelField As Integer
        
        Private alertField As Integer
        
        Private cnField As String
        
        Private dnField As String
        
        ''' <summary>
        ''' type is kept as free text, and this class enforces no set of allowed values.
        ''' </summary>
        Private typeField As String
        
        Private e164Field As String
        
        Private h323Field As String
        
        Private domainField As String
        
        ''' <summary>
        ''' Boolean flag next to the h323 string; like active, it defaults to False and is always
        ''' serialized.
        ''' </summary>
        Private h323emailField As Boolean
        
        ''' <summary>
        ''' An array, so several addresses can be held; it is Nothing until it is set or received.
        ''' </summary>
        Private emailField() As String
        
        ''' <summary>
        ''' Reference to a nested Presence object. Nothing means there is no presence block, which
        ''' differs from a Presence whose fields all hold defaults.
        ''' </summary>
        Private presenceField As Presence
        
        Private locField As String
        
        Private nodeField As String
        
        ''' <summary>
        ''' nodenum is a String, not an Integer, so leading zeros or non-digit characters survive a
        ''' round trip unchanged.
        ''' </summary>
        Private nodenumField As String
        
        ''' <summary>
        ''' Backing store for the property named [object]. The brackets there are required because
        ''' Object is a VB keyword, and the member name used for serialization is object.
        ''' </summary>
        Private objectField As String
        
        ''' <summary>
        ''' Value of cfg, which is only sent when cfgFieldSpecified is True.
        ''' </summary>
        Private cfgField As Boolean
        
        ''' <summary>
        ''' Presence marker for cfg. The XML serializer pairs a member named cfgSpecified with cfg:
        ''' when it is False, cfg is left out of the output, and on reading it is set to True only
        ''' if cfg was present. Without this flag a receiver could not tell an unset cfg from False.
        ''' </summary>
        Private cfgFieldSpecified As Boolean
        
        ''' <summary>
        ''' Group memberships, each a Group with its own name and active flag.
        ''' </summary>
        Private groupsField() As Group
        
        ''' <summary>
        ''' Extra type and value records attached to this user.
        ''' </summary>
        Private infoField() As Info
        
        '''<remarks/>
        Public Property guid() As String
            Get
                Return Me.guidField
            End Get
            Set
                ' No setter in this class validates or normalizes its input, so whatever is
                ' assigned is exactly what will be serialized.
                Me.guidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property active() As Boolean
            Get
                Return Me.activeField
            End Get
            Set
                Me.activeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property state() As Integer
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property channel() As Integer
            Get
                Return Me.channelField
            End Get
            Set
                Me.channelField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property alert() As Integer
            Get
                Return Me.alertField
            End Get
            Set
                Me.alertField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cn() As String
            Get
                Return Me.cnField
            End Get
            Set
                Me.cnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dn() As String
            Get
                Return Me.dnField
            End Get
            Set
                Me.dnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property e164() As String
            Get
                Return Me.e164Field
            End Get
            Set
                Me.e164Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property h323() As String
            Get
                Return Me.h323Field
            End Get
            Set
                Me.h323Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property domain() As String
            Get
                Return Me.domainField
            End Get
            Set
                Me.domainField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property h323email() As Boolean
            Get
                Return Me.h323emailField
            End Get
            Set
                Me.h323emailField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property email() As String()
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property presence() As Presence
            Get
                Return Me.presenceField
            End Get
            Set
                Me.presenceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property loc() As String
            Get
                Return Me.locField
            End Get
            Set
                Me.locField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property node() As String
            Get
                Return Me.nodeField
            End Get
            Set
                Me.nodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property nodenum() As String
            Get
                Return Me.nodenumField
            End Get
            Set
                Me.nodenumField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [object]() As String
            Get
                Return Me.objectField
            End Get
            Set
                Me.objectField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cfg() As Boolean
            Get
                Return Me.cfgField
            End Get
            Set
                ' Setting cfg alone does not send it: cfgSpecified must also be True, otherwise
                ' the new value is dropped during serialization. Example: cfg = True with
                ' cfgSpecified = False sends nothing for cfg.
                Me.cfgField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property cfgSpecified() As Boolean
            Get
                Return Me.cfgFieldSpecified
            End Get
            Set
                ' SoapIgnore keeps this flag itself out of the message, so it only controls
                ' whether cfg is written.
                Me.cfgFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property groups() As Group()
            Get
                Return Me.groupsField
            End Get
            Set
                Me.groupsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property info() As Info()
            Get
                Return Me.infoField
            End Get
            Set
                Me.infoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://innovaphone.com/pbx")>  _
    Public Class Presence
        
        ''' <summary>
        ''' PresenceStatus has two members, open and closed, in that order, so an unset status has
        ''' value 0 and is sent as open. It has no Specified flag, so it is always written.
        ''' </summary>
        Private statusField As PresenceStatus
        
        ''' <summary>
        ''' The first member of PresenceActivity is appointment, so a new field holds appointment.
        ''' Several members map to hyphenated wire names such as in-transit through SoapEnum,
        ''' because VB identifiers cannot contain hyphens.
        ''' </summary>
        Private activityField As PresenceActivity
        
        ''' <summary>
        ''' Guards activity: when it is False the activity element is not written, so a Presence
        ''' with only status set is not read as the appointment activity. Example: a new Presence
        ''' with status = closed sends status closed and no activity.
        ''' </summary>
        Private activityFieldSpecified As Boolean
        
        ''' <summary>
        ''' Free-text note, which is Nothing when none was given.
        ''' </summary>
        Private noteField As String
        
        '''<remarks/>
        Public Property status() As PresenceStatus
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property activity() As PresenceActivity
            Get
                Return Me.activityField
            End Get
            Set
                ' Assigning activity does not set activitySpecified; both must be set for the
                ' value to be sent.
                Me.activityField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property activitySpecified() As Boolean
            Get
                Return Me.activityFieldSpecified
            End Get
            Set
                ' The serializer also sets this to True when it reads an activity element, so it
                ' tells readers whether activity holds received data or only its default.
                Me.activityFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property note() As String
            Get
                Return Me.noteField
            End Get
            Set
                Me.noteField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://innovaphone.com/pbx")>  _
    Public Class Device
        
        ''' <summary>
        ''' Hardware entry that DevicesCompletedEventArgs.Result returns as an array; hw and text
        ''' are both plain strings, stored without checks.
        ''' </summary>
        Private hwField As String
        
        Private textField As String
        
        '''<remarks/>
        Public Property hw() As String
            Get
                Return Me.hwField
            End Get
            Set
                Me.hwField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property text() As String
            Get
                Return Me.textField
            End Get
            Set
                Me.textField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://innovaphone.com/pbx")>  _
    Public Class RegInfo
        
        ''' <summary>
        ''' Describes one registration. active defaults to False, and user and reg are Integers that
        ''' default to 0, so a record built in code without them carries 0 in each.
        ''' </summary>
        Private activeField As Boolean
        
        Private userField As Integer
        
        Private regField As Integer
        
        Private hwField As String
        
        ''' <summary>
        ''' soap holds text only; nothing in this class interprets it.
        ''' </summary>
        Private soapField As String
        
        ''' <summary>
        ''' Extra type and value records for this registration, Nothing when none are present.
        ''' </summary>
        Private infoField() As Info
        
        '''<remarks/>
        Public Property active() As Boolean
            Get
                Return Me.activeField
            End Get
            Set
                Me.activeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property user() As Integer
            Get
                Return Me.userField
            End Get
            Set
                Me.userField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property reg() As Integer
            Get
                Return Me.regField
            End Get
            Set
                Me.regField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property hw() As String
            Get
                Return Me.hwField
            End Get
            Set
                Me.hwField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property soap() As String
            Get
                Return Me.soapField
            End Get
            Set
                Me.soapField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property info() As Info()
            Get
                Return Me.infoField
            End Get
            Set
                Me.infoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://innovaphone.com/pbx")>  _
    Public Class Info
        
        ''' <summary>
        ''' Generic typed value made of a type tag and two value slots, one Integer and one String.
        ''' Because vali is a value type it is always present and reads 0 when not received, while
        ''' vals can be Nothing. The class itself does not decide which slot the type tag refers to.
        ''' </summary>
        Private typeField As String
        
        Private valiField As Integer
        
        Private valsField As String
        
        '''<remarks/>
        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vali() As Integer
            Get
                Return Me.valiField
            End Get
            Set
                Me.valiField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vals() As String
            Get
                Return Me.valsField
            End Get
            Set
                Me.valsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://innovaphone.com/pbx")>  _
    Public Class No
        
        ''' <summary>
        ''' Describes one number entry of a call with the same cn, dn, e164 and h323 string members
        ''' as UserInfo, plus a type tag. CallInfo holds these entries in its No array.
        ''' </summary>
        Private typeField As String
        
        Private cnField As String
        
        Private dnField As String
        
        Private e164Field As String
        
        Private h323Field As String
        
        '''<remarks/>
        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cn() As String
            Get
                Return Me.cnField
            End Get
            Set
                Me.cnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dn() As String
            Get
                Return Me.dnField
            End Get
            Set
                Me.dnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property e164() As String
            Get
                Return Me.e164Field
            End Get
            Set
                Me.e164Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property h323() As String
            Get
                Return Me.h323Field
            End Get
            Set
                Me.h323Field = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://innovaphone.com/pbx")>  _
    Public Class CallInfo
        
        ''' <summary>
        ''' Describes one call. user, call and reg are Integers that default to 0, and state and
        ''' active follow the same value-type rules as in UserInfo.
        ''' </summary>
        Private userField As Integer
        
        Private callField As Integer
        
        Private regField As Integer
        
        Private activeField As Boolean
        
        Private stateField As Integer
        
        ''' <summary>
        ''' Array of No entries for this call. The property that exposes it is also named No, so
        ''' that is the element name used in the message.
        ''' </summary>
        Private noField() As No
        
        ''' <summary>
        ''' msg is free text and is Nothing when not supplied.
        ''' </summary>
        Private msgField As String
        
        Private infoField() As Info
        
        '''<remarks/>
        Public Property user() As Integer
            Get
                Return Me.userField
            End Get
            Set
                Me.userField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [call]() As Integer
            Get
                Return Me.callField
            End Get
            Set
                Me.callField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property reg() As Integer
            Get
                Return Me.regField
            End Get
            Set
                Me.regField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property active() As Boolean
            Get
                Return Me.activeField
            End Get
            Set
                Me.activeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property state() As Integer
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property No() As No()
            Get
                ' Returns the live array, so changes made to its elements alter this call record
                ' directly.
                Return Me.noField
            End Get
            Set
                Me.noField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property info() As Info()
            Get
                Return Me.infoField
            End Get
            Set
                Me.infoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://innovaphone.com/pbx")>  _
    Public Class Group
        
        ''' <summary>
        ''' Names one group and whether the membership is active; UserInfo.groups holds these.
        ''' </summary>
        Private groupField As String
        
        Private activeField As Boolean
        
        '''<remarks/>
        Public Property group() As String
            Get
                Return Me.groupField
            End Get
            Set
                Me.groupField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property active() As Boolean
            Get
                Return Me.activeField
            End Get
            Set
                Me.activeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VersionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Outcome slots of the Version call in a fixed order: 0 Result, 1 GatekeeperID, 2
        ''' Location, 3 FirmwareVersion, 4 SerialNumber. Each property below reads its slot by
        ''' index.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly builds these arguments. The array is stored by
        ''' reference, not copied, and its length is not checked here; a short array only fails when
        ''' a property reads a slot beyond its end.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps exception, cancelled and userState and exposes them as Error,
            ' Cancelled and UserState. RaiseExceptionIfNecessary relies on the first two.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Throws before any slot is read: a TargetInvocationException wrapping Error when
                ' the call failed, or an InvalidOperationException when it was cancelled. In those
                ' cases results can be Nothing or partial without causing an index error.
                Me.RaiseExceptionIfNecessary
                ' CType on an Object slot uses VB runtime conversion: a boxed Integer unboxes,
                ' Nothing becomes 0, and a numeric string such as "3" converts to 3. Other content
                ' throws InvalidCastException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property GatekeeperID() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 1. CType to String leaves Nothing as Nothing. With a results array of
                ' length 2 this property works, while Location, which reads slot 2, throws
                ' IndexOutOfRangeException.
                Return CType(Me.results(1),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Location() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property FirmwareVersion() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 3, so results must hold at least 4 items.
                Return CType(Me.results(3),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property SerialNumber() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 4, the last one, so reading every property needs an array of at least 5
                ' items.
                Return CType(Me.results(4),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EchoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same pattern as above with a single slot: results(0) holds the Integer result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: results = {7} gives Result 7, and results = {Nothing} gives 0 through
                ' VB conversion rather than an exception.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AdminCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' String slot, so Nothing passes through unchanged and callers must handle a
                ' Nothing result.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InitializeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two slots: 0 for Result and 1 for key.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property key() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: results = {0, 42} gives Result 0 and key 42. Both values are Integers,
                ' so filling the two slots in the other order would silently swap them.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PollCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As AnyInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' CType to a class type does no value conversion: the slot must hold an AnyInfo or
                ' Nothing, otherwise InvalidCastException is thrown. Nothing is returned as it is.
                Return CType(Me.results(0),AnyInfo)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LicenseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Like every constructor in these argument classes, it only forwards the three base values
        ''' and keeps the array; it does no work of its own.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the String in slot 0, or Nothing if the slot is Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DevicesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Device()
            Get
                Me.RaiseExceptionIfNecessary
                ' The slot must hold a Device() or Nothing. An Object() array that happens to
                ' contain Device items does not convert and throws InvalidCastException.
                Return CType(Me.results(0),Device())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CallsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As CallInfo()
            Get
                Me.RaiseExceptionIfNecessary
                ' Same rule as Devices: the slot must hold a CallInfo() or Nothing.
                Return CType(Me.results(0),CallInfo())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UserInitializeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Integer slot converted like the others, so a Nothing slot reads as 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UserCallCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UserPickupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UserRedirectCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Boolean slot: VB conversion turns Nothing into False and any nonzero number into
                ' True, so a missing value reads as False instead of failing.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UserRerouteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UserParkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Integer result in slot 0, read only after the error and cancellation checks.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UserMessageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UserLocalNumCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' String result, which may be Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UserFindDestinationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two slots of different types: 0 is the Boolean Result and 1 the UserInfo returned as
        ''' user1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property user1() As UserInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: results = {True, u} returns u, while results = {False, Nothing} returns
                ' Nothing here, so test for Nothing before using user1.
                Return CType(Me.results(1),UserInfo)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FindUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As UserInfo()
            Get
                Me.RaiseExceptionIfNecessary
                ' Array of UserInfo that may be Nothing or empty; each element is a full UserInfo
                ' with its own nested arrays.
                Return CType(Me.results(0),UserInfo())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UserLicenseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Boolean result converted the same way as in UserRedirect, so Nothing reads as
                ' False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetPresenceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Integer result in slot 0; a Nothing slot reads as 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LocationUrlCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' String result, which is Nothing when the slot holds Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub AdminCompletedEventHandler(ByVal sender As Object, ByVal e As AdminCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub CallsCompletedEventHandler(ByVal sender As Object, ByVal e As CallsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub DevicesCompletedEventHandler(ByVal sender As Object, ByVal e As DevicesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub EchoCompletedEventHandler(ByVal sender As Object, ByVal e As EchoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub EndCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub FindUserCompletedEventHandler(ByVal sender As Object, ByVal e As FindUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub InitializeCompletedEventHandler(ByVal sender As Object, ByVal e As InitializeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub LicenseCompletedEventHandler(ByVal sender As Object, ByVal e As LicenseCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub LocationUrlCompletedEventHandler(ByVal sender As Object, ByVal e As LocationUrlCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub PollCompletedEventHandler(ByVal sender As Object, ByVal e As PollCompletedEventArgs)
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://innovaphone.com/pbx")>  _
    Public Enum PresenceActivity
        
        '''<remarks/>
        appointment
        
        '''<remarks/>
        away
        
        '''<remarks/>
        breakfast
        
        '''<remarks/>
        busy
        
        '''<remarks/>
        dinner
        
        '''<remarks/>
        holiday
        
        '''<remarks/>
        <System.Xml.Serialization.SoapEnumAttribute("in-transit")>  _
        intransit
        
        '''<remarks/>
        <System.Xml.Serialization.SoapEnumAttribute("looking-for-work")>  _
        lookingforwork
        
        '''<remarks/>
        lunch
        
        '''<remarks/>
        meal
        
        '''<remarks/>
        meeting
        
        '''<remarks/>
        <System.Xml.Serialization.SoapEnumAttribute("on-the-phone")>  _
        onthephone
        
        '''<remarks/>
        other
        
        '''<remarks/>
        performance
        
        '''<remarks/>
        <System.Xml.Serialization.SoapEnumAttribute("permanent-absence")>  _
        permanentabsence
        
        '''<remarks/>
        playing
        
        '''<remarks/>
        presentation
        
        '''<remarks/>
        shopping
        
        '''<remarks/>
        sleeping
        
        '''<remarks/>
        spectator
        
        '''<remarks/>
        steering
        
        '''<remarks/>
        travel
        
        '''<remarks/>
        tv
        
        '''<remarks/>
        unknown
        
        '''<remarks/>
        vacation
        
        '''<remarks/>
        working
        
        '''<remarks/>
        worship
        
        '''<remarks/>
        dnd
    End Enum
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://innovaphone.com/pbx")>  _
    Public Enum PresenceStatus
        
        '''<remarks/>
        open
        
        '''<remarks/>
        closed
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub SetPresenceCompletedEventHandler(ByVal sender As Object, ByVal e As SetPresenceCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub UserCallCompletedEventHandler(ByVal sender As Object, ByVal e As UserCallCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub UserClearCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub UserConnectCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub UserCtCompleteCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub UserDTMFCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
End Namespace
