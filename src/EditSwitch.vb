''' <summary>
''' Lets the user pick an input count and an output count for the grid of crosspoint controls on
''' SwitchAP1, then applies the choice. Each radio button's CheckedChanged handler first calls
''' CancelR, then writes its pair into inBYoutXY. The two 2-by-4 buttons write the same pair, so
''' they also set a flag that tells them apart. OK shows every crosspoint and line, hides those
''' beyond the chosen counts, clears outr1 and outr2, and records the choice as text for one COM
''' menu item. Cancel restores the pair saved when the dialog was shown and re-checks its button.
''' OK, Cancel and closing all end with SwitchAP1 enabled and the dialog hidden.
''' </summary>
Public Class EditSwitch
    ''' <summary>
    ''' Current selection: index 0 is the input count and index 1 the output count. As the handlers
    ''' below write them, inputs are 2, 4, 6 or 8 and outputs are 1, 2, 4, 6 or 8. OKButtonSub reads
    ''' both to decide what stays visible.
    ''' </summary>
    Public inBYoutXY(2) As Integer
    ''' <summary>
    ''' Pair saved by CancelR when the dialog is shown, which Cancel copies back.
    ''' </summary>
    Public inBYoutXY1(2) As Integer
    Dim inBYoutR As Integer
    Dim i As Integer
    ''' <summary>
    ''' True when the pair (2, 4) came from By2x40 rather than By2x4. The pair alone cannot tell
    ''' those buttons apart, and within this class only CancelB_Click reads the flag.
    ''' </summary>
    Private true2X4 As Boolean
    ''' <summary>
    ''' Copy of true2X4 taken by CancelR together with inBYoutXY1.
    ''' </summary>
    Private true2X41 As Boolean
    ''' <summary>
    ''' True once CancelR has saved the copy while the dialog is visible. VisibleChanged clears it
    ''' on every show and hide.
    ''' </summary>
    Private cancelSaved As Boolean

    ''' <summary>
    ''' Restores the saved pair and flag, then re-checks the matching button so the dialog shows the
    ''' restored choice. Setting Checked raises CheckedChanged, but CancelR returns early there
    ''' because cancelSaved is True while the dialog is visible, so the saved copy survives. A
    ''' button that is already checked raises no event when set to True again.
    ''' </summary>
    Private Sub CancelB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelB.Click
        inBYoutXY(0) = inBYoutXY1(0)
        inBYoutXY(1) = inBYoutXY1(1)
        true2X4 = true2X41
        ' Example: a saved (2, 4) with the flag True checks By2x40, and with the flag False checks
        ' By2x4. A pair that has no button, such as (2, 1), matches no case and leaves the buttons
        ' unchanged.
        Select Case inBYoutXY(0)
            Case 2
                Select Case inBYoutXY(1)
                    Case 2
                        By2x2.Checked = True
                    Case 4
                        If true2X4 <> True Then
                            By2x4.Checked = True
                        Else
                            By2x40.Checked = True
                        End If
                    Case 8
                        By2x8.Checked = True
                End Select
            Case 4
                Select Case inBYoutXY(1)
                    Case 1
                        By4x1.Checked = True
                    Case 2
                        By4x2.Checked = True
                    Case 4
                        By4x4.Checked = True
                    Case 8
                        By4x8.Checked = True
                End Select
            Case 6
                Select Case inBYoutXY(1)
                    Case 6
                        By6x6.Checked = True
                    ' With six inputs, any output count other than 6 maps to By6x4, whose handler
                    ' then writes (6, 4).
                    Case Else
                        By6x4.Checked = True
                End Select
            Case 8
                Select Case inBYoutXY(1)
                    Case 1
                        By8x1.Checked = True
                    Case 2
                        By8x2.Checked = True
                    Case 4
                        By8x4.Checked = True
                    Case 8
                        By8x8.Checked = True
                End Select
        End Select
        SwitchAP1.Enabled = True
        Me.Hide()
    End Sub

    ''' <summary>
    ''' OKButtonSub redraws the grid and leaves SwitchAP1 disabled. LineRed and LineBlue are then
    ''' called on the redrawn grid, and the main form is re-enabled. The output count becomes
    ''' DestnationNumber, and RecordCom_Type stores the checked button's label.
    ''' </summary>
    Public Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        OKButtonSub()
        SwitchAP1.LineRed()
        SwitchAP1.LineBlue()
        SwitchAP1.Enabled = True
        SwitchAP1.DestnationNumber = inBYoutXY(1)
        RecordCom_Type()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' This method is public and ends with SwitchAP1 disabled, so any caller must enable it again,
    ''' as OKButton_Click does.
    ''' </summary>
    Public Sub OKButtonSub()
        ' Everything is shown first so that rows hidden by an earlier, smaller size do not stay
        ' hidden after a larger one is chosen.
        ALLON()
        ' Hides whole input rows past the count: 2 hides rows 3 to 8, 4 hides rows 5 to 8, and 6
        ' hides rows 7 and 8. A count of 8, or any value not listed, hides none.
        Select Case inBYoutXY(0)
            Case 2
                By2xXOFF()
            Case 4
                By4xXOFF()
            Case 6
                By6xXOFF()
        End Select
        ' Hides output columns the same way: 1 hides columns 2 to 8, 2 hides 3 to 8, 4 hides 5 to
        ' 8, and 6 hides 7 and 8.
        Select Case inBYoutXY(1)
            Case 1
                ByXx1OFF()
            Case 2
                ByXx2OFF()
            Case 4
                ByXx4OFF()
            Case 6
                ByXx6OFF()
        End Select
        ' The loop indexes LineINAlls from 0, so starting at the count hides every line past it.
        ' With 4 inputs, indices 4 to 7 are hidden and 0 to 3 stay shown. A count of 8 skips the
        ' loop.
        If inBYoutXY(0) < 8 Then
            For i = inBYoutXY(0) To 7
                SwitchAP1.LineINAlls(i).Visible = False
            Next
        End If
        ' Output lines work the same way: with 2 outputs, indices 2 to 7 are hidden.
        If inBYoutXY(1) < 8 Then
            For i = inBYoutXY(1) To 7
                SwitchAP1.LineOutAlls(i).Visible = False
            Next
        End If
        ' Clears all eight entries of outr1 and outr2 so that no value from the previous size
        ' carries into the new one.
        For i = 0 To 7
            SwitchAP1.outr1(i) = 0
            SwitchAP1.outr2(i) = 0
        Next
        SwitchAP1.Enabled = False
    End Sub

    ''' <summary>
    ''' Copies the current pair and the 2:1:4 flag into the Cancel copy once per showing of the
    ''' dialog; every handler below calls it before writing new values.
    ''' </summary>
    Private Sub CancelR()
        ' After the first save in a showing, every later handler call returns here, keeping the
        ' pair the dialog opened with.
        If cancelSaved Then Return
        inBYoutXY1(0) = inBYoutXY(0)
        inBYoutXY1(1) = inBYoutXY(1)
        true2X41 = true2X4
        ' The copy is marked as kept only while the dialog is visible. While it is hidden, each
        ' call overwrites the copy with the pair that the calling handler is about to replace.
        cancelSaved = Me.Visible
    End Sub
    ''' <summary>
    ''' Runs on every show and hide. The flag is cleared first so that CancelR, called on show, does
    ''' not return early and keep the copy from the previous showing. On hide, nothing is saved.
    ''' </summary>
    Private Sub EditSwitch_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        cancelSaved = False
        If Me.Visible Then CancelR()
    End Sub
    ''' <summary>
    ''' CheckedChanged is raised both when a button becomes checked and when it becomes unchecked,
    ''' so these handlers run on both buttons of a click and on every Checked set made by Cancel.
    ''' The saved pair is the one current when the dialog was shown.
    ''' </summary>
    Private Sub By2x2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles By2x2.CheckedChanged
        ' CancelR must run before these writes so that the copy holds the earlier pair, not this
        ' button's.
        CancelR()
        inBYoutXY(0) = 2
        inBYoutXY(1) = 2
    End Sub
    ''' <summary>
    ''' Both 2-by-4 handlers write (2, 4); only the flag set here records which button was used.
    ''' </summary>
    Private Sub By2x40_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles By2x40.CheckedChanged
        CancelR()
        inBYoutXY(0) = 2
        inBYoutXY(1) = 4
        true2X4 = True
    End Sub
    Private Sub By2x4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles By2x4.CheckedChanged
        CancelR()
        inBYoutXY(0) = 2
        inBYoutXY(1) = 4
        true2X4 = False
    End Sub
    Private Sub By2x8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles By2x8.CheckedChanged
        CancelR()
        inBYoutXY(0) = 2
        inBYoutXY(1) = 8
    End Sub
    Private Sub By4x1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles By4x1.CheckedChanged
        CancelR()
        inBYoutXY(0) = 4
        inBYoutXY(1) = 1
    End Sub
    Private Sub By4x2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles By4x2.CheckedChanged
        CancelR()
        inBYoutXY(0) = 4
        inBYoutXY(1) = 2
    End Sub
    Private Sub By6x4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles By6x4.CheckedChanged
        CancelR()
        inBYoutXY(0) = 6
        inBYoutXY(1) = 4
    End Sub
    Private Sub By6x6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles By6x6.CheckedChanged
        CancelR()
        inBYoutXY(0) = 6
        inBYoutXY(1) = 6
    End Sub
    Private Sub By4x4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles By4x4.CheckedChanged
        CancelR()
        inBYoutXY(0) = 4
        inBYoutXY(1) = 4
    End Sub
    Private Sub By4x8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles By4x8.CheckedChanged
        CancelR()
        inBYoutXY(0) = 4
        inBYoutXY(1) = 8
    End Sub
    Private Sub By8x8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles By8x8.CheckedChanged
        CancelR()
        inBYoutXY(0) = 8
        inBYoutXY(1) = 8
    End Sub

    Private Sub By8x4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles By8x4.CheckedChanged
        CancelR()
        inBYoutXY(0) = 8
        inBYoutXY(1) = 4
    End Sub
    Private Sub By8x2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles By8x2.CheckedChanged
        CancelR()
        inBYoutXY(0) = 8
        inBYoutXY(1) = 2
    End Sub
    Private Sub By8x1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles By8x1.CheckedChanged
        CancelR()
        inBYoutXY(0) = 8
        inBYoutXY(1) = 1
    End Sub
    ''' <summary>
    ''' Shows all 64 crosspoint controls, i1o1 to i8o8, plus all eight input and eight output lines.
    ''' This undoes any hiding from an earlier apply.
    ''' </summary>
    Private Sub ALLON()
        SwitchAP1.i1o1.Show()
        SwitchAP1.i2o1.Show()
        SwitchAP1.i3o1.Show()
        SwitchAP1.i4o1.Show()
        SwitchAP1.i5o1.Show()
        SwitchAP1.i6o1.Show()
        SwitchAP1.i7o1.Show()
        SwitchAP1.i8o1.Show()
        SwitchAP1.i1o2.Show()
        SwitchAP1.i2o2.Show()
        SwitchAP1.i3o2.Show()
        SwitchAP1.i4o2.Show()
        SwitchAP1.i5o2.Show()
        SwitchAP1.i6o2.Show()
        SwitchAP1.i7o2.Show()
        SwitchAP1.i8o2.Show()
        SwitchAP1.i1o3.Show()
        SwitchAP1.i2o3.Show()
        SwitchAP1.i3o3.Show()
        SwitchAP1.i4o3.Show()
        SwitchAP1.i5o3.Show()
        SwitchAP1.i6o3.Show()
        SwitchAP1.i7o3.Show()
        SwitchAP1.i8o3.Show()
        SwitchAP1.i1o4.Show()
        SwitchAP1.i2o4.Show()
        SwitchAP1.i3o4.Show()
        SwitchAP1.i4o4.Show()
        SwitchAP1.i5o4.Show()
        SwitchAP1.i6o4.Show()
        SwitchAP1.i7o4.Show()
        SwitchAP1.i8o4.Show()
        SwitchAP1.i1o5.Show()
        SwitchAP1.i2o5.Show()
        SwitchAP1.i3o5.Show()
        SwitchAP1.i4o5.Show()
        SwitchAP1.i5o5.Show()
        SwitchAP1.i6o5.Show()
        SwitchAP1.i7o5.Show()
        SwitchAP1.i8o5.Show()
        SwitchAP1.i1o6.Show()
        SwitchAP1.i2o6.Show()
        SwitchAP1.i3o6.Show()
        SwitchAP1.i4o6.Show()
        SwitchAP1.i5o6.Show()
        SwitchAP1.i6o6.Show()
        SwitchAP1.i7o6.Show()
        SwitchAP1.i8o6.Show()
        SwitchAP1.i1o7.Show()
        SwitchAP1.i2o7.Show()
        SwitchAP1.i3o7.Show()
        SwitchAP1.i4o7.Show()
        SwitchAP1.i5o7.Show()
        SwitchAP1.i6o7.Show()
        SwitchAP1.i7o7.Show()
        SwitchAP1.i8o7.Show()
        SwitchAP1.i1o8.Show()
        SwitchAP1.i2o8.Show()
        SwitchAP1.i3o8.Show()
        SwitchAP1.i4o8.Show()
        SwitchAP1.i5o8.Show()
        SwitchAP1.i6o8.Show()
        SwitchAP1.i7o8.Show()
        SwitchAP1.i8o8.Show()
        SwitchAP1.LineIN1.Show()
        SwitchAP1.LineIN2.Show()
        SwitchAP1.LineIN3.Show()
        SwitchAP1.LineIN4.Show()
        SwitchAP1.LineIN5.Show()
        SwitchAP1.LineIN6.Show()
        SwitchAP1.LineIN7.Show()
        SwitchAP1.LineIN8.Show()
        SwitchAP1.LineOut1.Show()
        SwitchAP1.LineOut2.Show()
        SwitchAP1.LineOut3.Show()
        SwitchAP1.LineOut4.Show()
        SwitchAP1.LineOut5.Show()
        SwitchAP1.LineOut6.Show()
        SwitchAP1.LineOut7.Show()
        SwitchAP1.LineOut8.Show()
    End Sub
    ''' <summary>
    ''' Leaves input rows 1 and 2 by hiding rows 3 to 8. By4xXOFF and By6xXOFF do the same starting
    ''' at rows 5 and 7.
    ''' </summary>
    Private Sub By2xXOFF()
        Byi3oXOFF()
        Byi4oXOFF()
        Byi5oXOFF()
        Byi6oXOFF()
        Byi7oXOFF()
        Byi8oXOFF()
    End Sub
    Private Sub By4xXOFF()
        Byi5oXOFF()
        Byi6oXOFF()
        Byi7oXOFF()
        Byi8oXOFF()
    End Sub
    Private Sub By6xXOFF()
        Byi7oXOFF()
        Byi8oXOFF()
    End Sub
    ''' <summary>
    ''' Leaves output column 1 by hiding columns 2 to 8. The other ByXx methods start at columns 3,
    ''' 5 and 7.
    ''' </summary>
    Private Sub ByXx1OFF()
        ByiXo2OFF()
        ByiXo3OFF()
        ByiXo4OFF()
        ByiXo5OFF()
        ByiXo6OFF()
        ByiXo7OFF()
        ByiXo8OFF()
    End Sub
    Private Sub ByXx2OFF()
        ByiXo3OFF()
        ByiXo4OFF()
        ByiXo5OFF()
        ByiXo6OFF()
        ByiXo7OFF()
        ByiXo8OFF()
    End Sub
    Private Sub ByXx4OFF()
        ByiXo5OFF()
        ByiXo6OFF()
        ByiXo7OFF()
        ByiXo8OFF()
    End Sub
    Private Sub ByXx6OFF()
        ByiXo7OFF()
        ByiXo8OFF()
    End Sub

    ''' <summary>
    ''' Hides all eight crosspoints of input row 3; each Byi method below does the same for its own
    ''' row.
    ''' </summary>
    Private Sub Byi3oXOFF()
        SwitchAP1.i3o1.Hide()
        SwitchAP1.i3o2.Hide()
        SwitchAP1.i3o3.Hide()
        SwitchAP1.i3o4.Hide()
        SwitchAP1.i3o5.Hide()
        SwitchAP1.i3o6.Hide()
        SwitchAP1.i3o7.Hide()
        SwitchAP1.i3o8.Hide()
    End Sub
    Private Sub Byi4oXOFF()
        SwitchAP1.i4o1.Hide()
        SwitchAP1.i4o2.Hide()
        SwitchAP1.i4o3.Hide()
        SwitchAP1.i4o4.Hide()
        SwitchAP1.i4o5.Hide()
        SwitchAP1.i4o6.Hide()
        SwitchAP1.i4o7.Hide()
        SwitchAP1.i4o8.Hide()
    End Sub
    Private Sub Byi5oXOFF()
        SwitchAP1.i5o1.Hide()
        SwitchAP1.i5o2.Hide()
        SwitchAP1.i5o3.Hide()
        SwitchAP1.i5o4.Hide()
        SwitchAP1.i5o5.Hide()
        SwitchAP1.i5o6.Hide()
        SwitchAP1.i5o7.Hide()
        SwitchAP1.i5o8.Hide()
    End Sub
    Private Sub Byi6oXOFF()
        SwitchAP1.i6o1.Hide()
        SwitchAP1.i6o2.Hide()
        SwitchAP1.i6o3.Hide()
        SwitchAP1.i6o4.Hide()
        SwitchAP1.i6o5.Hide()
        SwitchAP1.i6o6.Hide()
        SwitchAP1.i6o7.Hide()
        SwitchAP1.i6o8.Hide()
    End Sub
    Private Sub Byi7oXOFF()
        SwitchAP1.i7o1.Hide()
        SwitchAP1.i7o2.Hide()
        SwitchAP1.i7o3.Hide()
        SwitchAP1.i7o4.Hide()
        SwitchAP1.i7o5.Hide()
        SwitchAP1.i7o6.Hide()
        SwitchAP1.i7o7.Hide()
        SwitchAP1.i7o8.Hide()
    End Sub
    Private Sub Byi8oXOFF()
        SwitchAP1.i8o1.Hide()
        SwitchAP1.i8o2.Hide()
        SwitchAP1.i8o3.Hide()
        SwitchAP1.i8o4.Hide()
        SwitchAP1.i8o5.Hide()
        SwitchAP1.i8o6.Hide()
        SwitchAP1.i8o7.Hide()
        SwitchAP1.i8o8.Hide()
    End Sub
    ''' <summary>
    ''' Hides the output 2 crosspoint on every input; each ByiXo method below does the same for its
    ''' own output column.
    ''' </summary>
    Private Sub ByiXo2OFF()
        SwitchAP1.i1o2.Hide()
        SwitchAP1.i2o2.Hide()
        SwitchAP1.i3o2.Hide()
        SwitchAP1.i4o2.Hide()
        SwitchAP1.i5o2.Hide()
        SwitchAP1.i6o2.Hide()
        SwitchAP1.i7o2.Hide()
        SwitchAP1.i8o2.Hide()
    End Sub
    Private Sub ByiXo3OFF()
        SwitchAP1.i1o3.Hide()
        SwitchAP1.i2o3.Hide()
        SwitchAP1.i3o3.Hide()
        SwitchAP1.i4o3.Hide()
        SwitchAP1.i5o3.Hide()
        SwitchAP1.i6o3.Hide()
        SwitchAP1.i7o3.Hide()
        SwitchAP1.i8o3.Hide()
    End Sub
    Private Sub ByiXo4OFF()
        SwitchAP1.i1o4.Hide()
        SwitchAP1.i2o4.Hide()
        SwitchAP1.i3o4.Hide()
        SwitchAP1.i4o4.Hide()
        SwitchAP1.i5o4.Hide()
        SwitchAP1.i6o4.Hide()
        SwitchAP1.i7o4.Hide()
        SwitchAP1.i8o4.Hide()
    End Sub
    Private Sub ByiXo5OFF()
        SwitchAP1.i1o5.Hide()
        SwitchAP1.i2o5.Hide()
        SwitchAP1.i3o5.Hide()
        SwitchAP1.i4o5.Hide()
        SwitchAP1.i5o5.Hide()
        SwitchAP1.i6o5.Hide()
        SwitchAP1.i7o5.Hide()
        SwitchAP1.i8o5.Hide()
    End Sub
    Private Sub ByiXo6OFF()
        SwitchAP1.i1o6.Hide()
        SwitchAP1.i2o6.Hide()
        SwitchAP1.i3o6.Hide()
        SwitchAP1.i4o6.Hide()
        SwitchAP1.i5o6.Hide()
        SwitchAP1.i6o6.Hide()
        SwitchAP1.i7o6.Hide()
        SwitchAP1.i8o6.Hide()
    End Sub
    Private Sub ByiXo7OFF()
        SwitchAP1.i1o7.Hide()
        SwitchAP1.i2o7.Hide()
        SwitchAP1.i3o7.Hide()
        SwitchAP1.i4o7.Hide()
        SwitchAP1.i5o7.Hide()
        SwitchAP1.i6o7.Hide()
        SwitchAP1.i7o7.Hide()
        SwitchAP1.i8o7.Hide()
    End Sub
    Private Sub ByiXo8OFF()
        SwitchAP1.i1o8.Hide()
        SwitchAP1.i2o8.Hide()
        SwitchAP1.i3o8.Hide()
        SwitchAP1.i4o8.Hide()
        SwitchAP1.i5o8.Hide()
        SwitchAP1.i6o8.Hide()
        SwitchAP1.i7o8.Hide()
        SwitchAP1.i8o8.Hide()
    End Sub

    ''' <summary>
    ''' Closing the dialog any way other than OK or Cancel also ends with SwitchAP1 enabled and the
    ''' dialog hidden, as those buttons do.
    ''' </summary>
    Private Sub EditSwitch_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SwitchAP1.Enabled = True
        Me.Hide()
    End Sub

    Private Sub EditSwitch_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
    End Sub
    ''' <summary>
    ''' Turns the checked button into label text, using 2x40 for By2x40 so that it differs from
    ''' By2x4, and stores it for one COM port. The first checked button in this order wins; if none
    ''' is checked, the text stays 8x8.
    ''' </summary>
    Private Sub RecordCom_Type()
        Dim Display_Type As String = "8x8"
        If By2x2.Checked = True Then
            Display_Type = "2x2"
        ElseIf By2x40.Checked = True Then
            Display_Type = "2x40"
        ElseIf By2x4.Checked = True Then
            Display_Type = "2x4"
        ElseIf By2x8.Checked = True Then
            Display_Type = "2x8"
        ElseIf By4x1.Checked = True Then
            Display_Type = "4x1"
        ElseIf By4x2.Checked = True Then
            Display_Type = "4x2"
        ElseIf By4x4.Checked = True Then
            Display_Type = "4x4"
        ElseIf By4x8.Checked = True Then
            Display_Type = "4x8"
        ElseIf By6x4.Checked = True Then
            Display_Type = "6x4"
        ElseIf By6x6.Checked = True Then
            Display_Type = "6x6"
        ElseIf By8x1.Checked = True Then
            Display_Type = "8x1"
        ElseIf By8x2.Checked = True Then
            Display_Type = "8x2"
        ElseIf By8x4.Checked = True Then
            Display_Type = "8x4"
        ElseIf By8x8.Checked = True Then
            Display_Type = "8x8"
        End If
        ' Writes to the first of COM1Menu to COM4Menu whose DisplayStyle is ImageAndText. If none
        ' has that style, nothing is recorded.
        If SwitchAP1.COM1Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
            SwitchAP1.COM1_Record_Type = Display_Type
        ElseIf SwitchAP1.COM2Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
            SwitchAP1.COM2_Record_Type = Display_Type
        ElseIf SwitchAP1.COM3Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
            SwitchAP1.COM3_Record_Type = Display_Type
        ElseIf SwitchAP1.COM4Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
            SwitchAP1.COM4_Record_Type = Display_Type
        End If
    End Sub
End Class
