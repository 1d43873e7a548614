' Routes inputs to the outputs of an eight-output crosspoint switch over SerialPort1, driven by
' clicks on a grid of form controls. Each element of outr1 holds the input number (1 to 8, or 0
' for none) routed to the output at that index plus one, and an outr2 entry is cleared once the
' device echoes that output's command. Handlers named iNoM toggle outr1(M-1) between N and 0 and
' then call CrosspointOutSetM, except that inputs 1 and 2 in the By2x4/By2x8 modes call
' CrossPoint_In1_Continue or CrossPoint_In2_Continue instead. Panel_SendOutr1_1 sends every
' non-zero route and SendSingle sends the one output named by LineOutDel. Both open the port with
' COMPortON, wait up to 3000 ms for LL to equal the expected echo, and call COMPortOFF on both the
' normal path and the error path.
Option Strict Off
Option Explicit On
Partial Public Class SwitchAP1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Builds a command string and an expected reply for all eight outputs from outr1, then sends
	''' only the routed outputs one by one and waits for each echo before moving on.
	''' </summary>
	Sub Panel_SendOutr1_1()
		' Any runtime error jumps to PortERR, which still closes the port and drops every route
		' whose outr2 mark was not cleared.
		On Error GoTo PortERR
		COMPortON()
		' Example: outr1(2) = 5 at i = 2 gives "SBI05O03". The literal "O0" pads the output number
		' to two digits, so a single-digit input gives an eight-character command.
		For i = 0 To 7
			TxR(i) = "SBI0" & outr1(i) & "O0" & i + 1
		Next 
		' The expected echo uses a different prefix and no padding, so outr1(2) = 5 expects
		' "SBUD05O3". LL must match it exactly.
		For i = 0 To 7
			RxR(i) = "SBUD0" & outr1(i) & "O" & i + 1
		Next 
        ' Outputs whose outr1 entry is 0 are skipped entirely: nothing is written and no time is
        ' spent waiting.
        For i = 0 To 7
            If outr1(i) <> 0 Then
                Dim CommandX As String = TxR(i)
                ' Characters 0 to 7 of the command are written one at a time with a 5 ms pause
                ' before each, so each command takes at least 40 ms to go out. The loop relies on
                ' TxR(i) being eight characters long.
                For j As Integer = 0 To 7
                    System.Threading.Thread.Sleep(5)
                    SerialPort1.Write(CommandX(j))
                Next
                ' TickCount is in milliseconds. Elapsed time is the current count minus this
                ' snapshot.
                Dim TickTimeX0 As Integer = System.Environment.TickCount
                ' Spins until LL equals this output's echo. At 3000 ms the route is set back to 0,
                ' so an output the device never confirmed does not stay marked as routed.
                Do Until LL = RxR(i)
                    If (System.Environment.TickCount - TickTimeX0) >= 1000 Then
                    End If
                    If (System.Environment.TickCount - TickTimeX0) >= 3000 Then
                        outr1(i) = 0
                        Exit Do
                    End If
                Loop
                ' LL is tested again because the loop also ends on timeout, and only a real match
                ' clears outr2 for this output.
                If LL = RxR(i) Then
                    outr2(i) = 0
                End If
            End If
        Next
        ' Lets queued window messages run before the port is closed.
        System.Windows.Forms.Application.DoEvents()

		COMPortOFF()
		Exit Sub
