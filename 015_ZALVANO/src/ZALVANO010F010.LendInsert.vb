' Registers lend records and lend-preparation records for the rows checked in the grid
' `dgv162ZALVANO010F010`, and switches the input mask of the return search field. Each
' registration method writes every row inside one database transaction. On success it commits and
' calls `AcceptChanges` on the grid's DataTable; on failure it rolls back and calls
' `RejectChanges`, so the grid shows what the database holds. One slip code is assigned per run,
' kept in the shared field `pstrSlip_Cd`, and stamped on every row written in that run. `addLend`
' also checks each row's management status, collects per-row errors through `addZALVANO_ErrList`
' and shows them after the commit, while `addLendPrepare` writes checked rows with no status
' checks.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports TELREMEX
Imports TELREMEX.clsConst
Imports TELREMEX.clsSysMst
Imports XCM.clsUtility
Imports BRIVIVEL

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

    '----------------------------------------------------------------------------------
    '　機能：（貸出）登録処理
    '　引数：なし
    '　戻値：True:処理成功、False:処理失敗
    '----------------------------------------------------------------------------------
    Private Function addLend() As Boolean
        log(logLevel.DBG, "addLend", "（貸出）登録処理")

        Dim iCnt As Integer
        Dim dtLORRIRIA_LEND As BRIVIVEL.datLORRIRIA_LEND
        Dim datUPD_STATUS As BRIVIVEL.datLENDITM_MNGSTATUS
        Dim datLEND_SERIALNO As BRIVIVEL.datLendSerialNo
        Dim updControl As BRIVIVEL.clsQUAVOTEC_UPDMNG

        iCnt = 0
        Dim alLORRIRIA_LENDITM As New ArrayList
        Dim datLORRIRIA_LENDITM As BRIVIVEL.datLORRIRIA_LENDITM
        Try
            Dim dtbl As DataTable
            Dim row As DataRow
            Dim iSerialNo As Integer

            '在庫登録(実データ)DataTable作成
            dtbl = dgv162ZALVANO010F010.DataSource

            ' The connection is opened without a transaction; the transaction starts on the next
            ' statement, and the `Finally` block at the end of the inner `Try` disposes the
            ' connection on every exit path, including the early `Return False` statements.
            Dim db As New clsDB(ctlConfigData, False)
            Try
                '***************************************************************************
                'トランザクション開始
                '***************************************************************************
                db.ctlTran(clsDB.Enum_TranMode.Begin, False)

                '採番マスタの更新チェック
                updControl = New BRIVIVEL.clsQUAVOTEC_UPDMNG
                ' This guard runs before any slip number is taken. When `chkUpdMng` returns False
                ' for the `SLIP_CD` entry, the method shows the message and returns False, and
                ' nothing is written.
                If updControl.chkUpdMng(db, clsQUAVOTEC_UPDMNG.Enum_UpdMngCd.SLIP_CD) = False Then
                    Call showMsg("E0003", {"他の端末で実行中の", C_MSG_LEND, "しばらくしてから再度実行して下さい。"})
                    Return False
                End If

                '受領書番号の採番
                pstrSlip_Cd = cliLorriria_Lend.getSlip_Cd(db)

                ' `getSlip_Cd` signals failure by returning this fixed literal instead of a real
                ' code. The method then rolls back and stops before any row is touched, so the
                ' grid keeps its state.
                If pstrSlip_Cd = "DXXXX-XXXX" Then
                    ' ロールバック
                    If db.statTran = True Then
                        db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                    End If
                    ' メッセージ表示
                    Call showMsg("E0003", {C_MSG_SLIP_CD_MAXOVER1, C_MSG_SLIP_CD_MAXOVER2, C_MSG_SLIP_CD_MAXOVER3})
                    Return False
                End If

                ' All rows share one transaction and one slip code. A checked row that fails a
                ' check only gets an error entry and `Continue For`, so the other rows are still
                ' written. Only a zero count from an insert or update, or an exception, undoes the
                ' whole run.
                For Each row In dtbl.Rows
                    'NOTLENDBARIANCE初期化
                    row.Item("NOTLENDBARIANCE") = Nothing

                    ' The checkbox column is compared as text against the `CheckOn` enum value
                    ' converted to a string. A row with any other value goes to the `Else` branch
                    ' near the end of the loop.
                    If row("SELECTED").ToString = CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn) Then
                        'エラーのデフォルトはエラーなしとする
                        Dim strUpdMngStatus As String = String.Empty

                        Dim flag As Boolean = False
                        '貸出物管理状況を取得する
                        Dim datLendItmMngStatus As BRIVIVEL.datLORRIRIA_LENDITM_MNGSTATUS = cliLORRIRIA_LendItm.getLendItmMngStatus(db, row("PATIENT_NO").ToString, CInt(row("HSP_HISTORY_NO").ToString), CInt(row("CH_NO").ToString))
                        ' With no status record there is nothing to check, so the row is logged
                        ' with `E0015`, flagged as an error, and its current status name is copied
                        ' to `NOTLENDBARIANCE` for display.
                        If datLendItmMngStatus Is Nothing Then
                            addZALVANO_ErrList("E0015", row("PATIENT_NO").ToString, CInt(row("HSP_HISTORY_NO").ToString), CInt(row("CH_NO").ToString), CInt(row("LENDITEM_CD").ToString), {"貸出物情報", Nothing})
                            row("UPDATED") = Enum_UpdateFlag.UpdatedError
                            row("NOTLENDBARIANCE") = row("MNGSTATUS1_RNM")
                            Continue For
                        End If
                        '貸出物管理状況何れかが未受領の場合受領以外をキャンセル扱いとする
                        Select Case row("LENDITEM_CD").ToString
                            Case CStr(clsConst.Enum_Lenditem.MedicalRecord)
                                If String.IsNullOrEmpty(datLendItmMngStatus.RECORD_RECEIPT_DT) Then
                                    flag = True
                                End If
                                strUpdMngStatus = datLendItmMngStatus.RECORD_MNGSTATUS_CD
                            Case CStr(clsConst.Enum_Lenditem.SUMMARY)
                                If String.IsNullOrEmpty(datLendItmMngStatus.SUMMARY_RECEIPT_DT) Then
                                    flag = True
                                End If
                                strUpdMngStatus = datLendItmMngStatus.SUMMARY_MNGSTATUS_CD
                            Case CStr(clsConst.Enum_Lenditem.LendItem3)
                                If String.IsNullOrEmpty(datLendItmMngStatus.OTHER1_RECEIPT_DT) Then
                                    flag = True
                                End If
                                strUpdMngStatus = datLendItmMngStatus.OTHER1_MNGSTATUS_CD
                            Case CStr(clsConst.Enum_Lenditem.LendItem4)
                                If String.IsNullOrEmpty(datLendItmMngStatus.OTHER2_RECEIPT_DT) Then
                                    flag = True
                                End If
                                strUpdMngStatus = datLendItmMngStatus.OTHER2_MNGSTATUS_CD
                            Case CStr(clsConst.Enum_Lenditem.LendItem5)
                                If String.IsNullOrEmpty(datLendItmMngStatus.OTHER3_RECEIPT_DT) Then
                                    flag = True
                                End If
                                strUpdMngStatus = datLendItmMngStatus.OTHER3_MNGSTATUS_CD
                            ' For an unlisted item code, `flag` stays False and `strUpdMngStatus`
                            ' stays empty. Such a row passes the receipt check, and its
                            ' current-status lookup uses an empty code.
                            Case Else
                        End Select

                        ' An item that has not been received is rejected for lending. This check
                        ' comes before the serial and master lookups, so those queries are skipped
                        ' for the row.
                        If flag Then
                            addZALVANO_ErrList("E0003", row("PATIENT_NO").ToString, CInt(row("HSP_HISTORY_NO").ToString), CInt(row("CH_NO").ToString), CInt(row("LENDITEM_CD").ToString), {"受領されてない", C_MSG_LEND, Nothing})
                            row("UPDATED") = Enum_UpdateFlag.UpdatedError
                            row("NOTLENDBARIANCE") = row("MNGSTATUS1_RNM")
                            Continue For
                        End If

                        '過去履歴に対する貸出はNG
                        If row("HSP_HISTORY_NO").ToString <> "0" AndAlso row("END_DT").ToString > dte167ZALVANO010F010.Text Then
                            ' This branch runs when the row belongs to a non-zero history number
                            ' whose `END_DT` text sorts after the issue date text. The comparison
                            ' is a string compare, so it matches date order only when both texts
                            ' share one fixed-width, year-first format.
                            Call addZALVANO_ErrList("E0003", row("PATIENT_NO").ToString, CInt(row("HSP_HISTORY_NO").ToString), CInt(row("CH_NO").ToString), CInt(row("LENDITEM_CD").ToString), {C_MSG_LEND_DATE_ERR, C_MSG_LEND, Nothing})
                            row("UPDATED") = Enum_UpdateFlag.UpdatedError
                            row("NOTLENDBARIANCE") = row("MNGSTATUS1_RNM")
                            Continue For
                        End If

                        '管理状況マスタから値を取得
                        Dim datMNGSTATUS As DataRow = cliMTM_LendItem_MngStatus.getDefaultDataRowFromFix1(CInt(row("LENDITEM_CD").ToString), clsConst.Enum_LendStat_Fix1.Lending, pdtMTM_LendItem_MngStatus)
                        ' The master table `pdtMTM_LendItem_MngStatus` must have a default
                        ' "lending" status for this item code. Without one there is no status to
                        ' move the item into, so the row is rejected.
                        If datMNGSTATUS Is Nothing Then
                            Call addZALVANO_ErrList("E0003", row("PATIENT_NO").ToString, CInt(row("HSP_HISTORY_NO").ToString), CInt(row("CH_NO").ToString), CInt(row("LENDITEM_CD").ToString), {C_MSG_MNGSTATUS_LENDABLE_ERR, C_MSG_LEND, Nothing})
                            row("UPDATED") = Enum_UpdateFlag.UpdatedError
                            row("NOTLENDBARIANCE") = row("MNGSTATUS1_RNM")
                            Continue For
                        End If

                        Dim strDefaultMngStat As String
                        ' The display name of the target status is read now, because it replaces
                        ' `MNGSTATUS1_RNM` in the grid only after both writes succeed.
                        strDefaultMngStat = datMNGSTATUS.Item("MNGSTATUS1_RNM").ToString

                        '貸出シリアルNo取得
                        datLEND_SERIALNO = cliLorriria_Lend.getLendSerialNo(db, row("PATIENT_NO").ToString, CInt(row("HSP_HISTORY_NO").ToString), CInt(row("CH_NO").ToString), row("LENDITEM_CD").ToString)
                        ' A previous lend record with no return date means the item is still out.
                        ' The row is marked `AlreadyUpdated` rather than `UpdatedError`, although
                        ' it is still listed with `E0012`.
                        If Not datLEND_SERIALNO Is Nothing AndAlso String.IsNullOrEmpty(datLEND_SERIALNO.BACK_DT) Then
                            addZALVANO_ErrList("E0012", row("PATIENT_NO").ToString, CInt(row("HSP_HISTORY_NO").ToString), CInt(row("CH_NO").ToString), CInt(row("LENDITEM_CD").ToString), {C_MSG_LEND, Nothing})
                            row("UPDATED") = Enum_UpdateFlag.AlreadyUpdated
                            row("NOTLENDBARIANCE") = row("MNGSTATUS1_RNM")
                            Continue For
                        End If

                        'データ取得
                        Dim datCurMNGSTATUS As DataRow = cliMTM_LendItem_MngStatus.getDataRow(CInt(row("LENDITEM_CD").ToString), strUpdMngStatus, pdtMTM_LendItem_MngStatus)
                        ' The current status row is looked up from the code saved in the `Select`
                        ' block. Only an explicit `NotLendable` fixed code blocks lending; a
                        ' missing master row falls through to the write branch.
                        If Not datCurMNGSTATUS Is Nothing AndAlso datCurMNGSTATUS.Item("FIXED_CD2").ToString = CStr(clsConst.Enum_LendStat_Fix2.NotLendable) Then
                            'エラーの場合は貸出不可能項目のままとする
                            '貸出可能な状態では無い場合
                            Call addZALVANO_ErrList("E0003", row("PATIENT_NO").ToString, CInt(row("HSP_HISTORY_NO").ToString), CInt(row("CH_NO").ToString), CInt(row("LENDITEM_CD").ToString), {C_MSG_MNGSTATUS_LENDABLE_ERR, C_MSG_LEND, Nothing})
                            row("UPDATED") = Enum_UpdateFlag.UpdatedError
                            row("NOTLENDBARIANCE") = row("MNGSTATUS1_RNM")
                        Else
                            'シリアルNo採番
                            iSerialNo = 0
                            ' The serial number continues from the last lend record for this key.
                            ' With no record the serial is 1; for example, a last `LENDSERIAL_NO`
                            ' of 3 gives 4.
                            If datLEND_SERIALNO Is Nothing Then
                                ' 新規啓発の場合
                                iSerialNo = 1
                            Else
                                iSerialNo = datLEND_SERIALNO.LENDSERIAL_NO + 1
                            End If

                            '***************************************************************************
                            '貸出情報更新
                            '***************************************************************************
                            dtLORRIRIA_LEND = New datLORRIRIA_LEND
                            ' The key comes from the grid row and every other field comes from the
                            ' form's header controls, so all rows written in one run share
                            ' purpose, location, dates, borrower, taker and clerk.
                            dtLORRIRIA_LEND.PATIENT_NO = row("PATIENT_NO").ToString
                            dtLORRIRIA_LEND.HSP_HISTORY_NO = CInt(row("HSP_HISTORY_NO").ToString)
                            dtLORRIRIA_LEND.CH_NO = CInt(row("CH_NO").ToString)
                            dtLORRIRIA_LEND.LENDITEM_CD = row("LENDITEM_CD").ToString
                            dtLORRIRIA_LEND.LENDSERIAL_NO = iSerialNo
                            dtLORRIRIA_LEND.SLIP_CD = pstrSlip_Cd
                            dtLORRIRIA_LEND.LENDAIM_CD = cmb164ZALVANO010F010.Text
                            dtLORRIRIA_LEND.LCT_CD = cmb176ZALVANO010F010.Text
                            dtLORRIRIA_LEND.ISSUE_DT = dte167ZALVANO010F010.Text
                            ' An unset date control reports `Date.MinValue`; in that case
                            ' `EXPECTBACK_DT` is left at its default instead of taking the
                            ' control's text.
                            If dte179ZALVANO010F010.DateValue.Equals(Date.MinValue) = False Then
                                dtLORRIRIA_LEND.EXPECTBACK_DT = dte179ZALVANO010F010.Text
                            End If
                            dtLORRIRIA_LEND.BORROWER_DIV = cmb172ZALVANO010F010.Text
                            dtLORRIRIA_LEND.BORROWER_CD = cmb169ZALVANO010F010.Text
                            dtLORRIRIA_LEND.BORROWER_NM = txt170ZALVANO010F010.Text
                            dtLORRIRIA_LEND.TAKER_DIV = cmb184ZALVANO010F010.Text
                            dtLORRIRIA_LEND.TAKER_CD = cmb181ZALVANO010F010.Text
                            dtLORRIRIA_LEND.TAKER_NM = txt182ZALVANO010F010.Text
                            dtLORRIRIA_LEND.LENDCLERK_CD = cmb189ZALVANO010F010.Text
                            dtLORRIRIA_LEND.REMARKS = txt187ZALVANO010F010.Text
                            dtLORRIRIA_LEND.LASTUPDUSER_CD = _userID

                            ' The insert runs inside the open transaction, and its returned count
                            ' is the only success signal checked here.
                            iCnt = cliLorriria_Lend.addLend(db, dtLORRIRIA_LEND)

                            ' A zero count undoes the rows already written in this run, as well as
                            ' this one. `RejectChanges` also reverts every grid edit made in this
                            ' loop, including the error flags set on earlier rows.
                            If iCnt = 0 Then
                                ''ロールバック
                                If db.statTran = True Then
                                    db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                                End If
                                dtbl.RejectChanges()
                                Return False
                            End If

                            '貸出物管理状況更新
                            datUPD_STATUS = New BRIVIVEL.datLENDITM_MNGSTATUS
                            datUPD_STATUS.PATIENT_NO = row("PATIENT_NO").ToString
                            datUPD_STATUS.HSP_HISTORY_NO = CInt(row("HSP_HISTORY_NO").ToString)
                            datUPD_STATUS.CH_NO = CInt(row("CH_NO").ToString)
                            datUPD_STATUS.LENDITEM_CD = CType(CInt(row("LENDITEM_CD").ToString), Enum_Lenditem)
                            ' The item's management status moves to the default "lending" status
                            ' found in the master, and the enum-typed item code is rebuilt from
                            ' the row's text.
                            datUPD_STATUS.MNGSTATUS_CD = datMNGSTATUS.Item("MNGSTATUS_CD").ToString
                            datUPD_STATUS.LASTUPDUSER_CD = _userID

                            ' The status update depends on the lend insert above, and both happen
                            ' in the same transaction, so a zero count here also removes that
                            ' insert.
                            iCnt = cliLORRIRIA_LendItm.updLendItmMngStatus(db, datUPD_STATUS)

                            If iCnt = 0 Then
                                ''ロールバック
                                If db.statTran = True Then
                                    db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                                End If
                                dtbl.RejectChanges()
                                Return False
                            End If

                            ' The grid row is updated only after both writes succeed, and it
                            ' mirrors the new serial, slip code, status code and name, and lend
                            ' purpose. The purpose name is taken from the label beside the purpose
                            ' combo.
                            row("UPDATED") = Enum_UpdateFlag.Updated
                            row("LENDSERIAL_NO") = iSerialNo
                            row("SLIP_CD") = pstrSlip_Cd
                            row("MNGSTATUS_CD") = datMNGSTATUS.Item("MNGSTATUS_CD").ToString
                            row("MNGSTATUS1_RNM") = strDefaultMngStat
                            row("LENDAIM_CD") = dtLORRIRIA_LEND.LENDAIM_CD
                            row("LENDAIM_RNM") = lbl165ZALVANO010F010.Text

                            If dte179ZALVANO010F010.DateValue.Equals(Date.MinValue) = False Then
                                row("EXPECTBACK_DT") = dte179ZALVANO010F010.Text
                            End If

                        End If
                    Else
                        ' An unchecked row is also given the error flag and the status name in
                        ' `NOTLENDBARIANCE`, the same marking a rejected checked row gets.
                        row("UPDATED") = Enum_UpdateFlag.UpdatedError
                        row("NOTLENDBARIANCE") = row("MNGSTATUS1_RNM")
                    End If
                Next

                '***************************************************************************
                'トランザクション終了
                '***************************************************************************
                db.ctlTran(clsDB.Enum_TranMode.Commit, False)

                ' Errors are shown only after the commit, so rows rejected by the checks never
                ' stop the other rows from being saved. `nextZALVANO_ErrForm` displays the
                ' collected list.
                If getZALVANO_ErrCount() > 0 Then
                    nextZALVANO_ErrForm(True)
                End If

                ' `AcceptChanges` fixes the flags and columns set in the loop as the grid's new
                ' baseline, so a later `RejectChanges` will not undo them.
                dtbl.AcceptChanges()

            Catch ex As SqlException
                '例外が発生した時の処理

                'ロールバック
                If db.statTran = True Then
                    ' Both catch blocks undo the same things: the transaction if it is still open,
                    ' and the grid edits. They then report the error through `ErrorProc` and
                    ' return False.
                    db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                End If
                dtbl.RejectChanges()

                'エラー処理
                Call ErrorProc(ex, True)
                ' `backZALVANO_Err` is called after the error is reported, in both catch blocks;
                ' its effect on the collected error list depends on code not shown here.
                backZALVANO_Err()

                Return False

            Catch ex As Exception
                '例外が発生した時の処理

                'ロールバック
                If db.statTran = True Then
                    db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                End If
                dtbl.RejectChanges()

                'エラー処理
                Call ErrorProc(ex, True)
                backZALVANO_Err()

                Return False
            Finally
                If Not db Is Nothing Then
                    ' Disposal runs after every `Return` in the inner `Try`, so the connection is
                    ' released whether the run commits, rolls back or fails.
                    db.Dispose()
                End If
            End Try

            ' True is set only when the inner `Try` finishes without returning, which means the
            ' commit and `AcceptChanges` both ran.
            addLend = True

        Catch ex As Exception
            '例外が発生した時の処理
            Throw

        Finally
            ' These locals are cleared whether the method returns normally or the outer catch
            ' rethrows an error.
            alLORRIRIA_LENDITM = Nothing
            datLORRIRIA_LENDITM = Nothing
            updControl = Nothing
        End Try
    End Function

    '----------------------------------------------------------------------------------
    '　機能：（貸出）準備情報登録処理
    '　引数：なし
    '　戻値：True:処理成功、False:処理失敗
    '----------------------------------------------------------------------------------
    Private Function addLendPrepare() As Boolean
        log(logLevel.DBG, "addLendPrepare", "（貸出）準備情報登録処理")

        Dim iCnt As Integer
        Dim dtLORRIRIA_LEND As BRIVIVEL.datLORRIRIA_LEND
        Dim datLEND_PREPARE_SERIALNO As BRIVIVEL.datLendPrepareSerialNo
        Dim updControl As BRIVIVEL.clsQUAVOTEC_UPDMNG

        iCnt = 0
        Dim alLORRIRIA_LENDITM As New ArrayList
        Dim datLORRIRIA_LENDITM As BRIVIVEL.datLORRIRIA_LENDITM
        Try
            Dim dtbl As DataTable
            Dim row As DataRow
            Dim iSerialNo As Integer

            '在庫登録(実データ)DataTable作成
            dtbl = dgv162ZALVANO010F010.DataSource

            ' This method has the same transaction and grid structure as `addLend`, but there is
            ' no update-management check before the slip code is assigned.
            Dim db As New clsDB(ctlConfigData, False)
            Try
                '***************************************************************************
                'トランザクション開始
                '***************************************************************************
                db.ctlTran(clsDB.Enum_TranMode.Begin, False)

                '受領書番号の採番
                pstrSlip_Cd = cliLorriria_Lend.getRSlip_Cd(db)

                ' The preparation slip code comes from `getRSlip_Cd`, which signals failure with
                ' its own fixed literal. The run then rolls back and returns before any row is
                ' processed.
                If pstrSlip_Cd = "RXXXX-XXXX" Then
                    ' ロールバック
                    If db.statTran = True Then
                        db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                    End If
                    ' メッセージ表示
                    Call showMsg("E0003", {C_MSG_RSLIP_CD_MAXOVER1, C_MSG_RSLIP_CD_MAXOVER2, C_MSG_SLIP_CD_MAXOVER3})
                    Return False
                End If

                For Each row In dtbl.Rows
                    'NOTLENDBARIANCE初期化
                    row.Item("NOTLENDBARIANCE") = row.Item("MNGSTATUS1_RNM")

                    ' Checked rows are written with no receipt, history, master or lendability
                    ' checks, so no per-row errors are collected and none are shown after the
                    ' commit.
                    If row("SELECTED").ToString = CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn) Then
                        'シリアルNo採番
                        datLEND_PREPARE_SERIALNO = cliLorriria_Lend.getLendPrepareSerialNo(db, row("PATIENT_NO").ToString, CInt(row("HSP_HISTORY_NO").ToString), CInt(row("CH_NO").ToString), row("LENDITEM_CD").ToString)

                        iSerialNo = 0
                        ' The preparation serial follows its own history, read by
                        ' `getLendPrepareSerialNo`; with no earlier record it is 1, otherwise the
                        ' last serial plus 1.
                        If datLEND_PREPARE_SERIALNO Is Nothing Then
                            ' 新規啓発の場合
                            iSerialNo = 1
                        Else
                            iSerialNo = datLEND_PREPARE_SERIALNO.LENDSERIAL_NO + 1
                        End If

                        '***************************************************************************
                        '貸出準備情報更新
                        '***************************************************************************
                        dtLORRIRIA_LEND = New datLORRIRIA_LEND
                        ' The record is filled the same way as in `addLend`, with the key from the
                        ' grid row and the rest from the header controls. No management status
                        ' update follows, so the item's status is unchanged.
                        dtLORRIRIA_LEND.PATIENT_NO = row("PATIENT_NO").ToString
                        dtLORRIRIA_LEND.HSP_HISTORY_NO = CInt(row("HSP_HISTORY_NO").ToString)
                        dtLORRIRIA_LEND.CH_NO = CInt(row("CH_NO").ToString)
                        dtLORRIRIA_LEND.LENDITEM_CD = row("LENDITEM_CD").ToString
                        dtLORRIRIA_LEND.LENDSERIAL_NO = iSerialNo
                        dtLORRIRIA_LEND.SLIP_CD = pstrSlip_Cd
                        dtLORRIRIA_LEND.LENDAIM_CD = cmb164ZALVANO010F010.Text
                        dtLORRIRIA_LEND.LCT_CD = cmb176ZALVANO010F010.Text
                        dtLORRIRIA_LEND.ISSUE_DT = dte167ZALVANO010F010.Text
                        If dte179ZALVANO010F010.DateValue.Equals(Date.MinValue) = False Then
                            dtLORRIRIA_LEND.EXPECTBACK_DT = dte179ZALVANO010F010.Text
                        End If
                        dtLORRIRIA_LEND.BORROWER_DIV = cmb172ZALVANO010F010.Text
                        dtLORRIRIA_LEND.BORROWER_CD = cmb169ZALVANO010F010.Text
                        dtLORRIRIA_LEND.BORROWER_NM = txt170ZALVANO010F010.Text
                        dtLORRIRIA_LEND.TAKER_DIV = cmb184ZALVANO010F010.Text
                        dtLORRIRIA_LEND.TAKER_CD = cmb181ZALVANO010F010.Text
                        dtLORRIRIA_LEND.TAKER_NM = txt182ZALVANO010F010.Text
                        dtLORRIRIA_LEND.LENDCLERK_CD = cmb189ZALVANO010F010.Text
                        dtLORRIRIA_LEND.REMARKS = txt187ZALVANO010F010.Text
                        dtLORRIRIA_LEND.LASTUPDUSER_CD = _userID

                        ' 貸出準備登録(LORRIRIA20)
                        iCnt = cliLorriria_Lend.addLendPrepare(db, dtLORRIRIA_LEND)

                        ' A zero count rolls back the preparations already written for earlier
                        ' rows, and the grid's changes are put back to match.
                        If iCnt = 0 Then
                            ''ロールバック
                            If db.statTran = True Then
                                db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            End If
                            dtbl.RejectChanges()
                            Return False
                        Else
                            ' Only the serial, slip code, purpose and expected return date are
                            ' mirrored; the status columns in the grid keep their current values.
                            row("UPDATED") = Enum_UpdateFlag.Updated
                            row("LENDSERIAL_NO") = iSerialNo
                            row("SLIP_CD") = pstrSlip_Cd
                            row("LENDAIM_CD") = dtLORRIRIA_LEND.LENDAIM_CD
                            row("LENDAIM_RNM") = lbl165ZALVANO010F010.Text

                            If dte179ZALVANO010F010.DateValue.Equals(Date.MinValue) = False Then
                                row("EXPECTBACK_DT") = dte179ZALVANO010F010.Text
                            End If
                        End If
                    End If
                Next

                '***************************************************************************
                'トランザクション終了
                '***************************************************************************
                db.ctlTran(clsDB.Enum_TranMode.Commit, False)

                ' A successful run stores the grid edits as the new baseline, as in `addLend`, but
                ' it does not open the error form.
                dtbl.AcceptChanges()

            Catch ex As SqlException
                '例外が発生した時の処理

                'ロールバック
                If db.statTran = True Then
                    db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                End If
                ' The catch blocks undo the transaction and the grid edits, report the error, and
                ' return False, the same way as in `addLend`.
                dtbl.RejectChanges()

                'エラー処理
                Call ErrorProc(ex, True)
                backZALVANO_Err()

                Return False

            Catch ex As Exception
                '例外が発生した時の処理

                'ロールバック
                If db.statTran = True Then
                    db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                End If
                dtbl.RejectChanges()
                'エラー処理
                Call ErrorProc(ex, True)
                backZALVANO_Err()

                Return False
            Finally
                If Not db Is Nothing Then
                    db.Dispose()
                End If
            End Try

            ' True is reached only after the commit, because every failure path above returns
            ' False first.
            addLendPrepare = True

        Catch ex As Exception
            '例外が発生した時の処理
            Throw

        Finally
            alLORRIRIA_LENDITM = Nothing
            datLORRIRIA_LENDITM = Nothing
            updControl = Nothing
        End Try
    End Function

    '----------------------------------------------------------------------------------
    '　機能：（返却）マスクモード変更処理
    '　引数：なし
    '　戻値：なし
    '----------------------------------------------------------------------------------
    Private Sub setMaskMode_Back()
        ' The debug log entry is written only when the first radio button can take focus.
        If rdo223ZALVANO010F010.CanFocus Then
            log(logLevel.DBG, "setMaskMode_Back", "（返却）マスクモード変更処理")
        End If

        Try
            ' Exactly one of the five radio buttons picks the mode. Each branch clears both inputs
            ' before changing the mask, so text typed under the old mask is never checked against
            ' the new one. If none is checked, nothing changes.
            If rdo223ZALVANO010F010.Checked = True Then
                msk228ZALVANO010F010.Text = Nothing
                num229ZALVANO010F010.Text = Nothing
                msk228ZALVANO010F010.MaskMode = BT_Mask.Enm_MaskMode.PID
                num229ZALVANO010F010.Visible = False
                msk228ZALVANO010F010.Focus()
                msk228ZALVANO010F010.Select(0, 0)
            ElseIf rdo224ZALVANO010F010.Checked = True Then
                msk228ZALVANO010F010.Text = Nothing
                num229ZALVANO010F010.Text = Nothing
                msk228ZALVANO010F010.MaskMode = BT_Mask.Enm_MaskMode.BYOREKI
                num229ZALVANO010F010.Visible = False
                msk228ZALVANO010F010.Focus()
                msk228ZALVANO010F010.Select(0, 0)
            ElseIf rdo225ZALVANO010F010.Checked = True Then
                msk228ZALVANO010F010.Text = Nothing
                num229ZALVANO010F010.Text = Nothing
                msk228ZALVANO010F010.MaskMode = BT_Mask.Enm_MaskMode.ESLIP              '半角英数字、ハイフンのみ入力可能
                num229ZALVANO010F010.Visible = False
                msk228ZALVANO010F010.Focus()
                ' The caret goes to position 1 in this mode, unlike the 0 used by the other
                ' branches.
                msk228ZALVANO010F010.Select(1, 0)
            ElseIf rdo226ZALVANO010F010.Checked = True Then
                msk228ZALVANO010F010.Text = Nothing
                num229ZALVANO010F010.Text = Nothing
                msk228ZALVANO010F010.MaskMode = BT_Mask.Enm_MaskMode.BARCODE
                num229ZALVANO010F010.Visible = False
                msk228ZALVANO010F010.Focus()
                msk228ZALVANO010F010.Select(0, 0)
            ElseIf rdo227ZALVANO010F010.Checked = True Then
                msk228ZALVANO010F010.Text = Nothing
                num229ZALVANO010F010.Text = Nothing
                msk228ZALVANO010F010.MaskMode = BT_Mask.Enm_MaskMode.PID
                ' This branch uses the same `PID` mask as the first button but also shows the
                ' numeric field, so a second value can be entered with the ID.
                num229ZALVANO010F010.Visible = True
                msk228ZALVANO010F010.Focus()
                msk228ZALVANO010F010.Select(0, 0)
            End If

        Catch ex As Exception
            'エラー処理
            Throw

        End Try
    End Sub

End Class
