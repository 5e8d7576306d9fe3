<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResults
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
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.prgBar = New System.Windows.Forms.ProgressBar
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblAftLimit = New System.Windows.Forms.Label
        Me.lblFwdLimit = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblPilotRow = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblCG = New System.Windows.Forms.Label
        Me.lblCurrentAircraft = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblPilots = New System.Windows.Forms.Label
        Me.cmdRestart = New System.Windows.Forms.Button
        Me.cmdQuit = New System.Windows.Forms.Button
        Me.cmdAnother = New System.Windows.Forms.Button
        Me.lblPAX = New System.Windows.Forms.Label
        Me.lblCabinBagsFreight = New System.Windows.Forms.Label
        Me.lblCargoHold = New System.Windows.Forms.Label
        Me.lblFuel = New System.Windows.Forms.Label
        Me.lblTotalWeight = New System.Windows.Forms.Label
        Me.lblLimitsNotice = New System.Windows.Forms.Label
        Me.pnlResults = New System.Windows.Forms.Panel
        Me.lblUnitOfWeight = New System.Windows.Forms.Label
        Me.cmdReEnter = New System.Windows.Forms.Button
        Me.lblBallast = New System.Windows.Forms.Label
        Me.cmbBallast = New System.Windows.Forms.ComboBox
        Me.pnlBallast = New System.Windows.Forms.Panel
        Me.pnlResults.SuspendLayout()
        Me.pnlBallast.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Another"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "Exit"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(14, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(212, 16)
        Me.Label1.Text = "C of G && weight summary."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'prgBar
        '
        Me.prgBar.Location = New System.Drawing.Point(3, 218)
        Me.prgBar.Name = "prgBar"
        Me.prgBar.Size = New System.Drawing.Size(234, 15)
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(195, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 32)
        Me.Label2.Text = "Aft" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "limit"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(3, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 32)
        Me.Label3.Text = "Fwd" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "limit"
        '
        'lblAftLimit
        '
        Me.lblAftLimit.ForeColor = System.Drawing.Color.Blue
        Me.lblAftLimit.Location = New System.Drawing.Point(195, 199)
        Me.lblAftLimit.Name = "lblAftLimit"
        Me.lblAftLimit.Size = New System.Drawing.Size(43, 19)
        Me.lblAftLimit.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblFwdLimit
        '
        Me.lblFwdLimit.ForeColor = System.Drawing.Color.Blue
        Me.lblFwdLimit.Location = New System.Drawing.Point(3, 199)
        Me.lblFwdLimit.Name = "lblFwdLimit"
        Me.lblFwdLimit.Size = New System.Drawing.Size(43, 19)
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(59, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 18)
        Me.Label4.Text = "PAX:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(-10, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(133, 18)
        Me.Label5.Text = "Bags/frt in hold:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPilotRow
        '
        Me.lblPilotRow.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblPilotRow.Location = New System.Drawing.Point(8, 24)
        Me.lblPilotRow.Name = "lblPilotRow"
        Me.lblPilotRow.Size = New System.Drawing.Size(115, 18)
        Me.lblPilotRow.Text = "Pilot(s):"
        Me.lblPilotRow.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(-10, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(133, 18)
        Me.Label7.Text = "Bags/frt in cabin:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(74, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 18)
        Me.Label8.Text = "Total:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCG
        '
        Me.lblCG.BackColor = System.Drawing.Color.Lime
        Me.lblCG.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCG.ForeColor = System.Drawing.Color.Maroon
        Me.lblCG.Location = New System.Drawing.Point(7, 23)
        Me.lblCG.Name = "lblCG"
        Me.lblCG.Size = New System.Drawing.Size(138, 20)
        Me.lblCG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCurrentAircraft
        '
        Me.lblCurrentAircraft.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCurrentAircraft.Location = New System.Drawing.Point(3, 237)
        Me.lblCurrentAircraft.Name = "lblCurrentAircraft"
        Me.lblCurrentAircraft.Size = New System.Drawing.Size(234, 17)
        Me.lblCurrentAircraft.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(41, 120)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 18)
        Me.Label9.Text = "Fuel:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPilots
        '
        Me.lblPilots.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblPilots.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblPilots.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPilots.Location = New System.Drawing.Point(129, 24)
        Me.lblPilots.Name = "lblPilots"
        Me.lblPilots.Size = New System.Drawing.Size(39, 18)
        Me.lblPilots.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdRestart
        '
        Me.cmdRestart.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdRestart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdRestart.Location = New System.Drawing.Point(52, 256)
        Me.cmdRestart.Name = "cmdRestart"
        Me.cmdRestart.Size = New System.Drawing.Size(35, 35)
        Me.cmdRestart.TabIndex = 43
        Me.cmdRestart.Text = "RST"
        '
        'cmdQuit
        '
        Me.cmdQuit.BackColor = System.Drawing.Color.Red
        Me.cmdQuit.ForeColor = System.Drawing.Color.White
        Me.cmdQuit.Location = New System.Drawing.Point(7, 256)
        Me.cmdQuit.Name = "cmdQuit"
        Me.cmdQuit.Size = New System.Drawing.Size(35, 35)
        Me.cmdQuit.TabIndex = 44
        Me.cmdQuit.Text = "Quit"
        '
        'cmdAnother
        '
        Me.cmdAnother.BackColor = System.Drawing.Color.Lime
        Me.cmdAnother.ForeColor = System.Drawing.Color.Maroon
        Me.cmdAnother.Location = New System.Drawing.Point(97, 256)
        Me.cmdAnother.Name = "cmdAnother"
        Me.cmdAnother.Size = New System.Drawing.Size(63, 35)
        Me.cmdAnother.TabIndex = 45
        Me.cmdAnother.Text = "Another"
        '
        'lblPAX
        '
        Me.lblPAX.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblPAX.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblPAX.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPAX.Location = New System.Drawing.Point(129, 48)
        Me.lblPAX.Name = "lblPAX"
        Me.lblPAX.Size = New System.Drawing.Size(39, 18)
        Me.lblPAX.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCabinBagsFreight
        '
        Me.lblCabinBagsFreight.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblCabinBagsFreight.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblCabinBagsFreight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCabinBagsFreight.Location = New System.Drawing.Point(129, 72)
        Me.lblCabinBagsFreight.Name = "lblCabinBagsFreight"
        Me.lblCabinBagsFreight.Size = New System.Drawing.Size(39, 18)
        Me.lblCabinBagsFreight.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCargoHold
        '
        Me.lblCargoHold.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblCargoHold.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblCargoHold.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCargoHold.Location = New System.Drawing.Point(129, 96)
        Me.lblCargoHold.Name = "lblCargoHold"
        Me.lblCargoHold.Size = New System.Drawing.Size(39, 18)
        Me.lblCargoHold.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblFuel
        '
        Me.lblFuel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblFuel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblFuel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblFuel.Location = New System.Drawing.Point(129, 120)
        Me.lblFuel.Name = "lblFuel"
        Me.lblFuel.Size = New System.Drawing.Size(39, 18)
        Me.lblFuel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTotalWeight
        '
        Me.lblTotalWeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTotalWeight.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalWeight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotalWeight.Location = New System.Drawing.Point(126, 144)
        Me.lblTotalWeight.Name = "lblTotalWeight"
        Me.lblTotalWeight.Size = New System.Drawing.Size(42, 18)
        Me.lblTotalWeight.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLimitsNotice
        '
        Me.lblLimitsNotice.BackColor = System.Drawing.Color.Lime
        Me.lblLimitsNotice.ForeColor = System.Drawing.Color.Maroon
        Me.lblLimitsNotice.Location = New System.Drawing.Point(-3, 4)
        Me.lblLimitsNotice.Name = "lblLimitsNotice"
        Me.lblLimitsNotice.Size = New System.Drawing.Size(159, 15)
        Me.lblLimitsNotice.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pnlResults
        '
        Me.pnlResults.BackColor = System.Drawing.Color.Lime
        Me.pnlResults.Controls.Add(Me.lblLimitsNotice)
        Me.pnlResults.Controls.Add(Me.lblCG)
        Me.pnlResults.Location = New System.Drawing.Point(44, 168)
        Me.pnlResults.Name = "pnlResults"
        Me.pnlResults.Size = New System.Drawing.Size(153, 44)
        '
        'lblUnitOfWeight
        '
        Me.lblUnitOfWeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblUnitOfWeight.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblUnitOfWeight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblUnitOfWeight.Location = New System.Drawing.Point(168, 144)
        Me.lblUnitOfWeight.Name = "lblUnitOfWeight"
        Me.lblUnitOfWeight.Size = New System.Drawing.Size(29, 18)
        '
        'cmdReEnter
        '
        Me.cmdReEnter.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdReEnter.ForeColor = System.Drawing.Color.Blue
        Me.cmdReEnter.Location = New System.Drawing.Point(170, 256)
        Me.cmdReEnter.Name = "cmdReEnter"
        Me.cmdReEnter.Size = New System.Drawing.Size(63, 35)
        Me.cmdReEnter.TabIndex = 60
        Me.cmdReEnter.Text = "Re-enter"
        '
        'lblBallast
        '
        Me.lblBallast.ForeColor = System.Drawing.Color.Black
        Me.lblBallast.Location = New System.Drawing.Point(5, 1)
        Me.lblBallast.Name = "lblBallast"
        Me.lblBallast.Size = New System.Drawing.Size(52, 33)
        Me.lblBallast.Text = "Pilot row" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " ballast"
        Me.lblBallast.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmbBallast
        '
        Me.cmbBallast.Items.Add("0")
        Me.cmbBallast.Items.Add("25")
        Me.cmbBallast.Items.Add("50")
        Me.cmbBallast.Items.Add("75")
        Me.cmbBallast.Items.Add("100")
        Me.cmbBallast.Items.Add("125")
        Me.cmbBallast.Items.Add("150")
        Me.cmbBallast.Items.Add("175")
        Me.cmbBallast.Items.Add("200")
        Me.cmbBallast.Location = New System.Drawing.Point(10, 37)
        Me.cmbBallast.Name = "cmbBallast"
        Me.cmbBallast.Size = New System.Drawing.Size(45, 22)
        Me.cmbBallast.TabIndex = 86
        '
        'pnlBallast
        '
        Me.pnlBallast.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlBallast.Controls.Add(Me.lblBallast)
        Me.pnlBallast.Controls.Add(Me.cmbBallast)
        Me.pnlBallast.Location = New System.Drawing.Point(174, 24)
        Me.pnlBallast.Name = "pnlBallast"
        Me.pnlBallast.Size = New System.Drawing.Size(62, 66)
        '
        'frmResults
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdReEnter)
        Me.Controls.Add(Me.lblUnitOfWeight)
        Me.Controls.Add(Me.pnlResults)
        Me.Controls.Add(Me.lblTotalWeight)
        Me.Controls.Add(Me.lblFuel)
        Me.Controls.Add(Me.lblCargoHold)
        Me.Controls.Add(Me.lblCabinBagsFreight)
        Me.Controls.Add(Me.lblPAX)
        Me.Controls.Add(Me.cmdAnother)
        Me.Controls.Add(Me.cmdQuit)
        Me.Controls.Add(Me.cmdRestart)
        Me.Controls.Add(Me.lblPilots)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblCurrentAircraft)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblPilotRow)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblFwdLimit)
        Me.Controls.Add(Me.lblAftLimit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.prgBar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnlBallast)
        Me.Name = "frmResults"
        Me.Text = "Results"
        Me.pnlResults.ResumeLayout(False)
        Me.pnlBallast.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents prgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblAftLimit As System.Windows.Forms.Label
    Friend WithEvents lblFwdLimit As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblPilotRow As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblCG As System.Windows.Forms.Label
    Friend WithEvents lblCurrentAircraft As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblPilots As System.Windows.Forms.Label
    Friend WithEvents cmdRestart As System.Windows.Forms.Button
    Friend WithEvents cmdQuit As System.Windows.Forms.Button
    Friend WithEvents cmdAnother As System.Windows.Forms.Button
    Friend WithEvents lblPAX As System.Windows.Forms.Label
    Friend WithEvents lblCabinBagsFreight As System.Windows.Forms.Label
    Friend WithEvents lblCargoHold As System.Windows.Forms.Label
    Friend WithEvents lblFuel As System.Windows.Forms.Label
    Friend WithEvents lblTotalWeight As System.Windows.Forms.Label
    Friend WithEvents lblLimitsNotice As System.Windows.Forms.Label
    Friend WithEvents pnlResults As System.Windows.Forms.Panel
    Friend WithEvents lblUnitOfWeight As System.Windows.Forms.Label
    Friend WithEvents cmdReEnter As System.Windows.Forms.Button
    Friend WithEvents lblBallast As System.Windows.Forms.Label
    Friend WithEvents cmbBallast As System.Windows.Forms.ComboBox
    Friend WithEvents pnlBallast As System.Windows.Forms.Panel
End Class
