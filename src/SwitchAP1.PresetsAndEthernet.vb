' Drives an input-to-output switch with short text commands for presets, previews and all-output
' routing, and keeps the routing drawing on PictureBox3 and the COut images in step with its
' replies. Each command routine follows one order: set Runningcommand, open the port, clear the
' shared LL buffer, send over SerialPort1 or WskClient depending on RunByInternet, then poll LL
' with DoEvents until a reply arrives or time runs out, and finally clear LL and Runningcommand.
' WskClient_DataArrival fills LL while those loops yield. outr1 and outr2 hold a one-based input
' number per output, and 0 means none. The button handlers share one guard on power, link, lock
' and the PREV and SAVE modes before opening frmHDBaseT.
Imports System.Threading

Partial Public Class SwitchAP1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recalls the preset named by dest_source and, on a " 00;" reply, redraws the outputs from
    ''' outr1 in blue. The button and graph updates after the loop run on success, on " 01;" and on
    ''' timeout alike.
    ''' </summary>
    Private Sub Recall_config()
        Dim cmd3sts As Boolean
        Dim DelayWritebyte(0) As Byte
        ' Any runtime error, such as an index outside COut or LineInY, jumps to Errore. That block
        ' clears Runningcommand and closes the port but skips the button and graph updates.
        On Error GoTo Errore
        Runningcommand = True
        COMPortON()
        LineInOffx()
        LineOutOffx()
        cmd3sts = False
        ' LL must start empty because the loop compares the whole buffer for equality, so leftover
        ' text from an earlier reply would keep it from ever matching.
        LL = ""
        ' "NULL" in dest_source means no memory slot was chosen, and the port is closed and the
        ' flag cleared before leaving, just as on the normal exit.
        If dest_source = "NULL" Then
            MsgBox("Don't select memory adreess", MsgBoxStyle.OkOnly, "Don't select memory adreess")
            COMPortOFF()
            Runningcommand = False
            Exit Sub
        End If

        ' Send command
        Dim cmd As String
        ' Example: with dest_source "03" the text sent is "Recall 03;".
        cmd = "Recall " & dest_source & ";"
        If RunByInternet = False Then
            SerialPort1.Write(cmd)
        Else
            WskClient.SendData(cmd)
        End If
        ' crate timeout for real switch
        Dim Timeout As Integer
        ' TickCount counts milliseconds, and the loop leaves once the difference from this start
        ' value reaches TimeOutdelaytime.
        Timeout = Environment.TickCount
        ' Wait for response
        Do
            ' On " 00;" every output is redrawn from outr1. Its row is cleared; a 0 then draws
            ' nothing, and any other outr1(i) must be 1 to 8 because it indexes both LineInY and the
            ' COut column.
            If LL = DeviceName & " 00;" Then
                For i = 0 To DestnationNumber - 1
                    Application.DoEvents()
                    For j = 0 To 7
                        COut(i, j).Image = My.Resources.z324
                    Next j
                    If outr1(i) <> 0 Then
                        g = PictureBox3.CreateGraphics()
                        g.DrawLine(Penblue, 0, LineInY(outr1(i) - 1), 210, LineOutY(i))
                        COut(i, (outr1(i) - 1)).Image = My.Resources.z323
                    End If
                    Application.DoEvents()
                    KBC.Refresh()
                    ' After a recall only outr1 is kept as the routing, and outr2 is cleared for
                    ' each output drawn.
                    outr2(i) = 0
                    LL = ""
                Next
                Exit Do
            End If
            If LL = DeviceName & " 01;" Then
                Exit Do
            End If
            ' Quit if no response
            If Environment.TickCount - Timeout >= TimeOutdelaytime Then
                Exit Do
            End If
            ' Yielding here is what lets WskClient_DataArrival run and append to LL. Without it
            ' the loop would spin until the timeout.
            Application.DoEvents()
        Loop
        LL = ""
        ToolB.BackgroundImage = My.Resources.BlackText
        Application.DoEvents()
        ' MultiSWi is set to "ON" and MultiSWButton is re-enabled here, after the wait, whichever
        ' reply arrived or none.
        MultiSWi = "ON"
        MultiSWButton.BackgroundImage = My.Resources.PLAY_ON
        Refresh_graph()
        Application.DoEvents()
        MultiSWButton.Enabled = True
        COMPortOFF()
        Runningcommand = False
        Exit Sub
Errore:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub

    ''' <summary>
    ''' Asks for the routing stored under dest_source without applying it, parses the reply into
    ''' prev, draws it in red, and copies each accepted value into outr1 and outr2.
    ''' </summary>
    Private Sub Preview_Channel()
        Dim cmd3sts As Boolean
        Dim DelayWritebyte(0) As Byte
        On Error GoTo Errore
        Runningcommand = True
        COMPortON()
        cmd3sts = False
        LL = ""
        Dim wrd1 As Object

        wrd1 = 0

        ' Send command
        Dim cmd As String
        ' Example: dest_source "03" gives "Recall03 ?;".
        cmd = "Recall" & dest_source & " ?;"
        If RunByInternet = False Then
            SerialPort1.Write(cmd)
        Else
            WskClient.SendData(cmd)
        End If
        ' crate timeout for real switch
        Dim Timeout As Integer
        Timeout = Environment.TickCount

        ' Wait for response
        Do

            If LL = DeviceName & " 01;" Then
                Exit Do
            End If
            ' The pattern "Recall*;" matches a buffer that begins with Recall and ends with a
            ' semicolon, so a reply still arriving without its final ";" is left for a later pass.
            cmd3sts = LL Like ("Recall*;")
            If cmd3sts Then
                Dim slen As Integer = LL.Length
                ' Each output's input number is two characters read from offset 9 onward, and Val
                ' turns them into a number (a non-numeric pair gives 0). Example: with
                ' DestnationNumber 4 and a 17-character reply, prev(0) to prev(3) come from
                ' offsets 9, 11, 13 and 15, and prev(4) to prev(7) keep their earlier values. A
                ' reply shorter than an offset that is read raises an error, which On Error sends
                ' to Errore.
                prev(0) = Val(LL.Substring(9, 2))
                prev(1) = Val(LL.Substring(11, 2))
                If DestnationNumber > 2 And slen > 12 Then
                    prev(2) = Val(LL.Substring(13, 2))
                    prev(3) = Val(LL.Substring(15, 2))
                    If DestnationNumber > 4 And slen > 16 Then
                        prev(4) = Val(LL.Substring(17, 2))
                        prev(5) = Val(LL.Substring(19, 2))
                        prev(6) = Val(LL.Substring(21, 2))
                        prev(7) = Val(LL.Substring(23, 2))
                    End If
                End If
                ' Refresh wipes the lines drawn earlier with CreateGraphics, so the red preview
                ' lines start on a clean box.
                PictureBox3.Refresh()

                ' inBYoutXY(1) bounds how many outputs are scanned, and inBYoutXY(0) is the
                ' highest input number accepted. A larger value is skipped and leaves outr1 and
                ' outr2 as they were, while 0 is stored but draws nothing.
                For i As Integer = 0 To EditSwitch.inBYoutXY(1) - 1
                    If prev(i) <= EditSwitch.inBYoutXY(0) Then
                        If prev(i) <> 0 Then
                            ToolB.BackgroundImage = My.Resources.BlackText
                            Application.DoEvents()
                            g = PictureBox3.CreateGraphics()
                            g.DrawLine(PenRed, 0, LineInY(prev(i) - 1), 210, LineOutY(i))
                            For j = 0 To 7
                                COut(i, j).Image = My.Resources.z324
                            Next j
                            ' prev(i) is one-based, so after all eight columns are reset, input 3
                            ' lights COut column 2.
                            COut(i, (prev(i) - 1)).Image = My.Resources.z323
                            KBC.Refresh()
                        End If
                        outr1(i) = prev(i)
                        outr2(i) = prev(i)
                    End If
                Next

                ' These flags are set only when a reply was parsed, and on " 01;" or timeout they
                ' keep their earlier values.
                PREVon = True
                PreviewOK = True
                Exit Do
            End If
            ' Quit if no response when polling
            If Environment.TickCount - Timeout >= 3000 Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
        LL = ""
        cmd3sts = False
        Runningcommand = False
        Exit Sub
Errore:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub

    ''' <summary>
    ''' Applies the preset in dest_source with the same "Recall " text as Recall_config, but only
    ''' waits for either reply and leaves outr1, outr2 and the drawing untouched.
    ''' </summary>
    Private Sub Preview_Channel_Run()
        Dim cmd3sts As Boolean
        Dim DelayWritebyte(0) As Byte
        On Error GoTo Errore
        Runningcommand = True
        COMPortON()
        cmd3sts = False
        LL = ""
        Dim wrd1 As Object

        wrd1 = 0

        ' Send command
        Dim cmd As String
        cmd = "Recall " & dest_source & ";"
        If RunByInternet = False Then
            SerialPort1.Write(cmd)
        Else
            WskClient.SendData(cmd)
        End If
        ' crate timeout for real switch
        Dim Timeout As Integer
        Timeout = Environment.TickCount

        ' Wait for response
        Do
            If LL = DeviceName & " 01;" Then
                Exit Do
            End If
            If LL = DeviceName & " 00;" Then
                Exit Do
            End If

            ' Quit if no response when polling
            If Environment.TickCount - Timeout >= TimeOutdelaytime Then

                Exit Do
            End If
            Application.DoEvents()
        Loop
        LL = ""
        cmd3sts = False
        Runningcommand = False
        Exit Sub
Errore:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub

    ''' <summary>
    ''' Routes every existing output to Finalimage in memory and redraws, sending nothing to the
    ''' switch and doing nothing unless Poweri is "ON". All eight entries first get Finalimage, then
    ''' entries from inBYoutXY(1) up to 7 are zeroed. Example: with inBYoutXY(1) = 4, outputs 0 to 3
    ''' hold Finalimage and 4 to 7 hold 0.
    ''' </summary>
    Private Sub one_of_All_Lines()
        LineInOffx()
        LineOutOffx()
        If Poweri = "ON" Then
            LineInOffx()
            LineOutOffx()
            For i = 0 To 7
                outr1(i) = Finalimage
                outr2(i) = Finalimage
            Next

            For i = EditSwitch.inBYoutXY(1) To 7
                outr1(i) = 0
                outr2(i) = 0
            Next
            ' Refresh clears the box before LineRed draws the new routing.
            PictureBox3.Refresh()
            LineRed()
        End If
    End Sub

    ''' <summary>
    ''' Stores the switch's current routing in the slot named by dest_source with "Memory
    ''' &lt;slot&gt;;" and waits for either reply or TimeOutdelaytime. The outcome changes no local
    ''' state.
    ''' </summary>
    Private Sub Save_in_Channel()
        Dim cmd3sts As Boolean
        Dim DelayWritebyte(0) As Byte
        On Error GoTo Errore
        Runningcommand = True
        COMPortON()
        cmd3sts = False
        LL = ""
        Dim wrd1 As Object

        wrd1 = 0

        ' Send command
        Dim cmd As String
        cmd = "Memory " & dest_source & ";"
        If RunByInternet = False Then
            SerialPort1.Write(cmd)
        Else
            WskClient.SendData(cmd)
        End If
        ' crate timeout for real switch
        Dim Timeout As Integer
        Timeout = Environment.TickCount

        ' Wait for response
        Do
            If LL = DeviceName & " 01;" Then
                Exit Do
            End If
            If LL = DeviceName & " 00;" Then
                Exit Do
            End If
            ' Quit if no response when polling
            If Environment.TickCount - Timeout >= TimeOutdelaytime Then

                Exit Do
            End If
            Application.DoEvents()
        Loop
        LL = ""
        cmd3sts = False
        Runningcommand = False
        Exit Sub
