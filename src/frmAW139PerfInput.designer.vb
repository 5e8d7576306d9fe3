<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAW139PerfInput
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.Label1 = New System.Windows.Forms.Label
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel(Me.components)
        Me.cmd3 = New System.Windows.Forms.Button
        Me.cmd6 = New System.Windows.Forms.Button
        Me.cmd9 = New System.Windows.Forms.Button
        Me.cmd8 = New System.Windows.Forms.Button
        Me.cmd5 = New System.Windows.Forms.Button
        Me.cmd2 = New System.Windows.Forms.Button
        Me.cmd0 = New System.Windows.Forms.Button
        Me.cmd7 = New System.Windows.Forms.Button
        Me.cmd4 = New System.Windows.Forms.Button
        Me.cmd1 = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.cmdAC = New System.Windows.Forms.Button
        Me.txtOSWindSpeed = New System.Windows.Forms.TextBox
        Me.txtOSQFE = New System.Windows.Forms.TextBox
        Me.clrWindSpeed = New System.Windows.Forms.Button
        Me.clrQFE = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtOSTemp = New System.Windows.Forms.NumericUpDown
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(14, -1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(212, 16)
        Me.Label1.Text = "Complete all of these boxes."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmd3
        '
        Me.cmd3.BackColor = System.Drawing.Color.Silver
        Me.cmd3.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmd3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd3.Location = New System.Drawing.Point(154, 206)
        Me.cmd3.Name = "cmd3"
        Me.cmd3.Size = New System.Drawing.Size(55, 40)
        Me.cmd3.TabIndex = 38
        Me.cmd3.Text = "3"
        '
        'cmd6
        '
        Me.cmd6.BackColor = System.Drawing.Color.Silver
        Me.cmd6.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmd6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd6.Location = New System.Drawing.Point(154, 160)
        Me.cmd6.Name = "cmd6"
        Me.cmd6.Size = New System.Drawing.Size(55, 40)
        Me.cmd6.TabIndex = 37
        Me.cmd6.Text = "6"
        '
        'cmd9
        '
        Me.cmd9.BackColor = System.Drawing.Color.Silver
        Me.cmd9.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmd9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd9.Location = New System.Drawing.Point(154, 114)
        Me.cmd9.Name = "cmd9"
        Me.cmd9.Size = New System.Drawing.Size(55, 40)
        Me.cmd9.TabIndex = 36
        Me.cmd9.Text = "9"
        '
        'cmd8
        '
        Me.cmd8.BackColor = System.Drawing.Color.Silver
        Me.cmd8.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmd8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd8.Location = New System.Drawing.Point(93, 114)
        Me.cmd8.Name = "cmd8"
        Me.cmd8.Size = New System.Drawing.Size(55, 40)
        Me.cmd8.TabIndex = 35
        Me.cmd8.Text = "8"
        '
        'cmd5
        '
        Me.cmd5.BackColor = System.Drawing.Color.Silver
        Me.cmd5.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmd5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd5.Location = New System.Drawing.Point(93, 160)
        Me.cmd5.Name = "cmd5"
        Me.cmd5.Size = New System.Drawing.Size(55, 40)
        Me.cmd5.TabIndex = 34
        Me.cmd5.Text = "5"
        '
        'cmd2
        '
        Me.cmd2.BackColor = System.Drawing.Color.Silver
        Me.cmd2.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmd2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd2.Location = New System.Drawing.Point(94, 206)
        Me.cmd2.Name = "cmd2"
        Me.cmd2.Size = New System.Drawing.Size(55, 40)
        Me.cmd2.TabIndex = 33
        Me.cmd2.Text = "2"
        '
        'cmd0
        '
        Me.cmd0.BackColor = System.Drawing.Color.Silver
        Me.cmd0.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmd0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd0.Location = New System.Drawing.Point(33, 252)
        Me.cmd0.Name = "cmd0"
        Me.cmd0.Size = New System.Drawing.Size(55, 40)
        Me.cmd0.TabIndex = 32
        Me.cmd0.Text = "0"
        '
        'cmd7
        '
        Me.cmd7.BackColor = System.Drawing.Color.Silver
        Me.cmd7.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmd7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd7.Location = New System.Drawing.Point(32, 114)
        Me.cmd7.Name = "cmd7"
        Me.cmd7.Size = New System.Drawing.Size(55, 40)
        Me.cmd7.TabIndex = 31
        Me.cmd7.Text = "7"
        '
        'cmd4
        '
        Me.cmd4.BackColor = System.Drawing.Color.Silver
        Me.cmd4.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmd4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd4.Location = New System.Drawing.Point(32, 160)
        Me.cmd4.Name = "cmd4"
        Me.cmd4.Size = New System.Drawing.Size(55, 40)
        Me.cmd4.TabIndex = 30
        Me.cmd4.Text = "4"
        '
        'cmd1
        '
        Me.cmd1.BackColor = System.Drawing.Color.Silver
        Me.cmd1.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmd1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd1.Location = New System.Drawing.Point(32, 206)
        Me.cmd1.Name = "cmd1"
        Me.cmd1.Size = New System.Drawing.Size(55, 40)
        Me.cmd1.TabIndex = 29
        Me.cmd1.Text = "1"
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.Color.Lime
        Me.cmdNext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdNext.Location = New System.Drawing.Point(154, 252)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(55, 40)
        Me.cmdNext.TabIndex = 28
        Me.cmdNext.Text = "Next >"
        '
        'cmdAC
        '
        Me.cmdAC.BackColor = System.Drawing.Color.Lime
        Me.cmdAC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdAC.Location = New System.Drawing.Point(94, 252)
        Me.cmdAC.Name = "cmdAC"
        Me.cmdAC.Size = New System.Drawing.Size(55, 40)
        Me.cmdAC.TabIndex = 27
        Me.cmdAC.Text = "< Back"
        '
        'txtOSWindSpeed
        '
        Me.txtOSWindSpeed.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtOSWindSpeed.Location = New System.Drawing.Point(139, 4)
        Me.txtOSWindSpeed.MaxLength = 2
        Me.txtOSWindSpeed.Name = "txtOSWindSpeed"
        Me.txtOSWindSpeed.Size = New System.Drawing.Size(56, 29)
        Me.txtOSWindSpeed.TabIndex = 0
        '
        'txtOSQFE
        '
        Me.txtOSQFE.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtOSQFE.Location = New System.Drawing.Point(139, 64)
        Me.txtOSQFE.MaxLength = 4
        Me.txtOSQFE.Name = "txtOSQFE"
        Me.txtOSQFE.Size = New System.Drawing.Size(56, 29)
        Me.txtOSQFE.TabIndex = 2
        '
        'clrWindSpeed
        '
        Me.clrWindSpeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.clrWindSpeed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.clrWindSpeed.Location = New System.Drawing.Point(201, 4)
        Me.clrWindSpeed.Name = "clrWindSpeed"
        Me.clrWindSpeed.Size = New System.Drawing.Size(30, 28)
        Me.clrWindSpeed.TabIndex = 3
        Me.clrWindSpeed.Text = "CLR"
        '
        'clrQFE
        '
        Me.clrQFE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.clrQFE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.clrQFE.Location = New System.Drawing.Point(201, 64)
        Me.clrQFE.Name = "clrQFE"
        Me.clrQFE.Size = New System.Drawing.Size(30, 28)
        Me.clrQFE.TabIndex = 4
        Me.clrQFE.Text = "CLR"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(4, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(129, 25)
        Me.Label2.Text = "Actual wind speed:"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(4, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 25)
        Me.Label3.Text = "Temp at platform(°C):"
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(4, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(129, 25)
        Me.Label4.Text = "Platform QFE:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.txtOSTemp)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.clrQFE)
        Me.Panel1.Controls.Add(Me.clrWindSpeed)
        Me.Panel1.Controls.Add(Me.txtOSQFE)
        Me.Panel1.Controls.Add(Me.txtOSWindSpeed)
        Me.Panel1.Location = New System.Drawing.Point(3, 15)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(234, 96)
        '
        'txtOSTemp
        '
        Me.txtOSTemp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.txtOSTemp.Location = New System.Drawing.Point(139, 36)
        Me.txtOSTemp.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.txtOSTemp.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.txtOSTemp.Name = "txtOSTemp"
        Me.txtOSTemp.Size = New System.Drawing.Size(56, 27)
        Me.txtOSTemp.TabIndex = 41
        '
        'frmAW139PerfInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmd3)
        Me.Controls.Add(Me.cmd6)
        Me.Controls.Add(Me.cmd9)
        Me.Controls.Add(Me.cmd8)
        Me.Controls.Add(Me.cmd5)
        Me.Controls.Add(Me.cmd2)
        Me.Controls.Add(Me.cmd0)
        Me.Controls.Add(Me.cmd7)
        Me.Controls.Add(Me.cmd4)
        Me.Controls.Add(Me.cmd1)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdAC)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmAW139PerfInput"
        Me.Text = "AW139 performance"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents cmd3 As System.Windows.Forms.Button
    Friend WithEvents cmd6 As System.Windows.Forms.Button
    Friend WithEvents cmd9 As System.Windows.Forms.Button
    Friend WithEvents cmd8 As System.Windows.Forms.Button
    Friend WithEvents cmd5 As System.Windows.Forms.Button
    Friend WithEvents cmd2 As System.Windows.Forms.Button
    Friend WithEvents cmd0 As System.Windows.Forms.Button
    Friend WithEvents cmd7 As System.Windows.Forms.Button
    Friend WithEvents cmd4 As System.Windows.Forms.Button
    Friend WithEvents cmd1 As System.Windows.Forms.Button
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdAC As System.Windows.Forms.Button
    Friend WithEvents txtOSWindSpeed As System.Windows.Forms.TextBox
    Friend WithEvents txtOSQFE As System.Windows.Forms.TextBox
    Friend WithEvents clrWindSpeed As System.Windows.Forms.Button
    Friend WithEvents clrQFE As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtOSTemp As System.Windows.Forms.NumericUpDown

End Class
