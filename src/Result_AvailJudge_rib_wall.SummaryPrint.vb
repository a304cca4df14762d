' Flattens wall calculation results, kept per tier, span and glass set in WelbeRa, into
' row-numbered display arrays, and prints them. wall_kekka_matome advances the shared row counter
' cj once for each glass set flagged for calculation. The Print menu handler turns cj into a page
' count np before PrintForm opens the print dialog. The summary must therefore be built before
' printing, so that cj holds the row total.
Partial Public Class Result_AvailJudge_rib_wall
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Number of display rows filled so far; it is the last row index used, because rows start at
    ''' 1.
    ''' </summary>
    Dim cj As Integer                 '行ｶｳﾝﾀｰ
    Dim maxPage As Integer = 1000
    ''' <summary>
    ''' Rows on the first page (c1) and on each later page (c2), as used by the page-count test.
    ''' </summary>
    Dim c1 As Integer = 12
    Dim c2 As Integer = 16
    Dim np As Integer
    Dim print_restart As Boolean    '印刷ジョブ開始

    ''' <summary>
    ''' Each row copies glass names, thicknesses, gaps and sizes, and holds three load cases side by
    ''' side in the k-indexed arrays.
    ''' </summary>
    Private Sub wall_kekka_matome()

        Dim d As Integer                    'スパンｶｳﾝﾀｰ

        Dim i As Integer                    '段数ｶｳﾝﾀｰ
        Dim j As Integer
        Dim k As Integer                    '荷重ｶｳﾝﾀｰ
        Dim s As Integer
        Dim g As Integer                    'ガラスの組数

        Dim ai As Integer


        ' d is not reset per tier, so span numbers run on through all tiers. Each j pass adds one,
        ' including the inclusive upper bound kaisuu_count(i).
        d = 0
        For i = 0 To WelbeRa.max_kaisou                     '段数分だけ繰り返し

            For j = 0 To WelbeRa.kaisuu_count(i)            'スパン数分だけ繰り返し

                d = d + 1                                   'ｶｳﾝﾀｰ＋１
                For g = 0 To 4                              'ガラスの組数分だけ繰り返し(5組ある)

                    If WelbeRa.Calc_Flag(i, g) = 1 Then      '計算用フラグが１の場合

                        cj = cj + 1                          'ｶｳﾝﾀｰ＋１

                        WelbeRa.disp_Num_glass(cj) = WelbeRa.Num_glass(i, g)

                        ' Values that do not depend on k are rewritten with the same data on each
                        ' of the three passes.
                        For k = 0 To 2                       '荷重ｶｳﾝﾀｰ(風圧、水平、垂直)

                            WelbeRa.dispW_kaisuu(cj) = d             'スパン№をセット
                            WelbeRa.dispW_Grnd_GlsTop_h(cj) = WelbeRa.Grnd_GlsTop_h(i, j)

                            For s = 0 To 5                   'ガラス名クラス
                                WelbeRa.dispW_G_name(cj, s) = WelbeRa.disp_G_name(i, g, s)
                                ' An index of -1 means no kind combo, so the name2 entries for
                                ' that row are left untouched.
                                If WelbeRa.G_KindComb_Indx(i, g, s) <> -1 Then '種類分けコンボの場合
                                    WelbeRa.disp_G_name2(i, g, s, 0) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(i, g, s), 0)
                                    WelbeRa.disp_G_name2(i, g, s, 1) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(i, g, s), 1)

                                    WelbeRa.dispW_G_name2(cj, s, 0) = WelbeRa.disp_G_name2(i, g, s, 0)
                                    WelbeRa.dispW_G_name2(cj, s, 1) = WelbeRa.disp_G_name2(i, g, s, 1)
                                End If

                                ' A zero nominal thickness is shown as a blank cell.
                                If WelbeRa.disp_G_NomThick(i, g, s) <> 0 Then
                                    WelbeRa.dispW_G_NomThick(cj, s) = WelbeRa.disp_G_NomThick(i, g, s)
                                Else
                                    WelbeRa.dispW_G_NomThick(cj, s) = ""
                                End If
                            Next s

                            'グラスグラスギャップ
                            For ai = 0 To 4
                                WelbeRa.dispW_G_G_gap(cj, ai) = WelbeRa.disp_G_G_gap(i, g, ai)
                                'grid表示用
                                If WelbeRa.G_G_gap(i, g, ai) = 2 Then
                                    WelbeRa.dispW_G_G_gapL(cj, ai) = WelbeRa.K_G_Air(i, g)
                                Else
                                    WelbeRa.dispW_G_G_gapL(cj, ai) = ""
                                End If
                            Next ai

                            WelbeRa.dispW_K_G_size(cj, 0) = WelbeRa.K_G_Size(i, g, 0)
                            WelbeRa.dispW_K_G_size(cj, 1) = WelbeRa.K_G_Size(i, g, 1)
                            ' The third size value is divided by 1000 twice, so 2500000 becomes
                            ' 2.5 before Format3 is applied.
                            WelbeRa.dispW_K_G_size(cj, 2) = Format(WelbeRa.K_G_Size(i, g, 2) / 1000 / 1000, WelbeRa.Format3)

                            WelbeRa.dispW_Sekkei_Fuuatsu(cj, k) = WelbeRa.Sekkei_Fuuatsu(i, j, k)
                            WelbeRa.dispW_ReqThick_KaJyu_KY_wall(cj, k, 0) = Format(WelbeRa.ReqThick_KaJyu_KY(i, j, g, k, 0), WelbeRa.Format0)

                            WelbeRa.dispW_AvailJudge_wall(cj, k) = WelbeRa.AvailJudge(i, j, g, k)

                            WelbeRa.dispR_STFN_W(cj, k) = WelbeRa.STFN_W(i, j, g, k)                            'add 2007/11/21

                            WelbeRa.dispR_STFN_Type(cj) = WelbeRa.disp_STFN_Type(i, g)  'add 2007/11/21
                            WelbeRa.dispR_STFN_Thick(cj) = WelbeRa.K_G_Rib_T(i, g)      'add 2007/11/21

                        Next k

                    End If

                Next g
            Next j
        Next i

    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        Dim i As Integer

        ' Finds the smallest page count that fits cj. With cj = 30: 30 > 12 and 30 > 28, but 30 <=
        ' 44, so np = 3.
        For i = 0 To maxPage
            If cj <= c1 + (c2 * i) Then
                np = i + 1
                Exit For
            ElseIf i >= maxPage Then
                MessageBox.Show("エラー：ページ数が最大数（" & maxPage & "ページ）を超えます。")
                Exit Sub
            End If
        Next i
        ' The print time is stamped before the dialog opens, so it is set even if the user
        ' cancels.
        WelbeRa.PrintDate = Date.Now

        ' 印刷を実行する
        PrintForm()
    End Sub

    ''' <summary>
    ''' Builds a new PrintDocument on each call and attaches pd_PrintPage as its page handler. It
    ''' prints only when the dialog returns OK.
    ''' </summary>
    Public Sub PrintForm()

        ' 印刷用ドキュメントオブジェクトを作成する
        Dim pd As New System.Drawing.Printing.PrintDocument()

        ' PrintPageイベントハンドラーを追加する
        AddHandler pd.PrintPage, AddressOf pd_PrintPage

        ' [印刷]ダイアログボックスを表示する
        Dim dlg As New PrintDialog()
        dlg.Document = pd
        If dlg.ShowDialog() = DialogResult.OK Then

            ' 印刷を実行する
            print_restart = True
            pd.Print()
        End If
    End Sub

End Class
