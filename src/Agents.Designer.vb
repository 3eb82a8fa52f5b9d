<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Agents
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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.QMexit = New System.Windows.Forms.Button
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TC01S = New System.Windows.Forms.TextBox
        Me.TC01M = New System.Windows.Forms.TextBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.CW01 = New System.Windows.Forms.TextBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.CA01 = New System.Windows.Forms.TextBox
        Me.Panel82 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.AGxx = New System.Windows.Forms.TextBox
        Me.AG03 = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Ueberschrift = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel82.SuspendLayout()
        Me.SuspendLayout()
        '
        'QMexit
        '
        Me.QMexit.BackColor = System.Drawing.SystemColors.ControlLight
        Me.QMexit.BackgroundImage = My.Resources.Resources.Aufgeben_04
        Me.QMexit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.QMexit.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QMexit.ForeColor = System.Drawing.Color.Black
        Me.QMexit.Location = New System.Drawing.Point(636, 9)
        Me.QMexit.Name = "QMexit"
        Me.QMexit.Size = New System.Drawing.Size(21, 21)
        Me.QMexit.TabIndex = 121
        Me.QMexit.UseVisualStyleBackColor = False
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.SystemColors.InfoText
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView1.ForeColor = System.Drawing.Color.White
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(12, 133)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(645, 67)
        Me.ListView1.TabIndex = 123
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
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
        Me.Panel1.Location = New System.Drawing.Point(135, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Panel1.Size = New System.Drawing.Size(183, 91)
        Me.Panel1.TabIndex = 124
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(13, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(154, 19)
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
        Me.Label1.Location = New System.Drawing.Point(6, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 7)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "TC01"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.OrangeRed
        Me.TextBox5.Location = New System.Drawing.Point(76, 19)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(28, 55)
        Me.TextBox5.TabIndex = 15
        Me.TextBox5.TabStop = False
        Me.TextBox5.Text = ":"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TC01S
        '
        Me.TC01S.BackColor = System.Drawing.SystemColors.InfoText
        Me.TC01S.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TC01S.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TC01S.ForeColor = System.Drawing.Color.OrangeRed
        Me.TC01S.Location = New System.Drawing.Point(97, 19)
        Me.TC01S.Name = "TC01S"
        Me.TC01S.ReadOnly = True
        Me.TC01S.Size = New System.Drawing.Size(70, 55)
        Me.TC01S.TabIndex = 16
        Me.TC01S.TabStop = False
        Me.TC01S.Text = "00"
        Me.TC01S.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TC01M
        '
        Me.TC01M.BackColor = System.Drawing.SystemColors.InfoText
        Me.TC01M.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TC01M.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TC01M.ForeColor = System.Drawing.Color.OrangeRed
        Me.TC01M.Location = New System.Drawing.Point(14, 19)
        Me.TC01M.Name = "TC01M"
        Me.TC01M.ReadOnly = True
        Me.TC01M.Size = New System.Drawing.Size(70, 55)
        Me.TC01M.TabIndex = 14
        Me.TC01M.TabStop = False
        Me.TC01M.Text = "00"
        Me.TC01M.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DimGray
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.CW01)
        Me.Panel4.Location = New System.Drawing.Point(349, 36)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(88, 91)
        Me.Panel4.TabIndex = 125
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(8, -1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 21)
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
        Me.Label11.Location = New System.Drawing.Point(6, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 7)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "CW01"
        '
        'CW01
        '
        Me.CW01.BackColor = System.Drawing.SystemColors.InfoText
        Me.CW01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CW01.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CW01.ForeColor = System.Drawing.Color.OrangeRed
        Me.CW01.Location = New System.Drawing.Point(8, 19)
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
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Controls.Add(Me.CA01)
        Me.Panel5.Location = New System.Drawing.Point(569, 36)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(88, 91)
        Me.Panel5.TabIndex = 126
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(5, 0)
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
        Me.Label13.Location = New System.Drawing.Point(6, 80)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 7)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "CA01"
        '
        'CA01
        '
        Me.CA01.BackColor = System.Drawing.SystemColors.InfoText
        Me.CA01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CA01.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CA01.ForeColor = System.Drawing.Color.OrangeRed
        Me.CA01.Location = New System.Drawing.Point(8, 19)
        Me.CA01.Name = "CA01"
        Me.CA01.ReadOnly = True
        Me.CA01.Size = New System.Drawing.Size(70, 55)
        Me.CA01.TabIndex = 14
        Me.CA01.TabStop = False
        Me.CA01.Text = "00"
        Me.CA01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel82
        '
        Me.Panel82.BackColor = System.Drawing.Color.DimGray
        Me.Panel82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel82.Controls.Add(Me.Label3)
        Me.Panel82.Controls.Add(Me.AGxx)
        Me.Panel82.Location = New System.Drawing.Point(12, 36)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(88, 91)
        Me.Panel82.TabIndex = 127
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(3, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 7)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "AG03"
        '
        'AGxx
        '
        Me.AGxx.BackColor = System.Drawing.SystemColors.InfoText
        Me.AGxx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AGxx.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AGxx.ForeColor = System.Drawing.Color.OrangeRed
        Me.AGxx.Location = New System.Drawing.Point(8, 19)
        Me.AGxx.Name = "AGxx"
        Me.AGxx.ReadOnly = True
        Me.AGxx.Size = New System.Drawing.Size(70, 55)
        Me.AGxx.TabIndex = 24
        Me.AGxx.TabStop = False
        Me.AGxx.Text = "00"
        Me.AGxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AGxx.WordWrap = False
        '
        'AG03
        '
        Me.AG03.Location = New System.Drawing.Point(0, 0)
        Me.AG03.Name = "AG03"
        Me.AG03.Size = New System.Drawing.Size(100, 20)
        Me.AG03.TabIndex = 0
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.White
        Me.Label87.Location = New System.Drawing.Point(8, 1)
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
        Me.Label88.Location = New System.Drawing.Point(6, 80)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(22, 7)
        Me.Label88.TabIndex = 22
        Me.Label88.Text = "AG03"
        '
        'Ueberschrift
        '
        Me.Ueberschrift.BackColor = System.Drawing.Color.Transparent
        Me.Ueberschrift.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ueberschrift.ForeColor = System.Drawing.Color.White
        Me.Ueberschrift.Location = New System.Drawing.Point(9, 3)
        Me.Ueberschrift.Name = "Ueberschrift"
        Me.Ueberschrift.Size = New System.Drawing.Size(621, 30)
        Me.Ueberschrift.TabIndex = 185
        Me.Ueberschrift.Text = "Agents"
        Me.Ueberschrift.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Agents
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.mypbx_background
        Me.ClientSize = New System.Drawing.Size(669, 212)
        Me.ControlBox = False
        Me.Controls.Add(Me.Ueberschrift)
        Me.Controls.Add(Me.Panel82)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.QMexit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Agents"
        Me.Text = "Agents"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel82.ResumeLayout(False)
        Me.Panel82.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents QMexit As System.Windows.Forms.Button
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TC01S As System.Windows.Forms.TextBox
    Friend WithEvents TC01M As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CW01 As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CA01 As System.Windows.Forms.TextBox
    Friend WithEvents Panel82 As System.Windows.Forms.Panel
    Friend WithEvents AG03 As System.Windows.Forms.TextBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Ueberschrift As System.Windows.Forms.Label
    Friend WithEvents AGxx As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
