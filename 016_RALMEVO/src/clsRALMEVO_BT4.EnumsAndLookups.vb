' Provides result, SQL-statement and update-kind codes plus three database helpers for a system
' integration flow. The helpers check whether a patient number exists in the basic info table,
' find a management item code's row position in an already loaded master table, and insert or
' update a per-department consultation row. Each helper drives the passed clsDB object in the same
' order: set the SQL, declare each parameter's type, assign its value, then execute. The check
' query uses the Da-suffixed calls, while the consultation write uses the plain calls and
' execNonQuery.
Option Strict On

Imports System.Reflection
Imports TELREMEX.clsSysMst
Imports BRIVIVEL
Imports TELREMEX

Partial Public Class clsRALMEVO_BT4
    Implements IDisposable

#Region "メンバー変数"

#End Region


#Region "定数"

#End Region

#Region "列挙"

    '実行戻り値
    Protected Enum Enum_ExeReturnFlg
        ''' <summary>
        ''' Values are explicit, so 0 means the process ran and the nonzero codes separate SQL
        ''' failures (1) from other processing failures (2).
        ''' </summary>
        eSqlError = 1   'SQLエラー
        eError = 2      '処理エラー
        eExecute = 0    '処理実行
    End Enum

    'SQL文実行インデックス
    Protected Enum Enum_SqlIdx
        ''' <summary>
        ''' eIns and eUpd take 1 and 2 implicitly; setSqlParam_XTM_SUBJECT_CONSULTATION branches on
        ''' these values to choose its statement.
        ''' </summary>
        eDel = 0
        eIns
        eUpd
    End Enum

    '更新区分
    Protected Enum Enum_Upd
        eNomal = 0              '通常
        eChange                 '変換(変換の場合はつかわない「0」）
    End Enum

