Imports System.Text.RegularExpressions

Public Class CounterTests

    Private Shared Function ShowsCounter(ui As FormDriver, value As String) As Boolean
        ' The value goes into the pattern unescaped, which suits the digit strings passed; a match
        ' looks like "Counter = 77 (dec). Time stamp: …".
        Return ui.WaitFor(Function() Regex.IsMatch(ui.Text("L_CounterInfo"), "^Counter = " & value & " \(dec\)\. Time stamp: .+\.\d{3}\.\d{3}$"))
    End Function

    <Fact>
    Public Sub StartShowsTheCounter()
        Using module_ As New StandIn(), ui As New FormDriver(New IncCounterReadWriteClear.IncCounterReadWriteClear())
            module_.Module371x().IncCounterInit(1, 1, 0, 0, 0, 0, 0)
            module_.Module371x().IncCounterWrite32BitValue(77, 0)
            ui.Control(Of ComboBox)("LB_IC_Mode").SelectedIndex = 2
            ui.AtStandIn("B_StartSample")
            Assert.True(ShowsCounter(ui, "77"), ui.Text("L_CounterInfo"))
            ' The counter settings group is locked while reading runs.
            Assert.False(ui.Control(Of GroupBox)("GB_Counter").Enabled)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub WriteThenShowsTheValue()
        Using module_ As New StandIn(), ui = New FormDriver(New IncCounterReadWriteClear.IncCounterReadWriteClear()).AtStandIn("B_StartSample")
            ui.Control(Of TextBox)("TB_IC_WriteCounter").Text = "1234"
            ui.Click("B_IC_WriteCounter")
            Assert.True(ShowsCounter(ui, "1234"), ui.Text("L_CounterInfo"))
        End Using
    End Sub

    <Fact>
    Public Sub ClearThenShowsZero()
        Using module_ As New StandIn(), ui = New FormDriver(New IncCounterReadWriteClear.IncCounterReadWriteClear()).AtStandIn("B_StartSample")
            module_.Module371x().IncCounterWrite32BitValue(99, 0)
            Assert.True(ShowsCounter(ui, "99"))
            ui.Click("B_IC_ClearCounter")
            Assert.True(ShowsCounter(ui, "0"), ui.Text("L_CounterInfo"))
        End Using
    End Sub

    <Fact>
    Public Sub CompareLogicInitReachesTheModuleAndReleaseFreesIt()
        Using module_ As New StandIn(), ui = New FormDriver(New IncCounterReadWriteClear.IncCounterReadWriteClear()).AtStandIn("B_StartSample")
            ' 4294967295, the largest unsigned 32-bit value, is the top of the accepted range.
            ui.Control(Of TextBox)("TB_IC_CompareValue").Text = "4294967295"
            ui.Click("b_IC_InitCompare")
            Assert.False(ui.Control(Of GroupBox)("GB_CounterCompare").Enabled)
            ui.Click("B_IC_ReleaseCompare")
            Assert.True(ui.Control(Of GroupBox)("GB_CounterCompare").Enabled)
            Assert.Empty(ui.Messages)
            ' A -1 from a second release shows that the form's release already freed the compare
            ' logic.
            Assert.Equal(-1, module_.Module371x().IncCounterDisableAndReleaseCompareLogic(0))
        End Using
    End Sub

    <Fact>
    Public Sub CompareValueZeroOrNegativeGetsTheFormsMessage()
        Using module_ As New StandIn(), ui = New FormDriver(New IncCounterReadWriteClear.IncCounterReadWriteClear()).AtStandIn("B_StartSample")
            ui.Control(Of TextBox)("TB_IC_CompareValue").Text = "0"
            ui.Click("b_IC_InitCompare")
            ' Waiting for the first message before the second click keeps the two messages in
            ' order.
            Assert.True(ui.WaitFor(Function() ui.Messages.Count > 0))
            ui.Control(Of TextBox)("TB_IC_CompareValue").Text = "-5"
            ui.Click("b_IC_InitCompare")
            Assert.Equal({"The compare value to write must be comprised between 1 and 4294967295.",
                          "The compare value to write must be comprised between 1 and 4294967295."}, ui.Messages)
            ' Both 0 and -5 give the range message and leave the button usable.
            Assert.True(ui.Control(Of Button)("b_IC_InitCompare").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub StartWithANegativeAddressPartShowsThatPartsMessage()
        Using ui As New FormDriver(New IncCounterReadWriteClear.IncCounterReadWriteClear())
            ' -1 is numeric but below 0, so it is rejected as part 4.
            ui.EnterAddress("127.0.0.-1")
            ui.Click("B_StartSample")
            Assert.Equal({"The IP address (part 4) you enter is not valid, please try again."}, ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ReadErrorWhileRunningShowsOneMessageAndStopsReading()
        Using module_ As New StandIn(), ui = New FormDriver(New IncCounterReadWriteClear.IncCounterReadWriteClear()).AtStandIn("B_StartSample")
            ' Taken before the failure; False later means T_ReadValue did not tick while the
            ' message box was open.
            Dim readingBehindMessage = ui.RanBehindMessages("T_ReadValue")
            ' Releasing the counter under the running form makes its next read fail with -1.
            module_.Module371x().IncCounterRelease(0)
            Assert.True(ui.WaitFor(Function() ui.Messages.Count > 0))
            Assert.Equal({"IncCounterRead32BitValue Error : -1"}, ui.Messages)
            Assert.False(readingBehindMessage())
        End Using
    End Sub

    <Fact>
    Public Sub StopAndClosingReleaseCompareLogicAndCounter()
        Using module_ As New StandIn()
            Dim proxy = module_.Module371x()
            Using ui = New FormDriver(New IncCounterReadWriteClear.IncCounterReadWriteClear()).AtStandIn("B_StartSample")
                ui.Click("b_IC_InitCompare")
                ui.Click("B_StopSample")
                Assert.Equal(-1, proxy.IncCounterRead32BitValue(0, 0, 0).iReturnValue)
                Assert.True(ui.Control(Of GroupBox)("GB_Counter").Enabled)
                ui.Click("B_StartSample")
                ui.Click("b_IC_InitCompare")
                Assert.Empty(ui.Messages)
            End Using
            ' Closing the form releases the counter, just as stop does.
            Assert.Equal(-1, proxy.IncCounterRead32BitValue(0, 0, 0).iReturnValue)
        End Using
    End Sub

    <Fact>
    Public Sub DirectModeSwitchesTheOptionList()
        Using ui As New FormDriver(New IncCounterReadWriteClear.IncCounterReadWriteClear())
            Dim mode = ui.Control(Of ComboBox)("LB_IC_Mode")
            Dim shown = Function() ui.Items("LB_IC_Option")
            Assert.Equal("Hysteresus on,Hysteresus off", shown())
            mode.SelectedIndex = 3
            Assert.Equal("Increment,Decrement", shown())
            mode.SelectedIndex = 0
            Assert.Equal("Hysteresus on,Hysteresus off", shown())
        End Using
    End Sub
End Class
