' Loads a per-prefecture table of place names and numeric values into the shared WelbeRa arrays,
' with one public Sub per prefecture. Each Sub writes Shi_Name and Shi_V0 as parallel arrays from
' index 0 upward, advancing a local counter after every pair, and finally stores that counter in
' Shi_Cnt. A call overwrites the previous table only up to its own length and clears nothing
' beyond it, so Shi_Cnt is the only marker of where the current table ends. The arrays must
' already be allocated large enough for the longest list here.
Partial Module st_wind
    ''' <summary>
    ''' Akita's list has 27 entries: twenty valued 32, six valued 34, then the catch-all valued 30,
    ''' so Shi_Cnt ends at 27.
    ''' </summary>
    Public Sub Akita() ''秋田
        ' Serves as both the next free slot and, at the end, the count of filled slots.
        Dim ii As Int16 = 0

        ' Each statement writes the name and the value at the same index before incrementing,
        ' which keeps the two arrays aligned; moving the increment between the two writes would
        ' shift every value one slot away from its name.
        WelbeRa.Shi_Name(ii) = "秋田市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "大館市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "本荘市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "鹿角市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "鹿角郡" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "鷹巣町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "比内町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "合川町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "上子阿仁村" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "五城目町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "昭和町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "八郎潟町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "飯田川町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "天王町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "井川町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "仁賀穂町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "金浦町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "象潟町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "岩城町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "西目町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1

        ' This group starts at index 20 because the first block filled indices 0 to 19.
        WelbeRa.Shi_Name(ii) = "能代市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "男鹿市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "田代町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "山本郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "若美町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "大潟村" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        ' The "その他" row is always the last filled entry in lists with named places, and its 30 is
        ' the lowest value in each such list; a scan from index 0 reaches it only after every
        ' named place.
        WelbeRa.Shi_Name(ii) = "その他" : WelbeRa.Shi_V0(ii) = 30 : ii += 1
        ' ii was incremented after the last write, so it equals the number of entries (27 here),
        ' not the last index (26).
        WelbeRa.Shi_Cnt = ii
    End Sub

    ''' <summary>
    ''' Four named places, all valued 32, plus the catch-all valued 30, give Shi_Cnt = 5 (indices 0
    ''' to 4).
    ''' </summary>
    Public Sub Yamagata() ''山形
        Dim ii As Int16 = 0

        WelbeRa.Shi_Name(ii) = "鶴岡市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "酒田市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "西田川郡" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "遊佐町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1

        WelbeRa.Shi_Name(ii) = "その他" : WelbeRa.Shi_V0(ii) = 30 : ii += 1
        WelbeRa.Shi_Cnt = ii
    End Sub

    ''' <summary>
    ''' Miyagi, Fukushima, Tochigi and Gunma each load a single "全域" row valued 30 with no
    ''' catch-all. Shi_Cnt becomes 1, and only index 0 is overwritten.
    ''' </summary>
    Public Sub Miyagi() ''宮城
        Dim ii As Int16 = 0

        WelbeRa.Shi_Name(ii) = "全域" : WelbeRa.Shi_V0(ii) = 30 : ii += 1

        WelbeRa.Shi_Cnt = ii
    End Sub

    Public Sub Fukushima() ''福島
        Dim ii As Int16 = 0

        WelbeRa.Shi_Name(ii) = "全域" : WelbeRa.Shi_V0(ii) = 30 : ii += 1

        WelbeRa.Shi_Cnt = ii
    End Sub

    Public Sub Tochigi() ''栃木
        Dim ii As Int16 = 0

        WelbeRa.Shi_Name(ii) = "全域" : WelbeRa.Shi_V0(ii) = 30 : ii += 1

        WelbeRa.Shi_Cnt = ii
    End Sub

    ''' <summary>
    ''' Loads the same one-row table as Miyagi; every other slot keeps whatever an earlier call left
    ''' there.
    ''' </summary>
    Public Sub Gunma() ''群馬
        Dim ii As Int16 = 0

        WelbeRa.Shi_Name(ii) = "全域" : WelbeRa.Shi_V0(ii) = 30 : ii += 1

        WelbeRa.Shi_Cnt = ii
    End Sub

    ''' <summary>
    ''' This is the longest list in the module: 13 entries at 32, 25 at 34 and 5 at 36, then the
    ''' catch-all. It writes indices 0 to 43 and sets Shi_Cnt to 44, so the arrays need at least 44
    ''' elements, or the write at index 43 throws IndexOutOfRangeException.
    ''' </summary>
    Public Sub Ibaragi() ''茨城
        Dim ii As Int16 = 0

        WelbeRa.Shi_Name(ii) = "水戸市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "下妻市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "ひたちなか市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "内原町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "友部町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "岩間町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "八郷町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "明野町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "真壁町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "結城郡" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "五霞町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "猿島町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "境町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1

        ' The 34 block begins at index 13, right after the thirteen 32 rows.
        WelbeRa.Shi_Name(ii) = "土浦市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "石岡市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "龍ヶ崎市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "水海道市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "取手市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "岩井市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "牛久市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "つくば市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "茨城町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "小川町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "美野里町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "大洗町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "旭村" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "鉾田町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "大洋村" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "麻生町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "北浦町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "玉造町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "稲敷郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "霞ヶ浦町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "玉里村" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "千代田村" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "新治村" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "筑波郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "北相馬郡" : WelbeRa.Shi_V0(ii) = 34 : ii += 1

        ' Only this prefecture uses 36; these five rows occupy indices 38 to 42, and the catch-all
        ' follows at 43.
        WelbeRa.Shi_Name(ii) = "鹿嶋市" : WelbeRa.Shi_V0(ii) = 36 : ii += 1
        WelbeRa.Shi_Name(ii) = "神栖町" : WelbeRa.Shi_V0(ii) = 36 : ii += 1
        WelbeRa.Shi_Name(ii) = "波崎町" : WelbeRa.Shi_V0(ii) = 36 : ii += 1
        WelbeRa.Shi_Name(ii) = "牛堀町" : WelbeRa.Shi_V0(ii) = 36 : ii += 1
        WelbeRa.Shi_Name(ii) = "潮来町" : WelbeRa.Shi_V0(ii) = 36 : ii += 1

        WelbeRa.Shi_Name(ii) = "その他" : WelbeRa.Shi_V0(ii) = 30 : ii += 1
        WelbeRa.Shi_Cnt = ii
    End Sub

    ''' <summary>
    ''' There are 39 entries: 21 named rows mostly valued 32, 17 valued 34, then the catch-all, so
    ''' Shi_Cnt = 39.
    ''' </summary>
    Public Sub Saitama() ''埼玉
        Dim ii As Int16 = 0

        ' Values are not strictly grouped here: this first row is 34 while the rest of its block
        ' is 32, so a row's position does not determine its value.
        WelbeRa.Shi_Name(ii) = "浦和市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "川越市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "大宮市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "所沢市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "狭山市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "上尾市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "与野市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "入間市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "桶川市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "久喜市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "富士見市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "上福岡市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "蓮田市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "幸手市" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "伊奈町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "大井町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "三芳町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "南埼玉郡" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "栗橋町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "鷲宮町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1
        WelbeRa.Shi_Name(ii) = "杉戸町" : WelbeRa.Shi_V0(ii) = 32 : ii += 1

        ' The 34 block runs from index 21 to 37.
        WelbeRa.Shi_Name(ii) = "川口市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "岩槻市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "春日部市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "草加市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "越谷市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "蕨市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "戸田市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "鳩ヶ谷市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "朝霞市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "志木市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "和光市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "新座市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "八潮市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "三郷市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "吉川市" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "松伏町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1
        WelbeRa.Shi_Name(ii) = "庄和町" : WelbeRa.Shi_V0(ii) = 34 : ii += 1

        ' The catch-all lands at index 38.
        WelbeRa.Shi_Name(ii) = "その他" : WelbeRa.Shi_V0(ii) = 30 : ii += 1
        ' Shi_Cnt = 39, and slots 39 and beyond may still hold rows from a longer earlier load
        ' such as Ibaragi.
        WelbeRa.Shi_Cnt = ii
    End Sub
End Module
