' Prepares the grids of this screen and holds the helper routines around them. CreateCellStyles
' fills the shared style state: the three csSelected styles, the column templates, and three
' parallel lists keyed by LENDITEM_CD. SetGridColumnNm fills the column-name hashtables.
' SetFormatGridRow reads both kinds of state, so those two must run before it. The other routines
' handle search results: they check the row count against an environment limit, merge tables on a
' five-column key, and keep one row per run of equal PATIENT_NO. The rest opens another form,
' reads authority flags and sets focus when the tab changes.
Option Explicit On

Imports TELREMEX
Imports XCM.clsCommon
Imports TELREMEX.clsSysMst
Imports BRIVIVEL
Imports BRIVIVEL.clsDate
Imports TELREMEX.BT_Mask

Partial Public Class ZALVANO020F010
    Inherits ZALVANO000F010

#Region "定数定義"

#End Region

#Region "Varible"

    'この画面特有の権限設定のフラグ
#End Region

#Region "TabソートKEY取得"

    ''' <summary>
    ''' Maps a clicked display column to a pair: the column that holds its display order and the
    ''' column that holds its code. For any name not listed, Item_DspOrder is empty and Item_Cd is
    ''' the name itself, e.g. "PATIENT_NO" gives ("", "PATIENT_NO").
    ''' </summary>
    Private Function GetGridSortKeyItem(pItemNm As String) As SortKeyItem
        log(clsSysMst.logLevel.DBG, "GetGridSortKeyItem", "列ヘッダクリック時のソート用項目名取得 Start")

        Dim sRV As New SortKeyItem

        Try
            'ソートキー項目（変換用表示順序項目、変換元コード項目）
            Select Case pItemNm
                Case "DEPT_RNM"
                    sRV.Item_DspOrder = "DEPT_DSPORDER"
                    sRV.Item_Cd = "DEPT_CD"
                Case "WARD_RNM"
                    sRV.Item_DspOrder = "WARD_DSPORDER"
                    sRV.Item_Cd = "WARD_CD"
                ' The code column here is OUT_HSP_END_CNL_CD, not a name built from the display
                ' column's prefix, so each pair must be kept in step with the data columns by
                ' hand.
                Case "OUT_HSP_CNL_RNM"
                    sRV.Item_DspOrder = "OUT_HSP_CNL_DSPORDER"
                    sRV.Item_Cd = "OUT_HSP_END_CNL_CD"
                Case "OUT_HSP_OUTCOME_RNM"
                    sRV.Item_DspOrder = "OUT_HSP_OUTCOME_DSPORDER"
                    sRV.Item_Cd = "OUT_HSP_END_OUTCOME_CD"
                Case "DOCTOR_NM"
                    sRV.Item_DspOrder = "DOCTOR_DSPORDER"
                    sRV.Item_Cd = "DOCTOR_CD"
                ' MNGSTATUS1_RNM maps to the MNGSTATUS_ columns, which have no "1" in their names.
                Case "MNGSTATUS1_RNM"   '対応済み区分
                    sRV.Item_DspOrder = "MNGSTATUS_DSPORDER"
                    sRV.Item_Cd = "MNGSTATUS_CD"
                Case Else
                    '上記以外：ソートしない
                    sRV.Item_DspOrder = String.Empty
                    sRV.Item_Cd = pItemNm
            End Select
        Catch ex As Exception
            Throw

        End Try
        Return sRV

    End Function

#End Region

#Region "セルスタイル作成"
    ''' <summary>
    ''' Builds the styles that SetFormatGridRow applies. csSelected(0) is for updated rows, (1) for
    ''' update errors and (2) for the default; each has its selection back color equal to its back
    ''' color, so selecting a cell does not change its look.
    ''' </summary>
    Private Sub CreateCellStyles()
        log(clsSysMst.logLevel.DBG, "CreateCellStyles", "セルスタイル作成 Start")

        Dim nRed As Integer = 0
        Dim nGreen As Integer = 0
        Dim nBlue As Integer = 0
        Dim aColor As Color
        Dim aList As ArrayList
        Dim aCtrl() As Control

        Dim nCnt_I_Grid As Integer
        Dim dgv As BT_DataGridView

        Dim cse As DataGridViewCellStyle
        Dim csd As DataGridViewCellStyle

        Try

            csSelected(0) = New DataGridViewCellStyle()
            csSelected(0).BackColor = CR_UPDATEDBACKCOLOR
            csSelected(0).SelectionBackColor = CR_UPDATEDBACKCOLOR

            csSelected(1) = New DataGridViewCellStyle()
            csSelected(1).BackColor = CR_UPDATEERRORBACKCOLOR
            csSelected(1).SelectionBackColor = CR_UPDATEERRORBACKCOLOR

            csSelected(2) = New DataGridViewCellStyle()
            csSelected(2).BackColor = CR_DEFAULTBACKCOLOR
            csSelected(2).SelectionBackColor = CR_DEFAULTBACKCOLOR

            ' The loop runs once per entry of C_GRID_NAME, so csTextColStatus needs at least as
            ' many slots. Controls.Find with True also searches nested containers, and a grid that
            ' is not found leaves a bare text column with nothing copied into it.
            For nCnt_I_Grid = 0 To C_GRID_NAME.GetUpperBound(0)
                ' Makes a text-box column that copies the binding, header, name, read-only flag,
                ' sort mode and width of the status column named in C_GRID_NAME_STATUS at the same
                ' index.
                csTextColStatus(nCnt_I_Grid) = New System.Windows.Forms.DataGridViewColumn(New System.Windows.Forms.DataGridViewTextBoxCell())
                aCtrl = Me.Controls.Find(C_GRID_NAME(nCnt_I_Grid), True)
                If (aCtrl.Length > 0) Then
                    dgv = DirectCast(aCtrl(0), BT_DataGridView)
                    With CType(dgv.Columns(C_GRID_NAME_STATUS(nCnt_I_Grid)), System.Windows.Forms.DataGridViewColumn)
                        csTextColStatus(nCnt_I_Grid).DataPropertyName = .DataPropertyName
                        csTextColStatus(nCnt_I_Grid).HeaderText = .HeaderText
                        csTextColStatus(nCnt_I_Grid).Name = .Name
                        csTextColStatus(nCnt_I_Grid).ReadOnly = .ReadOnly
                        csTextColStatus(nCnt_I_Grid).SortMode = .SortMode
                        csTextColStatus(nCnt_I_Grid).Width = .Width
                    End With
                End If
            Next
            ' Same copy for the patient number column, and here Frozen is copied as well.
            csTextColPatientNo = New System.Windows.Forms.DataGridViewColumn(New System.Windows.Forms.DataGridViewTextBoxCell())
            With Me.c02156ZALVANO020F010
                csTextColPatientNo.DataPropertyName = .DataPropertyName
                csTextColPatientNo.HeaderText = .HeaderText
                csTextColPatientNo.Name = .Name
                csTextColPatientNo.ReadOnly = .ReadOnly
                csTextColPatientNo.SortMode = .SortMode
                csTextColPatientNo.Width = .Width
                csTextColPatientNo.Frozen = .Frozen
            End With

            ' Clearing the three lists first keeps them parallel and free of duplicates if this
            ' runs more than once.
            csRowIndex.Clear()
            csRowEnabled.Clear()
            csRowDisabled.Clear()

            aList = cliMTM_LENDITEM.getAll()
            If (Not aList Is Nothing) AndAlso (aList.Count > 0) Then
                For Each dr As datMTM_LENDITEM In aList
                    With dr
                        ' Both branches of each If give the same result as taking the component as
                        ' it is. For example, R=255, G=0, B=0 goes through RGB and FromWin32 to
                        ' pure red.
                        If (.COLOR_CD_R <> 0) Then
                            nRed = .COLOR_CD_R
                        Else
                            nRed = 0
                        End If
                        If (.COLOR_CD_G <> 0) Then
                            nGreen = .COLOR_CD_G
                        Else
                            nGreen = 0
                        End If
                        If (.COLOR_CD_B <> 0) Then
                            nBlue = .COLOR_CD_B
                        Else
                            nBlue = 0
                        End If
                        aColor = ColorTranslator.FromWin32(RGB(nRed, nGreen, nBlue))
                        ' The code is added here and both styles are added below, once per master
                        ' record. So index n in csRowIndex, csRowEnabled and csRowDisabled always
                        ' refers to the same item; the third record, for instance, sits at index 2
                        ' in all three.
                        csRowIndex.Add(.LENDITEM_CD)
                    End With

                    ' The enabled and disabled styles share the item's back color and differ only
                    ' in fore color. If the master has no records, the lists stay empty and
                    ' SetFormatGridRow gives no row any color.
                    cse = New DataGridViewCellStyle()
                    cse.ForeColor = CR_DEFAULTFORECOLOR
                    cse.BackColor = aColor
                    cse.SelectionForeColor = cse.ForeColor
                    cse.SelectionBackColor = aColor
                    csRowEnabled.Add(cse)

                    csd = New DataGridViewCellStyle()
                    csd.ForeColor = CR_DISABLEFORECOLOR
                    csd.BackColor = aColor
                    csd.SelectionForeColor = csd.ForeColor
                    csd.SelectionBackColor = aColor
                    csRowDisabled.Add(csd)

                Next
            End If
        Catch ex As Exception
            Throw

        End Try

    End Sub
