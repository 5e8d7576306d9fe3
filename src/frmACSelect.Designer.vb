<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmACSelect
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.WeightsArmsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AircraftDataDataSet1 = New Offshore_CG.AircraftDataDataSet1
        Me.cmbACSelect = New System.Windows.Forms.ComboBox
        Me.cmdBack = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtAPS = New System.Windows.Forms.TextBox
        Me.txtArm = New System.Windows.Forms.TextBox
        Me.lblAPS = New System.Windows.Forms.Label
        Me.lblArm = New System.Windows.Forms.Label
        Me.lblUnitOfWeight = New System.Windows.Forms.Label
        Me.cmdChange = New System.Windows.Forms.Button
        Me.lblArmUnits = New System.Windows.Forms.Label
        Me.Weights_ArmsTableAdapter = New Offshore_CG.AircraftDataDataSet1TableAdapters.Weights_ArmsTableAdapter
        Me.cmdConfig = New System.Windows.Forms.Button
        Me.lblACType = New System.Windows.Forms.Label
        CType(Me.WeightsArmsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AircraftDataDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WeightsArmsBindingSource
        '
        Me.WeightsArmsBindingSource.DataMember = "Weights_Arms"
        Me.WeightsArmsBindingSource.DataSource = Me.AircraftDataDataSet1
        '
        'AircraftDataDataSet1
        '
        Me.AircraftDataDataSet1.DataSetName = "AircraftDataDataSet1"
        Me.AircraftDataDataSet1.Prefix = ""
        Me.AircraftDataDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'cmbACSelect
        '
        Me.cmbACSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbACSelect.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular)
        Me.cmbACSelect.Items.Add("G-TEST")
        Me.cmbACSelect.Items.Add("G-TSTT")
        Me.cmbACSelect.Items.Add("G-TTST")
        Me.cmbACSelect.Location = New System.Drawing.Point(59, 23)
        Me.cmbACSelect.Name = "cmbACSelect"
        Me.cmbACSelect.Size = New System.Drawing.Size(123, 36)
        Me.cmbACSelect.TabIndex = 0
        '
        'cmdBack
        '
        Me.cmdBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdBack.Location = New System.Drawing.Point(52, 253)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(62, 32)
        Me.cmdBack.TabIndex = 3
        Me.cmdBack.Text = "<< Back"
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.Color.Lime
        Me.cmdNext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdNext.Location = New System.Drawing.Point(127, 253)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(62, 32)
        Me.cmdNext.TabIndex = 4
        Me.cmdNext.Text = "Next >>"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(14, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(212, 22)
        Me.Label1.Text = "Select your aircraft from the list:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAPS
        '
        Me.txtAPS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtAPS.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtAPS.Location = New System.Drawing.Point(109, 66)
        Me.txtAPS.Name = "txtAPS"
        Me.txtAPS.ReadOnly = True
        Me.txtAPS.Size = New System.Drawing.Size(67, 29)
        Me.txtAPS.TabIndex = 5
        Me.txtAPS.WordWrap = False
        '
        'txtArm
        '
        Me.txtArm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtArm.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtArm.Location = New System.Drawing.Point(109, 101)
        Me.txtArm.Name = "txtArm"
        Me.txtArm.ReadOnly = True
        Me.txtArm.Size = New System.Drawing.Size(67, 29)
        Me.txtArm.TabIndex = 6
        '
        'lblAPS
        '
        Me.lblAPS.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.lblAPS.Location = New System.Drawing.Point(2, 69)
        Me.lblAPS.Name = "lblAPS"
        Me.lblAPS.Size = New System.Drawing.Size(104, 26)
        Me.lblAPS.Text = "APS weight"
        '
        'lblArm
        '
        Me.lblArm.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.lblArm.Location = New System.Drawing.Point(2, 101)
        Me.lblArm.Name = "lblArm"
        Me.lblArm.Size = New System.Drawing.Size(104, 29)
        Me.lblArm.Text = "C of G ARM"
        '
        'lblUnitOfWeight
        '
        Me.lblUnitOfWeight.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.lblUnitOfWeight.Location = New System.Drawing.Point(180, 69)
        Me.lblUnitOfWeight.Name = "lblUnitOfWeight"
        Me.lblUnitOfWeight.Size = New System.Drawing.Size(58, 29)
        '
        'cmdChange
        '
        Me.cmdChange.BackColor = System.Drawing.Color.Yellow
        Me.cmdChange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdChange.Location = New System.Drawing.Point(52, 215)
        Me.cmdChange.Name = "cmdChange"
        Me.cmdChange.Size = New System.Drawing.Size(137, 32)
        Me.cmdChange.TabIndex = 8
        Me.cmdChange.Text = "Change APS && Arm"
        '
        'lblArmUnits
        '
        Me.lblArmUnits.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.lblArmUnits.Location = New System.Drawing.Point(180, 101)
        Me.lblArmUnits.Name = "lblArmUnits"
        Me.lblArmUnits.Size = New System.Drawing.Size(60, 29)
        '
        'Weights_ArmsTableAdapter
        '
        Me.Weights_ArmsTableAdapter.ClearBeforeFill = True
        '
        'cmdConfig
        '
        Me.cmdConfig.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdConfig.ForeColor = System.Drawing.Color.White
        Me.cmdConfig.Location = New System.Drawing.Point(52, 177)
        Me.cmdConfig.Name = "cmdConfig"
        Me.cmdConfig.Size = New System.Drawing.Size(137, 32)
        Me.cmdConfig.TabIndex = 13
        Me.cmdConfig.Text = "Aircraft Configuation"
        Me.cmdConfig.Visible = False
        '
        'lblACType
        '
        Me.lblACType.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.lblACType.Location = New System.Drawing.Point(52, 137)
        Me.lblACType.Name = "lblACType"
        Me.lblACType.Size = New System.Drawing.Size(137, 31)
        Me.lblACType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmACSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblACType)
        Me.Controls.Add(Me.cmdConfig)
        Me.Controls.Add(Me.lblArmUnits)
        Me.Controls.Add(Me.cmdChange)
        Me.Controls.Add(Me.lblUnitOfWeight)
        Me.Controls.Add(Me.lblArm)
        Me.Controls.Add(Me.lblAPS)
        Me.Controls.Add(Me.txtArm)
        Me.Controls.Add(Me.txtAPS)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdBack)
        Me.Controls.Add(Me.cmbACSelect)
        Me.Name = "frmACSelect"
        Me.Text = "Select Aircraft"
        CType(Me.WeightsArmsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AircraftDataDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbACSelect As System.Windows.Forms.ComboBox
    Friend WithEvents cmdBack As System.Windows.Forms.Button
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAPS As System.Windows.Forms.TextBox
    Friend WithEvents txtArm As System.Windows.Forms.TextBox
    Friend WithEvents lblAPS As System.Windows.Forms.Label
    Friend WithEvents lblArm As System.Windows.Forms.Label
    Friend WithEvents lblUnitOfWeight As System.Windows.Forms.Label
    Friend WithEvents cmdChange As System.Windows.Forms.Button
    Friend WithEvents lblArmUnits As System.Windows.Forms.Label
    Friend WithEvents AircraftDataDataSet1 As Offshore_CG.AircraftDataDataSet1
    Friend WithEvents WeightsArmsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Weights_ArmsTableAdapter As Offshore_CG.AircraftDataDataSet1TableAdapters.Weights_ArmsTableAdapter
    Friend WithEvents cmdConfig As System.Windows.Forms.Button
    Friend WithEvents lblACType As System.Windows.Forms.Label

End Class
