' Handles the result form's back navigation and image export. Each back action stores the form's
' position in WelbeRa.LX and WelbeRa.LY, hides this form and shows another form modally, disposing
' it when it closes. The image in ClipPictureBox can be copied to the clipboard or saved as a
' bitmap through a save dialog.
Imports System.IO
Partial Public Class Result_AvailJudge_DPG
    Inherits System.Windows.Forms.Form

    Private Sub BackButton_Click(sender As Object, e As EventArgs) Handles BackButton.Click
        ' BackButton and the BackCalCond menu item both open the calculation-condition form.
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
        ' The position is saved before hiding. After ShowDialog returns, this form stays hidden,
        ' because nothing here shows it again.
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim f As New select_calc_part
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub BackToWindLoad()
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim f As New set_wind_load
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub BackToCalcCondition()
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim f As New set_calc_condition
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub ClipToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClipToolStripMenuItem.Click
        ' Passing True keeps the copied image on the clipboard after the application exits.
        Clipboard.SetDataObject(ClipPictureBox.Image, True)

    End Sub

    Private Sub FileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileToolStripMenuItem.Click

        'SaveFileDialogクラスのインスタンスを作成
        Dim sfd As New SaveFileDialog()

        'ダイアログボックスのタイトルを指定する
        sfd.Title = "計算結果ファイルを保存"
        '初期表示するディレクトリを指定する
        sfd.InitialDirectory = "C:\"
        '保存される初期ファイル名を指定する
        sfd.FileName = "新しいファイル.bmp"
        'ファイルの種類を指定する
        sfd.Filter = "すべてのファイル|*.*|bmpファイル|*.bmp"
        '最初に選択されるファイルの種類のインデックス (既定値は0)
        sfd.FilterIndex = 2
        '前回閉じたときのディレクトリを復元するか
        sfd.RestoreDirectory = True
        'ヘルプボタンの表示
        sfd.ShowHelp = True
        sfd.CreatePrompt = False
        ' The user confirms overwriting inside the dialog, so the later delete only removes a file
        ' that was already approved for replacement.
        sfd.OverwritePrompt = True
        sfd.CheckPathExists = True
        sfd.AddExtension = True


        'ダイアログを表示する
        If sfd.ShowDialog() = DialogResult.OK Then
            '//OKボタンがクリックされたとき
        Else
            sfd.Dispose()
            Exit Sub
        End If
        sfd.Dispose()

        ' File.Delete does nothing when the file does not exist, so a new file name works too.
        File.Delete(sfd.FileName)
        ClipPictureBox.Image.Save(sfd.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
    End Sub
End Class
