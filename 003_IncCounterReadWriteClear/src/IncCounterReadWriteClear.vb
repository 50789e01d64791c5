''' <summary>
''' A Windows Forms dialog that drives an incremental counter on a networked device through two web
''' service proxies, MXCommon and MSXE371x, which share one URL. Load fills the option lists. Start
''' checks the four IP parts, points both proxies at port 5555, initialises the counter and starts
''' the read timer. Each tick then reads the counter value and its time stamp and shows them. While
''' the counter runs, compare logic can be enabled and released, and the counter cleared or written.
''' Stop, which closing also calls, releases the compare logic and then the counter. The Enabled
''' flags of the buttons hold which of these states the form is in.
''' </summary>
Public Class IncCounterReadWriteClear
    ''' <summary>
    ''' CounterOptions0 holds the hysteresis choices and CounterOptions1 the count direction. The
    ''' mode handler swaps which one LB_IC_Option shows.
    ''' </summary>
    Dim CounterOptions0 As New ArrayList
    Dim CounterOptions1 As New ArrayList

    ''' <summary>
    ''' Treats time_t as whole seconds since 1970-01-01 00:00:00 and adds it as ticks, at 10,000,000
    ''' ticks per second. For example, 86400 gives 1970-01-02 00:00:00. No time zone conversion is
    ''' made.
    ''' </summary>
    Public Shared Function ConvertFromTime_T(ByVal time_t As Long) As DateTime
        Dim tempDateTime As New DateTime(1970, 1, 1, 0, 0, 0, 0)

        Return New DateTime(tempDateTime.Ticks + time_t * 10000000)
    End Function

    ''' <summary>
    ''' The "Direct" mode (value 0) gets the increment/decrement options. Every other mode gets the
    ''' hysteresis options.
    ''' </summary>
    Private Sub LB_IC_Mode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_IC_Mode.SelectedIndexChanged
        ' SelectedValue is only a number once ValueMember is "Value". Before that it is the
        ' ListData object itself, and Convert.ToUInt32 would throw.
        If Convert.ToUInt32(LB_IC_Mode.SelectedValue) = 0 Then
            LB_IC_Option.DataSource = CounterOptions1
        Else
            LB_IC_Option.DataSource = CounterOptions0
        End If
    End Sub

    ''' <summary>
    ''' Holds a text/number pair for list binding. The controls find the Item and Value properties
    ''' by name through DisplayMember and ValueMember, so renaming them breaks the lists.
    ''' </summary>
    Public Class ListData
        Private myItem As String
        Private myValue As Long
    
        Sub New(ByVal strItem As String, ByVal lValue As Long)
            myItem = strItem
            myValue = lValue
        End Sub
    
        Public ReadOnly Property Item() As String
            Get
                Return myItem
            End Get
        End Property
    
        Public ReadOnly Property Value() As Long
            Get
                Return myValue
            End Get
        End Property
    End Class

    Dim MX_Common As MXCommon_WebReference.MXCommon
    Dim MSXE371x As MSXE371x_WebReference.MSXE371x
    ''' <summary>
    ''' Holds the result of the last read call. Its iReturnValue is nonzero on a device error.
    ''' </summary>
    Dim Response As MSXE371x_WebReference.DefaultResponse
    Dim RetValue As Integer = 0
    ''' <summary>
    ''' Passed to the init, release, clear, write and compare calls. The read call does not take it.
    ''' </summary>
    Dim syserno As Integer = 0
    ''' <summary>
    ''' The tick passes this and the two time stamp fields to the read call, then formats them.
    ''' </summary>
    Dim ulCounterValue As UInt64 = 0
    Dim ulTimeStampHigh As UInt64 = 0
    Dim ulTimeStampLow As UInt64 = 0

    Private Sub IncCounterReadWriteClear_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        MX_Common = New MXCommon_WebReference.MXCommon
        MSXE371x = New MSXE371x_WebReference.MSXE371x
        ' Each web call waits at most 2000 ms, on the UI thread, before it throws. The Catch
        ' blocks then report it.
        MX_Common.Timeout = 2000
        MSXE371x.Timeout = 2000

        Dim CounterMode As New ArrayList
        Dim CounterCompareMode As New ArrayList
        Dim SynchroTriggerMode As New ArrayList

        'Counter configuration
        '---------------------
        CounterOptions0.Add(New ListData("Hysteresus on", &H1))
        CounterOptions0.Add(New ListData("Hysteresus off", &H0))
        CounterOptions1.Add(New ListData("Increment", &H0))
        CounterOptions1.Add(New ListData("Decrement", &H1))
        CounterMode.Add(New ListData("Simple mode", &H1))
        CounterMode.Add(New ListData("Double mode", &H2))
        CounterMode.Add(New ListData("Quadruple mode", &H4))
        CounterMode.Add(New ListData("Direct", &H0))
        ' DisplayMember and ValueMember are set before DataSource so that an early
        ' SelectedIndexChanged already sees numeric values.
        LB_IC_Mode.DisplayMember = "Item"
        LB_IC_Mode.ValueMember = "Value"
        LB_IC_Mode.DataSource = CounterMode


        ' Starts with the hysteresis list to match the first mode, "Simple mode", whose value 1 is
        ' nonzero.
        LB_IC_Option.DataSource = CounterOptions0
        LB_IC_Option.DisplayMember = "Item"
        LB_IC_Option.ValueMember = "Value"


        'Counter compare logic
        '---------------------
        CounterCompareMode.Add(New ListData("Equals compare value", &H0))
        CounterCompareMode.Add(New ListData("Equals a multiple of the compare value", &H1))
        LB_IC_CompareMode.DataSource = CounterCompareMode
        LB_IC_CompareMode.DisplayMember = "Item"
        LB_IC_CompareMode.ValueMember = "Value"

        SynchroTriggerMode.Add(New ListData("No synchro trigger used", &H0))
        SynchroTriggerMode.Add(New ListData("Generates a synchro trigger", &H1))
        LB_IC_SynchroTrigger.DataSource = SynchroTriggerMode
        LB_IC_SynchroTrigger.DisplayMember = "Item"
        LB_IC_SynchroTrigger.ValueMember = "Value"


    End Sub

    ''' <summary>
    ''' Drops both proxy references and forces a garbage collection once the form is gone.
    ''' </summary>
    Private Sub IncCounterReadWriteClear_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        If Not (MSXE371x Is Nothing) Then
            MSXE371x = Nothing
        End If

        If Not (MX_Common Is Nothing) Then
            MX_Common = Nothing
        End If

        System.GC.Collect()

    End Sub

    ''' <summary>
    ''' Runs the Stop logic so the device releases its compare logic and counter before the form
    ''' closes. Stop checks its own flags, so nothing is sent if sampling never started.
    ''' </summary>
    Private Sub IncCounterReadWriteClear_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Me.B_StopSample_Click(sender, Nothing)

    End Sub

    Private Sub B_StartSample_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_StartSample.Click

        Dim ulIPPart As UInt64

        ' Empty parts get a general message. Non-numeric parts and parts of 256 or more get a
        ' message naming the part, checked from part 1 to part 4. For example, "192", "168", "1",
        ' "300" reports part 4.
        If ((TB_IPAddress_0.Text.ToString = "") Or (TB_IPAddress_1.Text.ToString = "") Or (TB_IPAddress_2.Text.ToString = "") Or (TB_IPAddress_3.Text.ToString = "")) Then
            MessageBox.Show("The IP address you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        If (UInt64.TryParse(TB_IPAddress_0.Text.ToString, ulIPPart) AndAlso (ulIPPart < 256)) Then
            If (UInt64.TryParse(TB_IPAddress_1.Text.ToString, ulIPPart) AndAlso (ulIPPart < 256)) Then
                If (UInt64.TryParse(TB_IPAddress_2.Text.ToString, ulIPPart) AndAlso (ulIPPart < 256)) Then
                    If (UInt64.TryParse(TB_IPAddress_3.Text.ToString, ulIPPart) AndAlso (ulIPPart < 256)) Then

                        MX_Common.Url = "http://" + TB_IPAddress_0.Text + "." + TB_IPAddress_1.Text + "." + TB_IPAddress_2.Text + "." + TB_IPAddress_3.Text + ":5555"
                        MSXE371x.Url = MX_Common.Url

                        'Incremental counter
                        '-------------------

                        Try
                            ' Mode and option come from the bound list values. The remaining four
                            ' parameters are passed as zero. On a nonzero return the form stays in
                            ' its stopped state.
                            RetValue = MSXE371x.IncCounterInit(Convert.ToUInt32(LB_IC_Mode.SelectedValue), Convert.ToUInt32(LB_IC_Option.SelectedValue), &H0, &H0, &H0, &H0, syserno)
                            If RetValue <> 0 Then
                                MessageBox.Show("IncCounterInit Error : " + RetValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return
                            End If
                            ' Switches the form to its running state. The counter configuration is
                            ' locked while the counter is initialised. Stop reverses exactly these
                            ' eight settings.
                            T_ReadValue.Enabled = True
                            B_StartSample.Enabled = False
                            B_StopSample.Enabled = True
                            GB_Counter.Enabled = False
                            B_IC_ClearCounter.Enabled = True
                            B_IC_WriteCounter.Enabled = True
                            b_IC_InitCompare.Enabled = True
                            TB_IC_WriteCounter.Enabled = True
                        Catch ex As Exception
                            MessageBox.Show("IncCounterInit Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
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

    End Sub

    ''' <summary>
    ''' The compare logic is released before the counter. B_StopSample.Enabled acts as the "counter
    ''' initialised" flag, so a call while stopped does nothing.
    ''' </summary>
    Private Sub B_StopSample_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_StopSample.Click

        'Incremental counter
        '-------------------

        If (B_IC_ReleaseCompare.Enabled) Then
            ' The release handler re-enables the compare controls whatever the device returns.
            Me.B_IC_ReleaseCompare_Click(sender, e)
        End If

        If (B_StopSample.Enabled) Then

            Try
                RetValue = MSXE371x.IncCounterRelease(syserno)
                If RetValue <> 0 Then
                    MessageBox.Show("IncCounterRelease Error : " + RetValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' On an error the controls stay as they are, so a running timer keeps reading
                    ' and Stop can be tried again.
                    Return
                End If

                ' Returns the form to its stopped state, so Start can initialise the counter again
                ' with new settings.
                T_ReadValue.Enabled = False
                B_StartSample.Enabled = True
                B_StopSample.Enabled = False
                GB_Counter.Enabled = True
                B_IC_ClearCounter.Enabled = False
                B_IC_WriteCounter.Enabled = False
                b_IC_InitCompare.Enabled = False
                TB_IC_WriteCounter.Enabled = False
            Catch ex As Exception
                MessageBox.Show("IncCounterRelease Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Compare logic can only be enabled while the counter runs, since only Start enables this
    ''' button.
    ''' </summary>
    Private Sub b_IC_InitCompare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_IC_InitCompare.Click

        Dim lCompareValue As Int64

        ' 4294967295 is the largest unsigned 32-bit value (2^32 - 1). Text that is no whole number
        ' gets the same message as a value out of range.
        If Int64.TryParse(TB_IC_CompareValue.Text, lCompareValue) AndAlso (lCompareValue >= 1) AndAlso (lCompareValue <= 4294967295) Then
            Try
                ' The text is converted a second time with Convert.ToUInt64. The range check above
                ' has already passed, so the value lies between 1 and 4294967295.
                RetValue = MSXE371x.IncCounterInitAndEnableCompareLogic(Convert.ToUInt64(TB_IC_CompareValue.Text), Convert.ToUInt32(LB_IC_CompareMode.SelectedValue), Convert.ToUInt32(LB_IC_SynchroTrigger.SelectedValue), &H0, &H0, syserno)
                If RetValue <> 0 Then
                    MessageBox.Show("IncCounterInitAndEnableCompareLogic Error : " + RetValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If

                ' Once these flags are set, Stop knows it must release the compare logic first.
                ' GB_CounterCompare locks the compare settings while they are in use.
                b_IC_InitCompare.Enabled = False
                B_IC_ReleaseCompare.Enabled = True
                GB_CounterCompare.Enabled = False

            Catch ex As Exception
                MessageBox.Show("IncCounterInitAndEnableCompareLogic Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        Else
            MessageBox.Show("The compare value to write must be comprised between 1 and 4294967295.", "Parameter error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' The buttons are reset after the call even when it fails or throws, so a failed release still
    ''' lets the compare logic be set up again.
    ''' </summary>
    Private Sub B_IC_ReleaseCompare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_IC_ReleaseCompare.Click

        Try
            RetValue = MSXE371x.IncCounterDisableAndReleaseCompareLogic(syserno)
            If RetValue <> 0 Then
                MessageBox.Show("IncCounterDisableAndReleaseCompareLogic Error : " + RetValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            MessageBox.Show("IncCounterDisableAndReleaseCompareLogic Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        b_IC_InitCompare.Enabled = True
        B_IC_ReleaseCompare.Enabled = False
        GB_CounterCompare.Enabled = True

    End Sub

    Private Sub B_IC_ClearCounter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_IC_ClearCounter.Click

        Try
            ' Sends only syserno. The new counter value appears on the next timer tick.
            RetValue = MSXE371x.IncCounterClear(syserno)
            If RetValue <> 0 Then
                MessageBox.Show("IncCounterClear Error : " + RetValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            MessageBox.Show("IncCounterClear Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub B_IC_WriteCounter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_IC_WriteCounter.Click

        Try
            ' The text is parsed without a range check of its own. Non-numeric or negative text
            ' throws in Convert.ToUInt64 and is reported by the Catch.
            RetValue = MSXE371x.IncCounterWrite32BitValue(Convert.ToUInt64(TB_IC_WriteCounter.Text), syserno)
            If RetValue <> 0 Then
                MessageBox.Show("IncCounterWrite32BitValue Error : " + RetValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            MessageBox.Show("IncCounterWrite32BitValue Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Runs only between a successful Start and Stop. Each tick makes one blocking web call.
    ''' </summary>
    Private Sub T_ReadValue_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_ReadValue.Tick

        Dim strTimeStamp As String
        Dim MillisecondTime As UInt64 = 0
        Dim MicrosecondTime As UInt64 = 0

        Try
            Response = MSXE371x.IncCounterRead32BitValue(ulCounterValue, ulTimeStampLow, ulTimeStampHigh)
            If Response.iReturnValue <> 0 Then
                ' Reading stops before the box, which pumps messages and would let each tick open
                ' another one. Stop then releases the counter.
                T_ReadValue.Enabled = False
                MessageBox.Show("IncCounterRead32BitValue Error : " + Response.iReturnValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            ' The low time stamp is split into thousands and remainder. For example, 123456
            ' becomes 123 and 456, shown as ".123.456". D3 keeps leading zeros, so 5 becomes
            ' "005".
            MillisecondTime = ulTimeStampLow \ 1000
            MicrosecondTime = ulTimeStampLow Mod 1000

            ' The high part is read as Unix seconds. The date uses the current culture's default
            ' format.
            strTimeStamp = "Time stamp: " + ConvertFromTime_T(ulTimeStampHigh).ToString + "." + MillisecondTime.ToString("D3") + "." + MicrosecondTime.ToString("D3")
            L_CounterInfo.Text = "Counter = " & ulCounterValue.ToString() + " (dec). " + strTimeStamp
        Catch ex As Exception
            ' An exception also stops the timer, for the same reason as a device error.
            T_ReadValue.Enabled = False
            MessageBox.Show("IncCounterRead32BitValue Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

End Class
