'*************************************************************
''' <summary>貸出品目ファイルパラメータクラス</summary>
''' <remarks></remarks>
''' <history>
''' </history>
'*************************************************************
Public NotInheritable Class datLORRIRIA_LENDITM
    ''' <summary>
    ''' Has no LENDITEM_CD, unlike datLORRIRIA_LENDITM_ByLendItmCd. An instance holds one set of
    ''' item values without naming which item they belong to.
    ''' </summary>
    Public PATIENT_NO As String = Nothing           '患者番号
    Public HSP_HISTORY_NO As Integer = 0            '入院履歴番号
    Public CH_NO As Integer = 0                     'CH番号
    ''' <summary>
    ''' A string here, while the matching count in datLORRIRIA_LENDITM_ByLendItmCd is an Integer CNT.
    ''' </summary>
    Public COUNT As String = Nothing                '貸出品目数
    ''' <summary>
    ''' Dates are strings here, while datLORRIRIA_LENDITM_OneRec holds the same kinds of values as
    ''' Date.
    ''' </summary>
    Public RECEIPT_DT As String = Nothing           '記録受領日
    Public MNGSTATUS_CD As String = Nothing         '管理状況
    Public KEEPLCT_CD As String = Nothing           '保管場所
    Public RECORD_RECIPIENT_CD As String = Nothing  '記録受領係員
    Public RECORD_ARG_STATUS_CD As String = Nothing 'データ整理状況
    Public SUMMARY_MAKER_CD As String = Nothing     '退院時サマリー作成者
    Public SUMMARY_APPROVAL_DT As String = Nothing  '承認日
    ''' <summary>
    ''' The only barcode field here; datLORRIRIA_LENDITM_OneRec keeps one barcode per record group.
    ''' </summary>
    Public OLD_BARCODE As String = Nothing          '古いBARCODE
    Public LASTUPDUSER_CD As String = Nothing       '貸出品目ファイル更新者
    Public LASTUPD_DT As String = Nothing           '最終更新日時
End Class

