' Windows Forms diagnostic panel that drives a networked transducer module through two web-service
' proxies and watches its event stream over a raw TCP socket. Load creates the proxies, and
' Connect must succeed before the test buttons are usable. Connect points both proxies at the
' typed address, reads the module type, derives a channel count and binds it to the channel list.
' Each test button calls one proxy method and appends the result to a status box, translating a
' system error number through Strerror when the call returns -1. Event monitoring opens a socket
' that a timer polls for frames of a format byte, a size byte and a payload; Stop closes the
' socket, and form closing calls Stop.
Imports System.IO
Imports System.IO.File
Imports System
Imports System.Net.Sockets
Imports System.Text

Public Class TransducerDiagnostic

    ''' <summary>
    ''' Proxy created in Load and given its URL in Connect; used here for GetModuleType and for
    ''' Strerror error translation.
    ''' </summary>
    Dim MX_Common As MXCommon_WebReference.MXCommon
    ''' <summary>
    ''' Shares the URL of MX_Common after Connect; every transducer test goes through it.
    ''' </summary>
    Dim MSXE371x As MSXE371x_WebReference.MSXE371x
    ''' <summary>
    ''' RetValue and syserno are used only by the primary initialisation handler; the other tests
    ''' read their results from Response instead.
    ''' </summary>
    Dim RetValue As Integer = 0
    Dim syserno As Integer = 0
    ''' <summary>
    ''' Shared by the test handlers and overwritten by each call, so it only ever holds the latest
    ''' result.
    ''' </summary>
    Dim Response As MSXE371x_WebReference.DefaultResponse
    Dim MXResponse As MXCommon_WebReference.DefaultResponse

    'Socket
    Dim Socket As TcpClient
    ''' <summary>
    ''' Obtained from Socket once connected and read only by the timer.
    ''' </summary>
    Dim Stream As NetworkStream
    ''' <summary>
    ''' Receives each frame payload; byte 0 is compared against S_IODRIVER and byte 1 is shown as
    ''' the event status.
    ''' </summary>
    Dim bBuffer(100) As Byte
    ''' <summary>
    ''' Only element 0 is used: the first header byte. Only format 0 is accepted.
    ''' </summary>
    Dim bEventFormat(1) As Byte
    ''' <summary>
    ''' Only element 0 is used: the second header byte, taken as the payload length in bytes (0 to
    ''' 255).
    ''' </summary>
    Dim bEventSize(255) As Byte
    ''' <summary>
    ''' True from a frame's two header bytes until its payload is read.
    ''' </summary>
    Dim boHeaderRead As Boolean
    ''' <summary>
    ''' A payload whose first byte equals this value is reported as an ioDriver event; other
    ''' payloads are read and ignored.
    ''' </summary>
    Private S_IODRIVER As Byte = 2

    ''' <summary>
    ''' Timeout is in milliseconds, so MX_Common calls wait up to 5 s and MSXE371x calls up to 10 s.
    ''' Every button handler dereferences these proxies, so this must run first.
    ''' </summary>
    Private Sub TransducerDiagnostic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MX_Common = New MXCommon_WebReference.MXCommon
        MSXE371x = New MSXE371x_WebReference.MSXE371x
        MX_Common.Timeout = 5000
        MSXE371x.Timeout = 10000
    End Sub

    ''' <summary>
    ''' Only drops the proxy references and forces a collection; monitoring has already been stopped
    ''' by FormClosing.
    ''' </summary>
    Private Sub TransducerDiagnostic_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If Not MSXE371x Is Nothing Then
            MSXE371x = Nothing
        End If
        If Not MX_Common Is Nothing Then
            MX_Common = Nothing
        End If
        System.GC.Collect()
    End Sub

    ''' <summary>
    ''' Returns the number found between the second and third hyphens, or 0 when fewer than three
    ''' hyphens exist. Example: "X-Y-8-Z" becomes "Y-8-Z", then "8-Z", then "8", giving 8. Text
    ''' after the third hyphen, including trailing zero bytes from a fixed buffer, is discarded
    ''' before conversion.
    ''' </summary>
    Private Function ulGetNbrOfTransducerChannel(ByVal sModuleType As String) As ULong

        '---sModuleType----------------'
        'MSX-Exxxx n-r-c                '
        '-------------------------------'
        'n : Nbr of channel             '
        'r : max range of is channel   '
        'c : max current of is channel '
        '-------------------------------'


        If sModuleType.IndexOf("-", 0) = -1 Then
            Return 0
        End If
        sModuleType = sModuleType.Substring(sModuleType.IndexOf("-", 0) + 1)

        If sModuleType.IndexOf("-", 0) = -1 Then
            Return 0
        End If
        sModuleType = sModuleType.Substring(sModuleType.IndexOf("-", 0) + 1)

        If sModuleType.IndexOf("-", 0) = -1 Then
            Return 0
        End If
        sModuleType = sModuleType.Remove(sModuleType.IndexOf("-", 0))

        ' The remaining text must be numeric, otherwise Convert raises an exception to the caller.
        Return System.Convert.ToUInt64(sModuleType)

    End Function

    ''' <summary>
    ''' Translates a system error number through the module. Returns "unknown error" when Strerror
    ''' itself fails. The 256-byte buffer is decoded as ASCII up to its first zero byte.
    ''' </summary>
    Private Function s_GetSysErrnoString(ByVal isyserrno As Integer) As String
        Dim errno(255) As Byte
        Dim txt As New System.Text.ASCIIEncoding()
        Dim ReturnValue As MXCommon_WebReference.DefaultResponse
        ' Goes through MX_Common, so it asks whichever module Connect last set the URL to.
        ReturnValue = MX_Common.Strerror(isyserrno, errno)
        If ReturnValue.iReturnValue = 0 Then
            Return txt.GetString(errno).Split(Chr(0))(0)
        End If
        Return "unknown error"
    End Function

    ''' <summary>
    ''' On success, the test groups are enabled and the channel list holds one entry per derived
    ''' channel.
    ''' </summary>
    Private Sub B_Connect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Connect.Click
        Dim txt As New System.Text.ASCIIEncoding()
        Dim ModuleType(255) As Byte
        Dim nbrOfTransducerChannel As ULong
        Dim ulIPPart As ULong

        ' Any empty field stops here with a generic message, before the per-part checks.
        If (TB_IPAddress_0.Text.ToString()) = "" Or (TB_IPAddress_1.Text.ToString()) = "" Or (TB_IPAddress_2.Text.ToString()) = "" Or (TB_IPAddress_3.Text.ToString()) = "" Then
            MessageBox.Show("The IP address you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        ' Each of the four fields must parse as a base-10 number below 256; the first that does
        ' not gets its part's message.
        If ULong.TryParse(TB_IPAddress_0.Text.ToString(), ulIPPart) AndAlso ulIPPart < 256 Then
            If ULong.TryParse(TB_IPAddress_1.Text.ToString(), ulIPPart) AndAlso ulIPPart < 256 Then
                If ULong.TryParse(TB_IPAddress_2.Text.ToString(), ulIPPart) AndAlso ulIPPart < 256 Then
                    If ULong.TryParse(TB_IPAddress_3.Text.ToString(), ulIPPart) AndAlso ulIPPart < 256 Then
                        ' The groups stay disabled on every failure path below, because only the
                        ' end of the success path re-enables them; tests cannot run against a
                        ' module whose type was not read.
                        GB_EventMonitoring.Enabled = False
                        GB_SecondaryTest.Enabled = False
                        GB_PrimaryTest.Enabled = False

                        ' Built from the raw field text rather than the parsed numbers, so the
                        ' host appears exactly as typed; the web service is reached on port 5555.
                        MX_Common.Url = "http://" + TB_IPAddress_0.Text + "." + TB_IPAddress_1.Text + "." + TB_IPAddress_2.Text + "." + TB_IPAddress_3.Text + ":5555"
                        MSXE371x.Url = MX_Common.Url

                        Try
                            MXResponse = MX_Common.GetModuleType(ModuleType)

                            If MXResponse.iReturnValue <> 0 Then
                                MessageBox.Show("GetModuleType Error : " + MXResponse.iReturnValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If

                        Catch ex As Exception
                            MessageBox.Show("GetModuleType Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End Try
                        ' The whole 256-byte buffer is decoded, trailing zero bytes included; the
                        ' parser only converts text that ends before a third hyphen.
                        nbrOfTransducerChannel = ulGetNbrOfTransducerChannel(txt.GetString(ModuleType))


                        Dim myList As New ArrayList()
                        Dim lChannel As Long

                        ' Example: a count of 4 gives items "0" to "3". A count of 0 gives an
                        ' upper bound of -1, so the loop does not run and the list is empty.
                        For lChannel = 0 To CLng(nbrOfTransducerChannel) - 1
                            myList.Add(New ListData(lChannel.ToString(), lChannel))
                        Next

                        ' These names match the ListData properties, and they are set before
                        ' DataSource so that SelectedValue yields the Long channel index the
                        ' secondary tests send.
                        LB_Channel.DisplayMember = "Item"
                        LB_Channel.ValueMember = "Value"
                        LB_Channel.DataSource = myList

                        GB_EventMonitoring.Enabled = True
                        GB_SecondaryTest.Enabled = True
                        GB_PrimaryTest.Enabled = True
                    Else
                        MessageBox.Show("The IP address (part 4) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                Else
                    MessageBox.Show("The IP address (part 3) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                MessageBox.Show("The IP address (part 2) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            MessageBox.Show("The IP address (part 1) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Only a zero return enables the primary connection test button. On -1, syserno as left by the
    ''' call is translated and added to the same status line.
    ''' </summary>
    Private Sub B_PrimaryInitialisation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_PrimaryInitialisation.Click

        Try
            RetValue = MSXE371x.TransducerInitPrimaryConnectionTest(syserno)
            If (RetValue = 0) Then
                TB_DiagnosticStatus.Text = TB_DiagnosticStatus.Text + "TransducerInitPrimaryConnectionTest OK " + System.Environment.NewLine
                B_PrimaryConnectionTest.Enabled = True
            Else
                TB_DiagnosticStatus.Text = TB_DiagnosticStatus.Text + "TransducerInitPrimaryConnectionTest Error : " + RetValue.ToString()
                If (RetValue = -1) Then
                    TB_DiagnosticStatus.Text = TB_DiagnosticStatus.Text + " " + s_GetSysErrnoString(syserno)
                End If
                TB_DiagnosticStatus.Text = TB_DiagnosticStatus.Text + System.Environment.NewLine
            End If
        Catch ex As Exception
            MessageBox.Show("TransducerInitPrimaryConnectionTest Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        ' Moving the caret to the end and scrolling keeps the newest line visible. After an
        ' exception the handler exits first, so this step is skipped.
        TB_DiagnosticStatus.SelectionStart = TB_DiagnosticStatus.Text.Length()
        TB_DiagnosticStatus.ScrollToCaret()

    End Sub

    Private Sub B_PrimaryConnectionTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_PrimaryConnectionTest.Click
        Dim ulStatus As ULong

        ' Indexed by the returned status: 0 gives "Any connection open" and 1 gives "All
        ' connections OK". The number is also printed in parentheses.
        Dim str() As String = New String() {"Any connection open", "All connections OK"}

        Try
            ' Unlike primary initialisation, the error number for -1 comes from Response.syserrno.
            Me.Response = MSXE371x.TransducerTestPrimaryConnection(ulStatus)
            If Me.Response.iReturnValue = 0 Then
                TB_DiagnosticStatus.Text = TB_DiagnosticStatus.Text + "TransducerTestPrimaryConnection OK Status : " + str(ulStatus) + " (" + ulStatus.ToString + ")" + System.Environment.NewLine
            Else
                TB_DiagnosticStatus.Text = TB_DiagnosticStatus.Text + "TransducerTestPrimaryConnection Error : " + Me.Response.iReturnValue.ToString + System.Environment.NewLine
                If Me.Response.iReturnValue = -1 Then
                    TB_DiagnosticStatus.Text = TB_DiagnosticStatus.Text + s_GetSysErrnoString(Me.Response.syserrno) + System.Environment.NewLine
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("TransducerTestPrimaryConnection Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        TB_DiagnosticStatus.SelectionStart = TB_DiagnosticStatus.Text.Length()
        TB_DiagnosticStatus.ScrollToCaret()
    End Sub

    Private Sub b_PrimaryShortCircuitTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_PrimaryShortCircuitTest.Click
        Dim ulStatus As ULong

        ' Status 0 means a short circuit and 1 means none.
        Dim str() As String = New String() {"Short circuit", "No short circuit"}

        Try
            Me.Response = MSXE371x.TransducerTestPrimaryShortCircuit(ulStatus)
            If Me.Response.iReturnValue = 0 Then
                TB_DiagnosticStatus.Text = TB_DiagnosticStatus.Text + "TransducerTestPrimaryShortCircuit OK Status : " + str(ulStatus) + " (" + ulStatus.ToString + ")" + System.Environment.NewLine
            Else
                TB_DiagnosticStatus.Text = TB_DiagnosticStatus.Text + "TransducerTestPrimaryShortCircuit Error : " + Me.Response.iReturnValue.ToString + System.Environment.NewLine
                If Me.Response.iReturnValue = -1 Then
                    TB_DiagnosticStatus.Text = TB_DiagnosticStatus.Text + s_GetSysErrnoString(Me.Response.syserrno) + System.Environment.NewLine
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("TransducerTestPrimaryShortCircuit Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        TB_DiagnosticStatus.SelectionStart = TB_DiagnosticStatus.Text.Length()
        TB_DiagnosticStatus.ScrollToCaret()

    End Sub

    Private Sub B_RearmPrimary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_RearmPrimary.Click
        Dim ulStatus As ULong

        ' Status 0 means the short circuit persists and 1 means the rearm succeeded.
        Dim str() As String = New String() {"Short circuit persist", "Rearme OK"}

        Try
            Me.Response = MSXE371x.TransducerRearmPrimary(ulStatus)
            If Me.Response.iReturnValue = 0 Then
                TB_DiagnosticStatus.Text = TB_DiagnosticStatus.Text + "TransducerRearmPrimary OK Status : " + str(ulStatus) + " (" + ulStatus.ToString + ")" + System.Environment.NewLine
            Else
                TB_DiagnosticStatus.Text = TB_DiagnosticStatus.Text + "TransducerRearmPrimary Error : " + Me.Response.iReturnValue.ToString + System.Environment.NewLine
                If Me.Response.iReturnValue = -1 Then
                    TB_DiagnosticStatus.Text = TB_DiagnosticStatus.Text + s_GetSysErrnoString(Me.Response.syserrno) + System.Environment.NewLine
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("TransducerRearmPrimary Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        TB_DiagnosticStatus.SelectionStart = TB_DiagnosticStatus.Text.Length()
        TB_DiagnosticStatus.ScrollToCaret()

    End Sub

    Private Sub B_SecondaryConnectionTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_SecondaryConnectionTest.Click
        Dim ulStatus As ULong

        Dim str() As String = New String() {"Connection opent", "Connection OK"}

        Try
            ' SelectedValue is the Long from ListData.Value, narrowed to UInt32 for the call;
            ' selecting "3" sends channel 3.
            Me.Response = MSXE371x.TransducerTestSecondaryConnection(System.Convert.ToUInt32(LB_Channel.SelectedValue), ulStatus)
            If Me.Response.iReturnValue = 0 Then
                ' The text after "Channel:" is the mapped status, not the channel number.
                TB_DiagnosticStatus.Text = TB_DiagnosticStatus.Text + "TransducerTestSecondaryConnection OK Channel: " + str(ulStatus) + " (" + ulStatus.ToString + ")" + System.Environment.NewLine
            Else
                TB_DiagnosticStatus.Text = TB_DiagnosticStatus.Text + "TransducerTestSecondaryConnection Error : " + Me.Response.iReturnValue.ToString + System.Environment.NewLine
                If Me.Response.iReturnValue = -1 Then
                    TB_DiagnosticStatus.Text = TB_DiagnosticStatus.Text + s_GetSysErrnoString(Me.Response.syserrno) + System.Environment.NewLine
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("TransducerTestSecondaryConnection Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        TB_DiagnosticStatus.SelectionStart = TB_DiagnosticStatus.Text.Length()
        TB_DiagnosticStatus.ScrollToCaret()
    End Sub

    Private Sub b_SecondaryShortCircuitTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_SecondaryShortCircuitTest.Click
        Dim ulStatus As ULong

        Dim str() As String = New String() {"Short circuit", "No short circuit"}

        Try
            ' The channel comes from the list selection in the same way as the secondary
            ' connection test.
            Me.Response = MSXE371x.TransducerTestSecondaryShortCircuit(System.Convert.ToUInt32(LB_Channel.SelectedValue), ulStatus)
            If Me.Response.iReturnValue = 0 Then
                TB_DiagnosticStatus.Text = TB_DiagnosticStatus.Text + "TransducerTestSecondaryShortCircuit OK Channel: " + str(ulStatus) + " (" + ulStatus.ToString + ")" + System.Environment.NewLine
            Else
                TB_DiagnosticStatus.Text = TB_DiagnosticStatus.Text + "TransducerTestSecondaryShortCircuit Error : " + Me.Response.iReturnValue.ToString + System.Environment.NewLine
                If Me.Response.iReturnValue = -1 Then
                    TB_DiagnosticStatus.Text = TB_DiagnosticStatus.Text + s_GetSysErrnoString(Me.Response.syserrno) + System.Environment.NewLine
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("TransducerTestSecondaryShortCircuit Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        TB_DiagnosticStatus.SelectionStart = TB_DiagnosticStatus.Text.Length()
        TB_DiagnosticStatus.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' A fresh TcpClient is made on each start, and the header flag is reset so that reading begins
    ''' at a frame boundary.
    ''' </summary>
    Private Sub B_StartEventMonitoring_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_StartEventMonitoring.Click

        Try
            Socket = New TcpClient()
            boHeaderRead = False
            ' Connects to the typed host on port 6363; the receive buffer is then raised to 1 MiB.
            Socket.Connect(TB_IPAddress_0.Text + "." + TB_IPAddress_1.Text + "." + TB_IPAddress_2.Text + "." + TB_IPAddress_3.Text, 6363)
            Socket.ReceiveBufferSize = 1048576
            TB_EventMonitor.Text = "Socket connected" + System.Environment.NewLine
            Stream = Socket.GetStream()
            ' Starting the timer begins polling. Toggling the buttons makes Stop's Enabled check
            ' treat monitoring as active.
            T_Event.Enabled = True
            B_StopEventMonitoring.Enabled = True
            B_StartEventMonitoring.Enabled = False
        Catch ex As Exception
            ' Closes the partly set-up client before reporting the error; the buttons remain as
            ' they were.
            Socket.Close()
            MessageBox.Show("Socket connection Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    ''' <summary>
    ''' Each tick reads at most one header and at most one payload, so a backlog of frames drains
    ''' one frame per tick.
    ''' </summary>
    Private Sub T_Event_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Event.Tick

        Dim iNbrOfByteRead As Integer = 0

        Try
            ' The two header bytes are read together, and the payload only once all of it has
            ' arrived, so a frame split across TCP segments keeps its framing.
            If Not boHeaderRead AndAlso Socket.Available >= 2 Then
                Stream.Read(bEventFormat, 0, 1)
                Stream.Read(bEventSize, 0, 1)
                boHeaderRead = True
            End If
            ' Checked on every tick, even before any header arrives; the initial zero passes. Any
            ' other format value stops monitoring.
            If bEventFormat(0) = 0 Then
                ' Example: a header of 0 then 2 waits until at least 2 bytes are available, then
                ' reads them into bBuffer(0) and bBuffer(1).
                If boHeaderRead AndAlso Socket.Available >= bEventSize(0) Then
                    boHeaderRead = False
                    ' The returned count is kept for the completeness check after the Try block.
                    iNbrOfByteRead = Stream.Read(bBuffer, 0, bEventSize(0))
                End If
            Else
                TB_EventMonitor.Text = TB_EventMonitor.Text + "Event format not recognized" + System.Environment.NewLine
                TB_EventMonitor.SelectionStart = TB_EventMonitor.Text.Length()
                TB_EventMonitor.ScrollToCaret()
                T_Event.Enabled = False
                B_StopEventMonitoring_Click(sender, e)
            End If

        Catch ex As Exception
            ' A read or socket failure stops the timer and goes through Stop so the socket is
            ' closed and the buttons are reset.
            MessageBox.Show("Socket Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            T_Event.Enabled = False
            B_StopEventMonitoring_Click(sender, e)
        End Try

        ' The payload is acted on only when the read returned exactly the announced size.
        If iNbrOfByteRead = bEventSize(0) Then
            If bBuffer(0) = S_IODRIVER Then
                TB_EventMonitor.Text = TB_EventMonitor.Text + "ioDriver event received, Status :" + bBuffer(1).ToString + System.Environment.NewLine
                TB_EventMonitor.SelectionStart = TB_EventMonitor.Text.Length()
                TB_EventMonitor.ScrollToCaret()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The timer is disabled first so that no tick reads from a closing stream. The stop button's
    ''' Enabled state acts as the connected flag, so repeated calls from tick errors or form closing
    ''' do nothing after the first.
    ''' </summary>
    Private Sub B_StopEventMonitoring_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_StopEventMonitoring.Click

        T_Event.Enabled = False
        If B_StopEventMonitoring.Enabled Then

            Try
                Socket.Close()

            Catch ex As Exception
                MessageBox.Show("Socket Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
            B_StartEventMonitoring.Enabled = True
            B_StopEventMonitoring.Enabled = False
        End If

    End Sub

    Private Sub TransducerDiagnostic_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs before FormClosed drops the proxies. Passing Nothing is harmless because Stop does
        ' not use its arguments.
        B_StopEventMonitoring_Click(sender, Nothing)
    End Sub

    ' ListData class
    Public Class ListData
        ''' <summary>
        ''' Item is the text shown in LB_Channel and Value is the channel index returned as
        ''' SelectedValue; both are fixed at construction.
        ''' </summary>
        Public Sub New(ByVal strItem As String, ByVal lValue As Long)
            myItem = strItem
            myValue = lValue
        End Sub

        Private myItem As String
        Public ReadOnly Property Item() As String
            Get
                Return myItem
            End Get
        End Property
        Private myValue As Long
        Public ReadOnly Property Value() As Long
            Get
                Return myValue
            End Get
        End Property
    End Class

End Class
