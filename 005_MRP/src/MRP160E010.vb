Option Strict On
Option Explicit On

Imports TELREMEX


''' <summary>
''' 出力処理（一覧）の構成
''' 
''' </summary>
''' <remarks></remarks>
Public Class MRP160E010        '診療情報管理_管理物情報一覧(患者単位)（ Excel ）
    Inherits MRP000E010

    ''' <summary>
    ''' This name is passed to every log call in this class to identify the export in the log.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "管理物情報一覧(患者単位)（Excel）"

    '貸出物コード
    Private pLendItem As String = Nothing


    ''' <summary>
    ''' 開放
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Overloads Sub Dispose(disposing As Boolean)
        ' When disposing is False, nothing here runs, neither the base Dispose nor the
        ' clearing of pLendItem.
        If disposing Then
            ' The base is disposed first, and the item code is cleared after it.
            MyBase.Dispose(disposing)
            ' Clearing happens only on the disposing path and only after the base has released its
            ' own resources, so base code run during MyBase.Dispose still sees the stored code.
            ' Once cleared, the instance no longer holds the item code taken by the constructor,
            ' so a later call to addParam on the same instance would pass Nothing for @LENDITEM_CD
            ' instead of the chosen code.
            pLendItem = Nothing
        End If
    End Sub


    ''' <summary>
    ''' 初期化
    ''' </summary>
    ''' <param name="pForm">呼び出し元FORM</param>
    ''' <param name="pDgv">一覧</param>
    ''' <param name="pTempFile">テンプレートEXCELファイルパス</param>
    ''' <param name="pPutPath">出力EXCELパス</param>
    ''' <param name="pLendItem">貸出物コード</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pForm As TELREMEX.frmBase, _
                   ByVal pDgv As DataGridView, _
                   ByVal pTempFile As String, _
                   ByVal pPutName As String, _
                   ByVal pPutPath As String, _
                   ByVal pPrivacy As Boolean, _
                   ByVal pLendItem As String)
        ' The first six arguments go to the base constructor in the order they arrive: calling
        ' form, grid, template path, output name, output path and privacy flag. This class neither
        ' checks nor keeps them. The base is built before the item code is stored, so nothing run
        ' by the base constructor can see pLendItem yet. Apart from Dispose clearing it, the field
        ' is read only by addParam, when the query's parameter is bound.
        MyBase.New(pForm, pDgv, pTempFile, pPutName, pPutPath, pPrivacy)
        ' The code is kept until addParam binds it as @LENDITEM_CD. It is not checked here, so
        ' Nothing or an empty string is accepted.
        Me.pLendItem = pLendItem
    End Sub


    ''' <summary>
    ''' データ取得SQLの取得
    ''' </summary>
    ''' <returns>データ取得SQL</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getSelectSql() As String
        ' The entry is written before the Try, so if logEx itself throws, the method ends at once
        ' and no SQL text is returned. Me.GetType gives the runtime type, so a class derived from
        ' this one would log its own assembly and type name under the same CST_LOG_CLASS label.
        ' All three overrides use the same area label 診療情報管理, and each writes only a START entry.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                        "getSelectSql", _
                        "診療情報管理", CST_LOG_CLASS, _
                        "Excel出力用SQLを取得 START")

        ' Rows come from MTW_SEARCH_WORK for @HOST_NM, inner-joined to the LORRIRIA_LENDITM row
        ' whose HSP_HISTORY_NO and CH_NO are 0, so a listed patient without that row is dropped.
        ' Each holding group is kept only when its @LENDUNIT_ value equals @LENDUNIT_VALB;
        ' otherwise its codes are NULL, its lookups match nothing and it prints empty. For
        ' example, when @LENDUNIT_S is not equal to @LENDUNIT_VALB, all eight columns from
        ' SUMMARY_COUNT to SUMMARY_APPROVAL_DT are NULL. CONVERT style 111 writes dates as
        ' yyyy/mm/dd, RTRIM strips the char padding, and rows follow OUT_ORDER.
        Try
            ' This is set on every call, before the SQL text is returned.
            LendParam = True
            ' The 79 columns are in the same order as the 79 titles in getHeader. Adding,
            ' removing or moving a column needs the same change there. Several columns share a
            ' name (STAFF_NM four times, MNGSTATUS_NM five times), so only their position
            ' tells them apart.
            Return _
                    "SELECT  " + _
                        "w.PATIENT_NO," + _
                        "b.PATIENT_NM," + _
                        "b.PATIENT_KNM," + _
                        "XTM_GENDER.GENDER_NM," + _
                        " RTRIM(CONVERT(char, " + "b.BIRTH_DT " + ", 111))  AS BIRTH_DT," + _
                        "MTM_BLOODTYPE.BLOODTYPE_NM," + _
                        "MTM_RH.RH_NM," + _
                        "bc.ZIP_CD," + _
                        "BC_AREA.AREA_NM," + _
                        "BC_AREA.AREA_RNM," + _
                        "bc.ADDRESS_NM," + _
                        "MTM_DEATH_LCT.DEATH_LCT_NM," + _
                        "MTM_DEATH_LCT.DEATH_LCT_RNM," + _
                        " RTRIM(CONVERT(char, " + "d.DEATH_DT " + ", 111))  AS DEATH_DT," + _
                        "d.DEATH_TIME," + _
                        "d.DEATH_AGE," + _
                        "d.DEATH_MONTH_AGE," + _
                        "d.DEATH_DAY_AGE," + _
                        "MTM_DEATH_DIV.DEATH_DIV_NM," + _
                        "MTM_DEATH_DIV.DEATH_DIV_RNM," + _
                        "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM," + _
                        "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," + _
                        "CASE " + "d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" + " END AS AUTOPSY_CHK," + _
                        "d.AUTOPSY_NO," + _
                        "w.RECORD_COUNT," + _
                        "w.RECORD_RECEIPT_DT," + _
                        "L1_STF.STAFF_NM," + _
                        "L1_MNG.MNGSTATUS_NM " + _
                        "," + _
                        "L1_MNG.MNGSTATUS1_RNM," + _
                        "L1_LCT.KEEPLCT_NM   " + _
                        "," + _
                        "L1_LCT.KEEPLCT_RNM," + _
                        "L1_ARG.ARG_STATUS_NM," + _
                        "L1_ARG.ARG_STATUS_RNM," + _
                        "w.SUMMARY_COUNT," + _
                        "w.SUMMARY_RECEIPT_DT," + _
                        "L2_MNG.MNGSTATUS_NM " + _
                        "," + _
                        "L2_MNG.MNGSTATUS1_RNM," + _
                        "L2_LCT.KEEPLCT_NM   " + _
                        "," + _
                        "L2_LCT.KEEPLCT_RNM," + _
                        "L2_STF.STAFF_NM," + _
                        "w.SUMMARY_APPROVAL_DT," + _
                        "w.OTHER1_COUNT," + _
                        "w.OTHER1_RECEIPT_DT," + _
                        "L3_MNG.MNGSTATUS_NM " + _
                        "," + _
                        "L3_MNG.MNGSTATUS1_RNM," + _
                        "L3_LCT.KEEPLCT_NM   " + _
                        "," + _
                        "L3_LCT.KEEPLCT_RNM," + _
                        "w.OTHER2_COUNT," + _
                        "w.OTHER2_RECEIPT_DT," + _
                        "L4_MNG.MNGSTATUS_NM " + _
                        "," + _
                        "L4_MNG.MNGSTATUS1_RNM," + _
                        "L4_LCT.KEEPLCT_NM   " + _
                        "," + _
                        "L4_LCT.KEEPLCT_RNM," + _
                        "w.OTHER3_COUNT," + _
                        "w.OTHER3_RECEIPT_DT," + _
                        "L5_MNG.MNGSTATUS_NM " + _
                        "," + _
                        "L5_MNG.MNGSTATUS1_RNM," + _
                        "L5_LCT.KEEPLCT_NM   " + _
                        "," + _
                        "L5_LCT.KEEPLCT_RNM," + _
                        "MTM_LENDITEM.LENDITEM_NM," + _
                        "MTM_LENDITEM.LENDITEM_RNM," + _
                        "l.SLIP_CD," + _
                        "MTM_LENDAIM.LENDAIM_NM," + _
                        "MTM_LENDAIM.LENDAIM_RNM," + _
                        "MTM_LENDITEM_LCT.LCT_NM," + _
                        "MTM_LENDITEM_LCT.LCT_RNM," + _
                        " RTRIM(CONVERT(char, " + "l.ISSUE_DT " + ", 111))  AS ISSUE_DT," + _
                        " RTRIM(CONVERT(char, " + "l.EXPECTBACK_DT " + ", 111))  AS EXPECTBACK_DT," + _
                        " RTRIM(CONVERT(char, " + "l.URGEDBACK_DT " + ", 111))  AS URGEDBACK_DT," + _
                        " RTRIM(CONVERT(char, " + "l.BACK_DT " + ", 111))  AS BACK_DT," + _
                        "L_STDB.STAFFDIV_NM," + _
                        "L_STDB.STAFFDIV_RNM," + _
                        "l.BORROWER_NM," + _
                        "L_STDT.STAFFDIV_NM," + _
                        "L_STDT.STAFFDIV_RNM," + _
                        "l.TAKER_NM," + _
                        "L_STFL.STAFF_NM," + _
                        "L_STFB.STAFF_NM," + _
                        "l.REMARKS " + _
                    "FROM (" + _
                        "SELECT " + _
                            "r.OUT_ORDER," + _
                            "r.PATIENT_NO," + _
                            "r.HSP_HISTORY_NO," + _
                            "r.CH_NO," + _
                            "r.NEW_HSP_NO," + _
                            "r.NEW_CH_NO," + _
                            "CASE " + "@LENDUNIT_M WHEN @LENDUNIT_VALB THEN " + "ib.RECORD_COUNT         " + _
                            " ELSE NULL END AS RECORD_COUNT," + _
                            "CASE " + "@LENDUNIT_M WHEN @LENDUNIT_VALB THEN " + " RTRIM(CONVERT(char, " + "ib.RECORD_RECEIPT_DT    " + " , 111))  " + _
                            "ELSE NULL END AS RECORD_RECEIPT_DT," + _
                            "CASE " + "@LENDUNIT_M WHEN @LENDUNIT_VALB THEN " + "ib.RECORD_RECIPIENT_CD  " + _
                            " ELSE NULL END AS RECORD_RECIPIENT_CD," + _
                            "CASE " + "@LENDUNIT_M WHEN @LENDUNIT_VALB THEN " + "ib.RECORD_KEEPLCT_CD    " + _
                            " ELSE NULL END AS RECORD_KEEPLCT_CD," + _
                            "CASE " + "@LENDUNIT_M WHEN @LENDUNIT_VALB THEN " + "ib.RECORD_ARG_STATUS_CD " + _
                            " ELSE NULL END AS RECORD_ARG_STATUS_CD," + _
                            "CASE " + "@LENDUNIT_M WHEN @LENDUNIT_VALB THEN " + "ib.RECORD_MNGSTATUS_CD  " + _
                            " ELSE NULL END AS RECORD_MNGSTATUS_CD," + _
                            "CASE " + "@LENDUNIT_S WHEN @LENDUNIT_VALB THEN " + "ib.SUMMARY_COUNT        " + _
                            " ELSE NULL END AS SUMMARY_COUNT," + _
                            "CASE " + "@LENDUNIT_S WHEN @LENDUNIT_VALB THEN " + " RTRIM(CONVERT(char, " + "ib.SUMMARY_RECEIPT_DT   " + " , 111))  " + _
                            "ELSE NULL END AS SUMMARY_RECEIPT_DT," + _
                            "CASE " + "@LENDUNIT_S WHEN @LENDUNIT_VALB THEN " + "ib.SUMMARY_KEEPLCT_CD   " + _
                            " ELSE NULL END AS SUMMARY_KEEPLCT_CD," + _
                            "CASE " + "@LENDUNIT_S WHEN @LENDUNIT_VALB THEN " + "ib.SUMMARY_MAKER_CD     " + _
                            " ELSE NULL END AS SUMMARY_MAKER_CD," + _
                            "CASE " + "@LENDUNIT_S WHEN @LENDUNIT_VALB THEN " + "ib.SUMMARY_MNGSTATUS_CD " + _
                            " ELSE NULL END AS SUMMARY_MNGSTATUS_CD," + _
                            "CASE " + "@LENDUNIT_S WHEN @LENDUNIT_VALB THEN " + " RTRIM(CONVERT(char, " + "ib.SUMMARY_APPROVAL_DT  " + " , 111))  " + _
                            "ELSE NULL END AS SUMMARY_APPROVAL_DT," + _
                            "CASE " + "@LENDUNIT_1 WHEN @LENDUNIT_VALB THEN " + "ib.OTHER1_COUNT         " + _
                            " ELSE NULL END AS OTHER1_COUNT," + _
                            "CASE " + "@LENDUNIT_1 WHEN @LENDUNIT_VALB THEN " + " RTRIM(CONVERT(char, " + "ib.OTHER1_RECEIPT_DT    " + " , 111))  " + _
                            "ELSE NULL END AS OTHER1_RECEIPT_DT," + _
                            "CASE " + "@LENDUNIT_1 WHEN @LENDUNIT_VALB THEN " + "ib.OTHER1_KEEPLCT_CD    " + _
                            " ELSE NULL END AS OTHER1_KEEPLCT_CD," + _
                            "CASE " + "@LENDUNIT_1 WHEN @LENDUNIT_VALB THEN " + "ib.OTHER1_MNGSTATUS_CD  " + _
                            " ELSE NULL END AS OTHER1_MNGSTATUS_CD," + _
                            "CASE " + "@LENDUNIT_2 WHEN @LENDUNIT_VALB THEN " + "ib.OTHER2_COUNT         " + _
                            " ELSE NULL END AS OTHER2_COUNT," + _
                            "CASE " + "@LENDUNIT_2 WHEN @LENDUNIT_VALB THEN " + " RTRIM(CONVERT(char, " + "ib.OTHER2_RECEIPT_DT    " + " , 111))  " + _
                            "ELSE NULL END AS OTHER2_RECEIPT_DT," + _
                            "CASE " + "@LENDUNIT_2 WHEN @LENDUNIT_VALB THEN " + "ib.OTHER2_KEEPLCT_CD    " + _
                            " ELSE NULL END AS OTHER2_KEEPLCT_CD," + _
                            "CASE " + "@LENDUNIT_2 WHEN @LENDUNIT_VALB THEN " + "ib.OTHER2_MNGSTATUS_CD  " + _
                            " ELSE NULL END AS OTHER2_MNGSTATUS_CD," + _
                            "CASE " + "@LENDUNIT_3 WHEN @LENDUNIT_VALB THEN " + "ib.OTHER3_COUNT         " + _
                            " ELSE NULL END AS OTHER3_COUNT," + _
                            "CASE " + "@LENDUNIT_3 WHEN @LENDUNIT_VALB THEN " + " RTRIM(CONVERT(char, " + "ib.OTHER3_RECEIPT_DT    " + " , 111))  " + _
                            "ELSE NULL END AS OTHER3_RECEIPT_DT," + _
                            "CASE " + "@LENDUNIT_3 WHEN @LENDUNIT_VALB THEN " + "ib.OTHER3_KEEPLCT_CD    " + _
                            " ELSE NULL END AS OTHER3_KEEPLCT_CD," + _
                            "CASE " + "@LENDUNIT_3 WHEN @LENDUNIT_VALB THEN " + "ib.OTHER3_MNGSTATUS_CD  " + _
                            " ELSE NULL END AS OTHER3_MNGSTATUS_CD " + _
                        "FROM MTW_SEARCH_WORK	AS r " + _
                        "INNER JOIN LORRIRIA_LENDITM	AS ib	 " + _
                         "ON " + "r.PATIENT_NO" + "		    = ib." + "PATIENT_NO" + _
                               "									AND 0" + "					    = ib." + "HSP_HISTORY_NO" + _
                               "									AND 0" + "					    = ib." + "CH_NO" + _
                        " WHERE r.HOST_NM = @HOST_NM) AS w" + _
                    "  LEFT JOIN QUAVOTEC_BASICINFO AS b" + _
                    "       ON w.PATIENT_NO          = b.PATIENT_NO" + _
                    "  LEFT JOIN LORRIRIA_DEATH     AS d" + _
                    "       ON w.PATIENT_NO          = d.PATIENT_NO" + _
                    "  LEFT JOIN LORRIRIA_HSP       AS h" + _
                    "       ON w.PATIENT_NO          = h.PATIENT_NO" + _
                    "                                    AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" + _
                    "  LEFT JOIN LORRIRIA_CH        AS bc" + _
                    "      ON w.PATIENT_NO          = bc.PATIENT_NO" + _
                    "                                    AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" + _
                    "                                    AND w.NEW_CH_NO           = bc.CH_NO" + _
                    "  LEFT JOIN LORRIRIA_LEND      AS l" + _
                    "       ON w.PATIENT_NO          = l.PATIENT_NO" + _
                    "                                    AND 0                     = l.HSP_HISTORY_NO" + _
                    "                                    AND 0                     = l.CH_NO" + _
                    "                                    AND " + "@LENDITEM_CD" + " = l.LENDITEM_CD" + _
                    "                                    AND l.BACK_DT             IS NULL" + _
                    "  LEFT JOIN XTM_GENDER" + _
                    "               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" + _
                    "  LEFT JOIN MTM_BLOODTYPE" + _
                    "            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" + _
                    "  LEFT JOIN MTM_RH" + _
                    "                   ON b.RH_CD               = MTM_RH.RH_CD" + _
                    "  LEFT JOIN MTM_AREA AS BC_AREA" + _
                    "      ON bc.AREA_CD            = BC_AREA.AREA_CD" + _
                    "  LEFT JOIN MTM_DEATH_LCT" + _
                    "            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" + _
                    "  LEFT JOIN MTM_DEATH_DIV" + _
                    "            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" + _
                    "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" + _
                    "  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" + _
                    "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L1_MNG" + _
                    "	 ON " + "@LENDITEM_M" + " = L1_MNG.LENDITEM_CD AND w.RECORD_MNGSTATUS_CD   = L1_MNG.MNGSTATUS_CD" + _
                    "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L1_LCT" + _
                    "	 ON " + "@LENDITEM_M" + " = L1_LCT.LENDITEM_CD AND w.RECORD_KEEPLCT_CD		= L1_LCT.KEEPLCT_CD" + _
                    "  LEFT JOIN MTM_LENDITEM_ARG_STATUS	AS L1_ARG" + _
                    "	 ON " + "@LENDITEM_M" + " = L1_ARG.LENDITEM_CD AND w.RECORD_ARG_STATUS_CD  = L1_ARG.ARG_STATUS_CD" + _
                    "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L2_MNG" + _
                    "	 ON " + "@LENDITEM_S" + " = L2_MNG.LENDITEM_CD AND w.SUMMARY_MNGSTATUS_CD  = L2_MNG.MNGSTATUS_CD" + _
                    "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L2_LCT" + _
                    "	 ON " + "@LENDITEM_S" + " = L2_LCT.LENDITEM_CD AND w.SUMMARY_KEEPLCT_CD	= L2_LCT.KEEPLCT_CD" + _
                    "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L3_MNG" + _
                    "	 ON " + "@LENDITEM_1" + " = L3_MNG.LENDITEM_CD AND w.OTHER1_MNGSTATUS_CD   = L3_MNG.MNGSTATUS_CD" + _
                    "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L3_LCT" + _
                    "	 ON " + "@LENDITEM_1" + " = L3_LCT.LENDITEM_CD AND w.OTHER1_KEEPLCT_CD		= L3_LCT.KEEPLCT_CD" + _
                    "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L4_MNG" + _
                    "	 ON " + "@LENDITEM_2" + " = L4_MNG.LENDITEM_CD AND w.OTHER2_MNGSTATUS_CD   = L4_MNG.MNGSTATUS_CD" + _
                    "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L4_LCT" + _
                    "	 ON " + "@LENDITEM_2" + " = L4_LCT.LENDITEM_CD AND w.OTHER2_KEEPLCT_CD		= L4_LCT.KEEPLCT_CD" + _
                    "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L5_MNG" + _
                    "	 ON " + "@LENDITEM_3" + " = L5_MNG.LENDITEM_CD AND w.OTHER3_MNGSTATUS_CD   = L5_MNG.MNGSTATUS_CD" + _
                    "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L5_LCT" + _
                    "	 ON " + "@LENDITEM_3" + " = L5_LCT.LENDITEM_CD AND w.OTHER3_KEEPLCT_CD		= L5_LCT.KEEPLCT_CD" + _
                    "  LEFT JOIN XTM_STAFF				AS L1_STF" + _
                    "	 ON w.RECORD_RECIPIENT_CD  = L1_STF.STAFF_CD" + _
                    "  LEFT JOIN XTM_STAFF				AS L2_STF" + _
                    "	 ON w.SUMMARY_MAKER_CD     = L2_STF.STAFF_CD" + _
                    "  LEFT JOIN MTM_LENDITEM" + _
                    "							 ON l.LENDITEM_CD   = MTM_LENDITEM.LENDITEM_CD" + _
                    "  LEFT JOIN MTM_LENDAIM" + _
                    "							 ON l.LENDAIM_CD    = MTM_LENDAIM.LENDAIM_CD" + _
                    "  LEFT JOIN MTM_LENDITEM_LCT" + _
                    "						 ON l.LCT_CD		= MTM_LENDITEM_LCT.LCT_CD" + _
                    "  LEFT JOIN XTM_STAFFDIV				AS L_STDB" + _
                    "	 ON l.BORROWER_DIV  = L_STDB.STAFFDIV_CD" + _
                    "  LEFT JOIN XTM_STAFFDIV				AS L_STDT" + _
                    "	 ON l.TAKER_DIV		= L_STDT.STAFFDIV_CD" + _
                    "  LEFT JOIN XTM_STAFF				AS L_STFL" + _
                    "	 ON l.LENDCLERK_CD  = L_STFL.STAFF_CD" + _
                    "  LEFT JOIN XTM_STAFF				AS L_STFB" + _
                    "	 ON l.BACKCLERK_CD	= L_STFB.STAFF_CD" + _
                    " ORDER BY w.OUT_ORDER"
        Catch ex As Exception
            ' A bare Throw passes the exception on with its original stack trace.
            Throw
        End Try

    End Function


    ''' <summary>
    ''' パラメータの追加
    ''' </summary>
    ''' <param name="db">SQL実行用クラス</param>
    ''' <remarks></remarks>
    Protected Overrides Sub addParam(ByVal db As clsDB)
        ' As in getSelectSql, a debug entry naming this method is written before the Try, and if
        ' logging throws, no parameter is declared on db. pLendItem is read when this method runs,
        ' not when the query text is built, so it binds whatever the field holds at that moment:
        ' the constructor's value, or Nothing after Dispose.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                        "addParam", _
                        "診療情報管理", CST_LOG_CLASS, _
                        "追加 START")

        ' The Try covers only the With block. Its Catch rethrows without logging or cleanup, so an
        ' exception from setParamDa or setValDa reaches the caller of addParam with its own type
        ' and stack trace.
        Try
            ' Only @LENDITEM_CD is bound in this override, and it drives only the loan join.
            ' Because that join also requires BACK_DT IS NULL, only unreturned loans of that item
            ' match, and each one yields its own row. A patient with two open loans of the item
            ' appears twice, and one with none appears once with blank loan columns. Status and
            ' location names of the five holding groups are looked up by @LENDITEM_M, _S, _1, _2
            ' and _3 instead, and this method does not set those.
            With db
                ' The name is declared here as NVarChar and gets its value from the next call
                ' under the same name. It must match the spelling in the loan join of getSelectSql
                ' exactly. Renaming it in the SQL, or in only one of these two calls, breaks the
                ' link between the placeholder and pLendItem.
                .setParamDa("@LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' pLendItem comes unchanged from the constructor and feeds only the loan join.
                ' If it reaches SQL as NULL, the equality never holds: every loan column is
                ' empty, while the patient rows remain.
                .setValDa("@LENDITEM_CD", pLendItem, False)
            End With
        Catch ex As Exception
            ' Rethrowing with a bare Throw keeps the original stack trace. Because this Catch
            ' writes nothing, a failed call leaves only the START entry above in the debug log,
            ' with no record of which of the two db calls failed.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' データ部タイトルの取得
    ''' </summary>
    ''' <returns>データ部タイトル</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getHeader() As String
        ' Like the other two overrides, the debug entry is written before the Try and records only
        ' the start. getHeader shares no state with getSelectSql, and this class never compares
        ' the number of titles with the number of columns. A title list that drifts from the
        ' column list is not caught anywhere in this class.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                        "getHeader", _
                        "診療情報管理", CST_LOG_CLASS, _
                        "データ部タイトル START")

        ' The title text is fixed. It does not depend on pLendItem or on any @LENDUNIT_ value, so
        ' a holding group whose CASE gives NULL keeps its titles and prints as empty columns
        ' rather than vanishing, and the 貸出物 titles stay the same whichever item code is chosen.
        ' The prefixes カルテ, サマリ and 他１ to 他３ match the RECORD, SUMMARY and OTHER1 to OTHER3
        ' groups. The 最新住所 titles take the bc row chosen by NEW_HSP_NO and NEW_CH_NO. 剖検有無 is
        ' empty when AUTOPSY_CHK equals neither @CHK_CD_ON nor @CHK_CD_OFF.
        Try
            ' The titles are split on commas and must stay in step, one for one, with the
            ' columns of getSelectSql (79 in each). For example, カルテ受領者 sits between カルテ受領日
            ' and カルテ管理状況, matching L1_STF.STAFF_NM between RECORD_RECEIPT_DT and
            ' L1_MNG.MNGSTATUS_NM. No title may itself contain a comma.
            Return _
                "患者番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称),サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日,他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称),他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称),他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称),貸出物,貸出物(略称),伝票コード,貸出目的,貸出目的(略称),所在場所,所在場所(略称),貸出日,返却予定日,返却督促日,返却日,借用者部門,借用者部門(略称),借用者名,帯出者部門,帯出者部門(略称),帯出者名,貸出取扱者,返却取扱者,備考"
        Catch ex As Exception
            ' As in the other overrides, the exception goes to the caller unchanged. Since the Try
            ' wraps only the return of a constant string, the Catch has nothing here to undo.
            Throw
        End Try
    End Function

End Class
