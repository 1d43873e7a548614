' Runs the power, board-status, play, save, connection-handshake and reset actions of a crosspoint
' switch form, plus menu handlers that choose the serial port, the key layout and the setup files.
' Each device action calls COMPortON, clears LL, writes a command one character at a time, and
' then polls LL until an expected pattern appears or a time limit passes. Every exit path ends
' with COMPortOFF. Routing state is kept in the shared arrays outr1, outr2, prevtemp and prev, and
' in string flags such as Poweri, PowerStaus and MultiSWi that the button handlers read to pick a
' branch. Panel_Connect_front must set Check_Link before MultiSWButton_Click will act.
Partial Public Class SwitchAP1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles power according to Poweri. When Poweri is "OFF" it sends "Power 01;", and when it is
    ''' "ON" it sends "Power 00;". The command goes to SerialPort1 or, when RunByInternet is set, to
    ''' WskClient. The method then polls LL every 400 ms for up to 3 seconds. Any runtime error
    ''' jumps to L1, which forces both power flags to "OFF" and re-enables PowerButton.
    ''' </summary>
    Sub SendPower() 'Send Command of Power ON/OFF
        Dim AckMatch As Boolean
        Dim Power_Send_Check As Integer
        Dim Power_Onoff As String

        On Error GoTo L1

        Call COMPortON()
        LL = ""

        If Poweri = "OFF" Then
            Power_Onoff = "Power 01" & ";"
            If RunByInternet = False Then
                SerialPort1.Write(Power_Onoff)
            Else
                WskClient.SendData(Power_Onoff)
            End If
            Power_Send_Check = Environment.TickCount
Loop_Power_ON:
            Threading.Thread.Sleep(400)
            ' A reply ending in "00;" counts as an acknowledgement, and when switching on, so does
            ' any reply exactly 34 characters long. A reply equal to DeviceName followed by " 01;"
            ' keeps the flags at the state the code was leaving.
            AckMatch = LL Like "*00;"
            If AckMatch = True Or LL.Length = 34 Then
                PowerStaus = "ON"
                Poweri = "ON"
            ElseIf LL = DeviceName & " 01;" Then
                PowerStaus = "OFF"
                Poweri = "OFF"
            ElseIf Environment.TickCount - Power_Send_Check < 3000 Then
                Application.DoEvents()
                GoTo Loop_Power_ON
            Else
                ' On a switch-on timeout only the button image changes, and Poweri and PowerStaus
                ' stay "OFF".
                PowerButton.BackgroundImage = My.Resources.POWER_OFF
            End If
        ElseIf Poweri = "ON" Then
            Power_Onoff = "Power 00" & ";"
            If RunByInternet = False Then
                SerialPort1.Write(Power_Onoff)
            Else
                WskClient.SendData(Power_Onoff)
            End If
            Power_Send_Check = Environment.TickCount
Loop_Power_OFF:
            Threading.Thread.Sleep(400)
            AckMatch = LL Like "*00;"
            If AckMatch = True Then
                PowerStaus = "OFF"
                Poweri = "OFF"
            ElseIf LL = DeviceName & " 01;" Then
                PowerStaus = "ON"
                Poweri = "ON"
            ElseIf Environment.TickCount - Power_Send_Check < 3000 Then
                Application.DoEvents()
                GoTo Loop_Power_OFF
            Else
                ' A switch-off timeout forces both flags to "OFF" even though no acknowledgement
                ' arrived.
                PowerButton.BackgroundImage = My.Resources.POWER_OFF
                PowerStaus = "OFF"
                Poweri = "OFF"
            End If
        End If
        Call COMPortOFF()
        ' Exit Sub keeps the normal path from running the L1 error reset.
        Exit Sub
L1:
        Call COMPortOFF()
        Poweri = "OFF"
        PowerStaus = "OFF"
        PowerButton.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads the input on each output from the device into outr1, outr2 and prevtemp, then draws it
    ''' with Just_DrawOutr1.
    ''' </summary>
    Sub CheckBoardStatus() 'Check All Outputs Connection's
        Dim CheckXend, N As Integer
        Dim TotleCommand As String
        Dim Test1() As String

        On Error GoTo L0

        Call COMPortON()
        LL = ""
        ' The eight characters of "SBASKSTA" are written one at a time with 5 ms gaps.
        TotleCommand = "SBASKSTA"
        For CheckXend = 0 To 7
            System.Threading.Thread.Sleep(5)
            SerialPort1.Write(TotleCommand(CheckXend))
        Next CheckXend
        ' Call_SBASKSTA stays True only while this method waits for the reply. The normal path and
        ' the L0 path both clear it.
        Call_SBASKSTA = True
        CheckXend = Environment.TickCount
