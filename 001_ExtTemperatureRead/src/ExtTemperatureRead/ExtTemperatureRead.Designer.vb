Namespace ExtTemperatureRead
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExtTemperatureRead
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExtTemperatureRead))
        Me.B_StopSample = New System.Windows.Forms.Button()
        Me.B_StartSample = New System.Windows.Forms.Button()
        Me.GB_TemperatureInfo = New System.Windows.Forms.GroupBox()
        Me.L_TemperatureInfo = New System.Windows.Forms.Label()
        Me.GB_Thermocouple = New System.Windows.Forms.GroupBox()
        Me.L_T_Label3 = New System.Windows.Forms.Label()
        Me.L_T_Label2 = New System.Windows.Forms.Label()
        Me.L_T_Label1 = New System.Windows.Forms.Label()
        Me.L_T_Label0 = New System.Windows.Forms.Label()
        Me.LB_T_Format = New System.Windows.Forms.ComboBox()
        Me.LB_T_Frequency = New System.Windows.Forms.ComboBox()
        Me.LB_T_Gain = New System.Windows.Forms.ComboBox()
        Me.LB_T_Thermocouple = New System.Windows.Forms.ComboBox()
        Me.GB_Help = New System.Windows.Forms.GroupBox()
        Me.L_Help = New System.Windows.Forms.Label()
        Me.GB_Description = New System.Windows.Forms.GroupBox()
        Me.L_Description = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.TB_IPAddress_3 = New System.Windows.Forms.TextBox()
        Me.TB_IPAddress_2 = New System.Windows.Forms.TextBox()
        Me.TB_IPAddress_1 = New System.Windows.Forms.TextBox()
        Me.TB_IPAddress_0 = New System.Windows.Forms.TextBox()
        Me.label19 = New System.Windows.Forms.Label()
        Me.T_ReadValue = New System.Windows.Forms.Timer(Me.components)
        Me.GB_TemperatureInfo.SuspendLayout()
        Me.GB_Thermocouple.SuspendLayout()
        Me.GB_Help.SuspendLayout()
        Me.GB_Description.SuspendLayout()
        Me.SuspendLayout()
        '
        'B_StopSample
        '
        Me.B_StopSample.Enabled = False
        Me.B_StopSample.Location = New System.Drawing.Point(380, 299)
        Me.B_StopSample.Name = "B_StopSample"
        Me.B_StopSample.Size = New System.Drawing.Size(176, 24)
        Me.B_StopSample.TabIndex = 71
        Me.B_StopSample.Text = "Stop the sample"
        '
        'B_StartSample
        '
        Me.B_StartSample.Location = New System.Drawing.Point(17, 299)
        Me.B_StartSample.Name = "B_StartSample"
        Me.B_StartSample.Size = New System.Drawing.Size(176, 24)
        Me.B_StartSample.TabIndex = 70
        Me.B_StartSample.Text = "Start the sample"
        '
        'GB_TemperatureInfo
        '
        Me.GB_TemperatureInfo.Controls.Add(Me.L_TemperatureInfo)
        Me.GB_TemperatureInfo.Location = New System.Drawing.Point(15, 329)
        Me.GB_TemperatureInfo.Name = "GB_TemperatureInfo"
        Me.GB_TemperatureInfo.Size = New System.Drawing.Size(539, 48)
        Me.GB_TemperatureInfo.TabIndex = 72
        Me.GB_TemperatureInfo.TabStop = False
        Me.GB_TemperatureInfo.Text = "External temperature information"
        '
        'L_TemperatureInfo
        '
        Me.L_TemperatureInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TemperatureInfo.ForeColor = System.Drawing.Color.Black
        Me.L_TemperatureInfo.Location = New System.Drawing.Point(6, 16)
        Me.L_TemperatureInfo.Name = "L_TemperatureInfo"
        Me.L_TemperatureInfo.Size = New System.Drawing.Size(523, 24)
        Me.L_TemperatureInfo.TabIndex = 0
        '
        'GB_Thermocouple
        '
        Me.GB_Thermocouple.Controls.Add(Me.L_T_Label3)
        Me.GB_Thermocouple.Controls.Add(Me.L_T_Label2)
        Me.GB_Thermocouple.Controls.Add(Me.L_T_Label1)
        Me.GB_Thermocouple.Controls.Add(Me.L_T_Label0)
        Me.GB_Thermocouple.Controls.Add(Me.LB_T_Format)
        Me.GB_Thermocouple.Controls.Add(Me.LB_T_Frequency)
        Me.GB_Thermocouple.Controls.Add(Me.LB_T_Gain)
        Me.GB_Thermocouple.Controls.Add(Me.LB_T_Thermocouple)
        Me.GB_Thermocouple.Location = New System.Drawing.Point(15, 156)
        Me.GB_Thermocouple.Name = "GB_Thermocouple"
        Me.GB_Thermocouple.Size = New System.Drawing.Size(541, 124)
        Me.GB_Thermocouple.TabIndex = 69
        Me.GB_Thermocouple.TabStop = False
        Me.GB_Thermocouple.Text = "Thermocouple configuration"
        '
        'L_T_Label3
        '
        Me.L_T_Label3.AutoSize = True
        Me.L_T_Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_T_Label3.Location = New System.Drawing.Point(165, 100)
        Me.L_T_Label3.Name = "L_T_Label3"
        Me.L_T_Label3.Size = New System.Drawing.Size(73, 13)
        Me.L_T_Label3.TabIndex = 49
        Me.L_T_Label3.Text = "Display format"
        '
        'L_T_Label2
        '
        Me.L_T_Label2.AutoSize = True
        Me.L_T_Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_T_Label2.Location = New System.Drawing.Point(130, 77)
        Me.L_T_Label2.Name = "L_T_Label2"
        Me.L_T_Label2.Size = New System.Drawing.Size(108, 13)
        Me.L_T_Label2.TabIndex = 48
        Me.L_T_Label2.Text = "Acquisition frequency"
        '
        'L_T_Label1
        '
        Me.L_T_Label1.AutoSize = True
        Me.L_T_Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_T_Label1.Location = New System.Drawing.Point(164, 54)
        Me.L_T_Label1.Name = "L_T_Label1"
        Me.L_T_Label1.Size = New System.Drawing.Size(74, 13)
        Me.L_T_Label1.TabIndex = 47
        Me.L_T_Label1.Text = "Gain selection"
        '
        'L_T_Label0
        '
        Me.L_T_Label0.AutoSize = True
        Me.L_T_Label0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_T_Label0.Location = New System.Drawing.Point(118, 31)
        Me.L_T_Label0.Name = "L_T_Label0"
        Me.L_T_Label0.Size = New System.Drawing.Size(120, 13)
        Me.L_T_Label0.TabIndex = 46
        Me.L_T_Label0.Text = "Thermocouple selection"
        '
        'LB_T_Format
        '
        Me.LB_T_Format.AllowDrop = True
        Me.LB_T_Format.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LB_T_Format.FormattingEnabled = True
        Me.LB_T_Format.Location = New System.Drawing.Point(244, 96)
        Me.LB_T_Format.Name = "LB_T_Format"
        Me.LB_T_Format.Size = New System.Drawing.Size(129, 21)
        Me.LB_T_Format.TabIndex = 7
        '
        'LB_T_Frequency
        '
        Me.LB_T_Frequency.AllowDrop = True
        Me.LB_T_Frequency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LB_T_Frequency.FormattingEnabled = True
        Me.LB_T_Frequency.Location = New System.Drawing.Point(244, 73)
        Me.LB_T_Frequency.Name = "LB_T_Frequency"
        Me.LB_T_Frequency.Size = New System.Drawing.Size(129, 21)
        Me.LB_T_Frequency.TabIndex = 6
        '
        'LB_T_Gain
        '
        Me.LB_T_Gain.AllowDrop = True
        Me.LB_T_Gain.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LB_T_Gain.FormattingEnabled = True
        Me.LB_T_Gain.Location = New System.Drawing.Point(244, 50)
        Me.LB_T_Gain.Name = "LB_T_Gain"
        Me.LB_T_Gain.Size = New System.Drawing.Size(129, 21)
        Me.LB_T_Gain.TabIndex = 5
        '
        'LB_T_Thermocouple
        '
        Me.LB_T_Thermocouple.AllowDrop = True
        Me.LB_T_Thermocouple.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LB_T_Thermocouple.FormattingEnabled = True
        Me.LB_T_Thermocouple.Location = New System.Drawing.Point(244, 27)
        Me.LB_T_Thermocouple.Name = "LB_T_Thermocouple"
        Me.LB_T_Thermocouple.Size = New System.Drawing.Size(129, 21)
        Me.LB_T_Thermocouple.TabIndex = 4
        '
        'GB_Help
        '
        Me.GB_Help.Controls.Add(Me.L_Help)
        Me.GB_Help.Location = New System.Drawing.Point(12, 66)
        Me.GB_Help.Name = "GB_Help"
        Me.GB_Help.Size = New System.Drawing.Size(542, 56)
        Me.GB_Help.TabIndex = 68
        Me.GB_Help.TabStop = False
        Me.GB_Help.Text = "Help"
        '
        'L_Help
        '
        Me.L_Help.Location = New System.Drawing.Point(8, 16)
        Me.L_Help.Name = "L_Help"
        Me.L_Help.Size = New System.Drawing.Size(528, 32)
        Me.L_Help.TabIndex = 0
        Me.L_Help.Text = "You must first enter the IP address of the MSX-E371x module,  select the PT confi" & _
            "guration and than click on button ""Start the sample"" and than you read the extern" & _
            "al temperature."
        Me.L_Help.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB_Description
        '
        Me.GB_Description.Controls.Add(Me.L_Description)
        Me.GB_Description.Location = New System.Drawing.Point(12, 12)
        Me.GB_Description.Name = "GB_Description"
        Me.GB_Description.Size = New System.Drawing.Size(544, 46)
        Me.GB_Description.TabIndex = 67
        Me.GB_Description.TabStop = False
        Me.GB_Description.Text = "Description"
        '
        'L_Description
        '
        Me.L_Description.Location = New System.Drawing.Point(8, 16)
        Me.L_Description.Name = "L_Description"
        Me.L_Description.Size = New System.Drawing.Size(528, 27)
        Me.L_Description.TabIndex = 0
        Me.L_Description.Text = "This sample read the external temperature."
        Me.L_Description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label3
        '
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(380, 130)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(8, 16)
        Me.label3.TabIndex = 66
        Me.label3.Text = "-"
        '
        'label1
        '
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(324, 130)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(8, 16)
        Me.label1.TabIndex = 65
        Me.label1.Text = "-"
        '
        'label2
        '
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(268, 130)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(8, 16)
        Me.label2.TabIndex = 64
        Me.label2.Text = "-"
        '
        'TB_IPAddress_3
        '
        Me.TB_IPAddress_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_3.Location = New System.Drawing.Point(396, 130)
        Me.TB_IPAddress_3.MaxLength = 3
        Me.TB_IPAddress_3.Name = "TB_IPAddress_3"
        Me.TB_IPAddress_3.Size = New System.Drawing.Size(32, 20)
        Me.TB_IPAddress_3.TabIndex = 62
        '
        'TB_IPAddress_2
        '
        Me.TB_IPAddress_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_2.Location = New System.Drawing.Point(340, 130)
        Me.TB_IPAddress_2.MaxLength = 3
        Me.TB_IPAddress_2.Name = "TB_IPAddress_2"
        Me.TB_IPAddress_2.Size = New System.Drawing.Size(32, 20)
        Me.TB_IPAddress_2.TabIndex = 61
        '
        'TB_IPAddress_1
        '
        Me.TB_IPAddress_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_1.Location = New System.Drawing.Point(284, 130)
        Me.TB_IPAddress_1.MaxLength = 3
        Me.TB_IPAddress_1.Name = "TB_IPAddress_1"
        Me.TB_IPAddress_1.Size = New System.Drawing.Size(32, 20)
        Me.TB_IPAddress_1.TabIndex = 60
        '
        'TB_IPAddress_0
        '
        Me.TB_IPAddress_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TB_IPAddress_0.Location = New System.Drawing.Point(228, 130)
        Me.TB_IPAddress_0.MaxLength = 3
        Me.TB_IPAddress_0.Name = "TB_IPAddress_0"
        Me.TB_IPAddress_0.Size = New System.Drawing.Size(32, 20)
        Me.TB_IPAddress_0.TabIndex = 59
        '
        'label19
        '
        Me.label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label19.Location = New System.Drawing.Point(20, 132)
        Me.label19.Name = "label19"
        Me.label19.Size = New System.Drawing.Size(208, 16)
        Me.label19.TabIndex = 63
        Me.label19.Text = "IP address of the MSX-E371x module :"
        '
        'T_ReadValue
        '
        Me.T_ReadValue.Interval = 1
        '
        'ExtTemperatureRead
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(564, 394)
        Me.Controls.Add(Me.B_StopSample)
        Me.Controls.Add(Me.B_StartSample)
        Me.Controls.Add(Me.GB_TemperatureInfo)
        Me.Controls.Add(Me.GB_Thermocouple)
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
        Me.Name = "ExtTemperatureRead"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ExtTemperatureRead"
        Me.GB_TemperatureInfo.ResumeLayout(False)
        Me.GB_Thermocouple.ResumeLayout(False)
        Me.GB_Thermocouple.PerformLayout()
        Me.GB_Help.ResumeLayout(False)
        Me.GB_Description.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents B_StopSample As System.Windows.Forms.Button
    Private WithEvents B_StartSample As System.Windows.Forms.Button
    Private WithEvents GB_TemperatureInfo As System.Windows.Forms.GroupBox
    Private WithEvents L_TemperatureInfo As System.Windows.Forms.Label
    Private WithEvents GB_Thermocouple As System.Windows.Forms.GroupBox
    Private WithEvents L_T_Label3 As System.Windows.Forms.Label
    Private WithEvents L_T_Label2 As System.Windows.Forms.Label
    Private WithEvents L_T_Label1 As System.Windows.Forms.Label
    Private WithEvents L_T_Label0 As System.Windows.Forms.Label
    Private WithEvents LB_T_Format As System.Windows.Forms.ComboBox
    Private WithEvents LB_T_Frequency As System.Windows.Forms.ComboBox
    Private WithEvents LB_T_Gain As System.Windows.Forms.ComboBox
    Private WithEvents LB_T_Thermocouple As System.Windows.Forms.ComboBox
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
    Private WithEvents T_ReadValue As System.Windows.Forms.Timer

End Class
End Namespace
