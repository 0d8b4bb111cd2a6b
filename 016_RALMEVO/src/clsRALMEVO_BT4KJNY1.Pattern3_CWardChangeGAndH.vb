' Applies three kinds of admission-linkage CSV rows to the ward, department-stay and
' hospitalization tables: a ward change, a type G row that deletes the current hospitalization,
' and a type H row that reopens a stay whose end had been recorded. The G and H handlers first
' load the patient's basic, hospitalization and department-stay records with getBasicHspCh_NEW.
' They then run their matching chkDataPattern3_ check, and only after it passes do they write
' inside a transaction that they begin and commit on pDb. A failing check or an SqlException marks
' the CSV row as an error and the method returns normally, while any other exception is rolled
' back and rethrown. The ward-change handler opens no transaction of its own, writes straight
' through pDb and takes the department-stay record from its caller.
Imports BRIVIVEL

Partial Public Class clsRALMEVO_BT4KJNY1
    Inherits clsRALMEVO_BT4

#Region "データ種別 C_転棟 ＋ 更新"

    ''' <summary>
    ''' データ種別ごとの作成処理(入院・退院・転科・転棟データ種別C_転棟)
    ''' </summary>
    ''' <param name="pDb">DB制御クラス</param>
    ''' <param name="cliOneCsvData">CSV一行データ</param>
    ''' <param name="cliLOG_PATIENT_NM">患者氏名変更DB</param>
    ''' <remarks>データ種別ごとの作成処理(入院・退院・転科・転棟データ種別C_転棟)</remarks>
    Private Sub setDataPattern3_C_ChangeWard( _
               ByVal pDb As TELREMEX.clsDB _
             , ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP _
             , ByVal cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM _
             , ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH _
                      )

        ' Writes a normal-level start entry tagged with the class name and, through reflection,
        ' the running method's name.
        TELREMEX.clsSysMst.logEx( _
            TELREMEX.clsSysMst.logLevel.NRM _
          , "RALMEVO" _
          , Me.GetType.Name _
          , System.Reflection.MethodBase.GetCurrentMethod.Name _
          , "システム連携" _
          , "入退院連携" _
          , "更新(入院・退院・移動)データ種別C_転棟 Start" _
                    )

        ' Declared outside the Try so that the Finally block can still reach the list on every
        ' path out of the method.
        Dim aryDb As ArrayList = Nothing ''#リソース開放

        Try
            ''前転棟データ病棟歴を取得
            aryDb = getWardData(cliCh_DB.PATIENT_NO, cliCh_DB.HSP_HISTORY_NO, cliCh_DB.CH_NO, pDb) '引数:患者番号

            ' getWardData is keyed on the patient, hospitalization history and department-stay
            ' numbers. An empty result means this stay has no ward history yet, so the Else branch
            ' starts it at serial 1 instead of closing an earlier row.
            If aryDb.Count > 0 Then
                ' Only the first returned row is used. It is the row that gets closed, and its
                ' serial is the one the new row continues from.
                Dim cliDb As datWard = DirectCast(aryDb.Item(0), datWard)

                ''病棟歴２end
                Using cliLorriria_Ward_Upd As New clsRALMEVO_LORRIRIA_WARD
                    ' The closing update copies its key columns from the fetched row rather than
                    ' from cliCh_DB, so it targets exactly that ward row.
                    cliLorriria_Ward_Upd.PATIENT_NO = cliDb.PATIENT_NO   '#①患者番号
                    cliLorriria_Ward_Upd.HSP_HISTORY_NO = cliDb.HSP_HISTORY_NO.ToString   '#②入院歴番号
                    cliLorriria_Ward_Upd.CH_NO = cliDb.CH_NO.ToString  '#③転科番号
                    cliLorriria_Ward_Upd.WARD_SERIAL_NO = cliDb.WARD_SERIAL_NO.ToString    '病棟連番
                    ' The closed row stops being the main ward. The row inserted below takes -1
                    ' instead.
                    cliLorriria_Ward_Upd.MAIN_WARD_FLG = 0  '主要病棟フラグ
                    ' The end date of the closed row depends on environment setting ENV_00029.
                    ' With value a it ends on the CSV date itself, and with b it ends on the day
                    ' before, so the old and new ward do not share a day. For any other value
                    ' WARD_END_DT is not assigned here.
                    Select Case TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00029)
                        Case ENV00027.a
                            cliLorriria_Ward_Upd.WARD_END_DT = cliOneCsvData.HSP_DT
                        Case ENV00027.b
                            cliLorriria_Ward_Upd.WARD_END_DT = (Date.Parse(cliOneCsvData.HSP_DT).AddDays(-1)).ToString
                    End Select
                    ' When dateCompare reports the start after the end, the end is pulled up to
                    ' the start. For example, a ward entered on day 10 and left on day 10 under
                    ' setting b gets end day 9, which this step turns back into day 10.
                    If dateCompare(cliDb.WARD_START_DT.ToString, cliLorriria_Ward_Upd.WARD_END_DT) > 0 Then
                        cliLorriria_Ward_Upd.WARD_END_DT = cliDb.WARD_START_DT.ToString
                    End If

                    ' A row with no start date passes an empty start string to getDiffHspDays,
                    ' rather than the text of an unset date.
                    If (cliDb.WARD_START_DT = Nothing) Then
                        cliLorriria_Ward_Upd.WARD_DAYS = getDiffHspDays(String.Empty, cliLorriria_Ward_Upd.WARD_END_DT, False).ToString    '在棟日数
                    Else
                        cliLorriria_Ward_Upd.WARD_DAYS = getDiffHspDays(cliDb.WARD_START_DT.ToString, cliLorriria_Ward_Upd.WARD_END_DT, False).ToString    '在棟日数
                    End If
                    ' Sends the closing row through the shared ward writer in update mode, before
                    ' any new row exists for this stay.
                    setSqlParam_LORRIRIA_WARD(pDb, _
                                            False, _
                                            Enum_SqlIdx.eUpd, _
                                            cliLorriria_Ward_Upd)
                End Using
                ' When the closed row was not the main ward, another row of the stay may still
                ' hold -1. This statement resets every row of the stay still flagged -1 to 0, so
                ' that the row inserted next is the one carrying -1.
                If cliDb.MAIN_WARD_FLG = 0 Then
                    pDb.setSQL( _
                        " UPDATE LORRIRIA_WARD SET" _
                      & "  MAIN_WARD_FLG       = @MAIN_WARD_FLG" _
                      & ",LASTUPDUSER_CD      = @LASTUPDUSER_CD" _
                      & ",LASTUPD_DT          = @LASTUPD_DT" _
                      & " WHERE     PATIENT_NO      = @PATIENT_NO" _
                      & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                      & " AND CH_NO           = @CH_NO" _
                      & " AND MAIN_WARD_FLG   = @MAIN_WARD_FLG_Where" _
                      , False)
                    pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@MAIN_WARD_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@MAIN_WARD_FLG_Where", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setVal("@PATIENT_NO", cliCh_DB.PATIENT_NO)
                    pDb.setVal("@HSP_HISTORY_NO", cliCh_DB.HSP_HISTORY_NO)
                    pDb.setVal("@CH_NO", cliCh_DB.CH_NO)
                    ' The SET value 0 and the WHERE value -1 need separate parameters because the
                    ' same column is both changed and filtered.
                    pDb.setVal("@MAIN_WARD_FLG", 0, False)
                    pDb.setVal("@MAIN_WARD_FLG_Where", -1, False)
                    ' The audit columns take the current user from the form class and the time
                    ' from the local clock.
                    pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                    pDb.setVal("@LASTUPD_DT", Date.Now)
                    pDb.execNonQuery(False)
                End If

                ''病棟歴3start
                Using cliLorriria_Ward_Ups As New clsRALMEVO_LORRIRIA_WARD
                    ' The new row takes its keys from cliCh_DB, the department stay passed in by
                    ' the caller.
                    cliLorriria_Ward_Ups.PATIENT_NO = cliCh_DB.PATIENT_NO  '#①患者番号
                    cliLorriria_Ward_Ups.HSP_HISTORY_NO = cliCh_DB.HSP_HISTORY_NO  '#②入院歴番号
                    cliLorriria_Ward_Ups.CH_NO = cliCh_DB.CH_NO  '#③転科番号
                    '病棟連番　前回の＋１
                    cliLorriria_Ward_Ups.WARD_SERIAL_NO = (cliDb.WARD_SERIAL_NO + 1).ToString
                    ' The serial is one past the fetched row's serial, for example 3 becomes 4.
                    ' The new row becomes the main ward and starts on the CSV date, the same date
                    ' the old row's end was derived from.
                    cliLorriria_Ward_Ups.MAIN_WARD_FLG = -1  '主要病棟フラグ
                    cliLorriria_Ward_Ups.WARD_CD = cliOneCsvData.WARD_CD
                    cliLorriria_Ward_Ups.WARD_START_DT = cliOneCsvData.HSP_DT
                    ' Inserted only after the old row has been closed and the main flags cleared.
                    Call setSqlParam_LORRIRIA_WARD(pDb, False, Enum_SqlIdx.eIns, cliLorriria_Ward_Ups)
                End Using


            Else

                ' First ward of this stay: it gets serial 1, main flag -1 and a start on the CSV
                ' date, and nothing is closed.
                Using cliLorriria_Ward_Ups As New clsRALMEVO_LORRIRIA_WARD
                    cliLorriria_Ward_Ups.PATIENT_NO = cliCh_DB.PATIENT_NO '#①患者番号
                    cliLorriria_Ward_Ups.HSP_HISTORY_NO = cliCh_DB.HSP_HISTORY_NO '#②入院歴番号
                    cliLorriria_Ward_Ups.CH_NO = cliCh_DB.CH_NO  '#③転科番号
                    cliLorriria_Ward_Ups.WARD_SERIAL_NO = "1"
                    cliLorriria_Ward_Ups.MAIN_WARD_FLG = -1  '主要病棟フラグ
                    cliLorriria_Ward_Ups.WARD_CD = cliOneCsvData.WARD_CD
                    cliLorriria_Ward_Ups.WARD_START_DT = cliOneCsvData.HSP_DT
                    Call setSqlParam_LORRIRIA_WARD(pDb, False, Enum_SqlIdx.eIns, cliLorriria_Ward_Ups)
                End Using

            End If
            ''   ☆LORRIRIA_CH
            ''「転科中施設・転科中科・転科中病棟保持テーブル」データアップデート
            Using cliLorriria_Ch_Upd As New clsRALMEVO_LORRIRIA_CH
                ' The department-stay record holds the current ward code, so it is set to the CSV
                ' ward in change mode.
                cliLorriria_Ch_Upd.PATIENT_NO = cliCh_DB.PATIENT_NO  '#①患者番号
                cliLorriria_Ch_Upd.HSP_HISTORY_NO = cliCh_DB.HSP_HISTORY_NO '#②入院歴番号
                cliLorriria_Ch_Upd.CH_NO = cliCh_DB.CH_NO  '#③転科番号
                cliLorriria_Ch_Upd.WARD_CD = cliOneCsvData.WARD_CD '■CSV一行.病棟コード
                Call setUpdSql_LORRIRIA_CH(pDb, False, Enum_Upd.eChange, cliLorriria_Ch_Upd, True)
            End Using
            ''   ☆LORRIRIA_HSP
            ''入院歴テーブル更新作成
            Using cliLorriria_Hsp_Upd As New clsRALMEVO_LORRIRIA_HSP
                ' The hospitalization record is keyed by patient and history number only, and it
                ' receives the same new ward code.
                cliLorriria_Hsp_Upd.PATIENT_NO = cliCh_DB.PATIENT_NO     '■患者ID
                cliLorriria_Hsp_Upd.HSP_HISTORY_NO = cliCh_DB.HSP_HISTORY_NO '■入院歴ID
                cliLorriria_Hsp_Upd.WARD_CD = cliOneCsvData.WARD_CD  '■CSV一行.病棟コード
                Call setUpdSql_LORRIRIA_HSP(pDb, False, Enum_Upd.eChange, cliLorriria_Hsp_Upd, True)
            End Using

        Catch ex As Exception
            ' Rethrows unchanged, leaving recovery to the caller.
            Throw
        Finally
            ' Runs on success and on error, emptying the list that getWardData returned.
            If (Not aryDb Is Nothing) Then aryDb.Clear()
            aryDb = Nothing
        End Try
    End Sub

#End Region

#Region "データ種別 G"

    ''' <summary>
    ''' データ種別ごとの作成処理(入院・退院・転科・転棟データ種別G)
    ''' </summary>
    ''' <param name="pDb">DB制御クラス</param>
    ''' <param name="cliOneCsvData">CSV一行データ</param>
    ''' <param name="cliLOG_PATIENT_NM">患者氏名変更DB</param>
    ''' <remarks>データ種別ごとの作成処理(入院・退院・転科・転棟データ種別G)</remarks>
    Private Sub setDataPattern3_G( _
               ByVal pDb As TELREMEX.clsDB _
             , ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP _
             , ByVal cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM _
                      )

        TELREMEX.clsSysMst.logEx( _
            TELREMEX.clsSysMst.logLevel.NRM _
          , "RALMEVO" _
          , Me.GetType.Name _
          , System.Reflection.MethodBase.GetCurrentMethod.Name _
          , "システム連携" _
          , "入退院連携" _
          , "整合性チェック + 更新(入院・退院・移動)データ種別G Start" _
                    )

        Try
            '-----------------------------
            '整合性
            '-----------------------------
            Using cliBasicInfo_DB As New clsRALMEVO_QUAVOTEC_BASICINFO
                ' The three record objects are filled by getBasicHspCh_NEW below. The Using blocks
                ' dispose them when they end, including on the early Exit Sub.
                Using cliHsp_DB As New clsRALMEVO_LORRIRIA_HSP
                    Using cliCh_DB As New clsRALMEVO_LORRIRIA_CH

                        '入院・退院・転科・転棟テーブル取得
                        getBasicHspCh_NEW(pDb, cliOneCsvData.PATIENT_NO, cliBasicInfo_DB, cliHsp_DB, cliCh_DB)


                        '整合性チェック
                        If Not chkDataPattern3_G(pDb, cliOneCsvData, cliBasicInfo_DB, cliHsp_DB, cliCh_DB) Then
                            ' The check has already written the error flag, code and message onto
                            ' the CSV row, so nothing is written to the database.
                            Exit Sub
                        End If

                        ''-----------------------------
                        ''更新
                        ''-----------------------------
                        ''   ☆QUAVOTEC_BASICINFO
                        ''入退院転転料転棟連携分基本情報テーブル
                        ''★★基本情報削除するの時、同時に転科中保持テーブルも削除が必要
                        ''処理番号：09.記録更新
                        Try
                            ' The deletion runs in its own transaction on pDb, begun only after
                            ' every check has passed.
                            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

                            ' Deletes using the patient and history number taken from cliCh_DB,
                            ' the records just loaded for the patient named in the CSV row.
                            delHsp(pDb, False, cliCh_DB.PATIENT_NO, cliCh_DB.HSP_HISTORY_NO)

                            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                        Catch SqlEx As SqlClient.SqlException
                            ' A database error rolls back the open transaction, goes to the form's
                            ' error handler and marks this CSV row as failed. It is not rethrown,
                            ' so the method returns normally.
                            If pDb.statTran Then pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                            cliRALMEVO010F010.ErrorProc(SqlEx, True)
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        Catch ex As Exception
                            ' Any other failure is rolled back the same way but propagates to the
                            ' caller.
                            If pDb.statTran Then pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                            Throw
                        Finally
                        End Try

                        ''-------------------------------------------------

                    End Using
                End Using
            End Using

        Catch ex As Exception
            ' Rethrows unchanged.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 整合性チェック(入院・退院・転科・転棟データ種別G)
    ''' </summary>
    ''' <remarks>更新整合性チェック(入院・退院・転科・転棟データ種別G)</remarks>
    Private Function chkDataPattern3_G( _
                             ByVal pDb As TELREMEX.clsDB _
                           , ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP _
                           , ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO _
                           , ByVal cliHsp_DB As clsRALMEVO_LORRIRIA_HSP _
                           , ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH _
                             ) As Boolean

        TELREMEX.clsSysMst.logEx( _
          TELREMEX.clsSysMst.logLevel.NRM _
        , "RALMEVO" _
        , Me.GetType.Name _
        , System.Reflection.MethodBase.GetCurrentMethod.Name _
        , "システム連携" _
        , "入退院連携" _
        , "整合性チェック(入院・退院・移動)データ種別G Start" _
        )

        ' The checks run in a fixed order and stop at the first failure, so a row is reported with
        ' only one error code and message. Each failure fills ERR_FLG, ERR_CD and MESSAGE on the
        ' CSV row and returns False.
        Try

            '-----------
            '　異動状況チェック
            '-----------
            If (cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.regStatusImpNonUpd_ALL, cliCh_DB.REG_STATUS_CD)) Then
                ' A department stay whose registration status is in the regStatusImpNonUpd_ALL
                ' code set may not be changed by the import.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"登録状況が「完成」の", "更新", Nothing})
                Return False
            End If

            '-----------
            '入院中でない場合エラー
            '-----------
            If (String.IsNullOrEmpty(cliHsp_DB.HSP_DT)) Then
                ' With no admission date on the loaded hospitalization, there is nothing to
                ' delete.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"対象患者は入院していない", "取消", Nothing})
                Return False
            End If

            '-----------
            '終了済みの場合エラー
            '-----------
            If (Not String.IsNullOrEmpty(cliCh_DB.END_DT)) Then
                ' A stay that already has an end date is refused, so deletion applies only while
                ' the stay is still open.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"対象患者は終了済みの", "取消", Nothing})
                Return False
            End If

            ''-----------
            ''転科している場合エラー
            ''-----------

            If (cliCh_DB.CH_NO <> "1") Then
                ' CH_NO is compared as text with "1". Only a hospitalization whose loaded stay is
                ' the first department stay passes, and a stay numbered 2 or higher fails here.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"対象患者は転科している", "取消", Nothing})
                Return False
            End If


            ''-----------
            ''現在科と移動科が異なる場合
            ''-----------

            If cliCh_DB.DEPT_CD <> cliOneCsvData.DEPT_CD Then
                ' The department in the CSV row must match the loaded stay's department. This
                ' mismatch is reported as E0015 rather than E0003.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0015"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"対象の入退院歴", Nothing})
                Return False
            End If

            ' Reached only when all five checks have passed.
            Return True

        Catch ex As Exception
            Throw
        Finally
        End Try

    End Function

