' Lets the user pick up to five sort columns for a DataGridView supplied by the caller, each
' ascending or descending, and hands the resulting sort expression back to the owner form. On
' load, every combo is bound to its own copy of a key/value table built from the grid's columns.
' Optional fixed entries are then placed into the first slots and locked. Confirming by button or
' F7 runs UpdProc, which calls chkData to validate and to build the expression into
' _deReturn.Value through getSortItm, then marks the result OK before ending. Whenever the form
' closes, FormClosing reports _deReturn and the result code to the owner through backForm, using
' CANSEL when nothing was confirmed.
Imports System.Reflection
Imports TELREMEX
Imports XCM.clsComFnc

Partial Public Class BRIVIVEL020F010
  Inherits BRIVIVEL000F010

#Region "定数"
#End Region

#Region "変数"
  ''' <summary>
  ''' The three arrays are parallel: index i names the combo, the ascending radio and the descending
  ''' radio of sort priority i, so their order and length must stay matched; setSortValue reads all
  ''' three, and chkData reads ctlCombo.
  ''' </summary>
  Private ctlCombo As String() = {"cmb002BRIVIVEL020F010", "cmb006BRIVIVEL020F010", "cmb010BRIVIVEL020F010", "cmb014BRIVIVEL020F010", "cmb018BRIVIVEL020F010"}
  Private ctlRdoAsc As String() = {"rdo003BRIVIVEL020F010", "rdo007BRIVIVEL020F010", "rdo011BRIVIVEL020F010", "rdo015BRIVIVEL020F010", "rdo019BRIVIVEL020F010"}
  Private ctlRdoDesc As String() = {"rdo004BRIVIVEL020F010", "rdo008BRIVIVEL020F010", "rdo012BRIVIVEL020F010", "rdo016BRIVIVEL020F010", "rdo020BRIVIVEL020F010"}

  ''' <summary>
  ''' Result handed to the owner: Key is set to the form name on load, and Value receives the final
  ''' sort expression only when chkData succeeds.
  ''' </summary>
  Private _deReturn As DictionaryEntry
  Private _pDataGridView As DataGridView
  ''' <summary>
  ''' Stays NONE unless a confirm succeeds; FormClosing turns NONE into CANSEL.
  ''' </summary>
  Private _fret As frmBase.Enum_FormReturn = frmBase.Enum_FormReturn.NONE
  Private _OwnerForm As frmBase
  ''' <summary>
  ''' Ordered pairs of column key and display text that are forced into the leading sort slots;
  ''' Nothing means there are no fixed columns.
  ''' </summary>
  Private _pFixedValue As System.Collections.Specialized.OrderedDictionary
  ''' <summary>
  ''' Optional; when it holds an entry for a selected key, getSortItm expands that key into several
  ''' columns.
  ''' </summary>
  Private _cliGridSort As clsGridSort = Nothing
#End Region

#Region "プロパティ"
#End Region

