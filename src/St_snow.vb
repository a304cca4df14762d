' Picks and runs one region-specific routine, chosen by the prefecture name stored in
' WelbeRa.Ken_Name at index WelbeRa.Ken_No, so both must be set before S_Chiiki_Set is called.
Partial Module St_snow
  '****************************************************************
  '地域選択
  '****************************************************************
  Public Sub S_Chiiki_Set()
    ' The name must match a case's text exactly; a name that matches no case, such as one with a
    ' trailing space or empty, calls nothing and returns quietly.
    Select Case WelbeRa.Ken_Name(WelbeRa.Ken_No)
      ' Each case calls one routine and then leaves the Select, because Visual Basic cases never
      ' fall through, so reordering the cases changes nothing.
      Case "北海道"
        S_Hokkaido()
      Case "青森県"
        S_Aomori()
      Case "岩手県"
        S_Iwate()
      Case "秋田県"
        S_Akita()
      Case "山形県"
        S_Yamagata()
      Case "宮城県"
        S_Miyagi()
      Case "福島県"
        S_Fukushima()
      Case "栃木県"
        S_Tochigi()
      Case "群馬県"
        S_Gunma()
      Case "茨城県"
        S_Ibaragi()
      Case "埼玉県"
        S_Saitama()
      Case "千葉県"
        S_Chiba()
      Case "神奈川県"
        S_Kanagawa()
      Case "東京都"
        S_Tokyo()
      Case "新潟県"
        S_Niigata()
      Case "山梨県"
        S_Yamanashi()
      Case "長野県"
        S_Nagano()
      Case "静岡県"
        S_Shizuoka()
      Case "愛知県"
        S_Aichi()
      Case "岐阜県"
        S_Gifu()
      Case "三重県"
        S_Mie()
      Case "福井県"
        S_Fukui()
      Case "富山県"
        S_Toyama()
      Case "石川県"
        S_Ishikawa()
      Case "滋賀県"
        S_Shiga()
      Case "京都府"
        S_Kyoto()
      Case "奈良県"
        S_Nara()
      Case "和歌山県"
        S_Wakayama()
      Case "大阪府"
        S_Osaka()
      Case "兵庫県"
        S_Hyogo()
      Case "鳥取県"
        S_Tottori()
      Case "島根県"
        S_Shimane()
      Case "岡山県"
        S_Okayama()
      Case "広島県"
        S_Hiroshima()
      Case "山口県"
        S_Yamaguchi()
      Case "香川県"
        S_Kagawa()
      Case "愛媛県"
        S_Ehime()
      Case "徳島県"
        S_Tokushima()
      Case "高知県"
        S_Kochi()
      Case "福岡県"
        S_Fukuoka()
      Case "佐賀県"
        S_Saga()
      Case "長崎県"
        S_Nagasaki()
      Case "熊本県"
        S_Kumamoto()
      Case "大分県"
        S_Oita()
      Case "宮崎県"
        S_Miyazaki()
      Case "鹿児島県"
        S_Kagoshima()
      ' This is the last of the 47 cases, and there is no Case Else after it.
      Case "沖縄県"
        S_Okinawa()
    End Select
  End Sub
End Module
