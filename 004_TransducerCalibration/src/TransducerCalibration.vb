''' <summary>
''' Drives a step-by-step transducer calibration on a networked module through two web service
''' proxies that share one URL. Connecting checks the four address boxes, then reads every
''' transducer type into the TranducerInformations array and a matching list box, and fills the
''' channel list from the module type string. Starting a calibration sends the selected type, half
''' its range, the channel and the invert flag, then hands control to T_Calibration. That timer
''' polls the module status and compares it with ulLastStatus, so each stage's message is printed
''' once and live readings are shown in between. The operator moves from stage to stage with Next
''' Step; status 8 ends the run, restores the controls and, on success, saves the transducer
''' database.
''' </summary>
Public Class TransducerCalibration

    'Web service object
    Dim MX_Common As MXCommon_WebReference.MXCommon
    ''' <summary>
    ''' Both proxies are created in the Load handler and get their Url in B_Connect_Click, so every
    ''' web call below reaches the module at the address that was last connected.
    ''' </summary>
    Dim MSXE371x As MSXE371x_WebReference.MSXE371x

    'Create the response object
    Private MXResponse As MXCommon_WebReference.DefaultResponse
    ''' <summary>
    ''' Shared by the connect, polling and save calls. Each call overwrites it, and its iReturnValue
    ''' is checked right after the call, where 0 means success.
    ''' </summary>
    Private Response As MSXE371x_WebReference.DefaultResponse
    'For access to the variable in all funtion
    Dim RetValue As Integer = 0
    ''' <summary>
    ''' Passed to CalibrationStart and then to CalibrationNextStep and CalibrationBreak, so all
    ''' calls of one run use this same field.
    ''' </summary>
    Dim syserno As Integer = 0
    'Variable use to know when the calibration status is change
    Dim ulLastStatus As ULong = 0
    ''' <summary>
    ''' Set by B_StartCalibration_Click from the selected type. The timer reads these values to
    ''' scale raw readings to millimetres and to word the user-position prompt.
    ''' </summary>
    Dim dRange As Double = 0
    Dim dPosition As Double = 0
    'Create a object to handle the module information
    Private TranducerInformations() As TranducerInfo

#Region "  Translducer Info Class "

    ''' <summary>
    ''' Holds one transducer type record as returned by TransducerGetTypeInformation. The connect
    ''' handler builds one record per type, and selecting a list entry shows the record's ToString
    ''' text.
    ''' </summary>
    Public Class TranducerInfo

        Private ulSelectionIndex As ULong
        Private sName As String
        Private ulCalibrationStatus As ULong
        Private ulCalibratedChannels As ULong
        Private ulType As ULong
        Private ulFrequency As ULong
        Private ulImpedance As ULong
        Private dVeff As Double
        Private dSensibility As Double
        Private dRange As Double

        Public Sub New(ByVal SelectionIndex As ULong, ByVal Name As String, ByVal CalibrationStatus As ULong, ByVal CalibratedChannels As ULong, ByVal Type As ULong, ByVal Frequency As ULong, ByVal Impedance As ULong, ByVal Veff As Double, ByVal Sensibility As Double, ByVal Range As Double)

            ulSelectionIndex = SelectionIndex
            ' Requires at least one NUL in Name. Everything from the first NUL on is removed, so a
            ' name decoded from a zero-padded byte buffer keeps only its text. With no NUL,
            ' IndexOf returns -1 and Remove throws.
            sName = Name.Remove(Name.IndexOf(Chr(0)))
            ulCalibrationStatus = CalibrationStatus
            ulCalibratedChannels = CalibratedChannels
            ulType = Type
            ulFrequency = Frequency
            ulImpedance = Impedance
            dVeff = Veff
            dSensibility = Sensibility
            dRange = Range

        End Sub

        ''' <summary>
        ''' The same value is stored as the list box value and later sent to CalibrationStart.
        ''' </summary>
        Public Property SelectionIndex() As ULong

            Get

                Return ulSelectionIndex

            End Get
            Set(ByVal Value As ULong)

                ulSelectionIndex = Value

            End Set

        End Property

        Public Property CalibrationStatus() As ULong

            Get

                Return ulCalibrationStatus

            End Get
            Set(ByVal Value As ULong)

                ulCalibrationStatus = Value

            End Set

        End Property

        Public Property CalibratedChannels() As ULong

            Get

                Return ulCalibratedChannels

            End Get
            Set(ByVal Value As ULong)

                ulCalibratedChannels = Value

            End Set

        End Property

        Public Property Type() As ULong

            Get

                Return ulType

            End Get
            Set(ByVal Value As ULong)

                ulType = Value

            End Set

        End Property

        Public Property Frequency() As ULong

            Get

                Return ulFrequency

            End Get
            Set(ByVal Value As ULong)

                ulFrequency = Value

            End Set

        End Property

        Public Property Impedance() As ULong

            Get

                Return ulImpedance

            End Get
            Set(ByVal Value As ULong)

                ulImpedance = Value

            End Set

        End Property

        Public Property Veff() As Double

            Get

                Return dVeff

            End Get
            Set(ByVal Value As Double)

                dVeff = Value

            End Set

        End Property

        Public Property Sensibility() As Double

            Get

                Return dSensibility

            End Get
            Set(ByVal Value As Double)

                dSensibility = Value

            End Set

        End Property

        ''' <summary>
        ''' Half-span in mm. Readings are scaled onto -Range to +Range, and half of this value
        ''' becomes the user calibration position.
        ''' </summary>
        Public Property Range() As Double

            Get

                Return dRange

            End Get
            Set(ByVal Value As Double)

                dRange = Value

            End Set

        End Property

        Public Property Name() As String

            Get

                Return sName

            End Get
            Set(ByVal Value As String)

                sName = Value

            End Set

        End Property

        ''' <summary>
        ''' Builds the multi-line text shown in L_TransducerInfo, with one label per line and units
        ''' appended. CalibratedChannels is not included in the text.
        ''' </summary>
        Public Overrides Function ToString() As String

            Dim sTranducerInformations As String

            sTranducerInformations = "Transducer Selection Index : " & ulSelectionIndex.ToString
            sTranducerInformations &= Environment.NewLine & "Name                                   : " & sName
            sTranducerInformations &= Environment.NewLine & "Calibration status                  : " & ulCalibrationStatus.ToString
            sTranducerInformations &= Environment.NewLine & "Type Value                          : " & ulType.ToString
            sTranducerInformations &= Environment.NewLine & "Frequency                           : " & ulFrequency.ToString & " Hz"
            sTranducerInformations &= Environment.NewLine & "Impedance                          : " & ulImpedance.ToString & " Ohm"
            sTranducerInformations &= Environment.NewLine & "Nominal Voltage                  : " & dVeff.ToString & " V"
            sTranducerInformations &= Environment.NewLine & "Sensibility                            : " & dSensibility.ToString & " mV/V/mm"
            sTranducerInformations &= Environment.NewLine & "Range                                 : +/-" & dRange.ToString & " mm"

            Return sTranducerInformations

        End Function

    End Class

#End Region

#Region "  List Item/Value Class "
    ''' <summary>
    ''' Item/value pair for list boxes bound with DisplayMember "Item" and ValueMember "Value", so
    ''' SelectedValue returns the Long value of the chosen entry.
    ''' </summary>
    Public Class ListData
        Private myItem As String
        Private myValue As Long
        Public Sub New(ByVal strItem As String, ByVal lValue As Long)
            Me.myItem = strItem
            Me.myValue = lValue
        End Sub 'New
        Public ReadOnly Property Item() As String
            Get
                Return Me.myItem
            End Get
        End Property
        Public ReadOnly Property Value() As Long
            Get
                Return Me.myValue
            End Get
        End Property
    End Class 'ListData
#End Region

#Region "  Form initialization "
    ''' <summary>
    ''' Returns the number between the second and third dash of the module type string, or 0 when
    ''' the string has fewer than three dashes. For example, "A-B-8-C" becomes "B-8-C", then "8-C",
    ''' then "8", which gives 8. That field must be digits, since Convert.ToUInt64 throws otherwise.
    ''' </summary>
    Private Function ulGetNbrOfTransducerChannel(ByVal sModuleType As String) As ULong
        ' MSXE37101-4-1 
        If sModuleType.IndexOf("-", 0) = -1 Then Return 0
        sModuleType = sModuleType.Substring(sModuleType.IndexOf("-", 0) + 1)
        If sModuleType.IndexOf("-", 0) = -1 Then Return 0
        sModuleType = sModuleType.Substring(sModuleType.IndexOf("-", 0) + 1)
        If sModuleType.IndexOf("-", 0) = -1 Then Return 0
        sModuleType = sModuleType.Remove(sModuleType.IndexOf("-", 0))
        Return Convert.ToUInt64(sModuleType)
    End Function

    ''' <summary>
    ''' Creates both proxies once per form; their Url stays unset until B_Connect_Click builds it.
    ''' The 5000 ms timeout turns a call to an unreachable module into an exception, which the
    ''' surrounding Try blocks show as a message box.
    ''' </summary>
    Private Sub TransducerCalibration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Instanciate the web service object
        MX_Common = New MXCommon_WebReference.MXCommon
        MSXE371x = New MSXE371x_WebReference.MSXE371x

        'Set the timeout to 5second
        MX_Common.Timeout = 5000
        MSXE371x.Timeout = 5000

        'Init the ReadOnly property of the TextBox
        TB_CalibrationStatus.ReadOnly = True

    End Sub

#End Region

#Region " Dynamically update of the label "

    ''' <summary>
    ''' Looks up the record by list position. This matches the array index because the connect loop
    ''' adds to the array and to the list in the same order. Binding DataSource raises this event,
    ''' so the array is filled before the list is bound.
    ''' </summary>
    Private Sub LB_TransducerList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_TransducerList.SelectedIndexChanged

        L_TransducerInfo.Text = TranducerInformations(LB_TransducerList.SelectedIndex).ToString

    End Sub

