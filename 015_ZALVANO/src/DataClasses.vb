Option Explicit On


'DB更新用パラメータクラス
Public NotInheritable Class clsDBparam
    ''' <summary>
    ''' Parameter name as given to the database helper, with its prefix if the SQL text uses
    ''' one.
    ''' </summary>
    Public ParameterName As String 'パラメータ名
    ''' <summary>
    ''' Type code from the database helper's own enumeration; this class only stores it and does no
    ''' check that ItemValue's text fits the type.
    ''' </summary>
    Public ItemType As TELREMEX.clsDB.Enum_dbType   'SQLDBType
    ''' <summary>
    ''' The value is always held as a string, whatever ItemType says, so any conversion is left
    ''' to the caller.
    ''' </summary>
    Public ItemValue As String  'パラメータ値

    '# コンストラクタ(パラメータ値初期化)
    Public Sub New(ByVal ParamName As String, ByVal IType As TELREMEX.clsDB.Enum_dbType, ByVal Value As String)
        ' The constructor copies its three arguments into the public fields unchanged, with no
        ' validation, so Nothing or an empty name is kept as given, and every field can still be
        ' reassigned afterwards.
        Me.ParameterName = ParamName
        Me.ItemType = IType
        Me.ItemValue = Value

    End Sub
End Class

'退院時のみ処理対象クラス
Public NotInheritable Class clsSummaryOnly
    ''' <summary>
    ''' The field defaults are always replaced, because the only constructor assigns all three
    ''' fields.
    ''' </summary>
    Public strPatient_No As String = Nothing
    Public iHsp_History_No As Integer = 0
    Public iCh_No As Integer = 0

    '# コンストラクタ(プロパティ初期化)
    Public Sub New(ByVal Patient_No As String, ByVal Hsp_History_No As Integer, ByVal Ch_No As Integer)
        ' Arguments are stored as given; nothing checks that the patient number is non-empty or
        ' that the two integers are positive.
        Me.strPatient_No = Patient_No
        Me.iHsp_History_No = Hsp_History_No
        Me.iCh_No = Ch_No
    End Sub
End Class

'検査のみ処理対象クラス
Public NotInheritable Class clsInspect
    ''' <summary>
    ''' Holds the same three keys as clsSummaryOnly plus a lend item code; the two classes share no
    ''' base type, so code handling both must read each one's fields separately.
    ''' </summary>
    Public strPatient_No As String = Nothing
    Public iHsp_History_No As Integer = 0
    Public iCh_No As Integer = 0
    Public strLendItem_Cd As String = Nothing

    '# コンストラクタ(プロパティ初期化)
    Public Sub New(ByVal Patient_No As String, ByVal Hsp_History_No As Integer, ByVal Ch_No As Integer, ByVal LendItem_Cd As String)
        ' As in clsSummaryOnly, all four arguments are stored unchecked, and the defaults above
        ' are always overwritten.
        Me.strPatient_No = Patient_No
        Me.iHsp_History_No = Hsp_History_No
        Me.iCh_No = Ch_No
        Me.strLendItem_Cd = LendItem_Cd
    End Sub
End Class

