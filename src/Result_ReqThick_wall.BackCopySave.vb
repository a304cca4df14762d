' Handles the back navigation, clipboard copy and file save of a result form. The back button and
' three menu items each route to one of three private helpers. Each helper copies this form's
' screen position into WelbeRa.LX and WelbeRa.LY, hides this form, then opens an earlier input
' form modally and disposes it when it closes. The back button and the calculation-condition item
' share one helper. The image in ClipPictureBox feeds the other two actions: one copies it to the
' clipboard and the other writes it to a bitmap file picked through a save dialog.
Partial Public Class Result_ReqThick_wall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both the clipboard copy and the file save read this box's Image, so both expect an image to
    ''' be set.
    ''' </summary>
    Friend WithEvents ClipPictureBox As System.Windows.Forms.PictureBox

    '栈 杠栈杠 杠憋碍:计算结果画面のBackButton
    '        杠禄碍:栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈

    Private Sub BackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackButton.Click
        '栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈
        Call BackToCalcCondition()
        '栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈
    End Sub

    '栈 杠栈杠 杠憋碍:BackCalcPartToolStripMenuItem 伐
    '        杠禄碍:BackCalcPartToolStripMenuItem伐栈栈栈BackCalcPartToolStripMenuItem伐栈栈
    Private Sub BackCalcPartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackCalcPartToolStripMenuItem.Click
        '栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈
        Call BackToCalcPart()
        '栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈
    End Sub

    '栈 杠栈杠 杠憋碍:BackWindLoadToolStripMenuItem 伐
    '        杠禄碍:BackWindLoadToolStripMenuItem伐栈栈栈BackWindLoadToolStripMenuItem伐栈栈栈
    Private Sub BackWindLoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackWindLoadToolStripMenuItem.Click
        '栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈
        Call BackToWindLoad()
        '栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈
    End Sub

    '栈 杠栈杠 杠憋碍:BackCalCondToolStripMenuItem 伐
    '        杠禄碍:BackCalCondToolStripMenuItem伐栈栈栈BackCalCondToolStripMenuItem伐栈栈
    Private Sub BackCalCondToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackCalCondToolStripMenuItem.Click
        '栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈
        Call BackToCalcCondition()
        '栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈
    End Sub

    '栈 杠栈杠 杠憋碍:硅何画面へ戻る
    '        杠禄碍:栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈
    Private Sub BackToCalcPart()

        'ロケーションの指定
        WelbeRa.LX = Me.Location.X
        ' The position is stored before hiding, so the shared LX and LY values match where this
        ' form stood; the other two helpers do the same.
        WelbeRa.LY = Me.Location.Y

        '杠栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈

        Me.Hide()
        Dim SIF As New select_calc_part
        ' ShowDialog blocks here until that form closes, and nothing in this method shows this
        ' form again afterwards.
        SIF.ShowDialog()
        ' A form opened with ShowDialog is not disposed when it closes, so it is released here.
        SIF.Dispose()

        '杠栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈
    End Sub

    '栈 杠栈杠 杠憋碍:风画面へ戻る
    '        杠禄碍:栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈
    Private Sub BackToWindLoad()

        'ロケーションの指定
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        '杠栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈

        Me.Hide()
        Dim SWL As New set_wind_load
        SWL.ShowDialog()
        SWL.Dispose()

        '杠栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈
    End Sub

    '栈 杠栈杠 杠憋碍:设计条件画面へ戻る
    '        杠禄碍:栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈
    Private Sub BackToCalcCondition()

        'ロケーションの指定
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        '杠栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈

        Me.Hide()
        Dim SCC As New set_calc_condition
        SCC.ShowDialog()
        SCC.Dispose()

        '杠栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈
    End Sub

    'クリップボードへコピー
    Private Sub ClipToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClipToolStripMenuItem.Click
        ' Passing True keeps the image on the clipboard after the application exits.
        Clipboard.SetDataObject(Me.ClipPictureBox.Image, True)
    End Sub

    '栈 杠栈杠 杠憋碍:文件として保存
    '        杠禄碍:栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈
    Private Sub FileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈
        Dim DIALOG As New SaveFileDialog()
        DIALOG.Title = "計算結果ファイルを保存"
        DIALOG.InitialDirectory = "C:\"
        DIALOG.FileName = "新しいファイル.bmp"

        DIALOG.Filter = "すべてのファイル|*.*|bmpファイル|*.bmp"
        ' FilterIndex counts from 1, so 2 preselects the bmp filter.
        DIALOG.FilterIndex = 2
        DIALOG.RestoreDirectory = True

        DIALOG.ShowHelp = True
        DIALOG.CreatePrompt = False
        DIALOG.OverwritePrompt = True
        DIALOG.CheckPathExists = True

        ' With AddExtension, a name typed without an extension gets one from the active filter;
        ' for example, result becomes result.bmp.
        DIALOG.AddExtension = True

        If DIALOG.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            DIALOG.Dispose()
            Exit Sub
        End If
        DIALOG.Dispose()

        ' File.Delete raises no error when the file is absent, and OverwritePrompt has already
        ' asked the user to confirm replacing an existing file.
        System.IO.File.Delete(DIALOG.FileName)

        ' The data is always written as BMP, even when another extension is typed under the
        ' all-files filter.
        Me.ClipPictureBox.Image.Save(DIALOG.FileName, System.Drawing.Imaging.ImageFormat.Bmp)

        '栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈栈
    End Sub

End Class
