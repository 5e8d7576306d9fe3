<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPilotWeight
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
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.cmd3 = New System.Windows.Forms.Button()
        Me.cmd6 = New System.Windows.Forms.Button()
        Me.cmd9 = New System.Windows.Forms.Button()
        Me.cmd8 = New System.Windows.Forms.Button()
        Me.cmd5 = New System.Windows.Forms.Button()
        Me.cmd2 = New System.Windows.Forms.Button()
        Me.cmd0 = New System.Windows.Forms.Button()
        Me.cmd7 = New System.Windows.Forms.Button()
        Me.cmd4 = New System.Windows.Forms.Button()
        Me.cmd1 = New System.Windows.Forms.Button()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cmdAC = New System.Windows.Forms.Button()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.txtWeight = New System.Windows.Forms.TextBox()
        Me.lblWeightUnits = New System.Windows.Forms.Label()
        Me.lblCurrentAircraft = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmd3
        '
        Me.cmd3.BackColor = System.Drawing.Color.Silver
        Me.cmd3.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmd3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd3.Location = New System.Drawing.Point(154, 181)
        Me.cmd3.Name = "cmd3"
        Me.cmd3.Size = New System.Drawing.Size(55, 40)
        Me.cmd3.TabIndex = 40
        Me.cmd3.Text = "3"
        '
        'cmd6
        '
        Me.cmd6.BackColor = System.Drawing.Color.Silver
        Me.cmd6.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmd6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd6.Location = New System.Drawing.Point(154, 135)
        Me.cmd6.Name = "cmd6"
        Me.cmd6.Size = New System.Drawing.Size(55, 40)
        Me.cmd6.TabIndex = 39
        Me.cmd6.Text = "6"
        '
        'cmd9
        '
        Me.cmd9.BackColor = System.Drawing.Color.Silver
        Me.cmd9.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmd9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd9.Location = New System.Drawing.Point(154, 89)
        Me.cmd9.Name = "cmd9"
        Me.cmd9.Size = New System.Drawing.Size(55, 40)
        Me.cmd9.TabIndex = 38
        Me.cmd9.Text = "9"
        '
        'cmd8
        '
        Me.cmd8.BackColor = System.Drawing.Color.Silver
        Me.cmd8.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmd8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd8.Location = New System.Drawing.Point(92, 89)
        Me.cmd8.Name = "cmd8"
        Me.cmd8.Size = New System.Drawing.Size(55, 40)
        Me.cmd8.TabIndex = 37
        Me.cmd8.Text = "8"
        '
        'cmd5
        '
        Me.cmd5.BackColor = System.Drawing.Color.Silver
        Me.cmd5.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmd5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd5.Location = New System.Drawing.Point(92, 135)
        Me.cmd5.Name = "cmd5"
        Me.cmd5.Size = New System.Drawing.Size(55, 40)
        Me.cmd5.TabIndex = 36
        Me.cmd5.Text = "5"
        '
        'cmd2
        '
        Me.cmd2.BackColor = System.Drawing.Color.Silver
        Me.cmd2.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmd2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd2.Location = New System.Drawing.Point(92, 181)
        Me.cmd2.Name = "cmd2"
        Me.cmd2.Size = New System.Drawing.Size(55, 40)
        Me.cmd2.TabIndex = 35
        Me.cmd2.Text = "2"
        '
        'cmd0
        '
        Me.cmd0.BackColor = System.Drawing.Color.Silver
        Me.cmd0.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmd0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd0.Location = New System.Drawing.Point(31, 227)
        Me.cmd0.Name = "cmd0"
        Me.cmd0.Size = New System.Drawing.Size(55, 40)
        Me.cmd0.TabIndex = 34
        Me.cmd0.Text = "0"
        '
        'cmd7
        '
        Me.cmd7.BackColor = System.Drawing.Color.Silver
        Me.cmd7.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmd7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd7.Location = New System.Drawing.Point(31, 89)
        Me.cmd7.Name = "cmd7"
        Me.cmd7.Size = New System.Drawing.Size(55, 40)
        Me.cmd7.TabIndex = 33
        Me.cmd7.Text = "7"
        '
        'cmd4
        '
        Me.cmd4.BackColor = System.Drawing.Color.Silver
        Me.cmd4.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmd4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd4.Location = New System.Drawing.Point(31, 135)
        Me.cmd4.Name = "cmd4"
        Me.cmd4.Size = New System.Drawing.Size(55, 40)
        Me.cmd4.TabIndex = 32
        Me.cmd4.Text = "4"
        '
        'cmd1
        '
        Me.cmd1.BackColor = System.Drawing.Color.Silver
        Me.cmd1.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmd1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd1.Location = New System.Drawing.Point(31, 181)
        Me.cmd1.Name = "cmd1"
        Me.cmd1.Size = New System.Drawing.Size(55, 40)
        Me.cmd1.TabIndex = 31
        Me.cmd1.Text = "1"
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.Color.Lime
        Me.cmdNext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdNext.Location = New System.Drawing.Point(154, 227)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(55, 40)
        Me.cmdNext.TabIndex = 30
        Me.cmdNext.Text = "Next >"
        '
        'cmdAC
        '
        Me.cmdAC.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdAC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdAC.Location = New System.Drawing.Point(92, 227)
        Me.cmdAC.Name = "cmdAC"
        Me.cmdAC.Size = New System.Drawing.Size(55, 40)
        Me.cmdAC.TabIndex = 28
        Me.cmdAC.Text = "Clear"
        '
        'lblHeader
        '
        Me.lblHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHeader.Location = New System.Drawing.Point(14, 1)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(212, 22)
        Me.lblHeader.Text = "Enter the pilot(s) weight"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtWeight
        '
        Me.txtWeight.BackColor = System.Drawing.Color.LightGreen
        Me.txtWeight.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtWeight.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtWeight.Location = New System.Drawing.Point(92, 40)
        Me.txtWeight.MaxLength = 3
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.Size = New System.Drawing.Size(55, 29)
        Me.txtWeight.TabIndex = 45
        '
        'lblWeightUnits
        '
        Me.lblWeightUnits.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.lblWeightUnits.ForeColor = System.Drawing.Color.Blue
        Me.lblWeightUnits.Location = New System.Drawing.Point(150, 44)
        Me.lblWeightUnits.Name = "lblWeightUnits"
        Me.lblWeightUnits.Size = New System.Drawing.Size(41, 29)
        '
        'lblCurrentAircraft
        '
        Me.lblCurrentAircraft.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCurrentAircraft.Location = New System.Drawing.Point(3, 272)
        Me.lblCurrentAircraft.Name = "lblCurrentAircraft"
        Me.lblCurrentAircraft.Size = New System.Drawing.Size(234, 20)
        Me.lblCurrentAircraft.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmPilotWeight
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblCurrentAircraft)
        Me.Controls.Add(Me.lblWeightUnits)
        Me.Controls.Add(Me.txtWeight)
        Me.Controls.Add(Me.lblHeader)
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
        Me.Name = "frmPilotWeight"
        Me.Text = "Pilot weight"
        Me.ResumeLayout(False)

    End Sub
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
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents txtWeight As System.Windows.Forms.TextBox
    Friend WithEvents lblWeightUnits As System.Windows.Forms.Label
    Friend WithEvents lblCurrentAircraft As System.Windows.Forms.Label
End Class
