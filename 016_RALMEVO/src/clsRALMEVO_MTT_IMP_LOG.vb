''' <summary>
''' Holds two flat import-log records on top of clsRALMEVO_IMP_LOG, one per row shape:
''' clsRALMEVO_MTT_IMP_LOG_LENDITM carries per-admission counts, receipt dates, storage locations
''' and status codes for the chart, the summary and three "other" slots, while
''' clsRALMEVO_MTT_IMP_LOG_LEND carries one lending entry with issue, expected return, reminder and
''' return dates plus borrower, taker and clerk data. Every field, including counts and dates, is
''' kept as raw String text with no parsing or validation. Both classes follow the same lifecycle:
''' the constructor runs clear so every field starts as String.Empty; clear resets the base state
''' first and then its own fields; Dispose sets the fields to Nothing and then hands over to the
''' base Dispose.
''' </summary>
Public NotInheritable Class clsRALMEVO_MTT_IMP_LOG_LENDITM
    Inherits clsRALMEVO_IMP_LOG


    ''' <summary>
    ''' データタイプ
    ''' </summary>
    Public Property DATA_TYPE As String

    ''' <summary>
    ''' 患者番号
    ''' </summary>
    Public Property PATIENT_NO As String

    ''' <summary>
    ''' 診療科コード
    ''' </summary>
    Public Property DEPT_CD As String

    ''' <summary>
    ''' 入院日
    ''' </summary>
    Public Property HSP_DT As String

    ''' <summary>
    ''' カルテ枚数（既存互換用）
    ''' </summary>
    Public Property RECORD_COUNT As String

    ''' <summary>
    ''' カルテ受領日（既存互換用）
    ''' </summary>
    Public Property RECORD_RECEIPT_DT As String

    ''' <summary>
    ''' カルテ受領者コード（既存互換用）
    ''' </summary>
    Public Property RECORD_RECIPIENT_CD As String

    ''' <summary>
    ''' カルテ保管先コード（既存互換用）
    ''' </summary>
    Public Property RECORD_KEEPLCT_CD As String

    ''' <summary>
    ''' カルテ状態区分（既存互換用）
    ''' </summary>
    Public Property RECORD_ARG_STATUS_CD As String

    ''' <summary>
    ''' カルテ状態コード ※要求管理用の物
    ''' </summary>
    Public Property RECORD_MNGSTATUS_CD As String

    ''' <summary>
    ''' サマリー枚数
    ''' </summary>
    Public Property SUMMARY_COUNT As String

    ''' <summary>
    ''' サマリー受領日
    ''' </summary>
    Public Property SUMMARY_RECEIPT_DT As String

    ''' <summary>
    ''' サマリー保管先コード
    ''' </summary>
    Public Property SUMMARY_KEEPLCT_CD As String

    ''' <summary>
    ''' 作成者
    ''' </summary>
    Public Property SUMMARY_MAKER_CD As String

    ''' <summary>
    ''' サマリー状態コード（要求管理用）
    ''' </summary>
    Public Property SUMMARY_MNGSTATUS_CD As String

    ''' <summary>
    ''' その他1枚数
    ''' </summary>
    Public Property OTHER1_COUNT As String

    ''' <summary>
    ''' その他1受領日
    ''' </summary>
    Public Property OTHER1_RECEIPT_DT As String

    ''' <summary>
    ''' その他1保管先コード
    ''' </summary>
    Public Property OTHER1_KEEPLCT_CD As String

    ''' <summary>
    ''' その他状態コード（要求管理用）
    ''' </summary>
    Public Property OTHER1_MNGSTATUS_CD As String

    ''' <summary>
    ''' その他2枚数
    ''' </summary>
    Public Property OTHER2_COUNT As String

    ''' <summary>
    ''' その他2受領日
    ''' </summary>
    Public Property OTHER2_RECEIPT_DT As String

    ''' <summary>
    ''' その他2保管先コード
    ''' </summary>
    Public Property OTHER2_KEEPLCT_CD As String

    ''' <summary>
    ''' その他2状態コード（要求管理用）
    ''' </summary>
    Public Property OTHER2_MNGSTATUS_CD As String

    ''' <summary>
    ''' その他3枚数
    ''' </summary>
    Public Property OTHER3_COUNT As String

    ''' <summary>
    ''' その他3受領日
    ''' </summary>
    Public Property OTHER3_RECEIPT_DT As String

    ''' <summary>
    ''' その他3保管先コード
    ''' </summary>
    Public Property OTHER3_KEEPLCT_CD As String

    ''' <summary>
    ''' その他3状態コード（要求管理用）
    ''' </summary>
    Public Property OTHER3_MNGSTATUS_CD As String

    ''' <summary>
    ''' 予備１
    ''' </summary>
    Public Property SPARE01 As String

    ''' <summary>
    ''' 予備２
    ''' </summary>
    Public Property SPARE02 As String

    ''' <summary>
    ''' 予備３
    ''' </summary>
    Public Property SPARE03 As String

    ''' <summary>
    ''' Runs the base constructor first, then clear, so no property is left as Nothing when the
    ''' object is first used.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' The class is NotInheritable, so this call always reaches the override below, which
        ' resets the base state and then every field here.
        clear()
    End Sub

    ''' <summary>
    ''' Resets the record for reuse, for example before the next imported row is loaded into the
    ''' same instance.
    ''' </summary>
    Public Overrides Sub clear()
        ' Base fields are reset before this class's own fields, so base logic that runs during the
        ' reset sees the old values here.
        MyBase.clear()

        DATA_TYPE = String.Empty
        PATIENT_NO = String.Empty
        DEPT_CD = String.Empty
        HSP_DT = String.Empty
        ' Counts are text, so an empty count is "" and not 0; callers that need a number must
        ' convert it and handle "".
        RECORD_COUNT = String.Empty
        RECORD_RECEIPT_DT = String.Empty
        RECORD_RECIPIENT_CD = String.Empty
        RECORD_KEEPLCT_CD = String.Empty
        RECORD_ARG_STATUS_CD = String.Empty
        ' RECORD_MNGSTATUS_CD is separate from RECORD_ARG_STATUS_CD; clear resets both, so one
        ' cannot keep a value from an earlier row.
        RECORD_MNGSTATUS_CD = String.Empty
        SUMMARY_COUNT = String.Empty
        SUMMARY_RECEIPT_DT = String.Empty
        SUMMARY_KEEPLCT_CD = String.Empty
        SUMMARY_MAKER_CD = String.Empty
        SUMMARY_MNGSTATUS_CD = String.Empty
        ' The three OTHER groups share one layout (count, receipt date, storage location, status),
        ' but unlike the chart group they have no recipient or maker field.
        OTHER1_COUNT = String.Empty
        OTHER1_RECEIPT_DT = String.Empty
        OTHER1_KEEPLCT_CD = String.Empty
        OTHER1_MNGSTATUS_CD = String.Empty
        OTHER2_COUNT = String.Empty
        OTHER2_RECEIPT_DT = String.Empty
        OTHER2_KEEPLCT_CD = String.Empty
        OTHER2_MNGSTATUS_CD = String.Empty
        OTHER3_COUNT = String.Empty
        OTHER3_RECEIPT_DT = String.Empty
        OTHER3_KEEPLCT_CD = String.Empty
        OTHER3_MNGSTATUS_CD = String.Empty
        SPARE01 = String.Empty
        SPARE02 = String.Empty
        SPARE03 = String.Empty
    End Sub

