' Connects this form to a switcher over either the serial port or a socket client, identifies the
' device from its link reply and, for the SB5688, draws an on-screen copy of its front LCM panel.
' Load runs the link handshake first and then blanks every character cell. Only when the link
' succeeded does it query the active sources and the current output routing, which light the
' indicator images and digit cells. Each exchange writes a text command, then busy-waits with
' DoEvents until the shared reply buffer LL matches an expected pattern or TimeOutdelaytime
' milliseconds pass. Runningcommand stays True for the length of each exchange and is cleared on
' every exit path.
Option Strict Off
Option Explicit On
Partial Public Class Panel_LCM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order matters: the handshake must finish before DeviceName and Check_Link are read, and
    ''' the digit cells are blanked before any screen routine makes some of them visible again.
    ''' </summary>
    Private Sub Panel_LCM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This is a 3000 ms timeout. It is set before Panel_Connect because every wait loop in
        ' this file compares elapsed ticks against it.
        TimeOutdelaytime = 3000
        Call Panel_Connect()
        Call All_number_LED_Off_5688LCM()
        ' Panel_Connect sets DeviceName from the first space-separated token of the link reply. If
        ' the link failed, DeviceName keeps whatever value it had before.
        If DeviceName = "SB5688" Then
            Me.Size = New Size(1024, 221)
            Group5688.Visible = True
            ' This must be 8 before Panel_number_LED_Windows_check_5688 runs. That method reads
            ' outputs 3–4 only when this count is above 2, and outputs 5–8 only when it is at
            ' least 8.
            DestnationNumber_56XX = 8
            LightSourceNumber_56XX = 8
            Pollingshow = 0
            ' The device queries run only after a successful handshake. Otherwise the panel stays
            ' with every character cell blank.
            If Check_Link = True Then
                Call Panel_source_status_LED_check_5688()
                Call Set_5688LCM_OUTPUT_INUP_Screen()
                Call Set_5688LCM_NUMBERS_Screen()
                Call Panel_number_LED_Windows_check_5688()
                'POWER ON/OFF
                If Poweri = "ON" Then
                    PowerStaus = "ON"
                    PowerButtonLCM5688.BackgroundImage = My.Resources.b5688LCM_power_on
                    LEDon = True
                ElseIf Poweri = "OFF" Then
                    PowerStaus = "OFF"
                    PowerButtonLCM5688.BackgroundImage = My.Resources.b5688LCM_power_off
                    LEDon = False
                End If
            End If
            'Initial variable
            For i = 0 To 7
                DesPress(i) = False
            Next
            DestnationNumber = 8
            LightSourceNumber = 8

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
            ' This is the same size as the SB5688 branch, but Group5688 is not made visible here
            ' and no queries are sent.
            Me.Size = New Size(1024, 221)
        End If

    End Sub
    ''' <summary>
    ''' Tries up to three handshakes in turn: "Link 01;" expecting a reply ending in "00;", then
    ''' "Link ?;" expecting one ending in "01;", then "Link 01;" again. The first match sets
    ''' DeviceName, MachineType and Check_Link and returns with the port left open. The final
    ''' timeout closes the port.
    ''' </summary>
    Sub Panel_Connect()
        Dim SplitData() As String
        Dim ConnectFlag As Boolean
        Dim Byte_CMDpower(0) As Byte
        Runningcommand = True
        ' Any exception in this method, including a failed write, jumps to ErrorHandle.
        On Error GoTo ErrorHandle
        Call COMPortON()
        ConnectFlag = False
        LL = ""
        Byte_CMDpower(0) = &H41
        Dim CMD1 As String = "Link 01;"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(CMD1)
        Else
            SwitchAP1.WskClient.SendData(CMD1)
        End If

        ' Environment.TickCount counts milliseconds, so the difference against T1 is the elapsed
        ' wait time.
        Dim T1 As Integer = Environment.TickCount

        Do
            ' Like "*00;" is True when the buffered reply ends with "00;". For example, "SB5688
            ' 00;" matches and the Split below gives DeviceName "SB5688".
            ConnectFlag = LL Like "*00;"
            If ConnectFlag = True Then
                SplitData = LL.Split(" "c)
                DeviceName = SplitData(0)
                MachineType = DeviceName
                LL = ""
                Check_Link = True
                Runningcommand = False
                Exit Sub
            End If

            If (Environment.TickCount - T1) >= TimeOutdelaytime Then
                LL = ""
                Check_Link = False
                Exit Do
            End If
            ' LL is only cleared inside this loop, never filled, so a match depends on other code
            ' updating LL while DoEvents pumps pending messages.
            System.Windows.Forms.Application.DoEvents()
        Loop


        ConnectFlag = False
        ' This second attempt asks the device to report its link instead, and waits for a reply
        ' ending in "01;".
        CMD1 = "Link ?;"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(CMD1)
        Else
            SwitchAP1.WskClient.SendData(CMD1)
        End If
        TimeOutdelaytime = 3000
        T1 = Environment.TickCount
        Do
            ConnectFlag = LL Like "*01;"
            If ConnectFlag = True Then
                SplitData = LL.Split(" "c)
                DeviceName = SplitData(0)
                MachineType = DeviceName
                LL = ""
                Check_Link = True
                Runningcommand = False
                Exit Sub
            End If

            If (Environment.TickCount - T1) >= TimeOutdelaytime Then
                LL = ""
                Check_Link = False
                Exit Do
            End If
            System.Windows.Forms.Application.DoEvents()
        Loop

        LL = ""
        ' Execution reaches here only after the second loop timed out and set Check_Link to False,
        ' so this last attempt always runs.
        If Check_Link = False Then
            CMD1 = "Link 01;"
            If RunByInternet = False Then
                SwitchAP1.SerialPort1.Write(CMD1)
            Else
                SwitchAP1.WskClient.SendData(CMD1)
            End If
            TimeOutdelaytime = 3000
            T1 = Environment.TickCount
            Do
                ConnectFlag = LL Like "*00;"
                If ConnectFlag = True Then
                    SplitData = LL.Split(" "c)
                    DeviceName = SplitData(0)
                    MachineType = DeviceName
                    LL = ""
                    Check_Link = True
                    Runningcommand = False
                    Exit Sub
                End If
                If (Environment.TickCount - T1) >= TimeOutdelaytime Then
                    LL = ""
                    Check_Link = False
                    Runningcommand = False
                    ' On the final timeout the port is closed and Check_Link stays False, so Load
                    ' skips every device query.
                    Call COMPortOFF()
                    Exit Sub
                End If
                System.Windows.Forms.Application.DoEvents()
            Loop
        End If

        LL = ""
        ConnectFlag = False

        System.Windows.Forms.Application.DoEvents()
        Call COMPortOFF()
        Runningcommand = False
        Exit Sub
