''' <summary>
''' Drives the LCM keypad panel, opened from the main window's menu, against a simulated SB5688.
''' Destination keys D1 to D8 pick outputs and source keys S1 to S8 pick inputs. ALL, OFF, PREV,
''' SAVE, LOCK and EDID change what PLAY sends. The long test walks through every key in turn. The
''' shorter ones share WithPanel's starting routes and read the commands PLAY sent from
''' device.Commands.
''' </summary>
Public Class LcmPanelTests
    <Fact>
    Public Sub LcmPanelKeysDriveTheSwitchAndItsEdid()
        Ui.WithDevice("SB5688",
            Sub(device)
                For i = 0 To 7
                    device.Routes(i) = 1
                    ' Preset index 4 holds 8 - i, that is {8, 7, 6, 5, 4, 3, 2, 1}, which PREV
                    ' then D5 recalls further down.
                    device.Presets(4, i) = 8 - i
                Next
                ' Starting at profile 3 lets the EDID step below be checked: S1 steps it down by
                ' one, so PLAY leaves 2.
                device.Edid = 3
                Dim main = Ui.PoweredWindow()
                main.KeyAs3877ToolStripMenuItem.PerformClick()
                Dim panel = SwitchAP.My.MyProject.Forms.Panel_LCM
                Assert.True(panel.Visible)
                Ui.AssertInside(panel, panel.b5688LCM_btnD1, panel.b5688LCM_btnD8, panel.b5688LCM_btnS1, panel.b5688LCM_btnS8, panel.b5688LCM_btnALL,
                                panel.b5688LCM_btnOFF, panel.b5688LCM_btnPREV, panel.b5688LCM_btnPLAY, panel.b5688LCM_btnSAVE, panel.b5688LCM_btnLOCK,
                                panel.b5688LCM_btnEDID, panel.PicStatus_5688, panel.PowerButtonLCM5688, panel.cmdBackPic_5688)
                Ui.Click(panel.b5688LCM_btnD3)
                Ui.Click(panel.b5688LCM_btnS2)
                ' A destination then a source routes at once, without PLAY: output 3 (index 2)
                ' takes input 2.
                Assert.Equal(2, device.Routes(2))
                Ui.Click(panel.b5688LCM_btnALL)
                Ui.Click(panel.b5688LCM_btnS5)
                Ui.Click(panel.b5688LCM_btnPLAY)
                Assert.Equal({5, 5, 5, 5, 5, 5, 5, 5}, device.Routes)
                Ui.Click(panel.b5688LCM_btnOFF)
                Ui.Click(panel.b5688LCM_btnD1)
                Ui.Click(panel.b5688LCM_btnPLAY)
                ' OFF then D1 clears only output 1 and keeps the others on input 5.
                Assert.Equal({0, 5, 5, 5, 5, 5, 5, 5}, device.Routes)
                Ui.Click(panel.b5688LCM_btnSAVE)
                Ui.Click(panel.b5688LCM_btnD2)
                ' SAVE then D2 stores the live routes into preset index 1, so its second entry
                ' holds input 5.
                Assert.Equal(5, device.Presets(1, 1))
                Ui.Click(panel.b5688LCM_btnPREV)
                Ui.Click(panel.b5688LCM_btnD5)
                Ui.Click(panel.b5688LCM_btnPLAY)
                Assert.Equal({8, 7, 6, 5, 4, 3, 2, 1}, device.Routes)
                Ui.Click(panel.b5688LCM_btnLOCK)
                Assert.True(device.Locked)
                Ui.Click(panel.b5688LCM_btnLOCK)
                Assert.False(device.Locked)
                Ui.Click(panel.b5688LCM_btnEDID)
                Assert.False(panel.b5688LCM_UW01.Visible)
                Ui.Click(panel.b5688LCM_btnS1)
                Ui.Click(panel.b5688LCM_btnPLAY)
                Assert.Equal(2, device.Edid)
                Ui.Click(panel.b5688LCM_btnEDID)
                Ui.Click(panel.b5688LCM_btnD4)
                Ui.Click(panel.b5688LCM_btnS1)
                Ui.Click(panel.b5688LCM_btnS3)
                Ui.Click(panel.b5688LCM_btnPLAY)
                ' With an output chosen, EDID mode learns instead. D4, then S1 and S3, are
                ' expected to record "0103", the two sources as two-digit numbers.
                Assert.Equal("0103", device.Learned(4))
                Ui.Click(panel.PowerButtonLCM5688)
                Assert.False(device.Power)
                Ui.Click(panel.cmdBackPic_5688)
                Assert.True(main.Visible)
            End Sub)
    End Sub

    ''' <summary>
    ''' Shared start: output 1 on input 3 and output 3 on input 2. The other outputs stay as the
    ''' simulated device begins, which the tests below expect to be 0.
    ''' </summary>
    Private Shared Sub WithPanel(ByVal steps As Action(Of Global.Device.Switch, SwitchAP.Panel_LCM))
        Ui.WithDevice("SB5688",
            Sub(device)
                device.Routes(0) = 3
                device.Routes(2) = 2
                Ui.PoweredWindow().KeyAs3877ToolStripMenuItem.PerformClick()
                steps(device, SwitchAP.My.MyProject.Forms.Panel_LCM)
            End Sub)
    End Sub

    <Fact>
    Public Sub PlainPlaySendsTheRoutesReadAtLoad()
        WithPanel(
            Sub(device, panel)
                Ui.Click(panel.b5688LCM_btnPLAY)
                ' With no key pressed before it, PLAY resends every route read when the panel
                ' loaded, each as the output and the input in two digits.
                Assert.Contains("Output01 03;", device.Commands)
                Assert.Contains("Output02 00;", device.Commands)
                Assert.Contains("Output03 02;", device.Commands)
            End Sub)
    End Sub

    <Fact>
    Public Sub PlayAfterOffWithEveryOutputOffSendsAllOff()
        WithPanel(
            Sub(device, panel)
                Ui.Click(panel.b5688LCM_btnOFF)
                Ui.Click(panel.b5688LCM_btnD1)
                Ui.Click(panel.b5688LCM_btnD3)
                Ui.Click(panel.b5688LCM_btnPLAY)
                ' Clearing outputs 1 and 3 leaves every output off, which is sent as the single
                ' OutputAll command rather than one command per output.
                Assert.Contains("OutputAll 00;", device.Commands)
                Assert.Equal({0, 0, 0, 0, 0, 0, 0, 0}, device.Routes)
            End Sub)
    End Sub

    <Fact>
    Public Sub PlayAfterAllWithMixedSourcesSendsEachOutput()
        Ui.WithDevice("SB5688",
            Sub(device)
                For i = 0 To 7
                    ' Mod binds tighter than +, so the routes alternate 2, 3, 2, 3. ALL with no
                    ' source chosen must then keep each output's own input.
                    device.Routes(i) = 2 + i Mod 2
                Next
                Ui.PoweredWindow().KeyAs3877ToolStripMenuItem.PerformClick()
                Dim panel = SwitchAP.My.MyProject.Forms.Panel_LCM
                Ui.Click(panel.b5688LCM_btnALL)
                Ui.Click(panel.b5688LCM_btnPLAY)
                Assert.Equal({2, 3, 2, 3, 2, 3, 2, 3}, device.Routes)
            End Sub)
    End Sub

    <Fact>
    Public Sub LearningWithNoSourceChosenSendsNothing()
        WithPanel(
            Sub(device, panel)
                Ui.Click(panel.b5688LCM_btnEDID)
                Ui.Click(panel.b5688LCM_btnD2)
                Ui.Click(panel.b5688LCM_btnPLAY)
                ' PLAY with no source chosen must leave EDID mode and send no Learn or EDID
                ' command.
                Assert.False(panel.EDIDPress)
                Assert.DoesNotContain(device.Commands, Function(c) c.StartsWith("Learn") OrElse c.StartsWith("EDID0"))
            End Sub)
    End Sub
End Class
