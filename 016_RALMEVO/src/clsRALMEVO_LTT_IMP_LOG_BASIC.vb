' Holds one import-log record of patient basic data as string properties, adding them to the
' members inherited from clsRALMEVO_IMP_LOG_L. Callers can read and write any property either
' directly or by passing its name to the default Item indexer, which finds the property through
' reflection. The constructor calls clear, so a new instance starts with String.Empty everywhere
' rather than Nothing.
Imports System.Reflection

Public Class clsRALMEVO_LTT_IMP_LOG_BASIC
    Inherits clsRALMEVO_IMP_LOG_L

#Region "プロパティー"
    Public Property MNGITEM_CD As String
    Public Property REG_DT As String
    Public Property DATA_TYPE As String
    Public Property PATIENT_NO As String
    Public Property PATIENT_NM As String
    Public Property PATIENT_KNM As String
    Public Property GENDER_CD As String
    Public Property BIRTH_DT As String
    Public Property FIRSTHSPVST_DT As String
    Public Property LASTHSPVST_DT As String
    Public Property LASTDEPT_CD As String
    Public Property LASTLEFTHSP_DT As String
    Public Property REMARKS As String
    Public Property OUT_HSP_DEATH_DT As String
    Public Property OUT_HSP_DEATH_LCT As String
    Public Property DEATH_REMARKS As String
    Public Property NATIONALITY_CD As String
    Public Property DOMICILE_ADDRESS_CD As String
    Public Property DOMICILE_ADDRESS As String
    Public Property CONTACT_PATIENT_NM As String
    Public Property CONTACT_ZIP_CD As String
    Public Property CONTACT_ADDRESS As String
    Public Property CONTACT_TELNUMBER As String
    Public Property CONTACT_RELATION As String
    Public Property SECOND_LASTHSPVST_DT As String
    Public Property SPARE01 As String
    Public Property SPARE02 As String
    Public Property SPARE03 As String
    Public Property LASTUPDUSER_CD As String
    Public Property LASTUPD_DT As String
#End Region

#Region "Property/Itemアクセス用インデクサー"
    ''' <summary>インデクサー名称のプロパティーの値を取得・設定する</summary>
    ''' <param name="name">登録項目名</param>
    ''' <value>値</value>
    ''' <returns>値</returns>
    Public Default Property Item(ByVal name As String) As String
        Get
            ' The name must match a public property of this class exactly, including case;
            ' inherited public properties are found too, so Item("PATIENT_NO") returns PATIENT_NO.
            ' If no property has that name, pi stays Nothing and the next call throws a
            ' NullReferenceException.
            Dim pi As PropertyInfo
            Dim t As Type = GetType(clsRALMEVO_LTT_IMP_LOG_BASIC)
            pi = t.GetProperty(name)
            Return CStr(pi.GetValue(Me, Nothing))
        End Get
        Set(ByVal value As String)
            ' Uses the same name lookup as the getter, so the same precondition applies:
            ' Item("REMARKS") = "x" assigns REMARKS.
            Dim pi As PropertyInfo
            Dim t As Type = GetType(clsRALMEVO_LTT_IMP_LOG_BASIC)
            pi = t.GetProperty(name)
            pi.SetValue(Me, value, Nothing)
        End Set
    End Property
#End Region

    ''' <summary>新しいインスタンスを生成する</summary>
    Public Sub New()
        ' Setting every property here lets the indexer and other callers read String.Empty from a
        ' new instance instead of Nothing.
        Me.clear() '初期化
    End Sub

    ''' <summary>このインスタンスを初期値に戻す</summary>
    Public Overrides Sub clear()
        ' The base reset runs first. The assignments below then also blank SERIAL_NO, ERR_FLG,
        ' MODULE_CD, ERR_CD and MESSAGE, which this class uses but does not declare.
        MyBase.clear()
        MNGITEM_CD = String.Empty
        REG_DT = String.Empty
        SERIAL_NO = String.Empty
        ERR_FLG = String.Empty
        DATA_TYPE = String.Empty
        PATIENT_NO = String.Empty
        PATIENT_NM = String.Empty
        PATIENT_KNM = String.Empty
        GENDER_CD = String.Empty
        BIRTH_DT = String.Empty
        FIRSTHSPVST_DT = String.Empty
        LASTHSPVST_DT = String.Empty
        LASTDEPT_CD = String.Empty
        LASTLEFTHSP_DT = String.Empty
        REMARKS = String.Empty
        OUT_HSP_DEATH_DT = String.Empty
        OUT_HSP_DEATH_LCT = String.Empty
        DEATH_REMARKS = String.Empty
        NATIONALITY_CD = String.Empty
        DOMICILE_ADDRESS_CD = String.Empty
        DOMICILE_ADDRESS = String.Empty
        CONTACT_PATIENT_NM = String.Empty
        CONTACT_ZIP_CD = String.Empty
        CONTACT_ADDRESS = String.Empty
        CONTACT_TELNUMBER = String.Empty
        CONTACT_RELATION = String.Empty
        SECOND_LASTHSPVST_DT = String.Empty
        SPARE01 = String.Empty
        SPARE02 = String.Empty
        SPARE03 = String.Empty
        MODULE_CD = String.Empty
        ERR_CD = String.Empty
        MESSAGE = String.Empty
        LASTUPDUSER_CD = String.Empty
        LASTUPD_DT = String.Empty
    End Sub

End Class
