'*************************************************************
''' <summary>貸出品目別管理状況一覧パラメータクラス</summary>
''' <remarks></remarks>
''' <history>
''' </history>
'*************************************************************
Public NotInheritable Class datLENDITM_INFO
    ''' <summary>
    ''' Has no PATIENT_NO, so a row is identified by history, CH and item code alone. The _NM fields
    ''' carry display names alongside the codes.
    ''' </summary>
    Public HSP_HISTORY_NO As Integer = 0
    Public CH_NO As Integer = 0
    Public LENDITEM_CD As String = Nothing
    Public LENDITEM_NM As String = Nothing
    Public LENDITEM_RNM As String = Nothing
    Public UNIT_CD As String = Nothing
    ''' <summary>
    ''' Integer count, matching CNT in datLORRIRIA_LENDITM_ByLendItmCd.
    ''' </summary>
    Public CNT As Integer = 0
    ''' <summary>
    ''' The date is text here, as in the other string-dated parameter classes.
    ''' </summary>
    Public RECEIPT_DT As String = Nothing
    Public RECIPIENT_NM As String = Nothing
    Public MNGSTATUS_CD As String = Nothing
    Public MNGSTATUS_NM As String = Nothing
    Public FIXED_CD1 As String = Nothing
    Public FIXED_CD2 As String = Nothing
    Public KEEPLCT_NM As String = Nothing
    Public ARG_STATUS_NM As String = Nothing
    Public SUMMARY_MAKER_CD As String = Nothing
    Public SUMMARY_MAKER_NM As String = Nothing
    Public SUMMARY_APPROVAL_DT As String = Nothing
End Class

'*************************************************************
''' <summary>貸出品目別管理状況テーブルパラメータクラス</summary>
''' <remarks></remarks>
''' <history>
''' </history>
'*************************************************************
Public NotInheritable Class datLORRIRIA_LENDITM_MNGSTATUS
    ''' <summary>
    ''' Holds the status code and receipt date for each of the five groups in
    ''' datLORRIRIA_LENDITM_OneRec, flattened into one row per patient, history and CH.
    ''' </summary>
    Public PATIENT_NO As String = Nothing                       '患者番号
    Public HSP_HISTORY_NO As Integer = 0                        '入院履歴番号
    Public CH_NO As Integer = 0                                 'CH番号
    Public RECORD_MNGSTATUS_CD As String = Nothing              '診療記録（退院後）管理状況コード
    ''' <summary>
    ''' The receipt dates are strings here, while datLORRIRIA_LENDITM_OneRec stores them as Date.
    ''' </summary>
    Public RECORD_RECEIPT_DT As String = Nothing                '診療記録（退院後）受領日付
    Public SUMMARY_MNGSTATUS_CD As String = Nothing             '退院時サマリー管理状況コード
    Public SUMMARY_RECEIPT_DT As String = Nothing               '退院時サマリー受領日付
    Public OTHER1_MNGSTATUS_CD As String = Nothing              'その他1管理状況コード
    Public OTHER1_RECEIPT_DT As String = Nothing                'その他1受領日付
    Public OTHER2_MNGSTATUS_CD As String = Nothing              'その他2管理状況コード
    Public OTHER2_RECEIPT_DT As String = Nothing                'その他2受領日付
    Public OTHER3_MNGSTATUS_CD As String = Nothing              'その他3管理状況コード
    Public OTHER3_RECEIPT_DT As String = Nothing                'その他3受領日付
End Class

'*************************************************************
''' <summary>期間パラメータクラス</summary>
''' <remarks></remarks>
''' <history>
''' </history>
'*************************************************************
Public NotInheritable Class datSTARTEND_DT
    ''' <summary>
    ''' Both bounds are strings. Nothing in this class checks their format or that START_DT comes
    ''' before END_DT.
    ''' </summary>
    Public START_DT As String = Nothing         '開始日
    Public END_DT As String = Nothing           '終了日
End Class

'*************************************************************
''' <summary>貸出品目別管理状況：UPDATE用パラメータクラス</summary>
''' <remarks></remarks>
''' <history>
''' </history>
'*************************************************************
Public NotInheritable Class datLENDITM_MNGSTATUS
    ''' <summary>
    ''' With HSP_HISTORY_NO, CH_NO and LENDITEM_CD, this names the one item row whose MNGSTATUS_CD
    ''' is updated.
    ''' </summary>
    Public PATIENT_NO As String = Nothing       '患者番号
    Public HSP_HISTORY_NO As Integer = 0        '入院履歴番号
    Public CH_NO As Integer = 0                 'CH番号
    ''' <summary>
    ''' Typed as the Enum_Lenditem enum, unlike the String LENDITEM_CD elsewhere. With no
    ''' initializer it starts at the enum's zero value.
    ''' </summary>
    Public LENDITEM_CD As TELREMEX.clsConst.Enum_Lenditem              '貸出品目コード
    Public MNGSTATUS_CD As String = Nothing     '管理状況コード
    ''' <summary>
    ''' Sent with the status change so the row records who made the update.
    ''' </summary>
    Public LASTUPDUSER_CD As String = Nothing   '最終更新者コード
End Class
