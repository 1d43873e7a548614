' Drives the main switcher window's lifecycle and its toolbar. On load it puts the eight input
' labels, eight output labels and the 8x8 crosspoint controls into arrays, computes row positions,
' resets every mode flag and reads COMset.sw. On Shown it loads the saved file, links to the
' device and sends power. On close it saves and writes the settings back. The Power, Status, Lock,
' All, Off and Prev handlers share the string flags Poweri, PowerStaus, Locki and Statusi and the
' Boolean Press flags, and each mode button refuses or changes its action while another mode is
' set. ALL, OFF and PREV copy outr1 into prevtemp on entry and copy it back into outr1 and outr2
' on exit before redrawing. Commands go over SerialPort1 or, when RunByInternet is True, through
' WskClient.
Imports Microsoft.VisualBasic.Devices
Imports System.IO.Ports
Imports System.Threading
Partial Public Class SwitchAP1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SaveFileSub runs first, then FileFindR overwrites COMset.sw (append is False) and the port
    ''' is released. The End statement stops the whole application at once, so nothing placed after
    ''' this handler would run.
    ''' </summary>
    Private Sub SwitchAP1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        SaveFileSub()

        ' Label4.Text holds the working directory captured in Form1_Load, so the settings file is
        ' written back to the same place it was read from.
        My.Computer.FileSystem.WriteAllText(Label4.Text & "\COMset.sw", FileFindR, False)
        SerialPort1.Dispose()

        ' COMPortOFF also clears CrossSerialCheck, and it returns at once when RunByInternet is
        ' True.
        COMPortOFF()
        End

    End Sub
    ''' <summary>
    ''' Builds index-based arrays over the designer controls so the rest of the form can address
    ''' inputs, outputs and crosspoints by number instead of by name.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        KBL.Dock = DockStyle.Fill
        KBC.Dock = DockStyle.Fill

        ' Showing and then hiding each helper form makes it get created and loaded now, before the
        ' main form reads from it, as Shown does with EditSwitch.inBYoutXY.
        InOutName.Show()
        InOutName.Hide()
        EditSwitch.Show()
        EditSwitch.Hide()
        COMset.Show()
        COMset.Hide()

        MultiSWi = "OFF"
        Locki = "OFF"
        Poweri = "OFF"
        PowerStaus = "OFF"

        COM1_Record_Type = "8x8"
        COM2_Record_Type = "8x8"
        COM3_Record_Type = "8x8"
        COM4_Record_Type = "8x8"

        ' Rows start at 50 pixels and step by 64, so index 1 is 114 and index 7 is 50 + 7*64 =
        ' 498. Inputs and outputs share the same spacing.
        LineOutY(0) = 50
        LineInY(0) = 50

        For i = 1 To 7
            LineOutY(i) = LineOutY(i - 1) + 64
            LineInY(i) = LineInY(i - 1) + 64

        Next i


        LineINAlls(0) = LineIN1
        LineINAlls(1) = LineIN2
        LineINAlls(2) = LineIN3
        LineINAlls(3) = LineIN4
        LineINAlls(4) = LineIN5
        LineINAlls(5) = LineIN6
        LineINAlls(6) = LineIN7
        LineINAlls(7) = LineIN8

        LineOutAlls(0) = LineOut1
        LineOutAlls(1) = LineOut2
        LineOutAlls(2) = LineOut3
        LineOutAlls(3) = LineOut4
        LineOutAlls(4) = LineOut5
        LineOutAlls(5) = LineOut6
        LineOutAlls(6) = LineOut7
        LineOutAlls(7) = LineOut8

        ' COut is indexed (output, input), both zero-based: COut(2, 4) is i5o3, the control for
        ' input 5 on output 3.
        COut(0, 0) = i1o1
        COut(0, 1) = i2o1
        COut(0, 2) = i3o1
        COut(0, 3) = i4o1
        COut(0, 4) = i5o1
        COut(0, 5) = i6o1
        COut(0, 6) = i7o1
        COut(0, 7) = i8o1

        COut(1, 0) = i1o2
        COut(1, 1) = i2o2
        COut(1, 2) = i3o2
        COut(1, 3) = i4o2
        COut(1, 4) = i5o2
        COut(1, 5) = i6o2
        COut(1, 6) = i7o2
        COut(1, 7) = i8o2

        COut(2, 0) = i1o3
        COut(2, 1) = i2o3
        COut(2, 2) = i3o3
        COut(2, 3) = i4o3
        COut(2, 4) = i5o3
        COut(2, 5) = i6o3
        COut(2, 6) = i7o3
        COut(2, 7) = i8o3

        COut(3, 0) = i1o4
        COut(3, 1) = i2o4
        COut(3, 2) = i3o4
        COut(3, 3) = i4o4
        COut(3, 4) = i5o4
        COut(3, 5) = i6o4
        COut(3, 6) = i7o4
        COut(3, 7) = i8o4

        COut(4, 0) = i1o5
        COut(4, 1) = i2o5
        COut(4, 2) = i3o5
        COut(4, 3) = i4o5
        COut(4, 4) = i5o5
        COut(4, 5) = i6o5
        COut(4, 6) = i7o5
        COut(4, 7) = i8o5

        COut(5, 0) = i1o6
        COut(5, 1) = i2o6
        COut(5, 2) = i3o6
        COut(5, 3) = i4o6
        COut(5, 4) = i5o6
        COut(5, 5) = i6o6
        COut(5, 6) = i7o6
        COut(5, 7) = i8o6

        COut(6, 0) = i1o7
        COut(6, 1) = i2o7
        COut(6, 2) = i3o7
        COut(6, 3) = i4o7
        COut(6, 4) = i5o7
        COut(6, 5) = i6o7
        COut(6, 6) = i7o7
        COut(6, 7) = i8o7

        COut(7, 0) = i1o8
        COut(7, 1) = i2o8
        COut(7, 2) = i3o8
        COut(7, 3) = i4o8
        COut(7, 4) = i5o8
        COut(7, 5) = i6o8
        COut(7, 6) = i7o8
        COut(7, 7) = i8o8


        Label6.BackgroundImage = My.Resources.inx
        Label5.BackgroundImage = My.Resources.out

        Label6.BackgroundImageLayout = ImageLayout.Zoom
        Label5.BackgroundImageLayout = ImageLayout.Zoom

        ' Images are taken by position, so INImage and OutImage each need at least eight images in
        ' order, or Images(i) fails.
        For i = 0 To 7
            LineINAlls(i).BackgroundImage = INImage.Images(i)
            LineINAlls(i).BackgroundImageLayout = ImageLayout.Zoom
            LineOutAlls(i).BackgroundImage = OutImage.Images(i)
            LineOutAlls(i).BackgroundImageLayout = ImageLayout.Zoom

        Next

        ' The path comes from the current directory, not the executable's folder. If COMset.sw is
        ' missing there, ReadAllText throws and this handler stops before the flags below are set.
        Label4.Text = My.Computer.FileSystem.CurrentDirectory
        FileR = My.Computer.FileSystem.ReadAllText(Label4.Text & "\COMset.sw")

        FirstIn = False
        FirstShow = False
        IsDeletbutton = False
        RunCommand = False
        Check_Link = False
        TimeOutdelaytime = 2000
        ReconnectRequest = False

        FirstSwitchPower = False

        Statusi = "OFF"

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

        HDBaseT_Press = False
        AUX_Press = False
        ARC_Press = False
        LRN_Press = False

        ' This starting value of 8 is replaced in Shown by EditSwitch.inBYoutXY(1).
        DestnationNumber = 8

    End Sub

    ''' <summary>
    ''' Order matters here. The saved file is loaded and FirstIn set before linking, and Poweri is
    ''' forced to "OFF" before SendPower. If SendPower leaves Poweri at "ON", the toolbar switches
    ''' to its powered images and a status refresh runs through StatusButton_Click.
    ''' </summary>
    Private Sub SwitchAP1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Focus()

        LoadFileSub(sender, e)

        FirstIn = True

        DestnationNumber = EditSwitch.inBYoutXY(1)

        Poweri = "OFF"
        Device_Link()
        SendPower()

        FirstSwitchPower = True

        If Poweri = "ON" Then
            ToolB.BackgroundImage = My.Resources.BlackText
            PowerButton.BackgroundImage = My.Resources.POWER_ON
            StatusButton_Click(sender, New System.EventArgs)

        End If

        ' Poweri1 keeps the power state reached at startup.
        Poweri1 = Poweri


    End Sub

    ''' <summary>
    ''' Does nothing in network mode. Otherwise it closes the port if it is already open and reopens
    ''' it, so each command sequence starts on a fresh connection. A threshold of 1 raises
    ''' DataReceived for every arriving byte. If Open throws, CrossSerialCheck is left unchanged.
    ''' </summary>
    Private Sub COMPortON()

        If RunByInternet = True Then
            Exit Sub
        End If

        If SerialPort1.IsOpen = True Then
            SerialPort1.Close()
        End If

        SerialPort1.ReceivedBytesThreshold = 1


        SerialPort1.Open()
        CrossSerialCheck = True
    End Sub
    ''' <summary>
    ''' Closes the port only if it is open; CrossSerialCheck is cleared either way, except in
    ''' network mode, where nothing changes.
    ''' </summary>
    Private Sub COMPortOFF()
        If RunByInternet = True Then
            Exit Sub
        End If
        If SerialPort1.IsOpen Then

            SerialPort1.Close()

        End If

        CrossSerialCheck = False
    End Sub

    ''' <summary>
    ''' The button is disabled for the whole exchange so repeated clicks cannot start overlapping
    ''' requests. Images follow whatever Poweri SendPower leaves behind; any value other than "ON"
    ''' or "OFF" leaves them as they are.
    ''' </summary>
    Private Sub PowerButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButton.Click

        PowerButton.Enabled = False

        LL = ""


        If Check_Link <> True Then Call Device_Link()
        Call SendPower()
        If Poweri = "ON" Then

            PowerButton.BackgroundImage = My.Resources.POWER_ON
            ToolB.BackgroundImage = My.Resources.BlackText
            ' DoEvents lets the new images paint before the board status check that may follow.
            Application.DoEvents()

            ' Check_Link is tested again after the link attempt above, so CheckBoardStatus runs
            ' only if it is still not True.
            If Check_Link <> True Then
                Call CheckBoardStatus()
            End If

        ElseIf Poweri = "OFF" Then

            PowerButton.BackgroundImage = My.Resources.POWER_OFF
            Application.DoEvents()

        End If

        PowerButton.Enabled = True


    End Sub

    Private Sub PowerButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButton.MouseEnter

    End Sub

    Private Sub PowerButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButton.MouseLeave

    End Sub

    ''' <summary>
    ''' Ignored unless power is on, the link is up, the panel is unlocked and neither PREV nor SAVE
    ''' is active. With Statusi "OFF", it queries power; if the device reports on, it shows
    ''' STATUS_ON and runs the LED/window and lock checks. Either way the button returns to STATUS
    ''' and Statusi to "OFF", so the ON state lasts only while the checks run.
    ''' </summary>
    Private Sub StatusButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusButton.Click

        If PowerStaus = "OFF" Or Check_Link <> True Then Exit Sub
        If Locki = "ON" Then Exit Sub

        If PREVPress = True Then Exit Sub
        If SAVEPress = True Then Exit Sub

        If Check_Link = True Then


            If Statusi = "OFF" Then

                Call Check_Power_Status()

                If PowerStaus = "OFF" Then

                    PowerButton.BackgroundImage = My.Resources.POWER_OFF

                ElseIf PowerStaus = "ON" Then

                    Statusi = "ON"
                    StatusButton.BackgroundImage = My.Resources.STATUS_ON
                    Application.DoEvents()
                    ' Refresh forces the picture box to repaint before the slower checks begin.
                    PictureBox3.Refresh()

                    Update_device_status_Checked = False   '一定要加阿!! 不然只有第一次Click 有用

                    PowerButton.BackgroundImage = My.Resources.POWER_ON

                    Call Panel_number_LED_Windows_check()
                    Call Check_LOCK_Status()

                    Statusi = "ON"


                End If

                StatusButton.BackgroundImage = My.Resources.STATUS
                Application.DoEvents()

                Statusi = "OFF"

            Else
                StatusButton.BackgroundImage = My.Resources.STATUS
                Statusi = "OFF"
            End If

        Else

            Call Device_Link()
            If Check_Link = True Then Exit Sub

            StatusButton.BackgroundImage = My.Resources.STATUS
            Statusi = "OFF"
        End If

    End Sub

    ''' <summary>
    ''' Hover images change only while Statusi is "OFF", so the STATUS_ON image shown during a
    ''' refresh is not overwritten.
    ''' </summary>
    Private Sub StatusButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusButton.MouseEnter

        If Statusi = "OFF" Then
            StatusButton.BackgroundImage = My.Resources.STATUS_TOUCH
        End If

    End Sub

    Private Sub StatusButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusButton.MouseLeave

        If Statusi = "OFF" Then
            StatusButton.BackgroundImage = My.Resources.STATUS
        End If
    End Sub

    ''' <summary>
    ''' Any runtime error, such as a failed port open or write, jumps to L0, so the port is closed
    ''' on both the normal and the error path.
    ''' </summary>
    Private Sub LockButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LockButton.Click
        On Error GoTo L0


        If Check_Link = True Then


            If Poweri = "ON" Then

                COMPortON()

                LL = ""

                ' Each branch sends its command, then polls every 400 ms while pumping UI
                ' messages, until the compared value equals DeviceName followed by " 00;" or 3000
                ' ms have passed. With no reply, about eight sleeps run before the tick difference
                ' reaches 3000. The lock state flips afterwards whether or not a match arrived.
                Dim TimerStart As Integer

                If Locki = "OFF" Then
                    If RunByInternet <> True Then
                        SerialPort1.Write("Lock 01;")
                    Else
                        WskClient.SendData("Lock 01;")
                    End If


                    TimerStart = Environment.TickCount
                    Do
                        Thread.Sleep(400)

                        If LL = DeviceName & " 00;" Then
                            Exit Do
                        End If

                        If (Environment.TickCount - TimerStart) >= 3000 Then
                            Exit Do
                        End If

                        Application.DoEvents()
                    Loop

                    Locki = "ON"
                    LOCKon = True
                    LockButton.BackgroundImage = My.Resources.LOCK_ON

                ElseIf Locki = "ON" Then

                    If RunByInternet <> True Then
                        SerialPort1.Write("Lock 00;")
                    Else
                        WskClient.SendData("Lock 00;")
                    End If

                    TimerStart = Environment.TickCount
                    Do
                        Thread.Sleep(400)

                        If LL = DeviceName & " 00;" Then
                            Exit Do
                        End If

                        If (Environment.TickCount - TimerStart) >= 3000 Then
                            Exit Do
                        End If

                        Application.DoEvents()
                    Loop

                    Locki = "OFF"
                    LOCKon = False
                    LockButton.BackgroundImage = My.Resources.LOCK1
                End If


            End If

        End If

L0:
        Call COMPortOFF()

    End Sub

    ''' <summary>
    ''' Hover feedback applies only while unlocked, so the LOCK_ON image stays in place.
    ''' </summary>
    Private Sub LockButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LockButton.MouseEnter
        If Locki = "OFF" Then
            LockButton.BackgroundImage = My.Resources.LOCK_TOUCH
        End If
    End Sub

    Private Sub LockButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LockButton.MouseLeave
        If Locki = "OFF" Then
            LockButton.BackgroundImage = My.Resources.LOCK1
        End If
    End Sub

    ''' <summary>
    ''' Ignored when powered off, unlinked, locked, or in PREV or SAVE mode. While OFF mode is
    ''' active, a click zeroes both routing arrays and redraws instead of toggling. Otherwise the
    ''' first click enters ALL, and the second restores the routing from prevtemp and redraws it
    ''' through Just_DrawOutr1.
    ''' </summary>
    Private Sub AllButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AllButton.Click

        If PowerStaus = "OFF" Or Check_Link <> True Then Exit Sub
        If Locki = "ON" Then Exit Sub

        If PREVPress = True Then Exit Sub
        If SAVEPress = True Then Exit Sub

        If OFFPress = True Then

            For i = 0 To 7
                outr1(i) = 0
                outr2(i) = 0
            Next i

            PictureBox3.Refresh()
            Exit Sub
        End If

        If ALLPress = False Then

            ALLPress = True
            ALLon = True
            AllButton.BackgroundImage = My.Resources.ALL_ON

            ' prevtemp snapshots the routing when ALL starts. Leaving ALL restores both arrays
            ' from it and redraws them.
            For i = 0 To 7
                prevtemp(i) = outr1(i)
            Next i


        Else

            If SAVEPress = True Then Exit Sub

            ALLPress = False
            ALLon = False

            For i = 0 To 7
                outr1(i) = prevtemp(i)
                outr2(i) = prevtemp(i)
            Next i

            PictureBox3.Refresh()
            ' Refresh clears the picture box first; Just_DrawOutr1 then draws the restored routing
            ' on top.
            Just_DrawOutr1()

            AllButton.BackgroundImage = My.Resources.ALL1

        End If
    End Sub

    ''' <summary>
    ''' The touch image is shown only while ALL is not active, so ALL_ON is not replaced on hover.
    ''' </summary>
    Private Sub AllButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles AllButton.MouseEnter
        If ALLPress = False Then
            AllButton.BackgroundImage = My.Resources.ALL_TOUCH
        End If
    End Sub

    Private Sub AllButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AllButton.MouseLeave

        If ALLPress = False Then
            AllButton.BackgroundImage = My.Resources.ALL1
        End If
    End Sub

    ''' <summary>
    ''' Mirrors AllButton_Click. While ALL is active, a click zeroes both arrays and stays in ALL
    ''' mode. Otherwise it toggles OFF mode, and OFFOK is reset each time OFF starts.
    ''' </summary>
    Private Sub OffButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OffButton.Click
        If PowerStaus = "OFF" Or Check_Link <> True Then Exit Sub
        If Locki = "ON" Then Exit Sub
        If PREVPress = True Then Exit Sub
        If SAVEPress = True Then Exit Sub

        If ALLPress = True Then

            For i = 0 To 7
                outr1(i) = 0
                outr2(i) = 0
            Next i

            PictureBox3.Refresh()
            Exit Sub
        End If


        If OFFPress = False Then

            OFFOK = False

            OFFPress = True
            OFFon = True

            OffButton.BackgroundImage = My.Resources.OFF_ON

            ' Entering OFF copies the current routing into outr2 and prevtemp.
            For i = 0 To 7
                outr2(i) = outr1(i)
                prevtemp(i) = outr1(i)
            Next i


        Else
            OFFPress = False
            OFFon = False
            OffButton.BackgroundImage = My.Resources.OFF1

            ' Leaving OFF restores from prevtemp, which was written when OFF started.
            For i = 0 To 7
                outr1(i) = prevtemp(i)
                outr2(i) = prevtemp(i)
            Next i

            PictureBox3.Refresh()
            Just_DrawOutr1()

            ' Leaving OFF clears ALLon, but ALLPress and the ALL image stay as they were.
            ALLon = False

        End If

    End Sub

    ''' <summary>
    ''' Hover images change only while OFF is not pressed.
    ''' </summary>
    Private Sub OffButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles OffButton.MouseEnter
        If OFFPress = False Then
            OffButton.BackgroundImage = My.Resources.OFF_TOUCH
        End If
    End Sub

    Private Sub OffButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles OffButton.MouseLeave
        If OFFPress = False Then
            OffButton.BackgroundImage = My.Resources.OFF1
        End If
    End Sub

    ''' <summary>
    ''' Refused while unlinked, powered off or locked, or while SAVE, ALL or OFF is active. If
    ''' PreviewOK is True, the click only clears that flag and returns without entering preview.
    ''' Entering preview copies outr1 into prevtemp. Leaving it restores both arrays from prevtemp
    ''' and redraws them.
    ''' </summary>
    Private Sub PREVButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PREVButton.Click

        If Check_Link <> True Then Exit Sub

        If PowerStaus = "OFF" Or Locki = "ON" Then Exit Sub
        If SAVEPress = True Then Exit Sub
        If ALLPress = True Then Exit Sub
        If OFFPress = True Then Exit Sub

        ' dest_source is "NULL" while the handler runs and "na" once either branch finishes. It
        ' stays "NULL" when the PreviewOK early return is taken.
        dest_source = "NULL"

        If PREVPress = False Then

            If PreviewOK = True Then
                PreviewOK = False
                Exit Sub
            End If

            g = PictureBox3.CreateGraphics


            PictureBox3.Refresh()


            PREVButton.BackgroundImage = My.Resources.PREV_ON
            PREVPress = True

            ' This snapshot is what the leaving branch copies back into outr1 and outr2.
            For i = 0 To 7
                prevtemp(i) = outr1(i)
            Next i


            LineInOffx()
            LineOutOffx()
            dest_source = "na"


        Else

            PREVPress = False
            ' PREVon is cleared here on leaving, while entry sets only PREVPress.
            PREVon = False
            PREVButton.BackgroundImage = My.Resources.PREV1
            For i = 0 To 7
                outr1(i) = prevtemp(i)
                outr2(i) = prevtemp(i)
            Next i

            LineInOffx()
            LineOutOffx()
            PictureBox3.Refresh()
            Just_DrawOutr1()
            ' Like leaving OFF, leaving preview clears ALLon.
            ALLon = False
            dest_source = "na"


        End If
    End Sub

    ''' <summary>
    ''' Hover images change only while preview is not active, so PREV_ON stays visible.
    ''' </summary>
    Private Sub PREVButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PREVButton.MouseEnter
        If PREVPress = False Then
            PREVButton.BackgroundImage = My.Resources.PREV_TOUCH
        End If
    End Sub

    Private Sub PREVButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PREVButton.MouseLeave
        If PREVPress = False Then
            PREVButton.BackgroundImage = My.Resources.PREV1
        End If
    End Sub


End Class