'*************************************************************
''' <summary>貸出品目ファイルパラメータクラス</summary>
''' <remarks></remarks>
''' <history>
''' </history>
'*************************************************************
Public NotInheritable Class datLORRIRIA_LENDITM_ByLendItmCd
    ''' <summary>
    ''' One record type per row, picked by LENDITEM_CD, instead of the column-per-type layout of
    ''' datLORRIRIA_LENDITM_OneRec.
    ''' </summary>
    Public PATIENT_NO As String = Nothing           '患者番号
    ''' <summary>
    ''' Patient, history and CH, plus LENDITEM_CD, identify the row.
    ''' </summary>
    Public HSP_HISTORY_NO As Integer = 0            '入院履歴番号
    Public CH_NO As Integer = 0                     'CH番号
    Public LENDITEM_CD As String = Nothing          '貸出品目コード
    Public RECEIPT_DT As String = Nothing           '記録受領日
    ''' <summary>
    ''' Integer with a default of 0, where datLORRIRIA_LENDITM holds its count as the String COUNT.
    ''' </summary>
    Public CNT As Integer = 0                       '発行部数
    Public MNGSTATUS_CD As String = Nothing         '管理状況
    Public KEEPLCT_CD As String = Nothing           '保管場所
    ''' <summary>
    ''' Shares its name stem with RECORD_ARG_STATUS_CD, which datLORRIRIA_LENDITM_OneRec has only in
    ''' the medical-record group.
    ''' </summary>
    Public ARG_STATUS_CD As String = Nothing        'データ整理状況
    ''' <summary>
    ''' Shares its name stem with RECORD_RECIPIENT_CD; in datLORRIRIA_LENDITM_OneRec only the
    ''' medical-record group has a recipient.
    ''' </summary>
    Public RECIPIENT_CD As String = Nothing         '受領者コード
    Public SUMMARY_MAKER_CD As String = Nothing     '作成者コード
    ''' <summary>
    ''' Held as text here, while datLORRIRIA_LENDITM_OneRec holds the approval date as Date.
    ''' </summary>
    Public SUMMARY_APPROVAL_DT As String = Nothing  '承認日
End Class

'*************************************************************
''' <summary>貸出品目ファイル(一レコード単位)パラメータクラス</summary>
''' <remarks></remarks>
''' <history>
''' </history>
'*************************************************************
Public NotInheritable Class datLORRIRIA_LENDITM_OneRec
    ''' <summary>
    ''' These fields have no initializers; Sub New assigns each one.
    ''' </summary>
    Public PATIENT_NO As String
    Public HSP_HISTORY_NO As Integer
    Public CH_NO As Integer

    '診療記録（退院後）
    Public RECORD_COUNT As Integer
    ''' <summary>
    ''' Date is a value type, so the Nothing assigned in Sub New makes this Date.MinValue rather
    ''' than null. An unset date has to be tested against that value.
    ''' </summary>
    Public RECORD_RECEIPT_DT As Date
    Public RECORD_RECIPIENT_CD As String
    Public RECORD_KEEPLCT_CD As String
    Public RECORD_ARG_STATUS_CD As String
    Public RECORD_MNGSTATUS_CD As String
    ''' <summary>
    ''' Each group carries its own barcode; there is no shared one across groups.
    ''' </summary>
    Public RECORD_BARCODE As String

    '退院時サマリー
    Public SUMMARY_COUNT As Integer
    ''' <summary>
    ''' The summary group has a maker but no recipient or arg-status field. The OTHER groups below
    ''' have neither.
    ''' </summary>
    Public SUMMARY_RECEIPT_DT As Date
    Public SUMMARY_KEEPLCT_CD As String
    Public SUMMARY_MAKER_CD As String
    Public SUMMARY_MNGSTATUS_CD As String
    Public SUMMARY_BARCODE As String

    'その他1
    Public OTHER1_COUNT As Integer
    ''' <summary>
    ''' OTHER1 through OTHER3 share one layout: count, receipt date, location, status and barcode.
    ''' </summary>
    Public OTHER1_RECEIPT_DT As Date
    Public OTHER1_KEEPLCT_CD As String
    Public OTHER1_MNGSTATUS_CD As String
    Public OTHER1_BARCODE As String

    'その他2
    Public OTHER2_COUNT As Integer
    Public OTHER2_RECEIPT_DT As Date
    Public OTHER2_KEEPLCT_CD As String
    Public OTHER2_MNGSTATUS_CD As String
    Public OTHER2_BARCODE As String

    'その他3
    Public OTHER3_COUNT As Integer
    Public OTHER3_RECEIPT_DT As Date
    Public OTHER3_KEEPLCT_CD As String
    Public OTHER3_MNGSTATUS_CD As String
    Public OTHER3_BARCODE As String

    '退院時サマリー承認日
    Public SUMMARY_APPROVAL_DT As Date

    '共通
    Public LASTUPDUSER_CD As String
    ''' <summary>
    ''' This is a Date here, unlike the string LASTUPD_DT in the other parameter classes.
    ''' </summary>
    Public LASTUPD_DT As Date

    ''' <summary>
    ''' Assigns each field the same value the language would give it anyway: 0 for Integers, Nothing
    ''' for Strings, and Date.MinValue for Dates.
    ''' </summary>
    Sub New()
        PATIENT_NO = Nothing
        HSP_HISTORY_NO = 0
        CH_NO = 0

        '診療記録（退院後）
        RECORD_COUNT = 0
        ' The receipt dates of all five groups start as Date.MinValue through this Nothing
        ' assignment.
        RECORD_RECEIPT_DT = Nothing
        RECORD_RECIPIENT_CD = Nothing
        RECORD_KEEPLCT_CD = Nothing
        RECORD_ARG_STATUS_CD = Nothing
        RECORD_MNGSTATUS_CD = Nothing
        RECORD_BARCODE = Nothing

        '退院時サマリー
        SUMMARY_COUNT = 0
        SUMMARY_RECEIPT_DT = Nothing
        SUMMARY_KEEPLCT_CD = Nothing
        SUMMARY_MAKER_CD = Nothing
        SUMMARY_MNGSTATUS_CD = Nothing
        SUMMARY_BARCODE = Nothing

        'その他1
        OTHER1_COUNT = 0
        OTHER1_RECEIPT_DT = Nothing
        OTHER1_KEEPLCT_CD = Nothing
        OTHER1_MNGSTATUS_CD = Nothing
        OTHER1_BARCODE = Nothing

        'その他2
        OTHER2_COUNT = 0
        OTHER2_RECEIPT_DT = Nothing
        OTHER2_KEEPLCT_CD = Nothing
        OTHER2_MNGSTATUS_CD = Nothing
        OTHER2_BARCODE = Nothing

        'その他3
        OTHER3_COUNT = 0
        OTHER3_RECEIPT_DT = Nothing
        OTHER3_KEEPLCT_CD = Nothing
        OTHER3_MNGSTATUS_CD = Nothing
        OTHER3_BARCODE = Nothing

        '退院時サマリー承認日
        SUMMARY_APPROVAL_DT = Nothing

        '共通
        LASTUPDUSER_CD = Nothing
        LASTUPD_DT = Nothing
    End Sub

    '------------------------------------------------------------------------
    ' 機能    ：キー項目をコピーする
    ' 返り値  ：パラメータークラスのインスタンス
    '------------------------------------------------------------------------
    Public Function KeyCopy() As datLORRIRIA_LENDITM_KeyRec
        ' Builds a new datLORRIRIA_LENDITM_KeyRec holding only the patient, history and CH
        ' numbers. The counts, dates and codes are not carried over, and changing the copy's
        ' fields does not affect this record.
        Dim p As New datLORRIRIA_LENDITM_KeyRec()

        With p
            .PATIENT_NO = Me.PATIENT_NO
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
            .CH_NO = Me.CH_NO
        End With

        Return p

    End Function

End Class
