''' <summary>
''' Lets the user edit the serial settings of SwitchAP1.SerialPort1 and stores them in COMset.sw in
''' the current directory. Load reads that file and fills the five combo boxes through
''' COMsetFileFind. Each time the dialog is shown, the box values are copied into COMsetR so Cancel
''' can restore them. Button2 turns the box text into values for SerialPort1 in COMsetR2 and applies
''' them through COMsetSend, and OK does the same and then hides the dialog. Only a real close runs
''' SaveFileSub, which rebuilds the whole comma-separated key=value record and overwrites the file.
''' </summary>
Public Class COMset
    ''' <summary>
    ''' Box values captured when the dialog became visible or after the last apply; Cancel restores
    ''' from here.
    ''' </summary>
    Dim COMsetR(5) As Object
    ''' <summary>
    ''' Values ready for SerialPort1: baud rate and data bits as box text, and parity, stop bits and
    ''' handshake as enum numbers.
    ''' </summary>
    Dim COMsetR2(5) As Object
    ''' <summary>
    ''' Defaults set in Load and restored by Button1.
    ''' </summary>
    Dim COMsetR1(5) As Object
    ''' <summary>
    ''' Shared buffer: the result of COMsetFileFind, and the record that SaveFileSub builds for
    ''' writing.
    ''' </summary>
    Dim FileFindR As String
    Dim FileFindST As String
    Dim FileR As String

    ''' <summary>
    ''' Form-level loop counters: COMsetFileFind uses K and j, and SaveFileSub uses i.
    ''' </summary>
    Dim i As Integer
    Dim j As Integer
    Dim K As Integer

    ''' <summary>
    ''' Applies the boxes to the port, then only hides the form, so FormClosed and its save do not
    ''' run here.
    ''' </summary>
    Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Button2_Click(sender, e)
        SwitchAP1.Enabled = True
        Me.Hide()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        ' The port itself is left alone, because it only changed when Button2 applied the values.
        BaudRateBox.Text = COMsetR(0)
        DataBitsBox.Text = COMsetR(1)
        ParityBox.Text = COMsetR(2)
        StopBitsBox.Text = COMsetR(3)
        HandshakeBox.Text = COMsetR(4)
        SwitchAP1.Enabled = True
        Me.Hide()

    End Sub

    Private Sub COMset_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        SaveFileSub()
        ' False overwrites the file with the record SaveFileSub just built.
        My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.CurrentDirectory & "\" & "COMset.sw", FileFindR, False)
    End Sub

    Private Sub COMset_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        COMsetR1(0) = 9600
        COMsetR1(1) = 8
        COMsetR1(2) = "None"
        COMsetR1(3) = 1
        COMsetR1(4) = "None"

        ' COMset.sw must exist in the current directory, because ReadAllText throws otherwise.
        FileR = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.CurrentDirectory & "\" & "COMset.sw")

        ' Reset before each search because COMsetFileFind leaves FileFindR unchanged when the key
        ' is absent, so a missing key gives an empty box instead of the previous key's value.
        FileFindR = ""
        FileFindST = "BaudRate="
        COMsetFileFind()
        BaudRateBox.Text = FileFindR

        FileFindR = ""
        FileFindST = "DataBits="
        COMsetFileFind()
        DataBitsBox.Text = FileFindR

        FileFindR = ""
        FileFindST = "Parity="
        COMsetFileFind()
        ParityBox.Text = FileFindR

        FileFindR = ""
        FileFindST = "StopBits="
        COMsetFileFind()
        StopBitsBox.Text = FileFindR

        FileFindR = ""
        FileFindST = "Handshake="
        COMsetFileFind()
        HandshakeBox.Text = FileFindR

    End Sub

    Private Sub COMset_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        If Me.Visible = True Then

            ' The checks are separate Ifs, so if several menus show ImageAndText, the last
            ' matching one (the highest COM number) sets the title.
            If SwitchAP1.COM1Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
                Me.Text = "COM1 Contents Settings"
            End If

            If SwitchAP1.COM2Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
                Me.Text = "COM2 Contents Settings"
            End If

            If SwitchAP1.COM3Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
                Me.Text = "COM3 Contents Settings"
            End If

            If SwitchAP1.COM4Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
                Me.Text = "COM4 Contents Settings"
            End If

            COMsetR(0) = BaudRateBox.Text
            COMsetR(1) = DataBitsBox.Text
            COMsetR(2) = ParityBox.Text
            COMsetR(3) = StopBitsBox.Text
            COMsetR(4) = HandshakeBox.Text

            ' Apply stays disabled until a combo selection is committed.
            Button2.Enabled = False

        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        BaudRateBox.Text = COMsetR1(0)
        DataBitsBox.Text = COMsetR1(1)
        ParityBox.Text = COMsetR1(2)
        StopBitsBox.Text = COMsetR1(3)
        HandshakeBox.Text = COMsetR1(4)

        ' Defaults are applied to the port at once, not just shown.
        Button2_Click(sender, e)

    End Sub

    Private Sub COMsetSend()

        ' These assignments rely on late-bound conversion from Object, so box text such as "9600"
        ' becomes an Integer and the numbers become enum values; Button2 must fill COMsetR2 first.
        SwitchAP1.SerialPort1.BaudRate = COMsetR2(0)
        SwitchAP1.SerialPort1.DataBits = COMsetR2(1)
        SwitchAP1.SerialPort1.Parity = COMsetR2(2)
        SwitchAP1.SerialPort1.StopBits = COMsetR2(3)
        SwitchAP1.SerialPort1.Handshake = COMsetR2(4)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        COMsetR2(0) = BaudRateBox.Text
        COMsetR2(1) = DataBitsBox.Text

        ' Text that matches no Case leaves the previous entry unchanged.
        Select Case ParityBox.Text
            Case "Even", "even"
                COMsetR2(2) = 2
            Case "Odd", "odd"
                COMsetR2(2) = 1
            Case "None"
                COMsetR2(2) = 0
            Case "Mark"
                COMsetR2(2) = 3
            Case "Space"
                COMsetR2(2) = 4
        End Select

        ' These follow System.IO.Ports.StopBits: One=1, Two=2, OnePointFive=3.
        Select Case StopBitsBox.Text
            ' Each Case compares the box text as a number, so "1.5" matches the 1.5 case.
            Case 1
                COMsetR2(3) = 1
            Case 1.5
                COMsetR2(3) = 3
            Case 2
                COMsetR2(3) = 2
        End Select

        Select Case HandshakeBox.Text
            ' The text must match exactly, including the spaces; only three handshake modes are
            ' mapped.
            Case "Xon / Xoff"
                COMsetR2(4) = 1
            Case "RequestToSend"
                COMsetR2(4) = 2
            Case "None"
                COMsetR2(4) = 0
        End Select

        COMsetSend()
        ' Takes a new snapshot so a later Cancel returns to the applied values rather than the
        ' older ones.
        COMset_VisibleChanged(sender, e)
        Button2.Enabled = False

    End Sub

    ''' <summary>
    ''' Any committed change in the five boxes enables apply.
    ''' </summary>
    Private Sub All_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopBitsBox.SelectionChangeCommitted, ParityBox.SelectionChangeCommitted, HandshakeBox.SelectionChangeCommitted, DataBitsBox.SelectionChangeCommitted, BaudRateBox.SelectionChangeCommitted
        Button2.Enabled = True
    End Sub

    Private Sub COMset_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        SwitchAP1.Enabled = True
    End Sub

    ''' <summary>
    ''' Finds the first occurrence of FileFindST and takes the text up to the next comma. For
    ''' "BaudRate=9600,DataBits=8," with key "DataBits=", K=15 matches, the value starts at 15+9=24,
    ''' the comma is at j=25, and Mid takes 25-24=1 character, giving "8". Keys are matched as plain
    ''' substrings, anywhere in the text.
    ''' </summary>
    Private Sub COMsetFileFind()

        For K = 1 To Len(FileR)
            If Mid(FileR, K, Len(FileFindST)) = FileFindST Then
                For j = K To Len(FileR)
                    If Mid(FileR, j, 1) = "," Then
                        FileFindR = Mid(FileR, K + Len(FileFindST), j - (K + Len(FileFindST)))
                        Exit Sub
                    End If
                Next

            End If

        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the record in a fixed order: port, matrix, the five serial settings, then eight
    ''' entries each of input text, output text, input image and output image. Because of the ElseIf
    ''' chains, only the first selected COM menu and the first checked matrix are written, and
    ''' neither is written if none matches.
    ''' </summary>
    Private Sub SaveFileSub()

        FileFindR = ""

        If SwitchAP1.COM1Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
            FileFindR = FileFindR & "COMport=" & 1 & ","
        ElseIf SwitchAP1.COM2Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
            FileFindR = FileFindR & "COMport=" & 2 & ","
        ElseIf SwitchAP1.COM3Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
            FileFindR = FileFindR & "COMport=" & 3 & ","
        ElseIf SwitchAP1.COM4Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
            FileFindR = FileFindR & "COMport=" & 4 & ","
        End If

        If EditSwitch.By2x2.Checked Then
            FileFindR = FileFindR & "Matrix=2x2" & ","
        ElseIf EditSwitch.By2x40.Checked Then
            FileFindR = FileFindR & "Matrix=2x40" & ","
        ElseIf EditSwitch.By2x4.Checked Then
            FileFindR = FileFindR & "Matrix=2x4" & ","
        ElseIf EditSwitch.By2x8.Checked Then
            FileFindR = FileFindR & "Matrix=2x8" & ","
        ElseIf EditSwitch.By4x1.Checked Then
            FileFindR = FileFindR & "Matrix=4x1" & ","
        ElseIf EditSwitch.By4x2.Checked Then
            FileFindR = FileFindR & "Matrix=4x2" & ","
        ElseIf EditSwitch.By4x4.Checked Then
            FileFindR = FileFindR & "Matrix=4x4" & ","
        ElseIf EditSwitch.By4x8.Checked Then
            FileFindR = FileFindR & "Matrix=4x8" & ","
        ElseIf EditSwitch.By6x4.Checked Then
            FileFindR = FileFindR & "Matrix=6x4" & ","
        ElseIf EditSwitch.By8x1.Checked Then
            FileFindR = FileFindR & "Matrix=8x1" & ","
        ElseIf EditSwitch.By8x2.Checked Then
            FileFindR = FileFindR & "Matrix=8x2" & ","
        ElseIf EditSwitch.By8x4.Checked Then
            FileFindR = FileFindR & "Matrix=8x4" & ","
        ElseIf EditSwitch.By8x8.Checked Then
            FileFindR = FileFindR & "Matrix=8x8" & ","
        End If

        FileFindR = FileFindR & "BaudRate=" & BaudRateBox.Text & ","
        FileFindR = FileFindR & "DataBits=" & DataBitsBox.Text & ","
        FileFindR = FileFindR & "Parity=" & ParityBox.Text & ","
        FileFindR = FileFindR & "StopBits=" & StopBitsBox.Text & ","
        FileFindR = FileFindR & "Handshake=" & HandshakeBox.Text & ","

        ' Indices 0 to 7 of SwitchAP1's arrays are read, so each array must hold at least eight
        ' entries.
        For i = 0 To 7
            FileFindR = FileFindR & "InTextX" & i & "=" & SwitchAP1.LineINAlls(i).Text & ","
        Next

        For i = 0 To 7
            FileFindR = FileFindR & "OutTextX" & i & "=" & SwitchAP1.LineOutAlls(i).Text & ","
        Next

        For i = 0 To 7
            FileFindR = FileFindR & "InImageX" & i & "=" & SwitchAP1.InImageX(i) & ","
        Next

        For i = 0 To 7
            FileFindR = FileFindR & "OutImageX" & i & "=" & SwitchAP1.OutImageX(i) & ","
        Next

    End Sub

End Class
