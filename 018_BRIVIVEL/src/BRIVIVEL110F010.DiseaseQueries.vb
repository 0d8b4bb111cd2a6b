' Supports a disease master search form: checkbox, button and tab events trigger a list refresh,
' candidate search or update, and private functions build the DataTables those screens show. Some
' functions run SQL through clsDB against MTM_DISEASE, its index-word table and its group tables.
' Others filter the in-memory tables DataMTM_DISEASE_CH and DataMTM_DISEASE_SE with
' DataTable.Select expressions, built from the checked radio buttons, the match mode and the
' entered text. Those tables must already be loaded before the filtering functions run. Every
' function rethrows its exceptions, and every handler passes them to ErrorProc with True.
Option Explicit On
Imports System.Windows.Forms
Imports TELREMEX

Partial Public Class BRIVIVEL110F010
    Inherits BRIVIVEL000F010

#Region "コントロールイベント"

    ''' <summary>
    ''' 表示分類項目３Cheked
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk014BRIVIVEL110F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk014BRIVIVEL110F010.CheckedChanged
        Call log(clsSysMst.logLevel.DBG, "chk014BRIVIVEL110F010_CheckedChanged", "表示分類項目３選択変更 Start")

        Try
            ' Display-group checkboxes three to five and the show-hidden checkbox share this one
            ' refresh, so the list is rebuilt from the current state of all filters whichever box
            ' changed.
            Call ChangedDataMTM_DISEASE()
        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 表示項目分類４Cheked
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk015BRIVIVEL110F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk015BRIVIVEL110F010.CheckedChanged
        Call log(clsSysMst.logLevel.DBG, "chk015BRIVIVEL110F010_CheckedChanged", "表示分類項目４選択変更 Start")

        Try
            Call ChangedDataMTM_DISEASE()
        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 表示項目分類５Cheked
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk016BRIVIVEL110F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk016BRIVIVEL110F010.CheckedChanged
        Call log(clsSysMst.logLevel.DBG, "chk016BRIVIVEL110F010_CheckedChanged", "表示分類項目５選択変更 Start")

        Try
            Call ChangedDataMTM_DISEASE()
        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 非表示を表示Cheked
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk017BRIVIVEL110F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk017BRIVIVEL110F010.CheckedChanged
        Call log(clsSysMst.logLevel.DBG, "chk017BRIVIVEL110F010_CheckedChanged", "非表示を表示選択変更 Start")

        Try
            ' Unchecking this box adds the NONDSP_FLG = 0 condition in setMTM_DISEASE, and
            ' checking it drops that condition.
            Call ChangedDataMTM_DISEASE()
        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 複数ＩＣＤ候補検索ボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn069BRIVIVEL110F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn069BRIVIVEL110F010.Click
        Call log(clsSysMst.logLevel.DBG, "btn069BRIVIVEL110F010_Click", "複数ＩＣＤ候補検索ボタンクリック Start")
        Try
            ' The candidate search reads the first cell of the grid's current row. With no current
            ' row or a negative index the click does nothing, so the search never runs without a
            ' row to read.
            If (Not IsNothing(dgv068BRIVIVEL110F010.CurrentRow)) AndAlso (dgv068BRIVIVEL110F010.CurrentRow.Index >= 0) Then
                Call SearchProc3()
                ' SetFocus is passed False here, as on a tab change, while the confirm button
                ' passes True; the flag's effect lies in SetFocus.
                Call SetFocus(False)
            Else
                Exit Sub
            End If
        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 複数ＩＣＤ候補確定ボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn070BRIVIVEL110F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn070BRIVIVEL110F010.Click
        Call log(clsSysMst.logLevel.DBG, "btn070BRIVIVEL110F010_Click", "複数ＩＣＤ候補確定ボタンクリック Start")

        Try
            ' Select Case True runs the first branch whose condition holds. The NORMAL and
            ' KANZI_SEARCH modes both update, ADDITION adds, and EXTRACTION or any other mode
            ' makes no data change.
            Select Case True
                Case SearchMode = Enum_Mode.NORMAL  '検索モード
                    Call UpdProc1()  '更新処理
                Case SearchMode = Enum_Mode.KANZI_SEARCH  '漢字検索モード
                    Call UpdProc1()  '更新処理
                Case SearchMode = Enum_Mode.ADDITION  '追加モード
                    Call AddProc1()  '追加処理
                Case SearchMode = Enum_Mode.EXTRACTION  '抽出モード
                    '処理なし
            End Select
            ' This runs after the mode branch in every mode, including EXTRACTION and a mode
            ' matching no branch, so focus is reset even when nothing was saved.
            Call SetFocus(True)

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 検索Tab
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tab018BRIVIVEL110F010_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tab018BRIVIVEL110F010.SelectedIndexChanged
        Call log(clsSysMst.logLevel.DBG, "tab018BRIVIVEL110F010_SelectedIndexChanged", "検索タブ変更 Start")
        Try
            ' A tab change only moves focus and does not reload any data.
            Call SetFocus(False)

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