#End Region

#Region " Form closing "
    ''' <summary>
    ''' Drops the references to both proxies and forces a collection. This runs after FormClosing,
    ''' which has already sent a break if a run was active.
    ''' </summary>
    Private Sub TransducerCalibration_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        If Not MSXE371x Is Nothing Then
            MSXE371x = Nothing
        End If
        If Not MX_Common Is Nothing Then
            MX_Common = Nothing
        End If

        'Call the garbage collector
        GC.Collect()

    End Sub

    ''' <summary>
    ''' Reuses the break handler so that closing the form during a run sends CalibrationBreak. That
    ''' handler checks B_BreakCalibration.Enabled itself, so outside a run this does nothing; the
    ''' Nothing event argument is never read.
    ''' </summary>
    Private Sub TransducerCalibration_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        B_BreakCalibration_Click(sender, Nothing)

    End Sub
#End Region

#Region "  Connect to the module "
    ''' <summary>
    ''' Checks the address, points both proxies at port 5555 of it, then reads the transducer types
    ''' and the module type to fill both list boxes. Any failing call shows a message and returns
    ''' early, leaving B_StartCalibration disabled. A calibration can therefore only start after a
    ''' complete connect.
    ''' </summary>
    Private Sub B_Connect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Connect.Click

        Dim Encoder As New System.Text.ASCIIEncoding
        ' Byte buffer filled first by TransducerGetTypeInformation and later by GetModuleType; it
        ' is decoded as ASCII right after each call.
        Dim ModuleNameArray(255) As Byte
        Dim Range, Sensibility, Veff As Double
        Dim Type, Impedance, Frequency, SelectionIndex As ULong
        Dim CalibrationStatus, CalibratedChannels As ULong
        Dim ulNbrOfType, ulNbrOfChannel As ULong
        Dim lIndex As Long
        Dim ulIPPart As ULong

        Dim arrInput As ArrayList
        Dim lChannel As Long
        Dim arrTransducerList As ArrayList

        'Test if the ip address entered is valid
        If TB_IPAddress_0.Text.ToString = "" Or TB_IPAddress_1.Text.ToString = "" Or TB_IPAddress_2.Text.ToString = "" Or TB_IPAddress_3.Text.ToString = "" Then

            'if the ip address entered is not good
            MessageBox.Show("The IP address you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub

        Else

            'if the number entered is not between 0-256
            If ULong.TryParse(Me.TB_IPAddress_0.Text.ToString, ulIPPart) AndAlso ulIPPart < 256 Then

                ' Each part must parse as an unsigned number below 256, so "192" passes while
                ' "256", "-1" and "1a" fail. The nested checks report only the first bad part.
                If ULong.TryParse(Me.TB_IPAddress_1.Text.ToString, ulIPPart) AndAlso ulIPPart < 256 Then

                    If ULong.TryParse(Me.TB_IPAddress_2.Text.ToString, ulIPPart) AndAlso ulIPPart < 256 Then

                        If ULong.TryParse(Me.TB_IPAddress_3.Text.ToString, ulIPPart) AndAlso ulIPPart < 256 Then

                            ' Disabled before any web call and enabled again only at the end of a
                            ' complete connect. A failed reconnect therefore cannot start a run on
                            ' stale lists.
                            Me.B_StartCalibration.Enabled = False

                            'Define the string to connect to the module
                            Me.MX_Common.Url = "http://" + Me.TB_IPAddress_0.Text + "." + Me.TB_IPAddress_1.Text + "." + Me.TB_IPAddress_2.Text + "." + Me.TB_IPAddress_3.Text + ":5555"
                            ' Both proxies share the URL, so the common calls and the calibration
                            ' calls reach the same module.
                            Me.MSXE371x.Url = Me.MX_Common.Url

                            Try
                                ' The count comes back through ulNbrOfType. A non-zero
                                ' iReturnValue aborts the connect before any list is changed.
                                Me.Response = MSXE371x.TransducerGetNbrOfType(ulNbrOfType)

                                If Not (Response.iReturnValue = 0) Then

                                    MessageBox.Show("TransducerGetNbrOfType Error : " & Response.iReturnValue.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                    Exit Sub

                                End If

                            Catch ex As Exception

                                MessageBox.Show("TransducerGetNbrOfType Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                Exit Sub

                            End Try

                            'Allocate the array with the number of Type +1 because the array start at 0
                            Me.TranducerInformations = New TranducerInfo(ulNbrOfType) {}
                            arrTransducerList = New ArrayList

                            'Display the number of type
                            Me.L_NbrOfTransducers.Text = ulNbrOfType.ToString

                            ' Types are read by index from 0. With zero types, CLng(0) - 1 is -1,
                            ' so the loop does not run and the bound list is empty.
                            For lIndex = 0 To CLng(ulNbrOfType) - 1 Step 1

                                Try
                                    ' lIndex selects the type, and every other argument is an
                                    ' output overwritten on each pass. An error stops the loop
                                    ' with the array partly filled, and the list box still shows
                                    ' its previous data.
                                    Me.Response = MSXE371x.TransducerGetTypeInformation(lIndex, _
                                                                                        SelectionIndex, _
                                                                                        ModuleNameArray, _
                                                                                        CalibrationStatus, _
                                                                                        CalibratedChannels, _
                                                                                        Type, _
                                                                                        Frequency, _
                                                                                        Impedance, _
                                                                                        Veff, _
                                                                                        Sensibility, _
                                                                                        Range)

                                    If Not (Response.iReturnValue = 0) Then

                                        MessageBox.Show("TransducerGetTypeInformation Error : " & Response.iReturnValue.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                        Exit Sub

                                    End If

                                Catch ex As Exception

                                    MessageBox.Show("TransducerGetTypeInformation Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                    Exit Sub

                                End Try

                                'Get all the transducer information
                                Me.TranducerInformations(lIndex) = New TranducerInfo(SelectionIndex, _
                                                                                     Encoder.GetString(ModuleNameArray), _
                                                                                     CalibrationStatus, _
                                                                                     CalibratedChannels, _
                                                                                     Type, _
                                                                                     Frequency, _
                                                                                     Impedance, _
                                                                                     Veff, _
                                                                                     Sensibility, _
                                                                                     Range)

                                'Add the current transducer to the list
                                arrTransducerList.Add(New ListData(Encoder.GetString(ModuleNameArray), SelectionIndex))

                            Next

                            ' Each ListData carries the decoded name as its text and
                            ' SelectionIndex as its value. B_StartCalibration_Click sends that
                            ' value to CalibrationStart.
                            Me.LB_TransducerList.DataSource = arrTransducerList
                            Me.LB_TransducerList.DisplayMember = "Item"
                            Me.LB_TransducerList.ValueMember = "Value"

                            ' Reuses the name buffer to receive the module type string;
                            ' ulGetNbrOfTransducerChannel parses its dash-separated fields for the
                            ' channel count.
                            MXResponse = Me.MX_Common.GetModuleType(ModuleNameArray)

                            If Not (MXResponse.iReturnValue = 0) Then

                                MessageBox.Show("GetModuleType Error : " & MXResponse.iReturnValue.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                Exit Sub

                            End If

                            ulNbrOfChannel = Me.ulGetNbrOfTransducerChannel(Encoder.GetString(ModuleNameArray))

                            arrInput = New ArrayList
                            ' The first entry, "All", carries 255, the value that
                            ' B_StartCalibration_Click tests to choose all channels. Channel
                            ' entries follow with values 0 to ulNbrOfChannel - 1; for example, a
                            ' count of 4 gives All, 0, 1, 2, 3.
                            arrInput.Add(New ListData("All", 255))
                            For lChannel = 0 To CLng(ulNbrOfChannel) - 1 Step 1
                                arrInput.Add(New ListData(lChannel.ToString, lChannel))
                            Next
                            ' Members are set before DataSource here, so the binding uses them
                            ' from the start.
                            Me.LB_Channel.DisplayMember = "Item"
                            Me.LB_Channel.ValueMember = "Value"
                            Me.LB_Channel.DataSource = arrInput

                            ' Reached only when every call has succeeded; this enables transducer
                            ' selection and starting.
                            Me.GB_Transducers.Enabled = True
                            Me.B_StartCalibration.Enabled = True

                        Else

                            'if the ip address entered is not good
                            MessageBox.Show("The IP address (part 4) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        End If

                    Else

                        'if the ip address entered is not good
                        MessageBox.Show("The IP address (part 3) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    End If
                Else

                    'if the ip address entered is not good
                    MessageBox.Show("The IP address (part 2) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                End If
            Else

                'if the ip address entered is not good
                MessageBox.Show("The IP address (part 1) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub

            End If

        End If

    End Sub

#End Region

#Region "  Start transducer calibration "
    ''' <summary>
    ''' Sends the start request for the selected type and channel, then locks the controls and
    ''' starts polling. From here T_Calibration_Tick drives the run until status 8 restores the
    ''' controls. Any exception, including one from a missing selection, is caught, shown, and
    ''' leaves the controls as they were.
    ''' </summary>
    Private Sub B_StartCalibration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_StartCalibration.Click

        Dim ulPosition As ULong = 0

        Try

            'Reset the last status
            Me.ulLastStatus = 0
            ' Clearing the outputs together with ulLastStatus = 0 lets the timer treat the first
            ' status of this run as new and write the opening message.
            Me.TB_CalibrationStatus.Text = ""
            Me.L_CalibrationValue.Text = ""

            'Get the range
            dRange = Me.TranducerInformations(Me.LB_TransducerList.SelectedIndex).Range

            'Compute the middle value
            dPosition = dRange / 2

            ' Half the range becomes the user position; for example, a range of 10 mm gives
            ' dPosition 5 mm, which is sent here and later shown in the prompt. The 255 value of
            ' "All" selects mode 0 for all channels, and any real channel selects mode 1.
            If Convert.ToInt32(Me.LB_Channel.SelectedValue) = 255 Then
                'Select all channel
                ulPosition = 0
            Else
                'Select one channel
                ulPosition = 1
            End If

            ' Arguments in order: the type's SelectionIndex taken from the list value, the user
            ' position, the channel mode, the invert flag (Convert.ToUInt32 gives 1 when checked
            ' and 0 when not), the channel number or 255, and syserno.
            Me.RetValue = Me.MSXE371x.CalibrationStart(Convert.ToUInt32(Me.LB_TransducerList.SelectedValue), _
                                                       dPosition, _
                                                       ulPosition, _
                                                       Convert.ToUInt32(CB_Invert.Checked), _
                                                       Convert.ToUInt32(Me.LB_Channel.SelectedValue), _
                                                       Me.syserno)

            ' On a non-zero code the controls stay enabled and the timer stays off, so the user
            ' can change the selection and try again.
            If Not (RetValue = 0) Then

                MessageBox.Show("CalibrationStart Error : " & RetValue.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Exit Sub

            End If

            'Disable all control
            Me.B_Connect.Enabled = False
            ' Every control that could change the run's parameters is locked. B_NextStep stays
            ' disabled until the timer reports a stage that waits for the user.
            Me.GB_Transducers.Enabled = False
            Me.B_StartCalibration.Enabled = False
            Me.B_NextStep.Enabled = False
            Me.LB_Channel.Enabled = False
            Me.CB_Invert.Enabled = False
            'Enabled control 
            Me.B_BreakCalibration.Enabled = True
            'Enabled the timer
            Me.T_Calibration.Enabled = True

        Catch ex As Exception

            MessageBox.Show("CalibrationStart Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub
#End Region

#Region "  Calibration break "

    ''' <summary>
    ''' Acknowledges the stage the timer is waiting on. The button and the blink timer are stopped
    ''' first, and the text is set back to black, since T_Color may have left it the same colour as
    ''' the background. The timer enables the button again at the next waiting stage.
    ''' </summary>
    Private Sub B_NextStep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_NextStep.Click

        Me.B_NextStep.Enabled = False
        Me.T_Color.Enabled = False

        Me.B_NextStep.ForeColor = Color.Black

        Try

            ' A non-zero code is only reported; the button is not enabled again here.
            Me.RetValue = Me.MSXE371x.CalibrationNextStep(Me.syserno)

            If Not (RetValue = 0) Then

                MessageBox.Show("CalibrationNextStep Error : " & RetValue.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If

        Catch ex As Exception

            MessageBox.Show("CalibrationNextStep Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

    ''' <summary>
    ''' Sends CalibrationBreak only while the break button is enabled, which lasts from a successful
    ''' start until status 8. The FormClosing handler relies on this check to skip the call when no
    ''' run is active. The outcome is read by the timer, which shows status 8 with value 1 as a user
    ''' break.
    ''' </summary>
    Private Sub B_BreakCalibration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_BreakCalibration.Click

        If B_BreakCalibration.Enabled = True Then
            Try
                Me.RetValue = Me.MSXE371x.CalibrationBreak(Me.syserno)

                If Not (Me.RetValue = 0) Then

                    MessageBox.Show("CalibrationBreak Error : " & Me.RetValue.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                End If

            Catch ex As Exception

                MessageBox.Show("CalibrationBreak Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End Try
        End If

    End Sub
#End Region

#Region "  Timer "
    ''' <summary>
    ''' Polls the module once per tick and runs a small state machine. For each status, the first
    ''' tick where it differs from ulLastStatus writes that stage's message; at waiting stages it
    ''' also enables Next Step and the blink timer. Later ticks with the same status show the live
    ''' reading. Status 8 ends the run, and ulLastStatus is updated at the end for the next
    ''' comparison.
    ''' </summary>
    Private Sub T_Calibration_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Calibration.Tick
        'Variable declaration
        Dim Status As ULong = 0
        Dim Value As ULong = 0
        Dim Channel As ULong = 0
        Dim dCalibrationValue As Double = 0
        ' Buffer handed to DataBaseSaveTransducers when a run ends successfully; it holds 201
        ' bytes, since VB array bounds are inclusive.
        Dim Transducers(200) As Byte

        Try
            ' Status, Channel and Value come back through the arguments. Value is the raw reading
            ' during the stages and the result code at status 8.
            Me.Response = Me.MSXE371x.CalibrationGetCurrentStatus(Status, Channel, Value)

            If Not (Response.iReturnValue = 0) Then

                ' Polling pauses while the box shows, since the box pumps messages and each tick
                ' would open another one. It goes on once the box is closed.
                Me.T_Calibration.Enabled = False
                MessageBox.Show("CalibrationGetCurrentStatus Error : " & Response.iReturnValue.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.T_Calibration.Enabled = True

                Exit Sub

            End If

        Catch ex As Exception

            Me.T_Calibration.Enabled = False
            MessageBox.Show("CalibrationGetCurrentStatus Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.T_Calibration.Enabled = True

            Exit Sub

        End Try

        'Status = 0 mean that all task are sent
        'Status = 1 mean the first part of the calibration is start
        'Status = 2 mean the first part of the calibration is done
        'Status = 3 mean the reset position calibration start
        'Status = 4 mean the reset position calibration is done
        'Status = 5 mean the calibration user position just start
        'Status = 6 mean the calibration of the user position is done

        'Display the status in the multiline textbox 
        If Status = 1 Or Status = 2 Then
            ' The opening line replaces the box text and is written only while ulLastStatus is 0,
            ' that is, on the first status 1 or 2 of a run. With status 1, the live voltage starts
            ' on the next tick, once ulLastStatus has become 1.
            If ulLastStatus = 0 Then
                TB_CalibrationStatus.Text = "Primary calibration started" & Environment.NewLine
                If Status = 2 Then
                    ulLastStatus = 1
                End If
            End If
        End If

        If Status = 1 Then
            ' Maps the raw reading 0 to 16777215 linearly onto -2.8 to +2.8 V. For example, 0
            ' gives -2.80, 16777215 gives 2.80, and 8388608 gives 0.00 with the two-decimal "F"
            ' format.
            If ulLastStatus = 1 Then
                'if we are in primary calibration
                dCalibrationValue = (5.6 / 16777215) * Value - 2.8
                L_CalibrationValue.Text = "Primary calibration : " & dCalibrationValue.ToString("F") & "V"
            End If
        End If

        ' Entering status 2 appends the result and the prompt for 0 mm on the channel the module
        ' reports, then enables Next Step with blinking.
        If Status = 2 Then
            If Not ulLastStatus = 2 Then
                TB_CalibrationStatus.Text = TB_CalibrationStatus.Text & "Primary calibration conclude" & Environment.NewLine
                TB_CalibrationStatus.Text = TB_CalibrationStatus.Text & "Set the transducer connected to channel " & Channel.ToString & " to position 0 mm and click next" & Environment.NewLine
                Me.B_NextStep.Enabled = True
                Me.T_Color.Enabled = True
            End If
        End If

        If Status = 2 Then
            If ulLastStatus = 2 Then
                ' Scales the raw reading onto -dRange to +dRange mm. With a range of 10, a reading
                ' of 0 gives -10.0000, 16777215 gives 10.0000, and 12582911 gives 5.0000. Statuses
                ' 3, 4 and 5 use the same formula.
                dCalibrationValue = ((dRange * 2) / 16777215) * Value - dRange
                L_CalibrationValue.Text = "Transducer position = " & dCalibrationValue.ToString("F4") & " mm"
            End If
        End If

        If Status = 3 Then
            If Not ulLastStatus = 3 Then
                TB_CalibrationStatus.Text = TB_CalibrationStatus.Text & "Null position calibration started" & Environment.NewLine
            End If
        End If

        If Status = 3 Then
            If ulLastStatus = 3 Then
                dCalibrationValue = ((dRange * 2) / 16777215) * Value - dRange
                L_CalibrationValue.Text = "Transducer position = " & dCalibrationValue.ToString("F4") & " mm"
            End If
        End If

        If Status = 4 Then
            If Not ulLastStatus = 4 Then
                ' The concluding line is skipped when status 4 is the first status seen in this
                ' run, since no null-position start was written. The prompt formats dPosition with
                ' "G4", so 5 prints as 5 and 2.5 as 2.5.
                If Not ulLastStatus = 0 Then
                    TB_CalibrationStatus.Text = TB_CalibrationStatus.Text & "Null position calibration conclude" & Environment.NewLine
                End If
                TB_CalibrationStatus.Text = TB_CalibrationStatus.Text & "Set the transducer connected to channel " & Channel.ToString & " to position " & dPosition.ToString("G4") & "mm and click next" & Environment.NewLine
                Me.B_NextStep.Enabled = True
                Me.T_Color.Enabled = True
            End If
        End If

        If Status = 4 Then
            If ulLastStatus = 4 Then
                dCalibrationValue = ((dRange * 2) / 16777215) * Value - dRange
                L_CalibrationValue.Text = "Transducer position = " & dCalibrationValue.ToString("F4") & " mm"
            End If
        End If

        If Status = 5 Then
            If Not ulLastStatus = 5 Then
                TB_CalibrationStatus.Text = TB_CalibrationStatus.Text & "User position calibration started" & Environment.NewLine
            End If
        End If

        If Status = 5 Then
            If ulLastStatus = 5 Then
                dCalibrationValue = ((dRange * 2) / 16777215) * Value - dRange
                L_CalibrationValue.Text = "Transducer position = " & dCalibrationValue.ToString("F4") & " mm"
            End If
        End If

        ' Status 6 prompts for a single transducer and waits for Next Step, like statuses 2 and 4.
        If Status = 6 Then
            If Not ulLastStatus = 6 Then
                TB_CalibrationStatus.Text = TB_CalibrationStatus.Text & "User position calibration conclude" & Environment.NewLine
                TB_CalibrationStatus.Text = TB_CalibrationStatus.Text & "Connect only one transducer and click next" & Environment.NewLine
                Me.B_NextStep.Enabled = True
                Me.T_Color.Enabled = True
            End If
        End If

        If Status = 7 Then
            If Not ulLastStatus = 7 Then
                TB_CalibrationStatus.Text = TB_CalibrationStatus.Text & "Primary open line calibration started"
            End If
        End If

        If Status = 7 Then
            ' Uses the same voltage scale as the primary reading under status 1.
            If ulLastStatus = 7 Then
                'if we are in primary open line calibration
                dCalibrationValue = (5.6 / 16777215) * Value - 2.8
                L_CalibrationValue.Text = "Primary open line calibration : " & dCalibrationValue.ToString("F") & "V"
            End If
        End If

        ' Status 8 ends the run. Its first tick restores the controls to their state after
        ' connecting, stops both timers and resets the button colour, then Value selects the
        ' outcome.
        If Status = 8 Then
            If Not ulLastStatus = 8 Then

                'Back to default position
                Me.B_StartCalibration.Enabled = True
                Me.B_BreakCalibration.Enabled = False
                Me.B_NextStep.Enabled = False
                Me.LB_Channel.Enabled = True
                Me.CB_Invert.Enabled = True
                Me.GB_Transducers.Enabled = True
                Me.T_Calibration.Enabled = False
                Me.T_Color.Enabled = False

                Me.B_NextStep.ForeColor = Color.Black

                Me.B_Connect.Enabled = True

                Select Case Value

                    Case 0

                        TB_CalibrationStatus.Text = TB_CalibrationStatus.Text & Environment.NewLine & "Calibration conclude" & Environment.NewLine


                        Try

                            ' Value 0 means success; the results are then stored with
                            ' DataBaseSaveTransducers, using the Transducers buffer.
                            Response = MSXE371x.DataBaseSaveTransducers(Transducers)

                            If Not (Response.iReturnValue = 0) Then

                                MessageBox.Show("DataBaseSaveTransducers Error : " & Response.iReturnValue.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                Exit Sub

                            End If

                        Catch ex As Exception

                            MessageBox.Show("DataBaseSaveTransducers Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            Exit Sub

                        End Try

                        Exit Sub

                    Case 1

                        TB_CalibrationStatus.Text = TB_CalibrationStatus.Text & Environment.NewLine & "!!!User have break the calibration"

                        Exit Sub

                    ' These codes write nothing and fall through to the scroll and ulLastStatus
                    ' update below; every other case returns before reaching them.
                    Case 2 To 6, 8, 10 To 12

                    Case 7

                        TB_CalibrationStatus.Text = TB_CalibrationStatus.Text & Environment.NewLine & "Can not calibrate the primary feedback"

                        Exit Sub

                    Case 9

                        TB_CalibrationStatus.Text = TB_CalibrationStatus.Text & Environment.NewLine & "The 0mm position can not by found." & _
                                                    Environment.NewLine & "Restart the calibration and select a new position for the 0mm."

                        Exit Sub

                    Case 13
                        TB_CalibrationStatus.Text = TB_CalibrationStatus.Text & Environment.NewLine & "The user position can not by found." & _
                                                    Environment.NewLine & "Restart the calibration and select a new position"

                        Exit Sub

                    Case 14

                        TB_CalibrationStatus.Text = TB_CalibrationStatus.Text & Environment.NewLine & "Primary short circuit occur"

                        Exit Sub

                    Case Else

                        ' Codes not listed are shown by number; for example, 20 gives "Calibration
                        ' error -20".
                        TB_CalibrationStatus.Text = TB_CalibrationStatus.Text & Environment.NewLine & "Calibration error -" & Value.ToString

                        Exit Sub

                End Select

            End If

        End If

        ' Scrolls the status box to its end only when the status changed, which is when new text
        ' may have been appended.
        If ulLastStatus <> Status Then
            TB_CalibrationStatus.SelectionStart = TB_CalibrationStatus.Text.Length
            TB_CalibrationStatus.ScrollToCaret()
        End If

        ' Stored for the next tick's comparison. Status 0, and any status not handled above, only
        ' updates this value.
        ulLastStatus = Status

    End Sub

    ''' <summary>
    ''' Makes the Next Step text blink by switching its colour between black and the button's
    ''' background on each tick. It is started at each waiting stage, and it is stopped, with black
    ''' restored, by B_NextStep_Click and by status 8.
    ''' </summary>
    Private Sub T_Color_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Color.Tick

        If Me.B_NextStep.ForeColor = Me.B_NextStep.BackColor Then
            Me.B_NextStep.ForeColor = Color.Black
        Else
            Me.B_NextStep.ForeColor = Me.B_NextStep.BackColor
        End If

    End Sub
#End Region

End Class
