' Each routine fills the shared WelbeRa arrays with one area table, writing a name plus alpha,
' beta, gamma and R values at consecutive indices from 0. It then stores the number of filled
' slots in WelbeRa.S_Shi_Cnt, so readers should only look at slots below that count. Each call
' restarts at index 0, so the last routine called defines the table. The arrays must already hold
' at least nine slots for the Oita table.
Partial Module St_snow

    '長崎県
    Sub S_Nagasaki()

        ' sp is the write cursor: each block fills slot sp and then increments it, so after the
        ' last increment sp equals the number of filled slots.
        Dim sp As Int16 = 0 '全域
        WelbeRa.S_Shi_Name(sp) = "全域"
        WelbeRa.S_Alph(sp) = 0.0006
        WelbeRa.S_Beta(sp) = -0.09
        WelbeRa.S_Ganm(sp) = 0.21
        WelbeRa.S_R(sp) = 20
        sp += 1
        ' Only slot 0 is written, so the count becomes 1. Any older data past index 0 falls
        ' outside the count.
        WelbeRa.S_Shi_Cnt = sp
    End Sub

    '熊本県
    Sub S_Kumamoto()

        Dim sp As Int16 = 0 '全域
        WelbeRa.S_Shi_Name(sp) = "全域"
        WelbeRa.S_Alph(sp) = 0.0006
        WelbeRa.S_Beta(sp) = -0.09
        WelbeRa.S_Ganm(sp) = 0.21
        WelbeRa.S_R(sp) = 20
        sp += 1
        WelbeRa.S_Shi_Cnt = sp
    End Sub


    '大分県
    Sub S_Oita()

        ' The eight named areas at indices 0 to 7 all share identical values. Only the final slot
        ' differs.
        Dim sp As Int16 = 0 '宇佐市
        WelbeRa.S_Shi_Name(sp) = "宇佐市"
        WelbeRa.S_Alph(sp) = 0.0006
        WelbeRa.S_Beta(sp) = -0.09
        WelbeRa.S_Ganm(sp) = 0.21
        WelbeRa.S_R(sp) = 20
        sp += 1
        WelbeRa.S_Shi_Name(sp) = "香ヶ池町"
        WelbeRa.S_Alph(sp) = 0.0006
        WelbeRa.S_Beta(sp) = -0.09
        WelbeRa.S_Ganm(sp) = 0.21
        WelbeRa.S_R(sp) = 20
        sp += 1
        WelbeRa.S_Shi_Name(sp) = "下毛郡"
        WelbeRa.S_Alph(sp) = 0.0006
        WelbeRa.S_Beta(sp) = -0.09
        WelbeRa.S_Ganm(sp) = 0.21
        WelbeRa.S_R(sp) = 20
        sp += 1
        WelbeRa.S_Shi_Name(sp) = "中津市"
        WelbeRa.S_Alph(sp) = 0.0006
        WelbeRa.S_Beta(sp) = -0.09
        WelbeRa.S_Ganm(sp) = 0.21
        WelbeRa.S_R(sp) = 20
        sp += 1
        WelbeRa.S_Shi_Name(sp) = "日田郡"
        WelbeRa.S_Alph(sp) = 0.0006
        WelbeRa.S_Beta(sp) = -0.09
        WelbeRa.S_Ganm(sp) = 0.21
        WelbeRa.S_R(sp) = 20
        sp += 1
        WelbeRa.S_Shi_Name(sp) = "日田市"
        WelbeRa.S_Alph(sp) = 0.0006
        WelbeRa.S_Beta(sp) = -0.09
        WelbeRa.S_Ganm(sp) = 0.21
        WelbeRa.S_R(sp) = 20
        sp += 1
        WelbeRa.S_Shi_Name(sp) = "真玉町"
        WelbeRa.S_Alph(sp) = 0.0006
        WelbeRa.S_Beta(sp) = -0.09
        WelbeRa.S_Ganm(sp) = 0.21
        WelbeRa.S_R(sp) = 20
        sp += 1
        WelbeRa.S_Shi_Name(sp) = "豊後高田市"
        WelbeRa.S_Alph(sp) = 0.0006
        WelbeRa.S_Beta(sp) = -0.09
        WelbeRa.S_Ganm(sp) = 0.21
        WelbeRa.S_R(sp) = 20
        sp += 1

        ' Slot 8 holds the catch-all entry, whose alpha, beta and gamma are about half the named
        ' areas' values.
        WelbeRa.S_Shi_Name(sp) = "その他"
        WelbeRa.S_Alph(sp) = 0.0003
        WelbeRa.S_Beta(sp) = -0.05
        WelbeRa.S_Ganm(sp) = 0.1
        WelbeRa.S_R(sp) = 20
        sp += 1
        ' Nine slots were written, so the count here is 9.
        WelbeRa.S_Shi_Cnt = sp
    End Sub

    '宮崎県
    Sub S_Miyazaki()

        Dim sp As Int16 = 0 '全域
        WelbeRa.S_Shi_Name(sp) = "全域"
        WelbeRa.S_Alph(sp) = 0.0003
        WelbeRa.S_Beta(sp) = -0.05
        WelbeRa.S_Ganm(sp) = 0.1
        WelbeRa.S_R(sp) = 20
        sp += 1
        WelbeRa.S_Shi_Cnt = sp
    End Sub


    '鹿児島県
    Sub S_Kagoshima()

        Dim sp As Int16 = 0 '全域
        WelbeRa.S_Shi_Name(sp) = "全域"
        ' Alpha is negative here, unlike the other tables.
        WelbeRa.S_Alph(sp) = -0.0001
        WelbeRa.S_Beta(sp) = -0.32
        WelbeRa.S_Ganm(sp) = 0.46
        WelbeRa.S_R(sp) = 20
        sp += 1
        WelbeRa.S_Shi_Cnt = sp
    End Sub


    '   沖縄県
    Sub S_Okinawa()

        Dim sp As Int16 = 0 '全域
        WelbeRa.S_Shi_Name(sp) = "全域"
        ' Every value, including R, is zero, yet one slot is still recorded, so the count stays 1.
        WelbeRa.S_Alph(sp) = 0
        WelbeRa.S_Beta(sp) = 0
        WelbeRa.S_Ganm(sp) = 0
        WelbeRa.S_R(sp) = 0
        sp += 1
        WelbeRa.S_Shi_Cnt = sp
    End Sub
End Module
