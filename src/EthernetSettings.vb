' Discovers networked serial devices over UDP, lists them, and lets the user read and rewrite one
' device's serial and IP settings. Winsock2 sends a broadcast and collects the replies. Each reply
' is kept as a raw byte array in StrCountdata with a matching key in ListCount, and is shown in
' clst_IPList. Checking an entry runs Fill_Setting, which decodes that reply into the controls,
' copies it into Buffers and aims Winsock1 at the device. Submit then packs the controls back into
' Buffers and sends the frame through Winsock1. Any reply on Winsock1 starts a new search, and the
' TCP button passes the chosen device's address to the main form's client socket.
Imports System.IO.Ports

Public Class EthernetSettings
    ''' <summary>
    ''' Settings frame of 438 bytes. Fill_Setting copies bytes 0–71 of the selected reply into it,
    ''' and txtSubmit_set_Click overwrites most of those bytes before sending the whole array.
    ''' </summary>
    Dim Buffers() As Byte
    Dim Buffers2 As Byte
    Dim Request() As Byte
    Dim blSearch As Boolean
    ''' <summary>
    ''' Discovery request, filled and sent by cmdSearch_Click.
    ''' </summary>
    Dim BroadCastIdentify() As Byte
    Dim SelectIP_address As String
    Dim Add_to_setting As Boolean
    ''' <summary>
    ''' Dotted address of the selected device, built from reply bytes 34–37 in Fill_Setting. It is
    ''' empty until an item is checked, and it is used as the frame's current-address bytes and as
    ''' the TCP target.
    ''' </summary>
    Dim Desti_Device_IP As String
    Dim tempPassword As String

    Dim obj As New SwitchAP1
    Private Sub EthernetSettings_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Forms.SwitchAP1.Enabled = True
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Binds both UDP controls to fixed local ports so replies can arrive. cmdSearch_Click later
    ''' replaces Winsock2's remote host, and Fill_Setting replaces Winsock1's.
    ''' </summary>
    Private Sub EthernetSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Winsock1.Protocol = MSWinsockLib.ProtocolConstants.sckUDPProtocol
        Winsock1.RemoteHost = "192.168.0.3"
        Winsock1.RemotePort = 25124
        Winsock1.LocalPort = 25125
        Winsock1.Bind()

        Winsock2.Protocol = MSWinsockLib.ProtocolConstants.sckUDPProtocol
        Winsock2.RemoteHost = "192.168.0.255"
        Winsock2.RemotePort = 25122
        Winsock2.LocalPort = 25120
        Winsock2.Bind()

        ' ReDim zero-fills the array, so bytes 72–437 stay zero in every frame sent, because only
        ' bytes 0–71 are ever written.
        ReDim Buffers(0 To 437)
        ReDim Request(0 To 8)
        ReDim BroadCastIdentify(0 To 8)
        blSearch = False
        Add_to_setting = False
        Desti_Device_IP = ""
        tempPassword = ""

    End Sub

    ''' <summary>
    ''' Receives traffic on the settings socket, such as a device answering a submitted frame. It
    ''' reads the datagram and then reruns the search whatever the content, so the list is rebuilt
    ''' from fresh replies.
    ''' </summary>
    Private Sub Winsock1_DataArrival(ByVal sender As Object, _
                                     ByVal e As AxMSWinsockLib.DMSWinsockControlEvents_DataArrivalEvent) _
                                     Handles Winsock1.DataArrival
        Dim index As Integer
        Dim datatemp As String
        Dim vtRcvData As Object
        Winsock1.GetData(vtRcvData)
        datatemp = ""

        For index = 0 To UBound(vtRcvData)
            datatemp = datatemp & Chr(vtRcvData(index))
        Next

        cmdSearch_Click(Me, New System.EventArgs())

    End Sub

    ''' <summary>
    ''' StrCountdata holds raw replies in slots 1..totalCount, and ListCount holds the matching
    ''' "[IP: …]  [MAC Address: " keys. Slot 0 stays empty, so list index i maps to slot i+1.
    ''' </summary>
    Dim StrCountdata() As Object
    Dim ListCount() As String
    Dim totalCount As Integer
    ''' <summary>
    ''' Set just before this code unchecks an item, so that the nested ItemCheck event it raises
    ''' returns at once.
    ''' </summary>
    Dim JustUncheck As Boolean

    ''' <summary>
    ''' Clears the stored replies and the list, then broadcasts the discovery request to the local
    ''' subnet. Replies are handled later in Winsock2_DataArrival.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles cmdSearch.Click
        Dim SearchTemp, Temp_IP As String
        Dim splitTemp() As String
        ' The bound evaluates to 255, giving 256 slots. Slot 0 is unused and the store guard stops
        ' at totalCount = 255, so at most 255 devices are kept.
        ReDim StrCountdata(0 To 0 * 0 + 0 + 255 * 1)
        ReDim ListCount(0 To 0 * 0 + 0 + 255 * 1)
        totalCount = 0
        cmdSearch.Enabled = False
        clst_IPList.Items.Clear()

        Temp_IP = Winsock2.LocalIP
        splitTemp = (Temp_IP).Split(New Char() {"."c})
        SearchTemp = splitTemp(0) & "." & splitTemp(1) & "." & splitTemp(2) & ".255"
        Winsock2.RemoteHost = SearchTemp

        ' The first eight bytes are the same header that opens the settings frame in
        ' txtSubmit_set_Click, followed by a zero byte.
        BroadCastIdentify(0) = &H41
        BroadCastIdentify(1) = &H53
        BroadCastIdentify(2) = &H49
        BroadCastIdentify(3) = &H58
        BroadCastIdentify(4) = &H58
        BroadCastIdentify(5) = &H49
        BroadCastIdentify(6) = &H53
        BroadCastIdentify(7) = &H41
        BroadCastIdentify(8) = &H0

        blSearch = True
        Add_to_setting = False
        ' Puts the status box in the yellow standby state and resets the main form's menu and
        ' toolbar, the same reset cmdTCP_Connect_Click does before it connects.
        txtShow_Connect_Status.BackColor = Color.Yellow
        lblShow_ConnectIP.Text = ""
        txtShow_Connect_Status.Text = "Stanby"
        Winsock2.SendData(BroadCastIdentify)
        My.Forms.SwitchAP1.COM1Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
        My.Forms.SwitchAP1.COM2Menu.DisplayStyle = ToolStripItemDisplayStyle.Text
        My.Forms.SwitchAP1.COM3Menu.DisplayStyle = ToolStripItemDisplayStyle.Text
        My.Forms.SwitchAP1.COM4Menu.DisplayStyle = ToolStripItemDisplayStyle.Text
        My.Forms.SwitchAP1.EthernetToolStripMenuItem.DisplayStyle = ToolStripItemDisplayStyle.Text
        My.Forms.SwitchAP1.ToolB.BackgroundImage = My.Resources.RedText
        ' The button is disabled only while this handler runs. Clearing JustUncheck lets the next
        ' ItemCheck be processed.
        cmdSearch.Enabled = True
        JustUncheck = False
    End Sub

    ''' <summary>
    ''' Stores each distinct reply and lists it as its IP address and MAC address. Replies that are
    ''' not arrays or are shorter than 72 bytes are dropped, because Fill_Setting later reads bytes
    ''' up to index 71.
    ''' </summary>
    Private Sub Winsock2_DataArrival(ByVal sender As Object, ByVal e As AxMSWinsockLib.DMSWinsockControlEvents_DataArrivalEvent) _
                Handles Winsock2.DataArrival
        Dim index As Integer
        Dim datatemp As String
        Dim CountPosition As Integer
        Dim vtRcvData As Object
        Dim Temp_String As String

        Winsock2.GetData(vtRcvData)
        If Not IsArray(vtRcvData) OrElse UBound(vtRcvData) < 71 Then
            Exit Sub
        End If
        datatemp = ""

        For index = 0 To UBound(vtRcvData)
            datatemp = datatemp & Chr(vtRcvData(index))
        Next

        Dim Findsame As Boolean
        Findsame = False
        ' The duplicate key holds only the IP from bytes 34–37, so a second reply from the same IP
        ' is ignored even if its MAC differs.
        Temp_String = "[IP: " & vtRcvData(34) & "." & vtRcvData(35) & "." & vtRcvData(36) & "." & vtRcvData(37) & "]"
        Temp_String = Temp_String & "  [MAC Address: "

        If totalCount > 0 Then
            For index = 1 To totalCount
                If ListCount(index) = Temp_String Then
                    Findsame = True
                    Exit For
                End If
            Next
        End If

        ' StrCountdata is Nothing until the first search, so replies arriving before any search
        ' are discarded.
        If Findsame = False AndAlso StrCountdata IsNot Nothing AndAlso totalCount < UBound(StrCountdata) Then
            totalCount = totalCount + 1
            StrCountdata(totalCount) = vtRcvData
            ListCount(totalCount) = Temp_String
            CountPosition = 26
            ' Formats bytes 26–31 as two-digit uppercase hex joined by dashes, e.g.
            ' 0,17,34,51,68,171 → 00-11-22-33-44-AB.
            For index = 1 To 6
                If vtRcvData(CountPosition) < 16 Then
                    Temp_String = Temp_String & "0"
                    Temp_String = Temp_String & Hex(vtRcvData(CountPosition))
                Else
                    Temp_String = Temp_String & Hex(vtRcvData(CountPosition))
                End If

                If index < 6 Then
                    Temp_String = Temp_String & "-"
                End If
                CountPosition = CountPosition + 1
            Next
            Temp_String = Temp_String & "]"
            clst_IPList.Items.Add(Temp_String)


            ' Every newly listed device disables and blanks the edit controls, so an item must be
            ' checked before settings can be edited or submitted.
            lblBaudRate.Enabled = False
            BaudRateBox.Enabled = False
            lblDataBits.Enabled = False
            DataBitsBox.Enabled = False
            lblParity.Enabled = False
            ParityBox.Enabled = False
            StopBitsBox.Enabled = False
            lblStopBits.Enabled = False
            lblHandshake.Enabled = False
            HandshakeBox.Enabled = False
            lblStatiAddress.Enabled = False
            txtStatiAddress.Enabled = False
            lblStatic_Sub_Mask.Enabled = False
            txtStatic_Sub_Mask.Enabled = False
            lblGateway.Enabled = False
            txtGateway.Enabled = False
            lblDHCP.Enabled = False
            DHCP_Server.Enabled = False

            txtSubmit_set.Enabled = False
            txtStatiAddress.Text = ""
            txtStatic_Sub_Mask.Text = ""
            txtGateway.Text = ""
            cmdTCP_Connect.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' ItemCheck fires before the state changes, so a False from GetItemChecked means the item is
    ''' about to become checked, and only that case does anything. It reads SelectedIndex rather
    ''' than e.Index, so it acts on the selected item.
    ''' </summary>
    Private Sub clst_IPList_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles clst_IPList.ItemCheck
        If JustUncheck Then
            JustUncheck = False
            Exit Sub
        End If

        If clst_IPList.GetItemChecked(clst_IPList.SelectedIndex) Then

        Else
            ' Selecting Device

            ' uncheck all other devices
            Dim i As Integer
            ' SetItemChecked raises ItemCheck again synchronously. JustUncheck makes that nested
            ' call return without treating it as a new selection.
            For i = 0 To (clst_IPList.Items.Count - 1)
                If i <> clst_IPList.SelectedIndex Then
                    If clst_IPList.GetItemChecked(i) Then
                        JustUncheck = True
                        clst_IPList.SetItemChecked(i, False)
                    End If
                End If
            Next i
            clst_IPList.Enabled = False

            SelectIP_address = clst_IPList.Text
            Add_to_setting = True
            Dim splitTemp() As String
            Dim splitTemp2 As String
            Dim splitTemp3() As String

            splitTemp = (SelectIP_address).Split(New Char() {"."c})
            splitTemp2 = Mid(splitTemp(0), 6)
            splitTemp(0) = splitTemp2
            splitTemp2 = splitTemp(3)
            splitTemp3 = splitTemp2.Split(New Char() {"]"c})
            splitTemp(3) = splitTemp3(0)
            Winsock2.RemoteHost = splitTemp(0) & "." & splitTemp(1) & "." & splitTemp(2) & "." & splitTemp(3)
            ' Fill_Setting must run here, while the selection still matches StrCountdata. The
            ' static address controls are not enabled in this step, because Fill_Setting enables
            ' them only when the reply's DHCP byte is not &H45.
            Fill_Setting()

            lblBaudRate.Enabled = True
            BaudRateBox.Enabled = True
            lblDataBits.Enabled = True
            DataBitsBox.Enabled = True
            lblParity.Enabled = True
            ParityBox.Enabled = True
            StopBitsBox.Enabled = True
            lblStopBits.Enabled = True
            lblHandshake.Enabled = True
            HandshakeBox.Enabled = True
            lblStatic_Sub_Mask.Enabled = True
            txtStatic_Sub_Mask.Enabled = True
            lblGateway.Enabled = True
            txtGateway.Enabled = True
            lblDHCP.Enabled = True
            DHCP_Server.Enabled = True
            txtSubmit_set.Enabled = True
            clst_IPList.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Builds and sends the settings frame. It writes bytes 0–9, 18–25 and 32–71, so bytes 10–17
    ''' and 26–31 keep the values Fill_Setting copied from the selected reply. Any validation
    ''' failure exits before sending.
    ''' </summary>
    Private Sub txtSubmit_set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubmit_set.Click
        Dim FlowBits As Byte
        Dim BasicBits As Byte
        Dim IPBit() As String
        Dim IPAddress As String

        FlowBits = 0
        BasicBits = 0
        Buffers(0) = &H41
        Buffers(1) = &H53
        Buffers(2) = &H49
        Buffers(3) = &H58
        Buffers(4) = &H58
        Buffers(5) = &H49
        Buffers(6) = &H53
        Buffers(7) = &H41

        Buffers(8) = &H2
        Buffers(9) = &H1

        Buffers(18) = &H0
        Buffers(19) = &H0
        Buffers(20) = &H0
        Buffers(21) = &H0
        Buffers(22) = &H0
        Buffers(23) = &H0
        Buffers(24) = &H0
        Buffers(25) = &H0

        ' Byte 32 uses the same rule Fill_Setting decodes: &H45 means DHCP enabled, and anything
        ' else is written as &H5.
        If DHCP_Server.Text = "Enable" Then
            Buffers(32) = &H45
        Else
            Buffers(32) = &H5
        End If
        Buffers(33) = &H0
        ' Needs an item to have been checked first, so that Desti_Device_IP has four dot-separated
        ' parts; the Submit button is enabled only after that.
        IPAddress = Desti_Device_IP

        IPBit = (IPAddress).Split(New Char() {"."c})
        Buffers(34) = Val(IPBit(0))
        Buffers(35) = Val(IPBit(1))
        Buffers(36) = Val(IPBit(2))
        Buffers(37) = Val(IPBit(3))

        IPAddress = txtStatiAddress.Text
        IPBit = (IPAddress).Split(New Char() {"."c})
        ' OctetsInRange checks values only, so the text must still have four dot-separated parts
        ' for the IPBit(3) read below.
        If Not OctetsInRange(IPBit) Then
            MsgBox("Please key right Static IP Address")
            Exit Sub
        End If
        Buffers(38) = Val(IPBit(0))
        Buffers(39) = Val(IPBit(1))
        Buffers(40) = Val(IPBit(2))
        Buffers(41) = Val(IPBit(3))

        ' Val gives 0 for blank or non-numeric text. Only the first octet is checked here.
        If Buffers(38) = 0 Then
            MsgBox("Please key right Static IP Address")
            Exit Sub
        End If

        ' Bytes 42–53 are overwritten with fixed values on every submit instead of being kept from
        ' the reply.
        Buffers(42) = &H13
        Buffers(43) = &H88
        Buffers(44) = &H0
        Buffers(45) = &H0
        Buffers(46) = &H0
        Buffers(47) = &H0
        Buffers(48) = 192
        Buffers(49) = 168
        Buffers(50) = 0
        Buffers(51) = 2
        Buffers(52) = &H13
        Buffers(53) = &H88

        IPAddress = txtStatic_Sub_Mask.Text
        IPBit = (IPAddress).Split(New Char() {"."c})
        If Not OctetsInRange(IPBit) Then
            MsgBox("Please key right Subnet Mask")
            Exit Sub
        End If
        Buffers(54) = Val(IPBit(0))
        Buffers(55) = Val(IPBit(1))
        Buffers(56) = Val(IPBit(2))
        Buffers(57) = Val(IPBit(3))

        If Buffers(54) = 0 Then
            MsgBox("Please key right Subnet Mask")
            Exit Sub
        End If


        IPAddress = txtGateway.Text
        IPBit = (IPAddress).Split(New Char() {"."c})
        If Not OctetsInRange(IPBit) Then
            MsgBox("Please key right Default Gateway")
            Exit Sub
        End If
        Buffers(58) = Val(IPBit(0))
        Buffers(59) = Val(IPBit(1))
        Buffers(60) = Val(IPBit(2))
        Buffers(61) = Val(IPBit(3))

        If Buffers(58) = 0 Then
            MsgBox("Please key right Default Gateway")
            Exit Sub
        End If



        ' Bytes 62–65 are likewise fixed on every submit.
        Buffers(62) = 168
        Buffers(63) = 95
        Buffers(64) = 1
        Buffers(65) = 1
        ' Byte 67 packs stop bits in bits 0–1, handshake in bits 2–3 and parity in bits 5–6. For
        ' example, 1 stop bit, None and odd give 0 Or &H8 Or &H20 = &H28. A value matching no case
        ' adds zero, which Fill_Setting later reads back as the first option.
        Select Case StopBitsBox.Text
            Case 1
                BasicBits = BasicBits Or &H0
            Case 1.5
                BasicBits = BasicBits Or &H1
            Case Else

        End Select

        Select Case HandshakeBox.Text
            Case "Xon / Xoff"
                BasicBits = BasicBits Or &H0
            Case "RequestToSend"
                BasicBits = BasicBits Or &H4
            Case "None"
                BasicBits = BasicBits Or &H8
            Case Else

        End Select

        Select Case ParityBox.Text
            Case "even"
                BasicBits = BasicBits Or &H0
            Case "odd"
                BasicBits = BasicBits Or &H20
            Case "None"
                BasicBits = BasicBits Or &H40
            Case Else

        End Select

        ' Byte 66 packs data bits in bits 0–1 and a baud code in bits 3–6. For example, 8 data
        ' bits at 9600 give &H3 Or &H28 = &H2B.
        Select Case DataBitsBox.Text
            Case 5
                FlowBits = FlowBits Or &H0
            Case 6
                FlowBits = FlowBits Or &H1
            Case 7
                FlowBits = FlowBits Or &H2
            Case 8
                FlowBits = FlowBits Or &H3
            Case Else

        End Select


        Select Case BaudRateBox.Text
            Case 921600
                FlowBits = FlowBits Or &H0
            Case 115200
                FlowBits = FlowBits Or &H8
            Case 57600
                FlowBits = FlowBits Or &H10
            Case 38400
                FlowBits = FlowBits Or &H18
            Case 19200
                FlowBits = FlowBits Or &H20
            Case 9600
                FlowBits = FlowBits Or &H28
            Case 4800
                FlowBits = FlowBits Or &H30
            Case 2400
                FlowBits = FlowBits Or &H38
            Case 1200
                FlowBits = FlowBits Or &H40
            Case Else

        End Select


        Buffers(66) = FlowBits
        Buffers(67) = BasicBits
        Buffers(68) = &H0
        Buffers(69) = &H0
        Buffers(70) = &H0
        Buffers(71) = &HA

        ' Sends the whole 438-byte array to Winsock1's remote host, which Fill_Setting set to the
        ' device. Any reply then reruns the search through Winsock1_DataArrival.
        Winsock1.SendData(Buffers)

        ' Only the visible list is cleared; StrCountdata, ListCount and totalCount keep their
        ' contents until the next search.
        clst_IPList.Items.Clear()

    End Sub

    Private Function OctetsInRange(ByVal IPBit() As String) As Boolean
        Dim i As Integer
        For i = 0 To Math.Min(3, UBound(IPBit))
            If Val(IPBit(i)) < 0 OrElse Val(IPBit(i)) > 255 Then
                Return False
            End If
        Next
        Return True
    End Function

    Private Sub txtPassWord_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkEditPassword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub clst_IPList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clst_IPList.SelectedIndexChanged

    End Sub


    Private Sub txtEditPassWord_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Forms.SwitchAP1.Enabled = True
        Me.Hide()
    End Sub

    Private Sub cmdTCPConnect_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cmdExit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Winsock2_ConnectEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Winsock2.ConnectEvent

    End Sub

    ''' <summary>
    ''' Closes the main form's client socket unless its state is 0, points it at the selected device
    ''' on port 5000, and connects. The COM menus are switched off and the Ethernet indicator is set
    ''' right after Connect is called, without waiting for the connection.
    ''' </summary>
    Private Sub cmdTCP_Connect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTCP_Connect.Click

        If Not (My.Forms.SwitchAP1.WskClient.CtlState = 0) Then
            My.Forms.SwitchAP1.WskClient.Close()
        End If

        My.Forms.SwitchAP1.COM1Menu.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
        My.Forms.SwitchAP1.COM2Menu.DisplayStyle = ToolStripItemDisplayStyle.Text
        My.Forms.SwitchAP1.COM3Menu.DisplayStyle = ToolStripItemDisplayStyle.Text
        My.Forms.SwitchAP1.COM4Menu.DisplayStyle = ToolStripItemDisplayStyle.Text
        My.Forms.SwitchAP1.EthernetToolStripMenuItem.DisplayStyle = ToolStripItemDisplayStyle.Text
        My.Forms.SwitchAP1.ToolB.BackgroundImage = My.Resources.RedText

        My.Forms.SwitchAP1.WskClient.RemoteHost = Desti_Device_IP
        My.Forms.SwitchAP1.WskClient.RemotePort = "5000"

        If (My.Forms.SwitchAP1.WskClient.CtlState = MSWinsockLib.StateConstants.sckConnected) Then
            MessageBox.Show("Client is already connected!", "TCP Client", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        Else
            My.Forms.SwitchAP1.WskClient.Connect()
            My.Forms.SwitchAP1.AllCOMOFF()
            My.Forms.SwitchAP1.EthernetToolStripMenuItem.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            My.Forms.SwitchAP1.ToolB.BackgroundImage = My.Resources.BlackText
        End If
    End Sub

    ''' <summary>
    ''' Hides rather than closes the form, and re-enables the main form as the FormClosed handler
    ''' does.
    ''' </summary>
    Private Sub cmd_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Exit.Click

        My.Forms.SwitchAP1.Enabled = True
        Me.Hide()
    End Sub

    Private Sub txtShow_Connect_Status_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtShow_Connect_Status.TextChanged

    End Sub

    Private Sub clst_IPList_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clst_IPList.SelectedValueChanged

    End Sub

    ''' <summary>
    ''' Decodes the selected reply into the controls. It reads slot SelectedIndex + 1 because slot 0
    ''' of StrCountdata is empty. For example, byte 67 = &amp;H28 gives stop bits "1", handshake
    ''' "None" and parity "odd", and byte 66 = &amp;H2B gives "8" data bits at "9600". A field value
    ''' matching no case leaves that control's previous text.
    ''' </summary>
    Private Sub Fill_Setting()
        Dim index As Integer
        Dim BasicBits As Byte
        txtShow_Connect_Status.BackColor = Color.Yellow
        lblShow_ConnectIP.Text = ""
        txtShow_Connect_Status.Text = "Stanby"
        Dim SelectData As Object
        SelectData = StrCountdata(clst_IPList.SelectedIndex + 1)

        BasicBits = SelectData(67) And &H3
        Select Case BasicBits
            Case 0
                StopBitsBox.Text = "1"
            Case 1
                StopBitsBox.Text = "1.5"
        End Select


        BasicBits = SelectData(67) And &HC
        Select Case BasicBits
            Case 0
                HandshakeBox.Text = "Xon / Xoff"
            Case 4
                HandshakeBox.Text = "RequestToSend"
            Case 8
                HandshakeBox.Text = "None"

        End Select


        BasicBits = SelectData(67) And &H60
        Select Case BasicBits
            Case 0
                ParityBox.Text = "even"
            Case &H20
                ParityBox.Text = "odd"
            Case &H40
                ParityBox.Text = "None"

        End Select

        BasicBits = SelectData(66) And &H3
        Select Case BasicBits
            Case 0
                DataBitsBox.Text = "5"
            Case 1
                DataBitsBox.Text = "6"
            Case 2
                DataBitsBox.Text = "7"
            Case 3
                DataBitsBox.Text = "8"

        End Select

        ' The mask keeps bits 3–6, so only the nine listed codes (0–64 in steps of 8) set the baud
        ' box.
        BasicBits = SelectData(66) And &H78

        Select Case BasicBits
            Case 0
                BaudRateBox.Text = "921600"
            Case 8
                BaudRateBox.Text = "115200"
            Case 16
                BaudRateBox.Text = "57600"
            Case 24
                BaudRateBox.Text = "38400"
            Case 32
                BaudRateBox.Text = "19200"
            Case 40
                BaudRateBox.Text = "9600"
            Case 48
                BaudRateBox.Text = "4800"
            Case 56
                BaudRateBox.Text = "2400"
            Case 64
                BaudRateBox.Text = "1200"
            Case Else

        End Select

        ' The DHCP byte decides whether the static address is editable, the same rule
        ' DHCP_Server_SelectedIndexChanged applies.
        If SelectData(32) = &H45 Then
            DHCP_Server.Text = "Enable"
            lblStatiAddress.Enabled = False
            txtStatiAddress.Enabled = False
        Else
            DHCP_Server.Text = "Disable"
            lblStatiAddress.Enabled = True
            txtStatiAddress.Enabled = True
        End If

        ' Copies the first 72 bytes so Submit keeps the reply's values in the bytes it does not
        ' write. The length check in Winsock2_DataArrival ensures these indexes exist.
        For index = 0 To 71
            Buffers(index) = SelectData(index)
        Next index

        ' These offsets (34–37 current address, 38–41 static address, 54–57 mask, 58–61 gateway)
        ' are the same ones txtSubmit_set_Click writes.
        Desti_Device_IP = SelectData(34) & "." & SelectData(35) & "." & SelectData(36) & "." & SelectData(37)

        txtStatiAddress.Text = SelectData(38) & "." & SelectData(39) & "." & SelectData(40) & "." & SelectData(41)
        txtStatic_Sub_Mask.Text = SelectData(54) & "." & SelectData(55) & "." & SelectData(56) & "." & SelectData(57)
        txtGateway.Text = SelectData(58) & "." & SelectData(59) & "." & SelectData(60) & "." & SelectData(61)
        ' Aims Winsock1 at the device so a submitted frame goes only to it, not to the whole
        ' subnet.
        Winsock1.RemoteHost = Desti_Device_IP
        cmdTCP_Connect.Enabled = True

    End Sub

    ''' <summary>
    ''' The static address is editable only when DHCP is not "Enable". Submit still validates and
    ''' sends the static address text either way.
    ''' </summary>
    Private Sub DHCP_Server_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DHCP_Server.SelectedIndexChanged
        If DHCP_Server.Text = "Enable" Then
            lblStatiAddress.Enabled = False
            txtStatiAddress.Enabled = False
        Else
            lblStatiAddress.Enabled = True
            txtStatiAddress.Enabled = True
        End If
    End Sub
End Class
