' Handles this result form's navigation and output. Each back route saves the form's screen
' position in WelbeRa.LX and WelbeRa.LY, hides the form, opens the chosen earlier screen modally,
' and disposes that screen once it closes. The clip command copies ClipPictureBox's image to the
' clipboard, and the file command asks for a path and writes that image as a bitmap.
Partial Public Class Result_ReqThick_BM_wall
    Inherits System.Windows.Forms.Form

    Friend WithEvents ClipPictureBox As System.Windows.Forms.PictureBox

    '戻るボタンをクリック
    Private Sub BackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackButton.Click
        ' The back button takes the same route as the calculation-condition menu item.
        Call BackToCalcCondition()
    End Sub

    Private Sub BackCalcPartToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BackCalcPartToolStripMenuItem.Click
        Call BackToCalcPart()
    End Sub

    Private Sub BackWindLoadToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BackWindLoadToolStripMenuItem.Click
        Call BackToWindLoad()
    End Sub

    Private Sub BackCalCondToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BackCalCondToolStripMenuItem.Click
        Call BackToCalcCondition()
    End Sub
    '計算部位選択へ
    Private Sub BackToCalcPart()
        '入力点の位置を返す'
        WelbeRa.LX = Me.Location.X
        ' The position is stored before hiding, while Me.Location still holds this form's place.
        WelbeRa.LY = Me.Location.Y
        '計算部位選択画面へ戻る'
        Me.Hide()
        Dim back1 As New select_calc_part
        ' ShowDialog blocks until that screen closes, and this method never shows this form again.
        back1.ShowDialog()
        back1.Dispose()
    End Sub
    '風荷重の計算へ
    Private Sub BackToWindLoad()
        '入力点の位置を返す'
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        '風荷重の計算画面へ戻る'
        Me.Hide()
        Dim back2 As New set_wind_load
        back2.ShowDialog()
        back2.Dispose()
    End Sub
    '計算条件選択へ
    Private Sub BackToCalcCondition()

        '入力点の位置を返す'
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        '計算条件選択画面へ戻る'
        Me.Hide()
        Dim back3 As New set_calc_condition
        back3.ShowDialog()
        back3.Dispose()
    End Sub

    Private Sub ClipToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClipToolStripMenuItem.Click
        ' Passing True keeps the image on the clipboard after the application exits.
        Clipboard.SetDataObject(Me.ClipPictureBox.Image, True)
    End Sub

    Private Sub FileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim fileEx As New SaveFileDialog()
        fileEx.Title = "計算結果ファイルを保存"
        fileEx.InitialDirectory = "C:\"
        fileEx.FileName = "新しいファイル.bmp"
        fileEx.Filter = _
            "すべてのファイル|*.*|" & _
            "bmpファイル|*.bmp"

        ' FilterIndex counts from 1, so 2 preselects the bmp filter.
        fileEx.FilterIndex = 2
        fileEx.RestoreDirectory = True

        fileEx.ShowHelp = True

        fileEx.CreatePrompt = False
        fileEx.OverwritePrompt = True

        fileEx.CheckPathExists = True
        fileEx.AddExtension = True

        ' Cancelling returns before anything on disk is touched.
        If fileEx.ShowDialog() <> DialogResult.OK Then
            fileEx.Dispose()
            Exit Sub
        End If

        fileEx.Dispose()


        ' File.Delete raises no error for a missing file, and an existing file, already confirmed
        ' at the overwrite prompt, is removed before the bitmap is written.
        Call System.IO.File.Delete(fileEx.FileName)
        'イメージを出力する
        Me.ClipPictureBox.Image.Save(fileEx.FileName(), System.Drawing.Imaging.ImageFormat.Bmp)

    End Sub
End Class
