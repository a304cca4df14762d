' Handles the Close and Print menu commands, stamping the time and printing through a user-chosen
' printer, with page drawing left to pd_PrintPage.
Imports System.Drawing.Printing

Partial Public Class Result_AvailJudge_Top
    Inherits System.Windows.Forms.Form

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        My.Forms.WelbeRa.PrintDate = DateTime.Now
        Me.PrintForm()
    End Sub
    Public Sub PrintForm()
        Using pd = New Drawing.Printing.PrintDocument()

            ' Attach the handler before Print, which raises PrintPage once per page.
            AddHandler pd.PrintPage, AddressOf Me.pd_PrintPage

            Using ppd = New PrintDialog
                ppd.Document = pd

                ' Cancelling skips printing; the Using blocks dispose both objects either way.
                If ppd.ShowDialog() = DialogResult.OK Then
                    pd.Print()
                End If
            End Using
        End Using

    End Sub
End Class
