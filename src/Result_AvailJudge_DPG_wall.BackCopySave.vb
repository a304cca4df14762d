' Each navigation handler records this form's screen position in WelbeRa.LX and WelbeRa.LY, hides
' this form and opens another input form modally, disposing it once it closes. The clipboard and
' file handlers both export whatever image ClipPictureBox currently holds.
Partial Public Class Result_AvailJudge_DPG_wall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both exports read this box's Image.
    ''' </summary>
    Friend WithEvents ClipPictureBox As System.Windows.Forms.PictureBox

    ' データボタン、その他メニュー関連
    Private Sub BackButton_Click(sender As System.Object, e As System.EventArgs) Handles BackButton.Click
        BackToCalcCondition()

    End Sub
    Private Sub BackCalcPartToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BackCalcPartToolStripMenuItem.Click
        BackToCalcPart()

    End Sub
    Private Sub BackWindLoadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BackWindLoadToolStripMenuItem.Click
        BackToWindLoad()

    End Sub
    Private Sub BackCalCondToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BackCalCondToolStripMenuItem.Click
        BackToCalcCondition()

    End Sub
    ''' <summary>
    ''' ShowDialog blocks until the opened form closes, so Dispose runs only after the user leaves
    ''' it; the same sequence is repeated in the two routines below.
    ''' </summary>
    Private Sub BackToCalcPart()
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim select_calc_part As New select_calc_part
        select_calc_part.ShowDialog()
        select_calc_part.Dispose()    'フォームを破棄
    End Sub
    Private Sub BackToWindLoad()
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim set_wind_load As New set_wind_load
        set_wind_load.ShowDialog()
        set_wind_load.Dispose()    'フォームを破棄
    End Sub
    Private Sub BackToCalcCondition()
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim set_calc_condition As New set_calc_condition
        set_calc_condition.ShowDialog()
        set_calc_condition.Dispose()    'フォームを破棄
    End Sub
    Private Sub ClipToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles ClipToolStripMenuItem.Click
        ' Passing True asks the clipboard to keep the image after the application exits.
        Clipboard.SetDataObject(ClipPictureBox.Image, True)
    End Sub
    Private Sub FileToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        'ファイル名を付けて保存ダイアログボックスを表示する（仮12/20)
        Dim SaveFileDialog1 As New SaveFileDialog()

        SaveFileDialog1.Title = "計算結果ファイルを保存"
        SaveFileDialog1.InitialDirectory = "C:\"
        SaveFileDialog1.FileName = "新しいファイル.bmp"
        SaveFileDialog1.Filter =
            "すべてのファイル|*.*|bmpファイル|*.bmp"
        ' FilterIndex counts from 1, so 2 preselects the bmp entry.
        SaveFileDialog1.FilterIndex = 2
        ' Puts the process's current directory back after the dialog closes.
        SaveFileDialog1.RestoreDirectory = True
        SaveFileDialog1.ShowHelp = True    'ヘルプボタンを表示する
        SaveFileDialog1.CreatePrompt = False    'ファイルが存在しない場合に、作成を指示するメッセージを表示しない
        SaveFileDialog1.OverwritePrompt = True    'ファイルが存在する場合は、上書き確認メッセージを表示する
        SaveFileDialog1.CheckPathExists = True    '存在しないパスが指定されたとき警告を表示する
        SaveFileDialog1.AddExtension = True    'フィルタ補完する

        'キャンセルされたときは保存しない
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then
            SaveFileDialog1.Dispose()
            Exit Sub
        End If

        SaveFileDialog1.Dispose()

        ' File.Delete does nothing when the file does not exist, so a new name passes through; an
        ' existing file is removed before writing.
        System.IO.File.Delete(SaveFileDialog1.FileName)

        ' The data is always written as a bitmap, even when the chosen name has another extension.
        ClipPictureBox.Image.Save(SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Bmp)

    End Sub

End Class
