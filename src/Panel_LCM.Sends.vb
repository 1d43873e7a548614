' Controls a device's eight outputs from this panel by sending short text commands over
' SwitchAP1's serial port or its WskClient socket, chosen by RunByInternet. Each command method
' follows one pattern: set Runningcommand, reopen the serial port through COMPortON, clear LL,
' send, then poll LL with Application.DoEvents. The poll ends when LL equals DeviceName plus "
' 00;" or " 01;", matches an expected reply, or a timeout passes. Routing state lives in two
' eight-slot string arrays: CurrentLEDnumber holds the source shown on each output's LED image,
' and BeforeALL_CurrentLEDnumber is the snapshot that accepted sends update and
' Recovery_Before_ALL_LEDs_5688LCM restores. Output slot n is drawn on the b5688LCM_DW control
' with suffix 9+2n, e.g. slot 0 on DW09 and slot 7 on DW23, which is the same offset its digits
' occupy in a Recall reply.
Imports System.Runtime.CompilerServices

Imports System
Imports System.Drawing.Printing
Imports Microsoft
Imports System.Resources

Partial Public Class Panel_LCM
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Asks the device which source each output of dest_source uses and shows the answer. On a
	''' matching reply it fills CurrentLEDnumber and switches the preview button to its active
	''' state; otherwise the display is left as it was. Unlike the other commands, it waits a fixed
	''' 3000 ms rather than TimeOutdelaytime.
	''' </summary>
	Public Sub Preview_Channel_5688()
		Dim d As Integer
		Dim bb As Integer
		Dim display As Boolean
		Dim bytebuffer(0) As Byte
		
		' Any runtime error jumps to exiterror, which clears Runningcommand without touching LL.
		' This includes a failed port Open in COMPortON and a too-short reply in the Substring
		' calls below.
		On Error GoTo exiterror
		Runningcommand = True
		COMPortON()
		display = False
		' LL is cleared before sending so that a reply left over from an earlier command cannot
		' satisfy the checks below.
		LL = ""
		Dim command As String
        command = "Recall" & dest_source & " ?;"
        ' The same command text goes out over the serial port or the WskClient socket, depending
        ' on RunByInternet. No line ending is appended; the trailing semicolon ends the command.
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(command)
        Else
            SwitchAP1.WskClient.SendData(command)
        End If
		' d holds the start tick, and the loop gives up once Environment.TickCount is 3000 or more
		' past it. For example, a wait started at 1000 ends at 4000.
		d = Environment.TickCount
		Do
			If LL = DeviceName & " 01;" Then
				Exit Do
			End If
			' Like with "Recall*;" accepts any reply that starts with Recall and ends in a
			' semicolon. The eight two-digit fields are then read at zero-based offsets 9, 11, …
			' 23, so the reply must be at least 25 characters long or Substring raises.
			display = LL Like "Recall*;"
			If display Then
				' Val turns a field such as "05" into 5, which picks image 5 from b5688_ImageLED.
				' Str(5) gives " 5", so Trim stores "5", the unpadded form that Play_out_5688
				' compares against "0".
				bb = Val(LL.Substring(9, 2))
				b5688LCM_DW09.Image = b5688_ImageLED.Images.Item(bb)
				CurrentLEDnumber(0) = Str(bb).Trim()
				bb = Val(LL.Substring(11, 2))
				b5688LCM_DW11.Image = b5688_ImageLED.Images.Item(bb)
				CurrentLEDnumber(1) = Str(bb).Trim()
				bb = Val(LL.Substring(13, 2))
				b5688LCM_DW13.Image = b5688_ImageLED.Images.Item(bb)
				CurrentLEDnumber(2) = Str(bb).Trim()
				bb = Val(LL.Substring(15, 2))
				b5688LCM_DW15.Image = b5688_ImageLED.Images.Item(bb)
				CurrentLEDnumber(3) = Str(bb).Trim()
				bb = Val(LL.Substring(17, 2))
				b5688LCM_DW17.Image = b5688_ImageLED.Images.Item(bb)
				CurrentLEDnumber(4) = Str(bb).Trim()
				bb = Val(LL.Substring(19, 2))
				b5688LCM_DW19.Image = b5688_ImageLED.Images.Item(bb)
				CurrentLEDnumber(5) = Str(bb).Trim()
				bb = Val(LL.Substring(21, 2))
				b5688LCM_DW21.Image = b5688_ImageLED.Images.Item(bb)
				CurrentLEDnumber(6) = Str(bb).Trim()
				bb = Val(LL.Substring(23, 2))
				b5688LCM_DW23.Image = b5688_ImageLED.Images.Item(bb)
				CurrentLEDnumber(7) = Str(bb).Trim()
				' Only this successful path marks the preview as on and stops b5688_trmPREV. A "
				' 01;" reply or a timeout leaves those flags untouched.
				PREVPress = False
				PREVon = True
				PreviewOK = True
				b5688_trmPREV.Enabled = False
                b5688LCM_btnPREV.Image = My.Resources.b5688_7KEY_BL
                Exit Do
			End If
			If Environment.TickCount - d >= 3000 Then
				Exit Do
			End If
			' DoEvents lets pending events run while waiting so that LL can be updated during the
			' wait; the loop itself never reads the port.
			Application.DoEvents()
		Loop 
		LL = ""
		display = False
		Runningcommand = False
		Exit Sub
