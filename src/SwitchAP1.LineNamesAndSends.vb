' Handles the eight input and eight output line tiles of the form, and sends routing commands, one
' per output, each tied to the input stored in outr1. Double-clicks, clicks, hover and leave on a
' tile change its image according to shared mode flags (OFFPress, ALLPress, PREVPress, SAVEPress,
' MultiSWi) and the selection fields LineInR, LineOutR and LineOutDel. outr1 and outr2 hold one
' 1-based input number per output, with 0 for none. The send routines write commands for non-zero
' entries and poll the shared string LL for a reply. On a reply they draw a blue line on
' PictureBox3 and mark one cell in that output's COut row.
Imports System.Threading
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class SwitchAP1
    Inherits System.Windows.Forms.Form
#Region " LINE IN AND OUT"

    ''' <summary>
    ''' Each input double-click handler sets the clicked tile's image from InImageRed, records the
    ''' 1-based input number in LineInR, and then runs the shared LINEinAll_DoubleClick steps.
    ''' </summary>
    Private Sub LineIN1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN1.DoubleClick
        LineINAlls(0).BackgroundImage = InImageRed.Images(0)
        LineInR = 1
        LINEinAll_DoubleClick()
    End Sub
    Private Sub LineIN2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN2.DoubleClick
        LineINAlls(1).BackgroundImage = InImageRed.Images(1)
        LineInR = 2
        LINEinAll_DoubleClick()
    End Sub
    Private Sub LineIN3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN3.DoubleClick
        LineINAlls(2).BackgroundImage = InImageRed.Images(2)
        LineInR = 3
        LINEinAll_DoubleClick()
    End Sub
    Private Sub LineIN4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN4.DoubleClick
        LineINAlls(3).BackgroundImage = InImageRed.Images(3)
        LineInR = 4
        LINEinAll_DoubleClick()
    End Sub
    Private Sub LineIN5_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN5.DoubleClick
        LineINAlls(4).BackgroundImage = InImageRed.Images(4)
        LineInR = 5
        LINEinAll_DoubleClick()
    End Sub
    Private Sub LineIN6_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN6.DoubleClick
        LineINAlls(5).BackgroundImage = InImageRed.Images(0)
        LineInR = 6
        LINEinAll_DoubleClick()
    End Sub
    Private Sub LineIN7_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN7.DoubleClick
        LineINAlls(6).BackgroundImage = InImageRed.Images(0)
        LineInR = 7
        LINEinAll_DoubleClick()
    End Sub
    Private Sub LineIN8_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN8.DoubleClick
        LineINAlls(7).BackgroundImage = InImageRed.Images(0)
        LineInR = 8
        LINEinAll_DoubleClick()
    End Sub

    ''' <summary>
    ''' LineDbClick is set to 1 here, and the input and output MouseLeave handlers return early
    ''' while it is 1, so the tile's double-click image is not reset when the pointer moves away.
    ''' </summary>
    Private Sub LINEinAll_DoubleClick()
        InOutName.Visible = True
        LineDbClick = 1
        LineR = 0
        ' This is the form's own Enabled property, so the whole form stops taking input until
        ' other code enables it again.
        Enabled = False
        LineRed()
        LineBlue()
    End Sub
    ''' <summary>
    ''' The output double-click handlers store the 1-based output number in LineOutR and defer to
    ''' LINEoutAll_DoubleClick, which may replace that number.
    ''' </summary>
    Private Sub LineOut1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut1.DoubleClick
        LineOutAlls(0).BackgroundImage = InImageRed.Images(0)
        LineOutR = 1
        LINEoutAll_DoubleClick()
    End Sub
    Private Sub LineOut2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut2.DoubleClick
        LineOutAlls(1).BackgroundImage = OutImageRed.Images(1)
        LineOutR = 2
        LINEoutAll_DoubleClick()
    End Sub
    Private Sub LineOut3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut3.DoubleClick
        LineOutAlls(2).BackgroundImage = OutImageRed.Images(2)
        LineOutR = 3
        LINEoutAll_DoubleClick()
    End Sub
    Private Sub LineOut4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut4.DoubleClick
        LineOutAlls(3).BackgroundImage = OutImageRed.Images(3)
        LineOutR = 4
        LINEoutAll_DoubleClick()
    End Sub
    Private Sub LineOut5_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut5.DoubleClick
        LineOutAlls(4).BackgroundImage = OutImageRed.Images(4)
        LineOutR = 5
        LINEoutAll_DoubleClick()
    End Sub
    Private Sub LineOut6_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut6.DoubleClick
        LineOutAlls(5).BackgroundImage = OutImageRed.Images(5)
        LineOutR = 6
        LINEoutAll_DoubleClick()
    End Sub
    Private Sub LineOut7_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut7.DoubleClick
        LineOutAlls(6).BackgroundImage = OutImageRed.Images(6)
        LineOutR = 7
        LINEoutAll_DoubleClick()
    End Sub
    Private Sub LineOut8_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut8.DoubleClick
        LineOutAlls(7).BackgroundImage = OutImageRed.Images(7)
        LineOutR = 8
        LINEoutAll_DoubleClick()
    End Sub
    Private Sub LINEoutAll_DoubleClick()
        LineDbClick = 1
        ' A pending LineOutDel wins over the tile just double-clicked. For example, with
        ' LineOutDel = 4, a double-click on output 2 still leaves LineOutR = 4.
        If LineOutDel > 0 Then
            LineOutR = LineOutDel
        End If
        LineInOffx()
        LineR = 0
        Enabled = False
        InOutName.Visible = True
        ' In preview or all mode the method returns with the form already disabled and InOutName
        ' shown, but without the LineRed and LineBlue redraw.
        If PREVPress Or ALLPress Then Exit Sub
        LineRed()
        LineBlue()
    End Sub

    ''' <summary>
    ''' The order of the checks sets the priority: OFF, then ALL (only when preview is off), then
    ''' preview, then save, then the MultiSWi = "OFF" case. If more than one holds, only the first
    ''' one runs.
    ''' </summary>
    Private Sub LineIn6x_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN6.Click

        ' In OFF mode a click on input 6 clears both stored entries at index 5 and redraws, but
        ' only if one of them is non-zero. OFFOK is reset either way.
        If OFFPress Then
            If outr1(5) <> 0 Or outr2(5) <> 0 Then
                outr1(5) = 0
                outr2(5) = 0
                PictureBox3.Refresh()
                LineRed()
            End If
            OFFOK = False
            Exit Sub
        ElseIf PREVPress = False And OFFPress = False Then
            If ALLPress Then
                Finalimage = 6
                one_of_All_Lines()
                Exit Sub
            End If
        End If
        ' Finalimage and dest_source are assigned before Preview_Channel is called. The green tile
        ' image is set last, after both reset calls.
        If PREVPress = True Then
            Finalimage = 6
            dest_source = "0D"
            Preview_Channel()
            LineInOffx()
            LineOutOffx()
            LineIN6.BackgroundImage = InImageGreen.Images(13)
        ElseIf SAVEPress Then
            Finalimage = 6
            dest_source = "0D"
            LineInOffx()
            LineOutOffx()
            LineIN6.BackgroundImage = InImageGreen.Images(13)
        ElseIf MultiSWi = "OFF" Then
            LineInR = 6
            LineInAllx()
        End If
    End Sub

    ''' <summary>
    ''' Follows the same branch order as the input 6 handler, using index 6, Finalimage 7,
    ''' dest_source "0E" and green image 14.
    ''' </summary>
    Private Sub LineIn7x_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN7.Click

        If OFFPress Then
            If outr1(6) <> 0 Or outr2(6) <> 0 Then
                outr1(6) = 0
                outr2(6) = 0
                PictureBox3.Refresh()
                LineRed()
            End If
            OFFOK = False
            Exit Sub
        ElseIf PREVPress = False And OFFPress = False Then
            If ALLPress Then
                Finalimage = 7
                one_of_All_Lines()
                Exit Sub
            End If
        End If
        If PREVPress = True Then
            Finalimage = 7
            dest_source = "0E"
            Preview_Channel()
            LineInOffx()
            LineOutOffx()
            LineIN7.BackgroundImage = InImageGreen.Images(14)
        ElseIf SAVEPress = True Then
            Finalimage = 7
            dest_source = "0E"
            LineInOffx()
            LineOutOffx()
            LineIN7.BackgroundImage = InImageGreen.Images(14)
        ElseIf MultiSWi = "OFF" Then
            LineInR = 7
            LineInAllx()
        End If
    End Sub

    ''' <summary>
    ''' Follows the same branch order as the input 6 handler, using index 7, Finalimage 8,
    ''' dest_source "0F" and green image 15.
    ''' </summary>
    Private Sub LineIn8x_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN8.Click

        If OFFPress Then
            If outr1(7) <> 0 Or outr2(7) <> 0 Then
                outr1(7) = 0
                outr2(7) = 0
                PictureBox3.Refresh()
                LineRed()
            End If
            OFFOK = False
            Exit Sub
        ElseIf PREVPress = False And OFFPress = False Then
            If ALLPress Then
                Finalimage = 8
                one_of_All_Lines()
                Exit Sub
            End If
        End If
        If PREVPress = True Then
            Finalimage = 8
            dest_source = "0F"
            Preview_Channel()
            LineInOffx()
            LineOutOffx()
            LineIN8.BackgroundImage = InImageGreen.Images(15)
        ElseIf SAVEPress = True Then
            Finalimage = 8
            dest_source = "0F"
            LineInOffx()
            LineOutOffx()
            LineIN8.BackgroundImage = InImageGreen.Images(15)
        ElseIf MultiSWi = "OFF" Then
            LineInR = 8
            LineInAllx()
        End If
    End Sub

    ''' <summary>
    ''' Setting LineDbClick back to 0 lets the MouseLeave handlers reset tile images again after a
    ''' double-click.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        LineDbClick = 0
    End Sub
    ''' <summary>
    ''' Hover handlers do nothing in save or preview mode. Input n uses INImage index n + 7 for its
    ''' hover image and InImageGreen index n + 7 for its green image.
    ''' </summary>
    Private Sub LineIn1x_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN1.MouseEnter

        If SAVEPress Or PREVPress Then Exit Sub
        LineIN1.BackgroundImage = INImage.Images(8)
        LineIn1xxx()
        If LineOutR = 1 Then LineINAlls(0).BackgroundImage = InImageGreen.Images(8)
        ' A tile also turns green when it is the input stored for output LineOutDel. For example,
        ' LineOutDel = 3 with outr1(2) = 5 makes hovering input 5 show InImageGreen.Images(12).
        If LineOutDel > 0 Then
            If outr1(LineOutDel - 1) = 1 Or outr2(LineOutDel - 1) = 1 Then LineINAlls(0).BackgroundImage = InImageGreen.Images(8)
        End If
        ' Each hover and leave handler ends by giving focus to PictureBox3.
        PictureBox3.Focus()
    End Sub
    Private Sub LineIn2x_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN2.MouseEnter

        If SAVEPress Or PREVPress Then Exit Sub
        LineIN2.BackgroundImage = INImage.Images(9)
        LineIn1xxx()
        If LineInR = 2 Then LineINAlls(1).BackgroundImage = InImageGreen.Images(9)
        If LineOutDel > 0 Then
            If outr1(LineOutDel - 1) = 2 Or outr2(LineOutDel - 1) = 2 Then LineINAlls(1).BackgroundImage = InImageGreen.Images(9)
        End If
        PictureBox3.Focus()
    End Sub
    Private Sub LineIn3x_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN3.MouseEnter

        If SAVEPress Or PREVPress Then Exit Sub
        LineIN3.BackgroundImage = INImage.Images(10)
        LineIn1xxx()
        If LineInR = 3 Then LineINAlls(2).BackgroundImage = InImageGreen.Images(10)
        If LineOutDel > 0 Then
            If outr1(LineOutDel - 1) = 3 Or outr2(LineOutDel - 1) = 3 Then LineINAlls(2).BackgroundImage = InImageGreen.Images(10)
        End If
        PictureBox3.Focus()
    End Sub
    Private Sub LineIn4x_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN4.MouseEnter

        If SAVEPress Or PREVPress Then Exit Sub
        LineIN4.BackgroundImage = INImage.Images(11)
        LineIn1xxx()
        If LineInR = 4 Then LineINAlls(3).BackgroundImage = InImageGreen.Images(11)
        If LineOutDel > 0 Then
            If outr1(LineOutDel - 1) = 4 Or outr2(LineOutDel - 1) = 4 Then LineINAlls(3).BackgroundImage = InImageGreen.Images(11)
        End If
        PictureBox3.Focus()
    End Sub
    Private Sub LineIn5x_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN5.MouseEnter

        If SAVEPress Or PREVPress Then Exit Sub
        LineIN5.BackgroundImage = INImage.Images(12)
        LineIn1xxx()
        If LineInR = 5 Then LineINAlls(4).BackgroundImage = InImageGreen.Images(12)
        If LineOutDel > 0 Then
            If outr1(LineOutDel - 1) = 5 Or outr2(LineOutDel - 1) = 5 Then LineINAlls(4).BackgroundImage = InImageGreen.Images(12)
        End If
        PictureBox3.Focus()
    End Sub
    Private Sub LineIn6x_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN6.MouseEnter

        If SAVEPress Or PREVPress Then Exit Sub
        LineIN6.BackgroundImage = INImage.Images(13)
        LineIn1xxx()
        If LineInR = 6 Then LineINAlls(5).BackgroundImage = InImageGreen.Images(13)
        If LineOutDel > 0 Then
            If outr1(LineOutDel - 1) = 6 Or outr2(LineOutDel - 1) = 6 Then LineINAlls(5).BackgroundImage = InImageGreen.Images(13)
        End If
        PictureBox3.Focus()
    End Sub
    Private Sub LineIn7x_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN7.MouseEnter

        If SAVEPress Or PREVPress Then Exit Sub
        LineIN7.BackgroundImage = INImage.Images(14)
        LineIn1xxx()
        If LineInR = 7 Then LineINAlls(6).BackgroundImage = InImageGreen.Images(14)
        If LineOutDel > 0 Then
            If outr1(LineOutDel - 1) = 7 Or outr2(LineOutDel - 1) = 7 Then LineINAlls(6).BackgroundImage = InImageGreen.Images(14)
        End If
        PictureBox3.Focus()
    End Sub
    Private Sub LineIn8x_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN8.MouseEnter

        If SAVEPress Or PREVPress Then Exit Sub
        LineIN8.BackgroundImage = INImage.Images(15)
        LineIn1xxx()
        If LineInR = 8 Then LineINAlls(7).BackgroundImage = InImageGreen.Images(15)
        If LineOutDel > 0 Then
            If outr1(LineOutDel - 1) = 8 Or outr2(LineOutDel - 1) = 8 Then LineINAlls(7).BackgroundImage = InImageGreen.Images(15)
        End If
        PictureBox3.Focus()
    End Sub

    ''' <summary>
    ''' A leave handler resets all input tiles through LineInOffx and then runs
    ''' LineIn1xAll_MouseLeave. It is skipped while a double-click is pending (LineDbClick = 1) or
    ''' in save or preview mode.
    ''' </summary>
    Private Sub LineIn1x_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN1.MouseLeave

        If LineDbClick = 1 Or SAVEPress Or PREVPress Then Exit Sub
        LineInOffx()
        LineIn1xAll_MouseLeave()
        PictureBox3.Focus()
    End Sub
    Private Sub LineIn2x_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN2.MouseLeave

        If LineDbClick = 1 Or SAVEPress Or PREVPress Then Exit Sub
        LineInOffx()
        LineIn1xAll_MouseLeave()
        PictureBox3.Focus()
    End Sub
    Private Sub LineIn3x_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN3.MouseLeave

        If LineDbClick = 1 Or SAVEPress Or PREVPress Then Exit Sub
        LineInOffx()
        LineIn1xAll_MouseLeave()
        PictureBox3.Focus()
    End Sub
    Private Sub LineIn4x_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN4.MouseLeave

        If LineDbClick = 1 Or SAVEPress Or PREVPress Then Exit Sub
        LineInOffx()
        LineIn1xAll_MouseLeave()
        PictureBox3.Focus()
    End Sub
    Private Sub LineIn5x_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN5.MouseLeave

        If LineDbClick = 1 Or SAVEPress Or PREVPress Then Exit Sub
        LineInOffx()
        LineIn1xAll_MouseLeave()
        PictureBox3.Focus()
    End Sub
    Private Sub LineIn6x_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN6.MouseLeave

        If LineDbClick = 1 Or SAVEPress Or PREVPress Then Exit Sub
        LineInOffx()
        LineIn1xAll_MouseLeave()
        PictureBox3.Focus()
    End Sub
    Private Sub LineIn7x_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN7.MouseLeave

        If LineDbClick = 1 Or SAVEPress Or PREVPress Then Exit Sub
        LineInOffx()
        LineIn1xAll_MouseLeave()
        PictureBox3.Focus()
    End Sub
    Private Sub LineIn8x_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineIN8.MouseLeave

        If LineDbClick = 1 Or SAVEPress Or PREVPress Then Exit Sub
        LineInOffx()
        LineIn1xAll_MouseLeave()
        PictureBox3.Focus()
    End Sub

    ''' <summary>
    ''' Output n shows OutImage index n + 7 on hover. It turns green with OutImageGreen index n + 7
    ''' when it is the selected LineOutR or the pending LineOutDel.
    ''' </summary>
    Private Sub LineOut1x_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut1.MouseEnter

        If SAVEPress Or PREVPress Then Exit Sub
        LineOut1.BackgroundImage = OutImage.Images(8)
        LineIn1xxx()
        If LineOutR = 1 Then LineOutAlls(0).BackgroundImage = OutImageGreen.Images(8)
        If LineOutDel = 1 Then LineOutAlls(0).BackgroundImage = OutImageGreen.Images(8)
        PictureBox3.Focus()
    End Sub
    Private Sub LineOut2x_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut2.MouseEnter

        If SAVEPress Or PREVPress Then Exit Sub
        LineOut2.BackgroundImage = OutImage.Images(9)
        LineIn1xxx()
        If LineOutR = 2 Then LineOutAlls(1).BackgroundImage = OutImageGreen.Images(9)
        If LineOutDel = 2 Then LineOutAlls(1).BackgroundImage = OutImageGreen.Images(9)
        PictureBox3.Focus()
    End Sub
    Private Sub LineOut3x_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut3.MouseEnter

        If SAVEPress Or PREVPress Then Exit Sub
        LineOut3.BackgroundImage = OutImage.Images(10)
        LineIn1xxx()
        If LineOutR = 3 Then LineOutAlls(2).BackgroundImage = OutImageGreen.Images(10)
        If LineOutDel = 3 Then LineOutAlls(2).BackgroundImage = OutImageGreen.Images(10)
        PictureBox3.Focus()
    End Sub
    Private Sub LineOut4x_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut4.MouseEnter

        If SAVEPress Or PREVPress Then Exit Sub
        LineOut4.BackgroundImage = OutImage.Images(11)
        LineIn1xxx()
        If LineOutR = 4 Then LineOutAlls(3).BackgroundImage = OutImageGreen.Images(11)
        If LineOutDel = 4 Then LineOutAlls(3).BackgroundImage = OutImageGreen.Images(11)
        PictureBox3.Focus()
    End Sub
    Private Sub LineOut5x_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut5.MouseEnter

        If SAVEPress Or PREVPress Then Exit Sub
        LineOut5.BackgroundImage = OutImage.Images(12)
        LineIn1xxx()
        If LineOutR = 5 Then LineOutAlls(4).BackgroundImage = OutImageGreen.Images(12)
        If LineOutDel = 5 Then LineOutAlls(4).BackgroundImage = OutImageGreen.Images(12)
        PictureBox3.Focus()
    End Sub
    Private Sub LineOut6x_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut6.MouseEnter

        If SAVEPress Or PREVPress Then Exit Sub
        LineOut6.BackgroundImage = OutImage.Images(13)
        LineIn1xxx()
        If LineOutR = 6 Then LineOutAlls(5).BackgroundImage = OutImageGreen.Images(13)
        If LineOutDel = 6 Then LineOutAlls(5).BackgroundImage = OutImageGreen.Images(13)
        PictureBox3.Focus()
    End Sub
    Private Sub LineOut7x_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut7.MouseEnter

        If SAVEPress Or PREVPress Then Exit Sub
        LineOut7.BackgroundImage = OutImage.Images(14)
        LineIn1xxx()
        If LineOutR = 7 Then LineOutAlls(6).BackgroundImage = OutImageGreen.Images(14)
        If LineOutDel = 7 Then LineOutAlls(6).BackgroundImage = OutImageGreen.Images(14)
        PictureBox3.Focus()
    End Sub
    Private Sub LineOut8x_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut8.MouseEnter

        If SAVEPress Or PREVPress Then Exit Sub
        LineOut8.BackgroundImage = OutImage.Images(15)
        LineIn1xxx()
        If LineOutR = 8 Then LineOutAlls(7).BackgroundImage = OutImageGreen.Images(15)
        If LineOutDel = 8 Then LineOutAlls(7).BackgroundImage = OutImageGreen.Images(15)
        PictureBox3.Focus()
    End Sub

    ''' <summary>
    ''' Output leave handlers follow the same guards as the input leave handlers, but reset through
    ''' LineOutOffx and LineOut1xAll_MouseLeave.
    ''' </summary>
    Private Sub LineOut1x_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut1.MouseLeave

        If LineDbClick = 1 Or SAVEPress Or PREVPress Then Exit Sub
        LineOutOffx()
        LineOut1xAll_MouseLeave()
        PictureBox3.Focus()
    End Sub
    Private Sub LineOut2x_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut2.MouseLeave

        If LineDbClick = 1 Or SAVEPress Or PREVPress Then Exit Sub
        LineOutOffx()
        LineOut1xAll_MouseLeave()
        PictureBox3.Focus()
    End Sub
    Private Sub LineOut3x_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut3.MouseLeave

        If LineDbClick = 1 Or SAVEPress Or PREVPress Then Exit Sub
        LineOutOffx()
        LineOut1xAll_MouseLeave()
        PictureBox3.Focus()
    End Sub
    Private Sub LineOut4x_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut4.MouseLeave

        If LineDbClick = 1 Or SAVEPress Or PREVPress Then Exit Sub
        LineOutOffx()
        LineOut1xAll_MouseLeave()
        PictureBox3.Focus()
    End Sub
    Private Sub LineOut5x_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut5.MouseLeave

        If LineDbClick = 1 Or SAVEPress Or PREVPress Then Exit Sub
        LineOutOffx()
        LineOut1xAll_MouseLeave()
        PictureBox3.Focus()
    End Sub
    Private Sub LineOut6x_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut6.MouseLeave

        If LineDbClick = 1 Or SAVEPress Or PREVPress Then Exit Sub
        LineOutOffx()
        LineOut1xAll_MouseLeave()
        PictureBox3.Focus()
    End Sub
    Private Sub LineOut7x_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut7.MouseLeave

        If LineDbClick = 1 Or SAVEPress Or PREVPress Then Exit Sub
        LineOutOffx()
        LineOut1xAll_MouseLeave()
        PictureBox3.Focus()
    End Sub
    Private Sub LineOut8x_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineOut8.MouseLeave

        If LineDbClick = 1 Or SAVEPress Or PREVPress Then Exit Sub
        LineOutOffx()
        LineOut1xAll_MouseLeave()
        PictureBox3.Focus()
    End Sub
#End Region
    ''' <summary>
    ''' Busy-waits for at least 1000 ms by comparing Environment.TickCount against its start value.
    ''' It calls Application.DoEvents on every pass, so other UI events, including the handlers in
    ''' this class, can run during the wait.
    ''' </summary>
    Private Sub Delay3S()
        Dim StartTime As Integer
        StartTime = Environment.TickCount
        Do
            If Environment.TickCount - StartTime >= 1000 Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
    End Sub
    ''' <summary>
    ''' Uses the same pumped busy-wait, with a 300 ms threshold.
    ''' </summary>
    Private Sub Delay1S()
        Dim StartTime As Integer
        StartTime = Environment.TickCount
        Do
            If Environment.TickCount - StartTime >= 300 Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
    End Sub
    ''' <summary>
    ''' Uses the same pumped busy-wait, with a 100 ms threshold.
    ''' </summary>
    Private Sub Delay0S()
        Dim StartTime As Integer
        StartTime = Environment.TickCount
        Do
            If Environment.TickCount - StartTime >= 100 Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
    End Sub
    ''' <summary>
    ''' Writes one command for each output with a non-zero outr1 entry and checks LL for the
    ''' matching reply string. Both success and any error reach L0, so the port is closed either
    ''' way.
    ''' </summary>
    Private Sub SendOutr1()
        On Error GoTo L0
        COMPortON()
        ' For example, outr1(2) = 5 gives TxR(2) = "SBI05O03" and RxR(2) = "SBUD05O3". Entries of
        ' 0 still get strings, but the send loop skips them.
        For i = 0 To 7
            TxR(i) = "SBI0" & outr1(i) & "O0" & i + 1
        Next

        For i = 0 To 7
            RxR(i) = "SBUD0" & outr1(i) & "O" & i + 1
        Next

        For i = 0 To 7
            If outr1(i) <> 0 Then
                SerialPort1.Write(TxR(i))
                ' Every branch of this inner Do leaves it, so its body runs once per output.
                Do
                    Thread.Sleep(400)
                    ' LL is checked once, 400 ms after the write.
                    If LL = RxR(i) Then
                        Exit Do
                    Else
                        Dim StartTime As Integer
                        StartTime = Environment.TickCount
                        ' If that check fails, the entry is cleared after a further 3000 ms of
                        ' message pumping. LL is not checked again during this wait.
                        Do
                            If Environment.TickCount - StartTime >= 3000 Then
                                outr1(i) = 0
                                Exit Do
                            End If
                            Application.DoEvents()
                        Loop
                        Exit Do
                    End If
                Loop
            End If
        Next
' Reached after normal completion as well as after an error.
L0:
        COMPortOFF()
    End Sub
    ''' <summary>
    ''' Cmout is a 1-based output number, and outr1(Cmout - 1) must already hold its input number.
    ''' Runningcommand stays True while the reply is awaited.
    ''' </summary>
    Private Sub SendOutr1C(ByVal Cmout As Integer)
        On Error GoTo L0
        Dim Check3 As Boolean
        Dim Buffer() As Byte = New Byte(0) {}
        Runningcommand = True

        On Error GoTo L0
        If Check_Link = True Then
            COMPortON()
            Check3 = False
            LL = ""
            Dim Loutports As String
            ' For example, Cmout = 3 with outr1(2) = 5 builds "Output03 05;". An input number of
            ' 10 or more would make the second field three characters long.
            Loutports = "Output0" & Cmout & " 0" & outr1(Cmout - 1) & ";"
            ' The same text goes to the serial port or to WskClient, depending on RunByInternet.
            If RunByInternet = False Then
                SerialPort1.Write(Loutports)
            Else
                WskClient.SendData(Loutports)
            End If
            Dim StartTime As Integer
            StartTime = Environment.TickCount
            ' Application.DoEvents runs on each pass, and the loop ends when LL matches a reply or
            ' TimeOutdelaytime milliseconds have passed.
            Do
                If LL = DeviceName & " 00" & ";" Then
                    Dim gx As Graphics
                    gx = PictureBox3.CreateGraphics
                    ' The line and the COut row are those of output Cmout. Its outr1 entry must be
                    ' 1 to 8, because it is used minus one as an index.
                    gx.DrawLine(Penblue, 0, LineInY(outr1(Cmout - 1) - 1), 210, LineOutY(Cmout - 1))
                    For j = 0 To 7
                        COut(Cmout - 1, j).Image = My.Resources.z324
                    Next
                    COut(Cmout - 1, outr1(Cmout - 1) - 1).Image = My.Resources.z323
                    outr2(Cmout - 1) = 0
                    Exit Do
                ElseIf LL = DeviceName & " 01" & ";" Then
                    Exit Do
                Else
                    If Environment.TickCount - StartTime >= TimeOutdelaytime Then
                        Exit Do
                    End If
                End If
                Application.DoEvents()
            Loop
            ' LL is cleared so that a later command does not match this reply. The Exit Sub skips
            ' L0, so on this path COMPortOFF is not called and CrossSerialCheck keeps its value.
            LL = ""
            ToolB.BackgroundImage = My.Resources.BlackText
            Application.DoEvents()
            Runningcommand = False
            Exit Sub
        End If
' L0 is reached on any error and also when Check_Link is False. It resets the toolbar, clears
' Runningcommand, closes the port and clears CrossSerialCheck.
L0:
        Runningcommand = False
        ToolB.BackgroundImage = My.Resources.BlackText
        Application.DoEvents()
        COMPortOFF()
        CrossSerialCheck = False

    End Sub
    Private Sub ResetTest()
    End Sub
    ''' <summary>
    ''' Unlike SendOutr1, this resets the tile images first and writes each command one character at
    ''' a time. Each reply is awaited with a visible wait state. On success it also draws the result
    ''' and switches multi-switch to "ON".
    ''' </summary>
    Public Sub SendOutr1_1()
        On Error GoTo L0
        COMPortON()
        LineInOffx()
        LineOutOffx()
        For i = 0 To 7
            TxR(i) = "SBI0" & outr1(i) & "O0" & i + 1
        Next

        For i = 0 To 7
            RxR(i) = "SBUD0" & outr1(i) & "O" & i + 1
        Next

        For i = 0 To 7
            If outr1(i) <> 0 Then
                Dim temp As String
                temp = TxR(i)
                ' The loop writes exactly eight characters, one every 5 ms. That is the full
                ' length of TxR when outr1(i) is a single digit: "SBI0" plus digit plus "O0" plus
                ' digit.
                For j = 0 To 7
                    Thread.Sleep(5)
                    SerialPort1.Write(temp.Chars(j))
                Next
                Dim ln As Integer
                ln = Environment.TickCount
                ' For the first 1000 ms this loop spins without pumping messages. From 1000 ms on,
                ' it shows WaitText and pumps on each pass. At 3000 ms it clears the output's
                ' entry, shows BlankText and gives up.
                Do While LL <> RxR(i)
                    If Environment.TickCount - ln >= 1000 Then
                        ToolB.BackgroundImage = My.Resources.WaitText
                        Application.DoEvents()
                    End If
                    If Environment.TickCount - ln >= 3000 Then
                        outr1(i) = 0
                        ToolB.BackgroundImage = My.Resources.BlankText
                        Application.DoEvents()
                        Exit Do
                    End If
                Loop
                ' Checked again after the loop, because a timeout also ends the loop. On a timeout
                ' outr1(i) is already 0, so nothing is drawn.
                If LL = RxR(i) Then
                    ToolB.BackgroundImage = My.Resources.BlackText
                    Application.DoEvents()
                    Dim gx As Graphics
                    gx = PictureBox3.CreateGraphics
                    ' The line runs from x = 0 at the input's height to x = 210 at the output's
                    ' height. For example, outr1(2) = 5 joins LineInY(4) to LineOutY(2).
                    gx.DrawLine(Penblue, 0, LineInY(outr1(i) - 1), 210, LineOutY(i))
                    ' The whole COut row for this output is set to z324, then only the column of
                    ' the routed input gets z323, so one cell per row differs.
                    For j = 0 To 7
                        COut(i, j).Image = My.Resources.z324
                    Next
                    COut(i, outr1(i) - 1).Image = My.Resources.z323
                    KBC.Refresh()
                    outr2(i) = 0
                End If
            End If
        Next
        ' This is reached only when no error was raised. Any outputs that timed out are already 0
        ' and will not be drawn by Refresh_graph.
        ToolB.BackgroundImage = My.Resources.BlackText
        Application.DoEvents()
        MultiSWi = "ON"
        MultiSWButton.BackgroundImage = My.Resources.PLAY_ON
        Refresh_graph()
        Application.DoEvents()
        COMPortOFF()
        Exit Sub