Errore:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub

    ''' <summary>
    ''' Sends "OutputAll 00;" and waits for either reply, without updating the outr arrays or the
    ''' drawing.
    ''' </summary>
    Private Sub Turn_Off_Output_Channels()
        Dim cmd3sts As Boolean
        Dim DelayWritebyte(0) As Byte
        On Error GoTo Errore
        Runningcommand = True
        COMPortON()
        cmd3sts = False
        LL = ""
        Dim wrd1 As Object

        wrd1 = 0

        ' Send command
        Dim cmd As String
        cmd = "OutputAll 00;"
        If RunByInternet = False Then
            SerialPort1.Write(cmd)
        Else
            WskClient.SendData(cmd)
        End If
        ' crate timeout for real switch
        Dim Timeout As Integer
        Timeout = Environment.TickCount

        ' Wait for response
        Do
            If LL = DeviceName & " 00;" Then
                Exit Do
            End If
            If LL = DeviceName & " 01;" Then
                Exit Do
            End If
            ' Quit if no response when polling
            If Environment.TickCount - Timeout >= TimeOutdelaytime Then

                Exit Do
            End If
            Application.DoEvents()
        Loop
        LL = ""
        Runningcommand = False
        Exit Sub
Errore:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()

    End Sub

    ''' <summary>
    ''' Routes all outputs to input Finalimage on the switch and, on " 00;", redraws each of the
    ''' first DestnationNumber outputs from outr1 in blue.
    ''' </summary>
    Private Sub Destnation_ALL_out()
        Dim cmd3sts As Boolean
        Dim DelayWritebyte(0) As Byte
        Runningcommand = True
        On Error GoTo Errore
        COMPortON()
        cmd3sts = False
        LL = ""
        Dim wrd1 As Object
        wrd1 = 0


        ' Send command
        Dim cmd As String
        ' Only a leading "0" is added, so Finalimage 3 sends "OutputAll 03;" and Finalimage 10
        ' would send "OutputAll 010;".
        cmd = "OutputAll 0" & Finalimage & ";"
        If RunByInternet = False Then
            SerialPort1.Write(cmd)
        Else
            WskClient.SendData(cmd)
        End If
        ' crate timeout for real switch
        Dim Timeout As Integer
        Timeout = Environment.TickCount

        ' Wait for response
        Do

            If LL = DeviceName & " 00;" Then
                ' Unlike Recall_config there is no zero check here, so every outr1(i) drawn must
                ' already be 1 to 8. A 0 gives index -1, and the error handler ends the routine.
                For i = 0 To DestnationNumber - 1
                    Application.DoEvents()
                    g = PictureBox3.CreateGraphics()
                    g.DrawLine(Penblue, 0, LineInY(outr1(i) - 1), 210, LineOutY(i))
                    For j = 0 To 7
                        COut(i, j).Image = My.Resources.z324
                    Next j
                    COut(i, (outr1(i) - 1)).Image = My.Resources.z323
                    Application.DoEvents()
                    KBC.Refresh()
                    outr2(i) = 0
                    LL = ""
                Next
                Exit Do
            End If
            If LL = DeviceName & " 01;" Then
                LL = ""
                Exit Do
            End If
            If Environment.TickCount - Timeout >= TimeOutdelaytime Then

                Exit Do
            End If

            Application.DoEvents()

        Loop
        LL = ""
        Runningcommand = False
        Exit Sub
