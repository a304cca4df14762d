' Fills the WelbeRa form's parallel arrays Shi_Name and Shi_V0 with a fixed table of place names
' and integer values, one routine per prefecture. Each routine writes name/value pairs from index
' 0 upward using a Short counter, then stores the number written in Shi_Cnt. The module keeps no
' state of its own. All three routines overwrite the same form arrays, so only the most recently
' called routine's data is current, and it replaces the previous set only up to its own count.
' Code reading the arrays afterwards should loop from 0 to Shi_Cnt - 1.
Partial Module st_wind

    ''' <summary>
    ''' Loads Chiba's 52 entries into the shared lists on the WelbeRa form, replacing whatever
    ''' prefecture was loaded before. Shi_Name and Shi_V0 must each hold at least 52 slots, indices
    ''' 0 to 51.
    ''' </summary>
    Sub Chiba()
        ' The counter is both the write index and, at the end, the entry count. Each line uses the
        ' current j for both arrays before incrementing it, so a name and its value always share
        ' an index.
        Dim j As Short = 0
        ' Entries are grouped by value rather than by name: 36 at index 0, then 34 for indices 1
        ' to 13, 36 again for indices 14 to 27, and 38 for indices 28 to 51.
        My.Forms.WelbeRa.Shi_Name(j) = "千葉市" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "市川市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "船橋市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "松戸市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "野田市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "柏市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "流山市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "八千代市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "我孫子市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "鎌ヶ谷市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "浦安市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "印西市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "東葛飾郡" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "白井町" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "佐原市" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "成田市" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "佐倉市" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "習志野市" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "四街道市" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "八街市" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "酒々井町" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "富里町" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "印旛村" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "本埜村" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "栄町" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "香取郡" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "山武町" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "芝山町" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1
        ' From here to the end every value is 38, so Chiba's values stay between 34 and 38.
        My.Forms.WelbeRa.Shi_Name(j) = "銚子市" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "館山市" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "木更津市" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "茂原市" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "東金市" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "八日市場市" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "旭市" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "勝浦市" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "市原市" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "鴨川市" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "君津市" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "富津市" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "袖ヶ浦市" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "海上郡" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "匝瑳郡" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "大網白里町" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "九十九里町" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "成東町" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "蓮沼村" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "松尾町" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "横芝町" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "長生郡" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "夷隅郡" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        ' This is index 51, the last slot the summary requires. Adding an entry below it needs
        ' Shi_Name and Shi_V0 to have at least 53 slots.
        My.Forms.WelbeRa.Shi_Name(j) = "安房郡" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        ' j is 52 here, one past the last index written. A routine can fill fewer slots than the
        ' one called before it, so Shi_Cnt is what separates live entries from leftovers.
        My.Forms.WelbeRa.Shi_Cnt = j
    End Sub

    ''' <summary>
    ''' Loads Kanagawa's 33 entries, indices 0 to 32, into the same form arrays with the same
    ''' write-then-increment pattern as Chiba. Because 33 is less than Chiba's 52, calling this
    ''' after Chiba leaves Chiba's names and values in indices 33 to 51, and only Shi_Cnt marks them
    ''' as out of range.
    ''' </summary>
    Sub Kanagawa()
        Dim j As Short = 0
        My.Forms.WelbeRa.Shi_Name(j) = "横浜市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        ' Unlike Chiba, the values do not form a single ascending run. Index 0 is 34, indices 1 to
        ' 4 drop to 32, and indices 5 to 28 return to 34.
        My.Forms.WelbeRa.Shi_Name(j) = "山北町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "津久井町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "相模湖町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "藤野町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "川崎市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "平塚市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "鎌倉市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "藤沢市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "小田原市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "茅ヶ崎市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "相模原市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "秦野市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "厚木市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "大和市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "伊勢原市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "海老名市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "座間市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "南足柄市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "綾瀬市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "高座郡" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "中郡" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "中井町" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "大井町" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "松田町" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "開成町" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "足柄下郡" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "愛甲郡" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "城山町" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        ' Indices 29 to 32 carry 36, the highest value in this set.
        My.Forms.WelbeRa.Shi_Name(j) = "横須賀市" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "逗子市" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "三浦市" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "三浦郡" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1
        ' Sets Shi_Cnt to 33, so readers stop before any leftover slots from a longer prefecture.
        My.Forms.WelbeRa.Shi_Cnt = j
    End Sub

    ''' <summary>
    ''' Loads Tokyo's 38 entries, indices 0 to 37, into the shared arrays and sets Shi_Cnt to 38.
    ''' Its values span the widest range of the three routines, from 30 to 42. Calling it after
    ''' Chiba leaves Chiba's entries at indices 38 to 51 past the count.
    ''' </summary>
    Sub Tokyo()
        Dim j As Short = 0
        ' The name uses full-width digits. An ordinal comparison against the same text written
        ' with half-width digits would not match this entry.
        My.Forms.WelbeRa.Shi_Name(j) = "２３区" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        ' Indices 1 to 11 carry 32, and indices 12 to 27 carry 34.
        My.Forms.WelbeRa.Shi_Name(j) = "八王子市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "立川市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "昭島市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "日野市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "東村山市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "福生市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "東大和市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "武蔵村山市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "羽村市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "あきる野市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "瑞穂町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "武蔵野市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "三鷹市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "府中市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "調布市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "町田市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "小金井市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "小平市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "国分寺市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "国立市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "田無市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "保谷市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "狛江市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "清瀬市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "東久留米市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "多摩市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "稲城市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        ' Indices 28 to 33 carry 38. Indices 34 to 36 carry 42, the largest value any routine in
        ' this module writes.
        My.Forms.WelbeRa.Shi_Name(j) = "大島町" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "利島町" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "新島村" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "神津島村" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "三宅村" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "御蔵島村" : My.Forms.WelbeRa.Shi_V0(j) = 38 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "八丈町" : My.Forms.WelbeRa.Shi_V0(j) = 42 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "青ヶ島村" : My.Forms.WelbeRa.Shi_V0(j) = 42 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "小笠原村" : My.Forms.WelbeRa.Shi_V0(j) = 42 : j = j + 1
        ' The final entry, index 37, holds 30, the smallest value in this module. Its index shifts
        ' if entries are inserted above this line.
        My.Forms.WelbeRa.Shi_Name(j) = "その他" : My.Forms.WelbeRa.Shi_V0(j) = 30 : j = j + 1
        ' j is 38 here. The count comes from the counter rather than a literal, so adding or
        ' removing a line keeps Shi_Cnt correct as long as the arrays have room.
        My.Forms.WelbeRa.Shi_Cnt = j
    End Sub

End Module
