' Records receipt (受領) data for the checked rows of the receipt grid in the lent-item table and
' keeps the grid in step with it; it also holds helpers that set the lending tab's input mask and
' which of its controls are enabled. updReceipt walks the DataTable bound to dgv038. Inside one
' clsDB transaction it looks up each selected row's management status through cliLORRIRIA_LendItm,
' queues rejected rows through addZALVANO_ErrList, and writes the other rows from the controls for
' their item type. It commits and accepts the grid edits only after the whole loop.
' getKonzaiReceipt and getUnitReceipt build the same flag array from chk003 to chk007 and pass it
' to chkKonzai or getMaxUnit. setControlStyleLend switches controls on or off from the grid state
' and pStatus, and calls setMaskMode_Lend whenever it resets rdo490's label.
Option Explicit On
Option Infer Off
Imports System.Data.SqlClient
Imports BCP
Imports TELREMEX
Imports BRIVIVEL

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

#Region "貸出・受領更新処理"

#Region "（受領）受領更新処理"
    ''' -----------------------------------------------------------------------
    ''' <summary>
    '''     （受領）受領更新処理を行います。</summary>
    ''' <returns>
    '''     True:正常終了、False:異常終了</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------
    Private Function updReceipt() As Boolean

        ' Returns True once the transaction commits, even when some rows were rejected into the
        ' error list. It returns False only after an exception inside the transaction block was
        ' caught, rolled back and reported. The outcome of each row goes into the grid's UPDATED
        ' column as UpdatedError, AlreadyUpdated or Updated, so a caller reads that column, not
        ' the return value, for per-row results.
        log(clsSysMst.logLevel.DBG, "updReceipt", "（受領）受領更新処理")

        'バインディングセットの行のインデックスを取得するためのコレクション
        Dim MyIdxList As New ArrayList
        ' A new instance is created for each row that passes the checks, so values from one row
        ' never carry into the next. Finally drops the reference on every exit path.
        Dim wTblLendItm As datLORRIRIA_LENDITM = Nothing
        ' Holds the row count returned by the most recent cliLORRIRIA_LendItm update call.
        Dim wUpdatedRowCount As Integer = 0

        Try
            ' The grid's DataSource must be a DataTable, or CType throws before any transaction
            ' opens and the outer Catch rethrows it. Edits made to these rows below stay pending
            ' until AcceptChanges on success or RejectChanges on failure.
            Dim wTbl As DataTable = CType(dgv038ZALVANO010F010.DataSource, DataTable)

            '-----------------------------------------------
            ' 変更行のデータを貸出物テーブルデータに移送
            '-----------------------------------------------
            Using CDB As New clsDB(clsSysMst.ctlConfigData, False)
                ' All selected rows share one transaction. A failure on any row rolls back the
                ' database writes of every earlier row, and RejectChanges undoes their grid edits,
                ' so database and grid stay consistent.
                Try
                    ' Every checked row is handled in turn. Unchecked rows are neither read nor
                    ' changed, so their UPDATED value stays as it was.
                    With CDB
                        '２）データベーストランザクション開始
                        CDB.ctlTran(clsDB.Enum_TranMode.Begin, False)
                        ' ３）変更行のデータを貸出物テーブルデータに移送
                        For Each Row As DataRow In wTbl.Rows()
                            '選択チェックＯＮ？
                            If Row("SELECTED").ToString = CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn) Then

                                ' 貸出物操作ステータスを取得
                                Dim wLENDITM_MNGSTATUS As datLORRIRIA_LENDITM_MNGSTATUS =
                                    cliLORRIRIA_LendItm.getLendItmMngStatus(CDB, Row("PATIENT_NO").ToString,
                                                                       CInt(Row("HSP_HISTORY_NO").ToString),
                                                                       CInt(Row("CH_NO").ToString))
                                '取得できない？
                                If wLENDITM_MNGSTATUS Is Nothing Then
                                    ' No management-status record came back for this patient,
                                    ' history number and CH number. The row is skipped without any
                                    ' write, the error is queued with its key and item code, and
                                    ' the loop moves on to the next row.
                                    addZALVANO_ErrList("E0015",
                                                   Row("PATIENT_NO").ToString,
                                                   CInt(Row("HSP_HISTORY_NO").ToString),
                                                   CInt(Row("CH_NO").ToString),
                                                   CInt(Row("LENDITEM_CD").ToString),
                                                   {"貸出物情報", Nothing})
                                    '更新フラグをセット
                                    Row("UPDATED") = Enum_UpdateFlag.UpdatedError

                                Else

                                    ' Becomes True when the status record already holds a receipt
                                    ' date for this row's item type. An item code outside the five
                                    ' listed cases leaves it False, so such a row goes on to the
                                    ' update branch.
                                    Dim wYokyuDtConFlg As Boolean = False
                                    '貸出品種別毎の受領日をチェック

                                    Select Case Row("LENDITEM_CD").ToString
                                        ' The item code is read as text and compared with each
                                        ' Enum_Lenditem value. Each case checks a different
                                        ' receipt-date column of the same status record.
                                        Case clsConst.Enum_Lenditem.MedicalRecord
                                            '診療録の受領日をチェック
                                            If Not String.IsNullOrEmpty(wLENDITM_MNGSTATUS.RECORD_RECEIPT_DT) Then
                                                wYokyuDtConFlg = True
                                            End If
                                        Case clsConst.Enum_Lenditem.Summary
                                            '診療要約の受領日をチェック
                                            If Not String.IsNullOrEmpty(wLENDITM_MNGSTATUS.SUMMARY_RECEIPT_DT) Then
                                                wYokyuDtConFlg = True
                                            End If
                                        Case clsConst.Enum_Lenditem.LendItem3
                                            '死亡診断書の受領日をチェック
                                            If Not String.IsNullOrEmpty(wLENDITM_MNGSTATUS.OTHER1_RECEIPT_DT) Then
                                                wYokyuDtConFlg = True
                                            End If
                                        Case clsConst.Enum_Lenditem.LendItem4
                                            '死体検案書の受領日をチェック
                                            If Not String.IsNullOrEmpty(wLENDITM_MNGSTATUS.OTHER2_RECEIPT_DT) Then
                                                wYokyuDtConFlg = True
                                            End If
                                        Case clsConst.Enum_Lenditem.LendItem5
                                            '死胎児検案書の受領日をチェック
                                            If Not String.IsNullOrEmpty(wLENDITM_MNGSTATUS.OTHER3_RECEIPT_DT) Then
                                                wYokyuDtConFlg = True
                                            End If
                                    End Select

                                    ' An existing receipt date blocks a second receipt. For
                                    ' example, a Summary row whose SUMMARY_RECEIPT_DT is non-empty
                                    ' gets E0012, with the tab caption of tpg002 as its parameter,
                                    ' and is marked AlreadyUpdated. Nothing is written for it.
                                    If wYokyuDtConFlg Then
                                        addZALVANO_ErrList("E0012",
                                                        Row("PATIENT_NO").ToString,
                                                        CInt(Row("HSP_HISTORY_NO").ToString),
                                                        CInt(Row("CH_NO").ToString),
                                                        CInt(Row("LENDITEM_CD").ToString),
                                                        {tpg002ZALVANO010F010.Text, Nothing})
                                        '更新フラグをセット
                                        Row("UPDATED") = Enum_UpdateFlag.AlreadyUpdated
                                    Else

                                        ' 貸出物テーブル更新用変数にセット
                                        wTblLendItm = New datLORRIRIA_LENDITM
                                        ' The key columns come from the grid row and the
                                        ' last-update user from _userID. Every other field comes
                                        ' from the block of controls for this row's item type, so
                                        ' all selected rows of the same type receive identical
                                        ' values.
                                        With wTblLendItm
                                            .PATIENT_NO = Row("PATIENT_NO").ToString
                                            .HSP_HISTORY_NO = CInt(Row("HSP_HISTORY_NO").ToString)
                                            .CH_NO = CInt(Row("CH_NO").ToString)
                                            Dim wMngStatusRNM As String = String.Empty
                                            Dim wKeeplctRNM As String = String.Empty
                                            .LASTUPDUSER_CD = _userID

                                            ' 貸出品に応じて、管理単位～受領-メモまでの項目を埋める
                                            Select Case Row("LENDITEM_CD").ToString
                                                Case clsConst.Enum_Lenditem.MedicalRecord
                                                    ' The count rule is the same in all five cases. A
                                                    ' non-empty count box is written as it is. An empty
                                                    ' box gives "0" only when rdo112 is not checked, and
                                                    ' leaves COUNT unassigned when it is. Example: box
                                                    ' empty and rdo112 off gives COUNT "0", which is
                                                    ' later copied into the grid's CNT column.
                                                    If String.IsNullOrEmpty(nud045ZALVANO010F010.Text) Then
                                                        '新たに貸出の場合のみ上書き
                                                        If Not rdo112ZALVANO010F010.Checked Then
                                                            .COUNT = "0"
                                                        End If
                                                    Else
                                                        .COUNT = nud045ZALVANO010F010.Text
                                                    End If
                                                    ' Dates and combo codes are passed as the controls'
                                                    ' Text, so a blank control sends an empty string for
                                                    ' that field.
                                                    .RECEIPT_DT = dte043ZALVANO010F010.Text
                                                    .KEEPLCT_CD = cmb050ZALVANO010F010.Text
                                                    .MNGSTATUS_CD = cmb047ZALVANO010F010.Text
                                                    ' Only medical records carry the argument-status and
                                                    ' recipient codes. The summary case sets a maker and
                                                    ' approval date instead, and types 3 to 5 set only
                                                    ' count, date, keep location and status.
                                                    .RECORD_ARG_STATUS_CD = cmb053ZALVANO010F010.Text
                                                    .RECORD_RECIPIENT_CD = cmb056ZALVANO010F010.Text
                                                    ' rdo112 chooses between two routines: the updVar
                                                    ' variant when it is checked, the upd variant
                                                    ' otherwise. Each item type has its own numbered
                                                    ' pair, 1 to 5. The call receives CDB, so it runs
                                                    ' inside the open transaction.
                                                    If rdo112ZALVANO010F010.Checked Then
                                                        wUpdatedRowCount = cliLORRIRIA_LendItm.updVarLendItm1(CDB, wTblLendItm)
                                                    Else
                                                        wUpdatedRowCount = cliLORRIRIA_LendItm.updLendItm1(CDB, wTblLendItm)
                                                    End If

                                                Case clsConst.Enum_Lenditem.Summary
                                                    If String.IsNullOrEmpty(nud063ZALVANO010F010.Text) Then
                                                        '新たに貸出の場合のみ上書き
                                                        If Not rdo112ZALVANO010F010.Checked Then
                                                            .COUNT = "0"
                                                        End If
                                                    Else
                                                        .COUNT = nud063ZALVANO010F010.Text
                                                    End If
                                                    .RECEIPT_DT = dte061ZALVANO010F010.Text
                                                    .KEEPLCT_CD = cmb066ZALVANO010F010.Text
                                                    .MNGSTATUS_CD = cmb064ZALVANO010F010.Text
                                                    ' When rdo069 is checked, the summary maker is
                                                    ' looked up through cliMain_Doctor from the row's
                                                    ' patient, history number and CH number, not taken
                                                    ' from cmb072. That lookup is not handed CDB.
                                                    If rdo069ZALVANO010F010.Checked Then
                                                        .SUMMARY_MAKER_CD = cliMain_Doctor.getMain_Doctor(Row("PATIENT_NO").ToString, CInt(Row("HSP_HISTORY_NO").ToString), CInt(Row("CH_NO").ToString))
                                                    Else
                                                        .SUMMARY_MAKER_CD = cmb072ZALVANO010F010.Text
                                                    End If
                                                    .SUMMARY_APPROVAL_DT = dte075ZALVANO010F010.Text

                                                    If rdo112ZALVANO010F010.Checked Then
                                                        wUpdatedRowCount = cliLORRIRIA_LendItm.updVarLendItm2(CDB, wTblLendItm)
                                                    Else
                                                        wUpdatedRowCount = cliLORRIRIA_LendItm.updLendItm2(CDB, wTblLendItm)
                                                    End If

                                                ' The cases for LendItem3 to LendItem5 repeat the
                                                ' medical-record pattern, each with its own count,
                                                ' date and combo controls and its own routine
                                                ' number.
                                                Case clsConst.Enum_Lenditem.LendItem3
                                                    If String.IsNullOrEmpty(nud082ZALVANO010F010.Text) Then
                                                        '新たに貸出の場合のみ上書き
                                                        If Not rdo112ZALVANO010F010.Checked Then
                                                            .COUNT = "0"
                                                        End If
                                                    Else
                                                        .COUNT = nud082ZALVANO010F010.Text
                                                    End If
                                                    .RECEIPT_DT = dte080ZALVANO010F010.Text
                                                    .KEEPLCT_CD = cmb085ZALVANO010F010.Text
                                                    .MNGSTATUS_CD = cmb083ZALVANO010F010.Text
                                                    If rdo112ZALVANO010F010.Checked Then
                                                        wUpdatedRowCount = cliLORRIRIA_LendItm.updVarLendItm3(CDB, wTblLendItm)
                                                    Else
                                                        wUpdatedRowCount = cliLORRIRIA_LendItm.updLendItm3(CDB, wTblLendItm)
                                                    End If
                                                Case clsConst.Enum_Lenditem.LendItem4
                                                    If String.IsNullOrEmpty(nud093ZALVANO010F010.Text) Then
                                                        '新たに貸出の場合のみ上書き
                                                        If Not rdo112ZALVANO010F010.Checked Then
                                                            .COUNT = "0"
                                                        End If
                                                    Else
                                                        .COUNT = nud093ZALVANO010F010.Text
                                                    End If
                                                    .RECEIPT_DT = dte091ZALVANO010F010.Text
                                                    .KEEPLCT_CD = cmb096ZALVANO010F010.Text
                                                    .MNGSTATUS_CD = cmb094ZALVANO010F010.Text
                                                    If rdo112ZALVANO010F010.Checked Then
                                                        wUpdatedRowCount = cliLORRIRIA_LendItm.updVarLendItm4(CDB, wTblLendItm)
                                                    Else
                                                        wUpdatedRowCount = cliLORRIRIA_LendItm.updLendItm4(CDB, wTblLendItm)
                                                    End If
                                                Case clsConst.Enum_Lenditem.LendItem5
                                                    If String.IsNullOrEmpty(nud104ZALVANO010F010.Text) Then
                                                        '新たに貸出の場合のみ上書き
                                                        If Not rdo112ZALVANO010F010.Checked Then
                                                            .COUNT = "0"
                                                        End If
                                                    Else
                                                        .COUNT = nud104ZALVANO010F010.Text
                                                    End If
                                                    .RECEIPT_DT = dte102ZALVANO010F010.Text
                                                    .KEEPLCT_CD = cmb107ZALVANO010F010.Text
                                                    .MNGSTATUS_CD = cmb105ZALVANO010F010.Text
                                                    If rdo112ZALVANO010F010.Checked Then
                                                        wUpdatedRowCount = cliLORRIRIA_LendItm.updVarLendItm5(CDB, wTblLendItm)
                                                    Else
                                                        wUpdatedRowCount = cliLORRIRIA_LendItm.updLendItm5(CDB, wTblLendItm)
                                                    End If
                                                ' An unmatched item code writes nothing to the
                                                ' database. The steps below still mark the row
                                                ' Updated and rewrite its grid columns from an
                                                ' otherwise empty record.
                                                Case Else
                                                    '処理無し
                                            End Select

                                            ' 更新フラグをセット
                                            Row("UPDATED") = Enum_UpdateFlag.Updated

                                            '一覧の枚数を更新します
                                            If String.IsNullOrEmpty(wTblLendItm.COUNT) Then
                                                If rdo113ZALVANO010F010.Checked Then
                                                    Row("CNT") = "0"
                                                End If
                                            Else
                                                Row("CNT") = wTblLendItm.COUNT
                                            End If
                                            '貸し出し可能カラムを更新します
                                            Row("LENDCAP") = Enum_LendCap.Lendable
                                            '管理ステータスを更新します
                                            If Not String.IsNullOrEmpty(wTblLendItm.MNGSTATUS_CD) Then

                                                ' The code is copied first, then its short name is
                                                ' looked up in pdtMTM_LendItem_MngStatus by item
                                                ' code and status code. If the lookup returns no
                                                ' rows, MNGSTATUS1_RNM keeps its old text while
                                                ' MNGSTATUS_CD already shows the new code.
                                                Row("MNGSTATUS_CD") = wTblLendItm.MNGSTATUS_CD

                                                Dim wRow() As DataRow = getLendItem_MngStatus(pdtMTM_LendItem_MngStatus, Row("LENDITEM_CD").ToString, wTblLendItm.MNGSTATUS_CD)
                                                If Not wRow Is Nothing AndAlso
                                                    wRow.Length > 0 Then
                                                    wMngStatusRNM = wRow(0)("MNGSTATUS1_RNM").ToString
                                                    Row("MNGSTATUS1_RNM") = wMngStatusRNM
                                                End If
                                            Else
                                                ' With no status chosen, rdo113 decides the grid
                                                ' result: checked clears both status columns to
                                                ' DBNull, unchecked leaves the old status shown.
                                                If rdo113ZALVANO010F010.Checked Then
                                                    Row("MNGSTATUS_CD") = DBNull.Value
                                                    Row("MNGSTATUS1_RNM") = DBNull.Value
                                                End If
                                            End If

                                            '保管場所を更新します
                                            If Not String.IsNullOrEmpty(wTblLendItm.KEEPLCT_CD) Then

                                                ' Same pattern as the status: the code is copied,
                                                ' and the name comes from pdtMTM_LendItem_KeepLct
                                                ' only if a matching row is found.
                                                Row("KEEPLCT_CD") = wTblLendItm.KEEPLCT_CD
                                                Dim wRow() As DataRow = getLendItem_KeepLct(pdtMTM_LendItem_KeepLct, Row("LENDITEM_CD").ToString, wTblLendItm.KEEPLCT_CD)
                                                If Not wRow Is Nothing AndAlso
                                               wRow.Length > 0 Then
                                                    wKeeplctRNM = wRow(0)("KEEPLCT_RNM").ToString
                                                    Row("KEEPLCT_RNM") = wKeeplctRNM
                                                End If
                                            Else
                                                ' rdo113 again decides whether an empty keep
                                                ' location clears the grid's code and name columns.
                                                If rdo113ZALVANO010F010.Checked Then
                                                    Row("KEEPLCT_CD") = DBNull.Value
                                                    Row("KEEPLCT_RNM") = DBNull.Value
                                                End If
                                            End If

                                        End With
                                    End If
                                End If
                            End If

                        Next Row

                        '４）データベーストランザクション終了（確定）
                        .ctlTran(clsDB.Enum_TranMode.Commit, False)
                        ' The commit comes before the error form. Rows rejected by the checks
                        ' therefore do not stop the other rows from being saved, and the queued
                        ' messages are shown only when the error count is above zero.
                        If getZALVANO_ErrCount() > 0 Then nextZALVANO_ErrForm(True)
                        ' Makes the UPDATED, CNT, status and location edits the table's new
                        ' baseline. This runs only after the commit succeeded.
                        wTbl.AcceptChanges()

                    End With
                Catch ex As SqlException
                    '５）データベーストランザクション終了（ロールバック）
                    If CDB.statTran() Then
                        ' The rollback runs only when statTran reports an open transaction, so a
                        ' failure before Begin makes no transaction call.
                        CDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                    End If

                    ' Reverts every edit made to the table since its last AcceptChanges. The
                    ' UPDATED flags set for earlier rows disappear along with their rolled-back
                    ' writes.
                    wTbl.RejectChanges()

                    ' The exception is reported through ErrorProc, backZALVANO_Err is called, and
                    ' False tells the caller the receipt did not complete.
                    ErrorProc(ex, True)
                    backZALVANO_Err()
                    Return False
                Catch ex As Exception
                    '５）データベーストランザクション終了（ロールバック）
                    If CDB.statTran() Then
                        ' Same steps as the SqlException branch, for any other exception raised
                        ' inside the transaction block.
                        CDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                    End If

                    wTbl.RejectChanges()

                    ErrorProc(ex, True)
                    backZALVANO_Err()
                    Return False
                End Try
            End Using
            ' Reached only when the inner block finished without an exception, because both inner
            ' Catch branches return False.
            Return True
        Catch ex As Exception
            ' Rethrows exceptions from outside the transaction block, such as the DataSource cast,
            ' with their stack trace kept.
            Throw
        Finally
            ' Finally runs on every exit, including the Return statements inside the Using block.
            MyIdxList = Nothing
            wTblLendItm = Nothing
        End Try

    End Function
#End Region

#Region "（受領）管理単位混在チェック処理"
    ''' -----------------------------------------------------------------------
    ''' <summary>
    '''     （受領）管理単位混在チェック処理を行います。</summary>
    ''' <returns>
    '''     True:管理単位混在なし、False:管理単位混在あり</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------
    Private Function getKonzaiReceipt() As Boolean

        ' Returns the opposite of chkKonzai: True from chkKonzai gives False here. The array is
        ' declared flgSet(5), which in Visual Basic has six elements, 0 to 5. Index 0 is never set
        ' and stays 0; indexes 1 to 5 follow chk003 to chk007 in order.
        log(clsSysMst.logLevel.DBG, "getKonzaiReceipt", "（受領）管理単位混在チェック処理")

        Try
            '管理単位全てのフラグ値を格納する為の、1配列とする
            Dim flgSet(5) As Integer

            ' Example: only chk003 and chk005 checked gives flgSet = {0,1,0,1,0,0} passed to
            ' chkKonzai.
            If chk003ZALVANO010F010.Checked = True Then
                flgSet(1) = 1
            End If
            If chk004ZALVANO010F010.Checked = True Then
                flgSet(2) = 1
            End If
            If chk005ZALVANO010F010.Checked = True Then
                flgSet(3) = 1
            End If
            If chk006ZALVANO010F010.Checked = True Then
                flgSet(4) = 1
            End If
            If chk007ZALVANO010F010.Checked = True Then
                flgSet(5) = 1
            End If

            If chkKonzai(flgSet) Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "（受領）管理単位取得処理"
    ''' -----------------------------------------------------------------------
    ''' <summary>
    '''     （受領）管理単位取得処理を行います。</summary>
    ''' <returns>
    '''     Enum_LendUnit</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------
    Private Function getUnitReceipt() As clsConst.Enum_LendUnit

        ' Builds the same flag layout as getKonzaiReceipt and returns what getMaxUnit computes
        ' from it. Both methods must keep the same mapping of checkboxes to indexes, or they will
        ' disagree about the same screen state.
        log(clsSysMst.logLevel.DBG, "getUnitReceipt", "（受領）管理単位取得処理")

        Try
            '管理単位全てのフラグ値を格納する為の、1配列とする
            Dim flgSet(5) As Integer

            If chk003ZALVANO010F010.Checked = True Then
                flgSet(1) = 1
            End If
            If chk004ZALVANO010F010.Checked = True Then
                flgSet(2) = 1
            End If
            If chk005ZALVANO010F010.Checked = True Then
                flgSet(3) = 1
            End If
            If chk006ZALVANO010F010.Checked = True Then
                flgSet(4) = 1
            End If
            If chk007ZALVANO010F010.Checked = True Then
                flgSet(5) = 1
            End If

            ' With no checkbox checked, getMaxUnit receives six zeros.
            Return getMaxUnit(flgSet)

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "（貸出）マスクモード変更処理"
    ''' -----------------------------------------------------------------------
    ''' <summary>
    '''     （貸出）マスクモード変更処理を行います。</summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------
    Private Sub setMaskMode_Lend()
        ' The log entry is written only when rdo143 can take focus; the mode change below runs
        ' either way.
        If rdo143ZALVANO010F010.CanFocus Then log(clsSysMst.logLevel.DBG, "setMaskMode_Lend", "（貸出）マスクモード変更処理")
        Try
            ' The first checked option wins, tested in the order rdo143, rdo144, rdo145, rdo490,
            ' rdo146. If none is checked, nothing changes. Every branch clears both input boxes
            ' before switching mask mode, so a value typed under the previous mode is discarded.
            If rdo143ZALVANO010F010.Checked Then

                msk147ZALVANO010F010.Text = Nothing
                num148ZALVANO010F010.Text = Nothing
                msk147ZALVANO010F010.MaskMode = BT_Mask.Enm_MaskMode.PID
                num148ZALVANO010F010.Visible = False
                ' Focus followed by Select(0, 0) puts the caret at the start of the cleared mask,
                ' ready for the next entry.
                msk147ZALVANO010F010.Focus()
                msk147ZALVANO010F010.Select(0, 0)


            ElseIf rdo144ZALVANO010F010.Checked Then

                msk147ZALVANO010F010.Text = Nothing
                num148ZALVANO010F010.Text = Nothing
                msk147ZALVANO010F010.MaskMode = BT_Mask.Enm_MaskMode.BYOREKI
                num148ZALVANO010F010.Visible = False
                msk147ZALVANO010F010.Focus()
                msk147ZALVANO010F010.Select(0, 0)

            ElseIf rdo145ZALVANO010F010.Checked Then

                msk147ZALVANO010F010.Text = Nothing
                num148ZALVANO010F010.Text = Nothing
                msk147ZALVANO010F010.MaskMode = BT_Mask.Enm_MaskMode.PID
                ' This is the only branch that shows num148 next to a PID mask; every other branch
                ' hides it.
                num148ZALVANO010F010.Visible = True
                msk147ZALVANO010F010.Focus()
                msk147ZALVANO010F010.Select(0, 0)


            ElseIf rdo490ZALVANO010F010.Checked AndAlso rdo490ZALVANO010F010.Text = C_SLIP_LABEL Then

                ' 伝票番号の場合
                msk147ZALVANO010F010.Text = Nothing
                num148ZALVANO010F010.Text = Nothing
                ' rdo490's label, not a separate option, chooses between the ESLIP mask here and
                ' the Barcode mask in the next branch. If the label matches neither constant, no
                ' branch runs for rdo490.
                msk147ZALVANO010F010.MaskMode = BT_Mask.Enm_MaskMode.ESLIP
                num148ZALVANO010F010.Visible = False
                msk147ZALVANO010F010.Focus()
                msk147ZALVANO010F010.Select(0, 0)

            ElseIf rdo490ZALVANO010F010.Checked AndAlso rdo490ZALVANO010F010.Text = C_BARCODECHK_LABEL Then

                ' バーコード(チェック)の場合
                msk147ZALVANO010F010.Text = Nothing
                num148ZALVANO010F010.Text = Nothing
                msk147ZALVANO010F010.MaskMode = BT_Mask.Enm_MaskMode.Barcode
                num148ZALVANO010F010.Visible = False
                msk147ZALVANO010F010.Focus()
                msk147ZALVANO010F010.Select(0, 0)

            ElseIf rdo146ZALVANO010F010.Checked Then

                msk147ZALVANO010F010.Text = Nothing
                num148ZALVANO010F010.Text = Nothing
                ' Same Barcode mask as rdo490 with the barcode-check label, reached only when no
                ' earlier option is checked.
                msk147ZALVANO010F010.MaskMode = BT_Mask.Enm_MaskMode.Barcode
                num148ZALVANO010F010.Visible = False
                msk147ZALVANO010F010.Focus()
                msk147ZALVANO010F010.Select(0, 0)

            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "（貸出）コントロールスタイル設定"
    ''' -----------------------------------------------------------------------
    ''' <summary>
    '''     （貸出）コントロールスタイル設定を行います。</summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------
    Private Sub setControlStyleLend(Optional pStatus As Enum_ExecStatusLend = Enum_ExecStatusLend.eNone)

        ' Chooses one of three layouts. The first is an empty or missing grid. The second is a
        ' grid where chkUpdatedOrAlreadyUpdateOrUpdatedError reports a match using
        ' C_COL_LEND_SELECTED. The third is a grid with rows but no match. pStatus defaults to
        ' eNone, and only eLendPrepare changes the outcome, and only in the two non-empty layouts.
        log(clsSysMst.logLevel.DBG, "setControlStyleLend", "（貸出）コントロールスタイル設定")

        Try
            If Not dgv162ZALVANO010F010.Rows Is Nothing AndAlso
                dgv162ZALVANO010F010.Rows.Count > 0 Then
                '一覧に選択された場合
                If chkUpdatedOrAlreadyUpdateOrUpdatedError(dgv162ZALVANO010F010, C_COL_LEND_SELECTED) Then
                    '一覧の行が更新行の場合
                    If pStatus = Enum_ExecStatusLend.eLendPrepare Then
                        ' In the matched layout, eLendPrepare turns off btn133 and btn134, and
                        ' later btn192, both panels and chk491; any other status turns them on.
                        ' The list-selection buttons and lending-input fields are locked in either
                        ' case.
                        btn133ZALVANO010F010.Enabled = False '返却へ
                        btn134ZALVANO010F010.Enabled = False '貸出更新へ
                    Else
                        btn133ZALVANO010F010.Enabled = True '返却へ
                        btn134ZALVANO010F010.Enabled = True '貸出更新へ
                    End If

                    btn153ZALVANO010F010.Enabled = False '全選択
                    btn154ZALVANO010F010.Enabled = False '全解除
                    btn155ZALVANO010F010.Enabled = True  '並べ替え
                    btn156ZALVANO010F010.Enabled = False '選択外クリア
                    btn157ZALVANO010F010.Enabled = True '全クリア
                    cmb164ZALVANO010F010.Enabled = False '貸出目的
                    cmb176ZALVANO010F010.Enabled = False '貸出場所
                    dte167ZALVANO010F010.Enabled = False '貸出日
                    dte179ZALVANO010F010.Enabled = False '返却予定日
                    btn168ZALVANO010F010.Enabled = False '借用者ボタン
                    cmb169ZALVANO010F010.Enabled = False '借用者
                    txt170ZALVANO010F010.Enabled = False '借用者氏名
                    cmb172ZALVANO010F010.Enabled = False '借用者部門
                    btn180ZALVANO010F010.Enabled = False '帯出者ボタン
                    cmb181ZALVANO010F010.Enabled = False '帯出者
                    txt182ZALVANO010F010.Enabled = False '帯出者氏名
                    cmb184ZALVANO010F010.Enabled = False '帯出者部門
                    txt187ZALVANO010F010.Enabled = False 'コメント
                    btn188ZALVANO010F010.Enabled = False '貸出取扱者ボタン
                    cmb189ZALVANO010F010.Enabled = False '貸出取扱者
                    btn191ZALVANO010F010.Enabled = False '貸出情報クリア
                    If pStatus = Enum_ExecStatusLend.eLendPrepare Then
                        btn192ZALVANO010F010.Enabled = False  '貸出
                        btn492ZALVANO010F010.Enabled = False  '貸出準備
                        pnl195ZALVANO010F010.Enabled = False
                        pnl208ZALVANO010F010.Enabled = False
                        chk491ZALVANO010F010.Enabled = False '未処理分も含むチェックボックス
                    Else
                        btn192ZALVANO010F010.Enabled = True  '貸出
                        ' btn492 stays disabled in this layout whatever pStatus is.
                        btn492ZALVANO010F010.Enabled = False  '貸出準備
                        pnl195ZALVANO010F010.Enabled = True
                        pnl208ZALVANO010F010.Enabled = True
                        chk491ZALVANO010F010.Enabled = True '未処理分も含むチェックボックス
                    End If
                    ' The list-print panel and the name group are on in this layout regardless of
                    ' pStatus.
                    pnl200ZALVANO010F010.Enabled = True '貸出一覧印刷パネル
                    grp211ZALVANO010F010.Enabled = True '氏名有無パネル

                    ' A barcode-check label on rdo490 is switched back to the slip label and the
                    ' mask reapplied. If an option is checked, this also clears the typed input.
                    If rdo490ZALVANO010F010.Text = C_BARCODECHK_LABEL Then
                        rdo490ZALVANO010F010.Text = C_SLIP_LABEL
                        '貸出時のマスクモード変更処理を行います
                        setMaskMode_Lend()
                    End If

                Else
                    ' In the unmatched layout eLendPrepare works the other way round: it turns on
                    ' btn133 and btn134 and turns off btn192 and btn492. Any other status turns
                    ' the first pair off and the second pair on.
                    If pStatus = Enum_ExecStatusLend.eLendPrepare Then
                        btn133ZALVANO010F010.Enabled = True '返却へ
                        btn134ZALVANO010F010.Enabled = True '貸出更新へ
                    Else
                        btn133ZALVANO010F010.Enabled = False '返却へ
                        btn134ZALVANO010F010.Enabled = False '貸出更新へ
                    End If

                    btn153ZALVANO010F010.Enabled = True  '全選択
                    btn154ZALVANO010F010.Enabled = True  '全解除
                    btn155ZALVANO010F010.Enabled = True  '並べ替え
                    btn156ZALVANO010F010.Enabled = True  '選択外クリア
                    btn157ZALVANO010F010.Enabled = True  '全クリア
                    cmb164ZALVANO010F010.Enabled = True '貸出目的
                    cmb176ZALVANO010F010.Enabled = True '貸出場所
                    dte167ZALVANO010F010.Enabled = True '貸出日
                    dte179ZALVANO010F010.Enabled = True '返却予定日
                    btn168ZALVANO010F010.Enabled = True '借用者ボタン
                    cmb169ZALVANO010F010.Enabled = True '借用者
                    txt170ZALVANO010F010.Enabled = True '借用者氏名
                    cmb172ZALVANO010F010.Enabled = True '借用者部門
                    btn180ZALVANO010F010.Enabled = True  '帯出者ボタン
                    cmb181ZALVANO010F010.Enabled = True  '帯出者
                    txt182ZALVANO010F010.Enabled = True  '帯出者氏名
                    cmb184ZALVANO010F010.Enabled = True '帯出者部門
                    txt187ZALVANO010F010.Enabled = True 'コメント
                    btn188ZALVANO010F010.Enabled = True  '貸出取扱者ボタン
                    cmb189ZALVANO010F010.Enabled = True '貸出取扱者
                    btn191ZALVANO010F010.Enabled = True '貸出情報クリア
                    If pStatus = Enum_ExecStatusLend.eLendPrepare Then
                        btn192ZALVANO010F010.Enabled = False  '貸出
                        btn492ZALVANO010F010.Enabled = False  '貸出準備
                    Else
                        btn192ZALVANO010F010.Enabled = True   '貸出
                        btn492ZALVANO010F010.Enabled = True   '貸出準備
                    End If

                    ' Whatever pStatus is, this layout turns off both panels, the list-print
                    ' panel, chk491 and the name group, while every lending-input control is on.
                    pnl195ZALVANO010F010.Enabled = False
                    pnl200ZALVANO010F010.Enabled = False '貸出一覧印刷パネル
                    pnl208ZALVANO010F010.Enabled = False
                    chk491ZALVANO010F010.Enabled = False '未処理分も含むチェックボックス

                    grp211ZALVANO010F010.Enabled = False '氏名有無パネル

                End If
            Else

                ' With an empty or missing grid, the rdo490 label is reset whatever it was, and
                ' setMaskMode_Lend runs, which clears the input boxes when any option is checked.
                ' Every list button and both lend buttons end up off, and only the lending-input
                ' fields stay on. pStatus is not consulted.
                rdo490ZALVANO010F010.Text = C_SLIP_LABEL
                '貸出時のマスクモード変更処理を行います
                setMaskMode_Lend()

                ' The list buttons are off because there are no rows for them to act on.
                btn133ZALVANO010F010.Enabled = False '返却へ
                btn134ZALVANO010F010.Enabled = False '貸出更新へ
                btn153ZALVANO010F010.Enabled = False '全選択
                btn154ZALVANO010F010.Enabled = False '全解除
                btn155ZALVANO010F010.Enabled = False '並べ替え
                btn156ZALVANO010F010.Enabled = False '選択外クリア
                btn157ZALVANO010F010.Enabled = False '全クリア
                cmb164ZALVANO010F010.Enabled = True '貸出目的
                cmb176ZALVANO010F010.Enabled = True '貸出場所
                dte167ZALVANO010F010.Enabled = True '貸出日
                dte179ZALVANO010F010.Enabled = True '返却予定日
                btn168ZALVANO010F010.Enabled = True '借用者ボタン
                cmb169ZALVANO010F010.Enabled = True '借用者
                txt170ZALVANO010F010.Enabled = True '借用者氏名
                cmb172ZALVANO010F010.Enabled = True '借用者部門
                btn180ZALVANO010F010.Enabled = True '帯出者ボタン
                cmb181ZALVANO010F010.Enabled = True '帯出者
                txt182ZALVANO010F010.Enabled = True '帯出者氏名
                cmb184ZALVANO010F010.Enabled = True '帯出者部門
                txt187ZALVANO010F010.Enabled = True 'コメント
                btn188ZALVANO010F010.Enabled = True '貸出取扱者ボタン
                cmb189ZALVANO010F010.Enabled = True '貸出取扱者
                btn191ZALVANO010F010.Enabled = True '貸出情報クリア
                ' Both lend buttons stay off until rows exist, so lending cannot start from an
                ' empty list.
                btn192ZALVANO010F010.Enabled = False '貸出
                btn492ZALVANO010F010.Enabled = False '貸出準備
                pnl195ZALVANO010F010.Enabled = False
                pnl200ZALVANO010F010.Enabled = False '貸出一覧印刷パネル
                pnl208ZALVANO010F010.Enabled = False
                chk491ZALVANO010F010.Enabled = False '未処理分も含むチェックボックス

                grp211ZALVANO010F010.Enabled = False '氏名有無パネル

            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#End Region

End Class
