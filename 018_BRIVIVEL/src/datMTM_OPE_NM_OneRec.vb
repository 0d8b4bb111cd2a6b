''' <summary>
''' 手術名マスタクラス
''' </summary>
Public NotInheritable Class datMTM_OPE_NM_OneRec
    ''' <summary>
    ''' 手術管理区分コード
    ''' </summary>
    Public MNG_DIV As String = Nothing
    ''' <summary>
    ''' 管理番号
    ''' </summary>
    Public MNG_NO As Integer = Nothing
    ''' <summary>
    ''' 手術名(漢字)
    ''' </summary>
    Public OPE_KANJI As String = Nothing
    ''' <summary>
    ''' 手術名(カナ)
    ''' </summary>
    Public OPE_KNM As String = Nothing
    ''' <summary>
    ''' 表示ステータスコード
    ''' </summary>
    Public SPT_STATUS_CD As String = Nothing
    ''' <summary>
    ''' 疾病コード(CM9_1)
    ''' </summary>
    Public ICD9CM1_CD As String = Nothing
    ''' <summary>
    ''' 疾病コード(CM9_2)
    ''' </summary>
    Public ICD9CM2_CD As String = Nothing
    ''' <summary>
    ''' 疾病コード(CM9_3)
    ''' </summary>
    Public ICD9CM3_CD As String = Nothing
    ''' <summary>
    ''' 疾病コード(CM9_4)
    ''' </summary>
    Public ICD9CM4_CD As String = Nothing
    ''' <summary>
    ''' 疾病コード(CM9_5)
    ''' </summary>
    Public ICD9CM5_CD As String = Nothing
    ''' <summary>
    ''' 大分類欠番
    ''' </summary>
    Public L_GRP_CD As String = Nothing
    ''' <summary>
    ''' 中分類欠番
    ''' </summary>
    Public M_GRP_CD As String = Nothing
    ''' <summary>
    ''' ３桁項目欠番
    ''' </summary>
    Public DIGS3_GRP_CD As String = Nothing
    ''' <summary>
    ''' 学会英名(英語)
    ''' </summary>
    Public SOCIETY_ENGLISH_NM As String = Nothing
    ''' <summary>
    ''' 細分
    ''' </summary>
    Public SUBDIVISION As String = Nothing
    ''' <summary>
    ''' 軸性
    ''' </summary>
    Public MODEL_CD As String = Nothing
    ''' <summary>
    ''' 改定加工
    ''' </summary>
    Public REVISION_DT As String = Nothing
    ''' <summary>
    ''' 採番機関コード
    ''' </summary>
    Public AUTHORITY_CD As String = Nothing
    ''' <summary>
    ''' 診療報酬区分
    ''' </summary>
    Public RECEIPT_MASTER As String = Nothing
    ''' <summary>
    ''' GENDER_NM and RECEIPT_CD are plain text fields left Nothing until set. The Integer
    ''' fields initialised with Nothing, such as MNG_NO, NONDSP_FLG and the DSP_GRP flags,
    ''' actually start at 0, and LASTUPD_DT starts at DateTime.MinValue, because Nothing on a
    ''' value type yields its default. A 0 flag therefore cannot be told apart from one never
    ''' filled.
    ''' </summary>
    Public GENDER_NM As String = Nothing
    ''' <summary>
    ''' datMTM_OPE_NM_PLUS_OneRec repeats every field of this class in the same order. A field
    ''' added or retyped here is not carried over there.
    ''' </summary>
    Public RECEIPT_CD As String = Nothing
    ''' <summary>
    ''' K_CD
    ''' </summary>
    Public K_CD As String = Nothing
    ''' <summary>
    ''' 非表示フラグ
    ''' </summary>
    Public NONDSP_FLG As Integer = Nothing
    ''' <summary>
    ''' 表示区分１
    ''' </summary>
    Public DSP_GRP1_FLG As Integer = Nothing
    ''' <summary>
    ''' 表示区分２
    ''' </summary>
    Public DSP_GRP2_FLG As Integer = Nothing
    ''' <summary>
    ''' 表示区分３
    ''' </summary>
    Public DSP_GRP3_FLG As Integer = Nothing
    ''' <summary>
    ''' 表示区分４
    ''' </summary>
    Public DSP_GRP4_FLG As Integer = Nothing
    ''' <summary>
    ''' 表示区分５
    ''' </summary>
    Public DSP_GRP5_FLG As Integer = Nothing
    ''' <summary>
    ''' HSP_OPE_CD
    ''' </summary>
    Public HSP_OPE_CD As String = Nothing
    ''' <summary>
    ''' 最終更新ユーザーコード
    ''' </summary>
    Public LASTUPDUSER_CD As String = Nothing
    ''' <summary>
    ''' 最終更新日
    ''' </summary>
    Public LASTUPD_DT As DateTime = Nothing
End Class