' The error path calls COMPortOFF, which has no body, so the port stays open.
exiterror:
		Runningcommand = False
        System.Windows.Forms.Application.DoEvents()
		COMPortOFF()
	End Sub
	''' <summary>
	''' Asks the device to store the current routing for dest_source with a "Memory " command, which
	''' has a space, unlike Recall. On a " 00;" reply it copies the eight CurrentLEDnumber entries
	''' into BeforeALL_CurrentLEDnumber, so a later recovery restores this stored state. It then
	''' resets the save button and its timer.
	''' </summary>
	Public Sub Save_in_Channel_5688()
		Dim d As Integer
		Dim display As Boolean
		Dim bytebuffer(0) As Byte
		
		On Error GoTo exiterror
		Runningcommand = True
		COMPortON()
		display = False
		LL = ""
		LL = ""
		Dim command As String
        command = "Memory " & dest_source & ";"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(command)
        Else
            SwitchAP1.WskClient.SendData(command)
        End If
		d = Environment.TickCount
		Do
			If LL = DeviceName & " 01;" Then
				Exit Do
			End If
			' Only this reply takes the snapshot; " 01;" or a timeout leaves
			' BeforeALL_CurrentLEDnumber holding the previous state.
			If LL = DeviceName & " 00;" Then
				BeforeALL_CurrentLEDnumber(0) = CurrentLEDnumber(0)
				BeforeALL_CurrentLEDnumber(1) = CurrentLEDnumber(1)
				BeforeALL_CurrentLEDnumber(2) = CurrentLEDnumber(2)
				BeforeALL_CurrentLEDnumber(3) = CurrentLEDnumber(3)
				BeforeALL_CurrentLEDnumber(4) = CurrentLEDnumber(4)
				BeforeALL_CurrentLEDnumber(5) = CurrentLEDnumber(5)
				BeforeALL_CurrentLEDnumber(6) = CurrentLEDnumber(6)
				BeforeALL_CurrentLEDnumber(7) = CurrentLEDnumber(7)
				SAVEPress = False
				SAVEon = False
				b5688_trmAll_Save.Enabled = False
                b5688LCM_btnSAVE.Image = My.Resources.b5688LCM_KEY_WHITE
                Exit Do
			End If
			If Environment.TickCount - d >= TimeOutdelaytime Then
				Exit Do
			End If
			Application.DoEvents()
		Loop 
		LL = ""
		display = False
		Runningcommand = False
		Exit Sub
