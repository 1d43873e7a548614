''' <summary>
''' Dialog that reads and sets the on/off state of up to eight numbered channels on a connected
''' device, in one of four modes chosen by the shared flags HDBaseT_Press, AUX_Press, ARC_Press and
''' LRN_Press. On Load it shows as many channel buttons as EditSwitch.inBYoutXY(1) allows, queries
''' each visible channel and paints its button from the reply. Clicks only toggle the local bLEDnn
''' flags and images, and the apply button then sends one set command per visible channel and
''' returns to SwitchAP1. Every command goes out through SwitchAP1's serial port or socket client
''' and waits, up to TimeOutdelaytime milliseconds, for the shared string LL to hold a reply.
''' </summary>
Public Class frmHDBaseT
    ''' <summary>
    ''' Desired on state of channel 1, and bLED02 to bLED08 below do the same for channels 2 to 8.
    ''' Each is set from query replies, flipped by its button's click and read by the Set_*_State
    ''' methods to choose between the ON and OFF command. It is then rewritten from the reply to
    ''' that command.
    ''' </summary>
    Dim bLED01 As Boolean
    Dim bLED02 As Boolean
    Dim bLED03 As Boolean
    Dim bLED04 As Boolean
    Dim bLED05 As Boolean
    Dim bLED06 As Boolean
    Dim bLED07 As Boolean
    Dim bLED08 As Boolean
    ''' <summary>
    ''' Start True on every Load. In HDBaseT mode, a query reply ending in 03 clears the flag for
    ''' channel 1, 2 or 3, which then blocks clicks and set commands for that channel in that mode
    ''' only. Channels 4 to 8 have no such flag.
    ''' </summary>
    Dim bBase01 As Boolean
    Dim bBase02 As Boolean
    Dim bBase03 As Boolean
    Dim i As Integer
    ''' <summary>
    ''' Reply timeout in milliseconds, compared with Environment.TickCount differences in every
    ''' command loop. It is 0 until Load assigns it, so a command run before Load would leave its
    ''' loop on the first pass that finds no matching reply.
    ''' </summary>
    Dim TimeOutdelaytime As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' MouseDown for Pic5680 is wired only here, since its handler has no Handles clause.
        ' Without this line mouse_offset stays (0, 0) and a drag would snap the form's top-left
        ' corner to the pointer.
        AddHandler Pic5680.MouseDown, AddressOf Pic5688_MouseDown
    End Sub

    Private Sub frmHDBaseT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Each command waits at most about three seconds for its reply. A Load that queries eight
        ' channels with no answers can therefore block for roughly 24 seconds before the form
        ' first appears.
        TimeOutdelaytime = 3000
        ' Every channel starts off. A channel whose query times out or gets a reply with another
        ' suffix keeps this False, and is sent as OFF if applied unchanged.
        bLED01 = False
        bLED02 = False
        bLED03 = False
        bLED04 = False
        bLED05 = False
        bLED06 = False
        bLED07 = False
        bLED08 = False
        ' Buttons start disabled and hidden. The blocks below reveal them by channel count and
        ' enable each one only after its channel has been queried in the active mode.
        btn_Base01.Enabled = False
        btn_Base02.Enabled = False
        btn_Base03.Enabled = False
        btn_Base04.Enabled = False
        btn_Base05.Enabled = False
        btn_Base06.Enabled = False
        btn_Base07.Enabled = False
        btn_Base08.Enabled = False

        btn_Base01.Visible = False
        btn_Base02.Visible = False
        btn_Base03.Visible = False
        btn_Base04.Visible = False
        btn_Base05.Visible = False
        btn_Base06.Visible = False
        btn_Base07.Visible = False
        btn_Base08.Visible = False
        ' Reset here so that a block recorded during an earlier Load of the same form instance
        ' does not carry over until a new query reports it again.
        bBase01 = True
        bBase02 = True
        bBase03 = True
        ' Channels appear in groups: a value of at least 1 shows channel 1 and 2 shows channel 2,
        ' then 4, 6 and 8 each add a pair. For example, a value of 4 shows buttons 1 to 4. A value
        ' of 3 shows only 1 and 2 because it fails the >= 4 test, and values of 0 or less show
        ' none.
        If EditSwitch.inBYoutXY(1) >= 1 Then
            btn_Base01.Visible = True
        End If
        If EditSwitch.inBYoutXY(1) >= 2 Then
            btn_Base02.Visible = True
        End If
        If EditSwitch.inBYoutXY(1) >= 4 Then
            btn_Base03.Visible = True
            btn_Base04.Visible = True
        End If
        If EditSwitch.inBYoutXY(1) >= 6 Then
            btn_Base05.Visible = True
            btn_Base06.Visible = True
        End If
        If EditSwitch.inBYoutXY(1) >= 8 Then
            btn_Base07.Visible = True
            btn_Base08.Visible = True
        End If

        ' The four mode flags are tested in this order and only the first True one is used, the
        ' same order btn_HDBASET_Click uses. If none is set, the visible buttons stay disabled and
        ' no query is sent.
        If HDBaseT_Press Then
            Me.Text = "HDBaseT"

            ' Channels are queried one after another on the UI thread. Each button is enabled only
            ' after its query returns, so it cannot be clicked while its state is still being
            ' read.
            If EditSwitch.inBYoutXY(1) >= 1 Then
                Update_HDBaseT_State("01")
                btn_Base01.Enabled = True
            End If
            If EditSwitch.inBYoutXY(1) >= 2 Then
                Update_HDBaseT_State("02")
                btn_Base02.Enabled = True
            End If
            If EditSwitch.inBYoutXY(1) >= 4 Then
                Update_HDBaseT_State("03")
                Update_HDBaseT_State("04")
                btn_Base03.Enabled = True
                btn_Base04.Enabled = True
            End If
            If EditSwitch.inBYoutXY(1) >= 6 Then
                Update_HDBaseT_State("05")
                Update_HDBaseT_State("06")
                btn_Base05.Enabled = True
                btn_Base06.Enabled = True
            End If
            If EditSwitch.inBYoutXY(1) >= 8 Then
                Update_HDBaseT_State("07")
                Update_HDBaseT_State("08")
                btn_Base07.Enabled = True
                btn_Base08.Enabled = True
            End If
        ElseIf AUX_Press Then
            Me.Text = "AUX"

            If EditSwitch.inBYoutXY(1) >= 1 Then
                Update_AUX_State("01")
                btn_Base01.Enabled = True
            End If
            If EditSwitch.inBYoutXY(1) >= 2 Then
                Update_AUX_State("02")
                btn_Base02.Enabled = True
            End If
            If EditSwitch.inBYoutXY(1) >= 4 Then
                Update_AUX_State("03")
                Update_AUX_State("04")
                btn_Base03.Enabled = True
                btn_Base04.Enabled = True
            End If
            If EditSwitch.inBYoutXY(1) >= 6 Then
                Update_AUX_State("05")
                Update_AUX_State("06")
                btn_Base05.Enabled = True
                btn_Base06.Enabled = True
            End If
            If EditSwitch.inBYoutXY(1) >= 8 Then
                Update_AUX_State("07")
                Update_AUX_State("08")
                btn_Base07.Enabled = True
                btn_Base08.Enabled = True
            End If
        ElseIf ARC_Press Then
            Me.Text = "ARC"
            If EditSwitch.inBYoutXY(1) >= 1 Then
                Update_ARC_State("01")
                btn_Base01.Enabled = True
            End If
            If EditSwitch.inBYoutXY(1) >= 2 Then
                Update_ARC_State("02")
                btn_Base02.Enabled = True
            End If
            If EditSwitch.inBYoutXY(1) >= 4 Then
                Update_ARC_State("03")
                Update_ARC_State("04")
                btn_Base03.Enabled = True
                btn_Base04.Enabled = True
            End If
            If EditSwitch.inBYoutXY(1) >= 6 Then
                Update_ARC_State("05")
                Update_ARC_State("06")
                btn_Base05.Enabled = True
                btn_Base06.Enabled = True
            End If
            If EditSwitch.inBYoutXY(1) >= 8 Then
                Update_ARC_State("07")
                Update_ARC_State("08")
                btn_Base07.Enabled = True
                btn_Base08.Enabled = True
            End If
        ElseIf LRN_Press Then
            Me.Text = "LRN"
            If EditSwitch.inBYoutXY(1) >= 1 Then
                Update_LRN_State("01")
                btn_Base01.Enabled = True
            End If
            If EditSwitch.inBYoutXY(1) >= 2 Then
                Update_LRN_State("02")
                btn_Base02.Enabled = True
            End If
            If EditSwitch.inBYoutXY(1) >= 4 Then
                Update_LRN_State("03")
                Update_LRN_State("04")
                btn_Base03.Enabled = True
                btn_Base04.Enabled = True
            End If
            If EditSwitch.inBYoutXY(1) >= 6 Then
                Update_LRN_State("05")
                Update_LRN_State("06")
                btn_Base05.Enabled = True
                btn_Base06.Enabled = True
            End If
            If EditSwitch.inBYoutXY(1) >= 8 Then
                Update_LRN_State("07")
                Update_LRN_State("08")
                btn_Base07.Enabled = True
                btn_Base08.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Prepares the link before each command. In socket mode it does nothing. In serial mode it
    ''' closes the port if it is open and reopens it with a threshold of 1, so SerialPort raises
    ''' DataReceived as soon as one byte is buffered. A failure here, such as a port that cannot be
    ''' opened, is handled by the calling command's On Error branch.
    ''' </summary>
    Private Sub COMPortON()
        If RunByInternet = True Then
            Exit Sub
        End If
        ' Closing first avoids the exception SerialPort.Open throws on a port that is already
        ' open, so repeated commands can each call this safely.
        If SwitchAP1.SerialPort1.IsOpen Then SwitchAP1.SerialPort1.Close()
        SwitchAP1.SerialPort1.ReceivedBytesThreshold = 1
        SwitchAP1.SerialPort1.Open()
        ' Set True after every successful open. This form never sets it back.
        SwitchAP1.CrossSerialCheck = True
    End Sub
    Private Sub COMPortOFF()
    End Sub
    ''' <summary>
    ''' Queries one channel in HDBaseT mode and reflects the reply in bLEDnn, the channel's button
    ''' image and, for channels 1 to 3, bBasenn. channel must be the two-digit text "01" to "08";
    ''' other text still sends a query but changes nothing. The call blocks, pumping messages, until
    ''' a reply for this channel arrives or TimeOutdelaytime passes.
    ''' </summary>
    Public Sub Update_HDBaseT_State(ByVal channel As String)
        Dim LocalDetect As Boolean
        Dim buffer(0) As Byte
        Dim args As Object
        Dim SendStruct As String
        Dim waitcnt As Integer
        Dim StartTicks As Integer
        ' Raised for the whole command and lowered on both the normal exit and the error exit
        ' below.
        Runningcommand = True

        ' Any runtime error from here on, for example a port that cannot be opened or written,
        ' skips the rest and jumps to vboxerr. bLEDnn and the button image are left as they were.
        On Error GoTo vboxerr
        COMPortON()

        LocalDetect = False
        ' LL is cleared before sending so that a reply left over from an earlier command cannot
        ' satisfy the wait below.
        LL = ""
        args = 0
        ' Example: channel "05" gives the query text HDBaseT05 ?; ending in a semicolon.
        SendStruct = "HDBaseT" & channel & " ?" + ";"
        ' RunByInternet selects the transport: False writes to SwitchAP1.SerialPort1, and True
        ' sends the same text through SwitchAP1.WskClient.
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(SendStruct)
        Else
            SwitchAP1.WskClient.SendData(SendStruct)
        End If
        waitcnt = 0
        ' The start tick is taken after the send, so the timeout counts only the time spent
        ' waiting for the reply.
        StartTicks = Environment.TickCount
        ' Nothing in this loop assigns LL. It ends early only if LL is changed elsewhere, for
        ' instance by events run during Application.DoEvents; otherwise it exits after
        ' TimeOutdelaytime.
        Do
            ' Like with a trailing * accepts any text that starts with this channel's prefix.
            ' Replies for other channels, such as HDBaseT04 00; while waiting on 03, are ignored
            ' and the wait goes on.
            LocalDetect = LL Like "HDBaseT" & channel & "*"
            If LocalDetect = True Then
                Debug.Print(LL)
                ' The exact text decides the state. For channel 03, HDBaseT03 01; sets bLED03 True
                ' with the ON image, and HDBaseT03 00; sets it False with the OFF2 image. A
                ' matching reply with any other suffix still ends the wait but leaves the channel
                ' as it was.
                If LL = "HDBaseT" & channel & " 01" + ";" Then
                    If channel = "01" Then
                        bLED01 = True
                        btn_Base01.BackgroundImage = My.Resources._ON
                    ElseIf channel = "02" Then
                        bLED02 = True
                        btn_Base02.BackgroundImage = My.Resources._ON
                    ElseIf channel = "03" Then
                        bLED03 = True
                        btn_Base03.BackgroundImage = My.Resources._ON
                    ElseIf channel = "04" Then
                        bLED04 = True
                        btn_Base04.BackgroundImage = My.Resources._ON
                    ElseIf channel = "05" Then
                        bLED05 = True
                        btn_Base05.BackgroundImage = My.Resources._ON
                    ElseIf channel = "06" Then
                        bLED06 = True
                        btn_Base06.BackgroundImage = My.Resources._ON
                    ElseIf channel = "07" Then
                        bLED07 = True
                        btn_Base07.BackgroundImage = My.Resources._ON
                    ElseIf channel = "08" Then
                        bLED08 = True
                        btn_Base08.BackgroundImage = My.Resources._ON
                    End If
                End If
                If LL = "HDBaseT" & channel & " 00" + ";" Then
                    If channel = "01" Then
                        bLED01 = False
                        btn_Base01.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "02" Then
                        bLED02 = False
                        btn_Base02.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "03" Then
                        bLED03 = False
                        btn_Base03.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "04" Then
                        bLED04 = False
                        btn_Base04.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "05" Then
                        bLED05 = False
                        btn_Base05.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "06" Then
                        bLED06 = False
                        btn_Base06.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "07" Then
                        bLED07 = False
                        btn_Base07.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "08" Then
                        bLED08 = False
                        btn_Base08.BackgroundImage = My.Resources.OFF2
                    End If
                End If
                ' A 03 suffix clears bBasenn for channels 01, 02 or 03, and changes nothing for
                ' channels 04 to 08. The LED flag and image keep their previous values, and from
                ' then on Set_HDBaseT_State and the click handlers skip that channel in HDBaseT
                ' mode.
                If LL = "HDBaseT" & channel & " 03;" Then
                    If channel = "01" Then
                        bBase01 = False
                    ElseIf channel = "02" Then
                        bBase02 = False
                    ElseIf channel = "03" Then
                        bBase03 = False
                    End If
                End If
                ' Leaving on the first matching reply means each query consumes exactly one reply.
                Exit Do
            End If
            ' Environment.TickCount counts milliseconds, so with TimeOutdelaytime at 3000 the wait
            ' gives up about three seconds after the send.
            If Environment.TickCount - StartTicks >= TimeOutdelaytime Then
                Exit Do
            End If
            ' DoEvents keeps the window painting and processes queued input during the busy wait,
            ' so other handlers can run before this command returns.
            Application.DoEvents()
        Loop
        ' Cleared again after success or timeout so the consumed reply is not left in the shared
        ' string.
        LL = ""
        LocalDetect = False
        Runningcommand = False
        Exit Sub
' Error exit: lowers Runningcommand and calls COMPortOFF. LL keeps whatever it held, and the next
' command clears it before sending.
vboxerr:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub
    ''' <summary>
    ''' Queries one channel in AUX mode with AUX&lt;nn&gt; ?; and applies the reply as
    ''' Update_HDBaseT_State does, except that no suffix touches bBasenn. Example: channel "02"
    ''' answered by AUX02 00; sets bLED02 False and shows OFF2.
    ''' </summary>
    Public Sub Update_AUX_State(ByVal channel As String)
        Dim LocalDetect As Boolean
        Dim buffer(0) As Byte
        Dim args As Object
        Dim SendStruct As String
        Dim waitcnt As Integer
        Dim StartTicks As Integer
        Runningcommand = True

        On Error GoTo vboxerr
        COMPortON()

        LocalDetect = False
        LL = ""
        args = 0
        SendStruct = "AUX" & channel & " ?" + ";"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(SendStruct)
        Else
            SwitchAP1.WskClient.SendData(SendStruct)
        End If
        waitcnt = 0
        StartTicks = Environment.TickCount
        Do
            ' Only replies starting with AUX plus this channel end the wait; anything else is
            ' ignored until the timeout.
            LocalDetect = LL Like "AUX" & channel & "*"
            If LocalDetect = True Then
                Debug.Print(LL)
                ' A 01 suffix means on and 00 means off. Any other suffix ends the wait with no
                ' change to the channel.
                If LL = "AUX" & channel & " 01" + ";" Then
                    If channel = "01" Then
                        bLED01 = True
                        btn_Base01.BackgroundImage = My.Resources._ON
                    ElseIf channel = "02" Then
                        bLED02 = True
                        btn_Base02.BackgroundImage = My.Resources._ON
                    ElseIf channel = "03" Then
                        bLED03 = True
                        btn_Base03.BackgroundImage = My.Resources._ON
                    ElseIf channel = "04" Then
                        bLED04 = True
                        btn_Base04.BackgroundImage = My.Resources._ON
                    ElseIf channel = "05" Then
                        bLED05 = True
                        btn_Base05.BackgroundImage = My.Resources._ON
                    ElseIf channel = "06" Then
                        bLED06 = True
                        btn_Base06.BackgroundImage = My.Resources._ON
                    ElseIf channel = "07" Then
                        bLED07 = True
                        btn_Base07.BackgroundImage = My.Resources._ON
                    ElseIf channel = "08" Then
                        bLED08 = True
                        btn_Base08.BackgroundImage = My.Resources._ON
                    End If
                End If
                If LL = "AUX" & channel & " 00" + ";" Then
                    If channel = "01" Then
                        bLED01 = False
                        btn_Base01.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "02" Then
                        bLED02 = False
                        btn_Base02.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "03" Then
                        bLED03 = False
                        btn_Base03.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "04" Then
                        bLED04 = False
                        btn_Base04.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "05" Then
                        bLED05 = False
                        btn_Base05.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "06" Then
                        bLED06 = False
                        btn_Base06.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "07" Then
                        bLED07 = False
                        btn_Base07.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "08" Then
                        bLED08 = False
                        btn_Base08.BackgroundImage = My.Resources.OFF2
                    End If
                End If
                Exit Do
            End If
            If Environment.TickCount - StartTicks >= TimeOutdelaytime Then
                Exit Do
            End If
            ' Same timeout and message pumping as the HDBaseT query.
            Application.DoEvents()
        Loop
        LL = ""
        LocalDetect = False
        Runningcommand = False
        Exit Sub
