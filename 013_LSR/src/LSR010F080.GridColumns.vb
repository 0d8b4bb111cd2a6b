Imports XCM.clsUtility.clsStr
Imports XCM.MessageBox
Imports TELREMEX.clsSysMst.ctlEnvData
Imports BRIVIVEL.clsLTM_LENDFREEITEM
Partial Public Class LSR010F080
    Inherits LSR000F020

    '表示管理項目の制御

    '担当医
    '備考欄（保証人）

    '管理−列
    ' 貸出者
    ' 返却者
    ' 返却確認者 

    '担当医用

    '列制御
    Private Sub setColumns()
        ' Columns.Remove(name) throws ArgumentException when the grid has no column of that name.
        ' This method can therefore run only once per grid, and every name below must exist in the
        ' designer.
        Call log(TELREMEX.clsSysMst.logLevel.DBG, "setColumns", "表示列の制御 START")

        ' Both helper objects are created inside Try and dropped in Finally. Only datTable is
        ' disposed there.
        Dim objMngItem As BRIVIVEL.clsLTM_MNGITEM = Nothing
        Dim objLendFreeItem As BRIVIVEL.clsLTM_LENDFREEITEM = Nothing
        Dim datTable As DataTable = Nothing
        Dim datRows() As DataRow
        Dim datTMngItem As BRIVIVEL.datLTM_LENDFREEITEMOneRec = Nothing
        Try

            '管理項目の表示名称制御
            objMngItem = New BRIVIVEL.clsLTM_MNGITEM
            objLendFreeItem = New BRIVIVEL.clsLTM_LENDFREEITEM

            ' Each block below filters this table for one item. When no row has a title for that
            ' item, the item's grid columns are removed and its display flag is cleared, so the
            ' two stay in step.
            datTable = objMngItem.getMngItemList()

            If datTable IsNot Nothing Then

                '備考欄
                datRows = datTable.Select("BYOREKITITLE IS NOT NULL")
                ' DataTable.Select returns an empty array, not Nothing, when no row matches, so
                ' Length = 0 means no row titles this item. For example, if three rows all have a
                ' null BYOREKITITLE, the medical-history column is removed.
                If datRows.Length = 0 Then
                    '列は全てNonData
                    dgv001LSR010F080.Columns.Remove(CST_CLM_BYOREKI)
                    ' The display flags record which column groups have been removed. They default
                    ' to True, so only removals change them.
                    Me.flgDisp_Byoreki = False
                End If

                '所属１
                datRows = datTable.Select("DIV1TITLE IS NOT NULL")
                ' Each division group spans four columns (CD, NM, RNM and DSP), and they are
                ' removed together. If any of the four is missing from the designer, the whole
                ' method fails on that Remove.
                If datRows.Length = 0 Then
                    '列は全てNonData
                    dgv001LSR010F080.Columns.Remove(CST_CLM_DIV1_CD)
                    dgv001LSR010F080.Columns.Remove(CST_CLM_DIV1_NM)
                    dgv001LSR010F080.Columns.Remove(CST_CLM_DIV1_RNM)
                    dgv001LSR010F080.Columns.Remove(CST_CLM_DIV1_DSP)
                    Me.flgDisp_Div1 = False
                End If

                '所属２
                datRows = datTable.Select("DIV2TITLE IS NOT NULL")
                If datRows.Length = 0 Then
                    '列は全てNonData
                    dgv001LSR010F080.Columns.Remove(CST_CLM_DIV2_CD)
                    dgv001LSR010F080.Columns.Remove(CST_CLM_DIV2_NM)
                    dgv001LSR010F080.Columns.Remove(CST_CLM_DIV2_RNM)
                    dgv001LSR010F080.Columns.Remove(CST_CLM_DIV2_DSP)
                    Me.flgDisp_Div2 = False
                End If

                '貸出管理日１
                datRows = datTable.Select("DATE1TITLE IS NOT NULL")
                ' The date items map to a single column each, so one Remove and one flag suffice.
                If datRows.Length = 0 Then
                    '列は全てNonData
                    dgv001LSR010F080.Columns.Remove(CST_CLM_DATE1)
                    Me.flgDisp_Date1 = False
                End If

                '貸出管理日２
                datRows = datTable.Select("DATE2TITLE IS NOT NULL")
                If datRows.Length = 0 Then
                    '列は全てNonData
                    dgv001LSR010F080.Columns.Remove(CST_CLM_DATE2)
                    Me.flgDisp_Date2 = False
                End If

                '貸出管理コンボ１
                datRows = datTable.Select("MNGITEMCMB1TITLE IS NOT NULL")
                ' The management combo groups follow the same four-column pattern as the division
                ' groups.
                If datRows.Length = 0 Then
                    '列は全てNonData
                    dgv001LSR010F080.Columns.Remove(CST_CLM_MCMB1_CD)
                    dgv001LSR010F080.Columns.Remove(CST_CLM_MCMB1_NM)
                    dgv001LSR010F080.Columns.Remove(CST_CLM_MCMB1_RNM)
                    dgv001LSR010F080.Columns.Remove(CST_CLM_MCMB1_DSP)
                    Me.flgDisp_MCmb1 = False
                End If

                '貸出管理コンボ２
                datRows = datTable.Select("MNGITEMCMB2TITLE IS NOT NULL")
                If datRows.Length = 0 Then
                    '列は全てNonData
                    dgv001LSR010F080.Columns.Remove(CST_CLM_MCMB2_CD)
                    dgv001LSR010F080.Columns.Remove(CST_CLM_MCMB2_NM)
                    dgv001LSR010F080.Columns.Remove(CST_CLM_MCMB2_RNM)
                    dgv001LSR010F080.Columns.Remove(CST_CLM_MCMB2_DSP)
                    Me.flgDisp_MCmb2 = False
                End If

                '貸出管理テキスト１
                datRows = datTable.Select("MNGITEMTEXT1TITLE IS NOT NULL")
                If datRows.Length = 0 Then
                    '列は全てNonData
                    dgv001LSR010F080.Columns.Remove(CST_CLM_MTEXT1)
                    Me.flgDisp_MText1 = False
                End If

                '貸出管理テキスト２
                datRows = datTable.Select("MNGITEMTEXT2TITLE IS NOT NULL")
                If datRows.Length = 0 Then
                    '列は全てNonData
                    dgv001LSR010F080.Columns.Remove(CST_CLM_MTEXT2)
                    Me.flgDisp_MText2 = False
                End If

                '貸出管理チェック１
                datRows = datTable.Select("MNGITEMCHK1TITLE IS NOT NULL")
                ' The four management check items are tested one by one, so any subset of them can
                ' remain in the grid.
                If datRows.Length = 0 Then
                    '列は全てNonData
                    dgv001LSR010F080.Columns.Remove(CST_CLM_MCHK1)
                    Me.flgDisp_MChk1 = False
                End If

                '貸出管理チェック2
                datRows = datTable.Select("MNGITEMCHK2TITLE IS NOT NULL")
                If datRows.Length = 0 Then
                    '列は全てNonData
                    dgv001LSR010F080.Columns.Remove(CST_CLM_MCHK2)
                    Me.flgDisp_MChk2 = False
                End If

                '貸出管理チェック３
                datRows = datTable.Select("MNGITEMCHK3TITLE IS NOT NULL")
                If datRows.Length = 0 Then
                    '列は全てNonData
                    dgv001LSR010F080.Columns.Remove(CST_CLM_MCHK3)
                    Me.flgDisp_MChk3 = False
                End If

                '貸出管理チェック4
                datRows = datTable.Select("MNGITEMCHK4TITLE IS NOT NULL")
                If datRows.Length = 0 Then
                    '列は全てNonData
                    dgv001LSR010F080.Columns.Remove(CST_CLM_MCHK4)
                    Me.flgDisp_MChk4 = False
                End If

                '担当医
                datRows = datTable.Select("DOCTORDSP_FLG = " & 0)
                ' Unlike the title checks, this test compares a flag value. The doctor columns
                ' stay only if at least one row has DOCTORDSP_FLG equal to 0. If every row has
                ' another value, or a null that the filter does not match, all three doctor
                ' columns are removed.
                If datRows.Length = 0 Then
                    '列は全てNonData
                    dgv001LSR010F080.Columns.Remove(CST_CLM_DOCTOR_CD)
                    dgv001LSR010F080.Columns.Remove(CST_CLM_DOCTOR_NM)
                    ' This column is removed by its literal name because no constant exists for
                    ' it. If the designer renames it, this lookup fails at runtime.
                    dgv001LSR010F080.Columns.Remove("c42001LSR010F080")
                    Me.flgDisp_Doctor = False
                End If

                '貸出管理備考（保証人）
                datRows = datTable.Select("MNGITEMTEXT3TITLE IS NOT NULL")
                ' The remarks item uses the MNGITEMTEXT3 title and is the last management group
                ' checked.
                If datRows.Length = 0 Then
                    '列は全てNonData
                    dgv001LSR010F080.Columns.Remove(CST_CLM_MTEXT3)
                    Me.flgDisp_MText3 = False
                End If

            Else
                '列は全てNonData
                dgv001LSR010F080.Columns.Remove(CST_CLM_BYOREKI)

                ' When getMngItemList returns Nothing, every management column group is removed
                ' unconditionally. This is the same set the branch above can remove one group at a
                ' time, so each of these names must still exist in the grid.
                dgv001LSR010F080.Columns.Remove(CST_CLM_DIV1_CD)
                dgv001LSR010F080.Columns.Remove(CST_CLM_DIV1_NM)
                dgv001LSR010F080.Columns.Remove(CST_CLM_DIV1_RNM)
                dgv001LSR010F080.Columns.Remove(CST_CLM_DIV1_DSP)

                dgv001LSR010F080.Columns.Remove(CST_CLM_DIV2_CD)
                dgv001LSR010F080.Columns.Remove(CST_CLM_DIV2_NM)
                dgv001LSR010F080.Columns.Remove(CST_CLM_DIV2_RNM)
                dgv001LSR010F080.Columns.Remove(CST_CLM_DIV2_DSP)

                dgv001LSR010F080.Columns.Remove(CST_CLM_DATE1)
                dgv001LSR010F080.Columns.Remove(CST_CLM_DATE2)

                dgv001LSR010F080.Columns.Remove(CST_CLM_MCMB1_CD)
                dgv001LSR010F080.Columns.Remove(CST_CLM_MCMB1_NM)
                dgv001LSR010F080.Columns.Remove(CST_CLM_MCMB1_RNM)
                dgv001LSR010F080.Columns.Remove(CST_CLM_MCMB1_DSP)

                dgv001LSR010F080.Columns.Remove(CST_CLM_MCMB2_CD)
                dgv001LSR010F080.Columns.Remove(CST_CLM_MCMB2_NM)
                dgv001LSR010F080.Columns.Remove(CST_CLM_MCMB2_RNM)
                dgv001LSR010F080.Columns.Remove(CST_CLM_MCMB2_DSP)

                dgv001LSR010F080.Columns.Remove(CST_CLM_MTEXT1)

                dgv001LSR010F080.Columns.Remove(CST_CLM_MTEXT2)
                dgv001LSR010F080.Columns.Remove(CST_CLM_MCHK1)
                dgv001LSR010F080.Columns.Remove(CST_CLM_MCHK2)
                dgv001LSR010F080.Columns.Remove(CST_CLM_MCHK3)
                dgv001LSR010F080.Columns.Remove(CST_CLM_MCHK4)

                ' The doctor group is removed here by the same three names used in the title
                ' branch, including the literal column name.
                dgv001LSR010F080.Columns.Remove(CST_CLM_DOCTOR_CD)
                dgv001LSR010F080.Columns.Remove(CST_CLM_DOCTOR_NM)
                dgv001LSR010F080.Columns.Remove("c42001LSR010F080")
                dgv001LSR010F080.Columns.Remove(CST_CLM_MTEXT3)

                ' All fifteen management display flags are cleared, one for each group removed
                ' above.
                flgDisp_Byoreki = False
                flgDisp_Div1 = False
                flgDisp_Div2 = False
                flgDisp_Date1 = False
                flgDisp_Date2 = False
                flgDisp_MCmb1 = False
                flgDisp_MCmb2 = False
                flgDisp_MText1 = False
                flgDisp_MText2 = False
                flgDisp_MChk1 = False
                flgDisp_MChk2 = False
                flgDisp_MChk3 = False
                flgDisp_MChk4 = False
                flgDisp_Doctor = False
                flgDisp_MText3 = False
            End If

            ' Header shading runs while all lending columns still exist. The lending free-item
            ' columns it shades are removed only afterwards, so moving this block below the
            ' removals would pass setLHedColor names of removed columns.
            Call setLHedColor(CST_CLM_SLIP_CD)
            ' This list names only lending-side columns, none of which the management branches
            ' above remove, so every name is still present when it is passed in.
            Call setLHedColor(CST_CLM_LENDAIM_CD)
            Call setLHedColor(CST_CLM_LENDAIM_NM)
            Call setLHedColor(CST_CLM_LENDAIM_RNM)
            Call setLHedColor(CST_CLM_LENDAIM_DSP)
            Call setLHedColor(CST_CLM_LENDLCT_CD)
            Call setLHedColor(CST_CLM_LENDLCT_NM)
            Call setLHedColor(CST_CLM_LENDLCT_DSP)
            Call setLHedColor(CST_CLM_ISSUE_DT)
            Call setLHedColor(CST_CLM_EXPECTBACK_DT)
            Call setLHedColor(CST_CLM_URGEDBACK_DT)
            Call setLHedColor(CST_CLM_BACK_DT)
            Call setLHedColor(CST_CLM_BORROWER_DIV_CD)
            Call setLHedColor(CST_CLM_BORROWER_DIV_NM)
            Call setLHedColor(CST_CLM_BORROWER_DIV_RNM)
            Call setLHedColor(CST_CLM_BORROWER_DIV_DSP)
            Call setLHedColor(CST_CLM_BORROWER_CD)
            Call setLHedColor(CST_CLM_BORROWER_NM)
            Call setLHedColor(CST_CLM_BORROWER_DSP)

            Call setLHedColor(CST_CLM_TAKER_DIV_CD)
            Call setLHedColor(CST_CLM_TAKER_DIV_NM)
            Call setLHedColor(CST_CLM_TAKER_DIV_RNM)
            Call setLHedColor(CST_CLM_TAKER_DIV_DSP)
            Call setLHedColor(CST_CLM_TAKER_CD)
            Call setLHedColor(CST_CLM_TAKER_NM)
            Call setLHedColor(CST_CLM_TAKER_DSP)
            Call setLHedColor(CST_CLM_LENDCLERK_CD)
            Call setLHedColor(CST_CLM_LENDCLERK_NM)
            Call setLHedColor(CST_CLM_LENDCLERK_DSP)
            Call setLHedColor(CST_CLM_PERSONOFBACK_CD)
            Call setLHedColor(CST_CLM_PERSONOFBACK_NM)
            Call setLHedColor(CST_CLM_PERSONOFBACK_DSP)
            Call setLHedColor(CST_CLM_BACKCLERK_CD)
            Call setLHedColor(CST_CLM_BACKCLERK_NM)
            Call setLHedColor(CST_CLM_BACKCLERK_DSP)

            ' These twelve names are exactly the lending free-item columns that the block below
            ' may remove.
            Call setLHedColor(CST_CLM_LCMB1_CD)
            Call setLHedColor(CST_CLM_LCMB1_NM)
            Call setLHedColor(CST_CLM_LCMB1_RNM)
            Call setLHedColor(CST_CLM_LCMB1_DSP)
            Call setLHedColor(CST_CLM_LCMB2_CD)
            Call setLHedColor(CST_CLM_LCMB2_NM)
            Call setLHedColor(CST_CLM_LCMB2_RNM)
            Call setLHedColor(CST_CLM_LCMB2_DSP)
            Call setLHedColor(CST_CLM_LTEXT1)
            Call setLHedColor(CST_CLM_LTEXT2)
            Call setLHedColor(CST_CLM_LCHK1)
            Call setLHedColor(CST_CLM_LCHK2)

            ' The remaining lending columns (remarks, appointment date and time, and the two
            ' sub-letting flags) are never removed by this method.
            Call setLHedColor(CST_CLM_LENDREMARKS)
            Call setLHedColor(CST_CLM_APPOINTMENT_DT)
            Call setLHedColor(CST_CLM_APPOINTMENT_TIME)
            Call setLHedColor(CST_CLM_SUBLETTING_FLG)
            Call setLHedColor(CST_CLM_SUBLETTINGBACK_FLG)

            ' A single record holds the lending free-item titles. A Nothing or empty title hides
            ' that item's columns. A missing record hides all twelve lending free-item columns.
            datTMngItem = objLendFreeItem.getLendFreeItemOneRec()

            ' Inside this With, .Remove acts on the grid's column collection. Each free-item title
            ' removes its own columns independently of the others.
            With Me.dgv001LSR010F080.Columns
                If datTMngItem IsNot Nothing Then
                    ' 貸出管理項目コンボ1
                    If String.IsNullOrEmpty(datTMngItem.LENDCMB1TITLE_NM) Then
                        ' IsNullOrEmpty treats Nothing and "" alike. A title made only of spaces
                        ' is not empty, so its columns stay.
                        .Remove(CST_CLM_LCMB1_CD)
                        .Remove(CST_CLM_LCMB1_NM)
                        .Remove(CST_CLM_LCMB1_RNM)
                        .Remove(CST_CLM_LCMB1_DSP)
                        Me.flgDisp_LCmb1 = False
                    End If

                    ' 貸出管理項目コンボ2
                    If String.IsNullOrEmpty(datTMngItem.LENDCMB2TITLE_NM) Then
                        .Remove(CST_CLM_LCMB2_CD)
                        .Remove(CST_CLM_LCMB2_NM)
                        .Remove(CST_CLM_LCMB2_RNM)
                        .Remove(CST_CLM_LCMB2_DSP)
                        Me.flgDisp_LCmb2 = False
                    End If

                    ' 貸出管理項目テキスト1
                    If String.IsNullOrEmpty(datTMngItem.LENDTEXT1TITLE_NM) Then
                        ' The text and check free items map to one column each, so one Remove and
                        ' one flag each.
                        .Remove(CST_CLM_LTEXT1)
                        Me.flgDisp_LText1 = False
                    End If

                    ' 貸出管理項目テキスト2
                    If String.IsNullOrEmpty(datTMngItem.LENDTEXT2TITLE_NM) Then
                        .Remove(CST_CLM_LTEXT2)
                        Me.flgDisp_LText2 = False
                    End If

                    ' 貸出管理項目チェック1
                    If String.IsNullOrEmpty(datTMngItem.LENDCHK1TITLE_NM) Then
                        .Remove(CST_CLM_LCHK1)
                        Me.flgDisp_LChk1 = False
                    End If

                    ' 貸出管理項目チェック2
                    If String.IsNullOrEmpty(datTMngItem.LENDCHK2TITLE_NM) Then
                        .Remove(CST_CLM_LCHK2)
                        Me.flgDisp_LChk2 = False
                    End If
                Else
                    '貸出管理項目
                    .Remove(CST_CLM_LCMB1_CD)
                    ' With no free-item record, all twelve free-item columns are removed and all
                    ' six free-item flags are cleared, the same result as every title being empty.
                    .Remove(CST_CLM_LCMB1_NM)
                    .Remove(CST_CLM_LCMB1_RNM)
                    .Remove(CST_CLM_LCMB1_DSP)
                    .Remove(CST_CLM_LCMB2_CD)
                    .Remove(CST_CLM_LCMB2_NM)
                    .Remove(CST_CLM_LCMB2_RNM)
                    .Remove(CST_CLM_LCMB2_DSP)
                    .Remove(CST_CLM_LTEXT1)
                    .Remove(CST_CLM_LTEXT2)
                    .Remove(CST_CLM_LCHK1)
                    .Remove(CST_CLM_LCHK2)
                    Me.flgDisp_LCmb1 = False
                    Me.flgDisp_LCmb2 = False
                    Me.flgDisp_LChk1 = False
                    Me.flgDisp_LChk2 = False
                    Me.flgDisp_LText1 = False
                    Me.flgDisp_LText2 = False
                End If
            End With

        Catch ex As Exception
            ' A bare Throw rethrows the original exception with its stack intact. Finally still
            ' runs before the exception leaves the method.
            Throw
        Finally
            ' The DataTable is disposed here whether the method completes or throws. Errors still
            ' reach the caller through the rethrow above.
            If datTable IsNot Nothing Then
                ' Disposing here means a Remove that throws part-way through still releases the
                ' table.
                Call datTable.Dispose()
            End If
            If datTMngItem IsNot Nothing Then
                ' The record is only dereferenced. It is not disposed, since the shown code gives
                ' it no Dispose call.
                datTMngItem = Nothing
            End If
            datTable = Nothing
            datRows = Nothing
            objMngItem = Nothing
            objLendFreeItem = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' BIRTH_DT is rewritten in place in the caller's table, so every later reader of that table
    ''' sees the converted text rather than the original date.
    ''' </summary>
    Private Sub setBirthDayFormat(ByVal datData As DataTable)
        Call log(TELREMEX.clsSysMst.logLevel.DBG, "setBirthDayFormat", "生年月日の再設定 START")

        Dim objCalender As BRIVIVEL.clsCalender = Nothing
        Dim objJCal As System.Globalization.JapaneseCalendar = Nothing
        Dim strNow As DateTime = Now
        Try
            objCalender = New BRIVIVEL.clsCalender
            objJCal = New System.Globalization.JapaneseCalendar

            ' Assigning item values does not change the Rows collection, so updating rows inside
            ' this For Each does not break the enumeration.
            For Each datRow As DataRow In datData.Rows
                ' Only non-empty values that parse as dates are rewritten. Other text in BIRTH_DT
                ' is left as it is.
                If String.IsNullOrEmpty(datRow.Item("BIRTH_DT").ToString) = False AndAlso IsDate(datRow.Item("BIRTH_DT").ToString) = True Then
                    ' The setting is read on every row. Only value 1 switches to the era form; any
                    ' other value leaves dates unchanged.
                    Select Case TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00030)
                        ' Select Case compares the setting against 1, so whatever getEnv returns
                        ' must compare equal to the number 1 for the era form to be used.
                        Case 1
                            ' The value becomes the era prefix from getGengoHalf, then the
                            ' two-digit era year, then "/MM/dd". For example, 1993-03-12 has
                            ' JapaneseCalendar year 5, giving prefix & "05/03/12". BIRTH_DT must
                            ' accept string values for this assignment to work. Dates earlier than
                            ' the range JapaneseCalendar supports make GetYear throw, which aborts
                            ' the loop.
                            datRow.Item("BIRTH_DT") = objCalender.getGengoHalf(CDate(datRow.Item("BIRTH_DT").ToString)) & objJCal.GetYear(CDate(datRow.Item("BIRTH_DT").ToString)).ToString("00") & "/" & Format(CDate(datRow.Item("BIRTH_DT").ToString), "MM/dd")
                        ' Any other setting leaves the parsed date value exactly as it was read.
                        Case Else
                    End Select
                End If
            Next
            ' AcceptChanges marks the rewritten birth dates as unchanged, so they are not seen as
            ' pending edits of the table.
            datData.AcceptChanges()
        Catch ex As Exception
            ' A conversion failure on any row stops the loop, so rows before it are already
            ' rewritten and rows after it are not. AcceptChanges is then skipped.
            Throw
        Finally
            ' Only the calendar helper is disposed; the JapaneseCalendar instance is simply
            ' dropped.
            If objCalender IsNot Nothing Then
                Call objCalender.Dispose()
            End If
            objCalender = Nothing
            objJCal = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Only the ForeColor of the four status cells in the given row changes; the other cells keep
    ''' their colours. All four status columns must exist in the grid, because Cells(name) throws
    ''' for an unknown name. setColumns never removes these columns.
    ''' </summary>
    Private Sub setMngStatusGridColor(ByVal pRow As DataGridViewRow, ByVal pColor As Drawing.Color)
        ' The caller chooses the colour for each row. This method applies that colour to the four
        ' status cells without checking the row's data.
        Call log(TELREMEX.clsSysMst.logLevel.DBG, "setMngStatusGridColor", "管理状況の色設定 START")
        Try
            With pRow
                ' Style is per cell, so these changes affect only this row and override the grid's
                ' default foreground colour for these cells alone.
                .Cells(CST_CLM_MNGSTATUS_CD).Style.ForeColor = pColor
                .Cells(CST_CLM_MNGSTATUS_NM).Style.ForeColor = pColor
                .Cells(CST_CLM_MNGSTATUS_RNM).Style.ForeColor = pColor
                .Cells(CST_CLM_MNGSTATUS_DSPORDER).Style.ForeColor = pColor
            End With
        Catch ex As Exception
            ' Errors, such as an unknown column name, are rethrown unchanged for the caller to
            ' handle.
            Throw
        End Try
    End Sub

End Class
