<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InOutName
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InOutName))
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button24 = New System.Windows.Forms.Button
        Me.Button25 = New System.Windows.Forms.Button
        Me.Button27 = New System.Windows.Forms.Button
        Me.NameButton28 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.NameText = New System.Windows.Forms.TextBox
        Me.OKButton29 = New System.Windows.Forms.Button
        Me.CancelButton30 = New System.Windows.Forms.Button
        Me.Button26 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Image27x = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button2.Location = New System.Drawing.Point(1, 44)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(43, 41)
        Me.Button2.TabIndex = 1
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button3.Location = New System.Drawing.Point(1, 130)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(43, 41)
        Me.Button3.TabIndex = 3
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Location = New System.Drawing.Point(1, 87)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(43, 41)
        Me.Button4.TabIndex = 2
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button5.Location = New System.Drawing.Point(1, 302)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(43, 41)
        Me.Button5.TabIndex = 7
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button6.Location = New System.Drawing.Point(1, 259)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(43, 41)
        Me.Button6.TabIndex = 6
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button7.Location = New System.Drawing.Point(1, 216)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(43, 41)
        Me.Button7.TabIndex = 5
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button8.Location = New System.Drawing.Point(1, 173)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(43, 41)
        Me.Button8.TabIndex = 4
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button9.Location = New System.Drawing.Point(47, 130)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(43, 41)
        Me.Button9.TabIndex = 11
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button10.Location = New System.Drawing.Point(47, 87)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(43, 41)
        Me.Button10.TabIndex = 10
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button11.Location = New System.Drawing.Point(47, 44)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(43, 41)
        Me.Button11.TabIndex = 9
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button12.Location = New System.Drawing.Point(47, 1)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(43, 41)
        Me.Button12.TabIndex = 8
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button13.Location = New System.Drawing.Point(47, 302)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(43, 41)
        Me.Button13.TabIndex = 15
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button14.Location = New System.Drawing.Point(47, 259)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(43, 41)
        Me.Button14.TabIndex = 14
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button15.Location = New System.Drawing.Point(47, 216)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(43, 41)
        Me.Button15.TabIndex = 13
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button16.Location = New System.Drawing.Point(47, 173)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(43, 41)
        Me.Button16.TabIndex = 12
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button17.Location = New System.Drawing.Point(93, 302)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(43, 41)
        Me.Button17.TabIndex = 23
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button18.Location = New System.Drawing.Point(93, 259)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(43, 41)
        Me.Button18.TabIndex = 22
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button19.Location = New System.Drawing.Point(93, 216)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(43, 41)
        Me.Button19.TabIndex = 21
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button20.Location = New System.Drawing.Point(93, 173)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(43, 41)
        Me.Button20.TabIndex = 20
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button21.Location = New System.Drawing.Point(93, 130)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(43, 41)
        Me.Button21.TabIndex = 19
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button22.Location = New System.Drawing.Point(93, 87)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(43, 41)
        Me.Button22.TabIndex = 18
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button23.Location = New System.Drawing.Point(93, 44)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(43, 41)
        Me.Button23.TabIndex = 17
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button24.Location = New System.Drawing.Point(93, 1)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(43, 41)
        Me.Button24.TabIndex = 16
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button25.Location = New System.Drawing.Point(93, 345)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(43, 41)
        Me.Button25.TabIndex = 26
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button27.Location = New System.Drawing.Point(1, 345)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(43, 41)
        Me.Button27.TabIndex = 24
        Me.Button27.UseVisualStyleBackColor = True
        '
        'NameButton28
        '
        Me.NameButton28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.NameButton28.Location = New System.Drawing.Point(1, 401)
        Me.NameButton28.Name = "NameButton28"
        Me.NameButton28.Size = New System.Drawing.Size(43, 41)
        Me.NameButton28.TabIndex = 27
        Me.NameButton28.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Unicode MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(43, 401)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 20)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Caption"
        '
        'NameText
        '
        Me.NameText.Location = New System.Drawing.Point(47, 424)
        Me.NameText.Name = "NameText"
        Me.NameText.Size = New System.Drawing.Size(89, 22)
        Me.NameText.TabIndex = 29
        '
        'OKButton29
        '
        Me.OKButton29.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.OKButton29.Location = New System.Drawing.Point(70, 452)
        Me.OKButton29.Name = "OKButton29"
        Me.OKButton29.Size = New System.Drawing.Size(55, 25)
        Me.OKButton29.TabIndex = 30
        Me.OKButton29.Text = "OK"
        Me.OKButton29.UseVisualStyleBackColor = True
        '
        'CancelButton30
        '
        Me.CancelButton30.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CancelButton30.Location = New System.Drawing.Point(12, 452)
        Me.CancelButton30.Name = "CancelButton30"
        Me.CancelButton30.Size = New System.Drawing.Size(52, 25)
        Me.CancelButton30.TabIndex = 31
        Me.CancelButton30.Text = "Cancel"
        Me.CancelButton30.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.BackgroundImage = My.Resources.x10
        Me.Button26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button26.Location = New System.Drawing.Point(47, 345)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(43, 41)
        Me.Button26.TabIndex = 25
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImage = My.Resources.x31
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.Location = New System.Drawing.Point(1, 1)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(43, 41)
        Me.Button1.TabIndex = 0
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Image27x
        '
        Me.Image27x.ImageStream = CType(resources.GetObject("Image27x.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Image27x.TransparentColor = System.Drawing.Color.Transparent
        Me.Image27x.Images.SetKeyName(0, "3.ico")
        Me.Image27x.Images.SetKeyName(1, "4.ico")
        Me.Image27x.Images.SetKeyName(2, "5.ico")
        Me.Image27x.Images.SetKeyName(3, "6.ico")
        Me.Image27x.Images.SetKeyName(4, "7.ico")
        Me.Image27x.Images.SetKeyName(5, "8.ico")
        Me.Image27x.Images.SetKeyName(6, "9.ico")
        Me.Image27x.Images.SetKeyName(7, "10.ico")
        Me.Image27x.Images.SetKeyName(8, "11.ico")
        Me.Image27x.Images.SetKeyName(9, "12.ico")
        Me.Image27x.Images.SetKeyName(10, "13.ico")
        Me.Image27x.Images.SetKeyName(11, "14.ico")
        Me.Image27x.Images.SetKeyName(12, "15.ico")
        Me.Image27x.Images.SetKeyName(13, "16.ico")
        Me.Image27x.Images.SetKeyName(14, "17.ico")
        Me.Image27x.Images.SetKeyName(15, "18.ico")
        Me.Image27x.Images.SetKeyName(16, "19.ico")
        Me.Image27x.Images.SetKeyName(17, "20.ico")
        Me.Image27x.Images.SetKeyName(18, "21.ico")
        Me.Image27x.Images.SetKeyName(19, "22.ico")
        Me.Image27x.Images.SetKeyName(20, "23.ico")
        Me.Image27x.Images.SetKeyName(21, "24.ico")
        Me.Image27x.Images.SetKeyName(22, "25.ico")
        Me.Image27x.Images.SetKeyName(23, "26.ico")
        Me.Image27x.Images.SetKeyName(24, "27.ico")
        Me.Image27x.Images.SetKeyName(25, "28.ico")
        Me.Image27x.Images.SetKeyName(26, "29.ico")
        '
        'InOutName
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(137, 482)
        Me.Controls.Add(Me.CancelButton30)
        Me.Controls.Add(Me.OKButton29)
        Me.Controls.Add(Me.NameText)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NameButton28)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InOutName"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents NameButton28 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NameText As System.Windows.Forms.TextBox
    Friend WithEvents OKButton29 As System.Windows.Forms.Button
    Friend WithEvents CancelButton30 As System.Windows.Forms.Button
    Friend WithEvents Image27x As System.Windows.Forms.ImageList
End Class