exiterror:
		Runningcommand = False
        System.Windows.Forms.Application.DoEvents()
		COMPortOFF()
	End Sub
	''' <summary>
	''' Redraws all eight outputs from BeforeALL_CurrentLEDnumber and copies it back into
	''' CurrentLEDnumber, without sending anything to the device. Val of an entry picks the image
	''' index: "3" selects image 3, and a non-numeric entry gives 0.
	''' </summary>
	Public Sub Recovery_Before_ALL_LEDs_5688LCM()
		Dim bb As Integer
		bb = Val(BeforeALL_CurrentLEDnumber(0))
		b5688LCM_DW09.Image = b5688_ImageLED.Images.Item(bb)
		CurrentLEDnumber(0) = BeforeALL_CurrentLEDnumber(0)
		bb = Val(BeforeALL_CurrentLEDnumber(1))
		b5688LCM_DW11.Image = b5688_ImageLED.Images.Item(bb)
		CurrentLEDnumber(1) = BeforeALL_CurrentLEDnumber(1)
		bb = Val(BeforeALL_CurrentLEDnumber(2))
		b5688LCM_DW13.Image = b5688_ImageLED.Images.Item(bb)
		CurrentLEDnumber(2) = BeforeALL_CurrentLEDnumber(2)
		bb = Val(BeforeALL_CurrentLEDnumber(3))
		b5688LCM_DW15.Image = b5688_ImageLED.Images.Item(bb)
		CurrentLEDnumber(3) = BeforeALL_CurrentLEDnumber(3)
		bb = Val(BeforeALL_CurrentLEDnumber(4))
		b5688LCM_DW17.Image = b5688_ImageLED.Images.Item(bb)
		CurrentLEDnumber(4) = BeforeALL_CurrentLEDnumber(4)
		bb = Val(BeforeALL_CurrentLEDnumber(5))
		b5688LCM_DW19.Image = b5688_ImageLED.Images.Item(bb)
		CurrentLEDnumber(5) = BeforeALL_CurrentLEDnumber(5)
		bb = Val(BeforeALL_CurrentLEDnumber(6))
		b5688LCM_DW21.Image = b5688_ImageLED.Images.Item(bb)
		CurrentLEDnumber(6) = BeforeALL_CurrentLEDnumber(6)
		bb = Val(BeforeALL_CurrentLEDnumber(7))
		b5688LCM_DW23.Image = b5688_ImageLED.Images.Item(bb)
		CurrentLEDnumber(7) = BeforeALL_CurrentLEDnumber(7)
		' Sets the source and destination counts for the model named in MachineType; for example,
		' "5648SC" gives 4 sources and 8 destinations. A MachineType that is not listed leaves
		' both values unchanged.
		Select Case MachineType
			Case "SB5688"
                LightSourceNumber_56XX = 8
                DestnationNumber_56XX = 8
			Case "5688SC"
                LightSourceNumber_56XX = 8
                DestnationNumber_56XX = 8
			Case "5688SE"
                LightSourceNumber_56XX = 8
                DestnationNumber_56XX = 8
			Case "8802SC"
                LightSourceNumber_56XX = 8
                DestnationNumber_56XX = 8
			Case "8802SE"
                LightSourceNumber_56XX = 8
                DestnationNumber_56XX = 8
			Case "5645SC"
				LightSourceNumber_56XX = 4
				DestnationNumber_56XX = 4
			Case "5645SE"
				LightSourceNumber_56XX = 4
				DestnationNumber_56XX = 4
			Case "5648SC"
				LightSourceNumber_56XX = 4
				DestnationNumber_56XX = 8
			Case "5648SE"
				LightSourceNumber_56XX = 4
				DestnationNumber_56XX = 8
			Case "2208SC"
				LightSourceNumber_56XX = 2
				DestnationNumber_56XX = 2
			Case "2208SE"
				LightSourceNumber_56XX = 2
				DestnationNumber_56XX = 2
			Case "2408SC"
				LightSourceNumber_56XX = 2
				DestnationNumber_56XX = 4
			Case "2408SE"
				LightSourceNumber_56XX = 2
				DestnationNumber_56XX = 4
			Case "5642SC"
				LightSourceNumber_56XX = 4
				DestnationNumber_56XX = 2
			Case "5642SE"
				LightSourceNumber_56XX = 4
				DestnationNumber_56XX = 2
			Case "5684SC"
				LightSourceNumber_56XX = 8
				DestnationNumber_56XX = 4
			Case "5684SE"
				LightSourceNumber_56XX = 8
				DestnationNumber_56XX = 4
            Case "5682SC"
                LightSourceNumber_56XX = 8
                DestnationNumber_56XX = 2
            Case "5682SE"
                LightSourceNumber_56XX = 8
                DestnationNumber_56XX = 2
        End Select
	End Sub
	''' <summary>
	''' Sends "Lock 01;" when LOCKPress is True and "Lock 00;" otherwise, and reports the outcome in
	''' LOCK_Return.
	''' </summary>
	Public Sub LOCK_ON_OFF()
        Dim d As Integer
        Dim bb As Integer
		Dim display As Boolean
		
		Dim bytebuffer(0) As Byte
		Runningcommand = True
		On Error GoTo exiterror
		COMPortON()
        Dim command As String
		display = False
		LL = ""
		
		If LOCKPress = True Then
			command = "Lock 01;"
		Else
			command = "Lock 00;"
		End If
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(command)
        Else
            SwitchAP1.WskClient.SendData(command)
        End If
        d = Environment.TickCount

        ' LOCK_Return is True only for a " 00;" reply. A " 01;" reply and a timeout both leave it
        ' False, so False covers both a refusal and no answer.
        Do
            If LL = DeviceName & " 00;" Then
                LOCK_Return = True
                Exit Do
            End If
            If LL = DeviceName & " 01;" Then
                LOCK_Return = False
                Exit Do
            End If
            If Environment.TickCount - d >= TimeOutdelaytime Then
                LOCK_Return = False
                Exit Do
            End If
            Application.DoEvents()
        Loop 
		LL = ""
		Runningcommand = False
		Exit Sub
exiterror:
		Runningcommand = False
        System.Windows.Forms.Application.DoEvents()
		COMPortOFF()
	End Sub
	
	''' <summary>
	''' Sends "OutputAll 00;" to turn every output off. Only on a " 00;" reply does it set all eight
	''' LED images to image 0 and both arrays to "0", so a later recovery also shows those outputs
	''' off.
	''' </summary>
	Public Sub Turn_Off_Output_Channels_5688()
		Dim d As Integer
		Dim display As Boolean
		Dim bytebuffer(0) As Byte
        Dim command As String
        Dim bb As Integer
		
		On Error GoTo exiterror
		Runningcommand = True
		COMPortON()
		display = False
		LL = ""
		
		command = "OutputAll 00;"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(command)
        Else
            SwitchAP1.WskClient.SendData(command)
        End If
		d = Environment.TickCount
		Do
			If LL = DeviceName & " 00;" Then
				b5688LCM_DW09.Image = b5688_ImageLED.Images.Item(0)
				CurrentLEDnumber(0) = "0"
				BeforeALL_CurrentLEDnumber(0) = "0"
				b5688LCM_DW11.Image = b5688_ImageLED.Images.Item(0)
				CurrentLEDnumber(1) = "0"
				BeforeALL_CurrentLEDnumber(1) = "0"
				b5688LCM_DW13.Image = b5688_ImageLED.Images.Item(0)
				CurrentLEDnumber(2) = "0"
				BeforeALL_CurrentLEDnumber(2) = "0"
				b5688LCM_DW15.Image = b5688_ImageLED.Images.Item(0)
				CurrentLEDnumber(3) = "0"
				BeforeALL_CurrentLEDnumber(3) = "0"
				b5688LCM_DW17.Image = b5688_ImageLED.Images.Item(0)
				CurrentLEDnumber(4) = "0"
				BeforeALL_CurrentLEDnumber(4) = "0"
				b5688LCM_DW19.Image = b5688_ImageLED.Images.Item(0)
				CurrentLEDnumber(5) = "0"
				BeforeALL_CurrentLEDnumber(5) = "0"
				b5688LCM_DW21.Image = b5688_ImageLED.Images.Item(0)
				CurrentLEDnumber(6) = "0"
				BeforeALL_CurrentLEDnumber(6) = "0"
				b5688LCM_DW23.Image = b5688_ImageLED.Images.Item(0)
				CurrentLEDnumber(7) = "0"
				BeforeALL_CurrentLEDnumber(7) = "0"
				Exit Do
			End If
			' A " 01;" reply or a timeout leaves the displayed routing as it was.
			If LL = DeviceName & " 01;" Then
				Exit Do
			End If
			If Environment.TickCount - d >= TimeOutdelaytime Then
				Exit Do
			End If
			Application.DoEvents()
		Loop 
		LL = ""
		Runningcommand = False
		Exit Sub
