''' <summary>
''' Drives the front-panel key layout against a simulated SB5688, and the main window hides while
''' the panel is shown. Destination and source keys route, and ALL, OFF, PREV, SAVE, CLOCK and EDID
''' change what PLAY or a key sends. The later tests share WithPanel's starting routes and check the
''' commands sent in corner cases and how the EDID profile steps.
''' </summary>
Public Class PanelTests
    <Fact>
    Public Sub FrontPanelKeysDriveTheSwitch()
        Ui.WithDevice("SB5688",
            Sub(device)
                For i = 0 To 7
                    device.Routes(i) = 1
                    ' Preset index 4 holds {8, 7, 6, 5, 4, 3, 2, 1}, which PREV then D5 recalls
                    ' below.
                    device.Presets(4, i) = 8 - i
                Next
                Dim main = Ui.PoweredWindow()
                main.KeyAsPanelToolStripMenuItem.PerformClick()
                Dim panel = SwitchAP.My.MyProject.Forms.Panel_new
                Assert.True(panel.Visible)
                Assert.False(main.Visible)
                Ui.AssertInside(panel, panel.b5688_btnD1, panel.b5688_btnD8, panel.b5688_btnS1, panel.b5688_btnS8, panel.b5688_btnALL, panel.b5688_btnOFF,
                                panel.b5688_btnPREV, panel.b5688_btnPLAY, panel.b5688_btnSAVE, panel.b5688_btnCLOCK, panel.b5688_btnEDID,
                                panel.PicStatus_5688, panel.PowerButton5688, panel.cmdBackPic_5688)
                Ui.Click(panel.b5688_btnD3)
                Ui.Click(panel.b5688_btnS2)
                ' D3 then S2 routes at once, before any PLAY.
                Assert.Equal(2, device.Routes(2))
                Ui.Click(panel.b5688_btnALL)
                Ui.Click(panel.b5688_btnS5)
                Ui.Click(panel.b5688_btnPLAY)
                Assert.Equal({5, 5, 5, 5, 5, 5, 5, 5}, device.Routes)
                Ui.Click(panel.b5688_btnOFF)
                Ui.Click(panel.b5688_btnD1)
                Ui.Click(panel.b5688_btnPLAY)
                Assert.Equal({0, 5, 5, 5, 5, 5, 5, 5}, device.Routes)
                Ui.Click(panel.b5688_btnSAVE)
                Ui.Click(panel.b5688_btnD2)
                ' Every entry of preset index 1 is checked here, and it must equal the routes live
                ' at SAVE, {0, 5, 5, 5, 5, 5, 5, 5}.
                Assert.Equal({0, 5, 5, 5, 5, 5, 5, 5}, Enumerable.Range(0, 8).Select(Function(i) device.Presets(1, i)))
                Ui.Click(panel.b5688_btnPREV)
                Ui.Click(panel.b5688_btnD5)
                Ui.Click(panel.b5688_btnPLAY)
                Assert.Equal({8, 7, 6, 5, 4, 3, 2, 1}, device.Routes)
                Ui.Click(panel.b5688_btnCLOCK)
                Assert.True(device.Locked)
                Ui.Click(panel.b5688_btnCLOCK)
                Assert.False(device.Locked)
                Ui.Click(panel.b5688_btnD4)
                Ui.Click(panel.b5688_btnS6)
                ' After the lock is toggled off, keys route again: output 4 (index 3) takes input
                ' 6.
                Assert.Equal(6, device.Routes(3))
                device.Edid = 7
                Ui.Click(panel.b5688_btnEDID)
                Assert.True(panel.EDIDPress)
                Ui.Click(panel.b5688_btnEDID)
                Ui.Click(panel.PicStatus_5688)
                ' Clicking the status picture is expected to query the lock state.
                Assert.Contains("Lock ?;", device.Commands)
                Ui.Click(panel.PowerButton5688)
                Assert.False(device.Power)
                Ui.Click(panel.cmdBackPic_5688)
                Assert.True(main.Visible)
            End Sub)
    End Sub

    ''' <summary>
    ''' Shared start: output 1 on input 3 and output 3 on input 2. The other outputs stay as the
    ''' simulated device begins, which the tests expect to be 0.
    ''' </summary>
    Private Shared Sub WithPanel(ByVal steps As Action(Of Global.Device.Switch, SwitchAP.Panel_new))
        Ui.WithDevice("SB5688",
            Sub(device)
                device.Routes(0) = 3
                device.Routes(2) = 2
                Ui.PoweredWindow().KeyAsPanelToolStripMenuItem.PerformClick()
                steps(device, SwitchAP.My.MyProject.Forms.Panel_new)
            End Sub)
    End Sub

    <Fact>
    Public Sub PlainPlaySendsTheRoutesReadAtLoad()
        WithPanel(
            Sub(device, panel)
                Ui.Click(panel.b5688_btnPLAY)
                Assert.Contains("Output01 03;", device.Commands)
                Assert.Contains("Output02 00;", device.Commands)
                ' PLAY alone resends the routes read at load, including an output at 00.
                Assert.Contains("Output03 02;", device.Commands)
            End Sub)
    End Sub

    <Fact>
    Public Sub PlayAfterOffWithEveryOutputOffSendsAllOff()
        WithPanel(
            Sub(device, panel)
                Ui.Click(panel.b5688_btnOFF)
                Ui.Click(panel.b5688_btnD1)
                Ui.Click(panel.b5688_btnD3)
                Ui.Click(panel.b5688_btnPLAY)
                ' With outputs 1 and 3 cleared, every output is off, so one OutputAll command is
                ' expected instead of eight.
                Assert.Contains("OutputAll 00;", device.Commands)
                Assert.Equal({0, 0, 0, 0, 0, 0, 0, 0}, device.Routes)
            End Sub)
    End Sub

    <Fact>
    Public Sub PlayAfterAllWithMixedSourcesSendsEachOutput()
        Ui.WithDevice("SB5688",
            Sub(device)
                For i = 0 To 7
                    ' 2 + i Mod 2 gives 2, 3, 2, 3, since Mod binds first. ALL with no source
                    ' chosen then keeps each output's input.
                    device.Routes(i) = 2 + i Mod 2
                Next
                Ui.PoweredWindow().KeyAsPanelToolStripMenuItem.PerformClick()
                Dim panel = SwitchAP.My.MyProject.Forms.Panel_new
                Ui.Click(panel.b5688_btnALL)
                Ui.Click(panel.b5688_btnPLAY)
                Assert.Equal({2, 3, 2, 3, 2, 3, 2, 3}, device.Routes)
            End Sub)
    End Sub

    <Fact>
    Public Sub EdidProfileStepsWrapAround()
        WithPanel(
            Sub(device, panel)
                device.Edid = 1
                Ui.Click(panel.b5688_btnEDID)
                ' The chosen profile sits in a private instance field, so it is read through
                ' reflection. Renaming Set5688EDID_CH breaks this test.
                Dim profile = GetType(SwitchAP.Panel_new).GetField("Set5688EDID_CH", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                Assert.Equal("01", profile.GetValue(panel))
                Ui.Click(panel.b5688_btnS1)
                Assert.Equal("0C", profile.GetValue(panel))
                Ui.Click(panel.b5688_btnS1)
                Assert.Equal("0B", profile.GetValue(panel))
                Ui.Click(panel.b5688_btnS2)
                Ui.Click(panel.b5688_btnS2)
                ' Profiles run from 01 to 0C in hex. From 01, S1 steps down and wraps to 0C, then
                ' goes to 0B. S2 steps up, so two presses go 0B, then 0C, then wrap to 01.
                Assert.Equal("01", profile.GetValue(panel))
            End Sub)
    End Sub
End Class
