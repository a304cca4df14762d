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

    ''' <summary>
    ''' Builds a print job whose pages come from pd_PrintPage, shows the printer dialog and prints
    ''' only when it returns OK; the Using blocks dispose both the document and the dialog.
    ''' </summary>
    Public Sub PrintForm()
        Using pd As New Drawing.Printing.PrintDocument()
        AddHandler pd.PrintPage, AddressOf pd_PrintPage


        Using ppd As New Windows.Forms.PrintDialog()
        ppd.Document = pd
        ' Printing starts only after the user confirms the dialog.
        If ppd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            pd.Print()
        End If
        End Using
        RemoveHandler pd.PrintPage, AddressOf pd_PrintPage
        End Using
    End Sub

    '計算書（Report_sheet）を灰色の画面用に描く
    Private Sub Result_display()
        Dim sheet_h As Single
        ReqThickPictureBox.Image = Sheet_Bitmap(ReqThickPictureBox.Width, ReqThickPictureBox.Height, Color.FromArgb(255, 242, 242, 242), sheet_h)
        ' The width is fixed at 1030 and the height comes from sheet_h after Sheet_Bitmap returns;
        ' CInt rounds halves to even, so 812.5 becomes 812.
        ReqThickPictureBox.Size = New Size(1030, CInt(sheet_h))
    End Sub

    '同じ計算書を白地でクリップボード・ファイル用に描く
    Private Sub Result_display_Clip()
        Dim sheet_h As Single
        ' The size comes from ReqThickPictureBox, not ClipPictureBox, so this copy uses the
        ' on-screen sheet's dimensions, and the two calls differ only in the background colour
        ' passed.
        ClipPictureBox.Image = Sheet_Bitmap(ReqThickPictureBox.Width, ReqThickPictureBox.Height, Color.White, sheet_h)
        ClipPictureBox.Size = New Size(1030, CInt(sheet_h))
    End Sub

    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' PrintPage events go straight to Print_Sheet; because HasMorePages starts False, the job
        ' ends after one page unless Print_Sheet sets it.
        Print_Sheet(e)
    End Sub

End Class