' Error path: the port is closed first, then routes that were never confirmed are rolled back.
PortERR: 
		System.Windows.Forms.Application.DoEvents()
		COMPortOFF()
		' Example: if the error hits while output 4 is waiting, and outr2(3) is still 2 from
		' earlier, then outr1(3) becomes 0. Outputs whose outr2 is 0 keep their routes.
		For j = 0 To 7
			If outr2(j) > 0 Then outr1(j) = 0
		Next 
	End Sub
	''' <summary>
	''' Sends the route for the single output LineOutDel (1 to 8), taking its input from
	''' outr1(LineOutDel - 1). On confirmation it redraws that output's link and button row, and it
	''' shows progress text on ToolB while waiting.
	''' </summary>
	Private Sub SendSingle()
		On Error GoTo PortERR
		COMPortON()
		' LineInOffx and LineOutOffx run after the port is opened and before the command is
		' written.
		LineInOffx()
		LineOutOffx()
		' The whole command goes out in one Write. Example: LineOutDel = 3 with outr1(2) = 5 sends
		' "SBI05O03" and waits for "SBUD05O3".
		SerialPort1.Write("SBI0" & outr1(LineOutDel - 1) & "O0" & LineOutDel)
        Dim TickTimeX0 As Integer = System.Environment.TickCount
        ' Each pass sleeps 400 ms before checking, so checks fall near 400, 800, 1200, ... ms.
        ' WaitText first appears at about 1200 ms, and the timeout fires on the check near 3200
        ' ms.
        Do
            System.Threading.Thread.Sleep(400)
            If LL = "SBUD0" & outr1(LineOutDel - 1) & "O" & LineOutDel Then
                ' The link is drawn from x = 0 at the input's Y (LineInY indexed by input - 1) to
                ' x = 210 at the output's Y (LineOutY indexed by LineOutDel - 1). The Graphics
                ' object is disposed right after the single DrawLine.
                g = Me.PictureBox3.CreateGraphics
                g.DrawLine(Penblue, 0, LineInY(outr1(LineOutDel - 1) - 1), 210, LineOutY(LineOutDel - 1))
                g.Dispose()
                ' Every button in this output's row is reset to z324 first, so exactly one button
                ' in the row shows z323 afterwards. In the example above that is COut(2, 4).
                For j = 0 To 7
                    COut(LineOutDel - 1, j).Image = My.Resources.z324
                Next
                COut(LineOutDel - 1, outr1(LineOutDel - 1) - 1).Image = My.Resources.z323
                ' Clearing outr2 means the error handler will not roll this output back.
                outr2(LineOutDel - 1) = 0
                Exit Do
            End If
            ' After 1000 ms the wait indicator is shown, and DoEvents lets it paint while the loop
            ' keeps blocking in Sleep.
            If (System.Environment.TickCount - TickTimeX0) >= 1000 Then
                ToolB.BackgroundImage = My.Resources.WaitText
                System.Windows.Forms.Application.DoEvents()
            End If
            ' Timeout: the indicator is blanked, this output's route is dropped from outr1, and
            ' the loop ends without drawing anything.
            If (System.Environment.TickCount - TickTimeX0) >= 3000 Then
                ToolB.BackgroundImage = My.Resources.BlankText
                System.Windows.Forms.Application.DoEvents()
                outr1(LineOutDel - 1) = 0
                Exit Do
            End If
            ' Pumping messages on every pass keeps the form responsive, but it also lets other
            ' click handlers run while this wait is still in progress.
            System.Windows.Forms.Application.DoEvents()
        Loop
        ' Both loop exits, confirmation and timeout, end with the BlackText indicator before the
        ' port is closed.
        ToolB.BackgroundImage = My.Resources.BlackText
		System.Windows.Forms.Application.DoEvents()
		COMPortOFF()
		Exit Sub
PortERR: 
        ' The error path restores the same BlackText indicator as the normal exit, then applies
        ' the same outr2-based rollback as Panel_SendOutr1_1.
        ToolB.BackgroundImage = My.Resources.BlackText
		System.Windows.Forms.Application.DoEvents()
		COMPortOFF()
		For j = 0 To 7
			If outr2(j) > 0 Then outr1(j) = 0
		Next 
	End Sub
	''' <summary>
	''' Click on the input 1 / output 1 button. It toggles outr1(0) between 1 and 0, or delegates to
	''' CrossPoint_In1_Continue in the By2x4/By2x8 modes.
	''' </summary>
	Private Sub i1o1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i1o1.Click
        ' Clicks are ignored only when Check_Link is True and the power state is the string "OFF"
        ' or the lock is on. With Check_Link False, neither power nor lock blocks the click.
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        ' If RunCommand is already True, for example because a handler is still inside a DoEvents
        ' call, this click does nothing except set the flag back to False.
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        ' In the By2x4/By2x8 modes, outr1 is not touched here. All the work goes to
        ' CrossPoint_In1_Continue.
        If EditSwitch.By2x4.Checked = True Or EditSwitch.By2x8.Checked = True Then
            CrossPoint_In1_Continue()
        Else
            ' Clicking the current route clears it: the entry becomes 0, the button goes to z324
            ' and KBC repaints, and nothing is sent from here. Any other prior value, 0 included,
            ' is replaced by 1 before CrosspointOutSet1 runs.
            If outr1(0) = 1 Then
                outr1(0) = 0
                i1o1.Image = My.Resources.z324
                KBC.Refresh()
            Else
                outr1(0) = 1
                CrosspointOutSet1()
            End If
        End If
        ' Reached on both toggle branches and after the delegated call, so the flag is released
        ' once the handler finishes normally.
        RunCommand = False
    End Sub

	''' <summary>
	''' Same flow as i1o1_Click with input 2. The By2x4/By2x8 branch calls CrossPoint_In2_Continue
	''' instead.
	''' </summary>
	Private Sub i2o1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i2o1.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If EditSwitch.By2x4.Checked = True Or EditSwitch.By2x8.Checked = True Then
            CrossPoint_In2_Continue()
        Else
            ' Example: with outr1(0) = 1, this click sets it to 2 and calls CrosspointOutSet1. A
            ' second click sets it back to 0.
            If outr1(0) = 2 Then
                outr1(0) = 0
                i2o1.Image = My.Resources.z324
                KBC.Refresh()
            Else
                outr1(0) = 2
                CrosspointOutSet1()
            End If
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Inputs 3 to 8 have no By2x4/By2x8 branch, so these handlers always toggle outr1(0) directly.
	''' </summary>
	Private Sub i3o1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i3o1.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        ' Example: with outr1(0) = 5, a click makes it 3 and calls CrosspointOutSet1. With
        ' outr1(0) = 3, the click clears it to 0 and only resets this button's image.
        If outr1(0) = 3 Then
            outr1(0) = 0
            Me.i3o1.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(0) = 3
            CrosspointOutSet1()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(0) between 4 and 0. Setting it overwrites whichever input output 1 had before.
	''' </summary>
	Private Sub i4o1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i4o1.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(0) = 4 Then
            outr1(0) = 0
            Me.i4o1.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(0) = 4
            CrosspointOutSet1()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(0) between 5 and 0, with the same guards and RunCommand handling as the other
	''' handlers.
	''' </summary>
	Private Sub i5o1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i5o1.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(0) = 5 Then
            outr1(0) = 0
            Me.i5o1.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(0) = 5
            CrosspointOutSet1()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(0) between 6 and 0.
	''' </summary>
	Private Sub i6o1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i6o1.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(0) = 6 Then
            outr1(0) = 0
            Me.i6o1.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(0) = 6
            CrosspointOutSet1()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(0) between 7 and 0.
	''' </summary>
	Private Sub i7o1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i7o1.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(0) = 7 Then
            outr1(0) = 0
            Me.i7o1.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(0) = 7
            CrosspointOutSet1()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(0) between 8 and 0, the highest input number these handlers store.
	''' </summary>
	Private Sub i8o1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i8o1.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(0) = 8 Then
            outr1(0) = 0
            Me.i8o1.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(0) = 8
            CrosspointOutSet1()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Handlers for output 2 use index 1 of outr1 and call CrosspointOutSet2. In the By2x4/By2x8
	''' modes, this one calls the same CrossPoint_In1_Continue as i1o1_Click, whichever output was
	''' clicked.
	''' </summary>
	Private Sub i1o2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i1o2.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If EditSwitch.By2x4.Checked = True Or EditSwitch.By2x8.Checked = True Then
            CrossPoint_In1_Continue()
        Else
            ' Example: outr1(1) = 0 becomes 1, then CrosspointOutSet2 runs. Clicking again returns
            ' it to 0 and resets i1o2 to z324.
            If outr1(1) = 1 Then
                outr1(1) = 0
                Me.i1o2.Image = My.Resources.z324
                KBC.Refresh()
            Else
                outr1(1) = 1
                CrosspointOutSet2()
            End If
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Input 2 on output 2. The By2x4/By2x8 modes go to CrossPoint_In2_Continue, and otherwise
	''' outr1(1) toggles between 2 and 0.
	''' </summary>
	Private Sub i2o2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i2o2.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If EditSwitch.By2x4.Checked = True Or EditSwitch.By2x8.Checked = True Then
            CrossPoint_In2_Continue()
        Else
            If outr1(1) = 2 Then
                outr1(1) = 0
                Me.i2o2.Image = My.Resources.z324
                KBC.Refresh()
            Else
                outr1(1) = 2
                CrosspointOutSet2()
            End If
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(1) between 3 and 0, with no mode branch.
	''' </summary>
	Private Sub i3o2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i3o2.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(1) = 3 Then
            outr1(1) = 0
            Me.i3o2.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(1) = 3
            CrosspointOutSet2()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(1) between 4 and 0.
	''' </summary>
	Private Sub i4o2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i4o2.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(1) = 4 Then
            outr1(1) = 0
            Me.i4o2.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(1) = 4
            CrosspointOutSet2()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(1) between 5 and 0.
	''' </summary>
	Private Sub i5o2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i5o2.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(1) = 5 Then
            outr1(1) = 0
            Me.i5o2.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(1) = 5
            CrosspointOutSet2()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(1) between 6 and 0.
	''' </summary>
	Private Sub i6o2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i6o2.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(1) = 6 Then
            outr1(1) = 0
            Me.i6o2.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(1) = 6
            CrosspointOutSet2()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(1) between 7 and 0.
	''' </summary>
	Private Sub i7o2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i7o2.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(1) = 7 Then
            outr1(1) = 0
            Me.i7o2.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(1) = 7
            CrosspointOutSet2()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(1) between 8 and 0.
	''' </summary>
	Private Sub i8o2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i8o2.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(1) = 8 Then
            outr1(1) = 0
            Me.i8o2.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(1) = 8
            CrosspointOutSet2()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Output 3 handlers use outr1(2) and CrosspointOutSet3. This one delegates to
	''' CrossPoint_In1_Continue in the By2x4/By2x8 modes.
	''' </summary>
	Private Sub i1o3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i1o3.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If EditSwitch.By2x4.Checked = True Or EditSwitch.By2x8.Checked = True Then
            CrossPoint_In1_Continue()
        Else
            ' Example: outr1(2) = 5 becomes 1 and CrosspointOutSet3 runs. Only a repeat click on
            ' the same button clears it to 0.
            If outr1(2) = 1 Then
                outr1(2) = 0
                Me.i1o3.Image = My.Resources.z324
                KBC.Refresh()
            Else
                outr1(2) = 1
                CrosspointOutSet3()
            End If
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Input 2 on output 3, with the mode branch calling CrossPoint_In2_Continue.
	''' </summary>
	Private Sub i2o3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i2o3.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If EditSwitch.By2x4.Checked = True Or EditSwitch.By2x8.Checked = True Then
            CrossPoint_In2_Continue()
        Else
            If outr1(2) = 2 Then
                outr1(2) = 0
                Me.i2o3.Image = My.Resources.z324
                KBC.Refresh()
            Else
                outr1(2) = 2
                CrosspointOutSet3()
            End If
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(2) between 3 and 0.
	''' </summary>
	Private Sub i3o3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i3o3.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(2) = 3 Then
            outr1(2) = 0
            Me.i3o3.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(2) = 3
            CrosspointOutSet3()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(2) between 4 and 0.
	''' </summary>
	Private Sub i4o3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i4o3.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(2) = 4 Then
            outr1(2) = 0
            Me.i4o3.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(2) = 4
            CrosspointOutSet3()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(2) between 5 and 0.
	''' </summary>
	Private Sub i5o3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i5o3.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(2) = 5 Then
            outr1(2) = 0
            Me.i5o3.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(2) = 5
            CrosspointOutSet3()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(2) between 6 and 0.
	''' </summary>
	Private Sub i6o3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i6o3.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(2) = 6 Then
            outr1(2) = 0
            Me.i6o3.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(2) = 6
            CrosspointOutSet3()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(2) between 7 and 0.
	''' </summary>
	Private Sub i7o3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i7o3.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(2) = 7 Then
            outr1(2) = 0
            Me.i7o3.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(2) = 7
            CrosspointOutSet3()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(2) between 8 and 0.
	''' </summary>
	Private Sub i8o3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i8o3.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(2) = 8 Then
            outr1(2) = 0
            Me.i8o3.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(2) = 8
            CrosspointOutSet3()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Output 4 handlers use outr1(3) and CrosspointOutSet4. This one delegates to
	''' CrossPoint_In1_Continue in the By2x4/By2x8 modes.
	''' </summary>
	Private Sub i1o4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i1o4.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If EditSwitch.By2x4.Checked = True Or EditSwitch.By2x8.Checked = True Then
            CrossPoint_In1_Continue()
        Else
            ' Example: outr1(3) = 1 becomes 0 and only the image and KBC change. Any other value
            ' becomes 1, followed by CrosspointOutSet4.
            If outr1(3) = 1 Then
                outr1(3) = 0
                Me.i1o4.Image = My.Resources.z324
                KBC.Refresh()
            Else
                outr1(3) = 1
                CrosspointOutSet4()
            End If
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Input 2 on output 4, with the mode branch calling CrossPoint_In2_Continue.
	''' </summary>
	Private Sub i2o4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i2o4.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If EditSwitch.By2x4.Checked = True Or EditSwitch.By2x8.Checked = True Then
            CrossPoint_In2_Continue()
        Else
            If outr1(3) = 2 Then
                outr1(3) = 0
                Me.i2o4.Image = My.Resources.z324
                KBC.Refresh()
            Else
                outr1(3) = 2
                CrosspointOutSet4()
            End If
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(3) between 3 and 0.
	''' </summary>
	Private Sub i3o4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i3o4.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(3) = 3 Then
            outr1(3) = 0
            Me.i3o4.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(3) = 3
            CrosspointOutSet4()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(3) between 4 and 0.
	''' </summary>
	Private Sub i4o4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i4o4.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(3) = 4 Then
            outr1(3) = 0
            Me.i4o4.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(3) = 4
            CrosspointOutSet4()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(3) between 5 and 0.
	''' </summary>
	Private Sub i5o4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i5o4.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(3) = 5 Then
            outr1(3) = 0
            Me.i5o4.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(3) = 5
            CrosspointOutSet4()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(3) between 6 and 0.
	''' </summary>
	Private Sub i6o4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i6o4.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(3) = 6 Then
            outr1(3) = 0
            Me.i6o4.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(3) = 6
            CrosspointOutSet4()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(3) between 7 and 0.
	''' </summary>
	Private Sub i7o4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i7o4.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(3) = 7 Then
            outr1(3) = 0
            Me.i7o4.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(3) = 7
            CrosspointOutSet4()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(3) between 8 and 0.
	''' </summary>
	Private Sub i8o4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i8o4.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(3) = 8 Then
            outr1(3) = 0
            Me.i8o4.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(3) = 8
            CrosspointOutSet4()
        End If
        RunCommand = False
    End Sub
	''' <summary>
	''' Output 5 handlers use outr1(4) and CrosspointOutSet5. This one delegates to
	''' CrossPoint_In1_Continue in the By2x4/By2x8 modes.
	''' </summary>
	Private Sub i1o5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i1o5.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If EditSwitch.By2x4.Checked = True Or EditSwitch.By2x8.Checked = True Then
            CrossPoint_In1_Continue()
        Else
            ' Example: outr1(4) = 3 becomes 1 and CrosspointOutSet5 runs. A further click on this
            ' button clears it to 0.
            If outr1(4) = 1 Then
                outr1(4) = 0
                Me.i1o5.Image = My.Resources.z324
                KBC.Refresh()
            Else
                outr1(4) = 1
                CrosspointOutSet5()
            End If
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Input 2 on output 5, with the mode branch calling CrossPoint_In2_Continue.
	''' </summary>
	Private Sub i2o5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i2o5.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If EditSwitch.By2x4.Checked = True Or EditSwitch.By2x8.Checked = True Then
            CrossPoint_In2_Continue()
        Else
            If outr1(4) = 2 Then
                outr1(4) = 0
                Me.i2o5.Image = My.Resources.z324
                KBC.Refresh()
            Else
                outr1(4) = 2
                CrosspointOutSet5()
            End If
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(4) between 3 and 0.
	''' </summary>
	Private Sub i3o5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i3o5.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(4) = 3 Then
            outr1(4) = 0
            Me.i3o5.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(4) = 3
            CrosspointOutSet5()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(4) between 4 and 0.
	''' </summary>
	Private Sub i4o5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i4o5.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(4) = 4 Then
            outr1(4) = 0
            Me.i4o5.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(4) = 4
            CrosspointOutSet5()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(4) between 5 and 0.
	''' </summary>
	Private Sub i5o5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i5o5.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(4) = 5 Then
            outr1(4) = 0
            Me.i5o5.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(4) = 5
            CrosspointOutSet5()
        End If
        RunCommand = False
    End Sub

	''' <summary>
	''' Toggles outr1(4) between 6 and 0. As in every handler here, RunCommand is set False again
	''' before returning.
	''' </summary>
	Private Sub i6o5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i6o5.Click
        If Check_Link = True And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand = True Then
            RunCommand = False
            Exit Sub
        End If
        RunCommand = True
        If outr1(4) = 6 Then
            outr1(4) = 0
            Me.i6o5.Image = My.Resources.z324
            KBC.Refresh()
        Else
            outr1(4) = 6
            CrosspointOutSet5()
        End If
        RunCommand = False
    End Sub

End Class
