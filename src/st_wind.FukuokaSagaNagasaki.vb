' Fills the shared WelbeRa tables with place names for one area and pairs each name with a number.
' Each Sub writes Shi_Name and Shi_V0 side by side from index zero, advancing one counter, and
' finishes by storing that counter in Shi_Cnt. The three Subs share the same arrays, so only the
' most recent call's list is in effect. Any code reading the tables must run one of these first
' and then read only up to Shi_Cnt. The arrays must already exist and hold at least as many slots
' as the longest list, which is 60 entries here.
Partial Module st_wind
    ''' <summary>
    ''' Loads 60 entries in two runs: the first 20 (indexes 0 to 19) and then 40 more (indexes 20 to
    ''' 59).
    ''' </summary>
    Sub Fukuoka()
        ' ii is both the next slot to write and, once the list ends, the number of entries
        ' written. Starting at zero means any earlier list is overwritten from the front.
        Dim ii As Short = 0
        ' This first entry takes 34, while the other 19 entries of this run take 32.
        WelbeRa.Shi_Name(ii) = "福岡市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "山田市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "甘木市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "八女市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "豊前市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "小郡市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "桂川町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "稲築町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "碓井町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "嘉穂町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "朝倉郡" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "浮羽郡" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "三井郡" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "八女郡" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "添田町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "川崎町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "大任町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "赤村" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "犀川町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "築上郡" : WelbeRa.Shi_V0(ii) = 32 : ii += 1

        ' Every entry of this second run takes 34. Here ii starts at 20 and reaches 60 after the
        ' last line of the run.
        WelbeRa.Shi_Name(ii) = "北九州市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "福岡市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "大牟田市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "久留米市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "直方市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "飯塚市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "田川市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "柳川市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "筑後市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "大川市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "行橋市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "中間市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "筑紫野市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "春日市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "大野城市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "宗像市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "太宰府市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "前原市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "古賀市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "筑紫郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "糟屋郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "宗像郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "遠賀郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "鞍手郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "筑穂町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "穂波町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "庄内町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "頴田町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "糸島郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "三潴郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "山門郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "三池郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "香春町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "金田町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "糸田町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "赤池町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "方城町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "苅田町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "勝山町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "豊津町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1

        ' Shi_Cnt becomes 60. Slots past it may still hold entries from an earlier, longer list,
        ' so this count, not the array length, marks where the current list ends.
        WelbeRa.Shi_Cnt = ii
    End Sub
    ''' <summary>
    ''' Writes a single entry covering the whole area instead of separate places.
    ''' </summary>
    Sub Saga()
        Dim ii As Short = 0
        ' After this line ii is 1, so Shi_Cnt becomes 1. Only index 0 is then part of the current
        ' list, even if a previous call filled more slots.
        WelbeRa.Shi_Name(ii) = "全域" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Cnt = ii
    End Sub
    ''' <summary>
    ''' Loads 26 entries: 20 paired with 34, then 6 paired with 36.
    ''' </summary>
    Sub Nagasaki()
        Dim ii As Short = 0
        WelbeRa.Shi_Name(ii) = "長崎市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "佐世保市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "島原市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "諫早市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "大村市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "平戸市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "松浦市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "西彼杵郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "東彼杵郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "北高来郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "南高来郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "北松浦郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "若松町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "上五島町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "新魚目町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "有川町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "奈良尾町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "壱岐郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "下県郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "上県郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1

        ' From here on each entry takes 36 instead of 34. These six fill indexes 20 to 25.
        WelbeRa.Shi_Name(ii) = "福江市" : WelbeRa.Shi_V0(ii) = 36 : ii += 1
        WelbeRa.Shi_Name(ii) = "富江町" : WelbeRa.Shi_V0(ii) = 36 : ii += 1
        WelbeRa.Shi_Name(ii) = "玉之浦町" : WelbeRa.Shi_V0(ii) = 36 : ii += 1
        WelbeRa.Shi_Name(ii) = "三井楽町" : WelbeRa.Shi_V0(ii) = 36 : ii += 1
        WelbeRa.Shi_Name(ii) = "岐宿町" : WelbeRa.Shi_V0(ii) = 36 : ii += 1
        WelbeRa.Shi_Name(ii) = "奈留町" : WelbeRa.Shi_V0(ii) = 36 : ii += 1
        ' Sets Shi_Cnt to 26, the count after the last increment.
        WelbeRa.Shi_Cnt = ii
    End Sub
End Module
