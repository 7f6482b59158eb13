' Stand-in for NativeWifi, the wrapper of the Windows WLAN service and its Wi-Fi adapter, which this
' machine lacks. It reads the Wi-Fi state from the text file named by the environment variable
' WLAN_STATE_FILE, anew at each read of Interfaces, one line per BSS entry:
' "interface;state;ssid;quality", where interface is the Name of one of this machine's network
' interfaces. "eth0;Disconnected" is an interface with no BSS entry. No variable or no file: no
' Wi-Fi interface.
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

    End Class

    Public Class WlanClient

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

                    If Fields.Length >= 4 Then
                        ' The SSID sits in a fixed 32-byte buffer, as the service hands it.
                        Dim Name() As Byte = Encoding.UTF8.GetBytes(Fields(2))
                        Dim Entry As New Wlan.WlanBssEntry With {.linkQuality = Integer.Parse(Fields(3))}
                        Entry.dot11Ssid.SSID = New Byte(31) {}
                        Entry.dot11Ssid.SSIDLength = Math.Min(Name.Length, 32)
                        Array.Copy(Name, Entry.dot11Ssid.SSID, Entry.dot11Ssid.SSIDLength)
                        Iface.BssList.Add(Entry)
                    End If
                Next
                Return Found.ToArray()
            End Get
        End Property

        Public Class WlanInterface
            Friend ReadOnly BssList As New List(Of Wlan.WlanBssEntry)
            Public Property NetworkInterface As NetworkInterface
            Public Property InterfaceState As Wlan.WlanInterfaceState

            Public Function GetNetworkBssList() As Wlan.WlanBssEntry()
                Return BssList.ToArray()
            End Function
        End Class

    End Class

End Namespace
