<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TransducerAutoRefresh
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TransducerAutoRefresh))
        Me.GB_AutoRefreshInfo = New System.Windows.Forms.GroupBox
        Me.L_AutoRefreshInfo = New System.Windows.Forms.Label
        Me.B_StopSample = New System.Windows.Forms.Button
        Me.B_StartSample = New System.Windows.Forms.Button
        Me.GB_TriggerConfiguration = New System.Windows.Forms.GroupBox
        Me.TB_HTriggerCount = New System.Windows.Forms.TextBox
        Me.TB_SequenceTrigger = New System.Windows.Forms.TextBox
        Me.LB_HWEdge = New System.Windows.Forms.ComboBox
        Me.LB_TriggerMode = New System.Windows.Forms.ComboBox
        Me.LB_TriggerSource = New System.Windows.Forms.ComboBox
        Me.L_TR_Label2 = New System.Windows.Forms.Label
        Me.L_TR_Label4 = New System.Windows.Forms.Label
        Me.L_TR_Label3 = New System.Windows.Forms.Label
        Me.L_TR_Label1 = New System.Windows.Forms.Label
        Me.L_TR_Label0 = New System.Windows.Forms.Label
        Me.GB_DataFormat = New System.Windows.Forms.GroupBox
        Me.CB_DataFrameIncCounter = New System.Windows.Forms.CheckBox
        Me.CB_DataFrameTemperature = New System.Windows.Forms.CheckBox
        Me.CB_DataFrameInvert = New System.Windows.Forms.CheckBox
        Me.CB_DataFrameMetric = New System.Windows.Forms.CheckBox
        Me.CB_DataFrameTimeStamp = New System.Windows.Forms.CheckBox
        Me.GB_AutoRefresh = New System.Windows.Forms.GroupBox
        Me.CB_Channel7 = New System.Windows.Forms.CheckBox
        Me.CB_Channel6 = New System.Windows.Forms.CheckBox
        Me.CB_Channel5 = New System.Windows.Forms.CheckBox
        Me.CB_Channel4 = New System.Windows.Forms.CheckBox
        Me.CB_Channel3 = New System.Windows.Forms.CheckBox
        Me.CB_Channel2 = New System.Windows.Forms.CheckBox
        Me.CB_Channel1 = New System.Windows.Forms.CheckBox
        Me.CB_Channel0 = New System.Windows.Forms.CheckBox
        Me.TB_AverageValue = New System.Windows.Forms.TextBox
        Me.L_AR_Label1 = New System.Windows.Forms.Label
        Me.L_AR_Label0 = New System.Windows.Forms.Label
        Me.LB_AverageMode = New System.Windows.Forms.ComboBox
        Me.GB_Transducers = New System.Windows.Forms.GroupBox
        Me.L_TransducerInfo = New System.Windows.Forms.Label
        Me.L_NbrOfTransducers = New System.Windows.Forms.Label
        Me.label5 = New System.Windows.Forms.Label
        Me.label4 = New System.Windows.Forms.Label
        Me.LB_TransducerList = New System.Windows.Forms.ComboBox
        Me.B_Connect = New System.Windows.Forms.Button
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
        Me.GB_Thermocouple = New System.Windows.Forms.GroupBox
        Me.L_T_Label3 = New System.Windows.Forms.Label
        Me.L_T_Label2 = New System.Windows.Forms.Label
        Me.L_T_Label1 = New System.Windows.Forms.Label
        Me.L_T_Label0 = New System.Windows.Forms.Label
        Me.LB_T_Format = New System.Windows.Forms.ComboBox
        Me.LB_T_Frequency = New System.Windows.Forms.ComboBox
        Me.LB_T_Gain = New System.Windows.Forms.ComboBox
        Me.LB_T_Thermocouple = New System.Windows.Forms.ComboBox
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
        Me.GB_AcquisitionMode = New System.Windows.Forms.GroupBox
        Me.L_Info = New System.Windows.Forms.Label
        Me.RB_DataServer = New System.Windows.Forms.RadioButton
        Me.RB_SOAP = New System.Windows.Forms.RadioButton
        Me.DisplayTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ReadTimer = New System.Windows.Forms.Timer(Me.components)
        Me.GB_AutoRefreshInfo.SuspendLayout()
        Me.GB_TriggerConfiguration.SuspendLayout()
        Me.GB_DataFormat.SuspendLayout()
        Me.GB_AutoRefresh.SuspendLayout()
        Me.GB_Transducers.SuspendLayout()
        Me.GB_CounterCompare.SuspendLayout()
        Me.GB_Counter.SuspendLayout()
        Me.GB_Thermocouple.SuspendLayout()
        Me.GB_Help.SuspendLayout()
        Me.GB_Description.SuspendLayout()
        Me.GB_AcquisitionMode.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB_AutoRefreshInfo
        '
        Me.GB_AutoRefreshInfo.Controls.Add(Me.L_AutoRefreshInfo)
        Me.GB_AutoRefreshInfo.Location = New System.Drawing.Point(12, 604)
        Me.GB_AutoRefreshInfo.Name = "GB_AutoRefreshInfo"
        Me.GB_AutoRefreshInfo.Size = New System.Drawing.Size(899, 106)
        Me.GB_AutoRefreshInfo.TabIndex = 107
        Me.GB_AutoRefreshInfo.TabStop = False
        Me.GB_AutoRefreshInfo.Text = "Auto refresh information"
        '
        'L_AutoRefreshInfo
        '
        Me.L_AutoRefreshInfo.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_AutoRefreshInfo.ForeColor = System.Drawing.Color.Black
        Me.L_AutoRefreshInfo.Location = New System.Drawing.Point(6, 16)
        Me.L_AutoRefreshInfo.Name = "L_AutoRefreshInfo"
        Me.L_AutoRefreshInfo.Size = New System.Drawing.Size(881, 78)
        Me.L_AutoRefreshInfo.TabIndex = 0
        '
        'B_StopSample
        '
        Me.B_StopSample.Enabled = False
        Me.B_StopSample.Location = New System.Drawing.Point(581, 574)
        Me.B_StopSample.Name = "B_StopSample"
        Me.B_StopSample.Size = New System.Drawing.Size(330, 24)
        Me.B_StopSample.TabIndex = 106
        Me.B_StopSample.Text = "Stop the sample"
        '
        'B_StartSample
        '
        Me.B_StartSample.Enabled = False
        Me.B_StartSample.Location = New System.Drawing.Point(581, 534)
        Me.B_StartSample.Name = "B_StartSample"
        Me.B_StartSample.Size = New System.Drawing.Size(330, 24)
        Me.B_StartSample.TabIndex = 105
        Me.B_StartSample.Text = "Start the sample"
        '
        'GB_TriggerConfiguration
        '
        Me.GB_TriggerConfiguration.Controls.Add(Me.TB_HTriggerCount)
        Me.GB_TriggerConfiguration.Controls.Add(Me.TB_SequenceTrigger)
        Me.GB_TriggerConfiguration.Controls.Add(Me.LB_HWEdge)
        Me.GB_TriggerConfiguration.Controls.Add(Me.LB_TriggerMode)
        Me.GB_TriggerConfiguration.Controls.Add(Me.LB_TriggerSource)
        Me.GB_TriggerConfiguration.Controls.Add(Me.L_TR_Label2)
        Me.GB_TriggerConfiguration.Controls.Add(Me.L_TR_Label4)
        Me.GB_TriggerConfiguration.Controls.Add(Me.L_TR_Label3)
        Me.GB_TriggerConfiguration.Controls.Add(Me.L_TR_Label1)
        Me.GB_TriggerConfiguration.Controls.Add(Me.L_TR_Label0)
        Me.GB_TriggerConfiguration.Enabled = False
        Me.GB_TriggerConfiguration.Location = New System.Drawing.Point(581, 243)
        Me.GB_TriggerConfiguration.Name = "GB_TriggerConfiguration"
        Me.GB_TriggerConfiguration.Size = New System.Drawing.Size(330, 154)
        Me.GB_TriggerConfiguration.TabIndex = 104
        Me.GB_TriggerConfiguration.TabStop = False
        Me.GB_TriggerConfiguration.Text = "Trigger configuration"
        '
        'TB_HTriggerCount
        '
        Me.TB_HTriggerCount.Location = New System.Drawing.Point(153, 120)
        Me.TB_HTriggerCount.Name = "TB_HTriggerCount"
        Me.TB_HTriggerCount.Size = New System.Drawing.Size(146, 20)
        Me.TB_HTriggerCount.TabIndex = 49
        Me.TB_HTriggerCount.Text = "1"
        '
        'TB_SequenceTrigger
        '
        Me.TB_SequenceTrigger.Location = New System.Drawing.Point(153, 71)
        Me.TB_SequenceTrigger.Name = "TB_SequenceTrigger"
        Me.TB_SequenceTrigger.Size = New System.Drawing.Size(146, 20)
        Me.TB_SequenceTrigger.TabIndex = 49
        Me.TB_SequenceTrigger.Text = "1"
        '
        'LB_HWEdge
        '
        Me.LB_HWEdge.AllowDrop = True
        Me.LB_HWEdge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LB_HWEdge.FormattingEnabled = True
        Me.LB_HWEdge.Location = New System.Drawing.Point(153, 97)
        Me.LB_HWEdge.Name = "LB_HWEdge"
        Me.LB_HWEdge.Size = New System.Drawing.Size(146, 21)
        Me.LB_HWEdge.TabIndex = 5
        '
        'LB_TriggerMode
        '
        Me.LB_TriggerMode.AllowDrop = True
        Me.LB_TriggerMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LB_TriggerMode.FormattingEnabled = True
        Me.LB_TriggerMode.Location = New System.Drawing.Point(153, 44)
        Me.LB_TriggerMode.Name = "LB_TriggerMode"
        Me.LB_TriggerMode.Size = New System.Drawing.Size(146, 21)
        Me.LB_TriggerMode.TabIndex = 5
        '
        'LB_TriggerSource
        '
        Me.LB_TriggerSource.AllowDrop = True
        Me.LB_TriggerSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LB_TriggerSource.FormattingEnabled = True
        Me.LB_TriggerSource.Location = New System.Drawing.Point(153, 21)
        Me.LB_TriggerSource.Name = "LB_TriggerSource"
        Me.LB_TriggerSource.Size = New System.Drawing.Size(146, 21)
        Me.LB_TriggerSource.TabIndex = 5
        '
        'L_TR_Label2
        '
        Me.L_TR_Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TR_Label2.Location = New System.Drawing.Point(27, 64)
        Me.L_TR_Label2.Name = "L_TR_Label2"
        Me.L_TR_Label2.Size = New System.Drawing.Size(130, 36)
        Me.L_TR_Label2.TabIndex = 84
        Me.L_TR_Label2.Text = "Nbr of sequence to acquire for each trigger"
        '
        'L_TR_Label4
        '
        Me.L_TR_Label4.AutoSize = True
        Me.L_TR_Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TR_Label4.Location = New System.Drawing.Point(27, 123)
        Me.L_TR_Label4.Name = "L_TR_Label4"
        Me.L_TR_Label4.Size = New System.Drawing.Size(115, 13)
        Me.L_TR_Label4.TabIndex = 84
        Me.L_TR_Label4.Text = "Hardware trigger count"
        '
        'L_TR_Label3
        '
        Me.L_TR_Label3.AutoSize = True
        Me.L_TR_Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TR_Label3.Location = New System.Drawing.Point(27, 100)
        Me.L_TR_Label3.Name = "L_TR_Label3"
        Me.L_TR_Label3.Size = New System.Drawing.Size(112, 13)
        Me.L_TR_Label3.TabIndex = 84
        Me.L_TR_Label3.Text = "Hardware trigger edge"
        '
        'L_TR_Label1
        '
        Me.L_TR_Label1.AutoSize = True
        Me.L_TR_Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TR_Label1.Location = New System.Drawing.Point(27, 44)
        Me.L_TR_Label1.Name = "L_TR_Label1"
        Me.L_TR_Label1.Size = New System.Drawing.Size(69, 13)
        Me.L_TR_Label1.TabIndex = 84
        Me.L_TR_Label1.Text = "Trigger mode"
        '
        'L_TR_Label0
        '
        Me.L_TR_Label0.AutoSize = True
        Me.L_TR_Label0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TR_Label0.Location = New System.Drawing.Point(27, 21)
        Me.L_TR_Label0.Name = "L_TR_Label0"
        Me.L_TR_Label0.Size = New System.Drawing.Size(75, 13)
        Me.L_TR_Label0.TabIndex = 84
        Me.L_TR_Label0.Text = "Trigger source"
        '
        'GB_DataFormat
        '
        Me.GB_DataFormat.Controls.Add(Me.CB_DataFrameIncCounter)
        Me.GB_DataFormat.Controls.Add(Me.CB_DataFrameTemperature)
        Me.GB_DataFormat.Controls.Add(Me.CB_DataFrameInvert)
        Me.GB_DataFormat.Controls.Add(Me.CB_DataFrameMetric)
        Me.GB_DataFormat.Controls.Add(Me.CB_DataFrameTimeStamp)
        Me.GB_DataFormat.Enabled = False
        Me.GB_DataFormat.Location = New System.Drawing.Point(395, 243)
        Me.GB_DataFormat.Name = "GB_DataFormat"
        Me.GB_DataFormat.Size = New System.Drawing.Size(180, 154)
        Me.GB_DataFormat.TabIndex = 103
        Me.GB_DataFormat.TabStop = False
        Me.GB_DataFormat.Text = "Data frame configuration"
        '
        'CB_DataFrameIncCounter
        '
        Me.CB_DataFrameIncCounter.AutoSize = True
        Me.CB_DataFrameIncCounter.Location = New System.Drawing.Point(20, 122)
        Me.CB_DataFrameIncCounter.Name = "CB_DataFrameIncCounter"
        Me.CB_DataFrameIncCounter.Size = New System.Drawing.Size(116, 17)
        Me.CB_DataFrameIncCounter.TabIndex = 92
        Me.CB_DataFrameIncCounter.Text = "With counter value"
        Me.CB_DataFrameIncCounter.UseVisualStyleBackColor = True
        '
        'CB_DataFrameTemperature
        '
        Me.CB_DataFrameTemperature.AutoSize = True
        Me.CB_DataFrameTemperature.Location = New System.Drawing.Point(20, 99)
        Me.CB_DataFrameTemperature.Name = "CB_DataFrameTemperature"
        Me.CB_DataFrameTemperature.Size = New System.Drawing.Size(147, 17)
        Me.CB_DataFrameTemperature.TabIndex = 91
        Me.CB_DataFrameTemperature.Text = "With external temperature"
        Me.CB_DataFrameTemperature.UseVisualStyleBackColor = True
        '
        'CB_DataFrameInvert
        '
        Me.CB_DataFrameInvert.AutoSize = True
        Me.CB_DataFrameInvert.Location = New System.Drawing.Point(20, 76)
        Me.CB_DataFrameInvert.Name = "CB_DataFrameInvert"
        Me.CB_DataFrameInvert.Size = New System.Drawing.Size(93, 17)
        Me.CB_DataFrameInvert.TabIndex = 90
        Me.CB_DataFrameInvert.Text = "Invert the sign"
        Me.CB_DataFrameInvert.UseVisualStyleBackColor = True
        '
        'CB_DataFrameMetric
        '
        Me.CB_DataFrameMetric.AutoSize = True
        Me.CB_DataFrameMetric.Location = New System.Drawing.Point(20, 53)
        Me.CB_DataFrameMetric.Name = "CB_DataFrameMetric"
        Me.CB_DataFrameMetric.Size = New System.Drawing.Size(134, 17)
        Me.CB_DataFrameMetric.TabIndex = 89
        Me.CB_DataFrameMetric.Text = "Convert in metric value"
        Me.CB_DataFrameMetric.UseVisualStyleBackColor = True
        '
        'CB_DataFrameTimeStamp
        '
        Me.CB_DataFrameTimeStamp.AutoSize = True
        Me.CB_DataFrameTimeStamp.Location = New System.Drawing.Point(20, 30)
        Me.CB_DataFrameTimeStamp.Name = "CB_DataFrameTimeStamp"
        Me.CB_DataFrameTimeStamp.Size = New System.Drawing.Size(101, 17)
        Me.CB_DataFrameTimeStamp.TabIndex = 88
        Me.CB_DataFrameTimeStamp.Text = "With time stamp"
        Me.CB_DataFrameTimeStamp.UseVisualStyleBackColor = True
        '
        'GB_AutoRefresh
        '
        Me.GB_AutoRefresh.Controls.Add(Me.CB_Channel7)
        Me.GB_AutoRefresh.Controls.Add(Me.CB_Channel6)
        Me.GB_AutoRefresh.Controls.Add(Me.CB_Channel5)
        Me.GB_AutoRefresh.Controls.Add(Me.CB_Channel4)
        Me.GB_AutoRefresh.Controls.Add(Me.CB_Channel3)
        Me.GB_AutoRefresh.Controls.Add(Me.CB_Channel2)
        Me.GB_AutoRefresh.Controls.Add(Me.CB_Channel1)
        Me.GB_AutoRefresh.Controls.Add(Me.CB_Channel0)
        Me.GB_AutoRefresh.Controls.Add(Me.TB_AverageValue)
        Me.GB_AutoRefresh.Controls.Add(Me.L_AR_Label1)
        Me.GB_AutoRefresh.Controls.Add(Me.L_AR_Label0)
        Me.GB_AutoRefresh.Controls.Add(Me.LB_AverageMode)
        Me.GB_AutoRefresh.Enabled = False
        Me.GB_AutoRefresh.Location = New System.Drawing.Point(12, 243)
        Me.GB_AutoRefresh.Name = "GB_AutoRefresh"
        Me.GB_AutoRefresh.Size = New System.Drawing.Size(377, 154)
        Me.GB_AutoRefresh.TabIndex = 102
        Me.GB_AutoRefresh.TabStop = False
        Me.GB_AutoRefresh.Text = "Auto refresh configuration"
        '
        'CB_Channel7
        '
        Me.CB_Channel7.AutoSize = True
        Me.CB_Channel7.Location = New System.Drawing.Point(271, 103)
        Me.CB_Channel7.Name = "CB_Channel7"
        Me.CB_Channel7.Size = New System.Drawing.Size(74, 17)
        Me.CB_Channel7.TabIndex = 94
        Me.CB_Channel7.Text = "Channel 7"
        Me.CB_Channel7.UseVisualStyleBackColor = True
        '
        'CB_Channel6
        '
        Me.CB_Channel6.AutoSize = True
        Me.CB_Channel6.Location = New System.Drawing.Point(191, 103)
        Me.CB_Channel6.Name = "CB_Channel6"
        Me.CB_Channel6.Size = New System.Drawing.Size(74, 17)
        Me.CB_Channel6.TabIndex = 93
        Me.CB_Channel6.Text = "Channel 6"
        Me.CB_Channel6.UseVisualStyleBackColor = True
        '
        'CB_Channel5
        '
        Me.CB_Channel5.AutoSize = True
        Me.CB_Channel5.Location = New System.Drawing.Point(111, 103)
        Me.CB_Channel5.Name = "CB_Channel5"
        Me.CB_Channel5.Size = New System.Drawing.Size(74, 17)
        Me.CB_Channel5.TabIndex = 92
        Me.CB_Channel5.Text = "Channel 5"
        Me.CB_Channel5.UseVisualStyleBackColor = True
        '
        'CB_Channel4
        '
        Me.CB_Channel4.AutoSize = True
        Me.CB_Channel4.Location = New System.Drawing.Point(31, 103)
        Me.CB_Channel4.Name = "CB_Channel4"
        Me.CB_Channel4.Size = New System.Drawing.Size(74, 17)
        Me.CB_Channel4.TabIndex = 91
        Me.CB_Channel4.Text = "Channel 4"
        Me.CB_Channel4.UseVisualStyleBackColor = True
        '
        'CB_Channel3
        '
        Me.CB_Channel3.AutoSize = True
        Me.CB_Channel3.Location = New System.Drawing.Point(271, 80)
        Me.CB_Channel3.Name = "CB_Channel3"
        Me.CB_Channel3.Size = New System.Drawing.Size(74, 17)
        Me.CB_Channel3.TabIndex = 90
        Me.CB_Channel3.Text = "Channel 3"
        Me.CB_Channel3.UseVisualStyleBackColor = True
        '
        'CB_Channel2
        '
        Me.CB_Channel2.AutoSize = True
        Me.CB_Channel2.Location = New System.Drawing.Point(191, 80)
        Me.CB_Channel2.Name = "CB_Channel2"
        Me.CB_Channel2.Size = New System.Drawing.Size(74, 17)
        Me.CB_Channel2.TabIndex = 89
        Me.CB_Channel2.Text = "Channel 2"
        Me.CB_Channel2.UseVisualStyleBackColor = True
        '
        'CB_Channel1
        '
        Me.CB_Channel1.AutoSize = True
        Me.CB_Channel1.Location = New System.Drawing.Point(111, 80)
        Me.CB_Channel1.Name = "CB_Channel1"
        Me.CB_Channel1.Size = New System.Drawing.Size(74, 17)
        Me.CB_Channel1.TabIndex = 88
        Me.CB_Channel1.Text = "Channel 1"
        Me.CB_Channel1.UseVisualStyleBackColor = True
        '
        'CB_Channel0
        '
        Me.CB_Channel0.AutoSize = True
        Me.CB_Channel0.Location = New System.Drawing.Point(31, 80)
        Me.CB_Channel0.Name = "CB_Channel0"
        Me.CB_Channel0.Size = New System.Drawing.Size(74, 17)
        Me.CB_Channel0.TabIndex = 87
        Me.CB_Channel0.Text = "Channel 0"
        Me.CB_Channel0.UseVisualStyleBackColor = True
        '
        'TB_AverageValue
        '
        Me.TB_AverageValue.Location = New System.Drawing.Point(316, 34)
        Me.TB_AverageValue.Name = "TB_AverageValue"
        Me.TB_AverageValue.Size = New System.Drawing.Size(45, 20)
        Me.TB_AverageValue.TabIndex = 86
        Me.TB_AverageValue.Text = "1"
        '
        'L_AR_Label1
        '
        Me.L_AR_Label1.AutoSize = True
        Me.L_AR_Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_AR_Label1.Location = New System.Drawing.Point(234, 34)
        Me.L_AR_Label1.Name = "L_AR_Label1"
        Me.L_AR_Label1.Size = New System.Drawing.Size(76, 13)
        Me.L_AR_Label1.TabIndex = 85
        Me.L_AR_Label1.Text = "Average value"
        '
        'L_AR_Label0
        '
        Me.L_AR_Label0.AutoSize = True
        Me.L_AR_Label0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_AR_Label0.Location = New System.Drawing.Point(9, 34)
        Me.L_AR_Label0.Name = "L_AR_Label0"
        Me.L_AR_Label0.Size = New System.Drawing.Size(76, 13)
        Me.L_AR_Label0.TabIndex = 84
        Me.L_AR_Label0.Text = "Average mode"
        '
        'LB_AverageMode
        '
        Me.LB_AverageMode.AllowDrop = True
        Me.LB_AverageMode.FormattingEnabled = True
        Me.LB_AverageMode.Location = New System.Drawing.Point(91, 34)
        Me.LB_AverageMode.Name = "LB_AverageMode"
        Me.LB_AverageMode.Size = New System.Drawing.Size(129, 21)
        Me.LB_AverageMode.TabIndex = 5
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
        Me.GB_Transducers.TabIndex = 101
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
        Me.B_Connect.TabIndex = 100
        Me.B_Connect.Text = "Connect"
        Me.B_Connect.UseVisualStyleBackColor = True
        '
        'GB_CounterCompare
        '
        Me.GB_CounterCompare.Controls.Add(Me.TB_IC_CompareValue)
        Me.GB_CounterCompare.Controls.Add(Me.L_IC_Label4)
        Me.GB_CounterCompare.Controls.Add(Me.L_IC_Label3)
        Me.GB_CounterCompare.Controls.Add(Me.L_IC_Label2)
        Me.GB_CounterCompare.Controls.Add(Me.LB_IC_SynchroTrigger)
        Me.GB_CounterCompare.Controls.Add(Me.LB_IC_CompareMode)
        Me.GB_CounterCompare.Enabled = False
        Me.GB_CounterCompare.Location = New System.Drawing.Point(252, 403)
        Me.GB_CounterCompare.Name = "GB_CounterCompare"
        Me.GB_CounterCompare.Size = New System.Drawing.Size(323, 110)
        Me.GB_CounterCompare.TabIndex = 99
        Me.GB_CounterCompare.TabStop = False
        Me.GB_CounterCompare.Text = "Counter compare logic initialisation"
        '
        'TB_IC_CompareValue
        '
        Me.TB_IC_CompareValue.Location = New System.Drawing.Point(96, 47)
        Me.TB_IC_CompareValue.Name = "TB_IC_CompareValue"
        Me.TB_IC_CompareValue.Size = New System.Drawing.Size(208, 20)
        Me.TB_IC_CompareValue.TabIndex = 49
        Me.TB_IC_CompareValue.Text = "1"
        '
        'L_IC_Label4
        '
        Me.L_IC_Label4.AutoSize = True
        Me.L_IC_Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_IC_Label4.Location = New System.Drawing.Point(14, 52)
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
        Me.L_IC_Label2.Location = New System.Drawing.Point(14, 25)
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
        Me.LB_IC_CompareMode.Location = New System.Drawing.Point(96, 21)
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
        Me.GB_Counter.Enabled = False
        Me.GB_Counter.Location = New System.Drawing.Point(12, 403)
        Me.GB_Counter.Name = "GB_Counter"
        Me.GB_Counter.Size = New System.Drawing.Size(230, 110)
        Me.GB_Counter.TabIndex = 98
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
        Me.GB_Thermocouple.Enabled = False
        Me.GB_Thermocouple.Location = New System.Drawing.Point(12, 519)
        Me.GB_Thermocouple.Name = "GB_Thermocouple"
        Me.GB_Thermocouple.Size = New System.Drawing.Size(563, 78)
        Me.GB_Thermocouple.TabIndex = 97
        Me.GB_Thermocouple.TabStop = False
        Me.GB_Thermocouple.Text = "Thermocouple configuration"
        '
        'L_T_Label3
        '
        Me.L_T_Label3.AutoSize = True
        Me.L_T_Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_T_Label3.Location = New System.Drawing.Point(329, 49)
        Me.L_T_Label3.Name = "L_T_Label3"
        Me.L_T_Label3.Size = New System.Drawing.Size(73, 13)
        Me.L_T_Label3.TabIndex = 49
        Me.L_T_Label3.Text = "Display format"
        '
        'L_T_Label2
        '
        Me.L_T_Label2.AutoSize = True
        Me.L_T_Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_T_Label2.Location = New System.Drawing.Point(294, 26)
        Me.L_T_Label2.Name = "L_T_Label2"
        Me.L_T_Label2.Size = New System.Drawing.Size(108, 13)
        Me.L_T_Label2.TabIndex = 48
        Me.L_T_Label2.Text = "Acquisition frequency"
        '
        'L_T_Label1
        '
        Me.L_T_Label1.AutoSize = True
        Me.L_T_Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_T_Label1.Location = New System.Drawing.Point(68, 49)
        Me.L_T_Label1.Name = "L_T_Label1"
        Me.L_T_Label1.Size = New System.Drawing.Size(74, 13)
        Me.L_T_Label1.TabIndex = 47
        Me.L_T_Label1.Text = "Gain selection"
        '
        'L_T_Label0
        '
        Me.L_T_Label0.AutoSize = True
        Me.L_T_Label0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_T_Label0.Location = New System.Drawing.Point(22, 26)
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
        Me.LB_T_Format.Location = New System.Drawing.Point(408, 45)
        Me.LB_T_Format.Name = "LB_T_Format"
        Me.LB_T_Format.Size = New System.Drawing.Size(129, 21)
        Me.LB_T_Format.TabIndex = 7
        '
        'LB_T_Frequency
        '
        Me.LB_T_Frequency.AllowDrop = True
        Me.LB_T_Frequency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LB_T_Frequency.FormattingEnabled = True
        Me.LB_T_Frequency.Location = New System.Drawing.Point(408, 22)
        Me.LB_T_Frequency.Name = "LB_T_Frequency"
        Me.LB_T_Frequency.Size = New System.Drawing.Size(129, 21)
        Me.LB_T_Frequency.TabIndex = 6
        '
        'LB_T_Gain
        '
        Me.LB_T_Gain.AllowDrop = True
        Me.LB_T_Gain.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LB_T_Gain.FormattingEnabled = True
        Me.LB_T_Gain.Location = New System.Drawing.Point(148, 45)
        Me.LB_T_Gain.Name = "LB_T_Gain"
        Me.LB_T_Gain.Size = New System.Drawing.Size(129, 21)
        Me.LB_T_Gain.TabIndex = 5
        '
        'LB_T_Thermocouple
        '
        Me.LB_T_Thermocouple.AllowDrop = True
        Me.LB_T_Thermocouple.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LB_T_Thermocouple.FormattingEnabled = True
        Me.LB_T_Thermocouple.Location = New System.Drawing.Point(148, 22)
        Me.LB_T_Thermocouple.Name = "LB_T_Thermocouple"
        Me.LB_T_Thermocouple.Size = New System.Drawing.Size(129, 21)
        Me.LB_T_Thermocouple.TabIndex = 4
        '
        'GB_Help
        '
        Me.GB_Help.Controls.Add(Me.L_Help)
        Me.GB_Help.Location = New System.Drawing.Point(12, 66)
        Me.GB_Help.Name = "GB_Help"
        Me.GB_Help.Size = New System.Drawing.Size(563, 136)
        Me.GB_Help.TabIndex = 96
        Me.GB_Help.TabStop = False
        Me.GB_Help.Text = "Help"
        '
        'L_Help
        '
        Me.L_Help.Location = New System.Drawing.Point(8, 16)
        Me.L_Help.Name = "L_Help"
        Me.L_Help.Size = New System.Drawing.Size(549, 109)
        Me.L_Help.TabIndex = 0
        Me.L_Help.Text = "You must first enter the IP address of the MSX-E371x module, configure the acquisi" & _
            "tion and than click on button ""Start the sample"" and than you read transducer cha" & _
            "nnels."
        Me.L_Help.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB_Description
        '
        Me.GB_Description.Controls.Add(Me.L_Description)
        Me.GB_Description.Location = New System.Drawing.Point(12, 12)
        Me.GB_Description.Name = "GB_Description"
        Me.GB_Description.Size = New System.Drawing.Size(563, 46)
        Me.GB_Description.TabIndex = 95
        Me.GB_Description.TabStop = False
        Me.GB_Description.Text = "Description"
        '
        'L_Description
        '
        Me.L_Description.Location = New System.Drawing.Point(8, 16)
        Me.L_Description.Name = "L_Description"
        Me.L_Description.Size = New System.Drawing.Size(549, 27)
        Me.L_Description.TabIndex = 0
        Me.L_Description.Text = "This sample use the auto refresh acquisition for reading the transducer channels"
        Me.L_Description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label3
        '
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(381, 211)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(8, 16)
        Me.label3.TabIndex = 94
        Me.label3.Text = "-"
        '
        'label1
        '
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(325, 211)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(8, 16)
        Me.label1.TabIndex = 93
        Me.label1.Text = "-"
        '
        'label2
        '
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(269, 211)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(8, 16)
        Me.label2.TabIndex = 92
        Me.label2.Text = "-"
        '
        'TB_IPAddress_3
        '
        Me.TB_IPAddress_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_3.Location = New System.Drawing.Point(395, 213)
        Me.TB_IPAddress_3.MaxLength = 3
        Me.TB_IPAddress_3.Name = "TB_IPAddress_3"
        Me.TB_IPAddress_3.Size = New System.Drawing.Size(32, 20)
        Me.TB_IPAddress_3.TabIndex = 90
        '
        'TB_IPAddress_2
        '
        Me.TB_IPAddress_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_2.Location = New System.Drawing.Point(341, 213)
        Me.TB_IPAddress_2.MaxLength = 3
        Me.TB_IPAddress_2.Name = "TB_IPAddress_2"
        Me.TB_IPAddress_2.Size = New System.Drawing.Size(32, 20)
        Me.TB_IPAddress_2.TabIndex = 89
        '
        'TB_IPAddress_1
        '
        Me.TB_IPAddress_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_1.Location = New System.Drawing.Point(283, 213)
        Me.TB_IPAddress_1.MaxLength = 3
        Me.TB_IPAddress_1.Name = "TB_IPAddress_1"
        Me.TB_IPAddress_1.Size = New System.Drawing.Size(32, 20)
        Me.TB_IPAddress_1.TabIndex = 88
        '
        'TB_IPAddress_0
        '
        Me.TB_IPAddress_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TB_IPAddress_0.Location = New System.Drawing.Point(231, 213)
        Me.TB_IPAddress_0.MaxLength = 3
        Me.TB_IPAddress_0.Name = "TB_IPAddress_0"
        Me.TB_IPAddress_0.Size = New System.Drawing.Size(32, 20)
        Me.TB_IPAddress_0.TabIndex = 87
        '
        'label19
        '
        Me.label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label19.Location = New System.Drawing.Point(21, 217)
        Me.label19.Name = "label19"
        Me.label19.Size = New System.Drawing.Size(208, 16)
        Me.label19.TabIndex = 91
        Me.label19.Text = "IP address of the MSX-E371x module :"
        '
        'GB_AcquisitionMode
        '
        Me.GB_AcquisitionMode.Controls.Add(Me.L_Info)
        Me.GB_AcquisitionMode.Controls.Add(Me.RB_DataServer)
        Me.GB_AcquisitionMode.Controls.Add(Me.RB_SOAP)
        Me.GB_AcquisitionMode.Enabled = False
        Me.GB_AcquisitionMode.Location = New System.Drawing.Point(581, 403)
        Me.GB_AcquisitionMode.Name = "GB_AcquisitionMode"
        Me.GB_AcquisitionMode.Size = New System.Drawing.Size(330, 110)
        Me.GB_AcquisitionMode.TabIndex = 169
        Me.GB_AcquisitionMode.TabStop = False
        Me.GB_AcquisitionMode.Text = "Acquisition mode"
        '
        'L_Info
        '
        Me.L_Info.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Info.ForeColor = System.Drawing.Color.Navy
        Me.L_Info.Location = New System.Drawing.Point(33, 60)
        Me.L_Info.Name = "L_Info"
        Me.L_Info.Size = New System.Drawing.Size(254, 30)
        Me.L_Info.TabIndex = 2
        Me.L_Info.Text = "It is recommended to set the blocking mode for the data server via the web page"
        Me.L_Info.Visible = False
        '
        'RB_DataServer
        '
        Me.RB_DataServer.AutoSize = True
        Me.RB_DataServer.Location = New System.Drawing.Point(15, 42)
        Me.RB_DataServer.Name = "RB_DataServer"
        Me.RB_DataServer.Size = New System.Drawing.Size(167, 17)
        Me.RB_DataServer.TabIndex = 1
        Me.RB_DataServer.TabStop = True
        Me.RB_DataServer.Text = "Acquisition via the data server"
        Me.RB_DataServer.UseVisualStyleBackColor = True
        '
        'RB_SOAP
        '
        Me.RB_SOAP.AutoSize = True
        Me.RB_SOAP.Checked = True
        Me.RB_SOAP.Location = New System.Drawing.Point(16, 21)
        Me.RB_SOAP.Name = "RB_SOAP"
        Me.RB_SOAP.Size = New System.Drawing.Size(184, 17)
        Me.RB_SOAP.TabIndex = 0
        Me.RB_SOAP.TabStop = True
        Me.RB_SOAP.Text = "Acquisition via the SOAP function"
        Me.RB_SOAP.UseVisualStyleBackColor = True
        '
        'DisplayTimer
        '
        Me.DisplayTimer.Interval = 1
        '
        'ReadTimer
        '
        Me.ReadTimer.Interval = 1
        '
        'TransducerAutoRefresh
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(927, 719)
        Me.Controls.Add(Me.GB_AcquisitionMode)
        Me.Controls.Add(Me.GB_AutoRefreshInfo)
        Me.Controls.Add(Me.B_StopSample)
        Me.Controls.Add(Me.B_StartSample)
        Me.Controls.Add(Me.GB_TriggerConfiguration)
        Me.Controls.Add(Me.GB_DataFormat)
        Me.Controls.Add(Me.GB_AutoRefresh)
        Me.Controls.Add(Me.GB_Transducers)
        Me.Controls.Add(Me.B_Connect)
        Me.Controls.Add(Me.GB_CounterCompare)
        Me.Controls.Add(Me.GB_Counter)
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
        Me.Name = "TransducerAutoRefresh"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TransducerAutoRefresh"
        Me.GB_AutoRefreshInfo.ResumeLayout(False)
        Me.GB_TriggerConfiguration.ResumeLayout(False)
        Me.GB_TriggerConfiguration.PerformLayout()
        Me.GB_DataFormat.ResumeLayout(False)
        Me.GB_DataFormat.PerformLayout()
        Me.GB_AutoRefresh.ResumeLayout(False)
        Me.GB_AutoRefresh.PerformLayout()
        Me.GB_Transducers.ResumeLayout(False)
        Me.GB_Transducers.PerformLayout()
        Me.GB_CounterCompare.ResumeLayout(False)
        Me.GB_CounterCompare.PerformLayout()
        Me.GB_Counter.ResumeLayout(False)
        Me.GB_Counter.PerformLayout()
        Me.GB_Thermocouple.ResumeLayout(False)
        Me.GB_Thermocouple.PerformLayout()
        Me.GB_Help.ResumeLayout(False)
        Me.GB_Description.ResumeLayout(False)
        Me.GB_AcquisitionMode.ResumeLayout(False)
        Me.GB_AcquisitionMode.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents GB_AutoRefreshInfo As System.Windows.Forms.GroupBox
    Private WithEvents L_AutoRefreshInfo As System.Windows.Forms.Label
    Private WithEvents B_StopSample As System.Windows.Forms.Button
    Private WithEvents B_StartSample As System.Windows.Forms.Button
    Private WithEvents GB_TriggerConfiguration As System.Windows.Forms.GroupBox
    Private WithEvents TB_HTriggerCount As System.Windows.Forms.TextBox
    Private WithEvents TB_SequenceTrigger As System.Windows.Forms.TextBox
    Private WithEvents LB_HWEdge As System.Windows.Forms.ComboBox
    Private WithEvents LB_TriggerMode As System.Windows.Forms.ComboBox
    Private WithEvents LB_TriggerSource As System.Windows.Forms.ComboBox
    Private WithEvents L_TR_Label2 As System.Windows.Forms.Label
    Private WithEvents L_TR_Label4 As System.Windows.Forms.Label
    Private WithEvents L_TR_Label3 As System.Windows.Forms.Label
    Private WithEvents L_TR_Label1 As System.Windows.Forms.Label
    Private WithEvents L_TR_Label0 As System.Windows.Forms.Label
    Private WithEvents GB_DataFormat As System.Windows.Forms.GroupBox
    Private WithEvents CB_DataFrameIncCounter As System.Windows.Forms.CheckBox
    Private WithEvents CB_DataFrameTemperature As System.Windows.Forms.CheckBox
    Private WithEvents CB_DataFrameInvert As System.Windows.Forms.CheckBox
    Private WithEvents CB_DataFrameMetric As System.Windows.Forms.CheckBox
    Private WithEvents CB_DataFrameTimeStamp As System.Windows.Forms.CheckBox
    Private WithEvents GB_AutoRefresh As System.Windows.Forms.GroupBox
    Private WithEvents CB_Channel7 As System.Windows.Forms.CheckBox
    Private WithEvents CB_Channel6 As System.Windows.Forms.CheckBox
    Private WithEvents CB_Channel5 As System.Windows.Forms.CheckBox
    Private WithEvents CB_Channel4 As System.Windows.Forms.CheckBox
    Private WithEvents CB_Channel3 As System.Windows.Forms.CheckBox
    Private WithEvents CB_Channel2 As System.Windows.Forms.CheckBox
    Private WithEvents CB_Channel1 As System.Windows.Forms.CheckBox
    Private WithEvents CB_Channel0 As System.Windows.Forms.CheckBox
    Private WithEvents TB_AverageValue As System.Windows.Forms.TextBox
    Private WithEvents L_AR_Label1 As System.Windows.Forms.Label
    Private WithEvents L_AR_Label0 As System.Windows.Forms.Label
    Private WithEvents LB_AverageMode As System.Windows.Forms.ComboBox
    Private WithEvents GB_Transducers As System.Windows.Forms.GroupBox
    Private WithEvents L_TransducerInfo As System.Windows.Forms.Label
    Private WithEvents L_NbrOfTransducers As System.Windows.Forms.Label
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents LB_TransducerList As System.Windows.Forms.ComboBox
    Private WithEvents B_Connect As System.Windows.Forms.Button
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
    Private WithEvents GB_AcquisitionMode As System.Windows.Forms.GroupBox
    Private WithEvents L_Info As System.Windows.Forms.Label
    Private WithEvents RB_DataServer As System.Windows.Forms.RadioButton
    Private WithEvents RB_SOAP As System.Windows.Forms.RadioButton
    Private WithEvents DisplayTimer As System.Windows.Forms.Timer
    Private WithEvents ReadTimer As System.Windows.Forms.Timer
End Class
