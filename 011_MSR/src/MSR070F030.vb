' Runs batch corrections on operation records picked by a search. Every LORRIRIA_OPE row joined to
' this host's MTW_SEARCH_WORK rows is affected. Four check boxes choose the jobs: diagnosis and
' operation fields, pre-operative days, post-operative days, and adding an operation doctor.
' ChkData validates the choice, and UpdProc runs each checked job in its own transaction. Each job
' splices SQL fragments, chosen by radio buttons, into a fixed UPDATE or INSERT template, then
' binds values from form controls and environment settings.
Imports System.Data.SqlClient

Imports TELREMEX
Imports BRIVIVEL
Imports BRIVIVEL.clsComboCom
Imports BRIVIVEL.clsStaff
Imports TELREMEX.clsConst
Imports TELREMEX.clsSysMst
Imports TELREMEX.datEnv

''' <summary>
''' Extends MSR000F040 by overriding ChkData, UpdProc and StaffFormProc. The constructor keeps the
''' caller's result grid in dgvList.
''' </summary>
Public Class MSR070F030
    Inherits MSR000F040

#Region "定数"
    ''' <summary>
    ''' Zero, used both as the first index of the job loop in UpdProc and as the threshold the error
    ''' count must exceed in ChkData.
    ''' </summary>
    Private Const CST_OPE_ZERO = 0 ''手術名検索用
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pDgv">検索結果データグリッド</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pDgv As DataGridView)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ''一覧表からの移送を実施
        dgvList = pDgv

    End Sub
#End Region

