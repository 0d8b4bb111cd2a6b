''' <summary>
''' 受領貸出・督促画面の基底フォーム（見出し・検索/閉じる・エラー一覧）。
''' 各画面(ZALVANO010F010/020F010/020F020/010F100)が使う部品から書き起こしたもの。
''' </summary>
Partial Public Class ZALVANO000F010
    Inherits TELREMEX.frmBase

    ''' <summary>動作モード（011_MSR の一覧メニューが 1～6 を渡す）</summary>
    Public Enum Enum_ExeMode
        ''' <summary>
        ''' None is the default value and is not among the values 1 to 6 that the menu passes.
        ''' </summary>
        None = 0
        Receipt = 1         '受領
        Lend = 2            '貸出
        Back = 3            '返却
        Update = 4          '更新
        eUrgedReturn = 5    '返納督促
        eUrgedBack = 6      '返却督促
    End Enum

    Protected Const C_DEADLOCK_RETRY As Integer = 3         'デッドロック発生時の再実行回数
    Protected Const C_OPENING As String = "【"
    Protected Const C_STARTING As String = "】 START"
    Protected Const CST_ZALVANO010F010_ID As String = "ZALVANO010F010"
    Protected Const CST_ZALVANO020F010_ID As String = "ZALVANO020F010"
    Protected Const CST_ZALVANO030F020_ID As String = "ZALVANO030F020"

    'グリッドの色
    Protected CR_DEFAULTBACKCOLOR As Color = Color.White
    Protected CR_DEFAULTFORECOLOR As Color = Color.Black
    Protected CR_DISABLEFORECOLOR As Color = Color.Gray
    Protected CR_UPDATEDBACKCOLOR As Color = Color.LightSkyBlue
    Protected CR_UPDATEERRORBACKCOLOR As Color = Color.LightCoral
    Protected CR_CHKDISABLEDFORECOLOR As Color? = Color.DarkGray

    ''' <summary>
    ''' This is the same default that the setter falls back to.
    ''' </summary>
    Private _title As String = "処理名称"
    Private _dtZALVANOErr As New DataTable
    Private _lendItems As ArrayList = Nothing

    <System.ComponentModel.Browsable(True), _
     System.ComponentModel.DefaultValue("処理名称"), _
     System.ComponentModel.Category("カスタムプロパティ")> _
    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            ' An empty or Nothing title falls back to the default, so the heading label and window
            ' caption are never left blank.
            If String.IsNullOrEmpty(value) Then value = "処理名称"
            _title = value
            lbl002ZALVANO000F010.Text = _title
            Me.Text = _title
        End Set
    End Property

    '終了処理
    Public Overridable Sub EndProc()
        log(TELREMEX.clsSysMst.logLevel.NRM, "EndProc", "終了処理 START")
        ' Turning validation off keeps an invalid control from cancelling Close.
        Me.AutoValidate = Windows.Forms.AutoValidate.Disable
        Me.Close()
    End Sub

    'Ｆ１２キー押下
    Public Overrides Function F12KeyProc() As Boolean
        EndProc()
        Return True
    End Function

#Region "エラー一覧"

    ''' <summary>エラー一覧（ZALVANO010F100）に出す行を追加する</summary>
    Public Sub addZALVANO_ErrList(ByVal pCode As String, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer,
                                  ByVal pChNo As Integer, ByVal pLendItemCd As Integer, ByVal ParamArray pPrm() As String)
        ' The history text is built from both numbers; stay 12 with department history 3 gives "12
        ' - 3". The item code is turned into its short name.
        addErrRow(pCode, pPatientNo, pHspHistoryNo & " - " & pChNo, getLendItemRnm(pLendItemCd), pPrm)
    End Sub

    ''' <summary>貸出物を持たない行のエラーを追加する</summary>
    Public Sub addZALVANO_NoneLentItem_ErrList(ByVal pCode As String, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer,
                                               ByVal pChNo As Integer, ByVal ParamArray pPrm() As String)
        addErrRow(pCode, pPatientNo, pHspHistoryNo & " - " & pChNo, String.Empty, pPrm)
    End Sub

    Private Sub addErrRow(ByVal pCode As String, ByVal pPatientNo As String, ByVal pHistory As String,
                          ByVal pLendItemRnm As String, ByVal pPrm() As String)
        ' The columns are created when the first error is added, with names taken from
        ' sqlZALVANO010F100; Columns.Add(name) gives each one the String type.
        If _dtZALVANOErr.Columns.Count = 0 Then
            For Each c As String In New String() {sqlZALVANO010F100.itmERR_NO, sqlZALVANO010F100.itmERR_PATIENT_NO,
                                                  sqlZALVANO010F100.itmERR_HISTORY_NO, sqlZALVANO010F100.itmERR_LENDITEM_RNM,
                                                  sqlZALVANO010F100.itmERR_MSG, sqlZALVANO010F100.itmERR_CD}
                _dtZALVANOErr.Columns.Add(c)
            Next
        End If
        Dim dr As DataRow = _dtZALVANOErr.NewRow
        ' Numbers start at 1 from the current row count, and start at 1 again after
        ' backZALVANO_Err clears the list.
        dr(sqlZALVANO010F100.itmERR_NO) = _dtZALVANOErr.Rows.Count + 1
        dr(sqlZALVANO010F100.itmERR_PATIENT_NO) = pPatientNo
        dr(sqlZALVANO010F100.itmERR_HISTORY_NO) = pHistory
        dr(sqlZALVANO010F100.itmERR_LENDITEM_RNM) = pLendItemRnm
        dr(sqlZALVANO010F100.itmERR_MSG) = getMsg(pCode, pPrm)
        dr(sqlZALVANO010F100.itmERR_CD) = pCode
        log(TELREMEX.clsSysMst.logLevel.DBG, "addZALVANO_ErrList", pCode & "," & pPatientNo & "," & pHistory & "," & dr(sqlZALVANO010F100.itmERR_MSG).ToString)
        _dtZALVANOErr.Rows.Add(dr)
    End Sub

    Private Function getLendItemRnm(ByVal pLendItemCd As Integer) As String
        ' The lent-item master is read once and cached for the life of the form; each later lookup
        ' searches the cached list.
        If _lendItems Is Nothing Then _lendItems = New BRIVIVEL.clsMTM_LENDITEM().getAll()
        Dim itm As BRIVIVEL.datMTM_LENDITEM = New BRIVIVEL.clsMTM_LENDITEM().getLendItem_Rec(_lendItems, CType(pLendItemCd, TELREMEX.clsConst.Enum_Lenditem))
        ' An unknown code is shown as its number, so code 7 appears as "7".
        Return If(itm Is Nothing, CStr(pLendItemCd), itm.LENDITEM_RNM)
    End Function

    ''' <summary>エラー件数</summary>
    Public Function getZALVANO_ErrCount() As Integer
        Return _dtZALVANOErr.Rows.Count
    End Function

    ''' <summary>エラー一覧画面を開く。pMsgOut: 閉じたとき OK(True)/CANSEL(False) を返す</summary>
    Public Sub nextZALVANO_ErrForm(ByVal pMsgOut As Boolean)
        ' A copy is passed, so clearing the list after returning does not empty the rows the error
        ' screen is showing.
        Call nextForm(New ZALVANO010F100(_dtZALVANOErr.Copy(), pMsgOut))
    End Sub

    ''' <summary>エラー一覧を空にする（エラー一覧画面から戻ったとき、例外時）</summary>
    Public Sub backZALVANO_Err()
        ' Clear removes the rows but keeps the columns, so the next addErrRow does not add them
        ' again.
        _dtZALVANOErr.Clear()
        Me.Enabled = True
    End Sub

#End Region

End Class

''' <summary>頭書き（XTM_PREMISES）の識別番号：BRIVIVEL050F010 を開くときの番号と同じ</summary>
Public Enum Enum_PremisesType
    ReceiptNormal = 1   '受領一覧
    LendNormal = 2      '貸出一覧
    BackNormal = 3      '返却一覧
    Receipt = 4         '受領（更新）一覧
    LendUpdate = 5      '貸出更新一覧
End Enum

''' <summary>XTM_ENV の使用区分（0:使用しない 1:使用する）</summary>
Public Enum Enum_UseDiv
    NOTUSE = 0
    USE = 1
End Enum

''' <summary>XTM_ENV の表示・有効区分（0:無効 1:有効）</summary>
Public Enum Enum_DisableMode
    Disabled = 0
    Enabled = 1
End Enum
