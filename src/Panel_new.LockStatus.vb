' Asks a device whether it is locked and shows the answer on the lock button, and swaps hover
' images on two picture controls. The check sends a query over the serial port or the socket,
' depending on RunByInternet. It then polls the shared reply string LL, which this code never
' fills itself, until it reads an on or off reply or the timeout passes. Runningcommand stays True
' while the query is running.
Partial Public Class Panel_new
    Inherits System.Windows.Forms.Form

    Public Sub Check_LOCK_Status_5688()
        Dim data00(0) As Byte
        Dim i As Object, Rimecount As Integer
        Dim str As String
        Dim delay As Boolean
        Runningcommand = True
        On Error GoTo ErrHandler
        COMPortON()
        delay = False
        ' LL is cleared before sending so an old reply cannot end the loop early.
        LL = ""
        i = 0
        str = "Lock ?;"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write("Lock ?;")
        Else
            SwitchAP1.WskClient.SendData("Lock ?;")
        End If
        ' TickCount counts milliseconds. With TimeOutdelaytime at 2000, the loop gives up two
        ' seconds after sending and leaves the lock flags unchanged.
        Rimecount = Environment.TickCount
        Do While 1
            If LL = DeviceName & " 01;" Then
                LOCKPress = True : LOCKon = True
                b5688_btnCLOCK.Image = My.Resources.b5688_7KEY_BL
                Exit Do
            End If
            If LL = DeviceName & " 00;" Then
                LOCKPress = False : LOCKon = False
                b5688_btnCLOCK.Image = My.Resources.b5688_7KEY_WH
                Exit Do
            End If
            If Environment.TickCount - Rimecount >= TimeOutdelaytime Then
                Exit Do
            End If
            ' DoEvents lets queued events run, so LL can change while this loop is waiting.
            System.Windows.Forms.Application.DoEvents()
        Loop
        LL = ""
        Runningcommand = False
        Exit Sub
' On an error the port is closed, and LL is not cleared on this path.
ErrHandler:
        Runningcommand = False
        System.Windows.Forms.Application.DoEvents()
        COMPortOFF()
    End Sub
    Private Sub PicStatus_5688_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicStatus_5688.MouseEnter
        PicStatus_5688.Image = My.Resources.b5688_STATUS_RED
    End Sub
    Private Sub PicStatus_5688_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicStatus_5688.MouseLeave
        PicStatus_5688.Image = My.Resources.b5688_STATUS_GRAY
    End Sub
    Private Sub cmdBackPic_5688_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBackPic_5688.MouseEnter
        cmdBackPic_5688.Image = My.Resources.b5688_back_red
    End Sub
    Private Sub cmdBackPic_5688_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBackPic_5688.MouseLeave
        cmdBackPic_5688.Image = My.Resources.b5688_back_white
    End Sub
End Class
