''' <summary>
''' Data access for LORRIRIA_DEATH, keyed by patient number. Each read has two overloads: one opens its
''' own TELREMEX.clsDB and disposes it, the other uses a db the caller owns and leaves it open.
''' </summary>
Public NotInheritable Class clsLORRIRIA_DEATH
    Implements IDisposable

#Region "Disposeインターフェイス実装"
    '二重呼び出しを検出するため
    Protected disposed As Boolean = False

    ''' <summary>
    ''' アンマネージ／マネージの解放処理を行う
    ''' </summary>
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        ' The class holds no field other than this flag, so there is nothing to release here. Each
        ' clsDB it uses is either opened and disposed inside a single read call or owned by the
        ' caller, so disposing this object never touches a connection.
        If disposed = False Then
        End If
        '解放済み
        disposed = True
    End Sub

    ''' <summary>
    ''' 機械的なリソースの解放処理
    ''' </summary>
    Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
        ' Delegates to the protected overload with True, which marks the instance as disposed, and
        ' then tells the garbage collector not to run finalization for it.
        Dispose(True)
        'デストラクタの実行を抑制する
        System.GC.SuppressFinalize(Me)
    End Sub

    Public Sub New()
        ' The field initializer has already set the flag to False, so a new instance always starts
        ' out undisposed.
        disposed = False
    End Sub
