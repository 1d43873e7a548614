' Handles clicks on the crosspoint grid buttons named iNoM (input N, output M) for outputs 5
' through 8, and redraws output columns from the shared route array outr1. Each click handler
' first drops the click when Check_Link is set and the power state is "OFF" or LOCKon is set, then
' uses RunCommand as a busy flag around its work. Choosing a new input stores it in outr1(output -
' 1) and calls the matching CrosspointOutSetN. That method blanks the column through
' CrosspointOutOffN, reports the output through SendOutr1C unless IsDeletbutton is set, and marks
' the chosen input with z323. Clicking the input already stored clears the slot to 0 instead, and
' on outputs 6 to 8 a checked By2x4 or By2x8 option on EditSwitch sends input 1 and 2 clicks to
' the Continue routines.
Option Strict Off
Option Explicit On
Partial Public Class SwitchAP1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles input 7 on output 5, whose route is held in outr1(4); in these handlers the array
    ''' index is the output number minus one, and a stored 0 means no input is routed to that
    ''' output.
    ''' </summary>
    Private Sub i7o5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i7o5.Click

        ' VB And/Or evaluate both operands, so Check_Link, PowerStaus and LOCKon are all read on
        ' every click. This exit happens before RunCommand is touched, so a blocked click leaves
        ' that flag as it was.
        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        ' If RunCommand is already set when a click arrives, the click is dropped and the flag is
        ' cleared. A stray set flag therefore costs one ignored click rather than blocking the
        ' grid for good.
        If RunCommand Then RunCommand = False : Exit Sub
        ' Set for the duration of the work below and cleared again on both branches, so each exit
        ' past this point leaves RunCommand False.
        RunCommand = True
        ' Example: with outr1(4) = 7 this click clears the route. With any other value, whether 0
        ' or another input such as 3, the route moves to input 7.
        If outr1(4) = 7 Then
            ' Clearing changes only the stored route and this one button image. No SendOutr1C call
            ' is made on this path, and RunCommand is released so the next click is taken.
            outr1(4) = 0
            i7o5.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            ' The value must be stored before the call, because CrosspointOutSet5 reads outr1(4)
            ' to pick the button to highlight. It also blanks the previous input's button in this
            ' column, so no separate unhighlight is needed here.
            outr1(4) = 7
            CrosspointOutSet5()
            RunCommand = False
        End If
    End Sub
    ''' <summary>
    ''' Same toggle as i7o5_Click but for input 8. Across these handlers the values written to outr1
    ''' are 0 to 8, matching the eight Case arms in each CrosspointOutSetN.
    ''' </summary>
    Private Sub i8o5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i8o5.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True
        If outr1(4) = 8 Then
            outr1(4) = 0
            i8o5.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(4) = 8
            CrosspointOutSet5()
            RunCommand = False
        End If
    End Sub
    ''' <summary>
    ''' Toggles input 1 on output 6 (outr1(5)), with an extra layout check that the handlers for
    ''' inputs 3 to 8 do not make.
    ''' </summary>
    Private Sub i1o6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i1o6.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True
        ' When EditSwitch reports By2x4 or By2x8 checked, the click goes to
        ' CrossPoint_In1_Continue and the method returns without reading or writing outr1(5). In
        ' those layouts this button's effect is decided entirely by that routine.
        If EditSwitch.By2x4.Checked = True Or EditSwitch.By2x8.Checked = True Then
            CrossPoint_In1_Continue()
            ' RunCommand has to be released before Exit Sub here, because this early return skips
            ' the release at the end of the toggle branches.
            RunCommand = False
            Exit Sub
        End If
        If outr1(5) = 1 Then
            outr1(5) = 0
            i1o6.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(5) = 1
            CrosspointOutSet6()
            RunCommand = False
        End If
    End Sub
    ''' <summary>
    ''' Input 2 counterpart of i1o6_Click. The same 2x4/2x8 diversion applies, but it hands off to
    ''' CrossPoint_In2_Continue.
    ''' </summary>
    Private Sub i2o6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i2o6.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True
        If EditSwitch.By2x4.Checked = True Or EditSwitch.By2x8.Checked = True Then
            CrossPoint_In2_Continue()
            RunCommand = False
            Exit Sub
        End If
        If outr1(5) = 2 Then
            outr1(5) = 0
            i2o6.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(5) = 2
            CrosspointOutSet6()
            RunCommand = False
        End If
    End Sub
    ''' <summary>
    ''' From input 3 upward no EditSwitch check is made, so these buttons toggle outr1(5) directly
    ''' whatever layout is checked.
    ''' </summary>
    Private Sub i3o6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i3o6.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True
        ' Example: with outr1(5) = 3, clicking here sets outr1(5) to 0 and resets only i3o6 to
        ' z324. A second click stores 3 again and lets CrosspointOutSet6 redraw the whole column.
        If outr1(5) = 3 Then
            outr1(5) = 0
            i3o6.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(5) = 3
            CrosspointOutSet6()
            RunCommand = False
        End If
    End Sub
    Private Sub i4o6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i4o6.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True
        If outr1(5) = 4 Then
            outr1(5) = 0
            i4o6.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            ' Example of a move: with outr1(5) = 2, clicking here stores 4. CrosspointOutSet6 then
            ' resets i1o6 through i8o6 to z324, sets Cmout to 6, sends it unless IsDeletbutton is
            ' set, and shows i4o6 as z323.
            outr1(5) = 4
            CrosspointOutSet6()
            RunCommand = False
        End If
    End Sub
    Private Sub i5o6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i5o6.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True
        If outr1(5) = 5 Then
            outr1(5) = 0
            i5o6.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(5) = 5
            CrosspointOutSet6()
            RunCommand = False
        End If
    End Sub
    Private Sub i6o6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i6o6.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True
        If outr1(5) = 6 Then
            outr1(5) = 0
            i6o6.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(5) = 6
            CrosspointOutSet6()
            RunCommand = False
        End If
    End Sub
    Private Sub i7o6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i7o6.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True
        If outr1(5) = 7 Then
            outr1(5) = 0
            i7o6.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(5) = 7
            CrosspointOutSet6()
            RunCommand = False
        End If
    End Sub
    Private Sub i8o6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i8o6.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True
        If outr1(5) = 8 Then
            outr1(5) = 0
            i8o6.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(5) = 8
            CrosspointOutSet6()
            RunCommand = False
        End If
    End Sub
    ''' <summary>
    ''' Output 7 uses outr1(6) and CrosspointOutSet7. As on output 6, inputs 1 and 2 defer to the
    ''' Continue routines when a 2x4 or 2x8 layout is checked.
    ''' </summary>
    Private Sub i1o7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i1o7.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True
        If EditSwitch.By2x4.Checked = True Or EditSwitch.By2x8.Checked = True Then
            CrossPoint_In1_Continue()
            RunCommand = False
            Exit Sub
        End If
        If outr1(6) = 1 Then
            outr1(6) = 0
            i1o7.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(6) = 1
            CrosspointOutSet7()
            RunCommand = False
        End If
    End Sub
    Private Sub i2o7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i2o7.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True

        If EditSwitch.By2x4.Checked = True Or EditSwitch.By2x8.Checked = True Then
            CrossPoint_In2_Continue()
            RunCommand = False
            Exit Sub
        End If
        If outr1(6) = 2 Then
            outr1(6) = 0
            i2o7.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(6) = 2
            CrosspointOutSet7()
            RunCommand = False
        End If
    End Sub
    Private Sub i3o7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i3o7.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True

        If outr1(6) = 3 Then
            outr1(6) = 0
            i3o7.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            ' An earlier input on output 7, such as 8, needs no clearing here, because
            ' CrosspointOutSet7 blanks all eight buttons of the column before marking input 3.
            outr1(6) = 3
            CrosspointOutSet7()
            RunCommand = False
        End If
    End Sub
    Private Sub i4o7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i4o7.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True

        If outr1(6) = 4 Then
            outr1(6) = 0
            i4o7.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(6) = 4
            CrosspointOutSet7()
            RunCommand = False
        End If
    End Sub
    Private Sub i5o7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i5o7.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True

        If outr1(6) = 5 Then
            outr1(6) = 0
            i5o7.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(6) = 5
            CrosspointOutSet7()
            RunCommand = False
        End If
    End Sub
    Private Sub i6o7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i6o7.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True
        If outr1(6) = 6 Then
            outr1(6) = 0
            i6o7.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(6) = 6
            CrosspointOutSet7()
            RunCommand = False
        End If
    End Sub
    Private Sub i7o7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i7o7.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True
        If outr1(6) = 7 Then
            outr1(6) = 0
            i7o7.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(6) = 7
            CrosspointOutSet7()
            RunCommand = False
        End If
    End Sub
    Private Sub i8o7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i8o7.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True
        If outr1(6) = 8 Then
            outr1(6) = 0
            i8o7.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(6) = 8
            CrosspointOutSet7()
            RunCommand = False
        End If
    End Sub
    ''' <summary>
    ''' Output 8 follows the same pattern with outr1(7) and CrosspointOutSet8. Index 7 is the
    ''' highest slot of outr1 that these handlers use.
    ''' </summary>
    Private Sub i1o8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i1o8.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True
        If EditSwitch.By2x4.Checked = True Or EditSwitch.By2x8.Checked = True Then
            CrossPoint_In1_Continue()
            RunCommand = False
            Exit Sub
        End If
        If outr1(7) = 1 Then
            outr1(7) = 0
            i1o8.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(7) = 1
            CrosspointOutSet8()
            RunCommand = False
        End If
    End Sub
    Private Sub i2o8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i2o8.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True
        If EditSwitch.By2x4.Checked = True Or EditSwitch.By2x8.Checked = True Then
            CrossPoint_In2_Continue()
            RunCommand = False
            Exit Sub
        End If
        If outr1(7) = 2 Then
            outr1(7) = 0
            i2o8.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(7) = 2
            CrosspointOutSet8()
            RunCommand = False
        End If
    End Sub
    Private Sub i3o8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i3o8.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True
        If outr1(7) = 3 Then
            outr1(7) = 0
            i3o8.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(7) = 3
            CrosspointOutSet8()
            RunCommand = False
        End If
    End Sub
    Private Sub i4o8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i4o8.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True

        If outr1(7) = 4 Then
            outr1(7) = 0
            i4o8.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(7) = 4
            CrosspointOutSet8()
            RunCommand = False
        End If
    End Sub
    Private Sub i5o8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i5o8.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True
        If outr1(7) = 5 Then
            outr1(7) = 0
            i5o8.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(7) = 5
            CrosspointOutSet8()
            RunCommand = False
        End If
    End Sub
    Private Sub i6o8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i6o8.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True
        If outr1(7) = 6 Then
            outr1(7) = 0
            i6o8.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(7) = 6
            CrosspointOutSet8()
            RunCommand = False
        End If
    End Sub
    Private Sub i7o8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i7o8.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True
        If outr1(7) = 7 Then
            outr1(7) = 0
            i7o8.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(7) = 7
            CrosspointOutSet8()
            RunCommand = False
        End If
    End Sub
    ''' <summary>
    ''' Corner of the grid: routing input 8 to output 8 stores outr1(7) = 8, and a repeat click
    ''' stores 0.
    ''' </summary>
    Private Sub i8o8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i8o8.Click

        If Check_Link And (PowerStaus = "OFF" Or LOCKon = True) Then Exit Sub
        If RunCommand Then RunCommand = False : Exit Sub
        RunCommand = True
        If outr1(7) = 8 Then
            outr1(7) = 0
            i8o8.Image = My.Resources.z324
            Me.KBC.Refresh()
            RunCommand = False
        Else
            outr1(7) = 8
            CrosspointOutSet8()
            RunCommand = False
        End If
    End Sub
    ''' <summary>
    ''' Redraws and reports every output column from outr1. Cmout is zeroed first and then
    ''' overwritten by each CrosspointOutSetN. The calls run in the order 1, 8, 2, 3, 4, 5, 6, 7, so
    ''' Cmout ends at 7, the last output passed to SendOutr1C. With IsDeletbutton set beforehand,
    ''' the columns are repainted and SendOutr1C is not called.
    ''' </summary>
    Private Sub CrosspointOutSet()
        Cmout = 0
        CrosspointOutSet1()
        CrosspointOutSet8()
        CrosspointOutSet2()
        CrosspointOutSet3()
        CrosspointOutSet4()
        CrosspointOutSet5()
        CrosspointOutSet6()
        CrosspointOutSet7()
    End Sub
    ''' <summary>
    ''' Rebuilds output column 1 from outr1(0). The column is blanked first, then Cmout is set to 1
    ''' and sent through SendOutr1C unless IsDeletbutton is True, and finally the button for the
    ''' stored input gets z323. A stored 0, or any value outside 1 to 8, matches no Case, so the
    ''' column is left fully blanked.
    ''' </summary>
    Private Sub CrosspointOutSet1()
        CrosspointOutOff1()
        Cmout = 1
        ' Cmout is assigned before the send, so SendOutr1C receives the output being rebuilt, and
        ' that value is left in Cmout for whatever reads it next.
        If IsDeletbutton = False Then SendOutr1C(Cmout)
        Select Case outr1(0)
            Case 1 : i1o1.Image = My.Resources.z323
            Case 2 : i2o1.Image = My.Resources.z323
            Case 3 : i3o1.Image = My.Resources.z323
            Case 4 : i4o1.Image = My.Resources.z323
            Case 5 : i5o1.Image = My.Resources.z323
            Case 6 : i6o1.Image = My.Resources.z323
            Case 7 : i7o1.Image = My.Resources.z323
            Case 8 : i8o1.Image = My.Resources.z323
        End Select
        ' KBC is refreshed after the image changes so the redrawn column shows at once.
        Me.KBC.Refresh()
    End Sub
    ''' <summary>
    ''' Column 2 version, driven by outr1(1). Every CrosspointOutSetN here runs the same three steps
    ''' in the same order: blank, report, highlight.
    ''' </summary>
    Private Sub CrosspointOutSet2()
        CrosspointOutOff2()
        Cmout = 2
        If IsDeletbutton = False Then SendOutr1C(Cmout)
        Select Case outr1(1)
            Case 1 : i1o2.Image = My.Resources.z323
            Case 2 : i2o2.Image = My.Resources.z323
            Case 3 : i3o2.Image = My.Resources.z323
            Case 4 : i4o2.Image = My.Resources.z323
            Case 5 : i5o2.Image = My.Resources.z323
            Case 6 : i6o2.Image = My.Resources.z323
            Case 7 : i7o2.Image = My.Resources.z323
            Case 8 : i8o2.Image = My.Resources.z323
        End Select
        Me.KBC.Refresh()
    End Sub
    ''' <summary>
    ''' Column 3 version, driven by outr1(2); reporting sends Cmout = 3.
    ''' </summary>
    Private Sub CrosspointOutSet3()
        CrosspointOutOff3()
        Cmout = 3
        If IsDeletbutton = False Then SendOutr1C(Cmout)
        Select Case outr1(2)
            Case 1 : i1o3.Image = My.Resources.z323
            Case 2 : i2o3.Image = My.Resources.z323
            Case 3 : i3o3.Image = My.Resources.z323
            Case 4 : i4o3.Image = My.Resources.z323
            Case 5 : i5o3.Image = My.Resources.z323
            Case 6 : i6o3.Image = My.Resources.z323
            Case 7 : i7o3.Image = My.Resources.z323
            Case 8 : i8o3.Image = My.Resources.z323
        End Select
        Me.KBC.Refresh()
    End Sub
    ''' <summary>
    ''' Column 4 version, driven by outr1(3); reporting sends Cmout = 4.
    ''' </summary>
    Private Sub CrosspointOutSet4()
        CrosspointOutOff4()
        Cmout = 4
        If IsDeletbutton = False Then SendOutr1C(Cmout)
        Select Case outr1(3)
            Case 1 : i1o4.Image = My.Resources.z323
            Case 2 : i2o4.Image = My.Resources.z323
            Case 3 : i3o4.Image = My.Resources.z323
            Case 4 : i4o4.Image = My.Resources.z323
            Case 5 : i5o4.Image = My.Resources.z323
            Case 6 : i6o4.Image = My.Resources.z323
            Case 7 : i7o4.Image = My.Resources.z323
            Case 8 : i8o4.Image = My.Resources.z323
        End Select
        Me.KBC.Refresh()
    End Sub
    ''' <summary>
    ''' Column 5 version, driven by outr1(4). It is called by i7o5_Click and i8o5_Click after they
    ''' store a new route, and by CrosspointOutSet.
    ''' </summary>
    Private Sub CrosspointOutSet5()
        CrosspointOutOff5()
        Cmout = 5
        If IsDeletbutton = False Then SendOutr1C(Cmout)
        Select Case outr1(4)
            Case 1 : i1o5.Image = My.Resources.z323
            Case 2 : i2o5.Image = My.Resources.z323
            Case 3 : i3o5.Image = My.Resources.z323
            Case 4 : i4o5.Image = My.Resources.z323
            Case 5 : i5o5.Image = My.Resources.z323
            Case 6 : i6o5.Image = My.Resources.z323
            Case 7 : i7o5.Image = My.Resources.z323
            Case 8 : i8o5.Image = My.Resources.z323
        End Select
        Me.KBC.Refresh()
    End Sub
    ''' <summary>
    ''' Column 6 version, driven by outr1(5). It is reached from the o6 click handlers when they
    ''' store a nonzero input, and from CrosspointOutSet.
    ''' </summary>
    Private Sub CrosspointOutSet6()
        CrosspointOutOff6()
        Cmout = 6
        If IsDeletbutton = False Then SendOutr1C(Cmout)
        Select Case outr1(5)
            Case 1 : i1o6.Image = My.Resources.z323
            Case 2 : i2o6.Image = My.Resources.z323
            Case 3 : i3o6.Image = My.Resources.z323
            Case 4 : i4o6.Image = My.Resources.z323
            Case 5 : i5o6.Image = My.Resources.z323
            Case 6 : i6o6.Image = My.Resources.z323
            Case 7 : i7o6.Image = My.Resources.z323
            Case 8 : i8o6.Image = My.Resources.z323
        End Select
        Me.KBC.Refresh()
    End Sub
    ''' <summary>
    ''' Column 7 version, driven by outr1(6); reporting sends Cmout = 7.
    ''' </summary>
    Private Sub CrosspointOutSet7()
        CrosspointOutOff7()
        Cmout = 7
        If IsDeletbutton = False Then SendOutr1C(Cmout)
        Select Case outr1(6)
            Case 1 : i1o7.Image = My.Resources.z323
            Case 2 : i2o7.Image = My.Resources.z323
            Case 3 : i3o7.Image = My.Resources.z323
            Case 4 : i4o7.Image = My.Resources.z323
            Case 5 : i5o7.Image = My.Resources.z323
            Case 6 : i6o7.Image = My.Resources.z323
            Case 7 : i7o7.Image = My.Resources.z323
            Case 8 : i8o7.Image = My.Resources.z323
        End Select
        Me.KBC.Refresh()
    End Sub
    ''' <summary>
    ''' Column 8 version, driven by outr1(7). When called from CrosspointOutSet it runs second,
    ''' right after column 1.
    ''' </summary>
    Private Sub CrosspointOutSet8()
        CrosspointOutOff8()
        Cmout = 8
        If IsDeletbutton = False Then SendOutr1C(Cmout)
        Select Case outr1(7)
            Case 1 : i1o8.Image = My.Resources.z323
            Case 2 : i2o8.Image = My.Resources.z323
            Case 3 : i3o8.Image = My.Resources.z323
            Case 4 : i4o8.Image = My.Resources.z323
            Case 5 : i5o8.Image = My.Resources.z323
            Case 6 : i6o8.Image = My.Resources.z323
            Case 7 : i7o8.Image = My.Resources.z323
            Case 8 : i8o8.Image = My.Resources.z323
        End Select
        Me.KBC.Refresh()
    End Sub
    ''' <summary>
    ''' Blanks all eight output columns to z324 without changing outr1 or calling SendOutr1C. The
    ''' shown grid and the stored routes can differ until a CrosspointOutSet call redraws from
    ''' outr1.
    ''' </summary>
    Private Sub CrosspointOutOff()
        CrosspointOutOff1()
        CrosspointOutOff2()
        CrosspointOutOff3()
        CrosspointOutOff4()
        CrosspointOutOff5()
        CrosspointOutOff6()
        CrosspointOutOff7()
        CrosspointOutOff8()
    End Sub
    ''' <summary>
    ''' Sets every input's button in output column 1 to z324. CrosspointOutSet1 relies on this to
    ''' drop the previous highlight before it marks the current input.
    ''' </summary>
    Private Sub CrosspointOutOff1()
        i1o1.Image = My.Resources.z324
        i2o1.Image = My.Resources.z324
        i3o1.Image = My.Resources.z324
        i4o1.Image = My.Resources.z324
        i5o1.Image = My.Resources.z324
        i6o1.Image = My.Resources.z324
        i7o1.Image = My.Resources.z324
        i8o1.Image = My.Resources.z324
    End Sub
    ''' <summary>
    ''' Same blanking for output column 2, used by CrosspointOutSet2 and CrosspointOutOff.
    ''' </summary>
    Private Sub CrosspointOutOff2()
        i1o2.Image = My.Resources.z324
        i2o2.Image = My.Resources.z324
        i3o2.Image = My.Resources.z324
        i4o2.Image = My.Resources.z324
        i5o2.Image = My.Resources.z324
        i6o2.Image = My.Resources.z324
        i7o2.Image = My.Resources.z324
        i8o2.Image = My.Resources.z324
    End Sub
    ''' <summary>
    ''' Same blanking for output column 3, used by CrosspointOutSet3 and CrosspointOutOff.
    ''' </summary>
    Private Sub CrosspointOutOff3()
        i1o3.Image = My.Resources.z324
        i2o3.Image = My.Resources.z324
        i3o3.Image = My.Resources.z324
        i4o3.Image = My.Resources.z324
        i5o3.Image = My.Resources.z324
        i6o3.Image = My.Resources.z324
        i7o3.Image = My.Resources.z324
        i8o3.Image = My.Resources.z324
    End Sub

End Class
