' Keeps this form's data grids in step with changes from the management status screen and from
' audits. It also offers helpers to read bound rows, check lend-item unit mixes and fill an
' expected return date. Each grid update walks the names in C_GRID_NAME, finds the control and
' takes its bound DataTable. It selects matching rows with a DataTable.Select filter built from
' PATIENT_NO, HSP_HISTORY_NO, CH_NO and LENDITEM_CD, edits or deletes them, then calls
' AcceptChanges. Grid dgv474 is filtered without the lend item code and has separate
' medical-record and summary status columns.
Option Explicit On
Imports TELREMEX
Imports TELREMEX.clsSysMst
Imports TELREMEX.clsConst
Imports XCM.clsUtil


Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

#Region "変数定義"


    '共用クラス

    '汎用変数

    'グリッドタブ

    'グリッド


#End Region

#Region "カスタムメソッド"

    ''' <summary>
    '''  管理状況画面から更新時のグリッド更新
    '''</summary>
    ''' <param name="dat">管理状況データ</param>
    ''' <remarks></remarks>
    Private Sub updGrdData_Back(ByVal dat As BRIVIVEL.datLENDITM)
        ' Applies one returned lend item to every grid. Per-item grids either drop the matching
        ' rows or take the new status; dgv474 gets its record or summary status columns updated.
        log(clsSysMst.logLevel.DBG, "updGrdData_Back", "管理状況画面から返却時のグリッド更新処理")

        Try
            ' C_GRID_NAME drives the walk, so a grid missing from it is never refreshed. Find
            ' searches recursively, so grids nested inside tab pages or panels are also found.
            For Each strGrd As String In C_GRID_NAME
                Dim ctl() As Control = Me.Controls.Find(strGrd, True)

                If ctl IsNot Nothing Then


                    ' Only the first match is used, and it is taken directly as a BT_DataGridView;
                    ' a same-named control of another type raises an exception, which the Catch
                    ' rethrows.
                    Dim grd As TELREMEX.BT_DataGridView = ctl(0)
                    ' A grid with no DataSource gives Nothing and is skipped by the next test; a
                    ' grid bound to a source that is not a DataTable makes CType throw.
                    Dim dtGrd As DataTable = CType(grd.DataSource, DataTable)

                    If dtGrd IsNot Nothing Then

                        If strGrd <> Me.dgv474ZALVANO010F010.Name Then

                            ' Text keys PATIENT_NO and LENDITEM_CD are quoted in the filter, while
                            ' HSP_HISTORY_NO and CH_NO are unquoted and compared as numbers.
                            ' Example: values 123, 2, 1 and 1 give PATIENT_NO = '123' AND
                            ' HSP_HISTORY_NO = 2 AND CH_NO = 1 AND LENDITEM_CD = '1', as far as
                            ' getDtItmValue passes them through unchanged.
                            Dim drInfo() As DataRow = dtGrd.Select("PATIENT_NO = '" & cliCom.getDtItmValue(dat.PATIENT_NO) & "'" & _
                            " AND HSP_HISTORY_NO = " & cliCom.getDtItmValue(CType(dat.HSP_HISTORY_NO, String)) & _
                            " AND CH_NO = " & cliCom.getDtItmValue(CType(dat.CH_NO, String)) & _
                            " AND LENDITEM_CD = '" & cliCom.getDtItmValue(dat.LENDITEM_CD) & "'"
                            )

                            ' Select returns a separate array, so calling Delete on rows inside
                            ' this loop does not disturb the iteration.
                            For Each dr As DataRow In drInfo

                                ' dgv241 and dgv397 lose the matching rows. Every other per-item
                                ' grid keeps them and shows the new status code, with its name
                                ' stored in MNGSTATUS1_RNM.
                                If strGrd = Me.dgv241ZALVANO010F010.Name OrElse strGrd = Me.dgv397ZALVANO010F010.Name Then
                                    dr.Delete()
                                Else
                                    dr("MNGSTATUS_CD") = dat.MNGSTATUS_CD
                                    dr("MNGSTATUS1_RNM") = dat.MNGSTATUS_RNM
                                End If

                            Next dr

                        Else

                            ' Only the medical-record and summary item codes affect dgv474,
                            ' because it holds one status column pair for each of those two kinds
                            ' and has no per-item rows.
                            If dat.LENDITEM_CD = CType(Enum_Lenditem.MedicalRecord, String) OrElse dat.LENDITEM_CD = CType(Enum_Lenditem.SUMMARY, String) Then


                                Dim drInfo() As DataRow

                                ' The filter narrows step by step. An HSP_HISTORY_NO equal to
                                ' Nothing (its type's default) matches all rows of the patient. A
                                ' set HSP_HISTORY_NO with a default CH_NO matches every CH_NO
                                ' under that history number. Otherwise the full three-part key is
                                ' used.
                                If dat.HSP_HISTORY_NO = Nothing Then

                                    drInfo = dtGrd.Select("PATIENT_NO = '" & cliCom.getDtItmValue(dat.PATIENT_NO) & "'")

                                ElseIf dat.CH_NO = Nothing Then

                                    drInfo = dtGrd.Select("PATIENT_NO = '" & cliCom.getDtItmValue(dat.PATIENT_NO) & "'" & _
                                " AND HSP_HISTORY_NO = " & cliCom.getDtItmValue(CType(dat.HSP_HISTORY_NO, String)))

                                Else

                                    drInfo = dtGrd.Select("PATIENT_NO = '" & cliCom.getDtItmValue(dat.PATIENT_NO) & "'" & _
                                   " AND HSP_HISTORY_NO = " & cliCom.getDtItmValue(CType(dat.HSP_HISTORY_NO, String)) & _
                                   " AND CH_NO = " & cliCom.getDtItmValue(CType(dat.CH_NO, String)))

                                End If

                                For Each dr As DataRow In drInfo

                                    ' The item code picks which column pair is written; the status
                                    ' code and name from dat go into the RECORD_ or SUMMARY_
                                    ' columns.
                                    If dat.LENDITEM_CD = CType(Enum_Lenditem.MedicalRecord, String) Then

                                        dr("RECORD_MNGSTATUS_CD") = dat.MNGSTATUS_CD
                                        dr("RECORD_MNGSTATUS_RNM") = dat.MNGSTATUS_RNM

                                    ElseIf dat.LENDITEM_CD = CType(Enum_Lenditem.SUMMARY, String) Then

                                        dr("SUMMARY_MNGSTATUS_CD") = dat.MNGSTATUS_CD
                                        dr("SUMMARY_MNGSTATUS_RNM") = dat.MNGSTATUS_RNM

                                    End If
                                Next dr

                            End If

                        End If

                        ' AcceptChanges commits the edits as the table's current state. Rows
                        ' marked by Delete are removed for good and edited rows return to
                        ' Unchanged, so the table holds no pending changes afterwards.
                        dtGrd.AcceptChanges()

                    End If
                End If
            Next

        Catch ex As Exception
            ' Throw with no argument rethrows the original exception with its stack trace, leaving
            ' error display to the caller.
            Throw
        End Try

    End Sub

    ''' <summary>
    '''  管理状況画面から貸出更新時のグリッド更新
    '''</summary>
    ''' <param name="dat">管理状況データ</param>
    ''' <remarks></remarks>
    Private Sub updGrdData_LendUpdate(ByVal dat As BRIVIVEL.datLENDITM)
        ' Applies an update to an existing lend. No rows are deleted and dgv474 is not edited;
        ' only per-item grids rows matching the full key change.
        log(clsSysMst.logLevel.DBG, "updGrdData_LendUpdate", "管理状況画面から貸出更新時のグリッド更新処理")

        Try
            For Each strGrd As String In C_GRID_NAME
                Dim ctl() As Control = Me.Controls.Find(strGrd, True)

                If ctl IsNot Nothing Then


                    Dim grd As TELREMEX.BT_DataGridView = ctl(0)
                    Dim dtGrd As DataTable = CType(grd.DataSource, DataTable)

                    If dtGrd IsNot Nothing Then

                        If strGrd <> Me.dgv474ZALVANO010F010.Name Then

                            Dim drInfo() As DataRow = dtGrd.Select("PATIENT_NO = '" & cliCom.getDtItmValue(dat.PATIENT_NO) & "'" & _
                            " AND HSP_HISTORY_NO = " & cliCom.getDtItmValue(CType(dat.HSP_HISTORY_NO, String)) & _
                            " AND CH_NO = " & cliCom.getDtItmValue(CType(dat.CH_NO, String)) & _
                            " AND LENDITEM_CD = '" & cliCom.getDtItmValue(dat.LENDITEM_CD) & "'"
                            )

                            For Each dr As DataRow In drInfo

                                ' Status code and name are copied only when non-empty, so an
                                ' update without a status keeps the one already shown. Each is
                                ' tested separately, so code and name can end up coming from
                                ' different updates.
                                If Not String.IsNullOrEmpty(dat.MNGSTATUS_CD) Then
                                    dr("MNGSTATUS_CD") = dat.MNGSTATUS_CD
                                End If
                                If Not String.IsNullOrEmpty(dat.MNGSTATUS_RNM) Then
                                    dr("MNGSTATUS1_RNM") = dat.MNGSTATUS_RNM
                                End If

                                ' Only dgv241 receives lend purpose and expected return date. They
                                ' are copied from dat.clsLEND with no emptiness test, so an empty
                                ' value there overwrites the cell.
                                If strGrd = Me.dgv241ZALVANO010F010.Name Then
                                    With dat.clsLEND
                                        dr("LENDAIM_CD") = .LENDAIM_CD
                                        dr("LENDAIM_RNM") = .LENDAIM_RNM
                                        dr("EXPECTBACK_DT") = .EXPECTBACK_DT
                                    End With
                                End If

                            Next dr

                        End If

                        ' Also runs for dgv474, committing any pending edits that table held.
                        dtGrd.AcceptChanges()

                    End If
                End If
            Next

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    '''  管理状況画面から取消更新時のグリッド更新
    '''</summary>
    ''' <param name="dat">管理状況データ</param>
    ''' <remarks></remarks>
    Private Sub updGrdData_CancelBack(ByVal dat As BRIVIVEL.datLENDITM)
        ' Mirrors updGrdData_Back, except that rows are deleted only from dgv162. dgv241 and
        ' dgv397, like the other per-item grids, take the status carried in dat.
        log(clsSysMst.logLevel.DBG, "updGrdData_CancelBack", "管理状況画面から返却取消時のグリッド更新処理")

        Try
            For Each strGrd As String In C_GRID_NAME
                Dim ctl() As Control = Me.Controls.Find(strGrd, True)

                If ctl IsNot Nothing Then

                    Dim grd As TELREMEX.BT_DataGridView = ctl(0)
                    Dim dtGrd As DataTable = CType(grd.DataSource, DataTable)

                    If dtGrd IsNot Nothing Then

                        If strGrd <> Me.dgv474ZALVANO010F010.Name Then

                            Dim drInfo() As DataRow = dtGrd.Select("PATIENT_NO = '" & cliCom.getDtItmValue(dat.PATIENT_NO) & "'" & _
                            " AND HSP_HISTORY_NO = " & cliCom.getDtItmValue(CType(dat.HSP_HISTORY_NO, String)) & _
                            " AND CH_NO = " & cliCom.getDtItmValue(CType(dat.CH_NO, String)) & _
                            " AND LENDITEM_CD = '" & cliCom.getDtItmValue(dat.LENDITEM_CD) & "'")

                            For Each dr As DataRow In drInfo

                                ' Only dgv162 drops matching rows; no rows are added to any grid
                                ' here.
                                If strGrd = Me.dgv162ZALVANO010F010.Name Then
                                    dr.Delete()
                                Else
                                    dr("MNGSTATUS_CD") = dat.MNGSTATUS_CD
                                    dr("MNGSTATUS1_RNM") = dat.MNGSTATUS_RNM
                                End If
                            Next

                        Else
                            ' This outer test compares against the literal codes "1" and "2",
                            ' while the assignments below test the Enum_Lenditem members. A row is
                            ' written only when the code also equals one of those members.
                            If dat.LENDITEM_CD = CType(1, String) OrElse dat.LENDITEM_CD = CType(2, String) Then


                                Dim drInfo() As DataRow

                                If dat.HSP_HISTORY_NO = Nothing Then

                                    drInfo = dtGrd.Select("PATIENT_NO = '" & cliCom.getDtItmValue(dat.PATIENT_NO) & "'")

                                ElseIf dat.CH_NO = Nothing Then

                                    drInfo = dtGrd.Select("PATIENT_NO = '" & cliCom.getDtItmValue(dat.PATIENT_NO) & "'" & _
                                " AND HSP_HISTORY_NO = " & cliCom.getDtItmValue(CType(dat.HSP_HISTORY_NO, String)))

                                Else

                                    drInfo = dtGrd.Select("PATIENT_NO = '" & cliCom.getDtItmValue(dat.PATIENT_NO) & "'" & _
                                   " AND HSP_HISTORY_NO = " & cliCom.getDtItmValue(CType(dat.HSP_HISTORY_NO, String)) & _
                                   " AND CH_NO = " & cliCom.getDtItmValue(CType(dat.CH_NO, String)))

                                End If

                                For Each dr As DataRow In drInfo

                                    If dat.LENDITEM_CD = CType(Enum_Lenditem.MedicalRecord, String) Then

                                        dr("RECORD_MNGSTATUS_CD") = dat.MNGSTATUS_CD
                                        dr("RECORD_MNGSTATUS_RNM") = dat.MNGSTATUS_RNM

                                    ElseIf dat.LENDITEM_CD = CType(Enum_Lenditem.SUMMARY, String) Then

                                        dr("SUMMARY_MNGSTATUS_CD") = dat.MNGSTATUS_CD
                                        dr("SUMMARY_MNGSTATUS_RNM") = dat.MNGSTATUS_RNM

                                    End If
                                Next dr

                            End If

                        End If

                        dtGrd.AcceptChanges()

                    End If
                End If
            Next

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    '''  監査からグリッド更新
    '''</summary>
    ''' <param name="datInspect">監査データ</param>
    ''' <remarks></remarks>
    Private Sub updGrdData_Inspect(ByVal datInspect As List(Of BRIVIVEL.clsOUT_Inspect))
        ' Applies a list of audit results. Each result can touch two row sets in every per-item
        ' grid (medical record and summary) and one row set in dgv474. An empty list changes no
        ' rows, but AcceptChanges still runs.
        log(clsSysMst.logLevel.DBG, "updGrdData_Inspect", "監査からのグリッド更新処理")

        Try
            For Each strGrd As String In C_GRID_NAME
                Dim ctl() As Control = Me.Controls.Find(strGrd, True)

                If ctl IsNot Nothing Then

                    Dim grd As TELREMEX.BT_DataGridView = ctl(0)
                    Dim dtGrd As DataTable = CType(grd.DataSource, DataTable)

                    If dtGrd IsNot Nothing Then

                        ' Results are applied in list order, so when two results hit the same row,
                        ' the later non-empty values win.
                        For Each dat As BRIVIVEL.clsOUT_Inspect In datInspect
                            If strGrd <> Me.dgv474ZALVANO010F010.Name Then

                                ' HSP_HISTORY_NO and CH_NO are not used as given. cliMTM_LendItem
                                ' resolves them from parLendItem for the medical-record item, so
                                ' the record rows and the summary rows below can be found under
                                ' different keys for the same result.
                                Dim drInfo_Record() As DataRow = dtGrd.Select("PATIENT_NO = '" & cliCom.getDtItmValue(dat.PATIENT_NO) & "'" & _
                             " AND HSP_HISTORY_NO = " & cliCom.getDtItmValue(cliMTM_LendItem.getHsp_History_No(parLendItem, Enum_Lenditem.MedicalRecord, dat.HSP_HISTORY_NO).ToString) & _
                             " AND CH_NO = " & cliCom.getDtItmValue(cliMTM_LendItem.getCh_No(parLendItem, Enum_Lenditem.MedicalRecord, dat.CH_NO).ToString) & _
                             " AND LENDITEM_CD = '" & cliCom.getDtItmValue(CType(Enum_Lenditem.MedicalRecord, String)) & "'")

                                For Each dr As DataRow In drInfo_Record

                                    ' Each column is overwritten only when the result carries a
                                    ' non-empty value; empty fields keep the grid's current value.
                                    ' CNT receives the count as the result's string.
                                    If Not String.IsNullOrEmpty(dat.RECORD_MNGSTATUS_CD) Then
                                        dr("MNGSTATUS_CD") = dat.RECORD_MNGSTATUS_CD
                                    End If
                                    If Not String.IsNullOrEmpty(dat.RECORD_MNGSTATUS1_RNM) Then
                                        dr("MNGSTATUS1_RNM") = dat.RECORD_MNGSTATUS1_RNM
                                    End If
                                    If Not String.IsNullOrEmpty(dat.RECORD_KEEPLCT_CD) Then
                                        dr("KEEPLCT_CD") = dat.RECORD_KEEPLCT_CD
                                    End If
                                    If Not String.IsNullOrEmpty(dat.RECORD_KEEPLCT_RNM) Then
                                        dr("KEEPLCT_RNM") = dat.RECORD_KEEPLCT_RNM
                                    End If
                                    If Not String.IsNullOrEmpty(dat.RECORD_COUNT) Then
                                        dr("CNT") = dat.RECORD_COUNT
                                    End If
                                    If Not String.IsNullOrEmpty(dat.DOCTOR_CD) Then
                                        dr("DOCTOR_CD") = dat.DOCTOR_CD
                                    End If
                                    If Not String.IsNullOrEmpty(dat.DOCTOR_NM) Then
                                        dr("DOCTOR_NM") = dat.DOCTOR_NM
                                    End If

                                Next dr

                                ' Same lookup for the summary item, with keys resolved for
                                ' SUMMARY. The doctor is written again here, so both row sets show
                                ' the same doctor whenever the result names one.
                                Dim drInfo_Summary() As DataRow = dtGrd.Select("PATIENT_NO = '" & cliCom.getDtItmValue(dat.PATIENT_NO) & "'" & _
                             " AND HSP_HISTORY_NO = " & cliCom.getDtItmValue(cliMTM_LendItem.getHsp_History_No(parLendItem, Enum_Lenditem.SUMMARY, dat.HSP_HISTORY_NO).ToString) & _
                             " AND CH_NO = " & cliCom.getDtItmValue(cliMTM_LendItem.getCh_No(parLendItem, Enum_Lenditem.SUMMARY, dat.CH_NO).ToString) & _
                             " AND LENDITEM_CD = '" & cliCom.getDtItmValue(CType(Enum_Lenditem.SUMMARY, String)) & "'")

                                For Each dr As DataRow In drInfo_Summary

                                    If Not String.IsNullOrEmpty(dat.SUMMARY_MNGSTATUS_CD) Then
                                        dr("MNGSTATUS_CD") = dat.SUMMARY_MNGSTATUS_CD
                                    End If
                                    If Not String.IsNullOrEmpty(dat.SUMMARY_MNGSTATUS1_RNM) Then
                                        dr("MNGSTATUS1_RNM") = dat.SUMMARY_MNGSTATUS1_RNM
                                    End If
                                    If Not String.IsNullOrEmpty(dat.SUMMARY_KEEPLCT_CD) Then
                                        dr("KEEPLCT_CD") = dat.SUMMARY_KEEPLCT_CD
                                    End If
                                    If Not String.IsNullOrEmpty(dat.SUMMARY_KEEPLCT_RNM) Then
                                        dr("KEEPLCT_RNM") = dat.SUMMARY_KEEPLCT_RNM
                                    End If
                                    If Not String.IsNullOrEmpty(dat.SUMMARY_COUNT) Then
                                        dr("CNT") = dat.SUMMARY_COUNT
                                    End If
                                    If Not String.IsNullOrEmpty(dat.DOCTOR_CD) Then
                                        dr("DOCTOR_CD") = dat.DOCTOR_CD
                                    End If
                                    If Not String.IsNullOrEmpty(dat.DOCTOR_NM) Then
                                        dr("DOCTOR_NM") = dat.DOCTOR_NM
                                    End If

                                Next dr

                            Else
                                ' dgv474 is matched on the raw HSP_HISTORY_NO and CH_NO with no
                                ' lend item code, so every matching row gets the summary audit
                                ' state. Its RECORD_ status columns are not written in this
                                ' method.
                                Dim drInfo() As DataRow = dtGrd.Select("PATIENT_NO = '" & cliCom.getDtItmValue(dat.PATIENT_NO) & "'" & _
                                                                " AND HSP_HISTORY_NO = " & cliCom.getDtItmValue(CType(dat.HSP_HISTORY_NO, String)) & _
                                                              " AND CH_NO = " & cliCom.getDtItmValue(CType(dat.CH_NO, String)))

                                For Each dr As DataRow In drInfo

                                    If Not String.IsNullOrEmpty(dat.SUMMARY_MNGSTATUS_CD) Then
                                        dr("SUMMARY_MNGSTATUS_CD") = dat.SUMMARY_MNGSTATUS_CD
                                    End If
                                    If Not String.IsNullOrEmpty(dat.SUMMARY_MNGSTATUS1_RNM) Then
                                        dr("SUMMARY_MNGSTATUS_RNM") = dat.SUMMARY_MNGSTATUS1_RNM
                                    End If
                                    If Not String.IsNullOrEmpty(dat.DOCTOR_CD) Then
                                        dr("DOCTOR_CD") = dat.DOCTOR_CD
                                    End If
                                    If Not String.IsNullOrEmpty(dat.DOCTOR_NM) Then
                                        dr("DOCTOR_NM") = dat.DOCTOR_NM
                                    End If

                                    ' Unlike the other columns, the finishing date is set to
                                    ' DBNull when the result has none, so this cell always mirrors
                                    ' the result rather than keeping an older value.
                                    If Not String.IsNullOrEmpty(dat.INSPECT_FINISHING_DT) Then
                                        dr("INSPECT_FINISHING_DT") = dat.INSPECT_FINISHING_DT
                                    Else
                                        dr("INSPECT_FINISHING_DT") = DBNull.Value
                                    End If
                                    ' AUDIT shows ○ when a first audit date exists and ×
                                    ' otherwise. FINISH follows the finishing date the same way,
                                    ' so a FINISH of ○ always comes with a non-null
                                    ' INSPECT_FINISHING_DT.
                                    If Not String.IsNullOrEmpty(dat.INSPECT1_DT) Then
                                        dr("AUDIT") = "○"
                                    Else
                                        dr("AUDIT") = "×"
                                    End If
                                    If Not String.IsNullOrEmpty(dat.INSPECT_FINISHING_DT) Then
                                        dr("FINISH") = "○"
                                    Else
                                        dr("FINISH") = "×"
                                    End If
                                Next dr

                            End If

                        Next

                        ' Committed once per grid after all results, so the whole list lands as a
                        ' single unchanged state.
                        dtGrd.AcceptChanges()

                    End If
                End If
            Next

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    '''  DataGridViewから値を取得
    ''' </summary>
    ''' <param name="row">DataGridViewのRow</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getRowData(ByVal row As DataGridViewRow, ByVal strItemName As String) As Object
        ' Reads the column from the DataRow behind the grid row rather than from a cell, so
        ' columns not shown in the grid can be read too. A Nothing row gives Nothing. A row with
        ' no bound item or one not bound to a DataRowView raises an exception, and an unknown
        ' column name raises ArgumentException; both are rethrown.
        Try
            If row IsNot Nothing Then
                With CType(row.DataBoundItem, DataRowView)
                    Return .Row(strItemName)
                End With
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 貸出物混在チェック
    ''' </summary>
    ''' <param name="iLendItem_Cd_Tbl">貸出物Table</param>
    ''' <returns></returns>
    ''' <remarks>カルテ量判定が異なる場合チェックNG</remarks>
    Private Function chkKonzai(ByVal iLendItem_Cd_Tbl() As Integer) As Boolean

        ' Examines UNIT_CD of the master lend items whose entry in iLendItem_Cd_Tbl is 1; the
        ' table is indexed by lend item code.
        log(clsSysMst.logLevel.DBG, "chkKonzai", "貸出物の管理単位混在チェック処理")

        Try
            ' With no master list there is nothing to compare, and the check returns True.
            If parLendItem Is Nothing Then
                Return True
            End If

            Dim unitkey As String = String.Empty
            Dim countk As Integer = 0

            'カルテ量判定を抽出
            For Each dat As BRIVIVEL.datMTM_LENDITEM In parLendItem
                ' Items with an empty name are skipped. Each remaining code is converted to
                ' Integer and used as an index, so a non-numeric code or one beyond the table's
                ' bounds raises an exception that is rethrown.
                If Not String.IsNullOrEmpty(dat.LENDITEM_NM) Then
                    If iLendItem_Cd_Tbl(CType(dat.LENDITEM_CD, Integer)) = 1 Then
                        ' countk counts changes of unit between consecutive selected items, not
                        ' distinct units: units 1,2,1 give 3 and units 1,1 give 1. unitkey starts
                        ' empty, so a first unit that is itself empty adds nothing.
                        If dat.UNIT_CD <> unitkey Then
                            unitkey = dat.UNIT_CD
                            countk = countk + 1
                        End If
                    End If
                End If
            Next

            ' Returns False only when at most one unit run was seen and the last unit is "0".
            ' Mixed units (countk 2 or more), a single unit other than "0", or no selected item
            ' (unitkey still empty) all return True. Example: units 0,0 give countk 1 and unitkey
            ' "0", so False; units 0,1 give countk 2, so True.
            If countk > 1 Then
                Return True
            Else
                If unitkey = "0" Then '無し単位
                    Return False
                Else
                    Return True
                End If
            End If


        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    '''  返却予定日算出処理
    ''' </summary>
    ''' <param name="dt">貸出事由マスタテーブル</param>
    ''' <param name="cmb">貸出事由コンボボックス</param>
    ''' <param name="dte">貸出日</param>
    ''' <remarks></remarks>
    Private Sub setExpectBack_Dt(ByVal dt As DataTable, ByVal cmb As TELREMEX.BT_MultiComboBox, ByVal dte As TELREMEX.BT_Date, ByVal dteExpectBack_Dt As TELREMEX.BT_Date)
        log(clsSysMst.logLevel.DBG, "setExpectBack_Dt", "返却予定日設定処理")

        Try
            ' Finds the lend purpose row whose LENDAIM_CD equals the combo text. -1 means no
            ' match, and then the return date field is left unchanged.
            Dim intIndex As Integer = cliCom.getIndexFromDataTable(dt, "LENDAIM_CD", cmb.Text)

            If intIndex > -1 Then
                ' The calculation receives the purpose code, the lend date as text and that
                ' purpose's LENDDAYS as text, and returns its result as a string.
                Dim strExpectback_Dt As String = cliLorriria_Lend.getExpectBack_Dt(cmb.Text, dte.Text, dt.Rows(intIndex).Item("LENDDAYS").ToString)
                If Not String.IsNullOrEmpty(strExpectback_Dt) Then
                    ' An empty or unparseable result clears the field rather than keeping the
                    ' previous date, so the field never shows a date left over from an earlier
                    ' purpose.
                    If IsDate(strExpectback_Dt) Then
                        dteExpectBack_Dt.DateValue = CDate(strExpectback_Dt)
                    Else
                        dteExpectBack_Dt.DateValue = Nothing
                    End If
                Else
                    dteExpectBack_Dt.DateValue = Nothing
                End If
            End If
        Catch ex As Exception
            ' Unlike the grid updates, errors here go to ErrorProc instead of being rethrown, so
            ' the caller continues after a failed calculation.
            Call ErrorProc(ex, True)
        End Try

    End Sub


#End Region

End Class
