Partial Public Class SwitchAP1
    Inherits System.Windows.Forms.Form

End Class