Loop1:
        Threading.Thread.Sleep(400)
        ' The length is converted to text and compared with a number, so in effect the reply must
        ' be longer than 110 characters before it is parsed.
        If LL <> "" And LL.Length.ToString > 110 Then
            Call_SBASKSTA = False
            ' After splitting on "S", fields 4 to 11 each hold one output, and the character at
            ' index 8 of a field is its input number. For example, a "3" there in field 4 sets
            ' outr1(0), outr2(0) and prevtemp(0) to 3.
            Test1 = LL.Split("S")
            For i = 0 To 7
                outr1(i) = Val(Test1(i + 4).Substring(8, 1).ToString)
                outr2(i) = (outr1(i))
                prevtemp(i) = outr1(i)
            Next
            ' Outputs from EditSwitch.inBYoutXY(1) up to index 7 are forced to 0. For example, a
            ' value of 4 clears indexes 4 to 7, so only four outputs are drawn.
            For i = EditSwitch.inBYoutXY(1) To 7
                outr1(i) = 0
                outr2(i) = 0
            Next i
            PictureBox3.Refresh()
            Call Just_DrawOutr1()
        Else

            ' A short or empty reply is retried every 400 ms until 1 second passes, and after that
            ' the arrays are left unchanged.
            If Environment.TickCount - CheckXend < 1000 Then GoTo Loop1
        End If
        ' No Exit Sub follows, so the normal path falls into L0 and always reaches COMPortOFF.
        Call_SBASKSTA = False
