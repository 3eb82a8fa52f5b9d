Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REQUIRED BY THE WINDOWS FORM DESIGNER
    'IT CAN BE MODIFIED USING THE WINDOWS FORM DESIGNER.  
    'DO NOT MODIFY IT USING THE CODE EDITOR.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        'MaxMin
        Me.MaxMin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxMin.ForeColor = System.Drawing.Color.White
        Me.MaxMin.Location = New System.Drawing.Point(322, 604)
        Me.MaxMin.Name = "MaxMin"
        Me.MaxMin.Size = New System.Drawing.Size(42, 21)
        Me.MaxMin.TabIndex = 130
        Me.MaxMin.Text = "<>"
        Me.MaxMin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.MaxMin, "Max/Min")
        Me.MaxMin.UseVisualStyleBackColor = False
        'Panel79
        Me.Panel79.BackColor = System.Drawing.Color.DimGray
        Me.Panel79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel79.Controls.Add(Me.UPTd)
        Me.Panel79.Controls.Add(Me.TextBox2)
        Me.Panel79.Controls.Add(Me.UPTh)
        Me.Panel79.Controls.Add(Me.UPTm)
        Me.Panel79.Controls.Add(Me.TextBox15)
        Me.Panel79.Controls.Add(Me.UPTs)
        Me.Panel79.Controls.Add(Me.TextBox1)
        Me.Panel79.Location = New System.Drawing.Point(6, 604)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(114, 21)
        Me.Panel79.TabIndex = 43
        'UPTd
        Me.UPTd.BackColor = System.Drawing.SystemColors.InfoText
        Me.UPTd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UPTd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UPTd.ForeColor = System.Drawing.Color.Gainsboro
        Me.UPTd.Location = New System.Drawing.Point(4, 3)
        Me.UPTd.Name = "UPTd"
        Me.UPTd.ReadOnly = True
        Me.UPTd.Size = New System.Drawing.Size(33, 13)
        Me.UPTd.TabIndex = 22
        Me.UPTd.TabStop = False
        Me.UPTd.Text = "0000"
        Me.UPTd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox2
        Me.TextBox2.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox2.Location = New System.Drawing.Point(35, 3)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(10, 13)
        Me.TextBox2.TabIndex = 27
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "."
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'UPTh
        Me.UPTh.BackColor = System.Drawing.SystemColors.InfoText
        Me.UPTh.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UPTh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UPTh.ForeColor = System.Drawing.Color.Gainsboro
        Me.UPTh.Location = New System.Drawing.Point(43, 3)
        Me.UPTh.Name = "UPTh"
        Me.UPTh.ReadOnly = True
        Me.UPTh.Size = New System.Drawing.Size(18, 13)
        Me.UPTh.TabIndex = 14
        Me.UPTh.TabStop = False
        Me.UPTh.Text = "00"
        Me.UPTh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'UPTm
        Me.UPTm.BackColor = System.Drawing.SystemColors.InfoText
        Me.UPTm.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UPTm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UPTm.ForeColor = System.Drawing.Color.Gainsboro
        Me.UPTm.Location = New System.Drawing.Point(66, 3)
        Me.UPTm.Name = "UPTm"
        Me.UPTm.ReadOnly = True
        Me.UPTm.Size = New System.Drawing.Size(18, 13)
        Me.UPTm.TabIndex = 24
        Me.UPTm.TabStop = False
        Me.UPTm.Text = "00"
        Me.UPTm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox15
        Me.TextBox15.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox15.Location = New System.Drawing.Point(59, 3)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(10, 13)
        Me.TextBox15.TabIndex = 25
        Me.TextBox15.TabStop = False
        Me.TextBox15.Text = ":"
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'UPTs
        Me.UPTs.BackColor = System.Drawing.SystemColors.InfoText
        Me.UPTs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UPTs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UPTs.ForeColor = System.Drawing.Color.Gainsboro
        Me.UPTs.Location = New System.Drawing.Point(90, 3)
        Me.UPTs.Name = "UPTs"
        Me.UPTs.ReadOnly = True
        Me.UPTs.Size = New System.Drawing.Size(18, 13)
        Me.UPTs.TabIndex = 23
        Me.UPTs.TabStop = False
        Me.UPTs.Text = "00"
        Me.UPTs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox1
        Me.TextBox1.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox1.Location = New System.Drawing.Point(82, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(10, 13)
        Me.TextBox1.TabIndex = 26
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = ":"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label77
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Font = New System.Drawing.Font("MS Reference Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Location = New System.Drawing.Point(57, 590)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(63, 13)
        Me.Label77.TabIndex = 34
        Me.Label77.Text = "uptime"
        'WP01BUGWR
        Me.WP01BUGWR.BackColor = System.Drawing.Color.DimGray
        Me.WP01BUGWR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WP01BUGWR.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WP01BUGWR.ForeColor = System.Drawing.Color.White
        Me.WP01BUGWR.Location = New System.Drawing.Point(54, 21)
        Me.WP01BUGWR.Name = "WP01BUGWR"
        Me.WP01BUGWR.Size = New System.Drawing.Size(48, 24)
        Me.WP01BUGWR.TabIndex = 141
        Me.WP01BUGWR.Text = "OFF"
        Me.ToolTip1.SetToolTip(Me.WP01BUGWR, "set/switch on/off general wrap-up time")
        Me.WP01BUGWR.UseVisualStyleBackColor = False
        'WP01INWRU
        Me.WP01INWRU.BackColor = System.Drawing.Color.DimGray
        Me.WP01INWRU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WP01INWRU.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WP01INWRU.ForeColor = System.Drawing.Color.White
        Me.WP01INWRU.Location = New System.Drawing.Point(56, 54)
        Me.WP01INWRU.Name = "WP01INWRU"
        Me.WP01INWRU.Size = New System.Drawing.Size(48, 24)
        Me.WP01INWRU.TabIndex = 142
        Me.WP01INWRU.Text = "OFF"
        Me.ToolTip1.SetToolTip(Me.WP01INWRU, "switch off individual wrap-up and set general wrap-up for all agents. If button is" & _
        " diseabled no individual warp-up in PBX detected. ")
        Me.WP01INWRU.UseVisualStyleBackColor = False
        'GroupBox2
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.WP01BUGWR)
        Me.GroupBox2.Controls.Add(Me.Label73)
        Me.GroupBox2.Controls.Add(Me.WP01INWRU)
        Me.GroupBox2.Controls.Add(Me.WP01set)
        Me.GroupBox2.Controls.Add(Me.Label93)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox2.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(875, 24)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(146, 88)
        Me.GroupBox2.TabIndex = 35
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "wrap up"
        Me.ToolTip1.SetToolTip(Me.GroupBox2, "post call processing time")
        'Label73
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Location = New System.Drawing.Point(40, 23)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(17, 20)
        Me.Label73.TabIndex = 134
        Me.Label73.Text = "s"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label93
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.White
        Me.Label93.Location = New System.Drawing.Point(4, 58)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(60, 25)
        Me.Label93.TabIndex = 34
        Me.Label93.Text = "No ind."
        'SetDummy
        Me.SetDummy.BackColor = System.Drawing.Color.Transparent
        Me.SetDummy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetDummy.ForeColor = System.Drawing.Color.White
        Me.SetDummy.Location = New System.Drawing.Point(575, 624)
        Me.SetDummy.Name = "SetDummy"
        Me.SetDummy.Size = New System.Drawing.Size(51, 20)
        Me.SetDummy.TabIndex = 145
        Me.SetDummy.Text = "SET"
        Me.SetDummy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.SetDummy, "About....")
        Me.SetDummy.Visible = False
        'Vorsicht
        Me.Vorsicht.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Vorsicht.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Vorsicht.Image = My.Resources.Resources.Vorsicht01
        Me.Vorsicht.Location = New System.Drawing.Point(191, 604)
        Me.Vorsicht.Name = "Vorsicht"
        Me.Vorsicht.Size = New System.Drawing.Size(21, 21)
        Me.Vorsicht.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Vorsicht.TabIndex = 158
        Me.Vorsicht.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Vorsicht, "Restart required")
        Me.Vorsicht.Visible = False
        'AgShow
        Me.AgShow.BackColor = System.Drawing.Color.White
        Me.AgShow.BackgroundImage = My.Resources.Resources.InOut
        Me.AgShow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.AgShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AgShow.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AgShow.ForeColor = System.Drawing.Color.White
        Me.AgShow.Location = New System.Drawing.Point(875, 130)
        Me.AgShow.Name = "AgShow"
        Me.AgShow.Size = New System.Drawing.Size(42, 21)
        Me.AgShow.TabIndex = 159
        Me.ToolTip1.SetToolTip(Me.AgShow, "Stops the application (Exit)")
        Me.AgShow.UseVisualStyleBackColor = False
        'EnterPW
        Me.EnterPW.BackColor = System.Drawing.SystemColors.HighlightText
        Me.EnterPW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EnterPW.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnterPW.ForeColor = System.Drawing.SystemColors.InfoText
        Me.EnterPW.Location = New System.Drawing.Point(213, 603)
        Me.EnterPW.MaxLength = 30
        Me.EnterPW.Name = "EnterPW"
        Me.EnterPW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.EnterPW.Size = New System.Drawing.Size(74, 23)
        Me.EnterPW.TabIndex = 143
        Me.ToolTip1.SetToolTip(Me.EnterPW, "Password for setup, type in and press setup again")
        Me.EnterPW.Visible = False
        Me.EnterPW.WordWrap = False
        'Button1
        Me.Button1.BackColor = System.Drawing.Color.DimGray
        Me.Button1.BackgroundImage = My.Resources.Resources.Minimize
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderSize = 4
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1090, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(21, 21)
        Me.Button1.TabIndex = 185
        Me.ToolTip1.SetToolTip(Me.Button1, "minimize window")
        Me.Button1.UseVisualStyleBackColor = False
        'DumpStat
        Me.DumpStat.BackColor = System.Drawing.Color.DarkGray
        Me.DumpStat.BackgroundImage = My.Resources.Resources.AgentStat
        Me.DumpStat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DumpStat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DumpStat.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DumpStat.ForeColor = System.Drawing.Color.White
        Me.DumpStat.Location = New System.Drawing.Point(391, 604)
        Me.DumpStat.Name = "DumpStat"
        Me.DumpStat.Size = New System.Drawing.Size(42, 21)
        Me.DumpStat.TabIndex = 187
        Me.ToolTip1.SetToolTip(Me.DumpStat, "Send Agent Statistical Data")
        Me.DumpStat.UseVisualStyleBackColor = False
        Me.DumpStat.Visible = False
        'PictureBox1
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.mypbx10_logo_innovaphone1
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(929, 604)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 43)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 131
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Version")
        'DumpWQ
        Me.DumpWQ.BackColor = System.Drawing.Color.DarkGray
        Me.DumpWQ.BackgroundImage = My.Resources.Resources.WQStat
        Me.DumpWQ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DumpWQ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DumpWQ.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DumpWQ.ForeColor = System.Drawing.Color.White
        Me.DumpWQ.Location = New System.Drawing.Point(439, 604)
        Me.DumpWQ.Name = "DumpWQ"
        Me.DumpWQ.Size = New System.Drawing.Size(42, 21)
        Me.DumpWQ.TabIndex = 192
        Me.ToolTip1.SetToolTip(Me.DumpWQ, "Send WQ Statistical Data")
        Me.DumpWQ.UseVisualStyleBackColor = False
        Me.DumpWQ.Visible = False
        'LstHour
        Me.LstHour.BackColor = System.Drawing.Color.DimGray
        Me.LstHour.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.LstHour.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LstHour.Font = New System.Drawing.Font("MS Reference Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstHour.ForeColor = System.Drawing.Color.White
        Me.LstHour.Location = New System.Drawing.Point(142, 76)
        Me.LstHour.Name = "LstHour"
        Me.LstHour.Size = New System.Drawing.Size(42, 21)
        Me.LstHour.TabIndex = 194
        Me.LstHour.Text = "Mail"
        Me.ToolTip1.SetToolTip(Me.LstHour, "Send Last Hour Data")
        Me.LstHour.UseVisualStyleBackColor = False
        'StandbyActive
        Me.StandbyActive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StandbyActive.Image = My.Resources.Resources.Vorsicht01
        Me.StandbyActive.Location = New System.Drawing.Point(354, 645)
        Me.StandbyActive.Name = "StandbyActive"
        Me.StandbyActive.Size = New System.Drawing.Size(21, 21)
        Me.StandbyActive.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.StandbyActive.TabIndex = 195
        Me.StandbyActive.TabStop = False
        Me.ToolTip1.SetToolTip(Me.StandbyActive, "Warning - click to quit")
        Me.StandbyActive.Visible = False
        'AGPhoneNR
        Me.AGPhoneNR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AGPhoneNR.Image = My.Resources.Resources.Vorsicht01
        Me.AGPhoneNR.Location = New System.Drawing.Point(56, 64)
        Me.AGPhoneNR.Name = "AGPhoneNR"
        Me.AGPhoneNR.Size = New System.Drawing.Size(21, 21)
        Me.AGPhoneNR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.AGPhoneNR.TabIndex = 197
        Me.AGPhoneNR.TabStop = False
        Me.ToolTip1.SetToolTip(Me.AGPhoneNR, "Warning AGENT PHONE NON READY ")
        Me.AGPhoneNR.Visible = False
        'PictureBox12
        Me.PictureBox12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox12.Image = My.Resources.Resources.Time_02
        Me.PictureBox12.Location = New System.Drawing.Point(391, 130)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox12.TabIndex = 204
        Me.PictureBox12.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox12, "Warning AGENT PHONE NON READY ")
        'AH04
        Me.AH04.BackColor = System.Drawing.Color.Transparent
        Me.AH04.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.AH04.Controls.Add(Me.Panel106)
        Me.AH04.Controls.Add(Me.Label20)
        Me.AH04.Controls.Add(Me.LastSave)
        Me.AH04.Controls.Add(Me.PictureBox13)
        Me.AH04.Controls.Add(Me.PictureBox14)
        Me.AH04.Controls.Add(Me.Panel50)
        Me.AH04.Controls.Add(Me.PictureBox15)
        Me.AH04.Controls.Add(Me.Panel54)
        Me.AH04.Controls.Add(Me.PictureBox16)
        Me.AH04.Controls.Add(Me.PictureBox17)
        Me.AH04.Controls.Add(Me.PictureBox18)
        Me.AH04.Controls.Add(Me.Panel101)
        Me.AH04.Controls.Add(Me.Panel102)
        Me.AH04.Controls.Add(Me.Panel103)
        Me.AH04.Controls.Add(Me.Panel104)
        Me.AH04.Controls.Add(Me.Panel105)
        Me.AH04.Controls.Add(Me.Panel107)
        Me.AH04.Controls.Add(Me.Panel108)
        Me.AH04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AH04.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH04.ForeColor = System.Drawing.Color.White
        Me.AH04.Location = New System.Drawing.Point(391, 295)
        Me.AH04.Name = "AH04"
        Me.AH04.Size = New System.Drawing.Size(344, 138)
        Me.AH04.TabIndex = 204
        Me.AH04.TabStop = False
        Me.AH04.Text = "last day"
        Me.ToolTip1.SetToolTip(Me.AH04, "AH04")
        'Panel106
        Me.Panel106.BackColor = System.Drawing.Color.DimGray
        Me.Panel106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel106.Controls.Add(Me.AH04AA)
        Me.Panel106.Location = New System.Drawing.Point(125, 102)
        Me.Panel106.Name = "Panel106"
        Me.Panel106.Size = New System.Drawing.Size(40, 32)
        Me.Panel106.TabIndex = 22
        'AH04AA
        Me.AH04AA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH04AA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH04AA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH04AA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH04AA.Location = New System.Drawing.Point(3, 3)
        Me.AH04AA.Name = "AH04AA"
        Me.AH04AA.ReadOnly = True
        Me.AH04AA.Size = New System.Drawing.Size(32, 24)
        Me.AH04AA.TabIndex = 14
        Me.AH04AA.TabStop = False
        Me.AH04AA.Text = "00"
        Me.AH04AA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH04AA, "%")
        'Label20
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label20.Location = New System.Drawing.Point(162, 112)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(20, 18)
        Me.Label20.TabIndex = 219
        Me.Label20.Text = "%"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LastSave
        Me.LastSave.BackColor = System.Drawing.Color.Transparent
        Me.LastSave.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastSave.ForeColor = System.Drawing.Color.White
        Me.LastSave.Location = New System.Drawing.Point(25, 18)
        Me.LastSave.Name = "LastSave"
        Me.LastSave.Size = New System.Drawing.Size(137, 18)
        Me.LastSave.TabIndex = 134
        Me.LastSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LastSave.Visible = False
        'PictureBox13
        Me.PictureBox13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox13.Image = My.Resources.Resources.Duchsch_01
        Me.PictureBox13.Location = New System.Drawing.Point(312, 17)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox13.TabIndex = 203
        Me.PictureBox13.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox13, "AVERAGE")
        'PictureBox14
        Me.PictureBox14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox14.Image = My.Resources.Resources.Peak_01
        Me.PictureBox14.Location = New System.Drawing.Point(240, 17)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox14.TabIndex = 202
        Me.PictureBox14.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox14, "PEAK")
        'Panel50
        Me.Panel50.BackColor = System.Drawing.Color.DimGray
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel50.Controls.Add(Me.AH04PA)
        Me.Panel50.Location = New System.Drawing.Point(197, 102)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(71, 32)
        Me.Panel50.TabIndex = 151
        'AH04PA
        Me.AH04PA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH04PA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH04PA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH04PA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH04PA.Location = New System.Drawing.Point(3, 3)
        Me.AH04PA.Name = "AH04PA"
        Me.AH04PA.ReadOnly = True
        Me.AH04PA.Size = New System.Drawing.Size(63, 24)
        Me.AH04PA.TabIndex = 14
        Me.AH04PA.TabStop = False
        Me.AH04PA.Text = "000"
        Me.AH04PA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH04PA, "NUMBER")
        'PictureBox15
        Me.PictureBox15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox15.Image = My.Resources.Resources.Summe_01
        Me.PictureBox15.Location = New System.Drawing.Point(168, 17)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox15.TabIndex = 201
        Me.PictureBox15.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox15, "TOTAL")
        'Panel54
        Me.Panel54.BackColor = System.Drawing.Color.DimGray
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel54.Controls.Add(Me.AH04PC)
        Me.Panel54.Location = New System.Drawing.Point(197, 69)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(71, 32)
        Me.Panel54.TabIndex = 151
        'AH04PC
        Me.AH04PC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH04PC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH04PC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH04PC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH04PC.Location = New System.Drawing.Point(3, 3)
        Me.AH04PC.Name = "AH04PC"
        Me.AH04PC.ReadOnly = True
        Me.AH04PC.Size = New System.Drawing.Size(63, 24)
        Me.AH04PC.TabIndex = 14
        Me.AH04PC.TabStop = False
        Me.AH04PC.Text = "000"
        Me.AH04PC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH04PC, "NUMBER")
        'PictureBox16
        Me.PictureBox16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox16.Image = My.Resources.Resources.Time_01
        Me.PictureBox16.Location = New System.Drawing.Point(3, 39)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox16.TabIndex = 200
        Me.PictureBox16.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox16, "WAITING TIME")
        'PictureBox17
        Me.PictureBox17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox17.Image = My.Resources.Resources.Auf_01
        Me.PictureBox17.Location = New System.Drawing.Point(3, 107)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox17.TabIndex = 199
        Me.PictureBox17.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox17, "ABANDONED")
        'PictureBox18
        Me.PictureBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox18.Image = My.Resources.Resources.WQ_01
        Me.PictureBox18.Location = New System.Drawing.Point(3, 73)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox18.TabIndex = 198
        Me.PictureBox18.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox18, "CALLS")
        'Panel101
        Me.Panel101.BackColor = System.Drawing.Color.DimGray
        Me.Panel101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel101.Controls.Add(Me.AH04AC)
        Me.Panel101.Location = New System.Drawing.Point(269, 69)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(71, 32)
        Me.Panel101.TabIndex = 150
        'AH04AC
        Me.AH04AC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH04AC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH04AC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH04AC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH04AC.Location = New System.Drawing.Point(3, 3)
        Me.AH04AC.Name = "AH04AC"
        Me.AH04AC.ReadOnly = True
        Me.AH04AC.Size = New System.Drawing.Size(63, 24)
        Me.AH04AC.TabIndex = 14
        Me.AH04AC.TabStop = False
        Me.AH04AC.Text = "000"
        Me.AH04AC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH04AC, "NUMBER")
        'Panel102
        Me.Panel102.BackColor = System.Drawing.Color.DimGray
        Me.Panel102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel102.Controls.Add(Me.AH04AAS)
        Me.Panel102.Controls.Add(Me.AH04AAM)
        Me.Panel102.Controls.Add(Me.TextBox40)
        Me.Panel102.Location = New System.Drawing.Point(269, 102)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(71, 32)
        Me.Panel102.TabIndex = 23
        'AH04AAS
        Me.AH04AAS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH04AAS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH04AAS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH04AAS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH04AAS.Location = New System.Drawing.Point(36, 3)
        Me.AH04AAS.Name = "AH04AAS"
        Me.AH04AAS.ReadOnly = True
        Me.AH04AAS.Size = New System.Drawing.Size(30, 24)
        Me.AH04AAS.TabIndex = 16
        Me.AH04AAS.TabStop = False
        Me.AH04AAS.Text = "00"
        Me.AH04AAS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH04AAS, "SECONDS")
        'AH04AAM
        Me.AH04AAM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH04AAM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH04AAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH04AAM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH04AAM.Location = New System.Drawing.Point(3, 3)
        Me.AH04AAM.Name = "AH04AAM"
        Me.AH04AAM.ReadOnly = True
        Me.AH04AAM.Size = New System.Drawing.Size(26, 24)
        Me.AH04AAM.TabIndex = 14
        Me.AH04AAM.TabStop = False
        Me.AH04AAM.Text = "00"
        Me.AH04AAM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH04AAM, "MINUTES")
        'TextBox40
        Me.TextBox40.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox40.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox40.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox40.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox40.Location = New System.Drawing.Point(21, 3)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(23, 24)
        Me.TextBox40.TabIndex = 15
        Me.TextBox40.TabStop = False
        Me.TextBox40.Text = ":"
        Me.TextBox40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Panel103
        Me.Panel103.BackColor = System.Drawing.Color.DimGray
        Me.Panel103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel103.Controls.Add(Me.AH04TA)
        Me.Panel103.Controls.Add(Me.Label78)
        Me.Panel103.Location = New System.Drawing.Point(28, 102)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(95, 32)
        Me.Panel103.TabIndex = 21
        'AH04TA
        Me.AH04TA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH04TA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH04TA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH04TA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH04TA.Location = New System.Drawing.Point(3, 3)
        Me.AH04TA.Name = "AH04TA"
        Me.AH04TA.ReadOnly = True
        Me.AH04TA.Size = New System.Drawing.Size(87, 24)
        Me.AH04TA.TabIndex = 14
        Me.AH04TA.TabStop = False
        Me.AH04TA.Text = "00000"
        Me.AH04TA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH04TA, "NUMBER")
        'Label78
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Location = New System.Drawing.Point(-861, 161)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(80, 21)
        Me.Label78.TabIndex = 147
        Me.Label78.Text = "abandoned"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Panel104
        Me.Panel104.BackColor = System.Drawing.Color.DimGray
        Me.Panel104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel104.Controls.Add(Me.AH04TC)
        Me.Panel104.Location = New System.Drawing.Point(28, 69)
        Me.Panel104.Name = "Panel104"
        Me.Panel104.Size = New System.Drawing.Size(95, 32)
        Me.Panel104.TabIndex = 21
        'AH04TC
        Me.AH04TC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH04TC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH04TC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH04TC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH04TC.Location = New System.Drawing.Point(3, 3)
        Me.AH04TC.Name = "AH04TC"
        Me.AH04TC.ReadOnly = True
        Me.AH04TC.Size = New System.Drawing.Size(87, 24)
        Me.AH04TC.TabIndex = 14
        Me.AH04TC.TabStop = False
        Me.AH04TC.Text = "000000"
        Me.AH04TC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH04TC, "NUMBER")
        'Panel105
        Me.Panel105.BackColor = System.Drawing.Color.DimGray
        Me.Panel105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel105.Controls.Add(Me.AH04TWD)
        Me.Panel105.Controls.Add(Me.TextBox46)
        Me.Panel105.Controls.Add(Me.AH04TWM)
        Me.Panel105.Controls.Add(Me.AH04TWH)
        Me.Panel105.Controls.Add(Me.TextBox54)
        Me.Panel105.Controls.Add(Me.TextBox55)
        Me.Panel105.Controls.Add(Me.AH04TWS)
        Me.Panel105.Location = New System.Drawing.Point(28, 36)
        Me.Panel105.Name = "Panel105"
        Me.Panel105.Size = New System.Drawing.Size(168, 32)
        Me.Panel105.TabIndex = 23
        'AH04TWD
        Me.AH04TWD.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH04TWD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH04TWD.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH04TWD.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH04TWD.Location = New System.Drawing.Point(3, 3)
        Me.AH04TWD.Name = "AH04TWD"
        Me.AH04TWD.ReadOnly = True
        Me.AH04TWD.Size = New System.Drawing.Size(59, 24)
        Me.AH04TWD.TabIndex = 22
        Me.AH04TWD.TabStop = False
        Me.AH04TWD.Text = "0000"
        Me.AH04TWD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH04TWD, "DAYS")
        'TextBox46
        Me.TextBox46.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox46.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox46.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox46.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox46.Location = New System.Drawing.Point(60, 3)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(10, 24)
        Me.TextBox46.TabIndex = 21
        Me.TextBox46.TabStop = False
        Me.TextBox46.Text = "."
        Me.TextBox46.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'AH04TWM
        Me.AH04TWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH04TWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH04TWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH04TWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH04TWM.Location = New System.Drawing.Point(102, 3)
        Me.AH04TWM.Name = "AH04TWM"
        Me.AH04TWM.ReadOnly = True
        Me.AH04TWM.Size = New System.Drawing.Size(26, 24)
        Me.AH04TWM.TabIndex = 18
        Me.AH04TWM.TabStop = False
        Me.AH04TWM.Text = "00"
        Me.AH04TWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH04TWM, "MINUTES")
        'AH04TWH
        Me.AH04TWH.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH04TWH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH04TWH.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH04TWH.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH04TWH.Location = New System.Drawing.Point(70, 3)
        Me.AH04TWH.Name = "AH04TWH"
        Me.AH04TWH.ReadOnly = True
        Me.AH04TWH.Size = New System.Drawing.Size(26, 24)
        Me.AH04TWH.TabIndex = 14
        Me.AH04TWH.TabStop = False
        Me.AH04TWH.Text = "00"
        Me.AH04TWH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH04TWH, "HOURS")
        'TextBox54
        Me.TextBox54.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox54.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox54.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox54.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox54.Location = New System.Drawing.Point(94, 3)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(10, 24)
        Me.TextBox54.TabIndex = 15
        Me.TextBox54.TabStop = False
        Me.TextBox54.Text = ":"
        Me.TextBox54.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox55
        Me.TextBox55.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox55.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox55.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox55.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox55.Location = New System.Drawing.Point(126, 3)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(10, 24)
        Me.TextBox55.TabIndex = 20
        Me.TextBox55.TabStop = False
        Me.TextBox55.Text = ":"
        Me.TextBox55.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'AH04TWS
        Me.AH04TWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH04TWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH04TWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH04TWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH04TWS.Location = New System.Drawing.Point(133, 3)
        Me.AH04TWS.Name = "AH04TWS"
        Me.AH04TWS.ReadOnly = True
        Me.AH04TWS.Size = New System.Drawing.Size(30, 24)
        Me.AH04TWS.TabIndex = 16
        Me.AH04TWS.TabStop = False
        Me.AH04TWS.Text = "00"
        Me.AH04TWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH04TWS, "SECONDS")
        'Panel107
        Me.Panel107.BackColor = System.Drawing.Color.DimGray
        Me.Panel107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel107.Controls.Add(Me.AH04AWS)
        Me.Panel107.Controls.Add(Me.AH04AWM)
        Me.Panel107.Controls.Add(Me.TextBox60)
        Me.Panel107.Location = New System.Drawing.Point(269, 36)
        Me.Panel107.Name = "Panel107"
        Me.Panel107.Size = New System.Drawing.Size(71, 32)
        Me.Panel107.TabIndex = 22
        'AH04AWS
        Me.AH04AWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH04AWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH04AWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH04AWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH04AWS.Location = New System.Drawing.Point(36, 3)
        Me.AH04AWS.Name = "AH04AWS"
        Me.AH04AWS.ReadOnly = True
        Me.AH04AWS.Size = New System.Drawing.Size(30, 24)
        Me.AH04AWS.TabIndex = 16
        Me.AH04AWS.TabStop = False
        Me.AH04AWS.Text = "00"
        Me.AH04AWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH04AWS, "SECONDS")
        'AH04AWM
        Me.AH04AWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH04AWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH04AWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH04AWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH04AWM.Location = New System.Drawing.Point(3, 3)
        Me.AH04AWM.Name = "AH04AWM"
        Me.AH04AWM.ReadOnly = True
        Me.AH04AWM.Size = New System.Drawing.Size(26, 24)
        Me.AH04AWM.TabIndex = 14
        Me.AH04AWM.TabStop = False
        Me.AH04AWM.Text = "00"
        Me.AH04AWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH04AWM, "MINUTES")
        'TextBox60
        Me.TextBox60.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox60.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox60.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox60.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox60.Location = New System.Drawing.Point(21, 3)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(23, 24)
        Me.TextBox60.TabIndex = 15
        Me.TextBox60.TabStop = False
        Me.TextBox60.Text = ":"
        Me.TextBox60.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Panel108
        Me.Panel108.BackColor = System.Drawing.Color.DimGray
        Me.Panel108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel108.Controls.Add(Me.AH04PWS)
        Me.Panel108.Controls.Add(Me.AH04PWM)
        Me.Panel108.Controls.Add(Me.TextBox63)
        Me.Panel108.Location = New System.Drawing.Point(197, 36)
        Me.Panel108.Name = "Panel108"
        Me.Panel108.Size = New System.Drawing.Size(71, 32)
        Me.Panel108.TabIndex = 21
        'AH04PWS
        Me.AH04PWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH04PWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH04PWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH04PWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH04PWS.Location = New System.Drawing.Point(36, 3)
        Me.AH04PWS.Name = "AH04PWS"
        Me.AH04PWS.ReadOnly = True
        Me.AH04PWS.Size = New System.Drawing.Size(30, 24)
        Me.AH04PWS.TabIndex = 16
        Me.AH04PWS.TabStop = False
        Me.AH04PWS.Text = "00"
        Me.AH04PWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH04PWS, "SECONDS")
        'AH04PWM
        Me.AH04PWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH04PWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH04PWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH04PWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH04PWM.Location = New System.Drawing.Point(3, 3)
        Me.AH04PWM.Name = "AH04PWM"
        Me.AH04PWM.ReadOnly = True
        Me.AH04PWM.Size = New System.Drawing.Size(26, 24)
        Me.AH04PWM.TabIndex = 14
        Me.AH04PWM.TabStop = False
        Me.AH04PWM.Text = "00"
        Me.AH04PWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH04PWM, "MINUTES")
        'TextBox63
        Me.TextBox63.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox63.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox63.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox63.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox63.Location = New System.Drawing.Point(21, 3)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(23, 24)
        Me.TextBox63.TabIndex = 15
        Me.TextBox63.TabStop = False
        Me.TextBox63.Text = ":"
        Me.TextBox63.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'AH01
        Me.AH01.BackColor = System.Drawing.Color.Transparent
        Me.AH01.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.AH01.Controls.Add(Me.Panel48)
        Me.AH01.Controls.Add(Me.Label14)
        Me.AH01.Controls.Add(Me.PictureBox19)
        Me.AH01.Controls.Add(Me.PictureBox20)
        Me.AH01.Controls.Add(Me.Panel41)
        Me.AH01.Controls.Add(Me.PictureBox21)
        Me.AH01.Controls.Add(Me.LogONOFF)
        Me.AH01.Controls.Add(Me.Panel42)
        Me.AH01.Controls.Add(Me.PictureBox22)
        Me.AH01.Controls.Add(Me.PictureBox23)
        Me.AH01.Controls.Add(Me.PictureBox24)
        Me.AH01.Controls.Add(Me.Panel43)
        Me.AH01.Controls.Add(Me.Panel44)
        Me.AH01.Controls.Add(Me.Panel45)
        Me.AH01.Controls.Add(Me.Panel46)
        Me.AH01.Controls.Add(Me.Panel47)
        Me.AH01.Controls.Add(Me.Panel49)
        Me.AH01.Controls.Add(Me.Panel92)
        Me.AH01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AH01.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH01.ForeColor = System.Drawing.Color.White
        Me.AH01.Location = New System.Drawing.Point(20, 151)
        Me.AH01.Name = "AH01"
        Me.AH01.Size = New System.Drawing.Size(344, 138)
        Me.AH01.TabIndex = 204
        Me.AH01.TabStop = False
        Me.AH01.Text = "actual hour"
        Me.ToolTip1.SetToolTip(Me.AH01, "AH01")
    End Sub

End Class
