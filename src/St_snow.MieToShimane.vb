' Fills a set of coefficient tables kept on the default instance of the WelbeRa form, one public
' Sub per region named in the section headers. Each Sub writes rows from index 0 upward into the
' parallel arrays S_Shi_Name, S_Alph, S_Beta, S_Ganm and S_R. A row is formed by the entries at
' the same index in all five arrays. It then stores the number of rows in S_Shi_Cnt. Only one
' table is live at a time: calling any Sub overwrites from index 0 and resets the count, but it
' does not clear slots past the new count. S_Shi_Cnt is the only marker of where the current table
' ends.
Partial Module St_snow

    ''' <summary>
    ''' Loads a one-row table. Index 0 is named 全域 and gets 0.0009, 0, 0.21 and 0, the same values
    ''' as the その他 rows of S_Shiga, S_Kyoto and S_Hyogo. S_Shi_Cnt becomes 1.
    ''' </summary>
    Public Sub S_Mie()
        '累乗近似
        Dim si As Short
        ' si is both the write index and the running row count. Starting it at 0 puts the first
        ' row in slot 0 of every array.
        si = 0
        ' My.Forms.WelbeRa is the form's default instance, created on first access if needed.
        ' These writes therefore land in state shared with any other code that uses that instance.
        My.Forms.WelbeRa.S_Shi_Name(si) = "全域"
        My.Forms.WelbeRa.S_Alph(si) = 0.0009
        My.Forms.WelbeRa.S_Beta(si) = 0
        My.Forms.WelbeRa.S_Ganm(si) = 0.21
        ' S_R is 0 in every fallback row and 40 in every other row this module writes.
        My.Forms.WelbeRa.S_R(si) = 0
        ' After the increment, si equals the number of rows written, here 1, so it can be stored
        ' directly as the count.
        si = si + 1

        ' The count is assigned only after every row is in place. Slots at index 1 and above still
        ' hold whatever an earlier, longer table wrote.
        My.Forms.WelbeRa.S_Shi_Cnt = si
    End Sub

    '福井県-----------------------------------------------
    Public Sub S_Fukui()

        '累乗近似
        Dim si As Short
        ' S_Fukui, S_Toyama and S_Ishikawa each write an identical single row of 0.0035, -2.33,
        ' 2.72 and 40. A change meant for all three has to be made in each method.
        si = 0
        My.Forms.WelbeRa.S_Shi_Name(si) = "全域"
        My.Forms.WelbeRa.S_Alph(si) = 0.0035
        My.Forms.WelbeRa.S_Beta(si) = -2.33
        My.Forms.WelbeRa.S_Ganm(si) = 2.72
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1

        My.Forms.WelbeRa.S_Shi_Cnt = si
    End Sub

    '富山県-----------------------------------------------
    Public Sub S_Toyama()

        '累乗近似
        Dim si As Short
        si = 0
        My.Forms.WelbeRa.S_Shi_Name(si) = "全域"
        My.Forms.WelbeRa.S_Alph(si) = 0.0035
        My.Forms.WelbeRa.S_Beta(si) = -2.33
        My.Forms.WelbeRa.S_Ganm(si) = 2.72
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1

        My.Forms.WelbeRa.S_Shi_Cnt = si
    End Sub

    '石川県-----------------------------------------------
    Public Sub S_Ishikawa()

        '累乗近似
        Dim si As Short
        si = 0
        My.Forms.WelbeRa.S_Shi_Name(si) = "全域"
        My.Forms.WelbeRa.S_Alph(si) = 0.0035
        My.Forms.WelbeRa.S_Beta(si) = -2.33
        My.Forms.WelbeRa.S_Ganm(si) = 2.72
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1

        My.Forms.WelbeRa.S_Shi_Cnt = si
    End Sub

    '滋賀県-----------------------------------------------
    Public Sub S_Shiga()
        '累乗近似
        Dim si As Short
        ' Writes 21 rows at indexes 0 to 20. Twenty named areas all carry 0.0052, 2.97, 0.29 and
        ' 40, followed by a その他 row with the fallback values. This is the longest table in the
        ' module, so every array must have room for index 20.
        si = 0
        ' Rows are written in this fixed order, so after this call 大津市 is index 0 and each later
        ' name sits one index higher than the row above it.
        My.Forms.WelbeRa.S_Shi_Name(si) = "大津市"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "愛知郡"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "安土町"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "伊香郡"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "犬上郡"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "近江八幡市"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "草津市"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "栗太郡"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "五個荘町"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "坂田郡"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "滋賀郡"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "高島郡"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "長浜市"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "能登川町"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "東浅井郡"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "彦根市"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "守山市"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "野洲郡"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "八日市市"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "竜王町"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        ' その他 is written after all named rows, so it sits at index S_Shi_Cnt - 1, which is 20
        ' here. Its values equal the single rows of S_Mie, S_Nara, S_Wakayama and S_Osaka.
        My.Forms.WelbeRa.S_Shi_Name(si) = "その他"
        My.Forms.WelbeRa.S_Alph(si) = 0.0009
        My.Forms.WelbeRa.S_Beta(si) = 0
        My.Forms.WelbeRa.S_Ganm(si) = 0.21
        My.Forms.WelbeRa.S_R(si) = 0
        si = si + 1

        ' si is 21 here, one past the last index written.
        My.Forms.WelbeRa.S_Shi_Cnt = si
    End Sub

    '京都府--------------------------------------------
    Public Sub S_Kyoto()

        '累乗近似
        Dim si As Short
        ' Writes 13 rows that mix two coefficient sets. The set 0.0052, 2.97, 0.29 goes to 綾部市,
        ' 加佐郡, 美山町, 福知山市, 夜久野町 and 和知町. The set 0.0076, 1.51, 0.62 goes to 熊野郡, 竹野郡, 中郡, 舞鶴市, 宮津市
        ' and 与謝郡. Both sets use 40 for S_R.
        si = 0
        My.Forms.WelbeRa.S_Shi_Name(si) = "綾部市"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "加佐郡"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        ' The 0.0076 set begins here. Each row states all four values in full, so no row inherits
        ' anything from the one before it, and moving a name to the other set means editing its
        ' three coefficients together.
        My.Forms.WelbeRa.S_Shi_Name(si) = "熊野郡"
        My.Forms.WelbeRa.S_Alph(si) = 0.0076
        My.Forms.WelbeRa.S_Beta(si) = 1.51
        My.Forms.WelbeRa.S_Ganm(si) = 0.62
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "竹野郡"
        My.Forms.WelbeRa.S_Alph(si) = 0.0076
        My.Forms.WelbeRa.S_Beta(si) = 1.51
        My.Forms.WelbeRa.S_Ganm(si) = 0.62
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "中郡"
        My.Forms.WelbeRa.S_Alph(si) = 0.0076
        My.Forms.WelbeRa.S_Beta(si) = 1.51
        My.Forms.WelbeRa.S_Ganm(si) = 0.62
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "美山町"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "福知山市"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "舞鶴市"
        My.Forms.WelbeRa.S_Alph(si) = 0.0076
        My.Forms.WelbeRa.S_Beta(si) = 1.51
        My.Forms.WelbeRa.S_Ganm(si) = 0.62
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "宮津市"
        My.Forms.WelbeRa.S_Alph(si) = 0.0076
        My.Forms.WelbeRa.S_Beta(si) = 1.51
        My.Forms.WelbeRa.S_Ganm(si) = 0.62
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "与謝郡"
        My.Forms.WelbeRa.S_Alph(si) = 0.0076
        My.Forms.WelbeRa.S_Beta(si) = 1.51
        My.Forms.WelbeRa.S_Ganm(si) = 0.62
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "夜久野町"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "和知町"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        ' Fallback row at index 12, after which S_Shi_Cnt ends at 13.
        My.Forms.WelbeRa.S_Shi_Name(si) = "その他"
        My.Forms.WelbeRa.S_Alph(si) = 0.0009
        My.Forms.WelbeRa.S_Beta(si) = 0
        My.Forms.WelbeRa.S_Ganm(si) = 0.21
        My.Forms.WelbeRa.S_R(si) = 0
        si = si + 1

        My.Forms.WelbeRa.S_Shi_Cnt = si
    End Sub


    Public Sub S_Nara()
        '累乗近似
        Dim si As Short
        ' Writes the same single fallback row as S_Mie, giving a count of 1 and leaving higher
        ' slots untouched.
        si = 0
        My.Forms.WelbeRa.S_Shi_Name(si) = "全域"
        My.Forms.WelbeRa.S_Alph(si) = 0.0009
        My.Forms.WelbeRa.S_Beta(si) = 0
        My.Forms.WelbeRa.S_Ganm(si) = 0.21
        My.Forms.WelbeRa.S_R(si) = 0
        si = si + 1

        My.Forms.WelbeRa.S_Shi_Cnt = si
    End Sub

    Public Sub S_Wakayama()
        '累乗近似
        Dim si As Short
        ' Same single fallback row as S_Mie and S_Nara, so the resulting table is
        ' indistinguishable from theirs.
        si = 0
        My.Forms.WelbeRa.S_Shi_Name(si) = "全域"
        My.Forms.WelbeRa.S_Alph(si) = 0.0009
        My.Forms.WelbeRa.S_Beta(si) = 0
        My.Forms.WelbeRa.S_Ganm(si) = 0.21
        My.Forms.WelbeRa.S_R(si) = 0
        si = si + 1

        My.Forms.WelbeRa.S_Shi_Cnt = si
    End Sub

    '大阪府--ダミー（北へ）-----------------------------------
    Public Sub S_Osaka()

        '累乗近似
        Dim si As Short
        ' Writes the one-row fallback table again: 全域 at index 0 with 0.0009, 0, 0.21 and 0, and a
        ' count of 1.
        si = 0
        My.Forms.WelbeRa.S_Shi_Name(si) = "全域"
        My.Forms.WelbeRa.S_Alph(si) = 0.0009
        My.Forms.WelbeRa.S_Beta(si) = 0
        My.Forms.WelbeRa.S_Ganm(si) = 0.21
        My.Forms.WelbeRa.S_R(si) = 0
        si = si + 1

        My.Forms.WelbeRa.S_Shi_Cnt = si
    End Sub

    '兵庫県-----------------------------------------------
    Public Sub S_Hyogo()

        '累乗近似
        Dim si As Short

        ' Writes eight rows at indexes 0 to 7. 山東町 and 和田山町 take the 0.0052 set, the other five
        ' named areas take the 0.0076 set, and その他 closes the table.
        si = 0
        My.Forms.WelbeRa.S_Shi_Name(si) = "出石郡"
        My.Forms.WelbeRa.S_Alph(si) = 0.0076
        My.Forms.WelbeRa.S_Beta(si) = 1.51
        My.Forms.WelbeRa.S_Ganm(si) = 0.62
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "城崎郡"
        My.Forms.WelbeRa.S_Alph(si) = 0.0076
        My.Forms.WelbeRa.S_Beta(si) = 1.51
        My.Forms.WelbeRa.S_Ganm(si) = 0.62
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "豊岡市"
        My.Forms.WelbeRa.S_Alph(si) = 0.0076
        My.Forms.WelbeRa.S_Beta(si) = 1.51
        My.Forms.WelbeRa.S_Ganm(si) = 0.62
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "美方郡"
        My.Forms.WelbeRa.S_Alph(si) = 0.0076
        My.Forms.WelbeRa.S_Beta(si) = 1.51
        My.Forms.WelbeRa.S_Ganm(si) = 0.62
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        ' First row in this table using the 0.0052 set. The rows before and after it use 0.0076,
        ' so the sets alternate by area rather than forming blocks.
        My.Forms.WelbeRa.S_Shi_Name(si) = "山東町"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "養父郡"
        My.Forms.WelbeRa.S_Alph(si) = 0.0076
        My.Forms.WelbeRa.S_Beta(si) = 1.51
        My.Forms.WelbeRa.S_Ganm(si) = 0.62
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "和田山町"
        My.Forms.WelbeRa.S_Alph(si) = 0.0052
        My.Forms.WelbeRa.S_Beta(si) = 2.97
        My.Forms.WelbeRa.S_Ganm(si) = 0.29
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1
        My.Forms.WelbeRa.S_Shi_Name(si) = "その他"
        My.Forms.WelbeRa.S_Alph(si) = 0.0009
        My.Forms.WelbeRa.S_Beta(si) = 0
        My.Forms.WelbeRa.S_Ganm(si) = 0.21
        My.Forms.WelbeRa.S_R(si) = 0
        si = si + 1
        ' The count is still set after the final increment, to 8, matching indexes 0 through 7.
        My.Forms.WelbeRa.S_Shi_Cnt = si
    End Sub

    '鳥取県，島根県  -----------------------------------------------
    Public Sub S_Tottori()

        '累乗近似
        Dim si As Short
        ' Single row of 0.0036, 0.69, 0.26 and 40. S_Shimane writes the identical row, so both
        ' leave the same table with a count of 1.
        si = 0
        My.Forms.WelbeRa.S_Shi_Name(si) = "全域"
        My.Forms.WelbeRa.S_Alph(si) = 0.0036
        My.Forms.WelbeRa.S_Beta(si) = 0.69
        My.Forms.WelbeRa.S_Ganm(si) = 0.26
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1

        My.Forms.WelbeRa.S_Shi_Cnt = si
    End Sub

    '鳥取県，島根県  -----------------------------------------------
    Public Sub S_Shimane()

        '累乗近似
        Dim si As Short
        ' Duplicates S_Tottori value for value, so keeping the two in step means editing both
        ' methods.
        si = 0
        My.Forms.WelbeRa.S_Shi_Name(si) = "全域"
        My.Forms.WelbeRa.S_Alph(si) = 0.0036
        My.Forms.WelbeRa.S_Beta(si) = 0.69
        My.Forms.WelbeRa.S_Ganm(si) = 0.26
        My.Forms.WelbeRa.S_R(si) = 40
        si = si + 1

        ' With a count of 1, only index 0 belongs to this table. Any higher slots keep data from
        ' an earlier call.
        My.Forms.WelbeRa.S_Shi_Cnt = si
    End Sub

End Module
