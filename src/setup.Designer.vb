<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class setup
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(setup))
        Me.Label7 = New System.Windows.Forms.Label()
        Me.iQMname = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PBXObj = New System.Windows.Forms.TextBox()
        Me.QueueName = New System.Windows.Forms.TextBox()
        Me.AuthPass = New System.Windows.Forms.TextBox()
        Me.AuthUser = New System.Windows.Forms.TextBox()
        Me.PBXtcpip = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CAS = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Oldemail = New System.Windows.Forms.CheckBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.FromEmail = New System.Windows.Forms.TextBox()
        Me.emailUser = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.LabmailPort = New System.Windows.Forms.Label()
        Me.mailPort = New System.Windows.Forms.TextBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.WQskip = New System.Windows.Forms.CheckBox()
        Me.emailDomain = New System.Windows.Forms.TextBox()
        Me.WQeachHour = New System.Windows.Forms.CheckBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TraceEmail = New System.Windows.Forms.CheckBox()
        Me.iQMid = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.emailPassword = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.emailR = New System.Windows.Forms.CheckBox()
        Me.emailA = New System.Windows.Forms.CheckBox()
        Me.emailD = New System.Windows.Forms.CheckBox()
        Me.emailH = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.emailServer = New System.Windows.Forms.TextBox()
        Me.emailAccount = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DefPath = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LogDir = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ChrSep = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SSLmail = New System.Windows.Forms.CheckBox()
        Me.AlarmAutoReset = New System.Windows.Forms.TextBox()
        Me.PCsound = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.IPadapterNr = New System.Windows.Forms.TextBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Clientpw = New System.Windows.Forms.TextBox()
        Me.BeSlave = New System.Windows.Forms.CheckBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.NoUnRegWarn = New System.Windows.Forms.CheckBox()
        Me.httpsSupport = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.DynaPBX = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.SerPort = New System.Windows.Forms.TextBox()
        Me.OwnTCP = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Supervisor_CheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GetCalls = New System.Windows.Forms.CheckBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TLessCalls = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TAutoManual = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.OneAGin = New System.Windows.Forms.CheckBox()
        Me.NoDegCNT = New System.Windows.Forms.CheckBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.MinDuration = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.GrLabel2 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GrLabel1 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.QueuePass = New System.Windows.Forms.TextBox()
        Me.AllowForking = New System.Windows.Forms.CheckBox()
        Me.IgnorePres = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Group = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.SWQGroup = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.SWQQueueName = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.WaveFile = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.MyDBGon = New System.Windows.Forms.CheckBox()
        Me.DelAbCalls = New System.Windows.Forms.CheckBox()
        Me.ShwoIdleStat = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.SetupPW = New System.Windows.Forms.TextBox()
        Me.LayoutX = New System.Windows.Forms.ComboBox()
        Me.AlwaysFG = New System.Windows.Forms.CheckBox()
        Me.Sprache = New System.Windows.Forms.ComboBox()
        Me.AgentLog = New System.Windows.Forms.CheckBox()
        Me.SendEachDay = New System.Windows.Forms.CheckBox()
        Me.ExlGroup = New System.Windows.Forms.GroupBox()
        Me.CSVlog = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.SendAgent = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.THDagents = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Carryover = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.SendWQ = New System.Windows.Forms.CheckBox()
        Me.THDqueue = New System.Windows.Forms.TextBox()
        Me.NurFromWQ = New System.Windows.Forms.CheckBox()
        Me.StbPBXtcpip = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.StbhttpsSupport = New System.Windows.Forms.CheckBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.StbAuthUser = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.StbAuthPass = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.myOBpath = New System.Windows.Forms.TextBox()
        Me.Outb_Trunk = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Nprefix = New System.Windows.Forms.TextBox()
        Me.Outbound = New System.Windows.Forms.CheckBox()
        Me.IVRrr = New System.Windows.Forms.CheckBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.REStorePath = New System.Windows.Forms.TextBox()
        Me.Shwpc = New System.Windows.Forms.CheckBox()
        Me.StbyPCAP = New System.Windows.Forms.CheckBox()
        Me.CFuser = New System.Windows.Forms.TextBox()
        Me.ResPath = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.HTTPS = New System.Windows.Forms.CheckBox()
        Me.IPAddr = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CFpath = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.CFpass = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me._3QueueName = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me._4QueueName = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me._5QueueName = New System.Windows.Forms.TextBox()
        Me._6QueueName = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me._1QueueName = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me._2QueueName = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Help01 = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog2 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ResPosition = New System.Windows.Forms.Button()
        Me.Achtzehn = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.ExlGroup.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 13)
        Me.Label7.TabIndex = 465
        Me.Label7.Text = "Monitor label"
        Me.ToolTip1.SetToolTip(Me.Label7, "Label for the Server and Client  -  if nothing Group Label is used")
        '
        'iQMname
        '
        Me.iQMname.Location = New System.Drawing.Point(116, 10)
        Me.iQMname.Name = "iQMname"
        Me.iQMname.Size = New System.Drawing.Size(180, 20)
        Me.iQMname.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.iQMname, "Label for the Server and Client -  if nothing Group Label is used")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 130)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 13)
        Me.Label9.TabIndex = 338
        Me.Label9.Text = "SOAP User"
        '
        'PBXObj
        '
        Me.PBXObj.Location = New System.Drawing.Point(118, 127)
        Me.PBXObj.Name = "PBXObj"
        Me.PBXObj.Size = New System.Drawing.Size(180, 20)
        Me.PBXObj.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.PBXObj, "soap user object, a normal user object without number (example: ""SOAP"" or ""_TAPI_""" &
        "). Assigne a active Group to this user and put all Agents also in this Group (not" &
        " active).")
        '
        'QueueName
        '
        Me.QueueName.Location = New System.Drawing.Point(118, 19)
        Me.QueueName.Name = "QueueName"
        Me.QueueName.Size = New System.Drawing.Size(180, 20)
        Me.QueueName.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.QueueName, resources.GetString("QueueName.ToolTip"))
        '
        'AuthPass
        '
        Me.AuthPass.Location = New System.Drawing.Point(118, 75)
        Me.AuthPass.Name = "AuthPass"
        Me.AuthPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.AuthPass.Size = New System.Drawing.Size(111, 20)
        Me.AuthPass.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.AuthPass, "password for admin access to the PBX (example: ""ip800"")")
        '
        'AuthUser
        '
        Me.AuthUser.Location = New System.Drawing.Point(118, 49)
        Me.AuthUser.Name = "AuthUser"
        Me.AuthUser.Size = New System.Drawing.Size(180, 20)
        Me.AuthUser.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.AuthUser, "user for admin access to the PBX (example: ""admin"")")
        '
        'PBXtcpip
        '
        Me.PBXtcpip.HideSelection = False
        Me.PBXtcpip.Location = New System.Drawing.Point(118, 23)
        Me.PBXtcpip.Name = "PBXtcpip"
        Me.PBXtcpip.Size = New System.Drawing.Size(180, 20)
        Me.PBXtcpip.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.PBXtcpip, "IP adress of your PBX (example: ""172.168.01."" or ""172.16.77.56:7600""")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 13)
        Me.Label4.TabIndex = 491
        Me.Label4.Text = "Queue Long Name "
        Me.ToolTip1.SetToolTip(Me.Label4, "Long Name (cn) of the Queue in the pelvovo PBX")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 13)
        Me.Label3.TabIndex = 335
        Me.Label3.Text = "Admin Password"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 334
        Me.Label2.Text = "Admin User"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 333
        Me.Label1.Text = "IP address PBX"
        '
        'CAS
        '
        Me.CAS.Location = New System.Drawing.Point(215, 683)
        Me.CAS.Name = "CAS"
        Me.CAS.Size = New System.Drawing.Size(96, 27)
        Me.CAS.TabIndex = 380
        Me.CAS.Text = "Save and exit"
        Me.CAS.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(215, 650)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 27)
        Me.Button1.TabIndex = 372
        Me.Button1.Text = "Exit (no save)"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 100
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.ReshowDelay = 20
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Achtzehn)
        Me.GroupBox1.Controls.Add(Me.Oldemail)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.FromEmail)
        Me.GroupBox1.Controls.Add(Me.emailUser)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.LabmailPort)
        Me.GroupBox1.Controls.Add(Me.mailPort)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.WQskip)
        Me.GroupBox1.Controls.Add(Me.emailDomain)
        Me.GroupBox1.Controls.Add(Me.WQeachHour)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.TraceEmail)
        Me.GroupBox1.Controls.Add(Me.iQMid)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.emailPassword)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.emailR)
        Me.GroupBox1.Controls.Add(Me.emailA)
        Me.GroupBox1.Controls.Add(Me.emailD)
        Me.GroupBox1.Controls.Add(Me.emailH)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.emailServer)
        Me.GroupBox1.Controls.Add(Me.emailAccount)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.DefPath)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.LogDir)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.ChrSep)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 333)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(305, 315)
        Me.GroupBox1.TabIndex = 354
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "DATA LOGGING"
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "Define setup of the logging files. ")
        '
        'Oldemail
        '
        Me.Oldemail.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Oldemail.Location = New System.Drawing.Point(178, 233)
        Me.Oldemail.Name = "Oldemail"
        Me.Oldemail.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Oldemail.Size = New System.Drawing.Size(114, 17)
        Me.Oldemail.TabIndex = 363
        Me.Oldemail.TabStop = False
        Me.Oldemail.Text = "Old mail format"
        Me.Oldemail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Oldemail, "Switch to a old email sending format (obsolet, imap is actual)")
        Me.Oldemail.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(7, 101)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(63, 13)
        Me.Label43.TabIndex = 353
        Me.Label43.Text = "From e-mail "
        Me.ToolTip1.SetToolTip(Me.Label43, "if empty = default = iqm@")
        '
        'FromEmail
        '
        Me.FromEmail.Location = New System.Drawing.Point(115, 94)
        Me.FromEmail.Name = "FromEmail"
        Me.FromEmail.Size = New System.Drawing.Size(181, 20)
        Me.FromEmail.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.FromEmail, "if empty = default = iqm@")
        '
        'emailUser
        '
        Me.emailUser.Location = New System.Drawing.Point(115, 206)
        Me.emailUser.Name = "emailUser"
        Me.emailUser.Size = New System.Drawing.Size(181, 20)
        Me.emailUser.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.emailUser, "User of your email server")
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(81, 211)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(29, 13)
        Me.Label50.TabIndex = 361
        Me.Label50.Text = "User"
        Me.ToolTip1.SetToolTip(Me.Label50, "If different than the email address (levae blank if not)")
        '
        'LabmailPort
        '
        Me.LabmailPort.AutoSize = True
        Me.LabmailPort.Location = New System.Drawing.Point(5, 211)
        Me.LabmailPort.Name = "LabmailPort"
        Me.LabmailPort.Size = New System.Drawing.Size(26, 13)
        Me.LabmailPort.TabIndex = 360
        Me.LabmailPort.Text = "Port"
        Me.ToolTip1.SetToolTip(Me.LabmailPort, "Port for SNMP (25 default)")
        '
        'mailPort
        '
        Me.mailPort.Location = New System.Drawing.Point(31, 208)
        Me.mailPort.Name = "mailPort"
        Me.mailPort.Size = New System.Drawing.Size(44, 20)
        Me.mailPort.TabIndex = 17
        Me.mailPort.Text = "25"
        Me.ToolTip1.SetToolTip(Me.mailPort, "port for SNMP Mail (default = 25)")
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(6, 16)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(142, 13)
        Me.LinkLabel1.TabIndex = 490
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Open actual path of log files "
        '
        'WQskip
        '
        Me.WQskip.Location = New System.Drawing.Point(178, 292)
        Me.WQskip.Name = "WQskip"
        Me.WQskip.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.WQskip.Size = New System.Drawing.Size(114, 17)
        Me.WQskip.TabIndex = 369
        Me.WQskip.TabStop = False
        Me.WQskip.Text = "Skip empty"
        Me.WQskip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.WQskip, "Do not send queue data if all data are equal to zero")
        Me.WQskip.UseVisualStyleBackColor = True
        '
        'emailDomain
        '
        Me.emailDomain.Location = New System.Drawing.Point(115, 117)
        Me.emailDomain.Name = "emailDomain"
        Me.emailDomain.Size = New System.Drawing.Size(181, 20)
        Me.emailDomain.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.emailDomain, "e-mail send domain  (leave blank for Outlook). For example mail.example")
        '
        'WQeachHour
        '
        Me.WQeachHour.Location = New System.Drawing.Point(2, 292)
        Me.WQeachHour.Name = "WQeachHour"
        Me.WQeachHour.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.WQeachHour.Size = New System.Drawing.Size(132, 17)
        Me.WQeachHour.TabIndex = 368
        Me.WQeachHour.TabStop = False
        Me.WQeachHour.Text = "Hourly queue Status"
        Me.WQeachHour.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.WQeachHour, "Send each hour an email with the queue statistical Data (4 lines)")
        Me.WQeachHour.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(7, 121)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(97, 13)
        Me.Label34.TabIndex = 356
        Me.Label34.Text = "From e-mail domain"
        Me.ToolTip1.SetToolTip(Me.Label34, "e-mail send domain  (example: mail.example)")
        '
        'TraceEmail
        '
        Me.TraceEmail.Location = New System.Drawing.Point(2, 230)
        Me.TraceEmail.Name = "TraceEmail"
        Me.TraceEmail.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TraceEmail.Size = New System.Drawing.Size(132, 23)
        Me.TraceEmail.TabIndex = 362
        Me.TraceEmail.TabStop = False
        Me.TraceEmail.Text = "Trace e-mail"
        Me.TraceEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TraceEmail.UseVisualStyleBackColor = True
        '
        'iQMid
        '
        Me.iQMid.Location = New System.Drawing.Point(182, 73)
        Me.iQMid.Name = "iQMid"
        Me.iQMid.Size = New System.Drawing.Size(114, 20)
        Me.iQMid.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.iQMid, "Max. 20 character which specifies the e-mail the iQM. Left blank if just one iQM " &
        "is used. Example: ""Sales"" result= email from:  iQM-Sales@xxxxx")
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(136, 76)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 13)
        Me.Label21.TabIndex = 352
        Me.Label21.Text = "iQM ID"
        '
        'emailPassword
        '
        Me.emailPassword.Location = New System.Drawing.Point(115, 184)
        Me.emailPassword.Name = "emailPassword"
        Me.emailPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.emailPassword.Size = New System.Drawing.Size(181, 20)
        Me.emailPassword.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.emailPassword, "password for you e-mail server (not necessary if exchange)")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(7, 187)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 13)
        Me.Label15.TabIndex = 359
        Me.Label15.Text = "Password"
        '
        'emailR
        '
        Me.emailR.Location = New System.Drawing.Point(178, 273)
        Me.emailR.Name = "emailR"
        Me.emailR.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.emailR.Size = New System.Drawing.Size(114, 17)
        Me.emailR.TabIndex = 367
        Me.emailR.TabStop = False
        Me.emailR.Text = "Mail on reset"
        Me.emailR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.emailR.UseVisualStyleBackColor = True
        '
        'emailA
        '
        Me.emailA.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.emailA.Location = New System.Drawing.Point(178, 253)
        Me.emailA.Name = "emailA"
        Me.emailA.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.emailA.Size = New System.Drawing.Size(114, 17)
        Me.emailA.TabIndex = 365
        Me.emailA.TabStop = False
        Me.emailA.Text = "Mail if alarm"
        Me.emailA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.emailA.UseVisualStyleBackColor = True
        '
        'emailD
        '
        Me.emailD.Location = New System.Drawing.Point(2, 273)
        Me.emailD.Name = "emailD"
        Me.emailD.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.emailD.Size = New System.Drawing.Size(97, 17)
        Me.emailD.TabIndex = 366
        Me.emailD.TabStop = False
        Me.emailD.Text = "Mail each day"
        Me.emailD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.emailD, "Mail each Day at 24:00")
        Me.emailD.UseVisualStyleBackColor = True
        '
        'emailH
        '
        Me.emailH.Location = New System.Drawing.Point(2, 253)
        Me.emailH.Name = "emailH"
        Me.emailH.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.emailH.Size = New System.Drawing.Size(132, 17)
        Me.emailH.TabIndex = 364
        Me.emailH.TabStop = False
        Me.emailH.Text = "Mail each hour"
        Me.emailH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.emailH.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 142)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(92, 13)
        Me.Label13.TabIndex = 357
        Me.Label13.Text = "From e-mail server"
        '
        'emailServer
        '
        Me.emailServer.Location = New System.Drawing.Point(115, 139)
        Me.emailServer.Name = "emailServer"
        Me.emailServer.Size = New System.Drawing.Size(181, 20)
        Me.emailServer.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.emailServer, "your e-mail server address (for example imap.mail.example)")
        '
        'emailAccount
        '
        Me.emailAccount.Location = New System.Drawing.Point(115, 162)
        Me.emailAccount.Name = "emailAccount"
        Me.emailAccount.Size = New System.Drawing.Size(181, 20)
        Me.emailAccount.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.emailAccount, "e-mail adress to send reports (example: myaccount@gmail.com)")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(7, 165)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 13)
        Me.Label12.TabIndex = 358
        Me.Label12.Text = "To e-mail address"
        Me.ToolTip1.SetToolTip(Me.Label12, "e-mail address to send reports (example: reports@mail.example)")
        '
        'DefPath
        '
        Me.DefPath.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DefPath.Location = New System.Drawing.Point(7, 30)
        Me.DefPath.Name = "DefPath"
        Me.DefPath.Size = New System.Drawing.Size(289, 17)
        Me.DefPath.TabIndex = 348
        Me.ToolTip1.SetToolTip(Me.DefPath, "data storage path")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(5, 54)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 13)
        Me.Label11.TabIndex = 349
        Me.Label11.Text = "Log directory"
        '
        'LogDir
        '
        Me.LogDir.Location = New System.Drawing.Point(115, 50)
        Me.LogDir.Name = "LogDir"
        Me.LogDir.Size = New System.Drawing.Size(181, 20)
        Me.LogDir.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.LogDir, "Directory for log files. Default (blank) = directory where iQM is running on.")
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(78, 50)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(31, 20)
        Me.Button2.TabIndex = 350
        Me.Button2.TabStop = False
        Me.Button2.Text = "set "
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ChrSep
        '
        Me.ChrSep.Location = New System.Drawing.Point(115, 72)
        Me.ChrSep.Name = "ChrSep"
        Me.ChrSep.Size = New System.Drawing.Size(19, 20)
        Me.ChrSep.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.ChrSep, "Character which separates the single data values in the log files. Default (blank" &
        ") = space.")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 351
        Me.Label5.Text = "CSV character"
        '
        'SSLmail
        '
        Me.SSLmail.Location = New System.Drawing.Point(89, 686)
        Me.SSLmail.Name = "SSLmail"
        Me.SSLmail.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SSLmail.Size = New System.Drawing.Size(110, 23)
        Me.SSLmail.TabIndex = 379
        Me.SSLmail.TabStop = False
        Me.SSLmail.Text = "SSL"
        Me.SSLmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.SSLmail, "Enable SSL (set port to 465, normal =25)")
        Me.SSLmail.UseVisualStyleBackColor = True
        Me.SSLmail.Visible = False
        '
        'AlarmAutoReset
        '
        Me.AlarmAutoReset.Location = New System.Drawing.Point(245, 120)
        Me.AlarmAutoReset.Name = "AlarmAutoReset"
        Me.AlarmAutoReset.Size = New System.Drawing.Size(33, 20)
        Me.AlarmAutoReset.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.AlarmAutoReset, "enter time in seconds for automatic alarm reset, blank = auto reset disabled")
        '
        'PCsound
        '
        Me.PCsound.Location = New System.Drawing.Point(22, 118)
        Me.PCsound.Name = "PCsound"
        Me.PCsound.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.PCsound.Size = New System.Drawing.Size(110, 24)
        Me.PCsound.TabIndex = 495
        Me.PCsound.TabStop = False
        Me.PCsound.Text = "PC sound if alarm"
        Me.ToolTip1.SetToolTip(Me.PCsound, "PC will play if alarm is on")
        Me.PCsound.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.IPadapterNr)
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Controls.Add(Me.Label74)
        Me.GroupBox3.Controls.Add(Me.Clientpw)
        Me.GroupBox3.Controls.Add(Me.BeSlave)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.NoUnRegWarn)
        Me.GroupBox3.Controls.Add(Me.PBXObj)
        Me.GroupBox3.Controls.Add(Me.httpsSupport)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.DynaPBX)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.SerPort)
        Me.GroupBox3.Controls.Add(Me.OwnTCP)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.PBXtcpip)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.AuthUser)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.AuthPass)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(305, 315)
        Me.GroupBox3.TabIndex = 408
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "COMMUNICATION"
        Me.ToolTip1.SetToolTip(Me.GroupBox3, "Define communciation with the pelvovo PBX")
        '
        'IPadapterNr
        '
        Me.IPadapterNr.Location = New System.Drawing.Point(118, 263)
        Me.IPadapterNr.Name = "IPadapterNr"
        Me.IPadapterNr.Size = New System.Drawing.Size(180, 20)
        Me.IPadapterNr.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.IPadapterNr, "IP address of your IP adapter - blank = autodetect")
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(235, 208)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox2.Size = New System.Drawing.Size(63, 17)
        Me.CheckBox2.TabIndex = 343
        Me.CheckBox2.TabStop = False
        Me.CheckBox2.Text = "Show"
        Me.CheckBox2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(10, 209)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(74, 13)
        Me.Label74.TabIndex = 342
        Me.Label74.Text = "Password"
        Me.ToolTip1.SetToolTip(Me.Label74, "Password for the client (blank=default=no password required)")
        '
        'Clientpw
        '
        Me.Clientpw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Clientpw.Location = New System.Drawing.Point(118, 206)
        Me.Clientpw.MaxLength = 40
        Me.Clientpw.Name = "Clientpw"
        Me.Clientpw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Clientpw.Size = New System.Drawing.Size(111, 20)
        Me.Clientpw.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.Clientpw, "Password for the client (blank=default=no password required)r)")
        '
        'BeSlave
        '
        Me.BeSlave.Location = New System.Drawing.Point(10, 292)
        Me.BeSlave.Name = "BeSlave"
        Me.BeSlave.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BeSlave.Size = New System.Drawing.Size(122, 17)
        Me.BeSlave.TabIndex = 347
        Me.BeSlave.TabStop = False
        Me.BeSlave.Text = "Slave iQM"
        Me.BeSlave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.BeSlave, "No log in/out operations (only the master will do that)")
        Me.BeSlave.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(10, 270)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(56, 13)
        Me.Label45.TabIndex = 346
        Me.Label45.Text = "IP adapter"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(235, 77)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox1.Size = New System.Drawing.Size(63, 17)
        Me.CheckBox1.TabIndex = 336
        Me.CheckBox1.TabStop = False
        Me.CheckBox1.Text = "Show"
        Me.CheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'NoUnRegWarn
        '
        Me.NoUnRegWarn.Location = New System.Drawing.Point(177, 156)
        Me.NoUnRegWarn.Name = "NoUnRegWarn"
        Me.NoUnRegWarn.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NoUnRegWarn.Size = New System.Drawing.Size(122, 17)
        Me.NoUnRegWarn.TabIndex = 340
        Me.NoUnRegWarn.TabStop = False
        Me.NoUnRegWarn.Text = "No Unreg Warning"
        Me.NoUnRegWarn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.NoUnRegWarn, "Do not warn if Agent is unregistred, flag if Hotdesking is used!")
        Me.NoUnRegWarn.UseVisualStyleBackColor = True
        '
        'httpsSupport
        '
        Me.httpsSupport.Location = New System.Drawing.Point(10, 156)
        Me.httpsSupport.Name = "httpsSupport"
        Me.httpsSupport.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.httpsSupport.Size = New System.Drawing.Size(122, 17)
        Me.httpsSupport.TabIndex = 339
        Me.httpsSupport.TabStop = False
        Me.httpsSupport.Text = "HTTPS"
        Me.httpsSupport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.httpsSupport, "Select if forced in PBX")
        Me.httpsSupport.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 183)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(102, 13)
        Me.Label20.TabIndex = 341
        Me.Label20.Text = "iQMagent client port"
        Me.ToolTip1.SetToolTip(Me.Label20, "communication port for the agent clients")
        '
        'DynaPBX
        '
        Me.DynaPBX.Location = New System.Drawing.Point(118, 101)
        Me.DynaPBX.Name = "DynaPBX"
        Me.DynaPBX.Size = New System.Drawing.Size(180, 20)
        Me.DynaPBX.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.DynaPBX, "id of the dyna-PBX (example: 987654321), left blank if queue is not on a dyna-PBX")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(10, 104)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(67, 13)
        Me.Label19.TabIndex = 337
        Me.Label19.Text = "Dyna-PBX-id"
        Me.ToolTip1.SetToolTip(Me.Label19, "id of the dyna-PBX (example: 987654321), left blank if queue is not on a dyna-PBX" &
        "")
        '
        'SerPort
        '
        Me.SerPort.Location = New System.Drawing.Point(118, 180)
        Me.SerPort.Name = "SerPort"
        Me.SerPort.Size = New System.Drawing.Size(91, 20)
        Me.SerPort.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.SerPort, "communication port for the agent clients")
        '
        'OwnTCP
        '
        Me.OwnTCP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.OwnTCP.Location = New System.Drawing.Point(118, 236)
        Me.OwnTCP.Name = "OwnTCP"
        Me.OwnTCP.Size = New System.Drawing.Size(91, 20)
        Me.OwnTCP.TabIndex = 345
        Me.OwnTCP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.OwnTCP, "displays the IP adress of this PC")
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 240)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 17)
        Me.Label17.TabIndex = 344
        Me.Label17.Text = "own IP address"
        Me.Label17.UseCompatibleTextRendering = True
        '
        'Supervisor_CheckBox
        '
        Me.Supervisor_CheckBox.Location = New System.Drawing.Point(6, 181)
        Me.Supervisor_CheckBox.Name = "Supervisor_CheckBox"
        Me.Supervisor_CheckBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Supervisor_CheckBox.Size = New System.Drawing.Size(124, 20)
        Me.Supervisor_CheckBox.TabIndex = 469
        Me.Supervisor_CheckBox.TabStop = False
        Me.Supervisor_CheckBox.Text = "Work as Supervisor"
        Me.Supervisor_CheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Supervisor_CheckBox, "This iQM works in Supervisor Mode")
        Me.Supervisor_CheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GetCalls)
        Me.GroupBox4.Controls.Add(Me.Label49)
        Me.GroupBox4.Controls.Add(Me.TLessCalls)
        Me.GroupBox4.Controls.Add(Me.Label48)
        Me.GroupBox4.Controls.Add(Me.TAutoManual)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.OneAGin)
        Me.GroupBox4.Controls.Add(Me.NoDegCNT)
        Me.GroupBox4.Controls.Add(Me.Label47)
        Me.GroupBox4.Controls.Add(Me.MinDuration)
        Me.GroupBox4.Controls.Add(Me.Label46)
        Me.GroupBox4.Controls.Add(Me.GrLabel2)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.GrLabel1)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.QueuePass)
        Me.GroupBox4.Controls.Add(Me.AlarmAutoReset)
        Me.GroupBox4.Controls.Add(Me.AllowForking)
        Me.GroupBox4.Controls.Add(Me.IgnorePres)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Group)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.SWQGroup)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.SWQQueueName)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Button3)
        Me.GroupBox4.Controls.Add(Me.WaveFile)
        Me.GroupBox4.Controls.Add(Me.PCsound)
        Me.GroupBox4.Controls.Add(Me.QueueName)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Location = New System.Drawing.Point(317, 145)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(305, 392)
        Me.GroupBox4.TabIndex = 407
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "QUEUE"
        Me.ToolTip1.SetToolTip(Me.GroupBox4, "Define QUEUE parameter")
        '
        'GetCalls
        '
        Me.GetCalls.Location = New System.Drawing.Point(163, 360)
        Me.GetCalls.Name = "GetCalls"
        Me.GetCalls.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GetCalls.Size = New System.Drawing.Size(132, 24)
        Me.GetCalls.TabIndex = 423
        Me.GetCalls.TabStop = False
        Me.GetCalls.Text = "Get abandoned calls"
        Me.ToolTip1.SetToolTip(Me.GetCalls, "if checked the abandoned call list shows also lost calls from the 2. WQ")
        Me.GetCalls.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(6, 363)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(92, 13)
        Me.Label49.TabIndex = 422
        Me.Label49.Text = "less Calls in 1.WQ"
        Me.ToolTip1.SetToolTip(Me.Label49, "Less calls in 1. WQ will log in all Agent in 2.WQ. Leave blank or 0 for switch off" &
        " feature.")
        '
        'TLessCalls
        '
        Me.TLessCalls.Location = New System.Drawing.Point(115, 360)
        Me.TLessCalls.Name = "TLessCalls"
        Me.TLessCalls.Size = New System.Drawing.Size(33, 20)
        Me.TLessCalls.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.TLessCalls, "Less calls in 1. WQ will log in all Agent in 2.WQ. Leave blank or 0 for switch off" &
        " feature.")
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(6, 338)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(69, 13)
        Me.Label48.TabIndex = 421
        Me.Label48.Text = "Auto/Manual"
        Me.ToolTip1.SetToolTip(Me.Label48, "Group for switching auto/manual member")
        '
        'TAutoManual
        '
        Me.TAutoManual.Location = New System.Drawing.Point(115, 334)
        Me.TAutoManual.Name = "TAutoManual"
        Me.TAutoManual.Size = New System.Drawing.Size(180, 20)
        Me.TAutoManual.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.TAutoManual, "Group for switching auto/manual member")
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(96, 235)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(136, 13)
        Me.Label18.TabIndex = 417
        Me.Label18.Text = "-- Second Waiting Queue --"
        '
        'OneAGin
        '
        Me.OneAGin.Location = New System.Drawing.Point(0, 207)
        Me.OneAGin.Name = "OneAGin"
        Me.OneAGin.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OneAGin.Size = New System.Drawing.Size(132, 24)
        Me.OneAGin.TabIndex = 415
        Me.OneAGin.TabStop = False
        Me.OneAGin.Text = "Force one Agent in"
        Me.ToolTip1.SetToolTip(Me.OneAGin, "if checked the last agent could not leave the group")
        Me.OneAGin.UseVisualStyleBackColor = True
        '
        'NoDegCNT
        '
        Me.NoDegCNT.Location = New System.Drawing.Point(175, 187)
        Me.NoDegCNT.Name = "NoDegCNT"
        Me.NoDegCNT.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NoDegCNT.Size = New System.Drawing.Size(123, 24)
        Me.NoDegCNT.TabIndex = 414
        Me.NoDegCNT.TabStop = False
        Me.NoDegCNT.Text = "No dereg CNT"
        Me.ToolTip1.SetToolTip(Me.NoDegCNT, "If checked and an Agent is not registered in the PBX this Agent is not counted as" &
        " ""in Group""")
        Me.NoDegCNT.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(157, 192)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(12, 13)
        Me.Label47.TabIndex = 68
        Me.Label47.Text = "s"
        '
        'MinDuration
        '
        Me.MinDuration.Location = New System.Drawing.Point(118, 187)
        Me.MinDuration.Name = "MinDuration"
        Me.MinDuration.Size = New System.Drawing.Size(33, 20)
        Me.MinDuration.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.MinDuration, "Calls giving up shorter than the seconds defined here are not considered as aband" &
        "oned (blank or 0 = feature off)")
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(7, 190)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(108, 13)
        Me.Label46.TabIndex = 413
        Me.Label46.Text = "Minimum call duration"
        Me.ToolTip1.SetToolTip(Me.Label46, "Calls giving up shorter than the seconds defined here are not considered as abando" &
        "ned")
        '
        'GrLabel2
        '
        Me.GrLabel2.Location = New System.Drawing.Point(115, 282)
        Me.GrLabel2.Name = "GrLabel2"
        Me.GrLabel2.Size = New System.Drawing.Size(180, 20)
        Me.GrLabel2.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.GrLabel2, "Primary Group of the Waiting queue (loaded from PBX)")
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 289)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(77, 13)
        Me.Label30.TabIndex = 419
        Me.Label30.Text = "2. Group Label"
        Me.ToolTip1.SetToolTip(Me.Label30, "Label for 2nd group (blank = Agent Group)")
        '
        'GrLabel1
        '
        Me.GrLabel1.Location = New System.Drawing.Point(118, 45)
        Me.GrLabel1.Name = "GrLabel1"
        Me.GrLabel1.Size = New System.Drawing.Size(180, 20)
        Me.GrLabel1.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.GrLabel1, "Primary Group of the Waiting queue (loaded from PBX)")
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(10, 48)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 13)
        Me.Label22.TabIndex = 492
        Me.Label22.Text = "Group Label"
        Me.ToolTip1.SetToolTip(Me.Label22, "Label for Primary group (blank = Agent Group)")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(9, 99)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 13)
        Me.Label14.TabIndex = 494
        Me.Label14.Text = "Queue Password"
        Me.ToolTip1.SetToolTip(Me.Label14, "password of the Queue, required only if LDAP is on (V11 required)")
        Me.Label14.Visible = False
        '
        'QueuePass
        '
        Me.QueuePass.Location = New System.Drawing.Point(118, 97)
        Me.QueuePass.Name = "QueuePass"
        Me.QueuePass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.QueuePass.Size = New System.Drawing.Size(180, 20)
        Me.QueuePass.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.QueuePass, "password of the Queue, required only if LDAP is on (V11 PBX)")
        Me.QueuePass.Visible = False
        '
        'AllowForking
        '
        Me.AllowForking.Location = New System.Drawing.Point(155, 165)
        Me.AllowForking.Name = "AllowForking"
        Me.AllowForking.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.AllowForking.Size = New System.Drawing.Size(143, 24)
        Me.AllowForking.TabIndex = 412
        Me.AllowForking.Text = "Allow Agent Forking"
        Me.ToolTip1.SetToolTip(Me.AllowForking, "If checked and an Agent has a Fork destination he will be considers available ")
        Me.AllowForking.UseVisualStyleBackColor = True
        '
        'IgnorePres
        '
        Me.IgnorePres.Location = New System.Drawing.Point(6, 165)
        Me.IgnorePres.Name = "IgnorePres"
        Me.IgnorePres.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.IgnorePres.Size = New System.Drawing.Size(126, 24)
        Me.IgnorePres.TabIndex = 411
        Me.IgnorePres.TabStop = False
        Me.IgnorePres.Text = "Ignore Presence"
        Me.ToolTip1.SetToolTip(Me.IgnorePres, "presence status is ignored for ready status (if disabled in PBX setup Presence dis" &
        "ables Operator is checked)")
        Me.IgnorePres.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(283, 123)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(12, 13)
        Me.Label10.TabIndex = 409
        Me.Label10.Text = "s"
        '
        'Group
        '
        Me.Group.Enabled = False
        Me.Group.Location = New System.Drawing.Point(118, 71)
        Me.Group.Name = "Group"
        Me.Group.Size = New System.Drawing.Size(180, 20)
        Me.Group.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.Group, "Primary Group of the Waiting queue (loaded from PBX)")
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(10, 74)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(99, 13)
        Me.Label26.TabIndex = 493
        Me.Label26.Text = "Agent Group (dyna)"
        Me.ToolTip1.SetToolTip(Me.Label26, "Primary Group of the Waiting queue (loaded from PBX)")
        '
        'SWQGroup
        '
        Me.SWQGroup.Enabled = False
        Me.SWQGroup.Location = New System.Drawing.Point(115, 308)
        Me.SWQGroup.Name = "SWQGroup"
        Me.SWQGroup.Size = New System.Drawing.Size(180, 20)
        Me.SWQGroup.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.SWQGroup, "Primary Group of the 2nd Waiting queue (loaded from PBX)")
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(7, 315)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(111, 13)
        Me.Label25.TabIndex = 420
        Me.Label25.Text = "2. Agent Group (dyna)"
        Me.ToolTip1.SetToolTip(Me.Label25, "Primary Group of the 2nd Waiting queue (loaded from PBX)")
        '
        'SWQQueueName
        '
        Me.SWQQueueName.Location = New System.Drawing.Point(115, 256)
        Me.SWQQueueName.Name = "SWQQueueName"
        Me.SWQQueueName.Size = New System.Drawing.Size(180, 20)
        Me.SWQQueueName.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.SWQQueueName, "Long Name of the second waiting queue.  See wiki for further information.")
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(7, 260)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(112, 13)
        Me.Label24.TabIndex = 418
        Me.Label24.Text = "2. Queue Long Name "
        Me.ToolTip1.SetToolTip(Me.Label24, "Long Name (cn) of the second Queue to watch in the pelvovo PBX")
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(22, 143)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(78, 20)
        Me.Button3.TabIndex = 410
        Me.Button3.Text = "File"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'WaveFile
        '
        Me.WaveFile.Location = New System.Drawing.Point(118, 143)
        Me.WaveFile.Name = "WaveFile"
        Me.WaveFile.Size = New System.Drawing.Size(180, 20)
        Me.WaveFile.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.WaveFile, "Wave file to play in case of alarm. Default (blank) = pelvovo MOH")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(132, 123)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(107, 13)
        Me.Label8.TabIndex = 408
        Me.Label8.Text = "Alarm auto reset after"
        '
        'MyDBGon
        '
        Me.MyDBGon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MyDBGon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MyDBGon.Location = New System.Drawing.Point(139, 37)
        Me.MyDBGon.Name = "MyDBGon"
        Me.MyDBGon.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.MyDBGon.Size = New System.Drawing.Size(119, 20)
        Me.MyDBGon.TabIndex = 428
        Me.MyDBGon.TabStop = False
        Me.MyDBGon.Text = "Trace ON"
        Me.MyDBGon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MyDBGon.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.ToolTip1.SetToolTip(Me.MyDBGon, "Write loggin data in the iQMagents_Trace_Log.txt file (Flag is cleared after a res" &
        "tart!)")
        Me.MyDBGon.UseVisualStyleBackColor = True
        '
        'DelAbCalls
        '
        Me.DelAbCalls.Location = New System.Drawing.Point(176, 292)
        Me.DelAbCalls.Name = "DelAbCalls"
        Me.DelAbCalls.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DelAbCalls.Size = New System.Drawing.Size(123, 24)
        Me.DelAbCalls.TabIndex = 461
        Me.DelAbCalls.TabStop = False
        Me.DelAbCalls.Text = "Delete aban. Calls"
        Me.ToolTip1.SetToolTip(Me.DelAbCalls, "If checked Agents can delete entries in the abandoned call list")
        Me.DelAbCalls.UseVisualStyleBackColor = True
        Me.DelAbCalls.Visible = False
        '
        'ShwoIdleStat
        '
        Me.ShwoIdleStat.Location = New System.Drawing.Point(116, 136)
        Me.ShwoIdleStat.Name = "ShwoIdleStat"
        Me.ShwoIdleStat.Size = New System.Drawing.Size(180, 20)
        Me.ShwoIdleStat.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.ShwoIdleStat, "Type in the Presence Idle Status in the client Agent View ")
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(8, 140)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(96, 13)
        Me.Label31.TabIndex = 469
        Me.Label31.Text = "Presence idle label"
        Me.ToolTip1.SetToolTip(Me.Label31, "Type in the Presence Idle Status in the client Agent View ")
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(8, 92)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(97, 13)
        Me.Label23.TabIndex = 467
        Me.Label23.Text = "Password for setup"
        Me.ToolTip1.SetToolTip(Me.Label23, "to protect this setup, blank = diseabled")
        '
        'SetupPW
        '
        Me.SetupPW.Location = New System.Drawing.Point(116, 89)
        Me.SetupPW.Name = "SetupPW"
        Me.SetupPW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.SetupPW.Size = New System.Drawing.Size(180, 20)
        Me.SetupPW.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.SetupPW, "to protect this setup, blank = diseabled")
        '
        'LayoutX
        '
        Me.LayoutX.FormattingEnabled = True
        Me.LayoutX.ItemHeight = 13
        Me.LayoutX.Location = New System.Drawing.Point(116, 62)
        Me.LayoutX.Name = "LayoutX"
        Me.LayoutX.Size = New System.Drawing.Size(180, 21)
        Me.LayoutX.TabIndex = 501
        Me.LayoutX.TabStop = False
        Me.LayoutX.Text = "Black"
        Me.ToolTip1.SetToolTip(Me.LayoutX, "Select layout (background Main-Window)")
        Me.LayoutX.Visible = False
        '
        'AlwaysFG
        '
        Me.AlwaysFG.Location = New System.Drawing.Point(6, 115)
        Me.AlwaysFG.Name = "AlwaysFG"
        Me.AlwaysFG.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.AlwaysFG.Size = New System.Drawing.Size(124, 20)
        Me.AlwaysFG.TabIndex = 468
        Me.AlwaysFG.TabStop = False
        Me.AlwaysFG.Text = "Always in foreground"
        Me.AlwaysFG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.AlwaysFG, "iQM window is forced to foreground")
        Me.AlwaysFG.UseVisualStyleBackColor = True
        '
        'Sprache
        '
        Me.Sprache.FormattingEnabled = True
        Me.Sprache.ItemHeight = 13
        Me.Sprache.Location = New System.Drawing.Point(116, 36)
        Me.Sprache.Name = "Sprache"
        Me.Sprache.Size = New System.Drawing.Size(180, 21)
        Me.Sprache.TabIndex = 500
        Me.Sprache.TabStop = False
        Me.Sprache.Text = "English"
        Me.ToolTip1.SetToolTip(Me.Sprache, "Select language")
        '
        'AgentLog
        '
        Me.AgentLog.Location = New System.Drawing.Point(6, 20)
        Me.AgentLog.Name = "AgentLog"
        Me.AgentLog.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.AgentLog.Size = New System.Drawing.Size(104, 17)
        Me.AgentLog.TabIndex = 425
        Me.AgentLog.TabStop = False
        Me.AgentLog.Text = "Logging ON"
        Me.AgentLog.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.AgentLog, "Create CSV File with Agent Activity Data")
        Me.AgentLog.UseVisualStyleBackColor = True
        '
        'SendEachDay
        '
        Me.SendEachDay.Location = New System.Drawing.Point(5, 40)
        Me.SendEachDay.Name = "SendEachDay"
        Me.SendEachDay.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SendEachDay.Size = New System.Drawing.Size(105, 17)
        Me.SendEachDay.TabIndex = 427
        Me.SendEachDay.TabStop = False
        Me.SendEachDay.Text = "Send each day"
        Me.SendEachDay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.SendEachDay, "Send Excel file each day (default = each month)")
        Me.SendEachDay.UseVisualStyleBackColor = True
        '
        'ExlGroup
        '
        Me.ExlGroup.Controls.Add(Me.CSVlog)
        Me.ExlGroup.Controls.Add(Me.MyDBGon)
        Me.ExlGroup.Controls.Add(Me.GroupBox2)
        Me.ExlGroup.Controls.Add(Me.GroupBox6)
        Me.ExlGroup.Controls.Add(Me.SendEachDay)
        Me.ExlGroup.Controls.Add(Me.AgentLog)
        Me.ExlGroup.Location = New System.Drawing.Point(317, 543)
        Me.ExlGroup.Name = "ExlGroup"
        Me.ExlGroup.Size = New System.Drawing.Size(305, 167)
        Me.ExlGroup.TabIndex = 423
        Me.ExlGroup.TabStop = False
        Me.ExlGroup.Text = "AGENT LOGGING"
        Me.ToolTip1.SetToolTip(Me.ExlGroup, "Logging of individual Agent data")
        '
        'CSVlog
        '
        Me.CSVlog.Location = New System.Drawing.Point(155, 19)
        Me.CSVlog.Name = "CSVlog"
        Me.CSVlog.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CSVlog.Size = New System.Drawing.Size(104, 17)
        Me.CSVlog.TabIndex = 667
        Me.CSVlog.TabStop = False
        Me.CSVlog.Text = "Queue Logging "
        Me.CSVlog.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.CSVlog, "Create CSV Queue File")
        Me.CSVlog.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.SendAgent)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.THDagents)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 61)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(275, 38)
        Me.GroupBox2.TabIndex = 429
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Agent"
        '
        'SendAgent
        '
        Me.SendAgent.Location = New System.Drawing.Point(6, 16)
        Me.SendAgent.Name = "SendAgent"
        Me.SendAgent.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SendAgent.Size = New System.Drawing.Size(98, 17)
        Me.SendAgent.TabIndex = 430
        Me.SendAgent.TabStop = False
        Me.SendAgent.Text = "Send Agent"
        Me.SendAgent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.SendAgent, "Send Agent Statistical Data")
        Me.SendAgent.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(113, 17)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(47, 13)
        Me.Label32.TabIndex = 431
        Me.Label32.Text = "Ring TH"
        Me.ToolTip1.SetToolTip(Me.Label32, "Threshold in seconds for Agents to answer a call (Agent statistics)")
        '
        'THDagents
        '
        Me.THDagents.Location = New System.Drawing.Point(179, 10)
        Me.THDagents.MaxLength = 2
        Me.THDagents.Name = "THDagents"
        Me.THDagents.Size = New System.Drawing.Size(33, 20)
        Me.THDagents.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.THDagents, "Threshold in seconds for Agents to answer a call (Agent statistics)")
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Carryover)
        Me.GroupBox6.Controls.Add(Me.Label33)
        Me.GroupBox6.Controls.Add(Me.SendWQ)
        Me.GroupBox6.Controls.Add(Me.THDqueue)
        Me.GroupBox6.Controls.Add(Me.NurFromWQ)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 104)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(275, 57)
        Me.GroupBox6.TabIndex = 432
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Waiting Queue"
        '
        'Carryover
        '
        Me.Carryover.Location = New System.Drawing.Point(171, 36)
        Me.Carryover.Name = "Carryover"
        Me.Carryover.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Carryover.Size = New System.Drawing.Size(98, 17)
        Me.Carryover.TabIndex = 436
        Me.Carryover.TabStop = False
        Me.Carryover.Text = "Carryover"
        Me.Carryover.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Carryover, "If checked, a waiting call is added to the new period ")
        Me.Carryover.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(112, 17)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(61, 13)
        Me.Label33.TabIndex = 434
        Me.Label33.Text = "Waiting TH"
        Me.ToolTip1.SetToolTip(Me.Label33, "Waiting time threshold in seconds , counter for Queue statistics")
        '
        'SendWQ
        '
        Me.SendWQ.Location = New System.Drawing.Point(6, 16)
        Me.SendWQ.Name = "SendWQ"
        Me.SendWQ.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SendWQ.Size = New System.Drawing.Size(98, 17)
        Me.SendWQ.TabIndex = 433
        Me.SendWQ.TabStop = False
        Me.SendWQ.Text = "Send WQ"
        Me.SendWQ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.SendWQ, "Send Queue Statistical data")
        Me.SendWQ.UseVisualStyleBackColor = True
        '
        'THDqueue
        '
        Me.THDqueue.Location = New System.Drawing.Point(179, 13)
        Me.THDqueue.MaxLength = 4
        Me.THDqueue.Name = "THDqueue"
        Me.THDqueue.Size = New System.Drawing.Size(33, 20)
        Me.THDqueue.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.THDqueue, "Waiting time threshold in seconds , counter for Queue statistics")
        '
        'NurFromWQ
        '
        Me.NurFromWQ.Location = New System.Drawing.Point(6, 36)
        Me.NurFromWQ.Name = "NurFromWQ"
        Me.NurFromWQ.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NurFromWQ.Size = New System.Drawing.Size(142, 17)
        Me.NurFromWQ.TabIndex = 435
        Me.NurFromWQ.TabStop = False
        Me.NurFromWQ.Text = "Log only calls from WQ"
        Me.NurFromWQ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.NurFromWQ, "if cheked just calls comming from the WQ are counted, if not checked all calls")
        Me.NurFromWQ.UseVisualStyleBackColor = True
        '
        'StbPBXtcpip
        '
        Me.StbPBXtcpip.Location = New System.Drawing.Point(118, 17)
        Me.StbPBXtcpip.Name = "StbPBXtcpip"
        Me.StbPBXtcpip.Size = New System.Drawing.Size(180, 20)
        Me.StbPBXtcpip.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.StbPBXtcpip, "IP adress of your Standby PBX (blank = no standby PBX)")
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 20)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(104, 13)
        Me.Label27.TabIndex = 400
        Me.Label27.Text = "Standby PBX IP-adr."
        Me.ToolTip1.SetToolTip(Me.Label27, "IP adress of your Standby PBX (blank = no standby PBX)")
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.StbhttpsSupport)
        Me.GroupBox7.Controls.Add(Me.Label28)
        Me.GroupBox7.Controls.Add(Me.StbPBXtcpip)
        Me.GroupBox7.Controls.Add(Me.StbAuthUser)
        Me.GroupBox7.Controls.Add(Me.Label29)
        Me.GroupBox7.Controls.Add(Me.Label27)
        Me.GroupBox7.Controls.Add(Me.StbAuthPass)
        Me.GroupBox7.Location = New System.Drawing.Point(317, 12)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(305, 127)
        Me.GroupBox7.TabIndex = 402
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "STANDBY PBX"
        Me.ToolTip1.SetToolTip(Me.GroupBox7, "Data for Standby PBX (blank=no Standby PBX)")
        '
        'StbhttpsSupport
        '
        Me.StbhttpsSupport.Location = New System.Drawing.Point(30, 95)
        Me.StbhttpsSupport.Name = "StbhttpsSupport"
        Me.StbhttpsSupport.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StbhttpsSupport.Size = New System.Drawing.Size(102, 17)
        Me.StbhttpsSupport.TabIndex = 404
        Me.StbhttpsSupport.TabStop = False
        Me.StbhttpsSupport.Text = "HTTPS"
        Me.StbhttpsSupport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.StbhttpsSupport, "Select if forced in the Standby PBX")
        Me.StbhttpsSupport.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(11, 46)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(61, 13)
        Me.Label28.TabIndex = 401
        Me.Label28.Text = "Admin User"
        '
        'StbAuthUser
        '
        Me.StbAuthUser.Location = New System.Drawing.Point(119, 43)
        Me.StbAuthUser.Name = "StbAuthUser"
        Me.StbAuthUser.Size = New System.Drawing.Size(179, 20)
        Me.StbAuthUser.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.StbAuthUser, "user for admin access to the Standby PBX")
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(11, 72)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(85, 13)
        Me.Label29.TabIndex = 403
        Me.Label29.Text = "Admin Password"
        '
        'StbAuthPass
        '
        Me.StbAuthPass.Location = New System.Drawing.Point(119, 69)
        Me.StbAuthPass.Name = "StbAuthPass"
        Me.StbAuthPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.StbAuthPass.Size = New System.Drawing.Size(179, 20)
        Me.StbAuthPass.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.StbAuthPass, "password for admin access to Standby PBX  ")
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label42)
        Me.GroupBox8.Controls.Add(Me.myOBpath)
        Me.GroupBox8.Controls.Add(Me.Outb_Trunk)
        Me.GroupBox8.Controls.Add(Me.Label39)
        Me.GroupBox8.Controls.Add(Me.Label37)
        Me.GroupBox8.Controls.Add(Me.Nprefix)
        Me.GroupBox8.Controls.Add(Me.Outbound)
        Me.GroupBox8.Controls.Add(Me.IVRrr)
        Me.GroupBox8.Controls.Add(Me.DelAbCalls)
        Me.GroupBox8.Controls.Add(Me.Label41)
        Me.GroupBox8.Controls.Add(Me.REStorePath)
        Me.GroupBox8.Controls.Add(Me.Shwpc)
        Me.GroupBox8.Controls.Add(Me.StbyPCAP)
        Me.GroupBox8.Controls.Add(Me.CFuser)
        Me.GroupBox8.Controls.Add(Me.ResPath)
        Me.GroupBox8.Controls.Add(Me.Label35)
        Me.GroupBox8.Controls.Add(Me.HTTPS)
        Me.GroupBox8.Controls.Add(Me.IPAddr)
        Me.GroupBox8.Controls.Add(Me.Label36)
        Me.GroupBox8.Controls.Add(Me.CFpath)
        Me.GroupBox8.Controls.Add(Me.Label38)
        Me.GroupBox8.Controls.Add(Me.CFpass)
        Me.GroupBox8.Controls.Add(Me.Label40)
        Me.GroupBox8.Location = New System.Drawing.Point(628, 12)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(305, 315)
        Me.GroupBox8.TabIndex = 439
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "CBR DATA"
        Me.ToolTip1.SetToolTip(Me.GroupBox8, "Data input from CBR (IVR)")
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(20, 186)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(79, 13)
        Me.Label42.TabIndex = 447
        Me.Label42.Text = "Path Outbound"
        Me.ToolTip1.SetToolTip(Me.Label42, "Path where Outbound Files are")
        '
        'myOBpath
        '
        Me.myOBpath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myOBpath.Location = New System.Drawing.Point(116, 183)
        Me.myOBpath.MaxLength = 100
        Me.myOBpath.Name = "myOBpath"
        Me.myOBpath.Size = New System.Drawing.Size(180, 20)
        Me.myOBpath.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.myOBpath, "Example C:\myCampain")
        '
        'Outb_Trunk
        '
        Me.Outb_Trunk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Outb_Trunk.Location = New System.Drawing.Point(116, 235)
        Me.Outb_Trunk.MaxLength = 4
        Me.Outb_Trunk.Name = "Outb_Trunk"
        Me.Outb_Trunk.Size = New System.Drawing.Size(51, 20)
        Me.Outb_Trunk.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.Outb_Trunk, "for Outbound: insert trunk access number if not includet in the imported Numbers." &
        " Example: 0")
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(21, 240)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(38, 13)
        Me.Label39.TabIndex = 449
        Me.Label39.Text = "Trunk "
        Me.ToolTip1.SetToolTip(Me.Label39, "for Outbound: insert trunk access number if not includet in the imported Numbers." &
        " Example: 0")
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(21, 212)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(56, 13)
        Me.Label37.TabIndex = 448
        Me.Label37.Text = "Nat. Prefix"
        Me.ToolTip1.SetToolTip(Me.Label37, "for Outbound: insert national prefix to normalize imported numbers")
        '
        'Nprefix
        '
        Me.Nprefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nprefix.Location = New System.Drawing.Point(116, 209)
        Me.Nprefix.MaxLength = 5
        Me.Nprefix.Name = "Nprefix"
        Me.Nprefix.Size = New System.Drawing.Size(50, 20)
        Me.Nprefix.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.Nprefix, "for Outbound: insert national prefix to normalize imported numbers. Example: 0049" &
        " for Germany")
        '
        'Outbound
        '
        Me.Outbound.AutoSize = True
        Me.Outbound.Location = New System.Drawing.Point(23, 156)
        Me.Outbound.Name = "Outbound"
        Me.Outbound.Size = New System.Drawing.Size(73, 17)
        Me.Outbound.TabIndex = 446
        Me.Outbound.TabStop = False
        Me.Outbound.Text = "Outbound"
        Me.ToolTip1.SetToolTip(Me.Outbound, "Load Outbound call campain files")
        Me.Outbound.UseVisualStyleBackColor = True
        '
        'IVRrr
        '
        Me.IVRrr.AutoSize = True
        Me.IVRrr.Location = New System.Drawing.Point(24, 279)
        Me.IVRrr.Name = "IVRrr"
        Me.IVRrr.Size = New System.Drawing.Size(175, 17)
        Me.IVRrr.TabIndex = 450
        Me.IVRrr.TabStop = False
        Me.IVRrr.Text = "Abandoned call overflow in IVR"
        Me.ToolTip1.SetToolTip(Me.IVRrr, "If the recall list is full and calls are not recalled will be saved in the IVR. I" &
        "f this feature is on no CF will be checked!")
        Me.IVRrr.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(114, 312)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(169, 33)
        Me.Label41.TabIndex = 317
        Me.Label41.Text = "172.16.88.99/DRIVE/CF0/REC/"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label41.Visible = False
        '
        'REStorePath
        '
        Me.REStorePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REStorePath.Location = New System.Drawing.Point(237, 276)
        Me.REStorePath.MaxLength = 100
        Me.REStorePath.Name = "REStorePath"
        Me.REStorePath.Size = New System.Drawing.Size(180, 20)
        Me.REStorePath.TabIndex = 462
        Me.ToolTip1.SetToolTip(Me.REStorePath, "Indicate the route path where the PCAP records are searched (leave blank in case " &
        "of CF!)")
        Me.REStorePath.Visible = False
        '
        'Shwpc
        '
        Me.Shwpc.AutoSize = True
        Me.Shwpc.Location = New System.Drawing.Point(24, 95)
        Me.Shwpc.Name = "Shwpc"
        Me.Shwpc.Size = New System.Drawing.Size(53, 17)
        Me.Shwpc.TabIndex = 443
        Me.Shwpc.TabStop = False
        Me.Shwpc.Text = "Show"
        Me.ToolTip1.SetToolTip(Me.Shwpc, "Shows Password in clear letters")
        Me.Shwpc.UseVisualStyleBackColor = True
        '
        'StbyPCAP
        '
        Me.StbyPCAP.AutoSize = True
        Me.StbyPCAP.Location = New System.Drawing.Point(237, 265)
        Me.StbyPCAP.Name = "StbyPCAP"
        Me.StbyPCAP.Size = New System.Drawing.Size(157, 17)
        Me.StbyPCAP.TabIndex = 460
        Me.StbyPCAP.TabStop = False
        Me.StbyPCAP.Text = "Follow Standby/Active PBX"
        Me.ToolTip1.SetToolTip(Me.StbyPCAP, "if the PBX address swap to the standby IP address also the CF (webdav) swap. Do n" &
        "ot activate if an external webDav is used. As stby IP address the PBX stby addre" &
        "ss is used.")
        Me.StbyPCAP.UseVisualStyleBackColor = True
        Me.StbyPCAP.Visible = False
        '
        'CFuser
        '
        Me.CFuser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CFuser.Location = New System.Drawing.Point(116, 43)
        Me.CFuser.MaxLength = 40
        Me.CFuser.Name = "CFuser"
        Me.CFuser.Size = New System.Drawing.Size(180, 20)
        Me.CFuser.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.CFuser, "Example: admin")
        '
        'ResPath
        '
        Me.ResPath.BackColor = System.Drawing.Color.Transparent
        Me.ResPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ResPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResPath.ForeColor = System.Drawing.Color.Black
        Me.ResPath.Location = New System.Drawing.Point(52, 311)
        Me.ResPath.Name = "ResPath"
        Me.ResPath.Size = New System.Drawing.Size(255, 57)
        Me.ResPath.TabIndex = 464
        Me.ToolTip1.SetToolTip(Me.ResPath, "Shows the path where the IVR files are expected /searched")
        Me.ResPath.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(21, 121)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(54, 13)
        Me.Label35.TabIndex = 445
        Me.Label35.Text = "Path CBR"
        Me.ToolTip1.SetToolTip(Me.Label35, "Path where CBR files are located ")
        '
        'HTTPS
        '
        Me.HTTPS.AutoSize = True
        Me.HTTPS.Location = New System.Drawing.Point(116, 95)
        Me.HTTPS.Name = "HTTPS"
        Me.HTTPS.Size = New System.Drawing.Size(62, 17)
        Me.HTTPS.TabIndex = 444
        Me.HTTPS.TabStop = False
        Me.HTTPS.Text = "HTTPS"
        Me.ToolTip1.SetToolTip(Me.HTTPS, "Check if HTTPS access is activated")
        Me.HTTPS.UseVisualStyleBackColor = True
        '
        'IPAddr
        '
        Me.IPAddr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IPAddr.Location = New System.Drawing.Point(116, 17)
        Me.IPAddr.MaxLength = 100
        Me.IPAddr.Name = "IPAddr"
        Me.IPAddr.Size = New System.Drawing.Size(180, 20)
        Me.IPAddr.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.IPAddr, "Example Webdav: 172.16.88.1/webdav - Example Compact Flash: 203.0.113.99 - Blank=" &
        "Feature off")
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(21, 20)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(44, 13)
        Me.Label36.TabIndex = 440
        Me.Label36.Text = "IP addr."
        Me.ToolTip1.SetToolTip(Me.Label36, "IP address where the IVR files are on, typically the same address of the PBX. Le" &
        "ave blank to switch off the feature.")
        '
        'CFpath
        '
        Me.CFpath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CFpath.Location = New System.Drawing.Point(116, 118)
        Me.CFpath.MaxLength = 100
        Me.CFpath.Name = "CFpath"
        Me.CFpath.Size = New System.Drawing.Size(180, 20)
        Me.CFpath.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.CFpath, "Example Webdav: /log/ - Example Compact Flash: /DRIVE/CF0/REC/ ")
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(21, 46)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(29, 13)
        Me.Label38.TabIndex = 441
        Me.Label38.Text = "User"
        Me.ToolTip1.SetToolTip(Me.Label38, "User name if necessary for access (example: admin)")
        '
        'CFpass
        '
        Me.CFpass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CFpass.Location = New System.Drawing.Point(116, 69)
        Me.CFpass.MaxLength = 40
        Me.CFpass.Name = "CFpass"
        Me.CFpass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.CFpass.Size = New System.Drawing.Size(180, 20)
        Me.CFpass.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.CFpass, "Example Webdav: linux - Example Compact Flash: ip800")
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(21, 72)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(53, 13)
        Me.Label40.TabIndex = 442
        Me.Label40.Text = "Password"
        Me.ToolTip1.SetToolTip(Me.Label40, "Password if necessary for access (example: ip800)")
        '
        '_3QueueName
        '
        Me._3QueueName.Location = New System.Drawing.Point(119, 268)
        Me._3QueueName.MaxLength = 14
        Me._3QueueName.Name = "_3QueueName"
        Me._3QueueName.Size = New System.Drawing.Size(180, 20)
        Me._3QueueName.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me._3QueueName, "Long Name ")
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(11, 272)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(112, 13)
        Me.Label51.TabIndex = 472
        Me.Label51.Text = "3. Queue Long Name "
        Me.ToolTip1.SetToolTip(Me.Label51, "Long Name (cn)")
        '
        '_4QueueName
        '
        Me._4QueueName.Location = New System.Drawing.Point(119, 294)
        Me._4QueueName.MaxLength = 14
        Me._4QueueName.Name = "_4QueueName"
        Me._4QueueName.Size = New System.Drawing.Size(180, 20)
        Me._4QueueName.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me._4QueueName, "Long Name ")
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(11, 298)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(112, 13)
        Me.Label53.TabIndex = 473
        Me.Label53.Text = "4. Queue Long Name "
        Me.ToolTip1.SetToolTip(Me.Label53, "Long Name (cn)")
        '
        '_5QueueName
        '
        Me._5QueueName.Location = New System.Drawing.Point(119, 320)
        Me._5QueueName.MaxLength = 14
        Me._5QueueName.Name = "_5QueueName"
        Me._5QueueName.Size = New System.Drawing.Size(180, 20)
        Me._5QueueName.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me._5QueueName, "Long Name ")
        '
        '_6QueueName
        '
        Me._6QueueName.Location = New System.Drawing.Point(119, 346)
        Me._6QueueName.MaxLength = 14
        Me._6QueueName.Name = "_6QueueName"
        Me._6QueueName.Size = New System.Drawing.Size(180, 20)
        Me._6QueueName.TabIndex = 51
        Me.ToolTip1.SetToolTip(Me._6QueueName, "Long Name ")
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(119, 400)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(180, 20)
        Me.TextBox9.TabIndex = 82
        Me.ToolTip1.SetToolTip(Me.TextBox9, "Primary Group of the Waiting queue (loaded from PBX)")
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(11, 324)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(112, 13)
        Me.Label55.TabIndex = 474
        Me.Label55.Text = "5. Queue Long Name "
        Me.ToolTip1.SetToolTip(Me.Label55, "Long Name (cn)")
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(119, 450)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(180, 20)
        Me.TextBox10.TabIndex = 85
        Me.ToolTip1.SetToolTip(Me.TextBox10, "Primary Group of the Waiting queue (loaded from PBX)")
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(10, 350)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(112, 13)
        Me.Label57.TabIndex = 475
        Me.Label57.Text = "6. Queue Long Name "
        Me.ToolTip1.SetToolTip(Me.Label57, "Long Name (cn)")
        '
        '_1QueueName
        '
        Me._1QueueName.Location = New System.Drawing.Point(119, 216)
        Me._1QueueName.MaxLength = 14
        Me._1QueueName.Name = "_1QueueName"
        Me._1QueueName.Size = New System.Drawing.Size(180, 20)
        Me._1QueueName.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me._1QueueName, "Long Name ")
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(11, 220)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(112, 13)
        Me.Label44.TabIndex = 470
        Me.Label44.Text = "1. Queue Long Name "
        Me.ToolTip1.SetToolTip(Me.Label44, "Long Name (cn)")
        '
        '_2QueueName
        '
        Me._2QueueName.Location = New System.Drawing.Point(119, 242)
        Me._2QueueName.MaxLength = 14
        Me._2QueueName.Name = "_2QueueName"
        Me._2QueueName.Size = New System.Drawing.Size(180, 20)
        Me._2QueueName.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me._2QueueName, "Long Name ")
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(11, 246)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(112, 13)
        Me.Label52.TabIndex = 471
        Me.Label52.Text = "2. Queue Long Name "
        Me.ToolTip1.SetToolTip(Me.Label52, "Long Name (cn)")
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Supervisor_CheckBox)
        Me.GroupBox5.Controls.Add(Me._2QueueName)
        Me.GroupBox5.Controls.Add(Me.Label52)
        Me.GroupBox5.Controls.Add(Me._1QueueName)
        Me.GroupBox5.Controls.Add(Me.Label44)
        Me.GroupBox5.Controls.Add(Me._6QueueName)
        Me.GroupBox5.Controls.Add(Me.TextBox10)
        Me.GroupBox5.Controls.Add(Me.Label57)
        Me.GroupBox5.Controls.Add(Me._5QueueName)
        Me.GroupBox5.Controls.Add(Me.TextBox9)
        Me.GroupBox5.Controls.Add(Me.Label55)
        Me.GroupBox5.Controls.Add(Me._4QueueName)
        Me.GroupBox5.Controls.Add(Me.Label53)
        Me.GroupBox5.Controls.Add(Me._3QueueName)
        Me.GroupBox5.Controls.Add(Me.Label51)
        Me.GroupBox5.Controls.Add(Me.ShwoIdleStat)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.SetupPW)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.LayoutX)
        Me.GroupBox5.Controls.Add(Me.AlwaysFG)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.iQMname)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.Sprache)
        Me.GroupBox5.Location = New System.Drawing.Point(628, 332)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(305, 376)
        Me.GroupBox5.TabIndex = 462
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "LAYOUT"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 65)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 13)
        Me.Label16.TabIndex = 467
        Me.Label16.Text = "Layout"
        Me.Label16.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 13)
        Me.Label6.TabIndex = 466
        Me.Label6.Text = "Language"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(7, 650)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(77, 27)
        Me.Button4.TabIndex = 370
        Me.Button4.Text = "Help (local)"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Help01
        '
        Me.Help01.Location = New System.Drawing.Point(6, 683)
        Me.Help01.Name = "Help01"
        Me.Help01.Size = New System.Drawing.Size(77, 27)
        Me.Help01.TabIndex = 373
        Me.Help01.Text = "Help (online)"
        Me.Help01.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ResPosition
        '
        Me.ResPosition.Location = New System.Drawing.Point(90, 650)
        Me.ResPosition.Name = "ResPosition"
        Me.ResPosition.Size = New System.Drawing.Size(77, 27)
        Me.ResPosition.TabIndex = 371
        Me.ResPosition.Text = "reset position "
        Me.ResPosition.UseVisualStyleBackColor = True
        '
        'Achtzehn
        '
        Me.Achtzehn.Location = New System.Drawing.Point(105, 273)
        Me.Achtzehn.Name = "Achtzehn"
        Me.Achtzehn.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Achtzehn.Size = New System.Drawing.Size(56, 17)
        Me.Achtzehn.TabIndex = 491
        Me.Achtzehn.TabStop = False
        Me.Achtzehn.Text = "18:00"
        Me.Achtzehn.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Achtzehn, "Mail each Day at 18:00")
        Me.Achtzehn.UseVisualStyleBackColor = True
        '
        'setup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(947, 715)
        Me.Controls.Add(Me.ResPosition)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.ExlGroup)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Help01)
        Me.Controls.Add(Me.SSLmail)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CAS)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "setup"
        Me.Text = " "
        Me.ToolTip1.SetToolTip(Me, "Post Call Processing time, default general value for all Agent, in seconds")
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ExlGroup.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
