' Loads per-area coefficient tables for one prefecture at a time into parallel arrays on the
' default WelbeRa form. Each public routine writes matching entries of S_Shi_Name, S_Alph, S_Beta,
' S_Ganm and S_R at one shared index, then stores how many rows it wrote in S_Shi_Cnt. The
' routines share no local state, so whichever one runs last decides what the arrays hold. Code
' that reads the arrays should stop at S_Shi_Cnt rather than at the array length. Most routines
' end with a row named その他 whose values differ from the named rows above it. The single-row
' routines write only one row, named 全域.
Partial Module St_snow
    ''' <summary>
    ''' Fills the Okayama rows from index 0 upward, then stores the row count. The arrays are not
    ''' cleared first. When a prefecture with fewer rows replaces one with more, the old entries
    ''' past the new count stay in the arrays, and only the first S_Shi_Cnt rows belong to the
    ''' current prefecture. Every routine in this module follows the same pattern. Writes go to the
    ''' default form instance held by My.Forms, which is created on first access if needed; a
    ''' WelbeRa made with New does not receive these values.
    ''' </summary>
    Public Sub S_Okayama()
        ' C is both the write index and the running row count. Each block writes at C and then
        ' increments it, so after the last block C equals the number of rows written.
        Dim C As Short = 0

        ' All five arrays are written at the same index in every block. A caller can then treat
        ' position C across the arrays as one record, and a block that skipped an array would
        ' misalign that record.
        My.Forms.WelbeRa.S_Shi_Name(C) = "大佐町"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "神郷町"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "哲西町"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "苫田郡"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "真庭郡"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        ' The その他 row closes the list with its own coefficients (0.0004, -0.21, 0.33), while the
        ' five named rows above it share 0.0036, 0.69 and 0.26. Only S_R is the same, 40, on every
        ' row here.
        My.Forms.WelbeRa.S_Shi_Name(C) = "その他"
        My.Forms.WelbeRa.S_Alph(C) = 0.0004
        My.Forms.WelbeRa.S_Beta(C) = -0.21
        My.Forms.WelbeRa.S_Ganm(C) = 0.33
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        ' Six blocks ran, so C is 6 here. Valid Okayama rows are indices 0 through 5.
        My.Forms.WelbeRa.S_Shi_Cnt = C

    End Sub

    ''' <summary>
    ''' Writes eleven rows at indices 0 through 10, so each of the five arrays must hold at least 11
    ''' elements or the last writes fail with an index error. Named rows use the same values as
    ''' Okayama's named rows.
    ''' </summary>
    Public Sub S_Hiroshima()
        Dim C As Short = 0

        My.Forms.WelbeRa.S_Shi_Name(C) = "君田村"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "作木村"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "三次市"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "庄原市"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "高田郡"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "布野村"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "比婆郡"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "三良坂町"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "山県郡"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "吉和村"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        ' This row reuses the same その他 values as Okayama: 0.0004, -0.21, 0.33 and an R of 40.
        My.Forms.WelbeRa.S_Shi_Name(C) = "その他"
        My.Forms.WelbeRa.S_Alph(C) = 0.0004
        My.Forms.WelbeRa.S_Beta(C) = -0.21
        My.Forms.WelbeRa.S_Ganm(C) = 0.33
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        ' C is 11 here: ten named rows plus the その他 row.
        My.Forms.WelbeRa.S_Shi_Cnt = C

    End Sub

    ''' <summary>
    ''' Writes seven rows, six named and one その他, with the same coefficient sets that Okayama and
    ''' Hiroshima use. S_Shi_Cnt ends at 7.
    ''' </summary>
    Public Sub S_Yamaguchi()
        Dim C As Short = 0

        My.Forms.WelbeRa.S_Shi_Name(C) = "阿武郡"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "大津郡"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "荻市"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "長門市"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "豊北町"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "美弥郡"
        My.Forms.WelbeRa.S_Alph(C) = 0.0036
        My.Forms.WelbeRa.S_Beta(C) = 0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.26
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "その他"
        My.Forms.WelbeRa.S_Alph(C) = 0.0004
        My.Forms.WelbeRa.S_Beta(C) = -0.21
        My.Forms.WelbeRa.S_Ganm(C) = 0.33
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Cnt = C

    End Sub

    ''' <summary>
    ''' Writes a single row at index 0 and sets S_Shi_Cnt to 1. Nothing clears the other entries. If
    ''' S_Kochi ran just before this routine, indices 1 through 12 still hold Kochi rows, and only
    ''' the count keeps them out of use.
    ''' </summary>
    Public Sub S_Kagawa()
        Dim C As Short = 0

        ' The single row's values (0.0011, -0.42, 0.41) match the named rows of S_Ehime and
        ' S_Tokushima. Its S_R is 20, unlike the 40 used by the routines above.
        My.Forms.WelbeRa.S_Shi_Name(C) = "全域"
        My.Forms.WelbeRa.S_Alph(C) = 0.0011
        My.Forms.WelbeRa.S_Beta(C) = -0.42
        My.Forms.WelbeRa.S_Ganm(C) = 0.41
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Cnt = C

    End Sub

    ''' <summary>
    ''' Writes eleven rows: ten named rows that share 0.0011, -0.42, 0.41 and R 20, then one その他
    ''' row. S_Shi_Cnt ends at 11.
    ''' </summary>
    Public Sub S_Ehime()
        Dim C As Short = 0

        My.Forms.WelbeRa.S_Shi_Name(C) = "今治市"
        My.Forms.WelbeRa.S_Alph(C) = 0.0011
        My.Forms.WelbeRa.S_Beta(C) = -0.42
        My.Forms.WelbeRa.S_Ganm(C) = 0.41
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "伊予三島市"
        My.Forms.WelbeRa.S_Alph(C) = 0.0011
        My.Forms.WelbeRa.S_Beta(C) = -0.42
        My.Forms.WelbeRa.S_Ganm(C) = 0.41
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "宇摩郡"
        My.Forms.WelbeRa.S_Alph(C) = 0.0011
        My.Forms.WelbeRa.S_Beta(C) = -0.42
        My.Forms.WelbeRa.S_Ganm(C) = 0.41
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "越智郡"
        My.Forms.WelbeRa.S_Alph(C) = 0.0011
        My.Forms.WelbeRa.S_Beta(C) = -0.42
        My.Forms.WelbeRa.S_Ganm(C) = 0.41
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "川之江市"
        My.Forms.WelbeRa.S_Alph(C) = 0.0011
        My.Forms.WelbeRa.S_Beta(C) = -0.42
        My.Forms.WelbeRa.S_Ganm(C) = 0.41
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "西条市"
        My.Forms.WelbeRa.S_Alph(C) = 0.0011
        My.Forms.WelbeRa.S_Beta(C) = -0.42
        My.Forms.WelbeRa.S_Ganm(C) = 0.41
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "周桑郡"
        My.Forms.WelbeRa.S_Alph(C) = 0.0011
        My.Forms.WelbeRa.S_Beta(C) = -0.42
        My.Forms.WelbeRa.S_Ganm(C) = 0.41
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "新居浜市"
        My.Forms.WelbeRa.S_Alph(C) = 0.0011
        My.Forms.WelbeRa.S_Beta(C) = -0.42
        My.Forms.WelbeRa.S_Ganm(C) = 0.41
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "東予市"
        My.Forms.WelbeRa.S_Alph(C) = 0.0011
        My.Forms.WelbeRa.S_Beta(C) = -0.42
        My.Forms.WelbeRa.S_Ganm(C) = 0.41
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "面河村"
        My.Forms.WelbeRa.S_Alph(C) = 0.0011
        My.Forms.WelbeRa.S_Beta(C) = -0.42
        My.Forms.WelbeRa.S_Ganm(C) = 0.41
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        ' This closing row uses a different set from Ehime's named rows (0.0014, -0.69, 0.49) but
        ' keeps S_R at 20. The same three coefficients appear on the named rows of S_Kochi.
        My.Forms.WelbeRa.S_Shi_Name(C) = "その他"
        My.Forms.WelbeRa.S_Alph(C) = 0.0014
        My.Forms.WelbeRa.S_Beta(C) = -0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.49
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        ' Ten named blocks plus this one leave C at 11.
        My.Forms.WelbeRa.S_Shi_Cnt = C

    End Sub

    ''' <summary>
    ''' Writes the same single 全域 row as S_Kagawa, with identical values, and sets S_Shi_Cnt to 1.
    ''' Rows left from an earlier, longer routine stay in place past index 0.
    ''' </summary>
    Public Sub S_Tokushima()
        Dim C As Short = 0

        My.Forms.WelbeRa.S_Shi_Name(C) = "全域"
        My.Forms.WelbeRa.S_Alph(C) = 0.0011
        My.Forms.WelbeRa.S_Beta(C) = -0.42
        My.Forms.WelbeRa.S_Ganm(C) = 0.41
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Cnt = C

    End Sub

    ''' <summary>
    ''' Writes the most rows of any routine here, thirteen at indices 0 through 12. The arrays
    ''' therefore need at least 13 elements for every routine in this module to run. Named rows
    ''' share 0.0014, -0.69, 0.49 and R 20.
    ''' </summary>
    Public Sub S_Kochi()
        Dim C As Short = 0

        My.Forms.WelbeRa.S_Shi_Name(C) = "大野見村"
        My.Forms.WelbeRa.S_Alph(C) = 0.0014
        My.Forms.WelbeRa.S_Beta(C) = -0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.49
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "窪川町"
        My.Forms.WelbeRa.S_Alph(C) = 0.0014
        My.Forms.WelbeRa.S_Beta(C) = -0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.49
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "宿毛市"
        My.Forms.WelbeRa.S_Alph(C) = 0.0014
        My.Forms.WelbeRa.S_Beta(C) = -0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.49
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "土佐清水市"
        My.Forms.WelbeRa.S_Alph(C) = 0.0014
        My.Forms.WelbeRa.S_Beta(C) = -0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.49
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "中土佐町"
        My.Forms.WelbeRa.S_Alph(C) = 0.0014
        My.Forms.WelbeRa.S_Beta(C) = -0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.49
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "中村市"
        My.Forms.WelbeRa.S_Alph(C) = 0.0014
        My.Forms.WelbeRa.S_Beta(C) = -0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.49
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "仁淀村"
        My.Forms.WelbeRa.S_Alph(C) = 0.0014
        My.Forms.WelbeRa.S_Beta(C) = -0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.49
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "葉山村"
        My.Forms.WelbeRa.S_Alph(C) = 0.0014
        My.Forms.WelbeRa.S_Beta(C) = -0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.49
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "東津野村"
        My.Forms.WelbeRa.S_Alph(C) = 0.0014
        My.Forms.WelbeRa.S_Beta(C) = -0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.49
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "吾川村"
        My.Forms.WelbeRa.S_Alph(C) = 0.0014
        My.Forms.WelbeRa.S_Beta(C) = -0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.49
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "梼原町"
        My.Forms.WelbeRa.S_Alph(C) = 0.0014
        My.Forms.WelbeRa.S_Beta(C) = -0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.49
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Name(C) = "幡多郡"
        My.Forms.WelbeRa.S_Alph(C) = 0.0014
        My.Forms.WelbeRa.S_Beta(C) = -0.69
        My.Forms.WelbeRa.S_Ganm(C) = 0.49
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        ' Unlike the named Kochi rows, this その他 row uses an S_R of 40 and its own coefficients
        ' (0.0004, -0.65, 0.28). Code that reads S_R per row picks up the change at index 12.
        My.Forms.WelbeRa.S_Shi_Name(C) = "その他"
        My.Forms.WelbeRa.S_Alph(C) = 0.0004
        My.Forms.WelbeRa.S_Beta(C) = -0.65
        My.Forms.WelbeRa.S_Ganm(C) = 0.28
        My.Forms.WelbeRa.S_R(C) = 40
        C = C + 1

        ' Twelve named rows plus the その他 row leave C at 13.
        My.Forms.WelbeRa.S_Shi_Cnt = C

    End Sub

    ''' <summary>
    ''' Writes one 全域 row with 0.0006, -0.09, 0.21 and R 20, then sets S_Shi_Cnt to 1.
    ''' </summary>
    Public Sub S_Fukuoka()
        Dim C As Short = 0

        My.Forms.WelbeRa.S_Shi_Name(C) = "全域"
        My.Forms.WelbeRa.S_Alph(C) = 0.0006
        My.Forms.WelbeRa.S_Beta(C) = -0.09
        My.Forms.WelbeRa.S_Ganm(C) = 0.21
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Cnt = C

    End Sub

    ''' <summary>
    ''' Writes the same single row, with the same values, as S_Fukuoka. After either routine, only
    ''' index 0 counts as valid.
    ''' </summary>
    Public Sub S_Saga()
        Dim C As Short = 0

        My.Forms.WelbeRa.S_Shi_Name(C) = "全域"
        My.Forms.WelbeRa.S_Alph(C) = 0.0006
        My.Forms.WelbeRa.S_Beta(C) = -0.09
        My.Forms.WelbeRa.S_Ganm(C) = 0.21
        My.Forms.WelbeRa.S_R(C) = 20
        C = C + 1

        My.Forms.WelbeRa.S_Shi_Cnt = C

    End Sub

End Module