' On error, the multi-switch button is re-enabled and set to "OFF" with the PLAY1 image. The port
' is closed.
L0:
        ToolB.BackgroundImage = My.Resources.BlackText
        Application.DoEvents()
        MultiSWButton.Enabled = True
        COMPortOFF()
        MultiSWi = "OFF"
        MultiSWButton.BackgroundImage = My.Resources.PLAY1
        ' Any output with a non-zero outr2 entry has its outr1 cleared, so it is not treated as
        ' routed.
        For j = 0 To 7
            If outr2(j) > 0 Then
                outr1(j) = 0
            End If
        Next
    End Sub
    ''' <summary>
    ''' Redraws the routing for every non-zero outr1 entry in the same way as a confirmed send,
    ''' without any port traffic.
    ''' </summary>
    Private Sub Just_DrawOutr1()
        On Error GoTo L0
        LineInOffx()
        LineOutOffx()
        For i = 0 To 7
            If outr1(i) <> 0 Then
                Dim g As Graphics
                g = PictureBox3.CreateGraphics
                g.DrawLine(Penblue, 0, LineInY(outr1(i) - 1), 210, LineOutY(i))
                For j = 0 To 7
                    COut(i, j).Image = My.Resources.z324
                Next
                COut(i, outr1(i) - 1).Image = My.Resources.z323
                KBC.Refresh()
                outr2(i) = 0
            End If
        Next
        ' The graph is refreshed only when multi-switch is already "ON". This method never changes
        ' MultiSWi except on error.
        If MultiSWi = "ON" Then
            MultiSWButton.BackgroundImage = My.Resources.PLAY_ON
            Refresh_graph()
            Application.DoEvents()
        End If
        Exit Sub
' The error path uses the same reset as SendOutr1_1, including closing the port, even though this
' method never opens it.
L0:
        MultiSWButton.Enabled = True
        COMPortOFF()
        MultiSWi = "OFF"
        MultiSWButton.BackgroundImage = My.Resources.PLAY1
        For j = 0 To 7
            If outr2(j) > 0 Then
                outr1(j) = 0
            End If
        Next
    End Sub
End Class
