' Builds and prints the wall glass summary table for this form. wall_kekka_matome flattens the
' per-floor, per-room, per-pane results in WelbeRa into row arrays indexed by the shared counter
' cj. The print handler uses that same cj to work out how many pages the rows need, then PrintForm
' runs the printing through pd_PrintPage. cj therefore has to hold the final row count before
' printing starts.
Imports System.Drawing.Printing

Partial Public Class Result_AvailJudge_wall
    Inherits System.Windows.Forms.Form

#Region "表データ設定（壁のYes、No判定）"
    '********************************************************
    '   壁のYes、No判定
    '********************************************************
    Private Sub wall_kekka_matome()
        ' Rooms are numbered across all floors, not per floor, so the first room on the second
        ' floor continues from the last number on the first floor.
        Dim k2 As Integer   '壁の部屋番号

        k2 = 0  '壁の部屋番号のクリア
        '階数カウンタのループ
        For h = 0 To WelbeRa.max_kaisou
            '検討部屋数のループ
            For kaisuu = 0 To WelbeRa.kaisuu_count(h)
                k2 = k2 + 1     '壁の部屋番号のカウントアップ
                '枚数のループ
                For i = 0 To 4
                    ' Only panes flagged 1 get a row. cj is only ever added to here, so any reset
                    ' must happen before this method runs.
                    If WelbeRa.Calc_Flag(h, i) = 1 Then
                        cj = cj + 1
                        WelbeRa.disp_Num_glass(cj) = WelbeRa.Num_glass(h, i)      'ガラス枚数
                        '2ス面数のループ
                        For j = 0 To 2
                            ' These per-row assignments write the same values on each pass of j.
                            ' Only the last four assignments in the loop differ by j.
                            WelbeRa.dispW_kaisuu(cj) = k2       '室番号
                            WelbeRa.dispW_Grnd_GlsTop_h(cj) = WelbeRa.Grnd_GlsTop_h(h, kaisuu) '層高
                            'ガラス材料組合せのループ
                            For n = 0 To 5
                                WelbeRa.dispW_G_name(cj, n) = WelbeRa.disp_G_name(h, i, n)  'ガラス名
                                '室内側後外側の判定式
                                If WelbeRa.G_KindComb_Indx(h, i, n) <> -1 Then
                                    WelbeRa.disp_G_name2(h, i, n, 0) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(h, i, n), 0)
                                    WelbeRa.disp_G_name2(h, i, n, 1) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(h, i, n), 1)
                                    WelbeRa.dispW_G_name2(cj, n, 0) = WelbeRa.disp_G_name2(h, i, n, 0)  '記号決定用
                                    WelbeRa.dispW_G_name2(cj, n, 1) = WelbeRa.disp_G_name2(h, i, n, 1)  'ガラス面
                                End If

                                '公称板厚データ処理
                                If WelbeRa.disp_G_NomThick(h, i, n) <> 0 Then
                                    WelbeRa.dispW_G_NomThick(cj, n) = WelbeRa.disp_G_NomThick(h, i, n)
                                Else
                                    WelbeRa.dispW_G_NomThick(cj, n) = ""
                                End If

                            Next n
                            'ガラス間隔のループ
                            For n = 0 To 4
                                WelbeRa.dispW_G_G_gap(cj, n) = WelbeRa.disp_G_G_gap(h, i, n)
                                ' Gap type 2 takes its width from the temporary per-gap value or
                                ' the pane's air gap, depending on Siji_No and TIG_Flag. Type 3 is
                                ' written as the fixed text 0.2. Any other type is left blank.
                                If WelbeRa.G_G_gap(h, i, n) = 2 Then
                                    If WelbeRa.Siji_No = 0 Then
                                        If WelbeRa.TIG_Flag(h, i) = 0 Then
                                            WelbeRa.dispW_G_G_gapL(cj, n) = ""    '同左
                                        Else
                                            WelbeRa.dispW_G_G_gapL(cj, n) = WelbeRa.Tempo_K_G_Air_m(h, i, n)
                                        End If
                                    Else
                                        WelbeRa.dispW_G_G_gapL(cj, n) = WelbeRa.K_G_Air(h, i)       '中空層寸法
                                    End If
                                ElseIf WelbeRa.G_G_gap(h, i, n) = 3 Then
                                    WelbeRa.dispW_G_G_gapL(cj, n) = "0.2"    '真空層寸法
                                Else
                                    WelbeRa.dispW_G_G_gapL(cj, n) = ""       '同左
                                End If
                            Next n
                            '枠内寸法の処理
                            WelbeRa.dispW_K_G_size(cj, 0) = WelbeRa.K_G_Size(h, i, 0)
                            WelbeRa.dispW_K_G_size(cj, 1) = WelbeRa.K_G_Size(h, i, 1)
                            ' The third size value is divided by 1000 twice before formatting, so
                            ' 1,500,000 becomes 1.5 in Format3.
                            WelbeRa.dispW_K_G_size(cj, 2) = Format(WelbeRa.K_G_Size(h, i, 2) / 1000 / 1000, WelbeRa.Format3)
                            WelbeRa.dispW_Sekkei_Fuuatsu(cj, j) = WelbeRa.Sekkei_Fuuatsu(h, kaisuu, j)  '風圧力
                            WelbeRa.dispW_KyoyoKajyu_wall(cj, j) = WelbeRa.KyoyoKajyu_wall(h, kaisuu, i, j)   '作用荷重
                            WelbeRa.dispW_AvailJudge_wall(cj, j) = WelbeRa.AvailJudge(h, kaisuu, i, j)
                            WelbeRa.dispW_DISP_max(cj, j) = WelbeRa.SHG_DISP_max(h, kaisuu, i, j)
                        Next j
                    End If
                Next i
            Next kaisuu
        Next h
    End Sub

#End Region
#Region "***** 閉じる *****"
    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

#End Region

#Region "プリント"
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        'ページ数の確認
        For i = 0 To maxPage           'np=印刷するページ数
            ' The first page holds c1 rows and each later page holds c2. With c1=10, c2=20 and
            ' cj=25, the test fails at i=0 (25>10) and passes at i=1 (25<=30), so np=2.
            If cj <= c1 + (c2 * i) Then
                np = i + 1
                Exit For
            End If
            ' The error only fires after the i=maxPage check has also failed to fit the rows.
            If i >= maxPage Then
                MessageBox.Show("エラー：ページ数が最大数（" & maxPage & "ページ）を超えます。")
                Exit Sub
            End If
        Next i
        ' The date is captured once here, before the dialog opens, so every printed page carries
        ' the same time.
        WelbeRa.PrintDate = Date.Now
        Call PrintForm()
    End Sub
    Public Sub PrintForm()
        Using pd As New PrintDocument
            AddHandler pd.PrintPage, AddressOf pd_PrintPage
            Using pdi As New PrintDialog
                pdi.Document = pd
                If pdi.ShowDialog = DialogResult.OK Then
                    ' print_restart is set before Print so it is already in place when
                    ' pd_PrintPage runs for the first page.
                    print_restart = True
                    pd.Print()
                End If
            End Using
        End Using
    End Sub

#End Region

End Class