#End Region

    ''' <summary>
    ''' パラメータをチェックする
    ''' </summary>
    Private Function chkParam(pPatientNo As String) As Boolean
        Try
            ' A key counts as valid only when it has at least one non-whitespace character.
            ' Nothing, "" and "   " all give False, while " 123 " gives True and is passed on
            ' untrimmed. The Catch only rethrows with Throw, which keeps the original stack trace,
            ' and every method in this class uses the same pattern, so errors from clsDB reach the
            ' caller unchanged.
            chkParam = (String.IsNullOrWhiteSpace(pPatientNo) = False)
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' SQLパラメータを設定する
    ''' </summary>
    Private Function setSqlParam(db As TELREMEX.clsDB, _
                                 ptnNo As sqlLORRIRIA_DEATH.Enum_SqlNo, _
                                 pPatientNo As String) As Boolean
        Try
            ' Rejecting the key here means that whenever this returns False, no SQL has been
            ' prepared. The read methods then return Nothing or an empty DataTable instead of
            ' querying with a blank key.
            If chkParam(pPatientNo) = False Then Return False

            ' The SQL number chooses both the query text and the family of clsDB calls that
            ' prepare it. The plain setSQL/setParam/setVal calls are paired with execQuery, and
            ' the Da calls with execQueryDa. The callers in this class always pass a Da number
            ' only from a method that then runs execQueryDa.
            Select Case ptnNo
                ' Both one-record queries select the same nineteen columns, in the same order,
                ' that the INSERT below writes.
                Case sqlLORRIRIA_DEATH.Enum_SqlNo.sqlSelDeath_OneRec                             '死亡情報取得ヒットNO
                    '死亡情報１レコード取得
                    db.setSQL("SELECT PATIENT_NO, DEATH_DT, DEATH_TIME, DEATH_AGE, DEATH_MONTH_AGE, DEATH_DAY_AGE, AUTOPSY_CHK, AUTOPSY_NO, DEATH_DIV, AFTER_OPE_DEATH_DIV, DEATH_LCT_CD, DEATH_LCT, DEATH_DISEASE1_CD, DEATH_DISEASE1, DEATH_DISEASE2_CD, DEATH_DISEASE2, DEATH_REMARKS, LASTUPDUSER_CD, LASTUPD_DT FROM LORRIRIA_DEATH WHERE PATIENT_NO = @PATIENT_NO", False)
                    'キー項目設定
                    db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    ' setParam declares the placeholder's type before setVal assigns its value
                    ' under the same name. Every block in this class keeps that order for each
                    ' parameter.
                    db.setVal("@PATIENT_NO", pPatientNo)

                ' Same query as the case above, prepared through the Da calls so that execQueryDa
                ' can load it into a DataTable.
                Case sqlLORRIRIA_DEATH.Enum_SqlNo.sqlSelDeath_OneRec_Da                              '死亡情報取得ヒットNO
                    '死亡情報１レコード取得
                    db.setSQLDa("SELECT PATIENT_NO, DEATH_DT, DEATH_TIME, DEATH_AGE, DEATH_MONTH_AGE, DEATH_DAY_AGE, AUTOPSY_CHK, AUTOPSY_NO, DEATH_DIV, AFTER_OPE_DEATH_DIV, DEATH_LCT_CD, DEATH_LCT, DEATH_DISEASE1_CD, DEATH_DISEASE1, DEATH_DISEASE2_CD, DEATH_DISEASE2, DEATH_REMARKS, LASTUPDUSER_CD, LASTUPD_DT FROM LORRIRIA_DEATH WHERE PATIENT_NO = @PATIENT_NO", False)
                    'キー項目設定
                    db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    db.setValDa("@PATIENT_NO", pPatientNo)

                ' Adds four LEFT JOINs to lookup tables: death location, death division,
                ' post-operation death division, and a check-code table for the autopsy flag. The
                ' three FIXED_CD columns get distinct aliases because each joined table has a
                ' column of that name. If a lookup table holds several rows for one code, the join
                ' returns several rows for the same patient.
                Case sqlLORRIRIA_DEATH.Enum_SqlNo.sqlSelDeath_Plus_OneRec                            '死亡情報取得ヒットNO
                    '死亡情報１レコード取得
                    db.setSQL("SELECT A.PATIENT_NO, A.DEATH_DT, A.DEATH_TIME, A.DEATH_AGE, A.DEATH_MONTH_AGE, A.DEATH_DAY_AGE, A.AUTOPSY_CHK, A.AUTOPSY_NO, A.DEATH_DIV, A.AFTER_OPE_DEATH_DIV, A.DEATH_LCT_CD, A.DEATH_LCT, A.DEATH_DISEASE1_CD, A.DEATH_DISEASE1, A.DEATH_DISEASE2_CD, A.DEATH_DISEASE2, A.DEATH_REMARKS, A.LASTUPDUSER_CD, A.LASTUPD_DT, B.DEATH_LCT_NM, B.DEATH_LCT_RNM, B.FIXED_CD AS DEATH_LCT_FIXED_CD, C.DEATH_DIV_NM, C.DEATH_DIV_RNM, C.FIXED_CD AS DEATH_DIV_FIXED_CD, D.AFTER_OPE_DEATH_DIV_NM, D.AFTER_OPE_DEATH_DIV_RNM, D.FIXED_CD AS AFTER_OPE_DEATH_DIV_FIXED_CD, E.CHK_NM AS AUTOPSY_CHK_NM FROM LORRIRIA_DEATH AS A LEFT JOIN MTM_DEATH_LCT AS B ON A.DEATH_LCT_CD = B.DEATH_LCT_CD LEFT JOIN MTM_DEATH_DIV AS C ON A.DEATH_DIV = C.DEATH_DIV_CD LEFT JOIN MTM_AFTER_OPE_DEATH_DIV AS D ON A.AFTER_OPE_DEATH_DIV = D.AFTER_OPE_DEATH_DIV_CD LEFT JOIN XTM_CHK AS E ON A.AUTOPSY_CHK = E.CHK_CD WHERE A.PATIENT_NO = @PATIENT_NO", False)
                    'キー項目設定
                    db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@PATIENT_NO", pPatientNo)

                ' DataTable form of the joined query. Its columns carry the aliases above, so
                ' readers of the table must use names such as DEATH_LCT_FIXED_CD rather than
                ' FIXED_CD.
                Case sqlLORRIRIA_DEATH.Enum_SqlNo.sqlSelDeath_Plus_OneRec_Da                          '死亡情報取得ヒットNO
                    '死亡情報１レコード取得
                    db.setSQLDa("SELECT A.PATIENT_NO, A.DEATH_DT, A.DEATH_TIME, A.DEATH_AGE, A.DEATH_MONTH_AGE, A.DEATH_DAY_AGE, A.AUTOPSY_CHK, A.AUTOPSY_NO, A.DEATH_DIV, A.AFTER_OPE_DEATH_DIV, A.DEATH_LCT_CD, A.DEATH_LCT, A.DEATH_DISEASE1_CD, A.DEATH_DISEASE1, A.DEATH_DISEASE2_CD, A.DEATH_DISEASE2, A.DEATH_REMARKS, A.LASTUPDUSER_CD, A.LASTUPD_DT, B.DEATH_LCT_NM, B.DEATH_LCT_RNM, B.FIXED_CD AS DEATH_LCT_FIXED_CD, C.DEATH_DIV_NM, C.DEATH_DIV_RNM, C.FIXED_CD AS DEATH_DIV_FIXED_CD, D.AFTER_OPE_DEATH_DIV_NM, D.AFTER_OPE_DEATH_DIV_RNM, D.FIXED_CD AS AFTER_OPE_DEATH_DIV_FIXED_CD, E.CHK_NM AS AUTOPSY_CHK_NM FROM LORRIRIA_DEATH AS A LEFT JOIN MTM_DEATH_LCT AS B ON A.DEATH_LCT_CD = B.DEATH_LCT_CD LEFT JOIN MTM_DEATH_DIV AS C ON A.DEATH_DIV = C.DEATH_DIV_CD LEFT JOIN MTM_AFTER_OPE_DEATH_DIV AS D ON A.AFTER_OPE_DEATH_DIV = D.AFTER_OPE_DEATH_DIV_CD LEFT JOIN XTM_CHK AS E ON A.AUTOPSY_CHK = E.CHK_CD WHERE A.PATIENT_NO = @PATIENT_NO", False)
                    'キー項目設定
                    db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    db.setValDa("@PATIENT_NO", pPatientNo)

                ' Any other SQL number is refused with False rather than an exception, so the
                ' caller runs nothing and returns its empty result.
                Case Else
                    Return False
            End Select

            ' True is reached only after one case has set the SQL text, the parameter and its
            ' value.
            setSqlParam = True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 死亡情報を１レコード取得する.
    ''' </summary>
    Public Function getDeathOneRec(ByVal pPatientNo As String) As datLORRIRIA_DEATH_OneRec
        Try
            '機能：死亡情報を１レコード取得する.
            '引数：byVal pPatientNo    :取得キー
            '戻値：As datLORRIRIA_DEATH_OneRec :死亡情報

            '---<<2015/5/6 CFM対応 CFMへの接続が遅い為Usingを使用>>-----------------------------------------------------START
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' Returning from inside Using still disposes db once the overload has finished.
                ' The record has already been built as an object by then, so it does not depend on
                ' the connection afterwards.
                Return getDeathOneRec(db, pPatientNo)
            End Using
            '---<<2015/5/6 CFM対応 CFMへの接続が遅い為Usingを使用>>-----------------------------------------------------END
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 死亡情報を１レコード取得する.
    ''' </summary>
    ''' <param name="db">データベースクラス実体</param>
    ''' <param name="pPatientNo">取得キー</param>
    ''' <returns>死亡情報クラス</returns>
    Public Function getDeathOneRec(ByVal db As TELREMEX.clsDB, ByVal pPatientNo As String) As datLORRIRIA_DEATH_OneRec
        Dim DeathAry As System.Collections.ArrayList = Nothing
        Dim iCnt As Long = 0

        ' The result starts as Nothing. A blank key, a refused SQL number or zero rows therefore
        ' all return Nothing rather than raising an error.
        getDeathOneRec = Nothing
        Try
            Try
                DeathAry = New System.Collections.ArrayList

                ' The return of execQuery is treated as the number of rows placed in DeathAry.
                ' Only the first element is taken, so any rows after the first are ignored.
                If setSqlParam(db, sqlLORRIRIA_DEATH.Enum_SqlNo.sqlSelDeath_OneRec, pPatientNo) = True Then
                    '件数取得
                    iCnt = db.execQuery(GetType(datLORRIRIA_DEATH_OneRec), DeathAry, True)
                    If iCnt > 0 Then
                        ' Item(0) is typed Object. The assignment converts it to
                        ' datLORRIRIA_DEATH_OneRec, which relies on execQuery having built
                        ' elements of the type passed to it.
                        getDeathOneRec = DeathAry.Item(0)
                    End If
                End If
            Catch ex As Exception
                Throw
            End Try
        Finally
            ' Finally runs on both success and exception. Clearing the local list does not affect
            ' the record already assigned to the return value.
            DeathAry = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 死亡情報を１レコード取得する.
    ''' </summary>
    ''' <param name="pPatientNo">取得キー</param>
    ''' <returns>取得データテーブル</returns>
    Public Function getDeathOneRecDa(ByVal pPatientNo As String) As DataTable
        Try
            '機能：死亡情報を１レコード取得する.
            '引数：byVal pPatientNo    :取得キー
            '戻値：As DataTable :死亡情報
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' Same open-use-dispose shape as the record overload. The DataTable is filled
                ' before db is disposed, so its rows remain readable afterwards.
                Return getDeathOneRecDa(db, pPatientNo)
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 死亡情報を１レコード取得する.
    ''' </summary>
    ''' <param name="db">データベースクラス実体</param>
    ''' <param name="pPatientNo">取得キー</param>
    ''' <returns>取得データテーブル</returns>
    Public Function getDeathOneRecDa(ByVal db As TELREMEX.clsDB, ByVal pPatientNo As String) As DataTable
        getDeathOneRecDa = Nothing
        Try
            ' The table is created before the key check. A blank key therefore yields an empty
            ' DataTable with no columns rather than Nothing, so callers should test Rows.Count
            ' instead of testing for Nothing.
            getDeathOneRecDa = New DataTable
            If setSqlParam(db, sqlLORRIRIA_DEATH.Enum_SqlNo.sqlSelDeath_OneRec_Da, pPatientNo) = True Then
                ' execQueryDa fills the table passed to it, and that same table object is what
                ' this method returns. Any value execQueryDa returns is not used here.
                db.execQueryDa(getDeathOneRecDa)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 死亡情報を１レコード取得する.(マスター付)
    ''' </summary>
    Public Function getDeathPlusOneRec(ByVal pPatientNo As String) As datLORRIRIA_DEATH_PLUS_OneRec
        Try
            '機能：死亡情報を１レコード取得する.(マスター付)
            '引数：byVal pPatientNo    :取得キー
            '戻値：As datLORRIRIA_DEATH_PLUS_OneRec :死亡情報

            '---<<2015/5/6 CFM対応 CFMへの接続が遅い為Usingを使用>>-----------------------------------------------------START
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' Opens its own clsDB for the joined query and disposes it when the record
                ' overload returns.
                Return getDeathPlusOneRec(db, pPatientNo)
            End Using
            '---<<2015/5/6 CFM対応 CFMへの接続が遅い為Usingを使用>>-----------------------------------------------------END
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 死亡情報を１レコード取得する(マスター付).
    ''' </summary>
    ''' <param name="db">データベースクラス実体</param>
    ''' <param name="pPatientNo">取得キー</param>
    ''' <returns>死亡情報クラス</returns>
    Public Function getDeathPlusOneRec(ByVal db As TELREMEX.clsDB, ByVal pPatientNo As String) As datLORRIRIA_DEATH_PLUS_OneRec
        Dim DeathAry As System.Collections.ArrayList = Nothing
        Dim iCnt As Long = 0

        ' As with the plain read, Nothing is returned for a blank key or when no row matches.
        getDeathPlusOneRec = Nothing
        Try
            Try
                DeathAry = New System.Collections.ArrayList

                ' The joined variant reads into datLORRIRIA_DEATH_PLUS_OneRec. A missing lookup row
                ' leaves its name fields unset rather than dropping the record.
                If setSqlParam(db, sqlLORRIRIA_DEATH.Enum_SqlNo.sqlSelDeath_Plus_OneRec, pPatientNo) = True Then
                    '件数取得
                    iCnt = db.execQuery(GetType(datLORRIRIA_DEATH_PLUS_OneRec), DeathAry, True)
                    If iCnt > 0 Then
                        ' When a duplicated lookup code makes the join return several rows for one
                        ' patient, only the first row is kept here.
                        getDeathPlusOneRec = DeathAry.Item(0)
                    End If
                End If
            Catch ex As Exception
                Throw
            End Try
        Finally
            DeathAry = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 死亡情報を１レコード取得する.(マスター付)
    ''' </summary>
    Public Function getDeathPlusOneRecDa(ByVal pPatientNo As String) As DataTable
        Try
            '機能：死亡情報を１レコード取得する.(マスター付)
            '引数：byVal pPatientNo    :取得キー
            '戻値：As DataTable :死亡情報
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' The joined DataTable is filled before db is disposed.
                Return getDeathPlusOneRecDa(db, pPatientNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 死亡情報を１レコード取得する(マスター付).
    ''' </summary>
    ''' <param name="db">データベースクラス実体</param>
    ''' <param name="pPatientNo">取得キー</param>
    ''' <returns>取得データテーブル</returns>
    Public Function getDeathPlusOneRecDa(ByVal db As TELREMEX.clsDB, ByVal pPatientNo As String) As DataTable
        getDeathPlusOneRecDa = Nothing
        Try
            ' As in the plain DataTable read, a blank key returns an empty table rather than
            ' Nothing.
            getDeathPlusOneRecDa = New DataTable
            If setSqlParam(db, sqlLORRIRIA_DEATH.Enum_SqlNo.sqlSelDeath_Plus_OneRec_Da, pPatientNo) = True Then
                db.execQueryDa(getDeathPlusOneRecDa)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 死亡情報１データを削除する.
    ''' </summary>
    Public Sub execDelDeathOneRec(db As TELREMEX.clsDB, pPatientNo As String)
        ' Logging at NRM level happens before the key is checked. A call with a blank key is
        ' therefore still logged as a start, even though it deletes nothing. The assembly, class
        ' and method names are taken by reflection, so they follow any renaming.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, _
                            Me.GetType.Assembly.GetName().Name, _
                            Me.GetType.Name, _
                            System.Reflection.MethodInfo.GetCurrentMethod.Name, _
                            "共通基盤", "死亡情報アクセスクラス", "死亡情報１データを削除 Start")
        Try
            ' A blank key makes the call return silently with no SQL run, so no DELETE is issued
            ' without a key.
            If chkParam(pPatientNo) = False Then Exit Sub

            '削除ＳＱＬ（死亡情報情報）
            db.setSQL("DELETE FROM LORRIRIA_DEATH WHERE PATIENT_NO = @PATIENT_NO", False)
            'キー項目設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The count returned by execNonQuery is discarded, so a delete that matched no row
            ' looks the same to the caller as one that removed a row. db belongs to the caller and
            ' is left open.
            db.setVal("@PATIENT_NO", pPatientNo)
            'SQL実行
            db.execNonQuery(False)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 単一患者IDの死亡情報の１レコードを作成する.
    ''' </summary>
    Public Function execInsDeathOneRec(db As TELREMEX.clsDB, pDeathRec As datLORRIRIA_DEATH_OneRec) As Integer
        Try
            ' Passes bLastUpdate as True. The audit columns are then always stamped with the
            ' current login ID and Now(), whatever the record holds.
            Return execInsDeathOneRec(db, pDeathRec, True)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 単一患者IDの死亡情報の１レコードを作成する.
    ''' </summary>
    Public Function execInsDeathOneRec(db As TELREMEX.clsDB, pDeathRec As datLORRIRIA_DEATH_OneRec, bLastUpdate As Boolean) As Integer
        ' Logs the start before the Nothing check, so even a call with no record is logged.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, _
                    Me.GetType.Assembly.GetName().Name, _
                    Me.GetType.Name, _
                    System.Reflection.MethodInfo.GetCurrentMethod.Name, _
                    "共通基盤", "死亡情報アクセスクラス", "死亡情報１データを追加 Start")
        Try
            If pDeathRec Is Nothing Then
                ' Nothing converted to the Integer return type is 0. A missing record therefore
                ' returns 0, and no SQL is run.
                Return Nothing
            End If

            '新規登録SQLをセット
            db.setSQL("INSERT INTO LORRIRIA_DEATH ( PATIENT_NO, DEATH_DT, DEATH_TIME, DEATH_AGE, DEATH_MONTH_AGE, DEATH_DAY_AGE, AUTOPSY_CHK, AUTOPSY_NO, DEATH_DIV, AFTER_OPE_DEATH_DIV, DEATH_LCT_CD, DEATH_LCT, DEATH_DISEASE1_CD, DEATH_DISEASE1, DEATH_DISEASE2_CD, DEATH_DISEASE2, DEATH_REMARKS, LASTUPDUSER_CD, LASTUPD_DT) VALUES (@PATIENT_NO,@DEATH_DT,@DEATH_TIME,@DEATH_AGE,@DEATH_MONTH_AGE,@DEATH_DAY_AGE,@AUTOPSY_CHK,@AUTOPSY_NO,@DEATH_DIV,@AFTER_OPE_DEATH_DIV,@DEATH_LCT_CD,@DEATH_LCT,@DEATH_DISEASE1_CD,@DEATH_DISEASE1,@DEATH_DISEASE2_CD,@DEATH_DISEASE2,@DEATH_REMARKS,@LASTUPDUSER_CD,@LASTUPD_DT)", False)

            'キー項目設定
            'カラム名, 型 ,Value,配列チェックFlg
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' Every column is copied straight from the record in the same order as the INSERT's
            ' VALUES list. No field other than the two audit columns is checked or altered.
            db.setVal("@PATIENT_NO", pDeathRec.PATIENT_NO)
            db.setParam("@DEATH_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@DEATH_DT", pDeathRec.DEATH_DT)
            db.setParam("@DEATH_TIME", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DEATH_TIME", pDeathRec.DEATH_TIME)
            db.setParam("@DEATH_AGE", clsDB.Enum_dbType.dbInt)
            ' Only the three integer age columns pass an extra False argument to setVal. Every
            ' other column uses the two-argument form.
            db.setVal("@DEATH_AGE", pDeathRec.DEATH_AGE, False)
            db.setParam("@DEATH_MONTH_AGE", clsDB.Enum_dbType.dbInt)
            db.setVal("@DEATH_MONTH_AGE", pDeathRec.DEATH_MONTH_AGE, False)
            db.setParam("@DEATH_DAY_AGE", clsDB.Enum_dbType.dbInt)
            db.setVal("@DEATH_DAY_AGE", pDeathRec.DEATH_DAY_AGE, False)
            db.setParam("@AUTOPSY_CHK", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@AUTOPSY_CHK", pDeathRec.AUTOPSY_CHK)
            db.setParam("@AUTOPSY_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@AUTOPSY_NO", pDeathRec.AUTOPSY_NO)
            db.setParam("@DEATH_DIV", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DEATH_DIV", pDeathRec.DEATH_DIV)
            db.setParam("@AFTER_OPE_DEATH_DIV", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@AFTER_OPE_DEATH_DIV", pDeathRec.AFTER_OPE_DEATH_DIV)
            db.setParam("@DEATH_LCT_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DEATH_LCT_CD", pDeathRec.DEATH_LCT_CD)
            db.setParam("@DEATH_LCT", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DEATH_LCT", pDeathRec.DEATH_LCT)
            db.setParam("@DEATH_DISEASE1_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DEATH_DISEASE1_CD", pDeathRec.DEATH_DISEASE1_CD)
            db.setParam("@DEATH_DISEASE1", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DEATH_DISEASE1", pDeathRec.DEATH_DISEASE1)
            db.setParam("@DEATH_DISEASE2_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DEATH_DISEASE2_CD", pDeathRec.DEATH_DISEASE2_CD)
            db.setParam("@DEATH_DISEASE2", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DEATH_DISEASE2", pDeathRec.DEATH_DISEASE2)
            db.setParam("@DEATH_REMARKS", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DEATH_REMARKS", pDeathRec.DEATH_REMARKS)
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            ' The record's own user code is kept only when bLastUpdate is False and the code is
            ' non-empty; otherwise the current login ID is stored. For example, bLastUpdate False
            ' with LASTUPDUSER_CD "" still writes getLoginId, and bLastUpdate True ignores the
            ' record's value entirely.
            If (Not bLastUpdate) AndAlso (Not String.IsNullOrEmpty(pDeathRec.LASTUPDUSER_CD)) Then
                db.setVal("@LASTUPDUSER_CD", pDeathRec.LASTUPDUSER_CD)
            Else
                db.setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId)
            End If
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
            ' Date.MinValue marks an unset timestamp. With bLastUpdate False, a record holding
            ' Date.MinValue is stamped with Now(), while any other date is copied as is. Passing
            ' False with a fully filled record therefore stores its user and time unchanged.
            If (Not bLastUpdate) AndAlso (Not pDeathRec.LASTUPD_DT.Equals(Date.MinValue)) Then
                db.setVal("@LASTUPD_DT", pDeathRec.LASTUPD_DT)
            Else
                db.setVal("@LASTUPD_DT", Now())
            End If

            ' The Integer result is whatever execNonQuery returns for the insert. The caller's db
            ' stays open for its next statement.
            Return db.execNonQuery(False)     'Insert SQL実行
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 単一患者IDの死亡情報の１レコードを作成する.
    ''' </summary>
    Public Function execInsDeathOneRec(db As TELREMEX.clsDB, pDeathPlusRec As datLORRIRIA_DEATH_PLUS_OneRec) As Integer
        Try
            ' Same default as the plain-record overload: bLastUpdate is True, so the login ID and
            ' Now() are always written.
            Return execInsDeathOneRec(db, pDeathPlusRec, True)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 単一患者IDの死亡情報の１レコードを作成する.
    ''' </summary>
    Public Function execInsDeathOneRec(db As TELREMEX.clsDB, pDeathPlusRec As datLORRIRIA_DEATH_PLUS_OneRec, bLastUpdate As Boolean) As Integer
        ' Only the LORRIRIA_DEATH columns are inserted. Lookup names read through the join are not
        ' written back.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, _
                    Me.GetType.Assembly.GetName().Name, _
                    Me.GetType.Name, _
                    System.Reflection.MethodInfo.GetCurrentMethod.Name, _
                    "共通基盤", "死亡情報アクセスクラス", "死亡情報１データを追加 Start")
        Try
            ' As in the plain overload, a missing record returns 0 without running SQL.
            If pDeathPlusRec Is Nothing Then
                Return Nothing
            End If

            '新規登録SQLをセット
            db.setSQL("INSERT INTO LORRIRIA_DEATH ( PATIENT_NO, DEATH_DT, DEATH_TIME, DEATH_AGE, DEATH_MONTH_AGE, DEATH_DAY_AGE, AUTOPSY_CHK, AUTOPSY_NO, DEATH_DIV, AFTER_OPE_DEATH_DIV, DEATH_LCT_CD, DEATH_LCT, DEATH_DISEASE1_CD, DEATH_DISEASE1, DEATH_DISEASE2_CD, DEATH_DISEASE2, DEATH_REMARKS, LASTUPDUSER_CD, LASTUPD_DT) VALUES (@PATIENT_NO,@DEATH_DT,@DEATH_TIME,@DEATH_AGE,@DEATH_MONTH_AGE,@DEATH_DAY_AGE,@AUTOPSY_CHK,@AUTOPSY_NO,@DEATH_DIV,@AFTER_OPE_DEATH_DIV,@DEATH_LCT_CD,@DEATH_LCT,@DEATH_DISEASE1_CD,@DEATH_DISEASE1,@DEATH_DISEASE2_CD,@DEATH_DISEASE2,@DEATH_REMARKS,@LASTUPDUSER_CD,@LASTUPD_DT)", False)

            'キー項目設定
            'カラム名, 型 ,Value,配列チェックFlg
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The column list and parameter order match the plain-record insert exactly. A row
            ' written from either record type is therefore identical for the same field values.
            db.setVal("@PATIENT_NO", pDeathPlusRec.PATIENT_NO)
            db.setParam("@DEATH_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@DEATH_DT", pDeathPlusRec.DEATH_DT)
            db.setParam("@DEATH_TIME", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DEATH_TIME", pDeathPlusRec.DEATH_TIME)
            db.setParam("@DEATH_AGE", clsDB.Enum_dbType.dbInt)
            db.setVal("@DEATH_AGE", pDeathPlusRec.DEATH_AGE, False)
            db.setParam("@DEATH_MONTH_AGE", clsDB.Enum_dbType.dbInt)
            db.setVal("@DEATH_MONTH_AGE", pDeathPlusRec.DEATH_MONTH_AGE, False)
            db.setParam("@DEATH_DAY_AGE", clsDB.Enum_dbType.dbInt)
            db.setVal("@DEATH_DAY_AGE", pDeathPlusRec.DEATH_DAY_AGE, False)
            db.setParam("@AUTOPSY_CHK", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@AUTOPSY_CHK", pDeathPlusRec.AUTOPSY_CHK)
            db.setParam("@AUTOPSY_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@AUTOPSY_NO", pDeathPlusRec.AUTOPSY_NO)
            db.setParam("@DEATH_DIV", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DEATH_DIV", pDeathPlusRec.DEATH_DIV)
            db.setParam("@AFTER_OPE_DEATH_DIV", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@AFTER_OPE_DEATH_DIV", pDeathPlusRec.AFTER_OPE_DEATH_DIV)
            db.setParam("@DEATH_LCT_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DEATH_LCT_CD", pDeathPlusRec.DEATH_LCT_CD)
            db.setParam("@DEATH_LCT", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DEATH_LCT", pDeathPlusRec.DEATH_LCT)
            db.setParam("@DEATH_DISEASE1_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DEATH_DISEASE1_CD", pDeathPlusRec.DEATH_DISEASE1_CD)
            db.setParam("@DEATH_DISEASE1", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DEATH_DISEASE1", pDeathPlusRec.DEATH_DISEASE1)
            db.setParam("@DEATH_DISEASE2_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DEATH_DISEASE2_CD", pDeathPlusRec.DEATH_DISEASE2_CD)
            db.setParam("@DEATH_DISEASE2", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DEATH_DISEASE2", pDeathPlusRec.DEATH_DISEASE2)
            db.setParam("@DEATH_REMARKS", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DEATH_REMARKS", pDeathPlusRec.DEATH_REMARKS)
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            ' Same rule as the plain overload: the record's user code wins only when bLastUpdate
            ' is False and the code is non-empty.
            If (Not bLastUpdate) AndAlso (Not String.IsNullOrEmpty(pDeathPlusRec.LASTUPDUSER_CD)) Then
                db.setVal("@LASTUPDUSER_CD", pDeathPlusRec.LASTUPDUSER_CD)
            Else
                db.setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId)
            End If
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
            ' Same rule for the timestamp: with bLastUpdate True, or with the record holding
            ' Date.MinValue, Now() is written.
            If (Not bLastUpdate) AndAlso (Not pDeathPlusRec.LASTUPD_DT.Equals(Date.MinValue)) Then
                db.setVal("@LASTUPD_DT", pDeathPlusRec.LASTUPD_DT)
            Else
                db.setVal("@LASTUPD_DT", Now())
            End If

            ' Returns execNonQuery's result as the insert's Integer and leaves db open.
            Return db.execNonQuery(False)     'Insert SQL実行
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
