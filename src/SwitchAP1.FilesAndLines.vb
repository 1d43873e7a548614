' Saves and restores the switch setup as one text of key=value pairs, each ended by a comma, and
' draws and edits the connections between eight inputs and eight outputs. SaveFileSub and
' SaveFileSub2 build that text in FileFindR. LoadFileSub and LoadFileSub2 read it from FileR
' through FileFind, which takes its key in FileFindST and returns its result in FileFindR.
' Connections sit in outr2 (drawn red) and outr1 (drawn blue), indexed by output and holding a
' 1-based input number, 0 meaning none. The click handlers check OFFPress, then PREVPress, then
' SAVEPress before falling back to normal selection.
Partial Public Class SwitchAP1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every setting is read with the same three steps: clear FileFindR, put the key in FileFindST,
    ''' call FileFind. The order is fixed. The matrix is applied through EditSwitch.OKButtonSub
    ''' before the serial settings. All five serial boxes are filled before COMset.OK_Button_Click
    ''' applies them together.
    ''' </summary>
    Private Sub LoadFileSub(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Matrix Size
        FileFindR = ""
        ' Key text must match what SaveFileSub writes, trailing equals sign included.
        FileFindST = "Matrix="
        FileFind()
        ' An empty or unlisted value matches no case, so no radio button changes and OKButtonSub
        ' still runs with whatever was checked before.
        Select Case FileFindR
            Case "2x2"
                EditSwitch.By2x2.Checked = True
            Case "2x40"
                EditSwitch.By2x40.Checked = True
            Case "2x4"
                EditSwitch.By2x4.Checked = True
            Case "2x8"
                EditSwitch.By2x8.Checked = True
            Case "4x1"
                EditSwitch.By4x1.Checked = True
            Case "4x2"
                EditSwitch.By4x2.Checked = True
            Case "4x4"
                EditSwitch.By4x4.Checked = True
            Case "4x8"
                EditSwitch.By4x8.Checked = True
            Case "6x4"
                EditSwitch.By6x4.Checked = True
            Case "6x6"
                EditSwitch.By6x6.Checked = True
            Case "8x1"
                EditSwitch.By8x1.Checked = True
            Case "8x2"
                EditSwitch.By8x2.Checked = True
            Case "8x4"
                EditSwitch.By8x4.Checked = True
            Case "8x8"
                EditSwitch.By8x8.Checked = True
        End Select
        EditSwitch.OKButtonSub()
        FileFindR = ""
        FileFindST = "BaudRate="
        FileFind()
        ' Values go into the boxes as plain text with no checks; an absent key puts an empty
        ' string there.
        COMset.BaudRateBox.Text = FileFindR
        FileFindR = ""
        FileFindST = "DataBits="
        FileFind()
        COMset.DataBitsBox.Text = FileFindR
        FileFindR = ""
        FileFindST = "Parity="
        FileFind()
        COMset.ParityBox.Text = FileFindR
        FileFindR = ""
        FileFindST = "StopBits="
        FileFind()
        COMset.StopBitsBox.Text = FileFindR
        FileFindR = ""
        FileFindST = "Handshake="
        FileFind()
        COMset.HandshakeBox.Text = FileFindR
        ' This handler's own sender and e are passed on, so the dialog's OK logic runs as if its
        ' button had been clicked.
        COMset.OK_Button_Click(sender, e)
        'Label Name
        For i = 0 To 7
            FileFindR = ""
            FileFindST = "InTextX" & CStr(i) & "="
            FileFind()
            LineINAlls(i).Text = FileFindR
        Next i
        For i = 0 To 7
            FileFindR = ""
            FileFindST = "OutTextX" & CStr(i) & "="
            FileFind()
            LineOutAlls(i).Text = FileFindR
        Next i
        'Images
        For i = 0 To 7
            FileFindR = ""
            FileFindST = "InImageX" & CStr(i) & "="
            FileFind()
            ' Val turns a missing or empty value into 0. Stored numbers are 1-based: InImageX(i) =
            ' 5 shows the background of Image27(4), while 0 falls back to NameButton28's
            ' background. A negative number matches neither branch and leaves the label image as
            ' it was.
            InImageX(i) = Val(FileFindR)
            If InImageX(i) > 0 Then
                LineINAlls(i).Image = InOutName.Image27(InImageX(i) - 1).BackgroundImage
            End If
            If InImageX(i) = 0 Then
                LineINAlls(i).Image = InOutName.NameButton28.BackgroundImage
            End If
        Next i
        For i = 0 To 7
            FileFindR = ""
            FileFindST = "OutImageX" & CStr(i) & "="
            FileFind()
            ' Same mapping for outputs: OutImageX2=1 shows Image27(0), and OutImageX2=0 shows the
            ' NameButton28 image.
            OutImageX(i) = Val(FileFindR)
            If OutImageX(i) > 0 Then
                LineOutAlls(i).Image = InOutName.Image27(OutImageX(i) - 1).BackgroundImage
            End If
            If OutImageX(i) = 0 Then
                LineOutAlls(i).Image = InOutName.NameButton28.BackgroundImage
            End If
        Next i
        'Connect to COM1-COM4
        FileFindR = ""
        FileFindST = "COMport="
        FileFind()
        ' Selecting a port reuses the menu click handlers; an empty or other value connects
        ' nothing.
        Select Case FileFindR
            Case "1"
                COM1ToolStripMenuItem_Click(sender, e)
            Case "2"
                COM2ToolStripMenuItem_Click(sender, e)
            Case "3"
                COM3ToolStripMenuItem_Click(sender, e)
            Case "4"
                COM4ToolStripMenuItem_Click(sender, e)
        End Select
        ' The four record types are kept as raw strings, empty when their key is absent.
        FileFindR = ""
        FileFindST = "COM1type="
        FileFind()
        COM1_Record_Type = FileFindR
        FileFindR = ""
        FileFindST = "COM2type="
        FileFind()
        COM2_Record_Type = FileFindR
        FileFindR = ""
        FileFindST = "COM3type="
        FileFind()
        COM3_Record_Type = FileFindR
        FileFindR = ""
        FileFindST = "COM4type="
        FileFind()
        COM4_Record_Type = FileFindR
    End Sub
    ''' <summary>
    ''' Restores the saved connections into outr2 only and clears outr1, so every restored
    ''' connection is red. A missing OutR key gives Val of an empty string, 0, meaning that output
    ''' has no connection.
    ''' </summary>
    Private Sub LoadFileSub2()
        'Last Line Connection
        For i = 0 To 7
            FileFindR = ""
            FileFindST = "OutR" & CStr(i) & "="
            FileFind()
            outr2(i) = Val(FileFindR)
            outr1(i) = 0
        Next i
    End Sub

    ''' <summary>
    ''' Scans FileR from position 1 for the first occurrence of FileFindST and returns the text
    ''' between the end of the key and the next comma. Example: with FileR =
    ''' "BaudRate=9600,DataBits=8," and key "DataBits=", the match is at K = 15 and the comma at j =
    ''' 25, so Mid(FileR, 24, 1) gives "8". Only the first match counts.
    ''' </summary>
    Private Sub FileFind()
        For K = 1 To Len(FileR)
            If Mid(FileR, K, Len(FileFindST)) = FileFindST Then
                ' The comma search starts at K rather than after the key. The keys contain no
                ' comma, so the first comma found ends the value. "Parity=," gives length 0 and an
                ' empty result.
                For j = K To Len(FileR)
                    If Mid(FileR, j, 1) = "," Then
                        FileFindR = Mid(FileR, K + Len(FileFindST), j - (K + Len(FileFindST)))
                        Exit Sub
                    End If
                Next j
            End If
        Next K
    End Sub

    ''' <summary>
    ''' Builds the settings and then the connections in FileFindR and writes them to the chosen
    ''' file, replacing any existing content because append is False. Cancelling the dialog writes
    ''' nothing.
    ''' </summary>
    Private Sub SaveFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveFileMenu.Click
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SaveFileSub()
            SaveFileSub2()
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, FileFindR, False)
        End If
    End Sub
    ''' <summary>
    ''' Starts a fresh buffer in FileFindR, the same field that holds lookup results during loading.
    ''' It appends key=value, pairs spelled exactly as LoadFileSub searches for them.
    ''' </summary>
    Private Sub SaveFileSub()
        FileFindR = ""
        ' The connected port is recognised by which menu item shows both image and text. The first
        ' match from COM1 to COM4 wins. If none matches, no COMport key is written, and a later
        ' load selects no port.
        If COM1Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
            FileFindR = FileFindR & "COMport=1,"
        ElseIf COM2Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
            FileFindR = FileFindR & "COMport=2,"
        ElseIf COM3Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
            FileFindR = FileFindR & "COMport=3,"
        ElseIf COM4Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
            FileFindR = FileFindR & "COMport=4,"
        End If

        ' Only the first checked radio button is written. With none checked, the Matrix key is
        ' left out and a later load leaves the matrix choice unchanged.
        If EditSwitch.By2x2.Checked Then
            FileFindR = FileFindR & "Matrix=2x2,"
        ElseIf EditSwitch.By2x40.Checked Then
            FileFindR = FileFindR & "Matrix=2x40,"
        ElseIf EditSwitch.By2x4.Checked Then
            FileFindR = FileFindR & "Matrix=2x4,"
        ElseIf EditSwitch.By2x8.Checked Then
            FileFindR = FileFindR & "Matrix=2x8,"
        ElseIf EditSwitch.By4x1.Checked Then
            FileFindR = FileFindR & "Matrix=4x1,"
        ElseIf EditSwitch.By4x2.Checked Then
            FileFindR = FileFindR & "Matrix=4x2,"
        ElseIf EditSwitch.By4x4.Checked Then
            FileFindR = FileFindR & "Matrix=4x4,"
        ElseIf EditSwitch.By4x8.Checked Then
            FileFindR = FileFindR & "Matrix=4x8,"
        ElseIf EditSwitch.By6x4.Checked Then
            FileFindR = FileFindR & "Matrix=6x4,"
        ElseIf EditSwitch.By6x6.Checked Then
            FileFindR = FileFindR & "Matrix=6x6,"
        ElseIf EditSwitch.By8x1.Checked Then
            FileFindR = FileFindR & "Matrix=8x1,"
        ElseIf EditSwitch.By8x2.Checked Then
            FileFindR = FileFindR & "Matrix=8x2,"
        ElseIf EditSwitch.By8x4.Checked Then
            FileFindR = FileFindR & "Matrix=8x4,"
        ElseIf EditSwitch.By8x8.Checked Then
            FileFindR = FileFindR & "Matrix=8x8,"
        End If
        FileFindR = FileFindR & "BaudRate=" & COMset.BaudRateBox.Text & ","
        FileFindR = FileFindR & "DataBits=" & COMset.DataBitsBox.Text & ","
        FileFindR = FileFindR & "Parity=" & COMset.ParityBox.Text & ","
        FileFindR = FileFindR & "StopBits=" & COMset.StopBitsBox.Text & ","
        FileFindR = FileFindR & "Handshake=" & COMset.HandshakeBox.Text & ","
        'LineInAllINText
        For i = 0 To 7
            ' Label text is written unescaped, so a comma inside it ends the value at load time: a
            ' label "A,B" reads back as "A".
            FileFindR = FileFindR & "InTextX" & CStr(i) & "=" & LineINAlls(i).Text & ","
        Next i
        'LineOutAll
        For i = 0 To 7
            FileFindR = FileFindR & "OutTextX" & CStr(i) & "=" & LineOutAlls(i).Text & ","
        Next i
        'LineInAllINImage
        For i = 0 To 7
            ' Image numbers are written as the same 1-based values LoadFileSub expects, with 0
            ' meaning the default image.
            FileFindR = FileFindR & "InImageX" & CStr(i) & "=" & CStr(InImageX(i)) & ","
        Next i
        'LineOutAll
        For i = 0 To 7
            FileFindR = FileFindR & "OutImageX" & CStr(i) & "=" & CStr(OutImageX(i)) & ","
        Next i
        FileFindR = FileFindR & "COM1type=" & COM1_Record_Type & ","
        FileFindR = FileFindR & "COM2type=" & COM2_Record_Type & ","
        FileFindR = FileFindR & "COM3type=" & COM3_Record_Type & ","
        FileFindR = FileFindR & "COM4type=" & COM4_Record_Type & ","
    End Sub
    ''' <summary>
    ''' Appends one OutR key per connected output, preferring the red outr2 input over the blue
    ''' outr1, and skips outputs where both are 0. Example: outr2(3) = 0 and outr1(3) = 5 give
    ''' "OutR3=5,", which LoadFileSub2 restores as a red outr2(3) = 5.
    ''' </summary>
    Private Sub SaveFileSub2()
        'Last Line Connection
        For i = 0 To 7
            If outr2(i) > 0 Then
                FileFindR = FileFindR & "OutR" & CStr(i) & "=" & CStr(outr2(i)) & ","
            ElseIf outr1(i) > 0 Then
                FileFindR = FileFindR & "OutR" & CStr(i) & "=" & CStr(outr1(i)) & ","
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Writes only the SaveFileSub settings, without connections, to COMset.sw in the folder named
    ''' by Label4's text. It then releases the serial port before End stops the program. The write
    ''' has to come first because End ends the process at once and nothing after it runs.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMenu.Click
        SaveFileSub()
        My.Computer.FileSystem.WriteAllText(Label4.Text & "\COMset.sw", FileFindR, False)
        SerialPort1.Dispose()
        COMPortOFF()
        End
    End Sub
    ''' <summary>
    ''' Drawing made with CreateGraphics is not kept by the control, so callers Refresh PictureBox3
    ''' and then redraw. The previous Graphics in g is disposed before it is replaced. Each line
    ''' runs from x = 0 at the input's height to x = 210 at the output's height: outr2(2) = 4 draws
    ''' from LineInY(3) to LineOutY(2).
    ''' </summary>
    Public Sub LineRed()
        If g IsNot Nothing Then g.Dispose()
        g = PictureBox3.CreateGraphics
        For i = 0 To 7
            If outr2(i) > 0 Then
                g.DrawLine(PenRed, 0, LineInY(outr2(i) - 1), 210, LineOutY(i))
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Same drawing as LineRed, but for outr1 with Penblue. It also replaces g, so any later
    ''' drawing on g uses this instance.
    ''' </summary>
    Public Sub LineBlue()
        If g IsNot Nothing Then g.Dispose()
        g = PictureBox3.CreateGraphics
        For i = 0 To 7
            If outr1(i) > 0 Then
                g.DrawLine(Penblue, 0, LineInY(outr1(i) - 1), 210, LineOutY(i))
            End If
        Next i
    End Sub

    ''' <summary>
    ''' While a connection is being dragged (LineR = 1), each move clears the picture, redraws the
    ''' red and blue lines, then draws a red line from InOutStX, InOutStY to the cursor. Refresh
    ''' must come first so the previous rubber-band line is erased. The last cursor position is kept
    ''' in xx and yy. In preview mode nothing is drawn.
    ''' </summary>
    Private Sub PictureBox3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseMove
        If PREVPress Then Exit Sub
        If LineR = 1 Then
            PictureBox3.Refresh()
            LineRed()
            LineBlue()
            g.DrawLine(PenRed, InOutStX, InOutStY, e.X, e.Y)
            xx = e.X
            yy = e.Y
        End If
    End Sub

    ''' <summary>
    ''' Output 1 uses array index 0. In off mode a click clears both its connections, or restores
    ''' the red one from prevtemp(0) if it has none. Preview and save modes set Finalimage and the
    ''' code "00" and show image 8 of OutImageGreen; only preview calls Preview_Channel. In every
    ''' other case the click records output 1 in LineOutR for LineOutAllx.
    ''' </summary>
    Private Sub LineOut1x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineOut1.Click
        If OFFPress Then
            ' (x = 0) = False is a not-zero test, so the clear branch runs when either array holds
            ' an input.
            If (outr1(0) = 0) = False Or (outr2(0) = 0) = False Then
                outr1(0) = 0
                outr2(0) = 0
                PictureBox3.Refresh()
                ' Only LineRed follows the refresh, so the picture shows red connections alone
                ' afterwards.
                LineRed()
            Else
                ' A prevtemp(0) of 0 restores nothing and leaves the output unconnected.
                outr2(0) = prevtemp(0)
                PictureBox3.Refresh()
                LineRed()
            End If
            ' OFFOK is cleared after every off-mode click, whether it cleared or restored.
            OFFOK = False
            Exit Sub
        ElseIf PREVPress Then
            ' Finalimage holds the 1-based output number, while dest_source holds the array index
            ' as two hex digits.
            Finalimage = 1
            dest_source = "00"
            Preview_Channel()
            LineInOffx()
            LineOutOffx()
            LineOut1.BackgroundImage = OutImageGreen.Images.Item(8)
            Exit Sub
        ElseIf SAVEPress Then
            ' Save mode takes the same steps as preview except Preview_Channel.
            Finalimage = 1
            dest_source = "00"
            LineInOffx()
            LineOutOffx()
            LineOut1.BackgroundImage = OutImageGreen.Images.Item(8)
            Exit Sub
        End If
        LineOutR = 1
        LineOutAllx()
    End Sub

    ''' <summary>
    ''' Output 2: index 1, code "01", image 9. Across the output handlers the image index is the
    ''' output number + 7.
    ''' </summary>
    Private Sub LineOut2x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineOut2.Click
        If OFFPress Then
            If (outr1(1) = 0) = False Or (outr2(1) = 0) = False Then
                outr1(1) = 0
                outr2(1) = 0
                PictureBox3.Refresh()
                LineRed()
            Else
                outr2(1) = prevtemp(1)
                PictureBox3.Refresh()
                LineRed()
            End If
            OFFOK = False
            Exit Sub
        ElseIf PREVPress Then
            Finalimage = 2
            dest_source = "01"
            Preview_Channel()
            LineInOffx()
            LineOutOffx()
            LineOut2.BackgroundImage = OutImageGreen.Images.Item(9)
            Exit Sub
        ElseIf SAVEPress Then
            Finalimage = 2
            dest_source = "01"
            LineInOffx()
            LineOutOffx()
            LineOut2.BackgroundImage = OutImageGreen.Images.Item(9)
            Exit Sub
        End If
        LineOutR = 2
        LineOutAllx()
    End Sub

    ''' <summary>
    ''' Output 3: index 2, code "02", image 10; the off-mode restore reads prevtemp(2).
    ''' </summary>
    Private Sub LineOut3x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineOut3.Click
        If OFFPress Then
            If (outr1(2) = 0) = False Or (outr2(2) = 0) = False Then
                outr1(2) = 0
                outr2(2) = 0
                PictureBox3.Refresh()
                LineRed()
            Else
                outr2(2) = prevtemp(2)
                PictureBox3.Refresh()
                LineRed()
            End If
            OFFOK = False
            Exit Sub
        ElseIf PREVPress Then
            Finalimage = 3
            dest_source = "02"
            Preview_Channel()
            LineInOffx()
            LineOutOffx()
            LineOut3.BackgroundImage = OutImageGreen.Images.Item(10)
            Exit Sub
        ElseIf SAVEPress Then
            Finalimage = 3
            dest_source = "02"
            LineInOffx()
            LineOutOffx()
            LineOut3.BackgroundImage = OutImageGreen.Images.Item(10)
            Exit Sub
        End If
        LineOutR = 3
        LineOutAllx()
    End Sub

    ''' <summary>
    ''' Output 4: index 3, code "03", image 11.
    ''' </summary>
    Private Sub LineOut4x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineOut4.Click
        If OFFPress Then
            If (outr1(3) = 0) = False Or (outr2(3) = 0) = False Then
                outr1(3) = 0
                outr2(3) = 0
                PictureBox3.Refresh()
                LineRed()
            Else
                outr2(3) = prevtemp(3)
                PictureBox3.Refresh()
                LineRed()
            End If
            OFFOK = False
            Exit Sub
        ElseIf PREVPress Then
            Finalimage = 4
            dest_source = "03"
            Preview_Channel()
            LineInOffx()
            LineOutOffx()
            LineOut4.BackgroundImage = OutImageGreen.Images.Item(11)
            Exit Sub
        ElseIf SAVEPress Then
            Finalimage = 4
            dest_source = "03"
            LineInOffx()
            LineOutOffx()
            LineOut4.BackgroundImage = OutImageGreen.Images.Item(11)
            Exit Sub
        End If
        LineOutR = 4
        LineOutAllx()
    End Sub

    ''' <summary>
    ''' Output 5: index 4, code "04", image 12, and LineOutR = 5 in normal mode.
    ''' </summary>
    Private Sub LineOut5x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineOut5.Click
        If OFFPress Then
            If (outr1(4) = 0) = False Or (outr2(4) = 0) = False Then
                outr1(4) = 0
                outr2(4) = 0
                PictureBox3.Refresh()
                LineRed()
            Else
                outr2(4) = prevtemp(4)
                PictureBox3.Refresh()
                LineRed()
            End If
            OFFOK = False
            Exit Sub
        ElseIf PREVPress Then
            Finalimage = 5
            dest_source = "04"
            Preview_Channel()
            LineInOffx()
            LineOutOffx()
            LineOut5.BackgroundImage = OutImageGreen.Images.Item(12)
            Exit Sub
        ElseIf SAVEPress Then
            Finalimage = 5
            dest_source = "04"
            LineInOffx()
            LineOutOffx()
            LineOut5.BackgroundImage = OutImageGreen.Images.Item(12)
            Exit Sub
        End If
        LineOutR = 5
        LineOutAllx()
    End Sub

    ''' <summary>
    ''' Output 6: index 5, code "05", image 13.
    ''' </summary>
    Private Sub LineOut6x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineOut6.Click
        If OFFPress Then
            If (outr1(5) = 0) = False Or (outr2(5) = 0) = False Then
                outr1(5) = 0
                outr2(5) = 0
                PictureBox3.Refresh()
                LineRed()
            Else
                outr2(5) = prevtemp(5)
                PictureBox3.Refresh()
                LineRed()
            End If
            OFFOK = False
            Exit Sub
        ElseIf PREVPress Then
            Finalimage = 6
            dest_source = "05"
            Preview_Channel()
            LineInOffx()
            LineOutOffx()
            LineOut6.BackgroundImage = OutImageGreen.Images.Item(13)
            Exit Sub
        ElseIf SAVEPress Then
            Finalimage = 6
            dest_source = "05"
            LineInOffx()
            LineOutOffx()
            LineOut6.BackgroundImage = OutImageGreen.Images.Item(13)
            Exit Sub
        End If
        LineOutR = 6
        LineOutAllx()
    End Sub

    ''' <summary>
    ''' Output 7: index 6, code "06", image 14.
    ''' </summary>
    Private Sub LineOut7x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineOut7.Click
        If OFFPress Then
            If (outr1(6) = 0) = False Or (outr2(6) = 0) = False Then
                outr1(6) = 0
                outr2(6) = 0
                PictureBox3.Refresh()
                LineRed()
            Else
                outr2(6) = prevtemp(6)
                PictureBox3.Refresh()
                LineRed()
            End If
            OFFOK = False
            Exit Sub
        ElseIf PREVPress Then
            Finalimage = 7
            dest_source = "06"
            Preview_Channel()
            LineInOffx()
            LineOutOffx()
            LineOut7.BackgroundImage = OutImageGreen.Images.Item(14)
            Exit Sub
        ElseIf SAVEPress Then
            Finalimage = 7
            dest_source = "06"
            LineInOffx()
            LineOutOffx()
            LineOut7.BackgroundImage = OutImageGreen.Images.Item(14)
            Exit Sub
        End If
        LineOutR = 7
        LineOutAllx()
    End Sub

    ''' <summary>
    ''' Output 8: index 7, code "07", image 15, the last image used by the output buttons.
    ''' </summary>
    Private Sub LineOut8x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineOut8.Click
        If OFFPress Then
            If (outr1(7) = 0) = False Or (outr2(7) = 0) = False Then
                outr1(7) = 0
                outr2(7) = 0
                PictureBox3.Refresh()
                LineRed()
            Else
                outr2(7) = prevtemp(7)
                PictureBox3.Refresh()
                LineRed()
            End If
            OFFOK = False
            Exit Sub
        ElseIf PREVPress Then
            Finalimage = 8
            dest_source = "07"
            Preview_Channel()
            LineInOffx()
            LineOutOffx()
            LineOut8.BackgroundImage = OutImageGreen.Images.Item(15)
            Exit Sub
        ElseIf SAVEPress Then
            Finalimage = 8
            dest_source = "07"
            LineInOffx()
            LineOutOffx()
            LineOut8.BackgroundImage = OutImageGreen.Images.Item(15)
            Exit Sub
        End If
        LineOutR = 8
        LineOutAllx()
    End Sub


    ''' <summary>
    ''' In off mode, input 1 clears entry 0 of outr1 and outr2, the same entries the output 1
    ''' handler uses, and never restores from prevtemp. Otherwise ALLPress has priority and hands
    ''' over to one_of_All_Lines. Preview and save use code "08" and image 8 of InImageGreen. A
    ''' normal click selects the input only when MultiSWi is "OFF".
    ''' </summary>
    Private Sub LineIn1x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineIN1.Click
        If OFFPress Then
            If (outr1(0) = 0) = False Or (outr2(0) = 0) = False Then
                outr1(0) = 0
                outr2(0) = 0
                PictureBox3.Refresh()
                LineRed()
            End If
            OFFOK = False
            Exit Sub
        ElseIf PREVPress = False And OFFPress = False Then
            If ALLPress Then
                Finalimage = 1
                one_of_All_Lines()
                Exit Sub
            End If
        End If
        If PREVPress Then
            Finalimage = 1
            dest_source = "08"
            Preview_Channel()
            LineInOffx()
            LineOutOffx()
            LineIN1.BackgroundImage = InImageGreen.Images.Item(8)
            Exit Sub
        ElseIf SAVEPress Then
            Finalimage = 1
            dest_source = "08"
            LineInOffx()
            LineOutOffx()
            LineIN1.BackgroundImage = InImageGreen.Images.Item(8)
            Exit Sub
        End If
        ' With MultiSWi holding anything other than "OFF", a normal click does nothing.
        If MultiSWi = "OFF" Then
            LineInR = 1
            LineInAllx()
        End If

    End Sub

    ''' <summary>
    ''' Input 2: index 1, code "09", image 9 of InImageGreen.
    ''' </summary>
    Private Sub LineIn2x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineIN2.Click
        If OFFPress Then
            If (outr1(1) = 0) = False Or (outr2(1) = 0) = False Then
                outr1(1) = 0
                outr2(1) = 0
                PictureBox3.Refresh()
                LineRed()
            End If
            OFFOK = False
            Exit Sub
        ElseIf PREVPress = False And OFFPress = False Then
            If ALLPress Then
                Finalimage = 2
                one_of_All_Lines()
                Exit Sub
            End If
        End If
        If PREVPress Then
            Finalimage = 2
            dest_source = "09"
            Preview_Channel()
            LineInOffx()
            LineOutOffx()
            LineIN2.BackgroundImage = InImageGreen.Images.Item(9)
            Exit Sub
        ElseIf SAVEPress Then
            Finalimage = 2
            dest_source = "09"
            LineInOffx()
            LineOutOffx()
            LineIN2.BackgroundImage = InImageGreen.Images.Item(9)
            Exit Sub
        End If
        If MultiSWi = "OFF" Then
            LineInR = 2
            LineInAllx()
        End If
    End Sub

    ''' <summary>
    ''' Input 3: code "0A" follows "08" and "09" as input number + 7 written in two hex digits;
    ''' image 10.
    ''' </summary>
    Private Sub LineIn3x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineIN3.Click
        If OFFPress Then
            If (outr1(2) = 0) = False Or (outr2(2) = 0) = False Then
                outr1(2) = 0
                outr2(2) = 0
                PictureBox3.Refresh()
                LineRed()
            End If
            OFFOK = False
            Exit Sub
        ElseIf PREVPress = False And OFFPress = False Then
            If ALLPress Then
                Finalimage = 3
                one_of_All_Lines()
                Exit Sub
            End If
        End If
        If PREVPress Then
            Finalimage = 3
            dest_source = "0A"
            Preview_Channel()
            LineInOffx()
            LineOutOffx()
            LineIN3.BackgroundImage = InImageGreen.Images.Item(10)
            Exit Sub
        ElseIf SAVEPress Then
            Finalimage = 3
            dest_source = "0A"
            LineInOffx()
            LineOutOffx()
            LineIN3.BackgroundImage = InImageGreen.Images.Item(10)
            Exit Sub
        End If
        If MultiSWi = "OFF" Then
            LineInR = 3
            LineInAllx()
        End If
    End Sub

    ''' <summary>
    ''' Input 4: index 3, code "0B", image 11.
    ''' </summary>
    Private Sub LineIn4x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineIN4.Click
        If OFFPress Then
            If (outr1(3) = 0) = False Or (outr2(3) = 0) = False Then
                outr1(3) = 0
                outr2(3) = 0
                PictureBox3.Refresh()
                LineRed()
            End If
            OFFOK = False
            Exit Sub
        ElseIf PREVPress = False And OFFPress = False Then
            If ALLPress Then
                Finalimage = 4
                one_of_All_Lines()
                Exit Sub
            End If
        End If
        If PREVPress Then
            Finalimage = 4
            dest_source = "0B"
            Preview_Channel()
            LineInOffx()
            LineOutOffx()
            LineIN4.BackgroundImage = InImageGreen.Images.Item(11)
            Exit Sub
        ElseIf SAVEPress Then
            Finalimage = 4
            dest_source = "0B"
            LineInOffx()
            LineOutOffx()
            LineIN4.BackgroundImage = InImageGreen.Images.Item(11)
            Exit Sub
        End If
        If MultiSWi = "OFF" Then
            LineInR = 4
            LineInAllx()
        End If
    End Sub

    ''' <summary>
    ''' Input 5: index 4, code "0C", image 12; a normal click sets LineInR = 5 when MultiSWi is
    ''' "OFF".
    ''' </summary>
    Private Sub LineIn5x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineIN5.Click
        If OFFPress Then
            If (outr1(4) = 0) = False Or (outr2(4) = 0) = False Then
                outr1(4) = 0
                outr2(4) = 0
                PictureBox3.Refresh()
                LineRed()
            End If
            OFFOK = False
            Exit Sub
        ElseIf PREVPress = False And OFFPress = False Then
            If ALLPress Then
                Finalimage = 5
                one_of_All_Lines()
                Exit Sub
            End If
        End If
        If PREVPress Then
            Finalimage = 5
            dest_source = "0C"
            Preview_Channel()
            LineInOffx()
            LineOutOffx()
            LineIN5.BackgroundImage = InImageGreen.Images.Item(12)
            Exit Sub
        ElseIf SAVEPress Then
            Finalimage = 5
            dest_source = "0C"
            LineInOffx()
            LineOutOffx()
            LineIN5.BackgroundImage = InImageGreen.Images.Item(12)
            Exit Sub
        End If
        If MultiSWi = "OFF" Then
            LineInR = 5
            LineInAllx()
        End If
    End Sub

End Class
