''' <summary>The rules the main window's jobs rest on: how it reads the switch's replies, and
''' which way PLAY goes.</summary>
Public Class MainWindowRuleTests
    ''' <summary>
    ''' A 4x4 matrix setting, so the window should read and show only four outputs and accept only
    ''' four inputs.
    ''' </summary>
    Private Const FourByFour As String = "COMport=1,Matrix=4x4,BaudRate=9600,DataBits=8,Parity=None,StopBits=1,Handshake=None,"

    Private Shared Sub WithPoweredWindow(ByVal comset As String, ByVal steps As Action(Of Global.Device.Switch, SwitchAP.SwitchAP1))
        Ui.WithDevice("SB5688", Sub(device) steps(device, Ui.PoweredWindow()), comset)
    End Sub

    <Fact>
    Public Sub StatusReadsOnlyTheOutputsTheSwitchHas()
        WithPoweredWindow(FourByFour,
            Sub(device, main)
                For i = 0 To 7
                    device.Routes(i) = 3
                Next
                device.Locked = False
                main.StatusButton.PerformClick()
                ' The device holds input 3 on all eight outputs, but only the first four are read.
                ' outr1 has nine entries, and the rest stay 0.
                Assert.Equal({3, 3, 3, 3, 0, 0, 0, 0, 0}, main.outr1)
            End Sub)
    End Sub

    <Fact>
    Public Sub PreviewSkipsInputsTheSwitchLacksAndClearsEmptyOutputs()
        WithPoweredWindow(FourByFour,
            Sub(device, main)
                device.Routes(0) = 1
                device.Routes(2) = 2
                main.StatusButton.PerformClick()
                device.Presets(3, 0) = 6
                device.Presets(3, 1) = 4
                device.Presets(3, 2) = 0
                device.Presets(3, 4) = 2
                main.PREVButton.PerformClick()
                Ui.Click(main.LineOut4)
                ' LineOut4 in preview shows preset index 3, which holds 6, 4, 0 and, at index 4,
                ' 2. Input 6 exceeds the four inputs, so output 1 keeps its live 1. Output 2 shows
                ' 4, and the 0 clears output 3's live 2. Output 5 lies beyond the matrix, so it
                ' shows 0.
                Assert.Equal({1, 4, 0, 0, 0, 0, 0, 0, 0}, main.outr1)
            End Sub)
    End Sub

    <Fact>
    Public Sub PlayWithNothingChosenInPreviewSendsNothing()
        WithPoweredWindow(Ui.Settings,
            Sub(device, main)
                device.Routes(0) = 2
                main.PREVButton.PerformClick()
                main.MultiSWButton.PerformClick()
                Assert.Equal(2, device.Routes(0))
                ' Besides leaving the route alone, the button must come back enabled.
                Assert.True(main.MultiSWButton.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub PlayAfterAllWithAnOutputLeftOutSendsEachOutput()
        WithPoweredWindow(Ui.Settings,
            Sub(device, main)
                main.AllButton.PerformClick()
                Ui.Click(main.LineIN4)
                Ui.Click(main.LineOut3)
                main.MultiSWButton.PerformClick()
                ' LineOut3 is clicked after ALL to take output 3 out, so it stays at 0 while the
                ' rest take input 4.
                Assert.Equal({4, 4, 0, 4, 4, 4, 4, 4}, device.Routes)
            End Sub)
    End Sub

    <Fact>
    Public Sub PlayAfterOffWithEveryOutputClearedTurnsAllOff()
        WithPoweredWindow(Ui.Settings,
            Sub(device, main)
                For i = 0 To 7
                    device.Routes(i) = 6
                Next
                main.StatusButton.PerformClick()
                main.OffButton.PerformClick()
                main.AllButton.PerformClick()
                main.MultiSWButton.PerformClick()
                ' ALL after OFF selects every output to clear, so PLAY turns all eight off.
                Assert.Equal({0, 0, 0, 0, 0, 0, 0, 0}, device.Routes)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClickingTheSelectedOutputAgainDeselectsIt()
        WithPoweredWindow(Ui.Settings,
            Sub(device, main)
                Ui.Click(main.LineOut5)
                Assert.Equal(5, main.LineOutDel)
                Ui.Click(main.LineOut5)
                Assert.Equal(0, main.LineOutDel)
                Ui.Click(main.LineIN1)
                ' Once the output is deselected, picking an input queues nothing for output 5
                ' (index 4).
                Assert.Equal(0, main.outr2(4))
            End Sub)
    End Sub

    <Fact>
    Public Sub CrosspointClickBeforeLinkingLeavesNoCommandRunning()
        Ui.Run(Ui.Settings,
            Sub()
                Dim main = Ui.MainWindow()
                main.KBCMenu.PerformClick()
                main.i3o5.PerformClick()
                ' A crosspoint clicked before any link must not leave the running-command flag
                ' set.
                Assert.False(SwitchAP.Module1.Runningcommand)
            End Sub)
    End Sub
End Class
