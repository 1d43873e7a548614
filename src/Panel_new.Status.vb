' Lays out and drives the front-panel picture of a switcher on this form by copying control
' positions, sending text queries and polling replies. The Set_*Panel_icon_Locations methods
' reshape an eight-slot panel into smaller models by moving and hiding picture boxes and buttons
' and swapping the body image. The status methods open the port through COMPortON, write a command
' over SwitchAP1's serial port or its WskClient depending on RunByInternet, then poll the shared
' LL string until it matches or TimeOutdelaytime ticks pass, painting LEDs from fixed character
' offsets. They share Runningcommand, LL, PowerStaus and CurrentLEDnumber, and
' PowerButton5688_Click chains Check_Power_Status, the LED checks and a power command in that
' order.
Partial Public Class Panel_new
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps two LEDs and two destination buttons, placed at the positions of slots 4 and 5, and
    ''' hides the rest. Positions are read from the controls as they currently sit, so a second
    ''' layout call after this one would shift from already moved slots rather than from the
    ''' designer layout.
    ''' </summary>
    Public Sub Set_5682Panel_icon_Locations()

        b5688_PicLED1.Location = New Point(b5688_PicLED4.Location)
        b5688_PicLED2.Location = New Point(b5688_PicLED5.Location)
        b5688_PicLED3.Visible = False
        b5688_PicLED4.Visible = False
        b5688_PicLED5.Visible = False
        b5688_PicLED6.Visible = False
        b5688_PicLED7.Visible = False
        b5688_PicLED8.Visible = False

        ' Destination buttons follow the same slot mapping as the number LEDs so each button stays
        ' under its digit.
        b5688_btnD1.Location = New Point(b5688_btnD4.Location)
        b5688_btnD2.Location = New Point(b5688_btnD5.Location)
        b5688_btnD3.Visible = False
        b5688_btnD4.Visible = False
        b5688_btnD5.Visible = False
        b5688_btnD6.Visible = False
        b5688_btnD7.Visible = False
        b5688_btnD8.Visible = False

        Pic5688.BackgroundImage = My.Resources.b5682_Body

    End Sub

    ''' <summary>
    ''' Keeps four LEDs and four destination buttons at the positions of slots 3 to 6. The order
    ''' matters: LED1 reads LED3's position before LED3 is moved to LED5's; running these lines
    ''' bottom-up would land LED1 at slot 5.
    ''' </summary>
    Public Sub Set_5684Panel_icon_Locations()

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

        Pic5688.BackgroundImage = My.Resources.b5684_Body

    End Sub
    ''' <summary>
    ''' Shrinks the input lights, number LEDs and source buttons to four at slots 3 to 6, but leaves
    ''' all eight destination buttons in place and visible.
    ''' </summary>
    Public Sub Set_5648Panel_icon_Locations()
        ' locate  Panel Input Source Status LED to left 
        PicLight01_5688.Location = New Point(PicLight03_5688.Location)
        PicLight02_5688.Location = New Point(PicLight04_5688.Location)
        PicLight03_5688.Location = New Point(PicLight05_5688.Location)
        PicLight04_5688.Location = New Point(PicLight06_5688.Location)
        PicLight05_5688.Visible = False
        PicLight06_5688.Visible = False
        PicLight07_5688.Visible = False
        PicLight08_5688.Visible = False

        'locate Panel_Numbers to left 
        b5688_PicLED1.Location = New Point(b5688_PicLED3.Location)
        b5688_PicLED2.Location = New Point(b5688_PicLED4.Location)
        b5688_PicLED3.Location = New Point(b5688_PicLED5.Location)
        b5688_PicLED4.Location = New Point(b5688_PicLED6.Location)
        b5688_PicLED5.Visible = False
        b5688_PicLED6.Visible = False
        b5688_PicLED7.Visible = False
        b5688_PicLED8.Visible = False

        'locate  Panel_numbers and push buttons to left 
        b5688_btnS1.Location = New Point(b5688_btnS3.Location)
        b5688_btnS2.Location = New Point(b5688_btnS4.Location)
        b5688_btnS3.Location = New Point(b5688_btnS5.Location)
        b5688_btnS4.Location = New Point(b5688_btnS6.Location)
        b5688_btnS5.Visible = False
        b5688_btnS6.Visible = False
        b5688_btnS7.Visible = False
        b5688_btnS8.Visible = False

        Pic5688.BackgroundImage = My.Resources.b5648_Body

    End Sub
    ''' <summary>
    ''' Mixes two widths: input lights and source buttons keep two at slots 4 and 5, while number
    ''' LEDs and destination buttons keep four at slots 3 to 6.
    ''' </summary>
    Public Sub Set_2408Panel_icon_Locations()
        ' locate  Panel Input Source Status LED to left 
        PicLight01_5688.Location = New Point(PicLight04_5688.Location)
        PicLight02_5688.Location = New Point(PicLight05_5688.Location)
        PicLight03_5688.Visible = False
        PicLight04_5688.Visible = False
        PicLight05_5688.Visible = False
        PicLight06_5688.Visible = False
        PicLight07_5688.Visible = False
        PicLight08_5688.Visible = False


        'locate Panel_Numbers to left 
        b5688_PicLED1.Location = New Point(b5688_PicLED3.Location)
        b5688_PicLED2.Location = New Point(b5688_PicLED4.Location)
        b5688_PicLED3.Location = New Point(b5688_PicLED5.Location)
        b5688_PicLED4.Location = New Point(b5688_PicLED6.Location)
        b5688_PicLED5.Visible = False
        b5688_PicLED6.Visible = False
        b5688_PicLED7.Visible = False
        b5688_PicLED8.Visible = False

        'locate  Panel_numbers and push buttons to left 
        b5688_btnD1.Location = New Point(b5688_btnD3.Location)
        b5688_btnD2.Location = New Point(b5688_btnD4.Location)
        b5688_btnD3.Location = New Point(b5688_btnD5.Location)
        b5688_btnD4.Location = New Point(b5688_btnD6.Location)
        b5688_btnD5.Visible = False
        b5688_btnD6.Visible = False
        b5688_btnD7.Visible = False
        b5688_btnD8.Visible = False

        'locate  Panel_numbers and push buttons to left 
        b5688_btnS1.Location = New Point(b5688_btnS4.Location)
        b5688_btnS2.Location = New Point(b5688_btnS5.Location)
        b5688_btnS3.Visible = False
        b5688_btnS4.Visible = False
        b5688_btnS5.Visible = False
        b5688_btnS6.Visible = False
        b5688_btnS7.Visible = False
        b5688_btnS8.Visible = False


        Pic5688.BackgroundImage = My.Resources.b2408_Body

    End Sub

    ''' <summary>
    ''' Every row is cut to two controls placed at slots 4 and 5, and slots 3 to 8 are hidden.
    ''' </summary>
    Public Sub Set_2208Panel_icon_Locations()

        ' locate  Panel Input Source Status LED to left 
        PicLight01_5688.Location = New Point(PicLight04_5688.Location)
        PicLight02_5688.Location = New Point(PicLight05_5688.Location)
        PicLight03_5688.Visible = False
        PicLight04_5688.Visible = False
        PicLight05_5688.Visible = False
        PicLight06_5688.Visible = False
        PicLight07_5688.Visible = False
        PicLight08_5688.Visible = False

        'locate Panel_Numbers to left 
        b5688_PicLED1.Location = New Point(b5688_PicLED4.Location)
        b5688_PicLED2.Location = New Point(b5688_PicLED5.Location)
        b5688_PicLED3.Visible = False
        b5688_PicLED4.Visible = False
        b5688_PicLED5.Visible = False
        b5688_PicLED6.Visible = False
        b5688_PicLED7.Visible = False
        b5688_PicLED8.Visible = False

        'locate  Panel_numbers and push buttons to left 
        b5688_btnD1.Location = New Point(b5688_btnD4.Location)
        b5688_btnD2.Location = New Point(b5688_btnD5.Location)
        b5688_btnD3.Visible = False
        b5688_btnD4.Visible = False
        b5688_btnD5.Visible = False
        b5688_btnD6.Visible = False
        b5688_btnD7.Visible = False
        b5688_btnD8.Visible = False

        'locate  Panel_numbers and push buttons to left 
        b5688_btnS1.Location = New Point(b5688_btnS4.Location)
        b5688_btnS2.Location = New Point(b5688_btnS5.Location)
        b5688_btnS3.Visible = False
        b5688_btnS4.Visible = False
        b5688_btnS5.Visible = False
        b5688_btnS6.Visible = False
        b5688_btnS7.Visible = False
        b5688_btnS8.Visible = False


        Pic5688.BackgroundImage = My.Resources.b2208_Body

    End Sub


    ''' <summary>
    ''' Asks the device which inputs are active and paints each of the eight input lights blue for a
    ''' value of 1 or white for anything else. Lights keep their old images on timeout or error.
    ''' </summary>
    Public Sub Panel_source_status_LED_check_5688()
        Dim Source_status As Integer
        Dim b_OK As Boolean
        Dim Source_Bytes(0) As Byte
        ' check LED status on the panel
        On Error GoTo cexit
        ' Runningcommand stays True for the whole exchange and is cleared on both the normal and
        ' the error exit.
        Runningcommand = True
        COMPortON()
        b_OK = False
        Panel_LED_Checked = True
        InBytereturnValue = 0
        ' LL is cleared before sending so an older reply cannot match; this method never writes LL
        ' again, so the loop relies on it changing while Application.DoEvents lets other handlers
        ' run.
        LL = ""
        Dim n As Object = 0
        Dim tStartTime, BuffData_n As Integer
        Dim SendString As String = "ActiveSource ?;"
        If Not RunByInternet Then
            SwitchAP1.SerialPort1.Write(SendString)
        Else
            SwitchAP1.WskClient.SendData(SendString)
        End If
        BuffData_n = 0
        tStartTime = Environment.TickCount
        Do
            ' Like with * accepts any text between the prefix and the final semicolon, so length
            ' is not checked here; a reply too short for the offsets below makes Substring raise
            ' and jumps to cexit.
            b_OK = LL Like "ActiveSource*;"
            If b_OK Then
                ' "ActiveSource " is 13 characters, so input k is the two characters at 13 +
                ' 2*(k-1). For "ActiveSource 0100000000000000;" input 1 reads "01" and turns blue,
                ' and the others read "00" and turn white. Val gives 0 for non-numeric text, which
                ' paints white.
                Source_status = CInt(Val(LL.Substring(13, 2)))
                If Source_status = 1 Then
                    PicLight01_5688.Image = My.Resources.b5688_LIG_BL
                Else : PicLight01_5688.Image = My.Resources.b5688_LIG_WH
                End If

                Source_status = CInt(Val(LL.Substring(15, 2)))
                If Source_status = 1 Then
                    PicLight02_5688.Image = My.Resources.b5688_LIG_BL
                Else : PicLight02_5688.Image = My.Resources.b5688_LIG_WH
                End If

                Source_status = CInt(Val(LL.Substring(17, 2)))
                If Source_status = 1 Then
                    PicLight03_5688.Image = My.Resources.b5688_LIG_BL
                Else : PicLight03_5688.Image = My.Resources.b5688_LIG_WH
                End If

                Source_status = CInt(Val(LL.Substring(19, 2)))
                If Source_status = 1 Then
                    PicLight04_5688.Image = My.Resources.b5688_LIG_BL
                Else : PicLight04_5688.Image = My.Resources.b5688_LIG_WH
                End If

                Source_status = CInt(Val(LL.Substring(21, 2)))
                If Source_status = 1 Then
                    PicLight05_5688.Image = My.Resources.b5688_LIG_BL
                Else : PicLight05_5688.Image = My.Resources.b5688_LIG_WH
                End If

                Source_status = CInt(Val(LL.Substring(23, 2)))
                If Source_status = 1 Then
                    PicLight06_5688.Image = My.Resources.b5688_LIG_BL
                Else : PicLight06_5688.Image = My.Resources.b5688_LIG_WH
                End If

                Source_status = CInt(Val(LL.Substring(25, 2)))
                If Source_status = 1 Then
                    PicLight07_5688.Image = My.Resources.b5688_LIG_BL
                Else : PicLight07_5688.Image = My.Resources.b5688_LIG_WH
                End If

                Source_status = CInt(Val(LL.Substring(27, 2)))
                If Source_status = 1 Then
                    PicLight08_5688.Image = My.Resources.b5688_LIG_BL
                Else : PicLight08_5688.Image = My.Resources.b5688_LIG_WH
                End If


                Exit Do
            End If
            ' Timeout leaves every light as it was and falls through to the normal exit, so the
            ' caller cannot tell a timeout from success.
            If Environment.TickCount - tStartTime >= TimeOutdelaytime Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
        LL = "" : b_OK = False
        Runningcommand = False
        Exit Sub
