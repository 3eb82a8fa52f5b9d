Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'PictureBox53
        '
        Me.PictureBox53.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox53.TabIndex = 199
        Me.PictureBox53.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox53, "ABANDONED")
        '
        'PictureBox54
        '
        Me.PictureBox54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox54.Image = My.Resources.Resources.WQ_01
        Me.PictureBox54.Location = New System.Drawing.Point(3, 73)
        Me.PictureBox54.Name = "PictureBox54"
        Me.PictureBox54.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox54.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox54.TabIndex = 198
        Me.PictureBox54.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox54, "CALLS")
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.Color.DimGray
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.AH08AC)
        Me.Panel35.Location = New System.Drawing.Point(269, 69)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(71, 32)
        Me.Panel35.TabIndex = 150
        '
        'AH08AC
        '
        Me.AH08AC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH08AC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH08AC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH08AC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH08AC.Location = New System.Drawing.Point(3, 3)
        Me.AH08AC.Name = "AH08AC"
        Me.AH08AC.ReadOnly = True
        Me.AH08AC.Size = New System.Drawing.Size(63, 24)
        Me.AH08AC.TabIndex = 14
        Me.AH08AC.TabStop = False
        Me.AH08AC.Text = "000"
        Me.AH08AC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH08AC, "NUMBER")
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.Color.DimGray
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.AH08AAS)
        Me.Panel36.Controls.Add(Me.AH08AAM)
        Me.Panel36.Controls.Add(Me.TextBox65)
        Me.Panel36.Location = New System.Drawing.Point(269, 102)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(71, 32)
        Me.Panel36.TabIndex = 23
        '
        'AH08AAS
        '
        Me.AH08AAS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH08AAS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH08AAS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH08AAS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH08AAS.Location = New System.Drawing.Point(36, 3)
        Me.AH08AAS.Name = "AH08AAS"
        Me.AH08AAS.ReadOnly = True
        Me.AH08AAS.Size = New System.Drawing.Size(30, 24)
        Me.AH08AAS.TabIndex = 16
        Me.AH08AAS.TabStop = False
        Me.AH08AAS.Text = "00"
        Me.AH08AAS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH08AAS, "SECONDS")
        '
        'AH08AAM
        '
        Me.AH08AAM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH08AAM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH08AAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH08AAM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH08AAM.Location = New System.Drawing.Point(3, 3)
        Me.AH08AAM.Name = "AH08AAM"
        Me.AH08AAM.ReadOnly = True
        Me.AH08AAM.Size = New System.Drawing.Size(26, 24)
        Me.AH08AAM.TabIndex = 14
        Me.AH08AAM.TabStop = False
        Me.AH08AAM.Text = "00"
        Me.AH08AAM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH08AAM, "MINUTES")
        '
        'TextBox65
        '
        Me.TextBox65.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox65.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox65.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox65.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox65.Location = New System.Drawing.Point(21, 3)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(23, 24)
        Me.TextBox65.TabIndex = 15
        Me.TextBox65.TabStop = False
        Me.TextBox65.Text = ":"
        Me.TextBox65.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel37
        '
        Me.Panel37.BackColor = System.Drawing.Color.DimGray
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Controls.Add(Me.AH08TA)
        Me.Panel37.Controls.Add(Me.Label6)
        Me.Panel37.Location = New System.Drawing.Point(28, 102)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(95, 32)
        Me.Panel37.TabIndex = 21
        '
        'AH08TA
        '
        Me.AH08TA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH08TA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH08TA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH08TA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH08TA.Location = New System.Drawing.Point(3, 3)
        Me.AH08TA.Name = "AH08TA"
        Me.AH08TA.ReadOnly = True
        Me.AH08TA.Size = New System.Drawing.Size(87, 24)
        Me.AH08TA.TabIndex = 14
        Me.AH08TA.TabStop = False
        Me.AH08TA.Text = "00000"
        Me.AH08TA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH08TA, "NUMBER")
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(-861, 161)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 21)
        Me.Label6.TabIndex = 147
        Me.Label6.Text = "abandoned"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel38
        '
        Me.Panel38.BackColor = System.Drawing.Color.DimGray
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Controls.Add(Me.AH08TC)
        Me.Panel38.Location = New System.Drawing.Point(28, 69)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(95, 32)
        Me.Panel38.TabIndex = 21
        '
        'AH08TC
        '
        Me.AH08TC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH08TC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH08TC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH08TC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH08TC.Location = New System.Drawing.Point(3, 3)
        Me.AH08TC.Name = "AH08TC"
        Me.AH08TC.ReadOnly = True
        Me.AH08TC.Size = New System.Drawing.Size(87, 24)
        Me.AH08TC.TabIndex = 14
        Me.AH08TC.TabStop = False
        Me.AH08TC.Text = "000000"
        Me.AH08TC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH08TC, "NUMBER")
        '
        'Panel39
        '
        Me.Panel39.BackColor = System.Drawing.Color.DimGray
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.AH08TWD)
        Me.Panel39.Controls.Add(Me.TextBox71)
        Me.Panel39.Controls.Add(Me.AH08TWM)
        Me.Panel39.Controls.Add(Me.AH08TWH)
        Me.Panel39.Controls.Add(Me.TextBox76)
        Me.Panel39.Controls.Add(Me.TextBox77)
        Me.Panel39.Controls.Add(Me.AH08TWS)
        Me.Panel39.Location = New System.Drawing.Point(28, 36)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(168, 32)
        Me.Panel39.TabIndex = 23
        '
        'AH08TWD
        '
        Me.AH08TWD.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH08TWD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH08TWD.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH08TWD.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH08TWD.Location = New System.Drawing.Point(3, 3)
        Me.AH08TWD.Name = "AH08TWD"
        Me.AH08TWD.ReadOnly = True
        Me.AH08TWD.Size = New System.Drawing.Size(59, 24)
        Me.AH08TWD.TabIndex = 22
        Me.AH08TWD.TabStop = False
        Me.AH08TWD.Text = "0000"
        Me.AH08TWD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH08TWD, "DAYS")
        '
        'TextBox71
        '
        Me.TextBox71.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox71.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox71.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox71.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox71.Location = New System.Drawing.Point(60, 3)
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New System.Drawing.Size(10, 24)
        Me.TextBox71.TabIndex = 21
        Me.TextBox71.TabStop = False
        Me.TextBox71.Text = "."
        Me.TextBox71.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AH08TWM
        '
        Me.AH08TWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH08TWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH08TWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH08TWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH08TWM.Location = New System.Drawing.Point(102, 3)
        Me.AH08TWM.Name = "AH08TWM"
        Me.AH08TWM.ReadOnly = True
        Me.AH08TWM.Size = New System.Drawing.Size(26, 24)
        Me.AH08TWM.TabIndex = 18
        Me.AH08TWM.TabStop = False
        Me.AH08TWM.Text = "00"
        Me.AH08TWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH08TWM, "MINUTES")
        '
        'AH08TWH
        '
        Me.AH08TWH.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH08TWH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH08TWH.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH08TWH.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH08TWH.Location = New System.Drawing.Point(70, 3)
        Me.AH08TWH.Name = "AH08TWH"
        Me.AH08TWH.ReadOnly = True
        Me.AH08TWH.Size = New System.Drawing.Size(26, 24)
        Me.AH08TWH.TabIndex = 14
        Me.AH08TWH.TabStop = False
        Me.AH08TWH.Text = "00"
        Me.AH08TWH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH08TWH, "HOURS")
        '
        'TextBox76
        '
        Me.TextBox76.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox76.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox76.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox76.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox76.Location = New System.Drawing.Point(94, 3)
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New System.Drawing.Size(10, 24)
        Me.TextBox76.TabIndex = 15
        Me.TextBox76.TabStop = False
        Me.TextBox76.Text = ":"
        Me.TextBox76.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox77
        '
        Me.TextBox77.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox77.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox77.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox77.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox77.Location = New System.Drawing.Point(126, 3)
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Size = New System.Drawing.Size(10, 24)
        Me.TextBox77.TabIndex = 20
        Me.TextBox77.TabStop = False
        Me.TextBox77.Text = ":"
        Me.TextBox77.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AH08TWS
        '
        Me.AH08TWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH08TWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH08TWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH08TWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH08TWS.Location = New System.Drawing.Point(133, 3)
        Me.AH08TWS.Name = "AH08TWS"
        Me.AH08TWS.ReadOnly = True
        Me.AH08TWS.Size = New System.Drawing.Size(30, 24)
        Me.AH08TWS.TabIndex = 16
        Me.AH08TWS.TabStop = False
        Me.AH08TWS.Text = "00"
        Me.AH08TWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH08TWS, "SECONDS")
        '
        'Panel87
        '
        Me.Panel87.BackColor = System.Drawing.Color.DimGray
        Me.Panel87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel87.Controls.Add(Me.AH08AWS)
        Me.Panel87.Controls.Add(Me.AH08AWM)
        Me.Panel87.Controls.Add(Me.TextBox89)
        Me.Panel87.Location = New System.Drawing.Point(269, 36)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(71, 32)
        Me.Panel87.TabIndex = 22
        '
        'AH08AWS
        '
        Me.AH08AWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH08AWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH08AWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH08AWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH08AWS.Location = New System.Drawing.Point(36, 3)
        Me.AH08AWS.Name = "AH08AWS"
        Me.AH08AWS.ReadOnly = True
        Me.AH08AWS.Size = New System.Drawing.Size(30, 24)
        Me.AH08AWS.TabIndex = 16
        Me.AH08AWS.TabStop = False
        Me.AH08AWS.Text = "00"
        Me.AH08AWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH08AWS, "SECONDS")
        '
        'AH08AWM
        '
        Me.AH08AWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH08AWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH08AWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH08AWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH08AWM.Location = New System.Drawing.Point(3, 3)
        Me.AH08AWM.Name = "AH08AWM"
        Me.AH08AWM.ReadOnly = True
        Me.AH08AWM.Size = New System.Drawing.Size(26, 24)
        Me.AH08AWM.TabIndex = 14
        Me.AH08AWM.TabStop = False
        Me.AH08AWM.Text = "00"
        Me.AH08AWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH08AWM, "MINUTES")
        '
        'TextBox89
        '
        Me.TextBox89.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox89.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox89.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox89.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox89.Location = New System.Drawing.Point(21, 3)
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.Size = New System.Drawing.Size(23, 24)
        Me.TextBox89.TabIndex = 15
        Me.TextBox89.TabStop = False
        Me.TextBox89.Text = ":"
        Me.TextBox89.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel88
        '
        Me.Panel88.BackColor = System.Drawing.Color.DimGray
        Me.Panel88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel88.Controls.Add(Me.AH08PWS)
        Me.Panel88.Controls.Add(Me.AH08PWM)
        Me.Panel88.Controls.Add(Me.TextBox95)
        Me.Panel88.Location = New System.Drawing.Point(197, 36)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(71, 32)
        Me.Panel88.TabIndex = 21
        '
        'AH08PWS
        '
        Me.AH08PWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH08PWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH08PWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH08PWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH08PWS.Location = New System.Drawing.Point(36, 3)
        Me.AH08PWS.Name = "AH08PWS"
        Me.AH08PWS.ReadOnly = True
        Me.AH08PWS.Size = New System.Drawing.Size(30, 24)
        Me.AH08PWS.TabIndex = 16
        Me.AH08PWS.TabStop = False
        Me.AH08PWS.Text = "00"
        Me.AH08PWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH08PWS, "SECONDS")
        '
        'AH08PWM
        '
        Me.AH08PWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH08PWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH08PWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH08PWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH08PWM.Location = New System.Drawing.Point(3, 3)
        Me.AH08PWM.Name = "AH08PWM"
        Me.AH08PWM.ReadOnly = True
        Me.AH08PWM.Size = New System.Drawing.Size(26, 24)
        Me.AH08PWM.TabIndex = 14
        Me.AH08PWM.TabStop = False
        Me.AH08PWM.Text = "00"
        Me.AH08PWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH08PWM, "MINUTES")
        '
        'TextBox95
        '
        Me.TextBox95.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox95.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox95.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox95.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox95.Location = New System.Drawing.Point(21, 3)
        Me.TextBox95.Name = "TextBox95"
        Me.TextBox95.Size = New System.Drawing.Size(23, 24)
        Me.TextBox95.TabIndex = 15
        Me.TextBox95.TabStop = False
        Me.TextBox95.Text = ":"
        Me.TextBox95.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox55
        '
        Me.PictureBox55.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox55.Image = My.Resources.Resources.Summe_01
        Me.PictureBox55.Location = New System.Drawing.Point(394, 580)
        Me.PictureBox55.Name = "PictureBox55"
        Me.PictureBox55.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox55.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox55.TabIndex = 204
        Me.PictureBox55.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox55, "TOTAL")
        '
        'PictureBox56
        '
        Me.PictureBox56.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox56.Image = My.Resources.Resources.Peak_01
        Me.PictureBox56.Location = New System.Drawing.Point(501, 580)
        Me.PictureBox56.Name = "PictureBox56"
        Me.PictureBox56.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox56.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox56.TabIndex = 204
        Me.PictureBox56.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox56, "PEAK")
        '
        'PictureBox57
        '
        Me.PictureBox57.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox57.Image = My.Resources.Resources.Duchsch_01
        Me.PictureBox57.Location = New System.Drawing.Point(611, 580)
        Me.PictureBox57.Name = "PictureBox57"
        Me.PictureBox57.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox57.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox57.TabIndex = 204
        Me.PictureBox57.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox57, "AVERAGE")
        '
        'PictureBox58
        '
        Me.PictureBox58.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox58.Image = My.Resources.Resources.Time_01
        Me.PictureBox58.Location = New System.Drawing.Point(770, 580)
        Me.PictureBox58.Name = "PictureBox58"
        Me.PictureBox58.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox58.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox58.TabIndex = 204
        Me.PictureBox58.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox58, "WAITING TIME")
        '
        'PictureBox59
        '
        Me.PictureBox59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox59.Image = My.Resources.Resources.WQ_01
        Me.PictureBox59.Location = New System.Drawing.Point(876, 580)
        Me.PictureBox59.Name = "PictureBox59"
        Me.PictureBox59.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox59.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox59.TabIndex = 204
        Me.PictureBox59.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox59, "CALLS")
        '
        'PictureBox60
        '
        Me.PictureBox60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox60.Image = My.Resources.Resources.Auf_01
        Me.PictureBox60.Location = New System.Drawing.Point(987, 580)
        Me.PictureBox60.Name = "PictureBox60"
        Me.PictureBox60.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox60.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox60.TabIndex = 204
        Me.PictureBox60.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox60, "ABANDONED")
        '
        'CFpicture
        '
        Me.CFpicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CFpicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CFpicture.Image = My.Resources.Resources.CF_02
        Me.CFpicture.Location = New System.Drawing.Point(997, 130)
        Me.CFpicture.Name = "CFpicture"
        Me.CFpicture.Size = New System.Drawing.Size(24, 21)
        Me.CFpicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.CFpicture.TabIndex = 204
        Me.CFpicture.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CFpicture, "Send Call Back Request Log ")
        Me.CFpicture.Visible = False
        '
        'CFCNT
        '
        Me.CFCNT.BackColor = System.Drawing.SystemColors.InfoText
        Me.CFCNT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CFCNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CFCNT.ForeColor = System.Drawing.Color.Gainsboro
        Me.CFCNT.Location = New System.Drawing.Point(3, 3)
        Me.CFCNT.Name = "CFCNT"
        Me.CFCNT.ReadOnly = True
        Me.CFCNT.Size = New System.Drawing.Size(19, 13)
        Me.CFCNT.TabIndex = 22
        Me.CFCNT.TabStop = False
        Me.CFCNT.Text = "00"
        Me.CFCNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.CFCNT, "Number of CBR Jobs pending")
        '
        'AGCNT
        '
        Me.AGCNT.BackColor = System.Drawing.SystemColors.InfoText
        Me.AGCNT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AGCNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AGCNT.ForeColor = System.Drawing.Color.Gainsboro
        Me.AGCNT.Location = New System.Drawing.Point(3, 3)
        Me.AGCNT.Name = "AGCNT"
        Me.AGCNT.ReadOnly = True
        Me.AGCNT.Size = New System.Drawing.Size(19, 13)
        Me.AGCNT.TabIndex = 22
        Me.AGCNT.TabStop = False
        Me.AGCNT.Text = "00"
        Me.AGCNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AGCNT, "IVR Jobs loadet by Agents (in work)")
        '
        'PictureBox61
        '
        Me.PictureBox61.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox61.BackgroundImage = My.Resources.Resources.img_telefonie_bg_mouseover_mitte
        Me.PictureBox61.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox61.ErrorImage = Nothing
        Me.PictureBox61.InitialImage = Nothing
        Me.PictureBox61.Location = New System.Drawing.Point(929, 627)
        Me.PictureBox61.Name = "PictureBox61"
        Me.PictureBox61.Size = New System.Drawing.Size(200, 42)
        Me.PictureBox61.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox61.TabIndex = 215
        Me.PictureBox61.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox61, "Version")
        '
        'PartialQ
        '
        Me.PartialQ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PartialQ.Image = My.Resources.Resources.Vorsicht01
        Me.PartialQ.Location = New System.Drawing.Point(364, 130)
        Me.PartialQ.Name = "PartialQ"
        Me.PartialQ.Size = New System.Drawing.Size(21, 21)
        Me.PartialQ.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PartialQ.TabIndex = 198
        Me.PartialQ.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PartialQ, "Partial 15 minute data")
        Me.PartialQ.Visible = False
        '
        'Achtung
        '
        Me.Achtung.BackColor = System.Drawing.Color.DimGray
        Me.Achtung.BackgroundImage = My.Resources.Resources.Vorsicht01
        Me.Achtung.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Achtung.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Achtung.ForeColor = System.Drawing.Color.Black
        Me.Achtung.Location = New System.Drawing.Point(364, 626)
        Me.Achtung.Name = "Achtung"
        Me.Achtung.Size = New System.Drawing.Size(21, 21)
        Me.Achtung.TabIndex = 218
        Me.ToolTip1.SetToolTip(Me.Achtung, "Error Reset")
        Me.Achtung.UseVisualStyleBackColor = False
        '
        'WebbrLDAP
        '
        Me.WebbrLDAP.BackColor = System.Drawing.Color.DarkGray
        Me.WebbrLDAP.BackgroundImage = My.Resources.Resources.WQ_01
        Me.WebbrLDAP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.WebbrLDAP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WebbrLDAP.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WebbrLDAP.ForeColor = System.Drawing.Color.White
        Me.WebbrLDAP.Location = New System.Drawing.Point(501, 604)
        Me.WebbrLDAP.Name = "WebbrLDAP"
        Me.WebbrLDAP.Size = New System.Drawing.Size(21, 21)
        Me.WebbrLDAP.TabIndex = 221
        Me.ToolTip1.SetToolTip(Me.WebbrLDAP, "Show myPBX on Queue for LDAP")
        Me.WebbrLDAP.UseVisualStyleBackColor = False
        Me.WebbrLDAP.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.DarkGray
        Me.Button2.BackgroundImage = My.Resources.Resources.WQ_01
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(138, 581)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(21, 21)
        Me.Button2.TabIndex = 225
        Me.ToolTip1.SetToolTip(Me.Button2, "ShoW myPBX on Queue for LDAP")
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'NrAgent
        '
        Me.NrAgent.BackColor = System.Drawing.Color.Transparent
        Me.NrAgent.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NrAgent.ForeColor = System.Drawing.Color.White
        Me.NrAgent.Location = New System.Drawing.Point(7, 75)
        Me.NrAgent.Name = "NrAgent"
        Me.NrAgent.Size = New System.Drawing.Size(22, 7)
        Me.NrAgent.TabIndex = 22
        Me.NrAgent.Text = "0"
        Me.NrAgent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.NrAgent, "Number of active connections to Agents (and Slave)")
        '
        'ClearCamp
        '
        Me.ClearCamp.BackColor = System.Drawing.Color.Black
        Me.ClearCamp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClearCamp.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ClearCamp.FlatAppearance.BorderSize = 0
        Me.ClearCamp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ClearCamp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ClearCamp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ClearCamp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearCamp.ForeColor = System.Drawing.Color.White
        Me.ClearCamp.Image = My.Resources.Resources.Auf_01
        Me.ClearCamp.Location = New System.Drawing.Point(945, 130)
        Me.ClearCamp.Name = "ClearCamp"
        Me.ClearCamp.Size = New System.Drawing.Size(21, 21)
        Me.ClearCamp.TabIndex = 227
        Me.ToolTip1.SetToolTip(Me.ClearCamp, "Delete actual Campaign")
        Me.ClearCamp.UseVisualStyleBackColor = False
        Me.ClearCamp.Visible = False
        '
        'Agport
        '
        Me.Agport.BackColor = System.Drawing.Color.Transparent
        Me.Agport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Agport.ForeColor = System.Drawing.Color.LightGray
        Me.Agport.Location = New System.Drawing.Point(647, 1)
        Me.Agport.Name = "Agport"
        Me.Agport.Size = New System.Drawing.Size(403, 24)
        Me.Agport.TabIndex = 228
        Me.Agport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Agport, "DoubleClick wiill reload Agent list")
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(889, 626)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(39, 19)
        Me.Label38.TabIndex = 143
        Me.Label38.Text = "PBX"
        Me.Label38.Visible = False
        '
        'Panel80
        '
        Me.Panel80.BackColor = System.Drawing.Color.DimGray
        Me.Panel80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel80.Controls.Add(Me.AGPhoneNR)
        Me.Panel80.Controls.Add(Me.AG01)
        Me.Panel80.Controls.Add(Me.Label80)
        Me.Panel80.Controls.Add(Me.NrAgent)
        Me.Panel80.Location = New System.Drawing.Point(391, 28)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(78, 84)
        Me.Panel80.TabIndex = 26
        '
        'AG01
        '
        Me.AG01.BackColor = System.Drawing.SystemColors.InfoText
        Me.AG01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AG01.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AG01.ForeColor = System.Drawing.Color.White
        Me.AG01.Location = New System.Drawing.Point(3, 19)
        Me.AG01.Name = "AG01"
        Me.AG01.ReadOnly = True
        Me.AG01.Size = New System.Drawing.Size(70, 55)
        Me.AG01.TabIndex = 14
        Me.AG01.TabStop = False
        Me.AG01.Text = "00"
        Me.AG01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Location = New System.Drawing.Point(3, 1)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(70, 16)
        Me.Label80.TabIndex = 23
        Me.Label80.Text = "agents"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel81
        '
        Me.Panel81.BackColor = System.Drawing.Color.DimGray
        Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel81.Controls.Add(Me.Label36)
        Me.Panel81.Controls.Add(Me.AG02)
        Me.Panel81.Controls.Add(Me.Label85)
        Me.Panel81.Controls.Add(Me.Label86)
        Me.Panel81.Location = New System.Drawing.Point(471, 28)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(78, 84)
        Me.Panel81.TabIndex = 27
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(51, 74)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(22, 7)
        Me.Label36.TabIndex = 24
        Me.Label36.Text = "AG02"
        Me.Label36.Visible = False
        '
        'AG02
        '
        Me.AG02.BackColor = System.Drawing.SystemColors.InfoText
        Me.AG02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AG02.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AG02.ForeColor = System.Drawing.Color.White
        Me.AG02.Location = New System.Drawing.Point(3, 19)
        Me.AG02.Name = "AG02"
        Me.AG02.ReadOnly = True
        Me.AG02.Size = New System.Drawing.Size(70, 55)
        Me.AG02.TabIndex = 14
        Me.AG02.TabStop = False
        Me.AG02.Text = "00"
        Me.AG02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.White
        Me.Label85.Location = New System.Drawing.Point(3, 1)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(70, 16)
        Me.Label85.TabIndex = 23
        Me.Label85.Text = "logged"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.White
        Me.Label86.Location = New System.Drawing.Point(7, 75)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(13, 7)
        Me.Label86.TabIndex = 22
        Me.Label86.Text = "LO"
        Me.Label86.Visible = False
        '
        'Panel82
        '
        Me.Panel82.BackColor = System.Drawing.Color.DimGray
        Me.Panel82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel82.Controls.Add(Me.AG03)
        Me.Panel82.Controls.Add(Me.Label87)
        Me.Panel82.Controls.Add(Me.Label88)
        Me.Panel82.Location = New System.Drawing.Point(551, 28)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(78, 84)
        Me.Panel82.TabIndex = 28
        '
        'AG03
        '
        Me.AG03.BackColor = System.Drawing.SystemColors.InfoText
        Me.AG03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AG03.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AG03.ForeColor = System.Drawing.Color.White
        Me.AG03.Location = New System.Drawing.Point(3, 19)
        Me.AG03.Name = "AG03"
        Me.AG03.ReadOnly = True
        Me.AG03.Size = New System.Drawing.Size(70, 55)
        Me.AG03.TabIndex = 14
        Me.AG03.TabStop = False
        Me.AG03.Text = "00"
        Me.AG03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.White
        Me.Label87.Location = New System.Drawing.Point(3, 1)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(70, 16)
        Me.Label87.TabIndex = 23
        Me.Label87.Text = "ready"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.White
        Me.Label88.Location = New System.Drawing.Point(7, 75)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(22, 7)
        Me.Label88.TabIndex = 22
        Me.Label88.Text = "AG03"
        Me.Label88.Visible = False
        '
        'Panel83
        '
        Me.Panel83.BackColor = System.Drawing.Color.DimGray
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel83.Controls.Add(Me.AG04)
        Me.Panel83.Controls.Add(Me.Label89)
        Me.Panel83.Controls.Add(Me.Label90)
        Me.Panel83.Location = New System.Drawing.Point(711, 28)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(78, 84)
        Me.Panel83.TabIndex = 29
        '
        'AG04
        '
        Me.AG04.BackColor = System.Drawing.SystemColors.InfoText
        Me.AG04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AG04.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AG04.ForeColor = System.Drawing.Color.White
        Me.AG04.Location = New System.Drawing.Point(3, 19)
        Me.AG04.Name = "AG04"
        Me.AG04.ReadOnly = True
        Me.AG04.Size = New System.Drawing.Size(70, 55)
        Me.AG04.TabIndex = 14
        Me.AG04.TabStop = False
        Me.AG04.Text = "00"
        Me.AG04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.White
        Me.Label89.Location = New System.Drawing.Point(3, 1)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(70, 16)
        Me.Label89.TabIndex = 23
        Me.Label89.Text = "ringing"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.White
        Me.Label90.Location = New System.Drawing.Point(7, 75)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(22, 7)
        Me.Label90.TabIndex = 22
        Me.Label90.Text = "AG04"
        Me.Label90.Visible = False
        '
        'Panel84
        '
        Me.Panel84.BackColor = System.Drawing.Color.DimGray
        Me.Panel84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel84.Controls.Add(Me.Label26)
        Me.Panel84.Controls.Add(Me.Label27)
        Me.Panel84.Controls.Add(Me.Label28)
        Me.Panel84.Controls.Add(Me.Label29)
        Me.Panel84.Controls.Add(Me.Label30)
        Me.Panel84.Controls.Add(Me.Label31)
        Me.Panel84.Controls.Add(Me.Label32)
        Me.Panel84.Controls.Add(Me.Label33)
        Me.Panel84.Controls.Add(Me.Label35)
        Me.Panel84.Controls.Add(Me.AG05)
        Me.Panel84.Controls.Add(Me.Label91)
        Me.Panel84.Controls.Add(Me.Label92)
        Me.Panel84.Location = New System.Drawing.Point(791, 28)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(78, 84)
        Me.Panel84.TabIndex = 30
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(51, 75)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(22, 7)
        Me.Label26.TabIndex = 24
        Me.Label26.Text = "AG05"
        Me.Label26.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(48, 75)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(24, 7)
        Me.Label27.TabIndex = 25
        Me.Label27.Text = "CW01"
        Me.Label27.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(47, 75)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(22, 7)
        Me.Label28.TabIndex = 26
        Me.Label28.Text = "CA01"
        Me.Label28.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(51, 75)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(22, 7)
        Me.Label29.TabIndex = 27
        Me.Label29.Text = "AG01"
        Me.Label29.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(51, 75)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(22, 7)
        Me.Label30.TabIndex = 28
        Me.Label30.Text = "AG02"
        Me.Label30.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(51, 75)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(22, 7)
        Me.Label31.TabIndex = 29
        Me.Label31.Text = "AG03"
        Me.Label31.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(51, 75)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(22, 7)
        Me.Label32.TabIndex = 30
        Me.Label32.Text = "AG06"
        Me.Label32.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(51, 75)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(22, 7)
        Me.Label33.TabIndex = 31
        Me.Label33.Text = "AG04"
        Me.Label33.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(47, 75)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(21, 7)
        Me.Label35.TabIndex = 32
        Me.Label35.Text = "TC01"
        Me.Label35.Visible = False
        '
        'AG05
        '
        Me.AG05.BackColor = System.Drawing.SystemColors.InfoText
        Me.AG05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AG05.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AG05.ForeColor = System.Drawing.Color.White
        Me.AG05.Location = New System.Drawing.Point(3, 19)
        Me.AG05.Name = "AG05"
        Me.AG05.ReadOnly = True
        Me.AG05.Size = New System.Drawing.Size(70, 55)
        Me.AG05.TabIndex = 14
        Me.AG05.TabStop = False
        Me.AG05.Text = "00"
        Me.AG05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.White
        Me.Label91.Location = New System.Drawing.Point(3, 1)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(70, 16)
        Me.Label91.TabIndex = 23
        Me.Label91.Text = "in wrap"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.White
        Me.Label92.Location = New System.Drawing.Point(7, 75)
        Me.Label92.Name = "Label92"
    End Sub
End Class
