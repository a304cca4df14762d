' Handles two jobs for the result form: going back to an earlier input dialog, and exporting the
' drawn result image. Each back route stores this form's screen position in WelbeRa.LX and LY,
' hides this form, then shows the chosen dialog modally and disposes it once it closes. The
' clipboard copy and the BMP save both read ClipPictureBox.Image, so that image must be set before
' either menu item is used.
Option Strict Off
Option Explicit On

Partial Public Class Result_AvailJudge_EPG_PFG
	Inherits System.Windows.Forms.Form

	Private Sub BackButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BackButton.Click
		' The Back button and the calculation-condition menu item both lead to the same dialog.
		Call BackToCalcCondition()
	End Sub
	
	
	Private Sub BackCalcPartToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BackCalcPartToolStripMenuItem.Click
		Call BackToCalcPart()
	End Sub
	
	Private Sub BackWindLoadToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BackWindLoadToolStripMenuItem.Click
		Call BackToWindLoad()
	End Sub
	
	Private Sub BackCalCondToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BackCalCondToolStripMenuItem.Click
		Call BackToCalcCondition()
	End Sub
	
	
	
	
	Private Sub BackToCalcPart()
		'部計算DG
		
		'起動時画面位置を入力
		WelbeRa.LX = Me.Location.X
		' The position is recorded before hiding, while Me.Location still holds the visible form's
		' coordinates.
		WelbeRa.LY = Me.Location.Y
		
		' The form is only hidden, not closed, so it stays alive while the modal dialog below
		' runs.
		Me.Hide()
		
		Dim 選択計算部位 As select_calc_part
		
		選択計算部位 = New select_calc_part
		
		選択計算部位.ShowDialog()
		
		選択計算部位.Dispose()
		
	End Sub
	
	Private Sub BackToWindLoad()
		
		'荷重の設定DG
		
		'起動時画面位置を入力
		WelbeRa.LX = Me.Location.X
		WelbeRa.LY = Me.Location.Y
		
		Me.Hide()
		
		Dim 荷重の設定 As set_wind_load
		
		荷重の設定 = New set_wind_load
		
		荷重の設定.ShowDialog()
		
		荷重の設定.Dispose()
		
	End Sub
	
	Private Sub BackToCalcCondition()
		
		'外力の設定DG
		
		'起動時画面位置を入力
		WelbeRa.LX = Me.Location.X
		WelbeRa.LY = Me.Location.Y
		
		Me.Hide()
		
		Dim 外力の設定 As set_calc_condition
		
		外力の設定 = New set_calc_condition
		
		外力の設定.ShowDialog()
		
		外力の設定.Dispose()
		
	End Sub
	
	
	'+++++++++++++++++++++++++++++++++++++++++
	'　作図領域からのコピー
	'+++++++++++++++++++++++++++++++++++++++++
	Private Sub ClipToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClipToolStripMenuItem.Click
		' Passing True keeps the image on the clipboard after the application exits.
		Clipboard.SetDataObject(Me.ClipPictureBox.Image, True)
	End Sub
	
	
	'+++++++++++++++++++++++++++++++++++++++++
	'/// 図面ファイル保存
	'+++++++++++++++++++++++++++++++++++++++++
	Private Sub FileToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FileToolStripMenuItem.Click
		
		Dim SaveFileDialog1 As SaveFileDialog
		
		SaveFileDialog1 = New SaveFileDialog
		
		With SaveFileDialog1
			.Title = "計算結果ファイルを保存"
			.InitialDirectory = "C:\"
			
			.FileName = "新しいファイル.bmp"
			.Filter = "すべてのファイル|*.*|bmpファイル|*.bmp"
			' FilterIndex is 1-based, so 2 preselects the bmp filter rather than all files.
			.FilterIndex = 2
			'ダイアログを閉じる前に現在のディレクトリを復元するようにする
			.RestoreDirectory = True
			'ヘルプボタンを表示する
			.ShowHelp = True
			'存在しないファイルを指定すると作成するか問い合わせる
			.CreatePrompt = False
			'存在するファイル名が指定されたとき上書きを確認する
			'ShowDialogメソッドが呼ばれたときにチェックする
			.OverwritePrompt = True
			'存在しないパスが指定されたとき警告を表示する
			'ShowDialogメソッドが呼ばれたときにチェックする
			.CheckPathExists = True
			'拡張子を自動的に付ける
			.AddExtension = True
		End With
		
		' Cancel or any other non-OK result disposes the dialog and returns without writing a
		' file.
		If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
			SaveFileDialog1.Dispose()
			Return
		End If
		
		SaveFileDialog1.Dispose()
		
		'++++++++++++++++++++++++++++++++++(2) 同名のファイルがあった場合には削除
		'++++++++++++++++++++++++++++++++++(2A)
		System.IO.File.Delete(SaveFileDialog1.FileName)
		
		' The image is written in BMP format whatever extension the chosen name has.
		Me.ClipPictureBox.Image.Save(SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
		
	End Sub
	
	'++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
End Class