#End Region

#Region "データ種別 H"

    ''' <summary>
    ''' データ種別ごとの作成処理(入院・退院・転科・転棟データ種別H)
    ''' </summary>
    ''' <param name="pDb">DB制御クラス</param>
    ''' <param name="cliOneCsvData">CSV一行データ</param>
    ''' <param name="cliLOG_PATIENT_NM">患者氏名変更DB</param>
    ''' <remarks>データ種別ごとの作成処理(入院・退院・転科・転棟データ種別H)</remarks>
    Private Sub setDataPattern3_H( _
               ByVal pDb As TELREMEX.clsDB _
             , ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP _
             , ByVal cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM _
                      )

        TELREMEX.clsSysMst.logEx( _
            TELREMEX.clsSysMst.logLevel.NRM _
          , "RALMEVO" _
          , Me.GetType.Name _
          , System.Reflection.MethodBase.GetCurrentMethod.Name _
          , "システム連携" _
          , "入退院連携" _
          , "整合性チェック + 更新(入院・退院・移動)データ種別H Start" _
                    )

        Try
            '-----------------------------
            '整合性
            '-----------------------------
            Using cliBasicInfo_DB As New clsRALMEVO_QUAVOTEC_BASICINFO
                ' Same loading pattern as type G: the record objects are filled below and disposed
                ' on every exit, including the early one.
                Using cliHsp_DB As New clsRALMEVO_LORRIRIA_HSP
                    Using cliCh_DB As New clsRALMEVO_LORRIRIA_CH

                        '入院・退院・転科・転棟テーブル取得
                        getBasicHspCh_NEW(pDb, cliOneCsvData.PATIENT_NO, cliBasicInfo_DB, cliHsp_DB, cliCh_DB)

                        '整合性チェック
                        If Not chkDataPattern3_H(pDb, cliOneCsvData, cliBasicInfo_DB, cliHsp_DB, cliCh_DB) Then
                            ' The check has already flagged the CSV row, so no transaction is
                            ' opened and nothing is changed.
                            Exit Sub
                        End If

                        '-----------------------------
                        '更新
                        '-----------------------------

                        Try
                            ' One transaction covers the ward reopen, the department-stay and
                            ' hospitalization updates and the lending record, so a failure rolls
                            ' back all of them together.
                            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

                            Dim o As Object = Nothing

                            Dim ary As ArrayList = Nothing

                            ' This inner Try only makes sure the ward list is cleared before the
                            ' remaining updates run, even when the ward update throws.
                            Try

                                '転棟取得する
                                ary = getWardData(cliCh_DB.PATIENT_NO, cliCh_DB.HSP_HISTORY_NO, cliCh_DB.CH_NO, pDb) '引数:患者番号

                                ' With no ward history there is nothing to reopen, and the
                                ' department-stay, hospitalization and lending updates still run.
                                If ary.Count > 0 Then
                                    ' Only the first returned row is reopened. Its end date
                                    ' becomes NULL and its day count 0, so that ward reads as
                                    ' current again.
                                    Dim cliDb As datWard = DirectCast(ary.Item(0), datWard)

                                    ''  病棟終了日、在棟日数をクリア
                                    pDb.setSQL( _
                                                  " UPDATE LORRIRIA_WARD SET" _
                                                & "  WARD_END_DT         = NULL" _
                                                & ",WARD_DAYS           = 0" _
                                                & ",LASTUPDUSER_CD      = @LASTUPDUSER_CD" _
                                                & ",LASTUPD_DT          = @LASTUPD_DT" _
                                                & " WHERE     PATIENT_NO      = @PATIENT_NO" _
                                                & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                                                & " AND CH_NO           = @CH_NO" _
                                                & " AND WARD_SERIAL_NO  = @WARD_SERIAL_NO" _
                                                , False _
                                                )
                                    pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                    pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    pDb.setParam("@WARD_SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                    pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                                    ' The keys come from the fetched row, and together with
                                    ' WARD_SERIAL_NO the WHERE clause matches that single row.
                                    pDb.setVal("@PATIENT_NO", cliDb.PATIENT_NO)
                                    pDb.setVal("@HSP_HISTORY_NO", cliDb.HSP_HISTORY_NO)
                                    pDb.setVal("@CH_NO", cliDb.CH_NO)
                                    pDb.setVal("@WARD_SERIAL_NO", cliDb.WARD_SERIAL_NO)
                                    pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                                    pDb.setVal("@LASTUPD_DT", Date.Now)
                                    ' Runs inside the transaction begun above, so a later failure
                                    ' also undoes this reopen.
                                    pDb.execNonQuery(False)

                                End If

                            Finally
                                If Not ary Is Nothing Then ary.Clear()
                                ary = Nothing
                            End Try
                            o = Nothing

                            '   ☆LORRIRIA_CH転科中施設・転科中科・転科中病棟保持テーブル
                            ''「転科中施設・転科中科・転科中病棟保持テーブル」データアップデート
                            ''★更新内容
                            '削除後 入院ー終了
                            Using cliLorriria_Ch_Upd As clsRALMEVO_LORRIRIA_CH = cliCh_DB.Clone()
                                ' Starting from a clone of the loaded stay keeps every column not
                                ' set here as it was. The end-of-stay fields are emptied, and ages
                                ' and day counts are written as the text "0".
                                cliLorriria_Ch_Upd.MAIN_DPM_FLG = 0
                                cliLorriria_Ch_Upd.OUT_HSP_FLG = 0
                                cliLorriria_Ch_Upd.END_DT = String.Empty
                                cliLorriria_Ch_Upd.END_TIME = String.Empty
                                cliLorriria_Ch_Upd.END_AGE = "0"           '終了時年齢
                                cliLorriria_Ch_Upd.END_MONTH_AGE = "0"           '終了時月齢
                                cliLorriria_Ch_Upd.END_DAY_AGE = "0"           '終了時日齢
                                cliLorriria_Ch_Upd.HSP_DAYS = "0"           '在科日数
                                cliLorriria_Ch_Upd.END_CNL_CD = String.Empty         '終了ケア分類コード
                                cliLorriria_Ch_Upd.END_OUTCOME_CD = String.Empty      '終了分類コード

                                ' The registration status is set back to the hospitalization code
                                ' taken from the form's fixed codes.
                                cliLorriria_Ch_Upd.REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusHsp)    '登録状況コード
                                ' Written in eNomal mode with a last argument of False, unlike the
                                ' ward-change path, which uses eChange and True.
                                Call setUpdSql_LORRIRIA_CH(pDb, False, Enum_Upd.eNomal, cliLorriria_Ch_Upd, False)
                            End Using

                            '   ☆LORRIRIA_HSP入院歴テーブル
                            Using cliLorriria_Hsp_Upd As clsRALMEVO_LORRIRIA_HSP = cliHsp_DB.Clone()
                                ' Works on a clone of the loaded hospitalization, with the key
                                ' columns copied back explicitly before the update.
                                cliLorriria_Hsp_Upd.PATIENT_NO = cliHsp_DB.PATIENT_NO     '■患者ID
                                cliLorriria_Hsp_Upd.HSP_HISTORY_NO = cliHsp_DB.HSP_HISTORY_NO '■入院歴ID
                                ' setHspMainHspOutHsp runs before the discharge fields are
                                ' cleared, so anything it writes into those fields is overwritten
                                ' by the lines below.
                                setHspMainHspOutHsp(pDb, cliLorriria_Hsp_Upd)
                                cliLorriria_Hsp_Upd.OUT_HSP_DT = String.Empty     '退院日時
                                cliLorriria_Hsp_Upd.OUT_HSP_TIME = String.Empty    '退院時間
                                cliLorriria_Hsp_Upd.OUT_HSP_AGE = "0"    '退院時年齢
                                cliLorriria_Hsp_Upd.OUT_HSP_MONTH_AGE = "0"    '退院時月齢
                                cliLorriria_Hsp_Upd.OUT_HSP_DAY_AGE = "0"    '退院時日齢
                                cliLorriria_Hsp_Upd.HSP_DAYS = "0"    '在院日数
                                cliLorriria_Hsp_Upd.OUT_HSP_CNL_CD = String.Empty   '退院時ケア分類コード
                                cliLorriria_Hsp_Upd.OUT_HSP_OUTCOME_CD = String.Empty '退院時転帰コード

                                ' Updated in the same normal mode as the department stay.
                                Call setUpdSql_LORRIRIA_HSP(pDb, False, Enum_Upd.eNomal, cliLorriria_Hsp_Upd, False)

                            End Using

                            ''   ☆LORRIRIA_HSP_LINK_MNG
                            ''★★貸出管理テーブル(貸出データが存在する場合のみ)
                            Call setLendMngPattern1( _
                                                     pDb _
                                                   , clsRALMEVO_BT4KJNY1.enum_HspIndex.hsp _
                                                   , cliCh_DB.PATIENT_NO _
                                                   , cliCh_DB.HSP_HISTORY_NO _
                                                   , cliCh_DB.CH_NO _
                                                   , cliHsp_DB.HSP_DT _
                                                   , "" _
                                                   , "" _
                                                   , "" _
                                                      )

                            ' The commit comes after the lending-record call, so if any step
                            ' fails, the lending change is undone together with the table updates.
                            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                        Catch SqlEx As SqlClient.SqlException
                            ' A database error rolls back, is reported through the form's error
                            ' handler and flags only this CSV row, without being rethrown.
                            If pDb.statTran Then pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                            cliRALMEVO010F010.ErrorProc(SqlEx, True)
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        Catch ex As Exception
                            ' Any other failure is rolled back and then propagates.
                            If pDb.statTran Then pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                            Throw
                        Finally
                        End Try

                        '-------------------------------------------------

                    End Using
                End Using
            End Using

        Catch ex As Exception
            ' Rethrows unchanged.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 整合性チェック(入院・退院・転科・転棟データ種別H)
    ''' </summary>
    ''' <remarks>更新整合性チェック(入院・退院・転科・転棟データ種別H)</remarks>
    Private Function chkDataPattern3_H( _
                             ByVal pDb As TELREMEX.clsDB _
                           , ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP _
                           , ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO _
                           , ByVal cliHsp_DB As clsRALMEVO_LORRIRIA_HSP _
                           , ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH _
                             ) As Boolean

        TELREMEX.clsSysMst.logEx( _
          TELREMEX.clsSysMst.logLevel.NRM _
        , "RALMEVO" _
        , Me.GetType.Name _
        , System.Reflection.MethodBase.GetCurrentMethod.Name _
        , "システム連携" _
        , "入退院連携" _
        , "整合性チェック(入院・退院・移動)データ種別H Start" _
        )

        ' Same order and error reporting as chkDataPattern3_G, but it requires the opposite end
        ' state. There is also no CH_NO check, so any department-stay number passes.
        Try

            '　異動状況チェック
            If (cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.regStatusImpNonUpd_ALL, cliCh_DB.REG_STATUS_CD)) Then
                ' A stay whose registration status is in the regStatusImpNonUpd_ALL set is
                ' refused, with E0003.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"登録状況が「完成」の", "更新", Nothing})
                Return False
            End If

            '★入院歴情報取得スプレッドHSP_DT無かったらエラー
            If (String.IsNullOrEmpty(cliHsp_DB.HSP_DT)) Then
                ' Without an admission date, there is no hospitalization whose end could be
                ' cancelled.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"対象患者は入院していない", "取消", Nothing})
                Return False
            End If

            ''　入院中の患者 ★入院歴情報取得スプレッドEND_DT無かったらエラー
            If (String.IsNullOrEmpty(cliCh_DB.END_DT)) Then
                ' Here an empty END_DT is the failure: the stay must already have ended for that
                ' end to be cancelled.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"対象の患者が入院中の", "取消", Nothing})
                Return False
            End If

            ''-----------
            ''現在科と移動科が異なる場合
            ''-----------

            If cliCh_DB.DEPT_CD <> cliOneCsvData.DEPT_CD Then
                ' A CSV department that differs from the loaded stay's department is refused with
                ' E0015.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0015"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"対象の入退院歴", Nothing})
                Return False
            End If

            ' Reached only when all four checks have passed.
            Return True

        Catch ex As Exception
            Throw
        Finally
        End Try

    End Function

#End Region

End Class
