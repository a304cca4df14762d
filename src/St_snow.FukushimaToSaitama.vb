' Loads the shared WelbeRa place tables for one prefecture at a time. Each Sub writes a name and
' four numbers (S_Alph, S_Beta, S_Ganm, S_R) at the same index across five parallel arrays, moves
' a Short index forward, and finally stores that index in S_Shi_Cnt. None of the Subs call each
' other or keep state of their own, so the last one called decides what the tables hold. Many rows
' repeat the same set of four values, so different names often give the same numbers.
Partial Module St_snow

    ''' <summary>
    ''' Overwrites the shared place tables from index 0 and sets S_Shi_Cnt to the number of rows
    ''' written. Entries left past that count by an earlier, longer prefecture stay in the arrays,
    ''' so readers must stop at S_Shi_Cnt. This list writes 25 rows, so every WelbeRa array must
    ''' hold at least 25 elements.
    ''' </summary>
    Sub S_Fukushima()
        ' The index starts at 0 and goes up by one after each row, so after n rows it equals n and
        ' can be used as the count with no extra step.
        Dim i As Short = 0

        ' Most rows in this list use the set 0.0019 / 0.15 / 0.17 / 40. The other rows either use
        ' the 0.0028 / -4.77 / 2.52 / 20 set or are the final catch-all row.
        WelbeRa.S_Shi_Name(i) = "福島市" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "安達郡" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "石川郡" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "いわき市" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "岩瀬郡" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        ' This is the first row with the second value set, which is also the only set here with
        ' S_R at 20 instead of 40. 高郷村, 只見町, 西会津町, 熱塩加納村, 三島町 and 山都町 use the same four values.
        WelbeRa.S_Shi_Name(i) = "金山町" : WelbeRa.S_Alph(i) = 0.0028 : WelbeRa.S_Beta(i) = -4.77 : WelbeRa.S_Ganm(i) = 2.52 : WelbeRa.S_R(i) = 20
        i += 1
        WelbeRa.S_Shi_Name(i) = "郡山市" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "白河市" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "須賀川市" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "相馬郡" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "相馬市" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "高郷村" : WelbeRa.S_Alph(i) = 0.0028 : WelbeRa.S_Beta(i) = -4.77 : WelbeRa.S_Ganm(i) = 2.52 : WelbeRa.S_R(i) = 20
        i += 1
        WelbeRa.S_Shi_Name(i) = "只見町" : WelbeRa.S_Alph(i) = 0.0028 : WelbeRa.S_Beta(i) = -4.77 : WelbeRa.S_Ganm(i) = 2.52 : WelbeRa.S_R(i) = 20
        i += 1
        WelbeRa.S_Shi_Name(i) = "伊達郡" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "田村郡" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "西会津町" : WelbeRa.S_Alph(i) = 0.0028 : WelbeRa.S_Beta(i) = -4.77 : WelbeRa.S_Ganm(i) = 2.52 : WelbeRa.S_R(i) = 20
        i += 1
        WelbeRa.S_Shi_Name(i) = "西白河郡" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "二本松市" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "熱塩加納村" : WelbeRa.S_Alph(i) = 0.0028 : WelbeRa.S_Beta(i) = -4.77 : WelbeRa.S_Ganm(i) = 2.52 : WelbeRa.S_R(i) = 20
        i += 1
        WelbeRa.S_Shi_Name(i) = "原町市" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "東白川郡" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "双葉郡" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "三島町" : WelbeRa.S_Alph(i) = 0.0028 : WelbeRa.S_Beta(i) = -4.77 : WelbeRa.S_Ganm(i) = 2.52 : WelbeRa.S_R(i) = 20
        i += 1
        WelbeRa.S_Shi_Name(i) = "山都町" : WelbeRa.S_Alph(i) = 0.0028 : WelbeRa.S_Beta(i) = -4.77 : WelbeRa.S_Ganm(i) = 2.52 : WelbeRa.S_R(i) = 20
        i += 1
        ' The catch-all row comes last and has values no other row in this list has, with S_Beta
        ' at 23. A reader that stops at S_Shi_Cnt still reaches this row, because it is written
        ' before the count is stored.
        WelbeRa.S_Shi_Name(i) = "その他" : WelbeRa.S_Alph(i) = 0.0026 : WelbeRa.S_Beta(i) = 23 : WelbeRa.S_Ganm(i) = 0.34 : WelbeRa.S_R(i) = 40
        i += 1
        ' Worked count: 25 rows raise i from 0 to 25, so S_Shi_Cnt is 25 and the last valid index
        ' is 24.
        WelbeRa.S_Shi_Cnt = i
    End Sub

    ''' <summary>
    ''' Writes a single row, so S_Shi_Cnt becomes 1. If this runs right after S_Fukushima, indices 1
    ''' to 24 still hold Fukushima rows, and only the count keeps a reader from using them.
    ''' </summary>
    Sub S_Tochigi()
        Dim i As Short = 0
        ' The same four values appear in S_Saitama's only row and in the catch-all rows of S_Gunma
        ' and S_Ibaragi.
        WelbeRa.S_Shi_Name(i) = "全域" : WelbeRa.S_Alph(i) = 0.0005 : WelbeRa.S_Beta(i) = -0.06 : WelbeRa.S_Ganm(i) = 0.28 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Cnt = i
    End Sub

    ''' <summary>
    ''' Writes 14 rows: one row with its own values, twelve rows that share a set, and a catch-all
    ''' row at the end.
    ''' </summary>
    Sub S_Gunma()
        Dim i As Short = 0
        ' This is the only row in the file with S_Alph at 0.0052 and S_Beta at 2.97.
        WelbeRa.S_Shi_Name(i) = "水上町" : WelbeRa.S_Alph(i) = 0.0052 : WelbeRa.S_Beta(i) = 2.97 : WelbeRa.S_Ganm(i) = 0.29 : WelbeRa.S_R(i) = 40
        i += 1
        ' This row and the eleven after it set S_Beta and S_R to 0 and S_Ganm to -0.16. They are
        ' the only rows in this file with a zero S_R or a negative S_Ganm.
        WelbeRa.S_Shi_Name(i) = "新治村" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0 : WelbeRa.S_Ganm(i) = -0.16 : WelbeRa.S_R(i) = 0
        i += 1
        WelbeRa.S_Shi_Name(i) = "片品村" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0 : WelbeRa.S_Ganm(i) = -0.16 : WelbeRa.S_R(i) = 0
        i += 1
        WelbeRa.S_Shi_Name(i) = "川場村" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0 : WelbeRa.S_Ganm(i) = -0.16 : WelbeRa.S_R(i) = 0
        i += 1
        WelbeRa.S_Shi_Name(i) = "草津町" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0 : WelbeRa.S_Ganm(i) = -0.16 : WelbeRa.S_R(i) = 0
        i += 1
        WelbeRa.S_Shi_Name(i) = "昭和村" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0 : WelbeRa.S_Ganm(i) = -0.16 : WelbeRa.S_R(i) = 0
        i += 1
        WelbeRa.S_Shi_Name(i) = "白沢村" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0 : WelbeRa.S_Ganm(i) = -0.16 : WelbeRa.S_R(i) = 0
        i += 1
        WelbeRa.S_Shi_Name(i) = "高山村" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0 : WelbeRa.S_Ganm(i) = -0.16 : WelbeRa.S_R(i) = 0
        i += 1
        WelbeRa.S_Shi_Name(i) = "月夜野町" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0 : WelbeRa.S_Ganm(i) = -0.16 : WelbeRa.S_R(i) = 0
        i += 1
        WelbeRa.S_Shi_Name(i) = "利根村" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0 : WelbeRa.S_Ganm(i) = -0.16 : WelbeRa.S_R(i) = 0
        i += 1
        WelbeRa.S_Shi_Name(i) = "中之条町" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0 : WelbeRa.S_Ganm(i) = -0.16 : WelbeRa.S_R(i) = 0
        i += 1
        WelbeRa.S_Shi_Name(i) = "沼田市" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0 : WelbeRa.S_Ganm(i) = -0.16 : WelbeRa.S_R(i) = 0
        i += 1
        WelbeRa.S_Shi_Name(i) = "六合村" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0 : WelbeRa.S_Ganm(i) = -0.16 : WelbeRa.S_R(i) = 0
        i += 1
        ' Unlike Fukushima's catch-all row, this one reuses the set from S_Tochigi's single row.
        WelbeRa.S_Shi_Name(i) = "その他" : WelbeRa.S_Alph(i) = 0.0005 : WelbeRa.S_Beta(i) = -0.06 : WelbeRa.S_Ganm(i) = 0.28 : WelbeRa.S_R(i) = 40
        i += 1
        ' The 14 rows give S_Shi_Cnt = 14, so indices 14 onward keep whatever an earlier, longer
        ' list wrote there.
        WelbeRa.S_Shi_Cnt = i
    End Sub

    ''' <summary>
    ''' Writes 12 rows: eleven named places that share one value set, then a catch-all row.
    ''' </summary>
    Sub S_Ibaragi()
        Dim i As Short = 0
        ' Each named row here reuses the most common Fukushima set, 0.0019 / 0.15 / 0.17 / 40.
        WelbeRa.S_Shi_Name(i) = "大宮町" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "緒川村" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "御前山村" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "北茨城市" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "久慈郡" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "高荻市" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "多賀郡" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "常陸太田市" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "日立市" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "美和村" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        WelbeRa.S_Shi_Name(i) = "山片町" : WelbeRa.S_Alph(i) = 0.0019 : WelbeRa.S_Beta(i) = 0.15 : WelbeRa.S_Ganm(i) = 0.17 : WelbeRa.S_R(i) = 40
        i += 1
        ' The catch-all row switches to the 0.0005 / -0.06 / 0.28 / 40 set, as in S_Gunma.
        WelbeRa.S_Shi_Name(i) = "その他" : WelbeRa.S_Alph(i) = 0.0005 : WelbeRa.S_Beta(i) = -0.06 : WelbeRa.S_Ganm(i) = 0.28 : WelbeRa.S_R(i) = 40
        i += 1
        ' The 12 rows give S_Shi_Cnt = 12.
        WelbeRa.S_Shi_Cnt = i
    End Sub

    ''' <summary>
    ''' Has the same single row and the same count of 1 as S_Tochigi, so after either call the valid
    ''' part of the tables is identical.
    ''' </summary>
    Sub S_Saitama()
        Dim i As Short = 0
        WelbeRa.S_Shi_Name(i) = "全域" : WelbeRa.S_Alph(i) = 0.0005 : WelbeRa.S_Beta(i) = -0.06 : WelbeRa.S_Ganm(i) = 0.28 : WelbeRa.S_R(i) = 40
        i += 1
        ' S_Shi_Cnt becomes 1 here, whatever lies past index 0 from earlier calls.
        WelbeRa.S_Shi_Cnt = i
    End Sub


End Module
