Imports TELREMEX.clsConst
''' <summary>
''' Lists the loans of one managed item for the rows of a stored search, at patient, admission or
''' stay level depending on the item's unit. getDataCnt must run before getGridData, because it sets
''' the filter and unit the list uses.
''' </summary>
Public Class MSR170F010
    Inherits MSR000F020

#Region " フィールド定義 "
    ''' <summary>検索区分</summary>
    Private pSearchType As ENUM_SEARCHTYPE = ENUM_SEARCHTYPE.ALL
    ''' <summary>
    ''' Extra WHERE text built by getDataCnt and reused unchanged by getGridData.
    ''' </summary>
    Private SqlPlus As String = Nothing
    ''' <summary>
    ''' Unit code of pLendItem. It chooses the SQL shape and is handed to MSR170F020.
    ''' </summary>
    Private LendUnitCd As String = Nothing
#End Region

#Region " デフォルトコンストラクタ "
    ''' <summary>デフォルトコンストラクタ</summary>
    ''' <param name="pSearchNo">検索番号</param>
    ''' <param name="pLendItem">管理物</param>
    ''' <param name="pSearchType">検索区分</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pSearchNo As Integer, ByVal pLendItem As String, ByVal pSearchType As ENUM_SEARCHTYPE)
        InitializeComponent()
        ' Me. is what makes this reach the inherited field. The parameter has the same name, so a
        ' bare pSearchNo on the left would assign the parameter to itself and leave the field
        ' unset. The same holds for pLendItem and pSearchType below and for pOwnerType in the
        ' other overload. These assignments run after InitializeComponent, so the designer's
        ' controls already exist when the fields are filled.
        Me.pSearchNo = pSearchNo
        ' pLendItem is compared with CStr of Enum_Lenditem values, so it holds the item code as
        ' text.
        Me.pLendItem = pLendItem
        ' pSearchType is the private field declared at the top of this class. It keeps this value
        ' until the form closes, when the closing handler puts it back to ALL. getDataCnt reads it
        ' on every call to choose which filter goes into SqlPlus, so changing it between
        ' getDataCnt and getGridData would not change the list.
        Me.pSearchType = pSearchType
        ' This grid is the one the output button hands to MSR170F020.
        dgvList = dgv001MSR170F010
    End Sub
    ''' <summary>デフォルトコンストラクタ</summary>
    ''' <param name="pSearchNo">検索番号</param>
    ''' <param name="pLendItem">管理物</param>
    ''' <param name="pOwnerType">所属区分</param>
    ''' <remarks>デフォルトコンストラクタ</remarks>
    Public Sub New(ByVal pSearchNo As Integer, ByVal pLendItem As String, ByVal pOwnerType As ENUM_OWNERTYPE)
        ' This overload always uses search type ALL. It is the only place in this class that sets
        ' pOwnerType, which decides whether the SERIAL_NO tie is applied. Only ALL and KNR give
        ' data; any other value yields a count of 0 and an empty list.
        Me.New(pSearchNo, pLendItem, ENUM_SEARCHTYPE.ALL)
        ' This runs after the chained constructor has finished, so InitializeComponent, pSearchNo,
        ' pLendItem, the search type and dgvList are all set before the owner type is. The first
        ' overload does not touch pOwnerType, so a form built through it keeps whatever value the
        ' field already has, and getDataCnt and getGridData read that value.
        Me.pOwnerType = pOwnerType '所属区分を設定
    End Sub
#End Region

#Region " フォームイベントプロシージャ(ﾌｫｰﾑ) "
    ''' <summary>
    ''' フォームクロージング処理
    ''' </summary>
    ''' <param name="sender">処理元オブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub MSR170F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.NRM, "MSR170F010_FormClosing", "フォームクロージング START")

        ' The Try has no work. The Finally clears the filter and unit so a reused instance starts
        ' without them. It also drops the search type given to the constructor, so a reused
        ' instance lists every loan.
        Try

        Catch ex As Exception
            ' An exception from any step placed in the Try would be reported through ErrorProc
            ' here instead of leaving the closing event. The Finally runs afterwards either way,
            ' so the resets below happen even after an error.
            ErrorProc(ex, True)      'エラー処理
        Finally
            ' After this, a later getDataCnt on the same instance takes the ALL branch and clears
            ' SqlPlus there too, whatever search type the constructor was given.
            pSearchType = ENUM_SEARCHTYPE.ALL
            ' A Nothing filter formats as empty text in String.Format, so if it were used the {0}
            ' slot would vanish rather than carry an old condition.
            SqlPlus = Nothing
            ' In Visual Basic a Nothing string compares equal to empty text, and CStr of an
            ' Enum_LendUnit value is non-empty number text. So LendUnitCd of Nothing matches none
            ' of the unit cases: getGridData returns an empty table and the output button would
            ' hand Nothing to MSR170F020, until getDataCnt runs again.
            LendUnitCd = Nothing
        End Try
    End Sub
#End Region

#Region " フォームイベントプロシージャ(ボタン) "
    ''' <summary>
    ''' プレビューボタンクリック処理
    ''' </summary>
    ''' <param name="sender">処理元オブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub btn006MSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn006MSR000F020.Click
        '処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn006MSR000F020_Click", "出力ボタンクリック START")

        '画面遷移
        Dim frm As MSR170F020
        ' The LendUnitCd handed on is the one set by the last getDataCnt.
        Try
            ' The cursor is set before the count check, so it already shows while chkGridCnt and
            ' the MSR170F020 constructor run. Every way out of the Try, including the early Exit
            ' Sub and any exception, reaches the reset in Finally.
            Cursor = Cursors.WaitCursor      'マウスカーソル(砂時計)

            '一覧件数0件の時、処理終了
            If chkGridCnt(ENUM_CHKSELECT.CHK_ON) = False Then
                ' Exit Sub still runs the Finally block, so the cursor is restored.
                Exit Sub
            End If

            ' 遷移先画面をインスタンス化
            frm = New MSR170F020(dgvList, pLendItem, LendUnitCd)

            ' 遷移実行
            nextForm(frm)

        Catch ex As Exception
            ' A failure in chkGridCnt, in building MSR170F020 or in nextForm is handled here and
            ' not rethrown, so the click handler itself ends without an exception and the Finally
            ' still restores the cursor.
            ErrorProc(ex, True)      'エラー処理
        Finally
            ' This drops only the local reference. It does not close or dispose the form that
            ' nextForm received. When the count check exits early, frm was never assigned and is
            ' already Nothing here.
            frm = Nothing
            ' This is reached on the normal path, on the early exit and after ErrorProc. Without
            ' it a failed or empty click would leave the wait cursor showing.
            Cursor = Cursors.Default        'マウスカーソル
        End Try
    End Sub
#End Region

#Region " オーバーライドプロシージャ（一覧ヘッダ項目の変更） "
    ''' <summary>
    ''' 一覧ヘッダ項目の変更
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub setListHeader()
        '処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, "setListHeader", "一覧ヘッダ項目の変更 START")

        ' Only the header of c14001 (BYOREKI_NO) is changed, with text from environment setting
        ' PROC_2.
        Try
            ' ヘッダー表示変更
            Me.setListHeader(c14001MSR170F010.Name, TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00001), Nothing, False)
        Catch ex As Exception
            ' Throw with no argument rethrows the same exception with its original stack trace. A
            ' failure reading the environment value or setting the header therefore reaches the
            ' caller of setListHeader unchanged, and no header text is changed here in that case.
            Throw
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Adds the kana column c64001, which the designer keeps hidden, to the list the base returns.
    ''' </summary>
    Public Overrides Function NonExecClm() As String()
        ' Any failure, including one in either base call, is rethrown unchanged by the Catch
        ' below, so a caller never receives a half-filled array.
        Try
            ' as1 is read only for its Length, which sizes as2. The names copied into as2 come
            ' from the second base call in the loop, not from this array.
            Dim as1 As String() = MyBase.NonExecClm

            ' The upper bound is the base length, so the size is one more than the base list. For example,
            ' 4 base names give 5 slots: indices 0 to 3 are copied and 4 takes the kana column.
            Dim as2 As String() = New String(as1.Length + 1 - 1) {}

            'onExecClmをループ
            Dim i_arr As Integer = 0
            ' The loop reads a second call to MyBase.NonExecClm, not as1. Both calls must return
            ' the same length, or the array is overrun or ends with an unfilled slot.
            For Each ck1 As String In MyBase.NonExecClm()
                'チェック対象項目を設定
                as2(i_arr) = ck1
                ' After the loop i_arr equals the number of names copied. When both base calls
                ' agree, that is the base length and so the index of the last slot. With 4 base
                ' names the loop fills indices 0 to 3 and leaves i_arr at 4, the slot the kana
                ' column takes next.
                i_arr = i_arr + 1
            Next

            'カナ
            as2(i_arr) = c64001MSR170F010.Name

            ' The result is the base names in their base order followed by the name of
            ' c64001MSR170F010, so the kana column is the last entry. With an empty base list the
            ' result has exactly one entry, the kana column, because the loop does not run and
            ' i_arr stays 0.
            Return as2
        Catch ex As Exception
            ' Rethrows with the original stack trace, so the caller sees the failure from the base
            ' call or from an index outside as2.
            Throw
        End Try
    End Function

