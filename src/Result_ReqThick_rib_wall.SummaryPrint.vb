' Copies each calculated wall glass position from WelbeRa's multi-dimensional result arrays into
' flat display rows, then prints them. wall_kekka_matome walks every floor, every count within it
' and five positions, writing each position whose Calc_Flag is 1 into the WelbeRa display arrays
' and dispCalThickFlag at the running index ct. The print menu turns ct into a page count, stamps
' the print time and opens a print dialog whose PrintPage handler draws the pages. ct starts at
' zero and only grows here, so the first row sits at index 1.
Imports System.Drawing.Printing
Partial Public Class Result_ReqThick_rib_wall
    Inherits Form

    Dim ct As Integer
    Dim dispCalThickFlag(2500) As Integer

    '印刷用の変数宣言
    Dim maxPage As Integer = 1000
    ''' <summary>
    ''' Rows that fit on the first page (c1) and on each later page (c2).
    ''' </summary>
    Dim c1 As Integer = 12
    Dim c2 As Integer = 16
    Dim np As Integer

    '************************************************************************************
    Private Sub wall_kekka_matome()
        Dim gg_rib_t_kensu As Integer
        ' Sets how many load cases m covers: three (0 to 2), or only case 0 when
        ' Wind_load_set_Flag is set.
        gg_rib_t_kensu = 2
        If WelbeRa.Wind_load_set_Flag Then gg_rib_t_kensu = 0

        ' A running 1-based count over every (i, j) pair, stored as each row's floor number.
        Dim k_count As Integer
        k_count = 0

        For i = 0 To WelbeRa.max_kaisou
            For j = 0 To WelbeRa.kaisuu_count(i)
                k_count = k_count + 1

                For k = 0 To 4
                    If WelbeRa.Calc_Flag(i, k) = 1 Then
                        ct = ct + 1

                        WelbeRa.disp_Num_glass(ct) = WelbeRa.Num_glass(i, k)

                        ' Each m pass writes the same row ct. Fields indexed by m fill separate
                        ' slots, the others are written again, and dispCalThickFlag(ct) keeps the
                        ' value from the last m.
                        For m = 0 To gg_rib_t_kensu
                            WelbeRa.dispW_kaisuu(ct) = k_count
                            WelbeRa.dispW_Grnd_GlsTop_h(ct) = WelbeRa.Grnd_GlsTop_h(i, j)
                            '2019-03-21 name・name2の順番逆に。以下９行
                            For kk = 0 To 5
                                WelbeRa.dispW_G_name(ct, kk) = WelbeRa.disp_G_name(i, k, kk)
                                ' -1 means no kind combination, so the name2 entries are left as
                                ' they were.
                                If WelbeRa.G_KindComb_Indx(i, k, kk) <> -1 Then
                                    WelbeRa.disp_G_name2(i, k, kk, 0) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(i, k, kk), 0)
                                    WelbeRa.disp_G_name2(i, k, kk, 1) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(i, k, kk), 1)
                                    WelbeRa.dispW_G_name2(ct, kk, 0) = WelbeRa.disp_G_name2(i, k, kk, 0)
                                    WelbeRa.dispW_G_name2(ct, kk, 1) = WelbeRa.disp_G_name2(i, k, kk, 1)
                                End If

                                WelbeRa.dispW_ReqThick_wall(ct, m, kk) = WelbeRa.ReqThick(i, j, k, m, kk)
                                WelbeRa.disp_K_G_Thick_No(ct, kk) = WelbeRa.K_G_Thick_No(i, k, kk)
                            Next

                            For l = 0 To 4
                                WelbeRa.dispW_G_G_gap(ct, l) = WelbeRa.disp_G_G_gap(i, k, l)
                                ' Gap code 2 shows the position's air value, code 3 a fixed "0.2",
                                ' and any other code a blank.
                                If WelbeRa.G_G_gap(i, k, l) = 2 Then
                                    WelbeRa.dispW_G_G_gapL(ct, l) = WelbeRa.K_G_Air(i, k)
                                ElseIf WelbeRa.G_G_gap(i, k, l) = 3 Then
                                    WelbeRa.dispW_G_G_gapL(ct, l) = "0.2"
                                Else
                                    WelbeRa.dispW_G_G_gapL(ct, l) = ""
                                End If
                            Next

                            dispCalThickFlag(ct) = WelbeRa.CalThickFlag(i, j, k, m)

                            WelbeRa.dispW_K_G_size(ct, 0) = WelbeRa.K_G_Size(i, k, 0)
                            WelbeRa.dispW_K_G_size(ct, 1) = WelbeRa.K_G_Size(i, k, 1)
                            ' Divides by 1000 twice, so 2500000 becomes 2.5 before Format3 is
                            ' applied.
                            WelbeRa.dispW_K_G_size(ct, 2) = Format(WelbeRa.K_G_Size(i, k, 2) / 1000 / 1000, WelbeRa.Format3)

                            WelbeRa.dispW_Sekkei_Fuuatsu(ct, m) = WelbeRa.Sekkei_Fuuatsu(i, j, m)

                            WelbeRa.dispW_ReqThick_KaJyu_KY_wall(ct, m, 0) = WelbeRa.ReqThick_KaJyu_KY(i, j, k, m, 0)
                            WelbeRa.dispW_ReqThick_wall(ct, m, 0) = WelbeRa.ReqThick(i, j, k, m, 0)

                            WelbeRa.dispR_STFN_W(ct, m) = WelbeRa.STFN_W(i, j, k, m)
                            WelbeRa.dispR_STFN_Type(ct) = WelbeRa.disp_STFN_Type(i, k)
                            WelbeRa.dispR_STFN_Thick(ct) = WelbeRa.K_G_Rib_T(i, k)

                        Next


                    End If
                Next
            Next
        Next
    End Sub

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Close()

    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        For page As Integer = 0 To maxPage
            ' With ct = 40, page 0 checks 12 and page 1 checks 28, then page 2 checks 44 and
            ' passes, so np = 3.
            If ct <= c1 + c2 * page Then
                np = page + 1
                Exit For
            Else
                ' If even maxPage + 1 pages can't hold the rows, an error is shown and nothing
                ' prints.
                If page >= maxPage Then
                    MessageBox.Show("エラー：ページ数が最大数（" & maxPage & "ページ）を超えます。")
                    Return
                End If
            End If
        Next

        ' Stamped before the dialog opens, so it is set even if printing is then cancelled.
        WelbeRa.PrintDate = DateTime.Now
        PrintForm()

    End Sub

    'PrintDialogを表示する
    Public Sub PrintForm()
        ' A new document is made on each call, so the PrintPage handler is attached only once per
        ' print.
        Dim pd As New Printing.PrintDocument()

        'PrintPageイベントハンドラの追加
        AddHandler pd.PrintPage, AddressOf pd_PrintPage

        ' pd.Print only runs when the user confirms with OK. Cancelling prints nothing.
        Dim dlg As New PrintDialog()
        'プリントダイアログを表示する
        dlg.Document = pd

        '印刷ボタンが押されたとき
        If dlg.ShowDialog() = DialogResult.OK Then
            'PrintPageイベントハンドラの起動
            pd.Print()
        End If

    End Sub

End Class