L0:
        Call_SBASKSTA = False
        Call COMPortOFF()
    End Sub

    ''' <summary>
    ''' Acts only when the link is up, PowerStaus is not "OFF" and Locki is not "ON". It then takes
    ''' one mode in order of priority: preview, save, single-output delete, ALL, OFF, or plain play.
    ''' The button is disabled while the work runs and enabled again at the end.
    ''' </summary>
    Private Sub MultiSWButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiSWButton.Click
        If Check_Link = False Then Exit Sub
        If PowerStaus = "OFF" Or Locki = "ON" Then Exit Sub
        MultiSWButton.Enabled = False
        If MultiSWi = "OFF" Then
            MultiSWButton.BackgroundImage = My.Resources.PLAY_ON
            Call Refresh_graph()
            PictureBox3.Refresh()
            If PREVPress = True Then
                ' dest_source is reset to "na" by SAVEButton_Click. While it is still "na",
                ' preview sends nothing and only restores the Play image.
                If dest_source = "na" Then
                    MultiSWButton.BackgroundImage = My.Resources.PLAY1
                    MultiSWButton.Enabled = True
                    Exit Sub
                End If
                Call Preview_Channel_Run()
                ' After the preview run, the first DestnationNumber entries of prev become the new
                ' outr2 targets.
                For i = 0 To DestnationNumber - 1
                    outr2(i) = prev(i)
                Next
                PREVPress = False
                PREVon = False
                PREVButton.BackgroundImage = My.Resources.PREV1
                ALLPress = False
                ALLon = False
                AllButton.BackgroundImage = My.Resources.ALL1
                MultiSWi = "OFF"
                MultiSWButton.BackgroundImage = My.Resources.PLAY1
                MultiSWButton.Enabled = True

                LineInOffx()
                LineOutOffx()
                ' g receives a fresh Graphics for PictureBox3 before the lines are redrawn.
                g = PictureBox3.CreateGraphics
                PictureBox3.Refresh()
                LineBlue()
            ElseIf SAVEPress = True Then
                If dest_source = "na" Then
                    MultiSWButton.BackgroundImage = My.Resources.PLAY1
                    MultiSWButton.Enabled = True
                    g = PictureBox3.CreateGraphics
                    PictureBox3.Refresh()
                    LineRed()
                    LineBlue()
                    Exit Sub
                End If
                Call Save_in_Channel()
                Call Release_SAVE()
                MultiSWi = "OFF"
                MultiSWButton.BackgroundImage = My.Resources.PLAY1
                MultiSWButton.Enabled = True
            ElseIf LineOutDel > 0 Then
                If outr2(LineOutDel - 1) > 0 Then
                    outr1(LineOutDel - 1) = outr2(LineOutDel - 1)
                End If
                outr2(LineOutDel - 1) = 0
                PictureBox3.Refresh()
                LineRed()
                LineBlue()
                Call Single_Destnation_out()
                ' The line selection counters are reset to 0 so that the next click does not
                ' repeat the delete.
                LineOutR = 0
                LineInR = 0
                LineOutDel = 0
                LineR = 0
                MultiSWi = "OFF"
                MultiSWButton.BackgroundImage = My.Resources.PLAY1
                MultiSWButton.Enabled = True
            ElseIf ALLPress = True Then
                ' With eight outputs, all zero calls Turn_Off_Output_Channels, all equal calls
                ' Destnation_ALL_out, and a mix calls Play_out. For example, 2,2,2,2,2,2,2,2 takes
                ' the ALL path, while 2,2,3,2,2,2,2,2 plays normally.
                If DestnationNumber = 8 Then
                    If outr2(0) = 0 And outr2(1) = 0 And outr2(2) = 0 And outr2(3) = 0 And outr2(4) = 0 And outr2(5) = 0 And outr2(6) = 0 And outr2(7) = 0 Then
                        Call Turn_Off_Output_Channels()
                    ElseIf outr2(0) = outr2(1) And outr2(1) = outr2(2) And outr2(2) = outr2(3) And outr2(3) = outr2(4) And outr2(4) = outr2(5) And outr2(5) = outr2(6) And outr2(6) = outr2(7) Then
                        Call Destnation_ALL_out()
                    Else
                        Call Play_out()
                    End If
                ElseIf DestnationNumber = 4 Then
                    If outr2(0) = "0" And outr2(1) = "0" And outr2(2) = "0" And outr2(3) = "0" Then
                        Call Turn_Off_Output_Channels()
                    ElseIf outr2(0) = outr2(1) And outr2(1) = outr2(2) And outr2(2) = outr2(3) Then
                        Call Destnation_ALL_out()
                    Else
                        Call Play_out()
                    End If
                End If
                ALLPress = False
                ALLon = False
                MultiSWButton.Enabled = True
                AllButton.BackgroundImage = My.Resources.ALL1
                MultiSWButton.BackgroundImage = My.Resources.PLAY1
                MultiSWi = "OFF"
                MultiSWButton.BackgroundImage = My.Resources.PLAY1
            ElseIf OFFPress = True Then
                ' OFF mode has no all-equal case: targets that are all zero turn the outputs off,
                ' and anything else is played.
                If DestnationNumber = 8 Then
                    If outr2(0) = "0" And outr2(1) = "0" And outr2(2) = "0" And outr2(3) = "0" And outr2(4) = "0" And outr2(5) = "0" And outr2(6) = "0" And outr2(7) = "0" Then
                        Call Turn_Off_Output_Channels()
                    Else
                        Call Play_out()
                    End If
                ElseIf DestnationNumber = 4 Then
                    If outr2(0) = "0" And outr2(1) = "0" And outr2(2) = "0" And outr2(3) = "0" Then
                        Call Turn_Off_Output_Channels()
                    Else
                        Call Play_out()
                    End If
                End If
                OFFPress = False
                OFFon = False
                MultiSWButton.Enabled = True
                OffButton.BackgroundImage = My.Resources.OFF1
                MultiSWButton.BackgroundImage = My.Resources.PLAY1
                MultiSWi = "OFF"
                MultiSWButton.BackgroundImage = My.Resources.PLAY1
            Else
                ' Plain play copies each nonzero outr2 target into outr1 and prevtemp. A zero
                ' entry keeps its earlier outr1 value, and LL is cleared before Play_out sends.
                Call LineRed()
                For i = 0 To 7
                    If (outr2(i) > 0) Then
                        outr1(i) = outr2(i)
                        prevtemp(i) = outr1(i)
                    End If
                Next i
                LL = ""
                Call Play_out()
                MultiSWi = "OFF"
                MultiSWButton.BackgroundImage = My.Resources.PLAY1
            End If
        ElseIf MultiSWi = "ON" Then
            MultiSWi = "OFF"
            MultiSWButton.BackgroundImage = My.Resources.PLAY1
        End If
        MultiSWButton.Enabled = True
    End Sub

    ''' <summary>
    ''' The hover image appears only while Play is idle, so it never hides the active image.
    ''' </summary>
    Private Sub MultiSWButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiSWButton.MouseEnter
        If MultiSWi = "OFF" Then
            MultiSWButton.BackgroundImage = My.Resources.PLAY_TOUCH
        End If
    End Sub

    Private Sub MultiSWButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiSWButton.MouseLeave
        If MultiSWi = "OFF" Then
            MultiSWButton.BackgroundImage = My.Resources.PLAY1
        End If
    End Sub

    ''' <summary>
    ''' Toggles save mode. It is refused while power is off, the panel is locked, or PREV, ALL or
    ''' OFF is pressed. Both branches reset dest_source to "na", so a destination must be picked
    ''' again before Play can save.
    ''' </summary>
    Private Sub SAVEButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SAVEButton.Click
        If PowerStaus = "OFF" Or Locki = "ON" Then Exit Sub
        If PREVPress = True Then Exit Sub
        If ALLPress = True Then Exit Sub
        If OFFPress = True Then Exit Sub
        If SAVEPress = False Then
            SAVEPress = True
            SAVEon = True
            SAVEButton.BackgroundImage = My.Resources.SAVE_ON
            LineInOffx()
            LineOutOffx()
            LineBlue()
            dest_source = "na"
        Else
            SAVEPress = False
            SAVEon = False
            SAVEButton.BackgroundImage = My.Resources.SAVE1
            SAVEon = False
            LineInOffx()
            LineOutOffx()
            LineBlue()
            dest_source = "na"
        End If
    End Sub

    Private Sub SAVEButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SAVEButton.MouseEnter
        If SAVEPress = False Then SAVEButton.BackgroundImage = My.Resources.SAVE_TOUCH
    End Sub

    Private Sub SAVEButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SAVEButton.MouseLeave
        If SAVEPress = False Then SAVEButton.BackgroundImage = My.Resources.SAVE1
    End Sub

    ''' <summary>
    ''' Runs a three-step handshake, with up to 3 seconds per step. First it sends "SBASKSTA" and
    ''' waits for "SBPV01002". Next it sends the READY frame, which has a checksum, and waits for
    ''' "SBPSB". Finally it echoes six reply characters back in a second frame. Check_Link becomes
    ''' True only when "SBPREADY" comes back.
    ''' </summary>
    Sub Panel_Connect_front()
        Dim Array1() As Byte = New Byte(0) {}
        Dim CommandCheck As Boolean
        Dim CommandResponse_Time1 As Integer
        Dim Power_Onoff, Replysend, TotleCommand As String
        Dim ALLStringchr As Object
        Dim CommandAscII, waitX2 As Integer
        On Error GoTo L0

        Check_Link = False
        ' Buttons stay disabled from here until the final reply arrives.
        Call DisableNewPotocoleButtons()
        Call COMPortON()
        CommandCheck = False
        LL = ""
        ' The eighth byte is written raw as 0x41, the same letter that ends "SBASKSTA".
        Array1(0) = &H41 'A
        TotleCommand = "SBASKSTA"
        For CommandAscII = 0 To 7
            System.Threading.Thread.Sleep(5)
            If CommandAscII = 7 Then
                SerialPort1.Write(Array1, 0, 1)
            Else
                SerialPort1.Write(TotleCommand(CommandAscII))
            End If
        Next CommandAscII
        CommandResponse_Time1 = Environment.TickCount
        Do
            ' If this first reply never arrives, the loop exits on timeout and the handshake goes
            ' on anyway.
            CommandCheck = LL Like "SBPV01002*"
            If CommandCheck = True Then
                Exit Do
            Else
                If Environment.TickCount - CommandResponse_Time1 < 3000 Then
                    Application.DoEvents()
                Else
                    Exit Do
                End If
            End If
        Loop
        LL = ""
        CommandCheck = False
        ALLStringchr = 0
        TotleCommand = "SBPREADY0000000S"
        ' The checksum is the sum of the character codes of the first 15 characters, cut to the
        ' low 8 bits. It is sent as the sixteenth byte in place of the trailing "S". For example,
        ' a sum of 1050 gives 1050 And &HFF = 26.
        For CommandAscII = 0 To 14
            ALLStringchr = ALLStringchr + Asc(TotleCommand(CommandAscII))
        Next
        Array1(0) = ALLStringchr And &HFF
        For CommandAscII = 0 To 15
            System.Threading.Thread.Sleep(1)
            If CommandAscII = 15 Then
                SerialPort1.Write(Array1, 0, 1)
            Else
                SerialPort1.Write(TotleCommand(CommandAscII))
            End If
        Next
        CommandResponse_Time1 = Environment.TickCount
        Do
Loop1:
            CommandCheck = LL Like "SBPSB*"
            If CommandCheck = True Then
                ' Characters 5 to 10 of the reply are kept and placed in the next frame. Seven,
                ' six and three characters make that frame 16 long.
                Replysend = LL(5) & LL(6) & LL(7) & LL(8) & LL(9) & LL(10)
                Exit Do
            Else
                If Environment.TickCount - CommandResponse_Time1 < 3000 Then
                    Application.DoEvents()
                    GoTo Loop1
                Else
                    Replysend = ""
                    Exit Do
                End If
            End If
        Loop
        LL = ""
        CommandCheck = False
        ALLStringchr = 0
        TotleCommand = "SBP00SB" & Replysend & "00S"
        For CommandAscII = 0 To 14
            ALLStringchr = ALLStringchr + Asc(TotleCommand(CommandAscII))
        Next
        Array1(0) = ALLStringchr And &HFF
        For CommandAscII = 0 To 15
            System.Threading.Thread.Sleep(1)
            If CommandAscII = 15 Then
                SerialPort1.Write(Array1, 0, 1)
            Else
                SerialPort1.Write(TotleCommand(CommandAscII))
            End If
        Next
        CommandResponse_Time1 = Environment.TickCount
        Do
            CommandCheck = LL Like "SBPREADY*"
            If CommandCheck = True Then
                ' This is the only place that sets Check_Link and re-enables the buttons disabled
                ' at the start.
                Check_Link = True
                Call EnableNewPotocoleButtons()
                Exit Do
            Else
                If Environment.TickCount - CommandResponse_Time1 < 3000 Then
                    Application.DoEvents()
                Else
                    Exit Do
                End If
            End If
        Loop
        If CommandCheck = False Then
            ' The failure message appears whenever the final READY reply is missing, whichever
            ' step timed out.
            MsgBox("連線失敗。", vbOKOnly, "連線失敗")
        End If
        Application.DoEvents()
        Call COMPortOFF()
        Exit Sub
' On any runtime error, outputs that have a nonzero outr2 target get outr1 cleared to 0.
L0:
        Application.DoEvents()
        Call COMPortOFF()
        For j = 0 To 7
            If (outr2(j) > 0) Then
                outr1(j) = 0
            End If
        Next j
    End Sub

    ''' <summary>
    ''' Sends "SBPSETRESET0000S" with the same 15-character checksum framing and waits up to 3
    ''' seconds for RESETOK or RESETNG. On RESETOK it sets all 64 COut cells to the z324 image and
    ''' then marks each output's current crosspoint with z323.
    ''' </summary>
    Sub Panel_Reset_front()
        Dim Array1() As Byte = New Byte(0) {}
        Dim CommandCheck As Boolean
        Dim CommandResponse_Time1 As Integer
        Dim Power_Onoff, Replysend, TotleCommand As String
        Dim ALLStringchr As Object
        Dim CommandAscII, waitX2 As Integer
        On Error GoTo L0

        Call COMPortON()
        CommandCheck = False
        LL = ""

        ALLStringchr = 0
        TotleCommand = "SBPSETRESET0000S"
        For CommandAscII = 0 To 14
            ALLStringchr = ALLStringchr + Asc(TotleCommand(CommandAscII))
        Next
        Array1(0) = ALLStringchr And &HFF
        For CommandAscII = 0 To 15
            System.Threading.Thread.Sleep(1)
            If CommandAscII = 15 Then
                SerialPort1.Write(Array1, 0, 1)
            Else
                SerialPort1.Write(TotleCommand(CommandAscII))
            End If

        Next
        CommandResponse_Time1 = Environment.TickCount
        Do
            CommandCheck = LL Like "SBPRESETOK*"
            If CommandCheck = True Then
                Call LineBlue()
                For i = 0 To 7
                    For j = 0 To 7
                        COut(i, j).Image = My.Resources.z324
                    Next j
                    ' outr1 holds 1-based input numbers. An output set to 0 has no crosspoint to
                    ' mark.
                    If outr1(i) > 0 Then
                        COut(i, (outr1(i) - 1)).Image = My.Resources.z323
                    End If
                Next i
                Exit Do
            Else
                ' A RESETNG reply shows a message and stops waiting, and the grid is left
                ' unchanged.
                CommandCheck = LL Like "SBPRESETNG*"
                If CommandCheck = True Then
                    MsgBox("Device Reset fail。", vbOKOnly, "Device Reset fail")
                    Exit Do
                Else
                    If Environment.TickCount - CommandResponse_Time1 < 3000 Then
                        Application.DoEvents()
                    Else
                        Exit Do
                    End If
                End If
            End If
        Loop
        LL = ""
        CommandCheck = False
        Call COMPortOFF()
        Exit Sub
