' Builds, runs and checks the update-mode search of lending records, and starts the update of the
' selected grid rows. GetUpdate composes one SQL string from the checked lend items, the search
' mode and the screen's patient, department, date or barcode inputs. It collects the matching
' parameters in a list and binds them on a fresh connection. It retries on SQL Server deadlocks,
' and in barcode mode it can make a second pass with conditions parsed from the barcode. Each pass
' advances the shared piSearch_Seq_Update counter. exeUpdate runs chkUpdateUpdate, asks for
' confirmation and calls updUpdate, in that order, and refreshes the grid only when all three
' succeed.
Imports XCM.clsComFunc

Partial Public Class ZALVANO010F010
    Inherits ZALVANO.ZALVANO000F010

#Region "専用クラス定義"
#End Region

#Region "メンバー変数定義"
#End Region

#Region "ローカルConst定義"
#End Region

#Region "2002080:DBアクセス関連"
#Region "Select文"
    ''' <summary>（更新）初期検索用</summary>
    ''' <returns>データテーブル</returns>
    ''' <remarks></remarks>
    Public Overloads Function GetUpdate(ByVal eSearchMode As clsZALVANO020F020.Enum_SelType, Optional bSpecialSelect As Boolean = False) As DataTable
        ' Returns the rows for the chosen mode, or Nothing when detail mode has no lend item
        ' checked, when no row matches, or when a barcode cannot be parsed; any other exception is
        ' rethrown to the caller.
        Call log(TELREMEX.clsSysMst.logLevel.DBG, "GetUpdate", "（更新）検索処理")

#Region "変数定義"
        Dim strSql As String = Nothing
        ' Copy of the query taken before the barcode condition and ORDER BY are added, so the
        ' second barcode pass can append its own conditions to it.
        Dim strSql_Sub As String = Nothing
        ' True only after a deadlock below the retry limit, which makes the outer Do loop run the
        ' whole query again.
        Dim blnPassFlg As Boolean = False
        Dim ret As DataTable = Nothing  'データテーブル

        Dim intDeadlockCnt As Integer = 0
        ' Range of query passes: 0 to 0 by default, widened to 0 to 1 in barcode mode.
        Dim intSeqStart As Integer = 0
        Dim intSeqEnd As Integer = 0
        Dim i As Integer
        ' Every condition appended to strSql with a parameter adds that parameter here in the same
        ' branch, so the SQL and the bound values stay paired; the list is bound after the fixed
        ' parameters on each pass.
        Dim liDBParam As New List(Of clsDBparam)

        Dim lobjclsBarcodeRet As BRIVIVEL.datBARCODE
#End Region

        Try
            '詳細の場合、貸出項目が未選択はリターン
            If eSearchMode = clsZALVANO020F020.Enum_SelType.DetailSelect AndAlso Not (chk261ZALVANO010F010.Checked OrElse chk262ZALVANO010F010.Checked OrElse chk263ZALVANO010F010.Checked OrElse chk264ZALVANO010F010.Checked OrElse chk265ZALVANO010F010.Checked) Then
                Return Nothing
            End If


            'SQL文取得
            strSql = "SELECT  @SELECTED AS SELECTED, " & _
                           " LI.PATIENT_NO, " & _
                           " '' AS SLIP_CD, " & _
                           " CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO, " & _
                           " LI.BYOREKI_NO, " & _
                           " BI.PATIENT_NM, " & _
                           " LI.DEPT_CD, " & _
                           " DEP.DEPT_RNM, " & _
                           " LI.START_DT, " & _
                           " LI.END_DT, " & _
                           " LI.DOCTOR_CD, " & _
                           " STF.STAFF_NM AS DOCTOR_NM, " & _
                           " STF.DSPORDER AS DOCTOR_DSPORDER, " & _
                           " LI.WARD_CD, " & _
                           " LI.MAIN_DPM_FLG, " & _
                           " LI.CNT, " & _
                           " LI.LENDITEM_CD, " & _
                           " LIM.LENDITEM_RNM, " & _
                           " LI.BARCODE, " & _
                           " '' AS LENDAIM_CD, " & _
                           " '' AS LENDAIM_RNM, " & _
                           " '' AS EXPECTBACK_DT, " & _
                           " LI.MNGSTATUS_CD, " & _
                           " LIMS.MNGSTATUS1_RNM, " & _
                           " LI.KEEPLCT_CD, " & _
                           " LIKL.KEEPLCT_RNM, " & _
                           " '' AS AUDIT, " & _
                           " '' AS FINISH, " & _
                           " '' AS INSPECT_FINISHING_DT, " & _
                           " '' AS RECORD_MNGSTATUS_CD, " & _
                           " '' AS RECORD_MNGSTATUS_RNM, " & _
                           " '' AS RECORD_ARG_STATUS_CD, " & _
                           " '' AS RECORD_ARG_STATUS_RNM, " & _
                           " '' AS SUMMARY_MNGSTATUS_CD, " & _
                           " '' AS SUMMARY_MNGSTATUS_RNM, " & _
                           " @SEARCH_SEQ AS SEARCH_NO, " & _
                           " 0 AS LENDSERIAL_NO, " & _
                           " 0 AS UPDATED, " & _
                           " LI.HSP_HISTORY_NO, " & _
                           " LI.CH_NO, " & _
                           " '' AS ISSUE_DT, " & _
                           " '' AS LCT_CD, " & _
                           " '' AS BORROWER_DIV, " & _
                           " '' AS BORROWER_CD, " & _
                           " '' AS BORROWER_NM, " & _
                           " '' AS TAKER_DIV, " & _
                           " '' AS TAKER_CD, " & _
                           " '' AS TAKER_NM, " & _
                           " '' AS REMARKS, " & _
                           " '' AS LENDCLERK_CD, " & _
                           " BI.PATIENT_KNM, " & _
                           " BI.GENDER_CD, " & _
                           " 0 AS LENDCAP, " & _
                           " '' AS NOTLENDBARIANCE, " & _
                           " '' AS PRE_LENDAIM_CD, " & _
                           " '' AS PRE_ISSUE_DT, " & _
                           " '' AS PRE_BORROWER_CD, " & _
                           " '' AS PRE_BORROWER_NM, " & _
                           " '' AS PRE_BORROWER_DIV, " & _
                           " '' AS PRE_LCT_CD, " & _
                           " '' AS PRE_EXPECTBACK_DT, " & _
                           " '' AS PRE_TAKER_CD, " & _
                           " '' AS PRE_TAKER_NM, " & _
                           " '' AS PRE_TAKER_DIV, " & _
                           " '' AS PRE_LENDCLERK_CD, " & _
                           " '' AS PRE_REMARKS "

#Region "検索画面からのSQL取得"
            ' Every join and condition below refers to the alias LI, so the text from
            ' GetSQLLendItem must close this derived table and name it LI.
            strSql &= "FROM ("
            strSql &= GetSQLLendItem(eSearchMode, chk261ZALVANO010F010.Checked, chk262ZALVANO010F010.Checked, chk263ZALVANO010F010.Checked, chk264ZALVANO010F010.Checked, chk265ZALVANO010F010.Checked)
            ' LEFT JOINs keep each LI row even when a master row is missing, so the name columns
            ' can come back NULL; the status and keep-location masters match on lend item code
            ' plus their own code.
            strSql &= " LEFT JOIN QUAVOTEC_BASICINFO BI " & _
                         " ON  LI.PATIENT_NO = BI.PATIENT_NO" & _
                      " LEFT JOIN MTM_DEPT DEP " & _
                         " ON  LI.DEPT_CD = DEP.DEPT_CD" & _
                      " LEFT JOIN XTM_STAFF STF " & _
                         " ON  LI.DOCTOR_CD = STF.STAFF_CD" & _
                      " LEFT JOIN MTM_LENDITEM LIM " & _
                         " ON  LI.LENDITEM_CD = LIM.LENDITEM_CD" & _
                      " LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMS " & _
                         " ON  LI.LENDITEM_CD = LIMS.LENDITEM_CD " & _
                         " AND LI.MNGSTATUS_CD = LIMS.MNGSTATUS_CD" & _
                      " LEFT JOIN MTM_LENDITEM_KEEPLCT LIKL " & _
                         " ON  LI.LENDITEM_CD = LIKL.LENDITEM_CD " & _
                         " AND LI.KEEPLCT_CD = LIKL.KEEPLCT_CD"
            ' Detail mode also joins the LORRIRIA history tables, so the detail conditions can
            ' refer to SRH_HSP and SRH_CH.
            If eSearchMode = clsZALVANO020F020.Enum_SelType.DetailSelect Then
                strSql &= " LEFT JOIN LORRIRIA_HSP SRH_HSP " & _
                          " ON  LI.PATIENT_NO = SRH_HSP.PATIENT_NO " & _
                          " AND LI.HSP_HISTORY_NO = SRH_HSP.HSP_HISTORY_NO" & _
                          " LEFT JOIN LORRIRIA_CH SRH_CH " & _
                          " ON  LI.PATIENT_NO = SRH_CH.PATIENT_NO " & _
                          " AND LI.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO " & _
                          " AND LI.CH_NO = SRH_CH.CH_NO"

                ' With bSpecialSelect the detail SQL lands here, before WHERE; without it, the
                ' same call is appended after the lend-item WHERE further down.
                If bSpecialSelect = True Then
                    strSql &= cliZALVANO020F020.SetDetailSql(Me, frmZALVANO020F020, ZALVANO020F020.Enum_SrchExeMode.eUpdate, clsZALVANO020F020.Enum_SelType.DetailSelect)
                End If
            End If
#End Region

            'WHERE句（予め全ての貸出項目に対して検索対象かを判断する）
            strSql &= " WHERE " & _
                     "     ((@CHK_LENDITEM_CD1 = -1 AND LI.LENDITEM_CD = @LENDITEM_CD1) OR " & _
                     "  (@CHK_LENDITEM_CD2 = -1 AND LI.LENDITEM_CD = @LENDITEM_CD2) OR " & _
                     "  (@CHK_LENDITEM_CD3 = -1 AND LI.LENDITEM_CD = @LENDITEM_CD3) OR " & _
                     "  (@CHK_LENDITEM_CD4 = -1 AND LI.LENDITEM_CD = @LENDITEM_CD4) OR " & _
                     "  (@CHK_LENDITEM_CD5 = -1 AND LI.LENDITEM_CD = @LENDITEM_CD5) ) "
            ' Screen conditions apply only to the normal search; in barcode mode they are replaced
            ' by a single barcode match.
            If eSearchMode = clsZALVANO020F020.Enum_SelType.NormalSelect Then
                If Not rdo277ZALVANO010F010.Checked Then
#Region "患者単位の条件を付加"

#Region "科"
                    If chk267ZALVANO010F010.Checked Then
                        ' An empty department box does not mean "any department": it limits the
                        ' rows to those with no department at all.
                        If cmb268ZALVANO010F010.Text = String.Empty Then '科ワイルドカード指定
                            strSql &= " AND LI.DEPT_CD IS NULL"
                        Else
                            strSql &= " AND LI.DEPT_CD = @DEPT_CD"
                            liDBParam.Add(New clsDBparam("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar, cmb268ZALVANO010F010.Text))
                        End If
                    End If
#End Region

#Region "状態"
                    ' With the state box on, END_DT is filtered by the two dates: both empty keeps
                    ' only blank END_DT, only To gives END_DT <= To, only From gives END_DT >=
                    ' From, and both give a BETWEEN.
                    If chk270ZALVANO010F010.Checked Then
                        If dte271ZALVANO010F010.DateValue.Equals(Date.MinValue) = True Then
                            If dte273ZALVANO010F010.DateValue.Equals(Date.MinValue) = True Then
                                strSql &= " AND (END_DT IS NULL OR END_DT = '')"
                            Else
                                strSql &= " AND END_DT <= @DATE_TO"
                                liDBParam.Add(New clsDBparam("@DATE_TO", TELREMEX.clsDB.Enum_dbType.dbDateTime, dte273ZALVANO010F010.Text))
                            End If
                        Else

                            If dte273ZALVANO010F010.DateValue.Equals(Date.MinValue) = True Then
                                strSql &= " AND END_DT >= @DATE_FROM"
                                liDBParam.Add(New clsDBparam("@DATE_FROM", TELREMEX.clsDB.Enum_dbType.dbDateTime, dte271ZALVANO010F010.Text))
                            Else
                                strSql &= " AND END_DT BETWEEN @DATE_FROM AND @DATE_TO"
                                ' getFromToValue supplies both bound values; element 0 becomes the
                                ' lower bound and element 1 the upper.
                                Dim strCurentStaff As String() = cliCom.getFromToValue(dte271ZALVANO010F010.Text, dte273ZALVANO010F010.Text)
                                liDBParam.Add(New clsDBparam("@DATE_FROM", TELREMEX.clsDB.Enum_dbType.dbDateTime, strCurentStaff(0)))
                                liDBParam.Add(New clsDBparam("@DATE_TO", TELREMEX.clsDB.Enum_dbType.dbDateTime, strCurentStaff(1)))
                            End If
                        End If
                    Else
                        ' With neither the state box nor chk281 checked, rows whose END_DT is NULL
                        ' or empty are dropped.
                        If chk281ZALVANO010F010.Checked = False Then
                            '歴確定ついてないことを条件とする
                            strSql &= " AND (END_DT IS NOT NULL AND END_DT <> '')"
                        End If
                    End If
#End Region

#Region "ラジオボタン"
                    ' All three radios read the same input box; the third also binds the history
                    ' number as an int. When none is checked, no patient condition is added.
                    If rdo274ZALVANO010F010.Checked = True Then
                        strSql &= " AND LI.PATIENT_NO = @PATIENT_NO"
                        liDBParam.Add(New clsDBparam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar, msk278ZALVANO010F010.Text))
                    ElseIf rdo275ZALVANO010F010.Checked = True Then
                        strSql &= " AND BYOREKI_NO = @BYOREKI_NO"
                        liDBParam.Add(New clsDBparam("@BYOREKI_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar, msk278ZALVANO010F010.Text))
                    ElseIf rdo276ZALVANO010F010.Checked = True Then
                        strSql &= " AND LI.PATIENT_NO = @PATIENT_NO"
                        liDBParam.Add(New clsDBparam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar, msk278ZALVANO010F010.Text))
                        strSql &= " AND LI.HSP_HISTORY_NO = @HSP_HISTORY_NO"
                        liDBParam.Add(New clsDBparam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt, num279ZALVANO010F010.Text))
                    End If
#End Region
#End Region
                Else
#Region "バーコードの場合"
                    ' The snapshot holds everything up to the lend-item and mode conditions,
                    ' without the barcode match.
                    strSql_Sub = strSql
                    strSql &= " AND LI.BARCODE = @BARCODE"
                    liDBParam.Add(New clsDBparam("@BARCODE", TELREMEX.clsDB.Enum_dbType.dbNVarChar, msk278ZALVANO010F010.Text))
#End Region
                End If
            ElseIf eSearchMode = clsZALVANO020F020.Enum_SelType.DetailSelect AndAlso bSpecialSelect = False Then
                ' In this case the detail conditions follow the lend-item WHERE, so their text
                ' must continue it.
                strSql &= cliZALVANO020F020.SetDetailSql(Me, frmZALVANO020F020, ZALVANO020F020.Enum_SrchExeMode.eUpdate, clsZALVANO020F020.Enum_SelType.DetailSelect)
            End If

            ' The barcode fallback rebuilds its query from the snapshot and appends this same
            ' ordering itself.
            strSql &= " ORDER BY LI.PATIENT_NO, HSP_HISTORY_NO DESC, LI.LENDITEM_CD, CH_NO DESC"

#Region "検索処理"
            ' Each attempt opens a new connection. The Using blocks close it on every exit,
            ' including the early Return Nothing paths.
            Do
                Try
                    Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData)
                        Using dt As New DataTable()
                            With db
                                ' In barcode mode the loop runs up to twice: pass 0 tries the exact
                                ' LI.BARCODE match and, when it finds nothing, pass 1 the
                                ' parsed-parts query. Every other mode runs a single pass, 0 to 0.
                                If rdo277ZALVANO010F010.Checked Then
                                    intSeqEnd = 1
                                End If

                                ' The SQL and all parameters are set again on each pass because
                                ' the second barcode pass runs different SQL with a different
                                ' parameter list.
                                For i = intSeqStart To intSeqEnd
                                    'パラメータ設定
                                    .setSQLDa(strSql)
                                    .setParamDa("@SELECTED", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@SELECTED", IIf(chk282ZALVANO010F010.Checked = True, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))

                                    ' The counter advances once per pass, including deadlock
                                    ' retries. For example, from 4, a barcode scan that misses on
                                    ' pass 0 and hits on pass 1 gives the rows SEARCH_NO 6.
                                    piSearch_Seq_Update += 1
                                    .setParamDa("@SEARCH_SEQ", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@SEARCH_SEQ", piSearch_Seq_Update.ToString)

                                    ' Each lend item gets a flag from its checkbox and a fixed
                                    ' code from clsConst.Enum_LendItem, matching the five pairs in
                                    ' the WHERE clause.
                                    .setParamDa("@CHK_LENDITEM_CD1", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHK_LENDITEM_CD1", IIf(chk261ZALVANO010F010.Checked = True, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))
                                    .setParamDa("@LENDITEM_CD1", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@LENDITEM_CD1", CStr(clsConst.Enum_LendItem.MedicalRecord))
                                    .setParamDa("@CHK_LENDITEM_CD2", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHK_LENDITEM_CD2", IIf(chk262ZALVANO010F010.Checked = True, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))
                                    .setParamDa("@LENDITEM_CD2", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@LENDITEM_CD2", CStr(clsConst.Enum_LendItem.Summary))
                                    .setParamDa("@CHK_LENDITEM_CD3", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHK_LENDITEM_CD3", IIf(chk263ZALVANO010F010.Checked = True, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))
                                    .setParamDa("@LENDITEM_CD3", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@LENDITEM_CD3", CStr(clsConst.Enum_LendItem.LendItem3))
                                    .setParamDa("@CHK_LENDITEM_CD4", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHK_LENDITEM_CD4", IIf(chk264ZALVANO010F010.Checked = True, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))
                                    .setParamDa("@LENDITEM_CD4", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@LENDITEM_CD4", CStr(clsConst.Enum_LendItem.LendItem4))
                                    .setParamDa("@CHK_LENDITEM_CD5", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHK_LENDITEM_CD5", IIf(chk265ZALVANO010F010.Checked = True, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))
                                    .setParamDa("@LENDITEM_CD5", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@LENDITEM_CD5", CStr(clsConst.Enum_LendItem.LendItem5))

                                    ' The search-mode branch adds no SQL text in this method, so
                                    ' @USER_CD and @SEARCH_NO are for text that came from
                                    ' GetSQLLendItem.
                                    If eSearchMode = clsZALVANO020F020.Enum_SelType.NormalSelect Then
                                    ElseIf eSearchMode = clsZALVANO020F020.Enum_SelType.DetailSelect Then
                                        cliZALVANO020F020.SetDetailParameters(Me, frmZALVANO020F020, db, ZALVANO020F020.Enum_SrchExeMode.eUpdate, clsZALVANO020F020.Enum_SelType.DetailSelect)
                                    ElseIf eSearchMode = clsZALVANO020F020.Enum_SelType.SearchSelect Then
                                        .setParamDa("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                        .setValDa("@USER_CD", _userID)
                                        .setParamDa("@SEARCH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                                        .setValDa("@SEARCH_NO", piSearch_No)
                                    End If

                                    '患者・状態行でループ
                                    For Each Param As clsDBparam In liDBParam
                                        ' An empty list binds nothing, which is the case when no
                                        ' screen condition applies.
                                        .setParamDa(Param.ParameterName, Param.ItemType)
                                        .setValDa(Param.ParameterName, Param.ItemValue)
                                    Next

                                    'SQL実行
                                    .execQueryDa(dt)

                                    ' With the MainDpmEnd setting the fetched rows go through
                                    ' updMainDpm, and its result is returned in place of the raw
                                    ' table.
                                    If peSummaryTani = TELREMEX.clsConst.Enum_SummaryMakeRetDt.MainDpmEnd Then
                                        ret = updMainDpm(dt)
                                    Else
                                        ret = dt
                                    End If

                                    ' An empty result ends the search unless this is the first
                                    ' barcode pass; detail mode returns without a message.
                                    If ret Is Nothing OrElse ret.Rows.Count <= 0 Then
                                        If Not eSearchMode = clsZALVANO020F020.Enum_SelType.DetailSelect Then
                                            If rdo277ZALVANO010F010.Checked AndAlso eSearchMode = clsZALVANO020F020.Enum_SelType.NormalSelect Then
                                                ' Only pass 0 may fall back, so a barcode that also
                                                ' misses after parsing goes to the E0015 branch
                                                ' instead of looping.
                                                If i = intSeqStart Then
                                                    strSql = strSql_Sub
                                                    liDBParam.Clear()
                                                    ' The list is cleared first so that the @BARCODE
                                                    ' value from pass 0 is not bound again with the
                                                    ' parsed parts.
                                                    lobjclsBarcodeRet = cliBarcode.getBarcode(msk278ZALVANO010F010.Text)
                                                    'バーコードからのデータ取得に失敗
                                                    If lobjclsBarcodeRet Is Nothing Then
                                                        showMsg("E0003", {"動作環境設定マスタの値、またはバーコードデータが不正の", "検索", Nothing})
                                                        Return Nothing
                                                    End If
#Region "バーコードの構成項目"
                                                    ' Each parsed part narrows the search only when
                                                    ' present. For example, a barcode that yields only a
                                                    ' patient number matches all of that patient's rows
                                                    ' for the checked lend items.
                                                    If Not lobjclsBarcodeRet.Patient_No Is Nothing Then
                                                        strSql &= " AND LI.PATIENT_NO = @PATIENT_NO"
                                                        liDBParam.Add(New clsDBparam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar, lobjclsBarcodeRet.Patient_No))
                                                    End If
                                                    If Not lobjclsBarcodeRet.Dept_Cd Is Nothing Then
                                                        strSql &= " AND LI.DEPT_CD = @DEPT_CD"
                                                        liDBParam.Add(New clsDBparam("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar, lobjclsBarcodeRet.Dept_Cd))
                                                    End If
                                                    If Not lobjclsBarcodeRet.Hsp_Dt Is Nothing Then
                                                        ' The barcode date is compared with END_DT or with
                                                        ' START_DT, depending on how pstrBarcode_DateType
                                                        ' compares with the OutDt setting.
                                                        If pstrBarcode_DateType = TELREMEX.clsConst.getBarCodeInDt(TELREMEX.clsConst.Enum_BarCodeInDt.OutDt) Then
                                                            strSql &= " AND END_DT = @DATE_FROM"
                                                        Else
                                                            strSql &= " AND START_DT = @DATE_FROM"
                                                        End If
                                                        liDBParam.Add(New clsDBparam("@DATE_FROM", TELREMEX.clsDB.Enum_dbType.dbDateTime, lobjclsBarcodeRet.Hsp_Dt))
                                                    End If
                                                    ' Applies the same chk281 rule as the normal search,
                                                    ' so the fallback keeps or drops blank END_DT rows
                                                    ' in the same way.
                                                    If chk281ZALVANO010F010.Checked = False Then
                                                        '歴確定ついてないことを条件とする
                                                        strSql &= " AND (END_DT IS NOT NULL AND END_DT <> '')"
                                                    End If
                                                    If Not lobjclsBarcodeRet.Byoreki_No Is Nothing Then
                                                        strSql &= " AND BYOREKI_NO = @BYOREKI_NO"
                                                        liDBParam.Add(New clsDBparam("@BYOREKI_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar, lobjclsBarcodeRet.Byoreki_No))
                                                    End If
#End Region
                                                    strSql &= " ORDER BY LI.PATIENT_NO, HSP_HISTORY_NO DESC, LI.LENDITEM_CD, CH_NO DESC"
                                                    liDBParam.Add(New clsDBparam("@RSLIP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar, String.Empty))
                                                    ' Moves to pass 1, which sets and runs the rebuilt
                                                    ' query with the parsed-part parameters.
                                                    Continue For
                                                Else
                                                    showMsg("E0015", {"バーコードで読み込まれたデータ", Nothing})
                                                End If
                                            Else
                                                ' Any non-barcode search, or a barcode search
                                                ' outside normal mode, reports E0004 when nothing
                                                ' matches.
                                                showMsg("E0004")
                                            End If
                                        End If

                                        ' Every empty outcome returns Nothing, so callers cannot
                                        ' tell "no rows" from "bad barcode" except by the message
                                        ' shown.
                                        Return Nothing
                                    End If
                                    ' Rows were found, so no further pass runs even in barcode
                                    ' mode.
                                    Exit For
                                Next

                                ' The inputs are cleared only after rows are found; on a miss they
                                ' keep the entered text so it can be corrected.
                                msk278ZALVANO010F010.Text = Nothing
                                If num279ZALVANO010F010.Visible = True Then
                                    num279ZALVANO010F010.Text = Nothing
                                End If
                            End With
                        End Using
                    End Using

                    blnPassFlg = False
                Catch ex As SqlClient.SqlException
                    ' Deadlocks are retried up to C_DEADLOCK_RETRY times before the exception is
                    ' rethrown. For example, with a limit of 3 the query runs at most four times.
                    ' Any other SQL error is rethrown at once.
                    If ex.Number = clsSysMst.sqlErrCode.DeadLock Then
                        If intDeadlockCnt >= C_DEADLOCK_RETRY Then Throw
                        intDeadlockCnt += 1
                        blnPassFlg = True
                    Else
                        blnPassFlg = False
                        Throw
                    End If
                End Try
            Loop While blnPassFlg = True

#End Region

            Return ret
        Catch ex As Exception
            'スロー
            Throw
        End Try
    End Function
#End Region

    ''' <summary>（更新）更新処理起動</summary>
    ''' <remarks></remarks>
    Private Sub exeUpdate()
        ' Each step returns early on failure, so the grid is restyled and the counts are recounted
        ' only after updUpdate reports success.
        Call log(TELREMEX.clsSysMst.logLevel.DBG, "exeUpdate", "（更新）更新起動処理")
        Try

            If chkUpdateUpdate() = False Then Exit Sub

            If Me.confMsg("Q0005", MsgBoxStyle.YesNo, "更新", Nothing) = vbNo Then Exit Sub

            If updUpdate() = False Then Exit Sub

            Call setGridStyle(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010)
            Call updDisplayCount(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010, lbl288ZALVANO010F010, lbl290ZALVANO010F010)
            Call setControlStyleUpdate()

            ' The completion message is shown only when getZALVANO_ErrCount reports no errors;
            ' otherwise the screen is refreshed silently.
            If getZALVANO_ErrCount() <= 0 Then
                showMsg("I0006", {"更新", Nothing})
            End If
            msk278ZALVANO010F010.Focus()

        Catch ex As Exception
            'スロー
            Throw
        End Try

    End Sub
#End Region

#Region "2002090：入力チェック関連"
    ''' <summary>（更新）更新用入力チェック処理</summary>
    ''' <remarks></remarks>
    Private Function chkUpdateUpdate() As Boolean
        ' Returns True only when visible controls validate and at least one grid row is selected.
        Call log(TELREMEX.clsSysMst.logLevel.DBG, "chkUpdateUpdate", "（更新）更新チェック処理")
        Try
            'Validate処理呼出
            If Not ValidateChildren(Windows.Forms.ValidationConstraints.Visible) Then Return False

            '未選択チェック
            If Not chkSelected(dgv292ZALVANO010F010, C_COL_UPDATE_SELECTED) Then
                ' The unselected case is recorded in the error list rather than returned at once,
                ' so it is reported through nextErrForm together with any other listed errors.
                addErrList("E0005", dgv292ZALVANO010F010.Name, "一覧")
            End If

            ' Moves to the first listed error before returning False, so exeUpdate stops before
            ' asking for confirmation.
            If getErrCount() > 0 Then
                nextErrForm()
                Return False
            End If

            Return True
        Catch ex As Exception
            ' After ErrorProc the function ends with no Return and so yields False, and exeUpdate
            ' does not run the update.
            ErrorProc(ex)
        End Try
    End Function
#End Region

End Class
