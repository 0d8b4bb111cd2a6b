' Shows a checkable list of one search's results together with questionnaire columns, on top of
' the MSR000F020 list form. The constructor stores the search number and points the inherited
' dgvList at this form's grid. Header setup renames one column from an environment setting and
' links 132 questionnaire columns to item codes read from MTM_ASST1_ITM. The Output and Update
' buttons open MSR100F020 or MSR100F030 with that same grid once the check-state test passes.
' NonExecClm extends the base list of columns by one, and getDataCnt supplies the row count for
' the list.
Imports TELREMEX
Imports MRP
Partial Public Class MSR100F010
    Inherits MSR000F020

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pSearchNo">検索番号</param>
    ''' <remarks>
    ''' </remarks>
    Public Sub New(ByVal pSearchNo As Integer)

        InitializeComponent()

        ' Kept on the form for later data access; the count query's @USER_CD and @SEARCH_NO
        ' placeholders are filled in later by setSearchDbParam, not here.
        Me.pSearchNo = pSearchNo
        ' Inherited members that work through dgvList then act on this form's grid, and this same
        ' grid object is what both button handlers pass to the next form.
        Me.dgvList = dgv001MSR100F010

    End Sub
#End Region

#Region "ボタン「出力」 クリック時の処理"
    ''' <summary>
    ''' ボタン「出力」 クリック時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn006MSR000F020_Click(ByVal sender As System.Object,
                                       ByVal e As System.EventArgs) Handles btn006MSR000F020.Click
        ' Logged at the normal level, unlike the debug-level logging in the data methods below.
        log(logLevel.NRM, "btn006MSR000F020_Click",
                           "出力ボタンクリック START")
        ' Declared outside Try so that Finally can reach it whether or not the form was created.
        Dim objForm As MSR100F020
        Try
            ' The wait cursor is set before the check so it covers the whole step; Finally puts
            ' back the default cursor even when an exception is thrown.
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' The next form opens only when chkGridCnt with CHK_ON returns True; on False the
            ' handler just ends and restores the cursor.
            If chkGridCnt(MSR000F020.ENUM_CHKSELECT.CHK_ON) = True Then
                ' The grid object itself is passed, not a copy of selected rows, so the next form
                ' reads the current grid contents.
                objForm = New MSR100F020(dgvList)

                'ソースボタン遷移処理
                nextForm(objForm)
            End If

        Catch ex As Exception
            ' Exceptions are handed to ErrorProc instead of rethrown, so an error stops at this
            ' click handler.
            ErrorProc(ex, True)
        Finally
            ' Only the local reference is cleared; the form object is not disposed here.
            objForm = Nothing
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
#End Region

#Region "ボタン「更新」 クリック時の処理"
    ''' <summary>
    ''' ボタン「更新」 クリック時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn007MSR000F020_Click(ByVal sender As System.Object,
                                       ByVal e As System.EventArgs) Handles btn007MSR000F020.Click
        ' Same flow as the Output button, but the form opened is MSR100F030.
        log(logLevel.NRM, "btn007MSR000F020_Click",
                           "更新ボタンクリック START")
        Dim objForm As MSR100F030
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' As with Output, nothing opens unless chkGridCnt with CHK_ON returns True.
            If chkGridCnt(MSR000F020.ENUM_CHKSELECT.CHK_ON) = True Then
                objForm = New MSR100F030(dgvList)

                'ソースボタン遷移処理
                nextForm(objForm)
            End If

        Catch ex As Exception
            ' Errors end at ErrorProc here as well, so a failed Update click does not propagate.
            ErrorProc(ex, True)
        Finally
            objForm = Nothing
            ' Restored in Finally so the cursor does not stay on wait after a failure.
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
#End Region

