' Closes the form or prints it via a printer dialog, with pages drawn by the pd_PrintPage handler.
Partial Class Result_ReqThick_Top
    Inherits System.Windows.Forms.Form

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        ' The date is stamped before the dialog opens, so it is set even if printing is cancelled.
        WelbeRa.PrintDate = Date.Now
        PrintForm()
    End Sub

    Public Sub PrintForm()
        Dim printDoco As New System.Drawing.Printing.PrintDocument
        AddHandler printDoco.PrintPage, AddressOf Me.pd_PrintPage
        Dim dlg As New PrintDialog
        dlg.Document = printDoco
        ' Printing starts only on OK.
        If dlg.ShowDialog = DialogResult.OK Then
            printDoco.Print()
        End If

    End Sub

End Class
