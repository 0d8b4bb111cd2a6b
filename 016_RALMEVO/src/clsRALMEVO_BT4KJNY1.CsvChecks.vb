' Validates one imported admission/discharge record under a mode chosen by the envRenMode and
' envRepetition fields. chkCsv first picks the DATA_TYPE letters allowed in that mode. It then
' takes the record's 46 values in a fixed column order from getCsvCheckItemList, and the matching
' maximum lengths from setInputDisit, so index n in one list always describes index n in the
' other. It runs the length check over every column, then walks the columns once, applying a
' required check that depends on mode and DATA_TYPE followed by a format check chosen by index,
' and finishes with date-ordering checks across fields. The first failure ends the run with False,
' and error details travel through the record's ERR_FLG, ERR_CD and MESSAGE properties.
Option Strict On

Imports XCM.clsDicKey

Imports BRIVIVEL.clsXSPMST

Partial Public Class clsRALMEVO_BT4KJNY1
    Inherits clsRALMEVO_BT4

#Region "メンバー変数"
    ''' <summary>
    ''' Compared only against the strings "1", "2" and "3" in this file. Any other value, Nothing
    ''' included, falls to the Else branches: a single-space allowed-type array, no required columns
    ''' and an empty length list from setInputDisit.
    ''' </summary>
    Private envRenMode As String               ' システム連携モード
    ''' <summary>
    ''' Consulted only when envRenMode is "1" or "2"; every mode "3" branch ignores it. Under modes
    ''' "1" and "2", a value other than "1" or "2" drops to the same Else branches as an unknown
    ''' mode.
    ''' </summary>
    Private envRepetition As String            ' 繰り返し行数
#End Region