' Errors take the same recovery as Panel_Connect_front: COMPortOFF, then outr1 is cleared where
' outr2 is nonzero.
L0:
        Application.DoEvents()
        Call COMPortOFF()
        For j = 0 To 7
            If (outr2(j) > 0) Then
                outr1(j) = 0
            End If
        Next j
    End Sub

    Private Sub AboutMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutMenu.Click
        AboutBox.Visible = True
        ' Disabling the main form blocks its input while the About box is visible.
        Me.Enabled = False
        LineRed()
        LineBlue()
    End Sub

    Private Sub COMPortSettingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles COMSetMenu.Click
        COMset.Visible = True
        Me.Enabled = False
        LineRed()
        LineBlue()
    End Sub

    ''' <summary>
    ''' Show opens the editor modelessly, so disabling Me is what keeps the main form from taking
    ''' input meanwhile.
    ''' </summary>
    Private Sub EditSwitchToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditSwitchMenu.Click
        EditSwitch.Show()
        Me.Enabled = False
    End Sub

    ''' <summary>
    ''' Switches to the line key panel. It marks that menu item with its image, redraws PictureBox3
    ''' with a fresh g, gives PictureBox3 focus and enables the right-hand keys.
    ''' </summary>
    Private Sub KeyAsLineToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KBLMenu.Click
        KBC.Visible = False
        KBL.Visible = True
        KBCMenu.DisplayStyle = ToolStripItemDisplayStyle.Text
        KBLMenu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
        g = PictureBox3.CreateGraphics
        PictureBox3.Refresh()
        LineRed()
        LineBlue()
        PictureBox3.Focus()
        RightKeys_Enable()
    End Sub

    ''' <summary>
    ''' Switches back to the crosspoint panel and disables the right-hand keys, without redrawing.
    ''' </summary>
    Private Sub KeyAsCrosspointToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KBCMenu.Click
        KBL.Visible = False
        KBC.Visible = True
        KBCMenu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
        KBLMenu.DisplayStyle = ToolStripItemDisplayStyle.Text
        RightKeys_Disable()
    End Sub

    ''' <summary>
    ''' The port is taken off before PortName changes, because SerialPort rejects a new PortName
    ''' while it is open. AllCOMOFF clears the other menu marks, and the record type is applied
    ''' through EditSwitch.OKButtonSub before the port opens. On FirstIn the power flags are reset
    ''' to off. Any error shows the RedText image and takes the port off.
    ''' </summary>
    Private Sub COM1ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles COM1Menu.Click
        On Error GoTo L0
        Call COMPortOFF()
        SerialPort1.PortName = "COM1"
        Call COMPortOFF()
        Call AllCOMOFF()
        COM1Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
        SetComType = COM1_Record_Type
        EditSwitch.OKButtonSub()
        Me.Enabled = True
        SerialPort1.Open()
        If FirstIn = True Then
            Poweri1 = "ON"
            PowerButton.BackgroundImage = My.Resources.POWER_OFF
            Poweri = "OFF"
        End If
        Exit Sub
L0:
        ToolB.BackgroundImage = My.Resources.RedText
        Call COMPortOFF()
    End Sub

    ''' <summary>
    ''' Follows the same port-switch sequence as the COM1 handler, for COM2.
    ''' </summary>
    Private Sub COM2ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles COM2Menu.Click
        On Error GoTo L0
        Call COMPortOFF()
        SerialPort1.PortName = "COM2"
        Call COMPortOFF()
        Call AllCOMOFF()
        COM2Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
        SetComType = COM2_Record_Type
        EditSwitch.OKButtonSub()
        Me.Enabled = True
        SerialPort1.Open()
        If FirstIn = True Then
            Poweri1 = "ON"
            PowerButton.BackgroundImage = My.Resources.POWER_OFF
            Poweri = "OFF"
        End If
        Exit Sub
