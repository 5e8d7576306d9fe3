<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAW139PerfResults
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
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.lblOSFinalWeight = New System.Windows.Forms.Label
        Me.lblOSACZFW = New System.Windows.Forms.Label
        Me.lblOSDISPLOAD = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblOSQFE = New System.Windows.Forms.Label
        Me.lblOSPAlt = New System.Windows.Forms.Label
        Me.lblOSTemp = New System.Windows.Forms.Label
        Me.lblOSWindSpeed = New System.Windows.Forms.Label
        Me.lblWarning = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.cmdReEnter = New System.Windows.Forms.Button
        Me.cmdAnother = New System.Windows.Forms.Button
        Me.cmdQuit = New System.Windows.Forms.Button
        Me.cmdRestart = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblOSFinalWeight
        '
        Me.lblOSFinalWeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOSFinalWeight.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblOSFinalWeight.Location = New System.Drawing.Point(2, 27)
        Me.lblOSFinalWeight.Name = "lblOSFinalWeight"
        Me.lblOSFinalWeight.Size = New System.Drawing.Size(60, 20)
        Me.lblOSFinalWeight.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblOSACZFW
        '
        Me.lblOSACZFW.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOSACZFW.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblOSACZFW.Location = New System.Drawing.Point(2, 52)
        Me.lblOSACZFW.Name = "lblOSACZFW"
        Me.lblOSACZFW.Size = New System.Drawing.Size(60, 20)
        Me.lblOSACZFW.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblOSDISPLOAD
        '
        Me.lblOSDISPLOAD.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOSDISPLOAD.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblOSDISPLOAD.Location = New System.Drawing.Point(2, 77)
        Me.lblOSDISPLOAD.Name = "lblOSDISPLOAD"
        Me.lblOSDISPLOAD.Size = New System.Drawing.Size(60, 20)
        Me.lblOSDISPLOAD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(2, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 18)
        Me.Label7.Text = "Results"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(23, 125)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 19)
        Me.Label9.Text = "MTOW/RLW"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(23, 175)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 19)
        Me.Label10.Text = "Disp load"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(23, 150)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(92, 19)
        Me.Label11.Text = "Zero fuel wt"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.lblOSFinalWeight)
        Me.Panel1.Controls.Add(Me.lblOSACZFW)
        Me.Panel1.Controls.Add(Me.lblOSDISPLOAD)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Location = New System.Drawing.Point(121, 94)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(65, 102)
        '
        'lblOSQFE
        '
        Me.lblOSQFE.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOSQFE.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblOSQFE.Location = New System.Drawing.Point(167, 3)
        Me.lblOSQFE.Name = "lblOSQFE"
        Me.lblOSQFE.Size = New System.Drawing.Size(50, 16)
        Me.lblOSQFE.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblOSPAlt
        '
        Me.lblOSPAlt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOSPAlt.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblOSPAlt.Location = New System.Drawing.Point(167, 23)
        Me.lblOSPAlt.Name = "lblOSPAlt"
        Me.lblOSPAlt.Size = New System.Drawing.Size(50, 16)
        Me.lblOSPAlt.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblOSTemp
        '
        Me.lblOSTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOSTemp.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblOSTemp.Location = New System.Drawing.Point(167, 43)
        Me.lblOSTemp.Name = "lblOSTemp"
        Me.lblOSTemp.Size = New System.Drawing.Size(50, 16)
        Me.lblOSTemp.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblOSWindSpeed
        '
        Me.lblOSWindSpeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOSWindSpeed.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblOSWindSpeed.Location = New System.Drawing.Point(167, 63)
        Me.lblOSWindSpeed.Name = "lblOSWindSpeed"
        Me.lblOSWindSpeed.Size = New System.Drawing.Size(50, 16)
        Me.lblOSWindSpeed.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWarning
        '
        Me.lblWarning.BackColor = System.Drawing.Color.White
        Me.lblWarning.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblWarning.ForeColor = System.Drawing.Color.Red
        Me.lblWarning.Location = New System.Drawing.Point(7, 201)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(226, 51)
        Me.lblWarning.Text = "The above figures come from the ""Weight-Altitude-Temperature Off-shore Helicdeck " & _
            "Procedure"" table and do not consider drop-down values."
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label19.Location = New System.Drawing.Point(5, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(151, 18)
        Me.Label19.Text = "Platform QFE"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label21.Location = New System.Drawing.Point(5, 63)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(151, 18)
        Me.Label21.Text = "Actual Wind Speed"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label22.Location = New System.Drawing.Point(5, 43)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(151, 18)
        Me.Label22.Text = "Temperature"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label23.Location = New System.Drawing.Point(5, 23)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(151, 18)
        Me.Label23.Text = "Pressure Altitude"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdReEnter
        '
        Me.cmdReEnter.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdReEnter.ForeColor = System.Drawing.Color.Blue
        Me.cmdReEnter.Location = New System.Drawing.Point(170, 255)
        Me.cmdReEnter.Name = "cmdReEnter"
        Me.cmdReEnter.Size = New System.Drawing.Size(63, 35)
        Me.cmdReEnter.TabIndex = 64
        Me.cmdReEnter.Text = "Re-enter"
        '
        'cmdAnother
        '
        Me.cmdAnother.BackColor = System.Drawing.Color.Lime
        Me.cmdAnother.ForeColor = System.Drawing.Color.Maroon
        Me.cmdAnother.Location = New System.Drawing.Point(97, 255)
        Me.cmdAnother.Name = "cmdAnother"
        Me.cmdAnother.Size = New System.Drawing.Size(63, 35)
        Me.cmdAnother.TabIndex = 63
        Me.cmdAnother.Text = "Another"
        '
        'cmdQuit
        '
        Me.cmdQuit.BackColor = System.Drawing.Color.Red
        Me.cmdQuit.ForeColor = System.Drawing.Color.White
        Me.cmdQuit.Location = New System.Drawing.Point(7, 255)
        Me.cmdQuit.Name = "cmdQuit"
        Me.cmdQuit.Size = New System.Drawing.Size(35, 35)
        Me.cmdQuit.TabIndex = 62
        Me.cmdQuit.Text = "Quit"
        '
        'cmdRestart
        '
        Me.cmdRestart.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdRestart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdRestart.Location = New System.Drawing.Point(52, 255)
        Me.cmdRestart.Name = "cmdRestart"
        Me.cmdRestart.Size = New System.Drawing.Size(35, 35)
        Me.cmdRestart.TabIndex = 61
        Me.cmdRestart.Text = "RST"
        '
        'frmAW139PerfResults
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.Controls.Add(Me.cmdReEnter)
        Me.Controls.Add(Me.cmdAnother)
        Me.Controls.Add(Me.cmdQuit)
        Me.Controls.Add(Me.cmdRestart)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.lblOSWindSpeed)
        Me.Controls.Add(Me.lblOSTemp)
        Me.Controls.Add(Me.lblOSPAlt)
        Me.Controls.Add(Me.lblOSQFE)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Name = "frmAW139PerfResults"
        Me.Text = "AW139 Perf Results"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblOSFinalWeight As System.Windows.Forms.Label
    Friend WithEvents lblOSACZFW As System.Windows.Forms.Label
    Friend WithEvents lblOSDISPLOAD As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblOSQFE As System.Windows.Forms.Label
    Friend WithEvents lblOSPAlt As System.Windows.Forms.Label
    Friend WithEvents lblOSTemp As System.Windows.Forms.Label
    Friend WithEvents lblOSWindSpeed As System.Windows.Forms.Label
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmdReEnter As System.Windows.Forms.Button
    Friend WithEvents cmdAnother As System.Windows.Forms.Button
    Friend WithEvents cmdQuit As System.Windows.Forms.Button
    Friend WithEvents cmdRestart As System.Windows.Forms.Button
End Class
