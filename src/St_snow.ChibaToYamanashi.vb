' Fills the shared parameter arrays on WelbeRa (name, alpha, beta, gamma and R, one slot per area)
' for one prefecture per call, then records how many slots were written in WelbeRa.S_Shi_Cnt. Each
' sub is self-contained: it writes from index 0 upward with literal values and sets the count
' last, so whichever sub ran most recently decides what the arrays hold. Nothing is cleared first,
' so slots above the new count keep values from an earlier call.
Option Strict Off
Option Explicit On

Partial Module St_snow

    '=========================================================================================
    '
    '　発生頻度／パレート式（D=10cm未満）　山間／平地
    '
    '=========================================================================================
    Public Sub S_Chiba()

        Dim shi As Short
        Dim cnt As Short

        ' cnt is both the next free index and, at the end, the number of entries written; shi
        ' copies it before each block so entry k lands at index k.
        cnt = 0

        shi = cnt
        ' A prefecture with one "全域" entry gets S_Shi_Cnt = 1, so only index 0 counts as filled.
        WelbeRa.S_Shi_Name(shi) = "全域"
        WelbeRa.S_Alph(shi) = 0.0005
        WelbeRa.S_Beta(shi) = -0.06
        WelbeRa.S_Ganm(shi) = 0.28
        WelbeRa.S_R(shi) = 40
        ' cnt + 1 is computed as Integer and narrowed back to Short implicitly, which compiles
        ' only because Option Strict is Off.
        cnt = cnt + 1

        ' Setting the count after the entries means the count never exceeds what this call wrote.
        ' After S_Niigata (count 29), calling this sub drops the count to 1, but indices 1 to 28
        ' still hold Niigata's data.
        WelbeRa.S_Shi_Cnt = cnt

    End Sub
    '=========================================================================================
    '
    '　発生頻度／パレート式（D=10cm未満）　山間／平地
    '
    '=========================================================================================
    Public Sub S_Kanagawa()

        Dim shi As Short
        Dim cnt As Short

        cnt = 0

        shi = cnt
        ' These values match S_Chiba and S_Tokyo exactly, but each sub writes its own literals, so
        ' changing one prefecture does not change the others.
        WelbeRa.S_Shi_Name(shi) = "全域"
        WelbeRa.S_Alph(shi) = 0.0005
        WelbeRa.S_Beta(shi) = -0.06
        WelbeRa.S_Ganm(shi) = 0.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        WelbeRa.S_Shi_Cnt = cnt

    End Sub
    '=========================================================================================
    '
    '　発生頻度／パレート式（D=10cm未満）　山間／平地
    '
    '=========================================================================================
    Public Sub S_Tokyo()

        Dim shi As Short
        Dim cnt As Short

        cnt = 0

        shi = cnt
        ' Same single-entry values as S_Chiba and S_Kanagawa: alpha 0.0005, beta -0.06, gamma
        ' 0.28, R 40.
        WelbeRa.S_Shi_Name(shi) = "全域"
        WelbeRa.S_Alph(shi) = 0.0005
        WelbeRa.S_Beta(shi) = -0.06
        WelbeRa.S_Ganm(shi) = 0.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        WelbeRa.S_Shi_Cnt = cnt

    End Sub
    '=========================================================================================
    '
    '　発生頻度／パレート式（D=10cm未満）　山間／平地
    '
    '=========================================================================================
    Public Sub S_Niigata()

        Dim shi As Short
        Dim cnt As Short

        cnt = 0

        ' This sub writes 29 entries at indices 0 to 28, so every WelbeRa array it touches must
        ' accept index 28, or the assignment fails.
        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "青海町"
        ' This alpha/beta/gamma/R set (0.0035, -2.33, 2.72, 40) is repeated for 青海町, 糸魚川市 and 能生町.
        WelbeRa.S_Alph(shi) = 0.0035
        WelbeRa.S_Beta(shi) = -2.33
        WelbeRa.S_Ganm(shi) = 2.72
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "板尾市"
        ' The set 0.01, -1.2, 2.28, 40 is used by 22 of the 29 entries. Changing it means editing
        ' each of those blocks separately.
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "糸魚川市"
        WelbeRa.S_Alph(shi) = 0.0035
        WelbeRa.S_Beta(shi) = -2.33
        WelbeRa.S_Ganm(shi) = 2.72
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "上川村"
        ' The set 0.0028, -4.77, 2.52 is the one group with R = 20. It is shared by 上川村, 鹿瀬町 and
        ' 津川町.
        WelbeRa.S_Alph(shi) = 0.0028
        WelbeRa.S_Beta(shi) = -4.77
        WelbeRa.S_Ganm(shi) = 2.52
        WelbeRa.S_R(shi) = 20
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "加茂市"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "北魚沼郡"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "黒川村"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "五泉市"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "古志郡"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "栄町"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "笹神村"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "三川村"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "三条市"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "鹿瀬町"
        WelbeRa.S_Alph(shi) = 0.0028
        WelbeRa.S_Beta(shi) = -4.77
        WelbeRa.S_Ganm(shi) = 2.52
        ' R is 20 here, the same as 上川村 and 津川町, unlike the 40 used by most entries.
        WelbeRa.S_R(shi) = 20
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "下田村"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "小千谷市"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "新発田市"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "関川村"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "田上町"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "津川町"
        WelbeRa.S_Alph(shi) = 0.0028
        WelbeRa.S_Beta(shi) = -4.77
        WelbeRa.S_Ganm(shi) = 2.52
        WelbeRa.S_R(shi) = 20
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "十日町市"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "豊浦町"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "中魚沼郡"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "能生町"
        WelbeRa.S_Alph(shi) = 0.0035
        WelbeRa.S_Beta(shi) = -2.33
        WelbeRa.S_Ganm(shi) = 2.72
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "南魚沼郡"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "見附市"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "村松町"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        WelbeRa.S_Shi_Name(shi) = "安田町"
        WelbeRa.S_Alph(shi) = 0.01
        WelbeRa.S_Beta(shi) = -1.2
        WelbeRa.S_Ganm(shi) = 2.28
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        shi = cnt
        ' "その他" is written last, at index 28, with its own set (0.0052, -3.22, 2.65, R 20).
        ' Inserting a named area before it moves it to a higher index and raises the count.
        WelbeRa.S_Shi_Name(shi) = "その他"
        WelbeRa.S_Alph(shi) = 0.0052
        WelbeRa.S_Beta(shi) = -3.22
        WelbeRa.S_Ganm(shi) = 2.65
        WelbeRa.S_R(shi) = 20
        cnt = cnt + 1

        ' cnt is 29 here. After each block's increment it equals one past the last index written.
        WelbeRa.S_Shi_Cnt = cnt

    End Sub
    '=========================================================================================
    '
    '　発生頻度／パレート式（D=10cm未満）　山間／平地
    '
    '=========================================================================================
    Public Sub S_Yamanashi()

        Dim shi As Short
        Dim cnt As Short

        cnt = 0

        shi = cnt
        ' Yamanashi has one entry like Chiba, but only alpha (0.0005) and R (40) match. Beta is
        ' positive (6.26) and gamma is 0.12.
        WelbeRa.S_Shi_Name(shi) = "全域"
        WelbeRa.S_Alph(shi) = 0.0005
        WelbeRa.S_Beta(shi) = 6.26
        WelbeRa.S_Ganm(shi) = 0.12
        WelbeRa.S_R(shi) = 40
        cnt = cnt + 1

        ' The count is 1, so as with the other single-entry subs, slots left from a larger earlier
        ' call are not cleared.
        WelbeRa.S_Shi_Cnt = cnt

    End Sub
End Module
