Option Explicit On

Imports TELREMEX
Imports TELREMEX.clsDB
Imports TELREMEX.clsSysMst

Partial Public Class clsRALMEVO_BT4KJNY1
    Inherits clsRALMEVO_BT4

#Region "ＤＢア更新　データ種別I"

    ''' <summary>
    ''' Applies the cancel for one import row. getBasicHspCh_NEW fills the three DB objects in
    ''' place, and the check and both write branches read those same objects, so they all see the
    ''' same loaded values. A failed check leaves the database untouched and returns quietly. A
    ''' SqlException rolls back, goes to ErrorProc and marks the row as an error without rethrowing.
    ''' Any other exception rolls back and propagates.
    ''' </summary>
    Private Sub setDataPattern3_I(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP, ByVal cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM)

        TELREMEX.clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "入退院連携", "整合性チェック + 更新(入院・退院・移動)データ種別I Start")
        Try
            Using cliBasicInfo_DB As New clsRALMEVO_QUAVOTEC_BASICINFO
                Using cliHsp_DB As New clsRALMEVO_LORRIRIA_HSP
                    Using cliCh_DB As New clsRALMEVO_LORRIRIA_CH

                        ' Loads the records for the row's PATIENT_NO into the three objects; the
                        ' check below and both branches depend on them, so this call must come
                        ' first.
                        Call getBasicHspCh_NEW(pDb, cliOneCsvData.PATIENT_NO, cliBasicInfo_DB, cliHsp_DB, cliCh_DB)

                        'データチェック時のエラーならreturn
                        If chkDataPattern3_I(pDb, cliOneCsvData, cliBasicInfo_DB, cliHsp_DB, cliCh_DB) = False Then Exit Sub

                        Try
                            ' Every write from here to ctlTran(Commit) belongs to one transaction.
                            ' Either catch undoes it with ctlTran(RollBack), so a partial cancel is never
                            ' left behind.
                            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin)

                            ' Same department as the current CH: the CH itself is cancelled. For
                            ' example, CH_NO "3" is deleted, and CH "2" and its first ward row are
                            ' reopened.
                            If cliOneCsvData.DEPT_CD = cliCh_DB.DEPT_CD Then
                                'CHを削除する
                                delCh(pDb, False, cliCh_DB.PATIENT_NO, cliCh_DB.HSP_HISTORY_NO, cliCh_DB.CH_NO)

                                '病棟を見るためのHSPを作る
                                Using cliHspDel As clsRALMEVO_LORRIRIA_HSP = cliHsp_DB.Clone
                                    ' The keys are set on the clone from the loaded HSP, so the
                                    ' update on the following lines targets the same HSP row that
                                    ' was read.
                                    cliHspDel.PATIENT_NO = cliHsp_DB.PATIENT_NO
                                    cliHspDel.HSP_HISTORY_NO = cliHsp_DB.HSP_HISTORY_NO

                                    ' CHANGE_DEPT_CHK is reset to 0 only when the CH being removed
                                    ' is number "2"; for any other CH number the cloned value is
                                    ' written back unchanged.
                                    If cliCh_DB.CH_NO = "2" Then cliHspDel.CHANGE_DEPT_CHK = 0

                                    ' Must run before setUpdSql_LORRIRIA_HSP, which writes
                                    ' cliHspDel, so any changes made to cliHspDel here are
                                    ' included in that write.
                                    Call setHspMainHspOutHsp(pDb, cliHspDel)  '本 Hsp の帳端を更新　、すべての入退を更新　終了情報をクリア

                                    setUpdSql_LORRIRIA_HSP(pDb, False, Enum_Upd.eNomal, cliHspDel, False)
                                End Using

                                '転科でなければ（転棟）

                                'CHを削除して病棟を復元する
                                pDb.setSQL("" & _
                                           " UPDATE LORRIRIA_CH" & _
                                           " SET END_DT          = NULL," & _
                                                   "END_TIME        = NULL," & _
                                                   "END_AGE         = 0," & _
                                                   "END_MONTH_AGE   = 0," & _
                                                   "END_DAY_AGE     = 0," & _
                                                   "HSP_DAYS        = 0," & _
                                                   "END_CNL_CD      = NULL," & _
                                                   "END_OUTCOME_CD  = NULL," & _
                                                   "REG_STATUS_CD   = @REG_STATUS_CD," & _
                                                   "LASTUPDUSER_CD  = @LASTUPDUSER_CD," & _
                                                   "LASTUPD_DT      = @LASTUPD_DT" & _
                                           " WHERE      PATIENT_NO      = @PATIENT_NO" & _
                                           " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                                           " AND CH_NO           = @CH_NO")

                                ' Each parameter in the SQL is first declared with setParam and
                                ' then filled with setVal; every statement in this file follows
                                ' that pattern.
                                pDb.setParam("@PATIENT_NO", SqlDbType.VarChar)
                                pDb.setParam("@HSP_HISTORY_NO", SqlDbType.Int)
                                pDb.setParam("@CH_NO", SqlDbType.Int)

                                pDb.setParam("@REG_STATUS_CD", SqlDbType.VarChar)
                                pDb.setParam("@LASTUPDUSER_CD", SqlDbType.VarChar)
                                pDb.setParam("@LASTUPD_DT", SqlDbType.DateTime)

                                pDb.setVal("@PATIENT_NO", cliCh_DB.PATIENT_NO)
                                pDb.setVal("@HSP_HISTORY_NO", cliCh_DB.HSP_HISTORY_NO)
                                ' CH_NO is held as a string: it is parsed, reduced by one and
                                ' turned back into text, so CH "3" reopens CH "2". A non-numeric
                                ' CH_NO makes CInt throw, and that is rolled back through the
                                ' general Exception catch.
                                pDb.setVal("@CH_NO", (CInt(cliCh_DB.CH_NO) - 1).ToString())

                                ' The reopened CH gets the regStatusHsp status code, with the
                                ' current user and time as its last-update stamp.
                                pDb.setVal("@REG_STATUS_CD", cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusHsp))
                                pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                                pDb.setVal("@LASTUPD_DT", Date.Now)

                                pDb.execNonQuery()

                                '病棟の復元
                                Dim _tbl As ArrayList = Nothing
                                Try
                                    ' Wards are read for the previous CH number, the CH just
                                    ' reopened, through the same pDb used for the writes above.
                                    _tbl = Me.getWardData(cliCh_DB.PATIENT_NO, cliCh_DB.HSP_HISTORY_NO, (CInt(cliCh_DB.CH_NO) - 1).ToString(), pDb)

                                    ' Only the first returned ward row is reopened. If the
                                    ' previous CH has no ward rows, the CH is still reopened and
                                    ' nothing else changes.
                                    If _tbl.Count > 0 Then
                                        Dim cliWarDb As datWard = CType(_tbl.Item(0), datWard)

                                        pDb.setSQL(" UPDATE LORRIRIA_WARD" & _
                                                   " SET  WARD_END_DT         = NULL," & _
                                                           "WARD_DAYS           = 0," & _
                                                           "LASTUPDUSER_CD      = @LASTUPDUSER_CD," & _
                                                           "LASTUPD_DT          = @LASTUPD_DT" & _
                                               " WHERE     PATIENT_NO      = @PATIENT_NO" & _
                                               " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                                               " AND CH_NO           = @CH_NO" & _
                                               " AND WARD_SERIAL_NO  = @WARD_SERIAL_NO")

                                        pDb.setParam("@PATIENT_NO", SqlDbType.VarChar)
                                        pDb.setParam("@HSP_HISTORY_NO", SqlDbType.Int)
                                        pDb.setParam("@CH_NO", SqlDbType.Int)
                                        pDb.setParam("@WARD_SERIAL_NO", SqlDbType.Int)

                                        pDb.setParam("@LASTUPDUSER_CD", SqlDbType.VarChar)   'New
                                        pDb.setParam("@LASTUPD_DT", SqlDbType.DateTime)

                                        pDb.setVal("@PATIENT_NO", cliWarDb.PATIENT_NO)
                                        pDb.setVal("@HSP_HISTORY_NO", cliWarDb.HSP_HISTORY_NO)
                                        pDb.setVal("@CH_NO", cliWarDb.CH_NO)
                                        pDb.setVal("@WARD_SERIAL_NO", cliWarDb.WARD_SERIAL_NO)

                                        pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                                        pDb.setVal("@LASTUPD_DT", Date.Now)

                                        pDb.execNonQuery()
                                    End If
                                Finally
                                    ' Clearing in Finally releases the list even when the ward
                                    ' update throws.
                                    If Not _tbl Is Nothing Then _tbl.Clear()
                                    _tbl = Nothing
                                End Try
                            Else
                                '***********************************************************************
                                '転科だったらWarを見て一つだけ復元する

                                'WardをDeleteする処理は
                                '条件は同じのPATIENT_NO、HSP_HISTORY_NO、CH_NO、WARD_SERIAL_NO　
                                '***********************************************************************

                                Dim _tbl2 As ArrayList = Nothing
                                Try
                                    ' Different department: a ward move inside the current CH is
                                    ' cancelled, so wards are read for the current CH number, not
                                    ' the previous one.
                                    _tbl2 = getWardData(cliCh_DB.PATIENT_NO, cliCh_DB.HSP_HISTORY_NO, cliCh_DB.CH_NO, pDb)

                                    ' The check already rejects fewer than two rows, so this
                                    ' normally holds; with a single row nothing is deleted or
                                    ' reopened.
                                    If _tbl2.Count > 1 Then
                                        Dim cliWarDb0 As datWard = CType(_tbl2.Item(0), datWard)

                                        ' Removes the first returned ward row, the one the check
                                        ' matched against the import row's WARD_CD and found still
                                        ' open.
                                        pDb.setSQL("DELETE LORRIRIA_WARD " & _
                                                   " WHERE      PATIENT_NO      = @PATIENT_NO" & _
                                                   " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                                                   " AND CH_NO           = @CH_NO" & _
                                                   " AND WARD_SERIAL_NO  = @WARD_SERIAL_NO")

                                        pDb.setParam("@PATIENT_NO", SqlDbType.VarChar)
                                        pDb.setParam("@HSP_HISTORY_NO", SqlDbType.Int)
                                        pDb.setParam("@CH_NO", SqlDbType.Int)
                                        pDb.setParam("@WARD_SERIAL_NO", SqlDbType.Int)

                                        pDb.setVal("@PATIENT_NO", cliWarDb0.PATIENT_NO)
                                        pDb.setVal("@HSP_HISTORY_NO", cliWarDb0.HSP_HISTORY_NO)
                                        pDb.setVal("@CH_NO", cliWarDb0.CH_NO)
                                        pDb.setVal("@WARD_SERIAL_NO", cliWarDb0.WARD_SERIAL_NO)

                                        pDb.execNonQuery()

                                        'UpdGetの処理
                                        Dim cliWarDb1 As datWard = CType(_tbl2.Item(1), datWard)        'New

                                        ' Reopens the second returned ward row by clearing its end
                                        ' date and day count, so it becomes the current ward
                                        ' again.
                                        pDb.setSQL(" UPDATE LORRIRIA_WARD" & _
                                                   " SET  WARD_END_DT         = NULL," & _
                                                             "WARD_DAYS           = 0," & _
                                                             "MAIN_WARD_FLG       = @MAIN_WARD_FLG," & _
                                                             "LASTUPDUSER_CD      = @LASTUPDUSER_CD," & _
                                                             "LASTUPD_DT          = @LASTUPD_DT" & _
                                               " WHERE     PATIENT_NO      = @PATIENT_NO" & _
                                               " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                                               " AND CH_NO           = @CH_NO" & _
                                               " AND WARD_SERIAL_NO  = @WARD_SERIAL_NO")

                                        pDb.setParam("@PATIENT_NO", SqlDbType.VarChar)
                                        pDb.setParam("@HSP_HISTORY_NO", SqlDbType.Int)
                                        pDb.setParam("@CH_NO", SqlDbType.Int)
                                        pDb.setParam("@WARD_SERIAL_NO", SqlDbType.Int)
                                        ' The reopened row takes over the deleted row's main-ward
                                        ' role. It gets -1 when the deleted row had MAIN_WARD_FLG
                                        ' = -1, otherwise it keeps its stored value.
                                        pDb.setParam("@MAIN_WARD_FLG", SqlDbType.Int) 'New

                                        pDb.setParam("@LASTUPDUSER_CD", SqlDbType.VarChar)
                                        pDb.setParam("@LASTUPD_DT", SqlDbType.DateTime)

                                        pDb.setVal("@PATIENT_NO", cliWarDb1.PATIENT_NO)
                                        pDb.setVal("@HSP_HISTORY_NO", cliWarDb1.HSP_HISTORY_NO)
                                        pDb.setVal("@CH_NO", cliWarDb1.CH_NO)
                                        pDb.setVal("@WARD_SERIAL_NO", cliWarDb1.WARD_SERIAL_NO)

                                        'WardのMAIN_WARD_FLGを更新"
                                        If cliWarDb0.MAIN_WARD_FLG = -1 Then
                                            pDb.setVal("@MAIN_WARD_FLG", CStr(-1))
                                        Else
                                            pDb.setVal("@MAIN_WARD_FLG", CStr(cliWarDb1.MAIN_WARD_FLG)) 'マスタのままでよい
                                        End If

                                        pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                                        pDb.setVal("@LASTUPD_DT", Date.Now)

                                        pDb.execNonQuery()

                                        'MAIN_WARD_FLG=ONのとき
                                        If cliWarDb0.MAIN_WARD_FLG = -1 Then
                                            'CHを更新
                                            Using cliChUpd As New clsRALMEVO_LORRIRIA_CH
                                                ' Runs only when the removed ward was the main ward.
                                                ' The CH and HSP ward codes then move to the
                                                ' reopened ward's WARD_CD, through eChange updates
                                                ' on new objects that carry only the keys and
                                                ' WARD_CD. Otherwise both keep their existing ward
                                                ' code.
                                                cliChUpd.PATIENT_NO = cliCh_DB.PATIENT_NO
                                                cliChUpd.HSP_HISTORY_NO = cliCh_DB.HSP_HISTORY_NO
                                                cliChUpd.CH_NO = cliCh_DB.CH_NO
                                                cliChUpd.WARD_CD = cliWarDb1.WARD_CD
                                                setUpdSql_LORRIRIA_CH(pDb, False, Enum_Upd.eChange, cliChUpd, False)
                                            End Using

                                            'HSPを更新
                                            Using cliHspUpd As New clsRALMEVO_LORRIRIA_HSP
                                                cliHspUpd.PATIENT_NO = cliHsp_DB.PATIENT_NO
                                                cliHspUpd.HSP_HISTORY_NO = cliHsp_DB.HSP_HISTORY_NO
                                                cliHspUpd.WARD_CD = cliWarDb1.WARD_CD
                                                setUpdSql_LORRIRIA_HSP(pDb, False, Enum_Upd.eChange, cliHspUpd, False)
                                            End Using
                                        End If
                                    End If
                                Finally
                                    ' Cleared in Finally so the list is released on both success
                                    ' and failure of the delete and updates.
                                    If Not _tbl2 Is Nothing Then _tbl2.Clear()
                                    _tbl2 = Nothing
                                End Try

                            End If

                            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit)

                        Catch ex As SqlClient.SqlException
                            ' statTran is checked first so that RollBack is attempted only while a
                            ' transaction is actually open on pDb.
                            If pDb.statTran Then                'インフルエンザ警報等対応追加
                                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack)       'インフルエンザ警報等対応追加
                            End If

                            ' Database errors stop here: ErrorProc reports them and the row is
                            ' marked with cstERR_FLG_ERR, unlike the general catch below, which
                            ' rethrows.
                            cliRALMEVO010F010.ErrorProc(ex, True)
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        Catch ex As Exception
                            If pDb.statTran Then                'インフルエンザ警報等対応追加
                                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack)       'インフルエンザ警報等対応追加
                            End If
                            ' Non-database errors are rethrown after the rollback, so the caller
                            ' decides how to handle them.
                            Throw
                        Finally
                        End Try
                    End Using
                End Using
            End Using

        Catch ex As Exception
            ' Rethrows unchanged; by this point, leaving the Using blocks has already disposed the
            ' three DB objects.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' データ種別I　データチェックを行う
    ''' </summary>
    ''' <param name="pDb">対象のDBオブジェクト</param>
    ''' <param name="cliOneCsvData">読込んだCSVデータ</param>
    ''' <param name="cliBasicInfo_DB">取得したDB上のデータ(BASIC)(利用していない？)</param>
    ''' <param name="cliHsp_DB">取得したDB上のデータ(HSP)</param>
    ''' <param name="cliCh_DB">取得したDB上のデータ(CH)</param>
    ''' <remarks>移動した時にどのＣＳＶファイルが読込まれたかはCSVファイルから判別がつかないため
    ''' 移動をして転科していたら移動取消をしたことにしているため。
    ''' </remarks>
    Private Function chkDataPattern3_I(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP, ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO, ByVal cliHsp_DB As clsRALMEVO_LORRIRIA_HSP, ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH) As Boolean
        ' Each failed rule fills ERR_FLG, ERR_CD and MESSAGE on the import row and returns False
        ' at once, so only the first failing rule is reported; True lets the update go ahead. The
        ' registration status is checked first, then the rules of the branch picked by the same
        ' DEPT_CD comparison the update uses.
        TELREMEX.clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "入退院連携", "整合性チェック(入院・退院・移動)データ種別I Start")
        '------------------------------------------------------------------------------
        'CH登録状況が確定されていたら取消をできない
        '------------------------------------------------------------------------------
        Try

            ' Blocks the cancel when the CH's REG_STATUS_CD is one of the codes in the
            ' regStatusImpNonUpd_ALL set, whichever branch would follow.
            If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.regStatusImpNonUpd_ALL, cliCh_DB.REG_STATUS_CD) Then
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"登録状況が「完成」の", "更新", Nothing})
                Return False
            End If

            '------------------------------------------------------------------------------
            '科歴、移動履歴に条件にあったレコードがなければエラーとする
            '------------------------------------------------------------------------------
            '転科かどうかをみる
            'cliCh_DBの科と読み込んだcliOneCsvData.DEPT_CDを比べる
            If cliCh_DB.DEPT_CD = cliOneCsvData.DEPT_CD Then
                ' END_DT is held as a string; any non-empty value means the CH has ended and
                ' cannot be cancelled.
                If Not String.IsNullOrEmpty(cliCh_DB.END_DT) Then
                    '科歴が退院など終わっていたら
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0003"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"既に終了済みの", "取消", Nothing})
                    Return False
                End If
                '科歴があっても開始を取り消されている場合があります
                If cliCh_DB.START_CNL_CD <> cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.hspChannelChangeDept) Then
                    ' Only a CH whose START_CNL_CD equals the hspChannelChangeDept code may be
                    ' cancelled; a CH with any other start channel fails with E0015.
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0015"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"対象の科歴", Nothing})
                    Return False
                End If
            Else

                '読み込んだcliOneCsvData.WARD_CDのレコードを検索する
                '------------------------------------------------------------------------------
                'ここからCh.WardCd EXIST
                '------------------------------------------------------------------------------
                If String.IsNullOrEmpty(cliOneCsvData.WARD_CD) Then
                    'エラーメッセージ	[病棟]は入力必須です。
                    cliOneCsvData.ERR_FLG = "2"
                    ' An empty WARD_CD fails with ERR_FLG "2" and E0024, the same result as the
                    ' ward mismatch below; the other rules set cstERR_FLG_ERR.
                    cliOneCsvData.ERR_CD = "E0024"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD)
                    Return False
                End If

                Dim tbl As ArrayList = Nothing
                Try
                    ' Reads the same ward rows that the update branch later uses: it deletes row 0
                    ' and reopens row 1. The rules below check exactly those rows.
                    tbl = getWardData(cliCh_DB.PATIENT_NO, cliCh_DB.HSP_HISTORY_NO, cliCh_DB.CH_NO, pDb)

                    'データがなかったとき
                    If tbl.Count = 0 Then
                        '科歴、移動履歴に条件にあったレコードがなければエラーとする
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0015"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"病棟情報", Nothing})
                        Return False
                    End If

                    Dim cliWardDb As datWard = CType(tbl.Item(0), datWard)

                    ' Row 0 must carry the ward named in the import row, so a cancel that names a
                    ' different ward is refused.
                    If cliWardDb.WARD_CD <> cliOneCsvData.WARD_CD Then
                        '移動元病棟が一致しない
                        '20090507追加
                        cliOneCsvData.ERR_FLG = "2"
                        cliOneCsvData.ERR_CD = "E0024"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD)
                        Return False
                    End If
                    ' Date.MinValue is treated as "no end date"; any other value means row 0 is
                    ' already closed and cannot be cancelled again.
                    If Not cliWardDb.WARD_END_DT = Date.MinValue Then
                        'すでに移動が取り消されています
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0003"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"既に終了済みの", "移動", Nothing})
                        Return False
                    End If
                    ' With exactly one row there is no other ward to reopen, so the cancel is
                    ' refused; passing this rule leaves at least two rows for the update branch.
                    If tbl.Count = 1 Then
                        '病棟情報しかない場合　取消不可となる
                        '20090507追加
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0003"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"転科・転棟していない", "移動取消", Nothing})
                        Return False
                    End If
                Finally
                    ' Runs even after an early Return False, so the list is always released.
                    If Not tbl Is Nothing Then tbl.Clear()
                    tbl = Nothing
                End Try

            End If

            ' Reached only when every rule of the chosen branch has passed.
            Return True


        Catch ex As Exception
            ' Rethrows unchanged; the import row's error fields stay as they were.
            Throw

        End Try

    End Function

#End Region


End Class
