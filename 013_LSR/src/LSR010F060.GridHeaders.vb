' Sets the column headers and tooltips of the grid dgv001LSR010F060 and keeps its check flags,
' current-row values and row colours in step with the DataTable bound to it. setGridHedder picks a
' title for each enabled item group and passes it to setGridTitle, which builds both texts through
' setStrHedder. chkListCheck and setGridCheck read and write the SELECTED column of the bound
' table, and setGridCheck then calls setGridColor to repaint every row. setHedderLabel copies the
' keys of the current bound row into the pShownValue fields and picks a show mode from a radio
' button. Each of these methods casts the grid's DataSource to DataTable or DataRowView, so
' binding any other source type makes them throw.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Data
Imports TELREMEX

Partial Public Class LSR010F060
    Inherits LSR000F020

#Region "フィールド･コンスト"

    '-------------------------------------------------------------------------------
    '　グリッドのカラムセット用
    '-------------------------------------------------------------------------------
    'デフォルト 　    


    '追加 20110121 Expand
    '追加 20110121 Expand


#End Region

#Region "画面タイトル"


    'その他のタイトル名 XXXXLSR010F060
    '   テキスト①,テキスト②・・・・
    '   チェック①,チェック②・・・・
    '   コンボ①,コンボ②・・・・
    '   項目は汎用タイトルに　テキスト,コンボ・・・等

#End Region

#Region "メンバー変数"

    '追加 20110121 Expand
    '追加 20110121 Expand

