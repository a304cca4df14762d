' Handles the back-navigation and image-export menu actions of the result form. Each back action
' records this form's screen position in WelbeRa.LX and WelbeRa.LY, hides this form, and opens an
' earlier form modally, disposing it once it closes. The copy and save actions both use the image
' currently in ClipPictureBox. Copy places it on the clipboard, and save writes it as a bitmap to
' a path the user picks in a save dialog.
Partial Public Class Result_AvailJudge
    Inherits System.Windows.Forms.Form

    Private Sub BackButton_Click(sender As Object, e As EventArgs) Handles BackButton.Click
        BackToCalcCondition()
    End Sub

    Private Sub BackCalcPartToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackCalcPartToolStripMenuItem.Click
        BackToCalcPart()
    End Sub

    Private Sub BackWindLoadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackWindLoadToolStripMenuItem.Click
        BackToWindLoad()
    End Sub

    ''' <summary>
    ''' Does the same as the back button, so both routes open set_calc_condition.
    ''' </summary>
    Private Sub BackCalCondToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackCalCondToolStripMenuItem.Click
        BackToCalcCondition()
    End Sub

    Private Sub BackToCalcPart()
        ' 座標を取得
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim f2 As New select_calc_part
        ' ShowDialog blocks until the opened form closes, and nothing here shows this form again
        ' afterwards.
        f2.ShowDialog()
        f2.Dispose()
    End Sub

    Private Sub BackToWindLoad()
        ' 座標を取得
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim f2 As New set_wind_load
        f2.ShowDialog()
        f2.Dispose()
    End Sub

    Private Sub BackToCalcCondition()
        ' 座標を取得
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim f2 As New set_calc_condition
        f2.ShowDialog()
        f2.Dispose()
    End Sub

    Private Sub ClipToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClipToolStripMenuItem.Click
        ' Passing True keeps the image on the clipboard after the application exits.
        Clipboard.SetDataObject(Me.ClipPictureBox.Image, True)
    End Sub

    Private Sub FileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileToolStripMenuItem.Click
        'SaveFileDialogクラスのインスタンスを作成
        Dim saveDl As New SaveFileDialog()

        '[保存]ダイアログボックスのタイトルを指定する
        saveDl.Title = "計算結果ファイルを保存"
        saveDl.InitialDirectory = "C:\"
        saveDl.FileName = "新しいファイル.bmp"
        saveDl.Filter = _
            "すべてのファイル|*.*|bmpファイル|*.bmp"
        saveDl.FilterIndex = 2          '２を指定すると「bmpファイル」
        saveDl.RestoreDirectory = True  '自動でカレントディレクトリ復元
        saveDl.ShowHelp = True          'ヘルプボタン表示
        saveDl.CreatePrompt = False     'ファイルが存在しない場合
        saveDl.OverwritePrompt = True   'ファイルが存在する場合の警告
        saveDl.CheckPathExists = True   'パスの存在チェック
        saveDl.AddExtension = True      '拡張子自動付与
        ' Cancelling disposes the dialog and leaves without touching any file.
        If saveDl.ShowDialog = Windows.Forms.DialogResult.OK Then
            'OKボタンがクリックされた時
        Else
            saveDl.Dispose()
            Exit Sub
        End If
        saveDl.Dispose()

        ' 2011/7/21
        ' 既存のファイルに上書き保存する場合、同名のファイルが存在しているとエラーになる対処
        System.IO.File.Delete(saveDl.FileName)
        ' 対処ここまで
        Me.ClipPictureBox.Image.Save(saveDl.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
    End Sub

End Class
