Partial Class Panel_new
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_new))
        Me.Group5688 = New System.Windows.Forms.GroupBox
        Me.PowerButton5688 = New System.Windows.Forms.Button()
        Me.PicStatus_5688 = New System.Windows.Forms.PictureBox
        Me.cmdBackPic_5688 = New System.Windows.Forms.PictureBox
        Me.b5688_btnEDID = New System.Windows.Forms.Button
        Me.b5688_btnCLOCK = New System.Windows.Forms.Button
        Me.b5688_btnSAVE = New System.Windows.Forms.Button
        Me.b5688_btnPLAY = New System.Windows.Forms.Button
        Me.b5688_btnPREV = New System.Windows.Forms.Button
        Me.b5688_btnOFF = New System.Windows.Forms.Button
        Me.b5688_btnALL = New System.Windows.Forms.Button
        Me.b5688_btnS8 = New System.Windows.Forms.Button
        Me.b5688_btnS7 = New System.Windows.Forms.Button
        Me.b5688_btnS6 = New System.Windows.Forms.Button
        Me.b5688_btnS5 = New System.Windows.Forms.Button
        Me.b5688_btnS4 = New System.Windows.Forms.Button
        Me.b5688_btnS3 = New System.Windows.Forms.Button
        Me.b5688_btnS2 = New System.Windows.Forms.Button
        Me.b5688_btnS1 = New System.Windows.Forms.Button
        Me.b5688_btnD8 = New System.Windows.Forms.Button
        Me.b5688_btnD7 = New System.Windows.Forms.Button
        Me.b5688_btnD6 = New System.Windows.Forms.Button
        Me.b5688_btnD2 = New System.Windows.Forms.Button
        Me.b5688_btnD3 = New System.Windows.Forms.Button
        Me.b5688_btnD4 = New System.Windows.Forms.Button
        Me.b5688_btnD5 = New System.Windows.Forms.Button
        Me.b5688_btnD1 = New System.Windows.Forms.Button
        Me.b5688_PicLED2 = New System.Windows.Forms.PictureBox
        Me.b5688_PicLED3 = New System.Windows.Forms.PictureBox
        Me.b5688_PicLED4 = New System.Windows.Forms.PictureBox
        Me.b5688_PicLED5 = New System.Windows.Forms.PictureBox
        Me.b5688_PicLED6 = New System.Windows.Forms.PictureBox
        Me.b5688_PicLED7 = New System.Windows.Forms.PictureBox
        Me.b5688_PicLED8 = New System.Windows.Forms.PictureBox
        Me.b5688_PicLED1 = New System.Windows.Forms.PictureBox
        Me.PicLight08_5688 = New System.Windows.Forms.PictureBox
        Me.PicLight07_5688 = New System.Windows.Forms.PictureBox
        Me.PicLight06_5688 = New System.Windows.Forms.PictureBox
        Me.PicLight05_5688 = New System.Windows.Forms.PictureBox
        Me.PicLight04_5688 = New System.Windows.Forms.PictureBox
        Me.PicLight03_5688 = New System.Windows.Forms.PictureBox
        Me.PicLight02_5688 = New System.Windows.Forms.PictureBox
        Me.PicLight01_5688 = New System.Windows.Forms.PictureBox
        Me.Pic5688 = New System.Windows.Forms.PictureBox
        Me.b5688_ImageLED = New System.Windows.Forms.ImageList(Me.components)
        Me.b5688_tmrLED = New System.Windows.Forms.Timer(Me.components)
        Me.b5688_trmPREV = New System.Windows.Forms.Timer(Me.components)
        Me.b5688_trmAll_Save = New System.Windows.Forms.Timer(Me.components)
        Me.b5688_trmOFF = New System.Windows.Forms.Timer(Me.components)
        Me.b5688_trmEDID = New System.Windows.Forms.Timer(Me.components)
        Me.Group5688.SuspendLayout()
        CType(Me.PicStatus_5688, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdBackPic_5688, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688_PicLED2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688_PicLED3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688_PicLED4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688_PicLED5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688_PicLED6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688_PicLED7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688_PicLED8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688_PicLED1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLight08_5688, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLight07_5688, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLight06_5688, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLight05_5688, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLight04_5688, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLight03_5688, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLight02_5688, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLight01_5688, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic5688, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Group5688
        '
        Me.Group5688.Controls.Add(Me.PowerButton5688)
        Me.Group5688.Controls.Add(Me.PicStatus_5688)
        Me.Group5688.Controls.Add(Me.cmdBackPic_5688)
        Me.Group5688.Controls.Add(Me.b5688_btnEDID)
        Me.Group5688.Controls.Add(Me.b5688_btnCLOCK)
        Me.Group5688.Controls.Add(Me.b5688_btnSAVE)
        Me.Group5688.Controls.Add(Me.b5688_btnPLAY)
        Me.Group5688.Controls.Add(Me.b5688_btnPREV)
        Me.Group5688.Controls.Add(Me.b5688_btnOFF)
        Me.Group5688.Controls.Add(Me.b5688_btnALL)
        Me.Group5688.Controls.Add(Me.b5688_btnS8)
        Me.Group5688.Controls.Add(Me.b5688_btnS7)
        Me.Group5688.Controls.Add(Me.b5688_btnS6)
        Me.Group5688.Controls.Add(Me.b5688_btnS5)
        Me.Group5688.Controls.Add(Me.b5688_btnS4)
        Me.Group5688.Controls.Add(Me.b5688_btnS3)
        Me.Group5688.Controls.Add(Me.b5688_btnS2)
        Me.Group5688.Controls.Add(Me.b5688_btnS1)
        Me.Group5688.Controls.Add(Me.b5688_btnD8)
        Me.Group5688.Controls.Add(Me.b5688_btnD7)
        Me.Group5688.Controls.Add(Me.b5688_btnD6)
        Me.Group5688.Controls.Add(Me.b5688_btnD2)
        Me.Group5688.Controls.Add(Me.b5688_btnD3)
        Me.Group5688.Controls.Add(Me.b5688_btnD4)
        Me.Group5688.Controls.Add(Me.b5688_btnD5)
        Me.Group5688.Controls.Add(Me.b5688_btnD1)
        Me.Group5688.Controls.Add(Me.b5688_PicLED2)
        Me.Group5688.Controls.Add(Me.b5688_PicLED3)
        Me.Group5688.Controls.Add(Me.b5688_PicLED4)
        Me.Group5688.Controls.Add(Me.b5688_PicLED5)
        Me.Group5688.Controls.Add(Me.b5688_PicLED6)
        Me.Group5688.Controls.Add(Me.b5688_PicLED7)
        Me.Group5688.Controls.Add(Me.b5688_PicLED8)
        Me.Group5688.Controls.Add(Me.b5688_PicLED1)
        Me.Group5688.Controls.Add(Me.PicLight08_5688)
        Me.Group5688.Controls.Add(Me.PicLight07_5688)
        Me.Group5688.Controls.Add(Me.PicLight06_5688)
        Me.Group5688.Controls.Add(Me.PicLight05_5688)
        Me.Group5688.Controls.Add(Me.PicLight04_5688)
        Me.Group5688.Controls.Add(Me.PicLight03_5688)
        Me.Group5688.Controls.Add(Me.PicLight02_5688)
        Me.Group5688.Controls.Add(Me.PicLight01_5688)
        Me.Group5688.Controls.Add(Me.Pic5688)
        Me.Group5688.Location = New System.Drawing.Point(0, -8)
        Me.Group5688.Name = "Group5688"
        Me.Group5688.Size = New System.Drawing.Size(1024, 229)
        Me.Group5688.TabIndex = 262
        Me.Group5688.TabStop = False
        '
        'PowerButton5688
        '
        Me.PowerButton5688.BackgroundImage = My.Resources.Resources.b5688_POWER_OFF
        Me.PowerButton5688.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PowerButton5688.Location = New System.Drawing.Point(54, 109)
        Me.PowerButton5688.Name = "PowerButton5688"
        Me.PowerButton5688.Size = New System.Drawing.Size(43, 60)
        Me.PowerButton5688.TabIndex = 263
        Me.PowerButton5688.UseVisualStyleBackColor = True
        '
        'PicStatus_5688
        '
        Me.PicStatus_5688.Image = My.Resources.Resources.b5688_STATUS_GRAY
        Me.PicStatus_5688.Location = New System.Drawing.Point(910, 10)
        Me.PicStatus_5688.Name = "PicStatus_5688"
        Me.PicStatus_5688.Size = New System.Drawing.Size(77, 31)
        Me.PicStatus_5688.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicStatus_5688.TabIndex = 262
        Me.PicStatus_5688.TabStop = False
        '
        'cmdBackPic_5688
        '
        Me.cmdBackPic_5688.Image = My.Resources.Resources.b5688_back_white
        Me.cmdBackPic_5688.Location = New System.Drawing.Point(989, 38)
        Me.cmdBackPic_5688.Name = "cmdBackPic_5688"
        Me.cmdBackPic_5688.Size = New System.Drawing.Size(29, 29)
        Me.cmdBackPic_5688.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdBackPic_5688.TabIndex = 261
        Me.cmdBackPic_5688.TabStop = False
        '
        'b5688_btnEDID
        '
        Me.b5688_btnEDID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnEDID.Image = CType(resources.GetObject("b5688_btnEDID.Image"), System.Drawing.Image)
        Me.b5688_btnEDID.Location = New System.Drawing.Point(975, 161)
        Me.b5688_btnEDID.Name = "b5688_btnEDID"
        Me.b5688_btnEDID.Size = New System.Drawing.Size(28, 28)
        Me.b5688_btnEDID.TabIndex = 260
        Me.b5688_btnEDID.UseVisualStyleBackColor = True
        '
        'b5688_btnCLOCK
        '
        Me.b5688_btnCLOCK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnCLOCK.Image = CType(resources.GetObject("b5688_btnCLOCK.Image"), System.Drawing.Image)
        Me.b5688_btnCLOCK.Location = New System.Drawing.Point(938, 161)
        Me.b5688_btnCLOCK.Name = "b5688_btnCLOCK"
        Me.b5688_btnCLOCK.Size = New System.Drawing.Size(28, 28)
        Me.b5688_btnCLOCK.TabIndex = 259
        Me.b5688_btnCLOCK.UseVisualStyleBackColor = True
        '
        'b5688_btnSAVE
        '
        Me.b5688_btnSAVE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnSAVE.Image = CType(resources.GetObject("b5688_btnSAVE.Image"), System.Drawing.Image)
        Me.b5688_btnSAVE.Location = New System.Drawing.Point(896, 161)
        Me.b5688_btnSAVE.Name = "b5688_btnSAVE"
        Me.b5688_btnSAVE.Size = New System.Drawing.Size(28, 28)
        Me.b5688_btnSAVE.TabIndex = 258
        Me.b5688_btnSAVE.UseVisualStyleBackColor = True
        '
        'b5688_btnPLAY
        '
        Me.b5688_btnPLAY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnPLAY.Image = CType(resources.GetObject("b5688_btnPLAY.Image"), System.Drawing.Image)
        Me.b5688_btnPLAY.Location = New System.Drawing.Point(858, 161)
        Me.b5688_btnPLAY.Name = "b5688_btnPLAY"
        Me.b5688_btnPLAY.Size = New System.Drawing.Size(28, 28)
        Me.b5688_btnPLAY.TabIndex = 257
        Me.b5688_btnPLAY.UseVisualStyleBackColor = True
        '
        'b5688_btnPREV
        '
        Me.b5688_btnPREV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnPREV.Image = CType(resources.GetObject("b5688_btnPREV.Image"), System.Drawing.Image)
        Me.b5688_btnPREV.Location = New System.Drawing.Point(813, 161)
        Me.b5688_btnPREV.Name = "b5688_btnPREV"
        Me.b5688_btnPREV.Size = New System.Drawing.Size(28, 28)
        Me.b5688_btnPREV.TabIndex = 256
        Me.b5688_btnPREV.UseVisualStyleBackColor = True
        '
        'b5688_btnOFF
        '
        Me.b5688_btnOFF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnOFF.Image = CType(resources.GetObject("b5688_btnOFF.Image"), System.Drawing.Image)
        Me.b5688_btnOFF.Location = New System.Drawing.Point(779, 161)
        Me.b5688_btnOFF.Name = "b5688_btnOFF"
        Me.b5688_btnOFF.Size = New System.Drawing.Size(28, 28)
        Me.b5688_btnOFF.TabIndex = 255
        Me.b5688_btnOFF.UseVisualStyleBackColor = True
        '
        'b5688_btnALL
        '
        Me.b5688_btnALL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnALL.Image = CType(resources.GetObject("b5688_btnALL.Image"), System.Drawing.Image)
        Me.b5688_btnALL.Location = New System.Drawing.Point(740, 161)
        Me.b5688_btnALL.Name = "b5688_btnALL"
        Me.b5688_btnALL.Size = New System.Drawing.Size(28, 28)
        Me.b5688_btnALL.TabIndex = 254
        Me.b5688_btnALL.UseVisualStyleBackColor = True
        '
        'b5688_btnS8
        '
        Me.b5688_btnS8.AllowDrop = True
        Me.b5688_btnS8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnS8.Image = My.Resources.Resources.b5688_BOT_WH
        Me.b5688_btnS8.Location = New System.Drawing.Point(634, 176)
        Me.b5688_btnS8.Name = "b5688_btnS8"
        Me.b5688_btnS8.Size = New System.Drawing.Size(23, 23)
        Me.b5688_btnS8.TabIndex = 253
        Me.b5688_btnS8.UseVisualStyleBackColor = True
        '
        'b5688_btnS7
        '
        Me.b5688_btnS7.AllowDrop = True
        Me.b5688_btnS7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnS7.Image = My.Resources.Resources.b5688_BOT_WH
        Me.b5688_btnS7.Location = New System.Drawing.Point(593, 176)
        Me.b5688_btnS7.Name = "b5688_btnS7"
        Me.b5688_btnS7.Size = New System.Drawing.Size(23, 23)
        Me.b5688_btnS7.TabIndex = 252
        Me.b5688_btnS7.UseVisualStyleBackColor = True
        '
        'b5688_btnS6
        '
        Me.b5688_btnS6.AllowDrop = True
        Me.b5688_btnS6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnS6.Image = My.Resources.Resources.b5688_BOT_WH
        Me.b5688_btnS6.Location = New System.Drawing.Point(553, 176)
        Me.b5688_btnS6.Name = "b5688_btnS6"
        Me.b5688_btnS6.Size = New System.Drawing.Size(23, 23)
        Me.b5688_btnS6.TabIndex = 251
        Me.b5688_btnS6.UseVisualStyleBackColor = True
        '
        'b5688_btnS5
        '
        Me.b5688_btnS5.AllowDrop = True
        Me.b5688_btnS5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnS5.Image = My.Resources.Resources.b5688_BOT_WH
        Me.b5688_btnS5.Location = New System.Drawing.Point(513, 176)
        Me.b5688_btnS5.Name = "b5688_btnS5"
        Me.b5688_btnS5.Size = New System.Drawing.Size(23, 23)
        Me.b5688_btnS5.TabIndex = 250
        Me.b5688_btnS5.UseVisualStyleBackColor = True
        '
        'b5688_btnS4
        '
        Me.b5688_btnS4.AllowDrop = True
        Me.b5688_btnS4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnS4.Image = My.Resources.Resources.b5688_BOT_WH
        Me.b5688_btnS4.Location = New System.Drawing.Point(473, 176)
        Me.b5688_btnS4.Name = "b5688_btnS4"
        Me.b5688_btnS4.Size = New System.Drawing.Size(23, 23)
        Me.b5688_btnS4.TabIndex = 249
        Me.b5688_btnS4.UseVisualStyleBackColor = True
        '
        'b5688_btnS3
        '
        Me.b5688_btnS3.AllowDrop = True
        Me.b5688_btnS3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnS3.Image = My.Resources.Resources.b5688_BOT_WH
        Me.b5688_btnS3.Location = New System.Drawing.Point(433, 176)
        Me.b5688_btnS3.Name = "b5688_btnS3"
        Me.b5688_btnS3.Size = New System.Drawing.Size(23, 23)
        Me.b5688_btnS3.TabIndex = 248
        Me.b5688_btnS3.UseVisualStyleBackColor = True
        '
        'b5688_btnS2
        '
        Me.b5688_btnS2.AllowDrop = True
        Me.b5688_btnS2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnS2.Image = My.Resources.Resources.b5688_BOT_WH
        Me.b5688_btnS2.Location = New System.Drawing.Point(394, 176)
        Me.b5688_btnS2.Name = "b5688_btnS2"
        Me.b5688_btnS2.Size = New System.Drawing.Size(23, 23)
        Me.b5688_btnS2.TabIndex = 247
        Me.b5688_btnS2.UseVisualStyleBackColor = True
        '
        'b5688_btnS1
        '
        Me.b5688_btnS1.AllowDrop = True
        Me.b5688_btnS1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnS1.Image = My.Resources.Resources.b5688_BOT_WH
        Me.b5688_btnS1.Location = New System.Drawing.Point(353, 176)
        Me.b5688_btnS1.Name = "b5688_btnS1"
        Me.b5688_btnS1.Size = New System.Drawing.Size(23, 23)
        Me.b5688_btnS1.TabIndex = 246
        Me.b5688_btnS1.UseVisualStyleBackColor = True
        '
        'b5688_btnD8
        '
        Me.b5688_btnD8.AllowDrop = True
        Me.b5688_btnD8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnD8.Image = My.Resources.Resources.b5688_BOT_WH
        Me.b5688_btnD8.Location = New System.Drawing.Point(634, 142)
        Me.b5688_btnD8.Name = "b5688_btnD8"
        Me.b5688_btnD8.Size = New System.Drawing.Size(23, 23)
        Me.b5688_btnD8.TabIndex = 245
        Me.b5688_btnD8.UseVisualStyleBackColor = True
        '
        'b5688_btnD7
        '
        Me.b5688_btnD7.AllowDrop = True
        Me.b5688_btnD7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnD7.Image = My.Resources.Resources.b5688_BOT_WH
        Me.b5688_btnD7.Location = New System.Drawing.Point(593, 142)
        Me.b5688_btnD7.Name = "b5688_btnD7"
        Me.b5688_btnD7.Size = New System.Drawing.Size(23, 23)
        Me.b5688_btnD7.TabIndex = 244
        Me.b5688_btnD7.UseVisualStyleBackColor = True
        '
        'b5688_btnD6
        '
        Me.b5688_btnD6.AllowDrop = True
        Me.b5688_btnD6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnD6.Image = My.Resources.Resources.b5688_BOT_WH
        Me.b5688_btnD6.Location = New System.Drawing.Point(553, 142)
        Me.b5688_btnD6.Name = "b5688_btnD6"
        Me.b5688_btnD6.Size = New System.Drawing.Size(23, 23)
        Me.b5688_btnD6.TabIndex = 243
        Me.b5688_btnD6.UseVisualStyleBackColor = True
        '
        'b5688_btnD2
        '
        Me.b5688_btnD2.AllowDrop = True
        Me.b5688_btnD2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnD2.Image = My.Resources.Resources.b5688_BOT_WH
        Me.b5688_btnD2.Location = New System.Drawing.Point(394, 142)
        Me.b5688_btnD2.Name = "b5688_btnD2"
        Me.b5688_btnD2.Size = New System.Drawing.Size(23, 23)
        Me.b5688_btnD2.TabIndex = 242
        Me.b5688_btnD2.UseVisualStyleBackColor = True
        '
        'b5688_btnD3
        '
        Me.b5688_btnD3.AllowDrop = True
        Me.b5688_btnD3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnD3.Image = My.Resources.Resources.b5688_BOT_WH
        Me.b5688_btnD3.Location = New System.Drawing.Point(433, 142)
        Me.b5688_btnD3.Name = "b5688_btnD3"
        Me.b5688_btnD3.Size = New System.Drawing.Size(23, 23)
        Me.b5688_btnD3.TabIndex = 241
        Me.b5688_btnD3.UseVisualStyleBackColor = True
        '
        'b5688_btnD4
        '
        Me.b5688_btnD4.AllowDrop = True
        Me.b5688_btnD4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnD4.Image = My.Resources.Resources.b5688_BOT_WH
        Me.b5688_btnD4.Location = New System.Drawing.Point(473, 142)
        Me.b5688_btnD4.Name = "b5688_btnD4"
        Me.b5688_btnD4.Size = New System.Drawing.Size(23, 23)
        Me.b5688_btnD4.TabIndex = 240
        Me.b5688_btnD4.UseVisualStyleBackColor = True
        '
        'b5688_btnD5
        '
        Me.b5688_btnD5.AllowDrop = True
        Me.b5688_btnD5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnD5.Image = My.Resources.Resources.b5688_BOT_WH
        Me.b5688_btnD5.Location = New System.Drawing.Point(513, 142)
        Me.b5688_btnD5.Name = "b5688_btnD5"
        Me.b5688_btnD5.Size = New System.Drawing.Size(23, 23)
        Me.b5688_btnD5.TabIndex = 239
        Me.b5688_btnD5.UseVisualStyleBackColor = True
        '
        'b5688_btnD1
        '
        Me.b5688_btnD1.AllowDrop = True
        Me.b5688_btnD1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688_btnD1.Image = My.Resources.Resources.b5688_BOT_WH
        Me.b5688_btnD1.Location = New System.Drawing.Point(353, 142)
        Me.b5688_btnD1.Name = "b5688_btnD1"
        Me.b5688_btnD1.Size = New System.Drawing.Size(23, 23)
        Me.b5688_btnD1.TabIndex = 238
        Me.b5688_btnD1.UseVisualStyleBackColor = True
        '
        'b5688_PicLED2
        '
        Me.b5688_PicLED2.Image = My.Resources.Resources.b5688_2
        Me.b5688_PicLED2.Location = New System.Drawing.Point(397, 102)
        Me.b5688_PicLED2.Name = "b5688_PicLED2"
        Me.b5688_PicLED2.Size = New System.Drawing.Size(19, 23)
        Me.b5688_PicLED2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688_PicLED2.TabIndex = 207
        Me.b5688_PicLED2.TabStop = False
        Me.b5688_PicLED2.Visible = False
        '
        'b5688_PicLED3
        '
        Me.b5688_PicLED3.Image = My.Resources.Resources.b5688_3
        Me.b5688_PicLED3.Location = New System.Drawing.Point(435, 102)
        Me.b5688_PicLED3.Name = "b5688_PicLED3"
        Me.b5688_PicLED3.Size = New System.Drawing.Size(19, 23)
        Me.b5688_PicLED3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688_PicLED3.TabIndex = 206
        Me.b5688_PicLED3.TabStop = False
        Me.b5688_PicLED3.Visible = False
        '
        'b5688_PicLED4
        '
        Me.b5688_PicLED4.Image = My.Resources.Resources.b5688_4
        Me.b5688_PicLED4.Location = New System.Drawing.Point(475, 102)
        Me.b5688_PicLED4.Name = "b5688_PicLED4"
        Me.b5688_PicLED4.Size = New System.Drawing.Size(19, 23)
        Me.b5688_PicLED4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688_PicLED4.TabIndex = 205
        Me.b5688_PicLED4.TabStop = False
        Me.b5688_PicLED4.Visible = False
        '
        'b5688_PicLED5
        '
        Me.b5688_PicLED5.Image = My.Resources.Resources.b5688_5
        Me.b5688_PicLED5.Location = New System.Drawing.Point(516, 102)
        Me.b5688_PicLED5.Name = "b5688_PicLED5"
        Me.b5688_PicLED5.Size = New System.Drawing.Size(19, 23)
        Me.b5688_PicLED5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688_PicLED5.TabIndex = 204
        Me.b5688_PicLED5.TabStop = False
        Me.b5688_PicLED5.Visible = False
        '
        'b5688_PicLED6
        '
        Me.b5688_PicLED6.Image = My.Resources.Resources.b5688_6
        Me.b5688_PicLED6.Location = New System.Drawing.Point(555, 102)
        Me.b5688_PicLED6.Name = "b5688_PicLED6"
        Me.b5688_PicLED6.Size = New System.Drawing.Size(19, 23)
        Me.b5688_PicLED6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688_PicLED6.TabIndex = 203
        Me.b5688_PicLED6.TabStop = False
        Me.b5688_PicLED6.Visible = False
        '
        'b5688_PicLED7
        '
        Me.b5688_PicLED7.Image = My.Resources.Resources.b5688_7
        Me.b5688_PicLED7.Location = New System.Drawing.Point(596, 102)
        Me.b5688_PicLED7.Name = "b5688_PicLED7"
        Me.b5688_PicLED7.Size = New System.Drawing.Size(19, 23)
        Me.b5688_PicLED7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688_PicLED7.TabIndex = 202
        Me.b5688_PicLED7.TabStop = False
        Me.b5688_PicLED7.Visible = False
        '
        'b5688_PicLED8
        '
        Me.b5688_PicLED8.Image = My.Resources.Resources.b5688_8
        Me.b5688_PicLED8.Location = New System.Drawing.Point(636, 102)
        Me.b5688_PicLED8.Name = "b5688_PicLED8"
        Me.b5688_PicLED8.Size = New System.Drawing.Size(19, 23)
        Me.b5688_PicLED8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688_PicLED8.TabIndex = 201
        Me.b5688_PicLED8.TabStop = False
        Me.b5688_PicLED8.Visible = False
        '
        'b5688_PicLED1
        '
        Me.b5688_PicLED1.Image = My.Resources.Resources.b5688_1
        Me.b5688_PicLED1.Location = New System.Drawing.Point(356, 102)
        Me.b5688_PicLED1.Name = "b5688_PicLED1"
        Me.b5688_PicLED1.Size = New System.Drawing.Size(19, 23)
        Me.b5688_PicLED1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688_PicLED1.TabIndex = 200
        Me.b5688_PicLED1.TabStop = False
        Me.b5688_PicLED1.Visible = False
        '
        'PicLight08_5688
        '
        Me.PicLight08_5688.BackColor = System.Drawing.Color.Transparent
        Me.PicLight08_5688.BackgroundImage = CType(resources.GetObject("PicLight08_5688.BackgroundImage"), System.Drawing.Image)
        Me.PicLight08_5688.Location = New System.Drawing.Point(256, 105)
        Me.PicLight08_5688.Name = "PicLight08_5688"
        Me.PicLight08_5688.Size = New System.Drawing.Size(16, 16)
        Me.PicLight08_5688.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicLight08_5688.TabIndex = 198
        Me.PicLight08_5688.TabStop = False
        '
        'PicLight07_5688
        '
        Me.PicLight07_5688.BackColor = System.Drawing.Color.Transparent
        Me.PicLight07_5688.BackgroundImage = CType(resources.GetObject("PicLight07_5688.BackgroundImage"), System.Drawing.Image)
        Me.PicLight07_5688.Location = New System.Drawing.Point(238, 105)
        Me.PicLight07_5688.Name = "PicLight07_5688"
        Me.PicLight07_5688.Size = New System.Drawing.Size(16, 16)
        Me.PicLight07_5688.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicLight07_5688.TabIndex = 197
        Me.PicLight07_5688.TabStop = False
        '
        'PicLight06_5688
        '
        Me.PicLight06_5688.BackColor = System.Drawing.Color.Transparent
        Me.PicLight06_5688.BackgroundImage = CType(resources.GetObject("PicLight06_5688.BackgroundImage"), System.Drawing.Image)
        Me.PicLight06_5688.Location = New System.Drawing.Point(219, 105)
        Me.PicLight06_5688.Name = "PicLight06_5688"
        Me.PicLight06_5688.Size = New System.Drawing.Size(16, 16)
        Me.PicLight06_5688.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicLight06_5688.TabIndex = 196
        Me.PicLight06_5688.TabStop = False
        '
        'PicLight05_5688
        '
        Me.PicLight05_5688.BackColor = System.Drawing.Color.Transparent
        Me.PicLight05_5688.BackgroundImage = CType(resources.GetObject("PicLight05_5688.BackgroundImage"), System.Drawing.Image)
        Me.PicLight05_5688.Location = New System.Drawing.Point(200, 105)
        Me.PicLight05_5688.Name = "PicLight05_5688"
        Me.PicLight05_5688.Size = New System.Drawing.Size(16, 16)
        Me.PicLight05_5688.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicLight05_5688.TabIndex = 195
        Me.PicLight05_5688.TabStop = False
        '
        'PicLight04_5688
        '
        Me.PicLight04_5688.BackColor = System.Drawing.Color.Transparent
        Me.PicLight04_5688.BackgroundImage = CType(resources.GetObject("PicLight04_5688.BackgroundImage"), System.Drawing.Image)
        Me.PicLight04_5688.Location = New System.Drawing.Point(182, 105)
        Me.PicLight04_5688.Name = "PicLight04_5688"
        Me.PicLight04_5688.Size = New System.Drawing.Size(16, 16)
        Me.PicLight04_5688.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicLight04_5688.TabIndex = 194
        Me.PicLight04_5688.TabStop = False
        '
        'PicLight03_5688
        '
        Me.PicLight03_5688.BackColor = System.Drawing.Color.Transparent
        Me.PicLight03_5688.BackgroundImage = CType(resources.GetObject("PicLight03_5688.BackgroundImage"), System.Drawing.Image)
        Me.PicLight03_5688.Location = New System.Drawing.Point(164, 105)
        Me.PicLight03_5688.Name = "PicLight03_5688"
        Me.PicLight03_5688.Size = New System.Drawing.Size(16, 16)
        Me.PicLight03_5688.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicLight03_5688.TabIndex = 193
        Me.PicLight03_5688.TabStop = False
        '
        'PicLight02_5688
        '
        Me.PicLight02_5688.BackColor = System.Drawing.Color.Transparent
        Me.PicLight02_5688.BackgroundImage = CType(resources.GetObject("PicLight02_5688.BackgroundImage"), System.Drawing.Image)
        Me.PicLight02_5688.Location = New System.Drawing.Point(146, 105)
        Me.PicLight02_5688.Name = "PicLight02_5688"
        Me.PicLight02_5688.Size = New System.Drawing.Size(16, 16)
        Me.PicLight02_5688.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicLight02_5688.TabIndex = 192
        Me.PicLight02_5688.TabStop = False
        '
        'PicLight01_5688
        '
        Me.PicLight01_5688.BackColor = System.Drawing.Color.Transparent
        Me.PicLight01_5688.BackgroundImage = CType(resources.GetObject("PicLight01_5688.BackgroundImage"), System.Drawing.Image)
        Me.PicLight01_5688.Location = New System.Drawing.Point(127, 105)
        Me.PicLight01_5688.Name = "PicLight01_5688"
        Me.PicLight01_5688.Size = New System.Drawing.Size(16, 16)
        Me.PicLight01_5688.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicLight01_5688.TabIndex = 191
        Me.PicLight01_5688.TabStop = False
        '
        'Pic5688
        '
        Me.Pic5688.BackgroundImage = My.Resources.Resources.b5688_Body
        Me.Pic5688.Location = New System.Drawing.Point(0, 39)
        Me.Pic5688.Name = "Pic5688"
        Me.Pic5688.Size = New System.Drawing.Size(1024, 190)
        Me.Pic5688.TabIndex = 0
        Me.Pic5688.TabStop = False
        '
        'b5688_ImageLED
        '
        Me.b5688_ImageLED.ImageStream = CType(resources.GetObject("b5688_ImageLED.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.b5688_ImageLED.TransparentColor = System.Drawing.Color.Transparent
        Me.b5688_ImageLED.Images.SetKeyName(0, "b5688_0.png")
        Me.b5688_ImageLED.Images.SetKeyName(1, "b5688_1.png")
        Me.b5688_ImageLED.Images.SetKeyName(2, "b5688_2.png")
        Me.b5688_ImageLED.Images.SetKeyName(3, "b5688_3.png")
        Me.b5688_ImageLED.Images.SetKeyName(4, "b5688_4.png")
        Me.b5688_ImageLED.Images.SetKeyName(5, "b5688_5.png")
        Me.b5688_ImageLED.Images.SetKeyName(6, "b5688_6.png")
        Me.b5688_ImageLED.Images.SetKeyName(7, "b5688_7.png")
        Me.b5688_ImageLED.Images.SetKeyName(8, "b5688_8.png")
        '
        'b5688_tmrLED
        '
        Me.b5688_tmrLED.Interval = 200
        '
        'b5688_trmPREV
        '
        Me.b5688_trmPREV.Interval = 200
        '
        'b5688_trmAll_Save
        '
        Me.b5688_trmAll_Save.Interval = 200
        '
        'b5688_trmOFF
        '
        Me.b5688_trmOFF.Interval = 200
        '
        'b5688_trmEDID
        '
        Me.b5688_trmEDID.Interval = 200
        '
        'Panel_new
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1037, 727)
        Me.Controls.Add(Me.Group5688)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Panel_new"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Panel_new"
        Me.TransparencyKey = System.Drawing.Color.Red
        Me.Group5688.ResumeLayout(False)
        Me.Group5688.PerformLayout()
        CType(Me.PicStatus_5688, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdBackPic_5688, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688_PicLED2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688_PicLED3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688_PicLED4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688_PicLED5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688_PicLED6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688_PicLED7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688_PicLED8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688_PicLED1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicLight08_5688, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicLight07_5688, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicLight06_5688, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicLight05_5688, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicLight04_5688, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicLight03_5688, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicLight02_5688, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicLight01_5688, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic5688, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