' Clears the busy flag and closes the port. Then, for each of the eight indices where outr2 is
' above zero, it resets outr1 at that index to 0.
ErrorHandle:
        Runningcommand = False
        System.Windows.Forms.Application.DoEvents()
        Call COMPortOFF()
        For j = 0 To 7
            If SwitchAP1.outr2(j) > 0 Then
                SwitchAP1.outr1(j) = 0
            End If
        Next

    End Sub
    ''' <summary>
    ''' Asks for the active-source status and paints each of the eight source indicators blue or
    ''' white from the reply. The images stay as they were if no matching reply arrives in time.
    ''' </summary>
    Sub Panel_source_status_LED_check_5688()
        Dim X1 As Integer
        Dim b_OK As Boolean
        Dim Byte_CMDpower(0) As Byte
        On Error GoTo ErrorHandle
        Runningcommand = True
        Call COMPortON()

        b_OK = False
        ' The flag is set before the query is sent, so it is True even when the device never
        ' answers.
        Panel_LED_Checked = True
        InBytereturnValue = 0
        LL = ""

        Dim CMD2, CMD1, CMD3 As Object
        Dim H As Integer
        Dim T1 As Integer
        CMD3 = 0
        Dim SendString As String = "ActiveSource ?;"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(SendString)
        Else
            SwitchAP1.WskClient.SendData(SendString)
        End If

        H = 0
        T1 = Environment.TickCount
        Do
            ' The match needs the reply to start with "ActiveSource" and end with ";". Leading
            ' noise in LL prevents a match until the timeout.
            b_OK = LL Like "ActiveSource*;"
            If b_OK = True Then
                ' "ActiveSource" is 12 characters followed by a space, so the fields begin at
                ' index 13. Eight two-digit fields sit at 13, 15, … 27, which means the reply
                ' needs at least 29 characters or Substring throws into ErrorHandle. For example,
                ' "ActiveSource 0100000000000001;" lights source 1 and source 8.
                X1 = Val(LL.Substring(13, 2))
                ' Any value of 1 or more shows blue. "00" or non-numeric text, which Val turns
                ' into 0, shows white.
                If X1 >= 1 Then
                    b5688LCM_Light01.Image = My.Resources.b5688LCM_LIGHT_BLUE
                Else
                    b5688LCM_Light01.Image = My.Resources.b5688LCM_LIGHT_WHITE
                End If
                X1 = Val(LL.Substring(15, 2))
                If X1 >= 1 Then
                    b5688LCM_Light02.Image = My.Resources.b5688LCM_LIGHT_BLUE
                Else
                    b5688LCM_Light02.Image = My.Resources.b5688LCM_LIGHT_WHITE
                End If
                X1 = Val(LL.Substring(17, 2))
                If X1 >= 1 Then
                    b5688LCM_Light03.Image = My.Resources.b5688LCM_LIGHT_BLUE
                Else
                    b5688LCM_Light03.Image = My.Resources.b5688LCM_LIGHT_WHITE
                End If
                X1 = Val(LL.Substring(19, 2))
                If X1 >= 1 Then
                    b5688LCM_Light04.Image = My.Resources.b5688LCM_LIGHT_BLUE
                Else
                    b5688LCM_Light04.Image = My.Resources.b5688LCM_LIGHT_WHITE
                End If
                X1 = Val(LL.Substring(21, 2))
                If X1 >= 1 Then
                    b5688LCM_Light05.Image = My.Resources.b5688LCM_LIGHT_BLUE
                Else
                    b5688LCM_Light05.Image = My.Resources.b5688LCM_LIGHT_WHITE
                End If
                X1 = Val(LL.Substring(23, 2))
                If X1 >= 1 Then
                    b5688LCM_Light06.Image = My.Resources.b5688LCM_LIGHT_BLUE
                Else
                    b5688LCM_Light06.Image = My.Resources.b5688LCM_LIGHT_WHITE
                End If
                X1 = Val(LL.Substring(25, 2))
                If X1 >= 1 Then
                    b5688LCM_Light07.Image = My.Resources.b5688LCM_LIGHT_BLUE
                Else
                    b5688LCM_Light07.Image = My.Resources.b5688LCM_LIGHT_WHITE
                End If
                X1 = Val(LL.Substring(27, 2))
                If X1 >= 1 Then
                    b5688LCM_Light08.Image = My.Resources.b5688LCM_LIGHT_BLUE
                Else
                    b5688LCM_Light08.Image = My.Resources.b5688LCM_LIGHT_WHITE
                End If
                Exit Do
            End If
            ' A timeout is not treated as an error: the method falls through, clears LL and
            ' returns normally.
            If (Environment.TickCount - T1) >= TimeOutdelaytime Then
                Exit Do
            End If
            System.Windows.Forms.Application.DoEvents()
        Loop
        LL = ""
        b_OK = False

        Runningcommand = False
        Exit Sub
