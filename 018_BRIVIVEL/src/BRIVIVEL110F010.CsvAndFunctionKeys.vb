' Exports a DataTable to a CSV file and handles the form's function keys and the Enter key. PutCSV
' writes the CST_CSV_HEADER line first, then one line per row; SetDetailToArray builds each line
' from the columns named in csvItemCommon and passes every value through ConvComma. Each key
' override calls the base handler first and then does the screen's own work. F11 and F10 depend on
' the selected tab. Enter depends on the active grid and on SearchMode.
Imports TELREMEX.clsSysMst

Partial Public Class BRIVIVEL110F010
    Inherits BRIVIVEL.BRIVIVEL000F010

#Region "定数定義"
    '(重複: BRIVIVEL110F010.vb に同じ定数) Private Const CST_CSV_HEADER As String = _
    '    "管理記号,管理番号,院内病名コード,ＩＣＤ１０,大分類コード,中分類コード,小分類コード,病名表記,病名表記カナ,レセ電算コード,非表示フラグ,表示分類フラグ１,表示分類フラグ２,表示分類フラグ３,表示分類フラグ４,表示分類フラグ５,略称"
#End Region '定数定義

#Region "変数定義"
#End Region '変数定義

    ''' <summary>出力処理モード</summary>
    Private Enum Enum_Mode
        ''' <summary>
        ''' These values are compared with SearchMode in EnterProc. NORMAL and KANZI_SEARCH both
        ''' lead to UpdProc, ADDITION leads to AddProc, and EXTRACTION does nothing there.
        ''' </summary>
        EXTRACTION      '項目出力
        NORMAL          '通常
        KANZI_SEARCH    '漢字検索
        ADDITION        '追加モード
    End Enum

#Region "PROTECTED処理"

    ''' <summary>
    ''' ＣＳＶファイル出力処理処理
    ''' </summary>
    ''' <param name="pFilePath"></param>
    ''' <param name="pFileNm"></param>
    ''' <param name="dtCsvData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function PutCSV(ByVal pFilePath As String, ByVal pFileNm As String, ByVal dtCsvData As DataTable) As Boolean

        log(logLevel.DBG, "PutCSV", "CSV出力")

        ' The result becomes True both after a write and when the user declines to overwrite.
        ' Exceptions are rethrown, so a caller cannot tell a cancel from a completed export.
        Dim pResult As Boolean = False
        Dim pArAll As ArrayList = Nothing '返却配列
        Dim pArDetail As ArrayList = Nothing '返却配列

        Try
            'パラメータアレイ
            pArAll = New ArrayList
            ' The Using block disposes the CSV writer on every exit, including Exit Try and a
            ' rethrown exception.
            Using pCsv As New clsCSV(pFileNm, pFilePath)

                '出力先のファイルが存在したら消す
                If pCsv.chkFileFind Then
                    ' If an existing file is kept, nothing is written, and Exit Try still passes
                    ' through Finally.
                    If (Me.confMsg("Q0001", New String() {"同じ名前のファイルが存在します。置き換えますが", Nothing}) = MsgBoxResult.Yes) Then
                        ' The file is checked again after the dialog, so delFile is called only if
                        ' the file still exists.
                        If pCsv.chkFileFind Then
                            pCsv.delFile()
                        End If
                    Else
                        pResult = True
                        Exit Try

                    End If
                End If


                '----------------------------------------------

                System.Windows.Forms.Application.DoEvents()

                ' ヘッダ項目をCSV出力
                pCsv.putCSV(Split(CST_CSV_HEADER, ","))

                ' Each DataRow becomes one ArrayList of strings. pArAll ends up as a list of rows,
                ' and putCSV_Array writes them in one call after the header.
                For Each drRow As DataRow In dtCsvData.Rows
                    pArDetail = New ArrayList

                    'CSV出力
                    SetDetailToArray(drRow, pArDetail)

                    ' A clone is stored because the next line clears pArDetail. Without the clone,
                    ' every stored row would be empty.
                    pArAll.Add(pArDetail.Clone())
                    pArDetail.Clear()
                    pArDetail = Nothing
                Next

                pCsv.putCSV_Array(pArAll)


                'CSV出力後メッセージ
                showMsg("I0006", New String() {"データ抽出", Nothing})


                pResult = True

            End Using

        Catch ex As Exception

            Throw

        Finally
            ' Both lists are emptied on every path, including a cancelled overwrite and a thrown
            ' error.
            If pArAll IsNot Nothing Then
                pArAll.Clear()
            End If
            If pArDetail IsNot Nothing Then
                pArDetail.Clear()
            End If

            pArAll = Nothing '返却配列
            pArDetail = Nothing '返却配列

        End Try

        Return pResult
    End Function

    ''' <summary>
    ''' 配列に明細を設定する
    ''' </summary>
    ''' <param name="pDataRow"></param>
    ''' <param name="pArData"></param>
    ''' <remarks></remarks>
    Private Sub SetDetailToArray(ByVal pDataRow As DataRow, ByRef pArData As ArrayList)

        log(logLevel.DBG, "SetDetailToArray", "明細を配列に設定")

        Dim i As Integer

        Try

            With pDataRow

                ' ボディー項目をCSV出力
                For i = 0 To csvItemCommon.Length - 1
                    'カンマをアンダーバーに変更
                    pArData.Add(ConvComma(.Item(csvItemCommon(i)).ToString))
                Next

            End With

        Catch ex As Exception

            Throw

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' カンマをアンダーバーに変換
    ''' </summary>
    ''' <param name="pPrevString"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ConvComma(ByVal pPrevString As String) As String

        log(logLevel.DBG, "ConvComma", "カンマをアンダーバーに変更")

        ConvComma = String.Empty

        Try

            ' For example, "A,B" becomes "A_B". A DBNull cell reaches this method as an empty
            ' string through ToString and comes back unchanged.
            ConvComma = pPrevString.Replace(",", "_")

        Catch ex As Exception

            Throw
        End Try

    End Function

    ''' <summary>
    '''Ｆ３キー押下時動作
    ''' </summary>
    ''' <returns></returns>
    Public Overrides Function F3KeyProc() As Boolean

        ' When the add button is hidden, False is returned before the base handler runs. The key
        ' is then reported as not handled and no add takes place.
        If Not btn006BRIVIVEL110F010.Visible Then

            Return False
        End If

        log(logLevel.NRM, "F3KeyProc", "Ｆ３キー押下 Start")

        Try
            MyBase.F3KeyProc()

            '情報の追加処理
            AddProc()

            SetFocus(True)

        Catch ex As Exception

            Throw

        End Try

        Return True 'このがめんでデフォルトの動作を行うため

    End Function

    ''' <summary>
    ''' Ｆ７キー押下時動作
    ''' </summary>
    ''' <returns></returns>
    Public Overrides Function F7KeyProc() As Boolean

        ' Update runs only while btn004BRIVIVEL000F010 is visible; otherwise the base handler is
        ' skipped and False is returned.
        If Not btn004BRIVIVEL000F010.Visible Then

            Return False
        End If

        log(logLevel.NRM, "F7KeyProc", "Ｆ７キー押下 Start")

        Try
            MyBase.F7KeyProc()


            UpdProc()

        Catch ex As Exception

            Throw

        End Try

        Return True

    End Function

    ''' <summary>
    ''' Ｆ１０キー押下時動作
    ''' </summary>
    ''' <returns></returns>
    Public Overrides Function F10KeyProc() As Boolean

        log(logLevel.NRM, "F10KeyProc", "Ｆ１０キー押下 Start")

        Try

            MyBase.F10KeyProc()

            ' Tabs cycle 0 to 1, 1 to 2, 2 to 3, and 3 back to 0. Any other index, such as -1 with
            ' no tab selected, is left unchanged.
            Select Case True

                Case (tab018BRIVIVEL110F010.SelectedIndex = 0)

                    tab018BRIVIVEL110F010.SelectedIndex = 1

                Case (tab018BRIVIVEL110F010.SelectedIndex = 1)

                    tab018BRIVIVEL110F010.SelectedIndex = 2

                Case (tab018BRIVIVEL110F010.SelectedIndex = 2)

                    tab018BRIVIVEL110F010.SelectedIndex = 3

                Case (tab018BRIVIVEL110F010.SelectedIndex = 3)

                    tab018BRIVIVEL110F010.SelectedIndex = 0

            End Select

        Catch ex As Exception

            Throw

        End Try

        Return True 'このがめんでデフォルトの動作を行うため

    End Function

    ''' <summary>
    ''' Ｆ１２キー押下時動作
    ''' </summary>
    ''' <returns></returns>
    Public Overrides Function F12KeyProc() As Boolean

        log(logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下 Start")
        Try
            MyBase.F12KeyProc()
            ' Validation is switched off before EndProc, so a focused control that fails
            ' validation does not keep the form from closing.
            Me.AutoValidate = Windows.Forms.AutoValidate.Disable

            '終了処理
            EndProc()

        Catch ex As Exception

            Throw

        End Try

        Return True 'このがめんでデフォルトの動作を行うため

    End Function

    ''' <summary>
    ''' Ｆ１１キー押下時動作
    ''' </summary>
    ''' <returns></returns>
    Public Overrides Function F11KeyProc() As Boolean

        log(logLevel.NRM, "F11KeyProc", "Ｆ１１キー押下 Start")

        Try
            MyBase.F11KeyProc()

            Select Case True

                Case (tab018BRIVIVEL110F010.SelectedIndex = 0)

                    '項目一覧
                    SearchProc()


                ' Tab 1 has no search, so F11 on that tab only runs the base handler and returns
                ' True.
                Case (tab018BRIVIVEL110F010.SelectedIndex = 1)

                    '処方一覧
                    Exit Select


                Case (tab018BRIVIVEL110F010.SelectedIndex = 2)

                    '検体一覧
                    SearchProc1()

                Case (tab018BRIVIVEL110F010.SelectedIndex = 3)

                    'ファイリング一覧
                    SearchProc2()

            End Select

        Catch ex As Exception

            Throw

        End Try

        Return True 'このがめんでデフォルトの動作を行うため

    End Function

    ''' <summary>
    ''' ＥＮＴＥＲキー押下時動作
    ''' </summary>
    ''' <returns></returns>
    Public Overrides Function EnterProc() As Boolean

        log(logLevel.NRM, "EnterProc", "ＥＮＴＥＲキー押下 Start")

        Try

            Select Case True

                ' Enter moves focus from grid dgv035 to dgv036 to dgv059, and from dgv046 straight
                ' to dgv059. The target row is selected only when the target grid has a current
                ' row.
                Case (Me.ActiveControl.Name = dgv035BRIVIVEL110F010.Name)

                    If Not dgv036BRIVIVEL110F010.CurrentRow Is Nothing Then
                        dgv036BRIVIVEL110F010.Focus()
                        dgv036BRIVIVEL110F010.CurrentRow.Selected = True
                    End If

                Case (Me.ActiveControl.Name = dgv036BRIVIVEL110F010.Name)

                    If Not dgv059BRIVIVEL110F010.CurrentRow Is Nothing Then
                        dgv059BRIVIVEL110F010.Focus()
                        dgv059BRIVIVEL110F010.CurrentRow.Selected = True
                    End If

                Case (Me.ActiveControl.Name = dgv046BRIVIVEL110F010.Name)

                    dgv059BRIVIVEL110F010.Focus()

                Case (Me.ActiveControl.Name = dgv059BRIVIVEL110F010.Name)

                    '編集中はフォーカス動作
                    If dgv059BRIVIVEL110F010.CurrentCell Is Nothing OrElse dgv059BRIVIVEL110F010.CurrentCell.ColumnIndex < 0 Then
                        Return MyBase.EnterProc()
                    End If

                    'F7登録
                    Select Case True

                        ' NORMAL and KANZI_SEARCH both save through UpdProc, which is the same
                        ' action as F7.
                        Case (SearchMode = Enum_Mode.NORMAL)
                            UpdProc()

                        Case (SearchMode = Enum_Mode.KANZI_SEARCH)
                            UpdProc()

                        ' ADDITION saves through AddProc, which is the same action as F3.
                        Case (SearchMode = Enum_Mode.ADDITION)
                            'F3追加
                            AddProc()

                        Case (SearchMode = Enum_Mode.EXTRACTION)
                            ' Nothing

                    End Select

                    ' After any of these modes, including EXTRACTION, SetFocus(True) runs and True
                    ' is returned, so base Enter handling does not happen for dgv059.
                    SetFocus(True)

                    Return True 'このがめんでデフォルトの動作を行うため

                Case Else
                    ' Any other active control gets the base Enter behaviour and its result.
                    Return MyBase.EnterProc()

            End Select

        Catch ex As Exception

            Throw
        End Try

    End Function

#End Region 'PROTECTED処理

End Class
