Option Strict On

Imports System.IO.Ports
Imports Microsoft.VisualBasic.FileIO
Imports System.Security.Permissions
Imports System.Threading
Partial Public Class SwitchAP1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
#End Region

End Class
