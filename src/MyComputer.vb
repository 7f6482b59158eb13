' Stands in for My.Computer.Network, whose IsAvailable stays True under Mono with no network up.
' As on Windows, a network is available when an interface other than loopback or tunnel is up.
Imports System.Net.NetworkInformation

Namespace My

    Partial Friend Class MyComputer

        Public Shadows ReadOnly Property Network As New NetworkState()

        Friend Class NetworkState
            Public ReadOnly Property IsAvailable As Boolean
                Get
                    Return NetworkInterface.GetAllNetworkInterfaces().Any(
                        Function(n) n.OperationalStatus = OperationalStatus.Up AndAlso
                            n.NetworkInterfaceType <> NetworkInterfaceType.Loopback AndAlso
                            n.NetworkInterfaceType <> NetworkInterfaceType.Tunnel)
                End Get
            End Property
        End Class

    End Class

End Namespace
