' Saves the WelbeRa form's calculation inputs to a user-chosen CSV file and loads them back, each
' through a file dialog. OutputData writes the tag "dg" and then 2,578 values as one line with no
' line break. Each value is followed by a comma. InputData reads only the first line, splits it on
' commas and hands the pieces back in order, using a running index. The record holds 45 scalar
' settings, then 25 glass cells of 80 fields each, then 30 floor fields, then 500 ground heights,
' then 3 closing fields. The two methods share no state except the form's members.
Option Explicit On

Imports System.Text
Imports System.Drawing.Printing
Imports System.IO
Imports System.Runtime.InteropServices

''' <summary>
''' Saves every calculation input held on the WelbeRa form to one comma-separated line and reads
''' such a line back. The writer and the reader walk the same fields in the same order, so a field
''' added, removed or moved in one method must change in the other at the same place.
''' </summary>
Module Save_Load_Data

    ''' <summary>
    ''' Asks for a target path and writes the current form values in the exact order InputData reads
    ''' them. Cancelling returns before any file is touched. The reader splits on every comma and
    ''' reads only the first line, so no written value may contain a comma or a line break. One
    ''' stray comma would shift every later field by one place.
    ''' </summary>
    Public Sub OutputData()

        Dim saveFileDialog1 As New SaveFileDialog()

        'ダイアログタイトル（オプション）
        saveFileDialog1.Title = "計算結果ファイルを保存"

        '初期表示するディレクトリ（オプション）
        saveFileDialog1.InitialDirectory = "C:\"

        '入力用テキストボックス内の初期表示（オプション）
        saveFileDialog1.FileName = "新しいファイル.csv"

        '選択可能なファイルの種類（オプション）
        saveFileDialog1.Filter =
            "すべてのファイル|*.*|csvファイル|*.csv"

        'csvファイルを選択した状態で表示
        saveFileDialog1.FilterIndex = 2

        'ダイアログボックスを閉じる前に現在のディレクトリを復元するようにする
        saveFileDialog1.RestoreDirectory = True

        'ヘルプボタンを表示する
        saveFileDialog1.ShowHelp = True

        'ファイルが存在しない場合に作成確認メッセージを表示しない
        saveFileDialog1.CreatePrompt = False

        '上書き注意メッセージの有効化（オプション）
        saveFileDialog1.OverwritePrompt = True

        '存在しないパス名が入力されたときのメッセージ
        saveFileDialog1.CheckPathExists = True

        'OKボタンをクリックすると拡張子を自動設定（オプション）
        saveFileDialog1.AddExtension = True

        'ダイアログを表示する
        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
        Else
            'キャンセルされた時
            saveFileDialog1.Dispose()
            Exit Sub
        End If

        saveFileDialog1.Dispose()

        ' The existing file is deleted before the writer opens because the writer opens in append
        ' mode, with True as its second argument. Without the delete, saving over an old file
        ' would put the new record after the old one on the same line, and InputData would load
        ' the old values. File.Delete does nothing when the file does not exist.
        Dim FileName As String = saveFileDialog1.FileName
        '同じファイルが存在する場合は、削除する。
        System.IO.File.Delete(saveFileDialog1.FileName)

        ' Encoding.Default matches the encoding InputData reads with, so text round-trips on a
        ' machine with the same default code page.
        Dim w As System.IO.StreamWriter = New System.IO.StreamWriter(FileName, True, System.Text.Encoding.Default)

        ' デフォルトのエンコーディングで書き込む
        Dim i As Integer
        ' j and k walk the 5 × 5 glass grid and i walks the six-entry inner arrays. In the
        ' ground-height loop near the end, k runs from 0 to 99 instead.
        Dim j As Integer
        Dim k As Integer

        ' The tag is element 0 of the split line. InputData rejects any line whose first field is
        ' not exactly this text.
        w.Write("dg")
        w.Write(",")
        ' The 45 scalar settings fill indices 1 to 45 in this order. OptSelected_No is at index 1
        ' and Cal_No is at index 45.
        w.Write(My.Forms.WelbeRa.OptSelected_No)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Ken_No)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Shi_No)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Sai_No_d)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Tmono_No)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Sodo_No)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Sai_No)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.V0)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Hi)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Haba)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Haba2)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.sai_dir)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Wind_load_set_Flag)
        w.Write(",")
        ' Only the first index of Sekkei_Fuuatsu varies here. Elements (0,0,0) to (4,0,0) go to
        ' indices 14 to 18, and no other element of the array is saved.
        w.Write(My.Forms.WelbeRa.Sekkei_Fuuatsu(0, 0, 0))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Sekkei_Fuuatsu(1, 0, 0))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Sekkei_Fuuatsu(2, 0, 0))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Sekkei_Fuuatsu(3, 0, 0))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Sekkei_Fuuatsu(4, 0, 0))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.V0_set_Flag)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.RepPer_Flag) '面外変形
        w.Write(",")
        w.Write(My.Forms.WelbeRa.SetsndCalc)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.SeKiSetu_In)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.S_Shi_No)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Ken_No_s)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.disp_s_city_No)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Ls)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Ls_d)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Rs)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.S_Sai_No)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.D_SekiSetu)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.S_Dome)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.S_Oroshi)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.s_alfa)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Ps_Flag)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Dins2_Flag)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Yane_No)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Y_const)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Y_Kei)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Y_L)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Rd)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Rh)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Rf)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Yane_Flag)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Siji_No)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Cal_No)
        w.Write(",")

        ' Each (j, k) cell writes 80 fields, so the 25 cells fill indices 46 to 2045. Cell (j, k)
        ' starts at 46 + 80 × (5j + k); for example, cell (1, 2) starts at 46 + 80 × 7 = 606.
        For j = 0 To 4
            For k = 0 To 4
                ' Inside a cell, glass_chk is at offset 0 and Calc_Flag is at offset 1.
                w.Write(My.Forms.WelbeRa.glass_chk(j, k))
                w.Write(",")
                w.Write(My.Forms.WelbeRa.Calc_Flag(j, k))
                w.Write(",")
                ' The six entries interleave two arrays. G_KindComb_Indx goes to offset 2 + 2i and
                ' disp_G_NomThick to offset 3 + 2i, filling offsets 2 to 13.
                For i = 0 To 5
                    w.Write(My.Forms.WelbeRa.G_KindComb_Indx(j, k, i))
                    w.Write(",")
                    w.Write(My.Forms.WelbeRa.disp_G_NomThick(j, k, i))
                    w.Write(",")
                Next
                'ガラス寸法復活のため内外独立してデータとして
                'outすることにする
                w.Write(My.Forms.WelbeRa.K_G_Size(j, k, 1))  '長辺複活のため辺別に
                ' The sizes go out in index order 1, 0, 2 at offsets 14 to 16, and K_G_Size_d does
                ' the same at offsets 17 to 19. InputData assigns them back in the same 1, 0, 2
                ' order, so the two orders must stay identical.
                w.Write(",")
                w.Write(My.Forms.WelbeRa.K_G_Size(j, k, 0))
                w.Write(",")
                w.Write(My.Forms.WelbeRa.K_G_Size(j, k, 2))
                w.Write(",")
                w.Write(My.Forms.WelbeRa.K_G_Size_d(j, k, 1))    '長辺複活のため辺別に
                w.Write(",")
                w.Write(My.Forms.WelbeRa.K_G_Size_d(j, k, 0))
                w.Write(",")
                w.Write(My.Forms.WelbeRa.K_G_Size_d(j, k, 2))
                w.Write(",")
                ' Num_glass is at offset 20. The four support values are at offsets 21 to 24,
                ' K_G_Rib_T at 25 and disp_STFN_Type at 26.
                w.Write(My.Forms.WelbeRa.Num_glass(j, k))
                w.Write(",")
                w.Write(My.Forms.WelbeRa.K_G_Siji(j, k)) '複活のため
                w.Write(",")
                w.Write(My.Forms.WelbeRa.K_G_Siji_DPG(j, k)) '複活のため
                w.Write(",")
                w.Write(My.Forms.WelbeRa.K_G_Siji_EPG(j, k)) '複活のため
                w.Write(",")
                w.Write(My.Forms.WelbeRa.K_G_Siji_Rib(j, k)) '複活のため
                w.Write(",")
                w.Write(My.Forms.WelbeRa.K_G_Rib_T(j, k))
                w.Write(",")
                w.Write(My.Forms.WelbeRa.disp_STFN_Type(j, k))
                w.Write(",")
                ' Five arrays are grouped by entry rather than by array. Entry i takes offsets 27
                ' + 5i to 31 + 5i, so for i = 5 the last one, K_G_Cal_T, lands at offset 56.
                For i = 0 To 5
                    w.Write(My.Forms.WelbeRa.K_G_No(j, k, i))    '複活のため
                    w.Write(",")
                    w.Write(My.Forms.WelbeRa.K_G_No_d(j, k, i))  '複活のため
                    w.Write(",")
                    w.Write(My.Forms.WelbeRa.K_G_Thick_No(j, k, i))
                    w.Write(",")
                    w.Write(My.Forms.WelbeRa.K_G_Thick(j, k, i)) '板厚復活
                    w.Write(",")
                    w.Write(My.Forms.WelbeRa.K_G_Cal_T(j, k, i)) '板厚復活
                    w.Write(",")
                Next
                'ガラス間寸法の複活
                w.Write(My.Forms.WelbeRa.G_G_gap(j, k, 0))
                ' The five G_G_gap values take offsets 57 to 61, and the five disp_G_G_gap values
                ' after them take offsets 62 to 66.
                w.Write(",")
                w.Write(My.Forms.WelbeRa.G_G_gap(j, k, 1))
                w.Write(",")
                w.Write(My.Forms.WelbeRa.G_G_gap(j, k, 2))
                w.Write(",")
                w.Write(My.Forms.WelbeRa.G_G_gap(j, k, 3))
                w.Write(",")
                w.Write(My.Forms.WelbeRa.G_G_gap(j, k, 4))
                w.Write(",")
                w.Write(My.Forms.WelbeRa.disp_G_G_gap(j, k, 0))
                w.Write(",")
                w.Write(My.Forms.WelbeRa.disp_G_G_gap(j, k, 1))
                w.Write(",")
                w.Write(My.Forms.WelbeRa.disp_G_G_gap(j, k, 2))
                w.Write(",")
                w.Write(My.Forms.WelbeRa.disp_G_G_gap(j, k, 3))
                w.Write(",")
                w.Write(My.Forms.WelbeRa.disp_G_G_gap(j, k, 4))
                w.Write(",")
                'Output複活
                w.Write(My.Forms.WelbeRa.K_G_Air(j, k))  'T
                ' K_G_Air is at offset 67. The two K_G_Air_m values are at 68 and 69, and the five
                ' Tempo_K_G_Air_m values are at 70 to 74.
                w.Write(",")
                w.Write(My.Forms.WelbeRa.K_G_Air_m(j, k, 0)) 'daramuT複活
                w.Write(",")
                w.Write(My.Forms.WelbeRa.K_G_Air_m(j, k, 1)) 'daramuT複活
                w.Write(",")
                w.Write(My.Forms.WelbeRa.Tempo_K_G_Air_m(j, k, 0)) 'daramuT複活
                w.Write(",")
                w.Write(My.Forms.WelbeRa.Tempo_K_G_Air_m(j, k, 1)) 'daramuT複活
                w.Write(",")
                w.Write(My.Forms.WelbeRa.Tempo_K_G_Air_m(j, k, 2)) 'daramuT複活
                w.Write(",")
                w.Write(My.Forms.WelbeRa.Tempo_K_G_Air_m(j, k, 3)) 'daramuT複活
                w.Write(",")
                w.Write(My.Forms.WelbeRa.Tempo_K_G_Air_m(j, k, 4)) 'daramuT複活
                w.Write(",")
                ' K_G_kousei is at offset 75 and K_G_kousei_m at 76. SpaciaFlag and
                ' Spacia_ami_Flag follow at 77 and 78.
                w.Write(My.Forms.WelbeRa.K_G_kousei(j, k))   '構成複活
                w.Write(",")
                w.Write(My.Forms.WelbeRa.K_G_kousei_m(j, k))
                w.Write(",")
                w.Write(My.Forms.WelbeRa.SpaciaFlag(j, k)) 'データ複活
                w.Write(",")    'スペーシア　アミ方向フラグ
                w.Write(My.Forms.WelbeRa.Spacia_ami_Flag(j, k))
                w.Write(",")
                ' TIG_Flag at offset 79 closes the cell, which makes 80 fields per cell.
                w.Write(My.Forms.WelbeRa.TIG_Flag(j, k))
                w.Write(",")
            Next k
        Next j
        ' After the grid come five single flags at indices 2046 to 2050, ending with
        ' GTopHCheckBoxFlag.
        w.Write(My.Forms.WelbeRa.TIG_Flag2)
        w.Write(",") 'TIG加工
        w.Write(My.Forms.WelbeRa.S_of_TIG)
        w.Write(",") 'TIG時の隙間
        w.Write(My.Forms.WelbeRa.TIG_iin)
        w.Write(",") 'TIGの位置
        w.Write(My.Forms.WelbeRa.gls_height_Flag)
        w.Write(",")
        w.Write(My.Forms.WelbeRa.GTopHCheckBoxFlag)
        w.Write(",") '構造設計_面内基礎囲い
        ' K_Hanni is written row by row at indices 2051 to 2060, with (r, c) at 2051 + 2r + c. For
        ' example, K_Hanni(3, 1) is at 2058.
        w.Write(My.Forms.WelbeRa.K_Hanni(0, 0))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.K_Hanni(0, 1))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.K_Hanni(1, 0))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.K_Hanni(1, 1))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.K_Hanni(2, 0))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.K_Hanni(2, 1))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.K_Hanni(3, 0))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.K_Hanni(3, 1))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.K_Hanni(4, 0))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.K_Hanni(4, 1))
        w.Write(",")
        ' kaisuu_count fills indices 2061 to 2065, Kaidaka fills 2066 to 2070 and Flr_GlsTop_h
        ' fills 2071 to 2075, one entry per floor index 0 to 4.
        w.Write(My.Forms.WelbeRa.kaisuu_count(0))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.kaisuu_count(1))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.kaisuu_count(2))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.kaisuu_count(3))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.kaisuu_count(4))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Kaidaka(0))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Kaidaka(1))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Kaidaka(2))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Kaidaka(3))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Kaidaka(4))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Flr_GlsTop_h(0))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Flr_GlsTop_h(1))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Flr_GlsTop_h(2))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Flr_GlsTop_h(3))
        w.Write(",")
        w.Write(My.Forms.WelbeRa.Flr_GlsTop_h(4))
        w.Write(",")
        ' The 500 ground heights go row by row from index 2076, with (j, k) at 2076 + 100j + k.
        ' For example, (2, 5) is at 2281, and the last one, (4, 99), is at 2575.
        For j = 0 To 4
            For k = 0 To 99
                w.Write(My.Forms.WelbeRa.Grnd_GlsTop_h(j, k))
                w.Write(",")
            Next
        Next
        ' The three closing values take indices 2576 to 2578. Because top_flr is also followed by
        ' a comma, splitting the saved line gives 2,580 elements, and the last one is empty.
        w.Write(My.Forms.WelbeRa.glass_H_Flag)
        w.Write(",") 'ガラスの枚数を求めるための高さチェックフラグ
        w.Write(My.Forms.WelbeRa.max_kaisou)    '階層
        w.Write(",")
        w.Write(My.Forms.WelbeRa.top_flr)
        w.Write(",")

        ' Closing flushes the writer. Nothing ever writes a line break, so the file holds the
        ' whole record on one line.
        w.Close()

    End Sub

    ''' <summary>
    ''' Loads a record written by OutputData. It sets LoadData_NG_Flag to 1 when the dialog is
    ''' cancelled, the tag is wrong or the record is short. It sets the flag to 0 once a file is opened, before any field
    ''' is read.
    ''' </summary>
    Public Sub InputData()

        ' j and k walk the same 5 × 5 grid as the writer. In the ground-height loop, k again runs
        ' from 0 to 99.
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        ' CheckFileExists makes the dialog refuse a path that does not exist, so OpenFile below
        ' only sees an existing file.
        Dim openFileDialog1 As New OpenFileDialog()

        '初期表示するディレクトリ（オプション）
        openFileDialog1.InitialDirectory = "C:\"

        '選択可能なファイルの種類（オプション）
        openFileDialog1.Filter = _
            "すべてのファイル|*.*|csvファイル|*.csv"

        '選択可能なファイルの種類設定（オプション）
        'デフォルトで選択されているのは2番目
        openFileDialog1.FilterIndex = 2

        'タイトルの指定
        openFileDialog1.Title = "開くファイルを選択してください"

        'ダイアログを閉じる前にカレントディレクトリ復元（オプション）
        openFileDialog1.RestoreDirectory = True

        '存在しないファイル名が指定された時に警告を表示（デフォルト値）
        openFileDialog1.CheckFileExists = True

        '存在しないパス名が指定された時に警告を表示（デフォルト値）
        openFileDialog1.CheckPathExists = True

        'ダイアログを表示する
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            ' This only echoes the chosen path to the console and has no effect on loading.
            Console.WriteLine(openFileDialog1.FileName)
        Else
            'キャンセルされた時
            My.Forms.WelbeRa.LoadData_NG_Flag = 1
            Exit Sub
        End If
        Dim myStream As System.IO.Stream
        Dim str() As String
        Dim Data As String
        Dim Count As Integer
        ' w is an Integer here. It serves as the loop index for the five per-entry arrays inside
        ' each cell, where the writer uses i, and it walks the same 0 to 5 order.
        Dim w As Integer

        ' OpenFileDialog.OpenFile opens the chosen file read-only. The reader wraps this stream,
        ' and both are closed on every exit path below.
        myStream = openFileDialog1.OpenFile()

        ' The flag is cleared before any field is read. A record with fewer fields than the
        ' reader takes (top_flr is at index 2,578) is rejected with the tag check, before any
        ' member is assigned.
        My.Forms.WelbeRa.LoadData_NG_Flag = 0
        ' If OpenFile gives Nothing, the block is skipped: no field is assigned and the flag stays
        ' at 0.
        If myStream IsNot Nothing Then

            ' The encoding matches the writer's Encoding.Default, so the text decodes the same way
            ' on a machine with the same default code page.
            Dim r As New System.IO.StreamReader(myStream, System.Text.Encoding.Default)

            ' Only the first line is read. For an empty file, ReadLine gives Nothing, and Visual
            ' Basic's Split returns one empty element, which then fails the tag check below.
            str = Split(r.ReadLine, ",")
            Count = 0
            Data = str(Count)

            Count = Count + 1
            ' OutputData's line splits into 2,580 elements, while this check needs only 2,579 so
            ' that index 2,578 exists. Any elements beyond top_flr, such as a second record
            ' appended on the same line, are ignored.
            If Data <> "dg" OrElse str.Length < 2579 Then
                MessageBox.Show("welbeRa データではありません。")
                My.Forms.WelbeRa.LoadData_NG_Flag = 1
                r.Close()
                myStream.Close()
                Exit Sub
            End If

            ' Each assignment hands a String to a form member and relies on Visual Basic's
            ' implicit conversion to that member's type. A field that does not convert throws at
            ' that point. Members assigned before it have already been overwritten, and the flag
            ' is still 0. Count is advanced after every read, so it always points at the next
            ' unread element.
            My.Forms.WelbeRa.OptSelected_No = str(Count)    'オプション選択ナンバー
            Count = Count + 1
            My.Forms.WelbeRa.Ken_No = str(Count)             '県ナンバー
            Count = Count + 1
            My.Forms.WelbeRa.Shi_No = str(Count)             '市ナンバー
            Count = Count + 1

            My.Forms.WelbeRa.Sai_No_d = str(Count)           '地上階用の最大積雪荷重請書き込まれているかのフラグ
            Count = Count + 1
            My.Forms.WelbeRa.Tmono_No = str(Count)           '建物No
            Count = Count + 1
            My.Forms.WelbeRa.Sodo_No = str(Count)            '層度　フカシロ、深、浅
            Count = Count + 1
            My.Forms.WelbeRa.Sai_No = str(Count)             '積雪荷重等の呼び出し番号
            Count = Count + 1
            My.Forms.WelbeRa.V0 = str(Count)              '設計用風速
            Count = Count + 1
            My.Forms.WelbeRa.Hi = str(Count)              '高さ
            Count = Count + 1
            My.Forms.WelbeRa.Haba = str(Count)            '幅
            Count = Count + 1
            My.Forms.WelbeRa.Haba2 = str(Count)            '幅2
            Count = Count + 1
            My.Forms.WelbeRa.sai_dir = str(Count)           '最大応答変位
            Count = Count + 1
            My.Forms.WelbeRa.Wind_load_set_Flag = str(Count)      '風荷重を複活時通過したかどうか
            Count = Count + 1
            ' Indices 14 to 18 go back to Sekkei_Fuuatsu(0..4, 0, 0). These are the only elements
            ' of that array the record carries.
            My.Forms.WelbeRa.Sekkei_Fuuatsu(0, 0, 0) = str(Count)          '複活時の風圧力データ (X方向) S1
            Count = Count + 1
            My.Forms.WelbeRa.Sekkei_Fuuatsu(1, 0, 0) = str(Count)          '複活時の風圧力データ (X方向) S2
            Count = Count + 1
            My.Forms.WelbeRa.Sekkei_Fuuatsu(2, 0, 0) = str(Count)          '複活時の風圧力データ (Y方向) S1
            Count = Count + 1
            My.Forms.WelbeRa.Sekkei_Fuuatsu(3, 0, 0) = str(Count)          '複活時の風圧力データ (Y方向) S2
            Count = Count + 1
            My.Forms.WelbeRa.Sekkei_Fuuatsu(4, 0, 0) = str(Count)          '複活時の風圧力データ (屋根 ) S2
            Count = Count + 1

            My.Forms.WelbeRa.V0_set_Flag = str(Count)     '複活の速度readdata通過をチェック
            Count = Count + 1

            My.Forms.WelbeRa.RepPer_Flag = str(Count)
            Count = Count + 1

            'セイフデータは別途
            My.Forms.WelbeRa.SetsndCalc = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.SeKiSetu_In = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.S_Shi_No = str(Count)          '市１から
            Count = Count + 1
            My.Forms.WelbeRa.Ken_No_s = str(Count)          '県１から
            Count = Count + 1
            My.Forms.WelbeRa.disp_s_city_No = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.Ls = str(Count)       '短辺
            Count = Count + 1
            My.Forms.WelbeRa.Ls_d = str(Count)     '長辺
            Count = Count + 1
            My.Forms.WelbeRa.Rs = str(Count)       '割合
            Count = Count + 1
            My.Forms.WelbeRa.S_Sai_No = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.D_SekiSetu = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.S_Dome = str(Count)         '止め方法
            Count = Count + 1
            My.Forms.WelbeRa.S_Oroshi = str(Count)          '下ろし材
            Count = Count + 1
            My.Forms.WelbeRa.s_alfa = str(Count)    'セイフの重量
            Count = Count + 1
            My.Forms.WelbeRa.Ps_Flag = str(Count)   'セイフ計算をする場合の画面設定 オプション設定のスペーシア
            Count = Count + 1
            My.Forms.WelbeRa.Dins2_Flag = str(Count)       'かつサブであることを表すフラグ
            Count = Count + 1
            My.Forms.WelbeRa.Yane_No = str(Count)   'やね番号オプション設定の連窓金物
            Count = Count + 1
            '屋根の複数データ
            My.Forms.WelbeRa.Y_const = str(Count)  '屋根　積雪係数
            Count = Count + 1
            My.Forms.WelbeRa.Y_Kei = str(Count)   'やね高さ
            Count = Count + 1
            My.Forms.WelbeRa.Y_L = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.Rd = str(Count)      'やね傾斜度
            Count = Count + 1
            My.Forms.WelbeRa.Rh = str(Count)      'やね傾斜高さ
            Count = Count + 1
            My.Forms.WelbeRa.Rf = str(Count)     'やね割合
            Count = Count + 1

            My.Forms.WelbeRa.Yane_Flag = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.Siji_No = str(Count)
            Count = Count + 1

            ' Cal_No takes index 45, the last scalar. Count leaves this line at 46, where the
            ' first glass cell begins.
            My.Forms.WelbeRa.Cal_No = str(Count)  '計算するためのフラグ
            Count = Count + 1

            ' The grid mirrors the writer cell for cell. Count enters at 46, advances by 80 per
            ' cell, and leaves at 46 + 25 × 80 = 2046.
            For j = 0 To 4
                For k = 0 To 4
                    'ガラスの枚数判断フラグ
                    My.Forms.WelbeRa.glass_chk(j, k) = str(Count)
                    Count = Count + 1
                    My.Forms.WelbeRa.Calc_Flag(j, k) = str(Count) 'HugensyouType
                    Count = Count + 1
                    ' The six entries are read back interleaved at offsets 2 + 2i and 3 + 2i,
                    ' matching the writer.
                    For i = 0 To 5
                        My.Forms.WelbeRa.G_KindComb_Indx(j, k, i) = str(Count)
                        Count = Count + 1
                        My.Forms.WelbeRa.disp_G_NomThick(j, k, i) = str(Count)
                        Count = Count + 1
                    Next i
                    ' Sizes are assigned in index order 1, 0, 2, the same order OutputData wrote
                    ' them, at offsets 14 to 19 together with K_G_Size_d.
                    My.Forms.WelbeRa.K_G_Size(j, k, 1) = str(Count) '長辺複活のため辺直接に
                    Count = Count + 1
                    My.Forms.WelbeRa.K_G_Size(j, k, 0) = str(Count)
                    Count = Count + 1
                    My.Forms.WelbeRa.K_G_Size(j, k, 2) = str(Count)
                    Count = Count + 1
                    My.Forms.WelbeRa.K_G_Size_d(j, k, 1) = str(Count) '長辺複活のため辺直接に
                    Count = Count + 1
                    My.Forms.WelbeRa.K_G_Size_d(j, k, 0) = str(Count)
                    Count = Count + 1
                    My.Forms.WelbeRa.K_G_Size_d(j, k, 2) = str(Count)
                    Count = Count + 1
                    My.Forms.WelbeRa.Num_glass(j, k) = str(Count)  '複活のため
                    Count = Count + 1
                    My.Forms.WelbeRa.K_G_Siji(j, k) = str(Count)  '複活のため
                    Count = Count + 1
                    My.Forms.WelbeRa.K_G_Siji_DPG(j, k) = str(Count)  '複活のため
                    Count = Count + 1
                    My.Forms.WelbeRa.K_G_Siji_EPG(j, k) = str(Count) '複活のため
                    Count = Count + 1
                    My.Forms.WelbeRa.K_G_Siji_Rib(j, k) = str(Count) '複活のため
                    Count = Count + 1
                    My.Forms.WelbeRa.K_G_Rib_T(j, k) = str(Count) 'リブ複活
                    Count = Count + 1
                    'keyword（for 2・2)はデータにしないと
                    My.Forms.WelbeRa.disp_STFN_Type(j, k) = str(Count)
                    Count = Count + 1
                    ' Entry w takes offsets 27 + 5w to 31 + 5w, in the same array order as the
                    ' writer.
                    For w = 0 To 5
                        My.Forms.WelbeRa.K_G_No(j, k, w) = str(Count) '複活のため
                        Count = Count + 1
                        My.Forms.WelbeRa.K_G_No_d(j, k, w) = str(Count) '複活のため
                        Count = Count + 1
                        My.Forms.WelbeRa.K_G_Thick_No(j, k, w) = str(Count)
                        Count = Count + 1
                        My.Forms.WelbeRa.K_G_Thick(j, k, w) = str(Count)  '板厚復活
                        Count = Count + 1
                        My.Forms.WelbeRa.K_G_Cal_T(j, k, w) = str(Count)  '計算はそのままで
                        Count = Count + 1
                    Next w
                 'ガラス間寸法の複活
                    My.Forms.WelbeRa.G_G_gap(j, k, 0) = str(Count)
                    ' The gap values take offsets 57 to 61, and disp_G_G_gap follows at 62 to 66.
                    Count = Count + 1
                    My.Forms.WelbeRa.G_G_gap(j, k, 1) = str(Count)
                    Count = Count + 1
                    My.Forms.WelbeRa.G_G_gap(j, k, 2) = str(Count)
                    Count = Count + 1
                    My.Forms.WelbeRa.G_G_gap(j, k, 3) = str(Count)
                    Count = Count + 1
                    My.Forms.WelbeRa.G_G_gap(j, k, 4) = str(Count)
                    Count = Count + 1

                    My.Forms.WelbeRa.disp_G_G_gap(j, k, 0) = str(Count)
                    Count = Count + 1
                    My.Forms.WelbeRa.disp_G_G_gap(j, k, 1) = str(Count)
                    Count = Count + 1
                    My.Forms.WelbeRa.disp_G_G_gap(j, k, 2) = str(Count)
                    Count = Count + 1
                    My.Forms.WelbeRa.disp_G_G_gap(j, k, 3) = str(Count)
                    Count = Count + 1
                    My.Forms.WelbeRa.disp_G_G_gap(j, k, 4) = str(Count)
                    Count = Count + 1
                    ' Offsets 67 to 74 hold K_G_Air, the two K_G_Air_m values and the five
                    ' Tempo_K_G_Air_m values, in the writer's order.
                    My.Forms.WelbeRa.K_G_Air(j, k) = str(Count)  'T
                    Count = Count + 1
                    My.Forms.WelbeRa.K_G_Air_m(j, k, 0) = str(Count) 'daramuT複活
                    Count = Count + 1
                    My.Forms.WelbeRa.K_G_Air_m(j, k, 1) = str(Count) 'daramuT複活
                    Count = Count + 1
                    My.Forms.WelbeRa.Tempo_K_G_Air_m(j, k, 0) = str(Count) 'daramuT複活
                    Count = Count + 1
                    My.Forms.WelbeRa.Tempo_K_G_Air_m(j, k, 1) = str(Count) 'daramuT複活
                    Count = Count + 1
                    My.Forms.WelbeRa.Tempo_K_G_Air_m(j, k, 2) = str(Count) 'daramuT複活
                    Count = Count + 1
                    My.Forms.WelbeRa.Tempo_K_G_Air_m(j, k, 3) = str(Count) 'daramuT複活
                    Count = Count + 1
                    My.Forms.WelbeRa.Tempo_K_G_Air_m(j, k, 4) = str(Count) 'daramuT複活
                    Count = Count + 1
                    My.Forms.WelbeRa.K_G_kousei(j, k) = str(Count)  '構成複活
                    Count = Count + 1
                    My.Forms.WelbeRa.K_G_kousei_m(j, k) = str(Count)
                    Count = Count + 1
                    My.Forms.WelbeRa.SpaciaFlag(j, k) = str(Count)
                    Count = Count + 1
                    My.Forms.WelbeRa.Spacia_ami_Flag(j, k) = str(Count)  'スペーシア　アミ方向フラグ
                    Count = Count + 1
                    ' TIG_Flag is offset 79, the last field of the cell. After the cell (4, 4),
                    ' Count is 2046.
                    My.Forms.WelbeRa.TIG_Flag(j, k) = str(Count)
                    Count = Count + 1
                Next k
            Next j
            ' TIG_Flag2 is read from index 2046, the first field after the grid.
            My.Forms.WelbeRa.TIG_Flag2 = str(Count)
            Count = Count + 1 'TIG加工
            My.Forms.WelbeRa.S_of_TIG = str(Count)
            Count = Count + 1 'TIG時の隙間
            My.Forms.WelbeRa.TIG_iin = str(Count)
            Count = Count + 1 'TIGの位置
            My.Forms.WelbeRa.gls_height_Flag = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.GTopHCheckBoxFlag = str(Count)
            Count = Count + 1 '構造設計_面内基礎囲い
            ' K_Hanni is read back row by row from indices 2051 to 2060, with (r, c) at 2051 + 2r
            ' + c.
            My.Forms.WelbeRa.K_Hanni(0, 0) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.K_Hanni(0, 1) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.K_Hanni(1, 0) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.K_Hanni(1, 1) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.K_Hanni(2, 0) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.K_Hanni(2, 1) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.K_Hanni(3, 0) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.K_Hanni(3, 1) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.K_Hanni(4, 0) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.K_Hanni(4, 1) = str(Count)
            Count = Count + 1
            ' The floor arrays follow at indices 2061 to 2075: five kaisuu_count values, then five
            ' Kaidaka values, then five Flr_GlsTop_h values.
            My.Forms.WelbeRa.kaisuu_count(0) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.kaisuu_count(1) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.kaisuu_count(2) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.kaisuu_count(3) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.kaisuu_count(4) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.Kaidaka(0) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.Kaidaka(1) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.Kaidaka(2) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.Kaidaka(3) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.Kaidaka(4) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.Flr_GlsTop_h(0) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.Flr_GlsTop_h(1) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.Flr_GlsTop_h(2) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.Flr_GlsTop_h(3) = str(Count)
            Count = Count + 1
            My.Forms.WelbeRa.Flr_GlsTop_h(4) = str(Count)
            Count = Count + 1
            ' Grnd_GlsTop_h(j, k) comes from index 2076 + 100j + k. For example, (2, 5) reads
            ' element 2281.
            For j = 0 To 4
                For k = 0 To 99
                    My.Forms.WelbeRa.Grnd_GlsTop_h(j, k) = str(Count)
                    Count = Count + 1
                Next
            Next
            My.Forms.WelbeRa.glass_H_Flag = str(Count)
            Count = Count + 1 'ガラスの枚数を求めるための高さチェックフラグ
            My.Forms.WelbeRa.max_kaisou = str(Count)    '階層
            Count = Count + 1
            ' top_flr reads index 2578, the highest index the length check guarantees. Count ends
            ' at 2579.
            My.Forms.WelbeRa.top_flr = str(Count)
            Count = Count + 1

            ' The reader is closed before the stream it wraps, and both close only after every
            ' field has been assigned.
            r.Close()
            myStream.Close()
        End If

    End Sub

End Module
