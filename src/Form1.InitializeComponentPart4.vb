Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'Panel48
        '
        Me.Panel48.BackColor = System.Drawing.Color.DimGray
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.AH01AA)
        Me.Panel48.Location = New System.Drawing.Point(125, 102)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(40, 32)
        Me.Panel48.TabIndex = 22
        '
        'AH01AA
        '
        Me.AH01AA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH01AA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH01AA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH01AA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH01AA.Location = New System.Drawing.Point(3, 3)
        Me.AH01AA.Name = "AH01AA"
        Me.AH01AA.ReadOnly = True
        Me.AH01AA.Size = New System.Drawing.Size(32, 24)
        Me.AH01AA.TabIndex = 14
        Me.AH01AA.TabStop = False
        Me.AH01AA.Text = "00"
        Me.AH01AA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH01AA, "%")
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label14.Location = New System.Drawing.Point(162, 112)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(20, 18)
        Me.Label14.TabIndex = 217
        Me.Label14.Text = "%"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox19
        '
        Me.PictureBox19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox19.Image = My.Resources.Resources.Duchsch_01
        Me.PictureBox19.Location = New System.Drawing.Point(312, 17)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox19.TabIndex = 203
        Me.PictureBox19.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox19, "AVERAGE")
        '
        'PictureBox20
        '
        Me.PictureBox20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox20.Image = My.Resources.Resources.Peak_01
        Me.PictureBox20.Location = New System.Drawing.Point(240, 17)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox20.TabIndex = 202
        Me.PictureBox20.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox20, "PEAK")
        '
        'Panel41
        '
        Me.Panel41.BackColor = System.Drawing.Color.DimGray
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.AH01PA)
        Me.Panel41.Location = New System.Drawing.Point(197, 102)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(71, 32)
        Me.Panel41.TabIndex = 151
        '
        'AH01PA
        '
        Me.AH01PA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH01PA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH01PA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH01PA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH01PA.Location = New System.Drawing.Point(3, 3)
        Me.AH01PA.Name = "AH01PA"
        Me.AH01PA.ReadOnly = True
        Me.AH01PA.Size = New System.Drawing.Size(63, 24)
        Me.AH01PA.TabIndex = 14
        Me.AH01PA.TabStop = False
        Me.AH01PA.Text = "000"
        Me.AH01PA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH01PA, "NUMBER")
        '
        'PictureBox21
        '
        Me.PictureBox21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox21.Image = My.Resources.Resources.Summe_01
        Me.PictureBox21.Location = New System.Drawing.Point(168, 17)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox21.TabIndex = 201
        Me.PictureBox21.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox21, "TOTAL")
        '
        'Panel42
        '
        Me.Panel42.BackColor = System.Drawing.Color.DimGray
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.AH01PC)
        Me.Panel42.Location = New System.Drawing.Point(197, 69)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(71, 32)
        Me.Panel42.TabIndex = 151
        '
        'AH01PC
        '
        Me.AH01PC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH01PC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH01PC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH01PC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH01PC.Location = New System.Drawing.Point(3, 3)
        Me.AH01PC.Name = "AH01PC"
        Me.AH01PC.ReadOnly = True
        Me.AH01PC.Size = New System.Drawing.Size(63, 24)
        Me.AH01PC.TabIndex = 14
        Me.AH01PC.TabStop = False
        Me.AH01PC.Text = "000"
        Me.AH01PC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH01PC, "NUMBER")
        '
        'PictureBox22
        '
        Me.PictureBox22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox22.Image = My.Resources.Resources.Time_01
        Me.PictureBox22.Location = New System.Drawing.Point(3, 39)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox22.TabIndex = 200
        Me.PictureBox22.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox22, "WAITING TIME")
        '
        'PictureBox23
        '
        Me.PictureBox23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox23.Image = My.Resources.Resources.Auf_01
        Me.PictureBox23.Location = New System.Drawing.Point(3, 107)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox23.TabIndex = 199
        Me.PictureBox23.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox23, "ABANDONED")
        '
        'PictureBox24
        '
        Me.PictureBox24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox24.Image = My.Resources.Resources.WQ_01
        Me.PictureBox24.Location = New System.Drawing.Point(3, 73)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox24.TabIndex = 198
        Me.PictureBox24.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox24, "CALLS")
        '
        'Panel43
        '
        Me.Panel43.BackColor = System.Drawing.Color.DimGray
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.AH01AC)
        Me.Panel43.Location = New System.Drawing.Point(269, 69)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(71, 32)
        Me.Panel43.TabIndex = 150
        '
        'AH01AC
        '
        Me.AH01AC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH01AC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH01AC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH01AC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH01AC.Location = New System.Drawing.Point(3, 3)
        Me.AH01AC.Name = "AH01AC"
        Me.AH01AC.ReadOnly = True
        Me.AH01AC.Size = New System.Drawing.Size(63, 24)
        Me.AH01AC.TabIndex = 14
        Me.AH01AC.TabStop = False
        Me.AH01AC.Text = "000"
        Me.AH01AC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH01AC, "NUMBER")
        '
        'Panel44
        '
        Me.Panel44.BackColor = System.Drawing.Color.DimGray
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.AH01AAS)
        Me.Panel44.Controls.Add(Me.AH01AAM)
        Me.Panel44.Controls.Add(Me.TextBox35)
        Me.Panel44.Location = New System.Drawing.Point(269, 102)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(71, 32)
        Me.Panel44.TabIndex = 23
        '
        'AH01AAS
        '
        Me.AH01AAS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH01AAS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH01AAS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH01AAS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH01AAS.Location = New System.Drawing.Point(36, 3)
        Me.AH01AAS.Name = "AH01AAS"
        Me.AH01AAS.ReadOnly = True
        Me.AH01AAS.Size = New System.Drawing.Size(30, 24)
        Me.AH01AAS.TabIndex = 16
        Me.AH01AAS.TabStop = False
        Me.AH01AAS.Text = "00"
        Me.AH01AAS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH01AAS, "SECONDS")
        '
        'AH01AAM
        '
        Me.AH01AAM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH01AAM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH01AAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH01AAM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH01AAM.Location = New System.Drawing.Point(3, 3)
        Me.AH01AAM.Name = "AH01AAM"
        Me.AH01AAM.ReadOnly = True
        Me.AH01AAM.Size = New System.Drawing.Size(26, 24)
        Me.AH01AAM.TabIndex = 14
        Me.AH01AAM.TabStop = False
        Me.AH01AAM.Text = "00"
        Me.AH01AAM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH01AAM, "MINUTES")
        '
        'TextBox35
        '
        Me.TextBox35.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox35.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox35.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox35.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox35.Location = New System.Drawing.Point(21, 3)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(23, 24)
        Me.TextBox35.TabIndex = 15
        Me.TextBox35.TabStop = False
        Me.TextBox35.Text = ":"
        Me.TextBox35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel45
        '
        Me.Panel45.BackColor = System.Drawing.Color.DimGray
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.AH01TA)
        Me.Panel45.Controls.Add(Me.Label15)
        Me.Panel45.Location = New System.Drawing.Point(28, 102)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(95, 32)
        Me.Panel45.TabIndex = 21
        '
        'AH01TA
        '
        Me.AH01TA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH01TA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH01TA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH01TA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH01TA.Location = New System.Drawing.Point(3, 3)
        Me.AH01TA.Name = "AH01TA"
        Me.AH01TA.ReadOnly = True
        Me.AH01TA.Size = New System.Drawing.Size(87, 24)
        Me.AH01TA.TabIndex = 14
        Me.AH01TA.TabStop = False
        Me.AH01TA.Text = "00000"
        Me.AH01TA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH01TA, "NUMBER")
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(-861, 161)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 21)
        Me.Label15.TabIndex = 147
        Me.Label15.Text = "abandoned"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel46
        '
        Me.Panel46.BackColor = System.Drawing.Color.DimGray
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.AH01TC)
        Me.Panel46.Location = New System.Drawing.Point(28, 69)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(95, 32)
        Me.Panel46.TabIndex = 21
        '
        'AH01TC
        '
        Me.AH01TC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH01TC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH01TC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH01TC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH01TC.Location = New System.Drawing.Point(3, 3)
        Me.AH01TC.Name = "AH01TC"
        Me.AH01TC.ReadOnly = True
        Me.AH01TC.Size = New System.Drawing.Size(87, 24)
        Me.AH01TC.TabIndex = 14
        Me.AH01TC.TabStop = False
        Me.AH01TC.Text = "000000"
        Me.AH01TC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH01TC, "NUMBER")
        '
        'Panel47
        '
        Me.Panel47.BackColor = System.Drawing.Color.DimGray
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.AH01TWD)
        Me.Panel47.Controls.Add(Me.TextBox42)
        Me.Panel47.Controls.Add(Me.AH01TWM)
        Me.Panel47.Controls.Add(Me.AH01TWH)
        Me.Panel47.Controls.Add(Me.TextBox51)
        Me.Panel47.Controls.Add(Me.TextBox56)
        Me.Panel47.Controls.Add(Me.AH01TWS)
        Me.Panel47.Location = New System.Drawing.Point(28, 36)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(168, 32)
        Me.Panel47.TabIndex = 23
        '
        'AH01TWD
        '
        Me.AH01TWD.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH01TWD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH01TWD.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH01TWD.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH01TWD.Location = New System.Drawing.Point(3, 3)
        Me.AH01TWD.Name = "AH01TWD"
        Me.AH01TWD.ReadOnly = True
        Me.AH01TWD.Size = New System.Drawing.Size(59, 24)
        Me.AH01TWD.TabIndex = 22
        Me.AH01TWD.TabStop = False
        Me.AH01TWD.Text = "0000"
        Me.AH01TWD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH01TWD, "DAYS")
        '
        'TextBox42
        '
        Me.TextBox42.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox42.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox42.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox42.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox42.Location = New System.Drawing.Point(60, 3)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(10, 24)
        Me.TextBox42.TabIndex = 21
        Me.TextBox42.TabStop = False
        Me.TextBox42.Text = "."
        Me.TextBox42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AH01TWM
        '
        Me.AH01TWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH01TWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH01TWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH01TWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH01TWM.Location = New System.Drawing.Point(102, 3)
        Me.AH01TWM.Name = "AH01TWM"
        Me.AH01TWM.ReadOnly = True
        Me.AH01TWM.Size = New System.Drawing.Size(26, 24)
        Me.AH01TWM.TabIndex = 18
        Me.AH01TWM.TabStop = False
        Me.AH01TWM.Text = "00"
        Me.AH01TWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH01TWM, "MINUTES")
        '
        'AH01TWH
        '
        Me.AH01TWH.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH01TWH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH01TWH.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH01TWH.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH01TWH.Location = New System.Drawing.Point(70, 3)
        Me.AH01TWH.Name = "AH01TWH"
        Me.AH01TWH.ReadOnly = True
        Me.AH01TWH.Size = New System.Drawing.Size(26, 24)
        Me.AH01TWH.TabIndex = 14
        Me.AH01TWH.TabStop = False
        Me.AH01TWH.Text = "00"
        Me.AH01TWH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH01TWH, "HOURS")
        '
        'TextBox51
        '
        Me.TextBox51.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox51.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox51.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox51.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox51.Location = New System.Drawing.Point(94, 3)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(10, 24)
        Me.TextBox51.TabIndex = 15
        Me.TextBox51.TabStop = False
        Me.TextBox51.Text = ":"
        Me.TextBox51.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox56
        '
        Me.TextBox56.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox56.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox56.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox56.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox56.Location = New System.Drawing.Point(126, 3)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(10, 24)
        Me.TextBox56.TabIndex = 20
        Me.TextBox56.TabStop = False
        Me.TextBox56.Text = ":"
        Me.TextBox56.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AH01TWS
        '
        Me.AH01TWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH01TWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH01TWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH01TWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH01TWS.Location = New System.Drawing.Point(133, 3)
        Me.AH01TWS.Name = "AH01TWS"
        Me.AH01TWS.ReadOnly = True
        Me.AH01TWS.Size = New System.Drawing.Size(30, 24)
        Me.AH01TWS.TabIndex = 16
        Me.AH01TWS.TabStop = False
        Me.AH01TWS.Text = "00"
        Me.AH01TWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH01TWS, "SECONDS")
        '
        'Panel49
        '
        Me.Panel49.BackColor = System.Drawing.Color.DimGray
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel49.Controls.Add(Me.AH01AWS)
        Me.Panel49.Controls.Add(Me.AH01AWM)
        Me.Panel49.Controls.Add(Me.TextBox62)
        Me.Panel49.Location = New System.Drawing.Point(269, 36)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(71, 32)
        Me.Panel49.TabIndex = 22
        '
        'AH01AWS
        '
        Me.AH01AWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH01AWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH01AWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH01AWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH01AWS.Location = New System.Drawing.Point(36, 3)
        Me.AH01AWS.Name = "AH01AWS"
        Me.AH01AWS.ReadOnly = True
        Me.AH01AWS.Size = New System.Drawing.Size(30, 24)
        Me.AH01AWS.TabIndex = 16
        Me.AH01AWS.TabStop = False
        Me.AH01AWS.Text = "00"
        Me.AH01AWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH01AWS, "SECONDS")
        '
        'AH01AWM
        '
        Me.AH01AWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH01AWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH01AWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH01AWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH01AWM.Location = New System.Drawing.Point(3, 3)
        Me.AH01AWM.Name = "AH01AWM"
        Me.AH01AWM.ReadOnly = True
        Me.AH01AWM.Size = New System.Drawing.Size(26, 24)
        Me.AH01AWM.TabIndex = 14
        Me.AH01AWM.TabStop = False
        Me.AH01AWM.Text = "00"
        Me.AH01AWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH01AWM, "MINUTES")
        '
        'TextBox62
        '
        Me.TextBox62.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox62.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox62.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox62.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox62.Location = New System.Drawing.Point(21, 3)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New System.Drawing.Size(23, 24)
        Me.TextBox62.TabIndex = 15
        Me.TextBox62.TabStop = False
        Me.TextBox62.Text = ":"
        Me.TextBox62.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel92
        '
        Me.Panel92.BackColor = System.Drawing.Color.DimGray
        Me.Panel92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel92.Controls.Add(Me.AH01PWS)
        Me.Panel92.Controls.Add(Me.AH01PWM)
        Me.Panel92.Controls.Add(Me.TextBox68)
        Me.Panel92.Location = New System.Drawing.Point(197, 36)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(71, 32)
        Me.Panel92.TabIndex = 21
        '
        'AH01PWS
        '
        Me.AH01PWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH01PWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH01PWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH01PWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH01PWS.Location = New System.Drawing.Point(36, 3)
        Me.AH01PWS.Name = "AH01PWS"
        Me.AH01PWS.ReadOnly = True
        Me.AH01PWS.Size = New System.Drawing.Size(30, 24)
        Me.AH01PWS.TabIndex = 16
        Me.AH01PWS.TabStop = False
        Me.AH01PWS.Text = "00"
        Me.AH01PWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH01PWS, "SECONDS")
        '
        'AH01PWM
        '
        Me.AH01PWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH01PWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH01PWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH01PWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH01PWM.Location = New System.Drawing.Point(3, 3)
        Me.AH01PWM.Name = "AH01PWM"
        Me.AH01PWM.ReadOnly = True
        Me.AH01PWM.Size = New System.Drawing.Size(26, 24)
        Me.AH01PWM.TabIndex = 14
        Me.AH01PWM.TabStop = False
        Me.AH01PWM.Text = "00"
        Me.AH01PWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH01PWM, "MINUTES")
        '
        'TextBox68
        '
        Me.TextBox68.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox68.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox68.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox68.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox68.Location = New System.Drawing.Point(21, 3)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New System.Drawing.Size(23, 24)
        Me.TextBox68.TabIndex = 15
        Me.TextBox68.TabStop = False
        Me.TextBox68.Text = ":"
        Me.TextBox68.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AH05
        '
        Me.AH05.BackColor = System.Drawing.Color.Transparent
        Me.AH05.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.AH05.Controls.Add(Me.Panel116)
        Me.AH05.Controls.Add(Me.Label22)
        Me.AH05.Controls.Add(Me.PictureBox25)
        Me.AH05.Controls.Add(Me.PictureBox26)
        Me.AH05.Controls.Add(Me.Panel109)
        Me.AH05.Controls.Add(Me.PictureBox27)
        Me.AH05.Controls.Add(Me.Panel110)
        Me.AH05.Controls.Add(Me.PictureBox28)
        Me.AH05.Controls.Add(Me.PictureBox29)
        Me.AH05.Controls.Add(Me.PictureBox30)
        Me.AH05.Controls.Add(Me.Panel111)
        Me.AH05.Controls.Add(Me.Panel112)
        Me.AH05.Controls.Add(Me.Panel113)
        Me.AH05.Controls.Add(Me.Panel114)
        Me.AH05.Controls.Add(Me.Panel115)
        Me.AH05.Controls.Add(Me.Panel117)
        Me.AH05.Controls.Add(Me.Panel118)
        Me.AH05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AH05.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH05.ForeColor = System.Drawing.Color.White
        Me.AH05.Location = New System.Drawing.Point(767, 295)
        Me.AH05.Name = "AH05"
        Me.AH05.Size = New System.Drawing.Size(344, 138)
        Me.AH05.TabIndex = 204
        Me.AH05.TabStop = False
        Me.AH05.Text = "last month"
        Me.ToolTip1.SetToolTip(Me.AH05, "AH05")
        '
        'Panel116
        '
        Me.Panel116.BackColor = System.Drawing.Color.DimGray
        Me.Panel116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel116.Controls.Add(Me.AH05AA)
        Me.Panel116.Location = New System.Drawing.Point(125, 102)
        Me.Panel116.Name = "Panel116"
        Me.Panel116.Size = New System.Drawing.Size(40, 32)
        Me.Panel116.TabIndex = 22
        '
        'AH05AA
        '
        Me.AH05AA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH05AA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH05AA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH05AA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH05AA.Location = New System.Drawing.Point(3, 3)
        Me.AH05AA.Name = "AH05AA"
        Me.AH05AA.ReadOnly = True
        Me.AH05AA.Size = New System.Drawing.Size(32, 24)
        Me.AH05AA.TabIndex = 14
        Me.AH05AA.TabStop = False
        Me.AH05AA.Text = "00"
        Me.AH05AA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH05AA, "%")
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label22.Location = New System.Drawing.Point(162, 112)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(20, 18)
        Me.Label22.TabIndex = 221
        Me.Label22.Text = "%"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox25
        '
        Me.PictureBox25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox25.Image = My.Resources.Resources.Duchsch_01
        Me.PictureBox25.Location = New System.Drawing.Point(312, 17)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox25.TabIndex = 203
        Me.PictureBox25.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox25, "AVERAGE")
        '
        'PictureBox26
        '
        Me.PictureBox26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox26.Image = My.Resources.Resources.Peak_01
        Me.PictureBox26.Location = New System.Drawing.Point(240, 17)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox26.TabIndex = 202
        Me.PictureBox26.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox26, "PEAK")
        '
        'Panel109
        '
        Me.Panel109.BackColor = System.Drawing.Color.DimGray
        Me.Panel109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel109.Controls.Add(Me.AH05PA)
        Me.Panel109.Location = New System.Drawing.Point(197, 102)
        Me.Panel109.Name = "Panel109"
        Me.Panel109.Size = New System.Drawing.Size(71, 32)
        Me.Panel109.TabIndex = 151
        '
        'AH05PA
        '
        Me.AH05PA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH05PA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH05PA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH05PA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH05PA.Location = New System.Drawing.Point(3, 3)
        Me.AH05PA.Name = "AH05PA"
        Me.AH05PA.ReadOnly = True
        Me.AH05PA.Size = New System.Drawing.Size(63, 24)
        Me.AH05PA.TabIndex = 14
        Me.AH05PA.TabStop = False
        Me.AH05PA.Text = "000"
        Me.AH05PA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH05PA, "NUMBER")
        '
        'PictureBox27
        '
        Me.PictureBox27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox27.Image = My.Resources.Resources.Summe_01
        Me.PictureBox27.Location = New System.Drawing.Point(168, 17)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox27.TabIndex = 201
        Me.PictureBox27.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox27, "TOTAL")
        '
        'Panel110
        '
        Me.Panel110.BackColor = System.Drawing.Color.DimGray
        Me.Panel110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel110.Controls.Add(Me.AH05PC)
        Me.Panel110.Location = New System.Drawing.Point(197, 69)
        Me.Panel110.Name = "Panel110"
        Me.Panel110.Size = New System.Drawing.Size(71, 32)
        Me.Panel110.TabIndex = 151
        '
        'AH05PC
        '
        Me.AH05PC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH05PC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH05PC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH05PC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH05PC.Location = New System.Drawing.Point(3, 3)
        Me.AH05PC.Name = "AH05PC"
        Me.AH05PC.ReadOnly = True
        Me.AH05PC.Size = New System.Drawing.Size(63, 24)
        Me.AH05PC.TabIndex = 14
        Me.AH05PC.TabStop = False
        Me.AH05PC.Text = "000"
        Me.AH05PC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH05PC, "NUMBER")
        '
        'PictureBox28
        '
        Me.PictureBox28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox28.Image = My.Resources.Resources.Time_01
        Me.PictureBox28.Location = New System.Drawing.Point(3, 39)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox28.TabIndex = 200
        Me.PictureBox28.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox28, "WAITING TIME")
        '
        'PictureBox29
        '
        Me.PictureBox29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox29.Image = My.Resources.Resources.Auf_01
        Me.PictureBox29.Location = New System.Drawing.Point(3, 107)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox29.TabIndex = 199
        Me.PictureBox29.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox29, "ABANDONED")
        '
        'PictureBox30
        '
        Me.PictureBox30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox30.Image = My.Resources.Resources.WQ_01
        Me.PictureBox30.Location = New System.Drawing.Point(3, 73)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox30.TabIndex = 198
        Me.PictureBox30.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox30, "CALLS")
        '
        'Panel111
        '
        Me.Panel111.BackColor = System.Drawing.Color.DimGray
        Me.Panel111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel111.Controls.Add(Me.AH05AC)
        Me.Panel111.Location = New System.Drawing.Point(269, 69)
        Me.Panel111.Name = "Panel111"
        Me.Panel111.Size = New System.Drawing.Size(71, 32)
        Me.Panel111.TabIndex = 150
        '
        'AH05AC
        '
        Me.AH05AC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH05AC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH05AC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH05AC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH05AC.Location = New System.Drawing.Point(3, 3)
        Me.AH05AC.Name = "AH05AC"
        Me.AH05AC.ReadOnly = True
        Me.AH05AC.Size = New System.Drawing.Size(63, 24)
        Me.AH05AC.TabIndex = 14
        Me.AH05AC.TabStop = False
        Me.AH05AC.Text = "000"
        Me.AH05AC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH05AC, "NUMBER")
        '
        'Panel112
        '
        Me.Panel112.BackColor = System.Drawing.Color.DimGray
        Me.Panel112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel112.Controls.Add(Me.AH05AAS)
        Me.Panel112.Controls.Add(Me.AH05AAM)
        Me.Panel112.Controls.Add(Me.TextBox74)
        Me.Panel112.Location = New System.Drawing.Point(269, 102)
        Me.Panel112.Name = "Panel112"
        Me.Panel112.Size = New System.Drawing.Size(71, 32)
        Me.Panel112.TabIndex = 23
        '
        'AH05AAS
        '
        Me.AH05AAS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH05AAS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH05AAS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH05AAS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH05AAS.Location = New System.Drawing.Point(36, 3)
        Me.AH05AAS.Name = "AH05AAS"
        Me.AH05AAS.ReadOnly = True
        Me.AH05AAS.Size = New System.Drawing.Size(30, 24)
        Me.AH05AAS.TabIndex = 16
        Me.AH05AAS.TabStop = False
        Me.AH05AAS.Text = "00"
        Me.AH05AAS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH05AAS, "SECONDS")
        '
        'AH05AAM
        '
        Me.AH05AAM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH05AAM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH05AAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH05AAM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH05AAM.Location = New System.Drawing.Point(3, 3)
        Me.AH05AAM.Name = "AH05AAM"
        Me.AH05AAM.ReadOnly = True
        Me.AH05AAM.Size = New System.Drawing.Size(26, 24)
        Me.AH05AAM.TabIndex = 14
        Me.AH05AAM.TabStop = False
        Me.AH05AAM.Text = "00"
        Me.AH05AAM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH05AAM, "MINUTES")
        '
        'TextBox74
        '
        Me.TextBox74.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox74.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox74.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox74.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox74.Location = New System.Drawing.Point(21, 3)
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New System.Drawing.Size(23, 24)
        Me.TextBox74.TabIndex = 15
        Me.TextBox74.TabStop = False
        Me.TextBox74.Text = ":"
        Me.TextBox74.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel113
        '
        Me.Panel113.BackColor = System.Drawing.Color.DimGray
        Me.Panel113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel113.Controls.Add(Me.AH05TA)
        Me.Panel113.Controls.Add(Me.Label37)
        Me.Panel113.Location = New System.Drawing.Point(28, 102)
        Me.Panel113.Name = "Panel113"
        Me.Panel113.Size = New System.Drawing.Size(95, 32)
        Me.Panel113.TabIndex = 21
        '
        'AH05TA
        '
        Me.AH05TA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH05TA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH05TA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH05TA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH05TA.Location = New System.Drawing.Point(3, 3)
        Me.AH05TA.Name = "AH05TA"
        Me.AH05TA.ReadOnly = True
        Me.AH05TA.Size = New System.Drawing.Size(87, 24)
        Me.AH05TA.TabIndex = 14
        Me.AH05TA.TabStop = False
        Me.AH05TA.Text = "00000"
        Me.AH05TA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH05TA, "NUMBER")
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(-861, 161)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(80, 21)
        Me.Label37.TabIndex = 147
        Me.Label37.Text = "abandoned"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel114
        '
        Me.Panel114.BackColor = System.Drawing.Color.DimGray
        Me.Panel114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel114.Controls.Add(Me.AH05TC)
        Me.Panel114.Location = New System.Drawing.Point(28, 69)
        Me.Panel114.Name = "Panel114"
        Me.Panel114.Size = New System.Drawing.Size(95, 32)
        Me.Panel114.TabIndex = 21
        '
        'AH05TC
        '
        Me.AH05TC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH05TC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH05TC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH05TC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH05TC.Location = New System.Drawing.Point(3, 3)
        Me.AH05TC.Name = "AH05TC"
        Me.AH05TC.ReadOnly = True
        Me.AH05TC.Size = New System.Drawing.Size(87, 24)
        Me.AH05TC.TabIndex = 14
        Me.AH05TC.TabStop = False
        Me.AH05TC.Text = "000000"
        Me.AH05TC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH05TC, "NUMBER")
        '
        'Panel115
        '
        Me.Panel115.BackColor = System.Drawing.Color.DimGray
        Me.Panel115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel115.Controls.Add(Me.AH05TWD)
        Me.Panel115.Controls.Add(Me.TextBox78)
        Me.Panel115.Controls.Add(Me.AH05TWM)
        Me.Panel115.Controls.Add(Me.AH05TWH)
        Me.Panel115.Controls.Add(Me.TextBox81)
        Me.Panel115.Controls.Add(Me.TextBox82)
        Me.Panel115.Controls.Add(Me.AH05TWS)
        Me.Panel115.Location = New System.Drawing.Point(28, 36)
        Me.Panel115.Name = "Panel115"
        Me.Panel115.Size = New System.Drawing.Size(168, 32)
        Me.Panel115.TabIndex = 23
        '
        'AH05TWD
        '
        Me.AH05TWD.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH05TWD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH05TWD.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH05TWD.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH05TWD.Location = New System.Drawing.Point(3, 3)
        Me.AH05TWD.Name = "AH05TWD"
        Me.AH05TWD.ReadOnly = True
        Me.AH05TWD.Size = New System.Drawing.Size(59, 24)
        Me.AH05TWD.TabIndex = 22
        Me.AH05TWD.TabStop = False
        Me.AH05TWD.Text = "0000"
        Me.AH05TWD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH05TWD, "DAYS")
        '
        'TextBox78
        '
        Me.TextBox78.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox78.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox78.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox78.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox78.Location = New System.Drawing.Point(60, 3)
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New System.Drawing.Size(10, 24)
        Me.TextBox78.TabIndex = 21
        Me.TextBox78.TabStop = False
        Me.TextBox78.Text = "."
        Me.TextBox78.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AH05TWM
        '
        Me.AH05TWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH05TWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH05TWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH05TWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH05TWM.Location = New System.Drawing.Point(102, 3)
        Me.AH05TWM.Name = "AH05TWM"
        Me.AH05TWM.ReadOnly = True
        Me.AH05TWM.Size = New System.Drawing.Size(26, 24)
        Me.AH05TWM.TabIndex = 18
        Me.AH05TWM.TabStop = False
        Me.AH05TWM.Text = "00"
        Me.AH05TWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH05TWM, "MINUTES")
        '
        'AH05TWH
        '
        Me.AH05TWH.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH05TWH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH05TWH.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH05TWH.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH05TWH.Location = New System.Drawing.Point(70, 3)
        Me.AH05TWH.Name = "AH05TWH"
        Me.AH05TWH.ReadOnly = True
        Me.AH05TWH.Size = New System.Drawing.Size(26, 24)
        Me.AH05TWH.TabIndex = 14
        Me.AH05TWH.TabStop = False
        Me.AH05TWH.Text = "00"
        Me.AH05TWH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH05TWH, "HOURS")
        '
        'TextBox81
        '
        Me.TextBox81.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox81.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox81.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox81.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox81.Location = New System.Drawing.Point(94, 3)
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.Size = New System.Drawing.Size(10, 24)
        Me.TextBox81.TabIndex = 15
        Me.TextBox81.TabStop = False
        Me.TextBox81.Text = ":"
        Me.TextBox81.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox82
        '
        Me.TextBox82.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox82.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox82.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox82.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox82.Location = New System.Drawing.Point(126, 3)
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Size = New System.Drawing.Size(10, 24)
        Me.TextBox82.TabIndex = 20
        Me.TextBox82.TabStop = False
        Me.TextBox82.Text = ":"
        Me.TextBox82.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AH05TWS
        '
        Me.AH05TWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH05TWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH05TWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH05TWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH05TWS.Location = New System.Drawing.Point(133, 3)
        Me.AH05TWS.Name = "AH05TWS"
        Me.AH05TWS.ReadOnly = True
        Me.AH05TWS.Size = New System.Drawing.Size(30, 24)
        Me.AH05TWS.TabIndex = 16
        Me.AH05TWS.TabStop = False
        Me.AH05TWS.Text = "00"
        Me.AH05TWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH05TWS, "SECONDS")
        '
        'Panel117
        '
        Me.Panel117.BackColor = System.Drawing.Color.DimGray
        Me.Panel117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel117.Controls.Add(Me.AH05AWS)
        Me.Panel117.Controls.Add(Me.AH05AWM)
        Me.Panel117.Controls.Add(Me.TextBox87)
        Me.Panel117.Location = New System.Drawing.Point(269, 36)
        Me.Panel117.Name = "Panel117"
        Me.Panel117.Size = New System.Drawing.Size(71, 32)
        Me.Panel117.TabIndex = 22
        '
        'AH05AWS
        '
        Me.AH05AWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH05AWS.BorderStyle = System.Windows.Forms.BorderStyle.None
    End Sub

End Class
