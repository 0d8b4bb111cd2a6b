' Checks one imported supplementary-item row against the stored record and, when the row passes,
' copies its values into the two update containers the caller passed in. setData first looks up
' the record with getSqlParam_LORRIRIA_CH, using patient number, department code and date. It
' rejects the row when no record comes back, or when the record's registration status is in the
' RALMEVO010F010 code set regStatusImpNonUpd_ALL. It then fills cliLORRIRIA_ASST1 and
' cliLORRIRIA_ASST2 according to the asst1Upd and asst2Upd flags. A rejection is reported by
' writing ERR_FLG, ERR_CD and MESSAGE onto the row object and returning False, while unexpected
' exceptions go back up to the caller. HSP_HISTORY_NO and CH_NO from the lookup are shared by both
' containers, so the two sets of items point at the same stored record.
Imports TELREMEX
Imports System.Reflection

Partial Public Class clsRALMEVO_BT4HSK
    Inherits clsRALMEVO_BT4

#Region "科歴補足項目(t_LORRIRIA_ASST_hist)設定処理"

    ''' <summary>
    ''' チェック済の一行データを取り出してDBにセットする
    ''' </summary>
    ''' <param name="pDb">DB</param>
    ''' <param name="cliOneCsvData">補足項目コンテナ</param>
    ''' <param name="cliLORRIRIA_ASST1">科歴補足項目(t_LORRIRIA_ASST_hist)サフィクスなしコンテナ</param>
    ''' <param name="cliLORRIRIA_ASST2">科歴補足項目(t_LORRIRIA_ASST_hist)サフィクス付きコンテナ</param>
    ''' <param name="asst1Upd">サフィクスなし更新有無</param>
    ''' <param name="asst2Upd">サフィクス付き更新有無</param>
    ''' <returns>処理結果(True:正常、False:異常)</returns>
    Private Function setData(pDb As clsDB, cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_ASST _
                             , ByVal cliLORRIRIA_ASST1 As clsRALMEVO_LORRIRIA_ASST1 _
                             , ByVal cliLORRIRIA_ASST2 As clsRALMEVO_LORRIRIA_ASST2 _
                             , ByVal asst1Upd As Boolean _
                             , ByVal asst2Upd As Boolean) As Boolean

        ' The log entry takes the runtime class name from Me.GetType and the method name by
        ' reflection. It is written before the Try, so it appears even for rows that are later
        ' rejected or that throw.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, MethodBase.GetCurrentMethod.Name, "システム連携", "補足項目連携", "【補足項目】DB内データと整合性チェック + 更新用領域にセット Start")

        '科歴№
        Dim hspHistoryNo As String = String.Empty
        '診察依頼№
        Dim chNo As String = String.Empty
        ' Both keys start as empty strings and are filled only by the lookup below. Each copy
        ' block runs only when its flag is set, and any set flag forces the lookup to succeed
        ' first, so the containers always receive keys read from a database row rather than the
        ' empty defaults. When both flags are False, nothing is looked up or copied.
        Try

            '********************
            'サフィクスなし
            '********************
            If asst1Upd Or asst2Upd Then
                'サフィクスなしかサフィクス付きのいずれか１つでも更新ONなら、科歴キーをサーチ
                Using dt As DataTable = getSqlParam_LORRIRIA_CH(pDb, cliOneCsvData.PATIENT_NO, cliOneCsvData.DEPT_CD, cliOneCsvData.HSP_DT, Nothing)

                    ' Only the first returned row is read further down; if the query yields
                    ' several rows for the same patient, department and date, the others are
                    ' ignored. The empty result is checked before the status, so a record that is
                    ' not found always reports E0015 rather than E0003.
                    If dt.Rows.Count = 0 Then
                        'エラー
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        ' ERR_CD must be assigned before the next line, because getMessage is
                        ' called with the code read back from the row to pick the message, and the
                        ' array passed with it fills the message's placeholders.
                        cliOneCsvData.ERR_CD = "E0015"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"対象の科歴情報", Nothing})
                        ' Returning here happens before either container is assigned. A rejected
                        ' row therefore leaves cliLORRIRIA_ASST1 and cliLORRIRIA_ASST2 exactly as the caller
                        ' passed them.
                        Return False
                    Else
                        '更新可能かどうか確認
                        If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.regStatusImpNonUpd_ALL, dt.Rows(0).Item("REG_STATUS_CD").ToString) Then
                            'エラー
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                            ' Second rejection case: the record exists, but fixCodeContainsCode
                            ' finds its REG_STATUS_CD in the regStatusImpNonUpd_ALL code set, so
                            ' the import may not change it. The status is read from the first row
                            ' with ToString, so a database null is compared as an empty string.
                            cliOneCsvData.ERR_CD = "E0003"
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"登録状況が「完成」の", "更新", Nothing})
                            ' As with E0015, returning False leaves the row object as the only
                            ' thing this method has changed. The caller must read ERR_CD and
                            ' MESSAGE from it to learn which of the two checks failed.
                            Return False
                        Else
                            '科歴KEYを退避
                            hspHistoryNo = dt.Rows(0).Item("HSP_HISTORY_NO").ToString
                            ' Both keys come from the same first row and are reused by both
                            ' containers below, binding them to one stored record. A null column
                            ' becomes an empty string through ToString.
                            chNo = dt.Rows(0).Item("CH_NO").ToString
                        End If
                    End If
                End Using
            End If

            '「サフィクスなし」のDBUPD用領域にセット
            If asst1Upd Then

                ' The patient number comes from the imported row, while the two record keys come
                ' from the database lookup. Together they identify which stored record the
                ' numbered items below belong to.
                cliLORRIRIA_ASST1.PATIENT_NO = cliOneCsvData.PATIENT_NO
                cliLORRIRIA_ASST1.HSP_HISTORY_NO = hspHistoryNo
                cliLORRIRIA_ASST1.CH_NO = chNo
                ' Items 001 to 064 come from ASST1_INFO, with index n going to item n+1. For
                ' example, index 0 fills ASST_ITM001 and index 63 fills ASST_ITM064, so ASST1_INFO
                ' must hold at least 64 entries, or the copy throws after the keys are already
                ' set.
                cliLORRIRIA_ASST1.ASST_ITM001 = cliOneCsvData.ASST1_INFO(0)
                cliLORRIRIA_ASST1.ASST_ITM002 = cliOneCsvData.ASST1_INFO(1)
                cliLORRIRIA_ASST1.ASST_ITM003 = cliOneCsvData.ASST1_INFO(2)
                cliLORRIRIA_ASST1.ASST_ITM004 = cliOneCsvData.ASST1_INFO(3)
                cliLORRIRIA_ASST1.ASST_ITM005 = cliOneCsvData.ASST1_INFO(4)
                cliLORRIRIA_ASST1.ASST_ITM006 = cliOneCsvData.ASST1_INFO(5)
                cliLORRIRIA_ASST1.ASST_ITM007 = cliOneCsvData.ASST1_INFO(6)
                cliLORRIRIA_ASST1.ASST_ITM008 = cliOneCsvData.ASST1_INFO(7)
                cliLORRIRIA_ASST1.ASST_ITM009 = cliOneCsvData.ASST1_INFO(8)
                cliLORRIRIA_ASST1.ASST_ITM010 = cliOneCsvData.ASST1_INFO(9)
                cliLORRIRIA_ASST1.ASST_ITM011 = cliOneCsvData.ASST1_INFO(10)
                cliLORRIRIA_ASST1.ASST_ITM012 = cliOneCsvData.ASST1_INFO(11)
                cliLORRIRIA_ASST1.ASST_ITM013 = cliOneCsvData.ASST1_INFO(12)
                cliLORRIRIA_ASST1.ASST_ITM014 = cliOneCsvData.ASST1_INFO(13)
                cliLORRIRIA_ASST1.ASST_ITM015 = cliOneCsvData.ASST1_INFO(14)
                cliLORRIRIA_ASST1.ASST_ITM016 = cliOneCsvData.ASST1_INFO(15)
                cliLORRIRIA_ASST1.ASST_ITM017 = cliOneCsvData.ASST1_INFO(16)
                cliLORRIRIA_ASST1.ASST_ITM018 = cliOneCsvData.ASST1_INFO(17)
                cliLORRIRIA_ASST1.ASST_ITM019 = cliOneCsvData.ASST1_INFO(18)
                cliLORRIRIA_ASST1.ASST_ITM020 = cliOneCsvData.ASST1_INFO(19)
                cliLORRIRIA_ASST1.ASST_ITM021 = cliOneCsvData.ASST1_INFO(20)
                cliLORRIRIA_ASST1.ASST_ITM022 = cliOneCsvData.ASST1_INFO(21)
                cliLORRIRIA_ASST1.ASST_ITM023 = cliOneCsvData.ASST1_INFO(22)
                cliLORRIRIA_ASST1.ASST_ITM024 = cliOneCsvData.ASST1_INFO(23)
                cliLORRIRIA_ASST1.ASST_ITM025 = cliOneCsvData.ASST1_INFO(24)
                cliLORRIRIA_ASST1.ASST_ITM026 = cliOneCsvData.ASST1_INFO(25)
                cliLORRIRIA_ASST1.ASST_ITM027 = cliOneCsvData.ASST1_INFO(26)
                cliLORRIRIA_ASST1.ASST_ITM028 = cliOneCsvData.ASST1_INFO(27)
                cliLORRIRIA_ASST1.ASST_ITM029 = cliOneCsvData.ASST1_INFO(28)
                cliLORRIRIA_ASST1.ASST_ITM030 = cliOneCsvData.ASST1_INFO(29)
                cliLORRIRIA_ASST1.ASST_ITM031 = cliOneCsvData.ASST1_INFO(30)
                cliLORRIRIA_ASST1.ASST_ITM032 = cliOneCsvData.ASST1_INFO(31)
                cliLORRIRIA_ASST1.ASST_ITM033 = cliOneCsvData.ASST1_INFO(32)
                cliLORRIRIA_ASST1.ASST_ITM034 = cliOneCsvData.ASST1_INFO(33)
                cliLORRIRIA_ASST1.ASST_ITM035 = cliOneCsvData.ASST1_INFO(34)
                cliLORRIRIA_ASST1.ASST_ITM036 = cliOneCsvData.ASST1_INFO(35)
                cliLORRIRIA_ASST1.ASST_ITM037 = cliOneCsvData.ASST1_INFO(36)
                cliLORRIRIA_ASST1.ASST_ITM038 = cliOneCsvData.ASST1_INFO(37)
                cliLORRIRIA_ASST1.ASST_ITM039 = cliOneCsvData.ASST1_INFO(38)
                cliLORRIRIA_ASST1.ASST_ITM040 = cliOneCsvData.ASST1_INFO(39)
                cliLORRIRIA_ASST1.ASST_ITM041 = cliOneCsvData.ASST1_INFO(40)
                cliLORRIRIA_ASST1.ASST_ITM042 = cliOneCsvData.ASST1_INFO(41)
                cliLORRIRIA_ASST1.ASST_ITM043 = cliOneCsvData.ASST1_INFO(42)
                cliLORRIRIA_ASST1.ASST_ITM044 = cliOneCsvData.ASST1_INFO(43)
                cliLORRIRIA_ASST1.ASST_ITM045 = cliOneCsvData.ASST1_INFO(44)
                cliLORRIRIA_ASST1.ASST_ITM046 = cliOneCsvData.ASST1_INFO(45)
                cliLORRIRIA_ASST1.ASST_ITM047 = cliOneCsvData.ASST1_INFO(46)
                cliLORRIRIA_ASST1.ASST_ITM048 = cliOneCsvData.ASST1_INFO(47)
                cliLORRIRIA_ASST1.ASST_ITM049 = cliOneCsvData.ASST1_INFO(48)
                cliLORRIRIA_ASST1.ASST_ITM050 = cliOneCsvData.ASST1_INFO(49)
                cliLORRIRIA_ASST1.ASST_ITM051 = cliOneCsvData.ASST1_INFO(50)
                cliLORRIRIA_ASST1.ASST_ITM052 = cliOneCsvData.ASST1_INFO(51)
                cliLORRIRIA_ASST1.ASST_ITM053 = cliOneCsvData.ASST1_INFO(52)
                cliLORRIRIA_ASST1.ASST_ITM054 = cliOneCsvData.ASST1_INFO(53)
                cliLORRIRIA_ASST1.ASST_ITM055 = cliOneCsvData.ASST1_INFO(54)
                cliLORRIRIA_ASST1.ASST_ITM056 = cliOneCsvData.ASST1_INFO(55)
                cliLORRIRIA_ASST1.ASST_ITM057 = cliOneCsvData.ASST1_INFO(56)
                cliLORRIRIA_ASST1.ASST_ITM058 = cliOneCsvData.ASST1_INFO(57)
                cliLORRIRIA_ASST1.ASST_ITM059 = cliOneCsvData.ASST1_INFO(58)
                cliLORRIRIA_ASST1.ASST_ITM060 = cliOneCsvData.ASST1_INFO(59)
                cliLORRIRIA_ASST1.ASST_ITM061 = cliOneCsvData.ASST1_INFO(60)
                cliLORRIRIA_ASST1.ASST_ITM062 = cliOneCsvData.ASST1_INFO(61)
                cliLORRIRIA_ASST1.ASST_ITM063 = cliOneCsvData.ASST1_INFO(62)
                ' Index 63 is the last entry read from ASST1_INFO; any further entries in that
                ' array are not copied anywhere.
                cliLORRIRIA_ASST1.ASST_ITM064 = cliOneCsvData.ASST1_INFO(63)
                ' Items 065 to 132 come from the second array, ASST1_INFO2, with index n going to
                ' item n+65; for example, index 0 goes to ASST_ITM065 and index 67 to ASST_ITM132.
                ' ASST1_INFO2 must hold at least 68 entries, or the copy throws partway through
                ' and leaves cliLORRIRIA_ASST1 partly filled.
                cliLORRIRIA_ASST1.ASST_ITM065 = cliOneCsvData.ASST1_INFO2(0)
                cliLORRIRIA_ASST1.ASST_ITM066 = cliOneCsvData.ASST1_INFO2(1)
                cliLORRIRIA_ASST1.ASST_ITM067 = cliOneCsvData.ASST1_INFO2(2)
                cliLORRIRIA_ASST1.ASST_ITM068 = cliOneCsvData.ASST1_INFO2(3)
                cliLORRIRIA_ASST1.ASST_ITM069 = cliOneCsvData.ASST1_INFO2(4)
                cliLORRIRIA_ASST1.ASST_ITM070 = cliOneCsvData.ASST1_INFO2(5)
                cliLORRIRIA_ASST1.ASST_ITM071 = cliOneCsvData.ASST1_INFO2(6)
                cliLORRIRIA_ASST1.ASST_ITM072 = cliOneCsvData.ASST1_INFO2(7)
                cliLORRIRIA_ASST1.ASST_ITM073 = cliOneCsvData.ASST1_INFO2(8)
                cliLORRIRIA_ASST1.ASST_ITM074 = cliOneCsvData.ASST1_INFO2(9)
                cliLORRIRIA_ASST1.ASST_ITM075 = cliOneCsvData.ASST1_INFO2(10)
                cliLORRIRIA_ASST1.ASST_ITM076 = cliOneCsvData.ASST1_INFO2(11)
                cliLORRIRIA_ASST1.ASST_ITM077 = cliOneCsvData.ASST1_INFO2(12)
                cliLORRIRIA_ASST1.ASST_ITM078 = cliOneCsvData.ASST1_INFO2(13)
                cliLORRIRIA_ASST1.ASST_ITM079 = cliOneCsvData.ASST1_INFO2(14)
                cliLORRIRIA_ASST1.ASST_ITM080 = cliOneCsvData.ASST1_INFO2(15)
                cliLORRIRIA_ASST1.ASST_ITM081 = cliOneCsvData.ASST1_INFO2(16)
                cliLORRIRIA_ASST1.ASST_ITM082 = cliOneCsvData.ASST1_INFO2(17)
                cliLORRIRIA_ASST1.ASST_ITM083 = cliOneCsvData.ASST1_INFO2(18)
                cliLORRIRIA_ASST1.ASST_ITM084 = cliOneCsvData.ASST1_INFO2(19)
                cliLORRIRIA_ASST1.ASST_ITM085 = cliOneCsvData.ASST1_INFO2(20)
                cliLORRIRIA_ASST1.ASST_ITM086 = cliOneCsvData.ASST1_INFO2(21)
                cliLORRIRIA_ASST1.ASST_ITM087 = cliOneCsvData.ASST1_INFO2(22)
                cliLORRIRIA_ASST1.ASST_ITM088 = cliOneCsvData.ASST1_INFO2(23)
                cliLORRIRIA_ASST1.ASST_ITM089 = cliOneCsvData.ASST1_INFO2(24)
                cliLORRIRIA_ASST1.ASST_ITM090 = cliOneCsvData.ASST1_INFO2(25)
                cliLORRIRIA_ASST1.ASST_ITM091 = cliOneCsvData.ASST1_INFO2(26)
                cliLORRIRIA_ASST1.ASST_ITM092 = cliOneCsvData.ASST1_INFO2(27)
                cliLORRIRIA_ASST1.ASST_ITM093 = cliOneCsvData.ASST1_INFO2(28)
                cliLORRIRIA_ASST1.ASST_ITM094 = cliOneCsvData.ASST1_INFO2(29)
                cliLORRIRIA_ASST1.ASST_ITM095 = cliOneCsvData.ASST1_INFO2(30)
                cliLORRIRIA_ASST1.ASST_ITM096 = cliOneCsvData.ASST1_INFO2(31)
                cliLORRIRIA_ASST1.ASST_ITM097 = cliOneCsvData.ASST1_INFO2(32)
                cliLORRIRIA_ASST1.ASST_ITM098 = cliOneCsvData.ASST1_INFO2(33)
                cliLORRIRIA_ASST1.ASST_ITM099 = cliOneCsvData.ASST1_INFO2(34)
                cliLORRIRIA_ASST1.ASST_ITM100 = cliOneCsvData.ASST1_INFO2(35)
                cliLORRIRIA_ASST1.ASST_ITM101 = cliOneCsvData.ASST1_INFO2(36)
                cliLORRIRIA_ASST1.ASST_ITM102 = cliOneCsvData.ASST1_INFO2(37)
                cliLORRIRIA_ASST1.ASST_ITM103 = cliOneCsvData.ASST1_INFO2(38)
                cliLORRIRIA_ASST1.ASST_ITM104 = cliOneCsvData.ASST1_INFO2(39)
                cliLORRIRIA_ASST1.ASST_ITM105 = cliOneCsvData.ASST1_INFO2(40)
                cliLORRIRIA_ASST1.ASST_ITM106 = cliOneCsvData.ASST1_INFO2(41)
                cliLORRIRIA_ASST1.ASST_ITM107 = cliOneCsvData.ASST1_INFO2(42)
                cliLORRIRIA_ASST1.ASST_ITM108 = cliOneCsvData.ASST1_INFO2(43)
                cliLORRIRIA_ASST1.ASST_ITM109 = cliOneCsvData.ASST1_INFO2(44)
                cliLORRIRIA_ASST1.ASST_ITM110 = cliOneCsvData.ASST1_INFO2(45)
                cliLORRIRIA_ASST1.ASST_ITM111 = cliOneCsvData.ASST1_INFO2(46)
                cliLORRIRIA_ASST1.ASST_ITM112 = cliOneCsvData.ASST1_INFO2(47)
                cliLORRIRIA_ASST1.ASST_ITM113 = cliOneCsvData.ASST1_INFO2(48)
                cliLORRIRIA_ASST1.ASST_ITM114 = cliOneCsvData.ASST1_INFO2(49)
                cliLORRIRIA_ASST1.ASST_ITM115 = cliOneCsvData.ASST1_INFO2(50)
                cliLORRIRIA_ASST1.ASST_ITM116 = cliOneCsvData.ASST1_INFO2(51)
                cliLORRIRIA_ASST1.ASST_ITM117 = cliOneCsvData.ASST1_INFO2(52)
                cliLORRIRIA_ASST1.ASST_ITM118 = cliOneCsvData.ASST1_INFO2(53)
                cliLORRIRIA_ASST1.ASST_ITM119 = cliOneCsvData.ASST1_INFO2(54)
                cliLORRIRIA_ASST1.ASST_ITM120 = cliOneCsvData.ASST1_INFO2(55)
                cliLORRIRIA_ASST1.ASST_ITM121 = cliOneCsvData.ASST1_INFO2(56)
                cliLORRIRIA_ASST1.ASST_ITM122 = cliOneCsvData.ASST1_INFO2(57)
                cliLORRIRIA_ASST1.ASST_ITM123 = cliOneCsvData.ASST1_INFO2(58)
                cliLORRIRIA_ASST1.ASST_ITM124 = cliOneCsvData.ASST1_INFO2(59)
                cliLORRIRIA_ASST1.ASST_ITM125 = cliOneCsvData.ASST1_INFO2(60)
                cliLORRIRIA_ASST1.ASST_ITM126 = cliOneCsvData.ASST1_INFO2(61)
                cliLORRIRIA_ASST1.ASST_ITM127 = cliOneCsvData.ASST1_INFO2(62)
                cliLORRIRIA_ASST1.ASST_ITM128 = cliOneCsvData.ASST1_INFO2(63)
                cliLORRIRIA_ASST1.ASST_ITM129 = cliOneCsvData.ASST1_INFO2(64)
                cliLORRIRIA_ASST1.ASST_ITM130 = cliOneCsvData.ASST1_INFO2(65)
                cliLORRIRIA_ASST1.ASST_ITM131 = cliOneCsvData.ASST1_INFO2(66)
                ' Index 67 is the last entry read from ASST1_INFO2, which completes items 001 to
                ' 132 as 64 entries from the first array plus 68 from the second.
                cliLORRIRIA_ASST1.ASST_ITM132 = cliOneCsvData.ASST1_INFO2(67)

            End If

            '********************
            'サフィクス付き
            '********************
            If asst2Upd Then

                ' The suffixed container receives the same patient number and record keys as the
                ' unsuffixed one, so when both flags are set the two containers refer to the same
                ' stored record.
                cliLORRIRIA_ASST2.PATIENT_NO = cliOneCsvData.PATIENT_NO
                cliLORRIRIA_ASST2.HSP_HISTORY_NO = hspHistoryNo
                cliLORRIRIA_ASST2.CH_NO = chNo

                ' The suffixed items are copied by name, each into the property of the same name,
                ' rather than from an array. They form a first block of TEXT, NUMBER, DATE and
                ' COMBO numbered 1 to 12 each, which is 48 fields. A second block follows with
                ' TEXT13 to TEXT30, NUMBER13 to NUMBER30 and COMBO13 to COMBO36, which is 18 plus
                ' 18 plus 24, or 60 fields. That makes 108 assignments in all.
                cliLORRIRIA_ASST2.TEXT1 = cliOneCsvData.TEXT1
                cliLORRIRIA_ASST2.TEXT2 = cliOneCsvData.TEXT2
                cliLORRIRIA_ASST2.TEXT3 = cliOneCsvData.TEXT3
                cliLORRIRIA_ASST2.TEXT4 = cliOneCsvData.TEXT4
                cliLORRIRIA_ASST2.TEXT5 = cliOneCsvData.TEXT5
                cliLORRIRIA_ASST2.TEXT6 = cliOneCsvData.TEXT6
                cliLORRIRIA_ASST2.TEXT7 = cliOneCsvData.TEXT7
                cliLORRIRIA_ASST2.TEXT8 = cliOneCsvData.TEXT8
                cliLORRIRIA_ASST2.TEXT9 = cliOneCsvData.TEXT9
                cliLORRIRIA_ASST2.TEXT10 = cliOneCsvData.TEXT10
                cliLORRIRIA_ASST2.TEXT11 = cliOneCsvData.TEXT11
                cliLORRIRIA_ASST2.TEXT12 = cliOneCsvData.TEXT12
                ' This method applies no checks, conversions of its own or defaults to these
                ' values. It relies on the row having been checked beforehand, as its summary
                ' states, so an empty value on the row stays empty in the container.
                cliLORRIRIA_ASST2.NUMBER1 = cliOneCsvData.NUMBER1
                cliLORRIRIA_ASST2.NUMBER2 = cliOneCsvData.NUMBER2
                cliLORRIRIA_ASST2.NUMBER3 = cliOneCsvData.NUMBER3
                cliLORRIRIA_ASST2.NUMBER4 = cliOneCsvData.NUMBER4
                cliLORRIRIA_ASST2.NUMBER5 = cliOneCsvData.NUMBER5
                cliLORRIRIA_ASST2.NUMBER6 = cliOneCsvData.NUMBER6
                cliLORRIRIA_ASST2.NUMBER7 = cliOneCsvData.NUMBER7
                cliLORRIRIA_ASST2.NUMBER8 = cliOneCsvData.NUMBER8
                cliLORRIRIA_ASST2.NUMBER9 = cliOneCsvData.NUMBER9
                cliLORRIRIA_ASST2.NUMBER10 = cliOneCsvData.NUMBER10
                cliLORRIRIA_ASST2.NUMBER11 = cliOneCsvData.NUMBER11
                cliLORRIRIA_ASST2.NUMBER12 = cliOneCsvData.NUMBER12
                ' DATE1 to DATE12 are the only date fields copied; the second block, starting at
                ' TEXT13, has no date fields.
                cliLORRIRIA_ASST2.DATE1 = cliOneCsvData.DATE1
                cliLORRIRIA_ASST2.DATE2 = cliOneCsvData.DATE2
                cliLORRIRIA_ASST2.DATE3 = cliOneCsvData.DATE3
                cliLORRIRIA_ASST2.DATE4 = cliOneCsvData.DATE4
                cliLORRIRIA_ASST2.DATE5 = cliOneCsvData.DATE5
                cliLORRIRIA_ASST2.DATE6 = cliOneCsvData.DATE6
                cliLORRIRIA_ASST2.DATE7 = cliOneCsvData.DATE7
                cliLORRIRIA_ASST2.DATE8 = cliOneCsvData.DATE8
                cliLORRIRIA_ASST2.DATE9 = cliOneCsvData.DATE9
                cliLORRIRIA_ASST2.DATE10 = cliOneCsvData.DATE10
                cliLORRIRIA_ASST2.DATE11 = cliOneCsvData.DATE11
                cliLORRIRIA_ASST2.DATE12 = cliOneCsvData.DATE12
                ' COMBO1 to COMBO12 close the first block of twelve fields per kind. The numbering
                ' then continues at TEXT13, so the next lines return to text fields.
                cliLORRIRIA_ASST2.COMBO1 = cliOneCsvData.COMBO1
                cliLORRIRIA_ASST2.COMBO2 = cliOneCsvData.COMBO2
                cliLORRIRIA_ASST2.COMBO3 = cliOneCsvData.COMBO3
                cliLORRIRIA_ASST2.COMBO4 = cliOneCsvData.COMBO4
                cliLORRIRIA_ASST2.COMBO5 = cliOneCsvData.COMBO5
                cliLORRIRIA_ASST2.COMBO6 = cliOneCsvData.COMBO6
                cliLORRIRIA_ASST2.COMBO7 = cliOneCsvData.COMBO7
                cliLORRIRIA_ASST2.COMBO8 = cliOneCsvData.COMBO8
                cliLORRIRIA_ASST2.COMBO9 = cliOneCsvData.COMBO9
                cliLORRIRIA_ASST2.COMBO10 = cliOneCsvData.COMBO10
                cliLORRIRIA_ASST2.COMBO11 = cliOneCsvData.COMBO11
                cliLORRIRIA_ASST2.COMBO12 = cliOneCsvData.COMBO12
                ' The second block begins here: TEXT13 to TEXT30 are 18 fields, matched below by
                ' the 18 number fields NUMBER13 to NUMBER30.
                cliLORRIRIA_ASST2.TEXT13 = cliOneCsvData.TEXT13
                cliLORRIRIA_ASST2.TEXT14 = cliOneCsvData.TEXT14
                cliLORRIRIA_ASST2.TEXT15 = cliOneCsvData.TEXT15
                cliLORRIRIA_ASST2.TEXT16 = cliOneCsvData.TEXT16
                cliLORRIRIA_ASST2.TEXT17 = cliOneCsvData.TEXT17
                cliLORRIRIA_ASST2.TEXT18 = cliOneCsvData.TEXT18
                cliLORRIRIA_ASST2.TEXT19 = cliOneCsvData.TEXT19
                cliLORRIRIA_ASST2.TEXT20 = cliOneCsvData.TEXT20
                cliLORRIRIA_ASST2.TEXT21 = cliOneCsvData.TEXT21
                cliLORRIRIA_ASST2.TEXT22 = cliOneCsvData.TEXT22
                cliLORRIRIA_ASST2.TEXT23 = cliOneCsvData.TEXT23
                cliLORRIRIA_ASST2.TEXT24 = cliOneCsvData.TEXT24
                cliLORRIRIA_ASST2.TEXT25 = cliOneCsvData.TEXT25
                cliLORRIRIA_ASST2.TEXT26 = cliOneCsvData.TEXT26
                cliLORRIRIA_ASST2.TEXT27 = cliOneCsvData.TEXT27
                cliLORRIRIA_ASST2.TEXT28 = cliOneCsvData.TEXT28
                cliLORRIRIA_ASST2.TEXT29 = cliOneCsvData.TEXT29
                cliLORRIRIA_ASST2.TEXT30 = cliOneCsvData.TEXT30
                cliLORRIRIA_ASST2.NUMBER13 = cliOneCsvData.NUMBER13
                cliLORRIRIA_ASST2.NUMBER14 = cliOneCsvData.NUMBER14
                cliLORRIRIA_ASST2.NUMBER15 = cliOneCsvData.NUMBER15
                cliLORRIRIA_ASST2.NUMBER16 = cliOneCsvData.NUMBER16
                cliLORRIRIA_ASST2.NUMBER17 = cliOneCsvData.NUMBER17
                cliLORRIRIA_ASST2.NUMBER18 = cliOneCsvData.NUMBER18
                cliLORRIRIA_ASST2.NUMBER19 = cliOneCsvData.NUMBER19
                cliLORRIRIA_ASST2.NUMBER20 = cliOneCsvData.NUMBER20
                cliLORRIRIA_ASST2.NUMBER21 = cliOneCsvData.NUMBER21
                cliLORRIRIA_ASST2.NUMBER22 = cliOneCsvData.NUMBER22
                cliLORRIRIA_ASST2.NUMBER23 = cliOneCsvData.NUMBER23
                cliLORRIRIA_ASST2.NUMBER24 = cliOneCsvData.NUMBER24
                cliLORRIRIA_ASST2.NUMBER25 = cliOneCsvData.NUMBER25
                cliLORRIRIA_ASST2.NUMBER26 = cliOneCsvData.NUMBER26
                cliLORRIRIA_ASST2.NUMBER27 = cliOneCsvData.NUMBER27
                cliLORRIRIA_ASST2.NUMBER28 = cliOneCsvData.NUMBER28
                cliLORRIRIA_ASST2.NUMBER29 = cliOneCsvData.NUMBER29
                cliLORRIRIA_ASST2.NUMBER30 = cliOneCsvData.NUMBER30
                ' COMBO13 to COMBO36 are 24 fields, six more than the text and number runs of this
                ' block, so from here the combo numbers no longer line up with the text numbers.
                cliLORRIRIA_ASST2.COMBO13 = cliOneCsvData.COMBO13
                cliLORRIRIA_ASST2.COMBO14 = cliOneCsvData.COMBO14
                cliLORRIRIA_ASST2.COMBO15 = cliOneCsvData.COMBO15
                cliLORRIRIA_ASST2.COMBO16 = cliOneCsvData.COMBO16
                cliLORRIRIA_ASST2.COMBO17 = cliOneCsvData.COMBO17
                cliLORRIRIA_ASST2.COMBO18 = cliOneCsvData.COMBO18
                cliLORRIRIA_ASST2.COMBO19 = cliOneCsvData.COMBO19
                cliLORRIRIA_ASST2.COMBO20 = cliOneCsvData.COMBO20
                cliLORRIRIA_ASST2.COMBO21 = cliOneCsvData.COMBO21
                cliLORRIRIA_ASST2.COMBO22 = cliOneCsvData.COMBO22
                cliLORRIRIA_ASST2.COMBO23 = cliOneCsvData.COMBO23
                cliLORRIRIA_ASST2.COMBO24 = cliOneCsvData.COMBO24
                cliLORRIRIA_ASST2.COMBO25 = cliOneCsvData.COMBO25
                cliLORRIRIA_ASST2.COMBO26 = cliOneCsvData.COMBO26
                cliLORRIRIA_ASST2.COMBO27 = cliOneCsvData.COMBO27
                cliLORRIRIA_ASST2.COMBO28 = cliOneCsvData.COMBO28
                cliLORRIRIA_ASST2.COMBO29 = cliOneCsvData.COMBO29
                cliLORRIRIA_ASST2.COMBO30 = cliOneCsvData.COMBO30
                cliLORRIRIA_ASST2.COMBO31 = cliOneCsvData.COMBO31
                cliLORRIRIA_ASST2.COMBO32 = cliOneCsvData.COMBO32
                cliLORRIRIA_ASST2.COMBO33 = cliOneCsvData.COMBO33
                cliLORRIRIA_ASST2.COMBO34 = cliOneCsvData.COMBO34
                cliLORRIRIA_ASST2.COMBO35 = cliOneCsvData.COMBO35
                cliLORRIRIA_ASST2.COMBO36 = cliOneCsvData.COMBO36

            End If

            ' True means only that neither rejection applied and every requested copy finished.
            ' With both flags False, True is returned without any database access and with the
            ' containers as passed.
            Return True

        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its original stack trace. An index or
            ' database error therefore reaches the caller instead of becoming a False result, and
            ' in that case this method does not set the row object's error fields.
            Throw               '呼び出し元にスロー
        Finally
            ' These clears run on every exit path, including the two early returns and a rethrow.
            ' They do not change key values already copied into the containers, because
            ' reassigning a local string variable leaves other references to the string untouched.
            hspHistoryNo = Nothing
            chNo = Nothing
        End Try
    End Function

#End Region

End Class
