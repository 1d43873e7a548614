' Connects the panel form to the switch over the serial port or the network client, then builds
' the on-screen front panel to match the reply. Panel_Connect sends link commands and polls the
' shared buffer LL until a reply arrives or a timeout passes, setting DeviceName, MachineType and
' Check_Link. For SB5688 the load handler records every control's designer position.
' Setting_Moudul_Location_56XX then restores those positions and lets a model routine shift or
' hide controls. Recording must come before any shift, and each shift routine assumes controls
' start at their recorded places.
Partial Public Class Panel_new
    Inherits System.Windows.Forms.Form

    Private Sub Panel_new_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set before Panel_Connect because its first wait loop reads this timeout in milliseconds,
        ' so each attempt gets three seconds.
        TimeOutdelaytime = 3000

        Panel_Connect()
        ' Only an SB5688 reply gets the panel group and device state; any other name, including
        ' one left over after a failed link, just gets the same form size.
        If DeviceName = "SB5688" Then
            Me.Size = New Size(1024, 221)
            Group5688.Visible = True
            ' Must precede Setting_Moudul_Location_56XX, whose restore step reads these slots;
            ' recording after a shift would save shifted places as the originals.
            Record_all_Location_5688()
            DestnationNumber_56XX = 8
            LightSourceNumber_56XX = 8
            ' The layout depends on MachineType, which Panel_Connect sets only when a matching
            ' reply arrives.
            If Check_Link = True Then
                Setting_Moudul_Location_56XX()
            End If


            Pollingshow = 0
            If Check_Link = True Then
                Panel_source_status_LED_check_5688()
                Panel_number_LED_Windows_check_5688()
                ' Only the exact strings ON and OFF change the button; any other Poweri value
                ' leaves PowerStaus, the image and LEDon as they were.
                If Poweri = "ON" Then
                    PowerStaus = "ON"
                    PowerButton5688.BackgroundImage = My.Resources.b5688_BOT_POW_BL
                    LEDon = True
                ElseIf Poweri = "OFF" Then
                    PowerStaus = "OFF"
                    PowerButton5688.BackgroundImage = My.Resources.b5688_POWER_OFF
                    LEDon = False
                End If
            End If


            ' Clears all eight DesPress flags, indices 0 to 7, so the panel starts with no key
            ' held.
            For i = 0 To 7 '8 number of HDMI
                DesPress(i) = False
            Next i
            DestnationNumber = 8 'it means all keys are off
            LightSourceNumber = 8 'it means all keys are off
            ' Each function key starts both unpressed and unlit, and the preview and off OK flags
            ' are cleared with them.
            ALLPress = False
            ALLon = False
            SAVEPress = False
            SAVEon = False
            LOCKPress = False
            LOCKon = False
            PREVPress = False
            PREVon = False
            PreviewOK = False
            OFFPress = False
            OFFon = False
            OFFOK = False
            EDIDPress = False
            EDIDon = False

            ReconnectRequest = False
        Else
            Me.Size = New Size(1024, 221)
        End If
    End Sub

    ''' <summary>
    ''' Tries up to three handshakes in turn: Link 01; expecting a reply ending in 00;, then Link ?;
    ''' expecting one ending in 01;, then Link 01; again. Each wait lasts TimeOutdelaytime
    ''' milliseconds. A match exits with Check_Link True and the port left open; a third timeout
    ''' closes it with COMPortOFF. Runningcommand stays True during the attempt and is cleared on
    ''' every exit path, including the error path.
    ''' </summary>
    Public Sub Panel_Connect()
        Dim SendByte(0) As Byte
        Dim ConnectFlag As Boolean
        Dim SplitData() As String
        Dim StartTime As Int32
        Runningcommand = True
        ' Any runtime error from here on, such as a failing Write or SendData, jumps to EXIT1
        ' instead of reaching the caller.
        On Error GoTo EXIT1
        COMPortON()
        SendByte(0) = &H41
        ConnectFlag = False
        ' Cleared before sending so a reply left from an earlier command cannot satisfy the match
        ' below.
        LL = ""
        Dim data As String
        data = "Link 01;"
        ' RunByInternet picks the transport; the same command text goes either to the serial port
        ' or to the network client.
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(data) 'send command string
        Else
            SwitchAP1.WskClient.SendData(data)
        End If

        ' TickCount counts milliseconds, so with TimeOutdelaytime at 3000 the loop gives up once
        ' 3000 ms have passed since the send.
        StartTime = Environment.TickCount
        While ConnectFlag = False
            ' Like with *00; matches any text ending in 00;, so a partial reply keeps the loop
            ' waiting. LL is never written inside this loop; it depends on other code filling it,
            ' while DoEvents keeps the form's messages flowing.
            ConnectFlag = LL Like "*00;"
            If ConnectFlag Then
                ' The first space-separated token becomes the device name: a reply of SB5688 00;
                ' gives SB5688, the name the load handler checks for.
                SplitData = LL.Split(" "c)
                DeviceName = SplitData(0)
                MachineType = DeviceName
                LL = ""
                Check_Link = True
                Runningcommand = False
                Exit Sub
            End If
            ' On timeout the buffer is cleared and control falls through to the next attempt
            ' rather than leaving the sub.
            If Environment.TickCount - StartTime >= TimeOutdelaytime Then
                LL = ""
                Check_Link = False
                Exit While
            End If
            Application.DoEvents()
        End While

        ConnectFlag = False
        ' The second attempt sends a query form of the command and waits for a reply ending in 01;
        ' instead of 00;.
        data = "Link ?;"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(data) 'send command string
        Else
            SwitchAP1.WskClient.SendData(data)
        End If

        TimeOutdelaytime = 3000 'time to connect 8 -3000
        StartTime = Environment.TickCount
        While ConnectFlag = False
            ConnectFlag = LL Like "*01;"
            If ConnectFlag Then
                SplitData = LL.Split(" "c)
                DeviceName = SplitData(0)
                MachineType = DeviceName
                LL = ""
                Check_Link = True
                Runningcommand = False
                Exit Sub
            End If
            If Environment.TickCount - StartTime >= TimeOutdelaytime Then
                LL = ""
                Check_Link = False
                Exit While
            End If
            Application.DoEvents()
        End While

        ' After two timeouts Check_Link is False, which leads to a final retry of the first
        ' command.
        LL = ""
        If Check_Link = False Then
            data = "Link 01;"
            If RunByInternet = False Then
                SwitchAP1.SerialPort1.Write(data) 'send command string
            Else
                SwitchAP1.WskClient.SendData(data)
            End If
            TimeOutdelaytime = 3000 'time to connect 8 -3000
            StartTime = Environment.TickCount
            While ConnectFlag = False
                ConnectFlag = LL Like "*00;"
                If ConnectFlag Then
                    SplitData = LL.Split(" "c)
                    DeviceName = SplitData(0)
                    MachineType = DeviceName
                    LL = ""
                    Check_Link = True
                    Runningcommand = False
                    Exit Sub
                End If
                ' A third timeout is final: the port is closed and the sub exits with Check_Link
                ' False, which makes the load handler skip its device-dependent setup.
                If Environment.TickCount - StartTime >= TimeOutdelaytime Then
                    LL = ""
                    Check_Link = False
                    Runningcommand = False
                    COMPortOFF()
                    Exit Sub
                End If
                Application.DoEvents()
            End While
        Else
            LL = ""
            ConnectFlag = False
            Application.DoEvents()
            COMPortOFF()
        End If
        Runningcommand = False
        Exit Sub

' Error path: clears the busy flag, closes the port and zeroes outr1 for each of the eight indices
' where outr2 is above zero; Check_Link keeps whatever value it had before the error.
EXIT1:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
        For i = 0 To 7
            If SwitchAP1.outr2(i) > 0 Then
                SwitchAP1.outr1(i) = 0
            End If
        Next
        Exit Sub
    End Sub

    ''' <summary>
    ''' Stores designer positions of all forty front-panel controls in fixed slots: 0 power, 1 to 8
    ''' PicLight, 9 to 16 PicLED, 17 to 24 D buttons, 25 to 32 S buttons, 33 to 39 function buttons.
    ''' Set_5688Panel_icon_Locations reads the slots back by the same index, so the two orders must
    ''' match.
    ''' </summary>
    Public Sub Record_all_Location_5688()
        LocationData_5688(0) = PowerButton5688.Location
        LocationData_5688(1) = PicLight01_5688.Location
        LocationData_5688(2) = PicLight02_5688.Location
        LocationData_5688(3) = PicLight03_5688.Location
        LocationData_5688(4) = PicLight04_5688.Location
        LocationData_5688(5) = PicLight05_5688.Location
        LocationData_5688(6) = PicLight06_5688.Location
        LocationData_5688(7) = PicLight07_5688.Location
        LocationData_5688(8) = PicLight08_5688.Location
        LocationData_5688(9) = b5688_PicLED1.Location
        LocationData_5688(10) = b5688_PicLED2.Location
        LocationData_5688(11) = b5688_PicLED3.Location
        LocationData_5688(12) = b5688_PicLED4.Location
        LocationData_5688(13) = b5688_PicLED5.Location
        LocationData_5688(14) = b5688_PicLED6.Location
        LocationData_5688(15) = b5688_PicLED7.Location
        LocationData_5688(16) = b5688_PicLED8.Location
        LocationData_5688(17) = b5688_btnD1.Location
        LocationData_5688(18) = b5688_btnD2.Location
        LocationData_5688(19) = b5688_btnD3.Location
        LocationData_5688(20) = b5688_btnD4.Location
        LocationData_5688(21) = b5688_btnD5.Location
        LocationData_5688(22) = b5688_btnD6.Location
        LocationData_5688(23) = b5688_btnD7.Location
        LocationData_5688(24) = b5688_btnD8.Location
        LocationData_5688(25) = b5688_btnS1.Location
        LocationData_5688(26) = b5688_btnS2.Location
        LocationData_5688(27) = b5688_btnS3.Location
        LocationData_5688(28) = b5688_btnS4.Location
        LocationData_5688(29) = b5688_btnS5.Location
        LocationData_5688(30) = b5688_btnS6.Location
        LocationData_5688(31) = b5688_btnS7.Location
        LocationData_5688(32) = b5688_btnS8.Location
        LocationData_5688(33) = b5688_btnALL.Location
        LocationData_5688(34) = b5688_btnOFF.Location
        LocationData_5688(35) = b5688_btnPREV.Location
        LocationData_5688(36) = b5688_btnPLAY.Location
        LocationData_5688(37) = b5688_btnSAVE.Location
        LocationData_5688(38) = b5688_btnCLOCK.Location
        LocationData_5688(39) = b5688_btnEDID.Location
    End Sub


    ''' <summary>
    ''' First resets the full eight-by-eight panel, with every control visible and at its recorded
    ''' place, which undoes hiding or shifting from an earlier layout. It then applies the layout
    ''' for MachineType. A MachineType not listed keeps the full layout with both counts at 8.
    ''' Example: 5648SC sets LightSourceNumber_56XX to 4, DestnationNumber_56XX to 8 and calls
    ''' Set_5648Panel_icon_Locations.
    ''' </summary>
    Public Sub Setting_Moudul_Location_56XX()
        Set_5688Panel_icon_Show()
        LightSourceNumber_56XX = 8  'AL LED icons allways on no matter how many icons of outputs
        DestnationNumber_56XX = 8 'AL LED icons allways on no matter how many icons of outputs

        Set_5688Panel_icon_Show()

        Set_5688Panel_icon_Locations() 'make sure the Locations of all buttons are at the original position
        Set_5688Panel_icon_Locations() 'make sure the Locations of all buttons are at the original position
        ' Each case calls Set_5688Panel_icon_Show before its layout routine, so that routine only
        ' hides unused controls and never has to show any.
        Select Case MachineType
            Case "5688SC"
                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 8  'AL LED icons allways on no matter how many icons of outputs
                DestnationNumber_56XX = 8 'AL LED icons allways on no matter how many icons of outputs
                Set_5688Panel_icon_Locations()
            Case "5688SE"
                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 8  'AL LED icons allways on no matter how many icons of outputs
                DestnationNumber_56XX = 8 'AL LED icons allways on no matter how many icons of outputs
                Set_5688Panel_icon_Locations()
            Case "8802SC"
                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 8  'AL LED icons allways on no matter how many icons of outputs
                DestnationNumber_56XX = 8 'AL LED icons allways on no matter how many icons of outputs
                Set_5688Panel_icon_Locations()
            Case "8802SE"
                Set_5688Panel_icon_Show()
                LightSourceNumber_56XX = 8  'AL LED icons allways on no matter how many icons of outputs
                DestnationNumber_56XX = 8 'AL LED icons allways on no matter how many icons of outputs
                Set_5688Panel_icon_Locations()
            ' From here on each model shows fewer controls, and its layout routine relies on the
            ' restore above having put every control back at its recorded place.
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
    ''' Makes every front-panel control visible, the seven function buttons included; model layouts
    ''' hide the extras afterwards, so this call alone gives the full panel.
    ''' </summary>
    Public Sub Set_5688Panel_icon_Show()
        PowerButton5688.Visible = True

        PicLight01_5688.Visible = True
        PicLight02_5688.Visible = True
        PicLight03_5688.Visible = True
        PicLight04_5688.Visible = True
        PicLight05_5688.Visible = True
        PicLight06_5688.Visible = True
        PicLight07_5688.Visible = True
        PicLight08_5688.Visible = True

        b5688_PicLED1.Visible = True
        b5688_PicLED2.Visible = True
        b5688_PicLED3.Visible = True
        b5688_PicLED4.Visible = True
        b5688_PicLED5.Visible = True
        b5688_PicLED6.Visible = True
        b5688_PicLED7.Visible = True
        b5688_PicLED8.Visible = True

        b5688_btnD1.Visible = True
        b5688_btnD2.Visible = True
        b5688_btnD3.Visible = True
        b5688_btnD4.Visible = True
        b5688_btnD5.Visible = True
        b5688_btnD6.Visible = True
        b5688_btnD7.Visible = True
        b5688_btnD8.Visible = True

        b5688_btnS1.Visible = True
        b5688_btnS2.Visible = True
        b5688_btnS3.Visible = True
        b5688_btnS4.Visible = True
        b5688_btnS5.Visible = True
        b5688_btnS6.Visible = True
        b5688_btnS7.Visible = True
        b5688_btnS8.Visible = True

        b5688_btnALL.Visible = True
        b5688_btnOFF.Visible = True
        b5688_btnPREV.Visible = True
        b5688_btnPLAY.Visible = True
        b5688_btnSAVE.Visible = True
        b5688_btnCLOCK.Visible = True
        b5688_btnEDID.Visible = True
    End Sub

    ''' <summary>
    ''' Moves the power, PicLight, PicLED, D and S controls back to slots 0 to 32. Slots 33 to 39
    ''' are recorded but not read here, so the function buttons keep their current places.
    ''' </summary>
    Public Sub Set_5688Panel_icon_Locations()
        PowerButton5688.Location = New Point(LocationData_5688(0))

        PicLight01_5688.Location = New Point(LocationData_5688(1))
        PicLight02_5688.Location = New Point(LocationData_5688(2))
        PicLight03_5688.Location = New Point(LocationData_5688(3))
        PicLight04_5688.Location = New Point(LocationData_5688(4))
        PicLight05_5688.Location = New Point(LocationData_5688(5))
        PicLight06_5688.Location = New Point(LocationData_5688(6))
        PicLight07_5688.Location = New Point(LocationData_5688(7))
        PicLight08_5688.Location = New Point(LocationData_5688(8))

        b5688_PicLED1.Location = New Point(LocationData_5688(9))
        b5688_PicLED2.Location = New Point(LocationData_5688(10))
        b5688_PicLED3.Location = New Point(LocationData_5688(11))
        b5688_PicLED4.Location = New Point(LocationData_5688(12))
        b5688_PicLED5.Location = New Point(LocationData_5688(13))
        b5688_PicLED6.Location = New Point(LocationData_5688(14))
        b5688_PicLED7.Location = New Point(LocationData_5688(15))
        b5688_PicLED8.Location = New Point(LocationData_5688(16))

        b5688_btnD1.Location = New Point(LocationData_5688(17))
        b5688_btnD2.Location = New Point(LocationData_5688(18))
        b5688_btnD3.Location = New Point(LocationData_5688(19))
        b5688_btnD4.Location = New Point(LocationData_5688(20))
        b5688_btnD5.Location = New Point(LocationData_5688(21))
        b5688_btnD6.Location = New Point(LocationData_5688(22))
        b5688_btnD7.Location = New Point(LocationData_5688(23))
        b5688_btnD8.Location = New Point(LocationData_5688(24))

        b5688_btnS1.Location = New Point(LocationData_5688(25))
        b5688_btnS2.Location = New Point(LocationData_5688(26))
        b5688_btnS3.Location = New Point(LocationData_5688(27))
        b5688_btnS4.Location = New Point(LocationData_5688(28))
        b5688_btnS5.Location = New Point(LocationData_5688(29))
        b5688_btnS6.Location = New Point(LocationData_5688(30))
        b5688_btnS7.Location = New Point(LocationData_5688(31))
        b5688_btnS8.Location = New Point(LocationData_5688(32))

    End Sub


    ''' <summary>
    ''' Moves each kept control onto the current place of a higher-numbered neighbour and hides the
    ''' rest. Steps run in ascending order so each source is read before it moves: PicLight01 takes
    ''' PicLight03's place before PicLight03 moves to PicLight05's. Places are relative to where
    ''' controls are now, so the restore must run first. Run twice without it, PicLight01 would land
    ''' on PicLight05's original place.
    ''' </summary>
    Public Sub Set_5642Panel_icon_Locations()
        PicLight01_5688.Location = New Point(PicLight03_5688.Location)
        PicLight02_5688.Location = New Point(PicLight04_5688.Location)
        PicLight03_5688.Location = New Point(PicLight05_5688.Location)
        PicLight04_5688.Location = New Point(PicLight06_5688.Location)
        PicLight05_5688.Visible = False
        PicLight06_5688.Visible = False
        PicLight07_5688.Visible = False
        PicLight08_5688.Visible = False

        ' The two kept PicLED and D controls take the places of numbers 4 and 5, while the four
        ' PicLight and four S controls use the places of 3 to 6.
        b5688_PicLED1.Location = New Point(b5688_PicLED4.Location)
        b5688_PicLED2.Location = New Point(b5688_PicLED5.Location)
        b5688_PicLED3.Visible = False
        b5688_PicLED4.Visible = False
        b5688_PicLED5.Visible = False
        b5688_PicLED6.Visible = False
        b5688_PicLED7.Visible = False
        b5688_PicLED8.Visible = False

        b5688_btnD1.Location = New Point(b5688_btnD4.Location)
        b5688_btnD2.Location = New Point(b5688_btnD5.Location)
        b5688_btnD3.Visible = False
        b5688_btnD4.Visible = False
        b5688_btnD5.Visible = False
        b5688_btnD6.Visible = False
        b5688_btnD7.Visible = False
        b5688_btnD8.Visible = False

        b5688_btnS1.Location = New Point(b5688_btnS3.Location)
        b5688_btnS2.Location = New Point(b5688_btnS4.Location)
        b5688_btnS3.Location = New Point(b5688_btnS5.Location)
        b5688_btnS4.Location = New Point(b5688_btnS6.Location)
        b5688_btnS5.Visible = False
        b5688_btnS6.Visible = False
        b5688_btnS7.Visible = False
        b5688_btnS8.Visible = False
        ' Swaps the body picture for this model; Set_5688Panel_icon_Locations only moves controls
        ' and leaves this image as it is.
        Pic5688.BackgroundImage = My.Resources.b5642_Body
    End Sub

    ''' <summary>
    ''' Same ascending shift as the 5642 layout, but all four groups keep four controls. Numbers 1
    ''' to 4 take the current places of 3 to 6 and 5 to 8 are hidden, matching the counts of 4 and 4
    ''' set by the 5645 cases.
    ''' </summary>
    Public Sub Set_5645Panel_icon_Locations()
        PicLight01_5688.Location = New Point(PicLight03_5688.Location)
        PicLight02_5688.Location = New Point(PicLight04_5688.Location)
        PicLight03_5688.Location = New Point(PicLight05_5688.Location)
        PicLight04_5688.Location = New Point(PicLight06_5688.Location)
        PicLight05_5688.Visible = False
        PicLight06_5688.Visible = False
        PicLight07_5688.Visible = False
        PicLight08_5688.Visible = False

        b5688_PicLED1.Location = New Point(b5688_PicLED3.Location)
        b5688_PicLED2.Location = New Point(b5688_PicLED4.Location)
        b5688_PicLED3.Location = New Point(b5688_PicLED5.Location)
        b5688_PicLED4.Location = New Point(b5688_PicLED6.Location)
        b5688_PicLED5.Visible = False
        b5688_PicLED6.Visible = False
        b5688_PicLED7.Visible = False
        b5688_PicLED8.Visible = False

        b5688_btnD1.Location = New Point(b5688_btnD3.Location)
        b5688_btnD2.Location = New Point(b5688_btnD4.Location)
        b5688_btnD3.Location = New Point(b5688_btnD5.Location)
        b5688_btnD4.Location = New Point(b5688_btnD6.Location)
        b5688_btnD5.Visible = False
        b5688_btnD6.Visible = False
        b5688_btnD7.Visible = False
        b5688_btnD8.Visible = False

        b5688_btnS1.Location = New Point(b5688_btnS3.Location)
        b5688_btnS2.Location = New Point(b5688_btnS4.Location)
        b5688_btnS3.Location = New Point(b5688_btnS5.Location)
        b5688_btnS4.Location = New Point(b5688_btnS6.Location)
        b5688_btnS5.Visible = False
        b5688_btnS6.Visible = False
        b5688_btnS7.Visible = False
        b5688_btnS8.Visible = False
        ' Like the 5642 layout, the body picture is replaced to match the four-control
        ' arrangement.
        Pic5688.BackgroundImage = My.Resources.b5645_Body
    End Sub

End Class
