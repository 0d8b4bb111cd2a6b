' Builds the disease work rows for a patient list report. After the base work-data step succeeds,
' and only when the second make-work flag is set, it clears this host's MTW_SEARCH_DISEASE rows
' and refills them in three insert passes. The passes copy stay diseases for some patients, then
' first and second death causes for others. setSql2 loads one statement and its parameters into
' the shared clsDB, and setWorkData runs it before loading the next one. getDeathLctCd supplies
' the location code that decides which patients go to which pass, and row counts carry DSPORDER on
' from one pass to the next.
Option Strict On
Option Explicit On

Imports TELREMEX
Imports System.Data.SqlClient
Imports System.Math
Imports System.Windows.Forms

''' <summary>
''' Extends MRP030R000 with a second work-table step. The constructor keeps that step's flag and
''' search number, and setWorkData runs the step after the base step.
''' </summary>
Public Class MRP030R030
    Inherits MRP030R000

#Region "Constants"
    '-----------------------------
    ' 定数
    '-----------------------------
    ''' <summary>
    ''' ログ用クラス名
    ''' </summary>
    ''' <remarks></remarks>
    Private Const CST_LOG_CLASS As String = "患者基本情報一覧表（死因一覧）"

#End Region

#Region "Enum"
    ''' <summary>
    ''' SQL対象
    ''' </summary>
    ''' <remarks></remarks>
    Protected Enum ENUM_SQLTYPE2 As Byte
        ''' <summary>
        ''' setSql2 builds one statement for each member, and setWorkData runs them in the order
        ''' DEL, INS_1, INS_2, INS_3.
        ''' </summary>
        INS_1                 '1
        INS_2                 '2
        INS_3                '3
        DEL             '削除
    End Enum
#End Region

#Region "Variant"
    ''' <summary>
    ''' When False, setWorkData returns True right after the base step and leaves MTW_SEARCH_DISEASE
    ''' untouched.
    ''' </summary>
    Private pMakeWork2 As Boolean = False
    Private pSearchNo As Integer = 0
#End Region

#Region "Dispose"
    ''' <summary>
    ''' オブジェクトの後始末
    ''' </summary>
    ''' <param name="disposing"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The base Dispose call and the field resets run only on the disposing path. Assigning
        ' Nothing to these value-type fields sets them to False and 0.
        If disposing Then
            MyBase.Dispose(disposing)
            pMakeWork2 = Nothing
            pSearchNo = Nothing
        End If
    End Sub
#End Region

#Region "Init"
    ''' <summary>
    ''' pSearchNo is ByRef, but its Integer value is copied into the field here. A later change by
    ''' the caller is not seen by this object.
    ''' </summary>
    Public Sub New(ByVal pForm As frmBase, ByVal pPrint As Boolean, ByVal pDgv As DataGridView, ByVal pTitle As String, ByVal pPrivacy As Boolean, ByVal pMakeWork As Boolean, ByVal pMakeWork2 As Boolean, ByRef pSearchNo As Integer)
        MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork)
        Me.pMakeWork2 = pMakeWork2
        Me.pSearchNo = pSearchNo
    End Sub
#End Region