#End Region

    ''' <summary>
    ''' Runs once per enabled item group, each guarded by its flgDisp_ flag. When the row carries a
    ''' title, the _RNM (or TITLE1) column becomes the header and the full title becomes the
    ''' tooltip. Otherwise fixed default names are used. Combo groups set four columns each: code,
    ''' name, short name and display order. Lend items (貸与) are read from datLTM_FREEITEM rather
    ''' than pRow. Example: DIV1TITLE="Ward" and DIV1TITLE_RNM="Wd" give the code column the header
    ''' "Wd"+CST_HEDDER_CD and the tooltip "Ward"+CST_HEDDER_CD.
    ''' </summary>
    Private Sub setGridHedder(ByVal pRow As DataRow)
        log(clsSysMst.logLevel.DBG, "setGridHedder", "グリッドタイトルのセット START")

        Try
            With pRow
                '区分１(1)
                If flgDisp_Div1 = True Then

                    ' A title that is DBNull or empty text falls through to the defaults. If the
                    ' title is set but DIV1TITLE_RNM is empty, setStrHedder returns "" for the
                    ' headers, so they go blank while the tooltips still show the full title.
                    If IsDBNull(.Item("DIV1TITLE")) = False AndAlso String.IsNullOrEmpty(.Item("DIV1TITLE").ToString) = False Then

                        '項目名を表示
                        Me.setGridTitle(CST_CLM_DIV1_CD, .Item("DIV1TITLE_RNM").ToString, CST_HEDDER_CD, .Item("DIV1TITLE").ToString, CST_HEDDER_CD)        'コード
                        ' The name column uses CST_TOOL_NM as the suffix for both header and
                        ' tooltip.
                        Me.setGridTitle(CST_CLM_DIV1_NM, .Item("DIV1TITLE_RNM").ToString, CST_TOOL_NM, .Item("DIV1TITLE").ToString, CST_TOOL_NM)             '名称
                        ' The short-name column gets no suffix, so its header is just the short
                        ' title.
                        Me.setGridTitle(CST_CLM_DIV1_RNM, .Item("DIV1TITLE_RNM").ToString, "", .Item("DIV1TITLE").ToString, "")                              '略称
                        ' The display-order column header gets "順" appended, while its tooltip
                        ' uses CST_TOOL_DSP. The two texts can therefore differ by more than the
                        ' base title.
                        Me.setGridTitle(CST_CLM_DIV1_DSP, .Item("DIV1TITLE_RNM").ToString, "順", .Item("DIV1TITLE").ToString, CST_TOOL_DSP)                   '表示順   
                    Else

                        '項目名を表示     "汎用タイトル"に合わせる
                        Me.setGridTitle(CST_CLM_DIV1_CD, "区分１", CST_HEDDER_CD, "区分１", CST_HEDDER_CD)        'コード
                        ' The default branch passes the same literal as header and tooltip, so the
                        ' two texts differ only by their suffixes.
                        Me.setGridTitle(CST_CLM_DIV1_NM, "区分１", CST_TOOL_NM, "区分１", CST_TOOL_NM)             '名称
                        Me.setGridTitle(CST_CLM_DIV1_RNM, "区分１", "", "区分１", "")                              '略称
                        Me.setGridTitle(CST_CLM_DIV1_DSP, "区分１", "順", "区分１", CST_TOOL_DSP)                   '表示順   

                    End If
                End If

                '区分２(1)
                If flgDisp_Div2 = True Then
                    ' Same rule as division 1: DBNull or empty DIV2TITLE selects the literal
                    ' defaults below.
                    If IsDBNull(.Item("DIV2TITLE")) = False AndAlso String.IsNullOrEmpty(.Item("DIV2TITLE").ToString) = False Then

                        '項目名を表示
                        Me.setGridTitle(CST_CLM_DIV2_CD, .Item("DIV2TITLE_RNM").ToString, CST_HEDDER_CD, .Item("DIV2TITLE").ToString, CST_HEDDER_CD)        'コード
                        Me.setGridTitle(CST_CLM_DIV2_NM, .Item("DIV2TITLE_RNM").ToString, CST_TOOL_NM, .Item("DIV2TITLE").ToString, CST_TOOL_NM)       '名称
                        Me.setGridTitle(CST_CLM_DIV2_RNM, .Item("DIV2TITLE_RNM").ToString, "", .Item("DIV2TITLE").ToString, "")                              '略称
                        Me.setGridTitle(CST_CLM_DIV2_DSP, .Item("DIV2TITLE_RNM").ToString, "順", .Item("DIV2TITLE").ToString, CST_TOOL_DSP)                   '表示順   
                    Else

                        '項目名を表示　"汎用タイトル"にあわせる
                        Me.setGridTitle(CST_CLM_DIV2_CD, "区分２", CST_HEDDER_CD, "区分２", CST_HEDDER_CD)        'コード
                        Me.setGridTitle(CST_CLM_DIV2_NM, "区分２", CST_TOOL_NM, "区分２", CST_TOOL_NM)       '名称
                        Me.setGridTitle(CST_CLM_DIV2_RNM, "区分２", "", "区分２", "")                              '略称
                        Me.setGridTitle(CST_CLM_DIV2_DSP, "区分２", "順", "区分２", CST_TOOL_DSP)                   '表示順   
                    End If
                End If

                '日付１(1)
                If flgDisp_Date1 = True Then

                    ' Date items map to a single column with no suffix, so the header is the bare
                    ' short title and the tooltip the bare full title.
                    If IsDBNull(.Item("DATE1TITLE")) = False AndAlso String.IsNullOrEmpty(.Item("DATE1TITLE").ToString) = False Then

                        '項目名を表示
                        Me.setGridTitle(CST_CLM_DATE1, .Item("DATE1TITLE_RNM").ToString, "", .Item("DATE1TITLE").ToString, "")
                    Else

                        '項目名を表示　"汎用タイトルにあわせる"
                        Me.setGridTitle(CST_CLM_DATE1, "日付１", "", "日付１", "")
                    End If
                End If

                '日付２(1)
                If flgDisp_Date2 = True Then
                    ' Same single-column rule as date 1, reading DATE2TITLE and DATE2TITLE_RNM.
                    If IsDBNull(.Item("DATE2TITLE")) = False AndAlso String.IsNullOrEmpty(.Item("DATE2TITLE").ToString) = False Then

                        '項目名を表示
                        Me.setGridTitle(CST_CLM_DATE2, .Item("DATE2TITLE_RNM").ToString, "", .Item("DATE2TITLE").ToString, "")
                    Else

                        '項目名を表示　"汎用タイトルに合わせる"
                        Me.setGridTitle(CST_CLM_DATE2, "日付２", "", "日付２", "")
                    End If
                End If

                'コンボ１(17)
                If flgDisp_MCmb1 = True Then

                    ' Unlike the division groups, the combo fallbacks use the constants
                    ' CST_RTITLE_MCMB1 and CST_TITLE_MCMB1 instead of literal text.
                    If IsDBNull(.Item("MNGITEMCMB1TITLE")) = False AndAlso String.IsNullOrEmpty(.Item("MNGITEMCMB1TITLE").ToString) = False Then

                        '項目名を表示
                        Me.setGridTitle(CST_CLM_MCMB1_CD, .Item("MNGITEMCMB1TITLE_RNM").ToString, CST_HEDDER_CD, .Item("MNGITEMCMB1TITLE").ToString, CST_HEDDER_CD)        'コード
                        Me.setGridTitle(CST_CLM_MCMB1_NM, .Item("MNGITEMCMB1TITLE_RNM").ToString, CST_TOOL_NM, .Item("MNGITEMCMB1TITLE").ToString, CST_TOOL_NM)             '名称
                        Me.setGridTitle(CST_CLM_MCMB1_RNM, .Item("MNGITEMCMB1TITLE_RNM").ToString, "", .Item("MNGITEMCMB1TITLE").ToString, "")                              '略称
                        Me.setGridTitle(CST_CLM_MCMB1_DSP, .Item("MNGITEMCMB1TITLE_RNM").ToString, "順", .Item("MNGITEMCMB1TITLE").ToString, CST_TOOL_DSP)                   '表示順   
                    Else
                        '汎用タイトルに合わせる
                        Me.setGridTitle(CST_CLM_MCMB1_CD, CST_RTITLE_MCMB1, CST_HEDDER_CD, CST_TITLE_MCMB1, CST_HEDDER_CD)        'コード
                        Me.setGridTitle(CST_CLM_MCMB1_NM, CST_RTITLE_MCMB1, CST_TOOL_NM, CST_TITLE_MCMB1, CST_TOOL_NM)             '名称
                        Me.setGridTitle(CST_CLM_MCMB1_RNM, CST_RTITLE_MCMB1, "", CST_TITLE_MCMB1, "")                              '略称
                        Me.setGridTitle(CST_CLM_MCMB1_DSP, CST_RTITLE_MCMB1, "順", CST_TITLE_MCMB1, CST_TOOL_DSP)                   '表示順   
                    End If
                End If

                'コンボ２(17)
                If flgDisp_MCmb2 = True Then

                    ' Same four-column pattern as combo 1, with fallbacks taken from the combo 2
                    ' constants.
                    If IsDBNull(.Item("MNGITEMCMB2TITLE")) = False AndAlso String.IsNullOrEmpty(.Item("MNGITEMCMB2TITLE").ToString) = False Then

                        '項目名を表示
                        Me.setGridTitle(CST_CLM_MCMB2_CD, .Item("MNGITEMCMB2TITLE_RNM").ToString, CST_HEDDER_CD, .Item("MNGITEMCMB2TITLE").ToString, CST_HEDDER_CD)        'コード
                        Me.setGridTitle(CST_CLM_MCMB2_NM, .Item("MNGITEMCMB2TITLE_RNM").ToString, CST_TOOL_NM, .Item("MNGITEMCMB2TITLE").ToString, CST_TOOL_NM)             '名称
                        Me.setGridTitle(CST_CLM_MCMB2_RNM, .Item("MNGITEMCMB2TITLE_RNM").ToString, "", .Item("MNGITEMCMB2TITLE").ToString, "")                              '略称
                        Me.setGridTitle(CST_CLM_MCMB2_DSP, .Item("MNGITEMCMB2TITLE_RNM").ToString, "順", .Item("MNGITEMCMB2TITLE").ToString, CST_TOOL_DSP)                   '表示順   
                    Else

                        '項目名を表示　　汎用コンボに合わせる
                        Me.setGridTitle(CST_CLM_MCMB2_CD, CST_RTITLE_MCMB2, CST_HEDDER_CD, CST_TITLE_MCMB2, CST_HEDDER_CD)        'コード
                        Me.setGridTitle(CST_CLM_MCMB2_NM, CST_RTITLE_MCMB2, CST_TOOL_NM, CST_TITLE_MCMB2, CST_TOOL_NM)             '名称
                        Me.setGridTitle(CST_CLM_MCMB2_RNM, CST_RTITLE_MCMB2, "", CST_TITLE_MCMB2, "")                              '略称
                        Me.setGridTitle(CST_CLM_MCMB2_DSP, CST_RTITLE_MCMB2, "順", CST_TITLE_MCMB2, CST_TOOL_DSP)                   '表示順   
                    End If

                End If

                'テキスト１
                If flgDisp_MText1 = True Then

                    ' Text items set one column. The fallback header and tooltip come from the
                    ' CST_RTITLE_MTXT1 and CST_TITLE_MTXT1 constants.
                    If IsDBNull(.Item("MNGITEMTEXT1TITLE")) = False AndAlso String.IsNullOrEmpty(.Item("MNGITEMTEXT1TITLE").ToString) = False Then


                        Me.setGridTitle(CST_CLM_MTEXT1, .Item("MNGITEMTEXT1TITLE_RNM").ToString, "", .Item("MNGITEMTEXT1TITLE").ToString, "")
                    Else

                        '項目名を表示　汎用タイトルに合わせる
                        Me.setGridTitle(CST_CLM_MTEXT1, CST_RTITLE_MTXT1, "", CST_TITLE_MTXT1, "")
                    End If
                End If

                'テキスト２
                If flgDisp_MText2 = True Then

                    ' Same single-column pattern as text 1, driven by MNGITEMTEXT2TITLE.
                    If IsDBNull(.Item("MNGITEMTEXT2TITLE")) = False AndAlso String.IsNullOrEmpty(.Item("MNGITEMTEXT2TITLE").ToString) = False Then

                        '項目名を表示
                        Me.setGridTitle(CST_CLM_MTEXT2, .Item("MNGITEMTEXT2TITLE_RNM").ToString, "", .Item("MNGITEMTEXT2TITLE").ToString, "")

                    Else

                        '項目名を表示　汎用タイトルに合わせる
                        Me.setGridTitle(CST_CLM_MTEXT2, CST_RTITLE_MTXT2, "", CST_TITLE_MTXT2, "")
                    End If
                End If

                'チェック①
                If flgDisp_MChk1 = True Then

                    If IsDBNull(.Item("MNGITEMCHK1TITLE")) = False AndAlso String.IsNullOrEmpty(.Item("MNGITEMCHK1TITLE").ToString) = False Then


                        ' Check items take their header from the column ending in TITLE1, not
                        ' _RNM. Their fallback header is a circled numeral, while the fallback
                        ' tooltip comes from a constant.
                        Me.setGridTitle(CST_CLM_MCHK1, .Item("MNGITEMCHK1TITLE1").ToString, "", .Item("MNGITEMCHK1TITLE").ToString, "")
                    Else

                        '項目名を表示   汎用タイトルに合わせる
                        Me.setGridTitle(CST_CLM_MCHK1, "①", "", CST_TITLE_MCHK1, "")
                    End If
                End If

                'チェック②
                If flgDisp_MChk2 = True Then

                    ' Same as check ①: MNGITEMCHK2TITLE1 supplies the header, and "②" is the
                    ' fallback.
                    If IsDBNull(.Item("MNGITEMCHK2TITLE")) = False AndAlso String.IsNullOrEmpty(.Item("MNGITEMCHK2TITLE").ToString) = False Then

                        '項目名を表示

                        Me.setGridTitle(CST_CLM_MCHK2, .Item("MNGITEMCHK2TITLE1").ToString, "", .Item("MNGITEMCHK2TITLE").ToString, "")
                    Else

                        '項目名を表示  汎用タイトルに合わせる
                        Me.setGridTitle(CST_CLM_MCHK2, "②", "", CST_TITLE_MCHK2, "")
                    End If
                End If

                'チェック③
                If flgDisp_MChk3 = True Then

                    ' Same as check ①: MNGITEMCHK3TITLE1 supplies the header, and "③" is the
                    ' fallback.
                    If IsDBNull(.Item("MNGITEMCHK3TITLE")) = False AndAlso String.IsNullOrEmpty(.Item("MNGITEMCHK3TITLE").ToString) = False Then

                        '項目名を表示

                        Me.setGridTitle(CST_CLM_MCHK3, .Item("MNGITEMCHK3TITLE1").ToString, "", .Item("MNGITEMCHK3TITLE").ToString, "")
                    Else

                        '項目名を表示　汎用タイトルに合わせる
                        Me.setGridTitle(CST_CLM_MCHK3, "③", "", CST_TITLE_MCHK3, "")
                    End If
                End If

                'チェック④
                If flgDisp_MChk4 = True Then

                    ' Same as check ①: MNGITEMCHK4TITLE1 supplies the header, and "④" is the
                    ' fallback.
                    If IsDBNull(.Item("MNGITEMCHK4TITLE")) = False AndAlso String.IsNullOrEmpty(.Item("MNGITEMCHK4TITLE").ToString) = False Then

                        '項目名を表示

                        Me.setGridTitle(CST_CLM_MCHK4, .Item("MNGITEMCHK4TITLE1").ToString, "", .Item("MNGITEMCHK4TITLE").ToString, "")
                    Else


                        '項目名を表示　汎用タイトルに合わせる
                        Me.setGridTitle(CST_CLM_MCHK4, "④", "", CST_TITLE_MCHK4, "")

                    End If
                End If

                '物番号(1)
                If flgDisp_Byoreki = True Then

                    ' Single column. When BYOREKITITLE is DBNull or empty, header and tooltip both
                    ' fall back to "物番号".
                    If IsDBNull(.Item("BYOREKITITLE")) = False AndAlso String.IsNullOrEmpty(.Item("BYOREKITITLE").ToString) = False Then

                        '項目名を表示
                        Me.setGridTitle(CST_CLM_BYOREKI, .Item("BYOREKITITLE_RNM").ToString, "", .Item("BYOREKITITLE").ToString, "")
                    Else

                        '項目名を表示　汎用タイトルに合わせる
                        Me.setGridTitle(CST_CLM_BYOREKI, "物番号", "", "物番号", "")
                    End If
                End If

                '追加 20110116 Expand
                'テキスト３
                If flgDisp_MText3 = True Then

                    ' Same single-column pattern, with fallbacks from the CST_RTITLE_MTXT3 and
                    ' CST_TITLE_MTXT3 constants.
                    If IsDBNull(.Item("MNGITEMTEXT3TITLE")) = False AndAlso String.IsNullOrEmpty(.Item("MNGITEMTEXT3TITLE").ToString) = False Then


                        Me.setGridTitle(CST_CLM_MTEXT3, .Item("MNGITEMTEXT3TITLE_RNM").ToString, "", .Item("MNGITEMTEXT3TITLE").ToString, "")
                    Else

                        '初期表示
                        Me.setGridTitle(CST_CLM_MTEXT3, CST_RTITLE_MTXT3, "", CST_TITLE_MTXT3, "")

                    End If
                End If
                '追加 20110116 Expand



                'コンボ１(貸与)
                If flgDisp_LCmb1 = True Then

                    ' For lend items an empty name title leaves the branch empty. The four lend
                    ' combo columns then keep whatever headers they already had. The test is on
                    ' the _NM value even though _RNM supplies the header.
                    If String.IsNullOrEmpty(datLTM_FREEITEM.LENDCMB1TITLE_NM) = True Then

                    Else

                        Me.setGridTitle(CST_CLM_LCMB1_CD, datLTM_FREEITEM.LENDCMB1TITLE_RNM, CST_HEDDER_CD, datLTM_FREEITEM.LENDCMB1TITLE_NM, CST_HEDDER_CD)               'コード
                        Me.setGridTitle(CST_CLM_LCMB1_NM, datLTM_FREEITEM.LENDCMB1TITLE_RNM, CST_TOOL_NM, datLTM_FREEITEM.LENDCMB1TITLE_NM, CST_TOOL_NM)                    '名称
                        Me.setGridTitle(CST_CLM_LCMB1_RNM, datLTM_FREEITEM.LENDCMB1TITLE_RNM, "", datLTM_FREEITEM.LENDCMB1TITLE_NM, "")                                     '略称
                        Me.setGridTitle(CST_CLM_LCMB1_DSP, datLTM_FREEITEM.LENDCMB1TITLE_RNM, "順", datLTM_FREEITEM.LENDCMB1TITLE_NM, CST_TOOL_DSP)                          '表示順 

                    End If
                End If

                'コンボ２(貸与)
                If flgDisp_LCmb2 = True Then

                    ' Same empty-title rule as lend combo 1: nothing is set unless
                    ' LENDCMB2TITLE_NM has text.
                    If String.IsNullOrEmpty(datLTM_FREEITEM.LENDCMB2TITLE_NM) = True Then

                    Else

                        Me.setGridTitle(CST_CLM_LCMB2_CD, datLTM_FREEITEM.LENDCMB2TITLE_RNM, CST_HEDDER_CD, datLTM_FREEITEM.LENDCMB2TITLE_NM, CST_HEDDER_CD)               'コード
                        Me.setGridTitle(CST_CLM_LCMB2_NM, datLTM_FREEITEM.LENDCMB2TITLE_RNM, CST_TOOL_NM, datLTM_FREEITEM.LENDCMB2TITLE_NM, CST_TOOL_NM)                    '名称
                        Me.setGridTitle(CST_CLM_LCMB2_RNM, datLTM_FREEITEM.LENDCMB2TITLE_RNM, "", datLTM_FREEITEM.LENDCMB2TITLE_NM, "")                                     '略称
                        Me.setGridTitle(CST_CLM_LCMB2_DSP, datLTM_FREEITEM.LENDCMB2TITLE_RNM, "順", datLTM_FREEITEM.LENDCMB2TITLE_NM, CST_TOOL_DSP)                          '表示順 

                    End If
                End If

                'テキスト１(貸与)
                If flgDisp_LText1 = True Then

                    ' Lend text 1 is set only when LENDTEXT1TITLE_NM has text; otherwise the
                    ' column is left as it is.
                    If String.IsNullOrEmpty(datLTM_FREEITEM.LENDTEXT1TITLE_NM) = True Then

                    Else

                        Me.setGridTitle(CST_CLM_LTEXT1, datLTM_FREEITEM.LENDTEXT1TITLE_RNM, "", datLTM_FREEITEM.LENDTEXT1TITLE_NM, "")
                    End If
                End If

                'テキスト２ (貸与)
                If flgDisp_LText2 = True Then

                    ' Lend text 2 follows the same rule, tested on LENDTEXT2TITLE_NM.
                    If String.IsNullOrEmpty(datLTM_FREEITEM.LENDTEXT2TITLE_NM) = True Then

                    Else

                        Me.setGridTitle(CST_CLM_LTEXT2, datLTM_FREEITEM.LENDTEXT2TITLE_RNM, "", datLTM_FREEITEM.LENDTEXT2TITLE_NM, "")
                    End If
                End If

                'チェック１
                If flgDisp_LChk1 = True Then

                    ' Lend check 1 is set only when LENDCHK1TITLE_NM has text.
                    If String.IsNullOrEmpty(datLTM_FREEITEM.LENDCHK1TITLE_NM) = True Then

                    Else

                        Me.setGridTitle(CST_CLM_LCHK1, datLTM_FREEITEM.LENDCHK1TITLE_RNM, "", datLTM_FREEITEM.LENDCHK1TITLE_NM, "")
                    End If
                End If

                'チェック２
                If flgDisp_LChk2 = True Then

                    ' Lend check 2 is set only when LENDCHK2TITLE_NM has text.
                    If String.IsNullOrEmpty(datLTM_FREEITEM.LENDCHK2TITLE_NM) = True Then

                    Else

                        Me.setGridTitle(CST_CLM_LCHK2, datLTM_FREEITEM.LENDCHK2TITLE_RNM, "", datLTM_FREEITEM.LENDCHK2TITLE_NM, "")
                    End If
                End If

            End With

        Catch ex As Exception

            ' A bare Throw rethrows with the original stack trace. A missing row column or grid
            ' column therefore surfaces to the caller unchanged.
            Throw

        End Try

    End Sub


    ''' <summary>
    ''' pClm is the grid column name. The header becomes pHedderText+pHedderHuka and the tooltip
    ''' becomes pToolText+pToolHuka, each built by setStrHedder, so either text can be blank
    ''' independently.
    ''' </summary>
    Private Sub setGridTitle(ByVal pClm As String, ByVal pHedderText As String, ByVal pHedderHuka As String, ByVal pToolText As String, ByVal pToolHuka As String)
        log(clsSysMst.logLevel.DBG, "setGridTitle", "ヘッダータイトル明細セット START")

        Try
            Me.dgv001LSR010F060.Columns(pClm).HeaderText = Me.setStrHedder(pHedderText, pHedderHuka)
            Me.dgv001LSR010F060.Columns(pClm).ToolTipText = Me.setStrHedder(pToolText, pToolHuka)

        Catch ex As Exception

            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Joins a base text and a suffix, but returns "" when the base is Nothing or empty, so a
    ''' suffix never appears on its own. Example: ("区分１", "順") returns "区分１順", while ("", "順")
    ''' returns "".
    ''' </summary>
    Private Function setStrHedder(ByVal pMoto As String, ByVal pHuka As String) As String
        log(clsSysMst.logLevel.DBG, "setStrHedder", "タイトル文字セット START")

        Try
            If String.IsNullOrEmpty(pMoto) = True Then
                setStrHedder = ""
            Else
                setStrHedder = pMoto + pHuka
            End If
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Returns True when at least one row of the bound table has SELECTED equal to CheckOn. An
    ''' empty table returns False.
    ''' </summary>
    Private Function chkListCheck() As Boolean
        log(clsSysMst.logLevel.DBG, "chkListCheck", "一覧にチェックがあるか確認 START")

        Dim Dtr() As DataRow

        Try

            ' Concatenating the enum with & inserts its numeric value, so the filter reads
            ' "SELECTED=" followed by a number. SELECTED must be a numeric column for this
            ' comparison.
            Dtr = CType(Me.dgv001LSR010F060.DataSource, DataTable).Select("SELECTED=" & clsConst.Enum_CheckBox_Flg.CheckOn)

            If Dtr.Length > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw

        Finally
            ' Runs after the return value is already fixed, so clearing Dtr does not change the
            ' result.
            Dtr = Nothing

        End Try

    End Function


    ''' <summary>
    ''' Reads PATIENT_NO, MNGITEM_CD and SERIAL_NO from the row under the grid's CurrencyManager
    ''' into the pShownValue fields. It also chooses a show mode from rdo019LSR000F020. With no rows
    ''' it leaves every field unchanged.
    ''' </summary>
    Private Sub setHedderLabel()
        log(clsSysMst.logLevel.DBG, "setHedderLabel", "ヘッダーラベル設定 START")

        Dim objBindMng As BindingManagerBase
        Dim objDrRow As DataRow
        Dim objDrvRowView As DataRowView
        Dim strPNo As String = Nothing      '患者番号
        Dim strMngCd As String = Nothing    '物品コード
        Dim strSerialNo As String = Nothing     '連番   
        Dim strCurrentRow As String = Nothing

        objBindMng = Nothing
        objDrvRowView = Nothing
        objDrRow = Nothing

        Try

            If Not Me.dgv001LSR010F060 Is Nothing Then

                ' getCurrentRow returns an Integer, which is stored here as text and converted
                ' back on the next line.
                strCurrentRow = getCurrentRow(Me.dgv001LSR010F060)

                If CDbl(strCurrentRow) = -1 Then

                    ' Exit Sub inside Try still runs the Finally block, so ResumeLayout is called
                    ' on this path as well.
                    Exit Sub

                End If

                '現在の列を表すCurrencyManageを取得する
                objBindMng = Me.dgv001LSR010F060.BindingContext(Me.dgv001LSR010F060.DataSource, Me.dgv001LSR010F060.DataMember)
                ' BindingContext with the grid's own DataSource and DataMember returns the manager
                ' that tracks the grid's current position. Its Current item is cast to
                ' DataRowView.
                objDrvRowView = CType(objBindMng.Current, DataRowView)

                objDrRow = objDrvRowView.Row
                With objDrRow
                    strPNo = .Item("PATIENT_NO").ToString
                    strMngCd = .Item("MNGITEM_CD").ToString
                    strSerialNo = .Item("SERIAL_NO").ToString

                End With

                'ボタンの使用不可の処理
                pShownValuePatientNo = strPNo
                pShownValueMngitem = strMngCd
                ' A SERIAL_NO that is DBNull or non-numeric makes CInt throw. The exception is
                ' rethrown, and fields assigned before this point keep their new values.
                pShownValueSerialNo = CInt(strSerialNo)

                ' A checked rdo019LSR000F020 selects SELECT_ITEM mode; any other state selects
                ' FREE_ITEM.
                If rdo019LSR000F020.Checked = True Then
                    '管理物の時
                    pShownValueFuncMode = LMN.LMN010F060.Enum_ShowMode.SELECT_ITEM
                Else
                    '貸出の時
                    pShownValueFuncMode = LMN.LMN010F060.Enum_ShowMode.FREE_ITEM
                End If

            End If

        Catch ex As Exception
            Throw
        Finally
            ' Runs on every exit path, including the early exit for an empty grid and any rethrown
            ' exception.
            Me.ResumeLayout()

            objBindMng = Nothing
            objDrvRowView = Nothing
            objDrRow = Nothing
            strPNo = Nothing
            strMngCd = Nothing
            strSerialNo = Nothing
            strCurrentRow = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Returns -1 for a grid with no rows; otherwise it returns the index of the grid's current
    ''' row.
    ''' </summary>
    Private Function getCurrentRow(ByVal dgv As DataGridView) As Integer

        'グリッドの選択行の行番を返す

        Try

            If dgv.Rows.Count = 0 Then
                Return -1
            Else
                Return dgv.CurrentRow.Index()
            End If

        Catch ex As Exception
            Throw
        End Try

    End Function


    ''' <summary>
    ''' Writes pCheck into SELECTED on every row of the bound table, commits the change and then
    ''' repaints all rows.
    ''' </summary>
    Private Sub setGridCheck(ByVal pCheck As clsConst.Enum_CheckBox_Flg)
        log(clsSysMst.logLevel.DBG, "setGridCheck", "選択状態セット START")
        'ベースのデータセットのチェックフラグの値を変える。

        Dim i As Integer

        Try
            For i = 0 To CType(Me.dgv001LSR010F060.DataSource, DataTable).Rows.Count - 1
                CType(Me.dgv001LSR010F060.DataSource, DataTable).Rows(i)("SELECTED") = pCheck
            Next

            ' AcceptChanges sets each row's state to Unchanged. This bulk check change therefore
            ' does not show up as a row edit afterwards.
            CType(Me.dgv001LSR010F060.DataSource, DataTable).AcceptChanges()

            ' Colours are rebuilt after the flag change so each row's style matches its data.
            Me.setGridColor()

        Catch ex As Exception
            Throw
        End Try

    End Sub


    ''' <summary>
    ''' For each grid row, the back colour starts as colorBack and is replaced by the MNG_COLOR_CD
    ''' RGB when all three parts are numeric. A second colour starts as colorFore, takes the MNG
    ''' colour, then is overridden by the MNGSTATUS RGB; this colour goes to setMngStatusGridColor.
    ''' Example: MNG (255,200,200) with status (0,128,0) gives row back (255,200,200) and status
    ''' colour (0,128,0).
    ''' </summary>
    Private Sub setGridColor()
        log(clsSysMst.logLevel.DBG, "setGridColor", "グリッドのカラー設定 START")

        Dim objDtr As DataRow
        Dim i As Integer
        Dim dgRow As DataGridViewRow
        Dim style As DataGridViewCellStyle = Nothing
        Dim objBackColorMNGSTATUSDiv As Color = Me.colorBack
        Dim colorBackDiv3 As Color


        objDtr = Nothing
        i = 0

        Try

            ' One style object is reused for every row. Only its colour values are copied into
            ' each row's DefaultCellStyle, and they are reset at the start of each pass.
            style = New DataGridViewCellStyle

            For Each dgRow In dgv001LSR010F060.Rows

                i = i + 1

                style.ForeColor = colorFore
                style.BackColor = colorBack
                ' Resetting per row keeps a row without colour data from inheriting the previous
                ' row's status colour.
                objBackColorMNGSTATUSDiv = colorFore

                '検索
                objDtr = CType(dgRow.DataBoundItem, DataRowView).Row

                ' All three IsNumeric checks must pass before CInt is called. Color.FromArgb still
                ' throws ArgumentException if a numeric part lies outside 0 to 255.
                If IsNumeric(objDtr.Item("MNG_COLOR_CD_R").ToString) = True AndAlso _
                        IsNumeric(objDtr.Item("MNG_COLOR_CD_G").ToString) = True AndAlso _
                            IsNumeric(objDtr.Item("MNG_COLOR_CD_B").ToString) = True Then
                    '区分の色にセット
                    objBackColorMNGSTATUSDiv = Color.FromArgb(CInt(objDtr.Item("MNG_COLOR_CD_R").ToString), CInt(objDtr.Item("MNG_COLOR_CD_G").ToString), CInt(objDtr.Item("MNG_COLOR_CD_B").ToString))
                    style.BackColor = objBackColorMNGSTATUSDiv

                End If

                ' The status colour affects only the value passed to setMngStatusGridColor, not
                ' the row's default back colour.
                If IsNumeric(objDtr.Item("MNGSTATUS_COLOR_CD_R").ToString) = True AndAlso _
                   IsNumeric(objDtr.Item("MNGSTATUS_COLOR_CD_G").ToString) = True AndAlso _
                       IsNumeric(objDtr.Item("MNGSTATUS_COLOR_CD_B").ToString) = True Then

                    '状況の色にセット()
                    objBackColorMNGSTATUSDiv = Color.FromArgb(CInt(objDtr.Item("MNGSTATUS_COLOR_CD_R").ToString), CInt(objDtr.Item("MNGSTATUS_COLOR_CD_G").ToString), CInt(objDtr.Item("MNGSTATUS_COLOR_CD_B").ToString))


                End If

                ' Copying the values, rather than assigning the shared style object, gives each
                ' row its own colours.
                dgRow.DefaultCellStyle.ForeColor = style.ForeColor
                dgRow.DefaultCellStyle.BackColor = style.BackColor


                ' Receives the status colour when MNGSTATUS is numeric, otherwise the MNG colour,
                ' otherwise colorFore.
                Call Me.setMngStatusGridColor(dgRow, objBackColorMNGSTATUSDiv)

            Next

        Catch ex As Exception
            Throw
        Finally
            style = Nothing

        End Try

    End Sub

End Class