Errore:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub

    ''' <summary>
    ''' Sends an SBPOFF frame for output LineOutDel over SerialPort1, whatever RunByInternet holds,
    ''' then waits for a reply containing OK or NG.
    ''' </summary>
    Private Sub DeletSelectOff()
        Dim cmd3sts As Boolean
        Dim DelayWritebyte(0) As Byte
        On Error GoTo Errore
        Runningcommand = True
        COMPortON()
        LineInOffx()
        LineOutOffx()
        cmd3sts = False
        LL = ""
        Dim wrd1 As Object

        wrd1 = 0

        Dim str As String

        ' With a one-character LineOutDel this string is 16 characters long: "SBPOFF", "0", the
        ' output, seven zeros and "S".
        str = "SBPOFF" & "0" & LineOutDel & "0000000S"

        ' The checksum is the sum of the character codes of the first 15 characters, kept to its
        ' low 8 bits. For example, a sum of 1100 gives 1100 And 255 = 76.
        For i As Integer = 0 To 14
            wrd1 = wrd1 + Asc(str.Chars(i))
        Next

        DelayWritebyte(0) = wrd1 And 255

        ' Characters 0 to 14 go out one at a time with a 1 ms pause before each. The checksum byte
        ' is sent sixteenth, in place of the string's last character.
        For i As Integer = 0 To 15
            Thread.Sleep(1)
            If i = 15 Then
                SerialPort1.Write(DelayWritebyte, 0, 1)
            Else
                SerialPort1.Write(str.Chars(i))
            End If
        Next

        Dim Timeout As Integer
        Timeout = Environment.TickCount
        ' Wait for response
        Do
            ' The Like patterns allow extra text around the reply, so any buffer starting with
            ' SBPOFF and containing OK, or NG, ends the wait.
            cmd3sts = LL Like ("SBPOFF*OK*")
            If cmd3sts = True Then
                Exit Do
            End If
            cmd3sts = LL Like ("SBPOFF*NG*")
            If cmd3sts = True Then
                Exit Do
            End If
            If Environment.TickCount - Timeout >= TimeOutdelaytime Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
        LL = ""

