' Reads an external temperature through a network service. On load, four list boxes are filled
' with sensor type, gain, frequency and output format choices. Start checks a four-part IPv4
' address, points both service proxies at port 5555 and initializes the measurement, and a timer
' then polls readings and shows each one with a time stamp. Stop and form closing share one
' routine that halts the timer and releases the service only if sampling had begun. The proxies,
' syserno and the reading fields are form-level state shared by these handlers.
Namespace ExtTemperatureRead
Public Class ExtTemperatureRead

    Dim MX_Common As MXCommon_WebReference.MXCommon
    Dim MSXE371x As MSXE371x_WebReference.MSXE371x
    ''' <summary>
    ''' Holds the result of the most recent ExternalTemperatureRead, so it is overwritten on every
    ''' timer tick.
    ''' </summary>
    Dim Response As MSXE371x_WebReference.DefaultResponse
    Dim RetValue As Integer = 0
    ''' <summary>
    ''' The same value is passed to ExternalTemperatureInit on Start and to
    ''' ExternalTemperatureRelease on Stop.
    ''' </summary>
    Dim syserno As Integer = 0
    ''' <summary>
    ''' Nothing gives a ULong zero. These three fields are handed to each read call, and the tick
    ''' handler decodes them afterwards.
    ''' </summary>
    Dim ulTempValue As ULong = Nothing
    Dim ulTimeStampHigh As ULong = Nothing
    Dim ulTimeStampLow As ULong = Nothing
    ''' <summary>
    ''' A scratch buffer reused by every tick: the low four bytes of the reading go into indexes 0
    ''' to 3 before BitConverter reads a Single at offset 0.
    ''' </summary>
    Dim bSingleData(4) As Byte

    ''' <summary>
    ''' A display text and numeric value pair for list box binding, so SelectedValue yields the
    ''' number and the text is what the user sees.
    ''' </summary>
    Public Class ListData
        Private myItem As String
        Private myValue As Long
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

    ''' <summary>
    ''' One tick is 100 ns, so each second adds 10,000,000 ticks to the 1970-01-01 start. For
    ''' example, 86400 gives 1970-01-02 00:00:00. No time zone is applied to the result.
    ''' </summary>
    Public Shared Function ConvertFromTime_T(ByVal time_t As System.Int64) As DateTime
        Dim startTime As New DateTime(1970, 1, 1, 0, 0, 0, 0)

        Return New DateTime(startTime.Ticks + (time_t * 10000000))
    End Function

    Private Sub ExtTemperatureRead_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        MX_Common = New MXCommon_WebReference.MXCommon
        MSXE371x = New MSXE371x_WebReference.MSXE371x

        ' The timeout is in milliseconds, so every service call that gets no answer within 2
        ' seconds ends in an exception that the handlers catch.
        MX_Common.Timeout = 2000
        MSXE371x.Timeout = 2000

        Dim List_Format As ArrayList
        Dim List_Frequency As ArrayList
        Dim List_Gain As ArrayList
        Dim List_Thermocouple As New ArrayList

        ' The numeric values match the number in each sensor name and are sent unchanged to
        ' ExternalTemperatureInit as the first argument.
        List_Thermocouple.Add(New ListData("PT100", 100))
        List_Thermocouple.Add(New ListData("PT200", 200))
        List_Thermocouple.Add(New ListData("PT500", 500))
        List_Thermocouple.Add(New ListData("PT1000", 1000))
        LB_T_Thermocouple.DataSource = List_Thermocouple
        LB_T_Thermocouple.DisplayMember = "Item"
        LB_T_Thermocouple.ValueMember = "Value"

        List_Gain = New ArrayList
        List_Gain.Add(New ListData("Auto mode", 0))
        LB_T_Gain.DataSource = List_Gain
        LB_T_Gain.DisplayMember = "Item"
        LB_T_Gain.ValueMember = "Value"

        List_Frequency = New ArrayList
        List_Frequency.Add(New ListData("10 Hz", 10))
        List_Frequency.Add(New ListData("240 Hz", 240))
        LB_T_Frequency.DataSource = List_Frequency
        LB_T_Frequency.DisplayMember = "Item"
        LB_T_Frequency.ValueMember = "Value"

        ' The tick handler branches on these codes: 0 shows the raw integer in mOhm, and 1 and 2
        ' reinterpret the value as a float in °C or °F.
        List_Format = New ArrayList
        List_Format.Add(New ListData("mOhm", 0))
        List_Format.Add(New ListData("°C", 1))
        List_Format.Add(New ListData("°F", 2))
        LB_T_Format.DataSource = List_Format
        LB_T_Format.DisplayMember = "Item"
        LB_T_Format.ValueMember = "Value"

    End Sub

    Private Sub B_StartSample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_StartSample.Click

        Dim ulIPPart As ULong

        ' An empty part is rejected first. Each part is then parsed in order, and the first one
        ' that is not a whole number from 0 to 255 gets its own message. TryParse fails on a sign
        ' or on letters.
        If (TB_IPAddress_0.Text.ToString() = "") Or (TB_IPAddress_1.Text.ToString() = "") Or (TB_IPAddress_2.Text.ToString() = "") Or _
            (TB_IPAddress_3.Text.ToString() = "") Then
            MessageBox.Show("The IP address you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            If ULong.TryParse(TB_IPAddress_0.Text.ToString(), ulIPPart) AndAlso (ulIPPart < 256) Then
                If ULong.TryParse(TB_IPAddress_1.Text.ToString(), ulIPPart) AndAlso (ulIPPart < 256) Then
                    If ULong.TryParse(TB_IPAddress_2.Text.ToString(), ulIPPart) AndAlso (ulIPPart < 256) Then
                        If ULong.TryParse(TB_IPAddress_3.Text.ToString(), ulIPPart) AndAlso (ulIPPart < 256) Then

                            ' Both proxies share one URL built from the four texts as typed, so a
                            ' later Start can target a different device.
                            MX_Common.Url = "http://" + TB_IPAddress_0.Text + "." + TB_IPAddress_1.Text + "." + TB_IPAddress_2.Text + "." + TB_IPAddress_3.Text + ":5555"
                            MSXE371x.Url = MX_Common.Url

                            Try
                                RetValue = MSXE371x.ExternalTemperatureInit(Convert.ToUInt32(LB_T_Thermocouple.SelectedValue), Convert.ToUInt32(LB_T_Format.SelectedValue), Convert.ToUInt32(LB_T_Gain.SelectedValue), _
                                Convert.ToUInt32(LB_T_Frequency.SelectedValue), Nothing, Nothing, Nothing, Nothing, Nothing, syserno)

                                If RetValue <> 0 Then
                                    MessageBox.Show("ExternalTemperatureInit Error : " & RetValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Else
                                    ' The timer period is one cycle of the chosen frequency in
                                    ' milliseconds: 10 Hz gives 1/(10/1000) = 100 ms, and 240 Hz
                                    ' gives 4.17, which CInt rounds to 4. A Windows Forms Timer
                                    ' needs an interval of at least 1, so a result that rounds to
                                    ' 0 is raised to 1.
                                    If CInt((1 / (Convert.ToDouble(LB_T_Frequency.SelectedValue) / 1000))) = 0 Then
                                        T_ReadValue.Interval = 1
                                    Else
                                        T_ReadValue.Interval = CInt((1 / (Convert.ToDouble(LB_T_Frequency.SelectedValue) / 1000)))
                                    End If

                                    ' Enabling Stop here is what later tells the Stop routine that
                                    ' a release is needed. Locking the sensor group keeps the
                                    ' format list, which is read on every tick, fixed while
                                    ' sampling.
                                    T_ReadValue.Enabled = True
                                    B_StartSample.Enabled = False
                                    B_StopSample.Enabled = True
                                    GB_Thermocouple.Enabled = False
                                End If

                            Catch ex As System.Exception
                                MessageBox.Show("ExternalTemperatureInit Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            End Try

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
        End If
    End Sub

    Private Sub B_StopSample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_StopSample.Click

        ' Stop's enabled state is captured before the buttons are reset. This means a close
        ' without a prior successful Start skips the release call.
        Dim bWasRunning As Boolean = B_StopSample.Enabled

        T_ReadValue.Enabled = False
        B_StartSample.Enabled = True
        B_StopSample.Enabled = False
        GB_Thermocouple.Enabled = True

        If (bWasRunning = True) Then

            Try
                'Release the external temperature service
                RetValue = MSXE371x.ExternalTemperatureRelease(syserno)

                If RetValue <> 0 Then
                    MessageBox.Show("ExternalTemperatureRelease Error : " & RetValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

            Catch ex As System.Exception
                MessageBox.Show("ExternalTemperatureRelease Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    Private Sub T_ReadValue_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ReadValue.Tick

        Dim sTimeStamp As String
        Dim ulMilliSecond As ULong
        Dim ulMicroSecond As ULong

        Try
            Response = MSXE371x.ExternalTemperatureRead(ulTempValue, ulTimeStampHigh, ulTimeStampLow)

            ' A nonzero return code means the reading fields are not decoded, and the label keeps
            ' its last text.
            If Response.iReturnValue <> 0 Then
                ' Reading stops before the box, which pumps messages and would let each tick open
                ' another one. Stop then releases the service.
                T_ReadValue.Enabled = False
                MessageBox.Show("ExternalTemperatureRead Error : " & Response.iReturnValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                'Formate Date
                ulMilliSecond = ulTimeStampLow \ 1000
                ulMicroSecond = ulTimeStampLow Mod 1000

                sTimeStamp = "Time stamp: " + ConvertFromTime_T(ulTimeStampHigh).ToString + "." + ulMilliSecond.ToString("D3") + "." + ulMicroSecond.ToString("D3")
                If (Convert.ToUInt32(LB_T_Format.SelectedValue)) = 0 Then
                    L_TemperatureInfo.Text = "External temperature = " + ulTempValue.ToString + " mOhm. " + sTimeStamp
                ElseIf (Convert.ToUInt32(LB_T_Format.SelectedValue)) = 1 Then

                    ' The bytes are taken lowest first, which matches the little-endian order that
                    ' BitConverter reads on common platforms. For example, 0x41C80000 becomes 00
                    ' 00 C8 41 and reads as 25.000.
                    bSingleData(0) = CByte((ulTempValue >> 0) And &HFF)
                    bSingleData(1) = CByte((ulTempValue >> 8) And &HFF)
                    bSingleData(2) = CByte((ulTempValue >> 16) And &HFF)
                    bSingleData(3) = CByte((ulTempValue >> 24) And &HFF)

                    L_TemperatureInfo.Text = "External temperature = " + BitConverter.ToSingle(bSingleData, 0).ToString("F3") + " C. " + sTimeStamp
                ElseIf (Convert.ToUInt32(LB_T_Format.SelectedValue)) = 2 Then

                    bSingleData(0) = CByte((ulTempValue >> 0) And &HFF)
                    bSingleData(1) = CByte((ulTempValue >> 8) And &HFF)
                    bSingleData(2) = CByte((ulTempValue >> 16) And &HFF)
                    bSingleData(3) = CByte((ulTempValue >> 24) And &HFF)

                    L_TemperatureInfo.Text = "External temperature = " + BitConverter.ToSingle(bSingleData, 0).ToString("F3") + " F. " + sTimeStamp
                End If

            End If

        Catch ex As Exception
            ' Polling stops before the box is shown, for the same reason as in the error branch
            ' above.
            T_ReadValue.Enabled = False
            MessageBox.Show("ExternalTemperatureRead Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ExtTemperatureRead_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Clearing the proxy references and then forcing a collection lets the proxies be
        ' reclaimed. This handler runs after FormClosing has already released the service.
        If Not MSXE371x Is Nothing Then
            MSXE371x = Nothing
        End If

        If Not MX_Common Is Nothing Then
            MX_Common = Nothing
        End If

        GC.Collect()

    End Sub

    Private Sub ExtTemperatureRead_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The Stop routine is reused so that closing the form also stops the timer and releases
        ' the service when sampling was running. It does not use its arguments, so Nothing is
        ' passed for them.
        B_StopSample_Click(sender, Nothing)
    End Sub
End Class
End Namespace
