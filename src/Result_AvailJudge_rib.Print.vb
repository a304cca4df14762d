' Gives the form menu commands to close it, or to record the current time in WelbeRa.PrintDate and
' then print through a print dialog.
Partial Class Result_AvailJudge_rib
    Inherits System.Windows.Forms.Form

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        ' The time is taken before the dialog opens, so it marks when printing was requested.
        WelbeRa.PrintDate = Date.Now
        Call PrintForm()
    End Sub

    ''' <summary>
    ''' Each call builds a fresh PrintDocument with its own PrintPage handler, and pages print only
    ''' if the dialog returns OK.
    ''' </summary>
    Public Sub PrintForm()
        'PrintDocumentの作成
        Dim pd As New System.Drawing.Printing.PrintDocument
        '印刷が必要になったときに発生するイベントを登録
        AddHandler pd.PrintPage, AddressOf Me.pd_PrintPage

        'PrintDialogの作成
        Dim dlg As New System.Windows.Forms.PrintDialog
        'PrintDocumentの指定
        dlg.Document = pd
        'ダイアログを表示する
        If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            '印刷する
            pd.Print()
        End If
    End Sub
End Class