L0:
        ToolB.BackgroundImage = My.Resources.RedText
        Call COMPortOFF()
    End Sub

    ''' <summary>
    ''' Follows the same port-switch sequence as the COM1 handler, for COM3.
    ''' </summary>
    Private Sub COM3ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles COM3Menu.Click
        On Error GoTo L0
        Call COMPortOFF()
        SerialPort1.PortName = "COM3"
        Call COMPortOFF()
        Call AllCOMOFF()
        COM3Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
        SetComType = COM3_Record_Type
        EditSwitch.OKButtonSub()
        Me.Enabled = True
        SerialPort1.Open()
        If FirstIn = True Then
            Poweri1 = "ON"
            PowerButton.BackgroundImage = My.Resources.POWER_OFF
            Poweri = "OFF"
        End If
        Exit Sub
L0:
        ToolB.BackgroundImage = My.Resources.RedText
        Call COMPortOFF()
    End Sub

    ''' <summary>
    ''' Follows the same port-switch sequence as the COM1 handler, for COM4.
    ''' </summary>
    Private Sub COM4ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles COM4Menu.Click
        On Error GoTo L0
        Call COMPortOFF()
        SerialPort1.PortName = "COM4"
        Call COMPortOFF()
        Call AllCOMOFF()
        COM4Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
        SetComType = COM4_Record_Type
        EditSwitch.OKButtonSub()
        Me.Enabled = True
        SerialPort1.Open()
        If FirstIn = True Then
            Poweri1 = "ON"
            PowerButton.BackgroundImage = My.Resources.POWER_OFF
            Poweri = "OFF"
        End If
        Exit Sub
