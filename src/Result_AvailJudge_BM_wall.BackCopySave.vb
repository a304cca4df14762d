' Lets the user go back from this result form to an earlier input form, and copy or save the
' result image. Each back handler stores the form's position in WelbeRa.LX and WelbeRa.LY, hides
' this form, and shows the target form modally until it closes. The copy and save handlers both
' take their image from ClipPictureBox.Image.
Partial Public Class Result_AvailJudge_BM_wall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its Image is the one bitmap used by both the clipboard copy and the file save.
    ''' </summary>
    Friend WithEvents ClipPictureBox As System.Windows.Forms.PictureBox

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


        'フォームの位置を記憶する
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        ' Hide, not Close, keeps this form alive. ShowDialog then blocks until the new form
        ' closes, and Dispose releases it.
        Me.Hide()

        Dim f As New select_calc_part()
        f.ShowDialog()
        f.Dispose()

    End Sub

    Private Sub BackToWindLoad()

        'フォームの位置を記憶する
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        Me.Hide()

        Dim f As New set_wind_load()
        f.ShowDialog()
        f.Dispose()

    End Sub
    Private Sub BackToCalcCondition()

        'フォームの位置を記憶する
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        Me.Hide()

        Dim f As New set_calc_condition()
        f.ShowDialog()
        f.Dispose()

    End Sub
    '完全コピー
    Private Sub ClipToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClipToolStripMenuItem.Click


        ' Passing True keeps the image on the clipboard after the application exits.
        Clipboard.SetDataObject(ClipPictureBox.Image, True)


    End Sub

    'ファイル保存
    Private Sub FileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'SaveFileDialogクラスのインスタンスを作成
        Dim sfd As New SaveFileDialog()

        sfd.Title = "計算結果ファイルを保存"
        '初期表示するフォルダの指定
        sfd.InitialDirectory = "C:\"
        'はじめに表示されるファイル名を指定する
        sfd.FileName = "新しいファイル.bmp"
        '[ファイルの種類]に表示される選択肢を指定する
        '指定しないとすべてのファイルが表示される
        sfd.Filter = "すべてのファイル|*.*|bmpファイル|*.bmp"
        '[ファイルの種類]ではじめに選択されるものを指定する
        sfd.FilterIndex = 2
        'ダイアログを閉じる前に現在のディレクトリを復元するようにする
        sfd.RestoreDirectory = True
        'ヘルプボタンを表示する
        sfd.ShowHelp = True
        ' No prompt is shown for a new file name, but an existing file triggers a confirmation
        ' before overwrite.
        sfd.CreatePrompt = False
        sfd.OverwritePrompt = True
        '存在しないパスが指定されたとき警告を表示する
        '既定値はTrueなので指定する必要はない
        sfd.CheckPathExists = True
        'ファイル名の拡張子を自動的に付加する
        sfd.AddExtension = True

        'ダイアログボックスを表示し、[保存]ボタンが押されたか調べる
        If sfd.ShowDialog() = DialogResult.OK Then

            '[保存]ボタンがクリックされたとき
        Else
            ' When the user cancels, the method returns without touching any file.
            sfd.Dispose()
            Exit Sub
        End If
        sfd.Dispose()


        ' Any existing file at the chosen path is removed first; File.Delete does nothing when no
        ' such file exists.
        System.IO.File.Delete(sfd.FileName)
        ' The file is always written as BMP, whatever extension or filter the user picked.
        ClipPictureBox.Image.Save(sfd.FileName, System.Drawing.Imaging.ImageFormat.Bmp)

    End Sub

End Class
