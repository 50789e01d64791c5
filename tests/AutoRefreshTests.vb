Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports CallaLor.ZenlaRix

''' <summary>
''' Drives the TransducerAutoRefresh form through FormDriver against a StandIn module, whose
''' command-line style options shape the module's answers; most tests connect first by chaining
''' AtStandIn with the connect button's name, and disposing the StandIn ends the module the form
''' talks to.
''' </summary>
Public Class AutoRefreshTests

    ''' <summary>
    ''' Setting Checked to True raises CheckedChanged only for a box that was unchecked, so the
    ''' form's enabling rules run just as they would for a user click; boxes already checked are
    ''' left alone.
    ''' </summary>
    Private Shared Sub Check(ui As FormDriver, ParamArray names() As String)
        For Each name As String In names
            ui.Control(Of CheckBox)(name).Checked = True
        Next
    End Sub

    ''' <summary>The refresh counter shown now, once the display shows one.</summary>
    Private Shared Function RefreshCounter(ui As FormDriver) As Integer
        ' Declared outside the lambda so the last match survives WaitFor; if no counter ever
        ' shows, group 1 is empty and Integer.Parse throws FormatException, which fails the
        ' calling test.
        Dim shown As Match = Nothing
        ui.WaitFor(Function()
                       ' For a display line "Auto refresh counter: 42", group 1 holds "42", so the
                       ' function returns 42.
                       shown = Regex.Match(ui.Text("L_AutoRefreshInfo"), "Auto refresh counter: (\d+)")
                       Return shown.Success
                   End Function)
        Return Integer.Parse(shown.Groups(1).Value)
    End Function

    <Fact>
    Public Sub ConnectListsTypesAndEnablesTheModulesChannels()
        Using module_ As New StandIn("--channels", "3"), ui = New FormDriver(New TransducerAutoRefresh.TransducerAutoRefresh()).AtStandIn("B_Connect")
            Assert.Equal("3", ui.Text("L_NbrOfTransducers"))
            ' Items joins the entries with commas; the type names carry NUL characters, which are
            ' stripped before comparing.
            Assert.Equal("LVDT 2 mm,Half bridge 5 mm,LVDT 10 mm", ui.Items("LB_TransducerList").Replace(ChrW(0), ""))
            For channel As Integer = 0 To 7
                Dim box = ui.Control(Of CheckBox)("CB_Channel" & channel)
                ' Only channels below the module's count are usable: channel 2 expects {True,
                ' True}, while channels 3 through 7 expect {False, False}.
                Assert.Equal({channel < 3, channel < 3}, {box.Enabled, box.Checked})
            Next
            Assert.True(ui.Control(Of Button)("B_StartSample").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectToAModuleWithoutTypesStillEnablesItsChannels()
        Using module_ As New StandIn("--types", "0", "--channels", "2"), ui = New FormDriver(New TransducerAutoRefresh.TransducerAutoRefresh()).AtStandIn("B_Connect")
            Assert.Equal("0", ui.Text("L_NbrOfTransducers"))
            ' With two channels, channel 1 is checked and channel 2 is not, and no message
            ' appears, so an empty type list does not stop the channel setup.
            Assert.Equal({True, False}, {ui.Control(Of CheckBox)("CB_Channel1").Checked, ui.Control(Of CheckBox)("CB_Channel2").Checked})
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectStopsAtATypeThatCannotBeRead()
        Using module_ As New StandIn("--unreadable-type", "1"), ui = New FormDriver(New TransducerAutoRefresh.TransducerAutoRefresh()).AtStandIn("B_Connect")
            Assert.Equal({"TransducerGetTypeInformation Error : -1"}, ui.Messages)
            Assert.False(ui.Control(Of Button)("B_StartSample").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectWithALetterInTheAddressShowsThatPartsMessage()
        Using ui As New FormDriver(New TransducerAutoRefresh.TransducerAutoRefresh())
            ' The letter O sits in the second part, and the message counts parts from 1; no
            ' StandIn is needed because validation fails first.
            ui.EnterAddress("127.O.0.1")
            ui.Click("B_Connect")
            Assert.Equal({"The IP address (part 2) you enter is not valid, please try again."}, ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub SelectingATypeShowsItsInformation()
        Using module_ As New StandIn(), ui = New FormDriver(New TransducerAutoRefresh.TransducerAutoRefresh()).AtStandIn("B_Connect")
            ui.Control(Of ComboBox)("LB_TransducerList").SelectedIndex = 1
            ' Combo index 1 shows as selection index 2, and the label pads each field name to one
            ' width before the colon.
            Assert.StartsWith("Transducer Selection Index : 2" & Environment.NewLine & "Name                                   : Half bridge 5 mm" & Environment.NewLine, ui.Text("L_TransducerInfo"))
            Assert.EndsWith("Range                                 : +/-5 mm", ui.Text("L_TransducerInfo"))
        End Using
    End Sub

    <Fact>
    Public Sub ConfigurationRules()
        Using module_ As New StandIn(), ui = New FormDriver(New TransducerAutoRefresh.TransducerAutoRefresh()).AtStandIn("B_Connect")
            ' Enabled also reads False for a control inside a disabled group, because WinForms
            ' reports a parent's disabled state on its children.
            Dim enabled = Function(name As String) ui.Control(Of Control)(name).Enabled
            Dim source = ui.Control(Of ComboBox)("LB_TriggerSource")
            Assert.False(enabled("LB_TriggerMode"))
            ' Source index 1 enables mode, edge and count but leaves the counter group off; index
            ' 2 turns edge off and both counter groups on; index 0 turns all three off again.
            source.SelectedIndex = 1
            Assert.Equal({True, True, True, False}, {enabled("LB_TriggerMode"), enabled("LB_HWEdge"), enabled("TB_HTriggerCount"), enabled("GB_Counter")})
            ui.Control(Of ComboBox)("LB_TriggerMode").SelectedIndex = 1
            Assert.True(enabled("TB_SequenceTrigger"))
            source.SelectedIndex = 2
            Assert.Equal({False, True, True}, {enabled("LB_HWEdge"), enabled("GB_Counter"), enabled("GB_CounterCompare")})
            source.SelectedIndex = 0
            Assert.Equal({False, False, False}, {enabled("TB_SequenceTrigger"), enabled("GB_Counter"), enabled("GB_CounterCompare")})
            ' With source 0 the counter group is off, yet checking the counter frame box turns it
            ' back on, so the group follows either the source or the data frame.
            Check(ui, "CB_DataFrameIncCounter", "CB_DataFrameTemperature")
            Assert.Equal({True, True}, {enabled("GB_Counter"), enabled("GB_Thermocouple")})
            Assert.False(enabled("TB_AverageValue"))
            ui.Control(Of ComboBox)("LB_AverageMode").SelectedIndex = 1
            Assert.True(enabled("TB_AverageValue"))
            Assert.Equal({False, False}, {enabled("TB_IC_CompareValue"), enabled("LB_IC_SynchroTrigger")})
            ui.Control(Of ComboBox)("LB_IC_CompareMode").SelectedIndex = 1
            Assert.Equal({True, True}, {enabled("TB_IC_CompareValue"), enabled("LB_IC_SynchroTrigger")})
            ui.Control(Of ComboBox)("LB_IC_Mode").SelectedIndex = 3
            Assert.Equal("Increment", ui.Control(Of ComboBox)("LB_IC_Option").Text)
            ' Choosing RB_SOAP clears RB_DataServer, as radio buttons in one container do, and the
            ' info label is hidden again.
            ui.Control(Of RadioButton)("RB_DataServer").Checked = True
            Assert.True(ui.Control(Of Label)("L_Info").Visible)
            ui.Control(Of RadioButton)("RB_SOAP").Checked = True
            Assert.False(ui.Control(Of Label)("L_Info").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub StartViaSoapShowsTheValues()
        ' --temperature 21.5 with format index 1 must show as "21.500 °C", with three decimals.
        Using module_ As New StandIn("--temperature", "21.5"), ui = New FormDriver(New TransducerAutoRefresh.TransducerAutoRefresh()).AtStandIn("B_Connect")
            Check(ui, "CB_DataFrameTimeStamp", "CB_DataFrameTemperature", "CB_DataFrameIncCounter")
            ui.Control(Of ComboBox)("LB_T_Format").SelectedIndex = 1
            ui.Control(Of ComboBox)("LB_IC_CompareMode").SelectedIndex = 1
            ui.Click("B_StartSample")
            Dim first = RefreshCounter(ui)
            ' A second, larger counter proves the timer keeps refreshing instead of reading only
            ' once.
            Assert.True(ui.WaitFor(Function() RefreshCounter(ui) > first))
            ' Without the metric box, the four default channels appear as hex raw values, each
            ' followed by two spaces.
            Assert.Matches("^Time stamp: .+\.\d{3}\.\d{3} / External temperature: 21\.500 °C / Incremental counter : 0 Dec" & Environment.NewLine &
                           "Auto refresh counter: \d+" & Environment.NewLine & "Channel 0:[0-9A-F]+ Hex  Channel 1:[0-9A-F]+ Hex  Channel 2:[0-9A-F]+ Hex  Channel 3:[0-9A-F]+ Hex  $", ui.Text("L_AutoRefreshInfo"))
            Assert.True(ui.Control(Of Button)("B_StopSample").Enabled)
            Assert.Empty(ui.Messages)
            Assert.Equal(-1, module_.Module371x().IncCounterInitAndEnableCompareLogic(1, 0, 0, 0, 0, 0))
        End Using
    End Sub

    <Fact>
    Public Sub ModuleLostDuringSoapReadingClosesTheSample()
        Using ui As New FormDriver(New TransducerAutoRefresh.TransducerAutoRefresh())
            Using module_ As New StandIn()
                ui.AtStandIn("B_Connect").Click("B_StartSample")
                RefreshCounter(ui)
            End Using
            ' The lost module must end in an exception message, a form that can start again, and a
            ' stopped ReadTimer, which is read through its private field.
            Assert.True(ui.WaitFor(Function() ui.Messages.Any(Function(m) m.StartsWith("TransducerGetAllAutoRefreshValues Exception occur : "))))
            Assert.True(ui.Control(Of Button)("B_StartSample").Enabled)
            Assert.False(ui.Member(Of Timer)("ReadTimer").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub StartViaTheDataServerShowsTheStreamedFrames()
        Using module_ As New StandIn(), ui = New FormDriver(New TransducerAutoRefresh.TransducerAutoRefresh()).AtStandIn("B_Connect")
            ' The metric box switches the channels to millimetres with three decimals, and without
            ' the temperature box that field is left out of the line.
            Check(ui, "CB_DataFrameTimeStamp", "CB_DataFrameMetric", "CB_DataFrameIncCounter")
            ui.Control(Of RadioButton)("RB_DataServer").Checked = True
            ui.Click("B_StartSample")
            Dim first = RefreshCounter(ui)
            Assert.True(ui.WaitFor(Function() RefreshCounter(ui) > first))
            Assert.Matches("^Time stamp: .+\.\d{3}\.\d{3} / Incremental counter : 0 Dec" & Environment.NewLine & "Auto refresh counter: \d+" & Environment.NewLine &
                           "Channel 0:-?\d+\.\d{3} mm  Channel 1:-?\d+\.\d{3} mm  Channel 2:-?\d+\.\d{3} mm  Channel 3:-?\d+\.\d{3} mm  $", ui.Text("L_AutoRefreshInfo"))
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub StopAndClosingEndTheRunAndCloseTheDataSocket()
        Using module_ As New StandIn()
            Dim proxy = module_.Module371x()
            Using ui = New FormDriver(New TransducerAutoRefresh.TransducerAutoRefresh()).AtStandIn("B_Connect")
                Check(ui, "CB_DataFrameTemperature", "CB_DataFrameIncCounter")
                ui.Control(Of RadioButton)("RB_DataServer").Checked = True
                ui.Click("B_StartSample")
                RefreshCounter(ui)
                ui.Click("B_StopSample")
                Assert.Null(ui.Member(Of Socket)("SocketClient"))
                ' After stop, auto refresh, temperature and counter each answer -1, showing all
                ' three were released, and the socket field is cleared.
                Assert.Equal({-1, -1, -1}, {proxy.TransducerGetAllAutoRefreshValues(0, Nothing, 0, 0, 0, 0).iReturnValue,
                                            proxy.ExternalTemperatureRead(0, 0, 0).iReturnValue, proxy.IncCounterRead32BitValue(0, 0, 0).iReturnValue})
                Assert.True(ui.Control(Of Button)("B_Connect").Enabled)
                ui.Click("B_StartSample")
                RefreshCounter(ui)
                Assert.Equal(0, proxy.TransducerGetAllAutoRefreshValues(0, Nothing, 0, 0, 0, 0).iReturnValue)
            End Using
            Assert.Equal(-1, proxy.TransducerGetAllAutoRefreshValues(0, Nothing, 0, 0, 0, 0).iReturnValue)
        End Using
    End Sub

    <Fact>
    Public Sub FailedStartClosesTheSocketAndReleasesWhatItInitialised()
        Using module_ As New StandIn(), ui = New FormDriver(New TransducerAutoRefresh.TransducerAutoRefresh()).AtStandIn("B_Connect")
            Dim proxy = module_.Module371x()
            ' Occupying auto refresh first makes the form's own start fail with -1; the form must
            ' then close its socket and release the temperature and counter it set up before that
            ' call.
            proxy.TransducerInitAndStartAutoRefresh(1, 1, 0, 1, 0, 1, 1, 1, 1, 0, 0, 0, 0, 0, 0)
            Check(ui, "CB_DataFrameTemperature", "CB_DataFrameIncCounter")
            ui.Control(Of RadioButton)("RB_DataServer").Checked = True
            ui.Click("B_StartSample")
            Assert.Equal({"TransducerInitAndStartAutoRefresh Error : -1"}, ui.Messages)
            Assert.Null(ui.Member(Of Socket)("SocketClient"))
            Assert.Equal({-1, -1}, {proxy.ExternalTemperatureRead(0, 0, 0).iReturnValue, proxy.IncCounterRead32BitValue(0, 0, 0).iReturnValue})
            Assert.True(ui.Control(Of Button)("B_StartSample").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ConfigurationCheckBuildsMaskFormatAndFrameSize()
        Using module_ As New StandIn(), ui = New FormDriver(New TransducerAutoRefresh.TransducerAutoRefresh()).AtStandIn("B_Connect")
            For channel As Integer = 0 To 3
                ui.Control(Of CheckBox)("CB_Channel" & channel).Checked = False
            Next
            ui.Click("B_StartSample")
            ' With channels 0 to 3 unchecked, the start is refused with a single message.
            Assert.Equal({"No channel selected"}, ui.Messages)
            Check(ui, "CB_Channel0", "CB_Channel2", "CB_DataFrameTimeStamp", "CB_DataFrameIncCounter")
            ui.Control(Of ComboBox)("LB_AverageMode").SelectedIndex = 1
            ' 256 is out of range, and the message names 0 < value < 256; 255, the largest
            ' accepted value, lets the start go on.
            ui.Control(Of TextBox)("TB_AverageValue").Text = "256"
            ui.Click("B_StartSample")
            Assert.Equal("Average value selection error (0 < value < 256)", ui.Messages.Last())
            ui.Control(Of TextBox)("TB_AverageValue").Text = "255"
            ui.Control(Of RadioButton)("RB_DataServer").Checked = True
            ui.Click("B_StartSample")
            ' Two selected channels add 2 × 4 bytes, giving 24 in all; a third channel would make
            ' it 28.
            Assert.Equal(4 + 8 + 4 + 2 * 4, ui.Member(Of AsyncClientStream)("Client").SingleFramesSize)
            RefreshCounter(ui)
            Assert.Matches(Environment.NewLine & "Channel 0:[0-9A-F]+ Hex  Channel 2:[0-9A-F]+ Hex  $", ui.Text("L_AutoRefreshInfo"))
            ' Only the two refusals remain in Messages, so the accepted start added none.
            Assert.Equal(2, ui.Messages.Count)
        End Using
    End Sub
End Class
