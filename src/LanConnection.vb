' Shows the machine's network link as a five-bar indicator with a status picture. It also reports
' the Wi-Fi network name, adapter, status and a connected flag through read-only properties and
' change events. While Scan is on, each Timer_Lan tick starts BackgroundWorker_Lan unless a scan
' is still running; the scan reads the WLAN interfaces on the worker thread and only writes the M*
' fields and Niveau. RunWorkerCompleted then compares those fields with the Old_* copies, raises
' events for what changed, redraws the bars when the level or name changed, and on every
' completion steps the moving-bar animation used for the wired and disconnected states. Clicking
' anywhere on the control opens FrmInfo with the latest values when EnableClickInfo is set.
Imports System.ComponentModel
Imports NativeWifi
Public Class LanConnection

#Region "Variable"

    ''' <summary>
    ''' Level drawn by the bars: a Wi-Fi link quality from 0 to 100, -1 when no connection is found,
    ''' or -2 when no Wi-Fi interface is connected but a network is reported available. The scan
    ''' thread writes it, and the completion handler reads and draws it.
    ''' </summary>
    Private Niveau As Integer
    ''' <summary>
    ''' Backing field of Scan; the scan thread also reads it and does nothing while it is False.
    ''' </summary>
    Private MEnabled As Boolean = False
    ''' <summary>
    ''' The last step of each scan sets this from Connected, so a False set in the scan's error path
    ''' only lasts until then.
    ''' </summary>
    Private MInternet_Connection As Boolean
    ''' <summary>
    ''' Starts below every level, so the first reading, 0 included, is taken as a change and drawn.
    ''' </summary>
    Private Old_Niveau As Integer = Integer.MinValue
    ''' <summary>
    ''' Old_Statut, Old_Adaptater, Old_InternetConnection and Old_LanName hold the values last
    ''' reported, so the completion handler raises each event only when its value differs.
    ''' Old_InternetConnection starts False, so a first scan that finds no connection raises no
    ''' InternetConnectionChanged, while Old_LanName starting empty makes the first "--" count as a
    ''' change.
    ''' </summary>
    Private Old_Statut As String = "--"
    Private Old_Adaptater As String = "--"
    Private Old_InternetConnection As Boolean = False
    Private Old_LanName As String = ""
    ''' <summary>
    ''' Which of the five bars (0 to 4) the animation lights next while Niveau is -1 or -2. It is
    ''' reset to 0 whenever the layout is rebuilt for those states and advanced by one per completed
    ''' scan, wrapping from 4 to 0.
    ''' </summary>
    Private Pos_Ether As Integer = 0
    Private MLanName As String = ""
    Private MLanAdaptater As String = ""
    ''' <summary>
    ''' One WlanClient is opened by the first scan that reaches the WLAN service and reused by every
    ''' later scan. While the service is not running, each scan tries again and goes on as without Wi-Fi.
    ''' </summary>
    Private Client As WlanClient
    ''' <summary>
    ''' When False, clicks still raise the control's Click event but open no info window.
    ''' </summary>
    Private _EnableClickInfo As Boolean = True
    Private MStatut As String = ""
    ''' <summary>
    ''' ColorEnabled paints lit bars, ColorDisabled unlit bars and ColorDisconnect the bars when no
    ''' connection is found; the heading, separator and main colours are only passed on to FrmInfo.
    ''' </summary>
    Private _ColorEnabled As Color = Color.FromArgb(0, 192, 0)
    Private _ColorDisabled As Color = Color.WhiteSmoke
    Private _ColorDisconnect As Color = Color.Red
    Private _BackColorHeading As Color = Color.FromArgb(177, 174, 181)
    Private _TextColorHeading As Color = Color.White
    Private _BackColorSeparator As Color = Color.Black
    Private _BackColorMain As Color = Color.White

#End Region

