' Runs the regional routine for the currently selected prefecture. It reads the name stored at
' index WelbeRa.Ken_No of WelbeRa.Ken_Name and compares it with the full Japanese names of the 47
' prefectures. On a match it calls the parameterless routine of the same name in this module, so
' it takes no input and returns nothing.
Partial Module st_wind
    Sub Chiiki_Set()
        ' Ken_No must point to an existing entry of Ken_Name. A name that matches no case,
        ' including an empty one, calls nothing, because there is no Case Else.
        Select Case WelbeRa.Ken_Name(WelbeRa.Ken_No)
            Case "北海道"
                Hokkaido()
            Case "青森県"
                Aomori()
            Case "岩手県"
                Iwate()
            Case "秋田県"
                Akita()
            Case "山形県"
                Yamagata()
            Case "宮城県"
                Miyagi()
            Case "福島県"
                Fukushima()
            Case "栃木県"
                Tochigi()
            Case "群馬県"
                Gunma()
            Case "茨城県"
                Ibaragi()
            Case "埼玉県"
                Saitama()
            Case "千葉県"
                Chiba()
            Case "神奈川県"
                Kanagawa()
            ' The names must match in full, including the suffix 都, 道, 府 or 県, so a bare "東京"
            ' falls through and no routine runs.
            Case "東京都"
                Tokyo()
            Case "新潟県"
                Niigata()
            Case "山梨県"
                Yamanashi()
            Case "長野県"
                Nagano()
            Case "静岡県"
                Shizuoka()
            Case "愛知県"
                Aichi()
            Case "岐阜県"
                Gifu()
            Case "三重県"
                Mie()
            Case "福井県"
                Fukui()
            Case "富山県"
                Toyama()
            Case "石川県"
                Ishikawa()
            Case "滋賀県"
                Shiga()
            Case "京都府"
                Kyoto()
            Case "奈良県"
                Nara()
            Case "和歌山県"
                Wakayama()
            Case "大阪府"
                Osaka()
            Case "兵庫県"
                Hyogo()
            Case "鳥取県"
                Tottori()
            Case "島根県"
                Shimane()
            Case "岡山県"
                Okayama()
            Case "広島県"
                Hiroshima()
            Case "山口県"
                Yamaguchi()
            Case "香川県"
                Kagawa()
            Case "愛媛県"
                Ehime()
            Case "徳島県"
                Tokushima()
            Case "高知県"
                Kochi()
            Case "福岡県"
                Fukuoka()
            Case "佐賀県"
                Saga()
            Case "長崎県"
                Nagasaki()
            Case "熊本県"
                Kumamoto()
            Case "大分県"
                Oita()
            Case "宮崎県"
                Miyazaki()
            Case "鹿児島県"
                Kagoshima()
            Case "沖縄県"
                Okinawa()
        End Select

    End Sub


End Module
