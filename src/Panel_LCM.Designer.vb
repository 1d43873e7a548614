Partial Class Panel_LCM
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_LCM))
        Me.Group5688 = New System.Windows.Forms.GroupBox
        Me.PicStatus_5688 = New System.Windows.Forms.PictureBox
        Me.cmdBackPic_5688 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW24 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW24 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW22 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW22 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW21 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW21 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW20 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW20 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW19 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW19 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW18 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW18 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW17 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW17 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW16 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW16 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW23 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW23 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW15 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW15 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW14 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW14 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW13 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW13 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW12 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW12 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW11 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW11 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW10 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW10 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW09 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW09 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW08 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW08 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW07 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW07 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW06 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW06 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW05 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW05 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW04 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW04 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW03 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW03 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW02 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DW01 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW02 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_UW01 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_L08 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_L07 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_L06 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_L05 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_L04 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_L03 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_L02 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_L01 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_S8 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_S2 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_S3 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_S5 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_S4 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_S6 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_S7 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_S1 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_D8 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_D2 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_D3 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_D5 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_D4 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_D6 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_D7 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_D1 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_Light03 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_Light04 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_Light05 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_Light06 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_Light07 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_Light08 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_Light01 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_Light02 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_btnD8 = New System.Windows.Forms.Button
        Me.b5688LCM_btnD2 = New System.Windows.Forms.Button
        Me.b5688LCM_btnD3 = New System.Windows.Forms.Button
        Me.b5688LCM_btnD4 = New System.Windows.Forms.Button
        Me.b5688LCM_btnD5 = New System.Windows.Forms.Button
        Me.b5688LCM_btnD6 = New System.Windows.Forms.Button
        Me.b5688LCM_btnD7 = New System.Windows.Forms.Button
        Me.b5688LCM_btnD1 = New System.Windows.Forms.Button
        Me.b5688LCM_btnS8 = New System.Windows.Forms.Button
        Me.b5688LCM_btnS2 = New System.Windows.Forms.Button
        Me.b5688LCM_btnS3 = New System.Windows.Forms.Button
        Me.b5688LCM_btnS4 = New System.Windows.Forms.Button
        Me.b5688LCM_btnS5 = New System.Windows.Forms.Button
        Me.b5688LCM_btnS6 = New System.Windows.Forms.Button
        Me.b5688LCM_btnS7 = New System.Windows.Forms.Button
        Me.b5688LCM_btnS1 = New System.Windows.Forms.Button
        Me.b5688LCM_SOURCE1 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_SOURCE2 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_SourceLine = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DESTINATION1 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DESTINATION2 = New System.Windows.Forms.PictureBox
        Me.b5688LCM_DestLine = New System.Windows.Forms.PictureBox
        Me.b5688LCM_btnEDID = New System.Windows.Forms.Button
        Me.b5688LCM_btnLOCK = New System.Windows.Forms.Button
        Me.b5688LCM_btnSAVE = New System.Windows.Forms.Button
        Me.b5688LCM_btnPLAY = New System.Windows.Forms.Button
        Me.b5688LCM_EDID = New System.Windows.Forms.PictureBox
        Me.b5688LCM_LOCK = New System.Windows.Forms.PictureBox
        Me.b5688LCM_MEMORY = New System.Windows.Forms.PictureBox
        Me.b5688LCM_ENTER = New System.Windows.Forms.PictureBox
        Me.b5688LCM_RECALL = New System.Windows.Forms.PictureBox
        Me.b5688LCM_OFF = New System.Windows.Forms.PictureBox
        Me.b5688LCM_ALL = New System.Windows.Forms.PictureBox
        Me.b5688LCM_btnPREV = New System.Windows.Forms.Button
        Me.b5688LCM_btnOFF = New System.Windows.Forms.Button
        Me.b5688LCM_btnALL = New System.Windows.Forms.Button
        Me.b5688LCM_SYNELIN_LOGO = New System.Windows.Forms.PictureBox
        Me.PowerButtonLCM5688 = New System.Windows.Forms.Button
        Me.b5688_LABEL = New System.Windows.Forms.PictureBox
        Me.b5688_LCM = New System.Windows.Forms.PictureBox
        Me.Pic5688LCM = New System.Windows.Forms.PictureBox
        Me.b5688_ImageLED = New System.Windows.Forms.ImageList(Me.components)
        Me.b5688_tmrLED = New System.Windows.Forms.Timer(Me.components)
        Me.b5688_trmEDID = New System.Windows.Forms.Timer(Me.components)
        Me.b5688_trmOFF = New System.Windows.Forms.Timer(Me.components)
        Me.b5688_trmAll_Save = New System.Windows.Forms.Timer(Me.components)
        Me.b5688_trmPREV = New System.Windows.Forms.Timer(Me.components)
        Me.Group5688.SuspendLayout()
        CType(Me.PicStatus_5688, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdBackPic_5688, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DW01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_UW01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_L08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_L07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_L06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_L05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_L04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_L03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_L02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_L01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_S8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_S2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_S3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_S5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_S4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_S6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_S7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_S1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_D8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_D2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_D3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_D5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_D4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_D6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_D7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_Light03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_Light04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_Light05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_Light06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_Light07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_Light08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_Light01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_Light02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_SOURCE1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_SOURCE2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_SourceLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DESTINATION1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DESTINATION2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_DestLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_EDID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_LOCK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_MEMORY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_ENTER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_RECALL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_OFF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_ALL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688LCM_SYNELIN_LOGO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688_LABEL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b5688_LCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic5688LCM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Group5688
        '
        Me.Group5688.Controls.Add(Me.PicStatus_5688)
        Me.Group5688.Controls.Add(Me.cmdBackPic_5688)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW24)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW24)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW22)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW22)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW21)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW21)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW20)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW20)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW19)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW19)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW18)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW18)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW17)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW17)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW16)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW16)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW23)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW23)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW15)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW15)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW14)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW14)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW13)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW13)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW12)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW12)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW11)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW11)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW10)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW10)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW09)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW09)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW08)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW08)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW07)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW07)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW06)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW06)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW05)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW05)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW04)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW04)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW03)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW03)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW02)
        Me.Group5688.Controls.Add(Me.b5688LCM_DW01)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW02)
        Me.Group5688.Controls.Add(Me.b5688LCM_UW01)
        Me.Group5688.Controls.Add(Me.b5688LCM_L08)
        Me.Group5688.Controls.Add(Me.b5688LCM_L07)
        Me.Group5688.Controls.Add(Me.b5688LCM_L06)
        Me.Group5688.Controls.Add(Me.b5688LCM_L05)
        Me.Group5688.Controls.Add(Me.b5688LCM_L04)
        Me.Group5688.Controls.Add(Me.b5688LCM_L03)
        Me.Group5688.Controls.Add(Me.b5688LCM_L02)
        Me.Group5688.Controls.Add(Me.b5688LCM_L01)
        Me.Group5688.Controls.Add(Me.b5688LCM_S8)
        Me.Group5688.Controls.Add(Me.b5688LCM_S2)
        Me.Group5688.Controls.Add(Me.b5688LCM_S3)
        Me.Group5688.Controls.Add(Me.b5688LCM_S5)
        Me.Group5688.Controls.Add(Me.b5688LCM_S4)
        Me.Group5688.Controls.Add(Me.b5688LCM_S6)
        Me.Group5688.Controls.Add(Me.b5688LCM_S7)
        Me.Group5688.Controls.Add(Me.b5688LCM_S1)
        Me.Group5688.Controls.Add(Me.b5688LCM_D8)
        Me.Group5688.Controls.Add(Me.b5688LCM_D2)
        Me.Group5688.Controls.Add(Me.b5688LCM_D3)
        Me.Group5688.Controls.Add(Me.b5688LCM_D5)
        Me.Group5688.Controls.Add(Me.b5688LCM_D4)
        Me.Group5688.Controls.Add(Me.b5688LCM_D6)
        Me.Group5688.Controls.Add(Me.b5688LCM_D7)
        Me.Group5688.Controls.Add(Me.b5688LCM_D1)
        Me.Group5688.Controls.Add(Me.b5688LCM_Light03)
        Me.Group5688.Controls.Add(Me.b5688LCM_Light04)
        Me.Group5688.Controls.Add(Me.b5688LCM_Light05)
        Me.Group5688.Controls.Add(Me.b5688LCM_Light06)
        Me.Group5688.Controls.Add(Me.b5688LCM_Light07)
        Me.Group5688.Controls.Add(Me.b5688LCM_Light08)
        Me.Group5688.Controls.Add(Me.b5688LCM_Light01)
        Me.Group5688.Controls.Add(Me.b5688LCM_Light02)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnD8)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnD2)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnD3)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnD4)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnD5)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnD6)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnD7)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnD1)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnS8)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnS2)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnS3)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnS4)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnS5)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnS6)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnS7)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnS1)
        Me.Group5688.Controls.Add(Me.b5688LCM_SOURCE1)
        Me.Group5688.Controls.Add(Me.b5688LCM_SOURCE2)
        Me.Group5688.Controls.Add(Me.b5688LCM_SourceLine)
        Me.Group5688.Controls.Add(Me.b5688LCM_DESTINATION1)
        Me.Group5688.Controls.Add(Me.b5688LCM_DESTINATION2)
        Me.Group5688.Controls.Add(Me.b5688LCM_DestLine)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnEDID)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnLOCK)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnSAVE)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnPLAY)
        Me.Group5688.Controls.Add(Me.b5688LCM_EDID)
        Me.Group5688.Controls.Add(Me.b5688LCM_LOCK)
        Me.Group5688.Controls.Add(Me.b5688LCM_MEMORY)
        Me.Group5688.Controls.Add(Me.b5688LCM_ENTER)
        Me.Group5688.Controls.Add(Me.b5688LCM_RECALL)
        Me.Group5688.Controls.Add(Me.b5688LCM_OFF)
        Me.Group5688.Controls.Add(Me.b5688LCM_ALL)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnPREV)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnOFF)
        Me.Group5688.Controls.Add(Me.b5688LCM_btnALL)
        Me.Group5688.Controls.Add(Me.b5688LCM_SYNELIN_LOGO)
        Me.Group5688.Controls.Add(Me.PowerButtonLCM5688)
        Me.Group5688.Controls.Add(Me.b5688_LABEL)
        Me.Group5688.Controls.Add(Me.b5688_LCM)
        Me.Group5688.Controls.Add(Me.Pic5688LCM)
        Me.Group5688.Location = New System.Drawing.Point(0, -8)
        Me.Group5688.Name = "Group5688"
        Me.Group5688.Size = New System.Drawing.Size(1024, 229)
        Me.Group5688.TabIndex = 263
        Me.Group5688.TabStop = False
        '
        'PicStatus_5688
        '
        Me.PicStatus_5688.Image = My.Resources.Resources.b5688_STATUS_GRAY
        Me.PicStatus_5688.Location = New System.Drawing.Point(914, 11)
        Me.PicStatus_5688.Name = "PicStatus_5688"
        Me.PicStatus_5688.Size = New System.Drawing.Size(77, 31)
        Me.PicStatus_5688.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicStatus_5688.TabIndex = 376
        Me.PicStatus_5688.TabStop = False
        '
        'cmdBackPic_5688
        '
        Me.cmdBackPic_5688.Image = My.Resources.Resources.b5688_back_white
        Me.cmdBackPic_5688.Location = New System.Drawing.Point(993, 39)
        Me.cmdBackPic_5688.Name = "cmdBackPic_5688"
        Me.cmdBackPic_5688.Size = New System.Drawing.Size(29, 29)
        Me.cmdBackPic_5688.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdBackPic_5688.TabIndex = 375
        Me.cmdBackPic_5688.TabStop = False
        '
        'b5688LCM_DW24
        '
        Me.b5688LCM_DW24.Image = My.Resources.Resources.b5688LCM_E
        Me.b5688LCM_DW24.Location = New System.Drawing.Point(360, 146)
        Me.b5688LCM_DW24.Name = "b5688LCM_DW24"
        Me.b5688LCM_DW24.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW24.TabIndex = 374
        Me.b5688LCM_DW24.TabStop = False
        '
        'b5688LCM_UW24
        '
        Me.b5688LCM_UW24.Image = My.Resources.Resources.b5688LCM_E
        Me.b5688LCM_UW24.Location = New System.Drawing.Point(360, 124)
        Me.b5688LCM_UW24.Name = "b5688LCM_UW24"
        Me.b5688LCM_UW24.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW24.TabIndex = 350
        Me.b5688LCM_UW24.TabStop = False
        '
        'b5688LCM_DW22
        '
        Me.b5688LCM_DW22.Image = My.Resources.Resources.b5688LCM_E
        Me.b5688LCM_DW22.Location = New System.Drawing.Point(336, 146)
        Me.b5688LCM_DW22.Name = "b5688LCM_DW22"
        Me.b5688LCM_DW22.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW22.TabIndex = 373
        Me.b5688LCM_DW22.TabStop = False
        '
        'b5688LCM_UW22
        '
        Me.b5688LCM_UW22.Image = My.Resources.Resources.b5688LCM_E
        Me.b5688LCM_UW22.Location = New System.Drawing.Point(336, 124)
        Me.b5688LCM_UW22.Name = "b5688LCM_UW22"
        Me.b5688LCM_UW22.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW22.TabIndex = 349
        Me.b5688LCM_UW22.TabStop = False
        '
        'b5688LCM_DW21
        '
        Me.b5688LCM_DW21.Image = My.Resources.Resources.b5688LCM_E
        Me.b5688LCM_DW21.Location = New System.Drawing.Point(324, 146)
        Me.b5688LCM_DW21.Name = "b5688LCM_DW21"
        Me.b5688LCM_DW21.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW21.TabIndex = 372
        Me.b5688LCM_DW21.TabStop = False
        '
        'b5688LCM_UW21
        '
        Me.b5688LCM_UW21.Image = My.Resources.Resources.b5688LCM_7
        Me.b5688LCM_UW21.Location = New System.Drawing.Point(324, 124)
        Me.b5688LCM_UW21.Name = "b5688LCM_UW21"
        Me.b5688LCM_UW21.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW21.TabIndex = 348
        Me.b5688LCM_UW21.TabStop = False
        '
        'b5688LCM_DW20
        '
        Me.b5688LCM_DW20.Image = My.Resources.Resources.b5688LCM_E
        Me.b5688LCM_DW20.Location = New System.Drawing.Point(312, 146)
        Me.b5688LCM_DW20.Name = "b5688LCM_DW20"
        Me.b5688LCM_DW20.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW20.TabIndex = 371
        Me.b5688LCM_DW20.TabStop = False
        '
        'b5688LCM_UW20
        '
        Me.b5688LCM_UW20.Image = My.Resources.Resources.b5688LCM_E
        Me.b5688LCM_UW20.Location = New System.Drawing.Point(312, 124)
        Me.b5688LCM_UW20.Name = "b5688LCM_UW20"
        Me.b5688LCM_UW20.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW20.TabIndex = 347
        Me.b5688LCM_UW20.TabStop = False
        '
        'b5688LCM_DW19
        '
        Me.b5688LCM_DW19.Image = My.Resources.Resources.b5688LCM_E
        Me.b5688LCM_DW19.Location = New System.Drawing.Point(300, 146)
        Me.b5688LCM_DW19.Name = "b5688LCM_DW19"
        Me.b5688LCM_DW19.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW19.TabIndex = 370
        Me.b5688LCM_DW19.TabStop = False
        '
        'b5688LCM_UW19
        '
        Me.b5688LCM_UW19.Image = My.Resources.Resources.b5688LCM_6
        Me.b5688LCM_UW19.Location = New System.Drawing.Point(300, 124)
        Me.b5688LCM_UW19.Name = "b5688LCM_UW19"
        Me.b5688LCM_UW19.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW19.TabIndex = 346
        Me.b5688LCM_UW19.TabStop = False
        '
        'b5688LCM_DW18
        '
        Me.b5688LCM_DW18.Image = My.Resources.Resources.b5688LCM_E
        Me.b5688LCM_DW18.Location = New System.Drawing.Point(288, 146)
        Me.b5688LCM_DW18.Name = "b5688LCM_DW18"
        Me.b5688LCM_DW18.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW18.TabIndex = 369
        Me.b5688LCM_DW18.TabStop = False
        '
        'b5688LCM_UW18
        '
        Me.b5688LCM_UW18.Image = My.Resources.Resources.b5688LCM_E
        Me.b5688LCM_UW18.Location = New System.Drawing.Point(288, 124)
        Me.b5688LCM_UW18.Name = "b5688LCM_UW18"
        Me.b5688LCM_UW18.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW18.TabIndex = 345
        Me.b5688LCM_UW18.TabStop = False
        '
        'b5688LCM_DW17
        '
        Me.b5688LCM_DW17.Image = My.Resources.Resources.b5688LCM_E
        Me.b5688LCM_DW17.Location = New System.Drawing.Point(276, 146)
        Me.b5688LCM_DW17.Name = "b5688LCM_DW17"
        Me.b5688LCM_DW17.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW17.TabIndex = 368
        Me.b5688LCM_DW17.TabStop = False
        '
        'b5688LCM_UW17
        '
        Me.b5688LCM_UW17.Image = My.Resources.Resources.b5688LCM_5
        Me.b5688LCM_UW17.Location = New System.Drawing.Point(276, 124)
        Me.b5688LCM_UW17.Name = "b5688LCM_UW17"
        Me.b5688LCM_UW17.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW17.TabIndex = 344
        Me.b5688LCM_UW17.TabStop = False
        '
        'b5688LCM_DW16
        '
        Me.b5688LCM_DW16.Image = My.Resources.Resources.b5688LCM_E
        Me.b5688LCM_DW16.Location = New System.Drawing.Point(264, 146)
        Me.b5688LCM_DW16.Name = "b5688LCM_DW16"
        Me.b5688LCM_DW16.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW16.TabIndex = 367
        Me.b5688LCM_DW16.TabStop = False
        '
        'b5688LCM_UW16
        '
        Me.b5688LCM_UW16.Image = My.Resources.Resources.b5688LCM_E
        Me.b5688LCM_UW16.Location = New System.Drawing.Point(264, 124)
        Me.b5688LCM_UW16.Name = "b5688LCM_UW16"
        Me.b5688LCM_UW16.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW16.TabIndex = 343
        Me.b5688LCM_UW16.TabStop = False
        '
        'b5688LCM_DW23
        '
        Me.b5688LCM_DW23.Image = My.Resources.Resources.b5688LCM_E
        Me.b5688LCM_DW23.Location = New System.Drawing.Point(348, 146)
        Me.b5688LCM_DW23.Name = "b5688LCM_DW23"
        Me.b5688LCM_DW23.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW23.TabIndex = 366
        Me.b5688LCM_DW23.TabStop = False
        '
        'b5688LCM_UW23
        '
        Me.b5688LCM_UW23.Image = My.Resources.Resources.b5688LCM_8
        Me.b5688LCM_UW23.Location = New System.Drawing.Point(348, 124)
        Me.b5688LCM_UW23.Name = "b5688LCM_UW23"
        Me.b5688LCM_UW23.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW23.TabIndex = 342
        Me.b5688LCM_UW23.TabStop = False
        '
        'b5688LCM_DW15
        '
        Me.b5688LCM_DW15.Image = My.Resources.Resources.b5688LCM_E
        Me.b5688LCM_DW15.Location = New System.Drawing.Point(252, 146)
        Me.b5688LCM_DW15.Name = "b5688LCM_DW15"
        Me.b5688LCM_DW15.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW15.TabIndex = 365
        Me.b5688LCM_DW15.TabStop = False
        '
        'b5688LCM_UW15
        '
        Me.b5688LCM_UW15.Image = My.Resources.Resources.b5688LCM_4
        Me.b5688LCM_UW15.Location = New System.Drawing.Point(252, 124)
        Me.b5688LCM_UW15.Name = "b5688LCM_UW15"
        Me.b5688LCM_UW15.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW15.TabIndex = 341
        Me.b5688LCM_UW15.TabStop = False
        '
        'b5688LCM_DW14
        '
        Me.b5688LCM_DW14.Image = My.Resources.Resources.b5688LCM_D
        Me.b5688LCM_DW14.Location = New System.Drawing.Point(240, 146)
        Me.b5688LCM_DW14.Name = "b5688LCM_DW14"
        Me.b5688LCM_DW14.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW14.TabIndex = 364
        Me.b5688LCM_DW14.TabStop = False
        '
        'b5688LCM_UW14
        '
        Me.b5688LCM_UW14.Image = My.Resources.Resources.b5688LCM_E
        Me.b5688LCM_UW14.Location = New System.Drawing.Point(240, 124)
        Me.b5688LCM_UW14.Name = "b5688LCM_UW14"
        Me.b5688LCM_UW14.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW14.TabIndex = 340
        Me.b5688LCM_UW14.TabStop = False
        '
        'b5688LCM_DW13
        '
        Me.b5688LCM_DW13.Image = My.Resources.Resources.b5688LCM_O
        Me.b5688LCM_DW13.Location = New System.Drawing.Point(228, 146)
        Me.b5688LCM_DW13.Name = "b5688LCM_DW13"
        Me.b5688LCM_DW13.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW13.TabIndex = 363
        Me.b5688LCM_DW13.TabStop = False
        '
        'b5688LCM_UW13
        '
        Me.b5688LCM_UW13.Image = My.Resources.Resources.b5688LCM_3
        Me.b5688LCM_UW13.Location = New System.Drawing.Point(228, 124)
        Me.b5688LCM_UW13.Name = "b5688LCM_UW13"
        Me.b5688LCM_UW13.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW13.TabIndex = 339
        Me.b5688LCM_UW13.TabStop = False
        '
        'b5688LCM_DW12
        '
        Me.b5688LCM_DW12.Image = My.Resources.Resources.b5688LCM_M
        Me.b5688LCM_DW12.Location = New System.Drawing.Point(216, 146)
        Me.b5688LCM_DW12.Name = "b5688LCM_DW12"
        Me.b5688LCM_DW12.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW12.TabIndex = 362
        Me.b5688LCM_DW12.TabStop = False
        '
        'b5688LCM_UW12
        '
        Me.b5688LCM_UW12.Image = My.Resources.Resources.b5688LCM_E
        Me.b5688LCM_UW12.Location = New System.Drawing.Point(216, 124)
        Me.b5688LCM_UW12.Name = "b5688LCM_UW12"
        Me.b5688LCM_UW12.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW12.TabIndex = 338
        Me.b5688LCM_UW12.TabStop = False
        '
        'b5688LCM_DW11
        '
        Me.b5688LCM_DW11.Image = My.Resources.Resources.b5688LCM_E
        Me.b5688LCM_DW11.Location = New System.Drawing.Point(204, 146)
        Me.b5688LCM_DW11.Name = "b5688LCM_DW11"
        Me.b5688LCM_DW11.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW11.TabIndex = 361
        Me.b5688LCM_DW11.TabStop = False
        '
        'b5688LCM_UW11
        '
        Me.b5688LCM_UW11.Image = My.Resources.Resources.b5688LCM_2
        Me.b5688LCM_UW11.Location = New System.Drawing.Point(204, 124)
        Me.b5688LCM_UW11.Name = "b5688LCM_UW11"
        Me.b5688LCM_UW11.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW11.TabIndex = 337
        Me.b5688LCM_UW11.TabStop = False
        '
        'b5688LCM_DW10
        '
        Me.b5688LCM_DW10.Image = My.Resources.Resources.b5688LCM_G
        Me.b5688LCM_DW10.Location = New System.Drawing.Point(192, 146)
        Me.b5688LCM_DW10.Name = "b5688LCM_DW10"
        Me.b5688LCM_DW10.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW10.TabIndex = 360
        Me.b5688LCM_DW10.TabStop = False
        '
        'b5688LCM_UW10
        '
        Me.b5688LCM_UW10.Image = My.Resources.Resources.b5688LCM_E
        Me.b5688LCM_UW10.Location = New System.Drawing.Point(192, 124)
        Me.b5688LCM_UW10.Name = "b5688LCM_UW10"
        Me.b5688LCM_UW10.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW10.TabIndex = 336
        Me.b5688LCM_UW10.TabStop = False
        '
        'b5688LCM_DW09
        '
        Me.b5688LCM_DW09.Image = My.Resources.Resources.b5688LCM_N
        Me.b5688LCM_DW09.Location = New System.Drawing.Point(180, 146)
        Me.b5688LCM_DW09.Name = "b5688LCM_DW09"
        Me.b5688LCM_DW09.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW09.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW09.TabIndex = 359
        Me.b5688LCM_DW09.TabStop = False
        '
        'b5688LCM_UW09
        '
        Me.b5688LCM_UW09.Image = My.Resources.Resources.b5688LCM_1
        Me.b5688LCM_UW09.Location = New System.Drawing.Point(180, 124)
        Me.b5688LCM_UW09.Name = "b5688LCM_UW09"
        Me.b5688LCM_UW09.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW09.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW09.TabIndex = 335
        Me.b5688LCM_UW09.TabStop = False
        '
        'b5688LCM_DW08
        '
        Me.b5688LCM_DW08.Image = My.Resources.Resources.b5688LCM_I
        Me.b5688LCM_DW08.Location = New System.Drawing.Point(168, 146)
        Me.b5688LCM_DW08.Name = "b5688LCM_DW08"
        Me.b5688LCM_DW08.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW08.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW08.TabIndex = 358
        Me.b5688LCM_DW08.TabStop = False
        '
        'b5688LCM_UW08
        '
        Me.b5688LCM_UW08.Image = My.Resources.Resources.b5688LCM_E
        Me.b5688LCM_UW08.Location = New System.Drawing.Point(168, 124)
        Me.b5688LCM_UW08.Name = "b5688LCM_UW08"
        Me.b5688LCM_UW08.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW08.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW08.TabIndex = 334
        Me.b5688LCM_UW08.TabStop = False
        '
        'b5688LCM_DW07
        '
        Me.b5688LCM_DW07.Image = My.Resources.Resources.b5688LCM_symbol_1
        Me.b5688LCM_DW07.Location = New System.Drawing.Point(156, 146)
        Me.b5688LCM_DW07.Name = "b5688LCM_DW07"
        Me.b5688LCM_DW07.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW07.TabIndex = 357
        Me.b5688LCM_DW07.TabStop = False
        '
        'b5688LCM_UW07
        '
        Me.b5688LCM_UW07.Image = My.Resources.Resources.b5688LCM_symbol_1
        Me.b5688LCM_UW07.Location = New System.Drawing.Point(156, 124)
        Me.b5688LCM_UW07.Name = "b5688LCM_UW07"
        Me.b5688LCM_UW07.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW07.TabIndex = 333
        Me.b5688LCM_UW07.TabStop = False
        '
        'b5688LCM_DW06
        '
        Me.b5688LCM_DW06.Image = My.Resources.Resources.b5688LCM_T
        Me.b5688LCM_DW06.Location = New System.Drawing.Point(144, 146)
        Me.b5688LCM_DW06.Name = "b5688LCM_DW06"
        Me.b5688LCM_DW06.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW06.TabIndex = 356
        Me.b5688LCM_DW06.TabStop = False
        '
        'b5688LCM_UW06
        '
        Me.b5688LCM_UW06.Image = My.Resources.Resources.b5688LCM_K
        Me.b5688LCM_UW06.Location = New System.Drawing.Point(144, 124)
        Me.b5688LCM_UW06.Name = "b5688LCM_UW06"
        Me.b5688LCM_UW06.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW06.TabIndex = 332
        Me.b5688LCM_UW06.TabStop = False
        '
        'b5688LCM_DW05
        '
        Me.b5688LCM_DW05.Image = My.Resources.Resources.b5688LCM_U
        Me.b5688LCM_DW05.Location = New System.Drawing.Point(132, 146)
        Me.b5688LCM_DW05.Name = "b5688LCM_DW05"
        Me.b5688LCM_DW05.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW05.TabIndex = 355
        Me.b5688LCM_DW05.TabStop = False
        '
        'b5688LCM_UW05
        '
        Me.b5688LCM_UW05.Image = My.Resources.Resources.b5688LCM_U
        Me.b5688LCM_UW05.Location = New System.Drawing.Point(132, 124)
        Me.b5688LCM_UW05.Name = "b5688LCM_UW05"
        Me.b5688LCM_UW05.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW05.TabIndex = 331
        Me.b5688LCM_UW05.TabStop = False
        '
        'b5688LCM_DW04
        '
        Me.b5688LCM_DW04.Image = My.Resources.Resources.b5688LCM_P
        Me.b5688LCM_DW04.Location = New System.Drawing.Point(120, 146)
        Me.b5688LCM_DW04.Name = "b5688LCM_DW04"
        Me.b5688LCM_DW04.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW04.TabIndex = 354
        Me.b5688LCM_DW04.TabStop = False
        '
        'b5688LCM_UW04
        '
        Me.b5688LCM_UW04.Image = My.Resources.Resources.b5688LCM_P
        Me.b5688LCM_UW04.Location = New System.Drawing.Point(120, 124)
        Me.b5688LCM_UW04.Name = "b5688LCM_UW04"
        Me.b5688LCM_UW04.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW04.TabIndex = 330
        Me.b5688LCM_UW04.TabStop = False
        '
        'b5688LCM_DW03
        '
        Me.b5688LCM_DW03.Image = My.Resources.Resources.b5688LCM_N
        Me.b5688LCM_DW03.Location = New System.Drawing.Point(108, 146)
        Me.b5688LCM_DW03.Name = "b5688LCM_DW03"
        Me.b5688LCM_DW03.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW03.TabIndex = 353
        Me.b5688LCM_DW03.TabStop = False
        '
        'b5688LCM_UW03
        '
        Me.b5688LCM_UW03.Image = My.Resources.Resources.b5688LCM_T
        Me.b5688LCM_UW03.Location = New System.Drawing.Point(108, 124)
        Me.b5688LCM_UW03.Name = "b5688LCM_UW03"
        Me.b5688LCM_UW03.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW03.TabIndex = 329
        Me.b5688LCM_UW03.TabStop = False
        '
        'b5688LCM_DW02
        '
        Me.b5688LCM_DW02.Image = My.Resources.Resources.b5688LCM_I
        Me.b5688LCM_DW02.Location = New System.Drawing.Point(96, 146)
        Me.b5688LCM_DW02.Name = "b5688LCM_DW02"
        Me.b5688LCM_DW02.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW02.TabIndex = 352
        Me.b5688LCM_DW02.TabStop = False
        '
        'b5688LCM_DW01
        '
        Me.b5688LCM_DW01.Image = My.Resources.Resources.b5688LCM__
        Me.b5688LCM_DW01.Location = New System.Drawing.Point(84, 146)
        Me.b5688LCM_DW01.Name = "b5688LCM_DW01"
        Me.b5688LCM_DW01.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_DW01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DW01.TabIndex = 351
        Me.b5688LCM_DW01.TabStop = False
        '
        'b5688LCM_UW02
        '
        Me.b5688LCM_UW02.Image = My.Resources.Resources.b5688LCM_U
        Me.b5688LCM_UW02.Location = New System.Drawing.Point(96, 124)
        Me.b5688LCM_UW02.Name = "b5688LCM_UW02"
        Me.b5688LCM_UW02.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW02.TabIndex = 328
        Me.b5688LCM_UW02.TabStop = False
        '
        'b5688LCM_UW01
        '
        Me.b5688LCM_UW01.Image = My.Resources.Resources.b5688LCM_O
        Me.b5688LCM_UW01.Location = New System.Drawing.Point(84, 124)
        Me.b5688LCM_UW01.Name = "b5688LCM_UW01"
        Me.b5688LCM_UW01.Size = New System.Drawing.Size(12, 21)
        Me.b5688LCM_UW01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_UW01.TabIndex = 327
        Me.b5688LCM_UW01.TabStop = False
        '
        'b5688LCM_L08
        '
        Me.b5688LCM_L08.Image = My.Resources.Resources.b5688LCM_LI_8
        Me.b5688LCM_L08.Location = New System.Drawing.Point(627, 114)
        Me.b5688LCM_L08.Name = "b5688LCM_L08"
        Me.b5688LCM_L08.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_L08.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_L08.TabIndex = 326
        Me.b5688LCM_L08.TabStop = False
        '
        'b5688LCM_L07
        '
        Me.b5688LCM_L07.Image = My.Resources.Resources.b5688LCM_LI_7
        Me.b5688LCM_L07.Location = New System.Drawing.Point(611, 114)
        Me.b5688LCM_L07.Name = "b5688LCM_L07"
        Me.b5688LCM_L07.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_L07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_L07.TabIndex = 325
        Me.b5688LCM_L07.TabStop = False
        '
        'b5688LCM_L06
        '
        Me.b5688LCM_L06.Image = My.Resources.Resources.b5688LCM_LI_6
        Me.b5688LCM_L06.Location = New System.Drawing.Point(595, 114)
        Me.b5688LCM_L06.Name = "b5688LCM_L06"
        Me.b5688LCM_L06.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_L06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_L06.TabIndex = 324
        Me.b5688LCM_L06.TabStop = False
        '
        'b5688LCM_L05
        '
        Me.b5688LCM_L05.Image = My.Resources.Resources.b5688LCM_LI_5
        Me.b5688LCM_L05.Location = New System.Drawing.Point(578, 114)
        Me.b5688LCM_L05.Name = "b5688LCM_L05"
        Me.b5688LCM_L05.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_L05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_L05.TabIndex = 323
        Me.b5688LCM_L05.TabStop = False
        '
        'b5688LCM_L04
        '
        Me.b5688LCM_L04.Image = My.Resources.Resources.b5688LCM_LI_4
        Me.b5688LCM_L04.Location = New System.Drawing.Point(562, 114)
        Me.b5688LCM_L04.Name = "b5688LCM_L04"
        Me.b5688LCM_L04.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_L04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_L04.TabIndex = 322
        Me.b5688LCM_L04.TabStop = False
        '
        'b5688LCM_L03
        '
        Me.b5688LCM_L03.Image = My.Resources.Resources.b5688LCM_LI_3
        Me.b5688LCM_L03.Location = New System.Drawing.Point(546, 114)
        Me.b5688LCM_L03.Name = "b5688LCM_L03"
        Me.b5688LCM_L03.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_L03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_L03.TabIndex = 321
        Me.b5688LCM_L03.TabStop = False
        '
        'b5688LCM_L02
        '
        Me.b5688LCM_L02.Image = My.Resources.Resources.b5688LCM_LI_2
        Me.b5688LCM_L02.Location = New System.Drawing.Point(529, 114)
        Me.b5688LCM_L02.Name = "b5688LCM_L02"
        Me.b5688LCM_L02.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_L02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_L02.TabIndex = 320
        Me.b5688LCM_L02.TabStop = False
        '
        'b5688LCM_L01
        '
        Me.b5688LCM_L01.Image = My.Resources.Resources.b5688LCM_LI_1
        Me.b5688LCM_L01.Location = New System.Drawing.Point(514, 114)
        Me.b5688LCM_L01.Name = "b5688LCM_L01"
        Me.b5688LCM_L01.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_L01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_L01.TabIndex = 319
        Me.b5688LCM_L01.TabStop = False
        '
        'b5688LCM_S8
        '
        Me.b5688LCM_S8.Image = My.Resources.Resources.b5688LCM_BT_8_DN
        Me.b5688LCM_S8.Location = New System.Drawing.Point(936, 142)
        Me.b5688LCM_S8.Name = "b5688LCM_S8"
        Me.b5688LCM_S8.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_S8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_S8.TabIndex = 318
        Me.b5688LCM_S8.TabStop = False
        '
        'b5688LCM_S2
        '
        Me.b5688LCM_S2.Image = My.Resources.Resources.b5688LCM_BT_2_DN
        Me.b5688LCM_S2.Location = New System.Drawing.Point(743, 142)
        Me.b5688LCM_S2.Name = "b5688LCM_S2"
        Me.b5688LCM_S2.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_S2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_S2.TabIndex = 317
        Me.b5688LCM_S2.TabStop = False
        '
        'b5688LCM_S3
        '
        Me.b5688LCM_S3.Image = My.Resources.Resources.b5688LCM_BT_3_DN
        Me.b5688LCM_S3.Location = New System.Drawing.Point(775, 142)
        Me.b5688LCM_S3.Name = "b5688LCM_S3"
        Me.b5688LCM_S3.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_S3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_S3.TabIndex = 316
        Me.b5688LCM_S3.TabStop = False
        '
        'b5688LCM_S5
        '
        Me.b5688LCM_S5.Image = My.Resources.Resources.b5688LCM_BT_5_DN
        Me.b5688LCM_S5.Location = New System.Drawing.Point(840, 142)
        Me.b5688LCM_S5.Name = "b5688LCM_S5"
        Me.b5688LCM_S5.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_S5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_S5.TabIndex = 315
        Me.b5688LCM_S5.TabStop = False
        '
        'b5688LCM_S4
        '
        Me.b5688LCM_S4.Image = My.Resources.Resources.b5688LCM_BT_4_DN
        Me.b5688LCM_S4.Location = New System.Drawing.Point(807, 142)
        Me.b5688LCM_S4.Name = "b5688LCM_S4"
        Me.b5688LCM_S4.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_S4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_S4.TabIndex = 314
        Me.b5688LCM_S4.TabStop = False
        '
        'b5688LCM_S6
        '
        Me.b5688LCM_S6.Image = My.Resources.Resources.b5688LCM_BT_6_DN
        Me.b5688LCM_S6.Location = New System.Drawing.Point(871, 142)
        Me.b5688LCM_S6.Name = "b5688LCM_S6"
        Me.b5688LCM_S6.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_S6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_S6.TabIndex = 313
        Me.b5688LCM_S6.TabStop = False
        '
        'b5688LCM_S7
        '
        Me.b5688LCM_S7.Image = My.Resources.Resources.b5688LCM_BT_7_DN
        Me.b5688LCM_S7.Location = New System.Drawing.Point(903, 142)
        Me.b5688LCM_S7.Name = "b5688LCM_S7"
        Me.b5688LCM_S7.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_S7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_S7.TabIndex = 312
        Me.b5688LCM_S7.TabStop = False
        '
        'b5688LCM_S1
        '
        Me.b5688LCM_S1.Image = My.Resources.Resources.b5688LCM_BT_1_DN
        Me.b5688LCM_S1.Location = New System.Drawing.Point(709, 142)
        Me.b5688LCM_S1.Name = "b5688LCM_S1"
        Me.b5688LCM_S1.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_S1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_S1.TabIndex = 311
        Me.b5688LCM_S1.TabStop = False
        '
        'b5688LCM_D8
        '
        Me.b5688LCM_D8.Image = My.Resources.Resources.b5688LCM_BT_8_UP
        Me.b5688LCM_D8.Location = New System.Drawing.Point(936, 88)
        Me.b5688LCM_D8.Name = "b5688LCM_D8"
        Me.b5688LCM_D8.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_D8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_D8.TabIndex = 310
        Me.b5688LCM_D8.TabStop = False
        '
        'b5688LCM_D2
        '
        Me.b5688LCM_D2.Image = My.Resources.Resources.b5688LCM_BT_2_UP
        Me.b5688LCM_D2.Location = New System.Drawing.Point(743, 88)
        Me.b5688LCM_D2.Name = "b5688LCM_D2"
        Me.b5688LCM_D2.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_D2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_D2.TabIndex = 309
        Me.b5688LCM_D2.TabStop = False
        '
        'b5688LCM_D3
        '
        Me.b5688LCM_D3.Image = My.Resources.Resources.b5688LCM_BT_3_UP
        Me.b5688LCM_D3.Location = New System.Drawing.Point(775, 88)
        Me.b5688LCM_D3.Name = "b5688LCM_D3"
        Me.b5688LCM_D3.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_D3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_D3.TabIndex = 308
        Me.b5688LCM_D3.TabStop = False
        '
        'b5688LCM_D5
        '
        Me.b5688LCM_D5.Image = My.Resources.Resources.b5688LCM_BT_5_UP
        Me.b5688LCM_D5.Location = New System.Drawing.Point(840, 88)
        Me.b5688LCM_D5.Name = "b5688LCM_D5"
        Me.b5688LCM_D5.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_D5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_D5.TabIndex = 306
        Me.b5688LCM_D5.TabStop = False
        '
        'b5688LCM_D4
        '
        Me.b5688LCM_D4.Image = My.Resources.Resources.b5688LCM_BT_4_UP
        Me.b5688LCM_D4.Location = New System.Drawing.Point(807, 88)
        Me.b5688LCM_D4.Name = "b5688LCM_D4"
        Me.b5688LCM_D4.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_D4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_D4.TabIndex = 305
        Me.b5688LCM_D4.TabStop = False
        '
        'b5688LCM_D6
        '
        Me.b5688LCM_D6.Image = My.Resources.Resources.b5688LCM_BT_6_UP
        Me.b5688LCM_D6.Location = New System.Drawing.Point(871, 88)
        Me.b5688LCM_D6.Name = "b5688LCM_D6"
        Me.b5688LCM_D6.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_D6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_D6.TabIndex = 304
        Me.b5688LCM_D6.TabStop = False
        '
        'b5688LCM_D7
        '
        Me.b5688LCM_D7.Image = My.Resources.Resources.b5688LCM_BT_7_UP
        Me.b5688LCM_D7.Location = New System.Drawing.Point(903, 88)
        Me.b5688LCM_D7.Name = "b5688LCM_D7"
        Me.b5688LCM_D7.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_D7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_D7.TabIndex = 303
        Me.b5688LCM_D7.TabStop = False
        '
        'b5688LCM_D1
        '
        Me.b5688LCM_D1.Image = My.Resources.Resources.b5688LCM_BT_1_UP
        Me.b5688LCM_D1.Location = New System.Drawing.Point(709, 88)
        Me.b5688LCM_D1.Name = "b5688LCM_D1"
        Me.b5688LCM_D1.Size = New System.Drawing.Size(9, 9)
        Me.b5688LCM_D1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_D1.TabIndex = 302
        Me.b5688LCM_D1.TabStop = False
        '
        'b5688LCM_Light03
        '
        Me.b5688LCM_Light03.BackColor = System.Drawing.Color.Transparent
        Me.b5688LCM_Light03.BackgroundImage = My.Resources.Resources.b5688LCM_LIGHT_WHITE
        Me.b5688LCM_Light03.Location = New System.Drawing.Point(544, 94)
        Me.b5688LCM_Light03.Name = "b5688LCM_Light03"
        Me.b5688LCM_Light03.Size = New System.Drawing.Size(16, 16)
        Me.b5688LCM_Light03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_Light03.TabIndex = 301
        Me.b5688LCM_Light03.TabStop = False
        '
        'b5688LCM_Light04
        '
        Me.b5688LCM_Light04.BackColor = System.Drawing.Color.Transparent
        Me.b5688LCM_Light04.BackgroundImage = My.Resources.Resources.b5688LCM_LIGHT_WHITE
        Me.b5688LCM_Light04.Location = New System.Drawing.Point(560, 94)
        Me.b5688LCM_Light04.Name = "b5688LCM_Light04"
        Me.b5688LCM_Light04.Size = New System.Drawing.Size(16, 16)
        Me.b5688LCM_Light04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_Light04.TabIndex = 300
        Me.b5688LCM_Light04.TabStop = False
        '
        'b5688LCM_Light05
        '
        Me.b5688LCM_Light05.BackColor = System.Drawing.Color.Transparent
        Me.b5688LCM_Light05.BackgroundImage = My.Resources.Resources.b5688LCM_LIGHT_WHITE
        Me.b5688LCM_Light05.Location = New System.Drawing.Point(576, 94)
        Me.b5688LCM_Light05.Name = "b5688LCM_Light05"
        Me.b5688LCM_Light05.Size = New System.Drawing.Size(16, 16)
        Me.b5688LCM_Light05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_Light05.TabIndex = 299
        Me.b5688LCM_Light05.TabStop = False
        '
        'b5688LCM_Light06
        '
        Me.b5688LCM_Light06.BackColor = System.Drawing.Color.Transparent
        Me.b5688LCM_Light06.BackgroundImage = My.Resources.Resources.b5688LCM_LIGHT_WHITE
        Me.b5688LCM_Light06.Location = New System.Drawing.Point(592, 94)
        Me.b5688LCM_Light06.Name = "b5688LCM_Light06"
        Me.b5688LCM_Light06.Size = New System.Drawing.Size(16, 16)
        Me.b5688LCM_Light06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_Light06.TabIndex = 298
        Me.b5688LCM_Light06.TabStop = False
        '
        'b5688LCM_Light07
        '
        Me.b5688LCM_Light07.BackColor = System.Drawing.Color.Transparent
        Me.b5688LCM_Light07.BackgroundImage = My.Resources.Resources.b5688LCM_LIGHT_WHITE
        Me.b5688LCM_Light07.Location = New System.Drawing.Point(608, 94)
        Me.b5688LCM_Light07.Name = "b5688LCM_Light07"
        Me.b5688LCM_Light07.Size = New System.Drawing.Size(16, 16)
        Me.b5688LCM_Light07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_Light07.TabIndex = 297
        Me.b5688LCM_Light07.TabStop = False
        '
        'b5688LCM_Light08
        '
        Me.b5688LCM_Light08.BackColor = System.Drawing.Color.Transparent
        Me.b5688LCM_Light08.BackgroundImage = My.Resources.Resources.b5688LCM_LIGHT_WHITE
        Me.b5688LCM_Light08.Location = New System.Drawing.Point(624, 94)
        Me.b5688LCM_Light08.Name = "b5688LCM_Light08"
        Me.b5688LCM_Light08.Size = New System.Drawing.Size(16, 16)
        Me.b5688LCM_Light08.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_Light08.TabIndex = 296
        Me.b5688LCM_Light08.TabStop = False
        '
        'b5688LCM_Light01
        '
        Me.b5688LCM_Light01.BackColor = System.Drawing.Color.Transparent
        Me.b5688LCM_Light01.BackgroundImage = My.Resources.Resources.b5688LCM_LIGHT_BLUE
        Me.b5688LCM_Light01.Location = New System.Drawing.Point(512, 94)
        Me.b5688LCM_Light01.Name = "b5688LCM_Light01"
        Me.b5688LCM_Light01.Size = New System.Drawing.Size(16, 16)
        Me.b5688LCM_Light01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_Light01.TabIndex = 295
        Me.b5688LCM_Light01.TabStop = False
        '
        'b5688LCM_Light02
        '
        Me.b5688LCM_Light02.BackColor = System.Drawing.Color.Transparent
        Me.b5688LCM_Light02.BackgroundImage = My.Resources.Resources.b5688LCM_LIGHT_WHITE
        Me.b5688LCM_Light02.Location = New System.Drawing.Point(528, 94)
        Me.b5688LCM_Light02.Name = "b5688LCM_Light02"
        Me.b5688LCM_Light02.Size = New System.Drawing.Size(16, 16)
        Me.b5688LCM_Light02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_Light02.TabIndex = 294
        Me.b5688LCM_Light02.TabStop = False
        '
        'b5688LCM_btnD8
        '
        Me.b5688LCM_btnD8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnD8.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnD8.Location = New System.Drawing.Point(926, 105)
        Me.b5688LCM_btnD8.Name = "b5688LCM_btnD8"
        Me.b5688LCM_btnD8.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnD8.TabIndex = 293
        Me.b5688LCM_btnD8.UseVisualStyleBackColor = True
        '
        'b5688LCM_btnD2
        '
        Me.b5688LCM_btnD2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnD2.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnD2.Location = New System.Drawing.Point(734, 105)
        Me.b5688LCM_btnD2.Name = "b5688LCM_btnD2"
        Me.b5688LCM_btnD2.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnD2.TabIndex = 292
        Me.b5688LCM_btnD2.UseVisualStyleBackColor = True
        '
        'b5688LCM_btnD3
        '
        Me.b5688LCM_btnD3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnD3.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnD3.Location = New System.Drawing.Point(766, 105)
        Me.b5688LCM_btnD3.Name = "b5688LCM_btnD3"
        Me.b5688LCM_btnD3.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnD3.TabIndex = 291
        Me.b5688LCM_btnD3.UseVisualStyleBackColor = True
        '
        'b5688LCM_btnD4
        '
        Me.b5688LCM_btnD4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnD4.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnD4.Location = New System.Drawing.Point(798, 105)
        Me.b5688LCM_btnD4.Name = "b5688LCM_btnD4"
        Me.b5688LCM_btnD4.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnD4.TabIndex = 290
        Me.b5688LCM_btnD4.UseVisualStyleBackColor = True
        '
        'b5688LCM_btnD5
        '
        Me.b5688LCM_btnD5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnD5.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnD5.Location = New System.Drawing.Point(830, 105)
        Me.b5688LCM_btnD5.Name = "b5688LCM_btnD5"
        Me.b5688LCM_btnD5.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnD5.TabIndex = 289
        Me.b5688LCM_btnD5.UseVisualStyleBackColor = True
        '
        'b5688LCM_btnD6
        '
        Me.b5688LCM_btnD6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnD6.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnD6.Location = New System.Drawing.Point(862, 105)
        Me.b5688LCM_btnD6.Name = "b5688LCM_btnD6"
        Me.b5688LCM_btnD6.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnD6.TabIndex = 288
        Me.b5688LCM_btnD6.UseVisualStyleBackColor = True
        '
        'b5688LCM_btnD7
        '
        Me.b5688LCM_btnD7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnD7.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnD7.Location = New System.Drawing.Point(894, 105)
        Me.b5688LCM_btnD7.Name = "b5688LCM_btnD7"
        Me.b5688LCM_btnD7.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnD7.TabIndex = 287
        Me.b5688LCM_btnD7.UseVisualStyleBackColor = True
        '
        'b5688LCM_btnD1
        '
        Me.b5688LCM_btnD1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnD1.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnD1.Location = New System.Drawing.Point(702, 105)
        Me.b5688LCM_btnD1.Name = "b5688LCM_btnD1"
        Me.b5688LCM_btnD1.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnD1.TabIndex = 286
        Me.b5688LCM_btnD1.UseVisualStyleBackColor = True
        '
        'b5688LCM_btnS8
        '
        Me.b5688LCM_btnS8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnS8.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnS8.Location = New System.Drawing.Point(926, 160)
        Me.b5688LCM_btnS8.Name = "b5688LCM_btnS8"
        Me.b5688LCM_btnS8.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnS8.TabIndex = 285
        Me.b5688LCM_btnS8.UseVisualStyleBackColor = True
        '
        'b5688LCM_btnS2
        '
        Me.b5688LCM_btnS2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnS2.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnS2.Location = New System.Drawing.Point(734, 160)
        Me.b5688LCM_btnS2.Name = "b5688LCM_btnS2"
        Me.b5688LCM_btnS2.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnS2.TabIndex = 284
        Me.b5688LCM_btnS2.UseVisualStyleBackColor = True
        '
        'b5688LCM_btnS3
        '
        Me.b5688LCM_btnS3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnS3.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnS3.Location = New System.Drawing.Point(766, 160)
        Me.b5688LCM_btnS3.Name = "b5688LCM_btnS3"
        Me.b5688LCM_btnS3.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnS3.TabIndex = 283
        Me.b5688LCM_btnS3.UseVisualStyleBackColor = True
        '
        'b5688LCM_btnS4
        '
        Me.b5688LCM_btnS4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnS4.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnS4.Location = New System.Drawing.Point(798, 160)
        Me.b5688LCM_btnS4.Name = "b5688LCM_btnS4"
        Me.b5688LCM_btnS4.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnS4.TabIndex = 282
        Me.b5688LCM_btnS4.UseVisualStyleBackColor = True
        '
        'b5688LCM_btnS5
        '
        Me.b5688LCM_btnS5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnS5.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnS5.Location = New System.Drawing.Point(830, 160)
        Me.b5688LCM_btnS5.Name = "b5688LCM_btnS5"
        Me.b5688LCM_btnS5.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnS5.TabIndex = 281
        Me.b5688LCM_btnS5.UseVisualStyleBackColor = True
        '
        'b5688LCM_btnS6
        '
        Me.b5688LCM_btnS6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnS6.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnS6.Location = New System.Drawing.Point(862, 160)
        Me.b5688LCM_btnS6.Name = "b5688LCM_btnS6"
        Me.b5688LCM_btnS6.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnS6.TabIndex = 280
        Me.b5688LCM_btnS6.UseVisualStyleBackColor = True
        '
        'b5688LCM_btnS7
        '
        Me.b5688LCM_btnS7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnS7.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnS7.Location = New System.Drawing.Point(894, 160)
        Me.b5688LCM_btnS7.Name = "b5688LCM_btnS7"
        Me.b5688LCM_btnS7.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnS7.TabIndex = 279
        Me.b5688LCM_btnS7.UseVisualStyleBackColor = True
        '
        'b5688LCM_btnS1
        '
        Me.b5688LCM_btnS1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnS1.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnS1.Location = New System.Drawing.Point(702, 160)
        Me.b5688LCM_btnS1.Name = "b5688LCM_btnS1"
        Me.b5688LCM_btnS1.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnS1.TabIndex = 278
        Me.b5688LCM_btnS1.UseVisualStyleBackColor = True
        '
        'b5688LCM_SOURCE1
        '
        Me.b5688LCM_SOURCE1.Image = My.Resources.Resources.b5688LCM_SOURCE
        Me.b5688LCM_SOURCE1.Location = New System.Drawing.Point(656, 168)
        Me.b5688LCM_SOURCE1.Name = "b5688LCM_SOURCE1"
        Me.b5688LCM_SOURCE1.Size = New System.Drawing.Size(38, 9)
        Me.b5688LCM_SOURCE1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_SOURCE1.TabIndex = 277
        Me.b5688LCM_SOURCE1.TabStop = False
        '
        'b5688LCM_SOURCE2
        '
        Me.b5688LCM_SOURCE2.Image = My.Resources.Resources.b5688LCM_SOURCE
        Me.b5688LCM_SOURCE2.Location = New System.Drawing.Point(962, 168)
        Me.b5688LCM_SOURCE2.Name = "b5688LCM_SOURCE2"
        Me.b5688LCM_SOURCE2.Size = New System.Drawing.Size(38, 9)
        Me.b5688LCM_SOURCE2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_SOURCE2.TabIndex = 276
        Me.b5688LCM_SOURCE2.TabStop = False
        '
        'b5688LCM_SourceLine
        '
        Me.b5688LCM_SourceLine.Image = My.Resources.Resources.b5688LCM_white_line
        Me.b5688LCM_SourceLine.Location = New System.Drawing.Point(698, 174)
        Me.b5688LCM_SourceLine.Name = "b5688LCM_SourceLine"
        Me.b5688LCM_SourceLine.Size = New System.Drawing.Size(261, 1)
        Me.b5688LCM_SourceLine.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_SourceLine.TabIndex = 275
        Me.b5688LCM_SourceLine.TabStop = False
        '
        'b5688LCM_DESTINATION1
        '
        Me.b5688LCM_DESTINATION1.Image = My.Resources.Resources.b5688LCM_DESTINATION
        Me.b5688LCM_DESTINATION1.Location = New System.Drawing.Point(646, 114)
        Me.b5688LCM_DESTINATION1.Name = "b5688LCM_DESTINATION1"
        Me.b5688LCM_DESTINATION1.Size = New System.Drawing.Size(49, 9)
        Me.b5688LCM_DESTINATION1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DESTINATION1.TabIndex = 274
        Me.b5688LCM_DESTINATION1.TabStop = False
        '
        'b5688LCM_DESTINATION2
        '
        Me.b5688LCM_DESTINATION2.Image = My.Resources.Resources.b5688LCM_DESTINATION
        Me.b5688LCM_DESTINATION2.Location = New System.Drawing.Point(962, 115)
        Me.b5688LCM_DESTINATION2.Name = "b5688LCM_DESTINATION2"
        Me.b5688LCM_DESTINATION2.Size = New System.Drawing.Size(49, 9)
        Me.b5688LCM_DESTINATION2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DESTINATION2.TabIndex = 273
        Me.b5688LCM_DESTINATION2.TabStop = False
        '
        'b5688LCM_DestLine
        '
        Me.b5688LCM_DestLine.Image = My.Resources.Resources.b5688LCM_white_line
        Me.b5688LCM_DestLine.Location = New System.Drawing.Point(698, 119)
        Me.b5688LCM_DestLine.Name = "b5688LCM_DestLine"
        Me.b5688LCM_DestLine.Size = New System.Drawing.Size(261, 1)
        Me.b5688LCM_DestLine.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_DestLine.TabIndex = 272
        Me.b5688LCM_DestLine.TabStop = False
        '
        'b5688LCM_btnEDID
        '
        Me.b5688LCM_btnEDID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnEDID.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnEDID.Location = New System.Drawing.Point(614, 160)
        Me.b5688LCM_btnEDID.Name = "b5688LCM_btnEDID"
        Me.b5688LCM_btnEDID.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnEDID.TabIndex = 271
        Me.b5688LCM_btnEDID.UseVisualStyleBackColor = True
        '
        'b5688LCM_btnLOCK
        '
        Me.b5688LCM_btnLOCK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnLOCK.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnLOCK.Location = New System.Drawing.Point(583, 160)
        Me.b5688LCM_btnLOCK.Name = "b5688LCM_btnLOCK"
        Me.b5688LCM_btnLOCK.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnLOCK.TabIndex = 270
        Me.b5688LCM_btnLOCK.UseVisualStyleBackColor = True
        '
        'b5688LCM_btnSAVE
        '
        Me.b5688LCM_btnSAVE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnSAVE.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnSAVE.Location = New System.Drawing.Point(544, 160)
        Me.b5688LCM_btnSAVE.Name = "b5688LCM_btnSAVE"
        Me.b5688LCM_btnSAVE.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnSAVE.TabIndex = 269
        Me.b5688LCM_btnSAVE.UseVisualStyleBackColor = True
        '
        'b5688LCM_btnPLAY
        '
        Me.b5688LCM_btnPLAY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnPLAY.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnPLAY.Location = New System.Drawing.Point(506, 160)
        Me.b5688LCM_btnPLAY.Name = "b5688LCM_btnPLAY"
        Me.b5688LCM_btnPLAY.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnPLAY.TabIndex = 268
        Me.b5688LCM_btnPLAY.UseVisualStyleBackColor = True
        '
        'b5688LCM_EDID
        '
        Me.b5688LCM_EDID.Image = My.Resources.Resources.b5688LCM_EDID
        Me.b5688LCM_EDID.Location = New System.Drawing.Point(616, 141)
        Me.b5688LCM_EDID.Name = "b5688LCM_EDID"
        Me.b5688LCM_EDID.Size = New System.Drawing.Size(25, 9)
        Me.b5688LCM_EDID.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_EDID.TabIndex = 267
        Me.b5688LCM_EDID.TabStop = False
        '
        'b5688LCM_LOCK
        '
        Me.b5688LCM_LOCK.Image = My.Resources.Resources.b5688LCM_LOCK
        Me.b5688LCM_LOCK.Location = New System.Drawing.Point(586, 141)
        Me.b5688LCM_LOCK.Name = "b5688LCM_LOCK"
        Me.b5688LCM_LOCK.Size = New System.Drawing.Size(25, 9)
        Me.b5688LCM_LOCK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_LOCK.TabIndex = 266
        Me.b5688LCM_LOCK.TabStop = False
        '
        'b5688LCM_MEMORY
        '
        Me.b5688LCM_MEMORY.Image = My.Resources.Resources.b5688LCM_MEMORY
        Me.b5688LCM_MEMORY.Location = New System.Drawing.Point(540, 141)
        Me.b5688LCM_MEMORY.Name = "b5688LCM_MEMORY"
        Me.b5688LCM_MEMORY.Size = New System.Drawing.Size(40, 9)
        Me.b5688LCM_MEMORY.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_MEMORY.TabIndex = 265
        Me.b5688LCM_MEMORY.TabStop = False
        '
        'b5688LCM_ENTER
        '
        Me.b5688LCM_ENTER.Image = My.Resources.Resources.b5688LCM_ENTER
        Me.b5688LCM_ENTER.Location = New System.Drawing.Point(503, 141)
        Me.b5688LCM_ENTER.Name = "b5688LCM_ENTER"
        Me.b5688LCM_ENTER.Size = New System.Drawing.Size(31, 9)
        Me.b5688LCM_ENTER.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_ENTER.TabIndex = 264
        Me.b5688LCM_ENTER.TabStop = False
        '
        'b5688LCM_RECALL
        '
        Me.b5688LCM_RECALL.Image = My.Resources.Resources.b5688LCM_RECALL
        Me.b5688LCM_RECALL.Location = New System.Drawing.Point(457, 141)
        Me.b5688LCM_RECALL.Name = "b5688LCM_RECALL"
        Me.b5688LCM_RECALL.Size = New System.Drawing.Size(38, 9)
        Me.b5688LCM_RECALL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_RECALL.TabIndex = 263
        Me.b5688LCM_RECALL.TabStop = False
        '
        'b5688LCM_OFF
        '
        Me.b5688LCM_OFF.Image = My.Resources.Resources.b5688LCM_OFF
        Me.b5688LCM_OFF.Location = New System.Drawing.Point(430, 141)
        Me.b5688LCM_OFF.Name = "b5688LCM_OFF"
        Me.b5688LCM_OFF.Size = New System.Drawing.Size(21, 9)
        Me.b5688LCM_OFF.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_OFF.TabIndex = 262
        Me.b5688LCM_OFF.TabStop = False
        '
        'b5688LCM_ALL
        '
        Me.b5688LCM_ALL.Image = My.Resources.Resources.b5688LCM_ALL
        Me.b5688LCM_ALL.Location = New System.Drawing.Point(400, 141)
        Me.b5688LCM_ALL.Name = "b5688LCM_ALL"
        Me.b5688LCM_ALL.Size = New System.Drawing.Size(21, 9)
        Me.b5688LCM_ALL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_ALL.TabIndex = 260
        Me.b5688LCM_ALL.TabStop = False
        '
        'b5688LCM_btnPREV
        '
        Me.b5688LCM_btnPREV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnPREV.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnPREV.Location = New System.Drawing.Point(462, 160)
        Me.b5688LCM_btnPREV.Name = "b5688LCM_btnPREV"
        Me.b5688LCM_btnPREV.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnPREV.TabIndex = 259
        Me.b5688LCM_btnPREV.UseVisualStyleBackColor = True
        '
        'b5688LCM_btnOFF
        '
        Me.b5688LCM_btnOFF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnOFF.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnOFF.Location = New System.Drawing.Point(430, 160)
        Me.b5688LCM_btnOFF.Name = "b5688LCM_btnOFF"
        Me.b5688LCM_btnOFF.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnOFF.TabIndex = 258
        Me.b5688LCM_btnOFF.UseVisualStyleBackColor = True
        '
        'b5688LCM_btnALL
        '
        Me.b5688LCM_btnALL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5688LCM_btnALL.Image = My.Resources.Resources.b5688LCM_KEY_WHITE
        Me.b5688LCM_btnALL.Location = New System.Drawing.Point(397, 160)
        Me.b5688LCM_btnALL.Name = "b5688LCM_btnALL"
        Me.b5688LCM_btnALL.Size = New System.Drawing.Size(28, 28)
        Me.b5688LCM_btnALL.TabIndex = 257
        Me.b5688LCM_btnALL.UseVisualStyleBackColor = True
        '
        'b5688LCM_SYNELIN_LOGO
        '
        Me.b5688LCM_SYNELIN_LOGO.Image = My.Resources.Resources.b5688LCM_SYNELIN_LOGO
        Me.b5688LCM_SYNELIN_LOGO.Location = New System.Drawing.Point(397, 94)
        Me.b5688LCM_SYNELIN_LOGO.Name = "b5688LCM_SYNELIN_LOGO"
        Me.b5688LCM_SYNELIN_LOGO.Size = New System.Drawing.Size(105, 24)
        Me.b5688LCM_SYNELIN_LOGO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688LCM_SYNELIN_LOGO.TabIndex = 205
        Me.b5688LCM_SYNELIN_LOGO.TabStop = False
        '
        'PowerButtonLCM5688
        '
        Me.PowerButtonLCM5688.BackgroundImage = My.Resources.Resources.b5688LCM_power_off
        Me.PowerButtonLCM5688.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PowerButtonLCM5688.Location = New System.Drawing.Point(15, 114)
        Me.PowerButtonLCM5688.Name = "PowerButtonLCM5688"
        Me.PowerButtonLCM5688.Size = New System.Drawing.Size(43, 60)
        Me.PowerButtonLCM5688.TabIndex = 204
        Me.PowerButtonLCM5688.UseVisualStyleBackColor = True
        '
        'b5688_LABEL
        '
        Me.b5688_LABEL.Image = My.Resources.Resources.SBLCM_5688
        Me.b5688_LABEL.Location = New System.Drawing.Point(74, 88)
        Me.b5688_LABEL.Name = "b5688_LABEL"
        Me.b5688_LABEL.Size = New System.Drawing.Size(180, 9)
        Me.b5688_LABEL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688_LABEL.TabIndex = 203
        Me.b5688_LABEL.TabStop = False
        '
        'b5688_LCM
        '
        Me.b5688_LCM.Image = My.Resources.Resources.LCM_
        Me.b5688_LCM.Location = New System.Drawing.Point(68, 108)
        Me.b5688_LCM.Name = "b5688_LCM"
        Me.b5688_LCM.Size = New System.Drawing.Size(319, 74)
        Me.b5688_LCM.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.b5688_LCM.TabIndex = 202
        Me.b5688_LCM.TabStop = False
        '
        'Pic5688LCM
        '
        Me.Pic5688LCM.BackgroundImage = My.Resources.Resources._5688LCMBODY
        Me.Pic5688LCM.Location = New System.Drawing.Point(0, 39)
        Me.Pic5688LCM.Name = "Pic5688LCM"
        Me.Pic5688LCM.Size = New System.Drawing.Size(1024, 190)
        Me.Pic5688LCM.TabIndex = 2
        Me.Pic5688LCM.TabStop = False
        '
        'b5688_ImageLED
        '
        Me.b5688_ImageLED.ImageStream = CType(resources.GetObject("b5688_ImageLED.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.b5688_ImageLED.TransparentColor = System.Drawing.Color.Transparent
        Me.b5688_ImageLED.Images.SetKeyName(0, "b5688LCM_0.png")
        Me.b5688_ImageLED.Images.SetKeyName(1, "b5688LCM_1.png")
        Me.b5688_ImageLED.Images.SetKeyName(2, "b5688LCM_2.png")
        Me.b5688_ImageLED.Images.SetKeyName(3, "b5688LCM_3.png")
        Me.b5688_ImageLED.Images.SetKeyName(4, "b5688LCM_4.png")
        Me.b5688_ImageLED.Images.SetKeyName(5, "b5688LCM_5.png")
        Me.b5688_ImageLED.Images.SetKeyName(6, "b5688LCM_6.png")
        Me.b5688_ImageLED.Images.SetKeyName(7, "b5688LCM_7.png")
        Me.b5688_ImageLED.Images.SetKeyName(8, "b5688LCM_8.png")
        Me.b5688_ImageLED.Images.SetKeyName(9, "b5688LCM_9.png")
        '
        'b5688_tmrLED
        '
        Me.b5688_tmrLED.Interval = 5000
        '
        'b5688_trmEDID
        '
        Me.b5688_trmEDID.Interval = 200
        '
        'b5688_trmOFF
        '
        Me.b5688_trmOFF.Interval = 200
        '
        'b5688_trmAll_Save
        '
        Me.b5688_trmAll_Save.Interval = 200
        '
        'b5688_trmPREV
        '
        Me.b5688_trmPREV.Interval = 200
        '
        'Panel_LCM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1029, 693)
        Me.Controls.Add(Me.Group5688)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Panel_LCM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Panel_LCM"
        Me.Group5688.ResumeLayout(False)
        Me.Group5688.PerformLayout()
        CType(Me.PicStatus_5688, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdBackPic_5688, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DW01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_UW01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_L08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_L07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_L06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_L05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_L04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_L03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_L02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_L01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_S8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_S2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_S3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_S5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_S4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_S6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_S7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_S1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_D8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_D2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_D3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_D5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_D4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_D6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_D7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_Light03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_Light04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_Light05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_Light06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_Light07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_Light08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_Light01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_Light02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_SOURCE1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_SOURCE2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_SourceLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DESTINATION1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DESTINATION2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_DestLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_EDID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_LOCK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_MEMORY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_ENTER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_RECALL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_OFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_ALL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688LCM_SYNELIN_LOGO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688_LABEL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b5688_LCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic5688LCM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
