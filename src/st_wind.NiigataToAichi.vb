' Loads a per-prefecture lookup table into the shared WelbeRa members. Each public procedure
' writes names into Shi_Name and their paired integers into Shi_V0, starting at slot 0, then
' stores the number of slots written in Shi_Cnt. The procedures share only these three members, so
' each call replaces the previous table only up to its own count; slots beyond it keep stale data,
' and readers must stop at Shi_Cnt. Every table ends with an entry valued 30: 'その他', or the single
' '全域'.
Partial Module st_wind
    Public Sub Niigata()

        ' cs is both the next slot to write and, after the last write, the entry count. Each
        ' statement writes the name and the value at the same index before advancing, which keeps
        ' the two arrays aligned.
        Dim cs As Short = 0

        ' Niigata holds five entries: four named areas at 32, then the trailing 'その他' (others) at
        ' 30.
        WelbeRa.Shi_Name(cs) = "両津市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "佐渡郡" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "山北町" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "粟島浦村" : WelbeRa.Shi_V0(cs) = 32 : cs += 1

        ' The catch-all is written last, so every named area sits at a lower index than it.
        WelbeRa.Shi_Name(cs) = "その他" : WelbeRa.Shi_V0(cs) = 30 : cs += 1

        ' Shi_Cnt marks the valid range. Without it, leftover slots from a longer earlier table,
        ' such as Shizuoka's 44, would look current.
        WelbeRa.Shi_Cnt = cs
    End Sub

    Public Sub Yamanashi()

        Dim cs As Short = 0

        ' Yamanashi holds nine entries: eight named areas at 32, plus 'その他' at 30.
        WelbeRa.Shi_Name(cs) = "富士吉田市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "南部町" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "富沢町" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "秋山村" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "道志村" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "忍野村" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "山中湖村" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "鳴沢村" : WelbeRa.Shi_V0(cs) = 32 : cs += 1

        WelbeRa.Shi_Name(cs) = "その他" : WelbeRa.Shi_V0(cs) = 30 : cs += 1

        WelbeRa.Shi_Cnt = cs
    End Sub

    Public Sub Nagano()

        Dim cs As Short = 0

        ' Nagano has a single entry, '全域' (whole area) at 30, so Shi_Cnt becomes 1 and only slot 0
        ' is current.
        WelbeRa.Shi_Name(cs) = "全域" : WelbeRa.Shi_V0(cs) = 30 : cs += 1

        WelbeRa.Shi_Cnt = cs
    End Sub

    Public Sub Shizuoka()

        Dim cs As Short = 0

        ' Shizuoka writes 44 entries: 27 at 32, 11 at 34, 5 at 36, and 'その他' at 30. Both arrays
        ' must therefore accept index 43, or the assignment throws IndexOutOfRangeException.
        WelbeRa.Shi_Name(cs) = "静岡市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "浜松市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "清水市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "富士宮市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "島田市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "磐田市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "焼津市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "掛川市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "藤枝市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "袋井市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "湖西市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "富士郡" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "庵原郡" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "志太郡" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "御前崎町" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "相良町" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "榛原町" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "吉田町" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "金谷町" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "小笠郡" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "浅羽町" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "福田町" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "竜洋町" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "豊田町" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "浜名郡" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "細江町" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "三ケ日町" : WelbeRa.Shi_V0(cs) = 32 : cs += 1

        ' Entries are grouped by value, not by name. The grouping only decides indices, because
        ' each slot carries its own assigned value.
        WelbeRa.Shi_Name(cs) = "沼津市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "熱海市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "三島市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "富士市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "御殿場市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "裾野市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "松崎町" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "西伊豆町" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "賀茂村" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "田方郡" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "駿東郡" : WelbeRa.Shi_V0(cs) = 34 : cs += 1

        WelbeRa.Shi_Name(cs) = "伊東市" : WelbeRa.Shi_V0(cs) = 36 : cs += 1
        WelbeRa.Shi_Name(cs) = "下田市" : WelbeRa.Shi_V0(cs) = 36 : cs += 1
        WelbeRa.Shi_Name(cs) = "東伊豆町" : WelbeRa.Shi_V0(cs) = 36 : cs += 1
        WelbeRa.Shi_Name(cs) = "河津町" : WelbeRa.Shi_V0(cs) = 36 : cs += 1
        WelbeRa.Shi_Name(cs) = "南伊豆町" : WelbeRa.Shi_V0(cs) = 36 : cs += 1
        ' The catch-all follows the 36 group directly, and its 30 is lower than every named
        ' Shizuoka entry.
        WelbeRa.Shi_Name(cs) = "その他" : WelbeRa.Shi_V0(cs) = 30 : cs += 1

        WelbeRa.Shi_Cnt = cs
    End Sub

    Public Sub Aichi()

        Dim cs As Short = 0

        ' 名古屋市 carries 34 even though it sits at index 0, ahead of the 32 group. Its value comes
        ' from its own assignment, not from its position.
        WelbeRa.Shi_Name(cs) = "名古屋市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "豊橋市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "瀬戸市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "春日井市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "豊川市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "豊田市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "小牧市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "犬山市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "尾張旭市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "日進市" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "愛知郡" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "丹羽郡" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "額田町" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "宝飯郡" : WelbeRa.Shi_V0(cs) = 32 : cs += 1
        WelbeRa.Shi_Name(cs) = "三好町" : WelbeRa.Shi_V0(cs) = 32 : cs += 1

        ' This is the 34 group of 28 entries, filling indices 15 through 42 after the 15 entries
        ' above.
        WelbeRa.Shi_Name(cs) = "岡崎市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "一宮市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "半田市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "津島市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "碧南市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "刈谷市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "安城市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "西尾市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "蒲郡市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "常滑市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "江南市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "尾西市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "稲沢市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "東海市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "大府市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "知多市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "知立市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "高浜市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "岩倉市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "豊明市" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "西春日井郡" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "葉栗郡" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "中島郡" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "海部郡" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "知多郡" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "幡豆郡" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "幸田町" : WelbeRa.Shi_V0(cs) = 34 : cs += 1
        WelbeRa.Shi_Name(cs) = "渥美郡" : WelbeRa.Shi_V0(cs) = 34 : cs += 1

        ' Written at index 43, so cs becomes 44.
        WelbeRa.Shi_Name(cs) = "その他" : WelbeRa.Shi_V0(cs) = 30 : cs += 1

        ' Aichi's count of 44 equals Shizuoka's, so switching between these two prefectures
        ' overwrites every slot the other one used.
        WelbeRa.Shi_Cnt = cs
    End Sub

End Module
