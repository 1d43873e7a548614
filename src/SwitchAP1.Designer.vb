Partial Class SwitchAP1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SwitchAP1))
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.OutImageGreen = New System.Windows.Forms.ImageList(Me.components)
        Me.OutImageRed = New System.Windows.Forms.ImageList(Me.components)
        Me.InImageGreen = New System.Windows.Forms.ImageList(Me.components)
        Me.InImageRed = New System.Windows.Forms.ImageList(Me.components)
        Me.OutImage = New System.Windows.Forms.ImageList(Me.components)
        Me.INImage = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolB = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.MenuT = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.NewFileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadFileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveFileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.EditSwitchMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SetMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.COMSelectMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.COM1Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.COM2Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.COM3Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.COM4Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.EthernetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.COMSetMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.EthernetSettingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.KBLMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.KBCMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.KeyAsPanelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KeyAs3877ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KeyAs16x16ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KeyAs8804ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.TestText = New System.Windows.Forms.ToolStripTextBox
        Me.OKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolR = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.PowerButton = New System.Windows.Forms.ToolStripButton
        Me.StatusButton = New System.Windows.Forms.ToolStripButton
        Me.AllButton = New System.Windows.Forms.ToolStripButton
        Me.OffButton = New System.Windows.Forms.ToolStripButton
        Me.PREVButton = New System.Windows.Forms.ToolStripButton
        Me.SAVEButton = New System.Windows.Forms.ToolStripButton
        Me.HDBaseT_Button = New System.Windows.Forms.ToolStripButton
        Me.AUXButton = New System.Windows.Forms.ToolStripButton
        Me.ARCButton = New System.Windows.Forms.ToolStripButton
        Me.LRNButton = New System.Windows.Forms.ToolStripButton
        Me.MultiSWButton = New System.Windows.Forms.ToolStripButton
        Me.LockButton = New System.Windows.Forms.ToolStripButton
        Me.ToolRLog = New System.Windows.Forms.ToolStripLabel
        Me.ToolR6 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.KBC = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.i8o8 = New System.Windows.Forms.Button
        Me.i7o8 = New System.Windows.Forms.Button
        Me.i6o8 = New System.Windows.Forms.Button
        Me.i5o8 = New System.Windows.Forms.Button
        Me.i4o8 = New System.Windows.Forms.Button
        Me.i3o8 = New System.Windows.Forms.Button
        Me.i2o8 = New System.Windows.Forms.Button
        Me.i1o8 = New System.Windows.Forms.Button
        Me.i8o7 = New System.Windows.Forms.Button
        Me.i7o7 = New System.Windows.Forms.Button
        Me.i6o7 = New System.Windows.Forms.Button
        Me.i5o7 = New System.Windows.Forms.Button
        Me.i4o7 = New System.Windows.Forms.Button
        Me.i3o7 = New System.Windows.Forms.Button
        Me.i2o7 = New System.Windows.Forms.Button
        Me.i1o7 = New System.Windows.Forms.Button
        Me.i8o6 = New System.Windows.Forms.Button
        Me.i7o6 = New System.Windows.Forms.Button
        Me.i6o6 = New System.Windows.Forms.Button
        Me.i5o6 = New System.Windows.Forms.Button
        Me.i4o6 = New System.Windows.Forms.Button
        Me.i3o6 = New System.Windows.Forms.Button
        Me.i2o6 = New System.Windows.Forms.Button
        Me.i1o6 = New System.Windows.Forms.Button
        Me.i8o5 = New System.Windows.Forms.Button
        Me.i7o5 = New System.Windows.Forms.Button
        Me.i6o5 = New System.Windows.Forms.Button
        Me.i5o5 = New System.Windows.Forms.Button
        Me.i4o5 = New System.Windows.Forms.Button
        Me.i3o5 = New System.Windows.Forms.Button
        Me.i2o5 = New System.Windows.Forms.Button
        Me.i1o5 = New System.Windows.Forms.Button
        Me.i8o4 = New System.Windows.Forms.Button
        Me.i7o4 = New System.Windows.Forms.Button
        Me.i6o4 = New System.Windows.Forms.Button
        Me.i5o4 = New System.Windows.Forms.Button
        Me.i4o4 = New System.Windows.Forms.Button
        Me.i3o4 = New System.Windows.Forms.Button
        Me.i2o4 = New System.Windows.Forms.Button
        Me.i1o4 = New System.Windows.Forms.Button
        Me.i8o3 = New System.Windows.Forms.Button
        Me.i7o3 = New System.Windows.Forms.Button
        Me.i6o3 = New System.Windows.Forms.Button
        Me.i5o3 = New System.Windows.Forms.Button
        Me.i4o3 = New System.Windows.Forms.Button
        Me.i3o3 = New System.Windows.Forms.Button
        Me.i2o3 = New System.Windows.Forms.Button
        Me.i1o3 = New System.Windows.Forms.Button
        Me.i8o2 = New System.Windows.Forms.Button
        Me.i7o2 = New System.Windows.Forms.Button
        Me.i6o2 = New System.Windows.Forms.Button
        Me.i5o2 = New System.Windows.Forms.Button
        Me.i4o2 = New System.Windows.Forms.Button
        Me.i3o2 = New System.Windows.Forms.Button
        Me.i2o2 = New System.Windows.Forms.Button
        Me.i1o2 = New System.Windows.Forms.Button
        Me.i8o1 = New System.Windows.Forms.Button
        Me.i7o1 = New System.Windows.Forms.Button
        Me.i6o1 = New System.Windows.Forms.Button
        Me.i5o1 = New System.Windows.Forms.Button
        Me.i4o1 = New System.Windows.Forms.Button
        Me.i3o1 = New System.Windows.Forms.Button
        Me.i2o1 = New System.Windows.Forms.Button
        Me.i1o1 = New System.Windows.Forms.Button
        Me.KBL = New System.Windows.Forms.TableLayoutPanel
        Me.KBLr = New System.Windows.Forms.GroupBox
        Me.LineOut8 = New System.Windows.Forms.Label
        Me.LineOut7 = New System.Windows.Forms.Label
        Me.LineOut6 = New System.Windows.Forms.Label
        Me.LineOut5 = New System.Windows.Forms.Label
        Me.LineOut4 = New System.Windows.Forms.Label
        Me.LineOut3 = New System.Windows.Forms.Label
        Me.LineOut2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LineOut1 = New System.Windows.Forms.Label
        Me.KBLl = New System.Windows.Forms.GroupBox
        Me.LineIN4 = New System.Windows.Forms.Label
        Me.LineIN2 = New System.Windows.Forms.Label
        Me.LineIN8 = New System.Windows.Forms.Label
        Me.LineIN7 = New System.Windows.Forms.Label
        Me.LineIN6 = New System.Windows.Forms.Label
        Me.LineIN5 = New System.Windows.Forms.Label
        Me.LineIN3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.LineIN1 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox
        Me.tmrSBPD = New System.Windows.Forms.Timer(Me.components)
        Me.WskClient = New AxMSWinsockLib.AxWinsock
        Me.ToolB.SuspendLayout()
        Me.MenuT.SuspendLayout()
        Me.ToolR.SuspendLayout()
        Me.KBC.SuspendLayout()
        Me.KBL.SuspendLayout()
        Me.KBLr.SuspendLayout()
        Me.KBLl.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WskClient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "mtx"
        Me.SaveFileDialog1.Filter = "matrix file(*.mtx)|*.mtx"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'OutImageGreen
        '
        Me.OutImageGreen.ImageStream = CType(resources.GetObject("OutImageGreen.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.OutImageGreen.TransparentColor = System.Drawing.Color.Transparent
        Me.OutImageGreen.Images.SetKeyName(0, "outcm1.JPG")
        Me.OutImageGreen.Images.SetKeyName(1, "outcm2.JPG")
        Me.OutImageGreen.Images.SetKeyName(2, "outcm3.JPG")
        Me.OutImageGreen.Images.SetKeyName(3, "outcm4.JPG")
        Me.OutImageGreen.Images.SetKeyName(4, "outcm5.JPG")
        Me.OutImageGreen.Images.SetKeyName(5, "outcm6.JPG")
        Me.OutImageGreen.Images.SetKeyName(6, "outcm7.JPG")
        Me.OutImageGreen.Images.SetKeyName(7, "outcm8.JPG")
        Me.OutImageGreen.Images.SetKeyName(8, "outc1.JPG")
        Me.OutImageGreen.Images.SetKeyName(9, "outc2.JPG")
        Me.OutImageGreen.Images.SetKeyName(10, "outc3.JPG")
        Me.OutImageGreen.Images.SetKeyName(11, "outc4.JPG")
        Me.OutImageGreen.Images.SetKeyName(12, "outc5.JPG")
        Me.OutImageGreen.Images.SetKeyName(13, "outc6.JPG")
        Me.OutImageGreen.Images.SetKeyName(14, "outc7.JPG")
        Me.OutImageGreen.Images.SetKeyName(15, "outc8.JPG")
        '
        'OutImageRed
        '
        Me.OutImageRed.ImageStream = CType(resources.GetObject("OutImageRed.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.OutImageRed.TransparentColor = System.Drawing.Color.Transparent
        Me.OutImageRed.Images.SetKeyName(0, "outDcm1.jpg")
        Me.OutImageRed.Images.SetKeyName(1, "outDcm2.JPG")
        Me.OutImageRed.Images.SetKeyName(2, "outDcm3.JPG")
        Me.OutImageRed.Images.SetKeyName(3, "outDcm4.JPG")
        Me.OutImageRed.Images.SetKeyName(4, "outDcm5.JPG")
        Me.OutImageRed.Images.SetKeyName(5, "outDcm6.JPG")
        Me.OutImageRed.Images.SetKeyName(6, "outDcm7.JPG")
        Me.OutImageRed.Images.SetKeyName(7, "outDcm8.JPG")
        '
        'InImageGreen
        '
        Me.InImageGreen.ImageStream = CType(resources.GetObject("InImageGreen.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.InImageGreen.TransparentColor = System.Drawing.Color.Transparent
        Me.InImageGreen.Images.SetKeyName(0, "incm1.jpg")
        Me.InImageGreen.Images.SetKeyName(1, "incm2.jpg")
        Me.InImageGreen.Images.SetKeyName(2, "incm3.jpg")
        Me.InImageGreen.Images.SetKeyName(3, "incm4.jpg")
        Me.InImageGreen.Images.SetKeyName(4, "incm5.jpg")
        Me.InImageGreen.Images.SetKeyName(5, "incm6.jpg")
        Me.InImageGreen.Images.SetKeyName(6, "incm7.jpg")
        Me.InImageGreen.Images.SetKeyName(7, "incm8.jpg")
        Me.InImageGreen.Images.SetKeyName(8, "inc1.JPG")
        Me.InImageGreen.Images.SetKeyName(9, "inc2.JPG")
        Me.InImageGreen.Images.SetKeyName(10, "inc3.JPG")
        Me.InImageGreen.Images.SetKeyName(11, "inc4.jpg")
        Me.InImageGreen.Images.SetKeyName(12, "inc5.jpg")
        Me.InImageGreen.Images.SetKeyName(13, "inc6.jpg")
        Me.InImageGreen.Images.SetKeyName(14, "inc7.jpg")
        Me.InImageGreen.Images.SetKeyName(15, "inc8.jpg")
        '
        'InImageRed
        '
        Me.InImageRed.ImageStream = CType(resources.GetObject("InImageRed.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.InImageRed.TransparentColor = System.Drawing.Color.Transparent
        Me.InImageRed.Images.SetKeyName(0, "")
        Me.InImageRed.Images.SetKeyName(1, "")
        Me.InImageRed.Images.SetKeyName(2, "")
        Me.InImageRed.Images.SetKeyName(3, "")
        Me.InImageRed.Images.SetKeyName(4, "")
        Me.InImageRed.Images.SetKeyName(5, "")
        Me.InImageRed.Images.SetKeyName(6, "")
        Me.InImageRed.Images.SetKeyName(7, "")
        '
        'OutImage
        '
        Me.OutImage.ImageStream = CType(resources.GetObject("OutImage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.OutImage.TransparentColor = System.Drawing.Color.Transparent
        Me.OutImage.Images.SetKeyName(0, "out1.JPG")
        Me.OutImage.Images.SetKeyName(1, "out2.JPG")
        Me.OutImage.Images.SetKeyName(2, "out3.JPG")
        Me.OutImage.Images.SetKeyName(3, "out4.JPG")
        Me.OutImage.Images.SetKeyName(4, "out5.JPG")
        Me.OutImage.Images.SetKeyName(5, "out6.JPG")
        Me.OutImage.Images.SetKeyName(6, "out7.JPG")
        Me.OutImage.Images.SetKeyName(7, "out8.JPG")
        Me.OutImage.Images.SetKeyName(8, "outm1.JPG")
        Me.OutImage.Images.SetKeyName(9, "outm2.JPG")
        Me.OutImage.Images.SetKeyName(10, "outm3.JPG")
        Me.OutImage.Images.SetKeyName(11, "outm4.JPG")
        Me.OutImage.Images.SetKeyName(12, "outm5.JPG")
        Me.OutImage.Images.SetKeyName(13, "outm6.JPG")
        Me.OutImage.Images.SetKeyName(14, "outm7.JPG")
        Me.OutImage.Images.SetKeyName(15, "outm8.JPG")
        '
        'INImage
        '
        Me.INImage.ImageStream = CType(resources.GetObject("INImage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.INImage.TransparentColor = System.Drawing.Color.Transparent
        Me.INImage.Images.SetKeyName(0, "in1.jpg")
        Me.INImage.Images.SetKeyName(1, "in2.JPG")
        Me.INImage.Images.SetKeyName(2, "in3.JPG")
        Me.INImage.Images.SetKeyName(3, "in4.JPG")
        Me.INImage.Images.SetKeyName(4, "in5.JPG")
        Me.INImage.Images.SetKeyName(5, "in6.JPG")
        Me.INImage.Images.SetKeyName(6, "in7.JPG")
        Me.INImage.Images.SetKeyName(7, "in8.JPG")
        Me.INImage.Images.SetKeyName(8, "inm1.JPG")
        Me.INImage.Images.SetKeyName(9, "inm2.JPG")
        Me.INImage.Images.SetKeyName(10, "inm3.JPG")
        Me.INImage.Images.SetKeyName(11, "inm4.JPG")
        Me.INImage.Images.SetKeyName(12, "inm5.jpg")
        Me.INImage.Images.SetKeyName(13, "inm6.jpg")
        Me.INImage.Images.SetKeyName(14, "inm7.jpg")
        Me.INImage.Images.SetKeyName(15, "inm8.jpg")
        '
        'ToolB
        '
        Me.ToolB.AutoSize = False
        Me.ToolB.BackColor = System.Drawing.Color.White
        Me.ToolB.BackgroundImage = My.Resources.Resources.RedText
        Me.ToolB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolB.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolB.GripMargin = New System.Windows.Forms.Padding(0)
        Me.ToolB.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolB.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1})
        Me.ToolB.Location = New System.Drawing.Point(0, 563)
        Me.ToolB.Name = "ToolB"
        Me.ToolB.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolB.Size = New System.Drawing.Size(485, 34)
        Me.ToolB.Stretch = True
        Me.ToolB.TabIndex = 1
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(0, 31)
        Me.ToolStripLabel1.Text = "ToolStripLabel1"
        '
        'SerialPort1
        '
        Me.SerialPort1.ReadTimeout = 900
        Me.SerialPort1.WriteTimeout = 3000
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "mtx"
        Me.OpenFileDialog1.Filter = "matrix file(*.mtx)|*.mtx"
        '
        'MenuT
        '
        Me.MenuT.BackColor = System.Drawing.Color.Transparent
        Me.MenuT.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.SetMenu, Me.AboutMenu, Me.TestText, Me.OKToolStripMenuItem})
        Me.MenuT.Location = New System.Drawing.Point(0, 0)
        Me.MenuT.Name = "MenuT"
        Me.MenuT.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuT.Size = New System.Drawing.Size(485, 24)
        Me.MenuT.TabIndex = 4
        Me.MenuT.Text = "MenuStrip2"
        '
        'FileMenu
        '
        Me.FileMenu.BackColor = System.Drawing.Color.Transparent
        Me.FileMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewFileMenu, Me.LoadFileMenu, Me.SaveFileMenu, Me.PrintMenu, Me.ExitMenu})
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Padding = New System.Windows.Forms.Padding(0)
        Me.FileMenu.Size = New System.Drawing.Size(26, 20)
        Me.FileMenu.Text = "&File"
        '
        'NewFileMenu
        '
        Me.NewFileMenu.Name = "NewFileMenu"
        Me.NewFileMenu.Size = New System.Drawing.Size(114, 22)
        Me.NewFileMenu.Text = "&New File"
        '
        'LoadFileMenu
        '
        Me.LoadFileMenu.Name = "LoadFileMenu"
        Me.LoadFileMenu.Size = New System.Drawing.Size(114, 22)
        Me.LoadFileMenu.Text = "&Load File"
        '
        'SaveFileMenu
        '
        Me.SaveFileMenu.Name = "SaveFileMenu"
        Me.SaveFileMenu.Size = New System.Drawing.Size(114, 22)
        Me.SaveFileMenu.Text = "&Save File"
        '
        'PrintMenu
        '
        Me.PrintMenu.Name = "PrintMenu"
        Me.PrintMenu.Size = New System.Drawing.Size(114, 22)
        Me.PrintMenu.Text = "&Print"
        '
        'ExitMenu
        '
        Me.ExitMenu.Name = "ExitMenu"
        Me.ExitMenu.Size = New System.Drawing.Size(114, 22)
        Me.ExitMenu.Text = "E&xit"
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditSwitchMenu})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Padding = New System.Windows.Forms.Padding(0)
        Me.EditMenu.Size = New System.Drawing.Size(28, 20)
        Me.EditMenu.Text = "&Edit"
        '
        'EditSwitchMenu
        '
        Me.EditSwitchMenu.Name = "EditSwitchMenu"
        Me.EditSwitchMenu.Size = New System.Drawing.Size(123, 22)
        Me.EditSwitchMenu.Text = "Edit Switch"
        '
        'SetMenu
        '
        Me.SetMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.COMSelectMenu, Me.COMSetMenu, Me.EthernetSettingToolStripMenuItem, Me.ToolStripSeparator1, Me.KBLMenu, Me.KBCMenu, Me.KeyAsPanelToolStripMenuItem, Me.KeyAs3877ToolStripMenuItem, Me.KeyAs16x16ToolStripMenuItem, Me.KeyAs8804ToolStripMenuItem})
        Me.SetMenu.Name = "SetMenu"
        Me.SetMenu.Padding = New System.Windows.Forms.Padding(0)
        Me.SetMenu.Size = New System.Drawing.Size(41, 20)
        Me.SetMenu.Text = "&Setting"
        '
        'COMSelectMenu
        '
        Me.COMSelectMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.COM1Menu, Me.COM2Menu, Me.COM3Menu, Me.COM4Menu, Me.EthernetToolStripMenuItem})
        Me.COMSelectMenu.Name = "COMSelectMenu"
        Me.COMSelectMenu.Size = New System.Drawing.Size(154, 22)
        Me.COMSelectMenu.Text = "&COM Port Select"
        '
        'COM1Menu
        '
        Me.COM1Menu.Image = CType(resources.GetObject("COM1Menu.Image"), System.Drawing.Image)
        Me.COM1Menu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.COM1Menu.Name = "COM1Menu"
        Me.COM1Menu.Size = New System.Drawing.Size(172, 22)
        Me.COM1Menu.Text = "COM1"
        '
        'COM2Menu
        '
        Me.COM2Menu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.COM2Menu.Image = CType(resources.GetObject("COM2Menu.Image"), System.Drawing.Image)
        Me.COM2Menu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.COM2Menu.Name = "COM2Menu"
        Me.COM2Menu.Size = New System.Drawing.Size(172, 22)
        Me.COM2Menu.Text = "COM2"
        '
        'COM3Menu
        '
        Me.COM3Menu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.COM3Menu.Image = CType(resources.GetObject("COM3Menu.Image"), System.Drawing.Image)
        Me.COM3Menu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.COM3Menu.Name = "COM3Menu"
        Me.COM3Menu.Size = New System.Drawing.Size(172, 22)
        Me.COM3Menu.Text = "COM3"
        '
        'COM4Menu
        '
        Me.COM4Menu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.COM4Menu.Image = CType(resources.GetObject("COM4Menu.Image"), System.Drawing.Image)
        Me.COM4Menu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.COM4Menu.Name = "COM4Menu"
        Me.COM4Menu.Size = New System.Drawing.Size(172, 22)
        Me.COM4Menu.Text = "COM4"
        '
        'EthernetToolStripMenuItem
        '
        Me.EthernetToolStripMenuItem.Image = CType(resources.GetObject("EthernetToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EthernetToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EthernetToolStripMenuItem.Name = "EthernetToolStripMenuItem"
        Me.EthernetToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.EthernetToolStripMenuItem.Text = "Ethernet to COM port"
        '
        'COMSetMenu
        '
        Me.COMSetMenu.Name = "COMSetMenu"
        Me.COMSetMenu.Size = New System.Drawing.Size(154, 22)
        Me.COMSetMenu.Text = "COM Port Setting"
        '
        'EthernetSettingToolStripMenuItem
        '
        Me.EthernetSettingToolStripMenuItem.Name = "EthernetSettingToolStripMenuItem"
        Me.EthernetSettingToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.EthernetSettingToolStripMenuItem.Text = "Ethernet Setting"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(151, 6)
        '
        'KBLMenu
        '
        Me.KBLMenu.Image = CType(resources.GetObject("KBLMenu.Image"), System.Drawing.Image)
        Me.KBLMenu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.KBLMenu.Name = "KBLMenu"
        Me.KBLMenu.Size = New System.Drawing.Size(154, 22)
        Me.KBLMenu.Text = "Key as Line"
        '
        'KBCMenu
        '
        Me.KBCMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.KBCMenu.Image = CType(resources.GetObject("KBCMenu.Image"), System.Drawing.Image)
        Me.KBCMenu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.KBCMenu.Name = "KBCMenu"
        Me.KBCMenu.Size = New System.Drawing.Size(154, 22)
        Me.KBCMenu.Text = "Key as Crosspoint"
        '
        'KeyAsPanelToolStripMenuItem
        '
        Me.KeyAsPanelToolStripMenuItem.Name = "KeyAsPanelToolStripMenuItem"
        Me.KeyAsPanelToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.KeyAsPanelToolStripMenuItem.Text = "Key as SBPanel"
        '
        'KeyAs3877ToolStripMenuItem
        '
        Me.KeyAs3877ToolStripMenuItem.Name = "KeyAs3877ToolStripMenuItem"
        Me.KeyAs3877ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.KeyAs3877ToolStripMenuItem.Text = "Key as SB3877"
        '
        'KeyAs16x16ToolStripMenuItem
        '
        Me.KeyAs16x16ToolStripMenuItem.Name = "KeyAs16x16ToolStripMenuItem"
        Me.KeyAs16x16ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.KeyAs16x16ToolStripMenuItem.Text = "Key as 16x16"
        '
        'KeyAs8804ToolStripMenuItem
        '
        Me.KeyAs8804ToolStripMenuItem.Name = "KeyAs8804ToolStripMenuItem"
        Me.KeyAs8804ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.KeyAs8804ToolStripMenuItem.Text = "Key as 8807"
        '
        'AboutMenu
        '
        Me.AboutMenu.Name = "AboutMenu"
        Me.AboutMenu.Padding = New System.Windows.Forms.Padding(0)
        Me.AboutMenu.Size = New System.Drawing.Size(38, 20)
        Me.AboutMenu.Text = "About"
        '
        'TestText
        '
        Me.TestText.Name = "TestText"
        Me.TestText.Size = New System.Drawing.Size(100, 22)
        Me.TestText.Visible = False
        '
        'OKToolStripMenuItem
        '
        Me.OKToolStripMenuItem.Name = "OKToolStripMenuItem"
        Me.OKToolStripMenuItem.Size = New System.Drawing.Size(33, 20)
        Me.OKToolStripMenuItem.Text = "OK"
        Me.OKToolStripMenuItem.Visible = False
        '
        'ToolR
        '
        Me.ToolR.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolR.Dock = System.Windows.Forms.DockStyle.Right
        Me.ToolR.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolR.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.PowerButton, Me.StatusButton, Me.AllButton, Me.OffButton, Me.PREVButton, Me.SAVEButton, Me.HDBaseT_Button, Me.AUXButton, Me.ARCButton, Me.LRNButton, Me.MultiSWButton, Me.LockButton, Me.ToolRLog, Me.ToolR6, Me.ToolStripLabel3})
        Me.ToolR.Location = New System.Drawing.Point(383, 24)
        Me.ToolR.Name = "ToolR"
        Me.ToolR.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolR.Size = New System.Drawing.Size(102, 539)
        Me.ToolR.TabIndex = 5
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.ActiveLinkColor = System.Drawing.Color.Transparent
        Me.ToolStripLabel2.AutoSize = False
        Me.ToolStripLabel2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripLabel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripLabel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripLabel2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.RightToLeftAutoMirrorImage = True
        Me.ToolStripLabel2.Size = New System.Drawing.Size(100, 10)
        Me.ToolStripLabel2.Text = "ToolStripLabel1"
        '
        'PowerButton
        '
        Me.PowerButton.AutoSize = False
        Me.PowerButton.BackColor = System.Drawing.Color.Transparent
        Me.PowerButton.BackgroundImage = My.Resources.Resources.POWER_NORMAL
        Me.PowerButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PowerButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PowerButton.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.PowerButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PowerButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PowerButton.Name = "PowerButton"
        Me.PowerButton.Size = New System.Drawing.Size(100, 36)
        '
        'StatusButton
        '
        Me.StatusButton.AutoSize = False
        Me.StatusButton.BackColor = System.Drawing.Color.Transparent
        Me.StatusButton.BackgroundImage = My.Resources.Resources.STATUS
        Me.StatusButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.StatusButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.StatusButton.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.StatusButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.StatusButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StatusButton.Name = "StatusButton"
        Me.StatusButton.Size = New System.Drawing.Size(100, 36)
        '
        'AllButton
        '
        Me.AllButton.AutoSize = False
        Me.AllButton.BackColor = System.Drawing.Color.Transparent
        Me.AllButton.BackgroundImage = My.Resources.Resources.ALL1
        Me.AllButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.AllButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AllButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AllButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AllButton.Name = "AllButton"
        Me.AllButton.Size = New System.Drawing.Size(100, 36)
        '
        'OffButton
        '
        Me.OffButton.AutoSize = False
        Me.OffButton.BackColor = System.Drawing.Color.Transparent
        Me.OffButton.BackgroundImage = My.Resources.Resources.OFF1
        Me.OffButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OffButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OffButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OffButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OffButton.Name = "OffButton"
        Me.OffButton.Size = New System.Drawing.Size(100, 36)
        '
        'PREVButton
        '
        Me.PREVButton.AutoSize = False
        Me.PREVButton.BackColor = System.Drawing.Color.Transparent
        Me.PREVButton.BackgroundImage = My.Resources.Resources.PREV1
        Me.PREVButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PREVButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PREVButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PREVButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PREVButton.Name = "PREVButton"
        Me.PREVButton.Size = New System.Drawing.Size(100, 36)
        '
        'SAVEButton
        '
        Me.SAVEButton.AutoSize = False
        Me.SAVEButton.BackColor = System.Drawing.Color.Transparent
        Me.SAVEButton.BackgroundImage = My.Resources.Resources.SAVE1
        Me.SAVEButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SAVEButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SAVEButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SAVEButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SAVEButton.Name = "SAVEButton"
        Me.SAVEButton.Size = New System.Drawing.Size(100, 36)
        '
        'HDBaseT_Button
        '
        Me.HDBaseT_Button.AutoSize = False
        Me.HDBaseT_Button.BackColor = System.Drawing.Color.Transparent
        Me.HDBaseT_Button.BackgroundImage = My.Resources.Resources.HDBASET
        Me.HDBaseT_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.HDBaseT_Button.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HDBaseT_Button.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HDBaseT_Button.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HDBaseT_Button.Name = "HDBaseT_Button"
        Me.HDBaseT_Button.Size = New System.Drawing.Size(100, 36)
        '
        'AUXButton
        '
        Me.AUXButton.AutoSize = False
        Me.AUXButton.BackColor = System.Drawing.Color.Transparent
        Me.AUXButton.BackgroundImage = My.Resources.Resources.AUX_OFF
        Me.AUXButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.AUXButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AUXButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AUXButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AUXButton.Name = "AUXButton"
        Me.AUXButton.Size = New System.Drawing.Size(100, 36)
        '
        'ARCButton
        '
        Me.ARCButton.AutoSize = False
        Me.ARCButton.BackColor = System.Drawing.Color.Transparent
        Me.ARCButton.BackgroundImage = My.Resources.Resources.ARC_OFF
        Me.ARCButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ARCButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ARCButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ARCButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ARCButton.Name = "ARCButton"
        Me.ARCButton.Size = New System.Drawing.Size(100, 36)
        '
        'LRNButton
        '
        Me.LRNButton.AutoSize = False
        Me.LRNButton.BackColor = System.Drawing.Color.Transparent
        Me.LRNButton.BackgroundImage = My.Resources.Resources.LRN_OFF
        Me.LRNButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.LRNButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LRNButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.LRNButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LRNButton.Name = "LRNButton"
        Me.LRNButton.Size = New System.Drawing.Size(100, 36)
        '
        'MultiSWButton
        '
        Me.MultiSWButton.AutoSize = False
        Me.MultiSWButton.BackColor = System.Drawing.Color.Transparent
        Me.MultiSWButton.BackgroundImage = My.Resources.Resources.PLAY1
        Me.MultiSWButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.MultiSWButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MultiSWButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MultiSWButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MultiSWButton.Name = "MultiSWButton"
        Me.MultiSWButton.Size = New System.Drawing.Size(100, 36)
        '
        'LockButton
        '
        Me.LockButton.AutoSize = False
        Me.LockButton.BackColor = System.Drawing.Color.Transparent
        Me.LockButton.BackgroundImage = My.Resources.Resources.LOCK1
        Me.LockButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.LockButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LockButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.LockButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LockButton.Name = "LockButton"
        Me.LockButton.Size = New System.Drawing.Size(100, 36)
        '
        'ToolRLog
        '
        Me.ToolRLog.ActiveLinkColor = System.Drawing.Color.Transparent
        Me.ToolRLog.AutoSize = False
        Me.ToolRLog.BackColor = System.Drawing.Color.Transparent
        Me.ToolRLog.BackgroundImage = My.Resources.Resources.SYNELIN_LOGO
        Me.ToolRLog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolRLog.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolRLog.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolRLog.Name = "ToolRLog"
        Me.ToolRLog.RightToLeftAutoMirrorImage = True
        Me.ToolRLog.Size = New System.Drawing.Size(100, 30)
        Me.ToolRLog.Text = "ToolStripLabel1"
        '
        'ToolR6
        '
        Me.ToolR6.ActiveLinkColor = System.Drawing.Color.Transparent
        Me.ToolR6.AutoSize = False
        Me.ToolR6.BackColor = System.Drawing.Color.Transparent
        Me.ToolR6.Name = "ToolR6"
        Me.ToolR6.Size = New System.Drawing.Size(101, 30)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(0, 0)
        Me.ToolStripLabel3.Visible = False
        '
        'KBC
        '
        Me.KBC.BackColor = System.Drawing.Color.White
        Me.KBC.BackgroundImage = My.Resources.Resources.z322
        Me.KBC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.KBC.Controls.Add(Me.Label4)
        Me.KBC.Controls.Add(Me.i8o8)
        Me.KBC.Controls.Add(Me.i7o8)
        Me.KBC.Controls.Add(Me.i6o8)
        Me.KBC.Controls.Add(Me.i5o8)
        Me.KBC.Controls.Add(Me.i4o8)
        Me.KBC.Controls.Add(Me.i3o8)
        Me.KBC.Controls.Add(Me.i2o8)
        Me.KBC.Controls.Add(Me.i1o8)
        Me.KBC.Controls.Add(Me.i8o7)
        Me.KBC.Controls.Add(Me.i7o7)
        Me.KBC.Controls.Add(Me.i6o7)
        Me.KBC.Controls.Add(Me.i5o7)
        Me.KBC.Controls.Add(Me.i4o7)
        Me.KBC.Controls.Add(Me.i3o7)
        Me.KBC.Controls.Add(Me.i2o7)
        Me.KBC.Controls.Add(Me.i1o7)
        Me.KBC.Controls.Add(Me.i8o6)
        Me.KBC.Controls.Add(Me.i7o6)
        Me.KBC.Controls.Add(Me.i6o6)
        Me.KBC.Controls.Add(Me.i5o6)
        Me.KBC.Controls.Add(Me.i4o6)
        Me.KBC.Controls.Add(Me.i3o6)
        Me.KBC.Controls.Add(Me.i2o6)
        Me.KBC.Controls.Add(Me.i1o6)
        Me.KBC.Controls.Add(Me.i8o5)
        Me.KBC.Controls.Add(Me.i7o5)
        Me.KBC.Controls.Add(Me.i6o5)
        Me.KBC.Controls.Add(Me.i5o5)
        Me.KBC.Controls.Add(Me.i4o5)
        Me.KBC.Controls.Add(Me.i3o5)
        Me.KBC.Controls.Add(Me.i2o5)
        Me.KBC.Controls.Add(Me.i1o5)
        Me.KBC.Controls.Add(Me.i8o4)
        Me.KBC.Controls.Add(Me.i7o4)
        Me.KBC.Controls.Add(Me.i6o4)
        Me.KBC.Controls.Add(Me.i5o4)
        Me.KBC.Controls.Add(Me.i4o4)
        Me.KBC.Controls.Add(Me.i3o4)
        Me.KBC.Controls.Add(Me.i2o4)
        Me.KBC.Controls.Add(Me.i1o4)
        Me.KBC.Controls.Add(Me.i8o3)
        Me.KBC.Controls.Add(Me.i7o3)
        Me.KBC.Controls.Add(Me.i6o3)
        Me.KBC.Controls.Add(Me.i5o3)
        Me.KBC.Controls.Add(Me.i4o3)
        Me.KBC.Controls.Add(Me.i3o3)
        Me.KBC.Controls.Add(Me.i2o3)
        Me.KBC.Controls.Add(Me.i1o3)
        Me.KBC.Controls.Add(Me.i8o2)
        Me.KBC.Controls.Add(Me.i7o2)
        Me.KBC.Controls.Add(Me.i6o2)
        Me.KBC.Controls.Add(Me.i5o2)
        Me.KBC.Controls.Add(Me.i4o2)
        Me.KBC.Controls.Add(Me.i3o2)
        Me.KBC.Controls.Add(Me.i2o2)
        Me.KBC.Controls.Add(Me.i1o2)
        Me.KBC.Controls.Add(Me.i8o1)
        Me.KBC.Controls.Add(Me.i7o1)
        Me.KBC.Controls.Add(Me.i6o1)
        Me.KBC.Controls.Add(Me.i5o1)
        Me.KBC.Controls.Add(Me.i4o1)
        Me.KBC.Controls.Add(Me.i3o1)
        Me.KBC.Controls.Add(Me.i2o1)
        Me.KBC.Controls.Add(Me.i1o1)
        Me.KBC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KBC.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Document)
        Me.KBC.Location = New System.Drawing.Point(0, 24)
        Me.KBC.Margin = New System.Windows.Forms.Padding(0)
        Me.KBC.Name = "KBC"
        Me.KBC.Padding = New System.Windows.Forms.Padding(0)
        Me.KBC.Size = New System.Drawing.Size(383, 539)
        Me.KBC.TabIndex = 6
        Me.KBC.TabStop = False
        Me.KBC.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(27, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(316, 95)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "123"
        Me.Label4.Visible = False
        '
        'i8o8
        '
        Me.i8o8.BackColor = System.Drawing.Color.Silver
        Me.i8o8.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i8o8.Image = My.Resources.Resources.z324
        Me.i8o8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i8o8.Location = New System.Drawing.Point(320, 338)
        Me.i8o8.Name = "i8o8"
        Me.i8o8.Size = New System.Drawing.Size(25, 25)
        Me.i8o8.TabIndex = 79
        Me.i8o8.UseVisualStyleBackColor = False
        '
        'i7o8
        '
        Me.i7o8.BackColor = System.Drawing.Color.Silver
        Me.i7o8.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i7o8.Image = My.Resources.Resources.z324
        Me.i7o8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i7o8.Location = New System.Drawing.Point(320, 302)
        Me.i7o8.Name = "i7o8"
        Me.i7o8.Size = New System.Drawing.Size(25, 25)
        Me.i7o8.TabIndex = 78
        Me.i7o8.UseVisualStyleBackColor = False
        '
        'i6o8
        '
        Me.i6o8.BackColor = System.Drawing.Color.Silver
        Me.i6o8.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i6o8.Image = My.Resources.Resources.z324
        Me.i6o8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i6o8.Location = New System.Drawing.Point(320, 266)
        Me.i6o8.Name = "i6o8"
        Me.i6o8.Size = New System.Drawing.Size(25, 25)
        Me.i6o8.TabIndex = 77
        Me.i6o8.UseVisualStyleBackColor = False
        '
        'i5o8
        '
        Me.i5o8.BackColor = System.Drawing.Color.Silver
        Me.i5o8.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i5o8.Image = My.Resources.Resources.z324
        Me.i5o8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i5o8.Location = New System.Drawing.Point(320, 231)
        Me.i5o8.Name = "i5o8"
        Me.i5o8.Size = New System.Drawing.Size(25, 25)
        Me.i5o8.TabIndex = 76
        Me.i5o8.UseVisualStyleBackColor = False
        '
        'i4o8
        '
        Me.i4o8.BackColor = System.Drawing.Color.Silver
        Me.i4o8.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i4o8.Image = My.Resources.Resources.z324
        Me.i4o8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i4o8.Location = New System.Drawing.Point(320, 195)
        Me.i4o8.Name = "i4o8"
        Me.i4o8.Size = New System.Drawing.Size(25, 25)
        Me.i4o8.TabIndex = 75
        Me.i4o8.UseVisualStyleBackColor = False
        '
        'i3o8
        '
        Me.i3o8.BackColor = System.Drawing.Color.Silver
        Me.i3o8.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i3o8.Image = My.Resources.Resources.z324
        Me.i3o8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i3o8.Location = New System.Drawing.Point(320, 158)
        Me.i3o8.Name = "i3o8"
        Me.i3o8.Size = New System.Drawing.Size(25, 25)
        Me.i3o8.TabIndex = 74
        Me.i3o8.UseVisualStyleBackColor = False
        '
        'i2o8
        '
        Me.i2o8.BackColor = System.Drawing.Color.Silver
        Me.i2o8.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i2o8.Image = My.Resources.Resources.z324
        Me.i2o8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i2o8.Location = New System.Drawing.Point(320, 124)
        Me.i2o8.Name = "i2o8"
        Me.i2o8.Size = New System.Drawing.Size(25, 25)
        Me.i2o8.TabIndex = 73
        Me.i2o8.UseVisualStyleBackColor = False
        '
        'i1o8
        '
        Me.i1o8.BackColor = System.Drawing.Color.Silver
        Me.i1o8.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i1o8.Image = My.Resources.Resources.z324
        Me.i1o8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i1o8.Location = New System.Drawing.Point(320, 88)
        Me.i1o8.Name = "i1o8"
        Me.i1o8.Size = New System.Drawing.Size(25, 25)
        Me.i1o8.TabIndex = 72
        Me.i1o8.UseVisualStyleBackColor = False
        '
        'i8o7
        '
        Me.i8o7.BackColor = System.Drawing.Color.Silver
        Me.i8o7.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i8o7.Image = My.Resources.Resources.z324
        Me.i8o7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i8o7.Location = New System.Drawing.Point(283, 337)
        Me.i8o7.Name = "i8o7"
        Me.i8o7.Size = New System.Drawing.Size(25, 25)
        Me.i8o7.TabIndex = 71
        Me.i8o7.UseVisualStyleBackColor = False
        '
        'i7o7
        '
        Me.i7o7.BackColor = System.Drawing.Color.Silver
        Me.i7o7.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i7o7.Image = My.Resources.Resources.z324
        Me.i7o7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i7o7.Location = New System.Drawing.Point(283, 302)
        Me.i7o7.Name = "i7o7"
        Me.i7o7.Size = New System.Drawing.Size(25, 25)
        Me.i7o7.TabIndex = 70
        Me.i7o7.UseVisualStyleBackColor = False
        '
        'i6o7
        '
        Me.i6o7.BackColor = System.Drawing.Color.Silver
        Me.i6o7.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i6o7.Image = My.Resources.Resources.z324
        Me.i6o7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i6o7.Location = New System.Drawing.Point(283, 266)
        Me.i6o7.Name = "i6o7"
        Me.i6o7.Size = New System.Drawing.Size(25, 25)
        Me.i6o7.TabIndex = 69
        Me.i6o7.UseVisualStyleBackColor = False
        '
        'i5o7
        '
        Me.i5o7.BackColor = System.Drawing.Color.Silver
        Me.i5o7.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i5o7.Image = My.Resources.Resources.z324
        Me.i5o7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i5o7.Location = New System.Drawing.Point(283, 231)
        Me.i5o7.Name = "i5o7"
        Me.i5o7.Size = New System.Drawing.Size(25, 25)
        Me.i5o7.TabIndex = 68
        Me.i5o7.UseVisualStyleBackColor = False
        '
        'i4o7
        '
        Me.i4o7.BackColor = System.Drawing.Color.Silver
        Me.i4o7.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i4o7.Image = My.Resources.Resources.z324
        Me.i4o7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i4o7.Location = New System.Drawing.Point(283, 195)
        Me.i4o7.Name = "i4o7"
        Me.i4o7.Size = New System.Drawing.Size(25, 25)
        Me.i4o7.TabIndex = 67
        Me.i4o7.UseVisualStyleBackColor = False
        '
        'i3o7
        '
        Me.i3o7.BackColor = System.Drawing.Color.Silver
        Me.i3o7.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i3o7.Image = My.Resources.Resources.z324
        Me.i3o7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i3o7.Location = New System.Drawing.Point(283, 158)
        Me.i3o7.Name = "i3o7"
        Me.i3o7.Size = New System.Drawing.Size(25, 25)
        Me.i3o7.TabIndex = 66
        Me.i3o7.UseVisualStyleBackColor = False
        '
        'i2o7
        '
        Me.i2o7.BackColor = System.Drawing.Color.Silver
        Me.i2o7.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i2o7.Image = My.Resources.Resources.z324
        Me.i2o7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i2o7.Location = New System.Drawing.Point(283, 124)
        Me.i2o7.Name = "i2o7"
        Me.i2o7.Size = New System.Drawing.Size(25, 25)
        Me.i2o7.TabIndex = 65
        Me.i2o7.UseVisualStyleBackColor = False
        '
        'i1o7
        '
        Me.i1o7.BackColor = System.Drawing.Color.Silver
        Me.i1o7.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i1o7.Image = My.Resources.Resources.z324
        Me.i1o7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i1o7.Location = New System.Drawing.Point(283, 88)
        Me.i1o7.Name = "i1o7"
        Me.i1o7.Size = New System.Drawing.Size(25, 25)
        Me.i1o7.TabIndex = 64
        Me.i1o7.UseVisualStyleBackColor = False
        '
        'i8o6
        '
        Me.i8o6.BackColor = System.Drawing.Color.Silver
        Me.i8o6.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i8o6.Image = My.Resources.Resources.z324
        Me.i8o6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i8o6.Location = New System.Drawing.Point(250, 337)
        Me.i8o6.Name = "i8o6"
        Me.i8o6.Size = New System.Drawing.Size(25, 25)
        Me.i8o6.TabIndex = 63
        Me.i8o6.UseVisualStyleBackColor = False
        '
        'i7o6
        '
        Me.i7o6.BackColor = System.Drawing.Color.Silver
        Me.i7o6.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i7o6.Image = My.Resources.Resources.z324
        Me.i7o6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i7o6.Location = New System.Drawing.Point(250, 302)
        Me.i7o6.Name = "i7o6"
        Me.i7o6.Size = New System.Drawing.Size(25, 25)
        Me.i7o6.TabIndex = 62
        Me.i7o6.UseVisualStyleBackColor = False
        '
        'i6o6
        '
        Me.i6o6.BackColor = System.Drawing.Color.Silver
        Me.i6o6.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i6o6.Image = My.Resources.Resources.z324
        Me.i6o6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i6o6.Location = New System.Drawing.Point(250, 266)
        Me.i6o6.Name = "i6o6"
        Me.i6o6.Size = New System.Drawing.Size(25, 25)
        Me.i6o6.TabIndex = 61
        Me.i6o6.UseVisualStyleBackColor = False
        '
        'i5o6
        '
        Me.i5o6.BackColor = System.Drawing.Color.Silver
        Me.i5o6.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i5o6.Image = My.Resources.Resources.z324
        Me.i5o6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i5o6.Location = New System.Drawing.Point(250, 231)
        Me.i5o6.Name = "i5o6"
        Me.i5o6.Size = New System.Drawing.Size(25, 25)
        Me.i5o6.TabIndex = 60
        Me.i5o6.UseVisualStyleBackColor = False
        '
        'i4o6
        '
        Me.i4o6.BackColor = System.Drawing.Color.Silver
        Me.i4o6.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i4o6.Image = My.Resources.Resources.z324
        Me.i4o6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i4o6.Location = New System.Drawing.Point(250, 195)
        Me.i4o6.Name = "i4o6"
        Me.i4o6.Size = New System.Drawing.Size(25, 25)
        Me.i4o6.TabIndex = 59
        Me.i4o6.UseVisualStyleBackColor = False
        '
        'i3o6
        '
        Me.i3o6.BackColor = System.Drawing.Color.Silver
        Me.i3o6.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i3o6.Image = My.Resources.Resources.z324
        Me.i3o6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i3o6.Location = New System.Drawing.Point(250, 158)
        Me.i3o6.Name = "i3o6"
        Me.i3o6.Size = New System.Drawing.Size(25, 25)
        Me.i3o6.TabIndex = 58
        Me.i3o6.UseVisualStyleBackColor = False
        '
        'i2o6
        '
        Me.i2o6.BackColor = System.Drawing.Color.Silver
        Me.i2o6.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i2o6.Image = My.Resources.Resources.z324
        Me.i2o6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i2o6.Location = New System.Drawing.Point(250, 124)
        Me.i2o6.Name = "i2o6"
        Me.i2o6.Size = New System.Drawing.Size(25, 25)
        Me.i2o6.TabIndex = 57
        Me.i2o6.UseVisualStyleBackColor = False
        '
        'i1o6
        '
        Me.i1o6.BackColor = System.Drawing.Color.Silver
        Me.i1o6.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i1o6.Image = My.Resources.Resources.z324
        Me.i1o6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i1o6.Location = New System.Drawing.Point(250, 88)
        Me.i1o6.Name = "i1o6"
        Me.i1o6.Size = New System.Drawing.Size(25, 25)
        Me.i1o6.TabIndex = 56
        Me.i1o6.UseVisualStyleBackColor = False
        '
        'i8o5
        '
        Me.i8o5.BackColor = System.Drawing.Color.Silver
        Me.i8o5.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i8o5.Image = My.Resources.Resources.z324
        Me.i8o5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i8o5.Location = New System.Drawing.Point(214, 338)
        Me.i8o5.Name = "i8o5"
        Me.i8o5.Size = New System.Drawing.Size(25, 25)
        Me.i8o5.TabIndex = 55
        Me.i8o5.UseVisualStyleBackColor = False
        '
        'i7o5
        '
        Me.i7o5.BackColor = System.Drawing.Color.Silver
        Me.i7o5.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i7o5.Image = My.Resources.Resources.z324
        Me.i7o5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i7o5.Location = New System.Drawing.Point(214, 302)
        Me.i7o5.Name = "i7o5"
        Me.i7o5.Size = New System.Drawing.Size(25, 25)
        Me.i7o5.TabIndex = 54
        Me.i7o5.UseVisualStyleBackColor = False
        '
        'i6o5
        '
        Me.i6o5.BackColor = System.Drawing.Color.Silver
        Me.i6o5.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i6o5.Image = My.Resources.Resources.z324
        Me.i6o5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i6o5.Location = New System.Drawing.Point(214, 266)
        Me.i6o5.Name = "i6o5"
        Me.i6o5.Size = New System.Drawing.Size(25, 25)
        Me.i6o5.TabIndex = 53
        Me.i6o5.UseVisualStyleBackColor = False
        '
        'i5o5
        '
        Me.i5o5.BackColor = System.Drawing.Color.Silver
        Me.i5o5.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i5o5.Image = My.Resources.Resources.z324
        Me.i5o5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i5o5.Location = New System.Drawing.Point(214, 231)
        Me.i5o5.Name = "i5o5"
        Me.i5o5.Size = New System.Drawing.Size(25, 25)
        Me.i5o5.TabIndex = 52
        Me.i5o5.UseVisualStyleBackColor = False
        '
        'i4o5
        '
        Me.i4o5.BackColor = System.Drawing.Color.Silver
        Me.i4o5.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i4o5.Image = My.Resources.Resources.z324
        Me.i4o5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i4o5.Location = New System.Drawing.Point(214, 195)
        Me.i4o5.Name = "i4o5"
        Me.i4o5.Size = New System.Drawing.Size(25, 25)
        Me.i4o5.TabIndex = 51
        Me.i4o5.UseVisualStyleBackColor = False
        '
        'i3o5
        '
        Me.i3o5.BackColor = System.Drawing.Color.Silver
        Me.i3o5.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i3o5.Image = My.Resources.Resources.z324
        Me.i3o5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i3o5.Location = New System.Drawing.Point(214, 158)
        Me.i3o5.Name = "i3o5"
        Me.i3o5.Size = New System.Drawing.Size(25, 25)
        Me.i3o5.TabIndex = 50
        Me.i3o5.UseVisualStyleBackColor = False
        '
        'i2o5
        '
        Me.i2o5.BackColor = System.Drawing.Color.Silver
        Me.i2o5.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i2o5.Image = My.Resources.Resources.z324
        Me.i2o5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i2o5.Location = New System.Drawing.Point(214, 124)
        Me.i2o5.Name = "i2o5"
        Me.i2o5.Size = New System.Drawing.Size(25, 25)
        Me.i2o5.TabIndex = 49
        Me.i2o5.UseVisualStyleBackColor = False
        '
        'i1o5
        '
        Me.i1o5.BackColor = System.Drawing.Color.Silver
        Me.i1o5.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i1o5.Image = My.Resources.Resources.z324
        Me.i1o5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i1o5.Location = New System.Drawing.Point(214, 88)
        Me.i1o5.Name = "i1o5"
        Me.i1o5.Size = New System.Drawing.Size(25, 25)
        Me.i1o5.TabIndex = 48
        Me.i1o5.UseVisualStyleBackColor = False
        '
        'i8o4
        '
        Me.i8o4.BackColor = System.Drawing.Color.Silver
        Me.i8o4.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i8o4.Image = My.Resources.Resources.z324
        Me.i8o4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i8o4.Location = New System.Drawing.Point(179, 337)
        Me.i8o4.Name = "i8o4"
        Me.i8o4.Size = New System.Drawing.Size(25, 25)
        Me.i8o4.TabIndex = 47
        Me.i8o4.UseVisualStyleBackColor = False
        '
        'i7o4
        '
        Me.i7o4.BackColor = System.Drawing.Color.Silver
        Me.i7o4.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i7o4.Image = My.Resources.Resources.z324
        Me.i7o4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i7o4.Location = New System.Drawing.Point(179, 302)
        Me.i7o4.Name = "i7o4"
        Me.i7o4.Size = New System.Drawing.Size(25, 25)
        Me.i7o4.TabIndex = 46
        Me.i7o4.UseVisualStyleBackColor = False
        '
        'i6o4
        '
        Me.i6o4.BackColor = System.Drawing.Color.Silver
        Me.i6o4.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i6o4.Image = My.Resources.Resources.z324
        Me.i6o4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i6o4.Location = New System.Drawing.Point(179, 266)
        Me.i6o4.Name = "i6o4"
        Me.i6o4.Size = New System.Drawing.Size(25, 25)
        Me.i6o4.TabIndex = 45
        Me.i6o4.UseVisualStyleBackColor = False
        '
        'i5o4
        '
        Me.i5o4.BackColor = System.Drawing.Color.Silver
        Me.i5o4.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i5o4.Image = My.Resources.Resources.z324
        Me.i5o4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i5o4.Location = New System.Drawing.Point(179, 231)
        Me.i5o4.Name = "i5o4"
        Me.i5o4.Size = New System.Drawing.Size(25, 25)
        Me.i5o4.TabIndex = 44
        Me.i5o4.UseVisualStyleBackColor = False
        '
        'i4o4
        '
        Me.i4o4.BackColor = System.Drawing.Color.Silver
        Me.i4o4.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i4o4.Image = My.Resources.Resources.z324
        Me.i4o4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i4o4.Location = New System.Drawing.Point(179, 195)
        Me.i4o4.Name = "i4o4"
        Me.i4o4.Size = New System.Drawing.Size(25, 25)
        Me.i4o4.TabIndex = 43
        Me.i4o4.UseVisualStyleBackColor = False
        '
        'i3o4
        '
        Me.i3o4.BackColor = System.Drawing.Color.Silver
        Me.i3o4.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i3o4.Image = My.Resources.Resources.z324
        Me.i3o4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i3o4.Location = New System.Drawing.Point(179, 158)
        Me.i3o4.Name = "i3o4"
        Me.i3o4.Size = New System.Drawing.Size(25, 25)
        Me.i3o4.TabIndex = 42
        Me.i3o4.UseVisualStyleBackColor = False
        '
        'i2o4
        '
        Me.i2o4.BackColor = System.Drawing.Color.Silver
        Me.i2o4.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i2o4.Image = My.Resources.Resources.z324
        Me.i2o4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i2o4.Location = New System.Drawing.Point(179, 124)
        Me.i2o4.Name = "i2o4"
        Me.i2o4.Size = New System.Drawing.Size(25, 25)
        Me.i2o4.TabIndex = 41
        Me.i2o4.UseVisualStyleBackColor = False
        '
        'i1o4
        '
        Me.i1o4.BackColor = System.Drawing.Color.Silver
        Me.i1o4.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i1o4.Image = My.Resources.Resources.z324
        Me.i1o4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i1o4.Location = New System.Drawing.Point(179, 88)
        Me.i1o4.Name = "i1o4"
        Me.i1o4.Size = New System.Drawing.Size(25, 25)
        Me.i1o4.TabIndex = 40
        Me.i1o4.UseVisualStyleBackColor = False
        '
        'i8o3
        '
        Me.i8o3.BackColor = System.Drawing.Color.Silver
        Me.i8o3.BackgroundImage = CType(resources.GetObject("i8o3.BackgroundImage"), System.Drawing.Image)
        Me.i8o3.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i8o3.Image = My.Resources.Resources.z324
        Me.i8o3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i8o3.Location = New System.Drawing.Point(143, 338)
        Me.i8o3.Name = "i8o3"
        Me.i8o3.Size = New System.Drawing.Size(25, 25)
        Me.i8o3.TabIndex = 39
        Me.i8o3.UseVisualStyleBackColor = False
        '
        'i7o3
        '
        Me.i7o3.BackColor = System.Drawing.Color.Silver
        Me.i7o3.BackgroundImage = CType(resources.GetObject("i7o3.BackgroundImage"), System.Drawing.Image)
        Me.i7o3.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i7o3.Image = My.Resources.Resources.z324
        Me.i7o3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i7o3.Location = New System.Drawing.Point(143, 302)
        Me.i7o3.Name = "i7o3"
        Me.i7o3.Size = New System.Drawing.Size(25, 25)
        Me.i7o3.TabIndex = 38
        Me.i7o3.UseVisualStyleBackColor = False
        '
        'i6o3
        '
        Me.i6o3.BackColor = System.Drawing.Color.Silver
        Me.i6o3.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i6o3.Image = My.Resources.Resources.z324
        Me.i6o3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i6o3.Location = New System.Drawing.Point(143, 266)
        Me.i6o3.Name = "i6o3"
        Me.i6o3.Size = New System.Drawing.Size(25, 25)
        Me.i6o3.TabIndex = 37
        Me.i6o3.UseVisualStyleBackColor = False
        '
        'i5o3
        '
        Me.i5o3.BackColor = System.Drawing.Color.Silver
        Me.i5o3.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i5o3.Image = My.Resources.Resources.z324
        Me.i5o3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i5o3.Location = New System.Drawing.Point(143, 231)
        Me.i5o3.Name = "i5o3"
        Me.i5o3.Size = New System.Drawing.Size(25, 25)
        Me.i5o3.TabIndex = 36
        Me.i5o3.UseVisualStyleBackColor = False
        '
        'i4o3
        '
        Me.i4o3.BackColor = System.Drawing.Color.Silver
        Me.i4o3.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i4o3.Image = My.Resources.Resources.z324
        Me.i4o3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i4o3.Location = New System.Drawing.Point(143, 195)
        Me.i4o3.Name = "i4o3"
        Me.i4o3.Size = New System.Drawing.Size(25, 25)
        Me.i4o3.TabIndex = 35
        Me.i4o3.UseVisualStyleBackColor = False
        '
        'i3o3
        '
        Me.i3o3.BackColor = System.Drawing.Color.Silver
        Me.i3o3.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i3o3.Image = My.Resources.Resources.z324
        Me.i3o3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i3o3.Location = New System.Drawing.Point(143, 158)
        Me.i3o3.Name = "i3o3"
        Me.i3o3.Size = New System.Drawing.Size(25, 25)
        Me.i3o3.TabIndex = 34
        Me.i3o3.UseVisualStyleBackColor = False
        '
        'i2o3
        '
        Me.i2o3.BackColor = System.Drawing.Color.Silver
        Me.i2o3.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i2o3.Image = My.Resources.Resources.z324
        Me.i2o3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i2o3.Location = New System.Drawing.Point(143, 124)
        Me.i2o3.Name = "i2o3"
        Me.i2o3.Size = New System.Drawing.Size(25, 25)
        Me.i2o3.TabIndex = 33
        Me.i2o3.UseVisualStyleBackColor = False
        '
        'i1o3
        '
        Me.i1o3.BackColor = System.Drawing.Color.Silver
        Me.i1o3.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i1o3.Image = My.Resources.Resources.z324
        Me.i1o3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i1o3.Location = New System.Drawing.Point(143, 88)
        Me.i1o3.Name = "i1o3"
        Me.i1o3.Size = New System.Drawing.Size(25, 25)
        Me.i1o3.TabIndex = 32
        Me.i1o3.UseVisualStyleBackColor = False
        '
        'i8o2
        '
        Me.i8o2.BackColor = System.Drawing.Color.Silver
        Me.i8o2.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i8o2.Image = My.Resources.Resources.z324
        Me.i8o2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i8o2.Location = New System.Drawing.Point(106, 338)
        Me.i8o2.Name = "i8o2"
        Me.i8o2.Size = New System.Drawing.Size(25, 25)
        Me.i8o2.TabIndex = 31
        Me.i8o2.UseVisualStyleBackColor = False
        '
        'i7o2
        '
        Me.i7o2.BackColor = System.Drawing.Color.Silver
        Me.i7o2.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i7o2.Image = My.Resources.Resources.z324
        Me.i7o2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i7o2.Location = New System.Drawing.Point(106, 302)
        Me.i7o2.Name = "i7o2"
        Me.i7o2.Size = New System.Drawing.Size(25, 25)
        Me.i7o2.TabIndex = 30
        Me.i7o2.UseVisualStyleBackColor = False
        '
        'i6o2
        '
        Me.i6o2.BackColor = System.Drawing.Color.Silver
        Me.i6o2.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i6o2.Image = My.Resources.Resources.z324
        Me.i6o2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i6o2.Location = New System.Drawing.Point(106, 266)
        Me.i6o2.Name = "i6o2"
        Me.i6o2.Size = New System.Drawing.Size(25, 25)
        Me.i6o2.TabIndex = 29
        Me.i6o2.UseVisualStyleBackColor = False
        '
        'i5o2
        '
        Me.i5o2.BackColor = System.Drawing.Color.Silver
        Me.i5o2.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i5o2.Image = My.Resources.Resources.z324
        Me.i5o2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i5o2.Location = New System.Drawing.Point(106, 231)
        Me.i5o2.Name = "i5o2"
        Me.i5o2.Size = New System.Drawing.Size(25, 25)
        Me.i5o2.TabIndex = 28
        Me.i5o2.UseVisualStyleBackColor = False
        '
        'i4o2
        '
        Me.i4o2.BackColor = System.Drawing.Color.Silver
        Me.i4o2.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i4o2.Image = My.Resources.Resources.z324
        Me.i4o2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i4o2.Location = New System.Drawing.Point(106, 195)
        Me.i4o2.Name = "i4o2"
        Me.i4o2.Size = New System.Drawing.Size(25, 25)
        Me.i4o2.TabIndex = 27
        Me.i4o2.UseVisualStyleBackColor = False
        '
        'i3o2
        '
        Me.i3o2.BackColor = System.Drawing.Color.Silver
        Me.i3o2.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i3o2.Image = My.Resources.Resources.z324
        Me.i3o2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i3o2.Location = New System.Drawing.Point(106, 158)
        Me.i3o2.Name = "i3o2"
        Me.i3o2.Size = New System.Drawing.Size(25, 25)
        Me.i3o2.TabIndex = 26
        Me.i3o2.UseVisualStyleBackColor = False
        '
        'i2o2
        '
        Me.i2o2.BackColor = System.Drawing.Color.Silver
        Me.i2o2.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i2o2.Image = My.Resources.Resources.z324
        Me.i2o2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i2o2.Location = New System.Drawing.Point(106, 124)
        Me.i2o2.Name = "i2o2"
        Me.i2o2.Size = New System.Drawing.Size(25, 25)
        Me.i2o2.TabIndex = 25
        Me.i2o2.UseVisualStyleBackColor = False
        '
        'i1o2
        '
        Me.i1o2.BackColor = System.Drawing.Color.Silver
        Me.i1o2.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i1o2.Image = My.Resources.Resources.z324
        Me.i1o2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i1o2.Location = New System.Drawing.Point(106, 88)
        Me.i1o2.Name = "i1o2"
        Me.i1o2.Size = New System.Drawing.Size(25, 25)
        Me.i1o2.TabIndex = 24
        Me.i1o2.UseVisualStyleBackColor = False
        '
        'i8o1
        '
        Me.i8o1.BackColor = System.Drawing.Color.Silver
        Me.i8o1.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i8o1.Image = My.Resources.Resources.z324
        Me.i8o1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i8o1.Location = New System.Drawing.Point(70, 338)
        Me.i8o1.Name = "i8o1"
        Me.i8o1.Size = New System.Drawing.Size(25, 25)
        Me.i8o1.TabIndex = 23
        Me.i8o1.UseVisualStyleBackColor = False
        '
        'i7o1
        '
        Me.i7o1.BackColor = System.Drawing.Color.Silver
        Me.i7o1.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i7o1.Image = My.Resources.Resources.z324
        Me.i7o1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i7o1.Location = New System.Drawing.Point(70, 302)
        Me.i7o1.Name = "i7o1"
        Me.i7o1.Size = New System.Drawing.Size(25, 25)
        Me.i7o1.TabIndex = 22
        Me.i7o1.UseVisualStyleBackColor = False
        '
        'i6o1
        '
        Me.i6o1.BackColor = System.Drawing.Color.Silver
        Me.i6o1.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i6o1.Image = My.Resources.Resources.z324
        Me.i6o1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i6o1.Location = New System.Drawing.Point(70, 266)
        Me.i6o1.Name = "i6o1"
        Me.i6o1.Size = New System.Drawing.Size(25, 25)
        Me.i6o1.TabIndex = 21
        Me.i6o1.UseVisualStyleBackColor = False
        '
        'i5o1
        '
        Me.i5o1.BackColor = System.Drawing.Color.Silver
        Me.i5o1.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i5o1.Image = My.Resources.Resources.z324
        Me.i5o1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i5o1.Location = New System.Drawing.Point(70, 231)
        Me.i5o1.Name = "i5o1"
        Me.i5o1.Size = New System.Drawing.Size(25, 25)
        Me.i5o1.TabIndex = 20
        Me.i5o1.UseVisualStyleBackColor = False
        '
        'i4o1
        '
        Me.i4o1.BackColor = System.Drawing.Color.Silver
        Me.i4o1.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i4o1.Image = My.Resources.Resources.z324
        Me.i4o1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i4o1.Location = New System.Drawing.Point(70, 195)
        Me.i4o1.Name = "i4o1"
        Me.i4o1.Size = New System.Drawing.Size(25, 25)
        Me.i4o1.TabIndex = 19
        Me.i4o1.UseVisualStyleBackColor = False
        '
        'i3o1
        '
        Me.i3o1.BackColor = System.Drawing.Color.Silver
        Me.i3o1.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i3o1.Image = My.Resources.Resources.z324
        Me.i3o1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i3o1.Location = New System.Drawing.Point(70, 158)
        Me.i3o1.Name = "i3o1"
        Me.i3o1.Size = New System.Drawing.Size(25, 25)
        Me.i3o1.TabIndex = 18
        Me.i3o1.UseVisualStyleBackColor = False
        '
        'i2o1
        '
        Me.i2o1.BackColor = System.Drawing.Color.Silver
        Me.i2o1.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i2o1.Image = My.Resources.Resources.z324
        Me.i2o1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i2o1.Location = New System.Drawing.Point(70, 124)
        Me.i2o1.Name = "i2o1"
        Me.i2o1.Size = New System.Drawing.Size(25, 25)
        Me.i2o1.TabIndex = 17
        Me.i2o1.UseVisualStyleBackColor = False
        '
        'i1o1
        '
        Me.i1o1.BackColor = System.Drawing.Color.Silver
        Me.i1o1.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.i1o1.Image = My.Resources.Resources.z324
        Me.i1o1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.i1o1.Location = New System.Drawing.Point(70, 88)
        Me.i1o1.Name = "i1o1"
        Me.i1o1.Size = New System.Drawing.Size(25, 25)
        Me.i1o1.TabIndex = 16
        Me.i1o1.UseVisualStyleBackColor = False
        '
        'KBL
        '
        Me.KBL.BackColor = System.Drawing.Color.Transparent
        Me.KBL.BackgroundImage = CType(resources.GetObject("KBL.BackgroundImage"), System.Drawing.Image)
        Me.KBL.ColumnCount = 3
        Me.KBL.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 21.46597!))
        Me.KBL.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 56.5445!))
        Me.KBL.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.25131!))
        Me.KBL.Controls.Add(Me.KBLr, 2, 0)
        Me.KBL.Controls.Add(Me.KBLl, 0, 0)
        Me.KBL.Controls.Add(Me.PictureBox3, 1, 0)
        Me.KBL.Location = New System.Drawing.Point(0, 375)
        Me.KBL.Name = "KBL"
        Me.KBL.RowCount = 1
        Me.KBL.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.KBL.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 282.0!))
        Me.KBL.Size = New System.Drawing.Size(383, 282)
        Me.KBL.TabIndex = 8
        '
        'KBLr
        '
        Me.KBLr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.KBLr.BackColor = System.Drawing.Color.Transparent
        Me.KBLr.BackgroundImage = CType(resources.GetObject("KBLr.BackgroundImage"), System.Drawing.Image)
        Me.KBLr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.KBLr.Controls.Add(Me.LineOut8)
        Me.KBLr.Controls.Add(Me.LineOut7)
        Me.KBLr.Controls.Add(Me.LineOut6)
        Me.KBLr.Controls.Add(Me.LineOut5)
        Me.KBLr.Controls.Add(Me.LineOut4)
        Me.KBLr.Controls.Add(Me.LineOut3)
        Me.KBLr.Controls.Add(Me.LineOut2)
        Me.KBLr.Controls.Add(Me.Label5)
        Me.KBLr.Controls.Add(Me.LineOut1)
        Me.KBLr.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Document)
        Me.KBLr.Location = New System.Drawing.Point(297, 0)
        Me.KBLr.Margin = New System.Windows.Forms.Padding(0)
        Me.KBLr.Name = "KBLr"
        Me.KBLr.Padding = New System.Windows.Forms.Padding(0)
        Me.KBLr.Size = New System.Drawing.Size(86, 282)
        Me.KBLr.TabIndex = 7
        Me.KBLr.TabStop = False
        '
        'LineOut8
        '
        Me.LineOut8.BackColor = System.Drawing.SystemColors.Control
        Me.LineOut8.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LineOut8.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineOut8.ImageList = Me.OutImage
        Me.LineOut8.Location = New System.Drawing.Point(1, 470)
        Me.LineOut8.Name = "LineOut8"
        Me.LineOut8.Size = New System.Drawing.Size(81, 64)
        Me.LineOut8.TabIndex = 18
        Me.LineOut8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LineOut7
        '
        Me.LineOut7.BackColor = System.Drawing.SystemColors.Control
        Me.LineOut7.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LineOut7.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineOut7.ImageList = Me.OutImage
        Me.LineOut7.Location = New System.Drawing.Point(1, 406)
        Me.LineOut7.Name = "LineOut7"
        Me.LineOut7.Size = New System.Drawing.Size(81, 64)
        Me.LineOut7.TabIndex = 17
        Me.LineOut7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LineOut6
        '
        Me.LineOut6.BackColor = System.Drawing.SystemColors.Control
        Me.LineOut6.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LineOut6.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineOut6.ImageList = Me.OutImage
        Me.LineOut6.Location = New System.Drawing.Point(1, 342)
        Me.LineOut6.Name = "LineOut6"
        Me.LineOut6.Size = New System.Drawing.Size(81, 64)
        Me.LineOut6.TabIndex = 16
        Me.LineOut6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LineOut5
        '
        Me.LineOut5.BackColor = System.Drawing.SystemColors.Control
        Me.LineOut5.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LineOut5.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineOut5.ImageList = Me.OutImage
        Me.LineOut5.Location = New System.Drawing.Point(1, 278)
        Me.LineOut5.Name = "LineOut5"
        Me.LineOut5.Size = New System.Drawing.Size(81, 64)
        Me.LineOut5.TabIndex = 15
        Me.LineOut5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LineOut4
        '
        Me.LineOut4.BackColor = System.Drawing.SystemColors.Control
        Me.LineOut4.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LineOut4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineOut4.ImageList = Me.OutImage
        Me.LineOut4.Location = New System.Drawing.Point(1, 214)
        Me.LineOut4.Name = "LineOut4"
        Me.LineOut4.Size = New System.Drawing.Size(81, 64)
        Me.LineOut4.TabIndex = 14
        Me.LineOut4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LineOut3
        '
        Me.LineOut3.BackColor = System.Drawing.SystemColors.Control
        Me.LineOut3.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LineOut3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineOut3.ImageList = Me.OutImage
        Me.LineOut3.Location = New System.Drawing.Point(1, 150)
        Me.LineOut3.Name = "LineOut3"
        Me.LineOut3.Size = New System.Drawing.Size(81, 64)
        Me.LineOut3.TabIndex = 13
        Me.LineOut3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LineOut2
        '
        Me.LineOut2.BackColor = System.Drawing.SystemColors.Control
        Me.LineOut2.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LineOut2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineOut2.ImageList = Me.OutImage
        Me.LineOut2.Location = New System.Drawing.Point(1, 86)
        Me.LineOut2.Name = "LineOut2"
        Me.LineOut2.Size = New System.Drawing.Size(81, 64)
        Me.LineOut2.TabIndex = 12
        Me.LineOut2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(-16, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 20)
        Me.Label5.TabIndex = 10
        '
        'LineOut1
        '
        Me.LineOut1.BackColor = System.Drawing.SystemColors.Control
        Me.LineOut1.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LineOut1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineOut1.ImageList = Me.OutImage
        Me.LineOut1.Location = New System.Drawing.Point(1, 22)
        Me.LineOut1.Name = "LineOut1"
        Me.LineOut1.Size = New System.Drawing.Size(81, 64)
        Me.LineOut1.TabIndex = 11
        Me.LineOut1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'KBLl
        '
        Me.KBLl.BackColor = System.Drawing.Color.Transparent
        Me.KBLl.BackgroundImage = CType(resources.GetObject("KBLl.BackgroundImage"), System.Drawing.Image)
        Me.KBLl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.KBLl.Controls.Add(Me.LineIN4)
        Me.KBLl.Controls.Add(Me.LineIN2)
        Me.KBLl.Controls.Add(Me.LineIN8)
        Me.KBLl.Controls.Add(Me.LineIN7)
        Me.KBLl.Controls.Add(Me.LineIN6)
        Me.KBLl.Controls.Add(Me.LineIN5)
        Me.KBLl.Controls.Add(Me.LineIN3)
        Me.KBLl.Controls.Add(Me.Label6)
        Me.KBLl.Controls.Add(Me.LineIN1)
        Me.KBLl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KBLl.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Document)
        Me.KBLl.Location = New System.Drawing.Point(0, 0)
        Me.KBLl.Margin = New System.Windows.Forms.Padding(0)
        Me.KBLl.Name = "KBLl"
        Me.KBLl.Padding = New System.Windows.Forms.Padding(0)
        Me.KBLl.Size = New System.Drawing.Size(82, 282)
        Me.KBLl.TabIndex = 5
        Me.KBLl.TabStop = False
        '
        'LineIN4
        '
        Me.LineIN4.BackColor = System.Drawing.SystemColors.Control
        Me.LineIN4.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LineIN4.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.LineIN4.ImageList = Me.INImage
        Me.LineIN4.Location = New System.Drawing.Point(0, 214)
        Me.LineIN4.Name = "LineIN4"
        Me.LineIN4.Size = New System.Drawing.Size(81, 64)
        Me.LineIN4.TabIndex = 12
        Me.LineIN4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LineIN2
        '
        Me.LineIN2.BackColor = System.Drawing.SystemColors.Control
        Me.LineIN2.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LineIN2.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.LineIN2.ImageList = Me.INImage
        Me.LineIN2.Location = New System.Drawing.Point(0, 86)
        Me.LineIN2.Name = "LineIN2"
        Me.LineIN2.Size = New System.Drawing.Size(81, 64)
        Me.LineIN2.TabIndex = 10
        Me.LineIN2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LineIN8
        '
        Me.LineIN8.BackColor = System.Drawing.SystemColors.Control
        Me.LineIN8.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LineIN8.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.LineIN8.ImageList = Me.INImage
        Me.LineIN8.Location = New System.Drawing.Point(0, 470)
        Me.LineIN8.Name = "LineIN8"
        Me.LineIN8.Size = New System.Drawing.Size(81, 64)
        Me.LineIN8.TabIndex = 16
        Me.LineIN8.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LineIN7
        '
        Me.LineIN7.BackColor = System.Drawing.SystemColors.Control
        Me.LineIN7.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LineIN7.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.LineIN7.ImageList = Me.INImage
        Me.LineIN7.Location = New System.Drawing.Point(0, 406)
        Me.LineIN7.Name = "LineIN7"
        Me.LineIN7.Size = New System.Drawing.Size(81, 64)
        Me.LineIN7.TabIndex = 15
        Me.LineIN7.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LineIN6
        '
        Me.LineIN6.BackColor = System.Drawing.SystemColors.Control
        Me.LineIN6.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LineIN6.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.LineIN6.ImageList = Me.INImage
        Me.LineIN6.Location = New System.Drawing.Point(0, 342)
        Me.LineIN6.Name = "LineIN6"
        Me.LineIN6.Size = New System.Drawing.Size(81, 64)
        Me.LineIN6.TabIndex = 14
        Me.LineIN6.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LineIN5
        '
        Me.LineIN5.BackColor = System.Drawing.SystemColors.Control
        Me.LineIN5.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LineIN5.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.LineIN5.ImageList = Me.INImage
        Me.LineIN5.Location = New System.Drawing.Point(0, 278)
        Me.LineIN5.Name = "LineIN5"
        Me.LineIN5.Size = New System.Drawing.Size(81, 64)
        Me.LineIN5.TabIndex = 13
        Me.LineIN5.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LineIN3
        '
        Me.LineIN3.BackColor = System.Drawing.SystemColors.Control
        Me.LineIN3.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LineIN3.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.LineIN3.ImageList = Me.INImage
        Me.LineIN3.Location = New System.Drawing.Point(0, 150)
        Me.LineIN3.Name = "LineIN3"
        Me.LineIN3.Size = New System.Drawing.Size(81, 64)
        Me.LineIN3.TabIndex = 11
        Me.LineIN3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(-17, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 20)
        Me.Label6.TabIndex = 1
        '
        'LineIN1
        '
        Me.LineIN1.BackColor = System.Drawing.SystemColors.Control
        Me.LineIN1.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LineIN1.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.LineIN1.ImageList = Me.INImage
        Me.LineIN1.Location = New System.Drawing.Point(0, 22)
        Me.LineIN1.Name = "LineIN1"
        Me.LineIN1.Size = New System.Drawing.Size(81, 64)
        Me.LineIN1.TabIndex = 9
        Me.LineIN1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox3.Location = New System.Drawing.Point(85, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(209, 276)
        Me.PictureBox3.TabIndex = 8
        Me.PictureBox3.TabStop = False
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(100, 22)
        '
        'tmrSBPD
        '
        Me.tmrSBPD.Interval = 5000
        '
        'WskClient
        '
        Me.WskClient.Enabled = True
        Me.WskClient.Location = New System.Drawing.Point(315, 0)
        Me.WskClient.Name = "WskClient"
        Me.WskClient.OcxState = CType(resources.GetObject("WskClient.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WskClient.Size = New System.Drawing.Size(28, 28)
        Me.WskClient.TabIndex = 9
        '
        'SwitchAP1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(485, 597)
        Me.Controls.Add(Me.WskClient)
        Me.Controls.Add(Me.KBL)
        Me.Controls.Add(Me.KBC)
        Me.Controls.Add(Me.ToolR)
        Me.Controls.Add(Me.MenuT)
        Me.Controls.Add(Me.ToolB)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "SwitchAP1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SYNELIN"
        Me.ToolB.ResumeLayout(False)
        Me.ToolB.PerformLayout()
        Me.MenuT.ResumeLayout(False)
        Me.MenuT.PerformLayout()
        Me.ToolR.ResumeLayout(False)
        Me.ToolR.PerformLayout()
        Me.KBC.ResumeLayout(False)
        Me.KBL.ResumeLayout(False)
        Me.KBLr.ResumeLayout(False)
        Me.KBLl.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WskClient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
