' Fills the shared WelbeRa.Shi_Name and Shi_V0 arrays with a list of area names and one value per
' name for the chosen region. It also sets Shi_Cnt to the number of entries written. Each Sub
' writes from index 0 upward in the same order, so a call replaces the list left by any earlier
' call. Slots at or beyond Shi_Cnt may still hold entries from a longer earlier list, so readers
' should stop at Shi_Cnt. Call exactly one of these Subs before reading the arrays.
Partial Module st_wind
    ''' <summary>
    ''' Writes 57 name/value pairs at indices 0 through 56, so both arrays need at least 57 slots.
    ''' Values rise in groups through 36, 38, 40, 42, 44 and 46.
    ''' </summary>
    Public Sub Kagoshima()
        ' j is both the next free index and, once all writes are done, the entry count.
        Dim j As Short = 0
        ' Index 0 holds 38 even though the block that follows holds 36. The values are set per
        ' name, not per block, so blank-line groups are not a rule.
        WelbeRa.Shi_Name(j) = "鹿児島市" : WelbeRa.Shi_V0(j) = 38
        j += 1
        WelbeRa.Shi_Name(j) = "川内市" : WelbeRa.Shi_V0(j) = 36
        j += 1
        WelbeRa.Shi_Name(j) = "阿久根市" : WelbeRa.Shi_V0(j) = 36
        j += 1
        WelbeRa.Shi_Name(j) = "出水市" : WelbeRa.Shi_V0(j) = 36
        j += 1
        WelbeRa.Shi_Name(j) = "大口市" : WelbeRa.Shi_V0(j) = 36
        j += 1
        WelbeRa.Shi_Name(j) = "国分市" : WelbeRa.Shi_V0(j) = 36
        j += 1
        WelbeRa.Shi_Name(j) = "吉田町" : WelbeRa.Shi_V0(j) = 36
        j += 1
        WelbeRa.Shi_Name(j) = "桶脇町" : WelbeRa.Shi_V0(j) = 36
        j += 1
        WelbeRa.Shi_Name(j) = "入来町" : WelbeRa.Shi_V0(j) = 36
        j += 1
        WelbeRa.Shi_Name(j) = "東郷町" : WelbeRa.Shi_V0(j) = 36
        j += 1
        WelbeRa.Shi_Name(j) = "宮之城町" : WelbeRa.Shi_V0(j) = 36
        j += 1
        WelbeRa.Shi_Name(j) = "鶴田町" : WelbeRa.Shi_V0(j) = 36
        j += 1
        WelbeRa.Shi_Name(j) = "薩摩町" : WelbeRa.Shi_V0(j) = 36
        j += 1
        WelbeRa.Shi_Name(j) = "祁答院町" : WelbeRa.Shi_V0(j) = 36
        j += 1
        WelbeRa.Shi_Name(j) = "出水郡" : WelbeRa.Shi_V0(j) = 36
        j += 1
        WelbeRa.Shi_Name(j) = "伊佐郡" : WelbeRa.Shi_V0(j) = 36
        j += 1
        WelbeRa.Shi_Name(j) = "姶良郡" : WelbeRa.Shi_V0(j) = 36
        j += 1
        WelbeRa.Shi_Name(j) = "曽於郡" : WelbeRa.Shi_V0(j) = 36
        j += 1

        ' This 38 block starts at index 18, after the 18 entries above it.
        WelbeRa.Shi_Name(j) = "鹿屋市" : WelbeRa.Shi_V0(j) = 38
        j += 1
        WelbeRa.Shi_Name(j) = "串木野市" : WelbeRa.Shi_V0(j) = 38
        j += 1
        WelbeRa.Shi_Name(j) = "垂水市" : WelbeRa.Shi_V0(j) = 38
        j += 1
        WelbeRa.Shi_Name(j) = "桜島町" : WelbeRa.Shi_V0(j) = 38
        j += 1
        WelbeRa.Shi_Name(j) = "串良町" : WelbeRa.Shi_V0(j) = 38
        j += 1
        WelbeRa.Shi_Name(j) = "東串良町" : WelbeRa.Shi_V0(j) = 38
        j += 1
        WelbeRa.Shi_Name(j) = "高山町" : WelbeRa.Shi_V0(j) = 38
        j += 1
        WelbeRa.Shi_Name(j) = "吾平町" : WelbeRa.Shi_V0(j) = 38
        j += 1
        WelbeRa.Shi_Name(j) = "内之浦町" : WelbeRa.Shi_V0(j) = 38
        j += 1
        WelbeRa.Shi_Name(j) = "大根占町" : WelbeRa.Shi_V0(j) = 38
        j += 1
        WelbeRa.Shi_Name(j) = "市来町" : WelbeRa.Shi_V0(j) = 38
        j += 1
        WelbeRa.Shi_Name(j) = "東市来町" : WelbeRa.Shi_V0(j) = 38
        j += 1
        WelbeRa.Shi_Name(j) = "伊集院町" : WelbeRa.Shi_V0(j) = 38
        j += 1
        WelbeRa.Shi_Name(j) = "松元町" : WelbeRa.Shi_V0(j) = 38
        j += 1
        WelbeRa.Shi_Name(j) = "郡山町" : WelbeRa.Shi_V0(j) = 38
        j += 1
        WelbeRa.Shi_Name(j) = "日吉町" : WelbeRa.Shi_V0(j) = 38
        j += 1
        WelbeRa.Shi_Name(j) = "吹上町" : WelbeRa.Shi_V0(j) = 38
        j += 1

        WelbeRa.Shi_Name(j) = "枕崎市" : WelbeRa.Shi_V0(j) = 40
        j += 1
        WelbeRa.Shi_Name(j) = "指宿市" : WelbeRa.Shi_V0(j) = 40
        j += 1
        WelbeRa.Shi_Name(j) = "加世田市" : WelbeRa.Shi_V0(j) = 40
        j += 1
        WelbeRa.Shi_Name(j) = "西之表市" : WelbeRa.Shi_V0(j) = 40
        j += 1
        WelbeRa.Shi_Name(j) = "揖宿郡" : WelbeRa.Shi_V0(j) = 40
        j += 1
        WelbeRa.Shi_Name(j) = "川辺郡" : WelbeRa.Shi_V0(j) = 40
        j += 1
        WelbeRa.Shi_Name(j) = "金峰町" : WelbeRa.Shi_V0(j) = 40
        j += 1
        WelbeRa.Shi_Name(j) = "里村" : WelbeRa.Shi_V0(j) = 40
        j += 1
        WelbeRa.Shi_Name(j) = "上甑村" : WelbeRa.Shi_V0(j) = 40
        j += 1
        WelbeRa.Shi_Name(j) = "下甑村" : WelbeRa.Shi_V0(j) = 40
        j += 1
        WelbeRa.Shi_Name(j) = "鹿島村" : WelbeRa.Shi_V0(j) = 40
        j += 1
        WelbeRa.Shi_Name(j) = "根占村" : WelbeRa.Shi_V0(j) = 40
        j += 1
        WelbeRa.Shi_Name(j) = "田代町" : WelbeRa.Shi_V0(j) = 40
        j += 1
        WelbeRa.Shi_Name(j) = "佐多町" : WelbeRa.Shi_V0(j) = 40
        j += 1

        ' The 42, 44 and 46 blocks take indices 49 through 56.
        WelbeRa.Shi_Name(j) = "中種子町" : WelbeRa.Shi_V0(j) = 42
        j += 1
        WelbeRa.Shi_Name(j) = "南種子町" : WelbeRa.Shi_V0(j) = 42
        j += 1

        WelbeRa.Shi_Name(j) = "三島村" : WelbeRa.Shi_V0(j) = 44
        j += 1
        WelbeRa.Shi_Name(j) = "上屋久町" : WelbeRa.Shi_V0(j) = 44
        j += 1

        WelbeRa.Shi_Name(j) = "屋久町" : WelbeRa.Shi_V0(j) = 44
        j += 1

        WelbeRa.Shi_Name(j) = "名瀬市" : WelbeRa.Shi_V0(j) = 46
        j += 1
        WelbeRa.Shi_Name(j) = "十島村" : WelbeRa.Shi_V0(j) = 46
        j += 1
        WelbeRa.Shi_Name(j) = "大島郡" : WelbeRa.Shi_V0(j) = 46
        j += 1

        ' Trace: 57 writes each followed by j += 1 leave j at 57. Shi_Cnt then equals the count of
        ' entries, not the last index.
        WelbeRa.Shi_Cnt = j
    End Sub
    ''' <summary>
    ''' Writes a single entry at index 0 with value 46 and sets Shi_Cnt to 1. Index 1 and above may
    ''' keep names from an earlier call, and Shi_Cnt is what excludes them.
    ''' </summary>
    Public Sub Okinawa()
        Dim j As Short = 0
        WelbeRa.Shi_Name(j) = "全域" : WelbeRa.Shi_V0(j) = 46
        j += 1
        WelbeRa.Shi_Cnt = j
    End Sub

End Module
