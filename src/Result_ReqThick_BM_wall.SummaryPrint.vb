' Copies per-member wall calculation results from the shared WelbeRa arrays into flat display rows
' and prints them. wall_kekka_matome walks every floor group, floor and member slot, and gives
' each flagged member the next row number in ct. It fills per-glass, per-gap and per-wind-case
' display arrays for that row. The print command later derives the page count from ct, so rows
' must be gathered before printing. PrintForm then hands page drawing to pd_PrintPage.
Option Strict On
Option Explicit On
Partial Public Class Result_ReqThick_BM_wall
    Inherits System.Windows.Forms.Form
    Dim ct As Integer '計算書用カウント
    ''' <summary>
    ''' Indexed by row (up to 2500) and wind case (up to 5), so ct must not pass 2500.
    ''' </summary>
    Dim dispCalThickFlag(2500, 5) As Integer
    Dim maxPage As Integer = 1000
    Private Sub wall_kekka_matome()
        '┌────────────────────────────────┐
        '│　部材集計表示　横WRWG壁　2015/02/09　
        '└────────────────────────────────┘
        Dim Wx As Integer = 2
        ' The wind case index runs 0 to Wx, giving three cases normally and two when the wind load
        ' flag is set.
        If WelbeRa.Wind_load_set_Flag = True Then
            Wx = 1
        End If
        ' Counts floors across all groups, so each row records a running floor number rather than
        ' the per-group index.
        Dim kaisuu_counter As Integer = 0
        For kaisou_hi = 0 To WelbeRa.max_kaisou
            For Kaisuu = 0 To WelbeRa.kaisuu_count(kaisou_hi)
                kaisuu_counter = kaisuu_counter + 1
                For buzai_count = 0 To 4
                    ' Only members with flag 1 get a row; ct is incremented first, so rows start
                    ' at 1.
                    If WelbeRa.Calc_Flag(kaisou_hi, buzai_count) = 1 Then
                        ct = ct + 1
                        WelbeRa.disp_Num_glass(ct) = CInt(WelbeRa.Num_glass(kaisou_hi, buzai_count))
                        For Wind = 0 To Wx
                            WelbeRa.dispW_kaisuu(ct) = kaisuu_counter
                            WelbeRa.dispW_Grnd_GlsTop_h(ct) = WelbeRa.Grnd_GlsTop_h(kaisou_hi, Kaisuu) 'GL変更2014/10/16
                            For Kai_Glass = 0 To 5
                                WelbeRa.dispW_G_name(ct, Kai_Glass) = WelbeRa.disp_G_name(kaisou_hi, buzai_count, Kai_Glass)

                                ' Name pairs are looked up in G_name2 only when an index exists;
                                ' for -1 the display names keep their previous values.
                                If WelbeRa.G_KindComb_Indx(kaisou_hi, buzai_count, Kai_Glass) <> -1 Then  '非ガラスの場合
                                    WelbeRa.disp_G_name2(kaisou_hi, buzai_count, Kai_Glass, 0) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(kaisou_hi, buzai_count, Kai_Glass), 0) 'G_KindComb_Indx(,,) デフォルト番号
                                    WelbeRa.disp_G_name2(kaisou_hi, buzai_count, Kai_Glass, 1) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(kaisou_hi, buzai_count, Kai_Glass), 1) 'G_KindComb_Indx(,,) デフォルト番号
                                    WelbeRa.dispW_G_name2(ct, Kai_Glass, 0) = WelbeRa.disp_G_name2(kaisou_hi, buzai_count, Kai_Glass, 0)
                                    WelbeRa.dispW_G_name2(ct, Kai_Glass, 1) = WelbeRa.disp_G_name2(kaisou_hi, buzai_count, Kai_Glass, 1)
                                End If

                                WelbeRa.dispW_ReqThick_wall(ct, Wind, Kai_Glass) = WelbeRa.ReqThick(kaisou_hi, Kaisuu, buzai_count, Wind, Kai_Glass)
                                WelbeRa.disp_K_G_Thick_No(ct, Kai_Glass) = WelbeRa.K_G_Thick_No(kaisou_hi, buzai_count, Kai_Glass)
                            Next
                            For gap = 0 To 4
                                WelbeRa.dispW_G_G_gap(ct, gap) = WelbeRa.disp_G_G_gap(kaisou_hi, buzai_count, gap)
                                'G_G_gapが2（中空層）の場合、K_G_Airを表示
                                If WelbeRa.G_G_gap(kaisou_hi, buzai_count, gap) = 2.0! Then
                                    ' Gap code 3 shows the fixed text "0.2", and any other code
                                    ' shows blank.
                                    WelbeRa.dispW_G_G_gapL(ct, gap) = CStr(WelbeRa.K_G_Air(kaisou_hi, buzai_count))
                                ElseIf WelbeRa.G_G_gap(kaisou_hi, buzai_count, gap) = 3.0! Then
                                    WelbeRa.dispW_G_G_gapL(ct, gap) = "0.2"
                                Else
                                    WelbeRa.dispW_G_G_gapL(ct, gap) = ""
                                End If
                            Next
                            dispCalThickFlag(ct, Wind) = WelbeRa.CalThickFlag(kaisou_hi, Kaisuu, buzai_count, Wind)
                            WelbeRa.dispW_K_G_size(ct, 0) = CStr(WelbeRa.K_G_Size(kaisou_hi, buzai_count, 0))
                            WelbeRa.dispW_K_G_size(ct, 1) = CStr(WelbeRa.K_G_Size(kaisou_hi, buzai_count, 1))
                            ' The third size value is divided by one million before formatting,
                            ' e.g. 2500000 becomes 2.5 under Format3.
                            WelbeRa.dispW_K_G_size(ct, 2) = Format(WelbeRa.K_G_Size(kaisou_hi, buzai_count, 2) / 1000 / 1000, WelbeRa.Format3)
                            WelbeRa.dispW_Sekkei_Fuuatsu(ct, Wind) = WelbeRa.Sekkei_Fuuatsu(kaisou_hi, Kaisuu, Wind)
                            WelbeRa.dispW_ReqThick_KaJyu_KY_wall(ct, Wind, 0) = WelbeRa.ReqThick_KaJyu_KY(kaisou_hi, Kaisuu, buzai_count, Wind, 0)
                            WelbeRa.dispW_ReqThick_wall(ct, Wind, 0) = WelbeRa.ReqThick(kaisou_hi, Kaisuu, buzai_count, Wind, 0)

                        Next
                    End If
                Next
            Next
        Next
    End Sub
    '------------------------------------------------------
    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub
    Dim c1 As Integer = 12
    Dim c2 As Integer = 16
    Dim np As Integer
    Dim print_restart As Boolean    '印刷ジョブ開始
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click

        ' The first page holds c1 (12) rows and each later page holds c2 (16). For example, ct =
        ' 30 fails at i = 0 (limit 12) and i = 1 (limit 28), then passes at i = 2 (limit 44), so
        ' np = 3.
        For i = 0 To maxPage
            If ct <= c1 + c2 * i Then
                np = i + 1
                Exit For
            ElseIf i < maxPage Then
            Else
                ' This is reached only when ct exceeds 12 + 16 × 1000 rows; printing is then
                ' abandoned.
                MessageBox.Show("エラー：ページ数が最大数（" & maxPage & "ページ）を超えます。")
                Exit Sub
            End If
        Next


        ' The time is stamped before the dialog opens, so it is set even if the user cancels.
        WelbeRa.PrintDate = Date.Now

        '印刷
        PrintForm()


    End Sub
    Sub PrintForm()
        'イベントハンドラを追加
        Dim pd As New System.Drawing.Printing.PrintDocument()
        ' PrintDocument raises PrintPage once per page while the handler reports more pages.
        AddHandler pd.PrintPage, AddressOf pd_PrintPage
        'PrintDialogクラスを作成
        Dim dialog As New System.Windows.Forms.PrintDialog()
        dialog.Document = pd

        'ダイアログを表示する
        If dialog.ShowDialog() = DialogResult.OK Then
            '印刷
            print_restart = True
            pd.Print()
        End If
    End Sub
End Class