#End Region

#Region "列ヘッダー名称を取得"

    ''' <summary>
    ''' 列ヘッダー名称を取得
    ''' </summary>
    Private Sub SetGridColumnNm()
        log(clsSysMst.logLevel.DBG, "SetGridColumnNm", "データグリッド列名情報設定 Start")

        Try
            ' Each table maps DataPropertyName to column Name for one grid. The one unbound column
            ' matching that grid's trash column is stored under CST_COL_TRASH, and other unbound
            ' columns are skipped. Hashtable.Add throws on a duplicate key, so two columns bound
            ' to the same property make this fail.
            htDgvColNmReturn = New Hashtable
            For Each dgvCol As DataGridViewColumn In Me.dgv053ZALVANO020F010.Columns
                With dgvCol
                    If Not String.IsNullOrEmpty(.DataPropertyName) Then
                        htDgvColNmReturn.Add(.DataPropertyName, .Name)
                    ElseIf .Name = Me.c15053ZALVANO020F010.Name Then
                        htDgvColNmReturn.Add(CST_COL_TRASH, .Name)
                    End If
                End With
            Next

            htDgvColNmBack = New Hashtable
            For Each dgvCol As DataGridViewColumn In Me.dgv120ZALVANO020F010.Columns
                With dgvCol
                    If Not String.IsNullOrEmpty(.DataPropertyName) Then
                        htDgvColNmBack.Add(.DataPropertyName, .Name)
                    ElseIf .Name = Me.c16120ZALVANO020F010.Name Then
                        htDgvColNmBack.Add(CST_COL_TRASH, .Name)
                    End If
                End With
            Next

            htDgvColNmPrepare = New Hashtable
            For Each dgvCol As DataGridViewColumn In Me.dgv156ZALVANO020F010.Columns
                With dgvCol
                    If Not String.IsNullOrEmpty(.DataPropertyName) Then
                        htDgvColNmPrepare.Add(.DataPropertyName, .Name)
                    ElseIf .Name = Me.c15156ZALVANO020F010.Name Then
                        htDgvColNmPrepare.Add(CST_COL_TRASH, .Name)
                    End If
                End With
            Next

        Catch ex As Exception
            Throw

        End Try

    End Sub

#End Region

#Region "グリッド行の書式設定"
    ''' <summary>
    ''' 行の書式設定
    ''' </summary>
    Private Sub SetFormatGridRow(ByRef dgv As BT_DataGridView, ByRef htColNm As Hashtable)
        log(clsSysMst.logLevel.DBG, "SetFormatGridRow", "グリッド行の書式設定 Start")

        Dim nIdx As Integer = 0
        Dim nFound As Integer = 0
        Dim dr As DataRow = Nothing

        Dim strSELECTED As String = Nothing
        Dim strDELETED As String = Nothing

        Dim strKey As String = Nothing
        Dim strStatus As String = Nothing
        Dim chkCell As DataGridViewCheckBoxCell

        ' Both the SELECTED and the trash column must be in htColNm; otherwise the routine returns
        ' without touching the grid.
        Try
            '列の存在チェック
            If htColNm.Contains("SELECTED") AndAlso htColNm.Contains(CST_COL_TRASH) Then
                strSELECTED = CType(htColNm.Item("SELECTED"), String)
                strDELETED = CType(htColNm.Item(CST_COL_TRASH), String)
            Else
                Exit Sub
            End If

            dr = Nothing

            dgv.SuspendLayout()

            Dim aRow As DataGridViewRow

            ' In this grid the first row's LENDITEM_CD alone picks the enabled style, which
            ' becomes the whole grid's default style. The checkbox and trash cells of every row
            ' are then reset to the default style.
            If (dgv.Name = Me.dgv053ZALVANO020F010.Name) Then

                '削除不可グリッド
                If dgv.Rows.Count > 0 Then
                    ' Assumes row 0 is bound to a DataRowView; any other binding makes this cast
                    ' throw.
                    dr = CType((dgv.Rows(0).DataBoundItem), DataRowView).Row
                    strKey = dr("LENDITEM_CD").ToString
                    nIdx = csRowIndex.IndexOf(strKey)
                    If nIdx > -1 Then
                        dgv.DefaultCellStyle = CType(csRowEnabled(nIdx), DataGridViewCellStyle)
                    End If

                    '無理やり　選択なし
                    For Each aRow In dgv.Rows
                        aRow.Cells(strSELECTED).Style = csSelected(2)
                        aRow.Cells(strDELETED).Style = csSelected(2)
                    Next
                End If
            Else

                ' In other grids each row is styled from its own UPDFLG. "0" means not yet
                ' processed, and any other value makes the row look disabled.
                For Each aRow In dgv.Rows
                    dr = CType((aRow.DataBoundItem), DataRowView).Row
                    strStatus = dr("UPDFLG").ToString()

                    strKey = dr("LENDITEM_CD").ToString

                    '選択済でUPDFLG <> 0 の場合
                    If aRow.Cells(strSELECTED).Value = "1" AndAlso strStatus <> "0" Then

                        'チェックボックスを使用不可に
                        aRow.Cells(strSELECTED).ReadOnly = True
                        ' A row that is checked and has a non-zero UPDFLG gets a flat, read-only
                        ' checkbox with the disabled fore color. Its back color is the updated
                        ' color when UPDFLG is "1" and the error color otherwise.
                        chkCell = CType(aRow.Cells(strSELECTED), DataGridViewCheckBoxCell)
                        chkCell.FlatStyle = FlatStyle.Flat    'Mono の DataGridViewCheckBoxCell は Popup を受け付けない
                        chkCell.Style.ForeColor = CR_CHKDISABLEDFORECOLOR
                        ' For example, SELECTED "1" with UPDFLG "2" gives a locked checkbox in the
                        ' error color. SELECTED "0" with UPDFLG "1" keeps an editable checkbox in
                        ' the default style.
                        If (strStatus = "1") Then
                            aRow.Cells(strSELECTED).Style = csSelected(0)
                        Else
                            aRow.Cells(strSELECTED).Style = csSelected(1)
                        End If

                    Else
                        aRow.Cells(strSELECTED).Style = csSelected(2)
                    End If
                    aRow.Cells(strDELETED).Style = csSelected(2)

                    ' The row style depends only on UPDFLG, not on SELECTED. In the second example
                    ' above the row still gets the disabled style. An item code missing from the
                    ' master leaves the row style unchanged.
                    nIdx = csRowIndex.IndexOf(strKey)
                    If nIdx > -1 Then

                        If strStatus <> "0" Then
                            aRow.DefaultCellStyle = CType(csRowDisabled(nIdx), DataGridViewCellStyle)
                        Else
                            aRow.DefaultCellStyle = CType(csRowEnabled(nIdx), DataGridViewCellStyle)
                        End If
                    End If
                Next
            End If

            ' Clears the selection so formatting does not leave any row highlighted;
            ' ResumeLayout(True) then lays out the grid once for all the changes.
            dgv.ClearSelection()
            dgv.ResumeLayout(True)

        Catch ex As Exception
            Throw

        End Try

    End Sub
