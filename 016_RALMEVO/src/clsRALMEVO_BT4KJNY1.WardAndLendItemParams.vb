' Reads and writes rows in two tables, LORRIRIA_WARD and LORRIRIA_LENDITM. Both are keyed by
' PATIENT_NO, HSP_HISTORY_NO and CH_NO. getWardData returns the ward rows for one key, highest
' WARD_SERIAL_NO first, using either its own clsDB or one the caller passes in. Each setSqlParam
' routine works on the caller's clsDB in a fixed order: statement text, then parameter
' declarations, then values, then execNonQuery in the same call. Their UPDATE statements keep a
' stored column when its parameter arrives as SQL NULL, but always overwrite LASTUPDUSER_CD and
' LASTUPD_DT.
Option Explicit On

Imports TELREMEX
Imports BRIVIVEL
Imports System.Data.SqlClient


Partial Public Class clsRALMEVO_BT4KJNY1
    Inherits clsRALMEVO_BT4

#Region " 0900 MTIテーブル設定 "

#Region " LORRIRIA_WARD "

    ''' <summary>
    ''' Returns an ArrayList of datWard objects for one patient, HSP_HISTORY_NO and CH_NO. The list
    ''' is created just before execQuery runs, so a normal return never yields Nothing. Any failure
    ''' reaches the caller as an exception rather than as a Nothing result. hspHistoryNo and chNo
    ''' arrive as strings but are bound to parameters declared as integers.
    ''' </summary>
    Private Function getWardData(ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String _
                                 , Optional ByVal pDb As clsDB = Nothing) As ArrayList

        ' Debug-level entry log, tagged with the runtime type name and this method's name from
        ' reflection.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, _
                    Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "入退院連携", "病棟情報取得 Start")

        ' cDB starts as Nothing so the Finally block can tell whether a connection was ever
        ' assigned, for example when the clsDB constructor throws.
        Dim cDB As TELREMEX.clsDB = Nothing
        ' The function's return variable is cleared first and only replaced by the new list when
        ' execution reaches the query step.
        getWardData = Nothing

        Try

            '初期値設定
            '入力DB取得
            If pDb Is Nothing Then

                ' With no connection supplied, this call builds its own clsDB from the shared
                ' configuration. It owns that connection, and the Finally block disposes it.
                cDB = New clsDB(clsSysMst.ctlConfigData, False)
            Else
                ' The read runs on the caller's connection, so it sees whatever state that
                ' connection carries. The caller remains responsible for disposing it.
                cDB = pDb
            End If

            ' The descending sort puts the largest serial first. For example, rows with
            ' WARD_SERIAL_NO 1, 2 and 3 come back as 3, 2, 1, so element 0 of the result is the
            ' highest-numbered ward entry.
            cDB.setSQL(" SELECT " &
                        " PATIENT_NO" &
                        ",HSP_HISTORY_NO" &
                        ",CH_NO" &
                        ",WARD_SERIAL_NO" &
                        ",MAIN_WARD_FLG" &
                        ",WARD_CD" &
                        ",WARD_START_DT" &
                        ",WARD_END_DT" &
                        ",WARD_DAYS" &
                        ",LASTUPDUSER_CD" &
                        ",LASTUPD_DT" &
                        " FROM LORRIRIA_WARD" &
                        " WHERE" &
                        "     PATIENT_NO      = @PATIENT_NO" &
                        " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" &
                        " AND CH_NO           = @CH_NO" &
                        " ORDER BY " &
                        " WARD_SERIAL_NO DESC", False)
            'パラメータ設定
            cDB.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' HSP_HISTORY_NO and CH_NO are declared as integers, matching how the write routines
            ' below declare the same key columns.
            cDB.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            cDB.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            '値設定
            cDB.setVal("@PATIENT_NO", patientNo)
            ' The string arguments are handed to integer-typed parameters unchanged; no conversion
            ' happens in this method.
            cDB.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            cDB.setVal("@CH_NO", chNo)
            ' execQuery fills this list with datWard instances built from the result rows.
            getWardData = New ArrayList
            '''' クエリー実行
            cDB.execQuery(GetType(datWard), getWardData, True)

        Catch ex As Exception
            ' A bare Throw rethrows with the original stack trace intact. The Finally block still
            ' runs before the exception leaves the method.
            Throw
        Finally
            ' The test is on pDb, not on cDB alone, so a caller-supplied connection is never
            ' disposed here. The cDB check covers the case where construction of a local
            ' connection failed.
            If pDb Is Nothing AndAlso cDB IsNot Nothing Then
                cDB.Dispose()
            End If
            ' Clearing the local reference after disposal leaves nothing pointing at the released
            ' connection.
            cDB = Nothing
        End Try


    End Function

    ''' <summary>
    ''' Sets the statement for one LORRIRIA_WARD action on the caller's pDb and runs it. tran is passed
    ''' straight through to execNonQuery. The caller owns pDb and it is not disposed here.
    ''' </summary>
    Protected Sub setSqlParam_LORRIRIA_WARD(ByVal pDb As clsDB, ByVal tran As Boolean, _
                                       ByVal sqlIdx As Enum_SqlIdx, _
                                       ByVal cliLORRIRIA_WARD As clsRALMEVO_LORRIRIA_WARD)

        ' Debug-level entry log for the ward write routine.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, _
                    Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "連携共通", "SQLパラメータ設定[医師情報] Start")
        Try
            ' Only eIns, eUpd and eDel set a statement. For any other sqlIdx no SQL, parameters or
            ' values are set here, yet execNonQuery below still runs on pDb as it stands.
            Select Case sqlIdx

                ' INSERT and UPDATE share one parameter list and one set of values because both
                ' statements use the same eleven placeholder names. Only the statement text
                ' differs.
                Case Enum_SqlIdx.eIns, Enum_SqlIdx.eUpd                                                                                          '検査【INSERT/UPDATE】

                    ' eIns writes a full new row. eUpd targets one row by the four-part key
                    ' including WARD_SERIAL_NO, and keeps MAIN_WARD_FLG through WARD_DAYS whenever
                    ' their parameter is NULL. For example, sending only WARD_END_DT changes that
                    ' column plus the last-update pair.
                    If sqlIdx = Enum_SqlIdx.eIns Then
                        '挿入クエリー
                        pDb.setSQL(" INSERT INTO LORRIRIA_WARD(" &
                                        " PATIENT_NO,HSP_HISTORY_NO,CH_NO,WARD_SERIAL_NO,MAIN_WARD_FLG,WARD_CD,WARD_START_DT,WARD_END_DT,WARD_DAYS,LASTUPDUSER_CD,LASTUPD_DT)" &
                                    " VALUES(" &
                                        " @PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@WARD_SERIAL_NO,@MAIN_WARD_FLG,@WARD_CD,@WARD_START_DT,@WARD_END_DT,@WARD_DAYS,@LASTUPDUSER_CD,@LASTUPD_DT)", False)
                    Else

                        '更新クエリー
                    pDb.setSQL(" UPDATE LORRIRIA_WARD SET" &
                                       " MAIN_WARD_FLG       = CASE WHEN @MAIN_WARD_FLG     IS NULL THEN MAIN_WARD_FLG      ELSE @MAIN_WARD_FLG    END " &
                                       ",WARD_CD             = CASE WHEN @WARD_CD           IS NULL THEN WARD_CD            ELSE @WARD_CD          END " &
                                       ",WARD_START_DT       = CASE WHEN @WARD_START_DT     IS NULL THEN WARD_START_DT      ELSE @WARD_START_DT    END " &
                                       ",WARD_END_DT         = CASE WHEN @WARD_END_DT       IS NULL THEN WARD_END_DT        ELSE @WARD_END_DT      END " &
                                       ",WARD_DAYS           = CASE WHEN @WARD_DAYS         IS NULL THEN WARD_DAYS          ELSE @WARD_DAYS        END " &
                                       ",LASTUPDUSER_CD      = @LASTUPDUSER_CD" &
                                       ",LASTUPD_DT          = @LASTUPD_DT" &
                                       " WHERE " &
                                       "     PATIENT_NO      = @PATIENT_NO" &
                                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" &
                                       " AND CH_NO           = @CH_NO" &
                                       " AND WARD_SERIAL_NO  = @WARD_SERIAL_NO", False)
                    End If

                    'パラメータ設定
                    pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    ' Parameter names must match the placeholders in both the INSERT and UPDATE
                    ' texts exactly; a name missing from either would break that statement.
                    pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@WARD_SERIAL_NO", clsDB.Enum_dbType.dbInt)
                    ' MAIN_WARD_FLG and WARD_DAYS are integer parameters, while WARD_CD and the
                    ' last-update user are nvarchar.
                    pDb.setParam("@MAIN_WARD_FLG", clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@WARD_CD", clsDB.Enum_dbType.dbNVarChar)
                    ' Both ward dates are DateTime parameters. A NULL WARD_END_DT on update leaves
                    ' the stored end date in place.
                    pDb.setParam("@WARD_START_DT", clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@WARD_END_DT", clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@WARD_DAYS", clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                    '値設定
                    pDb.setVal("@PATIENT_NO", cliLORRIRIA_WARD.PATIENT_NO)
                    ' Values are read straight from the properties of cliLORRIRIA_WARD with no
                    ' conversion or validation here.
                    pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_WARD.HSP_HISTORY_NO)
                    pDb.setVal("@CH_NO", cliLORRIRIA_WARD.CH_NO)
                    ' WARD_SERIAL_NO is an inserted column for eIns but part of the WHERE key for
                    ' eUpd, so on update it selects the row rather than changing it.
                    pDb.setVal("@WARD_SERIAL_NO", cliLORRIRIA_WARD.WARD_SERIAL_NO)
                    pDb.setVal("@MAIN_WARD_FLG", cliLORRIRIA_WARD.MAIN_WARD_FLG)
                    pDb.setVal("@WARD_CD", cliLORRIRIA_WARD.WARD_CD)
                    pDb.setVal("@WARD_START_DT", cliLORRIRIA_WARD.WARD_START_DT)
                    pDb.setVal("@WARD_END_DT", cliLORRIRIA_WARD.WARD_END_DT)
                    pDb.setVal("@WARD_DAYS", cliLORRIRIA_WARD.WARD_DAYS)
                    ' The last-update user is taken from the shared login user on cliRALMEVO010F010
                    ' and not from cliLORRIRIA_WARD, so each write is credited to whoever is logged in.
                    pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                    ' The timestamp is taken per call from the local clock. Several rows written
                    ' one after another therefore carry slightly different LASTUPD_DT values.
                    pDb.setVal("@LASTUPD_DT", Date.Now)

                ' Deletion matches only the three-column key, so every ward row for that patient,
                ' admission and CH_NO is removed whatever its WARD_SERIAL_NO. For example, rows
                ' with serials 1, 2 and 3 are all deleted. The other fields of cliLORRIRIA_WARD
                ' are not read on this path.
                Case Enum_SqlIdx.eDel                                                                                                         '検査【DELETE】

                    '削除クエリー
                    pDb.setSQL("DELETE LORRIRIA_WARD " &
                                       " WHERE " &
                                       "     PATIENT_NO      = @PATIENT_NO" &
                                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" &
                                       " AND CH_NO           = @CH_NO", False)

                    'パラメータ設定
                    pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    ' Only the three key parameters are declared for DELETE, matching the three
                    ' placeholders in its WHERE clause.
                    pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                    '値設定
                    pDb.setVal("@PATIENT_NO", cliLORRIRIA_WARD.PATIENT_NO)
                    ' The same key properties used by INSERT and UPDATE feed the DELETE, so a row
                    ' written through this routine can be removed with the same object.
                    pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_WARD.HSP_HISTORY_NO)
                    pDb.setVal("@CH_NO", cliLORRIRIA_WARD.CH_NO)
            End Select
            'クエリー実行
            pDb.execNonQuery(tran)

        Catch ex As Exception
            ' The exception is rethrown unchanged. Whatever state pDb is left in after a failure
            ' is handled by the caller.
            Throw
        End Try

    End Sub


#End Region

#Region " 管理物 "


    ''' <summary>
    ''' Writes the single LORRIRIA_LENDITM row for one patient, admission and CH_NO on the caller's pDb.
    ''' The caller owns pDb and its transaction flag.
    ''' </summary>
    Private Sub setSqlParam_LORRIRIA_LENDITM(ByVal pDb As clsDB, ByVal tran As Boolean, ByVal sqlIdx As Enum_SqlIdx, ByVal cliLORRIRIA_LENDITM As clsRALMEVO_LORRIRIA_LENDITM)


        ' Debug-level entry log for the lending-item write routine.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, _
                              Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "管理物連携", "【管理物】SQLパラメータ設定 Start")

        Try

            ' Only eIns is tested, so every other sqlIdx value, eDel included, runs the UPDATE
            ' branch.
            If sqlIdx = Enum_SqlIdx.eIns Then  '挿入クエリー
                pDb.setSQL(" INSERT INTO LORRIRIA_LENDITM (" &
                              " PATIENT_NO,HSP_HISTORY_NO,CH_NO,RECORD_COUNT,RECORD_RECEIPT_DT,RECORD_RECIPIENT_CD,RECORD_KEEPLCT_CD,RECORD_ARG_STATUS_CD,RECORD_MNGSTATUS_CD,SUMMARY_COUNT,SUMMARY_RECEIPT_DT,SUMMARY_KEEPLCT_CD,SUMMARY_MAKER_CD,SUMMARY_MNGSTATUS_CD,OTHER1_COUNT,OTHER1_RECEIPT_DT,OTHER1_KEEPLCT_CD,OTHER1_MNGSTATUS_CD,OTHER2_COUNT,OTHER2_RECEIPT_DT,OTHER2_KEEPLCT_CD,OTHER2_MNGSTATUS_CD,OTHER3_COUNT,OTHER3_RECEIPT_DT,OTHER3_KEEPLCT_CD,OTHER3_MNGSTATUS_CD,SUMMARY_APPROVAL_DT,LASTUPDUSER_CD,LASTUPD_DT)" &
                              " VALUES(" &
                              " @PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@RECORD_COUNT,@RECORD_RECEIPT_DT,@RECORD_RECIPIENT_CD,@RECORD_KEEPLCT_CD,@RECORD_ARG_STATUS_CD,@RECORD_MNGSTATUS_CD,@SUMMARY_COUNT,@SUMMARY_RECEIPT_DT,@SUMMARY_KEEPLCT_CD,@SUMMARY_MAKER_CD,@SUMMARY_MNGSTATUS_CD,@OTHER1_COUNT,@OTHER1_RECEIPT_DT,@OTHER1_KEEPLCT_CD,@OTHER1_MNGSTATUS_CD,@OTHER2_COUNT,@OTHER2_RECEIPT_DT,@OTHER2_KEEPLCT_CD,@OTHER2_MNGSTATUS_CD,@OTHER3_COUNT,@OTHER3_RECEIPT_DT,@OTHER3_KEEPLCT_CD,@OTHER3_MNGSTATUS_CD,@SUMMARY_APPROVAL_DT,@LASTUPDUSER_CD,@LASTUPD_DT)", False)
            Else
                ' UPDATE matches on the three-column key alone, treating LORRIRIA_LENDITM as one
                ' row per key. Each column from RECORD_COUNT through SUMMARY_APPROVAL_DT keeps its
                ' stored value when its parameter is NULL. For example, an object with only
                ' OTHER2_COUNT and OTHER2_RECEIPT_DT set changes those two columns plus
                ' LASTUPDUSER_CD and LASTUPD_DT.
                pDb.setSQL("UPDATE LORRIRIA_LENDITM SET " &
                                      " RECORD_COUNT             = CASE WHEN @RECORD_COUNT          IS NULL THEN RECORD_COUNT           ELSE @RECORD_COUNT             END " &
                                      ",RECORD_RECEIPT_DT        = CASE WHEN @RECORD_RECEIPT_DT     IS NULL THEN RECORD_RECEIPT_DT      ELSE @RECORD_RECEIPT_DT        END " &
                                      ",RECORD_RECIPIENT_CD      = CASE WHEN @RECORD_RECIPIENT_CD   IS NULL THEN RECORD_RECIPIENT_CD    ELSE @RECORD_RECIPIENT_CD      END " &
                                      ",RECORD_KEEPLCT_CD        = CASE WHEN @RECORD_KEEPLCT_CD     IS NULL THEN RECORD_KEEPLCT_CD      ELSE @RECORD_KEEPLCT_CD        END " &
                                      ",RECORD_ARG_STATUS_CD     = CASE WHEN @RECORD_ARG_STATUS_CD  IS NULL THEN RECORD_ARG_STATUS_CD   ELSE @RECORD_ARG_STATUS_CD     END " &
                                      ",RECORD_MNGSTATUS_CD      = CASE WHEN @RECORD_MNGSTATUS_CD   IS NULL THEN RECORD_MNGSTATUS_CD    ELSE @RECORD_MNGSTATUS_CD      END " &
                                      ",SUMMARY_COUNT            = CASE WHEN @SUMMARY_COUNT         IS NULL THEN SUMMARY_COUNT          ELSE @SUMMARY_COUNT            END " &
                                      ",SUMMARY_RECEIPT_DT       = CASE WHEN @SUMMARY_RECEIPT_DT    IS NULL THEN SUMMARY_RECEIPT_DT     ELSE @SUMMARY_RECEIPT_DT       END " &
                                      ",SUMMARY_KEEPLCT_CD       = CASE WHEN @SUMMARY_KEEPLCT_CD    IS NULL THEN SUMMARY_KEEPLCT_CD     ELSE @SUMMARY_KEEPLCT_CD       END " &
                                      ",SUMMARY_MAKER_CD         = CASE WHEN @SUMMARY_MAKER_CD      IS NULL THEN SUMMARY_MAKER_CD       ELSE @SUMMARY_MAKER_CD         END " &
                                      ",SUMMARY_MNGSTATUS_CD     = CASE WHEN @SUMMARY_MNGSTATUS_CD  IS NULL THEN SUMMARY_MNGSTATUS_CD   ELSE @SUMMARY_MNGSTATUS_CD     END " &
                                      ",OTHER1_COUNT             = CASE WHEN @OTHER1_COUNT          IS NULL THEN OTHER1_COUNT           ELSE @OTHER1_COUNT             END " &
                                      ",OTHER1_RECEIPT_DT        = CASE WHEN @OTHER1_RECEIPT_DT     IS NULL THEN OTHER1_RECEIPT_DT      ELSE @OTHER1_RECEIPT_DT        END " &
                                      ",OTHER1_KEEPLCT_CD        = CASE WHEN @OTHER1_KEEPLCT_CD     IS NULL THEN OTHER1_KEEPLCT_CD      ELSE @OTHER1_KEEPLCT_CD        END " &
                                      ",OTHER1_MNGSTATUS_CD      = CASE WHEN @OTHER1_MNGSTATUS_CD   IS NULL THEN OTHER1_MNGSTATUS_CD    ELSE @OTHER1_MNGSTATUS_CD      END " &
                                      ",OTHER2_COUNT             = CASE WHEN @OTHER2_COUNT          IS NULL THEN OTHER2_COUNT           ELSE @OTHER2_COUNT             END " &
                                      ",OTHER2_RECEIPT_DT        = CASE WHEN @OTHER2_RECEIPT_DT     IS NULL THEN OTHER2_RECEIPT_DT      ELSE @OTHER2_RECEIPT_DT        END " &
                                      ",OTHER2_KEEPLCT_CD        = CASE WHEN @OTHER2_KEEPLCT_CD     IS NULL THEN OTHER2_KEEPLCT_CD      ELSE @OTHER2_KEEPLCT_CD        END " &
                                      ",OTHER2_MNGSTATUS_CD      = CASE WHEN @OTHER2_MNGSTATUS_CD   IS NULL THEN OTHER2_MNGSTATUS_CD    ELSE @OTHER2_MNGSTATUS_CD      END " &
                                      ",OTHER3_COUNT             = CASE WHEN @OTHER3_COUNT          IS NULL THEN OTHER3_COUNT           ELSE @OTHER3_COUNT             END " &
                                      ",OTHER3_RECEIPT_DT        = CASE WHEN @OTHER3_RECEIPT_DT     IS NULL THEN OTHER3_RECEIPT_DT      ELSE @OTHER3_RECEIPT_DT        END " &
                                      ",OTHER3_KEEPLCT_CD        = CASE WHEN @OTHER3_KEEPLCT_CD     IS NULL THEN OTHER3_KEEPLCT_CD      ELSE @OTHER3_KEEPLCT_CD        END " &
                                      ",OTHER3_MNGSTATUS_CD      = CASE WHEN @OTHER3_MNGSTATUS_CD   IS NULL THEN OTHER3_MNGSTATUS_CD    ELSE @OTHER3_MNGSTATUS_CD      END " &
                                      ",SUMMARY_APPROVAL_DT      = CASE WHEN @SUMMARY_APPROVAL_DT   IS NULL THEN SUMMARY_APPROVAL_DT    ELSE @SUMMARY_APPROVAL_DT      END " &
                                      ",LASTUPDUSER_CD           = @LASTUPDUSER_CD" &
                                      ",LASTUPD_DT               = @LASTUPD_DT" &
                                      " WHERE " &
                                      "     PATIENT_NO      = @PATIENT_NO" &
                                      " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" &
                                      " AND CH_NO           = @CH_NO", False)

            End If
            'パラメータ設定
            pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' One list of twenty-nine parameters serves both statements, matching the INSERT
            ' column list one for one and every placeholder in the UPDATE.
            pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            ' Types follow the column suffixes throughout: *_COUNT as int, *_DT as DateTime, and
            ' *_CD as nvarchar.
            pDb.setParam("@RECORD_COUNT", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@RECORD_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@RECORD_RECIPIENT_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@RECORD_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@RECORD_ARG_STATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@RECORD_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            ' The SUMMARY group has a maker code instead of the RECORD group's recipient and ARG
            ' status codes. Its approval date is declared separately further down.
            pDb.setParam("@SUMMARY_COUNT", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@SUMMARY_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@SUMMARY_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SUMMARY_MAKER_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SUMMARY_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            ' OTHER1, OTHER2 and OTHER3 share the same four-field shape: count, receipt date, keep
            ' location and management status.
            pDb.setParam("@OTHER1_COUNT", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER1_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@OTHER1_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OTHER1_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OTHER2_COUNT", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER2_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@OTHER2_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OTHER2_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OTHER3_COUNT", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER3_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@OTHER3_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OTHER3_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            ' SUMMARY_APPROVAL_DT is declared apart from the other SUMMARY fields, and like them
            ' it is kept on update when NULL.
            pDb.setParam("@SUMMARY_APPROVAL_DT", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
            '値設定
            pDb.setVal("@PATIENT_NO", cliLORRIRIA_LENDITM.PATIENT_NO)
            pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_LENDITM.HSP_HISTORY_NO)
            pDb.setVal("@CH_NO", cliLORRIRIA_LENDITM.CH_NO)
            ' Values are copied straight from the properties of cliLORRIRIA_LENDITM. Any property
            ' left as NULL keeps the stored column on update, while for insert the row gets
            ' whatever the bound NULL produces.
            pDb.setVal("@RECORD_COUNT", cliLORRIRIA_LENDITM.RECORD_COUNT)
            pDb.setVal("@RECORD_RECEIPT_DT", cliLORRIRIA_LENDITM.RECORD_RECEIPT_DT)
            pDb.setVal("@RECORD_RECIPIENT_CD", cliLORRIRIA_LENDITM.RECORD_RECIPIENT_CD)
            pDb.setVal("@RECORD_KEEPLCT_CD", cliLORRIRIA_LENDITM.RECORD_KEEPLCT_CD)
            pDb.setVal("@RECORD_ARG_STATUS_CD", cliLORRIRIA_LENDITM.RECORD_ARG_STATUS_CD)
            pDb.setVal("@RECORD_MNGSTATUS_CD", cliLORRIRIA_LENDITM.RECORD_MNGSTATUS_CD)
            pDb.setVal("@SUMMARY_COUNT", cliLORRIRIA_LENDITM.SUMMARY_COUNT)
            pDb.setVal("@SUMMARY_RECEIPT_DT", cliLORRIRIA_LENDITM.SUMMARY_RECEIPT_DT)
            pDb.setVal("@SUMMARY_KEEPLCT_CD", cliLORRIRIA_LENDITM.SUMMARY_KEEPLCT_CD)
            pDb.setVal("@SUMMARY_MAKER_CD", cliLORRIRIA_LENDITM.SUMMARY_MAKER_CD)
            pDb.setVal("@SUMMARY_MNGSTATUS_CD", cliLORRIRIA_LENDITM.SUMMARY_MNGSTATUS_CD)
            pDb.setVal("@OTHER1_COUNT", cliLORRIRIA_LENDITM.OTHER1_COUNT)
            pDb.setVal("@OTHER1_RECEIPT_DT", cliLORRIRIA_LENDITM.OTHER1_RECEIPT_DT)
            pDb.setVal("@OTHER1_KEEPLCT_CD", cliLORRIRIA_LENDITM.OTHER1_KEEPLCT_CD)
            pDb.setVal("@OTHER1_MNGSTATUS_CD", cliLORRIRIA_LENDITM.OTHER1_MNGSTATUS_CD)
            pDb.setVal("@OTHER2_COUNT", cliLORRIRIA_LENDITM.OTHER2_COUNT)
            pDb.setVal("@OTHER2_RECEIPT_DT", cliLORRIRIA_LENDITM.OTHER2_RECEIPT_DT)
            pDb.setVal("@OTHER2_KEEPLCT_CD", cliLORRIRIA_LENDITM.OTHER2_KEEPLCT_CD)
            pDb.setVal("@OTHER2_MNGSTATUS_CD", cliLORRIRIA_LENDITM.OTHER2_MNGSTATUS_CD)
            pDb.setVal("@OTHER3_COUNT", cliLORRIRIA_LENDITM.OTHER3_COUNT)
            pDb.setVal("@OTHER3_RECEIPT_DT", cliLORRIRIA_LENDITM.OTHER3_RECEIPT_DT)
            pDb.setVal("@OTHER3_KEEPLCT_CD", cliLORRIRIA_LENDITM.OTHER3_KEEPLCT_CD)
            pDb.setVal("@OTHER3_MNGSTATUS_CD", cliLORRIRIA_LENDITM.OTHER3_MNGSTATUS_CD)
            pDb.setVal("@SUMMARY_APPROVAL_DT", cliLORRIRIA_LENDITM.SUMMARY_APPROVAL_DT)
            ' As with LORRIRIA_WARD, the last-update user is the logged-in user, not a value taken from
            ' cliLORRIRIA_LENDITM.
            pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
            ' Stamped from the local clock at the moment of this call, in the same way as the ward
            ' routine.
            pDb.setVal("@LASTUPD_DT", Date.Now)

            'クエリー実行
            pDb.execNonQuery(tran)

        Catch ex As Exception
            ' The exception is rethrown with its original stack trace. The caller decides what
            ' happens to pDb and any open transaction.
            Throw
        End Try

    End Sub

#End Region

#End Region

End Class
