''' <summary>
''' Holds the SQL text and the spreadsheet heading line for the medical records export. The class
''' carries constants only.
''' </summary>
Public NotInheritable Class sqlMRP160E010

    '参照設定
    '   XCM.dll
    '   BRIVIVEL.dll

#Region "定数宣言"
    ''' <summary>
    ''' These 79 headings match the 79 columns of sqlSel one for one, in the same order. Several
    ''' columns share a name (STAFF_NM, MNGSTATUS_NM, KEEPLCT_NM, STAFFDIV_NM), so only position
    ''' ties a heading to its value. Any column added to or moved in the sqlCol constants needs the
    ''' same change here.
    ''' </summary>
    Public Const excel_Header As String = "患者番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称),サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日,他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称),他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称),他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称),貸出物,貸出物(略称),伝票コード,貸出目的,貸出目的(略称),所在場所,所在場所(略称),貸出日,返却予定日,返却督促日,返却日,借用者部門,借用者部門(略称),借用者名,帯出者部門,帯出者部門(略称),帯出者名,貸出取扱者,返却取扱者,備考"

    ''' <summary>
    ''' "患者番号" followed by excel_HeaderB, excel_HeaderW and excel_HeaderL, in that order, gives
    ''' excel_Header. Each part starts with a comma so the parts can be appended as they are. This
    ''' part covers both the sqlColB and the sqlColD columns.
    ''' </summary>
    Private Const excel_HeaderB As String = ",氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号"
    ''' <summary>
    ''' The 35 headings here pair with the 35 columns of sqlColW in order: nine for the medical
    ''' record (カルテ), eight for the summary (サマリ) and six for each of the three other items. The
    ''' summary headings put 作成者 and 承認日 last because sqlColW selects L2_STF.STAFF_NM and
    ''' SUMMARY_APPROVAL_DT after the summary location columns.
    ''' </summary>
    Private Const excel_HeaderW As String = ",カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称),サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日,他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称),他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称),他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称)"
    ''' <summary>
    ''' The 21 headings here pair with the 21 columns of sqlColL in order, from the loan item name
    ''' through the remarks.
    ''' </summary>
    Private Const excel_HeaderL As String = ",貸出物,貸出物(略称),伝票コード,貸出目的,貸出目的(略称),所在場所,所在場所(略称),貸出日,返却予定日,返却督促日,返却日,借用者部門,借用者部門(略称),借用者名,帯出者部門,帯出者部門(略称),帯出者名,貸出取扱者,返却取扱者,備考"

    Public Const sqlSel As String =
                "SELECT  w.PATIENT_NO" &
                sqlColB &
                sqlColD &
                sqlColW &
                sqlColL &
                " FROM (" &
                sqlSubL &
                ") AS w" &
                sqlTblTarn &
                sqlTblB &
                sqlTblD &
                sqlTblW &
                sqlTblL &
                " ORDER BY w.OUT_ORDER"

    ''' <summary>
    ''' Style 111 formats a date as yyyy/mm/dd. CONVERT to char with no length pads the text to 30
    ''' characters, and RTRIM strips that padding. A NULL date stays NULL.
    ''' </summary>
    Private Const sqlColB As String =
                ",b.PATIENT_NM" &
                ",b.PATIENT_KNM" &
                ",XTM_GENDER.GENDER_NM" &
                ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" &
                ",MTM_BLOODTYPE.BLOODTYPE_NM" &
                ",MTM_RH.RH_NM" &
                ",bc.ZIP_CD" &
                ",BC_AREA.AREA_NM" &
                ",BC_AREA.AREA_RNM" &
                ",bc.ADDRESS_NM" &
                ""
    Private Const sqlColD As String =
                ",MTM_DEATH_LCT.DEATH_LCT_NM" &
                ",MTM_DEATH_LCT.DEATH_LCT_RNM" &
                ", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT" &
                ",d.DEATH_TIME" &
                ",d.DEATH_AGE" &
                ",d.DEATH_MONTH_AGE" &
                ",d.DEATH_DAY_AGE" &
                ",MTM_DEATH_DIV.DEATH_DIV_NM" &
                ",MTM_DEATH_DIV.DEATH_DIV_RNM" &
                ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" &
                ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" &
                ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK" &
                ",d.AUTOPSY_NO" &
                ""
    ''' <summary>
    ''' The receipt and approval dates are already yyyy/mm/dd text from sqlSubL, so they are not
    ''' converted again here. The trailing spaces inside some of these literals have no effect on
    ''' the SQL. When a unit parameter sends a group's codes to NULL in sqlSubL, the joins in
    ''' sqlTblW for that group match nothing. That group's name columns then come out NULL as well.
    ''' </summary>
    Private Const sqlColW As String =
                ",w.RECORD_COUNT" &
                ",w.RECORD_RECEIPT_DT" &
                ",L1_STF.STAFF_NM" &
                ",L1_MNG.MNGSTATUS_NM " &
                ",L1_MNG.MNGSTATUS1_RNM" &
                ",L1_LCT.KEEPLCT_NM   " &
                ",L1_LCT.KEEPLCT_RNM" &
                ",L1_ARG.ARG_STATUS_NM" &
                ",L1_ARG.ARG_STATUS_RNM" &
                ",w.SUMMARY_COUNT" &
                ",w.SUMMARY_RECEIPT_DT" &
                ",L2_MNG.MNGSTATUS_NM " &
                ",L2_MNG.MNGSTATUS1_RNM" &
                ",L2_LCT.KEEPLCT_NM   " &
                ",L2_LCT.KEEPLCT_RNM" &
                ",L2_STF.STAFF_NM" &
                ",w.SUMMARY_APPROVAL_DT" &
                ",w.OTHER1_COUNT" &
                ",w.OTHER1_RECEIPT_DT" &
                ",L3_MNG.MNGSTATUS_NM " &
                ",L3_MNG.MNGSTATUS1_RNM" &
                ",L3_LCT.KEEPLCT_NM   " &
                ",L3_LCT.KEEPLCT_RNM" &
                ",w.OTHER2_COUNT" &
                ",w.OTHER2_RECEIPT_DT" &
                ",L4_MNG.MNGSTATUS_NM " &
                ",L4_MNG.MNGSTATUS1_RNM" &
                ",L4_LCT.KEEPLCT_NM   " &
                ",L4_LCT.KEEPLCT_RNM" &
                ",w.OTHER3_COUNT" &
                ",w.OTHER3_RECEIPT_DT" &
                ",L5_MNG.MNGSTATUS_NM " &
                ",L5_MNG.MNGSTATUS1_RNM" &
                ",L5_LCT.KEEPLCT_NM   " &
                ",L5_LCT.KEEPLCT_RNM" &
                ""
    ''' <summary>
    ''' These columns stay NULL when the patient has no matching open loan in LORRIRIA_LEND.
    ''' </summary>
    Private Const sqlColL As String =
                ",MTM_LENDITEM.LENDITEM_NM" &
                ",MTM_LENDITEM.LENDITEM_RNM" &
                ",l.SLIP_CD" &
                ",MTM_LENDAIM.LENDAIM_NM" &
                ",MTM_LENDAIM.LENDAIM_RNM" &
                ",MTM_LENDITEM_LCT.LCT_NM" &
                ",MTM_LENDITEM_LCT.LCT_RNM" &
                ", RTRIM(CONVERT(char, l.ISSUE_DT , 111))  AS ISSUE_DT" &
                ", RTRIM(CONVERT(char, l.EXPECTBACK_DT , 111))  AS EXPECTBACK_DT" &
                ", RTRIM(CONVERT(char, l.URGEDBACK_DT , 111))  AS URGEDBACK_DT" &
                ", RTRIM(CONVERT(char, l.BACK_DT , 111))  AS BACK_DT" &
                ",L_STDB.STAFFDIV_NM" &
                ",L_STDB.STAFFDIV_RNM" &
                ",l.BORROWER_NM" &
                ",L_STDT.STAFFDIV_NM" &
                ",L_STDT.STAFFDIV_RNM" &
                ",l.TAKER_NM" &
                ",L_STFL.STAFF_NM" &
                ",L_STFB.STAFF_NM" &
                ",l.REMARKS" &
                ""

    Private Const sqlTblTarn As String =
                "  LEFT JOIN QUAVOTEC_BASICINFO AS b" &
                "       ON w.PATIENT_NO          = b.PATIENT_NO" &
                "  LEFT JOIN LORRIRIA_DEATH     AS d" &
                "       ON w.PATIENT_NO          = d.PATIENT_NO" &
                "  LEFT JOIN LORRIRIA_HSP       AS h" &
                "       ON w.PATIENT_NO          = h.PATIENT_NO" &
                "                                    AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" &
                "  LEFT JOIN LORRIRIA_CH        AS bc" &
                "      ON w.PATIENT_NO          = bc.PATIENT_NO" &
                "                                    AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" &
                "                                    AND w.NEW_CH_NO           = bc.CH_NO" &
                "  LEFT JOIN LORRIRIA_LEND      AS l" &
                "       ON w.PATIENT_NO          = l.PATIENT_NO" &
                "                                    AND 0                     = l.HSP_HISTORY_NO" &
                "                                    AND 0                     = l.CH_NO" &
                "                                    AND @LENDITEM_CD = l.LENDITEM_CD" &
                "                                    AND l.BACK_DT             IS NULL" &
                ""
    Private Const sqlSubL As String =
                "SELECT r.OUT_ORDER" &
                ",r.PATIENT_NO" &
                ",r.HSP_HISTORY_NO" &
                ",r.CH_NO" &
                ",r.NEW_HSP_NO" &
                ",r.NEW_CH_NO" &
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT          ELSE NULL END AS RECORD_COUNT" &
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT     , 111))  ELSE NULL END AS RECORD_RECEIPT_DT" &
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD   ELSE NULL END AS RECORD_RECIPIENT_CD" &
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     ELSE NULL END AS RECORD_KEEPLCT_CD" &
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  ELSE NULL END AS RECORD_ARG_STATUS_CD" &
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   ELSE NULL END AS RECORD_MNGSTATUS_CD" &
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT         ELSE NULL END AS SUMMARY_COUNT" &
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT    , 111))  ELSE NULL END AS SUMMARY_RECEIPT_DT" &
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    ELSE NULL END AS SUMMARY_KEEPLCT_CD" &
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      ELSE NULL END AS SUMMARY_MAKER_CD" &
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  ELSE NULL END AS SUMMARY_MNGSTATUS_CD" &
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT   , 111))  ELSE NULL END AS SUMMARY_APPROVAL_DT" &
                ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT          ELSE NULL END AS OTHER1_COUNT" &
                ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER1_RECEIPT_DT     , 111))  ELSE NULL END AS OTHER1_RECEIPT_DT" &
                ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     ELSE NULL END AS OTHER1_KEEPLCT_CD" &
                ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   ELSE NULL END AS OTHER1_MNGSTATUS_CD" &
                ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT          ELSE NULL END AS OTHER2_COUNT" &
                ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER2_RECEIPT_DT     , 111))  ELSE NULL END AS OTHER2_RECEIPT_DT" &
                ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     ELSE NULL END AS OTHER2_KEEPLCT_CD" &
                ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   ELSE NULL END AS OTHER2_MNGSTATUS_CD" &
                ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT          ELSE NULL END AS OTHER3_COUNT" &
                ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER3_RECEIPT_DT     , 111))  ELSE NULL END AS OTHER3_RECEIPT_DT" &
                ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     ELSE NULL END AS OTHER3_KEEPLCT_CD" &
                ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   ELSE NULL END AS OTHER3_MNGSTATUS_CD" &
                " FROM MTW_SEARCH_WORK	AS r" &
                " INNER JOIN LORRIRIA_LENDITM	AS ib	 ON r.PATIENT_NO		    = ib.PATIENT_NO				" &
                                                "					AND 0					    = ib.HSP_HISTORY_NO				" &
                                                "					AND 0					    = ib.CH_NO" &
                " WHERE r.HOST_NM = @HOST_NM" &
                ""
    Private Const sqlCASE_UNIT_S As String = _
                ",CASE "
    ''' <summary>
    ''' The leading and trailing spaces keep the unit parameter before this fragment and the column
    ''' after it as separate tokens.
    ''' </summary>
    Private Const sqlCASE_UNIT_B As String = _
                " WHEN @LENDUNIT_VALB THEN "
    ''' <summary>
    ''' The trailing space comes before the alias name, which the caller appends directly.
    ''' </summary>
    Private Const sqlCASE_UNIT_E As String = _
                " ELSE NULL END AS "

    ''' <summary>
    ''' These lookups use the aliases b and bc from sqlTblTarn. An unknown or NULL gender, blood
    ''' type, Rh or area code gives a NULL name and keeps the row. The area master is aliased
    ''' BC_AREA so sqlColB can read both AREA_NM and AREA_RNM from it.
    ''' </summary>
    Private Const sqlTblB As String =
                "  LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" &
                "  LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" &
                "  LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD" &
                "  LEFT JOIN MTM_AREA AS BC_AREA      ON bc.AREA_CD            = BC_AREA.AREA_CD" &
                ""
    ''' <summary>
    ''' The death row stores its division codes in DEATH_DIV and AFTER_OPE_DEATH_DIV, which match
    ''' the *_CD key columns of their masters. A missing death row leaves d's codes NULL, so all
    ''' three lookups return NULL.
    ''' </summary>
    Private Const sqlTblD As String =
                "  LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" &
                "  LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" &
                "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" &
                ""
    Private Const sqlTblW As String =
                "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L1_MNG	 ON @LENDITEM_M = L1_MNG.LENDITEM_CD AND w.RECORD_MNGSTATUS_CD   = L1_MNG.MNGSTATUS_CD" &
                "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L1_LCT	 ON @LENDITEM_M = L1_LCT.LENDITEM_CD AND w.RECORD_KEEPLCT_CD		= L1_LCT.KEEPLCT_CD" &
                "  LEFT JOIN MTM_LENDITEM_ARG_STATUS	AS L1_ARG	 ON @LENDITEM_M = L1_ARG.LENDITEM_CD AND w.RECORD_ARG_STATUS_CD  = L1_ARG.ARG_STATUS_CD" &
                "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L2_MNG	 ON @LENDITEM_S = L2_MNG.LENDITEM_CD AND w.SUMMARY_MNGSTATUS_CD  = L2_MNG.MNGSTATUS_CD" &
                "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L2_LCT	 ON @LENDITEM_S = L2_LCT.LENDITEM_CD AND w.SUMMARY_KEEPLCT_CD	= L2_LCT.KEEPLCT_CD" &
                "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L3_MNG	 ON @LENDITEM_1 = L3_MNG.LENDITEM_CD AND w.OTHER1_MNGSTATUS_CD   = L3_MNG.MNGSTATUS_CD" &
                "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L3_LCT	 ON @LENDITEM_1 = L3_LCT.LENDITEM_CD AND w.OTHER1_KEEPLCT_CD		= L3_LCT.KEEPLCT_CD" &
                "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L4_MNG	 ON @LENDITEM_2 = L4_MNG.LENDITEM_CD AND w.OTHER2_MNGSTATUS_CD   = L4_MNG.MNGSTATUS_CD" &
                "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L4_LCT	 ON @LENDITEM_2 = L4_LCT.LENDITEM_CD AND w.OTHER2_KEEPLCT_CD		= L4_LCT.KEEPLCT_CD" &
                "  LEFT JOIN MTM_LENDITEM_MNGSTATUS	AS L5_MNG	 ON @LENDITEM_3 = L5_MNG.LENDITEM_CD AND w.OTHER3_MNGSTATUS_CD   = L5_MNG.MNGSTATUS_CD" &
                "  LEFT JOIN MTM_LENDITEM_KEEPLCT		AS L5_LCT	 ON @LENDITEM_3 = L5_LCT.LENDITEM_CD AND w.OTHER3_KEEPLCT_CD		= L5_LCT.KEEPLCT_CD" &
                "  LEFT JOIN XTM_STAFF				AS L1_STF	 ON w.RECORD_RECIPIENT_CD  = L1_STF.STAFF_CD" &
                "  LEFT JOIN XTM_STAFF				AS L2_STF	 ON w.SUMMARY_MAKER_CD     = L2_STF.STAFF_CD" &
                ""
    ''' <summary>
    ''' A loan code with no master row yields a NULL name, but the loan row itself is kept.
    ''' </summary>
    Private Const sqlTblL As String =
                "  LEFT JOIN MTM_LENDITEM							 ON l.LENDITEM_CD   = MTM_LENDITEM.LENDITEM_CD" &
                "  LEFT JOIN MTM_LENDAIM							 ON l.LENDAIM_CD    = MTM_LENDAIM.LENDAIM_CD" &
                "  LEFT JOIN MTM_LENDITEM_LCT						 ON l.LCT_CD		= MTM_LENDITEM_LCT.LCT_CD" &
                "  LEFT JOIN XTM_STAFFDIV				AS L_STDB	 ON l.BORROWER_DIV  = L_STDB.STAFFDIV_CD" &
                "  LEFT JOIN XTM_STAFFDIV				AS L_STDT	 ON l.TAKER_DIV		= L_STDT.STAFFDIV_CD" &
                "  LEFT JOIN XTM_STAFF				AS L_STFL	 ON l.LENDCLERK_CD  = L_STFL.STAFF_CD" &
                "  LEFT JOIN XTM_STAFF				AS L_STFB	 ON l.BACKCLERK_CD	= L_STFB.STAFF_CD" &
                ""

#End Region

End Class
