''' <summary>
''' One imported lending log record. Every field is a String, dates and times included, so no format
''' or range is checked here. A fresh or reset record holds Nothing in every field, not empty
''' strings.
''' </summary>
Public Class clsRALMEVO_LTT_IMP_LOG_LENDINFO
    Inherits clsRALMEVO_IMP_LOG_L

    ''' <summary>
    ''' データ種別
    ''' </summary>
    Public Property DATATYPE As String

    ''' <summary>
    ''' 患者No
    ''' </summary>
    Public Property PATIENT_NO As String

    ''' <summary>
    ''' 管理項目コード
    ''' </summary>
    Public Property MNGITEM_CD As String

    ''' <summary>
    ''' 大分類コード
    ''' </summary>
    Public Property DIV1_CD As String

    ''' <summary>
    ''' 小分類コード
    ''' </summary>
    Public Property DIV2_CD As String

    ''' <summary>
    ''' ボリュームキー
    ''' </summary>
    Public Property VOLUMEKEY As String

    ''' <summary>
    ''' 集検グループコード
    ''' </summary>
    Public Property PREPARE_GRP_CD As String

    ''' <summary>
    ''' 処理理由コード
    ''' </summary>
    Public Property LENDAIM_CD As String

    ''' <summary>
    ''' 検体コード
    ''' </summary>
    Public Property LCT_CD As String

    ''' <summary>
    ''' 検体名称
    ''' </summary>
    Public Property LCT_NM As String

    ''' <summary>
    ''' 依頼票発行(出庫)年月日
    ''' </summary>
    Public Property ISSUE_DT As String

    ''' <summary>
    ''' 返却予定年月日
    ''' </summary>
    Public Property EXPECTBACK_DT As String

    ''' <summary>
    ''' 返却年月日
    ''' </summary>
    Public Property BACK_DT As String

    ''' <summary>
    ''' 出庫部署コード
    ''' </summary>
    Public Property BORROWER_CD As String

    ''' <summary>
    ''' 出庫部署名称
    ''' </summary>
    Public Property BORROWER_NM As String

    ''' <summary>
    ''' 返却受取者コード
    ''' </summary>
    Public Property TAKER_CD As String

    ''' <summary>
    ''' 返却受取者名称
    ''' </summary>
    Public Property TAKER_NM As String

    ''' <summary>
    ''' 請求者コード
    ''' </summary>
    Public Property LENDCLERK_CD As String

    ''' <summary>
    ''' 返却者コード
    ''' </summary>
    Public Property PERSONOFBACK_CD As String

    ''' <summary>
    ''' 返却者名称
    ''' </summary>
    Public Property PERSONOFBACK_NM As String

    ''' <summary>
    ''' 受取者コード
    ''' </summary>
    Public Property BACKCLERK_CD As String

    ''' <summary>
    ''' 貸出コメント選択１
    ''' </summary>
    Public Property LENDCMB1 As String

    ''' <summary>
    ''' 貸出コメント選択２
    ''' </summary>
    Public Property LENDCMB2 As String

    ''' <summary>
    ''' 貸出コメント入力１
    ''' </summary>
    Public Property LENDTEXT1 As String

    ''' <summary>
    ''' 貸出コメント入力２
    ''' </summary>
    Public Property LENDTEXT2 As String

    ''' <summary>
    ''' 貸出コメントチェック１
    ''' </summary>
    Public Property LENDCHK1 As String

    ''' <summary>
    ''' 貸出コメントチェック２
    ''' </summary>
    Public Property LENDCHK2 As String

    ''' <summary>
    ''' 返却予定日コメント
    ''' </summary>
    Public Property COMMENT As String

    ''' <summary>
    ''' 受診予約日
    ''' </summary>
    Public Property APPOINTMENT_DT As String

    ''' <summary>
    ''' 受診予約時間
    ''' </summary>
    Public Property APPOINTMENT_TIME As String

    ''' <summary>
    ''' 予備１
    ''' </summary>
    Public Property YOBI1 As String

    ''' <summary>
    ''' 予備２
    ''' </summary>
    Public Property YOBI2 As String

    ''' <summary>
    ''' 予備３
    ''' </summary>
    Public Property YOBI3 As String

    ''' <summary>
    ''' 予備４
    ''' </summary>
    Public Property YOBI4 As String

    ''' <summary>
    ''' 予備５
    ''' </summary>
    Public Property YOBI5 As String

    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New()

        ' Clear is overridable, so a subclass that overrides it has its override run here, before
        ' that subclass's own constructor body. The result is that a new instance starts in the
        ' same all-Nothing state as a reset one.
        clear()

    End Sub

    ''' <summary>
    ''' データのクリア
    ''' </summary>
    Public Overrides Sub clear()

        ' The base fields are reset first. Without this call, a reused instance would keep the
        ' inherited values of the previous record.
        MyBase.clear()

        ' Fields are set to Nothing rather than String.Empty. The VB = operator treats Nothing and
        ' "" as equal, but calling .Length or .Trim on a field that was never filled throws. Any
        ' property added to this class must also be cleared here, or a reused record will carry
        ' the last record's value into the next import.
        Me.DATATYPE = Nothing                   ' データ種別
        Me.PATIENT_NO = Nothing                   ' 患者No
        Me.MNGITEM_CD = Nothing                   ' 管理項目コード
        Me.DIV1_CD = Nothing                   ' 大分類コード
        Me.DIV2_CD = Nothing                   ' 小分類コード
        Me.VOLUMEKEY = Nothing                   ' ボリュームキー
        Me.PREPARE_GRP_CD = Nothing                   ' 集検グループコード
        Me.LENDAIM_CD = Nothing                   ' 処理理由コード
        Me.LCT_CD = Nothing                   ' 検体コード
        Me.LCT_NM = Nothing                   ' 検体名称
        Me.ISSUE_DT = Nothing                   ' 依頼票発行(出庫)年月日
        Me.EXPECTBACK_DT = Nothing                   ' 返却予定年月日
        Me.BACK_DT = Nothing                   ' 返却年月日
        Me.BORROWER_CD = Nothing                   ' 出庫部署コード
        Me.BORROWER_NM = Nothing                   ' 出庫部署名称
        Me.TAKER_CD = Nothing                   ' 返却受取者コード
        Me.TAKER_NM = Nothing                   ' 返却受取者名称
        Me.LENDCLERK_CD = Nothing                   ' 請求者コード
        Me.PERSONOFBACK_CD = Nothing                   ' 返却者コード
        Me.PERSONOFBACK_NM = Nothing                   ' 返却者名称
        Me.BACKCLERK_CD = Nothing                   ' 受取者コード
        Me.LENDCMB1 = Nothing                   ' 貸出コメント選択１
        Me.LENDCMB2 = Nothing                   ' 貸出コメント選択２
        Me.LENDTEXT1 = Nothing                   ' 貸出コメント入力１
        Me.LENDTEXT2 = Nothing                   ' 貸出コメント入力２
        Me.LENDCHK1 = Nothing                   ' 貸出コメントチェック１
        Me.LENDCHK2 = Nothing                   ' 貸出コメントチェック２
        Me.COMMENT = Nothing                   ' 返却予定日コメント
        Me.APPOINTMENT_DT = Nothing                   ' 受診予約日
        Me.APPOINTMENT_TIME = Nothing                   ' 受診予約時間
        Me.YOBI1 = Nothing                   ' 予備１
        Me.YOBI2 = Nothing                   ' 予備２
        Me.YOBI3 = Nothing                   ' 予備３
        Me.YOBI4 = Nothing                   ' 予備４
        Me.YOBI5 = Nothing                   ' 予備５

    End Sub

End Class