vboxerr:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub
    ''' <summary>
    ''' Queries one channel in ARC mode. Reply handling is the same as in Update_AUX_State, but each
    ''' poll first blocks the UI thread for 400 ms.
    ''' </summary>
    Public Sub Update_ARC_State(ByVal channel As String)
        Dim LocalDetect As Boolean
        Dim buffer(0) As Byte
        Dim args As Object
        Dim SendStruct As String
        Dim waitcnt As Integer
        Dim StartTicks As Integer
        Runningcommand = True

        On Error GoTo vboxerr
        COMPortON()

        LocalDetect = False
        LL = ""
        args = 0
        SendStruct = "ARC" & channel & " ?" + ";"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(SendStruct)
        Else
            SwitchAP1.WskClient.SendData(SendStruct)
        End If
        waitcnt = 0
        StartTicks = Environment.TickCount
        Do
            ' The sleep runs before every check, so even an immediate reply is read no sooner than
            ' 400 ms after the send. With a 3000 ms timeout the loop checks LL about eight times:
            ' after the eighth sleep, 3200 ms have passed and the timeout test fires.
            System.Threading.Thread.Sleep(400)
            LocalDetect = LL Like "ARC" & channel & "*"
            If LocalDetect = True Then
                Debug.Print(LL)
                ' Example: ARC07 01; sets bLED07 True with the ON image, and ARC07 00; sets it
                ' False with OFF2.
                If LL = "ARC" & channel & " 01" + ";" Then
                    If channel = "01" Then
                        bLED01 = True
                        btn_Base01.BackgroundImage = My.Resources._ON
                    ElseIf channel = "02" Then
                        bLED02 = True
                        btn_Base02.BackgroundImage = My.Resources._ON
                    ElseIf channel = "03" Then
                        bLED03 = True
                        btn_Base03.BackgroundImage = My.Resources._ON
                    ElseIf channel = "04" Then
                        bLED04 = True
                        btn_Base04.BackgroundImage = My.Resources._ON
                    ElseIf channel = "05" Then
                        bLED05 = True
                        btn_Base05.BackgroundImage = My.Resources._ON
                    ElseIf channel = "06" Then
                        bLED06 = True
                        btn_Base06.BackgroundImage = My.Resources._ON
                    ElseIf channel = "07" Then
                        bLED07 = True
                        btn_Base07.BackgroundImage = My.Resources._ON
                    ElseIf channel = "08" Then
                        bLED08 = True
                        btn_Base08.BackgroundImage = My.Resources._ON
                    End If
                End If
                If LL = "ARC" & channel & " 00" + ";" Then
                    If channel = "01" Then
                        bLED01 = False
                        btn_Base01.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "02" Then
                        bLED02 = False
                        btn_Base02.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "03" Then
                        bLED03 = False
                        btn_Base03.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "04" Then
                        bLED04 = False
                        btn_Base04.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "05" Then
                        bLED05 = False
                        btn_Base05.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "06" Then
                        bLED06 = False
                        btn_Base06.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "07" Then
                        bLED07 = False
                        btn_Base07.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "08" Then
                        bLED08 = False
                        btn_Base08.BackgroundImage = My.Resources.OFF2
                    End If
                End If
                Exit Do
            End If
            If Environment.TickCount - StartTicks >= TimeOutdelaytime Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
        LL = ""
        LocalDetect = False
        Runningcommand = False
        Exit Sub
