' Shows an SSID, a status and an adapter name passed in by the caller, with live download and
' upload speeds for that adapter. The caller sets the write-only properties before showing the
' form. HandleCreated then applies the colours and Load fills the labels. Load also picks the
' first adapter whose name contains the given text and starts monitoring it. A timer then polls
' that adapter's speeds, and monitoring stops when the form closes.
Imports Echevil
Imports Microsoft

Public Class FrmInfo
    Private adapters() As NetworkAdapter
    Private monitor As NetworkMonitor
    ''' <summary>
    ''' Holds -1 when no adapter matches. The timer is only enabled once a match is found, so Tick
    ''' never indexes with -1.
    ''' </summary>
    Dim Pos_Adaptateur As Integer = -1
    Dim MAdaptater As String = ""
    Dim MStatut As String = ""
    Dim MBackColorHeading As Color
    Dim MBackColorMain As Color
    Dim MForeColorHeading As Color
    Dim MColorEnteteSep As Color
    Dim MSSID As String = ""

    Public WriteOnly Property SSID As String
        Set(value As String)
            MSSID = value
        End Set
    End Property
    Public WriteOnly Property Adaptater As String
        Set(value As String)
            MAdaptater = value
        End Set
    End Property

    Public WriteOnly Property Statut As String
        Set(value As String)
            MStatut = value
        End Set
    End Property
    Public WriteOnly Property BackColorHeading As Color
        Set(value As Color)
            MBackColorHeading = value
        End Set
    End Property
    Public WriteOnly Property BackColorMain As Color
        Set(value As Color)
            MBackColorMain = value
        End Set
    End Property
    Public WriteOnly Property ForeColorHeading As Color
        Set(value As Color)
            MForeColorHeading = value
        End Set
    End Property
    Public WriteOnly Property ColorEnteteSep As Color
        Set(value As Color)
            MColorEnteteSep = value
        End Set
    End Property


    Private Sub PictureBox_Quitter_Click(sender As Object, e As EventArgs) Handles PictureBox_Quitter.Click
        monitor.StopMonitoring()
        Me.Close()
    End Sub

    ''' <summary>
    ''' However the form is closed, monitoring stops.
    ''' </summary>
    Private Sub FrmInfo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        monitor.StopMonitoring()
    End Sub

    Private Sub FrmInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label_SSID.Text = MSSID
        Label_Statut.Text = MStatut
        Label_Adaptater.Text = MAdaptater

        monitor = New NetworkMonitor()
        adapters = monitor.Adapters
        For i = 0 To adapters.Count - 1
            ' An empty MAdaptater is contained in every name, so the first adapter is chosen.
            If adapters(i).Name.Contains(MAdaptater) = True Then
                Label_Adaptater.Text = adapters(i).Name
                Pos_Adaptateur = i
                Exit For
            End If
        Next
        If Pos_Adaptateur <> -1 Then
            monitor.StopMonitoring()
            monitor.StartMonitoring(adapters(Pos_Adaptateur))
            Timer_Monitor.Enabled = True
        Else
            Label_Down.Text = "--"
            Label_Up.Text = "--"
            Timer_Monitor.Enabled = False
        End If

    End Sub


    Private Sub Timer_Monitor_Tick(sender As Object, e As EventArgs) Handles Timer_Monitor.Tick
        Dim ada As NetworkAdapter = adapters(Pos_Adaptateur)
        ' The space in the pattern is a literal group separator, so 1234.5 is shown as "1 234.50
        ' kbps".
        Label_Down.Text = Format(ada.DownloadSpeedKbps, "# ##0.00") & " kbps"
        Label_Up.Text = Format(ada.UploadSpeedKbps, "# ##0.00") & " kbps"
    End Sub

    ''' <summary>
    ''' Runs before Load, so the colour properties only take effect if they are set before the
    ''' form's handle exists.
    ''' </summary>
    Private Sub FrmInfo_HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated

        Panel4.BackColor = MBackColorHeading
        Panel1.BackColor = MBackColorHeading
        Panel2.BackColor = MBackColorHeading
        Panel6.BackColor = MBackColorHeading
        PictureBox_Quitter.BackColor = MBackColorHeading
        Label_Main_Titre.BackColor = MBackColorHeading
        Label_Main_Titre.ForeColor = MForeColorHeading

        Panel5.BackColor = MColorEnteteSep

        TableLayoutPanel_Main.BackColor = MBackColorMain
    End Sub
End Class
