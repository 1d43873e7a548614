Imports System.IO

''' <summary>
''' Each test drives the real forms through Ui.Run, which starts in a fresh folder holding the given
''' COMset.sw and afterward disposes the default forms and resets Module1's public globals, so tests
''' share no state.
''' </summary>
Public Class SettingsTests
    <Fact>
    Public Sub ComPortThatCannotOpenLeavesItClosed()
        Ui.Run(Ui.Settings,
            Sub()
                Dim main = Ui.MainWindow()
                ' COM2 is expected to become both the marked item and SerialPort1's name even
                ' though the port stays closed.
                main.COM2Menu.PerformClick()
                Assert.Equal(ToolStripItemDisplayStyle.ImageAndText, main.COM2Menu.DisplayStyle)
                Assert.Equal(ToolStripItemDisplayStyle.Text, main.COM1Menu.DisplayStyle)
                Assert.Equal("COM2", main.SerialPort1.PortName)
                Assert.False(main.SerialPort1.IsOpen)
                ' Choosing Ethernet here is expected to put the mark back on COM1 and leave
                ' RunByInternet False.
                main.EthernetToolStripMenuItem.PerformClick()
                Assert.Equal(ToolStripItemDisplayStyle.ImageAndText, main.COM1Menu.DisplayStyle)
                Assert.False(SwitchAP.Module1.RunByInternet)
            End Sub)
    End Sub

    <Fact>
    Public Sub SerialSettingsApplyCancelRestoreAndKeep()
        Ui.Run(Ui.Settings,
            Sub()
                Dim main = Ui.MainWindow()
                Dim serial = SwitchAP.My.MyProject.Forms.COMset
                main.COMSetMenu.PerformClick()
                serial.BaudRateBox.Text = "19200"
                serial.ParityBox.Text = "Odd"
                serial.StopBitsBox.Text = "1.5"
                ' OK copies the three edited boxes onto SerialPort1 and gives the main window back
                ' its Enabled state.
                serial.OK_Button.PerformClick()
                Assert.Equal(19200, main.SerialPort1.BaudRate)
                Assert.Equal(IO.Ports.Parity.Odd, main.SerialPort1.Parity)
                Assert.Equal(IO.Ports.StopBits.OnePointFive, main.SerialPort1.StopBits)
                Assert.True(main.Enabled)
                main.COMSetMenu.PerformClick()
                serial.BaudRateBox.Text = "4800"
                ' Cancel discards the 4800 typed since the dialog opened, so the box shows the
                ' applied 19200 again.
                serial.Cancel_Button.PerformClick()
                Assert.Equal("19200", serial.BaudRateBox.Text)
                main.COMSetMenu.PerformClick()
                ' The expected 9600 and Parity None match the Settings text Ui.Run writes to
                ' COMsetNew.sw, not the 19200 just applied.
                serial.Button1.PerformClick()
                Assert.Equal(9600, main.SerialPort1.BaudRate)
                Assert.Equal(IO.Ports.Parity.None, main.SerialPort1.Parity)
                serial.Close()
                ' The relative path resolves in Run's temporary folder because the working
                ' directory is switched there.
                Assert.Contains("BaudRate=9600,", File.ReadAllText("COMset.sw"))
            End Sub)
    End Sub

    <Fact>
    Public Sub MatrixSizeShowsItsLinesAndCancelRestores()
        Ui.Run(Ui.Settings,
            Sub()
                Dim main = Ui.MainWindow()
                Dim size = SwitchAP.My.MyProject.Forms.EditSwitch
                main.EditSwitchMenu.PerformClick()
                ' A 4x2 matrix has four inputs and two outputs, so output lines from 3 on, input
                ' lines from 5 on and crosspoints such as i1o3 are expected hidden.
                size.By4x2.Checked = True
                size.OKButton.PerformClick()
                Assert.Equal(2, main.DestnationNumber)
                Assert.False(main.LineOut3.Visible)
                Assert.False(main.LineIN5.Visible)
                Assert.False(main.i1o3.Visible)
                main.EditSwitchMenu.PerformClick()
                size.By8x8.Checked = True
                size.By2x2.Checked = True
                ' Cancel after two changes returns to the size last confirmed, 4x2, not to the 8x8
                ' start or either later choice.
                size.CancelB.PerformClick()
                Assert.True(size.By4x2.Checked)
                Assert.Equal({4, 2, 0}, size.inBYoutXY)
                main.EditSwitchMenu.PerformClick()
                size.By2x4.Checked = True
                size.OKButton.PerformClick()
                main.EditSwitchMenu.PerformClick()
                size.By2x40.Checked = True
                size.CancelB.PerformClick()
                Assert.True(size.By2x4.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackAndNewResets()
        Dim file As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".mtx")
        Ui.Run(Ui.Settings,
            Sub()
                Dim main = Ui.MainWindow()
                ' Clicking input 2 and then output 7 routes one to the other; outr2 is zero-based
                ' by output, so outr2(6) holds 2.
                Ui.Click(main.LineIN2)
                Ui.Click(main.LineOut7)
                main.LineIN4.Text = "Camera"
                main.InImageX(3) = 9
                ' The answer is armed before the menu click because the click blocks in the modal
                ' dialog until the timer presses its Save button.
                Ui.AnswerFileDialog(main.SaveFileDialog1, file)
                main.SaveFileMenu.PerformClick()
                ' New clears the route and the label first, so the later assertions only pass if
                ' the file is read back.
                main.NewFileMenu.PerformClick()
                Assert.Equal(0, main.outr2(6))
                Assert.Equal("", main.LineIN4.Text)
                Ui.AnswerFileDialog(main.OpenFileDialog1, file)
                main.LoadFileMenu.PerformClick()
                Assert.Equal(2, main.outr2(6))
                Assert.Equal("Camera", main.LineIN4.Text)
                Assert.Equal(9, main.InImageX(3))
                ' PreviewPrintController renders pages to images instead of a printer, so Print
                ' only checks that drawing the loaded matrix does not throw.
                main.PrintDocument1.PrintController = New Drawing.Printing.PreviewPrintController()
                main.PrintDocument1.Print()
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutGivesTheMainWindowBack()
        Ui.Run(Ui.Settings,
            Sub()
                Dim main = Ui.MainWindow()
                main.AboutMenu.PerformClick()
                Dim about = SwitchAP.My.MyProject.Forms.AboutBox
                Assert.True(about.Visible)
                Assert.False(main.Enabled)
                about.OKButton.PerformClick()
                Assert.False(about.Visible)
                Assert.True(main.Enabled)
            End Sub)
    End Sub
End Class
