' Shows a calculation result as an image and lets the user either go back to an earlier input
' screen or export that image. Each back action records this form's screen position in WelbeRa.LX
' and LY, hides this form, then opens the chosen screen as a modal dialog and disposes it once
' closed. The Back button and the matching menu item both lead to the calculation-condition
' screen. The image in ClipPictureBox is the one source for both the clipboard copy and the saved
' file.
Partial Public Class Result_AvailJudge_Top_EPG_PFG
    Inherits System.Windows.Forms.Form

    'Form上で"戻る"ボタンを押す
    Private Sub BackButton_Click(sender As Object, e As EventArgs) Handles BackButton.Click
        BackToCalcCondition()
    End Sub
    'Formの上部メニューで"戻る"を選択
    Private Sub BackCalcPartToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackCalcPartToolStripMenuItem.Click
        BackToCalcPart()
    End Sub
    Private Sub BackWindLoadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackWindLoadToolStripMenuItem.Click
        BackToWindLoad()
    End Sub
    Private Sub BackCalCondToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackCalCondToolStripMenuItem.Click
        BackToCalcCondition()
    End Sub
    Private Sub BackToCalcPart()
        ' The position is stored before the next screen is created, so it is already set when that
        ' screen opens.
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim calc_part As New select_calc_part
        ' ShowDialog blocks until that screen closes; nothing here shows this form again
        ' afterwards.
        calc_part.ShowDialog()
        calc_part.Dispose()
    End Sub
    Private Sub BackToWindLoad()
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim wind As New set_wind_load
        wind.ShowDialog()
        wind.Dispose()
    End Sub
    Private Sub BackToCalcCondition()
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim cond As New set_calc_condition
        cond.ShowDialog()
        cond.Dispose()
    End Sub

    'clipboardへコピー
    Private Sub ClipToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClipToolStripMenuItem.Click
        ' Passing True keeps the image on the clipboard after the application exits.
        Clipboard.SetDataObject(ClipPictureBox.Image, True)
    End Sub

    'ファイルへ保存
    Private Sub FileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileToolStripMenuItem.Click
        'ダイアログボックス
        Dim sfd As New SaveFileDialog
        sfd.Title = "計算結果ファイルを保存"
        sfd.InitialDirectory = "C:\"
        sfd.FileName = "新しいファイル.bmp"
        sfd.Filter = _
            "すべてのファイル|*.*|bmpファイル|*.bmp"
        ' FilterIndex counts from 1, so 2 preselects the bmp filter.
        sfd.FilterIndex = 2
        sfd.RestoreDirectory = True

        sfd.ShowHelp = True

        sfd.CreatePrompt = False

        sfd.OverwritePrompt = True

        sfd.CheckPathExists = True

        ' A name typed without an extension gets the selected filter's extension, so "result"
        ' becomes "result.bmp".
        sfd.AddExtension = True

        If sfd.ShowDialog() <> _
            DialogResult.OK Then
            sfd.Dispose()
            Return
        End If
        sfd.Dispose()

        Dim result_file_name As String = sfd.FileName

        'result_file_nameを削除
        ' File.Delete raises no error when the file does not exist, so a new name passes here.
        System.IO.File.Delete(sfd.FileName)
        ' The image is written as BMP whatever extension the chosen name has.
        ClipPictureBox.Image.Save(sfd.FileName, Imaging.ImageFormat.Bmp)
    End Sub

End Class
