' Holds one death record for a patient as a bag of string properties: the death date, time and
' ages, autopsy details, classifications, place and cause codes with their names, and remarks. The
' constructor calls clear, so every property starts as String.Empty. Dispose later sets each one
' to Nothing. The class does no parsing, validation or lookup. Dates, ages and codes stay in
' whatever text form the caller assigns, and the disposedValue flag makes sure the clean-up step
' runs only once.
Option Strict On
Option Explicit On

Imports System
Imports TELREMEX

Public NotInheritable Class clsRALMEVO_LORRIRIA_DEATH
    Implements IDisposable

    '*********************************************
    '*  メンバー                                 *
    '*********************************************
    Public Property PATIENT_NO As String                        '個人ID(患者ID)
    ''' <summary>
    ''' Date and time are separate strings, and nothing here checks their format or combines them,
    ''' so the caller decides how they are written.
    ''' </summary>
    Public Property DEATH_DT As String                          '死亡年月日
    Public Property DEATH_TIME As String                        '死亡時刻
    ''' <summary>
    ''' Year, month and day ages are three independent strings; the class neither derives one from
    ''' another nor checks that they agree.
    ''' </summary>
    Public Property DEATH_AGE As String                         '死亡年齢
    Public Property DEATH_MONTH_AGE As String                         '死亡月齢
    Public Property DEATH_DAY_AGE As String                         '死亡日齢    
    Public Property AUTOPSY_CHK As String                       '病理解剖チェック区分
    Public Property AUTOPSY_NO As String                        '病理番号
    Public Property DEATH_DIV As String                         '死亡区分
    Public Property AFTER_OPE_DEATH_DIV As String               '術後死亡区分
    ''' <summary>
    ''' Each code and name pair is stored independently, so changing a code does not update the
    ''' matching name; the caller must set both.
    ''' </summary>
    Public Property DEATH_LCT_CD As String                      '死亡場所コード
    Public Property DEATH_LCT As String                         '死亡場所
    Public Property DEATH_DISEASE1_CD As String                 '直接的原因疾患コード
    Public Property DEATH_DISEASE1 As String                    '直接的原因疾患
    Public Property DEATH_DISEASE2_CD As String                 '根本的原因疾患コード
    Public Property DEATH_DISEASE2 As String                    '根本的原因疾患
    Public Property DEATH_REMARKS As String                     '死亡理由 

    '*********************************************
    '*  コンストラクタ                           *
    '*********************************************
    Public Sub New()
        MyBase.New()
        ' Running clear here means a fresh instance never has a Nothing property, so callers can
        ' concatenate or compare values right after construction without null checks.
        clear()
    End Sub

    '*********************************************
    '*  デストラクタ                             *
    '*********************************************
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        ' The disposedValue guard makes a second Dispose call a no-op, so the properties are set
        ' to Nothing only once.
        If Not Me.disposedValue Then
            ' With disposing False, only the flag is set; the properties keep their values.
            If disposing Then
                '----------------------------------------
                'メンバー変数
                '----------------------------------------
                PATIENT_NO = Nothing                    '個人ID(患者ID)
                DEATH_DT = Nothing                      '死亡年月日
                DEATH_TIME = Nothing                    '死亡時刻
                DEATH_AGE = Nothing                     '死亡年齢
                DEATH_MONTH_AGE = Nothing                     '死亡月齢
                DEATH_DAY_AGE = Nothing                     '死亡日齢
                AUTOPSY_CHK = Nothing                   '病理解剖チェック区分
                AUTOPSY_NO = Nothing                    '病理番号
                DEATH_DIV = Nothing                     '死亡区分
                AFTER_OPE_DEATH_DIV = Nothing           '術後死亡区分
                DEATH_LCT_CD = Nothing                  '死亡場所コード
                DEATH_LCT = Nothing                     '死亡場所
                DEATH_DISEASE1_CD = Nothing             '直接的原因疾患コード
                DEATH_DISEASE1 = Nothing                '直接的原因疾患
                DEATH_DISEASE2_CD = Nothing             '根本的原因疾患コード
                DEATH_DISEASE2 = Nothing                '根本的原因疾患
                DEATH_REMARKS = Nothing                 '死亡理由
            End If
        End If
        ' The flag is set outside both Ifs, so it becomes True on either path of the disposing
        ' argument.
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
        '----------------------------------------
        'メンバー変数
        '----------------------------------------
        PATIENT_NO = String.Empty                       '個人ID(患者ID)
        ' clear does not look at disposedValue, so calling it after Dispose brings back empty
        ' strings while the flag stays True; a later Dispose will then not set them to Nothing
        ' again.
        DEATH_DT = String.Empty                         '死亡年月日
        DEATH_TIME = String.Empty                       '死亡時刻
        DEATH_AGE = String.Empty                        '死亡年齢
        DEATH_MONTH_AGE = String.Empty                   '死亡月齢
        DEATH_DAY_AGE = String.Empty                   '死亡日齢
        AUTOPSY_CHK = String.Empty                      '病理解剖チェック区分
        AUTOPSY_NO = String.Empty                       '病理番号
        DEATH_DIV = String.Empty                        '死亡区分
        AFTER_OPE_DEATH_DIV = String.Empty              '術後死亡区分
        DEATH_LCT_CD = String.Empty                     '死亡場所コード
        DEATH_LCT = String.Empty                        '死亡場所
        DEATH_DISEASE1_CD = String.Empty                '直接的原因疾患コード
        DEATH_DISEASE1 = String.Empty                   '直接的原因疾患
        DEATH_DISEASE2_CD = String.Empty                '根本的原因疾患コード
        DEATH_DISEASE2 = String.Empty                   '根本的原因疾患
        DEATH_REMARKS = String.Empty                    '死亡理由
    End Sub

    '連鎖破棄
    Private disposedValue As Boolean ' 重複する呼び出しを検出するには
End Class
