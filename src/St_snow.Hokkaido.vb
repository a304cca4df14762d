Partial Module St_snow

    '積雪深
    Public Sub S_Hokkaido()

        ' s is the index of the row being written. Short is wide enough for the 154 rows here,
        ' indexes 0 through 153.
        Dim s As Short = 0

        ' Every row writes the same five parallel tables at one shared index. A row that skips a
        ' table leaves that slot with whatever it held before. Each table must have at least 154
        ' slots, or the writes near the end fail.
        With My.Forms.WelbeRa
            ' Row 0 is written before any increment. Every later block starts with s += 1, so a
            ' row's index always equals the number of rows written before it. Here 札幌市 is 0, 愛別町
            ' is 1 and 爾志郡 is 152.
            .S_Shi_Name(s) = "札幌市"
            ' The rows use only a few coefficient sets, and each set always has the same S_R. This
            ' set (0.0095, 0.37, 1.4) always has 40. When adding a place, copy all four values
            ' from one existing row so they stay matched.
            .S_Alph(s) = 0.0095
            ' The name and its coefficients are tied only by sharing one index, so a block copied
            ' without its s += 1 line would overwrite the previous place's values in all five
            ' tables instead of adding a row.
            .S_Beta(s) = 0.37
            ' Each index from 0 to 153 is written by exactly one block, so a second call rewrites
            ' the same values into the same slots and sets S_Shi_Cnt to 154 again.
            .S_Ganm(s) = 1.4
            ' Across all 154 rows S_R is only ever 20 or 40: the sets with S_Alph 0.0095, -0.0071
            ' and 0.0957 pair with 40, and the other seven sets, その他 included, pair with 20.
            .S_R(s) = 40


            ' If this increment moved below the writes in any block, that block would land on the
            ' previous row's index, here putting 愛別町 over 札幌市 at 0.
            s += 1
            ' Index 1, the first of 34 rows with the 0.0027 set. 旭川市, 朝日町 and 芦別市 at 4 to 6 repeat
            ' it, so changing the set means editing every row that holds it.
            .S_Shi_Name(s) = "愛別町"
            ' This set (0.0027, 8.51, 1.2) always has S_R 20. Its S_Beta is far larger than in any
            ' other set, so check it before changing it to match the others.
            .S_Alph(s) = 0.0027
            ' Any row holding 8.51 in S_Beta also holds 0.0027, 1.2 and 20 in the other three
            ' tables.
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 2, the second row with the 0.0095 set after 札幌市. That set is on 35 rows, more
            ' than any other.
            .S_Shi_Name(s) = "赤平市"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 3, the first of nine rows with the 0.01 set. 厚岸郡 at 7 is the next one.
            .S_Shi_Name(s) = "阿寒郡"
            ' This set (0.01, -1.05, 1.37) always has S_R 20. Like several others, it has a
            ' negative S_Beta, so code reading these tables cannot assume the coefficients are
            ' positive.
            .S_Alph(s) = 0.01
            ' In this set S_Alph is positive and S_Beta negative, so the values within one row
            ' need not share a sign.
            .S_Beta(s) = -1.05
            .S_Ganm(s) = 1.37
            .S_R(s) = 20

            s += 1
            ' Index 4. Rows 4, 5 and 6 all carry the 0.0027 set, so these three blocks differ only
            ' in the name.
            .S_Shi_Name(s) = "旭川市"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "朝日町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "芦別市"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 7, the same four values as 阿寒郡 at index 3.
            .S_Shi_Name(s) = "厚岸郡"
            .S_Alph(s) = 0.01
            .S_Beta(s) = -1.05
            .S_Ganm(s) = 1.37
            .S_R(s) = 20

            s += 1
            ' Index 8, the first of 24 rows with the 0.0009 set, the third most common set after
            ' 0.0095 and 0.0027.
            .S_Shi_Name(s) = "厚真町"
            ' This set (0.0009, -0.94, 1.23) always has S_R 20.
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            ' Index 9. This row and the next two, 余市郡 at 10 and 雨竜郡 at 11, all use the 0.0095 set
            ' with S_R 40.
            .S_Shi_Name(s) = "厚田郡"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            .S_Shi_Name(s) = "余市郡"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            .S_Shi_Name(s) = "雨竜郡"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 12, the first of 12 rows with the 0.0108 set. It next appears at 33 to 35
            ' (音別町, 音更町, 帯広市).
            .S_Shi_Name(s) = "池田町"
            ' This set (0.0108, 0.95, 1.08) always has S_R 20.
            .S_Alph(s) = 0.0108
            .S_Beta(s) = 0.95
            .S_Ganm(s) = 1.08
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "石狩市"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 14, the first of 13 rows with the -0.0041 set.
            .S_Shi_Name(s) = "磯谷郡"
            ' This set (-0.0041, -1.92, 2.34) always has S_R 20. Its S_Alph is negative.
            .S_Alph(s) = -0.0041
            .S_Beta(s) = -1.92
            .S_Ganm(s) = 2.34
            .S_R(s) = 20

            s += 1
            ' Index 15, with values identical to 磯谷郡 just above.
            .S_Shi_Name(s) = "岩内町"
            .S_Alph(s) = -0.0041
            .S_Beta(s) = -1.92
            .S_Ganm(s) = 2.34
            .S_R(s) = 20

            s += 1
            ' Index 16, 0.0095 set with S_R 40.
            .S_Shi_Name(s) = "岩見沢市"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 17, the second 0.0009 row after 厚真町 at 8.
            .S_Shi_Name(s) = "上磯町"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            ' Index 18, 0.0027 set with S_R 20.
            .S_Shi_Name(s) = "上川町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 19, the first of nine rows with the -0.0071 set. 遠軽町 at 26 is the next one.
            .S_Shi_Name(s) = "上湧別町"
            ' This set (-0.0071, -3.42, 2.98) always has S_R 40. Both S_Alph and S_Beta are
            ' negative here.
            .S_Alph(s) = -0.0071
            .S_Beta(s) = -3.42
            .S_Ganm(s) = 2.98
            .S_R(s) = 40

            s += 1
            ' Index 20. 歌志内市 here and 歌登町 at 21 share a first character but not a set: 0.0095 with
            ' S_R 40 here, 0.0194 with S_R 20 there.
            .S_Shi_Name(s) = "歌志内市"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 21, the first of eight rows with the 0.0194 set. 枝幸町 at 24 and 遠別町 at 27
            ' follow.
            .S_Shi_Name(s) = "歌登町"
            ' This set (0.0194, -0.56, 2.18) always has S_R 20.
            .S_Alph(s) = 0.0194
            .S_Beta(s) = -0.56
            .S_Ganm(s) = 2.18
            .S_R(s) = 20

            s += 1
            ' Index 22. 浦河郡 uses the 0.0009 set, as do 幌泉郡 at 126 and 様似郡 at 145.
            .S_Shi_Name(s) = "浦河郡"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            ' Index 23, 0.0027 set.
            .S_Shi_Name(s) = "占冠村"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 24, the second 0.0194 row.
            .S_Shi_Name(s) = "枝幸町"
            .S_Alph(s) = 0.0194
            .S_Beta(s) = -0.56
            .S_Ganm(s) = 2.18
            .S_R(s) = 20

            s += 1
            ' Index 25, 0.0095 set.
            .S_Shi_Name(s) = "江別市"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 26, the same set as 上湧別町 at 19, so S_R here is 40, not 20.
            .S_Shi_Name(s) = "遠軽町"
            .S_Alph(s) = -0.0071
            .S_Beta(s) = -3.42
            .S_Ganm(s) = 2.98
            .S_R(s) = 40

            s += 1
            ' Index 27, the third 0.0194 row.
            .S_Shi_Name(s) = "遠別町"
            .S_Alph(s) = 0.0194
            .S_Beta(s) = -0.56
            .S_Ganm(s) = 2.18
            .S_R(s) = 20

            s += 1
            ' Index 28, 0.0009 set.
            .S_Shi_Name(s) = "鵡川町"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            ' Index 29, 0.0027 set.
            .S_Shi_Name(s) = "大滝村"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 30, the third -0.0041 row after 磯谷郡 and 岩内町.
            .S_Shi_Name(s) = "奥尻郡"
            .S_Alph(s) = -0.0041
            .S_Beta(s) = -1.92
            .S_Ganm(s) = 2.34
            .S_R(s) = 20

            s += 1
            ' Index 31, 0.0095 set.
            .S_Shi_Name(s) = "小樽市"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 32, the fourth 0.0194 row after 歌登町, 枝幸町 and 遠別町.
            .S_Shi_Name(s) = "音威子府村"
            .S_Alph(s) = 0.0194
            .S_Beta(s) = -0.56
            .S_Ganm(s) = 2.18
            .S_R(s) = 20

            s += 1
            ' Index 33. 音別町 here and 音更町 at 34 share a first character but are separate rows, both
            ' with the 0.0108 set.
            .S_Shi_Name(s) = "音別町"
            .S_Alph(s) = 0.0108
            .S_Beta(s) = 0.95
            .S_Ganm(s) = 1.08
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "音更町"
            .S_Alph(s) = 0.0108
            .S_Beta(s) = 0.95
            .S_Ganm(s) = 1.08
            .S_R(s) = 20

            s += 1
            ' Index 35, ending the run of three consecutive 0.0108 rows at 33 to 35.
            .S_Shi_Name(s) = "帯広市"
            .S_Alph(s) = 0.0108
            .S_Beta(s) = 0.95
            .S_Ganm(s) = 1.08
            .S_R(s) = 20

            s += 1
            ' Index 36. 追分町 here and 風連町 at 37 both use the 0.0027 set.
            .S_Shi_Name(s) = "追分町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "風連町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 38, 0.0095 set.
            .S_Shi_Name(s) = "上砂川町"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 39. Each name here containing 富良野 (this row, 中富良野町 at 93, 富良野市 at 123, 南富良野町
            ' at 134) uses the 0.0027 set.
            .S_Shi_Name(s) = "上富良野町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 40, 0.0009 set.
            .S_Shi_Name(s) = "亀田郡"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            ' Index 41, 0.0108 set.
            .S_Shi_Name(s) = "河西郡"
            .S_Alph(s) = 0.0108
            .S_Beta(s) = 0.95
            .S_Ganm(s) = 1.08
            .S_R(s) = 20

            s += 1
            ' Index 42. 北広島市 here and 北村 at 43 both use the 0.0095 set.
            .S_Shi_Name(s) = "北広島市"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            .S_Shi_Name(s) = "北村"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 44, -0.0041 set.
            .S_Shi_Name(s) = "木古内町"
            .S_Alph(s) = -0.0041
            .S_Beta(s) = -1.92
            .S_Ganm(s) = 2.34
            .S_R(s) = 20

            s += 1
            ' Index 45. 喜茂別町, 京極町 at 46 and 共和町 at 48 use the 0.0095 set, with 興部町 at 47 between
            ' them on the -0.0071 set.
            .S_Shi_Name(s) = "喜茂別町"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            .S_Shi_Name(s) = "京極町"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 47, the -0.0071 set shared with 西興部村 at 95.
            .S_Shi_Name(s) = "興部町"
            .S_Alph(s) = -0.0071
            .S_Beta(s) = -3.42
            .S_Ganm(s) = 2.98
            .S_R(s) = 40

            s += 1
            .S_Shi_Name(s) = "共和町"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 49. 釧路郡 here and 釧路市 at 50 differ only in their last character, but unlike 滝川市
            ' and 滝川町 they hold identical values.
            .S_Shi_Name(s) = "釧路郡"
            .S_Alph(s) = 0.01
            .S_Beta(s) = -1.05
            .S_Ganm(s) = 1.37
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "釧路市"
            .S_Alph(s) = 0.01
            .S_Beta(s) = -1.05
            .S_Ganm(s) = 1.37
            .S_R(s) = 20

            s += 1
            ' Index 51, 0.0095 set.
            .S_Shi_Name(s) = "倶知安町"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 52. 栗沢町 uses the 0.0095 set with S_R 40, while 栗山町 at 53 uses the 0.0027 set
            ' with S_R 20.
            .S_Shi_Name(s) = "栗沢町"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            .S_Shi_Name(s) = "栗山町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 54, -0.0071 set.
            .S_Shi_Name(s) = "佐呂間町"
            .S_Alph(s) = -0.0071
            .S_Beta(s) = -3.42
            .S_Ganm(s) = 2.98
            .S_R(s) = 40

            s += 1
            ' Index 55. 三石郡 here and 静内郡 at 57 use the 0.0009 set, with 鹿追町 at 56 between them on
            ' the 0.0108 set.
            .S_Shi_Name(s) = "三石郡"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "鹿追町"
            .S_Alph(s) = 0.0108
            .S_Beta(s) = 0.95
            .S_Ganm(s) = 1.08
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "静内郡"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            ' Index 58, -0.0041 set.
            .S_Shi_Name(s) = "知内町"
            .S_Alph(s) = -0.0041
            .S_Beta(s) = -1.92
            .S_Ganm(s) = 2.34
            .S_R(s) = 20

            s += 1
            ' Index 59, 0.0027 set. 士幌町 at 60 shares the first character but uses the 0.0108 set.
            .S_Shi_Name(s) = "士別市"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "士幌町"
            .S_Alph(s) = 0.0108
            .S_Beta(s) = 0.95
            .S_Ganm(s) = 1.08
            .S_R(s) = 20

            s += 1
            ' Index 61, -0.0041 set.
            .S_Shi_Name(s) = "島牧郡"
            .S_Alph(s) = -0.0041
            .S_Beta(s) = -1.92
            .S_Ganm(s) = 2.34
            .S_R(s) = 20

            s += 1
            ' Index 62, the last 0.0108 row before 十勝郡 at 83.
            .S_Shi_Name(s) = "清水町"
            .S_Alph(s) = 0.0108
            .S_Beta(s) = 0.95
            .S_Ganm(s) = 1.08
            .S_R(s) = 20

            s += 1
            ' Index 63, 0.0027 set.
            .S_Shi_Name(s) = "下川町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 64, -0.0041 set.
            .S_Shi_Name(s) = "寿都郡"
            .S_Alph(s) = -0.0041
            .S_Beta(s) = -1.92
            .S_Ganm(s) = 2.34
            .S_R(s) = 20

            s += 1
            ' Index 65, 0.0095 set.
            .S_Shi_Name(s) = "樺戸郡"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 66, 0.0009 set.
            .S_Shi_Name(s) = "新冠郡"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            ' Index 67, 0.0027 set.
            .S_Shi_Name(s) = "新得町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 68, 0.0095 set.
            .S_Shi_Name(s) = "砂川市"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 69, -0.0041 set.
            .S_Shi_Name(s) = "瀬棚郡"
            .S_Alph(s) = -0.0041
            .S_Beta(s) = -1.92
            .S_Ganm(s) = 2.34
            .S_R(s) = 20

            s += 1
            ' Index 70, 0.0009 set.
            .S_Shi_Name(s) = "壮瞥町"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            ' Index 71, the first of nine rows with the 0.0957 set. The others are 天塩町, 豊富町, 中頓別町,
            ' 浜頓別町, 礼文郡, 幌延町, 利尻郡 and 稚内市, so a change to this set means editing all nine.
            .S_Shi_Name(s) = "宗谷郡"
            ' This set (0.0957, 2.87, -0.8) always has S_R 40. It is the only set whose S_Ganm is
            ' negative, so any code that takes a root or log of S_Ganm, or divides by it, must
            ' handle a sign below zero.
            .S_Alph(s) = 0.0957
            .S_Beta(s) = 2.87
            .S_Ganm(s) = -0.8
            .S_R(s) = 40

            s += 1
            ' Index 72, 0.0027 set.
            .S_Shi_Name(s) = "鷹栖町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' 滝川市 and 滝川町 differ only in their last character and have different coefficient sets
            ' and radii. The full name must be matched, or one will pick up the other's values.
            .S_Shi_Name(s) = "滝川市"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' This row uses the set shared with 遠軽町 and 紋別町, not the one used by 滝川市 above.
            .S_Shi_Name(s) = "滝川町"
            .S_Alph(s) = -0.0071
            .S_Beta(s) = -3.42
            .S_Ganm(s) = 2.98
            .S_R(s) = 40

            s += 1
            ' Index 75, 0.0009 set.
            .S_Shi_Name(s) = "伊達市"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            ' Index 76, 0.0027 set.
            .S_Shi_Name(s) = "千歳市"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 77, 0.0009 set.
            .S_Shi_Name(s) = "茅部郡"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            ' Index 78, 0.0095 set.
            .S_Shi_Name(s) = "積丹郡"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 79, 0.0027 set.
            .S_Shi_Name(s) = "剣淵町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 80, the second 0.0957 row.
            .S_Shi_Name(s) = "天塩町"
            .S_Alph(s) = 0.0957
            .S_Beta(s) = 2.87
            .S_Ganm(s) = -0.8
            .S_R(s) = 40

            s += 1
            ' Index 81, 0.0027 set.
            .S_Shi_Name(s) = "当麻町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 82, 0.0009 set.
            .S_Shi_Name(s) = "洞爺村"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            ' Index 83, the 0.0108 set with S_R 20.
            .S_Shi_Name(s) = "十勝郡"
            .S_Alph(s) = 0.0108
            .S_Beta(s) = 0.95
            .S_Ganm(s) = 1.08
            .S_R(s) = 20

            s += 1
            ' Index 84, 0.0009 set. 苫前町 at 85 shares the first character but uses the 0.0095 set
            ' with S_R 40.
            .S_Shi_Name(s) = "苫小牧市"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "苫前町"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 86. 豊浦町, 豊頃町 and 豊富町 at 86 to 88 share a first character but use three
            ' different sets: 0.0009, 0.0108 and 0.0957.
            .S_Shi_Name(s) = "豊浦町"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "豊頃町"
            .S_Alph(s) = 0.0108
            .S_Beta(s) = 0.95
            .S_Ganm(s) = 1.08
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "豊富町"
            .S_Alph(s) = 0.0957
            .S_Beta(s) = 2.87
            .S_Ganm(s) = -0.8
            .S_R(s) = 40

            s += 1
            ' Index 89, 0.0095 set.
            .S_Shi_Name(s) = "奈井江町"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 90, 0.0194 set.
            .S_Shi_Name(s) = "中川町"
            .S_Alph(s) = 0.0194
            .S_Beta(s) = -0.56
            .S_Ganm(s) = 2.18
            .S_R(s) = 20

            s += 1
            ' Index 91, 0.0957 set with S_R 40.
            .S_Shi_Name(s) = "中頓別町"
            .S_Alph(s) = 0.0957
            .S_Beta(s) = 2.87
            .S_Ganm(s) = -0.8
            .S_R(s) = 40

            s += 1
            ' Index 92, 0.0095 set.
            .S_Shi_Name(s) = "長沼町"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            .S_Shi_Name(s) = "中富良野町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 94, 0.0027 set.
            .S_Shi_Name(s) = "名寄市"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 95, -0.0071 set.
            .S_Shi_Name(s) = "西興部村"
            .S_Alph(s) = -0.0071
            .S_Beta(s) = -3.42
            .S_Ganm(s) = 2.98
            .S_R(s) = 40

            s += 1
            ' Index 96, 0.0009 set.
            .S_Shi_Name(s) = "虹田町"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            ' Index 97. ニセコ町 is written partly in katakana, so a comparison against it needs these
            ' exact characters. It uses the -0.0041 set.
            .S_Shi_Name(s) = "ニセコ町"
            .S_Alph(s) = -0.0041
            .S_Beta(s) = -1.92
            .S_Ganm(s) = 2.34
            .S_R(s) = 20

            s += 1
            ' Index 98. 根室市 here and 野付郡 at 99 both use the 0.01 set.
            .S_Shi_Name(s) = "根室市"
            .S_Alph(s) = 0.01
            .S_Beta(s) = -1.05
            .S_Ganm(s) = 1.37
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "野付郡"
            .S_Alph(s) = 0.01
            .S_Beta(s) = -1.05
            .S_Ganm(s) = 1.37
            .S_R(s) = 20

            s += 1
            ' Index 100, 0.0009 set.
            .S_Shi_Name(s) = "登別市"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            ' Index 101, 0.01 set.
            .S_Shi_Name(s) = "白糠町"
            .S_Alph(s) = 0.01
            .S_Beta(s) = -1.05
            .S_Ganm(s) = 1.37
            .S_R(s) = 20

            s += 1
            ' Index 102, 0.0108 set.
            .S_Shi_Name(s) = "幕別町"
            .S_Alph(s) = 0.0108
            .S_Beta(s) = 0.95
            .S_Ganm(s) = 1.08
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "白老郡"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            ' Index 104, the same values as 白老郡 at 103.
            .S_Shi_Name(s) = "函館市"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            ' Index 105. 初山別村 here and 羽幌町 at 106 both use the 0.0194 set.
            .S_Shi_Name(s) = "初山別村"
            .S_Alph(s) = 0.0194
            .S_Beta(s) = -0.56
            .S_Ganm(s) = 2.18
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "羽幌町"
            .S_Alph(s) = 0.0194
            .S_Beta(s) = -0.56
            .S_Ganm(s) = 2.18
            .S_R(s) = 20

            s += 1
            ' Index 107, 0.0095 set.
            .S_Shi_Name(s) = "浜益郡"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 108, the 0.0957 set, shared with 中頓別町 at 91.
            .S_Shi_Name(s) = "浜頓別町"
            .S_Alph(s) = 0.0957
            .S_Beta(s) = 2.87
            .S_Ganm(s) = -0.8
            .S_R(s) = 40

            s += 1
            ' Index 109, 0.0009 set.
            .S_Shi_Name(s) = "早来町"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            ' Index 110. Rows 110 to 113 (美瑛町, 比布町, 東神楽町, 東川町) all use the 0.0027 set.
            .S_Shi_Name(s) = "美瑛町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "比布町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "東神楽町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "東川町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 114, -0.0041 set.
            .S_Shi_Name(s) = "久遠郡"
            .S_Alph(s) = -0.0041
            .S_Beta(s) = -1.92
            .S_Ganm(s) = 2.34
            .S_R(s) = 20

            s += 1
            ' Index 115, 0.0027 set with S_R 20.
            .S_Shi_Name(s) = "日高町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 116, -0.0041 set.
            .S_Shi_Name(s) = "桧山郡"
            .S_Alph(s) = -0.0041
            .S_Beta(s) = -1.92
            .S_Ganm(s) = 2.34
            .S_R(s) = 20

            s += 1
            ' Index 117. 標茶町 here and 標津郡 at 118 both use the 0.01 set.
            .S_Shi_Name(s) = "標茶町"
            .S_Alph(s) = 0.01
            .S_Beta(s) = -1.05
            .S_Ganm(s) = 1.37
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "標津郡"
            .S_Alph(s) = 0.01
            .S_Beta(s) = -1.05
            .S_Ganm(s) = 1.37
            .S_R(s) = 20

            s += 1
            ' Index 119, 0.0027 set.
            .S_Shi_Name(s) = "平取町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 120, the last 0.0108 row.
            .S_Shi_Name(s) = "広尾郡"
            .S_Alph(s) = 0.0108
            .S_Beta(s) = 0.95
            .S_Ganm(s) = 1.08
            .S_R(s) = 20

            s += 1
            ' Index 121, 0.0095 set.
            .S_Shi_Name(s) = "深川市"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 122, 0.0957 set.
            .S_Shi_Name(s) = "礼文郡"
            .S_Alph(s) = 0.0957
            .S_Beta(s) = 2.87
            .S_Ganm(s) = -0.8
            .S_R(s) = 40

            s += 1
            ' Index 123, 0.0027 set.
            .S_Shi_Name(s) = "富良野市"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 124, 0.0095 set.
            .S_Shi_Name(s) = "古宇郡"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            .S_Shi_Name(s) = "穂別町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 126, 0.0009 set. 幌延町 at 127 shares the first character but uses the 0.0957 set
            ' with S_R 40.
            .S_Shi_Name(s) = "幌泉郡"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "幌延町"
            .S_Alph(s) = 0.0957
            .S_Beta(s) = 2.87
            .S_Ganm(s) = -0.8
            .S_R(s) = 40

            s += 1
            ' Index 128, 0.0095 set.
            .S_Shi_Name(s) = "増毛郡"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 129, 0.0027 set.
            .S_Shi_Name(s) = "真狩村"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 130, -0.0041 set.
            .S_Shi_Name(s) = "松前郡"
            .S_Alph(s) = -0.0041
            .S_Beta(s) = -1.92
            .S_Ganm(s) = 2.34
            .S_R(s) = 20

            s += 1
            ' Index 131. 美唄市 here and 三笠市 at 132 both use the 0.0095 set.
            .S_Shi_Name(s) = "美唄市"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            .S_Shi_Name(s) = "三笠市"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 133, the last of the eight 0.0194 rows.
            .S_Shi_Name(s) = "美深町"
            .S_Alph(s) = 0.0194
            .S_Beta(s) = -0.56
            .S_Ganm(s) = 2.18
            .S_R(s) = 20

            s += 1
            ' Index 134, 0.0027 set.
            .S_Shi_Name(s) = "南富良野町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 135, 0.0095 set.
            .S_Shi_Name(s) = "南幌町"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 136, 0.0009 set.
            .S_Shi_Name(s) = "室蘭市"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            ' Index 137, 0.0095 set.
            .S_Shi_Name(s) = "恵庭市"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 138. 紋別町 uses the -0.0071 set, the same values as 滝川町 at 74.
            .S_Shi_Name(s) = "紋別町"
            .S_Alph(s) = -0.0071
            .S_Beta(s) = -3.42
            .S_Ganm(s) = 2.98
            .S_R(s) = 40

            s += 1
            ' Index 139. 門別町 here and 山越郡 at 140 both use the 0.0009 set.
            .S_Shi_Name(s) = "門別町"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            .S_Shi_Name(s) = "山越郡"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            ' Index 141, 0.0027 set.
            .S_Shi_Name(s) = "夕張市"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 142, -0.0071 set.
            .S_Shi_Name(s) = "雄武町"
            .S_Alph(s) = -0.0071
            .S_Beta(s) = -3.42
            .S_Ganm(s) = 2.98
            .S_R(s) = 40

            s += 1
            ' Index 143. 湧別町 and 上湧別町 at 19 differ by one leading character, and both use the
            ' -0.0071 set.
            .S_Shi_Name(s) = "湧別町"
            .S_Alph(s) = -0.0071
            .S_Beta(s) = -3.42
            .S_Ganm(s) = 2.98
            .S_R(s) = 40

            s += 1
            ' Index 144, 0.0027 set.
            .S_Shi_Name(s) = "由仁町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 145, the last 0.0009 row.
            .S_Shi_Name(s) = "様似郡"
            .S_Alph(s) = 0.0009
            .S_Beta(s) = -0.94
            .S_Ganm(s) = 1.23
            .S_R(s) = 20

            s += 1
            ' Index 146, 0.0957 set.
            .S_Shi_Name(s) = "利尻郡"
            .S_Alph(s) = 0.0957
            .S_Beta(s) = 2.87
            .S_Ganm(s) = -0.8
            .S_R(s) = 40

            s += 1
            ' Index 147, 0.0027 set.
            .S_Shi_Name(s) = "留寿都村"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' 留萌郡 and 留萌市 are separate rows that both use the 0.0095 set. Changing one does not
            ' change the other.
            .S_Shi_Name(s) = "留萌郡"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            .S_Shi_Name(s) = "留萌市"
            .S_Alph(s) = 0.0095
            .S_Beta(s) = 0.37
            .S_Ganm(s) = 1.4
            .S_R(s) = 40

            s += 1
            ' Index 150, the last 0.0027 row.
            .S_Shi_Name(s) = "和寒町"
            .S_Alph(s) = 0.0027
            .S_Beta(s) = 8.51
            .S_Ganm(s) = 1.2
            .S_R(s) = 20

            s += 1
            ' Index 151, the last of the nine 0.0957 rows.
            .S_Shi_Name(s) = "稚内市"
            .S_Alph(s) = 0.0957
            .S_Beta(s) = 2.87
            .S_Ganm(s) = -0.8
            .S_R(s) = 40

            s += 1
            ' Index 152, the last named place and the thirteenth -0.0041 row.
            .S_Shi_Name(s) = "爾志郡"
            .S_Alph(s) = -0.0041
            .S_Beta(s) = -1.92
            .S_Ganm(s) = 2.34
            .S_R(s) = 20

            ' The rows are not in any strict order, for example 余市郡 comes right after 厚田郡. Nothing
            ' here sorts or searches them, so a new row can go anywhere before その他.
            s += 1
            ' その他 is the fallback row, index 153, and the only row with this set (0.0019, 0.15,
            ' 0.8, 20). It must stay the last row written so the count below includes it and it
            ' sits at index S_Shi_Cnt - 1.
            .S_Shi_Name(s) = "その他"
            ' No other row has 0.0019 as its S_Alph.
            .S_Alph(s) = 0.0019
            ' No other row has 0.15 as its S_Beta.
            .S_Beta(s) = 0.15
            ' This 0.8 and the -0.8 of the 0.0957 set differ only in sign, so a value copied
            ' between those blocks must keep its sign.
            .S_Ganm(s) = 0.8
            ' S_R 20 here places the fallback with the 20 group, not with the 40 used by the
            ' 0.0095 set.
            .S_R(s) = 20

            ' s is still the index of the last row (153). Adding one turns it into the row count
            ' (154). Without this step S_Shi_Cnt would be 153, and a loop from 0 to S_Shi_Cnt - 1
            ' would never reach the fallback row.
            s += 1
            ' The count comes from s, not a fixed number, so adding or removing a whole block
            ' keeps it right without further edits. Slots at index 154 and above are never written
            ' here, and S_Shi_Cnt is what marks where the valid rows end.
            .S_Shi_Cnt = s
        End With


    End Sub

End Module
