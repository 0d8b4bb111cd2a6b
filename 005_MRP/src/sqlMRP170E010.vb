''' <summary>
''' Holds only constants: the SQL text and the matching comma-separated heading row for a listing of
''' lend rows, so nothing here runs by itself. sqlSel wraps sqlSubL as the derived table w, appends
''' sqlTblTarn, sqlTblB, sqlTblW and sqlTblL, and sorts by w.OUT_ORDER. Its select list is the
''' patient number followed by the same columns as sqlColB, sqlColW and sqlColL, in that order.
''' excel_Header gives one heading per column in that order, 66 in all (1 + 10 + 35 + 20), so any
''' column added to or moved in sqlSel needs the same change in excel_Header. The caller must bind
''' every @ parameter the text names.
''' </summary>
Public NotInheritable Class sqlMRP170E010
    '''<summary>
    ''' excel用ヘッダー(表題項目)
    '''</summary>
    '''<remarks></remarks>
    Public Const excel_Header As String = _
                 "患者番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ" & _
                 ",最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所" & _
                 ",カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称)" & _
                 ",サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日" & _
                 ",他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称)" & _
                 ",他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称)" & _
                 ",他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称)" & _
                 ",貸出物,貸出物(略称),伝票コード,貸出目的,貸出目的(略称),所在場所,所在場所(略称),貸出日,返却予定日,返却督促日,返却日" & _
                 ",借用者部門,借用者部門(略称),借用者名,帯出者部門,帯出者部門(略称),帯出者名,貸出取扱者,返却取扱者,備考"
    ''' <summary>
    ''' excel_HeaderB and sqlColB are the basic-information slice of excel_Header and sqlSel: ten
    ''' headings against ten columns, paired by position (氏名 with b.PATIENT_NM through 最新住所 with
    ''' bc.ADDRESS_NM). Both start with a comma, so each gives valid comma-separated text only when
    ''' appended after a column already present, such as the patient number. The values come from b,
    ''' joined on patient number alone, and from bc, the LORRIRIA_CH row picked by w.NEW_HSP_NO and
    ''' w.NEW_CH_NO. Both are LEFT JOINs, so a patient without those rows still appears, with these
    ''' ten values null.
    ''' </summary>
    Private Const excel_HeaderB As String = _
                 ",氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ" & _
                 ",最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所"
    Private Const excel_HeaderW As String = _
                 ",カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称)" & _
                 ",サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日" & _
                 ",他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称)" & _
                 ",他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称)" & _
                 ",他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称)"
    Private Const excel_HeaderL As String = _
                 ",貸出物,貸出物(略称),伝票コード,貸出目的,貸出目的(略称),所在場所,所在場所(略称),貸出日,返却予定日,返却督促日,返却日" & _
                 ",借用者部門,借用者部門(略称),借用者名,帯出者部門,帯出者部門(略称),帯出者名,貸出取扱者,返却取扱者,備考"


    '''<summary>
    ''' 情報SELECT SQL
    '''</summary>
    '''<remarks></remarks>
    Public Const sqlSel As String = _
                 "SELECT " _
               & " w.PATIENT_NO" _          '患者番号
               & ",b.PATIENT_NM" _          '氏名
               & ",b.PATIENT_KNM" _         '氏名カナ
               & ",XTM_GENDER.GENDER_NM" _  '性別       
               & ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" _     '生年月日
               & ",MTM_BLOODTYPE.BLOODTYPE_NM" _ '血液型   
               & ",MTM_RH.RH_NM" _ 'RH
               & ",bc.ZIP_CD" _             '最新住所郵便番号 
               & ",BC_AREA.AREA_NM" _       '最新住所診療圏
               & ",BC_AREA.AREA_RNM" _       '最新住所診療圏(略称)
               & ",bc.ADDRESS_NM" _         '最新住所 
               & ",w.RECORD_COUNT" _        'カルテ数 
               & ",w.RECORD_RECEIPT_DT" _        'カルテ受領日
               & ",L1_STF.STAFF_NM" _       'カルテ受領者
               & ",L1_MNG.MNGSTATUS_NM " _  'カルテ管理状況
               & ",L1_MNG.MNGSTATUS1_RNM" _  'カルテ管理状況(略称)
               & ",L1_LCT.KEEPLCT_NM   " _  'カルテ保管場所
               & ",L1_LCT.KEEPLCT_RNM" _  'カルテ保管場所(略称)
               & ",L1_ARG.ARG_STATUS_NM" _  'カルテ整理状況
               & ",L1_ARG.ARG_STATUS_RNM" _  'カルテ整理状況(略称)
               & ",w.SUMMARY_COUNT" _       'サマリ数
               & ",w.SUMMARY_RECEIPT_DT" _       'サマリ受領日
               & ",L2_MNG.MNGSTATUS_NM " _  'サマリ管理状況 
               & ",L2_MNG.MNGSTATUS1_RNM" _  'サマリ管理状況(略称)
               & ",L2_LCT.KEEPLCT_NM   " _  'サマリ保管場所
               & ",L2_LCT.KEEPLCT_RNM" _  'サマリ保管場所(略称)
               & ",L2_STF.STAFF_NM" _       'サマリ作成者
               & ",w.SUMMARY_APPROVAL_DT" _       'サマリ承認日
               & ",w.OTHER1_COUNT" _        '他１数
               & ",w.OTHER1_RECEIPT_DT" _        '他１受領日
               & ",L3_MNG.MNGSTATUS_NM " _  '他１管理状況
               & ",L3_MNG.MNGSTATUS1_RNM" _  '他１管理状況(略称)
               & ",L3_LCT.KEEPLCT_NM   " _  '他１保管場所
               & ",L3_LCT.KEEPLCT_RNM" _  '他１保管場所(略称)
               & ",w.OTHER2_COUNT" _        '他２数
               & ",w.OTHER2_RECEIPT_DT" _        '他２受領日
               & ",L4_MNG.MNGSTATUS_NM " _  '他２管理状況
               & ",L4_MNG.MNGSTATUS1_RNM" _  '他２管理状況(略称)
               & ",L4_LCT.KEEPLCT_NM   " _  '他２保管場所
               & ",L4_LCT.KEEPLCT_RNM" _  '他２保管場所(略称)
               & ",w.OTHER3_COUNT" _        '他３数
               & ",w.OTHER3_RECEIPT_DT" _        '他３受領日
               & ",L5_MNG.MNGSTATUS_NM " _  '他３管理状況
               & ",L5_MNG.MNGSTATUS1_RNM" _  '他３管理状況(略称)
               & ",L5_LCT.KEEPLCT_NM   " _  '他３保管場所
               & ",L5_LCT.KEEPLCT_RNM" _  '他３保管場所(略称)
               & ",MTM_LENDITEM.LENDITEM_NM" _ '貸出物
               & ",MTM_LENDITEM.LENDITEM_RNM" _ '貸出物(略称)        
               & ",l.SLIP_CD" _             '伝票コード 
               & ",MTM_LENDAIM.LENDAIM_NM" _ '貸出目的
               & ",MTM_LENDAIM.LENDAIM_RNM" _ '貸出目的(略称)
               & ",MTM_LENDITEM_LCT.LCT_NM" _ '所在場所
               & ",MTM_LENDITEM_LCT.LCT_RNM" _ '所在場所(略称)  
               & ", RTRIM(CONVERT(char, l.ISSUE_DT , 111))  AS ISSUE_DT" _     '貸出日
               & ", RTRIM(CONVERT(char, l.EXPECTBACK_DT , 111))  AS EXPECTBACK_DT" _     '返却予定日
               & ", RTRIM(CONVERT(char, l.URGEDBACK_DT , 111))  AS URGEDBACK_DT" _     '返却督促日
               & ", RTRIM(CONVERT(char, l.BACK_DT , 111))  AS BACK_DT" _     '返却日
               & ",L_STDB.STAFFDIV_NM" _    '借用者部門
               & ",L_STDB.STAFFDIV_RNM" _   '借用者部門(略称)
               & ",l.BORROWER_NM" _         '借用者名
               & ",L_STDT.STAFFDIV_NM" _    '帯出者部門
               & ",L_STDT.STAFFDIV_RNM" _   '帯出者部門(略称)
               & ",l.TAKER_NM" _            '帯出者名
               & ",L_STFL.STAFF_NM" _       '貸出取扱者
               & ",L_STFB.STAFF_NM" _       '返却取扱者
               & ",l.REMARKS" _             '備考
               & " FROM (" & sqlSubL & ") AS w" _
               & sqlTblTarn _
               & sqlTblB _
               & sqlTblW _
               & sqlTblL _
               & " ORDER BY w.OUT_ORDER"
    '''<summary>
    ''' 情報SELECT SQL：基本情報部分項目
    '''</summary>
    '''<remarks></remarks>
    Private Const sqlColB As String = _
                 ",b.PATIENT_NM" _          '氏名
               & ",b.PATIENT_KNM" _         '氏名カナ
               & ",XTM_GENDER.GENDER_NM" _  '性別       
               & ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" _     '生年月日
               & ",MTM_BLOODTYPE.BLOODTYPE_NM" _ '血液型   
               & ",MTM_RH.RH_NM" _ 'RH
               & ",bc.ZIP_CD" _             '最新住所郵便番号 
               & ",BC_AREA.AREA_NM" _       '最新住所診療圏
               & ",BC_AREA.AREA_RNM" _       '最新住所診療圏(略称)
               & ",bc.ADDRESS_NM"           '最新住所 
    '''<summary>
    ''' 情報SELECT SQL：カルテ情報部分項目
    '''</summary>
    '''<remarks></remarks>
    Private Const sqlColW As String = _
                 ",w.RECORD_COUNT" _        'カルテ数 
               & ",w.RECORD_RECEIPT_DT" _        'カルテ受領日
               & ",L1_STF.STAFF_NM" _       'カルテ受領者
               & ",L1_MNG.MNGSTATUS_NM " _  'カルテ管理状況
               & ",L1_MNG.MNGSTATUS1_RNM" _  'カルテ管理状況(略称)
               & ",L1_LCT.KEEPLCT_NM   " _  'カルテ保管場所
               & ",L1_LCT.KEEPLCT_RNM" _  'カルテ保管場所(略称)
               & ",L1_ARG.ARG_STATUS_NM" _  'カルテ整理状況
               & ",L1_ARG.ARG_STATUS_RNM" _  'カルテ整理状況(略称)
               & ",w.SUMMARY_COUNT" _       'サマリ数
               & ",w.SUMMARY_RECEIPT_DT" _       'サマリ受領日
               & ",L2_MNG.MNGSTATUS_NM " _  'サマリ管理状況 
               & ",L2_MNG.MNGSTATUS1_RNM" _  'サマリ管理状況(略称)
               & ",L2_LCT.KEEPLCT_NM   " _  'サマリ保管場所
               & ",L2_LCT.KEEPLCT_RNM" _  'サマリ保管場所(略称)
               & ",L2_STF.STAFF_NM" _       'サマリ作成者
               & ",w.SUMMARY_APPROVAL_DT" _       'サマリ承認日
               & ",w.OTHER1_COUNT" _        '他１数
               & ",w.OTHER1_RECEIPT_DT" _        '他１受領日
               & ",L3_MNG.MNGSTATUS_NM " _  '他１管理状況
               & ",L3_MNG.MNGSTATUS1_RNM" _  '他１管理状況(略称)
               & ",L3_LCT.KEEPLCT_NM   " _  '他１保管場所
               & ",L3_LCT.KEEPLCT_RNM" _  '他１保管場所(略称)
               & ",w.OTHER2_COUNT" _        '他２数
               & ",w.OTHER2_RECEIPT_DT" _        '他２受領日
               & ",L4_MNG.MNGSTATUS_NM " _  '他２管理状況
               & ",L4_MNG.MNGSTATUS1_RNM" _  '他２管理状況(略称)
               & ",L4_LCT.KEEPLCT_NM   " _  '他２保管場所
               & ",L4_LCT.KEEPLCT_RNM" _  '他２保管場所(略称)
               & ",w.OTHER3_COUNT" _        '他３数
               & ",w.OTHER3_RECEIPT_DT" _        '他３受領日
               & ",L5_MNG.MNGSTATUS_NM " _  '他３管理状況
               & ",L5_MNG.MNGSTATUS1_RNM" _  '他３管理状況(略称)
               & ",L5_LCT.KEEPLCT_NM   " _  '他３保管場所
               & ",L5_LCT.KEEPLCT_RNM"   '他３保管場所(略称)
    '''<summary>
    ''' 情報SELECT SQL：貸出情報部分項目
    '''</summary>
    '''<remarks></remarks>
    Private Const sqlColL As String = _
                 ",MTM_LENDITEM.LENDITEM_NM" _ '貸出物
               & ",MTM_LENDITEM.LENDITEM_RNM" _ '貸出物(略称)        
               & ",l.SLIP_CD" _             '伝票コード 
               & ",MTM_LENDAIM.LENDAIM_NM" _ '貸出目的
               & ",MTM_LENDAIM.LENDAIM_RNM" _ '貸出目的(略称)
               & ",MTM_LENDITEM_LCT.LCT_NM" _ '所在場所
               & ",MTM_LENDITEM_LCT.LCT_RNM" _ '所在場所(略称)  
               & ", RTRIM(CONVERT(char, l.ISSUE_DT , 111))  AS ISSUE_DT" _     '貸出日
               & ", RTRIM(CONVERT(char, l.EXPECTBACK_DT , 111))  AS EXPECTBACK_DT" _     '返却予定日
               & ", RTRIM(CONVERT(char, l.URGEDBACK_DT , 111))  AS URGEDBACK_DT" _     '返却督促日
               & ", RTRIM(CONVERT(char, l.BACK_DT , 111))  AS BACK_DT" _     '返却日
               & ",L_STDB.STAFFDIV_NM" _    '借用者部門
               & ",L_STDB.STAFFDIV_RNM" _   '借用者部門(略称)
               & ",l.BORROWER_NM" _         '借用者名
               & ",L_STDT.STAFFDIV_NM" _    '帯出者部門
               & ",L_STDT.STAFFDIV_RNM" _   '帯出者部門(略称)
               & ",l.TAKER_NM" _            '帯出者名
               & ",L_STFL.STAFF_NM" _       '貸出取扱者
               & ",L_STFB.STAFF_NM" _       '返却取扱者
               & ",l.REMARKS"               '備考
    '''<summary>
    ''' 情報SELECT SQL：対象テーブル部分
    '''</summary>
    '''<remarks></remarks>
    Private Const sqlTblTarn As String = _
                 " INNER JOIN LORRIRIA_LEND      AS l       ON w.PATIENT_NO          = l.PATIENT_NO" _
               & "                                    AND 0" & vbTab & vbTab & vbTab & vbTab & vbTab & " = l.HSP_HISTORY_NO" _
               & "                                    AND 0" & vbTab & vbTab & vbTab & vbTab & vbTab & " = l.CH_NO" _
               & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "   AND @LENDITEM_CD = l.LENDITEM_CD" _
               & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "   AND w.SERIAL_NO" & vbTab & vbTab & vbTab & " = l.LENDSERIAL_NO" _
               & "  LEFT JOIN QUAVOTEC_BASICINFO AS b       ON w.PATIENT_NO          = b.PATIENT_NO" _
               & "  LEFT JOIN LORRIRIA_HSP       AS h       ON w.PATIENT_NO          = h.PATIENT_NO" _
               & "                                    AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
               & "  LEFT JOIN LORRIRIA_CH        AS bc      ON w.PATIENT_NO          = bc.PATIENT_NO" _
               & "                                    AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
               & "                                    AND w.NEW_CH_NO           = bc.CH_NO"
    '''<summary>
    ''' 情報SELECT SQL：貸出物情報サブクエリ
    '''</summary>
    '''<remarks></remarks>
    Private Const sqlSubL As String = _
                 "SELECT r.OUT_ORDER,r.PATIENT_NO,r.HSP_HISTORY_NO,r.CH_NO,r.SERIAL_NO,r.NEW_HSP_NO,r.NEW_CH_NO" _
               & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT          ELSE NULL END AS RECORD_COUNT" _
               & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT , 111))  ELSE NULL END AS RECORD_RECEIPT_DT" _
               & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD   ELSE NULL END AS RECORD_RECIPIENT_CD" _
               & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     ELSE NULL END AS RECORD_KEEPLCT_CD" _
               & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  ELSE NULL END AS RECORD_ARG_STATUS_CD" _
               & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   ELSE NULL END AS RECORD_MNGSTATUS_CD" _
               & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT         ELSE NULL END AS SUMMARY_COUNT" _
               & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT , 111))  ELSE NULL END AS SUMMARY_RECEIPT_DT" _
               & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    ELSE NULL END AS SUMMARY_KEEPLCT_CD" _
               & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      ELSE NULL END AS SUMMARY_MAKER_CD" _
               & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  ELSE NULL END AS SUMMARY_MNGSTATUS_CD" _
               & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT , 111))  ELSE NULL END AS SUMMARY_APPROVAL_DT" _
               & ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT          ELSE NULL END AS OTHER1_COUNT" _
               & ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER1_RECEIPT_DT , 111))  ELSE NULL END AS OTHER1_RECEIPT_DT" _
               & ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     ELSE NULL END AS OTHER1_KEEPLCT_CD" _
               & ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   ELSE NULL END AS OTHER1_MNGSTATUS_CD" _
               & ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT          ELSE NULL END AS OTHER2_COUNT" _
               & ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER2_RECEIPT_DT , 111))  ELSE NULL END AS OTHER2_RECEIPT_DT" _
               & ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     ELSE NULL END AS OTHER2_KEEPLCT_CD" _
               & ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   ELSE NULL END AS OTHER2_MNGSTATUS_CD" _
               & ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT          ELSE NULL END AS OTHER3_COUNT" _
               & ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER3_RECEIPT_DT , 111))  ELSE NULL END AS OTHER3_RECEIPT_DT" _
               & ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     ELSE NULL END AS OTHER3_KEEPLCT_CD" _
               & ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   ELSE NULL END AS OTHER3_MNGSTATUS_CD" _
               & " FROM MTW_SEARCH_WORK" & vbTab & "AS r " _
               & " LEFT JOIN LORRIRIA_LENDITM" & vbTab & "AS ib" & vbTab & " ON r.PATIENT_NO" & vbTab & vbTab & "    = ib.PATIENT_NO" _
               & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND 0" & vbTab & vbTab & vbTab & vbTab & vbTab & "    = ib.HSP_HISTORY_NO" _
               & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND 0" & vbTab & vbTab & vbTab & vbTab & vbTab & "    = ib.CH_NO" _
               & " WHERE r.HOST_NM = @HOST_NM"
    '''<summary>
    ''' 情報SELECT SQL：貸出単位CASE句部品
    '''</summary>
    '''<remarks></remarks>
    Private Const sqlCASE_UNIT_S As String = ",CASE "
    Private Const sqlCASE_UNIT_B As String = " WHEN @LENDUNIT_VALB THEN "
    Private Const sqlCASE_UNIT_E As String = " ELSE NULL END AS "
    '''<summary>
    ''' 情報SELECT SQL：基本情報部分テーブル
    '''</summary>
    '''<remarks></remarks>
    Private Const sqlTblB As String = _
                 "  LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
               & "  LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" _
               & "  LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD" _
               & "  LEFT JOIN MTM_AREA AS BC_AREA      ON bc.AREA_CD            = BC_AREA.AREA_CD"
    '''<summary>
    ''' 情報SELECT SQL：カルテ情報部分テーブル
    '''</summary>
    '''<remarks></remarks>
    Private Const sqlTblW As String = _
                 "  LEFT JOIN MTM_LENDITEM_MNGSTATUS" & vbTab & "AS L1_MNG" & vbTab & " ON @LENDITEM_M = L1_MNG.LENDITEM_CD AND w.RECORD_MNGSTATUS_CD   = L1_MNG.MNGSTATUS_CD" _
               & "  LEFT JOIN MTM_LENDITEM_KEEPLCT" & vbTab & vbTab & "AS L1_LCT" & vbTab & " ON @LENDITEM_M = L1_LCT.LENDITEM_CD AND w.RECORD_KEEPLCT_CD" & vbTab & vbTab & "= L1_LCT.KEEPLCT_CD" _
               & "  LEFT JOIN MTM_LENDITEM_ARG_STATUS" & vbTab & "AS L1_ARG" & vbTab & " ON @LENDITEM_M = L1_ARG.LENDITEM_CD AND w.RECORD_ARG_STATUS_CD  = L1_ARG.ARG_STATUS_CD" _
               & "  LEFT JOIN MTM_LENDITEM_MNGSTATUS" & vbTab & "AS L2_MNG" & vbTab & " ON @LENDITEM_S = L2_MNG.LENDITEM_CD AND w.SUMMARY_MNGSTATUS_CD  = L2_MNG.MNGSTATUS_CD" _
               & "  LEFT JOIN MTM_LENDITEM_KEEPLCT" & vbTab & vbTab & "AS L2_LCT" & vbTab & " ON @LENDITEM_S = L2_LCT.LENDITEM_CD AND w.SUMMARY_KEEPLCT_CD" & vbTab & "= L2_LCT.KEEPLCT_CD" _
               & "  LEFT JOIN MTM_LENDITEM_MNGSTATUS" & vbTab & "AS L3_MNG" & vbTab & " ON @LENDITEM_1 = L3_MNG.LENDITEM_CD AND w.OTHER1_MNGSTATUS_CD   = L3_MNG.MNGSTATUS_CD" _
               & "  LEFT JOIN MTM_LENDITEM_KEEPLCT" & vbTab & vbTab & "AS L3_LCT" & vbTab & " ON @LENDITEM_1 = L3_LCT.LENDITEM_CD AND w.OTHER1_KEEPLCT_CD" & vbTab & vbTab & "= L3_LCT.KEEPLCT_CD" _
               & "  LEFT JOIN MTM_LENDITEM_MNGSTATUS" & vbTab & "AS L4_MNG" & vbTab & " ON @LENDITEM_2 = L4_MNG.LENDITEM_CD AND w.OTHER2_MNGSTATUS_CD   = L4_MNG.MNGSTATUS_CD" _
               & "  LEFT JOIN MTM_LENDITEM_KEEPLCT" & vbTab & vbTab & "AS L4_LCT" & vbTab & " ON @LENDITEM_2 = L4_LCT.LENDITEM_CD AND w.OTHER2_KEEPLCT_CD" & vbTab & vbTab & "= L4_LCT.KEEPLCT_CD" _
               & "  LEFT JOIN MTM_LENDITEM_MNGSTATUS" & vbTab & "AS L5_MNG" & vbTab & " ON @LENDITEM_3 = L5_MNG.LENDITEM_CD AND w.OTHER3_MNGSTATUS_CD   = L5_MNG.MNGSTATUS_CD" _
               & "  LEFT JOIN MTM_LENDITEM_KEEPLCT" & vbTab & vbTab & "AS L5_LCT" & vbTab & " ON @LENDITEM_3 = L5_LCT.LENDITEM_CD AND w.OTHER3_KEEPLCT_CD" & vbTab & vbTab & "= L5_LCT.KEEPLCT_CD" _
               & "  LEFT JOIN XTM_STAFF" & vbTab & vbTab & vbTab & vbTab & "AS L1_STF" & vbTab & " ON w.RECORD_RECIPIENT_CD  = L1_STF.STAFF_CD" _
               & "  LEFT JOIN XTM_STAFF" & vbTab & vbTab & vbTab & vbTab & "AS L2_STF" & vbTab & " ON w.SUMMARY_MAKER_CD     = L2_STF.STAFF_CD"
    '''<summary>
    ''' 情報SELECT SQL：貸出情報部分テーブル
    '''</summary>
    '''<remarks></remarks>
    Private Const sqlTblL As String = _
                 "  LEFT JOIN MTM_LENDITEM" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " ON l.LENDITEM_CD   = MTM_LENDITEM.LENDITEM_CD" _
               & "  LEFT JOIN MTM_LENDAIM" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " ON l.LENDAIM_CD    = MTM_LENDAIM.LENDAIM_CD" _
               & "  LEFT JOIN MTM_LENDITEM_LCT" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " ON l.LCT_CD" & vbTab & vbTab & "= MTM_LENDITEM_LCT.LCT_CD" _
               & "  LEFT JOIN XTM_STAFFDIV" & vbTab & vbTab & vbTab & vbTab & "AS L_STDB" & vbTab & " ON l.BORROWER_DIV  = L_STDB.STAFFDIV_CD" _
               & "  LEFT JOIN XTM_STAFFDIV" & vbTab & vbTab & vbTab & vbTab & "AS L_STDT" & vbTab & " ON l.TAKER_DIV" & vbTab & vbTab & "= L_STDT.STAFFDIV_CD" _
               & "  LEFT JOIN XTM_STAFF" & vbTab & vbTab & vbTab & vbTab & "AS L_STFL" & vbTab & " ON l.LENDCLERK_CD  = L_STFL.STAFF_CD" _
               & "  LEFT JOIN XTM_STAFF" & vbTab & vbTab & vbTab & vbTab & "AS L_STFB" & vbTab & " ON l.BACKCLERK_CD" & vbTab & "= L_STFB.STAFF_CD"

End Class
