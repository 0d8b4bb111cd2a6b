''' <summary>
''' 患者名称取込データログテーブル（MTT_IMP_LOG_PATIENT_NM）
''' </summary>
Public NotInheritable Class clsRALMEVO_MTT_IMP_LOG_PATIENT_NM
    Inherits clsRALMEVO_IMP_LOG

#Region "プロパティ"

#Region "患者"
    ''' <summary>患者番号</summary>
    Public Property PATIENT_NO() As String
    ''' <summary>名称漢字</summary>
    Public Property PATIENT_NM() As String
    ''' <summary>名称カナ</summary>
    Public Property PATIENT_KNM() As String
    ''' <summary>統合前名称漢字</summary>
    Public Property PREVIOUS1_NM() As String
    ''' <summary>統合前名称カナ</summary>
    Public Property PREVIOUS1_KNM() As String
    ''' <summary>統合前名称漢字</summary>
    Public Property PREVIOUS2_NM() As String
    ''' <summary>統合前名称カナ</summary>
    Public Property PREVIOUS2_KNM() As String
    ''' <summary>削除時名前</summary>
    Public Property DEL_PATIENT_NM() As String
    ''' <summary>削除時名前カナ</summary>
    Public Property DEL_PATIENT_KNM() As String
#End Region

#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Starts every name column as an empty string instead of Nothing; clear resolves to this
    ''' class's override because the class is NotInheritable.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        clear()
    End Sub
#End Region

#Region "クリア"
    ''' <summary>
    ''' クリア処理
    ''' </summary>
    Public Overrides Sub clear()
        ' Base log fields are reset before the patient-name fields, giving the same state as a new
        ' instance so one object can be reused across imported rows.
        MyBase.clear()

#Region "患者"
        ' The PREVIOUS1, PREVIOUS2 and DEL_ name pairs are reset along with the current name, so
        ' no value from an earlier row survives a clear.
        PATIENT_NO = String.Empty
        PATIENT_NM = String.Empty
        PATIENT_KNM = String.Empty
        PREVIOUS1_NM = String.Empty
        PREVIOUS1_KNM = String.Empty
        PREVIOUS2_NM = String.Empty
        PREVIOUS2_KNM = String.Empty
        DEL_PATIENT_NM = String.Empty
        DEL_PATIENT_KNM = String.Empty
#End Region

    End Sub
#End Region

#Region "Dispose"
    ''' <summary>
    ''' IDisposable
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The name properties are released once and only when disposing is True; afterwards they
        ' read as Nothing, not empty strings.
        If Not disposedValue Then
            If disposing Then
#Region "患者"
                PATIENT_NO = Nothing
                PATIENT_NM = Nothing
                PATIENT_KNM = Nothing
                PREVIOUS1_NM = Nothing
                PREVIOUS1_KNM = Nothing
                PREVIOUS2_NM = Nothing
                PREVIOUS2_KNM = Nothing
                DEL_PATIENT_NM = Nothing
                DEL_PATIENT_KNM = Nothing
#End Region
            End If
        End If
        ' Runs on every call, outside both checks, so the base class applies its own handling
        ' whatever the flags hold.
        MyBase.Dispose(disposing)
    End Sub
#End Region

End Class
