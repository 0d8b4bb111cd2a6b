' Shapes the lending list grid dgv001LSR010F060 and formats its data. setColumns removes columns
' for person-linked management items and lending free items that have no configured title, and
' clears the matching flgDisp_ fields so other code in the class can tell which items are in use.
' It also paints the lending-related header cells through setLHedColor. setBirthDayFormat rewrites
' BIRTH_DT values in a DataTable into era-year text when the environment setting asks for it.
' setMngStatusGridColor recolors the text of one row's management status cells.
Imports TELREMEX.clsSysMst.logLevel
Imports XCM.cst_SydErr
Imports TELREMEX.clsConst
Imports TELREMEX.clsConst.Enum_SubLTTING
Imports TELREMEX.clsConst.Enum_UseSubLetting
Imports TELREMEX.datEnv
Imports TELREMEX.clsConst.Enum_LendLCT_Flg
Imports TELREMEX.clsConst.Enum_CompState
Imports TELREMEX.clsConst.Enum_Lending
Imports XLM.clsConst.Enum_LendingSub
Imports TELREMEX.clsConst.Enum_GengoKbn
Imports TELREMEX.clsConst.Enum_GridDiv
Imports TELREMEX.clsConst.Enum_SaveType
Imports TELREMEX.clsConst.Enum_MngClm
Imports TELREMEX.clsConst.Enum_LendINF
Imports XLM.clsConst.Enum_RelationSelecter

Partial Public Class LSR010F060
    Inherits LSR000F020


#Region " Windows フォーム デザイナで生成されたコード "