#End Region


#Region "頭書"
    ''' <summary>
    ''' 頭書登録起動
    ''' </summary>
    Private Sub ExeShownBRIVIVEL050F010(eIdentificationNo As clsZALVANO020F010.Enum_IdentificationNo)
        log(clsSysMst.logLevel.DBG, "ExeShownBRIVIVEL050F010", "頭書登録起動 Start")


        Dim fccBRIVIVEL050F010 As BRIVIVEL.BRIVIVEL050F010 = Nothing
        Try
            ' Opens the form in eDunning mode with the given identification number. A failure goes
            ' to ErrorProc instead of reaching the caller.
            fccBRIVIVEL050F010 = New BRIVIVEL.BRIVIVEL050F010(BRIVIVEL.BRIVIVEL050F010.Enum_ExeMode.eDunning, eIdentificationNo)

            nextForm(fccBRIVIVEL050F010)

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            fccBRIVIVEL050F010 = Nothing

        End Try

    End Sub
#End Region

#Region "権限の有無を設定"
    ''' <summary>
    ''' 権限の有無を設定
    ''' </summary>
    Private Sub SetAuthorityFlg()
        log(clsSysMst.logLevel.DBG, "SetAuthorityFlg", "権限の有無を設定 Start")

        Dim fccXTM_USER As BRIVIVEL.clsXTM_USER = Nothing
        Try
            fccXTM_USER = New BRIVIVEL.clsXTM_USER

            ' Stores two authority flags in the form's fields. If getAuthority throws, ErrorProc
            ' handles it and the fields keep their earlier values.
            Me.pAuthorized_M_Lend = fccXTM_USER.getAuthority(BRIVIVEL.clsXTM_USER.Enum_Authority.PRD1_Zyuryou_Kasidasi)
            Me.pAuthorized_M_Append = fccXTM_USER.getAuthority(BRIVIVEL.clsXTM_USER.Enum_Authority.PRD1_Touroku)

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            fccXTM_USER = Nothing

        End Try

    End Sub
