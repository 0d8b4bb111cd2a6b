' Adds CSV export and key handling for an operation-name master form. For export,
' ChkPrintCondition confirms that DataMTM_OPE_NM_SE has rows, and PutCSV writes the CST_CSV_HEADER
' line followed by one record per DataRow. Each record is built by SetDetailToArray in
' csvItemCommon order, and ConvComma cleans each value. The F3, F7, F10, F11 and F12 overrides
' each call the base handler first, then act according to button visibility or the selected tab.
' EnterProc moves focus between the three grids, or edits according to SearchMode. AddReturnOPE_NM
' reads the current row of dgv051 into _MNG_DIV and _MNG_NO and appends the matching master record
' to Returnsar.
Option Explicit On

Imports TELREMEX

Partial Public Class BRIVIVEL140F010
    Inherits BRIVIVEL000F010

#Region "定数定義"

    '>>>2010/01/26
    '(重複: BRIVIVEL140F010.vb に同じ定数) Private Const CST_CSV_HEADER As String = "管理記号,管理番号,ICD9CM,手術等漢字,手術等カナ,大分類コード,中分類コード,３桁分類コード,レセ電算コード,Ｋコード,非表示フラグ,表示分類フラグ１,表示分類フラグ２,表示分類フラグ３,表示分類フラグ４,表示分類フラグ５"
    '<<<2010/01/26

#End Region

#Region "変数宣言"

#End Region

#Region "プロパティ定義"
#End Region

#Region "DataTableクラス"
#End Region

    '>>>2010/06/05
#Region "ENUM列挙体"
    ''' <summary>
    ''' EnterProc compares SearchMode against these values to choose update processing, add
    ''' processing, or no action.
    ''' </summary>
    Private Enum Enum_Mode
        EXTRACTION = 0                  '一覧表示
        NORMAL = 1                      '通常検索
        KANZI_SEARCH = 2                '漢字検索
        ADDITION = 3                    '追加
    End Enum
#End Region

    '<<<2010/06/05

#Region "戻り値用ARRAY"
#End Region

#Region "Functionクラス"

#Region "行選択のモードチェンジイベント処理"

    '*************************************************************************************
    '	機能：　戻り値用手術名マスタ情報追加処理
    '	引数：　なし
    '	戻値：　なし
    '	備考：　
    '*************************************************************************************
    Private Sub AddReturnOPE_NM()
        Call log(clsSysMst.logLevel.NRM, "AddReturnDISEASE", "戻り値用手術名マスタ情報追加 Start")

        Dim wTblOPE_NM As clsMTM_OPE_NM = Nothing
        Dim wDatCol As DataGridViewColumn
        Dim wRec As datMTM_OPE_NM_OneRec = Nothing

        Try
            Dim sar As ArrayList = New ArrayList
            ' Continues only when dgv051 has a current cell with a non-negative column index;
            ' otherwise it returns without touching _MNG_DIV, _MNG_NO or Returnsar.
            If dgv051BRIVIVEL140F010.CurrentCell IsNot Nothing AndAlso dgv051BRIVIVEL140F010.CurrentCell.ColumnIndex >= 0 Then
            Else
                Exit Sub
            End If

            '手術名マスタプロパティ取得
            For Each wDatCol In dgv051BRIVIVEL140F010.Columns
                ' This loop does not exit early, so if several columns are bound to MNG_DIV, the
                ' last one wins; _MNG_DIV must be set here before the second loop uses it as a
                ' lookup key.
                If wDatCol.DataPropertyName = "MNG_DIV" Then
                    _MNG_DIV = CStr(dgv051BRIVIVEL140F010.Rows(dgv051BRIVIVEL140F010.CurrentRow.Index).Cells(wDatCol.Index).Value)
                End If
            Next

            For Each wDatCol In dgv051BRIVIVEL140F010.Columns
                If wDatCol.DataPropertyName = "MNG_NO" Then
                    ' CInt throws if the cell holds a value that cannot be converted to an
                    ' integer, such as DBNull; the Catch below rethrows it to the caller.
                    _MNG_NO = CInt(dgv051BRIVIVEL140F010.Rows(dgv051BRIVIVEL140F010.CurrentRow.Index).Cells(wDatCol.Index).Value)
                    wTblOPE_NM = New clsMTM_OPE_NM
                    wRec = wTblOPE_NM.getMTM_OPE_NM_OneRec(_MNG_DIV, _MNG_NO)
                    ' Exit For stops at the first column bound to MNG_NO, so each call appends at
                    ' most one record to Returnsar.
                    Returnsar.Add(wRec)
                    Exit For
                End If
            Next
        Catch ex As Exception
            Throw
        Finally
            wTblOPE_NM = Nothing
        End Try
    End Sub

