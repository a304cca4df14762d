' Handles back navigation and image export for the required-thickness result window. Each back
' handler calls a helper that stores the window position in WelbeRa.LX/LY, hides this window and
' shows an earlier input form modally. The image in ClipPictureBox can be copied to the clipboard
' or saved as a bitmap file.
Partial Public Class Result_ReqThick_Top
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

    Private Sub BackCalCondToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackCalCondToolStripMenuItem.Click
        BackToCalcCondition()
    End Sub

    Private Sub BackToCalcPart()

        ' Record this window's position in WelbeRa.LX/LY before it is hidden.
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        ' Only hidden, not closed, so this window still exists while the modal form runs.
        Me.Hide()

        Dim selectForm As New select_calc_part

        ' Execution waits here until the form closes.
        selectForm.ShowDialog()

        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        selectForm.Dispose()

    End Sub

    Private Sub BackToWindLoad()

        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        Me.Hide()

        Dim windLoadForm As New set_wind_load

        windLoadForm.ShowDialog()

        windLoadForm.Dispose()

    End Sub

    Private Sub BackToCalcCondition()

        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        Me.Hide()

        Dim conditionForm As New set_calc_condition

        conditionForm.ShowDialog()

        conditionForm.Dispose()

    End Sub

    Private Sub ClipToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClipToolStripMenuItem.Click
        ' True keeps the image on the clipboard after the application exits.
        Windows.Forms.Clipboard.SetDataObject(ClipPictureBox.Image, True)
    End Sub

    Private Sub FileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileToolStripMenuItem.Click
        '保存ダイアログを表示する

        Dim Dialog As New SaveFileDialog
        Dialog.Title = "計算結果ファイルを保存"
        Dialog.InitialDirectory = "C:\"
        Dialog.FileName = "新しいファイル.bmp"
        Dialog.Filter = "すべてのファイル|*.*|bmpファイル|*.bmp"
        ' FilterIndex counts from 1, so 2 selects the bmp filter.
        Dialog.FilterIndex = 2
        Dialog.RestoreDirectory = True
        Dialog.ShowHelp = True
        Dialog.CreatePrompt = False
        Dialog.OverwritePrompt = True
        Dialog.CheckPathExists = True
        Dialog.AddExtension = True

        ' Anything but OK disposes the dialog and leaves without saving.
        If Dialog.ShowDialog() = DialogResult.OK Then

        Else
            Dialog.Dispose()
            Exit Sub
        End If

        Dialog.Dispose()

        '計算結果を同名ファイル上書き保存


        System.IO.File.Delete(Dialog.FileName)
        ' The image is written in BMP format whatever extension the chosen name has.
        ClipPictureBox.Image.Save(Dialog.FileName, Imaging.ImageFormat.Bmp)

    End Sub

End Class
