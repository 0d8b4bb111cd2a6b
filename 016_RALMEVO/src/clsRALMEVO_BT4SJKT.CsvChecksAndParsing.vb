Option Strict Off
Option Explicit On

Imports TELREMEX

Partial Public Class clsRALMEVO_BT4SJKT
    Inherits clsRALMEVO_BT4

    ''' <summary>
    '''         ＣＳＶデータチェック処理
    ''' </summary>
    ''' <param name="cliOneCsvData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkCSV(ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_OPE) As Boolean
        ' Checks one converted record in a fixed order: lengths of all fields first, then, field
        ' by field, a required check followed by a type check. It returns False at the first
        ' failing field, so later fields are not checked. Exceptions are rethrown.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, _
                         Reflection.MethodBase.GetCurrentMethod().Name, "システム連携", _
                         "手術連携", "【手術】CSVチェック処理 Start")

        ' intCnt is both the loop counter and the position that both Select Case blocks switch on,
        ' so each value names one entry of CSV as built below.
        Dim intCnt As Integer
        ' chkOn is decided per position by the first Select Case and only controls whether
        ' chkCsvRequiredItem runs; an optional field that is empty skips that call but still
        ' reaches the second Select Case.
        Dim chkOn As Boolean
        Dim ret As Boolean

        ' setInputDisit builds a new list on every call, so clearing Disit in Finally empties only
        ' this call's own list.
        Dim Disit As List(Of Integer) = Nothing
        Dim colCheckDATA_TYPE As Char()          '許可データタイプ("A","B")
        Dim colCheckHSP_INFO_CLS As Char()       '許可情報区分(S,K,T(SKTマスタで許可している情報区分のみになる))

        ' CSV holds the record's values as strings in a fixed position order, which is the form
        ' chkCsvDisit and chkCsvRequiredItem are given here.
        Dim CSV As List(Of String) = Nothing

        Try

            ' The list ends with 52 values, positions 0 to 51, in the same column order that
            ' setV4Cls reads, so a failing position here is also the V4 column number.
            CSV = New List(Of String)

            colCheckDATA_TYPE = New Char() {"A"c, "B"c}
            ' This set is fixed in code as S, K and T. Position 4 passes only when its first
            ' character is one of them.
            colCheckHSP_INFO_CLS = New Char() {"S"c, "K"c, "T"c}

            ' The order of these Add calls fixes the positions used by both Select Case blocks
            ' below and by setInputDisit. Inserting or moving a field shifts every later index;
            ' for example, OPE_DT is 9 and MNG_NO is 51.
            CSV.Add(cliOneCsvData.DATA_TYPE)
            CSV.Add(cliOneCsvData.PATIENT_NO)
            CSV.Add(cliOneCsvData.DEPT_CD)
            CSV.Add(cliOneCsvData.HSP_DT)
            CSV.Add(cliOneCsvData.INFO_DIV) '情報区分（定義はセットしないと後続のチェック関数"chkCsvRequiredItem"以降の条件分岐が動作しない。）
            CSV.Add(cliOneCsvData.ICD9CM_CD)
            CSV.Add(cliOneCsvData.K_CD)
            CSV.Add(cliOneCsvData.MAIN_DIV_CD)
            CSV.Add(cliOneCsvData.OPE_NM)
            CSV.Add(cliOneCsvData.OPE_DT)
            CSV.Add(cliOneCsvData.OPE_TIME)
            CSV.Add(cliOneCsvData.END_DT)
            CSV.Add(cliOneCsvData.END_TIME)
            '--- ver1.2.0 ---
            CSV.Add(cliOneCsvData.PLAN_EMERGENCY_CD)
            CSV.Add(cliOneCsvData.TIME_OUT_FLG)
            CSV.Add(cliOneCsvData.ASA_PS_GRP_CD)
            '----------------
            CSV.Add(cliOneCsvData.ANESTHESIA_DIV1)
            CSV.Add(cliOneCsvData.ANESTHESIA_TIME)
            CSV.Add(cliOneCsvData.ANESTHESIA_DIV2)
            '--- ver1.2.0 ---
            CSV.Add(cliOneCsvData.BLEEDING_VOLUME)
            CSV.Add(cliOneCsvData.BLOOD_TRAN_VOLUME)
            '----------------
            CSV.Add(cliOneCsvData.AFTER_OPE_CMPC_CHK)
            CSV.Add(cliOneCsvData.OPE_COUNT_CD)
            CSV.Add(cliOneCsvData.OPE_PART_CD)
            CSV.Add(cliOneCsvData.ASST_DIV1)
            CSV.Add(cliOneCsvData.ASST_DIV2)
            CSV.Add(cliOneCsvData.SPT_DISEASE_ICD10_CD)
            CSV.Add(cliOneCsvData.SPT_DISEASE_NM)
            CSV.Add(cliOneCsvData.OPE_DOCTOR_DIV1)
            CSV.Add(cliOneCsvData.DOCTOR_CD1)
            CSV.Add(cliOneCsvData.OPE_DOCTOR_DIV2)
            CSV.Add(cliOneCsvData.DOCTOR_CD2)
            CSV.Add(cliOneCsvData.OPE_DOCTOR_DIV3)
            CSV.Add(cliOneCsvData.DOCTOR_CD3)
            CSV.Add(cliOneCsvData.OPE_DOCTOR_DIV4)
            CSV.Add(cliOneCsvData.DOCTOR_CD4)
            CSV.Add(cliOneCsvData.OPE_DOCTOR_DIV5)
            CSV.Add(cliOneCsvData.DOCTOR_CD5)
            CSV.Add(cliOneCsvData.OPE_DOCTOR_DIV6)
            CSV.Add(cliOneCsvData.DOCTOR_CD6)
            CSV.Add(cliOneCsvData.OPE_DOCTOR_DIV7)
            CSV.Add(cliOneCsvData.DOCTOR_CD7)
            CSV.Add(cliOneCsvData.OPE_DOCTOR_DIV8)
            CSV.Add(cliOneCsvData.DOCTOR_CD8)
            CSV.Add(cliOneCsvData.OPE_DOCTOR_DIV9)
            CSV.Add(cliOneCsvData.DOCTOR_CD9)
            CSV.Add(cliOneCsvData.OPE_DOCTOR_DIV10)
            CSV.Add(cliOneCsvData.DOCTOR_CD10)
            '--- ver1.2.0 ---
            CSV.Add(cliOneCsvData.REMARKS1)
            CSV.Add(cliOneCsvData.REMARKS2)
            '----------------
            CSV.Add(cliOneCsvData.HSP_OPE_CD)
            '通番
            CSV.Add(cliOneCsvData.MNG_NO)

            '許可桁数
            Disit = setInputDisit()

            '--- ver1.1.3 ---
            If chkCsvDisit(CSV, Disit, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE, Nothing) = False Then
                ' Returning here means a record that fails chkCsvDisit is reported by that check
                ' alone, even if PATIENT_NO is also empty, because the loop below never runs.
                Return False
            End If
            '----------------
            chkOn = False
            ' Positions are visited in ascending order and the method stops at the first failure,
            ' so INFO_DIV at position 4 is validated before positions 9, 19 and 20 branch on its
            ' value.
            For intCnt = 0 To CSV.Count - 1
                ' Resetting here keeps a True from the previous position from forcing a required
                ' check on this one.
                chkOn = False

                Select Case intCnt
                    ' DATA_TYPE, PATIENT_NO, INFO_DIV, MAIN_DIV_CD and OPE_NM are required for
                    ' every record.
                    Case 0, 1, 4, 7, 8
                        '必須項目にならない場合
                        chkOn = True
                    ' ICD9CM_CD and MNG_NO (case 51) each become required only when the other is
                    ' empty, so a record needs at least one of the two.
                    Case 5
                        ' Example: with ICD9CM_CD "" and MNG_NO "", the required check fails here
                        ' at position 5 and position 51 is never reached. With ICD9CM_CD "" and
                        ' MNG_NO "123", position 5 is optional and MNG_NO becomes required at 51.
                        If String.IsNullOrEmpty(cliOneCsvData.MNG_NO) = True Then
                            chkOn = True
                        End If
                    ' OPE_DT is required for S records. For K or T records it is required only
                    ' when the SKTmode or TKmode setting is anything other than "2".
                    Case 9
                        '2014/01/10 追加
                        If cliOneCsvData.INFO_DIV = "S" Then
                            chkOn = True
                        End If
                        ' getEnv is compared as a string with "2". Example: INFO_DIV "K",
                        ' ENV_00197 "2" and OPE_DT "" skip the required check, but OPE_DT is still
                        ' handed to chkCsvDate in the second Select Case.
                        If cliOneCsvData.INFO_DIV = "K" AndAlso clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00197) <> CStr(2) Then
                            'SKTマスタが検索しない場合
                            chkOn = True
                        End If
                        ' The INFO_DIV comparisons are exact. A lowercase "t" never gets this far,
                        ' because position 4 has already returned False for it.
                        If cliOneCsvData.INFO_DIV = "T" AndAlso clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00198) <> CStr(2) Then
                            '手術マスタが検索しない場合
                            chkOn = True
                        End If
                    Case 51
                        '手術コードが存在しない場合

                        If String.IsNullOrEmpty(cliOneCsvData.ICD9CM_CD) = True Then
                            '手術名称が存在しない場合、必須エラー
                            chkOn = True
                        End If
                    Case Else
                        chkOn = False
                End Select

                '必須チェック
                If chkOn = True AndAlso chkCsvRequiredItem(CSV.Item(intCnt), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                    '必須チェックエラーが発生している場合
                    Return False
                End If

                Select Case intCnt
                    ' This block runs for every position, whether or not it was required.
                    ' Positions it does not name, such as DEPT_CD at 2, K_CD at 6, the doctor
                    ' fields at 28 to 47 and HSP_OPE_CD at 50, get only the length check and,
                    ' where the first block asked for it, the required check.
                    Case 0
                        'データタイプチェック
                        ret = chkCsvDATA_TYPE(CSV.Item(intCnt), colCheckDATA_TYPE, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE)
                        If ret = False Then
                            Return False
                        End If
                    Case 1
                        '患者コードチェック
                        ret = chkCsvPATIENT_NO(CSV.Item(intCnt), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE)
                        If ret = False Then
                            Return False
                        End If
                    Case 4
                        '情報区分チェック
                        If CSV.Item(intCnt).IndexOfAny(colCheckHSP_INFO_CLS) <> 0 Then
                            ' IndexOfAny returns the index of the first S, K or T, or -1 when none
                            ' occurs, and only 0 passes. "K" gives 0 and passes. "XK" gives 1,
                            ' while "" and "t" give -1, and each of these fails with E0035.
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                            cliOneCsvData.ERR_CD = "E0035"
                            ' The message text is looked up by the error code, with the field
                            ' label as the first parameter. The record's ERR_FLG, ERR_CD and
                            ' MESSAGE are all filled before returning, so the record carries the
                            ' reason for the failure.
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"情報区分", Nothing})
                            Return False
                        End If
                    ' Positions 3, 9 and 11 are HSP_DT, OPE_DT and END_DT; positions 10 and 12 are
                    ' OPE_TIME and END_TIME.
                    Case 3, 9, 11
                        '日付チェック
                        ret = chkCsvDate(CSV.Item(intCnt), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE)
                        ' Dates are handed to chkCsvDate even on K or T rows. For those rows
                        ' setV4Cls never fills END_DT, so position 11 holds whatever the record's
                        ' clear() left.
                        If ret = False Then
                            Return False
                        End If
                    Case 10, 12
                        '時間チェック
                        ret = chkCsvTime(CSV.Item(intCnt), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE)
                        ' Like the dates, both times are passed to chkCsvTime whatever the
                        ' category. For non-S rows, setV4Cls leaves OPE_TIME and END_TIME as
                        ' clear() set them.
                        If ret = False Then
                            Return False
                        End If
                    ' BLEEDING_VOLUME and BLOOD_TRAN_VOLUME are numeric-checked only on S records.
                    Case 19, 20
                        ' INFO_DIV has already passed position 4, and setV4Cls has right-trimmed
                        ' it, so an "S" padded with trailing NULs or spaces still matches here.
                        If cliOneCsvData.INFO_DIV = "S" Then
                            '数値チェック
                            ret = chkCsvNum(CSV.Item(intCnt), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE)
                            If ret = False Then
                                Return False
                            End If
                        End If
                    ' Positions 49 and 51 are REMARKS2 and MNG_NO, and they are numeric-checked
                    ' for every information category.
                    Case 49, 51
                        ' MNG_NO is passed to chkCsvNum even when it is optional, for example when
                        ' ICD9CM_CD is present. How an empty value fares is then decided by
                        ' chkCsvNum.
                        ret = chkCsvNum(CSV.Item(intCnt), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE)
                        If ret = False Then
                            Return False
                        End If
                End Select
            Next

            ' Reaching this point means all 52 positions passed every check that applied to them.
            Return True

        Catch ex As Exception
            ' Throw without an operand keeps the original stack trace. The Finally block still
            ' runs before the exception leaves this method.
            Throw
        Finally
            ' Finally runs on every exit, including each early Return False, so both lists are
            ' emptied however the check ends.
            If Disit Is Nothing = False Then
                Disit.Clear()
            End If
            Disit = Nothing

            If CSV Is Nothing = False Then
                CSV.Clear()
            End If
            CSV = Nothing

            colCheckDATA_TYPE = Nothing
            colCheckHSP_INFO_CLS = Nothing
        End Try

    End Function

    ''' <summary>
    '''  桁数定義
    ''' </summary>
    ''' <remarks></remarks>
    Private Function setInputDisit() As List(Of Integer)
        ' Returns the allowed length of each field, in the same order as the positions built in
        ' chkCSV. For example, position 8 (OPE_NM) allows 80, position 27 (SPT_DISEASE_NM) allows
        ' 50, and each doctor code allows 8. Any change to the field order in chkCSV needs the
        ' same change here.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, _
                        Reflection.MethodBase.GetCurrentMethod().Name, "システム連携", _
                        "手術連携", "【手術】桁数定義 Start")

        Dim ret As List(Of Integer) = Nothing

        Try
            ' Each Add appends the limit for the next position. For example, position 0
            ' (DATA_TYPE) allows 1, position 1 (PATIENT_NO) 10, position 3 (HSP_DT) 10, position 4
            ' (INFO_DIV) 1 and position 5 (ICD9CM_CD) 5.
            ret = New List(Of Integer)
            ret.Add(1)
            ret.Add(10)
            ret.Add(2)
            ret.Add(10)
            ret.Add(1)
            ret.Add(5)
            ret.Add(10)
            ret.Add(2)
            ret.Add(80)
            ' Position 9 (OPE_DT) allows 10 and position 10 (OPE_TIME) allows 5. The date and time
            ' limits match positions 3, 9 and 11 and positions 10 and 12 that chkCSV date- and
            ' time-checks.
            ret.Add(10)
            ret.Add(5)

            ' Positions 11 and 12 (END_DT and END_TIME) repeat the 10 and 5 used for the start
            ' date and time.
            ret.Add(10)
            ret.Add(5)

            ' From position 13: PLAN_EMERGENCY_CD 2, TIME_OUT_FLG 1, ASA_PS_GRP_CD 2,
            ' ANESTHESIA_DIV1 2, ANESTHESIA_TIME 5 and ANESTHESIA_DIV2 2. The two volumes at 19
            ' and 20 then allow 10 each.
            ret.Add(2)
            ret.Add(1)
            ret.Add(2)
            ret.Add(2)
            ret.Add(5)
            ret.Add(2)
            ret.Add(10)
            ret.Add(10)
            ' Position 21 (AFTER_OPE_CMPC_CHK) allows 1. Positions 22 to 25 (OPE_COUNT_CD,
            ' OPE_PART_CD, ASST_DIV1, ASST_DIV2) allow 2 each, and position 26
            ' (SPT_DISEASE_ICD10_CD) allows 6.
            ret.Add(1)
            ret.Add(2)
            ret.Add(2)
            ret.Add(2)
            ret.Add(2)
            ret.Add(6)
            ret.Add(50)
            ' From position 28 to 47 the limits alternate, 2 for each OPE_DOCTOR_DIV and 8 for the
            ' DOCTOR_CD that follows it, across ten pairs.
            ret.Add(2)
            ret.Add(8)
            ret.Add(2)
            ret.Add(8)
            ret.Add(2)
            ret.Add(8)
            ret.Add(2)
            ret.Add(8)
            ret.Add(2)
            ret.Add(8)
            ret.Add(2)
            ret.Add(8)
            ret.Add(2)
            ret.Add(8)
            ret.Add(2)
            ret.Add(8)
            ret.Add(2)
            ret.Add(8)
            ret.Add(2)
            ret.Add(8)
            ' Positions 48 to 51 (REMARKS1, REMARKS2, HSP_OPE_CD and MNG_NO) allow 10 each.
            ret.Add(10)
            ret.Add(10)
            ret.Add(10)
            ret.Add(10)
            ret.Add(1)
            ret.Add(1)
            ret.Add(1)
            ret.Add(1)
            ret.Add(1)
            ret.Add(1)
            ret.Add(1)
            ret.Add(1)

            Return ret
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    '''  V3レイアウトへの変換
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setV3Cls(ByVal oneCsv() As String, _
                         ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_OPE)
        ' Maps the older layout, whose fields sit at other positions than in V4 (K_CD at 18,
        ' MNG_NO at 19). Non-S rows read only the shared fields. Every row needs at least 20
        ' values and S rows at least 33; otherwise an IndexOutOfRangeException is rethrown.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, _
                        Reflection.MethodBase.GetCurrentMethod().Name, "システム連携", _
                        "手術連携", "【手術】V3レイアウト変換 Start")

        Try
            ' Clearing first means any field this method skips, such as the S-only fields on a K
            ' row, holds what clear() leaves rather than a value from an earlier row.
            cliOneCsvData.clear()
            ' Values are copied as given, with no NUL replacement or trimming as in setV4Cls.
            ' INFO_DIV must therefore be exactly "S" for the S-only fields to be read; "S " with a
            ' trailing space is treated as non-S.
            cliOneCsvData.DATA_TYPE = oneCsv(0)
            cliOneCsvData.PATIENT_NO = oneCsv(1)
            cliOneCsvData.DEPT_CD = oneCsv(2)
            cliOneCsvData.HSP_DT = oneCsv(3)
            cliOneCsvData.INFO_DIV = oneCsv(4)
            cliOneCsvData.ICD9CM_CD = oneCsv(5)
            ' This layout has no K_CD column before MAIN_DIV_CD, so MAIN_DIV_CD, OPE_NM and OPE_DT
            ' sit at 6, 7 and 8 instead of 7, 8 and 9 as in V4.
            cliOneCsvData.MAIN_DIV_CD = oneCsv(6)
            cliOneCsvData.OPE_NM = oneCsv(7)
            cliOneCsvData.OPE_DT = oneCsv(8)
            If cliOneCsvData.INFO_DIV = "S" Then
                cliOneCsvData.OPE_TIME = oneCsv(9)
                cliOneCsvData.END_DT = oneCsv(10)
                cliOneCsvData.END_TIME = oneCsv(11)
                cliOneCsvData.OPE_COUNT_CD = oneCsv(12)
                cliOneCsvData.OPE_PART_CD = oneCsv(13)
            End If
            ' ASST_DIV1 at 14 and the fields at 16 to 19 are read for every category, which is why
            ' even a non-S row must reach index 19.
            cliOneCsvData.ASST_DIV1 = oneCsv(14)
            If cliOneCsvData.INFO_DIV = "S" Then
                cliOneCsvData.ASST_DIV2 = oneCsv(15)
            End If
            cliOneCsvData.REMARKS1 = oneCsv(16)
            cliOneCsvData.REMARKS2 = oneCsv(17)
            ' K_CD and MNG_NO come near the end of the shared block here. Without them chkCSV's
            ' rule that ICD9CM_CD or MNG_NO must be present would have nothing to test at position
            ' 51.
            cliOneCsvData.K_CD = oneCsv(18)
            cliOneCsvData.MNG_NO = oneCsv(19)
            If cliOneCsvData.INFO_DIV = "S" Then
                cliOneCsvData.ANESTHESIA_DIV1 = oneCsv(20)
                cliOneCsvData.ANESTHESIA_TIME = oneCsv(21)
                cliOneCsvData.ANESTHESIA_DIV2 = oneCsv(22)
                cliOneCsvData.OPE_DOCTOR_DIV1 = oneCsv(23)
                cliOneCsvData.DOCTOR_CD1 = oneCsv(24)
                cliOneCsvData.OPE_DOCTOR_DIV2 = oneCsv(25)
                cliOneCsvData.DOCTOR_CD2 = oneCsv(26)
                cliOneCsvData.OPE_DOCTOR_DIV3 = oneCsv(27)
                cliOneCsvData.DOCTOR_CD3 = oneCsv(28)
                cliOneCsvData.OPE_DOCTOR_DIV4 = oneCsv(29)
                cliOneCsvData.DOCTOR_CD4 = oneCsv(30)
                cliOneCsvData.OPE_DOCTOR_DIV5 = oneCsv(31)
                cliOneCsvData.DOCTOR_CD5 = oneCsv(32)
                '--- ver1.2.0 ---
                If oneCsv.Length = 55 Then
                    ' Only a row of exactly 55 values carries AFTER_OPE_CMPC_CHK at 33. An S row
                    ' of 33 or 54 values skips it.
                    cliOneCsvData.AFTER_OPE_CMPC_CHK = oneCsv(33)
                End If
                '----------------
            End If
            '--- ver1.2.0 ---
            If oneCsv.Length = 55 Then
                ' The length test is for equality, so a row of 56 values is handled like a short
                ' one, and HSP_OPE_CD and the fields at 35 to 46 keep what clear() set.
                cliOneCsvData.HSP_OPE_CD = oneCsv(34)
                If cliOneCsvData.INFO_DIV = "S" Then
                    cliOneCsvData.OPE_DOCTOR_DIV6 = oneCsv(35)
                    cliOneCsvData.DOCTOR_CD6 = oneCsv(36)
                    cliOneCsvData.OPE_DOCTOR_DIV7 = oneCsv(37)
                    cliOneCsvData.DOCTOR_CD7 = oneCsv(38)
                    cliOneCsvData.OPE_DOCTOR_DIV8 = oneCsv(39)
                    cliOneCsvData.DOCTOR_CD8 = oneCsv(40)
                    cliOneCsvData.OPE_DOCTOR_DIV9 = oneCsv(41)
                    cliOneCsvData.DOCTOR_CD9 = oneCsv(42)
                    cliOneCsvData.OPE_DOCTOR_DIV10 = oneCsv(43)
                    cliOneCsvData.DOCTOR_CD10 = oneCsv(44)
                    cliOneCsvData.SPT_DISEASE_ICD10_CD = oneCsv(45)
                    cliOneCsvData.SPT_DISEASE_NM = oneCsv(46)
                End If
            End If

            '''''''''''''''''''''''''''''''''''''''''''''''''''''
            'V4で追加された項目はブランクをセットする
            cliOneCsvData.PLAN_EMERGENCY_CD = String.Empty
            ' These three fields that exist only in V4 are blank for every V3 row, whatever
            ' category it has.
            cliOneCsvData.TIME_OUT_FLG = String.Empty
            cliOneCsvData.ASA_PS_GRP_CD = String.Empty
            ' The volumes are set to "0" rather than left empty, and chkCSV numeric-checks these
            ' two fields on S records.
            cliOneCsvData.BLEEDING_VOLUME = "0"
            cliOneCsvData.BLOOD_TRAN_VOLUME = "0"
            '----------------

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    '''  V4レイアウトへの変換
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setV4Cls(ByVal oneCsv() As String, _
                         ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_OPE)
        ' Maps the newer layout. Positions 0 to 9, 24 and 48 to 51 are read for every row; the
        ' rest are read only for S rows. A row with fewer than 52 values throws an
        ' IndexOutOfRangeException.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, _
                        Reflection.MethodBase.GetCurrentMethod().Name, "システム連携", _
                        "手術連携", "【手術】V4レイアウト変換 Start")

        Dim i As Integer

        Try

            '最後のnull文字を空白変換する
            For i = 0 To UBound(oneCsv)
                ' This rewrites the caller's array in place. NUL characters become spaces and
                ' trailing spaces are then trimmed, so "S" followed by NULs becomes "S" and the
                ' INFO_DIV = "S" tests below match.
                oneCsv(i) = oneCsv(i).Replace(ControlChars.NullChar, " "c)
                ' RTrim removes only trailing spaces. Leading spaces stay, and a NUL between
                ' characters remains as a space, so "A", NUL, "B" becomes "A B". An element that
                ' is Nothing fails at Replace before any field is set.
                oneCsv(i) = RTrim(oneCsv(i))

            Next

            ' Clearing comes after the normalising loop, so every value assigned below is already
            ' NUL-free and right-trimmed.
            cliOneCsvData.clear()
            cliOneCsvData.DATA_TYPE = oneCsv(0)
            cliOneCsvData.PATIENT_NO = oneCsv(1)
            cliOneCsvData.DEPT_CD = oneCsv(2)
            cliOneCsvData.HSP_DT = oneCsv(3)
            cliOneCsvData.INFO_DIV = oneCsv(4)
            cliOneCsvData.ICD9CM_CD = oneCsv(5)
            ' K_CD sits at 6 in this layout, pushing MAIN_DIV_CD, OPE_NM and OPE_DT to 7, 8 and 9.
            cliOneCsvData.K_CD = oneCsv(6)
            cliOneCsvData.MAIN_DIV_CD = oneCsv(7)
            cliOneCsvData.OPE_NM = oneCsv(8)
            cliOneCsvData.OPE_DT = oneCsv(9)
            ' K and T rows skip positions 10 to 23. chkCSV's numeric check on positions 19 and 20
            ' is likewise limited to S rows.
            If cliOneCsvData.INFO_DIV = "S" Then
                cliOneCsvData.OPE_TIME = oneCsv(10)
                cliOneCsvData.END_DT = oneCsv(11)
                cliOneCsvData.END_TIME = oneCsv(12)
                '--- ver1.2.0 ---
                cliOneCsvData.PLAN_EMERGENCY_CD = oneCsv(13)
                cliOneCsvData.TIME_OUT_FLG = oneCsv(14)
                cliOneCsvData.ASA_PS_GRP_CD = oneCsv(15)
                '----------------
                cliOneCsvData.ANESTHESIA_DIV1 = oneCsv(16)
                cliOneCsvData.ANESTHESIA_TIME = oneCsv(17)
                cliOneCsvData.ANESTHESIA_DIV2 = oneCsv(18)
                '--- ver1.2.0 ---
                cliOneCsvData.BLEEDING_VOLUME = oneCsv(19)
                cliOneCsvData.BLOOD_TRAN_VOLUME = oneCsv(20)
                cliOneCsvData.AFTER_OPE_CMPC_CHK = oneCsv(21)
                cliOneCsvData.OPE_COUNT_CD = oneCsv(22)
                cliOneCsvData.OPE_PART_CD = oneCsv(23)
                '----------------
            End If
            ' ASST_DIV1 at 24 is read for every category, while ASST_DIV2 at 25 and everything up
            ' to 47 is read only for S rows.
            cliOneCsvData.ASST_DIV1 = oneCsv(24)

            If cliOneCsvData.INFO_DIV = "S" Then
                cliOneCsvData.ASST_DIV2 = oneCsv(25)
                cliOneCsvData.SPT_DISEASE_ICD10_CD = oneCsv(26)
                cliOneCsvData.SPT_DISEASE_NM = oneCsv(27)
                cliOneCsvData.OPE_DOCTOR_DIV1 = oneCsv(28)
                cliOneCsvData.DOCTOR_CD1 = oneCsv(29)
                cliOneCsvData.OPE_DOCTOR_DIV2 = oneCsv(30)
                cliOneCsvData.DOCTOR_CD2 = oneCsv(31)
                cliOneCsvData.OPE_DOCTOR_DIV3 = oneCsv(32)
                cliOneCsvData.DOCTOR_CD3 = oneCsv(33)
                cliOneCsvData.OPE_DOCTOR_DIV4 = oneCsv(34)
                cliOneCsvData.DOCTOR_CD4 = oneCsv(35)
                cliOneCsvData.OPE_DOCTOR_DIV5 = oneCsv(36)
                cliOneCsvData.DOCTOR_CD5 = oneCsv(37)
                '--- ver1.2.0 ---
                cliOneCsvData.OPE_DOCTOR_DIV6 = oneCsv(38)
                cliOneCsvData.DOCTOR_CD6 = oneCsv(39)
                cliOneCsvData.OPE_DOCTOR_DIV7 = oneCsv(40)
                cliOneCsvData.DOCTOR_CD7 = oneCsv(41)
                cliOneCsvData.OPE_DOCTOR_DIV8 = oneCsv(42)
                cliOneCsvData.DOCTOR_CD8 = oneCsv(43)
                cliOneCsvData.OPE_DOCTOR_DIV9 = oneCsv(44)
                cliOneCsvData.DOCTOR_CD9 = oneCsv(45)
                cliOneCsvData.OPE_DOCTOR_DIV10 = oneCsv(46)
                cliOneCsvData.DOCTOR_CD10 = oneCsv(47)
                '----------------
            End If
            '--- ver1.2.0 ---
            cliOneCsvData.REMARKS1 = oneCsv(48)
            ' Positions 48 to 51 are read for every category. Because the column order matches
            ' chkCSV's list, the MNG_NO read at 51 is the value checked at chkCSV position 51.
            cliOneCsvData.REMARKS2 = oneCsv(49)
            '----------------
            cliOneCsvData.HSP_OPE_CD = oneCsv(50)
            cliOneCsvData.MNG_NO = oneCsv(51)

        Catch ex As Exception
            Throw
        End Try

    End Sub

End Class
