Option Explicit On

Imports TELREMEX.clsConst
Imports TELREMEX.datEnv
Imports BRIVIVEL
Imports BRIVIVEL.clsExcel
Imports BRIVIVEL.clsExcelSheets
Imports BRIVIVEL.clsExcelSheet
Imports BRIVIVEL.clsExcelFunc
Imports BRIVIVEL.clsExcelRange


''' <summary>
''' 科歴情報（すべて）（EXCEL）クラス
''' </summary>
''' <remarks></remarks>
Public Class MRP050E030
    Inherits MRP000E010

    ''' <summary>
    ''' The result spreads one query over three sheets by fixed column offsets. Columns 0 to 225 go
    ''' to the main sheet, the next 232 go to the first sub sheet, and everything from 458 on goes
    ''' to the second sub sheet. The SQL in getSelectSql, the title text in getHeader and the
    ''' offsets in setSheet have to change together. Adding or removing one main column shifts every
    ''' later sheet.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "科歴情報（すべて）（Excel）"          '日誌用クラス名
    ''' <summary>
    ''' This is the fixed width of the assistant item 1 block. Master items fill it from the left
    ''' and the rest is padded with Null columns, so it stays this wide only while the master holds
    ''' at most this many items. More items would widen the block and push later columns past the
    ''' offsets used in setSheet. With 52 other-department columns, 45 medical-cost columns and the
    ''' three keys it gives the 232 columns of the first sub sheet (3 + 132 + 52 + 45).
    ''' </summary>
    Private Const CST_AST1_COL_CNT As Integer = 132                               '補助項目１の列数

    '他科の列数
    Private Const CST_DEPT_COL_CNT As Integer = 52

    '医療費
    Private Const CST_MED_COL_CNT As Integer = 45

    '帳票項目名前（採択用）
    Private Header() As String
    ''' <summary>
    ''' Header and ItemNM are filled in parallel by getSelectSql. Index 0 holds assistant item 1,
    ''' index 1 the other departments, index 2 the medical costs and index 3 assistant item 2. For
    ''' each index the title part carries one leading comma per column that the SQL part selects, so
    ''' both split into the same number of cells. getHeader depends on Header having been built by
    ''' getSelectSql.
    ''' </summary>
    Private ItemNM() As String

    'サブシート名
    Private SheetNM() As String = {"データ２", "データ３"}

    ''' <summary>
    ''' メンバ初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        '基底クラスのDispose
        MyBase.Dispose(disposing)

        '変数
        Header = Nothing
        ' This runs after MyBase.Dispose has finished. Together with the line above, it drops both
        ' parallel arrays at once, so the instance is never left holding title parts without their
        ' matching SQL parts. SheetNM is not touched and keeps its two fixed sheet names. Because
        ' getSelectSql rebuilds both arrays with ReDim on each call, the arrays are only
        ' meaningful between a getSelectSql call and the getHeader call that follows it.
        ItemNM = Nothing

    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">[IN] 親画面</param>
    ''' <param name="pDgv">[IN] 対象のDatagridView</param>
    ''' <param name="pTempFile">[In] テンプレートファイル名</param>
    ''' <param name="pPutName">[In] 保存ファイル名</param>
    ''' <param name="pPutPath">[In] 出力先パス</param>
    ''' <param name="pPrivacy">[IN] マスキング出力</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pDgv As DataGridView, ByVal pTempFile As String, ByVal pPutName As String, ByVal pPutPath As String, ByVal pPrivacy As Boolean)
        '基底クラスのコンストラクタ
        MyBase.New(pForm, pDgv, pTempFile, pPutName, pPutPath, pPrivacy)

    End Sub

    ''' <summary>
    ''' データ出力用SQL取得処理
    ''' </summary>
    ''' <returns>SQL文</returns>
    ''' <remarks>データ出力用のSQL文を取得する</remarks>
    Protected Overrides Function getSelectSql() As String

        '診療情報管理日誌出力
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "getSelectSql", "診療情報管理", CST_LOG_CLASS, "Excel出力用SQLを取得 START")

        ' Stays Nothing unless the upstream system kind is POACS or CSV. In that case {4} is empty
        ' and no medical-cost table is joined.
        Dim wJoin As String = Nothing       '結合
        ' Collects one LEFT JOIN clause per control-select assistant item 2. It is inserted at
        ' {5}, after all fixed joins and before the WHERE clause.
        Dim wWhere As String = Nothing      '追加条件

        ' Everything here that can fail sits inside this Try: the four master reads, the string
        ' building and the final String.Format. The Catch only rethrows, so the caller sees the
        ' original exception. On the way out, the Using blocks close the DataTable and the db
        ' object, and the Finally clears wWhere. A failure part way through leaves Header and
        ' ItemNM partly built, because they are fields rather than locals. The next call starts
        ' again from ReDim.
        Try
            ' One counter serves all three padded blocks. It is reset to 0 before each block's
            ' loop and then read by the padding loop that follows, so after each loop its value is
            ' the row count of that master alone. The assistant item 2 block does not use it,
            ' because that block is not padded.
            Dim i As Integer
            '帳票項目予備用
            ReDim Header(3)
            ' ReDim without Preserve gives four fresh Nothing entries on each call, so the &=
            ' appends below never carry text over from an earlier call. On the first append,
            ' Nothing concatenates as an empty string.
            ReDim ItemNM(3)

            ' The inherited LendParam member is set to True on every call, before any master is
            ' read, so it is already set even if a read below fails. The statement built below
            ' uses the lending parameters @LENDUNIT_M, @LENDUNIT_S, @LENDUNIT_1 to @LENDUNIT_3 and
            ' @LENDITEM_M, @LENDITEM_S, @LENDITEM_1 to @LENDITEM_3. addParam in this class sets
            ' none of them.
            LendParam = True

            '項目マスタより、補助項目１（132個）を項目として返す
            Using db As TELREMEX.clsDB = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' One DataTable is reused for all four master reads. Its Using is nested inside
                ' the one for db, so dt is disposed first and db last, on both the normal path and
                ' the exception path. Each read fills dt through execQueryDa after setSQLDa has
                ' set its statement. The dt.Clear calls between reads ensure that each loop sees
                ' only its own master's rows.
                Using dt As DataTable = New DataTable
                    ' Only items whose ITEM_NM is set take a column; a NULL ITEM_NM is also
                    ' excluded, because the comparison yields unknown. The short name ITEM_RNM is
                    ' aliased to ITEM_NM, so the title shows the short name. The three master
                    ' queries share the aliases ITEM_CD, ITEM_NM and ITEM_RNM, so the loops below
                    ' read them alike.
                    db.setSQLDa(
                             " SELECT ITEM_CD AS ITEM_CD" & _
                              ",ITEM_RNM AS ITEM_NM" & _
                              ",ITEM_RNM AS ITEM_RNM " & _
                              " FROM MTM_ASST1_ITM WHERE ITEM_NM<> ''" & _
                              " ORDER BY ITEM_CD" _
                             , False)
                    '実行
                    db.execQueryDa(dt)

                    ' The Finally of this Try is empty, so it neither cleans up nor catches. An
                    ' error raised in the loop or in the padding passes straight to the outer
                    ' Catch and is rethrown. Header(0) and ItemNM(0) may then hold only part of
                    ' their block, but no statement is returned in that case.
                    Try

                        ' i counts the master rows taken, and the padding loop starts right after
                        ' it.
                        i = 0
                        ' Rows arrive in ITEM_CD order, so the Nth column of the block belongs to
                        ' the Nth code in ascending order, and the titles follow the same order.
                        ' An empty master leaves i at 0, and the padding loop then adds all 132
                        ' empty titles and Null columns. For example, codes 3, 5 and 9 give the
                        ' columns ASST_ITM3_NM, ASST_ITM5_NM and ASST_ITM9_NM, followed by 129
                        ' Null columns.
                        For Each row As DataRow In dt.Rows
                            ' After the loop, i equals the number of master rows taken. The
                            ' padding loop below uses it as its starting point, so i must count
                            ' every row that added a title and a column, and nothing else.
                            i += 1

                            '// サブシート用に項目名を作成
                            Header(0) &= "," & row("ITEM_NM").ToString()
                            ' Each master code names a column of LORRIRIA_ASST1. For example, code 17
                            ' gives ast1.ASST_ITM17 with the alias ASST_ITM17_NM. A code with no
                            ' matching column makes the whole query fail. Only a value equal to
                            ' @FLG_CD_ON prints @FLG_NM_ON; any other value leaves the cell empty.
                            ItemNM(0) &= String.Format(",CASE ast1.ASST_ITM{0} WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM{0}_NM", row("ITEM_CD").ToString())

                        Next

                        ' Pads the block to CST_AST1_COL_CNT columns, adding an empty title and a
                        ' Null value each time. For example, 120 items run j from 121 to 132 and
                        ' add 12 pairs. With 132 or more items the loop runs zero times.
                        For j As Integer = i + 1 To CST_AST1_COL_CNT
                            ' This adds an empty title cell. The leading comma alone adds one cell
                            ' when the title string is split, matching the one Null column that
                            ' the next line adds to ItemNM(0). Each pass therefore adds exactly
                            ' one comma to both strings, and their cell counts stay equal.
                            Header(0) &= ","
                            ' This adds a literal NULL column with no alias, which only holds a
                            ' place. It keeps every later column at its fixed offset whatever the
                            ' size of the master, including the 52 other-department and 45
                            ' medical-cost columns. The column itself carries no data.
                            ItemNM(0) &= ", Null"


                        Next
                    Finally

                    End Try
                    ' The same DataTable serves every master query, so its rows are cleared before
                    ' the next query fills it.
                    dt.Clear()

                    ' Other departments are taken in code order with their full name as title, and
                    ' unlike assistant item 1 they are not filtered on a blank name.
                    db.setSQLDa(
                         " SELECT OTHER_DEPT_CD AS ITEM_CD" & _
                          ",OTHER_DEPT_NM AS ITEM_NM" & _
                          ",OTHER_DEPT_NM AS ITEM_RNM " & _
                          " FROM MTM_OTHER_DEPT" & _
                          " ORDER BY OTHER_DEPT_CD" _
                         , False)
                    '実行
                    db.execQueryDa(dt)
                    ' This follows the same pattern as the assistant item 1 block. The Finally is
                    ' empty, so an error in the loop or the padding goes to the outer Catch, with
                    ' Header(1) and ItemNM(1) partly built.
                    Try

                        ' This reset is required, because otherwise i would still hold the
                        ' assistant item 1 count. For example, with 120 assistant items and 30
                        ' departments, i would reach 150 and the padding loop from 151 to 52 would
                        ' run zero times. The block would then be 22 columns short, and every
                        ' later column would move left by 22.
                        i = 0
                        ' Rows arrive in OTHER_DEPT_CD order, which fixes the column order of this
                        ' block on the first sub sheet. Every row takes a column, including one
                        ' whose OTHER_DEPT_NM is empty or NULL. Such a row gets an empty title
                        ' cell but still selects its OTHER_DEPT column.
                        For Each row As DataRow In dt.Rows
                            ' This counts the departments taken, and the padding loop below starts
                            ' at i + 1.
                            i += 1

                            '// サブシート用に項目名を作成
                            Header(1) &= "," & row("ITEM_NM").ToString()
                            ' As with assistant item 1, the code is appended to de.OTHER_DEPT to
                            ' form the column name, so every master code must match a column of
                            ' LORRIRIA_OTHER_DEPT.
                            ItemNM(1) &= String.Format(",CASE de.OTHER_DEPT{0} WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OTHER_DEPT{0}_NM", row("ITEM_CD").ToString())

                        Next

                        ' Pads the other-department block to CST_DEPT_COL_CNT columns, in the same
                        ' way as the assistant item 1 block.
                        For j As Integer = i + 1 To CST_DEPT_COL_CNT
                            ' This adds an empty title for each padding column of the
                            ' other-department block, one comma per pass, so Header(1) keeps one
                            ' title cell per column of ItemNM(1). For example, 40 departments run
                            ' j from 41 to 52 and add 12 empty titles.
                            Header(1) &= ","
                            ' This adds the matching Null column. With 52 or more departments the
                            ' loop runs zero times. More than 52 would widen the block and shift
                            ' the medical-cost columns, and everything after them, past the
                            ' offsets used in setSheet.
                            ItemNM(1) &= ", Null"
                        Next
                    Finally

                    End Try
                    ' This empties the shared DataTable after the department rows. On the
                    ' medical-cost branch, the next read fills dt afresh. On the other branch, dt
                    ' stays empty until the assistant item 2 read, so that read also sees only its
                    ' own rows.
                    dt.Clear()

                    ' The medical-cost master is read, and LORRIRIA_MED_COST joined, only for a POACS
                    ' or CSV upstream. Every other kind outputs the 45 columns empty, so the first
                    ' sub sheet keeps its 232 columns either way.
                    Select Case TELREMEX.clsSysMst.ctlEnvData.getEnv(Enum_ENV.ENV_00012)
                        ' The value returned for ENV_00012 is compared with four Enum_MedCostInput
                        ' members: HspNoDetail, HspDetail, HspDeptNoDetail and HspDeptDetail. Any
                        ' of them takes this branch, which reads the medical-cost master and
                        ' builds the join. Any other returned value falls to Case Else. Either
                        ' branch adds exactly CST_MED_COL_CNT columns as long as the master holds
                        ' at most 45 items.
                        Case clsConst.Enum_MedCostInput.HspNoDetail, clsConst.Enum_MedCostInput.HspDetail, clsConst.Enum_MedCostInput.HspDeptNoDetail, clsConst.Enum_MedCostInput.HspDeptDetail   'POACS or CSV

                            ' This read has no WHERE clause and no blank-name filter, so every row
                            ' of MTM_MED_COST_ITM becomes a column, and a row with an empty
                            ' MED_COST_NM gets an empty title. The aliases match those of the
                            ' other master reads, so the loop reads ITEM_CD and ITEM_NM in the
                            ' same way.
                            db.setSQLDa(
                                 "SELECT MED_COST_CD AS ITEM_CD" & _
                                  ",MED_COST_NM AS ITEM_NM" & _
                                  ",MED_COST_NM AS ITEM_RNM " & _
                                  " FROM MTM_MED_COST_ITM" _
                                 , False)
                            '実行
                            db.execQueryDa(dt)
                            ' The Finally is again empty, so an error in the loop, the padding or
                            ' the join text goes to the outer Catch. wJoin may then still be
                            ' Nothing, but no statement is returned, because the Catch rethrows.
                            Try

                                ' This reset has the same reason as the one in the department
                                ' block: the padding below must start from the medical-cost count
                                ' alone, not from the departments left over from the block before.
                                i = 0
                                ' Each row adds one medical-cost title and one column, in the
                                ' order the rows come back from the read above. The column name is
                                ' MED_COST followed by the item code.
                                For Each row As DataRow In dt.Rows
                                    ' This counts the medical-cost items, and the padding loop
                                    ' below starts at i + 1.
                                    i += 1

                                    '// サブシート用に項目名を作成
                                    Header(2) &= "," & row("ITEM_NM").ToString()
                                    ' MED_COST plus the code is written without a table alias and
                                    ' relies on the LORRIRIA_MED_COST join held in wJoin. That is why
                                    ' such columns are emitted only in this branch, together with
                                    ' that join.
                                    ItemNM(2) &= String.Format(",MED_COST{0}", row("ITEM_CD").ToString())

                                Next
                                ' Pads the medical-cost block to CST_MED_COL_CNT columns, so a
                                ' shorter master still fills 45 columns.
                                For j As Integer = i + 1 To CST_MED_COL_CNT

                                    ' This adds an empty title for each padding column. For
                                    ' example, 30 medical-cost items run j from 31 to 45 and add
                                    ' 15 empty titles, so the block keeps 45 title cells.
                                    Header(2) &= ","
                                    ' This adds the matching Null column. With 45 or more items
                                    ' the loop runs zero times. More than 45 would widen the block
                                    ' and move the end of the first sub sheet past offset 458,
                                    ' where setSheet starts the second sub sheet.
                                    ItemNM(2) &= ", Null"


                                Next
                                ' The join uses the full stay key of the search row. A stay with
                                ' several LORRIRIA_MED_COST rows would repeat in the output.
                                wJoin = "  LEFT JOIN LORRIRIA_MED_COST    AS m" & _
                                                      "			    ON w.PATIENT_NO         =  m.PATIENT_NO" & _
                                                      "				   AND w.HSP_HISTORY_NO     =  m.HSP_HISTORY_NO" & _
                                                      "				   AND w.CH_NO              =  m.CH_NO"

                            Finally

                            End Try
                            ' This clears the medical-cost rows, so the assistant item 2 read
                            ' below starts from an empty table. On the Case Else path, dt is
                            ' already empty from the clear after the department read.
                            dt.Clear()
                        ' Any other environment value reaches this branch. No master is read here,
                        ' so dt is not touched and all 45 medical-cost titles are empty.
                        Case Else
                            ' No medical-cost table is joined on this path. The block is therefore
                            ' 45 empty titles and 45 Nulls, so no column reference is left without
                            ' a table.
                            For j As Integer = 1 To CST_MED_COL_CNT
                                Header(2) &= ","
                                ItemNM(2) &= ", Null"
                            Next
                    End Select

                    ' Items come in OUT_DSPORDER order, then by code, and this fixes their column
                    ' order on the second sub sheet. Unlike the other blocks this one is not
                    ' padded. Its width follows the master, and only the last sheet absorbs the
                    ' change.
                    db.setSQLDa(
                        " SELECT ITEM_CD" & _
                         ",ITEM_NM" & _
                         ",ITEM_RNM" & _
                         ",ITEM_TYPE" & _
                         ",SPT_FIELD_NM " & _
                         " FROM MTM_ASST2_ITM" & _
                         " ORDER BY OUT_DSPORDER,ITEM_CD" _
                        , False)

                    ' dt was cleared on both branches above, so it now holds only the assistant
                    ' item 2 rows. With an empty master the loop below never runs. Header(3),
                    ' ItemNM(3) and wWhere then stay Nothing, the second sub sheet gets only the
                    ' three key columns, and the statement has no extra joins.
                    db.execQueryDa(dt)
                    ' As with the other master blocks, the Finally is empty. An error in the loop,
                    ' for example from the string building, goes to the outer Catch. Whatever join
                    ' text wWhere has gathered by then is discarded by the outer Finally.
                    Try


                        ' This loop has no counter and no padding. Each row adds one or two
                        ' columns depending on its ITEM_TYPE, and the block ends when the rows do.
                        ' Header(3) and ItemNM(3) are still built in step, one title cell for each
                        ' column.
                        For Each row As DataRow In dt.Rows
                            ' A control-select item takes two columns (name and short name) and
                            ' one extra join. ITEM_TYPE 4 is written out as yyyy/mm/dd text. Any
                            ' other type is selected as stored.
                            Select Case row("ITEM_TYPE")
                                ' The raw ITEM_TYPE value is compared with
                                ' Enum_Asst2Type.cmb_type. Only this case adds a join and two
                                ' columns. Its titles use the full name ITEM_NM over the CNT_NM
                                ' column and the short name ITEM_RNM over the CNT_RNM column,
                                ' while the other cases title their single column with ITEM_RNM.
                                ' For example, 10 items of which 3 take this case give 13 columns.
                                Case Enum_Asst2Type.cmb_type

                                    ' Two title cells are added here because the SQL part adds two
                                    ' columns, CNT_NM and CNT_RNM.
                                    Header(3) &= "," & row("ITEM_NM").ToString() & "," & row("ITEM_RNM").ToString()

                                    ' The join alias carries the item code. For example, item code
                                    ' 12 stored in field X gives: LEFT JOIN MTM_ASST2_CNT AS
                                    ' At2_CNT12 ON '12' = At2_CNT12.ITEM_CD AND ast2.X =
                                    ' At2_CNT12.CNT_CD. Aliases stay distinct only while ITEM_CD
                                    ' is unique in MTM_ASST2_ITM. SPT_FIELD_NM is used as a column
                                    ' of LORRIRIA_ASST2, so it must name a column that exists there or
                                    ' the query fails.
                                    wWhere &= String.Format("" & _
                                                     "       LEFT JOIN MTM_ASST2_CNT AS At2_CNT{1}" & _
                                                     "    ON '{1}'                    = At2_CNT{1}.ITEM_CD" & _
                                                     "                                                AND ast2.{0}                = At2_CNT{1}.CNT_CD" _
                                                     , row("SPT_FIELD_NM").ToString(), row("ITEM_CD").ToString()
                                                     )

                                    ' These two columns match the two title cells added above.
                                    ' Both come from the item's own alias, so a stored value with
                                    ' no entry in MTM_ASST2_CNT leaves both cells empty.
                                    ItemNM(3) &= String.Format(", At2_CNT{0}.CNT_NM, At2_CNT{0}.CNT_RNM", row("ITEM_CD").ToString())

                                ' An ITEM_TYPE equal to 4 adds one column, titled with the short
                                ' name. The column is read from ast2 through SPT_FIELD_NM and gets
                                ' no alias, so only its position ties it to its title.
                                Case 4
                                    Header(3) &= "," & row("ITEM_RNM").ToString()
                                    ' Style 111 of CONVERT gives yyyy/mm/dd. A char without a
                                    ' length pads to 30 characters, which RTRIM removes.
                                    ItemNM(3) &= String.Format(", RTRIM(CONVERT(char, ast2.{0} , 111)) ", row("SPT_FIELD_NM").ToString())

                                ' Every other ITEM_TYPE adds one column titled with the short name
                                ' and read directly from the LORRIRIA_ASST2 field named in
                                ' SPT_FIELD_NM. As in the other cases, an empty or NULL short name
                                ' gives an empty title cell, but the column is still selected.
                                Case Else
                                    Header(3) &= "," & row("ITEM_RNM").ToString()
                                    ' The field is selected without conversion, so the cell shows
                                    ' the stored value.
                                    ItemNM(3) &= String.Format(",ast2.{0}", row("SPT_FIELD_NM").ToString())

                            End Select

                        Next

                    Finally
                    End Try
                    dt.Clear()
                End Using

            End Using

            ' The query's columns run as follows: 226 fixed main-sheet columns, then the three key
            ' columns, then {0} with 132 assistant item 1 columns, {1} with 52 other-department
            ' columns and {2} with 45 medical-cost columns (232 in all). After that come the three
            ' keys again and {3} with the variable assistant item 2 columns. Every part inserted
            ' at {0} to {3} starts with its own comma, so the placeholders can follow ",c.CH_NO"
            ' directly. {4} and {5} add joins after the fixed lookup joins and before the WHERE
            ' clause.
            Dim wSQL As String
            ' Rows come from MTW_SEARCH_WORK, filtered on @HOST_NM and ordered by OUT_ORDER. The
            ' INNER JOIN to LORRIRIA_CH drops search rows that have no matching stay. Every other
            ' table is LEFT JOINed, so missing data gives empty cells. The bc join reads the
            ' address from the row named by NEW_HSP_NO and NEW_CH_NO. The di, op and cd subqueries
            ' number each stay's rows by serial number and keep ranks 1 to 5, 1 to 3 and 1 to 2. A
            ' sixth disease, fourth operation or third child is therefore not output.
            wSQL = "SELECT " & _
                   " c.PATIENT_NO" & _
                ",c.HSP_HISTORY_NO" & _
                ",c.CH_NO" & _
                ",b.PATIENT_NM" & _
                ",b.PATIENT_KNM" & _
                ",XTM_GENDER.GENDER_NM" & _
                ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" & _
                ",MTM_BLOODTYPE.BLOODTYPE_NM" & _
                ",MTM_RH.RH_NM" & _
                ",bc.ZIP_CD" & _
                ",BC_AREA.AREA_NM" & _
                ",BC_AREA.AREA_RNM" & _
                ",bc.ADDRESS_NM" & _
                ",MTM_DEATH_LCT.DEATH_LCT_NM" & _
                ",MTM_DEATH_LCT.DEATH_LCT_RNM" & _
                ", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT" & _
                ",d.DEATH_TIME" & _
                ",d.DEATH_AGE" & _
                ",d.DEATH_MONTH_AGE" & _
                ",d.DEATH_DAY_AGE" & _
                ",MTM_DEATH_DIV.DEATH_DIV_NM" & _
                ",MTM_DEATH_DIV.DEATH_DIV_RNM" & _
                ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" & _
                ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" & _
                ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK" & _
                ",d.AUTOPSY_NO" & _
                ",h.BYOREKI_NO" & _
                ",H_DEPT.DEPT_NM" & _
                ",H_DEPT.DEPT_RNM" & _
                ",H_WARD.WARD_NM" & _
                ",H_WARD.WARD_RNM" & _
                ",H_STAFF.STAFF_NM" & _
                ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" & _
                ",h.HSP_AGE" & _
                ",h.HSP_MONTH_AGE" & _
                ",h.HSP_DAY_AGE" & _
                ",H_CNL.HSP_CNL_NM" & _
                ",H_CNL.HSP_CNL_RNM" & _
                ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" & _
                ",h.OUT_HSP_AGE" & _
                ",h.OUT_HSP_MONTH_AGE" & _
                ",h.OUT_HSP_DAY_AGE" & _
                ",H_O_CNL.OUT_HSP_CNL_NM" & _
                ",H_O_CNL.OUT_HSP_CNL_RNM" & _
                ",H_OUTCOME.OUT_HSP_OUTCOME_NM" & _
                ",H_OUTCOME.OUT_HSP_OUTCOME_RNM" & _
                ",h.HSP_DAYS" & _
                ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG" & _
                ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG" & _
                ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG" & _
                ",c.BYOREKI_NO" & _
                ",C_DEPT.DEPT_NM" & _
                ",C_DEPT.DEPT_RNM" & _
                ",C_WARD.WARD_NM" & _
                ",C_WARD.WARD_RNM" & _
                ",C_STAFF.STAFF_NM" & _
                ",c.ZIP_CD AS CH_ZIP_CD" & _
                ",C_AREA.AREA_NM" & _
                ",C_AREA.AREA_RNM" & _
                ",c.ADDRESS_NM" & _
                ", RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT" & _
                ",c.START_AGE" & _
                ",c.START_MONTH_AGE" & _
                ",c.START_DAY_AGE" & _
                ",C_CNL.HSP_CNL_NM" & _
                ",C_CNL.HSP_CNL_RNM" & _
                ",MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM" & _
                ",CASE c.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM" & _
                ", RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT" & _
                ",c.END_AGE" & _
                ",c.END_MONTH_AGE" & _
                ",c.END_DAY_AGE" & _
                ",C_O_CNL.OUT_HSP_CNL_NM" & _
                ",C_O_CNL.OUT_HSP_CNL_RNM" & _
                ",C_OUTCOME.OUT_HSP_OUTCOME_NM" & _
                ",C_OUTCOME.OUT_HSP_OUTCOME_RNM" & _
                ",c.HSP_DAYS" & _
                ",c.TOTAL_MED_COST" & _
                ",CASE c.BLOOD_TRAN_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS BLOOD_TRAN_CHK_NM" & _
                ",CASE c.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM" & _
                ",CASE c.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM" & _
                ", RTRIM(CONVERT(char, c.FIRST_DIAGNOSIS_DT , 111))  AS FIRST_DIAGNOSIS_DT" & _
                ",CASE c.INTRODUCTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INTRODUCTION_CHK_NM" & _
                ",c.INTRODUCED_NM" & _
                ",c.INTRODUCED_DOCTOR_NM" & _
                ",c.REFERENCE_NM" & _
                ",c.REFERENCE_DOCTOR_NM" & _
                ",c.DPC_CD" & _
                ",MTM_REG_STATUS.REG_STATUS_NM" & _
                ",MTM_REG_STATUS.REG_STATUS_RNM" & _
                ", RTRIM(CONVERT(char, c.REG_FINISHED_DT , 111))  AS REG_FINISHED_DT" & _
                ",da.ICD10_CD" & _
                ",da.DISEASE" & _
                ",di1.DISEASE_DIV_NM" & _
                ", di1.DISEASE_DIV_RNM" & _
                ",di1.ICD10_CD" & _
                ",di1.DISEASE" & _
                ",di1.DISEASE_OUTCOME_NM" & _
                ", di1.DISEASE_OUTCOME_RNM" & _
                ",di1.PLURAL_GRP_CD" & _
                ",di1.ICD9_CD" & _
                ",di2.DISEASE_DIV_NM" & _
                ", di2.DISEASE_DIV_RNM" & _
                ",di2.ICD10_CD" & _
                ",di2.DISEASE" & _
                ",di2.DISEASE_OUTCOME_NM" & _
                ", di2.DISEASE_OUTCOME_RNM" & _
                ",di2.PLURAL_GRP_CD" & _
                ",di2.ICD9_CD" & _
                ",di3.DISEASE_DIV_NM" & _
                ", di3.DISEASE_DIV_RNM" & _
                ",di3.ICD10_CD" & _
                ",di3.DISEASE" & _
                ",di3.DISEASE_OUTCOME_NM" & _
                ", di3.DISEASE_OUTCOME_RNM" & _
                ",di3.PLURAL_GRP_CD" & _
                ",di3.ICD9_CD" & _
                ",di4.DISEASE_DIV_NM" & _
                ", di4.DISEASE_DIV_RNM" & _
                ",di4.ICD10_CD" & _
                ",di4.DISEASE" & _
                ",di4.DISEASE_OUTCOME_NM" & _
                ", di4.DISEASE_OUTCOME_RNM" & _
                ",di4.PLURAL_GRP_CD" & _
                ",di4.ICD9_CD" & _
                ",di5.DISEASE_DIV_NM" & _
                ", di5.DISEASE_DIV_RNM" & _
                ",di5.ICD10_CD" & _
                ",di5.DISEASE" & _
                ",di5.DISEASE_OUTCOME_NM" & _
                ", di5.DISEASE_OUTCOME_RNM" & _
                ",di5.PLURAL_GRP_CD" & _
                ",di5.ICD9_CD" & _
                ",op1.OPE_DIV_NM " & _
                ",op1.OPE_DIV_RNM" & _
                ",op1.ICD9CM_CD" & _
                ",op1.SCORE_CD" & _
                ",op1.OPE_NM" & _
                ",op1.OPE_DT" & _
                ",op1.ANESTHESIA_NM" & _
                ", op1.ANESTHESIA_RNM" & _
                ",op1.OPE_COUNT" & _
                ",op1.OPE_PART" & _
                ",op2.OPE_DIV_NM " & _
                ",op2.OPE_DIV_RNM" & _
                ",op2.ICD9CM_CD" & _
                ",op2.SCORE_CD" & _
                ",op2.OPE_NM" & _
                ",op2.OPE_DT" & _
                ",op2.ANESTHESIA_NM" & _
                ", op2.ANESTHESIA_RNM" & _
                ",op2.OPE_COUNT" & _
                ",op2.OPE_PART" & _
                ",op3.OPE_DIV_NM" & _
                ", op3.OPE_DIV_RNM" & _
                ",op3.ICD9CM_CD" & _
                ",op3.SCORE_CD" & _
                ",op3.OPE_NM" & _
                ",op3.OPE_DT" & _
                ",op3.ANESTHESIA_NM" & _
                ", op3.ANESTHESIA_RNM" & _
                ",op3.OPE_COUNT" & _
                ",op3.OPE_PART" & _
                ", RTRIM(CONVERT(char, cb.CB_DT , 111)) " & _
                ",cb.GESTATIONAL_WEEK_COUNT" & _
                ",cb.GESTATIONAL_DAY_COUNT" & _
                ",cb.CHD_COUNT" & _
                ",cb.BLEEDING_VOLUME" & _
                ",MTM_CAESAREAN_OPERATION.CHK_NM" & _
                ",CASE cb.PREMATURE_BIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS PREMATURE_BIRTH_NM" & _
                ",CASE cb.MISCARRIAGE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MISCARRIAGE_NM" & _
                ", cd1.GENDER_NM" & _
                ", cd1.NEWBORN_NO" & _
                ", cd1.CHD_PATIENT_NO" & _
                ", cd1.NEWBORN_STATURE" & _
                ", cd1.NEWBORN_WEIGHT" & _
                ", cd1.APGARSCORE1" & _
                ", cd1.APGARSCORE5" & _
                ", cd1.IMMATURE_NM " & _
                ", cd1.DEFORMITY_NM " & _
                ", cd1.STILLBIRTH_NM " & _
                ", cd2.GENDER_NM" & _
                ", cd2.NEWBORN_NO" & _
                ", cd2.CHD_PATIENT_NO" & _
                ", cd2.NEWBORN_STATURE" & _
                ", cd2.NEWBORN_WEIGHT" & _
                ", cd2.APGARSCORE1" & _
                ", cd2.APGARSCORE5" & _
                ", cd2.IMMATURE_NM " & _
                ", cd2.DEFORMITY_NM " & _
                ", cd2.STILLBIRTH_NM " & _
                ",l.RECORD_COUNT" & _
                ",l.RECORD_RECEIPT_DT" & _
                ",L_STAF1.STAFF_NM" & _
                ",L_MNG1.MNGSTATUS_NM " & _
                ",L_MNG1.MNGSTATUS1_RNM" & _
                ",L_LCT1.KEEPLCT_NM   " & _
                ",L_LCT1.KEEPLCT_RNM" & _
                ",L_ARG1.ARG_STATUS_NM" & _
                ",L_ARG1.ARG_STATUS_RNM" & _
                ",l.SUMMARY_COUNT" & _
                ",l.SUMMARY_RECEIPT_DT" & _
                ",L_MNG2.MNGSTATUS_NM " & _
                ",L_MNG2.MNGSTATUS1_RNM" & _
                ",L_LCT2.KEEPLCT_NM   " & _
                ",L_LCT2.KEEPLCT_RNM" & _
                ",L_STAF2.STAFF_NM" & _
                ",l.SUMMARY_APPROVAL_DT" & _
                ",l.OTHER1_COUNT" & _
                ",l.OTHER1_RECEIPT_DT" & _
                ",L_MNG3.MNGSTATUS_NM " & _
                ",L_MNG3.MNGSTATUS1_RNM" & _
                ",L_LCT3.KEEPLCT_NM   " & _
                ",L_LCT3.KEEPLCT_RNM" & _
                ",l.OTHER2_COUNT" & _
                ",l.OTHER2_RECEIPT_DT" & _
                ",L_MNG4.MNGSTATUS_NM " & _
                ",L_MNG4.MNGSTATUS1_RNM" & _
                ",L_LCT4.KEEPLCT_NM   " & _
                ",L_LCT4.KEEPLCT_RNM" & _
                ",l.OTHER3_COUNT" & _
                ",l.OTHER3_RECEIPT_DT" & _
                ",L_MNG5.MNGSTATUS_NM " & _
                ",L_MNG5.MNGSTATUS1_RNM" & _
                ",L_LCT5.KEEPLCT_NM   " & _
                ",L_LCT5.KEEPLCT_RNM" & _
                ",c.PATIENT_NO" & _
                ",c.HSP_HISTORY_NO" & _
                ",c.CH_NO" & _
                "{0}" & _
                "{1}" & _
                "{2}" & _
                ",c.PATIENT_NO" & _
                ",c.HSP_HISTORY_NO" & _
                ",c.CH_NO" & _
                "{3}" & _
                " FROM MTW_SEARCH_WORK AS w" & _
                " INNER JOIN LORRIRIA_CH          AS c" & _
                "			    ON w.PATIENT_NO         =  c.PATIENT_NO " & _
                "				   AND w.HSP_HISTORY_NO     =  c.HSP_HISTORY_NO" & _
                "				   AND w.CH_NO              =  c.CH_NO " & _
                " LEFT JOIN QUAVOTEC_BASICINFO   AS b" & _
                "		 	    ON w.PATIENT_NO         =  b.PATIENT_NO" & _
                " LEFT JOIN LORRIRIA_DEATH       AS d" & _
                " 	 		    ON w.PATIENT_NO         =  d.PATIENT_NO" & _
                " LEFT JOIN LORRIRIA_HSP         AS h" & _
                "			    ON w.PATIENT_NO         =  h.PATIENT_NO " & _
                "				   AND w.HSP_HISTORY_NO     =  h.HSP_HISTORY_NO" & _
                " LEFT JOIN LORRIRIA_CH          AS bc" & _
                "		    ON w.PATIENT_NO         =  bc.PATIENT_NO" & _
                "				   AND w.NEW_HSP_NO         =  bc.HSP_HISTORY_NO" & _
                "				   AND w.NEW_CH_NO          =  bc.CH_NO" & _
                " LEFT JOIN LORRIRIA_CB          AS cb" & _
                "		 	    ON w.PATIENT_NO         =  cb.PATIENT_NO " & _
                "				   AND w.HSP_HISTORY_NO     =  cb.HSP_HISTORY_NO" & _
                "				   AND w.CH_NO              =  cb.CH_NO " & _
                " LEFT JOIN LORRIRIA_ASST1       AS ast1" & _
                "		    ON w.PATIENT_NO         =  ast1.PATIENT_NO" & _
                "				   AND w.HSP_HISTORY_NO     =  ast1.HSP_HISTORY_NO" & _
                "				   AND w.CH_NO              =  ast1.CH_NO " & _
                " LEFT JOIN LORRIRIA_ASST2       AS ast2" & _
                "		    ON w.PATIENT_NO         =  ast2.PATIENT_NO" & _
                "				   AND w.HSP_HISTORY_NO     =  ast2.HSP_HISTORY_NO" & _
                "				   AND w.CH_NO              =  ast2.CH_NO " & _
                " LEFT JOIN LORRIRIA_OTHER_DEPT  AS de" & _
                "		    ON w.PATIENT_NO         =  de.PATIENT_NO" & _
                "				   AND w.HSP_HISTORY_NO     =  de.HSP_HISTORY_NO" & _
                "				   AND w.CH_NO              =  de.CH_NO " & _
                " LEFT JOIN (SELECT r.PATIENT_NO,r.HSP_HISTORY_NO,r.CH_NO," & _
                "   CASE @LENDUNIT_M" & _
                "   WHEN @LENDUNIT_VALC THEN ic.RECORD_COUNT" & _
                "          WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT" & _
                "          WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT" & _
                "          ELSE NULL" & _
                "   END AS RECORD_COUNT," & _
                "   CASE @LENDUNIT_M" & _
                "   WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.RECORD_RECEIPT_DT , 111))  " & _
                "          WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.RECORD_RECEIPT_DT , 111))  " & _
                "          WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT , 111))  " & _
                "          ELSE NULL" & _
                "   END AS RECORD_RECEIPT_DT," & _
                "   CASE @LENDUNIT_M" & _
                "   WHEN @LENDUNIT_VALC THEN ic.RECORD_RECIPIENT_CD  " & _
                " WHEN @LENDUNIT_VALH THEN ih.RECORD_RECIPIENT_CD  " & _
                " WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD  " & _
                " ELSE NULL" & _
                "   END AS RECORD_RECIPIENT_CD," & _
                "   CASE @LENDUNIT_M" & _
                "   WHEN @LENDUNIT_VALC THEN ic.RECORD_KEEPLCT_CD  " & _
                " WHEN @LENDUNIT_VALH THEN ih.RECORD_KEEPLCT_CD  " & _
                " WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD  " & _
                " ELSE NULL" & _
                "   END AS RECORD_KEEPLCT_CD," & _
                "   CASE @LENDUNIT_M" & _
                "   WHEN @LENDUNIT_VALC THEN ic.RECORD_ARG_STATUS_CD  " & _
                " WHEN @LENDUNIT_VALH THEN ih.RECORD_ARG_STATUS_CD  " & _
                " WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  " & _
                " ELSE NULL" & _
                "   END AS RECORD_ARG_STATUS_CD," & _
                "   CASE @LENDUNIT_M" & _
                "   WHEN @LENDUNIT_VALC THEN ic.RECORD_MNGSTATUS_CD  " & _
                " WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD  " & _
                " WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD  " & _
                " ELSE NULL" & _
                "   END AS RECORD_MNGSTATUS_CD," & _
        "   CASE @LENDUNIT_S" & _
               "   WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT  " & _
               " WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT  " & _
               " WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT  " & _
               " ELSE NULL" & _
               "   END AS SUMMARY_COUNT," & _
               "   CASE @LENDUNIT_S" & _
               "   WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.SUMMARY_RECEIPT_DT , 111))  " & _
               " WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.SUMMARY_RECEIPT_DT , 111))  " & _
               " WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT , 111))  " & _
               " ELSE NULL" & _
               "   END AS SUMMARY_RECEIPT_DT," & _
               "   CASE @LENDUNIT_S" & _
               "   WHEN @LENDUNIT_VALC THEN ic.SUMMARY_KEEPLCT_CD  " & _
               " WHEN @LENDUNIT_VALH THEN ih.SUMMARY_KEEPLCT_CD  " & _
               " WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD  " & _
               " ELSE NULL" & _
               "   END AS SUMMARY_KEEPLCT_CD," & _
               "   CASE @LENDUNIT_S" & _
               "   WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MAKER_CD  " & _
               " WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MAKER_CD  " & _
               " WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD  " & _
               " ELSE NULL" & _
               "   END AS SUMMARY_MAKER_CD," & _
               "   CASE @LENDUNIT_S" & _
               "   WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD  " & _
               " WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD  " & _
               " WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  " & _
               " ELSE NULL" & _
               "   END AS SUMMARY_MNGSTATUS_CD," & _
               "   CASE @LENDUNIT_S" & _
               "   WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.SUMMARY_APPROVAL_DT , 111))  " & _
               " WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.SUMMARY_APPROVAL_DT , 111))  " & _
               " WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT , 111))  " & _
               " ELSE NULL" & _
               "   END AS SUMMARY_APPROVAL_DT," & _
               "   CASE @LENDUNIT_1" & _
               "   WHEN @LENDUNIT_VALC THEN ic.OTHER1_COUNT  " & _
               " WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT  " & _
               " WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT  " & _
               " ELSE NULL" & _
               "   END AS OTHER1_COUNT," & _
               "   CASE @LENDUNIT_1" & _
               "   WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.OTHER1_RECEIPT_DT , 111))  " & _
               " WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.OTHER1_RECEIPT_DT , 111))  " & _
               " WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER1_RECEIPT_DT , 111))  " & _
               " ELSE NULL" & _
               "   END AS OTHER1_RECEIPT_DT," & _
               "   CASE @LENDUNIT_1" & _
               "   WHEN @LENDUNIT_VALC THEN ic.OTHER1_KEEPLCT_CD  " & _
               " WHEN @LENDUNIT_VALH THEN ih.OTHER1_KEEPLCT_CD  " & _
               " WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD  " & _
               " ELSE NULL" & _
               "   END AS OTHER1_KEEPLCT_CD," & _
               "   CASE @LENDUNIT_1" & _
               "   WHEN @LENDUNIT_VALC THEN ic.OTHER1_MNGSTATUS_CD  " & _
               " WHEN @LENDUNIT_VALH THEN ih.OTHER1_MNGSTATUS_CD  " & _
               " WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD  " & _
               " ELSE NULL" & _
               "   END AS OTHER1_MNGSTATUS_CD," & _
               "   CASE @LENDUNIT_2" & _
               "   WHEN @LENDUNIT_VALC THEN ic.OTHER2_COUNT  " & _
               " WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT  " & _
               " WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT  " & _
               " ELSE NULL" & _
               "   END AS OTHER2_COUNT," & _
               "   CASE @LENDUNIT_2" & _
               "   WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.OTHER2_RECEIPT_DT , 111))  " & _
               " WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.OTHER2_RECEIPT_DT , 111))  " & _
               " WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER2_RECEIPT_DT , 111))  " & _
               " ELSE NULL" & _
               "   END AS OTHER2_RECEIPT_DT," & _
               "   CASE @LENDUNIT_2" & _
               "   WHEN @LENDUNIT_VALC THEN ic.OTHER2_KEEPLCT_CD  " & _
               " WHEN @LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD  " & _
               " WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD  " & _
               " ELSE NULL" & _
               "   END AS OTHER2_KEEPLCT_CD," & _
               "   CASE @LENDUNIT_2" & _
               "   WHEN @LENDUNIT_VALC THEN ic.OTHER2_MNGSTATUS_CD  " & _
               " WHEN @LENDUNIT_VALH THEN ih.OTHER2_MNGSTATUS_CD  " & _
               " WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD  " & _
               " ELSE NULL" & _
               "   END AS OTHER2_MNGSTATUS_CD," & _
               "   CASE @LENDUNIT_3" & _
               "   WHEN @LENDUNIT_VALC THEN ic.OTHER3_COUNT  " & _
               " WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT  " & _
               " WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT  " & _
               " ELSE NULL" & _
               "   END AS OTHER3_COUNT," & _
               "   CASE @LENDUNIT_3" & _
               "   WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.OTHER3_RECEIPT_DT , 111))  " & _
               " WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.OTHER3_RECEIPT_DT , 111))  " & _
               " WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER3_RECEIPT_DT , 111))  " & _
               " ELSE NULL" & _
               "   END AS OTHER3_RECEIPT_DT," & _
               "   CASE @LENDUNIT_3" & _
               "   WHEN @LENDUNIT_VALC THEN ic.OTHER3_KEEPLCT_CD  " & _
               " WHEN @LENDUNIT_VALH THEN ih.OTHER3_KEEPLCT_CD  " & _
               " WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD  " & _
               " ELSE NULL" & _
               "   END AS OTHER3_KEEPLCT_CD," & _
               "   CASE @LENDUNIT_3" & _
                   "   WHEN @LENDUNIT_VALC THEN ic.OTHER3_MNGSTATUS_CD  " & _
                   " WHEN @LENDUNIT_VALH THEN ih.OTHER3_MNGSTATUS_CD  " & _
                   " WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD  " & _
                   " ELSE NULL" & _
                   "   END AS OTHER3_MNGSTATUS_CD " & _
                   "FROM MTW_SEARCH_WORK   AS r " & _
                   " LEFT JOIN LORRIRIA_LENDITM  AS ih" & _
                   "	 ON r.PATIENT_NO	    = ih.PATIENT_NO" & _
                   "					AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" & _
                   "					AND 0				    = ih.CH_NO" & _
                   " LEFT JOIN LORRIRIA_LENDITM	AS ib" & _
                   "	 ON r.PATIENT_NO	    = ib.PATIENT_NO" & _
                   "					AND 0				    = ib.HSP_HISTORY_NO" & _
                   "					AND 0				    = ib.CH_NO" & _
                   " LEFT JOIN LORRIRIA_LENDITM  AS ic" & _
                   "    ON r.PATIENT_NO	    = ic.PATIENT_NO" & _
                   "				    AND r.HSP_HISTORY_NO	    = ic.HSP_HISTORY_NO" & _
                   "					AND r.CH_NO                 = ic.CH_NO" & _
                   " WHERE r.HOST_NM = @HOST_NM)      AS  l	ON w.PATIENT_NO         =  l.PATIENT_NO" & _
                   "                                            AND w.HSP_HISTORY_NO     =  l.HSP_HISTORY_NO" & _
                   "                                            AND w.CH_NO              =  l.CH_NO " & _
                   " LEFT JOIN ( SELECT dc.PATIENT_NO,dc.HSP_HISTORY_NO,dc.CH_NO,di.ICD10_CD,di.DISEASE" & _
                   "			   FROM MTW_SEARCH_WORK AS dc" & _
                   "               INNER JOIN LORRIRIA_DISEASE AS di" & _
                   "                       ON dc.PATIENT_NO         = di.PATIENT_NO" & _
                   "                      AND dc.HSP_HISTORY_NO     = di.HSP_HISTORY_NO" & _
                   "                      AND dc.CH_NO              = di.CH_NO" & _
                   "               INNER JOIN MTM_DISEASE_DIV AS dm" & _
                   "                       ON di.DISEASE_DIV        = dm.DISEASE_DIV_CD" & _
                   "                      AND @FIXED_CD= dm.FIXED_CD" & _
                   "               WHERE dc.HOST_NM = @HOST_NM)      AS da" & _
                   "    ON w.PATIENT_NO         =  da.PATIENT_NO" & _
                   "   AND w.HSP_HISTORY_NO     =  da.HSP_HISTORY_NO" & _
                   "   AND w.CH_NO              =  da.CH_NO" & _
                   " LEFT JOIN ( SELECT   dis.PATIENT_NO, dis.HSP_HISTORY_NO, dis.CH_NO, ROW_NUMBER() OVER (PARTITION BY dis.PATIENT_NO, dis.HSP_HISTORY_NO, dis.CH_NO ORDER BY dis.PATIENT_NO, dis.HSP_HISTORY_NO, dis.CH_NO, dis.DISEASE_SERIAL_NO) AS ROWNUM," & _
                   "            MTM_DISEASE_DIV.DISEASE_DIV_NM, MTM_DISEASE_DIV.DISEASE_DIV_RNM, dis.ICD10_CD, dis.DISEASE," & _
                   "            MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_NM, MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_RNM, dis.PLURAL_GRP_CD, dis.ICD9_CD" & _
                   "    FROM   MTW_SEARCH_WORK   AS r" & _
                   "      INNER JOIN LORRIRIA_DISEASE  AS dis" & _
                   "                     ON r.PATIENT_NO                 = dis.PATIENT_NO" & _
                   "                                                        AND r.HSP_HISTORY_NO             = dis.HSP_HISTORY_NO" & _
                   "                                                        AND r.CH_NO                      = dis.CH_NO" & _
                   "       LEFT JOIN MTM_DISEASE_DIV" & _
                   "                         ON dis.DISEASE_DIV              = MTM_DISEASE_DIV.DISEASE_DIV_CD" & _
                   "       LEFT JOIN MTM_DISEASE_OUTCOME" & _
                   "                         ON dis.DISEASE_OUTCOME_CD       = MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_CD" & _
                   "    WHERE r.HOST_NM = @HOST_NM) AS di1" & _
                   "   ON w.PATIENT_NO         =  di1.PATIENT_NO" & _
                   "  AND w.HSP_HISTORY_NO     =  di1.HSP_HISTORY_NO" & _
                   "  AND w.CH_NO              =  di1.CH_NO" & _
                   "  AND                1     =  di1.ROWNUM" & _
                   " LEFT JOIN ( SELECT   dis.PATIENT_NO, dis.HSP_HISTORY_NO, dis.CH_NO, ROW_NUMBER() OVER (PARTITION BY dis.PATIENT_NO, dis.HSP_HISTORY_NO, dis.CH_NO ORDER BY dis.PATIENT_NO, dis.HSP_HISTORY_NO, dis.CH_NO, dis.DISEASE_SERIAL_NO) AS ROWNUM," & _
                   "            MTM_DISEASE_DIV.DISEASE_DIV_NM, MTM_DISEASE_DIV.DISEASE_DIV_RNM, dis.ICD10_CD, dis.DISEASE," & _
                   "            MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_NM, MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_RNM, dis.PLURAL_GRP_CD, dis.ICD9_CD" & _
                   "    FROM   MTW_SEARCH_WORK   AS r" & _
                   "      INNER JOIN LORRIRIA_DISEASE  AS dis" & _
                   "                     ON r.PATIENT_NO                 = dis.PATIENT_NO" & _
                   "                                                        AND r.HSP_HISTORY_NO             = dis.HSP_HISTORY_NO" & _
                   "                                                        AND r.CH_NO                      = dis.CH_NO" & _
                   "       LEFT JOIN MTM_DISEASE_DIV" & _
                   "                         ON dis.DISEASE_DIV              = MTM_DISEASE_DIV.DISEASE_DIV_CD" & _
                   "       LEFT JOIN MTM_DISEASE_OUTCOME" & _
                   "                         ON dis.DISEASE_OUTCOME_CD       = MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_CD" & _
                   "    WHERE r.HOST_NM = @HOST_NM) AS di2" & _
                   "   ON w.PATIENT_NO         =  di2.PATIENT_NO" & _
                   "  AND w.HSP_HISTORY_NO     =  di2.HSP_HISTORY_NO" & _
                   "  AND w.CH_NO              =  di2.CH_NO" & _
                   "  AND                2     =  di2.ROWNUM" & _
                   " LEFT JOIN ( SELECT   dis.PATIENT_NO, dis.HSP_HISTORY_NO, dis.CH_NO, ROW_NUMBER() OVER (PARTITION BY dis.PATIENT_NO, dis.HSP_HISTORY_NO, dis.CH_NO ORDER BY dis.PATIENT_NO, dis.HSP_HISTORY_NO, dis.CH_NO, dis.DISEASE_SERIAL_NO) AS ROWNUM," & _
                   "            MTM_DISEASE_DIV.DISEASE_DIV_NM, MTM_DISEASE_DIV.DISEASE_DIV_RNM, dis.ICD10_CD, dis.DISEASE," & _
                   "            MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_NM, MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_RNM, dis.PLURAL_GRP_CD, dis.ICD9_CD" & _
                   "    FROM   MTW_SEARCH_WORK   AS r" & _
                   "      INNER JOIN LORRIRIA_DISEASE  AS dis" & _
                   "                     ON r.PATIENT_NO                 = dis.PATIENT_NO" & _
                   "                                                        AND r.HSP_HISTORY_NO             = dis.HSP_HISTORY_NO" & _
                   "                                                        AND r.CH_NO                      = dis.CH_NO" & _
                   "       LEFT JOIN MTM_DISEASE_DIV" & _
                   "                         ON dis.DISEASE_DIV              = MTM_DISEASE_DIV.DISEASE_DIV_CD" & _
                   "       LEFT JOIN MTM_DISEASE_OUTCOME" & _
                   "                         ON dis.DISEASE_OUTCOME_CD       = MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_CD" & _
                   "    WHERE r.HOST_NM = @HOST_NM) AS di3" & _
                   "   ON w.PATIENT_NO         =  di3.PATIENT_NO" & _
                   "  AND w.HSP_HISTORY_NO     =  di3.HSP_HISTORY_NO" & _
                   "  AND w.CH_NO              =  di3.CH_NO" & _
                   "  AND                3     =  di3.ROWNUM" & _
                   " LEFT JOIN ( SELECT   dis.PATIENT_NO, dis.HSP_HISTORY_NO, dis.CH_NO, ROW_NUMBER() OVER (PARTITION BY dis.PATIENT_NO, dis.HSP_HISTORY_NO, dis.CH_NO ORDER BY dis.PATIENT_NO, dis.HSP_HISTORY_NO, dis.CH_NO, dis.DISEASE_SERIAL_NO) AS ROWNUM," & _
                   "            MTM_DISEASE_DIV.DISEASE_DIV_NM, MTM_DISEASE_DIV.DISEASE_DIV_RNM, dis.ICD10_CD, dis.DISEASE," & _
                   "            MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_NM, MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_RNM, dis.PLURAL_GRP_CD, dis.ICD9_CD" & _
                   "    FROM   MTW_SEARCH_WORK   AS r" & _
                   "      INNER JOIN LORRIRIA_DISEASE  AS dis" & _
                   "                     ON r.PATIENT_NO                 = dis.PATIENT_NO" & _
                   "                                                        AND r.HSP_HISTORY_NO             = dis.HSP_HISTORY_NO" & _
                   "                                                        AND r.CH_NO                      = dis.CH_NO" & _
                   "       LEFT JOIN MTM_DISEASE_DIV" & _
                   "                         ON dis.DISEASE_DIV              = MTM_DISEASE_DIV.DISEASE_DIV_CD" & _
                   "       LEFT JOIN MTM_DISEASE_OUTCOME" & _
                   "                         ON dis.DISEASE_OUTCOME_CD       = MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_CD" & _
                   "    WHERE r.HOST_NM = @HOST_NM) AS di4" & _
                   "   ON w.PATIENT_NO         =  di4.PATIENT_NO" & _
                   "  AND w.HSP_HISTORY_NO     =  di4.HSP_HISTORY_NO" & _
                   "  AND w.CH_NO              =  di4.CH_NO" & _
                   "  AND                4     =  di4.ROWNUM" & _
                   " LEFT JOIN ( SELECT   dis.PATIENT_NO, dis.HSP_HISTORY_NO, dis.CH_NO, ROW_NUMBER() OVER (PARTITION BY dis.PATIENT_NO, dis.HSP_HISTORY_NO, dis.CH_NO ORDER BY dis.PATIENT_NO, dis.HSP_HISTORY_NO, dis.CH_NO, dis.DISEASE_SERIAL_NO) AS ROWNUM," & _
                   "            MTM_DISEASE_DIV.DISEASE_DIV_NM, MTM_DISEASE_DIV.DISEASE_DIV_RNM, dis.ICD10_CD, dis.DISEASE," & _
                   "            MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_NM, MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_RNM, dis.PLURAL_GRP_CD, dis.ICD9_CD" & _
                   "    FROM   MTW_SEARCH_WORK   AS r" & _
                   "      INNER JOIN LORRIRIA_DISEASE  AS dis" & _
                   "                     ON r.PATIENT_NO                 = dis.PATIENT_NO" & _
                   "                                                        AND r.HSP_HISTORY_NO             = dis.HSP_HISTORY_NO" & _
                   "                                                        AND r.CH_NO                      = dis.CH_NO" & _
                   "       LEFT JOIN MTM_DISEASE_DIV" & _
                   "                         ON dis.DISEASE_DIV              = MTM_DISEASE_DIV.DISEASE_DIV_CD" & _
                   "       LEFT JOIN MTM_DISEASE_OUTCOME" & _
                   "                         ON dis.DISEASE_OUTCOME_CD       = MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_CD" & _
                   "    WHERE r.HOST_NM = @HOST_NM) AS di5" & _
                   "   ON w.PATIENT_NO         =  di5.PATIENT_NO" & _
                   "  AND w.HSP_HISTORY_NO     =  di5.HSP_HISTORY_NO" & _
                   "  AND w.CH_NO              =  di5.CH_NO" & _
                   "  AND                5     =  di5.ROWNUM" & _
                   " LEFT JOIN ( SELECT   " & _
                           "op.PATIENT_NO,op.HSP_HISTORY_NO,op.CH_NO," & _
                           "ROW_NUMBER() OVER (PARTITION BY op.PATIENT_NO,op.HSP_HISTORY_NO,op.CH_NO ORDER BY op.PATIENT_NO,op.HSP_HISTORY_NO,op.CH_NO,op.OPE_SERIAL_NO) AS ROWNUM," & _
                           "MTM_OPE_DIV.OPE_DIV_NM,MTM_OPE_DIV.OPE_DIV_RNM," & _
                           "op.ICD9CM_CD,op.SCORE_CD,op.OPE_NM," & _
                           " RTRIM(CONVERT(char, op.OPE_DT , 111))  AS OPE_DT ," & _
                           "MTM_ANESTHESIA.ANESTHESIA_NM,MTM_ANESTHESIA.ANESTHESIA_RNM," & _
                           "MTM_OPE_CNT.OPE_COUNT,MTM_OPE_PART_CNT.OPE_PART" & _
                "    FROM   MTW_SEARCH_WORK   AS r" & _
                "      INNER JOIN LORRIRIA_OPE       AS op" & _
                "                     ON r.PATIENT_NO                 = op.PATIENT_NO" & _
                "                                                        AND r.HSP_HISTORY_NO             = op.HSP_HISTORY_NO" & _
                "                                                        AND r.CH_NO                      = op.CH_NO" & _
                "       LEFT JOIN MTM_OPE_DIV" & _
                "                         ON op.OPE_DIV                   = MTM_OPE_DIV.OPE_DIV_CD" & _
                "       LEFT JOIN MTM_ANESTHESIA" & _
                "                         ON op.ANESTHESIA_DIV1           = MTM_ANESTHESIA.ANESTHESIA_CD" & _
                "       LEFT JOIN MTM_OPE_CNT" & _
                "                         ON op.OPE_COUNT_CD              = MTM_OPE_CNT.OPE_COUNT_CD" & _
                "       LEFT JOIN MTM_OPE_PART_CNT" & _
                "                         ON op.OPE_PART_CD               = MTM_OPE_PART_CNT.OPE_PART_CD" & _
                "    WHERE r.HOST_NM = @HOST_NM)     AS op1" & _
                "   ON w.PATIENT_NO         =  op1.PATIENT_NO" & _
                "  AND w.HSP_HISTORY_NO     =  op1.HSP_HISTORY_NO" & _
                "  AND w.CH_NO              =  op1.CH_NO" & _
                "  AND                1     =  op1.ROWNUM" & _
                " LEFT JOIN ( SELECT   op.PATIENT_NO,op.HSP_HISTORY_NO,op.CH_NO," & _
                "ROW_NUMBER() OVER (PARTITION BY op.PATIENT_NO,op.HSP_HISTORY_NO,op.CH_NO ORDER BY op.PATIENT_NO,op.HSP_HISTORY_NO,op.CH_NO,op.OPE_SERIAL_NO) AS ROWNUM," & _
                "MTM_OPE_DIV.OPE_DIV_NM,MTM_OPE_DIV.OPE_DIV_RNM," & _
                "op.ICD9CM_CD,op.SCORE_CD,op.OPE_NM," & _
                " RTRIM(CONVERT(char, op.OPE_DT , 111))  AS OPE_DT ," & _
                "MTM_ANESTHESIA.ANESTHESIA_NM,MTM_ANESTHESIA.ANESTHESIA_RNM," & _
                "MTM_OPE_CNT.OPE_COUNT,MTM_OPE_PART_CNT.OPE_PART" & _
                 "    FROM   MTW_SEARCH_WORK   AS r" & _
                "      INNER JOIN LORRIRIA_OPE       AS op" & _
                "                     ON r.PATIENT_NO                 = op.PATIENT_NO" & _
                "                                                        AND r.HSP_HISTORY_NO             = op.HSP_HISTORY_NO" & _
                "                                                        AND r.CH_NO                      = op.CH_NO" & _
                "       LEFT JOIN MTM_OPE_DIV" & _
                "                         ON op.OPE_DIV                   = MTM_OPE_DIV.OPE_DIV_CD" & _
                "       LEFT JOIN MTM_ANESTHESIA" & _
                "                         ON op.ANESTHESIA_DIV1           = MTM_ANESTHESIA.ANESTHESIA_CD" & _
                "       LEFT JOIN MTM_OPE_CNT" & _
                "                         ON op.OPE_COUNT_CD              = MTM_OPE_CNT.OPE_COUNT_CD" & _
                "       LEFT JOIN MTM_OPE_PART_CNT" & _
                "                         ON op.OPE_PART_CD               = MTM_OPE_PART_CNT.OPE_PART_CD" & _
                "    WHERE r.HOST_NM = @HOST_NM)     AS op2" & _
                "   ON w.PATIENT_NO         =  op2.PATIENT_NO" & _
                "  AND w.HSP_HISTORY_NO     =  op2.HSP_HISTORY_NO" & _
                "  AND w.CH_NO              =  op2.CH_NO" & _
                "  AND                2     =  op2.ROWNUM" & _
                " LEFT JOIN ( SELECT   op.PATIENT_NO,op.HSP_HISTORY_NO,op.CH_NO," & _
                "ROW_NUMBER() OVER (PARTITION BY op.PATIENT_NO,op.HSP_HISTORY_NO,op.CH_NO ORDER BY op.PATIENT_NO,op.HSP_HISTORY_NO,op.CH_NO,op.OPE_SERIAL_NO) AS ROWNUM," & _
                "MTM_OPE_DIV.OPE_DIV_NM,MTM_OPE_DIV.OPE_DIV_RNM," & _
                "op.ICD9CM_CD,op.SCORE_CD,op.OPE_NM," & _
                " RTRIM(CONVERT(char, op.OPE_DT , 111))  AS OPE_DT ," & _
                "MTM_ANESTHESIA.ANESTHESIA_NM,MTM_ANESTHESIA.ANESTHESIA_RNM," & _
                "MTM_OPE_CNT.OPE_COUNT,MTM_OPE_PART_CNT.OPE_PART" & _
                      "    FROM   MTW_SEARCH_WORK   AS r" & _
                "      INNER JOIN LORRIRIA_OPE       AS op" & _
                "                     ON r.PATIENT_NO                 = op.PATIENT_NO" & _
                "                                                        AND r.HSP_HISTORY_NO             = op.HSP_HISTORY_NO" & _
                "                                                        AND r.CH_NO                      = op.CH_NO" & _
                "       LEFT JOIN MTM_OPE_DIV" & _
                "                         ON op.OPE_DIV                   = MTM_OPE_DIV.OPE_DIV_CD" & _
                "       LEFT JOIN MTM_ANESTHESIA" & _
                "                         ON op.ANESTHESIA_DIV1           = MTM_ANESTHESIA.ANESTHESIA_CD" & _
                "       LEFT JOIN MTM_OPE_CNT" & _
                "                         ON op.OPE_COUNT_CD              = MTM_OPE_CNT.OPE_COUNT_CD" & _
                "       LEFT JOIN MTM_OPE_PART_CNT" & _
                "                         ON op.OPE_PART_CD               = MTM_OPE_PART_CNT.OPE_PART_CD" & _
                "    WHERE r.HOST_NM = @HOST_NM)     AS op3" & _
                "   ON w.PATIENT_NO         =  op3.PATIENT_NO" & _
                "  AND w.HSP_HISTORY_NO     =  op3.HSP_HISTORY_NO" & _
                "  AND w.CH_NO              =  op3.CH_NO" & _
                "  AND                3     =  op3.ROWNUM" & _
                " LEFT JOIN ( SELECT   ci.PATIENT_NO, ci.HSP_HISTORY_NO, ci.CH_NO, ROW_NUMBER() OVER (PARTITION BY ci.PATIENT_NO, ci.HSP_HISTORY_NO, ci.CH_NO ORDER BY ci.PATIENT_NO, ci.HSP_HISTORY_NO, ci.CH_NO, ci.CB_SERIAL_NO) AS ROWNUM," & _
                "            MTM_CB_GENDER.GENDER_NM, ci.NEWBORN_NO, ci.CHD_PATIENT_NO, ci.NEWBORN_STATURE, ci.NEWBORN_WEIGHT," & _
                "            MTM_CB_APG1.APGARSCORE AS APGARSCORE1, MTM_CB_APG5.APGARSCORE AS APGARSCORE5" & _
                ",CASE ci.IMMATURE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS IMMATURE_NM " & _
                ",CASE ci.DEFORMITY WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEFORMITY_NM " & _
                ",CASE ci.STILLBIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS STILLBIRTH_NM " & _
                " FROM   MTW_SEARCH_WORK   AS r" & _
                "      INNER JOIN LORRIRIA_CB_CHILD AS ci" & _
                "                     ON r.PATIENT_NO                 = ci.PATIENT_NO" & _
                "                                                        AND r.HSP_HISTORY_NO             = ci.HSP_HISTORY_NO" & _
                "                                                        AND r.CH_NO                      = ci.CH_NO" & _
                "       LEFT JOIN MTM_CB_GENDER" & _
                "                         ON ci.GENDER_CD                 = MTM_CB_GENDER.GENDER_CD" & _
                "       LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APG1" & _
                "                         ON ci.APGARSCORE_1MIN           = MTM_CB_APG1.APGARSCORE_CD" & _
                "       LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APG5" & _
                "                         ON ci.APGARSCORE_5MIN           = MTM_CB_APG5.APGARSCORE_CD" & _
                "    WHERE r.HOST_NM = @HOST_NM)   AS cd1" & _
                "   ON w.PATIENT_NO         =  cd1.PATIENT_NO" & _
                "  AND w.HSP_HISTORY_NO     =  cd1.HSP_HISTORY_NO" & _
                "  AND w.CH_NO              =  cd1.CH_NO" & _
                "  AND                1     =  cd1.ROWNUM" & _
                " LEFT JOIN ( SELECT   ci.PATIENT_NO, ci.HSP_HISTORY_NO, ci.CH_NO, ROW_NUMBER() OVER (PARTITION BY ci.PATIENT_NO, ci.HSP_HISTORY_NO, ci.CH_NO ORDER BY ci.PATIENT_NO, ci.HSP_HISTORY_NO, ci.CH_NO, ci.CB_SERIAL_NO) AS ROWNUM," & _
                "            MTM_CB_GENDER.GENDER_NM, ci.NEWBORN_NO, ci.CHD_PATIENT_NO, ci.NEWBORN_STATURE, ci.NEWBORN_WEIGHT," & _
                "            MTM_CB_APG1.APGARSCORE AS APGARSCORE1, MTM_CB_APG5.APGARSCORE AS APGARSCORE5" & _
                ",CASE ci.IMMATURE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS IMMATURE_NM " & _
                ",CASE ci.DEFORMITY WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEFORMITY_NM " & _
                ",CASE ci.STILLBIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS STILLBIRTH_NM " & _
                " FROM   MTW_SEARCH_WORK   AS r" & _
                "      INNER JOIN LORRIRIA_CB_CHILD AS ci" & _
                "                     ON r.PATIENT_NO                 = ci.PATIENT_NO" & _
                "                                                        AND r.HSP_HISTORY_NO             = ci.HSP_HISTORY_NO" & _
                "                                                        AND r.CH_NO                      = ci.CH_NO" & _
                "       LEFT JOIN MTM_CB_GENDER" & _
                "                         ON ci.GENDER_CD                 = MTM_CB_GENDER.GENDER_CD" & _
                "       LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APG1" & _
                "                         ON ci.APGARSCORE_1MIN           = MTM_CB_APG1.APGARSCORE_CD" & _
                "       LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APG5" & _
                "                         ON ci.APGARSCORE_5MIN           = MTM_CB_APG5.APGARSCORE_CD" & _
                "    WHERE r.HOST_NM = @HOST_NM)   AS cd2" & _
                "   ON w.PATIENT_NO         =  cd2.PATIENT_NO" & _
                "  AND w.HSP_HISTORY_NO     =  cd2.HSP_HISTORY_NO" & _
                "  AND w.CH_NO              =  cd2.CH_NO" & _
                "  AND                2     =  cd2.ROWNUM" & _
                " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                " LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" & _
                " LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD" & _
                " LEFT JOIN MTM_AREA AS BC_AREA      ON bc.AREA_CD            = BC_AREA.AREA_CD" & _
                " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                " LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" & _
                " LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" & _
                " LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" & _
                " LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" & _
                " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" & _
                " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                " LEFT JOIN MTM_DEPT             AS C_DEPT             ON c.DEPT_CD                   = C_DEPT.DEPT_CD" & _
                " LEFT JOIN MTM_WARD             AS C_WARD             ON c.WARD_CD			         = C_WARD.WARD_CD" & _
                " LEFT JOIN XTM_STAFF            AS C_STAFF            ON c.DOCTOR_CD			     = C_STAFF.STAFF_CD" & _
                " LEFT JOIN MTM_HSP_CNL          AS C_CNL              ON c.START_CNL_CD              = C_CNL.HSP_CNL_CD" & _
                " LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL            ON c.END_CNL_CD                = C_O_CNL.OUT_HSP_CNL_CD" & _
                " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME          ON c.END_OUTCOME_CD            = C_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                " LEFT JOIN MTM_AREA             AS C_AREA             ON c.AREA_CD                   = C_AREA.AREA_CD" & _
                " LEFT JOIN MTM_PLAN_EMERGENCY                         ON c.PLAN_EMERGENCY_CD         = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" & _
                " LEFT JOIN MTM_REG_STATUS                             ON c.REG_STATUS_CD             = MTM_REG_STATUS.REG_STATUS_CD" & _
                " LEFT JOIN MTM_CAESAREAN_OPERATION                    ON cb.CAESAREAN_OPE_CD         = MTM_CAESAREAN_OPERATION.CHK_CD" & _
                " LEFT JOIN XTM_STAFF				  AS L_STAF1 ON l.RECORD_RECIPIENT_CD  = L_STAF1.STAFF_CD" & _
                " LEFT JOIN XTM_STAFF				  AS L_STAF2 ON l.SUMMARY_MAKER_CD     = L_STAF2.STAFF_CD" & _
                " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L_MNG1	 ON @LENDITEM_M = L_MNG1.LENDITEM_CD AND l.RECORD_MNGSTATUS_CD  = L_MNG1.MNGSTATUS_CD" & _
                " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS L_LCT1	 ON @LENDITEM_M = L_LCT1.LENDITEM_CD AND l.RECORD_KEEPLCT_CD	   = L_LCT1.KEEPLCT_CD" & _
                " LEFT JOIN MTM_LENDITEM_ARG_STATUS AS L_ARG1	 ON @LENDITEM_M = L_ARG1.LENDITEM_CD AND l.RECORD_ARG_STATUS_CD = L_ARG1.ARG_STATUS_CD" & _
                " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L_MNG2	 ON @LENDITEM_S = L_MNG2.LENDITEM_CD AND l.SUMMARY_MNGSTATUS_CD = L_MNG2.MNGSTATUS_CD" & _
                " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS L_LCT2	 ON @LENDITEM_S = L_LCT2.LENDITEM_CD AND l.SUMMARY_KEEPLCT_CD   = L_LCT2.KEEPLCT_CD" & _
                " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L_MNG3	 ON @LENDITEM_1 = L_MNG3.LENDITEM_CD AND l.OTHER1_MNGSTATUS_CD  = L_MNG3.MNGSTATUS_CD" & _
                " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS L_LCT3	 ON @LENDITEM_1 = L_LCT3.LENDITEM_CD AND l.OTHER1_KEEPLCT_CD	   = L_LCT3.KEEPLCT_CD" & _
                " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L_MNG4	 ON @LENDITEM_2 = L_MNG4.LENDITEM_CD AND l.OTHER2_MNGSTATUS_CD  = L_MNG4.MNGSTATUS_CD" & _
                " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS L_LCT4	 ON @LENDITEM_2 = L_LCT4.LENDITEM_CD AND l.OTHER2_KEEPLCT_CD	   = L_LCT4.KEEPLCT_CD" & _
                " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L_MNG5	 ON @LENDITEM_3 = L_MNG5.LENDITEM_CD AND l.OTHER3_MNGSTATUS_CD  = L_MNG5.MNGSTATUS_CD" & _
                " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS L_LCT5	 ON @LENDITEM_3 = L_LCT5.LENDITEM_CD AND l.OTHER3_KEEPLCT_CD	   = L_LCT5.KEEPLCT_CD" & _
                "{4}" & _
                "{5}" & _
                " WHERE w.HOST_NM = @HOST_NM" & _
                " ORDER BY w.OUT_ORDER"


            ' The argument order must match the placeholders: ItemNM(0) to ItemNM(3) fill {0} to
            ' {3}, wJoin fills {4} and wWhere fills {5}. A part still Nothing is formatted as an
            ' empty string. So an empty assistant item 2 master, or an upstream kind other than
            ' POACS or CSV, still yields a complete statement.
            Return String.Format(wSQL, ItemNM(0), ItemNM(1), ItemNM(2), ItemNM(3), wJoin, wWhere)

        Catch ex As Exception
            '例外が発生した時の処理
            Throw

        Finally
            ' By the time this runs, the Return expression has already been evaluated, so clearing
            ' wWhere leaves the returned statement unchanged. It also runs when a master read
            ' fails, in which case the Catch above rethrows before any statement is returned.
            wWhere = Nothing

        End Try

    End Function

    ''' <summary>
    ''' パラメータ設定処理
    ''' </summary>
    ''' <param name="db">[IN] clsDBクラス</param>
    ''' <remarks>パラメータ設定を実施する</remarks>
    Protected Overrides Sub addParam(ByVal db As TELREMEX.clsDB)

        '診療情報管理日誌出力
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "addParam", "診療情報管理", CST_LOG_CLASS, "データ取得時の追加パラメータ設定 START")

        ' The Catch only rethrows, so a failure to declare or set the parameter reaches the caller
        ' unchanged.
        Try
            ' The db object comes from the caller. This method only adds one parameter to it and
            ' runs no statement.
            With db


                ' Only @FIXED_CD is set here. It picks the disease division of the main disease in
                ' the da subquery.
                .setParamDa("@FIXED_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' The value 1 is bound to the parameter declared above as NVarChar. In the da
                ' subquery, only disease divisions whose FIXED_CD equals it keep their diseases,
                ' and both joins there are inner joins. A stay with no such disease gets empty
                ' main-disease columns through the outer LEFT JOIN. A stay with two such diseases
                ' gets two output rows.
                .setValDa("@FIXED_CD", 1, False)

            End With


        Catch ex As Exception

            '例外が発生した時の処理
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' データ部タイトル設定用SQL取得処理
    ''' </summary>
    ''' <returns>SQL文</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getHeader() As String

        '診療情報管理日誌出力
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "getHeader", "診療情報管理", CST_LOG_CLASS, "データ部タイトル START")

        ' The returned title line is one comma-separated string. The three key titles 患者番号, 入退院歴番号
        ' and 科歴番号 appear in three places, matching the key columns at offsets 0, 226 and 458 of
        ' the result, which are where setSheet starts its three sheets. The Catch only rethrows,
        ' so a FormatException from String.Format reaches the caller unchanged.
        Try
            ' Header is passed as the format argument array, so {0} to {3} take the four title
            ' parts built by getSelectSql. If getSelectSql has not run, Header is Nothing and
            ' String.Format throws. The doubled braces in "{{0}}" come out as the literal text
            ' "{0}" at the two BYOREKI_NO positions and do not take Header(0). The three key
            ' titles are repeated before {0} and before {3} to match the key columns that the SQL
            ' repeats at the start of each sub sheet.
            Return String.Format( _
            " 患者番号" & _
                ",入退院歴番号" & _
                ",科歴番号" & _
                ",氏名" & _
                ",氏名カナ" & _
                ",性別" & _
                ",生年月日" & _
                ",血液型" & _
                ",Ｒｈ" & _
                ",最新住所郵便番号" & _
                ",最新住所診療圏" & _
                ",最新住所診療圏(略称)" & _
                ",最新住所" & _
                ",死亡場所" & _
                ",死亡場所(略称)" & _
                ",死亡日" & _
                ",死亡時刻" & _
                ",死亡時年齢" & _
                ",死亡時月齢" & _
                ",死亡時日齢" & _
                ",死亡区分" & _
                ",死亡区分(略称)" & _
                ",術後死亡区分" & _
                ",術後死亡区分(略称)" & _
                ",剖検有無" & _
                ",剖検番号" & _
                ",{{0}}" & _
                ",診療科" & _
                ",診療科(略称)" & _
                ",病棟" & _
                ",病棟(略称)" & _
                ",医師" & _
                ",入院日" & _
                ",入院時年齢" & _
                ",入院時月齢" & _
                ",入院時日齢" & _
                ",入院経路" & _
                ",入院経路(略称)" & _
                ",退院日" & _
                ",退院時年齢" & _
                ",退院時月齢" & _
                ",退院時日齢" & _
                ",退院経路" & _
                ",退院経路(略称)" & _
                ",退院転帰" & _
                ",退院転帰(略称)" & _
                ",在院日数" & _
                ",入院フラグ" & _
                ",退院フラグ" & _
                ",主科フラグ" & _
                ",{{0}}" & _
                ",診療科" & _
                ",診療科(略称)" & _
                ",病棟" & _
                ",病棟(略称)" & _
                ",医師" & _
                ",郵便番号" & _
                ",診療圏" & _
                ",診療圏(略称)" & _
                ",住所" & _
                ",開始日" & _
                ",開始時年齢" & _
                ",開始時月齢" & _
                ",開始時日齢" & _
                ",開始経路" & _
                ",開始経路(略称)" & _
                ",予定緊急" & _
                ",救急車搬送有無" & _
                ",終了日" & _
                ",終了時年齢" & _
                ",終了時月齢" & _
                ",終了時日齢" & _
                ",終了経路" & _
                ",終了経路(略称)" & _
                ",終了転帰" & _
                ",終了転帰(略称)" & _
                ",在院日数" & _
                ",医療費合計" & _
                ",輸血有無" & _
                ",治験有無" & _
                ",院内感染" & _
                ",初診日" & _
                ",紹介状有無" & _
                ",紹介元名" & _
                ",紹介元医師名" & _
                ",紹介先名" & _
                ",紹介先医師名" & _
                ",ＤＰＣ" & _
                ",登録状況" & _
                ",登録状況(略称)" & _
                ",登録完了日" & _
                ",主病名ＩＣＤ１０コード" & _
                ",主病名" & _
                ",病名区分" & _
                ",病名区分(略称)" & _
                ",ＩＣＤ１０コード" & _
                ",病名" & _
                ",病名転帰" & _
                ",病名転帰(略称)" & _
                ",複数分類コード" & _
                ",ＩＣＤ９コード" & _
                ",病名区分" & _
                ",病名区分(略称)" & _
                ",ＩＣＤ１０コード" & _
                ",病名" & _
                ",病名転帰" & _
                ",病名転帰(略称)" & _
                ",複数分類コード" & _
                ",ＩＣＤ９コード" & _
                ",病名区分" & _
                ",病名区分(略称)" & _
                ",ＩＣＤ１０コード" & _
                ",病名" & _
                ",病名転帰" & _
                ",病名転帰(略称)" & _
                ",複数分類コード" & _
                ",ＩＣＤ９コード" & _
                ",病名区分" & _
                ",病名区分(略称)" & _
                ",ＩＣＤ１０コード" & _
                ",病名" & _
                ",病名転帰" & _
                ",病名転帰(略称)" & _
                ",複数分類コード" & _
                ",ＩＣＤ９コード" & _
                ",病名区分" & _
                ",病名区分(略称)" & _
                ",ＩＣＤ１０コード" & _
                ",病名" & _
                ",病名転帰" & _
                ",病名転帰(略称)" & _
                ",複数分類コード" & _
                ",ＩＣＤ９コード" & _
                ",手術区分" & _
                ",手術区分(略称)" & _
                ",ＩＣＤ９ＣＭコード" & _
                ",点数表コード" & _
                ",手術名" & _
                ",手術開始日" & _
                ",麻酔区分１" & _
                ",麻酔区分１(略称)" & _
                ",手術回数" & _
                ",手術側数" & _
                ",手術区分" & _
                ",手術区分(略称)" & _
                ",ＩＣＤ９ＣＭコード" & _
                ",点数表コード" & _
                ",手術名" & _
                ",手術開始日" & _
                ",麻酔区分１" & _
                ",麻酔区分１(略称)" & _
                ",手術回数" & _
                ",手術側数" & _
                ",手術区分" & _
                ",手術区分(略称)" & _
                ",ＩＣＤ９ＣＭコード" & _
                ",点数表コード" & _
                ",手術名" & _
                ",手術開始日" & _
                ",麻酔区分１" & _
                ",麻酔区分１(略称)" & _
                ",手術回数" & _
                ",手術側数" & _
                ",分娩日" & _
                ",在胎週数" & _
                ",在胎日数" & _
                ",児数" & _
                ",出血量" & _
                ",帝王切開区分" & _
                ",早産フラグ" & _
                ",流産フラグ" & _
                ",子性別" & _
                ",新生児番号" & _
                ",患者番号" & _
                ",新生児身長" & _
                ",新生児体重" & _
                ",アプガー指数１分名" & _
                ",アプガー指数５分名" & _
                ",未熟" & _
                ",奇形" & _
                ",死産" & vbTab & _
                ",子性別" & _
                ",新生児番号" & _
                ",患者番号" & _
                ",新生児身長" & _
                ",新生児体重" & _
                ",アプガー指数１分名" & _
                ",アプガー指数５分名" & _
                ",未熟" & _
                ",奇形" & _
                ",死産" & vbTab & _
                ",カルテ数" & _
                ",カルテ受領日" & _
                ",カルテ受領者" & _
                ",カルテ管理状況" & _
                ",カルテ管理状況(略称)" & _
                ",カルテ保管場所" & _
                ",カルテ保管場所(略称)" & _
                ",カルテ整理状況" & _
                ",カルテ整理状況(略称)" & _
                ",サマリ数" & _
                ",サマリ受領日" & _
                ",サマリ管理状況" & _
                ",サマリ管理状況(略称)" & _
                ",サマリ保管場所" & _
                ",サマリ保管場所(略称)" & _
                ",サマリ作成者" & _
                ",サマリ承認日" & _
                ",他１数" & _
                ",他１受領日" & _
                ",他１管理状況" & _
                ",他１管理状況(略称)" & _
                ",他１保管場所" & _
                ",他１保管場所(略称)" & _
                ",他２数" & _
                ",他２受領日" & _
                ",他２管理状況" & _
                ",他２管理状況(略称)" & _
                ",他２保管場所" & _
                ",他２保管場所(略称)" & _
                ",他３数" & _
                ",他３受領日" & _
                ",他３管理状況" & _
                ",他３管理状況(略称)" & _
                ",他３保管場所" & _
                ",他３保管場所(略称)" & _
                ",患者番号" & _
                ",入退院歴番号" & _
                ",科歴番号" & _
                "{0}" & _
                "{1}" & _
                "{2}" & _
                ",患者番号" & _
                ",入退院歴番号" & _
                ",科歴番号" & _
                "{3}", Header)

        Catch ex As Exception
            '例外が発生した時の処理
            Throw

        End Try

    End Function

    ''' <summary>
    ''' シートにデータを設定・書式設定する処理
    ''' </summary>
    ''' <param name="xlApp">[IN/OUT]Excelエンジンオブジェクト</param>
    ''' <param name="xlOSheets">[IN/OUT]Excelシートコレクションオブジェクト</param>
    ''' <param name="xlOSheet">[IN/OUT]Excelシートオブジェクト</param>
    ''' <param name="posHome">[IN/OUT]Excelテンプレートの書式を取得した位置情報</param>
    ''' <param name="dt">[IN]データテーブル</param>
    ''' <remarks></remarks>
    Protected Overrides Sub setSheet(ByRef xlApp As clsExcel, ByRef xlOSheets As clsExcelSheets, _
                                     ByRef xlOSheet As clsExcelSheet, _
                                     ByRef posHome As PosInfo, ByRef dt As DataTable)

        '診療情報管理日誌出力
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setSheet", "診療情報管理", CST_LOG_CLASS, "シートにデータ設定 START")

        ' The Catch only rethrows. A failure on one sheet stops the rest, so an earlier sheet may
        ' already hold the new data while a later one has just been cleared or still holds its old
        ' values.
        Try

            ' xlRng is released at End Using even when a write throws. The exception is then
            ' rethrown to the caller.
            Using xlRng As clsExcelRange = New clsExcelRange

                ' This is called first, with the range object created above and the whole result
                ' table. The three blocks below then each pick their sheet by name through
                ' xlOSheet.SetSheet, clear it, set the text format, apply setSheetFormat and write
                ' titles and data, always in that order.
                setParamSheet(xlApp, xlOSheets, xlOSheet, posHome, xlRng, dt)
                ' The main sheet receives offsets 0 to 225, titles and data together.
                xlOSheet.SetSheet(xlOSheets, "データ")
                ' This clears the main sheet before anything is written, so earlier values do not
                ' remain beyond the rows and columns of the new output. The text format and the
                ' titles are then set again on the cleared sheet.
                xlOSheet.ClearContents()

                ' The "@" text format is applied before any value is written, so codes such as 007
                ' stay text and keep their leading zeros.
                Me.setFormat(xlApp, xlRng, xlOSheet, posHome, 1, 226, 1, "@")
                ' The start offset 0 and the count 226 are the same as in the two writes below. If
                ' the main block changes size, these three calls and the 226 passed to setFormat
                ' must change together, or formatting and data would cover different columns.
                setSheetFormat(xlApp, xlRng, xlOSheet, posHome, dt, 0, 226)
                ' Row 1 holds the titles and rows 2 to 1 + Rows.Count hold the data; for example,
                ' 40 stays fill rows 2 to 41. Titles and data use the same start offset and count,
                ' so each title sits over its column.
                xlRng.SetAreaValue(xlOSheet.Worksheet, 1, 1, 226, 1, getHeaderAry(0, 226))
                ' The area is 226 columns wide and dt.Rows.Count rows tall, starting at row 2.
                ' cnvDt2Ary builds its array with the same offset and count, so sheet column k
                ' holds result column k - 1.
                xlRng.SetAreaValue(xlOSheet.Worksheet, 1, 2, 226, 1 + dt.Rows.Count, cnvDt2Ary(dt, 0, 226))

                ' The first sub sheet takes 232 columns from offset 226: the three keys, 132
                ' assistant item 1 columns, 52 other-department columns and 45 medical-cost
                ' columns.
                xlOSheet.SetSheet(xlOSheets, SheetNM(0))
                ' This clears the first sub sheet for the same reason as the main sheet. xlOSheet
                ' now points at the sheet named in SheetNM(0), so the calls below act on it.
                xlOSheet.ClearContents()

                ' This sets the text format on all 232 columns before any value is written, so the
                ' three key columns and the values in the following blocks stay as text, as on the
                ' main sheet.
                Me.setFormat(xlApp, xlRng, xlOSheet, posHome, 1, 232, 1, "@")
                ' The offset 226 and count 232 match the title and data writes below. For example,
                ' result column 226, the first repeated patient number, lands in sheet column 1,
                ' and result column 457 lands in sheet column 232.
                setSheetFormat(xlApp, xlRng, xlOSheet, posHome, dt, 226, 232)
                ' The titles use the same offset and count. From cell 226 on, the getHeader text
                ' holds the repeated key titles followed by Header(0), Header(1) and Header(2), so
                ' each padding column gets an empty title cell over its Null column.
                xlRng.SetAreaValue(xlOSheet.Worksheet, 1, 1, 232, 1, getHeaderAry(226, 232))
                ' This writes the data block under those titles in rows 2 to 1 + dt.Rows.Count,
                ' the same row range as on the main sheet. A stay therefore has the same row
                ' number on all three sheets.
                xlRng.SetAreaValue(xlOSheet.Worksheet, 1, 2, 232, 1 + dt.Rows.Count, cnvDt2Ary(dt, 226, 232))
                ' This moves xlOSheet to the second sub sheet, named by SheetNM(1). Everything
                ' from result offset 458 onward goes there, and this sheet is the only one whose
                ' width depends on the assistant item 2 master.
                xlOSheet.SetSheet(xlOSheets, SheetNM(1))
                ' This clears the second sub sheet. Its width follows the master, so without the
                ' clear, values already on the sheet past the new last column would remain.
                xlOSheet.ClearContents()

                ' The second sub sheet takes every column from offset 458 (226 + 232) onward: the
                ' three keys plus the assistant item 2 block. For example, 10 items of which 2 are
                ' control-select give 12 block columns, 473 result columns in all, and 15 columns
                ' on this sheet.
                Me.setFormat(xlApp, xlRng, xlOSheet, posHome, 1, dt.Columns.Count - 458, 1, "@")
                ' No column count is passed here, and none to getHeaderAry and cnvDt2Ary below
                ' either, while setFormat and the two writes use the width dt.Columns.Count - 458.
                ' All of them start from offset 458.
                setSheetFormat(xlApp, xlRng, xlOSheet, posHome, dt, 458)
                ' The titles from offset 458 on are the three repeated key titles followed by
                ' Header(3). With an empty assistant item 2 master, dt has 461 columns, so this
                ' area is 3 columns wide and holds only the key titles.
                xlRng.SetAreaValue(xlOSheet.Worksheet, 1, 1, dt.Columns.Count - 458, 1, getHeaderAry(458))
                ' This writes the data under those titles in rows 2 to 1 + dt.Rows.Count, so each
                ' stay sits on the same row as on the main sheet and the first sub sheet. Both
                ' writes use dt.Columns.Count - 458 as their width, so titles and data stay
                ' aligned whatever the master holds.
                xlRng.SetAreaValue(xlOSheet.Worksheet, 1, 2, dt.Columns.Count - 458, 1 + dt.Rows.Count, cnvDt2Ary(dt, 458))

            End Using


        Catch ex As Exception
            '例外が発生した時の処理
            Throw

        End Try

    End Sub

End Class
