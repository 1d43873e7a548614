' Shows the white back image on the back button whenever the mouse pointer leaves it.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Panel_LCM
	Inherits System.Windows.Forms.Form

	Private Sub cmdBackPic_5688_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBackPic_5688.MouseLeave
        ' Runs on every leave event, so the image is set again even if already white.
        cmdBackPic_5688.Image = My.Resources.b5688_back_white
	End Sub
End Class
