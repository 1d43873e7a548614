' Simulates the front panel of a 5688 LCM switch: the ALL, OFF, PREV, PLAY, SAVE, LOCK and EDID
' keys, power on and off, status refresh, window dragging and the return to SwitchAP1. The keys
' share form-level Boolean flags (the xxxPress and xxxon pairs). Each handler reads these flags to
' refuse a key while a conflicting mode is active, and repaints the key blue or white to match.
' PLAY commits whichever mode is active and then resets it to the output/input screen. Device
' queries send a text command over SwitchAP1's serial port or network client, chosen by
' RunByInternet, then loop with DoEvents until the reply in LL matches or TimeOutdelaytime
' milliseconds pass.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class Panel_LCM
    Inherits System.Windows.Forms.Form

#Region "5688 buttons"
    ''' <summary>
    ''' Toggles ALL mode. It does nothing while power is "OFF" or while PREV, SAVE or EDID mode is
    ''' active.
    ''' </summary>
    Private Sub b5688LCM_btnALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnALL.Click
        If PowerStaus = "OFF" Then Exit Sub
        If PREVPress = True Then Exit Sub
        If SAVEPress = True Or EDIDPress = True Then Exit Sub
        ' While OFF mode is active, ALL does not toggle anything. It blanks all eight destination
        ' digits instead: DW09 through DW23 map in order to CurrentLEDnumber indices 0 to 7, and
        ' each gets image 0 and "0". PLAY later treats all "0" as "turn the outputs off".
        If OFFPress = True Then
            b5688LCM_DW09.Image = b5688_ImageLED.Images.Item(0)
            CurrentLEDnumber(0) = "0"
            b5688LCM_DW11.Image = b5688_ImageLED.Images.Item(0)
            CurrentLEDnumber(1) = "0"
            b5688LCM_DW13.Image = b5688_ImageLED.Images.Item(0)
            CurrentLEDnumber(2) = "0"
            b5688LCM_DW15.Image = b5688_ImageLED.Images.Item(0)
            CurrentLEDnumber(3) = "0"
            b5688LCM_DW17.Image = b5688_ImageLED.Images.Item(0)
            CurrentLEDnumber(4) = "0"
            b5688LCM_DW19.Image = b5688_ImageLED.Images.Item(0)
            CurrentLEDnumber(5) = "0"
            b5688LCM_DW21.Image = b5688_ImageLED.Images.Item(0)
            CurrentLEDnumber(6) = "0"
            b5688LCM_DW23.Image = b5688_ImageLED.Images.Item(0)
            CurrentLEDnumber(7) = "0"
            Exit Sub
        End If
        ' The first press enters ALL mode and draws the ALL screen. The second press restores the
        ' LED digits that were saved before ALL began and returns to the output/input screen.
        If ALLPress = False Then
            ALLPress = True
            ALLon = True
            Set_5688LCM_ALL_Screen()
            b5688LCM_btnALL.Image = My.Resources.b5688LCM_KEY_BLUE
        Else
            If SAVEPress = True Then Exit Sub
            ALLPress = False
            ALLon = False
            b5688LCM_btnALL.Image = My.Resources.b5688LCM_KEY_WHITE
            Recovery_Before_ALL_LEDs_5688LCM()
            Set_5688LCM_OUTPUT_INUP_Screen()
        End If
    End Sub
    ''' <summary>
    ''' Toggles OFF mode, but it also doubles as a cancel key while the LED timer is running.
    ''' </summary>
    Private Sub b5688LCM_btnOFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnOFF.Click
        If PowerStaus = "OFF" Then Exit Sub
        ' This check comes before the PREV, SAVE and EDID guards, so it works in every mode except
        ' power off. It clears all eight DesPress selections, darkens the source and destination
        ' buttons, stops b5688_tmrLED and does nothing else.
        If b5688_tmrLED.Enabled = True Then
            For i = 0 To 7
                DesPress(i) = False
            Next
            All_Source_Dest_Butoons_OFF_5688()
            b5688_tmrLED.Enabled = False
            Exit Sub
        End If
        If PREVPress = True Then Exit Sub
        If SAVEPress = True Or EDIDPress = True Then Exit Sub
        ' In ALL mode, OFF zeroes the eight destination digits, which mirrors what ALL does while
        ' OFF mode is active.
        If ALLPress = True Then
            b5688LCM_DW09.Image = b5688_ImageLED.Images.Item(0)
            CurrentLEDnumber(0) = "0"
            b5688LCM_DW11.Image = b5688_ImageLED.Images.Item(0)
            CurrentLEDnumber(1) = "0"
            b5688LCM_DW13.Image = b5688_ImageLED.Images.Item(0)
            CurrentLEDnumber(2) = "0"
            b5688LCM_DW15.Image = b5688_ImageLED.Images.Item(0)
            CurrentLEDnumber(3) = "0"
            b5688LCM_DW17.Image = b5688_ImageLED.Images.Item(0)
            CurrentLEDnumber(4) = "0"
            b5688LCM_DW19.Image = b5688_ImageLED.Images.Item(0)
            CurrentLEDnumber(5) = "0"
            b5688LCM_DW21.Image = b5688_ImageLED.Images.Item(0)
            CurrentLEDnumber(6) = "0"
            b5688LCM_DW23.Image = b5688_ImageLED.Images.Item(0)
            CurrentLEDnumber(7) = "0"
            Exit Sub
        End If
        ' Entering OFF mode resets OFFOK and draws the OFF screen. Leaving it restores the saved
        ' LEDs, and it also clears ALLon, which entering did not touch.
        If OFFPress = False Then
            OFFOK = False
            OFFPress = True
            OFFon = True
            Set_5688LCM_OFF_Screen()
            b5688LCM_btnOFF.Image = My.Resources.b5688LCM_KEY_BLUE
        Else
            OFFPress = False
            OFFon = False
            b5688LCM_btnOFF.Image = My.Resources.b5688LCM_KEY_WHITE
            Recovery_Before_ALL_LEDs_5688LCM()
            ALLon = False
            Set_5688LCM_OUTPUT_INUP_Screen()
        End If
    End Sub
    ''' <summary>
    ''' Handles PREV, which is blocked by SAVE, ALL, OFF or EDID. It has three outcomes: idle goes
    ''' to recall mode; active recall is cancelled; and a pending preview (PreviewOK True while PREV
    ''' is not pressed) is dismissed by restoring the LEDs without re-entering recall.
    ''' </summary>
    Private Sub b5688LCM_btnPREV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnPREV.Click
        If PowerStaus = "OFF" Then Exit Sub
        If SAVEPress = True Then Exit Sub
        If ALLPress = True Then Exit Sub
        If OFFPress = True Or EDIDPress = True Then Exit Sub
        If PREVPress = False Then
            If PreviewOK = True Then
                Recovery_Before_ALL_LEDs_5688LCM()
                b5688LCM_btnPREV.Image = My.Resources.b5688LCM_KEY_WHITE
                PreviewOK = False
            Else
                PREVPress = True
                Set_5688LCM_RECALL_Screen()
                b5688LCM_btnPREV.Image = My.Resources.b5688LCM_KEY_BLUE
            End If
        Else 'PREV Press
            ' Cancelling recall restores the LEDs, clears ALLon and returns to the output/input
            ' screen.
            PREVPress = False
            PREVon = False
            b5688LCM_btnPREV.Image = My.Resources.b5688LCM_KEY_WHITE
            Recovery_Before_ALL_LEDs_5688LCM()
            ALLon = False
            Set_5688LCM_OUTPUT_INUP_Screen()
        End If
    End Sub
    ''' <summary>
    ''' PLAY lights immediately, and every branch turns it white again before it exits. EDID mode is
    ''' checked first, then ALL, then OFF. Anything else counts as a normal or preview take.
    ''' </summary>
    Private Sub b5688LCM_btnENTER_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b5688LCM_btnPLAY.Click
        If PowerStaus = "OFF" Then Exit Sub
        b5688LCM_btnPLAY.Image = My.Resources.b5688LCM_KEY_BLUE
        'PLAY
        If EDIDPress = True Then
            'EDID Press
            If Set5688EDID_CH <> "09" Then
                ' For any EDID channel other than "09", the channel mode is sent directly.
                Set_5688_EDID1_CH_Mode()
            Else
                ' Channel "09" is learning mode. If none of the eight learning source keys is
                ' selected, no command is sent and ResponseEDIDset is forced True so that EDID
                ' mode still closes.
                If EDID_Learning_S_Press(0) = False And EDID_Learning_S_Press(1) = False And EDID_Learning_S_Press(2) = False And
                    EDID_Learning_S_Press(3) = False And EDID_Learning_S_Press(4) = False And EDID_Learning_S_Press(5) = False And EDID_Learning_S_Press(6) = False And EDID_Learning_S_Press(7) = False Then
                    ResponseEDIDset = True
                Else
                    Set_5688_EDID1_Learning_Mode()
                End If
            End If
            ' EDID mode ends only when ResponseEDIDset is True. The screen and buttons are reset
            ' either way, so a False result leaves EDIDPress set behind the normal screen.
            If ResponseEDIDset = True Then
                b5688LCM_btnEDID.Image = My.Resources.b5688LCM_KEY_WHITE
                Recovery_Before_ALL_LEDs_5688LCM()
                EDIDPress = False
                EDIDon = False
            End If
            Set_5688LCM_OUTPUT_INUP_Screen()
            All_Source_Dest_Butoons_OFF_5688()

            b5688LCM_btnPLAY.Image = My.Resources.b5688LCM_KEY_WHITE
            Exit Sub
        ElseIf ALLPress = True Then
            ' DestnationNumber decides whether eight or four digits are compared. Any other value
            ' sends nothing, but ALL mode is still cleared below.
            If DestnationNumber = 8 Then
                ' If all digits are "0", the output channels are turned off. If all digits are
                ' equal but non-zero, one Destnation_ALL_out command is sent. Otherwise each
                ' output is sent by Play_out_5688. For example, with four destinations, digits
                ' 3,3,3,3 go to Destnation_ALL_out, while 3,3,0,3 go to Play_out_5688.
                If CurrentLEDnumber(0) = "0" And CurrentLEDnumber(1) = "0" And CurrentLEDnumber(2) = "0" And CurrentLEDnumber(3) = "0" And
                    CurrentLEDnumber(4) = "0" And CurrentLEDnumber(5) = "0" And CurrentLEDnumber(6) = "0" And CurrentLEDnumber(7) = "0" Then
                    Turn_Off_Output_Channels_5688()
                ElseIf CurrentLEDnumber(0) = CurrentLEDnumber(1) And CurrentLEDnumber(1) = CurrentLEDnumber(2) And CurrentLEDnumber(2) = CurrentLEDnumber(3) And CurrentLEDnumber(3) = CurrentLEDnumber(4) And CurrentLEDnumber(4) = CurrentLEDnumber(5) And CurrentLEDnumber(5) = CurrentLEDnumber(6) And CurrentLEDnumber(6) = CurrentLEDnumber(7) Then
                    Destnation_ALL_out()
                Else
                    Play_out_5688()
                End If
            ElseIf DestnationNumber = 4 Then
                If CurrentLEDnumber(0) = "0" And CurrentLEDnumber(1) = "0" And CurrentLEDnumber(2) = "0" And CurrentLEDnumber(3) = "0" Then
                    Turn_Off_Output_Channels_5688()
                ElseIf CurrentLEDnumber(0) = CurrentLEDnumber(1) And CurrentLEDnumber(1) = CurrentLEDnumber(2) And CurrentLEDnumber(2) = CurrentLEDnumber(3) Then
                    Destnation_ALL_out()
                Else
                    Play_out_5688()
                End If
            End If
            ' Leaving ALL after a take also stops b5688_trmAll_Save.
            ALLPress = False
            ALLon = False
            b5688_trmAll_Save.Enabled = False
            Set_5688LCM_OUTPUT_INUP_Screen()
            All_Source_Dest_Butoons_OFF_5688()
            b5688LCM_btnALL.Image = My.Resources.b5688LCM_KEY_WHITE

            b5688LCM_btnPLAY.Image = My.Resources.b5688LCM_KEY_WHITE
            Exit Sub
        ElseIf OFFPress = True Then
            ' OFF mode has no all-equal shortcut. Either every digit is "0" and the outputs are
            ' turned off, or the digits are sent one by one.
            If DestnationNumber = 8 Then
                If CurrentLEDnumber(0) = "0" And CurrentLEDnumber(1) = "0" And CurrentLEDnumber(2) = "0" And CurrentLEDnumber(3) = "0" And
                    CurrentLEDnumber(4) = "0" And CurrentLEDnumber(5) = "0" And CurrentLEDnumber(6) = "0" And CurrentLEDnumber(7) = "0" Then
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
            ' Stops the OFF timer along with the OFF flags so the key is not re-lit after the
            ' take.
            b5688_trmOFF.Enabled = False
            Set_5688LCM_OUTPUT_INUP_Screen()
            All_Source_Dest_Butoons_OFF_5688()
            b5688LCM_btnOFF.Image = My.Resources.b5688LCM_KEY_WHITE

            b5688LCM_btnPLAY.Image = My.Resources.b5688LCM_KEY_WHITE
            Exit Sub
        Else
            ' The default branch sends the current routing, then clears the preview and recall
            ' state, whether or not PREV was active.
            Play_out_5688()
            PREVPress = False
            PREVon = False
            b5688_trmPREV.Enabled = False
            PreviewOK = False
            Set_5688LCM_OUTPUT_INUP_Screen()
            All_Source_Dest_Butoons_OFF_5688()
            b5688LCM_btnPREV.Image = My.Resources.b5688LCM_KEY_WHITE
            b5688LCM_btnPLAY.Image = My.Resources.b5688LCM_KEY_WHITE
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' SAVE only flips its flag and image. Its effect is in the other handlers, which refuse keys
    ''' while SAVEPress is True.
    ''' </summary>
    Private Sub b5688LCM_btnSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnSAVE.Click
        If PowerStaus = "OFF" Then Exit Sub
        If SAVEPress = False Then
            SAVEPress = True
            SAVEon = True
            b5688LCM_btnSAVE.Image = My.Resources.b5688LCM_KEY_BLUE
        Else
            SAVEPress = False
            SAVEon = False
            b5688LCM_btnSAVE.Image = My.Resources.b5688LCM_KEY_WHITE
            SAVEon = False
        End If
    End Sub

    ''' <summary>
    ''' LOCK is refused while power is off or EDID is active. Before toggling, it drops ALL and SAVE
    ''' mode and restores the saved LEDs.
    ''' </summary>
    Private Sub b5688LCM_btnLOCK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnLOCK.Click
        If PowerStaus = "OFF" Or EDIDPress = True Then Exit Sub
        ALLPress = False
        ALLon = False
        SAVEPress = False
        SAVEon = False
        b5688LCM_btnALL.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnSAVE.Image = My.Resources.b5688LCM_KEY_WHITE
        Recovery_Before_ALL_LEDs_5688LCM()
        ' LOCKPress is flipped before LOCK_ON_OFF runs. LOCKon and the screen change only when
        ' LOCK_Return comes back True, but the key image follows LOCKPress regardless.
        If LOCKPress = False Then
            LOCKPress = True
            LOCK_ON_OFF()

            If LOCK_Return = True Then
                LOCKon = True
                Set_5688LCM_LOCK_Screen()
            End If

            b5688LCM_btnLOCK.Image = My.Resources.b5688LCM_KEY_BLUE
        Else
            LOCKPress = False
            LOCK_ON_OFF()
            If LOCK_Return = True Then
                LOCKon = False
                Set_5688LCM_OUTPUT_INUP_Screen()
                All_Source_Dest_Butoons_OFF_5688()
            End If
            b5688LCM_btnLOCK.Image = My.Resources.b5688LCM_KEY_WHITE
        End If
    End Sub
    ''' <summary>
    ''' EDID is refused while PREV, SAVE, ALL or OFF is active. Entering it first queries the
    ''' device's current EDID mode, then draws the EDID screen.
    ''' </summary>
    Private Sub b5688LCM_btnEDID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnEDID.Click
        If PowerStaus = "OFF" Then Exit Sub
        If PREVPress = True Or SAVEPress = True Or ALLPress = True Or OFFPress = True Then Exit Sub
        If EDIDPress = False Then
            EDIDPress = True
            EDIDon = True
            Check_5688_EDID1_Mode()
            Set_5688LCM_EDID_UP_Screen()
            ' The channel screen is shown and the key lit only if EDIDPress is still True after
            ' the two calls above.
            If EDIDPress = True Then
                ' A reply of "01" to "09" picks the matching screen and stores the channel in
                ' Set5688EDID_CH, which PLAY reads. Any other reply leaves Set5688EDID_CH as it
                ' was.
                Select Case Response5688EDID_CH
                    Case "01"
                        Set_5688LCM_EDID01_Screen()
                        Set5688EDID_CH = "01"
                    Case "02"
                        Set_5688LCM_EDID02_Screen()
                        Set5688EDID_CH = "02"
                    Case "03"
                        Set_5688LCM_EDID03_Screen()
                        Set5688EDID_CH = "03"
                    Case "04"
                        Set_5688LCM_EDID04_Screen()
                        Set5688EDID_CH = "04"
                    Case "05"
                        Set_5688LCM_EDID05_Screen()
                        Set5688EDID_CH = "05"
                    Case "06"
                        Set_5688LCM_EDID06_Screen()
                        Set5688EDID_CH = "06"
                    Case "07"
                        Set_5688LCM_EDID07_Screen()
                        Set5688EDID_CH = "07"
                    Case "08"
                        Set_5688LCM_EDID08_Screen()
                        Set5688EDID_CH = "08"
                    Case "09"
                        Set_5688LCM_EDID09_Screen()
                        Set5688EDID_CH = "09"
                End Select
                ' On every successful entry, EDID_DEST1_SOURCE2 is set to 2 and all eight learning
                ' selections are cleared. Leaving EDID clears them as well.
                EDID_DEST1_SOURCE2 = 2
                b5688LCM_btnEDID.Image = My.Resources.b5688LCM_KEY_BLUE
                For i = 0 To 7
                    EDID_Learning_S_Press(i) = False
                Next
            End If
        Else
            EDIDPress = False
            EDIDon = False
            b5688LCM_btnEDID.Image = My.Resources.b5688LCM_KEY_WHITE
            Recovery_Before_ALL_LEDs_5688LCM()
            Set_5688LCM_OUTPUT_INUP_Screen()
            All_Source_Dest_Butoons_OFF_5688()
            For i = 0 To 7
                EDID_Learning_S_Press(i) = False
            Next
        End If
    End Sub

    Private Sub Pic5688LCM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic5688LCM.Click
    End Sub

    ''' <summary>
    ''' Records where the picture was grabbed, relative to the form's corner, for the drag below.
    ''' </summary>
    Private Sub Pic5688LCM_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic5688LCM.MouseDown
        mouse_offset = New Point(MousePosition.X - Left, MousePosition.Y - Top)
    End Sub

    ''' <summary>
    ''' While the left or right button is held, moves the form so the grab point stays under the
    ''' cursor. For example, with an offset of (40,10) and the cursor at (500,300), the form moves
    ''' to (460,290). The late-bound sender.findform compiles only because Option Strict is Off.
    ''' </summary>
    Private Sub Pic5688LCM_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic5688LCM.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right Then
            Dim selform As Point = sender.findform.MousePosition
            selform.Offset(-mouse_offset.X, -mouse_offset.Y)
            sender.findform.Location = selform
        End If
    End Sub

    ''' <summary>
    ''' Asks the device for its power state and stores "ON" or "OFF" in PowerStaus.
    ''' </summary>
    Sub Check_Power_Status()
        Dim retval As Boolean
        Dim n As Integer
        Dim cmddelay As Integer


        Dim PowerArray(0) As Byte

        Runningcommand = True

        ' Any runtime error jumps to Checkerror, which clears Runningcommand and closes the port.
        ' The normal exit leaves the port open for later commands.
        On Error GoTo Checkerror
        COMPortON()
        retval = False
        ' PowerStaus and LL are cleared first, so a timeout leaves PowerStaus as "". Callers test
        ' only for "ON" or "OFF", so neither of their branches runs in that case.
        PowerStaus = ""
        LL = ""
        n = 0
        Dim SendString As String = "Power ?;"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(SendString)
        Else
            SwitchAP1.WskClient.SendData(SendString)
        End If

        ' Environment.TickCount is in milliseconds, so the loop gives up after TimeOutdelaytime
        ' ms. Application.DoEvents lets other events run while waiting, which is how LL can change
        ' during the loop.
        cmddelay = Environment.TickCount
        Do
            If LL = "Power 01;" Then
                PowerStaus = "ON"
                Exit Do
            ElseIf LL = "Power 00;" Then
                PowerStaus = "OFF"
                Exit Do
            End If
            If Environment.TickCount - cmddelay >= TimeOutdelaytime Then Exit Do
            Application.DoEvents()
        Loop
        Runningcommand = False
        Exit Sub

Checkerror:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub
    ''' <summary>
    ''' Queries the lock state. A reply of DeviceName followed by " 01;" marks the panel locked with
    ''' a blue key, and " 00;" marks it unlocked with a white key.
    ''' </summary>
    Sub Check_LOCK_Status_5688()
        Dim retval As Boolean
        Dim n As Integer
        Dim cmddelay As Integer


        Dim PowerArray(0) As Byte

        Runningcommand = True

        On Error GoTo Checkerror
        COMPortON()
        retval = False
        LL = ""

        n = 0
        Dim SendString As String = "Lock ?;"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(SendString)
        Else
            SwitchAP1.WskClient.SendData(SendString)
        End If

        cmddelay = Environment.TickCount
        Do
            If LL = DeviceName & " 01;" Then
                LOCKPress = True
                LOCKon = True
                b5688LCM_btnLOCK.Image = My.Resources.b5688LCM_KEY_BLUE
                Exit Do
            ElseIf LL = DeviceName & " 00;" Then
                LOCKPress = False
                LOCKon = False
                b5688LCM_btnLOCK.Image = My.Resources.b5688LCM_KEY_WHITE
                Exit Do
            End If
            If Environment.TickCount - cmddelay >= TimeOutdelaytime Then Exit Do
            Application.DoEvents()
        Loop
        ' LL is emptied after the exchange so a later wait loop cannot match this stale reply.
        LL = ""
        Runningcommand = False
        Exit Sub

Checkerror:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub
    ''' <summary>
    ''' Returns all eight source status lights to white.
    ''' </summary>
    Sub Source_status_LED_Off_5688()

        b5688LCM_Light01.Image = My.Resources.b5688LCM_LIGHT_WHITE
        b5688LCM_Light02.Image = My.Resources.b5688LCM_LIGHT_WHITE
        b5688LCM_Light03.Image = My.Resources.b5688LCM_LIGHT_WHITE
        b5688LCM_Light04.Image = My.Resources.b5688LCM_LIGHT_WHITE
        b5688LCM_Light05.Image = My.Resources.b5688LCM_LIGHT_WHITE
        b5688LCM_Light06.Image = My.Resources.b5688LCM_LIGHT_WHITE
        b5688LCM_Light07.Image = My.Resources.b5688LCM_LIGHT_WHITE
        b5688LCM_Light08.Image = My.Resources.b5688LCM_LIGHT_WHITE
    End Sub
    ''' <summary>
    ''' Refreshes the whole panel from the device. If the power query times out, PowerStaus is ""
    ''' and nothing is redrawn.
    ''' </summary>
    Sub Update_device_status_5688()
        Check_Power_Status()
        If PowerStaus = "OFF" Then
            PowerButtonLCM5688.Image = My.Resources.b5688LCM_power_off
            All_number_LED_Off_5688LCM()
            All_Source_Dest_Butoons_OFF_5688()
            Source_status_LED_Off_5688()
        ElseIf PowerStaus = "ON" Then
            ' When power is on, clears the checked flag, redraws the screens, and rereads the
            ' source lights, the number LEDs and the lock state in that order.
            Update_device_status_Checked = False
            PowerButtonLCM5688.Image = My.Resources.b5688LCM_power_on
            Set_5688LCM_OUTPUT_INUP_Screen()
            Set_5688LCM_NUMBERS_Screen()
            Panel_source_status_LED_check_5688()
            Panel_number_LED_Windows_check_5688()
            Check_LOCK_Status_5688()

        End If
    End Sub

    ''' <summary>
    ''' Clicking the status picture forces a full refresh by clearing Update_device_status_Checked
    ''' first.
    ''' </summary>
    Private Sub PicStatus_5688_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicStatus_5688.Click
        Update_device_status_Checked = False
        Update_device_status_5688()
    End Sub

    ''' <summary>
    ''' The button is disabled for the whole exchange, so the DoEvents calls in the loops cannot
    ''' start a second power command. If there is no link, a connection is attempted. If it still
    ''' fails, the button is re-enabled and nothing is sent.
    ''' </summary>
    Private Sub PowerButtonLCM5688_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonLCM5688.Click
        Dim retval As Boolean
        Dim cmddelay As Integer


        Dim PowerArray(0) As Byte
        PowerButtonLCM5688.Enabled = False
        Dim Terminate
        Dim LinkTurnON As Boolean = False
        If Check_Link = False Then
            Panel_Connect()
            LinkTurnON = True
        End If
        If Check_Link = False Then
            PowerButtonLCM5688.Enabled = True
            Exit Sub
        End If
        Check_Power_Status()
        ' When the link has just been opened and the device already reports ON, the panel is drawn
        ' from the device and PowerStaus is forced to "OFF". The code below therefore sends "Power
        ' 01;" rather than switching the device off.
        If LinkTurnON = True And PowerStaus = "ON" Then
            Panel_source_status_LED_check_5688()
            Set_5688LCM_OUTPUT_INUP_Screen()
            Set_5688LCM_NUMBERS_Screen()
            Panel_number_LED_Windows_check_5688()
            PowerStaus = "OFF"
        End If
        Runningcommand = True

        LL = ""
        retval = False

        If PowerStaus = "OFF" Then
            Terminate = 0
            Dim SendString As String = "Power 01;"
            If RunByInternet = False Then
                SwitchAP1.SerialPort1.Write(SendString)
            Else
                SwitchAP1.WskClient.SendData(SendString)
            End If

            cmddelay = Environment.TickCount
            Do
                ' Each pass of the power-on wait sleeps 400 ms on the UI thread. Success is
                ' accepted on DeviceName followed by " 00;" or on any 34-character reply.
                ' DeviceName followed by " 01;" ends the wait with no change.
                Threading.Thread.Sleep(400)
                If LL = DeviceName & " 00;" Or LL.Length = 34 Then
                    PowerButtonLCM5688.Image = My.Resources.b5688LCM_power_on
                    Set_5688LCM_OUTPUT_INUP_Screen()
                    Set_5688LCM_NUMBERS_Screen()
                    Panel_source_status_LED_check_5688()
                    PowerStaus = "ON"
                    Poweri = "ON"
                    Application.DoEvents()

                    Exit Do
                ElseIf LL = DeviceName & " 01;" Then
                    Exit Do
                End If
                ' On timeout, neither the image nor PowerStaus changes, so the panel keeps its
                ' previous state.
                If Environment.TickCount - cmddelay >= TimeOutdelaytime Then Exit Do
                Application.DoEvents()
            Loop
        ElseIf PowerStaus = "ON" Then
            Terminate = 0
            Dim SendString As String = "Power 00;"
            If RunByInternet = False Then
                SwitchAP1.SerialPort1.Write(SendString)
            Else
                SwitchAP1.WskClient.SendData(SendString)
            End If

            cmddelay = Environment.TickCount
            Do
                ' Power-off counts as confirmed only on DeviceName followed by " 00;". It then
                ' darkens the digits, buttons and source lights and stops the LED timer. Poweri
                ' records the state for the return to SwitchAP1.
                If LL = DeviceName & " 00;" Then
                    PowerButtonLCM5688.Image = My.Resources.b5688LCM_power_off
                    All_number_LED_Off_5688LCM()
                    All_Source_Dest_Butoons_OFF_5688()
                    Source_status_LED_Off_5688()

                    PowerStaus = "OFF"
                    Poweri = "OFF"
                    b5688_tmrLED.Enabled = False
                    Application.DoEvents()
                    Exit Do
                ElseIf LL = DeviceName & " 01;" Then
                    Exit Do
                End If
                If Environment.TickCount - cmddelay >= TimeOutdelaytime Then Exit Do
                Application.DoEvents()
            Loop
        End If
        Runningcommand = False
        ' Re-enabled on every path that reaches here, including a timeout in either branch.
        PowerButtonLCM5688.Enabled = True
    End Sub
#End Region
#Region "Note"
    ''' <summary>
    ''' Closes the port, copies the last power state held in Poweri onto SwitchAP1's power button,
    ''' shows SwitchAP1 and closes this panel.
    ''' </summary>
    Private Sub cmdBackPic_5688_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBackPic_5688.Click
        COMPortOFF()
        If Poweri = "ON" Then
            SwitchAP1.PowerButton.BackgroundImage = My.Resources.POWER_ON
        Else
            SwitchAP1.PowerButton.BackgroundImage = My.Resources.POWER_OFF
        End If
        SwitchAP1.Show()
        Me.Close()
    End Sub
    ''' <summary>
    ''' The status picture shows red while hovered and returns to gray when the mouse leaves.
    ''' </summary>
    Private Sub PicStatus_5688_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicStatus_5688.MouseEnter
        PicStatus_5688.Image = My.Resources.b5688_STATUS_RED
    End Sub

    Private Sub PicStatus_5688_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicStatus_5688.MouseLeave
        PicStatus_5688.Image = My.Resources.b5688_STATUS_GRAY
    End Sub
    Private Sub cmdBackPic_5688_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBackPic_5688.MouseEnter
        cmdBackPic_5688.Image = My.Resources.b5688_back_red
    End Sub
#End Region
End Class
