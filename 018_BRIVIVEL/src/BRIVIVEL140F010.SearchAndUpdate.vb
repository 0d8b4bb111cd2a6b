' Implements searching, filtering and returning records for a picker form built on the MTM_OPE_NM
' master and its group tables. Whole tables are loaded through clsDB. ChangedDataMTM_OPE_NM
' narrows DataMTM_OPE_NM into DataMTM_OPE_NM_CH. The two search procedures then put that table, or
' a further filtered copy, into DataMTM_OPE_NM_SE, which is bound to dgv051. In-memory filtering
' uses DataTable.Select expressions assembled from the form's radio buttons, check boxes and text
' boxes. UpdProc and AddProc check the grid's current cell, and getReturnOPE_NM looks the chosen
' record up by MNG_DIV and MNG_NO and appends it to Returnsar.
Imports TELREMEX
Imports XCM.Const
Imports XCM.clsDef
Imports BRIVIVEL.clsExcel
Imports BRIVIVEL.clsReport
Imports System.Math

Partial Public Class BRIVIVEL140F010
Inherits BRIVIVEL000F010

    ''' <summary>
    ''' Filters the rows currently held in DataMTM_OPE_NM_SE, not the full master, and returns a new
    ''' table sorted by the chosen order. SearchProc stores the result back into DataMTM_OPE_NM_SE,
    ''' so each call narrows the previous result further.
    ''' </summary>
    Private Function setMTM_OPE_NM() As DataTable

        log(clsSysMst.logLevel.DBG, "setMTM_OPE_NM", "手術名マスタ一覧データ再検索 Start")

        Try
            Dim dtMTM_OPE_NM As New DataTable()

            Dim strWhere As String = Nothing
            Dim strOrder As String = Nothing

            Dim iWheCnt As Int32 = 0

            'ソート順
            Select Case True

                '診療行為コード1順
                Case rdo023BRIVIVEL140F010.Checked
                    strWhere = ICD9CM1_CD
                    strOrder = ORDER_ICD9CM1_CD

                '略名順
                Case rdo024BRIVIVEL140F010.Checked
                    strWhere = OPE_KNM
                    strOrder = ORDER_OPE_KNM

                '漢字名（44文字表記）順
                Case rdo025BRIVIVEL140F010.Checked
                    strWhere = OPE_KANJI
                    strOrder = ORDER_OPE_KANJI

                '英語簡略名順
                Case rdo026BRIVIVEL140F010.Checked
                    strWhere = SOCIETY_ENGLISH_NM
                    strOrder = ORDER_SOCIETY_ENGLISH_NM

                '管理番号
                Case rdo027BRIVIVEL140F010.Checked
                    strWhere = MNG_NO
                    strOrder = ORDER_MNG_NO

                '診療行為コード(告示)順
                Case rdo028BRIVIVEL140F010.Checked
                    strWhere = RECEIPT_CD
                    strOrder = ORDER_RECEIPT_CD

                '収縮番号順
                Case rdo029BRIVIVEL140F010.Checked
                    strWhere = K_CD
                    strOrder = ORDER_K_CD

            End Select

            '検索項目指定
            Dim strLikePre As String = Nothing
            Dim strLikeSuf As String = Nothing

            ' Wildcards for the chosen match mode. ExactMatch leaves both Nothing, which string +
            ' treats as empty, so the pattern is the bare text.
            Select Case True

                '前方一致
                Case lik034BRIVIVEL140F010.MatchingCriteria = TELREMEX.BT_Like.Enum_MatchingCriteria.PrefixMatch
                    strLikeSuf = "%"

                    '後方一致
                Case lik034BRIVIVEL140F010.MatchingCriteria = TELREMEX.BT_Like.Enum_MatchingCriteria.BackwardMatch
                    strLikePre = "%"

                    '前後一致
                Case lik034BRIVIVEL140F010.MatchingCriteria = TELREMEX.BT_Like.Enum_MatchingCriteria.BroadMatch
                    strLikeSuf = "%"
                    strLikePre = "%"

                    '完全一致
                Case lik034BRIVIVEL140F010.MatchingCriteria = TELREMEX.BT_Like.Enum_MatchingCriteria.ExactMatch

            End Select

            '検索文字列が入力されている場合
            If String.IsNullOrEmpty(txt031BRIVIVEL140F010.Text) Then
                strWhere = Nothing
            Else
                strWhere = strWhere + "'" + strLikePre + cliCom.getDtItmLike(txt031BRIVIVEL140F010.Text) + strLikeSuf + "'"
            End If

            '検索条件、削除区分により切替
            Select Case True

                '有効(F)
                Case rdo010BRIVIVEL140F010.Checked
                    If String.IsNullOrEmpty(strWhere) Then
                        strWhere = MNG_DIV_F
                    Else
                        strWhere = strWhere + " AND MNG_DIV = 'F'"
                    End If

                    '無効(U)
                Case rdo011BRIVIVEL140F010.Checked
                    If String.IsNullOrEmpty(strWhere) Then
                        strWhere = MNG_DIV_U
                    Else
                        strWhere = strWhere + " AND MNG_DIV = 'U'"
                    End If

                    '有効(F)+無効(U)
                Case rdo012BRIVIVEL140F010.Checked

                Case Else
            End Select

            ' Visible and checked display-group boxes form one parenthesised OR group. iWheCnt
            ' records whether the group is open, so only the first checked box writes the opening
            ' parenthesis and the AND that joins it to earlier conditions. Hidden boxes are
            ' ignored even when checked.
            If chk014BRIVIVEL140F010.Visible Then
                If chk014BRIVIVEL140F010.Checked Then
                    iWheCnt += 1
                    If String.IsNullOrEmpty(strWhere) Then
                        strWhere = "( DSP_GRP1_FLG <> 0"
                    Else
                        strWhere = strWhere + " AND ( DSP_GRP1_FLG <> 0"
                    End If
                End If
            End If

            If chk015BRIVIVEL140F010.Visible Then
                If chk015BRIVIVEL140F010.Checked Then
                    If iWheCnt <> 0 Then
                        strWhere = strWhere + " OR DSP_GRP2_FLG <> 0"
                    Else
                        iWheCnt += 1
                        If String.IsNullOrEmpty(strWhere) Then
                            strWhere = "( DSP_GRP2_FLG <> 0"
                        Else
                            strWhere = strWhere + " AND ( DSP_GRP2_FLG <> 0"
                        End If
                    End If
                End If
            End If

            If chk016BRIVIVEL140F010.Visible Then
                If chk016BRIVIVEL140F010.Checked Then
                    If iWheCnt <> 0 Then
                        strWhere = strWhere + " OR DSP_GRP3_FLG <> 0"
                    Else
                        iWheCnt += 1
                        If String.IsNullOrEmpty(strWhere) Then
                            strWhere = "( DSP_GRP3_FLG <> 0"
                        Else
                            strWhere = strWhere + " AND ( DSP_GRP3_FLG <> 0"
                        End If
                    End If
                End If
            End If

            If chk017BRIVIVEL140F010.Visible Then
                If chk017BRIVIVEL140F010.Checked Then
                    If iWheCnt <> 0 Then
                        strWhere = strWhere + " OR DSP_GRP4_FLG <> 0"
                    Else
                        iWheCnt += 1
                        If String.IsNullOrEmpty(strWhere) Then
                            strWhere = "( DSP_GRP4_FLG <> 0"
                        Else
                            strWhere = strWhere + " AND ( DSP_GRP4_FLG <> 0"
                        End If
                    End If
                End If
            End If

            If chk018BRIVIVEL140F010.Visible Then
                If chk018BRIVIVEL140F010.Checked Then
                    If iWheCnt <> 0 Then
                        strWhere = strWhere + " OR DSP_GRP5_FLG <> 0"
                    Else
                        iWheCnt += 1
                        If String.IsNullOrEmpty(strWhere) Then
                            strWhere = "( DSP_GRP5_FLG <> 0"
                        Else
                            strWhere = strWhere + " AND ( DSP_GRP5_FLG <> 0"
                        End If
                    End If
                End If
            End If

            ' ENDSQL is appended once, after the last box, to finish the group. Example: with
            ' strWhere X and only boxes 2 and 4 checked, the result is X AND ( DSP_GRP2_FLG <> 0
            ' OR DSP_GRP4_FLG <> 0 followed by ENDSQL.
            If iWheCnt <> 0 Then
                strWhere = strWhere + ENDSQL
            End If

            '非表示分類解除
            If Not chk019BRIVIVEL140F010.Checked Then

                If String.IsNullOrEmpty(strWhere) Then
                    strWhere = NONDSP_FLG
                Else
                    strWhere = strWhere + " AND NONDSP_FLG = 0"
                End If
            End If

            '検索条件設定時
            Dim rowsMTM_OPE_NM_SE() As DataRow

            ' An empty filter selects every row of DataMTM_OPE_NM_SE. cliCom.getTableFromRows then
            ' builds a table from the selected rows and their source table.
            If String.IsNullOrEmpty(strWhere) Then
                rowsMTM_OPE_NM_SE = DataMTM_OPE_NM_SE.Select()
            Else
                rowsMTM_OPE_NM_SE = DataMTM_OPE_NM_SE.Select(strWhere)
            End If

            dtMTM_OPE_NM = cliCom.getTableFromRows(DataMTM_OPE_NM_SE, rowsMTM_OPE_NM_SE)

            'ソート
            Dim dataView As New DataView(dtMTM_OPE_NM)
            Try

                dataView.Sort = strOrder
                dtMTM_OPE_NM = dataView.ToTable
            Finally
                If dataView IsNot Nothing Then
                    dataView.Dispose()
                End If
            End Try

            Return dtMTM_OPE_NM
        Catch ex As Exception
            ' Throw with no argument rethrows the same exception with its stack trace. Every
            ' method in this file handles errors this way, leaving them to its caller.
            Throw
        End Try


    End Function

    Private Function getMTM_OPE_NM_ALL_GE() As DataTable

        log(clsSysMst.logLevel.DBG, "getMTM_OPE_NM_ALL_GE", "手術名マスタ一覧データ全件取得(性別あり) Start")

        Try

            Dim dtMTM_OPE_NM As New DataTable()

            Using db = New clsDB(clsSysMst.ctlConfigData)

                '全件検索用SQL設定
                '手術名マスタにて検索を行なう
                db.setSQLDa("SELECT MNG_DIV, MNG_NO, OPE_KANJI, OPE_KNM, ICD9CM1_CD, L_GRP_CD, M_GRP_CD, SOCIETY_ENGLISH_NM, RECEIPT_CD, K_CD,  DSP_GRP1_FLG, DSP_GRP2_FLG, DSP_GRP3_FLG, DSP_GRP4_FLG, DSP_GRP5_FLG, NONDSP_FLG, DIGS3_GRP_CD, CONVERT(varchar, MNG_NO) AS MNG_NO_STR  FROM MTM_OPE_NM  WHERE ((GENDER_NM IS NULL) OR (GENDER_NM = @GENDER_NM )) ORDER BY ICD9CM1_CD")

                'SQLパラメータをセットする
                setSqlPara(db)

                db.execQueryDa(dtMTM_OPE_NM)

            End Using

            Return dtMTM_OPE_NM

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Same column list and ordering as getMTM_OPE_NM_ALL_GE, but with no gender condition and so
    ''' no parameters.
    ''' </summary>
    Private Function getMTM_OPE_NM_ALL() As DataTable

        log(clsSysMst.logLevel.DBG, "getMTM_OPE_NM_ALL", "手術名マスタ一覧データ全件取得(性別なし) Start")

        Try

            Dim dtMTM_OPE_NM As New DataTable()

            Using db = New clsDB(clsSysMst.ctlConfigData)

                '全件検索用SQL設定
                '手術名マスタにて検索を行なう
                db.setSQLDa("SELECT MNG_DIV, MNG_NO, OPE_KANJI, OPE_KNM, ICD9CM1_CD, L_GRP_CD, M_GRP_CD, SOCIETY_ENGLISH_NM, RECEIPT_CD, K_CD,  DSP_GRP1_FLG, DSP_GRP2_FLG, DSP_GRP3_FLG, DSP_GRP4_FLG, DSP_GRP5_FLG, NONDSP_FLG, DIGS3_GRP_CD, CONVERT(varchar, MNG_NO) AS MNG_NO_STR  FROM MTM_OPE_NM  ORDER BY ICD9CM1_CD")

                db.execQueryDa(dtMTM_OPE_NM)

            End Using

            Return dtMTM_OPE_NM

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Multi-word search: splits txt045 into tokens and filters DataMTM_OPE_NM_CH, so the division
    ''' and group limits applied there still hold. A row is kept when the chosen name column
    ''' contains every token (AND) or any token (OR).
    ''' </summary>
    Private Function getMTM_OPE_NM_Plurals() As DataTable

        log(clsSysMst.logLevel.DBG, "getMTM_OPE_NM_Plurals", "手術名マスタ(複数文字列)一覧データ取得 Start")

        Try

            Dim dtMTM_OPE_NM As New DataTable()

            Dim iCnt As Int32 = -1

            Using db As New clsDB(clsSysMst.ctlConfigData)

                Dim strInput As String = txt045BRIVIVEL140F010.Text
                Dim strWhere As String = Nothing
                Dim ii As Int64 = 0
                Dim iStrCnt As Int32
                Dim strLikeSuf As String = Nothing
                Dim strLikePre As String = Nothing
                Dim strAndOr As String = Nothing
                Dim strItem As String = Nothing
                Dim rowsMTM_ALOE_CH() As DataRow
                Dim strArrInput() As String

                '複数文字列検索での区切り文字は 全角スペースも可

                strInput = Replace(strInput, "　", " ")

                '複数検索文字列を，スペースで分割する
                strArrInput = strInput.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)

                ' By here full-width spaces have become ASCII spaces, and the split has dropped
                ' the empty pieces. A run of spaces therefore counts as one separator: abc, two
                ' spaces, def gives iStrCnt 2. Input made only of spaces gives 0, and the loop
                ' below then leaves strWhere Nothing.
                iStrCnt = strArrInput.Length

                ' Both sides get a wildcard, so each token matches anywhere in the column value.
                ' If no item button below is checked, strItem stays Nothing.
                strLikePre = "%"
                strLikeSuf = "%"

                '検索項目選択によって分ける
                Select Case True
                    '略名
                    Case rdo041BRIVIVEL140F010.Checked
                        strItem = OPE_KNM

                    '漢字名
                    Case rdo042BRIVIVEL140F010.Checked
                        strItem = OPE_KANJI

                    '英語簡略名
                    Case rdo043BRIVIVEL140F010.Checked
                        strItem = SOCIETY_ENGLISH_NM

                    Case Else

                End Select

                '検索方法選択によって分ける
                Select Case True
                    '論理積
                    Case rdo047BRIVIVEL140F010.Checked
                        ' ANDENZAN or ORENZAN is inserted between the per-token conditions. It is
                        ' used only from the second token on.
                        strAndOr = ANDENZAN

                    '論理和
                    Case rdo048BRIVIVEL140F010.Checked
                        strAndOr = ORENZAN

                    Case Else

                End Select

                '複数文字列分繰り返し
                For ii = 0 To iStrCnt - 1

                    ' The first token opens the expression, and each later token is appended after
                    ' strAndOr. Example with tokens abc and def: item'%abc%', then strAndOr, then
                    ' item'%def%', with each token first passed through cliCom.getDtItmLike.
                    If ii = 0 Then
                        strWhere = strItem + "'" + strLikeSuf + cliCom.getDtItmLike(strArrInput(0)) + strLikePre + "'"
                    Else
                        strWhere = strWhere + strAndOr + strItem + "'" + strLikeSuf + cliCom.getDtItmLike(strArrInput(CInt(ii))) + strLikePre + "'"
                    End If
                Next

                ' Any full-width space left in the finished expression, including inside the
                ' quoted tokens, becomes an ASCII space before the filter runs.
                strWhere = Replace(strWhere, "　", " ")

                rowsMTM_ALOE_CH = DataMTM_OPE_NM_CH.Select(strWhere)

                dtMTM_OPE_NM = cliCom.getTableFromRows(DataMTM_OPE_NM_CH, rowsMTM_ALOE_CH)

            End Using

            Return dtMTM_OPE_NM

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Loads every large-group code and name from MTM_OPE_LGRP, without conditions or ordering.
    ''' </summary>
    Private Function getMTM_OPE_LGRP() As DataTable

        log(clsSysMst.logLevel.DBG, "getMTM_OPE_LGRP", "手術名大分類マスタ一覧データ取得 Start")

        Try

            Dim dtMTM_ALOE_LGRP As New DataTable()

            Using db = New clsDB(clsSysMst.ctlConfigData)

                '一覧検索用SQL設定
                '手術名大分類マスタにて検索を行なう
                db.setSQLDa(" SELECT L_GRP_CD, L_GRP_NM FROM MTM_OPE_LGRP ")

                db.execQueryDa(dtMTM_ALOE_LGRP)

            End Using

            Return dtMTM_ALOE_LGRP

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Loads every middle-group row together with its L_GRP_CD, unfiltered and unordered.
    ''' </summary>
    Private Function getMTM_OPE_MGRP() As DataTable

        log(clsSysMst.logLevel.DBG, "getMTM_OPE_MGRP", "手術名中分類マスタ一覧データ取得 Start")

        Try

            Dim dtMTM_ALOE_MGRP As New DataTable()

            Using db = New clsDB(clsSysMst.ctlConfigData)

                '一覧検索用SQL設定
                '手術名中分類マスタにて検索を行なう
                db.setSQLDa(" SELECT M_GRP_CD, M_GRP_NM, L_GRP_CD FROM MTM_OPE_MGRP ")

                db.execQueryDa(dtMTM_ALOE_MGRP)

            End Using

            Return dtMTM_ALOE_MGRP

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Loads every item code and name pair from MTM_OPE_GRP_DSP_ITM, unfiltered.
    ''' </summary>
    Private Function getMTM_OPE_NM_DIV_DSP_ITM() As DataTable

        log(clsSysMst.logLevel.DBG, "getMTM_OPE_NM_DIV_DSP_ITM", "手術名分類表示項目マスタ一覧データ取得 Start")

        Try

            Dim dtMTM_ALOE_DIV As New DataTable()

            Using db = New clsDB(clsSysMst.ctlConfigData)

                '一覧検索用SQL設定
                '手術名分類表示項目マスタにて検索を行なう
                db.setSQLDa(" SELECT ITEM_CD, ITEM_NM FROM MTM_OPE_GRP_DSP_ITM ")

                db.execQueryDa(dtMTM_ALOE_DIV)

            End Using

            Return dtMTM_ALOE_DIV

        Catch ex As Exception
            Throw
        End Try

    End Function

    '*******************************************************************************
    '*  機能   : SQLパラメータのセットを行う
    '*  引数   : TELREMEX.clsDB db
    '*******************************************************************************
    Private Sub setSqlPara(ByVal db As TELREMEX.clsDB)

        ' Declares @GENDER_NM as nvarchar and binds it from iGender: 1 gives M, 2 gives F, and any
        ' other value leaves Nothing.
        log(clsSysMst.logLevel.DBG, "setSqlPara1", "全件検索用SQLパラメータをセットする Start")

        Try
            db.setParamDa("@GENDER_NM", clsDB.Enum_dbType.dbNVarChar)

            Dim GenderCd As String = Nothing

            '性別情報による引数設定
            Select Case iGender
                Case 1

                    '男性
                    GenderCd = "M"

                Case 2

                    '女性
                    GenderCd = "F"

            End Select

            ' The third argument passes whether _PGender is empty. How setValDa treats it, and a
            ' Nothing value, is decided inside clsDB.
            db.setValDa("@GENDER_NM", GenderCd, String.IsNullOrEmpty(_PGender))

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Runs the search tab once ValidateChildren passes. With chk032 checked it narrows the current
    ''' DataMTM_OPE_NM_SE through setMTM_OPE_NM. Otherwise it takes DataMTM_OPE_NM_CH when the text
    ''' is empty, or getMTM_OPE_NM's table when it is not. It binds the result to dgv051 and shows
    ''' the row count.
    ''' </summary>
    Private Sub SearchProc()

        log(clsSysMst.logLevel.DBG, "SearchProc", "検索タブ検索処理 Start")

        Try

            Me.Cursor = Cursors.WaitCursor

            If ValidateChildren() Then
                Me.lbl053BRIVIVEL140F010.Text = Nothing

                '全件表示時
                If Me.chk032BRIVIVEL140F010.Checked Then

                    ' With nothing loaded yet there is nothing to narrow. Exit Sub still runs the
                    ' Finally, so the cursor is reset.
                    If DataMTM_OPE_NM_SE Is Nothing Then

                        Exit Sub

                    End If

                    DataMTM_OPE_NM_SE = setMTM_OPE_NM()

                    Me.dgv051BRIVIVEL140F010.DataSource = DataMTM_OPE_NM_SE

                Else

                    '検索文字列なし
                    Select Case String.IsNullOrEmpty(Me.txt031BRIVIVEL140F010.Text)

                        Case True

                            DataMTM_OPE_NM_SE = DataMTM_OPE_NM_CH

                            Me.dgv051BRIVIVEL140F010.DataSource = DataMTM_OPE_NM_SE

                        Case Else

                            DataMTM_OPE_NM_SE = getMTM_OPE_NM()

                            Me.dgv051BRIVIVEL140F010.DataSource = DataMTM_OPE_NM_SE

                    End Select

                End If

                ' The count is formatted with group separators, so 1234 rows shows as 1,234.
                Me.lbl053BRIVIVEL140F010.Text = CType(CType(Me.dgv051BRIVIVEL140F010.DataSource, DataTable).Rows.Count, Int32).ToString("#,##0")

                ' In addition mode, lbl052 holds AddProc's confirmation text; clearing it keeps
                ' that message from outliving a new search.
                If SearchMode = Enum_Mode.ADDITION Then

                    Me.lbl052BRIVIVEL140F010.Text = Nothing

                End If

                Me.dgv051BRIVIVEL140F010.Focus()

                ' An empty result clears the three detail labels and shows E0010. Focus then
                ' returns to the active tab's input with its text selected.
                If CType(Me.dgv051BRIVIVEL140F010.DataSource, DataTable).Rows.Count = 0 Then

                    'データがありません
                    Me.lbl055BRIVIVEL140F010.Text = Nothing
                    Me.lbl056BRIVIVEL140F010.Text = Nothing
                    Me.lbl057BRIVIVEL140F010.Text = Nothing
                    showMsg("E0010")

                    'フォーカス処理
                    SetFocus(True)

                End If

            End If

        Catch ex As Exception
            Throw

        Finally
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Multi-word counterpart of SearchProc: an empty txt045 shows DataMTM_OPE_NM_CH as it is,
    ''' otherwise getMTM_OPE_NM_Plurals' filtered copy. The count, addition-mode and empty-result
    ''' handling match SearchProc.
    ''' </summary>
    Private Sub SearchProc1()

        log(clsSysMst.logLevel.DBG, "SearchProc1", "複数文字列検索タブ検索処理 Start")

        Try

            Me.Cursor = Cursors.WaitCursor

            If ValidateChildren() Then
                Me.lbl053BRIVIVEL140F010.Text = Nothing

                If String.IsNullOrEmpty(Me.txt045BRIVIVEL140F010.Text) Then

                    DataMTM_OPE_NM_SE = DataMTM_OPE_NM_CH

                    Me.dgv051BRIVIVEL140F010.DataSource = DataMTM_OPE_NM_SE

                Else

                    DataMTM_OPE_NM_SE = getMTM_OPE_NM_Plurals()

                    Me.dgv051BRIVIVEL140F010.DataSource = DataMTM_OPE_NM_SE

                End If

                Me.lbl053BRIVIVEL140F010.Text = CType(CType(Me.dgv051BRIVIVEL140F010.DataSource, DataTable).Rows.Count, Int32).ToString("#,##0")

                If SearchMode = Enum_Mode.ADDITION Then

                    Me.lbl052BRIVIVEL140F010.Text = Nothing

                End If

                Me.dgv051BRIVIVEL140F010.Focus()

                If CType(Me.dgv051BRIVIVEL140F010.DataSource, DataTable).Rows.Count = 0 Then

                    'データがありません
                    Me.lbl055BRIVIVEL140F010.Text = Nothing
                    Me.lbl056BRIVIVEL140F010.Text = Nothing
                    Me.lbl057BRIVIVEL140F010.Text = Nothing
                    showMsg("E0010")

                    'フォーカス処理
                    SetFocus(True)

                End If

            End If

        Catch ex As Exception
            Throw

        Finally
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Confirm. After ValidateChildren passes, a missing current cell, or one with a negative
    ''' column index, sets fret to CANSEL and shows E0005. Otherwise fret becomes OK, the selected
    ''' record is appended to Returnsar, and the form closes.
    ''' </summary>
    Private Sub UpdProc()

        log(clsSysMst.logLevel.DBG, "UpdProc", "確定処理 Start")

        Try
            '入力チェック
            If ValidateChildren() Then
                Select Case True
                    '手術名エラーチェック
                    Case dgv051BRIVIVEL140F010.CurrentCell Is Nothing OrElse
                         dgv051BRIVIVEL140F010.CurrentCell.ColumnIndex < 0

                        fret = TELREMEX.frmBase.Enum_FormReturn.CANSEL

                        showMsg("E0005")

                    Case Else

                        fret = TELREMEX.frmBase.Enum_FormReturn.OK
                        ' The record is collected before Close, so it is already in Returnsar when
                        ' the form returns.
                        getReturnOPE_NM()


                        Me.Close()

                End Select

            End If

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Like UpdProc, but without ValidateChildren and without closing. The record is appended to
    ''' Returnsar and lbl052 confirms it, so several records can be added in one session. A failed
    ''' selection clears lbl052 instead.
    ''' </summary>
    Private Sub AddProc()

        log(clsSysMst.logLevel.DBG, "AddProc", "追加処理 Start")

        Try
            Select Case True
                '手術名エラーチェック
                Case dgv051BRIVIVEL140F010.CurrentCell Is Nothing OrElse
                     dgv051BRIVIVEL140F010.CurrentCell.ColumnIndex < 0

                    fret = TELREMEX.frmBase.Enum_FormReturn.CANSEL

                    showMsg("E0005")

                    'クリア
                    Me.lbl052BRIVIVEL140F010.Text = Nothing
                Case Else

                    fret = TELREMEX.frmBase.Enum_FormReturn.OK
                    AddReturnOPE_NM()

                    Me.lbl052BRIVIVEL140F010.Text = "追加しました。"

            End Select

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' pTextSelectAll is an Object cast to Boolean, so a value CType cannot convert throws; when
    ''' omitted it is False. Tab 0 focuses txt031 and tab 2 focuses txt045, each selecting its text
    ''' on request; tab 1 focuses dgv037.
    ''' </summary>
    Private Sub SetFocus(Optional ByVal pTextSelectAll As Object = False)

        log(clsSysMst.logLevel.DBG, "SetFocus", "フォーカス処理 Start")

        Try
            Select Case True
                '検索タブを選択時
                Case tab020BRIVIVEL140F010.SelectedIndex = 0

                    Me.txt031BRIVIVEL140F010.Focus()

                    If CType(pTextSelectAll, Boolean) Then
                        Me.txt031BRIVIVEL140F010.SelectAll()

                    End If

                '分類タブを選択時
                Case tab020BRIVIVEL140F010.SelectedIndex = 1

                    Me.dgv037BRIVIVEL140F010.Focus()

                    ' The group grid's default selection is cleared only on the first visit to the
                    ' group tab. pbGrpSelected then stays True, so later visits keep what the user
                    ' picked.
                    If pbGrpSelected = False Then
                        Me.dgv037BRIVIVEL140F010.ClearSelection()
                        pbGrpSelected = True
                    End If

                    '複数文字列検索タブを選択時
                Case tab020BRIVIVEL140F010.SelectedIndex = 2

                    Me.txt045BRIVIVEL140F010.Focus()

                    If CType(pTextSelectAll, Boolean) Then
                        Me.txt045BRIVIVEL140F010.SelectAll()

                    End If

            End Select

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds DataMTM_OPE_NM_CH, the base table for the empty-text and multi-word searches, from
    ''' DataMTM_OPE_NM. It filters first by management division, then by the visible checked
    ''' display-group flags joined with OR, then by NONDSP_FLG unless chk019 is checked.
    ''' </summary>
    Private Sub ChangedDataMTM_OPE_NM()

        log(clsSysMst.logLevel.DBG, "ChangedDataMTM_OPE_NM", "データテーブル変更 Start")

        Try
            Dim iWheCnt As Int32 = 0
            Dim rowsMTM_OPE_NM() As DataRow
            Dim strWhereGrp As String = Nothing

            '管理区分による絞り込み
            Select Case True

                '有効のみ
                Case rdo010BRIVIVEL140F010.Checked
                    rowsMTM_OPE_NM = DataMTM_OPE_NM.Select(MNG_DIV_F)
                    DataMTM_OPE_NM_CH = cliCom.getTableFromRows(DataMTM_OPE_NM, rowsMTM_OPE_NM)

                    '無効のみ
                Case rdo011BRIVIVEL140F010.Checked
                    rowsMTM_OPE_NM = DataMTM_OPE_NM.Select(MNG_DIV_U)
                    DataMTM_OPE_NM_CH = cliCom.getTableFromRows(DataMTM_OPE_NM, rowsMTM_OPE_NM)

                    '無効&有効
                Case rdo012BRIVIVEL140F010.Checked
                    ' Here DataMTM_OPE_NM_CH refers to the same table object as DataMTM_OPE_NM.
                    ' The filtered branches build new tables from the selected rows.
                    DataMTM_OPE_NM_CH = DataMTM_OPE_NM

                Case Else
                    DataMTM_OPE_NM_CH = DataMTM_OPE_NM
            End Select

            '対象データがなければ抜ける
            If DataMTM_OPE_NM_CH.Rows.Count = 0 Then
                Exit Sub
            End If

            ' Unlike setMTM_OPE_NM, the group starts the expression, so the first checked box
            ' opens the parenthesis with no AND, and iWheCnt tells later boxes to join with OR.
            ' Example: boxes 1 and 3 give ( DSP_GRP1_FLG <> 0 OR DSP_GRP3_FLG <> 0 plus ENDSQL.
            If chk014BRIVIVEL140F010.Visible Then
                If chk014BRIVIVEL140F010.Checked Then
                    iWheCnt += 1
                    strWhereGrp = "( DSP_GRP1_FLG <> 0"
                End If
            End If

            If chk015BRIVIVEL140F010.Visible Then
                If chk015BRIVIVEL140F010.Checked Then
                    If iWheCnt <> 0 Then
                        strWhereGrp = strWhereGrp + " OR DSP_GRP2_FLG <> 0"
                    Else
                        iWheCnt += 1
                        strWhereGrp = "( DSP_GRP2_FLG <> 0"
                    End If
                End If
            End If

            If chk016BRIVIVEL140F010.Visible Then
                If chk016BRIVIVEL140F010.Checked Then
                    If iWheCnt <> 0 Then
                        strWhereGrp = strWhereGrp + " OR DSP_GRP3_FLG <> 0"
                    Else
                        iWheCnt += 1
                        strWhereGrp = "( DSP_GRP3_FLG <> 0"
                    End If
                End If
            End If

            If chk017BRIVIVEL140F010.Visible Then
                If chk017BRIVIVEL140F010.Checked Then
                    If iWheCnt <> 0 Then
                        strWhereGrp = strWhereGrp + " OR DSP_GRP4_FLG <> 0"
                    Else
                        iWheCnt += 1
                        strWhereGrp = "( DSP_GRP4_FLG <> 0"
                    End If
                End If
            End If

            If chk018BRIVIVEL140F010.Visible Then
                If chk018BRIVIVEL140F010.Checked Then
                    If iWheCnt <> 0 Then
                        strWhereGrp = strWhereGrp + " OR DSP_GRP5_FLG <> 0"
                    Else
                        iWheCnt += 1
                        strWhereGrp = "( DSP_GRP5_FLG <> 0"
                    End If
                End If
            End If

            If iWheCnt <> 0 Then
                strWhereGrp = strWhereGrp + ENDSQL
            End If

            '非表示分類解除
            If Not chk019BRIVIVEL140F010.Checked Then

                If String.IsNullOrEmpty(strWhereGrp) Then
                    strWhereGrp = NONDSP_FLG
                Else
                    strWhereGrp = strWhereGrp + " AND NONDSP_FLG = 0"
                End If
            End If

            ' With no group box checked and chk019 checked, the division result is kept unchanged.
            If Not String.IsNullOrEmpty(strWhereGrp) Then

                rowsMTM_OPE_NM = DataMTM_OPE_NM_CH.Select(strWhereGrp)
                DataMTM_OPE_NM_CH = cliCom.getTableFromRows(DataMTM_OPE_NM_CH, rowsMTM_OPE_NM)

            End If

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Reads MNG_DIV and then MNG_NO from the grid's current row, finding each cell by the column's
    ''' DataPropertyName rather than its position. It fetches the record through
    ''' clsMTM_OPE_NM.getMTM_OPE_NM_OneRec and appends it to Returnsar. The MNG_DIV loop runs first
    ''' because the lookup needs both keys; if no column is bound to MNG_DIV, _MNG_DIV keeps its
    ''' previous value.
    ''' </summary>
    Private Sub getReturnOPE_NM()

        log(clsSysMst.logLevel.DBG, "getReturnDISEASE", "戻り値用手術名マスタ情報取得 Start")

        Dim clsMTM_OPE_NM As clsMTM_OPE_NM = Nothing

        Dim datMTM_OPE_NM_OneRec As datMTM_OPE_NM_OneRec = Nothing

        Try
            '選択したデータを拾う
            If dgv051BRIVIVEL140F010.CurrentCell Is Nothing OrElse
                   dgv051BRIVIVEL140F010.CurrentCell.ColumnIndex < 0 Then

            Else

                For Each datColumn As DataGridViewColumn In dgv051BRIVIVEL140F010.Columns

                    If datColumn.DataPropertyName = "MNG_DIV" Then

                        _MNG_DIV = CType(dgv051BRIVIVEL140F010.Rows(dgv051BRIVIVEL140F010.CurrentRow.Index).Cells(datColumn.Index).Value, String)

                    End If

                Next

                For Each datColumn As DataGridViewColumn In dgv051BRIVIVEL140F010.Columns

                    If datColumn.DataPropertyName = "MNG_NO" Then

                        ' CType to Int32 throws if the cell is empty or not numeric. The exception
                        ' passes through the Catch up to UpdProc or AddProc.
                        _MNG_NO = CType(dgv051BRIVIVEL140F010.Rows(dgv051BRIVIVEL140F010.CurrentRow.Index).Cells(datColumn.Index).Value, Int32)

                        clsMTM_OPE_NM = New clsMTM_OPE_NM

                        '手術名マスタより情報を取得
                        datMTM_OPE_NM_OneRec = clsMTM_OPE_NM.getMTM_OPE_NM_OneRec(_MNG_DIV, _MNG_NO)

                        '戻り値用変数に入れる
                        Returnsar.Add(datMTM_OPE_NM_OneRec)

                        ' Exit For stops at the first MNG_NO column, so at most one record is
                        ' added per call.
                        Exit For

                    End If

                Next

            End If

        Catch ex As Exception
            Throw
        Finally
            clsMTM_OPE_NM = Nothing
        End Try

    End Sub

End Class