vboxerr:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub
    ''' <summary>
    ''' Queries one channel in LRN mode. Both the query and the expected reply use the prefix LRNM2
    ''' followed by the channel, and each poll sleeps 400 ms first, as in Update_ARC_State.
    ''' </summary>
    Public Sub Update_LRN_State(ByVal channel As String)
        Dim LocalDetect As Boolean
        Dim buffer(0) As Byte
        Dim args As Object
        Dim SendStruct As String
        Dim waitcnt As Integer
        Dim StartTicks As Integer
        Runningcommand = True

        On Error GoTo vboxerr
        COMPortON()

        LocalDetect = False
        LL = ""
        args = 0
        ' Example: channel "01" sends LRNM201 ?; and then waits for text beginning LRNM201.
        SendStruct = "LRNM2" & channel & " ?" + ";"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(SendStruct)
        Else
            SwitchAP1.WskClient.SendData(SendStruct)
        End If
        waitcnt = 0
        StartTicks = Environment.TickCount
        Do
            System.Threading.Thread.Sleep(400)
            LocalDetect = LL Like "LRNM2" & channel & "*"
            If LocalDetect = True Then
                Debug.Print(LL)
                ' LRNM2<nn> 01; turns the channel on and LRNM2<nn> 00; turns it off; any other
                ' suffix changes nothing.
                If LL = "LRNM2" & channel & " 01" + ";" Then
                    If channel = "01" Then
                        bLED01 = True
                        btn_Base01.BackgroundImage = My.Resources._ON
                    ElseIf channel = "02" Then
                        bLED02 = True
                        btn_Base02.BackgroundImage = My.Resources._ON
                    ElseIf channel = "03" Then
                        bLED03 = True
                        btn_Base03.BackgroundImage = My.Resources._ON
                    ElseIf channel = "04" Then
                        bLED04 = True
                        btn_Base04.BackgroundImage = My.Resources._ON
                    ElseIf channel = "05" Then
                        bLED05 = True
                        btn_Base05.BackgroundImage = My.Resources._ON
                    ElseIf channel = "06" Then
                        bLED06 = True
                        btn_Base06.BackgroundImage = My.Resources._ON
                    ElseIf channel = "07" Then
                        bLED07 = True
                        btn_Base07.BackgroundImage = My.Resources._ON
                    ElseIf channel = "08" Then
                        bLED08 = True
                        btn_Base08.BackgroundImage = My.Resources._ON
                    End If
                End If
                If LL = "LRNM2" & channel & " 00" + ";" Then
                    If channel = "01" Then
                        bLED01 = False
                        btn_Base01.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "02" Then
                        bLED02 = False
                        btn_Base02.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "03" Then
                        bLED03 = False
                        btn_Base03.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "04" Then
                        bLED04 = False
                        btn_Base04.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "05" Then
                        bLED05 = False
                        btn_Base05.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "06" Then
                        bLED06 = False
                        btn_Base06.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "07" Then
                        bLED07 = False
                        btn_Base07.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "08" Then
                        bLED08 = False
                        btn_Base08.BackgroundImage = My.Resources.OFF2
                    End If
                End If
                Exit Do
            End If
            If Environment.TickCount - StartTicks >= TimeOutdelaytime Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
        LL = ""
        LocalDetect = False
        Runningcommand = False
        Exit Sub
