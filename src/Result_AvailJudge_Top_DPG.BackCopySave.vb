' Sends the user from the result screen back to earlier input screens, and copies or saves the
' result picture. Each back action first stores this form's screen position in WelbeRa.LX and
' WelbeRa.LY, then hides this form and opens the chosen screen as a modal dialog, disposing of it
' once it closes. The menu Back and the calculation-condition item both lead to the same screen.
' Copying and saving both read ClipPictureBox.Image.
Partial Public Class Result_AvailJudge_Top_DPG
    Inherits System.Windows.Forms.Form

    Private Sub BackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackButton.Click
        BackToCalcCondition()
    End Sub

    Private Sub BackCalcPartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackCalcPartToolStripMenuItem.Click
        BackToCalcPart()
    End Sub

    Private Sub BackWindLoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackWindLoadToolStripMenuItem.Click
        BackToWindLoad()
    End Sub

    Private Sub BackCalCondToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackCalCondToolStripMenuItem.Click
        BackToCalcCondition()
    End Sub

    '　ここの辺から
    Private Sub BackToCalcPart()

        '位置を記録
        WelbeRa.LX = Me.Location.X
        ' The position is stored before hiding, while Location still holds this form's current
        ' place.
        WelbeRa.LY = Me.Location.Y

        'メニューの表示
        Me.Hide()

        '各メニュー画面の立ち上げ
        Dim f As New select_calc_part
        ' ShowDialog blocks until that screen closes; nothing here shows this form again.
        f.ShowDialog()
        f.Dispose()
    End Sub

    '　ここの辺から
    Private Sub BackToWindLoad()

        '位置を記録
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        'メニューの表示
        Me.Hide()

        '各メニュー画面の立ち上げ
        Dim f As New set_wind_load
        f.ShowDialog()
        f.Dispose()
    End Sub

    '　ここの辺から
    Private Sub BackToCalcCondition()

        '位置を記録
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        'メニューの表示
        Me.Hide()

        '各メニュー画面の立ち上げ
        Dim f As New set_calc_condition
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub ClipToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClipToolStripMenuItem.Click
        ' Passing True keeps the image on the clipboard after the application exits.
        Windows.Forms.Clipboard.SetDataObject(ClipPictureBox.Image, True)
    End Sub

    '---PictureBoxをファイルに保存---
    Private Sub FileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileToolStripMenuItem.Click

        'SaveFileDialogクラスのインスタンスを作成
        Dim sfd As New SaveFileDialog()

        sfd.Title = "計算結果ファイルを保存"
        sfd.InitialDirectory = "C:\"
        sfd.FileName = "新しいファイル.bmp"
        sfd.Filter = "すべてのファイル|*.*|bmpファイル|*.bmp"
        ' FilterIndex counts from 1, so 2 preselects the bmp filter.
        sfd.FilterIndex = 2
        sfd.RestoreDirectory = True
        sfd.ShowHelp = True
        sfd.CreatePrompt = False
        sfd.OverwritePrompt = True
        sfd.CheckPathExists = True
        ' With the bmp filter, a name typed without an extension gets .bmp added.
        sfd.AddExtension = True

        If sfd.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            sfd.Dispose()
            Exit Sub
        End If

        ' FileName can still be read after Dispose; the lines below use it.
        sfd.Dispose()

        ' OverwritePrompt has already asked before an existing file is replaced.
        System.IO.File.Delete(sfd.FileName)
        ' The data is always bitmap, even if the user picks "all files" and gives another
        ' extension.
        ClipPictureBox.Image.Save(sfd.FileName, Imaging.ImageFormat.Bmp)

    End Sub

End Class
