Imports System.Drawing.Printing

Partial Public Class Result_AvailJudge
    Inherits System.Windows.Forms.Form


    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        PrintForm()
    End Sub

    ''' <summary>
    ''' Each call builds a new PrintDocument and wires pd_PrintPage to it, so every PrintPage event
    ''' for this job is rendered by Print_Sheet.
    ''' </summary>
    Public Sub PrintForm()
        Dim pd As New PrintDocument()
        ' 印刷するページを表すオブジェクトを設定する 
        AddHandler pd.PrintPage, AddressOf pd_PrintPage
        ' プリントダイアログを作成する 
        ' PrintDialogから印刷するプリンタを選択できる 
        Dim dlg As New PrintDialog()
        ' PrintDialogのDocumentプロパティに印刷するPrintDocumentを設定する 
        ' （Documentプロパティにnullかデフォルト値以外が設定されている場合、 
        ' PrintDialogはそのPrintDocumentをデフォルトで選択する） 
        dlg.Document = pd

        ' Print runs only on OK, so Cancel prints nothing. Because the dialog's Document is pd,
        ' the printer chosen there is already applied to pd when Print runs.
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

            pd.Print()
        End If
        ' The dialog and the document are both disposed here, whether the user printed or
        ' cancelled.
        dlg.Dispose()
        pd.Dispose()

    End Sub

    '計算書（Report_sheet）を灰色の画面用に描く
    Private Sub Result_display()
        Dim sheet_h As Single
        ' sheet_h is passed to Sheet_Bitmap and then used as the box height, so the box grows to
        ' the drawn sheet while its width stays fixed at 1030.
        AvailJudgePictureBox.Image = Sheet_Bitmap(AvailJudgePictureBox.Width, AvailJudgePictureBox.Height, Color.FromArgb(255, 242, 242, 242), sheet_h)
        AvailJudgePictureBox.Size = New Size(1030, CInt(sheet_h))
    End Sub

    '同じ計算書を白地でクリップボード・ファイル用に描く
    Private Sub Result_display_Clip()
        Dim sheet_h As Single
        ' Gets the display box's width and height as its size, like the screen sheet, but on white
        ' instead of 242 grey.
        ClipPictureBox.Image = Sheet_Bitmap(AvailJudgePictureBox.Width, AvailJudgePictureBox.Height, Color.White, sheet_h)
        ClipPictureBox.Size = New Size(1030, CInt(sheet_h))
    End Sub

    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Every printed page is drawn by Print_Sheet from the event arguments.
        Print_Sheet(e)
    End Sub

End Class