#Region "CSVチェック"

    '''-------------------------------------------------------------------------------------------
    ''' <summary>
    ''' １レコード分のCSVチェック処理を行う
    ''' </summary>
    ''' 
    ''' <param name="cliOneCsvData">(INP)１レコード分のデータ</param>
    ''' 
    ''' <returns>True:ＯＫ、False:チェックエラー</returns>
    '''-------------------------------------------------------------------------------------------
    Private Function chkCsv(ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP) As Boolean

        ' ログ出力
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG _
                              , "RALMEVO" _
                              , Me.GetType().Name _
                              , System.Reflection.MethodInfo.GetCurrentMethod.Name _
                              , "システム連携" _
                              , "入退院連携" _
                              , "CSVチェック処理 Start" _
                              )

        ' Letters that chkCsvDATA_TYPE will accept for column 0; built once per call from the mode
        ' pair and reused when the loop reaches index 0.
        Dim chkEnvRenMode() As Char                             ' 事前チェック配列[システム連携モード]
        Dim objCheckItemList As List(Of String) = Nothing       ' チェックアイテムリスト
        ' Maximum length for each column, parallel by index to objCheckItemList; both lists are
        ' created here and released in the Finally block.
        Dim listKeys As List(Of Integer) = Nothing              ' 桁数定義

        ' The Finally block clears and drops both lists on every exit path, including each early
        ' False return and a rethrown exception.
        Try
            ' 事前チェック配列[システム連携モード]の設定
            If envRenMode = CStr(1) And envRepetition = CStr(1) Then
                ' Allowed DATA_TYPE letters per mode: 1/1 gives A and B, 1/2 adds G, mode 2 allows
                ' only B whatever the repetition, and mode 3 allows A, B, C, G, H and I. The
                ' required-column branches below test DATA_TYPE only against letters from the same
                ' mode's set.
                chkEnvRenMode = CType(New Char() {"A"c, "B"c}, Char())
            ElseIf envRenMode = CStr(1) And envRepetition = CStr(2) Then
                chkEnvRenMode = CType(New Char() {"A"c, "B"c, "G"c}, Char())
            ElseIf envRenMode = CStr(2) And envRepetition = CStr(1) Then
                chkEnvRenMode = CType(New Char() {"B"c}, Char())
            ElseIf envRenMode = CStr(2) And envRepetition = CStr(2) Then
                chkEnvRenMode = CType(New Char() {"B"c}, Char())
            ElseIf envRenMode = CStr(3) Then
                chkEnvRenMode = CType(New Char() {"A"c, "B"c, "C"c, "G"c, "H"c, "I"c}, Char())
            Else
                chkEnvRenMode = CType(New Char() {" "c}, Char())      'NOT_COMPLETE用
            End If

            ' チェックアイテムリスト作成
            objCheckItemList = getCsvCheckItemList(cliOneCsvData)
            ' When a mode branch matches, both lists hold 46 entries in the same column order, so
            ' objCheckItemList(i) is measured against listKeys(i). For example, index 9 is DEPT_CD
            ' with a limit of 2, and index 20 is WARD_CD with a limit of 3.
            listKeys = setInputDisit()


            '-------------------------------------------------------------------------------------------------
            ' CSV桁数チェック
            '     処理概要:CSVファイルの１行目の、項目ごとの入力桁数チェック
            '         入力:CSVファイルの項目ごと入力文字列
            '         出力:なし
            ' 戻り値　　:True = OK、False =  NG
            '-------------------------------------------------------------------------------------------------
            If chkCsvDisit(objCheckItemList, listKeys, _
                           cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE, Nothing) = False Then
                ' Length errors take precedence over required, format and date-order errors,
                ' because this return happens before the column loop starts.
                Return False
            End If

            '-------------------------------------------------------------------------------------------------
            ' チェックリスト単位にチェック処理
            '-------------------------------------------------------------------------------------------------
            Dim intDataIndex As Integer
            ' Cleared for each column so a required flag never carries over; the conditional cases
            ' below only ever set it to True and rely on this starting value otherwise.
            Dim blnRequired As Boolean = False
            ' Columns are visited in list order, and the first column that fails its required or
            ' format check ends the method, so later columns are not examined.
            For intDataIndex = 0 To objCheckItemList.Count - 1

                '必須チェック
                blnRequired = False
                '事前チェック[システム連携モード]
                ' 各キーチェック
                If envRenMode = CStr(1) And envRepetition = CStr(1) Then
                    ' Mode 1, repetition 1: columns 0 to 5 and 9 are always required. Admission
                    ' date and flag (12, 13) are required only for DATA_TYPE "A", and discharge
                    ' date and flag (15, 16) only for "B". String.Equals is an ordinal,
                    ' case-sensitive comparison, so a lowercase "a" does not count.
                    Select Case intDataIndex
                        Case _
                             0, _
                             1, _
                             2, _
                             3, _
                             4, _
                             5, _
                             9
                            ' DATA_TYPE,            #DT_データ区分
                            ' PATIENT_NO,           #患者ID
                            ' PATIENT_NM,           #患者名(漢字)
                            ' PATIENT_KNM,          #患者名(カナ)
                            ' GENDER_CD,            #性別コード
                            ' BIRTH_DT,             #生年月日
                            ' DEPT_CD,              #診療科
                            blnRequired = True
                        Case _
                             12, _
                             13
                            ' HSP_DT,               #入院日
                            ' HSP_FLG,              #入院フラグ
                            If cliOneCsvData.DATA_TYPE.Equals("A") Then
                                blnRequired = True
                            End If
                        Case _
                             15, _
                             16
                            ' OUT_HSP_DT,           #退院日
                            ' OUT_HSP_FLG,          #退院フラグ
                            If cliOneCsvData.DATA_TYPE.Equals("B") Then
                                blnRequired = True
                            End If
                        Case Else
                            blnRequired = False
                    End Select
                ElseIf envRenMode = CStr(1) And envRepetition = CStr(2) Then
                    ' Same as repetition 1, except that admission date 12 becomes unconditionally
                    ' required while admission flag 13 keeps its "A" condition.
                    Select Case intDataIndex
                        Case _
                             0, _
                             1, _
                             2, _
                             3, _
                             4, _
                             5, _
                             9, _
                             12
                            ' DATA_TYPE,            #DT_データ区分
                            ' PATIENT_NO,           #患者ID
                            ' PATIENT_NM,           #患者名(漢字)
                            ' PATIENT_KNM,          #患者名(カナ)
                            ' GENDER_CD,            #性別コード
                            ' BIRTH_DT,             #生年月日
                            ' DEPT_CD,              #診療科
                            ' HSP_DT,               #入院日
                            blnRequired = True
                        Case 13
                            ' HSP_FLG,              #入院フラグ
                            If cliOneCsvData.DATA_TYPE.Equals("A") Then
                                blnRequired = True
                            End If
                        Case _
                             15, _
                             16
                            ' OUT_HSP_DT,           #退院日
                            ' OUT_HSP_FLG,          #退院フラグ
                            If cliOneCsvData.DATA_TYPE.Equals("B") Then
                                blnRequired = True
                            End If
                        Case Else
                            blnRequired = False
                    End Select
                ElseIf envRenMode = CStr(2) And envRepetition = CStr(1) Then
                    ' Under mode 2 the required set does not depend on DATA_TYPE, and both
                    ' repetition values require the same eleven columns: 0 to 5, 9, 12, 13, 15 and
                    ' 16.
                    Select Case intDataIndex
                        Case _
                             0, _
                             1, _
                             2, _
                             3, _
                             4, _
                             5, _
                             9, _
                             12, _
                             13, _
                             15, _
                             16
                            ' DATA_TYPE,            #DT_データ区分
                            ' PATIENT_NO,           #患者ID
                            ' PATIENT_NM,           #患者名(漢字)
                            ' PATIENT_KNM,          #患者名(カナ)
                            ' GENDER_CD,            #性別コード
                            ' BIRTH_DT,             #生年月日
                            ' DEPT_CD,              #診療科
                            ' HSP_DT,               #入院日
                            ' HSP_FLG,              #入院フラグ
                            ' OUT_HSP_DT,           #退院日
                            ' OUT_HSP_FLG,          #退院フラグ
                            blnRequired = True
                        Case Else
                            blnRequired = False
                    End Select
                ElseIf envRenMode = CStr(2) And envRepetition = CStr(2) Then
                    Select Case intDataIndex
                        Case _
                             0, _
                             1, _
                             2, _
                             3, _
                             4, _
                             5, _
                             9, _
                             12, _
                             13, _
                             15, _
                             16
                            ' DATA_TYPE,            #DT_データ区分
                            ' PATIENT_NO,           #患者ID
                            ' PATIENT_NM,           #患者名(漢字)
                            ' PATIENT_KNM,          #患者名(カナ)
                            ' GENDER_CD,            #性別コード
                            ' BIRTH_DT,             #生年月日
                            ' DEPT_CD,              #診療科
                            ' HSP_DT,               #入院日
                            ' HSP_FLG,              #入院フラグ
                            ' OUT_HSP_DT,           #退院日
                            ' OUT_HSP_FLG,          #退院フラグ
                            blnRequired = True
                        Case Else
                            blnRequired = False
                    End Select
                ElseIf envRenMode = CStr(3) Then
                    ' Mode 3 ignores envRepetition. Only the six identity columns 0 to 5 are
                    ' always required, and discharge flag 16 is never required in this mode.
                    Select Case intDataIndex
                        Case _
                             0, _
                             1, _
                             2, _
                             3, _
                             4, _
                             5
                            ' DATA_TYPE,            #DT_データ区分
                            ' PATIENT_NO,           #患者ID
                            ' PATIENT_NM,           #患者名(漢字)
                            ' PATIENT_KNM,          #患者名(カナ)
                            ' GENDER_CD,            #性別コード
                            ' BIRTH_DT,             #生年月日
                            blnRequired = True
                        ' DEPT_CD is unconditionally required for A, B, G and H; Select Case on a
                        ' string compares the whole value, so "AB" or an empty type matches none
                        ' of the listed letters.
                        Case 9
                            '(ここでconditionの取得)
                            ' DEPT_CD,              #診療科
                            Select Case cliOneCsvData.DATA_TYPE
                                Case _
                                     "A", _
                                     "B", _
                                     "G", _
                                     "H"
                                    blnRequired = True
                                ' For C or I, DEPT_CD is required only when WARD_CD is empty, so
                                ' the department may be left out when a ward code is present.
                                Case _
                                     "C", _
                                     "I"
                                    If String.IsNullOrEmpty(cliOneCsvData.WARD_CD) = True Then
                                        blnRequired = True
                                    Else
                                        blnRequired = False
                                    End If
                                Case Else
                                    blnRequired = False
                            End Select
                        ' Admission date is required only for "A" and "C" in this mode; for every
                        ' other letter the column keeps the False set at the top of the loop.
                        Case 12
                            '(ここでconditionの取得 A,C)
                            ' HSP_DT,               #入院日
                            Select Case cliOneCsvData.DATA_TYPE
                                Case _
                                     "A", _
                                     "C"
                                    blnRequired = True
                                Case Else
                                    blnRequired = False
                            End Select
                        ' Any DATA_TYPE other than exactly "B" leaves the flag at its reset False,
                        ' so the discharge date is optional for A, C, G, H and I.
                        Case 15
                            ' OUT_HSP_DT,           #退院日
                            If cliOneCsvData.DATA_TYPE.Equals("B") Then
                                blnRequired = True
                            End If
                        ' Mirror of column 9 for C and I. Example: a C record with DEPT_CD "01"
                        ' and an empty WARD_CD gets DEPT_CD marked required at column 9 and
                        ' WARD_CD not required here. With both empty, both columns are marked
                        ' required, and column 9 is reached first.
                        Case 20
                            '(ここでconditionの取得)
                            ' WARD_CD,              #病棟コード
                            Select Case cliOneCsvData.DATA_TYPE
                                Case _
                                     "C", _
                                     "I"
                                    If String.IsNullOrEmpty(cliOneCsvData.DEPT_CD) = True Then
                                        blnRequired = True
                                    Else
                                        blnRequired = False
                                    End If
                                Case Else
                                    blnRequired = False
                            End Select
                        Case Else
                            blnRequired = False
                    End Select
                Else
                    ' An unrecognised mode pair marks no column as required; the format checks
                    ' below still run for every column.
                    blnRequired = False
                End If

                '入力チェック
                If blnRequired Then
                    ' 必須エラーの場合は終了
                    If chkCsvRequiredItem(objCheckItemList(intDataIndex), _
                            cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                        ' A required-item failure is returned before this column's format check,
                        ' so a missing value is reported as missing rather than as badly
                        ' formatted.
                        Return False
                    End If
                End If


                ' Format checks are chosen by column index and run whether or not the column was
                ' marked required; columns with no case here get only the earlier length check.
                Select Case intDataIndex

                    '-----------------------------------------------------------------------------------------
                    ' DT_データ区分
                    '   [1]:データ項目が「1」で始まり以降に英字１桁の値を持つこと
                    '-----------------------------------------------------------------------------------------
                    Case 0
                        ' DT_データ区分
                        If chkCsvDATA_TYPE(objCheckItemList(intDataIndex), _
                                           chkEnvRenMode, _
                                           cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If

                    '-----------------------------------------------------------------------------------------
                    ' 患者ID、MR番号、診療番号、HOS番号
                    '   [1.1]:英字１桁と数字の組み合わせとする
                    '   [1.2]:診療番号は英字１桁目と数字２桁目を組み合わせることが可能、
                    '         数字を3桁目とする場合 10以降でエラーを返し、同一患者様で複数の院内IDを設定できる機能を提供する
                    '-----------------------------------------------------------------------------------------
                    Case _
                        1, 39
                        ' Index 39 is RELATION_PATIENT_NO, which is validated with the same
                        ' routine as the main patient ID at index 1.
                        If chkCsvPATIENT_NO(objCheckItemList(intDataIndex), _
                                            cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If

                    '-----------------------------------------------------------------------------------------
                    ' 性別
                    '   [10]:1文字目は”1:男性,”2:女性,”3:不明”を許容する
                    '-----------------------------------------------------------------------------------------
                    Case 4
                        If chkCsvGender(objCheckItemList(intDataIndex), _
                                            cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If

                    '-----------------------------------------------------------------------------------------
                    ' 日付
                    '   [3.1]:0001～9999 前0埋め
                    '   [3.2]:01～12 前0埋め
                    '   [3.3]:01～31 前0埋め、各月の月末を判定する
                    '-----------------------------------------------------------------------------------------
                    Case 5, 12, 15, 24, 25, 38
                        ' Date-format columns by index: 5 BIRTH_DT, 12 HSP_DT, 15 OUT_HSP_DT, 24
                        ' ATTEND_START_DT, 25 ATTEND_END_DT and 38 FIRST_DIAGNOSIS_DT. Because the
                        ' loop returns on any failure, dateCompare after the loop only sees values
                        ' that passed chkCsvDate.
                        If chkCsvDate(objCheckItemList(intDataIndex), _
                                      cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If

                    '-----------------------------------------------------------------------------------------
                    ' 時刻
                    '-----------------------------------------------------------------------------------------
                    Case 14, 17
                        ' Time columns: 14 HSP_TIME and 17 OUT_HSP_TIME, each limited to 5
                        ' characters by setInputDisit.
                        If chkCsvTime(objCheckItemList(intDataIndex), _
                                      cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If

                End Select

            Next

            ' 入院日 必須チェック
            If String.IsNullOrEmpty(cliOneCsvData.HSP_DT) = True Then

            ElseIf dateCompare(cliOneCsvData.BIRTH_DT, cliOneCsvData.HSP_DT) > 0 Then
                ' 入院日 日付比較

                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                ' The empty If branch above skips this comparison when HSP_DT is empty, so a
                ' missing admission date never raises E0031. A positive dateCompare(BIRTH_DT,
                ' HSP_DT) fails the record, and the field name and reason are passed to getMessage
                ' as parameters.
                cliOneCsvData.ERR_CD = "E0031"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, _
                                                             {"入院日", "生年月日より過去の日付", Nothing})

                Return False
            End If

            ' 退院日 必須チェック
            If String.IsNullOrEmpty(cliOneCsvData.OUT_HSP_DT) = True Then

            ElseIf dateCompare(cliOneCsvData.BIRTH_DT, cliOneCsvData.OUT_HSP_DT) > 0 Then
                ' 退院日 日付比較

                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                ' Same rule for the discharge date: it is compared against BIRTH_DT only when
                ' OUT_HSP_DT is present, and the failure reuses code E0031 with a different field
                ' name.
                cliOneCsvData.ERR_CD = "E0031"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, _
                                                             {"退院日", "生年月日より過去の日付", Nothing})

                Return False
            End If

            ' 入院日・退院日 必須チェック
            If Not String.IsNullOrEmpty(cliOneCsvData.HSP_DT) AndAlso Not String.IsNullOrEmpty(cliOneCsvData.OUT_HSP_DT) Then
                ' 入院日 日付比較

                If dateCompare(cliOneCsvData.HSP_DT, cliOneCsvData.OUT_HSP_DT) > 0 Then
                    ' Runs only when both dates are present and both have passed the birth-date
                    ' comparisons. A positive dateCompare(HSP_DT, OUT_HSP_DT) fails with E0031,
                    ' naming the discharge date and the admission date as the reference.
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0031"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, _
                                                                 {"退院日", "入院日より過去の日付", Nothing})
                    Return False
                End If
            End If

            ' Reached only when the length, required, format and all three date-order checks have
            ' passed.
            Return True

        Catch ex As Exception
            ' Rethrows the same exception with its original stack trace; the Finally block still
            ' runs before it leaves.
            Throw
        Finally
            ' setInputDisit builds a new list on each call, so clearing it here affects no other
            ' holder.
            If listKeys Is Nothing = False Then listKeys.Clear()
            listKeys = Nothing

            ' Clearing the item list removes only its references; the record's own property values
            ' stay unchanged.
            If objCheckItemList Is Nothing = False Then objCheckItemList.Clear()
            objCheckItemList = Nothing

            chkEnvRenMode = Nothing
        End Try

    End Function

    '''-------------------------------------------------------------------------------------------
    ''' <summary>
    ''' CSV桁数定義
    ''' </summary>
    '''-------------------------------------------------------------------------------------------
    Private Function setInputDisit() As List(Of Integer)

        ' ログ出力
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG _
                            , "RALMEVO" _
                            , Me.GetType().Name _
                            , System.Reflection.MethodInfo.GetCurrentMethod.Name _
                            , "システム連携" _
                            , "入退院連携" _
                            , "桁数定義 Start" _
                            )

        Dim listKeys As List(Of Integer) = Nothing              ' 桁数定義

        Try
            ' A new list is built on each call. Because the If chain has no Else, a list with no
            ' entries is returned when the mode pair matches no branch.
            listKeys = New List(Of Integer)()

            '事前チェック[システム連携モード]
            If envRenMode = CStr(1) And envRepetition = CStr(1) Then
                '１行目・２行目
                With listKeys
                    ' Entries are positional: the nth Add is the length limit for column n of
                    ' getCsvCheckItemList, so inserting or removing one here shifts every later
                    ' limit. The four mode 1 and mode 2 branches are identical, with 46 entries
                    ' each.
                    .Add(1)            ' DT_データ区分
                    .Add(10)           ' 患者ID
                    .Add(20)           ' 漢字患者名
                    .Add(30)           ' ひらがな患者名
                    .Add(1)            ' 性別
                    .Add(10)           ' 生年月日
                    .Add(1)            ' 血液型
                    .Add(1)            ' RH
                    .Add(10)           ' 病歴番号
                    .Add(2)            ' 診療科
                    .Add(1)            ' 主副診療科
                    .Add(2)            ' 入院区分
                    .Add(10)           ' 入院日
                    .Add(1)            ' 入院フラグ
                    .Add(5)            ' 入院時間
                    .Add(10)           ' 退院日
                    .Add(1)            ' 退院フラグ
                    .Add(5)            ' 退院時間
                    .Add(2)            ' 退院区分
                    .Add(2)            ' 退院結果区分
                    .Add(3)            ' 病棟コード
                    .Add(1)            ' 主副病棟フラグ
                    .Add(2)            ' 主治医区分
                    .Add(8)            ' 主治医
                    .Add(10)           ' 担医開始日
                    .Add(10)           ' 担医終了日
                    .Add(1)            ' 救急車搬送
                    .Add(1)            ' 紹介
                    .Add(7)            ' 郵便番号
                    .Add(11)           ' 地区コード
                    .Add(80)           ' 住所
                    .Add(15)           ' 電話番号
                    .Add(2)            ' 国籍コード
                    .Add(2)            ' 本籍地コード
                    .Add(80)           ' 本籍地
                    .Add(6)            ' 保険コード1
                    .Add(6)            ' 保険コード2
                    .Add(6)            ' 保険コード3
                    .Add(10)           ' 初診日
                    .Add(10)           ' 関連患者ID
                    .Add(20)           ' 世帯主名
                    .Add(2)            ' 続柄コード
                    .Add(20)           ' DPC入院
                    .Add(1)            ' 転科先主治医区分
                    .Add(1)            ' 転科先主治医
                    .Add(1)            ' 転科先病歴番号
                End With
            ElseIf envRenMode = CStr(1) And envRepetition = CStr(2) Then
                ' １行目・２行目
                With listKeys
                    .Add(1)            ' DT_データ区分
                    .Add(10)           ' 患者ID
                    .Add(20)           ' 漢字患者名
                    .Add(30)           ' ひらがな患者名
                    .Add(1)            ' 性別
                    .Add(10)           ' 生年月日
                    .Add(1)            ' 血液型
                    .Add(1)            ' RH
                    .Add(10)           ' 病歴番号
                    .Add(2)            ' 診療科
                    .Add(1)            ' 主副診療科
                    .Add(2)            ' 入院区分
                    .Add(10)           ' 入院日
                    .Add(1)            ' 入院フラグ
                    .Add(5)            ' 入院時間
                    .Add(10)           ' 退院日
                    .Add(1)            ' 退院フラグ
                    .Add(5)            ' 退院時間
                    .Add(2)            ' 退院区分
                    .Add(2)            ' 退院結果区分
                    .Add(3)            ' 病棟コード
                    .Add(1)            ' 主副病棟フラグ
                    .Add(2)            ' 主治医区分
                    .Add(8)            ' 主治医
                    .Add(10)           ' 担医開始日
                    .Add(10)           ' 担医終了日
                    .Add(1)            ' 救急車搬送
                    .Add(1)            ' 紹介
                    .Add(7)            ' 郵便番号
                    .Add(11)           ' 地区コード
                    .Add(80)           ' 住所
                    .Add(15)           ' 電話番号
                    .Add(2)            ' 国籍コード
                    .Add(2)            ' 本籍地コード
                    .Add(80)           ' 本籍地
                    .Add(6)            ' 保険コード1
                    .Add(6)            ' 保険コード2
                    .Add(6)            ' 保険コード3
                    .Add(10)           ' 初診日
                    .Add(10)           ' 関連患者ID
                    .Add(20)           ' 世帯主名
                    .Add(2)            ' 続柄コード
                    .Add(20)           ' DPC入院
                    .Add(1)            ' 転科先主治医区分
                    .Add(1)            ' 転科先主治医
                    .Add(1)            ' 転科先病歴番号
                End With
            ElseIf envRenMode = CStr(2) And envRepetition = CStr(1) Then
                '２行目
                With listKeys
                    .Add(1)            ' DT_データ区分
                    .Add(10)           ' 患者ID
                    .Add(20)           ' 漢字患者名
                    .Add(30)           ' ひらがな患者名
                    .Add(1)            ' 性別
                    .Add(10)           ' 生年月日
                    .Add(1)            ' 血液型
                    .Add(1)            ' RH
                    .Add(10)           ' 病歴番号
                    .Add(2)            ' 診療科
                    .Add(1)            ' 主副診療科
                    .Add(2)            ' 入院区分
                    .Add(10)           ' 入院日
                    .Add(1)            ' 入院フラグ
                    .Add(5)            ' 入院時間
                    .Add(10)           ' 退院日
                    .Add(1)            ' 退院フラグ
                    .Add(5)            ' 退院時間
                    .Add(2)            ' 退院区分
                    .Add(2)            ' 退院結果区分
                    .Add(3)            ' 病棟コード
                    .Add(1)            ' 主副病棟フラグ
                    .Add(2)            ' 主治医区分
                    .Add(8)            ' 主治医
                    .Add(10)           ' 担医開始日
                    .Add(10)           ' 担医終了日
                    .Add(1)            ' 救急車搬送
                    .Add(1)            ' 紹介
                    .Add(7)            ' 郵便番号
                    .Add(11)           ' 地区コード
                    .Add(80)           ' 住所
                    .Add(15)           ' 電話番号
                    .Add(2)            ' 国籍コード
                    .Add(2)            ' 本籍地コード
                    .Add(80)           ' 本籍地
                    .Add(6)            ' 保険コード1
                    .Add(6)            ' 保険コード2
                    .Add(6)            ' 保険コード3
                    .Add(10)           ' 初診日
                    .Add(10)           ' 関連患者ID
                    .Add(20)           ' 世帯主名
                    .Add(2)            ' 続柄コード
                    .Add(20)           ' DPC入院
                    .Add(1)            ' 転科先主治医区分
                    .Add(1)            ' 転科先主治医
                    .Add(1)            ' 転科先病歴番号
                End With
            ElseIf envRenMode = CStr(2) And envRepetition = CStr(2) Then
                '２行目
                With listKeys
                    .Add(1)            ' DT_データ区分
                    .Add(10)           ' 患者ID
                    .Add(20)           ' 漢字患者名
                    .Add(30)           ' ひらがな患者名
                    .Add(1)            ' 性別
                    .Add(10)           ' 生年月日
                    .Add(1)            ' 血液型
                    .Add(1)            ' RH
                    .Add(10)           ' 病歴番号
                    .Add(2)            ' 診療科
                    .Add(1)            ' 主副診療科
                    .Add(2)            ' 入院区分
                    .Add(10)           ' 入院日
                    .Add(1)            ' 入院フラグ
                    .Add(5)            ' 入院時間
                    .Add(10)           ' 退院日
                    .Add(1)            ' 退院フラグ
                    .Add(5)            ' 退院時間
                    .Add(2)            ' 退院区分
                    .Add(2)            ' 退院結果区分
                    .Add(3)            ' 病棟コード
                    .Add(1)            ' 主副病棟フラグ
                    .Add(2)            ' 主治医区分
                    .Add(8)            ' 主治医
                    .Add(10)           ' 担医開始日
                    .Add(10)           ' 担医終了日
                    .Add(1)            ' 救急車搬送
                    .Add(1)            ' 紹介
                    .Add(7)            ' 郵便番号
                    .Add(11)           ' 地区コード
                    .Add(80)           ' 住所
                    .Add(15)           ' 電話番号
                    .Add(2)            ' 国籍コード
                    .Add(2)            ' 本籍地コード
                    .Add(80)           ' 本籍地
                    .Add(6)            ' 保険コード1
                    .Add(6)            ' 保険コード2
                    .Add(6)            ' 保険コード3
                    .Add(10)           ' 初診日
                    .Add(10)           ' 関連患者ID
                    .Add(20)           ' 世帯主名
                    .Add(2)            ' 続柄コード
                    .Add(20)           ' DPC入院
                    .Add(1)            ' 転科先主治医区分
                    .Add(1)            ' 転科先主治医
                    .Add(1)            ' 転科先病歴番号
                End With
            ElseIf envRenMode = CStr(3) Then
                ' Mode 3 ignores envRepetition and differs from the other branches only in the
                ' last three limits.
                With listKeys
                    .Add(1)            ' DT_データ区分
                    .Add(10)           ' 患者ID
                    .Add(20)           ' 漢字患者名
                    .Add(30)           ' ひらがな患者名
                    .Add(1)            ' 性別
                    .Add(10)           ' 生年月日
                    .Add(1)            ' 血液型
                    .Add(1)            ' RH
                    .Add(10)           ' 病歴番号
                    .Add(2)            ' 診療科
                    .Add(1)            ' 主副診療科
                    .Add(2)            ' 入院区分
                    .Add(10)           ' 入院日
                    .Add(1)            ' 入院フラグ
                    .Add(5)            ' 入院時間
                    .Add(10)           ' 退院日
                    .Add(1)            ' 退院フラグ
                    .Add(5)            ' 退院時間
                    .Add(2)            ' 退院区分
                    .Add(2)            ' 退院結果区分
                    .Add(3)            ' 病棟コード
                    .Add(1)            ' 主副病棟フラグ
                    .Add(2)            ' 主治医区分
                    .Add(8)            ' 主治医
                    .Add(10)           ' 担医開始日
                    .Add(10)           ' 担医終了日
                    .Add(1)            ' 救急車搬送
                    .Add(1)            ' 紹介
                    .Add(7)            ' 郵便番号
                    .Add(11)           ' 地区コード
                    .Add(80)           ' 住所
                    .Add(15)           ' 電話番号
                    .Add(2)            ' 国籍コード
                    .Add(2)            ' 本籍地コード
                    .Add(80)           ' 本籍地
                    .Add(6)            ' 保険コード1
                    .Add(6)            ' 保険コード2
                    .Add(6)            ' 保険コード3
                    .Add(10)           ' 初診日
                    .Add(10)           ' 関連患者ID
                    .Add(20)           ' 世帯主名
                    .Add(2)            ' 続柄コード
                    .Add(20)           ' DPC入院
                    ' Mode 3 widens the transfer-department columns 43 to 45 to 2, 8 and 10
                    ' characters; every other branch limits them to 1 character.
                    .Add(2)            ' 転科先主治医区分
                    .Add(8)            ' 転科先主治医
                    .Add(10)           ' 転科先病歴番号
                End With
            End If

            ' The caller receives this list and clears it in its own Finally block.
            Return listKeys

        Catch ex As Exception
            Throw
        End Try

    End Function

    '''-------------------------------------------------------------------------------------------
    ''' <summary>
    ''' チェック項目のリスト作成
    ''' </summary>
    ''' <param name="cliOneCsvData">(INP)１レコード分のデータ</param>
    ''' 
    ''' <returns>チェック項目のリスト</returns>
    '''-------------------------------------------------------------------------------------------
    Private Function getCsvCheckItemList(ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP) As List(Of String)

        ' ログ出力
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG _
                              , "RALMEVO" _
                              , Me.GetType().Name _
                              , System.Reflection.MethodInfo.GetCurrentMethod.Name _
                              , "システム連携" _
                              , "入退院連携" _
                              , "チェックアイテムリスト作成 Start" _
                              )

        Dim listCheckItemList As List(Of String) = Nothing              ' チェック項目リスト

        Try

            ' Values are added in a fixed column order, which is the index space used by the
            ' Select Case blocks in chkCsv and by setInputDisit. For example, index 20 is WARD_CD
            ' and index 39 is RELATION_PATIENT_NO.
            listCheckItemList = New List(Of String)()

            ' Properties are added as they are, with no trimming or conversion, so the required
            ' and format checks see exactly what the record holds.
            listCheckItemList.Add(cliOneCsvData.DATA_TYPE)        'DT_データ区分
            listCheckItemList.Add(cliOneCsvData.PATIENT_NO)      ' 患者ID
            listCheckItemList.Add(cliOneCsvData.PATIENT_NM)       ' 漢字患者名
            listCheckItemList.Add(cliOneCsvData.PATIENT_KNM)       '  ひらがな患者名
            listCheckItemList.Add(cliOneCsvData.GENDER_CD)       '  性別
            listCheckItemList.Add(cliOneCsvData.BIRTH_DT)       '  生年月日
            listCheckItemList.Add(cliOneCsvData.BLOODTYPE_CD)       '   血液型
            listCheckItemList.Add(cliOneCsvData.RH_CD)       '   RH
            listCheckItemList.Add(cliOneCsvData.BYOREKI_NO)       ' 病歴番号
            listCheckItemList.Add(cliOneCsvData.DEPT_CD)      '   診療科
            listCheckItemList.Add(cliOneCsvData.MAIN_DPM_FLG)       '    主副診療科
            listCheckItemList.Add(cliOneCsvData.HSP_CNL_CD)       '    入院区分
            listCheckItemList.Add(cliOneCsvData.HSP_DT)       '   入院日
            listCheckItemList.Add(cliOneCsvData.HSP_FLG)      '    入院フラグ
            listCheckItemList.Add(cliOneCsvData.HSP_TIME)       '    入院時間
            listCheckItemList.Add(cliOneCsvData.OUT_HSP_DT)       '   退院日
            listCheckItemList.Add(cliOneCsvData.OUT_HSP_FLG)       '   退院フラグ
            listCheckItemList.Add(cliOneCsvData.OUT_HSP_TIME)       '    退院時間
            listCheckItemList.Add(cliOneCsvData.OUT_HSP_CNL_CD)       '    退院区分
            listCheckItemList.Add(cliOneCsvData.OUT_HSP_OUTCOME_CD)        '    退院結果区分
            listCheckItemList.Add(cliOneCsvData.WARD_CD)       '   病棟コード
            listCheckItemList.Add(cliOneCsvData.MAIN_WARD_FLG)       '    主副病棟フラグ
            listCheckItemList.Add(cliOneCsvData.DOCTOR_DIV)        '    主治医区分
            listCheckItemList.Add(cliOneCsvData.DOCTOR_CD)        '    主治医
            listCheckItemList.Add(cliOneCsvData.ATTEND_START_DT)    '    担医開始日
            listCheckItemList.Add(cliOneCsvData.ATTEND_END_DT)       '   担医終了日
            ' Columns from index 26 on carry no inline labels, but their positions must still
            ' match the limits in setInputDisit: for example, 28 ZIP_CD has limit 7 and 30
            ' ADDRESS_NM has limit 80.
            listCheckItemList.Add(cliOneCsvData.TAKE_AMBULANCE_CHK)
            listCheckItemList.Add(cliOneCsvData.INTRODUCTION_CHK)
            listCheckItemList.Add(cliOneCsvData.ZIP_CD)
            listCheckItemList.Add(cliOneCsvData.AREA_CD)
            listCheckItemList.Add(cliOneCsvData.ADDRESS_NM)
            listCheckItemList.Add(cliOneCsvData.TELNUMBER)
            listCheckItemList.Add(cliOneCsvData.NATIONALITY_CD)
            listCheckItemList.Add(cliOneCsvData.DOMICILE_ADDRESS_CD)
            listCheckItemList.Add(cliOneCsvData.DOMICILE_ADDRESS)
            listCheckItemList.Add(cliOneCsvData.INSURANCE_CD1)
            listCheckItemList.Add(cliOneCsvData.INSURANCE_CD2)
            listCheckItemList.Add(cliOneCsvData.INSURANCE_CD3)
            listCheckItemList.Add(cliOneCsvData.FIRST_DIAGNOSIS_DT)
            listCheckItemList.Add(cliOneCsvData.RELATION_PATIENT_NO)
            listCheckItemList.Add(cliOneCsvData.HOUSEHOLDER_NM)
            listCheckItemList.Add(cliOneCsvData.RELATION_CD)
            listCheckItemList.Add(cliOneCsvData.DPC_HSP)
            listCheckItemList.Add(cliOneCsvData.TO_DEPT_DOCTOR_DIV)
            listCheckItemList.Add(cliOneCsvData.TO_DEPT_DOCTOR_CD)
            ' Last of the 46 values, at index 45. The list lines up with the length definitions
            ' only because both are kept at 46 entries.
            listCheckItemList.Add(cliOneCsvData.TO_DEPT_BYOREKI_NO)

            ' The return value is captured before Finally runs, so clearing the local reference
            ' below does not affect what the caller receives.
            Return listCheckItemList

        Catch ex As Exception
            Throw
        Finally
            listCheckItemList = Nothing
        End Try
    End Function

#End Region


End Class
