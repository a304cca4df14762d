Imports System.Drawing.Printing

Partial Public Class Result_AvailJudge
    Inherits System.Windows.Forms.Form


    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        PrintForm()
    End Sub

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

    End Sub

End Class
