' Resets the learn button to its off image when the pointer leaves it, but only while powered,
' linked and unlocked, with no previous, save or learn press active.
Imports MSWinsockLib
Imports SwitchAP.My.Resources

Partial Public Class SwitchAP1
    Inherits System.Windows.Forms.Form

    Private Sub LRNButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LRNButton.MouseLeave
        If PowerStaus = "OFF" Or Check_Link = False Then Exit Sub
        If Locki = "ON" Then Exit Sub
        If PREVPress = True Then Exit Sub
        If SAVEPress = True Then Exit Sub
        ' While learn is pressed, the button keeps whatever image it currently shows.
        If LRN_Press = False Then
            LRNButton.BackgroundImage = LRN_OFF
        End If
    End Sub

End Class
