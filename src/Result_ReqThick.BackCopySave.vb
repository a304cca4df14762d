' Sends the user back to an earlier input step, or exports the result picture. Each back action
' stores the form's current location in WelbeRa.LX and WelbeRa.LY, hides this form, then opens a
' new modal instance of the chosen step and disposes it after it closes. The back button and one
' menu item both lead to the calculation-condition step. The export actions take the image held by
' ClipPictureBox and send it either to the clipboard or to a bitmap file chosen in a save dialog.
Partial Public Class Result_ReqThick
    Inherits System.Windows.Forms.Form

#Region " 戻るボタン "

    '構造条件の設定(Set_Calc_Condition)に戻る
    Private Sub BackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackButton.Click
        BackToCalcCondition()
    End Sub

    '必要板厚計算 計算部位の選択(Select_Calc_Part)へ戻る
    Private Sub BackCalcPartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackCalcPartToolStripMenuItem.Click
        BackToCalcPart()
    End Sub

    '必要板厚計算 荷重状態の設定(Set_Wind_Load)へ戻る
    Private Sub BackWindLoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackWindLoadToolStripMenuItem.Click
        BackToWindLoad()
    End Sub

    '必要板厚計算 構造条件の設定(Set_Calc_Condition)へ戻る
    Private Sub BackCalCondToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackCalCondToolStripMenuItem.Click
        BackToCalcCondition()
    End Sub

    ''' <summary>
    ''' Stores the form position in WelbeRa.LX and WelbeRa.LY before hiding. ShowDialog blocks until
    ''' the earlier step closes, and this form is not shown again here.
    ''' </summary>
    Private Sub BackToCalcPart()
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        Me.Hide()

        Dim f2 As New select_calc_part
        f2.ShowDialog()
        f2.Dispose()
    End Sub

    ''' <summary>
    ''' Same sequence as BackToCalcPart, but for the wind-load step; the location is read before
    ''' Hide, so it is where the form was last shown.
    ''' </summary>
    Private Sub BackToWindLoad()
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        Me.Hide()

        Dim f3 As New set_wind_load
        f3.ShowDialog()
        f3.Dispose()
    End Sub

    Private Sub BackToCalcCondition()
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        Me.Hide()

        Dim f4 As New set_calc_condition
        f4.ShowDialog()
        f4.Dispose()
    End Sub

#End Region

#Region " メニューバー機能 クリップボード "

    '画像をクリップボードへ（PictureBoxに表示されている場合）
    Private Sub ClipToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClipToolStripMenuItem.Click
        ' The True argument keeps the image on the clipboard after the application exits.
        Clipboard.SetDataObject(ClipPictureBox.Image, True)
    End Sub

#End Region

#Region " メニューバー機能(ファイル) "

    '画像を保存
    Private Sub FileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileToolStripMenuItem.Click
        Dim f As New SaveFileDialog()
        f.Title = "計算結果ファイルを保存"
        f.InitialDirectory = "C:\"
        f.FileName = "新しいファイル.bmp"
        f.Filter = "すべてのファイル|*.*|bmpファイル|*.bmp"
        ' FilterIndex counts from 1, so 2 preselects the bmp filter rather than all files.
        f.FilterIndex = 2
        f.RestoreDirectory = True

        f.ShowHelp = True 'ヘルプボタンの表示

        f.CreatePrompt = False '新しいファイルの作成メッセージ　表示しない
        f.OverwritePrompt = True 'ファイルを上書き時に警告メッセージ表示

        f.CheckPathExists = True 'パスが存在しない場合の警告
        ' With the bmp filter selected, a name typed without an extension gets .bmp added.
        f.AddExtension = True 'ファイル名に拡張子を付加


        Dim btnDR As DialogResult = f.ShowDialog()
        If btnDR = DialogResult.OK Then
            'メッセージ返答が「はい」の場合の処理
        End If

        f.Dispose()

        ' Cancelling or closing the dialog returns here without touching any file, so only OK
        ' reaches the delete and save below.
        If btnDR <> DialogResult.OK Then Exit Sub

        'ファイル名抽出後ファイルは削除
        System.IO.File.Delete(f.FileName)

        '図の保存
        ClipPictureBox.Image.Save(f.FileName, System.Drawing.Imaging.ImageFormat.Bmp)

    End Sub

#End Region

End Class
