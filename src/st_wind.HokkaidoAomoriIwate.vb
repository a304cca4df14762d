' Fills the place-name table on the WelbeRa form for one prefecture per call. Shi_Name and Shi_V0
' are parallel arrays, so index j in each holds one place and the number that goes with it. Each
' routine starts writing at index 0 and finishes by storing the count of rows it wrote in Shi_Cnt.
' Because rows are overwritten from 0 and never cleared, a longer earlier table leaves stale rows
' past the new count, and only Shi_Cnt marks where the current table ends. A caller must run the
' routine for the chosen prefecture before reading the arrays.
Partial Module st_wind

    ''' <summary>
    ''' Writes 93 rows, indices 0 to 92, so both form arrays must hold at least 93 elements or the
    ''' write at index 92 fails. Each line stores a name and its value together and then advances j,
    ''' so inserting or deleting a line shifts every later index.
    ''' </summary>
    Public Sub Hokkaido()

        ' j is both the next index to write and, at the end, the row count; Short easily covers
        ' the 93 rows written here.
        Dim j As Short = 0

        ' The first block of 12 rows, indices 0 to 11, all take 32; the trailing letter on each
        ' line is only a tag and is not stored.
        My.Forms.WelbeRa.Shi_Name(j) = "札幌市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "小樽市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "網走市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "留萌市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "稚内市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "江別市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "紋別市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "名寄市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "千歳市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "恵庭市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "北広島市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "石狩市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A

        ' Continues the 32 rows from index 12 through index 54, which is 43 more entries, so the
        ' value 32 covers indices 0 to 54.
        My.Forms.WelbeRa.Shi_Name(j) = "石狩郡" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "厚田郡" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "浜益郡" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "南幌町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "由仁町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "長沼町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "風連町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "下川町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "美深町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "音威子府村" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "中川町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "増毛郡" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "留萌郡" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "苫前郡" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "天塩郡" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "宗谷郡" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "枝幸郡" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "礼文郡" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "利尻郡" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "東藻琴村" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "女満別町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "美幌町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "清里町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "小清水町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "端野町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "佐呂間町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "常呂町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "上湧別町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "湧別町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "興部町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "西興部村" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "雄武町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "追分町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "穂別町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "平取町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "新冠郡" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "静内郡" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "三石郡" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "浦河郡" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "様似郡" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "幌泉郡" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "厚岸町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A
        My.Forms.WelbeRa.Shi_Name(j) = "川上郡" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1 'A

        ' From index 55 the value changes to 34; this block of six rows fills indices 55 to 60.
        My.Forms.WelbeRa.Shi_Name(j) = "函館市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "室蘭市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "苫小牧市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "根室市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "登別市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "伊達市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C

        ' Continues the 34 rows from index 61 to index 78, giving 24 rows at 34 across the two
        ' blocks.
        My.Forms.WelbeRa.Shi_Name(j) = "松前郡" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "上磯郡" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "亀田郡" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "茅部郡" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "斜里町" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "虻田郡" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "共和町" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "積丹郡" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "古平郡" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "余市郡" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "有珠郡" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "白老郡" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "早来町" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "厚真町" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "鵡川町" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "門別町" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "浜中町" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C
        My.Forms.WelbeRa.Shi_Name(j) = "野付郡" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'C

        ' The three D-tagged rows sit at indices 79 to 81 and do not share one value: the first
        ' two store 34 and the third stores 36. The value comes from each line, not from its tag.
        My.Forms.WelbeRa.Shi_Name(j) = "標津郡" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'D
        My.Forms.WelbeRa.Shi_Name(j) = "目梨郡" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'D
        My.Forms.WelbeRa.Shi_Name(j) = "山越郡" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1 'D

        ' Ten rows at indices 82 to 91, each with 36.
        My.Forms.WelbeRa.Shi_Name(j) = "桧山郡" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1 'E
        My.Forms.WelbeRa.Shi_Name(j) = "爾志郡" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1 'E
        My.Forms.WelbeRa.Shi_Name(j) = "久遠郡" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1 'E
        My.Forms.WelbeRa.Shi_Name(j) = "奥尻郡" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1 'E
        My.Forms.WelbeRa.Shi_Name(j) = "瀬棚郡" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1 'E
        My.Forms.WelbeRa.Shi_Name(j) = "島牧郡" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1 'E
        My.Forms.WelbeRa.Shi_Name(j) = "寿都郡" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1 'E
        My.Forms.WelbeRa.Shi_Name(j) = "岩内町" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1 'E
        My.Forms.WelbeRa.Shi_Name(j) = "磯谷郡" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1 'E
        My.Forms.WelbeRa.Shi_Name(j) = "古宇郡" : My.Forms.WelbeRa.Shi_V0(j) = 36 : j = j + 1 'E

        ' The last row, at index 92, is the catch-all entry with 30. New names added above it push
        ' it to a higher index and raise the count set below.
        My.Forms.WelbeRa.Shi_Name(j) = "その他" : My.Forms.WelbeRa.Shi_V0(j) = 30 : j = j + 1 'B-

        ' j is now 93 after the last increment, so Shi_Cnt = 93 and valid indices are 0 to 92.
        My.Forms.WelbeRa.Shi_Cnt = j

    End Sub
    ''' <summary>
    ''' Writes a single row, so the prefecture has one entry covering the whole area instead of a
    ''' per-place list.
    ''' </summary>
    Public Sub Aomori()

        Dim j As Short = 0

        ' Only index 0 is overwritten. If Hokkaido ran earlier, indices 1 to 92 still hold its
        ' rows, and only the count set next limits readers to this one row.
        My.Forms.WelbeRa.Shi_Name(j) = "全域" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1 'D
        ' j is 1 here, so Shi_Cnt = 1.
        My.Forms.WelbeRa.Shi_Cnt = j

    End Sub
    ''' <summary>
    ''' Writes 13 rows, indices 0 to 12, in two value groups followed by a catch-all row. The lines
    ''' carry no letter tags.
    ''' </summary>
    Public Sub Iwate()

        Dim j As Short = 0

        ' Seven rows at indices 0 to 6, each with 32.
        My.Forms.WelbeRa.Shi_Name(j) = "久慈市" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "葛巻町" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "田野畑村" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "普代村" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "野田村" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "山形村" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "二戸郡" : My.Forms.WelbeRa.Shi_V0(j) = 32 : j = j + 1

        ' Indices 7 to 11 take 34, and index 12 is the catch-all row with 30, the same closing
        ' entry and value that Hokkaido uses.
        My.Forms.WelbeRa.Shi_Name(j) = "二戸市" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "軽米町" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "種市町" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "大野村" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "九戸村" : My.Forms.WelbeRa.Shi_V0(j) = 34 : j = j + 1
        My.Forms.WelbeRa.Shi_Name(j) = "その他" : My.Forms.WelbeRa.Shi_V0(j) = 30 : j = j + 1

        ' j is 13 after the catch-all row, so Shi_Cnt = 13; rows left at higher indices by an
        ' earlier, longer table fall outside this count.
        My.Forms.WelbeRa.Shi_Cnt = j

    End Sub


End Module
