' Runs the form's menu commands: Close shuts the form, and Print records the time, then prints
' after the user picks a printer.
Partial Public Class Result_AvailJudge_DPG
    Inherits System.Windows.Forms.Form

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        ' The timestamp is set before the dialog opens, so it is recorded even if printing is
        ' cancelled.
        WelbeRa.PrintDate = Date.Now()
        Call PrintForm()
    End Sub
    ''' <summary>
    ''' フォームの印刷
    ''' </summary>
    Public Sub PrintForm()
        Dim pd As New System.Drawing.Printing.PrintDocument
        ' Page drawing is delegated to pd_PrintPage.
        AddHandler pd.PrintPage, AddressOf pd_PrintPage
        Dim ppd As New PrintDialog
        ppd.Document = pd
        ' Cancelling skips Print.
        If ppd.ShowDialog() = DialogResult.OK Then
            pd.Print()
        End If
    End Sub
End Class
