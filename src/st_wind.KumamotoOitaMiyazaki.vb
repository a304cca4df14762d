''' <summary>
''' Each routine fills WelbeRa.Shi_Name and WelbeRa.Shi_V0 in parallel, starting at index 0, and
''' then sets Shi_Cnt. These routines do not clear slots past the new count, so a list is valid only
''' up to Shi_Cnt.
''' </summary>
Module st_wind

    '2002/01/14

    '基本風速（Ｖｏ）の都道府県・市区郡
    Public Sub Kumamoto()

        ' Fills 38 name and speed pairs at indices 0 through 37, so Shi_Name and Shi_V0 each need
        ' at least 38 slots. Short easily covers this range.
        Dim i As Short

        ' i always holds the index of the entry just written, so each later pair has one increment
        ' before it rather than after it.
        i = 0
        'Ｖｏ=32（係数 1.0）
        WelbeRa.Shi_Name(i) = "熊本市" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "山鹿市" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "菊池市" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "菊水町" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "三加和町" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "南関町" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "鹿本郡" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "菊池郡" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "一の宮町" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "阿蘇町" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "産山町" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "波野村" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "蘇陽町" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "高森町" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "白水村" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "久木野村" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "長陽村" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "西原村" : WelbeRa.Shi_V0(i) = 32

        'Ｖｏ=34（係数 1.0625）
        i = i + 1
        ' This block starts at index 18, after the 18 entries at indices 0 to 17. The bracketed
        ' coefficient in the heading comments is V0 divided by 32, for example 34/32 = 1.0625, but
        ' the code stores only V0.
        WelbeRa.Shi_Name(i) = "八代市" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "人吉市" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "荒尾市" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "水俣市" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "玉名市" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "本渡市" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "牛深市" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "宇土市" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "宇土郡" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "下益城郡" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "岱明町" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "横島町" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "天水町" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "玉東町" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "長州町" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "上益城郡" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "八代郡" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "葦北郡" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "球磨郡" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        ' 天草郡 is written at index 37, the last slot this routine fills.
        WelbeRa.Shi_Name(i) = "天草郡" : WelbeRa.Shi_V0(i) = 34

        ' After the last write, i is 37, one below the number of entries. This increment makes it
        ' 38 before it is stored. Without it, the final entry would fall outside Shi_Cnt.
        i = i + 1
        ' The count is stored only after all pairs are written. If Kumamoto (38) runs and then
        ' Oita (24), slots 24 to 37 still hold Kumamoto values but lie past the count.
        WelbeRa.Shi_Cnt = i

    End Sub

    '基本風速（Ｖｏ）の都道府県・市区郡
    Public Sub Oita()

        ' Fills 24 pairs at indices 0 through 23. Every entry gets 32 except the final one.
        Dim i As Short

        i = 0
        'Ｖｏ=32（係数 1.0）
        WelbeRa.Shi_Name(i) = "大分市" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "別府市" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "中津市" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "日田市" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "佐伯市" : WelbeRa.Shi_V0(i) = 32

        i = i + 1
        WelbeRa.Shi_Name(i) = "臼杵市" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "津久見市" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "竹田市" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "豊後高田市" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "杵築市" : WelbeRa.Shi_V0(i) = 32

        i = i + 1
        WelbeRa.Shi_Name(i) = "宇佐市" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "西国東郡" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "東国東郡" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "速見郡" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "野津原町" : WelbeRa.Shi_V0(i) = 32

        i = i + 1
        WelbeRa.Shi_Name(i) = "狭間町" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "庄内町" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "北海部郡" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "南海部郡" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "大野郡" : WelbeRa.Shi_V0(i) = 32

        i = i + 1
        WelbeRa.Shi_Name(i) = "直入郡" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "下毛郡" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        ' 宇佐郡 ends the run of 32 at index 22.
        WelbeRa.Shi_Name(i) = "宇佐郡" : WelbeRa.Shi_V0(i) = 32

        'Ｖｏ=30（係数 0.9375）
        i = i + 1
        ' The string meaning "other" is stored like any municipality name, at index 23 with 30
        ' (30/32 = 0.9375). It is the only speed below 32 in this routine.
        WelbeRa.Shi_Name(i) = "その他" : WelbeRa.Shi_V0(i) = 30

        i = i + 1
        ' i is 23 after the last write, so the increment gives a count of 24.
        WelbeRa.Shi_Cnt = i

    End Sub

    '基本風速（Ｖｏ）の都道府県・市区郡
    Public Sub Miyazaki()

        ' Fills 30 pairs at indices 0 through 29. The speeds are not grouped in index order: 36,
        ' then three entries of 32, then 34, then 36 again.
        Dim i As Short

        i = 0
        'Ｖｏ=36（係数 1.125）
        WelbeRa.Shi_Name(i) = "宮崎市" : WelbeRa.Shi_V0(i) = 36
        i = i + 1
        '高千穂町
        'Ｖｏ=32（係数 1.0）
        WelbeRa.Shi_Name(i) = "高千穂町" : WelbeRa.Shi_V0(i) = 32

        i = i + 1
        WelbeRa.Shi_Name(i) = "日之影町" : WelbeRa.Shi_V0(i) = 32

        i = i + 1
        WelbeRa.Shi_Name(i) = "北川町" : WelbeRa.Shi_V0(i) = 32
        i = i + 1
        ' 延岡市 at index 4 starts a run of 34 that lasts through index 18, and this run has no
        ' heading comment of its own.
        WelbeRa.Shi_Name(i) = "延岡市" : WelbeRa.Shi_V0(i) = 34

        i = i + 1
        WelbeRa.Shi_Name(i) = "日向市" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "西都市" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "須木村" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "児湯郡" : WelbeRa.Shi_V0(i) = 34

        i = i + 1
        WelbeRa.Shi_Name(i) = "門川町" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "東郷町" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "南郷村" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "西郷村" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "北郷村" : WelbeRa.Shi_V0(i) = 34

        i = i + 1
        WelbeRa.Shi_Name(i) = "北方町" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "北浦町" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "諸塚村" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "椎葉村" : WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "五ヶ瀬町" : WelbeRa.Shi_V0(i) = 34

        '新規
        'Ｖｏ=36（係数 1.125）
        i = i + 1
        ' Index 19 begins the final run of 36 (36/32 = 1.125), which lasts through index 29 and
        ' matches the speed at index 0.
        WelbeRa.Shi_Name(i) = "都城市" : WelbeRa.Shi_V0(i) = 36
        i = i + 1
        WelbeRa.Shi_Name(i) = "日南市" : WelbeRa.Shi_V0(i) = 36
        i = i + 1
        WelbeRa.Shi_Name(i) = "小林市" : WelbeRa.Shi_V0(i) = 36
        i = i + 1
        WelbeRa.Shi_Name(i) = "串間市" : WelbeRa.Shi_V0(i) = 36
        i = i + 1
        WelbeRa.Shi_Name(i) = "えびの市" : WelbeRa.Shi_V0(i) = 36

        i = i + 1
        WelbeRa.Shi_Name(i) = "宮崎郡" : WelbeRa.Shi_V0(i) = 36
        i = i + 1
        WelbeRa.Shi_Name(i) = "南那珂郡" : WelbeRa.Shi_V0(i) = 36
        i = i + 1
        WelbeRa.Shi_Name(i) = "北諸県郡" : WelbeRa.Shi_V0(i) = 36
        i = i + 1
        WelbeRa.Shi_Name(i) = "高原町" : WelbeRa.Shi_V0(i) = 36
        i = i + 1
        WelbeRa.Shi_Name(i) = "野尻町" : WelbeRa.Shi_V0(i) = 36

        i = i + 1
        WelbeRa.Shi_Name(i) = "東諸県郡" : WelbeRa.Shi_V0(i) = 36

        i = i + 1
        ' i is 29 after 東諸県郡, so the increment stores a count of 30.
        WelbeRa.Shi_Cnt = i

    End Sub

End Module
