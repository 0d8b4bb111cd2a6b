Option Strict On
Option Explicit On
'------------------------------------------------------------------------------
'機能：出力用（退院時チェックリスト作成）クラス
'------------------------------------------------------------------------------
''' <summary>
''' Output row for the discharge checklist: the admission key, doctor, dates and completion
''' flag, then two parallel status sets, one for the medical record and one for the summary,
''' each with code, names and keeping place.
''' </summary>
Public NotInheritable Class clsOUT_Inspect
#Region "プロパティ"
    Public PATIENT_NO As String = Nothing           'プロパティ
    Public HSP_HISTORY_NO As Integer = 0            '入院履歴番号※No.17
    Public CH_NO As Integer = 0                     'プロパティ
    'DOCTOR_CD
    Public DOCTOR_CD As String = Nothing         '主治医コード
    'DOCTOR_NM
    Public DOCTOR_NM As String = Nothing         '主治医名
    'INSPECT1_DT
    Public INSPECT1_DT As String = Nothing       '検査実施日
    'FINISHING_FLG
    Public FINISHING_FLG As Integer = 0          '完了フラグ
    'INSPECT_FINISHING_DT
    Public INSPECT_FINISHING_DT As String = Nothing     '退院時チェックリスト完了日
    'RECORD_MNGSTATUS_CD
    Public RECORD_MNGSTATUS_CD As String = Nothing      '診療録管理状況コード
    'RECORD_MNGSTATUS_NM
    Public RECORD_MNGSTATUS_NM As String = Nothing      '診療録管理状況名
    'RECORD_MNGSTATUS1_RNM
    Public RECORD_MNGSTATUS1_RNM As String = Nothing         '診療録管理状況略名1
    'RECORD_ARG_STATUS_CD
    Public RECORD_ARG_STATUS_CD As String = Nothing           '整理状況コード
    'RECORD_ARG_STATUS_RNM
    Public RECORD_ARG_STATUS_RNM As String = Nothing          '整理状況略名
    'RECORD_COUNT
    Public RECORD_COUNT As String = Nothing          '退院サマリー作成有無コード
    'RECORD_KEEPLCT_CD
    Public RECORD_KEEPLCT_CD As String = Nothing     '診療録管理場所コード
    'RECORD_KEEPLCT_RNM
    Public RECORD_KEEPLCT_RNM As String = Nothing    '診療録管理場所略名
    'SUMMARY_MNGSTATUS_CD
    Public SUMMARY_MNGSTATUS_CD As String = Nothing           '診療録管理状況コード(サマリー)
    'SUMMARY_MNGSTATUS_NM
    Public SUMMARY_MNGSTATUS_NM As String = Nothing           '診療録管理状況名(サマリー)
    'SUMMARY_MNGSTATUS1_RNM
    Public SUMMARY_MNGSTATUS1_RNM As String = Nothing          '診療録管理状況略名1(サマリー)
    'SUMMARY_COUNT
    Public SUMMARY_COUNT As String = Nothing      '退院サマリー作成有無コード
    'SUMMARY_KEEPLCT_CD
    Public SUMMARY_KEEPLCT_CD As String = Nothing      '診療録管理場所コード
    'SUMMARY_KEEPLCT_RNM
    Public SUMMARY_KEEPLCT_RNM As String = Nothing      '診療録管理場所略名

#End Region

    '初期化
    Public Sub New()
        ' String fields start as Nothing, not an empty string, so callers must check for
        ' Nothing before use.
        PATIENT_NO = Nothing
        ' Assigning Nothing to an Integer gives 0, so HSP_HISTORY_NO, CH_NO and FINISHING_FLG
        ' start at 0 and an unset value cannot be told apart from a real 0.
        HSP_HISTORY_NO = Nothing
        CH_NO = Nothing
        DOCTOR_CD = Nothing
        DOCTOR_NM = Nothing
        INSPECT1_DT = Nothing
        FINISHING_FLG = Nothing
        INSPECT_FINISHING_DT = Nothing
        RECORD_MNGSTATUS_CD = Nothing
        RECORD_MNGSTATUS_NM = Nothing
        RECORD_MNGSTATUS1_RNM = Nothing
        RECORD_ARG_STATUS_CD = Nothing
        RECORD_ARG_STATUS_RNM = Nothing
        RECORD_COUNT = Nothing
        RECORD_KEEPLCT_CD = Nothing
        RECORD_KEEPLCT_RNM = Nothing
        SUMMARY_MNGSTATUS_CD = Nothing
        SUMMARY_MNGSTATUS_NM = Nothing
        SUMMARY_MNGSTATUS1_RNM = Nothing
        SUMMARY_COUNT = Nothing
        SUMMARY_KEEPLCT_CD = Nothing
        SUMMARY_KEEPLCT_RNM = Nothing
    End Sub
End Class
