' Return navigation and result export for the wall judgement result form. Each back action records
' this form's screen position in WelbeRa.LX and LY, hides this form and shows another form
' modally, disposing it once it closes. The image in ClipPictureBox can be copied to the clipboard
' or written to disk as a bitmap.
Imports System.Drawing.Imaging

Partial Public Class Result_AvailJudge_wall
    Inherits System.Windows.Forms.Form

#Region "【ボタンをクリックした時の挙動】"

    ''' <summary>
    ''' The back button and the calculation-condition menu item both lead to the same form.
    ''' </summary>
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
        'フォームの位置座標を入力
        WelbeRa.LX = Location.X
        WelbeRa.LY = Location.Y
        ' Hide keeps this form alive, and ShowDialog then blocks here until the next form is
        ' closed, after which that form is disposed.
        Me.Hide()
        Dim Next_form As New select_calc_part()
        Next_form.ShowDialog()
        Next_form.Dispose()
    End Sub

    Private Sub BackToWindLoad()
        'フォームの位置座標を入力
        WelbeRa.LX = Location.X
        WelbeRa.LY = Location.Y
        Me.Hide()
        Dim Next_form As New set_wind_load()
        Next_form.ShowDialog()
        Next_form.Dispose()
    End Sub

    Private Sub BackToCalcCondition()
        'フォームの位置座標を入力
        WelbeRa.LX = Location.X
        WelbeRa.LY = Location.Y
        Me.Hide()
        Dim Next_form As New set_calc_condition()
        Next_form.ShowDialog()
        Next_form.Dispose()
    End Sub

    ''' <summary>
    ''' Passing True to SetDataObject keeps the image on the clipboard after the application exits.
    ''' </summary>
    Private Sub ClipToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClipToolStripMenuItem.Click
        'クリップボードに、PictureBox上の画像をコピー
        Clipboard.SetDataObject(ClipPictureBox.Image, True)
    End Sub

    Private Sub FileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileToolStripMenuItem.Click
        Dim SaveFileDialog1 As New SaveFileDialog()

        SaveFileDialog1.Title = "計算結果ファイルを保存"
        SaveFileDialog1.InitialDirectory = "C:\"
        SaveFileDialog1.FileName = "新しいファイル.bmp"
        SaveFileDialog1.Filter = "すべてのファイル|*.*|bmpファイル|*.bmp"
        ' FilterIndex counts from 1, so 2 preselects the bmp filter.
        SaveFileDialog1.FilterIndex = 2
        SaveFileDialog1.RestoreDirectory = True

        SaveFileDialog1.ShowHelp = True

        SaveFileDialog1.CreatePrompt = False
        SaveFileDialog1.OverwritePrompt = True

        SaveFileDialog1.CheckPathExists = True
        SaveFileDialog1.AddExtension = True

        ' Any result other than OK, such as Cancel, writes nothing.
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then
            SaveFileDialog1.Dispose()
            Exit Sub
        End If

        ' Any existing file at the chosen path is deleted before the image is saved there in BMP
        ' format.
        SaveFileDialog1.Dispose()

        'ファイル名のフルパスが必要
        IO.File.Delete(SaveFileDialog1.FileName)
        'BMP形式で保存
        ClipPictureBox.Image.Save(SaveFileDialog1.FileName, ImageFormat.Bmp)

    End Sub
#End Region

End Class