exiterror:
		Runningcommand = False
        System.Windows.Forms.Application.DoEvents()
		COMPortOFF()
	End Sub
	
	''' <summary>
	''' Routes Finalimage to every output with one OutputAll command; for example, Finalimage "3"
	''' sends "OutputAll 03;". The leading "0" assumes a single-digit value. Whatever the reply, the
	''' LED images and both arrays are not updated.
	''' </summary>
	Public Sub Destnation_ALL_out()
		Dim d As Integer
		Dim display As Boolean
		Dim bytebuffer(0) As Byte
		Runningcommand = True
		On Error GoTo exiterror
		COMPortON()
        Dim command As String
		display = False
		LL = ""
		
		command = "OutputAll 0" & Finalimage & ";"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(command)
        Else
            SwitchAP1.WskClient.SendData(command)
        End If
		d = Environment.TickCount
		Do
			If LL = DeviceName & " 00;" Then
				Exit Do
			End If
			If LL = DeviceName & " 01;" Then
				Exit Do
			End If
			If Environment.TickCount - d >= TimeOutdelaytime Then
				Exit Do
			End If
			Application.DoEvents()
		Loop 
		LL = ""
		Runningcommand = False
		Exit Sub
exiterror:
		Runningcommand = False
        System.Windows.Forms.Application.DoEvents()
		COMPortOFF()
	End Sub
	
	''' <summary>
	''' Replays CurrentLEDnumber to the device one output at a time, for outputs 1 to
	''' DestnationNumber. It waits for each reply before sending the next command, so commands never
	''' overlap on the link, and each accepted output is recorded in BeforeALL_CurrentLEDnumber.
	''' </summary>
	Public Sub Play_out_5688()
		Dim d As Integer
		Dim display As Boolean
        Dim bytebuffer(0) As Byte

        On Error GoTo exiterror

        Dim command As String
        Dim bb As Integer

        Runningcommand = True
		COMPortON()
		display = False
		LL = ""


        ' i indexes the eight-slot arrays that the other methods fill for slots 0 to 7. The Case
        ' Else below does nothing for higher values of i.
        For i = 0 To DestnationNumber - 1
            If CurrentLEDnumber(i) = "0" Then
                ' An output that is off is sent with input 00. For i = 2 this gives
                ' "Output03 00;", while the routed form below gives "Output03 05;" for source "5".
                command = "Output0" & Str(i + 1).Trim() & " 00;"
                If RunByInternet = False Then
                    SwitchAP1.SerialPort1.Write(command)
                Else
                    SwitchAP1.WskClient.SendData(command)
                End If
            Else
                ' Uses the same format as the off case; for example, i = 0 with the entry "4"
                ' gives "Output01 04;".
                command = "Output0" & i + 1 & " 0" & CurrentLEDnumber(i) & ";"
                If RunByInternet = False Then
                    SwitchAP1.SerialPort1.Write(command)
                Else
                    SwitchAP1.WskClient.SendData(command)
                End If
            End If
            ' The timer restarts for each output, so the total wait can reach DestnationNumber
            ' times TimeOutdelaytime.
            d = Environment.TickCount
            Do
                ' When accepted, an off output is redrawn with image 0 and both arrays are set to
                ' "0". An accepted routed output only updates the snapshot.
                If CurrentLEDnumber(i) = "0" Then
                    If LL = DeviceName & " 00;" Then
                        Select Case i
                            Case 0
                                b5688LCM_DW09.Image = b5688_ImageLED.Images.Item(0)
                                CurrentLEDnumber(0) = "0"
                                BeforeALL_CurrentLEDnumber(0) = "0"
                            Case 1
                                b5688LCM_DW11.Image = b5688_ImageLED.Images.Item(0)
                                CurrentLEDnumber(1) = "0"
                                BeforeALL_CurrentLEDnumber(1) = "0"
                            Case 2
                                b5688LCM_DW13.Image = b5688_ImageLED.Images.Item(0)
                                CurrentLEDnumber(2) = "0"
                                BeforeALL_CurrentLEDnumber(2) = "0"
                            Case 3
                                b5688LCM_DW15.Image = b5688_ImageLED.Images.Item(0)
                                CurrentLEDnumber(3) = "0"
                                BeforeALL_CurrentLEDnumber(3) = "0"
                            Case 4
                                b5688LCM_DW17.Image = b5688_ImageLED.Images.Item(0)
                                CurrentLEDnumber(4) = "0"
                                BeforeALL_CurrentLEDnumber(4) = "0"
                            Case 5
                                b5688LCM_DW19.Image = b5688_ImageLED.Images.Item(0)
                                CurrentLEDnumber(5) = "0"
                                BeforeALL_CurrentLEDnumber(5) = "0"
                            Case 6
                                b5688LCM_DW21.Image = b5688_ImageLED.Images.Item(0)
                                CurrentLEDnumber(6) = "0"
                                BeforeALL_CurrentLEDnumber(6) = "0"
                            Case 7
                                b5688LCM_DW23.Image = b5688_ImageLED.Images.Item(0)
                                CurrentLEDnumber(7) = "0"
                                BeforeALL_CurrentLEDnumber(7) = "0"
                            Case Else

                        End Select
                        Exit Do
                    End If
                    If LL = DeviceName & " 01;" Then
                        Exit Do
                    End If
                    If Environment.TickCount - d >= TimeOutdelaytime Then
                        Exit Do
                    End If
                Else
                    If LL = DeviceName & " 00;" Then
                        BeforeALL_CurrentLEDnumber(i) = CurrentLEDnumber(i)
                        Exit Do
                    End If
                    If LL = DeviceName & " 01;" Then
                        Exit Do
                    End If
                    If Environment.TickCount - d >= TimeOutdelaytime Then
                        Exit Do
                    End If
                End If
                Application.DoEvents()
            Loop
            ' LL is cleared between outputs so the reply to one command is not taken as the reply
            ' to the next.
            LL = ""
        Next
        Runningcommand = False
        Exit Sub
