<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHDBaseT
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHDBaseT))
        Me.Group5688 = New System.Windows.Forms.GroupBox
        Me.btn_HDBASET_Cancel = New System.Windows.Forms.Button
        Me.btn_HDBASET = New System.Windows.Forms.Button
        Me.btn_Base08 = New System.Windows.Forms.PictureBox
        Me.btn_Base07 = New System.Windows.Forms.PictureBox
        Me.btn_Base06 = New System.Windows.Forms.PictureBox
        Me.btn_Base05 = New System.Windows.Forms.PictureBox
        Me.btn_Base04 = New System.Windows.Forms.PictureBox
        Me.btn_Base03 = New System.Windows.Forms.PictureBox
        Me.btn_Base02 = New System.Windows.Forms.PictureBox
        Me.btn_Base01 = New System.Windows.Forms.PictureBox
        Me.cmdBackPic_5688 = New System.Windows.Forms.PictureBox
        Me.Pic5680 = New System.Windows.Forms.PictureBox
        Me.b5688_btnEDID = New System.Windows.Forms.Button
        Me.b5688_btnCLOCK = New System.Windows.Forms.Button
        Me.Group5688.SuspendLayout()
        CType(Me.btn_Base08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Base07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Base06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Base05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Base04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Base03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Base02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Base01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdBackPic_5688, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic5680, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Group5688
        '
        Me.Group5688.Controls.Add(Me.btn_HDBASET_Cancel)
        Me.Group5688.Controls.Add(Me.btn_HDBASET)
        Me.Group5688.Controls.Add(Me.btn_Base08)
        Me.Group5688.Controls.Add(Me.btn_Base07)
        Me.Group5688.Controls.Add(Me.btn_Base06)
        Me.Group5688.Controls.Add(Me.btn_Base05)
        Me.Group5688.Controls.Add(Me.btn_Base04)
        Me.Group5688.Controls.Add(Me.btn_Base03)
        Me.Group5688.Controls.Add(Me.btn_Base02)
        Me.Group5688.Controls.Add(Me.btn_Base01)
        Me.Group5688.Controls.Add(Me.cmdBackPic_5688)
        Me.Group5688.Controls.Add(Me.Pic5680)
        Me.Group5688.Controls.Add(Me.b5688_btnEDID)
        Me.Group5688.Controls.Add(Me.b5688_btnCLOCK)
        Me.Group5688.Location = New System.Drawing.Point(4, -4)
        Me.Group5688.Name = "Group5688"
        Me.Group5688.Size = New System.Drawing.Size(741, 141)
        Me.Group5688.TabIndex = 264
        Me.Group5688.TabStop = False
        '
        'btn_HDBASET_Cancel
        '
        Me.btn_HDBASET_Cancel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_HDBASET_Cancel.Location = New System.Drawing.Point(653, 102)
        Me.btn_HDBASET_Cancel.Name = "btn_HDBASET_Cancel"
        Me.btn_HDBASET_Cancel.Size = New System.Drawing.Size(68, 28)
        Me.btn_HDBASET_Cancel.TabIndex = 271
        Me.btn_HDBASET_Cancel.Text = "Cancel"
        Me.btn_HDBASET_Cancel.UseVisualStyleBackColor = True
        '
        'btn_HDBASET
        '
        Me.btn_HDBASET.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_HDBASET.Location = New System.Drawing.Point(567, 102)
        Me.btn_HDBASET.Name = "btn_HDBASET"
        Me.btn_HDBASET.Size = New System.Drawing.Size(68, 28)
        Me.btn_HDBASET.TabIndex = 270
        Me.btn_HDBASET.Text = "OK"
        Me.btn_HDBASET.UseVisualStyleBackColor = True
        '
        'btn_Base08
        '
        Me.btn_Base08.BackgroundImage = My.Resources.OFF2
        Me.btn_Base08.Location = New System.Drawing.Point(651, 52)
        Me.btn_Base08.Name = "btn_Base08"
        Me.btn_Base08.Size = New System.Drawing.Size(81, 32)
        Me.btn_Base08.TabIndex = 269
        Me.btn_Base08.TabStop = False
        '
        'btn_Base07
        '
        Me.btn_Base07.BackgroundImage = My.Resources.OFF2
        Me.btn_Base07.Location = New System.Drawing.Point(566, 52)
        Me.btn_Base07.Name = "btn_Base07"
        Me.btn_Base07.Size = New System.Drawing.Size(81, 32)
        Me.btn_Base07.TabIndex = 267
        Me.btn_Base07.TabStop = False
        '
        'btn_Base06
        '
        Me.btn_Base06.BackgroundImage = My.Resources.OFF2
        Me.btn_Base06.Location = New System.Drawing.Point(486, 52)
        Me.btn_Base06.Name = "btn_Base06"
        Me.btn_Base06.Size = New System.Drawing.Size(81, 32)
        Me.btn_Base06.TabIndex = 267
        Me.btn_Base06.TabStop = False
        '
        'btn_Base05
        '
        Me.btn_Base05.BackgroundImage = My.Resources.OFF2
        Me.btn_Base05.Location = New System.Drawing.Point(405, 52)
        Me.btn_Base05.Name = "btn_Base05"
        Me.btn_Base05.Size = New System.Drawing.Size(81, 32)
        Me.btn_Base05.TabIndex = 267
        Me.btn_Base05.TabStop = False
        '
        'btn_Base04
        '
        Me.btn_Base04.BackgroundImage = My.Resources.OFF2
        Me.btn_Base04.Location = New System.Drawing.Point(325, 52)
        Me.btn_Base04.Name = "btn_Base04"
        Me.btn_Base04.Size = New System.Drawing.Size(81, 32)
        Me.btn_Base04.TabIndex = 268
        Me.btn_Base04.TabStop = False
        '
        'btn_Base03
        '
        Me.btn_Base03.BackgroundImage = My.Resources.OFF2
        Me.btn_Base03.Location = New System.Drawing.Point(243, 52)
        Me.btn_Base03.Name = "btn_Base03"
        Me.btn_Base03.Size = New System.Drawing.Size(81, 32)
        Me.btn_Base03.TabIndex = 267
        Me.btn_Base03.TabStop = False
        '
        'btn_Base02
        '
        Me.btn_Base02.BackgroundImage = My.Resources.OFF2
        Me.btn_Base02.Location = New System.Drawing.Point(162, 52)
        Me.btn_Base02.Name = "btn_Base02"
        Me.btn_Base02.Size = New System.Drawing.Size(81, 32)
        Me.btn_Base02.TabIndex = 267
        Me.btn_Base02.TabStop = False
        '
        'btn_Base01
        '
        Me.btn_Base01.BackgroundImage = My.Resources.OFF2
        Me.btn_Base01.Location = New System.Drawing.Point(80, 52)
        Me.btn_Base01.Name = "btn_Base01"
        Me.btn_Base01.Size = New System.Drawing.Size(81, 32)
        Me.btn_Base01.TabIndex = 266
        Me.btn_Base01.TabStop = False
        '
        'cmdBackPic_5688
        '
        Me.cmdBackPic_5688.Image = My.Resources.b5688_back_white
        Me.cmdBackPic_5688.Location = New System.Drawing.Point(989, 38)
        Me.cmdBackPic_5688.Name = "cmdBackPic_5688"
        Me.cmdBackPic_5688.Size = New System.Drawing.Size(29, 29)
        Me.cmdBackPic_5688.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdBackPic_5688.TabIndex = 261
        Me.cmdBackPic_5688.TabStop = False
        '
        'Pic5680
        '
        Me.Pic5680.BackgroundImage = My.Resources.OUTPUT_ARC
        Me.Pic5680.Location = New System.Drawing.Point(0, 10)
        Me.Pic5680.Name = "Pic5680"
        Me.Pic5680.Size = New System.Drawing.Size(741, 129)
        Me.Pic5680.TabIndex = 1
        Me.Pic5680.TabStop = False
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
        'frmHDBaseT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(749, 142)
        Me.Controls.Add(Me.Group5688)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHDBaseT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HDBaseT"
        Me.Group5688.ResumeLayout(False)
        Me.Group5688.PerformLayout()
        CType(Me.btn_Base08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Base07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Base06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Base05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Base04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Base03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Base02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Base01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdBackPic_5688, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic5680, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Group5688 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdBackPic_5688 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic5680 As System.Windows.Forms.PictureBox
    Friend WithEvents b5688_btnEDID As System.Windows.Forms.Button
    Friend WithEvents b5688_btnCLOCK As System.Windows.Forms.Button
    Friend WithEvents btn_Base08 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Base07 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Base06 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Base05 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Base04 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Base03 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Base02 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Base01 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_HDBASET_Cancel As System.Windows.Forms.Button
    Friend WithEvents btn_HDBASET As System.Windows.Forms.Button
End Class
