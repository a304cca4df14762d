' Each public Sub loads one prefecture's table into the WelbeRa form by writing names into
' Shi_Name and integers into Shi_V0 at the same index, then setting Shi_Cnt to the number of pairs
' written. A local Short counter starts at 0 and goes up by one after each pair, so when a Sub
' ends it equals the entry count. No Sub clears the arrays, so slots at or above Shi_Cnt keep
' values from an earlier call, and readers must stop at Shi_Cnt. Every value written is 30, 32 or
' 34, and the Subs share no state except the form's fields.
Partial Module st_wind
    ''' <summary>
    ''' Fills Shi_Name and Shi_V0 from slot 0 in step, so name i pairs with speed i. Both arrays on
    ''' the WelbeRa form need at least 35 slots for this prefecture.
    ''' </summary>
    Public Sub Gifu()
        ' loopDo is both the next write index and the running total, so a pair inserted or removed
        ' anywhere shifts every later index and the final Shi_Cnt together. If the arrays are
        ' shorter than the count, writing past their end throws IndexOutOfRangeException.
        Dim loopDo As Short = 0
        ' This first pair gets 34 while the rest of its block gets 32. Only the position ties a
        ' name to its value, so moving one half of a pair without the other breaks that match.
        My.Forms.WelbeRa.Shi_Name(loopDo) = "岐阜市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "多治見市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "関市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "美濃市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "美濃加茂市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "各務原市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "可児市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "藤橋村" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "坂内村" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "根尾村" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "山県郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "洞戸村" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "武芸川町" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "坂祝町" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "富加町" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1

        ' This block starts at index 15 because 15 pairs come before it. Every one of its 19
        ' entries gets 34.
        My.Forms.WelbeRa.Shi_Name(loopDo) = "大垣市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "羽島市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "羽島郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "海津郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "養老郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "不破郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "安八郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "揖斐川町" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "谷汲村" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "大野町" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "池田町" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "春日村" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "久瀬村" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "北方町" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "本巣町" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "穂積町" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "巣南町" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "真正町" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "糸貫町" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1

        ' The catch-all "その他" pair lands at index 34 with value 30. This is why the arrays need 35
        ' slots for this prefecture.
        My.Forms.WelbeRa.Shi_Name(loopDo) = "その他" : My.Forms.WelbeRa.Shi_V0(loopDo) = 30 : loopDo = loopDo + 1

        ' Traced, the counts are 15 + 19 + 1, so loopDo ends at 35 and Shi_Cnt becomes 35. Valid
        ' indexes are therefore 0 to 34.
        My.Forms.WelbeRa.Shi_Cnt = loopDo
    End Sub


    ''' <summary>
    ''' Writes a single whole-area pair with value 34, so Shi_Cnt becomes 1. Slots 1 and up still
    ''' hold whatever a longer table such as Gifu's left there.
    ''' </summary>
    Public Sub Mie()
        Dim loopDo As Short = 0
        My.Forms.WelbeRa.Shi_Name(loopDo) = "全域" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1

        My.Forms.WelbeRa.Shi_Cnt = loopDo
    End Sub

    ''' <summary>
    ''' Writes five named areas at 32 plus "その他" at 30. Shi_Cnt ends at 6, using indexes 0 to 5.
    ''' </summary>
    Public Sub Fukui()
        Dim loopDo As Short = 0
        My.Forms.WelbeRa.Shi_Name(loopDo) = "敦賀市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "小浜市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "三方郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "遠敷郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "大飯郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1

        My.Forms.WelbeRa.Shi_Name(loopDo) = "その他" : My.Forms.WelbeRa.Shi_V0(loopDo) = 30 : loopDo = loopDo + 1

        My.Forms.WelbeRa.Shi_Cnt = loopDo
    End Sub

    ''' <summary>
    ''' Writes one whole-area entry with value 30, the lowest value used in this module. Shi_Cnt
    ''' becomes 1.
    ''' </summary>
    Public Sub Toyama()
        Dim loopDo As Short = 0
        My.Forms.WelbeRa.Shi_Name(loopDo) = "全域" : My.Forms.WelbeRa.Shi_V0(loopDo) = 30 : loopDo = loopDo + 1

        My.Forms.WelbeRa.Shi_Cnt = loopDo
    End Sub

    ''' <summary>
    ''' Works the same way as Toyama, with one whole-area entry at 30 and Shi_Cnt set to 1.
    ''' </summary>
    Public Sub Ishikawa()
        Dim loopDo As Short = 0
        My.Forms.WelbeRa.Shi_Name(loopDo) = "全域" : My.Forms.WelbeRa.Shi_V0(loopDo) = 30 : loopDo = loopDo + 1

        My.Forms.WelbeRa.Shi_Cnt = loopDo
    End Sub

    ''' <summary>
    ''' Writes 7 entries at 32, then 12 at 34, then "その他" at 30. Shi_Cnt ends at 20, so both arrays
    ''' need at least 20 slots.
    ''' </summary>
    Public Sub Shiga()
        Dim loopDo As Short = 0
        My.Forms.WelbeRa.Shi_Name(loopDo) = "大津市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "草津市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "守山市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "滋賀郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "栗太郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "伊香郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "高島郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1

        ' The 34-valued block starts at index 7, right after the seven 32-valued entries.
        My.Forms.WelbeRa.Shi_Name(loopDo) = "彦根市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "長浜市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "近江八幡市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "八日市市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "野洲郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "甲賀郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "蒲生郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "神埼郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "愛知郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "犬上郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "坂田郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "東浅井郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1

        ' "その他" goes at index 19 because 7 + 12 pairs come before it.
        My.Forms.WelbeRa.Shi_Name(loopDo) = "その他" : My.Forms.WelbeRa.Shi_V0(loopDo) = 30 : loopDo = loopDo + 1

        My.Forms.WelbeRa.Shi_Cnt = loopDo
    End Sub

    ''' <summary>
    ''' Writes one whole-area entry with value 32, and Shi_Cnt becomes 1.
    ''' </summary>
    Public Sub Kyoto()
        Dim loopDo As Short = 0
        My.Forms.WelbeRa.Shi_Name(loopDo) = "全域" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1

        My.Forms.WelbeRa.Shi_Cnt = loopDo
    End Sub

    ''' <summary>
    ''' Writes 19 entries at 32 and then 4 at 34, with no "その他" catch-all. The last pair goes at
    ''' index 22, so the arrays need at least 23 slots.
    ''' </summary>
    Public Sub Nara()
        Dim loopDo As Short = 0
        My.Forms.WelbeRa.Shi_Name(loopDo) = "奈良市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "大和高田市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "大和郡山市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "天理市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "橿原市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "桜井市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "御所市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "生駒市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "香芝市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "添上郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "山辺郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "生駒郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "磯城郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "大宇陀町" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "菟田野町" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "榛原町" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "室生村" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "高市郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "北葛城郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 32 : loopDo = loopDo + 1

        ' The 34-valued group starts at index 19, after the nineteen 32-valued pairs.
        My.Forms.WelbeRa.Shi_Name(loopDo) = "五條市" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "吉野郡" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "曽爾村" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1
        My.Forms.WelbeRa.Shi_Name(loopDo) = "御杖村" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1

        ' Here loopDo is 19 + 4 = 23, which becomes Shi_Cnt.
        My.Forms.WelbeRa.Shi_Cnt = loopDo
    End Sub

    ''' <summary>
    ''' Writes one whole-area entry with value 34, so Shi_Cnt becomes 1. As with every Sub here, the
    ''' form's existing array slots are overwritten in place rather than resized.
    ''' </summary>
    Public Sub Wakayama()
        Dim loopDo As Short = 0
        My.Forms.WelbeRa.Shi_Name(loopDo) = "全域" : My.Forms.WelbeRa.Shi_V0(loopDo) = 34 : loopDo = loopDo + 1

        My.Forms.WelbeRa.Shi_Cnt = loopDo
    End Sub

End Module
