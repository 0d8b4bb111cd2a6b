''' <summary>LTI_LENDPREPARE 操作クラス</summary>
Public NotInheritable Class datLTI_LENDPREPARE
    ''' <summary>
    ''' Row for LTI_LENDPREPARE, keyed in sqlLendPrepare by SLIP_CD. RESULT_DT is held as a String,
    ''' while LASTUPD_DT is a Date.
    ''' </summary>
    Public SLIP_CD As String = Nothing          '伝票IDコード
    Public RESULT_DT As String = Nothing        '結果返却日
    Public RESULTUSER_CD As Integer = Nothing   '結果返却者コード
    ''' <summary>
    ''' sqlLendPrepare does not select PREPARE_GRP_CD, so its result has no column for this field,
    ''' which keeps the Integer default 0.
    ''' </summary>
    Public PREPARE_GRP_CD As Integer = Nothing  '仮り出しグループコード
    Public LASTUPDUSER_CD As String = Nothing   '最終更新者コード
    Public LASTUPD_DT As Date = Nothing         '最終更新日
End Class

''' <summary>LTI_LENDPREPARE_DETAIL 操作クラス</summary>
Public NotInheritable Class datLTI_LENDPREPARE_DETAIL
    ''' <summary>
    ''' Row for LTI_LENDPREPARE_DETAIL. sqlLendPrepare_detail identifies one row by SLIP_CD,
    ''' PATIENT_NO, MNGITEM_CD and SERIAL_NO together.
    ''' </summary>
    Public SLIP_CD As String = Nothing          '伝票IDコード
    Public PATIENT_NO As String = Nothing       '患者ID
    ''' <summary>
    ''' Fields declared Integer, including the name, remark and text ones, start at 0. Only SLIP_CD,
    ''' PATIENT_NO and LASTUPDUSER_CD start as Nothing.
    ''' </summary>
    Public MNGITEM_CD As Integer = Nothing      '管理項目コード
    Public SERIAL_NO As Integer = Nothing       'シリアル番号
    Public LENDAIM_CD As Integer = Nothing      '貸出目的コード
    Public LCT_CD As Integer = Nothing          '場所コード
    Public LCT_NM As Integer = Nothing          '場所
    ''' <summary>
    ''' The Date fields start at Date.MinValue and cannot hold a NULL return or appointment date.
    ''' </summary>
    Public ISSUE_DT As Date = Nothing      '発行日
    Public EXPECTBACK_DT As Date = Nothing      '貸出予定日
    Public URGEDBACK_DT As Date = Nothing       '返却督促日
    Public BACK_DT As Date = Nothing       '返却日
    Public BORROWER_CD As Integer = Nothing     '借用者コード
    Public BORROWER_NM As Integer = Nothing     '借用者
    Public TAKER_CD As Integer = Nothing        '持出者コード
    Public TAKER_NM As Integer = Nothing        '持出者
    Public LENDCLERK_CD As Integer = Nothing    '貸出事務員コード
    Public PERSONOFBACK_CD As Integer = Nothing '返却者コード
    Public PERSONOFBACK_NM As Integer = Nothing '返却者
    Public BACKCLERK_CD As Integer = Nothing    '返却事務員コード
    Public REMARKS As Integer = Nothing         '備考
    Public LENDCMB1 As Integer = Nothing        'コンボ1
    Public LENDCMB2 As Integer = Nothing        'コンボ2
    Public LENDTEXT1 As Integer = Nothing       'テキスト1
    Public LENDTEXT2 As Integer = Nothing       'テキスト2
    Public LENDCHK1 As Integer = Nothing        'チェック1
    Public LENDCHK2 As Integer = Nothing        'チェック2
    Public APPOINTMENT_DT As Date = Nothing      '予約日
    Public APPOINTMENT_TIME As Integer = Nothing '予約時間
    ''' <summary>
    ''' sqlLendPrepare_detail does not test DEL_FLG, so it returns a detail row whatever this flag
    ''' holds.
    ''' </summary>
    Public DEL_FLG As Integer = Nothing         '削除フラグ
    Public LASTUPDUSER_CD As String = Nothing   '最終更新者コード
    Public LASTUPD_DT As Date = Nothing         '最終更新日
End Class

''' <summary>LTI_LENDPREPARE 操作用SQL文字列定義</summary>
Public NotInheritable Class sqlLTI_LENDPREPARE
#Region "LTI_LENDPREPARE テーブル項目名"
    ''' <summary>
    ''' These are the column names of LTI_LENDPREPARE. PREPARE_GRP_CD is listed here even though
    ''' sqlLendPrepare does not select it.
    ''' </summary>
    Public Const itmSLIP_CD As String = "SLIP_CD"
    Public Const itmRESULT_DT As String = "RESULT_DT"
    Public Const itmRESULTUSER_CD As String = "RESULTUSER_CD"
    Public Const itmPREPARE_GRP_CD As String = "PREPARE_GRP_CD"
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
#End Region

