Imports System.Drawing.Printing

Partial Public Class Result_AvailJudge_EPG_PFG
    Inherits Form

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        ' Set before the dialog opens, so PrintDate is updated even if the user cancels printing.
        My.Forms.WelbeRa.PrintDate = Date.Now
        PrintForm()
    End Sub

    Public Sub PrintForm()
        Dim pd As New PrintDocument
        AddHandler pd.PrintPage, AddressOf Me.pd_PrintPage
        Dim pr As New PrintDialog
        pr.Document = pd
        ' Any result other than OK, such as Cancel, prints nothing.
        If pr.ShowDialog() = DialogResult.OK Then
            pd.Print()
        End If
    End Sub
End Class
