Imports System.Net
Imports System.Net.Sockets
Imports CallaLor.ZenlaRix

Public Class CallaLorTests

    <Fact>
    Public Sub StartViaCallbackThenReadDataReturnsTheSentFrames()
        ' Port 0 lets the system choose a free loopback port, which is then read back from
        ' LocalEndpoint.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Using client As New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            client.Connect(CType(listener.LocalEndpoint, IPEndPoint))
            Using sender = listener.AcceptSocket()
                ' ReadData hands out NbrOfFrames frames at a time, so 2 frames of 6 bytes make
                ' 12-byte blocks.
                Dim stream As New AsyncClientStream With {.SingleFramesSize = 6, .NbrOfFrames = 2}
                Assert.True(stream.StartViaCallback(client))
                Dim sent = Enumerable.Range(1, 36).Select(Function(i) CByte(i)).ToArray()
                sender.Send(sent, 0, 5, SocketFlags.None)
                Threading.Thread.Sleep(50)
                ' The split after byte 5, with a pause between sends, lets the first frame arrive
                ' in two receives, so the blocks 1–12, 13–24 and 25–36 check that partial receives
                ' are joined.
                sender.Send(sent, 5, 31, SocketFlags.None)
                For block As Integer = 0 To 2
                    Assert.Equal(sent.Skip(block * 12).Take(12), stream.ReadData())
                Next
                Assert.True(stream.Stoop())
                ' After Stoop, ReadData gives Nothing instead of waiting for more data.
                Assert.Null(stream.ReadData())
            End Using
        End Using
        listener.Stop()
    End Sub

    <Fact>
    Public Sub ConnectionResetDuringCallbackReceptionEndsReadDataWithItsMessage()
        ' The reception shows its message box on a pool thread, which leaves Mono's Windows Forms
        ' unusable for the tests after it; an AppDomain of its own keeps that apart.
        Dim domain = AppDomain.CreateDomain("Reception", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            ' MarshalByRefObject makes the returned object a proxy, so MessageAfterReset runs
            ' inside the new domain.
            Dim reception = CType(domain.CreateInstanceAndUnwrap(GetType(ResetReception).Assembly.FullName, GetType(ResetReception).FullName), ResetReception)
            Assert.StartsWith("Socket reception exception occur : ", reception.MessageAfterReset())
        Finally
            AppDomain.Unload(domain)
        End Try
    End Sub

    Public Class ResetReception
        Inherits MarshalByRefObject

        ''' <summary>Resets the connection under a callback reception; gives the message box's text.</summary>
        Public Function MessageAfterReset() As String
            Dim listener As New TcpListener(IPAddress.Loopback, 0)
            listener.Start()
            Using client As New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
                client.Connect(CType(listener.LocalEndpoint, IPEndPoint))
                Dim stream As New AsyncClientStream With {.SingleFramesSize = 6, .NbrOfFrames = 1}
                Assert.True(stream.StartViaCallback(client))
                Using sender = listener.AcceptSocket()
                    ' One 6-byte frame lets the first ReadData return before the reset.
                    sender.Send(New Byte(5) {})
                    Assert.NotNull(stream.ReadData())
                    ' Linger on with a zero timeout makes closing the socket send a reset instead
                    ' of a normal close.
                    sender.LingerState = New LingerOption(True, 0)
                End Using
                ' Runs on a task with a 10 second wait, so a ReadData that never returns fails the
                ' test instead of hanging it.
                Dim reading = Threading.Tasks.Task.Run(Function() stream.ReadData())
                Assert.True(reading.Wait(10000))
                Assert.Null(reading.Result)
            End Using
            listener.Stop()
            Dim box As Form = Nothing
            Dim until As DateTime = DateTime.Now.AddSeconds(10)
            While box Is Nothing AndAlso DateTime.Now < until
                box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible)
            End While
            ' Mono's message box form keeps its text in the private msgbox_text field, which is
            ' read here by reflection.
            Dim text = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
            ' Closed through Invoke on the box's own thread, the pool thread that showed it.
            box.Invoke(New MethodInvoker(AddressOf box.Close))
            Return text
        End Function
    End Class
End Class