vboxerr:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub
    ''' <summary>
    ''' Leaves without sending anything, so every toggle made on this form is discarded. It clears
    ''' all four mode flags, gives the four mode buttons on SwitchAP1 their unselected images, and
    ''' shows and re-enables SwitchAP1 before this form closes.
    ''' </summary>
    Private Sub btn_HDBASET_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_HDBASET_Cancel.Click
        ' All four flags are cleared, not just the active one, so the next Load of this form uses
        ' only whichever flag is set afresh.
        HDBaseT_Press = False
        ARC_Press = False
        AUX_Press = False
        LRN_Press = False
        SwitchAP1.HDBaseT_Button.BackgroundImage = My.Resources.HDBASET
        SwitchAP1.AUXButton.BackgroundImage = My.Resources.AUX_OFF
        SwitchAP1.ARCButton.BackgroundImage = My.Resources.ARC_OFF
        SwitchAP1.LRNButton.BackgroundImage = My.Resources.LRN_OFF
        SwitchAP1.Show()
        SwitchAP1.Enabled = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' Sends one HDBaseT set command per visible channel, in channel order: ON where bLEDnn is True
    ''' and OFF otherwise, each waiting up to TimeOutdelaytime for its reply. Channels 1 to 3 are
    ''' skipped when a 03 query reply cleared their bBasenn flag; channels 4 to 8 have no such
    ''' check. Every visible channel is sent, whether or not its state was changed.
    ''' </summary>
    Public Sub Set_HDBaseT_State()
        ' Example: with EditSwitch.inBYoutXY(1) at 4, bBase03 False, bLED01 True and the rest
        ' False, this sends HDBaseT01 01; and HDBaseT02 00;, skips channel 3, then sends HDBaseT04
        ' 00;.
        If EditSwitch.inBYoutXY(1) >= 1 And bBase01 = True Then
            If bLED01 = True Then
                Set_HDBaseT_Channel_ON("01")
            Else
                Set_HDBaseT_Channel_OFF("01")
            End If
        End If
        If EditSwitch.inBYoutXY(1) >= 2 And bBase02 = True Then
            If bLED02 = True Then
                Set_HDBaseT_Channel_ON("02")
            Else
                Set_HDBaseT_Channel_OFF("02")
            End If
        End If
        If EditSwitch.inBYoutXY(1) >= 4 Then
            ' The channel 3 guard sits inside the >= 4 block, so channel 4 is still sent while
            ' channel 3 is blocked.
            If bBase03 = True Then
                If bLED03 = True Then
                    Set_HDBaseT_Channel_ON("03")
                Else
                    Set_HDBaseT_Channel_OFF("03")
                End If
            End If
            If bLED04 = True Then
                Set_HDBaseT_Channel_ON("04")
            Else
                Set_HDBaseT_Channel_OFF("04")
            End If
        End If
        If EditSwitch.inBYoutXY(1) >= 6 Then
            If bLED05 = True Then
                Set_HDBaseT_Channel_ON("05")
            Else
                Set_HDBaseT_Channel_OFF("05")
            End If
            If bLED06 = True Then
                Set_HDBaseT_Channel_ON("06")
            Else
                Set_HDBaseT_Channel_OFF("06")
            End If
        End If
        If EditSwitch.inBYoutXY(1) >= 8 Then
            If bLED07 = True Then
                Set_HDBaseT_Channel_ON("07")
            Else
                Set_HDBaseT_Channel_OFF("07")
            End If
            If bLED08 = True Then
                Set_HDBaseT_Channel_ON("08")
            Else
                Set_HDBaseT_Channel_OFF("08")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sends AUX ON or OFF for each visible channel according to bLEDnn, using the same channel
    ''' groups as Load. Unlike the HDBaseT version, no visible channel is skipped.
    ''' </summary>
    Public Sub Set_AUX_State()
        If EditSwitch.inBYoutXY(1) >= 1 Then
            If bLED01 = True Then
                Set_AUX_Channel_ON("01")
            Else
                Set_AUX_Channel_OFF("01")
            End If
        End If
        If EditSwitch.inBYoutXY(1) >= 2 Then
            If bLED02 = True Then
                Set_AUX_Channel_ON("02")
            Else
                Set_AUX_Channel_OFF("02")
            End If
        End If
        If EditSwitch.inBYoutXY(1) >= 4 Then
            If bLED03 = True Then
                Set_AUX_Channel_ON("03")
            Else
                Set_AUX_Channel_OFF("03")
            End If
            If bLED04 = True Then
                Set_AUX_Channel_ON("04")
            Else
                Set_AUX_Channel_OFF("04")
            End If
        End If
        If EditSwitch.inBYoutXY(1) >= 6 Then
            If bLED05 = True Then
                Set_AUX_Channel_ON("05")
            Else
                Set_AUX_Channel_OFF("05")
            End If
            If bLED06 = True Then
                Set_AUX_Channel_ON("06")
            Else
                Set_AUX_Channel_OFF("06")
            End If
        End If
        If EditSwitch.inBYoutXY(1) >= 8 Then
            If bLED07 = True Then
                Set_AUX_Channel_ON("07")
            Else
                Set_AUX_Channel_OFF("07")
            End If
            If bLED08 = True Then
                Set_AUX_Channel_ON("08")
            Else
                Set_AUX_Channel_OFF("08")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same as Set_AUX_State but with ARC commands. Each call returns when text beginning SB5680
    ''' arrives or TimeOutdelaytime passes, so eight unanswered channels take about 24 seconds.
    ''' </summary>
    Public Sub Set_ARC_State()
        If EditSwitch.inBYoutXY(1) >= 1 Then
            If bLED01 = True Then
                Set_ARC_Channel_ON("01")
            Else
                Set_ARC_Channel_OFF("01")
            End If
        End If
        If EditSwitch.inBYoutXY(1) >= 2 Then
            If bLED02 = True Then
                Set_ARC_Channel_ON("02")
            Else
                Set_ARC_Channel_OFF("02")
            End If
        End If
        If EditSwitch.inBYoutXY(1) >= 4 Then
            If bLED03 = True Then
                Set_ARC_Channel_ON("03")
            Else
                Set_ARC_Channel_OFF("03")
            End If
            If bLED04 = True Then
                Set_ARC_Channel_ON("04")
            Else
                Set_ARC_Channel_OFF("04")
            End If
        End If
        If EditSwitch.inBYoutXY(1) >= 6 Then
            If bLED05 = True Then
                Set_ARC_Channel_ON("05")
            Else
                Set_ARC_Channel_OFF("05")
            End If
            If bLED06 = True Then
                Set_ARC_Channel_ON("06")
            Else
                Set_ARC_Channel_OFF("06")
            End If
        End If
        If EditSwitch.inBYoutXY(1) >= 8 Then
            If bLED07 = True Then
                Set_ARC_Channel_ON("07")
            Else
                Set_ARC_Channel_OFF("07")
            End If
            If bLED08 = True Then
                Set_ARC_Channel_ON("08")
            Else
                Set_ARC_Channel_OFF("08")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same as Set_AUX_State but with LRNM2 commands. Set_LRN_Channel_OFF sleeps 400 ms per poll,
    ''' so each channel sent as OFF takes at least that long.
    ''' </summary>
    Public Sub Set_LRN_State()
        If EditSwitch.inBYoutXY(1) >= 1 Then
            If bLED01 = True Then
                Set_LRN_Channel_ON("01")
            Else
                Set_LRN_Channel_OFF("01")
            End If
        End If
        If EditSwitch.inBYoutXY(1) >= 2 Then
            If bLED02 = True Then
                Set_LRN_Channel_ON("02")
            Else
                Set_LRN_Channel_OFF("02")
            End If
        End If
        If EditSwitch.inBYoutXY(1) >= 4 Then
            If bLED03 = True Then
                Set_LRN_Channel_ON("03")
            Else
                Set_LRN_Channel_OFF("03")
            End If
            If bLED04 = True Then
                Set_LRN_Channel_ON("04")
            Else
                Set_LRN_Channel_OFF("04")
            End If
        End If
        If EditSwitch.inBYoutXY(1) >= 6 Then
            If bLED05 = True Then
                Set_LRN_Channel_ON("05")
            Else
                Set_LRN_Channel_OFF("05")
            End If
            If bLED06 = True Then
                Set_LRN_Channel_ON("06")
            Else
                Set_LRN_Channel_OFF("06")
            End If
        End If
        If EditSwitch.inBYoutXY(1) >= 8 Then
            If bLED07 = True Then
                Set_LRN_Channel_ON("07")
            Else
                Set_LRN_Channel_OFF("07")
            End If
            If bLED08 = True Then
                Set_LRN_Channel_ON("08")
            Else
                Set_LRN_Channel_OFF("08")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Applies the toggled states: sends set commands for the active mode, then does the same
    ''' cleanup as the cancel button and closes this form.
    ''' </summary>
    Private Sub btn_HDBASET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_HDBASET.Click
        ' Both buttons are disabled while commands run because the wait loops call
        ' Application.DoEvents, which would otherwise let a second click start another apply or
        ' close the form mid-send.
        btn_HDBASET.Enabled = False
        btn_HDBASET_Cancel.Enabled = False
        ' Mode priority matches Load: HDBaseT, then AUX, ARC and LRN. With no flag set nothing is
        ' sent, but the form still closes.
        If HDBaseT_Press = True Then
            Set_HDBaseT_State()
        ElseIf AUX_Press = True Then
            Set_AUX_State()
        ElseIf ARC_Press = True Then
            Set_ARC_State()
        ElseIf LRN_Press = True Then
            Set_LRN_State()
        End If
        HDBaseT_Press = False
        ARC_Press = False
        AUX_Press = False
        LRN_Press = False
        ' The same four image resets as in the cancel handler, so either exit leaves SwitchAP1
        ' showing no mode selected.
        SwitchAP1.HDBaseT_Button.BackgroundImage = My.Resources.HDBASET
        SwitchAP1.AUXButton.BackgroundImage = My.Resources.AUX_OFF
        SwitchAP1.ARCButton.BackgroundImage = My.Resources.ARC_OFF
        SwitchAP1.LRNButton.BackgroundImage = My.Resources.LRN_OFF
        SwitchAP1.Show()
        SwitchAP1.Enabled = True
        btn_HDBASET.Enabled = True
        btn_HDBASET_Cancel.Enabled = True
        Me.Close()
    End Sub
    Private Sub Pic5688_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Pic5680.Click

    End Sub

    ''' <summary>
    ''' Drags the whole form while the left or right mouse button is held over Pic5680. The new
    ''' location is the pointer's screen position minus mouse_offset, so the point that was grabbed
    ''' stays under the pointer.
    ''' </summary>
    Private Sub Pic5688_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic5680.MouseMove

        If e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right Then
            ' sender is declared Object, so FindForm and MousePosition are resolved by late
            ' binding at run time. MousePosition is the pointer position in screen coordinates.
            Dim tempLoc As Point = sender.findform.MousePosition
            ' Example: a form at (100, 200) grabbed at screen (130, 215) gives mouse_offset (30,
            ' 15); moving the pointer to (180, 265) puts the form at (150, 250).
            tempLoc.Offset(0 - mouse_offset.X, 0 - mouse_offset.Y)
            sender.findform.Location = tempLoc
        End If
    End Sub

    ''' <summary>
    ''' Set by Pic5688_MouseDown on each press and read by Pic5688_MouseMove. It stays (0, 0) until
    ''' the first press.
    ''' </summary>
    Dim mouse_offset As Point

    ''' <summary>
    ''' Records where the picture was grabbed, relative to the form's corner, for the drag above.
    ''' </summary>
    Private Sub Pic5688_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Left and Top are this form's screen position, so the offset is relative to this form.
        ' MouseMove applies it to the sender's FindForm, which is this same form when Pic5680 sits
        ' on it.
        mouse_offset = New Point(MousePosition.X - Left, MousePosition.Y - Top)
    End Sub
    ''' <summary>
    ''' Sends HDBaseT&lt;nn&gt; 01; for one channel and waits for any reply starting with SB5680.
    ''' After a 400 ms pause, SB5680 00; marks the channel on (bLEDnn True, ON image) and SB5680 01;
    ''' marks it off. Any other SB5680 text, or a timeout, leaves the channel unchanged. The
    ''' expected reply carries no channel number, so the first SB5680 text after the send is taken
    ''' as this channel's answer.
    ''' </summary>
    Public Sub Set_HDBaseT_Channel_ON(ByVal channel As String)
        Dim LocalDetect As Boolean
        Dim buffer(0) As Byte
        Dim args As Object
        Dim SendStruct As String
        Dim waitcnt As Integer
        Dim StartTicks As Integer
        Runningcommand = True
        On Error GoTo vboxerr

        COMPortON()

        LocalDetect = False
        LL = ""
        args = 0
        SendStruct = "HDBaseT" & channel & " 01" + ";"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(SendStruct)
        Else
            SwitchAP1.WskClient.SendData(SendStruct)
        End If
        waitcnt = 0
        StartTicks = Environment.TickCount
        Do
            ' Only the SB5680 prefix is checked, unlike the queries, whose replies are matched per
            ' channel.
            LocalDetect = LL Like "SB5680*"
            If LocalDetect = True Then
                Debug.Print(LL)
                ' The pause comes after the match and before the exact comparison, so the
                ' comparison reads whatever LL holds 400 ms later.
                System.Threading.Thread.Sleep(400)
                ' In every set method, SB5680 00; confirms the requested state and SB5680 01;
                ' records the opposite. Here the request is ON, so 00 sets the LED True and 01
                ' sets it False.
                If LL = "SB5680 00;" Then
                    If channel = "01" Then
                        bLED01 = True
                        btn_Base01.BackgroundImage = My.Resources._ON
                    ElseIf channel = "02" Then
                        bLED02 = True
                        btn_Base02.BackgroundImage = My.Resources._ON
                    ElseIf channel = "03" Then
                        bLED03 = True
                        btn_Base03.BackgroundImage = My.Resources._ON
                    ElseIf channel = "04" Then
                        bLED04 = True
                        btn_Base04.BackgroundImage = My.Resources._ON
                    ElseIf channel = "05" Then
                        bLED05 = True
                        btn_Base05.BackgroundImage = My.Resources._ON
                    ElseIf channel = "06" Then
                        bLED06 = True
                        btn_Base06.BackgroundImage = My.Resources._ON
                    ElseIf channel = "07" Then
                        bLED07 = True
                        btn_Base07.BackgroundImage = My.Resources._ON
                    ElseIf channel = "08" Then
                        bLED08 = True
                        btn_Base08.BackgroundImage = My.Resources._ON
                    End If
                End If
                ' SB5680 01; after an ON request records the channel as off, with the OFF2 image.
                If LL = "SB5680 01;" Then
                    If channel = "01" Then
                        bLED01 = False
                        btn_Base01.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "02" Then
                        bLED02 = False
                        btn_Base02.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "03" Then
                        bLED03 = False
                        btn_Base03.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "04" Then
                        bLED04 = False
                        btn_Base04.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "05" Then
                        bLED05 = False
                        btn_Base05.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "06" Then
                        bLED06 = False
                        btn_Base06.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "07" Then
                        bLED07 = False
                        btn_Base07.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "08" Then
                        bLED08 = False
                        btn_Base08.BackgroundImage = My.Resources.OFF2
                    End If
                End If
                Exit Do
            End If
            If Environment.TickCount - StartTicks >= TimeOutdelaytime Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
        ' Clearing LL after the reply keeps it from being seen by the next set command, which
        ' Set_*_State issues straight after this one returns.
        LL = ""
        LocalDetect = False
        Runningcommand = False
        Exit Sub
