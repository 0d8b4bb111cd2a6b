Option Strict On
Option Explicit On
'------------------------------------------------------------------------------
'機能：入力用（退院時チェックリスト作成）クラス
'------------------------------------------------------------------------------
''' <summary>
''' Input key for the discharge checklist. The only constructor takes all three values, so no
''' instance can be built without patient number, admission history number and CH_NO.
''' </summary>
Public NotInheritable Class clsIN_Inspect
#Region "プロパティ"
    Public PATIENT_NO As String = Nothing           'プロパティ
    Public HSP_HISTORY_NO As Integer = 0            '入院履歴番号※No.17
    Public CH_NO As Integer = 0                     'プロパティ

#End Region

    'コンストラクタ　※No.17
    Public Sub New(ByVal strPatient_No As String, ByVal iHsp_History_No As Integer, ByVal iCh_No As Integer)
        MyBase.New()
        PATIENT_NO = strPatient_No
        HSP_HISTORY_NO = iHsp_History_No
        CH_NO = iCh_No
    End Sub
End Class
