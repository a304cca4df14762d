Module BiMacAddRead
    ''' <summary>
    ''' Holds each adapter's MAC text as returned by WMI, one entry per adapter in query order.
    ''' </summary>
    Public Mac_Address(11) As String
    Public Mac_Num As Int16
    ''' <summary>
    ''' Indexed as (byte 0-5, adapter); Mac_Address_Check reads it with the same layout.
    ''' </summary>
    Public Mac_Address_No(5, 11) As Int16   'Mac Address 数据数组，存储6字节的Mac Address二进制数据。

    ''' <summary>
    ''' Character stride between byte pairs in the colon-separated MAC text, and also the divisor
    ''' applied to values read from the file.
    ''' </summary>
    Public Const Mac_Data_6 As Int16 = 3 '

    Public Nsg_Code_File As String

    Function Get_Mac_Address() As Int16        'Mac Address 读取和处理。返回值=0 正确，=1 错误。
        Dim ItemObj As Object
        Dim Mac_Add_Result As String
        Dim i As Int16
        Dim m As Int16
        Dim strSQL As String

        Mac_Add_Result = ""
        Get_Mac_Address = 1 '返回识别电脑没有找到;
        strSQL = "SELECT * FROM Win32_NetworkAdapter WHERE MACAddress IS NOT NULL"
        Mac_Num = 0     '置MAC个数为零

        ' Mac_Num and Mac_Address_No are shared with Mac_Address_Check, so this must run first.
        For Each ItemObj In GetObject("winmgmts:").ExecQuery(strSQL)
            Mac_Address(Mac_Num) = ItemObj.MACAddress
            For m = 0 To 5
                ' i steps 1, 4, 7, 10, 13, 16; for "00:1A:2B:3C:4D:5E", m=1 picks "1A", stored as
                ' 26.
                i = m * Mac_Data_6 + 1
                Mac_Address_No(m, Mac_Num) = Val("&h" & Mid(Mac_Address(Mac_Num), i, 2)) ' 8-15; 16-23;24-31;32-39,40-47,48-55

            Next
            Mac_Num = Mac_Num + 1
        Next

        If Mac_Num >= 1 Then
            Get_Mac_Address = 0  '返回识别电脑MAC已经找到
        End If
    End Function
    Function Mac_Address_Check() As Int16
        '        Nsg_Code 数组记录 加密序列 

        Dim Num_Nsg_Code As Int32         '记录的加密序列数据的字节数。
        Dim Nsg_Code_Num As Int16         '记录的加密序列数据的行数。
        Dim Mac_Add_File(6) As Int16      '文件中的mac地址
        Dim i, j, k, m As Int16      '循环用

        Nsg_Code_File = "Nsg_Code.dat"
        '        打开有效的密码文件，
        '        序列一一读入，逐一与主板数组判断，如果有一个主板地址相同，
        '        退出，返回主板可以工作标记码。
        '        如果全部序列数据不匹配，则主板不能工作。所有不能工作主板一一对应。

        Mac_Address_Check = 0
        Num_Nsg_Code = FileLen(Nsg_Code_File)  '文件的字节长度
        ' Each record is six Int16 values of 2 bytes each, so 12 bytes per record.
        Nsg_Code_Num = Num_Nsg_Code / 12 ' 文件中的序列行数

        FileOpen(1, Nsg_Code_File, OpenMode.Binary)
        For i = 1 To Nsg_Code_Num
            For k = 0 To 5
                FileGet(1, Mac_Add_File(k))
                ' The file holds each byte times 3, so a stored 78 becomes 26 before comparison.
                Mac_Add_File(k) = Mac_Add_File(k) / Mac_Data_6
            Next
            For j = 0 To Mac_Num - 1
                m = 0
                For k = 0 To 5
                    If Mac_Add_File(k) <> Mac_Address_No(k, j) Then
                        m = 1
                        Exit For
                    End If
                Next
                ' A record matching any adapter in all six bytes ends the search with result 0.
                If m = 0 Then
                    Mac_Address_Check = 0
                    FileClose()
                    WelbeRa.Nsg_Flag = 1    'Nsg Code 文件中有同一地址
                    GoTo Mac_Address_Check1
                End If
            Next
        Next
        FileClose()
        ' Reached when no record matches any adapter, including an empty file.
        Mac_Address_Check = 3
Mac_Address_Check1:
    End Function

End Module
