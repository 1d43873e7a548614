''' <summary>
''' Exercises the main window's routing controls on a simulated SB5688, one feature per test. Input
''' and output buttons are tried with PLAY, along with the crosspoint menu, power, status, lock,
''' ALL, OFF, preview, save, and naming a line by double-click. Throughout, outr2 holds a choice
''' that waits for PLAY, and outr1 holds the routes the window shows as live. Each test checks the
''' device, these arrays, or both.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Public Sub InputThenOutputThenPlayRoutes()
        Ui.WithDevice("SB5688",
            Sub(device)
                Dim main = Ui.PoweredWindow()
                Ui.Click(main.LineIN2)
                Ui.Click(main.LineOut3)
                Assert.Equal(2, main.outr2(2))
                main.MultiSWButton.PerformClick()
                Assert.Equal(2, device.Routes(2))
                Assert.Equal(2, main.outr1(2))
                ' PLAY moves the pending choice into outr1 and clears outr2 for that output.
                Assert.Equal(0, main.outr2(2))
            End Sub)
    End Sub

    <Fact>
    Public Sub OutputThenInputThenPlaySendsThatOutputOnly()
        Ui.WithDevice("SB5688",
            Sub(device)
                Dim main = Ui.PoweredWindow()
                Ui.Click(main.LineOut4)
                Ui.Click(main.LineIN6)
                ' Choosing the output first still fills the pending slot for index 3.
                Assert.Equal(6, main.outr2(3))
                Dim start As Integer = Environment.TickCount
                main.MultiSWButton.PerformClick()
                Assert.Equal(6, device.Routes(3))
                Assert.Equal(6, main.outr1(3))
                ' PLAY must finish on the device's reply. Taking 2000 ms or more means it waited
                ' out its timeout instead.
                Assert.True(Environment.TickCount - start < 2000, "PLAY waited out its timeout")
            End Sub)
    End Sub

    <Fact>
    Public Sub CrosspointRoutesAndClears()
        Ui.WithDevice("SB5688",
            Sub(device)
                Dim main = Ui.PoweredWindow()
                main.KBCMenu.PerformClick()
                main.i3o5.PerformClick()
                ' A crosspoint item routes at once. i3o5 sends input 3 to output 5 (index 4),
                ' leaves nothing pending, and clears the running-command flag.
                Assert.Equal(3, device.Routes(4))
                Assert.Equal(0, main.outr2(4))
                Assert.False(SwitchAP.Module1.Runningcommand)
                main.i3o5.PerformClick()
                ' Clicking the same crosspoint again clears that output.
                Assert.Equal(0, main.outr1(4))
                main.i2o1.PerformClick()
                Assert.Equal(2, device.Routes(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub PowerTogglesTheSwitch()
        Ui.WithDevice("SB5688",
            Sub(device)
                Dim main = Ui.PoweredWindow()
                Assert.True(device.Power)
                Assert.False(SwitchAP.Module1.Runningcommand)
                main.PowerButton.PerformClick()
                Assert.False(device.Power)
            End Sub)
    End Sub

    <Fact>
    Public Sub StatusReadsTheSwitchsRoutes()
        Ui.WithDevice("SB5688",
            Sub(device)
                device.Routes(0) = 4
                device.Routes(7) = 1
                Dim main = Ui.PoweredWindow()
                main.StatusButton.PerformClick()
                Assert.Equal(4, main.outr1(0))
                Assert.Equal(1, main.outr1(7))
            End Sub)
    End Sub

    <Fact>
    Public Sub LockTogglesTheSwitchLock()
        Ui.WithDevice("SB5688",
            Sub(device)
                Dim main = Ui.PoweredWindow()
                main.LockButton.PerformClick()
                Assert.True(device.Locked)
                main.KBCMenu.PerformClick()
                main.i2o7.PerformClick()
                ' While the switch is locked, the crosspoint click must change neither the device
                ' nor the window's live route.
                Assert.Equal(0, device.Routes(6))
                Assert.Equal(0, main.outr1(6))
                main.KBLMenu.PerformClick()
                main.LockButton.PerformClick()
                Assert.False(device.Locked)
                main.KBCMenu.PerformClick()
                main.i2o7.PerformClick()
                ' Once the switch is unlocked, the same click routes input 2 to output 7.
                Assert.Equal(2, device.Routes(6))
            End Sub)
    End Sub

    <Fact>
    Public Sub AllRoutesOneInputToEveryOutput()
        Ui.WithDevice("SB5688",
            Sub(device)
                Dim main = Ui.PoweredWindow()
                main.AllButton.PerformClick()
                Ui.Click(main.LineIN5)
                main.MultiSWButton.PerformClick()
                Assert.Equal({5, 5, 5, 5, 5, 5, 5, 5}, device.Routes)
            End Sub)
    End Sub

    <Fact>
    Public Sub OffTurnsOutputsOff()
        Ui.WithDevice("SB5688",
            Sub(device)
                For i = 0 To 7
                    device.Routes(i) = 3
                Next
                Dim main = Ui.PoweredWindow()
                main.StatusButton.PerformClick()
                main.OffButton.PerformClick()
                Ui.Click(main.LineOut2)
                main.MultiSWButton.PerformClick()
                ' OFF then LineOut2 clears only output 2. The other seven keep the input 3 that
                ' Status read.
                Assert.Equal({3, 0, 3, 3, 3, 3, 3, 3}, device.Routes)
                Ui.Click(main.LineOut2)
                Ui.Click(main.LineIN5)
                main.MultiSWButton.PerformClick()
                main.OffButton.PerformClick()
                main.OffButton.PerformClick()
                ' OFF pressed twice leaves outr1 showing output 2 on input 5, and its ninth entry
                ' stays 0.
                Assert.Equal({3, 5, 3, 3, 3, 3, 3, 3, 0}, main.outr1)
            End Sub)
    End Sub

    <Fact>
    Public Sub PreviewShowsAPresetAndPlayRecallsIt()
        Ui.WithDevice("SB5688",
            Sub(device)
                For i = 0 To 7
                    device.Presets(9, i) = i + 1
                Next
                Dim main = Ui.PoweredWindow()
                main.PREVButton.PerformClick()
                Ui.Click(main.LineIN2)
                ' In preview, LineIN2 shows preset index 9 in outr1. Only the PLAY below applies
                ' it to the device.
                Assert.Equal({1, 2, 3, 4, 5, 6, 7, 8, 0}, main.outr1)
                main.MultiSWButton.PerformClick()
                Assert.Equal({1, 2, 3, 4, 5, 6, 7, 8}, device.Routes)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveStoresThePreset()
        Ui.WithDevice("SB5688",
            Sub(device)
                device.Routes(1) = 7
                Dim main = Ui.PoweredWindow()
                main.SAVEButton.PerformClick()
                Ui.Click(main.LineOut1)
                main.MultiSWButton.PerformClick()
                ' SAVE, then LineOut1, then PLAY stores the live routes into preset index 0, so
                ' its second entry is the 7 set on output 2.
                Assert.Equal(7, device.Presets(0, 1))
            End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickNamesALine()
        Ui.Run(Ui.Settings,
            Sub()
                Dim main = Ui.MainWindow()
                Dim naming = SwitchAP.My.MyProject.Forms.InOutName
                Ui.DoubleClick(main.LineIN6)
                Assert.True(naming.Visible)
                naming.Button5.PerformClick()
                naming.NameText.Text = "Blu-ray"
                naming.OKButton29.PerformClick()
                Assert.Equal("Blu-ray", main.LineIN6.Text)
                ' Button5 in the naming dialog is expected to set LineIN6's image index to 5.
                ' InImageX is read at index 5 for LineIN6.
                Assert.Equal(5, main.InImageX(5))
                Assert.True(main.Enabled)
                Ui.DoubleClick(main.LineOut2)
                naming.NameText.Text = "Projector"
                naming.CancelButton30.PerformClick()
                ' Cancel leaves the output's name empty.
                Assert.Equal("", main.LineOut2.Text)
            End Sub)
    End Sub
End Class
