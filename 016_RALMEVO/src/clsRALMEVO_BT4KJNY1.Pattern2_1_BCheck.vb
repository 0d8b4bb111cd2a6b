' Validates one imported discharge row against the patient's stored death, hospitalization and
' department-history records, and decides whether the row may be applied. Checks run in a fixed
' order, and the first failure writes ERR_FLG, ERR_CD and a message into the row object and
' returns False; True means every applicable check passed. The shared cliClsMsg builds messages
' from error codes, and cliRALMEVO010F010 tests codes against configured code sets. An environment
' setting chooses how a history end date maps to the expected date. For HSP_FLG "1" the method
' also queries LORRIRIA_HSP through the passed connection.
Option Strict Off
Option Explicit On

Imports BRIVIVEL

Partial Public Class clsRALMEVO_BT4KJNY1
    Inherits clsRALMEVO_BT4

    ''' <summary>
    ''' The row object is both input and output: on failure its error fields are overwritten, so
    ''' callers should read ERR_CD only after a False result. The DB-state parameters are read here
    ''' but never assigned.
    ''' </summary>
    Private Function chkDataPattern2_1_B( _
        pDb As TELREMEX.clsDB, _
        cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP, _
        cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO, _
        cliHsp_DB As clsRALMEVO_LORRIRIA_HSP, _
        cliCh_DB As clsRALMEVO_LORRIRIA_CH _
        ) As Boolean

        ' Debug log entry written before any check runs.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod().Name, "システム連携", "入退院連携", "整合性チェック(退院　重複なし)データ種別B Start")
        Try
            '---------------------------------------------------
            '退院したい患者の死亡チェック
            '---------------------------------------------------
            Using death As New BRIVIVEL.clsLORRIRIA_DEATH
                ' The Using block disposes the death lookup object even when the Return inside it
                ' exits early.
                Dim deathOneRec As BRIVIVEL.datLORRIRIA_DEATH_OneRec
                deathOneRec = death.getDeathOneRec(pDb, cliOneCsvData.PATIENT_NO)
                ' Any death record found for the patient number rejects the row with E0023 before
                ' every other check.
                If deathOneRec IsNot Nothing Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0023"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD)
                    Return False
                End If
            End Using
            '---------------------------
            'チェック2-1-2 B 退院経路
            '---------------------------
            If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliCh_DB.END_OUTCOME_CD) = True Then
                ' Reached when the department history's end outcome code belongs to the deceased
                ' outcome set; such a row is rejected with E0003.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"退院経路が「死亡」になっている", "入院", Nothing})
                Return False
            End If

            '------------------
            'チェック2-1-3 B
            '------------------
            If cliCh_DB.CH_NO <> "0" Then
                ' A CH_NO of "0" skips both history checks. Otherwise the history must be closed,
                ' and a positive dateCompare of END_DT against the row's HSP_DT rejects the row
                ' with E0031.
                If String.IsNullOrEmpty(cliCh_DB.END_DT) = True Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0003"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"終了していない科歴がある", "退院（終了）", Nothing})
                    Return False
                End If
                If dateCompare(cliCh_DB.END_DT, cliOneCsvData.HSP_DT) > 0 Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0031"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"開始日", "終了日より過去の日付", Nothing})
                    Return False
                End If
            End If

            '------------------
            'チェック2-2
            '------------------
            Select Case cliOneCsvData.HSP_FLG
                ' For HSP_FLG "0", a stay must be open, meaning HSP_DT is set and OUT_HSP_DT is
                ' empty. The latest history must also have ended through a department-change
                ' channel code. HSP_FLG values other than "0" and "1" skip all flag-specific
                ' checks.
                Case "0"
                    '------------------
                    'チェック2-2-1-a-B
                    '------------------
                    If String.IsNullOrEmpty(cliHsp_DB.HSP_DT) = True Then
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0003"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"入院中でない", "「転科」「兼科」を開始", Nothing})
                        Return False
                    End If
                    If String.IsNullOrEmpty(cliHsp_DB.OUT_HSP_DT) = False Then
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0003"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"入院中でない", "「転科」「兼科」を開始", Nothing})
                        Return False
                    End If

                    If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelChangeDept_ALL, cliCh_DB.END_CNL_CD) = False Then
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0003"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"最新の科歴が終了していない", "「転科」", Nothing})
                        Return False
                    End If
                    '---------------
                    ' 2-2-2-a on BT
                    '---------------
                    ' The RALMEVO_DATE_DEF setting decides the expected HSP_DT. With START2END_one, a
                    ' history ending on day D expects day D+1. If the setting matches neither
                    ' case, or END_DT does not parse, tmpdt_CHEND stays Date.MinValue.
                    Dim tmpidx As String = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00187)
                    Dim tmpdt_CHEND As Date
                    Select Case tmpidx
                        Case Enum_RALMEVO_DATE_DEF.START2END
                            Date.TryParse(cliCh_DB.END_DT, tmpdt_CHEND)
                        Case Enum_RALMEVO_DATE_DEF.START2END_one
                            Date.TryParse(cliCh_DB.END_DT, tmpdt_CHEND)
                            tmpdt_CHEND = tmpdt_CHEND.AddDays(1)
                    End Select

                    'RALMEVO_DATE_DEF が違ってれアラートじゃないっぽぃ
                    'UAT0195でスルーにするとの結果でエラー文言を変更
                    If dateCompare(cliOneCsvData.HSP_DT, tmpdt_CHEND.ToString()) <> 0 AndAlso _
                        dateCompare(cliOneCsvData.HSP_DT, cliCh_DB.END_DT) <> 0 Then
                        ' Passes when HSP_DT equals either the setting-adjusted date or END_DT
                        ' itself, so a row that follows the other convention is still accepted.
                        ' Example: with START2END_one and END_DT on day 10, an HSP_DT of day 11 or
                        ' day 10 passes, while day 12 fails with E0037.
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0037"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"転科入院期間", Nothing})
                        Return False
                    End If
                Case "1"
                    '------------------
                    'チェック2-2-1-a-A
                    '------------------
                    If cliCh_DB.CH_NO <> "0" Then
                        ' For HSP_FLG "1" with a department history, the current stay must already
                        ' have a discharge date before the same-day duplicate check runs.
                        If String.IsNullOrEmpty(cliHsp_DB.OUT_HSP_DT) = True Then
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                            cliOneCsvData.ERR_CD = "E0003"
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"まだ退院していない", "入院", Nothing})
                            Return False
                        End If
                        'チェック2-2-2
                        With pDb
                            ' Finds stored stays with the same patient, department and date. DESC
                            ' ordering puts the latest HSP_TIME in row 0, so only that row is
                            ' compared below.
                            .setSQLDa( _
                                " SELECT " & _
                                " HSP_TIME " & _
                                " FROM " & _
                                " LORRIRIA_HSP " & _
                                "WHERE " & _
                                "    PATIENT_NO  = @PATIENT_NO " & _
                                "AND DEPT_CD     = @DEPT_CD " & _
                                "AND HSP_DT      = @HSP_DT " & _
                                "ORDER BY " & _
                                " HSP_TIME DESC", False _
                                )
                            .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                            .setParamDa("@DEPT_CD", clsDB.Enum_dbType.dbNVarChar)
                            .setParamDa("@HSP_DT", clsDB.Enum_dbType.dbDateTime)
                            .setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
                            .setValDa("@DEPT_CD", cliOneCsvData.DEPT_CD)
                            .setValDa("@HSP_DT", cliOneCsvData.HSP_DT)

                            Dim dt As New DataTable()
                            Try
                                .execQueryDa(dt)
                                If dt.Rows.Count > 0 Then
                                    ' When both times are present, the row is rejected with E0037
                                    ' if the four-argument dateCompare of the stored latest time
                                    ' against the row's time on the same date gives zero or more.
                                    ' When either time is empty, any same-day stay counts as a
                                    ' duplicate and gives E0033. An empty result raises no error.
                                    If String.IsNullOrEmpty(dt.Rows(0).Item("HSP_TIME").ToString()) = False AndAlso String.IsNullOrEmpty(cliOneCsvData.HSP_TIME) = False Then
                                        'エラー文言に開始期間を追加してほしいとの要望により下記条件式に変更
                                        If dateCompare(cliOneCsvData.HSP_DT, dt.Rows(0).Item("HSP_TIME").ToString(), cliOneCsvData.HSP_DT, cliOneCsvData.HSP_TIME) >= 0 Then
                                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                                            cliOneCsvData.ERR_CD = "E0037"
                                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"入院期間", Nothing})
                                            Return False
                                        End If
                                    Else
                                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                                        cliOneCsvData.ERR_CD = "E0033"
                                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"同一入院日、同一診療科の入院歴", Nothing})
                                        Return False
                                    End If
                                End If
                            Finally
                                ' Runs on every exit from the query block, including the early
                                ' Returns above, so the DataTable is always disposed.
                                If dt Is Nothing = False Then
                                    dt.Dispose()
                                End If
                            End Try
                        End With
                    End If
            End Select
            ' Reached only when no check returned False.
            Return True
        Catch ex As Exception
            ' Rethrows the exception unchanged, so database or conversion exceptions reach the
            ' caller instead of being recorded as an error row.
            Throw
        End Try
    End Function
End Class