#End Region

#Region "CSV出力機能"

#Region "CSV出力条件チェック"

    '*************************************************************************************
    '	機能：　CSV出力条件チェック
    '	引数：　なし
    '	戻値：　True:データ有り	False:データ無し
    '	備考：　
    '*************************************************************************************
    Private Function ChkPrintCondition() As Boolean
        Call log(clsSysMst.logLevel.NRM, "ChkPrintCondition", "出力条件のチェック")

        Dim rtn As Boolean = False

        Try
            ' True only when the table exists and has at least one row; a Nothing table and an
            ' empty table both give False.
            If Not DataMTM_OPE_NM_SE Is Nothing Then
                If DataMTM_OPE_NM_SE.Rows.Count = 0 Then
                    rtn = False
                Else
                    rtn = True
                End If
            Else
                rtn = False
            End If
        Catch ex As Exception
            Throw
        End Try

        Return rtn

    End Function

#End Region

#Region "CSV出力機能"

#Region "CSVデータをファイルに書き込む"

    '*************************************************************************************
    '	機能：　CSVデータをファイルに書き込む
    '	引数：　ARG1 - (I) CSVファイルのパス (ファイル名を含むFillパス)
    '           ARG2 - (I) CSVファイル名
    '           ARG3 - (I) CSV出力するDadaTable
    '	戻値：　True - 書込み成功、False - 書込み失敗
    '	機能：　
    '*************************************************************************************
    Private Function PutCSV(ByVal pFilePath As String _
                          , ByVal pFileNm As String _
                          , ByVal dtCsvData As DataTable) As Boolean

        Call log(clsSysMst.logLevel.NRM, "PutCSV", "CSV出力")

        Dim ret As Boolean = False

        Dim arData As ArrayList = Nothing
        Dim arDetail As ArrayList = Nothing
        Dim clsCSV As clsCSV = Nothing     'CSVクラス

        Try
            '---------------------------------------------------------
            ' 取得内容を配列に移し変える
            '---------------------------------------------------------
            arData = New ArrayList
            clsCSV = New clsCSV(pFileNm, pFilePath)

            '既存のファイルが存在する場合は削除する
            If clsCSV.chkFileFind = True Then

                ' If a file with this name already exists, the user is asked to confirm
                ' overwriting. Yes deletes it. Any other answer jumps to PutCSV_END with ret set
                ' to True, so declining is reported to the caller as success, not failure. The
                ' Finally block still runs on that jump and disposes clsCSV.
                If Me.confMsg("Q0001", New String() {"同じ名前のファイルが存在します。置き換えますが", Nothing}) = MsgBoxResult.Yes Then
                    If clsCSV.chkFileFind = True Then
                        clsCSV.delFile()
                    End If
                Else
                    ret = True
                    GoTo PutCSV_END
                End If
            End If

            ' Processes pending window messages, such as repainting after the confirmation dialog
            ' closes, before the write begins.
            Application.DoEvents()

            'CSV出力
            clsCSV.putCSV(Split(CST_CSV_HEADER, ","))

            ' Each row gets its own ArrayList of field strings. A shallow Clone is what gets
            ' stored, so the Clear on arDetail below leaves the stored copy intact; storing
            ' arDetail itself would leave an empty list in arData.
            For Each dRow As DataRow In dtCsvData.Rows
                ' 取得内容を配列に移し変える
                arDetail = New ArrayList
                SetDetailToArray(dRow, arDetail)
                arData.Add(arDetail.Clone)
                arDetail.Clear()
                arDetail = Nothing
            Next

            ' Detail records are written in a single call after the header line, so the header is
            ' always the first line of the file.
            clsCSV.putCSV_Array(arData)

            'メッセージ表示(T0006が上手く表示されないため)
            Me.showMsg("I0006", New String() {"データ抽出", Nothing})

            ' Reached only after the write and the completion message have both succeeded; an
            ' exception skips it and propagates.
            ret = True

        Catch ex As Exception
            Throw
        Finally
            '>>>2009/12/10
            If arData IsNot Nothing Then
                ' This cleanup runs on every path: success, the declined-overwrite jump, and
                ' rethrown exceptions, so the CSV object is always disposed.
                arData.Clear()
            End If

            If arDetail IsNot Nothing Then
                arDetail.Clear()
            End If
            If clsCSV IsNot Nothing Then
                clsCSV.Dispose()
                clsCSV = Nothing
            End If
            '<<<2009/12/10
            arData = Nothing
            arDetail = Nothing
        End Try

PutCSV_END:
        Return ret

    End Function

#End Region

