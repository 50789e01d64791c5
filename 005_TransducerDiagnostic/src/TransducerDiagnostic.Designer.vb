<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TransducerDiagnostic
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TransducerDiagnostic))
        Me.GB_EventMonitoring = New System.Windows.Forms.GroupBox
        Me.TB_EventMonitor = New System.Windows.Forms.TextBox
        Me.B_StartEventMonitoring = New System.Windows.Forms.Button
        Me.B_StopEventMonitoring = New System.Windows.Forms.Button
        Me.GB_SecondaryTest = New System.Windows.Forms.GroupBox
        Me.b_SecondaryShortCircuitTest = New System.Windows.Forms.Button
        Me.B_SecondaryConnectionTest = New System.Windows.Forms.Button
        Me.label6 = New System.Windows.Forms.Label
        Me.LB_Channel = New System.Windows.Forms.ComboBox
        Me.GB_PrimaryTest = New System.Windows.Forms.GroupBox
        Me.B_RearmPrimary = New System.Windows.Forms.Button
        Me.b_PrimaryShortCircuitTest = New System.Windows.Forms.Button
        Me.B_PrimaryConnectionTest = New System.Windows.Forms.Button
        Me.B_PrimaryInitialisation = New System.Windows.Forms.Button
        Me.GB_DiagnosticInfo = New System.Windows.Forms.GroupBox
        Me.TB_DiagnosticStatus = New System.Windows.Forms.TextBox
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
        Me.T_Event = New System.Windows.Forms.Timer(Me.components)
        Me.GB_EventMonitoring.SuspendLayout()
        Me.GB_SecondaryTest.SuspendLayout()
        Me.GB_PrimaryTest.SuspendLayout()
        Me.GB_DiagnosticInfo.SuspendLayout()
        Me.GB_Help.SuspendLayout()
        Me.GB_Description.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB_EventMonitoring
        '
        Me.GB_EventMonitoring.Controls.Add(Me.TB_EventMonitor)
        Me.GB_EventMonitoring.Controls.Add(Me.B_StartEventMonitoring)
        Me.GB_EventMonitoring.Controls.Add(Me.B_StopEventMonitoring)
        Me.GB_EventMonitoring.Enabled = False
        Me.GB_EventMonitoring.Location = New System.Drawing.Point(581, 12)
        Me.GB_EventMonitoring.Name = "GB_EventMonitoring"
        Me.GB_EventMonitoring.Size = New System.Drawing.Size(365, 150)
        Me.GB_EventMonitoring.TabIndex = 111
        Me.GB_EventMonitoring.TabStop = False
        Me.GB_EventMonitoring.Text = "Event monitoring"
        '
        'TB_EventMonitor
        '
        Me.TB_EventMonitor.AcceptsReturn = True
        Me.TB_EventMonitor.BackColor = System.Drawing.SystemColors.Control
        Me.TB_EventMonitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_EventMonitor.Location = New System.Drawing.Point(14, 52)
        Me.TB_EventMonitor.Multiline = True
        Me.TB_EventMonitor.Name = "TB_EventMonitor"
        Me.TB_EventMonitor.ReadOnly = True
        Me.TB_EventMonitor.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_EventMonitor.Size = New System.Drawing.Size(336, 92)
        Me.TB_EventMonitor.TabIndex = 97
        '
        'B_StartEventMonitoring
        '
        Me.B_StartEventMonitoring.Location = New System.Drawing.Point(14, 22)
        Me.B_StartEventMonitoring.Name = "B_StartEventMonitoring"
        Me.B_StartEventMonitoring.Size = New System.Drawing.Size(135, 24)
        Me.B_StartEventMonitoring.TabIndex = 93
        Me.B_StartEventMonitoring.Text = "Start event monitoring"
        Me.B_StartEventMonitoring.UseVisualStyleBackColor = True
        '
        'B_StopEventMonitoring
        '
        Me.B_StopEventMonitoring.Enabled = False
        Me.B_StopEventMonitoring.Location = New System.Drawing.Point(215, 22)
        Me.B_StopEventMonitoring.Name = "B_StopEventMonitoring"
        Me.B_StopEventMonitoring.Size = New System.Drawing.Size(135, 24)
        Me.B_StopEventMonitoring.TabIndex = 91
        Me.B_StopEventMonitoring.Text = "Stop event monitoring"
        Me.B_StopEventMonitoring.UseVisualStyleBackColor = True
        '
        'GB_SecondaryTest
        '
        Me.GB_SecondaryTest.Controls.Add(Me.b_SecondaryShortCircuitTest)
        Me.GB_SecondaryTest.Controls.Add(Me.B_SecondaryConnectionTest)
        Me.GB_SecondaryTest.Controls.Add(Me.label6)
        Me.GB_SecondaryTest.Controls.Add(Me.LB_Channel)
        Me.GB_SecondaryTest.Enabled = False
        Me.GB_SecondaryTest.Location = New System.Drawing.Point(581, 168)
        Me.GB_SecondaryTest.Name = "GB_SecondaryTest"
        Me.GB_SecondaryTest.Size = New System.Drawing.Size(365, 105)
        Me.GB_SecondaryTest.TabIndex = 110
        Me.GB_SecondaryTest.TabStop = False
        Me.GB_SecondaryTest.Text = "Secondary test"
        '
        'b_SecondaryShortCircuitTest
        '
        Me.b_SecondaryShortCircuitTest.Location = New System.Drawing.Point(159, 63)
        Me.b_SecondaryShortCircuitTest.Name = "b_SecondaryShortCircuitTest"
        Me.b_SecondaryShortCircuitTest.Size = New System.Drawing.Size(200, 24)
        Me.b_SecondaryShortCircuitTest.TabIndex = 93
        Me.b_SecondaryShortCircuitTest.Text = "Secondary short circuit test"
        Me.b_SecondaryShortCircuitTest.UseVisualStyleBackColor = True
        '
        'B_SecondaryConnectionTest
        '
        Me.B_SecondaryConnectionTest.Location = New System.Drawing.Point(159, 29)
        Me.B_SecondaryConnectionTest.Name = "B_SecondaryConnectionTest"
        Me.B_SecondaryConnectionTest.Size = New System.Drawing.Size(200, 24)
        Me.B_SecondaryConnectionTest.TabIndex = 91
        Me.B_SecondaryConnectionTest.Text = "Secondary connection test"
        Me.B_SecondaryConnectionTest.UseVisualStyleBackColor = True
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(11, 50)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(91, 13)
        Me.label6.TabIndex = 89
        Me.label6.Text = "Channel selection"
        '
        'LB_Channel
        '
        Me.LB_Channel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LB_Channel.FormattingEnabled = True
        Me.LB_Channel.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8"})
        Me.LB_Channel.Location = New System.Drawing.Point(108, 50)
        Me.LB_Channel.Name = "LB_Channel"
        Me.LB_Channel.Size = New System.Drawing.Size(41, 21)
        Me.LB_Channel.TabIndex = 88
        '
        'GB_PrimaryTest
        '
        Me.GB_PrimaryTest.Controls.Add(Me.B_RearmPrimary)
        Me.GB_PrimaryTest.Controls.Add(Me.b_PrimaryShortCircuitTest)
        Me.GB_PrimaryTest.Controls.Add(Me.B_PrimaryConnectionTest)
        Me.GB_PrimaryTest.Controls.Add(Me.B_PrimaryInitialisation)
        Me.GB_PrimaryTest.Enabled = False
        Me.GB_PrimaryTest.Location = New System.Drawing.Point(12, 168)
        Me.GB_PrimaryTest.Name = "GB_PrimaryTest"
        Me.GB_PrimaryTest.Size = New System.Drawing.Size(563, 105)
        Me.GB_PrimaryTest.TabIndex = 109
        Me.GB_PrimaryTest.TabStop = False
        Me.GB_PrimaryTest.Text = "Primary test"
        '
        'B_RearmPrimary
        '
        Me.B_RearmPrimary.Location = New System.Drawing.Point(357, 63)
        Me.B_RearmPrimary.Name = "B_RearmPrimary"
        Me.B_RearmPrimary.Size = New System.Drawing.Size(200, 24)
        Me.B_RearmPrimary.TabIndex = 94
        Me.B_RearmPrimary.Text = "Rearm primary short circuit"
        Me.B_RearmPrimary.UseVisualStyleBackColor = True
        '
        'b_PrimaryShortCircuitTest
        '
        Me.b_PrimaryShortCircuitTest.Location = New System.Drawing.Point(6, 63)
        Me.b_PrimaryShortCircuitTest.Name = "b_PrimaryShortCircuitTest"
        Me.b_PrimaryShortCircuitTest.Size = New System.Drawing.Size(200, 24)
        Me.b_PrimaryShortCircuitTest.TabIndex = 93
        Me.b_PrimaryShortCircuitTest.Text = "Primary short circuit test"
        Me.b_PrimaryShortCircuitTest.UseVisualStyleBackColor = True
        '
        'B_PrimaryConnectionTest
        '
        Me.B_PrimaryConnectionTest.Enabled = False
        Me.B_PrimaryConnectionTest.Location = New System.Drawing.Point(357, 29)
        Me.B_PrimaryConnectionTest.Name = "B_PrimaryConnectionTest"
        Me.B_PrimaryConnectionTest.Size = New System.Drawing.Size(200, 24)
        Me.B_PrimaryConnectionTest.TabIndex = 92
        Me.B_PrimaryConnectionTest.Text = "Primary connection test"
        Me.B_PrimaryConnectionTest.UseVisualStyleBackColor = True
        '
        'B_PrimaryInitialisation
        '
        Me.B_PrimaryInitialisation.Location = New System.Drawing.Point(6, 29)
        Me.B_PrimaryInitialisation.Name = "B_PrimaryInitialisation"
        Me.B_PrimaryInitialisation.Size = New System.Drawing.Size(200, 24)
        Me.B_PrimaryInitialisation.TabIndex = 91
        Me.B_PrimaryInitialisation.Text = "Primary connection test initialisation"
        Me.B_PrimaryInitialisation.UseVisualStyleBackColor = True
        '
        'GB_DiagnosticInfo
        '
        Me.GB_DiagnosticInfo.Controls.Add(Me.TB_DiagnosticStatus)
        Me.GB_DiagnosticInfo.Location = New System.Drawing.Point(12, 279)
        Me.GB_DiagnosticInfo.Name = "GB_DiagnosticInfo"
        Me.GB_DiagnosticInfo.Size = New System.Drawing.Size(934, 166)
        Me.GB_DiagnosticInfo.TabIndex = 108
        Me.GB_DiagnosticInfo.TabStop = False
        Me.GB_DiagnosticInfo.Text = "Diagnostic information"
        '
        'TB_DiagnosticStatus
        '
        Me.TB_DiagnosticStatus.AcceptsReturn = True
        Me.TB_DiagnosticStatus.BackColor = System.Drawing.SystemColors.Control
        Me.TB_DiagnosticStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_DiagnosticStatus.Location = New System.Drawing.Point(6, 19)
        Me.TB_DiagnosticStatus.Multiline = True
        Me.TB_DiagnosticStatus.Name = "TB_DiagnosticStatus"
        Me.TB_DiagnosticStatus.ReadOnly = True
        Me.TB_DiagnosticStatus.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_DiagnosticStatus.Size = New System.Drawing.Size(922, 141)
        Me.TB_DiagnosticStatus.TabIndex = 0
        '
        'B_Connect
        '
        Me.B_Connect.Location = New System.Drawing.Point(432, 140)
        Me.B_Connect.Name = "B_Connect"
        Me.B_Connect.Size = New System.Drawing.Size(137, 29)
        Me.B_Connect.TabIndex = 107
        Me.B_Connect.Text = "Connect"
        Me.B_Connect.UseVisualStyleBackColor = True
        '
        'GB_Help
        '
        Me.GB_Help.Controls.Add(Me.L_Help)
        Me.GB_Help.Location = New System.Drawing.Point(12, 66)
        Me.GB_Help.Name = "GB_Help"
        Me.GB_Help.Size = New System.Drawing.Size(563, 68)
        Me.GB_Help.TabIndex = 106
        Me.GB_Help.TabStop = False
        Me.GB_Help.Text = "Help"
        '
        'L_Help
        '
        Me.L_Help.Location = New System.Drawing.Point(8, 16)
        Me.L_Help.Name = "L_Help"
        Me.L_Help.Size = New System.Drawing.Size(549, 43)
        Me.L_Help.TabIndex = 0
        Me.L_Help.Text = "You must first enter the IP address of the MSX-E371x module and after this you ca" & _
            "n start each test."
        Me.L_Help.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB_Description
        '
        Me.GB_Description.Controls.Add(Me.L_Description)
        Me.GB_Description.Location = New System.Drawing.Point(12, 12)
        Me.GB_Description.Name = "GB_Description"
        Me.GB_Description.Size = New System.Drawing.Size(563, 46)
        Me.GB_Description.TabIndex = 105
        Me.GB_Description.TabStop = False
        Me.GB_Description.Text = "Description"
        '
        'L_Description
        '
        Me.L_Description.Location = New System.Drawing.Point(8, 16)
        Me.L_Description.Name = "L_Description"
        Me.L_Description.Size = New System.Drawing.Size(549, 27)
        Me.L_Description.TabIndex = 0
        Me.L_Description.Text = "This sample gives the possibility to test the transducer diagnostics."
        Me.L_Description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label3
        '
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(375, 143)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(8, 16)
        Me.label3.TabIndex = 104
        Me.label3.Text = "-"
        '
        'label1
        '
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(319, 143)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(8, 16)
        Me.label1.TabIndex = 103
        Me.label1.Text = "-"
        '
        'label2
        '
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(263, 143)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(8, 16)
        Me.label2.TabIndex = 102
        Me.label2.Text = "-"
        '
        'TB_IPAddress_3
        '
        Me.TB_IPAddress_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_3.Location = New System.Drawing.Point(389, 145)
        Me.TB_IPAddress_3.MaxLength = 3
        Me.TB_IPAddress_3.Name = "TB_IPAddress_3"
        Me.TB_IPAddress_3.Size = New System.Drawing.Size(32, 20)
        Me.TB_IPAddress_3.TabIndex = 100
        '
        'TB_IPAddress_2
        '
        Me.TB_IPAddress_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_2.Location = New System.Drawing.Point(335, 145)
        Me.TB_IPAddress_2.MaxLength = 3
        Me.TB_IPAddress_2.Name = "TB_IPAddress_2"
        Me.TB_IPAddress_2.Size = New System.Drawing.Size(32, 20)
        Me.TB_IPAddress_2.TabIndex = 99
        '
        'TB_IPAddress_1
        '
        Me.TB_IPAddress_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_1.Location = New System.Drawing.Point(277, 145)
        Me.TB_IPAddress_1.MaxLength = 3
        Me.TB_IPAddress_1.Name = "TB_IPAddress_1"
        Me.TB_IPAddress_1.Size = New System.Drawing.Size(32, 20)
        Me.TB_IPAddress_1.TabIndex = 98
        '
        'TB_IPAddress_0
        '
        Me.TB_IPAddress_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TB_IPAddress_0.Location = New System.Drawing.Point(225, 145)
        Me.TB_IPAddress_0.MaxLength = 3
        Me.TB_IPAddress_0.Name = "TB_IPAddress_0"
        Me.TB_IPAddress_0.Size = New System.Drawing.Size(32, 20)
        Me.TB_IPAddress_0.TabIndex = 97
        '
        'label19
        '
        Me.label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label19.Location = New System.Drawing.Point(15, 149)
        Me.label19.Name = "label19"
        Me.label19.Size = New System.Drawing.Size(208, 16)
        Me.label19.TabIndex = 101
        Me.label19.Text = "IP address of the MSX-E371x module :"
        '
        'T_Event
        '
        Me.T_Event.Interval = 1
        '
        'TransducerDiagnostic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(963, 459)
        Me.Controls.Add(Me.GB_EventMonitoring)
        Me.Controls.Add(Me.GB_SecondaryTest)
        Me.Controls.Add(Me.GB_PrimaryTest)
        Me.Controls.Add(Me.GB_DiagnosticInfo)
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
        Me.Name = "TransducerDiagnostic"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TransducerDiagnostic"
        Me.GB_EventMonitoring.ResumeLayout(False)
        Me.GB_EventMonitoring.PerformLayout()
        Me.GB_SecondaryTest.ResumeLayout(False)
        Me.GB_SecondaryTest.PerformLayout()
        Me.GB_PrimaryTest.ResumeLayout(False)
        Me.GB_DiagnosticInfo.ResumeLayout(False)
        Me.GB_DiagnosticInfo.PerformLayout()
        Me.GB_Help.ResumeLayout(False)
        Me.GB_Description.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents GB_EventMonitoring As System.Windows.Forms.GroupBox
    Private WithEvents TB_EventMonitor As System.Windows.Forms.TextBox
    Private WithEvents B_StartEventMonitoring As System.Windows.Forms.Button
    Private WithEvents B_StopEventMonitoring As System.Windows.Forms.Button
    Private WithEvents GB_SecondaryTest As System.Windows.Forms.GroupBox
    Private WithEvents b_SecondaryShortCircuitTest As System.Windows.Forms.Button
    Private WithEvents B_SecondaryConnectionTest As System.Windows.Forms.Button
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents LB_Channel As System.Windows.Forms.ComboBox
    Private WithEvents GB_PrimaryTest As System.Windows.Forms.GroupBox
    Private WithEvents B_RearmPrimary As System.Windows.Forms.Button
    Private WithEvents b_PrimaryShortCircuitTest As System.Windows.Forms.Button
    Private WithEvents B_PrimaryConnectionTest As System.Windows.Forms.Button
    Private WithEvents B_PrimaryInitialisation As System.Windows.Forms.Button
    Private WithEvents GB_DiagnosticInfo As System.Windows.Forms.GroupBox
    Private WithEvents TB_DiagnosticStatus As System.Windows.Forms.TextBox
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
    Private WithEvents T_Event As System.Windows.Forms.Timer
End Class
