Imports System.Net
Imports System.Net.Sockets
Imports CallaLor.ZenlaRix

Public Class CallaLorTests

    <Fact>
    Public Sub StartViaCallbackThenReadDataReturnsTheSentFrames()
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Using client As New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            client.Connect(CType(listener.LocalEndpoint, IPEndPoint))
            Using sender = listener.AcceptSocket()
                Dim stream As New AsyncClientStream With {.SingleFramesSize = 6, .NbrOfFrames = 2}
                Assert.True(stream.StartViaCallback(client))
                Dim sent = Enumerable.Range(1, 36).Select(Function(i) CByte(i)).ToArray()
                sender.Send(sent, 0, 5, SocketFlags.None)
                Threading.Thread.Sleep(50)
                sender.Send(sent, 5, 31, SocketFlags.None)
                For block As Integer = 0 To 2
                    Assert.Equal(sent.Skip(block * 12).Take(12), stream.ReadData())
                Next
                Assert.True(stream.Stoop())
                Assert.Null(stream.ReadData())
            End Using
        End Using
        listener.Stop()
    End Sub
End Class
