' Maps one split CSV row of supplementary items onto a clsRALMEVO_MTT_IMP_LOG_ASST record, and
' writes LORRIRIA_ASST1 and LORRIRIA_ASST2 records to the database. setV3Cls and setV4Cls read
' fixed positions of the same string array into the same record fields, but in different orders.
' V3 accepts a 55-field row and fills the second supplementary group with placeholders, or accepts
' a 116-field row that carries that group. V4 first replaces NUL characters and trims trailing
' spaces, then reads indices 0 to 113. exeSQL handles each table group only when its flag is set:
' it inserts or updates by PATIENT_NO, HSP_HISTORY_NO and CH_NO, updates the matching LORRIRIA_CH
' count, and commits each group in its own transaction on the shared clsDB; SQL errors come back
' as return codes.
Imports TELREMEX
Imports TELREMEX.clsDB
Imports System.data.SqlClient

Partial Public Class clsRALMEVO_BT4HSK
    Inherits clsRALMEVO_BT4

    ''' <summary>【病院名】『補足②項目』がない患者様が来た時の値</summary>
    Private Const ASST2_NONINPUT As String = "--"


#Region "関数( Private )"
#Region "To local class"
    ''' <summary>
    ''' V3レイアウト 
    ''' ※正式には不明　※連携データが旧CLSと近い所から V3レイアウト とする
    ''' </summary>
    Private Sub setV3Cls(ByVal oneCsv() As String, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_ASST)

        ' Debug trace written on each call, with the method name taken by reflection, so the log
        ' shows which layout converted the row.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "補足項目連携", "【補足項目】V3レイアウト変換 Start")

        ' Any exception, including IndexOutOfRangeException from an array shorter than the layout
        ' needs, goes to the Catch below and is rethrown unchanged.
        Try

            ' clear runs before any field is copied, so fields this method does not assign keep
            ' whatever clear leaves in them.
            cliOneCsvData.clear()

            'CSV取得データ（文字）の変換
            cliOneCsvData.DATA_TYPE = oneCsv(0)
            ' V3 order: key fields at indices 0 to 3, TEXT1-12 at 4 to 15, NUMBER1-12 at 16 to 27,
            ' DATE1-12 at 28 to 39 and COMBO1-12 at 40 to 51. Values are copied exactly as they
            ' arrive, with no NUL replacement or trimming as in setV4Cls.
            cliOneCsvData.PATIENT_NO = oneCsv(1)
            cliOneCsvData.DEPT_CD = oneCsv(2)
            cliOneCsvData.HSP_DT = oneCsv(3)
            cliOneCsvData.TEXT1 = oneCsv(4)
            cliOneCsvData.TEXT2 = oneCsv(5)
            cliOneCsvData.TEXT3 = oneCsv(6)
            cliOneCsvData.TEXT4 = oneCsv(7)
            cliOneCsvData.TEXT5 = oneCsv(8)
            cliOneCsvData.TEXT6 = oneCsv(9)
            cliOneCsvData.TEXT7 = oneCsv(10)
            cliOneCsvData.TEXT8 = oneCsv(11)
            cliOneCsvData.TEXT9 = oneCsv(12)
            cliOneCsvData.TEXT10 = oneCsv(13)
            cliOneCsvData.TEXT11 = oneCsv(14)
            cliOneCsvData.TEXT12 = oneCsv(15)
            ' NUMBER fields take the raw CSV strings here as well. This method does no numeric
            ' parsing or validation.
            cliOneCsvData.NUMBER1 = oneCsv(16)
            cliOneCsvData.NUMBER2 = oneCsv(17)
            cliOneCsvData.NUMBER3 = oneCsv(18)
            cliOneCsvData.NUMBER4 = oneCsv(19)
            cliOneCsvData.NUMBER5 = oneCsv(20)
            cliOneCsvData.NUMBER6 = oneCsv(21)
            cliOneCsvData.NUMBER7 = oneCsv(22)
            cliOneCsvData.NUMBER8 = oneCsv(23)
            cliOneCsvData.NUMBER9 = oneCsv(24)
            cliOneCsvData.NUMBER10 = oneCsv(25)
            cliOneCsvData.NUMBER11 = oneCsv(26)
            cliOneCsvData.NUMBER12 = oneCsv(27)
            ' DATE fields also take raw strings. Neither layout has a DATE13 or higher, so this
            ' block ends at DATE12 in both.
            cliOneCsvData.DATE1 = oneCsv(28)
            cliOneCsvData.DATE2 = oneCsv(29)
            cliOneCsvData.DATE3 = oneCsv(30)
            cliOneCsvData.DATE4 = oneCsv(31)
            cliOneCsvData.DATE5 = oneCsv(32)
            cliOneCsvData.DATE6 = oneCsv(33)
            cliOneCsvData.DATE7 = oneCsv(34)
            cliOneCsvData.DATE8 = oneCsv(35)
            cliOneCsvData.DATE9 = oneCsv(36)
            cliOneCsvData.DATE10 = oneCsv(37)
            cliOneCsvData.DATE11 = oneCsv(38)
            cliOneCsvData.DATE12 = oneCsv(39)
            cliOneCsvData.COMBO1 = oneCsv(40)
            cliOneCsvData.COMBO2 = oneCsv(41)
            cliOneCsvData.COMBO3 = oneCsv(42)
            cliOneCsvData.COMBO4 = oneCsv(43)
            cliOneCsvData.COMBO5 = oneCsv(44)
            cliOneCsvData.COMBO6 = oneCsv(45)
            cliOneCsvData.COMBO7 = oneCsv(46)
            cliOneCsvData.COMBO8 = oneCsv(47)
            cliOneCsvData.COMBO9 = oneCsv(48)
            cliOneCsvData.COMBO10 = oneCsv(49)
            cliOneCsvData.COMBO11 = oneCsv(50)
            cliOneCsvData.COMBO12 = oneCsv(51)
            ' ASST1_INFO is the last fixed V3 position, index 52, so every V3 row needs at least
            ' 53 elements before the length check below is reached.
            cliOneCsvData.ASST1_INFO = oneCsv(52)

            'XcoCsvは可変明細であり、明細項目によってはあったりなかったりする

            Select Case oneCsv.Length
                ' The total field count picks the branch. A 116-element row carries the second
                ' group, a 55-element row does not, and any other length matches neither case, so
                ' ASST1_INFO2 and the TEXT13 and higher fields keep what clear left.
                Case 116
                    '取得データに「補足②項目」がある場合
                    '（CSVはある）
                    cliOneCsvData.ASST1_INFO2 = oneCsv(53)
                    ' Second-group positions in a 116-field row: TEXT13-30 at 54 to 71,
                    ' NUMBER13-30 at 72 to 89 and COMBO13-36 at 90 to 113. There are no DATE
                    ' fields in this group, and indices 114 and 115 are not read.
                    cliOneCsvData.TEXT13 = oneCsv(54)
                    cliOneCsvData.TEXT14 = oneCsv(55)
                    cliOneCsvData.TEXT15 = oneCsv(56)
                    cliOneCsvData.TEXT16 = oneCsv(57)
                    cliOneCsvData.TEXT17 = oneCsv(58)
                    cliOneCsvData.TEXT18 = oneCsv(59)
                    cliOneCsvData.TEXT19 = oneCsv(60)
                    cliOneCsvData.TEXT20 = oneCsv(61)
                    cliOneCsvData.TEXT21 = oneCsv(62)
                    cliOneCsvData.TEXT22 = oneCsv(63)
                    cliOneCsvData.TEXT23 = oneCsv(64)
                    cliOneCsvData.TEXT24 = oneCsv(65)
                    cliOneCsvData.TEXT25 = oneCsv(66)
                    cliOneCsvData.TEXT26 = oneCsv(67)
                    cliOneCsvData.TEXT27 = oneCsv(68)
                    cliOneCsvData.TEXT28 = oneCsv(69)
                    cliOneCsvData.TEXT29 = oneCsv(70)
                    cliOneCsvData.TEXT30 = oneCsv(71)
                    cliOneCsvData.NUMBER13 = oneCsv(72)
                    cliOneCsvData.NUMBER14 = oneCsv(73)
                    cliOneCsvData.NUMBER15 = oneCsv(74)
                    cliOneCsvData.NUMBER16 = oneCsv(75)
                    cliOneCsvData.NUMBER17 = oneCsv(76)
                    cliOneCsvData.NUMBER18 = oneCsv(77)
                    cliOneCsvData.NUMBER19 = oneCsv(78)
                    cliOneCsvData.NUMBER20 = oneCsv(79)
                    cliOneCsvData.NUMBER21 = oneCsv(80)
                    cliOneCsvData.NUMBER22 = oneCsv(81)
                    cliOneCsvData.NUMBER23 = oneCsv(82)
                    cliOneCsvData.NUMBER24 = oneCsv(83)
                    cliOneCsvData.NUMBER25 = oneCsv(84)
                    cliOneCsvData.NUMBER26 = oneCsv(85)
                    cliOneCsvData.NUMBER27 = oneCsv(86)
                    cliOneCsvData.NUMBER28 = oneCsv(87)
                    cliOneCsvData.NUMBER29 = oneCsv(88)
                    cliOneCsvData.NUMBER30 = oneCsv(89)
                    cliOneCsvData.COMBO13 = oneCsv(90)
                    cliOneCsvData.COMBO14 = oneCsv(91)
                    cliOneCsvData.COMBO15 = oneCsv(92)
                    cliOneCsvData.COMBO16 = oneCsv(93)
                    cliOneCsvData.COMBO17 = oneCsv(94)
                    cliOneCsvData.COMBO18 = oneCsv(95)
                    cliOneCsvData.COMBO19 = oneCsv(96)
                    cliOneCsvData.COMBO20 = oneCsv(97)
                    cliOneCsvData.COMBO21 = oneCsv(98)
                    cliOneCsvData.COMBO22 = oneCsv(99)
                    cliOneCsvData.COMBO23 = oneCsv(100)
                    cliOneCsvData.COMBO24 = oneCsv(101)
                    cliOneCsvData.COMBO25 = oneCsv(102)
                    cliOneCsvData.COMBO26 = oneCsv(103)
                    cliOneCsvData.COMBO27 = oneCsv(104)
                    cliOneCsvData.COMBO28 = oneCsv(105)
                    cliOneCsvData.COMBO29 = oneCsv(106)
                    cliOneCsvData.COMBO30 = oneCsv(107)
                    cliOneCsvData.COMBO31 = oneCsv(108)
                    cliOneCsvData.COMBO32 = oneCsv(109)
                    cliOneCsvData.COMBO33 = oneCsv(110)
                    cliOneCsvData.COMBO34 = oneCsv(111)
                    cliOneCsvData.COMBO35 = oneCsv(112)
                    cliOneCsvData.COMBO36 = oneCsv(113)
                ' In a 55-element row, indices 53 and 54 exist but are not read. Only the 53
                ' fields at 0 to 52 come from the CSV.
                Case 55
                    '取得データに「補足②項目」がない場合
                    '（CSVはない）
                    cliOneCsvData.ASST1_INFO2 = New String("9"c, 68)
                    ' Each second-group field gets the ASST2_NONINPUT placeholder "--" rather than
                    ' an empty value. ASST1_INFO2 above gets a string of 68 '9' characters instead
                    ' of a CSV value.
                    cliOneCsvData.TEXT13 = ASST2_NONINPUT
                    cliOneCsvData.TEXT14 = ASST2_NONINPUT
                    cliOneCsvData.TEXT15 = ASST2_NONINPUT
                    cliOneCsvData.TEXT16 = ASST2_NONINPUT
                    cliOneCsvData.TEXT17 = ASST2_NONINPUT
                    cliOneCsvData.TEXT18 = ASST2_NONINPUT
                    cliOneCsvData.TEXT19 = ASST2_NONINPUT
                    cliOneCsvData.TEXT20 = ASST2_NONINPUT
                    cliOneCsvData.TEXT21 = ASST2_NONINPUT
                    cliOneCsvData.TEXT22 = ASST2_NONINPUT
                    cliOneCsvData.TEXT23 = ASST2_NONINPUT
                    cliOneCsvData.TEXT24 = ASST2_NONINPUT
                    cliOneCsvData.TEXT25 = ASST2_NONINPUT
                    cliOneCsvData.TEXT26 = ASST2_NONINPUT
                    cliOneCsvData.TEXT27 = ASST2_NONINPUT
                    cliOneCsvData.TEXT28 = ASST2_NONINPUT
                    cliOneCsvData.TEXT29 = ASST2_NONINPUT
                    cliOneCsvData.TEXT30 = ASST2_NONINPUT
                    ' The NUMBER13-30 fields get the same "--" text as the TEXT fields, so later
                    ' code that reads them as numbers meets a non-numeric string for rows without
                    ' the second group.
                    cliOneCsvData.NUMBER13 = ASST2_NONINPUT
                    cliOneCsvData.NUMBER14 = ASST2_NONINPUT
                    cliOneCsvData.NUMBER15 = ASST2_NONINPUT
                    cliOneCsvData.NUMBER16 = ASST2_NONINPUT
                    cliOneCsvData.NUMBER17 = ASST2_NONINPUT
                    cliOneCsvData.NUMBER18 = ASST2_NONINPUT
                    cliOneCsvData.NUMBER19 = ASST2_NONINPUT
                    cliOneCsvData.NUMBER20 = ASST2_NONINPUT
                    cliOneCsvData.NUMBER21 = ASST2_NONINPUT
                    cliOneCsvData.NUMBER22 = ASST2_NONINPUT
                    cliOneCsvData.NUMBER23 = ASST2_NONINPUT
                    cliOneCsvData.NUMBER24 = ASST2_NONINPUT
                    cliOneCsvData.NUMBER25 = ASST2_NONINPUT
                    cliOneCsvData.NUMBER26 = ASST2_NONINPUT
                    cliOneCsvData.NUMBER27 = ASST2_NONINPUT
                    cliOneCsvData.NUMBER28 = ASST2_NONINPUT
                    cliOneCsvData.NUMBER29 = ASST2_NONINPUT
                    cliOneCsvData.NUMBER30 = ASST2_NONINPUT
                    ' COMBO13-36 complete the placeholder fill. After this branch, every field the
                    ' 116 branch would set has a value.
                    cliOneCsvData.COMBO13 = ASST2_NONINPUT
                    cliOneCsvData.COMBO14 = ASST2_NONINPUT
                    cliOneCsvData.COMBO15 = ASST2_NONINPUT
                    cliOneCsvData.COMBO16 = ASST2_NONINPUT
                    cliOneCsvData.COMBO17 = ASST2_NONINPUT
                    cliOneCsvData.COMBO18 = ASST2_NONINPUT
                    cliOneCsvData.COMBO19 = ASST2_NONINPUT
                    cliOneCsvData.COMBO20 = ASST2_NONINPUT
                    cliOneCsvData.COMBO21 = ASST2_NONINPUT
                    cliOneCsvData.COMBO22 = ASST2_NONINPUT
                    cliOneCsvData.COMBO23 = ASST2_NONINPUT
                    cliOneCsvData.COMBO24 = ASST2_NONINPUT
                    cliOneCsvData.COMBO25 = ASST2_NONINPUT
                    cliOneCsvData.COMBO26 = ASST2_NONINPUT
                    cliOneCsvData.COMBO27 = ASST2_NONINPUT
                    cliOneCsvData.COMBO28 = ASST2_NONINPUT
                    cliOneCsvData.COMBO29 = ASST2_NONINPUT
                    cliOneCsvData.COMBO30 = ASST2_NONINPUT
                    cliOneCsvData.COMBO31 = ASST2_NONINPUT
                    cliOneCsvData.COMBO32 = ASST2_NONINPUT
                    cliOneCsvData.COMBO33 = ASST2_NONINPUT
                    cliOneCsvData.COMBO34 = ASST2_NONINPUT
                    cliOneCsvData.COMBO35 = ASST2_NONINPUT
                    cliOneCsvData.COMBO36 = ASST2_NONINPUT
            End Select


        Catch ex As Exception
            ' Bare Throw keeps the original stack trace. No logging or partial-state cleanup
            ' happens here, so the caller sees the failure on a partly filled record.
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' V4レイアウト 
    ''' ※正式には不明　※連携データが新CLSと近い所から V4レイアウト とする
    ''' </summary>
    Private Sub setV4Cls(ByVal oneCsv() As String, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_ASST)

        ' Debug trace for the V4 conversion, written before any cleanup of the row.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "補足項目連携", "【補足項目】V4レイアウト変換 Start")

        ' Loop index over every element of the incoming array.
        Dim R As Integer

        Try
            ' The array is passed ByVal, but it is still the caller's array object, so this
            ' cleanup changes the caller's elements in place.
            For R = 0 To UBound(oneCsv)
                ' NUL characters become spaces first so that RTrim can remove them. For example,
                ' "AB" & Chr(0) & Chr(0) becomes "AB  " and then "AB". A NUL between other
                ' characters stays as a space.
                oneCsv(R) = oneCsv(R).Replace(Chr(0), " "c)
                ' RTrim strips trailing spaces only, so leading spaces and spaces that replaced an
                ' inner NUL remain.
                oneCsv(R) = RTrim(oneCsv(R))
            Next

            ' Clearing comes after the cleanup loop but before any assignment, so every field
            ' below receives the trimmed value.
            cliOneCsvData.clear()

            'CSV取得データ（文字）の変換
            cliOneCsvData.DATA_TYPE = oneCsv(0)
            ' V4 order: key fields at 0 to 3, then ASST1_INFO and ASST1_INFO2 at 4 and 5, before
            ' the item fields. V3 puts ASST1_INFO after COMBO12 instead.
            cliOneCsvData.PATIENT_NO = oneCsv(1)
            cliOneCsvData.DEPT_CD = oneCsv(2)
            cliOneCsvData.HSP_DT = oneCsv(3)
            cliOneCsvData.ASST1_INFO = oneCsv(4)
            cliOneCsvData.ASST1_INFO2 = oneCsv(5)
            ' TEXT1-30 occupy 6 to 35 as one block. V4 has no 55/116 split, so the second group is
            ' always read from the row.
            cliOneCsvData.TEXT1 = oneCsv(6)
            cliOneCsvData.TEXT2 = oneCsv(7)
            cliOneCsvData.TEXT3 = oneCsv(8)
            cliOneCsvData.TEXT4 = oneCsv(9)
            cliOneCsvData.TEXT5 = oneCsv(10)
            cliOneCsvData.TEXT6 = oneCsv(11)
            cliOneCsvData.TEXT7 = oneCsv(12)
            cliOneCsvData.TEXT8 = oneCsv(13)
            cliOneCsvData.TEXT9 = oneCsv(14)
            cliOneCsvData.TEXT10 = oneCsv(15)
            cliOneCsvData.TEXT11 = oneCsv(16)
            cliOneCsvData.TEXT12 = oneCsv(17)
            cliOneCsvData.TEXT13 = oneCsv(18)
            cliOneCsvData.TEXT14 = oneCsv(19)
            cliOneCsvData.TEXT15 = oneCsv(20)
            cliOneCsvData.TEXT16 = oneCsv(21)
            cliOneCsvData.TEXT17 = oneCsv(22)
            cliOneCsvData.TEXT18 = oneCsv(23)
            cliOneCsvData.TEXT19 = oneCsv(24)
            cliOneCsvData.TEXT20 = oneCsv(25)
            cliOneCsvData.TEXT21 = oneCsv(26)
            cliOneCsvData.TEXT22 = oneCsv(27)
            cliOneCsvData.TEXT23 = oneCsv(28)
            cliOneCsvData.TEXT24 = oneCsv(29)
            cliOneCsvData.TEXT25 = oneCsv(30)
            cliOneCsvData.TEXT26 = oneCsv(31)
            cliOneCsvData.TEXT27 = oneCsv(32)
            cliOneCsvData.TEXT28 = oneCsv(33)
            cliOneCsvData.TEXT29 = oneCsv(34)
            cliOneCsvData.TEXT30 = oneCsv(35)
            ' NUMBER1-30 occupy 36 to 65. They are stored as the trimmed strings, with no
            ' conversion.
            cliOneCsvData.NUMBER1 = oneCsv(36)
            cliOneCsvData.NUMBER2 = oneCsv(37)
            cliOneCsvData.NUMBER3 = oneCsv(38)
            cliOneCsvData.NUMBER4 = oneCsv(39)
            cliOneCsvData.NUMBER5 = oneCsv(40)
            cliOneCsvData.NUMBER6 = oneCsv(41)
            cliOneCsvData.NUMBER7 = oneCsv(42)
            cliOneCsvData.NUMBER8 = oneCsv(43)
            cliOneCsvData.NUMBER9 = oneCsv(44)
            cliOneCsvData.NUMBER10 = oneCsv(45)
            cliOneCsvData.NUMBER11 = oneCsv(46)
            cliOneCsvData.NUMBER12 = oneCsv(47)
            cliOneCsvData.NUMBER13 = oneCsv(48)
            cliOneCsvData.NUMBER14 = oneCsv(49)
            cliOneCsvData.NUMBER15 = oneCsv(50)
            cliOneCsvData.NUMBER16 = oneCsv(51)
            cliOneCsvData.NUMBER17 = oneCsv(52)
            cliOneCsvData.NUMBER18 = oneCsv(53)
            cliOneCsvData.NUMBER19 = oneCsv(54)
            cliOneCsvData.NUMBER20 = oneCsv(55)
            cliOneCsvData.NUMBER21 = oneCsv(56)
            cliOneCsvData.NUMBER22 = oneCsv(57)
            cliOneCsvData.NUMBER23 = oneCsv(58)
            cliOneCsvData.NUMBER24 = oneCsv(59)
            cliOneCsvData.NUMBER25 = oneCsv(60)
            cliOneCsvData.NUMBER26 = oneCsv(61)
            cliOneCsvData.NUMBER27 = oneCsv(62)
            cliOneCsvData.NUMBER28 = oneCsv(63)
            cliOneCsvData.NUMBER29 = oneCsv(64)
            cliOneCsvData.NUMBER30 = oneCsv(65)
            ' DATE1-12 occupy 66 to 77. V4 has no DATE13 or higher, the same as V3.
            cliOneCsvData.DATE1 = oneCsv(66)
            cliOneCsvData.DATE2 = oneCsv(67)
            cliOneCsvData.DATE3 = oneCsv(68)
            cliOneCsvData.DATE4 = oneCsv(69)
            cliOneCsvData.DATE5 = oneCsv(70)
            cliOneCsvData.DATE6 = oneCsv(71)
            cliOneCsvData.DATE7 = oneCsv(72)
            cliOneCsvData.DATE8 = oneCsv(73)
            cliOneCsvData.DATE9 = oneCsv(74)
            cliOneCsvData.DATE10 = oneCsv(75)
            cliOneCsvData.DATE11 = oneCsv(76)
            cliOneCsvData.DATE12 = oneCsv(77)
            ' COMBO1-36 occupy 78 to 113. The highest index read is 113, so a V4 row must have at
            ' least 114 elements or the assignments throw partway through.
            cliOneCsvData.COMBO1 = oneCsv(78)
            cliOneCsvData.COMBO2 = oneCsv(79)
            cliOneCsvData.COMBO3 = oneCsv(80)
            cliOneCsvData.COMBO4 = oneCsv(81)
            cliOneCsvData.COMBO5 = oneCsv(82)
            cliOneCsvData.COMBO6 = oneCsv(83)
            cliOneCsvData.COMBO7 = oneCsv(84)
            cliOneCsvData.COMBO8 = oneCsv(85)
            cliOneCsvData.COMBO9 = oneCsv(86)
            cliOneCsvData.COMBO10 = oneCsv(87)
            cliOneCsvData.COMBO11 = oneCsv(88)
            cliOneCsvData.COMBO12 = oneCsv(89)
            cliOneCsvData.COMBO13 = oneCsv(90)
            cliOneCsvData.COMBO14 = oneCsv(91)
            cliOneCsvData.COMBO15 = oneCsv(92)
            cliOneCsvData.COMBO16 = oneCsv(93)
            cliOneCsvData.COMBO17 = oneCsv(94)
            cliOneCsvData.COMBO18 = oneCsv(95)
            cliOneCsvData.COMBO19 = oneCsv(96)
            cliOneCsvData.COMBO20 = oneCsv(97)
            cliOneCsvData.COMBO21 = oneCsv(98)
            cliOneCsvData.COMBO22 = oneCsv(99)
            cliOneCsvData.COMBO23 = oneCsv(100)
            cliOneCsvData.COMBO24 = oneCsv(101)
            cliOneCsvData.COMBO25 = oneCsv(102)
            cliOneCsvData.COMBO26 = oneCsv(103)
            cliOneCsvData.COMBO27 = oneCsv(104)
            cliOneCsvData.COMBO28 = oneCsv(105)
            cliOneCsvData.COMBO29 = oneCsv(106)
            cliOneCsvData.COMBO30 = oneCsv(107)
            cliOneCsvData.COMBO31 = oneCsv(108)
            cliOneCsvData.COMBO32 = oneCsv(109)
            cliOneCsvData.COMBO33 = oneCsv(110)
            cliOneCsvData.COMBO34 = oneCsv(111)
            cliOneCsvData.COMBO35 = oneCsv(112)
            cliOneCsvData.COMBO36 = oneCsv(113)


        Catch ex As Exception
            ' Rethrows with the stack trace kept. Fields already assigned before the failure stay
            ' on the record.
            Throw
        End Try

    End Sub
#End Region
    ''' <summary>
    ''' 以下3テーブルの登録/更新
    ''' </summary>
    ''' <returns>処理結果</returns>
    ''' <remarks>補足項目</remarks>
    Private Function exeSQL(ByVal pDb As clsDB, _
                            ByVal cliLORRIRIA_ASST1 As clsRALMEVO_LORRIRIA_ASST1, _
                            ByVal cliLORRIRIA_ASST2 As clsRALMEVO_LORRIRIA_ASST2, _
                            ByVal asst1Upd As Boolean, ByVal asst2Upd As Boolean) As Enum_ExeReturnFlg
        ' Debug trace at the start of the write step, logged whether or not either flag is set.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "補足項目連携", "【補足項目】登録/更新 Start")

        Try
            ' Each table group runs in its own transaction, and the steps run in a fixed order:
            ' LORRIRIA_ASST1 with its LORRIRIA_CH count first, then LORRIRIA_ASST2 with its count.
            If asst1Upd Then
                '======================================================================================================================
                '①MTI_ASST1 補足項目
                '======================================================================================================================
                pDb.ctlTran(clsDB.Enum_TranMode.Begin, False)
                ' Declared outside the Try so that the Finally block can clear it. The same
                ' variable is reused below for the ASSTOFF lookup, a different query.
                Dim cliLORRIRIA_ASST1_ASSTOFF As ArrayList = Nothing
                ' A failure in this block skips the commit below and reaches the outer Catch,
                ' which rolls back the open transaction.
                Try
                    'LORRIRIA_ASST1の更新件数確認
                    cliLORRIRIA_ASST1_ASSTOFF = getLORRIRIA_ASST1(cliLORRIRIA_ASST1.PATIENT_NO, cliLORRIRIA_ASST1.HSP_HISTORY_NO, cliLORRIRIA_ASST1.CH_NO, pDb)
                    ' The existence check keyed by PATIENT_NO, HSP_HISTORY_NO and CH_NO chooses
                    ' insert or update. With 0 rows found the record is inserted, and with 1 or
                    ' more the same key is updated.
                    If cliLORRIRIA_ASST1_ASSTOFF.Count = 0 Then
                        '------------------------------------------------------------
                        'INSERT
                        '------------------------------------------------------------
                        'SET処理
                        setSqlParam_LORRIRIA_ASST1(pDb, False, Enum_SqlIdx.eIns, cliLORRIRIA_ASST1)
                    Else
                        '------------------------------------------------------------
                        'UPDATE
                        '------------------------------------------------------------
                        'SET処理
                        setSqlParam_LORRIRIA_ASST1(pDb, False, Enum_SqlIdx.eUpd, cliLORRIRIA_ASST1)
                    End If
                Finally
                    ' The list is cleared and released before the variable is reused for the
                    ' ASSTOFF query.
                    If Not cliLORRIRIA_ASST1_ASSTOFF Is Nothing Then cliLORRIRIA_ASST1_ASSTOFF.Clear()
                    cliLORRIRIA_ASST1_ASSTOFF = Nothing
                End Try
                ' ASSTOFF check, deletion and LORRIRIA_CH count update all run inside the step 1
                ' transaction opened above.
                Try
                    '==================================================================================
                    'LORRIRIA_ASST1 補足項目 ASSTOFFデータ確認
                    '　ASSTOFFデータが存在する場合は削除
                    '==================================================================================
                    cliLORRIRIA_ASST1_ASSTOFF = getLORRIRIA_ASST1ASSTOFF(cliLORRIRIA_ASST1.PATIENT_NO, cliLORRIRIA_ASST1.HSP_HISTORY_NO, cliLORRIRIA_ASST1.CH_NO, pDb)
                    ' The delete is issued with the same record that was just inserted or updated,
                    ' so the write and this delete form one unit within the transaction.
                    If cliLORRIRIA_ASST1_ASSTOFF.Count > 0 Then
                        '------------------------------------------------------------
                        'DELETE
                        '------------------------------------------------------------
                        setSqlParam_LORRIRIA_ASST1(pDb, False, Enum_SqlIdx.eDel, cliLORRIRIA_ASST1)
                    End If
                    '==================================================================================
                    'LORRIRIA_CH 患者基礎テーブル  (ASST_ITM1_COUNT)
                    '==================================================================================
                    Dim clieLORRIRIA_CH As New clsRALMEVO_LORRIRIA_CH
                    ' Key fields are copied from the ASST1 record so that the LORRIRIA_CH row
                    ' updated here is the one for the same PATIENT_NO, HSP_HISTORY_NO and CH_NO.
                    Try
                        clieLORRIRIA_CH.PATIENT_NO = cliLORRIRIA_ASST1.PATIENT_NO
                        clieLORRIRIA_CH.HSP_HISTORY_NO = cliLORRIRIA_ASST1.HSP_HISTORY_NO
                        clieLORRIRIA_CH.CH_NO = cliLORRIRIA_ASST1.CH_NO
                        ' The count depends on the ASSTOFF result. No ASSTOFF rows means the
                        ' record stays and the count is "1"; 2 ASSTOFF rows means the delete above
                        ' ran and the count is "0".
                        If cliLORRIRIA_ASST1_ASSTOFF.Count = 0 Then
                            clieLORRIRIA_CH.ASST_ITM1_COUNT = "1"
                        Else
                            clieLORRIRIA_CH.ASST_ITM1_COUNT = "0"
                        End If
                        ' The LORRIRIA_CH count update runs in the step 1 transaction, so it commits or
                        ' rolls back together with the LORRIRIA_ASST1 changes.
                        setUpdSql_LORRIRIA_CH(pDb, False, Enum_Upd.eChange, clieLORRIRIA_CH, False)
                    Finally
                        ' The LORRIRIA_CH update record is disposed whether or not setUpdSql_LORRIRIA_CH
                        ' succeeds.
                        If Not clieLORRIRIA_CH Is Nothing Then clieLORRIRIA_CH.Dispose()
                    End Try
                Finally
                    ' The Finally releases the ASSTOFF list even when the delete or the count
                    ' update throws.
                    If Not cliLORRIRIA_ASST1_ASSTOFF Is Nothing Then cliLORRIRIA_ASST1_ASSTOFF.Clear()
                    cliLORRIRIA_ASST1_ASSTOFF = Nothing
                End Try
                ' Step 1 is committed here, before step 2 opens its own transaction. If step 2
                ' fails, its rollback cannot undo step 1, so LORRIRIA_ASST1 and the ASST_ITM1_COUNT
                ' change stay saved.
                pDb.ctlTran(clsDB.Enum_TranMode.Commit, False)
            End If
            ' Runs only when its own flag is set and does not depend on step 1. With asst1Upd
            ' False and asst2Upd True, only this block runs.
            If asst2Upd Then
                '======================================================================================================================
                '②MTI_ASST2 補足②項目
                '======================================================================================================================
                pDb.ctlTran(clsDB.Enum_TranMode.Begin, False)
                ' Same scoping as in step 1, so that the Finally can clear the list.
                Dim cliLORRIRIA_ASST2_ASSTOFF As ArrayList = Nothing
                Try
                    'LORRIRIA_ASST2の更新件数確認
                    cliLORRIRIA_ASST2_ASSTOFF = getLORRIRIA_ASST2(cliLORRIRIA_ASST2.PATIENT_NO, cliLORRIRIA_ASST2.HSP_HISTORY_NO, cliLORRIRIA_ASST2.CH_NO, pDb)
                    ' Same insert-or-update choice as step 1, on the LORRIRIA_ASST2 lookup. Step 2
                    ' has no ASSTOFF check or delete.
                    If cliLORRIRIA_ASST2_ASSTOFF.Count = 0 Then
                        '------------------------------------------------------------
                        'INSERT
                        '------------------------------------------------------------
                        'SET処理
                        setSqlParam_LORRIRIA_ASST2(pDb, False, Enum_SqlIdx.eIns, cliLORRIRIA_ASST2)
                    Else
                        '------------------------------------------------------------
                        'UPDATE
                        '------------------------------------------------------------
                        'SET処理
                        setSqlParam_LORRIRIA_ASST2(pDb, False, Enum_SqlIdx.eUpd, cliLORRIRIA_ASST2)
                    End If
                Finally
                    ' Release of the lookup list, the same as in step 1.
                    If Not cliLORRIRIA_ASST2_ASSTOFF Is Nothing Then cliLORRIRIA_ASST2_ASSTOFF.Clear()
                    cliLORRIRIA_ASST2_ASSTOFF = Nothing
                End Try
                '==================================================================================
                'LORRIRIA_CH 患者基礎テーブル  (ASST_ITM2_COUNT)
                '==================================================================================
                Dim clieLORRIRIA_CH As New clsRALMEVO_LORRIRIA_CH
                Try
                    ' LORRIRIA_CH key taken from the ASST2 record, so this update can target a
                    ' different row from step 1 if the two records carry different keys.
                    clieLORRIRIA_CH.PATIENT_NO = cliLORRIRIA_ASST2.PATIENT_NO
                    clieLORRIRIA_CH.HSP_HISTORY_NO = cliLORRIRIA_ASST2.HSP_HISTORY_NO
                    clieLORRIRIA_CH.CH_NO = cliLORRIRIA_ASST2.CH_NO
                    ' ASST_ITM2_COUNT is always "1" here, because step 2 never deletes and so has
                    ' no "0" case.
                    clieLORRIRIA_CH.ASST_ITM2_COUNT = "1"
                    setUpdSql_LORRIRIA_CH(pDb, False, Enum_Upd.eChange, clieLORRIRIA_CH, False)
                Finally
                    ' The LORRIRIA_CH update record is disposed whether or not setUpdSql_LORRIRIA_CH
                    ' succeeds.
                    If Not clieLORRIRIA_CH Is Nothing Then clieLORRIRIA_CH.Dispose()
                End Try
                ' Step 2 commits on its own. A failure before this line rolls back only the step 2
                ' changes.
                pDb.ctlTran(clsDB.Enum_TranMode.Commit, False)
            End If

            ' Reached on success, and also when both flags are False and nothing was written.
            exeSQL = Enum_ExeReturnFlg.eExecute

        Catch ex As SqlException
            ' statTran guards the rollback, so an error raised while no transaction is open, such
            ' as after step 1 has committed and before step 2 begins, does not attempt a rollback.
            If pDb.statTran Then
                pDb.ctlTran(clsDB.Enum_TranMode.RollBack, False)
            End If
            ' ErrorProc on the cliRALMEVO010F010 object is passed the exception before the return
            ' code is chosen.
            cliRALMEVO010F010.ErrorProc(ex, True)
            ' SQL errors are returned as codes rather than thrown, so the caller must check the
            ' result.
            Select Case ex.Number
                    '基礎更新 正常・異常 値返し 条件分岐用
                Case 2627
                    ' 2627 is SQL Server's unique or primary-key violation number; it gets
                    ' eSqlError so the caller can tell a duplicate-key failure apart from other
                    ' SQL errors.
                    Return Enum_ExeReturnFlg.eSqlError
                ' Every other SQL error number maps to eError.
                Case Else
                    Return Enum_ExeReturnFlg.eError
            End Select
        Catch ex As Exception
            ' Non-SQL failures get the same conditional rollback as SQL errors.
            If pDb.statTran Then
                pDb.ctlTran(clsDB.Enum_TranMode.RollBack, False)
            End If
            ' Unlike SQL errors, these are rethrown to the caller instead of being turned into a
            ' return code.
            Throw
        End Try

    End Function
#End Region

End Class