#Region "一覧ヘッダ情報設定処理実行"

    ''' <summary>
    ''' 一覧ヘッダ項目を設定する。
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overloads Overrides Sub setListHeader()
        ' Logged at debug level, so it appears only when that level is enabled.
        log(logLevel.DBG, "setListHeader",
            "一覧ヘッダ項目の変更 START")

        ' The rename is inside the same Try as the questionnaire setup, so a failure here skips
        ' the questionnaire headers as well.
        Try
            '項目の変更'
            setListHeader(c20001MSR100F010.Name, ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001))

            ' Keys are three-digit, zero-padded strings and values are grid column names;
            ' Hashtable.Add throws on a repeated key, so each code must appear only once.
            Dim aryAddItem As New Hashtable
            Try

                'アンケート項目を追加'
                aryAddItem.Add("001", c31001MSR100F010.Name)
                ' Column names follow the code: code 001 maps to c31001, 002 to c32001, and so on
                ' up to c99001 for code 069.
                aryAddItem.Add("002", c32001MSR100F010.Name)
                aryAddItem.Add("003", c33001MSR100F010.Name)
                aryAddItem.Add("004", c34001MSR100F010.Name)
                aryAddItem.Add("005", c35001MSR100F010.Name)
                aryAddItem.Add("006", c36001MSR100F010.Name)
                aryAddItem.Add("007", c37001MSR100F010.Name)
                aryAddItem.Add("008", c38001MSR100F010.Name)
                aryAddItem.Add("009", c39001MSR100F010.Name)
                aryAddItem.Add("010", c40001MSR100F010.Name)
                aryAddItem.Add("011", c41001MSR100F010.Name)
                aryAddItem.Add("012", c42001MSR100F010.Name)
                aryAddItem.Add("013", c43001MSR100F010.Name)
                aryAddItem.Add("014", c44001MSR100F010.Name)
                aryAddItem.Add("015", c45001MSR100F010.Name)
                aryAddItem.Add("016", c46001MSR100F010.Name)
                aryAddItem.Add("017", c47001MSR100F010.Name)
                aryAddItem.Add("018", c48001MSR100F010.Name)
                aryAddItem.Add("019", c49001MSR100F010.Name)
                aryAddItem.Add("020", c50001MSR100F010.Name)
                aryAddItem.Add("021", c51001MSR100F010.Name)
                aryAddItem.Add("022", c52001MSR100F010.Name)
                aryAddItem.Add("023", c53001MSR100F010.Name)
                aryAddItem.Add("024", c54001MSR100F010.Name)
                aryAddItem.Add("025", c55001MSR100F010.Name)
                aryAddItem.Add("026", c56001MSR100F010.Name)
                aryAddItem.Add("027", c57001MSR100F010.Name)
                aryAddItem.Add("028", c58001MSR100F010.Name)
                aryAddItem.Add("029", c59001MSR100F010.Name)
                aryAddItem.Add("030", c60001MSR100F010.Name)
                aryAddItem.Add("031", c61001MSR100F010.Name)
                aryAddItem.Add("032", c62001MSR100F010.Name)
                aryAddItem.Add("033", c63001MSR100F010.Name)
                aryAddItem.Add("034", c64001MSR100F010.Name)
                aryAddItem.Add("035", c65001MSR100F010.Name)
                aryAddItem.Add("036", c66001MSR100F010.Name)
                aryAddItem.Add("037", c67001MSR100F010.Name)
                aryAddItem.Add("038", c68001MSR100F010.Name)
                aryAddItem.Add("039", c69001MSR100F010.Name)
                aryAddItem.Add("040", c70001MSR100F010.Name)
                aryAddItem.Add("041", c71001MSR100F010.Name)
                aryAddItem.Add("042", c72001MSR100F010.Name)
                aryAddItem.Add("043", c73001MSR100F010.Name)
                aryAddItem.Add("044", c74001MSR100F010.Name)
                aryAddItem.Add("045", c75001MSR100F010.Name)
                aryAddItem.Add("046", c76001MSR100F010.Name)
                aryAddItem.Add("047", c77001MSR100F010.Name)
                aryAddItem.Add("048", c78001MSR100F010.Name)
                aryAddItem.Add("049", c79001MSR100F010.Name)
                aryAddItem.Add("050", c80001MSR100F010.Name)
                aryAddItem.Add("051", c81001MSR100F010.Name)
                aryAddItem.Add("052", c82001MSR100F010.Name)
                aryAddItem.Add("053", c83001MSR100F010.Name)
                aryAddItem.Add("054", c84001MSR100F010.Name)
                aryAddItem.Add("055", c85001MSR100F010.Name)
                aryAddItem.Add("056", c86001MSR100F010.Name)
                aryAddItem.Add("057", c87001MSR100F010.Name)
                aryAddItem.Add("058", c88001MSR100F010.Name)
                aryAddItem.Add("059", c89001MSR100F010.Name)
                aryAddItem.Add("060", c90001MSR100F010.Name)
                aryAddItem.Add("061", c91001MSR100F010.Name)
                aryAddItem.Add("062", c92001MSR100F010.Name)
                aryAddItem.Add("063", c93001MSR100F010.Name)
                aryAddItem.Add("064", c94001MSR100F010.Name)
                aryAddItem.Add("065", c95001MSR100F010.Name)
                aryAddItem.Add("066", c96001MSR100F010.Name)
                aryAddItem.Add("067", c97001MSR100F010.Name)
                aryAddItem.Add("068", c98001MSR100F010.Name)
                aryAddItem.Add("069", c99001MSR100F010.Name)
                ' From code 070 the names switch to a letter-and-digit prefix: 070 maps to ca0001,
                ' 079 to ca9001, 080 to cb0001, continuing in steps of ten per letter.
                aryAddItem.Add("070", ca0001MSR100F010.Name)
                aryAddItem.Add("071", ca1001MSR100F010.Name)
                aryAddItem.Add("072", ca2001MSR100F010.Name)
                aryAddItem.Add("073", ca3001MSR100F010.Name)
                aryAddItem.Add("074", ca4001MSR100F010.Name)
                aryAddItem.Add("075", ca5001MSR100F010.Name)
                aryAddItem.Add("076", ca6001MSR100F010.Name)
                aryAddItem.Add("077", ca7001MSR100F010.Name)
                aryAddItem.Add("078", ca8001MSR100F010.Name)
                aryAddItem.Add("079", ca9001MSR100F010.Name)
                aryAddItem.Add("080", cb0001MSR100F010.Name)
                aryAddItem.Add("081", cb1001MSR100F010.Name)
                aryAddItem.Add("082", cb2001MSR100F010.Name)
                aryAddItem.Add("083", cb3001MSR100F010.Name)
                aryAddItem.Add("084", cb4001MSR100F010.Name)
                aryAddItem.Add("085", cb5001MSR100F010.Name)
                aryAddItem.Add("086", cb6001MSR100F010.Name)
                aryAddItem.Add("087", cb7001MSR100F010.Name)
                aryAddItem.Add("088", cb8001MSR100F010.Name)
                aryAddItem.Add("089", cb9001MSR100F010.Name)
                aryAddItem.Add("090", cc0001MSR100F010.Name)
                aryAddItem.Add("091", cc1001MSR100F010.Name)
                aryAddItem.Add("092", cc2001MSR100F010.Name)
                aryAddItem.Add("093", cc3001MSR100F010.Name)
                aryAddItem.Add("094", cc4001MSR100F010.Name)
                aryAddItem.Add("095", cc5001MSR100F010.Name)
                aryAddItem.Add("096", cc6001MSR100F010.Name)
                aryAddItem.Add("097", cc7001MSR100F010.Name)
                aryAddItem.Add("098", cc8001MSR100F010.Name)
                aryAddItem.Add("099", cc9001MSR100F010.Name)
                aryAddItem.Add("100", cd0001MSR100F010.Name)
                aryAddItem.Add("101", cd1001MSR100F010.Name)
                aryAddItem.Add("102", cd2001MSR100F010.Name)
                aryAddItem.Add("103", cd3001MSR100F010.Name)
                aryAddItem.Add("104", cd4001MSR100F010.Name)
                aryAddItem.Add("105", cd5001MSR100F010.Name)
                aryAddItem.Add("106", cd6001MSR100F010.Name)
                aryAddItem.Add("107", cd7001MSR100F010.Name)
                aryAddItem.Add("108", cd8001MSR100F010.Name)
                aryAddItem.Add("109", cd9001MSR100F010.Name)
                aryAddItem.Add("110", ce0001MSR100F010.Name)
                aryAddItem.Add("111", ce1001MSR100F010.Name)
                aryAddItem.Add("112", ce2001MSR100F010.Name)
                aryAddItem.Add("113", ce3001MSR100F010.Name)
                aryAddItem.Add("114", ce4001MSR100F010.Name)
                aryAddItem.Add("115", ce5001MSR100F010.Name)
                aryAddItem.Add("116", ce6001MSR100F010.Name)
                aryAddItem.Add("117", ce7001MSR100F010.Name)
                aryAddItem.Add("118", ce8001MSR100F010.Name)
                aryAddItem.Add("119", ce9001MSR100F010.Name)
                aryAddItem.Add("120", cf0001MSR100F010.Name)
                aryAddItem.Add("121", cf1001MSR100F010.Name)
                aryAddItem.Add("122", cf2001MSR100F010.Name)
                aryAddItem.Add("123", cf3001MSR100F010.Name)
                aryAddItem.Add("124", cf4001MSR100F010.Name)
                aryAddItem.Add("125", cf5001MSR100F010.Name)
                aryAddItem.Add("126", cf6001MSR100F010.Name)
                aryAddItem.Add("127", cf7001MSR100F010.Name)
                aryAddItem.Add("128", cf8001MSR100F010.Name)
                aryAddItem.Add("129", cf9001MSR100F010.Name)
                aryAddItem.Add("130", cg0001MSR100F010.Name)
                aryAddItem.Add("131", cg1001MSR100F010.Name)
                ' Last of 132 entries. The query that follows returns ITEM_CD, only the first
                ' character of ITEM_RNM, and ITEM_NM, and it leaves out items whose ITEM_NM is
                ' empty.
                aryAddItem.Add("132", cg2001MSR100F010.Name)

                'アンケート項目をセット'
                setMst2ListHeader(aryAddItem,
               "SELECT ITEM_CD," &
               "SUBSTRING(ITEM_RNM,1,1) AS ITEM_RNM," &
               "ITEM_NM" &
               " FROM MTM_ASST1_ITM" &
               " WHERE ITEM_NM <> ''")
            Catch ex As Exception
                ' Rethrown unchanged so the caller gets the original exception, while Finally
                ' still empties the table.
                Throw
            Finally
                ' Emptied and released whether header setup succeeded or failed.
                aryAddItem.Clear()
                aryAddItem = Nothing
            End Try
        Catch ex As Exception
            ' The outer handler only rethrows, so any failure in this method reaches the caller
            ' unchanged.
            Throw
        End Try

    End Sub

