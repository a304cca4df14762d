' Draws a four-stage progress strip into FlowPictureBox and handles the support-method and
' calculation-state radio buttons on this form. Each support-method handler first decides which
' calculation-state buttons are enabled and which one is checked, then stores its number in
' WelbeRa.Siji_No after copying the old value to Siji_No_d. Checking a calculation-state button
' from code raises that button's own handler, which updates WelbeRa.Cal_No the same way, so Cal_No
' changes before Siji_No does. Whenever either number actually changes, every cell of the 5×5
' WelbeRa.Calc_Flag is zeroed, button_color repaints that cell, and CalcButtonFlg runs last.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Drawing

Partial Public Class set_calc_condition
	Inherits System.Windows.Forms.Form

	'----------------------------------------------------------------------------------
	'  各条件の設定時。フォームの下にインジケータを表示する処理
	'----------------------------------------------------------------------------------
	Private Sub Set_Flow_Image()

		' The bitmap takes the box's size as it is before the resize below, while all drawing uses
		' the fixed wd and ht.
		Dim imag As New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height) ' メモリ上のビットマップの用意
		Dim g As Graphics = Graphics.FromImage(imag)                        ' ビットマップにグラフィックを設定
		Dim sf As New StringFormat
		sf.Alignment = StringAlignment.Center
		sf.LineAlignment = StringAlignment.Center

		Dim wd As Single = 989                 ' FlowPictureBoxの幅
		Dim ht As Single = 36                  ' FlowPictureBoxの高さ
		Dim fz As Single = 12                  ' 文字サイズ
		Dim fc As String = "MS UI Gothic"      ' フォント名
		' br1 fills the three inactive stages and br2 fills only the third, which is also the only
		' stage drawn with black text instead of gray.
		Dim br1 As New SolidBrush(Color.LightCyan)
		Dim br2 As New SolidBrush(Color.LightBlue)
		Dim pn As New Pen(Color.Black)
		Dim fnt As New Font(fc, fz)

		'サイズ再指定
		FlowPictureBox.Size = New Size(wd, ht)

		'4等分した底辺の座標をセット
		Dim x0 As Single = wd / 4 * 0 - ht / 4 ' 節点０のX座標
		' Each quarter boundary wd/4·k gets two points ht/4 on either side. With wd=989 and ht=36,
		' that gives x1=9, x2=238.25, x3=256.25, x4=485.5, x5=503.5, x6=732.75 and x7=750.75.
		Dim x1 As Single = wd / 4 * 0 + ht / 4 ' 節点１のX座標
		' Each stage polygon runs to an even-numbered point, then out to a tip at the next
		' odd-numbered point at mid-height (ht/2=18). The following stage is notched at that same
		' tip, so the arrows interlock. With Option Strict Off, New Point rounds the Single values
		' to integers, so 485.5 becomes 486 and 503.5 becomes 504.
		Dim x2 As Single = wd / 4 * 1 - ht / 4 ' 節点２のX座標
		Dim x3 As Single = wd / 4 * 1 + ht / 4 ' 節点３のX座標
		Dim x4 As Single = wd / 4 * 2 - ht / 4 ' 節点４のX座標
		Dim x5 As Single = wd / 4 * 2 + ht / 4 ' 節点５のX座標
		Dim x6 As Single = wd / 4 * 3 - ht / 4 ' 節点６のX座標
		' Each label is centred by StringFormat at the midpoint between one tip and the next. For
		' example, stage 1 is centred at (9+256.25)/2=132.625 and stage 4 at
		' (750.75+989)/2=869.875, both at y=17.5. The first label adds the name from
		' OptSelected_Name chosen by OptSelected_No.
		Dim x7 As Single = wd / 4 * 3 + ht / 4 ' 節点７のX座標

		'下辺座標
		Dim y As Single = ht - 1        ' 下辺のY座標（ 1ドット引く）

		' 塗りつぶし状態１
		g.FillPolygon(br1, New Point() _
		{new Point(0, 0), new Point(x2, 0), new Point(x3, ht / 2), new Point(x2, y), new Point(0, y)})
		'縁取り状態１
		g.DrawPolygon(pn, New Point() _
		{new Point(0, 0), new Point(x2, 0), new Point(x3, ht / 2), new Point(x2, y), new Point(0, y)})

		' 塗りつぶし状態２
		g.FillPolygon(br1, New Point() _
		{new Point(x2, 0), new Point(x4, 0), new Point(x5, ht / 2), new Point(x4, y), new Point(x2, y), _
		 new Point(x3, ht / 2)})
		' 縁取り状態２
		g.DrawPolygon(pn, New Point() _
		{new Point(x2, 0), new Point(x4, 0), new Point(x5, ht / 2), new Point(x4, y), new Point(x2, y), _
		 new Point(x3, ht / 2)})

		' 塗りつぶし状態３
		g.FillPolygon(br2, New Point() _
		{new Point(x4, 0), new Point(x6, 0), new Point(x7, ht / 2), new Point(x6, y), new Point(x4, y), _
		 new Point(x5, ht / 2)})
		' 縁取り状態３
		g.DrawPolygon(pn, New Point() _
		{new Point(x4, 0), new Point(x6, 0), new Point(x7, ht / 2), new Point(x6, y), new Point(x4, y), _
		 new Point(x5, ht / 2)})

		' 塗りつぶし状態４
		g.FillPolygon(br1, New Point() _
		{new Point(x6, 0), new Point(wd, 0), new Point(wd, y), new Point(x6, y), _
		 new Point(x7, ht / 2)})
		' 縁取り状態４
		g.DrawPolygon(pn, New Point() _
		{new Point(x6, 0), new Point(wd - 1, 0), new Point(wd - 1, y), new Point(x6, y), _
		 new Point(x7, ht / 2)})

		'------------------------------
		'   文字列描画
		'------------------------------
		' ①検討部位(...)
		g.DrawString("検討部位(" & WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No) & ")", _
				 fnt, Brushes.Gray, (x1 + x3) / 2, (0 + y) / 2, sf)
		' ②設計風圧力
		g.DrawString("設計風圧力", fnt, Brushes.Gray, _
				 (x3 + x5) / 2, (0 + y) / 2, sf)
		' ③許容応力
		g.DrawString("許容風圧力・許容応力", fnt, Brushes.Black, _
				 (x5 + x7) / 2, (0 + y) / 2, sf)
		' ④結果
		g.DrawString("結果", fnt, Brushes.Gray, _
				 (x7 + wd) / 2, (0 + y) / 2, sf)

		'------------------
		' メモリの解放
		'------------------
		g.Dispose()
		' The last stage is filled out to wd but outlined at wd-1, and the bottom edge uses
		' y=ht-1, so the black border stays on the last pixel column and row (988 and 35).
		br1.Dispose()
		' Every drawing object is disposed here except imag, which stays in use as the box's Image
		' after the assignment that follows.
		br2.Dispose()
		pn.Dispose()
		fnt.Dispose()
		sf.Dispose()

		' ピクチャーを表示する
		FlowPictureBox.Image = imag

	End Sub

    '支持条件での選択
    '1.大梁を主架構とした鉄骨造トラス架構
    '2.鉄骨造ラーメン架構
    Private Sub SuppMethod0RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuppMethod0RadioButton.CheckedChanged
		' All three calculation states start enabled, and state 1 is then switched off when
		' OptSelected_No is 1 or 3.
		CalCont0RadioButton.Enabled = True
		CalCont1RadioButton.Enabled = True
		CalCont2RadioButton.Enabled = True
		If WelbeRa.OptSelected_No = 3 Then
			CalCont1RadioButton.Enabled = False
		ElseIf WelbeRa.OptSelected_No = 1 Then 
			CalCont1RadioButton.Enabled = False
		End If
		' The previous Cal_No is re-selected. A stored 1 that has just been disabled falls back to
		' 0, and a value outside 0–2 leaves the check marks as they are.
		Select Case WelbeRa.Cal_No 
		Case 0
			CalCont0RadioButton.Checked = True
		Case 1
			If CalCont1RadioButton.Enabled Then
				CalCont1RadioButton.Checked = True
			Else
				CalCont0RadioButton.Checked = True
			End If
		Case 2
			CalCont2RadioButton.Checked = True
		End Select

		' CheckedChanged is raised both when this button becomes checked and when it is cleared,
		' and this body runs the same way in both cases.
		WelbeRa.Siji_No_d = WelbeRa.Siji_No

		WelbeRa.Siji_No = 0

		' Calc_Flag is reset only when the support method really changes. Re-selecting the same
		' method keeps the existing flags and button colours.
		If WelbeRa.Siji_No_d <> WelbeRa.Siji_No Then
			For i As Integer = 0 To 4
				For j As Integer = 0 To 4
					WelbeRa.Calc_Flag(i, j) = 0
					Call button_color(i, j)
				Next j
			Next i
			Call CalcButtonFlg()
		End if
    End Sub
    '3.鉄骨造合成梁(PCa)を主架構とした鉄骨造トラス架構
    '4.鉄骨造合成梁(現場打ち RC)を主架構とした鉄骨造トラス架構
    Private Sub SuppMethod1RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuppMethod1RadioButton.CheckedChanged
		' Only states 0 and 2 are offered here, so a stored Cal_No of 1 is mapped to 0.
		CalCont0RadioButton.Enabled = True
		CalCont1RadioButton.Enabled = False
		CalCont2RadioButton.Enabled = True

		Select Case WelbeRa.Cal_No 
		Case 0, 1
			CalCont0RadioButton.Checked=True
		Case 2
			CalCont2RadioButton.Checked=True
		End Select
		
		WelbeRa.Siji_No_d = WelbeRa.Siji_No

		' Numbers 0–7 match SuppMethod0 to SuppMethod7 one-to-one.
		WelbeRa.Siji_No = 1

		If WelbeRa.Siji_No_d <> WelbeRa.Siji_No Then
			For i As Integer = 0 To 4
				For j As Integer = 0 To 4
					WelbeRa.Calc_Flag(i, j) = 0
					Call button_color(i, j)
				Next j
			Next i
			Call CalcButtonFlg()
		End if
    End Sub
	'5.鉄骨造プレキャスト梁(PCa)を主架構としたRC造トラス架構
	'6.鉄骨造プレキャスト梁(PCa)を主架構とした鉄骨造トラス架構
	'7.鉄骨造プレキャスト梁(現場打ち RC)を主架構としたRC造トラス架構
	'8.鉄骨造プレキャスト梁(現場打ち RC)を主架構とした鉄骨造トラス架構
	Private Sub SuppMethod2RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuppMethod2RadioButton.CheckedChanged
		' Same availability rule as SuppMethod1: state 1 is disabled, and a stored 1 becomes 0.
		CalCont0RadioButton.Enabled = True
		CalCont1RadioButton.Enabled = False
		CalCont2RadioButton.Enabled = True

		Select Case WelbeRa.Cal_No 
		Case 0, 1
			CalCont0RadioButton.Checked=True
		Case 2
			CalCont2RadioButton.Checked=True
		End Select

		WelbeRa.Siji_No_d = WelbeRa.Siji_No

		WelbeRa.Siji_No = 2

		If WelbeRa.Siji_No_d <> WelbeRa.Siji_No Then
			For i As Integer = 0 To 4
				For j As Integer = 0 To 4
					WelbeRa.Calc_Flag(i, j) = 0
					Call button_color(i, j)
				Next j
			Next i
			Call CalcButtonFlg()
		End if
    End Sub
	'9.薄肉梁・PCaスラブを主架構としたRC造トラス架構
	'10.薄肉梁・PCaスラブを主架構とした鉄骨造トラス架構
	'11.薄肉梁・現場打ちスラブを主架構としたRC造トラス架構
	'12.薄肉梁・現場打ちスラブを主架構とした鉄骨造トラス架構
	Private Sub SuppMethod3RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuppMethod3RadioButton.CheckedChanged
		' Only state 2 is allowed. It is checked explicitly because disabling a checked radio
		' button does not clear it.
		CalCont0RadioButton.Enabled = False
		CalCont1RadioButton.Enabled = False
		CalCont2RadioButton.Enabled = True

		CalCont2RadioButton.Checked=True
		
		WelbeRa.Siji_No_d = WelbeRa.Siji_No

		WelbeRa.Siji_No = 3

		If WelbeRa.Siji_No_d <> WelbeRa.Siji_No Then
			For i As Integer = 0 To 4
				For j As Integer = 0 To 4
					WelbeRa.Calc_Flag(i, j) = 0
					Call button_color(i, j)
				Next j
			Next i
			Call CalcButtonFlg()
		End if
    End Sub
	'13.薄肉梁・PCaスラブを主架構としたライトウェイトマグネタトラス架構
	'14.薄肉梁・現場打ちスラブを主架構としたライトウェイトマグネタトラス架構
	Private Sub SuppMethod4RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuppMethod4RadioButton.CheckedChanged
		' Like SuppMethod3, this method forces calculation state 2.
		CalCont0RadioButton.Enabled = False
		CalCont1RadioButton.Enabled = False
		CalCont2RadioButton.Enabled = True

		CalCont2RadioButton.Checked=True
		
		WelbeRa.Siji_No_d = WelbeRa.Siji_No

		WelbeRa.Siji_No = 4

		If WelbeRa.Siji_No_d <> WelbeRa.Siji_No Then
			For i As Integer = 0 To 4
				For j As Integer = 0 To 4
					WelbeRa.Calc_Flag(i, j) = 0
					Call button_color(i, j)
				Next j
			Next i
			Call CalcButtonFlg()
		End if
    End Sub
	'15.薄肉梁合成梁(PCa)を主架構としたライトウェイトマグネタトラス架構
	Private Sub SuppMethod5RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuppMethod5RadioButton.CheckedChanged
		' Like SuppMethod3, this method forces calculation state 2.
		CalCont0RadioButton.Enabled = False
		CalCont1RadioButton.Enabled = False
		CalCont2RadioButton.Enabled = True

		CalCont2RadioButton.Checked=True
		
		WelbeRa.Siji_No_d = WelbeRa.Siji_No

		WelbeRa.Siji_No = 5

		If WelbeRa.Siji_No_d <> WelbeRa.Siji_No Then
			For i As Integer = 0 To 4
				For j As Integer = 0 To 4
					WelbeRa.Calc_Flag(i, j) = 0
					Call button_color(i, j)
				Next j
			Next i
			Call CalcButtonFlg()
		End if
    End Sub
	'16.薄肉梁・CFT柱を主架構としたライトウェイトマグネタトラス架構
	Private Sub SuppMethod6RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuppMethod6RadioButton.CheckedChanged
		' State 1 is disabled here too. Cal_No 0 or 1 selects state 0, and 2 keeps state 2.
		CalCont0RadioButton.Enabled = True
		CalCont1RadioButton.Enabled = False
		CalCont2RadioButton.Enabled = True
		
		Select Case WelbeRa.Cal_No 
		Case 0, 1
			CalCont0RadioButton.Checked=True
		Case 2
			CalCont2RadioButton.Checked=True
		End Select

		WelbeRa.Siji_No_d = WelbeRa.Siji_No

		WelbeRa.Siji_No = 6

		If WelbeRa.Siji_No_d <> WelbeRa.Siji_No Then
			For i As Integer = 0 To 4
				For j As Integer = 0 To 4
					WelbeRa.Calc_Flag(i, j) = 0
					Call button_color(i, j)
				Next j
			Next i
			Call CalcButtonFlg()
		End if
    End Sub
	'17.
	'  薄肉梁・鉄骨製箱型柱を主架構としたライトウェイトマグネタトラス架構
	Private Sub SuppMethod7RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuppMethod7RadioButton.CheckedChanged

		' Same rule as SuppMethod6: state 1 is never offered, so a stored 1 becomes 0.
		CalCont0RadioButton.Enabled = True
		CalCont1RadioButton.Enabled = False
		CalCont2RadioButton.Enabled = True

		Select Case WelbeRa.Cal_No 
		Case 0, 1
			CalCont0RadioButton.Checked=True
		Case 2
			CalCont2RadioButton.Checked=True
		End Select

		WelbeRa.Siji_No_d = WelbeRa.Siji_No

		WelbeRa.Siji_No = 7

		If WelbeRa.Siji_No_d <> WelbeRa.Siji_No Then
			For i As Integer = 0 To 4
				For j As Integer = 0 To 4
					WelbeRa.Calc_Flag(i, j) = 0
					Call button_color(i, j)
				Next j
			Next i
			Call CalcButtonFlg()
		End if
    End Sub

	'計算状態の選択
	'    0:一次設計時
	'    1:地震後補修設計時
	'    2:ＲＣ保有鉛直耐力設計時	
	Private Sub CalCont0RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalCont0RadioButton.CheckedChanged
		' These handlers also run when a support handler sets Checked in code. A change of Cal_No
		' therefore clears the flags even before Siji_No is updated, and a second clear may follow
		' if Siji_No changes too.
		WelbeRa.Cal_No_d = WelbeRa.Cal_No

		WelbeRa.Cal_No = 0

		' Cal_No_d holds the value from before this event, so the reset runs only when the state
		' number differs, for example when moving from 2 to 0.
		If WelbeRa.Cal_No_d <> WelbeRa.Cal_No Then
			For i As Integer = 0 To 4
				For j As Integer = 0 To 4
					WelbeRa.Calc_Flag(i, j) = 0
					Call button_color(i, j)
				Next j
			Next i
			Call CalcButtonFlg()
		End if

    End Sub
	Private Sub CalCont1RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalCont1RadioButton.CheckedChanged
		' Reached only when state 1 is enabled, which SuppMethod0 allows unless OptSelected_No is
		' 1 or 3.
		WelbeRa.Cal_No_d = WelbeRa.Cal_No

		WelbeRa.Cal_No = 1

		If WelbeRa.Cal_No_d <> WelbeRa.Cal_No Then
			For i As Integer = 0 To 4
				For j As Integer = 0 To 4
					WelbeRa.Calc_Flag(i, j) = 0
					Call button_color(i, j)
				Next j
			Next i
			Call CalcButtonFlg()
		End if
    End Sub
	Private Sub CalCont2RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalCont2RadioButton.CheckedChanged
		' State 2 is the one every support method enables, and SuppMethod3, 4 and 5 force it.
		WelbeRa.Cal_No_d = WelbeRa.Cal_No

		WelbeRa.Cal_No = 2

		If WelbeRa.Cal_No_d <> WelbeRa.Cal_No Then
			For i As Integer = 0 To 4
				For j As Integer = 0 To 4
					WelbeRa.Calc_Flag(i, j) = 0
					Call button_color(i, j)
				Next j
			Next i
			Call CalcButtonFlg()
		End if
    End Sub

	''' <summary>
	''' Restores FlatStyle.Standard on all 25 GlassSpec buttons. Their names pair a first digit 1–5
	''' with a second digit 1–5.
	''' </summary>
	Private Sub num_btn_clear()
		GlassSpec11Button.FlatStyle = FlatStyle.Standard
		GlassSpec12Button.FlatStyle = FlatStyle.Standard
		GlassSpec13Button.FlatStyle = FlatStyle.Standard
		GlassSpec14Button.FlatStyle = FlatStyle.Standard
		GlassSpec15Button.FlatStyle = FlatStyle.Standard
		GlassSpec21Button.FlatStyle = FlatStyle.Standard
		GlassSpec22Button.FlatStyle = FlatStyle.Standard
		GlassSpec23Button.FlatStyle = FlatStyle.Standard
		GlassSpec24Button.FlatStyle = FlatStyle.Standard
		GlassSpec25Button.FlatStyle = FlatStyle.Standard

		GlassSpec31Button.FlatStyle = FlatStyle.Standard
		GlassSpec32Button.FlatStyle = FlatStyle.Standard
		GlassSpec33Button.FlatStyle = FlatStyle.Standard
		GlassSpec34Button.FlatStyle = FlatStyle.Standard
		GlassSpec35Button.FlatStyle = FlatStyle.Standard
		GlassSpec41Button.FlatStyle = FlatStyle.Standard
		GlassSpec42Button.FlatStyle = FlatStyle.Standard
		GlassSpec43Button.FlatStyle = FlatStyle.Standard
		GlassSpec44Button.FlatStyle = FlatStyle.Standard
		GlassSpec45Button.FlatStyle = FlatStyle.Standard
		GlassSpec51Button.FlatStyle = FlatStyle.Standard
		GlassSpec52Button.FlatStyle = FlatStyle.Standard
		GlassSpec53Button.FlatStyle = FlatStyle.Standard
		GlassSpec54Button.FlatStyle = FlatStyle.Standard
		GlassSpec55Button.FlatStyle = FlatStyle.Standard
	End Sub
End Class