#Region " オーバーライドファンクション（一覧データ件数取得処理） "
    ''' <summary>
    ''' 一覧データ件数取得処理
    ''' </summary>
    ''' <returns>一覧データ件数</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getDataCnt() As Integer
        '処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, "getDataCnt", "一覧データ件数取得 START")

        ' sSql holds the count text chosen below. The Finally clears it whether the method returns
        ' a number, returns 0 early or throws.
        Dim sSql As String = Nothing
        ' Every failure in the database work, including those from getSchWhere, getLendItemUnitCd,
        ' String.Format and the query, is rethrown to the caller of getDataCnt.
        Try
            ' The Using disposes both the table and the database object on every exit from the
            ' block, including the early Return 0 paths and a thrown exception. One xDB serves
            ' both getSchWhere calls and the count query.
            Using dt As New DataTable, xDB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                ' There is no Case Else, so any other search type leaves SqlPlus as the previous
                ' call left it.
                Select Case pSearchType
                    ' ALL is also the value the owner-type constructor fixes and the value the
                    ' closing handler restores, so it is the search type most instances run with.
                    Case ENUM_SEARCHTYPE.ALL
                        ' Clearing matters because SqlPlus is a field. Without it, a filter built
                        ' by an earlier MAIN or WHERE call on the same instance would be applied
                        ' again to this count and to the following list.
                        SqlPlus = Nothing
                    ' The subquery correlates on alias i, so it works only inside texts that join
                    ' LORRIRIA_LEND as i, which every count and list shape in this class does.
                    ' Because it matches on HSP_HISTORY_NO and CH_NO as well, a patient's
                    ' patient-level loans and the loans of each admission are reduced separately:
                    ' loans 3 and 9 at patient level and loan 7 on admission 2 leave 9 and 7.
                    Case ENUM_SEARCHTYPE.MAIN
                        ' Keeps only the loan with the highest LENDSERIAL_NO for the same patient,
                        ' admission, stay and item. For example, with loans 3, 7 and 9 on one
                        ' patient file, only 9 is counted and listed. The text starts with AND
                        ' because it is appended after the fixed WHERE condition.
                        SqlPlus = " AND i.LENDSERIAL_NO = " & _
                                  "(SELECT MAX(LENDSERIAL_NO) " & _
                                  " FROM LORRIRIA_LEND WHERE PATIENT_NO     = i.PATIENT_NO" & _
                                                "   AND HSP_HISTORY_NO = i.HSP_HISTORY_NO" & _
                                                "   AND CH_NO          = i.CH_NO" & _
                                                "   AND LENDITEM_CD    = i.LENDITEM_CD)"
                    ' Two filters are joined: first the conditions for the common loan table, then
                    ' those for the chosen item's own table. Both are written against alias i.
                    ' bTblCd starts as LORRIRIA_LEND, so the first call uses the common table code.
                    Case ENUM_SEARCHTYPE.WHERE
                        ' bTblCd names the table whose stored conditions getSchWhere reads. It
                        ' starts at the common loan table and is switched to the item's own table
                        ' before the second call.
                        Dim bTblCd As clsMSRCOMMON.Enum_Tbl_CD = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND
                        ' This inner Try only rethrows. If the first getSchWhere call fails,
                        ' SqlPlus keeps the value from the previous getDataCnt. If the second
                        ' fails, SqlPlus holds only the common part. In both cases the exception
                        ' still reaches the caller.
                        Try
                            ' This first call assigns rather than appends, so any filter left from
                            ' an earlier call is replaced, not extended.
                            SqlPlus = getSchWhere(xDB, bTblCd, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND.ToString, "i", False)
                            ' pLendItem is text, so each case compares it with the enum value
                            ' turned into text by CStr. A code written in any other form, for
                            ' example with a leading zero or padding, matches no case and falls to
                            ' Case Else, so the count is 0.
                            Select Case pLendItem
                                Case CStr(Enum_Lenditem.MedicalRecord)
                                    bTblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C
                                Case CStr(Enum_Lenditem.Summary)
                                    bTblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C
                                ' The cases pair LendItem3, LendItem4 and LendItem5 with the I3,
                                ' I4 and I5 tables, in the same way MedicalRecord and Summary take
                                ' the MR and SU tables. A new managed item needs its own case
                                ' here, or a WHERE search for it counts 0.
                                Case CStr(Enum_Lenditem.LendItem3)
                                    bTblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C
                                Case CStr(Enum_Lenditem.LendItem4)
                                    bTblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C
                                Case CStr(Enum_Lenditem.LendItem5)
                                    bTblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C
                                ' Reaching this case means the item is none of the five known
                                ' ones. No query runs and the count is 0.
                                Case Else
                                    ' This return comes after SqlPlus already holds the common
                                    ' part and before LendUnitCd is set. LendUnitCd keeps whatever
                                    ' an earlier call left.
                                    Return 0
                            End Select
                            ' The result lands in slot {0}, which follows WHERE i.PATIENT_NO Is
                            ' Not NULL in every shape, so the whole text must be empty or begin
                            ' with AND. The two pieces are joined with no separator, so each piece
                            ' must supply its own leading AND. For example, a common piece " AND
                            ' a" and an item piece " AND b" give " AND a AND b", while a bare "b"
                            ' would run into "a" and break the SQL.
                            SqlPlus &= getSchWhere(xDB, bTblCd, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND.ToString, "i", False) '条件取得
                        Catch ex As Exception
                            ' Rethrows to the outer Catch, which rethrows again, so the caller of
                            ' getDataCnt receives the original exception.
                            Throw
                        End Try
                End Select

                ' This is the only place LendUnitCd is set. getGridData and the output button both
                ' read it, together with SqlPlus, as this method left them.
                LendUnitCd = clsMSRCOMMON.getLendItemUnitCd(pLendItem)

                '検索条件より SQL文生成
                Select Case LendUnitCd
                    ' Patient-level loans are stored with HSP_HISTORY_NO and CH_NO of 0. The
                    ' search rows are grouped by patient first, so a patient found on three
                    ' admissions still counts each loan once, not three times.
                    Case CStr(clsConst.Enum_LendUnit.Each_Patient)
                        '患者単位
                        sSql = "SELECT COUNT(*) AS CNT FROM (" & _
                                    "SELECT PATIENT_NO{2} " & _
                                      " FROM MTT_SEARCH_RESULT WHERE USER_CD   = @USER_CD" & _
                                                              "   AND SEARCH_NO = @SEARCH_NO" & _
                                                             " GROUP BY PATIENT_NO{2} " & _
                                                     ") AS s " & _
                                     " INNER JOIN LORRIRIA_LEND AS i" & _
                                        "     ON s.PATIENT_NO     = i.PATIENT_NO" & _
                                       "    AND 0                = i.HSP_HISTORY_NO" & _
                                       "    AND 0                = i.CH_NO" & _
                                       "   AND @LENDITEM_CD = i.LENDITEM_CD{1}	" & _
                              " WHERE i.PATIENT_NO Is Not NULL {0}"
                    ' Only search rows with an admission number above 0 take part. Grouping by
                    ' patient and admission keeps a loan from being counted once per stay of that
                    ' admission. Loans at this level carry CH_NO 0.
                    Case CStr(clsConst.Enum_LendUnit.Each_Hosp)
                        '入院単位
                        sSql = "SELECT COUNT(*) AS CNT FROM (" & _
                                    "SELECT PATIENT_NO,HSP_HISTORY_NO{2} " & _
                                      " FROM MTT_SEARCH_RESULT WHERE USER_CD   = @USER_CD" & _
                                                              "   AND SEARCH_NO = @SEARCH_NO" & _
                                                             "   AND HSP_HISTORY_NO	> 0" & _
                                                             " GROUP BY PATIENT_NO,HSP_HISTORY_NO{2} " & _
                                                     ") AS s" & _
                                     " INNER JOIN LORRIRIA_LEND AS i" & _
                                        "    ON s.PATIENT_NO           = i.PATIENT_NO" & _
                                       "   AND s.HSP_HISTORY_NO       = i.HSP_HISTORY_NO" & _
                                       "   AND 0                      = i.CH_NO" & _
                                       "   AND @LENDITEM_CD = i.LENDITEM_CD{1}	" & _
                               " WHERE i.PATIENT_NO Is Not NULL {0}"
                    ' Each search row names one stay, and rows with HSP_HISTORY_NO or CH_NO of 0
                    ' are left out.
                    Case CStr(clsConst.Enum_LendUnit.Each_Dept)
                        '科単位
                        sSql = "SELECT COUNT(*) AS CNT FROM MTT_SEARCH_RESULT AS s INNER JOIN LORRIRIA_LEND AS i" & _
                                            "    ON s.PATIENT_NO           = i.PATIENT_NO" & _
                                           "   AND s.HSP_HISTORY_NO       = i.HSP_HISTORY_NO" & _
                                           "   AND s.CH_NO                = i.CH_NO" & _
                                           "   AND @LENDITEM_CD = i.LENDITEM_CD {1}" & _
                                     " WHERE s.USER_CD     = @USER_CD" & _
                                       "   AND s.SEARCH_NO   = @SEARCH_NO" & _
                                       "   AND s.HSP_HISTORY_NO	> 0" & _
                                       "   AND s.CH_NO	> 0 {0}"
                    ' A unit matching none of the three levels counts 0, and getGridData then
                    ' returns an empty table.
                    Case Else
                        ' No query runs here. LendUnitCd keeps the unrecognised code, so
                        ' getGridData takes its own Case Else and returns an empty table, while
                        ' the output button still passes that code to MSR170F020.
                        Return 0
                End Select

                ' Every text above ends in WHERE i.PATIENT_NO Is Not NULL {0}. The inner join
                ' already guarantees that condition; it only gives the AND filter something to
                ' follow. Any literal brace added to these texts must be doubled, because
                ' String.Format parses them. An owner type other than ALL or KNR counts 0.
                Select Case pOwnerType
                    ' Under MSR the search rows are not tied to a loan serial, so a search row
                    ' meets every loan of the item on its key. For example, one patient-level
                    ' search hit whose patient has three loans of the item on file counts 3. At
                    ' stay level, two search rows for the same stay each meet those loans, so they
                    ' count twice; the list does the same, so the two still agree.
                    Case ENUM_OWNERTYPE.MSR
                        ' A Nothing argument formats as empty text, so with ALL every slot
                        ' vanishes. The join then matches every loan of the item for the key.
                        sSql = String.Format(sSql, SqlPlus, Nothing, Nothing, Nothing)
                    ' With {2} filled, the grouped search rows are keyed by patient and SERIAL_NO.
                    ' Two search rows for one patient with serials 5 and 8 stay two rows, and each
                    ' meets only the loan whose LENDSERIAL_NO matches, so the count is 2 and not 2
                    ' times the number of that patient's loans. At stay level there is no
                    ' grouping, and {1} alone ties each row to its loan.
                    Case ENUM_OWNERTYPE.MSS
                        ' Same slot filling as in getGridData, but the count texts have no {3}, so
                        ' the fourth argument is not used here. The count and the list must get
                        ' the same filters, or the number shown and the rows listed disagree.
                        sSql = String.Format(sSql, SqlPlus, " AND s.SERIAL_NO = i.LENDSERIAL_NO", ",SERIAL_NO", ",r.SERIAL_NO")
                    ' An owner type other than MSR and MSS lands here.
                    Case Else
                        ' This return comes after LendUnitCd has been set, so the list and the
                        ' output button still see the item's unit even though the count is 0.
                        Return 0
                End Select


                ' The statement is given first, then each parameter is declared and valued, then
                ' the query runs. getGridData follows the same order.
                xDB.setSQLDa(sSql, False)
                ' The text reads @USER_CD and @SEARCH_NO, which this method does not bind.
                Call setSearchDbParam(xDB, False)
                ' The parameter is declared VarChar and given pLendItem's text unchanged. It is
                ' the same value the WHERE branch matched against CStr of the enum cases.
                xDB.setParamDa("@LENDITEM_CD", SqlDbType.VarChar)
                ' @LENDITEM_CD appears once in each count text, in the join condition on alias i,
                ' so only loans of this one item are counted.
                xDB.setValDa("@LENDITEM_CD", pLendItem)

                ' The count is read from dt after this call, so the query's result is expected in
                ' the table created by the Using.
                xDB.execQueryDa(dt)
                ' An empty result is treated as zero. COUNT(*) itself always returns one row.
                If dt Is Nothing = False AndAlso dt.Rows.Count > 0 Then
                    ' CNT is the alias given to COUNT(*) in all three count texts. CInt turns the
                    ' cell into the Integer the base expects.
                    Return CInt(dt.Rows(0)("CNT"))
                End If
            End Using
            ' Reached when dt comes back Nothing or with no rows, which the method reports as zero
            ' rather than as an error.
            Return 0
        Catch ex As Exception
            ' Rethrows with the original stack trace. SqlPlus and LendUnitCd keep whatever values
            ' they had reached when the failure happened.
            Throw
        Finally
            ' The return value has already been computed when this runs, so clearing sSql does not
            ' change what the caller gets.
            sSql = Nothing
        End Try
    End Function
