' Handles this result form's menu and button events: three routes back to earlier input forms, a
' clipboard copy and a BMP save of the picture in ClipPictureBox. Each back route records the
' form's screen position in WelbeRa.LX and WelbeRa.LY, hides this form and opens the chosen form
' modally. The copy and the save both read ClipPictureBox.Image.
Imports System.Windows.Forms
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging

Partial Public Class Result_ReqThick_rib
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' BackButton and the calculation-condition menu item both lead to the same routine.
    ''' </summary>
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

    Private Sub BackToCalcPart()

        ' The current position is stored in WelbeRa before this form is hidden.
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        ' ShowDialog blocks until the next form closes, so Dispose runs only afterwards, and
        ' nothing here shows this form again.
        Me.Hide()
        Dim select_calc_part_f As New select_calc_part
        select_calc_part_f.ShowDialog()
        select_calc_part_f.Dispose()

    End Sub

    Private Sub BackToWindLoad()

        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        Me.Hide()
        Dim set_wind_load_f As New set_wind_load
        set_wind_load_f.ShowDialog()
        set_wind_load_f.Dispose()

    End Sub

    Private Sub BackToCalcCondition()

        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        Me.Hide()
        Dim set_calc_condition_f As New set_calc_condition
        set_calc_condition_f.ShowDialog()
        set_calc_condition_f.Dispose()

    End Sub

    Private Sub ClipToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClipToolStripMenuItem.Click
        ' Passing True keeps the image on the clipboard after the application exits.
        Clipboard.SetDataObject(ClipPictureBox.Image, True)
    End Sub


    Private Sub FileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileToolStripMenuItem.Click

        '保存ファイル作成
        Dim sfd As New SaveFileDialog()
        sfd.Title = "計算結果ファイルを保存"
        sfd.InitialDirectory = "C:\"
        sfd.FileName = "新しいファイル.bmp"
        sfd.Filter = _
            "すべてのファイル|*.*|bmpファイル|*.bmp"
        ' FilterIndex counts from 1, so 2 selects the bmp filter as the default.
        sfd.FilterIndex = 2
        sfd.RestoreDirectory = True
        sfd.ShowHelp = True
        sfd.CreatePrompt = False
        sfd.OverwritePrompt = True
        sfd.CheckPathExists = True
        sfd.AddExtension = True

        If sfd.ShowDialog() <> DialogResult.OK Then
            sfd.Dispose()
            Exit Sub
        End If
        sfd.Dispose()

        ' OverwritePrompt has already had the user confirm replacing an existing file, and
        ' File.Delete does nothing when no file exists at the path.
        File.Delete(sfd.FileName)
        ' Always writes BMP data, whatever extension the user typed.
        ClipPictureBox.Image.Save(sfd.FileName, ImageFormat.Bmp)

    End Sub

End Class
