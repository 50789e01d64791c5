Public Class CalibrationTests

    <Fact>
    Public Sub ConnectListsTheTypesAndTheChannels()
        Using module_ As New StandIn("--channels", "3"), ui = New FormDriver(New TransducerCalibration.TransducerCalibration()).AtStandIn("B_Connect")
            Assert.Equal("3", ui.Text("L_NbrOfTransducers"))
            Assert.Equal("LVDT 2 mm,Half bridge 5 mm,LVDT 10 mm", ui.Items("LB_TransducerList").Replace(ChrW(0), ""))
            Assert.Equal("All,0,1,2", ui.Items("LB_Channel"))
            ui.Control(Of ComboBox)("LB_TransducerList").SelectedIndex = 2
            Assert.Contains("Range                                 : +/-10 mm", ui.Text("L_TransducerInfo"))
            Assert.True(ui.Control(Of Button)("B_StartCalibration").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectWithALetterInTheAddressShowsThatPartsMessage()
        Using ui As New FormDriver(New TransducerCalibration.TransducerCalibration())
            ' The lowercase l makes part 4 invalid; validation fails before any connection, so no
            ' StandIn is opened.
            ui.EnterAddress("127.0.0.l")
            ui.Click("B_Connect")
            Assert.Equal({"The IP address (part 4) you enter is not valid, please try again."}, ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectStopsAtATypeThatCannotBeRead()
        ' The type at index 1 fails, and one -1 message together with a disabled start button
        ' shows that connect stops there.
        Using module_ As New StandIn("--unreadable-type", "1"), ui = New FormDriver(New TransducerCalibration.TransducerCalibration()).AtStandIn("B_Connect")
            Assert.Equal({"TransducerGetTypeInformation Error : -1"}, ui.Messages)
            Assert.False(ui.Control(Of Button)("B_StartCalibration").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectToAModuleWithoutTypesStillListsItsChannels()
        Using module_ As New StandIn("--types", "0", "--channels", "2"), ui = New FormDriver(New TransducerCalibration.TransducerCalibration()).AtStandIn("B_Connect")
            Assert.Equal("0", ui.Text("L_NbrOfTransducers"))
            ' Two channels give All,0,1 even with no types, and no message appears.
            Assert.Equal("All,0,1", ui.Items("LB_Channel"))
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub FullRunWithNextStepAtEachPromptEndsCalibrated()
        Using module_ As New StandIn(), ui = New FormDriver(New TransducerCalibration.TransducerCalibration()).AtStandIn("B_Connect")
            ui.Control(Of ComboBox)("LB_TransducerList").SelectedIndex = 1
            ' Index 2 in All,0,1,2 is channel 1, which the prompts below name.
            ui.Control(Of ComboBox)("LB_Channel").SelectedIndex = 2
            ui.Click("B_StartCalibration")
            For prompt As Integer = 1 To 3
                ' The status text serves as the failure message, showing how far the run got.
                Assert.True(ui.WaitFor(Function() ui.Control(Of Button)("B_NextStep").Enabled AndAlso
                                           Text.RegularExpressions.Regex.IsMatch(ui.Text("L_CalibrationValue"), "^Transducer position = -?\d+\.\d{4} mm$")), ui.Text("TB_CalibrationStatus"))
                ui.Click("B_NextStep")
            Next
            Assert.True(ui.WaitFor(Function() ui.Text("TB_CalibrationStatus").Contains("Calibration conclude")), ui.Text("TB_CalibrationStatus"))
            Dim nl = Environment.NewLine
            Assert.Equal("Primary calibration started" & nl & "Primary calibration conclude" & nl &
                         "Set the transducer connected to channel 1 to position 0 mm and click next" & nl &
                         "Null position calibration started" & nl & "Null position calibration conclude" & nl &
                         "Set the transducer connected to channel 1 to position 2.5mm and click next" & nl &
                         "User position calibration started" & nl & "User position calibration conclude" & nl &
                         "Connect only one transducer and click next" & nl &
                         "Primary open line calibration started" & nl & "Calibration conclude" & nl, ui.Text("TB_CalibrationStatus"))
            Assert.True(ui.Control(Of Button)("B_StartCalibration").Enabled)
            Assert.Empty(ui.Messages)
            Dim status, channels As ULong
            module_.Module371x().TransducerGetTypeInformation(1, 0, Nothing, status, channels, 0, 0, 0, 0, 0, 0)
            ' Type 1, the one selected, reads back status 1 and channels 2 after the run.
            Assert.Equal({1UL, 2UL}, {status, channels})
        End Using
    End Sub

    <Fact>
    Public Sub BreakAndClosingEndTheRun()
        Using module_ As New StandIn()
            Dim status, value As ULong
            Using ui = New FormDriver(New TransducerCalibration.TransducerCalibration()).AtStandIn("B_Connect")
                ui.Click("B_StartCalibration")
                Assert.True(ui.WaitFor(Function() ui.Text("TB_CalibrationStatus").StartsWith("Primary calibration started")))
                ui.Click("B_BreakCalibration")
                ' Break appends its line to the status and makes start available again, with break
                ' turned off.
                Assert.True(ui.WaitFor(Function() ui.Text("TB_CalibrationStatus").EndsWith("!!!User have break the calibration")))
                Assert.True(ui.Control(Of Button)("B_StartCalibration").Enabled)
                Assert.False(ui.Control(Of Button)("B_BreakCalibration").Enabled)
                ui.Click("B_StartCalibration")
                ' The second run is left going when the Using closes the form.
                Assert.True(ui.WaitFor(Function() ui.Text("L_CalibrationValue") <> ""))
            End Using
            module_.Module371x().CalibrationGetCurrentStatus(status, 0, value)
            Assert.Equal({8UL, 1UL}, {status, value})
        End Using
    End Sub

    <Fact>
    Public Sub PollingPausesWhileAStatusErrorShowsThenGoesOn()
        Using module_ As New StandIn("--failed-status-poll", "5"), ui = New FormDriver(New TransducerCalibration.TransducerCalibration()).AtStandIn("B_Connect")
            ' Taken before start; it later tells whether T_Calibration ticked while a message box
            ' was open, and False means polling waited.
            Dim pollingBehindMessage = ui.RanBehindMessages("T_Calibration")
            ui.Click("B_StartCalibration")
            Assert.True(ui.WaitFor(Function() ui.Control(Of Button)("B_NextStep").Enabled))
            ' A single error message, even though polling went on until next step was enabled,
            ' shows the failing poll is reported once.
            Assert.Equal({"CalibrationGetCurrentStatus Error : -1"}, ui.Messages)
            Assert.False(pollingBehindMessage())
        End Using
    End Sub
End Class
