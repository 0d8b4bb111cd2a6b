' Reads, deletes and inserts LORRIRIA_DISEASE rows through the clsDB helper, keyed by patient
' number, admission history number, CH number and disease serial number. Each read builds a fixed
' parameterised SELECT and passes it through getSQL, which adds the ORDER BY tail chosen by the
' constructor wherever the text carries the marker. It then binds the key values and either maps
' rows into record objects in an ArrayList or fills a DataTable through the parallel Da calls on
' clsDB. The Plus reads also left-join four master tables for names, and they turn nine flag
' columns into display text taken from the check-box master by getCheckFlgDisp. Inserts accept a
' base record, a Plus record or a DataRow, convert the latter two to a base record first, and use
' a flag to decide the last-update user and time.
Option Explicit On
Option Strict On

Imports TELREMEX
Imports TELREMEX.clsConst
Imports TELREMEX.clsConst.Enum_CheckBox_Flg

''' <summary>
''' Data access for LORRIRIA_DISEASE rows. Each read comes in two overloads. One opens its own clsDB. The
''' other runs on a clsDB the caller passes in, so several calls can share one connection. The
''' delete and insert methods only accept a caller's clsDB. The sort order is fixed per instance
''' when it is constructed.
''' </summary>
Public NotInheritable Class clsLORRIRIA_DISEASE
    Implements IDisposable

#Region "プロパティ"
    'ソート順
    Private strOrderBy As String = "A.DISEASE_DIV, A.DISEASE_SERIAL_NO"

    ''' <summary>
    ''' 重複する呼び出しを検出するため
    ''' </summary>
    ''' <remarks></remarks>
    Protected disposed As Boolean = False

    ''' <summary>
    ''' 各インスタンス破棄時に呼び出し
    ''' </summary>
    ''' <param name="disposing"></param>
    ''' <remarks></remarks>
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        ' The disposing argument is not read. The method only records that disposal happened, so a
        ' second call to Dispose just sets the flag to True again and does nothing else.
        If Not Me.disposed Then
        End If
        Me.disposed = True
    End Sub

    ''' <summary>
    ''' IDisposable.Dispose をオーバーロード(
    ''' </summary>
    ''' <remarks></remarks>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        ' Dispose(True) has already run, so the flag is set before finalization is suppressed. The
        ' class declares no Finalize override, so this call changes nothing beyond following the
        ' usual IDisposable pattern.
        GC.SuppressFinalize(Me)
    End Sub

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' With this constructor strOrderBy keeps its initializer, so list queries sort by
    ''' A.DISEASE_DIV and then A.DISEASE_SERIAL_NO, after any fixed prefix in their ORDER BY.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

#End Region
    ''' <summary>
    ''' ソート順指定:MTM_DISEASE_DIV.DSPORDER -> LORRIRIA_DISEASE.DISEASE_DIV -> LORRIRIA_DISEASE.DISEASE_SERIAL_NO
    ''' </summary>
    ''' <param name="pSort">ソートモード</param>
    Public Sub New(ByVal pSort As Enum_SortDisease)
        ' Me.New() has to be the first statement, and it is the call that runs the field
        ' initializers. strOrderBy therefore already holds the default division-then-serial order
        ' when the Select Case below decides whether to overwrite it. A pSort value that matches
        ' neither case keeps that default.
        Me.New()
        Select Case pSort
            Case Enum_SortDisease.Sort
                ' B is the alias of MTM_DISEASE_DIV, which every SELECT in the class left-joins,
                ' so B.DSPORDER resolves in both the base and the Plus queries. Example: a row
                ' with DISEASE_DIV '2' whose master DSPORDER is 1 now sorts before a row with
                ' DISEASE_DIV '1' whose DSPORDER is 5, which is the reverse of the default order.
                ' A division with no master row gets a null DSPORDER, and where it lands depends
                ' on how the database orders nulls.
                strOrderBy = "B.DSPORDER, A.DISEASE_DIV, A.DISEASE_SERIAL_NO"
            Case Enum_SortDisease.NoSort
                ' Division is dropped from the sort, so rows of different divisions interleave by
                ' serial number alone. In the patient and admission reads, the HSP_HISTORY_NO DESC
                ' and CH_NO DESC prefixes still come first.
                strOrderBy = "A.DISEASE_SERIAL_NO"
        End Select

    End Sub

#Region "パラメータチェック"
    '==============================================
    'パラメータチェック(必須パラメータ用)
    '==============================================
    Private Function chkParam(ByVal pPatientNo As String) As Boolean
        Try
            ' Nothing, an empty string and a string of only spaces all fail here. A failed check
            ' makes the calling reads return Nothing and the deletes exit without touching db, and
            ' no exception is raised.
            Return (Not String.IsNullOrWhiteSpace(pPatientNo))
        Catch ex As Exception
            Throw
        End Try
    End Function
    '==============================================
    'パラメータチェック(必須パラメータ用)
    ' 主キー：患者番号、入院履歴番号
    '==============================================
    Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Boolean
        Try
            ' Each wider overload reuses the narrower one and adds one more number that must be
            ' strictly positive. Example: ("P1", 2) passes, while ("P1", 0) and ("P1", -1) fail at
            ' the history check even though the patient number is fine.
            Return (chkParam(pPatientNo) AndAlso (pHspHistoryNo > 0))
        Catch ex As Exception
            Throw
        End Try
    End Function
    '==============================================
    'パラメータチェック(必須パラメータ用)
    ' 主キー：患者番号、入院履歴番号、科歴番号
    '==============================================
    Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Boolean
        Try
            ' Example: ("P1", 2, 0) passes the patient and history parts and then fails on the CH
            ' number, so getDiseaseCh and getDiseasePlusCh return Nothing for it.
            Return (chkParam(pPatientNo, pHspHistoryNo) AndAlso (pChNo > 0))
        Catch ex As Exception
            Throw
        End Try
    End Function
    '==============================================
    'パラメータチェック(必須パラメータ用)
    ' 主キー：患者番号、入院履歴番号、科歴番号、シーケンス番号
    '==============================================
    Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pDiseaseSerialNo As Integer) As Boolean
        Try
            ' This full-key form guards the two single-record reads and the single-record delete.
            ' A serial number of 0 or below fails here just as the other parts do.
            Return (chkParam(pPatientNo, pHspHistoryNo, pChNo) AndAlso (pDiseaseSerialNo > 0))
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "SQL作成(WITH句作成)"
    Private Function getCheckFlgDisp(ByVal flg As Enum_CheckBox_Flg) As String
        Dim flgCd As Integer = CInt(flg)
        Dim dr() As DataRow = Nothing
        Try
            ' The Using block disposes the table from clsConst.getCheckBox on every exit: after
            ' either Return inside it, and when an exception is thrown.
            Using dt As DataTable = clsConst.getCheckBox()
                ' The filter text comes from an Integer, so it contains only digits and perhaps a
                ' leading minus sign, and the code is compared as a quoted string against CHK_CD.
                ' Example: a flag whose integer value is 1 gives the filter "CHK_CD = '1'".
                dr = dt.Select("CHK_CD = '" & flgCd.ToString & "'")
                ' When no row matches, String.Empty is returned instead of an error, and the
                ' corresponding _DSP columns of the Plus reads are bound to that value.
                If dr Is Nothing OrElse dr.Length = 0 Then
                    Return String.Empty
                Else
                    ' If several rows share the code, the first row returned by Select wins. CStr
                    ' raises an exception for a DBNull CHK_NM, and the Catch passes that exception
                    ' on to the calling read.
                    Return CStr(dr(0).Item("CHK_NM"))
                End If
            End Using
        Catch ex As Exception
            Throw
        Finally
            ' Clearing the array here does not affect the string already chosen for return.
            dr = Nothing
        End Try
    End Function
#End Region

#Region "SQL作成"
    Private Function getSQL(ByVal strSQL As String) As String
        Try
            Return strSQL.Replace("/* ORDER_BY */", strOrderBy)
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region


