' Flattens the per-floor, per-glass-type wall results held in WelbeRa into numbered display rows,
' then prints them page by page. wall_kekka_matome writes the rows and advances the shared counter
' ca. The print menu uses ca to work out the page count np. PrintForm then runs the print job
' through pd_PrintPage. So the rows must be built before printing, or ca will not match the rows.
Partial Public Class Result_ReqArea_wall
    Inherits Form

    '改頁用
    Dim ca As Integer '全体行数カウント
    Dim maxPage As Integer = 1000 'ページ数
    Dim c1 As Integer = 12 '１ページ目の行数
    ''' <summary>
    ''' Pages hold c1 rows on the first page and c2 rows on each page after it, so ip+1 pages fit c1
    ''' + c2*ip rows.
    ''' </summary>
    Dim c2 As Integer = 16 'ｎページ目以降の行数 割り付け行数c2（整数)
    Dim np As Integer 'PageOfの差し込みページ番号
    Dim print_restart As Boolean '印刷ジョブ開始
    '==========
    Private Sub wall_kekka_matome()
        Dim k As Integer
        Dim u As Integer
        Dim g As Integer
        Dim w As Integer
        Dim kaisuu As Integer

        ' kaisuu counts every (k, u) pair across all floors without resetting, and u runs up to
        ' kaisuu_count(k) inclusive.
        kaisuu = 0
        For k = 0 To WelbeRa.max_kaisou
            For u = 0 To WelbeRa.kaisuu_count(k)
                kaisuu = kaisuu + 1
                For g = 0 To 4
                    ' Only types flagged 1 make a row; ca is raised before use, so row numbers
                    ' start after ca's current value.
                    If WelbeRa.Calc_Flag(k, g) = 1 Then
                        ca = ca + 1
                        WelbeRa.disp_Num_glass(ca) = WelbeRa.Num_glass(k, g)
                        ' Each pass rewrites the same row fields; only the wind pressure and
                        ' ReqArea columns differ by w.
                        For w = 0 To 2
                            WelbeRa.dispW_kaisuu(ca) = kaisuu
                            WelbeRa.dispW_Grnd_GlsTop_h(ca) = WelbeRa.Grnd_GlsTop_h(k, u)

                            '--- 種類（日本語名）                    　 '2015/02/05
                            For ig = 0 To 5
                                WelbeRa.dispW_G_name(ca, ig) = WelbeRa.disp_G_name(k, g, ig)   '2015/02/05
                                '--- 種類（英数名）
                                If WelbeRa.G_KindComb_Indx(k, g, ig) <> -1 Then '2015/02/05
                                    WelbeRa.disp_G_name2(k, g, ig, 0) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(k, g, ig), 0)
                                    WelbeRa.disp_G_name2(k, g, ig, 1) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(k, g, ig), 1)
                                    WelbeRa.dispW_G_name2(ca, ig, 0) = WelbeRa.disp_G_name2(k, g, ig, 0)
                                    WelbeRa.dispW_G_name2(ca, ig, 1) = WelbeRa.disp_G_name2(k, g, ig, 1)
                                End If
                                ''--- 厚み
                                If WelbeRa.disp_G_NomThick(k, g, ig) <> 0 Then  '2015/02/05
                                    WelbeRa.dispW_G_NomThick(ca, ig) = WelbeRa.disp_G_NomThick(k, g, ig)  '2015/02/05
                                Else
                                    WelbeRa.dispW_G_NomThick(ca, ig) = ""  '2015/02/05
                                End If
                            Next ig
                            For ig = 0 To 4
                                WelbeRa.dispW_G_G_gap(ca, ig) = WelbeRa.disp_G_G_gap(k, g, ig)
                                ' Gap code 2 takes the air-layer value K_G_Air, code 3 a fixed
                                ' "0.2", and any other code is shown blank.
                                If WelbeRa.G_G_gap(k, g, ig) = 2 Then '2015/02/05
                                    WelbeRa.dispW_G_G_gapL(ca, ig) = WelbeRa.K_G_Air(k, g) '2015/02/05
                                ElseIf WelbeRa.G_G_gap(k, g, ig) = 3 Then '2015/02/05
                                    WelbeRa.dispW_G_G_gapL(ca, ig) = "0.2" '4→0.2   20141126
                                Else
                                    WelbeRa.dispW_G_G_gapL(ca, ig) = ""
                                End If
                            Next ig


                            ''--- 設計風圧力(0:Fe 1:Fi 2:Fs)
                            WelbeRa.dispW_Sekkei_Fuuatsu(ca, w) = WelbeRa.Sekkei_Fuuatsu(k, u, w)
                            WelbeRa.dispW_ReqArea_wall(ca, w) = WelbeRa.ReqArea(k, u, g, w)
                        Next w
                    End If
                Next g
            Next u
        Next k

    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        ' With ca = 30: ip=0 gives 30 > 12, ip=1 gives 30 > 28, ip=2 gives 30 <= 44, so np = 3.
        For ip = 0 To maxPage  '余計なページが印刷されないためのＩＦ文　2014/7/17

            If ca <= c1 + c2 * ip Then '最終行がページの中に

                np = ip + 1
                Exit For
            Else
                If ip >= maxPage Then
                    MessageBox.Show("エラー：ページ数が最大数（" & maxPage & "ページ）を超えます。")
                    Exit Sub
                End If
            End If
        Next ip
        WelbeRa.PrintDate = Date.Now()
        PrintForm()

    End Sub

    Public Sub PrintForm()
        Dim ps As New Printing.PrintDocument()
        ' Each call makes a new PrintDocument, so the handler is attached only once per job.
        AddHandler ps.PrintPage, AddressOf pd_PrintPage
        Dim dlg As New PrintDialog()
        dlg.Document = ps
        ' If the dialog is cancelled, nothing prints and print_restart keeps its old value.
        If dlg.ShowDialog() = DialogResult.OK Then
            print_restart = True
            ps.Print()
        End If
    End Sub

End Class
