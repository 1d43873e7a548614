' Handles the PLAY, SAVE, lock and EDID keys of a 5688 panel form, plus its drag, back and status
' controls. Each command routine sends a text or checksummed command over the serial port or the
' Winsock client, then polls the reply buffer LL until a known reply or a timeout arrives. The
' Press/on flag pairs, the CurrentLEDnumber routing array and the blink timers carry state between
' key presses. PLAY finishes whatever mode ALL, OFF, EDID or preview has set up. Runningcommand is
' True while a command waits for its reply.
Imports System.Threading
Imports AxMSWinsockLib
Partial Public Class Panel_new
    Inherits System.Windows.Forms.Form

    Private Sub b5688_btnPLAY_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b5688_btnPLAY.Click
        ' Every key handler here returns at once while PowerStaus is "OFF", so no command goes out
        ' to a device that is off.
        If PowerStaus = "OFF" Then Exit Sub
        ' The key shows blue while PLAY works, and each exit path below turns it back to white.
        b5688_btnPLAY.Image = My.Resources.b5688_7KEY_BL
        ' In EDID mode, PLAY leaves the mode and restores the LEDs only when ResponseEDIDset is
        ' True. Otherwise it only resets its own image and returns, so EDID mode stays active.
        If EDIDPress Then
            If ResponseEDIDset Then
                b5688_btnEDID.Image = My.Resources.b5688_7KEY_WH
                All_number_LED_On_5688()
                Recovery_Before_ALL_LEDs_5688()
                If b5688_trmEDID.Enabled Then b5688_trmEDID.Enabled = False
                EDIDPress = False
                EDIDon = False
            End If
            b5688_btnPLAY.Image = My.Resources.b5688_7KEY_WH
            Exit Sub
        End If

        ' ALL mode takes priority over OFF and preview. The DestnationNumber checks cover only 8-
        ' and 4-output models, and any other count sends nothing but still clears the ALL state
        ' below.
        If ALLPress Then
            If DestnationNumber = 8 Then
                ' The string "0" means an output is not routed. When every output is "0", one
                ' OutputAll 00 command clears them all instead of one command per output.
                If CurrentLEDnumber(0) = "0" And CurrentLEDnumber(1) = "0" And CurrentLEDnumber(2) = "0" And CurrentLEDnumber(3) = "0" _
                    And CurrentLEDnumber(4) = "0" And CurrentLEDnumber(5) = "0" And CurrentLEDnumber(6) = "0" And CurrentLEDnumber(7) = "0" Then

                    Turn_Off_Output_Channels_5688()
                ElseIf CurrentLEDnumber(0) = CurrentLEDnumber(1) And CurrentLEDnumber(1) = CurrentLEDnumber(2) And CurrentLEDnumber(2) = CurrentLEDnumber(3) _
                And CurrentLEDnumber(3) = CurrentLEDnumber(4) And CurrentLEDnumber(4) = CurrentLEDnumber(5) And CurrentLEDnumber(5) = CurrentLEDnumber(6) _
                And CurrentLEDnumber(6) = CurrentLEDnumber(7) Then
                    ' This branch is taken when all eight source numbers are equal. For example,
                    ' all set to 2 use OutputAll, while sources 1 and 2 differ and
                    ' fall through to per-output routing.
                    Destnation_ALL_out()
                Else
                    ' The outputs carry mixed sources, so each output gets its own command.
                    Play_out_5688()
                End If
            ElseIf DestnationNumber = 4 Then
                ' The 4-output case repeats the 8-output checks on indexes 0 to 3 only.
                If CurrentLEDnumber(0) = "0" And CurrentLEDnumber(1) = "0" And CurrentLEDnumber(2) = "0" And CurrentLEDnumber(3) = "0" Then
                    Turn_Off_Output_Channels_5688()
                ElseIf CurrentLEDnumber(0) = CurrentLEDnumber(1) And CurrentLEDnumber(1) = CurrentLEDnumber(2) _
                And CurrentLEDnumber(2) = CurrentLEDnumber(3) Then
                    ' The same rule applies to four outputs. Sources 3, 3, 3, 3 are equal and use
                    ' OutputAll, while 1, 2, 1, 2 differ and are routed one by one.
                    Destnation_ALL_out()
                Else
                    Play_out_5688()
                End If
            End If
            ' Clears ALL mode and stops the blink timer that ALL shares with SAVE.
            ALLPress = False
            ALLon = False
            b5688_trmAll_Save.Enabled = False
            b5688_btnALL.Image = My.Resources.b5688_7KEY_WH
            b5688_btnPLAY.Image = My.Resources.b5688_7KEY_WH
            Exit Sub
        End If
        ' OFF mode has no all-equal shortcut. Either every output is "0" and one OutputAll 00 is
        ' sent, or each output is sent its own current source.
        If OFFPress = True Then
            If DestnationNumber = 8 Then
                If CurrentLEDnumber(0) = "0" And CurrentLEDnumber(1) = "0" And CurrentLEDnumber(2) = "0" And CurrentLEDnumber(3) = "0" _
                    And CurrentLEDnumber(4) = "0" And CurrentLEDnumber(5) = "0" And CurrentLEDnumber(6) = "0" And CurrentLEDnumber(7) = "0" Then
                    Turn_Off_Output_Channels_5688()
                Else
                    Play_out_5688()
                End If
            ElseIf DestnationNumber = 4 Then
                If CurrentLEDnumber(0) = "0" And CurrentLEDnumber(1) = "0" And CurrentLEDnumber(2) = "0" And CurrentLEDnumber(3) = "0" Then
                    Turn_Off_Output_Channels_5688()
                Else
                    Play_out_5688()
                End If
            End If
            OFFPress = False
            OFFon = False
            b5688_trmOFF.Enabled = False
            b5688_btnOFF.Image = My.Resources.b5688_7KEY_WH
            b5688_btnPLAY.Image = My.Resources.b5688_7KEY_WH
            Exit Sub
        End If

        ' With no mode pending, PLAY applies the previewed routing output by output and then
        ' clears the preview state and its blink timer.
        Play_out_5688()

        PREVPress = False
        PREVon = False
        b5688_trmPREV.Enabled = False
        PreviewOK = False
        b5688_btnPREV.Image = My.Resources.b5688_7KEY_WH
        b5688_btnPLAY.Image = My.Resources.b5688_7KEY_WH
    End Sub
    Private Sub b5688_btnSAVE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b5688_btnSAVE.Click
        If PowerStaus = "OFF" Then Exit Sub

        ' SAVE toggles. Pressing it once starts the shared ALL/SAVE blink timer, and pressing it
        ' again cancels it.
        If SAVEPress = False Then
            SAVEPress = True
            SAVEon = True
            If Not b5688_trmAll_Save.Enabled Then b5688_trmAll_Save.Enabled = True
        Else
            SAVEPress = False
            SAVEon = False
            b5688_btnSAVE.Image = My.Resources.b5688_7KEY_WH
            SAVEon = False
            ' SAVEPress was just cleared, so the timer stops only when ALL is not also using it.
            If b5688_trmAll_Save.Enabled = True And ALLPress = False And SAVEPress = False Then b5688_trmAll_Save.Enabled = False
        End If

    End Sub
    Private Sub b5688_btnCLOCK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b5688_btnCLOCK.Click

        ' The lock key is ignored during EDID mode. Otherwise it first cancels any pending ALL or
        ' SAVE and restores the LEDs saved before ALL.
        If PowerStaus = "OFF" Or EDIDPress = True Then Exit Sub

        ALLPress = False
        ALLon = False
        SAVEPress = False
        SAVEon = False
        b5688_btnALL.Image = My.Resources.b5688_7KEY_WH
        b5688_btnSAVE.Image = My.Resources.b5688_7KEY_WH
        Recovery_Before_ALL_LEDs_5688()
        If b5688_trmAll_Save.Enabled = True Then b5688_trmAll_Save.Enabled = False

        ' LOCKPress is flipped before LOCK_ON_OFF runs because that routine reads it to choose
        ' between "Lock 01;" and "Lock 00;".
        If LOCKPress = False Then
            LOCKPress = True
            LOCKon = True
            LOCK_ON_OFF()
            b5688_btnCLOCK.Image = My.Resources.b5688_7KEY_BL
        Else
            LOCKPress = False
            LOCKon = False
            LOCK_ON_OFF()
            b5688_btnCLOCK.Image = My.Resources.b5688_7KEY_WH
        End If
    End Sub
    Public Sub LOCK_ON_OFF()
        Dim gotanswer As Boolean
        Dim Data(0) As Byte
        ' Runningcommand stays True while the reply is awaited.
        Runningcommand = True
        ' Any runtime error jumps to label 1, which clears Runningcommand and closes the port. The
        ' normal path leaves the port open.
        On Error GoTo 1

        COMPortON()

        gotanswer = False
        ' LL is emptied before sending, so the loop below only matches a reply that arrives after
        ' this command.
        LL = ""
        Dim text As Object
        Dim cmdString As String
        text = 0
        If LOCKPress = True Then
            cmdString = "Lock 01;"
        Else
            cmdString = "Lock 00;"
        End If
        ' RunByInternet selects the transport: the serial port when False, the Winsock client when
        ' True. Every command routine here makes the same choice.
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(cmdString)
        Else
            SwitchAP1.WskClient.SendData(cmdString)
        End If

        ' TickCount is in milliseconds. The loop gives up once TimeOutdelaytime milliseconds have
        ' passed since this point.
        Dim TimeOut As Integer = System.Environment.TickCount

        Do
            ' A " 00;" reply sets LOCKon to match LOCKPress. A " 01;" reply or a timeout leaves
            ' LOCKon as the click handler set it.
            If ((LL = DeviceName & " 00;")) Then
                If (LOCKPress = False) Then
                    LOCKon = False
                Else
                    LOCKon = True
                End If
                Exit Do
            ElseIf ((LL = DeviceName & " 01;")) Then
                Exit Do
            ElseIf System.Environment.TickCount - TimeOut >= TimeOutdelaytime Then
                Exit Do
            Else
                ' DoEvents keeps the form responsive and lets pending events run between checks of
                ' LL, so the wait does not freeze the UI.
                Application.DoEvents()
            End If
        Loop
        LL = ""
        Runningcommand = False

        Exit Sub

1:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()

    End Sub
    Private Sub b5688_btnEDID_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b5688_btnEDID.Click

        If PowerStaus = "OFF" Then Exit Sub
        ' EDID mode can't be entered while a PREV, SAVE, ALL or OFF action is pending.
        If PREVPress = True Or SAVEPress = True Or ALLPress = True Or OFFPress = True Then Exit Sub

        If EDIDPress = False Then
            Setting_8LED_Location_56XX()
            EDIDPress = True
            EDIDon = True
            ' This query may clear EDIDPress on an NG reply, so the recheck below skips all screen
            ' setup in that case.
            Check_5688_EDID1_Mode()
            If EDIDPress Then
                ' Response5688EDID_CH holds two characters from the device reply, "01" through
                ' "0C". Each value draws its screen and is copied into Set5688EDID_CH. On any
                ' other value, no screen is drawn and Set5688EDID_CH keeps its earlier value.
                Dim selectone As String = Response5688EDID_CH
                Select Case selectone
                    Case "01"
                        Set_5688_EDID1_Auto_Screen()
                        Set5688EDID_CH = "01"
                    Case "02"
                        Set_5688_EDID2_1080P_2c_Screen()
                        Set5688EDID_CH = "02"
                    Case "03"
                        Set_5688_EDID3_1080P_51_Screen()
                        Set5688EDID_CH = "03"
                    Case "04"
                        Set_5688_EDID4_1080P_71_Screen()
                        Set5688EDID_CH = "04"
                    Case "05"
                        Set_5688_EDID5_10801080I_2c_Screen()
                        Set5688EDID_CH = "05"
                    Case "06"
                        Set_5688_EDID6_720P_2c_Screen()
                        Set5688EDID_CH = "06"
                    Case "07"
                        Set_5688_EDID7_1920x1200_Screen()
                        Set5688EDID_CH = "07"
                    Case "08"
                        Set_5688_EDID8_1920x1080_Screen()
                        Set5688EDID_CH = "08"
                    Case "09"
                        Set_5688_EDID9_1280x1024_Screen()
                        Set5688EDID_CH = "09"
                    Case "0A"
                        Set_5688_EDID10_1280x800_Screen()
                        Set5688EDID_CH = "0A"
                    Case "0B"
                        Set_5688_EDID11_1024x768_Screen()
                        Set5688EDID_CH = "0B"
                    Case "0C"
                        Set_5688_EDID12_EtL_Screen()
                        Set5688EDID_CH = "0C"
                End Select
                EDID_DEST1_SOURCE2 = 2
                ' The EDID blink timer starts only after a non-NG reply or a timeout, since both
                ' leave EDIDPress True.
                If Not b5688_trmEDID.Enabled Then b5688_trmEDID.Enabled = True

            End If
        Else
            ' A second press leaves EDID mode the same way PLAY does: white key, LEDs restored,
            ' blink timer stopped.
            EDIDPress = False
            EDIDon = False
            b5688_btnEDID.Image = My.Resources.b5688_7KEY_WH
            All_number_LED_On_5688()
            Recovery_Before_ALL_LEDs_5688()
            If b5688_trmEDID.Enabled Then b5688_trmEDID.Enabled = False
        End If
    End Sub
    Public Sub Check_5688_EDID1_Mode()
        Dim gotanswer As Boolean
        Dim Data(0) As Byte
        Runningcommand = True
        On Error GoTo 1

        COMPortON()

        gotanswer = False
        LL = ""
        Dim text As Object
        Dim count As Integer
        text = 0
        ' The command is the first 15 characters of this string followed by one checksum byte. The
        ' final "S" is never sent, because position 15 carries the checksum instead.
        Dim cmdString = "SBPRDEDIDMODE00S"
        ' The checksum is the low byte of the sum of the character codes. Here they add to 1046,
        ' and 1046 And &HFF gives 22.
        For count = 0 To 14 ' convert string to numbers, and calc checksum
            text = text + Asc(cmdString(count))
        Next
        Data(0) = text And &HFF

        ' Characters are written one at a time with a 1 ms pause before each. On pass 15, the
        ' checksum byte in Data is written in place of a character.
        For count = 0 To 15
            Thread.Sleep(1)
            If count = 15 And RunByInternet = False Then
                SwitchAP1.SerialPort1.Write(Data, 0, 1)
            ElseIf count = 15 And RunByInternet = True Then
                SwitchAP1.WskClient.SendData(Data)
            Else
                If RunByInternet = False Then
                    SwitchAP1.SerialPort1.Write(cmdString(count))
                Else
                    SwitchAP1.WskClient.SendData(cmdString(count))
                End If
            End If
        Next
        Dim TimeOut As Integer = System.Environment.TickCount

        Do
            ' In a Like pattern each * matches any run of characters, so "**" is not a
            ' two-character slot. A reply such as "SBPEDIDMODE03OK" matches.
            gotanswer = (LL Like "SBPEDIDMODE**OK*")
            If (gotanswer = True) Then
                EDIDPress = True
                EDIDon = True
                ' The mode code is read from zero-based indexes 11 and 12, just after the
                ' 11-character "SBPEDIDMODE". The reply above yields "03".
                Response5688EDID_CH = LL(11) & LL(12)

                Exit Do
            End If
            ' An NG reply turns EDID mode back off. A timeout changes neither the flags nor
            ' Response5688EDID_CH.
            gotanswer = (LL Like "SBPEDIDMODENG*")
            If (gotanswer = True) Then
                EDIDPress = False
                EDIDon = False
                Exit Do
            End If
            If System.Environment.TickCount - TimeOut >= TimeOutdelaytime Then
                'answer is too late. 
                Exit Do
            Else
                Application.DoEvents()
            End If
        Loop

        LL = ""
        Runningcommand = False

        Exit Sub

1:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub

    Private Sub b5688_trmEDID_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles b5688_trmEDID.Tick
        ' While EDIDPress is True, EDIDon flips on each tick and the key alternates between grey
        ' and blue, giving a blink.
        If EDIDon = False And EDIDPress = True Then
            If EDIDPress = True Then
                b5688_btnEDID.Image = My.Resources.b5688_7KEY_GY
                EDIDon = True
            End If

        ElseIf EDIDon = True And EDIDPress = True Then
            If EDIDPress = True Then
                b5688_btnEDID.Image = My.Resources.b5688_7KEY_BL
                EDIDon = False
            End If
        End If
        If b5688_trmEDID.Enabled = False Then b5688_btnEDID.Image = My.Resources.b5688_7KEY_WH
    End Sub
    Public Sub Turn_Off_Output_Channels_5688()
        Dim gotanswer As Boolean
        Dim Data(0) As Byte

        On Error GoTo 1
        Runningcommand = True

        COMPortON()

        gotanswer = False
        LL = ""
        Dim text As Object
        Dim cmdString As String
        text = 0
        ' OutputAll with 00 asks the device to leave every output unrouted.
        cmdString = "OutputAll 00;"

        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(cmdString)
        Else
            SwitchAP1.WskClient.SendData(cmdString)
        End If
        Dim TimeOut As Integer = System.Environment.TickCount
        Do
            ' Only a " 00;" reply updates the panel. It then sets all eight LEDs to the first
            ' image and sets both routing arrays to "0", even on a 4-output model. A " 01;" reply
            ' or a timeout leaves the panel state unchanged.
            If ((LL = DeviceName & " 00;")) Then
                b5688_PicLED1.Image = b5688_ImageLED.Images(0)
                CurrentLEDnumber(0) = "0"
                BeforeALL_CurrentLEDnumber(0) = "0"
                b5688_PicLED2.Image = b5688_ImageLED.Images(0)
                CurrentLEDnumber(1) = "0"
                BeforeALL_CurrentLEDnumber(1) = "0"
                b5688_PicLED3.Image = b5688_ImageLED.Images(0)
                CurrentLEDnumber(2) = "0"
                BeforeALL_CurrentLEDnumber(2) = "0"
                b5688_PicLED4.Image = b5688_ImageLED.Images(0)
                BeforeALL_CurrentLEDnumber(3) = "0"
                CurrentLEDnumber(3) = "0"

                b5688_PicLED5.Image = b5688_ImageLED.Images(0)
                CurrentLEDnumber(4) = "0"
                BeforeALL_CurrentLEDnumber(4) = "0"
                b5688_PicLED6.Image = b5688_ImageLED.Images(0)
                CurrentLEDnumber(5) = "0"
                BeforeALL_CurrentLEDnumber(5) = "0"
                b5688_PicLED7.Image = b5688_ImageLED.Images(0)
                CurrentLEDnumber(6) = "0"
                BeforeALL_CurrentLEDnumber(6) = "0"
                b5688_PicLED8.Image = b5688_ImageLED.Images(0)
                CurrentLEDnumber(7) = "0"
                BeforeALL_CurrentLEDnumber(7) = "0"
                Exit Do
            ElseIf ((LL = DeviceName & " 01;")) Then
                Exit Do
            ElseIf System.Environment.TickCount - TimeOut >= TimeOutdelaytime Then
                Exit Do
            Else
                Application.DoEvents()
            End If
        Loop
        LL = ""
        Runningcommand = False

        Exit Sub
1:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub
    Public Sub Destnation_ALL_out()
        Dim gotanswer As Boolean
        Dim Data(0) As Byte
        Runningcommand = True
        On Error GoTo 1

        COMPortON()

        gotanswer = False
        LL = ""
        Dim text As Object
        Dim cmdString As String
        text = 0
        ' The command carries Finalimage after a fixed "0", so a Finalimage of "3" sends
        ' "OutputAll 03;". The reply is awaited but changes no state.
        cmdString = "OutputAll 0" & Finalimage & ";"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(cmdString)
        Else
            SwitchAP1.WskClient.SendData(cmdString)
        End If
        Dim TimeOut As Integer = System.Environment.TickCount

        Do
            If ((LL = DeviceName & " 00;")) Then
                Exit Do
            ElseIf ((LL = DeviceName & " 01;")) Then
                Exit Do
            ElseIf System.Environment.TickCount - TimeOut >= TimeOutdelaytime Then
                Exit Do

            Else
                Application.DoEvents()
            End If
        Loop
        LL = ""
        Runningcommand = False
        Exit Sub
1:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub
    Public Sub Play_out_5688()
        Dim gotanswer As Boolean
        Dim Data(0) As Byte
        Runningcommand = True
        On Error GoTo 1

        COMPortON()

        gotanswer = False
        LL = ""
        Dim text As Object, cmdString As String, TimeOut As Integer

        ' Outputs are sent one at a time. The next command goes out only after a reply or a
        ' timeout for the current one, and each output gets its own TimeOutdelaytime.
        For i = 0 To DestnationNumber - 1
            text = 0
            If CurrentLEDnumber(i) = "0" Then
                ' Str adds a leading space for positive numbers, hence Trim. An unrouted output is
                ' sent with input 00, e.g. "Output03 00;" for output 3, while source 2 on output 3
                ' gives "Output03 02;".
                cmdString = "Output0" & (Str(i + 1)).Trim & " 00" & ";"
                If RunByInternet = False Then
                    SwitchAP1.SerialPort1.Write(cmdString)
                Else
                    SwitchAP1.WskClient.SendData(cmdString)
                End If
            Else
                ' Concatenating an integer with & adds no leading space, so output 2 routed to
                ' source 5 gives "Output02 05;".
                cmdString = "Output0" & (i + 1) & " 0" & CurrentLEDnumber(i) & ";"
                If RunByInternet = False Then
                    SwitchAP1.SerialPort1.Write(cmdString)
                Else
                    SwitchAP1.WskClient.SendData(cmdString)
                End If
            End If
            TimeOut = System.Environment.TickCount
            Do
                If CurrentLEDnumber(i) = "0" Then
                    If ((LL = DeviceName & " 00;")) Then
                        Select Case i
                            Case 0
                                b5688_PicLED1.Image = b5688_ImageLED.Images(0)
                                CurrentLEDnumber(0) = "0"
                                BeforeALL_CurrentLEDnumber(0) = "0"
                            Case 1
                                b5688_PicLED2.Image = b5688_ImageLED.Images(0)
                                CurrentLEDnumber(1) = "0"
                                BeforeALL_CurrentLEDnumber(1) = "0"
                            Case 2
                                b5688_PicLED3.Image = b5688_ImageLED.Images(0)
                                CurrentLEDnumber(2) = "0"
                                BeforeALL_CurrentLEDnumber(2) = "0"
                            Case 3
                                b5688_PicLED4.Image = b5688_ImageLED.Images(0)
                                CurrentLEDnumber(3) = "0"
                                BeforeALL_CurrentLEDnumber(3) = "0"
                            Case 4
                                b5688_PicLED5.Image = b5688_ImageLED.Images(0)
                                CurrentLEDnumber(4) = "0"
                                BeforeALL_CurrentLEDnumber(4) = "0"
                            Case 5
                                b5688_PicLED6.Image = b5688_ImageLED.Images(0)
                                CurrentLEDnumber(5) = "0"
                                BeforeALL_CurrentLEDnumber(5) = "0"
                            Case 6
                                b5688_PicLED7.Image = b5688_ImageLED.Images(0)
                                CurrentLEDnumber(6) = "0"
                                BeforeALL_CurrentLEDnumber(6) = "0"
                            Case 7
                                b5688_PicLED8.Image = b5688_ImageLED.Images(0)
                                CurrentLEDnumber(7) = "0"
                                BeforeALL_CurrentLEDnumber(7) = "0"
                        End Select
                        Exit Do
                    ElseIf ((LL = DeviceName & " 01;")) Then
                        Exit Do
                    ElseIf System.Environment.TickCount - TimeOut >= TimeOutdelaytime Then
                        Exit Do
                    Else
                        Application.DoEvents()
                    End If
                Else
                    ' For a routed output, a " 00;" reply copies its source into
                    ' BeforeALL_CurrentLEDnumber. That array therefore holds the last routing the
                    ' device confirmed, and the ALL-mode restore works from it.
                    If ((LL = DeviceName & " 00;")) Then

                        BeforeALL_CurrentLEDnumber(i) = CurrentLEDnumber(i)
                        Exit Do
                    ElseIf ((LL = DeviceName & " 01;")) Then
                        Exit Do
                    ElseIf System.Environment.TickCount - TimeOut >= TimeOutdelaytime Then
                        Exit Do
                    Else
                        Application.DoEvents()
                    End If
                End If

            Loop
            ' LL is cleared after every output so one output's reply is not mistaken for the next
            ' output's.
            LL = ""
        Next i

        Runningcommand = False

        Exit Sub