vboxerr:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub
    ''' <summary>
    ''' Sends HDBaseT&lt;nn&gt; 00; and treats the reply as Set_HDBaseT_Channel_ON does, with the
    ''' meaning of the request swapped: SB5680 00; leaves the channel off and SB5680 01; records it
    ''' as on.
    ''' </summary>
    Public Sub Set_HDBaseT_Channel_OFF(ByVal channel As String)
        Dim LocalDetect As Boolean
        Dim buffer(0) As Byte
        Dim args As Object
        Dim SendStruct As String
        Dim waitcnt As Integer
        Dim StartTicks As Integer
        Runningcommand = True
        On Error GoTo vboxerr

        COMPortON()

        LocalDetect = False
        LL = ""
        args = 0
        SendStruct = "HDBaseT" & channel & " 00" + ";"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(SendStruct)
        Else
            SwitchAP1.WskClient.SendData(SendStruct)
        End If
        waitcnt = 0
        StartTicks = Environment.TickCount
        Do
            LocalDetect = LL Like "SB5680*"
            If LocalDetect = True Then
                Debug.Print(LL)
                System.Threading.Thread.Sleep(400)
                ' Example: for channel "06", reply SB5680 01; sets bLED06 True and shows ON, while
                ' reply SB5680 00; sets bLED06 False and shows OFF2.
                If LL = "SB5680 01;" Then
                    If channel = "01" Then
                        bLED01 = True
                        btn_Base01.BackgroundImage = My.Resources._ON
                    ElseIf channel = "02" Then
                        bLED02 = True
                        btn_Base02.BackgroundImage = My.Resources._ON
                    ElseIf channel = "03" Then
                        bLED03 = True
                        btn_Base03.BackgroundImage = My.Resources._ON
                    ElseIf channel = "04" Then
                        bLED04 = True
                        btn_Base04.BackgroundImage = My.Resources._ON
                    ElseIf channel = "05" Then
                        bLED05 = True
                        btn_Base05.BackgroundImage = My.Resources._ON
                    ElseIf channel = "06" Then
                        bLED06 = True
                        btn_Base06.BackgroundImage = My.Resources._ON
                    ElseIf channel = "07" Then
                        bLED07 = True
                        btn_Base07.BackgroundImage = My.Resources._ON
                    ElseIf channel = "08" Then
                        bLED08 = True
                        btn_Base08.BackgroundImage = My.Resources._ON
                    End If
                End If
                ' After an OFF request, SB5680 00; confirms the channel off.
                If LL = "SB5680 00;" Then
                    If channel = "01" Then
                        bLED01 = False
                        btn_Base01.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "02" Then
                        bLED02 = False
                        btn_Base02.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "03" Then
                        bLED03 = False
                        btn_Base03.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "04" Then
                        bLED04 = False
                        btn_Base04.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "05" Then
                        bLED05 = False
                        btn_Base05.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "06" Then
                        bLED06 = False
                        btn_Base06.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "07" Then
                        bLED07 = False
                        btn_Base07.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "08" Then
                        bLED08 = False
                        btn_Base08.BackgroundImage = My.Resources.OFF2
                    End If
                End If
                Exit Do
            End If
            ' Unanswered, this call returns after about three seconds with the channel's flag and
            ' image unchanged.
            If Environment.TickCount - StartTicks >= TimeOutdelaytime Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
        LL = ""
        LocalDetect = False
        Runningcommand = False
        Exit Sub
vboxerr:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub
    ''' <summary>
    ''' Sends AUX&lt;nn&gt; 01; and handles the SB5680 reply exactly as Set_HDBaseT_Channel_ON does:
    ''' 00 confirms on, 01 records off, and anything else or a timeout changes nothing.
    ''' </summary>
    Public Sub Set_AUX_Channel_ON(ByVal channel As String)
        Dim LocalDetect As Boolean
        Dim buffer(0) As Byte
        Dim args As Object
        Dim SendStruct As String
        Dim waitcnt As Integer
        Dim StartTicks As Integer
        Runningcommand = True
        On Error GoTo vboxerr

        COMPortON()

        LocalDetect = False
        LL = ""
        args = 0
        ' Example: channel "03" sends AUX03 01;.
        SendStruct = "AUX" & channel & " 01" + ";"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(SendStruct)
        Else
            SwitchAP1.WskClient.SendData(SendStruct)
        End If
        waitcnt = 0
        StartTicks = Environment.TickCount
        Do
            LocalDetect = LL Like "SB5680*"
            If LocalDetect = True Then
                Debug.Print(LL)
                System.Threading.Thread.Sleep(400)
                If LL = "SB5680 00;" Then
                    If channel = "01" Then
                        bLED01 = True
                        btn_Base01.BackgroundImage = My.Resources._ON
                    ElseIf channel = "02" Then
                        bLED02 = True
                        btn_Base02.BackgroundImage = My.Resources._ON
                    ElseIf channel = "03" Then
                        bLED03 = True
                        btn_Base03.BackgroundImage = My.Resources._ON
                    ElseIf channel = "04" Then
                        bLED04 = True
                        btn_Base04.BackgroundImage = My.Resources._ON
                    ElseIf channel = "05" Then
                        bLED05 = True
                        btn_Base05.BackgroundImage = My.Resources._ON
                    ElseIf channel = "06" Then
                        bLED06 = True
                        btn_Base06.BackgroundImage = My.Resources._ON
                    ElseIf channel = "07" Then
                        bLED07 = True
                        btn_Base07.BackgroundImage = My.Resources._ON
                    ElseIf channel = "08" Then
                        bLED08 = True
                        btn_Base08.BackgroundImage = My.Resources._ON
                    End If
                End If
                ' SB5680 01; after this ON request records the channel as off.
                If LL = "SB5680 01;" Then
                    If channel = "01" Then
                        bLED01 = False
                        btn_Base01.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "02" Then
                        bLED02 = False
                        btn_Base02.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "03" Then
                        bLED03 = False
                        btn_Base03.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "04" Then
                        bLED04 = False
                        btn_Base04.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "05" Then
                        bLED05 = False
                        btn_Base05.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "06" Then
                        bLED06 = False
                        btn_Base06.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "07" Then
                        bLED07 = False
                        btn_Base07.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "08" Then
                        bLED08 = False
                        btn_Base08.BackgroundImage = My.Resources.OFF2
                    End If
                End If
                Exit Do
            End If
            If Environment.TickCount - StartTicks >= TimeOutdelaytime Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
        LL = ""
        LocalDetect = False
        Runningcommand = False
        Exit Sub
vboxerr:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub
    ''' <summary>
    ''' Sends AUX&lt;nn&gt; 00;. SB5680 00; confirms off and SB5680 01; records on, as in
    ''' Set_HDBaseT_Channel_OFF.
    ''' </summary>
    Public Sub Set_AUX_Channel_OFF(ByVal channel As String)
        Dim LocalDetect As Boolean
        Dim buffer(0) As Byte
        Dim args As Object
        Dim SendStruct As String
        Dim waitcnt As Integer
        Dim StartTicks As Integer
        Runningcommand = True
        On Error GoTo vboxerr

        COMPortON()

        LocalDetect = False
        LL = ""
        args = 0
        SendStruct = "AUX" & channel & " 00" + ";"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(SendStruct)
        Else
            SwitchAP1.WskClient.SendData(SendStruct)
        End If
        waitcnt = 0
        StartTicks = Environment.TickCount
        Do
            LocalDetect = LL Like "SB5680*"
            If LocalDetect = True Then
                Debug.Print(LL)
                System.Threading.Thread.Sleep(400)
                If LL = "SB5680 01;" Then
                    If channel = "01" Then
                        bLED01 = True
                        btn_Base01.BackgroundImage = My.Resources._ON
                    ElseIf channel = "02" Then
                        bLED02 = True
                        btn_Base02.BackgroundImage = My.Resources._ON
                    ElseIf channel = "03" Then
                        bLED03 = True
                        btn_Base03.BackgroundImage = My.Resources._ON
                    ElseIf channel = "04" Then
                        bLED04 = True
                        btn_Base04.BackgroundImage = My.Resources._ON
                    ElseIf channel = "05" Then
                        bLED05 = True
                        btn_Base05.BackgroundImage = My.Resources._ON
                    ElseIf channel = "06" Then
                        bLED06 = True
                        btn_Base06.BackgroundImage = My.Resources._ON
                    ElseIf channel = "07" Then
                        bLED07 = True
                        btn_Base07.BackgroundImage = My.Resources._ON
                    ElseIf channel = "08" Then
                        bLED08 = True
                        btn_Base08.BackgroundImage = My.Resources._ON
                    End If
                End If
                ' SB5680 00; confirms the requested off state.
                If LL = "SB5680 00;" Then
                    If channel = "01" Then
                        bLED01 = False
                        btn_Base01.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "02" Then
                        bLED02 = False
                        btn_Base02.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "03" Then
                        bLED03 = False
                        btn_Base03.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "04" Then
                        bLED04 = False
                        btn_Base04.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "05" Then
                        bLED05 = False
                        btn_Base05.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "06" Then
                        bLED06 = False
                        btn_Base06.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "07" Then
                        bLED07 = False
                        btn_Base07.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "08" Then
                        bLED08 = False
                        btn_Base08.BackgroundImage = My.Resources.OFF2
                    End If
                End If
                Exit Do
            End If
            If Environment.TickCount - StartTicks >= TimeOutdelaytime Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
        LL = ""
        LocalDetect = False
        Runningcommand = False
        Exit Sub
vboxerr:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub
    ''' <summary>
    ''' Sends ARC&lt;nn&gt; 01;. Reply handling matches the other ON methods: SB5680 00; sets on,
    ''' SB5680 01; sets off.
    ''' </summary>
    Public Sub Set_ARC_Channel_ON(ByVal channel As String)
        Dim LocalDetect As Boolean
        Dim buffer(0) As Byte
        Dim args As Object
        Dim SendStruct As String
        Dim waitcnt As Integer
        Dim StartTicks As Integer
        Runningcommand = True
        On Error GoTo vboxerr

        COMPortON()

        LocalDetect = False
        LL = ""
        args = 0
        SendStruct = "ARC" & channel & " 01" + ";"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(SendStruct)
        Else
            SwitchAP1.WskClient.SendData(SendStruct)
        End If
        waitcnt = 0
        StartTicks = Environment.TickCount
        Do
            ' Any text beginning SB5680 ends the wait; the channel is not part of the check.
            LocalDetect = LL Like "SB5680*"
            If LocalDetect = True Then
                Debug.Print(LL)
                System.Threading.Thread.Sleep(400)
                If LL = "SB5680 00;" Then
                    If channel = "01" Then
                        bLED01 = True
                        btn_Base01.BackgroundImage = My.Resources._ON
                    ElseIf channel = "02" Then
                        bLED02 = True
                        btn_Base02.BackgroundImage = My.Resources._ON
                    ElseIf channel = "03" Then
                        bLED03 = True
                        btn_Base03.BackgroundImage = My.Resources._ON
                    ElseIf channel = "04" Then
                        bLED04 = True
                        btn_Base04.BackgroundImage = My.Resources._ON
                    ElseIf channel = "05" Then
                        bLED05 = True
                        btn_Base05.BackgroundImage = My.Resources._ON
                    ElseIf channel = "06" Then
                        bLED06 = True
                        btn_Base06.BackgroundImage = My.Resources._ON
                    ElseIf channel = "07" Then
                        bLED07 = True
                        btn_Base07.BackgroundImage = My.Resources._ON
                    ElseIf channel = "08" Then
                        bLED08 = True
                        btn_Base08.BackgroundImage = My.Resources._ON
                    End If
                End If
                If LL = "SB5680 01;" Then
                    If channel = "01" Then
                        bLED01 = False
                        btn_Base01.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "02" Then
                        bLED02 = False
                        btn_Base02.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "03" Then
                        bLED03 = False
                        btn_Base03.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "04" Then
                        bLED04 = False
                        btn_Base04.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "05" Then
                        bLED05 = False
                        btn_Base05.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "06" Then
                        bLED06 = False
                        btn_Base06.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "07" Then
                        bLED07 = False
                        btn_Base07.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "08" Then
                        bLED08 = False
                        btn_Base08.BackgroundImage = My.Resources.OFF2
                    End If
                End If
                Exit Do
            End If
            If Environment.TickCount - StartTicks >= TimeOutdelaytime Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
        LL = ""
        LocalDetect = False
        Runningcommand = False
        Exit Sub
vboxerr:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub
    ''' <summary>
    ''' Sends ARC&lt;nn&gt; 00;. Reply handling matches the other OFF methods, and here the 400 ms
    ''' pause follows the match and comes before the debug print, with the same effect on the
    ''' comparison.
    ''' </summary>
    Public Sub Set_ARC_Channel_OFF(ByVal channel As String)
        Dim LocalDetect As Boolean
        Dim buffer(0) As Byte
        Dim args As Object
        Dim SendStruct As String
        Dim waitcnt As Integer
        Dim StartTicks As Integer
        Runningcommand = True

        On Error GoTo vboxerr
        COMPortON()

        LocalDetect = False
        LL = ""
        args = 0
        SendStruct = "ARC" & channel & " 00" + ";"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(SendStruct)
        Else
            SwitchAP1.WskClient.SendData(SendStruct)
        End If
        waitcnt = 0
        StartTicks = Environment.TickCount
        Do
            ' As in the other set methods, an SB5680 reply meant for a different command would be
            ' accepted here too.
            LocalDetect = LL Like "SB5680*"
            If LocalDetect = True Then
                System.Threading.Thread.Sleep(400)
                Debug.Print(LL)
                If LL = "SB5680 01;" Then
                    If channel = "01" Then
                        bLED01 = True
                        btn_Base01.BackgroundImage = My.Resources._ON
                    ElseIf channel = "02" Then
                        bLED02 = True
                        btn_Base02.BackgroundImage = My.Resources._ON
                    ElseIf channel = "03" Then
                        bLED03 = True
                        btn_Base03.BackgroundImage = My.Resources._ON
                    ElseIf channel = "04" Then
                        bLED04 = True
                        btn_Base04.BackgroundImage = My.Resources._ON
                    ElseIf channel = "05" Then
                        bLED05 = True
                        btn_Base05.BackgroundImage = My.Resources._ON
                    ElseIf channel = "06" Then
                        bLED06 = True
                        btn_Base06.BackgroundImage = My.Resources._ON
                    ElseIf channel = "07" Then
                        bLED07 = True
                        btn_Base07.BackgroundImage = My.Resources._ON
                    ElseIf channel = "08" Then
                        bLED08 = True
                        btn_Base08.BackgroundImage = My.Resources._ON
                    End If
                End If
                If LL = "SB5680 00;" Then
                    If channel = "01" Then
                        bLED01 = False
                        btn_Base01.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "02" Then
                        bLED02 = False
                        btn_Base02.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "03" Then
                        bLED03 = False
                        btn_Base03.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "04" Then
                        bLED04 = False
                        btn_Base04.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "05" Then
                        bLED05 = False
                        btn_Base05.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "06" Then
                        bLED06 = False
                        btn_Base06.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "07" Then
                        bLED07 = False
                        btn_Base07.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "08" Then
                        bLED08 = False
                        btn_Base08.BackgroundImage = My.Resources.OFF2
                    End If
                End If
                Exit Do
            End If
            If Environment.TickCount - StartTicks >= TimeOutdelaytime Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
        LL = ""
        LocalDetect = False
        Runningcommand = False
        Exit Sub
