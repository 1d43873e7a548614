' Draws fixed text screens by giving each cell in a set of image controls one glyph image from the
' project resources. The cells are named UW01–UW23 and DW01–DW23. Each Set_ method handles one
' screen: for every cell it uses, it sets Visible to True and assigns an Image. The EDID methods
' write only DW cells; OFF, LOCK, ALL, RECALL and OUTPUT_INUP write UW cells (OUTPUT_INUP also
' writes DW02–DW07); NUMBERS writes odd cells in both sets. No method reads state or returns a
' value. A cell a method does not name keeps its Visible and Image from earlier calls, so what
' appears depends on the order of calls.
Partial Public Class Panel_LCM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DW01–DW21 except DW10 and DW16. DW01 gets the digit image matching the method's number
    ''' (3) and DW02 gets symbol_2, the same opening every EDID method uses. DW10 and DW16 are never
    ''' touched, so they show as gaps only if already hidden; an image an earlier screen left there
    ''' stays visible.
    ''' </summary>
    Public Sub Set_5688LCM_EDID03_Screen()
        b5688LCM_DW01.Visible = True
        b5688LCM_DW01.Image = My.Resources.b5688LCM_3
        b5688LCM_DW02.Visible = True
        b5688LCM_DW02.Image = My.Resources.b5688LCM_symbol_2
        b5688LCM_DW03.Visible = True
        b5688LCM_DW03.Image = My.Resources.b5688LCM_H
        b5688LCM_DW04.Visible = True
        b5688LCM_DW04.Image = My.Resources.b5688LCM_2
        b5688LCM_DW05.Visible = True
        b5688LCM_DW05.Image = My.Resources.b5688LCM_4

        ' DW06–DW09 (symbol_9, 3, D, _) are the same images EDID06 and EDID07 put in those cells,
        ' but DW04 and DW05 here (2, 4) differ from their 3 and 6.
        b5688LCM_DW06.Visible = True
        b5688LCM_DW06.Image = My.Resources.b5688LCM_symbol_9
        b5688LCM_DW07.Visible = True
        b5688LCM_DW07.Image = My.Resources.b5688LCM_3
        b5688LCM_DW08.Visible = True
        b5688LCM_DW08.Image = My.Resources.b5688LCM_D
        b5688LCM_DW09.Visible = True
        b5688LCM_DW09.Image = My.Resources.b5688LCM__


        ' DW11–DW21, including the untouched DW16, match EDID07 cell for cell. Each method holds
        ' its own copy, so editing one leaves the other unchanged.
        b5688LCM_DW11.Visible = True
        b5688LCM_DW11.Image = My.Resources.b5688LCM_M
        b5688LCM_DW12.Visible = True
        b5688LCM_DW12.Image = My.Resources.b5688LCM_U
        b5688LCM_DW13.Visible = True
        b5688LCM_DW13.Image = My.Resources.b5688LCM_L
        b5688LCM_DW14.Visible = True
        b5688LCM_DW14.Image = My.Resources.b5688LCM_T
        b5688LCM_DW15.Visible = True
        b5688LCM_DW15.Image = My.Resources.b5688LCM_I

        ' DW17–DW21 get the same five images that EDID05 places in DW14–DW18, three cells lower.
        b5688LCM_DW17.Visible = True
        b5688LCM_DW17.Image = My.Resources.b5688LCM_A
        b5688LCM_DW18.Visible = True
        b5688LCM_DW18.Image = My.Resources.b5688LCM_U
        b5688LCM_DW19.Visible = True
        b5688LCM_DW19.Image = My.Resources.b5688LCM_D
        b5688LCM_DW20.Visible = True
        b5688LCM_DW20.Image = My.Resources.b5688LCM_I
        b5688LCM_DW21.Visible = True
        b5688LCM_DW21.Image = My.Resources.b5688LCM_O

    End Sub

    ''' <summary>
    ''' Writes DW01–DW14 except DW07 and DW11 and touches nothing from DW15 up. After a longer
    ''' screen such as EDID03, its images from DW15 onward stay on show beside this text.
    ''' </summary>
    Public Sub Set_5688LCM_EDID04_Screen()
        b5688LCM_DW01.Visible = True
        b5688LCM_DW01.Image = My.Resources.b5688LCM_4
        b5688LCM_DW02.Visible = True
        b5688LCM_DW02.Image = My.Resources.b5688LCM_symbol_2
        b5688LCM_DW03.Visible = True
        b5688LCM_DW03.Image = My.Resources.b5688LCM_H
        b5688LCM_DW04.Visible = True
        b5688LCM_DW04.Image = My.Resources.b5688LCM_3
        b5688LCM_DW05.Visible = True
        b5688LCM_DW05.Image = My.Resources.b5688LCM_6
        ' DW02–DW06 (symbol_2, H, 3, 6, _) are shared with EDID05, which differs from this screen
        ' only from DW08 on.
        b5688LCM_DW06.Visible = True
        b5688LCM_DW06.Image = My.Resources.b5688LCM__


        ' The run P, C, M, skipped cell, 2, C, H in DW08–DW14 is the sequence EDID06 draws in
        ' DW11–DW17, three cells higher because EDID06 has a longer opening run.
        b5688LCM_DW08.Visible = True
        b5688LCM_DW08.Image = My.Resources.b5688LCM_P
        b5688LCM_DW09.Visible = True
        b5688LCM_DW09.Image = My.Resources.b5688LCM_C
        b5688LCM_DW10.Visible = True
        b5688LCM_DW10.Image = My.Resources.b5688LCM_M

        b5688LCM_DW12.Visible = True
        b5688LCM_DW12.Image = My.Resources.b5688LCM_2
        b5688LCM_DW13.Visible = True
        b5688LCM_DW13.Image = My.Resources.b5688LCM_C
        b5688LCM_DW14.Visible = True
        b5688LCM_DW14.Image = My.Resources.b5688LCM_H


    End Sub

    ''' <summary>
    ''' Writes DW01–DW18 except DW07 and DW13. Its DW08–DW18 run, with its skipped DW13, equals the
    ''' DW11–DW21 run of EDID03 and EDID07, shifted down three cells.
    ''' </summary>
    Public Sub Set_5688LCM_EDID05_Screen()
        b5688LCM_DW01.Visible = True
        b5688LCM_DW01.Image = My.Resources.b5688LCM_5
        b5688LCM_DW02.Visible = True
        b5688LCM_DW02.Image = My.Resources.b5688LCM_symbol_2
        b5688LCM_DW03.Visible = True
        b5688LCM_DW03.Image = My.Resources.b5688LCM_H
        b5688LCM_DW04.Visible = True
        b5688LCM_DW04.Image = My.Resources.b5688LCM_3
        b5688LCM_DW05.Visible = True
        b5688LCM_DW05.Image = My.Resources.b5688LCM_6
        b5688LCM_DW06.Visible = True
        b5688LCM_DW06.Image = My.Resources.b5688LCM__


        b5688LCM_DW08.Visible = True
        b5688LCM_DW08.Image = My.Resources.b5688LCM_M
        b5688LCM_DW09.Visible = True
        b5688LCM_DW09.Image = My.Resources.b5688LCM_U
        b5688LCM_DW10.Visible = True
        b5688LCM_DW10.Image = My.Resources.b5688LCM_L
        b5688LCM_DW11.Visible = True
        b5688LCM_DW11.Image = My.Resources.b5688LCM_T
        b5688LCM_DW12.Visible = True
        b5688LCM_DW12.Image = My.Resources.b5688LCM_I

        b5688LCM_DW14.Visible = True
        b5688LCM_DW14.Image = My.Resources.b5688LCM_A
        b5688LCM_DW15.Visible = True
        b5688LCM_DW15.Image = My.Resources.b5688LCM_U
        b5688LCM_DW16.Visible = True
        b5688LCM_DW16.Image = My.Resources.b5688LCM_D
        b5688LCM_DW17.Visible = True
        b5688LCM_DW17.Image = My.Resources.b5688LCM_I
        b5688LCM_DW18.Visible = True
        b5688LCM_DW18.Image = My.Resources.b5688LCM_O


    End Sub

    ''' <summary>
    ''' Writes DW01–DW17 except DW10 and DW14. Its DW02–DW09 match EDID07 and its DW11–DW17 match
    ''' EDID04's DW08–DW14, so the screen joins EDID07's opening run to EDID04's closing run.
    ''' </summary>
    Public Sub Set_5688LCM_EDID06_Screen()
        b5688LCM_DW01.Visible = True
        b5688LCM_DW01.Image = My.Resources.b5688LCM_6
        b5688LCM_DW02.Visible = True
        b5688LCM_DW02.Image = My.Resources.b5688LCM_symbol_2
        b5688LCM_DW03.Visible = True
        b5688LCM_DW03.Image = My.Resources.b5688LCM_H
        b5688LCM_DW04.Visible = True
        b5688LCM_DW04.Image = My.Resources.b5688LCM_3
        b5688LCM_DW05.Visible = True
        b5688LCM_DW05.Image = My.Resources.b5688LCM_6
        b5688LCM_DW06.Visible = True
        b5688LCM_DW06.Image = My.Resources.b5688LCM_symbol_9
        b5688LCM_DW07.Visible = True
        b5688LCM_DW07.Image = My.Resources.b5688LCM_3
        b5688LCM_DW08.Visible = True
        b5688LCM_DW08.Image = My.Resources.b5688LCM_D
        b5688LCM_DW09.Visible = True
        b5688LCM_DW09.Image = My.Resources.b5688LCM__


        b5688LCM_DW11.Visible = True
        b5688LCM_DW11.Image = My.Resources.b5688LCM_P
        b5688LCM_DW12.Visible = True
        b5688LCM_DW12.Image = My.Resources.b5688LCM_C
        b5688LCM_DW13.Visible = True
        b5688LCM_DW13.Image = My.Resources.b5688LCM_M

        b5688LCM_DW15.Visible = True
        b5688LCM_DW15.Image = My.Resources.b5688LCM_2
        b5688LCM_DW16.Visible = True
        b5688LCM_DW16.Image = My.Resources.b5688LCM_C
        b5688LCM_DW17.Visible = True
        b5688LCM_DW17.Image = My.Resources.b5688LCM_H

    End Sub

    ''' <summary>
    ''' Uses the same cells as EDID03 (DW01–DW21 minus DW10 and DW16) and differs only in DW01 (7)
    ''' and DW04/DW05 (3 and 6 rather than 2 and 4). That makes DW02–DW09 identical to EDID06.
    ''' </summary>
    Public Sub Set_5688LCM_EDID07_Screen()
        b5688LCM_DW01.Visible = True
        b5688LCM_DW01.Image = My.Resources.b5688LCM_7
        b5688LCM_DW02.Visible = True
        b5688LCM_DW02.Image = My.Resources.b5688LCM_symbol_2
        b5688LCM_DW03.Visible = True
        b5688LCM_DW03.Image = My.Resources.b5688LCM_H
        b5688LCM_DW04.Visible = True
        b5688LCM_DW04.Image = My.Resources.b5688LCM_3
        b5688LCM_DW05.Visible = True
        b5688LCM_DW05.Image = My.Resources.b5688LCM_6
        b5688LCM_DW06.Visible = True
        b5688LCM_DW06.Image = My.Resources.b5688LCM_symbol_9
        b5688LCM_DW07.Visible = True
        b5688LCM_DW07.Image = My.Resources.b5688LCM_3
        b5688LCM_DW08.Visible = True
        b5688LCM_DW08.Image = My.Resources.b5688LCM_D
        b5688LCM_DW09.Visible = True
        b5688LCM_DW09.Image = My.Resources.b5688LCM__


        b5688LCM_DW11.Visible = True
        b5688LCM_DW11.Image = My.Resources.b5688LCM_M
        b5688LCM_DW12.Visible = True
        b5688LCM_DW12.Image = My.Resources.b5688LCM_U
        b5688LCM_DW13.Visible = True
        b5688LCM_DW13.Image = My.Resources.b5688LCM_L
        b5688LCM_DW14.Visible = True
        b5688LCM_DW14.Image = My.Resources.b5688LCM_T
        b5688LCM_DW15.Visible = True
        b5688LCM_DW15.Image = My.Resources.b5688LCM_I

        b5688LCM_DW17.Visible = True
        b5688LCM_DW17.Image = My.Resources.b5688LCM_A
        b5688LCM_DW18.Visible = True
        b5688LCM_DW18.Image = My.Resources.b5688LCM_U
        b5688LCM_DW19.Visible = True
        b5688LCM_DW19.Image = My.Resources.b5688LCM_D
        b5688LCM_DW20.Visible = True
        b5688LCM_DW20.Image = My.Resources.b5688LCM_I
        b5688LCM_DW21.Visible = True
        b5688LCM_DW21.Image = My.Resources.b5688LCM_O

    End Sub

    ''' <summary>
    ''' Writes DW01–DW11 except DW07. Unlike EDID03–EDID07, it puts letter images rather than H in
    ''' DW03. Cells from DW12 up are left as they were, so after EDID03 its DW12–DW21 images remain
    ''' visible.
    ''' </summary>
    Public Sub Set_5688LCM_EDID08_Screen()
        b5688LCM_DW01.Visible = True
        b5688LCM_DW01.Image = My.Resources.b5688LCM_8
        b5688LCM_DW02.Visible = True
        b5688LCM_DW02.Image = My.Resources.b5688LCM_symbol_2
        b5688LCM_DW03.Visible = True
        b5688LCM_DW03.Image = My.Resources.b5688LCM_A
        b5688LCM_DW04.Visible = True
        b5688LCM_DW04.Image = My.Resources.b5688LCM_U
        b5688LCM_DW05.Visible = True
        b5688LCM_DW05.Image = My.Resources.b5688LCM_T
        b5688LCM_DW06.Visible = True
        b5688LCM_DW06.Image = My.Resources.b5688LCM_O

        b5688LCM_DW08.Visible = True
        b5688LCM_DW08.Image = My.Resources.b5688LCM_M
        b5688LCM_DW09.Visible = True
        b5688LCM_DW09.Image = My.Resources.b5688LCM_O
        b5688LCM_DW10.Visible = True
        b5688LCM_DW10.Image = My.Resources.b5688LCM_D
        b5688LCM_DW11.Visible = True
        b5688LCM_DW11.Image = My.Resources.b5688LCM_E

    End Sub

    ''' <summary>
    ''' Writes DW01–DW15 except DW11. DW12–DW15 get the same images (M, O, D, E) that EDID08 puts in
    ''' DW08–DW11, four cells higher.
    ''' </summary>
    Public Sub Set_5688LCM_EDID09_Screen()
        b5688LCM_DW01.Visible = True
        b5688LCM_DW01.Image = My.Resources.b5688LCM_9
        b5688LCM_DW02.Visible = True
        b5688LCM_DW02.Image = My.Resources.b5688LCM_symbol_2
        b5688LCM_DW03.Visible = True
        b5688LCM_DW03.Image = My.Resources.b5688LCM_L
        b5688LCM_DW04.Visible = True
        b5688LCM_DW04.Image = My.Resources.b5688LCM_E
        b5688LCM_DW05.Visible = True
        b5688LCM_DW05.Image = My.Resources.b5688LCM_A
        b5688LCM_DW06.Visible = True
        b5688LCM_DW06.Image = My.Resources.b5688LCM_R
        b5688LCM_DW07.Visible = True
        b5688LCM_DW07.Image = My.Resources.b5688LCM_N
        b5688LCM_DW08.Visible = True
        b5688LCM_DW08.Image = My.Resources.b5688LCM_I
        b5688LCM_DW09.Visible = True
        b5688LCM_DW09.Image = My.Resources.b5688LCM_N
        b5688LCM_DW10.Visible = True
        b5688LCM_DW10.Image = My.Resources.b5688LCM_G



        b5688LCM_DW12.Visible = True
        b5688LCM_DW12.Image = My.Resources.b5688LCM_M
        b5688LCM_DW13.Visible = True
        b5688LCM_DW13.Image = My.Resources.b5688LCM_O
        b5688LCM_DW14.Visible = True
        b5688LCM_DW14.Image = My.Resources.b5688LCM_D
        b5688LCM_DW15.Visible = True
        b5688LCM_DW15.Image = My.Resources.b5688LCM_E


    End Sub

    ''' <summary>
    ''' Hides UW01–UW03 and draws UW04–UW07, ending with symbol_1. Hiding those three cells clears
    ''' what RECALL or OUTPUT_INUP left there; without it, a switch from RECALL would still show its
    ''' R, E and C images in UW01–UW03.
    ''' </summary>
    Public Sub Set_5688LCM_OFF_Screen()
        b5688LCM_UW01.Visible = False
        b5688LCM_UW02.Visible = False
        b5688LCM_UW03.Visible = False
        b5688LCM_UW04.Visible = True
        b5688LCM_UW04.Image = My.Resources.b5688LCM_O
        b5688LCM_UW05.Visible = True
        b5688LCM_UW05.Image = My.Resources.b5688LCM_F
        b5688LCM_UW06.Visible = True
        b5688LCM_UW06.Image = My.Resources.b5688LCM_F
        b5688LCM_UW07.Visible = True
        b5688LCM_UW07.Image = My.Resources.b5688LCM_symbol_1
    End Sub

    ''' <summary>
    ''' Follows the OFF pattern but with four images before symbol_1, so it starts one cell earlier
    ''' at UW03 and hides only UW01–UW02. OFF, LOCK and ALL all keep their last image in UW07.
    ''' </summary>
    Public Sub Set_5688LCM_LOCK_Screen()

        b5688LCM_UW01.Visible = False
        b5688LCM_UW02.Visible = False
        b5688LCM_UW03.Visible = True
        b5688LCM_UW03.Image = My.Resources.b5688LCM_L
        b5688LCM_UW04.Visible = True
        b5688LCM_UW04.Image = My.Resources.b5688LCM_O
        b5688LCM_UW05.Visible = True
        b5688LCM_UW05.Image = My.Resources.b5688LCM_C
        b5688LCM_UW06.Visible = True
        b5688LCM_UW06.Image = My.Resources.b5688LCM_K
        b5688LCM_UW07.Visible = True
        b5688LCM_UW07.Image = My.Resources.b5688LCM_symbol_1
    End Sub

    ''' <summary>
    ''' Same cells as OFF (UW01–UW03 hidden, UW04–UW07 drawn); only the images in UW04–UW06 differ.
    ''' </summary>
    Public Sub Set_5688LCM_ALL_Screen()
        b5688LCM_UW01.Visible = False
        b5688LCM_UW02.Visible = False
        b5688LCM_UW03.Visible = False
        b5688LCM_UW04.Visible = True
        b5688LCM_UW04.Image = My.Resources.b5688LCM_A
        b5688LCM_UW05.Visible = True
        b5688LCM_UW05.Image = My.Resources.b5688LCM_L
        b5688LCM_UW06.Visible = True
        b5688LCM_UW06.Image = My.Resources.b5688LCM_L
        b5688LCM_UW07.Visible = True
        b5688LCM_UW07.Image = My.Resources.b5688LCM_symbol_1
    End Sub

    ''' <summary>
    ''' Fills all of UW01–UW07, so no hiding step is needed: six images plus symbol_1 use exactly
    ''' the seven cells.
    ''' </summary>
    Public Sub Set_5688LCM_RECALL_Screen()
        b5688LCM_UW01.Visible = True
        b5688LCM_UW01.Image = My.Resources.b5688LCM_R

        b5688LCM_UW02.Visible = True
        b5688LCM_UW02.Image = My.Resources.b5688LCM_E
        b5688LCM_UW03.Visible = True
        b5688LCM_UW03.Image = My.Resources.b5688LCM_C
        b5688LCM_UW04.Visible = True
        b5688LCM_UW04.Image = My.Resources.b5688LCM_A
        b5688LCM_UW05.Visible = True
        b5688LCM_UW05.Image = My.Resources.b5688LCM_L

        b5688LCM_UW06.Visible = True
        b5688LCM_UW06.Image = My.Resources.b5688LCM_L
        b5688LCM_UW07.Visible = True
        b5688LCM_UW07.Image = My.Resources.b5688LCM_symbol_1
    End Sub




    ''' <summary>
    ''' Sets UW01–UW07 and DW02–DW07, each run ending in symbol_1. DW01 is neither set nor hidden
    ''' and DW08 onward is left alone. After an EDID screen, its digit in DW01 and its images from
    ''' DW08 up stay beside the new text.
    ''' </summary>
    Public Sub Set_5688LCM_OUTPUT_INUP_Screen()

        b5688LCM_UW01.Visible = True
        b5688LCM_UW01.Image = My.Resources.b5688LCM_O
        b5688LCM_UW02.Visible = True
        b5688LCM_UW02.Image = My.Resources.b5688LCM_U

        b5688LCM_UW03.Visible = True
        b5688LCM_UW03.Image = My.Resources.b5688LCM_T

        b5688LCM_UW04.Visible = True
        b5688LCM_UW04.Image = My.Resources.b5688LCM_P
        b5688LCM_UW05.Visible = True
        b5688LCM_UW05.Image = My.Resources.b5688LCM_U
        b5688LCM_UW06.Visible = True
        b5688LCM_UW06.Image = My.Resources.b5688LCM_T
        b5688LCM_UW07.Visible = True
        b5688LCM_UW07.Image = My.Resources.b5688LCM_symbol_1

        b5688LCM_DW02.Visible = True
        b5688LCM_DW02.Image = My.Resources.b5688LCM_I
        b5688LCM_DW03.Visible = True
        b5688LCM_DW03.Image = My.Resources.b5688LCM_N
        b5688LCM_DW04.Visible = True
        b5688LCM_DW04.Image = My.Resources.b5688LCM_P
        b5688LCM_DW05.Visible = True
        b5688LCM_DW05.Image = My.Resources.b5688LCM_U
        b5688LCM_DW06.Visible = True
        b5688LCM_DW06.Image = My.Resources.b5688LCM_T
        b5688LCM_DW07.Visible = True
        b5688LCM_DW07.Image = My.Resources.b5688LCM_symbol_1

    End Sub

    ''' <summary>
    ''' Puts the images 1 to 8 in the odd cells 9–23 of both the UW and DW sets, following cell = 2
    ''' × digit + 7; for example, digit 5 goes to cell 2 × 5 + 7 = 17. The even cells between them
    ''' and all cells below 9 are untouched, so they look empty only if hidden beforehand.
    ''' </summary>
    Public Sub Set_5688LCM_NUMBERS_Screen()
        'UW

        b5688LCM_UW09.Visible = True
        b5688LCM_UW09.Image = My.Resources.b5688LCM_1

        b5688LCM_UW11.Visible = True
        b5688LCM_UW11.Image = My.Resources.b5688LCM_2

        b5688LCM_UW13.Visible = True
        b5688LCM_UW13.Image = My.Resources.b5688LCM_3

        b5688LCM_UW15.Visible = True
        b5688LCM_UW15.Image = My.Resources.b5688LCM_4

        b5688LCM_UW17.Visible = True
        b5688LCM_UW17.Image = My.Resources.b5688LCM_5

        b5688LCM_UW19.Visible = True
        b5688LCM_UW19.Image = My.Resources.b5688LCM_6

        b5688LCM_UW21.Visible = True
        b5688LCM_UW21.Image = My.Resources.b5688LCM_7

        b5688LCM_UW23.Visible = True
        b5688LCM_UW23.Image = My.Resources.b5688LCM_8

        'DW
        b5688LCM_DW09.Visible = True
        ' Repeats the UW cell numbers, so DW and UW cells with the same index get the same digit.
        ' DW09–DW21 here are cells EDID screens also write, so this call overwrites those images.
        b5688LCM_DW09.Image = My.Resources.b5688LCM_1

        b5688LCM_DW11.Visible = True
        b5688LCM_DW11.Image = My.Resources.b5688LCM_2

        b5688LCM_DW13.Visible = True
        b5688LCM_DW13.Image = My.Resources.b5688LCM_3

        b5688LCM_DW15.Visible = True
        b5688LCM_DW15.Image = My.Resources.b5688LCM_4

        b5688LCM_DW17.Visible = True
        b5688LCM_DW17.Image = My.Resources.b5688LCM_5

        b5688LCM_DW19.Visible = True
        b5688LCM_DW19.Image = My.Resources.b5688LCM_6

        b5688LCM_DW21.Visible = True
        b5688LCM_DW21.Image = My.Resources.b5688LCM_7

        b5688LCM_DW23.Visible = True
        b5688LCM_DW23.Image = My.Resources.b5688LCM_8


    End Sub

End Class
