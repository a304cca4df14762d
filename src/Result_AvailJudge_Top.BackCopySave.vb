' Gives the result form its navigation and output actions. Each back action stores the form's
' screen position in WelbeRa's LX and LY, hides this form, shows another settings form modally
' until it closes, and then disposes it. The image in ClipPictureBox can be copied to the
' clipboard or written to a file the user picks, always in BMP format.
Partial Public Class Result_AvailJudge_Top
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The back button and the calculation-condition menu item open the same form.
	''' </summary>
	Private Sub BackButton_Click(sender As Object, e As EventArgs) Handles BackButton.Click
		BackToCalcCondition()
	End Sub

	Private Sub BackCalcPartToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackCalcPartToolStripMenuItem.Click
		BackToCalcPart()
	End Sub

	Private Sub BackWindLoadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackWindLoadToolStripMenuItem.Click
		BackToWindLoad()
	End Sub

	Private Sub BackCalCondToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackCalCondToolStripMenuItem.Click
		BackToCalcCondition()
	End Sub

	'計算部位の設定にフォームを戻す 
	Private Sub BackToCalcPart()
		' The position is read while the form is still visible; the three back routines share this
		' sequence and differ only in the form they open.
		My.Forms.WelbeRa.LX = Me.Location.X
		My.Forms.WelbeRa.LY = Me.Location.Y

		Me.Hide()
		Dim f2 As New select_calc_part
		' ShowDialog blocks until the opened form closes, and this form is not shown again here.
		f2.ShowDialog()
		f2.Dispose()
	End Sub

	'風関連の設定にフォームを戻す 
	Private Sub BackToWindLoad()
		My.Forms.WelbeRa.LX = Me.Location.X
		My.Forms.WelbeRa.LY = Me.Location.Y

		Me.Hide()
		Dim f3 As New set_wind_load
		f3.ShowDialog()
		f3.Dispose()
	End Sub

	'荷重・断面の設定にフォームを戻す 
	Private Sub BackToCalcCondition()
		My.Forms.WelbeRa.LX = Me.Location.X
		My.Forms.WelbeRa.LY = Me.Location.Y

		Me.Hide()
		Dim f4 As New set_calc_condition
		f4.ShowDialog()
		f4.Dispose()
	End Sub

	'・・・・・・・・・・・・・・・・・・・・・・・
	'・・・・・・・・・クリップボードへ貼付
	'・・・・・・・・・・・・・・・・・・・・・・・
	Private Sub ClipToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClipToolStripMenuItem.Click
		' Passing True keeps the image on the clipboard after the application exits.
		Clipboard.SetDataObject(ClipPictureBox.Image, True)
	End Sub


	'・・・・・・・・・・・・・・・・・・・・・・・
	'・・・・・・・・・ファイルに保存
	'・・・・・・・・・・・・・・・・・・・・・・・
	Private Sub FileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileToolStripMenuItem.Click
		'SaveFileDialogクラスのインスタンスを作成　    
		Dim sfd As New SaveFileDialog()

		sfd.Title = "計算結果ファイルを保存"
		'デフォルトで表示される保存場所を設定する(この例ではＣドライブ)　    
		sfd.InitialDirectory = "C:\"
		'デフォルトで表示されるファイル名
		sfd.FileName = "新しいファイル.bmp"

		'デフォルトで表示される[ファイルの種類]を設定する
		sfd.Filter = "すべてのファイル|*.*|bmpファイル|*.bmp"
		' Filter indexes start at 1, so 2 selects the bmp entry.
		sfd.FilterIndex = 2

		'ダイアログボックスを閉じる前に現在のディレクトリを復元するようにする 
		sfd.RestoreDirectory = True

		'ヘルプボタンを表示する
		sfd.ShowHelp = True

		'存在しないファイルの名前が指定されたとき
		'ファイルを作成するかどうかを決定する値を設定する  
		sfd.CreatePrompt = False

		'既に存在するファイル名を指定したとき、警告を表示する
		sfd.OverwritePrompt = True

		'存在しないパスが指定されたときに警告を表示するかどうかを指定する値を設定する
		sfd.CheckPathExists = True

		'拡張子を自動的に付ける
		sfd.AddExtension = True

		'ダイアログを表示する  
		If (sfd.ShowDialog() <> DialogResult.OK) Then
			sfd.Dispose()
			Return
		End If
		'後始末    
		sfd.Dispose()

		'PictureBoxの画像をbmpとして保存する
		' The user already confirmed any overwrite through OverwritePrompt, and File.Delete does
		' nothing when the file does not exist.
		System.IO.File.Delete(sfd.FileName)

		' The format is always bitmap, even if the chosen name has another extension under the
		' all-files filter.
		ClipPictureBox.Image.Save(sfd.FileName, Imaging.ImageFormat.Bmp)
	End Sub

End Class
