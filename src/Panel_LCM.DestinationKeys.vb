' Eight-destination key panel logic: it lights the destination number displays, resets key images,
' and handles clicks on the first six destination keys. Each destination handler checks the panel
' state in a fixed order: power or lock, then EDID learning, OFF, preview, save, and finally
' normal selection. Normal selection toggles a DesPress flag and the key's blue or white image,
' and restarts b5688_tmrLED while a destination is selected. All_LEDs_On_5688 then reads DesPress
' together with Finalimage to paint the matching display, and it clears each flag it uses.
' CurrentLEDnumber and BeforeALL_CurrentLEDnumber keep each display's value as text, so the OFF
' toggle can restore an earlier value.
Partial Public Class Panel_LCM
    Inherits System.Windows.Forms.Form

    ' for switch(P) ALL button
    ' for switch(P) save button
    '----------------------------------------------------
    ' LOCK Button
    ' PREV Button

    ' OFF Button

  
    'EDID Button
    '-------------------------------------------------------
    ' Power status

    ' Variables for Switch(P) 
    '-------------------------------------------------------
    'EDID Button

    '*********************************************************************************************************
    ' Subroutine : All_LEDs_On_5688()
    ' Purpose : display 5688LCM LED
    '*********************************************************************************************************
    Public Sub All_LEDs_On_5688()

        ' Destination index i maps to display DW(09 + 2i). For example, i = 3 updates DW15 and i =
        ' 7 updates DW23. Only destinations whose DesPress flag is set are repainted, and all take
        ' the same Finalimage.
        For i = 0 To 7
            Select Case i
                Case 0
                    If DesPress(i) = True Then
                        b5688LCM_DW09.Image = b5688_ImageLED.Images(Finalimage)
                        ' Str puts a leading space before non-negative numbers, and Trim removes
                        ' it. So Finalimage 5 is stored as "5", which matches the "0" comparisons
                        ' and the Val parsing in the OFF branch of the click handlers.
                        CurrentLEDnumber(i) = Str(Finalimage).Trim
                        ' Clearing the flag uses up the selection, so a second call with no new
                        ' presses changes no display.
                        DesPress(i) = False

                    End If
                Case 1
                    If DesPress(i) = True Then
                        b5688LCM_DW11.Image = b5688_ImageLED.Images(Finalimage)
                        CurrentLEDnumber(i) = Str(Finalimage).Trim
                        DesPress(i) = False
                    End If
                Case 2
                    If DesPress(i) = True Then
                        b5688LCM_DW13.Image = b5688_ImageLED.Images(Finalimage)
                        CurrentLEDnumber(i) = Str(Finalimage).Trim
                        DesPress(i) = False
                    End If
                Case 3
                    If DesPress(i) = True Then
                        b5688LCM_DW15.Image = b5688_ImageLED.Images(Finalimage)
                        CurrentLEDnumber(i) = Str(Finalimage).Trim
                        DesPress(i) = False
                    End If
                Case 4
                    If DesPress(i) = True Then
                        b5688LCM_DW17.Image = b5688_ImageLED.Images(Finalimage)
                        CurrentLEDnumber(i) = Str(Finalimage).Trim
                        DesPress(i) = False
                    End If
                Case 5
                    If DesPress(i) = True Then
                        b5688LCM_DW19.Image = b5688_ImageLED.Images(Finalimage)
                        CurrentLEDnumber(i) = Str(Finalimage).Trim
                        DesPress(i) = False
                    End If
                Case 6
                    If DesPress(i) = True Then
                        b5688LCM_DW21.Image = b5688_ImageLED.Images(Finalimage)
                        CurrentLEDnumber(i) = Str(Finalimage).Trim
                        DesPress(i) = False
                    End If
                Case 7
                    If DesPress(i) = True Then
                        b5688LCM_DW23.Image = b5688_ImageLED.Images(Finalimage)
                        CurrentLEDnumber(i) = Str(Finalimage).Trim
                        ' Indices outside 0 to 7 are never produced by the loop, so the Select
                        ' needs no Case Else.
                        DesPress(i) = False
                    End If


            End Select
        Next

    End Sub

    '*********************************************************************************************************
    ' Subroutine : All_Source_Dest_Butoons_OFF_5688()
    ' Purpose : init source and dest button in 5688LCM
    '*********************************************************************************************************
    Public Sub All_Source_Dest_Butoons_OFF_5688()
        ' --------------------------------- dest button 
        b5688LCM_btnD1.Image = My.Resources.b5688LCM_KEY_WHITE
        ' This resets all eight destination keys to the white, unselected image; the source keys
        ' follow below.
        b5688LCM_btnD2.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnD3.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnD4.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnD5.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnD6.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnD7.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnD8.Image = My.Resources.b5688LCM_KEY_WHITE

        '---------------------------------- source button
        b5688LCM_btnS1.Image = My.Resources.b5688LCM_KEY_WHITE
        ' The eight source keys are reset the same way as the destination keys.
        b5688LCM_btnS2.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnS3.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnS4.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnS5.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnS6.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnS7.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnS8.Image = My.Resources.b5688LCM_KEY_WHITE

        '--------------------------------- other buttons
        b5688LCM_btnALL.Image = My.Resources.b5688LCM_KEY_WHITE
        ' The function keys are reset here too. This is the only difference from
        ' Source_Dest_Butoons_Butoons_OFF_5688, which leaves them as they are.
        b5688LCM_btnOFF.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnPREV.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnPLAY.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnSAVE.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnLOCK.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnEDID.Image = My.Resources.b5688LCM_KEY_WHITE

    End Sub

    '*********************************************************************************************************
    ' Subroutine : Source_Dest_Butoons_Butoons_OFF_5688()
    ' Purpose : set source and dest Butoons off
    '*********************************************************************************************************
    Public Sub Source_Dest_Butoons_Butoons_OFF_5688()
        ' --------------------------------- dest button 
        b5688LCM_btnD1.Image = My.Resources.b5688LCM_KEY_WHITE
        ' Only the sixteen source and destination keys are whitened here. Function keys such as
        ' EDID or ALL keep their current image, which is why the click handlers call this variant
        ' in the middle of a mode.
        b5688LCM_btnD2.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnD3.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnD4.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnD5.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnD6.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnD7.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnD8.Image = My.Resources.b5688LCM_KEY_WHITE

        '---------------------------------- source button
        b5688LCM_btnS1.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnS2.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnS3.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnS4.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnS5.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnS6.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnS7.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnS8.Image = My.Resources.b5688LCM_KEY_WHITE
    End Sub

    '*********************************************************************************************************
    ' Subroutine : one_of_All_LEDs_On_5688()
    ' Purpose : set all value of DesPress(i) is true
    '*********************************************************************************************************
    Public Sub one_of_All_LEDs_On_5688()

        ' Marking all eight destinations makes All_LEDs_On_5688 paint every display with the
        ' current Finalimage. That call then clears all eight flags again.
        For i = 0 To 7
            DesPress(i) = True
        Next

        ' The call must come after the loop, because All_LEDs_On_5688 only repaints destinations
        ' whose flag is already True.
        All_LEDs_On_5688()
    End Sub

    '*********************************************************************************************************
    ' Subroutine : b5688LCM_btnD1_Click(), b5688LCM_btnD2_Click(), b5688LCM_btnD3_Click(), b5688LCM_btnD4_Click(), b5688LCM_btnD5_Click(), b5688LCM_btnD6_Click()
    ' Purpose : When you push button.b5688LCM_btnD1, b5688LCM_btnD2, b5688LCM_btnD3, b5688LCM_btnD4, b5688LCM_btnD5, b5688LCM_btnD6, runs Actions as follows
    '*********************************************************************************************************
    Private Sub b5688LCM_btnD1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnD1.Click

        ' Or evaluates both operands. Either power being "OFF" or the lock being on makes the key
        ' do nothing, before any mode flag is looked at.
        If PowerStaus = "OFF" Or Me.LOCKon Then Exit Sub

        If Me.EDIDPress Then 'EDID learning press
            ' The key images are whitened and source learning flags are cleared first, so only
            ' this destination stays marked for EDID learning.
            Source_Dest_Butoons_Butoons_OFF_5688()
            For i = 0 To 7

                Me.EDID_Learning_S_Press(i) = False
            Next
            ' Destination 1 is recorded as the two-digit text "01". The sibling handlers use "02"
            ' to "06" in the same way.
            Me.EDID_Learning_D_Presss = "01"
            b5688LCM_btnD1.Image = My.Resources.b5688LCM_KEY_BLUE
            ' DoEvents lets the blue image paint before the EDID screen is set up; without it, the
            ' flash could be replaced by white before it is ever drawn.
            Application.DoEvents()


            Set_5688LCM_EDID09_Screen()
            ' The EDID channel is set to "09" after the screen setup call, and the key goes back
            ' to white, which ends the learning press.
            Set5688EDID_CH = "09"
            b5688LCM_btnD1.Image = My.Resources.b5688LCM_KEY_WHITE
            Application.DoEvents()
            Exit Sub


        ElseIf OFFPress Then
            ' The OFF branch toggles display DW09 between blank (image 0) and the value saved in
            ' BeforeALL_CurrentLEDnumber(0). For example, with a saved "3": a current "0" becomes
            ' "3" and shows image 3, and a current "3" becomes "0". If the saved value is "0",
            ' there is nothing to restore and the display is left alone.
            If Not BeforeALL_CurrentLEDnumber(0) = "0" Then
                If CurrentLEDnumber(0) = "0" Then
                    CurrentLEDnumber(0) = BeforeALL_CurrentLEDnumber(0)
                    ' Val turns the stored text back into the image list index. This works because
                    ' All_LEDs_On_5688 stores trimmed numbers.
                    Dim index As Integer = Val(BeforeALL_CurrentLEDnumber(0))
                    b5688LCM_DW09.Image = b5688_ImageLED.Images(index)
                Else
                    CurrentLEDnumber(0) = "0"
                    b5688LCM_DW09.Image = b5688_ImageLED.Images(0)
                End If
            End If
            ' OFFOK is cleared even if the display was left unchanged, and the handler leaves
            ' without touching DesPress or the timer.
            OFFOK = False
            Exit Sub


        ElseIf PREVPress Then
            ' Finalimage is the 1-based destination number, while dest_source is the 0-based index
            ' as two-digit text. For destination 1 these are 1 and "00".
            Finalimage = 1
            dest_source = "00"
            Preview_Channel_5688()
            Exit Sub

        ElseIf SAVEPress Then
            Finalimage = 1
            dest_source = "00"
            ' Saving uses the same pair of values as preview and only differs in the routine it
            ' calls.
            Save_in_Channel_5688()
            Exit Sub

        ElseIf Not PreviewOK And Not OFFOK Then

            ' Normal selection is reached only when preview and OFF are both inactive. With ALL
            ' active, a destination press instead runs Recovery_Before_ALL_LEDs_5688LCM.
            If Not ALLPress Then

                If DesPress(0) = False Then
                    ' A first press selects destination 1 and a second press deselects it, so
                    ' DesPress(0) and the key image always change together.
                    DesPress(0) = True
                    b5688LCM_btnD1.Image = My.Resources.b5688LCM_KEY_BLUE
                    ' Setting Enabled to False and then True restarts the WinForms timer's
                    ' interval, so each new selection gets a full interval before the timer ticks.
                    b5688_tmrLED.Enabled = False
                    b5688_tmrLED.Enabled = True

                Else
                    DesPress(0) = False
                    b5688LCM_btnD1.Image = My.Resources.b5688LCM_KEY_WHITE
                    ' The timer is stopped only once all eight destinations are deselected.
                    ' Deselecting one of several keeps it running.
                    If DesPress(0) = False And DesPress(1) = False And DesPress(2) = False And DesPress(3) = False And DesPress(4) = False And DesPress(5) = False And DesPress(6) = False And DesPress(7) = False Then
                        b5688_tmrLED.Enabled = False
                    End If
                End If

            Else

                Recovery_Before_ALL_LEDs_5688LCM()
            End If

        End If

        ' This is reached when no earlier branch exited, that is, outside EDID, OFF, preview-key
        ' and save modes. With PreviewOK set, the toggle above was skipped, so here the key is
        ' always selected, never toggled off.
        If PreviewOK Then       ' PreviewOK = True
            ' Other keys are whitened but their DesPress flags are not cleared; only this
            ' destination's flag is set below.
            Source_Dest_Butoons_Butoons_OFF_5688()
            b5688LCM_btnD1.Image = My.Resources.b5688LCM_KEY_BLUE
            DesPress(0) = True
        End If

    End Sub

    Private Sub b5688LCM_btnD2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnD2.Click

        If PowerStaus = "OFF" Or Me.LOCKon Then Exit Sub

        If Me.EDIDPress Then 'EDID learning press
            Source_Dest_Butoons_Butoons_OFF_5688()
            For i = 0 To 7

                Me.EDID_Learning_S_Press(i) = False
            Next
            ' Destination 2 records "02" for EDID learning. The rest of the sequence matches
            ' destination 1.
            Me.EDID_Learning_D_Presss = "02"
            b5688LCM_btnD2.Image = My.Resources.b5688LCM_KEY_BLUE
            Application.DoEvents()


            ' The screen setup and the channel value "09" are the same as for destination 1. Only
            ' the learning destination text differs.
            Set_5688LCM_EDID09_Screen()
            Set5688EDID_CH = "09"
            b5688LCM_btnD2.Image = My.Resources.b5688LCM_KEY_WHITE
            Application.DoEvents()
            Exit Sub


        ElseIf OFFPress Then
            ' This is the OFF toggle for display DW11, using index 1 of both the current and saved
            ' LED arrays. A saved "0" leaves the display unchanged.
            If Not BeforeALL_CurrentLEDnumber(1) = "0" Then
                If CurrentLEDnumber(1) = "0" Then
                    CurrentLEDnumber(1) = BeforeALL_CurrentLEDnumber(1)
                    ' If the saved text is not numeric, Val returns 0, so the blank image would be
                    ' shown.
                    Dim index As Integer = Val(BeforeALL_CurrentLEDnumber(1))
                    b5688LCM_DW11.Image = b5688_ImageLED.Images(index)
                Else
                    CurrentLEDnumber(1) = "0"
                    b5688LCM_DW11.Image = b5688_ImageLED.Images(0)
                End If
            End If
            OFFOK = False
            Exit Sub


        ElseIf PREVPress Then
            ' For destination 2, Finalimage 2 is paired with dest_source "01", keeping the 1-based
            ' number and the 0-based index one apart.
            Finalimage = 2
            dest_source = "01"
            Preview_Channel_5688()
            Exit Sub

        ElseIf SAVEPress Then
            ' Saving uses the same pair of values before calling Save_in_Channel_5688.
            Finalimage = 2
            dest_source = "01"
            Save_in_Channel_5688()
            Exit Sub

        ElseIf Not PreviewOK And Not OFFOK Then

            If Not ALLPress Then

                ' This toggles DesPress(1). All_LEDs_On_5688 later paints DW11 for this index with
                ' the current Finalimage.
                If DesPress(1) = False Then
                    DesPress(1) = True
                    b5688LCM_btnD2.Image = My.Resources.b5688LCM_KEY_BLUE
                    b5688_tmrLED.Enabled = False
                    b5688_tmrLED.Enabled = True

                Else
                    DesPress(1) = False
                    b5688LCM_btnD2.Image = My.Resources.b5688LCM_KEY_WHITE
                    ' The all-eight check has to run after DesPress(1) is cleared, or the key just
                    ' released would still count as selected.
                    If DesPress(0) = False And DesPress(1) = False And DesPress(2) = False And DesPress(3) = False And DesPress(4) = False And DesPress(5) = False And DesPress(6) = False And DesPress(7) = False Then
                        b5688_tmrLED.Enabled = False
                    End If
                End If

            Else

                ' While ALL is active, pressing any of these destination keys runs the same
                ' recovery routine; the key's index is not passed to it.
                Recovery_Before_ALL_LEDs_5688LCM()
            End If

        End If

        ' In preview mode, destination 2 becomes the only highlighted key, and DesPress(1) is set
        ' whatever it was before.
        If PreviewOK Then       ' PreviewOK = True
            Source_Dest_Butoons_Butoons_OFF_5688()
            b5688LCM_btnD2.Image = My.Resources.b5688LCM_KEY_BLUE
            DesPress(1) = True
        End If

    End Sub

    Private Sub b5688LCM_btnD3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnD3.Click

        If PowerStaus = "OFF" Or Me.LOCKon Then Exit Sub

        If Me.EDIDPress Then 'EDID learning press
            Source_Dest_Butoons_Butoons_OFF_5688()
            For i = 0 To 7

                Me.EDID_Learning_S_Press(i) = False
            Next
            ' Destination 3 records "03" for EDID learning.
            Me.EDID_Learning_D_Presss = "03"
            b5688LCM_btnD3.Image = My.Resources.b5688LCM_KEY_BLUE
            Application.DoEvents()


            ' As in the other handlers, the screen is prepared before the channel is set to "09".
            Set_5688LCM_EDID09_Screen()
            Set5688EDID_CH = "09"
            b5688LCM_btnD3.Image = My.Resources.b5688LCM_KEY_WHITE
            Application.DoEvents()
            Exit Sub


        ElseIf OFFPress Then
            ' This is the OFF toggle for display DW13 at index 2. A restore reads the saved value,
            ' and a blank writes "0" and image 0.
            If Not BeforeALL_CurrentLEDnumber(2) = "0" Then
                If CurrentLEDnumber(2) = "0" Then
                    CurrentLEDnumber(2) = BeforeALL_CurrentLEDnumber(2)
                    Dim index As Integer = Val(BeforeALL_CurrentLEDnumber(2))
                    b5688LCM_DW13.Image = b5688_ImageLED.Images(index)
                Else
                    CurrentLEDnumber(2) = "0"
                    b5688LCM_DW13.Image = b5688_ImageLED.Images(0)
                End If
            End If
            ' OFF is handled once per press; clearing OFFOK lets the normal selection branch run
            ' on later presses.
            OFFOK = False
            Exit Sub


        ElseIf PREVPress Then
            ' For destination 3, Finalimage 3 is paired with dest_source "02".
            Finalimage = 3
            dest_source = "02"
            Preview_Channel_5688()
            Exit Sub

        ElseIf SAVEPress Then
            Finalimage = 3
            dest_source = "02"
            Save_in_Channel_5688()
            Exit Sub

        ElseIf Not PreviewOK And Not OFFOK Then

            If Not ALLPress Then

                ' This toggles DesPress(2), which maps to display DW13 in All_LEDs_On_5688.
                If DesPress(2) = False Then
                    DesPress(2) = True
                    b5688LCM_btnD3.Image = My.Resources.b5688LCM_KEY_BLUE
                    ' Restarting the timer here matches the other handlers, so the most recent
                    ' selection always resets the interval.
                    b5688_tmrLED.Enabled = False
                    b5688_tmrLED.Enabled = True

                Else
                    DesPress(2) = False
                    b5688LCM_btnD3.Image = My.Resources.b5688LCM_KEY_WHITE
                    If DesPress(0) = False And DesPress(1) = False And DesPress(2) = False And DesPress(3) = False And DesPress(4) = False And DesPress(5) = False And DesPress(6) = False And DesPress(7) = False Then
                        b5688_tmrLED.Enabled = False
                    End If
                End If

            Else

                ' While ALL is active, nothing is selected individually; the recovery routine runs
                ' instead.
                Recovery_Before_ALL_LEDs_5688LCM()
            End If

        End If

        ' Preview mode forces destination 3 on and leaves the other DesPress flags as they were.
        If PreviewOK Then       ' PreviewOK = True
            Source_Dest_Butoons_Butoons_OFF_5688()
            b5688LCM_btnD3.Image = My.Resources.b5688LCM_KEY_BLUE
            DesPress(2) = True
        End If

    End Sub

    Private Sub b5688LCM_btnD4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnD4.Click

        If PowerStaus = "OFF" Or Me.LOCKon Then Exit Sub

        If Me.EDIDPress Then 'EDID learning press
            Source_Dest_Butoons_Butoons_OFF_5688()
            For i = 0 To 7

                Me.EDID_Learning_S_Press(i) = False
            Next
            ' Destination 4 records "04" for EDID learning.
            Me.EDID_Learning_D_Presss = "04"
            b5688LCM_btnD4.Image = My.Resources.b5688LCM_KEY_BLUE
            Application.DoEvents()


            Set_5688LCM_EDID09_Screen()
            Set5688EDID_CH = "09"
            b5688LCM_btnD4.Image = My.Resources.b5688LCM_KEY_WHITE
            Application.DoEvents()
            ' Leaving here skips the PreviewOK block at the end, so EDID learning never changes
            ' DesPress.
            Exit Sub


        ElseIf OFFPress Then
            ' This is the OFF toggle for display DW15 at index 3. For example, with a saved "7"
            ' and a current "7", the display blanks to image 0.
            If Not BeforeALL_CurrentLEDnumber(3) = "0" Then
                If CurrentLEDnumber(3) = "0" Then
                    CurrentLEDnumber(3) = BeforeALL_CurrentLEDnumber(3)
                    Dim index As Integer = Val(BeforeALL_CurrentLEDnumber(3))
                    b5688LCM_DW15.Image = b5688_ImageLED.Images(index)
                Else
                    CurrentLEDnumber(3) = "0"
                    b5688LCM_DW15.Image = b5688_ImageLED.Images(0)
                End If
            End If
            OFFOK = False
            Exit Sub


        ElseIf PREVPress Then
            ' For destination 4, Finalimage 4 is paired with dest_source "03".
            Finalimage = 4
            dest_source = "03"
            Preview_Channel_5688()
            Exit Sub

        ElseIf SAVEPress Then
            Finalimage = 4
            dest_source = "03"
            Save_in_Channel_5688()
            Exit Sub

        ElseIf Not PreviewOK And Not OFFOK Then

            If Not ALLPress Then


                ' This toggles DesPress(3), which maps to display DW15 in All_LEDs_On_5688.
                If DesPress(3) = False Then
                    DesPress(3) = True
                    b5688LCM_btnD4.Image = My.Resources.b5688LCM_KEY_BLUE
                    b5688_tmrLED.Enabled = False
                    b5688_tmrLED.Enabled = True

                Else
                    DesPress(3) = False
                    b5688LCM_btnD4.Image = My.Resources.b5688LCM_KEY_WHITE
                    ' The timer stops only when indices 0 through 7 are all False, which covers
                    ' every destination and not just the six handled here.
                    If DesPress(0) = False And DesPress(1) = False And DesPress(2) = False And DesPress(3) = False And DesPress(4) = False And DesPress(5) = False And DesPress(6) = False And DesPress(7) = False Then
                        b5688_tmrLED.Enabled = False
                    End If
                End If

            Else

                ' This runs instead of selecting a key while ALL is active.
                Recovery_Before_ALL_LEDs_5688LCM()
            End If

        End If

        ' In preview mode, destination 4 is forced on and every other source and destination key
        ' is whitened.
        If PreviewOK Then       ' PreviewOK = True
            Source_Dest_Butoons_Butoons_OFF_5688()
            b5688LCM_btnD4.Image = My.Resources.b5688LCM_KEY_BLUE
            DesPress(3) = True
        End If

    End Sub

    Private Sub b5688LCM_btnD5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnD5.Click

        If PowerStaus = "OFF" Or Me.LOCKon Then Exit Sub


        If Me.EDIDPress Then 'EDID learning press
            Source_Dest_Butoons_Butoons_OFF_5688()
            For i = 0 To 7

                Me.EDID_Learning_S_Press(i) = False
            Next
            ' Destination 5 records "05" for EDID learning.
            Me.EDID_Learning_D_Presss = "05"
            b5688LCM_btnD5.Image = My.Resources.b5688LCM_KEY_BLUE
            Application.DoEvents()


            ' Because DoEvents ran before this call, the key shows blue during the screen setup.
            Set_5688LCM_EDID09_Screen()
            Set5688EDID_CH = "09"
            b5688LCM_btnD5.Image = My.Resources.b5688LCM_KEY_WHITE
            Application.DoEvents()
            Exit Sub


        ElseIf OFFPress Then
            ' This is the OFF toggle for display DW17 at index 4, following the same saved and
            ' current rule as the other handlers.
            If Not BeforeALL_CurrentLEDnumber(4) = "0" Then
                If CurrentLEDnumber(4) = "0" Then
                    CurrentLEDnumber(4) = BeforeALL_CurrentLEDnumber(4)
                    Dim index As Integer = Val(BeforeALL_CurrentLEDnumber(4))
                    b5688LCM_DW17.Image = b5688_ImageLED.Images(index)
                Else
                    CurrentLEDnumber(4) = "0"
                    b5688LCM_DW17.Image = b5688_ImageLED.Images(0)
                End If
            End If
            OFFOK = False
            Exit Sub


        ElseIf PREVPress Then
            ' For destination 5, Finalimage 5 is paired with dest_source "04".
            Finalimage = 5
            dest_source = "04"
            Preview_Channel_5688()
            Exit Sub

        ElseIf SAVEPress Then
            Finalimage = 5
            dest_source = "04"
            Save_in_Channel_5688()
            Exit Sub

        ElseIf Not PreviewOK And Not OFFOK Then

            If Not ALLPress Then


                ' This toggles DesPress(4), which maps to display DW17 in All_LEDs_On_5688.
                If DesPress(4) = False Then
                    DesPress(4) = True
                    b5688LCM_btnD5.Image = My.Resources.b5688LCM_KEY_BLUE
                    b5688_tmrLED.Enabled = False
                    b5688_tmrLED.Enabled = True

                Else
                    DesPress(4) = False
                    b5688LCM_btnD5.Image = My.Resources.b5688LCM_KEY_WHITE
                    ' Only the deselect path checks whether any destination is still selected; the
                    ' select path always restarts the timer.
                    If DesPress(0) = False And DesPress(1) = False And DesPress(2) = False And DesPress(3) = False And DesPress(4) = False And DesPress(5) = False And DesPress(6) = False And DesPress(7) = False Then
                        b5688_tmrLED.Enabled = False
                    End If
                End If

            Else

                ' This runs while ALL is active, in place of selecting the key.
                Recovery_Before_ALL_LEDs_5688LCM()
            End If

        End If

        ' In preview mode, destination 5 is forced on.
        If PreviewOK Then       ' PreviewOK = True
            Source_Dest_Butoons_Butoons_OFF_5688()
            b5688LCM_btnD5.Image = My.Resources.b5688LCM_KEY_BLUE
            DesPress(4) = True
        End If

    End Sub

    Private Sub b5688LCM_btnD6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnD6.Click

        If PowerStaus = "OFF" Or Me.LOCKon Then Exit Sub

        If Me.EDIDPress Then 'EDID learning press
            Source_Dest_Butoons_Butoons_OFF_5688()
            For i = 0 To 7

                Me.EDID_Learning_S_Press(i) = False
            Next
            ' Destination 6 records "06" for EDID learning.
            Me.EDID_Learning_D_Presss = "06"
            b5688LCM_btnD6.Image = My.Resources.b5688LCM_KEY_BLUE
            Application.DoEvents()


            Set_5688LCM_EDID09_Screen()
            Set5688EDID_CH = "09"
            b5688LCM_btnD6.Image = My.Resources.b5688LCM_KEY_WHITE
            Application.DoEvents()
            Exit Sub


        ElseIf OFFPress Then
            ' This is the OFF toggle for display DW19 at index 5.
            If Not BeforeALL_CurrentLEDnumber(5) = "0" Then
                If CurrentLEDnumber(5) = "0" Then
                    CurrentLEDnumber(5) = BeforeALL_CurrentLEDnumber(5)
                    Dim index As Integer = Val(BeforeALL_CurrentLEDnumber(5))
                    b5688LCM_DW19.Image = b5688_ImageLED.Images(index)
                Else
                    CurrentLEDnumber(5) = "0"
                    b5688LCM_DW19.Image = b5688_ImageLED.Images(0)
                End If
            End If
            OFFOK = False
            Exit Sub


        ElseIf PREVPress Then
            ' For destination 6, Finalimage 6 is paired with dest_source "05".
            Finalimage = 6
            dest_source = "05"
            Preview_Channel_5688()
            Exit Sub

        ElseIf SAVEPress Then
            Finalimage = 6
            dest_source = "05"
            Save_in_Channel_5688()
            Exit Sub

        ElseIf Not PreviewOK And Not OFFOK Then

            If Not ALLPress Then


                ' This toggles DesPress(5), which maps to display DW19 in All_LEDs_On_5688.
                If DesPress(5) = False Then
                    DesPress(5) = True
                    b5688LCM_btnD6.Image = My.Resources.b5688LCM_KEY_BLUE
                    b5688_tmrLED.Enabled = False
                    b5688_tmrLED.Enabled = True

                Else
                    DesPress(5) = False
                    b5688LCM_btnD6.Image = My.Resources.b5688LCM_KEY_WHITE
                    ' The same all-eight check as the other handlers stops the timer once nothing
                    ' is selected.
                    If DesPress(0) = False And DesPress(1) = False And DesPress(2) = False And DesPress(3) = False And DesPress(4) = False And DesPress(5) = False And DesPress(6) = False And DesPress(7) = False Then
                        b5688_tmrLED.Enabled = False
                    End If
                End If

            Else

                ' This runs while ALL is active, in place of selecting the key.
                Recovery_Before_ALL_LEDs_5688LCM()
            End If

        End If

        ' In preview mode, destination 6 is forced on and DesPress(5) is set True.
        If PreviewOK Then       ' PreviewOK = True
            Source_Dest_Butoons_Butoons_OFF_5688()
            b5688LCM_btnD6.Image = My.Resources.b5688LCM_KEY_BLUE
            DesPress(5) = True
        End If

    End Sub

End Class