#Region "データセット→レコード変換処理"
    ''' <summary>
    ''' Builds a datLORRIRIA_DISEASE_OneRec from a DataRow by matching column names to field names. Only
    ''' public instance fields declared on the type itself are filled; properties and inherited
    ''' fields are not.
    ''' </summary>
    Public Function getDiseaseRecFromDataRow(ByVal pRow As DataRow) As datLORRIRIA_DISEASE_OneRec
        ' The debug log entry is written before any check, so it also appears for a Nothing row or
        ' a table without columns.
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod().Name,
                        "共通基盤", "病名情報アクセスクラス",
                        "DataRow より病名情報クラスを作成 Start")

        Dim rec As datLORRIRIA_DISEASE_OneRec = Nothing
        Dim typeRec As System.Type = Nothing
        Dim fields As Reflection.FieldInfo() = Nothing
        Dim objVal As Object = Nothing
        Dim bRet As Boolean = False

        Try
            ' A Nothing row, or a row whose table has no columns, yields Nothing before any record
            ' is created.
            If pRow Is Nothing OrElse pRow.Table.Columns.Count = 0 Then
                Return Nothing
            End If

            rec = New datLORRIRIA_DISEASE_OneRec()
            typeRec = rec.GetType()
            '指定Type のデータ・メンバーの内、索引プロパティでないpublic のインスタンス メンバーを取得
            fields = typeRec.GetFields(Reflection.BindingFlags.DeclaredOnly _
                                       Or Reflection.BindingFlags.Public _
                                       Or System.Reflection.BindingFlags.Instance _
                                       Or Reflection.BindingFlags.GetField)

            For Each fld As Reflection.FieldInfo In fields
                ' A field with no same-named column is skipped and keeps whatever value the
                ' record's constructor gave it, and a column with no matching field is ignored.
                ' Example: a row holding PATIENT_NO and an extra NOTE column fills PATIENT_NO and
                ' drops NOTE.
                If pRow.Table.Columns.Contains(fld.Name) = False Then
                    Continue For
                End If

                objVal = pRow.Item(fld.Name)
                ' NULL cells are skipped as well. After mapping, a NULL column cannot be told
                ' apart from a missing one, because both leave the field at its default.
                If objVal IsNot Nothing AndAlso objVal IsNot DBNull.Value Then
                    '取得したフィールドに値をセットする
                    typeRec.InvokeMember(fld.Name,
                                         System.Reflection.BindingFlags.SetField Or _
                                         Reflection.BindingFlags.DeclaredOnly Or _
                                         Reflection.BindingFlags.Public Or _
                                         Reflection.BindingFlags.Instance, Nothing, rec, New Object() {objVal})
                    ' The cell value is handed to the field through reflection with no explicit
                    ' conversion here. A value that cannot be stored in the field's type raises an
                    ' exception, which the Catch passes on. bRet records that at least one field
                    ' was set.
                    bRet = True
                End If
            Next

            ' Example: in a row whose matching columns are all NULL, nothing is set, bRet stays
            ' False and Nothing is returned. The DataRow insert overload then passes that Nothing
            ' on, and the insert returns 0 without running any SQL.
            If bRet Then
                Return rec
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Throw
        Finally
            typeRec = Nothing
            fields = Nothing
            objVal = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Applies the same column-to-field mapping to datLORRIRIA_DISEASE_PLUS_OneRec. Joined names
    ''' such as DISEASE_DIV_NM and the _DSP texts are filled when the row carries those columns, for
    ''' instance a row from one of the Plus DataTable reads. Only public instance fields declared on
    ''' the Plus type itself are considered.
    ''' </summary>
    Public Function getDiseasePlusRecFromDataRow(ByVal pRow As DataRow) As datLORRIRIA_DISEASE_PLUS_OneRec
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod().Name,
                        "共通基盤", "病名情報アクセスクラス",
                        "DataRow より病名情報＋名称クラスを作成 Start")

        Dim rec As datLORRIRIA_DISEASE_PLUS_OneRec = Nothing
        Dim typeRec As System.Type = Nothing
        Dim fields As Reflection.FieldInfo() = Nothing
        Dim objVal As Object = Nothing
        Dim bRet As Boolean = False

        Try
            ' Same early exit as the base mapper: a Nothing row or a table without columns returns
            ' Nothing, and no record is built.
            If pRow Is Nothing OrElse pRow.Table.Columns.Count = 0 Then
                Return Nothing
            End If

            rec = New datLORRIRIA_DISEASE_PLUS_OneRec()
            typeRec = rec.GetType()
            '指定Type のデータ・メンバーの内、索引プロパティでないpublic のインスタンス メンバーを取得
            fields = typeRec.GetFields(Reflection.BindingFlags.DeclaredOnly _
                                       Or Reflection.BindingFlags.Public _
                                       Or System.Reflection.BindingFlags.Instance _
                                       Or Reflection.BindingFlags.GetField)

            For Each fld As Reflection.FieldInfo In fields
                If pRow.Table.Columns.Contains(fld.Name) = False Then
                    Continue For
                End If

                objVal = pRow.Item(fld.Name)
                ' NULL cells, which the left joins produce for rows without a master entry, are
                ' skipped, so those name fields stay at the record's defaults.
                If objVal IsNot Nothing AndAlso objVal IsNot DBNull.Value Then
                    '取得したフィールドに値をセットする
                    typeRec.InvokeMember(fld.Name,
                                         System.Reflection.BindingFlags.SetField Or _
                                         Reflection.BindingFlags.DeclaredOnly Or _
                                         Reflection.BindingFlags.Public Or _
                                         Reflection.BindingFlags.Instance, Nothing, rec, New Object() {objVal})
                    bRet = True
                End If
            Next

            ' The record comes back only if at least one column was copied into it. A row whose
            ' matched columns are all NULL gives Nothing.
            If bRet Then
                Return rec
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Throw
        Finally
            typeRec = Nothing
            fields = Nothing
            objVal = Nothing
        End Try
    End Function

#End Region

#Region "SQL実行処理"
    ''' <summary>
    ''' 病名情報取得 患者単位
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseasePatient(ByVal pPatientNo As String) As ArrayList
        Try
            ' The clsDB built here lives for this one call. The Using block disposes it after the
            ' overload that takes db has returned its list or thrown. Callers that need several
            ' reads or writes on one connection should call that overload directly.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getDiseasePatient(db, pPatientNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 病名情報取得 患者単位
    ''' </summary>
    ''' <param name="db">データベースアクセスクラス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseasePatient(ByVal db As clsDB, ByVal pPatientNo As String) As ArrayList
        Dim strSQL As String

        Dim recs As ArrayList = Nothing     'データセットされた入院病名情報(複数)
        Dim recCount As Long = 0

        Try
            recs = New ArrayList()

            ' recs is already allocated, but an invalid patient number returns Nothing before db
            ' is touched. Otherwise recs is returned as execQuery leaves it, whatever recCount is,
            ' so from this method itself Nothing comes only from a rejected key.
            If chkParam(pPatientNo) = False Then
                Return Nothing
            End If

            'SQL作成
            strSQL = getSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.DISEASE_SERIAL_NO, A.HSP_CHANCE_DISEASE_FLG, A.DISEASE_MED_RES_FLG1, A.DISEASE_MED_RES_FLG2, A.DEATH_DISEASE_FLG, A.DISEASE_DIV, A.DISEASE, A.DIAGNOSIS_DT, A.ONSET_DT, A.END_DT, A.ICD10_CD, A.DISEASE_OUTCOME_CD, A.PLURAL_GRP_CD, A.REMARKS1, A.REMARKS2, A.HSP_DISEASE_CD, A.ICD9_CD, A.CAUSE_GRP_CD, A.DEATH_CAUSE_FLG, A.SPECIMEN_NO, A.ICDO_FORM_CD, A.ICDO_FORM_6DIGS_CD, A.L_GRP_CD, A.M_GRP_CD, A.S_GRP_CD, A.GRP300_CD, A.A_GRP_CD, A.B_GRP_CD, A.C_GRP_CD, A.DEATH_GRP_CD, A.CAUSE_L_GRP_CD, A.CAUSE_DEATH_GRP_CD, A.CAUSE_4GRP_PTN, A.CAUSE_4DIGS_CD, A.ICD9_L_GRP_CD, A.ICD9_M_GRP_CD, A.ICD9_ASST_GRP1_CD, A.ICD9_ASST_GRP2_CD, A.ICD9_ASST_GRP3_CD, A.DISEASE_MNG_DIV, A.DISEASE_MNG_NO, A.HSP_DISEASE_FLG, A.AFTER_HSP_DISEASE_FLG, A.CNR_REG_STATUS_CD, A.CNR_REG_EXTRACT_DT, A.ICDO_MNG_DIV, A.ICDO_MNG_NO, A.ICDO_FORM_NM, A.DIRECT_DEATH_DISEASE_FLG, A.DIRECT_DEATH_CAUSE_FLG_V3, A.CAUSE_GRP_NM, A.CAUSE_4GRP_NM, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT " & _
                        "FROM LORRIRIA_DISEASE AS A LEFT JOIN MTM_DISEASE_DIV AS B ON A.DISEASE_DIV = B.DISEASE_DIV_CD WHERE A.PATIENT_NO = @PATIENT_NO ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC, /* ORDER_BY */")
            ' The WHERE clause takes every admission of the patient. The ORDER BY puts the highest
            ' history number first, then the highest CH number, then the constructor's tail.
            ' Example: history 2 with CH numbers 3 and 1, plus history 1, comes out as (2,3),
            ' (2,1) and then the history 1 rows. MTM_DISEASE_DIV is joined only so the Sort mode
            ' can use B.DSPORDER; no B column is selected.
            db.setSQL(strSQL, False)

            'パラメータ設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

            '値設定
            db.setVal("@PATIENT_NO", pPatientNo)

            ' The statement is set, its parameters are declared and then given values, and only
            ' then is it executed; every ArrayList read in the class follows this order. The Type
            ' argument makes execQuery build datLORRIRIA_DISEASE_OneRec objects into recs. The
            ' count it returns is stored but does not decide what is returned.
            recCount = db.execQuery(GetType(datLORRIRIA_DISEASE_OneRec), recs, True)

        Catch ex As Exception
            Throw
        End Try

        Return recs
    End Function


    ''' <summary>
    ''' 病名情報取得 患者単位
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseasePatientDa(ByVal pPatientNo As String) As DataTable
        Try
            ' Opens a clsDB for this call alone and disposes it once the inner overload has
            ' returned the table or thrown.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getDiseasePatientDa(db, pPatientNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 病名情報取得 患者単位 Da
    ''' </summary>
    ''' <param name="db">データベースアクセスクラス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseasePatientDa(ByVal db As clsDB, ByVal pPatientNo As String) As DataTable
        Dim strSQL As String
        Dim dt As DataTable = Nothing 'データセットされた入院病名情報(複数)
        Try
            ' This DataTable variant runs no chkParam check, so a blank patient number still goes
            ' to the database and the result holds whatever rows match it.
            dt = New DataTable()

            'SQL作成
            strSQL = getSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.DISEASE_SERIAL_NO, A.HSP_CHANCE_DISEASE_FLG, A.DISEASE_MED_RES_FLG1, A.DISEASE_MED_RES_FLG2, A.DEATH_DISEASE_FLG, A.DISEASE_DIV, A.DISEASE, A.DIAGNOSIS_DT, A.ONSET_DT, A.END_DT, A.ICD10_CD, A.DISEASE_OUTCOME_CD, A.PLURAL_GRP_CD, A.REMARKS1, A.REMARKS2, A.HSP_DISEASE_CD, A.ICD9_CD, A.CAUSE_GRP_CD, A.DEATH_CAUSE_FLG, A.SPECIMEN_NO, A.ICDO_FORM_CD, A.ICDO_FORM_6DIGS_CD, A.L_GRP_CD, A.M_GRP_CD, A.S_GRP_CD, A.GRP300_CD, A.A_GRP_CD, A.B_GRP_CD, A.C_GRP_CD, A.DEATH_GRP_CD, A.CAUSE_L_GRP_CD, A.CAUSE_DEATH_GRP_CD, A.CAUSE_4GRP_PTN, A.CAUSE_4DIGS_CD, A.ICD9_L_GRP_CD, A.ICD9_M_GRP_CD, A.ICD9_ASST_GRP1_CD, A.ICD9_ASST_GRP2_CD, A.ICD9_ASST_GRP3_CD, A.DISEASE_MNG_DIV, A.DISEASE_MNG_NO, A.HSP_DISEASE_FLG, A.AFTER_HSP_DISEASE_FLG, A.CNR_REG_STATUS_CD, A.CNR_REG_EXTRACT_DT, A.ICDO_MNG_DIV, A.ICDO_MNG_NO, A.ICDO_FORM_NM, A.DIRECT_DEATH_DISEASE_FLG, A.DIRECT_DEATH_CAUSE_FLG_V3, A.CAUSE_GRP_NM, A.CAUSE_4GRP_NM, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT " & _
                        "FROM LORRIRIA_DISEASE AS A LEFT JOIN MTM_DISEASE_DIV AS B ON A.DISEASE_DIV = B.DISEASE_DIV_CD WHERE A.PATIENT_NO = @PATIENT_NO ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC, /* ORDER_BY */")
            ' The Da family of clsDB calls (setSQLDa, setParamDa, setValDa, execQueryDa) is used
            ' throughout this method in place of the record-mapping family, and no method in the
            ' class mixes the two families.
            db.setSQLDa(strSQL, False)

            'パラメータ設定
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

            '値設定
            db.setValDa("@PATIENT_NO", pPatientNo)

            ' The table created above is filled here and is what the method returns, whether or
            ' not any rows matched.
            db.execQueryDa(dt)
            Return dt
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 病名情報取得 入院単位
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseaseHsp(ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer) As ArrayList
        Try
            ' Per-call connection for the admission-level read; pass your own db to the other
            ' overload to share one.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getDiseaseHsp(db, pPatientNo, pHspHistoryNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 病名情報取得 入院単位
    ''' </summary>
    ''' <param name="db">データベースアクセスクラス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseaseHsp(ByVal db As clsDB, _
                                 ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer) As ArrayList
        Dim strSQL As String

        Dim recs As ArrayList = Nothing     'データセットされた入院病名情報(複数)
        Dim recCount As Long = 0

        Try
            recs = New ArrayList()

            ' Both a non-blank patient number and a positive history number are required. A
            ' history number of 0 returns Nothing without running a query.
            If chkParam(pPatientNo, pHspHistoryNo) = False Then
                Return Nothing
            End If

            'SQL作成
            strSQL = getSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.DISEASE_SERIAL_NO, A.HSP_CHANCE_DISEASE_FLG, A.DISEASE_MED_RES_FLG1, A.DISEASE_MED_RES_FLG2, A.DEATH_DISEASE_FLG, A.DISEASE_DIV, A.DISEASE, A.DIAGNOSIS_DT, A.ONSET_DT, A.END_DT, A.ICD10_CD, A.DISEASE_OUTCOME_CD, A.PLURAL_GRP_CD, A.REMARKS1, A.REMARKS2, A.HSP_DISEASE_CD, A.ICD9_CD, A.CAUSE_GRP_CD, A.DEATH_CAUSE_FLG, A.SPECIMEN_NO, A.ICDO_FORM_CD, A.ICDO_FORM_6DIGS_CD, A.L_GRP_CD, A.M_GRP_CD, A.S_GRP_CD, A.GRP300_CD, A.A_GRP_CD, A.B_GRP_CD, A.C_GRP_CD, A.DEATH_GRP_CD, A.CAUSE_L_GRP_CD, A.CAUSE_DEATH_GRP_CD, A.CAUSE_4GRP_PTN, A.CAUSE_4DIGS_CD, A.ICD9_L_GRP_CD, A.ICD9_M_GRP_CD, A.ICD9_ASST_GRP1_CD, A.ICD9_ASST_GRP2_CD, A.ICD9_ASST_GRP3_CD, A.DISEASE_MNG_DIV, A.DISEASE_MNG_NO, A.HSP_DISEASE_FLG, A.AFTER_HSP_DISEASE_FLG, A.CNR_REG_STATUS_CD, A.CNR_REG_EXTRACT_DT, A.ICDO_MNG_DIV, A.ICDO_MNG_NO, A.ICDO_FORM_NM, A.DIRECT_DEATH_DISEASE_FLG, A.DIRECT_DEATH_CAUSE_FLG_V3, A.CAUSE_GRP_NM, A.CAUSE_4GRP_NM, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT " & _
                        "FROM LORRIRIA_DISEASE AS A LEFT JOIN MTM_DISEASE_DIV AS B ON A.DISEASE_DIV = B.DISEASE_DIV_CD WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO ORDER BY A.CH_NO DESC, /* ORDER_BY */")
            ' Rows are limited to one admission, so the ORDER BY starts at CH_NO DESC and then
            ' applies the constructor's tail. Example: with the default tail, CH 2 rows come
            ' before CH 1 rows, and within a CH the rows go by DISEASE_DIV and then by serial
            ' number.
            db.setSQL(strSQL, False)

            'パラメータ設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The two declarations match the two markers in the SQL text. The integer type matches
            ' pHspHistoryNo.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

            '値設定
            db.setVal("@PATIENT_NO", pPatientNo)
            ' Every integer value in this class is bound with a trailing False argument, while
            ' strings and dates are bound without it. New parameters should follow the same
            ' pattern.
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

            ' Rows map into datLORRIRIA_DISEASE_OneRec objects, and the list is returned as
            ' execQuery leaves it.
            recCount = db.execQuery(GetType(datLORRIRIA_DISEASE_OneRec), recs, True)

        Catch ex As Exception
            Throw
        End Try

        Return recs
    End Function

    ''' <summary>
    ''' 病名情報取得 入院単位
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseaseHspDa(ByVal pPatientNo As String,
                                     ByVal pHspHistoryNo As Integer) As DataTable
        Try
            ' Per-call clsDB for the admission-level DataTable read, disposed when the inner call
            ' finishes.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getDiseaseHspDa(db, pPatientNo, pHspHistoryNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 病名情報取得 入院単位
    ''' </summary>
    ''' <param name="db">データベースアクセスクラス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseaseHspDa(ByVal db As clsDB,
                                     ByVal pPatientNo As String,
                                     ByVal pHspHistoryNo As Integer) As DataTable
        Dim strSQL As String
        Dim dt As DataTable = Nothing          'データセットされた入院病名情報(複数)

        Try
            ' No key check comes before this query. A history number of 0 or below is sent as it
            ' is and simply matches whatever rows carry that value.
            dt = New DataTable

            'SQL作成
            strSQL = getSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.DISEASE_SERIAL_NO, A.HSP_CHANCE_DISEASE_FLG, A.DISEASE_MED_RES_FLG1, A.DISEASE_MED_RES_FLG2, A.DEATH_DISEASE_FLG, A.DISEASE_DIV, A.DISEASE, A.DIAGNOSIS_DT, A.ONSET_DT, A.END_DT, A.ICD10_CD, A.DISEASE_OUTCOME_CD, A.PLURAL_GRP_CD, A.REMARKS1, A.REMARKS2, A.HSP_DISEASE_CD, A.ICD9_CD, A.CAUSE_GRP_CD, A.DEATH_CAUSE_FLG, A.SPECIMEN_NO, A.ICDO_FORM_CD, A.ICDO_FORM_6DIGS_CD, A.L_GRP_CD, A.M_GRP_CD, A.S_GRP_CD, A.GRP300_CD, A.A_GRP_CD, A.B_GRP_CD, A.C_GRP_CD, A.DEATH_GRP_CD, A.CAUSE_L_GRP_CD, A.CAUSE_DEATH_GRP_CD, A.CAUSE_4GRP_PTN, A.CAUSE_4DIGS_CD, A.ICD9_L_GRP_CD, A.ICD9_M_GRP_CD, A.ICD9_ASST_GRP1_CD, A.ICD9_ASST_GRP2_CD, A.ICD9_ASST_GRP3_CD, A.DISEASE_MNG_DIV, A.DISEASE_MNG_NO, A.HSP_DISEASE_FLG, A.AFTER_HSP_DISEASE_FLG, A.CNR_REG_STATUS_CD, A.CNR_REG_EXTRACT_DT, A.ICDO_MNG_DIV, A.ICDO_MNG_NO, A.ICDO_FORM_NM, A.DIRECT_DEATH_DISEASE_FLG, A.DIRECT_DEATH_CAUSE_FLG_V3, A.CAUSE_GRP_NM, A.CAUSE_4GRP_NM, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT " & _
                        "FROM LORRIRIA_DISEASE AS A LEFT JOIN MTM_DISEASE_DIV AS B ON A.DISEASE_DIV = B.DISEASE_DIV_CD WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO ORDER BY A.CH_NO DESC, /* ORDER_BY */")
            ' The SQL text is the same as in getDiseaseHsp, so the DataTable and the record list
            ' come back with the same rows in the same order.
            db.setSQLDa(strSQL, False)
            'パラメータ設定
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

            '値設定
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)

            ' Fills the table created above; that table is returned after the Try block.
            db.execQueryDa(dt)
        Catch ex As Exception
            Throw
        End Try


        Return dt

    End Function

    ''' <summary>
    ''' 病名情報取得 科歴単位
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <param name="pChNo">科歴番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseaseCh(ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer) As ArrayList
        Try
            ' Per-call connection for the CH-level read.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getDiseaseCh(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 病名情報取得 科歴単位
    ''' </summary>
    ''' <param name="db">データベースアクセスクラス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <param name="pChNo">科歴番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseaseCh(ByVal db As clsDB, _
                                 ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer) As ArrayList
        Dim strSQL As String

        Dim recs As ArrayList = Nothing     'データセットされた入院病名情報(複数)
        Dim recCount As Long = 0

        Try
            recs = New ArrayList()

            ' All three key parts are checked. Any blank or non-positive part returns Nothing.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) = False Then
                Return Nothing
            End If

            'SQL作成
            strSQL = getSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.DISEASE_SERIAL_NO, A.HSP_CHANCE_DISEASE_FLG, A.DISEASE_MED_RES_FLG1, A.DISEASE_MED_RES_FLG2, A.DEATH_DISEASE_FLG, A.DISEASE_DIV, A.DISEASE, A.DIAGNOSIS_DT, A.ONSET_DT, A.END_DT, A.ICD10_CD, A.DISEASE_OUTCOME_CD, A.PLURAL_GRP_CD, A.REMARKS1, A.REMARKS2, A.HSP_DISEASE_CD, A.ICD9_CD, A.CAUSE_GRP_CD, A.DEATH_CAUSE_FLG, A.SPECIMEN_NO, A.ICDO_FORM_CD, A.ICDO_FORM_6DIGS_CD, A.L_GRP_CD, A.M_GRP_CD, A.S_GRP_CD, A.GRP300_CD, A.A_GRP_CD, A.B_GRP_CD, A.C_GRP_CD, A.DEATH_GRP_CD, A.CAUSE_L_GRP_CD, A.CAUSE_DEATH_GRP_CD, A.CAUSE_4GRP_PTN, A.CAUSE_4DIGS_CD, A.ICD9_L_GRP_CD, A.ICD9_M_GRP_CD, A.ICD9_ASST_GRP1_CD, A.ICD9_ASST_GRP2_CD, A.ICD9_ASST_GRP3_CD, A.DISEASE_MNG_DIV, A.DISEASE_MNG_NO, A.HSP_DISEASE_FLG, A.AFTER_HSP_DISEASE_FLG, A.CNR_REG_STATUS_CD, A.CNR_REG_EXTRACT_DT, A.ICDO_MNG_DIV, A.ICDO_MNG_NO, A.ICDO_FORM_NM, A.DIRECT_DEATH_DISEASE_FLG, A.DIRECT_DEATH_CAUSE_FLG_V3, A.CAUSE_GRP_NM, A.CAUSE_4GRP_NM, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT " & _
                        "FROM LORRIRIA_DISEASE AS A LEFT JOIN MTM_DISEASE_DIV AS B ON A.DISEASE_DIV = B.DISEASE_DIV_CD WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO ORDER BY /* ORDER_BY */")
            ' Within one CH the ORDER BY consists of the constructor's tail alone. Example: under
            ' NoSort the clause becomes "ORDER BY A.DISEASE_SERIAL_NO"; under the default it is
            ' "ORDER BY A.DISEASE_DIV, A.DISEASE_SERIAL_NO".
            db.setSQL(strSQL, False)

            'パラメータ設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

            '値設定
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)

            ' Rows of the chosen CH become base records in recs. recCount is not consulted
            ' afterwards.
            recCount = db.execQuery(GetType(datLORRIRIA_DISEASE_OneRec), recs, True)

        Catch ex As Exception
            Throw
        End Try

        Return recs
    End Function

    ''' <summary>
    ''' 病名情報取得 科歴単位
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <param name="pChNo">科歴番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseaseChDa(ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer) As DataTable
        Try
            ' Per-call clsDB, disposed once the CH-level table has been returned.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getDiseaseChDa(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 病名情報取得 科歴単位
    ''' </summary>
    ''' <param name="db">データベースアクセスクラス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <param name="pChNo">科歴番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseaseChDa(ByVal db As clsDB, _
                                 ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer) As DataTable
        Dim strSQL As String

        Dim dt As DataTable = Nothing          'データセットされた入院病名情報(複数)

        Try
            ' As in the other DataTable reads, no chkParam call guards this query.
            dt = New DataTable

            'SQL作成
            strSQL = getSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.DISEASE_SERIAL_NO, A.HSP_CHANCE_DISEASE_FLG, A.DISEASE_MED_RES_FLG1, A.DISEASE_MED_RES_FLG2, A.DEATH_DISEASE_FLG, A.DISEASE_DIV, A.DISEASE, A.DIAGNOSIS_DT, A.ONSET_DT, A.END_DT, A.ICD10_CD, A.DISEASE_OUTCOME_CD, A.PLURAL_GRP_CD, A.REMARKS1, A.REMARKS2, A.HSP_DISEASE_CD, A.ICD9_CD, A.CAUSE_GRP_CD, A.DEATH_CAUSE_FLG, A.SPECIMEN_NO, A.ICDO_FORM_CD, A.ICDO_FORM_6DIGS_CD, A.L_GRP_CD, A.M_GRP_CD, A.S_GRP_CD, A.GRP300_CD, A.A_GRP_CD, A.B_GRP_CD, A.C_GRP_CD, A.DEATH_GRP_CD, A.CAUSE_L_GRP_CD, A.CAUSE_DEATH_GRP_CD, A.CAUSE_4GRP_PTN, A.CAUSE_4DIGS_CD, A.ICD9_L_GRP_CD, A.ICD9_M_GRP_CD, A.ICD9_ASST_GRP1_CD, A.ICD9_ASST_GRP2_CD, A.ICD9_ASST_GRP3_CD, A.DISEASE_MNG_DIV, A.DISEASE_MNG_NO, A.HSP_DISEASE_FLG, A.AFTER_HSP_DISEASE_FLG, A.CNR_REG_STATUS_CD, A.CNR_REG_EXTRACT_DT, A.ICDO_MNG_DIV, A.ICDO_MNG_NO, A.ICDO_FORM_NM, A.DIRECT_DEATH_DISEASE_FLG, A.DIRECT_DEATH_CAUSE_FLG_V3, A.CAUSE_GRP_NM, A.CAUSE_4GRP_NM, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT " & _
                        "FROM LORRIRIA_DISEASE AS A LEFT JOIN MTM_DISEASE_DIV AS B ON A.DISEASE_DIV = B.DISEASE_DIV_CD WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO ORDER BY /* ORDER_BY */")
            ' The marker is replaced by the constructor's tail, so this table comes back in the
            ' same order as the list from getDiseaseCh.
            db.setSQLDa(strSQL, False)
            'パラメータ設定
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)

            '値設定
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)

            ' execQueryDa loads the matching rows into dt, which is returned after the Try block.
            db.execQueryDa(dt)
        Catch ex As Exception
            Throw
        End Try


        Return dt

    End Function

    ''' <summary>
    ''' 病名情報取得 レコード単位
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <param name="pChNo">科歴番号</param>
    ''' <param name="pDiseaseSerialNo">シーケンス番号</param>
    ''' <returns>該当データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseaseOneRec(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer, _
                              ByVal pDiseaseSerialNo As Integer) As datLORRIRIA_DISEASE_OneRec
        Try
            ' Per-call clsDB for the single-record lookup.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getDiseaseOneRec(db, pPatientNo, pHspHistoryNo, pChNo, pDiseaseSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 病名情報取得 レコード単位
    ''' </summary>
    ''' <param name="db">データベースアクセスクラス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <param name="pChNo">科歴番号</param>
    ''' <param name="pDiseaseSerialNo">シーケンス番号</param>
    ''' <returns>該当データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseaseOneRec(ByVal db As clsDB, _
                              ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer, _
                              ByVal pDiseaseSerialNo As Integer) As datLORRIRIA_DISEASE_OneRec
        Dim strSQL As String

        Dim recs As ArrayList = Nothing     'データセットされた入院病名情報(複数)
        Dim recCount As Long = 0
        Dim rec As datLORRIRIA_DISEASE_OneRec = Nothing 'データセットされた入院病名情報(単一)

        Try
            recs = New ArrayList()

            ' The full key must pass. A blank patient number or any non-positive number returns
            ' Nothing.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo, pDiseaseSerialNo) = False Then
                Return Nothing
            End If

            'SQL作成
            strSQL = getSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.DISEASE_SERIAL_NO, A.HSP_CHANCE_DISEASE_FLG, A.DISEASE_MED_RES_FLG1, A.DISEASE_MED_RES_FLG2, A.DEATH_DISEASE_FLG, A.DISEASE_DIV, A.DISEASE, A.DIAGNOSIS_DT, A.ONSET_DT, A.END_DT, A.ICD10_CD, A.DISEASE_OUTCOME_CD, A.PLURAL_GRP_CD, A.REMARKS1, A.REMARKS2, A.HSP_DISEASE_CD, A.ICD9_CD, A.CAUSE_GRP_CD, A.DEATH_CAUSE_FLG, A.SPECIMEN_NO, A.ICDO_FORM_CD, A.ICDO_FORM_6DIGS_CD, A.L_GRP_CD, A.M_GRP_CD, A.S_GRP_CD, A.GRP300_CD, A.A_GRP_CD, A.B_GRP_CD, A.C_GRP_CD, A.DEATH_GRP_CD, A.CAUSE_L_GRP_CD, A.CAUSE_DEATH_GRP_CD, A.CAUSE_4GRP_PTN, A.CAUSE_4DIGS_CD, A.ICD9_L_GRP_CD, A.ICD9_M_GRP_CD, A.ICD9_ASST_GRP1_CD, A.ICD9_ASST_GRP2_CD, A.ICD9_ASST_GRP3_CD, A.DISEASE_MNG_DIV, A.DISEASE_MNG_NO, A.HSP_DISEASE_FLG, A.AFTER_HSP_DISEASE_FLG, A.CNR_REG_STATUS_CD, A.CNR_REG_EXTRACT_DT, A.ICDO_MNG_DIV, A.ICDO_MNG_NO, A.ICDO_FORM_NM, A.DIRECT_DEATH_DISEASE_FLG, A.DIRECT_DEATH_CAUSE_FLG_V3, A.CAUSE_GRP_NM, A.CAUSE_4GRP_NM, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT " & _
                        "FROM LORRIRIA_DISEASE AS A LEFT JOIN MTM_DISEASE_DIV AS B ON A.DISEASE_DIV = B.DISEASE_DIV_CD WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO AND A.DISEASE_SERIAL_NO = @DISEASE_SERIAL_NO")
            ' This statement has no ORDER BY marker, so getSQL returns it unchanged and the sort
            ' mode chosen at construction has no effect here. MTM_DISEASE_DIV is still joined,
            ' although none of its columns are selected.
            db.setSQL(strSQL, False)

            'パラメータ設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@DISEASE_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            '値設定
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.setVal("@DISEASE_SERIAL_NO", pDiseaseSerialNo, False)

            ' execQuery fills recs with base records for the matched key.
            recCount = db.execQuery(GetType(datLORRIRIA_DISEASE_OneRec), recs, True)

            If recCount > 0 Then
                ' Only the first element is taken. If the key matched more than one row, the
                ' others are dropped; no match gives Nothing.
                rec = CType(recs(0), datLORRIRIA_DISEASE_OneRec)
            Else
                rec = Nothing
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Clearing the local list in Finally happens after rec has been chosen, so it does not
            ' affect the returned record.
            recs = Nothing
        End Try

        Return rec
    End Function

    ''' <summary>
    ''' 病名情報取得 レコード単位
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <param name="pChNo">科歴番号</param>
    ''' <param name="pDiseaseSerialNo">シーケンス番号</param>
    ''' <returns>該当データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseaseOneRecDa(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer, _
                              ByVal pDiseaseSerialNo As Integer) As DataTable
        Try
            ' Per-call clsDB for the single-record DataTable lookup.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getDiseaseOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo, pDiseaseSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 病名情報取得 レコード単位
    ''' </summary>
    ''' <param name="db">データベースアクセスクラス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <param name="pChNo">科歴番号</param>
    ''' <param name="pDiseaseSerialNo">シーケンス番号</param>
    ''' <returns>該当データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseaseOneRecDa(ByVal db As clsDB, _
                              ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer, _
                              ByVal pDiseaseSerialNo As Integer) As DataTable
        Dim strSQL As String

        Dim dt As DataTable = Nothing          'データセットされた入院病名情報(複数)

        Try
            ' The DataTable form skips the key check that getDiseaseOneRec makes, so a zero or
            ' negative key part reaches the query.
            dt = New DataTable

            'SQL作成
            strSQL = getSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.DISEASE_SERIAL_NO, A.HSP_CHANCE_DISEASE_FLG, A.DISEASE_MED_RES_FLG1, A.DISEASE_MED_RES_FLG2, A.DEATH_DISEASE_FLG, A.DISEASE_DIV, A.DISEASE, A.DIAGNOSIS_DT, A.ONSET_DT, A.END_DT, A.ICD10_CD, A.DISEASE_OUTCOME_CD, A.PLURAL_GRP_CD, A.REMARKS1, A.REMARKS2, A.HSP_DISEASE_CD, A.ICD9_CD, A.CAUSE_GRP_CD, A.DEATH_CAUSE_FLG, A.SPECIMEN_NO, A.ICDO_FORM_CD, A.ICDO_FORM_6DIGS_CD, A.L_GRP_CD, A.M_GRP_CD, A.S_GRP_CD, A.GRP300_CD, A.A_GRP_CD, A.B_GRP_CD, A.C_GRP_CD, A.DEATH_GRP_CD, A.CAUSE_L_GRP_CD, A.CAUSE_DEATH_GRP_CD, A.CAUSE_4GRP_PTN, A.CAUSE_4DIGS_CD, A.ICD9_L_GRP_CD, A.ICD9_M_GRP_CD, A.ICD9_ASST_GRP1_CD, A.ICD9_ASST_GRP2_CD, A.ICD9_ASST_GRP3_CD, A.DISEASE_MNG_DIV, A.DISEASE_MNG_NO, A.HSP_DISEASE_FLG, A.AFTER_HSP_DISEASE_FLG, A.CNR_REG_STATUS_CD, A.CNR_REG_EXTRACT_DT, A.ICDO_MNG_DIV, A.ICDO_MNG_NO, A.ICDO_FORM_NM, A.DIRECT_DEATH_DISEASE_FLG, A.DIRECT_DEATH_CAUSE_FLG_V3, A.CAUSE_GRP_NM, A.CAUSE_4GRP_NM, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT " & _
                        "FROM LORRIRIA_DISEASE AS A LEFT JOIN MTM_DISEASE_DIV AS B ON A.DISEASE_DIV = B.DISEASE_DIV_CD WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO AND A.DISEASE_SERIAL_NO = @DISEASE_SERIAL_NO")
            ' There is no ORDER BY marker here either, so the sort mode plays no part in this
            ' read.
            db.setSQLDa(strSQL, False)
            'パラメータ設定
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@DISEASE_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            '値設定
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            db.setValDa("@DISEASE_SERIAL_NO", pDiseaseSerialNo, False)

            ' dt receives every row that matches the four values; nothing in this method limits it
            ' to one row.
            db.execQueryDa(dt)
        Catch ex As Exception
            Throw
        End Try


        Return dt

    End Function

    ''' <summary>
    ''' 病名情報(名称結合)取得 患者単位
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseasePlusPatient(ByVal pPatientNo As String) As ArrayList
        Try
            ' Per-call connection for the patient-level Plus read.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getDiseasePlusPatient(db, pPatientNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 病名情報(名称結合)取得 患者単位
    ''' </summary>
    ''' <param name="db">データベースアクセスクラス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseasePlusPatient(ByVal db As clsDB, ByVal pPatientNo As String) As ArrayList
        Dim strSQL As String

        Dim recs As ArrayList = Nothing     'データセットされた入院病名情報(複数)
        Dim recCount As Long = 0

        Try
            recs = New ArrayList()

            ' Same patient-number rule as getDiseasePatient: a blank value returns Nothing before
            ' any SQL is built.
            If chkParam(pPatientNo) = False Then
                Return Nothing
            End If

            'SQL作成
            strSQL = getSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.DISEASE_SERIAL_NO, A.HSP_CHANCE_DISEASE_FLG, A.DISEASE_MED_RES_FLG1, A.DISEASE_MED_RES_FLG2, A.DEATH_DISEASE_FLG, A.DISEASE_DIV, A.DISEASE, A.DIAGNOSIS_DT, A.ONSET_DT, A.END_DT, A.ICD10_CD, A.DISEASE_OUTCOME_CD, A.PLURAL_GRP_CD, A.REMARKS1, A.REMARKS2, A.HSP_DISEASE_CD, A.ICD9_CD, A.CAUSE_GRP_CD, A.DEATH_CAUSE_FLG, A.SPECIMEN_NO, A.ICDO_FORM_CD, A.ICDO_FORM_6DIGS_CD, A.L_GRP_CD, A.M_GRP_CD, A.S_GRP_CD, A.GRP300_CD, A.A_GRP_CD, A.B_GRP_CD, A.C_GRP_CD, A.DEATH_GRP_CD, A.CAUSE_L_GRP_CD, A.CAUSE_DEATH_GRP_CD, A.CAUSE_4GRP_PTN, A.CAUSE_4DIGS_CD, A.ICD9_L_GRP_CD, A.ICD9_M_GRP_CD, A.ICD9_ASST_GRP1_CD, A.ICD9_ASST_GRP2_CD, A.ICD9_ASST_GRP3_CD, A.DISEASE_MNG_DIV, A.DISEASE_MNG_NO, A.HSP_DISEASE_FLG, A.AFTER_HSP_DISEASE_FLG, A.CNR_REG_STATUS_CD, A.CNR_REG_EXTRACT_DT, A.ICDO_MNG_DIV, A.ICDO_MNG_NO, A.ICDO_FORM_NM, A.DIRECT_DEATH_DISEASE_FLG, A.DIRECT_DEATH_CAUSE_FLG_V3, A.CAUSE_GRP_NM, A.CAUSE_4GRP_NM, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT, B.DISEASE_DIV_NM, B.DISEASE_DIV_RNM, B.FIXED_CD AS DISEASE_DIV_FIXED_CD, B.DSPORDER AS DISEASE_DIV_DSPORDER" & _
                        ", C.DISEASE_OUTCOME_NM, C.DISEASE_OUTCOME_RNM, C.FIXED_CD AS DISEASE_OUTCOME_FIXED_CD" & _
                        ", D.CAUSE_L_GRP_NM" & _
                        ", E.REG_STATUS_NM AS CNR_REG_STATUS_NM, E.REG_STATUS_RNM AS CNR_REG_STATUS_RNM, E.FIXED_CD AS CNR_REG_STATUS_FIXED_CD" & _
                        ", CASE ISNULL(A.HSP_CHANCE_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_CHANCE_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DISEASE_MED_RES_FLG1, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG1_DSP" & _
                        ", CASE ISNULL(A.DISEASE_MED_RES_FLG2, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG2_DSP" & _
                        ", CASE ISNULL(A.DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DEATH_CAUSE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_CAUSE_FLG_DSP" & _
                        ", CASE ISNULL(A.HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.AFTER_HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS AFTER_HSP_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DIRECT_DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DIRECT_DEATH_CAUSE_FLG_V3, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_CAUSE_FLG_V3_DSP" & _
                        " FROM LORRIRIA_DISEASE AS A LEFT JOIN MTM_DISEASE_DIV AS B ON A.DISEASE_DIV = B.DISEASE_DIV_CD LEFT JOIN MTM_DISEASE_OUTCOME AS C ON A.DISEASE_OUTCOME_CD = C.DISEASE_OUTCOME_CD LEFT JOIN MTM_CAUSE_LGRP AS D ON A.CAUSE_L_GRP_CD = D.CAUSE_L_GRP_CD LEFT JOIN MTM_CNR_REG_STATUS AS E ON A.CNR_REG_STATUS_CD = E.REG_STATUS_CD WHERE A.PATIENT_NO = @PATIENT_NO ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC, /* ORDER_BY */")
            ' Besides the base columns, this SELECT left-joins MTM_DISEASE_DIV (B),
            ' MTM_DISEASE_OUTCOME (C), MTM_CAUSE_LGRP (D) and MTM_CNR_REG_STATUS (E) to add names.
            ' Three of those masters each have FIXED_CD, so aliases such as DISEASE_DIV_FIXED_CD
            ' keep them apart when columns are matched to fields by name. Because the joins are
            ' LEFT, a disease row without a master entry still appears, with null names.
            db.setSQL(strSQL, False)

            'パラメータ設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The nine _DSP columns use these values. ISNULL turns a NULL flag into @CheckOff, and
            ' CASE compares the result with @CheckOn. Example: a flag equal to CheckOn shows
            ' @CheckOnDisp, while NULL, CheckOff or any other number shows @CheckOffDisp.
            db.setParam("@CheckOff", clsDB.Enum_dbType.dbInt)
            db.setParam("@CheckOn", clsDB.Enum_dbType.dbInt)

            db.setParam("@CheckOffDisp", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@CheckOnDisp", clsDB.Enum_dbType.dbNVarChar)

            '値設定
            db.setVal("@PATIENT_NO", pPatientNo)
            ' The enum members are bound as integers, and those integers are what the CASE
            ' expressions compare each flag column against.
            db.setVal("@CheckOff", Enum_CheckBox_Flg.CheckOff, False)
            db.setVal("@CheckOn", Enum_CheckBox_Flg.CheckOn, False)

            ' Each call resolves both display texts again through getCheckFlgDisp, so every Plus
            ' read calls clsConst.getCheckBox twice before its query runs.
            db.setVal("@CheckOffDisp", getCheckFlgDisp(Enum_CheckBox_Flg.CheckOff))
            db.setVal("@CheckOnDisp", getCheckFlgDisp(Enum_CheckBox_Flg.CheckOn))

            ' Rows are read into datLORRIRIA_DISEASE_PLUS_OneRec, which carries the joined names and
            ' the _DSP texts.
            recCount = db.execQuery(GetType(datLORRIRIA_DISEASE_PLUS_OneRec), recs, True)

        Catch ex As Exception
            Throw
        End Try

        ' For a valid patient number, recs is returned as execQuery left it. Nothing comes only
        ' from the failed check above.
        Return recs
    End Function

    ''' <summary>
    ''' 病名情報(名称結合)取得 患者単位
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseasePlusPatientDa(ByVal pPatientNo As String) As DataTable
        Try
            ' Per-call clsDB for the patient-level Plus DataTable read.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getDiseasePlusPatientDa(db, pPatientNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 病名情報(名称結合)取得 患者単位
    ''' </summary>
    ''' <param name="db">データベースアクセスクラス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseasePlusPatientDa(ByVal db As clsDB, ByVal pPatientNo As String) As DataTable
        Dim strSQL As String


        Dim dt As DataTable = Nothing          'データセットされた入院病名情報(複数)

        Try
            ' No chkParam guard here; the patient number goes straight into the query.
            dt = New DataTable

            'SQL作成
            strSQL = getSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.DISEASE_SERIAL_NO, A.HSP_CHANCE_DISEASE_FLG, A.DISEASE_MED_RES_FLG1, A.DISEASE_MED_RES_FLG2, A.DEATH_DISEASE_FLG, A.DISEASE_DIV, A.DISEASE, A.DIAGNOSIS_DT, A.ONSET_DT, A.END_DT, A.ICD10_CD, A.DISEASE_OUTCOME_CD, A.PLURAL_GRP_CD, A.REMARKS1, A.REMARKS2, A.HSP_DISEASE_CD, A.ICD9_CD, A.CAUSE_GRP_CD, A.DEATH_CAUSE_FLG, A.SPECIMEN_NO, A.ICDO_FORM_CD, A.ICDO_FORM_6DIGS_CD, A.L_GRP_CD, A.M_GRP_CD, A.S_GRP_CD, A.GRP300_CD, A.A_GRP_CD, A.B_GRP_CD, A.C_GRP_CD, A.DEATH_GRP_CD, A.CAUSE_L_GRP_CD, A.CAUSE_DEATH_GRP_CD, A.CAUSE_4GRP_PTN, A.CAUSE_4DIGS_CD, A.ICD9_L_GRP_CD, A.ICD9_M_GRP_CD, A.ICD9_ASST_GRP1_CD, A.ICD9_ASST_GRP2_CD, A.ICD9_ASST_GRP3_CD, A.DISEASE_MNG_DIV, A.DISEASE_MNG_NO, A.HSP_DISEASE_FLG, A.AFTER_HSP_DISEASE_FLG, A.CNR_REG_STATUS_CD, A.CNR_REG_EXTRACT_DT, A.ICDO_MNG_DIV, A.ICDO_MNG_NO, A.ICDO_FORM_NM, A.DIRECT_DEATH_DISEASE_FLG, A.DIRECT_DEATH_CAUSE_FLG_V3, A.CAUSE_GRP_NM, A.CAUSE_4GRP_NM, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT, B.DISEASE_DIV_NM, B.DISEASE_DIV_RNM, B.FIXED_CD AS DISEASE_DIV_FIXED_CD, B.DSPORDER AS DISEASE_DIV_DSPORDER" & _
                        ", C.DISEASE_OUTCOME_NM, C.DISEASE_OUTCOME_RNM, C.FIXED_CD AS DISEASE_OUTCOME_FIXED_CD" & _
                        ", D.CAUSE_L_GRP_NM" & _
                        ", E.REG_STATUS_NM AS CNR_REG_STATUS_NM, E.REG_STATUS_RNM AS CNR_REG_STATUS_RNM, E.FIXED_CD AS CNR_REG_STATUS_FIXED_CD" & _
                        ", CASE ISNULL(A.HSP_CHANCE_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_CHANCE_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DISEASE_MED_RES_FLG1, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG1_DSP" & _
                        ", CASE ISNULL(A.DISEASE_MED_RES_FLG2, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG2_DSP" & _
                        ", CASE ISNULL(A.DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DEATH_CAUSE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_CAUSE_FLG_DSP" & _
                        ", CASE ISNULL(A.HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.AFTER_HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS AFTER_HSP_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DIRECT_DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DIRECT_DEATH_CAUSE_FLG_V3, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_CAUSE_FLG_V3_DSP" & _
                        " FROM LORRIRIA_DISEASE AS A LEFT JOIN MTM_DISEASE_DIV AS B ON A.DISEASE_DIV = B.DISEASE_DIV_CD LEFT JOIN MTM_DISEASE_OUTCOME AS C ON A.DISEASE_OUTCOME_CD = C.DISEASE_OUTCOME_CD LEFT JOIN MTM_CAUSE_LGRP AS D ON A.CAUSE_L_GRP_CD = D.CAUSE_L_GRP_CD LEFT JOIN MTM_CNR_REG_STATUS AS E ON A.CNR_REG_STATUS_CD = E.REG_STATUS_CD WHERE A.PATIENT_NO = @PATIENT_NO ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC, /* ORDER_BY */")
            ' The SQL text is the same as in getDiseasePlusPatient, so both return the same rows,
            ' names and _DSP texts in the same order.
            db.setSQLDa(strSQL, False)
            'パラメータ設定
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@CheckOff", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CheckOn", clsDB.Enum_dbType.dbInt)

            db.setParamDa("@CheckOffDisp", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@CheckOnDisp", clsDB.Enum_dbType.dbNVarChar)

            '値設定
            db.setValDa("@PATIENT_NO", pPatientNo)
            ' @CheckOff also serves as the ISNULL replacement, so a NULL flag column falls into
            ' the ELSE branch and shows the off text.
            db.setValDa("@CheckOff", Enum_CheckBox_Flg.CheckOff, False)
            db.setValDa("@CheckOn", Enum_CheckBox_Flg.CheckOn, False)

            ' The display texts come from getCheckFlgDisp. If the check-box table has no row for a
            ' code, String.Empty is bound and that text fills the matching _DSP columns.
            db.setValDa("@CheckOffDisp", getCheckFlgDisp(Enum_CheckBox_Flg.CheckOff))
            db.setValDa("@CheckOnDisp", getCheckFlgDisp(Enum_CheckBox_Flg.CheckOn))

            ' The table filled here is returned after the Try block.
            db.execQueryDa(dt)
        Catch ex As Exception
            Throw
        End Try


        Return dt

    End Function

    ''' <summary>
    ''' 病名情報(名称結合)取得 入院単位
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseasePlusHsp(ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer) As ArrayList
        Try
            ' Per-call connection for the admission-level Plus read.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getDiseasePlusHsp(db, pPatientNo, pHspHistoryNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 病名情報(名称結合)取得 入院単位
    ''' </summary>
    ''' <param name="db">データベースアクセスクラス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseasePlusHsp(ByVal db As clsDB, _
                                 ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer) As ArrayList
        Dim strSQL As String

        Dim recs As ArrayList = Nothing     'データセットされた入院病名情報(複数)
        Dim recCount As Long = 0

        Try
            recs = New ArrayList()

            ' A non-blank patient number and a positive history number are required; otherwise
            ' Nothing is returned before the display texts are looked up.
            If chkParam(pPatientNo, pHspHistoryNo) = False Then
                Return Nothing
            End If

            'SQL作成
            strSQL = getSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.DISEASE_SERIAL_NO, A.HSP_CHANCE_DISEASE_FLG, A.DISEASE_MED_RES_FLG1, A.DISEASE_MED_RES_FLG2, A.DEATH_DISEASE_FLG, A.DISEASE_DIV, A.DISEASE, A.DIAGNOSIS_DT, A.ONSET_DT, A.END_DT, A.ICD10_CD, A.DISEASE_OUTCOME_CD, A.PLURAL_GRP_CD, A.REMARKS1, A.REMARKS2, A.HSP_DISEASE_CD, A.ICD9_CD, A.CAUSE_GRP_CD, A.DEATH_CAUSE_FLG, A.SPECIMEN_NO, A.ICDO_FORM_CD, A.ICDO_FORM_6DIGS_CD, A.L_GRP_CD, A.M_GRP_CD, A.S_GRP_CD, A.GRP300_CD, A.A_GRP_CD, A.B_GRP_CD, A.C_GRP_CD, A.DEATH_GRP_CD, A.CAUSE_L_GRP_CD, A.CAUSE_DEATH_GRP_CD, A.CAUSE_4GRP_PTN, A.CAUSE_4DIGS_CD, A.ICD9_L_GRP_CD, A.ICD9_M_GRP_CD, A.ICD9_ASST_GRP1_CD, A.ICD9_ASST_GRP2_CD, A.ICD9_ASST_GRP3_CD, A.DISEASE_MNG_DIV, A.DISEASE_MNG_NO, A.HSP_DISEASE_FLG, A.AFTER_HSP_DISEASE_FLG, A.CNR_REG_STATUS_CD, A.CNR_REG_EXTRACT_DT, A.ICDO_MNG_DIV, A.ICDO_MNG_NO, A.ICDO_FORM_NM, A.DIRECT_DEATH_DISEASE_FLG, A.DIRECT_DEATH_CAUSE_FLG_V3, A.CAUSE_GRP_NM, A.CAUSE_4GRP_NM, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT, B.DISEASE_DIV_NM, B.DISEASE_DIV_RNM, B.FIXED_CD AS DISEASE_DIV_FIXED_CD, B.DSPORDER AS DISEASE_DIV_DSPORDER" & _
                        ", C.DISEASE_OUTCOME_NM, C.DISEASE_OUTCOME_RNM, C.FIXED_CD AS DISEASE_OUTCOME_FIXED_CD" & _
                        ", D.CAUSE_L_GRP_NM" & _
                        ", E.REG_STATUS_NM AS CNR_REG_STATUS_NM, E.REG_STATUS_RNM AS CNR_REG_STATUS_RNM, E.FIXED_CD AS CNR_REG_STATUS_FIXED_CD" & _
                        ", CASE ISNULL(A.HSP_CHANCE_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_CHANCE_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DISEASE_MED_RES_FLG1, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG1_DSP" & _
                        ", CASE ISNULL(A.DISEASE_MED_RES_FLG2, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG2_DSP" & _
                        ", CASE ISNULL(A.DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DEATH_CAUSE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_CAUSE_FLG_DSP" & _
                        ", CASE ISNULL(A.HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.AFTER_HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS AFTER_HSP_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DIRECT_DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DIRECT_DEATH_CAUSE_FLG_V3, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_CAUSE_FLG_V3_DSP" & _
                        " FROM LORRIRIA_DISEASE AS A LEFT JOIN MTM_DISEASE_DIV AS B ON A.DISEASE_DIV = B.DISEASE_DIV_CD LEFT JOIN MTM_DISEASE_OUTCOME AS C ON A.DISEASE_OUTCOME_CD = C.DISEASE_OUTCOME_CD LEFT JOIN MTM_CAUSE_LGRP AS D ON A.CAUSE_L_GRP_CD = D.CAUSE_L_GRP_CD LEFT JOIN MTM_CNR_REG_STATUS AS E ON A.CNR_REG_STATUS_CD = E.REG_STATUS_CD WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO ORDER BY A.CH_NO DESC, /* ORDER_BY */")
            ' Admission-level Plus query: it has the same joins and _DSP expressions as the
            ' patient-level one, is filtered by history number, and is ordered by CH_NO DESC and
            ' then the constructor's tail.
            db.setSQL(strSQL, False)

            'パラメータ設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The SQL uses six markers: the patient and history keys plus the four check-box
            ' values. Each of them is declared and given a value here.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CheckOff", clsDB.Enum_dbType.dbInt)
            db.setParam("@CheckOn", clsDB.Enum_dbType.dbInt)

            db.setParam("@CheckOffDisp", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@CheckOnDisp", clsDB.Enum_dbType.dbNVarChar)

            '値設定
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CheckOff", Enum_CheckBox_Flg.CheckOff, False)
            db.setVal("@CheckOn", Enum_CheckBox_Flg.CheckOn, False)

            db.setVal("@CheckOffDisp", getCheckFlgDisp(Enum_CheckBox_Flg.CheckOff))
            db.setVal("@CheckOnDisp", getCheckFlgDisp(Enum_CheckBox_Flg.CheckOn))

            ' Rows are read into datLORRIRIA_DISEASE_PLUS_OneRec objects, which carry the joined names
            ' as well as the table columns.
            recCount = db.execQuery(GetType(datLORRIRIA_DISEASE_PLUS_OneRec), recs, True)

        Catch ex As Exception
            Throw
        End Try

        Return recs
    End Function

    ''' <summary>
    ''' 病名情報(名称結合)取得 入院単位
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseasePlusHspDa(ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer) As DataTable
        Try
            ' Per-call clsDB for the admission-level Plus DataTable read.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getDiseasePlusHspDa(db, pPatientNo, pHspHistoryNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 病名情報(名称結合)取得 入院単位
    ''' </summary>
    ''' <param name="db">データベースアクセスクラス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseasePlusHspDa(ByVal db As clsDB, _
                                 ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer) As DataTable
        Dim strSQL As String
        Dim dt As DataTable = Nothing          'データセットされた入院病名情報(複数)
        Try
            ' No key check in this DataTable read; the history number is sent as given.
            dt = New DataTable

            'SQL作成
            strSQL = getSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.DISEASE_SERIAL_NO, A.HSP_CHANCE_DISEASE_FLG, A.DISEASE_MED_RES_FLG1, A.DISEASE_MED_RES_FLG2, A.DEATH_DISEASE_FLG, A.DISEASE_DIV, A.DISEASE, A.DIAGNOSIS_DT, A.ONSET_DT, A.END_DT, A.ICD10_CD, A.DISEASE_OUTCOME_CD, A.PLURAL_GRP_CD, A.REMARKS1, A.REMARKS2, A.HSP_DISEASE_CD, A.ICD9_CD, A.CAUSE_GRP_CD, A.DEATH_CAUSE_FLG, A.SPECIMEN_NO, A.ICDO_FORM_CD, A.ICDO_FORM_6DIGS_CD, A.L_GRP_CD, A.M_GRP_CD, A.S_GRP_CD, A.GRP300_CD, A.A_GRP_CD, A.B_GRP_CD, A.C_GRP_CD, A.DEATH_GRP_CD, A.CAUSE_L_GRP_CD, A.CAUSE_DEATH_GRP_CD, A.CAUSE_4GRP_PTN, A.CAUSE_4DIGS_CD, A.ICD9_L_GRP_CD, A.ICD9_M_GRP_CD, A.ICD9_ASST_GRP1_CD, A.ICD9_ASST_GRP2_CD, A.ICD9_ASST_GRP3_CD, A.DISEASE_MNG_DIV, A.DISEASE_MNG_NO, A.HSP_DISEASE_FLG, A.AFTER_HSP_DISEASE_FLG, A.CNR_REG_STATUS_CD, A.CNR_REG_EXTRACT_DT, A.ICDO_MNG_DIV, A.ICDO_MNG_NO, A.ICDO_FORM_NM, A.DIRECT_DEATH_DISEASE_FLG, A.DIRECT_DEATH_CAUSE_FLG_V3, A.CAUSE_GRP_NM, A.CAUSE_4GRP_NM, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT, B.DISEASE_DIV_NM, B.DISEASE_DIV_RNM, B.FIXED_CD AS DISEASE_DIV_FIXED_CD, B.DSPORDER AS DISEASE_DIV_DSPORDER" & _
                        ", C.DISEASE_OUTCOME_NM, C.DISEASE_OUTCOME_RNM, C.FIXED_CD AS DISEASE_OUTCOME_FIXED_CD" & _
                        ", D.CAUSE_L_GRP_NM" & _
                        ", E.REG_STATUS_NM AS CNR_REG_STATUS_NM, E.REG_STATUS_RNM AS CNR_REG_STATUS_RNM, E.FIXED_CD AS CNR_REG_STATUS_FIXED_CD" & _
                        ", CASE ISNULL(A.HSP_CHANCE_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_CHANCE_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DISEASE_MED_RES_FLG1, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG1_DSP" & _
                        ", CASE ISNULL(A.DISEASE_MED_RES_FLG2, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG2_DSP" & _
                        ", CASE ISNULL(A.DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DEATH_CAUSE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_CAUSE_FLG_DSP" & _
                        ", CASE ISNULL(A.HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.AFTER_HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS AFTER_HSP_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DIRECT_DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DIRECT_DEATH_CAUSE_FLG_V3, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_CAUSE_FLG_V3_DSP" & _
                        " FROM LORRIRIA_DISEASE AS A LEFT JOIN MTM_DISEASE_DIV AS B ON A.DISEASE_DIV = B.DISEASE_DIV_CD LEFT JOIN MTM_DISEASE_OUTCOME AS C ON A.DISEASE_OUTCOME_CD = C.DISEASE_OUTCOME_CD LEFT JOIN MTM_CAUSE_LGRP AS D ON A.CAUSE_L_GRP_CD = D.CAUSE_L_GRP_CD LEFT JOIN MTM_CNR_REG_STATUS AS E ON A.CNR_REG_STATUS_CD = E.REG_STATUS_CD WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO ORDER BY A.CH_NO DESC, /* ORDER_BY */")
            ' The text is the same as in getDiseasePlusHsp, so switching between the record form
            ' and the DataTable form changes only the shape of the result.
            db.setSQLDa(strSQL, False)

            'パラメータ設定
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CheckOff", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CheckOn", clsDB.Enum_dbType.dbInt)

            db.setParamDa("@CheckOffDisp", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@CheckOnDisp", clsDB.Enum_dbType.dbNVarChar)

            '値設定
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CheckOff", Enum_CheckBox_Flg.CheckOff, False)
            db.setValDa("@CheckOn", Enum_CheckBox_Flg.CheckOn, False)

            db.setValDa("@CheckOffDisp", getCheckFlgDisp(Enum_CheckBox_Flg.CheckOff))
            ' Both display texts have to be bound before execQueryDa runs, because the CASE
            ' expressions read them for every row.
            db.setValDa("@CheckOnDisp", getCheckFlgDisp(Enum_CheckBox_Flg.CheckOn))

            '実行
            db.execQueryDa(dt)
        Catch ex As Exception
            Throw
        End Try


        Return dt

    End Function

    ''' <summary>
    ''' 病名情報(名称結合)取得 科歴単位
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <param name="pChNo">科歴番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseasePlusCh(ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer) As ArrayList
        Try
            ' Per-call connection for the CH-level Plus read.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getDiseasePlusCh(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 病名情報(名称結合)取得 科歴単位
    ''' </summary>
    ''' <param name="db">データベースアクセスクラス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <param name="pChNo">科歴番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseasePlusCh(ByVal db As clsDB, _
                                 ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer) As ArrayList
        Dim strSQL As String

        Dim recs As ArrayList = Nothing     'データセットされた入院病名情報(複数)
        Dim recCount As Long = 0

        Try
            recs = New ArrayList()

            ' Three-part key check; Nothing is returned when any part is blank or not positive.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) = False Then
                Return Nothing
            End If

            'SQL作成
            strSQL = getSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.DISEASE_SERIAL_NO, A.HSP_CHANCE_DISEASE_FLG, A.DISEASE_MED_RES_FLG1, A.DISEASE_MED_RES_FLG2, A.DEATH_DISEASE_FLG, A.DISEASE_DIV, A.DISEASE, A.DIAGNOSIS_DT, A.ONSET_DT, A.END_DT, A.ICD10_CD, A.DISEASE_OUTCOME_CD, A.PLURAL_GRP_CD, A.REMARKS1, A.REMARKS2, A.HSP_DISEASE_CD, A.ICD9_CD, A.CAUSE_GRP_CD, A.DEATH_CAUSE_FLG, A.SPECIMEN_NO, A.ICDO_FORM_CD, A.ICDO_FORM_6DIGS_CD, A.L_GRP_CD, A.M_GRP_CD, A.S_GRP_CD, A.GRP300_CD, A.A_GRP_CD, A.B_GRP_CD, A.C_GRP_CD, A.DEATH_GRP_CD, A.CAUSE_L_GRP_CD, A.CAUSE_DEATH_GRP_CD, A.CAUSE_4GRP_PTN, A.CAUSE_4DIGS_CD, A.ICD9_L_GRP_CD, A.ICD9_M_GRP_CD, A.ICD9_ASST_GRP1_CD, A.ICD9_ASST_GRP2_CD, A.ICD9_ASST_GRP3_CD, A.DISEASE_MNG_DIV, A.DISEASE_MNG_NO, A.HSP_DISEASE_FLG, A.AFTER_HSP_DISEASE_FLG, A.CNR_REG_STATUS_CD, A.CNR_REG_EXTRACT_DT, A.ICDO_MNG_DIV, A.ICDO_MNG_NO, A.ICDO_FORM_NM, A.DIRECT_DEATH_DISEASE_FLG, A.DIRECT_DEATH_CAUSE_FLG_V3, A.CAUSE_GRP_NM, A.CAUSE_4GRP_NM, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT, B.DISEASE_DIV_NM, B.DISEASE_DIV_RNM, B.FIXED_CD AS DISEASE_DIV_FIXED_CD, B.DSPORDER AS DISEASE_DIV_DSPORDER" & _
                        ", C.DISEASE_OUTCOME_NM, C.DISEASE_OUTCOME_RNM, C.FIXED_CD AS DISEASE_OUTCOME_FIXED_CD" & _
                        ", D.CAUSE_L_GRP_NM" & _
                        ", E.REG_STATUS_NM AS CNR_REG_STATUS_NM, E.REG_STATUS_RNM AS CNR_REG_STATUS_RNM, E.FIXED_CD AS CNR_REG_STATUS_FIXED_CD" & _
                        ", CASE ISNULL(A.HSP_CHANCE_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_CHANCE_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DISEASE_MED_RES_FLG1, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG1_DSP" & _
                        ", CASE ISNULL(A.DISEASE_MED_RES_FLG2, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG2_DSP" & _
                        ", CASE ISNULL(A.DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DEATH_CAUSE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_CAUSE_FLG_DSP" & _
                        ", CASE ISNULL(A.HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.AFTER_HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS AFTER_HSP_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DIRECT_DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DIRECT_DEATH_CAUSE_FLG_V3, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_CAUSE_FLG_V3_DSP" & _
                        " FROM LORRIRIA_DISEASE AS A LEFT JOIN MTM_DISEASE_DIV AS B ON A.DISEASE_DIV = B.DISEASE_DIV_CD LEFT JOIN MTM_DISEASE_OUTCOME AS C ON A.DISEASE_OUTCOME_CD = C.DISEASE_OUTCOME_CD LEFT JOIN MTM_CAUSE_LGRP AS D ON A.CAUSE_L_GRP_CD = D.CAUSE_L_GRP_CD LEFT JOIN MTM_CNR_REG_STATUS AS E ON A.CNR_REG_STATUS_CD = E.REG_STATUS_CD WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO ORDER BY /* ORDER_BY */")
            ' CH-level Plus query: as in getDiseaseCh, the ORDER BY holds only the constructor's
            ' tail. Example: under Sort the clause is "ORDER BY B.DSPORDER, A.DISEASE_DIV,
            ' A.DISEASE_SERIAL_NO", and B is already joined for the division names.
            db.setSQL(strSQL, False)

            'パラメータ設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CheckOff", clsDB.Enum_dbType.dbInt)
            db.setParam("@CheckOn", clsDB.Enum_dbType.dbInt)

            db.setParam("@CheckOffDisp", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@CheckOnDisp", clsDB.Enum_dbType.dbNVarChar)

            '値設定
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.setVal("@CheckOff", Enum_CheckBox_Flg.CheckOff, False)
            db.setVal("@CheckOn", Enum_CheckBox_Flg.CheckOn, False)

            db.setVal("@CheckOffDisp", getCheckFlgDisp(Enum_CheckBox_Flg.CheckOff))
            db.setVal("@CheckOnDisp", getCheckFlgDisp(Enum_CheckBox_Flg.CheckOn))

            ' recCount is not used; recs is returned whatever the count.
            recCount = db.execQuery(GetType(datLORRIRIA_DISEASE_PLUS_OneRec), recs, True)

        Catch ex As Exception
            Throw
        End Try

        Return recs
    End Function
    ''' <summary>
    ''' 病名情報(名称結合)取得 科歴単位
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <param name="pChNo">科歴番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseasePlusChDa(ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer) As DataTable
        Try
            ' Per-call clsDB for the CH-level Plus DataTable read.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getDiseasePlusChDa(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 病名情報(名称結合)取得 科歴単位
    ''' </summary>
    ''' <param name="db">データベースアクセスクラス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <param name="pChNo">科歴番号</param>
    ''' <returns>データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseasePlusChDa(ByVal db As clsDB, _
                                 ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer) As DataTable
        Dim strSQL As String

        Dim dt As DataTable = Nothing          'データセットされた入院病名情報(複数)

        Try
            ' As with the other DataTable reads, the key parts are not validated before the query.
            dt = New DataTable

            'SQL作成
            strSQL = getSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.DISEASE_SERIAL_NO, A.HSP_CHANCE_DISEASE_FLG, A.DISEASE_MED_RES_FLG1, A.DISEASE_MED_RES_FLG2, A.DEATH_DISEASE_FLG, A.DISEASE_DIV, A.DISEASE, A.DIAGNOSIS_DT, A.ONSET_DT, A.END_DT, A.ICD10_CD, A.DISEASE_OUTCOME_CD, A.PLURAL_GRP_CD, A.REMARKS1, A.REMARKS2, A.HSP_DISEASE_CD, A.ICD9_CD, A.CAUSE_GRP_CD, A.DEATH_CAUSE_FLG, A.SPECIMEN_NO, A.ICDO_FORM_CD, A.ICDO_FORM_6DIGS_CD, A.L_GRP_CD, A.M_GRP_CD, A.S_GRP_CD, A.GRP300_CD, A.A_GRP_CD, A.B_GRP_CD, A.C_GRP_CD, A.DEATH_GRP_CD, A.CAUSE_L_GRP_CD, A.CAUSE_DEATH_GRP_CD, A.CAUSE_4GRP_PTN, A.CAUSE_4DIGS_CD, A.ICD9_L_GRP_CD, A.ICD9_M_GRP_CD, A.ICD9_ASST_GRP1_CD, A.ICD9_ASST_GRP2_CD, A.ICD9_ASST_GRP3_CD, A.DISEASE_MNG_DIV, A.DISEASE_MNG_NO, A.HSP_DISEASE_FLG, A.AFTER_HSP_DISEASE_FLG, A.CNR_REG_STATUS_CD, A.CNR_REG_EXTRACT_DT, A.ICDO_MNG_DIV, A.ICDO_MNG_NO, A.ICDO_FORM_NM, A.DIRECT_DEATH_DISEASE_FLG, A.DIRECT_DEATH_CAUSE_FLG_V3, A.CAUSE_GRP_NM, A.CAUSE_4GRP_NM, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT, B.DISEASE_DIV_NM, B.DISEASE_DIV_RNM, B.FIXED_CD AS DISEASE_DIV_FIXED_CD, B.DSPORDER AS DISEASE_DIV_DSPORDER" & _
                        ", C.DISEASE_OUTCOME_NM, C.DISEASE_OUTCOME_RNM, C.FIXED_CD AS DISEASE_OUTCOME_FIXED_CD" & _
                        ", D.CAUSE_L_GRP_NM" & _
                        ", E.REG_STATUS_NM AS CNR_REG_STATUS_NM, E.REG_STATUS_RNM AS CNR_REG_STATUS_RNM, E.FIXED_CD AS CNR_REG_STATUS_FIXED_CD" & _
                        ", CASE ISNULL(A.HSP_CHANCE_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_CHANCE_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DISEASE_MED_RES_FLG1, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG1_DSP" & _
                        ", CASE ISNULL(A.DISEASE_MED_RES_FLG2, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG2_DSP" & _
                        ", CASE ISNULL(A.DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DEATH_CAUSE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_CAUSE_FLG_DSP" & _
                        ", CASE ISNULL(A.HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.AFTER_HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS AFTER_HSP_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DIRECT_DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DIRECT_DEATH_CAUSE_FLG_V3, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_CAUSE_FLG_V3_DSP" & _
                        " FROM LORRIRIA_DISEASE AS A LEFT JOIN MTM_DISEASE_DIV AS B ON A.DISEASE_DIV = B.DISEASE_DIV_CD LEFT JOIN MTM_DISEASE_OUTCOME AS C ON A.DISEASE_OUTCOME_CD = C.DISEASE_OUTCOME_CD LEFT JOIN MTM_CAUSE_LGRP AS D ON A.CAUSE_L_GRP_CD = D.CAUSE_L_GRP_CD LEFT JOIN MTM_CNR_REG_STATUS AS E ON A.CNR_REG_STATUS_CD = E.REG_STATUS_CD WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO ORDER BY /* ORDER_BY */")
            ' Same text and parameter set as getDiseasePlusCh, so the two forms return the same
            ' rows in the same order.
            db.setSQLDa(strSQL, False)
            'パラメータ設定
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CheckOff", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CheckOn", clsDB.Enum_dbType.dbInt)

            db.setParamDa("@CheckOffDisp", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@CheckOnDisp", clsDB.Enum_dbType.dbNVarChar)

            '値設定
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            db.setValDa("@CheckOff", Enum_CheckBox_Flg.CheckOff, False)
            db.setValDa("@CheckOn", Enum_CheckBox_Flg.CheckOn, False)

            db.setValDa("@CheckOffDisp", getCheckFlgDisp(Enum_CheckBox_Flg.CheckOff))
            db.setValDa("@CheckOnDisp", getCheckFlgDisp(Enum_CheckBox_Flg.CheckOn))

            ' execQueryDa loads the rows into dt, which is returned after the Try block.
            db.execQueryDa(dt)
        Catch ex As Exception
            Throw
        End Try


        Return dt

    End Function
    ''' <summary>
    ''' 病名情報(名称結合)取得 レコード単位
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <param name="pChNo">科歴番号</param>
    ''' <param name="pDiseaseSerialNo">シーケンス番号</param>
    ''' <returns>該当データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseasePlusOneRec(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer, _
                              ByVal pDiseaseSerialNo As Integer) As datLORRIRIA_DISEASE_PLUS_OneRec
        Try
            ' Per-call clsDB for the single-record Plus lookup.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getDiseasePlusOneRec(db, pPatientNo, pHspHistoryNo, pChNo, pDiseaseSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 病名情報(名称結合)取得 レコード単位
    ''' </summary>
    ''' <param name="db">データベースアクセスクラス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <param name="pChNo">科歴番号</param>
    ''' <param name="pDiseaseSerialNo">シーケンス番号</param>
    ''' <returns>該当データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseasePlusOneRec(ByVal db As clsDB, _
                              ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer, _
                              ByVal pDiseaseSerialNo As Integer) As datLORRIRIA_DISEASE_PLUS_OneRec
        Dim strSQL As String

        Dim recs As ArrayList = Nothing     'データセットされた入院病名情報(複数)
        Dim recCount As Long = 0
        Dim rec As datLORRIRIA_DISEASE_PLUS_OneRec = Nothing 'データセットされた入院病名情報(単一)

        Try
            recs = New ArrayList()

            ' The full four-part key is required; otherwise Nothing is returned before any display
            ' text is looked up.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo, pDiseaseSerialNo) = False Then
                Return Nothing
            End If

            'SQL作成
            strSQL = getSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.DISEASE_SERIAL_NO, A.HSP_CHANCE_DISEASE_FLG, A.DISEASE_MED_RES_FLG1, A.DISEASE_MED_RES_FLG2, A.DEATH_DISEASE_FLG, A.DISEASE_DIV, A.DISEASE, A.DIAGNOSIS_DT, A.ONSET_DT, A.END_DT, A.ICD10_CD, A.DISEASE_OUTCOME_CD, A.PLURAL_GRP_CD, A.REMARKS1, A.REMARKS2, A.HSP_DISEASE_CD, A.ICD9_CD, A.CAUSE_GRP_CD, A.DEATH_CAUSE_FLG, A.SPECIMEN_NO, A.ICDO_FORM_CD, A.ICDO_FORM_6DIGS_CD, A.L_GRP_CD, A.M_GRP_CD, A.S_GRP_CD, A.GRP300_CD, A.A_GRP_CD, A.B_GRP_CD, A.C_GRP_CD, A.DEATH_GRP_CD, A.CAUSE_L_GRP_CD, A.CAUSE_DEATH_GRP_CD, A.CAUSE_4GRP_PTN, A.CAUSE_4DIGS_CD, A.ICD9_L_GRP_CD, A.ICD9_M_GRP_CD, A.ICD9_ASST_GRP1_CD, A.ICD9_ASST_GRP2_CD, A.ICD9_ASST_GRP3_CD, A.DISEASE_MNG_DIV, A.DISEASE_MNG_NO, A.HSP_DISEASE_FLG, A.AFTER_HSP_DISEASE_FLG, A.CNR_REG_STATUS_CD, A.CNR_REG_EXTRACT_DT, A.ICDO_MNG_DIV, A.ICDO_MNG_NO, A.ICDO_FORM_NM, A.DIRECT_DEATH_DISEASE_FLG, A.DIRECT_DEATH_CAUSE_FLG_V3, A.CAUSE_GRP_NM, A.CAUSE_4GRP_NM, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT, B.DISEASE_DIV_NM, B.DISEASE_DIV_RNM, B.FIXED_CD AS DISEASE_DIV_FIXED_CD, B.DSPORDER AS DISEASE_DIV_DSPORDER" & _
                        ", C.DISEASE_OUTCOME_NM, C.DISEASE_OUTCOME_RNM, C.FIXED_CD AS DISEASE_OUTCOME_FIXED_CD" & _
                        ", D.CAUSE_L_GRP_NM" & _
                        ", E.REG_STATUS_NM AS CNR_REG_STATUS_NM, E.REG_STATUS_RNM AS CNR_REG_STATUS_RNM, E.FIXED_CD AS CNR_REG_STATUS_FIXED_CD" & _
                        ", CASE ISNULL(A.HSP_CHANCE_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_CHANCE_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DISEASE_MED_RES_FLG1, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG1_DSP" & _
                        ", CASE ISNULL(A.DISEASE_MED_RES_FLG2, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG2_DSP" & _
                        ", CASE ISNULL(A.DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DEATH_CAUSE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_CAUSE_FLG_DSP" & _
                        ", CASE ISNULL(A.HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.AFTER_HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS AFTER_HSP_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DIRECT_DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DIRECT_DEATH_CAUSE_FLG_V3, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_CAUSE_FLG_V3_DSP" & _
                        " FROM LORRIRIA_DISEASE AS A LEFT JOIN MTM_DISEASE_DIV AS B ON A.DISEASE_DIV = B.DISEASE_DIV_CD LEFT JOIN MTM_DISEASE_OUTCOME AS C ON A.DISEASE_OUTCOME_CD = C.DISEASE_OUTCOME_CD LEFT JOIN MTM_CAUSE_LGRP AS D ON A.CAUSE_L_GRP_CD = D.CAUSE_L_GRP_CD LEFT JOIN MTM_CNR_REG_STATUS AS E ON A.CNR_REG_STATUS_CD = E.REG_STATUS_CD WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO AND A.DISEASE_SERIAL_NO = @DISEASE_SERIAL_NO")
            ' No ORDER BY marker, so getSQL leaves the text unchanged. The lookup uses the full
            ' key and ignores the sort mode.
            db.setSQL(strSQL, False)

            'パラメータ設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            ' Eight parameters in all: the four key parts and the four check-box values.
            db.setParam("@DISEASE_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CheckOff", clsDB.Enum_dbType.dbInt)
            db.setParam("@CheckOn", clsDB.Enum_dbType.dbInt)

            db.setParam("@CheckOffDisp", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@CheckOnDisp", clsDB.Enum_dbType.dbNVarChar)

            '値設定
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.setVal("@DISEASE_SERIAL_NO", pDiseaseSerialNo, False)
            db.setVal("@CheckOff", Enum_CheckBox_Flg.CheckOff, False)
            db.setVal("@CheckOn", Enum_CheckBox_Flg.CheckOn, False)

            db.setVal("@CheckOffDisp", getCheckFlgDisp(Enum_CheckBox_Flg.CheckOff))
            db.setVal("@CheckOnDisp", getCheckFlgDisp(Enum_CheckBox_Flg.CheckOn))

            recCount = db.execQuery(GetType(datLORRIRIA_DISEASE_PLUS_OneRec), recs, True)

            If recCount > 0 Then
                ' The first Plus record is returned, and with no rows rec stays Nothing. The cast
                ' relies on execQuery having filled recs with the type passed to it.
                rec = CType(recs(0), datLORRIRIA_DISEASE_PLUS_OneRec)
            Else
                rec = Nothing
            End If

        Catch ex As Exception
            Throw
        Finally
            recs = Nothing
        End Try

        Return rec
    End Function

    ''' <summary>
    ''' 病名情報(名称結合)取得 レコード単位
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <param name="pChNo">科歴番号</param>
    ''' <param name="pDiseaseSerialNo">シーケンス番号</param>
    ''' <returns>該当データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseasePlusOneRecDa(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer, _
                              ByVal pDiseaseSerialNo As Integer) As DataTable
        Try
            ' Per-call clsDB for the single-record Plus DataTable lookup.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getDiseasePlusOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo, pDiseaseSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 病名情報(名称結合)取得 レコード単位
    ''' </summary>
    ''' <param name="db">データベースアクセスクラス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <param name="pChNo">科歴番号</param>
    ''' <param name="pDiseaseSerialNo">シーケンス番号</param>
    ''' <returns>該当データが取得できない場合、Nothing</returns>
    ''' <remarks></remarks>
    Public Function getDiseasePlusOneRecDa(ByVal db As clsDB, _
                              ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer, _
                              ByVal pDiseaseSerialNo As Integer) As DataTable
        Dim strSQL As String

        Dim dt As DataTable = Nothing          'データセットされた入院病名情報(複数)

        Try
            ' The key parts are not checked before this query.
            dt = New DataTable

            'SQL作成
            strSQL = getSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.DISEASE_SERIAL_NO, A.HSP_CHANCE_DISEASE_FLG, A.DISEASE_MED_RES_FLG1, A.DISEASE_MED_RES_FLG2, A.DEATH_DISEASE_FLG, A.DISEASE_DIV, A.DISEASE, A.DIAGNOSIS_DT, A.ONSET_DT, A.END_DT, A.ICD10_CD, A.DISEASE_OUTCOME_CD, A.PLURAL_GRP_CD, A.REMARKS1, A.REMARKS2, A.HSP_DISEASE_CD, A.ICD9_CD, A.CAUSE_GRP_CD, A.DEATH_CAUSE_FLG, A.SPECIMEN_NO, A.ICDO_FORM_CD, A.ICDO_FORM_6DIGS_CD, A.L_GRP_CD, A.M_GRP_CD, A.S_GRP_CD, A.GRP300_CD, A.A_GRP_CD, A.B_GRP_CD, A.C_GRP_CD, A.DEATH_GRP_CD, A.CAUSE_L_GRP_CD, A.CAUSE_DEATH_GRP_CD, A.CAUSE_4GRP_PTN, A.CAUSE_4DIGS_CD, A.ICD9_L_GRP_CD, A.ICD9_M_GRP_CD, A.ICD9_ASST_GRP1_CD, A.ICD9_ASST_GRP2_CD, A.ICD9_ASST_GRP3_CD, A.DISEASE_MNG_DIV, A.DISEASE_MNG_NO, A.HSP_DISEASE_FLG, A.AFTER_HSP_DISEASE_FLG, A.CNR_REG_STATUS_CD, A.CNR_REG_EXTRACT_DT, A.ICDO_MNG_DIV, A.ICDO_MNG_NO, A.ICDO_FORM_NM, A.DIRECT_DEATH_DISEASE_FLG, A.DIRECT_DEATH_CAUSE_FLG_V3, A.CAUSE_GRP_NM, A.CAUSE_4GRP_NM, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT, B.DISEASE_DIV_NM, B.DISEASE_DIV_RNM, B.FIXED_CD AS DISEASE_DIV_FIXED_CD, B.DSPORDER AS DISEASE_DIV_DSPORDER" & _
                        ", C.DISEASE_OUTCOME_NM, C.DISEASE_OUTCOME_RNM, C.FIXED_CD AS DISEASE_OUTCOME_FIXED_CD" & _
                        ", D.CAUSE_L_GRP_NM" & _
                        ", E.REG_STATUS_NM AS CNR_REG_STATUS_NM, E.REG_STATUS_RNM AS CNR_REG_STATUS_RNM, E.FIXED_CD AS CNR_REG_STATUS_FIXED_CD" & _
                        ", CASE ISNULL(A.HSP_CHANCE_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_CHANCE_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DISEASE_MED_RES_FLG1, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG1_DSP" & _
                        ", CASE ISNULL(A.DISEASE_MED_RES_FLG2, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG2_DSP" & _
                        ", CASE ISNULL(A.DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DEATH_CAUSE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_CAUSE_FLG_DSP" & _
                        ", CASE ISNULL(A.HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.AFTER_HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS AFTER_HSP_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DIRECT_DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_DISEASE_FLG_DSP" & _
                        ", CASE ISNULL(A.DIRECT_DEATH_CAUSE_FLG_V3, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_CAUSE_FLG_V3_DSP" & _
                        " FROM LORRIRIA_DISEASE AS A LEFT JOIN MTM_DISEASE_DIV AS B ON A.DISEASE_DIV = B.DISEASE_DIV_CD LEFT JOIN MTM_DISEASE_OUTCOME AS C ON A.DISEASE_OUTCOME_CD = C.DISEASE_OUTCOME_CD LEFT JOIN MTM_CAUSE_LGRP AS D ON A.CAUSE_L_GRP_CD = D.CAUSE_L_GRP_CD LEFT JOIN MTM_CNR_REG_STATUS AS E ON A.CNR_REG_STATUS_CD = E.REG_STATUS_CD WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO AND A.DISEASE_SERIAL_NO = @DISEASE_SERIAL_NO")
            ' Full-key lookup with no sort marker, so the result order is whatever the database
            ' returns.
            db.setSQLDa(strSQL, False)
            'パラメータ設定
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@DISEASE_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CheckOff", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CheckOn", clsDB.Enum_dbType.dbInt)

            db.setParamDa("@CheckOffDisp", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@CheckOnDisp", clsDB.Enum_dbType.dbNVarChar)

            '値設定
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            db.setValDa("@DISEASE_SERIAL_NO", pDiseaseSerialNo, False)
            db.setValDa("@CheckOff", Enum_CheckBox_Flg.CheckOff, False)
            db.setValDa("@CheckOn", Enum_CheckBox_Flg.CheckOn, False)

            db.setValDa("@CheckOffDisp", getCheckFlgDisp(Enum_CheckBox_Flg.CheckOff))
            db.setValDa("@CheckOnDisp", getCheckFlgDisp(Enum_CheckBox_Flg.CheckOn))

            ' dt receives every row that matches the four values, with the joined names and _DSP
            ' texts.
            db.execQueryDa(dt)
        Catch ex As Exception
            Throw
        End Try


        Return dt

    End Function


    '==============================================
    '１患者分の病名情報を削除する
    '==============================================
    Public Sub execDelDiseasePatient(ByVal db As clsDB, ByVal pPatientNo As String)
        '==========ログ作成==========
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod().Name,
                        "共通基盤", "病名情報アクセスクラス",
                        "１患者分の病名情報を削除 Start")

        Dim strSQL As String

        Try
            ' A blank patient number ends the method quietly: nothing is deleted and no exception
            ' is raised, so the caller cannot tell this apart from a patient with no rows.
            If chkParam(pPatientNo) = False Then
                Exit Sub
            End If

            ' Removes every row of the patient across all admissions and CH numbers. The text does
            ' not go through getSQL because it has no marker.
            strSQL = "DELETE FROM LORRIRIA_DISEASE WHERE PATIENT_NO = @PATIENT_NO"
            db.setSQL(strSQL, False)

            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

            db.setVal("@PATIENT_NO", pPatientNo)

            ' The result of execNonQuery is discarded. The statement runs on the caller's db,
            ' which this method neither opens nor disposes, so it takes part in whatever work the
            ' caller is doing on that object.
            db.execNonQuery(False)
        Catch ex As Exception
            Throw
        End Try

    End Sub

    '==============================================
    '１入退院分の病名情報を削除する
    '==============================================
    Public Sub execDelDiseaseHsp(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer)
        '==========ログ作成==========
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod().Name,
                        "共通基盤", "病名情報アクセスクラス",
                        "１入退院分の病名情報を削除 Start")

        Dim strSQL As String

        Try
            ' A blank patient number or a history number below 1 skips the delete without any
            ' signal.
            If chkParam(pPatientNo, pHspHistoryNo) = False Then
                Exit Sub
            End If

            ' Removes the rows of one admission, all of its CH numbers included.
            strSQL = "DELETE FROM LORRIRIA_DISEASE WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO"
            db.setSQL(strSQL, False)

            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

            ' The return value of execNonQuery is ignored here, whereas the insert passes it back
            ' to its caller.
            db.execNonQuery(False)
        Catch ex As Exception
            Throw
        End Try

    End Sub

    '==============================================
    '１科歴分の病名情報を削除する
    '==============================================
    Public Sub execDelDiseaseCh(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)
        '==========ログ作成==========
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod().Name,
                        "共通基盤", "病名情報アクセスクラス",
                        "１科歴分の病名情報を削除 Start")

        Dim strSQL As String

        Try
            ' Any blank or non-positive key part exits without deleting anything.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) = False Then
                Exit Sub
            End If

            ' Narrows the delete to one CH within one admission.
            strSQL = "DELETE FROM LORRIRIA_DISEASE WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO"
            db.setSQL(strSQL, False)

            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)

            db.execNonQuery(False)
        Catch ex As Exception
            Throw
        End Try

    End Sub

    '==============================================
    '病名情報１データを削除する
    '==============================================
    Public Sub execDelDiseaseOneRec(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pDiseaseSerialNo As Integer)
        '==========ログ作成==========
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod().Name,
                        "共通基盤", "病名情報アクセスクラス",
                        "病名情報１データを削除 Start")

        Dim strSQL As String

        Try
            ' The full key is required; a zero serial number deletes nothing.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo, pDiseaseSerialNo) = False Then
                Exit Sub
            End If

            ' Only rows that match all four key values are removed.
            strSQL = "DELETE FROM LORRIRIA_DISEASE WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO AND DISEASE_SERIAL_NO = @DISEASE_SERIAL_NO"
            db.setSQL(strSQL, False)

            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@DISEASE_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.setVal("@DISEASE_SERIAL_NO", pDiseaseSerialNo, False)

            ' Runs on the caller's db like the other deletes; its result is not returned.
            db.execNonQuery(False)
        Catch ex As Exception
            Throw
        End Try

    End Sub

    '==============================================
    '病名情報１データを追加する
    '==============================================
    Public Function execInsDiseaseOneRec(ByVal db As clsDB, ByVal pDiseaseRec As datLORRIRIA_DISEASE_OneRec) As Integer
        Try
            ' Defaults bLastUpdate to True, so the last-update user and time are always replaced
            ' with the login id and the current time.
            Return execInsDiseaseOneRec(db, pDiseaseRec, True)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function execInsDiseaseOneRec(ByVal db As clsDB, ByVal pRow As DataRow) As Integer
        Try
            ' Same default of True for a DataRow source.
            Return execInsDiseaseOneRec(db, pRow, True)
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' The DataRow can come from one of the DataTable reads or from a table the caller built. Only
    ''' columns named like fields of the base record reach the INSERT.
    ''' </summary>
    Public Function execInsDiseaseOneRec(ByVal db As clsDB, ByVal pRow As DataRow, ByVal bLastUpdate As Boolean) As Integer
        Dim recTmp As datLORRIRIA_DISEASE_OneRec = Nothing

        Try
            ' The row is first mapped to a base record. A Nothing row, a table without columns, or
            ' a row whose matched columns are all NULL gives Nothing, and the insert then returns
            ' 0.
            recTmp = getDiseaseRecFromDataRow(pRow)
            Return execInsDiseaseOneRec(db, recTmp, bLastUpdate)
        Catch ex As Exception
            Throw
        Finally
            recTmp = Nothing
        End Try
    End Function

    '==============================================
    '病名情報１データを追加する(病名情報＋名称クラス引数使用)
    '==============================================
    Public Function execInsDiseaseOneRec(ByVal db As clsDB, ByVal pDiseasePlusRec As datLORRIRIA_DISEASE_PLUS_OneRec) As Integer
        Try
            ' Plus record with the default of True for bLastUpdate.
            Return execInsDiseaseOneRec(db, pDiseasePlusRec, True)
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function execInsDiseaseOneRec(ByVal db As clsDB, ByVal pDiseasePlusRec As datLORRIRIA_DISEASE_PLUS_OneRec, ByVal bLastUpdate As Boolean) As Integer
        Dim recTmp As datLORRIRIA_DISEASE_OneRec = Nothing

        Try
            ' Only the datLORRIRIA_DISEASE_OneRec part produced by OrgCopy is inserted. The joined name
            ' columns and the _DSP display columns of the plus record are never written. A Nothing
            ' plus record leaves recTmp Nothing, and the insert returns 0.
            If pDiseasePlusRec IsNot Nothing Then recTmp = pDiseasePlusRec.OrgCopy()
            Return execInsDiseaseOneRec(db, recTmp, bLastUpdate)
        Catch ex As Exception
            Throw
        Finally
            recTmp = Nothing
        End Try
    End Function

    '==============================================
    '病名情報１データを追加する
    '==============================================
    Public Function execInsDiseaseOneRec(ByVal db As clsDB, ByVal pDiseaseRec As datLORRIRIA_DISEASE_OneRec, ByVal bLastUpdate As Boolean) As Integer
        '==========ログ作成==========
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod().Name,
                        "共通基盤", "病名情報アクセスクラス",
                        "病名情報１データを追加 Start")
        Dim strSQL As String

        Try
            ' A Nothing record returns 0 before any SQL is set on db. No key check like chkParam
            ' is applied to the record's own values.
            If pDiseaseRec Is Nothing Then
                Return 0
            End If

            ' The column list and the VALUES list have to match in count and order. Each @name in
            ' the VALUES list is declared and given a value, in pairs, in the lines that follow.
            strSQL = "INSERT INTO LORRIRIA_DISEASE " & _
                     "( PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, HSP_CHANCE_DISEASE_FLG, DISEASE_MED_RES_FLG1, DISEASE_MED_RES_FLG2, DEATH_DISEASE_FLG, DISEASE_DIV, DISEASE, DIAGNOSIS_DT, ONSET_DT, END_DT, ICD10_CD, DISEASE_OUTCOME_CD, PLURAL_GRP_CD, REMARKS1, REMARKS2, HSP_DISEASE_CD, ICD9_CD, CAUSE_GRP_CD, DEATH_CAUSE_FLG, SPECIMEN_NO, ICDO_FORM_CD, ICDO_FORM_6DIGS_CD, L_GRP_CD, M_GRP_CD, S_GRP_CD, GRP300_CD, A_GRP_CD, B_GRP_CD, C_GRP_CD, DEATH_GRP_CD, CAUSE_L_GRP_CD, CAUSE_DEATH_GRP_CD, CAUSE_4GRP_PTN, CAUSE_4DIGS_CD, ICD9_L_GRP_CD, ICD9_M_GRP_CD, ICD9_ASST_GRP1_CD, ICD9_ASST_GRP2_CD, ICD9_ASST_GRP3_CD, DISEASE_MNG_DIV, DISEASE_MNG_NO, HSP_DISEASE_FLG, AFTER_HSP_DISEASE_FLG, CNR_REG_STATUS_CD, CNR_REG_EXTRACT_DT, ICDO_MNG_DIV, ICDO_MNG_NO, ICDO_FORM_NM, DIRECT_DEATH_DISEASE_FLG, DIRECT_DEATH_CAUSE_FLG_V3, CAUSE_GRP_NM, CAUSE_4GRP_NM, DATA_CAPTURE_DT, NEW_REG_DT, LASTUPDUSER_CD, LASTUPD_DT) " & _
                     "VALUES (@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@DISEASE_SERIAL_NO,@HSP_CHANCE_DISEASE_FLG,@DISEASE_MED_RES_FLG1,@DISEASE_MED_RES_FLG2,@DEATH_DISEASE_FLG,@DISEASE_DIV,@DISEASE,@DIAGNOSIS_DT,@ONSET_DT,@END_DT,@ICD10_CD,@DISEASE_OUTCOME_CD,@PLURAL_GRP_CD,@REMARKS1,@REMARKS2,@HSP_DISEASE_CD,@ICD9_CD,@CAUSE_GRP_CD,@DEATH_CAUSE_FLG,@SPECIMEN_NO,@ICDO_FORM_CD,@ICDO_FORM_6DIGS_CD,@L_GRP_CD,@M_GRP_CD,@S_GRP_CD,@GRP300_CD,@A_GRP_CD,@B_GRP_CD,@C_GRP_CD,@DEATH_GRP_CD,@CAUSE_L_GRP_CD,@CAUSE_DEATH_GRP_CD,@CAUSE_4GRP_PTN,@CAUSE_4DIGS_CD,@ICD9_L_GRP_CD,@ICD9_M_GRP_CD,@ICD9_ASST_GRP1_CD,@ICD9_ASST_GRP2_CD,@ICD9_ASST_GRP3_CD,@DISEASE_MNG_DIV,@DISEASE_MNG_NO,@HSP_DISEASE_FLG,@AFTER_HSP_DISEASE_FLG,@CNR_REG_STATUS_CD,@CNR_REG_EXTRACT_DT,@ICDO_MNG_DIV,@ICDO_MNG_NO,@ICDO_FORM_NM,@DIRECT_DEATH_DISEASE_FLG,@DIRECT_DEATH_CAUSE_FLG_V3,@CAUSE_GRP_NM,@CAUSE_4GRP_NM,@DATA_CAPTURE_DT,@NEW_REG_DT,@LASTUPDUSER_CD,@LASTUPD_DT)"
            ' Unlike the reads, the INSERT text goes straight to setSQL without getSQL, since it
            ' has no marker.
            db.setSQL(strSQL, False)

            'パラメータ・値設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' Each column is declared with setParam and given its value right after, instead of
            ' declaring all parameters first as the reads do.
            db.setVal("@PATIENT_NO", pDiseaseRec.PATIENT_NO)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            ' Integer columns, the flag columns included, are bound with the trailing False, as in
            ' the reads.
            db.setVal("@HSP_HISTORY_NO", pDiseaseRec.HSP_HISTORY_NO, False)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@CH_NO", pDiseaseRec.CH_NO, False)
            db.setParam("@DISEASE_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@DISEASE_SERIAL_NO", pDiseaseRec.DISEASE_SERIAL_NO, False)
            db.setParam("@HSP_CHANCE_DISEASE_FLG", clsDB.Enum_dbType.dbInt)
            db.setVal("@HSP_CHANCE_DISEASE_FLG", pDiseaseRec.HSP_CHANCE_DISEASE_FLG, False)
            db.setParam("@DISEASE_MED_RES_FLG1", clsDB.Enum_dbType.dbInt)
            db.setVal("@DISEASE_MED_RES_FLG1", pDiseaseRec.DISEASE_MED_RES_FLG1, False)
            db.setParam("@DISEASE_MED_RES_FLG2", clsDB.Enum_dbType.dbInt)
            db.setVal("@DISEASE_MED_RES_FLG2", pDiseaseRec.DISEASE_MED_RES_FLG2, False)
            db.setParam("@DEATH_DISEASE_FLG", clsDB.Enum_dbType.dbInt)
            db.setVal("@DEATH_DISEASE_FLG", pDiseaseRec.DEATH_DISEASE_FLG, False)
            db.setParam("@DISEASE_DIV", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DISEASE_DIV", pDiseaseRec.DISEASE_DIV)
            db.setParam("@DISEASE", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DISEASE", pDiseaseRec.DISEASE)
            ' Dates are bound as the record holds them. Only the two last-update columns get a
            ' substitute value below.
            db.setParam("@DIAGNOSIS_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@DIAGNOSIS_DT", pDiseaseRec.DIAGNOSIS_DT)
            db.setParam("@ONSET_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@ONSET_DT", pDiseaseRec.ONSET_DT)
            db.setParam("@END_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@END_DT", pDiseaseRec.END_DT)
            db.setParam("@ICD10_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ICD10_CD", pDiseaseRec.ICD10_CD)
            db.setParam("@DISEASE_OUTCOME_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DISEASE_OUTCOME_CD", pDiseaseRec.DISEASE_OUTCOME_CD)
            db.setParam("@PLURAL_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@PLURAL_GRP_CD", pDiseaseRec.PLURAL_GRP_CD)
            db.setParam("@REMARKS1", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@REMARKS1", pDiseaseRec.REMARKS1)
            db.setParam("@REMARKS2", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@REMARKS2", pDiseaseRec.REMARKS2)
            db.setParam("@HSP_DISEASE_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@HSP_DISEASE_CD", pDiseaseRec.HSP_DISEASE_CD)
            db.setParam("@ICD9_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ICD9_CD", pDiseaseRec.ICD9_CD)
            db.setParam("@CAUSE_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CAUSE_GRP_CD", pDiseaseRec.CAUSE_GRP_CD)
            db.setParam("@DEATH_CAUSE_FLG", clsDB.Enum_dbType.dbInt)
            db.setVal("@DEATH_CAUSE_FLG", pDiseaseRec.DEATH_CAUSE_FLG, False)
            db.setParam("@SPECIMEN_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@SPECIMEN_NO", pDiseaseRec.SPECIMEN_NO)
            db.setParam("@ICDO_FORM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ICDO_FORM_CD", pDiseaseRec.ICDO_FORM_CD)
            db.setParam("@ICDO_FORM_6DIGS_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ICDO_FORM_6DIGS_CD", pDiseaseRec.ICDO_FORM_6DIGS_CD)
            db.setParam("@L_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@L_GRP_CD", pDiseaseRec.L_GRP_CD)
            db.setParam("@M_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@M_GRP_CD", pDiseaseRec.M_GRP_CD)
            db.setParam("@S_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@S_GRP_CD", pDiseaseRec.S_GRP_CD)
            db.setParam("@GRP300_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@GRP300_CD", pDiseaseRec.GRP300_CD)
            db.setParam("@A_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@A_GRP_CD", pDiseaseRec.A_GRP_CD)
            db.setParam("@B_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@B_GRP_CD", pDiseaseRec.B_GRP_CD)
            db.setParam("@C_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@C_GRP_CD", pDiseaseRec.C_GRP_CD)
            db.setParam("@DEATH_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DEATH_GRP_CD", pDiseaseRec.DEATH_GRP_CD)
            db.setParam("@CAUSE_L_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CAUSE_L_GRP_CD", pDiseaseRec.CAUSE_L_GRP_CD)
            db.setParam("@CAUSE_DEATH_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CAUSE_DEATH_GRP_CD", pDiseaseRec.CAUSE_DEATH_GRP_CD)
            db.setParam("@CAUSE_4GRP_PTN", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CAUSE_4GRP_PTN", pDiseaseRec.CAUSE_4GRP_PTN)
            db.setParam("@CAUSE_4DIGS_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CAUSE_4DIGS_CD", pDiseaseRec.CAUSE_4DIGS_CD)
            db.setParam("@ICD9_L_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ICD9_L_GRP_CD", pDiseaseRec.ICD9_L_GRP_CD)
            db.setParam("@ICD9_M_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ICD9_M_GRP_CD", pDiseaseRec.ICD9_M_GRP_CD)
            db.setParam("@ICD9_ASST_GRP1_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ICD9_ASST_GRP1_CD", pDiseaseRec.ICD9_ASST_GRP1_CD)
            db.setParam("@ICD9_ASST_GRP2_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ICD9_ASST_GRP2_CD", pDiseaseRec.ICD9_ASST_GRP2_CD)
            db.setParam("@ICD9_ASST_GRP3_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ICD9_ASST_GRP3_CD", pDiseaseRec.ICD9_ASST_GRP3_CD)
            db.setParam("@DISEASE_MNG_DIV", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DISEASE_MNG_DIV", pDiseaseRec.DISEASE_MNG_DIV)
            db.setParam("@DISEASE_MNG_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@DISEASE_MNG_NO", pDiseaseRec.DISEASE_MNG_NO, False)
            db.setParam("@HSP_DISEASE_FLG", clsDB.Enum_dbType.dbInt)
            db.setVal("@HSP_DISEASE_FLG", pDiseaseRec.HSP_DISEASE_FLG, False)
            db.setParam("@AFTER_HSP_DISEASE_FLG", clsDB.Enum_dbType.dbInt)
            db.setVal("@AFTER_HSP_DISEASE_FLG", pDiseaseRec.AFTER_HSP_DISEASE_FLG, False)
            db.setParam("@CNR_REG_STATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CNR_REG_STATUS_CD", pDiseaseRec.CNR_REG_STATUS_CD)
            db.setParam("@CNR_REG_EXTRACT_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@CNR_REG_EXTRACT_DT", pDiseaseRec.CNR_REG_EXTRACT_DT)
            db.setParam("@ICDO_MNG_DIV", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ICDO_MNG_DIV", pDiseaseRec.ICDO_MNG_DIV)
            db.setParam("@ICDO_MNG_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@ICDO_MNG_NO", pDiseaseRec.ICDO_MNG_NO, False)
            db.setParam("@ICDO_FORM_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ICDO_FORM_NM", pDiseaseRec.ICDO_FORM_NM)
            db.setParam("@DIRECT_DEATH_DISEASE_FLG", clsDB.Enum_dbType.dbInt)
            db.setVal("@DIRECT_DEATH_DISEASE_FLG", pDiseaseRec.DIRECT_DEATH_DISEASE_FLG, False)
            db.setParam("@DIRECT_DEATH_CAUSE_FLG_V3", clsDB.Enum_dbType.dbInt)
            db.setVal("@DIRECT_DEATH_CAUSE_FLG_V3", pDiseaseRec.DIRECT_DEATH_CAUSE_FLG_V3, False)
            db.setParam("@CAUSE_GRP_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CAUSE_GRP_NM", pDiseaseRec.CAUSE_GRP_NM)
            db.setParam("@CAUSE_4GRP_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CAUSE_4GRP_NM", pDiseaseRec.CAUSE_4GRP_NM)
            db.setParam("@DATA_CAPTURE_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@DATA_CAPTURE_DT", pDiseaseRec.DATA_CAPTURE_DT)
            db.setParam("@NEW_REG_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@NEW_REG_DT", pDiseaseRec.NEW_REG_DT)
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            ' The record's own user code is kept only when bLastUpdate is False and the code is
            ' not empty; otherwise the login id from clsSysMst.getLoginId is written. Example:
            ' bLastUpdate False with LASTUPDUSER_CD "" still writes the login id, and bLastUpdate
            ' True ignores the record's value entirely.
            If bLastUpdate = False AndAlso Not String.IsNullOrEmpty(pDiseaseRec.LASTUPDUSER_CD) Then
                db.setVal("@LASTUPDUSER_CD", pDiseaseRec.LASTUPDUSER_CD)
            Else
                db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
            End If
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
            ' Date.MinValue counts as unset. With bLastUpdate False, a record whose LASTUPD_DT
            ' equals it gets the current time, and any other value is copied as it is, so a copied
            ' row can keep its original timestamp.
            If bLastUpdate = False AndAlso Not pDiseaseRec.LASTUPD_DT.Equals(Date.MinValue) Then
                db.setVal("@LASTUPD_DT", pDiseaseRec.LASTUPD_DT)
            Else
                ' Now() is the local date and time of the machine running this code, not a time
                ' taken from the database server.
                db.setVal("@LASTUPD_DT", Now())
            End If
            ' Returns the result of execNonQuery to the caller. The only other return value is 0
            ' for a Nothing record, and a failure surfaces as a rethrown exception.
            Return db.execNonQuery(False)
        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region
End Class
