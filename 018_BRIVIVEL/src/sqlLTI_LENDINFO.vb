''' <summary>LTI_LENDINFO 操作クラス</summary>
Public NotInheritable Class datLTI_LENDINFO_OneRec
    ''' <summary>
    ''' Each public field corresponds to one LTI_LENDINFO column of the same name, the names the
    ''' single-table SELECT lists in sqlLTI_LENDINFO return. That lets a result row be mapped field
    ''' by field.
    ''' </summary>
    Public PATIENT_NO As String = Nothing       '患者ID
    Public MNGITEM_CD As String = Nothing       '管理項目コード
    ''' <summary>
    ''' The Integer fields are value types, so the Nothing initializer gives them 0. A real serial
    ''' of 0 cannot be told apart from a field that was never set.
    ''' </summary>
    Public SERIAL_NO As Integer = Nothing       'シリアル番号
    Public LENDSERIAL_NO As Integer = Nothing   '貸出シリアル番号
    Public SLIP_CD As String = Nothing          '伝票IDコード
    Public LENDAIM_CD As String = Nothing       '貸出目的コード
    Public LCT_CD As String = Nothing           '場所コード
    ''' <summary>
    ''' ISSUE_DT through BACK_DT are Date, a value type, so they start at Date.MinValue and cannot
    ''' hold a database NULL. The open-lending queries test BACK_DT IS NULL in SQL, but a NULL
    ''' return date has no direct form once it is loaded here.
    ''' </summary>
    Public ISSUE_DT As Date = Nothing           '発行日
    Public EXPECTBACK_DT As Date = Nothing      '貸出予定日
    Public URGEDBACK_DT As Date = Nothing       '返却督促日
    Public BACK_DT As Date = Nothing            '返却日
    Public BORROWER_CD As String = Nothing      '借用者コード
    Public BORROWER_NM As String = Nothing      '借用者
    Public TAKER_CD As String = Nothing         '持出者コード
    Public TAKER_NM As String = Nothing         '持出者
    Public LENDCLERK_CD As String = Nothing     '貸出事務員コード
    Public PERSONOFBACK_CD As String = Nothing  '返却者コード
    Public BACKCLERK_CD As String = Nothing     '返却事務員コード
    Public REMARKS As String = Nothing          '備考
    Public LENDCMB1 As String = Nothing         'コンボ1
    Public LENDCMB2 As String = Nothing         'コンボ2
    Public LENDTEXT1 As String = Nothing        'テキスト1
    Public LENDTEXT2 As String = Nothing        'テキスト2
    ''' <summary>
    ''' LENDCHK1 and LENDCHK2 are Integer, so an unset check reads as 0, not as Nothing.
    ''' </summary>
    Public LENDCHK1 As Integer = Nothing        'チェック1
    Public LENDCHK2 As Integer = Nothing        'チェック2
    Public LASTUPDUSER_CD As String = Nothing   '最終更新者コード
    ''' <summary>
    ''' LASTUPD_DT is copied like any other field; nothing in this class sets it to the current
    ''' time.
    ''' </summary>
    Public LASTUPD_DT As Date = Nothing    '最終更新日

    ''' <summary>
    ''' コピーする
    ''' </summary>
    ''' <returns>コピーされた詳細オブジェクト</returns>
    Public Function Copy() As datLTI_LENDINFO_OneRec
        ' Copy builds a fresh instance and assigns all 27 fields. Value-type fields are copied by
        ' value. String fields share references only to immutable strings, so changing the copy
        ' never changes the original.
        Dim retData As New datLTI_LENDINFO_OneRec

        ' Assignments follow the declaration order. A field added to the class needs its own line
        ' here, or the copy keeps the default Nothing, 0 or Date.MinValue for it.
        retData.PATIENT_NO = Me.PATIENT_NO
        retData.MNGITEM_CD = Me.MNGITEM_CD
        retData.SERIAL_NO = Me.SERIAL_NO
        retData.LENDSERIAL_NO = Me.LENDSERIAL_NO
        retData.SLIP_CD = Me.SLIP_CD
        retData.LENDAIM_CD = Me.LENDAIM_CD
        retData.LCT_CD = Me.LCT_CD
        retData.ISSUE_DT = Me.ISSUE_DT
        retData.EXPECTBACK_DT = Me.EXPECTBACK_DT
        retData.URGEDBACK_DT = Me.URGEDBACK_DT
        retData.BACK_DT = Me.BACK_DT
        retData.BORROWER_CD = Me.BORROWER_CD
        retData.BORROWER_NM = Me.BORROWER_NM
        retData.TAKER_CD = Me.TAKER_CD
        retData.TAKER_NM = Me.TAKER_NM
        retData.LENDCLERK_CD = Me.LENDCLERK_CD
        retData.PERSONOFBACK_CD = Me.PERSONOFBACK_CD
        retData.BACKCLERK_CD = Me.BACKCLERK_CD
        retData.REMARKS = Me.REMARKS
        retData.LENDCMB1 = Me.LENDCMB1
        retData.LENDCMB2 = Me.LENDCMB2
        retData.LENDTEXT1 = Me.LENDTEXT1
        retData.LENDTEXT2 = Me.LENDTEXT2
        retData.LENDCHK1 = Me.LENDCHK1
        retData.LENDCHK2 = Me.LENDCHK2
        retData.LASTUPDUSER_CD = Me.LASTUPDUSER_CD
        retData.LASTUPD_DT = Me.LASTUPD_DT

        ' The returned object is independent: setting retData.REMARKS afterwards leaves Me.REMARKS
        ' unchanged.
        Return retData
    End Function

