' Sets up a screen panel built on MSR000C030: on load it sets up the search lists, fills every
' combo box with master data, restores any data the caller saved, and moves focus to the first tab
' page present. The twelve staff buttons share one click handler, which passes the combo box
' paired with the clicked button to StaffFormProc. setFocus runs at the end of Load, after the
' combos have their lists. Errors in either event handler go to the top-level frmBase's ErrorProc
' instead of leaving the handler.
Imports TELREMEX
Imports TELREMEX.clsConst
Imports TELREMEX.clsDB
Imports XCM.clsException
Imports XCM.clsLanguage
Imports TELREMEX.clsSysMst
Imports XCM.f_Img2PDF_CLR
Imports TELREMEX.frmBase
Imports BRIVIVEL
Imports BRIVIVEL.clsComboCom

Partial Public Class MSR010C090
  Inherits MSR.MSR000C030

#Region "Event"
  ''' <summary>
  ''' MSR010C090_Load
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  Private Sub MSR010C090_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' The Windows Forms designer also raises Load, so this exits early there and skips the
    ' database access and data binding below.
    If Me.DesignMode = True Then Exit Sub

    CType(Me.TopLevelControl, frmBase).log(logLevel.DBG, "MSR010C090_Load", "コントロールロード START")
    Try
      ' コントロールの設定
      Call setSearchList(CONTROLS_001)
      Call setSearchList(CONTROLS_002)
      Call setSearchList(CONTROLS_003)
      ' コンボボックスにデータをバインドする
      Dim comCom As New clsComboCom
      Dim dtData As DataTable
      ' The inner Try/Finally only clears the local references; any exception still reaches the
      ' outer Catch, which passes it to ErrorProc.
      Try
        ' マスタテーブルから取得
        ' -- 一致条件
        dtData = getNotMatch()
        ' Each combo gets its own DataTable.Copy rather than the shared table. Combos bound to the
        ' same source object under one BindingContext would share a position, so picking a value
        ' in one would change the others. Because the copies do not depend on the original,
        ' disposing the original afterwards leaves the lists filled.
        CType(cmb013MSR010C090, ComboBox).DataSource = dtData.Copy
        CType(cmb017MSR010C090, ComboBox).DataSource = dtData.Copy
        CType(cmb023MSR010C090, ComboBox).DataSource = dtData.Copy
        CType(cmb094MSR010C090, ComboBox).DataSource = dtData.Copy
        CType(cmb098MSR010C090, ComboBox).DataSource = dtData.Copy
        CType(cmb104MSR010C090, ComboBox).DataSource = dtData.Copy
        CType(cmb175MSR010C090, ComboBox).DataSource = dtData.Copy
        CType(cmb179MSR010C090, ComboBox).DataSource = dtData.Copy
        CType(cmb185MSR010C090, ComboBox).DataSource = dtData.Copy
        ' 使用後破棄
        dtData.Dispose() : dtData = Nothing
        ' マスタテーブルから取得
        Using db As New clsDB(ctlConfigData, False)
          ' -- 科目
          dtData = comCom.getCombo(db, Enum_ComboType.Enum_M_LendItemMngStatus_3)
          ' Every getCombo call uses the single clsDB opened by the Using block, and End Using
          ' releases it even if one of the lookups throws.
          CType(cmb011MSR010C090, ComboBox).DataSource = dtData.Copy
          ' 使用後破棄
          dtData.Dispose() : dtData = Nothing
          ' -- 子科目
          dtData = comCom.getCombo(db, Enum_ComboType.Enum_M_LendItemKeepLct_3)
          CType(cmb015MSR010C090, ComboBox).DataSource = dtData.Copy
          ' 使用後破棄
          dtData.Dispose() : dtData = Nothing
          ' -- 工事
          dtData = comCom.getCombo(db, Enum_ComboType.Enum_M_LendItemMngStatus_4)
          CType(cmb092MSR010C090, ComboBox).DataSource = dtData.Copy
          ' 使用後破棄
          dtData.Dispose() : dtData = Nothing
          ' -- 子工事
          dtData = comCom.getCombo(db, Enum_ComboType.Enum_M_LendItemKeepLct_4)
          CType(cmb096MSR010C090, ComboBox).DataSource = dtData.Copy
          ' 使用後破棄
          dtData.Dispose() : dtData = Nothing
          ' -- 補助科目
          dtData = comCom.getCombo(db, Enum_ComboType.Enum_M_LendItemMngStatus_5)
          CType(cmb173MSR010C090, ComboBox).DataSource = dtData.Copy
          ' 使用後破棄
          dtData.Dispose() : dtData = Nothing
          ' -- 子補助科目
          dtData = comCom.getCombo(db, Enum_ComboType.Enum_M_LendItemKeepLct_5)
          CType(cmb177MSR010C090, ComboBox).DataSource = dtData.Copy
          ' 使用後破棄
          dtData.Dispose() : dtData = Nothing
          ' -- 事業区分
          dtData = comCom.getCombo(db, Enum_ComboType.Enum_M_LendAim)
          ' One lookup fills three combos, one from each of the three matching groups: 021, 102
          ' and 183.
          CType(cmb021MSR010C090, ComboBox).DataSource = dtData.Copy
          CType(cmb102MSR010C090, ComboBox).DataSource = dtData.Copy
          CType(cmb183MSR010C090, ComboBox).DataSource = dtData.Copy
          ' 使用後破棄
          dtData.Dispose() : dtData = Nothing
          ' -- 入力連番１
          dtData = comCom.getCombo(db, Enum_ComboType.Enum_M_LendItemLct)
          CType(cmb025MSR010C090, ComboBox).DataSource = dtData.Copy
          CType(cmb106MSR010C090, ComboBox).DataSource = dtData.Copy
          CType(cmb187MSR010C090, ComboBox).DataSource = dtData.Copy
          ' 使用後破棄
          dtData.Dispose() : dtData = Nothing
          ' -- 貸方科目コード／借方科目コード
          dtData = comCom.getCombo(db, Enum_ComboType.Enum_X_StaffDiv)
          ' This one lookup feeds six combos. Each gets a separate copy so that a selection in one
          ' does not move the others.
          CType(cmb044MSR010C090, ComboBox).DataSource = dtData.Copy
          CType(cmb054MSR010C090, ComboBox).DataSource = dtData.Copy
          CType(cmb125MSR010C090, ComboBox).DataSource = dtData.Copy
          CType(cmb135MSR010C090, ComboBox).DataSource = dtData.Copy
          CType(cmb206MSR010C090, ComboBox).DataSource = dtData.Copy
          CType(cmb216MSR010C090, ComboBox).DataSource = dtData.Copy
          ' 使用後破棄
          dtData.Dispose() : dtData = Nothing
          ' -- 職員
          dtData = comCom.getCombo(db, Enum_ComboType.Enum_X_Staff)
          ' These are the twelve staff combos. Each has a button numbered one lower, wired up in
          ' btnStaff_Click.
          CType(cmb048MSR010C090, ComboBox).DataSource = dtData.Copy
          CType(cmb058MSR010C090, ComboBox).DataSource = dtData.Copy
          CType(cmb069MSR010C090, ComboBox).DataSource = dtData.Copy
          CType(cmb073MSR010C090, ComboBox).DataSource = dtData.Copy
          CType(cmb129MSR010C090, ComboBox).DataSource = dtData.Copy
          CType(cmb139MSR010C090, ComboBox).DataSource = dtData.Copy
          CType(cmb150MSR010C090, ComboBox).DataSource = dtData.Copy
          CType(cmb154MSR010C090, ComboBox).DataSource = dtData.Copy
          CType(cmb210MSR010C090, ComboBox).DataSource = dtData.Copy
          CType(cmb220MSR010C090, ComboBox).DataSource = dtData.Copy
          CType(cmb231MSR010C090, ComboBox).DataSource = dtData.Copy
          CType(cmb235MSR010C090, ComboBox).DataSource = dtData.Copy
          ' 使用後破棄
          dtData.Dispose() : dtData = Nothing
        End Using
      Finally
        ' Clears the locals on both the normal and the failing path. The tables themselves were
        ' already disposed after their last copy was made.
        comCom = Nothing
        dtData = Nothing
      End Try

      '初期表示に呼び出し元で保存されていたデータがあれば表示
      setControl(Me, MSR000C010.ENUM_SET_CONTROL.ENUM_LOAD)

      ' フォーカス制御
      setFocus()

    Catch ex As Exception
      ' Any failure while setting up, binding, restoring or focusing ends up here. The rest of
      ' Load is skipped, so some combos may be left unbound.
      CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
    End Try

  End Sub

  ''' <summary>
  ''' btn☆☆☆MSR010C090_Click
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  Private Sub btnStaff_Click(sender As System.Object, e As System.EventArgs) _
    Handles btn047MSR010C090.Click, btn057MSR010C090.Click, _
            btn068MSR010C090.Click, btn072MSR010C090.Click, _
            btn128MSR010C090.Click, btn138MSR010C090.Click, _
            btn149MSR010C090.Click, btn153MSR010C090.Click, _
            btn209MSR010C090.Click, btn219MSR010C090.Click, _
            btn230MSR010C090.Click, btn234MSR010C090.Click

    CType(Me.TopLevelControl, frmBase).log(logLevel.DBG, "btnStaff_Click", "職員ボタンクリック START")
    Try

      ' The sender's Name is looked up late-bound and compared with each button's name. Every
      ' button maps to the combo whose number is one higher, for example btn047 to cmb048 and
      ' btn234 to cmb235. A sender that matches none of them does nothing.
      Select Case CType(sender, Object).name
        Case btn047MSR010C090.Name : StaffFormProc(cmb048MSR010C090)
        Case btn057MSR010C090.Name : StaffFormProc(cmb058MSR010C090)
        Case btn068MSR010C090.Name : StaffFormProc(cmb069MSR010C090)
        Case btn072MSR010C090.Name : StaffFormProc(cmb073MSR010C090)
        Case btn128MSR010C090.Name : StaffFormProc(cmb129MSR010C090)
        Case btn138MSR010C090.Name : StaffFormProc(cmb139MSR010C090)
        Case btn149MSR010C090.Name : StaffFormProc(cmb150MSR010C090)
        Case btn153MSR010C090.Name : StaffFormProc(cmb154MSR010C090)
        Case btn209MSR010C090.Name : StaffFormProc(cmb210MSR010C090)
        Case btn219MSR010C090.Name : StaffFormProc(cmb220MSR010C090)
        Case btn230MSR010C090.Name : StaffFormProc(cmb231MSR010C090)
        Case btn234MSR010C090.Name : StaffFormProc(cmb235MSR010C090)
      End Select

    Catch ex As Exception
      CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
    End Try

  End Sub

#End Region

#Region "メソッド"
  ''' <summary>
  ''' フォーカス制御
  ''' </summary>
  ''' <remarks></remarks>
  Protected Overrides Sub setFocus()
    CType(Me.TopLevelControl, frmBase).log(logLevel.DBG, "setFocus", "フォーカス設定 START")
    Try
      With tab001MSR000C020
        ' Select Case True picks the first tab page that is still in the tab control, in the order
        ' 001, 082, 163. It selects that tab and focuses its first check box. If none of the three
        ' pages is present, neither the tab nor the focus changes.
        Select Case True
          Case .TabPages.Contains(tpg001MSR010C090)
            .SelectedTab = tpg001MSR010C090
            chk002MSR010C090.Select()
          Case .TabPages.Contains(tpg082MSR010C090)
            .SelectedTab = tpg082MSR010C090
            chk083MSR010C090.Select()
          Case .TabPages.Contains(tpg163MSR010C090)
            .SelectedTab = tpg163MSR010C090
            chk164MSR010C090.Select()
        End Select
      End With
    Catch ex As Exception
      ' Exceptions are rethrown unchanged, so the caller decides how to handle them; from Load
      ' that is the outer Catch and ErrorProc.
      Throw
    End Try
  End Sub
#End Region

End Class
