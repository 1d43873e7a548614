''' <summary>
''' Shows the product name and version from the assembly info, and re-enables SwitchAP1 whether the
''' box is dismissed with OK or closed.
''' </summary>
Public Class AboutBox

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = "Version " & My.Application.Info.Version.ToString()
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        SwitchAP1.Enabled = True
        ' Hide does not raise FormClosing, so the OK path re-enables SwitchAP1 itself.
        Me.Hide()
    End Sub

    Private Sub AboutBox_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SwitchAP1.Enabled = True
    End Sub
End Class
