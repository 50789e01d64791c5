<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IncCounterReadWriteClear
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IncCounterReadWriteClear))
        Me.T_ReadValue = New System.Windows.Forms.Timer(Me.components)
        Me.GB_CounterInfo = New System.Windows.Forms.GroupBox
        Me.L_CounterInfo = New System.Windows.Forms.Label
        Me.GB_Help = New System.Windows.Forms.GroupBox
        Me.L_Help = New System.Windows.Forms.Label
        Me.B_IC_ReleaseCompare = New System.Windows.Forms.Button
        Me.b_IC_InitCompare = New System.Windows.Forms.Button
        Me.TB_IC_WriteCounter = New System.Windows.Forms.TextBox
        Me.B_IC_WriteCounter = New System.Windows.Forms.Button
        Me.B_IC_ClearCounter = New System.Windows.Forms.Button
        Me.B_StopSample = New System.Windows.Forms.Button
        Me.B_StartSample = New System.Windows.Forms.Button
        Me.GB_CounterCompare = New System.Windows.Forms.GroupBox
        Me.TB_IC_CompareValue = New System.Windows.Forms.TextBox
        Me.L_IC_Label4 = New System.Windows.Forms.Label
        Me.L_IC_Label3 = New System.Windows.Forms.Label
        Me.L_IC_Label2 = New System.Windows.Forms.Label
        Me.LB_IC_SynchroTrigger = New System.Windows.Forms.ComboBox
        Me.LB_IC_CompareMode = New System.Windows.Forms.ComboBox
        Me.GB_Counter = New System.Windows.Forms.GroupBox
        Me.L_IC_Label1 = New System.Windows.Forms.Label
        Me.L_IC_Label0 = New System.Windows.Forms.Label
        Me.LB_IC_Option = New System.Windows.Forms.ComboBox
        Me.LB_IC_Mode = New System.Windows.Forms.ComboBox
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.label8 = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.label1 = New System.Windows.Forms.Label
        Me.label2 = New System.Windows.Forms.Label
        Me.TB_IPAddress_3 = New System.Windows.Forms.TextBox
        Me.TB_IPAddress_2 = New System.Windows.Forms.TextBox
        Me.TB_IPAddress_1 = New System.Windows.Forms.TextBox
        Me.TB_IPAddress_0 = New System.Windows.Forms.TextBox
        Me.label19 = New System.Windows.Forms.Label
        Me.GB_CounterInfo.SuspendLayout()
        Me.GB_Help.SuspendLayout()
        Me.GB_CounterCompare.SuspendLayout()
        Me.GB_Counter.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'T_ReadValue
        '
        Me.T_ReadValue.Interval = 1
        '
        'GB_CounterInfo
        '
        Me.GB_CounterInfo.Controls.Add(Me.L_CounterInfo)
        Me.GB_CounterInfo.Location = New System.Drawing.Point(12, 342)
        Me.GB_CounterInfo.Name = "GB_CounterInfo"
        Me.GB_CounterInfo.Size = New System.Drawing.Size(560, 48)
        Me.GB_CounterInfo.TabIndex = 105
        Me.GB_CounterInfo.TabStop = False
        Me.GB_CounterInfo.Text = "Counter information"
        '
        'L_CounterInfo
        '
        Me.L_CounterInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_CounterInfo.ForeColor = System.Drawing.Color.Black
        Me.L_CounterInfo.Location = New System.Drawing.Point(6, 16)
        Me.L_CounterInfo.Name = "L_CounterInfo"
        Me.L_CounterInfo.Size = New System.Drawing.Size(548, 24)
        Me.L_CounterInfo.TabIndex = 0
        '
        'GB_Help
        '
        Me.GB_Help.Controls.Add(Me.L_Help)
        Me.GB_Help.Location = New System.Drawing.Point(12, 64)
        Me.GB_Help.Name = "GB_Help"
        Me.GB_Help.Size = New System.Drawing.Size(560, 56)
        Me.GB_Help.TabIndex = 104
        Me.GB_Help.TabStop = False
        Me.GB_Help.Text = "Help"
        '
        'L_Help
        '
        Me.L_Help.Location = New System.Drawing.Point(8, 16)
        Me.L_Help.Name = "L_Help"
        Me.L_Help.Size = New System.Drawing.Size(546, 32)
        Me.L_Help.TabIndex = 0
        Me.L_Help.Text = "You must first enter the IP address of the MSX-E371x module,  select the counter " & _
            "configuration and than click on button ""Start the sample"" and than you read the co" & _
            "unter value."
        Me.L_Help.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_IC_ReleaseCompare
        '
        Me.B_IC_ReleaseCompare.Enabled = False
        Me.B_IC_ReleaseCompare.Location = New System.Drawing.Point(396, 312)
        Me.B_IC_ReleaseCompare.Name = "B_IC_ReleaseCompare"
        Me.B_IC_ReleaseCompare.Size = New System.Drawing.Size(176, 24)
        Me.B_IC_ReleaseCompare.TabIndex = 103
        Me.B_IC_ReleaseCompare.Text = "Stop and release the compare logic"
        '
        'b_IC_InitCompare
        '
        Me.b_IC_InitCompare.Enabled = False
        Me.b_IC_InitCompare.Location = New System.Drawing.Point(396, 282)
        Me.b_IC_InitCompare.Name = "b_IC_InitCompare"
        Me.b_IC_InitCompare.Size = New System.Drawing.Size(176, 24)
        Me.b_IC_InitCompare.TabIndex = 102
        Me.b_IC_InitCompare.Text = "Initialise and start the compare logic"
        '
        'TB_IC_WriteCounter
        '
        Me.TB_IC_WriteCounter.Enabled = False
        Me.TB_IC_WriteCounter.Location = New System.Drawing.Point(311, 315)
        Me.TB_IC_WriteCounter.Name = "TB_IC_WriteCounter"
        Me.TB_IC_WriteCounter.Size = New System.Drawing.Size(77, 20)
        Me.TB_IC_WriteCounter.TabIndex = 101
        Me.TB_IC_WriteCounter.Text = "1"
        '
        'B_IC_WriteCounter
        '
        Me.B_IC_WriteCounter.Enabled = False
        Me.B_IC_WriteCounter.Location = New System.Drawing.Point(212, 312)
        Me.B_IC_WriteCounter.Name = "B_IC_WriteCounter"
        Me.B_IC_WriteCounter.Size = New System.Drawing.Size(88, 24)
        Me.B_IC_WriteCounter.TabIndex = 100
        Me.B_IC_WriteCounter.Text = "Write counter"
        '
        'B_IC_ClearCounter
        '
        Me.B_IC_ClearCounter.Enabled = False
        Me.B_IC_ClearCounter.Location = New System.Drawing.Point(212, 282)
        Me.B_IC_ClearCounter.Name = "B_IC_ClearCounter"
        Me.B_IC_ClearCounter.Size = New System.Drawing.Size(176, 24)
        Me.B_IC_ClearCounter.TabIndex = 99
        Me.B_IC_ClearCounter.Text = "Clear counter"
        '
        'B_StopSample
        '
        Me.B_StopSample.Enabled = False
        Me.B_StopSample.Location = New System.Drawing.Point(25, 312)
        Me.B_StopSample.Name = "B_StopSample"
        Me.B_StopSample.Size = New System.Drawing.Size(176, 24)
        Me.B_StopSample.TabIndex = 98
        Me.B_StopSample.Text = "Stop the sample"
        '
        'B_StartSample
        '
        Me.B_StartSample.Location = New System.Drawing.Point(25, 282)
        Me.B_StartSample.Name = "B_StartSample"
        Me.B_StartSample.Size = New System.Drawing.Size(176, 24)
        Me.B_StartSample.TabIndex = 97
        Me.B_StartSample.Text = "Start the sample"
        '
        'GB_CounterCompare
        '
        Me.GB_CounterCompare.Controls.Add(Me.TB_IC_CompareValue)
        Me.GB_CounterCompare.Controls.Add(Me.L_IC_Label4)
        Me.GB_CounterCompare.Controls.Add(Me.L_IC_Label3)
        Me.GB_CounterCompare.Controls.Add(Me.L_IC_Label2)
        Me.GB_CounterCompare.Controls.Add(Me.LB_IC_SynchroTrigger)
        Me.GB_CounterCompare.Controls.Add(Me.LB_IC_CompareMode)
        Me.GB_CounterCompare.Location = New System.Drawing.Point(252, 156)
        Me.GB_CounterCompare.Name = "GB_CounterCompare"
        Me.GB_CounterCompare.Size = New System.Drawing.Size(320, 110)
        Me.GB_CounterCompare.TabIndex = 96
        Me.GB_CounterCompare.TabStop = False
        Me.GB_CounterCompare.Text = "Counter compare logic initialisation"
        '
        'TB_IC_CompareValue
        '
        Me.TB_IC_CompareValue.Location = New System.Drawing.Point(96, 25)
        Me.TB_IC_CompareValue.Name = "TB_IC_CompareValue"
        Me.TB_IC_CompareValue.Size = New System.Drawing.Size(208, 20)
        Me.TB_IC_CompareValue.TabIndex = 49
        Me.TB_IC_CompareValue.Text = "1"
        '
        'L_IC_Label4
        '
        Me.L_IC_Label4.AutoSize = True
        Me.L_IC_Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_IC_Label4.Location = New System.Drawing.Point(14, 30)
        Me.L_IC_Label4.Name = "L_IC_Label4"
        Me.L_IC_Label4.Size = New System.Drawing.Size(78, 13)
        Me.L_IC_Label4.TabIndex = 48
        Me.L_IC_Label4.Text = "Compare value"
        '
        'L_IC_Label3
        '
        Me.L_IC_Label3.AutoSize = True
        Me.L_IC_Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_IC_Label3.Location = New System.Drawing.Point(14, 80)
        Me.L_IC_Label3.Name = "L_IC_Label3"
        Me.L_IC_Label3.Size = New System.Drawing.Size(78, 13)
        Me.L_IC_Label3.TabIndex = 47
        Me.L_IC_Label3.Text = "Synchro trigger"
        '
        'L_IC_Label2
        '
        Me.L_IC_Label2.AutoSize = True
        Me.L_IC_Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_IC_Label2.Location = New System.Drawing.Point(14, 57)
        Me.L_IC_Label2.Name = "L_IC_Label2"
        Me.L_IC_Label2.Size = New System.Drawing.Size(78, 13)
        Me.L_IC_Label2.TabIndex = 46
        Me.L_IC_Label2.Text = "Compare mode"
        '
        'LB_IC_SynchroTrigger
        '
        Me.LB_IC_SynchroTrigger.AllowDrop = True
        Me.LB_IC_SynchroTrigger.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LB_IC_SynchroTrigger.FormattingEnabled = True
        Me.LB_IC_SynchroTrigger.Location = New System.Drawing.Point(96, 76)
        Me.LB_IC_SynchroTrigger.Name = "LB_IC_SynchroTrigger"
        Me.LB_IC_SynchroTrigger.Size = New System.Drawing.Size(208, 21)
        Me.LB_IC_SynchroTrigger.TabIndex = 5
        '
        'LB_IC_CompareMode
        '
        Me.LB_IC_CompareMode.AllowDrop = True
        Me.LB_IC_CompareMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LB_IC_CompareMode.FormattingEnabled = True
        Me.LB_IC_CompareMode.Location = New System.Drawing.Point(96, 53)
        Me.LB_IC_CompareMode.Name = "LB_IC_CompareMode"
        Me.LB_IC_CompareMode.Size = New System.Drawing.Size(208, 21)
        Me.LB_IC_CompareMode.TabIndex = 4
        '
        'GB_Counter
        '
        Me.GB_Counter.Controls.Add(Me.L_IC_Label1)
        Me.GB_Counter.Controls.Add(Me.L_IC_Label0)
        Me.GB_Counter.Controls.Add(Me.LB_IC_Option)
        Me.GB_Counter.Controls.Add(Me.LB_IC_Mode)
        Me.GB_Counter.Location = New System.Drawing.Point(12, 156)
        Me.GB_Counter.Name = "GB_Counter"
        Me.GB_Counter.Size = New System.Drawing.Size(230, 110)
        Me.GB_Counter.TabIndex = 95
        Me.GB_Counter.TabStop = False
        Me.GB_Counter.Text = "Counter configuration"
        '
        'L_IC_Label1
        '
        Me.L_IC_Label1.AutoSize = True
        Me.L_IC_Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_IC_Label1.Location = New System.Drawing.Point(6, 64)
        Me.L_IC_Label1.Name = "L_IC_Label1"
        Me.L_IC_Label1.Size = New System.Drawing.Size(76, 13)
        Me.L_IC_Label1.TabIndex = 47
        Me.L_IC_Label1.Text = "Counter option"
        '
        'L_IC_Label0
        '
        Me.L_IC_Label0.AutoSize = True
        Me.L_IC_Label0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_IC_Label0.Location = New System.Drawing.Point(9, 41)
        Me.L_IC_Label0.Name = "L_IC_Label0"
        Me.L_IC_Label0.Size = New System.Drawing.Size(73, 13)
        Me.L_IC_Label0.TabIndex = 46
        Me.L_IC_Label0.Text = "Counter mode"
        '
        'LB_IC_Option
        '
        Me.LB_IC_Option.AllowDrop = True
        Me.LB_IC_Option.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LB_IC_Option.FormattingEnabled = True
        Me.LB_IC_Option.Location = New System.Drawing.Point(88, 60)
        Me.LB_IC_Option.Name = "LB_IC_Option"
        Me.LB_IC_Option.Size = New System.Drawing.Size(129, 21)
        Me.LB_IC_Option.TabIndex = 5
        '
        'LB_IC_Mode
        '
        Me.LB_IC_Mode.AllowDrop = True
        Me.LB_IC_Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LB_IC_Mode.FormattingEnabled = True
        Me.LB_IC_Mode.Location = New System.Drawing.Point(88, 37)
        Me.LB_IC_Mode.Name = "LB_IC_Mode"
        Me.LB_IC_Mode.Size = New System.Drawing.Size(129, 21)
        Me.LB_IC_Mode.TabIndex = 4
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.label8)
        Me.groupBox1.Location = New System.Drawing.Point(12, 12)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(560, 46)
        Me.groupBox1.TabIndex = 94
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Description"
        '
        'label8
        '
        Me.label8.Location = New System.Drawing.Point(13, 16)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(541, 27)
        Me.label8.TabIndex = 0
        Me.label8.Text = "This sample read/write/clear the incremental counter."
        Me.label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label3
        '
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(380, 130)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(8, 16)
        Me.label3.TabIndex = 93
        Me.label3.Text = "-"
        '
        'label1
        '
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(324, 130)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(8, 16)
        Me.label1.TabIndex = 92
        Me.label1.Text = "-"
        '
        'label2
        '
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(268, 130)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(8, 16)
        Me.label2.TabIndex = 91
        Me.label2.Text = "-"
        '
        'TB_IPAddress_3
        '
        Me.TB_IPAddress_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_3.Location = New System.Drawing.Point(396, 130)
        Me.TB_IPAddress_3.MaxLength = 3
        Me.TB_IPAddress_3.Name = "TB_IPAddress_3"
        Me.TB_IPAddress_3.Size = New System.Drawing.Size(32, 20)
        Me.TB_IPAddress_3.TabIndex = 89
        '
        'TB_IPAddress_2
        '
        Me.TB_IPAddress_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_2.Location = New System.Drawing.Point(340, 130)
        Me.TB_IPAddress_2.MaxLength = 3
        Me.TB_IPAddress_2.Name = "TB_IPAddress_2"
        Me.TB_IPAddress_2.Size = New System.Drawing.Size(32, 20)
        Me.TB_IPAddress_2.TabIndex = 88
        '
        'TB_IPAddress_1
        '
        Me.TB_IPAddress_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_1.Location = New System.Drawing.Point(284, 130)
        Me.TB_IPAddress_1.MaxLength = 3
        Me.TB_IPAddress_1.Name = "TB_IPAddress_1"
        Me.TB_IPAddress_1.Size = New System.Drawing.Size(32, 20)
        Me.TB_IPAddress_1.TabIndex = 87
        '
        'TB_IPAddress_0
        '
        Me.TB_IPAddress_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TB_IPAddress_0.Location = New System.Drawing.Point(228, 130)
        Me.TB_IPAddress_0.MaxLength = 3
        Me.TB_IPAddress_0.Name = "TB_IPAddress_0"
        Me.TB_IPAddress_0.Size = New System.Drawing.Size(32, 20)
        Me.TB_IPAddress_0.TabIndex = 86
        '
        'label19
        '
        Me.label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label19.Location = New System.Drawing.Point(14, 132)
        Me.label19.Name = "label19"
        Me.label19.Size = New System.Drawing.Size(208, 16)
        Me.label19.TabIndex = 90
        Me.label19.Text = "IP address of the MSX-E371x module :"
        '
        'IncCounterReadWriteClear
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(582, 400)
        Me.Controls.Add(Me.GB_CounterInfo)
        Me.Controls.Add(Me.GB_Help)
        Me.Controls.Add(Me.B_IC_ReleaseCompare)
        Me.Controls.Add(Me.b_IC_InitCompare)
        Me.Controls.Add(Me.TB_IC_WriteCounter)
        Me.Controls.Add(Me.B_IC_WriteCounter)
        Me.Controls.Add(Me.B_IC_ClearCounter)
        Me.Controls.Add(Me.B_StopSample)
        Me.Controls.Add(Me.B_StartSample)
        Me.Controls.Add(Me.GB_CounterCompare)
        Me.Controls.Add(Me.GB_Counter)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.TB_IPAddress_3)
        Me.Controls.Add(Me.TB_IPAddress_2)
        Me.Controls.Add(Me.TB_IPAddress_1)
        Me.Controls.Add(Me.TB_IPAddress_0)
        Me.Controls.Add(Me.label19)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "IncCounterReadWriteClear"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IncCounterReadWriteClear"
        Me.GB_CounterInfo.ResumeLayout(False)
        Me.GB_Help.ResumeLayout(False)
        Me.GB_CounterCompare.ResumeLayout(False)
        Me.GB_CounterCompare.PerformLayout()
        Me.GB_Counter.ResumeLayout(False)
        Me.GB_Counter.PerformLayout()
        Me.groupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents T_ReadValue As System.Windows.Forms.Timer
    Private WithEvents GB_CounterInfo As System.Windows.Forms.GroupBox
    Private WithEvents L_CounterInfo As System.Windows.Forms.Label
    Private WithEvents GB_Help As System.Windows.Forms.GroupBox
    Private WithEvents L_Help As System.Windows.Forms.Label
    Private WithEvents B_IC_ReleaseCompare As System.Windows.Forms.Button
    Private WithEvents b_IC_InitCompare As System.Windows.Forms.Button
    Private WithEvents TB_IC_WriteCounter As System.Windows.Forms.TextBox
    Private WithEvents B_IC_WriteCounter As System.Windows.Forms.Button
    Private WithEvents B_IC_ClearCounter As System.Windows.Forms.Button
    Private WithEvents B_StopSample As System.Windows.Forms.Button
    Private WithEvents B_StartSample As System.Windows.Forms.Button
    Private WithEvents GB_CounterCompare As System.Windows.Forms.GroupBox
    Private WithEvents TB_IC_CompareValue As System.Windows.Forms.TextBox
    Private WithEvents L_IC_Label4 As System.Windows.Forms.Label
    Private WithEvents L_IC_Label3 As System.Windows.Forms.Label
    Private WithEvents L_IC_Label2 As System.Windows.Forms.Label
    Private WithEvents LB_IC_SynchroTrigger As System.Windows.Forms.ComboBox
    Private WithEvents LB_IC_CompareMode As System.Windows.Forms.ComboBox
    Private WithEvents GB_Counter As System.Windows.Forms.GroupBox
    Private WithEvents L_IC_Label1 As System.Windows.Forms.Label
    Private WithEvents L_IC_Label0 As System.Windows.Forms.Label
    Private WithEvents LB_IC_Option As System.Windows.Forms.ComboBox
    Private WithEvents LB_IC_Mode As System.Windows.Forms.ComboBox
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents TB_IPAddress_3 As System.Windows.Forms.TextBox
    Private WithEvents TB_IPAddress_2 As System.Windows.Forms.TextBox
    Private WithEvents TB_IPAddress_1 As System.Windows.Forms.TextBox
    Private WithEvents TB_IPAddress_0 As System.Windows.Forms.TextBox
    Private WithEvents label19 As System.Windows.Forms.Label
End Class
