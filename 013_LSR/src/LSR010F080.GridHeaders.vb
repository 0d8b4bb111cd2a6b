' Sets up the grid on this screen and keeps it in step with its bound DataTable. setGridHedder
' takes a DataRow of title settings and checks each optional column group that has its display
' flag set. For each group it sends either that row's titles or fixed fallback labels through
' setGridTitle, which uses setStrHedder to build the header and tooltip text. The lending-item
' groups take their titles from datLTM_FREEITEM instead. chkListCheck and setGridCheck read and
' write the SELECTED column of the DataSource table, and setGridCheck then recolours every row
' through setGridColor. setHedderLabel uses getCurrentRow and the binding manager's current row to
' fill the pShownValue fields.
Imports TELREMEX
Imports TELREMEX.clsConst

Partial Public Class LSR010F080
    Inherits LSR.LSR000F020

#Region "コンポーネント定義"

#End Region

#Region "定数"

#Region "一覧列名用"
#Region "固定値"
    '一覧列名用

#End Region

#End Region

#Region "ヘッダー文字"

#End Region

#End Region

#Region "変数"

#Region "パラメータ退避用変数"

#End Region

#Region "表示非表示変数"

#End Region

#End Region

#Region "処理"

#Region "グリッドタイトル処理"

    ''' <summary>
    ''' グリッドタイトルセット処理
    ''' </summary>
    ''' <param name="pRow">列名取得用データロー</param>
    ''' <remarks></remarks>
    Private Sub setGridHedder(ByVal pRow As DataRow)
        ' Each title pair is handled the same way. The short title goes to the header and the full
        ' title goes to the tooltip, each with its own suffix. setStrHedder drops the suffix when
        ' the title is empty, so an empty short title gives a blank header even when the suffix is
        ' "順".
        log(clsSysMst.logLevel.NRM, "setGridHedder", "グリッドタイトルのセット START")
        Try
            With pRow
                '区分１(コード)
                If flgDisp_Div1 = True Then
                    ' Only the full title DIV1TITLE decides between the fallback and the row's
                    ' values. DIV1TITLE_RNM is used as it is, and a DBNull there becomes ""
                    ' through ToString, so the header is blank while the tooltip still shows
                    ' DIV1TITLE.
                    If IsDBNull(.Item("DIV1TITLE")) OrElse _
                       String.IsNullOrEmpty(.Item("DIV1TITLE").ToString) = True Then
                        ' With no title set, all four DIV1 columns (code, name, short name,
                        ' display order) get the fixed label "区分１" plus each column's own suffix.
                        ' For example, the display-order column gets the header "区分１順" and the
                        ' tooltip "区分１" & CST_TOOL_DSP.
                        setGridTitle(CST_CLM_DIV1_CD, "区分１", CST_HEDDER_CD, "区分１", CST_HEDDER_CD)
                        '区分１(名称)
                        setGridTitle(CST_CLM_DIV1_NM, "区分１", CST_TOOL_NM, "区分１", CST_TOOL_NM)
                        '区分１(略名)
                        setGridTitle(CST_CLM_DIV1_RNM, "区分１", "", "区分１", "")
                        '区分１(表示順)
                        setGridTitle(CST_CLM_DIV1_DSP, "区分１", "順", "区分１", CST_TOOL_DSP)
                    Else
                        ' The four columns share one title pair and differ only by suffix. The
                        ' short-name column has no suffix, so it shows the bare title.
                        setGridTitle(CST_CLM_DIV1_CD, .Item("DIV1TITLE_RNM").ToString, CST_HEDDER_CD, .Item("DIV1TITLE").ToString, CST_HEDDER_CD)
                        '区分１(名称)
                        setGridTitle(CST_CLM_DIV1_NM, .Item("DIV1TITLE_RNM").ToString, CST_TOOL_NM, .Item("DIV1TITLE").ToString, CST_TOOL_NM)
                        '区分１(略名)
                        setGridTitle(CST_CLM_DIV1_RNM, .Item("DIV1TITLE_RNM").ToString, "", .Item("DIV1TITLE").ToString, "")
                        '区分１(表示順)
                        setGridTitle(CST_CLM_DIV1_DSP, .Item("DIV1TITLE_RNM").ToString, "順", .Item("DIV1TITLE").ToString, CST_TOOL_DSP)

                    End If
                End If

                '区分2(コード)
                If flgDisp_Div2 = True Then
                    ' Same rule as DIV1: only DIV2TITLE is tested, and DIV2TITLE_RNM is taken
                    ' without its own check.
                    If IsDBNull(.Item("DIV2TITLE")) OrElse _
                       String.IsNullOrEmpty(.Item("DIV2TITLE").ToString) = True Then
                        setGridTitle(CST_CLM_DIV2_CD, "区分２", CST_HEDDER_CD, "区分２", CST_HEDDER_CD)
                        '区分２(名称)
                        setGridTitle(CST_CLM_DIV2_NM, "区分２", CST_TOOL_NM, "区分２", CST_TOOL_NM)
                        '区分２(略名)
                        setGridTitle(CST_CLM_DIV2_RNM, "区分２", "", "区分２", "")
                        '区分２(表示順)
                        setGridTitle(CST_CLM_DIV2_DSP, "区分２", "順", "区分２", CST_TOOL_DSP)
                    Else
                        setGridTitle(CST_CLM_DIV2_CD, .Item("DIV2TITLE_RNM").ToString, CST_HEDDER_CD, .Item("DIV2TITLE").ToString, CST_HEDDER_CD)
                        '区分２(名称)
                        setGridTitle(CST_CLM_DIV2_NM, .Item("DIV2TITLE_RNM").ToString, CST_TOOL_NM, .Item("DIV2TITLE").ToString, CST_TOOL_NM)
                        '区分２(略名)
                        setGridTitle(CST_CLM_DIV2_RNM, .Item("DIV2TITLE_RNM").ToString, "", .Item("DIV2TITLE").ToString, "")
                        '区分２(表示順)
                        setGridTitle(CST_CLM_DIV2_DSP, .Item("DIV2TITLE_RNM").ToString, "順", .Item("DIV2TITLE").ToString, CST_TOOL_DSP)
                    End If
                End If

                '日付１
                If flgDisp_Date1 = True Then
                    ' The date columns are single columns with no suffix, so both header and
                    ' tooltip are the plain title text.
                    If IsDBNull(.Item("DATE1TITLE")) OrElse _
                       String.IsNullOrEmpty(.Item("DATE1TITLE").ToString) = True Then
                        setGridTitle(CST_CLM_DATE1, "日付１", "", "日付１", "")
                    Else
                        setGridTitle(CST_CLM_DATE1, .Item("DATE1TITLE_RNM").ToString, "", .Item("DATE1TITLE").ToString, "")
                    End If
                End If

                '日付２
                If flgDisp_Date2 = True Then
                    If IsDBNull(.Item("DATE2TITLE")) OrElse _
                       String.IsNullOrEmpty(.Item("DATE2TITLE").ToString) = True Then
                        setGridTitle(CST_CLM_DATE2, "日付２", "", "日付２", "")
                    Else
                        setGridTitle(CST_CLM_DATE2, .Item("DATE2TITLE_RNM").ToString, "", .Item("DATE2TITLE").ToString, "")
                    End If
                End If

                '管理物コンボ１(コード)
                If flgDisp_MCmb1 = True Then
                    If IsDBNull(.Item("MNGITEMCMB1TITLE")) OrElse _
                       String.IsNullOrEmpty(.Item("MNGITEMCMB1TITLE").ToString) = True Then
                        ' The fallback labels for the management combos come from the
                        ' CST_RTITLE_/CST_TITLE_ constants instead of inline literals. The short
                        ' and full forms can therefore differ even in the fallback case.
                        setGridTitle(CST_CLM_MCMB1_CD, CST_RTITLE_MCMB1, CST_HEDDER_CD, CST_TITLE_MCMB1, CST_HEDDER_CD)
                        '管理物コンボ１(名称)
                        setGridTitle(CST_CLM_MCMB1_NM, CST_RTITLE_MCMB1, CST_TOOL_NM, CST_TITLE_MCMB1, CST_TOOL_NM)
                        '管理物コンボ１(略名)
                        setGridTitle(CST_CLM_MCMB1_RNM, CST_RTITLE_MCMB1, "", CST_TITLE_MCMB1, "")
                        '管理物コンボ１(表示順)
                        setGridTitle(CST_CLM_MCMB1_DSP, CST_RTITLE_MCMB1, "順", CST_TITLE_MCMB1, CST_TOOL_DSP)
                    Else
                        setGridTitle(CST_CLM_MCMB1_CD, .Item("MNGITEMCMB1TITLE_RNM").ToString, CST_HEDDER_CD, .Item("MNGITEMCMB1TITLE").ToString, CST_HEDDER_CD)
                        '管理物コンボ１(名称）
                        setGridTitle(CST_CLM_MCMB1_NM, .Item("MNGITEMCMB1TITLE_RNM").ToString, CST_TOOL_NM, .Item("MNGITEMCMB1TITLE").ToString, CST_TOOL_NM)
                        '管理物コンボ１(略名)
                        setGridTitle(CST_CLM_MCMB1_RNM, .Item("MNGITEMCMB1TITLE_RNM").ToString, "", .Item("MNGITEMCMB1TITLE").ToString, "")
                        '管理物コンボ１(表示順)
                        setGridTitle(CST_CLM_MCMB1_DSP, .Item("MNGITEMCMB1TITLE_RNM").ToString, "順", .Item("MNGITEMCMB1TITLE").ToString, CST_TOOL_DSP)
                    End If
                End If

                '管理物コンボ２(コード)
                If flgDisp_MCmb2 = True Then
                    If IsDBNull(.Item("MNGITEMCMB2TITLE")) OrElse _
                       String.IsNullOrEmpty(.Item("MNGITEMCMB2TITLE").ToString) = True Then
                        setGridTitle(CST_CLM_MCMB2_CD, CST_RTITLE_MCMB2, CST_HEDDER_CD, CST_TITLE_MCMB2, CST_HEDDER_CD)
                        '管理物コンボ２(名称)
                        setGridTitle(CST_CLM_MCMB2_NM, CST_RTITLE_MCMB2, CST_TOOL_NM, CST_TITLE_MCMB2, CST_TOOL_NM)
                        '管理物コンボ２(略名)
                        setGridTitle(CST_CLM_MCMB2_RNM, CST_RTITLE_MCMB2, "", CST_TITLE_MCMB2, "")
                        '管理物コンボ２(表示順)
                        setGridTitle(CST_CLM_MCMB2_DSP, CST_RTITLE_MCMB2, "順", CST_TITLE_MCMB2, CST_TOOL_DSP)
                    Else
                        setGridTitle(CST_CLM_MCMB2_CD, .Item("MNGITEMCMB2TITLE_RNM").ToString, CST_HEDDER_CD, .Item("MNGITEMCMB2TITLE").ToString, CST_HEDDER_CD)
                        '管理物コンボ２(名称)
                        setGridTitle(CST_CLM_MCMB2_NM, .Item("MNGITEMCMB2TITLE_RNM").ToString, CST_TOOL_NM, .Item("MNGITEMCMB2TITLE").ToString, CST_TOOL_NM)
                        '管理物コンボ２(略名)
                        setGridTitle(CST_CLM_MCMB2_RNM, .Item("MNGITEMCMB2TITLE_RNM").ToString, "", .Item("MNGITEMCMB2TITLE").ToString, "")
                        '管理物コンボ２(表示順)
                        setGridTitle(CST_CLM_MCMB2_DSP, .Item("MNGITEMCMB2TITLE_RNM").ToString, "順", .Item("MNGITEMCMB2TITLE").ToString, CST_TOOL_DSP)
                    End If
                End If

                '管理物テキスト１
                If flgDisp_MText1 = True Then
                    ' Text columns follow the single-column pattern: one setGridTitle call with
                    ' empty suffixes.
                    If IsDBNull(.Item("MNGITEMTEXT1TITLE")) OrElse _
                       String.IsNullOrEmpty(.Item("MNGITEMTEXT1TITLE").ToString) = True Then
                        setGridTitle(CST_CLM_MTEXT1, CST_RTITLE_MTXT1, "", CST_TITLE_MTXT1, "")
                    Else
                        setGridTitle(CST_CLM_MTEXT1, .Item("MNGITEMTEXT1TITLE_RNM").ToString, "", .Item("MNGITEMTEXT1TITLE").ToString, "")
                    End If
                End If

                '管理物テキスト２
                If flgDisp_MText2 = True Then
                    If IsDBNull(.Item("MNGITEMTEXT2TITLE")) OrElse _
                       String.IsNullOrEmpty(.Item("MNGITEMTEXT2TITLE").ToString) = True Then
                        setGridTitle(CST_CLM_MTEXT2, CST_RTITLE_MTXT2, "", CST_TITLE_MTXT2, "")
                    Else
                        setGridTitle(CST_CLM_MTEXT2, .Item("MNGITEMTEXT2TITLE_RNM").ToString, "", .Item("MNGITEMTEXT2TITLE").ToString, "")
                    End If
                End If

                '管理物チェック１
                If flgDisp_MChk1 = True Then
                    If IsDBNull(.Item("MNGITEMCHK1TITLE")) OrElse _
                       String.IsNullOrEmpty(.Item("MNGITEMCHK1TITLE").ToString) = True Then
                        ' The fallback header for a check column is the single mark "①", which
                        ' keeps the column header short. The tooltip carries the full
                        ' CST_TITLE_MCHK1 text.
                        setGridTitle(CST_CLM_MCHK1, "①", "", CST_TITLE_MCHK1, "")
                    Else
                        ' The header here is read from the MNGITEMCHK1TITLE1 column, not from a
                        ' _RNM column as in the other groups. Both MNGITEMCHK1TITLE1 and
                        ' MNGITEMCHK1TITLE must exist in pRow, or Item throws.
                        setGridTitle(CST_CLM_MCHK1, .Item("MNGITEMCHK1TITLE1").ToString, "", .Item("MNGITEMCHK1TITLE").ToString, "")
                    End If
                End If

                '管理物チェック２
                If flgDisp_MChk2 = True Then
                    If IsDBNull(.Item("MNGITEMCHK2TITLE")) OrElse _
                       String.IsNullOrEmpty(.Item("MNGITEMCHK2TITLE").ToString) = True Then
                        setGridTitle(CST_CLM_MCHK2, "②", "", CST_TITLE_MCHK2, "")
                    Else
                        setGridTitle(CST_CLM_MCHK2, .Item("MNGITEMCHK2TITLE1").ToString, "", .Item("MNGITEMCHK2TITLE").ToString, "")
                    End If
                End If

                '管理物チェック３
                If flgDisp_MChk3 = True Then
                    If IsDBNull(.Item("MNGITEMCHK3TITLE")) OrElse _
                       String.IsNullOrEmpty(.Item("MNGITEMCHK3TITLE").ToString) = True Then
                        setGridTitle(CST_CLM_MCHK3, "③", "", CST_TITLE_MCHK3, "")
                    Else
                        setGridTitle(CST_CLM_MCHK3, .Item("MNGITEMCHK3TITLE1").ToString, "", .Item("MNGITEMCHK3TITLE").ToString, "")
                    End If
                End If

                '管理物チェック４
                If flgDisp_MChk4 = True Then
                    If IsDBNull(.Item("MNGITEMCHK4TITLE")) OrElse _
                       String.IsNullOrEmpty(.Item("MNGITEMCHK4TITLE").ToString) = True Then
                        setGridTitle(CST_CLM_MCHK4, "④", "", CST_TITLE_MCHK4, "")
                    Else
                        setGridTitle(CST_CLM_MCHK4, .Item("MNGITEMCHK4TITLE1").ToString, "", .Item("MNGITEMCHK4TITLE").ToString, "")
                    End If
                End If

                '物番号
                If flgDisp_Byoreki = True Then
                    ' Same fallback pattern as the date columns, with "物番号" used as both header
                    ' and tooltip.
                    If IsDBNull(.Item("BYOREKITITLE")) OrElse _
                       String.IsNullOrEmpty(.Item("BYOREKITITLE").ToString) = True Then
                        setGridTitle(CST_CLM_BYOREKI, "物番号", "", "物番号", "")
                    Else
                        setGridTitle(CST_CLM_BYOREKI, .Item("BYOREKITITLE_RNM").ToString, "", .Item("BYOREKITITLE").ToString, "")
                    End If
                End If

                '管理物テキスト３
                If flgDisp_MText3 = True Then
                    If IsDBNull(.Item("MNGITEMTEXT3TITLE")) OrElse _
                       String.IsNullOrEmpty(.Item("MNGITEMTEXT3TITLE").ToString) = True Then
                        setGridTitle(CST_CLM_MTEXT3, CST_RTITLE_MTXT3, "", CST_TITLE_MTXT3, "")
                    Else
                        setGridTitle(CST_CLM_MTEXT3, .Item("MNGITEMTEXT3TITLE_RNM").ToString, "", .Item("MNGITEMTEXT3TITLE").ToString, "")
                    End If
                End If

                '貸出物コンボ1
                If flgDisp_LCmb1 = True Then
                    ' The lending-item groups ignore pRow and read datLTM_FREEITEM. An empty name
                    ' sets nothing, so the columns keep whatever header and tooltip they already
                    ' had; there is no fallback label.
                    If String.IsNullOrEmpty(datLTM_FREEITEM.LENDCMB1TITLE_NM) = True Then
                    Else
                        setGridTitle(CST_CLM_LCMB1_CD, datLTM_FREEITEM.LENDCMB1TITLE_RNM, CST_HEDDER_CD, datLTM_FREEITEM.LENDCMB1TITLE_NM, CST_HEDDER_CD)
                        '貸出物コンボ１（名称）
                        setGridTitle(CST_CLM_LCMB1_NM, datLTM_FREEITEM.LENDCMB1TITLE_RNM, CST_TOOL_NM, datLTM_FREEITEM.LENDCMB1TITLE_NM, CST_TOOL_NM)
                        '貸出物コンボ１（略名)
                        setGridTitle(CST_CLM_LCMB1_RNM, datLTM_FREEITEM.LENDCMB1TITLE_RNM, "", datLTM_FREEITEM.LENDCMB1TITLE_NM, "")
                        '貸出物コンボ１（表示順)
                        setGridTitle(CST_CLM_LCMB1_DSP, datLTM_FREEITEM.LENDCMB1TITLE_RNM, "順", datLTM_FREEITEM.LENDCMB1TITLE_NM, CST_TOOL_DSP)
                    End If
                End If

                '貸出物コンボ２
                If flgDisp_LCmb2 = True Then
                    ' As with combo 1, the whole group is left untouched when LENDCMB2TITLE_NM is
                    ' empty. LENDCMB2TITLE_RNM is not checked separately.
                    If String.IsNullOrEmpty(datLTM_FREEITEM.LENDCMB2TITLE_NM) = True Then
                    Else
                        '貸出物コンボ２(コード)
                        setGridTitle(CST_CLM_LCMB2_CD, datLTM_FREEITEM.LENDCMB2TITLE_RNM, CST_HEDDER_CD, datLTM_FREEITEM.LENDCMB2TITLE_NM, CST_HEDDER_CD)
                        '貸出物コンボ２(名称)
                        setGridTitle(CST_CLM_LCMB2_NM, datLTM_FREEITEM.LENDCMB2TITLE_RNM, CST_TOOL_NM, datLTM_FREEITEM.LENDCMB2TITLE_NM, CST_TOOL_NM)
                        '貸出物コンボ２(略名)
                        setGridTitle(CST_CLM_LCMB2_RNM, datLTM_FREEITEM.LENDCMB2TITLE_RNM, "", datLTM_FREEITEM.LENDCMB2TITLE_NM, "")
                        '貸出物コンボ２(表示順)
                        setGridTitle(CST_CLM_LCMB2_DSP, datLTM_FREEITEM.LENDCMB2TITLE_RNM, "順", datLTM_FREEITEM.LENDCMB2TITLE_NM, CST_TOOL_DSP)
                    End If
                End If

                '貸出物テキスト１
                If flgDisp_LText1 = True Then
                    ' The same empty-name rule applies to the lending text and check columns
                    ' below.
                    If String.IsNullOrEmpty(datLTM_FREEITEM.LENDTEXT1TITLE_NM) = True Then
                    Else
                        setGridTitle(CST_CLM_LTEXT1, datLTM_FREEITEM.LENDTEXT1TITLE_RNM, "", datLTM_FREEITEM.LENDTEXT1TITLE_NM, "")
                    End If
                End If

                '貸出物テキスト2
                If flgDisp_LText2 = True Then
                    If String.IsNullOrEmpty(datLTM_FREEITEM.LENDTEXT2TITLE_NM) = True Then
                    Else
                        setGridTitle(CST_CLM_LTEXT2, datLTM_FREEITEM.LENDTEXT2TITLE_RNM, "", datLTM_FREEITEM.LENDTEXT2TITLE_NM, "")
                    End If
                End If

                '貸出物チェックボックス１
                If flgDisp_LChk1 = True Then
                    If String.IsNullOrEmpty(datLTM_FREEITEM.LENDCHK1TITLE_NM) = True Then
                    Else
                        setGridTitle(CST_CLM_LCHK1, datLTM_FREEITEM.LENDCHK1TITLE_RNM, "", datLTM_FREEITEM.LENDCHK1TITLE_NM, "")
                    End If
                End If

                '貸出物チェックボックス2
                If flgDisp_LChk2 = True Then
                    If String.IsNullOrEmpty(datLTM_FREEITEM.LENDCHK2TITLE_NM) = True Then
                    Else
                        setGridTitle(CST_CLM_LCHK2, datLTM_FREEITEM.LENDCHK2TITLE_RNM, "", datLTM_FREEITEM.LENDCHK2TITLE_NM, "")
                    End If
                End If
            End With
        Catch ex As Exception
            ' The exception is rethrown with its stack trace, so a missing column in pRow or in
            ' the grid goes to the caller. Headers set before the failure stay set.
            Throw
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' グリッドタイトルセット処理
    ''' </summary>
    ''' <param name="pClm">列名</param>
    ''' <param name="pHedderText">ヘッダーテキスト</param>
    ''' <param name="pHedderHuka">ヘッダー付加文字</param>
    ''' <param name="pToolText">ツール説明テキスト</param>
    ''' <param name="pToolHuka">ツール説明付加文字</param>
    ''' <remarks></remarks>
    Private Sub setGridTitle(ByVal pClm As String, _
                             ByVal pHedderText As String, ByVal pHedderHuka As String, _
                             ByVal pToolText As String, ByVal pToolHuka As String)
        ' Both texts of one column are set together from the same pair of title and suffix values.
        log(clsSysMst.logLevel.NRM, "setGridTitle", "ヘッダータイトル明細セット START")
        Try
            ' pClm is a grid column name, not an index, so it must match a column defined on
            ' dgv001LSR010F080.
            dgv001LSR010F080.Columns(pClm).HeaderText = setStrHedder(pHedderText, pHedderHuka)
            dgv001LSR010F080.Columns(pClm).ToolTipText = setStrHedder(pToolText, pToolHuka)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' グリッドタイトル文字付与
    ''' </summary>
    ''' <param name="pMoto"></param>
    ''' <param name="pHuka">付加文字</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function setStrHedder(ByVal pMoto As String, ByVal pHuka As String) As String
        log(clsSysMst.logLevel.NRM, "setStrHedder", "タイトル文字セット START")
        Try
            ' An empty title returns "" without the suffix. For example, ("", "順") gives "" rather
            ' than "順", so an unset short title never leaves a column labelled only with its
            ' suffix.
            If String.IsNullOrEmpty(pMoto) = True Then
                Return ""
            End If
            ' For example, ("区分１", "順") gives "区分１順". A Nothing suffix concatenates as empty.
            Return (pMoto & pHuka)

        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

    ''' <summary>
    ''' リストのチェック有無がある場合はTrue,ない場合はFalse処理
    ''' </summary>
    ''' <returns>True：選択されている行あり,False:選択されている行なし</returns>
    ''' <remarks></remarks>
    Private Function chkListCheck() As Boolean
        ' The answer comes from the bound DataTable, not from the grid's visible cells, so it
        ' depends on SELECTED having been written back to the table.
        log(clsSysMst.logLevel.NRM, "chkListCheck", "一覧にチェックがあるか確認 START")

        Dim pDrSelect() As Data.DataRow

        Try


            'パターン
            pDrSelect = CType(dgv001LSR010F080.DataSource, DataTable).Select("SELECTED=" & CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn))

            ' Any single checked row is enough to return True. An empty table returns False.
            If pDrSelect.Length > 0 Then
                Return True
            End If
            Return False

        Catch ex As Exception
            Throw
        Finally
            pDrSelect = Nothing
        End Try

    End Function

    ''' <summary>
    ''' ヘッダーラベル設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setHedderLabel()
        ' Stores the keys of the row under the grid's binding position. Nothing changes when the
        ' grid has no rows.
        log(clsSysMst.logLevel.NRM, "setHedderLabel", "ヘッダーラベル設定 START")

        Dim pBindMng As BindingManagerBase = Nothing
        Dim pDrv As DataRowView = Nothing
        Dim pDr As DataRow = Nothing
        Dim pPatientNo As String = Nothing
        Dim pMngitem As String = Nothing
        Dim pSerialNo As String = Nothing
        Dim pRowNo_str As String = Nothing

        Try

            If Not dgv001LSR010F080 Is Nothing Then
                ' getCurrentRow returns -1 for an empty grid. That value is checked here before
                ' the binding manager's Current is read.
                pRowNo_str = CStr(getCurrentRow(dgv001LSR010F080))
                If pRowNo_str = -1 Then
                    Exit Sub
                End If

                ' The binding manager is fetched with the same DataSource and DataMember as the
                ' grid, so Current is the DataRowView behind the grid's current row.
                pBindMng = dgv001LSR010F080.BindingContext(dgv001LSR010F080.DataSource, dgv001LSR010F080.DataMember)
                pDrv = CType(pBindMng.Current, DataRowView)
                pDr = pDrv.Row

                With pDr
                    ' PATIENT_NO, MNGITEM_CD and SERIAL_NO must exist in the bound table. DBNull
                    ' values become "".
                    pPatientNo = .Item("PATIENT_NO").ToString()
                    pMngitem = .Item("MNGITEM_CD").ToString()
                    pSerialNo = .Item("SERIAL_NO").ToString()
                End With

                pShownValuePatientNo = pPatientNo
                pShownValueMngitem = pMngitem
                ' SERIAL_NO must hold integer text. An empty value makes CInt throw, and by then
                ' the patient and item fields have already been overwritten.
                pShownValueSerialNo = CInt(pSerialNo)
                ' The mode is set last, together with the three key values, so all four fields
                ' describe the same row.
                pShownValueFuncMode = LMN.LMN010F060.Enum_ShowMode.HELD_VALUE_MODE
            End If

        Catch ex As Exception
            Throw
        Finally
            ' ResumeLayout runs on every exit path, including the early Exit Sub and a rethrown
            ' exception.
            Me.ResumeLayout()
            pBindMng = Nothing
            pDrv = Nothing
            pDr = Nothing
            pPatientNo = Nothing
            pMngitem = Nothing
            pSerialNo = Nothing
            pRowNo_str = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 現在選択中の行番号を取得する
    ''' </summary>
    ''' <returns>選択行インデックス</returns>
    ''' <remarks></remarks>
    Private Function getCurrentRow(ByVal dgv As DataGridView) As Integer

        Try
            ' Returns -1 for an empty grid. Otherwise the grid must have a current row, because
            ' CurrentRow is dereferenced directly.
            If dgv.Rows.Count = 0 Then
                Return -1
            End If
            Return dgv.CurrentRow.Index

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' データ内の選択状態をセットする
    ''' </summary>
    ''' <param name="pCheck">選択状態 ON(-1) or OFF(0)</param>
    ''' <remarks></remarks>
    Private Sub setGridCheck(ByVal pCheck As Enum_CheckBox_Flg)
        ' Writes pCheck into SELECTED on every row of the bound table, including rows the grid
        ' does not display.
        log(clsSysMst.logLevel.NRM, "setGridCheck", "選択状態セット START")

        Try
            For i As Integer = 0 To CType(dgv001LSR010F080.DataSource, DataTable).Rows.Count - 1
                ' The DataSource is cast again on each pass, so it must stay the same DataTable
                ' throughout.
                CType(dgv001LSR010F080.DataSource, DataTable).Rows(i).Item("SELECTED") = pCheck
            Next
            ' AcceptChanges marks every row Unchanged, so a bulk check or uncheck does not show up
            ' as a pending edit. It also commits any other edits made to the table earlier.
            CType(dgv001LSR010F080.DataSource, DataTable).AcceptChanges()

            '色設定処理
            setGridColor()

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' グリッドの色設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setGridColor()
        ' Row colours follow the bound data. Each row gets a back colour from its
        ' MNG_COLOR_CD_R/G/B values and a status colour from its MNGSTATUS values, and the status
        ' colour goes to setMngStatusGridColor.
        log(clsSysMst.logLevel.NRM, "setGridColor", "グリッドのカラー設定 START")

        Dim pDrv As Data.DataRowView = Nothing          'データローソース
        Dim pDgvCellStyle As DataGridViewCellStyle = Nothing
        Dim cntRow As Integer = Nothing
        ' colorCell is reset on each row, so one row's colours never carry over to the next.
        Dim colorCell As Color = Me.colorBack
        Dim pDRow As DataRow = Nothing

        cntRow = 0
        Try
            ' A single style object is reused as scratch space. Only its two colour values are
            ' copied into each row's own DefaultCellStyle, so rows do not share the object.
            pDgvCellStyle = New DataGridViewCellStyle
            For Each dgvr As DataGridViewRow In dgv001LSR010F080.Rows
                cntRow += 1
                '行色設定
                pDgvCellStyle.ForeColor = Me.colorFore
                pDgvCellStyle.BackColor = Me.colorBack

                ' When neither colour set is numeric, colorFore is what setMngStatusGridColor
                ' receives.
                colorCell = Me.colorFore
                ' Each grid row must be bound to a DataRowView, since the colour codes are read
                ' from its underlying DataRow.
                pDRow = CType(dgvr.DataBoundItem, Data.DataRowView).Row
                '色コード設定
                If IsNumeric(pDRow.Item("MNG_COLOR_CD_R").ToString) AndAlso _
                   IsNumeric(pDRow.Item("MNG_COLOR_CD_G").ToString) AndAlso _
                   IsNumeric(pDRow.Item("MNG_COLOR_CD_B").ToString) Then
                    ' All three components must pass IsNumeric; one blank component skips the
                    ' whole colour. Color.FromArgb throws for a component outside 0–255. For
                    ' example, "255","0","0" gives a red back colour.
                    colorCell = System.Drawing.Color.FromArgb(CInt(pDRow.Item("MNG_COLOR_CD_R").ToString), _
                                                CInt(pDRow.Item("MNG_COLOR_CD_G").ToString), _
                                                CInt(pDRow.Item("MNG_COLOR_CD_B").ToString))

                    'セル色設定
                    pDgvCellStyle.BackColor = colorCell
                End If
                '状態色コード設定
                If IsNumeric(pDRow.Item("MNGSTATUS_COLOR_CD_R").ToString) AndAlso _
                 IsNumeric(pDRow.Item("MNGSTATUS_COLOR_CD_G").ToString) AndAlso _
                 IsNumeric(pDRow.Item("MNGSTATUS_COLOR_CD_B").ToString) Then
                    ' The status colour overwrites colorCell but not the row back colour. For
                    ' example, with MNG 255,0,0 and status 0,128,0, the row is red and green goes
                    ' to setMngStatusGridColor.
                    colorCell = System.Drawing.Color.FromArgb(CInt(pDRow.Item("MNGSTATUS_COLOR_CD_R").ToString), _
                                                CInt(pDRow.Item("MNGSTATUS_COLOR_CD_G").ToString), _
                                                CInt(pDRow.Item("MNGSTATUS_COLOR_CD_B").ToString))

                End If
                ' Only fore and back colours are copied, so other style settings already on the
                ' row stay as they are.
                dgvr.DefaultCellStyle.ForeColor = pDgvCellStyle.ForeColor
                dgvr.DefaultCellStyle.BackColor = pDgvCellStyle.BackColor

                '状態色設定
                setMngStatusGridColor(dgvr, colorCell)

            Next

        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

End Class
