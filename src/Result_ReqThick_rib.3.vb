Partial Public Class Result_ReqThick_rib
    Inherits System.Windows.Forms.Form


    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub


    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        ' The print time is recorded before the dialog opens, so it is set even when the user
        ' cancels.
        My.Forms.WelbeRa.PrintDate = Date.Now()
        PrintForm()

    End Sub

    Public Sub PrintForm()
        Dim pd As New Drawing.Printing.PrintDocument()
        AddHandler pd.PrintPage, AddressOf pd_PrintPage


        Dim ppd As New Windows.Forms.PrintDialog()
        ppd.Document = pd
        ' Printing starts only after the user confirms the dialog.
        If ppd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            pd.Print()
        End If
    End Sub

End Class