' This error path closes the port but, unlike the normal exit, leaves LL uncleared.
ErrorHandle:
        Runningcommand = False
        System.Windows.Forms.Application.DoEvents()
        Call COMPortOFF()
    End Sub

    ''' <summary>
    ''' Asks for the source routed to every output and shows each number in the odd-numbered lower
    ''' digit cells 9–23. It records each number as text in CurrentLEDnumber and copies all eight
    ''' into BeforeALL_CurrentLEDnumber.
    ''' </summary>
    Sub Panel_number_LED_Windows_check_5688()
        Dim b_OK As Boolean
        Dim Byte_CMDpower(0) As Byte
        Runningcommand = True
        On Error GoTo ErrorHandle
        Call COMPortON()
        b_OK = False

        Dim H As Integer
        Dim T1 As Integer
        Dim X1 As Integer
        Dim T2 As Integer
        Dim CMD52, CMD53 As Object
        CMD52 = 0

        Dim SendString As String = "OutputAll ?;"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(SendString)
        Else
            SwitchAP1.WskClient.SendData(SendString)
        End If
        T1 = Environment.TickCount
        Do
            b_OK = LL Like "OutputAll*;"
            If b_OK = True Then
                ' "OutputAll" plus a space is 10 characters, so output 1 is at index 10 and output
                ' 8 at 24. For example, "OutputAll 0305000000000000;" shows image 3 in DW09 and
                ' image 5 in DW11.
                X1 = Val(LL.Substring(10, 2))
                ' The parsed number is used directly as an index into b5688_ImageLED. A value
                ' outside that list's range throws and lands in ErrorHandle, leaving the later
                ' outputs unpainted.
                b5688LCM_DW09.Image = b5688_ImageLED.Images.Item(X1)
                b5688LCM_DW09.Refresh()
                ' Str puts a leading space before a non-negative number and Trim removes it, so 3
                ' is stored as "3".
                CurrentLEDnumber(0) = Str(X1).Trim
                X1 = Val(LL.Substring(12, 2))
                b5688LCM_DW11.Image = b5688_ImageLED.Images.Item(X1)
                b5688LCM_DW11.Refresh()
                CurrentLEDnumber(1) = Str(X1).Trim
                ' With two outputs only DW09 and DW11 are read. A count of 3 to 7 adds outputs 3–4
                ' but never 5–8.
                If DestnationNumber_56XX > 2 Then
                    X1 = Val(LL.Substring(14, 2))
                    b5688LCM_DW13.Image = b5688_ImageLED.Images.Item(X1)
                    b5688LCM_DW13.Refresh()
                    CurrentLEDnumber(2) = Str(X1).Trim
                    X1 = Val(LL.Substring(16, 2))
                    b5688LCM_DW15.Image = b5688_ImageLED.Images.Item(X1)
                    b5688LCM_DW15.Refresh()
                    CurrentLEDnumber(3) = Str(X1).Trim

                End If

                If DestnationNumber_56XX >= 8 Then
                    X1 = Val(LL.Substring(18, 2))
                    b5688LCM_DW17.Image = b5688_ImageLED.Images.Item(X1)
                    b5688LCM_DW17.Refresh()
                    CurrentLEDnumber(4) = Str(X1).Trim
                    X1 = Val(LL.Substring(20, 2))
                    b5688LCM_DW19.Image = b5688_ImageLED.Images.Item(X1)
                    b5688LCM_DW19.Refresh()
                    CurrentLEDnumber(5) = Str(X1).Trim
                    X1 = Val(LL.Substring(22, 2))
                    b5688LCM_DW21.Image = b5688_ImageLED.Images.Item(X1)
                    b5688LCM_DW21.Refresh()
                    CurrentLEDnumber(6) = Str(X1).Trim

                    X1 = Val(LL.Substring(24, 2))
                    b5688LCM_DW23.Image = b5688_ImageLED.Images.Item(X1)
                    b5688LCM_DW23.Refresh()
                    CurrentLEDnumber(7) = Str(X1).Trim
                End If

                ' All eight entries are copied even when the count above skipped some. Skipped
                ' entries carry over whatever CurrentLEDnumber held before.
                For H = 0 To 7
                    BeforeALL_CurrentLEDnumber(H) = CurrentLEDnumber(H)
                Next

                ' The background picture is redrawn after the cells so the updated digit images
                ' appear together.
                Pic5688LCM.Refresh()
                Exit Do
            End If
            If (Environment.TickCount - T1) >= TimeOutdelaytime Then
                Exit Do
            End If
            System.Windows.Forms.Application.DoEvents()
        Loop
        LL = ""
        b_OK = False

        Runningcommand = False
        Exit Sub
ErrorHandle:
        Runningcommand = False
        System.Windows.Forms.Application.DoEvents()
        Call COMPortOFF()
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_SOURCE2.Click

    End Sub

    Private Sub b5688LCM_SourceLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_SourceLine.Click

    End Sub

    Private Sub b5688LCM_DestLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_DestLine.Click

    End Sub

    ''' <summary>
    ''' Hides all 24 upper and all 24 lower character cells without touching their images. Any
    ''' routine that shows a cell again must set its Image too, or it will show the old glyph.
    ''' </summary>
    Sub All_number_LED_Off_5688LCM()
        b5688LCM_UW01.Visible = False
        b5688LCM_UW02.Visible = False
        b5688LCM_UW03.Visible = False
        b5688LCM_UW04.Visible = False
        b5688LCM_UW05.Visible = False
        b5688LCM_UW06.Visible = False
        b5688LCM_UW07.Visible = False
        b5688LCM_UW08.Visible = False
        b5688LCM_UW09.Visible = False
        b5688LCM_UW10.Visible = False
        b5688LCM_UW11.Visible = False
        b5688LCM_UW12.Visible = False

        b5688LCM_UW13.Visible = False
        b5688LCM_UW14.Visible = False
        b5688LCM_UW15.Visible = False
        b5688LCM_UW16.Visible = False
        b5688LCM_UW17.Visible = False
        b5688LCM_UW18.Visible = False
        b5688LCM_UW19.Visible = False
        b5688LCM_UW20.Visible = False
        b5688LCM_UW21.Visible = False
        b5688LCM_UW22.Visible = False
        b5688LCM_UW23.Visible = False
        b5688LCM_UW24.Visible = False

        b5688LCM_DW01.Visible = False
        b5688LCM_DW02.Visible = False
        b5688LCM_DW03.Visible = False
        b5688LCM_DW04.Visible = False
        b5688LCM_DW05.Visible = False
        b5688LCM_DW06.Visible = False
        b5688LCM_DW07.Visible = False
        b5688LCM_DW08.Visible = False
        b5688LCM_DW09.Visible = False
        b5688LCM_DW10.Visible = False
        b5688LCM_DW11.Visible = False
        b5688LCM_DW12.Visible = False

        b5688LCM_DW13.Visible = False
        b5688LCM_DW14.Visible = False
        b5688LCM_DW15.Visible = False
        b5688LCM_DW16.Visible = False
        b5688LCM_DW17.Visible = False
        b5688LCM_DW18.Visible = False
        b5688LCM_DW19.Visible = False
        b5688LCM_DW20.Visible = False
        b5688LCM_DW21.Visible = False
        b5688LCM_DW22.Visible = False
        b5688LCM_DW23.Visible = False
        b5688LCM_DW24.Visible = False


    End Sub

    ''' <summary>
    ''' Writes a label followed by a symbol into upper cells 3–7, and the digits 1–8 into odd cells
    ''' 9–23. These are the same columns the routing query fills in the lower row, so each digit
    ''' labels the output beneath it. Cells 1–2 are hidden, and cells 8 and the even cells from 10
    ''' on are left as they were.
    ''' </summary>
    Sub Set_5688LCM_EDID_UP_Screen()

        b5688LCM_UW01.Visible = False
        b5688LCM_UW02.Visible = False
        b5688LCM_UW03.Visible = True
        b5688LCM_UW03.Image = My.Resources.b5688LCM_E
        b5688LCM_UW04.Visible = True
        b5688LCM_UW04.Image = My.Resources.b5688LCM_D
        b5688LCM_UW05.Visible = True
        b5688LCM_UW05.Image = My.Resources.b5688LCM_I
        b5688LCM_UW06.Visible = True
        b5688LCM_UW06.Image = My.Resources.b5688LCM_D
        b5688LCM_UW07.Visible = True
        b5688LCM_UW07.Image = My.Resources.b5688LCM_symbol_1

        b5688LCM_UW09.Visible = True
        b5688LCM_UW09.Image = My.Resources.b5688LCM_1
        b5688LCM_UW11.Visible = True
        b5688LCM_UW11.Image = My.Resources.b5688LCM_2

        b5688LCM_UW13.Visible = True
        b5688LCM_UW13.Image = My.Resources.b5688LCM_3
        b5688LCM_UW15.Visible = True
        b5688LCM_UW15.Image = My.Resources.b5688LCM_4

        b5688LCM_UW17.Visible = True
        b5688LCM_UW17.Image = My.Resources.b5688LCM_5
        b5688LCM_UW19.Visible = True
        b5688LCM_UW19.Image = My.Resources.b5688LCM_6
        b5688LCM_UW21.Visible = True
        b5688LCM_UW21.Image = My.Resources.b5688LCM_7

        b5688LCM_UW23.Visible = True
        b5688LCM_UW23.Image = My.Resources.b5688LCM_8

    End Sub

    ''' <summary>
    ''' Shows the digit 1, a symbol and three words built from letter images in lower cells 1–6,
    ''' 8–12 and 14–18. Cells 7, 13 and 19–24 keep their previous visibility and image, so the lower
    ''' row must be blanked first to avoid leftover glyphs.
    ''' </summary>
    Sub Set_5688LCM_EDID01_Screen()

        b5688LCM_DW01.Visible = True
        b5688LCM_DW01.Image = My.Resources.b5688LCM_1
        b5688LCM_DW02.Visible = True
        b5688LCM_DW02.Image = My.Resources.b5688LCM_symbol_2
        b5688LCM_DW03.Visible = True
        b5688LCM_DW03.Image = My.Resources.b5688LCM_F
        b5688LCM_DW04.Visible = True
        b5688LCM_DW04.Image = My.Resources.b5688LCM_A
        b5688LCM_DW05.Visible = True
        b5688LCM_DW05.Image = My.Resources.b5688LCM_S
        b5688LCM_DW06.Visible = True
        b5688LCM_DW06.Image = My.Resources.b5688LCM_T

        b5688LCM_DW08.Visible = True
        b5688LCM_DW08.Image = My.Resources.b5688LCM_S
        b5688LCM_DW09.Visible = True
        b5688LCM_DW09.Image = My.Resources.b5688LCM_P
        b5688LCM_DW10.Visible = True
        b5688LCM_DW10.Image = My.Resources.b5688LCM_E
        b5688LCM_DW11.Visible = True
        b5688LCM_DW11.Image = My.Resources.b5688LCM_E
        b5688LCM_DW12.Visible = True
        b5688LCM_DW12.Image = My.Resources.b5688LCM_D

        b5688LCM_DW14.Visible = True
        b5688LCM_DW14.Image = My.Resources.b5688LCM_S
        b5688LCM_DW15.Visible = True
        b5688LCM_DW15.Image = My.Resources.b5688LCM_T
        b5688LCM_DW16.Visible = True
        b5688LCM_DW16.Image = My.Resources.b5688LCM_A
        b5688LCM_DW17.Visible = True
        b5688LCM_DW17.Image = My.Resources.b5688LCM_R
        b5688LCM_DW18.Visible = True
        b5688LCM_DW18.Image = My.Resources.b5688LCM_T


    End Sub
    ''' <summary>
    ''' Shows the digit 2, a symbol and three letter-and-digit groups in lower cells 1–9, 11–13 and
    ''' 15–17. Like the first EDID screen, it leaves cells 10, 14 and 18–24 exactly as they were.
    ''' </summary>
    Sub Set_5688LCM_EDID02_Screen()

        b5688LCM_DW01.Visible = True
        b5688LCM_DW01.Image = My.Resources.b5688LCM_2
        b5688LCM_DW02.Visible = True
        b5688LCM_DW02.Image = My.Resources.b5688LCM_symbol_2
        b5688LCM_DW03.Visible = True
        b5688LCM_DW03.Image = My.Resources.b5688LCM_H
        b5688LCM_DW04.Visible = True
        b5688LCM_DW04.Image = My.Resources.b5688LCM_2
        b5688LCM_DW05.Visible = True
        b5688LCM_DW05.Image = My.Resources.b5688LCM_4
        b5688LCM_DW06.Visible = True
        b5688LCM_DW06.Image = My.Resources.b5688LCM_symbol_9
        b5688LCM_DW07.Visible = True
        b5688LCM_DW07.Image = My.Resources.b5688LCM_3
        b5688LCM_DW08.Visible = True
        b5688LCM_DW08.Image = My.Resources.b5688LCM_D
        b5688LCM_DW09.Visible = True
        b5688LCM_DW09.Image = My.Resources.b5688LCM__

        b5688LCM_DW11.Visible = True
        b5688LCM_DW11.Image = My.Resources.b5688LCM_P
        b5688LCM_DW12.Visible = True
        b5688LCM_DW12.Image = My.Resources.b5688LCM_C
        b5688LCM_DW13.Visible = True
        b5688LCM_DW13.Image = My.Resources.b5688LCM_M


        b5688LCM_DW15.Visible = True
        b5688LCM_DW15.Image = My.Resources.b5688LCM_2
        b5688LCM_DW16.Visible = True
        b5688LCM_DW16.Image = My.Resources.b5688LCM_C
        b5688LCM_DW17.Visible = True
        b5688LCM_DW17.Image = My.Resources.b5688LCM_H


    End Sub


End Class
