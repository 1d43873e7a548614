''' <summary>
''' Connects the main window to a simulated SB5688 over the network. The tests check that searching
''' fills the found-device list and the setting boxes, and that switch commands then travel over
''' TCP. They also check that a submitted network setting reaches the device and shows again once
''' the list refills. Both tests close the Ethernet window before the device callback ends.
''' </summary>
Public Class EthernetTests
    <Fact>
    Public Sub SearchFillsTheBoxesAndConnectSendsOverTcp()
        Ui.WithDevice("SB5688",
            Sub(device)
                Dim main = Ui.MainWindow()
                Dim ethernet = Ui.Connect(main)
                ' Each found device is listed as its IP and then its MAC address, each in square
                ' brackets.
                Assert.Equal("[IP: 127.0.0.1]  [MAC Address: 00-0E-C6-12-34-56]", ethernet.clst_IPList.Items(0))
                Assert.Equal("9600", ethernet.BaudRateBox.Text)
                Assert.Equal("None", ethernet.ParityBox.Text)
                Assert.Equal("127.1.1.10", ethernet.txtStatiAddress.Text)
                Assert.Equal("Connected", ethernet.txtShow_Connect_Status.Text)
                Assert.Equal(ToolStripItemDisplayStyle.ImageAndText, main.EthernetToolStripMenuItem.DisplayStyle)
                main.PowerButton.PerformClick()
                Assert.Equal("SB5688", SwitchAP.Module1.DeviceName)
                Assert.True(device.Power)
                ethernet.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub SubmitSetsTheSwitchAndTheListRefills()
        Ui.WithDevice("SB5688",
            Sub(device)
                Dim ethernet = Ui.Connect(Ui.MainWindow())
                ethernet.txtStatiAddress.Text = "127.2.3.4"
                ethernet.txtStatic_Sub_Mask.Text = "255.255.0.0"
                ethernet.txtGateway.Text = "127.2.3.1"
                ethernet.DHCP_Server.Text = "Enable"
                ethernet.BaudRateBox.Text = "19200"
                ethernet.txtSubmit_set.PerformClick()
                ' The list is expected to refill only after the device replies, so the test pumps
                ' messages until an entry is back rather than reading it at once.
                Ui.PumpUntil(Function() ethernet.clst_IPList.Items.Count > 0)
                Assert.Equal(New Byte() {127, 2, 3, 4}, device.StaticIP)
                Assert.Equal(New Byte() {255, 255, 0, 0}, device.Mask)
                Assert.Equal(&H45, CInt(device.Dhcp))
                ethernet.clst_IPList.SelectedIndex = 0
                ethernet.clst_IPList.SetItemChecked(0, True)
                ' Checking the refilled entry reloads the boxes from the device, so they show the
                ' values submitted above.
                Assert.Equal("127.2.3.4", ethernet.txtStatiAddress.Text)
                Assert.Equal("127.2.3.1", ethernet.txtGateway.Text)
                Assert.Equal("19200", ethernet.BaudRateBox.Text)
                Assert.Equal("Enable", ethernet.DHCP_Server.Text)
                ethernet.txtStatiAddress.Text = "127.0.0.5"
                ethernet.txtStatic_Sub_Mask.Text = "255.0.0.0"
                ethernet.txtGateway.Text = "127.0.0.1"
                ethernet.txtSubmit_set.PerformClick()
                Ui.PumpUntil(Function() device.StaticIP(1) = 0)
                Assert.Equal(New Byte() {127, 0, 0, 5}, device.StaticIP)
                Assert.Equal(New Byte() {255, 0, 0, 0}, device.Mask)
                Assert.Equal(New Byte() {127, 0, 0, 1}, device.Gateway)
                ethernet.Close()
            End Sub)
    End Sub
End Class