#End Region

#Region "非実行項目設定"

    ''' <summary>
    ''' 条件により制御不要な項目を配列で返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function NonExecClm() As String()

        ' Filled with the base names in their original order and then one more name, so its length
        ' is the base count plus one.
        Dim strRtn As String()
        Dim strNonExecClm As String()
        Try
            ' If the base returns Nothing, the Length read below throws, so the base must return
            ' an array, even an empty one.
            strNonExecClm = MyBase.NonExecClm
            ' ReDim takes an upper bound, not a length. With 3 base names the array has indices 0
            ' to 3: the base names fill 0 to 2 and the added name goes to 3.
            ReDim strRtn(strNonExecClm.Length)
            ' Next free index; after the loop it equals the base count, which is the last slot of
            ' strRtn.
            Dim s As Integer = 0

            ' The base method is called again here rather than looping over strNonExecClm, so both
            ' calls must return the same number of names or the writes will not match the array
            ' size.
            For Each targetItem As String In MyBase.NonExecClm()
                strRtn(s) = targetItem
                s = s + 1
            Next

            '非実行項目に追加する場合は下記の記述で行う。'
            strRtn(s) = cg3001MSR100F010.Name

            ' With an empty base array the result has one element, the cg3001MSR100F010 column
            ' name.
            Return strRtn
        Catch ncex As Exception
            ' Rethrown so the caller sees the original exception.
            Throw
        End Try
    End Function

