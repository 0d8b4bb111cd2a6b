''' <summary>
''' 病名取込データログテーブル（MTT_IMP_LOG_DISEASE）
''' </summary>
Public NotInheritable Class clsRALMEVO_MTT_IMP_LOG_DISEASE
    Inherits clsRALMEVO_IMP_LOG

#Region "プロパティ"

#Region "病名管理"
    ''' <summary>データ種別コード</summary>
    Public Property DATA_TYPE() As String
    ''' <summary>患者番号</summary>
    Public Property PATIENT_NO() As String
    ''' <summary>診療科コード</summary>
    Public Property DEPT_CD() As String
    ''' <summary>入院日</summary>
    Public Property HSP_DT() As String
    ''' <summary>ICD10コード</summary>
    Public Property ICD10_CD() As String
    ''' <summary>病名区分</summary>
    Public Property DISEASE_DIV() As String
    ''' <summary>病名</summary>
    Public Property DISEASE() As String
    ''' <summary>病名状態コード</summary>
    Public Property DISEASE_OUTCOME_CD() As String
    ''' <summary>病名診断日</summary>
    Public Property DIAGNOSIS_DT() As String
    ''' <summary>開始日</summary>
    Public Property ONSET_DT() As String
    ''' <summary>終了日</summary>
    Public Property END_DT() As String
    ''' <summary>集約グループコード</summary>
    Public Property PLURAL_GRP_CD() As String
    ''' <summary>備考</summary>
    Public Property REMARKS1() As String
    ''' <summary>備考2</summary>
    Public Property REMARKS2() As String
    ''' <summary>入院病名コード</summary>
    Public Property HSP_DISEASE_CD() As String
    ''' <summary>入院の理由となった病名フラグ</summary>
    Public Property HSP_CHANCE_DISEASE_FLG() As String
    ''' <summary>診断群分類に用いられた病名１フラグ</summary>
    Public Property DISEASE_MED_RES_FLG1() As String
    ''' <summary>診断群分類に用いられた病名２フラグ</summary>
    Public Property DISEASE_MED_RES_FLG2() As String
    ''' <summary>死亡関連病名フラグ</summary>
    Public Property DEATH_DISEASE_FLG() As String
    ''' <summary>管理番号</summary>
    Public Property MNG_NO() As String
    ''' <summary>レセプト連番</summary>
    Public Property RECEIPT_CD() As String
    ''' <summary>死因群コード</summary>
    Public Property CAUSE_GRP_CD() As String
    ''' <summary>死因４桁コード</summary>
    Public Property CAUSE_4DIGS_CD() As String
    ''' <summary>死因フラグ</summary>
    Public Property DEATH_CAUSE_FLG() As String
    ''' <summary>検体番号</summary>
    Public Property SPECIMEN_NO() As String
    ''' <summary>腫瘍コード</summary>
    Public Property ICDO_FORM_CD() As String
    ''' <summary>腫瘍コード６桁</summary>
    Public Property ICDO_FORM_6DIGS_CD() As String
    ''' <summary>ICD9コード</summary>
    Public Property ICD9_CD() As String
    ''' <summary>手術時病名フラグ</summary>
    Public Property HSP_DISEASE_FLG() As String
    ''' <summary>診療経過中の再発の病名フラグ</summary>
    Public Property AFTER_HSP_DISEASE_FLG() As String
    ''' <summary>腫瘍名称</summary>
    Public Property ICDO_FORM_NM() As String
    ''' <summary>直接死因病名フラグ</summary>
    Public Property DIRECT_DEATH_DISEASE_FLG() As String
    ''' <summary>死因群(3桁)の名称</summary>
    Public Property CAUSE_GRP_NM() As String
    ''' <summary>死因群(4桁)の名称</summary>
    Public Property CAUSE_4GRP_NM() As String
    ''' <summary>予備01</summary>
    Public Property SPARE01() As String
    ''' <summary>予備02</summary>
    Public Property SPARE02() As String
    ''' <summary>予備03</summary>
    Public Property SPARE03() As String
    ''' <summary>予備04</summary>
    Public Property SPARE04() As String
    ''' <summary>予備05</summary>
    Public Property SPARE05() As String
    ''' <summary>予備06</summary>
    Public Property SPARE06() As String
    ''' <summary>予備07</summary>
    Public Property SPARE07() As String
    ''' <summary>予備08</summary>
    Public Property SPARE08() As String
    ''' <summary>予備09</summary>
    Public Property SPARE09() As String
    ''' <summary>予備10</summary>
    Public Property SPARE10() As String
    ''' <summary>予備11</summary>
    Public Property SPARE11() As String
#End Region

#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Constructs a log row whose properties all start as empty strings instead of Nothing, so a
    ''' new instance can be filled column by column without null checks on columns that were never
    ''' set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' The call always resolves to this class's override because the class is NotInheritable,
        ' so both the inherited log fields and the disease fields are reset here; without it the
        ' auto-properties would stay Nothing.
        clear()
    End Sub
#End Region