L0:
        ToolB.BackgroundImage = My.Resources.RedText
        Call COMPortOFF()
    End Sub

    ''' <summary>
    ''' Removes the image mark from every port item and from the Ethernet item, so that only the
    ''' item chosen next shows as selected.
    ''' </summary>
    Sub AllCOMOFF()
        COM1Menu.DisplayStyle = ToolStripItemDisplayStyle.Text
        COM2Menu.DisplayStyle = ToolStripItemDisplayStyle.Text
        COM3Menu.DisplayStyle = ToolStripItemDisplayStyle.Text
        COM4Menu.DisplayStyle = ToolStripItemDisplayStyle.Text
        EthernetToolStripMenuItem.DisplayStyle = ToolStripItemDisplayStyle.Text
    End Sub

    ''' <summary>
    ''' Reads COMsetNew.sw from the folder in Label4.Text and clears both routing arrays for all
    ''' eight outputs before LoadFileSub. Unlike LoadFile, it neither calls LoadFileSub2 nor redraws
    ''' the lines.
    ''' </summary>
    Private Sub NewFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewFileMenu.Click
        FileR = My.Computer.FileSystem.ReadAllText(Label4.Text & "\COMsetNew.sw")
        For i = 0 To 7
            outr1(i) = 0
            outr2(i) = 0
        Next i
        LoadFileSub(sender, e)
    End Sub

    ''' <summary>
    ''' Nothing is read or redrawn unless the dialog returns OK.
    ''' </summary>
    Private Sub LoadFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LoadFileMenu.Click
        If OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            FileR = My.Computer.FileSystem.ReadAllText(OpenFileDialog1.FileName)
            LoadFileSub(sender, e)
            LoadFileSub2()
            LineRed()
            LineBlue()
        End If
    End Sub
End Class