#Region "コンストラクタ"
  ''' <summary>
  ''' Used when no columns are fixed, so Load skips setSortValue.
  ''' </summary>
  Public Sub New(pDataGridView As DataGridView, Optional pcliGridSort As clsGridSort = Nothing)

    ' この呼び出しは、Windows フォーム デザイナで必要です。
    InitializeComponent()

    ' InitializeComponent() 呼び出しの後で初期化を追加
    _pDataGridView = pDataGridView
    _pFixedValue = Nothing
    _cliGridSort = pcliGridSort
  End Sub

  ''' <summary>
  ''' Entries of pFixedValue fill the sort slots in order, with the first entry going into the top
  ''' slot.
  ''' </summary>
  Public Sub New(pDataGridView As DataGridView, pFixedValue As System.Collections.Specialized.OrderedDictionary, Optional pcliGridSort As clsGridSort = Nothing)

    ' この呼び出しは、Windows フォーム デザイナで必要です。
    InitializeComponent()

    ' InitializeComponent() 呼び出しの後で初期化を追加
    _pDataGridView = pDataGridView
    _pFixedValue = pFixedValue
    _cliGridSort = pcliGridSort
  End Sub
#End Region

#Region "イベント"
  '-------------------------------------------------------------
  '機能: イベント定義＿初期表示
  '-------------------------------------------------------------
  Private Sub BRIVIVEL020F010_Load(sender As Object, e As System.EventArgs) Handles Me.Load
    log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "並び替え画面＿初期表示 Start")
    Dim pDtListData As DataTable
    Try
      '基本オブジェクト設定
      _OwnerForm = Me.Owner
      _deReturn.Key = Me.Name
      ' The combos and the duplicate check all depend on this list.
      pDtListData = getDataTable()

      ' Each combo gets a separate Copy so that setSortValue can append a fixed key to one combo's
      ' list without it appearing in the others; SelectedIndex -1 starts every slot empty.
      cmb002BRIVIVEL020F010.DataSource = pDtListData.Copy
      cmb002BRIVIVEL020F010.DisplayMember = "value"
      cmb002BRIVIVEL020F010.DisplayMemberEx = "value"
      cmb002BRIVIVEL020F010.ValueMember = "key"
      cmb002BRIVIVEL020F010.SelectedIndex = -1
      cmb002BRIVIVEL020F010.setDropDownWidth()

      cmb006BRIVIVEL020F010.DataSource = pDtListData.Copy
      cmb006BRIVIVEL020F010.DisplayMember = "value"
      cmb006BRIVIVEL020F010.DisplayMemberEx = "value"
      cmb006BRIVIVEL020F010.ValueMember = "key"
      cmb006BRIVIVEL020F010.SelectedIndex = -1
      cmb006BRIVIVEL020F010.setDropDownWidth()

      cmb010BRIVIVEL020F010.DataSource = pDtListData.Copy
      cmb010BRIVIVEL020F010.DisplayMember = "value"
      cmb010BRIVIVEL020F010.DisplayMemberEx = "value"
      cmb010BRIVIVEL020F010.ValueMember = "key"
      cmb010BRIVIVEL020F010.SelectedIndex = -1
      cmb010BRIVIVEL020F010.setDropDownWidth()

      cmb014BRIVIVEL020F010.DataSource = pDtListData.Copy
      cmb014BRIVIVEL020F010.DisplayMember = "value"
      cmb014BRIVIVEL020F010.DisplayMemberEx = "value"
      cmb014BRIVIVEL020F010.ValueMember = "key"
      cmb014BRIVIVEL020F010.SelectedIndex = -1
      cmb014BRIVIVEL020F010.setDropDownWidth()

      cmb018BRIVIVEL020F010.DataSource = pDtListData.Copy
      cmb018BRIVIVEL020F010.DisplayMember = "value"
      cmb018BRIVIVEL020F010.DisplayMemberEx = "value"
      cmb018BRIVIVEL020F010.ValueMember = "key"
      cmb018BRIVIVEL020F010.SelectedIndex = -1
      cmb018BRIVIVEL020F010.setDropDownWidth()

      ' Runs after all combos are bound, because it reads and extends each combo's DataSource.
      If _pFixedValue IsNot Nothing Then
        Call setSortValue()
      End If

      ' Clears only the source table; the copies bound to the combos are unaffected.
      pDtListData.Clear()
    Catch ex As Exception
      ErrorProc(ex, True)
    Finally
      pDtListData = Nothing
    End Try
  End Sub
  '-------------------------------------------------------------
  '機能: フォームクラスクロースイベント
  '-------------------------------------------------------------
  Private Sub BRIVIVEL020F010_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "並び替え画面＿終了処理 Start")
    Try
      setCloseFlg()

      ' Closing by the close button, F12 or the window frame leaves _fret at NONE, so the owner
      ' receives CANSEL; only a successful UpdProc reports OK.
      If _fret = frmBase.Enum_FormReturn.NONE Then
        _OwnerForm.backForm(False, frmBase.Enum_FormReturn.CANSEL, _deReturn)
      Else
        _OwnerForm.backForm(False, _fret, _deReturn)
      End If
    Catch ex As Exception
      ErrorProc(ex, True)
    End Try
  End Sub
  '-------------------------------------------------------------
  '機能: 確定ボタン押下イベント
  '-------------------------------------------------------------
  Private Sub btn004BRIVIVEL000F010_Click(sender As Object, e As System.EventArgs) Handles btn004BRIVIVEL000F010.Click
    log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "確定ボタンクリック Start")
    Try
      UpdProc()
    Catch ex As Exception
      ErrorProc(ex, True)
    End Try
  End Sub
  '-------------------------------------------------------------
  '機能: 閉じるボタン押下イベント
  '-------------------------------------------------------------
  Private Sub btn005BRIVIVEL000F010_Click(sender As Object, e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click
    log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "閉じるボタンクリック Start")
    Try
      EndProc()
    Catch ex As Exception
      ErrorProc(ex, True)
    End Try
  End Sub
#End Region

#Region "メソッド"
  '-------------------------------------------------------------
  '機能: 確定処理
  '-------------------------------------------------------------
  Private Sub UpdProc()
    log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "確定処理 Start")
    Try

      ' _fret is set before EndProc so that FormClosing reports OK; when chkData fails, the form
      ' stays open and _fret is unchanged.
      If chkData() = True Then
        _fret = frmBase.Enum_FormReturn.OK
        EndProc()
      End If

    Catch ex As Exception
      Throw
    End Try
  End Sub
  '-------------------------------------------------------------
  '機能: 並べ替え一覧作成
  '-------------------------------------------------------------
  Private Function getDataTable() As DataTable
    log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "並べ替え一覧作成 Start")
    Dim _retDataTable As DataTable = Nothing
    Try
      Dim newRow As DataRow
      _retDataTable = New DataTable

      _retDataTable.Columns.Add("key")
      _retDataTable.Columns.Add("value")
      For Each col As DataGridViewColumn In _pDataGridView.Columns
        ' Columns lacking either a bound property or a header are left out. The key is the bound
        ' property name used in the sort expression, and the label prefers the tooltip over the
        ' header text.
        If String.IsNullOrEmpty(col.DataPropertyName) = False AndAlso String.IsNullOrEmpty(col.HeaderText) = False Then
          newRow = _retDataTable.NewRow
          newRow.Item("key") = col.DataPropertyName
          If String.IsNullOrEmpty(col.ToolTipText) = True Then
            newRow.Item("value") = col.HeaderText
          Else
            newRow.Item("value") = col.ToolTipText
          End If

          _retDataTable.Rows.Add(newRow)
        End If
      Next
    Catch ex As Exception
      Throw
    End Try

    Return _retDataTable
  End Function

  Private Function chkData() As Boolean
    log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "チェック処理 Start")

    Dim _rtn As Boolean = False
    Dim sortColumns As String = Nothing
    Try
      ' Nothing is checked or built if child validation fails.
      If Me.ValidateChildren() = True Then
        '同じソート項目を選択する場合
        For cmbCnt As Integer = 0 To ctlCombo.GetUpperBound(0)
          ' Every pair is compared once, earlier against later. Values are compared rather than
          ' positions, since a key appended to one combo's list may share its position with another.
          For cmbNextCnt As Integer = cmbCnt + 1 To ctlCombo.GetUpperBound(0)
            Dim findCtl As Control() = Me.Controls.Find(ctlCombo(cmbCnt), True)
            Dim findNextCtl As Control() = Me.Controls.Find(ctlCombo(cmbNextCnt), True)
            If 0 < findCtl.Length AndAlso 0 < findNextCtl.Length AndAlso 0 <= DirectCast(findCtl(0), BT_MultiComboBox).SelectedIndex AndAlso _
               0 <= DirectCast(findNextCtl(0), BT_MultiComboBox).SelectedIndex AndAlso Object.Equals(DirectCast(findCtl(0), BT_MultiComboBox).SelectedValue, DirectCast(findNextCtl(0), BT_MultiComboBox).SelectedValue) Then
              showMsg("E0037", New String() {"選択", findCtl(0).Text})
              Return False
            End If
          Next
        Next

        ' Slots are appended in priority order, and each slot's descending radio decides its
        ' direction; empty slots are skipped, so gaps between chosen slots are allowed.
        If 0 <= cmb002BRIVIVEL020F010.SelectedIndex Then
          sortColumns &= getSortItm(cmb002BRIVIVEL020F010.SelectedValue, rdo004BRIVIVEL020F010.Checked)
        End If
        If 0 <= cmb006BRIVIVEL020F010.SelectedIndex Then
          sortColumns &= getSortItm(cmb006BRIVIVEL020F010.SelectedValue, rdo008BRIVIVEL020F010.Checked)
        End If
        If 0 <= cmb010BRIVIVEL020F010.SelectedIndex Then
          sortColumns &= getSortItm(cmb010BRIVIVEL020F010.SelectedValue, rdo012BRIVIVEL020F010.Checked)
        End If
        If 0 <= cmb014BRIVIVEL020F010.SelectedIndex Then
          sortColumns &= getSortItm(cmb014BRIVIVEL020F010.SelectedValue, rdo016BRIVIVEL020F010.Checked)
        End If
        If 0 <= cmb018BRIVIVEL020F010.SelectedIndex Then
          sortColumns &= getSortItm(cmb018BRIVIVEL020F010.SelectedValue, rdo020BRIVIVEL020F010.Checked)
        End If

        ' If no slot is selected, sortColumns stays Nothing and False is returned without a
        ' message. Otherwise the trailing comma is dropped: slot A descending and slot B ascending
        ' give "A DESC,B," and then "A DESC,B".
        If sortColumns IsNot Nothing Then
          _deReturn.Value = sortColumns.Substring(0, sortColumns.Length - 1)

          _rtn = True
        End If
      End If
    Catch ex As Exception
      Throw
    End Try

    Return _rtn
  End Function


  '-------------------------------------------------------------
  '機能: 並べ替え一覧データ設定
  '-------------------------------------------------------------
  Private Function getSortItm(ByVal _selVal As Object, ByVal desc As Boolean) As String
    log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "選択したソート項目を取得 Start")
    Dim _retVal As String = Nothing
    Dim _alcolumns As ArrayList = Nothing
    Dim _ecolumns As DictionaryEntry
    Dim _element As Object
    Try
      ' Every returned piece ends with a comma, which chkData relies on when it strips the last
      ' character. When the grid sort holds a non-empty list for the key, each listed entry is
      ' emitted in list order instead of the key itself.
      If _cliGridSort IsNot Nothing AndAlso _cliGridSort.getItm(_selVal.ToString) IsNot Nothing Then
        '既にソートしているカラムの場合
        _alcolumns = _cliGridSort.getItm(_selVal.ToString)
        If TypeOf (_alcolumns) Is ArrayList AndAlso _alcolumns.Count <> 0 Then
          For Each _elements As Object In _alcolumns
            _ecolumns = DirectCast(_elements, DictionaryEntry)
            '順序選択が未選択の場合
            _element = _ecolumns.Value
            ' Entries with SortNone follow the slot's direction, while SortAsc and SortDesc keep
            ' their own direction whatever the slot says; an entry with any other value adds
            ' nothing.
            If _element = clsGridSort.Enum_SortType.SortNone Then
              If desc = True Then
                _retVal &= _ecolumns.Key & " DESC,"
              Else
                _retVal &= _ecolumns.Key & ","
              End If
            ElseIf _element = clsGridSort.Enum_SortType.SortAsc Then
              '昇順選択している場合
              _retVal &= _ecolumns.Key & ","
            ElseIf _element = clsGridSort.Enum_SortType.SortDesc Then
              _retVal &= _ecolumns.Key & " DESC,"
            End If

          Next

          Return _retVal
        End If
      End If
      '初めてソートをする場合
      Return _selVal.ToString & IIf(desc = True, " DESC,", ",")
    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' ソート項目の初期表示
  ''' </summary>
  Private Sub setSortValue()
    log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "固定項目の設定 Start")
    Dim clsComCls As clsCom = Nothing
    Try
      clsComCls = New clsCom

      Dim _cntCmb As Integer = 0
      For Each _ei As DictionaryEntry In _pFixedValue
        '優先項目を超える場合
        If ctlCombo.GetUpperBound(0) < _cntCmb Then
          Exit For
        End If

        Dim findCmb As Control() = Me.Controls.Find(ctlCombo(_cntCmb), True)
        Dim findAsc As Control() = Me.Controls.Find(ctlRdoAsc(_cntCmb), True)
        Dim findDesc As Control() = Me.Controls.Find(ctlRdoDesc(_cntCmb), True)
        ' If a slot's controls are not found, the entry is skipped, but _cntCmb still advances, so
        ' later entries keep their slot positions.
        If 0 < findCmb.Length AndAlso 0 < findAsc.Length AndAlso 0 < findDesc.Length Then
          Dim cmb As BT_MultiComboBox = findCmb(0)
          Dim asc As RadioButton = findAsc(0)
          Dim desc As RadioButton = findDesc(0)
          Dim _dTable As DataTable = cmb.DataSource
          ' Checks whether this combo's own list already has the key; if not, a row with the fixed
          ' entry's key and display text is appended and rebound so the key can be selected.
          If 0 = _dTable.Select("key = '" & clsComCls.getDtItmValue(_ei.Key.ToString) & "'").Length Then
            Dim _dRow As DataRow = _dTable.NewRow

            _dRow.Item("key") = _ei.Key.ToString
            _dRow.Item("value") = _ei.Value.ToString
            _dTable.Rows.Add(_dRow)
            _dTable.AcceptChanges()

            'データソースに再設定
            cmb.DataSource = _dTable
          End If
          ' Fixed slots are locked to ascending with both direction buttons disabled, so chkData
          ' builds them without DESC unless the grid sort list says otherwise.
          cmb.SelectedValue = _ei.Key.ToString
          '固定項目は入力不可にする
          cmb.CanInput = False

          asc.Checked = True
          asc.Enabled = False
          desc.Checked = False
          desc.Enabled = False
          _dTable = Nothing
        End If

        _cntCmb = _cntCmb + 1
      Next
    Catch ex As Exception
      Throw
    Finally
      clsComCls = Nothing
    End Try
  End Sub
  '-------------------------------------------------------------
  '機能: Ｆ７キー押下時処理
  '-------------------------------------------------------------
  Public Overrides Function F7KeyProc() As Boolean
    log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "Ｆ７キー押下 Start")
    Try
      Call MyBase.F7KeyProc()

      '登録
      Call UpdProc()
      ' Returns True whether or not validation passed; on a failed check the form stays open.
      Return True
    Catch ex As Exception
      Throw
    End Try
  End Function
  '-------------------------------------------------------------
  '機能: Ｆ１２キー押下時処理
  '-------------------------------------------------------------
  Public Overrides Function F12KeyProc() As Boolean
    log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "Ｆ１２キー押下 Start")
    Try
      Call MyBase.F12KeyProc()

      ' Same exit path as the close button, so the owner gets CANSEL unless a confirm has already
      ' set _fret.
      Call EndProc()
      Return True
    Catch ex As Exception
      Throw
    End Try
  End Function
#End Region

End Class