#End Region

    ''' <summary>
    ''' Is存在チェック 基本情報の件数．
    ''' </summary>
    ''' <param name="pDb">DBオブジェクト</param>
    ''' <param name="strPatient_No">患者番号</param>
    ''' <returns>ありはTrue、なしはFalse</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 　◇新規作成
    ''' </history>
    Public Function existBasicInfo(ByVal pDb As TELREMEX.clsDB, ByVal strPatient_No As String) As Boolean
        Dim dt As DataTable = Nothing

        Try
            ' A fresh table is created on every call, so no rows carry over from an earlier check.
            dt = New DataTable()
            pDb.setSQLDa(" SELECT " &
                         " PATIENT_NO" &
                         " FROM QUAVOTEC_BASICINFO" &
                         " WHERE PATIENT_NO = @PATIENT_NO", False)
            ' The parameter is declared with its type before its value is assigned, and both
            ' happen before execQueryDa.
            pDb.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            pDb.setValDa("@PATIENT_NO", strPatient_No)
            pDb.execQueryDa(dt)
            ' Any returned row counts as existing, so duplicate patient rows still give True and
            ' only zero rows give False.
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                Return True
            End If
            Return False

        Catch ex As Exception
            ' Exceptions are rethrown unchanged; the Finally block only drops the local table
            ' reference.
            Throw
        Finally
            dt = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns -1 when the code is empty, the 0-based row index on a match, and -1 with the error
    ''' outputs set when no row matches.
    ''' </summary>
    Protected Function chkCsvMNGITEM_CD(ByVal dtLTM_MNGITEM_ALL As DataTable, ByVal strMngItem_Cd As String, ByRef errFlg As String, ByRef errCode As String, ByRef errMsg As String) As Integer
        TELREMEX.clsSysMst.logEx(logLevel.NRM, "RALMEVO", Me.GetType.Name, MethodBase.GetCurrentMethod.Name, "システム連携", "連携共通", "連携項目の患者番号チェック Start")

        ' Starting at -1 and incrementing before each comparison makes the first row index 0. A
        ' match on the third row returns 2.
        Dim tblIndex As Integer = -1
        Dim targetRows As DataRow
        Try
            ' A null or empty code returns -1 without touching errFlg, errCode or errMsg. Callers
            ' can tell this case from a failed lookup only by those outputs.
            If String.IsNullOrEmpty(strMngItem_Cd) = True Then
                '管理物コードのデータがないとき
                Return -1
            Else
                '取得データの数だけ処理する
                For Each targetRows In dtLTM_MNGITEM_ALL.Rows
                    ' The column value is compared as a case-sensitive string, and the first
                    ' matching row wins when codes repeat.
                    tblIndex += 1

                    '管理物コードを比較する
                    If targetRows.Item(CST_ITM_MNGITEM_CD).ToString = strMngItem_Cd Then
                        '一致した場合はその時点を返す 
                        Return tblIndex
                    End If
                Next

                ' Reached only after every row failed to match. The message has the searched code
                ' appended in brackets, e.g. "[A01]".
                errFlg = "1"
                errCode = "E0036"
                errMsg = cliClsMsg.getMessage(errCode, New String() {"管理物コードが管理物マスタ", Nothing}) & "[" & strMngItem_Cd & "]"

            End If

            Return -1
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' SQLパラメータ設定 科別受診情報マスタ．
    ''' </summary>
    ''' <param name="pDb">DBオブジェクト</param>
    ''' <param name="tran">トランザクション有無</param>
    ''' <param name="sqlIdx">SQL実行インデックス</param>
    ''' <param name="cliSubjectConsultation">科別受診情報オブジェクト</param>
    ''' <remarks></remarks>
    ''' <history>
    ''' 　◇新規作成
    ''' </history>
    Protected Sub setSqlParam_XTM_SUBJECT_CONSULTATION(ByVal pDb As TELREMEX.clsDB,
                                                       ByVal tran As Boolean,
                                                       ByVal sqlIdx As Enum_SqlIdx,
                                                       ByVal cliSubjectConsultation As BRIVIVEL.clsXTM_SUBJECT_CONSULTATION)

        TELREMEX.clsSysMst.logEx(logLevel.NRM, "RALMEVO", Me.GetType.Name, MethodBase.GetCurrentMethod.Name, "システム連携", "連携共通", "SQLパラメータ設定[科別受診情報] Start")
        Try
            'SQLごとにパラメータを設定する
            Select Case sqlIdx
                ' For eDel this method sets no SQL and no parameters before the execution step.
                Case Enum_SqlIdx.eDel
                Case Enum_SqlIdx.eIns, Enum_SqlIdx.eUpd
                    ' INSERT writes @LASTHSPVST_DT into FINALHSPVST_DT. UPDATE finds the row by
                    ' patient number and department, and its CASE expressions keep a column's
                    ' stored value when the matching parameter is null. The user and timestamp
                    ' columns are always overwritten.
                    If sqlIdx = Enum_SqlIdx.eIns Then
                        pDb.setSQL(" INSERT INTO XTM_SUBJECT_CONSULTATION( " &
                                   "PATIENT_NO," &
                                   "DEPT_CD," &
                                   "FIRSTHSPVST_DT," &
                                   "SECOND_LASTHSPVST_DT," &
                                   "FINALHSPVST_DT," &
                                   "LASTUPDUSER_CD," &
                                   "LASTUPD_DT) VALUES( " &
                                   "@PATIENT_NO," &
                                   "@DEPT_CD," &
                                   "@FIRSTHSPVST_DT," &
                                   "@SECOND_LASTHSPVST_DT," &
                                   "@LASTHSPVST_DT," &
                                   "@LASTUPDUSER_CD," &
                                   "@LASTUPD_DT)", False)
                    Else
                        'UPDATE
                        pDb.setSQL(" UPDATE XTM_SUBJECT_CONSULTATION SET " &
                                   " DEPT_CD              = CASE WHEN @DEPT_CD               IS NULL THEN DEPT_CD                ELSE @DEPT_CD              END ," &
                                   "FIRSTHSPVST_DT       = CASE WHEN @FIRSTHSPVST_DT        IS NULL THEN FIRSTHSPVST_DT         ELSE @FIRSTHSPVST_DT       END ," &
                                   "SECOND_LASTHSPVST_DT = CASE WHEN @SECOND_LASTHSPVST_DT  IS NULL THEN SECOND_LASTHSPVST_DT   ELSE @SECOND_LASTHSPVST_DT END ," &
                                   "FINALHSPVST_DT       = CASE WHEN @LASTHSPVST_DT         IS NULL THEN FINALHSPVST_DT         ELSE @LASTHSPVST_DT        END ," &
                                   "LASTUPDUSER_CD       = @LASTUPDUSER_CD," &
                                   "LASTUPD_DT           = @LASTUPD_DT" &
                                   " WHERE      PATIENT_NO      = @PATIENT_NO" &
                                   " AND DEPT_CD = @DEPT_CD", False)

                    End If
                    ' One set of seven parameters serves both statements, so every name here must
                    ' match a placeholder in either SQL text.
                    pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DEPT_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@FIRSTHSPVST_DT", clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@SECOND_LASTHSPVST_DT", clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@LASTHSPVST_DT", clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                    pDb.setVal("@PATIENT_NO", cliSubjectConsultation.PATIENT_NO)
                    pDb.setVal("@DEPT_CD", cliSubjectConsultation.DEPT_CD)
                    pDb.setVal("@FIRSTHSPVST_DT", cliSubjectConsultation.FIRSTHSPVST_DT)
                    pDb.setVal("@SECOND_LASTHSPVST_DT", cliSubjectConsultation.SECOND_LASTHSPVST_DT)
                    pDb.setVal("@LASTHSPVST_DT", cliSubjectConsultation.LASTHSPVST_DT)
                    ' The audit values come from the current login ID and the local clock at the
                    ' moment the parameters are set.
                    pDb.setVal("@LASTUPDUSER_CD", getLoginId())
                    pDb.setVal("@LASTUPD_DT", Date.Now)


            End Select

            'SQL実行
            pDb.execNonQuery(tran)
        Catch ex As Exception
            ' Database errors from execution propagate to the caller unchanged.
            Throw
        End Try

    End Sub

End Class