#End Region

#Region " オーバーライドファンクション（一覧データ取得処理） "
    ''' <summary>
    ''' 一覧データを取得する(オーバーライド可能)
    ''' </summary>
    ''' <returns>一覧データ</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getGridData() As DataTable
        '処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, "getGridData", "一覧データ取得 START")

        ' sSql has no initial value. Every branch of the unit Select either assigns it or returns
        ' before it is used.
        Dim sSql As String
        ' Like the count, any failure is rethrown unchanged. The Using below disposes the database
        ' object on every way out.
        Try
            ' No filter is built here. SqlPlus and LendUnitCd are the values the last getDataCnt
            ' left, so the list matches the count only while nothing changes between the two
            ' calls.
            Using dt As New DataTable, xDB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                '検索条件より SQL文生成
                Select Case LendUnitCd
                    ' Patient level. The s subquery gives one row per patient (per patient and
                    ' search SERIAL_NO under KNR) with HSP_HISTORY_NO and CH_NO fixed at 0, which
                    ' is how loans at this level are keyed. Only the patient-level stock row ib is
                    ' joined. Items kept per admission or per stay therefore show NULL in their
                    ' stock columns here. The admission and stay columns are NULL placeholders so
                    ' that all three shapes return the same column set for the grid bindings.
                    Case CStr(clsConst.Enum_LendUnit.Each_Patient)
                        '患者単位

                        sSql = "SELECT @SELECTED AS SELECTED," & _
                                                 "s.PATIENT_NO," & _
                                                 "s.HSP_HISTORY_NO," & _
                                                 "s.CH_NO," & _
                                                 "b.PATIENT_NM," & _
                                                 "b.PATIENT_KNM," & _
                                                 "XTM_GENDER.GENDER_NM," & _
                                                 "CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT," & _
                                                 "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," & _
                                                 "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT," & _
                                                 "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT," & _
                                                 "(SELECT AREA_RNM " & _
                                                    "  FROM MTM_AREA " & _
                                                   " WHERE AREA_CD = (" & _
                                                                       "  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH" & _
                                                                       "  WHERE PATIENT_NO = s.PATIENT_NO" & _
                                                                       "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" & _
                                                                    " )) AS NEW_AREA_RNM," & _
                                                 "NULL AS HSP_DT," & _
                                                 "NULL AS OUT_HSP_DT," & _
                                                 "NULL AS BYOREKI_NO," & _
                                                 "NULL AS DEPT_RNM," & _
                                                 "NULL AS DEPT_DSPORDER," & _
                                                 "NULL AS DEPT_CD," & _
                                                 "NULL AS WARD_CD," & _
                                                 "NULL AS WARD_RNM," & _
                                                 "NULL AS WARD_DSPORDER," & _
                                                 "NULL AS C_STAFF_CD," & _
                                                 "NULL AS C_STAFF_NM," & _
                                                 "NULL AS C_STAFF_DSPORDER," & _
                                                 "NULL AS START_DT," & _
                                                 "NULL AS HSP_CNL_RNM," & _
                                                 "NULL AS END_DT," & _
                                                 "NULL AS END_AGE," & _
                                                 "NULL AS OUT_HSP_CNL_RNM," & _
                                                 "NULL AS OUT_HSP_OUTCOME_RNM," & _
                                                 "NULL AS HSP_DAYS," & _
                                                 "ROW_NUMBER() OVER(ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.LENDSERIAL_NO) AS SORT_SEQ," & _
                                                 "i.LENDSERIAL_NO AS SERIAL_NO," & _
                                                 "s.RECORD_COUNT," & _
                                                 "CONVERT(VARCHAR,s.RECORD_RECEIPT_DT,111) AS RECORD_RECEIPT_DT," & _
                                                 "s1.STAFF_NM AS RECORD_RECIPIENT_NM," & _
                                                 "k1.KEEPLCT_RNM AS RECORD_KEEPLCT_NM," & _
                                                 "m1.MNGSTATUS1_RNM AS RECORD_MNGSTATUS_NM," & _
                                                 "k1.KEEPLCT_RNM AS KEEPLCT_RNM_NM," & _
                                                 "a1.ARG_STATUS_RNM," & _
                                                 "s.SUMMARY_COUNT," & _
                                                 "CONVERT(VARCHAR,s.SUMMARY_RECEIPT_DT,111) AS SUMMARY_RECEIPT_DT," & _
                                                 "m2.MNGSTATUS1_RNM AS SUMMARY_MNGSTATUS_NM," & _
                                                 "k2.KEEPLCT_RNM AS SUMMARY_KEEPLCT_NM," & _
                                                 "s2.STAFF_NM AS SUMMARY_MAKER_NM," & _
                                                 "CONVERT(VARCHAR,s.SUMMARY_APPROVAL_DT,111) AS SUMMARY_APPROVAL_DT," & _
                                                 "s.OTHER1_COUNT," & _
                                                 "CONVERT(VARCHAR,s.OTHER1_RECEIPT_DT,111) AS OTHER1_RECEIPT_DT," & _
                                                 "m3.MNGSTATUS1_RNM AS OTHER1_MNGSTATUS_NM," & _
                                                 "k3.KEEPLCT_RNM AS OTHER1_KEEPLCT_NM," & _
                                                 "s.OTHER2_COUNT," & _
                                                 "CONVERT(VARCHAR,s.OTHER2_RECEIPT_DT,111) AS OTHER2_RECEIPT_DT," & _
                                                 "m4.MNGSTATUS1_RNM AS OTHER2_MNGSTATUS_NM," & _
                                                 "k4.KEEPLCT_RNM AS OTHER2_KEEPLCT_NM," & _
                                                 "s.OTHER3_COUNT," & _
                                                 "CONVERT(VARCHAR,s.OTHER3_RECEIPT_DT,111) AS OTHER3_RECEIPT_DT," & _
                                                 "m5.MNGSTATUS1_RNM AS OTHER3_MNGSTATUS_NM," & _
                                                 "k5.KEEPLCT_RNM AS OTHER3_KEEPLCT_NM," & _
                                                 "MTM_LENDITEM.LENDITEM_RNM," & _
                                                 "i.SLIP_CD," & _
                                                 "MTM_LENDAIM.LENDAIM_RNM," & _
                                                 "MTM_LENDITEM_LCT.LCT_RNM," & _
                                                 "CONVERT(VARCHAR,i.ISSUE_DT,111) AS ISSUE_DT," & _
                                                 "CONVERT(VARCHAR,i.EXPECTBACK_DT,111) AS EXPECTBACK_DT," & _
                                                 "CONVERT(VARCHAR,i.URGEDBACK_DT,111) AS URGEDBACK_DT," & _
                                                 "CONVERT(VARCHAR,i.BACK_DT,111) AS BACK_DT," & _
                                                 "xb.STAFFDIV_RNM AS BORROWER_DIV_NM," & _
                                                 "i.BORROWER_NM," & _
                                                 "xt.STAFFDIV_RNM AS TAKER_DIV_NM," & _
                                                 "i.TAKER_NM," & _
                                                 "sl.STAFF_NM AS LENDCLERK_NM," & _
                                                 "sb.STAFF_NM AS BACKCLERK_NM," & _
                                                 "i.REMARKS" & _
                                                 " FROM (" & _
                                                            "SELECT r.PATIENT_NO,0 AS HSP_HISTORY_NO,0 AS CH_NO{3}," & _
                                                                     "CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT          ELSE NULL END AS RECORD_COUNT," & _
                                                                     "CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_RECEIPT_DT     ELSE NULL END AS RECORD_RECEIPT_DT," & _
                                                                     "CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD   ELSE NULL END AS RECORD_RECIPIENT_CD," & _
                                                                     "CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     ELSE NULL END AS RECORD_KEEPLCT_CD," & _
                                                                     "CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  ELSE NULL END AS RECORD_ARG_STATUS_CD," & _
                                                                     "CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   ELSE NULL END AS RECORD_MNGSTATUS_CD," & _
                                                                     "CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT         ELSE NULL END AS SUMMARY_COUNT," & _
                                                                     "CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_RECEIPT_DT    ELSE NULL END AS SUMMARY_RECEIPT_DT," & _
                                                                     "CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    ELSE NULL END AS SUMMARY_KEEPLCT_CD," & _
                                                                     "CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      ELSE NULL END AS SUMMARY_MAKER_CD," & _
                                                                     "CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  ELSE NULL END AS SUMMARY_MNGSTATUS_CD," & _
                                                                     "CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_APPROVAL_DT   ELSE NULL END AS SUMMARY_APPROVAL_DT," & _
                                                                     "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT          ELSE NULL END AS OTHER1_COUNT," & _
                                                                     "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_RECEIPT_DT     ELSE NULL END AS OTHER1_RECEIPT_DT," & _
                                                                     "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     ELSE NULL END AS OTHER1_KEEPLCT_CD," & _
                                                                     "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   ELSE NULL END AS OTHER1_MNGSTATUS_CD," & _
                                                                     "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT          ELSE NULL END AS OTHER2_COUNT," & _
                                                                     "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_RECEIPT_DT     ELSE NULL END AS OTHER2_RECEIPT_DT," & _
                                                                     "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     ELSE NULL END AS OTHER2_KEEPLCT_CD," & _
                                                                     "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   ELSE NULL END AS OTHER2_MNGSTATUS_CD," & _
                                                                     "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT          ELSE NULL END AS OTHER3_COUNT," & _
                                                                     "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_RECEIPT_DT     ELSE NULL END AS OTHER3_RECEIPT_DT," & _
                                                                     "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     ELSE NULL END AS OTHER3_KEEPLCT_CD," & _
                                                                     "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   ELSE NULL END AS OTHER3_MNGSTATUS_CD" & _
                                                              " FROM (" & _
                                                                        "SELECT PATIENT_NO{2} " & _
                                                                          " FROM MTT_SEARCH_RESULT WHERE USER_CD   = @USER_CD" & _
                                                                                                  "   AND SEARCH_NO = @SEARCH_NO" & _
                                                                                                 " GROUP BY PATIENT_NO{2} " & _
                                                                        ") AS r" & _
                                                         " LEFT JOIN LORRIRIA_LENDITM	AS ib" & _
                                                                    "	 ON r.PATIENT_NO		    = ib.PATIENT_NO" & _
                                                                    "									AND 0					    = ib.HSP_HISTORY_NO" & _
                                                                    "									AND 0					    = ib.CH_NO) s" & _
                                            " INNER JOIN LORRIRIA_LEND	AS i		    	 ON s.PATIENT_NO		   = i.PATIENT_NO" & _
                                                     "											AND s.HSP_HISTORY_NO	   = i.HSP_HISTORY_NO" & _
                                                     "											AND s.CH_NO			       = i.CH_NO" & _
                                           "                                         AND @LENDITEM_CD = i.LENDITEM_CD{1}" & _
                                            " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m1	 ON @LENDITEM_M = m1.LENDITEM_CD" & _
                                                                " AND s.RECORD_MNGSTATUS_CD   = m1.MNGSTATUS_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k1	 ON @LENDITEM_M = k1.LENDITEM_CD" & _
                                                                " AND s.RECORD_KEEPLCT_CD	   = k1.KEEPLCT_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_ARG_STATUS AS a1	 ON @LENDITEM_M = a1.LENDITEM_CD" & _
                                                                " AND s.RECORD_ARG_STATUS_CD  = a1.ARG_STATUS_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m2	 ON @LENDITEM_S = m2.LENDITEM_CD" & _
                                                                " AND s.SUMMARY_MNGSTATUS_CD  = m2.MNGSTATUS_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k2	 ON @LENDITEM_S = k2.LENDITEM_CD" & _
                                                                " AND s.SUMMARY_KEEPLCT_CD    = k2.KEEPLCT_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m3	 ON @LENDITEM_1 = m3.LENDITEM_CD" & _
                                                                " AND s.OTHER1_MNGSTATUS_CD   = m3.MNGSTATUS_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k3	 ON @LENDITEM_1 = k3.LENDITEM_CD" & _
                                                                " AND s.OTHER1_KEEPLCT_CD	   = k3.KEEPLCT_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m4	 ON @LENDITEM_2 = m4.LENDITEM_CD" & _
                                                                " AND s.OTHER2_MNGSTATUS_CD   = m4.MNGSTATUS_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k4	 ON @LENDITEM_2 = k4.LENDITEM_CD" & _
                                                                " AND s.OTHER2_KEEPLCT_CD	   = k4.KEEPLCT_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m5	 ON @LENDITEM_3 = m5.LENDITEM_CD" & _
                                                                " AND s.OTHER3_MNGSTATUS_CD   = m5.MNGSTATUS_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k5	 ON @LENDITEM_3 = k5.LENDITEM_CD" & _
                                                                " AND s.OTHER3_KEEPLCT_CD	   = k5.KEEPLCT_CD" & _
                                            " LEFT JOIN XTM_STAFF				  AS s1	 ON s.RECORD_RECIPIENT_CD  = s1.STAFF_CD" & _
                                            " LEFT JOIN XTM_STAFF				  AS s2	 ON s.SUMMARY_MAKER_CD     = s2.STAFF_CD" & _
                                            " LEFT JOIN MTM_LENDITEM					 ON i.LENDITEM_CD    = MTM_LENDITEM.LENDITEM_CD" & _
                                            " LEFT JOIN MTM_LENDAIM					 ON i.LENDAIM_CD     = MTM_LENDAIM.LENDAIM_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_LCT				 ON i.LCT_CD		 = MTM_LENDITEM_LCT.LCT_CD" & _
                                            " LEFT JOIN XTM_STAFFDIV			  AS xb	 ON i.BORROWER_DIV   = xb.STAFFDIV_CD" & _
                                            " LEFT JOIN XTM_STAFFDIV			  AS xt	 ON i.TAKER_DIV	     = xt.STAFFDIV_CD" & _
                                            " LEFT JOIN XTM_STAFF				  AS sl	 ON i.LENDCLERK_CD   = sl.STAFF_CD" & _
                                            " LEFT JOIN XTM_STAFF				  AS sb	 ON i.BACKCLERK_CD   = sb.STAFF_CD" & _
                                            " LEFT JOIN QUAVOTEC_BASICINFO AS B       ON s.PATIENT_NO          = b.PATIENT_NO" & _
                                            " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD	" & _
                                " WHERE i.PATIENT_NO Is Not NULL {0}" & _
                                " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.LENDSERIAL_NO"
                    ' Admission level. Records and the other items take stock data from the
                    ' admission row ih or the patient row ib. Summaries may also come from the
                    ' stay flagged MAIN_DPM_FLG = @FLG_CD_ON, read through LORRIRIA_CH into ic. If an
                    ' admission has more than one flagged stay, its loan rows repeat once per
                    ' flagged stay. Stay-level columns stay NULL; admission dates and department
                    ' come from LORRIRIA_HSP.
                    Case CStr(clsConst.Enum_LendUnit.Each_Hosp)
                        '入院単位

                        sSql = "SELECT @SELECTED AS SELECTED," & _
                                                 "s.PATIENT_NO," & _
                                                 "s.HSP_HISTORY_NO," & _
                                                 "s.CH_NO," & _
                                                 "b.PATIENT_NM," & _
                                                 "b.PATIENT_KNM," & _
                                                 "XTM_GENDER.GENDER_NM," & _
                                                 "CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT," & _
                                                 "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," & _
                                                 "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT," & _
                                                 "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT," & _
                                                 "(SELECT AREA_RNM " & _
                                                    "  FROM MTM_AREA " & _
                                                   " WHERE AREA_CD = (" & _
                                                                       "  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH" & _
                                                                       "  WHERE PATIENT_NO = s.PATIENT_NO" & _
                                                                       "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" & _
                                                                    " )) AS NEW_AREA_RNM," & _
                                                 "CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT," & _
                                                 "CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT," & _
                                                 "h.BYOREKI_NO," & _
                                                 "MTM_DEPT.DEPT_RNM," & _
                                                 "MTM_DEPT.DSPORDER AS DEPT_DSPORDER," & _
                                                 "h.DEPT_CD," & _
                                                 "NULL AS WARD_CD," & _
                                                 "NULL AS WARD_RNM," & _
                                                 "NULL AS WARD_DSPORDER," & _
                                                 "NULL AS C_STAFF_CD," & _
                                                 "NULL AS C_STAFF_NM," & _
                                                 "NULL AS C_STAFF_DSPORDER," & _
                                                 "NULL AS START_DT," & _
                                                 "NULL AS HSP_CNL_RNM," & _
                                                 "NULL AS END_DT," & _
                                                 "NULL AS END_AGE," & _
                                                 "NULL AS OUT_HSP_CNL_RNM," & _
                                                 "NULL AS OUT_HSP_OUTCOME_RNM," & _
                                                 "NULL AS HSP_DAYS," & _
                                                 "ROW_NUMBER() OVER(ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.LENDSERIAL_NO) AS SORT_SEQ," & _
                                                 "i.LENDSERIAL_NO AS SERIAL_NO," & _
                                                 "s.RECORD_COUNT," & _
                                                 "CONVERT(VARCHAR,s.RECORD_RECEIPT_DT,111) AS RECORD_RECEIPT_DT," & _
                                                 "s1.STAFF_NM AS RECORD_RECIPIENT_NM," & _
                                                 "k1.KEEPLCT_RNM AS RECORD_KEEPLCT_NM," & _
                                                 "m1.MNGSTATUS1_RNM AS RECORD_MNGSTATUS_NM," & _
                                                 "k1.KEEPLCT_RNM AS KEEPLCT_RNM_NM," & _
                                                 "a1.ARG_STATUS_RNM," & _
                                                 "s.SUMMARY_COUNT," & _
                                                 "CONVERT(VARCHAR,s.SUMMARY_RECEIPT_DT,111) AS SUMMARY_RECEIPT_DT," & _
                                                 "m2.MNGSTATUS1_RNM AS SUMMARY_MNGSTATUS_NM," & _
                                                 "k2.KEEPLCT_RNM AS SUMMARY_KEEPLCT_NM," & _
                                                 "s2.STAFF_NM AS SUMMARY_MAKER_NM," & _
                                                 "CONVERT(VARCHAR,s.SUMMARY_APPROVAL_DT,111) AS SUMMARY_APPROVAL_DT," & _
                                                 "s.OTHER1_COUNT," & _
                                                 "CONVERT(VARCHAR,s.OTHER1_RECEIPT_DT,111) AS OTHER1_RECEIPT_DT," & _
                                                 "m3.MNGSTATUS1_RNM AS OTHER1_MNGSTATUS_NM," & _
                                                 "k3.KEEPLCT_RNM AS OTHER1_KEEPLCT_NM," & _
                                                 "s.OTHER2_COUNT," & _
                                                 "CONVERT(VARCHAR,s.OTHER2_RECEIPT_DT,111) AS OTHER2_RECEIPT_DT," & _
                                                 "m4.MNGSTATUS1_RNM AS OTHER2_MNGSTATUS_NM," & _
                                                 "k4.KEEPLCT_RNM AS OTHER2_KEEPLCT_NM," & _
                                                 "s.OTHER3_COUNT," & _
                                                 "CONVERT(VARCHAR,s.OTHER3_RECEIPT_DT,111) AS OTHER3_RECEIPT_DT," & _
                                                 "m5.MNGSTATUS1_RNM AS OTHER3_MNGSTATUS_NM," & _
                                                 "k5.KEEPLCT_RNM AS OTHER3_KEEPLCT_NM," & _
                                                 "MTM_LENDITEM.LENDITEM_RNM," & _
                                                 "i.SLIP_CD," & _
                                                 "MTM_LENDAIM.LENDAIM_RNM," & _
                                                 "MTM_LENDITEM_LCT.LCT_RNM," & _
                                                 "CONVERT(VARCHAR,i.ISSUE_DT,111) AS ISSUE_DT," & _
                                                 "CONVERT(VARCHAR,i.EXPECTBACK_DT,111) AS EXPECTBACK_DT," & _
                                                 "CONVERT(VARCHAR,i.URGEDBACK_DT,111) AS URGEDBACK_DT," & _
                                                 "CONVERT(VARCHAR,i.BACK_DT,111) AS BACK_DT," & _
                                                 "xb.STAFFDIV_RNM AS BORROWER_DIV_NM," & _
                                                 "i.BORROWER_NM," & _
                                                 "xt.STAFFDIV_RNM AS TAKER_DIV_NM," & _
                                                 "i.TAKER_NM," & _
                                                 "sl.STAFF_NM AS LENDCLERK_NM," & _
                                                 "sb.STAFF_NM AS BACKCLERK_NM," & _
                                                 "i.REMARKS" & _
                                                 " FROM (" & _
                                                            "SELECT r.PATIENT_NO,r.HSP_HISTORY_NO,0 AS CH_NO{3}," & _
                                                                     "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT          WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT          ELSE NULL END AS RECORD_COUNT," & _
                                                                     "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.RECORD_RECEIPT_DT     ELSE NULL END AS RECORD_RECEIPT_DT," & _
                                                                     "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_RECIPIENT_CD   WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD   ELSE NULL END AS RECORD_RECIPIENT_CD," & _
                                                                     "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     ELSE NULL END AS RECORD_KEEPLCT_CD," & _
                                                                     "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_ARG_STATUS_CD  WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  ELSE NULL END AS RECORD_ARG_STATUS_CD," & _
                                                                     "CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   ELSE NULL END AS RECORD_MNGSTATUS_CD," & _
                                                                     "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT         WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT         WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT         ELSE NULL END AS SUMMARY_COUNT," & _
                                                                     "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_RECEIPT_DT    WHEN @LENDUNIT_VALH THEN ih.SUMMARY_RECEIPT_DT    WHEN @LENDUNIT_VALB THEN ib.SUMMARY_RECEIPT_DT    ELSE NULL END AS SUMMARY_RECEIPT_DT," & _
                                                                     "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_KEEPLCT_CD    WHEN @LENDUNIT_VALH THEN ih.SUMMARY_KEEPLCT_CD    WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    ELSE NULL END AS SUMMARY_KEEPLCT_CD," & _
                                                                     "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MAKER_CD      WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MAKER_CD      WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      ELSE NULL END AS SUMMARY_MAKER_CD," & _
                                                                     "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD  WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD  WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  ELSE NULL END AS SUMMARY_MNGSTATUS_CD," & _
                                                                     "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_APPROVAL_DT   WHEN @LENDUNIT_VALH THEN ih.SUMMARY_APPROVAL_DT   WHEN @LENDUNIT_VALB THEN ib.SUMMARY_APPROVAL_DT   ELSE NULL END AS SUMMARY_APPROVAL_DT," & _
                                                                     "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT          ELSE NULL END AS OTHER1_COUNT," & _
                                                                     "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.OTHER1_RECEIPT_DT     ELSE NULL END AS OTHER1_RECEIPT_DT," & _
                                                                     "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     ELSE NULL END AS OTHER1_KEEPLCT_CD," & _
                                                                     "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   ELSE NULL END AS OTHER1_MNGSTATUS_CD," & _
                                                                     "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT          ELSE NULL END AS OTHER2_COUNT," & _
                                                                     "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.OTHER2_RECEIPT_DT     ELSE NULL END AS OTHER2_RECEIPT_DT," & _
                                                                     "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     ELSE NULL END AS OTHER2_KEEPLCT_CD," & _
                                                                     "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   ELSE NULL END AS OTHER2_MNGSTATUS_CD," & _
                                                                     "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT          ELSE NULL END AS OTHER3_COUNT," & _
                                                                     "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.OTHER3_RECEIPT_DT     ELSE NULL END AS OTHER3_RECEIPT_DT," & _
                                                                     "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     ELSE NULL END AS OTHER3_KEEPLCT_CD," & _
                                                                     "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   ELSE NULL END AS OTHER3_MNGSTATUS_CD" & _
                                                              " FROM (" & _
                                                                        "SELECT PATIENT_NO,HSP_HISTORY_NO{2} " & _
                                                                          " FROM MTT_SEARCH_RESULT WHERE USER_CD   = @USER_CD" & _
                                                                                                  "   AND SEARCH_NO = @SEARCH_NO" & _
                                                                                                  "   AND HSP_HISTORY_NO	> 0" & _
                                                                                                 " GROUP BY PATIENT_NO,HSP_HISTORY_NO{2} " & _
                                                                        ") AS r " & _
                                                         " LEFT JOIN LORRIRIA_LENDITM  AS ih" & _
                                                                    "	 ON r.PATIENT_NO		    = ih.PATIENT_NO" & _
                                                                    "									AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" & _
                                                                    "									AND 0					    = ih.CH_NO " & _
                                                         " LEFT JOIN LORRIRIA_LENDITM	AS ib" & _
                                                                    "	 ON r.PATIENT_NO		    = ib.PATIENT_NO" & _
                                                                    "									AND 0					    = ib.HSP_HISTORY_NO" & _
                                                                    "									AND 0					    = ib.CH_NO " & _
                                                         " LEFT JOIN LORRIRIA_CH                ON r.PATIENT_NO		    = LORRIRIA_CH.PATIENT_NO" & _
                                                                    "									AND r.HSP_HISTORY_NO	    = LORRIRIA_CH.HSP_HISTORY_NO" & _
                                                                    "									AND @FLG_CD_ON = LORRIRIA_CH.MAIN_DPM_FLG" & _
                                                         "  LEFT JOIN LORRIRIA_LENDITM  AS ic    ON LORRIRIA_CH.PATIENT_NO		= ic.PATIENT_NO" & _
                                                                 "									AND LORRIRIA_CH.HSP_HISTORY_NO	= ic.HSP_HISTORY_NO" & _
                                                                 "									AND LORRIRIA_CH.CH_NO            = ic.CH_NO) s" & _
                                            " INNER JOIN LORRIRIA_LEND	AS i		    	 ON s.PATIENT_NO		   = i.PATIENT_NO" & _
                                                     "											AND s.HSP_HISTORY_NO	   = i.HSP_HISTORY_NO" & _
                                                     "											AND s.CH_NO			       = i.CH_NO" & _
                                           "                                         AND @LENDITEM_CD = i.LENDITEM_CD{1}" & _
                                            " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m1	 ON @LENDITEM_M = m1.LENDITEM_CD" & _
                                                                " AND s.RECORD_MNGSTATUS_CD   = m1.MNGSTATUS_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k1	 ON @LENDITEM_M = k1.LENDITEM_CD" & _
                                                                " AND s.RECORD_KEEPLCT_CD	   = k1.KEEPLCT_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_ARG_STATUS AS a1	 ON @LENDITEM_M = a1.LENDITEM_CD" & _
                                                                " AND s.RECORD_ARG_STATUS_CD  = a1.ARG_STATUS_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m2	 ON @LENDITEM_S = m2.LENDITEM_CD" & _
                                                                " AND s.SUMMARY_MNGSTATUS_CD  = m2.MNGSTATUS_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k2	 ON @LENDITEM_S = k2.LENDITEM_CD" & _
                                                                " AND s.SUMMARY_KEEPLCT_CD    = k2.KEEPLCT_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m3	 ON @LENDITEM_1 = m3.LENDITEM_CD" & _
                                                                " AND s.OTHER1_MNGSTATUS_CD   = m3.MNGSTATUS_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k3	 ON @LENDITEM_1 = k3.LENDITEM_CD" & _
                                                                " AND s.OTHER1_KEEPLCT_CD	   = k3.KEEPLCT_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m4	 ON @LENDITEM_2 = m4.LENDITEM_CD" & _
                                                                " AND s.OTHER2_MNGSTATUS_CD   = m4.MNGSTATUS_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k4	 ON @LENDITEM_2 = k4.LENDITEM_CD" & _
                                                                " AND s.OTHER2_KEEPLCT_CD	   = k4.KEEPLCT_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m5	 ON @LENDITEM_3 = m5.LENDITEM_CD" & _
                                                                " AND s.OTHER3_MNGSTATUS_CD   = m5.MNGSTATUS_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k5	 ON @LENDITEM_3 = k5.LENDITEM_CD" & _
                                                                " AND s.OTHER3_KEEPLCT_CD	   = k5.KEEPLCT_CD" & _
                                            " LEFT JOIN XTM_STAFF				  AS s1	 ON s.RECORD_RECIPIENT_CD  = s1.STAFF_CD" & _
                                            " LEFT JOIN XTM_STAFF				  AS s2	 ON s.SUMMARY_MAKER_CD     = s2.STAFF_CD" & _
                                            " LEFT JOIN MTM_LENDITEM					 ON i.LENDITEM_CD    = MTM_LENDITEM.LENDITEM_CD" & _
                                            " LEFT JOIN MTM_LENDAIM					 ON i.LENDAIM_CD     = MTM_LENDAIM.LENDAIM_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_LCT				 ON i.LCT_CD		 = MTM_LENDITEM_LCT.LCT_CD" & _
                                            " LEFT JOIN XTM_STAFFDIV			  AS xb	 ON i.BORROWER_DIV   = xb.STAFFDIV_CD" & _
                                            " LEFT JOIN XTM_STAFFDIV			  AS xt	 ON i.TAKER_DIV	     = xt.STAFFDIV_CD" & _
                                            " LEFT JOIN XTM_STAFF				  AS sl	 ON i.LENDCLERK_CD   = sl.STAFF_CD" & _
                                            " LEFT JOIN XTM_STAFF				  AS sb	 ON i.BACKCLERK_CD   = sb.STAFF_CD" & _
                                            " LEFT JOIN LORRIRIA_HSP AS H             ON s.PATIENT_NO          = h.PATIENT_NO" & _
                                            "                                   AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" & _
                                            " LEFT JOIN MTM_DEPT                 ON h.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
                                            " LEFT JOIN QUAVOTEC_BASICINFO AS B       ON s.PATIENT_NO          = b.PATIENT_NO" & _
                                            " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD	" & _
                                " WHERE i.PATIENT_NO Is Not NULL {0}" & _
                                " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.LENDSERIAL_NO"
                    ' Stay level. MTT_SEARCH_RESULT rows are used as they are, without grouping.
                    ' Each item's stock data comes from the stay, admission or patient row
                    ' according to that item's unit. Stay details come from LORRIRIA_CH and admission
                    ' dates from LORRIRIA_HSP.
                    Case CStr(clsConst.Enum_LendUnit.Each_Dept)
                        '科単位

                        sSql = "SELECT @SELECTED AS SELECTED," & _
                                                 "s.PATIENT_NO," & _
                                                 "s.HSP_HISTORY_NO," & _
                                                 "s.CH_NO," & _
                                                 "b.PATIENT_NM," & _
                                                 "b.PATIENT_KNM," & _
                                                 "XTM_GENDER.GENDER_NM," & _
                                                 "CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT," & _
                                                 "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," & _
                                                 "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT," & _
                                                 "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT," & _
                                                 "(SELECT AREA_RNM " & _
                                                    "  FROM MTM_AREA " & _
                                                   " WHERE AREA_CD = (" & _
                                                                       "  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH" & _
                                                                       "  WHERE PATIENT_NO = s.PATIENT_NO" & _
                                                                       "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" & _
                                                                    " )) AS NEW_AREA_RNM," & _
                                                 "CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT," & _
                                                 "CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT," & _
                                                 "c.BYOREKI_NO," & _
                                                 "MTM_DEPT.DEPT_RNM," & _
                                                 "MTM_DEPT.DSPORDER AS DEPT_DSPORDER," & _
                                                 "c.DEPT_CD," & _
                                                 "MTM_WARD.WARD_CD," & _
                                                 "MTM_WARD.WARD_RNM," & _
                                                 "MTM_WARD.DSPORDER AS WARD_DSPORDER," & _
                                                 "C_STAFF.STAFF_CD  AS C_STAFF_CD," & _
                                                 "C_STAFF.STAFF_NM  AS C_STAFF_NM," & _
                                                 "C_STAFF.DSPORDER  AS C_STAFF_DSPORDER," & _
                                                 "CONVERT(VARCHAR,c.START_DT,111) AS START_DT," & _
                                                 "MTM_HSP_CNL.HSP_CNL_RNM," & _
                                                 "CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT," & _
                                                 "c.END_AGE," & _
                                                 "MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM," & _
                                                 "MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM," & _
                                                 "c.HSP_DAYS," & _
                                                 "ROW_NUMBER() OVER(ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.LENDSERIAL_NO) AS SORT_SEQ," & _
                                                 "i.LENDSERIAL_NO AS SERIAL_NO," & _
                                                 "s.RECORD_COUNT," & _
                                                 "CONVERT(VARCHAR,s.RECORD_RECEIPT_DT,111) AS RECORD_RECEIPT_DT," & _
                                                 "s1.STAFF_NM AS RECORD_RECIPIENT_NM," & _
                                                 "k1.KEEPLCT_RNM AS RECORD_KEEPLCT_NM," & _
                                                 "m1.MNGSTATUS1_RNM AS RECORD_MNGSTATUS_NM," & _
                                                 "k1.KEEPLCT_RNM AS KEEPLCT_RNM_NM," & _
                                                 "a1.ARG_STATUS_RNM," & _
                                                 "s.SUMMARY_COUNT," & _
                                                 "CONVERT(VARCHAR,s.SUMMARY_RECEIPT_DT,111) AS SUMMARY_RECEIPT_DT," & _
                                                 "m2.MNGSTATUS1_RNM AS SUMMARY_MNGSTATUS_NM," & _
                                                 "k2.KEEPLCT_RNM AS SUMMARY_KEEPLCT_NM," & _
                                                 "s2.STAFF_NM AS SUMMARY_MAKER_NM," & _
                                                 "CONVERT(VARCHAR,s.SUMMARY_APPROVAL_DT,111) AS SUMMARY_APPROVAL_DT," & _
                                                 "s.OTHER1_COUNT," & _
                                                 "CONVERT(VARCHAR,s.OTHER1_RECEIPT_DT,111) AS OTHER1_RECEIPT_DT," & _
                                                 "m3.MNGSTATUS1_RNM AS OTHER1_MNGSTATUS_NM," & _
                                                 "k3.KEEPLCT_RNM AS OTHER1_KEEPLCT_NM," & _
                                                 "s.OTHER2_COUNT," & _
                                                 "CONVERT(VARCHAR,s.OTHER2_RECEIPT_DT,111) AS OTHER2_RECEIPT_DT," & _
                                                 "m4.MNGSTATUS1_RNM AS OTHER2_MNGSTATUS_NM," & _
                                                 "k4.KEEPLCT_RNM AS OTHER2_KEEPLCT_NM," & _
                                                 "s.OTHER3_COUNT," & _
                                                 "CONVERT(VARCHAR,s.OTHER3_RECEIPT_DT,111) AS OTHER3_RECEIPT_DT," & _
                                                 "m5.MNGSTATUS1_RNM AS OTHER3_MNGSTATUS_NM," & _
                                                 "k5.KEEPLCT_RNM AS OTHER3_KEEPLCT_NM," & _
                                                 "MTM_LENDITEM.LENDITEM_RNM," & _
                                                 "i.SLIP_CD," & _
                                                 "MTM_LENDAIM.LENDAIM_RNM," & _
                                                 "MTM_LENDITEM_LCT.LCT_RNM," & _
                                                 "CONVERT(VARCHAR,i.ISSUE_DT,111) AS ISSUE_DT," & _
                                                 "CONVERT(VARCHAR,i.EXPECTBACK_DT,111) AS EXPECTBACK_DT," & _
                                                 "CONVERT(VARCHAR,i.URGEDBACK_DT,111) AS URGEDBACK_DT," & _
                                                 "CONVERT(VARCHAR,i.BACK_DT,111) AS BACK_DT," & _
                                                 "xb.STAFFDIV_RNM AS BORROWER_DIV_NM," & _
                                                 "i.BORROWER_NM," & _
                                                 "xt.STAFFDIV_RNM AS TAKER_DIV_NM," & _
                                                 "i.TAKER_NM," & _
                                                 "sl.STAFF_NM AS LENDCLERK_NM," & _
                                                 "sb.STAFF_NM AS BACKCLERK_NM," & _
                                                 "i.REMARKS" & _
                                                 " FROM (" & _
                                                            "SELECT r.PATIENT_NO,r.HSP_HISTORY_NO,r.CH_NO{3}," & _
                                                                     "CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_COUNT          WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT          WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT          ELSE NULL END AS RECORD_COUNT," & _
                                                                     "CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_RECEIPT_DT     WHEN @LENDUNIT_VALH THEN ih.RECORD_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.RECORD_RECEIPT_DT     ELSE NULL END AS RECORD_RECEIPT_DT," & _
                                                                     "CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_RECIPIENT_CD   WHEN @LENDUNIT_VALH THEN ih.RECORD_RECIPIENT_CD   WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD   ELSE NULL END AS RECORD_RECIPIENT_CD," & _
                                                                     "CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_KEEPLCT_CD     WHEN @LENDUNIT_VALH THEN ih.RECORD_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     ELSE NULL END AS RECORD_KEEPLCT_CD," & _
                                                                     "CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_ARG_STATUS_CD  WHEN @LENDUNIT_VALH THEN ih.RECORD_ARG_STATUS_CD  WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  ELSE NULL END AS RECORD_ARG_STATUS_CD," & _
                                                                     "CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_MNGSTATUS_CD   WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   ELSE NULL END AS RECORD_MNGSTATUS_CD," & _
                                                                     "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT         WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT         WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT         ELSE NULL END AS SUMMARY_COUNT," & _
                                                                     "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_RECEIPT_DT    WHEN @LENDUNIT_VALH THEN ih.SUMMARY_RECEIPT_DT    WHEN @LENDUNIT_VALB THEN ib.SUMMARY_RECEIPT_DT    ELSE NULL END AS SUMMARY_RECEIPT_DT," & _
                                                                     "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_KEEPLCT_CD    WHEN @LENDUNIT_VALH THEN ih.SUMMARY_KEEPLCT_CD    WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    ELSE NULL END AS SUMMARY_KEEPLCT_CD," & _
                                                                     "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MAKER_CD      WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MAKER_CD      WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      ELSE NULL END AS SUMMARY_MAKER_CD," & _
                                                                     "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD  WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD  WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  ELSE NULL END AS SUMMARY_MNGSTATUS_CD," & _
                                                                     "CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_APPROVAL_DT   WHEN @LENDUNIT_VALH THEN ih.SUMMARY_APPROVAL_DT   WHEN @LENDUNIT_VALB THEN ib.SUMMARY_APPROVAL_DT   ELSE NULL END AS SUMMARY_APPROVAL_DT," & _
                                                                     "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALC THEN ic.OTHER1_COUNT          WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT          ELSE NULL END AS OTHER1_COUNT," & _
                                                                     "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALC THEN ic.OTHER1_RECEIPT_DT     WHEN @LENDUNIT_VALH THEN ih.OTHER1_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.OTHER1_RECEIPT_DT     ELSE NULL END AS OTHER1_RECEIPT_DT," & _
                                                                     "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALC THEN ic.OTHER1_KEEPLCT_CD     WHEN @LENDUNIT_VALH THEN ih.OTHER1_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     ELSE NULL END AS OTHER1_KEEPLCT_CD," & _
                                                                     "CASE @LENDUNIT_1 WHEN @LENDUNIT_VALC THEN ic.OTHER1_MNGSTATUS_CD   WHEN @LENDUNIT_VALH THEN ih.OTHER1_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   ELSE NULL END AS OTHER1_MNGSTATUS_CD," & _
                                                                     "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALC THEN ic.OTHER2_COUNT          WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT          ELSE NULL END AS OTHER2_COUNT," & _
                                                                     "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALC THEN ic.OTHER2_RECEIPT_DT     WHEN @LENDUNIT_VALH THEN ih.OTHER2_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.OTHER2_RECEIPT_DT     ELSE NULL END AS OTHER2_RECEIPT_DT," & _
                                                                     "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALC THEN ic.OTHER2_KEEPLCT_CD     WHEN @LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     ELSE NULL END AS OTHER2_KEEPLCT_CD," & _
                                                                     "CASE @LENDUNIT_2 WHEN @LENDUNIT_VALC THEN ic.OTHER2_MNGSTATUS_CD   WHEN @LENDUNIT_VALH THEN ih.OTHER2_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   ELSE NULL END AS OTHER2_MNGSTATUS_CD," & _
                                                                     "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALC THEN ic.OTHER3_COUNT          WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT          ELSE NULL END AS OTHER3_COUNT," & _
                                                                     "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALC THEN ic.OTHER3_RECEIPT_DT     WHEN @LENDUNIT_VALH THEN ih.OTHER3_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.OTHER3_RECEIPT_DT     ELSE NULL END AS OTHER3_RECEIPT_DT," & _
                                                                     "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALC THEN ic.OTHER3_KEEPLCT_CD     WHEN @LENDUNIT_VALH THEN ih.OTHER3_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     ELSE NULL END AS OTHER3_KEEPLCT_CD," & _
                                                                     "CASE @LENDUNIT_3 WHEN @LENDUNIT_VALC THEN ic.OTHER3_MNGSTATUS_CD   WHEN @LENDUNIT_VALH THEN ih.OTHER3_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   ELSE NULL END AS OTHER3_MNGSTATUS_CD" & _
                                                              "  FROM MTT_SEARCH_RESULT AS r " & _
                                                         " LEFT JOIN LORRIRIA_LENDITM  AS ic" & _
                                                                    "	 ON r.PATIENT_NO		    = ic.PATIENT_NO" & _
                                                                    "									AND r.HSP_HISTORY_NO	    = ic.HSP_HISTORY_NO" & _
                                                                    "									AND r.CH_NO				    = ic.CH_NO " & _
                                                         " LEFT JOIN LORRIRIA_LENDITM	AS ih" & _
                                                                    "	 ON r.PATIENT_NO		    = ih.PATIENT_NO" & _
                                                                    "									AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" & _
                                                                    "									AND 0					    = ih.CH_NO " & _
                                                         " LEFT JOIN LORRIRIA_LENDITM	AS ib" & _
                                                                    "	 ON r.PATIENT_NO		    = ib.PATIENT_NO" & _
                                                                    "									AND 0					    = ib.HSP_HISTORY_NO" & _
                                                                    "									AND 0					    = ib.CH_NO" & _
                                                                     " WHERE r.USER_CD   = @USER_CD" & _
                                                                    "   AND r.SEARCH_NO = @SEARCH_NO" & _
                                                                    "   AND r.HSP_HISTORY_NO	> 0" & _
                                                                    "   AND r.CH_NO			> 0) s" & _
                                            " INNER JOIN LORRIRIA_LEND	AS i		    	 ON s.PATIENT_NO		   = i.PATIENT_NO" & _
                                                     "											AND s.HSP_HISTORY_NO	   = i.HSP_HISTORY_NO" & _
                                                     "											AND s.CH_NO			       = i.CH_NO" & _
                                           "                                         AND @LENDITEM_CD = i.LENDITEM_CD{1}" & _
                                            " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m1	 ON @LENDITEM_M = m1.LENDITEM_CD" & _
                                                                " AND s.RECORD_MNGSTATUS_CD   = m1.MNGSTATUS_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k1	 ON @LENDITEM_M = k1.LENDITEM_CD" & _
                                                                " AND s.RECORD_KEEPLCT_CD	   = k1.KEEPLCT_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_ARG_STATUS AS a1	 ON @LENDITEM_M = a1.LENDITEM_CD" & _
                                                                " AND s.RECORD_ARG_STATUS_CD  = a1.ARG_STATUS_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m2	 ON @LENDITEM_S = m2.LENDITEM_CD" & _
                                                                " AND s.SUMMARY_MNGSTATUS_CD  = m2.MNGSTATUS_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k2	 ON @LENDITEM_S = k2.LENDITEM_CD" & _
                                                                " AND s.SUMMARY_KEEPLCT_CD    = k2.KEEPLCT_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m3	 ON @LENDITEM_1 = m3.LENDITEM_CD" & _
                                                                " AND s.OTHER1_MNGSTATUS_CD   = m3.MNGSTATUS_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k3	 ON @LENDITEM_1 = k3.LENDITEM_CD" & _
                                                                " AND s.OTHER1_KEEPLCT_CD	   = k3.KEEPLCT_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m4	 ON @LENDITEM_2 = m4.LENDITEM_CD" & _
                                                                " AND s.OTHER2_MNGSTATUS_CD   = m4.MNGSTATUS_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k4	 ON @LENDITEM_2 = k4.LENDITEM_CD" & _
                                                                " AND s.OTHER2_KEEPLCT_CD	   = k4.KEEPLCT_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m5	 ON @LENDITEM_3 = m5.LENDITEM_CD" & _
                                                                " AND s.OTHER3_MNGSTATUS_CD   = m5.MNGSTATUS_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k5	 ON @LENDITEM_3 = k5.LENDITEM_CD" & _
                                                                " AND s.OTHER3_KEEPLCT_CD	   = k5.KEEPLCT_CD" & _
                                            " LEFT JOIN XTM_STAFF				  AS s1	 ON s.RECORD_RECIPIENT_CD  = s1.STAFF_CD" & _
                                            " LEFT JOIN XTM_STAFF				  AS s2	 ON s.SUMMARY_MAKER_CD     = s2.STAFF_CD" & _
                                            " LEFT JOIN MTM_LENDITEM					 ON i.LENDITEM_CD    = MTM_LENDITEM.LENDITEM_CD" & _
                                            " LEFT JOIN MTM_LENDAIM					 ON i.LENDAIM_CD     = MTM_LENDAIM.LENDAIM_CD" & _
                                            " LEFT JOIN MTM_LENDITEM_LCT				 ON i.LCT_CD		 = MTM_LENDITEM_LCT.LCT_CD" & _
                                            " LEFT JOIN XTM_STAFFDIV			  AS xb	 ON i.BORROWER_DIV   = xb.STAFFDIV_CD" & _
                                            " LEFT JOIN XTM_STAFFDIV			  AS xt	 ON i.TAKER_DIV	     = xt.STAFFDIV_CD" & _
                                            " LEFT JOIN XTM_STAFF				  AS sl	 ON i.LENDCLERK_CD   = sl.STAFF_CD" & _
                                            " LEFT JOIN XTM_STAFF				  AS sb	 ON i.BACKCLERK_CD   = sb.STAFF_CD" & _
                                            " LEFT JOIN LORRIRIA_CH AS c              ON s.PATIENT_NO          = c.PATIENT_NO" & _
                                            "                                   AND s.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" & _
                                            "                                   AND s.CH_NO               = c.CH_NO" & _
                                            " LEFT JOIN LORRIRIA_HSP AS H             ON s.PATIENT_NO          = h.PATIENT_NO" & _
                                            "                                   AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" & _
                                            " LEFT JOIN MTM_DEPT                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
                                            " LEFT JOIN MTM_WARD                 ON c.WARD_CD             = MTM_WARD.WARD_CD" & _
                                            " LEFT JOIN XTM_STAFF AS C_STAFF     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" & _
                                            " LEFT JOIN MTM_HSP_CNL              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" & _
                                            " LEFT JOIN MTM_OUT_HSP_CNL          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                                            " LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                                            " LEFT JOIN QUAVOTEC_BASICINFO AS B       ON s.PATIENT_NO          = b.PATIENT_NO" & _
                                            " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD	" & _
                                " WHERE i.PATIENT_NO Is Not NULL {0}" & _
                                " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.LENDSERIAL_NO"
                    ' An unknown unit returns the table as created, with no columns.
                    Case Else
                        ' No query ran, so the grid gets no rows. This happens when getDataCnt has
                        ' not run since the form opened or was closed, leaving LendUnitCd Nothing,
                        ' or when getDataCnt stored a unit code that matches none of the three
                        ' levels.
                        Return dt
                End Select

                ' Same owner-type slots as the count. An unknown type returns the empty table.
                Select Case pOwnerType
                    ' For MSR the slots {1} to {3} become empty. In the patient and admission
                    ' shapes the search rows are then grouped by patient, or by patient and
                    ' admission, only, and each group meets every loan of the item on that key.
                    Case ENUM_OWNERTYPE.MSR
                        sSql = String.Format(sSql, SqlPlus, Nothing, Nothing, Nothing)
                    ' The {3} text names r, which is the alias of the search rows inside s in all
                    ' three list shapes, so the same argument list works for each shape. The four
                    ' arguments are the same, in the same order, as in getDataCnt.
                    Case ENUM_OWNERTYPE.MSS
                        ' For KNR the four arguments fill the slots this way. {0} is the extra
                        ' filter. {1} ties the search row's SERIAL_NO to the loan's LENDSERIAL_NO.
                        ' {2} adds SERIAL_NO to the grouped search rows. {3} carries r.SERIAL_NO
                        ' up through the s subquery. Each search row then meets only the loan it
                        ' recorded, not every loan of that patient. The stay-level text has no {2}
                        ' and takes SERIAL_NO straight from r.
                        sSql = String.Format(sSql, SqlPlus, " AND s.SERIAL_NO = i.LENDSERIAL_NO", ",SERIAL_NO", ",r.SERIAL_NO")
                    ' An owner type other than MSR and MSS lands here.
                    Case Else
                        ' The empty table matches the 0 the count returns for the same owner type.
                        Return dt
                End Select


                ' SORT_SEQ is numbered with the same key as the ORDER BY (patient, admission,
                ' stay, loan serial); keep the two in step. Dates come back as text in style 111,
                ' yyyy/mm/dd, so sorting them as text keeps date order. NEW_AREA_RNM is the area
                ' of the patient's latest stay by admission and stay number, whatever row it sits
                ' on, and is NULL when the patient has no LORRIRIA_CH row.
                xDB.setSQLDa(sSql, False)
                ' True here, False in the count. The list text also reads @SELECTED, @USER_CD and
                ' @SEARCH_NO, and in the admission shape @FLG_CD_ON, none of which this method
                ' binds.
                Call setSearchDbParam(xDB, True)
                ' Declared VarChar and valued with pLendItem's text, as in the count.
                xDB.setParamDa("@LENDITEM_CD", SqlDbType.VarChar)
                ' It appears in the join condition on alias i, so only loans of this item are
                ' listed. The lookups below take their own item codes and do not use it.
                xDB.setValDa("@LENDITEM_CD", pLendItem)
                ' These item codes key the status, storage place and sort-state masters for each
                ' column group. A code in the summary columns is decoded against the summary's
                ' entries, not against the item being listed.
                xDB.setParamDa("@LENDITEM_M", SqlDbType.VarChar)
                ' Each of these five names appears only in the ON clauses of the m, k and a
                ' lookups, paired with a status or storage code taken from s.
                xDB.setParamDa("@LENDITEM_S", SqlDbType.VarChar)
                xDB.setParamDa("@LENDITEM_1", SqlDbType.VarChar)
                xDB.setParamDa("@LENDITEM_2", SqlDbType.VarChar)
                xDB.setParamDa("@LENDITEM_3", SqlDbType.VarChar)
                ' CInt gives the enum's number, whose text is what pLendItem holds for that item.
                ' A loan of the record item and the record master rows therefore use one code.
                xDB.setValDa("@LENDITEM_M", CInt(Enum_Lenditem.MedicalRecord), False)
                ' The summary code keys m2 and k2. There is no sort-state lookup for the summary;
                ' only the record group has a1.
                xDB.setValDa("@LENDITEM_S", CInt(Enum_Lenditem.Summary), False)
                ' The numbered names are offset from the enum names. @LENDITEM_1 carries LendItem3
                ' and feeds the OTHER1 columns through m3 and k3, @LENDITEM_2 carries LendItem4
                ' for OTHER2 through m4 and k4, and @LENDITEM_3 carries LendItem5 for OTHER3
                ' through m5 and k5.
                xDB.setValDa("@LENDITEM_1", CInt(Enum_Lenditem.LendItem3), False)
                xDB.setValDa("@LENDITEM_2", CInt(Enum_Lenditem.LendItem4), False)
                xDB.setValDa("@LENDITEM_3", CInt(Enum_Lenditem.LendItem5), False)

                ' VALB, VALH and VALC carry the patient, admission and stay unit codes. In the SQL
                ' each item's stock columns come from ib, ih or ic, depending on which of these
                ' equals that item's own unit (@LENDUNIT_M and the others). For example, if the
                ' summary's unit equals VALH, SUMMARY_COUNT is read from ih, the row for that
                ' admission with CH_NO 0.
                xDB.setParamDa("@LENDUNIT_VALB", SqlDbType.VarChar)
                ' VALH is tested in the admission and stay shapes. The patient shape has only VALB
                ' branches.
                xDB.setParamDa("@LENDUNIT_VALH", SqlDbType.VarChar)
                ' VALC is tested for every item in the stay shape. In the admission shape it
                ' appears only in the summary columns, where it selects ic, the stock row of the
                ' flagged stay.
                xDB.setParamDa("@LENDUNIT_VALC", SqlDbType.VarChar)
                ' The values come from CInt of Enum_LendUnit, the same enum whose CStr forms the
                ' unit cases in this method and in getDataCnt. The SQL CASE tests and the Visual
                ' Basic Select therefore work from one set of codes.
                xDB.setValDa("@LENDUNIT_VALB", CInt(clsConst.Enum_LendUnit.Each_Patient), False)
                xDB.setValDa("@LENDUNIT_VALH", CInt(clsConst.Enum_LendUnit.Each_Hosp), False)
                xDB.setValDa("@LENDUNIT_VALC", CInt(clsConst.Enum_LendUnit.Each_Dept), False)

                ' The five per-item units start empty and are filled from getLendItemAll. An item
                ' absent from that table keeps the initial value.
                xDB.setParamDa("@LENDUNIT_M", SqlDbType.VarChar)
                xDB.setParamDa("@LENDUNIT_S", SqlDbType.VarChar)
                xDB.setParamDa("@LENDUNIT_1", SqlDbType.VarChar)
                xDB.setParamDa("@LENDUNIT_2", SqlDbType.VarChar)
                xDB.setParamDa("@LENDUNIT_3", SqlDbType.VarChar)
                ' Empty text equals none of VALB, VALH or VALC, which hold enum numbers. Every
                ' CASE for an item left empty therefore falls to ELSE NULL. For example, if the
                ' summary has no row in getLendItemAll, SUMMARY_COUNT and the other summary
                ' columns come back NULL, and m2, k2 and s2 find nothing to show.
                xDB.setValDa("@LENDUNIT_M", String.Empty)
                xDB.setValDa("@LENDUNIT_S", String.Empty)
                xDB.setValDa("@LENDUNIT_1", String.Empty)
                xDB.setValDa("@LENDUNIT_2", String.Empty)
                xDB.setValDa("@LENDUNIT_3", String.Empty)


                ' Only the five known item codes are picked up and other rows are ignored. If a
                ' code appears twice, the last row wins.
                For Each xRow As DataRow In clsMSRCOMMON.getLendItemAll.Rows
                    ' These per-item units come from getLendItemAll and are separate from
                    ' LendUnitCd, which holds only the listed item's unit and chooses the SQL
                    ' shape. ToString turns a DBNull item code into empty text, which matches no
                    ' case, so such a row is skipped.
                    Select Case xRow.Item("LENDITEM_CD").ToString
                        Case CStr(Enum_Lenditem.MedicalRecord)
                            ' A DBNull UNIT_CD becomes empty text through ToString, the same as
                            ' the starting value, so that item's stock columns come back NULL.
                            xDB.setValDa("@LENDUNIT_M", xRow.Item("UNIT_CD").ToString, False)
                        Case CStr(Enum_Lenditem.Summary)
                            xDB.setValDa("@LENDUNIT_S", xRow.Item("UNIT_CD").ToString, False)
                        Case CStr(Enum_Lenditem.LendItem3)
                            xDB.setValDa("@LENDUNIT_1", xRow.Item("UNIT_CD").ToString, False)
                        Case CStr(Enum_Lenditem.LendItem4)
                            xDB.setValDa("@LENDUNIT_2", xRow.Item("UNIT_CD").ToString, False)
                        Case CStr(Enum_Lenditem.LendItem5)
                            xDB.setValDa("@LENDUNIT_3", xRow.Item("UNIT_CD").ToString, False)
                    End Select
                Next

                ' The query runs only after the loop, so the unit values set there are the ones in
                ' force, and any item without a row in getLendItemAll keeps its empty value.
                xDB.execQueryDa(dt)

                ' Rows arrive in patient, admission, stay and loan serial order. SORT_SEQ numbers
                ' them from 1 in that same order.
                Return dt
            End Using
        Catch ex As Exception
            ' Rethrows with the original stack trace to the caller of getGridData.
            Throw
        Finally
            ' The return value has already been computed when this runs, so clearing sSql does not
            ' change what the caller gets.
            sSql = Nothing
        End Try
    End Function
#End Region

End Class
