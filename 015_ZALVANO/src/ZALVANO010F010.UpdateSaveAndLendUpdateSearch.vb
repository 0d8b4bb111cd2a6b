' Handles the lend-update and receipt-update screens of this form. updUpdate writes the screen's
' entry values into every checked row of the receipt grid inside one database transaction, then
' refreshes each row's display columns and commits or rolls back both the database and the grid
' together. srcLendUpdateInfo runs the lend-update search, merges the result into pdtLendUpdate,
' fills the header controls from the first row, and then calls setBorrower_Cd_LendUpdate,
' setTaker_Cd_LendUpdate and setControlStyleLendUpdate. The two staff methods rebuild the borrower
' and taker combo sources from the shared staff table pdtStaff, filtered by the division combo.
' setMaskMode_LendUpdate switches the search box's input mask to match the chosen radio button.
Option Explicit On

Imports TELREMEX

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

    '********************************************************************************
    '**  貸出物更新処理（更新）
    '********************************************************************************
    Private Function updUpdate() As Boolean

        ' ログ出力
        log(TELREMEX.clsSysMst.logLevel.NRM, "updUpdate", "（更新）受領更新処理")

        ' Returns True only when the whole Using block finishes without an exception. Returns
        ' False after any failure inside it, once the transaction and the grid edits have been
        ' rolled back. Rows that fail the status check are recorded in the error list rather than
        ' stopping the loop.
        Dim alstUpdCd As System.Collections.ArrayList = Nothing
        Dim datLendItm As BRIVIVEL.datLORRIRIA_LENDITM = Nothing
        Dim ret As Integer = 0

        alstUpdCd = New System.Collections.ArrayList

        Try

            ' The grid's bound DataTable is edited in place, so AcceptChanges or RejectChanges at
            ' the end decides whether the displayed changes stay.
            Dim dtb As DataTable = dgv292ZALVANO010F010.DataSource
            Using cdb As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                Try
                    With cdb
                        ' The transaction is opened before the loop, so every row's update is
                        ' committed together at the end or rolled back together in the Catch
                        ' blocks.
                        cdb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

                        ' VB converts True to -1, so CStr(CInt(True)) is "-1". Only rows whose
                        ' SELECTED cell text is "-1" are processed, and every other row is left
                        ' untouched.
                        For Each drw As DataRow In dtb.Rows
                            'チェックボックスにチェックのあるデータのみ処理を行う
                            If drw.Item("SELECTED").ToString = CStr(CInt(True)) Then

                                'エラー発生品に対するチェック（排他制御）
                                If cliLORRIRIA_LendItm.getLendItmMngStatus(cdb, drw.Item("PATIENT_NO").ToString _
                                                                           , CInt(drw.Item("HSP_HISTORY_NO").ToString) _
                                                                           , CInt(drw.Item("CH_NO").ToString)) Is Nothing Then

                                    ' When no management status is found for the row's patient,
                                    ' history and CH keys, the row is logged as E0015 with its
                                    ' item code and is flagged as an error. That row gets no
                                    ' database write, and the loop goes on to the next row.
                                    addZALVANO_ErrList("E0015" _
                                                   , drw.Item("PATIENT_NO").ToString _
                                                   , CInt(drw.Item("HSP_HISTORY_NO").ToString) _
                                                   , CInt(drw.Item("CH_NO").ToString) _
                                                   , CInt(drw.Item("LENDITEM_CD").ToString) _
                                                   , "貸出物情報" _
                                                   , Nothing)

                                    drw.Item("UPDATED") = Enum_UpdateFlag.UpdatedError

                                Else

                                    ' Each row gets a fresh object holding its own key fields. All
                                    ' the other values come from the shared screen controls, so
                                    ' every checked row of the same item type receives the same
                                    ' entered values.
                                    datLendItm = New BRIVIVEL.datLORRIRIA_LENDITM
                                    datLendItm.PATIENT_NO = drw.Item("PATIENT_NO").ToString
                                    datLendItm.HSP_HISTORY_NO = CInt(drw.Item("HSP_HISTORY_NO").ToString)
                                    datLendItm.CH_NO = CInt(drw.Item("CH_NO").ToString)
                                    datLendItm.LASTUPDUSER_CD = _userID

                                    ' The item code picks which control set and which update pair
                                    ' to use. A code that matches no case gets no database call,
                                    ' but it still falls through to the row flag and display
                                    ' updates below.
                                    Select Case drw.Item("LENDITEM_CD").ToString
                                        Case clsConst.Enum_Lenditem.MedicalRecord '診療録
                                            ' COUNT rule, which is the same for all five item
                                            ' types: a non-blank box gives its text. A blank box
                                            ' gives "0" when rdo366 is unchecked and leaves COUNT
                                            ' unset when rdo366 is checked. For example, a blank
                                            ' box with rdo366 off stores "0".
                                            If (String.IsNullOrEmpty(nud299ZALVANO010F010.Text) = True) Then
                                                If rdo366ZALVANO010F010.Checked = False Then
                                                    datLendItm.COUNT = "0"
                                                End If
                                            Else
                                                datLendItm.COUNT = nud299ZALVANO010F010.Text
                                            End If
                                            ' Date, location, status and record codes are copied
                                            ' as the controls' text, with no conversion here.
                                            datLendItm.RECEIPT_DT = dte297ZALVANO010F010.Text
                                            datLendItm.KEEPLCT_CD = cmb304ZALVANO010F010.Text
                                            datLendItm.MNGSTATUS_CD = cmb301ZALVANO010F010.Text
                                            datLendItm.RECORD_ARG_STATUS_CD = cmb307ZALVANO010F010.Text
                                            datLendItm.RECORD_RECIPIENT_CD = cmb310ZALVANO010F010.Text

                                            '分類管理下の場合は、更新回数を+1する
                                            If rdo366ZALVANO010F010.Checked = True Then
                                                ' With rdo366 checked the Var variant is called,
                                                ' otherwise the plain one. Each item type 1 to 5 has
                                                ' its own such pair, and each takes the open cdb so
                                                ' it joins this transaction.
                                                ret = cliLORRIRIA_LendItm.updVarLendItm1(cdb, datLendItm)
                                            Else
                                                ret = cliLORRIRIA_LendItm.updLendItm1(cdb, datLendItm)
                                            End If

                                        ' Summary rows use their own controls and also set the
                                        ' summary maker and approval date, which the other item
                                        ' types do not.
                                        Case clsConst.Enum_Lenditem.Summary 'サマリ
                                            If (String.IsNullOrEmpty(nud317ZALVANO010F010.Text) = True) Then
                                                If rdo366ZALVANO010F010.Checked = False Then
                                                    datLendItm.COUNT = "0"
                                                End If
                                            Else
                                                datLendItm.COUNT = nud317ZALVANO010F010.Text
                                            End If
                                            datLendItm.RECEIPT_DT = dte315ZALVANO010F010.Text
                                            datLendItm.KEEPLCT_CD = cmb320ZALVANO010F010.Text
                                            datLendItm.MNGSTATUS_CD = cmb318ZALVANO010F010.Text
                                            ' With rdo323 checked, the maker code is looked up per
                                            ' row from that row's own keys, so it can differ
                                            ' between rows. Otherwise the one value in cmb326 is
                                            ' used for every row.
                                            If rdo323ZALVANO010F010.Checked = True Then

                                                ''' 〇変更なしの時（戦略変更：2016/08/30）
                                                ' 要約作成者永続化(Summary作成者 ⇒ Main担当医にコード変換)
                                                datLendItm.SUMMARY_MAKER_CD = cliMain_Doctor.getMain_Doctor(drw.Item("PATIENT_NO").ToString _
                                                                                                          , CInt(drw.Item("HSP_HISTORY_NO").ToString) _
                                                                                                          , CInt(drw.Item("CH_NO").ToString))
                                            Else
                                                ' 要約作成者永続化
                                                datLendItm.SUMMARY_MAKER_CD = cmb326ZALVANO010F010.Text
                                            End If
                                            ' The approval date text is copied whether or not
                                            ' rdo323 is checked.
                                            datLendItm.SUMMARY_APPROVAL_DT = dte329ZALVANO010F010.Text
                                            '分類管理下の場合は、更新回数を+1する
                                            If rdo366ZALVANO010F010.Checked = True Then
                                                ret = cliLORRIRIA_LendItm.updVarLendItm2(cdb, datLendItm)
                                            Else
                                                ret = cliLORRIRIA_LendItm.updLendItm2(cdb, datLendItm)
                                            End If

                                        ' Item types 3, 4 and 5 set only count, receipt date,
                                        ' location and status, each from its own group of
                                        ' controls.
                                        Case clsConst.Enum_Lenditem.LendItem3 '貸出物３
                                            If (String.IsNullOrEmpty(nud336ZALVANO010F010.Text) = True) Then
                                                If rdo366ZALVANO010F010.Checked = False Then
                                                    datLendItm.COUNT = "0"
                                                End If
                                            Else
                                                datLendItm.COUNT = nud336ZALVANO010F010.Text
                                            End If
                                            datLendItm.RECEIPT_DT = dte334ZALVANO010F010.Text
                                            datLendItm.KEEPLCT_CD = cmb339ZALVANO010F010.Text
                                            datLendItm.MNGSTATUS_CD = cmb337ZALVANO010F010.Text
                                            '分類管理下の場合は、更新回数を+1する
                                            If rdo366ZALVANO010F010.Checked = True Then
                                                ret = cliLORRIRIA_LendItm.updVarLendItm3(cdb, datLendItm)
                                            Else
                                                ret = cliLORRIRIA_LendItm.updLendItm3(cdb, datLendItm)
                                            End If

                                        Case clsConst.Enum_Lenditem.LendItem4 '貸出物４
                                            If (String.IsNullOrEmpty(nud347ZALVANO010F010.Text) = True) Then
                                                If rdo366ZALVANO010F010.Checked = False Then
                                                    datLendItm.COUNT = "0"
                                                End If
                                            Else
                                                datLendItm.COUNT = nud347ZALVANO010F010.Text
                                            End If
                                            datLendItm.RECEIPT_DT = dte345ZALVANO010F010.Text
                                            datLendItm.KEEPLCT_CD = cmb350ZALVANO010F010.Text
                                            datLendItm.MNGSTATUS_CD = cmb348ZALVANO010F010.Text
                                            '分類管理下の場合は、更新回数を+1する
                                            If rdo366ZALVANO010F010.Checked = True Then
                                                ret = cliLORRIRIA_LendItm.updVarLendItm4(cdb, datLendItm)
                                            Else
                                                ret = cliLORRIRIA_LendItm.updLendItm4(cdb, datLendItm)
                                            End If

                                        Case clsConst.Enum_Lenditem.LendItem5 '貸出物５
                                            If (String.IsNullOrEmpty(nud358ZALVANO010F010.Text) = True) Then
                                                If rdo366ZALVANO010F010.Checked = False Then
                                                    datLendItm.COUNT = "0"
                                                End If
                                            Else
                                                datLendItm.COUNT = nud358ZALVANO010F010.Text
                                            End If
                                            datLendItm.RECEIPT_DT = dte356ZALVANO010F010.Text
                                            datLendItm.KEEPLCT_CD = cmb361ZALVANO010F010.Text
                                            datLendItm.MNGSTATUS_CD = cmb359ZALVANO010F010.Text
                                            '分類管理下の場合は、更新回数を+1する
                                            If rdo366ZALVANO010F010.Checked = True Then
                                                ret = cliLORRIRIA_LendItm.updVarLendItm5(cdb, datLendItm)
                                            Else
                                                ret = cliLORRIRIA_LendItm.updLendItm5(cdb, datLendItm)
                                            End If

                                        Case Else
                                            '処理なし

                                    End Select

                                    ' The flag and the display columns below are set in memory
                                    ' only. They become permanent in the grid at AcceptChanges, or
                                    ' are undone by RejectChanges.
                                    drw.Item("UPDATED") = Enum_UpdateFlag.Updated

                                    ' COUNT is blank only when rdo366 was checked and the box was
                                    ' empty. In that case CNT is forced to "0" only if rdo367 is
                                    ' checked, and otherwise keeps its old value.
                                    If String.IsNullOrEmpty(datLendItm.COUNT) = True Then
                                        If rdo367ZALVANO010F010.Checked = True Then
                                            drw.Item("CNT") = "0"
                                        End If
                                    Else
                                        '貸出物NEWの時は「0」を表示する
                                        drw.Item("CNT") = datLendItm.COUNT
                                    End If

                                    ' Every successfully handled row is marked as not lendable.
                                    drw.Item("LENDCAP") = Enum_LendCap.UnLendable
                                    Dim strMngstatusRnm, strKeeplctRnm As String
                                    strMngstatusRnm = String.Empty

                                    '管理区分名用変数に名称をセットします
                                    If String.IsNullOrEmpty(datLendItm.MNGSTATUS_CD) = False Then
                                        drw.Item("MNGSTATUS_CD") = datLendItm.MNGSTATUS_CD
                                        Dim dr() As DataRow = getLendItem_MngStatus(pdtMTM_LendItem_MngStatus _
                                                                                    , drw.Item("LENDITEM_CD").ToString, datLendItm.MNGSTATUS_CD)
                                        If dr IsNot Nothing AndAlso dr.Length > 0 Then
                                            strMngstatusRnm = dr(0).Item("MNGSTATUS1_RNM").ToString
                                            drw.Item("MNGSTATUS1_RNM") = strMngstatusRnm
                                        End If
                                    ElseIf rdo367ZALVANO010F010.Checked = True Then
                                        drw.Item("MNGSTATUS_CD") = DBNull.Value
                                        drw.Item("MNGSTATUS1_RNM") = DBNull.Value
                                    End If

                                    strKeeplctRnm = String.Empty

                                    '保管場所名用変数に名称をセットします
                                    If String.IsNullOrEmpty(datLendItm.KEEPLCT_CD) = False Then
                                        drw.Item("KEEPLCT_CD") = datLendItm.KEEPLCT_CD
                                        Dim dr() As DataRow = getLendItem_KeepLct(pdtMTM_LendItem_KeepLct _
                                                                                  , drw.Item("LENDITEM_CD").ToString, datLendItm.KEEPLCT_CD)
                                        If dr IsNot Nothing AndAlso dr.Length > 0 Then
                                            strKeeplctRnm = dr(0).Item("KEEPLCT_RNM").ToString
                                            drw.Item("KEEPLCT_RNM") = strKeeplctRnm
                                        End If
                                    ElseIf rdo367ZALVANO010F010.Checked = True Then
                                        drw.Item("KEEPLCT_CD") = DBNull.Value
                                        drw.Item("KEEPLCT_RNM") = DBNull.Value
                                    End If

                                End If

                            End If

                        Next

                        ' The commit happens even when some rows were flagged E0015, because those
                        ' rows simply had no write.
                        .ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                        '注意メッセージ画面表示
                        If 0 < getZALVANO_ErrCount() Then
                            nextZALVANO_ErrForm(True)
                        End If

                        ' Accepting the grid changes only after the commit means a failure
                        ' anywhere earlier reaches RejectChanges, which restores every row,
                        ' including the ones already flagged.
                        dtb.AcceptChanges()

                    End With

                Catch ex As SqlClient.SqlException
                    'トランザクションをロールバックする。
                    If cdb.statTran() = True Then
                        ' Rollback is attempted only while statTran reports an open transaction.
                        cdb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                    End If
                    ' RejectChanges reverts the UPDATED, CNT, name and code edits made on every
                    ' row during this run.
                    dtb.RejectChanges()       '画面表示の内容をロールバックする。
                    ErrorProc(ex, True)
                    ' Entries added to the error list during this run are removed, so a later run
                    ' does not show them again.
                    backZALVANO_Err()  '発生エラー内容を一覧から削除する。
                    Return False
                Catch ex As Exception
                    'トランザクションをロールバックする。
                    If cdb.statTran() = True Then
                        ' Any other exception is handled exactly like the SqlException branch:
                        ' rollback if a transaction is open, restore the grid, report, drop the
                        ' collected errors, and return False.
                        cdb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                    End If
                    dtb.RejectChanges()       '画面表示の内容をロールバックする。
                    ErrorProc(ex, True)
                    backZALVANO_Err()  '発生エラー内容を一覧から削除する。
                    Return False
                End Try

            End Using

            Return True

        Catch ex As Exception
            ' Exceptions raised outside the inner Try, such as while opening clsDB, are passed to
            ' the caller unchanged.
            Throw
        Finally
            ' 解放
            alstUpdCd = Nothing
            datLendItm = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Each radio button selects a mask for msk386. The box is cleared before the mask changes, so
    ''' nothing typed under the old mask carries over. The box then gets focus with the caret
    ''' placed. If none of the three buttons is checked, the box is left as it is.
    ''' </summary>
    Private Sub setMaskMode_LendUpdate()
        ' Logging happens only when rdo383 can take focus.
        If rdo383ZALVANO010F010.CanFocus = True Then
            log(TELREMEX.clsSysMst.logLevel.NRM, "setMaskMode_LendUpdate", "（貸出更新）マスクモード変更処理")
        End If

        Try

            If rdo383ZALVANO010F010.Checked = True Then
                '2015/03/31 要望管理対応 start
                msk386ZALVANO010F010.Text = Nothing
                msk386ZALVANO010F010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.PID    '英数字マスク
                msk386ZALVANO010F010.Width = 86
                msk386ZALVANO010F010.Focus()
                ' For the alphanumeric and barcode masks the caret goes to position 0, while the
                ' slip-number mask starts it at position 1.
                msk386ZALVANO010F010.Select(0, 0)
                '2015/03/31 要望管理対応 end
            ElseIf rdo384ZALVANO010F010.Checked = True Then
                msk386ZALVANO010F010.Text = Nothing
                msk386ZALVANO010F010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.ESLIP '伝票番号
                msk386ZALVANO010F010.Width = 86
                msk386ZALVANO010F010.Focus()
                msk386ZALVANO010F010.Select(1, 0)
            ElseIf rdo385ZALVANO010F010.Checked = True Then
                msk386ZALVANO010F010.Text = Nothing
                msk386ZALVANO010F010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.BARCODE
                ' Only the barcode mask uses the C_WIDTH_BARCODE width, while the other two masks
                ' use a fixed width of 86.
                msk386ZALVANO010F010.Width = C_WIDTH_BARCODE
                msk386ZALVANO010F010.Focus()
                msk386ZALVANO010F010.Select(0, 0)
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Sets three enable states from the grid. First, rows exist and the check returns True: only
    ''' btn390, btn392 and the three panels plus the group box stay usable. Second, rows exist and
    ''' the check returns False: every button and entry control is enabled and the panels are
    ''' disabled. Third, there are no rows: btn388 to btn392 and btn426 are disabled, the entry
    ''' controls are enabled, and the panels are disabled.
    ''' </summary>
    Private Sub setControlStyleLendUpdate()
        log(TELREMEX.clsSysMst.logLevel.NRM, "setControlStyleLendUpdate", "（貸出更新）コントロールスタイル設定")

        Try
            If dgv397ZALVANO010F010.Rows IsNot Nothing AndAlso dgv397ZALVANO010F010.Rows.Count > 0 Then
                '更新や取り消しのデータが存在しない場合
                If chkUpdatedOrAlreadyUpdateOrUpdatedError(dgv397ZALVANO010F010, C_COL_LENDUPDATE_SELECTED) = True Then
                    btn388ZALVANO010F010.Enabled = False
                    btn389ZALVANO010F010.Enabled = False
                    btn390ZALVANO010F010.Enabled = True
                    btn391ZALVANO010F010.Enabled = False
                    btn392ZALVANO010F010.Enabled = True
                    cmb399ZALVANO010F010.Enabled = False
                    cmb410ZALVANO010F010.Enabled = False
                    dte402ZALVANO010F010.Enabled = False
                    dte413ZALVANO010F010.Enabled = False
                    btn403ZALVANO010F010.Enabled = False
                    cmb404ZALVANO010F010.Enabled = False
                    txt405ZALVANO010F010.Enabled = False
                    cmb407ZALVANO010F010.Enabled = False
                    btn414ZALVANO010F010.Enabled = False
                    cmb415ZALVANO010F010.Enabled = False
                    txt416ZALVANO010F010.Enabled = False
                    cmb418ZALVANO010F010.Enabled = False
                    txt421ZALVANO010F010.Enabled = False
                    btn422ZALVANO010F010.Enabled = False
                    cmb423ZALVANO010F010.Enabled = False
                    btn425ZALVANO010F010.Enabled = False
                    btn426ZALVANO010F010.Enabled = False
                    pnl429ZALVANO010F010.Enabled = True
                    pnl434ZALVANO010F010.Enabled = True
                    pnl442ZALVANO010F010.Enabled = True
                    grp445ZALVANO010F010.Enabled = True
                Else
                    btn388ZALVANO010F010.Enabled = True
                    btn389ZALVANO010F010.Enabled = True
                    btn390ZALVANO010F010.Enabled = True
                    btn391ZALVANO010F010.Enabled = True
                    btn392ZALVANO010F010.Enabled = True
                    cmb399ZALVANO010F010.Enabled = True
                    cmb410ZALVANO010F010.Enabled = True
                    dte402ZALVANO010F010.Enabled = True
                    dte413ZALVANO010F010.Enabled = True
                    btn403ZALVANO010F010.Enabled = True
                    cmb404ZALVANO010F010.Enabled = True
                    txt405ZALVANO010F010.Enabled = True
                    cmb407ZALVANO010F010.Enabled = True
                    btn414ZALVANO010F010.Enabled = True
                    cmb415ZALVANO010F010.Enabled = True
                    txt416ZALVANO010F010.Enabled = True
                    cmb418ZALVANO010F010.Enabled = True
                    txt421ZALVANO010F010.Enabled = True
                    btn422ZALVANO010F010.Enabled = True
                    cmb423ZALVANO010F010.Enabled = True
                    btn425ZALVANO010F010.Enabled = True
                    btn426ZALVANO010F010.Enabled = True
                    pnl429ZALVANO010F010.Enabled = False
                    pnl434ZALVANO010F010.Enabled = False
                    pnl442ZALVANO010F010.Enabled = False
                    grp445ZALVANO010F010.Enabled = False
                End If
            Else
                ' With an empty grid the header entry controls stay editable, so a new search can
                ' be entered.
                btn388ZALVANO010F010.Enabled = False
                btn389ZALVANO010F010.Enabled = False
                btn390ZALVANO010F010.Enabled = False
                btn391ZALVANO010F010.Enabled = False
                btn392ZALVANO010F010.Enabled = False
                cmb399ZALVANO010F010.Enabled = True
                cmb410ZALVANO010F010.Enabled = True
                dte402ZALVANO010F010.Enabled = True
                dte413ZALVANO010F010.Enabled = True
                btn403ZALVANO010F010.Enabled = True
                cmb404ZALVANO010F010.Enabled = True
                txt405ZALVANO010F010.Enabled = True
                cmb407ZALVANO010F010.Enabled = True
                btn414ZALVANO010F010.Enabled = True
                cmb415ZALVANO010F010.Enabled = True
                txt416ZALVANO010F010.Enabled = True
                cmb418ZALVANO010F010.Enabled = True
                txt421ZALVANO010F010.Enabled = True
                btn422ZALVANO010F010.Enabled = True
                cmb423ZALVANO010F010.Enabled = True
                btn425ZALVANO010F010.Enabled = True
                btn426ZALVANO010F010.Enabled = False
                pnl429ZALVANO010F010.Enabled = False
                pnl434ZALVANO010F010.Enabled = False
                pnl442ZALVANO010F010.Enabled = False
                grp445ZALVANO010F010.Enabled = False
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 借用者コンボボックスの内容をレコードの内容に従い絞り込むメソッド
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub setBorrower_Cd_LendUpdate()
        ' ログ出力
        log(TELREMEX.clsSysMst.logLevel.NRM, "setBorrower_Cd_LendUpdate", "（貸出更新）借用者コード絞り込み処理")

        ' When the division combo is blank, the borrower combo lists the whole staff table.
        ' Otherwise it lists only the staff rows whose STAFFDIV_CD matches the value taken from
        ' the division text. The borrower code chosen before the rebind is then restored.
        Try

            '職員マスタが取得できなかった場合、処理を終了する
            If pdtStaff Is Nothing OrElse pdtStaff.Rows.Count <= -1 Then
                ' Returns with the borrower combo unchanged when the staff table is Nothing.
                Return
            End If


            Dim wDRs As DataRow() = Nothing

            '役職名が未入力の時
            If String.IsNullOrEmpty(cmb407ZALVANO010F010.Text) = True Then
                ' Copy gives the combo its own table, so the combo's source is kept apart from
                ' pdtStaff.
                pdtStaff_Borrower_LendUpdate = pdtStaff.Copy
            Else
                ' The filter value comes from cliCom.getDtItmValue applied to the division text,
                ' and the matching rows then replace pdtStaff_Borrower_LendUpdate through
                ' getTableFromRows.
                wDRs = pdtStaff.Select("STAFFDIV_CD = '" & cliCom.getDtItmValue(cmb407ZALVANO010F010.Text) & "'")
                pdtStaff_Borrower_LendUpdate = cliCom.getTableFromRows(pdtStaff_Borrower_LendUpdate, wDRs)
            End If

            ' The current text is saved before DataSource is reassigned, because rebinding can
            ' change the combo's selection and text.
            Dim strBorrowerCd As String = cmb404ZALVANO010F010.Text

            cmb404ZALVANO010F010.DataSource = pdtStaff_Borrower_LendUpdate

            '2015/09/18 start
            '借用者コードの値が存在する時
            If String.IsNullOrEmpty(strBorrowerCd) = False Then
                ' The saved code is restored only when it was not blank.
                Call cliCom.setComboValue(cmb404ZALVANO010F010, strBorrowerCd)
            End If
            '2015/09/18 end

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 帯出者コンボボックスの内容をレコードの内容に従い絞り込むメソッド
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub setTaker_Cd_LendUpdate()
        ' ログ出力
        log(TELREMEX.clsSysMst.logLevel.NRM, "setTaker_Cd_LendUpdate", "（貸出更新）帯出者コード絞り込み処理")

        ' Works like the borrower filter but uses the taker controls: the division comes from
        ' cmb418, the result goes into pdtStaff_Taker_LendUpdate, and cmb415 is rebound and
        ' restored.
        Try

            '職員マスタが取得できなかった場合、処理を終了する
            If pdtStaff Is Nothing OrElse pdtStaff.Rows.Count <= -1 Then
                Return
            End If

            Dim wDRs As DataRow() = Nothing

            '役職名が未入力の時
            If String.IsNullOrEmpty(cmb418ZALVANO010F010.Text) = True Then
                pdtStaff_Taker_LendUpdate = pdtStaff.Copy
            Else
                wDRs = pdtStaff.Select("STAFFDIV_CD = '" & cliCom.getDtItmValue(cmb418ZALVANO010F010.Text) & "'")
                ' The filtered rows replace the previous taker table.
                pdtStaff_Taker_LendUpdate = cliCom.getTableFromRows(pdtStaff_Taker_LendUpdate, wDRs)
            End If

            ' The taker code is saved before rebinding for the same reason as the borrower code.
            Dim strTakerCd As String = cmb415ZALVANO010F010.Text

            cmb415ZALVANO010F010.DataSource = pdtStaff_Taker_LendUpdate

            '2015/09/18 start
            '帯出者コードの値が存在する時
            If String.IsNullOrEmpty(strTakerCd) = False Then
                Call cliCom.setComboValue(cmb415ZALVANO010F010, strTakerCd)
            End If
            '2015/09/18 end

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Runs the search and rebinds the grid, then loads the header controls from the first result
    ''' row before the counts and enable states are refreshed.
    ''' </summary>
    Private Sub srcLendUpdateInfo()

        ' ログ出力
        log(TELREMEX.clsSysMst.logLevel.NRM, "srcLendUpdateInfo", "（貸出更新）検索起動処理")

        Try

            ' If the search conditions fail validation, the method returns before the grid is
            ' touched.
            If chkSearchLendUpdate() = False Then
                Exit Sub
            End If

            If pdtLendUpdate IsNot Nothing Then
                ' When chkUpdated returns True for the current grid, its rows are cleared so the
                ' merge below starts from an empty table.
                If chkUpdated(dgv397ZALVANO010F010, C_COL_LENDUPDATE_SELECTED) = True Then
                    pdtLendUpdate.Rows.Clear()
                End If
            End If

            Dim dtb As DataTable = GetLendUpdate(clsZALVANO020F020.Enum_SelType.NormalSelect)

            ' If the search returns Nothing, the method exits and the current grid is left as it
            ' was.
            If dtb Is Nothing Then Exit Sub

            ' The row limit is read from environment setting ENV_00055 and converted with CLng.
            ' With a setting of 500, for example, a 501-row result shows E0017 and exits without
            ' rebinding.
            If dtb.Rows.Count > CLng(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055)) Then
                showMsg("E0017", "表示件数が" & CLng(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055)) & "件を", "条件を見直し、再度検索してください。")
                Exit Sub
            End If

            'マージテーブル作成
            pdtLendUpdate = mergeDataTableMngInfo(pdtLendUpdate, dtb)
            ' The grid is bound to the merged table, not to the raw search result.
            dgv397ZALVANO010F010.DataSource = pdtLendUpdate

            '検索結果があればスタッフコンボに値をセットする
            If Not (pdtLendUpdate Is Nothing OrElse pdtLendUpdate.Rows.Count <= 0) Then
                'GridクリアによってGridに紐づいている項目はクリアされるので
                'Grid初期化のタイミングでNothing,ブランクは代入しない
                clearLendUpdate()            '画面クリア

                '貸出目的
                cliCom.setComboValue(cmb399ZALVANO010F010, pdtLendUpdate.Rows(0).Item("LENDAIM_CD").ToString)
                ' Keeps the purpose text as the combo shows it after selection, for use once the
                ' update finishes.
                pstrLENDUPDATE_LENDAIM_CD = cmb399ZALVANO010F010.Text '更新終了後用コード

                '保管場所
                cliCom.setComboValue(cmb410ZALVANO010F010, pdtLendUpdate.Rows(0).Item("LCT_CD").ToString)

                '貸出年月日
                If String.IsNullOrEmpty(pdtLendUpdate.Rows(0).Item("ISSUE_DT").ToString) = True Then
                    ' A blank issue date clears the date control, and the saved copy then holds
                    ' the control's resulting text.
                    dte402ZALVANO010F010.DateValue = Nothing
                    pstrLENDUPDATE_ISSUE_DT = dte402ZALVANO010F010.Text '更新終了後用日付  :20150217 Ⅱ.7 追加
                Else
                    ' A non-blank issue date is parsed with CDate, which throws on text it cannot
                    ' read, and that exception is passed on by the Catch below.
                    dte402ZALVANO010F010.DateValue = CDate(pdtLendUpdate.Rows(0).Item("ISSUE_DT").ToString)
                    pstrLENDUPDATE_ISSUE_DT = dte402ZALVANO010F010.Text '更新終了後用日付  :20150217 Ⅱ.7 追加
                End If

                '返却予定年月日
                If String.IsNullOrEmpty(pdtLendUpdate.Rows(0).Item("EXPECTBACK_DT").ToString) = True Then
                    ' The expected return date follows the same blank-or-CDate rule, but no copy
                    ' of it is kept.
                    dte413ZALVANO010F010.DateValue = Nothing
                Else
                    dte413ZALVANO010F010.DateValue = CDate(pdtLendUpdate.Rows(0).Item("EXPECTBACK_DT").ToString)
                End If

                '借用者区分
                cmb407ZALVANO010F010.Text = pdtLendUpdate.Rows(0).Item("BORROWER_DIV").ToString '2015/02/12 追加
                ' The division text must be set before this call, because
                ' setBorrower_Cd_LendUpdate filters by cmb407's text. The borrower code is
                ' selected only after the filtered list is bound.
                Call setBorrower_Cd_LendUpdate()                            '借用者コード絞り込み処理
                ' After filtering, the division combo is set again through setComboValue using the
                ' same row value.
                cliCom.setComboValue(cmb407ZALVANO010F010, pdtLendUpdate.Rows(0).Item("BORROWER_DIV").ToString)

                '借用者コード
                cliCom.setComboValue(cmb404ZALVANO010F010, pdtLendUpdate.Rows(0).Item("BORROWER_CD").ToString)

                '借用者名     :20150217 Ⅱ.6 追加
                txt405ZALVANO010F010.Text = pdtLendUpdate.Rows(0).Item("BORROWER_NM").ToString


                '帯出者区分
                cmb418ZALVANO010F010.Text = pdtLendUpdate.Rows(0).Item("TAKER_DIV").ToString '2015/02/12 追加
                ' The taker division text is set first so setTaker_Cd_LendUpdate filters by it,
                ' and the taker code is selected afterwards from the filtered list.
                Call setTaker_Cd_LendUpdate()                               '帯出者コード絞り込み処理
                ' The taker division combo is set again through setComboValue after filtering, as
                ' is done for the borrower division.
                cliCom.setComboValue(cmb418ZALVANO010F010, pdtLendUpdate.Rows(0).Item("TAKER_DIV").ToString)

                '帯出者コード
                cliCom.setComboValue(cmb415ZALVANO010F010, pdtLendUpdate.Rows(0).Item("TAKER_CD").ToString)

                '帯出者名     :20150217 Ⅱ.6 追加
                txt416ZALVANO010F010.Text = pdtLendUpdate.Rows(0).Item("TAKER_NM").ToString

                '備考　:20150217 Ⅱ.6 追加
                txt421ZALVANO010F010.Text = pdtLendUpdate.Rows(0).Item("REMARKS").ToString

                '貸出係員
                cliCom.setComboValue(cmb423ZALVANO010F010, pdtLendUpdate.Rows(0).Item("LENDCLERK_CD").ToString)

            End If

            ' 表示件数
            setGridStyle(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010)
            ' The count labels are refreshed from the grid after styling, followed by the control
            ' enable states.
            updDisplayCount(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010, lbl393ZALVANO010F010, lbl395ZALVANO010F010)

            'コントロールスタイル
            Call setControlStyleLendUpdate()

        Catch ex As Exception
            ' Any exception is passed on unchanged, and no control state is restored here.
            Throw
        End Try
    End Sub

End Class