End Class

''' <summary>
''' Row shape for sqlSelLendInfoJoin_BackDt. Its field names match that query's column names and
''' aliases, such as LENDCLERK_NM, CMBCNT_NM1 and BORROWER_STAFFDIV_NM, and it adds lookup names on
''' top of the LTI_LENDINFO columns. Unlike datLTI_LENDINFO_OneRec, it has no Copy method.
''' </summary>
Public NotInheritable Class datLTI_LENDINFO_OneRec_Join
    Public PATIENT_NO As String = Nothing       '患者ID
    Public MNGITEM_CD As String = Nothing       '管理項目コード
    ''' <summary>
    ''' MNGITEM_NM comes from LTM_MNGITEM through a LEFT JOIN, so it is NULL in the result when no
    ''' master row matches the item code.
    ''' </summary>
    Public MNGITEM_NM As String = Nothing       '管理項目名称
    Public SERIAL_NO As Integer = Nothing       'シリアル番号
    Public LENDSERIAL_NO As Integer = Nothing   '貸出シリアル番号
    Public SLIP_CD As String = Nothing          '伝票IDコード
    Public LENDAIM_CD As String = Nothing       '貸出目的コード
    ''' <summary>
    ''' LENDAIM_NM comes from LTM_LENDAIM joined on LENDAIM_CD and is NULL when the purpose code has
    ''' no master row.
    ''' </summary>
    Public LENDAIM_NM As String = Nothing       '貸出目的名称
    Public LCT_CD As String = Nothing           '場所コード
    ''' <summary>
    ''' LCT_NM is read from LTI_LENDINFO itself, not from a location master table.
    ''' </summary>
    Public LCT_NM As String = Nothing           '場所名称
    Public ISSUE_DT As Date = Nothing           '発行日
    Public EXPECTBACK_DT As Date = Nothing      '貸出予定日
    Public URGEDBACK_DT As Date = Nothing       '返却督促日
    Public BACK_DT As Date = Nothing            '返却日
    Public BORROWER_CD As String = Nothing      '借用者コード
    Public BORROWER_NM As String = Nothing      '借用者
    Public TAKER_CD As String = Nothing         '持出者コード
    Public TAKER_NM As String = Nothing         '持出者
    Public LENDCLERK_CD As String = Nothing     '貸出/返却事務員コード
    ''' <summary>
    ''' LENDCLERK_NM is G.STAFF_NM, joined on LENDCLERK_CD only. The return clerk's name is looked
    ''' up separately, through alias H, into BACKCLERK_NM.
    ''' </summary>
    Public LENDCLERK_NM As String = Nothing     '貸出/返却事務員
    ''' <summary>
    ''' MNGSTATUS_CD comes from LTI_MNGITEMINFO, matched on patient, item and serial. FIXED_CD1 and
    ''' FIXED_CD2 are then looked up in LTM_MNGITEMMNGSTATUS by item and that status, so both fixed
    ''' codes are NULL whenever the status is.
    ''' </summary>
    Public MNGSTATUS_CD As String = Nothing     '管理状態コード
    Public PERSONOFBACK_NM As String = Nothing  '返却者
    Public FIXED_CD1 As String = Nothing        '固定コード1
    Public FIXED_CD2 As String = Nothing        '固定コード2
    Public LENDCMB1 As String = Nothing         'コンボ1
    Public CMBCNT_NM1 As String = Nothing       'コンボカウント名称1
    Public LENDCMB2 As String = Nothing         'コンボ2
    Public CMBCNT_NM2 As String = Nothing       'コンボカウント名称2
    Public PERSONOFBACK_CD As String = Nothing  '返却者コード
    Public BACKCLERK_CD As String = Nothing     '返却事務員コード
    Public BACKCLERK_NM As String = Nothing     '返却事務員
    Public REMARKS As String = Nothing          '備考
    Public LENDTEXT1 As String = Nothing        'テキスト1
    Public LENDTEXT2 As String = Nothing        'テキスト2
    Public LENDCHK1 As Integer = Nothing        'チェック1
    Public LENDCHK2 As Integer = Nothing        'チェック2
    ''' <summary>
    ''' APPOINTMENT_DT, APPOINTMENT_TIME and SUBLETTING_FLG are selected by both joined queries.
    ''' They have no counterpart in datLTI_LENDINFO_OneRec, so that class cannot carry them.
    ''' </summary>
    Public APPOINTMENT_DT As Date = Nothing     '予約日
    Public APPOINTMENT_TIME As String = Nothing '予約時間
    Public LASTUPDUSER_CD As String = Nothing   '最終更新者コード
    Public LASTUPD_DT As Date = Nothing         '最終更新日
    ''' <summary>
    ''' LASTUPDUSER_NM is K.STAFF_NM, joined on LASTUPDUSER_CD.
    ''' </summary>
    Public LASTUPDUSER_NM As String = Nothing   '最終更新者
    Public SUBLETTING_FLG As Integer = Nothing  '再貸出フラグ

    ''' <summary>
    ''' The borrower department code comes from XTM_STAFF joined on BORROWER_CD, and its name from
    ''' XTM_STAFFDIV joined on that staff row's STAFFDIV_CD. A borrower code with no staff row
    ''' leaves both NULL.
    ''' </summary>
    Public BORROWER_STAFFDIV_CD As String = Nothing  '借用者部署コード
    Public BORROWER_STAFFDIV_NM As String = Nothing  '借用者部署名称

End Class

''' <summary>LTI_LENDINFO 操作用SQL文字列定義</summary>
Public NotInheritable Class sqlLTI_LENDINFO
#Region "LTI_LENDINFO テーブル項目名"
    ''' <summary>
    ''' These column names are used to read result columns by name. Each value equals the column or
    ''' alias spelled in the SELECT lists below, so renaming only one side breaks the lookup.
    ''' </summary>
    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    Public Const itmMNGITEM_CD As String = "MNGITEM_CD"
    Public Const itmSERIAL_NO As String = "SERIAL_NO"
    Public Const itmLENDSERIAL_NO As String = "LENDSERIAL_NO"
    Public Const itmSLIP_CD As String = "SLIP_CD"
    Public Const itmLENDAIM_CD As String = "LENDAIM_CD"
    Public Const itmLCT_CD As String = "LCT_CD"
    Public Const itmISSUE_DT As String = "ISSUE_DT"
    Public Const itmEXPECTBACK_DT As String = "EXPECTBACK_DT"
    Public Const itmURGEDBACK_DT As String = "URGEDBACK_DT"
    Public Const itmBACK_DT As String = "BACK_DT"
    Public Const itmBORROWER_CD As String = "BORROWER_CD"
    Public Const itmBORROWER_NM As String = "BORROWER_NM"
    Public Const itmTAKER_CD As String = "TAKER_CD"
    Public Const itmTAKER_NM As String = "TAKER_NM"
    Public Const itmLENDCLERK_CD As String = "LENDCLERK_CD"
    Public Const itmPERSONOFBACK_CD As String = "PERSONOFBACK_CD"
    Public Const itmBACKCLERK_CD As String = "BACKCLERK_CD"
    Public Const itmREMARKS As String = "REMARKS"
    Public Const itmLENDCMB1 As String = "LENDCMB1"
    Public Const itmLENDCMB2 As String = "LENDCMB2"
    Public Const itmLENDTEXT1 As String = "LENDTEXT1"
    Public Const itmLENDTEXT2 As String = "LENDTEXT2"
    Public Const itmLENDCHK1 As String = "LENDCHK1"
    Public Const itmLENDCHK2 As String = "LENDCHK2"
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"

    '追加項目
    Public Const itmLENDAIM_NM As String = "LENDAIM_NM"
    ''' <summary>
    ''' The constants from here to itmSTD_TAK_DSPORDER name alias columns that only sqlAll_LendInfo
    ''' produces. For example, LDAIM.DSPORDER comes out as LDAIM_DSPORDER.
    ''' </summary>
    Public Const itmLENDAIM_RNM As String = "LENDAIM_RNM"
    Public Const itmLDAIM_DSPORDER As String = "LDAIM_DSPORDER"
    Public Const itmLCT_NM As String = "LCT_NM"
    Public Const itmLCT_DSPORDER As String = "LCT_DSPORDER"
    Public Const itmLDCMB1_CMBCNT_NM As String = "LDCMB1_CMBCNT_NM"
    Public Const itmLDCMB1_CMBCNT_RNM As String = "LDCMB1_CMBCNT_RNM"
    Public Const itmLDCMB1_DSPORDER As String = "LDCMB1_DSPORDER"
    Public Const itmLDCMB2_CMBCNT_NM As String = "LDCMB2_CMBCNT_NM"
    Public Const itmLDCMB2_CMBCNT_RNM As String = "LDCMB2_CMBCNT_RNM"
    Public Const itmLDCMB2_DSPORDER As String = "LDCMB2_DSPORDER"
    ''' <summary>
    ''' ST_LDC_* describe the lending clerk, ST_BOR_* the borrower and ST_TAK_* the taker. Each
    ''' comes from its own alias of XTM_STAFF.
    ''' </summary>
    Public Const itmST_LDC_STAFF_NM As String = "ST_LDC_STAFF_NM"
    Public Const itmST_LDC_STAFFDIV_CD As String = "ST_LDC_STAFFDIV_CD"
    Public Const itmST_LDC_STAFFOPK_CD As String = "ST_LDC_STAFFOPK_CD"
    Public Const itmST_LDC_DSPORDER As String = "ST_LDC_DSPORDER"
    Public Const itmST_BOR_STAFFDIV_CD As String = "ST_BOR_STAFFDIV_CD"
    Public Const itmST_BOR_STAFFOPK_CD As String = "ST_BOR_STAFFOPK_CD"
    Public Const itmST_BOR_DSPORDER As String = "ST_BOR_DSPORDER"
    ''' <summary>
    ''' STD_BOR_* and STD_TAK_* are department details reached in two steps, from lending row to
    ''' staff row to XTM_STAFFDIV. They stay NULL whenever the first step finds no staff row.
    ''' </summary>
    Public Const itmSTD_BOR_STAFFDIV_NM As String = "STD_BOR_STAFFDIV_NM"
    Public Const itmSTD_BOR_STAFFDIV_RNM As String = "STD_BOR_STAFFDIV_RNM"
    Public Const itmSTD_BOR_DSPORDER As String = "STD_BOR_DSPORDER"
    Public Const itmST_TAK_STAFFDIV_CD As String = "ST_TAK_STAFFDIV_CD"
    Public Const itmST_TAK_STAFFOPK_CD As String = "ST_TAK_STAFFOPK_CD"
    Public Const itmST_TAK_DSPORDER As String = "ST_TAK_DSPORDER"
    Public Const itmSTD_TAK_STAFFDIV_NM As String = "STD_TAK_STAFFDIV_NM"
    Public Const itmSTD_TAK_STAFFDIV_RNM As String = "STD_TAK_STAFFDIV_RNM"
    Public Const itmSTD_TAK_DSPORDER As String = "STD_TAK_DSPORDER"

    ''' <summary>
    ''' These three columns appear in both joined queries but in none of the single-table queries,
    ''' whose SELECT lists stop at LASTUPD_DT.
    ''' </summary>
    Public Const itmSUBLETTING_FLG As String = "SUBLETTING_FLG"
    Public Const itmAPPOINTMENT_DT As String = "APPOINTMENT_DT"
    Public Const itmAPPOINTMENT_TIME As String = "APPOINTMENT_TIME"
