Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SekTimer = New System.Windows.Forms.Timer(Me.components)
        Me.LinkCheck = New System.Windows.Forms.Timer(Me.components)
        Me.TCPid = New System.Windows.Forms.Label()
        Me.Csetup = New System.Windows.Forms.Button()
        Me.TCPerror = New System.Windows.Forms.Label()
        Me.LogONOFF = New System.Windows.Forms.Button()
        Me.TC01S = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TC01M = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.CW02 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CW01 = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.CA02 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CA01 = New System.Windows.Forms.TextBox()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.AH06TC = New System.Windows.Forms.TextBox()
        Me.ResetButt = New System.Windows.Forms.Button()
        Me.JobBuffer = New System.Windows.Forms.ListBox()
        Me.AH06 = New System.Windows.Forms.GroupBox()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.AH06AA = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.AH06PA = New System.Windows.Forms.TextBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Pannelxx1 = New System.Windows.Forms.Panel()
        Me.AH06PC = New System.Windows.Forms.TextBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Panel96 = New System.Windows.Forms.Panel()
        Me.AH06AC = New System.Windows.Forms.TextBox()
        Me.Panel91 = New System.Windows.Forms.Panel()
        Me.AH06AAS = New System.Windows.Forms.TextBox()
        Me.AH06AAM = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.AH06TA = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.AH06TWD = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.AH06TWM = New System.Windows.Forms.TextBox()
        Me.AH06TWH = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.AH06TWS = New System.Windows.Forms.TextBox()
        Me.Panel56 = New System.Windows.Forms.Panel()
        Me.AH06AWS = New System.Windows.Forms.TextBox()
        Me.AH06AWM = New System.Windows.Forms.TextBox()
        Me.TextBox94 = New System.Windows.Forms.TextBox()
        Me.Panel57 = New System.Windows.Forms.Panel()
        Me.AH06PWS = New System.Windows.Forms.TextBox()
        Me.AH06PWM = New System.Windows.Forms.TextBox()
        Me.TextBox97 = New System.Windows.Forms.TextBox()
        Me.Label_average = New System.Windows.Forms.Label()
        Me.Label_Peak = New System.Windows.Forms.Label()
        Me.Label_WT = New System.Windows.Forms.Label()
        Me.Label_calls = New System.Windows.Forms.Label()
        Me.Label_aban = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.THAarm = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.THWarm = New System.Windows.Forms.Button()
        Me.Mute = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.THCarm = New System.Windows.Forms.Button()
        Me.THWAset = New System.Windows.Forms.TextBox()
        Me.THAWSet = New System.Windows.Forms.TextBox()
        Me.THWCSet = New System.Windows.Forms.TextBox()
        Me.THAASet = New System.Windows.Forms.TextBox()
        Me.Panel78 = New System.Windows.Forms.Panel()
        Me.THAAC = New System.Windows.Forms.TextBox()
        Me.THWWSet = New System.Windows.Forms.TextBox()
        Me.THCASet = New System.Windows.Forms.TextBox()
        Me.Panel77 = New System.Windows.Forms.Panel()
        Me.THCAC = New System.Windows.Forms.TextBox()
        Me.Panel76 = New System.Windows.Forms.Panel()
        Me.THWAC = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.THClast = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.THWlast = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.THAlast = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.WP01set = New System.Windows.Forms.TextBox()
        Me.QMexit = New System.Windows.Forms.Button()
        Me.MaxMin = New System.Windows.Forms.Button()
        Me.Panel79 = New System.Windows.Forms.Panel()
        Me.UPTd = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.UPTh = New System.Windows.Forms.TextBox()
        Me.UPTm = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.UPTs = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.WP01BUGWR = New System.Windows.Forms.Button()
        Me.WP01INWRU = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.SetDummy = New System.Windows.Forms.Label()
        Me.Vorsicht = New System.Windows.Forms.PictureBox()
        Me.AgShow = New System.Windows.Forms.Button()
        Me.EnterPW = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DumpStat = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.DumpWQ = New System.Windows.Forms.Button()
        Me.LstHour = New System.Windows.Forms.Button()
        Me.StandbyActive = New System.Windows.Forms.PictureBox()
        Me.AGPhoneNR = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.AH04 = New System.Windows.Forms.GroupBox()
        Me.Panel106 = New System.Windows.Forms.Panel()
        Me.AH04AA = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LastSave = New System.Windows.Forms.Label()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.AH04PA = New System.Windows.Forms.TextBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.Panel54 = New System.Windows.Forms.Panel()
        Me.AH04PC = New System.Windows.Forms.TextBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.Panel101 = New System.Windows.Forms.Panel()
        Me.AH04AC = New System.Windows.Forms.TextBox()
        Me.Panel102 = New System.Windows.Forms.Panel()
        Me.AH04AAS = New System.Windows.Forms.TextBox()
        Me.AH04AAM = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.Panel103 = New System.Windows.Forms.Panel()
        Me.AH04TA = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Panel104 = New System.Windows.Forms.Panel()
        Me.AH04TC = New System.Windows.Forms.TextBox()
        Me.Panel105 = New System.Windows.Forms.Panel()
        Me.AH04TWD = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.AH04TWM = New System.Windows.Forms.TextBox()
        Me.AH04TWH = New System.Windows.Forms.TextBox()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.AH04TWS = New System.Windows.Forms.TextBox()
        Me.Panel107 = New System.Windows.Forms.Panel()
        Me.AH04AWS = New System.Windows.Forms.TextBox()
        Me.AH04AWM = New System.Windows.Forms.TextBox()
        Me.TextBox60 = New System.Windows.Forms.TextBox()
        Me.Panel108 = New System.Windows.Forms.Panel()
        Me.AH04PWS = New System.Windows.Forms.TextBox()
        Me.AH04PWM = New System.Windows.Forms.TextBox()
        Me.TextBox63 = New System.Windows.Forms.TextBox()
        Me.AH01 = New System.Windows.Forms.GroupBox()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.AH01AA = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.AH01PA = New System.Windows.Forms.TextBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.AH01PC = New System.Windows.Forms.TextBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.AH01AC = New System.Windows.Forms.TextBox()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.AH01AAS = New System.Windows.Forms.TextBox()
        Me.AH01AAM = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.AH01TA = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.AH01TC = New System.Windows.Forms.TextBox()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.AH01TWD = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.AH01TWM = New System.Windows.Forms.TextBox()
        Me.AH01TWH = New System.Windows.Forms.TextBox()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.TextBox56 = New System.Windows.Forms.TextBox()
        Me.AH01TWS = New System.Windows.Forms.TextBox()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.AH01AWS = New System.Windows.Forms.TextBox()
        Me.AH01AWM = New System.Windows.Forms.TextBox()
        Me.TextBox62 = New System.Windows.Forms.TextBox()
        Me.Panel92 = New System.Windows.Forms.Panel()
        Me.AH01PWS = New System.Windows.Forms.TextBox()
        Me.AH01PWM = New System.Windows.Forms.TextBox()
        Me.TextBox68 = New System.Windows.Forms.TextBox()
        Me.AH05 = New System.Windows.Forms.GroupBox()
        Me.Panel116 = New System.Windows.Forms.Panel()
        Me.AH05AA = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.Panel109 = New System.Windows.Forms.Panel()
        Me.AH05PA = New System.Windows.Forms.TextBox()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.Panel110 = New System.Windows.Forms.Panel()
        Me.AH05PC = New System.Windows.Forms.TextBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.Panel111 = New System.Windows.Forms.Panel()
        Me.AH05AC = New System.Windows.Forms.TextBox()
        Me.Panel112 = New System.Windows.Forms.Panel()
        Me.AH05AAS = New System.Windows.Forms.TextBox()
        Me.AH05AAM = New System.Windows.Forms.TextBox()
        Me.TextBox74 = New System.Windows.Forms.TextBox()
        Me.Panel113 = New System.Windows.Forms.Panel()
        Me.AH05TA = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel114 = New System.Windows.Forms.Panel()
        Me.AH05TC = New System.Windows.Forms.TextBox()
        Me.Panel115 = New System.Windows.Forms.Panel()
        Me.AH05TWD = New System.Windows.Forms.TextBox()
        Me.TextBox78 = New System.Windows.Forms.TextBox()
        Me.AH05TWM = New System.Windows.Forms.TextBox()
        Me.AH05TWH = New System.Windows.Forms.TextBox()
        Me.TextBox81 = New System.Windows.Forms.TextBox()
        Me.TextBox82 = New System.Windows.Forms.TextBox()
        Me.AH05TWS = New System.Windows.Forms.TextBox()
        Me.Panel117 = New System.Windows.Forms.Panel()
        Me.AH05AWS = New System.Windows.Forms.TextBox()
        Me.AH05AWM = New System.Windows.Forms.TextBox()
        Me.TextBox87 = New System.Windows.Forms.TextBox()
        Me.Panel118 = New System.Windows.Forms.Panel()
        Me.AH05PWS = New System.Windows.Forms.TextBox()
        Me.AH05PWM = New System.Windows.Forms.TextBox()
        Me.TextBox90 = New System.Windows.Forms.TextBox()
        Me.AH02 = New System.Windows.Forms.GroupBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.AH02AA = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.FromReset = New System.Windows.Forms.Label()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.AH02PA = New System.Windows.Forms.TextBox()
        Me.PictureBox33 = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.AH02PC = New System.Windows.Forms.TextBox()
        Me.PictureBox34 = New System.Windows.Forms.PictureBox()
        Me.PictureBox35 = New System.Windows.Forms.PictureBox()
        Me.PictureBox36 = New System.Windows.Forms.PictureBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.AH02AC = New System.Windows.Forms.TextBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.AH02AAS = New System.Windows.Forms.TextBox()
        Me.AH02AAM = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.AH02TA = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.AH02TC = New System.Windows.Forms.TextBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.AH02TWD = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.AH02TWM = New System.Windows.Forms.TextBox()
        Me.AH02TWH = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.AH02TWS = New System.Windows.Forms.TextBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.AH02AWS = New System.Windows.Forms.TextBox()
        Me.AH02AWM = New System.Windows.Forms.TextBox()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.AH02PWS = New System.Windows.Forms.TextBox()
        Me.AH02PWM = New System.Windows.Forms.TextBox()
        Me.TextBox58 = New System.Windows.Forms.TextBox()
        Me.AH03 = New System.Windows.Forms.GroupBox()
        Me.Panel61 = New System.Windows.Forms.Panel()
        Me.AH03AA = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PictureBox37 = New System.Windows.Forms.PictureBox()
        Me.PictureBox38 = New System.Windows.Forms.PictureBox()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.AH03PA = New System.Windows.Forms.TextBox()
        Me.PictureBox39 = New System.Windows.Forms.PictureBox()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.AH03PC = New System.Windows.Forms.TextBox()
        Me.PictureBox40 = New System.Windows.Forms.PictureBox()
        Me.PictureBox41 = New System.Windows.Forms.PictureBox()
        Me.PictureBox42 = New System.Windows.Forms.PictureBox()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.AH03AC = New System.Windows.Forms.TextBox()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.AH03AAS = New System.Windows.Forms.TextBox()
        Me.AH03AAM = New System.Windows.Forms.TextBox()
        Me.TextBox70 = New System.Windows.Forms.TextBox()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.AH03TA = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel55 = New System.Windows.Forms.Panel()
        Me.AH03TC = New System.Windows.Forms.TextBox()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.AH03TWD = New System.Windows.Forms.TextBox()
        Me.TextBox75 = New System.Windows.Forms.TextBox()
        Me.AH03TWM = New System.Windows.Forms.TextBox()
        Me.AH03TWH = New System.Windows.Forms.TextBox()
        Me.TextBox79 = New System.Windows.Forms.TextBox()
        Me.TextBox80 = New System.Windows.Forms.TextBox()
        Me.AH03TWS = New System.Windows.Forms.TextBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Panel86 = New System.Windows.Forms.Panel()
        Me.AH03AWS = New System.Windows.Forms.TextBox()
        Me.AH03AWM = New System.Windows.Forms.TextBox()
        Me.TextBox88 = New System.Windows.Forms.TextBox()
        Me.Panel93 = New System.Windows.Forms.Panel()
        Me.AH03PWS = New System.Windows.Forms.TextBox()
        Me.AH03PWM = New System.Windows.Forms.TextBox()
        Me.TextBox92 = New System.Windows.Forms.TextBox()
        Me.AH07 = New System.Windows.Forms.GroupBox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.AH07AA = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PictureBox43 = New System.Windows.Forms.PictureBox()
        Me.PictureBox44 = New System.Windows.Forms.PictureBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.AH07PA = New System.Windows.Forms.TextBox()
        Me.PictureBox45 = New System.Windows.Forms.PictureBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.AH07PC = New System.Windows.Forms.TextBox()
        Me.PictureBox46 = New System.Windows.Forms.PictureBox()
        Me.PictureBox47 = New System.Windows.Forms.PictureBox()
        Me.PictureBox48 = New System.Windows.Forms.PictureBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.AH07AC = New System.Windows.Forms.TextBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.AH07AAS = New System.Windows.Forms.TextBox()
        Me.AH07AAM = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.AH07TA = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.AH07TC = New System.Windows.Forms.TextBox()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.AH07TWD = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.AH07TWM = New System.Windows.Forms.TextBox()
        Me.AH07TWH = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.AH07TWS = New System.Windows.Forms.TextBox()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.AH07AWS = New System.Windows.Forms.TextBox()
        Me.AH07AWM = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.AH07PWS = New System.Windows.Forms.TextBox()
        Me.AH07PWM = New System.Windows.Forms.TextBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.AH08 = New System.Windows.Forms.GroupBox()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.AH08AA = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PictureBox49 = New System.Windows.Forms.PictureBox()
        Me.PictureBox50 = New System.Windows.Forms.PictureBox()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.AH08PA = New System.Windows.Forms.TextBox()
        Me.PictureBox51 = New System.Windows.Forms.PictureBox()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.AH08PC = New System.Windows.Forms.TextBox()
        Me.PictureBox52 = New System.Windows.Forms.PictureBox()
        Me.PictureBox53 = New System.Windows.Forms.PictureBox()
        Me.PictureBox54 = New System.Windows.Forms.PictureBox()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.AH08AC = New System.Windows.Forms.TextBox()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.AH08AAS = New System.Windows.Forms.TextBox()
        Me.AH08AAM = New System.Windows.Forms.TextBox()
        Me.TextBox65 = New System.Windows.Forms.TextBox()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.AH08TA = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.AH08TC = New System.Windows.Forms.TextBox()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.AH08TWD = New System.Windows.Forms.TextBox()
        Me.TextBox71 = New System.Windows.Forms.TextBox()
        Me.AH08TWM = New System.Windows.Forms.TextBox()
        Me.AH08TWH = New System.Windows.Forms.TextBox()
        Me.TextBox76 = New System.Windows.Forms.TextBox()
        Me.TextBox77 = New System.Windows.Forms.TextBox()
        Me.AH08TWS = New System.Windows.Forms.TextBox()
        Me.Panel87 = New System.Windows.Forms.Panel()
        Me.AH08AWS = New System.Windows.Forms.TextBox()
        Me.AH08AWM = New System.Windows.Forms.TextBox()
        Me.TextBox89 = New System.Windows.Forms.TextBox()
        Me.Panel88 = New System.Windows.Forms.Panel()
        Me.AH08PWS = New System.Windows.Forms.TextBox()
        Me.AH08PWM = New System.Windows.Forms.TextBox()
        Me.TextBox95 = New System.Windows.Forms.TextBox()
        Me.PictureBox55 = New System.Windows.Forms.PictureBox()
        Me.PictureBox56 = New System.Windows.Forms.PictureBox()
        Me.PictureBox57 = New System.Windows.Forms.PictureBox()
        Me.PictureBox58 = New System.Windows.Forms.PictureBox()
        Me.PictureBox59 = New System.Windows.Forms.PictureBox()
        Me.PictureBox60 = New System.Windows.Forms.PictureBox()
        Me.CFpicture = New System.Windows.Forms.PictureBox()
        Me.CFCNT = New System.Windows.Forms.TextBox()
        Me.AGCNT = New System.Windows.Forms.TextBox()
        Me.PictureBox61 = New System.Windows.Forms.PictureBox()
        Me.PartialQ = New System.Windows.Forms.PictureBox()
        Me.Achtung = New System.Windows.Forms.Button()
        Me.WebbrLDAP = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.NrAgent = New System.Windows.Forms.Label()
        Me.ClearCamp = New System.Windows.Forms.Button()
        Me.Agport = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel80 = New System.Windows.Forms.Panel()
        Me.AG01 = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Panel81 = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.AG02 = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Panel82 = New System.Windows.Forms.Panel()
        Me.AG03 = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Panel83 = New System.Windows.Forms.Panel()
        Me.AG04 = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Panel84 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.AG05 = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Panel85 = New System.Windows.Forms.Panel()
        Me.AG06 = New System.Windows.Forms.TextBox()
        Me.AC06 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.ArmDummy = New System.Windows.Forms.Label()
        Me.AlarmDummy = New System.Windows.Forms.Label()
        Me.OnDummy = New System.Windows.Forms.Label()
        Me.OffDummy = New System.Windows.Forms.Label()
        Me.MinDummy = New System.Windows.Forms.Label()
        Me.MaxDummy = New System.Windows.Forms.Label()
        Me.LogonDummy = New System.Windows.Forms.Label()
        Me.LogoffDummy = New System.Windows.Forms.Label()
        Me.FromResetDummy = New System.Windows.Forms.Label()
        Me.TTDummy = New System.Windows.Forms.Label()
        Me.TToff = New System.Windows.Forms.Label()
        Me.CloseDummy = New System.Windows.Forms.Label()
        Me.YesDummy = New System.Windows.Forms.Label()
        Me.NoDummy = New System.Windows.Forms.Label()
        Me.FreiDummy = New System.Windows.Forms.Label()
        Me.LabPW = New System.Windows.Forms.Label()
        Me.Ueberschrift = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Startup = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel98 = New System.Windows.Forms.Panel()
        Me.M15CA = New System.Windows.Forms.TextBox()
        Me.Panel95 = New System.Windows.Forms.Panel()
        Me.M15CI = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel97 = New System.Windows.Forms.Panel()
        Me.M15AL = New System.Windows.Forms.TextBox()
        Me.Panel99 = New System.Windows.Forms.Panel()
        Me.M15CO = New System.Windows.Forms.TextBox()
        Me.Panel100 = New System.Windows.Forms.Panel()
        Me.M15H = New System.Windows.Forms.TextBox()
        Me.M15M = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.StandbyLabel = New System.Windows.Forms.Label()
        Me.Help_WT = New System.Windows.Forms.Label()
        Me.Help_Calls = New System.Windows.Forms.Label()
        Me.Help_Aban = New System.Windows.Forms.Label()
        Me.Help_Total = New System.Windows.Forms.Label()
        Me.Help_Peak = New System.Windows.Forms.Label()
        Me.Help_Aver = New System.Windows.Forms.Label()
        Me.CFPanel = New System.Windows.Forms.Panel()
        Me.AGpannel = New System.Windows.Forms.Panel()
        Me.IVRpannel = New System.Windows.Forms.Panel()
        Me.IVRSCNT = New System.Windows.Forms.TextBox()
        Me.BKGTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.M15TH = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.M15WA = New System.Windows.Forms.TextBox()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.M15WP = New System.Windows.Forms.TextBox()
        Me.Panel991 = New System.Windows.Forms.Panel()
        Me.M15sek = New System.Windows.Forms.TextBox()
        Me.RepFehler = New System.Windows.Forms.Label()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.RGR = New System.Windows.Forms.TextBox()
        Me.GR02 = New System.Windows.Forms.TextBox()
        Me.GR01 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.bgw = New System.ComponentModel.BackgroundWorker()
        Me.MasterBuffer = New System.Windows.Forms.ListBox()
        Me.MasterTimer = New System.Windows.Forms.Timer(Me.components)
        Me.PBXstatus = New System.Windows.Forms.Label()
        Me.MasterArbeitsbuffer = New System.Windows.Forms.ListBox()
        Me.WU2ndQ = New System.Windows.Forms.TextBox()
        Me.Panel62 = New System.Windows.Forms.Panel()
        Me.M15AO = New System.Windows.Forms.TextBox()
        Me.VersionLab = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.AH06.SuspendLayout()
        Me.Panel52.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel53.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pannelxx1.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel96.SuspendLayout()
        Me.Panel91.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel78.SuspendLayout()
        Me.Panel77.SuspendLayout()
        Me.Panel76.SuspendLayout()
        Me.Panel79.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Vorsicht, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StandbyActive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AGPhoneNR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AH04.SuspendLayout()
        Me.Panel106.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel50.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel54.SuspendLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel101.SuspendLayout()
        Me.Panel102.SuspendLayout()
        Me.Panel103.SuspendLayout()
        Me.Panel104.SuspendLayout()
        Me.Panel105.SuspendLayout()
        Me.Panel107.SuspendLayout()
        Me.Panel108.SuspendLayout()
        Me.AH01.SuspendLayout()
        Me.Panel48.SuspendLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel41.SuspendLayout()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel42.SuspendLayout()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel43.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel92.SuspendLayout()
        Me.AH05.SuspendLayout()
        Me.Panel116.SuspendLayout()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel109.SuspendLayout()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel110.SuspendLayout()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel111.SuspendLayout()
        Me.Panel112.SuspendLayout()
        Me.Panel113.SuspendLayout()
        Me.Panel114.SuspendLayout()
        Me.Panel115.SuspendLayout()
        Me.Panel117.SuspendLayout()
        Me.Panel118.SuspendLayout()
        Me.AH02.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.AH03.SuspendLayout()
        Me.Panel61.SuspendLayout()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox38, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel25.SuspendLayout()
        CType(Me.PictureBox39, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel26.SuspendLayout()
        CType(Me.PictureBox40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel27.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel86.SuspendLayout()
        Me.Panel93.SuspendLayout()
        Me.AH07.SuspendLayout()
        Me.Panel21.SuspendLayout()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox44, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox45, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.PictureBox46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox48, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.AH08.SuspendLayout()
        Me.Panel40.SuspendLayout()
        CType(Me.PictureBox49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox50, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel33.SuspendLayout()
        CType(Me.PictureBox51, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel34.SuspendLayout()
        CType(Me.PictureBox52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox54, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel35.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel87.SuspendLayout()
        Me.Panel88.SuspendLayout()
        CType(Me.PictureBox55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CFpicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PartialQ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel80.SuspendLayout()
        Me.Panel81.SuspendLayout()
        Me.Panel82.SuspendLayout()
        Me.Panel83.SuspendLayout()
        Me.Panel84.SuspendLayout()
        Me.Panel85.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel98.SuspendLayout()
        Me.Panel95.SuspendLayout()
        Me.Panel97.SuspendLayout()
        Me.Panel99.SuspendLayout()
        Me.Panel100.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CFPanel.SuspendLayout()
        Me.AGpannel.SuspendLayout()
        Me.IVRpannel.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel991.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.SuspendLayout()
        '
        'SekTimer
        '
        Me.SekTimer.Enabled = True
        Me.SekTimer.Interval = 1000
        '
        'LinkCheck
        '
        Me.LinkCheck.Interval = 1000
        '
        'TCPid
        '
        Me.TCPid.AutoSize = True
        Me.TCPid.BackColor = System.Drawing.Color.Transparent
        Me.TCPid.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TCPid.ForeColor = System.Drawing.Color.LightGray
        Me.TCPid.Location = New System.Drawing.Point(8, 648)
        Me.TCPid.Name = "TCPid"
        Me.TCPid.Size = New System.Drawing.Size(40, 15)
        Me.TCPid.TabIndex = 5
        Me.TCPid.Text = "TCPid"
        '
        'Csetup
        '
        Me.Csetup.BackColor = System.Drawing.Color.White
        Me.Csetup.BackgroundImage = My.Resources.Resources.Setup_022
        Me.Csetup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Csetup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Csetup.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Csetup.ForeColor = System.Drawing.Color.White
        Me.Csetup.Location = New System.Drawing.Point(169, 604)
        Me.Csetup.Name = "Csetup"
        Me.Csetup.Size = New System.Drawing.Size(21, 21)
        Me.Csetup.TabIndex = 110
        Me.ToolTip1.SetToolTip(Me.Csetup, "Basic setups for the application")
        Me.Csetup.UseVisualStyleBackColor = False
        '
        'TCPerror
        '
        Me.TCPerror.AutoSize = True
        Me.TCPerror.BackColor = System.Drawing.Color.Transparent
        Me.TCPerror.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TCPerror.ForeColor = System.Drawing.Color.LightGray
        Me.TCPerror.Location = New System.Drawing.Point(391, 631)
        Me.TCPerror.Name = "TCPerror"
        Me.TCPerror.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TCPerror.Size = New System.Drawing.Size(59, 15)
        Me.TCPerror.TabIndex = 12
        Me.TCPerror.Text = "TCPerror"
        '
        'LogONOFF
        '
        Me.LogONOFF.BackColor = System.Drawing.Color.DimGray
        Me.LogONOFF.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogONOFF.ForeColor = System.Drawing.Color.Black
        Me.LogONOFF.Location = New System.Drawing.Point(89, 10)
        Me.LogONOFF.Name = "LogONOFF"
        Me.LogONOFF.Size = New System.Drawing.Size(71, 24)
        Me.LogONOFF.TabIndex = 140
        Me.LogONOFF.Text = "LOG ON"
        Me.ToolTip1.SetToolTip(Me.LogONOFF, "Switch on/off logging data each hour")
        Me.LogONOFF.UseVisualStyleBackColor = False
        Me.LogONOFF.Visible = False
        '
        'TC01S
        '
        Me.TC01S.BackColor = System.Drawing.SystemColors.InfoText
        Me.TC01S.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TC01S.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TC01S.ForeColor = System.Drawing.Color.OrangeRed
        Me.TC01S.Location = New System.Drawing.Point(86, 19)
        Me.TC01S.Name = "TC01S"
        Me.TC01S.ReadOnly = True
        Me.TC01S.Size = New System.Drawing.Size(70, 55)
        Me.TC01S.TabIndex = 16
        Me.TC01S.TabStop = False
        Me.TC01S.Text = "00"
        Me.TC01S.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.OrangeRed
        Me.TextBox5.Location = New System.Drawing.Point(65, 19)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(28, 55)
        Me.TextBox5.TabIndex = 15
        Me.TextBox5.TabStop = False
        Me.TextBox5.Text = ":"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TC01M
        '
        Me.TC01M.BackColor = System.Drawing.SystemColors.InfoText
        Me.TC01M.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TC01M.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TC01M.ForeColor = System.Drawing.Color.OrangeRed
        Me.TC01M.Location = New System.Drawing.Point(3, 19)
        Me.TC01M.Name = "TC01M"
        Me.TC01M.ReadOnly = True
        Me.TC01M.Size = New System.Drawing.Size(70, 55)
        Me.TC01M.TabIndex = 14
        Me.TC01M.TabStop = False
        Me.TC01M.Text = "00"
        Me.TC01M.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DimGray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TextBox5)
        Me.Panel1.Controls.Add(Me.TC01S)
        Me.Panel1.Controls.Add(Me.TC01M)
        Me.Panel1.Location = New System.Drawing.Point(20, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Panel1.Size = New System.Drawing.Size(161, 91)
        Me.Panel1.TabIndex = 18
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(2, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(154, 16)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "waiting"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 7)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "TC01"
        Me.Label1.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DimGray
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.CW02)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.CW01)
        Me.Panel4.Location = New System.Drawing.Point(195, 28)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(78, 91)
        Me.Panel4.TabIndex = 24
        '
        'CW02
        '
        Me.CW02.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.CW02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CW02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CW02.ForeColor = System.Drawing.Color.Gainsboro
        Me.CW02.Location = New System.Drawing.Point(46, 74)
        Me.CW02.Name = "CW02"
        Me.CW02.ReadOnly = True
        Me.CW02.Size = New System.Drawing.Size(32, 15)
        Me.CW02.TabIndex = 14
        Me.CW02.TabStop = False
        Me.CW02.Text = "00"
        Me.CW02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CW02.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(3, 1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 16)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "calls"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(4, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 7)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "CW01"
        Me.Label11.Visible = False
        '
        'CW01
        '
        Me.CW01.BackColor = System.Drawing.SystemColors.InfoText
        Me.CW01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CW01.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CW01.ForeColor = System.Drawing.Color.OrangeRed
        Me.CW01.Location = New System.Drawing.Point(3, 19)
        Me.CW01.Name = "CW01"
        Me.CW01.ReadOnly = True
        Me.CW01.Size = New System.Drawing.Size(70, 55)
        Me.CW01.TabIndex = 14
        Me.CW01.TabStop = False
        Me.CW01.Text = "00"
        Me.CW01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CW01.WordWrap = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.DimGray
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.CA02)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Controls.Add(Me.CA01)
        Me.Panel5.Location = New System.Drawing.Point(286, 28)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(78, 91)
        Me.Panel5.TabIndex = 25
        '
        'CA02
        '
        Me.CA02.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.CA02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CA02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CA02.ForeColor = System.Drawing.Color.Gainsboro
        Me.CA02.Location = New System.Drawing.Point(43, 75)
        Me.CA02.Name = "CA02"
        Me.CA02.ReadOnly = True
        Me.CA02.Size = New System.Drawing.Size(32, 15)
        Me.CA02.TabIndex = 24
        Me.CA02.TabStop = False
        Me.CA02.Text = "00"
        Me.CA02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CA02.Visible = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(-1, 1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 16)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "abandoned"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(3, 75)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 7)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "CA01"
        Me.Label13.Visible = False
        '
        'CA01
        '
        Me.CA01.BackColor = System.Drawing.SystemColors.InfoText
        Me.CA01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CA01.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CA01.ForeColor = System.Drawing.Color.OrangeRed
        Me.CA01.Location = New System.Drawing.Point(3, 20)
        Me.CA01.Name = "CA01"
        Me.CA01.ReadOnly = True
        Me.CA01.Size = New System.Drawing.Size(70, 55)
        Me.CA01.TabIndex = 14
        Me.CA01.TabStop = False
        Me.CA01.Text = "00"
        Me.CA01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.DimGray
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.AH06TC)
        Me.Panel24.Location = New System.Drawing.Point(28, 69)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(105, 32)
        Me.Panel24.TabIndex = 21
        '
        'AH06TC
        '
        Me.AH06TC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH06TC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH06TC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH06TC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH06TC.Location = New System.Drawing.Point(3, 3)
        Me.AH06TC.Name = "AH06TC"
        Me.AH06TC.ReadOnly = True
        Me.AH06TC.Size = New System.Drawing.Size(97, 24)
        Me.AH06TC.TabIndex = 14
        Me.AH06TC.TabStop = False
        Me.AH06TC.Text = "0000000"
        Me.AH06TC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH06TC, "NUMBER")
        '
        'ResetButt
        '
        Me.ResetButt.BackColor = System.Drawing.Color.OrangeRed
        Me.ResetButt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ResetButt.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetButt.ForeColor = System.Drawing.Color.White
        Me.ResetButt.Location = New System.Drawing.Point(136, 73)
        Me.ResetButt.Name = "ResetButt"
        Me.ResetButt.Size = New System.Drawing.Size(60, 24)
        Me.ResetButt.TabIndex = 100
        Me.ResetButt.Text = "RESET"
        Me.ToolTip1.SetToolTip(Me.ResetButt, "Caution: reset all counters in this counter group")
        Me.ResetButt.UseVisualStyleBackColor = False
        '
        'JobBuffer
        '
        Me.JobBuffer.FormattingEnabled = True
        Me.JobBuffer.Location = New System.Drawing.Point(935, 625)
        Me.JobBuffer.Name = "JobBuffer"
        Me.JobBuffer.Size = New System.Drawing.Size(108, 43)
        Me.JobBuffer.TabIndex = 147
        Me.JobBuffer.Visible = False
        '
        'AH06
        '
        Me.AH06.BackColor = System.Drawing.Color.Transparent
        Me.AH06.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.AH06.Controls.Add(Me.Panel52)
        Me.AH06.Controls.Add(Me.Label23)
        Me.AH06.Controls.Add(Me.PictureBox11)
        Me.AH06.Controls.Add(Me.PictureBox10)
        Me.AH06.Controls.Add(Me.Panel53)
        Me.AH06.Controls.Add(Me.PictureBox9)
        Me.AH06.Controls.Add(Me.Pannelxx1)
        Me.AH06.Controls.Add(Me.PictureBox8)
        Me.AH06.Controls.Add(Me.PictureBox7)
        Me.AH06.Controls.Add(Me.PictureBox6)
        Me.AH06.Controls.Add(Me.Panel96)
        Me.AH06.Controls.Add(Me.Panel91)
        Me.AH06.Controls.Add(Me.Panel58)
        Me.AH06.Controls.Add(Me.Panel24)
        Me.AH06.Controls.Add(Me.Panel28)
        Me.AH06.Controls.Add(Me.Panel56)
        Me.AH06.Controls.Add(Me.Panel57)
        Me.AH06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AH06.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH06.ForeColor = System.Drawing.Color.White
        Me.AH06.Location = New System.Drawing.Point(767, 439)
        Me.AH06.Name = "AH06"
        Me.AH06.Size = New System.Drawing.Size(344, 138)
        Me.AH06.TabIndex = 30
        Me.AH06.TabStop = False
        Me.AH06.Text = "total"
        Me.ToolTip1.SetToolTip(Me.AH06, "AH06")
        '
        'Panel52
        '
        Me.Panel52.BackColor = System.Drawing.Color.DimGray
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.AH06AA)
        Me.Panel52.Location = New System.Drawing.Point(136, 102)
        Me.Panel52.Name = "Panel52"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
    End Sub

End Class
