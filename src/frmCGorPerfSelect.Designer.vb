<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCGorPerfSelect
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

    'NOTE: The following procedure is required by the Windows Form Designer.
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.lblCurrentAircraft = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdPerf = New System.Windows.Forms.Button()
        Me.cmdCG = New System.Windows.Forms.Button()
        Me.cmdQuit = New System.Windows.Forms.Button()
        Me.cmdRestart = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblCurrentAircraft
        '
        Me.lblCurrentAircraft.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCurrentAircraft.Location = New System.Drawing.Point(3, 272)
        Me.lblCurrentAircraft.Name = "lblCurrentAircraft"
        Me.lblCurrentAircraft.Size = New System.Drawing.Size(234, 17)
        Me.lblCurrentAircraft.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(14, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(212, 16)
        Me.Label1.Text = "Select the required function"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdPerf
        '
        Me.cmdPerf.BackColor = System.Drawing.Color.Lime
        Me.cmdPerf.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdPerf.Location = New System.Drawing.Point(42, 134)
        Me.cmdPerf.Name = "cmdPerf"
        Me.cmdPerf.Size = New System.Drawing.Size(157, 39)
        Me.cmdPerf.TabIndex = 5
        Me.cmdPerf.TabStop = False
        Me.cmdPerf.Text = "Offshore Performance >"
        '
        'cmdCG
        '
        Me.cmdCG.BackColor = System.Drawing.Color.Lime
        Me.cmdCG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdCG.Location = New System.Drawing.Point(42, 51)
        Me.cmdCG.Name = "cmdCG"
        Me.cmdCG.Size = New System.Drawing.Size(157, 39)
        Me.cmdCG.TabIndex = 6
        Me.cmdCG.TabStop = False
        Me.cmdCG.Text = "Centre of Gravity >"
        '
        'cmdQuit
        '
        Me.cmdQuit.BackColor = System.Drawing.Color.Red
        Me.cmdQuit.ForeColor = System.Drawing.Color.White
        Me.cmdQuit.Location = New System.Drawing.Point(80, 203)
        Me.cmdQuit.Name = "cmdQuit"
        Me.cmdQuit.Size = New System.Drawing.Size(35, 35)
        Me.cmdQuit.TabIndex = 46
        Me.cmdQuit.TabStop = False
        Me.cmdQuit.Text = "Quit"
        '
        'cmdRestart
        '
        Me.cmdRestart.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdRestart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdRestart.Location = New System.Drawing.Point(125, 203)
        Me.cmdRestart.Name = "cmdRestart"
        Me.cmdRestart.Size = New System.Drawing.Size(35, 35)
        Me.cmdRestart.TabIndex = 45
        Me.cmdRestart.TabStop = False
        Me.cmdRestart.Text = "RST"
        '
        'frmCGorPerfSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdQuit)
        Me.Controls.Add(Me.cmdRestart)
        Me.Controls.Add(Me.cmdCG)
        Me.Controls.Add(Me.cmdPerf)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblCurrentAircraft)
        Me.Name = "frmCGorPerfSelect"
        Me.Text = "Select"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblCurrentAircraft As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdPerf As System.Windows.Forms.Button
    Friend WithEvents cmdCG As System.Windows.Forms.Button
    Friend WithEvents cmdQuit As System.Windows.Forms.Button
    Friend WithEvents cmdRestart As System.Windows.Forms.Button
End Class
