' Prints the current routing of the switch onto one page, in one of two layouts chosen by the
' display style of KBLMenu. The size radio buttons on the EditSwitch form set how many input rows
' and output columns are drawn. The outr1 array gives, for each output position, the one-based
' input routed to it, and 0 marks nothing. The grid layout stacks cell images per output and lays
' a highlight over the routed input's row. The diagram layout places input labels on the left and
' output labels on the right, and joins each routed pair with a blue line.
Imports System.Timers
Imports Microsoft.VisualBasic.Compatibility
Imports System.Net.Sockets

Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.WIndow
Partial Public Class SwitchAP1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs for each page the PrintDocument asks for. HasMorePages is never set, so every print job
    ''' ends after this single page. All output comes from the EditSwitch size buttons and the outr1
    ''' array as they stand when printing runs, so both must be set before printing starts.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage1(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Any display style other than ImageAndText prints the grid of cells. ImageAndText prints
        ' the input/output diagram with connecting lines in the Else branch.
        If KBLMenu.DisplayStyle <> ToolStripItemDisplayStyle.ImageAndText Then
            If KBCMenu.DisplayStyle <> ToolStripItemDisplayStyle.ImageAndText Then
            End If
            ' The background goes down first so that every cell and highlight drawn afterwards
            ' paints on top of it.
            e.Graphics.DrawImage(My.Resources.z322, 0, 0)
            ' Grid geometry for this whole branch: output column c sits at x = 98 + 49*c. Input
            ' row n sits at y = 121, 172, 221, 271, 321, 371, 421 or 471 for n = 1 to 8. For the
            ' 2x4 size only the two cell rows for inputs 1 and 2 are drawn.
            If My.Forms.EditSwitch.By2x4.Checked = True Then
                ' 1
                e.Graphics.DrawImage(My.Resources.z324, 98, 121)
                e.Graphics.DrawImage(My.Resources.z324, 98, 172)

                ' Every block applies the same highlight rule: z323 is laid over the cell whose
                ' row number equals outr1 for that column. A value of 0, or one outside the tested
                ' range, leaves the column with plain cells only. Only one test can match, so a
                ' column never gets more than one highlight.
                If outr1(0) = 1 Then e.Graphics.DrawImage(My.Resources.z323, 98, 121)
                If outr1(0) = 2 Then e.Graphics.DrawImage(My.Resources.z323, 98, 172)

                If outr1(0) = 3 Then e.Graphics.DrawImage(My.Resources.z323, 98, 221)
                If outr1(0) = 4 Then e.Graphics.DrawImage(My.Resources.z323, 98, 271)
            End If

            ' Every four-input size, plus 6x4, draws four cell rows in column 0. The extra 6x4
            ' rows for inputs 5 and 6 are added by their own block further down.
            If My.Forms.EditSwitch.By4x1.Checked = True Or My.Forms.EditSwitch.By4x2.Checked = True Or My.Forms.EditSwitch.By4x4.Checked = True Or My.Forms.EditSwitch.By4x8.Checked = True Or My.Forms.EditSwitch.By6x4.Checked = True Then
                ' 1
                e.Graphics.DrawImage(My.Resources.z324, 98, 121)
                e.Graphics.DrawImage(My.Resources.z324, 98, 172)
                e.Graphics.DrawImage(My.Resources.z324, 98, 221)
                e.Graphics.DrawImage(My.Resources.z324, 98, 271)

                ' Example: with outr1(0) = 3 the highlight lands at (98, 221), the third row of
                ' the first column.
                If outr1(0) = 1 Then e.Graphics.DrawImage(My.Resources.z323, 98, 121)
                If outr1(0) = 2 Then e.Graphics.DrawImage(My.Resources.z323, 98, 172)
                If outr1(0) = 3 Then e.Graphics.DrawImage(My.Resources.z323, 98, 221)
                If outr1(0) = 4 Then e.Graphics.DrawImage(My.Resources.z323, 98, 271)
            End If
            '2
            If My.Forms.EditSwitch.By2x4.Checked = True Then
                ' 2
                e.Graphics.DrawImage(My.Resources.z324, 147, 121)
                ' Column 1 is placed at x = 98 + 49 = 147. The 2x4 size still gets only the rows
                ' for inputs 1 and 2.
                e.Graphics.DrawImage(My.Resources.z324, 147, 172)

                If outr1(1) = 1 Then e.Graphics.DrawImage(My.Resources.z323, 147, 121)
                If outr1(1) = 2 Then e.Graphics.DrawImage(My.Resources.z323, 147, 172)

                If outr1(1) = 3 Then e.Graphics.DrawImage(My.Resources.z323, 147, 221)
                If outr1(1) = 4 Then e.Graphics.DrawImage(My.Resources.z323, 147, 271)
            End If

            ' Column 1 exists for every four-row size except 4x1, which has a single output.
            If My.Forms.EditSwitch.By4x2.Checked = True Or My.Forms.EditSwitch.By4x4.Checked = True Or My.Forms.EditSwitch.By4x8.Checked = True Or My.Forms.EditSwitch.By6x4.Checked = True Then
                ' 2
                e.Graphics.DrawImage(My.Resources.z324, 147, 121)
                e.Graphics.DrawImage(My.Resources.z324, 147, 172)
                e.Graphics.DrawImage(My.Resources.z324, 147, 221)
                e.Graphics.DrawImage(My.Resources.z324, 147, 271)

                If outr1(1) = 1 Then e.Graphics.DrawImage(My.Resources.z323, 147, 121)
                If outr1(1) = 2 Then e.Graphics.DrawImage(My.Resources.z323, 147, 172)
                If outr1(1) = 3 Then e.Graphics.DrawImage(My.Resources.z323, 147, 221)
                If outr1(1) = 4 Then e.Graphics.DrawImage(My.Resources.z323, 147, 271)
            End If
            '2-3
            If My.Forms.EditSwitch.By2x4.Checked = True Then
                ' Columns 2 and 3 are computed instead of written out: i = 2 gives x = 196 and i =
                ' 3 gives x = 245. This keeps the 49-unit step of the hand-placed columns at 98
                ' and 147.
                For i = 2 To 3
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 121)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 172)

                    If outr1(i) = 1 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 121)
                    If outr1(i) = 2 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 172)
                    If outr1(i) = 3 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 221)
                    If outr1(i) = 4 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 271)
                Next
            End If

            ' 4x4 and 6x4 have four outputs, so they stop at column 3. 4x8 gets its own loop below
            ' that covers columns 2 through 7.
            If My.Forms.EditSwitch.By4x4.Checked = True Or My.Forms.EditSwitch.By6x4.Checked = True Then
                ' 2-3
                For i = 2 To 3
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 121)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 172)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 221)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 271)
                    If outr1(i) = 1 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 121)
                    If outr1(i) = 2 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 172)
                    If outr1(i) = 3 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 221)
                    If outr1(i) = 4 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 271)
                Next
            End If
            '2-7
            If My.Forms.EditSwitch.By4x8.Checked = True Then
                ' Together with the column 0 and column 1 blocks above, this loop completes all
                ' eight 4x8 outputs. The last column lands at x = 98 + 49*7 = 441.
                For i = 2 To 7
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 121)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 172)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 221)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 271)
                    If outr1(i) = 1 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 121)
                    If outr1(i) = 2 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 172)
                    If outr1(i) = 3 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 221)
                    If outr1(i) = 4 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 271)
                Next
            End If
            ' 6x4 extends its four columns downward with rows for inputs 5 and 6 at y 321 and 371.
            ' The four-row blocks above have already drawn rows 1 to 4 and their highlights for
            ' these same columns.
            If My.Forms.EditSwitch.By6x4.Checked = True Then
                For i = 0 To 3
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 321)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 371)
                    ' Only 5 and 6 are tested here. Values 1 to 4 were already highlighted by the
                    ' four-row blocks for the same column, so no cell receives a second mark.
                    If outr1(i) = 5 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 321)
                    If outr1(i) = 6 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 371)
                Next
            End If
            ' The same column-by-column pattern now repeats for the two-input, eight-output size
            ' and for the eight-input sizes. These can use rows all the way down to y = 471.
            If My.Forms.EditSwitch.By2x8.Checked = True Then
                ' 1
                e.Graphics.DrawImage(My.Resources.z324, 98, 121)
                e.Graphics.DrawImage(My.Resources.z324, 98, 172)

                If outr1(0) = 1 Then e.Graphics.DrawImage(My.Resources.z323, 98, 121)
                If outr1(0) = 2 Then e.Graphics.DrawImage(My.Resources.z323, 98, 172)

                If outr1(0) = 3 Then e.Graphics.DrawImage(My.Resources.z323, 98, 221)
                If outr1(0) = 4 Then e.Graphics.DrawImage(My.Resources.z323, 98, 271)
                If outr1(0) = 5 Then e.Graphics.DrawImage(My.Resources.z323, 98, 321)
                If outr1(0) = 6 Then e.Graphics.DrawImage(My.Resources.z323, 98, 371)
                If outr1(0) = 7 Then e.Graphics.DrawImage(My.Resources.z323, 98, 421)
                If outr1(0) = 8 Then e.Graphics.DrawImage(My.Resources.z323, 98, 471)
            End If
            ' Each eight-input size draws all eight rows in column 0. How many further columns
            ' follow depends on the output count: 1, 2, 4 or 8.
            If My.Forms.EditSwitch.By8x1.Checked = True Or My.Forms.EditSwitch.By8x2.Checked = True Or My.Forms.EditSwitch.By8x4.Checked = True Or My.Forms.EditSwitch.By8x8.Checked = True Then
                ' 1
                e.Graphics.DrawImage(My.Resources.z324, 98, 121)
                e.Graphics.DrawImage(My.Resources.z324, 98, 172)
                e.Graphics.DrawImage(My.Resources.z324, 98, 221)
                e.Graphics.DrawImage(My.Resources.z324, 98, 271)
                e.Graphics.DrawImage(My.Resources.z324, 98, 321)
                e.Graphics.DrawImage(My.Resources.z324, 98, 371)
                e.Graphics.DrawImage(My.Resources.z324, 98, 421)
                e.Graphics.DrawImage(My.Resources.z324, 98, 471)

                If outr1(0) = 1 Then e.Graphics.DrawImage(My.Resources.z323, 98, 121)
                If outr1(0) = 2 Then e.Graphics.DrawImage(My.Resources.z323, 98, 172)
                If outr1(0) = 3 Then e.Graphics.DrawImage(My.Resources.z323, 98, 221)
                If outr1(0) = 4 Then e.Graphics.DrawImage(My.Resources.z323, 98, 271)
                If outr1(0) = 5 Then e.Graphics.DrawImage(My.Resources.z323, 98, 321)
                If outr1(0) = 6 Then e.Graphics.DrawImage(My.Resources.z323, 98, 371)
                If outr1(0) = 7 Then e.Graphics.DrawImage(My.Resources.z323, 98, 421)
                If outr1(0) = 8 Then e.Graphics.DrawImage(My.Resources.z323, 98, 471)
            End If
            '2
            If My.Forms.EditSwitch.By2x8.Checked = True Then
                ' 2
                e.Graphics.DrawImage(My.Resources.z324, 147, 121)
                e.Graphics.DrawImage(My.Resources.z324, 147, 172)

                If outr1(1) = 1 Then e.Graphics.DrawImage(My.Resources.z323, 147, 121)
                If outr1(1) = 2 Then e.Graphics.DrawImage(My.Resources.z323, 147, 172)

                If outr1(1) = 3 Then e.Graphics.DrawImage(My.Resources.z323, 147, 221)
                If outr1(1) = 4 Then e.Graphics.DrawImage(My.Resources.z323, 147, 271)
                If outr1(1) = 5 Then e.Graphics.DrawImage(My.Resources.z323, 147, 321)
                If outr1(1) = 6 Then e.Graphics.DrawImage(My.Resources.z323, 147, 371)
                If outr1(1) = 7 Then e.Graphics.DrawImage(My.Resources.z323, 147, 421)
                If outr1(1) = 8 Then e.Graphics.DrawImage(My.Resources.z323, 147, 471)
            End If

            ' Column 1 is drawn for the eight-input sizes with at least two outputs. 8x1 stops at
            ' column 0.
            If My.Forms.EditSwitch.By8x2.Checked = True Or My.Forms.EditSwitch.By8x4.Checked = True Or My.Forms.EditSwitch.By8x8.Checked = True Then
                ' 2
                e.Graphics.DrawImage(My.Resources.z324, 147, 121)
                e.Graphics.DrawImage(My.Resources.z324, 147, 172)
                e.Graphics.DrawImage(My.Resources.z324, 147, 221)
                e.Graphics.DrawImage(My.Resources.z324, 147, 271)
                e.Graphics.DrawImage(My.Resources.z324, 147, 321)
                e.Graphics.DrawImage(My.Resources.z324, 147, 371)
                e.Graphics.DrawImage(My.Resources.z324, 147, 421)
                e.Graphics.DrawImage(My.Resources.z324, 147, 471)

                If outr1(1) = 1 Then e.Graphics.DrawImage(My.Resources.z323, 147, 121)
                If outr1(1) = 2 Then e.Graphics.DrawImage(My.Resources.z323, 147, 172)
                If outr1(1) = 3 Then e.Graphics.DrawImage(My.Resources.z323, 147, 221)
                If outr1(1) = 4 Then e.Graphics.DrawImage(My.Resources.z323, 147, 271)
                If outr1(1) = 5 Then e.Graphics.DrawImage(My.Resources.z323, 147, 321)
                If outr1(1) = 6 Then e.Graphics.DrawImage(My.Resources.z323, 147, 371)
                If outr1(1) = 7 Then e.Graphics.DrawImage(My.Resources.z323, 147, 421)
                If outr1(1) = 8 Then e.Graphics.DrawImage(My.Resources.z323, 147, 471)
            End If
            '2-3
            If My.Forms.EditSwitch.By2x8.Checked = True Then
                ' Columns 2 and 3 of the 2x8 size, with plain cells for inputs 1 and 2 only.
                For i = 2 To 3
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 121)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 172)

                    If outr1(i) = 1 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 121)
                    If outr1(i) = 2 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 172)
                    If outr1(i) = 3 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 221)
                    If outr1(i) = 4 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 271)
                    If outr1(i) = 5 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 321)
                    If outr1(i) = 6 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 371)
                    If outr1(i) = 7 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 421)
                    If outr1(i) = 8 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 471)
                Next
            End If

            ' 8x4 and 8x8 both need columns 2 and 3 at full eight-row height. Only 8x8 carries on
            ' to columns 4 to 7 in the final loop.
            If My.Forms.EditSwitch.By8x4.Checked = True Or My.Forms.EditSwitch.By8x8.Checked = True Then
                ' 2-3
                For i = 2 To 3
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 121)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 172)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 221)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 271)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 321)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 371)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 421)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 471)

                    If outr1(i) = 1 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 121)
                    If outr1(i) = 2 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 172)
                    If outr1(i) = 3 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 221)
                    If outr1(i) = 4 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 271)
                    If outr1(i) = 5 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 321)
                    If outr1(i) = 6 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 371)
                    If outr1(i) = 7 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 421)
                    If outr1(i) = 8 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 471)
                Next
            End If
            '4-7
            If My.Forms.EditSwitch.By2x8.Checked = True Then
                ' Columns 4 to 7 finish the 2x8 size, with x running from 294 to 441.
                For i = 4 To 7
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 121)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 172)

                    If outr1(i) = 1 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 121)
                    If outr1(i) = 2 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 172)
                    If outr1(i) = 3 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 221)
                    If outr1(i) = 4 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 271)
                    If outr1(i) = 5 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 321)
                    If outr1(i) = 6 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 371)
                    If outr1(i) = 7 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 421)
                    If outr1(i) = 8 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 471)
                Next
            End If

            ' Only 8x8 reaches columns 4 to 7 with all eight rows, completing a grid of 64 cells.
            If My.Forms.EditSwitch.By8x8.Checked = True Then
                For i = 4 To 7
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 121)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 172)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 221)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 271)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 321)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 371)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 421)
                    e.Graphics.DrawImage(My.Resources.z324, 98 + 49 * i, 471)
                    If outr1(i) = 1 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 121)
                    If outr1(i) = 2 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 172)
                    If outr1(i) = 3 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 221)
                    If outr1(i) = 4 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 271)
                    If outr1(i) = 5 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 321)
                    If outr1(i) = 6 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 371)
                    If outr1(i) = 7 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 421)
                    If outr1(i) = 8 Then e.Graphics.DrawImage(My.Resources.z323, 98 + 49 * i, 471)
                Next
            End If

        Else
            ' The header image goes at the top, and input labels stack down the left edge 67 units
            ' apart: y = 23 + 67*(n-1), so input 8 lands at 492. Two-input sizes get labels 1 and
            ' 2 only.
            If My.Forms.EditSwitch.By2x4.Checked = True Or My.Forms.EditSwitch.By2x8.Checked = True Then
                e.Graphics.DrawImage(My.Resources.inx, 0, 0)
                e.Graphics.DrawImage(My.Resources.in1, 0, 23)
                e.Graphics.DrawImage(My.Resources.in2, 0, 90)
            Else
                ' Every other size gets at least four input labels. The blocks below add labels 5
                ' to 8 according to the selected size.
                e.Graphics.DrawImage(My.Resources.inx, 0, 0)
                e.Graphics.DrawImage(My.Resources.in1, 0, 23)
                e.Graphics.DrawImage(My.Resources.in2, 0, 90)
                e.Graphics.DrawImage(My.Resources.in3, 0, 157)
                e.Graphics.DrawImage(My.Resources.in4, 0, 224)
            End If
            ' 6x4 and the eight-input sizes add inputs 5 and 6; only the eight-input sizes go on to 7 and 8.
            If My.Forms.EditSwitch.By6x4.Checked = True Or My.Forms.EditSwitch.By8x8.Checked = True Or My.Forms.EditSwitch.By8x4.Checked = True Or My.Forms.EditSwitch.By8x1.Checked = True Or My.Forms.EditSwitch.By8x2.Checked = True Then
                e.Graphics.DrawImage(My.Resources.in5, 0, 291)
                e.Graphics.DrawImage(My.Resources.in6, 0, 358)
            End If
            If My.Forms.EditSwitch.By8x8.Checked = True Or My.Forms.EditSwitch.By8x4.Checked = True Or My.Forms.EditSwitch.By8x1.Checked = True Or My.Forms.EditSwitch.By8x2.Checked = True Then
                ' Labels 7 and 8 continue the same 67-unit step, at 425 and 492.
                e.Graphics.DrawImage(My.Resources.in7, 0, 425)
                e.Graphics.DrawImage(My.Resources.in8, 0, 492)
            End If

            ' The loop always walks output indexes 0 through 7, whatever size is selected. So
            ' outr1 must hold at least eight entries, and any output without a route needs a value
            ' of 0 or less so that no line is drawn for it.
            For i = 0 To 7
                ' Each line runs from x = 82 on the input side to x = 315, where the output labels
                ' begin. outr1 holds one-based input numbers while LineInY is indexed from zero,
                ' which is why 1 is subtracted; LineOutY is indexed directly by output position.
                ' Example: outr1(2) = 4 draws from (82, LineInY(3)) to (315, LineOutY(2)).
                If outr1(i) > 0 Then e.Graphics.DrawLine(Penblue, 82, LineInY(outr1(i) - 1), 315, LineOutY(i))
            Next

            ' The output labels are drawn after the lines, so they paint over any line ends they
            ' overlap. They use the same vertical spacing as the inputs: 23, 90, 157 and onward in
            ' steps of 67.
            e.Graphics.DrawImage(My.Resources.out, 315, 0)
            e.Graphics.DrawImage(My.Resources.out1, 315, 23)
            ' Output 2 is shown for every size except the single-output ones, 4x1 and 8x1.
            If My.Forms.EditSwitch.By4x1.Checked = False And My.Forms.EditSwitch.By8x1.Checked = False Then
                e.Graphics.DrawImage(My.Resources.out2, 315, 90)
            End If
            ' Outputs 3 and 4 are shown for each size that has four or more outputs.
            If My.Forms.EditSwitch.By2x4.Checked = True Or My.Forms.EditSwitch.By2x8.Checked = True Or My.Forms.EditSwitch.By4x4.Checked = True Or My.Forms.EditSwitch.By4x8.Checked = True Or My.Forms.EditSwitch.By6x4.Checked = True Or My.Forms.EditSwitch.By8x4.Checked = True Or My.Forms.EditSwitch.By8x8.Checked = True Then
                e.Graphics.DrawImage(My.Resources.out3, 315, 157)
                e.Graphics.DrawImage(My.Resources.out4, 315, 224)
            End If
            ' Outputs 5 to 8 are shown only for the eight-output sizes: 2x8, 4x8 and 8x8.
            If My.Forms.EditSwitch.By2x8.Checked = True Or My.Forms.EditSwitch.By4x8.Checked = True Or My.Forms.EditSwitch.By8x8.Checked = True Then
                e.Graphics.DrawImage(My.Resources.out5, 315, 291)
                e.Graphics.DrawImage(My.Resources.out6, 315, 358)
                e.Graphics.DrawImage(My.Resources.out7, 315, 425)
                e.Graphics.DrawImage(My.Resources.out8, 315, 492)
            End If
        End If
    End Sub
End Class