#Region " IDisposable Support "
    ''' <summary>
    ''' After this runs with disposing=True, the fields hold Nothing and not String.Empty, so code
    ''' that reads a disposed record must allow for Nothing.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposedValue comes from the base class; once it is set, a repeated Dispose skips the
        ' field reset but still reaches the base call below.
        If Not Me.disposedValue Then
            ' Fields are released only on an explicit Dispose; when disposing is False, this
            ' method touches only the base class.
            If disposing Then
                DATA_TYPE = Nothing
                PATIENT_NO = Nothing
                DEPT_CD = Nothing
                HSP_DT = Nothing
                RECORD_COUNT = Nothing
                RECORD_RECEIPT_DT = Nothing
                RECORD_RECIPIENT_CD = Nothing
                RECORD_KEEPLCT_CD = Nothing
                RECORD_ARG_STATUS_CD = Nothing
                RECORD_MNGSTATUS_CD = Nothing
                SUMMARY_COUNT = Nothing
                SUMMARY_RECEIPT_DT = Nothing
                SUMMARY_KEEPLCT_CD = Nothing
                SUMMARY_MAKER_CD = Nothing
                SUMMARY_MNGSTATUS_CD = Nothing
                OTHER1_COUNT = Nothing
                OTHER1_RECEIPT_DT = Nothing
                OTHER1_KEEPLCT_CD = Nothing
                OTHER1_MNGSTATUS_CD = Nothing
                OTHER2_COUNT = Nothing
                OTHER2_RECEIPT_DT = Nothing
                OTHER2_KEEPLCT_CD = Nothing
                OTHER2_MNGSTATUS_CD = Nothing
                OTHER3_COUNT = Nothing
                OTHER3_RECEIPT_DT = Nothing
                OTHER3_KEEPLCT_CD = Nothing
                OTHER3_MNGSTATUS_CD = Nothing
                SPARE01 = Nothing
                SPARE02 = Nothing
                SPARE03 = Nothing
            End If
        End If
        ' Reached on every path, including repeated calls and disposing=False, so the base class
        ' can always run its own cleanup after this class's fields are released.
        MyBase.Dispose(disposing)
    End Sub
#End Region

End Class
''' <summary>
''' Stores one lending entry. Its lifecycle matches the class above: New calls clear, clear resets
''' the base state first, and Dispose nulls the fields before calling the base Dispose.
''' </summary>
Public NotInheritable Class clsRALMEVO_MTT_IMP_LOG_LEND
    Inherits clsRALMEVO_IMP_LOG


    ''' <summary>
    ''' データタイプ
    ''' </summary>
    Public Property DATA_TYPE As String

    ''' <summary>
    ''' 患者番号
    ''' </summary>
    Public Property PATIENT_NO As String

    ''' <summary>
    ''' 診療科コード
    ''' </summary>
    Public Property DEPT_CD As String

    ''' <summary>
    ''' 入院日
    ''' </summary>
    Public Property HSP_DT As String

    ''' <summary>
    ''' 貸出項目
    ''' </summary>
    Public Property LENDITEM_CD As String

    ''' <summary>
    ''' 貸出目的
    ''' </summary>
    Public Property LENDAIM_CD As String

    ''' <summary>
    ''' 貸出部署
    ''' </summary>
    Public Property LCT_CD As String

    ''' <summary>
    ''' 貸出日
    ''' </summary>
    Public Property ISSUE_DT As String

    ''' <summary>
    ''' 返却予定日
    ''' </summary>
    Public Property EXPECTBACK_DT As String

    ''' <summary>
    ''' 督促日
    ''' </summary>
    Public Property URGEDBACK_DT As String

    ''' <summary>
    ''' 返却日
    ''' </summary>
    Public Property BACK_DT As String

    ''' <summary>
    ''' 借用者区分
    ''' </summary>
    Public Property BORROWER_DIV As String

    ''' <summary>
    ''' 借用者コード
    ''' </summary>
    Public Property BORROWER_CD As String

    ''' <summary>
    ''' 借用者名
    ''' </summary>
    Public Property BORROWER_NM As String

    ''' <summary>
    ''' 持出者区分
    ''' </summary>
    Public Property TAKER_DIV As String

    ''' <summary>
    ''' 持出者コード
    ''' </summary>
    Public Property TAKER_CD As String

    ''' <summary>
    ''' 持出者名
    ''' </summary>
    Public Property TAKER_NM As String

    ''' <summary>
    ''' 貸出担当（該当者）コード
    ''' </summary>
    Public Property LENDCLERK_CD As String

    ''' <summary>
    ''' 返却担当（該当者）コード
    ''' </summary>
    Public Property BACKCLERK_CD As String

    ''' <summary>
    ''' 備考
    ''' </summary>
    Public Property REMARKS As String

    ''' <summary>
    ''' 予備１
    ''' </summary>
    Public Property SPARE01 As String

    ''' <summary>
    ''' 予備２
    ''' </summary>
    Public Property SPARE02 As String

    ''' <summary>
    ''' 予備３
    ''' </summary>
    Public Property SPARE03 As String

    ''' <summary>
    ''' 予備４
    ''' </summary>
    Public Property SPARE04 As String


    ''' <summary>
    ''' 予備５
    ''' </summary>
    Public Property SPARE05 As String

    ''' <summary>
    ''' As in the class above, this constructor starts every property at String.Empty and not
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' clear resolves to this class's override, since the class cannot be subclassed.
        clear()
    End Sub

    ''' <summary>
    ''' Resets all twenty-five fields of this class after the base reset, including five spare slots
    ''' where the class above has three.
    ''' </summary>
    Public Overrides Sub clear()
        MyBase.clear()

        ' All the dates below (issue, expected return, reminder, return) are plain strings, so an
        ' empty BACK_DT is just "" and carries no date value.
        DATA_TYPE = String.Empty
        PATIENT_NO = String.Empty
        DEPT_CD = String.Empty
        HSP_DT = String.Empty
        LENDITEM_CD = String.Empty
        LENDAIM_CD = String.Empty
        LCT_CD = String.Empty
        ISSUE_DT = String.Empty
        EXPECTBACK_DT = String.Empty
        URGEDBACK_DT = String.Empty
        BACK_DT = String.Empty
        ' Borrower and taker each come as a division, code and name triple, and each part is
        ' cleared on its own.
        BORROWER_DIV = String.Empty
        BORROWER_CD = String.Empty
        BORROWER_NM = String.Empty
        TAKER_DIV = String.Empty
        TAKER_CD = String.Empty
        TAKER_NM = String.Empty
        LENDCLERK_CD = String.Empty
        BACKCLERK_CD = String.Empty
        REMARKS = String.Empty
        SPARE01 = String.Empty
        SPARE02 = String.Empty
        SPARE03 = String.Empty
        SPARE04 = String.Empty
        SPARE05 = String.Empty
    End Sub

