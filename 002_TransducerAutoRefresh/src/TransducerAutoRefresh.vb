Imports System.Threading
Imports System.Net.Sockets
Imports System.Text
Imports System.Runtime.InteropServices
Imports CallaLor
Imports CallaLor.ZenlaRix

Public Class TransducerAutoRefresh
    'This class is used to add text and code inside a list box
    Public Class ListData
        'Text for the combo(list or list box)
        Private myItem As String
        'Value for the combo(list or list box)
        Private myValue As Long
        ''' <summary>
        ''' Combos bind with DisplayMember "Item" and ValueMember "Value", so these property names
        ''' must stay as they are. SelectedValue returns the Long Value, which callers convert as
        ''' needed.
        ''' </summary>
        Public Sub New(ByVal strItem As String, ByVal lValue As Long)
            myItem = strItem
            myValue = lValue
        End Sub

        ReadOnly Property Item() As String
            Get
                Return myItem
            End Get
        End Property
        ReadOnly Property Value() As Long
            Get
                Return myValue
            End Get
        End Property
    End Class

    'This class is used to keep the transducer informations
    Public Class TranducerInfo
        ' - Transducer Selection Index
        Private ulSelectionIndex As ULong
        ' - Transducer Name
        Private sName As String
        ' - Transducer calibration status
        Private ulCalibrationStatus As ULong
        ' - Transducer calibrated channels
        Private ulCalibratedChannels As ULong
        ' - Transducer type value
        Private ulType As ULong
        ' - Transducer Operating frequency in Hz
        Private ulFrequency As ULong
        ' - Transducer impedance  in ?
        Private ulImpedance As ULong
        ' - Transducer Nominal voltage in volts
        Private dVeff As Double
        ' - Transducer seasibility in mV/V/mm
        Private dSensibility As Double
        ' - Transducer range in mm
        Private dRange As Double

        'Constructor of class method
        Public Sub New(ByVal SelectionIndex As ULong, ByVal Name As String, ByVal CalibrationStatus As ULong, _
                            ByVal CalibratedChannels As ULong, ByVal Type As ULong, ByVal Frequency As ULong, _
                            ByVal Impedance As ULong, ByVal Veff As Double, ByVal Sensibility As Double, ByVal Range As Double)
            ulSelectionIndex = SelectionIndex
            ' The name arrives in a fixed 256-byte buffer decoded as ASCII, and everything from
            ' the first NUL on is dropped. A name with no NUL gives IndexOf -1, and Remove then
            ' throws ArgumentOutOfRangeException.
            sName = Name.Remove(Name.IndexOf(ChrW(0)))
            ulCalibrationStatus = CalibrationStatus
            ulCalibratedChannels = CalibratedChannels
            ulType = Type
            ulFrequency = Frequency
            ulImpedance = Impedance
            dVeff = Veff
            dSensibility = Sensibility
            dRange = Range
        End Sub

        'Property are used to read of modify the private variables

        Property SelectionIndex() As ULong
            Get
                Return ulSelectionIndex
            End Get
            Set(ByVal Value As ULong)
                ulSelectionIndex = Value
            End Set
        End Property

        Property CalibrationStatus() As ULong
            Get
                Return ulCalibrationStatus
            End Get
            Set(ByVal Value As ULong)
                ulCalibrationStatus = Value
            End Set
        End Property

        Property CalibratedChannels() As ULong
            Get
                Return ulCalibratedChannels
            End Get
            Set(ByVal Value As ULong)
                ulCalibratedChannels = Value
            End Set
        End Property


        Property Type() As ULong
            Get
                Return ulType
            End Get
            Set(ByVal Value As ULong)
                ulType = Value
            End Set
        End Property

        Property Frequency() As ULong
            Get
                Return ulFrequency
            End Get
            Set(ByVal Value As ULong)
                ulFrequency = Value
            End Set
        End Property

        Property Impedance() As ULong
            Get
                Return ulImpedance
            End Get
            Set(ByVal Value As ULong)
                ulImpedance = Value
            End Set
        End Property

        Property Veff() As Double
            Get
                Return dVeff
            End Get
            Set(ByVal Value As Double)
                dVeff = Value
            End Set
        End Property

        Property Sensibility() As Double
            Get
                Return dSensibility
            End Get
            Set(ByVal Value As Double)
                dSensibility = Value
            End Set
        End Property

        Property Range() As Double
            Get
                Return dRange
            End Get
            Set(ByVal Value As Double)
                dRange = Value
            End Set
        End Property

        Property Name() As String
            Get
                Return sName
            End Get
            Set(ByVal Value As String)
                sName = Value
            End Set
        End Property

        Public Overrides Function ToString() As String
            'This function is used to display the informations for a transducer via a textbox
            'These informations are keeped by this class
            Dim sInfo As String

            ' This text fills the transducer info label; the name shown is the NUL-trimmed one.
            sInfo = "Transducer Selection Index : " + ulSelectionIndex.ToString
            sInfo += Environment.NewLine + "Name                                   : " + sName
            sInfo += Environment.NewLine + "Calibration status                  : " + ulCalibrationStatus.ToString
            sInfo += Environment.NewLine + "Type Value                          : " + ulType.ToString
            sInfo += Environment.NewLine + "Frequency                           : " + ulFrequency.ToString + " Hz"
            sInfo += Environment.NewLine + "Impedance                          : " + ulImpedance.ToString + " Ohm"
            sInfo += Environment.NewLine + "Nominal Voltage                  : " + dVeff.ToString + " V"
            sInfo += Environment.NewLine + "Sensibility                            : " + dSensibility.ToString + " mV/V/mm"
            sInfo += Environment.NewLine + "Range                                 : +/-" + dRange.ToString + " mm"

            Return sInfo

        End Function

    End Class

    Private MX_Common As MXCommon_WebReference.MXCommon
    Private MSXE371x As MSXE371x_WebReference.MSXE371x
    Private MXResponse As MXCommon_WebReference.DefaultResponse
    Private Response As MSXE371x_WebReference.DefaultResponse
    Private CounterOptions0 As New ArrayList
    Private CounterOptions1 As New ArrayList
    Private RetValue As Integer
    Private syserno As Integer
    Private TranducerInformations() As TranducerInfo
    Private AutoRefreshChannels(7) As CheckBox
    Private DataFrame(4) As CheckBox
    'This socket is used to connect to data server
    Private SocketClient As Socket
    'This class is used for the client connection via the socket
    Private Client As AsyncClientStream = Nothing
    'this variable is used to save the asynchron call back procedure handle
    Private acReadCallBack As AsyncCallback
    'This two variables are used to know if the objects was already used or no
    Private boExternalTempInit As Boolean = False
    Private boCounterInit As Boolean = False
    'This variable is used to know if the counter compare logic was initilized
    Private boCounterCompareInit As Boolean = False
    Private boAutoRefreshInit As Boolean = False
    'Variable to restore GroupeBox state
    Private boSaveGB_Thermocouple As Boolean = False
    Private boSaveGB_Counter As Boolean = False
    Private boSaveGB_CounterCompare As Boolean = False
    'Variable to save the size of one data frame in byte
    Private iDataStreamSize As Integer = 0
    'Variable to save the temperature unit
    Private ulTFormat As ULong = 0
    'This string is used to save the auto refresh values to show via the display timer
    Private sRefreshOutString As String
    'Array list used to save the channel name shown for the data server acquisition
    Private alAcquisitionChannels As ArrayList
    'Variable to save the maximum size of one data frame in bytes
    Private iMaxFrameSize As Integer = 0
    'Variable to save the analog channel mask for the data acquisition
    Private ulChannelMask As ULong

    ' Method to convert a 64-bit time stamp read from a byte buffer to a string
    Public Function ConvertFromTime_T(ByVal bBuffer() As Byte, ByVal iIndex As Integer) As String

        Dim ulTimeStampHigh As ULong
        Dim ulTimeStampLow As ULong

        ' The first 4 bytes are the seconds part and the next 4 the sub-second part. BitConverter
        ' reads both in the machine's byte order, and the buffer must hold 8 bytes from iIndex.
        ulTimeStampHigh = BitConverter.ToUInt32(bBuffer, iIndex)
        ulTimeStampLow = BitConverter.ToUInt32(bBuffer, iIndex + 4)

        Return ConvertFromTime_T(ulTimeStampHigh, ulTimeStampLow)

    End Function

    ' Method to convert from Time_T to DateTime

    Public Function ConvertFromTime_T(ByVal time_t As Long) As DateTime
        Dim datetime As New DateTime(1970, 1, 1, 0, 0, 0, 0)
        ' This converts seconds to 100 ns ticks: time_t 3600 gives 1970-01-01 01:00:00.
        Return New DateTime(datetime.Ticks + time_t * 10000000)
    End Function

    ''' <summary>
    ''' ulTimeStampHigh is whole seconds since 1970-01-01, added at 10,000,000 ticks per second with
    ''' no time-zone conversion. ulTimeStampLow is split by 1000 into two 3-digit groups, so 123456
    ''' shows as ".123.456" after the date. D3 pads to three digits but never cuts, so a low value
    ''' of 1,000,000 or more gives a longer first group.
    ''' </summary>
    Public Function ConvertFromTime_T(ByVal ulTimeStampHigh As ULong, ByVal ulTimeStampLow As ULong) As String
        Dim ulMilliSecond As ULong
        Dim ulMicroSecond As ULong
        Dim dateTime As New DateTime(1970, 1, 1, 0, 0, 0, 0)
        Dim lDisplay As Long

        ulMilliSecond = ulTimeStampLow \ 1000UL
        ulMicroSecond = ulTimeStampLow Mod 1000

        lDisplay = dateTime.Ticks + ulTimeStampHigh * 10000000

        Return New DateTime(lDisplay).ToString + "." + ulMilliSecond.ToString("D3") + "." + ulMicroSecond.ToString("D3")

    End Function

    ''' <summary>
    ''' Returns the third dash-separated field as a decimal number, so "1-A-8-x" gives 8. It returns
    ''' 0 when the string has fewer than three dashes. A third field that is not a plain number
    ''' makes Convert.ToUInt64 throw.
    ''' </summary>
    Public Function ulGetNbrOfTransducerChannel(ByVal sModuleType As String) As ULong

        ' Verify if the string give as the correct format ( <ID>-<BaseName>-<Number of analog input>-<Number of digital input>-<Type of the OEM module>)
        ' By example the string for MSXE354x: 1048-MSX-E35-64-F-21

        If sModuleType.IndexOf("-", 0) = -1 Then
            ' The string have not the good format
            Return 0
        End If
        ' Search for the end of <ID> and remove it
        sModuleType = sModuleType.Substring(sModuleType.IndexOf("-", 0) + 1)

        If sModuleType.IndexOf("-", 0) = -1 Then
            ' The string have not the good format
            Return 0
        End If
        ' The string contains the <BaseName> remove it
        sModuleType = sModuleType.Substring(sModuleType.IndexOf("-", 0) + 1)

        If sModuleType.IndexOf("-", 0) = -1 Then
            ' The string have not the good format
            Return 0
        End If
        ' The string contains the number of analog channel and the number of digital channel
        ' Remove all after and the <Number of digital input>
        sModuleType = sModuleType.Remove(sModuleType.IndexOf("-", 0))

        Return Convert.ToUInt64(sModuleType)

    End Function

    '*************************************************************************************************************
    ' Summary: This function is used to release the library when the form is closed.
    '
    ' InParam1: object sender: Information about event source
    ' InParam2: FormClosedEventArgs e: Information about close reason
    '*************************************************************************************************************
    Private Sub TransducerAutoRefresh_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Release the MSX-E371x ession object
        If (Not (MSXE371x Is Nothing)) Then
            MSXE371x = Nothing
        End If

        ' Release the MX Common session object
        If (Not (MX_Common Is Nothing)) Then
            MX_Common = Nothing
        End If
        GC.Collect()

    End Sub
    '*************************************************************************************************************
    ' Summary: This function is used to close the object.
    '
    ' InParam1: object sender: Information about event source
    ' InParam2: FormClosingEventArgs e: Information about close reason
    '*************************************************************************************************************
    Private Sub TransducerAutoRefresh_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Close the acquisition
        B_StopSample_Click(sender, Nothing)

    End Sub

    '*************************************************************************************************************
    ' Summary: This function is called automaticaly when the form is loaded.
    '
    ' InParam1: object sender: Information about event source
    ' InParam2: EventArgs e:Information about form loading
    '*************************************************************************************************************
    Private Sub TransducerAutoRefresh_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Create a MXCommon object
        MX_Common = New MXCommon_WebReference.MXCommon()
        MSXE371x = New MSXE371x_WebReference.MSXE371x
        ' Set the connection timeout to 5s
        MX_Common.Timeout = 5000
        MSXE371x.Timeout = 5000

        'Canal module initialisation
        ' Load the enabled transducers list
        Dim Transducers As New ArrayList

        Transducers.Add(New ListData("PT100", 100))
        Transducers.Add(New ListData("PT200", 200))
        Transducers.Add(New ListData("PT500", 500))
        Transducers.Add(New ListData("PT1000", 1000))

        LB_T_Thermocouple.DisplayMember = "Item"
        LB_T_Thermocouple.ValueMember = "Value"
        LB_T_Thermocouple.DataSource = Transducers

        ' Load the gain selection list

        Dim Gain As New ArrayList

        Gain.Add(New ListData("Auto mode", 0))

        LB_T_Gain.DisplayMember = "Item"
        LB_T_Gain.ValueMember = "Value"
        LB_T_Gain.DataSource = Gain

        ' Load the frequency selection list

        Dim Frequencies As New ArrayList

        Frequencies.Add(New ListData("10 Hz", 10))
        Frequencies.Add(New ListData("240 Hz", 240))

        LB_T_Frequency.DisplayMember = "Item"
        LB_T_Frequency.ValueMember = "Value"
        LB_T_Frequency.DataSource = Frequencies

        ' Load the format selection list

        Dim Format As New ArrayList

        ' Value 0 makes both read paths show the reading as an integer; 1 and 2 make them read it
        ' as a float.
        Format.Add(New ListData("mOhm", 0))
        Format.Add(New ListData("C", 1))
        Format.Add(New ListData("F", 2))

        LB_T_Format.DisplayMember = "Item"
        LB_T_Format.ValueMember = "Value"
        LB_T_Format.DataSource = Format

        'Counter module initialisation
        ' Load the Counter mode list

        Dim CounterMode As New ArrayList

        CounterOptions0.Add(New ListData("Hysteresus on", 1))
        CounterOptions0.Add(New ListData("Hysteresus off", 0))
        CounterOptions1.Add(New ListData("Increment", 0))
        CounterOptions1.Add(New ListData("Decrement", 1))
        CounterMode.Add(New ListData("Simple mode", 1))
        CounterMode.Add(New ListData("Double mode", 2))
        CounterMode.Add(New ListData("Quadruple mode", 4))
        ' Direct (0) makes LB_IC_Mode_SelectedIndexChanged switch the option list to
        ' CounterOptions1.
        CounterMode.Add(New ListData("Direct", 0))

        LB_IC_Mode.DisplayMember = "Item"
        LB_IC_Mode.ValueMember = "Value"
        LB_IC_Mode.DataSource = CounterMode

        ' Load the counter options list



        LB_IC_Option.DisplayMember = "Item"
        LB_IC_Option.ValueMember = "Value"
        LB_IC_Option.DataSource = CounterOptions0

        ' Load the counter compare mode list

        Dim CounterCompareMode As New ArrayList

        ' -1 means no compare logic. The code tests for -1 to skip compare init, to disable the
        ' compare value box and to reject trigger source 4.
        CounterCompareMode.Add(New ListData("Disabled", -1))
        CounterCompareMode.Add(New ListData("Equals compare value", 0))
        CounterCompareMode.Add(New ListData("Equals a multiple of the compare value", 1))

        LB_IC_CompareMode.DisplayMember = "Item"
        LB_IC_CompareMode.ValueMember = "Value"
        LB_IC_CompareMode.DataSource = CounterCompareMode

        ' Load the counter compare synchro trigger list

        Dim SynchroTrigger As New ArrayList

        SynchroTrigger.Add(New ListData("No synchro trigger used", 0))
        SynchroTrigger.Add(New ListData("Generates a synchro trigger", 1))

        LB_IC_SynchroTrigger.DisplayMember = "Item"
        LB_IC_SynchroTrigger.ValueMember = "Value"
        LB_IC_SynchroTrigger.DataSource = SynchroTrigger

        'General module initialisation

        'Load the selection list for the average mode
        Dim AverageMode As New ArrayList

        AverageMode.Add(New ListData("Disabled", 0))
        AverageMode.Add(New ListData("Enabled", 1))

        LB_AverageMode.DisplayMember = "Item"
        LB_AverageMode.ValueMember = "Value"
        LB_AverageMode.DataSource = AverageMode

        'Load the selection list for the trigger sources
        Dim TriggerSrc As New ArrayList

        TriggerSrc.Add(New ListData("Disabled", 0))
        TriggerSrc.Add(New ListData("Hardware trigger", 1))
        TriggerSrc.Add(New ListData("Synchro trigger", 2))
        ' CounterManagement enables the counter groups for values 2 and 4. TriggerManagement
        ' enables the edge and count only for 1, and boCheckConfiguration requires a compare mode
        ' for 4.
        TriggerSrc.Add(New ListData("Counter compare trigger", 4))


        LB_TriggerSource.DisplayMember = "Item"
        LB_TriggerSource.ValueMember = "Value"
        LB_TriggerSource.DataSource = TriggerSrc

        'Load the selection list for the trigger mode
        Dim TriggerMode As New ArrayList

        TriggerMode.Add(New ListData("One shot trigger", 1))
        ' Sequence trigger (2) is the only mode that enables the sequence count box.
        TriggerMode.Add(New ListData("Sequence trigger", 2))


        LB_TriggerMode.DisplayMember = "Item"
        LB_TriggerMode.ValueMember = "Value"
        LB_TriggerMode.DataSource = TriggerMode

        'Load the selection for the trigger edge
        Dim TriggerEdge As New ArrayList

        TriggerEdge.Add(New ListData("Rising edge", 1))
        TriggerEdge.Add(New ListData("Falling edge", 2))
        TriggerEdge.Add(New ListData("Both front", 3))


        LB_HWEdge.DisplayMember = "Item"
        LB_HWEdge.ValueMember = "Value"
        LB_HWEdge.DataSource = TriggerEdge

        'Fill the array for the auto refresh channel mgt
        AutoRefreshChannels(0) = CB_Channel0
        AutoRefreshChannels(1) = CB_Channel1
        AutoRefreshChannels(2) = CB_Channel2
        AutoRefreshChannels(3) = CB_Channel3
        AutoRefreshChannels(4) = CB_Channel4
        AutoRefreshChannels(5) = CB_Channel5
        AutoRefreshChannels(6) = CB_Channel6
        AutoRefreshChannels(7) = CB_Channel7

        'Fill the array for the frame data format
        DataFrame(0) = CB_DataFrameTimeStamp
        DataFrame(1) = CB_DataFrameMetric
        DataFrame(2) = CB_DataFrameInvert
        DataFrame(3) = CB_DataFrameTemperature
        DataFrame(4) = CB_DataFrameIncCounter

    End Sub

    '*************************************************************************************************************
    ' Summary:  This function is used to select the correct option for the counter option when the counter mode
    '           is selected.
    '
    ' InParam1: object sender: Information about event source
    ' InParam2: EventArgs e:Information about form loading
    '*************************************************************************************************************
    Private Sub LB_IC_Mode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_IC_Mode.SelectedIndexChanged

        'Test if hardware mode is used
        If Convert.ToUInt32(LB_IC_Mode.SelectedValue) = 0 Then
            ' Hardware mode selected, so use the good option list
            LB_IC_Option.DataSource = CounterOptions1
        Else
            ' The other mode normal option list
            LB_IC_Option.DataSource = CounterOptions0
        End If

    End Sub

    '*************************************************************************************************************
    ' Summary:  This function is used to enable the compare value entry box if a counter compare mode is selected.
    '
    ' InParam1: object sender: Information about event source
    ' InParam2: EventArgs e:Information about form loading
    '*************************************************************************************************************
    Private Sub LB_IC_CompareMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_IC_CompareMode.SelectedIndexChanged

        ' Test the compare mode to see if a compare mode is enabled
        TB_IC_CompareValue.Enabled = (Convert.ToInt32(LB_IC_CompareMode.SelectedValue) <> -1)
        ' Enable the synchro trigger option combobox same as compare value text box
        LB_IC_SynchroTrigger.Enabled = TB_IC_CompareValue.Enabled

    End Sub


    '*************************************************************************************************************
    ' Summary:  This function is used to initialise the thermocouple functions.
    '
    ' InParam1:  Nothing
    ' OutParam1: boolean: True for use OK, False if an error occur 
    '*************************************************************************************************************
    Private Function bo_ThermocoupleInitialisation() As Boolean

        ' Variable to return the status (True for use OK, False for use NOK)
        bo_ThermocoupleInitialisation = True

        ' Verify if the Group Box for thermocouple initialisation is enabled (bug with thread)
        If (GB_Thermocouple.Enabled = True) Then

            ' The init flag is set only on success, so bo_ThermocoupleRelease calls the module
            ' only after a successful init. With the group box disabled nothing is called and the
            ' result stays True.
            Try

                ' Initialisation of the thermocouple functions
                RetValue = MSXE371x.ExternalTemperatureInit(Convert.ToUInt32(LB_T_Thermocouple.SelectedValue), Convert.ToUInt32(LB_T_Format.SelectedValue), Convert.ToUInt32(LB_T_Gain.SelectedValue), Convert.ToUInt32(LB_T_Frequency.SelectedValue), 0, 0, 0, 0, 0, syserno)
                If (RetValue <> 0) Then
                    MessageBox.Show("ExternalTemperatureInit Error : " + RetValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    'Error occur
                    bo_ThermocoupleInitialisation = False
                    Exit Function
                End If

                'Thermocouple init OK need for release
                boExternalTempInit = True

            Catch ex As Exception
                ' Display the exception
                MessageBox.Show("ExternalTemperatureInit Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                'Error occur
                bo_ThermocoupleInitialisation = False
            End Try
        End If

    End Function

    '*************************************************************************************************************
    ' Summary:  This function is used to release the thermocouple functions.
    '
    ' InParam1:  Nothing
    ' OutParam1: boolean: True for use OK, False if an error occur 
    '*************************************************************************************************************
    Private Function bo_ThermocoupleRelease() As Boolean

        ' Variable to return the status (True for use OK, False for use NOK)
        bo_ThermocoupleRelease = True

        ' verify if we need to release it
        If (boExternalTempInit = True) Then

            Try
                ' Release the thermocouple functions
                RetValue = MSXE371x.ExternalTemperatureRelease(syserno)
                If (RetValue <> 0) Then
                    MessageBox.Show("ExternalTemperatureRelease Error : " + RetValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    'Error occur 
                    bo_ThermocoupleRelease = False
                End If

            Catch ex As Exception
                ' Display the exception
                MessageBox.Show("ExternalTemperatureRelease Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                'Error occur
                bo_ThermocoupleRelease = False
            End Try

            'Thermocouple release
            boExternalTempInit = False

        End If

    End Function
    '*************************************************************************************************************
    ' Summary:  This function is used to initialise the increments counter function.
    '
    ' InParam1:  Nothing
    ' OutParam1: boolean: True for use OK, False if an error occur 
    '*************************************************************************************************************
    Private Function bo_CounterInitialisation() As Boolean

        ' Variable to return the status (True for use OK, False for use NOK)
        bo_CounterInitialisation = True

        ' Verify if the Group Box for counter initialisation is enabled (bug with thread)
        If (GB_Counter.Enabled = True) Then

            ' CounterManagement enables this group when the counter is in the frame or the trigger
            ' source is 2 or 4. Otherwise no counter call is made and the result stays True.
            Try

                ' Initialisation of the thermocouple functions
                RetValue = MSXE371x.IncCounterInit(Convert.ToUInt32(LB_IC_Mode.SelectedValue), Convert.ToUInt32(LB_IC_Option.SelectedValue), 0, 0, 0, 0, syserno)
                If (RetValue <> 0) Then
                    MessageBox.Show("IncCounterInit Error : " + RetValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    'Error occur
                    bo_CounterInitialisation = False
                    Exit Function
                End If

                'Thermocouple init OK need for release
                boCounterInit = True

            Catch ex As Exception
                ' Display the exception
                MessageBox.Show("IncCounterInit Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                'Error occur
                bo_CounterInitialisation = False
            End Try


            ' Verify if the Group Box for counter compare logic initialisation is enabled
            ' and if we must launce it.
            If (bo_CounterInitialisation = True) And (GB_CounterCompare.Enabled = True) And (Convert.ToInt32(LB_IC_CompareMode.SelectedValue) <> -1) Then

                ' This step runs only when the counter init above succeeded. If it fails,
                ' boCounterInit stays True, so bo_CounterRelease still releases the counter. A
                ' non-numeric compare value makes Convert.ToUInt64 throw, which lands in the Catch
                ' and returns False.
                Try
                    ' Initialisation of the counter compare logic functions
                    RetValue = MSXE371x.IncCounterInitAndEnableCompareLogic(Convert.ToUInt64(TB_IC_CompareValue.Text), Convert.ToUInt32(LB_IC_CompareMode.SelectedValue), Convert.ToUInt32(LB_IC_SynchroTrigger.SelectedValue), 0, 0, syserno)
                    If (RetValue <> 0) Then
                        MessageBox.Show("IncCounterInitAndEnableCompareLogic Error : " + RetValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        'Error occur
                        bo_CounterInitialisation = False
                        Exit Function
                    End If

                    'Counter compare logic init OK need for release
                    boCounterCompareInit = True

                Catch ex As Exception
                    ' Display the exception
                    MessageBox.Show("IncCounterInitAndEnableCompareLogic Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    'Error occur
                    bo_CounterInitialisation = False
                End Try

            End If
        End If

    End Function

    '*************************************************************************************************************
    ' Summary:  This function is used to release the counter functions.
    '
    ' InParam1:  Nothing
    ' OutParam1: boolean: True for use OK, False if an error occur 
    '*************************************************************************************************************
    Private Function bo_CounterRelease() As Boolean

        ' Variable to return the status (True for use OK, False for use NOK)
        bo_CounterRelease = True

        ' verify if we need to release it
        If (boCounterInit = True) Then

            ' Compare logic is released before the counter itself, the reverse of the order used
            ' in bo_CounterInitialisation.
            If (boCounterCompareInit = True) Then
                Try
                    ' Release the counter compare logic functions
                    RetValue = MSXE371x.IncCounterDisableAndReleaseCompareLogic(syserno)
                    If (RetValue <> 0) Then
                        MessageBox.Show("IncCounterDisableAndReleaseCompareLogic Error : " + RetValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        'Error occur 
                        bo_CounterRelease = False
                    End If

                Catch ex As Exception
                    ' Display the exception
                    MessageBox.Show("IncCounterDisableAndReleaseCompareLogic Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    'Error occur
                    bo_CounterRelease = False
                End Try
                'Counter compare logic release
                boCounterCompareInit = False
            End If

            ' The flags below are cleared whether or not the release calls succeed, so a later
            ' stop does not call them again.
            Try
                ' Release the incremental counter functions
                RetValue = MSXE371x.IncCounterRelease(syserno)
                If (RetValue <> 0) Then
                    MessageBox.Show("IncCounterRelease Error : " + RetValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    'Error occur 
                    bo_CounterRelease = False
                End If

            Catch ex As Exception
                ' Display the exception
                MessageBox.Show("IncCounterRelease Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                'Error occur
                bo_CounterRelease = False
            End Try

            'Counter release
            boCounterInit = False

        End If

    End Function

    '*************************************************************************************************************
    ' Summary: This function is called automaticaly when a new transducer channel list is selected.
    '
    ' InParam1: object sender: Information about event source
    ' InParam2: EventArgs e:Information about form loading
    '*************************************************************************************************************
    Private Sub LB_TransducerList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_TransducerList.SelectedIndexChanged

        'Display transducer informations via the return class of the function to display transducer informations
        L_TransducerInfo.Text = TranducerInformations(LB_TransducerList.SelectedIndex).ToString

    End Sub


    '*************************************************************************************************************
    ' Summary: This function is called automaticaly when the average mode is selected.
    '
    ' InParam1: object sender: Information about event source
    ' InParam2: EventArgs e:Information about form loading
    '*************************************************************************************************************
    Private Sub LB_AverageMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_AverageMode.SelectedIndexChanged

        ' Enable or disable the number of measure for the average mode based of the status selected for the average mode
        TB_AverageValue.Enabled = Convert.ToBoolean(LB_AverageMode.SelectedValue)
    End Sub

    '*************************************************************************************************************
    ' Summary: This function is called automaticaly when the value with external temperature change. Enable of the
    ' group for thermocouple configuration
    '
    ' InParam1: object sender: Information about event source
    ' InParam2: EventArgs e:Information about form loading
    '*************************************************************************************************************
    Private Sub CB_DataFrameTemperature_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CB_DataFrameTemperature.CheckedChanged
        ' Enable the thermocople configuration group box if the temperature was check
        GB_Thermocouple.Enabled = CB_DataFrameTemperature.Checked
    End Sub

    '*************************************************************************************************************
    ' Summary: This function is used to enable the disable the control for the trigger configuration interface
    '*************************************************************************************************************
    Private Sub TriggerManagement()

        ' Enable or disable the trigger mode if the source is != disabled
        LB_TriggerMode.Enabled = Convert.ToBoolean(LB_TriggerSource.SelectedValue)

        ' Enable or disable the number sequence to acquire for each trigger
        'source != disabled and == sequence acquistion mode
        TB_SequenceTrigger.Enabled = Convert.ToBoolean(LB_TriggerSource.SelectedValue) And (Convert.ToUInt32(LB_TriggerMode.SelectedValue) = 2)


        'Enable or disable the HW edge if the source = HW trigger
        LB_HWEdge.Enabled = (Convert.ToUInt32(LB_TriggerSource.SelectedValue) = 1)

        'Enable or disable the HW trigger count if the source = HW trigger
        TB_HTriggerCount.Enabled = (Convert.ToUInt32(LB_TriggerSource.SelectedValue) = 1)

        ' Verify if we need to enable the counter or counter compare part
        CounterManagement()
    End Sub

    '*************************************************************************************************************
    ' Summary: This function is called automaticaly when the value with external temperature change. Enable of the
    ' group for thermocouple configuration
    '
    ' InParam1: object sender: Information about event source
    ' InParam2: EventArgs e:Information about form loading
    '*************************************************************************************************************
    Private Sub LB_TriggerSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_TriggerSource.SelectedIndexChanged

        TriggerManagement()

    End Sub


    '*************************************************************************************************************
    ' Summary: This function is called automaticaly when the value with external temperature change. Enable of the
    ' group for thermocouple configuration
    '
    ' InParam1: object sender: Information about event source
    ' InParam2: EventArgs e:Information about form loading
    '*************************************************************************************************************
    Private Sub LB_TriggerMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_TriggerMode.SelectedIndexChanged

        TriggerManagement()

    End Sub


    '*************************************************************************************************************
    ' Summary: This function is used to enable the counter manager if the incremental counter is enabling for the 
    ' data frame or if the counter compare logic is used.
    '*************************************************************************************************************
    Private Sub CounterManagement()

        ' Enable the counter manager if the incremental counter is enabling for the 
        ' data frame or if the counter compare logic is used.
        GB_Counter.Enabled = CB_DataFrameIncCounter.Checked Or (Convert.ToUInt32(LB_TriggerSource.SelectedValue) = 4) Or (Convert.ToUInt32(LB_TriggerSource.SelectedValue) = 2)

        ' The compare group always follows the counter group, since compare logic is only set up
        ' after a successful counter init.
        GB_CounterCompare.Enabled = GB_Counter.Enabled

    End Sub

    '*************************************************************************************************************
    ' Summary: This function is called automaticaly when the incremental counter on "Data frame configuration" is 
    ' checked or not.
    '
    ' InParam1: object sender: Information about event source
    ' InParam2: EventArgs e:Information about form closing
    '*************************************************************************************************************
    Private Sub CB_DataFrameIncCounter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_DataFrameIncCounter.CheckedChanged

        CounterManagement()

    End Sub

    '*************************************************************************************************************
    ' Summary:  This function is used to connect to a new module. if the socket connection is successfull and it 
    '           is the first connection, it read the number of transducer type enable on this module and next
    '           read each transducer type information. It load after the transducer type list
    ' Require:  It is recommended to set the blocking mode via the web server for the data server
    '
    ' InParam1: object sender: Information about event source
    ' InParam2: EventArgs e:Information about form loading
    '*************************************************************************************************************
    Private Sub B_Connect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Connect.Click

        ' ASCII code converter
        Dim byAsciiEnc As New ASCIIEncoding()
        ' number of transducer type
        Dim ulNbrOfType As ULong
        'Buffer for sting
        Dim byStringBuffer(255) As Byte
        'Soap return informations
        Dim ulSelectionIndex As ULong, ulCalibStatus As ULong, ulModType As ULong, ulCalibratedChannels As ULong, ulFrequency As ULong, ulImpedance As ULong
        Dim dVeff As Double, dSensibility As Double, dRange As Double
        'This variable save the number for the Analog available module
        Dim ulAvailableNbrAnIn As ULong
        'Counter variable
        Dim ulFunctionLoop As ULong
        'One field of the IP address
        Dim ulIPPart As ULong

        'Test the IP address to an access to the SOAP server
        If TB_IPAddress_0.Text.ToString = "" Or TB_IPAddress_1.Text.ToString = "" Or TB_IPAddress_2.Text.ToString = "" Or TB_IPAddress_3.Text.ToString = "" Then
            MessageBox.Show("The IP address you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Test if the first field of the IP address is correct
        If (ULong.TryParse(TB_IPAddress_0.Text.ToString, ulIPPart) AndAlso ulIPPart < 256) Then

            ' Test if the second field of the IP address is correct
            If (ULong.TryParse(TB_IPAddress_1.Text.ToString, ulIPPart) AndAlso ulIPPart < 256) Then

                ' Test if the third field of the IP address is correct
                If (ULong.TryParse(TB_IPAddress_2.Text.ToString, ulIPPart) AndAlso ulIPPart < 256) Then

                    ' Test if the fourth field of the IP address is correct
                    If (ULong.TryParse(TB_IPAddress_3.Text.ToString, ulIPPart) AndAlso ulIPPart < 256) Then

                        'The Ip addess of the MSX-E371x is correct

                        'Disable the start sample tu avoid a start of the sample before the end of the 
                        'transducer information init process
                        B_StartSample.Enabled = False

                        ' Initialise the URL with the IP address
                        MX_Common.Url = "http://" + TB_IPAddress_0.Text + "." + TB_IPAddress_1.Text + "." + TB_IPAddress_2.Text + "." + TB_IPAddress_3.Text + ":5555"
                        ' Both proxies share one base URL, so common and transducer calls reach
                        ' the same module.
                        MSXE371x.Url = MX_Common.Url

                        ' Call the SOAP function
                        Try
                            ' call the SOAP function
                            Response = MSXE371x.TransducerGetNbrOfType(ulNbrOfType)

                            ' Test the return value
                            If (Response.iReturnValue <> 0) Then
                                ' After this exit, Start stays disabled until a later connect
                                ' succeeds.
                                MessageBox.Show("TransducerGetNbrOfType Error : " + Response.iReturnValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit Sub
                            End If

                        Catch ex As Exception
                            ' Display the exception
                            MessageBox.Show("TransducerGetNbrOfType Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End Try

                        'The SOAP function was done
                        ' Prepare the transducer information array
                        ReDim TranducerInformations(CInt(ulNbrOfType))
                        ' ReDim takes the upper bound, so the array gets ulNbrOfType + 1 slots;
                        ' the loop fills 0 to ulNbrOfType - 1. The array and ListTransducers are
                        ' filled in the same order, so a combo position is also an array index.
                        ' LB_TransducerList_SelectedIndexChanged relies on this, and it already
                        ' runs when the DataSource is assigned after the loop.
                        Dim ListTransducers As New ArrayList
                        L_NbrOfTransducers.Text = ulNbrOfType.ToString

                        'Transducer type init (a module without types skips the loop, whose limit would be -1)
                        If (ulNbrOfType > 0) Then
                            For ulFunctionLoop = 0 To ulNbrOfType - 1

                                Try
                                    'Read each transducer type informations
                                    Response = MSXE371x.TransducerGetTypeInformation(ulFunctionLoop, ulSelectionIndex, byStringBuffer, ulCalibStatus, ulCalibratedChannels, ulModType,
                                                                                     ulFrequency, ulImpedance, dVeff, dSensibility, dRange)

                                    ' Test the return value
                                    If (Response.iReturnValue <> 0) Then
                                        MessageBox.Show("TransducerGetTypeInformation Error : " + Response.iReturnValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        Exit Sub
                                    End If

                                Catch ex As Exception
                                    ' Display the exception
                                    MessageBox.Show("TransducerGetTypeInformation Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End Try

                                'Save the information transducer type
                                TranducerInformations(CInt(ulFunctionLoop)) = New TranducerInfo(ulSelectionIndex, byAsciiEnc.GetString(byStringBuffer), ulCalibStatus, _
                                                                                               ulCalibratedChannels, ulModType, ulFrequency, ulImpedance, _
                                                                                               dVeff, dSensibility, dRange)
                                'Save the transducer list for combo
                                ListTransducers.Add(New ListData(byAsciiEnc.GetString(byStringBuffer), ulSelectionIndex))
                            Next
                        End If

                        'Fill the combo with the transducer list.
                        LB_TransducerList.DataSource = ListTransducers
                        LB_TransducerList.DisplayMember = "Item"
                        LB_TransducerList.ValueMember = "Value"

                        'Fill the auto refresh channel list
                        'First get the maximal number of analog input channel for this module
                        ' Ask the type of the connected transducer module
                        MXResponse = MX_Common.GetModuleType(byStringBuffer)
                        If (MXResponse.iReturnValue <> 0) Then
                            MessageBox.Show("GetModuleType Error : " + MXResponse.iReturnValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                        ' The third dash-separated field of the module type string gives the
                        ' number of analog inputs.
                        ulAvailableNbrAnIn = ulGetNbrOfTransducerChannel(byAsciiEnc.GetString(byStringBuffer))

                        ' The reported analog input count splits the eight boxes. With 4, boxes
                        ' 0-3 are enabled and checked and boxes 4-7 are disabled and cleared,
                        ' which keeps channels the module lacks out of ulChannelMask.
                        If (ulAvailableNbrAnIn > 0) Then
                            For ulFunctionLoop = 0 To (ulAvailableNbrAnIn - 1)
                                AutoRefreshChannels(ulFunctionLoop).Enabled = True
                                AutoRefreshChannels(ulFunctionLoop).Checked = True
                            Next
                        End If

                        'Disable the channel selection if not use.
                        For ulFunctionLoop = ulAvailableNbrAnIn To 7
                            AutoRefreshChannels(ulFunctionLoop).Enabled = False
                            AutoRefreshChannels(ulFunctionLoop).Checked = False
                        Next

                        'Available module transducer informations groupbox is enabled
                        GB_Transducers.Enabled = True
                        'Start the sample is authorised
                        B_StartSample.Enabled = True
                        'Enable the auto refresh group box
                        GB_AutoRefresh.Enabled = True

                        'Enable the data format group box
                        GB_DataFormat.Enabled = True
                        'Enable the trigger configuration group box
                        GB_TriggerConfiguration.Enabled = True

                        'Enable the start of the acquisition
                        B_StartSample.Enabled = True

                        'Enable the acquisition mode group box
                        GB_AcquisitionMode.Enabled = True

                    Else
                        MessageBox.Show("The IP address (part 4) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If

                Else
                    MessageBox.Show("The IP address (part 3) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

            Else
                MessageBox.Show("The IP address (part 2) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Else
            MessageBox.Show("The IP address (part 1) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    '*************************************************************************************************************
    ' Summary:  This function is used to verify the configuration before start the sample.
    '
    ' InParam1: ByRef:ulChannelMask: Channel mask for the acquisition
    ' InParam2: ByRef:ulDataFormat: Data format for the frame
    ' InParam3: ByRef:iDataStreamSize: Size of the data stream for data server acquisition
    ' OutParam: boolean: True for use OK, False if an error occur 
    '*************************************************************************************************************
    Private Function boCheckConfiguration(ByRef ulChannelMask As ULong, ByRef ulDataFormat As ULong, ByRef iDataStreamSize As Integer) As Boolean

        ' Counter variable
        Dim iCounter As Integer
        ' Buffer for the preparation of the DataStram
        Dim iChannelCounter As ULong = 0


        'Reset the variable use
        ulChannelMask = 0
        ulDataFormat = 0
        iDataStreamSize = 0
        alAcquisitionChannels = New ArrayList

        'Prepare the channel mask
        For iCounter = 0 To 7
            'Add the channel in ther channel Mask
            ulChannelMask = ulChannelMask Or (Convert.ToUInt32(AutoRefreshChannels(iCounter).Checked) << iCounter)

            ' Mask bit n is channel n. With channels 0, 2 and 3 checked the mask is 1101b = 13 and
            ' the count is 3. Labels are added in rising channel order, the same order the values
            ' arrive in.
            iChannelCounter += Convert.ToUInt32(AutoRefreshChannels(iCounter).Checked)

            If AutoRefreshChannels(iCounter).Checked Then
                alAcquisitionChannels.Add("Channel " + iCounter.ToString + ":")
            End If
        Next

        ' Verify for channel mask
        If (ulChannelMask = 0) Then
            MessageBox.Show("No channel selected", "Configuration error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            'Exit
            boCheckConfiguration = False
            Exit Function
        End If

        ' Verify the average value
        'Verify if the value is in the range (0<value<256)
        If TB_AverageValue.Enabled = True And (Convert.ToInt32(TB_AverageValue.Text) < 1 Or Convert.ToInt32(TB_AverageValue.Text) > 255) Then
            ' And does not short-circuit, so the text is converted even when the box is disabled.
            ' The box must therefore always hold a number. The accepted range when enabled is 1 to
            ' 255.
            MessageBox.Show("Average value selection error (0 < value < 256)", "Configuration error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            'Exit
            boCheckConfiguration = False
            Exit Function
        End If

        ' Verify the trigger number to acquire in sequence trigger mode
        'Verify if the value is in the range (0<value<=0xFFFFFFFF)
        If TB_SequenceTrigger.Enabled = True And (Convert.ToInt64(TB_SequenceTrigger.Text) < 1 Or Convert.ToInt64(TB_SequenceTrigger.Text) > &HFFFFFFFFL) Then
            ' &HFFFFFFFFL is the Long 4294967295; without the L suffix the literal would be the
            ' Integer -1. The sequence count must be 1 to 4294967295 when the box is enabled.
            MessageBox.Show("Selection of sequence number to acquire for each trigger is wrong (0 < value <= 0xFFFFFFFF)", "Configuration error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            'Exit
            boCheckConfiguration = False
            Exit Function
        End If

        'Verify if a compare counter used
        'In a previous selection for the trigger
        'If a counter compare is used for a trigger mode
        'the counter compare must be configured
        If (Convert.ToUInt32(LB_TriggerSource.SelectedValue) = 4) And (Convert.ToInt32(LB_IC_CompareMode.SelectedValue) = -1) Then
            MessageBox.Show("Counter compare logic used for trigger but counter compare not configurated", "Configuration error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            'Exit
            boCheckConfiguration = False
            Exit Function
        End If

        ' Verify for the count compare value selection
        ' if the compare value for the counter compare logic is enabled
        'Verify if the value is in the range (0<=value<=0xFFFFFFFF)
        If TB_IC_CompareValue.Enabled = True And (Convert.ToInt64(TB_IC_CompareValue.Text) < 0 Or Convert.ToInt64(TB_IC_CompareValue.Text) > &HFFFFFFFFL) Then
            MessageBox.Show("Counter compare value selection error (0 <= value <= 0xFFFFFFFF)", "Configuration error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            'Exit
            boCheckConfiguration = False
            Exit Function
        End If

        'Prepare the data format
        For iCounter = 0 To DataFrame.Length - 1

            'Add the data frame option
            ulDataFormat = ulDataFormat Or (Convert.ToUInt64(DataFrame(iCounter).Checked) << iCounter)

        Next

        'Calculation of the frame data size will be change if you change the order of the option of channel data
        ' Data strem size = Size of the auto refresh counter (4 bytes) + 4 byte for each analog channel enable + 
        ' size of the time stamp if enable (8bytes) + size of the temperature (4bytes) if enable + size of the 
        ' incremental counter if enable (4 bytes)
        iDataStreamSize = 4 + (iChannelCounter * 4) + Convert.ToUInt32(CB_DataFrameTimeStamp.Checked) * 8 + Convert.ToUInt32(CB_DataFrameTemperature.Checked) * 4 + Convert.ToUInt32(CB_DataFrameIncCounter.Checked) * 4

        ' Worked example: three channels with time stamp and temperature give ulDataFormat 1 + 8 =
        ' 9. The stream size is 4 + 3 * 4 + 8 + 4 = 28 bytes.
        boCheckConfiguration = True

    End Function

    '*************************************************************************************************************
    ' Summary:  This function is used to start the sample of the acquisition in function of the acquisition mode
    '           select for the transducers module.
    ' Require;  It is recommended to set the blocking mode via the web server for the data server
    '
    ' InParam1: object sender: Information about event source
    ' InParam2: EventArgs e:Information no value
    '*************************************************************************************************************
    Private Sub B_StartSample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_StartSample.Click

        ' Data format for the frame
        Dim ulDataFormat As ULong

        ' This fills the class fields ulChannelMask and iDataStreamSize, which the read paths use
        ' for the whole run.
        If boCheckConfiguration(ulChannelMask, ulDataFormat, iDataStreamSize) = False Then
            'Configuration incorrect exit
            Exit Sub
        End If

        'Thread to read the data from the data server
        Dim ReadThread As Thread

        Try

            'Save the temperature unit
            ulTFormat = Convert.ToUInt32(LB_T_Format.SelectedValue)

            ' Verify if thrmocouple and incremental counter initialisation are OK
            ' And if counter compare logic must be launch
            If (bo_ThermocoupleInitialisation() AndAlso bo_CounterInitialisation()) Then

                Try

                    ' Initialise the variable or object for the socket connection
                    SocketClient = Nothing
                    ' ReadThread is created only in data server mode; the SOAP path uses ReadTimer
                    ' instead.
                    ReadThread = Nothing


                    'Start the transducer auto refresh acquisition
                    'Verify if the data must be read by data server
                    If (RB_DataServer.Checked = True) Then
                        'Prepare the data server 
                        Client = New AsyncClientStream
                        ' The frame size must match the layout ClientThreadFct parses, which takes
                        ' exactly one frame from each buffer.
                        Client.SingleFramesSize = iDataStreamSize
                        Client.NbrOfFrames = 1

                        ' Initialise the socket configuration
                        SocketClient = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)

                        ' The raw data stream uses port 8989 on the same address, while the web
                        ' services use port 5555.
                        SocketClient.Connect(TB_IPAddress_0.Text + "." + TB_IPAddress_1.Text + "." + _
                                                TB_IPAddress_2.Text + "." + TB_IPAddress_3.Text, 8989)

                        ' The socket receive buffer is 1024 * 1024 = 1,048,576 bytes.
                        SocketClient.ReceiveBufferSize = 1024 * 1024

                        Client.Start(SocketClient)

                        'Create the thread for the data read
                        ReadThread = New Thread(AddressOf ClientThreadFct)
                    End If

                    'Prepare the acquisition for the transducers
                    RetValue = MSXE371x.TransducerInitAndStartAutoRefresh(Convert.ToUInt64(LB_TransducerList.SelectedValue), ulChannelMask, Convert.ToUInt64(LB_AverageMode.SelectedValue), Convert.ToUInt64(TB_AverageValue.Text), _
                                  Convert.ToUInt64(LB_TriggerSource.SelectedValue), Convert.ToUInt64(LB_TriggerMode.SelectedValue), Convert.ToUInt64(LB_HWEdge.SelectedValue), _
                                  Convert.ToUInt64(TB_HTriggerCount.Text), Convert.ToUInt64(TB_SequenceTrigger.Text), ulDataFormat, 0, 0, 0, 0, syserno)
                    If (RetValue <> 0) Then
                        MessageBox.Show("TransducerInitAndStartAutoRefresh Error : " + RetValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Exit Try leaves the socket connected and the read thread unstarted. The
                        ' stop call at the end of this method closes the socket.
                        Exit Try
                    End If
                    'Show is started: Start the display timer
                    DisplayTimer.Enabled = True


                    If (RB_DataServer.Checked = True) Then
                        'Start the thread for the data read
                        ReadThread.Priority = ThreadPriority.Lowest
                        ' The thread starts only after the module has accepted the configuration.
                        ' Its loop exits only when ReadData returns Nothing.
                        ReadThread.Start()
                    Else
                        'Start the read timer for the SOAP acquisition
                        ReadTimer.Enabled = True
                    End If

                    'Save the state of GroupBox State for thermocouple, counter and counter compare logic
                    boSaveGB_Thermocouple = GB_Thermocouple.Enabled
                    ' These states are saved before the groups are disabled below, because stop
                    ' restores these exact states rather than enabling every group. Enabling them
                    ' all would make the next start init a thermocouple or counter that the
                    ' configuration does not use.
                    boSaveGB_Counter = GB_Counter.Enabled
                    boSaveGB_CounterCompare = GB_CounterCompare.Enabled


                    'Disable all the other other button
                    'Disable button for connect to an other address
                    B_Connect.Enabled = False
                    'Disable available module transducer informations groupbox
                    GB_Transducers.Enabled = False
                    'Disable start sample
                    B_StartSample.Enabled = False
                    'Disable the auto refresh group box
                    GB_AutoRefresh.Enabled = False

                    'Disable the data format group box
                    GB_DataFormat.Enabled = False
                    'Disable the trigger configuration group box
                    GB_TriggerConfiguration.Enabled = False

                    ' Disable the thermocouple and counter initialisation groups
                    GB_Thermocouple.Enabled = False
                    GB_Counter.Enabled = False
                    GB_CounterCompare.Enabled = False

                    'Enable the stop sample button
                    B_StopSample.Enabled = True


                    'Disable the acquisition mode group box
                    GB_AcquisitionMode.Enabled = False


                Catch ex As Exception
                    ' Display the exception
                    MessageBox.Show("TransducerInitAndStartAutoRefresh Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            End If

        Catch ex As Exception
            MessageBox.Show("Socket connection exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        ' If the connection is closed stop the acquisition, ncremental counter and counter compare logic

        If (B_StartSample.Enabled = True) Then
            ' B_StartSample is disabled only at the end of a fully successful start, so finding it
            ' enabled here means some step failed. The stop call then closes any socket and
            ' releases a thermocouple or counter left from a partial init. It also skips the
            ' module stop call and the UI restore.
            B_StopSample_Click(sender, e)
        End If

    End Sub

    '*************************************************************************************************************
    ' Summary:  This function is used to stop the sample of the acquisition in function of the acquisition mode
    '           select for the transducers module.
    '
    ' InParam1: object sender: Information about event source
    ' InParam2: EventArgs e:Information no value
    '*************************************************************************************************************
    Private Sub B_StopSample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_StopSample.Click

        ' Stop the transducer auto refresh
        DisplayTimer.Enabled = False
        ' Both timers stop first, so no later tick polls the module or repaints after the release
        ' below.
        ReadTimer.Enabled = False

        ' Look if the socket was init
        If Not IsNothing(SocketClient) Then
            ' The socket was init
            If Not IsNothing(Client) Then
                ' Close the client communication
                Client.Stoop()
            End If
            ' Close the socket connection

            Try
                ' False means the socket is not reused; each data server start creates a new one.
                SocketClient.Disconnect(False)
                SocketClient.Close()

                ' Release the socket
                SocketClient = Nothing

                ' Force the collect of the garbage for the release of the socket

                GC.Collect()

            Catch ex As Exception
                MessageBox.Show("Socket close connection exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        End If

        ' Verify if we need to enable the outer control
        If (B_StartSample.Enabled = False) Then
            ' We disable all outer control, so enable this one
            ' Reset the variables for the sample 
            boAutoRefreshInit = False

            'Enable button for connect to an other address
            B_Connect.Enabled = True
            'Enable available module transducer informations groupbox
            GB_Transducers.Enabled = True
            'Enable start sample
            B_StartSample.Enabled = True
            'Enable the auto refresh group box
            GB_AutoRefresh.Enabled = True

            'Enable the data format group box
            GB_DataFormat.Enabled = True
            'Enable the trigger configuration group box
            GB_TriggerConfiguration.Enabled = True

            ' Enable the thermocouple and counters initialisation groups
            GB_Thermocouple.Enabled = boSaveGB_Thermocouple
            GB_Counter.Enabled = boSaveGB_Counter
            GB_CounterCompare.Enabled = boSaveGB_CounterCompare

            'Enable the acquisition mode group box
            GB_AcquisitionMode.Enabled = True

            ' Stop the auto refresh acquisition
            Try
                ' This is reached only after a successful start, since that is the only path that
                ' leaves B_StartSample disabled.
                RetValue = MSXE371x.TransducerStopAndReleaseAutoRefresh(syserno)
                If (RetValue <> 0) Then
                    MessageBox.Show("TransducerStopAndReleaseAutoRefresh Error : " + RetValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

            Catch ex As Exception
                MessageBox.Show("TransducerStopAndReleaseAutoRefresh Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        End If
        'Enable start the acquisition
        B_StartSample.Enabled = True
        'Disable Stop the acquisition
        B_StopSample.Enabled = False

        ' Release the thermocouple function and incremental counter functions if needed
        bo_ThermocoupleRelease()
        ' Both release routines test their own init flags, so a stop with nothing initialised
        ' makes no module call. This lets FormClosing and failed starts call stop freely.
        bo_CounterRelease()

    End Sub

    '*************************************************************************************************************
    ' Summary:  This function is called to read the data for the SOAP acquisition.
    '           It place all data in a string used to display the data.
    '
    ' InParam1: object sender: Information about event source
    ' InParam2: EventArgs e:Information no value
    '*************************************************************************************************************
    Private Sub ReadTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadTimer.Tick

        ' Variables for function result
        Dim ulRefreshCounter As ULong
        Dim Result As MSXE371x_WebReference.DefaultResponse
        Dim sLine As String
        ' Variable for channel data
        Dim ulChannelData(8) As ULong

        ' Variable for External temperature if defined as enabled
        Dim ulExTemp As ULong
        ' Variable for Incremental counter value if defined as enabled
        Dim ulIncCounter As ULong
        ' Variable for time stamp if defined as enabled
        Dim ulTimeStamp_H, ulTimeStamp_L As ULong
        Dim ulTime_MilliSecond As ULong
        Dim ulTime_MicroSecond As ULong


        'Read all transducer channels
        Try
            Result = MSXE371x.TransducerGetAllAutoRefreshValues(ulRefreshCounter, ulChannelData, ulTimeStamp_L, ulTimeStamp_H, ulIncCounter, ulExTemp)
        Catch ex As Exception
            ' A module that no longer answers closes the sample as an error code does.
            B_StopSample_Click(sender, Nothing)
            MessageBox.Show("TransducerGetAllAutoRefreshValues Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        ' Stop runs before the message box. The box keeps pumping messages, and with a 1 ms
        ' interval the read timer would otherwise keep polling behind it.
        If (Result.iReturnValue <> 0) Or (Result.syserrno <> 0) Then
            ' Error the error and close the sample
            B_StopSample_Click(sender, Nothing)
            MessageBox.Show("TransducerGetAllAutoRefreshValues Error : " + Result.iReturnValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        'The function work and data are available

        '---------------------------Create the string for the output-----------------------------------------
        'Beginning ofthe string
        sLine = ""
        'Verify if the time stamp is enabled if yes all it.
        If (CB_DataFrameTimeStamp.Checked) Then
            ' The high word is seconds since 1970; the low word is split into two 3-digit groups,
            ' as in ConvertFromTime_T.
            ulTime_MilliSecond = ulTimeStamp_L \ 1000UL
            ulTime_MicroSecond = ulTimeStamp_L Mod 1000
            sLine = "Time stamp: " + ConvertFromTime_T(ulTimeStamp_H).ToString + "." + ulTime_MilliSecond.ToString("D3") + "." + _
                ulTime_MicroSecond.ToString("D3")
        End If

        ' Verify if the external temparature is enabled and all it.
        If (CB_DataFrameTemperature.Checked) Then

            If (sLine <> "") Then
                ' That all the text in all case
                sLine += " / "
            End If

            If (ulTFormat = 0) Then
                sLine += "External temperature: " + ulExTemp.ToString + " mOhm"
            ElseIf (ulTFormat = 1) Then
                ' In the °C and °F formats the low 32 bits hold an IEEE single. GetBytes gives the
                ' ULong's 8 bytes and ToSingle reads the first four, which on a little-endian
                ' machine are the low half. Example: 41200000 hex shows as 10.000.
                sLine += "External temperature: " + BitConverter.ToSingle(BitConverter.GetBytes(ulExTemp), 0).ToString("F3") + " °C"
            Else
                sLine += "External temperature: " + BitConverter.ToSingle(BitConverter.GetBytes(ulExTemp), 0).ToString("F3") + " °F"
            End If

        End If

        ' Verify if the incremental counter is enabled and all it.
        If (CB_DataFrameIncCounter.Checked) Then

            If (sLine <> "") Then
                ' That all the text in all case
                sLine += " / "
            End If

            sLine += "Incremental counter : " + ulIncCounter.ToString + " Dec"
        End If

        If (sLine <> "") Then
            ' That all data in all case
            sLine += Environment.NewLine
        End If

        'Allways the auto refresh counter (if AR is enabled, this counter is always send)
        sLine += "Auto refresh counter: " + ulRefreshCounter.ToString

        ' Read the data servers for the independent module analog input channels
        Dim ulMask As ULong = 1
        ' iChannelCounter counts enabled channels for the labels and the four-per-line break;
        ' iCounter is the channel number.
        Dim iChannelCounter As Integer = 0
        Dim iCounter As Integer = 0

        ' Verify all channel if enabled
        Do
            ' Verify if we must display this channel
            If ((ulChannelMask And ulMask) <> 0) Then
                '4 channels / Line
                If (iChannelCounter Mod 4 = 0) Then
                    'Initialise the next line
                    sLine += Environment.NewLine
                End If
                ' ulChannelData is indexed by channel number, not by enabled position. With mask
                ' 1010b the values come from ulChannelData(1) and ulChannelData(3), and they take
                ' labels 0 and 1 of alAcquisitionChannels.
                If (CB_DataFrameMetric.Checked) Then
                    sLine = sLine + alAcquisitionChannels.Item(iChannelCounter) + BitConverter.ToSingle(BitConverter.GetBytes(ulChannelData(iCounter)), 0).ToString("F3") + " mm  "
                Else
                    sLine = sLine + alAcquisitionChannels.Item(iChannelCounter) + BitConverter.ToUInt32(BitConverter.GetBytes(ulChannelData(iCounter)), 0).ToString("X") + " Hex  "
                End If

                iChannelCounter += 1
            End If
            ' Go to next channel mask
            ulMask *= 2
            iCounter += 1
        Loop While (iCounter <= 7)

        'Save the value for the timer
        sRefreshOutString = sLine

    End Sub

    '*************************************************************************************************************
    ' Summary:  This function is called by a thread to read the data for the data server acquisition.
    '           It place all data in a string used to display the data.
    '*************************************************************************************************************
    Private Sub ClientThreadFct()

        Dim iIndex As Integer
        'Create the buffer for the data stream
        Dim byBufferData(Client.SingleFramesSize) As Byte
        Dim sLine, sChannelData As String
        Dim iChannelCounter As Integer
        Dim ulChannelData As UInt32
        Dim sRefreshCounter As String
        Dim fChannelData As Single


        ' The loop exits only on a Nothing buffer. Each pass replaces sRefreshOutString with the
        ' text of one complete frame.
        Do

            'Read the client buffer
            byBufferData = Client.ReadData

            ' Verify if this is a sempty buffer
            If (IsNothing(byBufferData) = True) Then
                ' No more timestamp so restart
                Exit Do
            End If

            'Fill the string with the data

            sLine = ""
            ' The field order read below must match the frame layout and iDataStreamSize from
            ' boCheckConfiguration. The data format group is disabled while sampling, so the check
            ' boxes read from this thread keep the values the frame was sized with.
            iIndex = 0
            sLine = ""
            'Verify if the time stamp is enabled if yes all it.
            If (CB_DataFrameTimeStamp.Checked) Then

                sLine = "Time stamp: " + ConvertFromTime_T(byBufferData, iIndex)
                iIndex += 8
            End If

            sChannelData = "Auto refresh counter: "
            ' The auto refresh counter comes right after the optional 8-byte time stamp, so it
            ' sits at offset 0 or 8. Every later field starts 4 bytes further on. With time stamp,
            ' temperature and two channels the layout is: stamp 0-7, counter 8-11, temperature
            ' 12-15, channels 16-19 and 20-23. That is 24 bytes, the same size
            ' boCheckConfiguration computes.
            ulChannelData = BitConverter.ToUInt32(byBufferData, iIndex)

            sRefreshCounter = sChannelData + ulChannelData.ToString
            iIndex += 4

            ' Verify if the external temparature is enabled and all it.
            If (CB_DataFrameTemperature.Checked) Then

                If (sLine <> "") Then
                    ' That all the text in all case
                    sLine += " / "
                End If

                If (ulTFormat = 0) Then
                    sLine += "External temperature: " + BitConverter.ToUInt32(byBufferData, iIndex).ToString + " mOhm"
                ElseIf (ulTFormat = 1) Then
                    ' Temperature in °C or °F and metric channel values are IEEE singles in the
                    ' frame; only the mOhm format is read as UInt32.
                    fChannelData = BitConverter.ToSingle(byBufferData, iIndex)
                    sLine += "External temperature: " + fChannelData.ToString("F3") + " °C"
                Else
                    fChannelData = BitConverter.ToSingle(byBufferData, iIndex)
                    sLine += "External temperature: " + fChannelData.ToString("F3") + " F"
                End If

                iIndex += 4

            End If

            ' Verify if the incremental counter is enabled and all it.
            If (CB_DataFrameIncCounter.Checked) Then

                If (sLine <> "") Then
                    ' That all the text in all case
                    sLine += " / "
                End If

                sLine += "Incremental counter : " + BitConverter.ToUInt32(byBufferData, iIndex).ToString + " Dec"
                iIndex += 4

            End If

            If (sLine <> "") Then
                ' That all data in all case
                sLine += Environment.NewLine + sRefreshCounter
            Else
                ' Without time stamp, temperature or counter, the refresh counter line comes
                ' first.
                sLine = sRefreshCounter
            End If

            iChannelCounter = 0
            ' Verify all channel if enabled
            For Each sChannelData In alAcquisitionChannels
                '4 channels / Line
                If (iChannelCounter Mod 4 = 0) Then
                    'Initialise the next line
                    sLine += Environment.NewLine
                End If
                ' Stream frames carry only the enabled channels, packed back to back in rising
                ' channel order. Each label in alAcquisitionChannels therefore pairs with the next
                ' 4-byte value.
                If (CB_DataFrameMetric.Checked) Then
                    fChannelData = BitConverter.ToSingle(byBufferData, iIndex)
                    sLine += sChannelData + fChannelData.ToString("F3") + " mm  "
                Else
                    ulChannelData = BitConverter.ToUInt32(byBufferData, iIndex)
                    sLine += sChannelData + ulChannelData.ToString("X") + " Hex  "
                End If
                ' Each enabled channel takes exactly 4 bytes, so the last read ends at
                ' iDataStreamSize.
                iIndex += 4
                iChannelCounter += 1
            Next

            'Save the value for the timer
            sRefreshOutString = sLine

        Loop

    End Sub

    '*************************************************************************************************************
    ' Summary:  This function is called automatically when the SOAP acquisition is selected.
    '           Disable the waming for the DS configuration
    '
    ' InParam1: object sender: Information about event source
    ' InParam2: EventArgs e:Information no value
    '*************************************************************************************************************
    Private Sub RB_SOAP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_SOAP.CheckedChanged

        ' Disable the warning message
        L_Info.Visible = False

    End Sub

    '*************************************************************************************************************
    ' Summary:  This function is called automatically when the DS acquisition is selected.
    '           Enable the waming for the DS configuration
    '
    ' InParam1: object sender: Information about event source
    ' InParam2: EventArgs e:Information no value
    '*************************************************************************************************************
    Private Sub RB_DataServer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_DataServer.CheckedChanged

        ' enable the warning message
        L_Info.Visible = True

    End Sub

    '*************************************************************************************************************
    ' Summary:  This function is called by a timer to display new data received.
    '
    ' InParam1: object sender: Information about event source
    ' InParam2: EventArgs e:Information no value
    '*************************************************************************************************************
    Private Sub DisplayTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayTimer.Tick

        ' This shows the latest text from whichever read path is active. Writers replace the whole
        ' string reference, so a tick sees either the old text or the new one.
        L_AutoRefreshInfo.Text = sRefreshOutString

    End Sub
End Class