exiterror:
        Runningcommand = False
        System.Windows.Forms.Application.DoEvents()
        COMPortOFF()
    End Sub

    ''' <summary>
    ''' Queries the EDID setting with "EDID ?;". On a reply matching "EDID *;", it sets EDIDPress
    ''' and EDIDon and stores two characters of the reply in Response5688EDID_CH. A timeout leaves
    ''' all three unchanged.
    ''' </summary>
    Public Sub Check_5688_EDID1_Mode()
        Dim d As Integer
        Dim display As Boolean
        Dim bytebuffer(0) As Byte
        Dim command As String
        Dim bb As Integer

        Runningcommand = True
        On Error GoTo exiterror
        COMPortON()
        display = False
        LL = ""

        command = "EDID ?" & ";"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(command)
        Else
            SwitchAP1.WskClient.SendData(command)
        End If
        d = Environment.TickCount
        Do
            display = LL Like "EDID *;"
            If display Then
                EDIDPress = True
                EDIDon = True
                ' LL(6) and LL(7) are zero-based. The pattern accepts replies as short as six
                ' characters, and any reply shorter than eight makes this indexing raise and jump
                ' to exiterror.
                Response5688EDID_CH = LL(6) & LL(7)
                Exit Do
            End If
            If Environment.TickCount - d >= TimeOutdelaytime Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
        LL = ""
        Runningcommand = False
        Exit Sub
exiterror:
        Runningcommand = False
        System.Windows.Forms.Application.DoEvents()
        COMPortOFF()
    End Sub
    ''' <summary>
    ''' Sends "EDID" followed directly by Set5688EDID_CH, with no space between them.
    ''' ResponseEDIDset becomes True on " 00;" and False on " 01;", and keeps its previous value on
    ''' a timeout.
    ''' </summary>
    Public Sub Set_5688_EDID1_CH_Mode()
        Dim d As Integer
        Dim display As Boolean
        Dim bytebuffer(0) As Byte
        Dim command As String
        Dim bb As Integer

        Runningcommand = True
        On Error GoTo exiterror
        COMPortON()
        display = False
        LL = ""

        command = "EDID" & Set5688EDID_CH & ";"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(command)
        Else
            SwitchAP1.WskClient.SendData(command)
        End If
        d = Environment.TickCount
        Do
            If LL = DeviceName & " 00;" Then
                ResponseEDIDset = True
                Exit Do
            End If
            If LL = DeviceName & " 01;" Then
                ResponseEDIDset = False
                Exit Do
            End If
            If Environment.TickCount - d >= TimeOutdelaytime Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
        LL = ""
        Runningcommand = False
        Exit Sub
