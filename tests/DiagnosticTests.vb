Public Class DiagnosticTests

    <Fact>
    Public Sub ConnectListsTheModulesChannels()
        Using module_ As New StandIn("--channels", "6"), ui As New FormDriver(New TransducerDiagnostic.TransducerDiagnostic())
            ui.EnterAddress("127.0.0.1")
            ui.Click("B_Connect")
            Dim channels = ui.Control(Of ComboBox)("LB_Channel")
            Assert.Equal({"0", "1", "2", "3", "4", "5"}, channels.Items.Cast(Of Object)().Select(Function(i) channels.GetItemText(i)).ToArray())
            Assert.True(ui.Control(Of GroupBox)("GB_SecondaryTest").Enabled)
            Assert.Empty(ui.Messages)
        End Using
    End Sub
End Class