#Region "フォームロード処理"
    '''<summary>
    '''フォームロード処理
    '''</summary>
    '''<remarks></remarks>
    '''<histry>
    '''</histry>
    Private Sub MSR070F030_Load(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles MyBase.Load
        log(clsSysMst.logLevel.DBG, _
            "MSR060F030_Load", "フォームロード START")

        ' The combo lists are filled before focus moves to the first job check box. Any failure
        ' goes to ErrorProc instead of escaping the Load event.
        Try

            ''コンボ設定
            setCombo()
            ''フォーカス設定
            chk001MSR070F030.Select()

        Catch ex As System.Exception
            '': 例外が発生した時の処理 
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "病名チェック変更時"
    '''<summary>
    '''病名チェック変更時
    '''</summary>
    '''<remarks></remarks>
    '''<histry>
    '''</histry>
    Private Sub chk001MSR070F030_CheckedChanged(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) _
                                                Handles chk001MSR070F030.CheckedChanged
        log(clsSysMst.logLevel.DBG, _
            "chk001MSR070F030_CheckedChanged", "病名チェック変更時 START")
        Try
            ' sender is the first job check box, the only control this handler is bound to.
            Dim pChk As BT_CheckBox = DirectCast(sender, BT_CheckBox)
            ''指定領域（グループ領域）使用可/不可更新
            grp002MSR000F040.Enabled = pChk.Checked
            ' Both input groups follow the check box state, so the fields inside them can be
            ' edited only while the first job is selected.
            grp005MSR000F040.Enabled = pChk.Checked

            ' Focus moves only when the box becomes checked. Unchecking leaves focus where it is.
            If pChk.Checked Then
                ''フォーカス設定（ チェック時）
                Select Case True
                    ' Select Case True runs the first case whose radio button is checked. Manual
                    ' disease entry (rdo003) focuses the masked number field and rdo004 focuses
                    ' txt009. With neither checked, focus is not moved.
                    Case rdo003MSR000F040.Checked
                        msk007MSR000F040.Select()
                    Case rdo004MSR000F040.Checked
                        txt009MSR000F040.Select()
                End Select
            End If
            pChk = Nothing
        Catch ex As System.Exception
            '': 例外が発生した時の処理 
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "医師ボタン押下時"
    '''<summary>
    '''医師ボタン押下時
    '''</summary>
    '''<remarks></remarks>
    '''<histry>
    '''</histry>
    Private Sub btn018MSR070F030_Click(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) _
                                       Handles btn018MSR070F030.Click
        log(clsSysMst.logLevel.DBG, _
            "btn018MSR070F030_Click", "医師ボタン押下時 START")
        ' Opens the staff search so the doctor code can be picked into cmb019MSR070F030 rather
        ' than typed.
        Try
            ''職員検索画面表示呼び出し
            StaffFormProc()
        Catch ex As System.Exception
            '': 例外が発生した時の処理 
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "コンボ設定"
    '''<summary>
    '''コンボ設定
    '''</summary>
    '''<remarks></remarks>
    '''<histry>
    '''</histry>
    Private Sub setCombo()
        log(clsSysMst.logLevel.DBG, "setCombo", "コンボ設定 START")

        Dim cmbComCls As clsComboCom = Nothing
        ' The connection is opened only for the two lookups, and Using disposes it even if
        ' getCombo throws.
        Try
            cmbComCls = New clsComboCom

            ''DBオープン
            Using db As New clsDB(ctlConfigData, False)

                ''手術医師
                With cmb016MSR070F030
                    ' cmb016 receives the operation-doctor division list whose Text insOpeDocData
                    ' writes to OPE_DOCTOR_DIV.
                    .DataSource = cmbComCls.getCombo(db, Enum_ComboType.Enum_M_OpeDoctorDiv)
                    .setDropDownWidth()
                End With
                ''職員コード
                With cmb019MSR070F030
                    ' cmb019 receives the staff list. Its Text becomes DOCTOR_CD in insOpeDocData.
                    .DataSource = cmbComCls.getCombo(db, Enum_ComboType.Enum_X_Staff)
                    .setDropDownWidth()
                End With
            End Using
        Catch ex As Exception
            ' Rethrown to MSR070F030_Load, which hands it to ErrorProc.
            Throw
        Finally
            cmbComCls = Nothing
        End Try
    End Sub
#End Region

#Region "手術テーブルデータ更新（手術）"
    '''<summary>
    ''' 手術テーブルデータ更新（手術）
    '''</summary>
    '''<remarks></remarks>
    '''<histry>
    ''' </histry>
    Private Function updOpeData(ByVal db As clsDB) As Boolean

        log(clsSysMst.logLevel.DBG, "updOpeData", "テーブルデータ更新（手術） START")

        ''詳細作成条件
        Dim strCol As String = Nothing

        ' The four classification columns are always written. Operation name, score code and the
        ' disease management key are appended only when their radio buttons are checked.
        Try
            ''手術名
            If rdo015MSR000F040.Checked Then
                ' Each fragment starts with a comma because it is spliced into the SET list right
                ' after DIGS3_GRP_CD.
                strCol &= " ,i.OPE_NM                              = @OPE_NM"
            End If

            ''自院評価点数コード
            If rdo030MSR000F040.Checked Then
                strCol &= " ,i.SCORE_CD                            = @SCORE_CD"
            End If

            ''傷病名が手入力の場合
            If rdo003MSR000F040.Checked Then
                ' Manual disease entry writes both MNG_DIV and MNG_NO, taken from MngDiv and the
                ' masked field.
                strCol &= " ,i.MNG_DIV                             = @DISEASE_MNG_DIV " _
                        & ",i.MNG_NO                              = @DISEASE_MNG_NO"
            End If

            With db
                ' Only rows joined to this host's MTW_SEARCH_WORK entries are touched, matched on
                ' patient, hospital history, CH_NO and operation serial. When no optional radio
                ' button is checked, strCol is Nothing and Replace removes the placeholder,
                ' leaving the four fixed columns plus the update stamp.
                .setSQL((" UPDATE i SET" _
                      & "    i.ICD9CM_CD                         = @ICD9CM_CD  " _
                      & " ,i.L_GRP_CD                          = @L_GRP_CD  " _
                      & " ,i.M_GRP_CD                          = @M_GRP_CD  " _
                      & " ,i.DIGS3_GRP_CD                      = @DIGS3_GRP_CD" _
                      & "@@SQL_REPSET@@  " _
                      & " ,i.LASTUPD_DT                        =@LASTUPD_DT  " _
                      & " ,i.LASTUPDUSER_CD                    =@LASTUPDUSER_CD " _
                      & " FROM MTW_SEARCH_WORK  INNER JOIN LORRIRIA_OPE AS i   " _
                      & " ON MTW_SEARCH_WORK.PATIENT_NO       = i.PATIENT_NO  " _
                      & " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = i.HSP_HISTORY_NO  " _
                      & " AND MTW_SEARCH_WORK.CH_NO            = i.CH_NO  " _
                      & " AND MTW_SEARCH_WORK.SERIAL_NO        = i.OPE_SERIAL_NO" _
                      & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM") _
                      .Replace("@@SQL_REPSET@@", strCol) _
                      , False)

                ' The statement also uses @HOST_NM, @LASTUPD_DT and @LASTUPDUSER_CD. They are not
                ' bound in this method, so they are left to setParamater.
                setParamater(db)
                .setParam("@ICD9CM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@L_GRP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@M_GRP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DIGS3_GRP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' Every optional parameter is declared and given a value whether or not the
                ' spliced SET list refers to it.
                .setParam("@OPE_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@SCORE_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DISEASE_MNG_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DISEASE_MNG_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                ''値設定
                .setVal("@ICD9CM_CD", txt009MSR000F040.Text)
                ' The three group codes are read from label text rather than from an input box.
                .setVal("@L_GRP_CD", lbl017MSR000F040.Text)
                .setVal("@M_GRP_CD", lbl020MSR000F040.Text)
                .setVal("@DIGS3_GRP_CD", lbl023MSR000F040.Text)
                .setVal("@OPE_NM", txt011MSR000F040.Text)
                .setVal("@SCORE_CD", txt026MSR000F040.Text)
                .setVal("@DISEASE_MNG_DIV", MngDiv)
                .setVal("@DISEASE_MNG_NO", msk007MSR000F040.Text)

                ''テーブルデータ更新（手術）
                .execNonQuery(False)
            End With
            ' Returns True whenever the statement runs. Database errors propagate to UpdProc,
            ' which owns the transaction.
            Return True
        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "手術テーブルデータ更新（術前日数）"
    '''<summary>
    '''手術テーブルデータ更新（術前日数）
    '''</summary>
    '''<remarks></remarks>
    '''<histry>
    '''</histry>
    Private Function updOpePreDTData(ByVal db As clsDB) As Boolean
        log(clsSysMst.logLevel.DBG, "updOpePreDTData", "テーブルデータ更新（術前日数） START")

        ''環境情報
        ''術前日数一括更新時の計算方法
        Dim updPreDTTYPE As Enum_PreOpeCalcSel

        Dim strBefSet As String = Nothing
        Dim strBefWhere As String = Nothing

        Dim strSql As String = Nothing
        Try

            ''環境情報
            ''術前日数一括更新時の計算方法
            updPreDTTYPE = CType(CInt(ctlEnvData.getEnv(Enum_ENV.ENV_00078)), Enum_PreOpeCalcSel)

            ' rdo004 recalculates only rows whose day count is currently 0. rdo005 recalculates
            ' every row that has both dates. rdo006 sets every row to 0.
            Select Case True
                ''術前日数が０日のみ計算
                Case rdo004MSR070F030.Checked

                    ' The count is the whole-day difference from admission date to operation date,
                    ' plus the offset. For example, admission 3 days before the operation with an
                    ' offset of 1 gives 4.
                    strBefSet = "  i.PRE_OPE_DAYS                         = " _
                              & "(DATEDIFF(d , h.HSP_DT , i.OPE_DT)) + @PRE_OPE_DAYS_UPD"

                    ' The leading AND lets this text follow the host condition in the WHERE
                    ' clause. The date checks skip rows DATEDIFF could not compute, and
                    ' @PRE_OPE_DAYS is bound to 0 below.
                    strBefWhere = "   AND h.HSP_DT IS NOT NULL  " _
                                & " AND i.OPE_DT IS NOT NULL  " _
                                & " AND i.PRE_OPE_DAYS                   = @PRE_OPE_DAYS"

                    ''すべての術前日数を計算
                Case rdo005MSR070F030.Checked

                    strBefSet = "  i.PRE_OPE_DAYS                         = " _
                              & "(DATEDIFF(d , h.HSP_DT , i.OPE_DT)) + @PRE_OPE_DAYS_UPD"

                    strBefWhere = "   AND h.HSP_DT IS NOT NULL  " _
                                & " AND i.OPE_DT IS NOT NULL"

                    ''すべての術前日数を０日
                Case rdo006MSR070F030.Checked

                    ' No extra WHERE text is built here. strBefWhere stays Nothing, so Replace
                    ' drops that placeholder and every selected row gets the 0 bound to
                    ' @PRE_OPE_DAYS.
                    strBefSet = "  i.PRE_OPE_DAYS                         = @PRE_OPE_DAYS"
                Case Else
                    strBefSet = Nothing
                    strBefWhere = Nothing
            End Select


            With db

                ' Joining LORRIRIA_HSP supplies admission and discharge dates per patient and
                ' hospital history. Because the join is an inner join, operations without a
                ' matching admission row are not updated.
                strSql = " UPDATE i SET" _
                       & "@@SQL_REPSET@@  " _
                       & " ,i.LASTUPD_DT                       =@LASTUPD_DT  " _
                       & " ,i.LASTUPDUSER_CD                   =@LASTUPDUSER_CD" _
                       & " FROM MTW_SEARCH_WORK  INNER JOIN LORRIRIA_OPE AS i   " _
                       & " ON MTW_SEARCH_WORK.PATIENT_NO      = i.PATIENT_NO  " _
                       & " AND MTW_SEARCH_WORK.HSP_HISTORY_NO  = i.HSP_HISTORY_NO  " _
                       & " AND MTW_SEARCH_WORK.CH_NO           = i.CH_NO  " _
                       & " AND MTW_SEARCH_WORK.SERIAL_NO       = i.OPE_SERIAL_NO " _
                       & " INNER JOIN LORRIRIA_HSP AS h   " _
                       & " ON i.PATIENT_NO                    = h.PATIENT_NO  " _
                       & " AND i.HSP_HISTORY_NO                = h.HSP_HISTORY_NO" _
                       & " WHERE MTW_SEARCH_WORK.HOST_NM         = @HOST_NM" _
                       & "@@SQL_REPWHERE@@"

                ''Where条件設定
                strSql = strSql.Replace("@@SQL_REPSET@@", strBefSet)
                ' Replacing a placeholder with Nothing removes it, so modes without extra
                ' conditions end the WHERE clause at the host filter.
                strSql = strSql.Replace("@@SQL_REPWHERE@@", strBefWhere)

                .setSQL(strSql, False)
                ''パラメータ設定
                setParamater(db)


                .setParam("@PRE_OPE_DAYS", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setParam("@PRE_OPE_DAYS_UPD", TELREMEX.clsDB.Enum_dbType.dbInt)

                ' @PRE_OPE_DAYS is 0 in every mode. It is the filter value for rdo004 and the new
                ' value for rdo006.
                .setVal("@PRE_OPE_DAYS", 0, False)
                .setVal("@PRE_OPE_DAYS_UPD", CInt(updPreDTTYPE), False)
                .execNonQuery(False)
            End With
            Return True

        Catch ex As Exception
            Throw
        Finally
            strBefSet = Nothing
            strBefWhere = Nothing
            strSql = Nothing
        End Try
    End Function

#End Region

#Region "手術テーブルデータ更新（術後日数）"
    '''<summary>
    '''手術テーブルデータ更新（術後日数）
    '''</summary>
    '''<remarks></remarks>
    '''<histry>
    '''</histry>
    Private Function updOpeAFTDTData(ByVal db As clsDB) As Boolean
        log(clsSysMst.logLevel.DBG, "updOpeAFTDTData", "テーブルデータ更新（術後日数） START")


        ''環境情報
        ''術後日数一括更新時の計算方法
        Dim updPreDTTYPE As Enum_AfterOpeCalcSel

        Dim strBefSet As String = Nothing
        Dim strBefWhere As String = Nothing

        Dim strSql As String = Nothing

        Try

            ' ENV_00079 plays the same role here as ENV_00078 does for pre-operative days: its
            ' integer is added to each computed post-operative count.
            updPreDTTYPE = CType(CInt(ctlEnvData.getEnv(Enum_ENV.ENV_00079)), Enum_AfterOpeCalcSel)

            ' rdo009 recalculates only rows whose count is currently 0. rdo010 recalculates every
            ' row with a discharge date. rdo011 sets every row to 0.
            Select Case True
                Case rdo009MSR070F030.Checked
                    ' Counting starts at the operation end date, falling back to the operation
                    ' date when END_DT is NULL. For example, an end date 5 days before discharge
                    ' with offset 0 gives 5.
                    strBefSet = "  i.AFTER_OPE_DAYS                        = " _
                              & "(DATEDIFF(d , ISNULL(i.END_DT,i.OPE_DT) , h.OUT_HSP_DT)) + @AFT_OPE_DAYS_UPD"

                    ' Rows without a discharge date are left alone. @AFT_OPE_DAYS is bound to 0
                    ' below, which limits rdo009 to rows whose count is zero.
                    strBefWhere = "   AND h.OUT_HSP_DT IS NOT NULL  " _
                                & " AND i.AFTER_OPE_DAYS                 = @AFT_OPE_DAYS"

                Case rdo010MSR070F030.Checked
                    strBefSet = "  i.AFTER_OPE_DAYS                        = " _
                              & "(DATEDIFF(d , ISNULL(i.END_DT,i.OPE_DT) , h.OUT_HSP_DT)) + @AFT_OPE_DAYS_UPD"

                    strBefWhere = "   AND h.OUT_HSP_DT IS NOT NULL"

                Case rdo011MSR070F030.Checked
                    strBefSet = "  i.AFTER_OPE_DAYS                        = @AFT_OPE_DAYS"
                Case Else
                    strBefSet = Nothing
                    strBefWhere = Nothing
            End Select

            With db

                ' Same joins as the pre-operative update; only the SET text and the extra WHERE
                ' text differ.
                strSql = " UPDATE i SET" _
                       & "@@SQL_REPSET@@  " _
                       & " ,i.LASTUPD_DT                        =@LASTUPD_DT  " _
                       & " ,i.LASTUPDUSER_CD                    =@LASTUPDUSER_CD" _
                       & " FROM MTW_SEARCH_WORK  INNER JOIN LORRIRIA_OPE AS i   " _
                       & " ON MTW_SEARCH_WORK.PATIENT_NO       = i.PATIENT_NO  " _
                       & " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = i.HSP_HISTORY_NO  " _
                       & " AND MTW_SEARCH_WORK.CH_NO            = i.CH_NO  " _
                       & " AND MTW_SEARCH_WORK.SERIAL_NO        = i.OPE_SERIAL_NO " _
                       & " INNER JOIN LORRIRIA_HSP AS h   " _
                       & " ON i.PATIENT_NO                     = h.PATIENT_NO  " _
                       & " AND i.HSP_HISTORY_NO                 = h.HSP_HISTORY_NO" _
                       & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM" _
                       & "@@SQL_REPWHERE@@"

                ''Where条件設定
                strSql = strSql.Replace("@@SQL_REPSET@@", strBefSet)
                strSql = strSql.Replace("@@SQL_REPWHERE@@", strBefWhere)

                .setSQL(strSql, False)


                ''パラメータ設定
                setParamater(db)

                .setParam("@AFT_OPE_DAYS", TELREMEX.clsDB.Enum_dbType.dbInt)

                .setParam("@AFT_OPE_DAYS_UPD", TELREMEX.clsDB.Enum_dbType.dbInt)

                ' The zero is the filter value for rdo009 and the new value written by rdo011.
                .setVal("@AFT_OPE_DAYS", 0, False)
                .setVal("@AFT_OPE_DAYS_UPD", CInt(updPreDTTYPE), False)
                ''テーブルデータ更新（術後日数）
                .execNonQuery(False)

            End With
            Return True

        Catch ex As Exception
            Throw
        Finally
            strBefSet = Nothing
            strBefWhere = Nothing
            strSql = Nothing
        End Try
    End Function
#End Region

#Region "手術テーブルデータ更新（手術医師追加）"
    '''<summary>
    ''' 手術テーブルデータ更新（手術医師追加）
    '''</summary>
    '''<remarks></remarks>
    '''<histry>
    ''' </histry>
    Private Function insOpeDocData(ByVal db As clsDB) As Boolean

        log(clsSysMst.logLevel.DBG, "insOpeDocData", "テーブルデータ更新（手術医師追加） START")

        Try
            With db
                ' Inserts one doctor row per selected operation. The new OPE_DOCTOR_SERIAL_NO is
                ' the highest existing serial for the same patient, hospital history and CH_NO (0
                ' if there is none), plus the row's position among this batch's rows for that key,
                ' ordered by operation serial. For example, an existing maximum of 2 and two
                ' selected operations under one key give 3 and 4.
                .setSQL("INSERT INTO LORRIRIA_OPE_DOCTOR(PATIENT_NO,HSP_HISTORY_NO,CH_NO,OPE_SERIAL_NO," _
                      & "OPE_DOCTOR_SERIAL_NO,OPE_DOCTOR_DIV,DOCTOR_CD,LASTUPD_DT,LASTUPDUSER_CD ) " _
                      & " SELECT  " _
                      & " MTW_SEARCH_WORK.PATIENT_NO" _
                      & ", MTW_SEARCH_WORK.HSP_HISTORY_NO" _
                      & ", MTW_SEARCH_WORK.CH_NO" _
                      & ", MTW_SEARCH_WORK.SERIAL_NO" _
                      & ",( ISNULL((SELECT MAX(OPE_DOCTOR_SERIAL_NO) AS MAX_NO " _
                      & " FROM LORRIRIA_OPE_DOCTOR WHERE PATIENT_NO = MTW_SEARCH_WORK.PATIENT_NO  " _
                      & " AND HSP_HISTORY_NO = MTW_SEARCH_WORK.HSP_HISTORY_NO  " _
                      & " AND CH_NO = MTW_SEARCH_WORK.CH_NO  ),0) + ROW_NUMBER() OVER (PARTITION BY MTW_SEARCH_WORK.PATIENT_NO, MTW_SEARCH_WORK.HSP_HISTORY_NO, MTW_SEARCH_WORK.CH_NO ORDER BY MTW_SEARCH_WORK.SERIAL_NO) ) AS MAXNO" _
                      & ",@OPE_DOCTOR_DIV" _
                      & ",@DOCTOR_CD," _
                      & "@LASTUPD_DT," _
                      & "@LASTUPDUSER_CD " _
                      & " FROM MTW_SEARCH_WORK" _
                      & " INNER JOIN LORRIRIA_OPE AS i  " _
                      & "  ON MTW_SEARCH_WORK.PATIENT_NO       = i.PATIENT_NO  " _
                      & " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = i.HSP_HISTORY_NO  " _
                      & " AND MTW_SEARCH_WORK.CH_NO            = i.CH_NO  " _
                      & " AND MTW_SEARCH_WORK.SERIAL_NO        = i.OPE_SERIAL_NO" _
                      & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM" _
                      , False)

                ''パラメータ設定
                setParamater(db)

                ' Only the doctor division and doctor code are bound here. The host and
                ' update-stamp parameters are left to setParamater, as in the other jobs.
                .setParam("@OPE_DOCTOR_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DOCTOR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                ''値設定
                .setVal("@OPE_DOCTOR_DIV", cmb016MSR070F030.Text)
                ' Both values are the combo Text, which ChkData requires to be non-empty when this
                ' job is selected.
                .setVal("@DOCTOR_CD", cmb019MSR070F030.Text)

                ''テーブルデータ更新（手術医師追加）
                .execNonQuery(False)
            End With
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "入力チェック"
    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <returns>True - 正常,False - エラーあり</returns>
    ''' <remarks></remarks>
    Protected Overrides Function ChkData() As Boolean
        log(clsSysMst.logLevel.DBG, "ChkData", "入力チェック START")
        Try

            ''未入力チェック(「検索対象」チェック)
            If chk001MSR070F030.Checked = False _
           AndAlso chk002MSR070F030.Checked = False _
           AndAlso chk007MSR070F030.Checked = False _
           AndAlso chk012MSR070F030.Checked = False Then
                ' At least one of the four jobs must be selected, otherwise E0014 is queued.
                addErrList("E0014", _
                           "MSR070F030", _
                           "更新対象", _
                           New String() {"更新対象", Nothing})
            End If

            ''「手術医師の追加」指定時
            If chk012MSR070F030.Checked Then
                ' When the doctor job is selected, the division and the doctor code are each
                ' required. Each blank one adds its own E0001, reported under the check box
                ' caption.
                With cmb016MSR070F030

                    ''手術医師の追加が必須（手術医師の区分）
                    '''未入力チェック
                    If String.IsNullOrEmpty(.Text) Then
                        addErrList("E0001", _
                                   .Name, _
                                   chk012MSR070F030.Text, _
                                   Nothing)
                    End If
                End With
                With cmb019MSR070F030

                    ''手術医師の追加が必須（手術医師コード）
                    '''未入力チェック
                    If String.IsNullOrEmpty(.Text) Then
                        addErrList("E0001", _
                                   .Name, _
                                   chk012MSR070F030.Text, _
                                   Nothing)
                    End If
                End With
            End If

            ''入力規則によるエラーチェック
            If chk001MSR070F030.Checked Then
                ' When the first job is selected, the result comes from the base class check, and
                ' the error-count test below is not reached.
                Return MyBase.ChkData()
            End If

            ' Otherwise any queued error is shown through nextErrForm and blocks the update by
            ' returning False.
            If getErrCount() > CST_OPE_ZERO Then
                nextErrForm()
                Return False
            End If
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "データ更新処理"
    '''<summary>
    ''' データ更新処理
    ''' </summary>
    ''' <param name="db">DBオブジェクト</param>
    ''' <returns>True - 処理成功</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Protected Overrides Function UpdProc(ByVal db As clsDB) As Boolean
        log(clsSysMst.logLevel.DBG, "UpdProc", "データ更新処理 START")

        Dim chkTarget() As BT_CheckBox = Nothing
        Dim blnRes As Boolean
        Dim strExecName As String = Nothing

        Try
            ''チェックフラグ処理
            chkTarget = New BT_CheckBox() {chk001MSR070F030, chk002MSR070F030, chk007MSR070F030, chk012MSR070F030}

            Try
                ' The array order is the job order and matches the Select Case indexes below: 0
                ' updOpeData, 1 pre-operative days, 2 post-operative days, 3 doctor insert.
                ' Unchecked jobs are skipped.
                For i As Integer = CST_OPE_ZERO To chkTarget.Length - 1

                    ''チェックされていない場合
                    If chkTarget(i).Checked = False Then
                        Continue For
                    End If

                    ' Kept for the error message so a failure names the job that was running.
                    strExecName = chkTarget(i).Text & "を処理中、更新"
                    ''処理状況表示
                    showMsgBar("I0022", _
                                Enum_MsgIcon.NONE, _
                                New String() {chkTarget(i).Text, Nothing})

                    ''トランザクションオープン
                    db.ctlTran(clsDB.Enum_TranMode.Begin, False)

                    ' Each job runs in its own transaction, so jobs committed earlier stay
                    ' committed if a later one fails.
                    Select Case i
                        Case 0
                            blnRes = updOpeData(db)

                        Case 1
                            blnRes = updOpePreDTData(db)

                        Case 2
                            blnRes = updOpeAFTDTData(db)

                        Case 3
                            blnRes = insOpeDocData(db)

                        Case Else
                            blnRes = False
                    End Select

                    ''正常終了時
                    If blnRes Then
                        db.ctlTran(clsDB.Enum_TranMode.Commit, False)
                    Else
                        ' A False result rolls back only the current job, and the loop still moves
                        ' on to the next one.
                        db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                    End If

                Next

                Return True
            Catch ex As SqlException
                ''DB切断後ロールバック
                If db.statTran Then
                    ' A SQL error stops the remaining jobs. The open transaction is rolled back,
                    ' the error is logged and shown with the job name, and False is returned.
                    db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                End If
                ErrorProc(ex, False)
                showMsg("E0013", New String() {strExecName, ex.Message})
                Return False

            Catch ex As Exception
                ' Other exceptions propagate, but the Finally block below still runs.
                Throw
            Finally
                ' The progress bar set by showMsgBar is cleared on every exit path, and any
                ' transaction still open is rolled back.
                clearMsgBar()
                If db.statTran Then
                    db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                End If
            End Try

        Catch ex As Exception
            Throw
        Finally
            chkTarget = Nothing
            strExecName = Nothing
        End Try

    End Function
#End Region

#Region "職員検索処理"
    ''' <summary>
    ''' 職員検索処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function StaffFormProc() As Boolean
        log(clsSysMst.logLevel.DBG, "StaffFormProc", "職員検索処理 START")

        Try
            Dim BtnText As BT_MultiComboBox = cmb019MSR070F030
            Dim Staff As New clsStaff
            ' Opens the staff search in insert mode for cmb019, passing its name, linked control
            ' and doctor flag so the picked staff member fills that combo.
            Staff.dspStaffForm(Me, BtnText.Name, BtnText.LinkControl, clsStaff.Enum_DspMode.eIns, BtnText.DoctorFlg)
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

End Class