exiterror:
        Runningcommand = False
        System.Windows.Forms.Application.DoEvents()
        COMPortOFF()
    End Sub

    ''' <summary>
    ''' Builds a learn command from the pressed source buttons and EDID_Learning_D_Presss. It
    ''' reports the reply in ResponseEDIDset the same way as Set_5688_EDID1_CH_Mode.
    ''' </summary>
    Public Sub Set_5688_EDID1_Learning_Mode()
        Dim d As Integer
        Dim display As Boolean
        Dim bytebuffer(0) As Byte
        Dim command As String
        Dim input As String
        Dim EDIDchannel As String
        Dim bb As Integer

        Runningcommand = True
        On Error GoTo exiterror
        COMPortON()
        display = False
        LL = ""

        EDIDchannel = ""

        ' Each pressed source appends its two-digit number in ascending order; for example,
        ' sources 0 and 2 pressed give "0103", and the device receives "Learn" &
        ' EDID_Learning_D_Presss & " 0103;". With nothing pressed, the channel list is left blank.
        If EDID_Learning_S_Press(0) = True Then
            EDIDchannel = "01"
        End If
        If EDID_Learning_S_Press(1) = True Then
            EDIDchannel = EDIDchannel + "02"
        End If
        If EDID_Learning_S_Press(2) = True Then
            EDIDchannel = EDIDchannel + "03"
        End If
        If EDID_Learning_S_Press(3) = True Then
            EDIDchannel = EDIDchannel + "04"
        End If
        If EDID_Learning_S_Press(4) = True Then
            EDIDchannel = EDIDchannel + "05"
        End If
        If EDID_Learning_S_Press(5) = True Then
            EDIDchannel = EDIDchannel + "06"
        End If
        If EDID_Learning_S_Press(6) = True Then
            EDIDchannel = EDIDchannel + "07"
        End If
        If EDID_Learning_S_Press(7) = True Then
            EDIDchannel = EDIDchannel + "08"
        End If

        command = "Learn" & EDID_Learning_D_Presss & " " & EDIDchannel & ";"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(command)
        Else
            SwitchAP1.WskClient.SendData(command)
        End If
        d = Environment.TickCount
        Do
            If LL = DeviceName & " 00;" Then
                ResponseEDIDset = True
                Exit Do
            End If
            If LL = DeviceName & " 01;" Then
                ResponseEDIDset = False
                Exit Do
            End If
            If Environment.TickCount - d >= TimeOutdelaytime Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
        LL = ""
        Runningcommand = False
        Exit Sub
