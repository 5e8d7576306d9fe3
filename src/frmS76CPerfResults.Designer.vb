<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmS76CPerfResults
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
        Me.lblHOGE5DISPLOAD = New System.Windows.Forms.Label()
        Me.lblHOGE5FinalWeight = New System.Windows.Forms.Label()
        Me.lblHOGE5ACZFW = New System.Windows.Forms.Label()
        Me.lblOSFinalWeight = New System.Windows.Forms.Label()
        Me.lblOSACZFW = New System.Windows.Forms.Label()
        Me.lblOSDISPLOAD = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblOSQFE = New System.Windows.Forms.Label()
        Me.lblOSPAlt = New System.Windows.Forms.Label()
        Me.lblOSTemp = New System.Windows.Forms.Label()
        Me.lblOSWindSpeed = New System.Windows.Forms.Label()
        Me.lblOSFactoredWindSpeed = New System.Windows.Forms.Label()
        Me.lblLowWind = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmdReEnter = New System.Windows.Forms.Button()
        Me.cmdAnother = New System.Windows.Forms.Button()
        Me.cmdQuit = New System.Windows.Forms.Button()
        Me.cmdRestart = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblHOGE5DISPLOAD
        '
        Me.lblHOGE5DISPLOAD.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblHOGE5DISPLOAD.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblHOGE5DISPLOAD.Location = New System.Drawing.Point(2, 94)
        Me.lblHOGE5DISPLOAD.Name = "lblHOGE5DISPLOAD"
        Me.lblHOGE5DISPLOAD.Size = New System.Drawing.Size(60, 20)
        Me.lblHOGE5DISPLOAD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblHOGE5FinalWeight
        '
        Me.lblHOGE5FinalWeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblHOGE5FinalWeight.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblHOGE5FinalWeight.Location = New System.Drawing.Point(2, 44)
        Me.lblHOGE5FinalWeight.Name = "lblHOGE5FinalWeight"
        Me.lblHOGE5FinalWeight.Size = New System.Drawing.Size(60, 20)
        Me.lblHOGE5FinalWeight.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblHOGE5ACZFW
        '
        Me.lblHOGE5ACZFW.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblHOGE5ACZFW.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblHOGE5ACZFW.Location = New System.Drawing.Point(2, 69)
        Me.lblHOGE5ACZFW.Name = "lblHOGE5ACZFW"
        Me.lblHOGE5ACZFW.Size = New System.Drawing.Size(60, 20)
        Me.lblHOGE5ACZFW.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblOSFinalWeight
        '
        Me.lblOSFinalWeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOSFinalWeight.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblOSFinalWeight.Location = New System.Drawing.Point(2, 44)
        Me.lblOSFinalWeight.Name = "lblOSFinalWeight"
        Me.lblOSFinalWeight.Size = New System.Drawing.Size(60, 20)
        Me.lblOSFinalWeight.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblOSACZFW
        '
        Me.lblOSACZFW.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOSACZFW.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblOSACZFW.Location = New System.Drawing.Point(2, 69)
        Me.lblOSACZFW.Name = "lblOSACZFW"
        Me.lblOSACZFW.Size = New System.Drawing.Size(60, 20)
        Me.lblOSACZFW.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblOSDISPLOAD
        '
        Me.lblOSDISPLOAD.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOSDISPLOAD.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblOSDISPLOAD.Location = New System.Drawing.Point(2, 94)
        Me.lblOSDISPLOAD.Name = "lblOSDISPLOAD"
        Me.lblOSDISPLOAD.Size = New System.Drawing.Size(60, 20)
        Me.lblOSDISPLOAD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(2, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 35)
        Me.Label7.Text = "16D and above"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(2, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 35)
        Me.Label8.Text = "15D using 5% HOGE"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(-7, 148)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 19)
        Me.Label9.Text = "MTOW/RLW"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(-7, 198)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 19)
        Me.Label10.Text = "Disp load"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(-7, 173)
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
        Me.Panel1.Location = New System.Drawing.Point(91, 103)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(65, 116)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.lblHOGE5DISPLOAD)
        Me.Panel2.Controls.Add(Me.lblHOGE5FinalWeight)
        Me.Panel2.Controls.Add(Me.lblHOGE5ACZFW)
        Me.Panel2.Location = New System.Drawing.Point(167, 103)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(65, 116)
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
        'lblOSFactoredWindSpeed
        '
        Me.lblOSFactoredWindSpeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOSFactoredWindSpeed.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblOSFactoredWindSpeed.Location = New System.Drawing.Point(167, 83)
        Me.lblOSFactoredWindSpeed.Name = "lblOSFactoredWindSpeed"
        Me.lblOSFactoredWindSpeed.Size = New System.Drawing.Size(50, 16)
        Me.lblOSFactoredWindSpeed.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLowWind
        '
        Me.lblLowWind.BackColor = System.Drawing.Color.Red
        Me.lblLowWind.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblLowWind.ForeColor = System.Drawing.Color.White
        Me.lblLowWind.Location = New System.Drawing.Point(7, 223)
        Me.lblLowWind.Name = "lblLowWind"
        Me.lblLowWind.Size = New System.Drawing.Size(226, 27)
        Me.lblLowWind.Text = "A 300 lbs reduction has been applied to MTOW/RLW due to wind below 10 kts."
        Me.lblLowWind.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label20.Location = New System.Drawing.Point(5, 83)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(151, 18)
        Me.Label20.Text = "Factored Wind Speed"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label12.Location = New System.Drawing.Point(7, 109)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 31)
        Me.Label12.Text = "Anti-icing and snow mats off"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmS76CPerfResults
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cmdReEnter)
        Me.Controls.Add(Me.cmdAnother)
        Me.Controls.Add(Me.cmdQuit)
        Me.Controls.Add(Me.cmdRestart)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.lblLowWind)
        Me.Controls.Add(Me.lblOSFactoredWindSpeed)
        Me.Controls.Add(Me.lblOSWindSpeed)
        Me.Controls.Add(Me.lblOSTemp)
        Me.Controls.Add(Me.lblOSPAlt)
        Me.Controls.Add(Me.lblOSQFE)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Name = "frmS76CPerfResults"
        Me.Text = "S76C Perf Results"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblHOGE5DISPLOAD As System.Windows.Forms.Label
    Friend WithEvents lblHOGE5FinalWeight As System.Windows.Forms.Label
    Friend WithEvents lblHOGE5ACZFW As System.Windows.Forms.Label
    Friend WithEvents lblOSFinalWeight As System.Windows.Forms.Label
    Friend WithEvents lblOSACZFW As System.Windows.Forms.Label
    Friend WithEvents lblOSDISPLOAD As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblOSQFE As System.Windows.Forms.Label
    Friend WithEvents lblOSPAlt As System.Windows.Forms.Label
    Friend WithEvents lblOSTemp As System.Windows.Forms.Label
    Friend WithEvents lblOSWindSpeed As System.Windows.Forms.Label
    Friend WithEvents lblOSFactoredWindSpeed As System.Windows.Forms.Label
    Friend WithEvents lblLowWind As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmdReEnter As System.Windows.Forms.Button
    Friend WithEvents cmdAnother As System.Windows.Forms.Button
    Friend WithEvents cmdQuit As System.Windows.Forms.Button
    Friend WithEvents cmdRestart As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
