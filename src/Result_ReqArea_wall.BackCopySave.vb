' Handles the result form's return to earlier input steps and exports its picture to the clipboard
' or a bitmap file. Each return path records the form's screen position in WelbeRa.LX and LY,
' hides this form, shows the chosen step modally, then disposes it. Copying and saving both read
' ClipPictureBox.Image.
Imports System.IO

Partial Public Class Result_ReqArea_wall
    Inherits System.Windows.Forms.Form

    Friend WithEvents ClipPictureBox As System.Windows.Forms.PictureBox

#Region "「戻る」ボタン"

    ''' <summary>
    ''' The Back button goes to the calculation-condition step, the same as the menu item below.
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

    ''' <summary>
    ''' Stores this form's position in WelbeRa so the next step can open at the same spot.
    ''' ShowDialog blocks until that step closes, and this form stays hidden.
    ''' </summary>
    Private Sub BackToCalcPart()
        My.Forms.WelbeRa.LX = Me.Location.X
        My.Forms.WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim form As New select_calc_part
        form.ShowDialog()
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Follows the same store-hide-show-dispose sequence as BackToCalcPart, opening the wind-load
    ''' step.
    ''' </summary>
    Private Sub BackToWindLoad()
        My.Forms.WelbeRa.LX = Me.Location.X
        My.Forms.WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim form As New set_wind_load
        form.ShowDialog()
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Follows the same sequence, opening the calculation-condition step.
    ''' </summary>
    Private Sub BackToCalcCondition()
        My.Forms.WelbeRa.LX = Me.Location.X
        My.Forms.WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim form As New set_calc_condition
        form.ShowDialog()
        form.Dispose()
    End Sub
#End Region

#Region "クリップ・ファイル保存"
    ''' <summary>
    ''' Passing True keeps the image on the clipboard after the application exits.
    ''' </summary>
    Private Sub ClipToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClipToolStripMenuItem.Click
        'クリップボードにコピー
        Clipboard.SetDataObject(ClipPictureBox.Image, True)
    End Sub

    Private Sub FileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '上書き保存ダイアログボックスを表示する
        Dim cd As New SaveFileDialog()

        cd.Title = "計算結果ファイルを保存"      'タイトルを指定する
        cd.InitialDirectory = "C:\"              '初期表示するディレクトリを指定
        cd.FileName = "新しいファイル.bmp"       'デフォルトのファイル名
        cd.Filter = "すべてのファイル|*.*|bmpファイル|*.bmp"          'ファイルフィルタ
        ' FilterIndex counts from 1, so 2 selects the bmp filter rather than all files.
        cd.FilterIndex = 2                       'デフォルトの選択フィルタ
        cd.RestoreDirectory = True               '現在のディレクトリを復元する
        cd.ShowHelp = True                       'ヘルプボタンを表示
        cd.CreatePrompt = False                  '新規作成の確認を表示しない
        cd.OverwritePrompt = True                '上書きをダイアログで警告
        cd.CheckPathExists = True                '存在しないパスが指定された場合、警告を表示
        ' With the bmp filter selected, a name typed without an extension, such as "result", is
        ' saved as "result.bmp".
        cd.AddExtension = True                   '拡張子を自動で追加
        ' Cancelling or closing the dialog disposes it and leaves without writing anything.
        If cd.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            cd.Dispose()
            Exit Sub
        End If

        'オブジェクトが不要になったときはDisposeメソッドを呼ぶ
        cd.Dispose()

        ' The user has already confirmed overwriting in the dialog, and File.Delete does not throw
        ' when the file is absent.
        File.Delete(cd.FileName)                 '元ファイルを削除
        'bmpファイルとして保存
        ClipPictureBox.Image.Save(cd.FileName, System.Drawing.Imaging.ImageFormat.Bmp)

    End Sub
#End Region

End Class
