Imports System.Net.Sockets

Public Class DiagnosticTests

    <Fact>
    Public Sub ConnectListsTheModulesChannels()
        ' Both Using variables are disposed in reverse order, so the form closes before the
        ' StandIn process is killed. With "--channels 6" the channel combo is expected to list
        ' exactly 0 through 5, and the secondary test group should be enabled, with no message box
        ' recorded.
        Using module_ As New StandIn("--channels", "6"), ui = New FormDriver(New TransducerDiagnostic.TransducerDiagnostic()).AtStandIn("B_Connect")
            Assert.Equal("0,1,2,3,4,5", ui.Items("LB_Channel"))
            Assert.True(ui.Control(Of GroupBox)("GB_SecondaryTest").Enabled)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectWithALetterInTheAddressShowsThatPartsMessage()
        ' No StandIn runs here, so the message must come from the form's own address check. The
        ' letter sits in the first field (TB_IPAddress_0), and the message counts parts from 1.
        Using ui As New FormDriver(New TransducerDiagnostic.TransducerDiagnostic())
            ui.EnterAddress("a.0.0.1")
            ui.Click("B_Connect")
            Assert.Equal({"The IP address (part 1) you enter is not valid, please try again."}, ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PrimaryInitThenConnectionTest()
        Using module_ As New StandIn(), ui = New FormDriver(New TransducerDiagnostic.TransducerDiagnostic()).AtStandIn("B_Connect")
            ui.Click("B_PrimaryInitialisation")
            ui.Click("B_PrimaryConnectionTest")
            ' Equal compares the exact text, including the space after the first "OK" and the line
            ' break that ends each result line.
            Assert.Equal("TransducerInitPrimaryConnectionTest OK " & Environment.NewLine &
                         "TransducerTestPrimaryConnection OK Status : All connections OK (1)" & Environment.NewLine, ui.Text("TB_DiagnosticStatus"))
        End Using
    End Sub

    <Fact>
    Public Sub PrimaryShortCircuitTestAndRearm()
        Using module_ As New StandIn("--primary-short"), ui = New FormDriver(New TransducerDiagnostic.TransducerDiagnostic()).AtStandIn("B_Connect")
            ui.Click("B_PrimaryInitialisation")
            ui.Click("b_PrimaryShortCircuitTest")
            ui.Click("B_RearmPrimary")
            ' EndsWith is used because the initialisation result line comes first in the status
            ' box.
            Assert.EndsWith("TransducerTestPrimaryShortCircuit OK Status : Short circuit (0)" & Environment.NewLine &
                            "TransducerRearmPrimary OK Status : Short circuit persist (0)" & Environment.NewLine, ui.Text("TB_DiagnosticStatus"))
        End Using
    End Sub

    <Fact>
    Public Sub SecondaryTestsOnTheChosenChannel()
        ' SelectedIndex = 2 assumes the channel list has at least three entries. With
        ' "--open-channel 2", channel 2 is expected to report status 0 and channel 1 status 1. The
        ' short-circuit test then runs on channel 1, which is still selected.
        Using module_ As New StandIn("--open-channel", "2"), ui = New FormDriver(New TransducerDiagnostic.TransducerDiagnostic()).AtStandIn("B_Connect")
            ui.Control(Of ComboBox)("LB_Channel").SelectedIndex = 2
            ui.Click("B_SecondaryConnectionTest")
            ui.Control(Of ComboBox)("LB_Channel").SelectedIndex = 1
            ui.Click("B_SecondaryConnectionTest")
            ui.Click("b_SecondaryShortCircuitTest")
            Assert.Equal("TransducerTestSecondaryConnection OK Channel: Connection opent (0)" & Environment.NewLine &
                         "TransducerTestSecondaryConnection OK Channel: Connection OK (1)" & Environment.NewLine &
                         "TransducerTestSecondaryShortCircuit OK Channel: No short circuit (1)" & Environment.NewLine, ui.Text("TB_DiagnosticStatus"))
        End Using
    End Sub

    <Fact>
    Public Sub RefusedTestShowsTheModulesErrorText()
        Using module_ As New StandIn(), ui = New FormDriver(New TransducerDiagnostic.TransducerDiagnostic()).AtStandIn("B_Connect")
            ' No initialisation is clicked first, so the module's -1 is expected, followed by its
            ' error text on a line of its own.
            ui.Click("b_PrimaryShortCircuitTest")
            Assert.Equal("TransducerTestPrimaryShortCircuit Error : -1" & Environment.NewLine & "Operation not permitted" & Environment.NewLine, ui.Text("TB_DiagnosticStatus"))
        End Using
    End Sub

    <Fact>
    Public Sub EventMonitoringShowsEventsAndStopAndClosingCloseTheSocket()
        Using module_ As New StandIn("--open-channel", "1")
            ' Declared outside the inner Using so the socket can still be checked after the form
            ' is disposed.
            Dim client As TcpClient
            Using ui = New FormDriver(New TransducerDiagnostic.TransducerDiagnostic()).AtStandIn("B_Connect")
                ' Re-reads the form's private Socket member on each call, because starting
                ' monitoring again may put a new TcpClient there.
                Dim socket = Function() ui.Member(Of TcpClient)("Socket")
                ui.Click("B_StartEventMonitoring")
                ' Events arrive asynchronously, so WaitFor pumps the message loop for up to its
                ' default 10 seconds.
                Assert.True(ui.WaitFor(Function() ui.Text("TB_EventMonitor").Contains("ioDriver event received, Status :0")))
                Assert.StartsWith("Socket connected" & Environment.NewLine, ui.Text("TB_EventMonitor"))
                ui.Click("B_StopEventMonitoring")
                Assert.False(socket().Connected)
                Assert.True(ui.Control(Of Button)("B_StartEventMonitoring").Enabled)
                ui.Click("B_StartEventMonitoring")
                client = socket()
                Assert.True(client.Connected)
            End Using
            ' FormDriver.Dispose closes the form and runs the loop, so closing is expected to
            ' disconnect the running socket.
            Assert.False(client.Connected)
        End Using
    End Sub

    <Fact>
    Public Sub EventMonitoringReadsFramesSplitAcrossSegments()
        Using module_ As New StandIn("--split-events"), ui = New FormDriver(New TransducerDiagnostic.TransducerDiagnostic()).AtStandIn("B_Connect")
            ui.Click("B_StartEventMonitoring")
            ' Allows up to 5 seconds for exactly two status-1 events. The "not recognized" check
            ' then confirms that no frame piece was read as a separate message.
            Assert.True(ui.WaitFor(Function() Text.RegularExpressions.Regex.Matches(ui.Text("TB_EventMonitor"), "ioDriver event received, Status :1").Count = 2, 5))
            Assert.DoesNotContain("not recognized", ui.Text("TB_EventMonitor"))
        End Using
    End Sub
End Class
