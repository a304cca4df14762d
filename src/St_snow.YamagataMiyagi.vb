' Loads lookup tables on the WelbeRa form with per-area snow coefficients: each routine writes one
' row per area (a name plus alpha, beta, gamma and R values) at matching indices of five parallel
' tables, then stores the row count in S_Shi_Cnt. S_Yamagata and S_Miyagi write into the same
' tables, so whichever runs last decides what the tables hold. Option Strict Off lets the Short
' counter take the Integer result of cnt + 1 without an explicit cast.
Option Strict Off
Option Explicit On

Partial Module St_snow
	
	''' <summary>
	''' Fills the shared tables on the WelbeRa form with one row per area, writing name, alpha,
	''' beta, gamma and R at the same index. It writes 26 rows (indices 0 to 25), so every one of
	''' those tables must have room for at least 26 entries.
	''' </summary>
	Public Sub S_Yamagata()
		' Short is ample here: the highest index written is 25, and cnt reaches 26 only after the
		' last row.
		Dim cnt As Short
		
		' Row indices start at zero, so after each row cnt equals the number of rows written so
		' far.
		cnt = 0
		
		'山形市
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "山形市"
		' Rows carrying 0.0099, 0, -0.37 and 0 form one of four coefficient sets in this routine;
		' many areas below repeat it exactly, so changing one area's values means editing only
		' that block.
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0099
		My.Forms.WelbeRa.S_Beta(cnt) = 0
		My.Forms.WelbeRa.S_Ganm(cnt) = -0.37
		My.Forms.WelbeRa.S_R(cnt) = 0
		cnt = cnt + 1
		
		'飽海
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "飽海郡"
		' A second set (0.0308, -1.88, 1.58, R of 20) is shared by the areas that repeat these
		' four values further down.
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0308
		My.Forms.WelbeRa.S_Beta(cnt) = -1.88
		My.Forms.WelbeRa.S_Ganm(cnt) = 1.58
		My.Forms.WelbeRa.S_R(cnt) = 20
		cnt = cnt + 1
		
		'朝日町
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "朝日町"
		' A third set (0.005, 1.01, 1.67, R of 40) is shared by the areas that repeat these four
		' values further down.
		My.Forms.WelbeRa.S_Alph(cnt) = 0.005
		My.Forms.WelbeRa.S_Beta(cnt) = 1.01
		My.Forms.WelbeRa.S_Ganm(cnt) = 1.67
		My.Forms.WelbeRa.S_R(cnt) = 40
		cnt = cnt + 1
		
		'大江町
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "大江町"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.005
		My.Forms.WelbeRa.S_Beta(cnt) = 1.01
		My.Forms.WelbeRa.S_Ganm(cnt) = 1.67
		My.Forms.WelbeRa.S_R(cnt) = 40
		cnt = cnt + 1
		
		'尾花沢市
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "尾花沢市"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.005
		My.Forms.WelbeRa.S_Beta(cnt) = 1.01
		My.Forms.WelbeRa.S_Ganm(cnt) = 1.67
		My.Forms.WelbeRa.S_R(cnt) = 40
		cnt = cnt + 1
		
		'上山市
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "上山市"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0099
		My.Forms.WelbeRa.S_Beta(cnt) = 0
		My.Forms.WelbeRa.S_Ganm(cnt) = -0.37
		My.Forms.WelbeRa.S_R(cnt) = 0
		cnt = cnt + 1
		
		'河北町
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "河北町"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0099
		My.Forms.WelbeRa.S_Beta(cnt) = 0
		My.Forms.WelbeRa.S_Ganm(cnt) = -0.37
		My.Forms.WelbeRa.S_R(cnt) = 0
		cnt = cnt + 1
		
		'北村山郡
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "北村山郡"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.005
		My.Forms.WelbeRa.S_Beta(cnt) = 1.01
		My.Forms.WelbeRa.S_Ganm(cnt) = 1.67
		My.Forms.WelbeRa.S_R(cnt) = 40
		cnt = cnt + 1
		
		'米沢市
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "米沢市"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0099
		My.Forms.WelbeRa.S_Beta(cnt) = 0
		My.Forms.WelbeRa.S_Ganm(cnt) = -0.37
		My.Forms.WelbeRa.S_R(cnt) = 0
		cnt = cnt + 1
		
		
		'酒田市
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "酒田市"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0308
		My.Forms.WelbeRa.S_Beta(cnt) = -1.88
		My.Forms.WelbeRa.S_Ganm(cnt) = 1.58
		My.Forms.WelbeRa.S_R(cnt) = 20
		cnt = cnt + 1
		
		'寒河江市
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "寒河江市"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0099
		My.Forms.WelbeRa.S_Beta(cnt) = 0
		My.Forms.WelbeRa.S_Ganm(cnt) = -0.37
		My.Forms.WelbeRa.S_R(cnt) = 0
		cnt = cnt + 1
		
		'白鷹町
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "白鷹町"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0099
		My.Forms.WelbeRa.S_Beta(cnt) = 0
		My.Forms.WelbeRa.S_Ganm(cnt) = -0.37
		My.Forms.WelbeRa.S_R(cnt) = 0
		cnt = cnt + 1
		
		'新庄市
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "新庄市"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.005
		My.Forms.WelbeRa.S_Beta(cnt) = 1.01
		My.Forms.WelbeRa.S_Ganm(cnt) = 1.67
		My.Forms.WelbeRa.S_R(cnt) = 40
		cnt = cnt + 1
		
		'鶴岡市
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "鶴岡市"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0308
		My.Forms.WelbeRa.S_Beta(cnt) = -1.88
		My.Forms.WelbeRa.S_Ganm(cnt) = 1.58
		My.Forms.WelbeRa.S_R(cnt) = 20
		cnt = cnt + 1
		
		'天童
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "天童市"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0099
		My.Forms.WelbeRa.S_Beta(cnt) = 0
		My.Forms.WelbeRa.S_Ganm(cnt) = -0.37
		My.Forms.WelbeRa.S_R(cnt) = 0
		cnt = cnt + 1
		
		'長井市
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "長井市"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0099
		My.Forms.WelbeRa.S_Beta(cnt) = 0
		My.Forms.WelbeRa.S_Ganm(cnt) = -0.37
		My.Forms.WelbeRa.S_R(cnt) = 0
		cnt = cnt + 1
		
		'西川町
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "西川町"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.005
		My.Forms.WelbeRa.S_Beta(cnt) = 1.01
		My.Forms.WelbeRa.S_Ganm(cnt) = 1.67
		My.Forms.WelbeRa.S_R(cnt) = 40
		cnt = cnt + 1
		
		'西田川郡
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "西田川郡"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0308
		My.Forms.WelbeRa.S_Beta(cnt) = -1.88
		My.Forms.WelbeRa.S_Ganm(cnt) = 1.58
		My.Forms.WelbeRa.S_R(cnt) = 20
		cnt = cnt + 1
		
		'東置賜郡
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "東置賜郡"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0099
		My.Forms.WelbeRa.S_Beta(cnt) = 0
		My.Forms.WelbeRa.S_Ganm(cnt) = -0.37
		My.Forms.WelbeRa.S_R(cnt) = 0
		cnt = cnt + 1
		
		'東田川郡
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "東田川郡"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0308
		My.Forms.WelbeRa.S_Beta(cnt) = -1.88
		My.Forms.WelbeRa.S_Ganm(cnt) = 1.58
		My.Forms.WelbeRa.S_R(cnt) = 20
		cnt = cnt + 1
		
		'東根市
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "東根市"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0099
		My.Forms.WelbeRa.S_Beta(cnt) = 0
		My.Forms.WelbeRa.S_Ganm(cnt) = -0.37
		My.Forms.WelbeRa.S_R(cnt) = 0
		cnt = cnt + 1
		
		'東村山郡
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "東村山郡"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0099
		My.Forms.WelbeRa.S_Beta(cnt) = 0
		My.Forms.WelbeRa.S_Ganm(cnt) = -0.37
		My.Forms.WelbeRa.S_R(cnt) = 0
		cnt = cnt + 1
		
		'南陽市
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "南陽市"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0099
		My.Forms.WelbeRa.S_Beta(cnt) = 0
		My.Forms.WelbeRa.S_Ganm(cnt) = -0.37
		My.Forms.WelbeRa.S_R(cnt) = 0
		cnt = cnt + 1
		
		'村山市
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "村山市"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.005
		My.Forms.WelbeRa.S_Beta(cnt) = 1.01
		My.Forms.WelbeRa.S_Ganm(cnt) = 1.67
		My.Forms.WelbeRa.S_R(cnt) = 40
		cnt = cnt + 1
		
		'最上郡
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "最上郡"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.005
		My.Forms.WelbeRa.S_Beta(cnt) = 1.01
		My.Forms.WelbeRa.S_Ganm(cnt) = 1.67
		My.Forms.WelbeRa.S_R(cnt) = 40
		cnt = cnt + 1
		
		'その他
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "その他"
		' The closing row, labelled その他, has a coefficient set used by no other row in this
		' routine and sits at index 25, the last slot the summary requires.
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0028
		My.Forms.WelbeRa.S_Beta(cnt) = -4.77
		My.Forms.WelbeRa.S_Ganm(cnt) = 2.52
		My.Forms.WelbeRa.S_R(cnt) = 20
		cnt = cnt + 1
		
		' After the 26th row cnt is 26, one past the last index, which is the row count S_Shi_Cnt
		' stores.
		My.Forms.WelbeRa.S_Shi_Cnt = cnt
		
	End Sub
	
	''' <summary>
	''' Works like S_Yamagata but writes only 15 rows (indices 0 to 14) into the same tables.
	''' Entries from index 15 upward are left as a previous call set them, so S_Shi_Cnt, set to 15
	''' at the end, is the only value that tells how many rows belong to this set.
	''' </summary>
	Public Sub S_Miyagi()
		' Short counter; Option Strict Off allows the narrowing back from cnt + 1.
		Dim cnt As Short
		
		' Starting at zero overwrites rows from the front, replacing whatever another routine
		' wrote at those indices.
		cnt = 0
		
		'石巻市
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "石巻市"
		' Rows carrying 0.0037, 1.04, -0.1 and 40 are one of the two sets most areas in this
		' routine share.
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0037
		My.Forms.WelbeRa.S_Beta(cnt) = 1.04
		My.Forms.WelbeRa.S_Ganm(cnt) = -0.1
		My.Forms.WelbeRa.S_R(cnt) = 40
		cnt = cnt + 1
		
		'牡鹿郡
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "牡鹿郡"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0037
		My.Forms.WelbeRa.S_Beta(cnt) = 1.04
		My.Forms.WelbeRa.S_Ganm(cnt) = -0.1
		My.Forms.WelbeRa.S_R(cnt) = 40
		cnt = cnt + 1
		
		
		'河北町
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "河北町"
		' 河北町 also appears in S_Yamagata, at index 6 with 0.0099, 0, -0.37 and 0; here it is index
		' 2 with different values, so the values found for this name depend on which routine ran
		' last.
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0037
		My.Forms.WelbeRa.S_Beta(cnt) = 1.04
		My.Forms.WelbeRa.S_Ganm(cnt) = -0.1
		My.Forms.WelbeRa.S_R(cnt) = 40
		cnt = cnt + 1
		
		'北上町
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "北上町"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0037
		My.Forms.WelbeRa.S_Beta(cnt) = 1.04
		My.Forms.WelbeRa.S_Ganm(cnt) = -0.1
		My.Forms.WelbeRa.S_R(cnt) = 40
		cnt = cnt + 1
		
		'栗原郡
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "栗原郡"
		' The other shared set, 0.002, 0, 0.59 with R of 0, is repeated verbatim by the areas that
		' follow with the same four values.
		My.Forms.WelbeRa.S_Alph(cnt) = 0.002
		My.Forms.WelbeRa.S_Beta(cnt) = 0
		My.Forms.WelbeRa.S_Ganm(cnt) = 0.59
		My.Forms.WelbeRa.S_R(cnt) = 0
		cnt = cnt + 1
		
		'加美郡
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "加美郡"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.002
		My.Forms.WelbeRa.S_Beta(cnt) = 0
		My.Forms.WelbeRa.S_Ganm(cnt) = 0.59
		My.Forms.WelbeRa.S_R(cnt) = 0
		cnt = cnt + 1
		
		'気仙沼
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "気仙沼市"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0037
		My.Forms.WelbeRa.S_Beta(cnt) = 1.04
		My.Forms.WelbeRa.S_Ganm(cnt) = -0.1
		My.Forms.WelbeRa.S_R(cnt) = 40
		cnt = cnt + 1
		
		'玉造
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "玉造郡"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.002
		My.Forms.WelbeRa.S_Beta(cnt) = 0
		My.Forms.WelbeRa.S_Ganm(cnt) = 0.59
		My.Forms.WelbeRa.S_R(cnt) = 0
		cnt = cnt + 1
		
		'遠田
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "遠田郡"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.002
		My.Forms.WelbeRa.S_Beta(cnt) = 0
		My.Forms.WelbeRa.S_Ganm(cnt) = 0.59
		My.Forms.WelbeRa.S_R(cnt) = 0
		cnt = cnt + 1
		
		'登米郡
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "登米郡"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.002
		My.Forms.WelbeRa.S_Beta(cnt) = 0
		My.Forms.WelbeRa.S_Ganm(cnt) = 0.59
		My.Forms.WelbeRa.S_R(cnt) = 0
		cnt = cnt + 1
		
		'古川市
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "古川市"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.002
		My.Forms.WelbeRa.S_Beta(cnt) = 0
		My.Forms.WelbeRa.S_Ganm(cnt) = 0.59
		My.Forms.WelbeRa.S_R(cnt) = 0
		cnt = cnt + 1
		
		
		'本吉郡
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "本吉郡"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0037
		My.Forms.WelbeRa.S_Beta(cnt) = 1.04
		My.Forms.WelbeRa.S_Ganm(cnt) = -0.1
		My.Forms.WelbeRa.S_R(cnt) = 40
		cnt = cnt + 1
		
		'桃生
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "桃生町"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.002
		My.Forms.WelbeRa.S_Beta(cnt) = 0
		My.Forms.WelbeRa.S_Ganm(cnt) = 0.59
		My.Forms.WelbeRa.S_R(cnt) = 0
		cnt = cnt + 1
		
		'雄勝
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "雄勝町"
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0037
		My.Forms.WelbeRa.S_Beta(cnt) = 1.04
		My.Forms.WelbeRa.S_Ganm(cnt) = -0.1
		My.Forms.WelbeRa.S_R(cnt) = 40
		cnt = cnt + 1
		
		'その他
		My.Forms.WelbeRa.S_Shi_Name(cnt) = "その他"
		' The last row, labelled その他, uses a set found nowhere else in this routine and takes
		' index 14.
		My.Forms.WelbeRa.S_Alph(cnt) = 0.0019
		My.Forms.WelbeRa.S_Beta(cnt) = 0.15
		My.Forms.WelbeRa.S_Ganm(cnt) = 0.17
		My.Forms.WelbeRa.S_R(cnt) = 40
		cnt = cnt + 1
		
		' cnt is 15 here, one past index 14, and becomes the row count for this set.
		My.Forms.WelbeRa.S_Shi_Cnt = cnt
		
	End Sub
	
End Module