#Region "CSVデータを一覧にセットする"

    '*************************************************************************************
    '	機能：　CSVデータをフォームオブジェクトに変換する
    '	引数：　PAR1 - (I) 一覧表示のデータセット。
    '	戻値：　なし
    '	機能：　
    '*************************************************************************************
    Private Sub SetDetailToArray(ByVal pDataRow As DataRow, ByRef pArData As ArrayList)
        Call log(clsSysMst.logLevel.NRM, "SetDetailToArray", "明細を配列に設定")

        Try
            With pDataRow
                ' Output field order follows csvItemCommon: each entry selects one field of the
                ' row, and its text is passed through ConvComma before being appended to the
                ' caller's list.
                For lngCnt As Integer = 0 To csvItemCommon.Length - 1
                    pArData.Add(ConvComma(.Item(csvItemCommon(lngCnt)).ToString))
                Next
            End With
        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region


    '*************************************************************************************
    '	機能：　カンマをアンダーバーに変換する
    '	引数：　PAR1 - (I) 変換する文字列
    '	戻値：　変換後の文字列
    '	機能：　
    '*************************************************************************************
    Private Function ConvComma(ByVal pPrevString As String) As String
        Call log(clsSysMst.logLevel.NRM, "ConvComma", "カンマをアンダーバーに変更")

        Dim ret As String = String.Empty

        Try
            ' Example: "A,B" becomes "A_B", so no field value can add an extra column to the
            ' comma-separated line.
            ret = pPrevString.Replace(",", "_")
        Catch ex As Exception
            Throw
        End Try

        Return ret

    End Function

#End Region

#End Region

#End Region

#Region "Subクラス"

#Region "キー押下処理"

