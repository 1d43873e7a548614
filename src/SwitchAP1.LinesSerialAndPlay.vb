' Drives a routing matrix of eight inputs and eight outputs from this form. Clicks on the input
' and output buttons build routes in outr1 and outr2, and the device routines send these routes
' and show the confirmed ones on screen. Each device exchange follows one pattern: clear the reply
' buffer LL, write a command, then poll LL until a known reply arrives or TimeOutdelaytime
' milliseconds pass. While it polls, Application.DoEvents keeps the form responsive, and in this
' file only the DataReceived handler appends to LL. Runningcommand marks a poll in progress so the
' watchdog timer skips its tick, and the power command needs Check_Link, which Device_Link sets,
' before it sends.
Option Explicit On
Imports System.Threading
Imports System
Imports System.IO.Ports


Partial Public Class SwitchAP1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Puts the plain image back on all eight input buttons, which removes any green highlight.
    ''' Callers add the current highlights again afterwards through LineIn1xxx.
    ''' </summary>
    Public Sub LineInOffx()
        LineIN1.BackgroundImage = My.Resources.Resources.in1
        LineIN2.BackgroundImage = My.Resources.Resources.in2
        LineIN3.BackgroundImage = My.Resources.Resources.in3
        LineIN4.BackgroundImage = My.Resources.Resources.in4
        LineIN5.BackgroundImage = My.Resources.Resources.in5
        LineIN6.BackgroundImage = My.Resources.Resources.in6
        LineIN7.BackgroundImage = My.Resources.Resources.in7
        LineIN8.BackgroundImage = My.Resources.Resources.in8
    End Sub
    ''' <summary>
    ''' Puts the plain image back on all eight output buttons, the same way LineInOffx does for the
    ''' inputs.
    ''' </summary>
    Public Sub LineOutOffx()
        LineOut1.BackgroundImage = My.Resources.Resources.out1
        LineOut2.BackgroundImage = My.Resources.Resources.out2
        LineOut3.BackgroundImage = My.Resources.Resources.out3
        LineOut4.BackgroundImage = My.Resources.Resources.out4
        LineOut5.BackgroundImage = My.Resources.Resources.out5
        LineOut6.BackgroundImage = My.Resources.Resources.out6
        LineOut7.BackgroundImage = My.Resources.Resources.out7
        LineOut8.BackgroundImage = My.Resources.Resources.out8

    End Sub

    ''' <summary>
    ''' Key as Line: input LineInR was clicked. With an output selected it becomes that output's
    ''' pending route, which PLAY then sends; otherwise the input is selected and the line follows
    ''' the pointer from it.
    ''' </summary>
    Private Sub LineInAllx()
        ' Resets every input first, so that only the inputs chosen now are greened below.
        LineInOffx()
        If LineOutDel > 0 Then
            ' LineOutDel is the selected output, counted from 1. For example, with output 3
            ' selected and input 5 clicked, outr2(2) becomes 5. All selection state is then
            ' cleared, so the next click starts a new pair.
            outr2(LineOutDel - 1) = LineInR
            LineInR = 0
            LineOutR = 0
            LineR = 0
            LineOutOffx()
        Else
            LineOutR = 0
            ' LineR = 1 marks a line in progress that starts at (0, y of this input). The inputs
            ' sit at x 0 and the outputs at x 210.
            LineR = 1
            InOutStX = 0
            InOutStY = LineInY(LineInR - 1)
            LineIn1xxx()
        End If
        ' Refresh wipes everything drawn earlier through CreateGraphics, so the lines are drawn
        ' again after it. Lines drawn before the Refresh would be erased.
        g = PictureBox3.CreateGraphics
        PictureBox3.Refresh()
        LineRed()
        LineBlue()
    End Sub

    ''' <summary>
    ''' Key as Line: output LineOutR was clicked. In ALL mode it toggles that output in the ALL
    ''' layout. With an input selected the pair becomes a pending route; otherwise the output is
    ''' selected, or deselected when it was the selected one.
    ''' </summary>
    Private Sub LineOutAllx()
        ' In ALL mode a click toggles the output. If either array holds a value for it, both are
        ' set to 0; otherwise both take Finalimage. For example, output 4 with both values at 0
        ' gets Finalimage in outr1(3) and outr2(3), and a second click clears them. Selection
        ' state is left as it was.
        If ALLPress Then
            If outr1(LineOutR - 1) <> 0 Or outr2(LineOutR - 1) <> 0 Then
                outr1(LineOutR - 1) = 0
                outr2(LineOutR - 1) = 0
            Else
                outr1(LineOutR - 1) = Finalimage
                outr2(LineOutR - 1) = Finalimage
            End If
            PictureBox3.Refresh()
            LineRed()
            Exit Sub
        End If
        ' An input was already chosen, so the pair is stored as a pending route in outr2 and every
        ' selection, including LineOutDel, is cleared.
        If LineInR > 0 Then
            outr2(LineOutR - 1) = LineInR
            LineInR = 0
            LineOutR = 0
            LineR = 0
            LineOutDel = 0
        ElseIf LineOutDel = LineOutR Then
            LineOutR = 0
            LineR = 0
            LineOutDel = 0
        Else
            ' Any other output becomes the selection, and its line starts at x 210 in the output
            ' column.
            LineOutDel = LineOutR
            LineR = 1
            InOutStX = 210
            InOutStY = LineOutY(LineOutR - 1)
        End If
        LineInOffx()
        LineOutOffx()
        LineIn1xxx()
        g = PictureBox3.CreateGraphics
        PictureBox3.Refresh()
        LineRed()
        LineBlue()
    End Sub

    ''' <summary>
    ''' Greens the selected input and the inputs routed to the selected output.
    ''' </summary>
    Private Sub LineIn1xAll_MouseLeave()
        ' ImageList index n+7 holds the green image for button n. For example, input 1 uses index
        ' 8.
        If LineInR > 0 Then LineINAlls(LineInR - 1).BackgroundImage = InImageGreen.Images(LineInR + 7)
        If LineOutDel > 0 Then
            For Each n As Integer In New Integer() {outr1(LineOutDel - 1), outr2(LineOutDel - 1)}
                ' Only values 1 to 8 match a button. A value of 0 means no route and is skipped.
                If n >= 1 And n <= 8 Then LineINAlls(n - 1).BackgroundImage = InImageGreen.Images(n + 7)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Greens the clicked output and the selected output.
    ''' </summary>
    Private Sub LineOut1xAll_MouseLeave()
        If LineOutR > 0 Then LineOutAlls(LineOutR - 1).BackgroundImage = OutImageGreen.Images(LineOutR + 7)
        If LineOutDel > 0 Then LineOutAlls(LineOutDel - 1).BackgroundImage = OutImageGreen.Images(LineOutDel + 7)
    End Sub

    ''' <summary>
    ''' Puts back the green highlights of both columns over whatever images they show.
    ''' </summary>
    Private Sub LineIn1xxx()
        LineIn1xAll_MouseLeave()
        LineOut1xAll_MouseLeave()
    End Sub

    ''' <summary>
    ''' Entering the picture box redraws the routes. The selection line is added only when the PREV,
    ''' ALL and OFF modes are all off.
    ''' </summary>
    Private Sub PictureBox3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseEnter
        g = PictureBox3.CreateGraphics
        PictureBox3.Refresh()
        LineRed()
        If PREVPress = False And ALLPress = False And OFFPress = False Then
            LineBlue()
        End If
    End Sub

    Private Sub OKToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKToolStripMenuItem.Click
        ' The edit menu appears only when the typed text equals the fixed string. The box is
        ' cleared and hidden either way, so each attempt needs new typing.
        If TestText.Text = "EDIT_PASSWORD" Then
            EditMenu.Visible = True
        End If
        TestText.Text = ""
        OKToolStripMenuItem.Visible = False
        TestText.Visible = False
    End Sub
    ''' <summary>
    ''' Shows or hides the entry box and its OK item together. It always hides the edit menu, so the
    ''' menu has to be unlocked again.
    ''' </summary>
    Private Sub ToolR7_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        OKToolStripMenuItem.Visible = Not OKToolStripMenuItem.Visible
        TestText.Visible = Not TestText.Visible
        EditMenu.Visible = False
    End Sub

    ''' <summary>
    ''' SerialPort raises DataReceived on a secondary thread. Each chunk is appended to LL, so a
    ''' reply can arrive in pieces, and the pollers test the text built up so far. Senders clear LL
    ''' before writing so that old text cannot match a new command.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        Dim valL As String

        valL = SerialPort1.ReadExisting
        LL = LL & valL

        LL = LL

    End Sub


    ''' <summary>
    ''' Makes input 2 the pending route of every output: 4 outputs when By2x4 is checked, otherwise
    ''' 8. Committed routes in outr1 are cleared. It then calls MultiSWButton_Click, with Poweri set
    ''' to "ON" and MultiSWi to "OFF" beforehand.
    ''' </summary>
    Private Sub CrossPoint_In2_Continue()

        Poweri = "ON"
        MultiSWi = "OFF"

        If EditSwitch.By2x4.Checked = True Then
            For i = 0 To 3
                outr1(i) = 0
                outr2(i) = 2
            Next
        Else
            For i = 0 To 7
                outr1(i) = 0
                outr2(i) = 2
            Next
        End If
        MultiSWButton_Click(Me, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Works like CrossPoint_In2_Continue, but routes input 1 to every output.
    ''' </summary>
    Private Sub CrossPoint_In1_Continue()

        Poweri = "ON"
        MultiSWi = "OFF"

        If EditSwitch.By2x4.Checked = True Then
            For i = 0 To 3
                outr1(i) = 0
                outr2(i) = 1
            Next
        Else
            For i = 0 To 7
                outr1(i) = 0
                outr2(i) = 1
            Next
        End If
        MultiSWButton_Click(Me, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Switches to Panel_new with DeviceName set to "SB5688". The watchdog timer is stopped first,
    ''' so this hidden form sends no watchdog frames.
    ''' </summary>
    Private Sub KeyAsPanelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyAsPanelToolStripMenuItem.Click
        RightKeys_Enable()
        DeviceName = DeviceName

        DeviceName = "SB5688"
        tmrSBPD.Enabled = False
        Panel_new.Show()
        Me.Hide()

    End Sub
    Public Sub PassToMulyiButton()
    End Sub
    ''' <summary>
    ''' Switches to Panel_LCM as device "3877", after stopping the watchdog timer.
    ''' </summary>
    Private Sub KeyAs3877ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyAs3877ToolStripMenuItem.Click

        RightKeys_Enable()
        DeviceName = "3877"
        tmrSBPD.Enabled = False
        Panel_LCM.Show()
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Switches to Panel_LCM as device "1616", after stopping the watchdog timer.
    ''' </summary>
    Private Sub KeyAs16x16ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyAs16x16ToolStripMenuItem.Click
        RightKeys_Enable()
        DeviceName = "1616"
        tmrSBPD.Enabled = False
        Panel_LCM.Show()
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Switches to Panel_LCM as device "8807". Unlike the other items, it does not call
    ''' RightKeys_Enable.
    ''' </summary>
    Private Sub KeyAs8804ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyAs8804ToolStripMenuItem.Click

        DeviceName = "8807"
        tmrSBPD.Enabled = False
        Panel_LCM.Show()
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Sends "Link 01;" and waits for a reply that ends in "00;". The first space-separated word of
    ''' the reply becomes DeviceName; for example, "ABC 00;" gives "ABC". TimeOutdelaytime is set to
    ''' 3000 here, and the other pollers reuse whatever value it holds.
    ''' </summary>
    Public Sub Device_Link()
        Dim valRec(0) As Byte, valL As Boolean
        Dim SpliInfo() As String
        Dim Time As Integer
        Runningcommand = True
        ' Any error raised below jumps to Fix. Fix clears Runningcommand, closes the port, and
        ' sets outr1 to 0 for each output that still holds a pending route in outr2.
        On Error GoTo Fix
        COMPortON()

        valL = False
        LL = ""

        valRec(0) = Asc("A")

        Dim SendT As String = "Link 01;"
        If RunByInternet = False Then
            SerialPort1.Write(SendT)
        Else
            WskClient.SendData(SendT)
        End If

        TimeOutdelaytime = 3000

        Time = Environment.TickCount

        Do
            ' The pattern "*00;" matches only when the buffer ends in "00;", so a partial reply
            ' keeps the loop waiting.
            valL = LL Like "*00;"

            If valL = True Then
                SpliInfo = LL.Split(New [Char]() {" "c})
                DeviceName = SpliInfo(0)
                LL = ""
                Check_Link = True
                ' Both exits clear Runningcommand and leave the port open. Fix is reached only
                ' through a raised error.
                Runningcommand = False
                Exit Sub
            End If
            ' The difference between the two TickCount values is the elapsed time in milliseconds.
            ' On timeout Check_Link is set to False.
            If Environment.TickCount - Time >= TimeOutdelaytime Then
                LL = ""
                Check_Link = False
                Runningcommand = False
                Exit Sub
            End If

            Application.DoEvents()
        Loop
Fix:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
        For j = 0 To 7

            If outr2(j) > 0 Then
                outr1(j) = 0
            End If

        Next

    End Sub

    ''' <summary>
    ''' Toggles device power with a framed SBP command. A link is needed first: when Check_Link is
    ''' False, Device_Link is tried once, and the method returns if the link still fails.
    ''' </summary>
    Private Sub NewPotocole_SendPower()
        Dim valRec(0) As Byte, valL As Boolean
        Dim i As Integer
        Dim Time As Integer
        Dim Tcheck As Object, T As String
        On Error GoTo Fix
        Dim Need_Check_Power_Before_Setup As Boolean = False

        If Check_Link = False Then
            Device_Link()
            ' After a new link, a stored "ON" is treated as "OFF" further down, so the power-on
            ' frame is sent.
            Need_Check_Power_Before_Setup = True
        End If
        If Check_Link = False Then
            Exit Sub
        End If
        Runningcommand = True
        COMPortON()


        ' When FirstSwitchPower is set, the device is asked for its power status first. If it
        ' already reports ON, the button is shown as on and no frame is sent.
        If FirstSwitchPower = True Then
            Check_Power_Status()
            If PowerStaus = "ON" Then
                PowerButton.BackgroundImage = My.Resources.Resources.POWER_ON
                PowerStaus = "ON"
                Poweri = "ON"
                Application.DoEvents()
                Exit Sub
            End If
        End If
        If Need_Check_Power_Before_Setup = True And PowerStaus = "ON" Then
            PowerStaus = "OFF"
        End If
        Runningcommand = True
        LL = ""

        valL = False


        ' PowerStaus chooses the frame: "OFF" sends power-on and "ON" sends power-off. Any other
        ' value, such as "" after a status query that timed out, sends nothing.
        If PowerStaus = "OFF" Then

            Tcheck = 0

            T = "SBPSETPOWERON00S"


            ' The checksum is the sum of the ASCII codes of the first 15 characters, keeping the
            ' low byte. For "SBPSETPOWERON00" the sum is 1115, and 1115 And &HFF is 91. That byte
            ' is sent in place of the final "S".
            For i = 0 To 15 - 1
                Tcheck = Tcheck + Asc(T.Chars(i))
            Next
            valRec(0) = CByte(Tcheck And &HFF)

            ' The frame is written one character at a time, 1 ms apart. At i = 15 the checksum
            ' byte is sent instead of a character.
            For i = 0 To 16 - 1
                Thread.Sleep(1)

                If i = 15 Then
                    SerialPort1.Write(valRec, 0, 1)
                Else
                    SerialPort1.Write(CStr(T(i)))

                End If


            Next

            Time = Environment.TickCount

            Do

                ' An OK reply updates the button and both status fields. An NG reply or a timeout
                ' leaves them unchanged.
                valL = LL Like "SBPPOWERONOK*"

                If valL = True Then

                    PowerButton.BackgroundImage = My.Resources.Resources.POWER_ON
                    PowerStaus = "ON"
                    Poweri = "ON"

                    Application.DoEvents()
                    Exit Do
                End If
                valL = LL Like "SBPPOWERONNG*"

                If valL = True Then
                    Exit Do
                End If
                If Environment.TickCount - Time >= TimeOutdelaytime Then
                    Exit Do
                End If

                Application.DoEvents()
            Loop
        ElseIf PowerStaus = "ON" Then

            Tcheck = 0

            T = "SBPSETPOWEROFF0S"


            For i = 0 To 15 - 1
                Tcheck = Tcheck + Asc(T.Chars(i))
            Next
            valRec(0) = CByte(Tcheck And &HFF)

            For i = 0 To 16 - 1
                Thread.Sleep(1)

                If i = 15 Then
                    SerialPort1.Write(valRec, 0, 1)
                Else
                    SerialPort1.Write(CStr(T(i)))

                End If


            Next

            Time = Environment.TickCount

            Do

                valL = LL Like "SBPPOWEROFFOK*"

                If valL = True Then
                    PowerButton.BackgroundImage = My.Resources.Resources.POWER_OFF
                    PowerStaus = "OFF"
                    Poweri = "OFF"

                    Application.DoEvents()
                    Exit Do
                End If
                valL = LL Like "SBPPOWEROFFNG*"

                If valL = True Then
                    Exit Do
                End If
                If Environment.TickCount - Time >= TimeOutdelaytime Then
                    Exit Do
                End If
                Application.DoEvents()
            Loop
        End If
        Runningcommand = False

        Exit Sub
Fix:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub

    ''' <summary>
    ''' Asks "Power ?;" and accepts only the exact replies "Power 01;" or "Power 00;". PowerStaus is
    ''' cleared first, so after a timeout it stays "".
    ''' </summary>
    Private Sub Check_Power_Status()
        Dim valRec(0) As Byte, valL As Boolean
        Dim Time As Integer
        Dim Tcheck As Object, i As Integer, T As String
        Runningcommand = True
        On Error GoTo Fix
        COMPortON()
        valL = False
        PowerStaus = ""
        LL = ""
        Tcheck = 0
        Dim SendT As String = "Power ?;"
        If RunByInternet = False Then
            SerialPort1.Write(SendT)

        Else
            WskClient.SendData(SendT)
        End If

        Time = Environment.TickCount
        Do
            If LL = "Power 01;" Then
                PowerStaus = "ON"
                Exit Do

            End If
            If LL = "Power 00;" Then
                PowerStaus = "OFF"
                Exit Do

            End If

            If Environment.TickCount - Time >= TimeOutdelaytime Then

                Exit Do
            End If

            Application.DoEvents()
        Loop
        Runningcommand = False
        Exit Sub
Fix:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()

    End Sub

    ''' <summary>
    ''' Skips the tick while another routine is polling, because the watchdog clears and reads the
    ''' same LL buffer.
    ''' </summary>
    Private Sub tmrSBPD_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSBPD.Tick
        If Runningcommand = True Then Exit Sub

        RunWatchDog()

        ' A pending reconnect request is handled after the watchdog runs. The flag is cleared
        ' whatever the result.
        If ReconnectRequest = True Then
            Device_Link()
            ReconnectRequest = False
        End If


    End Sub
    ''' <summary>
    ''' Sends a watchdog frame: "SBPD00SB", then MachineType, then "0S", with the same checksum rule
    ''' as the power frames. The loops read T(0) to T(14), so MachineType needs at least five
    ''' characters; otherwise T.Chars raises and control jumps to Fix.
    ''' </summary>
    Private Sub RunWatchDog()
        Dim valRec(0) As Byte, valL As Boolean
        Dim Time As Integer
        Dim Tcheck As Object, i As Integer, T As String
        On Error GoTo Fix
        COMPortON()
        valL = False
        LL = ""
        Tcheck = 0
        T = "SBPD00SB" & MachineType & "0S"



        For i = 0 To 15 - 1
            Tcheck = Tcheck + Asc(T.Chars(i))
        Next
        valRec(0) = CByte(Tcheck And &HFF)

        For i = 0 To 16 - 1

            If i = 15 Then
                SerialPort1.Write(valRec, 0, 1)
            Else
                SerialPort1.Write(CStr(T(i)))

            End If

        Next
        Time = Environment.TickCount
        Do
            ' The reply is recognized only by its prefix, which includes MachineType.
            valL = LL Like "SBP00SB" & MachineType & "*"

            If valL = True Then
                WatchdogTimeoutTimes = 0
                Exit Do

            End If
            ' Only a timeout with an empty buffer counts as a miss. The first miss raises the
            ' counter to 1. The next miss stops the timer, shows power off, clears Check_Link and
            ' disables the buttons. A matched reply resets the count; a timeout with unrecognized
            ' text neither counts nor resets.
            If Environment.TickCount - Time >= TimeOutdelaytime Then
                If LL = "" Then
                    If WatchdogTimeoutTimes = 1 Then
                        tmrSBPD.Enabled = False

                        PowerButton.BackgroundImage = My.Resources.Resources.POWER_OFF
                        Check_Link = False
                        DisableNewPotocoleButtons()
                    Else
                        WatchdogTimeoutTimes = WatchdogTimeoutTimes + 1
                    End If
                End If

                Exit Do
            End If

            Application.DoEvents()
        Loop
        LL = ""
        valL = False

        Exit Sub
' Does the same cleanup as the Fix block in Device_Link, except that Runningcommand is not
' touched, because this method never sets it.
Fix:

        Application.DoEvents()
        COMPortOFF()
        For j = 0 To 7

            If outr2(j) > 0 Then
                outr1(j) = 0
            End If

        Next
    End Sub


    ''' <summary>
    ''' Reads back every route with "OutputAll ?;". Each output has a two-digit field, starting at
    ''' index 10. For example, output 3 is read with Substring(14, 2), and "05" becomes 5. The value
    ''' is copied to outr1, outr2 and prevtemp, so all three arrays agree.
    ''' </summary>
    Private Sub Panel_number_LED_Windows_check()

        Dim valRec(0) As Byte, valL As Boolean
        Dim Time As Integer
        Dim Tcheck As Object, T As String
        Runningcommand = True
        On Error GoTo Fix
        COMPortON()
        valL = False
        LL = ""
        Tcheck = 0

        Dim SendT As String = "OutputAll ?;"
        If RunByInternet = False Then
            SerialPort1.Write(SendT)
        Else
            WskClient.SendData(SendT)
        End If

        Time = Environment.TickCount
        Do
            valL = LL Like "OutputAll*;"


            If valL = True Then
                outr1(0) = CInt(Val(LL.Substring(10, 2)))
                outr2(0) = outr1(0)
                prevtemp(0) = outr1(0)

                outr1(1) = CInt(Val(LL.Substring(12, 2)))
                outr2(1) = outr1(1)
                prevtemp(1) = outr1(1)


                outr1(2) = CInt(Val(LL.Substring(14, 2)))
                outr2(2) = outr1(2)
                prevtemp(2) = outr1(2)

                outr1(3) = CInt(Val(LL.Substring(16, 2)))
                outr2(3) = outr1(3)
                prevtemp(3) = outr1(3)

                ' With fewer than eight destinations, only the first four fields are read, so a
                ' shorter reply does not raise an error.
                If DestnationNumber < 8 Then
                    Exit Do
                End If

                outr1(4) = CInt(Val(LL.Substring(18, 2)))
                outr2(4) = outr1(4)
                prevtemp(4) = outr1(4)
                outr1(5) = CInt(Val(LL.Substring(20, 2)))
                outr2(5) = outr1(5)
                prevtemp(5) = outr1(5)
                outr1(6) = CInt(Val(LL.Substring(22, 2)))
                outr2(6) = outr1(6)
                prevtemp(6) = outr1(6)
                outr1(7) = CInt(Val(LL.Substring(24, 2)))
                outr2(7) = outr1(7)
                prevtemp(7) = outr1(7)

                Exit Do
            End If
            If Environment.TickCount - Time >= TimeOutdelaytime Then
                Exit Do
            End If

            Application.DoEvents()
        Loop
        LL = ""
        valL = False

        ' Clears outputs from inBYoutXY(1) through index 7, also after a timeout, before the
        ' routes are redrawn from outr1.
        For i = EditSwitch.inBYoutXY(1) To 7
            outr1(i) = 0
            outr2(i) = 0
        Next

        Call Just_DrawOutr1()
        Runningcommand = False
        Exit Sub
Fix:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub
    ''' <summary>
    ''' Asks "Lock ?;" and matches the reply exactly. A timeout leaves the lock image as it was.
    ''' </summary>
    Private Sub Check_LOCK_Status()
        Dim valRec(0) As Byte, valL As Boolean
        Dim Time As Integer
        Dim Tcheck As Object, T As String
        Runningcommand = True
        On Error GoTo Fix
        COMPortON()
        valL = False
        LL = ""
        Tcheck = 0

        Dim SendT As String = "Lock ?;"
        If RunByInternet = False Then
            SerialPort1.Write(SendT)
        Else
            WskClient.SendData(SendT)
        End If


        Time = Environment.TickCount
        Do

            If LL = "Lock 01;" Then
                LockButton.BackgroundImage = My.Resources.Resources.LOCK_ON
                Exit Do
            End If
            If LL = "Lock 00;" Then
                LockButton.BackgroundImage = My.Resources.Resources.LOCK1

                Exit Do
            End If

            If Environment.TickCount - Time >= TimeOutdelaytime Then
                Exit Do
            End If

            Application.DoEvents()
        Loop
        LL = ""
        Runningcommand = False
        Exit Sub
Fix:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()

    End Sub

    ''' <summary>
    ''' LOCKPress chooses the lock-on or lock-off frame, which is built with the same checksum rule.
    ''' LOCKon changes only on an OK reply.
    ''' </summary>
    Private Sub NewPotocole_LOCK_ON_OFF()
        Dim valRec(0) As Byte, valL As Boolean
        Dim i As Integer
        Dim Time As Integer
        Dim Tcheck As Object, T As String
        Runningcommand = True
        On Error GoTo Fix
        COMPortON()
        valL = False
        LL = ""
        Tcheck = 0

        If LOCKPress = True Then
            T = "SBPSETLOCKON000S"
        Else
            T = "SBPSETLOCKOFF00S"
        End If


        For i = 0 To 15 - 1
            Tcheck = Tcheck + Asc(T.Chars(i))
        Next
        valRec(0) = CByte(Tcheck And &HFF)
        For i = 0 To 16 - 1
            Thread.Sleep(1)

            If i = 15 Then
                SerialPort1.Write(valRec, 0, 1)
            Else
                SerialPort1.Write(CStr(T(i)))

            End If


        Next
        Time = Environment.TickCount
        Do

            valL = LL Like "SBPLOCKONOK*"

            If valL = True Then

                LOCKon = True
                Exit Do
            End If
            valL = LL Like "SBPLOCKOFFOK*"

            If valL = True Then

                LOCKon = False
                Exit Do
            End If
            valL = LL Like "SBPLOCKONNG*"

            If valL = True Then

                Exit Do
            End If
            valL = LL Like "SBPLOCKOFFNG*"

            If valL = True Then

                Exit Do
            End If
            If Environment.TickCount - Time >= TimeOutdelaytime Then

                Exit Do
            End If


            Application.DoEvents()
        Loop
        LL = ""
        Runningcommand = False
        Exit Sub
Fix:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()

    End Sub
    ''' <summary>
    ''' Sends the route of the selected output. For example, with LineOutDel 3 and outr1(2) = 5 it
    ''' sends "Output03 05;". The fixed "0" assumes single-digit numbers.
    ''' </summary>
    Private Sub Single_Destnation_out()

        Dim valRec(0) As Byte, valL As Boolean
        Dim Time As Integer
        Dim Tcheck As Object, T As String
        Runningcommand = True
        On Error GoTo Fix
        COMPortON()
        valL = False
        LL = ""
        Tcheck = 0
        Dim SendT As String = "Output0" & LineOutDel & " 0" & outr1((LineOutDel - 1)) & ";"
        If RunByInternet = False Then
            SerialPort1.Write(SendT)
        Else
            WskClient.SendData(SendT)
        End If


        Time = Environment.TickCount
        Do

            ' A reply of DeviceName & " 00;" confirms the route. The blue line is drawn, the
            ' output's row of COut is reset to z324, the routed input's cell is set to z323, and
            ' the pending value in outr2 is cleared. A " 01;" reply or a timeout ends the wait
            ' without any of this.
            valL = LL Like DeviceName & " 00;"
            If valL = True Then
                g = PictureBox3.CreateGraphics
                g.DrawLine(Penblue, 0, LineInY(outr1(LineOutDel - 1) - 1), 210, LineOutY(LineOutDel - 1))
                g.Dispose()
                For j = 0 To 7
                    COut(LineOutDel - 1, j).Image = My.Resources.Resources.z324
                Next
                COut(LineOutDel - 1, outr1(LineOutDel - 1) - 1).Image = My.Resources.Resources.z323
                outr2(LineOutDel - 1) = 0

                Exit Do
            End If


            valL = LL Like DeviceName & " 01;"

            If valL = True Then
                Exit Do
            End If

            If Environment.TickCount - Time >= TimeOutdelaytime Then
                Exit Do
            End If

            Application.DoEvents()
        Loop
        LL = ""
        ToolB.BackgroundImage = My.Resources.Resources.BlackText
        Application.DoEvents()
        Runningcommand = False
        Exit Sub
Fix:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()

    End Sub
    ''' <summary>
    ''' Sends the route of each output in turn and waits for each reply, up to the timeout, before
    ''' sending the next. The 600 ms sleep runs once, before the first send.
    ''' </summary>
    Private Sub Play_out()
        Dim valRec(0) As Byte, valL As Boolean
        Dim Time As Integer
        Dim Tcheck As Object, T As String
        On Error GoTo Fix
        Runningcommand = True
        COMPortON()
        LineInOffx()
        LineOutOffx()
        valL = False
        LL = ""
        i = 0
        Thread.Sleep(600)
        For i = 0 To DestnationNumber - 1

            Tcheck = 0
            If outr1(i) = 0 Then

                ' Str puts a leading space before a positive number, and Trim removes it. For
                ' example, i = 2 sends "Output03 00;" to clear output 3.
                Dim SendT As String = "Output0" & Str((i + 1)).Trim & " 00;"
                If RunByInternet = False Then
                    SerialPort1.Write(SendT)
                Else
                    WskClient.SendData(SendT)
                End If

                Time = Environment.TickCount
                Do


                    ' Replies are compared here with =, so only a buffer that equals the whole
                    ' reply ends the wait early.
                    If LL = DeviceName & " 00;" Then Exit Do

                    If LL = DeviceName & " 01;" Then
                        Exit Do
                    End If

                    If Environment.TickCount - Time >= TimeOutdelaytime Then
                        Exit Do
                    End If

                    Application.DoEvents()
                Loop
                LL = ""
            Else
                Tcheck = 0
                Dim SendT As String = "Output0" & i + 1 & " 0" & outr1(i) & ";"
                If RunByInternet = False Then
                    SerialPort1.Write(SendT)
                Else
                    WskClient.SendData(SendT)
                End If


                Time = Environment.TickCount
                Do


                    ' On confirmation the screen is updated as in Single_Destnation_out, and KBC
                    ' is repainted.
                    If LL = DeviceName & " 00;" Then
                        ToolB.BackgroundImage = My.Resources.Resources.BlackText
                        Application.DoEvents()

                        g = PictureBox3.CreateGraphics
                        g.DrawLine(Penblue, 0, LineInY(outr1(i) - 1), 210, LineOutY(i))
                        For j = 0 To 7

                            COut(i, j).Image = My.Resources.Resources.z324
                        Next

                        COut(i, outr1(i) - 1).Image = My.Resources.Resources.z323

                        Application.DoEvents()
                        KBC.Refresh()
                        outr2(i) = 0
                        Exit Do
                    End If


                    If LL = DeviceName & " 01;" Then
                        Exit Do
                    End If

                    If Environment.TickCount - Time >= TimeOutdelaytime Then
                        Exit Do
                    End If

                    Application.DoEvents()
                Loop
                LL = ""
            End If

        Next

        ' After the last output, PLAY is shown as on, MultiSWi becomes "ON", the graph is redrawn,
        ' and the button is enabled again.
        ToolB.BackgroundImage = My.Resources.Resources.BlackText
        Application.DoEvents()
        MultiSWi = "ON"

        MultiSWButton.BackgroundImage = My.Resources.Resources.PLAY_ON
        Refresh_graph()
        Application.DoEvents()


        MultiSWButton.Enabled = True
        COMPortOFF()
        Runningcommand = False
        Exit Sub
Fix:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub


End Class
