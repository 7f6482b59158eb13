' Small replacement for Echevil, the network monitor library that no registry serves. Adapters are
' this machine's network interfaces, named by their Description. While an adapter is monitored,
' its received and sent byte counters are sampled once a second, and its speeds are the last
' second's rates in kilobits per second.
Imports System.Net.NetworkInformation
Imports System.Threading

Namespace Global.Echevil

    Public Class NetworkAdapter
        Private ReadOnly Card As NetworkInterface
        Private LastReceived As Long
        Private LastSent As Long

        Friend Sub New(Card As NetworkInterface)
            Me.Card = Card
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return Card.Description
            End Get
        End Property

        Public ReadOnly Property DownloadSpeedKbps As Double
        Public ReadOnly Property UploadSpeedKbps As Double

        ''' <summary>
        ''' Takes the counters; with Reset the speeds start again from 0.
        ''' </summary>
        Friend Sub Sample(Reset As Boolean)
            Dim Stats As IPv4InterfaceStatistics = Card.GetIPv4Statistics()
            If Not Reset Then
                _DownloadSpeedKbps = (Stats.BytesReceived - LastReceived) * 8 / 1000
                _UploadSpeedKbps = (Stats.BytesSent - LastSent) * 8 / 1000
            Else
                _DownloadSpeedKbps = 0
                _UploadSpeedKbps = 0
            End If
            LastReceived = Stats.BytesReceived
            LastSent = Stats.BytesSent
        End Sub
    End Class

    Public Class NetworkMonitor
        Private ReadOnly Monitored As New List(Of NetworkAdapter)
        Private ReadOnly Sampler As Timer

        Public Sub New()
            Adapters = NetworkInterface.GetAllNetworkInterfaces().Select(Function(n) New NetworkAdapter(n)).ToArray()
            Sampler = New Timer(AddressOf SampleAll)
        End Sub

        Public ReadOnly Property Adapters As NetworkAdapter()

        Public Sub StartMonitoring(Adapter As NetworkAdapter)
            SyncLock Monitored
                Adapter.Sample(True)
                If Not Monitored.Contains(Adapter) Then Monitored.Add(Adapter)
            End SyncLock
            Sampler.Change(1000, 1000)
        End Sub

        Public Sub StopMonitoring()
            Sampler.Change(Timeout.Infinite, Timeout.Infinite)
            SyncLock Monitored
                Monitored.Clear()
            End SyncLock
        End Sub

        Private Sub SampleAll(State As Object)
            SyncLock Monitored
                For Each Adapter As NetworkAdapter In Monitored
                    Adapter.Sample(False)
                Next
            End SyncLock
        End Sub
    End Class

End Namespace