exiterror:
        Runningcommand = False
        System.Windows.Forms.Application.DoEvents()
        COMPortOFF()
    End Sub
    ''' <summary>
    ''' In serial mode, closes the port if it is open and reopens it before every command.
    ''' ReceivedBytesThreshold = 1 makes the SerialPort raise DataReceived as soon as one byte
    ''' arrives. Each method in this file arms On Error before calling this, so a failed Open goes
    ''' to that method's exiterror. In internet mode it returns at once.
    ''' </summary>
    Private Sub COMPortON()
        If RunByInternet = True Then
            Exit Sub
        End If
        If SwitchAP1.SerialPort1.IsOpen() = True Then
            SwitchAP1.SerialPort1.Close()
        End If
        SwitchAP1.SerialPort1.ReceivedBytesThreshold = 1
        SwitchAP1.SerialPort1.Open()
        SwitchAP1.CrossSerialCheck = True
    End Sub
    ''' <summary>
    ''' Has no body, so the error paths that call it leave the serial port as COMPortON opened it.
    ''' </summary>
    Private Sub COMPortOFF()
    End Sub
    ''' <summary>
    ''' Sends Finalimage to each output whose DesPress entry is True, one at a time; for example,
    ''' DesPress(2) with Finalimage "5" sends "Output03 05;". A " 00;" reply records Finalimage in
    ''' BeforeALL_CurrentLEDnumber for that slot. CurrentLEDnumber and the LED images are not
    ''' changed here.
    ''' </summary>
    Public Overloads Sub Destnation_out()
        Dim d As Integer
        Dim display As Boolean
        Dim command As String
        Dim bytebuffer(0) As Byte
        Dim bb As Integer

        Runningcommand = True
        On Error GoTo exiterror
        COMPortON()

        display = False

        LL = ""

        ' The range is fixed at eight outputs, unlike Play_out_5688, which uses DestnationNumber.
        For i = 0 To 7
            If DesPress(i) = True Then

                command = "Output0" & i + 1 & " 0" & Finalimage & ";"

                If RunByInternet = False Then
                    SwitchAP1.SerialPort1.Write(command)
                Else
                    SwitchAP1.WskClient.SendData(command)
                End If
                d = Environment.TickCount

                Do

                    If LL = DeviceName & " 00;" Then

                        BeforeALL_CurrentLEDnumber(i) = Finalimage
                        Exit Do
                    End If
                    If LL = DeviceName & " 01;" Then
                        Exit Do
                    End If
                    If Environment.TickCount - d >= TimeOutdelaytime Then
                        Exit Do
                    End If
                    Application.DoEvents()
                Loop 
                LL = ""
            End If
        Next 
        Runningcommand = False
        Exit Sub
exiterror:
        Runningcommand = False
        System.Windows.Forms.Application.DoEvents()
        COMPortOFF()
    End Sub
End Class