#Region "Method"
    ''' <summary>
    ''' Only loads SQL and binds parameters on db and never executes anything. The caller must run
    ''' execNonQuery before calling this again, because each call replaces the statement.
    ''' </summary>
    Private Sub setSql2(ByVal db As clsDB, ByRef type As ENUM_SQLTYPE2, ByVal DeathLctCd As String)
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                    "setSql2", "診療情報管理", CST_LOG_CLASS, "SQL文/パラメータ設定 START")

        ' Every exception is rethrown unchanged, so a failure here reaches setWorkData and its
        ' caller.
        Try
            With db
                Select Case type
                    ' Example: a patient's search results hold stays 1 and 2, with CH_NO 1 and 3
                    ' under stay 2. The inner query picks stay 2, the outer query picks CH_NO 3,
                    ' and only disease rows of stay 2, CH_NO 3 are copied.
                    Case ENUM_SQLTYPE2.INS_1

                        ' Per patient, takes the highest HSP_HISTORY_NO in this user's search
                        ' results, then the highest CH_NO within that stay. It copies every
                        ' LORRIRIA_DISEASE row for that patient, stay and CH_NO. Patients are limited
                        ' to those with no LORRIRIA_DEATH row whose DEATH_LCT_CD differs from the given
                        ' code. DSPORDER starts at 1.
                        .setSQL("INSERT INTO MTW_SEARCH_DISEASE ( " & _
                                                "HOST_NM," & _
                                                "DSPORDER," & _
                                                "PATIENT_NO," & _
                                                "HSP_HISTORY_NO," & _
                                                "CH_NO," & _
                                                "DISEASE_SERIAL_NO," & _
                                                "DISEASE_DIV," & _
                                                "DISEASE," & _
                                                "DISEASE_OUTCOME_CD," & _
                                                "DEATH_DISEASE_FLG," & _
                                                "ICD10_CD," & _
                                                "DEATH_CAUSE_FLG," & _
                                                "DIRECT_DEATH_DISEASE_FLG," & _
                                                "LASTUPDUSER_CD," & _
                                                "LASTUPD_DT" & _
                                            ") SELECT " & _
                                                "@HOST_NM," & _
                                                "ROW_NUMBER() OVER(ORDER BY d.PATIENT_NO,d.HSP_HISTORY_NO,d.CH_NO)," & _
                                                "d.PATIENT_NO," & _
                                                "d.HSP_HISTORY_NO," & _
                                                "d.CH_NO," & _
                                                "d.DISEASE_SERIAL_NO," & _
                                                "d.DISEASE_DIV," & _
                                                "d.DISEASE," & _
                                                "d.DISEASE_OUTCOME_CD," & _
                                                "d.DEATH_DISEASE_FLG," & _
                                                "d.ICD10_CD," & _
                                                "d.DEATH_CAUSE_FLG," & _
                                                "d.DIRECT_DEATH_DISEASE_FLG," & _
                                                "@LASTUPDUSER_CD," & _
                                                "@LASTUPD_DT " & _
                                            " FROM " & _
                                                "(SELECT MTT_SEARCH_RESULT.PATIENT_NO" & _
                                                "      ,MTT_SEARCH_RESULT.HSP_HISTORY_NO" & _
                                                "      ,MAX(MTT_SEARCH_RESULT.CH_NO) AS CH_NO " & _
                                                " FROM MTT_SEARCH_RESULT INNER JOIN " & _
                                                " (SELECT MTT_SEARCH_RESULT.PATIENT_NO" & _
                                                "      ,MAX(MTT_SEARCH_RESULT.HSP_HISTORY_NO) AS HSP_HISTORY_NO " & _
                                                " FROM MTT_SEARCH_RESULT WHERE MTT_SEARCH_RESULT.USER_CD    = @USER_CD  " & _
                                                " AND MTT_SEARCH_RESULT.SEARCH_NO  = @SEARCH_NO  " & _
                                                " AND MTT_SEARCH_RESULT.PATIENT_NO IN (" & _
                                                                                            "SELECT l.PATIENT_NO " & _
                                                                                            " FROM MTW_SEARCH_BASIC l" & _
                                                                                            "       LEFT JOIN LORRIRIA_DEATH AS D ON l.PATIENT_NO = d.PATIENT_NO AND @DEATH_LCT_CD <> d.DEATH_LCT_CD" & _
                                                                                            " WHERE l.HOST_NM =@HOST_NM  " & _
                                                                                            " AND d.PATIENT_NO IS NULL" & _
                                                                                            ")" & _
                                                " GROUP BY MTT_SEARCH_RESULT.PATIENT_NO) AS h " & _
                                                "   ON MTT_SEARCH_RESULT.PATIENT_NO     = h.PATIENT_NO  " & _
                                                " AND MTT_SEARCH_RESULT.HSP_HISTORY_NO = h.HSP_HISTORY_NO" & _
                                                " WHERE MTT_SEARCH_RESULT.USER_CD        = @USER_CD  " & _
                                                " AND MTT_SEARCH_RESULT.SEARCH_NO      = @SEARCH_NO" & _
                                                " GROUP BY MTT_SEARCH_RESULT.PATIENT_NO " & _
                                                "        ,MTT_SEARCH_RESULT.HSP_HISTORY_NO) AS w " & _
                                            "      INNER JOIN LORRIRIA_DISEASE d" & _
                                            " ON w.PATIENT_NO      = d.PATIENT_NO " & _
                                            "                              AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" & _
                                            "                               AND w.CH_NO           = d.CH_NO" _
                                    , False)
                        'パラメータ
                        .setParam("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        ' Binding the login ID limits MTT_SEARCH_RESULT to the current user's own
                        ' search results.
                        .setVal("@USER_CD", clsSysMst.getLoginId())
                        .setParam("@SEARCH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setVal("@SEARCH_NO", pSearchNo)

                        '2012/3/6 前回資料ルール変更
                    Case ENUM_SQLTYPE2.INS_2
                        ' Adds one row per death record that has a first cause code.
                        ' HSP_HISTORY_NO and CH_NO are 0 because the row comes from LORRIRIA_DEATH
                        ' rather than from a stay. DISEASE_SERIAL_NO 1 marks the first cause, and
                        ' DSPORDER continues after @SEQ.
                        .setSQL("INSERT INTO MTW_SEARCH_DISEASE ( " & _
                                "HOST_NM," & _
                                "DSPORDER," & _
                                "PATIENT_NO," & _
                                "HSP_HISTORY_NO," & _
                                "CH_NO," & _
                                "DISEASE_SERIAL_NO," & _
                                "DISEASE," & _
                                "ICD10_CD," & _
                                "DIRECT_DEATH_DISEASE_FLG," & _
                                "LASTUPDUSER_CD," & _
                                "LASTUPD_DT" & _
                            ") SELECT " & _
                                "@HOST_NM," & _
                                "ROW_NUMBER() OVER(ORDER BY d.PATIENT_NO) + @SEQ," & _
                                "d.PATIENT_NO," & _
                                "0," & _
                                "0," & _
                                "1," & _
                                "d.DEATH_DISEASE1," & _
                                "d.DEATH_DISEASE1_CD," & _
                                "@FLG_ON," & _
                                "@LASTUPDUSER_CD," & _
                                "@LASTUPD_DT " & _
                            " FROM" & _
                                " MTW_SEARCH_BASIC AS l" & _
                                "       INNER JOIN LORRIRIA_DEATH AS D" & _
                                " ON l.PATIENT_NO = d.PATIENT_NO" & _
                            " WHERE l.HOST_NM      = @HOST_NM" & _
                                "   AND d.DEATH_LCT_CD <> @DEATH_LCT_CD" & _
                                "   AND d.DEATH_DISEASE1_CD Is NOT Null" _
                      , False)
                        ' The -1 passed as @FLG_ON is written to DIRECT_DEATH_DISEASE_FLG in this
                        ' pass and to DEATH_DISEASE_FLG in INS_3.
                        .setParam("@FLG_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setVal("@FLG_ON", -1, False)
                        ' Only declared here. setWorkData gives @SEQ its value after this call, so
                        ' the declaration must come first.
                        .setParam("@SEQ", TELREMEX.clsDB.Enum_dbType.dbInt)

                    ' Same as INS_2, but it reads the second cause columns, writes
                    ' DISEASE_SERIAL_NO 2, and puts the flag in DEATH_DISEASE_FLG. Patients with
                    ' no second cause code get no row.
                    Case ENUM_SQLTYPE2.INS_3
                        .setSQL("INSERT INTO MTW_SEARCH_DISEASE ( " & _
                                "HOST_NM," & _
                                "DSPORDER," & _
                                "PATIENT_NO," & _
                                "HSP_HISTORY_NO," & _
                                "CH_NO," & _
                                "DISEASE_SERIAL_NO," & _
                                "DISEASE," & _
                                "ICD10_CD," & _
                                "DEATH_DISEASE_FLG," & _
                                "LASTUPDUSER_CD," & _
                                "LASTUPD_DT" & _
                            ") SELECT " & _
                                "@HOST_NM," & _
                                "ROW_NUMBER() OVER(ORDER BY d.PATIENT_NO) + @SEQ," & _
                                "d.PATIENT_NO," & _
                                "0," & _
                                "0," & _
                                "2," & _
                                "d.DEATH_DISEASE2," & _
                                "d.DEATH_DISEASE2_CD," & _
                                "@FLG_ON," & _
                                "@LASTUPDUSER_CD," & _
                                "@LASTUPD_DT " & _
                            " FROM" & _
                                " MTW_SEARCH_BASIC AS l" & _
                                "       INNER JOIN LORRIRIA_DEATH AS D" & _
                                " ON l.PATIENT_NO = d.PATIENT_NO" & _
                            " WHERE l.HOST_NM      = @HOST_NM" & _
                                "   AND d.DEATH_LCT_CD <> @DEATH_LCT_CD" & _
                                "   AND d.DEATH_DISEASE2_CD IS NOT Null" _
                      , False)
                        .setParam("@FLG_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setVal("@FLG_ON", -1, False)
                        .setParam("@SEQ", TELREMEX.clsDB.Enum_dbType.dbInt)
                    ' Only @HOST_NM is used by this statement. The shared block below still binds
                    ' the other parameters for it.
                    Case ENUM_SQLTYPE2.DEL
                        '削除
                        .setSQL("DELETE FROM MTW_SEARCH_DISEASE WHERE HOST_NM = @HOST_NM", False)

                    ' Leaves without setting SQL or binding the shared parameters.
                    Case Else
                        Exit Sub
                End Select
                'パラメータ
                .setParam("@DEATH_LCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' INS_1 uses the code to exclude patients, while INS_2 and INS_3 use it to include
                ' them. A patient with a death row at a different location therefore gets
                ' death-cause rows instead of stay disease rows.
                .setVal("@DEATH_LCT_CD", DeathLctCd)
                .setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' Every statement filters or tags rows by this host name, so the delete and
                ' inserts only touch this host's work rows.
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                ' The time is read on each setSql2 call, so each pass gets its own LASTUPD_DT.
                .setVal("@LASTUPD_DT", DateTime.Now)
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Returns DEATH_LCT_CD from a MTM_DEATH_LCT row whose FIXED_CD is 1, or Nothing when no row
    ''' matches. Any exception is rethrown.
    ''' </summary>
    Private Function getDeathLctCd(ByVal db As clsDB) As String
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                    "getDeathLctCd", "診療情報管理", CST_LOG_CLASS, "院内死亡場所コード取得 START")
        Try
            Using dtm As New DataTable
                With db
                    .setSQLDa("SELECT TOP 1 DEATH_LCT_CD FROM MTM_DEATH_LCT WHERE FIXED_CD = @FIXED_CD", False)

                    .setParamDa("@FIXED_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@FIXED_CD", 1)

                    'SQLの実行
                    .execQueryDa(dtm)

                    ' An empty result returns Nothing instead of failing. setSql2 then binds
                    ' Nothing as @DEATH_LCT_CD.
                    If dtm.Rows.Count = 0 Then
                        Return Nothing
                    End If

                    ' A DBNull in the cell cannot be cast to String, so it throws. The Catch below
                    ' rethrows that exception.
                    Return CType(dtm.Rows(0)(0), String)

                End With
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' DB処理
    ''' </summary>
    ''' <param name="db"></param>
    ''' <remarks></remarks>
    Protected Overrides Function setWorkData(ByVal db As clsDB) As Boolean
        '親処理チェック
        If Not MyBase.setWorkData(db) Then Return False

        ' Reached only after the base step returned True; a False result from the base is passed
        ' back before any disease work starts.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
             "setWorkData", "診療情報管理", CST_LOG_CLASS, "ワークデータ作成 START")
        Try
            'MTW_SEARCH_DISEASEをインサート（前回以前）
            If Not pMakeWork2 Then Return True

            With db
                ' Clears this host's earlier rows first, so the DSPORDER values from the inserts
                ' are not mixed with leftover rows. The code argument is not used by the DELETE.
                setSql2(db, ENUM_SQLTYPE2.DEL, Nothing)
                .execNonQuery()

                ' Read once and passed to all three insert passes, so they split patients by the
                ' same code.
                Dim DeathLctCd As String = getDeathLctCd(db)

                setSql2(db, ENUM_SQLTYPE2.INS_1, DeathLctCd)
                ' The number of affected rows from INS_1 becomes the starting offset. INS_1
                ' numbers its own rows from 1.
                Dim lngCnt As Integer = .execNonQuery()

                setSql2(db, ENUM_SQLTYPE2.INS_2, DeathLctCd)
                ' Example: INS_1 inserted 5 rows, so @SEQ is 5 and INS_2 numbers its rows 6, 7, 8.
                ' If it inserts 3, lngCnt becomes 8.
                .setVal("@SEQ", lngCnt, False)
                lngCnt += .execNonQuery()

                setSql2(db, ENUM_SQLTYPE2.INS_3, DeathLctCd)
                .setVal("@SEQ", lngCnt, False)
                ' Continuing the example, INS_3 starts at 9. Its row count is not kept because no
                ' pass follows.
                .execNonQuery()

            End With
            ' True is returned only after all four statements ran without an exception.
            Return True

        Catch ex As Exception
            ' Rethrows with the original stack, so the caller decides how a failed pass is
            ' handled.
            Throw
        Finally
        End Try
    End Function
#End Region

End Class