#End Region

#Region "表示件数のチェック"
    ''' <summary>
    ''' 表示件数のチェック
    ''' </summary>
    Private Function ChkDspCount(ByRef dtData As DataTable, _
                                 Optional bChkNoData As Boolean = True) As Boolean
        log(clsSysMst.logLevel.DBG, "ChkDspCount", "表示件数のチェック Start")

        Dim bRtn As Boolean = True

        ' Returns False and shows E0004 when no-data checking is on and the table is Nothing or
        ' empty. Above the ENV_00055 limit, the rows are cleared from the caller's table itself
        ' before E0017 is shown. With a limit of 500, 501 rows are cleared and 500 pass.
        Try
            '表示データ無しの場合
            If bChkNoData AndAlso (dtData Is Nothing OrElse dtData.Rows.Count = 0) Then
                showMsg("E0004")
                bRtn = False
            ElseIf (dtData.Rows.Count > CType(clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00055), Long)) Then
                dtData.Rows.Clear()
                showMsg("E0017", "表示件数が" & CType(clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00055), Long) & "件を", _
                                 "条件を見直し、再度検索してください。")
                bRtn = False
            End If

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try

        Return bRtn

    End Function
#End Region

#Region "データテーブルをマージ"
    ''' <summary>
    ''' Returns a new table: a copy of dtFrom when dtTo is Nothing or empty, otherwise dtTo's rows
    ''' with the new rows of dtFrom added at the top. Both inputs get the five-column key from
    ''' SetPrimaryKey first, and that commits their pending changes.
    ''' </summary>
    Private Function MergeDataTable(dtTo As DataTable, dtFrom As DataTable) As DataTable

        log(clsSysMst.logLevel.DBG, "MergeDataTable", "データテーブルを重複分を除きマージ Start")
        Dim fccMerge As DataTable = Nothing
        Dim drAdd As DataRow
        Dim drExists As DataRow
        Dim nCnt_dtFrom As Integer
        Dim objFindArr() As Object
        Try
            fccMerge = New DataTable

            dtFrom = SetPrimaryKey(dtFrom)
            If dtTo Is Nothing OrElse dtTo.Rows.Count = 0 Then
                fccMerge = dtFrom.Copy
            Else
                dtTo = SetPrimaryKey(dtTo)
                fccMerge = dtTo.Copy
                If Not dtFrom Is Nothing Then

                    ' The loop runs backwards and inserts at 0, so new rows keep their order. For
                    ' new rows A then B: B is inserted first, then A in front of it, giving A, B,
                    ' then dtTo's rows.
                    For nCnt_dtFrom = dtFrom.Rows.Count - 1 To 0 Step -1
                        objFindArr = {dtFrom.Rows(nCnt_dtFrom).Item("PATIENT_NO"), _
                                        dtFrom.Rows(nCnt_dtFrom).Item("HSP_HISTORY_NO"), _
                                        dtFrom.Rows(nCnt_dtFrom).Item("CH_NO"), _
                                        dtFrom.Rows(nCnt_dtFrom).Item("LENDITEM_CD"), _
                                        dtFrom.Rows(nCnt_dtFrom).Item("LENDSERIAL_NO")}

                        ' The lookup is made against dtTo, not the merged copy. A row whose key is
                        ' already there is not added and is recorded with E0008.
                        drExists = dtTo.Rows.Find(objFindArr)
                        If drExists Is Nothing Then
                            drAdd = fccMerge.NewRow
                            drAdd.ItemArray = dtFrom.Rows(nCnt_dtFrom).ItemArray
                            fccMerge.Rows.InsertAt(drAdd, 0)
                        Else
                            '既にデータが存在している場合はエラー
                            addZALVANO_ErrList("E0008", dtFrom.Rows(nCnt_dtFrom).Item("PATIENT_NO").ToString, CInt(dtFrom.Rows(nCnt_dtFrom).Item("HSP_HISTORY_NO").ToString), CInt(dtFrom.Rows(nCnt_dtFrom).Item("CH_NO").ToString), CInt(dtFrom.Rows(nCnt_dtFrom).Item("LENDITEM_CD").ToString), String.Empty, Nothing)
                        End If
                    Next

                    ' After the loop, any recorded errors are shown in the error form, but the
                    ' merged table is still returned with every non-duplicate row.
                    If getZALVANO_ErrCount() > 0 Then
                        nextZALVANO_ErrForm(False)
                    End If

                End If

            End If
        Catch ex As Exception
            Throw

        End Try

        Return fccMerge
    End Function

    ''' <summary>
    ''' Sets the key only when the table has none, so an existing key is kept. Setting the key
    ''' throws if the rows already hold duplicate or null values in those columns.
    ''' </summary>
    Private Function SetPrimaryKey(dt As DataTable) As DataTable
        log(clsSysMst.logLevel.DBG, "SetPrimaryKey", "PrimaryKey作成 Start")

        Dim fccKey() As DataColumn

        Try

            If Not dt Is Nothing AndAlso dt.PrimaryKey.Length = 0 Then
                ReDim fccKey(4)
                fccKey(0) = dt.Columns("PATIENT_NO")
                fccKey(1) = dt.Columns("HSP_HISTORY_NO")
                fccKey(2) = dt.Columns("CH_NO")
                fccKey(3) = dt.Columns("LENDITEM_CD")
                fccKey(4) = dt.Columns("LENDSERIAL_NO")
                dt.PrimaryKey = fccKey
            End If
            If Not dt Is Nothing Then
                ' AcceptChanges runs even when a key already existed. It commits pending edits,
                ' removes rows marked deleted and resets every row state on the passed table.
                dt.AcceptChanges()
            End If

            Return dt

        Catch ex As Exception
            Throw

        End Try

    End Function
