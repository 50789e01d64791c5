Imports System.Globalization
Imports System.Text.RegularExpressions

Public Class TemperatureTests

    ''' <summary>
    ''' Sets the format combo before typing the address and pressing B_StartSample. It returns the
    ''' driver so the call can sit directly in a Using.
    ''' </summary>
    Private Shared Function Started(ui As FormDriver, format As Integer) As FormDriver
        ui.Control(Of ComboBox)("LB_T_Format").SelectedIndex = format
        Return ui.AtStandIn("B_StartSample")
    End Function

    <Fact>
    Public Sub StartShowsTheTemperatureInCWithItsTimeStamp()
        Using module_ As New StandIn("--temperature", "21.5"), ui = Started(New FormDriver(New ExtTemperatureRead.ExtTemperatureRead()), 1)
            ' While sampling, the read timer is expected to tick every 100 ms and the thermocouple
            ' group to be disabled.
            Assert.Equal(100, ui.Member(Of Timer)("T_ReadValue").Interval)
            Assert.False(ui.Control(Of GroupBox)("GB_Thermocouple").Enabled)
            Assert.True(ui.WaitFor(Function() ui.Text("L_TemperatureInfo") <> ""))
            ' Expects the value with three decimals, followed by a time stamp that ends in two
            ' dot-separated three-digit groups. Group 1 is the date-time part before those groups.
            Dim shown = Regex.Match(ui.Text("L_TemperatureInfo"), "^External temperature = 21\.500 C\. Time stamp: (.+)\.\d{3}\.\d{3}$")
            Assert.True(shown.Success, ui.Text("L_TemperatureInfo"))
            ' The parsed stamp is compared with UtcNow within one minute either way, so the form
            ' is expected to show it in UTC.
            Assert.InRange(DateTime.Parse(shown.Groups(1).Value, CultureInfo.CurrentCulture), DateTime.UtcNow.AddMinutes(-1), DateTime.UtcNow.AddMinutes(1))
        End Using
    End Sub

    <Fact>
    Public Sub MilliOhmFormatShowsTheSensorsResistance()
        Using module_ As New StandIn("--temperature", "21.5"), ui = Started(New FormDriver(New ExtTemperatureRead.ExtTemperatureRead()), 0)
            Assert.True(ui.WaitFor(Function() ui.Text("L_TemperatureInfo").StartsWith("External temperature = 108376 mOhm. Time stamp: ")), ui.Text("L_TemperatureInfo"))
        End Using
    End Sub

    <Fact>
    Public Sub StopAndClosingReleaseTheSample()
        Using module_ As New StandIn()
            ' A separate proxy from the form's own. ExternalTemperatureRead is expected to return
            ' 0 while the sample is held and -1 once it has been released.
            Dim proxy = module_.Module371x()
            Using ui = Started(New FormDriver(New ExtTemperatureRead.ExtTemperatureRead()), 2)
                Assert.Equal(0, proxy.ExternalTemperatureRead(0, 0, 0).iReturnValue)
                ui.Click("B_StopSample")
                Assert.Equal(-1, proxy.ExternalTemperatureRead(0, 0, 0).iReturnValue)
                Assert.True(ui.Control(Of GroupBox)("GB_Thermocouple").Enabled)
                Assert.True(ui.Control(Of Button)("B_StartSample").Enabled)
                ui.Click("B_StartSample")
                Assert.Equal(0, proxy.ExternalTemperatureRead(0, 0, 0).iReturnValue)
            End Using
            ' After the form is disposed, the read failing shows that closing released the sample.
            Assert.Equal(-1, proxy.ExternalTemperatureRead(0, 0, 0).iReturnValue)
        End Using
    End Sub

    <Fact>
    Public Sub ReadErrorWhileSamplingShowsOneMessageAndStopsReading()
        Using module_ As New StandIn(), ui = Started(New FormDriver(New ExtTemperatureRead.ExtTemperatureRead()), 1)
            ' Registered before the sample is released, so the read timer's state is captured at
            ' the first message box.
            Dim readingBehindMessage = ui.RanBehindMessages("T_ReadValue")
            ' Releasing through the test's own proxy makes the form's next timed read fail.
            module_.Module371x().ExternalTemperatureRelease(0)
            Assert.True(ui.WaitFor(Function() ui.Messages.Count > 0))
            Assert.Equal({"ExternalTemperatureRead Error : -1"}, ui.Messages)
            ' False means the timer was already stopped when the box showed, so no further failed
            ' reads could open more boxes.
            Assert.False(readingBehindMessage())
        End Using
    End Sub

    <Fact>
    Public Sub StartWithAnEmptyOrNonNumericAddressFieldShowsTheFormsMessage()
        Using ui As New FormDriver(New ExtTemperatureRead.ExtTemperatureRead())
            ui.Click("B_StartSample")
            ' Makes sure the first box is recorded and closed before the second click.
            Assert.True(ui.WaitFor(Function() ui.Messages.Count > 0))
            ui.EnterAddress("127.0.x.1")
            ui.Click("B_StartSample")
            Assert.Equal({"The IP address you enter is not valid, please try again.",
                          "The IP address (part 3) you enter is not valid, please try again."}, ui.Messages)
            ' After a failed check the start button stays enabled, so the user can try again.
            Assert.True(ui.Control(Of Button)("B_StartSample").Enabled)
        End Using
    End Sub
End Class
