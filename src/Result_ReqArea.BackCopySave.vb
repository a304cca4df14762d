' Lets the user leave the result window for one of three earlier input forms, and copy or save the
' image in ClipPictureBox. Each back routine stores the window position in WelbeRa.LX and LY,
' hides this form, then shows the chosen earlier form modally and disposes of it once it closes.
' The save path asks for a file name and writes the image as a bitmap.
Partial Public Class Result_ReqArea
    Inherits System.Windows.Forms.Form

    '前のページへ戻る ボタンをクリックした時の処理
    Private Sub BackButton_Click(sender As Object, e As EventArgs) Handles BackButton.Click
        Call BackToCalcCondition()
    End Sub

    Private Sub BackCalcPartToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackCalcPartToolStripMenuItem.Click
        Call BackToCalcPart()
    End Sub

    Private Sub BackWindLoadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackWindLoadToolStripMenuItem.Click
        Call BackToWindLoad()
    End Sub

    Private Sub BackCalCondToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackCalCondToolStripMenuItem.Click
        Call BackToCalcCondition()
    End Sub

    Private Sub BackToCalcPart()

        'ユーザーが移動した位置を記録しておく
        WelbeRa.LX = Me.Location.X
        ' The position is kept in WelbeRa, so it outlives this form being hidden.
        WelbeRa.LY = Me.Location.Y

        'このフォームを閉じる
        Me.Hide()

        '前のフォームを開く
        '概要・計算部材の選択に戻る
        Dim fm As New select_calc_part
        ' ShowDialog blocks here until the earlier form closes, and nothing afterwards shows this
        ' form again.
        fm.ShowDialog()   '画面を表示
        fm.Dispose()   '使用しているリソースを解放
    End Sub

    Private Sub BackToWindLoad()

        'ユーザーが移動した位置を記録しておく
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        'このフォームを閉じる
        Me.Hide()

        '前のフォームを開く
        '風荷重入力に戻る
        Dim fm As New set_wind_load
        fm.ShowDialog()   '画面を表示
        fm.Dispose()   '使用しているリソースを解放
    End Sub

    Private Sub BackToCalcCondition()

        'ユーザーが移動した位置を記録しておく
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        'このフォームを閉じる
        Me.Hide()

        '前のフォームを開く
        '計算条件に関する情報の入力に戻る
        Dim fm As New set_calc_condition
        fm.ShowDialog()   '画面を表示
        fm.Dispose()   '使用しているリソースを解放
    End Sub

    Private Sub ClipToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClipToolStripMenuItem.Click

        ' Passing True keeps the image on the clipboard after the program exits.
        Clipboard.SetDataObject(ClipPictureBox.Image, True)

    End Sub

    Private Sub FileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileToolStripMenuItem.Click

        Dim SaveFileDialog1 As New SaveFileDialog()

        SaveFileDialog1.Title = "計算結果ファイルを保存"
        SaveFileDialog1.InitialDirectory = "C:\"
        SaveFileDialog1.FileName = "新しいファイル.bmp"
        SaveFileDialog1.Filter = "すべてのファイル|*.*|bmpファイル|*.bmp"
        ' FilterIndex counts from 1, so 2 selects the bmp filter.
        SaveFileDialog1.FilterIndex = 2
        SaveFileDialog1.RestoreDirectory = True

        SaveFileDialog1.ShowHelp = True
        SaveFileDialog1.CreatePrompt = False
        SaveFileDialog1.OverwritePrompt = True
        SaveFileDialog1.CheckPathExists = True
        ' With the bmp filter selected, a typed name without an extension gets .bmp appended.
        SaveFileDialog1.AddExtension = True

        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then
            SaveFileDialog1.Dispose()
            Exit Sub
        End If

        SaveFileDialog1.Dispose()

        ' Any existing file of that name is removed first, after the overwrite prompt has already
        ' confirmed this; File.Delete raises no error when the file is absent.
        System.IO.File.Delete(SaveFileDialog1.FileName)
        ' The data is always bitmap, whatever extension was typed; for example, "a.png" still
        ' receives BMP content.
        ClipPictureBox.Image.Save(SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Bmp)

    End Sub

End Class