#End Region

#Region "データテーブルから重複する患者を１件出す"
    ''' <summary>
    ''' Keeps the first row of each run of rows with equal PATIENT_NO, so rows must be sorted by
    ''' patient beforehand. For example, P1, P1, P2, P1 becomes P1, P2, P1. The same table object is
    ''' changed and returned.
    ''' </summary>
    Private Function updPatientTani(dt As DataTable) As DataTable

        log(clsSysMst.logLevel.DBG, "updPatientTani", "患者単位のデータを１件にする。")

        Dim strKey As String

        Try

            strKey = String.Empty
            For Each dr As DataRow In dt.Rows
                If strKey <> dr("PATIENT_NO").ToString Then
                    strKey = dr("PATIENT_NO").ToString
                Else
                    ' Delete only marks a committed row, so the loop can go on. AcceptChanges
                    ' afterwards removes the marked rows from the table.
                    dr.Delete()
                End If
            Next
            dt.AcceptChanges()

            Return dt

        Catch ex As Exception
            Throw

        End Try

    End Function
#End Region

#Region "タブページ(旧：タブインデックス)が変更された時の処理をする"
    ''' <summary>
    ''' タブページ(旧：タブインデックス)が変更された時の処理をする
    ''' </summary>
    Private Sub chgTabPage()
        log(clsSysMst.logLevel.DBG, "chgTabPage", "タブページインデックス変更時処理")

        Try
            ' Focus follows the selected tab: the preparation tab focuses a button, the return tab
            ' focuses the mask box, and any other tab focuses btn028.
            Select Case Me.tab001ZALVANO020F010.SelectedTab.Name
                Case Me.tpg144ZALVANO020F010.Name
                    '準備タブが選ばれたらボタンにフォーカスを設定して白枠を消す
                    Me.btn147ZALVANO020F010.Focus()
                Case Me.tpg083ZALVANO020F010.Name
                    '返却タブが選ばれたらマスクにフォーカスを設定する
                    Me.msk103ZALVANO020F010.Focus()
                Case Else
                    Me.btn028ZALVANO020F010.Focus()
            End Select
        Catch ex As Exception
            Throw

        End Try

    End Sub
#End Region
End Class
