Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'Panel52
        '
        Me.Panel52.Size = New System.Drawing.Size(40, 32)
        Me.Panel52.TabIndex = 22
        '
        'AH06AA
        '
        Me.AH06AA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH06AA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH06AA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH06AA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH06AA.Location = New System.Drawing.Point(3, 3)
        Me.AH06AA.Name = "AH06AA"
        Me.AH06AA.ReadOnly = True
        Me.AH06AA.Size = New System.Drawing.Size(32, 24)
        Me.AH06AA.TabIndex = 14
        Me.AH06AA.TabStop = False
        Me.AH06AA.Text = "00"
        Me.AH06AA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH06AA, "%")
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label23.Location = New System.Drawing.Point(173, 112)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(20, 18)
        Me.Label23.TabIndex = 222
        Me.Label23.Text = "%"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox11
        '
        Me.PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox11.Image = My.Resources.Resources.Duchsch_01
        Me.PictureBox11.Location = New System.Drawing.Point(312, 17)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox11.TabIndex = 203
        Me.PictureBox11.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox11, "AVERAGE")
        '
        'PictureBox10
        '
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox10.Image = My.Resources.Resources.Peak_01
        Me.PictureBox10.Location = New System.Drawing.Point(240, 17)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox10.TabIndex = 202
        Me.PictureBox10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox10, "PEAK")
        '
        'Panel53
        '
        Me.Panel53.BackColor = System.Drawing.Color.DimGray
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.AH06PA)
        Me.Panel53.Location = New System.Drawing.Point(197, 102)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(71, 32)
        Me.Panel53.TabIndex = 151
        '
        'AH06PA
        '
        Me.AH06PA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH06PA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH06PA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH06PA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH06PA.Location = New System.Drawing.Point(3, 3)
        Me.AH06PA.Name = "AH06PA"
        Me.AH06PA.ReadOnly = True
        Me.AH06PA.Size = New System.Drawing.Size(63, 24)
        Me.AH06PA.TabIndex = 14
        Me.AH06PA.TabStop = False
        Me.AH06PA.Text = "000"
        Me.AH06PA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH06PA, "NUMBER")
        '
        'PictureBox9
        '
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox9.Image = My.Resources.Resources.Summe_01
        Me.PictureBox9.Location = New System.Drawing.Point(168, 17)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox9.TabIndex = 201
        Me.PictureBox9.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox9, "TOTAL")
        '
        'Pannelxx1
        '
        Me.Pannelxx1.BackColor = System.Drawing.Color.DimGray
        Me.Pannelxx1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pannelxx1.Controls.Add(Me.AH06PC)
        Me.Pannelxx1.Location = New System.Drawing.Point(197, 69)
        Me.Pannelxx1.Name = "Pannelxx1"
        Me.Pannelxx1.Size = New System.Drawing.Size(71, 32)
        Me.Pannelxx1.TabIndex = 151
        '
        'AH06PC
        '
        Me.AH06PC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH06PC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH06PC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH06PC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH06PC.Location = New System.Drawing.Point(3, 3)
        Me.AH06PC.Name = "AH06PC"
        Me.AH06PC.ReadOnly = True
        Me.AH06PC.Size = New System.Drawing.Size(63, 24)
        Me.AH06PC.TabIndex = 14
        Me.AH06PC.TabStop = False
        Me.AH06PC.Text = "000"
        Me.AH06PC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH06PC, "NUMBER")
        '
        'PictureBox8
        '
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox8.Image = My.Resources.Resources.Time_01
        Me.PictureBox8.Location = New System.Drawing.Point(3, 39)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox8.TabIndex = 200
        Me.PictureBox8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox8, "WAITING TIME")
        '
        'PictureBox7
        '
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Image = My.Resources.Resources.Auf_01
        Me.PictureBox7.Location = New System.Drawing.Point(3, 107)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox7.TabIndex = 199
        Me.PictureBox7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox7, "ABANDONED")
        '
        'PictureBox6
        '
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.Image = My.Resources.Resources.WQ_01
        Me.PictureBox6.Location = New System.Drawing.Point(3, 73)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox6.TabIndex = 198
        Me.PictureBox6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox6, "CALLS")
        '
        'Panel96
        '
        Me.Panel96.BackColor = System.Drawing.Color.DimGray
        Me.Panel96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel96.Controls.Add(Me.AH06AC)
        Me.Panel96.Location = New System.Drawing.Point(269, 69)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(71, 32)
        Me.Panel96.TabIndex = 150
        '
        'AH06AC
        '
        Me.AH06AC.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH06AC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH06AC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH06AC.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH06AC.Location = New System.Drawing.Point(3, 3)
        Me.AH06AC.Name = "AH06AC"
        Me.AH06AC.ReadOnly = True
        Me.AH06AC.Size = New System.Drawing.Size(63, 24)
        Me.AH06AC.TabIndex = 14
        Me.AH06AC.TabStop = False
        Me.AH06AC.Text = "000"
        Me.AH06AC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH06AC, "NUMBER")
        '
        'Panel91
        '
        Me.Panel91.BackColor = System.Drawing.Color.DimGray
        Me.Panel91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel91.Controls.Add(Me.AH06AAS)
        Me.Panel91.Controls.Add(Me.AH06AAM)
        Me.Panel91.Controls.Add(Me.TextBox22)
        Me.Panel91.Location = New System.Drawing.Point(269, 102)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(71, 32)
        Me.Panel91.TabIndex = 23
        '
        'AH06AAS
        '
        Me.AH06AAS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH06AAS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH06AAS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH06AAS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH06AAS.Location = New System.Drawing.Point(36, 3)
        Me.AH06AAS.Name = "AH06AAS"
        Me.AH06AAS.ReadOnly = True
        Me.AH06AAS.Size = New System.Drawing.Size(30, 24)
        Me.AH06AAS.TabIndex = 16
        Me.AH06AAS.TabStop = False
        Me.AH06AAS.Text = "00"
        Me.AH06AAS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH06AAS, "SECONDS")
        '
        'AH06AAM
        '
        Me.AH06AAM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH06AAM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH06AAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH06AAM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH06AAM.Location = New System.Drawing.Point(3, 3)
        Me.AH06AAM.Name = "AH06AAM"
        Me.AH06AAM.ReadOnly = True
        Me.AH06AAM.Size = New System.Drawing.Size(26, 24)
        Me.AH06AAM.TabIndex = 14
        Me.AH06AAM.TabStop = False
        Me.AH06AAM.Text = "00"
        Me.AH06AAM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH06AAM, "MINUTES")
        '
        'TextBox22
        '
        Me.TextBox22.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox22.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox22.Location = New System.Drawing.Point(21, 3)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(23, 24)
        Me.TextBox22.TabIndex = 15
        Me.TextBox22.TabStop = False
        Me.TextBox22.Text = ":"
        Me.TextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel58
        '
        Me.Panel58.BackColor = System.Drawing.Color.DimGray
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.AH06TA)
        Me.Panel58.Controls.Add(Me.Label34)
        Me.Panel58.Location = New System.Drawing.Point(28, 102)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(105, 32)
        Me.Panel58.TabIndex = 21
        '
        'AH06TA
        '
        Me.AH06TA.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH06TA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH06TA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH06TA.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH06TA.Location = New System.Drawing.Point(3, 3)
        Me.AH06TA.Name = "AH06TA"
        Me.AH06TA.ReadOnly = True
        Me.AH06TA.Size = New System.Drawing.Size(97, 24)
        Me.AH06TA.TabIndex = 14
        Me.AH06TA.TabStop = False
        Me.AH06TA.Text = "000000"
        Me.AH06TA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH06TA, "NUMBER")
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(-861, 161)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(80, 21)
        Me.Label34.TabIndex = 147
        Me.Label34.Text = "abandoned"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.DimGray
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.AH06TWD)
        Me.Panel28.Controls.Add(Me.TextBox25)
        Me.Panel28.Controls.Add(Me.AH06TWM)
        Me.Panel28.Controls.Add(Me.AH06TWH)
        Me.Panel28.Controls.Add(Me.TextBox44)
        Me.Panel28.Controls.Add(Me.TextBox45)
        Me.Panel28.Controls.Add(Me.AH06TWS)
        Me.Panel28.Location = New System.Drawing.Point(28, 36)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(168, 32)
        Me.Panel28.TabIndex = 23
        '
        'AH06TWD
        '
        Me.AH06TWD.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH06TWD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH06TWD.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH06TWD.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH06TWD.Location = New System.Drawing.Point(3, 3)
        Me.AH06TWD.Name = "AH06TWD"
        Me.AH06TWD.ReadOnly = True
        Me.AH06TWD.Size = New System.Drawing.Size(59, 24)
        Me.AH06TWD.TabIndex = 22
        Me.AH06TWD.TabStop = False
        Me.AH06TWD.Text = "0000"
        Me.AH06TWD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH06TWD, "DAYS")
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox25.Location = New System.Drawing.Point(60, 3)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(10, 24)
        Me.TextBox25.TabIndex = 21
        Me.TextBox25.TabStop = False
        Me.TextBox25.Text = "."
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AH06TWM
        '
        Me.AH06TWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH06TWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH06TWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH06TWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH06TWM.Location = New System.Drawing.Point(102, 3)
        Me.AH06TWM.Name = "AH06TWM"
        Me.AH06TWM.ReadOnly = True
        Me.AH06TWM.Size = New System.Drawing.Size(26, 24)
        Me.AH06TWM.TabIndex = 18
        Me.AH06TWM.TabStop = False
        Me.AH06TWM.Text = "00"
        Me.AH06TWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH06TWM, "MINUTES")
        '
        'AH06TWH
        '
        Me.AH06TWH.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH06TWH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH06TWH.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH06TWH.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH06TWH.Location = New System.Drawing.Point(70, 3)
        Me.AH06TWH.Name = "AH06TWH"
        Me.AH06TWH.ReadOnly = True
        Me.AH06TWH.Size = New System.Drawing.Size(26, 24)
        Me.AH06TWH.TabIndex = 14
        Me.AH06TWH.TabStop = False
        Me.AH06TWH.Text = "00"
        Me.AH06TWH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH06TWH, "HOURS")
        '
        'TextBox44
        '
        Me.TextBox44.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox44.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox44.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox44.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox44.Location = New System.Drawing.Point(94, 3)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(10, 24)
        Me.TextBox44.TabIndex = 15
        Me.TextBox44.TabStop = False
        Me.TextBox44.Text = ":"
        Me.TextBox44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox45
        '
        Me.TextBox45.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox45.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox45.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox45.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox45.Location = New System.Drawing.Point(126, 3)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(10, 24)
        Me.TextBox45.TabIndex = 20
        Me.TextBox45.TabStop = False
        Me.TextBox45.Text = ":"
        Me.TextBox45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AH06TWS
        '
        Me.AH06TWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH06TWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH06TWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH06TWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH06TWS.Location = New System.Drawing.Point(133, 3)
        Me.AH06TWS.Name = "AH06TWS"
        Me.AH06TWS.ReadOnly = True
        Me.AH06TWS.Size = New System.Drawing.Size(30, 24)
        Me.AH06TWS.TabIndex = 16
        Me.AH06TWS.TabStop = False
        Me.AH06TWS.Text = "00"
        Me.AH06TWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH06TWS, "SECONDS")
        '
        'Panel56
        '
        Me.Panel56.BackColor = System.Drawing.Color.DimGray
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel56.Controls.Add(Me.AH06AWS)
        Me.Panel56.Controls.Add(Me.AH06AWM)
        Me.Panel56.Controls.Add(Me.TextBox94)
        Me.Panel56.Location = New System.Drawing.Point(269, 36)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(71, 32)
        Me.Panel56.TabIndex = 22
        '
        'AH06AWS
        '
        Me.AH06AWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH06AWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH06AWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH06AWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH06AWS.Location = New System.Drawing.Point(36, 3)
        Me.AH06AWS.Name = "AH06AWS"
        Me.AH06AWS.ReadOnly = True
        Me.AH06AWS.Size = New System.Drawing.Size(30, 24)
        Me.AH06AWS.TabIndex = 16
        Me.AH06AWS.TabStop = False
        Me.AH06AWS.Text = "00"
        Me.AH06AWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH06AWS, "SECONDS")
        '
        'AH06AWM
        '
        Me.AH06AWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH06AWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH06AWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH06AWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH06AWM.Location = New System.Drawing.Point(3, 3)
        Me.AH06AWM.Name = "AH06AWM"
        Me.AH06AWM.ReadOnly = True
        Me.AH06AWM.Size = New System.Drawing.Size(26, 24)
        Me.AH06AWM.TabIndex = 14
        Me.AH06AWM.TabStop = False
        Me.AH06AWM.Text = "00"
        Me.AH06AWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH06AWM, "MINUTES")
        '
        'TextBox94
        '
        Me.TextBox94.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox94.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox94.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox94.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox94.Location = New System.Drawing.Point(21, 3)
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.Size = New System.Drawing.Size(23, 24)
        Me.TextBox94.TabIndex = 15
        Me.TextBox94.TabStop = False
        Me.TextBox94.Text = ":"
        Me.TextBox94.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel57
        '
        Me.Panel57.BackColor = System.Drawing.Color.DimGray
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel57.Controls.Add(Me.AH06PWS)
        Me.Panel57.Controls.Add(Me.AH06PWM)
        Me.Panel57.Controls.Add(Me.TextBox97)
        Me.Panel57.Location = New System.Drawing.Point(197, 36)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(71, 32)
        Me.Panel57.TabIndex = 21
        '
        'AH06PWS
        '
        Me.AH06PWS.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH06PWS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH06PWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH06PWS.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH06PWS.Location = New System.Drawing.Point(36, 3)
        Me.AH06PWS.Name = "AH06PWS"
        Me.AH06PWS.ReadOnly = True
        Me.AH06PWS.Size = New System.Drawing.Size(30, 24)
        Me.AH06PWS.TabIndex = 16
        Me.AH06PWS.TabStop = False
        Me.AH06PWS.Text = "00"
        Me.AH06PWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH06PWS, "SECONDS")
        '
        'AH06PWM
        '
        Me.AH06PWM.BackColor = System.Drawing.SystemColors.InfoText
        Me.AH06PWM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AH06PWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AH06PWM.ForeColor = System.Drawing.Color.Gainsboro
        Me.AH06PWM.Location = New System.Drawing.Point(3, 3)
        Me.AH06PWM.Name = "AH06PWM"
        Me.AH06PWM.ReadOnly = True
        Me.AH06PWM.Size = New System.Drawing.Size(26, 24)
        Me.AH06PWM.TabIndex = 14
        Me.AH06PWM.TabStop = False
        Me.AH06PWM.Text = "00"
        Me.AH06PWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AH06PWM, "MINUTES")
        '
        'TextBox97
        '
        Me.TextBox97.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox97.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox97.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox97.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox97.Location = New System.Drawing.Point(21, 3)
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.Size = New System.Drawing.Size(23, 24)
        Me.TextBox97.TabIndex = 15
        Me.TextBox97.TabStop = False
        Me.TextBox97.Text = ":"
        Me.TextBox97.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_average
        '
        Me.Label_average.BackColor = System.Drawing.Color.Transparent
        Me.Label_average.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_average.ForeColor = System.Drawing.Color.White
        Me.Label_average.Location = New System.Drawing.Point(694, 641)
        Me.Label_average.Name = "Label_average"
        Me.Label_average.Size = New System.Drawing.Size(72, 20)
        Me.Label_average.TabIndex = 148
        Me.Label_average.Text = "average"
        Me.Label_average.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_average.Visible = False
        '
        'Label_Peak
        '
        Me.Label_Peak.BackColor = System.Drawing.Color.Transparent
        Me.Label_Peak.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Peak.ForeColor = System.Drawing.Color.White
        Me.Label_Peak.Location = New System.Drawing.Point(632, 642)
        Me.Label_Peak.Name = "Label_Peak"
        Me.Label_Peak.Size = New System.Drawing.Size(72, 20)
        Me.Label_Peak.TabIndex = 149
        Me.Label_Peak.Text = "peak"
        Me.Label_Peak.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_Peak.Visible = False
        '
        'Label_WT
        '
        Me.Label_WT.BackColor = System.Drawing.Color.Transparent
        Me.Label_WT.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_WT.ForeColor = System.Drawing.Color.White
        Me.Label_WT.Location = New System.Drawing.Point(543, 644)
        Me.Label_WT.Name = "Label_WT"
        Me.Label_WT.Size = New System.Drawing.Size(121, 20)
        Me.Label_WT.TabIndex = 147
        Me.Label_WT.Text = "waiting total"
        Me.Label_WT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_WT.Visible = False
        '
        'Label_calls
        '
        Me.Label_calls.BackColor = System.Drawing.Color.Transparent
        Me.Label_calls.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_calls.ForeColor = System.Drawing.Color.White
        Me.Label_calls.Location = New System.Drawing.Point(730, 641)
        Me.Label_calls.Name = "Label_calls"
        Me.Label_calls.Size = New System.Drawing.Size(80, 21)
        Me.Label_calls.TabIndex = 25
        Me.Label_calls.Text = "calls"
        Me.Label_calls.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_calls.Visible = False
        '
        'Label_aban
        '
        Me.Label_aban.BackColor = System.Drawing.Color.Transparent
        Me.Label_aban.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_aban.ForeColor = System.Drawing.Color.White
        Me.Label_aban.Location = New System.Drawing.Point(826, 642)
        Me.Label_aban.Name = "Label_aban"
        Me.Label_aban.Size = New System.Drawing.Size(80, 21)
        Me.Label_aban.TabIndex = 26
        Me.Label_aban.Text = "abandoned"
        Me.Label_aban.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_aban.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.THAarm)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.THWarm)
        Me.GroupBox1.Controls.Add(Me.Mute)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.THCarm)
        Me.GroupBox1.Controls.Add(Me.THWAset)
        Me.GroupBox1.Controls.Add(Me.THAWSet)
        Me.GroupBox1.Controls.Add(Me.THWCSet)
        Me.GroupBox1.Controls.Add(Me.THAASet)
        Me.GroupBox1.Controls.Add(Me.Panel78)
        Me.GroupBox1.Controls.Add(Me.THWWSet)
        Me.GroupBox1.Controls.Add(Me.THCASet)
        Me.GroupBox1.Controls.Add(Me.Panel77)
        Me.GroupBox1.Controls.Add(Me.Panel76)
        Me.GroupBox1.Controls.Add(Me.Label84)
        Me.GroupBox1.Controls.Add(Me.THClast)
        Me.GroupBox1.Controls.Add(Me.Label79)
        Me.GroupBox1.Controls.Add(Me.THWlast)
        Me.GroupBox1.Controls.Add(Me.Label74)
        Me.GroupBox1.Controls.Add(Me.Label72)
        Me.GroupBox1.Controls.Add(Me.THAlast)
        Me.GroupBox1.Controls.Add(Me.Label67)
        Me.GroupBox1.Controls.Add(Me.Label75)
        Me.GroupBox1.Controls.Add(Me.Label82)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(20, 439)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(344, 138)
        Me.GroupBox1.TabIndex = 39
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "thresholds"
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "THW01")
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(276, 18)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(62, 18)
        Me.Label17.TabIndex = 111
        Me.Label17.Text = "total"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'THAarm
        '
        Me.THAarm.BackColor = System.Drawing.Color.DimGray
        Me.THAarm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.THAarm.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THAarm.ForeColor = System.Drawing.Color.White
        Me.THAarm.Location = New System.Drawing.Point(3, 102)
        Me.THAarm.Name = "THAarm"
        Me.THAarm.Size = New System.Drawing.Size(71, 24)
        Me.THAarm.TabIndex = 107
        Me.THAarm.Text = "ARM"
        Me.ToolTip1.SetToolTip(Me.THAarm, "Set/reset/arm/disarm the alarm and warning threshold (abandoned calls). In the la" &
        "st field date/time of the last alarm is displayed.")
        Me.THAarm.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(198, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 18)
        Me.Label8.TabIndex = 133
        Me.Label8.Text = "last"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'THWarm
        '
        Me.THWarm.BackColor = System.Drawing.Color.DimGray
        Me.THWarm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.THWarm.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THWarm.ForeColor = System.Drawing.Color.White
        Me.THWarm.Location = New System.Drawing.Point(3, 39)
        Me.THWarm.Name = "THWarm"
        Me.THWarm.Size = New System.Drawing.Size(71, 24)
        Me.THWarm.TabIndex = 101
        Me.THWarm.Text = "ARM"
        Me.ToolTip1.SetToolTip(Me.THWarm, "Set/reset/arm/disarm the alarm and warning threshold (seconds). In the last fiel" &
        "d date/time of the last alarm is displayed.")
        Me.THWarm.UseVisualStyleBackColor = False
        '
        'Mute
        '
        Me.Mute.BackColor = System.Drawing.Color.OrangeRed
        Me.Mute.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Mute.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mute.ForeColor = System.Drawing.Color.White
        Me.Mute.Location = New System.Drawing.Point(3, 15)
        Me.Mute.Name = "Mute"
        Me.Mute.Size = New System.Drawing.Size(71, 24)
        Me.Mute.TabIndex = 132
        Me.Mute.Text = "MUTE"
        Me.ToolTip1.SetToolTip(Me.Mute, "switch sound off for the actual alarm")
        Me.Mute.UseVisualStyleBackColor = False
        Me.Mute.Visible = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(122, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 18)
        Me.Label7.TabIndex = 111
        Me.Label7.Text = "warn/alarm"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'THCarm
        '
        Me.THCarm.BackColor = System.Drawing.Color.DimGray
        Me.THCarm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.THCarm.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THCarm.ForeColor = System.Drawing.Color.White
        Me.THCarm.Location = New System.Drawing.Point(3, 71)
        Me.THCarm.Name = "THCarm"
        Me.THCarm.Size = New System.Drawing.Size(71, 24)
        Me.THCarm.TabIndex = 104
        Me.THCarm.Text = "ARM"
        Me.ToolTip1.SetToolTip(Me.THCarm, "Set/reset/arm/disarm the alarm and warning threshold (calls). In the last field " &
        "date/time of the last alarm is displayed.")
        Me.THCarm.UseVisualStyleBackColor = False
        '
        'THWAset
        '
        Me.THWAset.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.THWAset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THWAset.ForeColor = System.Drawing.SystemColors.InfoText
        Me.THWAset.Location = New System.Drawing.Point(142, 40)
        Me.THWAset.MaxLength = 3
        Me.THWAset.Name = "THWAset"
        Me.THWAset.Size = New System.Drawing.Size(24, 20)
        Me.THWAset.TabIndex = 110
        Me.THWAset.Text = "999"
        Me.ToolTip1.SetToolTip(Me.THWAset, "Set the threshold in seconds for alarm")
        '
        'THAWSet
        '
        Me.THAWSet.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.THAWSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THAWSet.ForeColor = System.Drawing.SystemColors.InfoText
        Me.THAWSet.Location = New System.Drawing.Point(118, 104)
        Me.THAWSet.MaxLength = 3
        Me.THAWSet.Name = "THAWSet"
        Me.THAWSet.Size = New System.Drawing.Size(18, 20)
        Me.THAWSet.TabIndex = 109
        Me.THAWSet.Text = "99"
        Me.ToolTip1.SetToolTip(Me.THAWSet, "Set the threshold of max. abandonde calls for warning")
        '
        'THWCSet
        '
        Me.THWCSet.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.THWCSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THWCSet.ForeColor = System.Drawing.SystemColors.InfoText
        Me.THWCSet.Location = New System.Drawing.Point(118, 71)
        Me.THWCSet.MaxLength = 3
        Me.THWCSet.Name = "THWCSet"
        Me.THWCSet.Size = New System.Drawing.Size(18, 20)
        Me.THWCSet.TabIndex = 106
        Me.THWCSet.Text = "99"
        Me.ToolTip1.SetToolTip(Me.THWCSet, "Set the threshold of max. calls for warning")
        '
        'THAASet
        '
        Me.THAASet.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.THAASet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THAASet.ForeColor = System.Drawing.SystemColors.InfoText
        Me.THAASet.Location = New System.Drawing.Point(148, 104)
        Me.THAASet.MaxLength = 3
        Me.THAASet.Name = "THAASet"
        Me.THAASet.Size = New System.Drawing.Size(18, 20)
        Me.THAASet.TabIndex = 108
        Me.THAASet.Text = "99"
        Me.ToolTip1.SetToolTip(Me.THAASet, "Set the threshold of max. abandoned calls for alarm")
        '
        'Panel78
        '
        Me.Panel78.BackColor = System.Drawing.Color.DimGray
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel78.Controls.Add(Me.THAAC)
        Me.Panel78.Location = New System.Drawing.Point(302, 102)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(40, 21)
        Me.Panel78.TabIndex = 51
        '
        'THAAC
        '
        Me.THAAC.BackColor = System.Drawing.SystemColors.InfoText
        Me.THAAC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.THAAC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THAAC.ForeColor = System.Drawing.Color.Gainsboro
        Me.THAAC.Location = New System.Drawing.Point(3, 3)
        Me.THAAC.Name = "THAAC"
        Me.THAAC.ReadOnly = True
        Me.THAAC.Size = New System.Drawing.Size(32, 13)
        Me.THAAC.TabIndex = 14
        Me.THAAC.TabStop = False
        Me.THAAC.Text = "0000"
        Me.THAAC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'THWWSet
        '
        Me.THWWSet.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.THWWSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THWWSet.ForeColor = System.Drawing.SystemColors.InfoText
        Me.THWWSet.Location = New System.Drawing.Point(118, 40)
        Me.THWWSet.MaxLength = 3
        Me.THWWSet.Name = "THWWSet"
        Me.THWWSet.Size = New System.Drawing.Size(24, 20)
        Me.THWWSet.TabIndex = 103
        Me.THWWSet.Text = "999"
        Me.ToolTip1.SetToolTip(Me.THWWSet, "Set the threshold in seconds for warning")
        '
        'THCASet
        '
        Me.THCASet.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.THCASet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THCASet.ForeColor = System.Drawing.SystemColors.InfoText
        Me.THCASet.Location = New System.Drawing.Point(148, 71)
        Me.THCASet.MaxLength = 3
        Me.THCASet.Name = "THCASet"
        Me.THCASet.Size = New System.Drawing.Size(18, 20)
        Me.THCASet.TabIndex = 105
        Me.THCASet.Text = "99"
        Me.ToolTip1.SetToolTip(Me.THCASet, "Set the threshold of max. calls for alarm")
        '
        'Panel77
        '
        Me.Panel77.BackColor = System.Drawing.Color.DimGray
        Me.Panel77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel77.Controls.Add(Me.THCAC)
        Me.Panel77.Location = New System.Drawing.Point(302, 71)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(40, 21)
        Me.Panel77.TabIndex = 45
        '
        'THCAC
        '
        Me.THCAC.BackColor = System.Drawing.SystemColors.InfoText
        Me.THCAC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.THCAC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THCAC.ForeColor = System.Drawing.Color.Gainsboro
        Me.THCAC.Location = New System.Drawing.Point(3, 3)
        Me.THCAC.Name = "THCAC"
        Me.THCAC.ReadOnly = True
        Me.THCAC.Size = New System.Drawing.Size(32, 13)
        Me.THCAC.TabIndex = 14
        Me.THCAC.TabStop = False
        Me.THCAC.Text = "0000"
        Me.THCAC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel76
        '
        Me.Panel76.BackColor = System.Drawing.Color.DimGray
        Me.Panel76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel76.Controls.Add(Me.THWAC)
        Me.Panel76.Location = New System.Drawing.Point(302, 40)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(40, 21)
        Me.Panel76.TabIndex = 22
        '
        'THWAC
        '
        Me.THWAC.BackColor = System.Drawing.SystemColors.InfoText
        Me.THWAC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.THWAC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THWAC.ForeColor = System.Drawing.Color.Gainsboro
        Me.THWAC.Location = New System.Drawing.Point(3, 3)
        Me.THWAC.Name = "THWAC"
        Me.THWAC.ReadOnly = True
        Me.THWAC.Size = New System.Drawing.Size(32, 13)
        Me.THWAC.TabIndex = 14
        Me.THWAC.TabStop = False
        Me.THWAC.Text = "0000"
        Me.THWAC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(34, 132)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(0, 16)
        Me.Label84.TabIndex = 52
        '
        'THClast
        '
        Me.THClast.BackColor = System.Drawing.Color.Gray
        Me.THClast.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THClast.ForeColor = System.Drawing.Color.White
        Me.THClast.Location = New System.Drawing.Point(166, 71)
        Me.THClast.Name = "THClast"
        Me.THClast.Size = New System.Drawing.Size(136, 20)
        Me.THClast.TabIndex = 47
        Me.THClast.Text = "none"
        Me.THClast.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(34, 92)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(0, 16)
        Me.Label79.TabIndex = 46
        '
        'THWlast
        '
        Me.THWlast.BackColor = System.Drawing.Color.Gray
        Me.THWlast.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THWlast.ForeColor = System.Drawing.Color.White
        Me.THWlast.Location = New System.Drawing.Point(166, 40)
        Me.THWlast.Name = "THWlast"
        Me.THWlast.Size = New System.Drawing.Size(136, 20)
        Me.THWlast.TabIndex = 25
        Me.THWlast.Text = "none"
        Me.THWlast.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(34, 52)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(0, 16)
        Me.Label74.TabIndex = 25
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(81, 18)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(47, 18)
        Me.Label72.TabIndex = 44
        Me.Label72.Text = "type"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'THAlast
        '
        Me.THAlast.BackColor = System.Drawing.Color.Gray
        Me.THAlast.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THAlast.ForeColor = System.Drawing.Color.White
        Me.THAlast.Location = New System.Drawing.Point(166, 103)
        Me.THAlast.Name = "THAlast"
        Me.THAlast.Size = New System.Drawing.Size(136, 20)
        Me.THAlast.TabIndex = 53
        Me.THAlast.Text = "none"
        Me.THAlast.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.White
        Me.Label67.Location = New System.Drawing.Point(72, 71)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(96, 21)
        Me.Label67.TabIndex = 49
        Me.Label67.Text = "calls "
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Location = New System.Drawing.Point(72, 40)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(94, 21)
        Me.Label75.TabIndex = 39
        Me.Label75.Text = "time"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.White
        Me.Label82.Location = New System.Drawing.Point(72, 103)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(93, 21)
        Me.Label82.TabIndex = 55
        Me.Label82.Text = "aban."
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WP01set
        '
        Me.WP01set.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.WP01set.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WP01set.ForeColor = System.Drawing.SystemColors.InfoText
        Me.WP01set.Location = New System.Drawing.Point(6, 22)
        Me.WP01set.MaxLength = 3
        Me.WP01set.Name = "WP01set"
        Me.WP01set.Size = New System.Drawing.Size(32, 23)
        Me.WP01set.TabIndex = 102
        Me.WP01set.Text = "0"
        Me.WP01set.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.WP01set, "seconds for general (all agents) warp-up time")
        Me.WP01set.WordWrap = False
        '
        'QMexit
        '
        Me.QMexit.BackColor = System.Drawing.Color.DarkGray
        Me.QMexit.BackgroundImage = My.Resources.Resources.Aufgeben_04
        Me.QMexit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.QMexit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.QMexit.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QMexit.ForeColor = System.Drawing.Color.White
        Me.QMexit.Location = New System.Drawing.Point(138, 604)
        Me.QMexit.Name = "QMexit"
        Me.QMexit.Size = New System.Drawing.Size(21, 21)
        Me.QMexit.TabIndex = 120
        Me.ToolTip1.SetToolTip(Me.QMexit, "Stops the application (Exit)")
        Me.QMexit.UseVisualStyleBackColor = False
        '
        'MaxMin
        '
        Me.MaxMin.BackColor = System.Drawing.Color.DarkGray
        Me.MaxMin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MaxMin.Cursor = System.Windows.Forms.Cursors.SizeNESW
        Me.MaxMin.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.MaxMin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    End Sub

End Class
