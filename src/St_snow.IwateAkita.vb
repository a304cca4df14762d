' Fills the shared WelbeRa arrays with coefficient rows for one prefecture at a time: S_Iwate for
' Iwate and S_Akita for Akita. Each sub writes a name and four numbers (S_Alph, S_Beta, S_Ganm,
' S_R) at the same index across parallel arrays, and a Short counter steps from one row to the
' next. Each table ends with a catch-all row named その他, and the sub then stores the row count in
' S_Shi_Cnt. Both subs write from index 0 into the same arrays, so whichever ran last decides the
' contents, and only S_Shi_Cnt marks where its rows stop. The arrays must be allocated before
' either sub is called.
Partial Module St_snow

    ''' <summary>
    ''' Loads the Iwate table into the shared WelbeRa arrays, one municipality per index, and sets
    ''' S_Shi_Cnt to the number of rows written. The arrays must already hold at least 26 entries,
    ''' or the last assignments throw IndexOutOfRangeException.
    ''' </summary>
    Public Sub S_Iwate()
        ' The counter is both the write position for the current row and, after its last
        ' increment, the number of rows written. It is advanced before each row after the first
        ' and once more after the last.
        Dim i As Short
        i = 0
        ' A row is identified only by its position: one municipality's name and coefficients share
        ' an index across the five arrays. Adding, removing or reordering a block therefore shifts
        ' every later index and the final count.
        WelbeRa.S_Shi_Name(i) = "新里村"
        WelbeRa.S_Alph(i) = 0.0037
        WelbeRa.S_Beta(i) = 1.04
        WelbeRa.S_Ganm(i) = -0.1
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "岩泉町"
        WelbeRa.S_Alph(i) = 0.0037
        WelbeRa.S_Beta(i) = 1.04
        WelbeRa.S_Ganm(i) = -0.1
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "大槌町"
        ' Iwate rows use one of three coefficient sets: 0.0037/1.04/-0.1 with S_R 40;
        ' -0.013/5.24/-0.77 with S_R 20, as here for 大槌町; or 0.005/1.01/1.67 with S_R 40. Changing
        ' a set means editing every block that repeats it.
        WelbeRa.S_Alph(i) = -0.013
        WelbeRa.S_Beta(i) = 5.24
        WelbeRa.S_Ganm(i) = -0.77
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "大野村"
        WelbeRa.S_Alph(i) = 0.0037
        WelbeRa.S_Beta(i) = 1.04
        WelbeRa.S_Ganm(i) = -0.1
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "大船渡市"
        WelbeRa.S_Alph(i) = 0.0037
        WelbeRa.S_Beta(i) = 1.04
        WelbeRa.S_Ganm(i) = -0.1
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "葛巻町"
        WelbeRa.S_Alph(i) = 0.0037
        WelbeRa.S_Beta(i) = 1.04
        WelbeRa.S_Ganm(i) = -0.1
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "釜石市"
        WelbeRa.S_Alph(i) = -0.013
        WelbeRa.S_Beta(i) = 5.24
        WelbeRa.S_Ganm(i) = -0.77
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "川井村"
        WelbeRa.S_Alph(i) = 0.0037
        WelbeRa.S_Beta(i) = 1.04
        WelbeRa.S_Ganm(i) = -0.1
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "久慈市"
        WelbeRa.S_Alph(i) = -0.013
        WelbeRa.S_Beta(i) = 5.24
        WelbeRa.S_Ganm(i) = -0.77
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "軽米町"
        WelbeRa.S_Alph(i) = 0.0037
        WelbeRa.S_Beta(i) = 1.04
        WelbeRa.S_Ganm(i) = -0.1
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "九戸村"
        WelbeRa.S_Alph(i) = 0.0037
        WelbeRa.S_Beta(i) = 1.04
        WelbeRa.S_Ganm(i) = -0.1
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "沢内村"
        ' 沢内村 and, at index 23, 湯田町 are the only Iwate rows with this third set, and the same set
        ' reappears as Akita's その他 row.
        WelbeRa.S_Alph(i) = 0.005
        WelbeRa.S_Beta(i) = 1.01
        WelbeRa.S_Ganm(i) = 1.67
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "三陸町"
        WelbeRa.S_Alph(i) = -0.013
        WelbeRa.S_Beta(i) = 5.24
        WelbeRa.S_Ganm(i) = -0.77
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "住田町"
        WelbeRa.S_Alph(i) = 0.0037
        WelbeRa.S_Beta(i) = 1.04
        WelbeRa.S_Ganm(i) = -0.1
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "種市町"
        WelbeRa.S_Alph(i) = -0.013
        WelbeRa.S_Beta(i) = 5.24
        WelbeRa.S_Ganm(i) = -0.77
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "田野畑村"
        WelbeRa.S_Alph(i) = -0.013
        WelbeRa.S_Beta(i) = 5.24
        WelbeRa.S_Ganm(i) = -0.77
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "田老町"
        WelbeRa.S_Alph(i) = -0.013
        WelbeRa.S_Beta(i) = 5.24
        WelbeRa.S_Ganm(i) = -0.77
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "遠野市"
        WelbeRa.S_Alph(i) = 0.0037
        WelbeRa.S_Beta(i) = 1.04
        WelbeRa.S_Ganm(i) = -0.1
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "野田村"
        WelbeRa.S_Alph(i) = -0.013
        WelbeRa.S_Beta(i) = 5.24
        WelbeRa.S_Ganm(i) = -0.77
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "普代村"
        WelbeRa.S_Alph(i) = -0.013
        WelbeRa.S_Beta(i) = 5.24
        WelbeRa.S_Ganm(i) = -0.77
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "宮古市"
        WelbeRa.S_Alph(i) = -0.013
        WelbeRa.S_Beta(i) = 5.24
        WelbeRa.S_Ganm(i) = -0.77
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "山形村"
        WelbeRa.S_Alph(i) = 0.0037
        WelbeRa.S_Beta(i) = 1.04
        WelbeRa.S_Ganm(i) = -0.1
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "山田町"
        WelbeRa.S_Alph(i) = -0.013
        WelbeRa.S_Beta(i) = 5.24
        WelbeRa.S_Ganm(i) = -0.77
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "湯田町"
        WelbeRa.S_Alph(i) = 0.005
        WelbeRa.S_Beta(i) = 1.01
        WelbeRa.S_Ganm(i) = 1.67
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "陸前高田市"
        WelbeRa.S_Alph(i) = 0.0037
        WelbeRa.S_Beta(i) = 1.04
        WelbeRa.S_Ganm(i) = -0.1
        WelbeRa.S_R(i) = 40

        i = i + 1
        ' The その他 row is always last, at index 25, and it is the only Iwate row with both S_Beta
        ' and S_R equal to 0. Any scan bounded by S_Shi_Cnt reaches it after every named
        ' municipality.
        WelbeRa.S_Shi_Name(i) = "その他"
        WelbeRa.S_Alph(i) = 0.002
        WelbeRa.S_Beta(i) = 0
        WelbeRa.S_Ganm(i) = 0.59
        WelbeRa.S_R(i) = 0

        ' The increment after the last row turns the final index 25 into the count 26, so
        ' S_Shi_Cnt is one past the last valid index. Without it, a loop bounded by S_Shi_Cnt
        ' would never reach the その他 row.
        i = i + 1
        WelbeRa.S_Shi_Cnt = i
    End Sub

    ''' <summary>
    ''' Follows the same pattern as S_Iwate for the Akita table: it writes 25 rows at indices 0 to
    ''' 24 and sets S_Shi_Cnt to 25, so the arrays need at least 25 entries. Indices it does not
    ''' reach keep whatever an earlier load left there; after S_Iwate, for example, index 25 still
    ''' holds Iwate's その他 row and is excluded only by the count.
    ''' </summary>
    Public Sub S_Akita()
        Dim i As Short
        i = 0
        ' Named Akita rows use two sets: 0.0308/-1.88/1.58 with S_R 20, as in this row, or
        ' 0.0047/0.58/1.01 with S_R 40.
        WelbeRa.S_Shi_Name(i) = "秋田市"
        WelbeRa.S_Alph(i) = 0.0308
        WelbeRa.S_Beta(i) = -1.88
        WelbeRa.S_Ganm(i) = 1.58
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "岩城町"
        WelbeRa.S_Alph(i) = 0.0308
        WelbeRa.S_Beta(i) = -1.88
        WelbeRa.S_Ganm(i) = 1.58
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "大内町"
        WelbeRa.S_Alph(i) = 0.0308
        WelbeRa.S_Beta(i) = -1.88
        WelbeRa.S_Ganm(i) = 1.58
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "男鹿市"
        WelbeRa.S_Alph(i) = 0.0308
        WelbeRa.S_Beta(i) = -1.88
        WelbeRa.S_Ganm(i) = 1.58
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "金浦町"
        WelbeRa.S_Alph(i) = 0.0308
        WelbeRa.S_Beta(i) = -1.88
        WelbeRa.S_Ganm(i) = 1.58
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "北秋田郡"
        ' This is the first row with the second Akita set. The two sets alternate irregularly down
        ' the list, so each block has to be checked on its own rather than inferred from its
        ' position.
        WelbeRa.S_Alph(i) = 0.0047
        WelbeRa.S_Beta(i) = 0.58
        WelbeRa.S_Ganm(i) = 1.01
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "琴丘町"
        WelbeRa.S_Alph(i) = 0.0308
        WelbeRa.S_Beta(i) = -1.88
        WelbeRa.S_Ganm(i) = 1.58
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "鹿角郡"
        WelbeRa.S_Alph(i) = 0.0047
        WelbeRa.S_Beta(i) = 0.58
        WelbeRa.S_Ganm(i) = 1.01
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "鹿角市"
        WelbeRa.S_Alph(i) = 0.0047
        WelbeRa.S_Beta(i) = 0.58
        WelbeRa.S_Ganm(i) = 1.01
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "仁賀保町"
        WelbeRa.S_Alph(i) = 0.0308
        WelbeRa.S_Beta(i) = -1.88
        WelbeRa.S_Ganm(i) = 1.58
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "象潟町"
        WelbeRa.S_Alph(i) = 0.0308
        WelbeRa.S_Beta(i) = -1.88
        WelbeRa.S_Ganm(i) = 1.58
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "大館市"
        WelbeRa.S_Alph(i) = 0.0047
        WelbeRa.S_Beta(i) = 0.58
        WelbeRa.S_Ganm(i) = 1.01
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "西目町"
        WelbeRa.S_Alph(i) = 0.0308
        WelbeRa.S_Beta(i) = -1.88
        WelbeRa.S_Ganm(i) = 1.58
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "能代市"
        WelbeRa.S_Alph(i) = 0.0047
        WelbeRa.S_Beta(i) = 0.58
        WelbeRa.S_Ganm(i) = 1.01
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "八森町"
        WelbeRa.S_Alph(i) = 0.0047
        WelbeRa.S_Beta(i) = 0.58
        WelbeRa.S_Ganm(i) = 1.01
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "八竜町"
        WelbeRa.S_Alph(i) = 0.0308
        WelbeRa.S_Beta(i) = -1.88
        WelbeRa.S_Ganm(i) = 1.58
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "藤里町"
        WelbeRa.S_Alph(i) = 0.0047
        WelbeRa.S_Beta(i) = 0.58
        WelbeRa.S_Ganm(i) = 1.01
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "二ツ井町"
        WelbeRa.S_Alph(i) = 0.0047
        WelbeRa.S_Beta(i) = 0.58
        WelbeRa.S_Ganm(i) = 1.01
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "本荘市"
        WelbeRa.S_Alph(i) = 0.0308
        WelbeRa.S_Beta(i) = -1.88
        WelbeRa.S_Ganm(i) = 1.58
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "南秋田郡"
        WelbeRa.S_Alph(i) = 0.0308
        WelbeRa.S_Beta(i) = -1.88
        WelbeRa.S_Ganm(i) = 1.58
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "峰浜村"
        WelbeRa.S_Alph(i) = 0.0047
        WelbeRa.S_Beta(i) = 0.58
        WelbeRa.S_Ganm(i) = 1.01
        WelbeRa.S_R(i) = 40

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "山本町"
        WelbeRa.S_Alph(i) = 0.0308
        WelbeRa.S_Beta(i) = -1.88
        WelbeRa.S_Ganm(i) = 1.58
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "雄和町"
        WelbeRa.S_Alph(i) = 0.0308
        WelbeRa.S_Beta(i) = -1.88
        WelbeRa.S_Ganm(i) = 1.58
        WelbeRa.S_R(i) = 20

        i = i + 1
        WelbeRa.S_Shi_Name(i) = "由利町"
        WelbeRa.S_Alph(i) = 0.0308
        WelbeRa.S_Beta(i) = -1.88
        WelbeRa.S_Ganm(i) = 1.58
        WelbeRa.S_R(i) = 20

        i = i + 1
        ' The catch-all row takes 0.005/1.01/1.67 with S_R 40, a set that no named Akita row uses
        ' and that matches Iwate's 沢内村 and 湯田町 rows.
        WelbeRa.S_Shi_Name(i) = "その他"
        WelbeRa.S_Alph(i) = 0.005
        WelbeRa.S_Beta(i) = 1.01
        WelbeRa.S_Ganm(i) = 1.67
        WelbeRa.S_R(i) = 40

        ' The final index 24 becomes the count 25, one fewer than Iwate's 26. For that reason a
        ' loop over the shared arrays has to stop at S_Shi_Cnt rather than at the array length.
        i = i + 1
        WelbeRa.S_Shi_Cnt = i
    End Sub

End Module
