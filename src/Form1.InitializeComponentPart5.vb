Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'AH05AWS
        '
        Me.AH05AWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH05AWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH05AWS.Location = New System.Drawing.Point(36, 3)
        Me.AH05AWS.Name = "AH05AWS"
        Me.AH05AWS.ReadOnly = True
        Me.AH05AWS.Size = New System.Drawing.Size(30, 24)
        Me.AH05AWS.TabIndex = 16
        Me.AH05AWS.TabStop = False
        Me.AH05AWS.Text = "00"
        Me.AH05AWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH05AWS, "SECONDS")
        '
        'AH05AWM
        '
        Me.AH05AWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH05AWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH05AWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH05AWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH05AWM.Location = New System.Drawing.Point(3, 3)
        Me.AH05AWM.Name = "AH05AWM"
        Me.AH05AWM.ReadOnly = True
        Me.AH05AWM.Size = New System.Drawing.Size(26, 24)
        Me.AH05AWM.TabIndex = 14
        Me.AH05AWM.TabStop = False
        Me.AH05AWM.Text = "00"
        Me.AH05AWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH05AWM, "MINUTES")
        '
        'TextBox87
        '
        Me.TextBox87.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox87.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox87.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox87.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox87.Location = New System.Drawing.Point(21, 3)
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.Size = New System.Drawing.Size(23, 24)
        Me.TextBox87.TabIndex = 15
        Me.TextBox87.TabStop = False
        Me.TextBox87.Text = ":"
        Me.TextBox87.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel118
        '
        Me.Panel118.BackColor = System.Drawing.Color.DimGray
        Me.Panel118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel118.Controls.Add(Me.AH05PWS)
        Me.Panel118.Controls.Add(Me.AH05PWM)
        Me.Panel118.Controls.Add(Me.TextBox90)
        Me.Panel118.Location = New System.Drawing.Point(197, 36)
        Me.Panel118.Name = "Panel118"
        Me.Panel118.Size = New System.Drawing.Size(71, 32)
        Me.Panel118.TabIndex = 21
        '
        'AH05PWS
        '
        Me.AH05PWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH05PWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH05PWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH05PWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH05PWS.Location = New System.Drawing.Point(36, 3)
        Me.AH05PWS.Name = "AH05PWS"
        Me.AH05PWS.ReadOnly = True
        Me.AH05PWS.Size = New System.Drawing.Size(30, 24)
        Me.AH05PWS.TabIndex = 16
        Me.AH05PWS.TabStop = False
        Me.AH05PWS.Text = "00"
        Me.AH05PWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH05PWS, "SECONDS")
        '
        'AH05PWM
        '
        Me.AH05PWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH05PWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH05PWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH05PWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH05PWM.Location = New System.Drawing.Point(3, 3)
        Me.AH05PWM.Name = "AH05PWM"
        Me.AH05PWM.ReadOnly = True
        Me.AH05PWM.Size = New System.Drawing.Size(26, 24)
        Me.AH05PWM.TabIndex = 14
        Me.AH05PWM.TabStop = False
        Me.AH05PWM.Text = "00"
        Me.AH05PWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH05PWM, "MINUTES")
        '
        'TextBox90
        '
        Me.TextBox90.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox90.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox90.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox90.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox90.Location = New System.Drawing.Point(21, 3)
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.Size = New System.Drawing.Size(23, 24)
        Me.TextBox90.TabIndex = 15
        Me.TextBox90.TabStop = False
        Me.TextBox90.Text = ":"
        Me.TextBox90.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AH02
        '
        Me.AH02.BackColor = System.Drawing.Color.Transparent
        Me.AH02.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.AH02.Controls.Add(Me.Panel14)
        Me.AH02.Controls.Add(Me.Label24)
        Me.AH02.Controls.Add(Me.FromReset)
        Me.AH02.Controls.Add(Me.PictureBox31)
        Me.AH02.Controls.Add(Me.PictureBox32)
        Me.AH02.Controls.Add(Me.Panel2)
        Me.AH02.Controls.Add(Me.ResetButt)
        Me.AH02.Controls.Add(Me.PictureBox33)
        Me.AH02.Controls.Add(Me.Panel3)
        Me.AH02.Controls.Add(Me.PictureBox34)
        Me.AH02.Controls.Add(Me.PictureBox35)
        Me.AH02.Controls.Add(Me.PictureBox36)
        Me.AH02.Controls.Add(Me.Panel8)
        Me.AH02.Controls.Add(Me.Panel9)
        Me.AH02.Controls.Add(Me.Panel11)
        Me.AH02.Controls.Add(Me.Panel12)
        Me.AH02.Controls.Add(Me.Panel13)
        Me.AH02.Controls.Add(Me.Panel15)
        Me.AH02.Controls.Add(Me.Panel23)
        Me.AH02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AH02.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH02.ForeColor = System.Drawing.Color.White
        Me.AH02.Location = New System.Drawing.Point(391, 439)
        Me.AH02.Name = "AH02"
        Me.AH02.Size = New System.Drawing.Size(344, 138)
        Me.AH02.TabIndex = 204
        Me.AH02.TabStop = False
        Me.AH02.Text = "from reset"
        Me.ToolTip1.SetToolTip(Me.AH02, "AH02")
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.DimGray
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.AH02AA)
        Me.Panel14.Location = New System.Drawing.Point(135, 102)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(40, 32)
        Me.Panel14.TabIndex = 22
        '
        'AH02AA
        '
        Me.AH02AA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH02AA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH02AA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH02AA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH02AA.Location = New System.Drawing.Point(3, 3)
        Me.AH02AA.Name = "AH02AA"
        Me.AH02AA.ReadOnly = True
        Me.AH02AA.Size = New System.Drawing.Size(32, 24)
        Me.AH02AA.TabIndex = 14
        Me.AH02AA.TabStop = False
        Me.AH02AA.Text = "00"
        Me.AH02AA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH02AA, "%")
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label24.Location = New System.Drawing.Point(173, 112)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 18)
        Me.Label24.TabIndex = 223
        Me.Label24.Text = "%"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FromReset
        '
        Me.FromReset.BackColor = System.Drawing.Color.Transparent
        Me.FromReset.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromReset.ForeColor = System.Drawing.Color.White
        Me.FromReset.Location = New System.Drawing.Point(25, 17)
        Me.FromReset.Name = "FromReset"
        Me.FromReset.Size = New System.Drawing.Size(137, 18)
        Me.FromReset.TabIndex = 204
        Me.FromReset.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox31
        '
        Me.PictureBox31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox31.Image = Global.iQM.My.Resources.Resources.Duchsch_01
        Me.PictureBox31.Location = New System.Drawing.Point(313, 17)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox31.TabIndex = 203
        Me.PictureBox31.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox31, "AVERAGE")
        '
        'PictureBox32
        '
        Me.PictureBox32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox32.Image = Global.iQM.My.Resources.Resources.Peak_01
        Me.PictureBox32.Location = New System.Drawing.Point(241, 17)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox32.TabIndex = 202
        Me.PictureBox32.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox32, "PEAK")
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DimGray
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.AH02PA)
        Me.Panel2.Location = New System.Drawing.Point(198, 102)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(70, 32)
        Me.Panel2.TabIndex = 151
        '
        'AH02PA
        '
        Me.AH02PA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH02PA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH02PA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH02PA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH02PA.Location = New System.Drawing.Point(3, 3)
        Me.AH02PA.Name = "AH02PA"
        Me.AH02PA.ReadOnly = True
        Me.AH02PA.Size = New System.Drawing.Size(62, 24)
        Me.AH02PA.TabIndex = 14
        Me.AH02PA.TabStop = False
        Me.AH02PA.Text = "000"
        Me.AH02PA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH02PA, "NUMBER")
        '
        'PictureBox33
        '
        Me.PictureBox33.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox33.Image = Global.iQM.My.Resources.Resources.Summe_01
        Me.PictureBox33.Location = New System.Drawing.Point(168, 17)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox33.TabIndex = 201
        Me.PictureBox33.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox33, "TOTAL")
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.DimGray
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.AH02PC)
        Me.Panel3.Location = New System.Drawing.Point(198, 69)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(70, 32)
        Me.Panel3.TabIndex = 151
        '
        'AH02PC
        '
        Me.AH02PC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH02PC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH02PC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH02PC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH02PC.Location = New System.Drawing.Point(3, 3)
        Me.AH02PC.Name = "AH02PC"
        Me.AH02PC.ReadOnly = True
        Me.AH02PC.Size = New System.Drawing.Size(62, 24)
        Me.AH02PC.TabIndex = 14
        Me.AH02PC.TabStop = False
        Me.AH02PC.Text = "000"
        Me.AH02PC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH02PC, "NUMBER")
        '
        'PictureBox34
        '
        Me.PictureBox34.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox34.Image = Global.iQM.My.Resources.Resources.Time_01
        Me.PictureBox34.Location = New System.Drawing.Point(3, 39)
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox34.TabIndex = 200
        Me.PictureBox34.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox34, "WAITING TIME")
        '
        'PictureBox35
        '
        Me.PictureBox35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox35.Image = Global.iQM.My.Resources.Resources.Auf_01
        Me.PictureBox35.Location = New System.Drawing.Point(3, 107)
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox35.TabIndex = 199
        Me.PictureBox35.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox35, "ABANDONED")
        '
        'PictureBox36
        '
        Me.PictureBox36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox36.Image = Global.iQM.My.Resources.Resources.WQ_01
        Me.PictureBox36.Location = New System.Drawing.Point(3, 73)
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox36.TabIndex = 198
        Me.PictureBox36.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox36, "CALLS")
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.DimGray
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.AH02AC)
        Me.Panel8.Location = New System.Drawing.Point(269, 69)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(71, 32)
        Me.Panel8.TabIndex = 150
        '
        'AH02AC
        '
        Me.AH02AC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH02AC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH02AC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH02AC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH02AC.Location = New System.Drawing.Point(3, 3)
        Me.AH02AC.Name = "AH02AC"
        Me.AH02AC.ReadOnly = True
        Me.AH02AC.Size = New System.Drawing.Size(63, 24)
        Me.AH02AC.TabIndex = 14
        Me.AH02AC.TabStop = False
        Me.AH02AC.Text = "000"
        Me.AH02AC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH02AC, "NUMBER")
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.DimGray
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.AH02AAS)
        Me.Panel9.Controls.Add(Me.AH02AAM)
        Me.Panel9.Controls.Add(Me.TextBox13)
        Me.Panel9.Location = New System.Drawing.Point(269, 102)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(71, 32)
        Me.Panel9.TabIndex = 23
        '
        'AH02AAS
        '
        Me.AH02AAS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH02AAS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH02AAS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH02AAS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH02AAS.Location = New System.Drawing.Point(36, 3)
        Me.AH02AAS.Name = "AH02AAS"
        Me.AH02AAS.ReadOnly = True
        Me.AH02AAS.Size = New System.Drawing.Size(30, 24)
        Me.AH02AAS.TabIndex = 16
        Me.AH02AAS.TabStop = False
        Me.AH02AAS.Text = "00"
        Me.AH02AAS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH02AAS, "SECONDS")
        '
        'AH02AAM
        '
        Me.AH02AAM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH02AAM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH02AAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH02AAM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH02AAM.Location = New System.Drawing.Point(3, 3)
        Me.AH02AAM.Name = "AH02AAM"
        Me.AH02AAM.ReadOnly = True
        Me.AH02AAM.Size = New System.Drawing.Size(26, 24)
        Me.AH02AAM.TabIndex = 14
        Me.AH02AAM.TabStop = False
        Me.AH02AAM.Text = "00"
        Me.AH02AAM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH02AAM, "MINUTES")
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox13.Location = New System.Drawing.Point(21, 3)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(23, 24)
        Me.TextBox13.TabIndex = 15
        Me.TextBox13.TabStop = False
        Me.TextBox13.Text = ":"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.DimGray
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.AH02TA)
        Me.Panel11.Controls.Add(Me.Label4)
        Me.Panel11.Location = New System.Drawing.Point(28, 102)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(105, 32)
        Me.Panel11.TabIndex = 21
        '
        'AH02TA
        '
        Me.AH02TA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH02TA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH02TA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH02TA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH02TA.Location = New System.Drawing.Point(3, 3)
        Me.AH02TA.Name = "AH02TA"
        Me.AH02TA.ReadOnly = True
        Me.AH02TA.Size = New System.Drawing.Size(97, 24)
        Me.AH02TA.TabIndex = 14
        Me.AH02TA.TabStop = False
        Me.AH02TA.Text = "000000"
        Me.AH02TA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH02TA, "NUMBER")
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(-861, 161)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 21)
        Me.Label4.TabIndex = 147
        Me.Label4.Text = "abandoned"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.DimGray
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.AH02TC)
        Me.Panel12.Location = New System.Drawing.Point(28, 69)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(105, 32)
        Me.Panel12.TabIndex = 21
        '
        'AH02TC
        '
        Me.AH02TC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH02TC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH02TC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH02TC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH02TC.Location = New System.Drawing.Point(3, 3)
        Me.AH02TC.Name = "AH02TC"
        Me.AH02TC.ReadOnly = True
        Me.AH02TC.Size = New System.Drawing.Size(97, 24)
        Me.AH02TC.TabIndex = 14
        Me.AH02TC.TabStop = False
        Me.AH02TC.Text = "0000000"
        Me.AH02TC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH02TC, "NUMBER")
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.DimGray
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.AH02TWD)
        Me.Panel13.Controls.Add(Me.TextBox28)
        Me.Panel13.Controls.Add(Me.AH02TWM)
        Me.Panel13.Controls.Add(Me.AH02TWH)
        Me.Panel13.Controls.Add(Me.TextBox33)
        Me.Panel13.Controls.Add(Me.TextBox38)
        Me.Panel13.Controls.Add(Me.AH02TWS)
        Me.Panel13.Location = New System.Drawing.Point(28, 36)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(168, 32)
        Me.Panel13.TabIndex = 23
        '
        'AH02TWD
        '
        Me.AH02TWD.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH02TWD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH02TWD.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH02TWD.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH02TWD.Location = New System.Drawing.Point(3, 3)
        Me.AH02TWD.Name = "AH02TWD"
        Me.AH02TWD.ReadOnly = True
        Me.AH02TWD.Size = New System.Drawing.Size(59, 24)
        Me.AH02TWD.TabIndex = 22
        Me.AH02TWD.TabStop = False
        Me.AH02TWD.Text = "0000"
        Me.AH02TWD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH02TWD, "DAYS")
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox28.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox28.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox28.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox28.Location = New System.Drawing.Point(60, 3)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(10, 24)
        Me.TextBox28.TabIndex = 21
        Me.TextBox28.TabStop = False
        Me.TextBox28.Text = "."
        Me.TextBox28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AH02TWM
        '
        Me.AH02TWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH02TWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH02TWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH02TWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH02TWM.Location = New System.Drawing.Point(102, 3)
        Me.AH02TWM.Name = "AH02TWM"
        Me.AH02TWM.ReadOnly = True
        Me.AH02TWM.Size = New System.Drawing.Size(26, 24)
        Me.AH02TWM.TabIndex = 18
        Me.AH02TWM.TabStop = False
        Me.AH02TWM.Text = "00"
        Me.AH02TWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH02TWM, "MINUTES")
        '
        'AH02TWH
        '
        Me.AH02TWH.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH02TWH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH02TWH.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH02TWH.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH02TWH.Location = New System.Drawing.Point(70, 3)
        Me.AH02TWH.Name = "AH02TWH"
        Me.AH02TWH.ReadOnly = True
        Me.AH02TWH.Size = New System.Drawing.Size(26, 24)
        Me.AH02TWH.TabIndex = 14
        Me.AH02TWH.TabStop = False
        Me.AH02TWH.Text = "00"
        Me.AH02TWH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH02TWH, "HOURS")
        '
        'TextBox33
        '
        Me.TextBox33.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox33.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox33.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox33.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox33.Location = New System.Drawing.Point(94, 3)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(10, 24)
        Me.TextBox33.TabIndex = 15
        Me.TextBox33.TabStop = False
        Me.TextBox33.Text = ":"
        Me.TextBox33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox38
        '
        Me.TextBox38.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox38.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox38.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox38.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox38.Location = New System.Drawing.Point(126, 3)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(10, 24)
        Me.TextBox38.TabIndex = 20
        Me.TextBox38.TabStop = False
        Me.TextBox38.Text = ":"
        Me.TextBox38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AH02TWS
        '
        Me.AH02TWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH02TWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH02TWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH02TWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH02TWS.Location = New System.Drawing.Point(133, 3)
        Me.AH02TWS.Name = "AH02TWS"
        Me.AH02TWS.ReadOnly = True
        Me.AH02TWS.Size = New System.Drawing.Size(30, 24)
        Me.AH02TWS.TabIndex = 16
        Me.AH02TWS.TabStop = False
        Me.AH02TWS.Text = "00"
        Me.AH02TWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH02TWS, "SECONDS")
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.DimGray
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.AH02AWS)
        Me.Panel15.Controls.Add(Me.AH02AWM)
        Me.Panel15.Controls.Add(Me.TextBox50)
        Me.Panel15.Location = New System.Drawing.Point(269, 36)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(71, 32)
        Me.Panel15.TabIndex = 22
        '
        'AH02AWS
        '
        Me.AH02AWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH02AWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH02AWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH02AWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH02AWS.Location = New System.Drawing.Point(36, 3)
        Me.AH02AWS.Name = "AH02AWS"
        Me.AH02AWS.ReadOnly = True
        Me.AH02AWS.Size = New System.Drawing.Size(30, 24)
        Me.AH02AWS.TabIndex = 16
        Me.AH02AWS.TabStop = False
        Me.AH02AWS.Text = "00"
        Me.AH02AWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH02AWS, "SECONDS")
        '
        'AH02AWM
        '
        Me.AH02AWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH02AWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH02AWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH02AWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH02AWM.Location = New System.Drawing.Point(3, 3)
        Me.AH02AWM.Name = "AH02AWM"
        Me.AH02AWM.ReadOnly = True
        Me.AH02AWM.Size = New System.Drawing.Size(26, 24)
        Me.AH02AWM.TabIndex = 14
        Me.AH02AWM.TabStop = False
        Me.AH02AWM.Text = "00"
        Me.AH02AWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH02AWM, "MINUTES")
        '
        'TextBox50
        '
        Me.TextBox50.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox50.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox50.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox50.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox50.Location = New System.Drawing.Point(21, 3)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(23, 24)
        Me.TextBox50.TabIndex = 15
        Me.TextBox50.TabStop = False
        Me.TextBox50.Text = ":"
        Me.TextBox50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.DimGray
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.AH02PWS)
        Me.Panel23.Controls.Add(Me.AH02PWM)
        Me.Panel23.Controls.Add(Me.TextBox58)
        Me.Panel23.Location = New System.Drawing.Point(197, 36)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(71, 32)
        Me.Panel23.TabIndex = 21
        '
        'AH02PWS
        '
        Me.AH02PWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH02PWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH02PWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH02PWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH02PWS.Location = New System.Drawing.Point(36, 3)
        Me.AH02PWS.Name = "AH02PWS"
        Me.AH02PWS.ReadOnly = True
        Me.AH02PWS.Size = New System.Drawing.Size(30, 24)
        Me.AH02PWS.TabIndex = 16
        Me.AH02PWS.TabStop = False
        Me.AH02PWS.Text = "00"
        Me.AH02PWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH02PWS, "SECONDS")
        '
        'AH02PWM
        '
        Me.AH02PWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH02PWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH02PWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH02PWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH02PWM.Location = New System.Drawing.Point(3, 3)
        Me.AH02PWM.Name = "AH02PWM"
        Me.AH02PWM.ReadOnly = True
        Me.AH02PWM.Size = New System.Drawing.Size(26, 24)
        Me.AH02PWM.TabIndex = 14
        Me.AH02PWM.TabStop = False
        Me.AH02PWM.Text = "00"
        Me.AH02PWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH02PWM, "MINUTES")
        '
        'TextBox58
        '
        Me.TextBox58.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox58.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox58.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox58.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox58.Location = New System.Drawing.Point(21, 3)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(23, 24)
        Me.TextBox58.TabIndex = 15
        Me.TextBox58.TabStop = False
        Me.TextBox58.Text = ":"
        Me.TextBox58.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AH03
        '
        Me.AH03.BackColor = System.Drawing.Color.Transparent
        Me.AH03.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.AH03.Controls.Add(Me.Panel61)
        Me.AH03.Controls.Add(Me.Label19)
        Me.AH03.Controls.Add(Me.PictureBox37)
        Me.AH03.Controls.Add(Me.PictureBox38)
        Me.AH03.Controls.Add(Me.Panel25)
        Me.AH03.Controls.Add(Me.PictureBox39)
        Me.AH03.Controls.Add(Me.Panel26)
        Me.AH03.Controls.Add(Me.PictureBox40)
        Me.AH03.Controls.Add(Me.PictureBox41)
        Me.AH03.Controls.Add(Me.PictureBox42)
        Me.AH03.Controls.Add(Me.Panel27)
        Me.AH03.Controls.Add(Me.Panel29)
        Me.AH03.Controls.Add(Me.Panel30)
        Me.AH03.Controls.Add(Me.Panel55)
        Me.AH03.Controls.Add(Me.Panel60)
        Me.AH03.Controls.Add(Me.Panel86)
        Me.AH03.Controls.Add(Me.Panel93)
        Me.AH03.Controls.Add(Me.LstHour)
        Me.AH03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AH03.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH03.ForeColor = System.Drawing.Color.White
        Me.AH03.Location = New System.Drawing.Point(391, 151)
        Me.AH03.Name = "AH03"
        Me.AH03.Size = New System.Drawing.Size(344, 138)
        Me.AH03.TabIndex = 204
        Me.AH03.TabStop = False
        Me.AH03.Text = "last hour"
        Me.ToolTip1.SetToolTip(Me.AH03, "AH03")
        '
        'Panel61
        '
        Me.Panel61.BackColor = System.Drawing.Color.DimGray
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel61.Controls.Add(Me.AH03AA)
        Me.Panel61.Location = New System.Drawing.Point(125, 102)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(40, 32)
        Me.Panel61.TabIndex = 22
        '
        'AH03AA
        '
        Me.AH03AA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH03AA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH03AA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH03AA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH03AA.Location = New System.Drawing.Point(3, 3)
        Me.AH03AA.Name = "AH03AA"
        Me.AH03AA.ReadOnly = True
        Me.AH03AA.Size = New System.Drawing.Size(32, 24)
        Me.AH03AA.TabIndex = 14
        Me.AH03AA.TabStop = False
        Me.AH03AA.Text = "00"
        Me.AH03AA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH03AA, "%")
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label19.Location = New System.Drawing.Point(162, 112)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(20, 18)
        Me.Label19.TabIndex = 218
        Me.Label19.Text = "%"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox37
        '
        Me.PictureBox37.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox37.Image = Global.iQM.My.Resources.Resources.Duchsch_01
        Me.PictureBox37.Location = New System.Drawing.Point(312, 17)
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox37.TabIndex = 203
        Me.PictureBox37.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox37, "AVERAGE")
        '
        'PictureBox38
        '
        Me.PictureBox38.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox38.Image = Global.iQM.My.Resources.Resources.Peak_01
        Me.PictureBox38.Location = New System.Drawing.Point(240, 17)
        Me.PictureBox38.Name = "PictureBox38"
        Me.PictureBox38.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox38.TabIndex = 202
        Me.PictureBox38.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox38, "PEAK")
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.DimGray
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.AH03PA)
        Me.Panel25.Location = New System.Drawing.Point(197, 102)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(71, 32)
        Me.Panel25.TabIndex = 151
        '
        'AH03PA
        '
        Me.AH03PA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH03PA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH03PA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH03PA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH03PA.Location = New System.Drawing.Point(3, 3)
        Me.AH03PA.Name = "AH03PA"
        Me.AH03PA.ReadOnly = True
        Me.AH03PA.Size = New System.Drawing.Size(63, 24)
        Me.AH03PA.TabIndex = 14
        Me.AH03PA.TabStop = False
        Me.AH03PA.Text = "000"
        Me.AH03PA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH03PA, "NUMBER")
        '
        'PictureBox39
        '
        Me.PictureBox39.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox39.Image = Global.iQM.My.Resources.Resources.Summe_01
        Me.PictureBox39.Location = New System.Drawing.Point(168, 17)
        Me.PictureBox39.Name = "PictureBox39"
        Me.PictureBox39.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox39.TabIndex = 201
        Me.PictureBox39.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox39, "TOTAL")
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.DimGray
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.AH03PC)
        Me.Panel26.Location = New System.Drawing.Point(197, 69)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(71, 32)
        Me.Panel26.TabIndex = 151
        '
        'AH03PC
        '
        Me.AH03PC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH03PC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH03PC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH03PC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH03PC.Location = New System.Drawing.Point(3, 3)
        Me.AH03PC.Name = "AH03PC"
        Me.AH03PC.ReadOnly = True
        Me.AH03PC.Size = New System.Drawing.Size(63, 24)
        Me.AH03PC.TabIndex = 14
        Me.AH03PC.TabStop = False
        Me.AH03PC.Text = "000"
        Me.AH03PC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH03PC, "NUMBER")
        '
        'PictureBox40
        '
        Me.PictureBox40.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox40.Image = Global.iQM.My.Resources.Resources.Time_01
        Me.PictureBox40.Location = New System.Drawing.Point(3, 39)
        Me.PictureBox40.Name = "PictureBox40"
        Me.PictureBox40.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox40.TabIndex = 200
        Me.PictureBox40.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox40, "WAITING TIME")
        '
        'PictureBox41
        '
        Me.PictureBox41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox41.Image = Global.iQM.My.Resources.Resources.Auf_01
        Me.PictureBox41.Location = New System.Drawing.Point(3, 107)
        Me.PictureBox41.Name = "PictureBox41"
        Me.PictureBox41.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox41.TabIndex = 199
        Me.PictureBox41.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox41, "ABANDONED")
        '
        'PictureBox42
        '
        Me.PictureBox42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox42.Image = Global.iQM.My.Resources.Resources.WQ_01
        Me.PictureBox42.Location = New System.Drawing.Point(3, 73)
        Me.PictureBox42.Name = "PictureBox42"
        Me.PictureBox42.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox42.TabIndex = 198
        Me.PictureBox42.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox42, "CALLS")
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.DimGray
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.AH03AC)
        Me.Panel27.Location = New System.Drawing.Point(269, 69)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(71, 32)
        Me.Panel27.TabIndex = 150
        '
        'AH03AC
        '
        Me.AH03AC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH03AC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH03AC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH03AC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH03AC.Location = New System.Drawing.Point(3, 3)
        Me.AH03AC.Name = "AH03AC"
        Me.AH03AC.ReadOnly = True
        Me.AH03AC.Size = New System.Drawing.Size(63, 24)
        Me.AH03AC.TabIndex = 14
        Me.AH03AC.TabStop = False
        Me.AH03AC.Text = "000"
        Me.AH03AC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH03AC, "NUMBER")
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.DimGray
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.AH03AAS)
        Me.Panel29.Controls.Add(Me.AH03AAM)
        Me.Panel29.Controls.Add(Me.TextBox70)
        Me.Panel29.Location = New System.Drawing.Point(269, 102)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(71, 32)
        Me.Panel29.TabIndex = 23
        '
        'AH03AAS
        '
        Me.AH03AAS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH03AAS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH03AAS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH03AAS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH03AAS.Location = New System.Drawing.Point(36, 3)
        Me.AH03AAS.Name = "AH03AAS"
        Me.AH03AAS.ReadOnly = True
        Me.AH03AAS.Size = New System.Drawing.Size(30, 24)
        Me.AH03AAS.TabIndex = 16
        Me.AH03AAS.TabStop = False
        Me.AH03AAS.Text = "00"
        Me.AH03AAS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH03AAS, "SECONDS")
        '
        'AH03AAM
        '
        Me.AH03AAM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH03AAM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH03AAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH03AAM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH03AAM.Location = New System.Drawing.Point(3, 3)
        Me.AH03AAM.Name = "AH03AAM"
        Me.AH03AAM.ReadOnly = True
        Me.AH03AAM.Size = New System.Drawing.Size(26, 24)
        Me.AH03AAM.TabIndex = 14
        Me.AH03AAM.TabStop = False
        Me.AH03AAM.Text = "00"
        Me.AH03AAM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH03AAM, "MINUTES")
        '
        'TextBox70
        '
        Me.TextBox70.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox70.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox70.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox70.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox70.Location = New System.Drawing.Point(21, 3)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(23, 24)
        Me.TextBox70.TabIndex = 15
        Me.TextBox70.TabStop = False
        Me.TextBox70.Text = ":"
        Me.TextBox70.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.DimGray
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.AH03TA)
        Me.Panel30.Controls.Add(Me.Label5)
        Me.Panel30.Location = New System.Drawing.Point(28, 102)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(95, 32)
        Me.Panel30.TabIndex = 21
        '
        'AH03TA
        '
        Me.AH03TA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH03TA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH03TA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH03TA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH03TA.Location = New System.Drawing.Point(3, 3)
        Me.AH03TA.Name = "AH03TA"
        Me.AH03TA.ReadOnly = True
        Me.AH03TA.Size = New System.Drawing.Size(87, 24)
        Me.AH03TA.TabIndex = 14
        Me.AH03TA.TabStop = False
        Me.AH03TA.Text = "00000"
        Me.AH03TA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH03TA, "NUMBER")
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(-861, 161)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 21)
        Me.Label5.TabIndex = 147
        Me.Label5.Text = "abandoned"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel55
        '
        Me.Panel55.BackColor = System.Drawing.Color.DimGray
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel55.Controls.Add(Me.AH03TC)
        Me.Panel55.Location = New System.Drawing.Point(28, 69)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(95, 32)
        Me.Panel55.TabIndex = 21
        '
        'AH03TC
        '
        Me.AH03TC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH03TC.BorderStyle = System.Windows.Forms.BorderStyle.None
    End Sub

#End Region

End Class
