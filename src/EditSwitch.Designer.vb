<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditSwitch
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSwitch))
        Me.OKButton = New System.Windows.Forms.Button
        Me.MatrixPlanes = New System.Windows.Forms.GroupBox
        Me.By2x40 = New System.Windows.Forms.RadioButton
        Me.By2x2 = New System.Windows.Forms.RadioButton
        Me.By4x8 = New System.Windows.Forms.RadioButton
        Me.By2x8 = New System.Windows.Forms.RadioButton
        Me.By2x4 = New System.Windows.Forms.RadioButton
        Me.By8x8 = New System.Windows.Forms.RadioButton
        Me.By8x4 = New System.Windows.Forms.RadioButton
        Me.By8x2 = New System.Windows.Forms.RadioButton
        Me.By8x1 = New System.Windows.Forms.RadioButton
        Me.By6x4 = New System.Windows.Forms.RadioButton
        Me.By4x4 = New System.Windows.Forms.RadioButton
        Me.By4x2 = New System.Windows.Forms.RadioButton
        Me.By4x1 = New System.Windows.Forms.RadioButton
        Me.CancelB = New System.Windows.Forms.Button
        Me.By6x6 = New System.Windows.Forms.RadioButton
        Me.MatrixPlanes.SuspendLayout()
        Me.SuspendLayout()
        '
        'OKButton
        '
        Me.OKButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OKButton.Location = New System.Drawing.Point(115, 467)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(64, 25)
        Me.OKButton.TabIndex = 5
        Me.OKButton.Text = "OK"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'MatrixPlanes
        '
        Me.MatrixPlanes.Controls.Add(Me.By6x6)
        Me.MatrixPlanes.Controls.Add(Me.By2x40)
        Me.MatrixPlanes.Controls.Add(Me.By2x2)
        Me.MatrixPlanes.Controls.Add(Me.By4x8)
        Me.MatrixPlanes.Controls.Add(Me.By2x8)
        Me.MatrixPlanes.Controls.Add(Me.By2x4)
        Me.MatrixPlanes.Controls.Add(Me.By8x8)
        Me.MatrixPlanes.Controls.Add(Me.By8x4)
        Me.MatrixPlanes.Controls.Add(Me.By8x2)
        Me.MatrixPlanes.Controls.Add(Me.By8x1)
        Me.MatrixPlanes.Controls.Add(Me.By6x4)
        Me.MatrixPlanes.Controls.Add(Me.By4x4)
        Me.MatrixPlanes.Controls.Add(Me.By4x2)
        Me.MatrixPlanes.Controls.Add(Me.By4x1)
        Me.MatrixPlanes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatrixPlanes.Location = New System.Drawing.Point(12, 12)
        Me.MatrixPlanes.Name = "MatrixPlanes"
        Me.MatrixPlanes.Size = New System.Drawing.Size(174, 438)
        Me.MatrixPlanes.TabIndex = 4
        Me.MatrixPlanes.TabStop = False
        Me.MatrixPlanes.Text = "Matrix Planes"
        '
        'By2x40
        '
        Me.By2x40.AutoSize = True
        Me.By2x40.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.By2x40.Location = New System.Drawing.Point(57, 109)
        Me.By2x40.Name = "By2x40"
        Me.By2x40.Size = New System.Drawing.Size(64, 23)
        Me.By2x40.TabIndex = 11
        Me.By2x40.Text = "2 X 4"
        Me.By2x40.UseVisualStyleBackColor = True
        '
        'By2x2
        '
        Me.By2x2.AutoSize = True
        Me.By2x2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.By2x2.Location = New System.Drawing.Point(57, 81)
        Me.By2x2.Name = "By2x2"
        Me.By2x2.Size = New System.Drawing.Size(64, 23)
        Me.By2x2.TabIndex = 12
        Me.By2x2.Text = "2 X 2"
        Me.By2x2.UseVisualStyleBackColor = True
        '
        'By4x8
        '
        Me.By4x8.AutoSize = True
        Me.By4x8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.By4x8.Location = New System.Drawing.Point(57, 221)
        Me.By4x8.Name = "By4x8"
        Me.By4x8.Size = New System.Drawing.Size(64, 23)
        Me.By4x8.TabIndex = 10
        Me.By4x8.Text = "4 X 8"
        Me.By4x8.UseVisualStyleBackColor = True
        '
        'By2x8
        '
        Me.By2x8.AutoSize = True
        Me.By2x8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.By2x8.Location = New System.Drawing.Point(57, 53)
        Me.By2x8.Name = "By2x8"
        Me.By2x8.Size = New System.Drawing.Size(66, 23)
        Me.By2x8.TabIndex = 8
        Me.By2x8.Text = "2:1:8"
        Me.By2x8.UseVisualStyleBackColor = True
        '
        'By2x4
        '
        Me.By2x4.AutoSize = True
        Me.By2x4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.By2x4.Location = New System.Drawing.Point(57, 25)
        Me.By2x4.Name = "By2x4"
        Me.By2x4.Size = New System.Drawing.Size(66, 23)
        Me.By2x4.TabIndex = 9
        Me.By2x4.Text = "2:1:4"
        Me.By2x4.UseVisualStyleBackColor = True
        '
        'By8x8
        '
        Me.By8x8.AutoSize = True
        Me.By8x8.Checked = True
        Me.By8x8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.By8x8.Location = New System.Drawing.Point(57, 389)
        Me.By8x8.Name = "By8x8"
        Me.By8x8.Size = New System.Drawing.Size(64, 23)
        Me.By8x8.TabIndex = 0
        Me.By8x8.TabStop = True
        Me.By8x8.Text = "8 X 8"
        Me.By8x8.UseVisualStyleBackColor = True
        '
        'By8x4
        '
        Me.By8x4.AutoSize = True
        Me.By8x4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.By8x4.Location = New System.Drawing.Point(57, 361)
        Me.By8x4.Name = "By8x4"
        Me.By8x4.Size = New System.Drawing.Size(64, 23)
        Me.By8x4.TabIndex = 6
        Me.By8x4.Text = "8 X 4"
        Me.By8x4.UseVisualStyleBackColor = True
        '
        'By8x2
        '
        Me.By8x2.AutoSize = True
        Me.By8x2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.By8x2.Location = New System.Drawing.Point(57, 333)
        Me.By8x2.Name = "By8x2"
        Me.By8x2.Size = New System.Drawing.Size(64, 23)
        Me.By8x2.TabIndex = 5
        Me.By8x2.Text = "8 X 2"
        Me.By8x2.UseVisualStyleBackColor = True
        '
        'By8x1
        '
        Me.By8x1.AutoSize = True
        Me.By8x1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.By8x1.Location = New System.Drawing.Point(57, 305)
        Me.By8x1.Name = "By8x1"
        Me.By8x1.Size = New System.Drawing.Size(64, 23)
        Me.By8x1.TabIndex = 4
        Me.By8x1.Text = "8 X 1"
        Me.By8x1.UseVisualStyleBackColor = True
        '
        'By6x4
        '
        Me.By6x4.AutoSize = True
        Me.By6x4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.By6x4.Location = New System.Drawing.Point(57, 249)
        Me.By6x4.Name = "By6x4"
        Me.By6x4.Size = New System.Drawing.Size(64, 23)
        Me.By6x4.TabIndex = 3
        Me.By6x4.Text = "6 X 4"
        Me.By6x4.UseVisualStyleBackColor = True
        '
        'By4x4
        '
        Me.By4x4.AutoSize = True
        Me.By4x4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.By4x4.Location = New System.Drawing.Point(57, 193)
        Me.By4x4.Name = "By4x4"
        Me.By4x4.Size = New System.Drawing.Size(64, 23)
        Me.By4x4.TabIndex = 2
        Me.By4x4.Text = "4 X 4"
        Me.By4x4.UseVisualStyleBackColor = True
        '
        'By4x2
        '
        Me.By4x2.AutoSize = True
        Me.By4x2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.By4x2.Location = New System.Drawing.Point(57, 165)
        Me.By4x2.Name = "By4x2"
        Me.By4x2.Size = New System.Drawing.Size(64, 23)
        Me.By4x2.TabIndex = 1
        Me.By4x2.Text = "4 X 2"
        Me.By4x2.UseVisualStyleBackColor = True
        '
        'By4x1
        '
        Me.By4x1.AutoSize = True
        Me.By4x1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.By4x1.Location = New System.Drawing.Point(57, 137)
        Me.By4x1.Name = "By4x1"
        Me.By4x1.Size = New System.Drawing.Size(64, 23)
        Me.By4x1.TabIndex = 7
        Me.By4x1.Text = "4 X 1"
        Me.By4x1.UseVisualStyleBackColor = True
        '
        'CancelB
        '
        Me.CancelB.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelB.Location = New System.Drawing.Point(27, 467)
        Me.CancelB.Name = "CancelB"
        Me.CancelB.Size = New System.Drawing.Size(64, 25)
        Me.CancelB.TabIndex = 6
        Me.CancelB.Text = "Cancel"
        Me.CancelB.UseVisualStyleBackColor = True
        '
        'By6x6
        '
        Me.By6x6.AutoSize = True
        Me.By6x6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.By6x6.Location = New System.Drawing.Point(57, 277)
        Me.By6x6.Name = "By6x6"
        Me.By6x6.Size = New System.Drawing.Size(64, 23)
        Me.By6x6.TabIndex = 13
        Me.By6x6.Text = "6 X 6"
        Me.By6x6.UseVisualStyleBackColor = True
        '
        'EditSwitch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(200, 535)
        Me.Controls.Add(Me.CancelB)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.MatrixPlanes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EditSwitch"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Matrix Configuration"
        Me.TopMost = True
        Me.MatrixPlanes.ResumeLayout(False)
        Me.MatrixPlanes.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents MatrixPlanes As System.Windows.Forms.GroupBox
    Friend WithEvents By8x8 As System.Windows.Forms.RadioButton
    Friend WithEvents By8x4 As System.Windows.Forms.RadioButton
    Friend WithEvents By8x2 As System.Windows.Forms.RadioButton
    Friend WithEvents By8x1 As System.Windows.Forms.RadioButton
    Friend WithEvents By6x4 As System.Windows.Forms.RadioButton
    Friend WithEvents By4x4 As System.Windows.Forms.RadioButton
    Friend WithEvents By4x2 As System.Windows.Forms.RadioButton
    Friend WithEvents By4x1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CancelB As System.Windows.Forms.Button
    Friend WithEvents By2x8 As System.Windows.Forms.RadioButton
    Friend WithEvents By2x4 As System.Windows.Forms.RadioButton
    Friend WithEvents By4x8 As System.Windows.Forms.RadioButton
    Friend WithEvents By2x40 As System.Windows.Forms.RadioButton
    Friend WithEvents By2x2 As System.Windows.Forms.RadioButton
    Friend WithEvents By6x6 As System.Windows.Forms.RadioButton
End Class
