' Lets the user go back to one of three earlier input forms, or copy or save the result image.
' Each back handler calls a helper that stores this form's screen position in WelbeRa.LX and LY,
' hides this form and opens the chosen form modally. Control returns to the helper only after that
' form closes, and the helper then disposes it. The copy and save handlers both use the image held
' by ClipPictureBox.
Partial Public Class Result_AvailJudge_rib
    Inherits System.Windows.Forms.Form

    Private Sub BackButton_Click(sender As System.Object, e As System.EventArgs) Handles BackButton.Click
        BackToCalcCondition()
    End Sub

    Private Sub BackCalcPartToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BackCalcPartToolStripMenuItem.Click
        BackToCalcPart()
    End Sub

    Private Sub BackWindLoadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BackWindLoadToolStripMenuItem.Click
        BackToWindLoad()
    End Sub

    Private Sub BackCalCondToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BackCalCondToolStripMenuItem.Click
        BackToCalcCondition()
    End Sub

    Private Sub BackToCalcPart()
        ' The position is stored before Hide. Nothing here shows this form again after ShowDialog
        ' returns.
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim F4 As New select_calc_part
        F4.ShowDialog()
        F4.Dispose()
    End Sub

    Private Sub BackToWindLoad()
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim F5 As New set_wind_load
        F5.ShowDialog()
        F5.Dispose()
    End Sub

    Private Sub BackToCalcCondition()
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim F3 As New set_calc_condition
        F3.ShowDialog()
        F3.Dispose()
    End Sub
    Private Sub ClipToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClipToolStripMenuItem.Click

        ' Passing True keeps the image on the clipboard after the application exits.
        Clipboard.SetDataObject(ClipPictureBox.Image, True)

    End Sub

    Private Sub FileToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FileToolStripMenuItem.Click
        Dim FD As New SaveFileDialog()
        'Titleプロパティを設定
        FD.Title = "計算結果ファイルを保存"
        '初期表示するディレクトリを設定
        FD.InitialDirectory = "C:\"
        'デフォルトの[ファイル名]を設定
        FD.FileName = "新しいファイル.bmp"
        'ファイルフィルタを設定
        FD.Filter = _
            "すべてのファイル|*.*|bmpファイル|*.bmp"
        'FilterIndexプロパティを設定
        FD.FilterIndex = 2
        'RestoreDirectoryプロパティを設定
        FD.RestoreDirectory = True
        'ヘルプボタンを表示する
        FD.ShowHelp = True
        '[ファイルが存在しないときは、新規作成するか訊く]ダイアログを
        '表示しないようにする
        FD.CreatePrompt = False
        '[ファイルが既に存在しています。上書きしますか？]と表示する
        FD.OverwritePrompt = True
        '[指定したパスが存在しません]と表示する
        FD.CheckPathExists = True
        FD.AddExtension = True
        ' Cancelling or closing the dialog returns without writing anything.
        If FD.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            FD.Dispose()
            Exit Sub
        End If
        FD.Dispose()

        ' File.Delete does not throw when the file is missing. Save then writes BMP data whatever
        ' extension the user typed.
        System.IO.File.Delete(FD.FileName)
        ClipPictureBox.Image.Save(FD.FileName, System.Drawing.Imaging.ImageFormat.Bmp)

    End Sub
End Class