1:
        ' An error partway through the loop skips the remaining outputs and closes the port.
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub

    Private Sub Pic5688_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Pic5688.Click
    End Sub

    ''' <summary>
    ''' Records where the picture was grabbed, relative to the form's corner, for the drag below.
    ''' </summary>
    Private Sub Pic5688_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Pic5688.MouseDown
        mouse_offset = New Point(MousePosition.X - Left, MousePosition.Y - Top)
    End Sub

    ''' <summary>
    ''' Dragging with the left or right button moves the form so the grab point stays under the
    ''' pointer. Grabbing at screen (500,300) with the form at (400,250) stores (100,50), and moving
    ''' to (600,320) puts the form at (500,270).
    ''' </summary>
    Private Sub Pic5688_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Pic5688.MouseMove
        If e.Button = MouseButtons.Left Or e.Button = MouseButtons.Right Then
            ' sender is Object, so FindForm and MousePosition are resolved at run time.
            ' MousePosition is in screen coordinates, matching the offset stored on MouseDown.
            Dim pos As Point = sender.findform.MousePosition
            pos.Offset(-mouse_offset.X, -mouse_offset.Y)
            sender.findform.Location = pos
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub cmdBackPic_5688_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdBackPic_5688.Click
        ' Going back closes the port, sets the main window's power key image from Poweri, shows
        ' that window and closes this one.
        COMPortOFF()
        If (Poweri = "ON") Then
            SwitchAP1.PowerButton.BackgroundImage = My.Resources.POWER_ON
        Else
            SwitchAP1.PowerButton.BackgroundImage = My.Resources.POWER_OFF

        End If
        SwitchAP1.Show()
        Me.Close()
    End Sub
    Private Sub PicStatus_5688_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PicStatus_5688.Click
        ' Clicking the status picture clears the checked flag so the refresh below runs a fresh
        ' check.
        Update_device_status_Checked = False
        Update_device_status_5688()
    End Sub
    Public Sub Update_device_status_5688()
        ' PowerStaus is read after Check_Power_Status. "OFF" blanks all LEDs and keys, "ON"
        ' re-reads sources, routing and lock state, and any other value changes nothing.
        Check_Power_Status()
        If PowerStaus = "OFF" Then
            PowerButton5688.Image = My.Resources.b5688_POWER_OFF
            All_number_LED_Off_5688()
            All_Source_Dest_Butoons_OFF_5688()
            Source_status_LED_Off_5688()
        ElseIf PowerStaus = "ON" Then
            Update_device_status_Checked = False
            PowerButton5688.Image = My.Resources.b5688_BOT_POW_BL
            All_number_LED_On_5688()
            Panel_source_status_LED_check_5688()
            Panel_number_LED_Windows_check_5688()
            Check_LOCK_Status_5688()
        End If
    End Sub
End Class
