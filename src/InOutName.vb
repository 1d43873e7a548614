''' <summary>
''' Lets the user pick one of 27 icons and type a name, then writes both onto the input or output
''' line currently selected in SwitchAP1. On load the 27 picker buttons are gathered into Image27,
''' and each one gets its icon from Image27x in the same order. Clicking a picker copies its icon to
''' the NameButton28 preview and records its 1-based number in ImageR. OK reads SwitchAP1.LineInR
''' and LineOutR to find the target line, stores the text, icon and ImageR there, then runs the
''' Cancel path. Cancel, which also runs when the window closes, resets this form and SwitchAP1's
''' selection state, then hides the form so it can be shown again.
''' </summary>
Public Class InOutName
    ''' <summary>
    ''' Number of the chosen icon, counted from 1, so Button1 gives 1 and Button27 gives 27. It is
    ''' one more than the icon's Image27x index, and 0 means no icon has been picked since the last
    ''' reset.
    ''' </summary>
    Dim ImageR As Integer
    ''' <summary>
    ''' Declared with upper bound 27, so it has 28 slots; load fills slots 0 to 26, and slot 27
    ''' stays Nothing.
    ''' </summary>
    Public Image27(27) As Button
    Dim bmp As Bitmap = New Bitmap(My.Resources.x31)
    Dim i As Integer
    Private Sub InOutName_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Image27(0) = Button1  '0
        Image27(1) = Button2  '1
        Image27(2) = Button3  '2
        Image27(3) = Button4  '3
        Image27(4) = Button5  '4
        Image27(5) = Button6  '5
        Image27(6) = Button7  '6
        Image27(7) = Button8  '7
        Image27(8) = Button9  '8
        Image27(9) = Button10  '9
        Image27(10) = Button11  '10
        Image27(11) = Button12  '11
        Image27(12) = Button13  '12
        Image27(13) = Button14  '13
        Image27(14) = Button15  '14
        Image27(15) = Button16  '15
        Image27(16) = Button17  '16
        Image27(17) = Button18  '17
        Image27(18) = Button19  '18
        Image27(19) = Button20  '19
        Image27(20) = Button21  '20
        Image27(21) = Button22  '21
        Image27(22) = Button23  '22
        Image27(23) = Button24  '23
        Image27(24) = Button25  '24
        Image27(25) = Button26  '25
        Image27(26) = Button27  '26
        ' Button k+1 sits at index k and takes Image27x item k, so the icon order on screen
        ' follows the order of the image collection. Image27x must hold at least 27 images for
        ' this loop to complete.
        For i = 0 To 26
            Image27(i).BackgroundImage = Image27x.Images.Item(i)

        Next i

    End Sub
    ''' <summary>
    ''' Each of the 27 click handlers follows this pattern: button N sets ImageR to N and shows its
    ''' icon in the preview. Picking again overwrites both, so only the last pick counts.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ImageR = 1
        NameButton28.BackgroundImage = Button1.BackgroundImage
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ImageR = 2
        NameButton28.BackgroundImage = Button2.BackgroundImage
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ImageR = 3
        NameButton28.BackgroundImage = Button3.BackgroundImage
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ImageR = 4
        NameButton28.BackgroundImage = Button4.BackgroundImage
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ImageR = 5
        NameButton28.BackgroundImage = Button5.BackgroundImage
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ImageR = 6
        NameButton28.BackgroundImage = Button6.BackgroundImage
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ImageR = 7
        NameButton28.BackgroundImage = Button7.BackgroundImage
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ImageR = 8
        NameButton28.BackgroundImage = Button8.BackgroundImage
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ImageR = 9
        NameButton28.BackgroundImage = Button9.BackgroundImage
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ImageR = 10
        NameButton28.BackgroundImage = Button10.BackgroundImage
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ImageR = 11
        NameButton28.BackgroundImage = Button11.BackgroundImage
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ImageR = 12
        NameButton28.BackgroundImage = Button12.BackgroundImage
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ImageR = 13
        NameButton28.BackgroundImage = Button13.BackgroundImage
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ImageR = 14
        NameButton28.BackgroundImage = Button14.BackgroundImage
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ImageR = 15
        NameButton28.BackgroundImage = Button15.BackgroundImage
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ImageR = 16
        NameButton28.BackgroundImage = Button16.BackgroundImage
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ImageR = 17
        NameButton28.BackgroundImage = Button17.BackgroundImage
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ImageR = 18
        NameButton28.BackgroundImage = Button18.BackgroundImage
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ImageR = 19
        NameButton28.BackgroundImage = Button19.BackgroundImage
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        ImageR = 20
        NameButton28.BackgroundImage = Button20.BackgroundImage
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        ImageR = 21
        NameButton28.BackgroundImage = Button21.BackgroundImage
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        ImageR = 22
        NameButton28.BackgroundImage = Button22.BackgroundImage
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        ImageR = 23
        NameButton28.BackgroundImage = Button23.BackgroundImage
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        ImageR = 24
        NameButton28.BackgroundImage = Button24.BackgroundImage
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        ImageR = 25
        NameButton28.BackgroundImage = Button25.BackgroundImage
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        ImageR = 26
        NameButton28.BackgroundImage = Button26.BackgroundImage
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        ImageR = 27
        NameButton28.BackgroundImage = Button27.BackgroundImage
    End Sub
    ''' <summary>
    ''' NameText is copied as is, so an empty box gives the line an empty label. If no icon has been
    ''' picked since the last reset, ImageR 0 and the preview's current background are stored.
    ''' </summary>
    Private Sub OKButton29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton29.Click
        ' LineInR and LineOutR are 1-based selections where 0 means none, and subtracting 1 turns
        ' them into array indexes; for example, LineInR 3 writes LineINAlls(2) and InImageX(2).
        ' Both blocks run if both selections are nonzero.
        If SwitchAP1.LineInR > 0 Then
            SwitchAP1.LineINAlls(SwitchAP1.LineInR - 1).Text = NameText.Text
            SwitchAP1.LineINAlls(SwitchAP1.LineInR - 1).Image = NameButton28.BackgroundImage
            SwitchAP1.InImageX(SwitchAP1.LineInR - 1) = ImageR
        End If
        If SwitchAP1.LineOutR > 0 Then
            SwitchAP1.LineOutAlls(SwitchAP1.LineOutR - 1).Text = NameText.Text
            SwitchAP1.LineOutAlls(SwitchAP1.LineOutR - 1).Image = NameButton28.BackgroundImage
            SwitchAP1.OutImageX(SwitchAP1.LineOutR - 1) = ImageR
        End If
        ' Must come after the writes above, because the Cancel path zeroes the LineInR and
        ' LineOutR values they depend on.
        Call CancelButton30_Click(sender, e)
    End Sub

    Private Sub CancelButton30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton30.Click
        SwitchAP1.LineInOffx()
        SwitchAP1.LineOutOffx()
        ImageR = 0
        ' Restores the preview by copying the button's own Image property into its background,
        ' undoing any icon shown by a picker click.
        NameButton28.BackgroundImage = NameButton28.Image
        NameText.Text = ""
        SwitchAP1.LineDbClick = 0
        ' Zeroing both selections makes OK write nothing until SwitchAP1 sets a selection again.
        SwitchAP1.LineInR = 0
        SwitchAP1.LineOutR = 0
        SwitchAP1.Enabled = True
        SwitchAP1.LineRed()
        ' LineRed always runs, while LineBlue runs only when neither PREVPress nor ALLPress is
        ' set, so what SwitchAP1 does here depends on those flags at the moment this form is
        ' dismissed.
        If SwitchAP1.PREVPress = False And SwitchAP1.ALLPress = False Then SwitchAP1.LineBlue()
        ' Hides instead of closing, so this instance and its Image27 mapping stay in place for the
        ' next showing, and Load does not run again.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Closing the window discards edits exactly as Cancel does and resets SwitchAP1 the same way.
    ''' e.Cancel is left unset, so the close still goes ahead after the hide.
    ''' </summary>
    Private Sub InOutName_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call CancelButton30_Click(sender, e)
    End Sub
End Class
