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

    ''' <summary>
    ''' Each call builds a new PrintDocument and routes page drawing through pd_PrintPage; the
    ''' Finally block detaches that handler and disposes the dialog and document even if the dialog
    ''' or printing throws.
    ''' </summary>
    Public Sub PrintForm()
        Dim pd As New PrintDocument
        AddHandler pd.PrintPage, AddressOf Me.pd_PrintPage
        Dim pr As New PrintDialog
        Try
            pr.Document = pd
            ' Any result other than OK, such as Cancel, prints nothing.
            If pr.ShowDialog() = DialogResult.OK Then
                pd.Print()
            End If
        Finally
            RemoveHandler pd.PrintPage, AddressOf Me.pd_PrintPage
            pr.Dispose()
            pd.Dispose()
        End Try
    End Sub

    '計算書（Report_sheet）を灰色の画面用に描く
    Private Sub Result_display()
        Dim sheet_h As Single
        ' The bitmap is sized from the box as it is on entry, while the box's new height comes
        ' from sheet_h after the call and its width is fixed at 1030.
        AvailJudgePictureBox.Image = Sheet_Bitmap(AvailJudgePictureBox.Width, AvailJudgePictureBox.Height, Color.FromArgb(255, 242, 242, 242), sheet_h)
        AvailJudgePictureBox.Size = New Size(1030, CInt(sheet_h))
    End Sub

    '同じ計算書を白地でクリップボード・ファイル用に描く
    Private Sub Result_display_Clip()
        Dim sheet_h As Single
        ' The width and height come from AvailJudgePictureBox, not ClipPictureBox, so the white
        ' copy matches the on-screen sheet's size.
        ClipPictureBox.Image = Sheet_Bitmap(AvailJudgePictureBox.Width, AvailJudgePictureBox.Height, Color.White, sheet_h)
        ClipPictureBox.Size = New Size(1030, CInt(sheet_h))
    End Sub

    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Only one page prints unless Print_Sheet sets e.HasMorePages to True.
        Print_Sheet(e)
    End Sub

End Class
