' Holds one row of a patient's attending-doctor assignment as string properties. The row is keyed
' by patient, admission, entry number and a row serial number. The constructor calls clear so
' every property starts as String.Empty. Dispose sets them to Nothing once, guarded by
' disposedValue. Flags, dates and serials are kept as text without validation.
Option Strict On
Option Explicit On

Imports System
Imports TELREMEX

Public NotInheritable Class clsRALMEVO_LORRIRIA_DOCTOR
    Implements IDisposable

    '*********************************************
    '*  メンバー                                 *
    '*********************************************
    Public Property PATIENT_NO As String            '患者ID
    Public Property HSP_HISTORY_NO As String        '入院発生記号
    Public Property CH_NO As String                 '記載番号
    ''' <summary>
    ''' The serial number is a string, so any ordering of rows by it is text ordering unless the
    ''' caller converts it.
    ''' </summary>
    Public Property DOCTOR_SERIAL_NO As String      '行連番
    Public Property MAIN_DOCTOR_FLG As String       '主担フラグ
    Public Property DOCTOR_DIV As String            '担当区分
    Public Property DOCTOR_CD As String             '医師コード
    Public Property ATTEND_START_DT As String       '担当開始年月日
    Public Property ATTEND_END_DT As String         '担当終了年月日

    '*********************************************
    '*  コンストラクタ                           *
    '*********************************************
    Public Sub New()
        MyBase.New()
        ' Starting from String.Empty means a new row has no Nothing values for callers to guard
        ' against.
        clear()
    End Sub

    '*********************************************
    '*  デストラクタ                             *
    '*********************************************
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' Only the disposing True path sets these to Nothing; a repeat call is skipped
                ' because disposedValue is already True.
                PATIENT_NO = Nothing
                HSP_HISTORY_NO = Nothing
                CH_NO = Nothing
                DOCTOR_SERIAL_NO = Nothing
                MAIN_DOCTOR_FLG = Nothing
                DOCTOR_DIV = Nothing
                DOCTOR_CD = Nothing
                ATTEND_START_DT = Nothing
                ATTEND_END_DT = Nothing
            End If
        End If
        ' Set whether or not disposing is True, marking the instance as disposed on both paths.
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    '*********************************************
    '*  クリア                                   *
    '*********************************************
    Public Sub clear()
        ' Not guarded by disposedValue: calling it after Dispose resets the values to empty, but
        ' the flag stays True, so they will not be set to Nothing again.
        PATIENT_NO = String.Empty
        HSP_HISTORY_NO = String.Empty
        CH_NO = String.Empty
        DOCTOR_SERIAL_NO = String.Empty
        MAIN_DOCTOR_FLG = String.Empty
        DOCTOR_DIV = String.Empty
        DOCTOR_CD = String.Empty
        ATTEND_START_DT = String.Empty
        ATTEND_END_DT = String.Empty
    End Sub

    '連鎖破棄
    Private disposedValue As Boolean ' 重複する呼び出しを検出するには
End Class
