' Fills parallel arrays on the WelbeRa form's default instance with a fixed table of place-name
' strings and four numeric values per name. S_Gifu writes one row per statement, using a single
' running index j, and finishes by storing the row count. Every named row takes one of three
' repeated value sets. The final row uses a fourth set found nowhere else. The arrays are filled
' in place and nothing is returned, so the form's code sees only the data this method leaves
' behind.
Imports System.Math

Partial Module St_snow

    ''' <summary>
    ''' Fills the coefficient table on the WelbeRa form for this prefecture. It overwrites indices 0
    ''' to 60 of the five arrays and sets S_Shi_Cnt to the number of rows written.
    ''' </summary>
    Sub S_Gifu()
        ' j serves as both the write position and the final row count. Because it starts at 0, the
        ' bracketed numbers in the trailing comments run one ahead of the index: row [1] lands at
        ' index 0 and row [61] at index 60. Int16 holds 61 rows with plenty of room.
        Dim j As Int16 = 0
        ' Each statement writes all five arrays at the same j before j += 1, which keeps the
        ' arrays aligned row by row. Moving the increment or leaving out one assignment would
        ' shift every later row in that array. Every array needs at least 61 slots, or a later
        ' statement throws IndexOutOfRangeException. This row uses the first value set, 0.0052 /
        ' 2.97 / 0.29 / 40, which 17 rows share in total.
        My.Forms.WelbeRa.S_Shi_Name(j) = "岐阜市" : My.Forms.WelbeRa.S_Alph(j) = 0.0052 : My.Forms.WelbeRa.S_Beta(j) = 2.97 : My.Forms.WelbeRa.S_Ganm(j) = 0.29 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1     '[1]
        ' This row uses the second value set, 0.0005 / -0.06 / 0.28 / 40, which 27 rows share. It
        ' is the most common set in the table.
        My.Forms.WelbeRa.S_Shi_Name(j) = "明智町" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1   '[2]
        ' This row uses the third value set, 0.0019 / 0 / -0.16 / 0, which 16 rows share. It is
        ' the only set in which S_Beta and S_R are both 0. It is also the only set with a negative
        ' S_Ganm.
        My.Forms.WelbeRa.S_Shi_Name(j) = "朝日村" : My.Forms.WelbeRa.S_Alph(j) = 0.0019 : My.Forms.WelbeRa.S_Beta(j) = 0 : My.Forms.WelbeRa.S_Ganm(j) = -0.16 : My.Forms.WelbeRa.S_R(j) = 0 : j += 1       '[3]
        ' The rows are not grouped by value set, so an index alone does not tell which set it
        ' holds. Each name string appears only once, so every name maps to exactly one index.
        My.Forms.WelbeRa.S_Shi_Name(j) = "板取村" : My.Forms.WelbeRa.S_Alph(j) = 0.0052 : My.Forms.WelbeRa.S_Beta(j) = 2.97 : My.Forms.WelbeRa.S_Ganm(j) = 0.29 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1   '[4]
        My.Forms.WelbeRa.S_Shi_Name(j) = "岩村町" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1   '[5]
        My.Forms.WelbeRa.S_Shi_Name(j) = "蛭川村" : My.Forms.WelbeRa.S_Alph(j) = 0.0019 : My.Forms.WelbeRa.S_Beta(j) = 0 : My.Forms.WelbeRa.S_Ganm(j) = -0.16 : My.Forms.WelbeRa.S_R(j) = 0 : j += 1       '[6]
        My.Forms.WelbeRa.S_Shi_Name(j) = "大垣市" : My.Forms.WelbeRa.S_Alph(j) = 0.0052 : My.Forms.WelbeRa.S_Beta(j) = 2.97 : My.Forms.WelbeRa.S_Ganm(j) = 0.29 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1   '[7]
        My.Forms.WelbeRa.S_Shi_Name(j) = "加子母村" : My.Forms.WelbeRa.S_Alph(j) = 0.0019 : My.Forms.WelbeRa.S_Beta(j) = 0 : My.Forms.WelbeRa.S_Ganm(j) = -0.16 : My.Forms.WelbeRa.S_R(j) = 0 : j += 1    '[8]
        ' This row and 可児市 at index 45 are separate rows with different names. Both happen to
        ' carry the second value set.
        My.Forms.WelbeRa.S_Shi_Name(j) = "可児郡" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1   '[9]
        My.Forms.WelbeRa.S_Shi_Name(j) = "上之保村" : My.Forms.WelbeRa.S_Alph(j) = 0.0019 : My.Forms.WelbeRa.S_Beta(j) = 0 : My.Forms.WelbeRa.S_Ganm(j) = -0.16 : My.Forms.WelbeRa.S_R(j) = 0 : j += 1    '[10]
        My.Forms.WelbeRa.S_Shi_Name(j) = "上矢作町" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1 '[11]
        My.Forms.WelbeRa.S_Shi_Name(j) = "川上村" : My.Forms.WelbeRa.S_Alph(j) = 0.0019 : My.Forms.WelbeRa.S_Beta(j) = 0 : My.Forms.WelbeRa.S_Ganm(j) = -0.16 : My.Forms.WelbeRa.S_R(j) = 0 : j += 1      '[12]
        ' This row is at index 12. It repeats the first value set unchanged, so changing one row's
        ' values does not affect any other row with the same numbers.
        My.Forms.WelbeRa.S_Shi_Name(j) = "清見村" : My.Forms.WelbeRa.S_Alph(j) = 0.0052 : My.Forms.WelbeRa.S_Beta(j) = 2.97 : My.Forms.WelbeRa.S_Ganm(j) = 0.29 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1   '[13]
        My.Forms.WelbeRa.S_Shi_Name(j) = "串原村" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[14]
        My.Forms.WelbeRa.S_Shi_Name(j) = "郡上郡" : My.Forms.WelbeRa.S_Alph(j) = 0.0052 : My.Forms.WelbeRa.S_Beta(j) = 2.97 : My.Forms.WelbeRa.S_Ganm(j) = 0.29 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1   '[15]
        My.Forms.WelbeRa.S_Shi_Name(j) = "神戸町" : My.Forms.WelbeRa.S_Alph(j) = 0.0052 : My.Forms.WelbeRa.S_Beta(j) = 2.97 : My.Forms.WelbeRa.S_Ganm(j) = 0.29 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1   '[16]
        My.Forms.WelbeRa.S_Shi_Name(j) = "坂下町" : My.Forms.WelbeRa.S_Alph(j) = 0.0019 : My.Forms.WelbeRa.S_Beta(j) = 0 : My.Forms.WelbeRa.S_Ganm(j) = -0.16 : My.Forms.WelbeRa.S_R(j) = 0 : j += 1     '[17]
        My.Forms.WelbeRa.S_Shi_Name(j) = "白川町" : My.Forms.WelbeRa.S_Alph(j) = 0.0019 : My.Forms.WelbeRa.S_Beta(j) = 0 : My.Forms.WelbeRa.S_Ganm(j) = -0.16 : My.Forms.WelbeRa.S_R(j) = 0 : j += 1     '[18]
        ' Each value is a literal on its own row, so editing a shared set means changing every row
        ' that uses it. Checking one row of each set is not enough.
        My.Forms.WelbeRa.S_Shi_Name(j) = "関市" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1    '[19]
        My.Forms.WelbeRa.S_Shi_Name(j) = "荘川村" : My.Forms.WelbeRa.S_Alph(j) = 0.0052 : My.Forms.WelbeRa.S_Beta(j) = 2.97 : My.Forms.WelbeRa.S_Ganm(j) = 0.29 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1   '[20]
        My.Forms.WelbeRa.S_Shi_Name(j) = "高根村" : My.Forms.WelbeRa.S_Alph(j) = 0.0019 : My.Forms.WelbeRa.S_Beta(j) = 0 : My.Forms.WelbeRa.S_Ganm(j) = -0.16 : My.Forms.WelbeRa.S_R(j) = 0 : j += 1     '[21]
        ' This row is at index 21 and uses the third set. Row [21] at index 20 uses that set as
        ' well, so two adjacent indices can share values.
        My.Forms.WelbeRa.S_Shi_Name(j) = "高山市" : My.Forms.WelbeRa.S_Alph(j) = 0.0019 : My.Forms.WelbeRa.S_Beta(j) = 0 : My.Forms.WelbeRa.S_Ganm(j) = -0.16 : My.Forms.WelbeRa.S_R(j) = 0 : j += 1     '[22]
        My.Forms.WelbeRa.S_Shi_Name(j) = "多治見市" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1 '[23]
        My.Forms.WelbeRa.S_Shi_Name(j) = "丹生川村" : My.Forms.WelbeRa.S_Alph(j) = 0.0019 : My.Forms.WelbeRa.S_Beta(j) = 0 : My.Forms.WelbeRa.S_Ganm(j) = -0.16 : My.Forms.WelbeRa.S_R(j) = 0 : j += 1   '[24]
        ' 土岐郡 here, at index 24, and 土岐市 at index 53 differ only in their last character. They are
        ' separate entries that happen to share the second set.
        My.Forms.WelbeRa.S_Shi_Name(j) = "土岐郡" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[25]
        My.Forms.WelbeRa.S_Shi_Name(j) = "中津川市" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1 '[26]
        My.Forms.WelbeRa.S_Shi_Name(j) = "東白川村" : My.Forms.WelbeRa.S_Alph(j) = 0.0019 : My.Forms.WelbeRa.S_Beta(j) = 0 : My.Forms.WelbeRa.S_Ganm(j) = -0.16 : My.Forms.WelbeRa.S_R(j) = 0 : j += 1   '[27]
        My.Forms.WelbeRa.S_Shi_Name(j) = "久々野町" : My.Forms.WelbeRa.S_Alph(j) = 0.0019 : My.Forms.WelbeRa.S_Beta(j) = 0 : My.Forms.WelbeRa.S_Ganm(j) = -0.16 : My.Forms.WelbeRa.S_R(j) = 0 : j += 1   '[28]
        My.Forms.WelbeRa.S_Shi_Name(j) = "武儀町" : My.Forms.WelbeRa.S_Alph(j) = 0.0019 : My.Forms.WelbeRa.S_Beta(j) = 0 : My.Forms.WelbeRa.S_Ganm(j) = -0.16 : My.Forms.WelbeRa.S_R(j) = 0 : j += 1     '[29]
        My.Forms.WelbeRa.S_Shi_Name(j) = "福岡町" : My.Forms.WelbeRa.S_Alph(j) = 0.0019 : My.Forms.WelbeRa.S_Beta(j) = 0 : My.Forms.WelbeRa.S_Ganm(j) = -0.16 : My.Forms.WelbeRa.S_R(j) = 0 : j += 1     '[30]
        ' This row is at index 30 and uses the first set. It sits between rows of the third set,
        ' which shows again that sets are interleaved rather than grouped.
        My.Forms.WelbeRa.S_Shi_Name(j) = "武芸川町" : My.Forms.WelbeRa.S_Alph(j) = 0.0052 : My.Forms.WelbeRa.S_Beta(j) = 2.97 : My.Forms.WelbeRa.S_Ganm(j) = 0.29 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1 '[31]
        My.Forms.WelbeRa.S_Shi_Name(j) = "付知町" : My.Forms.WelbeRa.S_Alph(j) = 0.0019 : My.Forms.WelbeRa.S_Beta(j) = 0 : My.Forms.WelbeRa.S_Ganm(j) = -0.16 : My.Forms.WelbeRa.S_R(j) = 0 : j += 1     '[32]
        My.Forms.WelbeRa.S_Shi_Name(j) = "不破郡" : My.Forms.WelbeRa.S_Alph(j) = 0.0052 : My.Forms.WelbeRa.S_Beta(j) = 2.97 : My.Forms.WelbeRa.S_Ganm(j) = 0.29 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[33]
        My.Forms.WelbeRa.S_Shi_Name(j) = "洞戸村" : My.Forms.WelbeRa.S_Alph(j) = 0.0052 : My.Forms.WelbeRa.S_Beta(j) = 2.97 : My.Forms.WelbeRa.S_Ganm(j) = 0.29 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[34]
        My.Forms.WelbeRa.S_Shi_Name(j) = "本巣郡" : My.Forms.WelbeRa.S_Alph(j) = 0.0052 : My.Forms.WelbeRa.S_Beta(j) = 2.97 : My.Forms.WelbeRa.S_Ganm(j) = 0.29 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[35]
        ' This row, at index 35, is the last one in the table to use the third set. None of the
        ' remaining 25 rows use it.
        My.Forms.WelbeRa.S_Shi_Name(j) = "益田郡" : My.Forms.WelbeRa.S_Alph(j) = 0.0019 : My.Forms.WelbeRa.S_Beta(j) = 0 : My.Forms.WelbeRa.S_Ganm(j) = -0.16 : My.Forms.WelbeRa.S_R(j) = 0 : j += 1     '[36]
        My.Forms.WelbeRa.S_Shi_Name(j) = "美濃市" : My.Forms.WelbeRa.S_Alph(j) = 0.0052 : My.Forms.WelbeRa.S_Beta(j) = 2.97 : My.Forms.WelbeRa.S_Ganm(j) = 0.29 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[37]
        My.Forms.WelbeRa.S_Shi_Name(j) = "宮村" : My.Forms.WelbeRa.S_Alph(j) = 0.0052 : My.Forms.WelbeRa.S_Beta(j) = 2.97 : My.Forms.WelbeRa.S_Ganm(j) = 0.29 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[38]
        My.Forms.WelbeRa.S_Shi_Name(j) = "山岡町" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1   '[39]
        My.Forms.WelbeRa.S_Shi_Name(j) = "山県郡" : My.Forms.WelbeRa.S_Alph(j) = 0.0052 : My.Forms.WelbeRa.S_Beta(j) = 2.97 : My.Forms.WelbeRa.S_Ganm(j) = 0.29 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1   '[40]
        My.Forms.WelbeRa.S_Shi_Name(j) = "養老郡" : My.Forms.WelbeRa.S_Alph(j) = 0.0052 : My.Forms.WelbeRa.S_Beta(j) = 2.97 : My.Forms.WelbeRa.S_Ganm(j) = 0.29 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1   '[41]
        My.Forms.WelbeRa.S_Shi_Name(j) = "吉城郡" : My.Forms.WelbeRa.S_Alph(j) = 0.0052 : My.Forms.WelbeRa.S_Beta(j) = 2.97 : My.Forms.WelbeRa.S_Ganm(j) = 0.29 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[42]
        ' From here through row [60], every row uses the second set except row [59] at index 58.
        My.Forms.WelbeRa.S_Shi_Name(j) = "安八町" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1   '[43]
        My.Forms.WelbeRa.S_Shi_Name(j) = "羽島郡" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1   '[44]
        My.Forms.WelbeRa.S_Shi_Name(j) = "羽島市" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1   '[45]
        My.Forms.WelbeRa.S_Shi_Name(j) = "可児市" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1   '[46]
        My.Forms.WelbeRa.S_Shi_Name(j) = "海津郡" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[47]
        My.Forms.WelbeRa.S_Shi_Name(j) = "各務原市" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1 '[48]
        My.Forms.WelbeRa.S_Shi_Name(j) = "恵那市" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[49]
        My.Forms.WelbeRa.S_Shi_Name(j) = "坂祝町" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[50]
        My.Forms.WelbeRa.S_Shi_Name(j) = "七宗町" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[51]
        My.Forms.WelbeRa.S_Shi_Name(j) = "瑞浪市" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[52]
        My.Forms.WelbeRa.S_Shi_Name(j) = "川辺町" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[53]
        My.Forms.WelbeRa.S_Shi_Name(j) = "土岐市" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[54]
        My.Forms.WelbeRa.S_Shi_Name(j) = "八百津町" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[55]
        ' The longest name in the table has five characters. The row's layout is the same as the
        ' others, so name length does not change how the row is written.
        My.Forms.WelbeRa.S_Shi_Name(j) = "美濃加茂市" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[56]
        My.Forms.WelbeRa.S_Shi_Name(j) = "富加町" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[57]
        My.Forms.WelbeRa.S_Shi_Name(j) = "墨俣町" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[58]
        ' This row is at index 58. It is the only first-set row after row [42], breaking the run
        ' of second-set rows.
        My.Forms.WelbeRa.S_Shi_Name(j) = "揖斐郡" : My.Forms.WelbeRa.S_Alph(j) = 0.0052 : My.Forms.WelbeRa.S_Beta(j) = 2.97 : My.Forms.WelbeRa.S_Ganm(j) = 0.29 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[59]
        My.Forms.WelbeRa.S_Shi_Name(j) = "輪之内町" : My.Forms.WelbeRa.S_Alph(j) = 0.0005 : My.Forms.WelbeRa.S_Beta(j) = -0.06 : My.Forms.WelbeRa.S_Ganm(j) = 0.28 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1  '[60]
        ' The final row sits at index 60 and carries its own values, 0.0035 / -2.33 / 2.72 / 40,
        ' which no other row repeats. Its increment takes j from 60 to 61. To keep it last, insert
        ' any new named rows above it.
        My.Forms.WelbeRa.S_Shi_Name(j) = "その他" : My.Forms.WelbeRa.S_Alph(j) = 0.0035 : My.Forms.WelbeRa.S_Beta(j) = -2.33 : My.Forms.WelbeRa.S_Ganm(j) = 2.72 : My.Forms.WelbeRa.S_R(j) = 40 : j += 1   'その他[61]
        ' The count must be stored after the last increment, and it is j rather than j - 1. The
        ' worked count is 17 + 27 + 16 named rows plus this final row, giving 61. The highest
        ' filled index is therefore S_Shi_Cnt - 1, which is 60. This method never clears array
        ' slots past index 60.
        My.Forms.WelbeRa.S_Shi_Cnt = j

    End Sub

End Module
