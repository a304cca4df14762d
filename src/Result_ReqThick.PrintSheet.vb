' Handles the menu actions and printing for the result form. Print records the current time in
' WelbeRa.PrintDate, shows a print dialog and, on OK, draws the page through Print_Sheet. The two
' display helpers render the same sheet bitmap, grey for the screen and white for the clipboard.
' Each then resizes its picture box to the height that Sheet_Bitmap leaves in sheet_h.
Imports System.Drawing.Printing
Partial Public Class Result_ReqThick
    Inherits Form
    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        ' The time is stored even if the dialog is later cancelled.
        My.Forms.WelbeRa.PrintDate = DateTime.Now
        PrintForm()
    End Sub
    'Printing Section - START
    Public Sub PrintForm()
        Dim pd As PrintDocument = New PrintDocument()
        AddHandler pd.PrintPage, AddressOf pd_PrintPage
        Dim dialogo = New PrintDialog()
        dialogo.Document = pd
        ' Calling pd.Print raises PrintPage, which pd_PrintPage handles.
        If dialogo.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            pd.Print()
        End If
    End Sub
    'Printing Section - END

    '計算書（Report_sheet）を灰色の画面用に描く
    Private Sub Result_display()
        Dim sheet_h As Single
        ReqThickPictureBox.Image = Sheet_Bitmap(ReqThickPictureBox.Width, ReqThickPictureBox.Height, Color.FromArgb(255, 242, 242, 242), sheet_h)
        ' The width is fixed at 1030, and CInt rounds the sheet height to whole pixels.
        ReqThickPictureBox.Size = New Size(1030, CInt(sheet_h))
    End Sub

    '同じ計算書を白地でクリップボード・ファイル用に描く
    Private Sub Result_display_Clip()
        Dim sheet_h As Single
        ' The size is taken from ReqThickPictureBox, so both bitmaps share the screen box's
        ' dimensions.
        ClipPictureBox.Image = Sheet_Bitmap(ReqThickPictureBox.Width, ReqThickPictureBox.Height, Color.White, sheet_h)
        ClipPictureBox.Size = New Size(1030, CInt(sheet_h))
    End Sub

    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Print_Sheet(e)
    End Sub

End Class
