Partial Class Panel_new
	Inherits System.Windows.Forms.Form
	
	#Region "Windows 窗体设计器生成的代码 "
	Friend WithEvents Group5688 As System.Windows.Forms.GroupBox
	Friend WithEvents PicStatus_5688 As System.Windows.Forms.PictureBox
	Friend WithEvents cmdBackPic_5688 As System.Windows.Forms.PictureBox
	Friend WithEvents b5688_btnEDID As System.Windows.Forms.Button
	Friend WithEvents b5688_btnCLOCK As System.Windows.Forms.Button
	Friend WithEvents b5688_btnSAVE As System.Windows.Forms.Button
	Friend WithEvents b5688_btnPLAY As System.Windows.Forms.Button
	Friend WithEvents b5688_btnPREV As System.Windows.Forms.Button
	Friend WithEvents b5688_btnOFF As System.Windows.Forms.Button
	Friend WithEvents b5688_btnALL As System.Windows.Forms.Button
	Friend WithEvents b5688_btnS8 As System.Windows.Forms.Button
	Friend WithEvents b5688_btnS7 As System.Windows.Forms.Button
	Friend WithEvents b5688_btnS6 As System.Windows.Forms.Button
	Friend WithEvents b5688_btnS5 As System.Windows.Forms.Button
	Friend WithEvents b5688_btnS4 As System.Windows.Forms.Button
	Friend WithEvents b5688_btnS3 As System.Windows.Forms.Button
	Friend WithEvents b5688_btnS2 As System.Windows.Forms.Button
	Friend WithEvents b5688_btnS1 As System.Windows.Forms.Button
	Friend WithEvents b5688_btnD8 As System.Windows.Forms.Button
	Friend WithEvents b5688_btnD7 As System.Windows.Forms.Button
	Friend WithEvents b5688_btnD6 As System.Windows.Forms.Button
	Friend WithEvents b5688_btnD2 As System.Windows.Forms.Button
	Friend WithEvents b5688_btnD3 As System.Windows.Forms.Button
	Friend WithEvents b5688_btnD4 As System.Windows.Forms.Button
	Friend WithEvents b5688_btnD5 As System.Windows.Forms.Button
	Friend WithEvents b5688_btnD1 As System.Windows.Forms.Button
	Friend WithEvents b5688_PicLED2 As System.Windows.Forms.PictureBox
	Friend WithEvents b5688_PicLED3 As System.Windows.Forms.PictureBox
	Friend WithEvents b5688_PicLED4 As System.Windows.Forms.PictureBox
	Friend WithEvents b5688_PicLED5 As System.Windows.Forms.PictureBox
	Friend WithEvents b5688_PicLED6 As System.Windows.Forms.PictureBox
	Friend WithEvents b5688_PicLED7 As System.Windows.Forms.PictureBox
	Friend WithEvents b5688_PicLED8 As System.Windows.Forms.PictureBox
	Friend WithEvents b5688_PicLED1 As System.Windows.Forms.PictureBox
	Friend WithEvents PicLight08_5688 As System.Windows.Forms.PictureBox
	Friend WithEvents PicLight07_5688 As System.Windows.Forms.PictureBox
	Friend WithEvents PicLight06_5688 As System.Windows.Forms.PictureBox
	Friend WithEvents PicLight05_5688 As System.Windows.Forms.PictureBox
	Friend WithEvents PicLight04_5688 As System.Windows.Forms.PictureBox
	Friend WithEvents PicLight03_5688 As System.Windows.Forms.PictureBox
	Friend WithEvents PicLight02_5688 As System.Windows.Forms.PictureBox
	Friend WithEvents PicLight01_5688 As System.Windows.Forms.PictureBox
	Friend WithEvents Pic5688 As System.Windows.Forms.PictureBox
	Friend WithEvents b5688_ImageLED As System.Windows.Forms.ImageList
	Friend WithEvents PowerButton5688 As System.Windows.Forms.Button
	Friend WithEvents b5688_tmrLED As System.Windows.Forms.Timer
	Friend WithEvents b5688_trmPREV As System.Windows.Forms.Timer
	Friend WithEvents b5688_trmAll_Save As System.Windows.Forms.Timer
	Friend WithEvents b5688_trmOFF As System.Windows.Forms.Timer
	Friend WithEvents b5688_trmEDID As System.Windows.Forms.Timer
	#End Region 
End Class
