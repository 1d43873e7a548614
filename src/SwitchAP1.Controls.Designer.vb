Partial Class SwitchAP1
    Inherits System.Windows.Forms.Form

    Friend WithEvents LineOut8 As System.Windows.Forms.Label
    Friend WithEvents LineOut7 As System.Windows.Forms.Label
    Friend WithEvents LineOut6 As System.Windows.Forms.Label
    Friend WithEvents LineOut5 As System.Windows.Forms.Label
    Friend WithEvents LineOut4 As System.Windows.Forms.Label
    Friend WithEvents LineOut3 As System.Windows.Forms.Label
    Friend WithEvents LineOut2 As System.Windows.Forms.Label
    Friend WithEvents LineOut1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents KBLl As System.Windows.Forms.GroupBox
    Friend WithEvents LineIN4 As System.Windows.Forms.Label
    Friend WithEvents LineIN2 As System.Windows.Forms.Label
    Friend WithEvents LineIN8 As System.Windows.Forms.Label
    Friend WithEvents LineIN7 As System.Windows.Forms.Label
    Friend WithEvents LineIN6 As System.Windows.Forms.Label
    Friend WithEvents LineIN5 As System.Windows.Forms.Label
    Friend WithEvents LineIN3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LineIN1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents TestText As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents OKToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents KeyAsPanelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KeyAs3877ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolR6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents StatusButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents LockButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents HDBaseT_Button As System.Windows.Forms.ToolStripButton
    Friend WithEvents ARCButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AUXButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AllButton As System.Windows.Forms.ToolStripButton
End Class
