<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBaggageFreightDistribution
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkFR = New System.Windows.Forms.CheckBox
        Me.chkRR = New System.Windows.Forms.CheckBox
        Me.chkCargoHold = New System.Windows.Forms.CheckBox
        Me.chkMR = New System.Windows.Forms.CheckBox
        Me.cmdNext = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.lblCurrentAircraft = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(10, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(221, 63)
        Me.Label1.Text = "Click boxes to indicate baggage/freight position." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Boxes" & _
            " are unavailable for freight where pax have been assigned to a row." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkFR
        '
        Me.chkFR.Enabled = False
        Me.chkFR.Location = New System.Drawing.Point(70, 76)
        Me.chkFR.Name = "chkFR"
        Me.chkFR.Size = New System.Drawing.Size(100, 25)
        Me.chkFR.TabIndex = 2
        Me.chkFR.TabStop = False
        Me.chkFR.Text = "Front row"
        '
        'chkRR
        '
        Me.chkRR.Location = New System.Drawing.Point(70, 135)
        Me.chkRR.Name = "chkRR"
        Me.chkRR.Size = New System.Drawing.Size(100, 25)
        Me.chkRR.TabIndex = 3
        Me.chkRR.TabStop = False
        Me.chkRR.Text = "Rear row"
        '
        'chkCargoHold
        '
        Me.chkCargoHold.Checked = True
        Me.chkCargoHold.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCargoHold.Location = New System.Drawing.Point(70, 166)
        Me.chkCargoHold.Name = "chkCargoHold"
        Me.chkCargoHold.Size = New System.Drawing.Size(100, 25)
        Me.chkCargoHold.TabIndex = 4
        Me.chkCargoHold.TabStop = False
        Me.chkCargoHold.Text = "Cargo Hold"
        '
        'chkMR
        '
        Me.chkMR.Location = New System.Drawing.Point(70, 104)
        Me.chkMR.Name = "chkMR"
        Me.chkMR.Size = New System.Drawing.Size(100, 25)
        Me.chkMR.TabIndex = 6
        Me.chkMR.TabStop = False
        Me.chkMR.Text = "Centre row"
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.Color.Lime
        Me.cmdNext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdNext.Location = New System.Drawing.Point(128, 221)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(62, 32)
        Me.cmdNext.TabIndex = 8
        Me.cmdNext.TabStop = False
        Me.cmdNext.Text = "Next >>"
        '
        'cmdBack
        '
        Me.cmdBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdBack.Location = New System.Drawing.Point(50, 221)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(62, 32)
        Me.cmdBack.TabIndex = 7
        Me.cmdBack.TabStop = False
        Me.cmdBack.Text = "<< Back"
        '
        'lblCurrentAircraft
        '
        Me.lblCurrentAircraft.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCurrentAircraft.Location = New System.Drawing.Point(3, 272)
        Me.lblCurrentAircraft.Name = "lblCurrentAircraft"
        Me.lblCurrentAircraft.Size = New System.Drawing.Size(234, 20)
        Me.lblCurrentAircraft.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmBaggageFreightDistribution
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblCurrentAircraft)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdBack)
        Me.Controls.Add(Me.chkMR)
        Me.Controls.Add(Me.chkCargoHold)
        Me.Controls.Add(Me.chkRR)
        Me.Controls.Add(Me.chkFR)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmBaggageFreightDistribution"
        Me.Text = "Baggage/Freight Distribution"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkFR As System.Windows.Forms.CheckBox
    Friend WithEvents chkRR As System.Windows.Forms.CheckBox
    Friend WithEvents chkCargoHold As System.Windows.Forms.CheckBox
    Friend WithEvents chkMR As System.Windows.Forms.CheckBox
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdBack As System.Windows.Forms.Button
    Friend WithEvents lblCurrentAircraft As System.Windows.Forms.Label
End Class
