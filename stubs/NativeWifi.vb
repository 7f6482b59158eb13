' Stand-in for NativeWifi, the wrapper of the Windows WLAN service and its Wi-Fi adapter, which this
' machine lacks. It reads the Wi-Fi state from the text file named by the environment variable
' WLAN_STATE_FILE, anew at each read of Interfaces, one line per BSS entry:
' "interface;state;ssid;quality", where interface is the Name of one of this machine's network
' interfaces. "eth0;Connected;ssid" names the network the interface is connected to, and
' "eth0;Disconnected" is an interface with no BSS entry. No file: no Wi-Fi interface. No variable:
' the WLAN service is not running, and New WlanClient throws as it does then.
Imports System.IO
Imports System.Net.NetworkInformation
Imports System.Text

Namespace Global.NativeWifi

    Public Class Wlan

        Public Enum WlanInterfaceState
            NotReady
            Connected
            AdHoc
            Disconnecting
            Disconnected
            Associating
            Discovering
            Authenticating
        End Enum

        Public Structure Dot11Ssid
            Public SSIDLength As Integer
            Public SSID As Byte()
        End Structure

        Public Structure WlanBssEntry
            Public dot11Ssid As Dot11Ssid
            Public linkQuality As Integer
        End Structure

        Public Structure WlanAssociationAttributes
            Public dot11Ssid As Dot11Ssid
        End Structure

        Public Structure WlanConnectionAttributes
            Public wlanAssociationAttributes As WlanAssociationAttributes
        End Structure

        ''' <summary>
        ''' The name in a fixed 32-byte buffer, as the service hands it.
        ''' </summary>
        Friend Shared Function ToSsid(Name As String) As Dot11Ssid
            Dim Bytes() As Byte = Encoding.UTF8.GetBytes(Name)
            Dim Ssid As New Dot11Ssid With {.SSID = New Byte(31) {}, .SSIDLength = Math.Min(Bytes.Length, 32)}
            Array.Copy(Bytes, Ssid.SSID, Ssid.SSIDLength)
            Return Ssid
        End Function

    End Class

    Public Class WlanClient

        Public Sub New()
            If Environment.GetEnvironmentVariable("WLAN_STATE_FILE") Is Nothing Then
                Throw New ComponentModel.Win32Exception(1062, "The WLAN service has not been started.")
            End If
        End Sub

        Public ReadOnly Property Interfaces As WlanInterface()
            Get
                Dim Found As New List(Of WlanInterface)
                Dim Path As String = Environment.GetEnvironmentVariable("WLAN_STATE_FILE")
                If String.IsNullOrEmpty(Path) OrElse Not File.Exists(Path) Then Return Found.ToArray()

                For Each Line As String In File.ReadAllLines(Path)
                    Dim Fields() As String = Line.Split(";"c)
                    If Fields.Length < 2 Then Continue For

                    Dim Iface As WlanInterface = Found.Find(Function(i) i.NetworkInterface.Name = Fields(0))
                    If Iface Is Nothing Then
                        Iface = New WlanInterface With {
                            .NetworkInterface = NetworkInterface.GetAllNetworkInterfaces().First(Function(n) n.Name = Fields(0)),
                            .InterfaceState = [Enum].Parse(GetType(Wlan.WlanInterfaceState), Fields(1))}
                        Found.Add(Iface)
                    End If

                    If Fields.Length = 3 Then
                        Iface.CurrentConnection = New Wlan.WlanConnectionAttributes With {
                            .wlanAssociationAttributes = New Wlan.WlanAssociationAttributes With {.dot11Ssid = Wlan.ToSsid(Fields(2))}}
                    ElseIf Fields.Length >= 4 Then
                        Iface.BssList.Add(New Wlan.WlanBssEntry With {.dot11Ssid = Wlan.ToSsid(Fields(2)), .linkQuality = Integer.Parse(Fields(3))})
                    End If
                Next
                Return Found.ToArray()
            End Get
        End Property

        Public Class WlanInterface
            Friend ReadOnly BssList As New List(Of Wlan.WlanBssEntry)
            Public Property NetworkInterface As NetworkInterface
            Public Property InterfaceState As Wlan.WlanInterfaceState
            Public Property CurrentConnection As Wlan.WlanConnectionAttributes

            Public Function GetNetworkBssList() As Wlan.WlanBssEntry()
                Return BssList.ToArray()
            End Function
        End Class

    End Class

End Namespace
