Imports System.Reflection
Imports System.Threading

<Assembly: Apartment(ApartmentState.STA)>

''' <summary>
''' Drives the forms as a user would: pumps their messages, clicks a control, reads its children.
''' </summary>
Module Ui

    Public Function WaitFor(Condition As Func(Of Boolean), Optional Seconds As Double = 5) As Boolean
        Dim Until As Date = Date.Now.AddSeconds(Seconds)
        Do Until Condition()
            If Date.Now > Until Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return True
    End Function

    Public Sub Pump(Seconds As Double)
        WaitFor(Function() False, Seconds)
    End Sub

    Public Sub Click(Target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {EventArgs.Empty})
    End Sub

    Public Function Child(Parent As Control, Name As String) As Control
        Return Parent.Controls.Find(Name, True)(0)
    End Function

    ''' <summary>
    ''' Once Seconds have passed inside whatever modal loop runs then, hands the open FrmInfo, if
    ''' any, to Inspect, or Nothing. Disposing the timer returned calls it off.
    ''' </summary>
    Public Function WhenDialogOpen(Inspect As Action(Of Form), Optional Seconds As Double = 0.5) As IDisposable
        Dim Later As New Windows.Forms.Timer With {.Interval = CInt(Seconds * 1000)}
        AddHandler Later.Tick, Sub()
                                   Later.Dispose()
                                   Inspect(Application.OpenForms.OfType(Of FrmInfo).FirstOrDefault())
                               End Sub
        Later.Start()
        Return Later
    End Function

End Module
