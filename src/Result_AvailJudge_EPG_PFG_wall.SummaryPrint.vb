' Flattens the per-floor, per-glass results held in WelbeRa into row-indexed display arrays (the
' dispW_ arrays) and starts printing them. wall_kekka_matome numbers each copied row through the
' shared counter cj. The print menu handler turns cj into a page count np, then PrintForm shows
' the print dialog and starts the job. wall_kekka_matome must run before printing, or cj, and so
' np, will not reflect the rows.
Imports System.Drawing.Printing

Partial Public Class Result_AvailJudge_EPG_PFG_wall

    ''' <summary>
    ''' Running count of rows written to the dispW_ arrays; row numbers start at 1, since cj is
    ''' incremented before its first use.
    ''' </summary>
    Dim cj As Integer
    Dim maxPage As Integer = 1000
    ''' <summary>
    ''' Page capacities used by the page count: c1 rows fit on the first page and c2 rows on each
    ''' later page.
    ''' </summary>
    Dim c1 As Integer = 12, c2 As Integer = 16
    Dim np As Integer
    ''' <summary>
    ''' Set to True just before Print, so it is already True when the first PrintPage event of a job
    ''' fires.
    ''' </summary>
    Dim print_restart As Boolean    '印刷ジョブ開始


    ''' <summary>
    ''' cj is not reset here, so rows continue from its current value.
    ''' </summary>
    Private Sub wall_kekka_matome()

        ' Numbers each (i, k) pair in visiting order, starting at 1, and is stored as the row's
        ' kaisuu value.
        Dim cc As Integer = 0

        For i = 0 To WelbeRa.max_kaisou
            ' The upper bound is inclusive, so a floor with kaisuu_count(i) = 2 yields three
            ' values of k.
            For k = 0 To WelbeRa.kaisuu_count(i)

                cc = cc + 1

                For l = 0 To 4
                    ' Only glass entries flagged 1 become rows; all other entries are skipped
                    ' without using up a row number.
                    If WelbeRa.Calc_Flag(i, l) = 1 Then
                        cj = cj + 1


                        WelbeRa.disp_Num_glass(cj) = CInt(WelbeRa.Num_glass(i, l))
                        ' The three s slots share the same glass data and differ only in the
                        ' values indexed by s.
                        For s = 0 To 2
                            WelbeRa.dispW_kaisuu(cj) = cc
                            WelbeRa.dispW_Grnd_GlsTop_h(cj) = WelbeRa.Grnd_GlsTop_h(i, k)

                            For m = 0 To 5
                                WelbeRa.dispW_G_name(cj, m) = WelbeRa.disp_G_name(i, l, m)
                                If WelbeRa.G_KindComb_Indx(i, l, m) <> -1 Then
                                    WelbeRa.disp_G_name2(i, l, m, 0) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(i, l, m), 0)
                                    WelbeRa.disp_G_name2(i, l, m, 1) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(i, l, m), 1)
                                    WelbeRa.dispW_G_name2(cj, m, 0) = WelbeRa.disp_G_name2(i, l, m, 0)
                                    WelbeRa.dispW_G_name2(cj, m, 1) = WelbeRa.disp_G_name2(i, l, m, 1)
                                Else
                                End If
                                ' A nominal thickness of 0 prints as an empty cell instead of "0".
                                If WelbeRa.disp_G_NomThick(i, l, m) <> 0 Then
                                    WelbeRa.dispW_G_NomThick(cj, m) = CStr(WelbeRa.disp_G_NomThick(i, l, m))
                                Else
                                    WelbeRa.dispW_G_NomThick(cj, m) = ""
                                End If
                            Next

                            For m = 0 To 4
                                WelbeRa.dispW_G_G_gap(cj, m) = WelbeRa.disp_G_G_gap(i, l, m)
                                ' Gap code 2 is the only case that shows the K_G_Air value; every
                                ' other gap gets an empty label.
                                If WelbeRa.G_G_gap(i, l, m) = 2 Then
                                    WelbeRa.dispW_G_G_gapL(cj, m) = CStr(WelbeRa.K_G_Air(i, l))
                                Else
                                    WelbeRa.dispW_G_G_gapL(cj, m) = ""
                                End If
                            Next

                            WelbeRa.dispW_K_G_size(cj, 0) = CStr(WelbeRa.K_G_Size(i, l, 0))
                            WelbeRa.dispW_K_G_size(cj, 1) = CStr(WelbeRa.K_G_Size(i, l, 1))
                            ' Divides by one million before formatting, so a stored 2,500,000
                            ' becomes 2.5 under Format3.
                            WelbeRa.dispW_K_G_size(cj, 2) = Format(WelbeRa.K_G_Size(i, l, 2) / 1000 / 1000, WelbeRa.Format3)
                            WelbeRa.dispW_EPG_type(cj) = WelbeRa.disp_EPG_type(i, l)
                            WelbeRa.dispW_K_G_Rib_T(cj) = WelbeRa.K_G_Rib_T(i, l)

                            WelbeRa.dispW_Sekkei_Fuuatsu(cj, s) = WelbeRa.Sekkei_Fuuatsu(i, k, s) 'Jcenter(i) 20160509 変更

                            WelbeRa.dispW_Strs_EPG_PFG(cj, s, 0, 0) = WelbeRa.Strs_EPG_PFG(i, k, l, s, 0, 0)
                            WelbeRa.dispW_Strs_EPG_PFG(cj, s, 1, 0) = WelbeRa.Strs_EPG_PFG(i, k, l, s, 1, 0)

                            WelbeRa.dispW_Strs_KY_EPG_PFG(cj, s, 0, 0) = WelbeRa.Strs_KY_EPG_PFG(i, k, l, 0, 0, 0)
                            WelbeRa.dispW_Strs_KY_EPG_PFG(cj, s, 1, 0) = WelbeRa.Strs_KY_EPG_PFG(i, k, l, 0, 1, 0)

                            ' When the glass count is 0, the second stress pair is forced to 0
                            ' whatever was copied above.
                            If WelbeRa.Num_glass(i, l) = 0 Then
                                WelbeRa.dispW_Strs_EPG_PFG(cj, s, 1, 0) = 0
                                WelbeRa.dispW_Strs_KY_EPG_PFG(cj, s, 1, 0) = 0
                            End If

                            WelbeRa.dispW_Disp_EPG_PFG(cj, s) = WelbeRa.Disp_EPG_PFG(i, k, l, s) 'Jcenter(i) 20160509 変更
                            WelbeRa.dispW_Disp_KY_EPG_PFG(cj, s) = WelbeRa.Disp_KY_EPG_PFG(i, k, l, s) 'Jcenter(i) 20160509 変更

                            'EPG,PFGの判定 20160601
                            WelbeRa.dispW_AvailJudgeEPG_PFG(cj, s) = WelbeRa.AvailJudgeEPG_PFG(i, k, l, s)

                        Next

                    End If
                Next

            Next

        Next

    End Sub

    '閉じるメニュー阿を押し入れた時
    Private Sub CloseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''Result_AvailJudge_ESG_SFGへ追加分（プレビューの改ページをした時） 20160510
    'プレビューの印刷メニューを押され時

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As Object, _
                                                 ByVal e As EventArgs) Handles PrintToolStripMenuItem.Click

        ' Finds the smallest page count np with cj <= c1 + c2*(np-1). For example, cj = 30 fails
        ' at i = 0 (limit 12) and i = 1 (limit 28), and passes at i = 2 (limit 44), giving np = 3;
        ' cj = 0 gives np = 1.
        For i As Integer = 0 To maxPage
            If cj <= c1 + c2 * i Then
                np = i + 1
                Exit For
            Else
                If i < maxPage Then

                Else
                    'ページ数が増えた場合にエラーが起きたので追加
                    System.Windows.Forms.MessageBox.Show("エラー：ページ数が最大数（" & maxPage & "ページ）を超えます。")
                    ' Leaves without printing and without setting PrintDate.
                    Exit Sub
                End If
            End If
        Next i
        ' The timestamp is taken once, before the dialog opens, so every page of the job gets the
        ' same time.
        WelbeRa.PrintDate = Date.Now
        Call PrintForm()

    End Sub

    ''Result_AvailJudge_ESG_SFGへ追加分（プレビューの改ページをした時）20160510
    '印刷処理開始
    Public Sub PrintForm()
        Dim pd As New PrintDocument()
        ' pd_PrintPage draws each page when pd.Print raises PrintPage.
        AddHandler pd.PrintPage, AddressOf Me.pd_PrintPage

        Dim dialog As New PrintDialog()
        dialog.Document = pd

        ' Cancelling the dialog leaves print_restart unchanged and prints nothing.
        If dialog.ShowDialog() = DialogResult.OK Then
            print_restart = True
            pd.Print()
        End If

    End Sub

End Class
