' Drives an eight-digit picture-box display on the form and the front-panel ALL, OFF and PREV
' keys, and sends output selections to the device. Each Set_5688_EDID*_Screen method first calls
' Setting_8LED_Location_56XX to make all eight boxes visible and place them from
' LocationData_5688, then assigns glyph images or hides unused positions, so the order of those
' two steps matters. The DesPress array of eight flags links the rest: All_LEDs_On_5688 paints the
' chosen number Finalimage into each flagged position and clears its flag, while Destnation_out
' sends one command per flagged position over the serial port or the socket and waits for a reply
' in LL. The key handlers share the ALLPress, OFFPress, PREVPress, SAVEPress and EDIDPress flags
' as a mutual lock, and they start or stop blink timers whose tick handlers swap the key images.
Partial Public Class Panel_new
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the E, T and L glyph resources in positions 3 to 5 and hides the other five positions.
    ''' </summary>
    Sub Set_5688_EDID12_EtL_Screen()

        ' The layout call must come first because it sets every box visible again, so the hides
        ' below would be undone if the order were swapped.
        Setting_8LED_Location_56XX()

        b5688_PicLED1.Visible = False
        b5688_PicLED2.Visible = False
        b5688_PicLED3.Image = My.Resources.b5688_E
        b5688_PicLED4.Image = My.Resources.b5688_T
        b5688_PicLED5.Image = My.Resources.b5688_L
        b5688_PicLED6.Visible = False
        b5688_PicLED7.Visible = False
        b5688_PicLED8.Visible = False

    End Sub

    ''' <summary>
    ''' Resets the layout shared by every screen method: all eight boxes are made visible and placed
    ''' from entries 9 through 16 of LocationData_5688, with box 1 at entry 9 up to box 8 at entry
    ''' 16.
    ''' </summary>
    Sub Setting_8LED_Location_56XX()

        b5688_PicLED1.Visible = True
        b5688_PicLED2.Visible = True
        b5688_PicLED3.Visible = True
        b5688_PicLED4.Visible = True
        b5688_PicLED5.Visible = True
        b5688_PicLED6.Visible = True
        b5688_PicLED7.Visible = True
        b5688_PicLED8.Visible = True

        b5688_PicLED1.Location = New Point(LocationData_5688(9))
        b5688_PicLED2.Location = New Point(LocationData_5688(10))
        b5688_PicLED3.Location = New Point(LocationData_5688(11))
        b5688_PicLED4.Location = New Point(LocationData_5688(12))
        b5688_PicLED5.Location = New Point(LocationData_5688(13))
        b5688_PicLED6.Location = New Point(LocationData_5688(14))
        b5688_PicLED7.Location = New Point(LocationData_5688(15))
        b5688_PicLED8.Location = New Point(LocationData_5688(16))

    End Sub

    ''' <summary>
    ''' Four-glyph label in positions 3 to 6 (the A, U, T and O resources), with positions 1, 2, 7
    ''' and 8 hidden rather than blanked.
    ''' </summary>
    Sub Set_5688_EDID1_Auto_Screen()

        Setting_8LED_Location_56XX()

        b5688_PicLED1.Visible = False
        b5688_PicLED2.Visible = False
        b5688_PicLED3.Image = My.Resources.b5688_A
        b5688_PicLED4.Image = My.Resources.b5688_U
        b5688_PicLED5.Image = My.Resources.b5688_T
        b5688_PicLED6.Image = My.Resources.b5688_O
        b5688_PicLED7.Visible = False
        b5688_PicLED8.Visible = False

    End Sub

    ''' <summary>
    ''' Uses all eight positions, so nothing is hidden; this screen and the next two differ only in
    ''' positions 7 and 8.
    ''' </summary>
    Sub Set_5688_EDID2_1080P_2c_Screen()

        Setting_8LED_Location_56XX()

        b5688_PicLED1.Image = My.Resources.b5688_1
        b5688_PicLED2.Image = My.Resources.b5688_0
        b5688_PicLED3.Image = My.Resources.b5688_8
        b5688_PicLED4.Image = My.Resources.b5688_0
        b5688_PicLED5.Image = My.Resources.b5688_P
        b5688_PicLED6.Image = My.Resources.b5688__
        b5688_PicLED7.Image = My.Resources.b5688_2
        b5688_PicLED8.Image = My.Resources.b5688_C

    End Sub

    Sub Set_5688_EDID3_1080P_51_Screen()

        Setting_8LED_Location_56XX()

        b5688_PicLED1.Image = My.Resources.b5688_1
        b5688_PicLED2.Image = My.Resources.b5688_0
        b5688_PicLED3.Image = My.Resources.b5688_8
        b5688_PicLED4.Image = My.Resources.b5688_0
        b5688_PicLED5.Image = My.Resources.b5688_P
        b5688_PicLED6.Image = My.Resources.b5688__
        b5688_PicLED7.Image = My.Resources.b5688_5
        b5688_PicLED8.Image = My.Resources.b5688_1

    End Sub

    Sub Set_5688_EDID4_1080P_71_Screen()

        Setting_8LED_Location_56XX()

        b5688_PicLED1.Image = My.Resources.b5688_1
        b5688_PicLED2.Image = My.Resources.b5688_0
        b5688_PicLED3.Image = My.Resources.b5688_8
        b5688_PicLED4.Image = My.Resources.b5688_0
        b5688_PicLED5.Image = My.Resources.b5688_P
        b5688_PicLED6.Image = My.Resources.b5688__
        b5688_PicLED7.Image = My.Resources.b5688_7
        b5688_PicLED8.Image = My.Resources.b5688_1

    End Sub

    ''' <summary>
    ''' Differs from Set_5688_EDID2_1080P_2c_Screen only in position 5, which gets the 1 glyph
    ''' instead of P.
    ''' </summary>
    Sub Set_5688_EDID5_10801080I_2c_Screen()

        Setting_8LED_Location_56XX()

        b5688_PicLED1.Image = My.Resources.b5688_1
        b5688_PicLED2.Image = My.Resources.b5688_0
        b5688_PicLED3.Image = My.Resources.b5688_8
        b5688_PicLED4.Image = My.Resources.b5688_0
        b5688_PicLED5.Image = My.Resources.b5688_1
        b5688_PicLED6.Image = My.Resources.b5688__
        b5688_PicLED7.Image = My.Resources.b5688_2
        b5688_PicLED8.Image = My.Resources.b5688_C

    End Sub

    ''' <summary>
    ''' The value needs only seven glyphs, so position 1 is hidden and the text starts at position
    ''' 2.
    ''' </summary>
    Sub Set_5688_EDID6_720P_2c_Screen()

        Setting_8LED_Location_56XX()

        b5688_PicLED1.Visible = False
        b5688_PicLED2.Image = My.Resources.b5688_7
        b5688_PicLED3.Image = My.Resources.b5688_2
        b5688_PicLED4.Image = My.Resources.b5688_0
        b5688_PicLED5.Image = My.Resources.b5688_P
        b5688_PicLED6.Image = My.Resources.b5688__
        b5688_PicLED7.Image = My.Resources.b5688_2
        b5688_PicLED8.Image = My.Resources.b5688_C

    End Sub

    ''' <summary>
    ''' Fills all eight positions with digit glyphs and no separator, four digits in each half.
    ''' </summary>
    Sub Set_5688_EDID7_1920x1200_Screen()

        Setting_8LED_Location_56XX()

        b5688_PicLED1.Image = My.Resources.b5688_1
        b5688_PicLED2.Image = My.Resources.b5688_9
        b5688_PicLED3.Image = My.Resources.b5688_2
        b5688_PicLED4.Image = My.Resources.b5688_0
        b5688_PicLED5.Image = My.Resources.b5688_1
        b5688_PicLED6.Image = My.Resources.b5688_2
        b5688_PicLED7.Image = My.Resources.b5688_0
        b5688_PicLED8.Image = My.Resources.b5688_0

    End Sub

    Sub Set_5688_EDID8_1920x1080_Screen()

        Setting_8LED_Location_56XX()

        b5688_PicLED1.Image = My.Resources.b5688_1
        b5688_PicLED2.Image = My.Resources.b5688_9
        b5688_PicLED3.Image = My.Resources.b5688_2
        b5688_PicLED4.Image = My.Resources.b5688_0
        b5688_PicLED5.Image = My.Resources.b5688_1
        b5688_PicLED6.Image = My.Resources.b5688_0
        b5688_PicLED7.Image = My.Resources.b5688_8
        b5688_PicLED8.Image = My.Resources.b5688_0

    End Sub

    Sub Set_5688_EDID9_1280x1024_Screen()

        Setting_8LED_Location_56XX()

        b5688_PicLED1.Image = My.Resources.b5688_1
        b5688_PicLED2.Image = My.Resources.b5688_2
        b5688_PicLED3.Image = My.Resources.b5688_8
        b5688_PicLED4.Image = My.Resources.b5688_0
        b5688_PicLED5.Image = My.Resources.b5688_1
        b5688_PicLED6.Image = My.Resources.b5688_0
        b5688_PicLED7.Image = My.Resources.b5688_2
        b5688_PicLED8.Image = My.Resources.b5688_4

    End Sub

    ''' <summary>
    ''' Position 5 is hidden to split the four-digit group in positions 1 to 4 from the three-digit
    ''' group in positions 6 to 8.
    ''' </summary>
    Sub Set_5688_EDID10_1280x800_Screen()

        Setting_8LED_Location_56XX()

        b5688_PicLED1.Image = My.Resources.b5688_1
        b5688_PicLED2.Image = My.Resources.b5688_2
        b5688_PicLED3.Image = My.Resources.b5688_8
        b5688_PicLED4.Image = My.Resources.b5688_0
        b5688_PicLED5.Visible = False
        b5688_PicLED6.Image = My.Resources.b5688_8
        b5688_PicLED7.Image = My.Resources.b5688_0
        b5688_PicLED8.Image = My.Resources.b5688_0

    End Sub

    ''' <summary>
    ''' Uses the same split as Set_5688_EDID10_1280x800_Screen, with position 5 hidden between the
    ''' two digit groups.
    ''' </summary>
    Sub Set_5688_EDID11_1024x768_Screen()

        Setting_8LED_Location_56XX()

        b5688_PicLED1.Image = My.Resources.b5688_1
        b5688_PicLED2.Image = My.Resources.b5688_0
        b5688_PicLED3.Image = My.Resources.b5688_2
        b5688_PicLED4.Image = My.Resources.b5688_4
        b5688_PicLED5.Visible = False
        b5688_PicLED6.Image = My.Resources.b5688_7
        b5688_PicLED7.Image = My.Resources.b5688_6
        b5688_PicLED8.Image = My.Resources.b5688_8

    End Sub

    ''' <summary>
    ''' Writes the digit image at index Finalimage of b5688_ImageLED into every position whose
    ''' DesPress flag is set, after All_number_LED_On_5688 has run. For each such position it stores
    ''' the number as text in CurrentLEDnumber and clears the flag, so a second call without new
    ''' selections changes nothing. Example: Finalimage = 3 with only DesPress(1) and DesPress(6)
    ''' set puts image 3 in boxes 2 and 7 and stores "3" at indices 1 and 6.
    ''' </summary>
    Sub All_LEDs_On_5688()

        ' 所有的Ｌ，從第一顆(Index = 0)開始,第一顆到第八顆

        All_number_LED_On_5688()

        ' Loop index i maps to box i + 1, to DesPress(i) and to CurrentLEDnumber(i).
        For i = 0 To 7

            Select Case i

                Case 0

                    If DesPress(i) Then 'L1， DesPress(0)
                        b5688_PicLED1.Image = b5688_ImageLED.Images(Finalimage) ' 秀數字
                        ' Str puts a leading space before a non-negative number, so Trim is
                        ' needed; Finalimage 3 gives " 3" and then "3".
                        CurrentLEDnumber(i) = Str(Finalimage).Trim
                        DesPress(i) = False
                    End If

                Case 1

                    If DesPress(i) Then 'L2， DesPress(1)
                        b5688_PicLED2.Image = b5688_ImageLED.Images(Finalimage) ' 秀數字
                        CurrentLEDnumber(i) = Str(Finalimage).Trim
                        DesPress(i) = False
                    End If

                Case 2

                    If DesPress(i) Then 'L3， DesPress(2)
                        b5688_PicLED3.Image = b5688_ImageLED.Images(Finalimage) ' 秀數字
                        CurrentLEDnumber(i) = Str(Finalimage).Trim
                        DesPress(i) = False
                    End If

                Case 3 'L4

                    If DesPress(i) Then ' DesPress(3)
                        b5688_PicLED4.Image = b5688_ImageLED.Images(Finalimage) ' 秀數字
                        CurrentLEDnumber(i) = Str(Finalimage).Trim
                        DesPress(i) = False
                    End If

                Case 4 'L5

                    If DesPress(i) Then 'DesPress(4)
                        b5688_PicLED5.Image = b5688_ImageLED.Images(Finalimage) ' 秀數字
                        CurrentLEDnumber(i) = Str(Finalimage).Trim
                        DesPress(i) = False
                    End If

                Case 5 'L6

                    If DesPress(i) Then 'DesPress(5)
                        b5688_PicLED6.Image = b5688_ImageLED.Images(Finalimage) ' 秀數字
                        CurrentLEDnumber(i) = Str(Finalimage).Trim
                        DesPress(i) = False
                    End If

                Case 6 'L7

                    If DesPress(i) Then 'DesPress(6)
                        b5688_PicLED7.Image = b5688_ImageLED.Images(Finalimage) ' 秀數字
                        CurrentLEDnumber(i) = Str(Finalimage).Trim
                        DesPress(i) = False
                    End If

                Case 7 'L8

                    If DesPress(i) Then 'DesPress(7)
                        b5688_PicLED8.Image = b5688_ImageLED.Images(Finalimage) ' 秀數字
                        CurrentLEDnumber(i) = Str(Finalimage).Trim
                        DesPress(i) = False
                    End If

            End Select

        Next

    End Sub

    ''' <summary>
    ''' Sends the current number to the device once for each selected position and waits for a reply
    ''' after each send, keeping Runningcommand True for the whole exchange. Unlike
    ''' All_LEDs_On_5688, it leaves the DesPress flags set.
    ''' </summary>
    Sub Destnation_out()

        '使用在選定所有置頂選拉式D按鈕，送指令給AP，讓設備可選多台Output，

        Dim Boolvalue As Boolean
        Dim objData(0) As Byte
        Dim x As Object
        Dim DataOut As String
        Dim StartLoopTime As Integer

        Runningcommand = True

        ' Any runtime error while opening the port or sending jumps to L0.
        On Error GoTo L0

        COMPortON()

        Boolvalue = False
        ' LL is cleared before the first send and again after each wait, so a reply to one output
        ' is not read as the reply to the next.
        LL = ""
        For i = 0 To 7

            If DesPress(i) Then
                x = 0
                ' The position index i is 0-based and the command is 1-based; + is evaluated
                ' before &, so i = 0 with Finalimage = 5 gives "Output01 05;".
                DataOut = "Output0" & i + 1 & " 0" & Finalimage & ";"
                ' RunByInternet picks the transport: the serial port of SwitchAP1 or its socket
                ' client.
                If RunByInternet = False Then
                    SwitchAP1.SerialPort1.Write(DataOut)
                Else
                    SwitchAP1.WskClient.SendData(DataOut)
                End If

                ' Environment.TickCount counts milliseconds, so TimeOutdelaytime is compared as
                ' the milliseconds elapsed since this send.
                StartLoopTime = Environment.TickCount

                Do ' 確認對應資料

                    ' Only the " 00;" reply records Finalimage in BeforeALL_CurrentLEDnumber(i). A
                    ' " 01;" reply or a timeout ends the wait for this position without recording
                    ' it, and the loop moves on to the next position.
                    If LL = DeviceName & " 00;" Then

                        BeforeALL_CurrentLEDnumber(i) = Finalimage
                        Exit Do

                    ElseIf LL = DeviceName & " 01;" Then

                        Exit Do

                    ElseIf Environment.TickCount - StartLoopTime >= TimeOutdelaytime Then

                        Exit Do

                    Else

                        ' The loop itself never sets LL; Application.DoEvents lets queued events
                        ' run during the wait and keeps the form responsive.
                        Application.DoEvents()

                    End If

                Loop

                LL = ""

            End If

        Next

        Runningcommand = False

        ' Exit Sub keeps the normal path from falling into the L0 handler.
        Exit Sub

L0:
        ' On error the busy flag is cleared and the port is closed through COMPortOFF, and the
        ' remaining positions are not sent.
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()

    End Sub

    ''' <summary>
    ''' Selects all eight positions and paints Finalimage into every box; All_LEDs_On_5688 clears
    ''' the flags again afterwards, so none stay selected.
    ''' </summary>
    Sub one_of_All_LEDs_On_5688()

        For i = 0 To 7
            DesPress(i) = True
        Next
        All_LEDs_On_5688()

    End Sub

    Private Sub b5688_btnALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688_btnALL.Click

        ' ALL有三種狀況
        ' (1)每按一次閃爍，再按一次又會回復成未閃爍
        ' (2)執行過DEST之後，即變成常亮，每按一次即會轉換成未亮
        ' (3)執行過OFF之後，執行DEST恢復執行OFF之前的狀況

        If PowerStaus = "OFF" Then Return ' 避免快速連續執行ALL，OFF，不分連續間隔，沒有上電的狀況下，無法操作ALL

        ' PREV, SAVE and EDID each lock out ALL while their flag is set.
        If PREVPress = True Then Return
        If SAVEPress = True Or EDIDPress = True Then Return

        ' While OFF is active, ALL only writes digit 0 into every box and into CurrentLEDnumber,
        ' without touching ALLPress or the timers.
        If OFFPress Then
            b5688_PicLED1.Image = b5688_ImageLED.Images(0) ' 秀數字
            CurrentLEDnumber(0) = "0"

            b5688_PicLED2.Image = b5688_ImageLED.Images(0) ' 秀數字
            CurrentLEDnumber(1) = "0"

            b5688_PicLED3.Image = b5688_ImageLED.Images(0) ' 秀數字
            CurrentLEDnumber(2) = "0"

            b5688_PicLED4.Image = b5688_ImageLED.Images(0) ' 秀數字
            CurrentLEDnumber(3) = "0"

            b5688_PicLED5.Image = b5688_ImageLED.Images(0) ' 秀數字
            CurrentLEDnumber(4) = "0"

            b5688_PicLED6.Image = b5688_ImageLED.Images(0) ' 秀數字
            CurrentLEDnumber(5) = "0"

            b5688_PicLED7.Image = b5688_ImageLED.Images(0) ' 秀數字
            CurrentLEDnumber(6) = "0"

            b5688_PicLED8.Image = b5688_ImageLED.Images(0) ' 秀數字
            CurrentLEDnumber(7) = "0"
            Return
        End If

        ' The first press turns ALL on and starts b5688_trmAll_Save; a second press takes the Else
        ' branch and undoes it.
        If Not ALLPress Then
            ' Save 在連續按的時候，有設防止定時器的啟動
            ALLPress = True
            ALLon = True
            If b5688_trmAll_Save.Enabled = False Then
                b5688_trmAll_Save.Enabled = True
            End If
        Else

            If SAVEPress = False Then
                ' All 被按過，又再按，回復 ALL 秀 ALL 之前的LED狀況，並關閉ALL定時器閃爍
                ALLPress = False
                ALLon = False

                b5688_btnALL.Image = My.Resources.b5688_7KEY_WH
                ' The boxes are restored by Recovery_Before_ALL_LEDs_5688 before the timer is
                ' stopped.
                Recovery_Before_ALL_LEDs_5688()

                If b5688_trmAll_Save.Enabled = True And SAVEPress = False Then
                    b5688_trmAll_Save.Enabled = False
                End If

                Exit Sub

            End If

        End If

    End Sub

    Private Sub b5688_btnOFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688_btnOFF.Click

        ' OFF，有三種狀況
        ' (1)每按一次閃爍，再按一次又會回復成未閃爍
        ' (2)執行過DEST之後，即變成常亮，每按一次即會轉換成未亮
        ' (3)執行過ALL之後，即變成常亮，每按一次即會轉換成未亮

        If PowerStaus = "OFF" Then Return ' 避免快速連續執行ALL，OFF，不分連續間隔，沒有上電的狀況下，無法操作OFF

        ' While b5688_tmrLED is running, OFF cancels the pending selection: every DesPress flag is
        ' cleared, the digit boxes and the source and destination buttons are reset, and the timer
        ' stops. This check comes before the PREV, SAVE and EDID lock checks, so it works even
        ' when those flags are set.
        If b5688_tmrLED.Enabled Then

            For i = 0 To 7
                DesPress(i) = False
            Next
            All_number_LED_On_5688()
            All_Source_Dest_Butoons_OFF_5688()
            b5688_tmrLED.Enabled = False
            Exit Sub
        End If

        If PREVPress = True Then Return
        If SAVEPress = True Or EDIDPress = True Then Return

        ' Mirrors the ALL handler: while ALL is active, OFF only writes digit 0 into every box.
        If ALLPress Then

            b5688_PicLED1.Image = b5688_ImageLED.Images(0) ' 秀數字
            CurrentLEDnumber(0) = "0"

            b5688_PicLED2.Image = b5688_ImageLED.Images(0) ' 秀數字
            CurrentLEDnumber(1) = "0"

            b5688_PicLED3.Image = b5688_ImageLED.Images(0) ' 秀數字
            CurrentLEDnumber(2) = "0"

            b5688_PicLED4.Image = b5688_ImageLED.Images(0) ' 秀數字
            CurrentLEDnumber(3) = "0"

            b5688_PicLED5.Image = b5688_ImageLED.Images(0) ' 秀數字
            CurrentLEDnumber(4) = "0"

            b5688_PicLED6.Image = b5688_ImageLED.Images(0) ' 秀數字
            CurrentLEDnumber(5) = "0"

            b5688_PicLED7.Image = b5688_ImageLED.Images(0) ' 秀數字
            CurrentLEDnumber(6) = "0"

            b5688_PicLED8.Image = b5688_ImageLED.Images(0) ' 秀數字
            CurrentLEDnumber(7) = "0"
            Return

        Else

            ' Comparing a Boolean with Nothing tests for False, so this branch is the first press.
            If OFFPress = Nothing Then

                ' The first press clears OFFOK, sets OFFPress and OFFon, and starts both
                ' b5688_trmAll_Save and the b5688_trmOFF blink timer.
                OFFOK = False ' 內定為False
                OFFPress = True
                OFFon = True

                If b5688_trmAll_Save.Enabled = False Then
                    b5688_trmAll_Save.Enabled = True
                End If

                If b5688_trmOFF.Enabled = False Then
                    b5688_trmOFF.Enabled = True
                End If

            Else

                ' OFF 被按過，又再按，回復 OFF 秀 OFF 之前的LED狀況，並關閉OFF定時器閃爍
                OFFPress = False
                ' On the second press the LEDs are restored, ALLon is cleared and the blink timer
                ' stops.
                OFFon = False

                b5688_btnOFF.Image = My.Resources.b5688_7KEY_WH
                Recovery_Before_ALL_LEDs_5688()
                ALLon = False

                If b5688_trmOFF.Enabled = True Then
                    b5688_trmOFF.Enabled = False
                End If

                Exit Sub
            End If

        End If

    End Sub

    ''' <summary>
    ''' Blinks the OFF key while OFFPress is set: each tick flips OFFon and swaps between the grey
    ''' and blue images. Because the first press leaves OFFon True, the first tick shows blue, the
    ''' second grey, and so on. When OFFPress is False, neither branch runs and the image is left as
    ''' it is.
    ''' </summary>
    Private Sub b5688_trmOFF_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688_trmOFF.Tick
        'OFF定時器

        If OFFon = False And OFFPress = True Then

            If OFFPress Then
                b5688_btnOFF.Image = My.Resources.b5688_7KEY_GY
                OFFon = True
            End If

        ElseIf OFFon = True And OFFPress = True Then

            If OFFPress Then
                b5688_btnOFF.Image = My.Resources.b5688_7KEY_BL
                OFFon = False
            End If

        End If

        If b5688_trmOFF.Enabled = False Then
            ' 全關OFF定時器時，背景又再被亮起，所以再關一次背景亮
            b5688_btnOFF.Image = My.Resources.b5688_7KEY_WH
        End If

    End Sub

    Private Sub b5688_btnPREV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688_btnPREV.Click

        ' PREV
        ' (1)每按一次閃爍，再按一次又會回復成未閃爍

        If PowerStaus = "OFF" Then Return ' 避免快速連續執行ALL，OFF，不分連續間隔，沒有上電的狀況下，無法操作PREV

        ' SAVE, ALL, OFF and EDID each lock out PREV while their flag is set.
        If SAVEPress = True Then Return
        If ALLPress = True Then Return
        If OFFPress = True Or EDIDPress = True Then Return

        ' PREVPress = Nothing is the False test; with PREVPress False, this press either ends a
        ' finished preview or starts a new one.
        If PREVPress = Nothing Then

            ' When PreviewOK is True, this press restores the LEDs saved before ALL and whitens
            ' the key instead of starting the blink timer.
            If PreviewOK Then
                Recovery_Before_ALL_LEDs_5688()
                b5688_btnPREV.Image = My.Resources.b5688_7KEY_WH
                PreviewOK = False
            Else
                ' Starting a preview sets PREVPress and starts b5688_trmPREV.
                PREVPress = True

                If b5688_trmPREV.Enabled = False Then
                    b5688_trmPREV.Enabled = True
                End If
            End If

        Else

            ' Pressing again while a preview is running cancels it: the flags are cleared, the key
            ' turns white, the LEDs are restored, ALLon is cleared and b5688_trmPREV is stopped.
            PREVPress = False
            PREVon = False

            b5688_btnPREV.Image = My.Resources.b5688_7KEY_WH
            Recovery_Before_ALL_LEDs_5688()
            ALLon = False

            If b5688_trmPREV.Enabled = True Then
                b5688_trmPREV.Enabled = False
            End If

            Exit Sub

        End If

    End Sub

End Class