#Region "クリア"
    ''' <summary>
    ''' クリア処理
    ''' </summary>
    Public Overrides Sub clear()
        ' The inherited log fields are reset first and the disease fields after, so one call
        ' returns the object to the state the constructor produces and the same instance can be
        ' reused for the next imported row.
        MyBase.clear()

#Region "病名管理"
        ' Codes, dates and flags are all held as raw text and reset to an empty string; nothing is
        ' parsed, defaulted or validated here, so an empty value is whatever later code chooses to
        ' make of it.
        DATA_TYPE = String.Empty
        PATIENT_NO = String.Empty
        DEPT_CD = String.Empty
        HSP_DT = String.Empty
        ICD10_CD = String.Empty
        DISEASE_DIV = String.Empty
        DISEASE = String.Empty
        DISEASE_OUTCOME_CD = String.Empty
        DIAGNOSIS_DT = String.Empty
        ONSET_DT = String.Empty
        END_DT = String.Empty
        PLURAL_GRP_CD = String.Empty
        REMARKS1 = String.Empty
        REMARKS2 = String.Empty
        HSP_DISEASE_CD = String.Empty
        HSP_CHANCE_DISEASE_FLG = String.Empty
        DISEASE_MED_RES_FLG1 = String.Empty
        DISEASE_MED_RES_FLG2 = String.Empty
        DEATH_DISEASE_FLG = String.Empty
        MNG_NO = String.Empty
        RECEIPT_CD = String.Empty
        CAUSE_GRP_CD = String.Empty
        CAUSE_4DIGS_CD = String.Empty
        DEATH_CAUSE_FLG = String.Empty
        SPECIMEN_NO = String.Empty
        ICDO_FORM_CD = String.Empty
        ICDO_FORM_6DIGS_CD = String.Empty
        ICD9_CD = String.Empty
        HSP_DISEASE_FLG = String.Empty
        AFTER_HSP_DISEASE_FLG = String.Empty
        ICDO_FORM_NM = String.Empty
        DIRECT_DEATH_DISEASE_FLG = String.Empty
        CAUSE_GRP_NM = String.Empty
        CAUSE_4GRP_NM = String.Empty
        ' SPARE01 through SPARE11 are reset like every other column; a property added to the class
        ' also has to be added here and in Dispose, or it will keep the previous row's value
        ' across clear.
        SPARE01 = String.Empty
        SPARE02 = String.Empty
        SPARE03 = String.Empty
        SPARE04 = String.Empty
        SPARE05 = String.Empty
        SPARE06 = String.Empty
        SPARE07 = String.Empty
        SPARE08 = String.Empty
        SPARE09 = String.Empty
        SPARE10 = String.Empty
        SPARE11 = String.Empty
#End Region

    End Sub
#End Region

#Region "Dispose"
    ''' <summary>
    ''' IDisposable
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposedValue comes from the base class; checking it first means a repeated Dispose call
        ' does not touch these properties again.
        If Not disposedValue Then
            ' The properties are released only on the explicit Dispose path; when disposing is
            ' False nothing in this block runs and only the base call below takes effect.
            If disposing Then
#Region "病名管理"
                ' After disposal every property holds Nothing rather than the empty string that
                ' clear sets, so code that reads an instance after Dispose gets Nothing, and
                ' calling clear again would bring back empty strings.
                DATA_TYPE = Nothing
                PATIENT_NO = Nothing
                DEPT_CD = Nothing
                HSP_DT = Nothing
                ICD10_CD = Nothing
                DISEASE_DIV = Nothing
                DISEASE = Nothing
                DISEASE_OUTCOME_CD = Nothing
                DIAGNOSIS_DT = Nothing
                ONSET_DT = Nothing
                END_DT = Nothing
                PLURAL_GRP_CD = Nothing
                REMARKS1 = Nothing
                REMARKS2 = Nothing
                HSP_DISEASE_CD = Nothing
                HSP_CHANCE_DISEASE_FLG = Nothing
                DISEASE_MED_RES_FLG1 = Nothing
                DISEASE_MED_RES_FLG2 = Nothing
                DEATH_DISEASE_FLG = Nothing
                MNG_NO = Nothing
                RECEIPT_CD = Nothing
                CAUSE_GRP_CD = Nothing
                CAUSE_4DIGS_CD = Nothing
                DEATH_CAUSE_FLG = Nothing
                SPECIMEN_NO = Nothing
                ICDO_FORM_CD = Nothing
                ICDO_FORM_6DIGS_CD = Nothing
                ICD9_CD = Nothing
                HSP_DISEASE_FLG = Nothing
                AFTER_HSP_DISEASE_FLG = Nothing
                ICDO_FORM_NM = Nothing
                DIRECT_DEATH_DISEASE_FLG = Nothing
                CAUSE_GRP_NM = Nothing
                CAUSE_4GRP_NM = Nothing
                SPARE01 = Nothing
                SPARE02 = Nothing
                SPARE03 = Nothing
                SPARE04 = Nothing
                SPARE05 = Nothing
                SPARE06 = Nothing
                SPARE07 = Nothing
                SPARE08 = Nothing
                SPARE09 = Nothing
                SPARE10 = Nothing
                SPARE11 = Nothing
#End Region
            End If
        End If
        ' The base call sits outside both checks, so it runs on every call whatever disposedValue
        ' and disposing hold, and the base implementation decides what it releases.
        MyBase.Dispose(disposing)
    End Sub
#End Region

End Class
