' Holds one row of a patient's ward stay as string properties. The row is keyed by patient,
' admission, entry number and a row serial number, and carries the ward code, start and end dates
' and a day count. The constructor calls clear so each property starts as String.Empty. Dispose
' sets them to Nothing once, guarded by disposedValue.
Option Strict On
Option Explicit On

Imports System
Imports TELREMEX

Public NotInheritable Class clsRALMEVO_LORRIRIA_WARD
    Implements IDisposable

    '*********************************************
    '*  メンバー                                 *
    '*********************************************
    Public Property PATIENT_NO As String            '患者ID
    Public Property HSP_HISTORY_NO As String        '入院発生記号
    Public Property CH_NO As String                 '記載番号
    Public Property WARD_SERIAL_NO As String        '行連番
    Public Property MAIN_WARD_FLG As String         '主担フラグ
    Public Property WARD_CD As String               '病棟コード
    Public Property WARD_START_DT As String         '開始年月日
    Public Property WARD_END_DT As String           '終了年月日
    ''' <summary>
    ''' The day count is stored as given; nothing here computes it from the start and end dates or
    ''' checks that it matches them.
    ''' </summary>
    Public Property WARD_DAYS As String             '日数

    '*********************************************
    '*  コンストラクタ                           *
    '*********************************************
    Public Sub New()
        MyBase.New()
        ' Calling clear here guarantees empty strings rather than Nothing on every new instance.
        clear()
    End Sub

    '*********************************************
    '*  デストラクタ                             *
    '*********************************************
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        ' A second Dispose call finds disposedValue True and leaves the properties untouched.
        If Not Me.disposedValue Then
            If disposing Then
                PATIENT_NO = Nothing
                HSP_HISTORY_NO = Nothing
                CH_NO = Nothing
                WARD_SERIAL_NO = Nothing
                MAIN_WARD_FLG = Nothing
                WARD_CD = Nothing
                WARD_START_DT = Nothing
                WARD_END_DT = Nothing
                WARD_DAYS = Nothing
            End If
        End If
        ' Set outside both Ifs, so the instance counts as disposed even when disposing is False.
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
        ' clear ignores disposedValue, so it can refill a disposed instance with empty strings,
        ' but the flag stays True and a later Dispose will not set them to Nothing.
        PATIENT_NO = String.Empty
        HSP_HISTORY_NO = String.Empty
        CH_NO = String.Empty
        WARD_SERIAL_NO = String.Empty
        MAIN_WARD_FLG = String.Empty
        WARD_CD = String.Empty
        WARD_START_DT = String.Empty
        WARD_END_DT = String.Empty
        WARD_DAYS = String.Empty
    End Sub

    '連鎖破棄
    Private disposedValue As Boolean ' 重複する呼び出しを検出するには
End Class
