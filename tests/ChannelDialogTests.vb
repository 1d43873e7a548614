''' <summary>
''' Opens the HDBaseT channel dialog on a simulated SB5680. It expects the main window to stay
''' disabled while the dialog is open, and the confirm button to write the toggled set and re-enable
''' the window. Cancel, tried through the LRN button's dialog, must write nothing.
''' </summary>
Public Class ChannelDialogTests
    <Fact>
    Public Sub DialogReadsTogglesWritesAndCancelLeaves()
        Ui.WithDevice("SB5680",
            Sub(device)
                device.Channels("HDBaseT")(2) = True
                Dim main = Ui.PoweredWindow()
                main.HDBaseT_Button.PerformClick()
                Dim dialog = SwitchAP.My.MyProject.Forms.frmHDBaseT
                Assert.False(main.Enabled)
                Ui.Click(dialog.btn_Base05)
                dialog.btn_HDBASET.PerformClick()
                ' Index 2 was on beforehand and btn_Base05 turns index 4 on, so both are set.
                Assert.Equal({False, False, True, False, True, False, False, False}, device.Channels("HDBaseT"))
                Assert.True(main.Enabled)
                main.LRNButton.PerformClick()
                dialog = SwitchAP.My.MyProject.Forms.frmHDBaseT
                Ui.Click(dialog.btn_Base01)
                dialog.btn_HDBASET_Cancel.PerformClick()
                Assert.False(device.Channels("LRNM2")(0))
                Assert.True(main.Enabled)
            End Sub)
    End Sub
End Class
