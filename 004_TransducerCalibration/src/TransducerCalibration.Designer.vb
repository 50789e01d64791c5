<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TransducerCalibration
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TransducerCalibration))
        Me.CB_Invert = New System.Windows.Forms.CheckBox
        Me.label6 = New System.Windows.Forms.Label
        Me.LB_Channel = New System.Windows.Forms.ComboBox
        Me.B_NextStep = New System.Windows.Forms.Button
        Me.GB_CalibrationInfo = New System.Windows.Forms.GroupBox
        Me.L_CalibrationValue = New System.Windows.Forms.Label
        Me.TB_CalibrationStatus = New System.Windows.Forms.TextBox
        Me.B_StartCalibration = New System.Windows.Forms.Button
        Me.B_BreakCalibration = New System.Windows.Forms.Button
        Me.GB_Transducers = New System.Windows.Forms.GroupBox
        Me.L_TransducerInfo = New System.Windows.Forms.Label
        Me.L_NbrOfTransducers = New System.Windows.Forms.Label
        Me.label5 = New System.Windows.Forms.Label
        Me.label4 = New System.Windows.Forms.Label
        Me.LB_TransducerList = New System.Windows.Forms.ComboBox
        Me.B_Connect = New System.Windows.Forms.Button
        Me.GB_Help = New System.Windows.Forms.GroupBox
        Me.L_Help = New System.Windows.Forms.Label
        Me.GB_Description = New System.Windows.Forms.GroupBox
        Me.L_Description = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.label1 = New System.Windows.Forms.Label
        Me.label2 = New System.Windows.Forms.Label
        Me.TB_IPAddress_3 = New System.Windows.Forms.TextBox
        Me.TB_IPAddress_2 = New System.Windows.Forms.TextBox
        Me.TB_IPAddress_1 = New System.Windows.Forms.TextBox
        Me.TB_IPAddress_0 = New System.Windows.Forms.TextBox
        Me.label19 = New System.Windows.Forms.Label
        Me.T_Calibration = New System.Windows.Forms.Timer(Me.components)
        Me.T_Color = New System.Windows.Forms.Timer(Me.components)
        Me.GB_CalibrationInfo.SuspendLayout()
        Me.GB_Transducers.SuspendLayout()
        Me.GB_Help.SuspendLayout()
        Me.GB_Description.SuspendLayout()
        Me.SuspendLayout()
        '
        'CB_Invert
        '
        Me.CB_Invert.AutoSize = True
        Me.CB_Invert.Location = New System.Drawing.Point(208, 249)
        Me.CB_Invert.Name = "CB_Invert"
        Me.CB_Invert.Size = New System.Drawing.Size(144, 17)
        Me.CB_Invert.TabIndex = 109
        Me.CB_Invert.Text = "Invert the channel value."
        Me.CB_Invert.UseVisualStyleBackColor = True
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(21, 249)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(91, 13)
        Me.label6.TabIndex = 108
        Me.label6.Text = "Channel selection"
        '
        'LB_Channel
        '
        Me.LB_Channel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LB_Channel.FormattingEnabled = True
        Me.LB_Channel.Items.AddRange(New Object() {"All", "0", "1", "2", "3", "4", "5", "6", "7", "8"})
        Me.LB_Channel.Location = New System.Drawing.Point(118, 249)
        Me.LB_Channel.Name = "LB_Channel"
        Me.LB_Channel.Size = New System.Drawing.Size(65, 21)
        Me.LB_Channel.TabIndex = 107
        '
        'B_NextStep
        '
        Me.B_NextStep.Enabled = False
        Me.B_NextStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_NextStep.Location = New System.Drawing.Point(597, 350)
        Me.B_NextStep.Name = "B_NextStep"
        Me.B_NextStep.Size = New System.Drawing.Size(302, 24)
        Me.B_NextStep.TabIndex = 106
        Me.B_NextStep.Text = "Next step"
        '
        'GB_CalibrationInfo
        '
        Me.GB_CalibrationInfo.Controls.Add(Me.L_CalibrationValue)
        Me.GB_CalibrationInfo.Controls.Add(Me.TB_CalibrationStatus)
        Me.GB_CalibrationInfo.Location = New System.Drawing.Point(12, 279)
        Me.GB_CalibrationInfo.Name = "GB_CalibrationInfo"
        Me.GB_CalibrationInfo.Size = New System.Drawing.Size(563, 166)
        Me.GB_CalibrationInfo.TabIndex = 105
        Me.GB_CalibrationInfo.TabStop = False
        Me.GB_CalibrationInfo.Text = "Calibration information"
        '
        'L_CalibrationValue
        '
        Me.L_CalibrationValue.AutoSize = True
        Me.L_CalibrationValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_CalibrationValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L_CalibrationValue.Location = New System.Drawing.Point(9, 31)
        Me.L_CalibrationValue.Name = "L_CalibrationValue"
        Me.L_CalibrationValue.Size = New System.Drawing.Size(0, 15)
        Me.L_CalibrationValue.TabIndex = 61
        '
        'TB_CalibrationStatus
        '
        Me.TB_CalibrationStatus.AcceptsReturn = True
        Me.TB_CalibrationStatus.BackColor = System.Drawing.SystemColors.Control
        Me.TB_CalibrationStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_CalibrationStatus.Location = New System.Drawing.Point(6, 58)
        Me.TB_CalibrationStatus.Multiline = True
        Me.TB_CalibrationStatus.Name = "TB_CalibrationStatus"
        Me.TB_CalibrationStatus.ReadOnly = True
        Me.TB_CalibrationStatus.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_CalibrationStatus.Size = New System.Drawing.Size(551, 102)
        Me.TB_CalibrationStatus.TabIndex = 0
        '
        'B_StartCalibration
        '
        Me.B_StartCalibration.Enabled = False
        Me.B_StartCalibration.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_StartCalibration.Location = New System.Drawing.Point(597, 301)
        Me.B_StartCalibration.Name = "B_StartCalibration"
        Me.B_StartCalibration.Size = New System.Drawing.Size(302, 24)
        Me.B_StartCalibration.TabIndex = 103
        Me.B_StartCalibration.Text = "Start calibration"
        '
        'B_BreakCalibration
        '
        Me.B_BreakCalibration.Enabled = False
        Me.B_BreakCalibration.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_BreakCalibration.Location = New System.Drawing.Point(597, 406)
        Me.B_BreakCalibration.Name = "B_BreakCalibration"
        Me.B_BreakCalibration.Size = New System.Drawing.Size(302, 24)
        Me.B_BreakCalibration.TabIndex = 104
        Me.B_BreakCalibration.Text = "Break  calibration"
        '
        'GB_Transducers
        '
        Me.GB_Transducers.Controls.Add(Me.L_TransducerInfo)
        Me.GB_Transducers.Controls.Add(Me.L_NbrOfTransducers)
        Me.GB_Transducers.Controls.Add(Me.label5)
        Me.GB_Transducers.Controls.Add(Me.label4)
        Me.GB_Transducers.Controls.Add(Me.LB_TransducerList)
        Me.GB_Transducers.Enabled = False
        Me.GB_Transducers.Location = New System.Drawing.Point(581, 12)
        Me.GB_Transducers.Name = "GB_Transducers"
        Me.GB_Transducers.Size = New System.Drawing.Size(330, 225)
        Me.GB_Transducers.TabIndex = 102
        Me.GB_Transducers.TabStop = False
        Me.GB_Transducers.Text = "Available module transducers informations"
        '
        'L_TransducerInfo
        '
        Me.L_TransducerInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_TransducerInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TransducerInfo.Location = New System.Drawing.Point(11, 77)
        Me.L_TransducerInfo.Name = "L_TransducerInfo"
        Me.L_TransducerInfo.Size = New System.Drawing.Size(307, 132)
        Me.L_TransducerInfo.TabIndex = 85
        '
        'L_NbrOfTransducers
        '
        Me.L_NbrOfTransducers.AutoSize = True
        Me.L_NbrOfTransducers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_NbrOfTransducers.Location = New System.Drawing.Point(145, 26)
        Me.L_NbrOfTransducers.Name = "L_NbrOfTransducers"
        Me.L_NbrOfTransducers.Size = New System.Drawing.Size(13, 13)
        Me.L_NbrOfTransducers.TabIndex = 84
        Me.L_NbrOfTransducers.Text = "0"
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(13, 26)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(112, 13)
        Me.label5.TabIndex = 83
        Me.label5.Text = "Nbr of transducer type"
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(13, 49)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(129, 13)
        Me.label4.TabIndex = 82
        Me.label4.Text = "Transducer type selection"
        '
        'LB_TransducerList
        '
        Me.LB_TransducerList.AllowDrop = True
        Me.LB_TransducerList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LB_TransducerList.FormattingEnabled = True
        Me.LB_TransducerList.Location = New System.Drawing.Point(148, 49)
        Me.LB_TransducerList.Name = "LB_TransducerList"
        Me.LB_TransducerList.Size = New System.Drawing.Size(170, 21)
        Me.LB_TransducerList.TabIndex = 81
        '
        'B_Connect
        '
        Me.B_Connect.Location = New System.Drawing.Point(438, 208)
        Me.B_Connect.Name = "B_Connect"
        Me.B_Connect.Size = New System.Drawing.Size(137, 29)
        Me.B_Connect.TabIndex = 101
        Me.B_Connect.Text = "Connect"
        Me.B_Connect.UseVisualStyleBackColor = True
        '
        'GB_Help
        '
        Me.GB_Help.Controls.Add(Me.L_Help)
        Me.GB_Help.Location = New System.Drawing.Point(12, 66)
        Me.GB_Help.Name = "GB_Help"
        Me.GB_Help.Size = New System.Drawing.Size(563, 136)
        Me.GB_Help.TabIndex = 100
        Me.GB_Help.TabStop = False
        Me.GB_Help.Text = "Help"
        '
        'L_Help
        '
        Me.L_Help.Location = New System.Drawing.Point(8, 16)
        Me.L_Help.Name = "L_Help"
        Me.L_Help.Size = New System.Drawing.Size(549, 109)
        Me.L_Help.TabIndex = 0
        Me.L_Help.Text = "You must first enter the IP address of the MSX-E371x module, configure select the" & _
            " channel than click on button ""Start calibration""."
        Me.L_Help.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB_Description
        '
        Me.GB_Description.Controls.Add(Me.L_Description)
        Me.GB_Description.Location = New System.Drawing.Point(12, 12)
        Me.GB_Description.Name = "GB_Description"
        Me.GB_Description.Size = New System.Drawing.Size(563, 46)
        Me.GB_Description.TabIndex = 99
        Me.GB_Description.TabStop = False
        Me.GB_Description.Text = "Description"
        '
        'L_Description
        '
        Me.L_Description.Location = New System.Drawing.Point(8, 16)
        Me.L_Description.Name = "L_Description"
        Me.L_Description.Size = New System.Drawing.Size(549, 27)
        Me.L_Description.TabIndex = 0
        Me.L_Description.Text = "This sample gives the possibility to caliber the module."
        Me.L_Description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label3
        '
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(381, 211)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(8, 16)
        Me.label3.TabIndex = 98
        Me.label3.Text = "-"
        '
        'label1
        '
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(325, 211)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(8, 16)
        Me.label1.TabIndex = 97
        Me.label1.Text = "-"
        '
        'label2
        '
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(269, 211)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(8, 16)
        Me.label2.TabIndex = 96
        Me.label2.Text = "-"
        '
        'TB_IPAddress_3
        '
        Me.TB_IPAddress_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_3.Location = New System.Drawing.Point(395, 213)
        Me.TB_IPAddress_3.MaxLength = 3
        Me.TB_IPAddress_3.Name = "TB_IPAddress_3"
        Me.TB_IPAddress_3.Size = New System.Drawing.Size(32, 20)
        Me.TB_IPAddress_3.TabIndex = 94
        '
        'TB_IPAddress_2
        '
        Me.TB_IPAddress_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_2.Location = New System.Drawing.Point(341, 213)
        Me.TB_IPAddress_2.MaxLength = 3
        Me.TB_IPAddress_2.Name = "TB_IPAddress_2"
        Me.TB_IPAddress_2.Size = New System.Drawing.Size(32, 20)
        Me.TB_IPAddress_2.TabIndex = 93
        '
        'TB_IPAddress_1
        '
        Me.TB_IPAddress_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_1.Location = New System.Drawing.Point(283, 213)
        Me.TB_IPAddress_1.MaxLength = 3
        Me.TB_IPAddress_1.Name = "TB_IPAddress_1"
        Me.TB_IPAddress_1.Size = New System.Drawing.Size(32, 20)
        Me.TB_IPAddress_1.TabIndex = 92
        '
        'TB_IPAddress_0
        '
        Me.TB_IPAddress_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TB_IPAddress_0.Location = New System.Drawing.Point(231, 213)
        Me.TB_IPAddress_0.MaxLength = 3
        Me.TB_IPAddress_0.Name = "TB_IPAddress_0"
        Me.TB_IPAddress_0.Size = New System.Drawing.Size(32, 20)
        Me.TB_IPAddress_0.TabIndex = 91
        '
        'label19
        '
        Me.label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label19.Location = New System.Drawing.Point(21, 217)
        Me.label19.Name = "label19"
        Me.label19.Size = New System.Drawing.Size(208, 16)
        Me.label19.TabIndex = 95
        Me.label19.Text = "IP address of the MSX-E371x module :"
        '
        'T_Calibration
        '
        Me.T_Calibration.Interval = 1
        '
        'T_Color
        '
        Me.T_Color.Interval = 600
        '
        'TransducerCalibration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(927, 456)
        Me.Controls.Add(Me.CB_Invert)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.LB_Channel)
        Me.Controls.Add(Me.B_NextStep)
        Me.Controls.Add(Me.GB_CalibrationInfo)
        Me.Controls.Add(Me.B_StartCalibration)
        Me.Controls.Add(Me.B_BreakCalibration)
        Me.Controls.Add(Me.GB_Transducers)
        Me.Controls.Add(Me.B_Connect)
        Me.Controls.Add(Me.GB_Help)
        Me.Controls.Add(Me.GB_Description)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.TB_IPAddress_3)
        Me.Controls.Add(Me.TB_IPAddress_2)
        Me.Controls.Add(Me.TB_IPAddress_1)
        Me.Controls.Add(Me.TB_IPAddress_0)
        Me.Controls.Add(Me.label19)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TransducerCalibration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TransducerCalibration"
        Me.GB_CalibrationInfo.ResumeLayout(False)
        Me.GB_CalibrationInfo.PerformLayout()
        Me.GB_Transducers.ResumeLayout(False)
        Me.GB_Transducers.PerformLayout()
        Me.GB_Help.ResumeLayout(False)
        Me.GB_Description.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    'Init the components
    Private WithEvents CB_Invert As System.Windows.Forms.CheckBox
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents LB_Channel As System.Windows.Forms.ComboBox
    Private WithEvents B_NextStep As System.Windows.Forms.Button
    Private WithEvents GB_CalibrationInfo As System.Windows.Forms.GroupBox
    Private WithEvents L_CalibrationValue As System.Windows.Forms.Label
    Private WithEvents TB_CalibrationStatus As System.Windows.Forms.TextBox
    Private WithEvents B_StartCalibration As System.Windows.Forms.Button
    Private WithEvents B_BreakCalibration As System.Windows.Forms.Button
    Private WithEvents GB_Transducers As System.Windows.Forms.GroupBox
    Private WithEvents L_TransducerInfo As System.Windows.Forms.Label
    Private WithEvents L_NbrOfTransducers As System.Windows.Forms.Label
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents LB_TransducerList As System.Windows.Forms.ComboBox
    Private WithEvents B_Connect As System.Windows.Forms.Button
    Private WithEvents GB_Help As System.Windows.Forms.GroupBox
    Private WithEvents L_Help As System.Windows.Forms.Label
    Private WithEvents GB_Description As System.Windows.Forms.GroupBox
    Private WithEvents L_Description As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents TB_IPAddress_3 As System.Windows.Forms.TextBox
    Private WithEvents TB_IPAddress_2 As System.Windows.Forms.TextBox
    Private WithEvents TB_IPAddress_1 As System.Windows.Forms.TextBox
    Private WithEvents TB_IPAddress_0 As System.Windows.Forms.TextBox
    Private WithEvents label19 As System.Windows.Forms.Label
    Private WithEvents T_Calibration As System.Windows.Forms.Timer
    Private WithEvents T_Color As System.Windows.Forms.Timer

End Class
