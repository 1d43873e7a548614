' Handles clicks on destination keys 7 and 8, the shared selection timer and source keys 1 to 8 of
' the 5688 LCM panel, turning each press into one of several modes chosen by form-wide flags. Each
' handler first ignores the press while PowerStaus is "OFF" or LOCKon is set. It then tests
' EDIDPress, OFFPress (destinations only), PREVPress and SAVEPress in that order, and the first
' match ends the handler. Otherwise a destination press marks DesPress and restarts b5688_tmrLED
' as a selection window. A source press made while that timer runs routes through Destnation_out
' and resets the keys, and a timer tick clears the selection. Finalimage carries the 1-based key
' number and dest_source a two-character code to the preview and save routines.
Partial Public Class Panel_LCM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Destination key 7 maps to index 6 of DesPress, CurrentLEDnumber and
    ''' BeforeALL_CurrentLEDnumber, to LED picture b5688LCM_DW21, to learning target "07" and to
    ''' preview/save code "06".
    ''' </summary>
    Private Sub b5688LCM_btnD7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnD7.Click
        If PowerStaus = "OFF" Or LOCKon Then
            Exit Sub
        End If

        ' In EDID mode this key chooses the learning destination. All eight source learning flags
        ' are cleared first so a later source press starts fresh. The channel screen is then
        ' forced to the "09" view, the only channel at which source keys record a learning source.
        If EDIDPress = True Then
            Call Source_Dest_Butoons_Butoons_OFF_5688()

            For i = 0 To 7
                EDID_Learning_S_Press(i) = False
            Next

            EDID_Learning_D_Presss = "07"
            b5688LCM_btnD7.Image = My.Resources.b5688LCM_KEY_BLUE

            ' DoEvents lets the blue key image paint before the screen change runs, so the press
            ' is visible; the key turns white again once the screen is set.
            Application.DoEvents()
            Call Set_5688LCM_EDID09_Screen()
            Set5688EDID_CH = "09"
            b5688LCM_btnD7.Image = My.Resources.b5688LCM_KEY_WHITE
            Application.DoEvents()
            Exit Sub
        End If

        ' OFF mode toggles this output's LED between dark ("0") and the number saved in
        ' BeforeALL_CurrentLEDnumber; when the saved number is "0", nothing changes. Example: with
        ' saved "3" and current "0", current becomes "3" and image 3 of b5688_ImageLED is shown;
        ' the next press sets "0" and image 0.
        If OFFPress Then

            If BeforeALL_CurrentLEDnumber(6) = "0" Then

            Else
                If CurrentLEDnumber(6) = "0" Then
                    CurrentLEDnumber(6) = BeforeALL_CurrentLEDnumber(6)
                    ' Val turns the saved text into the ImageList index, so a stored LED number
                    ' must be a valid index into b5688_ImageLED.
                    Dim y As Integer = Val(BeforeALL_CurrentLEDnumber(6))
                    b5688LCM_DW21.Image = b5688_ImageLED.Images(y)
                Else
                    CurrentLEDnumber(6) = "0"
                    b5688LCM_DW21.Image = b5688_ImageLED.Images(0)
                End If
            End If
            ' OFFOK is cleared on every OFF-mode press, including one where the saved number was
            ' "0" and nothing toggled.
            OFFOK = False
            Exit Sub

        End If

        ' Preview and save read the 1-based key number from Finalimage and the code from
        ' dest_source. Destination n uses code n-1, so key 7 sends "06".
        If PREVPress Then
            Finalimage = 7
            dest_source = "06"
            Call Preview_Channel_5688()
            Exit Sub
        End If

        If SAVEPress Then
            Finalimage = 7
            dest_source = "06"
            Call Save_in_Channel_5688()
            Exit Sub
        End If

        ' Normal selection runs only outside the preview and OFF states. Without ALL, the key
        ' toggles its own DesPress flag; with ALL active, the LED state saved before ALL is
        ' restored instead.
        If PreviewOK = False And OFFOK = False Then
            If ALLPress = False Then

                If DesPress(6) = False Then
                    DesPress(6) = True
                    b5688LCM_btnD7.Image = My.Resources.b5688LCM_KEY_BLUE
                    ' Turning the timer off and then on restarts its interval. Each new
                    ' destination press therefore extends the window in which a source key can
                    ' complete the route before the tick clears the selection.
                    b5688_tmrLED.Enabled = False
                    b5688_tmrLED.Enabled = True
                Else
                    DesPress(6) = False
                    b5688LCM_btnD7.Image = My.Resources.b5688LCM_KEY_WHITE
                    ' The timer is stopped only when this was the last marked destination, which
                    ' ends the selection window at once rather than waiting for the tick.
                    If DesPress(0) = False And DesPress(1) = False And DesPress(2) = False And DesPress(3) = False And DesPress(4) = False And DesPress(5) = False And DesPress(6) = False And DesPress(7) = False Then
                        b5688_tmrLED.Enabled = False
                    End If
                End If

            Else
                Call Recovery_Before_ALL_LEDs_5688LCM()
            End If

        End If

        ' In preview state the shared reset runs first and this key is marked after it, so the
        ' reset does not undo this key's blue image or its DesPress flag.
        If PreviewOK = True Then
            Call Source_Dest_Butoons_Butoons_OFF_5688()
            b5688LCM_btnD7.Image = My.Resources.b5688LCM_KEY_BLUE
            DesPress(6) = True
        End If

    End Sub

    ''' <summary>
    ''' Same flow as destination key 7, shifted to index 7, LED picture b5688LCM_DW23, learning
    ''' target "08" and preview/save code "07".
    ''' </summary>
    Private Sub b5688LCM_btnD8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnD8.Click
        If PowerStaus = "OFF" Or LOCKon Then
            Exit Sub
        End If
        If EDIDPress = True Then
            Call Source_Dest_Butoons_Butoons_OFF_5688()

            For i = 0 To 7
                EDID_Learning_S_Press(i) = False
            Next
            EDID_Learning_D_Presss = "08"
            b5688LCM_btnD8.Image = My.Resources.b5688LCM_KEY_BLUE

            Application.DoEvents()
            Call Set_5688LCM_EDID09_Screen()
            Set5688EDID_CH = "09"
            b5688LCM_btnD8.Image = My.Resources.b5688LCM_KEY_WHITE
            Application.DoEvents()
            Exit Sub
        End If
        ' The remembered value stays in BeforeALL_CurrentLEDnumber(7), so darkening the LED does
        ' not lose it and the next OFF-mode press brings it back.
        If OFFPress Then

            If BeforeALL_CurrentLEDnumber(7) = "0" Then

            Else
                If CurrentLEDnumber(7) = "0" Then
                    CurrentLEDnumber(7) = BeforeALL_CurrentLEDnumber(7)
                    Dim y As Integer = Val(BeforeALL_CurrentLEDnumber(7))
                    b5688LCM_DW23.Image = b5688_ImageLED.Images(y)
                Else
                    CurrentLEDnumber(7) = "0"
                    b5688LCM_DW23.Image = b5688_ImageLED.Images(0)
                End If
            End If
            OFFOK = False
            Exit Sub

        End If

        If PREVPress Then
            Finalimage = 8

            dest_source = "07"
            Call Preview_Channel_5688()
            Exit Sub
        End If

        If SAVEPress Then
            Finalimage = 8

            dest_source = "07"
            Call Save_in_Channel_5688()
            Exit Sub
        End If

        ' The all-eight test below lists every index, so the timer stops only when no destination
        ' at all remains marked.
        If PreviewOK = False And OFFOK = False Then
            If ALLPress = False Then
                If DesPress(7) = False Then
                    DesPress(7) = True
                    b5688LCM_btnD8.Image = My.Resources.b5688LCM_KEY_BLUE
                    b5688_tmrLED.Enabled = False
                    b5688_tmrLED.Enabled = True
                Else
                    DesPress(7) = False
                    b5688LCM_btnD8.Image = My.Resources.b5688LCM_KEY_WHITE
                    If DesPress(0) = False And DesPress(1) = False And DesPress(2) = False And DesPress(3) = False And DesPress(4) = False And DesPress(5) = False And DesPress(6) = False And DesPress(7) = False Then
                        b5688_tmrLED.Enabled = False
                    End If
                End If

            Else
                Call Recovery_Before_ALL_LEDs_5688LCM()
            End If

        End If

        If PreviewOK = True Then
            Call Source_Dest_Butoons_Butoons_OFF_5688()
            b5688LCM_btnD8.Image = My.Resources.b5688LCM_KEY_BLUE
            DesPress(7) = True
        End If

    End Sub

    ''' <summary>
    ''' Runs when the selection window expires before any source key is pressed. It clears all eight
    ''' DesPress flags, turns every destination key white and then disables the timer, so each
    ''' window fires at most one tick.
    ''' </summary>
    Private Sub b5688_tmrLED_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688_tmrLED.Tick
        Dim SWallLED5688OFF As Boolean = True
        For i = 0 To 7

            DesPress(i) = False

        Next

        b5688LCM_btnD1.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnD2.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnD3.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnD4.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnD5.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnD6.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnD7.Image = My.Resources.b5688LCM_KEY_WHITE
        b5688LCM_btnD8.Image = My.Resources.b5688LCM_KEY_WHITE
        ' The full key reset runs here only when the timer is already disabled at this point of
        ' the tick.
        If b5688_tmrLED.Enabled = False Then

            Call All_Source_Dest_Butoons_OFF_5688()
        End If
        b5688_tmrLED.Enabled = False

    End Sub

    ''' <summary>
    ''' Source key 1. Source n uses code n+7 written as two hex digits, so key 1 sends "08" and key
    ''' 3 sends "0A".
    ''' </summary>
    Private Sub b5688LCM_btnS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnS1.Click

        If PowerStaus = "OFF" Or LOCKon Then
            Exit Sub
        End If

        ' In EDID mode source key 1 steps the channel screen back by one, wrapping "01" to "08".
        ' Example: channel "05" shows the EDID04 screen and stores "04". At "09" no case matches,
        ' and the press records source index 0 for learning instead.
        If EDIDPress = True Then
            b5688LCM_btnS1.Image = My.Resources.b5688LCM_KEY_BLUE
            Application.DoEvents()
            Select Case Set5688EDID_CH
                Case "01"
                    Call Set_5688LCM_EDID08_Screen()
                    Set5688EDID_CH = "08"
                Case "02"

                    Call Set_5688LCM_EDID01_Screen()
                    Set5688EDID_CH = "01"
                Case "03"

                    Call Set_5688LCM_EDID02_Screen()
                    Set5688EDID_CH = "02"
                Case "04"

                    Call Set_5688LCM_EDID03_Screen()
                    Set5688EDID_CH = "03"
                Case "05"

                    Call Set_5688LCM_EDID04_Screen()
                    Set5688EDID_CH = "04"
                Case "06"

                    Call Set_5688LCM_EDID05_Screen()
                    Set5688EDID_CH = "05"
                Case "07"

                    Call Set_5688LCM_EDID06_Screen()
                    Set5688EDID_CH = "06"
                Case "08"

                    Call Set_5688LCM_EDID07_Screen()
                    Set5688EDID_CH = "07"
            End Select

            ' Any channel other than "09" ends here with the key white again, so a press that
            ' steps the channel never also records a learning source.
            If Set5688EDID_CH <> "09" Then
                b5688LCM_btnS1.Image = My.Resources.b5688LCM_KEY_WHITE

                Application.DoEvents()
                Exit Sub
            End If
            EDID_Learning_S_Press(0) = True
            Exit Sub
        End If

        If PREVPress Then
            Finalimage = 1
            dest_source = "08"
            Call Preview_Channel_5688()
            Exit Sub
        End If

        If SAVEPress Then
            Finalimage = 1
            dest_source = "08"
            Call Save_in_Channel_5688()
            Exit Sub
        End If
        If PreviewOK = False And OFFOK = False Then

            If ALLPress = False Then
                ' Routing needs a running selection window, which only a destination press starts;
                ' with the timer off, a plain source press does nothing. The timer is stopped
                ' first so no later tick clears the finished selection.
                If b5688_tmrLED.Enabled = True Then
                    b5688LCM_btnS1.Image = My.Resources.b5688LCM_KEY_BLUE

                    b5688_tmrLED.Enabled = False
                    Finalimage = 1
                    Call Destnation_out()
                    All_LEDs_On_5688()
                    Call All_Source_Dest_Butoons_OFF_5688()
                End If
            Else
                Finalimage = 1
                b5688LCM_btnS1.Image = My.Resources.b5688LCM_KEY_BLUE
                one_of_All_LEDs_On_5688()
            End If
        End If
        ' In preview state the source number goes into Finalimage, and this key is shown blue
        ' together with PREV, set after the shared reset so both stay lit.
        If PreviewOK = True Then
            Finalimage = 1
            Call All_Source_Dest_Butoons_OFF_5688()
            b5688LCM_btnS1.Image = My.Resources.b5688LCM_KEY_BLUE
            b5688LCM_btnPREV.Image = My.Resources.b5688LCM_KEY_BLUE
        End If
    End Sub

    ''' <summary>
    ''' Source key 2 works like key 1 except in EDID mode, and its preview/save code is "09".
    ''' </summary>
    Private Sub b5688LCM_btnS2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnS2.Click

        If PowerStaus = "OFF" Or LOCKon Then
            Exit Sub
        End If
        ' In EDID mode source key 2 steps the channel screen forward, wrapping "08" to "01".
        ' Example: "03" shows the EDID04 screen and stores "04". At "09" nothing matches, and
        ' source index 1 is recorded for learning.
        If EDIDPress = True Then
            b5688LCM_btnS2.Image = My.Resources.b5688LCM_KEY_BLUE
            Application.DoEvents()
            Select Case Set5688EDID_CH
                Case "01"
                    Call Set_5688LCM_EDID02_Screen()
                    Set5688EDID_CH = "02"
                Case "02"

                    Call Set_5688LCM_EDID03_Screen()
                    Set5688EDID_CH = "03"
                Case "03"

                    Call Set_5688LCM_EDID04_Screen()
                    Set5688EDID_CH = "04"
                Case "04"

                    Call Set_5688LCM_EDID05_Screen()
                    Set5688EDID_CH = "05"
                Case "05"

                    Call Set_5688LCM_EDID06_Screen()
                    Set5688EDID_CH = "06"
                Case "06"

                    Call Set_5688LCM_EDID07_Screen()
                    Set5688EDID_CH = "07"
                Case "07"

                    Call Set_5688LCM_EDID08_Screen()
                    Set5688EDID_CH = "08"
                Case "08"

                    Call Set_5688LCM_EDID01_Screen()
                    Set5688EDID_CH = "01"
            End Select

            If Set5688EDID_CH <> "09" Then
                b5688LCM_btnS2.Image = My.Resources.b5688LCM_KEY_WHITE

                Application.DoEvents()
                Exit Sub
            End If
            EDID_Learning_S_Press(1) = True
            Exit Sub
        End If
        If PREVPress Then
            Finalimage = 2
            dest_source = "09"
            Call Preview_Channel_5688()
            Exit Sub
        End If

        If SAVEPress Then
            Finalimage = 2
            dest_source = "09"
            Call Save_in_Channel_5688()
            Exit Sub
        End If

        If PreviewOK = False And OFFOK = False Then
            If ALLPress = False Then
                ' Same gate as key 1: the source routes only while a destination press has the
                ' timer running.
                If b5688_tmrLED.Enabled = True Then
                    b5688LCM_btnS2.Image = My.Resources.b5688LCM_KEY_BLUE
                    b5688_tmrLED.Enabled = False
                    Finalimage = 2
                    Call Destnation_out()
                    Call All_LEDs_On_5688()
                    Call All_Source_Dest_Butoons_OFF_5688()

                End If
            Else
                Finalimage = 2
                b5688LCM_btnS2.Image = My.Resources.b5688LCM_KEY_BLUE
                one_of_All_LEDs_On_5688()

            End If
        End If
        If PreviewOK = True Then
            Finalimage = 2
            Call All_Source_Dest_Butoons_OFF_5688()
            b5688LCM_btnS2.Image = My.Resources.b5688LCM_KEY_BLUE
            b5688LCM_btnPREV.Image = My.Resources.b5688LCM_KEY_BLUE
        End If
    End Sub

    ''' <summary>
    ''' Source keys 3 to 8 never step the EDID channel. In EDID mode they only record a learning
    ''' source, and only while the channel is "09". Key 3 records index 2 and sends code "0A".
    ''' </summary>
    Private Sub b5688LCM_btnS3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnS3.Click
        If PowerStaus = "OFF" Or LOCKon Then Exit Sub

        If EDIDPress = True Then
            b5688LCM_btnS3.Image = My.Resources.b5688LCM_KEY_BLUE
            Application.DoEvents()

            ' Away from "09" the press only flashes the key blue and back to white, leaving every
            ' EDID state unchanged.
            If Set5688EDID_CH <> "09" Then
                b5688LCM_btnS3.Image = My.Resources.b5688LCM_KEY_WHITE
                Application.DoEvents()
                Exit Sub
            End If
            EDID_Learning_S_Press(2) = True
            Exit Sub
        End If
        If PREVPress Then
            Finalimage = 3
            dest_source = "0A"
            Call Preview_Channel_5688()
            Exit Sub
        End If

        If SAVEPress Then
            Finalimage = 3
            dest_source = "0A"
            Call Save_in_Channel_5688()
            Exit Sub
        End If

        If PreviewOK = False And OFFOK = False Then

            ' Without ALL the route is sent only inside a selection window; with ALL active, the
            ' key applies through one_of_All_LEDs_On_5688.
            If ALLPress = False Then
                If b5688_tmrLED.Enabled = True Then
                    b5688LCM_btnS3.Image = My.Resources.b5688LCM_KEY_BLUE
                    b5688_tmrLED.Enabled = False
                    Finalimage = 3
                    Call Destnation_out()
                    Call All_LEDs_On_5688()
                    Call All_Source_Dest_Butoons_OFF_5688()

                End If
            Else
                Finalimage = 3
                b5688LCM_btnS3.Image = My.Resources.b5688LCM_KEY_BLUE
                one_of_All_LEDs_On_5688()

            End If
        End If
        ' Preview state records the source number and lights this key with PREV after the shared
        ' reset.
        If PreviewOK = True Then
            Finalimage = 3
            Call All_Source_Dest_Butoons_OFF_5688()
            b5688LCM_btnS3.Image = My.Resources.b5688LCM_KEY_BLUE
            b5688LCM_btnPREV.Image = My.Resources.b5688LCM_KEY_BLUE
        End If
    End Sub

    ''' <summary>
    ''' Source key 4: learning index 3, code "0B" and Finalimage 4; otherwise the same as key 3.
    ''' </summary>
    Private Sub b5688LCM_btnS4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnS4.Click

        If PowerStaus = "OFF" Or LOCKon Then Exit Sub

        If EDIDPress = True Then
            b5688LCM_btnS4.Image = My.Resources.b5688LCM_KEY_BLUE
            Application.DoEvents()

            If Set5688EDID_CH <> "09" Then
                b5688LCM_btnS4.Image = My.Resources.b5688LCM_KEY_WHITE
                Application.DoEvents()
                Exit Sub
            End If
            EDID_Learning_S_Press(3) = True
            Exit Sub
        End If
        If PREVPress Then
            Finalimage = 4
            dest_source = "0B"
            Call Preview_Channel_5688()
            Exit Sub
        End If

        If SAVEPress Then
            Finalimage = 4
            dest_source = "0B"
            Call Save_in_Channel_5688()
            Exit Sub
        End If
        If PreviewOK = False And OFFOK = False Then

            If ALLPress = False Then
                ' A press with the timer off is ignored here; the user must first choose a
                ' destination.
                If b5688_tmrLED.Enabled = True Then
                    b5688LCM_btnS4.Image = My.Resources.b5688LCM_KEY_BLUE
                    b5688_tmrLED.Enabled = False
                    Finalimage = 4
                    Call Destnation_out()
                    Call All_LEDs_On_5688()
                    Call All_Source_Dest_Butoons_OFF_5688()

                End If
            Else
                Finalimage = 4
                b5688LCM_btnS4.Image = My.Resources.b5688LCM_KEY_BLUE
                one_of_All_LEDs_On_5688()

            End If
        End If
        If PreviewOK = True Then
            Finalimage = 4
            Call All_Source_Dest_Butoons_OFF_5688()
            b5688LCM_btnS4.Image = My.Resources.b5688LCM_KEY_BLUE
            b5688LCM_btnPREV.Image = My.Resources.b5688LCM_KEY_BLUE
        End If
    End Sub

    ''' <summary>
    ''' Source key 5: learning index 4, code "0C" and Finalimage 5.
    ''' </summary>
    Private Sub b5688LCM_btnS5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnS5.Click

        If PowerStaus = "OFF" Or LOCKon Then Exit Sub
        If EDIDPress = True Then
            b5688LCM_btnS5.Image = My.Resources.b5688LCM_KEY_BLUE
            Application.DoEvents()

            If Set5688EDID_CH <> "09" Then
                b5688LCM_btnS5.Image = My.Resources.b5688LCM_KEY_WHITE
                Application.DoEvents()
                Exit Sub
            End If
            EDID_Learning_S_Press(4) = True
            Exit Sub
        End If
        If PREVPress Then
            Finalimage = 5
            dest_source = "0C"
            Call Preview_Channel_5688()
            Exit Sub
        End If

        If SAVEPress Then
            Finalimage = 5
            dest_source = "0C"
            Call Save_in_Channel_5688()
            Exit Sub
        End If

        If PreviewOK = False And OFFOK = False Then

            If ALLPress = False Then
                ' Routing stops the timer, sends the output, relights the LEDs and resets the
                ' keys, in that order.
                If b5688_tmrLED.Enabled = True Then
                    b5688LCM_btnS5.Image = My.Resources.b5688LCM_KEY_BLUE
                    b5688_tmrLED.Enabled = False
                    Finalimage = 5
                    Call Destnation_out()
                    Call All_LEDs_On_5688()
                    Call All_Source_Dest_Butoons_OFF_5688()

                End If
            Else
                Finalimage = 5
                b5688LCM_btnS5.Image = My.Resources.b5688LCM_KEY_BLUE
                one_of_All_LEDs_On_5688()

            End If
        End If
        If PreviewOK = True Then
            Finalimage = 5
            Call All_Source_Dest_Butoons_OFF_5688()
            b5688LCM_btnS5.Image = My.Resources.b5688LCM_KEY_BLUE
            b5688LCM_btnPREV.Image = My.Resources.b5688LCM_KEY_BLUE
        End If
    End Sub

    ''' <summary>
    ''' Source key 6: learning index 5, code "0D" and Finalimage 6.
    ''' </summary>
    Private Sub b5688LCM_btnS6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnS6.Click
        If PowerStaus = "OFF" Or LOCKon Then Exit Sub
        If EDIDPress = True Then
            b5688LCM_btnS6.Image = My.Resources.b5688LCM_KEY_BLUE
            Application.DoEvents()

            If Set5688EDID_CH <> "09" Then
                b5688LCM_btnS6.Image = My.Resources.b5688LCM_KEY_WHITE
                Application.DoEvents()
                Exit Sub
            End If
            EDID_Learning_S_Press(5) = True
            Exit Sub
        End If
        If PREVPress Then
            Finalimage = 6
            dest_source = "0D"
            Call Preview_Channel_5688()
            Exit Sub
        End If

        If SAVEPress Then
            Finalimage = 6
            dest_source = "0D"
            Call Save_in_Channel_5688()
            Exit Sub
        End If

        If PreviewOK = False And OFFOK = False Then

            If ALLPress = False Then
                ' The timer check is also what tells this press apart from a source press with no
                ' destination chosen.
                If b5688_tmrLED.Enabled = True Then
                    b5688LCM_btnS6.Image = My.Resources.b5688LCM_KEY_BLUE
                    b5688_tmrLED.Enabled = False
                    Finalimage = 6
                    Call Destnation_out()

                    Call All_LEDs_On_5688()
                    Call All_Source_Dest_Butoons_OFF_5688()

                End If
            Else
                Finalimage = 6
                b5688LCM_btnS6.Image = My.Resources.b5688LCM_KEY_BLUE
                one_of_All_LEDs_On_5688()

            End If
        End If
        If PreviewOK = True Then
            Finalimage = 6
            Call All_Source_Dest_Butoons_OFF_5688()
            b5688LCM_btnS6.Image = My.Resources.b5688LCM_KEY_BLUE
            b5688LCM_btnPREV.Image = My.Resources.b5688LCM_KEY_BLUE
        End If
    End Sub

    ''' <summary>
    ''' Source key 7: learning index 6, code "0E" and Finalimage 7. Destination key 7 also sets
    ''' Finalimage to 7, so that value alone does not tell which kind of key was pressed;
    ''' dest_source does.
    ''' </summary>
    Private Sub b5688LCM_btnS7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnS7.Click
        If PowerStaus = "OFF" Or LOCKon Then Exit Sub
        If EDIDPress = True Then
            b5688LCM_btnS7.Image = My.Resources.b5688LCM_KEY_BLUE
            Application.DoEvents()

            If Set5688EDID_CH <> "09" Then
                b5688LCM_btnS7.Image = My.Resources.b5688LCM_KEY_WHITE
                Application.DoEvents()
                Exit Sub
            End If
            EDID_Learning_S_Press(6) = True
            Exit Sub
        End If
        If PREVPress Then
            Finalimage = 7
            dest_source = "0E"
            Call Preview_Channel_5688()
            Exit Sub
        End If

        If SAVEPress Then
            Finalimage = 7
            dest_source = "0E"
            Call Save_in_Channel_5688()
            Exit Sub
        End If

        If PreviewOK = False And OFFOK = False Then

            If ALLPress = False Then
                ' As on the other source keys, routing happens only inside a running selection
                ' window.
                If b5688_tmrLED.Enabled = True Then
                    b5688LCM_btnS7.Image = My.Resources.b5688LCM_KEY_BLUE
                    b5688_tmrLED.Enabled = False
                    Finalimage = 7
                    Call Destnation_out()
                    Call All_LEDs_On_5688()
                    Call All_Source_Dest_Butoons_OFF_5688()

                End If
            Else
                Finalimage = 7
                b5688LCM_btnS7.Image = My.Resources.b5688LCM_KEY_BLUE
                one_of_All_LEDs_On_5688()

            End If

        End If

        If PreviewOK = True Then
            Finalimage = 7
            Call All_Source_Dest_Butoons_OFF_5688()
            b5688LCM_btnS7.Image = My.Resources.b5688LCM_KEY_BLUE
            b5688LCM_btnPREV.Image = My.Resources.b5688LCM_KEY_BLUE
        End If
    End Sub

    ''' <summary>
    ''' Source key 8: learning index 7, code "0F" (the highest code on this panel) and Finalimage 8.
    ''' </summary>
    Private Sub b5688LCM_btnS8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5688LCM_btnS8.Click
        If PowerStaus = "OFF" Or LOCKon Then Exit Sub
        If EDIDPress = True Then
            b5688LCM_btnS8.Image = My.Resources.b5688LCM_KEY_BLUE
            Application.DoEvents()

            If Set5688EDID_CH <> "09" Then
                b5688LCM_btnS8.Image = My.Resources.b5688LCM_KEY_WHITE
                Application.DoEvents()
                Exit Sub
            End If
            EDID_Learning_S_Press(7) = True
            Exit Sub
        End If
        If PREVPress Then
            Finalimage = 8
            dest_source = "0F"
            Call Preview_Channel_5688()
            Exit Sub
        End If

        If SAVEPress Then
            Finalimage = 8
            dest_source = "0F"
            Call Save_in_Channel_5688()
            Exit Sub
        End If

        If PreviewOK = False And OFFOK = False Then

            If ALLPress = False Then
                ' Final source key of the set; the routing steps match those of keys 1 to 7.
                If b5688_tmrLED.Enabled = True Then
                    b5688LCM_btnS8.Image = My.Resources.b5688LCM_KEY_BLUE
                    b5688_tmrLED.Enabled = False
                    Finalimage = 8
                    Call Destnation_out()
                    Call All_LEDs_On_5688()
                    Call All_Source_Dest_Butoons_OFF_5688()

                End If
            Else
                Finalimage = 8
                b5688LCM_btnS8.Image = My.Resources.b5688LCM_KEY_BLUE
                one_of_All_LEDs_On_5688()

            End If

        End If

        If PreviewOK = True Then
            Finalimage = 8
            Call All_Source_Dest_Butoons_OFF_5688()
            b5688LCM_btnS8.Image = My.Resources.b5688LCM_KEY_BLUE
            b5688LCM_btnPREV.Image = My.Resources.b5688LCM_KEY_BLUE
        End If
    End Sub
End Class
