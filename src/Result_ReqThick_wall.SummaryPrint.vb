' Gathers wall-glass required-thickness results into flat display arrays and prints them.
' wall_kekka_matome walks floors, sub-rows and columns, and appends one numbered row per flagged
' column to WelbeRa's display arrays, counting rows in the shared field ct. The print handler uses
' ct to work out the page count from a 12-row first page and 16-row later pages, stamps the print
' date and calls PrintForm, which shows a print dialog and prints through pd_PrintPage.
' wall_kekka_matome has to fill ct and the arrays before printing.
Partial Public Class Result_ReqThick_wall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row counter shared by the collection routine and the page check; it is not reset inside
    ''' wall_kekka_matome.
    ''' </summary>
    Private ct As Integer
    ''' <summary>
    ''' Indexed by row number (ct) and load case (ki).
    ''' </summary>
    Private dispCalThickFlag(2500, 5) As Integer
    Private maxPage As Integer = 1000
    '--- ページ制限 ---
    Dim c1 As Integer = 12
    Dim c2 As Integer = 16
    Dim np As Integer
    Dim print_restart As Boolean    '印刷ジョブ開始


    Private Sub wall_kekka_matome()

        Dim kaisuu2 As Integer  '配列用の添字
        ' The upper bound for the ki loop: wind keeps one load case (0), seismic keeps three (0 to
        ' 2).
        If WelbeRa.Wind_load_set_Flag = True Then  '風圧力
            kaisuu2 = 0
        Else '地震力
            kaisuu2 = 2
        End If

        Dim kaisuu As Integer '配列用の添字
        kaisuu = 0

        For i = 0 To WelbeRa.max_kaisou
            For ii = 0 To WelbeRa.kaisuu_count(i)
                ' Counted for every sub-row, flagged or not, so it numbers positions rather than
                ' output rows.
                kaisuu = kaisuu + 1

                For ic = 0 To 4
                    ' Only columns flagged for calculation get a row. The flag does not depend on
                    ' ii, so a flagged column gets one row for each sub-row.
                    If WelbeRa.Calc_Flag(i, ic) = 1 Then
                        ct = ct + 1
                        WelbeRa.disp_Num_glass(ct) = WelbeRa.Num_glass(i, ic)

                        For ki = 0 To kaisuu2
                            WelbeRa.dispW_kaisuu(ct) = kaisuu
                            WelbeRa.dispW_Grnd_GlsTop_h(ct) = WelbeRa.Grnd_GlsTop_h(i, ii)

                            For g = 0 To 5
                                WelbeRa.dispW_G_name(ct, g) = WelbeRa.disp_G_name(i, ic, g)
                                '【ガラス】ガラス名称２（追加フェンス部材）
                                If Not WelbeRa.G_KindComb_Indx(i, ic, g) = -1 Then
                                    WelbeRa.disp_G_name2(i, ic, g, 0) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(i, ic, g), 0)
                                    WelbeRa.disp_G_name2(i, ic, g, 1) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(i, ic, g), 1)
                                    WelbeRa.dispW_G_name2(ct, g, 0) = WelbeRa.disp_G_name2(i, ic, g, 0)
                                    WelbeRa.dispW_G_name2(ct, g, 1) = WelbeRa.disp_G_name2(i, ic, g, 1)
                                End If
                                WelbeRa.dispW_ReqThick_wall(ct, ki, g) = WelbeRa.ReqThick(i, ii, ic, ki, g)
                                WelbeRa.disp_K_G_Thick_No(ct, g) = WelbeRa.K_G_Thick_No(i, ic, g)
                            Next

                            For g = 0 To 4
                                WelbeRa.dispW_G_G_gap(ct, g) = WelbeRa.disp_G_G_gap(i, ic, g)
                                ' Gap code 2 shows the column's air gap, code 3 shows the fixed
                                ' text "0.2", and any other code shows blank.
                                If WelbeRa.G_G_gap(i, ic, g) = 2 Then
                                    WelbeRa.dispW_G_G_gapL(ct, g) = WelbeRa.K_G_Air(i, ic)
                                ElseIf WelbeRa.G_G_gap(i, ic, g) = 3 Then
                                    WelbeRa.dispW_G_G_gapL(ct, g) = "0.2"
                                Else
                                    WelbeRa.dispW_G_G_gapL(ct, g) = ""
                                End If
                            Next

                            dispCalThickFlag(ct, ki) = WelbeRa.CalThickFlag(i, ii, ic, ki)

                            WelbeRa.dispW_K_G_size(ct, 0) = Format(WelbeRa.K_G_Size(i, ic, 0), WelbeRa.Format0)
                            WelbeRa.dispW_K_G_size(ct, 1) = Format(WelbeRa.K_G_Size(i, ic, 1), WelbeRa.Format0)
                            ' The third size is divided by 1,000,000 before formatting, so
                            ' 2,500,000 prints as 2.5 under Format3.
                            WelbeRa.dispW_K_G_size(ct, 2) = Format(WelbeRa.K_G_Size(i, ic, 2) / 1000 / 1000, WelbeRa.Format3)
                            WelbeRa.dispW_Sekkei_Fuuatsu(ct, ki) = WelbeRa.Sekkei_Fuuatsu(i, ii, ki)

                            WelbeRa.dispW_ReqThick_KaJyu_KY_wall(ct, ki, 0) = WelbeRa.ReqThick_KaJyu_KY(i, ii, ic, ki, 0)
                            WelbeRa.dispW_DISP_max(ct, ki) = WelbeRa.SHG_DISP_max(i, ii, ic, ki)
                        Next

                    End If
                Next
            Next
        Next

    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub


    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click

        'ページ制限
        For i As Integer = 0 To maxPage
            ' Pages needed is the first i where ct fits in 12 + 16·i rows. For example, ct=30
            ' fails at i=0 (12) and i=1 (28) and fits at i=2 (44), so np=3.
            If ct <= c1 + c2 * i Then
                np = i + 1 '現在のページ数
                Exit For
            Else
                ' If ct is still too large at the last allowed i, printing is cancelled with a
                ' message.
                If i >= maxPage Then
                    MessageBox.Show("エラー：ページ数が最大数（" & maxPage & "ページ）を超えます。")
                    Exit Sub
                End If
            End If
        Next

        ' The date is stamped before PrintForm so that every page shares the same print time.
        WelbeRa.PrintDate = DateTime.Now
        Me.PrintForm()

    End Sub

    Sub PrintForm()
        '印刷に使うPrintDocumentオブジェクトを作成
        Dim pd As New System.Drawing.Printing.PrintDocument()

        'PrintPageイベントにPD_PrintPageメソッドを追加
        AddHandler pd.PrintPage, _
                   AddressOf Me.pd_PrintPage

        '印刷に使うダイアログボックスPrintDialog
        Dim pdlg As New System.Windows.Forms.PrintDialog()
        '印刷するドキュメントの設定
        pdlg.Document = pd

        'ダイアログを表示する（OKボタンがクリックされたら印刷開始）
        If pdlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            'プリント実行
            print_restart = True
            ' Printing runs only when the dialog returns OK, and print_restart is set just before
            ' each job starts.
            pd.Print()
        End If
    End Sub

End Class