#Region "Property"

    ''' <summary>
    ''' Turning Scan off paints the panels with the control's own BackColor, sets name, status and
    ''' adapter to "--" and raises their three events at once on the caller's thread;
    ''' InternetConnectionChanged is not raised here. Turning it on starts no scan by itself: the
    ''' first one begins at the next Timer_Lan tick.
    ''' </summary>
    <Category("Check Connection")>
    <Browsable(True)>
    <Description("Enabled Scan")>
    Public Property Scan As Boolean
        Get
            Return MEnabled
        End Get
        Set(Value As Boolean)
            MEnabled = Value

            If Value = False Then
                Me.BackgroundWorker_Lan.Dispose()
                Panel1.BackColor = Me.BackColor
                Panel2.BackColor = Me.BackColor
                Panel3.BackColor = Me.BackColor
                Panel4.BackColor = Me.BackColor
                Panel5.BackColor = Me.BackColor

                MLanName = "--"
                MStatut = "--"
                MLanAdaptater = "--"
                RaiseEvent LANChanged(MLanName)
                RaiseEvent StatutChanged(MStatut)
                RaiseEvent AdaptaterChanged(MLanAdaptater)
                PictureBox_NotConnected.Visible = False
                ' Back to the start values, so the next scan draws the level and raises the events again.
                Old_Niveau = Integer.MinValue
                Old_Statut = "--"
                Old_Adaptater = "--"
            Else
                PictureBox_NotConnected.Visible = True
            End If

            Timer_Lan.Enabled = Value
        End Set
    End Property

    <Category("Check Connection")>
    <Browsable(True)>
    <Description("Enabled Information of Network")>
    Public Property EnableClickInfo As Boolean
        Get
            Return _EnableClickInfo
        End Get
        Set(Value As Boolean)
            _EnableClickInfo = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds the connected SSID, "Lan Connection..." for a wired link, or "--" when nothing is
    ''' found or Scan is off. The scan thread writes it, so a read during a scan may see a value
    ''' that LANChanged has not reported yet.
    ''' </summary>
    <Category("Check Connection Statut")>
    <Browsable(True)>
    <Description("Name of Network (Read Only)")>
    Public ReadOnly Property LanName As String
        Get
            Return MLanName
        End Get
    End Property

    <Category("Check Connection Statut")>
    <Browsable(True)>
    <Description("Name of Wlan Card (Read Only)")>
    Public ReadOnly Property LanAdaptater As String
        Get
            Return MLanAdaptater
        End Get
    End Property

    ''' <summary>
    ''' "Connected" for a wired link and "--" when Scan is off; otherwise the state text of the last
    ''' WLAN interface seen. If no interface exists and no network is available, it keeps its
    ''' previous value.
    ''' </summary>
    <Category("Check Connection Statut")>
    <Browsable(True)>
    <Description("Statut of Connection (Read Only)")>
    Public ReadOnly Property Statut As String
        Get
            Return MStatut
        End Get
    End Property

    ''' <summary>
    ''' True when the last scan found a connected Wi-Fi interface or, failing that, an available
    ''' network.
    ''' </summary>
    <Category("Check Connection Statut")>
    <Browsable(True)>
    <Description("Internet Connection (True ou False) (Read Only)")>
    Public ReadOnly Property InternetConnection As Boolean
        Get
            Return MInternet_Connection
        End Get
    End Property


    <Category("Check Connection")>
    <Browsable(True)>
    <Description("Set Color when Connection Enabled")>
    Public Property ColorEnabled As Color
        Get
            Return _ColorEnabled
        End Get
        Set(Value As Color)
            _ColorEnabled = Value
        End Set
    End Property


    <Category("Check Connection")>
    <Browsable(True)>
    <Description("Set Color for Control is Disabled")>
    Public Property ColorDisabled As Color
        Get
            Return _ColorDisabled
        End Get
        Set(Value As Color)
            _ColorDisabled = Value
        End Set
    End Property

    <Category("Check Connection")>
    <Browsable(True)>
    <Description("Set Color when Connection if Disconnect")>
    Public Property ColorDisconnect As Color
        Get
            Return _ColorDisconnect
        End Get
        Set(Value As Color)
            _ColorDisconnect = Value
        End Set
    End Property

    <Category("Connection Info")>
    <Browsable(True)>
    <Description("Set BackColor Heading")>
    Public Property BackColorHeading As Color
        Get
            Return _BackColorHeading
        End Get
        Set(Value As Color)
            _BackColorHeading = Value
        End Set
    End Property


    <Category("Connection Info")>
    <Browsable(True)>
    <Description("Set ForeColor Heading")>
    Public Property TextColorHeading As Color
        Get
            Return _TextColorHeading
        End Get
        Set(Value As Color)
            _TextColorHeading = Value
        End Set
    End Property

    <Category("Connection Info")>
    <Browsable(True)>
    <Description("Set BackColor Heading Separator")>
    Public Property BackColorSeparator As Color
        Get
            Return _BackColorSeparator
        End Get
        Set(Value As Color)
            _BackColorSeparator = Value
        End Set
    End Property

    <Category("Connection Info")>
    <Browsable(True)>
    <Description("Set BackColor Main")>
    Public Property BackColorMain As Color
        Get
            Return _BackColorMain
        End Get
        Set(Value As Color)
            _BackColorMain = Value
        End Set
    End Property

