' Opens a window holding a LanConnection that scans, and writes each of its events to standard
' output as "EventName: value".
Module Program

    Sub Main()
        Dim Window As New Form With {.Text = "WlanCheck"}
        Dim Lan As New LanConnection With {.Dock = DockStyle.Fill}
        AddHandler Lan.LANChanged, Sub(Value) Console.WriteLine("LANChanged: " & Value)
        AddHandler Lan.StatutChanged, Sub(Value) Console.WriteLine("StatutChanged: " & Value)
        AddHandler Lan.AdaptaterChanged, Sub(Value) Console.WriteLine("AdaptaterChanged: " & Value)
        AddHandler Lan.InternetConnectionChanged, Sub(Value) Console.WriteLine("InternetConnectionChanged: " & Value)
        Window.Controls.Add(Lan)
        Lan.Scan = True
        Application.Run(Window)
    End Sub

End Module
