Imports System.Globalization
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

<TestFixture>
Public Class FrmInfoTests

    ''' <summary>
    ''' Reads a speed label that must end in " kbps"; spaces are removed before parsing with the
    ''' invariant culture, so digits grouped with spaces still parse as one number.
    ''' </summary>
    Private Shared Function Speed(Info As Form, Name As String) As Double
        Dim Text As String = Child(Info, Name).Text
        Assert.That(Text, Does.EndWith(" kbps"))
        Return Double.Parse(Text.Replace(" kbps", "").Replace(" ", ""), CultureInfo.InvariantCulture)
    End Function

    <Test>
    Public Sub LoadMonitorsTheFirstMatchingAdapterOrShowsNoSpeeds()
        ' A loopback TCP pair carries traffic, so the loopback adapter's byte counters rise while
        ' the form monitors it; port 0 lets the system pick a free port, which is read back from
        ' LocalEndpoint.
        Dim Listener As New TcpListener(IPAddress.Loopback, 0)
        Listener.Start()
        Dim Sender As New TcpClient()
        Sender.Connect(IPAddress.Loopback, CType(Listener.LocalEndpoint, IPEndPoint).Port)
        Dim Receiver As Socket = Listener.AcceptSocket()
        Dim Sending As Boolean = True
        ' The thread writes a 65536-byte block and reads into it again about every 5 ms, until
        ' Sending is cleared.
        Dim Traffic As New Thread(Sub()
                                      Dim Block(65535) As Byte
                                      Do While Sending
                                          Sender.GetStream().Write(Block, 0, Block.Length)
                                          Receiver.Receive(Block)
                                          Thread.Sleep(5)
                                      Loop
                                  End Sub)
        ' The test expects the partial text "o" to select the adapter shown as "lo".
        Using Info As New FrmInfo With {.Adaptater = "o"}
            Info.Show()
            Traffic.Start()
            ' 2.6 seconds covers at least two of the monitor's one-second samples, so the speeds
            ' come from real traffic and not from the zero that StartMonitoring resets them to.
            Pump(2.6)
            ' The thread is stopped and joined before the asserts, and so before the sockets it
            ' uses are closed below.
            Sending = False
            Traffic.Join()
            Assert.That(Child(Info, "Label_Adaptater").Text, [Is].EqualTo("lo"))
            Assert.That(Speed(Info, "Label_Down"), [Is].GreaterThan(0))
            Assert.That(Speed(Info, "Label_Up"), [Is].GreaterThan(0))
        End Using
        Sender.Close()
        Receiver.Close()
        Listener.Stop()

        ' When no adapter matches, both speed labels are expected to read "--".
        Using Info As New FrmInfo With {.Adaptater = "no such adapter"}
            Info.Show()
            Pump(0.7)
            Assert.That({Child(Info, "Label_Down").Text, Child(Info, "Label_Up").Text}, Has.All.EqualTo("--"))
        End Using
    End Sub

    <Test>
    Public Sub ClosePictureClosesTheDialog()
        Using Info As New FrmInfo With {.Adaptater = "lo"}
            ' The first timer clicks the close picture after 1 second. The second, at 4 seconds,
            ' closes any dialog still open so that a failing test cannot hang in ShowDialog.
            ' Disposing Fallback calls it off.
            WhenDialogOpen(Sub(Dialog) Click(Child(Dialog, "PictureBox_Quitter")), 1)
            Using Fallback As IDisposable = WhenDialogOpen(Sub(Dialog) Dialog?.Close(), 4)
                Dim Clock As Stopwatch = Stopwatch.StartNew()
                Info.ShowDialog()
                ' Under 3 seconds shows that the click ended ShowDialog, not the 4-second
                ' fallback.
                Assert.That(Clock.Elapsed.TotalSeconds, [Is].LessThan(3))
            End Using
        End Using
    End Sub

End Class
