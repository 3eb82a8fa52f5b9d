Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        '
        'Label92
        '
        Me.Label92.Size = New System.Drawing.Size(16, 7)
        Me.Label92.TabIndex = 22
        Me.Label92.Text = "WU"
        Me.Label92.Visible = False
        '
        'Panel85
        '
        Me.Panel85.BackColor = System.Drawing.Color.DimGray
        Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel85.Controls.Add(Me.AG06)
        Me.Panel85.Controls.Add(Me.AC06)
        Me.Panel85.Controls.Add(Me.Label94)
        Me.Panel85.Location = New System.Drawing.Point(631, 28)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(78, 84)
        Me.Panel85.TabIndex = 29
        '
        'AG06
        '
        Me.AG06.BackColor = System.Drawing.SystemColors.InfoText
        Me.AG06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AG06.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AG06.ForeColor = System.Drawing.Color.White
        Me.AG06.Location = New System.Drawing.Point(3, 19)
        Me.AG06.Name = "AG06"
        Me.AG06.ReadOnly = True
        Me.AG06.Size = New System.Drawing.Size(70, 55)
        Me.AG06.TabIndex = 14
        Me.AG06.TabStop = False
        Me.AG06.Text = "00"
        Me.AG06.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AC06
        '
        Me.AC06.BackColor = System.Drawing.Color.Transparent
        Me.AC06.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AC06.ForeColor = System.Drawing.Color.White
        Me.AC06.Location = New System.Drawing.Point(3, 1)
        Me.AC06.Name = "AC06"
        Me.AC06.Size = New System.Drawing.Size(70, 20)
        Me.AC06.TabIndex = 23
        Me.AC06.Text = "busy"
        Me.AC06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.White
        Me.Label94.Location = New System.Drawing.Point(7, 75)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(22, 7)
        Me.Label94.TabIndex = 22
        Me.Label94.Text = "AG06"
        Me.Label94.Visible = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("MS Reference Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(12, 590)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(29, 12)
        Me.Label60.TabIndex = 144
        Me.Label60.Text = "days"
        '
        'ArmDummy
        '
        Me.ArmDummy.BackColor = System.Drawing.Color.Transparent
        Me.ArmDummy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArmDummy.ForeColor = System.Drawing.Color.White
        Me.ArmDummy.Location = New System.Drawing.Point(535, 604)
        Me.ArmDummy.Name = "ArmDummy"
        Me.ArmDummy.Size = New System.Drawing.Size(38, 20)
        Me.ArmDummy.TabIndex = 146
        Me.ArmDummy.Text = "ARM"
        Me.ArmDummy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ArmDummy.Visible = False
        '
        'AlarmDummy
        '
        Me.AlarmDummy.BackColor = System.Drawing.Color.Transparent
        Me.AlarmDummy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlarmDummy.ForeColor = System.Drawing.Color.White
        Me.AlarmDummy.Location = New System.Drawing.Point(528, 624)
        Me.AlarmDummy.Name = "AlarmDummy"
        Me.AlarmDummy.Size = New System.Drawing.Size(45, 20)
        Me.AlarmDummy.TabIndex = 147
        Me.AlarmDummy.Text = "ALARM"
        Me.AlarmDummy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AlarmDummy.Visible = False
        '
        'OnDummy
        '
        Me.OnDummy.BackColor = System.Drawing.Color.Transparent
        Me.OnDummy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OnDummy.ForeColor = System.Drawing.Color.White
        Me.OnDummy.Location = New System.Drawing.Point(618, 624)
        Me.OnDummy.Name = "OnDummy"
        Me.OnDummy.Size = New System.Drawing.Size(45, 20)
        Me.OnDummy.TabIndex = 148
        Me.OnDummy.Text = "ON"
        Me.OnDummy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OnDummy.Visible = False
        '
        'OffDummy
        '
        Me.OffDummy.BackColor = System.Drawing.Color.Transparent
        Me.OffDummy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OffDummy.ForeColor = System.Drawing.Color.White
        Me.OffDummy.Location = New System.Drawing.Point(658, 624)
        Me.OffDummy.Name = "OffDummy"
        Me.OffDummy.Size = New System.Drawing.Size(45, 20)
        Me.OffDummy.TabIndex = 149
        Me.OffDummy.Text = "OFF"
        Me.OffDummy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OffDummy.Visible = False
        '
        'MinDummy
        '
        Me.MinDummy.BackColor = System.Drawing.Color.Transparent
        Me.MinDummy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinDummy.ForeColor = System.Drawing.Color.White
        Me.MinDummy.Location = New System.Drawing.Point(705, 624)
        Me.MinDummy.Name = "MinDummy"
        Me.MinDummy.Size = New System.Drawing.Size(45, 20)
        Me.MinDummy.TabIndex = 150
        Me.MinDummy.Text = "MIN"
        Me.MinDummy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MinDummy.Visible = False
        '
        'MaxDummy
        '
        Me.MaxDummy.BackColor = System.Drawing.Color.Transparent
        Me.MaxDummy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxDummy.ForeColor = System.Drawing.Color.White
        Me.MaxDummy.Location = New System.Drawing.Point(756, 624)
        Me.MaxDummy.Name = "MaxDummy"
        Me.MaxDummy.Size = New System.Drawing.Size(45, 20)
        Me.MaxDummy.TabIndex = 151
        Me.MaxDummy.Text = "MAX"
        Me.MaxDummy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MaxDummy.Visible = False
        '
        'LogonDummy
        '
        Me.LogonDummy.BackColor = System.Drawing.Color.Transparent
        Me.LogonDummy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogonDummy.ForeColor = System.Drawing.Color.White
        Me.LogonDummy.Location = New System.Drawing.Point(801, 624)
        Me.LogonDummy.Name = "LogonDummy"
        Me.LogonDummy.Size = New System.Drawing.Size(71, 20)
        Me.LogonDummy.TabIndex = 152
        Me.LogonDummy.Text = "LOG ON"
        Me.LogonDummy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LogonDummy.Visible = False
        '
        'LogoffDummy
        '
        Me.LogoffDummy.BackColor = System.Drawing.Color.Transparent
        Me.LogoffDummy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogoffDummy.ForeColor = System.Drawing.Color.White
        Me.LogoffDummy.Location = New System.Drawing.Point(813, 643)
        Me.LogoffDummy.Name = "LogoffDummy"
        Me.LogoffDummy.Size = New System.Drawing.Size(71, 20)
        Me.LogoffDummy.TabIndex = 153
        Me.LogoffDummy.Text = "LOG OFF"
        Me.LogoffDummy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LogoffDummy.Visible = False
        '
        'FromResetDummy
        '
        Me.FromResetDummy.BackColor = System.Drawing.Color.Transparent
        Me.FromResetDummy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromResetDummy.ForeColor = System.Drawing.Color.White
        Me.FromResetDummy.Location = New System.Drawing.Point(818, 606)
        Me.FromResetDummy.Name = "FromResetDummy"
        Me.FromResetDummy.Size = New System.Drawing.Size(88, 20)
        Me.FromResetDummy.TabIndex = 154
        Me.FromResetDummy.Text = "from reset"
        Me.FromResetDummy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.FromResetDummy.Visible = False
        '
        'TTDummy
        '
        Me.TTDummy.BackColor = System.Drawing.Color.Transparent
        Me.TTDummy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTDummy.ForeColor = System.Drawing.Color.White
        Me.TTDummy.Location = New System.Drawing.Point(729, 604)
        Me.TTDummy.Name = "TTDummy"
        Me.TTDummy.Size = New System.Drawing.Size(88, 20)
        Me.TTDummy.TabIndex = 155
        Me.TTDummy.Text = "Armed at: "
        Me.TTDummy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TTDummy.Visible = False
        '
        'TToff
        '
        Me.TToff.BackColor = System.Drawing.Color.Transparent
        Me.TToff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TToff.ForeColor = System.Drawing.Color.White
        Me.TToff.Location = New System.Drawing.Point(658, 604)
        Me.TToff.Name = "TToff"
        Me.TToff.Size = New System.Drawing.Size(88, 20)
        Me.TToff.TabIndex = 156
        Me.TToff.Text = "switched off at: "
        Me.TToff.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TToff.Visible = False
        '
        'CloseDummy
        '
        Me.CloseDummy.BackColor = System.Drawing.Color.Transparent
        Me.CloseDummy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseDummy.ForeColor = System.Drawing.Color.White
        Me.CloseDummy.Location = New System.Drawing.Point(570, 604)
        Me.CloseDummy.Name = "CloseDummy"
        Me.CloseDummy.Size = New System.Drawing.Size(38, 20)
        Me.CloseDummy.TabIndex = 157
        Me.CloseDummy.Text = "Warning: You are leaving the application, no more data will be monitored - Are y" & _
    "ou sure?"
        Me.CloseDummy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CloseDummy.Visible = False
        '
        'YesDummy
        '
        Me.YesDummy.BackColor = System.Drawing.Color.Transparent
        Me.YesDummy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YesDummy.ForeColor = System.Drawing.Color.White
        Me.YesDummy.Location = New System.Drawing.Point(603, 604)
        Me.YesDummy.Name = "YesDummy"
        Me.YesDummy.Size = New System.Drawing.Size(38, 20)
        Me.YesDummy.TabIndex = 160
        Me.YesDummy.Text = "YES"
        Me.YesDummy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.YesDummy.Visible = False
        '
        'NoDummy
        '
        Me.NoDummy.BackColor = System.Drawing.Color.Transparent
        Me.NoDummy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoDummy.ForeColor = System.Drawing.Color.White
        Me.NoDummy.Location = New System.Drawing.Point(630, 604)
        Me.NoDummy.Name = "NoDummy"
        Me.NoDummy.Size = New System.Drawing.Size(38, 20)
        Me.NoDummy.TabIndex = 161
        Me.NoDummy.Text = "NO"
        Me.NoDummy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.NoDummy.Visible = False
        '
        'FreiDummy
        '
        Me.FreiDummy.BackColor = System.Drawing.Color.Transparent
        Me.FreiDummy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FreiDummy.ForeColor = System.Drawing.Color.White
        Me.FreiDummy.Location = New System.Drawing.Point(878, 606)
        Me.FreiDummy.Name = "FreiDummy"
        Me.FreiDummy.Size = New System.Drawing.Size(38, 20)
        Me.FreiDummy.TabIndex = 162
        Me.FreiDummy.Text = "IDLE"
        Me.FreiDummy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.FreiDummy.Visible = False
        '
        'LabPW
        '
        Me.LabPW.BackColor = System.Drawing.Color.Transparent
        Me.LabPW.Font = New System.Drawing.Font("MS Reference Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabPW.ForeColor = System.Drawing.Color.White
        Me.LabPW.Location = New System.Drawing.Point(215, 590)
        Me.LabPW.Name = "LabPW"
        Me.LabPW.Size = New System.Drawing.Size(63, 13)
        Me.LabPW.TabIndex = 164
        Me.LabPW.Text = "Passw."
        Me.LabPW.Visible = False
        '
        'Ueberschrift
        '
        Me.Ueberschrift.BackColor = System.Drawing.Color.Transparent
        Me.Ueberschrift.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ueberschrift.ForeColor = System.Drawing.Color.White
        Me.Ueberschrift.Location = New System.Drawing.Point(39, 1)
        Me.Ueberschrift.Name = "Ueberschrift"
        Me.Ueberschrift.Size = New System.Drawing.Size(1107, 24)
        Me.Ueberschrift.TabIndex = 184
        Me.Ueberschrift.Text = "iQM Server"
        Me.Ueberschrift.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.ICMpng
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.InitialImage = Nothing
        Me.PictureBox3.Location = New System.Drawing.Point(5, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 20)
        Me.PictureBox3.TabIndex = 182
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.mypbx_background
        Me.PictureBox4.InitialImage = Nothing
        Me.PictureBox4.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(1160, 30)
        Me.PictureBox4.TabIndex = 183
        Me.PictureBox4.TabStop = False
        '
        'Startup
        '
        Me.Startup.AutoSize = True
        Me.Startup.BackColor = System.Drawing.Color.Transparent
        Me.Startup.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Startup.ForeColor = System.Drawing.Color.LightGray
        Me.Startup.Location = New System.Drawing.Point(8, 631)
        Me.Startup.Name = "Startup"
        Me.Startup.Size = New System.Drawing.Size(49, 15)
        Me.Startup.TabIndex = 186
        Me.Startup.Text = "Startup"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.AGstatSend
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(391, 604)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(42, 21)
        Me.PictureBox2.TabIndex = 188
        Me.PictureBox2.TabStop = False
        '
        'Panel98
        '
        Me.Panel98.BackColor = System.Drawing.Color.Gray
        Me.Panel98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel98.Controls.Add(Me.M15CA)
        Me.Panel98.Location = New System.Drawing.Point(736, 130)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(41, 21)
        Me.Panel98.TabIndex = 190
        '
        'M15CA
        '
        Me.M15CA.BackColor = System.Drawing.SystemColors.InfoText
        Me.M15CA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.M15CA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M15CA.ForeColor = System.Drawing.Color.Gainsboro
        Me.M15CA.Location = New System.Drawing.Point(3, 3)
        Me.M15CA.Name = "M15CA"
        Me.M15CA.ReadOnly = True
        Me.M15CA.Size = New System.Drawing.Size(33, 13)
        Me.M15CA.TabIndex = 22
        Me.M15CA.TabStop = False
        Me.M15CA.Text = "0000"
        Me.M15CA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel95
        '
        Me.Panel95.BackColor = System.Drawing.Color.Gray
        Me.Panel95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel95.Controls.Add(Me.M15CI)
        Me.Panel95.Location = New System.Drawing.Point(650, 130)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(41, 21)
        Me.Panel95.TabIndex = 190
        '
        'M15CI
        '
        Me.M15CI.BackColor = System.Drawing.SystemColors.InfoText
        Me.M15CI.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.M15CI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M15CI.ForeColor = System.Drawing.Color.Gainsboro
        Me.M15CI.Location = New System.Drawing.Point(3, 3)
        Me.M15CI.Name = "M15CI"
        Me.M15CI.ReadOnly = True
        Me.M15CI.Size = New System.Drawing.Size(33, 13)
        Me.M15CI.TabIndex = 22
        Me.M15CI.TabStop = False
        Me.M15CI.Text = "0000"
        Me.M15CI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(419, 122)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(229, 9)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "     frame          waiting time       wait peak  wait average   thres" & _
    "hold"
        '
        'Panel97
        '
        Me.Panel97.BackColor = System.Drawing.Color.Gray
        Me.Panel97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel97.Controls.Add(Me.M15AL)
        Me.Panel97.Location = New System.Drawing.Point(779, 130)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(27, 21)
        Me.Panel97.TabIndex = 191
        '
        'M15AL
        '
        Me.M15AL.BackColor = System.Drawing.SystemColors.InfoText
        Me.M15AL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.M15AL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M15AL.ForeColor = System.Drawing.Color.Gainsboro
        Me.M15AL.Location = New System.Drawing.Point(3, 3)
        Me.M15AL.Name = "M15AL"
        Me.M15AL.ReadOnly = True
        Me.M15AL.Size = New System.Drawing.Size(19, 13)
        Me.M15AL.TabIndex = 22
        Me.M15AL.TabStop = False
        Me.M15AL.Text = "00"
        Me.M15AL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel99
        '
        Me.Panel99.BackColor = System.Drawing.Color.Gray
        Me.Panel99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel99.Controls.Add(Me.M15CO)
        Me.Panel99.Location = New System.Drawing.Point(693, 130)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(41, 21)
        Me.Panel99.TabIndex = 190
        '
        'M15CO
        '
        Me.M15CO.BackColor = System.Drawing.SystemColors.InfoText
        Me.M15CO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.M15CO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M15CO.ForeColor = System.Drawing.Color.Gainsboro
        Me.M15CO.Location = New System.Drawing.Point(3, 3)
        Me.M15CO.Name = "M15CO"
        Me.M15CO.ReadOnly = True
        Me.M15CO.Size = New System.Drawing.Size(33, 13)
        Me.M15CO.TabIndex = 22
        Me.M15CO.TabStop = False
        Me.M15CO.Text = "0000"
        Me.M15CO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel100
        '
        Me.Panel100.BackColor = System.Drawing.Color.Gray
        Me.Panel100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel100.Controls.Add(Me.M15H)
        Me.Panel100.Controls.Add(Me.M15M)
        Me.Panel100.Controls.Add(Me.TextBox47)
        Me.Panel100.Location = New System.Drawing.Point(414, 130)
        Me.Panel100.Name = "Panel100"
        Me.Panel100.Size = New System.Drawing.Size(49, 21)
        Me.Panel100.TabIndex = 44
        '
        'M15H
        '
        Me.M15H.BackColor = System.Drawing.SystemColors.InfoText
        Me.M15H.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.M15H.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M15H.ForeColor = System.Drawing.Color.Gainsboro
        Me.M15H.Location = New System.Drawing.Point(3, 3)
        Me.M15H.Name = "M15H"
        Me.M15H.ReadOnly = True
        Me.M15H.Size = New System.Drawing.Size(18, 13)
        Me.M15H.TabIndex = 24
        Me.M15H.TabStop = False
        Me.M15H.Text = "00"
        Me.M15H.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'M15M
        '
        Me.M15M.BackColor = System.Drawing.SystemColors.InfoText
        Me.M15M.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.M15M.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M15M.ForeColor = System.Drawing.Color.Gainsboro
        Me.M15M.Location = New System.Drawing.Point(26, 3)
        Me.M15M.Name = "M15M"
        Me.M15M.ReadOnly = True
        Me.M15M.Size = New System.Drawing.Size(18, 13)
        Me.M15M.TabIndex = 23
        Me.M15M.TabStop = False
        Me.M15M.Text = "00"
        Me.M15M.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox47
        '
        Me.TextBox47.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox47.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox47.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox47.Location = New System.Drawing.Point(18, 3)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(10, 13)
        Me.TextBox47.TabIndex = 26
        Me.TextBox47.TabStop = False
        Me.TextBox47.Text = ":"
        Me.TextBox47.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = My.Resources.Resources.AGstatSend
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox5.Location = New System.Drawing.Point(439, 604)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(42, 21)
        Me.PictureBox5.TabIndex = 193
        Me.PictureBox5.TabStop = False
        '
        'StandbyLabel
        '
        Me.StandbyLabel.BackColor = System.Drawing.Color.Transparent
        Me.StandbyLabel.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StandbyLabel.ForeColor = System.Drawing.Color.LightGray
        Me.StandbyLabel.Location = New System.Drawing.Point(376, 643)
        Me.StandbyLabel.Name = "StandbyLabel"
        Me.StandbyLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StandbyLabel.Size = New System.Drawing.Size(209, 15)
        Me.StandbyLabel.TabIndex = 196
        Me.StandbyLabel.Text = "working on Standby PBX!"
        Me.StandbyLabel.Visible = False
        '
        'Help_WT
        '
        Me.Help_WT.BackColor = System.Drawing.Color.Transparent
        Me.Help_WT.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Help_WT.ForeColor = System.Drawing.Color.White
        Me.Help_WT.Location = New System.Drawing.Point(794, 584)
        Me.Help_WT.Name = "Help_WT"
        Me.Help_WT.Size = New System.Drawing.Size(79, 18)
        Me.Help_WT.TabIndex = 209
        Me.Help_WT.Text = "Help_WT"
        Me.Help_WT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Help_Calls
        '
        Me.Help_Calls.BackColor = System.Drawing.Color.Transparent
        Me.Help_Calls.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Help_Calls.ForeColor = System.Drawing.Color.White
        Me.Help_Calls.Location = New System.Drawing.Point(901, 584)
        Me.Help_Calls.Name = "Help_Calls"
        Me.Help_Calls.Size = New System.Drawing.Size(85, 18)
        Me.Help_Calls.TabIndex = 210
        Me.Help_Calls.Text = "Help_Calls"
        Me.Help_Calls.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Help_Aban
        '
        Me.Help_Aban.BackColor = System.Drawing.Color.Transparent
        Me.Help_Aban.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Help_Aban.ForeColor = System.Drawing.Color.White
        Me.Help_Aban.Location = New System.Drawing.Point(1013, 584)
        Me.Help_Aban.Name = "Help_Aban"
        Me.Help_Aban.Size = New System.Drawing.Size(94, 18)
        Me.Help_Aban.TabIndex = 211
        Me.Help_Aban.Text = "Help_Aban"
        Me.Help_Aban.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Help_Total
        '
        Me.Help_Total.BackColor = System.Drawing.Color.Transparent
        Me.Help_Total.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Help_Total.ForeColor = System.Drawing.Color.White
        Me.Help_Total.Location = New System.Drawing.Point(420, 580)
        Me.Help_Total.Name = "Help_Total"
        Me.Help_Total.Size = New System.Drawing.Size(81, 18)
        Me.Help_Total.TabIndex = 212
        Me.Help_Total.Text = "total"
        Me.Help_Total.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Help_Peak
        '
        Me.Help_Peak.BackColor = System.Drawing.Color.Transparent
        Me.Help_Peak.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Help_Peak.ForeColor = System.Drawing.Color.White
        Me.Help_Peak.Location = New System.Drawing.Point(527, 580)
        Me.Help_Peak.Name = "Help_Peak"
        Me.Help_Peak.Size = New System.Drawing.Size(81, 18)
        Me.Help_Peak.TabIndex = 213
        Me.Help_Peak.Text = "Help_Peak"
        Me.Help_Peak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Help_Aver
        '
        Me.Help_Aver.BackColor = System.Drawing.Color.Transparent
        Me.Help_Aver.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Help_Aver.ForeColor = System.Drawing.Color.White
        Me.Help_Aver.Location = New System.Drawing.Point(638, 580)
        Me.Help_Aver.Name = "Help_Aver"
        Me.Help_Aver.Size = New System.Drawing.Size(81, 18)
        Me.Help_Aver.TabIndex = 214
        Me.Help_Aver.Text = "Help_Aver"
        Me.Help_Aver.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CFPanel
        '
        Me.CFPanel.BackColor = System.Drawing.Color.DimGray
        Me.CFPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CFPanel.Controls.Add(Me.CFCNT)
        Me.CFPanel.Location = New System.Drawing.Point(968, 130)
        Me.CFPanel.Name = "CFPanel"
        Me.CFPanel.Size = New System.Drawing.Size(27, 21)
        Me.CFPanel.TabIndex = 192
        Me.CFPanel.Visible = False
        '
        'AGpannel
        '
        Me.AGpannel.BackColor = System.Drawing.Color.DimGray
        Me.AGpannel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AGpannel.Controls.Add(Me.AGCNT)
        Me.AGpannel.Location = New System.Drawing.Point(1023, 130)
        Me.AGpannel.Name = "AGpannel"
        Me.AGpannel.Size = New System.Drawing.Size(27, 21)
        Me.AGpannel.TabIndex = 193
        Me.AGpannel.Visible = False
        '
        'IVRpannel
        '
        Me.IVRpannel.BackColor = System.Drawing.Color.DimGray
        Me.IVRpannel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IVRpannel.Controls.Add(Me.IVRSCNT)
        Me.IVRpannel.Location = New System.Drawing.Point(1054, 130)
        Me.IVRpannel.Name = "IVRpannel"
        Me.IVRpannel.Size = New System.Drawing.Size(57, 21)
        Me.IVRpannel.TabIndex = 191
        Me.IVRpannel.Visible = False
        '
        'IVRSCNT
        '
        Me.IVRSCNT.BackColor = System.Drawing.SystemColors.InfoText
        Me.IVRSCNT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IVRSCNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IVRSCNT.ForeColor = System.Drawing.Color.Gainsboro
        Me.IVRSCNT.Location = New System.Drawing.Point(3, 3)
        Me.IVRSCNT.Name = "IVRSCNT"
        Me.IVRSCNT.ReadOnly = True
        Me.IVRSCNT.Size = New System.Drawing.Size(49, 13)
        Me.IVRSCNT.TabIndex = 22
        Me.IVRSCNT.TabStop = False
        Me.IVRSCNT.Text = "000000"
        Me.IVRSCNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BKGTimer
        '
        Me.BKGTimer.Enabled = True
        Me.BKGTimer.Interval = 1020
        '
        'Panel51
        '
        Me.Panel51.BackColor = System.Drawing.Color.Gray
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel51.Controls.Add(Me.M15TH)
        Me.Panel51.Location = New System.Drawing.Point(607, 130)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(41, 21)
        Me.Panel51.TabIndex = 191
        '
        'M15TH
        '
        Me.M15TH.BackColor = System.Drawing.SystemColors.InfoText
        Me.M15TH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.M15TH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M15TH.ForeColor = System.Drawing.Color.Gainsboro
        Me.M15TH.Location = New System.Drawing.Point(3, 3)
        Me.M15TH.Name = "M15TH"
        Me.M15TH.ReadOnly = True
        Me.M15TH.Size = New System.Drawing.Size(33, 13)
        Me.M15TH.TabIndex = 22
        Me.M15TH.TabStop = False
        Me.M15TH.Text = "0000"
        Me.M15TH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(654, 121)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(204, 9)
        Me.Label16.TabIndex = 216
        Me.Label16.Text = " calls in          trans           abandoned   agents    outgoing"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Gray
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.M15WA)
        Me.Panel6.Location = New System.Drawing.Point(564, 130)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(41, 21)
        Me.Panel6.TabIndex = 192
        '
        'M15WA
        '
        Me.M15WA.BackColor = System.Drawing.SystemColors.InfoText
        Me.M15WA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.M15WA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M15WA.ForeColor = System.Drawing.Color.Gainsboro
        Me.M15WA.Location = New System.Drawing.Point(3, 3)
        Me.M15WA.Name = "M15WA"
        Me.M15WA.ReadOnly = True
        Me.M15WA.Size = New System.Drawing.Size(33, 13)
        Me.M15WA.TabIndex = 22
        Me.M15WA.TabStop = False
        Me.M15WA.Text = "0000"
        Me.M15WA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.Gray
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.M15WP)
        Me.Panel31.Location = New System.Drawing.Point(521, 130)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(41, 21)
        Me.Panel31.TabIndex = 192
        '
        'M15WP
        '
        Me.M15WP.BackColor = System.Drawing.SystemColors.InfoText
        Me.M15WP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.M15WP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M15WP.ForeColor = System.Drawing.Color.Gainsboro
        Me.M15WP.Location = New System.Drawing.Point(3, 3)
        Me.M15WP.Name = "M15WP"
        Me.M15WP.ReadOnly = True
        Me.M15WP.Size = New System.Drawing.Size(33, 13)
        Me.M15WP.TabIndex = 22
        Me.M15WP.TabStop = False
        Me.M15WP.Text = "0000"
        Me.M15WP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel991
        '
        Me.Panel991.BackColor = System.Drawing.Color.Gray
        Me.Panel991.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel991.Controls.Add(Me.M15sek)
        Me.Panel991.Location = New System.Drawing.Point(465, 130)
        Me.Panel991.Name = "Panel991"
        Me.Panel991.Size = New System.Drawing.Size(54, 21)
        Me.Panel991.TabIndex = 193
        '
        'M15sek
        '
        Me.M15sek.BackColor = System.Drawing.SystemColors.InfoText
        Me.M15sek.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.M15sek.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M15sek.ForeColor = System.Drawing.Color.Gainsboro
        Me.M15sek.Location = New System.Drawing.Point(3, 3)
        Me.M15sek.Name = "M15sek"
        Me.M15sek.ReadOnly = True
        Me.M15sek.Size = New System.Drawing.Size(46, 13)
        Me.M15sek.TabIndex = 22
        Me.M15sek.TabStop = False
        Me.M15sek.Text = "000000"
        Me.M15sek.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RepFehler
        '
        Me.RepFehler.BackColor = System.Drawing.Color.Transparent
        Me.RepFehler.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepFehler.ForeColor = System.Drawing.Color.LightGray
        Me.RepFehler.Location = New System.Drawing.Point(361, 612)
        Me.RepFehler.Name = "RepFehler"
        Me.RepFehler.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RepFehler.Size = New System.Drawing.Size(34, 15)
        Me.RepFehler.TabIndex = 217
        Me.RepFehler.Text = "0"
        Me.RepFehler.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RepFehler.Visible = False
        '
        'Panel59
        '
        Me.Panel59.BackColor = System.Drawing.Color.DimGray
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel59.Controls.Add(Me.RGR)
        Me.Panel59.Controls.Add(Me.GR02)
        Me.Panel59.Controls.Add(Me.GR01)
        Me.Panel59.Controls.Add(Me.Label25)
        Me.Panel59.Location = New System.Drawing.Point(1033, 28)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(78, 91)
        Me.Panel59.TabIndex = 31
        '
        'RGR
        '
        Me.RGR.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.RGR.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RGR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGR.ForeColor = System.Drawing.Color.Gainsboro
        Me.RGR.Location = New System.Drawing.Point(41, 74)
        Me.RGR.Name = "RGR"
        Me.RGR.ReadOnly = True
        Me.RGR.Size = New System.Drawing.Size(32, 15)
        Me.RGR.TabIndex = 25
        Me.RGR.TabStop = False
        Me.RGR.Text = "00"
        Me.RGR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RGR.Visible = False
        '
        'GR02
        '
        Me.GR02.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.GR02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GR02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GR02.ForeColor = System.Drawing.Color.Gainsboro
        Me.GR02.Location = New System.Drawing.Point(0, 74)
        Me.GR02.Name = "GR02"
        Me.GR02.ReadOnly = True
        Me.GR02.Size = New System.Drawing.Size(32, 15)
        Me.GR02.TabIndex = 24
        Me.GR02.TabStop = False
        Me.GR02.Text = "00"
        Me.GR02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GR02.Visible = False
        '
        'GR01
        '
        Me.GR01.BackColor = System.Drawing.SystemColors.InfoText
        Me.GR01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GR01.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GR01.ForeColor = System.Drawing.Color.White
        Me.GR01.Location = New System.Drawing.Point(3, 19)
        Me.GR01.Name = "GR01"
        Me.GR01.ReadOnly = True
        Me.GR01.Size = New System.Drawing.Size(70, 55)
        Me.GR01.TabIndex = 14
        Me.GR01.TabStop = False
        Me.GR01.Text = "00"
        Me.GR01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(3, 1)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 16)
        Me.Label25.TabIndex = 23
        Me.Label25.Text = "LO + WU"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MasterBuffer
        '
        Me.MasterBuffer.FormattingEnabled = True
        Me.MasterBuffer.Location = New System.Drawing.Point(221, 626)
        Me.MasterBuffer.Name = "MasterBuffer"
        Me.MasterBuffer.Size = New System.Drawing.Size(108, 43)
        Me.MasterBuffer.TabIndex = 222
        Me.MasterBuffer.Visible = False
        '
        'MasterTimer
        '
        Me.MasterTimer.Interval = 20
        '
        'PBXstatus
        '
        Me.PBXstatus.BackColor = System.Drawing.Color.Transparent
        Me.PBXstatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBXstatus.ForeColor = System.Drawing.Color.White
        Me.PBXstatus.Location = New System.Drawing.Point(18, 128)
        Me.PBXstatus.Name = "PBXstatus"
        Me.PBXstatus.Size = New System.Drawing.Size(96, 20)
        Me.PBXstatus.TabIndex = 223
        Me.PBXstatus.Text = "iQM Master"
        Me.PBXstatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PBXstatus.Visible = False
        '
        'MasterArbeitsbuffer
        '
        Me.MasterArbeitsbuffer.FormattingEnabled = True
        Me.MasterArbeitsbuffer.Location = New System.Drawing.Point(99, 626)
        Me.MasterArbeitsbuffer.Name = "MasterArbeitsbuffer"
        Me.MasterArbeitsbuffer.Size = New System.Drawing.Size(108, 43)
        Me.MasterArbeitsbuffer.TabIndex = 224
        Me.MasterArbeitsbuffer.Visible = False
        '
        'WU2ndQ
        '
        Me.WU2ndQ.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.WU2ndQ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.WU2ndQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WU2ndQ.ForeColor = System.Drawing.Color.Gainsboro
        Me.WU2ndQ.Location = New System.Drawing.Point(881, 115)
        Me.WU2ndQ.Name = "WU2ndQ"
        Me.WU2ndQ.ReadOnly = True
        Me.WU2ndQ.Size = New System.Drawing.Size(32, 15)
        Me.WU2ndQ.TabIndex = 25
        Me.WU2ndQ.TabStop = False
        Me.WU2ndQ.Text = "000"
        Me.WU2ndQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.WU2ndQ.Visible = False
        '
        'Panel62
        '
        Me.Panel62.BackColor = System.Drawing.Color.Gray
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel62.Controls.Add(Me.M15AO)
        Me.Panel62.Location = New System.Drawing.Point(808, 130)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(41, 21)
        Me.Panel62.TabIndex = 191
        '
        'M15AO
        '
        Me.M15AO.BackColor = System.Drawing.SystemColors.InfoText
        Me.M15AO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.M15AO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M15AO.ForeColor = System.Drawing.Color.Gainsboro
        Me.M15AO.Location = New System.Drawing.Point(3, 3)
        Me.M15AO.Name = "M15AO"
        Me.M15AO.ReadOnly = True
        Me.M15AO.Size = New System.Drawing.Size(33, 13)
        Me.M15AO.TabIndex = 22
        Me.M15AO.TabStop = False
        Me.M15AO.Text = "0000"
        Me.M15AO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VersionLab
        '
        Me.VersionLab.AutoSize = True
        Me.VersionLab.BackColor = System.Drawing.Color.Transparent
        Me.VersionLab.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VersionLab.ForeColor = System.Drawing.Color.LightGray
        Me.VersionLab.Location = New System.Drawing.Point(527, 648)
        Me.VersionLab.Name = "VersionLab"
        Me.VersionLab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VersionLab.Size = New System.Drawing.Size(0, 15)
        Me.VersionLab.TabIndex = 226
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.mypbx_background
        Me.ClientSize = New System.Drawing.Size(1130, 674)
        Me.Controls.Add(Me.Agport)
        Me.Controls.Add(Me.ClearCamp)
        Me.Controls.Add(Me.VersionLab)
        Me.Controls.Add(Me.Panel62)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.WU2ndQ)
        Me.Controls.Add(Me.MasterArbeitsbuffer)
        Me.Controls.Add(Me.PBXstatus)
        Me.Controls.Add(Me.MasterBuffer)
        Me.Controls.Add(Me.WebbrLDAP)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel59)
        Me.Controls.Add(Me.Achtung)
        Me.Controls.Add(Me.RepFehler)
        Me.Controls.Add(Me.PartialQ)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel84)
        Me.Controls.Add(Me.Panel83)
        Me.Controls.Add(Me.Panel85)
        Me.Controls.Add(Me.Panel82)
        Me.Controls.Add(Me.Panel81)
        Me.Controls.Add(Me.Panel80)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel991)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.AH08)
        Me.Controls.Add(Me.Panel31)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Panel51)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox61)
        Me.Controls.Add(Me.IVRpannel)
        Me.Controls.Add(Me.AGpannel)
        Me.Controls.Add(Me.CFPanel)
        Me.Controls.Add(Me.CFpicture)
        Me.Controls.Add(Me.Help_Aver)
        Me.Controls.Add(Me.Help_Peak)
        Me.Controls.Add(Me.Help_Total)
        Me.Controls.Add(Me.Help_Aban)
        Me.Controls.Add(Me.Help_Calls)
        Me.Controls.Add(Me.Help_WT)
        Me.Controls.Add(Me.PictureBox60)
        Me.Controls.Add(Me.PictureBox59)
        Me.Controls.Add(Me.PictureBox58)
        Me.Controls.Add(Me.PictureBox57)
        Me.Controls.Add(Me.PictureBox56)
        Me.Controls.Add(Me.PictureBox55)
        Me.Controls.Add(Me.Panel98)
        Me.Controls.Add(Me.AH07)
        Me.Controls.Add(Me.AH02)
        Me.Controls.Add(Me.AH03)
        Me.Controls.Add(Me.AH05)
        Me.Controls.Add(Me.AH01)
        Me.Controls.Add(Me.AH04)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.StandbyLabel)
        Me.Controls.Add(Me.StandbyActive)
        Me.Controls.Add(Me.DumpWQ)
        Me.Controls.Add(Me.Panel99)
        Me.Controls.Add(Me.Panel100)
        Me.Controls.Add(Me.Panel97)
        Me.Controls.Add(Me.Label_average)
        Me.Controls.Add(Me.Label_Peak)
        Me.Controls.Add(Me.Panel95)
        Me.Controls.Add(Me.Label_aban)
        Me.Controls.Add(Me.DumpStat)
        Me.Controls.Add(Me.Label_WT)
        Me.Controls.Add(Me.Startup)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Ueberschrift)
        Me.Controls.Add(Me.Label_calls)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.EnterPW)
        Me.Controls.Add(Me.LabPW)
        Me.Controls.Add(Me.JobBuffer)
        Me.Controls.Add(Me.FreiDummy)
        Me.Controls.Add(Me.NoDummy)
        Me.Controls.Add(Me.YesDummy)
        Me.Controls.Add(Me.AgShow)
        Me.Controls.Add(Me.Vorsicht)
        Me.Controls.Add(Me.CloseDummy)
        Me.Controls.Add(Me.TToff)
        Me.Controls.Add(Me.TTDummy)
        Me.Controls.Add(Me.FromResetDummy)
        Me.Controls.Add(Me.LogoffDummy)
        Me.Controls.Add(Me.LogonDummy)
        Me.Controls.Add(Me.MaxDummy)
        Me.Controls.Add(Me.MinDummy)
        Me.Controls.Add(Me.OffDummy)
        Me.Controls.Add(Me.OnDummy)
    End Sub
End Class
