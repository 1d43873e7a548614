<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EthernetSettings
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意:  以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EthernetSettings))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtSubmit_set = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.DHCP_Server = New System.Windows.Forms.ComboBox
        Me.lblDHCP = New System.Windows.Forms.Label
        Me.txtGateway = New System.Windows.Forms.TextBox
        Me.txtStatic_Sub_Mask = New System.Windows.Forms.TextBox
        Me.txtStatiAddress = New System.Windows.Forms.TextBox
        Me.lblGateway = New System.Windows.Forms.Label
        Me.lblStatic_Sub_Mask = New System.Windows.Forms.Label
        Me.lblStatiAddress = New System.Windows.Forms.Label
        Me.gbSerial = New System.Windows.Forms.GroupBox
        Me.HandshakeBox = New System.Windows.Forms.ComboBox
        Me.StopBitsBox = New System.Windows.Forms.ComboBox
        Me.ParityBox = New System.Windows.Forms.ComboBox
        Me.DataBitsBox = New System.Windows.Forms.ComboBox
        Me.BaudRateBox = New System.Windows.Forms.ComboBox
        Me.lblHandshake = New System.Windows.Forms.Label
        Me.lblStopBits = New System.Windows.Forms.Label
        Me.lblParity = New System.Windows.Forms.Label
        Me.lblDataBits = New System.Windows.Forms.Label
        Me.lblBaudRate = New System.Windows.Forms.Label
        Me.gbSearch = New System.Windows.Forms.GroupBox
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.clst_IPList = New System.Windows.Forms.CheckedListBox
        Me.Winsock2 = New AxMSWinsockLib.AxWinsock
        Me.Winsock1 = New AxMSWinsockLib.AxWinsock
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblShow_ConnectIP = New System.Windows.Forms.Label
        Me.txtShow_Connect_Status = New System.Windows.Forms.TextBox
        Me.cmdTCP_Connect = New System.Windows.Forms.Button
        Me.cmd_Exit = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbSerial.SuspendLayout()
        Me.gbSearch.SuspendLayout()
        CType(Me.Winsock2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Winsock1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtSubmit_set)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.gbSerial)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(311, 458)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Settings"
        '
        'txtSubmit_set
        '
        Me.txtSubmit_set.BackColor = System.Drawing.SystemColors.Control
        Me.txtSubmit_set.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtSubmit_set.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubmit_set.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSubmit_set.Location = New System.Drawing.Point(129, 424)
        Me.txtSubmit_set.Name = "txtSubmit_set"
        Me.txtSubmit_set.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSubmit_set.Size = New System.Drawing.Size(80, 25)
        Me.txtSubmit_set.TabIndex = 17
        Me.txtSubmit_set.Text = "Submit"
        Me.txtSubmit_set.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DHCP_Server)
        Me.GroupBox2.Controls.Add(Me.lblDHCP)
        Me.GroupBox2.Controls.Add(Me.txtGateway)
        Me.GroupBox2.Controls.Add(Me.txtStatic_Sub_Mask)
        Me.GroupBox2.Controls.Add(Me.txtStatiAddress)
        Me.GroupBox2.Controls.Add(Me.lblGateway)
        Me.GroupBox2.Controls.Add(Me.lblStatic_Sub_Mask)
        Me.GroupBox2.Controls.Add(Me.lblStatiAddress)
        Me.GroupBox2.Location = New System.Drawing.Point(21, 236)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(271, 179)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Network Settings"
        '
        'DHCP_Server
        '
        Me.DHCP_Server.Enabled = False
        Me.DHCP_Server.FormattingEnabled = True
        Me.DHCP_Server.Items.AddRange(New Object() {"Disable", "Enable"})
        Me.DHCP_Server.Location = New System.Drawing.Point(135, 134)
        Me.DHCP_Server.Name = "DHCP_Server"
        Me.DHCP_Server.Size = New System.Drawing.Size(119, 20)
        Me.DHCP_Server.TabIndex = 26
        Me.DHCP_Server.Text = "Enable"
        '
        'lblDHCP
        '
        Me.lblDHCP.AutoSize = True
        Me.lblDHCP.Enabled = False
        Me.lblDHCP.Location = New System.Drawing.Point(59, 135)
        Me.lblDHCP.Name = "lblDHCP"
        Me.lblDHCP.Size = New System.Drawing.Size(71, 12)
        Me.lblDHCP.TabIndex = 25
        Me.lblDHCP.Text = "DHCP Server:"
        '
        'txtGateway
        '
        Me.txtGateway.AcceptsReturn = True
        Me.txtGateway.BackColor = System.Drawing.SystemColors.Window
        Me.txtGateway.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGateway.Enabled = False
        Me.txtGateway.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.txtGateway.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGateway.Location = New System.Drawing.Point(135, 92)
        Me.txtGateway.MaxLength = 0
        Me.txtGateway.Name = "txtGateway"
        Me.txtGateway.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGateway.Size = New System.Drawing.Size(119, 22)
        Me.txtGateway.TabIndex = 7
        '
        'txtStatic_Sub_Mask
        '
        Me.txtStatic_Sub_Mask.AcceptsReturn = True
        Me.txtStatic_Sub_Mask.BackColor = System.Drawing.SystemColors.Window
        Me.txtStatic_Sub_Mask.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStatic_Sub_Mask.Enabled = False
        Me.txtStatic_Sub_Mask.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.txtStatic_Sub_Mask.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStatic_Sub_Mask.Location = New System.Drawing.Point(135, 56)
        Me.txtStatic_Sub_Mask.MaxLength = 0
        Me.txtStatic_Sub_Mask.Name = "txtStatic_Sub_Mask"
        Me.txtStatic_Sub_Mask.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStatic_Sub_Mask.Size = New System.Drawing.Size(119, 22)
        Me.txtStatic_Sub_Mask.TabIndex = 6
        '
        'txtStatiAddress
        '
        Me.txtStatiAddress.AcceptsReturn = True
        Me.txtStatiAddress.BackColor = System.Drawing.SystemColors.Window
        Me.txtStatiAddress.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStatiAddress.Enabled = False
        Me.txtStatiAddress.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.txtStatiAddress.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStatiAddress.Location = New System.Drawing.Point(135, 20)
        Me.txtStatiAddress.MaxLength = 0
        Me.txtStatiAddress.Name = "txtStatiAddress"
        Me.txtStatiAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStatiAddress.Size = New System.Drawing.Size(119, 22)
        Me.txtStatiAddress.TabIndex = 5
        '
        'lblGateway
        '
        Me.lblGateway.AutoSize = True
        Me.lblGateway.Enabled = False
        Me.lblGateway.Location = New System.Drawing.Point(18, 94)
        Me.lblGateway.Name = "lblGateway"
        Me.lblGateway.Size = New System.Drawing.Size(113, 12)
        Me.lblGateway.TabIndex = 2
        Me.lblGateway.Text = "Static Default Gateway:"
        '
        'lblStatic_Sub_Mask
        '
        Me.lblStatic_Sub_Mask.AutoSize = True
        Me.lblStatic_Sub_Mask.Enabled = False
        Me.lblStatic_Sub_Mask.Location = New System.Drawing.Point(35, 59)
        Me.lblStatic_Sub_Mask.Name = "lblStatic_Sub_Mask"
        Me.lblStatic_Sub_Mask.Size = New System.Drawing.Size(96, 12)
        Me.lblStatic_Sub_Mask.TabIndex = 1
        Me.lblStatic_Sub_Mask.Text = "Static Subnet Mask:"
        '
        'lblStatiAddress
        '
        Me.lblStatiAddress.AutoSize = True
        Me.lblStatiAddress.Enabled = False
        Me.lblStatiAddress.Location = New System.Drawing.Point(45, 24)
        Me.lblStatiAddress.Name = "lblStatiAddress"
        Me.lblStatiAddress.Size = New System.Drawing.Size(86, 12)
        Me.lblStatiAddress.TabIndex = 0
        Me.lblStatiAddress.Text = "Static IP Address:"
        '
        'gbSerial
        '
        Me.gbSerial.Controls.Add(Me.HandshakeBox)
        Me.gbSerial.Controls.Add(Me.StopBitsBox)
        Me.gbSerial.Controls.Add(Me.ParityBox)
        Me.gbSerial.Controls.Add(Me.DataBitsBox)
        Me.gbSerial.Controls.Add(Me.BaudRateBox)
        Me.gbSerial.Controls.Add(Me.lblHandshake)
        Me.gbSerial.Controls.Add(Me.lblStopBits)
        Me.gbSerial.Controls.Add(Me.lblParity)
        Me.gbSerial.Controls.Add(Me.lblDataBits)
        Me.gbSerial.Controls.Add(Me.lblBaudRate)
        Me.gbSerial.Location = New System.Drawing.Point(17, 22)
        Me.gbSerial.Name = "gbSerial"
        Me.gbSerial.Size = New System.Drawing.Size(275, 186)
        Me.gbSerial.TabIndex = 0
        Me.gbSerial.TabStop = False
        Me.gbSerial.Text = "Serial Port Settings"
        '
        'HandshakeBox
        '
        Me.HandshakeBox.Enabled = False
        Me.HandshakeBox.FormattingEnabled = True
        Me.HandshakeBox.Items.AddRange(New Object() {"Xon / Xoff", "RequestToSend", "None"})
        Me.HandshakeBox.Location = New System.Drawing.Point(148, 151)
        Me.HandshakeBox.Name = "HandshakeBox"
        Me.HandshakeBox.Size = New System.Drawing.Size(111, 20)
        Me.HandshakeBox.TabIndex = 19
        Me.HandshakeBox.Text = "None"
        '
        'StopBitsBox
        '
        Me.StopBitsBox.Enabled = False
        Me.StopBitsBox.FormattingEnabled = True
        Me.StopBitsBox.Items.AddRange(New Object() {"1", "1.5"})
        Me.StopBitsBox.Location = New System.Drawing.Point(148, 118)
        Me.StopBitsBox.Name = "StopBitsBox"
        Me.StopBitsBox.Size = New System.Drawing.Size(110, 20)
        Me.StopBitsBox.TabIndex = 18
        Me.StopBitsBox.Text = "1"
        '
        'ParityBox
        '
        Me.ParityBox.Enabled = False
        Me.ParityBox.FormattingEnabled = True
        Me.ParityBox.Items.AddRange(New Object() {"even", "odd", "None", "Mark", "Space"})
        Me.ParityBox.Location = New System.Drawing.Point(149, 83)
        Me.ParityBox.Name = "ParityBox"
        Me.ParityBox.Size = New System.Drawing.Size(110, 20)
        Me.ParityBox.TabIndex = 17
        Me.ParityBox.Text = "None"
        '
        'DataBitsBox
        '
        Me.DataBitsBox.Enabled = False
        Me.DataBitsBox.FormattingEnabled = True
        Me.DataBitsBox.Items.AddRange(New Object() {"5", "6", "7", "8"})
        Me.DataBitsBox.Location = New System.Drawing.Point(149, 50)
        Me.DataBitsBox.Name = "DataBitsBox"
        Me.DataBitsBox.Size = New System.Drawing.Size(111, 20)
        Me.DataBitsBox.TabIndex = 16
        Me.DataBitsBox.Text = "8"
        '
        'BaudRateBox
        '
        Me.BaudRateBox.Enabled = False
        Me.BaudRateBox.FormattingEnabled = True
        Me.BaudRateBox.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200", "921600"})
        Me.BaudRateBox.Location = New System.Drawing.Point(148, 19)
        Me.BaudRateBox.Name = "BaudRateBox"
        Me.BaudRateBox.Size = New System.Drawing.Size(111, 20)
        Me.BaudRateBox.TabIndex = 15
        Me.BaudRateBox.Text = "9600"
        '
        'lblHandshake
        '
        Me.lblHandshake.AutoSize = True
        Me.lblHandshake.Enabled = False
        Me.lblHandshake.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lblHandshake.Location = New System.Drawing.Point(60, 152)
        Me.lblHandshake.Name = "lblHandshake"
        Me.lblHandshake.Size = New System.Drawing.Size(76, 12)
        Me.lblHandshake.TabIndex = 14
        Me.lblHandshake.Text = "Hand shake(F):"
        '
        'lblStopBits
        '
        Me.lblStopBits.AutoSize = True
        Me.lblStopBits.Enabled = False
        Me.lblStopBits.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lblStopBits.Location = New System.Drawing.Point(72, 118)
        Me.lblStopBits.Name = "lblStopBits"
        Me.lblStopBits.Size = New System.Drawing.Size(64, 12)
        Me.lblStopBits.TabIndex = 13
        Me.lblStopBits.Text = "Stop Bits(&S):"
        '
        'lblParity
        '
        Me.lblParity.AutoSize = True
        Me.lblParity.Enabled = False
        Me.lblParity.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lblParity.Location = New System.Drawing.Point(87, 84)
        Me.lblParity.Name = "lblParity"
        Me.lblParity.Size = New System.Drawing.Size(49, 12)
        Me.lblParity.TabIndex = 12
        Me.lblParity.Text = "Parity(&P):"
        '
        'lblDataBits
        '
        Me.lblDataBits.AutoSize = True
        Me.lblDataBits.Enabled = False
        Me.lblDataBits.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lblDataBits.Location = New System.Drawing.Point(70, 50)
        Me.lblDataBits.Name = "lblDataBits"
        Me.lblDataBits.Size = New System.Drawing.Size(66, 12)
        Me.lblDataBits.TabIndex = 11
        Me.lblDataBits.Text = "Data Bits(&D):"
        '
        'lblBaudRate
        '
        Me.lblBaudRate.AutoSize = True
        Me.lblBaudRate.Enabled = False
        Me.lblBaudRate.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lblBaudRate.Location = New System.Drawing.Point(63, 22)
        Me.lblBaudRate.Name = "lblBaudRate"
        Me.lblBaudRate.Size = New System.Drawing.Size(73, 12)
        Me.lblBaudRate.TabIndex = 10
        Me.lblBaudRate.Text = "Baud Rate(&B):"
        '
        'gbSearch
        '
        Me.gbSearch.Controls.Add(Me.cmdSearch)
        Me.gbSearch.Controls.Add(Me.clst_IPList)
        Me.gbSearch.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbSearch.Location = New System.Drawing.Point(344, 3)
        Me.gbSearch.Name = "gbSearch"
        Me.gbSearch.Size = New System.Drawing.Size(333, 209)
        Me.gbSearch.TabIndex = 23
        Me.gbSearch.TabStop = False
        Me.gbSearch.Text = "Search and Select Device"
        '
        'cmdSearch
        '
        Me.cmdSearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.Location = New System.Drawing.Point(128, 178)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(77, 25)
        Me.cmdSearch.TabIndex = 20
        Me.cmdSearch.Text = "Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'clst_IPList
        '
        Me.clst_IPList.CheckOnClick = True
        Me.clst_IPList.ForeColor = System.Drawing.Color.BlueViolet
        Me.clst_IPList.FormattingEnabled = True
        Me.clst_IPList.Location = New System.Drawing.Point(15, 25)
        Me.clst_IPList.Name = "clst_IPList"
        Me.clst_IPList.Size = New System.Drawing.Size(304, 140)
        Me.clst_IPList.TabIndex = 19
        '
        'Winsock2
        '
        Me.Winsock2.Enabled = True
        Me.Winsock2.Location = New System.Drawing.Point(331, 235)
        Me.Winsock2.Name = "Winsock2"
        Me.Winsock2.OcxState = CType(resources.GetObject("Winsock2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Winsock2.Size = New System.Drawing.Size(28, 28)
        Me.Winsock2.TabIndex = 26
        '
        'Winsock1
        '
        Me.Winsock1.Enabled = True
        Me.Winsock1.Location = New System.Drawing.Point(331, 194)
        Me.Winsock1.Name = "Winsock1"
        Me.Winsock1.OcxState = CType(resources.GetObject("Winsock1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Winsock1.Size = New System.Drawing.Size(28, 28)
        Me.Winsock1.TabIndex = 25
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblShow_ConnectIP)
        Me.GroupBox3.Controls.Add(Me.txtShow_Connect_Status)
        Me.GroupBox3.Controls.Add(Me.cmdTCP_Connect)
        Me.GroupBox3.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(343, 247)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(333, 165)
        Me.GroupBox3.TabIndex = 29
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Connect to Device Status"
        '
        'lblShow_ConnectIP
        '
        Me.lblShow_ConnectIP.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShow_ConnectIP.ForeColor = System.Drawing.Color.Red
        Me.lblShow_ConnectIP.Location = New System.Drawing.Point(46, 40)
        Me.lblShow_ConnectIP.Name = "lblShow_ConnectIP"
        Me.lblShow_ConnectIP.Size = New System.Drawing.Size(241, 24)
        Me.lblShow_ConnectIP.TabIndex = 23
        Me.lblShow_ConnectIP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtShow_Connect_Status
        '
        Me.txtShow_Connect_Status.AcceptsReturn = True
        Me.txtShow_Connect_Status.BackColor = System.Drawing.Color.Yellow
        Me.txtShow_Connect_Status.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtShow_Connect_Status.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShow_Connect_Status.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtShow_Connect_Status.Location = New System.Drawing.Point(46, 79)
        Me.txtShow_Connect_Status.MaxLength = 0
        Me.txtShow_Connect_Status.Name = "txtShow_Connect_Status"
        Me.txtShow_Connect_Status.ReadOnly = True
        Me.txtShow_Connect_Status.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtShow_Connect_Status.Size = New System.Drawing.Size(241, 26)
        Me.txtShow_Connect_Status.TabIndex = 22
        Me.txtShow_Connect_Status.Text = "Stanby"
        Me.txtShow_Connect_Status.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdTCP_Connect
        '
        Me.cmdTCP_Connect.Enabled = False
        Me.cmdTCP_Connect.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTCP_Connect.Location = New System.Drawing.Point(129, 123)
        Me.cmdTCP_Connect.Name = "cmdTCP_Connect"
        Me.cmdTCP_Connect.Size = New System.Drawing.Size(77, 25)
        Me.cmdTCP_Connect.TabIndex = 21
        Me.cmdTCP_Connect.Text = "Connect"
        Me.cmdTCP_Connect.UseVisualStyleBackColor = True
        '
        'cmd_Exit
        '
        Me.cmd_Exit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Exit.Location = New System.Drawing.Point(472, 427)
        Me.cmd_Exit.Name = "cmd_Exit"
        Me.cmd_Exit.Size = New System.Drawing.Size(77, 25)
        Me.cmd_Exit.TabIndex = 31
        Me.cmd_Exit.Text = "Exit"
        Me.cmd_Exit.UseVisualStyleBackColor = True
        '
        'EthernetSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(690, 483)
        Me.Controls.Add(Me.cmd_Exit)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Winsock2)
        Me.Controls.Add(Me.Winsock1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbSearch)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EthernetSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EthernetSettings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbSerial.ResumeLayout(False)
        Me.gbSerial.PerformLayout()
        Me.gbSearch.ResumeLayout(False)
        CType(Me.Winsock2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Winsock1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents txtSubmit_set As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents txtGateway As System.Windows.Forms.TextBox
    Public WithEvents txtStatic_Sub_Mask As System.Windows.Forms.TextBox
    Public WithEvents txtStatiAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblGateway As System.Windows.Forms.Label
    Friend WithEvents lblStatic_Sub_Mask As System.Windows.Forms.Label
    Friend WithEvents lblStatiAddress As System.Windows.Forms.Label
    Friend WithEvents gbSerial As System.Windows.Forms.GroupBox
    Friend WithEvents HandshakeBox As System.Windows.Forms.ComboBox
    Friend WithEvents StopBitsBox As System.Windows.Forms.ComboBox
    Friend WithEvents ParityBox As System.Windows.Forms.ComboBox
    Friend WithEvents DataBitsBox As System.Windows.Forms.ComboBox
    Friend WithEvents BaudRateBox As System.Windows.Forms.ComboBox
    Friend WithEvents lblHandshake As System.Windows.Forms.Label
    Friend WithEvents lblStopBits As System.Windows.Forms.Label
    Friend WithEvents lblParity As System.Windows.Forms.Label
    Friend WithEvents lblDataBits As System.Windows.Forms.Label
    Friend WithEvents lblBaudRate As System.Windows.Forms.Label
    Friend WithEvents gbSearch As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents clst_IPList As System.Windows.Forms.CheckedListBox
    Friend WithEvents Winsock2 As AxMSWinsockLib.AxWinsock
    Friend WithEvents Winsock1 As AxMSWinsockLib.AxWinsock
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDHCP As System.Windows.Forms.Label
    Friend WithEvents cmdTCP_Connect As System.Windows.Forms.Button
    Friend WithEvents cmd_Exit As System.Windows.Forms.Button
    Public WithEvents txtShow_Connect_Status As System.Windows.Forms.TextBox
    Friend WithEvents lblShow_ConnectIP As System.Windows.Forms.Label
    Friend WithEvents DHCP_Server As System.Windows.Forms.ComboBox
End Class
