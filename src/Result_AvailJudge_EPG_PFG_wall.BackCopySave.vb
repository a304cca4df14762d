' Lets the user step back from this results form to earlier input forms, and export the result
' image. Each back routine stores the form's screen position in WelbeRa.LX and LY, hides this
' form, and then shows the target form modally, disposing of it once it closes. The clipboard copy
' and the file save both take the image held by ClipPictureBox.
Option Strict Off
Option Explicit On

Partial Public Class Result_AvailJudge_EPG_PFG_wall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the image that both the clipboard copy and the BMP save read from.
    ''' </summary>
    Friend WithEvents ClipPictureBox As System.Windows.Forms.PictureBox

    '前に戻るボタンの設定

    Private Sub BackButton_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) Handles BackButton.Click
        ' The back button leads to the calculation-condition form, the same place as the matching
        ' menu item.
        BackToCalcCondition()
    End Sub

    Private Sub BackCalcPartToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                 ByVal e As System.EventArgs) Handles BackCalcPartToolStripMenuItem.Click
        BackToCalcPart()
    End Sub

    Private Sub BackWindLoadToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                 ByVal e As System.EventArgs) Handles BackWindLoadToolStripMenuItem.Click
        BackToWindLoad()
    End Sub

    Private Sub BackCalCondToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                 ByVal e As System.EventArgs) Handles BackCalCondToolStripMenuItem.Click
        BackToCalcCondition()
    End Sub

    Private Sub BackToCalcPart()

        ' Records where this window sits before it is hidden, the same first step as the other two
        ' back routines.
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        Me.Hide()
        Dim f As New select_calc_part
        ' ShowDialog blocks until the target form closes, so Dispose runs only after that, and
        ' this form stays hidden.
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


    Private Sub ClipToolStripMenuItem_Click_1(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) Handles ClipToolStripMenuItem.Click
        ' Passing True keeps the image on the clipboard after the application exits.
        Clipboard.SetDataObject(ClipPictureBox.Image, True)
    End Sub

    Private Sub FileToolStripMenuItem_Click(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs)

        ' SaveFileDialog クラスのインスタンスを作成
        Dim sf As New System.Windows.Forms.SaveFileDialog()

        ' アプリケーションで使用するタイトルを指定する
        sf.Title = "計算結果ファイルを保存"
        ' 初期表示するディレクトリを指定する
        sf.InitialDirectory = "C:\"
        sf.FileName = "新しいファイル.bmp"
        sf.Filter = _
            "すべてのファイル|*.*|bmpファイル|*.bmp"

        'ダイアログボックスに表示するフィルタのインデックスを指定する
        sf.FilterIndex = 2

        ' Puts the process's current directory back to what it was once the dialog closes.
        sf.RestoreDirectory = True

        'ヘルプボタンを表示するかどうかを指定する（既定値はFalse)
        sf.ShowHelp = True

        '新しいファイル名が入力されたとき、
        '指定するファイルが既存のものでなければ
        '新しく作るかどうかをユーザに確認するダイアログを表示する
        sf.CreatePrompt = False

        '既に存在するファイル名が指定されたとき、
        '上書きしてもよいかをユーザに確認するダイアログを表示する
        sf.OverwritePrompt = True

        '存在しないパスが指定されたとき、
        '警告メッセージを表示するようにする（既定値はTrue)
        sf.CheckPathExists = True

        'ファイル名に拡張子を自動設定するかを指定する
        sf.AddExtension = True

        ' ダイアログを表示
        If sf.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            ' On cancel, the dialog is disposed and no file is touched.
            sf.Dispose()
            Exit Sub
        End If

        sf.Dispose()

        '削除する
        System.IO.File.Delete(sf.FileName)
        ' Any existing file is deleted first, and the image is always written in BMP format, even
        ' when the "all files" filter is used with some other extension.
        ClipPictureBox.Image.Save(sf.FileName, System.Drawing.Imaging.ImageFormat.Bmp)

    End Sub
End Class
