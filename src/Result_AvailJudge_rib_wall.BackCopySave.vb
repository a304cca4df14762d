' Drives this result form's navigation and image export. Each back command stores the form's
' screen position in WelbeRa.LX and LY, hides this form, then opens another input form modally and
' disposes it once it closes. The image in ClipPictureBox is the single source for both the
' clipboard copy and the bitmap file save.
Partial Public Class Result_AvailJudge_rib_wall
    Inherits System.Windows.Forms.Form

    Friend WithEvents ClipPictureBox As PictureBox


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

        ' The position is stored before hiding so the next form can read WelbeRa.LX and LY; the
        ' other two back methods repeat these same steps.
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        Me.Hide()

        Dim select_part1 As New select_calc_part

        ' ShowDialog blocks here until the opened form closes, and nothing in this method shows
        ' this form again afterwards.
        select_part1.ShowDialog()

        select_part1.Dispose()

    End Sub


    Private Sub BackToWindLoad()

        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        Me.Hide()

        Dim set_wind1 As New set_wind_load

        set_wind1.ShowDialog()

        set_wind1.Dispose()

    End Sub


    Private Sub BackToCalcCondition()

        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        Me.Hide()

        Dim calc_cond1 As New set_calc_condition

        calc_cond1.ShowDialog()

        calc_cond1.Dispose()

    End Sub


    Private Sub ClipToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles ClipToolStripMenuItem.Click

        ' Passing True keeps the image on the clipboard after the application exits.
        Clipboard.SetDataObject(ClipPictureBox.Image, True)

    End Sub


    Private Sub FileToolStripMenuItem_Click(sender As Object, e As EventArgs)

        Dim sfd As New System.Windows.Forms.SaveFileDialog()

        'ダイアログボックスのタイトル
        sfd.Title = "計算結果ファイルを保存"
        'デフォルトディレクトリ
        sfd.InitialDirectory = "C:\"
        'デフォルトファイル名
        sfd.FileName = "新しいファイル.bmp"
        '表示するフィルタ
        sfd.Filter = _
            "すべてのファイル|*.*|bmpファイル|*.bmp"
        'デフォルトのフィルターインデックス
        sfd.FilterIndex = 2
        'ダイアログを閉じるときに現在のディレクトリを復元する
        sfd.RestoreDirectory = True
        'ヘルプボタンを表示
        sfd.ShowHelp = True
        '新しいファイルを作成するときに確認しない
        sfd.CreatePrompt = False
        '既存のファイルを指定したときに警告を表示する
        sfd.OverwritePrompt = True
        '存在しないパスを指定したときに警告を表示する
        sfd.CheckPathExists = True
        'ファイル名に拡張子を自動設定する
        sfd.AddExtension = True

        ' Cancelling or closing the dialog returns here without touching any file.
        If sfd.ShowDialog() <> DialogResult.OK Then
            sfd.Dispose()
            Exit Sub
        End If
        sfd.Dispose()

        ' OverwritePrompt has already had the user confirm any existing file, so it is removed
        ' first; File.Delete does nothing when the path does not exist.
        System.IO.File.Delete(sfd.FileName)

        ' The image is always written in BMP format, whatever extension the chosen name carries.
        ClipPictureBox.Image.Save(sfd.FileName, System.Drawing.Imaging.ImageFormat.Bmp)

    End Sub

End Class