vboxerr:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub
    ''' <summary>
    ''' Sends LRNM2&lt;nn&gt; 01; and handles the SB5680 reply like the other ON methods: 00 sets on
    ''' and 01 sets off.
    ''' </summary>
    Public Sub Set_LRN_Channel_ON(ByVal channel As String)
        Dim LocalDetect As Boolean
        Dim buffer(0) As Byte
        Dim args As Object
        Dim SendStruct As String
        Dim waitcnt As Integer
        Dim StartTicks As Integer
        Runningcommand = True

        On Error GoTo vboxerr
        COMPortON()

        LocalDetect = False
        LL = ""
        args = 0
        SendStruct = "LRNM2" & channel & " 01" + ";"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(SendStruct)
        Else
            SwitchAP1.WskClient.SendData(SendStruct)
        End If
        waitcnt = 0
        StartTicks = Environment.TickCount
        Do
            ' Only the SB5680 prefix is tested, even though the command used the LRNM2 prefix.
            LocalDetect = LL Like "SB5680*"
            If LocalDetect = True Then
                System.Threading.Thread.Sleep(400)
                Debug.Print(LL)
                If LL = "SB5680 00;" Then
                    If channel = "01" Then
                        bLED01 = True
                        btn_Base01.BackgroundImage = My.Resources._ON
                    ElseIf channel = "02" Then
                        bLED02 = True
                        btn_Base02.BackgroundImage = My.Resources._ON
                    ElseIf channel = "03" Then
                        bLED03 = True
                        btn_Base03.BackgroundImage = My.Resources._ON
                    ElseIf channel = "04" Then
                        bLED04 = True
                        btn_Base04.BackgroundImage = My.Resources._ON
                    ElseIf channel = "05" Then
                        bLED05 = True
                        btn_Base05.BackgroundImage = My.Resources._ON
                    ElseIf channel = "06" Then
                        bLED06 = True
                        btn_Base06.BackgroundImage = My.Resources._ON
                    ElseIf channel = "07" Then
                        bLED07 = True
                        btn_Base07.BackgroundImage = My.Resources._ON
                    ElseIf channel = "08" Then
                        bLED08 = True
                        btn_Base08.BackgroundImage = My.Resources._ON
                    End If
                End If
                If LL = "SB5680 01;" Then
                    If channel = "01" Then
                        bLED01 = False
                        btn_Base01.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "02" Then
                        bLED02 = False
                        btn_Base02.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "03" Then
                        bLED03 = False
                        btn_Base03.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "04" Then
                        bLED04 = False
                        btn_Base04.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "05" Then
                        bLED05 = False
                        btn_Base05.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "06" Then
                        bLED06 = False
                        btn_Base06.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "07" Then
                        bLED07 = False
                        btn_Base07.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "08" Then
                        bLED08 = False
                        btn_Base08.BackgroundImage = My.Resources.OFF2
                    End If
                End If
                Exit Do
            End If
            If Environment.TickCount - StartTicks >= TimeOutdelaytime Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
        LL = ""
        LocalDetect = False
        Runningcommand = False
        Exit Sub
