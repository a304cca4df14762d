' Loads a per-region coefficient table into the shared WelbeRa parallel arrays. Each routine
' writes rows of S_Shi_Name, S_Alph, S_Beta, S_Ganm and S_R at matching indices from 0 upward,
' then stores the row count in S_Shi_Cnt. All three routines fill the same arrays, so whichever
' ran last defines the table that readers of WelbeRa see. None of them clears slots past the rows
' it writes, so S_Shi_Cnt, not the array length, marks where valid rows end.
Option Strict Off
Option Explicit On
Partial Module St_snow

    ''' <summary>
    ''' Fills the shared parallel arrays with 31 rows at indices 0 to 30 and sets S_Shi_Cnt to 31,
    ''' so every WelbeRa array must have at least 31 slots.
    ''' </summary>
    Sub S_Nagano()
        ' cnt is both the index of the next row to write and, once the last row is written, the
        ' number of rows.
        Dim cnt As Int16

        ' Starting at 0 makes each call overwrite the table from its first slot instead of
        ' appending to whatever an earlier call left.
        cnt = 0
        ' Every row before the last uses one of two coefficient sets: 0.0019, 0.0, -0.16 with S_R
        ' 0, or 0.0052, 2.97, 0.29 with S_R 40. A name lookup has to match these strings exactly
        ' to pick a row.
        WelbeRa.S_Shi_Name(cnt) = "長野市" : WelbeRa.S_Alph(cnt) = 0.0019 : WelbeRa.S_Beta(cnt) = 0.0 : WelbeRa.S_Ganm(cnt) = -0.16 : WelbeRa.S_R(cnt) = 0
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "池田町" : WelbeRa.S_Alph(cnt) = 0.0019 : WelbeRa.S_Beta(cnt) = 0.0 : WelbeRa.S_Ganm(cnt) = -0.16 : WelbeRa.S_R(cnt) = 0
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "美麻村" : WelbeRa.S_Alph(cnt) = 0.0052 : WelbeRa.S_Beta(cnt) = 2.97 : WelbeRa.S_Ganm(cnt) = 0.29 : WelbeRa.S_R(cnt) = 40
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "大町市" : WelbeRa.S_Alph(cnt) = 0.0052 : WelbeRa.S_Beta(cnt) = 2.97 : WelbeRa.S_Ganm(cnt) = 0.29 : WelbeRa.S_R(cnt) = 40
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "小谷村" : WelbeRa.S_Alph(cnt) = 0.0052 : WelbeRa.S_Beta(cnt) = 2.97 : WelbeRa.S_Ganm(cnt) = 0.29 : WelbeRa.S_R(cnt) = 40
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "鬼無里村" : WelbeRa.S_Alph(cnt) = 0.0052 : WelbeRa.S_Beta(cnt) = 2.97 : WelbeRa.S_Ganm(cnt) = 0.29 : WelbeRa.S_R(cnt) = 40
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "上高井郡" : WelbeRa.S_Alph(cnt) = 0.0019 : WelbeRa.S_Beta(cnt) = 0.0 : WelbeRa.S_Ganm(cnt) = -0.16 : WelbeRa.S_R(cnt) = 0
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "更植市" : WelbeRa.S_Alph(cnt) = 0.0019 : WelbeRa.S_Beta(cnt) = 0.0 : WelbeRa.S_Ganm(cnt) = -0.16 : WelbeRa.S_R(cnt) = 0
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "木島平村" : WelbeRa.S_Alph(cnt) = 0.0052 : WelbeRa.S_Beta(cnt) = 2.97 : WelbeRa.S_Ganm(cnt) = 0.29 : WelbeRa.S_R(cnt) = 40
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "木曽郡" : WelbeRa.S_Alph(cnt) = 0.0019 : WelbeRa.S_Beta(cnt) = 0.0 : WelbeRa.S_Ganm(cnt) = -0.16 : WelbeRa.S_R(cnt) = 0
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "更級郡" : WelbeRa.S_Alph(cnt) = 0.0019 : WelbeRa.S_Beta(cnt) = 0.0 : WelbeRa.S_Ganm(cnt) = -0.16 : WelbeRa.S_R(cnt) = 0
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "三水村" : WelbeRa.S_Alph(cnt) = 0.0052 : WelbeRa.S_Beta(cnt) = 2.97 : WelbeRa.S_Ganm(cnt) = 0.29 : WelbeRa.S_R(cnt) = 40
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "下水内郡" : WelbeRa.S_Alph(cnt) = 0.0052 : WelbeRa.S_Beta(cnt) = 2.97 : WelbeRa.S_Ganm(cnt) = 0.29 : WelbeRa.S_R(cnt) = 40
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "信濃町" : WelbeRa.S_Alph(cnt) = 0.0052 : WelbeRa.S_Beta(cnt) = 2.97 : WelbeRa.S_Ganm(cnt) = 0.29 : WelbeRa.S_R(cnt) = 40
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "小川村" : WelbeRa.S_Alph(cnt) = 0.0052 : WelbeRa.S_Beta(cnt) = 2.97 : WelbeRa.S_Ganm(cnt) = 0.29 : WelbeRa.S_R(cnt) = 40
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "信州新町" : WelbeRa.S_Alph(cnt) = 0.0019 : WelbeRa.S_Beta(cnt) = 0.0 : WelbeRa.S_Ganm(cnt) = -0.16 : WelbeRa.S_R(cnt) = 0
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "戸隠村" : WelbeRa.S_Alph(cnt) = 0.0052 : WelbeRa.S_Beta(cnt) = 2.97 : WelbeRa.S_Ganm(cnt) = 0.29 : WelbeRa.S_R(cnt) = 40
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "豊野町" : WelbeRa.S_Alph(cnt) = 0.0052 : WelbeRa.S_Beta(cnt) = 2.97 : WelbeRa.S_Ganm(cnt) = 0.29 : WelbeRa.S_R(cnt) = 40
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "中条村" : WelbeRa.S_Alph(cnt) = 0.0052 : WelbeRa.S_Beta(cnt) = 2.97 : WelbeRa.S_Ganm(cnt) = 0.29 : WelbeRa.S_R(cnt) = 40
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "中野市" : WelbeRa.S_Alph(cnt) = 0.0019 : WelbeRa.S_Beta(cnt) = 0.0 : WelbeRa.S_Ganm(cnt) = -0.16 : WelbeRa.S_R(cnt) = 0
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "野沢温泉村" : WelbeRa.S_Alph(cnt) = 0.0052 : WelbeRa.S_Beta(cnt) = 2.97 : WelbeRa.S_Ganm(cnt) = 0.29 : WelbeRa.S_R(cnt) = 40
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "白馬村" : WelbeRa.S_Alph(cnt) = 0.0052 : WelbeRa.S_Beta(cnt) = 2.97 : WelbeRa.S_Ganm(cnt) = 0.29 : WelbeRa.S_R(cnt) = 40
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "東筑摩郡" : WelbeRa.S_Alph(cnt) = 0.0019 : WelbeRa.S_Beta(cnt) = 0.0 : WelbeRa.S_Ganm(cnt) = -0.16 : WelbeRa.S_R(cnt) = 0
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "松川村" : WelbeRa.S_Alph(cnt) = 0.0019 : WelbeRa.S_Beta(cnt) = 0.0 : WelbeRa.S_Ganm(cnt) = -0.16 : WelbeRa.S_R(cnt) = 0
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "南安雲郡" : WelbeRa.S_Alph(cnt) = 0.0019 : WelbeRa.S_Beta(cnt) = 0.0 : WelbeRa.S_Ganm(cnt) = -0.16 : WelbeRa.S_R(cnt) = 0
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "牟礼村" : WelbeRa.S_Alph(cnt) = 0.0052 : WelbeRa.S_Beta(cnt) = 2.97 : WelbeRa.S_Ganm(cnt) = 0.29 : WelbeRa.S_R(cnt) = 40
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "飯山市" : WelbeRa.S_Alph(cnt) = 0.0052 : WelbeRa.S_Beta(cnt) = 2.97 : WelbeRa.S_Ganm(cnt) = 0.29 : WelbeRa.S_R(cnt) = 40
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "八坂村" : WelbeRa.S_Alph(cnt) = 0.0019 : WelbeRa.S_Beta(cnt) = 0.0 : WelbeRa.S_Ganm(cnt) = -0.16 : WelbeRa.S_R(cnt) = 0
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "山ノ内町" : WelbeRa.S_Alph(cnt) = 0.0019 : WelbeRa.S_Beta(cnt) = 0.0 : WelbeRa.S_Ganm(cnt) = -0.16 : WelbeRa.S_R(cnt) = 0
        cnt = cnt + 1
        WelbeRa.S_Shi_Name(cnt) = "埴科郡" : WelbeRa.S_Alph(cnt) = 0.0019 : WelbeRa.S_Beta(cnt) = 0.0 : WelbeRa.S_Ganm(cnt) = -0.16 : WelbeRa.S_R(cnt) = 0
        cnt = cnt + 1
        ' The final row, at index 30, has its own set (0.0005, 6.26, 0.12, S_R 40) and is shared
        ' by no other name.
        WelbeRa.S_Shi_Name(cnt) = "その他" : WelbeRa.S_Alph(cnt) = 0.0005 : WelbeRa.S_Beta(cnt) = 6.26 : WelbeRa.S_Ganm(cnt) = 0.12 : WelbeRa.S_R(cnt) = 40
        cnt = cnt + 1
        ' The increment after the final row leaves cnt at 31, so readers should loop from 0 to
        ' S_Shi_Cnt - 1.
        WelbeRa.S_Shi_Cnt = cnt

    End Sub

    '静岡
    Sub S_Shizuoka()
        ' With a single row, Int16 has plenty of range; the same write-then-increment pattern
        ' still yields the count.
        Dim cnt As Int16

        cnt = 0
        ' The table shrinks to one row at index 0. If S_Nagano ran earlier, its rows at indices 1
        ' to 30 stay in the arrays and are hidden only by the count.
        WelbeRa.S_Shi_Name(cnt) = "全域" : WelbeRa.S_Alph(cnt) = 0.0005 : WelbeRa.S_Beta(cnt) = -0.06 : WelbeRa.S_Ganm(cnt) = 0.28 : WelbeRa.S_R(cnt) = 40
        cnt = cnt + 1
        ' cnt is 1 here, so any loop bounded by S_Shi_Cnt sees just the single row.
        WelbeRa.S_Shi_Cnt = cnt
    End Sub

    ''' <summary>
    ''' Writes exactly the same single row and coefficients as S_Shizuoka, so after either call the
    ''' table contents are identical.
    ''' </summary>
    Sub S_Aichi()
        Dim cnt As Int16

        cnt = 0
        WelbeRa.S_Shi_Name(cnt) = "全域" : WelbeRa.S_Alph(cnt) = 0.0005 : WelbeRa.S_Beta(cnt) = -0.06 : WelbeRa.S_Ganm(cnt) = 0.28 : WelbeRa.S_R(cnt) = 40
        cnt = cnt + 1
        ' Sets the count to 1, hiding any longer table left by an earlier S_Nagano call.
        WelbeRa.S_Shi_Cnt = cnt

    End Sub

End Module
