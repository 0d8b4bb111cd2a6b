' Reads and reassigns the doctor in charge of a hospital stay across three tables:
' LORRIRIA_DOCTOR, LORRIRIA_CH and LORRIRIA_HSP. getMain_Doctor and getDoctor_Div_Cd each open
' their own TELREMEX.clsDB for a single read. updMain_Doctor and the helpers it calls run on a
' clsDB the caller passes in. updMain_Doctor drives the write path in a fixed order: look up a
' division code, delete and reinsert the LORRIRIA_DOCTOR row, read the billing row's main
' department flag, update the billing row, and then update the stay row only when that flag is
' "-1". Every query follows the same pattern: build the SQL with setSQL, declare and fill named
' parameters, then run execQuery or execNonQuery.
Option Strict On
Option Explicit On

Imports System.Data.SqlClient

''' <summary>
''' 入院に関する担当医情報を取得、更新するクラス
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class clsMAIN_DOCTOR : Implements IDisposable

    ''' <summary>
    ''' Set by Dispose; nothing outside the two Dispose methods reads or writes it.
    ''' </summary>
    Protected disposed As Boolean = False

    ''' <summary>
    ''' Only marks the instance as disposed. The class keeps no connection of its own, because the
    ''' methods that open one close it in a Using block, and the rest work on the caller's clsDB.
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If (Not disposed = True) Then
        End If
        '終了済み
        disposed = True
    End Sub

    'Dispose
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Skips finalization for this instance; the class declares no finalizer, so disposal ends
        ' with the flag set above.
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' 担当医を取得する
    ''' </summary>
    ''' <param name="strPatient_No">患者番号</param>
    ''' <param name="iHsp_History_No">入院履歴番号</param>
    ''' <param name="iCh_No">会計番号</param>
    ''' <returns>担当医コード</returns>
    ''' <remarks></remarks>
    Public Function getMain_Doctor(ByVal strPatient_No As String, _
                                   ByVal iHsp_History_No As Integer, _
                                   ByVal iCh_No As Integer) As String

        ' Taken as the number of rows execQuery loaded into the list; zero means nothing matched.
        Dim iRet As Integer

        ' execQuery fills this list with datDOCTOR objects, one per row, and only the first is
        ' read.
        Dim alParamsDoctor As New ArrayList

        Try
            ' A fresh connection scoped to this one read, closed by Using even when the query
            ' throws. The lookup does not go through any caller's database object.
            Using cDB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                With cDB
                    ' A billing number of 0 reads the doctor from the stay itself in LORRIRIA_HSP. Any
                    ' other value reads it from that billing record in LORRIRIA_CH.
                    If (iCh_No = 0) Then
                        '(院内処方の)会計番号が0の場合
                        '入院情報から取得する
                        .setSQL("SELECT " & _
                                    " DOCTOR_CD" & _
                                " FROM " & _
                                    "LORRIRIA_HSP" & _
                                " WHERE " & _
                                    "PATIENT_NO = @PATIENT_NO" & _
                                "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)
                        ' Each parameter is declared with its type before its value is set, the
                        ' order every query in this class keeps. Integers are handed over as text
                        ' and typed by the declared dbInt.
                        .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@PATIENT_NO", strPatient_No)
                        .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setVal("@HSP_HISTORY_NO", iHsp_History_No.ToString)
                    Else
                        '会計情報から取得する
                        .setSQL("SELECT " & _
                                    " DOCTOR_CD" & _
                                " FROM " & _
                                    "LORRIRIA_CH" & _
                                " WHERE " & _
                                    "PATIENT_NO = @PATIENT_NO" & _
                                "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                                "   AND CH_NO = @CH_NO", False)
                        .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@PATIENT_NO", strPatient_No)
                        .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setVal("@HSP_HISTORY_NO", iHsp_History_No.ToString)
                        .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setVal("@CH_NO", iCh_No.ToString)
                    End If
                    iRet = .execQuery(GetType(datDOCTOR), alParamsDoctor, True)
                    ' OrElse short-circuits, so Item(0) is never touched when no row came back. A
                    ' row whose DOCTOR_CD is empty or null also gives Nothing, so callers cannot
                    ' tell it apart from a missing row.
                    If iRet = 0 OrElse String.IsNullOrEmpty(CType(alParamsDoctor.Item(0), datDOCTOR).DOCTOR_CD) Then
                        Return Nothing
                    End If
                    Return CType(alParamsDoctor.Item(0), datDOCTOR).DOCTOR_CD
                End With
            End Using
        Catch sqlEx As SqlException
            ' Throw on its own rethrows the same exception with its stack trace intact; these
            ' catches add no handling, so every database error reaches the caller.
            Throw
        Catch ex As Exception
            Throw
        Finally
            ' Runs after the return value has already been read from the list, so clearing the
            ' reference does not change the result.
            alParamsDoctor = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 主科診療科フラグを取得する
    ''' </summary>
    ''' <param name="db">データベースオブジェクト</param>
    ''' <param name="strPatient_No">患者番号</param>
    ''' <param name="iHsp_History_No">入院履歴番号</param>
    ''' <param name="iCh_No">会計番号</param>
    ''' <returns>主科診療科フラグ</returns>
    ''' <remarks></remarks>
    Public Function getMain_Dpm_Flg(ByVal db As TELREMEX.clsDB, _
                                    ByVal strPatient_No As String, _
                                    ByVal iHsp_History_No As Integer, _
                                    ByVal iCh_No As Integer) As String

        Dim iRet As Integer

        Dim alParamsDoctorMainDpmFlg As New ArrayList

        Try

            ' Uses the caller's db instead of opening a connection, so in updMain_Doctor this read
            ' goes through the same object that has just rewritten LORRIRIA_DOCTOR.
            With db
                ' Always reads the billing table, even when iCh_No is 0, unlike getMain_Doctor.
                .setSQL("SELECT " & _
                            " MAIN_DPM_FLG" & _
                        " FROM " & _
                            "LORRIRIA_CH" & _
                        " WHERE " & _
                            "PATIENT_NO = @PATIENT_NO" & _
                        "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                        "   AND CH_NO = @CH_NO", False)
                .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", strPatient_No)
                .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", iHsp_History_No.ToString)
                .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setVal("@CH_NO", iCh_No.ToString)
                iRet = .execQuery(GetType(datDOCTOR_MAIN_DPM_FLG), alParamsDoctorMainDpmFlg, True)
                ' MAIN_DPM_FLG passes through CStr before the emptiness test. A missing row or an
                ' empty flag gives Nothing, which updMain_Doctor turns into return code 2.
                If iRet = 0 OrElse String.IsNullOrEmpty(CStr(CType(alParamsDoctorMainDpmFlg.Item(0), datDOCTOR_MAIN_DPM_FLG).MAIN_DPM_FLG)) Then
                    Return Nothing
                End If
                Return CStr(CType(alParamsDoctorMainDpmFlg.Item(0), datDOCTOR_MAIN_DPM_FLG).MAIN_DPM_FLG)
            End With

        Catch sqlEx As SqlException
            Throw
        Catch ex As Exception
            Throw
        Finally
            alParamsDoctorMainDpmFlg = Nothing
        End Try


    End Function

    ''' <summary>
    ''' 担当医を更新する
    ''' </summary>
    ''' <param name="db">データベースオブジェクト</param>
    ''' <param name="strPatient_No">患者番号</param>
    ''' <param name="iHsp_History_No">入院履歴番号</param>
    ''' <param name="iCh_No">会計番号</param>
    ''' <returns>失敗時「0」以外を返す</returns>
    ''' <remarks></remarks>
    Public Function updMain_Doctor(ByVal db As TELREMEX.clsDB, _
                                   ByVal strPatient_No As String, _
                                   ByVal iHsp_History_No As Integer, _
                                   ByVal iCh_No As Integer, _
                                   ByVal strDoctor_Cd As String, _
                                   ByVal strUserId As String) As Integer

        Dim strDoctor_Div_Cd As String
        Dim strMain_Dpm_Flg As String

        ' Return codes are 0 for success, 1 when no doctor division code exists, 9 when the
        ' LORRIRIA_DOCTOR rewrite fails, 2 when the main department flag is missing or no billing row
        ' matched, and 3 when no hospitalization row matched.
        Try
            '診療科区分取得
            strDoctor_Div_Cd = getDoctor_Div_Cd()
            ' Checked before anything is written, so a missing division code (return 1) leaves all
            ' three tables untouched.
            If String.IsNullOrEmpty(strDoctor_Div_Cd) Then Return 1

            With db
                ' From here on each step writes through db. An early return after the delete or
                ' insert leaves those writes in place, since nothing in this method undoes them.
                Try
                    '担当医の情報(LORRIRIA_DOCTOR)を削除する
                    If Not delDoctor(db, strPatient_No, iHsp_History_No, iCh_No) Then
                        ' The delete runs before the insert so that exactly one serial-1 row
                        ' remains for this patient, stay and billing number; without it, a
                        ' repeated call would add a further row.
                        Return 9
                    End If

                    '担当医の情報(LORRIRIA_DOCTOR)を作成する
                    If Not insDoctor(db, strPatient_No, iHsp_History_No, iCh_No, strDoctor_Cd, strDoctor_Div_Cd, strUserId) Then
                        Return 9
                    End If

                    '担当医所属科区分取得
                    strMain_Dpm_Flg = getMain_Dpm_Flg(db, strPatient_No, iHsp_History_No, iCh_No)
                    ' The flag is read after the LORRIRIA_DOCTOR rewrite but before any billing or
                    ' stay update, so a missing flag stops the call with LORRIRIA_CH and
                    ' LORRIRIA_HSP unchanged.
                    If String.IsNullOrEmpty(strMain_Dpm_Flg) Then
                        Return 2
                    End If

                    '会計情報更新
                    If Not updCh_Doctor_Cd(db, strPatient_No, iHsp_History_No, iCh_No, strDoctor_Cd, strUserId) Then
                        ' updCh_Doctor_Cd gives False when no billing row matched, so a missing
                        ' billing row also yields 2.
                        Return 2
                    End If
                    ' Example: flag "-1" updates LORRIRIA_CH, then LORRIRIA_HSP, and returns 0.
                    ' Any other non-empty flag updates only LORRIRIA_CH and returns 0, leaving the
                    ' stay's doctor unchanged.
                    If strMain_Dpm_Flg = "-1" Then
                        '主科の場合
                        If Not updHsp_Doctor_Cd(db, strPatient_No, iHsp_History_No, iCh_No, strDoctor_Cd, strUserId) Then
                            ' Reached only on the main department path when no LORRIRIA_HSP row
                            ' matched; the billing update before it has already been written.
                            Return 3
                        End If
                    End If

                    Return 0
                Catch sqlEx As SqlException
                    Throw
                Catch ex As Exception
                    Throw
                End Try
            End With
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 診療科区分を取得する
    ''' </summary>
    ''' <returns>診療科区分(MINコード)</returns>
    ''' <remarks></remarks>
    Private Function getDoctor_Div_Cd() As String

        Dim iRet As Integer
        '取得データ用
        Dim alParamsDoctorDiv As New ArrayList

        Try
            ' Opens its own connection, so this read happens outside the caller's db even when
            ' updMain_Doctor calls it.
            Using cDB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                With cDB
                    ' MIN without GROUP BY returns one row even when MTM_DOCTOR_DIV is empty, and
                    ' its value is then null; the emptiness check below turns that into Nothing.
                    ' The table is read without any filter, so every patient and doctor gets the
                    ' same code.
                    .setSQL("SELECT " & _
                                " MIN(DOCTOR_DIV_CD) AS DOCTOR_DIV_CD" & _
                            " FROM " & _
                                "MTM_DOCTOR_DIV", False)
                    iRet = .execQuery(GetType(datDOCTOR_DIV), alParamsDoctorDiv, True)
                    ' The iRet = 0 guard still protects Item(0), although the aggregate normally
                    ' yields one row.
                    If iRet = 0 OrElse String.IsNullOrEmpty(CType(alParamsDoctorDiv.Item(0), datDOCTOR_DIV).DOCTOR_DIV_CD) Then
                        Return Nothing
                    End If
                    Return CType(alParamsDoctorDiv.Item(0), datDOCTOR_DIV).DOCTOR_DIV_CD
                End With
            End Using
        Catch sqlEx As SqlException
            Throw
        Catch ex As Exception
            Throw
        Finally
            alParamsDoctorDiv = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 担当医の情報(LORRIRIA_DOCTOR)を削除する
    ''' </summary>
    ''' <param name="db">データベースオブジェクト</param>
    ''' <param name="strPatient_No">患者番号</param>
    ''' <param name="iHsp_History_No">入院履歴番号</param>
    ''' <param name="iCh_No">会計番号</param>
    ''' <returns>成否</returns>
    ''' <remarks></remarks>
    Private Function delDoctor(ByVal db As TELREMEX.clsDB, _
                               ByVal strPatient_No As String, _
                               ByVal iHsp_History_No As Integer, _
                               ByVal iCh_No As Integer) As Boolean

        Dim iRet As Integer

        Try

            With db
                .setSQL("DELETE FROM LORRIRIA_DOCTOR" & _
                        " WHERE PATIENT_NO = @PATIENT_NO" & _
                        "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                        "   AND CH_NO = @CH_NO", False)
                .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", strPatient_No)
                .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", iHsp_History_No.ToString)
                .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setVal("@CH_NO", iCh_No.ToString)
                ' The affected row count is not examined. Deleting zero rows, as happens when no
                ' doctor row exists yet, still counts as success.
                iRet = .execNonQuery(False)
                Return True
            End With

        Catch sqlEx As SqlException
            Throw
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 担当医の情報(LORRIRIA_DOCTOR)を作成する
    ''' </summary>
    ''' <param name="db">データベースオブジェクト</param>
    ''' <param name="strPatient_No">患者番号</param>
    ''' <param name="iHsp_History_No">入院履歴番号</param>
    ''' <param name="iCh_No">会計番号</param>
    ''' <param name="strDoctor_Cd">担当医コード</param>
    ''' <param name="strDoctor_Div_Cd">診療科区分</param>
    ''' <returns>成否</returns>
    ''' <remarks>数量は、１で作成する</remarks>
    Private Function insDoctor(ByVal db As TELREMEX.clsDB, _
                           ByVal strPatient_No As String, _
                           ByVal iHsp_History_No As Integer, _
                           ByVal iCh_No As Integer, _
                           ByVal strDoctor_Cd As String, _
                           ByVal strDoctor_Div_Cd As String, _
                           ByVal strUserId As String) As Boolean

        Dim iRet As Integer

        Try

            With db
                .setSQL("INSERT INTO LORRIRIA_DOCTOR ( " & _
                            " PATIENT_NO, " & _
                            " HSP_HISTORY_NO, " & _
                            " CH_NO, " & _
                            " DOCTOR_SERIAL_NO, " & _
                            " MAIN_DOCTOR_FLG, " & _
                            " DOCTOR_DIV, " & _
                            " DOCTOR_CD, " & _
                            " LASTUPDUSER_CD, " & _
                            " LASTUPD_DT" & _
                        " ) VALUES ( " & _
                            " @PATIENT_NO, " & _
                            " @HSP_HISTORY_NO, " & _
                            " @CH_NO, " & _
                            " @DOCTOR_SERIAL_NO, " & _
                            " @MAIN_DOCTOR_FLG, " & _
                            " @DOCTOR_DIV, " & _
                            " @DOCTOR_CD, " & _
                            " @LASTUPDUSER_CD, " & _
                            " @LASTUPD_DT" & _
                        " )", False)

                .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", strPatient_No)
                .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", iHsp_History_No.ToString)
                .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setVal("@CH_NO", iCh_No.ToString)
                .setParam("@DOCTOR_SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                ' The new row is always serial number 1 with MAIN_DOCTOR_FLG -1, whatever the
                ' deleted rows held.
                .setVal("@DOCTOR_SERIAL_NO", 1.ToString)
                .setParam("@MAIN_DOCTOR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setVal("@MAIN_DOCTOR_FLG", "-1")
                .setParam("@DOCTOR_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' The division code comes from getDoctor_Div_Cd, which is the table-wide minimum
                ' and not tied to the chosen doctor.
                .setVal("@DOCTOR_DIV", strDoctor_Div_Cd)
                .setParam("@DOCTOR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@DOCTOR_CD", strDoctor_Cd)
                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", strUserId)
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                ' Each update takes its own Now, so LORRIRIA_DOCTOR, LORRIRIA_CH and LORRIRIA_HSP timestamps from
                ' one call can differ slightly.
                .setVal("@LASTUPD_DT", Now)

                ' Success is reported whenever the insert does not throw; the row count is not
                ' checked.
                iRet = .execNonQuery(False)

                Return True

            End With

        Catch sqlEx As SqlException
            Throw
        Catch ex As Exception
            Throw
        End Try

    End Function


    ''' <summary>
    ''' 会計情報の担当医を更新する
    ''' </summary>
    ''' <param name="db">データベースオブジェクト</param>
    ''' <param name="strPatient_No">患者番号</param>
    ''' <param name="iHsp_History_No">入院履歴番号</param>
    ''' <param name="iCh_No">会計番号</param>
    ''' <param name="strDoctor_Cd">担当医コード</param>
    ''' <returns>成否</returns>
    ''' <remarks></remarks>
    Private Function updCh_Doctor_Cd(ByVal db As TELREMEX.clsDB, _
                                   ByVal strPatient_No As String, _
                                   ByVal iHsp_History_No As Integer, _
                                   ByVal iCh_No As Integer, _
                                   ByVal strDoctor_Cd As String, _
                                   ByVal strUserId As String) As Boolean

        Dim iRet As Integer

        Try

            With db
                ' Matches the billing row on patient, stay and billing number together; with no
                ' match, no row changes.
                .setSQL("UPDATE LORRIRIA_CH SET " & _
                            " DOCTOR_CD = @DOCTOR_CD, " & _
                            " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
                            " LASTUPD_DT = @LASTUPD_DT" & _
                        " WHERE PATIENT_NO = @PATIENT_NO" & _
                        "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                        "   AND CH_NO = @CH_NO", False)
                .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", strPatient_No)
                .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", iHsp_History_No.ToString)
                .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setVal("@CH_NO", iCh_No.ToString)
                .setParam("@DOCTOR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@DOCTOR_CD", strDoctor_Cd)
                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", strUserId)
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setVal("@LASTUPD_DT", Now)

                iRet = .execNonQuery(False)
                ' Example: zero affected rows returns False, which updMain_Doctor reports as 2;
                ' one or more returns True.
                If iRet > 0 Then Return True
                Return False

            End With

        Catch sqlEx As SqlException
            Throw
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 入院費情報の担当医を更新する
    ''' </summary>
    ''' <param name="db">データベースオブジェクト</param>
    ''' <param name="strPatient_No">患者番号</param>
    ''' <param name="iHsp_History_No">入院履歴番号</param>
    ''' <param name="iCh_No">会計番号</param>
    ''' <param name="strDoctor_Cd">担当医コード</param>
    ''' <returns>成否</returns>
    ''' <remarks></remarks>
    Private Function updHsp_Doctor_Cd(ByVal db As TELREMEX.clsDB, _
                                      ByVal strPatient_No As String, _
                                      ByVal iHsp_History_No As Integer, _
                                      ByVal iCh_No As Integer, _
                                      ByVal strDoctor_Cd As String, _
                                      ByVal strUserId As String) As Boolean

        Dim iRet As Integer

        Try

            With db
                ' Filters by patient and stay only, so the stay row is updated whichever billing
                ' number led to the call.
                .setSQL("UPDATE LORRIRIA_HSP SET " & _
                        " DOCTOR_CD = @DOCTOR_CD, " & _
                        " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
                        " LASTUPD_DT = @LASTUPD_DT" & _
                        " WHERE PATIENT_NO = @PATIENT_NO" & _
                        "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)
                .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", strPatient_No)
                .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", iHsp_History_No.ToString)
                .setParam("@DOCTOR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@DOCTOR_CD", strDoctor_Cd)
                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", strUserId)
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setVal("@LASTUPD_DT", Now)

                iRet = .execNonQuery(False)
                ' Zero affected rows returns False, which updMain_Doctor reports as 3.
                If iRet > 0 Then Return True
                Return False

            End With

        Catch sqlEx As SqlException
            Throw
        Catch ex As Exception
            Throw
        End Try

    End Function

End Class