#End Region

#Region "一覧データ件数取得処理実行"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''     一覧データ件数取得した結果を返す</summary>
    ''' <returns>取得件数</returns>
    ''' -----------------------------------------------------------------------------
    Protected Overrides Function getDataCnt() As Integer
        ' Counts only this user's rows for this search number that also have a questionnaire
        ' record; the three-column join drops search results with no matching LORRIRIA_ASST1 row.
        log(logLevel.DBG, "getDataCnt",
                   "一覧データ件数取得 START")

        ' Any failure in building or running the query is rethrown at the end, not turned into a
        ' count of 0.
        Try
            'データ格納場所
            Using dgvData As New DataTable

                ' Using ensures the connection object is disposed on both the return paths and the
                ' exception path.
                Using cdb As New clsDB(ctlConfigData, False)
                    'SQL文設定'
                    cdb.setSQLDa("SELECT COUNT(*) AS CNT" &
                                 " FROM MTT_SEARCH_RESULT AS s" &
                                 " INNER JOIN LORRIRIA_ASST1 AS i" &
                                 "    ON s.PATIENT_NO     = i.PATIENT_NO" &
                                 "   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO" &
                                 "   AND s.CH_NO          = i.CH_NO" &
                                 " WHERE s.USER_CD   = @USER_CD" &
                                 "   AND s.SEARCH_NO = @SEARCH_NO")

                    'パラメータ設定'
                    setSearchDbParam(cdb)

                    '取得処理実行'
                    cdb.execQueryDa(dgvData)


                    ' A COUNT(*) query gives one row even when nothing matches, so the Else branch
                    ' covers only an empty or missing table.
                    If Not (dgvData Is Nothing) AndAlso (dgvData.Rows.Count > 0) Then
                        ' CNT is converted with CInt; for example, 250 matching rows return 250,
                        ' and no matches return 0 from this line.
                        Return CInt(dgvData.Rows(0).Item("CNT"))
                    Else
                        Return 0
                    End If

                End Using
            End Using
        Catch ex As Exception
            ' Errors from the database call are passed up unchanged to the base list logic.
            Throw
        End Try
    End Function
#End Region

End Class
