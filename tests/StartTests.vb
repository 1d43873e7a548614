''' <summary>
''' Starts the main window from a COMset.sw whose keys differ from the defaults and checks each one
''' lands: the 4x2 matrix, two outputs, input one's DVD label and 19200 baud.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowTakesComsetKeys()
        Ui.Run("COMport=1,Matrix=4x2,BaudRate=19200,DataBits=8,Parity=None,StopBits=1,Handshake=None,InTextX0=DVD,",
            Sub()
                Dim main = Ui.MainWindow()
                Assert.Equal({4, 2, 0}, SwitchAP.My.MyProject.Forms.EditSwitch.inBYoutXY)
                Assert.Equal(2, main.DestnationNumber)
                Assert.Equal("DVD", main.LineIN1.Text)
                Assert.False(main.LineOut3.Visible)
                Assert.Equal(19200, main.SerialPort1.BaudRate)
            End Sub)
    End Sub
End Class
