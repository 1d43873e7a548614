' Handles clicks on destination keys 5 to 8 and source keys 1 to 8 of the 5688 panel. Each handler
' checks the mode flags held on the form in a fixed priority: power or lock, then EDID, then OFF
' (destination keys only), then PREV, then SAVE, and finally normal selection. In normal
' selection, destination keys toggle entries of the shared DesPress array and start or stop
' b5688_tmrLED. A source key clicked while that timer runs stops it and commits the selection
' through Destnation_out and the LED and button refresh helpers, so a route needs destination
' clicks first and a source click last. In PREV and SAVE mode the keys only record their number in
' Finalimage and a two-digit hex code in dest_source, then hand off to Preview_Channel_5688 or
' Save_in_Channel_5688.
Option Strict Off
Option Explicit On

Partial Public Class Panel_new
	Inherits System.Windows.Forms.Form
    
	
    ''' <summary>
    ''' Destination key 5. Its slot in the zero-based arrays DesPress, CurrentLEDnumber and
    ''' BeforeALL_CurrentLEDnumber is 4, and its LED picture is b5688_PicLED5; the handlers for keys
    ''' 6 to 8 repeat this body with slots 5 to 7.
    ''' </summary>
    Private Sub b5688_btnD5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b5688_btnD5.Click
        ' PowerStaus is compared as a string, so only the exact value "OFF" blocks the click;
        ' while LOCKon is set, no other mode flag is looked at.
        If PowerStaus = "OFF" Or LOCKon = True Then Exit Sub
        ' EDID mode outranks every other flag. The number LEDs are cleared and the earlier LED
        ' state restored before this key's LED is made visible, so the LED is shown after both
        ' helpers have run.
        If EDIDPress Then
            All_number_LED_Off_5688()
            Recovery_Before_ALL_LEDs_5688()
            b5688_PicLED5.Visible = True
            ' The key number is stored as a two-digit string. Source keys 1 and 2 later read this
            ' same field as the starting point when stepping through EDID settings.
            Set5688EDID_CH = "05"
            EDID_DEST1_SOURCE2 = 1
            Exit Sub
        End If
        ' OFF mode toggles this output's LED number between "0" and the value saved in
        ' BeforeALL_CurrentLEDnumber. When the saved value is "0", the click changes nothing but
        ' still clears OFFOK.
        If OFFPress = True Then
            If BeforeALL_CurrentLEDnumber(4) <> "0" Then
                If CurrentLEDnumber(4) = "0" Then
                    CurrentLEDnumber(4) = BeforeALL_CurrentLEDnumber(4)
                    ' Val reads the leading digits of the saved string and CInt turns them into an
                    ' ImageList index. For example, a saved "3" restores "3" and shows Images(3);
                    ' the next OFF click sets "0" and shows Images(0).
                    Dim current_number As Integer = CInt(Val(BeforeALL_CurrentLEDnumber(4)))
                    b5688_PicLED5.Image = b5688_ImageLED.Images(current_number)
                Else
                    CurrentLEDnumber(4) = "0"
                    b5688_PicLED5.Image = b5688_ImageLED.Images(0)
                End If
            End If
            ' Clearing OFFOK re-enables the normal selection block below on later clicks, since
            ' that block requires OFFOK to be False.
            OFFOK = False
            Exit Sub
        End If
        ' Finalimage gets the 1-based key number and dest_source a hex code that encodes both key
        ' kind and position: the shown destination keys 5 to 8 use "04" to "07", and source keys 1
        ' to 8 use "08" to "0F".
        If PREVPress = True Then
            Finalimage = 5
            dest_source = "04"
            Preview_Channel_5688()
            Exit Sub
        End If
        ' SAVE mode sets the same Finalimage and dest_source pair as PREV, so a key saves to the
        ' same code it previews.
        If SAVEPress = True Then
            Finalimage = 5
            dest_source = "04"
            Save_in_Channel_5688()
            Exit Sub
        End If
        ' Normal selection runs only when no preview is active and no OFF confirmation is pending.
        ' Outside ALL mode each click toggles DesPress(4), and selecting starts b5688_tmrLED if it
        ' is idle.
        If PreviewOK = False And OFFOK = False Then
            If ALLPress = False Then
                b5688_btnD5.Image = My.Resources.b5688_BTO_BL
                If DesPress(4) = False Then
                    DesPress(4) = True
                    If b5688_tmrLED.Enabled = False Then b5688_tmrLED.Enabled = True
                Else
                    DesPress(4) = False
                    b5688_PicLED5.Visible = True 'it luat
                    ' The timer stops only once all eight DesPress entries are False. For example,
                    ' with slots 2 and 4 selected, clearing slot 4 keeps it running; clearing slot
                    ' 2 afterwards turns it off.
                    If DesPress(0) = False And DesPress(1) = False And DesPress(2) = False And DesPress(3) = False And DesPress(4) = False And DesPress(5) = False And DesPress(6) = False And DesPress(7) = False Then b5688_tmrLED.Enabled = False
                End If
            Else
                ' In ALL mode the destination key does not toggle its selection; it only restores
                ' the LED state saved before ALL.
                Recovery_Before_ALL_LEDs_5688()
            End If
        End If
        ' A separate If rather than ElseIf, but PreviewOK cannot be both False and True, so only
        ' one of the two blocks runs per click. This preview path does not check whether any
        ' selection remains, so the timer keeps running until a source key stops it.
        If PreviewOK = True Then
            b5688_btnD5.Image = My.Resources.b5688_BTO_BL
            If DesPress(4) = False Then
                DesPress(4) = True
                If b5688_tmrLED.Enabled = False Then b5688_tmrLED.Enabled = True
            Else
                DesPress(4) = False
                b5688_PicLED5.Visible = True 'it luat
            End If
        End If
    End Sub

	''' <summary>
	''' Destination key 6, using array slot 5, b5688_PicLED6, EDID value "06" and dest_source "05".
	''' </summary>
	Private Sub b5688_btnD6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b5688_btnD6.Click
        If PowerStaus = "OFF" Or LOCKon = True Then Exit Sub
        If EDIDPress Then
            All_number_LED_Off_5688()
            Recovery_Before_ALL_LEDs_5688()
            b5688_PicLED6.Visible = True
            Set5688EDID_CH = "06"
            EDID_DEST1_SOURCE2 = 1
            Exit Sub
        End If
        If OFFPress = True Then
            ' Slot 5's saved value decides both the restored text and the ImageList index shown on
            ' b5688_PicLED6.
            If BeforeALL_CurrentLEDnumber(5) <> "0" Then
                If CurrentLEDnumber(5) = "0" Then
                    CurrentLEDnumber(5) = BeforeALL_CurrentLEDnumber(5)
                    Dim current_number As Integer = CInt(Val(BeforeALL_CurrentLEDnumber(5)))
                    b5688_PicLED6.Image = b5688_ImageLED.Images(current_number)
                Else
                    CurrentLEDnumber(5) = "0"
                    b5688_PicLED6.Image = b5688_ImageLED.Images(0)
                End If
            End If
            OFFOK = False
            Exit Sub
        End If
        If PREVPress = True Then
            Finalimage = 6
            dest_source = "05"
            Preview_Channel_5688()
            Exit Sub
        End If
        If SAVEPress = True Then
            Finalimage = 6
            dest_source = "05"
            Save_in_Channel_5688()
            Exit Sub
        End If
        ' Selecting key 6 here is what later lets a source click commit, because source keys act
        ' only while b5688_tmrLED is running.
        If PreviewOK = False And OFFOK = False Then
            If ALLPress = False Then
                b5688_btnD6.Image = My.Resources.b5688_BTO_BL
                If DesPress(5) = False Then
                    DesPress(5) = True
                    If b5688_tmrLED.Enabled = False Then b5688_tmrLED.Enabled = True
                Else
                    DesPress(5) = False
                    b5688_PicLED6.Visible = True 'it luat
                    ' Same all-eight check as key 5; it covers slots 0 to 3 as well, so selections
                    ' made on keys 1 to 4 also keep the timer alive.
                    If DesPress(0) = False And DesPress(1) = False And DesPress(2) = False And DesPress(3) = False And DesPress(4) = False And DesPress(5) = False And DesPress(6) = False And DesPress(7) = False Then b5688_tmrLED.Enabled = False
                End If
            Else
                Recovery_Before_ALL_LEDs_5688()
            End If
        End If
        If PreviewOK = True Then
            b5688_btnD6.Image = My.Resources.b5688_BTO_BL
            If DesPress(5) = False Then
                DesPress(5) = True
                If b5688_tmrLED.Enabled = False Then b5688_tmrLED.Enabled = True
            Else
                DesPress(5) = False
                b5688_PicLED6.Visible = True 'it luat
            End If
        End If
	End Sub
	
	''' <summary>
	''' Destination key 7, using array slot 6, b5688_PicLED7, EDID value "07" and dest_source "06".
	''' </summary>
	Private Sub b5688_btnD7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b5688_btnD7.Click
        If PowerStaus = "OFF" Or LOCKon = True Then Exit Sub
        If EDIDPress Then
            All_number_LED_Off_5688()
            Recovery_Before_ALL_LEDs_5688()
            b5688_PicLED7.Visible = True
            Set5688EDID_CH = "07"
            EDID_DEST1_SOURCE2 = 1
            Exit Sub
        End If
        If OFFPress = True Then
            ' The restore happens only if something was saved for slot 6; otherwise only OFFOK is
            ' cleared.
            If BeforeALL_CurrentLEDnumber(6) <> "0" Then
                If CurrentLEDnumber(6) = "0" Then
                    CurrentLEDnumber(6) = BeforeALL_CurrentLEDnumber(6)
                    Dim current_number As Integer = CInt(Val(BeforeALL_CurrentLEDnumber(6)))
                    b5688_PicLED7.Image = b5688_ImageLED.Images(current_number)
                Else
                    CurrentLEDnumber(6) = "0"
                    b5688_PicLED7.Image = b5688_ImageLED.Images(0)
                End If
            End If
            OFFOK = False
            Exit Sub
        End If
        If PREVPress = True Then
            Finalimage = 7
            dest_source = "06"
            Preview_Channel_5688()
            Exit Sub
        End If
        If SAVEPress = True Then
            Finalimage = 7
            dest_source = "06"
            Save_in_Channel_5688()
            Exit Sub
        End If
        If PreviewOK = False And OFFOK = False Then
            If ALLPress = False Then
                b5688_btnD7.Image = My.Resources.b5688_BTO_BL
                If DesPress(6) = False Then
                    DesPress(6) = True
                    If b5688_tmrLED.Enabled = False Then b5688_tmrLED.Enabled = True
                Else
                    DesPress(6) = False
                    b5688_PicLED7.Visible = True 'it luat
                    ' The timer is turned off only when this clearing leaves no destination
                    ' selected.
                    If DesPress(0) = False And DesPress(1) = False And DesPress(2) = False And DesPress(3) = False And DesPress(4) = False And DesPress(5) = False And DesPress(6) = False And DesPress(7) = False Then b5688_tmrLED.Enabled = False
                End If
            Else
                Recovery_Before_ALL_LEDs_5688()
            End If
        End If
        If PreviewOK = True Then
            b5688_btnD7.Image = My.Resources.b5688_BTO_BL
            If DesPress(6) = False Then
                DesPress(6) = True
                If b5688_tmrLED.Enabled = False Then b5688_tmrLED.Enabled = True
            Else
                DesPress(6) = False
                b5688_PicLED7.Visible = True 'it luat
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Destination key 8, the last of the eight DesPress slots (7), using EDID value "08" and
    ''' dest_source "07".
    ''' </summary>
    Private Sub b5688_btnD8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b5688_btnD8.Click
        If PowerStaus = "OFF" Or LOCKon = True Then Exit Sub
        If EDIDPress Then
            All_number_LED_Off_5688()
            Recovery_Before_ALL_LEDs_5688()
            b5688_PicLED8.Visible = True
            Set5688EDID_CH = "08"
            EDID_DEST1_SOURCE2 = 1
            Exit Sub
        End If
        If OFFPress = True Then
            ' As for the other destinations, the first OFF click after an ALL restores the saved
            ' number and the second clears it to "0".
            If BeforeALL_CurrentLEDnumber(7) <> "0" Then
                If CurrentLEDnumber(7) = "0" Then
                    CurrentLEDnumber(7) = BeforeALL_CurrentLEDnumber(7)
                    Dim current_number As Integer = CInt(Val(BeforeALL_CurrentLEDnumber(7)))
                    b5688_PicLED8.Image = b5688_ImageLED.Images(current_number)
                Else
                    CurrentLEDnumber(7) = "0"
                    b5688_PicLED8.Image = b5688_ImageLED.Images(0)
                End If
            End If
            OFFOK = False
            Exit Sub
        End If
        If PREVPress = True Then
            Finalimage = 8
            dest_source = "07"
            Preview_Channel_5688()
            Exit Sub
        End If
        If SAVEPress = True Then
            Finalimage = 8
            dest_source = "07"
            Save_in_Channel_5688()
            Exit Sub
        End If
        If PreviewOK = False And OFFOK = False Then
            If ALLPress = False Then
                b5688_btnD8.Image = My.Resources.b5688_BTO_BL
                If DesPress(7) = False Then
                    DesPress(7) = True
                    If b5688_tmrLED.Enabled = False Then b5688_tmrLED.Enabled = True
                Else
                    DesPress(7) = False
                    b5688_PicLED8.Visible = True 'it luat
                    ' When key 8 is the last selected destination, clearing it stops the timer.
                    If DesPress(0) = False And DesPress(1) = False And DesPress(2) = False And DesPress(3) = False And DesPress(4) = False And DesPress(5) = False And DesPress(6) = False And DesPress(7) = False Then b5688_tmrLED.Enabled = False
                End If
            Else
                Recovery_Before_ALL_LEDs_5688()
            End If
        End If
        If PreviewOK = True Then
            b5688_btnD8.Image = My.Resources.b5688_BTO_BL
            If DesPress(7) = False Then
                DesPress(7) = True
                If b5688_tmrLED.Enabled = False Then b5688_tmrLED.Enabled = True
            Else
                DesPress(7) = False
                b5688_PicLED8.Visible = True 'it luat
            End If
        End If
    End Sub
    
	''' <summary>
	''' Source key 1. Unlike the destination keys it has no OFF branch, and in EDID mode it steps
	''' Set5688EDID_CH backwards through twelve settings instead of selecting a channel.
	''' </summary>
	Private Sub b5688_btnS1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b5688_btnS1.Click
        If PowerStaus = "OFF" Or LOCKon = True Then Exit Sub
        If EDIDPress = True Then
            ' Each case calls the screen routine for the previous setting and stores that
            ' setting's code, wrapping "01" round to "0C". For example, "05" calls
            ' Set_5688_EDID4_1080P_71_Screen and leaves "04".
            Select Case Set5688EDID_CH
                Case "01" '12
                    Set_5688_EDID12_EtL_Screen()
                    Set5688EDID_CH = "0C"
                    Exit Sub
                Case "02" '1
                    Set_5688_EDID1_Auto_Screen()
                    Set5688EDID_CH = "01"
                    Exit Sub
                Case "03" '2
                    Set_5688_EDID2_1080P_2c_Screen()
                    Set5688EDID_CH = "02"
                    Exit Sub
                Case "04" '3
                    Set_5688_EDID3_1080P_51_Screen()
                    Set5688EDID_CH = "03"
                    Exit Sub
                Case "05" '4
                    Set_5688_EDID4_1080P_71_Screen()
                    Set5688EDID_CH = "04"
                    Exit Sub
                Case "06" '5
                    Set_5688_EDID5_10801080I_2c_Screen()
                    Set5688EDID_CH = "05"
                    Exit Sub
                Case "07" '6
                    Set_5688_EDID6_720P_2c_Screen()
                    Set5688EDID_CH = "06"
                    Exit Sub
                Case "08" '7
                    Set_5688_EDID7_1920x1200_Screen()
                    Set5688EDID_CH = "07"
                    Exit Sub
                Case "09" '8
                    Set_5688_EDID8_1920x1080_Screen()
                    Set5688EDID_CH = "08"
                    Exit Sub
                Case "0A" '9
                    Set_5688_EDID9_1280x1024_Screen()
                    Set5688EDID_CH = "09"
                    Exit Sub
                Case "0B" '10
                    Set_5688_EDID10_1280x800_Screen()
                    Set5688EDID_CH = "0A"
                    Exit Sub
                Case "0C" '11
                    Set_5688_EDID11_1024x768_Screen()
                    Set5688EDID_CH = "0B"
                    Exit Sub
            End Select
            ' Reached only when no case matched, so a value outside "01" to "0C" makes the click
            ' do nothing while EDID mode is on.
            Exit Sub
        End If
        ' Source codes follow after the destination codes, so source 1 sends "08" with Finalimage
        ' 1.
        If PREVPress = True Then
            Finalimage = 1
            dest_source = "08"
            Preview_Channel_5688()
            Exit Sub
        End If
        If SAVEPress = True Then
            Finalimage = 1
            dest_source = "08"
            Save_in_Channel_5688()
            Exit Sub
        End If
        ' Outside ALL mode the source click commits only while b5688_tmrLED is running, which the
        ' destination keys start when one is selected. Otherwise only the button image changes.
        If PreviewOK = False And OFFOK = False Then
            If ALLPress = False Then
                b5688_btnS1.Image = My.Resources.b5688_BTO_BL
                If b5688_tmrLED.Enabled = True Then
                    ' The timer is stopped and Finalimage set before Destnation_out and the
                    ' refresh helpers run, so the shared field already holds this source's number
                    ' when they are called.
                    b5688_tmrLED.Enabled = False
                    Finalimage = 1
                    Destnation_out()
                    All_LEDs_On_5688()
                    All_Source_Dest_Butoons_OFF_5688()
                End If
            Else
                ' In ALL mode no timer check is made: the source number is recorded and
                ' one_of_All_LEDs_On_5688 is called at once.
                Finalimage = 1
                b5688_btnS1.Image = My.Resources.b5688_BTO_BL
                one_of_All_LEDs_On_5688()
            End If
        End If
        ' The preview commit mirrors the normal one but skips Destnation_out, and it resets the
        ' PREV key image to b5688_7KEY_BL.
        If PreviewOK = True Then
            b5688_btnS1.Image = My.Resources.b5688_BTO_BL
            If b5688_tmrLED.Enabled = True Then
                b5688_tmrLED.Enabled = False
                Finalimage = 1
                All_LEDs_On_5688()
                All_Source_Dest_Butoons_OFF_5688()
                b5688_btnPREV.Image = My.Resources.b5688_7KEY_BL
            End If
        End If
	End Sub
	
	''' <summary>
	''' Source key 2, with Finalimage 2 and dest_source "09". In EDID mode it steps forward instead
	''' of backward.
	''' </summary>
	Private Sub b5688_btnS2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b5688_btnS2.Click
        If PowerStaus = "OFF" Or LOCKon = True Then Exit Sub
        If EDIDPress = True Then
            ' Forward cycle with wrap-around, where "0C" returns to "01" through
            ' Set_5688_EDID1_Auto_Screen. For example, "07" calls Set_5688_EDID8_1920x1080_Screen
            ' and stores "08", so keys 1 and 2 act as previous and next over the same twelve
            ' codes.
            Select Case Set5688EDID_CH
                Case "01" '2
                    Set_5688_EDID2_1080P_2c_Screen()
                    Set5688EDID_CH = "02"
                    Exit Sub
                Case "02" '3
                    Set_5688_EDID3_1080P_51_Screen()
                    Set5688EDID_CH = "03"
                    Exit Sub
                Case "03" '4
                    Set_5688_EDID4_1080P_71_Screen()
                    Set5688EDID_CH = "04"
                    Exit Sub
                Case "04" '5
                    Set_5688_EDID5_10801080I_2c_Screen()
                    Set5688EDID_CH = "05"
                    Exit Sub
                Case "05" '6
                    Set_5688_EDID6_720P_2c_Screen()
                    Set5688EDID_CH = "06"
                    Exit Sub
                Case "06" '7
                    Set_5688_EDID7_1920x1200_Screen()
                    Set5688EDID_CH = "07"
                    Exit Sub
                Case "07" '8
                    Set_5688_EDID8_1920x1080_Screen()
                    Set5688EDID_CH = "08"
                    Exit Sub
                Case "08" '9
                    Set_5688_EDID9_1280x1024_Screen()
                    Set5688EDID_CH = "09"
                    Exit Sub
                Case "09" '10
                    Set_5688_EDID10_1280x800_Screen()
                    Set5688EDID_CH = "0A"
                    Exit Sub
                Case "0A" '11
                    Set_5688_EDID11_1024x768_Screen()
                    Set5688EDID_CH = "0B"
                    Exit Sub
                Case "0B" '12
                    Set_5688_EDID12_EtL_Screen()
                    Set5688EDID_CH = "0C"
                    Exit Sub
                Case "0C" '1
                    Set_5688_EDID1_Auto_Screen()
                    Set5688EDID_CH = "01"
                    Exit Sub
            End Select
            ' Unmatched codes are ignored here as in source key 1.
            Exit Sub
        End If
        If PREVPress = True Then
            Finalimage = 2
            dest_source = "09"
            Preview_Channel_5688()
            Exit Sub
        End If
        If SAVEPress = True Then
            Finalimage = 2
            dest_source = "09"
            Save_in_Channel_5688()
            Exit Sub
        End If
        If PreviewOK = False And OFFOK = False Then
            If ALLPress = False Then
                b5688_btnS2.Image = My.Resources.b5688_BTO_BL
                ' Committing needs at least one running selection; a second source click after a
                ' commit finds the timer stopped and only repaints the button.
                If b5688_tmrLED.Enabled = True Then
                    b5688_tmrLED.Enabled = False
                    Finalimage = 2
                    Destnation_out()
                    All_LEDs_On_5688()
                    All_Source_Dest_Butoons_OFF_5688()
                End If
            Else
                Finalimage = 2
                b5688_btnS2.Image = My.Resources.b5688_BTO_BL
                one_of_All_LEDs_On_5688()
            End If
        End If
        If PreviewOK = True Then
            b5688_btnS2.Image = My.Resources.b5688_BTO_BL
            If b5688_tmrLED.Enabled = True Then
                b5688_tmrLED.Enabled = False
                Finalimage = 2
                All_LEDs_On_5688()
                All_Source_Dest_Butoons_OFF_5688()
                b5688_btnPREV.Image = My.Resources.b5688_7KEY_BL
            End If
        End If
	End Sub
	
	''' <summary>
	''' Source key 3, with Finalimage 3 and dest_source "0A". From this key on, EDID mode makes the
	''' source keys ignore the click entirely.
	''' </summary>
	Private Sub b5688_btnS3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b5688_btnS3.Click
        If PowerStaus = "OFF" Or LOCKon = True Then Exit Sub
        If EDIDPress = True Then Exit Sub
        If PREVPress = True Then
            Finalimage = 3
            dest_source = "0A"
            Preview_Channel_5688()
            Exit Sub
        End If
        If SAVEPress = True Then
            Finalimage = 3
            dest_source = "0A"
            Save_in_Channel_5688()
            Exit Sub
        End If
        ' Same normal, ALL and preview handling as source key 1; only the key number and button
        ' differ.
        If PreviewOK = False And OFFOK = False Then
            If ALLPress = False Then
                b5688_btnS3.Image = My.Resources.b5688_BTO_BL
                If b5688_tmrLED.Enabled = True Then
                    b5688_tmrLED.Enabled = False
                    Finalimage = 3
                    Destnation_out()
                    All_LEDs_On_5688()
                    All_Source_Dest_Butoons_OFF_5688()
                End If
            Else
                Finalimage = 3
                b5688_btnS3.Image = My.Resources.b5688_BTO_BL
                one_of_All_LEDs_On_5688()
            End If
        End If
        If PreviewOK = True Then
            b5688_btnS3.Image = My.Resources.b5688_BTO_BL
            If b5688_tmrLED.Enabled = True Then
                b5688_tmrLED.Enabled = False
                Finalimage = 3
                All_LEDs_On_5688()
                All_Source_Dest_Butoons_OFF_5688()
                b5688_btnPREV.Image = My.Resources.b5688_7KEY_BL
            End If
        End If
	End Sub
	
	''' <summary>
	''' Source key 4, with Finalimage 4 and dest_source "0B".
	''' </summary>
	Private Sub b5688_btnS4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b5688_btnS4.Click
        If PowerStaus = "OFF" Or LOCKon = True Then Exit Sub
        If EDIDPress = True Then Exit Sub
        If PREVPress = True Then
            Finalimage = 4
            dest_source = "0B"
            Preview_Channel_5688()
            Exit Sub
        End If
        If SAVEPress = True Then
            Finalimage = 4
            dest_source = "0B"
            Save_in_Channel_5688()
            Exit Sub
        End If
        If PreviewOK = False And OFFOK = False Then
            If ALLPress = False Then
                b5688_btnS4.Image = My.Resources.b5688_BTO_BL
                ' Finalimage is set only inside this branch, so a click with the timer stopped
                ' leaves the previous value in place.
                If b5688_tmrLED.Enabled = True Then
                    b5688_tmrLED.Enabled = False
                    Finalimage = 4
                    Destnation_out()
                    All_LEDs_On_5688()
                    All_Source_Dest_Butoons_OFF_5688()
                End If
            Else
                Finalimage = 4
                b5688_btnS4.Image = My.Resources.b5688_BTO_BL
                one_of_All_LEDs_On_5688()
            End If
        End If
        If PreviewOK = True Then
            b5688_btnS4.Image = My.Resources.b5688_BTO_BL
            If b5688_tmrLED.Enabled = True Then
                b5688_tmrLED.Enabled = False
                Finalimage = 4
                All_LEDs_On_5688()
                All_Source_Dest_Butoons_OFF_5688()
                b5688_btnPREV.Image = My.Resources.b5688_7KEY_BL
            End If
        End If
	End Sub
	
	''' <summary>
	''' Source key 5, with Finalimage 5 and dest_source "0C". Finalimage alone cannot tell it from
	''' destination key 5, which also sets 5; only dest_source differs ("0C" against "04").
	''' </summary>
	Private Sub b5688_btnS5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b5688_btnS5.Click
        If PowerStaus = "OFF" Or LOCKon = True Then Exit Sub
        If EDIDPress = True Then Exit Sub
        If PREVPress = True Then
            Finalimage = 5
            dest_source = "0C"
            Preview_Channel_5688()
            Exit Sub
        End If
        If SAVEPress = True Then
            Finalimage = 5
            dest_source = "0C"
            Save_in_Channel_5688()
            Exit Sub
        End If
        If PreviewOK = False And OFFOK = False Then
            If ALLPress = False Then
                b5688_btnS5.Image = My.Resources.b5688_BTO_BL
                If b5688_tmrLED.Enabled = True Then
                    b5688_tmrLED.Enabled = False
                    Finalimage = 5
                    Destnation_out()
                    All_LEDs_On_5688()
                    All_Source_Dest_Butoons_OFF_5688()
                End If
            Else
                Finalimage = 5
                b5688_btnS5.Image = My.Resources.b5688_BTO_BL
                one_of_All_LEDs_On_5688()
            End If
        End If
        If PreviewOK = True Then
            b5688_btnS5.Image = My.Resources.b5688_BTO_BL
            If b5688_tmrLED.Enabled = True Then
                b5688_tmrLED.Enabled = False
                Finalimage = 5
                All_LEDs_On_5688()
                All_Source_Dest_Butoons_OFF_5688()
                b5688_btnPREV.Image = My.Resources.b5688_7KEY_BL
            End If
        End If
	End Sub
	
    ''' <summary>
    ''' Source key 6, with Finalimage 6 and dest_source "0D".
    ''' </summary>
    Private Sub b5688_btnS6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b5688_btnS6.Click
        If PowerStaus = "OFF" Or LOCKon = True Then Exit Sub
        If EDIDPress = True Then Exit Sub

        If PREVPress = True Then
            Finalimage = 6
            dest_source = "0D"
            Preview_Channel_5688()
            Exit Sub
        End If
        If SAVEPress = True Then
            Finalimage = 6
            dest_source = "0D"
            Save_in_Channel_5688()
            Exit Sub
        End If
        ' As with the other sources, OFFOK still being True blocks the commit until a destination
        ' OFF click clears it.
        If PreviewOK = False And OFFOK = False Then
            If ALLPress = False Then
                b5688_btnS6.Image = My.Resources.b5688_BTO_BL
                If b5688_tmrLED.Enabled = True Then
                    b5688_tmrLED.Enabled = False
                    Finalimage = 6
                    Destnation_out()
                    All_LEDs_On_5688()
                    All_Source_Dest_Butoons_OFF_5688()
                End If
            Else
                Finalimage = 6
                b5688_btnS6.Image = My.Resources.b5688_BTO_BL
                one_of_All_LEDs_On_5688()
            End If
        End If
        If PreviewOK = True Then
            b5688_btnS6.Image = My.Resources.b5688_BTO_BL
            If b5688_tmrLED.Enabled = True Then
                b5688_tmrLED.Enabled = False
                Finalimage = 6
                All_LEDs_On_5688()
                All_Source_Dest_Butoons_OFF_5688()
                b5688_btnPREV.Image = My.Resources.b5688_7KEY_BL
            End If
        End If
    End Sub

    ''' <summary>
    ''' Source key 7, with Finalimage 7 and dest_source "0E".
    ''' </summary>
    Private Sub b5688_btnS7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b5688_btnS7.Click
        If PowerStaus = "OFF" Or LOCKon = True Then Exit Sub
        If EDIDPress = True Then Exit Sub

        If PREVPress = True Then
            Finalimage = 7
            dest_source = "0E"
            Preview_Channel_5688()
            Exit Sub
        End If
        If SAVEPress = True Then
            Finalimage = 7
            dest_source = "0E"
            Save_in_Channel_5688()
            Exit Sub
        End If
        ' Normal commit for source 7; the order timer stop, then Finalimage, then Destnation_out,
        ' then the LED and button helpers, matches the other sources.
        If PreviewOK = False And OFFOK = False Then
            If ALLPress = False Then
                b5688_btnS7.Image = My.Resources.b5688_BTO_BL
                If b5688_tmrLED.Enabled = True Then
                    b5688_tmrLED.Enabled = False
                    Finalimage = 7
                    Destnation_out()
                    All_LEDs_On_5688()
                    All_Source_Dest_Butoons_OFF_5688()
                End If
            Else
                Finalimage = 7
                b5688_btnS7.Image = My.Resources.b5688_BTO_BL
                one_of_All_LEDs_On_5688()
            End If
        End If
        If PreviewOK = True Then
            b5688_btnS7.Image = My.Resources.b5688_BTO_BL
            If b5688_tmrLED.Enabled = True Then
                b5688_tmrLED.Enabled = False
                Finalimage = 7
                All_LEDs_On_5688()
                All_Source_Dest_Butoons_OFF_5688()
                b5688_btnPREV.Image = My.Resources.b5688_7KEY_BL
            End If
        End If
    End Sub

    ''' <summary>
    ''' Source key 8, which has the last code in the source range, "0F".
    ''' </summary>
    Private Sub b5688_btnS8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b5688_btnS8.Click
        If PowerStaus = "OFF" Or LOCKon = True Then Exit Sub
        If EDIDPress = True Then Exit Sub

        If PREVPress = True Then
            Finalimage = 8
            dest_source = "0F"
            Preview_Channel_5688()
            Exit Sub
        End If
        If SAVEPress = True Then
            Finalimage = 8
            dest_source = "0F"
            Save_in_Channel_5688()
            Exit Sub
        End If
        If PreviewOK = False And OFFOK = False Then
            If ALLPress = False Then
                b5688_btnS8.Image = My.Resources.b5688_BTO_BL
                If b5688_tmrLED.Enabled = True Then
                    b5688_tmrLED.Enabled = False
                    Finalimage = 8
                    Destnation_out()
                    All_LEDs_On_5688()
                    All_Source_Dest_Butoons_OFF_5688()
                End If
            Else
                Finalimage = 8
                b5688_btnS8.Image = My.Resources.b5688_BTO_BL
                one_of_All_LEDs_On_5688()
            End If
        End If
        If PreviewOK = True Then
            b5688_btnS8.Image = My.Resources.b5688_BTO_BL
            ' As for every source key, a preview click with the timer stopped only repaints this
            ' button and leaves the PREV key image unchanged.
            If b5688_tmrLED.Enabled = True Then
                b5688_tmrLED.Enabled = False
                Finalimage = 8
                All_LEDs_On_5688()
                All_Source_Dest_Butoons_OFF_5688()
                b5688_btnPREV.Image = My.Resources.b5688_7KEY_BL
            End If
        End If
    End Sub


End Class