#Region "ファンクションキー"

    '*************************************************************************************
    '	機能	ファンクションキーF3用プロシージャ　* OVERRIDES *
    '	引数　I/O　型　　説明
    '           IN	KeyCodeConstants	F1〜F12の定数
    '           IN	Boolean          	シフト引数
    '	戻値　True-F3キー処理実行 False-F3キー処理未実行
    '	機能
    '*************************************************************************************
    Public Overrides Function F3KeyProc() As Boolean
        ' When btn008BRIVIVEL140F010 is hidden, F3 returns False without calling the base handler;
        ' otherwise it runs add processing, then SetFocus(True).
        F3KeyProc = False
        If btn008BRIVIVEL140F010.Visible = False Then Return F3KeyProc

        Call log(clsSysMst.logLevel.DBG, "F3KeyProc", "Ｆ３キー押下 Start")

        Try
            MyBase.F3KeyProc()
            Call AddProc()

            Call SetFocus(True)

            F3KeyProc = True
        Catch ex As Exception
            Throw
        End Try

    End Function

    '*************************************************************************************
    '	機能	ファンクションキーF7用プロシージャ。　* OVERRIDES *
    '	引数　I/O　型　　説明
    '           IN	KeyCodeConstants	F1〜F12の定数
    '           IN	Boolean          	シフト引数
    '	戻値　True-F7キー処理実行 False-F7キー処理未実行
    '	機能
    '*************************************************************************************
    Public Overrides Function F7KeyProc() As Boolean
        ' Gated on the visibility of btn004BRIVIVEL000F010 in the same way; when shown, runs
        ' update processing and returns True.
        F7KeyProc = False
        If btn004BRIVIVEL000F010.Visible = False Then Return F7KeyProc

        Call log(clsSysMst.logLevel.DBG, "F7KeyProc", "Ｆ７キー押下 Start")

        Try
            MyBase.F7KeyProc()

            Call UpdProc()

            F7KeyProc = True
        Catch ex As Exception
            Throw
        End Try

    End Function

    '*************************************************************************************
    '	機能	ファンクションキーF10用プロシージャ　* OVERRIDES *
    '	引数　I/O　型　　説明
    '           IN	KeyCodeConstants	F1〜F12の定数
    '           IN	Boolean          	シフト引数
    '	戻値　True-F10キー処理実行 False-F10キー処理未実行
    '	機能
    '*************************************************************************************
    Public Overrides Function F10KeyProc() As Boolean
        F10KeyProc = False
        Call log(clsSysMst.logLevel.DBG, "F10KeyProc", "Ｆ１０キー押下 Start")

        Try
            MyBase.F10KeyProc()

            '>>>2010/01/26
            Select Case True
                Case tab020BRIVIVEL140F010.SelectedIndex = 0
                    tab020BRIVIVEL140F010.SelectedIndex = 1
                Case tab020BRIVIVEL140F010.SelectedIndex = 1
                    tab020BRIVIVEL140F010.SelectedIndex = 2
                Case tab020BRIVIVEL140F010.SelectedIndex = 2
                    tab020BRIVIVEL140F010.SelectedIndex = 0
            End Select

            Call SetFocus(False)
            '<<<2010/01/26

            F10KeyProc = True
        Catch ex As Exception
            Throw
        End Try

    End Function

    '*************************************************************************************
    '	機能	ファンクションキーF12用プロシージャ　* OVERRIDES *
    '	引数　I/O　型　　説明
    '           IN	KeyCodeConstants	F1〜F12の定数
    '           IN	Boolean          	シフト引数
    '	戻値　True-F12キー処理実行 False-F12キー処理未実行
    '	機能
    '*************************************************************************************
    Public Overrides Function F12KeyProc() As Boolean
        Call log(clsSysMst.logLevel.DBG, "F12KeyProc", "Ｆ１２キー押下 Start")

        Try
            MyBase.F12KeyProc()

            ' With AutoValidate disabled, moving focus away from a control does not trigger its
            ' validation while EndProc runs.
            Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
            EndProc()

            F12KeyProc = True
        Catch ex As Exception
            Throw
        End Try

    End Function

    '*************************************************************************************
    '	機能	ファンクションキーF11用プロシージャ　* OVERRIDES *
    '	引数　I/O　型　　説明
    '           IN	KeyCodeConstants	F1〜F12の定数
    '           IN	Boolean          	シフト引数
    '	戻値　True-F12キー処理実行 False-F11キー処理未実行
    '	機能
    '*************************************************************************************
    Public Overrides Function F11KeyProc() As Boolean
        Call log(clsSysMst.logLevel.DBG, "F11KeyProc", "Ｆ１１キー押下 Start")

        Try
            MyBase.F11KeyProc()

            '>>>2010/01/26
            Select Case True
                Case (tab020BRIVIVEL140F010.SelectedIndex = 0)
                    SearchProc()            '一覧表示
                Case (tab020BRIVIVEL140F010.SelectedIndex = 1)
                Case (tab020BRIVIVEL140F010.SelectedIndex = 2)
                    SearchProc1()           '漢字検索
            End Select
            '<<<2010/01/26

            F11KeyProc = True
        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "エンターキー"

    '*************************************************************************************
    '	機能	Enterキーによるフォーカス移動処理
    '	引数　I/O　型　　説明
    '	戻値　True-Enterキー処理実行 False-Enterキー処理未実行
    '	機能	Enterキー押下時のフォーカス移動を行う
    '*************************************************************************************
    Public Overrides Function EnterProc() As Boolean
        Call log(clsSysMst.logLevel.DBG, "EnterProc", "ＥＮＴＥＲキー押下 Start")

        Try
            ' Enter moves focus dgv037 → dgv038 → dgv051 and selects the target grid's current
            ' row. If the target has no current row, focus stays put and the function returns its
            ' default False.
            Select Case True
                '一覧テーブル
                Case Me.ActiveControl.Name = dgv037BRIVIVEL140F010.Name

                    If Not dgv038BRIVIVEL140F010.CurrentRow Is Nothing Then
                        dgv038BRIVIVEL140F010.Focus()
                        dgv038BRIVIVEL140F010.CurrentRow.Selected = True
                    End If
                Case Me.ActiveControl.Name = dgv038BRIVIVEL140F010.Name
                    If Not dgv051BRIVIVEL140F010.CurrentRow Is Nothing Then
                        dgv051BRIVIVEL140F010.Focus()
                        dgv051BRIVIVEL140F010.CurrentRow.Selected = True
                    End If
                Case Me.ActiveControl.Name = dgv051BRIVIVEL140F010.Name
                    '>>>2010/01/26
                    If dgv051BRIVIVEL140F010.CurrentCell IsNot Nothing AndAlso dgv051BRIVIVEL140F010.CurrentCell.ColumnIndex >= 0 Then
                    Else
                        Return MyBase.EnterProc()
                    End If


                    ' NORMAL and KANZI_SEARCH both run update processing, ADDITION runs add
                    ' processing, and EXTRACTION does nothing. Whatever the mode, SetFocus(True)
                    ' follows and True is returned.
                    Select Case True
                        Case SearchMode = Enum_Mode.NORMAL
                            Call UpdProc()                  '通常検索モード→修正
                        Case SearchMode = Enum_Mode.KANZI_SEARCH
                            Call UpdProc()                  '漢字検索モード→修正
                        Case SearchMode = Enum_Mode.ADDITION
                            Call AddProc()                  '追加モード→追加
                        Case SearchMode = Enum_Mode.EXTRACTION
                    End Select
                    '<<<2010/01/26
                    Call SetFocus(True)
                    EnterProc = True

                ' Enter on any other active control is left entirely to the base class.
                Case Else
                    Return MyBase.EnterProc()
            End Select
        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#End Region

#End Region

End Class