#End Region

#Region "[入力]処理"

    ''' <summary>
    ''' 病名マスタ一覧データ取得
    ''' </summary>
    ''' <returns>病名マスタ一覧データ</returns>
    ''' <remarks></remarks>
    Private Function getMTM_DISEASE() As DataTable
        Call log(clsSysMst.logLevel.DBG, "getMTM_DISEASE", "病名マスタ一覧データ取得 Start")

        Try
            'データテーブル取得
            getMTM_DISEASE = New DataTable()

            'フィルタ設定
            '検索項目
            Dim strFilterItem As String = Nothing
            '順番項目
            Dim strOrderItem As String = Nothing
            '検索項目絞込み数
            Dim intRefinedSearchCnt As Integer = 0
            '前方一致
            Dim strHead As String = Nothing
            '後方一致
            Dim strTail As String = Nothing

            ' The radio button picks both the filtered column constant and the matching sort
            ' order. The first checked one wins. The quoted pattern below is appended straight
            ' after the chosen constant, so that constant supplies the left side of the filter
            ' expression.
            Select Case True
                Case rdo021BRIVIVEL110F010.Checked  'ICD10 コード
                    strFilterItem = ICD10_CD
                    strOrderItem = ORDER_ICD10_CD
                Case rdo022BRIVIVEL110F010.Checked  '病名漢字名称
                    strFilterItem = DISEASE_KNM
                    strOrderItem = ORDER_DISEASE_KNM
                Case rdo023BRIVIVEL110F010.Checked  '病名カナ名称
                    strFilterItem = DISEASE_NM
                    strOrderItem = ORDER_DISEASE_NM
                Case rdo024BRIVIVEL110F010.Checked  '略名称
                    strFilterItem = ABBREVIATION
                    strOrderItem = ORDER_ABBREVIATION
                Case rdo025BRIVIVEL110F010.Checked  '標準病名コード
                    strFilterItem = HSP_DISEASE_CD
                    strOrderItem = ORDER_HSP_DISEASE_CD
                Case rdo026BRIVIVEL110F010.Checked  '管理番号病名コード
                    strFilterItem = MNG_NO
                    strOrderItem = ORDER_MNG_NO
                Case rdo027BRIVIVEL110F010.Checked  'レセプト病名コード
                    strFilterItem = RECEIPT_CD
                    strOrderItem = ORDER_RECEIPT_CD
                Case Else
                    '処理なし
            End Select
            ' The wildcard goes on the side opposite to the match direction. For text abc, prefix
            ' match gives 'abc%', backward match gives '%abc', broad match gives '%abc%', and
            ' exact match gives 'abc'. A Nothing strHead or strTail joins with & as an empty
            ' string.
            Select Case True
                Case lik032BRIVIVEL110F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.PrefixMatch  '前方一致
                    strHead = "%"
                Case lik032BRIVIVEL110F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.BackwardMatch  '後方一致
                    strTail = "%"
                Case lik032BRIVIVEL110F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.BroadMatch  '部分一致
                    strTail = "%"
                    strHead = "%"
                Case lik032BRIVIVEL110F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.ExactMatch  '完全一致
                Case Else
                    '処理なし
            End Select
            ' The text passes through cliCom.getDtItmLike before the wildcards are added and the
            ' result is wrapped in single quotes. Unlike setMTM_DISEASE, an empty box is not
            ' special-cased: it yields '' or a pattern made of wildcards only.
            strFilterItem = strFilterItem & "'" & strTail & cliCom.getDtItmLike(txt029BRIVIVEL110F010.Text) & strHead & "'"
            'マスタデータ検索
            Dim dr() As DataRow = DataMTM_DISEASE_CH.Select(strFilterItem)
            ' Only DataMTM_DISEASE_CH is searched here. The matching rows are copied into a new
            ' table through cliCom.getTableFromRows, and that copy is then re-sorted.
            getMTM_DISEASE = cliCom.getTableFromRows(DataMTM_DISEASE_CH, dr)

            'データの並び順を設定
            Using dv As New DataView(getMTM_DISEASE)
                ' DataView.ToTable returns a new table in the view's sort order, so the function
                ' returns a sorted copy rather than the filtered table itself.
                dv.Sort = strOrderItem
                getMTM_DISEASE = dv.ToTable
            End Using

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace; the calling event handler reports the
            ' error through ErrorProc.
            Throw

        End Try
    End Function

    ''' <summary>
    ''' 病名マスタ一覧データ再検索
    ''' </summary>
    ''' <returns>病名マスタ一覧データ</returns>
    ''' <remarks></remarks>
    Private Function setMTM_DISEASE() As DataTable
        Call log(clsSysMst.logLevel.DBG, "setMTM_DISEASE", "病名マスタ一覧データ再検索 Start")

        Try
            'データテーブル取得
            setMTM_DISEASE = New DataTable()
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                'フィルタ設定
                '検索項目
                Dim strFilterItem As String = Nothing
                '順番項目
                Dim strOrderItem As String = Nothing
                '検索項目絞込み数
                Dim intRefinedSearchCnt As Integer = 0
                '前方一致
                Dim strHead As String = Nothing
                '後方一致
                Dim strTail As String = Nothing

                Select Case True
                    Case rdo021BRIVIVEL110F010.Checked  'ICD10 コード
                        strFilterItem = ICD10_CD
                        strOrderItem = ORDER_ICD10_CD
                    Case rdo022BRIVIVEL110F010.Checked  '病名漢字名称
                        strFilterItem = DISEASE_KNM
                        strOrderItem = ORDER_DISEASE_KNM
                    Case rdo023BRIVIVEL110F010.Checked  '病名カナ名称
                        strFilterItem = DISEASE_NM
                        strOrderItem = ORDER_DISEASE_NM
                    Case rdo024BRIVIVEL110F010.Checked  '略名称
                        strFilterItem = ABBREVIATION
                        strOrderItem = ORDER_ABBREVIATION
                    Case rdo025BRIVIVEL110F010.Checked  '標準病名コード
                        strFilterItem = HSP_DISEASE_CD
                        strOrderItem = ORDER_HSP_DISEASE_CD
                    Case rdo026BRIVIVEL110F010.Checked  '管理番号病名コード
                        strFilterItem = MNG_NO
                        strOrderItem = ORDER_MNG_NO
                    Case rdo027BRIVIVEL110F010.Checked  'レセプト病名コード
                        strFilterItem = RECEIPT_CD
                        strOrderItem = ORDER_RECEIPT_CD
                    Case Else
                        '処理なし
                End Select
                Select Case True
                    Case lik032BRIVIVEL110F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.PrefixMatch  '前方一致
                        strHead = "%"
                    Case lik032BRIVIVEL110F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.BackwardMatch  '後方一致
                        strTail = "%"
                    Case lik032BRIVIVEL110F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.BroadMatch  '部分一致
                        strTail = "%"
                        strHead = "%"
                    Case lik032BRIVIVEL110F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.ExactMatch  '完全一致
                    Case Else
                        '処理なし
                End Select

                ' An empty search box removes the text condition entirely, so the conditions below
                ' can form the whole filter or leave it empty.
                If String.IsNullOrEmpty(txt029BRIVIVEL110F010.Text) = True Then
                    strFilterItem = Nothing
                Else
                    strFilterItem = strFilterItem & "'" & strTail & cliCom.getDtItmLike(txt029BRIVIVEL110F010.Text) & strHead & "'"
                End If

                ' Each condition below is either the start of the filter or is joined with AND,
                ' depending on whether anything came before it. With no earlier condition, Default
                ' uses the MNG_DIV_F constant alone, and User writes MNG_DIV = 'U' directly.
                Select Case True
                    Case rdo008BRIVIVEL110F010.Checked  'ディフォルト
                        If String.IsNullOrEmpty(strFilterItem) = True Then
                            strFilterItem = MNG_DIV_F
                        Else
                            strFilterItem = strFilterItem & " AND MNG_DIV = 'F'"
                        End If
                    Case rdo009BRIVIVEL110F010.Checked  'ユーザー
                        If String.IsNullOrEmpty(strFilterItem) = True Then
                            strFilterItem = "MNG_DIV = 'U'"
                        Else
                            strFilterItem = strFilterItem & " AND MNG_DIV = 'U'"
                        End If
                    Case rdo010BRIVIVEL110F010.Checked  '選択しない
                        '処理なし
                    Case Else
                        '処理なし
                End Select

                ' Only checkboxes that are visible and checked take part. The first one opens a
                ' parenthesised group, and later ones are joined with OR inside it.
                ' intRefinedSearchCnt only ever reaches 1 and serves as an opened-group flag.
                If (chk012BRIVIVEL110F010.Visible = True) Then
                    If Me.chk012BRIVIVEL110F010.Checked = True Then  '表示項目分類１
                        intRefinedSearchCnt = intRefinedSearchCnt + 1
                        If String.IsNullOrEmpty(strFilterItem) = True Then
                            strFilterItem = "( DSP_GRP1_FLG <> 0"
                        Else
                            strFilterItem = strFilterItem & " AND ( DSP_GRP1_FLG <> 0"
                        End If
                    End If
                End If
                If (chk013BRIVIVEL110F010.Visible = True) Then
                    If Me.chk013BRIVIVEL110F010.Checked = True Then  '表示項目分類２
                        ' For example, with a text filter F and groups 2 and 4 checked, the filter
                        ' becomes F AND ( DSP_GRP2_FLG <> 0 OR DSP_GRP4_FLG <> 0, and ENDSQL is
                        ' added below.
                        If (intRefinedSearchCnt <> 0) Then
                            strFilterItem = strFilterItem & " OR DSP_GRP2_FLG <> 0"
                        Else
                            intRefinedSearchCnt = intRefinedSearchCnt + 1
                            If String.IsNullOrEmpty(strFilterItem) = True Then
                                strFilterItem = "( DSP_GRP2_FLG <> 0"
                            Else
                                strFilterItem = strFilterItem & " AND ( DSP_GRP2_FLG <> 0"
                            End If
                        End If
                    End If
                End If
                If (chk014BRIVIVEL110F010.Visible = True) Then
                    If Me.chk014BRIVIVEL110F010.Checked = True Then  '表示項目分類３
                        If (intRefinedSearchCnt <> 0) Then
                            strFilterItem = strFilterItem & " OR DSP_GRP3_FLG <> 0"
                        Else
                            intRefinedSearchCnt = intRefinedSearchCnt + 1
                            If String.IsNullOrEmpty(strFilterItem) = True Then
                                strFilterItem = "( DSP_GRP3_FLG <> 0"
                            Else
                                strFilterItem = strFilterItem & " AND ( DSP_GRP3_FLG <> 0"
                            End If
                        End If
                    End If
                End If
                If (chk015BRIVIVEL110F010.Visible = True) Then
                    If Me.chk015BRIVIVEL110F010.Checked = True Then  '表示項目分類４
                        If (intRefinedSearchCnt <> 0) Then
                            strFilterItem = strFilterItem & " OR DSP_GRP4_FLG <> 0"
                        Else
                            intRefinedSearchCnt = intRefinedSearchCnt + 1
                            If String.IsNullOrEmpty(strFilterItem) = True Then
                                strFilterItem = "( DSP_GRP4_FLG <> 0"
                            Else
                                strFilterItem = strFilterItem & " AND ( DSP_GRP4_FLG <> 0"
                            End If
                        End If
                    End If
                End If
                If (chk016BRIVIVEL110F010.Visible = True) Then
                    If Me.chk016BRIVIVEL110F010.Checked = True Then  '表示項目分類５
                        If (intRefinedSearchCnt <> 0) Then
                            strFilterItem = strFilterItem & " OR DSP_GRP5_FLG <> 0"
                        Else
                            intRefinedSearchCnt = intRefinedSearchCnt + 1
                            If String.IsNullOrEmpty(strFilterItem) = True Then
                                strFilterItem = "( DSP_GRP5_FLG <> 0"
                            Else
                                strFilterItem = strFilterItem & " AND ( DSP_GRP5_FLG <> 0"
                            End If
                        End If
                    End If
                End If
                ' ENDSQL is appended only when a group was opened above, so it finishes that
                ' parenthesised OR group. Without it, the expression passed to Select would be
                ' left unbalanced.
                If (intRefinedSearchCnt <> 0) Then
                    strFilterItem = strFilterItem & ENDSQL
                End If
                ' The hidden-row condition comes last. For example, text 'abc%', Default, group 1
                ' and show-hidden off give roughly col'abc%' AND MNG_DIV = 'F' AND ( DSP_GRP1_FLG
                ' <> 0 + ENDSQL AND NONDSP_FLG = 0.
                If Me.chk017BRIVIVEL110F010.Checked = False Then  '非表示を表示
                    If String.IsNullOrEmpty(strFilterItem) = True Then
                        strFilterItem = NONDSP_FLG
                    Else
                        strFilterItem = strFilterItem & " AND NONDSP_FLG = 0"
                    End If
                End If

                'マスタデータ検索
                Dim dr() As DataRow
                ' When every filter was skipped, Select() with no argument returns all rows of
                ' DataMTM_DISEASE_SE, so a blank form lists the whole table.
                If String.IsNullOrEmpty(strFilterItem) = True Then
                    dr = DataMTM_DISEASE_SE.Select()
                Else
                    dr = DataMTM_DISEASE_SE.Select(strFilterItem)
                End If
                ' This search uses DataMTM_DISEASE_SE, while getMTM_DISEASE and the plural
                ' searches use DataMTM_DISEASE_CH.
                setMTM_DISEASE = cliCom.getTableFromRows(DataMTM_DISEASE_SE, dr)

                'データの並び順を設定
                Using dv As New DataView(setMTM_DISEASE)
                    dv.Sort = strOrderItem
                    setMTM_DISEASE = dv.ToTable
                End Using

            End Using
        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>
    ''' 病名マスタ一覧データ取得
    ''' </summary>
    ''' <returns>病名マスタ一覧データ</returns>
    ''' <remarks></remarks>
    Private Function getMTM_DISEASE_ALL() As DataTable
        Call log(clsSysMst.logLevel.DBG, "getMTM_DISEASE_ALL", "病名マスタ一覧データ全件取得 Start")

        Try
            'データテーブル取得
            getMTM_DISEASE_ALL = New DataTable()
            ' Loads every row of MTM_DISEASE with the same column list as
            ' getMTM_DISEASE_FROM_INDEX_WORD, so both results share one schema. MNG_NO is also
            ' returned as a varchar copy named MNG_NO_STR.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                '病名マスタ(選択元)取得
                db.setSQLDa("SELECT MNG_DIV" _
                        & ", MNG_NO" _
                        & ", ICD10_CD" _
                        & ", DISEASE_NM" _
                        & ", DISEASE_KNM" _
                        & ", RECEIPT_CD" _
                        & ", PLURAL_ICD_CANDIDATE" _
                        & ", L_GRP_CD" _
                        & ", M_GRP_CD" _
                        & ", S_GRP_CD" _
                        & ", ICD10_ACCURACY" _
                        & ", DISEASE_EXCHANGE_CD" _
                        & ",  HSP_DISEASE_CD" _
                        & ", ABBREVIATION" _
                        & ", DSP_GRP1_FLG" _
                        & ", DSP_GRP2_FLG" _
                        & ", DSP_GRP3_FLG" _
                        & ", DSP_GRP4_FLG" _
                        & ", DSP_GRP5_FLG" _
                        & ", NONDSP_FLG" _
                        & ",CONVERT(varchar, MNG_NO) as MNG_NO_STR" _
                        & ", ICD10_PLURAL_GRP_CD " _
                        & " FROM MTM_DISEASE " _
                        & " ORDER BY ICD10_CD",
                        False)
                ' execQueryDa fills the new DataTable from the SQL set just before, so setSQLDa
                ' must be called first.
                db.execQueryDa(getMTM_DISEASE_ALL)

            End Using
        Catch ex As Exception
            Throw

        End Try
    End Function


    ''' <summary>
    ''' 病名マスタ一覧データ取得（ICD10コード,病名コード）
    ''' </summary>
    ''' <returns>病名マスタ一覧データ</returns>
    ''' <remarks></remarks>
    Private Function getMTM_DISEASE_Plurals() As DataTable
        Call log(clsSysMst.logLevel.DBG, "getMTM_DISEASE_ALL", "病名マスタ(複数文字列)一覧データ取得 Start")

        Try
            'データテーブル取得
            getMTM_DISEASE_Plurals = New DataTable()
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' Multi-word search: every word is matched as a substring of one chosen name
                ' column, and the words are joined by the AND or OR connective chosen by radio
                ' button.
                Dim strWord As String = txt053BRIVIVEL110F010.Text
                Dim strFilterAll As String = Nothing

                Dim lngCnt As Long = 0
                '後方一致
                Dim strTail As String = Nothing
                '前方一致
                Dim strHead As String = Nothing
                ' ANDENZAN and ORENZAN go between consecutive word conditions, so they hold the
                ' joining operator with its surrounding spaces.
                Dim strAndOr As String = Nothing
                Dim strNodeItmName As String = Nothing
                Dim arrTextSplit() As String

                '複数の場合に分割するキー文字
                strWord = Replace(strWord, "　", " ")
                ' Full-width spaces were turned into ASCII spaces on the line above, so both
                ' act as separators. Empty words from consecutive or trailing spaces are
                ' dropped. When no word remains, one empty word is kept, which becomes '%%'
                ' and matches any non-null value.
                arrTextSplit = strWord.Split(New Char() {CType(Chr(32), Char)}, StringSplitOptions.RemoveEmptyEntries)
                If arrTextSplit.Length = 0 Then arrTextSplit = New String() {""}

                Dim intCnt As Integer = arrTextSplit.Length

                ' The wildcard is on both sides of every word, so each word is a broad (substring)
                ' match whatever the match mode control says.
                strHead = "%"
                strTail = "%"

                Select Case True
                    Case rdo049BRIVIVEL110F010.Checked  '病名漢字名称
                        strNodeItmName = DISEASE_KNM
                    Case rdo050BRIVIVEL110F010.Checked  '病名カナ名称
                        strNodeItmName = DISEASE_NM
                    Case rdo051BRIVIVEL110F010.Checked  '略名称
                        strNodeItmName = ABBREVIATION
                    Case Else
                        '処理なし
                End Select

                Select Case True
                    Case rdo055BRIVIVEL110F010.Checked  'かつ
                        strAndOr = ANDENZAN
                    Case rdo056BRIVIVEL110F010.Checked  'または
                        strAndOr = ORENZAN
                    Case Else
                        '処理なし
                End Select
                ' For example, with the words gastric and ulcer and the AND button, the filter is
                ' col'%gastric%' + ANDENZAN + col'%ulcer%', and only rows containing both words
                ' match. With OR, either word is enough.
                For lngCnt = 0 To intCnt - 1
                    If lngCnt = 0 Then
                        strFilterAll = strNodeItmName & "'" & strTail & cliCom.getDtItmLike(arrTextSplit(0)) & strHead & "'"
                    Else
                        strFilterAll = strFilterAll & strAndOr & strNodeItmName & "'" & strTail & cliCom.getDtItmLike(arrTextSplit(lngCnt)) & strHead & "'"
                    End If
                Next
                ' Full-width spaces were already removed from the words, so this changes only
                ' full-width spaces that come in through the constants or the getDtItmLike output.
                strFilterAll = Replace(strFilterAll, "　", " ")

                '検索データを抽出
                Dim arrToRow() As DataRow = DataMTM_DISEASE_CH.Select(strFilterAll)
                ' The matching rows of DataMTM_DISEASE_CH are copied unsorted; unlike the other
                ' in-memory searches, no DataView sort is applied.
                getMTM_DISEASE_Plurals = cliCom.getTableFromRows(DataMTM_DISEASE_CH, arrToRow)
            End Using
        Catch ex As Exception
            Throw

        End Try
    End Function



    ''' <summary>
    ''' 病名マスタ(複数分類)一覧データ取得
    ''' </summary>
    ''' <returns>病名マスタ一覧データ</returns>
    ''' <remarks></remarks>
    Private Function getMTM_DISEASE_PLURAL_ICD_CANDIDATE() As DataTable
        Call log(clsSysMst.logLevel.DBG, "getMTM_DISEASE_PLURAL_ICD_CANDIDATE", "病名マスタ(複数分類)一覧データ取得 Start")

        Try
            'データテーブル取得
            getMTM_DISEASE_PLURAL_ICD_CANDIDATE = New DataTable()
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                Dim strData As String = Nothing
                Dim arrSerachData() As DataRow
                Dim strData1 As String
                Dim lngToEtc As Long

                ' The grid must have a current row whose first cell holds a value, because
                ' ToString is called on that value directly.
                strData = dgv068BRIVIVEL110F010.Rows(dgv068BRIVIVEL110F010.CurrentRow.Index).Cells(0).Value.ToString()
                ' InStr is 1-based and returns 0 when there is no plus sign. Only the code before
                ' the first plus is kept: A01+B02 gives A01, A01 stays A01, and +B02 gives an
                ' empty string.
                lngToEtc = InStr(strData, "+")
                If lngToEtc > 0 Then
                    strData1 = Mid(strData, 1, lngToEtc - 1)
                Else
                    strData1 = strData
                End If

                ' An empty code, from an empty cell or one that starts with a plus sign, selects
                ' every row of DataMTM_DISEASE_CH instead of filtering.
                If String.IsNullOrEmpty(strData1) = True Then
                    '全件検索
                    arrSerachData = DataMTM_DISEASE_CH.Select()
                Else
                    ' This is an exact equality match on ICD10_CD. The value passes through
                    ' cliCom.getDtItmValue rather than the LIKE helper used by the name searches.
                    arrSerachData = DataMTM_DISEASE_CH.Select("ICD10_CD = '" & cliCom.getDtItmValue(strData1) & "'")
                End If

                'データテーブル取得
                getMTM_DISEASE_PLURAL_ICD_CANDIDATE = cliCom.getTableFromRows(DataMTM_DISEASE_CH, arrSerachData)

                'データの並び順を設定
                Using dv As New DataView(getMTM_DISEASE_PLURAL_ICD_CANDIDATE)
                    ' The candidates are always ordered by the ICD10 sort constant, independent of
                    ' the radio buttons on the search tab.
                    dv.Sort = ORDER_ICD10_CD
                    getMTM_DISEASE_PLURAL_ICD_CANDIDATE = dv.ToTable
                End Using
            End Using
        Catch ex As Exception
            Throw

        End Try
    End Function


    ''' <summary>
    ''' 病名索引用語マスタ一覧データ取得
    ''' </summary>
    ''' <returns>病名索引用語マスタ一覧データ</returns>
    ''' <remarks></remarks>
    Private Function getMTM_DISEASE_INDEX_WORD() As DataTable
        Call log(clsSysMst.logLevel.DBG, "getMTM_DISEASE_INDEX_WORD", "病名索引用語マスタ一覧データ取得 Start")

        Try
            'データテーブル取得
            getMTM_DISEASE_INDEX_WORD = New DataTable()
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' Only index words with DISEASE_MDFR_DIV = 1 are read. Each IS NULL test turns its
                ' reading-type condition off when the parameter is null. If both parameters held
                ' values, KNM_KANJI_DIV would need to be 2 and 1 at once and no row would match.
                db.setSQLDa("SELECT INDEX_WORD" _
                        & ", SPT_WORD_CD " _
                        & " FROM MTM_DISEASE_INDEX_WORD " _
                        & " WHERE DISEASE_MDFR_DIV = 1 " _
                        & " AND ( @KNM_KANJI_DIV_KNM_RDO IS NULL OR KNM_KANJI_DIV = 2" _
                        & " )" _
                        & " AND ( @KNM_KANJI_DIV_KANJI_RDO IS NULL OR KNM_KANJI_DIV = 1" _
                        & " )" _
                        & " AND ( " _
                        & " INDEX_WORD LIKE @SEARCH_CD" _
                        & " )" _
                        & " ORDER BY" _
                        & " INDEX_WORD" _
                        & "", False)
                ' setSqlPara supplies @KNM_KANJI_DIV_KNM_RDO, @KNM_KANJI_DIV_KANJI_RDO and
                ' @SEARCH_CD. It must run after setSQLDa and before execQueryDa so the query runs
                ' with those values.
                setSqlPara(db)
                db.execQueryDa(getMTM_DISEASE_INDEX_WORD)


            End Using
        Catch ex As Exception
            Throw

        End Try
    End Function


    ''' <summary>
    ''' 病名用語マスタ一覧データ取得全件
    ''' </summary>
    ''' <returns>病名索引用語マスタ一覧データ</returns>
    ''' <remarks></remarks>
    Private Function getMTM_DISEASE_INDEX_WORD_ALL() As DataTable
        Call log(clsSysMst.logLevel.DBG, "getMTM_DISEASE_INDEX_WORD_ALL", "病名索引用語マスタ一覧データ取得全件 Start")

        Try
            'データテーブル取得
            getMTM_DISEASE_INDEX_WORD_ALL = New DataTable()
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' This uses the same conditions as getMTM_DISEASE_INDEX_WORD but without the
                ' INDEX_WORD LIKE test, so it returns every index word of the selected reading
                ' type.
                db.setSQLDa("SELECT INDEX_WORD" _
                        & ", SPT_WORD_CD " _
                        & " FROM MTM_DISEASE_INDEX_WORD " _
                        & " WHERE DISEASE_MDFR_DIV = 1 " _
                        & " AND ( @KNM_KANJI_DIV_KNM_RDO IS NULL OR KNM_KANJI_DIV = 2" _
                        & " )" _
                        & " AND ( @KNM_KANJI_DIV_KANJI_RDO IS NULL OR KNM_KANJI_DIV = 1" _
                        & " )" _
                        & " ORDER BY" _
                        & " INDEX_WORD" _
                        & "", False)
                setSqlPara(db)
                db.execQueryDa(getMTM_DISEASE_INDEX_WORD_ALL)

            End Using
        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>
    ''' 病名マスタ一覧データ(索引用語より)取得
    ''' </summary>
    ''' <returns>病名マスタ一覧データ</returns>
    ''' <remarks></remarks>
    Private Function getMTM_DISEASE_FROM_INDEX_WORD() As DataTable
        Call log(clsSysMst.logLevel.DBG, "getMTM_DISEASE_FROM_INDEX_WORD", "病名マスタ一覧データ取得（病名索引用語より） Start")

        Try
            'データテーブル取得
            getMTM_DISEASE_FROM_INDEX_WORD = New DataTable()
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' The subquery collects distinct SPT_WORD_CD values of matching index words, and
                ' each disease joins to them through DISEASE_EXCHANGE_CD. DISTINCT keeps a disease
                ' from repeating when several index words share one code. The WHERE ICD10_CD IS
                ' NOT NULL test drops the right-join rows left over from codes that match no
                ' disease.
                db.setSQLDa("SELECT MNG_DIV" _
                        & ", MNG_NO" _
                        & ", ICD10_CD" _
                        & ", DISEASE_NM" _
                        & ", DISEASE_KNM" _
                        & ", RECEIPT_CD" _
                        & ", PLURAL_ICD_CANDIDATE" _
                        & ", L_GRP_CD" _
                        & ", M_GRP_CD" _
                        & ", S_GRP_CD" _
                        & ", ICD10_ACCURACY" _
                        & ", DISEASE_EXCHANGE_CD" _
                        & ",  HSP_DISEASE_CD" _
                        & ", ABBREVIATION" _
                        & ", DSP_GRP1_FLG" _
                        & ", DSP_GRP2_FLG" _
                        & ", DSP_GRP3_FLG" _
                        & ", DSP_GRP4_FLG" _
                        & ", DSP_GRP5_FLG" _
                        & ", NONDSP_FLG" _
                        & ",CONVERT(varchar, MNG_NO) as MNG_NO_STR" _
                        & ", ICD10_PLURAL_GRP_CD " _
                        & " FROM MTM_DISEASE DI" _
                        & " RIGHT JOIN (" _
                        & "   SELECT DISTINCT SPT_WORD_CD FROM MTM_DISEASE_INDEX_WORD " _
                        & "    WHERE DISEASE_MDFR_DIV = 1 " _
                        & "     AND ( @KNM_KANJI_DIV_KNM_RDO IS NULL OR KNM_KANJI_DIV = 2" _
                        & " )" _
                        & "     AND ( @KNM_KANJI_DIV_KANJI_RDO IS NULL OR KNM_KANJI_DIV = 1" _
                        & " )" _
                        & "     AND ( " _
                        & " INDEX_WORD LIKE @SEARCH_CD" _
                        & " )" _
                        & " ) IW" _
                        & " ON DI.DISEASE_EXCHANGE_CD = IW.SPT_WORD_CD" _
                        & " WHERE ICD10_CD IS NOT NULL" _
                        & " ORDER BY" _
                        & " MNG_NO" _
                        & "", False)

                ' This takes the same parameters as the index-word list, so for the same settings
                ' the diseases shown correspond to the index words found by
                ' getMTM_DISEASE_INDEX_WORD.
                setSqlPara(db)
                db.execQueryDa(getMTM_DISEASE_FROM_INDEX_WORD)

            End Using
        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>
    ''' 病名大分類マスタ一覧データ取得
    ''' </summary>
    ''' <returns>病名大分類マスタ一覧データ</returns>
    ''' <remarks></remarks>
    Private Function getMTM_DISEASE_L_GRP() As DataTable
        Call log(clsSysMst.logLevel.DBG, "getMTM_DISEASE_L_GRP", "病名大分類マスタ一覧データ取得 Start")

        Try
            'データテーブル取得
            getMTM_DISEASE_L_GRP = New DataTable()

            ' This returns every major group code with its name, ordered by code, with no filter
            ' applied.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                '病名大分類マスタ取得
                db.setSQLDa(" SELECT" _
                            & " L_GRP_CD" _
                            & ", L_GRP_NM " _
                            & "FROM" _
                            & " MTM_DISEASE_L_GRP " _
                            & "ORDER BY" _
                            & " L_GRP_CD " _
                            & "", False)
                db.execQueryDa(getMTM_DISEASE_L_GRP)
            End Using
        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>
    ''' 病名小分類マスタ一覧データ取得
    ''' </summary>
    ''' <returns>病名小分類マスタ一覧データ</returns>
    ''' <remarks></remarks>
    Private Function getMTM_DISEASE_S_GRP() As DataTable
        Call log(clsSysMst.logLevel.DBG, "getMTM_DISEASE_S_GRP", "病名小分類マスタ一覧データ取得 Start")

        Try
            'データテーブル取得
            getMTM_DISEASE_S_GRP = New DataTable()

            ' The parent L_GRP_CD is returned with each minor group, so callers can link each
            ' minor group to its major group.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                '病名小分類マスタ取得
                db.setSQLDa(" SELECT" _
                            & " S_GRP_CD" _
                            & ", S_GRP_NM" _
                            & ", L_GRP_CD " _
                            & "FROM" _
                            & " MTM_DISEASE_S_GRP " _
                            & "ORDER BY" _
                            & " S_GRP_CD " _
                            & "", False)
                db.execQueryDa(getMTM_DISEASE_S_GRP)
            End Using
        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>
    ''' 病名分類表示項目マスタ一覧データ取得
    ''' </summary>
    ''' <returns>病名分類表示項目マスタ一覧データ</returns>
    ''' <remarks></remarks>
    Private Function getMTM_DISEASE_DIV_DSP_ITM() As DataTable
        Call log(clsSysMst.logLevel.DBG, "getMTM_DISEASE_DIV_DSP_ITM", "病名分類表示項目マスタ一覧データ取得 Start")

        Try
            'データテーブル取得
            getMTM_DISEASE_DIV_DSP_ITM = New DataTable()

            ' This returns every display-item code and name, ordered by ITEM_CD.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                '病名分類表示項目マスタ取得
                db.setSQLDa(" SELECT" _
                            & " ITEM_CD" _
                            & ", ITEM_NM" _
                            & " FROM" _
                            & " MTM_DISEASE_DIV_DSP_ITM" _
                            & " ORDER BY" _
                            & " ITEM_CD " _
                            & "", False)
                db.execQueryDa(getMTM_DISEASE_DIV_DSP_ITM)
            End Using
        Catch ex As Exception
            Throw

        End Try
    End Function

#End Region

End Class
