' Handles the destination keys of a switch panel form. Each destination click is routed by the
' active mode flags (EDID, OFF, preview, save, ALL), and the click then does one of three things:
' it edits that destination's LED number, it sends a recall or memory command over the serial port
' or the WskClient, or it toggles the destination's selection. Selected destinations are kept in
' DesPress and blink through b5688_tmrLED, which inverts the shared LEDon phase on every tick.
' CurrentLEDnumber holds the numbers shown on the eight LEDs, and BeforeALL_CurrentLEDnumber holds
' a saved copy that a confirmed save fills and that the restore routine and OFF mode read back.
' Two more timers blink the PREV, ALL and SAVE keys while their modes are pending.
Partial Public Class Panel_new
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets all eight source light pictures to the same b5688_LIG_WH image, however many sources
    ''' the machine type uses.
    ''' </summary>
    Sub Source_status_LED_Off_5688()

        PicLight01_5688.Image = My.Resources.b5688_LIG_WH
        PicLight02_5688.Image = My.Resources.b5688_LIG_WH
        PicLight03_5688.Image = My.Resources.b5688_LIG_WH
        PicLight04_5688.Image = My.Resources.b5688_LIG_WH
        PicLight05_5688.Image = My.Resources.b5688_LIG_WH
        PicLight06_5688.Image = My.Resources.b5688_LIG_WH
        PicLight07_5688.Image = My.Resources.b5688_LIG_WH
        PicLight08_5688.Image = My.Resources.b5688_LIG_WH

    End Sub

    ''' <summary>
    ''' Blinks the selected destinations. On each tick, every selected destination LED is hidden
    ''' when LEDon is True and shown otherwise, and then LEDon is inverted, so each selected LED
    ''' completes one on/off cycle every two ticks. Unselected LEDs are left as they are, which is
    ''' why the deselect paths must set Visible back to True themselves.
    ''' </summary>
    Private Sub b5688_tmrLED_Tick(sender As System.Object, e As System.EventArgs) Handles b5688_tmrLED.Tick
        Dim ledoff As Boolean
        ledoff = True

        ' Only indexes 0 to 7 are checked, one per b5688_PicLED control, so DesPress must hold at
        ' least eight entries.
        For i = 0 To 7
            Select Case i
                Case 0
                    If DesPress(i) = True Then
                        If LEDon = True Then
                            b5688_PicLED1.Visible = False
                        Else
                            b5688_PicLED1.Visible = True
                            ledoff = False
                        End If
                    End If

                Case 1
                    If DesPress(i) = True Then
                        If LEDon = True Then
                            b5688_PicLED2.Visible = False
                        Else
                            b5688_PicLED2.Visible = True
                            ledoff = False
                        End If
                    End If

                Case 2
                    If DesPress(i) = True Then
                        If LEDon = True Then
                            b5688_PicLED3.Visible = False
                        Else
                            b5688_PicLED3.Visible = True
                            ledoff = False
                        End If
                    End If

                Case 3
                    If DesPress(i) = True Then
                        If LEDon = True Then
                            b5688_PicLED4.Visible = False
                        Else
                            b5688_PicLED4.Visible = True
                            ledoff = False
                        End If
                    End If

                Case 4
                    If DesPress(i) = True Then
                        If LEDon = True Then
                            b5688_PicLED5.Visible = False
                        Else
                            b5688_PicLED5.Visible = True
                            ledoff = False
                        End If
                    End If

                Case 5
                    If DesPress(i) = True Then
                        If LEDon = True Then
                            b5688_PicLED6.Visible = False
                        Else
                            b5688_PicLED6.Visible = True
                            ledoff = False
                        End If
                    End If

                Case 6
                    If DesPress(i) = True Then
                        If LEDon = True Then
                            b5688_PicLED7.Visible = False
                        Else
                            b5688_PicLED7.Visible = True
                            ledoff = False
                        End If
                    End If

                Case 7
                    If DesPress(i) = True Then
                        If LEDon = True Then
                            b5688_PicLED8.Visible = False
                        Else
                            b5688_PicLED8.Visible = True
                            ledoff = False
                        End If
                    End If

            End Select

        Next i

        ' The phase is inverted only after the loop, so every LED in one tick uses the same phase.
        ' For example, with LEDon True and LED1 and LED3 selected, both hide now and both show on
        ' the next tick.
        If LEDon = True Then
            LEDon = False
        Else
            LEDon = True
        End If

        If b5688_tmrLED.Enabled = False Then
            All_number_LED_On_5688()
            All_Source_Dest_Butoons_OFF_5688()
        End If

    End Sub

    ''' <summary>
    ''' Click on destination 1. Clicks are ignored while the power status is "OFF" or the panel is
    ''' locked. The branches are tested in a fixed order (EDID mode, OFF mode, preview, save, then
    ''' normal selection), and each of the first four exits once it has run.
    ''' </summary>
    Private Sub b5688_btnD1_Click(sender As System.Object, e As System.EventArgs) Handles b5688_btnD1.Click
        If PowerStaus = "OFF" Or LOCKon = True Then Exit Sub
        If EDIDPress = True Then

            ' In EDID mode the LED numbers are cleared and the saved snapshot is restored before
            ' LED1 is made visible. The chosen channel is kept as "01" in Set5688EDID_CH.
            All_number_LED_Off_5688()
            Recovery_Before_ALL_LEDs_5688()
            b5688_PicLED1.Visible = True
            Set5688EDID_CH = "01"
            EDID_DEST1_SOURCE2 = 1
            Exit Sub

        End If

        ' OFF mode toggles this destination between 0 and its saved number. Example: with saved
        ' "5" and current "5", a press sets current to "0" and shows image 0, and the next press
        ' restores "5" and image 5. When the saved value is "0" nothing changes, but OFFOK is
        ' still cleared.
        If OFFPress = True Then

            If BeforeALL_CurrentLEDnumber(0) <> "0" Then

                If CurrentLEDnumber(0) = "0" Then

                    CurrentLEDnumber(0) = BeforeALL_CurrentLEDnumber(0)

                    Dim readySWnumber As Integer
                    ' Val turns the saved text into a number, giving 0 for text that does not
                    ' start with digits. That number is used directly as the index into
                    ' b5688_ImageLED, so the image list needs an entry for every number that can
                    ' be stored.
                    readySWnumber = CInt(Val(BeforeALL_CurrentLEDnumber(0)))
                    b5688_PicLED1.Image = b5688_ImageLED.Images(readySWnumber)
                Else

                    CurrentLEDnumber(0) = "0"
                    b5688_PicLED1.Image = b5688_ImageLED.Images(0)

                End If
            End If
            OFFOK = False
            Exit Sub

        End If

        ' Preview and save address the destination by a zero-based two-digit code, so destination
        ' 1 is "00" and the preview command becomes "Recall00 ?;". Finalimage keeps the one-based
        ' button number.
        If PREVPress = True Then
            Finalimage = 1
            dest_source = "00"
            Preview_Channel_5688()
            Exit Sub
        End If
        If SAVEPress = True Then
            Finalimage = 1
            dest_source = "00"
            Save_in_Channel_5688()
            Exit Sub
        End If

        ' Normal selection path, taken only when no preview result is showing and OFFOK is False.
        If PreviewOK = False And OFFOK = False Then

            If ALLPress = False Then

                ' The button gets the BL image on every press in this path, whether the press
                ' selects or deselects.
                b5688_btnD1.Image = My.Resources.b5688_BTO_BL

                ' The first press marks the destination selected and starts the blink timer if it
                ' is not already running.
                If DesPress(0) = False Then
                    DesPress(0) = True

                    If b5688_tmrLED.Enabled = False Then
                        b5688_tmrLED.Enabled = True
                    End If
                Else
                    DesPress(0) = False

                    ' Deselecting forces the LED visible because the blink timer no longer touches
                    ' this LED, and it may have been hidden during the off phase.
                    b5688_PicLED1.Visible = True

                    ' The blink timer is stopped only when all eight destinations are deselected.
                    If DesPress(0) = False And DesPress(1) = False And DesPress(2) = False And DesPress(3) = False And DesPress(4) = False And DesPress(5) = False And DesPress(6) = False And DesPress(7) = False Then
                        b5688_tmrLED.Enabled = False
                    End If

                End If

            Else
                ' While ALL mode is active, a destination press does not toggle the selection; it
                ' only restores the saved LED numbers.
                Recovery_Before_ALL_LEDs_5688()

            End If

        End If

        ' After a successful preview, presses toggle the selection in the same way, but without
        ' the ALL check and without stopping the timer when all destinations are clear.
        If PreviewOK = True Then
            b5688_btnD1.Image = My.Resources.b5688_BTO_BL
            If DesPress(0) = False Then
                DesPress(0) = True

                If b5688_tmrLED.Enabled = False Then
                    b5688_tmrLED.Enabled = True
                End If
            Else
                DesPress(0) = False

                b5688_PicLED1.Visible = True

            End If

        End If

    End Sub

    ''' <summary>
    ''' Restores the eight LED numbers from the BeforeALL_CurrentLEDnumber snapshot, updating both
    ''' the images and CurrentLEDnumber, and then lays out the panel again for the current
    ''' MachineType. Example: a saved "3" shows image 3 on that LED and sets CurrentLEDnumber to
    ''' "3".
    ''' </summary>
    Sub Recovery_Before_ALL_LEDs_5688()

        Dim readySWnumber As Integer

        ' The same steps repeat for indexes 0 to 7: parse the saved text, show the matching image,
        ' copy the text. An empty or non-numeric saved entry gives index 0.
        readySWnumber = CInt(Val(BeforeALL_CurrentLEDnumber(0)))
        b5688_PicLED1.Image = b5688_ImageLED.Images(readySWnumber)

        CurrentLEDnumber(0) = BeforeALL_CurrentLEDnumber(0)

        readySWnumber = CInt(Val(BeforeALL_CurrentLEDnumber(1)))
        b5688_PicLED2.Image = b5688_ImageLED.Images(readySWnumber)

        CurrentLEDnumber(1) = BeforeALL_CurrentLEDnumber(1)

        readySWnumber = CInt(Val(BeforeALL_CurrentLEDnumber(2)))
        b5688_PicLED3.Image = b5688_ImageLED.Images(readySWnumber)

        CurrentLEDnumber(2) = BeforeALL_CurrentLEDnumber(2)

        readySWnumber = CInt(Val(BeforeALL_CurrentLEDnumber(3)))
        b5688_PicLED4.Image = b5688_ImageLED.Images(readySWnumber)

        CurrentLEDnumber(3) = BeforeALL_CurrentLEDnumber(3)

        readySWnumber = CInt(Val(BeforeALL_CurrentLEDnumber(4)))
        b5688_PicLED5.Image = b5688_ImageLED.Images(readySWnumber)

        CurrentLEDnumber(4) = BeforeALL_CurrentLEDnumber(4)

        readySWnumber = CInt(Val(BeforeALL_CurrentLEDnumber(5)))
        b5688_PicLED6.Image = b5688_ImageLED.Images(readySWnumber)

        CurrentLEDnumber(5) = BeforeALL_CurrentLEDnumber(5)

        readySWnumber = CInt(Val(BeforeALL_CurrentLEDnumber(6)))
        b5688_PicLED7.Image = b5688_ImageLED.Images(readySWnumber)

        CurrentLEDnumber(6) = BeforeALL_CurrentLEDnumber(6)

        readySWnumber = CInt(Val(BeforeALL_CurrentLEDnumber(7)))
        b5688_PicLED8.Image = b5688_ImageLED.Images(readySWnumber)

        CurrentLEDnumber(7) = BeforeALL_CurrentLEDnumber(7)

        '------------------------------

        Set_5688Panel_icon_Locations()

        ' Each machine type sets the source and destination counts and picks a layout routine, and
        ' every case calls Set_5688Panel_icon_Show first. The counts used (sources/destinations)
        ' are 8/8, 4/4, 4/8, 2/2, 2/4, 4/2, 8/4 and 8/2. A type that is not listed keeps its
        ' current counts and gets only the layout call made before the Select.
        Select Case MachineType

            Case "SB5688"

                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 8
                DestnationNumber_56XX = 8
                Set_5688Panel_icon_Locations()

            Case "5688SC"

                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 8
                DestnationNumber_56XX = 8
                Set_5688Panel_icon_Locations()

            Case "5688SE"

                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 8
                DestnationNumber_56XX = 8
                Set_5688Panel_icon_Locations()

            Case "8802SC"

                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 8
                DestnationNumber_56XX = 8
                Set_5688Panel_icon_Locations()

            Case "8802SE"

                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 8
                DestnationNumber_56XX = 8
                Set_5688Panel_icon_Locations()

            Case "5645SC"

                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 4
                DestnationNumber_56XX = 4
                Set_5645Panel_icon_Locations()

            Case "5645SE"

                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 4
                DestnationNumber_56XX = 4
                Set_5645Panel_icon_Locations()

            Case "5648SC"

                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 4
                DestnationNumber_56XX = 8
                Set_5648Panel_icon_Locations()

            Case "5648SE"
                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 4
                DestnationNumber_56XX = 8
                Set_5648Panel_icon_Locations()

            Case "2208SC"

                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 2
                DestnationNumber_56XX = 2
                Set_2208Panel_icon_Locations()


            Case "2208SE"

                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 2
                DestnationNumber_56XX = 2
                Set_2208Panel_icon_Locations()

            Case "2408SC"
                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 2
                DestnationNumber_56XX = 4
                Set_2408Panel_icon_Locations()

            Case "2408SE"
                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 2
                DestnationNumber_56XX = 4
                Set_2408Panel_icon_Locations()


            Case "5642SC"

                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 4
                DestnationNumber_56XX = 2
                Set_5642Panel_icon_Locations()


            Case "5642SE"

                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 4
                DestnationNumber_56XX = 2
                Set_5642Panel_icon_Locations()

            ' The eight-source types with four or with two destinations share
            ' Set_5682Panel_icon_Locations.
            Case "5684SC"

                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 8
                DestnationNumber_56XX = 4
                Set_5682Panel_icon_Locations()


            Case "5684SE"

                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 8
                DestnationNumber_56XX = 4
                Set_5682Panel_icon_Locations()

            Case "5682SC"

                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 8
                DestnationNumber_56XX = 2
                Set_5682Panel_icon_Locations()

            Case "5682SE"

                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 8
                DestnationNumber_56XX = 2
                Set_5682Panel_icon_Locations()

        End Select

    End Sub


    ''' <summary>
    ''' Asks the device for the routing stored under dest_source and shows it on the eight LEDs.
    ''' Runningcommand stays True for the whole exchange. The loop polls LL for up to 3000 ms of
    ''' Environment.TickCount and calls DoEvents between checks, so the form keeps processing
    ''' messages while it waits.
    ''' </summary>
    Sub Preview_Channel_5688()

        ' Any runtime error jumps to GERROR5688, for example a reply too short for the Substring
        ' calls or an image index outside b5688_ImageLED. That handler is the only path in this
        ' method that calls COMPortOFF.
        On Error GoTo GERROR5688

        Dim AA As Boolean
        Dim BB As Byte
        Dim A(0) As Byte

        Runningcommand = True

        COMPortON()

        AA = False
        ' LL is cleared before sending so that an earlier value cannot satisfy the wait loop.
        LL = ""

        BB = CByte(0)


        ' RunByInternet selects the transport; the command text is the same on both.
        If RunByInternet = False Then

            SwitchAP1.SerialPort1.Write("Recall" + dest_source + " ?;")

        Else
            SwitchAP1.WskClient.SendData("Recall" + dest_source + " ?;")

        End If

        Dim TickCount3 As Integer
        TickCount3 = System.Environment.TickCount

        Do

            ' A value equal to DeviceName followed by " 01;" ends the wait without changing any
            ' LED.
            If LL = DeviceName + " 01;" Then Exit Do

            ' The Like pattern "Recall*;" accepts any text that starts with "Recall" and ends with
            ' ";".
            AA = LL Like "Recall*;"

            If AA = True Then
                Dim JJ As Integer

                ' The reply carries eight two-digit numbers at zero-based characters 9-10, 11-12
                ' and so on up to 23-24, one per LED in order. Example: "03" at 9-10 gives JJ 3,
                ' image 3 on LED1 and CurrentLEDnumber(0) "3". Str adds a leading space to
                ' positive numbers, which Trim removes.
                JJ = CInt(Val(LL.Substring(9, 2)))
                b5688_PicLED1.Image = b5688_ImageLED.Images(JJ)
                CurrentLEDnumber(0) = Str(JJ).Trim

                JJ = CInt(Val(LL.Substring(11, 2)))
                b5688_PicLED2.Image = b5688_ImageLED.Images(JJ)
                CurrentLEDnumber(1) = Str(JJ).Trim


                JJ = CInt(Val(LL.Substring(13, 2)))
                b5688_PicLED3.Image = b5688_ImageLED.Images(JJ)
                CurrentLEDnumber(2) = Str(JJ).Trim

                JJ = CInt(Val(LL.Substring(15, 2)))
                b5688_PicLED4.Image = b5688_ImageLED.Images(JJ)
                CurrentLEDnumber(3) = Str(JJ).Trim

                JJ = CInt(Val(LL.Substring(17, 2)))
                b5688_PicLED5.Image = b5688_ImageLED.Images(JJ)
                CurrentLEDnumber(4) = Str(JJ).Trim

                JJ = CInt(Val(LL.Substring(19, 2)))
                b5688_PicLED6.Image = b5688_ImageLED.Images(JJ)
                CurrentLEDnumber(5) = Str(JJ).Trim

                JJ = CInt(Val(LL.Substring(21, 2)))
                b5688_PicLED7.Image = b5688_ImageLED.Images(JJ)
                CurrentLEDnumber(6) = Str(JJ).Trim

                JJ = CInt(Val(LL.Substring(23, 2)))
                b5688_PicLED8.Image = b5688_ImageLED.Images(JJ)
                CurrentLEDnumber(7) = Str(JJ).Trim

                ' A matched reply ends preview-pending mode. PREV blinking stops with the key left
                ' on the BL image, and PreviewOK sends later destination clicks to their
                ' post-preview branch.
                PREVPress = False
                PREVon = True
                PreviewOK = True

                b5688_trmPREV.Enabled = False
                b5688_btnPREV.Image = My.Resources.b5688_7KEY_BL

                Exit Do

            End If

            ' The loop ends after 3000 ms whether or not a reply arrived; on a timeout the LEDs
            ' keep their previous numbers.
            If (System.Environment.TickCount - TickCount3) >= 3000 Then Exit Do

            Application.DoEvents()

        Loop

        ' Shared state is reset on a normal exit so the next command starts from an empty LL with
        ' Runningcommand False.
        LL = ""
        AA = False
        Runningcommand = False
        Exit Sub
GERROR5688:

        Runningcommand = False

        System.Windows.Forms.Application.DoEvents()

        COMPortOFF()

    End Sub

    ''' <summary>
    ''' Sends "Memory " plus dest_source plus ";" (for example "Memory 00;") and waits for the
    ''' device's answer. It polls LL with DoEvents until TimeOutdelaytime milliseconds have passed,
    ''' and uses the same error handling as Preview_Channel_5688.
    ''' </summary>
    Sub Save_in_Channel_5688()

        On Error GoTo GERROR5688

        Dim AA As Boolean
        Dim BB As Byte
        Dim A(0) As Byte

        Runningcommand = True

        COMPortON()

        AA = False
        LL = ""
        LL = ""

        BB = CByte(0)

        If RunByInternet = False Then

            SwitchAP1.SerialPort1.Write("Memory " + dest_source + ";")

        Else
            SwitchAP1.WskClient.SendData("Memory " + dest_source + ";")

        End If

        Dim TickCount3 As Integer
        TickCount3 = System.Environment.TickCount

        Do

            ' A " 01;" answer ends the wait, leaves the snapshot unchanged and keeps save mode
            ' active.
            If LL = DeviceName + " 01;" Then Exit Do


            ' Only the " 00;" answer counts as success. The current LED numbers are copied into
            ' BeforeALL_CurrentLEDnumber, so they become the values later restored by
            ' Recovery_Before_ALL_LEDs_5688 and toggled by OFF mode. Save mode is then ended and
            ' the SAVE key is set to WH.
            If LL = DeviceName + " 00;" Then

                BeforeALL_CurrentLEDnumber(0) = CurrentLEDnumber(0)
                BeforeALL_CurrentLEDnumber(1) = CurrentLEDnumber(1)
                BeforeALL_CurrentLEDnumber(2) = CurrentLEDnumber(2)
                BeforeALL_CurrentLEDnumber(3) = CurrentLEDnumber(3)
                BeforeALL_CurrentLEDnumber(4) = CurrentLEDnumber(4)
                BeforeALL_CurrentLEDnumber(5) = CurrentLEDnumber(5)
                BeforeALL_CurrentLEDnumber(6) = CurrentLEDnumber(6)
                BeforeALL_CurrentLEDnumber(7) = CurrentLEDnumber(7)

                SAVEPress = False
                SAVEon = False

                b5688_trmAll_Save.Enabled = False
                b5688_btnSAVE.Image = My.Resources.b5688_7KEY_WH


                Exit Do
            End If


            ' This timeout uses the shared TimeOutdelaytime instead of the fixed 3000 ms used by
            ' the preview.
            If (System.Environment.TickCount - TickCount3) >= TimeOutdelaytime Then Exit Do

            Application.DoEvents()

        Loop


        LL = ""
        AA = False
        Runningcommand = False

        Exit Sub