' There is no Exit Sub before this label, so its cleanup runs after a normal finish too and the
' port is closed on every path.
Errore:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub

    ''' <summary>
    ''' Shows the four buttons of the newer command set, and DisableNewPotocoleButtons hides the
    ''' same four.
    ''' </summary>
    Private Sub EnableNewPotocoleButtons()
        AllButton.Visible = True
        OffButton.Visible = True
        PREVButton.Visible = True
        SAVEButton.Visible = True
    End Sub
    Private Sub DisableNewPotocoleButtons()
        AllButton.Visible = False
        OffButton.Visible = False
        PREVButton.Visible = False
        SAVEButton.Visible = False
    End Sub

    ''' <summary>
    ''' Checks the EditSwitch option that matches the layout text in SetComType. Any value not
    ''' listed changes nothing.
    ''' </summary>
    Private Sub ComSetToType()
        Select Case SetComType
            Case Is = "2x2"
                EditSwitch.By2x2.Checked = True
            Case Is = "2x40"
                EditSwitch.By2x40.Checked = True
            Case Is = "2x4"
                EditSwitch.By2x4.Checked = True
            Case Is = "2x8"
                EditSwitch.By2x8.Checked = True
            Case Is = "4x1"
                EditSwitch.By4x1.Checked = True
            Case Is = "4x2"
                EditSwitch.By4x2.Checked = True
            Case Is = "4x4"
                EditSwitch.By4x4.Checked = True
            Case Is = "4x8"
                EditSwitch.By4x8.Checked = True
            Case Is = "6x4"
                EditSwitch.By6x4.Checked = True
            Case Is = "8x1"
                EditSwitch.By8x1.Checked = True
            Case Is = "8x2"
                EditSwitch.By8x2.Checked = True
            Case Is = "8x4"
                EditSwitch.By8x4.Checked = True
            Case Is = "8x8"
                EditSwitch.By8x8.Checked = True

        End Select
    End Sub
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
    End Sub

    ''' <summary>
    ''' The status text in EthernetSettings decides the transport. "Connected" selects WskClient and
    ''' calls AllCOMOFF, and anything else returns to serial through the COM1 menu handler. ToolB
    ''' turns black for the network and red otherwise.
    ''' </summary>
    Private Sub EthernetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EthernetToolStripMenuItem.Click
        If EthernetSettings.txtShow_Connect_Status.Text = "Connected" Then
            RunByInternet = True
        Else
            RunByInternet = False
        End If
        If RunByInternet = True Then
            AllCOMOFF()
            EthernetToolStripMenuItem.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            ToolB.BackgroundImage = My.Resources.BlackText
        Else
            ToolB.BackgroundImage = My.Resources.RedText
            Call COM1ToolStripMenuItem_Click(sender, e)
        End If

    End Sub

    Private Sub EthernetSettingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EthernetSettingToolStripMenuItem.Click
        ' Show returns at once, so disabling this form is what keeps it from taking input while
        ' the settings are open.
        EthernetSettings.Show()
        Me.Enabled = False
    End Sub
    ''' <summary>
    ''' Marks the network link as up and updates EthernetSettings. The status text must read
    ''' "Connected" before EthernetToolStripMenuItem_Click runs, because that handler picks the
    ''' transport from it.
    ''' </summary>
    Private Sub WskClient_ConnectEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles WskClient.ConnectEvent

        RunByInternet = True
        EthernetSettings.lblShow_ConnectIP.Text = WskClient.RemoteHostIP
        EthernetSettings.txtShow_Connect_Status.BackColor = System.Drawing.Color.Blue
        EthernetSettings.txtShow_Connect_Status.Text = "Connected"
        EthernetToolStripMenuItem_Click(sender, e)


    End Sub

    Private Sub WskClient_DataArrival(ByVal sender As Object, ByVal e As AxMSWinsockLib.DMSWinsockControlEvents_DataArrivalEvent) Handles WskClient.DataArrival
        Dim vData As Object
        Dim i As Integer
        Dim strData As String = ""
        ' GetData fills vData with an array of byte values, and Chr turns each one into a
        ' character.
        WskClient.GetData(vData)
        For i = 0 To UBound(vData, 1)
            strData = strData & Chr(vData(i))
        Next
        ' Data is appended rather than assigned, so a reply split over several arrivals builds up
        ' in LL until a wait loop matches it and clears the buffer.
        LL = LL & strData
        LL = LL

    End Sub

    ''' <summary>
    ''' The click is ignored while the power is off, the link is down, the panel is locked, or a
    ''' PREV or SAVE selection is pending. Otherwise it marks the button pressed, opens frmHDBaseT
    ''' with the HDBaseT input picture and disables this form.
    ''' </summary>
    Private Sub HDBaseT_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HDBaseT_Button.Click
        If PowerStaus = "OFF" Or Check_Link = False Or Locki = "ON" Then
            Exit Sub
        End If
        If PREVPress = True Then
            Exit Sub
        End If
        If SAVEPress = True Then
            Exit Sub
        End If

        HDBaseT_Press = True
        HDBaseT_Button.BackgroundImage = My.Resources.HDBASET_ON
        frmHDBaseT.Show()
        frmHDBaseT.Pic5680.BackgroundImage = My.Resources.INPUT_HDBASET
        Me.Enabled = False
    End Sub

    ''' <summary>
    ''' The hover image changes only while the button is not pressed, so the pressed image survives
    ''' mouse movement, and the same guards as the click apply.
    ''' </summary>
    Private Sub HDBaseT_Button_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HDBaseT_Button.MouseEnter
        If PowerStaus = "OFF" Or Check_Link = False Or Locki = "ON" Then
            Exit Sub
        End If
        If PREVPress = True Then
            Exit Sub
        End If
        If SAVEPress = True Then
            Exit Sub
        End If
        If HDBaseT_Press = False Then
            HDBaseT_Button.BackgroundImage = My.Resources.HDBASET_TOUCH
        End If
    End Sub

    Private Sub HDBaseT_Button_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HDBaseT_Button.MouseLeave
        If PowerStaus = "OFF" Or Check_Link = False Or Locki = "ON" Then
            Exit Sub
        End If
        If PREVPress = True Then
            Exit Sub
        End If
        If SAVEPress = True Then
            Exit Sub
        End If
        If HDBaseT_Press = False Then
            HDBaseT_Button.BackgroundImage = My.Resources.HDBASET
        End If
    End Sub

    ''' <summary>
    ''' Same guards and flow as the HDBaseT click, but it sets AUX_Press and shows the AUX input
    ''' picture.
    ''' </summary>
    Private Sub AUXButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AUXButton.Click
        If PowerStaus = "OFF" Or Check_Link = False Or Locki = "ON" Then
            Exit Sub
        End If
        If PREVPress = True Then
            Exit Sub
        End If
        If SAVEPress = True Then
            Exit Sub
        End If
        AUX_Press = True
        AUXButton.BackgroundImage = My.Resources.AUX_ON
        frmHDBaseT.Show()
        frmHDBaseT.Pic5680.BackgroundImage = My.Resources.INPUT_AUX
        Me.Enabled = False
    End Sub

    Private Sub AUXButton_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AUXButton.MouseEnter
        If PowerStaus = "OFF" Or Check_Link = False Or Locki = "ON" Then
            Exit Sub
        End If
        If PREVPress = True Then
            Exit Sub
        End If
        If SAVEPress = True Then
            Exit Sub
        End If
        If AUX_Press = False Then
            AUXButton.BackgroundImage = My.Resources.AUX_TOUCH
        End If
    End Sub

    Private Sub AUXButton_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AUXButton.MouseLeave
        If PowerStaus = "OFF" Or Check_Link = False Or Locki = "ON" Then
            Exit Sub
        End If
        If PREVPress = True Then
            Exit Sub
        End If
        If SAVEPress = True Then
            Exit Sub
        End If
        If AUX_Press = False Then
            AUXButton.BackgroundImage = My.Resources.AUX_OFF
        End If
    End Sub

    ''' <summary>
    ''' Same guards and flow, but it sets ARC_Press and shows the ARC output picture.
    ''' </summary>
    Private Sub ARCButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ARCButton.Click
        If PowerStaus = "OFF" Or Check_Link = False Or Locki = "ON" Then
            Exit Sub
        End If
        If PREVPress = True Then
            Exit Sub
        End If
        If SAVEPress = True Then
            Exit Sub
        End If
        ARC_Press = True
        ARCButton.BackgroundImage = My.Resources.ARC_ON
        frmHDBaseT.Show()
        frmHDBaseT.Pic5680.BackgroundImage = My.Resources.OUTPUT_ARC
        Me.Enabled = False
    End Sub

    Private Sub ARCButton_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ARCButton.MouseEnter
        If PowerStaus = "OFF" Or Check_Link = False Or Locki = "ON" Then
            Exit Sub
        End If
        If PREVPress = True Then
            Exit Sub
        End If
        If SAVEPress = True Then
            Exit Sub
        End If
        If ARC_Press = False Then
            ARCButton.BackgroundImage = My.Resources.ARC_TOUCH
        End If
    End Sub

    Private Sub ARCButton_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ARCButton.MouseLeave
        If PowerStaus = "OFF" Or Check_Link = False Or Locki = "ON" Then
            Exit Sub
        End If
        If PREVPress = True Then
            Exit Sub
        End If
        If SAVEPress = True Then
            Exit Sub
        End If
        If ARC_Press = False Then
            ARCButton.BackgroundImage = My.Resources.ARC_OFF
        End If
    End Sub

    ''' <summary>
    ''' Same guards and flow, but it sets LRN_Press and shows the LRN output picture.
    ''' </summary>
    Private Sub LRNButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LRNButton.Click
        If PowerStaus = "OFF" Or Check_Link = False Or Locki = "ON" Then
            Exit Sub
        End If
        If PREVPress = True Then
            Exit Sub
        End If
        If SAVEPress = True Then
            Exit Sub
        End If
        LRN_Press = True
        LRNButton.BackgroundImage = My.Resources.LRN_ON
        frmHDBaseT.Show()
        frmHDBaseT.Pic5680.BackgroundImage = My.Resources.OUTPUT_LRN
        Me.Enabled = False
    End Sub

    Private Sub LRNButton_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LRNButton.MouseEnter
        If PowerStaus = "OFF" Or Check_Link = False Or Locki = "ON" Then
            Exit Sub
        End If
        If PREVPress = True Then
            Exit Sub
        End If
        If SAVEPress = True Then
            Exit Sub
        End If
        If LRN_Press = False Then
            LRNButton.BackgroundImage = My.Resources.LRN_TOUCH
        End If
    End Sub

    ''' <summary>
    ''' Refresh clears the lines drawn on PictureBox3, then the red lines are drawn. The blue ones
    ''' are added only when none of the PREV, ALL or OFF modes is pressed.
    ''' </summary>
    Private Sub Refresh_graph()
        g = PictureBox3.CreateGraphics()
        PictureBox3.Refresh()
        LineRed()
        If PREVPress = False And ALLPress = False And OFFPress = False Then
            LineBlue()
        End If

    End Sub

    ''' <summary>
    ''' Leaves SAVE mode by clearing both SAVE flags and resetting the button image. It then redraws
    ''' the red and blue lines on a cleared box.
    ''' </summary>
    Private Sub Release_SAVE()
        SAVEPress = False
        SAVEon = False
        LineInOffx()
        LineOutOffx()
        SAVEButton.BackgroundImage = My.Resources.SAVE1
        g = PictureBox3.CreateGraphics()
        PictureBox3.Refresh()
        LineRed()
        LineBlue()
    End Sub
    ''' <summary>
    ''' Disables the same eleven buttons that RightKeys_Enable turns back on.
    ''' </summary>
    Private Sub RightKeys_Disable()
        PowerButton.Enabled = False
        LockButton.Enabled = False
        HDBaseT_Button.Enabled = False
        ARCButton.Enabled = False
        AUXButton.Enabled = False
        StatusButton.Enabled = False
        AllButton.Enabled = False
        OffButton.Enabled = False
        PREVButton.Enabled = False
        MultiSWButton.Enabled = False
        SAVEButton.Enabled = False
    End Sub

    Private Sub RightKeys_Enable()
        PowerButton.Enabled = True
        LockButton.Enabled = True

        HDBaseT_Button.Enabled = True
        ARCButton.Enabled = True
        AUXButton.Enabled = True

        StatusButton.Enabled = True
        AllButton.Enabled = True
        OffButton.Enabled = True
        PREVButton.Enabled = True
        MultiSWButton.Enabled = True

        SAVEButton.Enabled = True
    End Sub

End Class
