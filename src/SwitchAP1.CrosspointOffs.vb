' Part of a Windows Forms form: it resets columns of the crosspoint button grid and handles the
' print menu. Each CrosspointOutOff routine gives one output column's eight buttons, rows i1 to
' i8, the same resource image z324, so the whole column shows one shared picture. The print
' handler links the print dialog to PrintDocument1 and prints only after the dialog confirms.
Partial Public Class SwitchAP1
    Inherits System.Windows.Forms.Form

    Private Sub SwitchAP1_Deactivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Deactivate

    End Sub

    'CROSSPOINT BUTTON FUNCTIONS ---------------------------------------------------------------------------------------

    'TURN OUTPUTS OFF (number refers to corresponding output column) ---------------------------------------------------
    Private Sub CrosspointOutOff4()
        ' Control names follow iNoM, with N the input row and M the output column, so
        ' CrosspointOutOff4 touches i1o4 through i8o4.
        i1o4.Image = My.Resources.z324 : i2o4.Image = My.Resources.z324 : i3o4.Image = My.Resources.z324 : i4o4.Image = My.Resources.z324
        i5o4.Image = My.Resources.z324 : i6o4.Image = My.Resources.z324 : i7o4.Image = My.Resources.z324 : i8o4.Image = My.Resources.z324
    End Sub
    Private Sub CrosspointOutOff5()
        i1o5.Image = My.Resources.z324 : i2o5.Image = My.Resources.z324 : i3o5.Image = My.Resources.z324 : i4o5.Image = My.Resources.z324
        i5o5.Image = My.Resources.z324 : i6o5.Image = My.Resources.z324 : i7o5.Image = My.Resources.z324 : i8o5.Image = My.Resources.z324
    End Sub
    Private Sub CrosspointOutOff6()
        i1o6.Image = My.Resources.z324 : i2o6.Image = My.Resources.z324 : i3o6.Image = My.Resources.z324 : i4o6.Image = My.Resources.z324
        i5o6.Image = My.Resources.z324 : i6o6.Image = My.Resources.z324 : i7o6.Image = My.Resources.z324 : i8o6.Image = My.Resources.z324
    End Sub
    Private Sub CrosspointOutOff7()
        i1o7.Image = My.Resources.z324 : i2o7.Image = My.Resources.z324 : i3o7.Image = My.Resources.z324 : i4o7.Image = My.Resources.z324
        i5o7.Image = My.Resources.z324 : i6o7.Image = My.Resources.z324 : i7o7.Image = My.Resources.z324 : i8o7.Image = My.Resources.z324
    End Sub
    Private Sub CrosspointOutOff8()
        i1o8.Image = My.Resources.z324 : i2o8.Image = My.Resources.z324 : i3o8.Image = My.Resources.z324 : i4o8.Image = My.Resources.z324
        i5o8.Image = My.Resources.z324 : i6o8.Image = My.Resources.z324 : i7o8.Image = My.Resources.z324 : i8o8.Image = My.Resources.z324
    End Sub

#Region "PRINTING STUFF"

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintMenu.Click

        ' The document is attached before ShowDialog so the printer chosen in the dialog applies
        ' to PrintDocument1; Cancel skips Print entirely.
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub

#End Region

End Class
