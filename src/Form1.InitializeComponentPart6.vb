Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'AH03TC
        '
        Me.AH03TC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH03TC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH03TC.Location = New System.Drawing.Point(3, 3)
        Me.AH03TC.Name = "AH03TC"
        Me.AH03TC.ReadOnly = True
        Me.AH03TC.Size = New System.Drawing.Size(87, 24)
        Me.AH03TC.TabIndex = 14
        Me.AH03TC.TabStop = False
        Me.AH03TC.Text = "000000"
        Me.AH03TC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH03TC, "NUMBER")
        '
        'Panel60
        '
        Me.Panel60.BackColor = System.Drawing.Color.DimGray
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Controls.Add(Me.AH03TWD)
        Me.Panel60.Controls.Add(Me.TextBox75)
        Me.Panel60.Controls.Add(Me.AH03TWM)
        Me.Panel60.Controls.Add(Me.AH03TWH)
        Me.Panel60.Controls.Add(Me.TextBox79)
        Me.Panel60.Controls.Add(Me.TextBox80)
        Me.Panel60.Controls.Add(Me.AH03TWS)
        Me.Panel60.Controls.Add(Me.WebBrowser1)
        Me.Panel60.Location = New System.Drawing.Point(28, 36)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(168, 32)
        Me.Panel60.TabIndex = 23
        '
        'AH03TWD
        '
        Me.AH03TWD.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH03TWD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH03TWD.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH03TWD.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH03TWD.Location = New System.Drawing.Point(3, 3)
        Me.AH03TWD.Name = "AH03TWD"
        Me.AH03TWD.ReadOnly = True
        Me.AH03TWD.Size = New System.Drawing.Size(59, 24)
        Me.AH03TWD.TabIndex = 22
        Me.AH03TWD.TabStop = False
        Me.AH03TWD.Text = "0000"
        Me.AH03TWD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH03TWD, "DAYS")
        '
        'TextBox75
        '
        Me.TextBox75.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox75.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox75.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox75.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox75.Location = New System.Drawing.Point(60, 3)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.Size = New System.Drawing.Size(10, 24)
        Me.TextBox75.TabIndex = 21
        Me.TextBox75.TabStop = False
        Me.TextBox75.Text = "."
        Me.TextBox75.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AH03TWM
        '
        Me.AH03TWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH03TWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH03TWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH03TWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH03TWM.Location = New System.Drawing.Point(102, 3)
        Me.AH03TWM.Name = "AH03TWM"
        Me.AH03TWM.ReadOnly = True
        Me.AH03TWM.Size = New System.Drawing.Size(26, 24)
        Me.AH03TWM.TabIndex = 18
        Me.AH03TWM.TabStop = False
        Me.AH03TWM.Text = "00"
        Me.AH03TWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH03TWM, "MINUTES")
        '
        'AH03TWH
        '
        Me.AH03TWH.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH03TWH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH03TWH.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH03TWH.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH03TWH.Location = New System.Drawing.Point(70, 3)
        Me.AH03TWH.Name = "AH03TWH"
        Me.AH03TWH.ReadOnly = True
        Me.AH03TWH.Size = New System.Drawing.Size(26, 24)
        Me.AH03TWH.TabIndex = 14
        Me.AH03TWH.TabStop = False
        Me.AH03TWH.Text = "00"
        Me.AH03TWH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH03TWH, "HOURS")
        '
        'TextBox79
        '
        Me.TextBox79.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox79.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox79.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox79.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox79.Location = New System.Drawing.Point(94, 3)
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.Size = New System.Drawing.Size(10, 24)
        Me.TextBox79.TabIndex = 15
        Me.TextBox79.TabStop = False
        Me.TextBox79.Text = ":"
        Me.TextBox79.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox80
        '
        Me.TextBox80.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox80.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox80.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox80.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox80.Location = New System.Drawing.Point(126, 3)
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New System.Drawing.Size(10, 24)
        Me.TextBox80.TabIndex = 20
        Me.TextBox80.TabStop = False
        Me.TextBox80.Text = ":"
        Me.TextBox80.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AH03TWS
        '
        Me.AH03TWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH03TWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH03TWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH03TWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH03TWS.Location = New System.Drawing.Point(133, 3)
        Me.AH03TWS.Name = "AH03TWS"
        Me.AH03TWS.ReadOnly = True
        Me.AH03TWS.Size = New System.Drawing.Size(30, 24)
        Me.AH03TWS.TabIndex = 16
        Me.AH03TWS.TabStop = False
        Me.AH03TWS.Text = "00"
        Me.AH03TWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH03TWS, "SECONDS")
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(341, -31)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(344, 451)
        Me.WebBrowser1.TabIndex = 220
        Me.WebBrowser1.Visible = False
        '
        'Panel86
        '
        Me.Panel86.BackColor = System.Drawing.Color.DimGray
        Me.Panel86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel86.Controls.Add(Me.AH03AWS)
        Me.Panel86.Controls.Add(Me.AH03AWM)
        Me.Panel86.Controls.Add(Me.TextBox88)
        Me.Panel86.Location = New System.Drawing.Point(269, 36)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(71, 32)
        Me.Panel86.TabIndex = 22
        '
        'AH03AWS
        '
        Me.AH03AWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH03AWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH03AWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH03AWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH03AWS.Location = New System.Drawing.Point(36, 3)
        Me.AH03AWS.Name = "AH03AWS"
        Me.AH03AWS.ReadOnly = True
        Me.AH03AWS.Size = New System.Drawing.Size(30, 24)
        Me.AH03AWS.TabIndex = 16
        Me.AH03AWS.TabStop = False
        Me.AH03AWS.Text = "00"
        Me.AH03AWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH03AWS, "SECONDS")
        '
        'AH03AWM
        '
        Me.AH03AWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH03AWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH03AWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH03AWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH03AWM.Location = New System.Drawing.Point(3, 3)
        Me.AH03AWM.Name = "AH03AWM"
        Me.AH03AWM.ReadOnly = True
        Me.AH03AWM.Size = New System.Drawing.Size(26, 24)
        Me.AH03AWM.TabIndex = 14
        Me.AH03AWM.TabStop = False
        Me.AH03AWM.Text = "00"
        Me.AH03AWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH03AWM, "MINUTES")
        '
        'TextBox88
        '
        Me.TextBox88.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox88.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox88.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox88.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox88.Location = New System.Drawing.Point(21, 3)
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.Size = New System.Drawing.Size(23, 24)
        Me.TextBox88.TabIndex = 15
        Me.TextBox88.TabStop = False
        Me.TextBox88.Text = ":"
        Me.TextBox88.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel93
        '
        Me.Panel93.BackColor = System.Drawing.Color.DimGray
        Me.Panel93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel93.Controls.Add(Me.AH03PWS)
        Me.Panel93.Controls.Add(Me.AH03PWM)
        Me.Panel93.Controls.Add(Me.TextBox92)
        Me.Panel93.Location = New System.Drawing.Point(197, 36)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(71, 32)
        Me.Panel93.TabIndex = 21
        '
        'AH03PWS
        '
        Me.AH03PWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH03PWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH03PWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH03PWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH03PWS.Location = New System.Drawing.Point(36, 3)
        Me.AH03PWS.Name = "AH03PWS"
        Me.AH03PWS.ReadOnly = True
        Me.AH03PWS.Size = New System.Drawing.Size(30, 24)
        Me.AH03PWS.TabIndex = 16
        Me.AH03PWS.TabStop = False
        Me.AH03PWS.Text = "00"
        Me.AH03PWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH03PWS, "SECONDS")
        '
        'AH03PWM
        '
        Me.AH03PWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH03PWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH03PWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH03PWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH03PWM.Location = New System.Drawing.Point(3, 3)
        Me.AH03PWM.Name = "AH03PWM"
        Me.AH03PWM.ReadOnly = True
        Me.AH03PWM.Size = New System.Drawing.Size(26, 24)
        Me.AH03PWM.TabIndex = 14
        Me.AH03PWM.TabStop = False
        Me.AH03PWM.Text = "00"
        Me.AH03PWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH03PWM, "MINUTES")
        '
        'TextBox92
        '
        Me.TextBox92.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox92.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox92.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox92.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox92.Location = New System.Drawing.Point(21, 3)
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.Size = New System.Drawing.Size(23, 24)
        Me.TextBox92.TabIndex = 15
        Me.TextBox92.TabStop = False
        Me.TextBox92.Text = ":"
        Me.TextBox92.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AH07
        '
        Me.AH07.BackColor = System.Drawing.Color.Transparent
        Me.AH07.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.AH07.Controls.Add(Me.Panel21)
        Me.AH07.Controls.Add(Me.Label18)
        Me.AH07.Controls.Add(Me.PictureBox43)
        Me.AH07.Controls.Add(Me.PictureBox44)
        Me.AH07.Controls.Add(Me.Panel7)
        Me.AH07.Controls.Add(Me.PictureBox45)
        Me.AH07.Controls.Add(Me.Panel10)
        Me.AH07.Controls.Add(Me.PictureBox46)
        Me.AH07.Controls.Add(Me.PictureBox47)
        Me.AH07.Controls.Add(Me.PictureBox48)
        Me.AH07.Controls.Add(Me.Panel16)
        Me.AH07.Controls.Add(Me.Panel17)
        Me.AH07.Controls.Add(Me.Panel18)
        Me.AH07.Controls.Add(Me.Panel19)
        Me.AH07.Controls.Add(Me.Panel20)
        Me.AH07.Controls.Add(Me.Panel22)
        Me.AH07.Controls.Add(Me.Panel32)
        Me.AH07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AH07.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH07.ForeColor = System.Drawing.Color.White
        Me.AH07.Location = New System.Drawing.Point(20, 295)
        Me.AH07.Name = "AH07"
        Me.AH07.Size = New System.Drawing.Size(344, 138)
        Me.AH07.TabIndex = 205
        Me.AH07.TabStop = False
        Me.AH07.Text = "today"
        Me.ToolTip1.SetToolTip(Me.AH07, "AH07")
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.DimGray
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.AH07AA)
        Me.Panel21.Location = New System.Drawing.Point(125, 102)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(40, 32)
        Me.Panel21.TabIndex = 22
        '
        'AH07AA
        '
        Me.AH07AA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH07AA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH07AA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH07AA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH07AA.Location = New System.Drawing.Point(3, 3)
        Me.AH07AA.Name = "AH07AA"
        Me.AH07AA.ReadOnly = True
        Me.AH07AA.Size = New System.Drawing.Size(32, 24)
        Me.AH07AA.TabIndex = 14
        Me.AH07AA.TabStop = False
        Me.AH07AA.Text = "00"
        Me.AH07AA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH07AA, "%")
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label18.Location = New System.Drawing.Point(162, 112)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(20, 18)
        Me.Label18.TabIndex = 218
        Me.Label18.Text = "%"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox43
        '
        Me.PictureBox43.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox43.Image = Global.iQM.My.Resources.Resources.Duchsch_01
        Me.PictureBox43.Location = New System.Drawing.Point(312, 17)
        Me.PictureBox43.Name = "PictureBox43"
        Me.PictureBox43.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox43.TabIndex = 203
        Me.PictureBox43.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox43, "AVERAGE")
        '
        'PictureBox44
        '
        Me.PictureBox44.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox44.Image = Global.iQM.My.Resources.Resources.Peak_01
        Me.PictureBox44.Location = New System.Drawing.Point(240, 17)
        Me.PictureBox44.Name = "PictureBox44"
        Me.PictureBox44.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox44.TabIndex = 202
        Me.PictureBox44.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox44, "PEAK")
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.DimGray
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.AH07PA)
        Me.Panel7.Location = New System.Drawing.Point(198, 102)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(70, 32)
        Me.Panel7.TabIndex = 151
        '
        'AH07PA
        '
        Me.AH07PA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH07PA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH07PA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH07PA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH07PA.Location = New System.Drawing.Point(3, 3)
        Me.AH07PA.Name = "AH07PA"
        Me.AH07PA.ReadOnly = True
        Me.AH07PA.Size = New System.Drawing.Size(62, 24)
        Me.AH07PA.TabIndex = 14
        Me.AH07PA.TabStop = False
        Me.AH07PA.Text = "000"
        Me.AH07PA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH07PA, "NUMBER")
        '
        'PictureBox45
        '
        Me.PictureBox45.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox45.Image = Global.iQM.My.Resources.Resources.Summe_01
        Me.PictureBox45.Location = New System.Drawing.Point(168, 17)
        Me.PictureBox45.Name = "PictureBox45"
        Me.PictureBox45.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox45.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox45.TabIndex = 201
        Me.PictureBox45.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox45, "TOTAL")
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.DimGray
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.AH07PC)
        Me.Panel10.Location = New System.Drawing.Point(197, 69)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(71, 32)
        Me.Panel10.TabIndex = 151
        '
        'AH07PC
        '
        Me.AH07PC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH07PC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH07PC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH07PC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH07PC.Location = New System.Drawing.Point(3, 3)
        Me.AH07PC.Name = "AH07PC"
        Me.AH07PC.ReadOnly = True
        Me.AH07PC.Size = New System.Drawing.Size(63, 24)
        Me.AH07PC.TabIndex = 14
        Me.AH07PC.TabStop = False
        Me.AH07PC.Text = "000"
        Me.AH07PC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH07PC, "NUMBER")
        '
        'PictureBox46
        '
        Me.PictureBox46.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox46.Image = Global.iQM.My.Resources.Resources.Time_01
        Me.PictureBox46.Location = New System.Drawing.Point(3, 39)
        Me.PictureBox46.Name = "PictureBox46"
        Me.PictureBox46.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox46.TabIndex = 200
        Me.PictureBox46.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox46, "WAITING TIME")
        '
        'PictureBox47
        '
        Me.PictureBox47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox47.Image = Global.iQM.My.Resources.Resources.Auf_01
        Me.PictureBox47.Location = New System.Drawing.Point(3, 107)
        Me.PictureBox47.Name = "PictureBox47"
        Me.PictureBox47.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox47.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox47.TabIndex = 199
        Me.PictureBox47.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox47, "ABANDONED")
        '
        'PictureBox48
        '
        Me.PictureBox48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox48.Image = Global.iQM.My.Resources.Resources.WQ_01
        Me.PictureBox48.Location = New System.Drawing.Point(3, 73)
        Me.PictureBox48.Name = "PictureBox48"
        Me.PictureBox48.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox48.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox48.TabIndex = 198
        Me.PictureBox48.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox48, "CALLS")
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.DimGray
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.AH07AC)
        Me.Panel16.Location = New System.Drawing.Point(269, 69)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(71, 32)
        Me.Panel16.TabIndex = 150
        '
        'AH07AC
        '
        Me.AH07AC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH07AC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH07AC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH07AC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH07AC.Location = New System.Drawing.Point(3, 3)
        Me.AH07AC.Name = "AH07AC"
        Me.AH07AC.ReadOnly = True
        Me.AH07AC.Size = New System.Drawing.Size(63, 24)
        Me.AH07AC.TabIndex = 14
        Me.AH07AC.TabStop = False
        Me.AH07AC.Text = "000"
        Me.AH07AC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH07AC, "NUMBER")
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.DimGray
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.AH07AAS)
        Me.Panel17.Controls.Add(Me.AH07AAM)
        Me.Panel17.Controls.Add(Me.TextBox11)
        Me.Panel17.Location = New System.Drawing.Point(269, 102)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(71, 32)
        Me.Panel17.TabIndex = 23
        '
        'AH07AAS
        '
        Me.AH07AAS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH07AAS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH07AAS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH07AAS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH07AAS.Location = New System.Drawing.Point(36, 3)
        Me.AH07AAS.Name = "AH07AAS"
        Me.AH07AAS.ReadOnly = True
        Me.AH07AAS.Size = New System.Drawing.Size(30, 24)
        Me.AH07AAS.TabIndex = 16
        Me.AH07AAS.TabStop = False
        Me.AH07AAS.Text = "00"
        Me.AH07AAS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH07AAS, "SECONDS")
        '
        'AH07AAM
        '
        Me.AH07AAM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH07AAM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH07AAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH07AAM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH07AAM.Location = New System.Drawing.Point(3, 3)
        Me.AH07AAM.Name = "AH07AAM"
        Me.AH07AAM.ReadOnly = True
        Me.AH07AAM.Size = New System.Drawing.Size(26, 24)
        Me.AH07AAM.TabIndex = 14
        Me.AH07AAM.TabStop = False
        Me.AH07AAM.Text = "00"
        Me.AH07AAM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH07AAM, "MINUTES")
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox11.Location = New System.Drawing.Point(21, 3)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(23, 24)
        Me.TextBox11.TabIndex = 15
        Me.TextBox11.TabStop = False
        Me.TextBox11.Text = ":"
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.DimGray
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.AH07TA)
        Me.Panel18.Controls.Add(Me.Label3)
        Me.Panel18.Location = New System.Drawing.Point(28, 102)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(95, 32)
        Me.Panel18.TabIndex = 21
        '
        'AH07TA
        '
        Me.AH07TA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH07TA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH07TA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH07TA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH07TA.Location = New System.Drawing.Point(3, 3)
        Me.AH07TA.Name = "AH07TA"
        Me.AH07TA.ReadOnly = True
        Me.AH07TA.Size = New System.Drawing.Size(87, 24)
        Me.AH07TA.TabIndex = 14
        Me.AH07TA.TabStop = False
        Me.AH07TA.Text = "00000"
        Me.AH07TA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH07TA, "NUMBER")
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(-861, 161)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 21)
        Me.Label3.TabIndex = 147
        Me.Label3.Text = "abandoned"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.DimGray
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.AH07TC)
        Me.Panel19.Location = New System.Drawing.Point(28, 69)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(95, 32)
        Me.Panel19.TabIndex = 21
        '
        'AH07TC
        '
        Me.AH07TC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH07TC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH07TC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH07TC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH07TC.Location = New System.Drawing.Point(3, 3)
        Me.AH07TC.Name = "AH07TC"
        Me.AH07TC.ReadOnly = True
        Me.AH07TC.Size = New System.Drawing.Size(87, 24)
        Me.AH07TC.TabIndex = 14
        Me.AH07TC.TabStop = False
        Me.AH07TC.Text = "000000"
        Me.AH07TC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH07TC, "NUMBER")
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.DimGray
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.AH07TWD)
        Me.Panel20.Controls.Add(Me.TextBox17)
        Me.Panel20.Controls.Add(Me.AH07TWM)
        Me.Panel20.Controls.Add(Me.AH07TWH)
        Me.Panel20.Controls.Add(Me.TextBox26)
        Me.Panel20.Controls.Add(Me.TextBox27)
        Me.Panel20.Controls.Add(Me.AH07TWS)
        Me.Panel20.Location = New System.Drawing.Point(28, 36)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(168, 32)
        Me.Panel20.TabIndex = 23
        '
        'AH07TWD
        '
        Me.AH07TWD.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH07TWD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH07TWD.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH07TWD.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH07TWD.Location = New System.Drawing.Point(3, 3)
        Me.AH07TWD.Name = "AH07TWD"
        Me.AH07TWD.ReadOnly = True
        Me.AH07TWD.Size = New System.Drawing.Size(59, 24)
        Me.AH07TWD.TabIndex = 22
        Me.AH07TWD.TabStop = False
        Me.AH07TWD.Text = "0000"
        Me.AH07TWD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH07TWD, "DAYS")
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox17.Location = New System.Drawing.Point(60, 3)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(10, 24)
        Me.TextBox17.TabIndex = 21
        Me.TextBox17.TabStop = False
        Me.TextBox17.Text = "."
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AH07TWM
        '
        Me.AH07TWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH07TWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH07TWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH07TWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH07TWM.Location = New System.Drawing.Point(102, 3)
        Me.AH07TWM.Name = "AH07TWM"
        Me.AH07TWM.ReadOnly = True
        Me.AH07TWM.Size = New System.Drawing.Size(26, 24)
        Me.AH07TWM.TabIndex = 18
        Me.AH07TWM.TabStop = False
        Me.AH07TWM.Text = "00"
        Me.AH07TWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH07TWM, "MINUTES")
        '
        'AH07TWH
        '
        Me.AH07TWH.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH07TWH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH07TWH.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH07TWH.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH07TWH.Location = New System.Drawing.Point(70, 3)
        Me.AH07TWH.Name = "AH07TWH"
        Me.AH07TWH.ReadOnly = True
        Me.AH07TWH.Size = New System.Drawing.Size(26, 24)
        Me.AH07TWH.TabIndex = 14
        Me.AH07TWH.TabStop = False
        Me.AH07TWH.Text = "00"
        Me.AH07TWH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH07TWH, "HOURS")
        '
        'TextBox26
        '
        Me.TextBox26.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox26.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox26.Location = New System.Drawing.Point(94, 3)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(10, 24)
        Me.TextBox26.TabIndex = 15
        Me.TextBox26.TabStop = False
        Me.TextBox26.Text = ":"
        Me.TextBox26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox27
        '
        Me.TextBox27.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox27.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox27.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox27.Location = New System.Drawing.Point(126, 3)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(10, 24)
        Me.TextBox27.TabIndex = 20
        Me.TextBox27.TabStop = False
        Me.TextBox27.Text = ":"
        Me.TextBox27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AH07TWS
        '
        Me.AH07TWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH07TWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH07TWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH07TWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH07TWS.Location = New System.Drawing.Point(133, 3)
        Me.AH07TWS.Name = "AH07TWS"
        Me.AH07TWS.ReadOnly = True
        Me.AH07TWS.Size = New System.Drawing.Size(30, 24)
        Me.AH07TWS.TabIndex = 16
        Me.AH07TWS.TabStop = False
        Me.AH07TWS.Text = "00"
        Me.AH07TWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH07TWS, "SECONDS")
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.DimGray
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.AH07AWS)
        Me.Panel22.Controls.Add(Me.AH07AWM)
        Me.Panel22.Controls.Add(Me.TextBox39)
        Me.Panel22.Location = New System.Drawing.Point(269, 36)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(71, 32)
        Me.Panel22.TabIndex = 22
        '
        'AH07AWS
        '
        Me.AH07AWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH07AWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH07AWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH07AWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH07AWS.Location = New System.Drawing.Point(36, 3)
        Me.AH07AWS.Name = "AH07AWS"
        Me.AH07AWS.ReadOnly = True
        Me.AH07AWS.Size = New System.Drawing.Size(30, 24)
        Me.AH07AWS.TabIndex = 16
        Me.AH07AWS.TabStop = False
        Me.AH07AWS.Text = "00"
        Me.AH07AWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH07AWS, "SECONDS")
        '
        'AH07AWM
        '
        Me.AH07AWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH07AWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH07AWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH07AWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH07AWM.Location = New System.Drawing.Point(3, 3)
        Me.AH07AWM.Name = "AH07AWM"
        Me.AH07AWM.ReadOnly = True
        Me.AH07AWM.Size = New System.Drawing.Size(26, 24)
        Me.AH07AWM.TabIndex = 14
        Me.AH07AWM.TabStop = False
        Me.AH07AWM.Text = "00"
        Me.AH07AWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH07AWM, "MINUTES")
        '
        'TextBox39
        '
        Me.TextBox39.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox39.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox39.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox39.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox39.Location = New System.Drawing.Point(21, 3)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(23, 24)
        Me.TextBox39.TabIndex = 15
        Me.TextBox39.TabStop = False
        Me.TextBox39.Text = ":"
        Me.TextBox39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.DimGray
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.AH07PWS)
        Me.Panel32.Controls.Add(Me.AH07PWM)
        Me.Panel32.Controls.Add(Me.TextBox49)
        Me.Panel32.Location = New System.Drawing.Point(197, 36)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(71, 32)
        Me.Panel32.TabIndex = 21
        '
        'AH07PWS
        '
        Me.AH07PWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH07PWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH07PWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH07PWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH07PWS.Location = New System.Drawing.Point(36, 3)
        Me.AH07PWS.Name = "AH07PWS"
        Me.AH07PWS.ReadOnly = True
        Me.AH07PWS.Size = New System.Drawing.Size(30, 24)
        Me.AH07PWS.TabIndex = 16
        Me.AH07PWS.TabStop = False
        Me.AH07PWS.Text = "00"
        Me.AH07PWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH07PWS, "SECONDS")
        '
        'AH07PWM
        '
        Me.AH07PWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH07PWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH07PWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH07PWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH07PWM.Location = New System.Drawing.Point(3, 3)
        Me.AH07PWM.Name = "AH07PWM"
        Me.AH07PWM.ReadOnly = True
        Me.AH07PWM.Size = New System.Drawing.Size(26, 24)
        Me.AH07PWM.TabIndex = 14
        Me.AH07PWM.TabStop = False
        Me.AH07PWM.Text = "00"
        Me.AH07PWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH07PWM, "MINUTES")
        '
        'TextBox49
        '
        Me.TextBox49.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox49.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox49.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox49.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox49.Location = New System.Drawing.Point(21, 3)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(23, 24)
        Me.TextBox49.TabIndex = 15
        Me.TextBox49.TabStop = False
        Me.TextBox49.Text = ":"
        Me.TextBox49.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AH08
        '
        Me.AH08.BackColor = System.Drawing.Color.Transparent
        Me.AH08.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.AH08.Controls.Add(Me.Panel40)
        Me.AH08.Controls.Add(Me.Label21)
        Me.AH08.Controls.Add(Me.PictureBox49)
        Me.AH08.Controls.Add(Me.PictureBox50)
        Me.AH08.Controls.Add(Me.Panel33)
        Me.AH08.Controls.Add(Me.PictureBox51)
        Me.AH08.Controls.Add(Me.Panel34)
        Me.AH08.Controls.Add(Me.PictureBox52)
        Me.AH08.Controls.Add(Me.PictureBox53)
        Me.AH08.Controls.Add(Me.PictureBox54)
        Me.AH08.Controls.Add(Me.Panel35)
        Me.AH08.Controls.Add(Me.Panel36)
        Me.AH08.Controls.Add(Me.Panel37)
        Me.AH08.Controls.Add(Me.Panel38)
        Me.AH08.Controls.Add(Me.Panel39)
        Me.AH08.Controls.Add(Me.Panel87)
        Me.AH08.Controls.Add(Me.Panel88)
        Me.AH08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AH08.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH08.ForeColor = System.Drawing.Color.White
        Me.AH08.Location = New System.Drawing.Point(767, 151)
        Me.AH08.Name = "AH08"
        Me.AH08.Size = New System.Drawing.Size(344, 138)
        Me.AH08.TabIndex = 206
        Me.AH08.TabStop = False
        Me.AH08.Text = "actual month"
        Me.ToolTip1.SetToolTip(Me.AH08, "AH08")
        '
        'Panel40
        '
        Me.Panel40.BackColor = System.Drawing.Color.DimGray
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.AH08AA)
        Me.Panel40.Location = New System.Drawing.Point(125, 102)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(40, 32)
        Me.Panel40.TabIndex = 22
        '
        'AH08AA
        '
        Me.AH08AA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH08AA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH08AA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH08AA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH08AA.Location = New System.Drawing.Point(3, 3)
        Me.AH08AA.Name = "AH08AA"
        Me.AH08AA.ReadOnly = True
        Me.AH08AA.Size = New System.Drawing.Size(32, 24)
        Me.AH08AA.TabIndex = 14
        Me.AH08AA.TabStop = False
        Me.AH08AA.Text = "00"
        Me.AH08AA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH08AA, "%")
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label21.Location = New System.Drawing.Point(162, 112)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(20, 18)
        Me.Label21.TabIndex = 220
        Me.Label21.Text = "%"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox49
        '
        Me.PictureBox49.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox49.Image = Global.iQM.My.Resources.Resources.Duchsch_01
        Me.PictureBox49.Location = New System.Drawing.Point(312, 17)
        Me.PictureBox49.Name = "PictureBox49"
        Me.PictureBox49.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox49.TabIndex = 203
        Me.PictureBox49.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox49, "AVERAGE")
        '
        'PictureBox50
        '
        Me.PictureBox50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox50.Image = Global.iQM.My.Resources.Resources.Peak_01
        Me.PictureBox50.Location = New System.Drawing.Point(240, 17)
        Me.PictureBox50.Name = "PictureBox50"
        Me.PictureBox50.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox50.TabIndex = 202
        Me.PictureBox50.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox50, "PEAK")
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.DimGray
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.AH08PA)
        Me.Panel33.Location = New System.Drawing.Point(197, 102)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(71, 32)
        Me.Panel33.TabIndex = 151
        '
        'AH08PA
        '
        Me.AH08PA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH08PA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH08PA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH08PA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH08PA.Location = New System.Drawing.Point(3, 3)
        Me.AH08PA.Name = "AH08PA"
        Me.AH08PA.ReadOnly = True
        Me.AH08PA.Size = New System.Drawing.Size(63, 24)
        Me.AH08PA.TabIndex = 14
        Me.AH08PA.TabStop = False
        Me.AH08PA.Text = "000"
        Me.AH08PA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH08PA, "NUMBER")
        '
        'PictureBox51
        '
        Me.PictureBox51.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox51.Image = Global.iQM.My.Resources.Resources.Summe_01
        Me.PictureBox51.Location = New System.Drawing.Point(168, 17)
        Me.PictureBox51.Name = "PictureBox51"
        Me.PictureBox51.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox51.TabIndex = 201
        Me.PictureBox51.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox51, "TOTAL")
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.DimGray
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.AH08PC)
        Me.Panel34.Location = New System.Drawing.Point(197, 69)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(71, 32)
        Me.Panel34.TabIndex = 151
        '
        'AH08PC
        '
        Me.AH08PC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH08PC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH08PC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH08PC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH08PC.Location = New System.Drawing.Point(3, 3)
        Me.AH08PC.Name = "AH08PC"
        Me.AH08PC.ReadOnly = True
        Me.AH08PC.Size = New System.Drawing.Size(63, 24)
        Me.AH08PC.TabIndex = 14
        Me.AH08PC.TabStop = False
        Me.AH08PC.Text = "000"
        Me.AH08PC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH08PC, "NUMBER")
        '
        'PictureBox52
        '
        Me.PictureBox52.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox52.Image = Global.iQM.My.Resources.Resources.Time_01
        Me.PictureBox52.Location = New System.Drawing.Point(3, 39)
        Me.PictureBox52.Name = "PictureBox52"
        Me.PictureBox52.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox52.TabIndex = 200
        Me.PictureBox52.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox52, "WAITING TIME")
        '
        'PictureBox53
        '
        Me.PictureBox53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox53.Image = Global.iQM.My.Resources.Resources.Auf_01
        Me.PictureBox53.Location = New System.Drawing.Point(3, 107)
        Me.PictureBox53.Name = "PictureBox53"
        Me.PictureBox53.Size = New System.Drawing.Size(24, 24)
    End Sub
End Class