#End Region

    '------------------------------------------------------------------------------------------------------------------------
    'メソッド
    '------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' 項目に応じた列の表示制御
    ''' </summary>
    Private Sub setColumns()
        ' Columns.Remove(String) throws ArgumentException when no column has that name, so this
        ' method can only run once per grid: a second call throws at the first column it already
        ' removed.
        log(DBG, "setColumns", "表示列の制御 START")
        Dim oMngItem As BRIVIVEL.clsLTM_MNGITEM = Nothing
        Dim oLendFreeItem As BRIVIVEL.clsLTM_LENDFREEITEM = Nothing
        Dim dt As DataTable = Nothing
        Dim rows As DataRow()
        Dim objLendFreeItem As BRIVIVEL.datLTM_LENDFREEITEMOneRec = Nothing

        Try
            oMngItem = New BRIVIVEL.clsLTM_MNGITEM()
            oLendFreeItem = New BRIVIVEL.clsLTM_LENDFREEITEM()

            ' The management item table decides the person-linked columns; when it is Nothing, the
            ' Else branch removes all of them.
            dt = oMngItem.getMngItemList()
            If Not dt Is Nothing Then

                ' An item counts as in use when at least one row has a non-NULL title; only when
                ' no row does are its columns removed and its flag cleared.
                rows = dt.Select("BYOREKITITLE IS NOT NULL")
                If rows.Length = 0 Then
                    dgv001LSR010F060.Columns.Remove(CST_CLM_BYOREKI)
                    flgDisp_Byoreki = False '病歴の使用フラグを変更する
                End If
                ' Coded items remove four columns each (code, name, short name, display order) so
                ' no orphaned part of the item stays visible.
                rows = dt.Select("DIV1TITLE IS NOT NULL")
                If rows.Length = 0 Then
                    dgv001LSR010F060.Columns.Remove(CST_CLM_DIV1_CD)
                    dgv001LSR010F060.Columns.Remove(CST_CLM_DIV1_NM)
                    dgv001LSR010F060.Columns.Remove(CST_CLM_DIV1_RNM)
                    dgv001LSR010F060.Columns.Remove(CST_CLM_DIV1_DSP)
                    flgDisp_Div1 = False '分類1の使用フラグを変更する
                End If
                rows = dt.Select("DIV2TITLE IS NOT NULL")
                If rows.Length = 0 Then
                    dgv001LSR010F060.Columns.Remove(CST_CLM_DIV2_CD)
                    dgv001LSR010F060.Columns.Remove(CST_CLM_DIV2_NM)
                    dgv001LSR010F060.Columns.Remove(CST_CLM_DIV2_RNM)
                    dgv001LSR010F060.Columns.Remove(CST_CLM_DIV2_DSP)
                    flgDisp_Div2 = False '分類2の使用フラグを変更する
                End If
                rows = dt.Select("DATE1TITLE IS NOT NULL")
                If rows.Length = 0 Then
                    dgv001LSR010F060.Columns.Remove(CST_CLM_DATE1)
                    flgDisp_Date1 = False '日付1の使用フラグを変更する
                End If
                rows = dt.Select("DATE2TITLE IS NOT NULL")
                If rows.Length = 0 Then
                    dgv001LSR010F060.Columns.Remove(CST_CLM_DATE2)
                    flgDisp_Date2 = False '日付2の使用フラグを変更する
                End If
                ' Management combo items 1 and 2 follow the same four-column removal pattern as
                ' the classifications above.
                rows = dt.Select("MNGITEMCMB1TITLE IS NOT NULL")
                If rows.Length = 0 Then
                    dgv001LSR010F060.Columns.Remove(CST_CLM_MCMB1_CD)
                    dgv001LSR010F060.Columns.Remove(CST_CLM_MCMB1_NM)
                    dgv001LSR010F060.Columns.Remove(CST_CLM_MCMB1_RNM)
                    dgv001LSR010F060.Columns.Remove(CST_CLM_MCMB1_DSP)
                    flgDisp_MCmb1 = False '管理項目区分1の使用フラグを変更する
                End If
                rows = dt.Select("MNGITEMCMB2TITLE IS NOT NULL")
                If rows.Length = 0 Then
                    dgv001LSR010F060.Columns.Remove(CST_CLM_MCMB2_CD)
                    dgv001LSR010F060.Columns.Remove(CST_CLM_MCMB2_NM)
                    dgv001LSR010F060.Columns.Remove(CST_CLM_MCMB2_RNM)
                    dgv001LSR010F060.Columns.Remove(CST_CLM_MCMB2_DSP)
                    flgDisp_MCmb2 = False '管理項目区分2の使用フラグを変更する
                End If
                rows = dt.Select("MNGITEMTEXT1TITLE IS NOT NULL")
                If rows.Length = 0 Then
                    dgv001LSR010F060.Columns.Remove(CST_CLM_MTEXT1)
                    flgDisp_MText1 = False '自由項目テキスト1の使用フラグを変更する
                End If
                rows = dt.Select("MNGITEMTEXT2TITLE IS NOT NULL")
                If rows.Length = 0 Then
                    dgv001LSR010F060.Columns.Remove(CST_CLM_MTEXT2)
                    flgDisp_MText2 = False '自由項目テキスト2の使用フラグを変更する
                End If
                ' Each check item owns a single column, so only that column is removed.
                rows = dt.Select("MNGITEMCHK1TITLE IS NOT NULL")
                If rows.Length = 0 Then
                    dgv001LSR010F060.Columns.Remove(CST_CLM_MCHK1)
                    flgDisp_MChk1 = False '管理項目チェック1の使用フラグを変更する
                End If
                rows = dt.Select("MNGITEMCHK2TITLE IS NOT NULL")
                If rows.Length = 0 Then
                    dgv001LSR010F060.Columns.Remove(CST_CLM_MCHK2)
                    flgDisp_MChk2 = False '管理項目チェック2の使用フラグを変更する
                End If
                rows = dt.Select("MNGITEMCHK3TITLE IS NOT NULL")
                If rows.Length = 0 Then
                    dgv001LSR010F060.Columns.Remove(CST_CLM_MCHK3)
                    flgDisp_MChk3 = False '管理項目チェック3の使用フラグを変更する
                End If
                rows = dt.Select("MNGITEMCHK4TITLE IS NOT NULL")
                If rows.Length = 0 Then
                    dgv001LSR010F060.Columns.Remove(CST_CLM_MCHK4)
                    flgDisp_MChk4 = False '管理項目チェック4の使用フラグを変更する
                End If
                ' The doctor item is keyed by a display flag rather than a title: CStr turns the
                ' enum into its numeric text, and the columns stay only if some row has
                ' DOCTORDSP_FLG equal to Enable.
                rows = dt.Select("DOCTORDSP_FLG = " & CStr(Enum_DSP_FLG.Enable))
                If rows.Length = 0 Then
                    dgv001LSR010F060.Columns.Remove(CST_CLM_DOCTOR_CD)
                    dgv001LSR010F060.Columns.Remove(CST_CLM_DOCTOR_NM)
                    ' This column is removed by its literal name together with the doctor code and
                    ' name columns, both here and in the Else branch, so all three always appear
                    ' or disappear together.
                    dgv001LSR010F060.Columns.Remove("c42001LSR010F060")
                    flgDisp_Doctor = False '主治医の使用フラグを変更する
                End If
                rows = dt.Select("MNGITEMTEXT3TITLE IS NOT NULL")
                If rows.Length = 0 Then
                    dgv001LSR010F060.Columns.Remove(CST_CLM_MTEXT3)
                    flgDisp_MText3 = False '自由項目テキスト3の使用フラグを変更する
                End If
            Else
                'データが取得できない場合、個人に紐づく項目は全て使用不可とする為列を非表示にする
                dgv001LSR010F060.Columns.Remove(CST_CLM_BYOREKI)
                dgv001LSR010F060.Columns.Remove(CST_CLM_DIV1_CD)
                dgv001LSR010F060.Columns.Remove(CST_CLM_DIV1_NM)
                dgv001LSR010F060.Columns.Remove(CST_CLM_DIV1_RNM)
                dgv001LSR010F060.Columns.Remove(CST_CLM_DIV1_DSP)
                dgv001LSR010F060.Columns.Remove(CST_CLM_DIV2_CD)
                dgv001LSR010F060.Columns.Remove(CST_CLM_DIV2_NM)
                dgv001LSR010F060.Columns.Remove(CST_CLM_DIV2_RNM)
                dgv001LSR010F060.Columns.Remove(CST_CLM_DIV2_DSP)
                dgv001LSR010F060.Columns.Remove(CST_CLM_DATE1)
                dgv001LSR010F060.Columns.Remove(CST_CLM_DATE2)
                dgv001LSR010F060.Columns.Remove(CST_CLM_MCMB1_CD)
                dgv001LSR010F060.Columns.Remove(CST_CLM_MCMB1_NM)
                dgv001LSR010F060.Columns.Remove(CST_CLM_MCMB1_RNM)
                dgv001LSR010F060.Columns.Remove(CST_CLM_MCMB1_DSP)
                dgv001LSR010F060.Columns.Remove(CST_CLM_MCMB2_CD)
                dgv001LSR010F060.Columns.Remove(CST_CLM_MCMB2_NM)
                dgv001LSR010F060.Columns.Remove(CST_CLM_MCMB2_RNM)
                dgv001LSR010F060.Columns.Remove(CST_CLM_MCMB2_DSP)
                dgv001LSR010F060.Columns.Remove(CST_CLM_MTEXT1)
                dgv001LSR010F060.Columns.Remove(CST_CLM_MTEXT2)
                dgv001LSR010F060.Columns.Remove(CST_CLM_MCHK1)
                dgv001LSR010F060.Columns.Remove(CST_CLM_MCHK2)
                dgv001LSR010F060.Columns.Remove(CST_CLM_MCHK3)
                dgv001LSR010F060.Columns.Remove(CST_CLM_MCHK4)
                dgv001LSR010F060.Columns.Remove(CST_CLM_DOCTOR_CD)
                dgv001LSR010F060.Columns.Remove(CST_CLM_DOCTOR_NM)
                dgv001LSR010F060.Columns.Remove("c42001LSR010F060")
                dgv001LSR010F060.Columns.Remove(CST_CLM_MTEXT3)
                flgDisp_Byoreki = False '病歴の使用フラグを変更する
                flgDisp_Div1 = False '分類1の使用フラグを変更する
                flgDisp_Div2 = False '分類2の使用フラグを変更する
                flgDisp_Date1 = False '日付1の使用フラグを変更する
                flgDisp_Date2 = False '日付2の使用フラグを変更する
                flgDisp_MCmb1 = False '管理項目区分1の使用フラグを変更する
                flgDisp_MCmb2 = False '管理項目区分2の使用フラグを変更する
                flgDisp_MText1 = False '自由項目テキスト1の使用フラグを変更する
                flgDisp_MText2 = False '自由項目テキスト2の使用フラグを変更する
                flgDisp_MChk1 = False '管理項目チェック1の使用フラグを変更する
                flgDisp_MChk2 = False '管理項目チェック2の使用フラグを変更する
                flgDisp_MChk3 = False '管理項目チェック3の使用フラグを変更する
                flgDisp_MChk4 = False '管理項目チェック4の使用フラグを変更する
                flgDisp_Doctor = False '主治医の使用フラグを変更する
                flgDisp_MText3 = False '自由項目テキスト3の使用フラグを変更する
            End If
            ' Header coloring runs before the lending free item columns (LCMB, LTEXT, LCHK) may be
            ' removed below. setLHedColor on a removed column throws, so moving this block after
            ' the removals would break whenever a lending free title is blank. Every column named
            ' here must therefore exist in the grid at this point.
            setLHedColor(CST_CLM_SLIP_CD)
            setLHedColor(CST_CLM_LENDAIM_CD)
            setLHedColor(CST_CLM_LENDAIM_NM)
            setLHedColor(CST_CLM_LENDAIM_RNM)
            setLHedColor(CST_CLM_LENDAIM_DSP)
            setLHedColor(CST_CLM_LENDLCT_CD)
            setLHedColor(CST_CLM_LENDLCT_NM)
            setLHedColor(CST_CLM_LENDLCT_DSP)
            setLHedColor(CST_CLM_ISSUE_DT)
            setLHedColor(CST_CLM_EXPECTBACK_DT)
            setLHedColor(CST_CLM_URGEDBACK_DT)
            setLHedColor(CST_CLM_BACK_DT)
            setLHedColor(CST_CLM_BORROWER_DIV_CD)
            setLHedColor(CST_CLM_BORROWER_DIV_NM)
            setLHedColor(CST_CLM_BORROWER_DIV_RNM)
            setLHedColor(CST_CLM_BORROWER_DIV_DSP)
            setLHedColor(CST_CLM_BORROWER_CD)
            setLHedColor(CST_CLM_BORROWER_NM)
            setLHedColor(CST_CLM_BORROWER_DSP)
            setLHedColor(CST_CLM_TAKER_DIV_CD)
            setLHedColor(CST_CLM_TAKER_DIV_NM)
            setLHedColor(CST_CLM_TAKER_DIV_RNM)
            setLHedColor(CST_CLM_TAKER_DIV_DSP)
            setLHedColor(CST_CLM_TAKER_CD)
            setLHedColor(CST_CLM_TAKER_NM)
            setLHedColor(CST_CLM_TAKER_DSP)
            setLHedColor(CST_CLM_LENDCLERK_CD)
            setLHedColor(CST_CLM_LENDCLERK_NM)
            setLHedColor(CST_CLM_LENDCLERK_DSP)
            setLHedColor(CST_CLM_PERSONOFBACK_CD)
            setLHedColor(CST_CLM_PERSONOFBACK_NM)
            setLHedColor(CST_CLM_PERSONOFBACK_DSP)
            setLHedColor(CST_CLM_BACKCLERK_CD)
            setLHedColor(CST_CLM_BACKCLERK_NM)
            setLHedColor(CST_CLM_BACKCLERK_DSP)
            setLHedColor(CST_CLM_LCMB1_CD)
            setLHedColor(CST_CLM_LCMB1_NM)
            setLHedColor(CST_CLM_LCMB1_RNM)
            setLHedColor(CST_CLM_LCMB1_DSP)
            setLHedColor(CST_CLM_LCMB2_CD)
            setLHedColor(CST_CLM_LCMB2_NM)
            setLHedColor(CST_CLM_LCMB2_RNM)
            setLHedColor(CST_CLM_LCMB2_DSP)
            setLHedColor(CST_CLM_LTEXT1)
            setLHedColor(CST_CLM_LTEXT2)
            setLHedColor(CST_CLM_LCHK1)
            setLHedColor(CST_CLM_LCHK2)
            setLHedColor(CST_CLM_LENDREMARKS)
            setLHedColor(CST_CLM_APPOINTMENT_DT)
            setLHedColor(CST_CLM_APPOINTMENT_TIME)

            ' 転貸区分の使用時、転貸列を有効にする
            If pUseSubLetting = Enum_UseSubLetting.Use Then
                setLHedColor(CST_CLM_SUBLETTING_FLG)
                setLHedColor(CST_CLM_SUBLETTINGBACK_FLG)
            End If

            ' Lending free items come from a single record rather than a table. A title that is
            ' Nothing or empty removes that item's columns and clears its flag.
            objLendFreeItem = oLendFreeItem.getLendFreeItemOneRec
            With dgv001LSR010F060.Columns
                If Not objLendFreeItem Is Nothing Then
                    ' The check uses String.IsNullOrEmpty, so an empty title is treated the same
                    ' as a missing one.
                    If String.IsNullOrEmpty(objLendFreeItem.LENDCMB1TITLE_NM) = True Then
                        .Remove(CST_CLM_LCMB1_CD)
                        .Remove(CST_CLM_LCMB1_NM)
                        .Remove(CST_CLM_LCMB1_RNM)
                        .Remove(CST_CLM_LCMB1_DSP)
                        flgDisp_LCmb1 = False '貸出自由項目区分1の使用フラグを変更する
                    End If
                    If String.IsNullOrEmpty(objLendFreeItem.LENDCMB2TITLE_NM) = True Then
                        .Remove(CST_CLM_LCMB2_CD)
                        .Remove(CST_CLM_LCMB2_NM)
                        .Remove(CST_CLM_LCMB2_RNM)
                        .Remove(CST_CLM_LCMB2_DSP)
                        flgDisp_LCmb2 = False '貸出自由項目区分2の使用フラグを変更する
                    End If
                    If String.IsNullOrEmpty(objLendFreeItem.LENDTEXT1TITLE_NM) = True Then
                        .Remove(CST_CLM_LTEXT1)
                        flgDisp_LText1 = False '貸出自由項目テキスト1の使用フラグを変更する
                    End If
                    If String.IsNullOrEmpty(objLendFreeItem.LENDTEXT2TITLE_NM) = True Then
                        .Remove(CST_CLM_LTEXT2)
                        flgDisp_LText2 = False '貸出自由項目テキスト2の使用フラグを変更する
                    End If
                    If String.IsNullOrEmpty(objLendFreeItem.LENDCHK1TITLE_NM) = True Then
                        .Remove(CST_CLM_LCHK1)
                        flgDisp_LChk1 = False '貸出自由項目チェック1の使用フラグを変更する
                    End If
                    If String.IsNullOrEmpty(objLendFreeItem.LENDCHK2TITLE_NM) = True Then
                        .Remove(CST_CLM_LCHK2)
                        flgDisp_LChk2 = False
                    End If
                Else
                    .Remove(CST_CLM_LCMB1_CD)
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
                    flgDisp_LCmb1 = False '貸出自由項目区分1の使用フラグを変更する
                    flgDisp_LCmb2 = False '貸出自由項目区分2の使用フラグを変更する
                    flgDisp_LChk1 = False '貸出自由項目チェック1の使用フラグを変更する
                    flgDisp_LChk2 = False
                    flgDisp_LText1 = False '貸出自由項目テキスト1の使用フラグを変更する
                    flgDisp_LText2 = False '貸出自由項目テキスト2の使用フラグを変更する

                End If
            End With
        Catch ex As Exception
            ' Throw rethrows with the original stack, and the Finally block still disposes the
            ' table before the exception reaches the caller.
            Throw
        Finally
            ' Only the DataTable is disposed. The BRIVIVEL helper objects are just released by
            ' setting them to Nothing.
            If Not dt Is Nothing Then
                dt.Dispose()
            End If
            objLendFreeItem = Nothing
            dt = Nothing
            rows = Nothing
            oMngItem = Nothing
            oLendFreeItem = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Columns(ClmNm) returns Nothing for an unknown name, so .HeaderCell then throws
    ''' NullReferenceException. Callers must pass only columns still in the grid. Only the header
    ''' cell style changes; body cells keep their own style.
    ''' </summary>
    Private Sub setLHedColor(ByVal ClmNm As String)
        Try
            With dgv001LSR010F060.Columns(ClmNm).HeaderCell.Style
                .BackColor = backColor_LendHedderClm
                .ForeColor = ForeColor_LendHedderClm
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 生年月日リセット
    ''' </summary>
    Private Sub setBirthDayFormat(ByVal datData As DataTable)

        ' Rewrites each parseable BIRTH_DT value in place as text and leaves empty or unparseable
        ' values untouched.
        log(DBG, "setBirthDayFormat", "生年月日の再設定 START")
        Dim oCalender As BRIVIVEL.clsCalender = Nothing
        Dim JC As System.Globalization.JapaneseCalendar = Nothing
        Dim dtNow As Date = Now()

        Try
            oCalender = New BRIVIVEL.clsCalender()
            JC = New System.Globalization.JapaneseCalendar()
            Dim nengo As String


            ' The setting is re-read for every row inside the loop. A value other than Half leaves
            ' every row unchanged, apart from the AcceptChanges call below.
            For Each row As DataRow In datData.Rows
                ' Both checks go through ToString, so a DBNull gives an empty string and is
                ' skipped before CDate could fail on it.
                If String.IsNullOrEmpty(row("BIRTH_DT").ToString) = False AndAlso IsDate(row("BIRTH_DT").ToString) Then
                    nengo = TELREMEX.clsSysMst.ctlEnvData.getEnv(Enum_ENV.ENV_00030)
                    If nengo = CStr(Enum_GengoKbn.Half) Then
                        ' Result is getGengoHalf's era prefix, then the Japanese-calendar era year
                        ' padded to two digits, then "/" and month/day. For example, 1990-05-12 is
                        ' Heisei year 2, so the text is the prefix followed by "02/05/12". The
                        ' value is parsed from text three times, once for each part.
                        row("BIRTH_DT") = (oCalender.getGengoHalf(CDate(row("BIRTH_DT").ToString)) & JC.GetYear(CDate(row("BIRTH_DT").ToString)).ToString("00") & "/" & Strings.Format(CDate(row("BIRTH_DT").ToString), "MM/dd"))
                    End If
                End If
            Next

            ' AcceptChanges marks the rewritten rows as Unchanged, so this display-only conversion
            ' does not show up as pending edits to later change tracking such as GetChanges or
            ' RowState checks.
            datData.AcceptChanges()

        Catch ex As Exception
            Throw
        Finally
            ' The calendar helper is disposed even when a row conversion throws. The
            ' JapaneseCalendar is only dereferenced.
            If Not oCalender Is Nothing Then
                oCalender.Dispose()
            End If
            oCalender = Nothing
            JC = Nothing

        End Try
    End Sub

    ''' <summary>
    ''' 1行ごとの背景色を設定する
    ''' </summary>
    Private Sub setMngStatusGridColor(ByVal pRow As DataGridViewRow, ByVal pColor As Color)
        '管理状況の色設定
        log(DBG, "setMngStatusGridColor", "管理状況の色設定 START")
        ' Only the ForeColor of the four management status cells is set; background and other
        ' cells are untouched. Cells(name) throws if one of these columns is absent from the row's
        ' grid.
        Try
            With pRow
                .Cells(CST_CLM_MNGSTATUS_CD).Style.ForeColor = pColor
                .Cells(CST_CLM_MNGSTATUS_NM).Style.ForeColor = pColor
                .Cells(CST_CLM_MNGSTATUS_RNM).Style.ForeColor = pColor
                .Cells(CST_CLM_MNGSTATUS_DSPORDER).Style.ForeColor = pColor
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub


End Class
