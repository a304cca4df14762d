' Fills the shared WelbeRa table with one region's list of place names, each paired with a numeric
' value. Every public Sub here starts a Short cursor at 0 and writes Shi_Name and Shi_V0 at the
' same index, so the two arrays stay aligned row for row. It then advances the cursor and finally
' stores the row total in Shi_Cnt. Because all of them write the same fields, a call overwrites
' the rows left by the previous one, so the Sub for the wanted region must run before anything
' reads the table. Slots beyond the new Shi_Cnt are not cleared and can still hold rows from an
' earlier, longer list.
Partial Module st_wind
    ''' <summary>
    ''' Builds 43 rows in three runs of equal values: indexes 0 to 13 get 32, 14 to 41 get 34, and
    ''' 42 gets 30.
    ''' </summary>
    Public Sub Hiroshima()
        Dim W_i As Short
        ' Rows are 0-based, so the first entry lands in slot 0 and the final cursor value equals
        ' the row count.
        W_i = 0
        ' Each line writes a name and its value at the same index before incrementing, which keeps
        ' Shi_Name(k) and Shi_V0(k) describing the same row; an increment placed between the two
        ' assignments would shift every later pairing by one.
        WelbeRa.Shi_Name(W_i) = "広島市" : WelbeRa.Shi_V0(W_i) = 32 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "竹原市" : WelbeRa.Shi_V0(W_i) = 32 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "三原市" : WelbeRa.Shi_V0(W_i) = 32 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "尾道市" : WelbeRa.Shi_V0(W_i) = 32 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "福山市" : WelbeRa.Shi_V0(W_i) = 32 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "東広島市" : WelbeRa.Shi_V0(W_i) = 32 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "府中町" : WelbeRa.Shi_V0(W_i) = 32 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "湯来町" : WelbeRa.Shi_V0(W_i) = 32 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "吉和村" : WelbeRa.Shi_V0(W_i) = 32 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "筒賀村" : WelbeRa.Shi_V0(W_i) = 32 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "河内町" : WelbeRa.Shi_V0(W_i) = 32 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "本郷町" : WelbeRa.Shi_V0(W_i) = 32 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "向島町" : WelbeRa.Shi_V0(W_i) = 32 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "沼隈郡" : WelbeRa.Shi_V0(W_i) = 32 : W_i = W_i + 1
        ' From here the value rises to 34; this run starts at index 14 and ends at 41.
        WelbeRa.Shi_Name(W_i) = "呉市" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "因島市" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "大竹市" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "廿日市市" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "海田町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "熊野町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "坂町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "江田島町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "音戸町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "倉橋町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "下蒲刈町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "蒲刈町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "大野町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "佐伯町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "宮島町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "能美町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "沖美町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "大垣町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "黒瀬町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "安芸津町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "安浦町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "川尻町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "豊浜町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "豊町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "大崎町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "東野町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "木江町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "瀬戸田町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        ' The closing row is labelled その他 and takes 30, the only value below 32 in this list;
        ' being last, it sits at index 42.
        WelbeRa.Shi_Name(W_i) = "その他" : WelbeRa.Shi_V0(W_i) = 30 : W_i = W_i + 1
        ' After 43 increments the cursor is 43, so readers cover indexes 0 to 42; inserting or
        ' removing a line above changes this count automatically but shifts every later index.
        WelbeRa.Shi_Cnt = W_i
    End Sub
    ''' <summary>
    ''' Produces a one-row table: 全域 at index 0 with 34, and Shi_Cnt becomes 1.
    ''' </summary>
    Public Sub Yamaguchi()
        Dim W_i As Short
        W_i = 0
        WelbeRa.Shi_Name(W_i) = "全域" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        ' Only slot 0 is rewritten; if a longer list such as Kochi's ran before, slots 1 to 44
        ' keep its old names and values, so any reader must stop at Shi_Cnt rather than the array
        ' length.
        WelbeRa.Shi_Cnt = W_i
    End Sub
    ''' <summary>
    ''' Writes the same single 全域 row with 34 as Yamaguchi and Ehime, so these three calls leave
    ''' identical tables within the first Shi_Cnt rows.
    ''' </summary>
    Public Sub Kagawa()
        Dim W_i As Short
        W_i = 0
        WelbeRa.Shi_Name(W_i) = "全域" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Cnt = W_i
    End Sub
    Public Sub Ehime()
        Dim W_i As Short
        W_i = 0
        WelbeRa.Shi_Name(W_i) = "全域" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Cnt = W_i
    End Sub
    ''' <summary>
    ''' Builds 27 rows whose values are not in sorted order: 36 at index 0, 34 at 1 to 4, 36 again
    ''' at 5 to 20, then 38 at 21 to 26.
    ''' </summary>
    Public Sub Tokushima()
        Dim W_i As Short
        W_i = 0
        WelbeRa.Shi_Name(W_i) = "徳島市" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        ' These four rows drop to 34 between two runs of 36, so code looking for the first or last
        ' row with a given value cannot assume equal values are grouped.
        WelbeRa.Shi_Name(W_i) = "三野町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "三好町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "池田町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "山城町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "鳴門市" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "小松島市" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "阿南市" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "勝浦郡" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "名東郡" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "名西郡" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "那賀川町" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "羽ノ浦町" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "板野郡" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "阿波郡" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "麻植郡" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "美馬郡" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "井川町" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "三加茂町" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "東祖谷村" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "西祖谷村" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        ' The final run of six rows, indexes 21 to 26, carries the highest value in this list, 38.
        WelbeRa.Shi_Name(W_i) = "鷲敷町" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "相生町" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "上那賀町" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "木沢村" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "木頭村" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "海部郡" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        ' The cursor ends at 27, which becomes Shi_Cnt.
        WelbeRa.Shi_Cnt = W_i
    End Sub
    ''' <summary>
    ''' Builds the longest list here, 45 rows, so Shi_Name and Shi_V0 must each accept index 44; a
    ''' shorter array raises IndexOutOfRangeException partway through, after earlier rows are
    ''' already written and before Shi_Cnt is updated.
    ''' </summary>
    Public Sub Kochi()
        Dim W_i As Short
        W_i = 0
        WelbeRa.Shi_Name(W_i) = "高知市" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        ' Indexes 1 to 3 hold the lowest value in this list, 34, right after the 38 of the first
        ' row.
        WelbeRa.Shi_Name(W_i) = "大川村" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "本川村" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "池川町" : WelbeRa.Shi_V0(W_i) = 34 : W_i = W_i + 1
        ' A run of 21 rows at 36 fills indexes 4 to 24.
        WelbeRa.Shi_Name(W_i) = "宿毛市" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "長岡郡" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "鏡村" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "土佐山村" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "土佐町" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "伊野町" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "吾川村" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "吾北村" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "佐川町" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "越知町" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "梼原町" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "大野見村" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "東津野村" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "葉山村" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "仁淀村" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "日高村" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "大正町" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "大月町" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "十和村" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "西土佐村" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "三原村" : WelbeRa.Shi_V0(W_i) = 36 : W_i = W_i + 1
        ' Value 38 resumes for indexes 25 to 38.
        WelbeRa.Shi_Name(W_i) = "安芸市" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "南国市" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "土佐市" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "須崎市" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "中村市" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "土佐清水市" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "馬路村" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "芸西村" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "香美郡" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "春野町" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "中土佐町" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "窪川町" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "佐賀町" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "大方町" : WelbeRa.Shi_V0(W_i) = 38 : W_i = W_i + 1
        ' The last six rows, indexes 39 to 44, take 40, the largest value assigned in this file.
        WelbeRa.Shi_Name(W_i) = "室戸市" : WelbeRa.Shi_V0(W_i) = 40 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "東洋町" : WelbeRa.Shi_V0(W_i) = 40 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "奈半利町" : WelbeRa.Shi_V0(W_i) = 40 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "田野町" : WelbeRa.Shi_V0(W_i) = 40 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "安田町" : WelbeRa.Shi_V0(W_i) = 40 : W_i = W_i + 1
        WelbeRa.Shi_Name(W_i) = "北川村" : WelbeRa.Shi_V0(W_i) = 40 : W_i = W_i + 1
        ' With 45 rows written, Shi_Cnt becomes 45 and every slot up to index 44 now belongs to
        ' this list.
        WelbeRa.Shi_Cnt = W_i
    End Sub
End Module
