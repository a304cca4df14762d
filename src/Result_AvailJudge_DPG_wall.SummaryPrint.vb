' Flattens the glass calculation results held on the WelbeRa form into row-numbered display arrays
' and prints them as a paged summary table. wall_kekka_matome walks every range, opening and
' flagged glass slot, writing one row per hit and counting rows in cj. It has to run before
' printing, because PrintToolStripMenuItem_Click turns cj into the page count np. PrintForm then
' shows a print dialog and drives pd_PrintPage, sharing cj, np, DPG_notes and print_restart with
' it.
Imports System.Drawing.Printing

Partial Public Class Result_AvailJudge_DPG_wall
    Inherits System.Windows.Forms.Form

    '印刷用変数
    Private cj As Integer                     '表タイトル付加後の行数
    ''' <summary>
    ''' Notes column, indexed by the same row number cj as the WelbeRa display arrays, so the first
    ''' row written is index 1.
    ''' </summary>
    Private DPG_notes(2500) As String         '許容応力度計算結果表：備考
    Private maxPage As Integer = 1000         '印刷最大ページ数
    ''' <summary>
    ''' Rows on page 1 versus later pages: 12 rows fit on one page, and 13 to 28 rows need two.
    ''' </summary>
    Private c1 As Integer = 12                '１ページ目の行数
    Private c2 As Integer = 16                '２ページ目以降の行数

    Private np As Integer                     '印刷ページ
    ''' <summary>
    ''' Set to True each time the dialog is confirmed, just before pd.Print starts the job.
    ''' </summary>
    Private print_restart As Boolean          '印刷ジョブ開始

    ''' <summary>
    ''' Adds rows after the current cj, so each row's index is its position in the printed table.
    ''' </summary>
    Private Sub wall_kekka_matome()
        Dim ct As Integer = 0

        '全ての開口範囲
        For m As Integer = 0 To My.Forms.WelbeRa.max_kaisou
            'その範囲内の開口数
            For n As Integer = 0 To My.Forms.WelbeRa.kaisuu_count(m)
                ' Numbers openings 1, 2, 3… across all ranges and is written as the row's opening
                ' number; it advances even when no slot of the opening is flagged.
                ct += 1
                ' Only slots whose Calc_Flag is 1 produce a row.
                For j As Integer = 0 To 4
                    If My.Forms.WelbeRa.Calc_Flag(m, j) = 1 Then
                        cj += 1
                        My.Forms.WelbeRa.disp_Num_glass(cj) = CInt(My.Forms.WelbeRa.Num_glass(m, j))
                        ' The h loop rewrites the same row three times; only the per-h columns
                        ' (wind pressure, stresses, deflection, judgement) differ, so each row
                        ' carries three cases.
                        For h As Integer = 0 To 2
                            My.Forms.WelbeRa.dispW_kaisuu(cj) = ct
                            My.Forms.WelbeRa.dispW_Grnd_GlsTop_h(cj) = My.Forms.WelbeRa.Grnd_GlsTop_h(m, n)

                            'ガラス種類
                            For g As Integer = 0 To 1
                                My.Forms.WelbeRa.dispW_G_name(cj, g) = My.Forms.WelbeRa.disp_G_name(m, j, g)
                                ' An index of -1 means no combination, and the row's dispW_G_name2
                                ' entries are left as they were.
                                If Not My.Forms.WelbeRa.G_KindComb_Indx(m, j, g) = -1 Then
                                    '組み合わせガラスの場合
                                    If g = 0 Then
                                        '外側のガラス
                                        My.Forms.WelbeRa.disp_G_name2(m, j, g, 0) = My.Forms.WelbeRa.G_name2(My.Forms.WelbeRa.G_KindComb_Indx(m, j, g) + My.Forms.WelbeRa.G_hinshu_Cnt - 1, 0)
                                        ' Outer and inner panes read adjacent G_name2 rows: with
                                        ' index 3 and G_hinshu_Cnt 10, outer reads row 12 and
                                        ' inner reads row 13.
                                        My.Forms.WelbeRa.disp_G_name2(m, j, g, 1) = My.Forms.WelbeRa.G_name2(My.Forms.WelbeRa.G_KindComb_Indx(m, j, g) + My.Forms.WelbeRa.G_hinshu_Cnt - 1, 1)
                                        My.Forms.WelbeRa.dispW_G_name2(cj, g, 0) = My.Forms.WelbeRa.disp_G_name2(m, j, g, 0)
                                        My.Forms.WelbeRa.dispW_G_name2(cj, g, 1) = My.Forms.WelbeRa.disp_G_name2(m, j, g, 1)
                                    Else
                                        '内側のガラス
                                        My.Forms.WelbeRa.disp_G_name2(m, j, g, 0) = My.Forms.WelbeRa.G_name2(My.Forms.WelbeRa.G_KindComb_Indx(m, j, g) + My.Forms.WelbeRa.G_hinshu_Cnt, 0)
                                        My.Forms.WelbeRa.disp_G_name2(m, j, g, 1) = My.Forms.WelbeRa.G_name2(My.Forms.WelbeRa.G_KindComb_Indx(m, j, g) + My.Forms.WelbeRa.G_hinshu_Cnt, 1)
                                        My.Forms.WelbeRa.dispW_G_name2(cj, g, 0) = My.Forms.WelbeRa.disp_G_name2(m, j, g, 0)
                                        My.Forms.WelbeRa.dispW_G_name2(cj, g, 1) = My.Forms.WelbeRa.disp_G_name2(m, j, g, 1)
                                    End If
                                End If
                                ' A zero thickness prints as a blank rather than "0".
                                If Not My.Forms.WelbeRa.disp_G_NomThick(m, j, g) = 0 Then
                                    My.Forms.WelbeRa.dispW_G_NomThick(cj, g) = CStr(My.Forms.WelbeRa.disp_G_NomThick(m, j, g))
                                Else
                                    My.Forms.WelbeRa.dispW_G_NomThick(cj, g) = ""
                                End If
                            Next

                            'G_G_gap
                            For k As Integer = 0 To 0
                                My.Forms.WelbeRa.dispW_G_G_gap(cj, k) = My.Forms.WelbeRa.disp_G_G_gap(m, j, k)

                                ' Only gap type 2 shows the K_G_Air value as the gap figure; every
                                ' other type leaves it blank.
                                If My.Forms.WelbeRa.G_G_gap(m, j, k) = 2 Then
                                    My.Forms.WelbeRa.dispW_G_G_gapL(cj, k) = CStr(My.Forms.WelbeRa.K_G_Air(m, j))
                                Else
                                    My.Forms.WelbeRa.dispW_G_G_gapL(cj, k) = ""
                                End If
                            Next

                            ' "L" gets "*1" padded with two spaces, so both marked cases are four
                            ' characters wide.
                            If My.Forms.WelbeRa.disp_G_G_gap(m, j, 0) = "A" Then
                                DPG_notes(cj) = "*1*2"
                            ElseIf My.Forms.WelbeRa.disp_G_G_gap(m, j, 0) = "L" Then
                                DPG_notes(cj) = "*1  "
                            Else
                                DPG_notes(cj) = ""
                            End If

                            My.Forms.WelbeRa.dispW_K_G_size(cj, 0) = CStr(My.Forms.WelbeRa.K_G_Size(m, j, 0))
                            My.Forms.WelbeRa.dispW_K_G_size(cj, 1) = CStr(My.Forms.WelbeRa.K_G_Size(m, j, 1))
                            ' Divides by 1,000,000, so 1,500,000 becomes 1.5 before formatting
                            ' with Format3.
                            My.Forms.WelbeRa.dispW_K_G_size(cj, 2) = Format(My.Forms.WelbeRa.K_G_Size(m, j, 2) / 1000 / 1000, My.Forms.WelbeRa.Format3)
                            ' K_G_Siji is used as an index into Plan_Siji_Name to get the support
                            ' name.
                            My.Forms.WelbeRa.dispW_K_G_Siji(cj) = My.Forms.WelbeRa.Plan_Siji_Name(My.Forms.WelbeRa.K_G_Siji(m, j))

                            '2014.4.8 追加　予定開口部検索でフィルターした結果　表示データー　読込み 
                            My.Forms.WelbeRa.dispW_Sekkei_Fuuatsu(cj, h) = My.Forms.WelbeRa.Sekkei_Fuuatsu(m, n, h)
                            My.Forms.WelbeRa.dispW_Strs_DPG(cj, h, 0, 0) = My.Forms.WelbeRa.Strs_DPG(m, n, j, h, 0, 0)
                            My.Forms.WelbeRa.dispW_Strs_DPG(cj, h, 1, 0) = My.Forms.WelbeRa.Strs_DPG(m, n, j, h, 1, 0)
                            My.Forms.WelbeRa.dispW_Strs_KY_DPG(cj, h, 0, 0) = My.Forms.WelbeRa.Strs_KY_DPG(m, n, j, h, 0, 0)
                            My.Forms.WelbeRa.dispW_Strs_KY_DPG(cj, h, 1, 0) = My.Forms.WelbeRa.Strs_KY_DPG(m, n, j, h, 1, 0)
                            My.Forms.WelbeRa.dispW_Disp_DPG(cj, h) = My.Forms.WelbeRa.Disp_DPG(m, n, j, h)
                            My.Forms.WelbeRa.dispW_Disp_KY_DPG(cj, h) = My.Forms.WelbeRa.Disp_KY_DPG(m, n, j, h)
                            My.Forms.WelbeRa.dispW_AvailJudgeDPG(cj, h, 0) = My.Forms.WelbeRa.AvailJudgeDPG(m, n, j, h, 0)
                        Next
                    End If
                Next
            Next
        Next

    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        Dim i As Integer
        ' Finds the smallest page count that holds cj rows. For cj = 30: i = 0 allows 12, i = 1
        ' allows 28, i = 2 allows 44, so np = 3. If even maxPage extra pages are too few, a
        ' message is shown and nothing prints.
        For i = 0 To maxPage
            If cj <= c1 + c2 * i Then
                np = i + 1
                Exit For
            Else
                If i >= maxPage Then
                    System.Windows.Forms.MessageBox.Show("エラー：ページ数が最大数（" & maxPage & "ページ）を超えます。")
                    Exit Sub
                End If
            End If
        Next

        ' The time is stored before the dialog opens, so it is the moment Print was clicked.
        My.Forms.WelbeRa.PrintDate = System.DateTime.Now
        PrintForm()
    End Sub


    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Public Sub PrintForm()
        ' A new document is made on each call, so the PrintPage handler is attached once per job
        ' and disposed with it.
        Using pd As New PrintDocument()
            '印刷イベントPrintPageの追加
            AddHandler pd.PrintPage, New PrintPageEventHandler(AddressOf pd_PrintPage)

            Using dgr As New PrintDialog()
                dgr.Document = pd

                ' On cancel nothing prints and print_restart is left unchanged.
                If dgr.ShowDialog() = DialogResult.OK Then
                    print_restart = True
                    pd.Print()
                End If
            End Using
        End Using
    End Sub


End Class