GERROR5688:

        Runningcommand = False

        System.Windows.Forms.Application.DoEvents()

        COMPortOFF()

    End Sub

    ''' <summary>
    ''' Blinks the PREV key while PREVPress is True by swapping the GY and BL images on each tick,
    ''' with PREVon holding the current phase.
    ''' </summary>
    Private Sub b5688_trmPREV_Tick(sender As System.Object, e As System.EventArgs) Handles b5688_trmPREV.Tick

        If PREVon = False And PREVPress = True Then
            If PREVPress = True Then

                b5688_btnPREV.Image = My.Resources.b5688_7KEY_GY
                PREVon = True
            End If

        ElseIf PREVon = True And PREVPress = True Then
            If PREVPress = True Then
                b5688_btnPREV.Image = My.Resources.b5688_7KEY_BL
                PREVon = False
            End If
        End If

        ' When the timer has been turned off, the key returns to its idle WH image.
        If b5688_trmPREV.Enabled = False Then
            b5688_btnPREV.Image = My.Resources.b5688_7KEY_WH
        End If
    End Sub

    ''' <summary>
    ''' One timer blinks both ALL and SAVE, with ALLon and SAVEon as their phases. If either pending
    ''' key is in its off phase, every pending key is set to GY and marked on, so when both are
    ''' pending their phases line up after one tick and then alternate together between GY and BL.
    ''' </summary>
    Private Sub b5688_trmAll_Save_Tick(sender As System.Object, e As System.EventArgs) Handles b5688_trmAll_Save.Tick

        If (ALLon = False And ALLPress = True) Or (SAVEon = False And SAVEPress = True) Then

            If ALLPress = True Then
                b5688_btnALL.Image = My.Resources.b5688_7KEY_GY
                ALLon = True
            End If
            If SAVEPress = True Then
                b5688_btnSAVE.Image = My.Resources.b5688_7KEY_GY
                SAVEon = True
            End If

        ElseIf (ALLon = True And ALLPress = True) Or (SAVEon = True And SAVEPress = True) Then
            If ALLPress = True Then
                b5688_btnALL.Image = My.Resources.b5688_7KEY_BL
                ALLon = False
            End If

            If SAVEPress = True Then
                b5688_btnSAVE.Image = My.Resources.b5688_7KEY_BL
                SAVEon = False
            End If
        End If

        ' Both keys are reset to WH when the timer has been disabled.
        If b5688_trmAll_Save.Enabled = False Then
            b5688_btnALL.Image = My.Resources.b5688_7KEY_WH
            b5688_btnSAVE.Image = My.Resources.b5688_7KEY_WH
        End If
    End Sub

    ''' <summary>
    ''' Destination 2 uses the same branch order as destination 1, with index 1, EDID channel "02"
    ''' and device code "01".
    ''' </summary>
    Private Sub b5688_btnD2_Click(sender As System.Object, e As System.EventArgs) Handles b5688_btnD2.Click
        If PowerStaus = "OFF" Or LOCKon = True Then Exit Sub
        If EDIDPress = True Then

            All_number_LED_Off_5688()
            Recovery_Before_ALL_LEDs_5688()
            b5688_PicLED2.Visible = True
            Set5688EDID_CH = "02"
            EDID_DEST1_SOURCE2 = 1
            Exit Sub

        End If

        ' OFF toggle for index 1, following the 0/saved-number pattern described for destination
        ' 1.
        If OFFPress = True Then
            If BeforeALL_CurrentLEDnumber(1) <> "0" Then

                If CurrentLEDnumber(1) = "0" Then


                    CurrentLEDnumber(1) = BeforeALL_CurrentLEDnumber(1)

                    Dim readySWnumber As Integer
                    readySWnumber = CInt(Val(BeforeALL_CurrentLEDnumber(1)))
                    b5688_PicLED2.Image = b5688_ImageLED.Images(readySWnumber)
                Else

                    CurrentLEDnumber(1) = "0"
                    b5688_PicLED2.Image = b5688_ImageLED.Images(0)

                End If
            End If
            OFFOK = False
            Exit Sub
        End If

        ' The device code is one less than the button number, so Finalimage 2 goes with "01" and
        ' the preview sends "Recall01 ?;".
        If PREVPress = True Then
            Finalimage = 2
            dest_source = "01"
            Preview_Channel_5688()
            Exit Sub
        End If
        If SAVEPress = True Then
            Finalimage = 2
            dest_source = "01"
            Save_in_Channel_5688()
            Exit Sub
        End If

        ' Normal selection for index 1; the blink timer stops only once all eight DesPress entries
        ' are False.
        If PreviewOK = False And OFFOK = False Then

            If ALLPress = False Then
                b5688_btnD2.Image = My.Resources.b5688_BTO_BL

                If DesPress(1) = False Then
                    DesPress(1) = True

                    If b5688_tmrLED.Enabled = False Then
                        b5688_tmrLED.Enabled = True
                    End If
                Else
                    DesPress(1) = False

                    ' The LED is made visible on deselect because the blink timer skips unselected
                    ' LEDs and may have left this one hidden.
                    b5688_PicLED2.Visible = True

                    If DesPress(0) = False And DesPress(1) = False And DesPress(2) = False And DesPress(3) = False And DesPress(4) = False And DesPress(5) = False And DesPress(6) = False And DesPress(7) = False Then
                        b5688_tmrLED.Enabled = False
                    End If

                End If

            Else
                Recovery_Before_ALL_LEDs_5688()

            End If

        End If

        If PreviewOK = True Then

            b5688_btnD2.Image = My.Resources.b5688_BTO_BL

            If DesPress(1) = False Then
                DesPress(1) = True

                If b5688_tmrLED.Enabled = False Then
                    b5688_tmrLED.Enabled = True
                End If
            Else
                DesPress(1) = False

                b5688_PicLED2.Visible = True

            End If

        End If


    End Sub

    ''' <summary>
    ''' Destination 3 uses index 2, EDID channel "03" and device code "02", with the same branch
    ''' order as destination 1.
    ''' </summary>
    Private Sub b5688_btnD3_Click(sender As System.Object, e As System.EventArgs) Handles b5688_btnD3.Click
        If PowerStaus = "OFF" Or LOCKon = True Then Exit Sub
        If EDIDPress = True Then

            All_number_LED_Off_5688()
            Recovery_Before_ALL_LEDs_5688()
            b5688_PicLED3.Visible = True
            Set5688EDID_CH = "03"
            EDID_DEST1_SOURCE2 = 1
            Exit Sub

        End If

        If OFFPress = True Then

            ' The OFF toggle acts only when a nonzero number has been saved for index 2; otherwise
            ' it just clears OFFOK.
            If BeforeALL_CurrentLEDnumber(2) <> "0" Then

                If CurrentLEDnumber(2) = "0" Then


                    CurrentLEDnumber(2) = BeforeALL_CurrentLEDnumber(2)

                    Dim readySWnumber As Integer
                    readySWnumber = CInt(Val(BeforeALL_CurrentLEDnumber(2)))
                    b5688_PicLED3.Image = b5688_ImageLED.Images(readySWnumber)
                Else

                    CurrentLEDnumber(2) = "0"
                    b5688_PicLED3.Image = b5688_ImageLED.Images(0)

                End If
            End If
            OFFOK = False
            Exit Sub

        End If

        If PREVPress = True Then
            Finalimage = 3
            dest_source = "02"
            Preview_Channel_5688()
            Exit Sub
        End If
        ' For this button a save sends "Memory 02;".
        If SAVEPress = True Then
            Finalimage = 3
            dest_source = "02"
            Save_in_Channel_5688()
            Exit Sub
        End If

        If PreviewOK = False And OFFOK = False Then

            If ALLPress = False Then
                b5688_btnD3.Image = My.Resources.b5688_BTO_BL

                If DesPress(2) = False Then
                    DesPress(2) = True

                    If b5688_tmrLED.Enabled = False Then
                        b5688_tmrLED.Enabled = True
                    End If
                Else
                    DesPress(2) = False

                    b5688_PicLED3.Visible = True

                    If DesPress(0) = False And DesPress(1) = False And DesPress(2) = False And DesPress(3) = False And DesPress(4) = False And DesPress(5) = False And DesPress(6) = False And DesPress(7) = False Then
                        b5688_tmrLED.Enabled = False
                    End If

                End If

            Else
                ' In ALL mode the press restores all eight saved LED numbers instead of changing
                ' the selection.
                Recovery_Before_ALL_LEDs_5688()

            End If
        End If

        ' Post-preview toggle for index 2; deselecting here does not stop the blink timer.
        If PreviewOK = True Then
            b5688_btnD3.Image = My.Resources.b5688_BTO_BL
            If DesPress(2) = False Then
                DesPress(2) = True

                If b5688_tmrLED.Enabled = False Then
                    b5688_tmrLED.Enabled = True
                End If
            Else
                DesPress(2) = False

                b5688_PicLED3.Visible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Destination 4 uses index 3, EDID channel "04" and device code "03", with the same branch
    ''' order as destination 1.
    ''' </summary>
    Private Sub b5688_btnD4_Click(sender As System.Object, e As System.EventArgs) Handles b5688_btnD4.Click
        If PowerStaus = "OFF" Or LOCKon = True Then Exit Sub
        If EDIDPress = True Then

            All_number_LED_Off_5688()
            Recovery_Before_ALL_LEDs_5688()
            b5688_PicLED4.Visible = True
            Set5688EDID_CH = "04"
            EDID_DEST1_SOURCE2 = 1
            Exit Sub

        End If

        ' Example for index 3: with saved "2" and current "2", a press shows image 0 and stores
        ' "0", and the next press restores "2".
        If OFFPress = True Then
            If BeforeALL_CurrentLEDnumber(3) <> "0" Then
                If CurrentLEDnumber(3) = "0" Then
                    CurrentLEDnumber(3) = BeforeALL_CurrentLEDnumber(3)

                    Dim readySWnumber As Integer
                    readySWnumber = CInt(Val(BeforeALL_CurrentLEDnumber(3)))
                    b5688_PicLED4.Image = b5688_ImageLED.Images(readySWnumber)
                Else
                    CurrentLEDnumber(3) = "0"
                    b5688_PicLED4.Image = b5688_ImageLED.Images(0)
                End If
            End If

            OFFOK = False
            Exit Sub
        End If

        If PREVPress = True Then
            Finalimage = 4
            dest_source = "03"
            Preview_Channel_5688()
            Exit Sub
        End If
        ' For this button a save sends "Memory 03;" and, on a " 00;" answer, snapshots all eight
        ' LED numbers, not only this destination's.
        If SAVEPress = True Then
            Finalimage = 4
            dest_source = "03"
            Save_in_Channel_5688()
            Exit Sub
        End If

        If PreviewOK = False And OFFOK = False Then

            If ALLPress = False Then

                b5688_btnD4.Image = My.Resources.b5688_BTO_BL

                If DesPress(3) = False Then
                    DesPress(3) = True

                    If b5688_tmrLED.Enabled = False Then
                        b5688_tmrLED.Enabled = True
                    End If
                Else
                    DesPress(3) = False

                    b5688_PicLED4.Visible = True

                    ' With no destination left selected, the blink stops; the LED was already made
                    ' visible above, so no LED stays hidden.
                    If DesPress(0) = False And DesPress(1) = False And DesPress(2) = False And DesPress(3) = False And DesPress(4) = False And DesPress(5) = False And DesPress(6) = False And DesPress(7) = False Then
                        b5688_tmrLED.Enabled = False
                    End If

                End If

            Else
                Recovery_Before_ALL_LEDs_5688()

            End If
        End If

        ' Post-preview toggle for index 3; selecting starts the blink timer if it is off.
        If PreviewOK = True Then
            b5688_btnD4.Image = My.Resources.b5688_BTO_BL

            If DesPress(3) = False Then
                DesPress(3) = True

                If b5688_tmrLED.Enabled = False Then
                    b5688_tmrLED.Enabled = True
                End If
            Else
                DesPress(3) = False

                b5688_PicLED4.Visible = True

            End If
        End If
    End Sub
End Class