' Reached when any statement above raises, for example a short reply; LL is not cleared on this
' path.
cexit:

        Runningcommand = False

        Application.DoEvents()
        COMPortOFF()
    End Sub
    ''' <summary>
    ''' Asks which input each output is routed to and shows that number on each output's digit LED,
    ''' recording it in CurrentLEDnumber.
    ''' </summary>
    Public Sub Panel_number_LED_Windows_check_5688()
        Dim b_OK As Boolean
        Dim Source_Bytes(0) As Byte
        Runningcommand = True
        On Error GoTo cexit
        COMPortON()
        b_OK = False
        Dim BuffData_n As Object = 0
        Dim tStartTime, ND, ii As Integer
        Dim SendString As String = "OutputAll ?;"
        If Not RunByInternet Then
            SwitchAP1.SerialPort1.Write(SendString)
        Else
            SwitchAP1.WskClient.SendData(SendString)
        End If
        tStartTime = Environment.TickCount
        Do
            b_OK = LL Like "OutputAll*;"
            If b_OK Then

                ' "OutputAll " is 10 characters, so output k is at 10 + 2*(k-1). The parsed value
                ' is used directly as an index into b5688_ImageLED, so a reply of "03" for output
                ' 1 shows the image at index 3; an index outside the list raises and jumps to
                ' cexit.
                ND = CInt(Val(LL.Substring(10, 2)))
                b5688_PicLED1.Image = b5688_ImageLED.Images.Item(ND)
                b5688_PicLED1.Refresh()
                ' Str puts a leading space before a non-negative number, so Trim is needed to
                ' store "3" rather than " 3".
                CurrentLEDnumber(0) = Str(ND).Trim()

                ND = CInt(Val(LL.Substring(12, 2)))
                b5688_PicLED2.Image = b5688_ImageLED.Images.Item(ND)
                b5688_PicLED2.Refresh()
                CurrentLEDnumber(1) = Str(ND).Trim()


                ' Outputs 3 and 4 are parsed only when DestnationNumber_56XX exceeds 2, and 5 to 8
                ' only when it is at least 8; with a value of 4 just the first four fields are
                ' read.
                If DestnationNumber_56XX > 2 Then

                    ND = CInt(Val(LL.Substring(14, 2)))
                    b5688_PicLED3.Image = b5688_ImageLED.Images.Item(ND)
                    b5688_PicLED3.Refresh()
                    CurrentLEDnumber(2) = Str(ND).Trim()

                    ND = CInt(Val(LL.Substring(16, 2)))
                    b5688_PicLED4.Image = b5688_ImageLED.Images.Item(ND)
                    b5688_PicLED4.Refresh()
                    CurrentLEDnumber(3) = Str(ND).Trim()
                End If

                If DestnationNumber_56XX >= 8 Then
                    ND = CInt(Val(LL.Substring(18, 2)))
                    b5688_PicLED5.Image = b5688_ImageLED.Images.Item(ND)
                    b5688_PicLED5.Refresh()
                    CurrentLEDnumber(4) = Str(ND).Trim()

                    ND = CInt(Val(LL.Substring(20, 2)))
                    b5688_PicLED6.Image = b5688_ImageLED.Images.Item(ND)
                    b5688_PicLED6.Refresh()
                    CurrentLEDnumber(5) = Str(ND).Trim()

                    ND = CInt(Val(LL.Substring(22, 2)))
                    b5688_PicLED7.Image = b5688_ImageLED.Images.Item(ND)
                    b5688_PicLED7.Refresh()
                    CurrentLEDnumber(6) = Str(ND).Trim()

                    ND = CInt(Val(LL.Substring(24, 2)))
                    b5688_PicLED8.Image = b5688_ImageLED.Images.Item(ND)
                    b5688_PicLED8.Refresh()
                    CurrentLEDnumber(7) = Str(ND).Trim()
                End If

                ' All eight entries are copied, so slots not parsed in this call copy whatever
                ' CurrentLEDnumber already held.
                For ii = 0 To 7
                    BeforeALL_CurrentLEDnumber(ii) = CurrentLEDnumber(ii)
                Next
                Pic5688.Refresh()
                Exit Do

            End If
            If Environment.TickCount - tStartTime >= TimeOutdelaytime Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
        LL = "" : b_OK = False
        Runningcommand = False
        Exit Sub
