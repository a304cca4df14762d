' Gathers the wall opening judgement results into numbered display rows and prints them.
' wall_kekka_matome walks every floor, opening and wall-base slot, and copies each flagged slot's
' glass makeup, sizes and three-column load and judgement values into the dispW_ arrays at index
' cj. The print menu handler works out the page count from cj and the page capacities, stamps the
' print date, and PrintForm then runs a PrintDocument whose pages pd_PrintPage draws.
' wall_kekka_matome has to run before printing, so that cj holds the row count.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Partial Public Class Result_AvailJudge_BM_wall
    Inherits System.Windows.Forms.Form

#Region "変数宣言"
    ''' <summary>
    ''' Not reset by either method here, so rows are numbered on from the held value; from 0 the
    ''' first row gets index 1.
    ''' </summary>
    Dim cj As Integer                               '印字データカウント用
    '***印字設定関係***
    Dim maxPage As Integer = 1000               '印刷ページ数
    ''' <summary>
    ''' Rows that fit on the first page.
    ''' </summary>
    Dim c1 As Integer = 12
    ''' <summary>
    ''' Rows that fit on each page after the first.
    ''' </summary>
    Dim c2 As Integer = 16
    Dim np As Integer                               '印刷するページ
    ''' <summary>
    ''' Set True just before each print job starts.
    ''' </summary>
    Dim print_restart As Boolean    '印刷ジョブ開始
    Dim f As Integer
#End Region

#Region "採用結果集計"
    Private Sub wall_kekka_matome()
        Dim kai_max As Integer
        Dim jj As Integer                               '開口数                  '同じ壁下地の中での判定ループ上限
        Dim j As Integer                                '拾いろカウント用
        Dim k As Integer                                '開口カウント用
        Dim m As Integer                                '壁下地カウント用

        kai_max = 0

        For i = 0 To WelbeRa.max_kaisou
            jj = WelbeRa.kaisuu_count(i)
            For k = 0 To jj
                ' Running opening number across all floors: floors with kaisuu_count 1 and 0
                ' number their openings 1, 2 and then 3, as both loops include their upper bounds.
                kai_max = kai_max + 1
                m = 0
                Do
                    ' Only flagged wall-base slots (m from 0 to 4) produce a row.
                    If WelbeRa.Calc_Flag(i, m) = 1 Then
                        cj = cj + 1                                                                '印字データカウント
                        WelbeRa.disp_Num_glass(cj) = CInt(WelbeRa.Num_glass(i, m))                 '拾い符号

                        '基本仕様（コンクリートの圧力等）出力
                        For j = 0 To 2
                            ' The loop runs three times, rewriting the same per-row values, and
                            ' only the last three assignments use the j column.
                            WelbeRa.dispW_kaisuu(cj) = kai_max                                          '開口数
                            WelbeRa.dispW_Grnd_GlsTop_h(cj) = WelbeRa.Grnd_GlsTop_h(i, k)               'ｺﾝｸﾘｰﾄ打設高
                            '使用ガラス構成
                            For n = 0 To 5
                                WelbeRa.dispW_G_name(cj, n) = WelbeRa.disp_G_name(i, m, n)
                                ' An index of -1 means no glass kind, and the glass symbol and
                                ' kind are then left as they were.
                                If WelbeRa.G_KindComb_Indx(i, m, n) <> -1 Then
                                    WelbeRa.disp_G_name2(i, m, n, 0) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(i, m, n), 0)       'ガラス記号
                                    WelbeRa.disp_G_name2(i, m, n, 1) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(i, m, n), 1)       'ガラス種類
                                    WelbeRa.dispW_G_name2(cj, n, 0) = WelbeRa.disp_G_name2(i, m, n, 0)                              'ガラス記号
                                    WelbeRa.dispW_G_name2(cj, n, 1) = WelbeRa.disp_G_name2(i, m, n, 1)                              'ガラス種類
                                End If
                                ' A zero nominal thickness prints as a blank cell.
                                If WelbeRa.disp_G_NomThick(i, m, n) <> 0 Then WelbeRa.dispW_G_NomThick(cj, n) = CStr(WelbeRa.disp_G_NomThick(i, m, n)) Else WelbeRa.dispW_G_NomThick(cj, n) = ""
                            Next
                            '構成寸法（ガラス内空隙等）出力
                            For n = 0 To 4
                                WelbeRa.dispW_G_G_gap(cj, n) = WelbeRa.disp_G_G_gap(i, m, n)
                                ' Only gap type 2 shows the K_G_Air width; other types print
                                ' blank.
                                If WelbeRa.G_G_gap(i, m, n) = 2 Then
                                    WelbeRa.dispW_G_G_gapL(cj, n) = CStr(WelbeRa.K_G_Air(i, m))
                                Else
                                    WelbeRa.dispW_G_G_gapL(cj, n) = ""
                                End If
                            Next
                            WelbeRa.dispW_K_G_size(cj, 0) = CStr(WelbeRa.K_G_Size(i, m, 0))
                            WelbeRa.dispW_K_G_size(cj, 1) = CStr(WelbeRa.K_G_Size(i, m, 1))
                            ' Divided by 1,000,000 before formatting, so 2,500,000 becomes 2.5
                            ' shown with Format3.
                            WelbeRa.dispW_K_G_size(cj, 2) = Format(WelbeRa.K_G_Size(i, m, 2) / 1000 / 1000, WelbeRa.Format3)
                            '許容荷重計算条件出力（設計風圧力等）出力 
                            WelbeRa.dispW_Sekkei_Fuuatsu(cj, j) = WelbeRa.Sekkei_Fuuatsu(i, k, j)
                            WelbeRa.dispW_KyoyoKajyu_wall(cj, j) = WelbeRa.KyoyoKajyu_wall(i, k, m, j)
                            WelbeRa.dispW_AvailJudge_wall(cj, j) = WelbeRa.AvailJudge(i, k, m, j)
                        Next
                    End If
                    m = m + 1
                Loop Until m > 4
            Next
        Next
    End Sub
#End Region

#Region "印刷"
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        Dim i As Integer
        '*****印字ページ数チェック********
        For i = 0 To maxPage
            ' np is the fewest pages that hold cj rows: for cj = 30, i = 0 gives 12 and i = 1
            ' gives 28, both too small, and i = 2 gives 60, so np = 3.
            If cj <= c1 + c2 * i Then
                np = i + 1
                GoTo NEXT_STEP
            End If
            ' Reached only when even maxPage extra pages cannot hold cj rows.
            If i >= maxPage Then
                MessageBox.Show("エラー：ページ数が最大数（" & maxPage & "ページ）を超えます。")
                Exit Sub
            End If
        Next i
NEXT_STEP:

        '** 印刷日時格納
        WelbeRa.PrintDate = Date.Now

        '以下で印刷処理実行
        PrintForm()
    End Sub

    '印刷処理実行部
    Public Sub PrintForm()
        Dim pd As New PrintDocument
        ' Each page is drawn by pd_PrintPage as the document raises PrintPage.
        AddHandler pd.PrintPage, AddressOf pd_PrintPage
        '印刷ダイアログを設定
        Dim PrintDialog1 As New PrintDialog
        PrintDialog1.Document = pd

        'ダイアログを表示する
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            '印刷の実行
            print_restart = True
            pd.Print()
        End If
        ' The dialog and the document are disposed whether or not the user confirmed.
        PrintDialog1.Dispose()
        pd.Dispose()
    End Sub
#End Region

End Class
