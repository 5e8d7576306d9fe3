<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBaggageFreightDistribution2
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtHold = New System.Windows.Forms.TextBox
        Me.txtRR = New System.Windows.Forms.TextBox
        Me.txtMR = New System.Windows.Forms.TextBox
        Me.txtFR = New System.Windows.Forms.TextBox
        Me.lblFrontRow = New System.Windows.Forms.Label
        Me.lblCargoHold = New System.Windows.Forms.Label
        Me.lblRearRow = New System.Windows.Forms.Label
        Me.lblMiddleRow = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblTotalUnallocated = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmd3
        '
        Me.cmd3.BackColor = System.Drawing.Color.Silver
        Me.cmd3.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.cmd3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd3.Location = New System.Drawing.Point(154, 205)
        Me.cmd3.Name = "cmd3"
        Me.cmd3.Size = New System.Drawing.Size(55, 40)
        Me.cmd3.TabIndex = 41
        Me.cmd3.Text = "3"
        '
        'cmd6
        '
        Me.cmd6.BackColor = System.Drawing.Color.Silver
        Me.cmd6.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.cmd6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd6.Location = New System.Drawing.Point(154, 159)
        Me.cmd6.Name = "cmd6"
        Me.cmd6.Size = New System.Drawing.Size(55, 40)
        Me.cmd6.TabIndex = 40
        Me.cmd6.Text = "6"
        '
        'cmd9
        '
        Me.cmd9.BackColor = System.Drawing.Color.Silver
        Me.cmd9.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.cmd9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd9.Location = New System.Drawing.Point(154, 113)
        Me.cmd9.Name = "cmd9"
        Me.cmd9.Size = New System.Drawing.Size(55, 40)
        Me.cmd9.TabIndex = 39
        Me.cmd9.Text = "9"
        '
        'cmd8
        '
        Me.cmd8.BackColor = System.Drawing.Color.Silver
        Me.cmd8.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.cmd8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd8.Location = New System.Drawing.Point(93, 113)
        Me.cmd8.Name = "cmd8"
        Me.cmd8.Size = New System.Drawing.Size(55, 40)
        Me.cmd8.TabIndex = 38
        Me.cmd8.Text = "8"
        '
        'cmd5
        '
        Me.cmd5.BackColor = System.Drawing.Color.Silver
        Me.cmd5.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.cmd5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd5.Location = New System.Drawing.Point(93, 159)
        Me.cmd5.Name = "cmd5"
        Me.cmd5.Size = New System.Drawing.Size(55, 40)
        Me.cmd5.TabIndex = 37
        Me.cmd5.Text = "5"
        '
        'cmd2
        '
        Me.cmd2.BackColor = System.Drawing.Color.Silver
        Me.cmd2.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.cmd2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd2.Location = New System.Drawing.Point(93, 205)
        Me.cmd2.Name = "cmd2"
        Me.cmd2.Size = New System.Drawing.Size(55, 40)
        Me.cmd2.TabIndex = 36
        Me.cmd2.Text = "2"
        '
        'cmd0
        '
        Me.cmd0.BackColor = System.Drawing.Color.Silver
        Me.cmd0.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.cmd0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd0.Location = New System.Drawing.Point(32, 251)
        Me.cmd0.Name = "cmd0"
        Me.cmd0.Size = New System.Drawing.Size(55, 40)
        Me.cmd0.TabIndex = 35
        Me.cmd0.Text = "0"
        '
        'cmd7
        '
        Me.cmd7.BackColor = System.Drawing.Color.Silver
        Me.cmd7.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.cmd7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd7.Location = New System.Drawing.Point(32, 113)
        Me.cmd7.Name = "cmd7"
        Me.cmd7.Size = New System.Drawing.Size(55, 40)
        Me.cmd7.TabIndex = 34
        Me.cmd7.Text = "7"
        '
        'cmd4
        '
        Me.cmd4.BackColor = System.Drawing.Color.Silver
        Me.cmd4.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.cmd4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd4.Location = New System.Drawing.Point(32, 159)
        Me.cmd4.Name = "cmd4"
        Me.cmd4.Size = New System.Drawing.Size(55, 40)
        Me.cmd4.TabIndex = 33
        Me.cmd4.Text = "4"
        '
        'cmd1
        '
        Me.cmd1.BackColor = System.Drawing.Color.Silver
        Me.cmd1.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.cmd1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd1.Location = New System.Drawing.Point(32, 205)
        Me.cmd1.Name = "cmd1"
        Me.cmd1.Size = New System.Drawing.Size(55, 40)
        Me.cmd1.TabIndex = 32
        Me.cmd1.Text = "1"
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.Color.Lime
        Me.cmdNext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdNext.Location = New System.Drawing.Point(154, 251)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(55, 40)
        Me.cmdNext.TabIndex = 31
        Me.cmdNext.Text = "Next >"
        '
        'cmdAC
        '
        Me.cmdAC.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdAC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdAC.Location = New System.Drawing.Point(93, 251)
        Me.cmdAC.Name = "cmdAC"
        Me.cmdAC.Size = New System.Drawing.Size(55, 40)
        Me.cmdAC.TabIndex = 29
        Me.cmdAC.Text = "Clear"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(14, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(212, 17)
        Me.Label1.Text = "Allocate baggage/freight position"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtHold
        '
        Me.txtHold.BackColor = System.Drawing.Color.White
        Me.txtHold.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtHold.ForeColor = System.Drawing.Color.Black
        Me.txtHold.Location = New System.Drawing.Point(201, 41)
        Me.txtHold.Name = "txtHold"
        Me.txtHold.Size = New System.Drawing.Size(31, 21)
        Me.txtHold.TabIndex = 45
        '
        'txtRR
        '
        Me.txtRR.BackColor = System.Drawing.Color.White
        Me.txtRR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtRR.ForeColor = System.Drawing.Color.Black
        Me.txtRR.Location = New System.Drawing.Point(85, 41)
        Me.txtRR.Name = "txtRR"
        Me.txtRR.Size = New System.Drawing.Size(31, 21)
        Me.txtRR.TabIndex = 46
        '
        'txtMR
        '
        Me.txtMR.BackColor = System.Drawing.Color.White
        Me.txtMR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtMR.ForeColor = System.Drawing.Color.Black
        Me.txtMR.Location = New System.Drawing.Point(201, 17)
        Me.txtMR.Name = "txtMR"
        Me.txtMR.Size = New System.Drawing.Size(31, 21)
        Me.txtMR.TabIndex = 47
        '
        'txtFR
        '
        Me.txtFR.BackColor = System.Drawing.Color.White
        Me.txtFR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtFR.ForeColor = System.Drawing.Color.Black
        Me.txtFR.Location = New System.Drawing.Point(85, 17)
        Me.txtFR.Name = "txtFR"
        Me.txtFR.Size = New System.Drawing.Size(31, 21)
        Me.txtFR.TabIndex = 48
        '
        'lblFrontRow
        '
        Me.lblFrontRow.ForeColor = System.Drawing.Color.Blue
        Me.lblFrontRow.Location = New System.Drawing.Point(9, 18)
        Me.lblFrontRow.Name = "lblFrontRow"
        Me.lblFrontRow.Size = New System.Drawing.Size(72, 20)
        Me.lblFrontRow.Text = "Front row:"
        Me.lblFrontRow.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCargoHold
        '
        Me.lblCargoHold.ForeColor = System.Drawing.Color.Blue
        Me.lblCargoHold.Location = New System.Drawing.Point(125, 42)
        Me.lblCargoHold.Name = "lblCargoHold"
        Me.lblCargoHold.Size = New System.Drawing.Size(72, 20)
        Me.lblCargoHold.Text = "Cargo hold:"
        Me.lblCargoHold.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblRearRow
        '
        Me.lblRearRow.ForeColor = System.Drawing.Color.Blue
        Me.lblRearRow.Location = New System.Drawing.Point(9, 42)
        Me.lblRearRow.Name = "lblRearRow"
        Me.lblRearRow.Size = New System.Drawing.Size(72, 20)
        Me.lblRearRow.Text = "Rear row:"
        Me.lblRearRow.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMiddleRow
        '
        Me.lblMiddleRow.ForeColor = System.Drawing.Color.Blue
        Me.lblMiddleRow.Location = New System.Drawing.Point(125, 18)
        Me.lblMiddleRow.Name = "lblMiddleRow"
        Me.lblMiddleRow.Size = New System.Drawing.Size(72, 20)
        Me.lblMiddleRow.Text = "Centre row:"
        Me.lblMiddleRow.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.lblTotalUnallocated)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Location = New System.Drawing.Point(32, 68)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(177, 42)
        '
        'lblTotalUnallocated
        '
        Me.lblTotalUnallocated.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalUnallocated.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotalUnallocated.Location = New System.Drawing.Point(41, 18)
        Me.lblTotalUnallocated.Name = "lblTotalUnallocated"
        Me.lblTotalUnallocated.Size = New System.Drawing.Size(95, 24)
        Me.lblTotalUnallocated.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(1, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(174, 19)
        Me.Label6.Text = "Unallocated baggage/freight"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmBaggageFreightDistribution2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblMiddleRow)
        Me.Controls.Add(Me.lblRearRow)
        Me.Controls.Add(Me.lblCargoHold)
        Me.Controls.Add(Me.lblFrontRow)
        Me.Controls.Add(Me.txtFR)
        Me.Controls.Add(Me.txtMR)
        Me.Controls.Add(Me.txtRR)
        Me.Controls.Add(Me.txtHold)
        Me.Controls.Add(Me.Label1)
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
        Me.Name = "frmBaggageFreightDistribution2"
        Me.Text = "Baggage/Freight"
        Me.Panel1.ResumeLayout(False)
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtHold As System.Windows.Forms.TextBox
    Friend WithEvents txtRR As System.Windows.Forms.TextBox
    Friend WithEvents txtMR As System.Windows.Forms.TextBox
    Friend WithEvents txtFR As System.Windows.Forms.TextBox
    Friend WithEvents lblFrontRow As System.Windows.Forms.Label
    Friend WithEvents lblCargoHold As System.Windows.Forms.Label
    Friend WithEvents lblRearRow As System.Windows.Forms.Label
    Friend WithEvents lblMiddleRow As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblTotalUnallocated As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