#End Region

#Region "Event"

    ''' <summary>
    ''' Raised from RunWorkerCompleted when a value changes, and also directly by the Scan setter
    ''' and the timer tick when scanning is off. Since scans are started from the UI timer,
    ''' completion and its events run on the UI thread.
    ''' </summary>
    Public Event LANChanged(Value As String)
    Public Event StatutChanged(Value As String)
    Public Event AdaptaterChanged(Value As String)
    Public Event InternetConnectionChanged(Value As String)

#End Region

#Region "Function"

    ''' <summary>
    ''' Runs on a worker thread and only fills fields; controls are updated later in
    ''' RunWorkerCompleted. Connected becomes True if any interface is in the Connected state; the
    ''' adapter description, SSID and link quality then come from that interface, or from the last
    ''' one if several are connected.
    ''' </summary>
    Private Sub BackgroundWorker_Lan_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker_Lan.DoWork
        If MEnabled Then
            Dim Connected As Boolean = False
            Try
                If Client Is Nothing Then Client = New WlanClient()
                For Each wlanIface As WlanClient.WlanInterface In Client.Interfaces
                    If wlanIface.InterfaceState = Wlan.WlanInterfaceState.Connected Then
                        Connected = True
                        MLanAdaptater = wlanIface.NetworkInterface.Description
                        Dim ConnectedSsid As String = GetStringForSSID(wlanIface.CurrentConnection.wlanAssociationAttributes.dot11Ssid)

                        For Each network As Wlan.WlanBssEntry In wlanIface.GetNetworkBssList()
                            ' Only the entries of the connected network set Niveau and MLanName, so
                            ' the last of them decides the bars. No such entry leaves both at their
                            ' previous values.
                            If GetStringForSSID(network.dot11Ssid) = ConnectedSsid Then
                                Niveau = network.linkQuality
                                MLanName = ConnectedSsid
                            End If
                        Next
                    End If
                    ' Runs for every interface, connected or not, so MStatut ends as the state of
                    ' the last interface enumerated, even when an earlier one is connected. A
                    ' state not listed leaves it unchanged.
                    Select Case wlanIface.InterfaceState
                        Case Wlan.WlanInterfaceState.AdHoc : MStatut = "AdHoc"
                        Case Wlan.WlanInterfaceState.Associating : MStatut = "Associating"
                        Case Wlan.WlanInterfaceState.Authenticating : MStatut = "Authenticating"
                        Case Wlan.WlanInterfaceState.Connected : MStatut = "Connected"
                        Case Wlan.WlanInterfaceState.Disconnected : MStatut = "Disconnected"
                        Case Wlan.WlanInterfaceState.Disconnecting : MStatut = "Disconnecting"
                        Case Wlan.WlanInterfaceState.Discovering : MStatut = "Discovering"
                        Case Wlan.WlanInterfaceState.NotReady : MStatut = "NotReady"
                    End Select
                Next wlanIface
            Catch ex As Exception
                ' An error anywhere in the enumeration ends the loop early. Connected keeps
                ' whatever it had reached, and the wired check below still runs.
                MInternet_Connection = False
                MLanName = "--"
            End Try

            ' With no connected Wi-Fi interface the level becomes -1, unless a network is reported
            ' available; then the link is treated as wired, with level -2 and the fixed name and
            ' adapter texts. Example: a disconnected Wi-Fi adapter with another network interface
            ' up gives Niveau -2, Statut "Connected" and InternetConnection True.
            If Connected = False Then
                Niveau = -1
                MLanName = "--"
                If CheckForInternetConnection() = True Then
                    MLanAdaptater = "Ethernet"
                    MLanName = "Lan Connection..."
                    MStatut = "Connected"
                    Niveau = -2
                    Connected = True
                End If
            End If

            MInternet_Connection = Connected

        End If
    End Sub

    ''' <summary>
    ''' Reports only whether some network interface is up, as My.Computer.Network.IsAvailable does;
    ''' no remote host is contacted.
    ''' </summary>
    Private Function CheckForInternetConnection() As Boolean
        Return My.Computer.Network.IsAvailable
    End Function

    ''' <summary>
    ''' Each tick starts at most one scan; a tick that finds the previous scan still running is
    ''' skipped, not queued. The Else branch runs only if the timer ticks while MEnabled is False.
    ''' It greys the bars with ColorDisabled, where the Scan setter uses BackColor, and raises all
    ''' four events, including InternetConnectionChanged with its last value.
    ''' </summary>
    Private Sub Timer_Lan_Tick(sender As Object, e As EventArgs) Handles Timer_Lan.Tick
        If MEnabled Then
            If Me.BackgroundWorker_Lan.IsBusy = False Then
                Me.BackgroundWorker_Lan.RunWorkerAsync()
            End If
        Else
            Me.BackgroundWorker_Lan.Dispose()
            Panel1.BackColor = ColorDisabled
            Panel2.BackColor = ColorDisabled
            Panel3.BackColor = ColorDisabled
            Panel4.BackColor = ColorDisabled
            Panel5.BackColor = ColorDisabled
            PictureBox_NotConnected.Visible = False
            MLanName = "--"
            MStatut = "--"
            MLanAdaptater = "--"

            RaiseEvent LANChanged(MLanName)
            RaiseEvent StatutChanged(MStatut)
            RaiseEvent AdaptaterChanged(MLanAdaptater)
            RaiseEvent InternetConnectionChanged(MInternet_Connection)
        End If
    End Sub

    ''' <summary>
    ''' Decodes only the first SSIDLength bytes of the fixed SSID buffer as ASCII, so bytes above
    ''' 127 become '?'. The result is used both for display and for matching BSS entries to the
    ''' current connection.
    ''' </summary>
    Private Function GetStringForSSID(ByVal ssid As Wlan.Dot11Ssid) As String
        Return System.Text.Encoding.ASCII.GetString(ssid.SSID, 0, ssid.SSIDLength)
    End Function

    ''' <summary>
    ''' Calling MyBase.OnClick first keeps the control's Click event raised before anything else;
    ''' the info window then opens only while scanning and with EnableClickInfo on. FrmInfo is used
    ''' through its default instance: ShowDialog blocks until the user closes it, and after the
    ''' dispose the next click gets a fresh instance, so the values are set anew each time.
    ''' </summary>
    Protected Overrides Sub OnClick(e As EventArgs)
        MyBase.OnClick(e)

        If MEnabled Then
            If EnableClickInfo = True Then
                FrmInfo.BackColorHeading = BackColorHeading
                FrmInfo.ForeColorHeading = TextColorHeading
                FrmInfo.BackColorMain = BackColorMain
                FrmInfo.ColorEnteteSep = BackColorSeparator
                FrmInfo.SSID = MLanName
                FrmInfo.Statut = MStatut
                FrmInfo.Adaptater = MLanAdaptater
                FrmInfo.ShowDialog()
                FrmInfo.Close()
                FrmInfo.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The child panels and the picture box cover the control's surface and take the clicks
    ''' themselves; routing them to OnClick makes a click anywhere act like a click on the control.
    ''' </summary>
    Private Sub WLanCheck_Click(sender As Object, e As EventArgs) Handles PictureBox_NotConnected.Click, TableLayoutPanel1.Click, Panel5.Click, Panel4.Click, Panel3.Click, Panel2.Click, Panel1.Click
        OnClick(e)
    End Sub

    ''' <summary>
    ''' Runs after each scan and compares the fields the scan wrote with the Old_* copies. A steady
    ''' Wi-Fi level therefore raises no events and causes no relayout; only the animation below
    ''' repaints on every pass.
    ''' </summary>
    Private Sub BackgroundWorker_Lan_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker_Lan.RunWorkerCompleted
        ' Dispose does not stop a running scan; one that ends after Scan was turned off is dropped.
        If MEnabled = False Then Exit Sub

        If Old_Statut <> MStatut Then
            Old_Statut = MStatut
            RaiseEvent StatutChanged(MStatut)
        End If

        If Old_Adaptater <> MLanAdaptater Then
            Old_Adaptater = MLanAdaptater
            RaiseEvent AdaptaterChanged(MLanAdaptater)
        End If

        If Old_InternetConnection <> MInternet_Connection Then
            Old_InternetConnection = MInternet_Connection
            RaiseEvent InternetConnectionChanged(MInternet_Connection)
        End If

        ' Layout and bar colours are rebuilt, and LANChanged raised, when the level or the network
        ' name changes.
        If Old_Niveau <> Niveau OrElse Old_LanName <> MLanName Then
            RaiseEvent LANChanged(MLanName)
            Old_Niveau = Niveau
            Old_LanName = MLanName

            ' Default layout: bars two to five span 2 to 5 columns so they grow like a signal
            ' meter, and the picture sits small at column 3, row 3, over 2 by 2 cells. The -1 and
            ' -2 branches below undo this, giving each bar one column and stretching the picture
            ' over four columns and all five rows.
            TableLayoutPanel1.SetColumnSpan(Panel2, 2)
            TableLayoutPanel1.SetColumnSpan(Panel3, 3)
            TableLayoutPanel1.SetColumnSpan(Panel4, 4)
            TableLayoutPanel1.SetColumnSpan(Panel5, 5)
            TableLayoutPanel1.SetColumn(PictureBox_NotConnected, 3)
            TableLayoutPanel1.SetRow(PictureBox_NotConnected, 3)
            TableLayoutPanel1.SetColumnSpan(PictureBox_NotConnected, 2)
            TableLayoutPanel1.SetRowSpan(PictureBox_NotConnected, 2)


            ' Quality is split into five bands of 20, and each band lights one more bar from the
            ' left. Example: 55 falls in 41 to 60 and lights Panel1 to Panel3; 0 still lights
            ' Panel1, and 100 lights all five.
            If Niveau >= 0 AndAlso Niveau <= 20 Then
                Panel1.BackColor = ColorEnabled
                Panel2.BackColor = ColorDisabled
                Panel3.BackColor = ColorDisabled
                Panel4.BackColor = ColorDisabled
                Panel5.BackColor = ColorDisabled
                PictureBox_NotConnected.Image = ImageList_Statut.Images(0)
            ElseIf Niveau > 20 AndAlso Niveau <= 40 Then
                Panel1.BackColor = ColorEnabled
                Panel2.BackColor = ColorEnabled
                Panel3.BackColor = ColorDisabled
                Panel4.BackColor = ColorDisabled
                Panel5.BackColor = ColorDisabled
                PictureBox_NotConnected.Image = ImageList_Statut.Images(0)
            ElseIf Niveau > 40 AndAlso Niveau <= 60 Then
                Panel1.BackColor = ColorEnabled
                Panel2.BackColor = ColorEnabled
                Panel3.BackColor = ColorEnabled
                Panel4.BackColor = ColorDisabled
                Panel5.BackColor = ColorDisabled
                PictureBox_NotConnected.Image = ImageList_Statut.Images(0)
            ElseIf Niveau > 60 AndAlso Niveau <= 80 Then
                Panel1.BackColor = ColorEnabled
                Panel2.BackColor = ColorEnabled
                Panel3.BackColor = ColorEnabled
                Panel4.BackColor = ColorEnabled
                Panel5.BackColor = ColorDisabled
                PictureBox_NotConnected.Image = ImageList_Statut.Images(0)
            ElseIf Niveau > 80 AndAlso Niveau <= 100 Then
                Panel1.BackColor = ColorEnabled
                Panel2.BackColor = ColorEnabled
                Panel3.BackColor = ColorEnabled
                Panel4.BackColor = ColorEnabled
                Panel5.BackColor = ColorEnabled
                PictureBox_NotConnected.Image = ImageList_Statut.Images(0)
            ElseIf Niveau = -2 Then
                Panel1.BackColor = ColorDisabled
                Panel2.BackColor = ColorDisabled
                Panel3.BackColor = ColorDisabled
                Panel4.BackColor = ColorDisabled
                Panel5.BackColor = ColorDisabled

                TableLayoutPanel1.SetColumnSpan(Panel2, 1)
                TableLayoutPanel1.SetColumnSpan(Panel3, 1)
                TableLayoutPanel1.SetColumnSpan(Panel4, 1)
                TableLayoutPanel1.SetColumnSpan(Panel5, 1)
                TableLayoutPanel1.SetColumn(PictureBox_NotConnected, 1)
                TableLayoutPanel1.SetRow(PictureBox_NotConnected, 0)
                TableLayoutPanel1.SetColumnSpan(PictureBox_NotConnected, 4)
                TableLayoutPanel1.SetRowSpan(PictureBox_NotConnected, 5)

                PictureBox_NotConnected.Image = ImageList_Statut.Images(1)
                Pos_Ether = 0

            Else
                ' Any other level, in practice -1, is forced to -1 so the disconnected animation
                ' below picks it up. That animation repaints the bars in the same pass, leaving
                ' only Panel1 in ColorDisconnect.
                Niveau = -1
                Panel1.BackColor = ColorDisconnect
                Panel2.BackColor = ColorDisconnect
                Panel3.BackColor = ColorDisconnect
                Panel4.BackColor = ColorDisconnect
                Panel5.BackColor = ColorDisconnect

                TableLayoutPanel1.SetColumnSpan(Panel2, 1)
                TableLayoutPanel1.SetColumnSpan(Panel3, 1)
                TableLayoutPanel1.SetColumnSpan(Panel4, 1)
                TableLayoutPanel1.SetColumnSpan(Panel5, 1)
                TableLayoutPanel1.SetColumn(PictureBox_NotConnected, 1)
                TableLayoutPanel1.SetRow(PictureBox_NotConnected, 0)
                TableLayoutPanel1.SetColumnSpan(PictureBox_NotConnected, 4)
                TableLayoutPanel1.SetRowSpan(PictureBox_NotConnected, 5)

                PictureBox_NotConnected.Image = ImageList_Statut.Images(2)
                Pos_Ether = 0
            End If
        End If

        ' Runs on every completion, not only on change, so while wired one lit bar moves one step
        ' per scan. Pos_Ether 0 lights Panel1 and 1 lights Panel2, up to 4 lighting Panel5, then
        ' it returns to 0.
        If Niveau = -2 Then
            Select Case Pos_Ether
                Case 0 : Panel1.BackColor = ColorEnabled
                    Panel2.BackColor = ColorDisabled
                    Panel3.BackColor = ColorDisabled
                    Panel4.BackColor = ColorDisabled
                    Panel5.BackColor = ColorDisabled
                Case 1 : Panel1.BackColor = ColorDisabled
                    Panel2.BackColor = ColorEnabled
                    Panel3.BackColor = ColorDisabled
                    Panel4.BackColor = ColorDisabled
                    Panel5.BackColor = ColorDisabled
                Case 2 : Panel1.BackColor = ColorDisabled
                    Panel2.BackColor = ColorDisabled
                    Panel3.BackColor = ColorEnabled
                    Panel4.BackColor = ColorDisabled
                    Panel5.BackColor = ColorDisabled
                Case 3 : Panel1.BackColor = ColorDisabled
                    Panel2.BackColor = ColorDisabled
                    Panel3.BackColor = ColorDisabled
                    Panel4.BackColor = ColorEnabled
                    Panel5.BackColor = ColorDisabled
                Case 4 : Panel1.BackColor = ColorDisabled
                    Panel2.BackColor = ColorDisabled
                    Panel3.BackColor = ColorDisabled
                    Panel4.BackColor = ColorDisabled
                    Panel5.BackColor = ColorEnabled
            End Select

            Pos_Ether += 1
            If Pos_Ether > 4 Then
                Pos_Ether = 0
            End If
        End If

        ' Same moving bar for no connection, drawn in ColorDisconnect over ColorDisabled.
        ' Pos_Ether is shared with the wired animation, but each switch between the two states
        ' rebuilds the layout and resets it to 0.
        If Niveau = -1 Then
            Select Case Pos_Ether
                Case 0 : Panel1.BackColor = ColorDisconnect
                    Panel2.BackColor = ColorDisabled
                    Panel3.BackColor = ColorDisabled
                    Panel4.BackColor = ColorDisabled
                    Panel5.BackColor = ColorDisabled
                Case 1 : Panel1.BackColor = ColorDisabled
                    Panel2.BackColor = ColorDisconnect
                    Panel3.BackColor = ColorDisabled
                    Panel4.BackColor = ColorDisabled
                    Panel5.BackColor = ColorDisabled
                Case 2 : Panel1.BackColor = ColorDisabled
                    Panel2.BackColor = ColorDisabled
                    Panel3.BackColor = ColorDisconnect
                    Panel4.BackColor = ColorDisabled
                    Panel5.BackColor = ColorDisabled
                Case 3 : Panel1.BackColor = ColorDisabled
                    Panel2.BackColor = ColorDisabled
                    Panel3.BackColor = ColorDisabled
                    Panel4.BackColor = ColorDisconnect
                    Panel5.BackColor = ColorDisabled
                Case 4 : Panel1.BackColor = ColorDisabled
                    Panel2.BackColor = ColorDisabled
                    Panel3.BackColor = ColorDisabled
                    Panel4.BackColor = ColorDisabled
                    Panel5.BackColor = ColorDisconnect
            End Select

            Pos_Ether += 1
            If Pos_Ether > 4 Then
                Pos_Ether = 0
            End If
        End If

    End Sub

#End Region

End Class
