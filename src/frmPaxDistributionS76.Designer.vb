<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPaxDistributionS76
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
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtTotalNo = New System.Windows.Forms.TextBox
        Me.txtFRWeight = New System.Windows.Forms.TextBox
        Me.txtTotalWeight = New System.Windows.Forms.TextBox
        Me.txtRRWeight = New System.Windows.Forms.TextBox
        Me.txtMRWeight = New System.Windows.Forms.TextBox
        Me.lblNumber = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel(Me.components)
        Me.cmdNext = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.cmbFRNo = New System.Windows.Forms.ComboBox
        Me.cmbMRNo = New System.Windows.Forms.ComboBox
        Me.cmbRRNo = New System.Windows.Forms.ComboBox
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.lblCurrentAircraft = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(9, 99)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 18)
        Me.Label1.Text = "Front row (3 seats)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(0, 131)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 18)
        Me.Label2.Text = "Centre row (3 seats)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(9, 163)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 18)
        Me.Label3.Text = "Rear row (4 seats)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(3, 195)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 18)
        Me.Label4.Text = "Total"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtTotalNo
        '
        Me.txtTotalNo.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtTotalNo.Location = New System.Drawing.Point(130, 195)
        Me.txtTotalNo.Name = "txtTotalNo"
        Me.txtTotalNo.ReadOnly = True
        Me.txtTotalNo.Size = New System.Drawing.Size(32, 29)
        Me.txtTotalNo.TabIndex = 6
        Me.txtTotalNo.TabStop = False
        '
        'txtFRWeight
        '
        Me.txtFRWeight.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtFRWeight.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtFRWeight.Location = New System.Drawing.Point(179, 89)
        Me.txtFRWeight.MaxLength = 3
        Me.txtFRWeight.Name = "txtFRWeight"
        Me.txtFRWeight.ReadOnly = True
        Me.txtFRWeight.Size = New System.Drawing.Size(57, 29)
        Me.txtFRWeight.TabIndex = 8
        Me.txtFRWeight.TabStop = False
        '
        'txtTotalWeight
        '
        Me.txtTotalWeight.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTotalWeight.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtTotalWeight.Location = New System.Drawing.Point(179, 195)
        Me.txtTotalWeight.Name = "txtTotalWeight"
        Me.txtTotalWeight.ReadOnly = True
        Me.txtTotalWeight.Size = New System.Drawing.Size(57, 29)
        Me.txtTotalWeight.TabIndex = 9
        Me.txtTotalWeight.TabStop = False
        '
        'txtRRWeight
        '
        Me.txtRRWeight.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtRRWeight.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtRRWeight.Location = New System.Drawing.Point(179, 159)
        Me.txtRRWeight.MaxLength = 3
        Me.txtRRWeight.Name = "txtRRWeight"
        Me.txtRRWeight.ReadOnly = True
        Me.txtRRWeight.Size = New System.Drawing.Size(57, 29)
        Me.txtRRWeight.TabIndex = 10
        Me.txtRRWeight.TabStop = False
        '
        'txtMRWeight
        '
        Me.txtMRWeight.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtMRWeight.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtMRWeight.Location = New System.Drawing.Point(179, 124)
        Me.txtMRWeight.MaxLength = 3
        Me.txtMRWeight.Name = "txtMRWeight"
        Me.txtMRWeight.ReadOnly = True
        Me.txtMRWeight.Size = New System.Drawing.Size(57, 29)
        Me.txtMRWeight.TabIndex = 11
        Me.txtMRWeight.TabStop = False
        '
        'lblNumber
        '
        Me.lblNumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNumber.Location = New System.Drawing.Point(130, 67)
        Me.lblNumber.Name = "lblNumber"
        Me.lblNumber.Size = New System.Drawing.Size(25, 21)
        Me.lblNumber.Text = "No."
        Me.lblNumber.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(175, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 21)
        Me.Label6.Text = "Weight"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(4, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(232, 65)
        Me.Label5.Text = "This is the suggested PAX layout." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click ""Next"" if OK or alter pax distibution" & _
            " as required then click ""Update"" to view your changes. "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.Color.Lime
        Me.cmdNext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdNext.Location = New System.Drawing.Point(161, 231)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(62, 35)
        Me.cmdNext.TabIndex = 16
        Me.cmdNext.Text = "Next >"
        '
        'cmdBack
        '
        Me.cmdBack.BackColor = System.Drawing.Color.Lime
        Me.cmdBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdBack.Location = New System.Drawing.Point(17, 231)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(62, 35)
        Me.cmdBack.TabIndex = 18
        Me.cmdBack.TabStop = False
        Me.cmdBack.Text = "< Back"
        '
        'cmbFRNo
        '
        Me.cmbFRNo.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.cmbFRNo.Items.Add("0")
        Me.cmbFRNo.Items.Add("1")
        Me.cmbFRNo.Items.Add("2")
        Me.cmbFRNo.Items.Add("3")
        Me.cmbFRNo.Location = New System.Drawing.Point(130, 89)
        Me.cmbFRNo.Name = "cmbFRNo"
        Me.cmbFRNo.Size = New System.Drawing.Size(32, 30)
        Me.cmbFRNo.TabIndex = 26
        Me.cmbFRNo.TabStop = False
        '
        'cmbMRNo
        '
        Me.cmbMRNo.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.cmbMRNo.Items.Add("0")
        Me.cmbMRNo.Items.Add("1")
        Me.cmbMRNo.Items.Add("2")
        Me.cmbMRNo.Items.Add("3")
        Me.cmbMRNo.Location = New System.Drawing.Point(130, 124)
        Me.cmbMRNo.Name = "cmbMRNo"
        Me.cmbMRNo.Size = New System.Drawing.Size(32, 30)
        Me.cmbMRNo.TabIndex = 27
        Me.cmbMRNo.TabStop = False
        '
        'cmbRRNo
        '
        Me.cmbRRNo.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.cmbRRNo.Items.Add("0")
        Me.cmbRRNo.Items.Add("1")
        Me.cmbRRNo.Items.Add("2")
        Me.cmbRRNo.Items.Add("3")
        Me.cmbRRNo.Items.Add("4")
        Me.cmbRRNo.Location = New System.Drawing.Point(130, 159)
        Me.cmbRRNo.Name = "cmbRRNo"
        Me.cmbRRNo.Size = New System.Drawing.Size(32, 30)
        Me.cmbRRNo.TabIndex = 28
        Me.cmbRRNo.TabStop = False
        '
        'cmdUpdate
        '
        Me.cmdUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdUpdate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdUpdate.Location = New System.Drawing.Point(89, 231)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(62, 35)
        Me.cmdUpdate.TabIndex = 36
        Me.cmdUpdate.TabStop = False
        Me.cmdUpdate.Text = "Update"
        '
        'lblCurrentAircraft
        '
        Me.lblCurrentAircraft.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCurrentAircraft.Location = New System.Drawing.Point(3, 272)
        Me.lblCurrentAircraft.Name = "lblCurrentAircraft"
        Me.lblCurrentAircraft.Size = New System.Drawing.Size(234, 20)
        Me.lblCurrentAircraft.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmPaxDistributionS76
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblCurrentAircraft)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.cmbRRNo)
        Me.Controls.Add(Me.cmbMRNo)
        Me.Controls.Add(Me.cmbFRNo)
        Me.Controls.Add(Me.cmdBack)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblNumber)
        Me.Controls.Add(Me.txtMRWeight)
        Me.Controls.Add(Me.txtRRWeight)
        Me.Controls.Add(Me.txtTotalWeight)
        Me.Controls.Add(Me.txtFRWeight)
        Me.Controls.Add(Me.txtTotalNo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmPaxDistributionS76"
        Me.Text = "PAX Distribution S76"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTotalNo As System.Windows.Forms.TextBox
    Friend WithEvents txtFRWeight As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalWeight As System.Windows.Forms.TextBox
    Friend WithEvents txtRRWeight As System.Windows.Forms.TextBox
    Friend WithEvents txtMRWeight As System.Windows.Forms.TextBox
    Friend WithEvents lblNumber As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdBack As System.Windows.Forms.Button
    Friend WithEvents cmbFRNo As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMRNo As System.Windows.Forms.ComboBox
    Friend WithEvents cmbRRNo As System.Windows.Forms.ComboBox
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents lblCurrentAircraft As System.Windows.Forms.Label
End Class