cexit:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub
    ''' <summary>
    ''' Reopens the serial port for each command; over the internet link nothing is done here.
    ''' </summary>
    Private Sub COMPortON()
        If RunByInternet = True Then Exit Sub
        If SwitchAP1.SerialPort1.IsOpen Then SwitchAP1.SerialPort1.Close()
        ' A threshold of 1 raises the port's DataReceived event as soon as a single byte arrives.
        SwitchAP1.SerialPort1.ReceivedBytesThreshold = 1
        SwitchAP1.SerialPort1.Open()
        SwitchAP1.CrossSerialCheck = True
    End Sub
    Private Sub COMPortOFF()
    End Sub

    ''' <summary>
    ''' Toggles device power, connecting first if no link exists, and updates the panel images to
    ''' match the reply.
    ''' </summary>
    Private Sub PowerButton5688_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton5688.Click
        Dim b_OK As Boolean
        Dim Source_Bytes(0) As Byte

        ' The button stays disabled while the loops below call DoEvents, so a second click cannot
        ' start an overlapping exchange; every exit path re-enables it.
        PowerButton5688.Enabled = False
        Dim n As Object

        Dim Check_Link1 As Boolean = False
        ' Check_Link1 records that this click made the connection, which changes what the click
        ' does below.
        If Check_Link = False Then Panel_Connect() : Check_Link1 = True
        If Check_Link = False Then PowerButton5688.Enabled = True : Exit Sub

        Call Check_Power_Status()


        ' On the click that made the connection, a device already on gets its LEDs refreshed and
        ' PowerStaus is forced to "OFF", so the branch below sends the power-on command instead of
        ' turning the device off.
        If Check_Link1 And (PowerStaus = "ON") Then
            ' POWER LED ON
            Panel_source_status_LED_check_5688()
            Panel_number_LED_Windows_check_5688()
            PowerStaus = "OFF"
        End If

        Runningcommand = True
        ' Clearing LL here discards the "Power ..." reply left by Check_Power_Status so it cannot
        ' be mistaken for the answer to the command sent next.
        LL = ""
        b_OK = False
        Dim tStartTime As Integer
        Dim SendString As String
        ' If Check_Power_Status timed out, PowerStaus is "" and neither branch runs; the click
        ' then only re-enables the button.
        If PowerStaus = "OFF" Then

            n = 0
            SendString = "Power 01;"
            If Not RunByInternet Then
                SwitchAP1.SerialPort1.Write(SendString)
            Else
                SwitchAP1.WskClient.SendData(SendString)
            End If
            tStartTime = Environment.TickCount

            Do

                ' Each pass blocks the UI thread for 400 ms before checking the reply, so the
                ' timeout is only checked at that granularity.
                System.Threading.Thread.Sleep(400)

                ' Success is either an exact match of DeviceName followed by " 00;" or any
                ' 34-character reply; either one lights the digits, rechecks the inputs and sets
                ' both PowerStaus and Poweri to "ON".
                If ((LL) = DeviceName & " 00;" Or LL.Length = 34) Then
                    PowerButton5688.Image = My.Resources.b5688_BOT_POW_BL
                    All_number_LED_On_5688() ' turn on 5688 digits
                    Panel_source_status_LED_check_5688() ' check source status
                    PowerStaus = "ON"
                    Poweri = "ON"
                    Application.DoEvents()
                    Exit Do
                ElseIf LL = DeviceName & " 01;" Then
                    Exit Do
                End If
                If Environment.TickCount - tStartTime >= TimeOutdelaytime Then

                    Exit Do
                End If
                Application.DoEvents()
            Loop
        ElseIf PowerStaus = "ON" Then


            n = 0
            SendString = "Power 00;"
            If Not RunByInternet Then
                SwitchAP1.SerialPort1.Write(SendString)
            Else
                SwitchAP1.WskClient.SendData(SendString)
            End If
            tStartTime = Environment.TickCount
            Do
                ' Only the exact DeviceName " 00;" reply is accepted here; it blanks digits,
                ' buttons and input lights and stops b5688_tmrLED.
                If LL = DeviceName & " 00;" Then
                    PowerButton5688.Image = My.Resources.b5688_POWER_OFF
                    All_number_LED_Off_5688()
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
                If Environment.TickCount - tStartTime >= TimeOutdelaytime Then
                    Exit Do
                End If
                Application.DoEvents()
            Loop

        End If

        Runningcommand = False
        PowerButton5688.Enabled = True

    End Sub
    ''' <summary>
    ''' Visibility follows DestnationNumber_56XX: LEDs 1 and 2 always, 3 and 4 above 2, 5 to 8 above
    ''' 4. A value of 4 shows four digits; nothing here hides LEDs that are already visible.
    ''' </summary>
    Public Sub All_number_LED_On_5688()

        b5688_PicLED1.Visible = True
        b5688_PicLED2.Visible = True
        If DestnationNumber_56XX > 2 Then
            b5688_PicLED3.Visible = True
            b5688_PicLED4.Visible = True
        End If
        If DestnationNumber_56XX > 4 Then
            b5688_PicLED5.Visible = True
            b5688_PicLED6.Visible = True
            b5688_PicLED7.Visible = True
            b5688_PicLED8.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Queries power state and sets PowerStaus to "ON" or "OFF" from an exact "Power 01;" or "Power
    ''' 00;" reply.
    ''' </summary>
    Public Sub Check_Power_Status()
        Dim b_OK As Boolean
        Dim Source_Bytes(0) As Byte

        Runningcommand = True
        On Error GoTo cexit
        COMPortON()
        b_OK = False
        ' PowerStaus is reset first, so a timeout or error leaves it as "" rather than the last
        ' known state.
        PowerStaus = ""
        LL = ""
        Dim n As Object
        n = 0
        Dim tStartTime As Integer
        Dim SendString As String = "Power ?;"
        If Not RunByInternet Then
            SwitchAP1.SerialPort1.Write(SendString)
        Else
            SwitchAP1.WskClient.SendData(SendString)
        End If

        tStartTime = Environment.TickCount
        Do

            If LL = "Power 01;" Then
                PowerStaus = "ON"
                Exit Do
            ElseIf LL = "Power 00;" Then
                PowerStaus = "OFF"
                Exit Do
            End If
            ' A timeout ends the wait quietly with PowerStaus still "", which callers have to
            ' handle as unknown.
            If Environment.TickCount - tStartTime >= TimeOutdelaytime Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
        Runningcommand = False
        Exit Sub
cexit:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()

    End Sub


    ''' <summary>
    ''' Hides all eight digits regardless of model, unlike All_number_LED_On_5688, which depends on
    ''' DestnationNumber_56XX.
    ''' </summary>
    Public Sub All_number_LED_Off_5688()
        b5688_PicLED1.Visible = False
        b5688_PicLED2.Visible = False
        b5688_PicLED3.Visible = False
        b5688_PicLED4.Visible = False
        b5688_PicLED5.Visible = False
        b5688_PicLED6.Visible = False
        b5688_PicLED7.Visible = False
        b5688_PicLED8.Visible = False
    End Sub
    ''' <summary>
    ''' Puts every destination, source and function button back to its unselected image; this
    ''' changes images only, not visibility or enabled state.
    ''' </summary>
    Public Sub All_Source_Dest_Butoons_OFF_5688()
        ' all destination buttons not selected
        b5688_btnD1.Image = My.Resources.b5688_BOT_WH
        b5688_btnD2.Image = My.Resources.b5688_BOT_WH
        b5688_btnD3.Image = My.Resources.b5688_BOT_WH
        b5688_btnD4.Image = My.Resources.b5688_BOT_WH
        b5688_btnD5.Image = My.Resources.b5688_BOT_WH
        b5688_btnD6.Image = My.Resources.b5688_BOT_WH
        b5688_btnD7.Image = My.Resources.b5688_BOT_WH
        b5688_btnD8.Image = My.Resources.b5688_BOT_WH

        ' all SOURCE buttons not selected
        b5688_btnS1.Image = My.Resources.b5688_BOT_WH
        b5688_btnS2.Image = My.Resources.b5688_BOT_WH
        b5688_btnS3.Image = My.Resources.b5688_BOT_WH
        b5688_btnS4.Image = My.Resources.b5688_BOT_WH
        b5688_btnS5.Image = My.Resources.b5688_BOT_WH
        b5688_btnS6.Image = My.Resources.b5688_BOT_WH
        b5688_btnS7.Image = My.Resources.b5688_BOT_WH
        b5688_btnS8.Image = My.Resources.b5688_BOT_WH
        ' ALL 7 buttons not selected
        b5688_btnALL.Image = My.Resources.b5688_7KEY_WH
        b5688_btnOFF.Image = My.Resources.b5688_7KEY_WH
        b5688_btnPREV.Image = My.Resources.b5688_7KEY_WH
        b5688_btnPLAY.Image = My.Resources.b5688_7KEY_WH
        b5688_btnSAVE.Image = My.Resources.b5688_7KEY_WH
        b5688_btnCLOCK.Image = My.Resources.b5688_7KEY_WH
        b5688_btnEDID.Image = My.Resources.b5688_7KEY_WH
    End Sub


End Class
