Option Strict On
Option Explicit On
'------------------------------------------------------------------------------
'機能：出力用（退院時チェックリスト作成）クラス
'------------------------------------------------------------------------------
''' <summary>
''' Holds the admission key with receipt date, arrangement status and management status for the
''' record, and receipt date, maker and management status for the summary.
''' </summary>
Public NotInheritable Class datLORRIRIA_LENDITM_INFO
#Region "プロパティ"
    Public PATIENT_NO As String            'プロパティ
    Public HSP_HISTORY_NO As Integer       '入院履歴番号※No.17
    Public CH_NO As Integer                'プロパティ
    '診療録受領日
    Public RECORD_RECEIPT_DT As String
    '退院時要約用整理状況コード
    Public RECORD_ARG_STATUS_CD As String
    '退院時要約用診療録管理状況コード
    Public RECORD_MNGSTATUS_CD As String
    'サマリー状況_サマリー受領日
    Public SUMMARY_RECEIPT_DT As String
    'サマリー状況_サマリー作成者
    Public SUMMARY_MAKER_CD As String
    '診療録管理状況コード(サマリー)
    Public SUMMARY_MNGSTATUS_CD As String
#End Region

    Public Sub New()
        PATIENT_NO = Nothing
        ' Nothing on an Integer gives 0, so these keys read as 0 until set.
        HSP_HISTORY_NO = Nothing
        CH_NO = Nothing
        RECORD_RECEIPT_DT = Nothing
        RECORD_ARG_STATUS_CD = Nothing
        RECORD_MNGSTATUS_CD = Nothing
        SUMMARY_RECEIPT_DT = Nothing
        SUMMARY_MAKER_CD = Nothing
        SUMMARY_MNGSTATUS_CD = Nothing
    End Sub

End Class
