Imports System.IO

''' <summary>
''' A LanConnection on a shown form, scanning the Wi-Fi state that each test writes to the file
''' named by WLAN_STATE_FILE; "lo" stands for the Wi-Fi interface.
''' </summary>
<TestFixture>
Public Class LanConnectionTests
    Private StateFile As String
    Private Host As Form
    Private Lan As LanConnection
    ''' <summary>
    ''' Each raised event as "EventName: value", in the order raised.
    ''' </summary>
    Private Events As List(Of String)

    <SetUp>
    Public Sub Open()
        StateFile = Path.GetTempFileName()
        ' The variable is set before the control is made, because New WlanClient throws while it
        ' is unset. GetTempFileName leaves the file empty, which means no Wi-Fi interface until a
        ' test writes it.
        Environment.SetEnvironmentVariable("WLAN_STATE_FILE", StateFile)
        Events = New List(Of String)
        Lan = New LanConnection()
        AddHandler Lan.LANChanged, Sub(Value) Events.Add("LANChanged: " & Value)
        AddHandler Lan.StatutChanged, Sub(Value) Events.Add("StatutChanged: " & Value)
        AddHandler Lan.AdaptaterChanged, Sub(Value) Events.Add("AdaptaterChanged: " & Value)
        AddHandler Lan.InternetConnectionChanged, Sub(Value) Events.Add("InternetConnectionChanged: " & Value)
        Host = New Form()
        Host.Controls.Add(Lan)
        Host.Show()
    End Sub

    <TearDown>
    Public Sub Close()
        ' Disposing the form also disposes its child controls, including any control a test added
        ' to it.
        Host.Dispose()
        File.Delete(StateFile)
    End Sub

    ''' <summary>
    ''' Each argument is one "interface;state;ssid;quality" line; with no arguments the file is
    ''' empty.
    ''' </summary>
    Private Sub WiFi(ParamArray Lines() As String)
        File.WriteAllLines(StateFile, Lines)
    End Sub

    Private Function Bars() As Color()
        Return Enumerable.Range(1, 5).Select(Function(i) Child(Lan, "Panel" & i).BackColor).ToArray()
    End Function

    ''' <summary>
    ''' Returns a condition rather than a result, so WaitFor evaluates the bars again at each poll.
    ''' </summary>
    Private Function Lit(Colours() As Color) As Func(Of Boolean)
        Return Function() Bars().SequenceEqual(Colours)
    End Function

    ''' <summary>
    ''' The bar, 1 to 5, that alone has the colour On while the others are ColorDisabled; else 0.
    ''' </summary>
    Private Function OnlyBar([On] As Color) As Integer
        Dim Colours() As Color = Bars()
        ' Example: colours {D, X, D, D, D}, with D as ColorDisabled and On as X, give 2. Two bars
        ' in X, or any bar in a third colour, give 0.
        If Colours.Count(Function(c) c = [On]) <> 1 OrElse Colours.Count(Function(c) c = Lan.ColorDisabled) <> 4 Then Return 0
        Return Array.IndexOf(Colours, [On]) + 1
    End Function

    Private Function Cell(Name As String) As String
        ' Returns "column,row,columnSpan,rowSpan", so "3,3,2,2" is column 3, row 3, spanning 2 by
        ' 2.
        Dim Table As TableLayoutPanel = Child(Lan, "TableLayoutPanel1")
        Dim Item As Control = Child(Lan, Name)
        Return String.Join(",", Table.GetColumn(Item), Table.GetRow(Item), Table.GetColumnSpan(Item), Table.GetRowSpan(Item))
    End Function

    <Test>
    Public Sub WiFiConnectedLightsBarsByQualityAndRaisesEachChangeOnce()
        Dim Y As Color = Lan.ColorEnabled, N As Color = Lan.ColorDisabled
        ' The three-field line sets the current connection and the four-field line adds a BSS
        ' entry; quality 55 is expected to light three of the five bars.
        WiFi("lo;Connected;HomeNet", "lo;Connected;HomeNet;55")
        Lan.Scan = True

        Assert.That(WaitFor(Lit({Y, Y, Y, N, N})))
        Assert.That(Child(Lan, "PictureBox_NotConnected").Visible)
        Assert.That(Cell("PictureBox_NotConnected"), [Is].EqualTo("3,3,2,2"))
        Assert.That({Lan.LanName, Lan.LanAdaptater, Lan.Statut}, [Is].EqualTo({"HomeNet", "lo", "Connected"}))
        Assert.That(Lan.InternetConnection)
        ' The extra pumping lets further scans run, so the exact list shows that scans with an
        ' unchanged state raise no event.
        Pump(2.5)
        Assert.That(Events, [Is].EqualTo({"StatutChanged: Connected", "AdaptaterChanged: lo", "InternetConnectionChanged: True", "LANChanged: HomeNet"}))
    End Sub

    <Test>
    Public Sub ConnectedNetworkDecidesFromTheFirstReadingAndBandsIncludeTheirBounds()
        Dim Y As Color = Lan.ColorEnabled, N As Color = Lan.ColorDisabled
        ' The bars are expected to follow the HomeNet entry's quality of 0 and not Other's 90, and
        ' even quality 0 lights one bar.
        WiFi("lo;Connected;HomeNet", "lo;Connected;HomeNet;0", "lo;Connected;Other;90")
        Lan.Scan = True
        Assert.That(WaitFor(Lit({Y, N, N, N, N})))
        Assert.That(Lan.LanName, [Is].EqualTo("HomeNet"))

        ' 21 lights two bars and 20 lights one, so 20 still belongs to the lowest band.
        WiFi("lo;Connected;HomeNet", "lo;Connected;HomeNet;21")
        Assert.That(WaitFor(Lit({Y, Y, N, N, N})))
        WiFi("lo;Connected;HomeNet", "lo;Connected;HomeNet;20")
        Assert.That(WaitFor(Lit({Y, N, N, N, N})))
    End Sub

    <Test>
    Public Sub WiredOnlyStepsOneBarUpEachScanAndWraps()
        ' With no Wi-Fi interface, the control is expected to show a wired connection.
        WiFi()
        Lan.Scan = True
        Assert.That(WaitFor(Function() OnlyBar(Lan.ColorEnabled) = 1))
        Assert.That({Lan.LanName, Lan.LanAdaptater, Lan.Statut}, [Is].EqualTo({"Lan Connection...", "Ethernet", "Connected"}))
        ' In the wired layout Panel5 sits at 0,0, and the picture spans columns 1 to 4 over all
        ' five rows.
        Assert.That(Cell("Panel5"), [Is].EqualTo("0,0,1,1"))
        Assert.That(Cell("PictureBox_NotConnected"), [Is].EqualTo("1,0,4,5"))

        ' The lit bar is expected to move on to the next one within 3 seconds at each step,
        ' wrapping from 5 back to 1.
        For Each NextBar As Integer In {2, 3, 4, 5, 1}
            Assert.That(WaitFor(Function() OnlyBar(Lan.ColorEnabled) = NextBar, 3), "bar " & NextBar)
        Next

        ' Without the WLAN service a control is still made and falls back to the wired state.
        Environment.SetEnvironmentVariable("WLAN_STATE_FILE", Nothing)
        ' This control is made after the variable is cleared; adding it to Host lets Close dispose
        ' it.
        Dim NoService As New LanConnection()
        Host.Controls.Add(NoService)
        NoService.Scan = True
        Assert.That(WaitFor(Function() NoService.LanName = "Lan Connection..."))
    End Sub

    <Test, Category("NoNetwork")>
    Public Sub NoNetworkStepsADisconnectBarAndKeepsTheWiFiState()
        ' Needs a machine where MyComputer.Network.IsAvailable is False, meaning no interface
        ' other than loopback or tunnel is up; hence the NoNetwork category.
        WiFi("lo;Disconnected")
        Lan.Scan = True
        Assert.That(WaitFor(Function() OnlyBar(Lan.ColorDisconnect) = 1))
        Assert.That(WaitFor(Function() OnlyBar(Lan.ColorDisconnect) = 2, 3))
        Assert.That({Lan.LanName, Lan.Statut}, [Is].EqualTo({"--", "Disconnected"}))
        Assert.That(Lan.InternetConnection, [Is].False)
        Assert.That(Events, Does.Contain("StatutChanged: Disconnected"))
    End Sub

    <Test>
    Public Sub ScanOffBlanksTheControlOnceAndStopsScanningTillTurnedOnAgain()
        Dim Y As Color = Lan.ColorEnabled, N As Color = Lan.ColorDisabled
        WiFi("lo;Connected;HomeNet", "lo;Connected;HomeNet;55")
        Lan.Scan = True
        Assert.That(WaitFor(Function() Events.Contains("LANChanged: HomeNet")))
        Events.Clear()

        ' The control is expected to blank at once, with no pumping: the bars take its BackColor,
        ' the texts read "--" and the picture is hidden.
        Lan.Scan = False
        Assert.That(Bars(), Has.All.EqualTo(Lan.BackColor))
        Assert.That({Lan.LanName, Lan.Statut, Lan.LanAdaptater}, Has.All.EqualTo("--"))
        Assert.That(Child(Lan, "PictureBox_NotConnected").Visible, [Is].False)
        Pump(2)
        ' Each blanking event is raised once; InternetConnectionChanged is not among them.
        Assert.That(Events, [Is].EqualTo({"LANChanged: --", "StatutChanged: --", "AdaptaterChanged: --"}))

        Events.Clear()
        Lan.Scan = True
        Assert.That(WaitFor(Lit({Y, Y, Y, N, N})))
        ' After scanning resumes, InternetConnectionChanged is absent, as its value was not
        ' changed by turning Scan off.
        Assert.That(Events, [Is].EqualTo({"StatutChanged: Connected", "AdaptaterChanged: lo", "LANChanged: HomeNet"}))
    End Sub

    <Test>
    Public Sub ClickOpensDetailsOnlyWhileScanningWithClickInfo()
        Dim Opened As New List(Of String)
        Dim Look As Action(Of Form) =
            Sub(Dialog)
                ' Nothing means no dialog was open, so nothing is recorded.
                If Dialog Is Nothing Then Return
                Opened.Add(String.Join("|", Child(Dialog, "Label_SSID").Text, Child(Dialog, "Label_Statut").Text,
                    Child(Dialog, "Label_Adaptater").Text, Child(Dialog, "Label_Main_Titre").BackColor.Name,
                    Child(Dialog, "Label_Main_Titre").ForeColor.Name, Child(Dialog, "TableLayoutPanel_Main").BackColor.Name,
                    Child(Dialog, "Panel5").BackColor.Name))
                Dialog.Close()
            End Sub
        Lan.BackColorHeading = Color.Navy
        Lan.TextColorHeading = Color.Yellow
        Lan.BackColorMain = Color.Azure
        Lan.BackColorSeparator = Color.Red
        WiFi("lo;Connected;HomeNet", "lo;Connected;HomeNet;55")

        ' The click comes before Scan is on, and the assert below expects it to open nothing.
        WhenDialogOpen(Look)
        Click(Child(Lan, "Panel1"))
        Pump(0.7)

        Lan.Scan = True
        Assert.That(WaitFor(Function() Events.Contains("LANChanged: HomeNet")))
        Lan.EnableClickInfo = False
        WhenDialogOpen(Look)
        Click(Child(Lan, "Panel1"))
        Pump(0.7)
        Assert.That(Opened, [Is].Empty)

        Lan.EnableClickInfo = True
        WhenDialogOpen(Look)
        ' There is no Pump here. The timer fires inside whatever modal loop the click starts, so
        ' Opened is already filled when Click returns.
        Click(Child(Lan, "PictureBox_NotConnected"))
        ' The colour names show the heading, main and separator colour properties reaching the
        ' dialog's title label, main table and Panel5.
        Assert.That(Opened, [Is].EqualTo({"HomeNet|Connected|lo|Navy|Yellow|Azure|Red"}))
    End Sub

End Class