#Region " IDisposable Support "
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Uses the same base-owned disposedValue guard as the class above, so a second Dispose
        ' does not reset these fields again.
        If Not Me.disposedValue Then
            If disposing Then
                ' Setting the fields to Nothing differs from clear's String.Empty; calling clear
                ' after Dispose would bring back empty strings.
                DATA_TYPE = Nothing
                PATIENT_NO = Nothing
                DEPT_CD = Nothing
                HSP_DT = Nothing
                LENDITEM_CD = Nothing
                LENDAIM_CD = Nothing
                LCT_CD = Nothing
                ISSUE_DT = Nothing
                EXPECTBACK_DT = Nothing
                URGEDBACK_DT = Nothing
                BACK_DT = Nothing
                BORROWER_DIV = Nothing
                BORROWER_CD = Nothing
                BORROWER_NM = Nothing
                TAKER_DIV = Nothing
                TAKER_CD = Nothing
                TAKER_NM = Nothing
                LENDCLERK_CD = Nothing
                BACKCLERK_CD = Nothing
                REMARKS = Nothing
                SPARE01 = Nothing
                SPARE02 = Nothing
                SPARE03 = Nothing
                SPARE04 = Nothing
                SPARE05 = Nothing
            End If
        End If
        ' As in the class above, the base Dispose runs on every call, whatever the values of
        ' disposing and disposedValue.
        MyBase.Dispose(disposing)
    End Sub
#End Region

End Class
