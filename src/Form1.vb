' Declares the state of the Form1 window and nothing else. It holds controls in WithEvents fields
' so that Handles clauses can attach to their events, along with timers, a BackgroundWorker, TCP
' client, listener and stream fields, and many Shared and instance fields for settings, counters,
' arrays and flags. Shared fields exist once for the whole process and can be reached as
' Form1.Name without a form instance, while instance fields belong to each Form1 object. No field
' has an initializer, so every value starts at its type default: Nothing for strings, arrays and
' objects, 0 for numbers, False for Booleans. Two user32 functions are imported to find a
' top-level window and bring it to the front.
Imports System.Net, System.Text, System.IO, System.Threading, System.Net.Mail, System.Web.Services
Imports iQM.RCopy.RingCentralService.RingCentralOud
Imports System.Net.Sockets, System.Net.NetworkInformation
Imports System.Collections.Generic
Imports System.Globalization
Imports System.Drawing
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typed as the IContainer interface and Nothing until assigned, so any code that disposes it
    ''' has to check for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    '**************
    Friend WithEvents SekTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' A Windows Forms Timer raises Tick through the UI message loop, so its Handles-bound handler
    ''' runs on the UI thread. A long handler blocks painting and input, and ticks never overlap
    ''' unless the handler pumps messages itself.
    ''' </summary>
    Friend WithEvents LinkCheck As System.Windows.Forms.Timer
    ''' <summary>
    ''' Labels and text boxes are ordinary WinForms controls. Their Text may only be read or set
    ''' from the thread that created them; other threads must go through Invoke or BeginInvoke.
    ''' </summary>
    Friend WithEvents TCPid As System.Windows.Forms.Label
    ''' <summary>
    ''' Declaring a Button WithEvents lets any method with a Handles Csetup.Click clause receive its
    ''' clicks. Assigning a different Button to the field detaches those handlers from the old
    ''' control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Csetup As System.Windows.Forms.Button
    Friend WithEvents TCPerror As System.Windows.Forms.Label
    Friend WithEvents TC01S As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TC01M As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CW01 As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CA01 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' AH06 is a GroupBox, while AH06AA, AH06AWS and the other AH06-prefixed fields are text boxes.
    ''' The shared prefix is only naming, because nesting comes from each container's Controls
    ''' collection, not from field names.
    ''' </summary>
    Friend WithEvents AH06 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents AH06AA As System.Windows.Forms.TextBox
    Friend WithEvents Panel56 As System.Windows.Forms.Panel
    Friend WithEvents AH06AWS As System.Windows.Forms.TextBox
    Friend WithEvents AH06AWM As System.Windows.Forms.TextBox
    Friend WithEvents TextBox94 As System.Windows.Forms.TextBox
    Friend WithEvents Panel57 As System.Windows.Forms.Panel
    Friend WithEvents AH06PWS As System.Windows.Forms.TextBox
    Friend WithEvents AH06PWM As System.Windows.Forms.TextBox
    Friend WithEvents TextBox97 As System.Windows.Forms.TextBox
    Friend WithEvents Label_calls As System.Windows.Forms.Label
    Friend WithEvents ResetButt As System.Windows.Forms.Button
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents AH06TC As System.Windows.Forms.TextBox
    Friend WithEvents Panel58 As System.Windows.Forms.Panel
    Friend WithEvents AH06TA As System.Windows.Forms.TextBox
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents AH06TWD As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents AH06TWM As System.Windows.Forms.TextBox
    Friend WithEvents AH06TWH As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents AH06TWS As System.Windows.Forms.TextBox
    Friend WithEvents Label_aban As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents THWarm As System.Windows.Forms.Button
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Panel76 As System.Windows.Forms.Panel
    ''' <summary>
    ''' TextBox.Text is always a String, so numeric use needs parsing. Integer.Parse throws
    ''' FormatException on empty or non-numeric text, where Integer.TryParse returns False instead.
    ''' </summary>
    Friend WithEvents THWAC As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents THWWSet As System.Windows.Forms.TextBox
    Friend WithEvents THWlast As System.Windows.Forms.Label
    Friend WithEvents WP01set As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents THAASet As System.Windows.Forms.TextBox
    Friend WithEvents Panel78 As System.Windows.Forms.Panel
    Friend WithEvents THAAC As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents THAlast As System.Windows.Forms.Label
    Friend WithEvents THAarm As System.Windows.Forms.Button
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents THCASet As System.Windows.Forms.TextBox
    Friend WithEvents Panel77 As System.Windows.Forms.Panel
    Friend WithEvents THCAC As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents THClast As System.Windows.Forms.Label
    Friend WithEvents THCarm As System.Windows.Forms.Button
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents THAWSet As System.Windows.Forms.TextBox
    Friend WithEvents THWCSet As System.Windows.Forms.TextBox
    Friend WithEvents QMexit As System.Windows.Forms.Button
    Friend WithEvents LogONOFF As System.Windows.Forms.Button
    Friend WithEvents Panel79 As System.Windows.Forms.Panel
    Friend WithEvents UPTd As System.Windows.Forms.TextBox
    Friend WithEvents UPTh As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents UPTm As System.Windows.Forms.TextBox
    Friend WithEvents UPTs As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' One ToolTip component can serve many controls; each control's tip text is set by calling
    ''' SetToolTip on this single instance.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Mute As System.Windows.Forms.Button
    Friend WithEvents Panel80 As System.Windows.Forms.Panel
    Friend WithEvents Panel81 As System.Windows.Forms.Panel
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents AG02 As System.Windows.Forms.TextBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents NrAgent As System.Windows.Forms.Label
    Friend WithEvents AG01 As System.Windows.Forms.TextBox
    Friend WithEvents Panel82 As System.Windows.Forms.Panel
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents AG03 As System.Windows.Forms.TextBox
    Friend WithEvents Panel83 As System.Windows.Forms.Panel
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents AG04 As System.Windows.Forms.TextBox
    Friend WithEvents Panel84 As System.Windows.Forms.Panel
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents AG05 As System.Windows.Forms.TextBox
    Friend WithEvents Panel85 As System.Windows.Forms.Panel
    Friend WithEvents AC06 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents AG06 As System.Windows.Forms.TextBox
    Friend WithEvents THWAset As System.Windows.Forms.TextBox
    Friend WithEvents WP01BUGWR As System.Windows.Forms.Button
    Friend WithEvents WP01INWRU As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label_average As System.Windows.Forms.Label
    Friend WithEvents Label_Peak As System.Windows.Forms.Label
    Friend WithEvents Label_WT As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The fields ending in Dummy use the same Label type as the visible labels. Whether any of
    ''' them shows on screen depends on its Visible property, not on this declaration.
    ''' </summary>
    Friend WithEvents SetDummy As System.Windows.Forms.Label
    Friend WithEvents ArmDummy As System.Windows.Forms.Label
    Friend WithEvents AlarmDummy As System.Windows.Forms.Label
    Friend WithEvents OnDummy As System.Windows.Forms.Label
    Friend WithEvents OffDummy As System.Windows.Forms.Label
    Friend WithEvents MinDummy As System.Windows.Forms.Label
    Friend WithEvents MaxDummy As System.Windows.Forms.Label
    Friend WithEvents LogonDummy As System.Windows.Forms.Label
    Friend WithEvents LogoffDummy As System.Windows.Forms.Label
    Friend WithEvents FromResetDummy As System.Windows.Forms.Label
    Friend WithEvents TTDummy As System.Windows.Forms.Label
    Friend WithEvents TToff As System.Windows.Forms.Label
    Friend WithEvents CloseDummy As System.Windows.Forms.Label
    Friend WithEvents Vorsicht As System.Windows.Forms.PictureBox
    Friend WithEvents AgShow As System.Windows.Forms.Button
    Friend WithEvents YesDummy As System.Windows.Forms.Label
    Friend WithEvents NoDummy As System.Windows.Forms.Label
    Friend WithEvents FreiDummy As System.Windows.Forms.Label
    ''' <summary>
    ''' A ListBox's Items collection is tied to the UI thread. Code running on bgw or on a Mastert
    ''' thread that adds or removes items must marshal through Invoke, or WinForms raises a
    ''' cross-thread exception when those checks are enabled.
    ''' </summary>
    Friend WithEvents JobBuffer As System.Windows.Forms.ListBox
    Friend WithEvents LabPW As System.Windows.Forms.Label
    ''' <summary>
    ''' Whether typed characters are masked depends on PasswordChar or UseSystemPasswordChar, not on
    ''' the field type.
    ''' </summary>
    Friend WithEvents EnterPW As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents CW02 As System.Windows.Forms.TextBox
    Friend WithEvents Panel91 As System.Windows.Forms.Panel
    Friend WithEvents AH06AAS As System.Windows.Forms.TextBox
    Friend WithEvents AH06AAM As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents Ueberschrift As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Startup As System.Windows.Forms.Label
    Friend WithEvents DumpStat As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel95 As System.Windows.Forms.Panel
    Friend WithEvents M15CI As System.Windows.Forms.TextBox
    Friend WithEvents Panel97 As System.Windows.Forms.Panel
    Friend WithEvents M15AL As System.Windows.Forms.TextBox
    Friend WithEvents Panel98 As System.Windows.Forms.Panel
    Friend WithEvents M15CA As System.Windows.Forms.TextBox
    Friend WithEvents Panel99 As System.Windows.Forms.Panel
    Friend WithEvents M15CO As System.Windows.Forms.TextBox
    Friend WithEvents Panel100 As System.Windows.Forms.Panel
    Friend WithEvents M15H As System.Windows.Forms.TextBox
    Friend WithEvents M15M As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents DumpWQ As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents LstHour As System.Windows.Forms.Button
    Friend WithEvents StandbyActive As System.Windows.Forms.PictureBox
    Friend WithEvents StandbyLabel As System.Windows.Forms.Label
    Friend WithEvents AGPhoneNR As System.Windows.Forms.PictureBox
    Friend WithEvents Panel96 As System.Windows.Forms.Panel
    Friend WithEvents AH06AC As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Pannelxx1 As System.Windows.Forms.Panel
    Friend WithEvents AH06PC As System.Windows.Forms.TextBox
    Friend WithEvents Panel53 As System.Windows.Forms.Panel
    Friend WithEvents AH06PA As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents AH04 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    Friend WithEvents AH04PA As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel54 As System.Windows.Forms.Panel
    Friend WithEvents AH04PC As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents AH07AA As System.Windows.Forms.TextBox
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents AH07AWS As System.Windows.Forms.TextBox
    Friend WithEvents AH07AWM As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents AH07PWS As System.Windows.Forms.TextBox
    Friend WithEvents AH07PWM As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents AH08 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox49 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox50 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents AH08PA As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox51 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents AH08PC As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox52 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox53 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox54 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents AH08AC As System.Windows.Forms.TextBox
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents AH08AAS As System.Windows.Forms.TextBox
    Friend WithEvents AH08AAM As System.Windows.Forms.TextBox
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents AH08TA As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel38 As System.Windows.Forms.Panel
    Friend WithEvents AH08TC As System.Windows.Forms.TextBox
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents AH08TWD As System.Windows.Forms.TextBox
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents AH08TWM As System.Windows.Forms.TextBox
    Friend WithEvents AH08TWH As System.Windows.Forms.TextBox
    Friend WithEvents TextBox76 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox77 As System.Windows.Forms.TextBox
    Friend WithEvents AH08TWS As System.Windows.Forms.TextBox
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents AH08AA As System.Windows.Forms.TextBox
    Friend WithEvents Panel87 As System.Windows.Forms.Panel
    Friend WithEvents AH08AWS As System.Windows.Forms.TextBox
    Friend WithEvents AH08AWM As System.Windows.Forms.TextBox
    Friend WithEvents TextBox89 As System.Windows.Forms.TextBox
    Friend WithEvents Panel88 As System.Windows.Forms.Panel
    Friend WithEvents AH08PWS As System.Windows.Forms.TextBox
    Friend WithEvents AH08PWM As System.Windows.Forms.TextBox
    Friend WithEvents TextBox95 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox55 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox56 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox57 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox58 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox59 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox60 As System.Windows.Forms.PictureBox
    Friend WithEvents Help_WT As System.Windows.Forms.Label
    Friend WithEvents Help_Calls As System.Windows.Forms.Label
    Friend WithEvents Help_Aban As System.Windows.Forms.Label
    Friend WithEvents Help_Total As System.Windows.Forms.Label
    Friend WithEvents Help_Peak As System.Windows.Forms.Label
    Friend WithEvents Help_Aver As System.Windows.Forms.Label
    Friend WithEvents CFpicture As System.Windows.Forms.PictureBox
    Friend WithEvents CFPanel As System.Windows.Forms.Panel
    Friend WithEvents CFCNT As System.Windows.Forms.TextBox
    Friend WithEvents AGpannel As System.Windows.Forms.Panel
    Friend WithEvents AGCNT As System.Windows.Forms.TextBox
    Friend WithEvents IVRpannel As System.Windows.Forms.Panel
    Friend WithEvents IVRSCNT As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox61 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A Windows Forms Timer fires only after Enabled is True or Start is called. Interval is in
    ''' milliseconds, so an Interval of 1000 gives about one Tick per second.
    ''' </summary>
    Friend WithEvents BKGTimer As System.Windows.Forms.Timer
    Friend WithEvents LastSave As System.Windows.Forms.Label
    Friend WithEvents FromReset As System.Windows.Forms.Label
    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    Friend WithEvents M15TH As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents M15WA As System.Windows.Forms.TextBox
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents M15WP As System.Windows.Forms.TextBox
    Friend WithEvents Panel991 As System.Windows.Forms.Panel
    Friend WithEvents M15sek As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' PictureBox does not dispose an Image that is assigned to it. Replacing Image repeatedly
    ''' without disposing the old one keeps each earlier bitmap alive until it is collected.
    ''' </summary>
    Friend WithEvents PartialQ As System.Windows.Forms.PictureBox
    Friend WithEvents RepFehler As System.Windows.Forms.Label
    Friend WithEvents Achtung As System.Windows.Forms.Button
    ''' <summary>
    ''' The WebBrowser control hosts an ActiveX browser and works only on an STA thread, so it must
    ''' be created and driven from the UI thread.
    ''' </summary>
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Panel59 As System.Windows.Forms.Panel
    Friend WithEvents GR01 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    ''' <summary>
    ''' A BackgroundWorker runs DoWork on a thread-pool thread, where controls must not be touched.
    ''' ProgressChanged and RunWorkerCompleted return to the UI thread when RunWorkerAsync was
    ''' called from it. Calling RunWorkerAsync while IsBusy is True throws
    ''' InvalidOperationException.
    ''' </summary>
    Friend WithEvents bgw As System.ComponentModel.BackgroundWorker
    Friend WithEvents WebbrLDAP As System.Windows.Forms.Button
    ''' <summary>
    ''' Like JobBuffer, MasterBuffer and MasterArbeitsbuffer are ListBox controls. Their Items are
    ''' bound to the UI thread, and their contents go away when the form is disposed.
    ''' </summary>
    Friend WithEvents MasterBuffer As System.Windows.Forms.ListBox
    Friend WithEvents MasterTimer As System.Windows.Forms.Timer
    Friend WithEvents PBXstatus As System.Windows.Forms.Label
    Friend WithEvents MasterArbeitsbuffer As System.Windows.Forms.ListBox
    Friend WithEvents GR02 As System.Windows.Forms.TextBox
    Friend WithEvents WU2ndQ As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CA02 As System.Windows.Forms.TextBox
    Friend WithEvents RGR As System.Windows.Forms.TextBox
    Friend WithEvents Panel62 As System.Windows.Forms.Panel
    Friend WithEvents M15AO As System.Windows.Forms.TextBox
    Friend WithEvents VersionLab As System.Windows.Forms.Label
    Friend WithEvents ClearCamp As System.Windows.Forms.Button
    Friend WithEvents Agport As System.Windows.Forms.Label
    '************
    Dim pbxTimer As myPBX 'all events pbx

    ''' <summary>
    ''' Shared, so a single value serves every Form1 instance, and any class can read or change it
    ''' as Form1.httpUser. No locking is declared, so a write from one thread is simply visible to
    ''' all others.
    ''' </summary>
    Public Shared httpUser As String
    Public Shared httpPw As String
    ''' <summary>
    ''' Same String pair shape as httpUser and httpPw. Both start as Nothing, so calling a method
    ''' such as Trim on either before assignment throws NullReferenceException.
    ''' </summary>
    Public Shared StbhttpUser As String
    Public Shared StbhttpPw As String

    Public Shared pbxUser As String
    Public Shared ipbxUser As String
    Public Shared pbxUrl As String
    Public Shared PingPBX As String
    Public Shared PingStbPBX As String
    Public Shared PingEmail As String

    ''' <summary>
    ''' Shared Booleans such as StandbyPBX and WorkonSTBY start False and keep one value for the
    ''' whole process.
    ''' </summary>
    Public Shared StandbyPBX As Boolean
    Public Shared WorkonSTBY As Boolean

    ''' <summary>
    ''' Starts at 0; as a Shared Integer, each increment from any instance or thread affects the
    ''' same single counter.
    ''' </summary>
    Public Shared ConRetry As Integer

    Public Shared SchirmMaxX As Integer
    Public Shared SchirmMaxY As Integer
    ''' <summary>
    ''' AGsCNT is an instance field, so each Form1 object has its own count, unlike the Shared
    ''' fields above it.
    ''' </summary>
    Public AGsCNT As Integer
    ''' <summary>
    ''' A two-dimensional String array with no bounds, so it is Nothing until ReDim. ReDim Preserve
    ''' may only change the last dimension: growing AGsend(4, 2) to AGsend(4, 6) keeps the data,
    ''' while changing the first bound to 9 raises a run-time error.
    ''' </summary>
    Public AGsend(,) As String

    Public Shared QueueUser As String
    Public Shared SWQQueueUser As String
    Public Shared SWQGroup As String

    Public Shared ConferenceUser As String
    Public Shared DataLoaded As Boolean

    ''' <summary>
    ''' Four separate Shared Integers, each starting at 0. Nothing in the declarations ties them
    ''' together, so keeping them consistent falls to the code that writes them.
    ''' </summary>
    Public Shared DeltaS As Integer
    Public Shared DeltaM As Integer
    Public Shared DeltaH As Integer
    Public Shared DeltaD As Integer
    Public Shared Debugmode As Boolean

    Public Shared THWWs As Integer
    Public Shared THWAs As Integer
    Public Shared THCWs As Integer
    Public Shared THCAs As Integer
    Public Shared THAWs As Integer
    Public Shared THAAs As Integer

    ''' <summary>
    ''' One As clause covers all three names, so Edition, Version and Build are all String.
    ''' </summary>
    Public Edition, Version, Build As String ' Software
    Public Shared RegWoerter As Integer   ' Historystart wieviel muss springen
    Public Shared NowSekunde As Integer   ' coursecontrol
    Public In01Loop As Boolean

    Public Echoresult As Long 'alive checknetz
    Public Echocheck As Boolean 'alive checknetz
    Public RcalSys As Boolean 'recursive calls ChangeSet

    ''' <summary>
    ''' All three are Long, a 64-bit signed integer, so values above Integer.MaxValue
    ''' (2,147,483,647) fit without overflow.
    ''' </summary>
    Public pbxKey, pbxSession, pbxUserId As Long
    ''' <summary>
    ''' A one-dimensional array declared without a size is Nothing until ReDim or assignment, so
    ''' reading QueueGroup.Length before then throws NullReferenceException. After ReDim
    ''' QueueGroup(3) it holds four elements, indexes 0 through 3, because VB bounds are inclusive.
    ''' </summary>
    Public QueueGroup() As String
    Public ConfGroup() As String 'Discoboxen
    ''' <summary>
    ''' The single trailing As String makes ChrSep, LogDir, pbxhanl and Stbpbxhanl all String.
    ''' </summary>
    Public ChrSep, LogDir, pbxhanl, Stbpbxhanl As String

    Public DemoMode As Boolean
    Public DemoCntDown As Integer
    Public PCP As Integer
    Public AgentCNT As Integer
    Public DynaSearch() As String
    Public GenWRUP As Integer
    Public lenUser As Integer
    Public GenOVR As Boolean
    ''' <summary>
    ''' Has no As clause, so its type is Object, and member calls or comparisons on it are resolved
    ''' late, at run time.
    ''' </summary>
    Public PrimaryGroup
    Public Pfad As String 'Common FileAppData\....
    Public emailBuffer(,) As String
    Public emailReady As Boolean
    Public emailToSend As Boolean

    Public AgentNews As Boolean

    ''' <summary>
    ''' Dim at class level makes a field Private, so dynp and ActualRec are visible only inside
    ''' Form1, unlike the Public fields around them.
    ''' </summary>
    Dim dynp As Integer
    Dim ActualRec As String

    Public tTick As Integer
    Public CFtick As Integer

    Public Synch As Boolean
    Public ConfBrige As Long
    Public BCname As String
    Public AgSprache() As String
    Public GroupName As String

    ''' <summary>
    ''' The reader and writer wrap a NetworkStream. Disposing either one also closes the stream
    ''' beneath it unless it was built with leaveOpen. A StreamWriter buffers text, so nothing is
    ''' sent until Flush is called or AutoFlush is True.
    ''' </summary>
    Dim stream As NetworkStream
    Dim streamw As StreamWriter
    Dim streamr As StreamReader
    ''' <summary>
    ''' Closing a TcpClient also closes the NetworkStream obtained from its GetStream, so any reader
    ''' or writer wrapping that stream stops working.
    ''' </summary>
    Dim client As TcpClient
    Dim nick As String
    Dim StartupTCP As Boolean

    ''' <summary>
    ''' A Thread field only holds a reference; the thread does nothing until Start is called. With
    ''' IsBackground False, a started thread keeps the process alive after the form closes.
    ''' </summary>
    Dim mainthread As System.Threading.Thread
    ''' <summary>
    ''' A TcpListener accepts connections only after Start, and AcceptTcpClient blocks until a
    ''' client connects, so calling it on the UI thread freezes the form. Calling Stop makes a
    ''' blocked accept throw SocketException.
    ''' </summary>
    Dim server As TcpListener
    ''' <summary>
    ''' Valid TCP ports run from 0 to 65535, and binding to port 0 asks the system for any free
    ''' port.
    ''' </summary>
    Dim IPport As Integer
    ''' <summary>
    ''' List(Of T) has no internal locking. Adding or removing entries from several threads at once
    ''' needs a shared lock, and a For Each over the list throws InvalidOperationException if the
    ''' list changes during the loop.
    ''' </summary>
    Dim list As List(Of Connection)
    ''' <summary>
    ''' An IPEndPoint pairs an address with a port; ipendpoint and client_ipendpoint are separate
    ''' objects, so either can change without the other.
    ''' </summary>
    Dim ipendpoint As IPEndPoint
    Dim client_ipendpoint As IPEndPoint

    ''' <summary>
    ''' Two-dimensional like AGsend, so it is Nothing until ReDim, and only its last dimension can
    ''' grow under ReDim Preserve.
    ''' </summary>
    Public Agent(,) As String
    Public Q_list_Name(,) As String
    ''' <summary>
    ''' Three-dimensional Integer array. ReDim Q_list_Call(2, 3, 4) creates 3 × 4 × 5 = 60 elements,
    ''' because each upper bound is inclusive, and all of them start at 0.
    ''' </summary>
    Public Q_list_Call(,,) As Integer
    Public Q_list_Cnt(,) As Integer
    Public SupCalls() As Integer

    ''' <summary>
    ''' Long elements, so each counter can pass 2,147,483,647 without overflow, but the array is
    ''' Nothing until sized.
    ''' </summary>
    Public Ccnt() As Long

    Public Supervisor As Boolean
    ''' <summary>
    ''' Each of these declaration lists ends in a single As String, so every name in it is a String
    ''' that starts as Nothing.
    ''' </summary>
    Public XSA1, XSB1, XSE1, XSH1, XSN1, XSP1, XSQ1 As String
    Public XSA2, XSB2, XSC2, XSD2, XSE2, XSF2, XSG2, XSK2, XSL2, XSM2, XSN2, XSO2, XSQ2 As String
    Public XSB3, XSE3, XSI3 As String
    Public XSA4 As String
    Public XAF2, XAH2 As String


    Public SWsek As Integer
    Public SWque As Integer

    Public MyWith As Integer

    Public Cbridge(,) As String
    Public CbChange As Boolean
    ''' <summary>
    ''' An array whose elements are themselves System.Array references, so each element can hold an
    ''' array of any element type and rank. Those elements can be read back only through Array
    ''' members or a cast.
    ''' </summary>
    Dim arInfo() As System.Array
    ''' <summary>
    ''' Typed as the abstract System.Array, so it accepts any array, but indexing it directly needs
    ''' GetValue or a cast to a concrete array type.
    ''' </summary>
    Public SOAPgar As System.Array

    '###########################DefExcellcelcel

    Public Shared okLoesch As Boolean
    Public Shared okClean As Boolean
    Public mouseOffset As Point
    Public Shared myJob As String 'Aufgaben fuer Background
    Public Shared TrunkFlag As Boolean
    Public Shared DropFlag As Boolean
    Public Shared RTCNTall As String
    Public Shared HICNTall As String
    Public Shared SuperVisorNews As Boolean
    Public Shared SuperVisorFL As Boolean
    Public Shared HistFL As Boolean

    Public Shared TageImMonat As Integer
    ' Excel Dump 1 Sek = 1 Zeile
    Public Shared LoopCounter As Integer
    Public Shared TagesCNT As Integer 'zeille wird in der Loop neu ermittelt
    Public Shared AgentenCNT As Integer
    Public Shared AGschwellw As Integer
    Public Shared ExcelZeile As Integer
    Public Shared ExcelStart As String
    Public Shared ExcelSend As String
    Public Shared myExcelDatei As String
    Public Shared myExcelStat As String


    ''' <summary>
    ''' A DateTime defaults to DateTime.MinValue, not Nothing, so an unset value compares earlier
    ''' than any real date and an IsNothing check won't detect it.
    ''' </summary>
    Public yesterday As DateTime
    Public AGlogON As Boolean
    Public SendeJedenTag As Boolean
    Public DoDump As Boolean
    Public DoHeute As Boolean
    Public CreateNewExcel As Boolean
    Public ExcelAnlage As Boolean

    ''' <summary>
    ''' Attachment implements IDisposable. Because the field is Shared, one attachment object is
    ''' held for the whole process until it is replaced or disposed. Replacing it without Dispose
    ''' leaves the old object's resources to the garbage collector.
    ''' </summary>
    Public Shared ObjAttachment As Attachment
    Public Shared myExcelLC As Integer
    Public thisThread As System.Threading.Thread
    ''' <summary>
    ''' A CultureInfo controls how numbers and dates are parsed and formatted on the thread it is
    ''' set on, so setting a saved value back restores the earlier formatting for that thread.
    ''' </summary>
    Public originalCulture As CultureInfo
    Public NoExcelInstalled As Boolean
    Public Quarter As Integer
    Public M15Atotal As Integer
    Public M15Asamples As Integer
    Public StatPC As Integer
    Public ExZeile As Integer
    Public EmailReadyTO As Integer
    Public NoWarnIfUnreg As Boolean
    '############### CF
    Public Shared Sdrive As String
    Public Shared CFok As Boolean
    Public Shared CFPath As String
    Public Shared CFPfad As String
    Public Shared CFfullPath As String
    Public Shared CFTabPointer As Integer
    Public Shared IVRrp1 As Integer 'Reservepointer bei ivr refresh
    Public Shared IVRdummy As Integer
    Public Shared CFjobs As Integer
    Public Shared AGjobs As Integer
    Public Shared CFJCHG As Boolean
    Public Shared IgnPres As Boolean
    Public Shared BKGFlag As Boolean
    Public Shared RepError As Boolean
    Public Shared BKGOffset As Integer
    Public Shared BKGToadd As Integer
    Public Shared myAnswer As Boolean
    Public Fake As Integer

    Public Fe164(,) As String

    Public Shared WorkSTBcnt As Integer
    ''' <summary>
    ''' Typed as Object, so any value fits, including boxed numbers. Comparing it with = is
    ''' late-bound and resolved at run time.
    ''' </summary>
    Public Shared LdapOK As Object
    Public Shared LdapQ As Object
    ''' <summary>
    ''' Has no As clause, so it is a Shared Object with late-bound use, like PrimaryGroup.
    ''' </summary>
    Public Shared PBXopening
    Public Shared AchtStat As Boolean
    Public Shared WrapStat As Boolean
    Public Shared TholdStat As Boolean
    Public myName As String


    Public Shared NurSetup As Boolean
    Public Shared DienstMode As Boolean
    Public Shared QtimeSH As String
    Public Shared QtimeSM As String
    Public Shared QtimeUH As String
    Public Shared QtimeUM As String
    Public Shared mark401 As Boolean
    Public Shared NetzwerkPfad As String
    Public Shared myCFpath As String
    Public Shared myCFError As Integer
    Public Shared AgentINI As Boolean
    Public WQGuid As String
    Public htps As String
    Public RefString As String
    Public QueuePass As String
    Public bgwCNT As Integer
    Public Shared Firstmyin As Boolean
    Public Shared CFRekur As Boolean
    Public Shared JustQueue As Boolean
    Public Shared StartBKGtimer As Boolean
    Public WQ1wup As Integer
    Public WQ2wup As Integer
    Public Mtimer As Boolean
    Public Mtpoint As Integer
    Public SlaveP As Integer
    Public Linkok As Boolean
    Public Warschonmal As Boolean

    ''' <summary>
    ''' A second set of network fields of the same types as stream, streamw, streamr and client, so
    ''' the same buffering and closing rules apply to them.
    ''' </summary>
    Dim Masterstream As NetworkStream
    Dim Masterstreamw As StreamWriter
    Dim Masterstreamr As StreamReader
    Dim Masterclient As TcpClient
    ''' <summary>
    ''' All five names share one As clause, so each is a Thread reference. Threadcnt is a separate
    ''' Integer that the Thread objects never update themselves.
    ''' </summary>
    Public Mastert, Mastert2, Mastert3, Mastert4, Mastert5 As System.Threading.Thread
    Public Threadcnt As Integer
    Public FirstStart As Boolean

    Public LinkRetry As Integer

    Public MasteriQM As Boolean
    ''' <summary>
    ''' MemGr02, Wup2WQ and DshB all take the single Integer type and start at 0.
    ''' </summary>
    Public MemGr02, Wup2WQ, DshB As Integer
    Public RM2WQ As Integer

    Public iamAMaster As Boolean
    Public fmist As Boolean
    Public BeSlave As Boolean
    Public myAnrufer As String
    Public MyDebugString As String
    Public extMess As String
    Public SecWQexist As Boolean 'Wenn false fehler bei prim WQ sek weitergeben
    Public FlLaber As String
    Public SlLabel As String
    Public PresLabel As String

    ''' <summary>
    ''' All three are DateTime and start at DateTime.MinValue, as yesterday does.
    ''' </summary>
    Public errSekDate, errAlleDate, errMastert As DateTime
    Public ResMess As String
    Public ErrRecur As Boolean
    Public SpitzRekur As Boolean
    Public DeltaSekWQ As Integer 'Abstand der beiden Sekunden
    Public MinDurTH As Integer 'ein Gespraech gilt als kurzes Gespraech wenn unter der halben Durschschnittszeit
    Public CSVlog As Boolean
    Public File12open As Boolean
    Public File13open As Boolean

    Public CleariQMName As String
    Public iQMsite As String
    Public StatCSV As Boolean
    Public NoCntDereg As Boolean
    Public MinutenRefresh As Integer

    Public shm As Boolean
    Public TestBoolean As Boolean
    Public PeriodOffset As Boolean
    Public ClientpW As String

    Public agentGoodDatat As Boolean

    Public GesternStr As String 'Nur datum
    Public VorStunde As String
    Public VorMonat As String


    Public Warning As Integer
    Public WarnFlag As Boolean
    Public WarnStatus As String
    Public LastUserOUT As String
    Public OneAgentIn As Boolean
    Public warnTrans As Boolean
    Public AutoManual As String
    Public LessCalls As Integer
    Public LessFlag As Boolean
    Public LessDone As Boolean
    ''' <summary>
    ''' Like the other two-dimensional arrays, CallHandle is Nothing until ReDim, and only its last
    ''' dimension can change under ReDim Preserve.
    ''' </summary>
    Public CallHandle(,) As String
    Public LdapDelay As Integer
    Public LdapGefunden As Boolean
    Public LdapName(,) As String
    Public AgentRelaod As Boolean
    Public GetCalls As Boolean

    Public RRinIVR As Boolean
    Public WebdavIsDown As Boolean
    Public WebDavDel As Integer

    Public Version13 As Boolean

    Public Outbound As Boolean
    Public CaDir As String
    Public OutbPP As Integer
    Public outbTMP() As String
    Public OutbFile As String
    Public myOBfile As String 'Target
    Public myOBpath As String
    Public Note2File() As String
    Public FrCFpos As Integer

    Public Dumpkey As Boolean
    Public TMPsuper(,) As String
    ''' <summary>
    ''' Arrays are reference types, so assigning oldDay = myDay copies only the reference and both
    ''' names then point to one array. Clone or Array.Copy is needed to get a separate copy.
    ''' </summary>
    Public myDay() As String
    Public oldDay() As String
    Public WQstat As Integer
    Public oWQstat As Integer

    Public rJahrmonat As String
    Public rDay As String
    Public newSatz As String
    Public newGrafStat As Boolean

    Public Achtz As Boolean
    Public cls As Boolean

    ''' <summary>
    ''' Ansi with the FindWindowA alias passes both strings as ANSI. Passing Nothing for lpClassName
    ''' matches a window of any class, and the call returns IntPtr.Zero when no top-level window
    ''' matches.
    ''' </summary>
    Public Declare Ansi Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr

    ''' <summary>
    ''' Returns nonzero when the window was brought to the foreground and zero otherwise. Windows
    ''' can refuse the request when the calling process is not in the foreground, so the result has
    ''' to be checked rather than assumed.
    ''' </summary>
    Public Declare Ansi Function SetForegroundWindow Lib "user32" Alias "SetForegroundWindow" (ByVal hWnd As IntPtr) As Integer

End Class
