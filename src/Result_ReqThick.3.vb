Imports System.Drawing.Printing
Partial Public Class Result_ReqThick
    Inherits Form
    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        ' Set before the dialog opens, so the print time is kept even if the user cancels
        ' printing.
        My.Forms.WelbeRa.PrintDate = DateTime.Now
        PrintForm()
    End Sub
    'Printing Section - START
    Public Sub PrintForm()
        Dim pd As PrintDocument = New PrintDocument()
        AddHandler pd.PrintPage, AddressOf pd_PrintPage
        Dim dialogo = New PrintDialog()
        dialogo.Document = pd
        ' Only OK sends the page to the printer; Cancel prints nothing.
        If dialogo.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            pd.Print()
        End If
    End Sub
    'Printing Section - END
End Class