''' <summary>
''' Header values for five lend item groups: RECORD, SUMMARY and OTHER1 to OTHER3. Each group
''' has its own code and name fields. Counts and dates are held as strings, and only DATA_COUNT
''' and PREMISES are integers.
''' </summary>
Public NotInheritable Class datReceiptHeader

    ''' <summary>
    ''' Group numbers map to field prefixes in order: 1 RECORD, 2 SUMMARY, 3 OTHER1, 4 OTHER2, 5
    ''' OTHER3, so LENDITEM_CD4 heads the OTHER2 fields.
    ''' </summary>
    Public LENDITEM_CD1 As String = Nothing
    Public LENDITEM_NM1 As String = Nothing
    Public RECORD_COUNT As String = Nothing
    Public RECORD_RECEIPT_DT As String = Nothing
    ''' <summary>
    ''' Only the RECORD group has the RECIPIENT and ARG_STATUS fields; the other four groups have
    ''' neither.
    ''' </summary>
    Public RECORD_RECIPIENT_CD As String = Nothing
    Public RECORD_RECIPIENT_NM As String = Nothing
    Public RECORD_KEEPLCT_CD As String = Nothing
    Public RECORD_KEEPLCT_NM As String = Nothing
    Public RECORD_KEEPLCT_RNM As String = Nothing
    Public RECORD_ARG_STATUS_CD As String = Nothing
    Public RECORD_ARG_STATUS_NM As String = Nothing
    Public RECORD_ARG_STATUS_RNM As String = Nothing
    ''' <summary>
    ''' Each MNGSTATUS and KEEPLCT value comes as a code, name and RNM triple, a pattern repeated in
    ''' every group.
    ''' </summary>
    Public RECORD_MNGSTATUS_CD As String = Nothing
    Public RECORD_MNGSTATUS_NM As String = Nothing
    Public RECORD_MNGSTATUS_RNM As String = Nothing
    Public LENDITEM_CD2 As String = Nothing
    Public LENDITEM_NM2 As String = Nothing
    Public SUMMARY_COUNT As String = Nothing
    Public SUMMARY_RECEIPT_DT As String = Nothing
    Public SUMMARY_KEEPLCT_CD As String = Nothing
    Public SUMMARY_KEEPLCT_NM As String = Nothing
    Public SUMMARY_KEEPLCT_RNM As String = Nothing
    Public SUMMARY_MNGSTATUS_CD As String = Nothing
    Public SUMMARY_MNGSTATUS_NM As String = Nothing
    Public SUMMARY_MNGSTATUS_RNM As String = Nothing
    ''' <summary>
    ''' MAKER and APPROVAL_DT fields exist only in the SUMMARY group.
    ''' </summary>
    Public SUMMARY_MAKER_CD As String = Nothing
    Public SUMMARY_MAKER_NM As String = Nothing
    Public SUMMARY_APPROVAL_DT As String = Nothing
    Public LENDITEM_CD3 As String = Nothing
    Public LENDITEM_NM3 As String = Nothing
    ''' <summary>
    ''' OTHER1, OTHER2 and OTHER3 share one eight-field layout: count, receipt date, then the
    ''' KEEPLCT and MNGSTATUS triples, so code for one group can be copied for another by changing
    ''' the prefix.
    ''' </summary>
    Public OTHER1_COUNT As String = Nothing
    Public OTHER1_RECEIPT_DT As String = Nothing
    Public OTHER1_KEEPLCT_CD As String = Nothing
    Public OTHER1_KEEPLCT_NM As String = Nothing
    Public OTHER1_KEEPLCT_RNM As String = Nothing
    Public OTHER1_MNGSTATUS_CD As String = Nothing
    Public OTHER1_MNGSTATUS_NM As String = Nothing
    Public OTHER1_MNGSTATUS_RNM As String = Nothing
    Public LENDITEM_CD4 As String = Nothing
    Public LENDITEM_NM4 As String = Nothing
    Public OTHER2_COUNT As String = Nothing
    Public OTHER2_RECEIPT_DT As String = Nothing
    Public OTHER2_KEEPLCT_CD As String = Nothing
    Public OTHER2_KEEPLCT_NM As String = Nothing
    Public OTHER2_KEEPLCT_RNM As String = Nothing
    Public OTHER2_MNGSTATUS_CD As String = Nothing
    Public OTHER2_MNGSTATUS_NM As String = Nothing
    Public OTHER2_MNGSTATUS_RNM As String = Nothing
    Public LENDITEM_CD5 As String = Nothing
    Public LENDITEM_NM5 As String = Nothing
    Public OTHER3_COUNT As String = Nothing
    Public OTHER3_RECEIPT_DT As String = Nothing
    Public OTHER3_KEEPLCT_CD As String = Nothing
    Public OTHER3_KEEPLCT_NM As String = Nothing
    Public OTHER3_KEEPLCT_RNM As String = Nothing
    Public OTHER3_MNGSTATUS_CD As String = Nothing
    Public OTHER3_MNGSTATUS_NM As String = Nothing
    Public OTHER3_MNGSTATUS_RNM As String = Nothing
    ''' <summary>
    ''' Unlike the string fields, these two start at 0, so they are never Nothing.
    ''' </summary>
    Public DATA_COUNT As Integer = 0
    Public PREMISES As Integer = 0
    ''' <summary>
    ''' These three fields and the two integers above have the same names and types in
    ''' datLendHeader.
    ''' </summary>
    Public TITLE As String = Nothing
    Public DPM_NM As String = Nothing
    Public BYOREKI_NO_TITLE As String = Nothing
End Class

''' <summary>
''' Header values for a single lend slip. Each coded field is paired with its display name, and
''' some also have an RNM field.
''' </summary>
Public NotInheritable Class datLendHeader
    ''' <summary>
    ''' Every string field starts as Nothing, so a field that was never set reads as Nothing rather
    ''' than as an empty string.
    ''' </summary>
    Public SLIP_CD As String = Nothing
    Public LENDAIM_CD As String = Nothing
    Public LENDAIM_NM As String = Nothing
    Public LENDAIM_RNM As String = Nothing
    Public LCT_CD As String = Nothing
    Public LCT_NM As String = Nothing
    Public LCT_RNM As String = Nothing
    Public ISSUE_DT As String = Nothing
    Public EXPECTBACK_DT As String = Nothing
    ''' <summary>
    ''' BORROWER and TAKER each have a DIV code with its DIV_NM and a CD with its NM, four fields
    ''' apiece, and neither has an RNM field.
    ''' </summary>
    Public BORROWER_DIV As String = Nothing
    Public BORROWER_DIV_NM As String = Nothing
    Public BORROWER_CD As String = Nothing
    Public BORROWER_NM As String = Nothing
    Public TAKER_DIV As String = Nothing
    Public TAKER_DIV_NM As String = Nothing
    Public TAKER_CD As String = Nothing
    Public TAKER_NM As String = Nothing
    Public LENDCLERK_CD As String = Nothing
    Public LENDCLERK_NM As String = Nothing
    Public REMARKS As String = Nothing
    ''' <summary>
    ''' Of these trailing fields, STATUS is the only one absent from datReceiptHeader.
    ''' </summary>
    Public DATA_COUNT As Integer = 0
    Public PREMISES As Integer = 0
    Public TITLE As String = Nothing
    Public DPM_NM As String = Nothing
    Public BYOREKI_NO_TITLE As String = Nothing
    ''' <summary>
    ''' STATUS is a lone string with no paired name or code field.
    ''' </summary>
    Public STATUS As String = Nothing
End Class
