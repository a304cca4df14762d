' Fills the shared WelbeRa tables with one prefecture's place names, each paired with a numeric
' value, using one Sub per prefecture. Each Sub writes names into Shi_Name and values into Shi_V0
' at matching indexes from 0 upward. It then stores the number of entries it wrote in Shi_Cnt, so
' these three fields together describe one loaded list. Calls don't accumulate: the Sub that ran
' last owns the lists, and its count is the only thing that separates its entries from leftovers
' of a longer earlier load. The arrays must already be allocated large enough before any call, and
' Option Strict Off is what lets the Int16 counter take back the Integer result of i = i + 1.
Option Strict Off
Option Explicit On
Partial Module st_wind
    ''' <summary>
    ''' Loads Osaka's entries into the shared WelbeRa.Shi_Name and WelbeRa.Shi_V0 lists, starting at
    ''' index 0. This writes 41 entries (indexes 0 to 40), so both arrays must hold at least 41
    ''' elements. Earlier entries are overwritten, and nothing past index 40 is cleared.
    ''' </summary>
    Public Sub Osaka()
        ' The counter i serves both as the write index and, after the final increment, as the
        ' entry count. Each pair is written at i before i advances, so the last pair lands at
        ' Shi_Cnt - 1.
        Dim i As Int16
        i = 0
        ' Index 0 gets 34, indexes 1 to 13 all get 32, and indexes 14 to 40 get 34 again, so the
        ' values fall into runs rather than being mixed entry by entry.
        WelbeRa.Shi_Name(i) = "大阪市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "高槻市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "枚方市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "八尾市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "寝屋川市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "大東市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "柏原市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "東大阪市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "四条畷市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "交野市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "三島郡"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "太子町"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "河南町"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "千早赤阪村"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "堺市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "岸和田市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "豊中市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "池田市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "吹田市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "泉大津市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "貝塚市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "守口市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "茨木市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "泉佐野市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "富田林市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "河内長野市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "松原市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "和泉市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "箕面市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "羽曳野市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "門真市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "摂津市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "高石市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "藤井寺市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "泉南市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "大阪狭山市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "阪南市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "豊能郡"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "泉北郡"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "泉南郡"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "美原町"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        ' i is 41 after the 41st increment, so Shi_Cnt becomes 41. Unlike the other four Subs,
        ' this list has no その他 entry and no value of 30; every value here is 32 or 34.
        WelbeRa.Shi_Cnt = i
    End Sub
    ''' <summary>
    ''' Loads Hyogo's list the same way, with 41 entries at indexes 0 to 40, so the arrays need at
    ''' least 41 elements here as well. Index 0 has 34, indexes 1 to 20 have 32, indexes 21 to 39
    ''' have 34, and the last index holds the その他 entry with 30.
    ''' </summary>
    Public Sub Hyogo()
        Dim i As Int16
        i = 0
        WelbeRa.Shi_Name(i) = "神戸市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "姫路市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "相生市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "豊岡市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "龍野市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "赤穂市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "西脇市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "加西市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "篠山市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "多可郡"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "飾磨郡"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "神崎郡"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "揖保郡"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "赤穂郡"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "宍栗郡"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "城崎郡"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "出石郡"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "美方郡"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "養父郡"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "朝来郡"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "氷上郡"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "尼崎市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "明石市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "西宮市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "洲本市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "芦屋市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "伊丹市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "宝塚市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "加古川市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "三木市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "高砂市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "川西市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "小野市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "三田市"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "川辺郡"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "美嚢郡"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "加東郡"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "加古郡"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "津名郡"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "三原郡"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        ' The その他 entry is written last, so it sits at index 40, which equals Shi_Cnt - 1 once
        ' this Sub returns.
        WelbeRa.Shi_Name(i) = "その他"
        WelbeRa.Shi_V0(i) = 30
        i = i + 1
        WelbeRa.Shi_Cnt = i
    End Sub
    ''' <summary>
    ''' Loads Tottori's seven entries at indexes 0 to 6 and sets Shi_Cnt to 7. All six named entries
    ''' get 32, and the その他 entry at index 6 gets 30. Only indexes 0 to 6 are touched, so if Osaka
    ''' or Hyogo ran earlier, indexes 7 to 40 still hold their names and values, and only Shi_Cnt
    ''' marks them as outside the current list.
    ''' </summary>
    Public Sub Tottori()
        Dim i As Int16
        i = 0
        WelbeRa.Shi_Name(i) = "鳥取市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "岩美郡"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "郡家町"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "船岡町"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "八東町"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "若桜町"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "その他"
        WelbeRa.Shi_V0(i) = 30
        i = i + 1
        WelbeRa.Shi_Cnt = i
    End Sub
    ''' <summary>
    ''' Loads Shimane's eight entries and sets Shi_Cnt to 8. Indexes 0 to 3 get 32, indexes 4 to 6
    ''' get 34, and the その他 entry at index 7 gets 30.
    ''' </summary>
    Public Sub Shimane()
        Dim i As Int16
        i = 0
        WelbeRa.Shi_Name(i) = "益田市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "匹見町"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "日原町"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "隠岐郡"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "津和野町"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "柿木村"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "六日市町"
        WelbeRa.Shi_V0(i) = 34
        i = i + 1
        WelbeRa.Shi_Name(i) = "その他"
        WelbeRa.Shi_V0(i) = 30
        i = i + 1
        WelbeRa.Shi_Cnt = i
    End Sub
    ''' <summary>
    ''' Loads Okayama's eleven entries at indexes 0 to 10 and sets Shi_Cnt to 11. Indexes 0 to 9 all
    ''' get 32, and the その他 entry at index 10 gets 30.
    ''' </summary>
    Public Sub Okayama()
        Dim i As Int16
        i = 0
        WelbeRa.Shi_Name(i) = "岡山市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "倉敷市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "玉野市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "笠岡市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "備前市"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "日生町"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "邑久郡"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "児島郡"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "都窪郡"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "浅口郡"
        WelbeRa.Shi_V0(i) = 32
        i = i + 1
        WelbeRa.Shi_Name(i) = "その他"
        WelbeRa.Shi_V0(i) = 30
        i = i + 1
        ' Shi_Cnt is assigned only after every pair is written. If a write fails partway, for
        ' example on an index past the array bounds, Shi_Cnt keeps the previous Sub's count while
        ' the arrays already hold a mix of both lists.
        WelbeRa.Shi_Cnt = i
    End Sub
End Module