vboxerr:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub
    ''' <summary>
    ''' Sends LRNM2&lt;nn&gt; 00;. Unlike the other set methods, it sleeps 400 ms at the top of
    ''' every poll, as the ARC and LRN queries do. Each call therefore takes at least 400 ms and
    ''' checks LL about eight times before the 3000 ms timeout.
    ''' </summary>
    Public Sub Set_LRN_Channel_OFF(ByVal channel As String)
        Dim LocalDetect As Boolean
        Dim buffer(0) As Byte
        Dim args As Object
        Dim SendStruct As String
        Dim waitcnt As Integer
        Dim StartTicks As Integer
        Runningcommand = True

        On Error GoTo vboxerr
        COMPortON()

        LocalDetect = False
        LL = ""
        args = 0
        SendStruct = "LRNM2" & channel & " 00" + ";"
        If RunByInternet = False Then
            SwitchAP1.SerialPort1.Write(SendStruct)
        Else
            SwitchAP1.WskClient.SendData(SendStruct)
        End If
        waitcnt = 0
        StartTicks = Environment.TickCount
        Do
            ' Because the sleep precedes the check, an SB5680 reply already waiting in LL is still
            ' read only after 400 ms.
            System.Threading.Thread.Sleep(400)
            LocalDetect = LL Like "SB5680*"
            If LocalDetect = True Then
                Debug.Print(LL)
                If LL = "SB5680 01;" Then
                    If channel = "01" Then
                        bLED01 = True
                        btn_Base01.BackgroundImage = My.Resources._ON
                    ElseIf channel = "02" Then
                        bLED02 = True
                        btn_Base02.BackgroundImage = My.Resources._ON
                    ElseIf channel = "03" Then
                        bLED03 = True
                        btn_Base03.BackgroundImage = My.Resources._ON
                    ElseIf channel = "04" Then
                        bLED04 = True
                        btn_Base04.BackgroundImage = My.Resources._ON
                    ElseIf channel = "05" Then
                        bLED05 = True
                        btn_Base05.BackgroundImage = My.Resources._ON
                    ElseIf channel = "06" Then
                        bLED06 = True
                        btn_Base06.BackgroundImage = My.Resources._ON
                    ElseIf channel = "07" Then
                        bLED07 = True
                        btn_Base07.BackgroundImage = My.Resources._ON
                    ElseIf channel = "08" Then
                        bLED08 = True
                        btn_Base08.BackgroundImage = My.Resources._ON
                    End If
                End If
                ' SB5680 00; confirms the requested off state.
                If LL = "SB5680 00;" Then
                    If channel = "01" Then
                        bLED01 = False
                        btn_Base01.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "02" Then
                        bLED02 = False
                        btn_Base02.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "03" Then
                        bLED03 = False
                        btn_Base03.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "04" Then
                        bLED04 = False
                        btn_Base04.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "05" Then
                        bLED05 = False
                        btn_Base05.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "06" Then
                        bLED06 = False
                        btn_Base06.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "07" Then
                        bLED07 = False
                        btn_Base07.BackgroundImage = My.Resources.OFF2
                    ElseIf channel = "08" Then
                        bLED08 = False
                        btn_Base08.BackgroundImage = My.Resources.OFF2
                    End If
                End If
                Exit Do
            End If
            If Environment.TickCount - StartTicks >= TimeOutdelaytime Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
        LL = ""
        LocalDetect = False
        Runningcommand = False
        Exit Sub
vboxerr:
        Runningcommand = False
        Application.DoEvents()
        COMPortOFF()
    End Sub
    ''' <summary>
    ''' Flips channel 1 between on and off in memory and on its button; nothing is sent until the
    ''' apply button runs a Set_*_State method. In HDBaseT mode, a channel blocked by a 03 query
    ''' reply ignores the click, while in the other three modes the click always toggles. With no
    ''' mode flag set, the click does nothing.
    ''' </summary>
    Private Sub btn_Base01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Base01.Click
        If HDBaseT_Press = True Then
            ' bBase01 is checked only in HDBaseT mode, matching Set_HDBaseT_State, which also
            ' skips this channel while the flag is False.
            If bBase01 = False Then
                Exit Sub
            End If

            ' Example: bLED01 False becomes True with the ON image, and a second click returns it
            ' to False with OFF2.
            If bLED01 = False Then
                bLED01 = True
                btn_Base01.BackgroundImage = My.Resources._ON
            Else
                bLED01 = False
                btn_Base01.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf AUX_Press = True Then
            If bLED01 = False Then
                bLED01 = True
                btn_Base01.BackgroundImage = My.Resources._ON
            Else
                bLED01 = False
                btn_Base01.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf ARC_Press = True Then
            If bLED01 = False Then
                bLED01 = True
                btn_Base01.BackgroundImage = My.Resources._ON
            Else
                bLED01 = False
                btn_Base01.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf LRN_Press = True Then
            If bLED01 = False Then
                bLED01 = True
                btn_Base01.BackgroundImage = My.Resources._ON
            Else
                bLED01 = False
                btn_Base01.BackgroundImage = My.Resources.OFF2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for channel 2, including the HDBaseT-only block through bBase02.
    ''' </summary>
    Private Sub btn_Base02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Base02.Click
        If HDBaseT_Press = True Then
            If bBase02 = False Then
                Exit Sub
            End If
            If bLED02 = False Then
                bLED02 = True
                btn_Base02.BackgroundImage = My.Resources._ON
            Else
                bLED02 = False
                btn_Base02.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf AUX_Press = True Then
            If bLED02 = False Then
                bLED02 = True
                btn_Base02.BackgroundImage = My.Resources._ON
            Else
                bLED02 = False
                btn_Base02.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf ARC_Press = True Then
            If bLED02 = False Then
                bLED02 = True
                btn_Base02.BackgroundImage = My.Resources._ON
            Else
                bLED02 = False
                btn_Base02.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf LRN_Press = True Then
            If bLED02 = False Then
                bLED02 = True
                btn_Base02.BackgroundImage = My.Resources._ON
            Else
                bLED02 = False
                btn_Base02.BackgroundImage = My.Resources.OFF2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for channel 3, blocked in HDBaseT mode while bBase03 is False.
    ''' </summary>
    Private Sub btn_Base03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Base03.Click
        If HDBaseT_Press = True Then
            If bBase03 = False Then
                Exit Sub
            End If
            If bLED03 = False Then
                bLED03 = True
                btn_Base03.BackgroundImage = My.Resources._ON
            Else
                bLED03 = False
                btn_Base03.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf AUX_Press = True Then
            If bLED03 = False Then
                bLED03 = True
                btn_Base03.BackgroundImage = My.Resources._ON
            Else
                bLED03 = False
                btn_Base03.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf ARC_Press = True Then
            If bLED03 = False Then
                bLED03 = True
                btn_Base03.BackgroundImage = My.Resources._ON
            Else
                bLED03 = False
                btn_Base03.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf LRN_Press = True Then
            If bLED03 = False Then
                bLED03 = True
                btn_Base03.BackgroundImage = My.Resources._ON
            Else
                bLED03 = False
                btn_Base03.BackgroundImage = My.Resources.OFF2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggle for channel 4. It has no block flag, so it toggles in each of the four modes.
    ''' </summary>
    Private Sub btn_Base04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Base04.Click
        If HDBaseT_Press = True Then
            If bLED04 = False Then
                bLED04 = True
                btn_Base04.BackgroundImage = My.Resources._ON
            Else
                bLED04 = False
                btn_Base04.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf AUX_Press = True Then
            If bLED04 = False Then
                bLED04 = True
                btn_Base04.BackgroundImage = My.Resources._ON
            Else
                bLED04 = False
                btn_Base04.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf ARC_Press = True Then
            If bLED04 = False Then
                bLED04 = True
                btn_Base04.BackgroundImage = My.Resources._ON
            Else
                bLED04 = False
                btn_Base04.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf LRN_Press = True Then
            If bLED04 = False Then
                bLED04 = True
                btn_Base04.BackgroundImage = My.Resources._ON
            Else
                bLED04 = False
                btn_Base04.BackgroundImage = My.Resources.OFF2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggle for channel 5, identical in all four modes and with no block flag.
    ''' </summary>
    Private Sub btn_Base05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Base05.Click
        If HDBaseT_Press = True Then
            If bLED05 = False Then
                bLED05 = True
                btn_Base05.BackgroundImage = My.Resources._ON
            Else
                bLED05 = False
                btn_Base05.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf AUX_Press = True Then
            If bLED05 = False Then
                bLED05 = True
                btn_Base05.BackgroundImage = My.Resources._ON
            Else
                bLED05 = False
                btn_Base05.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf ARC_Press = True Then
            If bLED05 = False Then
                bLED05 = True
                btn_Base05.BackgroundImage = My.Resources._ON
            Else
                bLED05 = False
                btn_Base05.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf LRN_Press = True Then
            If bLED05 = False Then
                bLED05 = True
                btn_Base05.BackgroundImage = My.Resources._ON
            Else
                bLED05 = False
                btn_Base05.BackgroundImage = My.Resources.OFF2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggle for channel 6, identical in all four modes and with no block flag.
    ''' </summary>
    Private Sub btn_Base06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Base06.Click
        If HDBaseT_Press = True Then
            If bLED06 = False Then
                bLED06 = True
                btn_Base06.BackgroundImage = My.Resources._ON
            Else
                bLED06 = False
                btn_Base06.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf AUX_Press = True Then
            If bLED06 = False Then
                bLED06 = True
                btn_Base06.BackgroundImage = My.Resources._ON
            Else
                bLED06 = False
                btn_Base06.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf ARC_Press = True Then
            If bLED06 = False Then
                bLED06 = True
                btn_Base06.BackgroundImage = My.Resources._ON
            Else
                bLED06 = False
                btn_Base06.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf LRN_Press = True Then
            If bLED06 = False Then
                bLED06 = True
                btn_Base06.BackgroundImage = My.Resources._ON
            Else
                bLED06 = False
                btn_Base06.BackgroundImage = My.Resources.OFF2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggle for channel 7, identical in all four modes and with no block flag.
    ''' </summary>
    Private Sub btn_Base07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Base07.Click
        If HDBaseT_Press = True Then
            If bLED07 = False Then
                bLED07 = True
                btn_Base07.BackgroundImage = My.Resources._ON
            Else
                bLED07 = False
                btn_Base07.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf AUX_Press = True Then
            If bLED07 = False Then
                bLED07 = True
                btn_Base07.BackgroundImage = My.Resources._ON
            Else
                bLED07 = False
                btn_Base07.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf ARC_Press = True Then
            If bLED07 = False Then
                bLED07 = True
                btn_Base07.BackgroundImage = My.Resources._ON
            Else
                bLED07 = False
                btn_Base07.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf LRN_Press = True Then
            If bLED07 = False Then
                bLED07 = True
                btn_Base07.BackgroundImage = My.Resources._ON
            Else
                bLED07 = False
                btn_Base07.BackgroundImage = My.Resources.OFF2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggle for channel 8, identical in all four modes. Like channels 4 to 7, its state is used
    ''' only when EditSwitch.inBYoutXY(1) is at least 8.
    ''' </summary>
    Private Sub btn_Base08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Base08.Click
        If HDBaseT_Press = True Then
            If bLED08 = False Then
                bLED08 = True
                btn_Base08.BackgroundImage = My.Resources._ON
            Else
                bLED08 = False
                btn_Base08.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf AUX_Press = True Then
            If bLED08 = False Then
                bLED08 = True
                btn_Base08.BackgroundImage = My.Resources._ON
            Else
                bLED08 = False
                btn_Base08.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf ARC_Press = True Then
            If bLED08 = False Then
                bLED08 = True
                btn_Base08.BackgroundImage = My.Resources._ON
            Else
                bLED08 = False
                btn_Base08.BackgroundImage = My.Resources.OFF2
            End If
        ElseIf LRN_Press = True Then
            If bLED08 = False Then
                bLED08 = True
                btn_Base08.BackgroundImage = My.Resources._ON
            Else
                bLED08 = False
                btn_Base08.BackgroundImage = My.Resources.OFF2
            End If
        End If
    End Sub
End Class