#Region "LTI_LENDPREPARE プリペアドステートメント名"
    Public Const prmSLIP_CD As String = "@SLIP_CD"
#End Region

#Region "SQL文"
    Public Const sqlLendPrepare As String =
        "SELECT SLIP_CD , RESULT_DT , " &
        " RESULTUSER_CD , LASTUPDUSER_CD , LASTUPD_DT " &
        " FROM LTI_LENDPREPARE" &
        " WHERE SLIP_CD =@SLIP_CD"

#End Region
End Class

''' <summary>LTI_LENDPREPARE_DETAIL 操作用SQL文字列定義</summary>
Public NotInheritable Class sqlLTI_LENDPREPARE_DETAIL

#Region "LTI_LENDPREPARE_DETAIL テーブル項目名"
    ''' <summary>
    ''' These are the column names of LTI_LENDPREPARE_DETAIL. Most share their spelling with
    ''' LTI_LENDINFO, plus PERSONOFBACK_NM and DEL_FLG.
    ''' </summary>
    Public Const itmSLIP_CD As String = "SLIP_CD"   '伝票ID
    Public Const itmPATIENT_NO As String = "PATIENT_NO" '患者ID
    Public Const itmMNGITEM_CD As String = "MNGITEM_CD" '個体識別ID
    Public Const itmSERIAL_NO As String = "SERIAL_NO"   'シリアルNo
    Public Const itmLENDAIM_CD As String = "LENDAIM_CD" '貸出目的CD
    Public Const itmLCT_CD As String = "LCT_CD" '場所CD
    Public Const itmLCT_NM As String = "LCT_NM" '場所
    Public Const itmISSUE_DT As String = "ISSUE_DT"         '発行日
    Public Const itmEXPECTBACK_DT As String = "EXPECTBACK_DT"       '貸出予定日
    Public Const itmURGEDBACK_DT As String = "URGEDBACK_DT"     '返却督促日
    Public Const itmBACK_DT As String = "BACK_DT"   '返却日
    Public Const itmBORROWER_CD As String = "BORROWER_CD"   '借用者コード
    Public Const itmBORROWER_NM As String = "BORROWER_NM"   '借用者
    Public Const itmTAKER_CD As String = "TAKER_CD" '持出者コード
    Public Const itmTAKER_NM As String = "TAKER_NM" '持出者
    Public Const itmLENDCLERK_CD As String = "LENDCLERK_CD" '貸出事務員コード
    Public Const itmPERSONOFBACK_CD As String = "PERSONOFBACK_CD"   '返却者コード
    Public Const itmPERSONOFBACK_NM As String = "PERSONOFBACK_NM"   '返却者
    Public Const itmBACKCLERK_CD As String = "BACKCLERK_CD" '返却事務員コード
    Public Const itmREMARKS As String = "REMARKS"   '備考
    Public Const itmLENDCMB1 As String = "LENDCMB1"     'コンボ情報1
    Public Const itmLENDCMB2 As String = "LENDCMB2"     'コンボ情報2
    Public Const itmLENDTEXT1 As String = "LENDTEXT1"   '貸出情報１
    Public Const itmLENDTEXT2 As String = "LENDTEXT2"   '貸出情報２
    Public Const itmLENDCHK1 As String = "LENDCHK1"   '貸出情報1
    Public Const itmLENDCHK2 As String = "LENDCHK2"   '貸出情報2
    Public Const itmAPPOINTMENT_DT As String = "APPOINTMENT_DT" '予約日
    Public Const itmAPPOINTMENT_TIME As String = "APPOINTMENT_TIME" '予約時間
    Public Const itmDEL_FLG As String = "DEL_FLG"   '削除フラグ
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD" '最終更新者コード
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT" '最終更新日
#End Region

#Region "LTI_LENDPREPARE_DETAIL プリペアドステートメント名"
    Public Const prmSLIP_CD As String = "@SLIP_CD"
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    Public Const prmMNGITEM_CD As String = "@MNGITEM_CD"
    Public Const prmSERIAL_NO As String = "@SERIAL_NO"
#End Region

#Region "SQL文"
    ''' <summary>
    ''' Fetches only REMARKS, LASTUPDUSER_CD and LASTUPD_DT for one detail row, and all four
    ''' parameters must be bound. Every other column of datLTI_LENDPREPARE_DETAIL is absent from
    ''' this result.
    ''' </summary>
    Public Const sqlLendPrepare_detail As String =
        "SELECT REMARKS , LASTUPDUSER_CD , LASTUPD_DT " &
        " FROM LTI_LENDPREPARE_DETAIL" &
        " WHERE SLIP_CD =@SLIP_CD" _
        & " AND PATIENT_NO =@PATIENT_NO" _
        & " AND MNGITEM_CD =@MNGITEM_CD" _
        & " AND SERIAL_NO =@SERIAL_NO"

#End Region
End Class