#End Region

#Region "LTI_LENDINFO プリペアドステートメント名"
    ''' <summary>
    ''' These are parameter names exactly as they appear in the SQL text; a bound parameter must use
    ''' the same spelling.
    ''' </summary>
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    Public Const prmSERIALNO As String = "@SERIALNO"
    Public Const prmMNGITEM_CD As String = "@MNGITEM_CD"
    Public Const prmLENDSERIAL_NO As String = "@LENDSERIAL_NO"
    Public Const prmLENDCMB1 As String = "@LENDCMB1"
    Public Const prmLENDCMB2 As String = "@LENDCMB2"

    ''' <summary>
    ''' This token ends sqlAll_LendInfo, and the query is complete only once it is replaced by
    ''' condition text. Replacing it with an empty string returns every lending row.
    ''' </summary>
    Public Const JOUKEN As String = "#JOUKEN#"

#End Region

#Region "SQL文"
    ''' <summary>患者IDによる検索用</summary>
    Public Const sqlLendInfo_PATIENT_NOOneRec As String =
        "SELECT PATIENT_NO" _
        & " , MNGITEM_CD" _
        & " , SERIAL_NO" _
        & " , LENDSERIAL_NO" _
        & " , SLIP_CD" _
        & " , LENDAIM_CD" _
        & " , LCT_CD" _
        & " , ISSUE_DT , EXPECTBACK_DT , URGEDBACK_DT , BACK_DT" _
        & " , BORROWER_CD , BORROWER_NM" _
        & " , TAKER_CD , TAKER_NM" _
        & " , LENDCLERK_CD , PERSONOFBACK_CD , BACKCLERK_CD" _
        & " , REMARKS , LENDCMB1 , LENDCMB2 , LENDTEXT1 , LENDTEXT2" _
        & " , LENDCHK1 , LENDCHK2" _
        & " , LASTUPDUSER_CD , LASTUPD_DT " _
        & " FROM LTI_LENDINFO" _
        & " WHERE PATIENT_NO =@PATIENT_NO"

    ''' <summary>LTI_LENDINFO情報検索</summary>
    Public Const sqlLendInfo_LendItemOneRec As String =
         "SELECT PATIENT_NO" _
        & " , MNGITEM_CD" _
        & " , SERIAL_NO" _
        & " , LENDSERIAL_NO" _
        & " , SLIP_CD" _
        & " , LENDAIM_CD" _
        & " , LCT_CD" _
        & " , ISSUE_DT , EXPECTBACK_DT , URGEDBACK_DT , BACK_DT" _
        & " , BORROWER_CD , BORROWER_NM" _
        & " , TAKER_CD , TAKER_NM" _
        & " , LENDCLERK_CD , PERSONOFBACK_CD , BACKCLERK_CD" _
        & " , REMARKS , LENDCMB1 , LENDCMB2 , LENDTEXT1 , LENDTEXT2" _
        & " , LENDCHK1 , LENDCHK2" _
        & " , LASTUPDUSER_CD , LASTUPD_DT " _
        & " FROM LTI_LENDINFO" _
        & " WHERE PATIENT_NO =@PATIENT_NO AND MNGITEM_CD =@MNGITEM_CD"

    ''' <summary>各項目をキーとするLTI_LENDINFO情報検索文</summary>
    Public Const sqlLendInfo_LendItemChk As String =
         "SELECT PATIENT_NO" _
        & " , MNGITEM_CD" _
        & " , SERIAL_NO" _
        & " , LENDSERIAL_NO" _
        & " , SLIP_CD" _
        & " , LENDAIM_CD" _
        & " , LCT_CD" _
        & " , ISSUE_DT , EXPECTBACK_DT , URGEDBACK_DT , BACK_DT" _
        & " , BORROWER_CD , BORROWER_NM" _
        & " , TAKER_CD , TAKER_NM" _
        & " , LENDCLERK_CD , PERSONOFBACK_CD , BACKCLERK_CD" _
        & " , REMARKS , LENDCMB1 , LENDCMB2 , LENDTEXT1 , LENDTEXT2" _
        & " , LENDCHK1 , LENDCHK2" _
        & " , LASTUPDUSER_CD , LASTUPD_DT " _
        & " FROM LTI_LENDINFO" _
        & " WHERE PATIENT_NO=@PATIENT_NO AND MNGITEM_CD=@MNGITEM_CD AND SERIAL_NO=@SERIALNO" _
        & " ORDER BY LENDSERIAL_NO DESC "

    '「貸出中」のカルテ検索
    ''' <summary>LTI_LENDINFO情報検索：返却日Is Null</summary>
    Public Const sqlSelLendInfo_BackDt As String =
         "SELECT PATIENT_NO" _
        & " , MNGITEM_CD" _
        & " , SERIAL_NO" _
        & " , LENDSERIAL_NO" _
        & " , SLIP_CD" _
        & " , LENDAIM_CD" _
        & " , LCT_CD" _
        & " , ISSUE_DT , EXPECTBACK_DT , URGEDBACK_DT , BACK_DT" _
        & " , BORROWER_CD , BORROWER_NM" _
        & " , TAKER_CD , TAKER_NM" _
        & " , LENDCLERK_CD , PERSONOFBACK_CD , BACKCLERK_CD" _
        & " , REMARKS , LENDCMB1 , LENDCMB2 , LENDTEXT1 , LENDTEXT2" _
        & " , LENDCHK1 , LENDCHK2" _
        & " , LASTUPDUSER_CD , LASTUPD_DT " _
        & " FROM LTI_LENDINFO" _
        & " WHERE PATIENT_NO=@PATIENT_NO" _
        & " AND MNGITEM_CD=@MNGITEM_CD" _
        & " AND SERIAL_NO=@SERIALNO" _
        & " AND BACK_DT IS NULL" _
        & " ORDER BY LENDSERIAL_NO DESC"

    ''' <summary>LTI_LENDINFO情報検索(JOIN対応)：返却日Is Null</summary>
    Public Const sqlSelLendInfoJoin_BackDt As String =
         " SELECT A.PATIENT_NO" _
        & " , A.MNGITEM_CD" _
        & " ,B.MNGITEM_NM" _
        & " , A.SERIAL_NO" _
        & " ,A.LENDSERIAL_NO" _
        & " ,A.SLIP_CD" _
        & " , A.LENDAIM_CD" _
        & " ,C.LENDAIM_NM" _
        & " , A.LCT_CD" _
        & " ,A.LCT_NM" _
        & " , A.ISSUE_DT" _
        & " ,A.EXPECTBACK_DT" _
        & " ,A.URGEDBACK_DT" _
        & " ,A.BACK_DT" _
        & " , A.BORROWER_CD" _
        & " ,A.BORROWER_NM" _
        & " ,A.TAKER_CD" _
        & " , A.TAKER_NM" _
        & " , A.LENDCLERK_CD" _
        & " ,G.STAFF_NM AS LENDCLERK_NM" _
        & " , A.LENDCMB1" _
        & ", E.CMBCNT_NM AS CMBCNT_NM1" _
        & ", A.LENDCMB2" _
        & " ,F.CMBCNT_NM AS CMBCNT_NM2" _
        & ", A.PERSONOFBACK_CD" _
        & " ,A.PERSONOFBACK_NM" _
        & ", I.MNGSTATUS_CD" _
        & ", J.FIXED_CD1" _
        & ", J.FIXED_CD2" _
        & ", L.STAFFDIV_CD AS BORROWER_STAFFDIV_CD" _
        & ", M.STAFFDIV_NM AS BORROWER_STAFFDIV_NM" _
        & ", A.BACKCLERK_CD" _
        & " ,H.STAFF_NM AS BACKCLERK_NM" _
        & ", A.REMARKS" _
        & " ,A.LENDTEXT1" _
        & " ,A.LENDTEXT2" _
        & " ,A.LENDCHK1" _
        & " ,A.LENDCHK2" _
        & " ,A.LASTUPDUSER_CD" _
        & " ,A.LASTUPD_DT" _
        & ", A.APPOINTMENT_DT" _
        & ", A.APPOINTMENT_TIME" _
        & ", A.SUBLETTING_FLG" _
        & ", K.STAFF_NM AS LASTUPDUSER_NM" _
        & " FROM LTI_LENDINFO A" _
        & " LEFT JOIN LTM_MNGITEM B" _
        & " ON A.MNGITEM_CD = B.MNGITEM_CD" _
        & " LEFT JOIN LTM_LENDAIM C" _
        & " ON A.LENDAIM_CD = C.LENDAIM_CD" _
        & " LEFT JOIN LTM_LENDCMB E ON 'XX' = E.MNGITEM_CD" _
        & " AND E.DIV_CD = @LENDCMB1" _
        & " AND A.LENDCMB1 = E.CMB_CD" _
        & " LEFT JOIN LTM_LENDCMB F ON 'XX' = F.MNGITEM_CD" _
        & " AND F.DIV_CD = @LENDCMB2" _
        & " AND A.LENDCMB2 = F.CMB_CD" _
        & " LEFT JOIN XTM_STAFF G" _
        & " ON A.LENDCLERK_CD = G.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF H" _
        & " ON A.BACKCLERK_CD = H.STAFF_CD" _
        & " LEFT JOIN LTI_MNGITEMINFO I" _
        & " ON A.PATIENT_NO=I.PATIENT_NO" _
        & " AND A.MNGITEM_CD=I.MNGITEM_CD" _
        & " AND A.SERIAL_NO=I.SERIAL_NO" _
        & " LEFT JOIN LTM_MNGITEMMNGSTATUS J" _
        & " ON I.MNGITEM_CD=J.MNGITEM_CD" _
        & " AND I.MNGSTATUS_CD=J.MNGSTATUS_CD" _
        & " LEFT JOIN XTM_STAFF K" _
        & " ON A.LASTUPDUSER_CD=K.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF L" _
        & " ON A.BORROWER_CD = L.STAFF_CD" _
        & " LEFT JOIN XTM_STAFFDIV M" _
        & " ON L.STAFFDIV_CD = M.STAFFDIV_CD" _
        & " WHERE A.PATIENT_NO=@PATIENT_NO" _
        & " AND A.MNGITEM_CD=@MNGITEM_CD" _
        & " AND A.SERIAL_NO=@SERIALNO" _
        & " AND A.BACK_DT IS NULL" _
        & " ORDER BY A.LENDSERIAL_NO DESC"

    ''' <summary>
    ''' This query returns all lending rows with names and display orders attached, with no filter
    ''' of its own. Each LEFT JOIN keeps rows whose codes have no master entry. The DSPORDER aliases
    ''' provide sort keys, but there is no ORDER BY, so row order depends only on the text put in
    ''' place of #JOUKEN#. A lending row repeats once per matching master row: a LCT_CD that matches
    ''' two LTM_MNGITEMLCT rows returns that lending twice.
    ''' </summary>
    Public Const sqlAll_LendInfo As String =
        " SELECT LDINFO.PATIENT_NO" _
        & ",LDINFO.MNGITEM_CD" _
        & ",LDINFO.SERIAL_NO" _
        & ",LDINFO.LENDSERIAL_NO" _
        & ", LDINFO.SLIP_CD" _
        & ",LDINFO.LENDAIM_CD" _
        & ",LDINFO.LCT_CD" _
        & ",LDINFO.LCT_NM" _
        & ", LDINFO.ISSUE_DT" _
        & ",LDINFO.EXPECTBACK_DT" _
        & ",LDINFO.URGEDBACK_DT" _
        & ",LDINFO.BACK_DT" _
        & ", LDINFO.BORROWER_CD" _
        & ",LDINFO.BORROWER_NM" _
        & ", LDINFO.TAKER_CD" _
        & ",LDINFO.TAKER_NM" _
        & ", LDINFO.LENDCLERK_CD" _
        & ",LDINFO.PERSONOFBACK_CD" _
        & ",LDINFO.PERSONOFBACK_NM" _
        & ",LDINFO.BACKCLERK_CD" _
        & ", LDINFO.REMARKS" _
        & ", LDINFO.LENDCMB1" _
        & ",LDINFO.LENDCMB2" _
        & ", LDINFO.LENDTEXT1" _
        & ",LDINFO.LENDTEXT2" _
        & ",LDINFO.LENDCHK1" _
        & ",LDINFO.LENDCHK2" _
        & ", LDINFO.APPOINTMENT_DT" _
        & ",LDINFO.APPOINTMENT_TIME" _
        & ",LDINFO.SUBLETTING_FLG" _
        & ", LDINFO.LASTUPDUSER_CD" _
        & ",LDINFO.LASTUPD_DT" _
        & ", LDAIM.LENDAIM_NM" _
        & ",LDAIM.LENDAIM_RNM" _
        & ",LDAIM.DSPORDER LDAIM_DSPORDER" _
        & ", LCT.DSPORDER LCT_DSPORDER" _
        & ", LDCMB1.CMBCNT_NM LDCMB1_CMBCNT_NM" _
        & ",LDCMB1.CMBCNT_RNM LDCMB1_CMBCNT_RNM" _
        & ",LDCMB1.DSPORDER LDCMB1_DSPORDER" _
        & ", LDCMB2.CMBCNT_NM LDCMB2_CMBCNT_NM" _
        & ",LDCMB2.CMBCNT_RNM LDCMB2_CMBCNT_RNM" _
        & ",LDCMB2.DSPORDER LDCMB2_DSPORDER" _
        & ", ST_LDC.STAFF_NM ST_LDC_STAFF_NM" _
        & ", ST_LDC.STAFFDIV_CD ST_LDC_STAFFDIV_CD" _
        & ",ST_LDC.STAFFOPK_CD ST_LDC_STAFFOPK_CD" _
        & ",ST_LDC.DSPORDER ST_LDC_DSPORDER" _
        & ", ST_BOR.STAFFDIV_CD ST_BOR_STAFFDIV_CD" _
        & ",ST_BOR.STAFFOPK_CD ST_BOR_STAFFOPK_CD" _
        & ",ST_BOR.DSPORDER ST_BOR_DSPORDER" _
        & ", STD_BOR.STAFFDIV_NM STD_BOR_STAFFDIV_NM" _
        & ",STD_BOR.STAFFDIV_RNM STD_BOR_STAFFDIV_RNM" _
        & ",STD_BOR.DSPORDER STD_BOR_DSPORDER" _
        & ", ST_TAK.STAFFDIV_CD ST_TAK_STAFFDIV_CD" _
        & ",ST_TAK.STAFFOPK_CD ST_TAK_STAFFOPK_CD" _
        & ",ST_TAK.DSPORDER ST_TAK_DSPORDER" _
        & ", STD_TAK.STAFFDIV_NM STD_TAK_STAFFDIV_NM" _
        & ",STD_TAK.STAFFDIV_RNM STD_TAK_STAFFDIV_RNM" _
        & ",STD_TAK.DSPORDER STD_TAK_DSPORDER" _
        & " FROM LTI_LENDINFO LDINFO" _
        & " LEFT JOIN LTM_LENDAIM LDAIM ON LDINFO.LENDAIM_CD=LDAIM.LENDAIM_CD" _
        & " LEFT JOIN LTM_MNGITEMLCT LCT ON LDINFO.LCT_CD=LCT.LCT_CD" _
        & " LEFT JOIN LTM_LENDCMB LDCMB1 ON LDCMB1.MNGITEM_CD='XX'" _
        & " AND LDCMB1.DIV_CD=@LENDCMB1" _
        & " AND LDINFO.LENDCMB1=LDCMB1.CMB_CD" _
        & " LEFT JOIN LTM_LENDCMB LDCMB2 ON LDCMB2.MNGITEM_CD='XX'" _
        & " AND LDCMB2.DIV_CD=@LENDCMB2" _
        & " AND LDINFO.LENDCMB2=LDCMB2.CMB_CD" _
        & " LEFT JOIN XTM_STAFF ST_BOR ON LDINFO.BORROWER_CD=ST_BOR.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF ST_TAK ON LDINFO.TAKER_CD=ST_TAK.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF ST_LDC ON LDINFO.LENDCLERK_CD=ST_LDC.STAFF_CD" _
        & " LEFT JOIN XTM_STAFFDIV STD_BOR ON ST_BOR.STAFFDIV_CD=STD_BOR.STAFFDIV_CD" _
        & " LEFT JOIN XTM_STAFFDIV STD_TAK ON ST_TAK.STAFFDIV_CD=STD_TAK.STAFFDIV_CD" _
        & " #JOUKEN# "

#End Region

End Class
