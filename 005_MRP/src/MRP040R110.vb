' Builds per-host work tables for an admission and discharge report. Each admission gets one
' heading row, one disease row, five operation rows, one cost-breakdown row and 36 supplementary
' rows. When pMakeWork is set, getDelSql supplies statements that empty the five work tables for
' this host, and setWorkData fills them. The admissions come either from the checked rows of a
' DataGridView or from a single patient ID and admission number. setSql is the one place that maps
' an ENUM_SQLTYPE2 value to statement text and parameters on the shared clsDB object, and every
' step calls it before executing. All statements are scoped by @HOST_NM, and later statements read
' rows that earlier ones wrote, so the order of steps in setWorkData and setAsstData matters.
Imports TELREMEX
''' <summary>
''' 入退院情報（すべて）
''' </summary>
''' <remarks>
''' </remarks>
Public Class MRP040R110
    Inherits MRP040R000

#Region "宣言"
    '''<summary>ロジカルプリントクラス名</summary>
    Private Const CST_LOG_CLASS As String = "入退院情報（すべて）"

#Region "ユーザー定義列挙"
    ''' <summary>
    ''' setSql receives the base class's ENUM_SQLTYPE and casts it to this enum, so a case is picked
    ''' by numeric value alone. setWorkData passes the base type's INS_LIST into setSql, and it
    ''' reaches the INS_LIST case here only when that base member's number is also 0. Values need
    ''' not follow declaration order: INS_OPE_DUMMY is 12 although it sits between 6 and 7, so a new
    ''' member must take an unused number.
    ''' </summary>
    Protected Enum ENUM_SQLTYPE2 As Byte
        '''<summary>入退院報告書出力対象一覧表挿入</summary>
        INS_LIST = 0
        '''<summary>入退院情報（すべて）見出しデータ更新</summary>
        UPD_HEADING = 1
        '''<summary>入退院情報（すべて）傷病データ挿入</summary>
        INS_DISEASE = 2
        '''<summary>入退院情報（すべて）傷病データ更新1</summary>
        UPD_DISEASE1 = 3
        '''<summary>入退院情報（すべて）傷病データ更新5</summary>
        UPD_DISEASE5 = 4
        '''<summary>入退院情報（すべて）傷病データ更新9</summary>
        UPD_DISEASE9 = 5
        '''<summary>入退院情報（すべて）手術データ挿入</summary>
        INS_OPE = 6
        INS_OPE_DUMMY = 12
        '''<summary>入退院情報（すべて）医療費内訳データ挿入</summary>
        INS_MED = 7
        '''<summary>入退院情報（すべて）補足データ挿入</summary>
        INS_ASST = 8
        ''' <summary>
        ''' Reads the extract-item master that decides which supplementary fields go into the ITEM
        ''' and VALUE cells. setSql sets only its statement text for this member.
        ''' </summary>
        SEL_DPC = 9
        UPD_ASST1 = 10
        UPD_ASST2 = 11
    End Enum
#End Region

#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ:一覧
    ''' </summary>
    ''' <param name="pForm">frmBase</param>
    ''' <param name="pPrint">印刷かどうか</param>
    ''' <param name="pDgv">DataGridView</param>
    ''' <param name="pTitle">表題</param>
    ''' <param name="pPrivacy">プライバシー保護チェック</param>
    ''' <param name="pMakeWork">ワークを作成依頼所どうか</param>
    Public Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pPrint As Boolean,
                     ByVal pDgv As DataGridView, ByVal pTitle As String, ByVal pPrivacy As Boolean,
                     ByVal pMakeWork As Boolean)
        ' List mode. The admissions to report are the rows of pDgv whose SELECTED column is "1",
        ' and setWorkData reads them in grid order.
        MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork)
    End Sub

    ''' <summary>
    ''' コンストラクタ:１データ単位
    ''' </summary>
    ''' <param name="pForm">frmBase</param>
    ''' <param name="pPrint">印刷かどうか</param>
    ''' <param name="pTitle">表題</param>
    ''' <param name="pPrivacy">プライバシー保護チェック</param>
    ''' <param name="pPatientNo">患者ＩＤ</param>
    ''' <param name="pHspNo">入院履歴番号</param>
    Public Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pPrint As Boolean,
                     ByVal pTitle As String, ByVal pPrivacy As Boolean,
                     ByVal pPatientNo As String, ByVal pHspNo As Integer)

        ' Single-admission mode, with no grid argument. When pDgv is Nothing, setWorkData writes
        ' one heading row for pPatientNo and pHspNo with display order 1.
        MyBase.New(pForm, pPrint, pTitle, pPrivacy, pPatientNo, pHspNo)
    End Sub
#End Region

#Region "帳票用SQL取得"
    ''' <summary>
    ''' ワーク用SQL取得
    ''' </summary>
    ''' <returns>SQL文一覧</returns>
    Protected Overrides Function getDelSql() As String()
        ' Gives the statements that empty the five work tables filled by setWorkData and
        ' setAsstData. Each is limited to rows whose HOST_NM matches @HOST_NM, so rows belonging
        ' to other hosts in the same tables stay. When pMakeWork is off, nothing is built, so no
        ' delete statements are returned.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "getDelSql", "診療情報管理", CST_LOG_CLASS, "ワーク削除SQL取得 START")
        Try
            If pMakeWork Then
                ' Dim SQL(4) gives five elements, indexes 0 to 4, one per work table. Adding a
                ' work table means raising this bound as well as adding a statement.
                Dim SQL(4) As String
                SQL(0) = "DELETE FROM MTW_DPC_HSP_PRINT_HEADING WHERE HOST_NM=@HOST_NM"
                SQL(1) = "DELETE FROM MTW_DPC_HSP_PRINT_DISEASE WHERE HOST_NM=@HOST_NM"
                SQL(2) = "DELETE FROM MTW_DPC_HSP_PRINT_OPE WHERE HOST_NM=@HOST_NM"
                SQL(3) = "DELETE FROM MTW_DPC_HSP_PRINT_MED_COST WHERE HOST_NM=@HOST_NM"
                SQL(4) = "DELETE FROM MTW_DPC_HSP_PRINT_ASST WHERE HOST_NM=@HOST_NM"

                Return SQL
            Else
                ' New String(-1) {} is a zero-length array, not Nothing, so a loop over the result
                ' runs zero times instead of failing on a null reference.
                Return New String(-1) {}
            End If
        Catch
            ' Rethrows the original exception unchanged. The empty Finally does no cleanup.
            Throw
        Finally
        End Try
    End Function
#End Region

#Region "ワークデータの作成"
    ''' <summary>
    ''' Writes all work data for the current host in one pass over the shared db object. Each setSql
    ''' call declares parameter slots, and this method reuses them, setting only the per-row values
    ''' before each execNonQuery. Returns True on success or when pMakeWork is off. Any database
    ''' error propagates to the caller instead of producing False.
    ''' </summary>
    Protected Overrides Function setWorkData(ByVal db As TELREMEX.clsDB) As Boolean
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setWorkData", "診療情報管理", CST_LOG_CLASS, "ワークデータ作成")
        Dim dr As DataRow
        Try
            ' Without pMakeWork there are no work rows to build. This matches getDelSql returning
            ' no delete statements in that case.
            If Not pMakeWork Then
                Return True
            End If
            With db
                'SQL文設定
                setSql(db, ENUM_SQLTYPE.INS_LIST)

                '改ページ対策として、データグリッドを１レコード単位で表示するに
                If pDgv IsNot Nothing Then
                    ' seq counts only the rows that are actually inserted, so DSPORDER has no
                    ' gaps. For example, if grid rows 1, 3 and 4 are checked, they get DSPORDER 1,
                    ' 2 and 3 in grid order.
                    Dim seq As Integer = 0
                    ' Walks pDgv.Rows in their current order, which becomes the report order
                    ' through DSPORDER. Each row's DataBoundItem is cast with DirectCast to
                    ' DataRowView, so the grid must be bound through a DataView for this cast to
                    ' succeed.
                    For Each dgvr As DataGridViewRow In pDgv.Rows
                        dr = DirectCast(dgvr.DataBoundItem, DataRowView).Row
                        ' SELECTED is compared with the string "1". A row with any other value,
                        ' such as "0", is left out of the work tables and of every later step.
                        If dr("SELECTED") = CStr(1) Then                                'クエリー抽出から選択された患者を取得
                            With db
                                seq += 1
                                .setVal("@DSPORDER", seq)

                                .setVal("@PATIENT_NO", dr("PATIENT_NO").ToString)         '患者ID
                                .setVal("@HSP_HISTORY_NO", dr("HSP_HISTORY_NO").ToString) '入院履歴番号
                                ' Each execNonQuery inserts one heading row with the same INS_LIST
                                ' statement. @HOST_NM, @LASTUPDUSER_CD and @LASTUPD_DT were set
                                ' once in setSql, so every row of this loop carries the same
                                ' timestamp and user.
                                .execNonQuery()
                            End With
                        End If
                    Next
                Else
                    ' Single-admission path: one heading row with display order 1, built from the
                    ' constructor's patient ID and admission history number.
                    .setVal("@DSPORDER", 1)
                    .setVal("@PATIENT_NO", pPatientNo) '患者ID
                    .setVal("@HSP_HISTORY_NO", pHspNo) '入院履歴番号
                    .execNonQuery()
                End If

                '入退院情報基本データをワークに追加
                For Each t As ENUM_SQLTYPE2 In New ENUM_SQLTYPE2() {ENUM_SQLTYPE2.UPD_HEADING,
                                                                    ENUM_SQLTYPE2.INS_DISEASE,
                                                                    ENUM_SQLTYPE2.UPD_DISEASE1,
                                                                    ENUM_SQLTYPE2.UPD_DISEASE5,
                                                                    ENUM_SQLTYPE2.UPD_DISEASE9,
                                                                    ENUM_SQLTYPE2.INS_OPE,
                                                                    ENUM_SQLTYPE2.INS_MED}

                    ' Each step is a set-based statement over every heading row for this host,
                    ' executed once. The order is needed. UPD_HEADING completes the rows INS_LIST
                    ' wrote. INS_DISEASE creates the disease rows that the three UPD_DISEASE steps
                    ' then update. INS_OPE must run before the gap-filling loop below, or that
                    ' loop would insert five blank rows per admission and INS_OPE would add its
                    ' rows beside them.
                    setSql(db, t)
                    db.execNonQuery()
                Next

                ' INS_OPE has inserted up to five operations per admission, numbered 1 to 5. This
                ' adds an empty row for each missing serial, so each admission ends with one row
                ' per serial 1 to 5. For example, an admission with two operations gets empty rows
                ' for serials 3, 4 and 5, and one with no operations gets all five.
                setSql(db, ENUM_SQLTYPE2.INS_OPE_DUMMY)
                Dim idx As Integer
                ' @SERIAL_NO was declared by the INS_OPE_DUMMY case. Only its value changes
                ' between the five executions of the same statement.
                For idx = 1 To 5
                    db.setVal("@SERIAL_NO", idx)
                    db.execNonQuery()
                Next

                '入退院情報補足データをワークに追加
                setAsstData(db)

            End With

            Return True
        Catch
            Throw
        Finally
            ' Drops the local row reference whether the method returns normally or throws.
            dr = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Fills MTW_DPC_HSP_PRINT_ASST. It first creates 36 empty rows per admission. It then walks
    ''' the extract-item master in M_GRP_CD order and, for each item, writes a label into ITEMn and
    ''' a value into VALUEn of one row. Items are packed three to a row: count is the column number
    ''' 1 to 3, and cnt_col is the ASST_SERIAL_NO of the row. Each item builds its own UPDATE text,
    ''' so db.setSQL is called once per item before the matching setSql parameter case.
    ''' </summary>
    Private Function setAsstData(ByVal db As TELREMEX.clsDB) As Boolean
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setAsstData", "診療情報管理", CST_LOG_CLASS, "補足データ作成")

        Dim alDpcMst As ArrayList = Nothing
        ' count is the column within a row and starts at 0, so the first item moves it to 1.
        ' cnt_col is the row number and starts at 1.
        Dim count As Integer = 0
        Dim cnt_col As Integer = 1
        ' Holds the UPDATE text built for the current item. It is formatted with the item's column
        ' number and field name before being handed to db.
        Dim sql As String = Nothing

        Try
            'SQL文設定
            setSql(db, ENUM_SQLTYPE2.INS_ASST)

            '補足データをワークに追加
            Dim idx As Integer
            ' Each execution inserts one row per heading row, with the ITEM and VALUE columns left
            ' unset for the updates below. 36 rows hold up to 108 items, which covers the at most
            ' 100 that SEL_DPC returns: item 100 lands in row 34, column 1.
            For idx = 1 To 36
                db.setVal("@SERIAL_NO", idx)
                db.execNonQuery()
            Next

            '患者拡張用マスタ
            setSql(db, ENUM_SQLTYPE2.SEL_DPC)

            '内容を取得
            alDpcMst = New ArrayList
            ' Loads the extract-item rows into alDpcMst as datDpcMst objects. If the master has no
            ' matching rows, the loop below does nothing, and the 36 rows per admission keep no
            ' ITEM or VALUE content.
            db.execQuery(GetType(sqlMRP040R110.datDpcMst), alDpcMst, True)

            For Each dpcmst As sqlMRP040R110.datDpcMst In alDpcMst
                '補足（データ項目）
                If count >= 3 Then
                    ' Wraps to column 1 of the next row after every third item. Tracing the first
                    ' five items: columns 1, 2 and 3 of row 1, then columns 1 and 2 of row 2. The
                    ' counters advance before TABLE_CD and EXTRACT_OBJECT are checked, so a
                    ' skipped item still uses up its cell and leaves it empty.
                    count = 1
                    cnt_col += 1
                Else
                    count += 1
                End If

                ' TABLE_CD "14" reads flag columns from LORRIRIA_ASST1 and "15" reads value columns
                ' from LORRIRIA_ASST2. Any other code is skipped.
                Select Case dpcmst.TABLE_CD
                    ' In these statements {0} becomes the column number and {1} the FIELD_NM. Both
                    ' are substituted into the text by String.Format below, not passed as
                    ' parameters, so FIELD_NM must name a real LORRIRIA_ASST1 column or the
                    ' statement fails when executed.
                    Case "14"
                        Select Case dpcmst.EXTRACT_OBJECT
                            Case 1 '診療科(主)
                                ' This only updates admissions that have an LORRIRIA_CH row with
                                ' MAIN_DPM_FLG on. Admissions without one keep both ITEM and VALUE
                                ' empty for this cell. The value is @FLG_NM_ON when the flag
                                ' column equals @FLG_ON, and NULL otherwise.
                                sql = "UPDATE MTW_DPC_HSP_PRINT_ASST " &
                                      "SET " &
                                      "ITEM{0}    = @CONTENT," &
                                      "VALUE{0}   = CASE a.{1} WHEN @FLG_ON THEN @FLG_NM_ON ELSE NULL END," &
                                      "LASTUPD_DT = @LASTUPD_DT " &
                                      " FROM MTW_DPC_HSP_PRINT_ASST AS w " &
                                      "INNER JOIN LORRIRIA_CH          AS c " &
                                      " ON w.PATIENT_NO      = c.PATIENT_NO" &
                                      "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" &
                                      " INNER JOIN LORRIRIA_ASST1       AS a " &
                                      " ON c.PATIENT_NO      = a.PATIENT_NO" &
                                      "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" &
                                      "                                 AND c.CH_NO           = a.CH_NO" &
                                      " WHERE w.HOST_NM                = @HOST_NM  " &
                                      " AND w.ASST_SERIAL_NO         = @SERIAL_NO  " &
                                      " AND c.MAIN_DPM_FLG           = @FLG_ON"


                            ' EXTRACT_OBJECT 2 builds the same statement as case 1, including the
                            ' MAIN_DPM_FLG filter. Both therefore read the flag from the main
                            ' department's LORRIRIA_ASST1 row.
                            Case 2 '診療科(直近)
                                sql = "UPDATE MTW_DPC_HSP_PRINT_ASST " &
                                      "SET " &
                                      "ITEM{0}    = @CONTENT," &
                                      "VALUE{0}   = CASE a.{1} WHEN @FLG_ON THEN @FLG_NM_ON ELSE NULL END," &
                                      "LASTUPD_DT = @LASTUPD_DT " &
                                      " FROM MTW_DPC_HSP_PRINT_ASST AS w " &
                                      "INNER JOIN LORRIRIA_CH          AS c " &
                                      " ON w.PATIENT_NO      = c.PATIENT_NO" &
                                      "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" &
                                      " INNER JOIN LORRIRIA_ASST1       AS a " &
                                      " ON c.PATIENT_NO      = a.PATIENT_NO" &
                                      "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" &
                                      "                                 AND c.CH_NO           = a.CH_NO" &
                                      " WHERE w.HOST_NM                = @HOST_NM  " &
                                      " AND w.ASST_SERIAL_NO         = @SERIAL_NO  " &
                                      " AND c.MAIN_DPM_FLG           = @FLG_ON"

                            ' Other EXTRACT_OBJECT values skip the item. Its cell was already
                            ' counted, so it stays empty.
                            Case Else
                                sql = Nothing
                                Continue For
                        End Select
                        ' For example, if the fifth item has FIELD_NM F, count is 2, so the text
                        ' sets ITEM2 and VALUE2 from a.F. The target row is chosen later through
                        ' @SERIAL_NO, which is cnt_col 2.
                        sql = String.Format(sql, count.ToString, dpcmst.FIELD_NM)
                        ' The statement text is set here because the UPD_ASST1 case only declares
                        ' parameters and sets no statement. This follows the text-then-parameters
                        ' order used by every case in setSql.
                        db.setSQL(sql)

                        setSql(db, ENUM_SQLTYPE2.UPD_ASST1)
                    ' TABLE_CD "15" items read value columns of LORRIRIA_ASST2. Field names
                    ' containing "combo" hold codes that are looked up to a display name. All
                    ' other fields are printed as their own value, converted to text.
                    Case "15"
                        ' FIELD_NM is lowercased first, so "Combo1" and "COMBO1" both take the
                        ' code-lookup branch. A name without that text takes the direct-value
                        ' branch.
                        If dpcmst.FIELD_NM.ToLower.IndexOf("combo") = -1 Then
                            Select Case dpcmst.EXTRACT_OBJECT
                                Case 1 '診療科（主)
                                    ' Direct value from the main department's row: only
                                    ' LORRIRIA_CH rows with MAIN_DPM_FLG on are joined. A field
                                    ' whose name starts with DATE is converted with style 111,
                                    ' which gives yyyy/mm/dd text. Other values use the default
                                    ' conversion to VARCHAR. The DATE test is on the field name,
                                    ' placed in the text as a string literal, not on the column's
                                    ' data type.
                                    sql = String.Format("UPDATE MTW_DPC_HSP_PRINT_ASST " &
                                                        "SET " &
                                                        "ITEM{0}    = @CONTENT," &
                                                        "VALUE{0}   = CASE WHEN  '{1}' LIKE 'DATE%' THEN CONVERT(VARCHAR, a.{1},111) ELSE CONVERT(VARCHAR,a.{1}) END," &
                                                        "LASTUPD_DT = @LASTUPD_DT " &
                                                        " FROM MTW_DPC_HSP_PRINT_ASST AS w " &
                                                        "INNER JOIN LORRIRIA_CH          AS c " &
                                                        " ON w.PATIENT_NO      = c.PATIENT_NO" &
                                                        "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" &
                                                        " INNER JOIN LORRIRIA_ASST2       AS a " &
                                                        " ON c.PATIENT_NO      = a.PATIENT_NO" &
                                                        "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" &
                                                        "                                 AND c.CH_NO           = a.CH_NO" &
                                                        " WHERE w.HOST_NM                = @HOST_NM  " &
                                                        " AND w.ASST_SERIAL_NO         = @SERIAL_NO  " &
                                                        " AND c.MAIN_DPM_FLG           = @FLG_ON",
                                                        count.ToString,
                                                        dpcmst.FIELD_NM
                                                        )
                                ' This takes one LORRIRIA_CH row per admission. The ordering is lowest
                                ' MAIN_DPM_FLG first, then highest CH_NO. For example, with CH_NO
                                ' 1, 2 and 3 carrying the same flag, the value comes from CH_NO 3.
                                ' The subquery reads the heading table, not the supplementary
                                ' table, so it yields one candidate list per admission rather than
                                ' one per supplementary row.
                                Case 3 '直近診療科（入院か）
                                    ' The value comes from s.VAL, the one picked row. An admission
                                    ' with no joined LORRIRIA_CH and LORRIRIA_ASST2 rows gets no
                                    ' update, so its cell also gets no ITEM label.
                                    sql = String.Format("UPDATE MTW_DPC_HSP_PRINT_ASST " &
                                                        "SET " &
                                                        "ITEM{0}    = @CONTENT," &
                                                        "VALUE{0}   = CASE WHEN '{1}' LIKE 'DATE%' THEN CONVERT(VARCHAR, s.VAL ,111) ELSE CONVERT(VARCHAR,s.VAL) END," &
                                                        "LASTUPD_DT = @LASTUPD_DT " &
                                                        " FROM MTW_DPC_HSP_PRINT_ASST AS p " &
                                                        "INNER JOIN (SELECT a.PATIENT_NO,a.HSP_HISTORY_NO,a.{1}  AS VAL," &
                                                        "ROW_NUMBER() OVER(PARTITION BY c.PATIENT_NO,c.HSP_HISTORY_NO ORDER BY {2}) AS ROW_NO " &
                                                        " FROM MTW_DPC_HSP_PRINT_HEADING AS w " &
                                                        "INNER JOIN LORRIRIA_CH          AS c " &
                                                        " ON w.PATIENT_NO      = c.PATIENT_NO" &
                                                        "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" &
                                                        " INNER JOIN LORRIRIA_ASST2       AS a " &
                                                        " ON c.PATIENT_NO      = a.PATIENT_NO" &
                                                        "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" &
                                                        "                                 AND c.CH_NO           = a.CH_NO" &
                                                        " WHERE w.HOST_NM                = @HOST_NM) AS s" &
                                                        "                            ON p.PATIENT_NO      = s.PATIENT_NO" &
                                                        "                                 AND p.HSP_HISTORY_NO  = s.HSP_HISTORY_NO" &
                                                        " WHERE p.HOST_NM                = @HOST_NM  " &
                                                        " AND p.ASST_SERIAL_NO         = @SERIAL_NO  " &
                                                        " AND s.ROW_NO                 = 1",
                                                        count.ToString,
                                                        dpcmst.FIELD_NM,
                                                        "c.MAIN_DPM_FLG,c.CH_NO DESC"
                                                        )


                                ' Same as case 3 except that the order is c.MAIN_DPM_FLG, then
                                ' c.CH_NO ascending, so among rows with the lowest flag value the
                                ' lowest CH_NO wins. For example, with CH_NO 1, 2 and 3 carrying
                                ' the same flag, the value comes from CH_NO 1.
                                Case 4 '直近診療科（退院か）
                                    sql = String.Format("UPDATE MTW_DPC_HSP_PRINT_ASST " &
                                                        "SET " &
                                                        "ITEM{0}    = @CONTENT," &
                                                        "VALUE{0}   = CASE WHEN '{1}' LIKE 'DATE%' THEN CONVERT(VARCHAR, s.VAL ,111) ELSE CONVERT(VARCHAR,s.VAL) END," &
                                                        "LASTUPD_DT = @LASTUPD_DT " &
                                                        " FROM MTW_DPC_HSP_PRINT_ASST AS p " &
                                                        "INNER JOIN (SELECT a.PATIENT_NO,a.HSP_HISTORY_NO,a.{1}  AS VAL," &
                                                        "ROW_NUMBER() OVER(PARTITION BY c.PATIENT_NO,c.HSP_HISTORY_NO ORDER BY {2}) AS ROW_NO " &
                                                        " FROM MTW_DPC_HSP_PRINT_HEADING AS w " &
                                                        "INNER JOIN LORRIRIA_CH          AS c " &
                                                        " ON w.PATIENT_NO      = c.PATIENT_NO" &
                                                        "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" &
                                                        " INNER JOIN LORRIRIA_ASST2       AS a " &
                                                        " ON c.PATIENT_NO      = a.PATIENT_NO" &
                                                        "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" &
                                                        "                                 AND c.CH_NO           = a.CH_NO" &
                                                        " WHERE w.HOST_NM                = @HOST_NM) AS s" &
                                                        "                            ON p.PATIENT_NO      = s.PATIENT_NO" &
                                                        "                                 AND p.HSP_HISTORY_NO  = s.HSP_HISTORY_NO" &
                                                        " WHERE p.HOST_NM                = @HOST_NM  " &
                                                        " AND p.ASST_SERIAL_NO         = @SERIAL_NO  " &
                                                        " AND s.ROW_NO                 = 1",
                                                        count.ToString,
                                                        dpcmst.FIELD_NM,
                                                        "c.MAIN_DPM_FLG,c.CH_NO"
                                                        )
                                ' Orders by the field itself. String.Format("a.{1}", Nothing,
                                ' FIELD_NM) yields "a." followed by the field name; the unused {0}
                                ' slot gets Nothing. Row 1 is therefore the smallest value across
                                ' the admission's LORRIRIA_CH rows: for values 7, 3 and 9 it picks
                                ' 3. An ascending sort on SQL Server puts NULL first, so a NULL in
                                ' any of those rows is picked over real values.
                                Case 5 '患者拡張(日付・その他）
                                    sql = String.Format("UPDATE MTW_DPC_HSP_PRINT_ASST " &
                                                        "SET " &
                                                        "ITEM{0}    = @CONTENT," &
                                                        "VALUE{0}   = CASE WHEN '{1}' LIKE 'DATE%' THEN CONVERT(VARCHAR, s.VAL ,111) ELSE CONVERT(VARCHAR,s.VAL) END," &
                                                        "LASTUPD_DT = @LASTUPD_DT " &
                                                        " FROM MTW_DPC_HSP_PRINT_ASST AS p " &
                                                        "INNER JOIN (SELECT a.PATIENT_NO,a.HSP_HISTORY_NO,a.{1}  AS VAL," &
                                                        "ROW_NUMBER() OVER(PARTITION BY c.PATIENT_NO,c.HSP_HISTORY_NO ORDER BY {2}) AS ROW_NO " &
                                                        " FROM MTW_DPC_HSP_PRINT_HEADING AS w " &
                                                        "INNER JOIN LORRIRIA_CH          AS c " &
                                                        " ON w.PATIENT_NO      = c.PATIENT_NO" &
                                                        "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" &
                                                        " INNER JOIN LORRIRIA_ASST2       AS a " &
                                                        " ON c.PATIENT_NO      = a.PATIENT_NO" &
                                                        "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" &
                                                        "                                 AND c.CH_NO           = a.CH_NO" &
                                                        " WHERE w.HOST_NM                = @HOST_NM) AS s" &
                                                        "                            ON p.PATIENT_NO      = s.PATIENT_NO" &
                                                        "                                 AND p.HSP_HISTORY_NO  = s.HSP_HISTORY_NO" &
                                                        " WHERE p.HOST_NM                = @HOST_NM  " &
                                                        " AND p.ASST_SERIAL_NO         = @SERIAL_NO  " &
                                                        " AND s.ROW_NO                 = 1",
                                                        count.ToString,
                                                        dpcmst.FIELD_NM,
                                                        String.Format("a.{1}", Nothing, dpcmst.FIELD_NM)
                                                        )
                                ' In this branch EXTRACT_OBJECT 2 and any other value not listed
                                ' are skipped, leaving the already counted cell empty.
                                Case Else
                                    sql = Nothing
                                    Continue For
                            End Select
                        Else
                            ' Code-lookup branch. The field name is matched against
                            ' MTM_ASST2_ITM.SPT_FIELD_NM to find its ITEM_CD, then the stored code
                            ' is matched against MTM_ASST2_CNT.CNT_CD to get CNT_NM. The item
                            ' master is an INNER JOIN, so a field with no MTM_ASST2_ITM row
                            ' updates nothing. The code master is a LEFT JOIN, so an unknown code
                            ' still writes the ITEM label, with a NULL VALUE.
                            Select Case dpcmst.EXTRACT_OBJECT
                                Case 1 '診療科（主)
                                    ' Reads the code from the main department's LORRIRIA_ASST2
                                    ' row, restricted by MAIN_DPM_FLG like the direct-value case
                                    ' 1.
                                    sql = String.Format("UPDATE MTW_DPC_HSP_PRINT_ASST " &
                                                        "SET " &
                                                        "ITEM{0}    = @CONTENT," &
                                                        "VALUE{0}   = MTM_ASST2_CNT.CNT_NM," &
                                                        "LASTUPD_DT = @LASTUPD_DT " &
                                                        " FROM MTW_DPC_HSP_PRINT_ASST AS w " &
                                                        "INNER JOIN LORRIRIA_CH          AS c " &
                                                        " ON w.PATIENT_NO      = c.PATIENT_NO" &
                                                        "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" &
                                                        " INNER JOIN LORRIRIA_ASST2       AS a " &
                                                        " ON c.PATIENT_NO      = a.PATIENT_NO" &
                                                        "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" &
                                                        "                                 AND c.CH_NO           = a.CH_NO" &
                                                        " INNER JOIN MTM_ASST2_ITM" &
                                                        "         ON '{1}' 	          = MTM_ASST2_ITM.SPT_FIELD_NM " &
                                                        " LEFT JOIN MTM_ASST2_CNT" &
                                                        "         ON MTM_ASST2_ITM.ITEM_CD = MTM_ASST2_CNT.ITEM_CD" &
                                                        "                                 AND a.{1}                 = MTM_ASST2_CNT.CNT_CD" &
                                                        " WHERE w.HOST_NM                  = @HOST_NM  " &
                                                        " AND w.ASST_SERIAL_NO           = @SERIAL_NO  " &
                                                        " AND c.MAIN_DPM_FLG             = @FLG_ON",
                                                        count.ToString,
                                                        dpcmst.FIELD_NM
                                                        )
                                ' Picks one row per admission as the direct-value case 3 does
                                ' (lowest MAIN_DPM_FLG, then highest CH_NO), then looks up s.VAL
                                ' in the code master.
                                Case 3 '直近診療科（入院か）
                                    sql = String.Format("UPDATE MTW_DPC_HSP_PRINT_ASST " &
                                                        "SET " &
                                                        "ITEM{0}    = @CONTENT," &
                                                        "VALUE{0}   = MTM_ASST2_CNT.CNT_NM," &
                                                        "LASTUPD_DT = @LASTUPD_DT " &
                                                        " FROM MTW_DPC_HSP_PRINT_ASST AS p " &
                                                        "INNER JOIN (SELECT a.PATIENT_NO,a.HSP_HISTORY_NO,a.{1}  AS VAL," &
                                                        "ROW_NUMBER() OVER(PARTITION BY c.PATIENT_NO,c.HSP_HISTORY_NO ORDER BY {2}) AS ROW_NO " &
                                                        " FROM MTW_DPC_HSP_PRINT_HEADING AS w " &
                                                        "INNER JOIN LORRIRIA_CH          AS c " &
                                                        " ON w.PATIENT_NO      = c.PATIENT_NO" &
                                                        "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" &
                                                        " INNER JOIN LORRIRIA_ASST2       AS a " &
                                                        " ON c.PATIENT_NO      = a.PATIENT_NO" &
                                                        "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" &
                                                        "                                 AND c.CH_NO           = a.CH_NO" &
                                                        " WHERE w.HOST_NM                = @HOST_NM) AS s" &
                                                        "                            ON p.PATIENT_NO      = s.PATIENT_NO" &
                                                        "                                 AND p.HSP_HISTORY_NO  = s.HSP_HISTORY_NO" &
                                                        " INNER JOIN MTM_ASST2_ITM" &
                                                        "         ON '{1}' 	          = MTM_ASST2_ITM.SPT_FIELD_NM " &
                                                        " LEFT JOIN MTM_ASST2_CNT" &
                                                        "         ON MTM_ASST2_ITM.ITEM_CD = MTM_ASST2_CNT.ITEM_CD" &
                                                        "                                 AND s.VAL             = MTM_ASST2_CNT.CNT_CD" &
                                                        " WHERE p.HOST_NM                  = @HOST_NM " &
                                                        " AND  p.ASST_SERIAL_NO           = @SERIAL_NO " &
                                                        " AND  s.ROW_NO                   = 1",
                                                        count.ToString,
                                                        dpcmst.FIELD_NM,
                                                        "c.MAIN_DPM_FLG,c.CH_NO DESC"
                                                        )
                                ' Makes the same pick as the direct-value case 4 (lowest
                                ' MAIN_DPM_FLG, then lowest CH_NO), followed by the code lookup.
                                Case 4 '直近診療科（退院か）
                                    sql = String.Format("UPDATE MTW_DPC_HSP_PRINT_ASST " &
                                                        "SET " &
                                                        "ITEM{0}    = @CONTENT," &
                                                        "VALUE{0}   = MTM_ASST2_CNT.CNT_NM," &
                                                        "LASTUPD_DT = @LASTUPD_DT " &
                                                        " FROM MTW_DPC_HSP_PRINT_ASST AS p " &
                                                        "INNER JOIN (SELECT a.PATIENT_NO,a.HSP_HISTORY_NO,a.{1}  AS VAL," &
                                                        "ROW_NUMBER() OVER(PARTITION BY c.PATIENT_NO,c.HSP_HISTORY_NO ORDER BY {2}) AS ROW_NO " &
                                                        " FROM MTW_DPC_HSP_PRINT_HEADING AS w " &
                                                        "INNER JOIN LORRIRIA_CH          AS c " &
                                                        " ON w.PATIENT_NO      = c.PATIENT_NO" &
                                                        "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" &
                                                        " INNER JOIN LORRIRIA_ASST2       AS a " &
                                                        " ON c.PATIENT_NO      = a.PATIENT_NO" &
                                                        "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" &
                                                        "                                 AND c.CH_NO           = a.CH_NO" &
                                                        " WHERE w.HOST_NM                = @HOST_NM) AS s" &
                                                        "                            ON p.PATIENT_NO      = s.PATIENT_NO" &
                                                        "                                 AND p.HSP_HISTORY_NO  = s.HSP_HISTORY_NO" &
                                                        " INNER JOIN MTM_ASST2_ITM" &
                                                        "         ON '{1}' 	          = MTM_ASST2_ITM.SPT_FIELD_NM " &
                                                        " LEFT JOIN MTM_ASST2_CNT" &
                                                        "         ON MTM_ASST2_ITM.ITEM_CD = MTM_ASST2_CNT.ITEM_CD" &
                                                        "                                 AND s.VAL             = MTM_ASST2_CNT.CNT_CD" &
                                                        " WHERE p.HOST_NM                  = @HOST_NM " &
                                                        " AND  p.ASST_SERIAL_NO           = @SERIAL_NO " &
                                                        " AND  s.ROW_NO                   = 1",
                                                        count.ToString,
                                                        dpcmst.FIELD_NM,
                                                        "c.MAIN_DPM_FLG,c.CH_NO"
                                                        )
                                ' Orders by the raw code column itself. Row 1 holds the smallest
                                ' stored code for the admission, which is then translated to
                                ' CNT_NM.
                                Case 5 '患者拡張(日付・その他）
                                    sql = String.Format("UPDATE MTW_DPC_HSP_PRINT_ASST " &
                                                        "SET " &
                                                        "ITEM{0}    = @CONTENT," &
                                                        "VALUE{0}   = MTM_ASST2_CNT.CNT_NM," &
                                                        "LASTUPD_DT = @LASTUPD_DT " &
                                                        " FROM MTW_DPC_HSP_PRINT_ASST AS p " &
                                                        "INNER JOIN (SELECT a.PATIENT_NO,a.HSP_HISTORY_NO,a.{1}  AS VAL," &
                                                        "ROW_NUMBER() OVER(PARTITION BY c.PATIENT_NO,c.HSP_HISTORY_NO ORDER BY {2}) AS ROW_NO " &
                                                        " FROM MTW_DPC_HSP_PRINT_HEADING AS w " &
                                                        "INNER JOIN LORRIRIA_CH          AS c " &
                                                        " ON w.PATIENT_NO      = c.PATIENT_NO" &
                                                        "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" &
                                                        " INNER JOIN LORRIRIA_ASST2       AS a " &
                                                        " ON c.PATIENT_NO      = a.PATIENT_NO" &
                                                        "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" &
                                                        "                                 AND c.CH_NO           = a.CH_NO" &
                                                        " WHERE w.HOST_NM                = @HOST_NM) AS s" &
                                                        "                            ON p.PATIENT_NO      = s.PATIENT_NO" &
                                                        "                                 AND p.HSP_HISTORY_NO  = s.HSP_HISTORY_NO" &
                                                        " INNER JOIN MTM_ASST2_ITM" &
                                                        "         ON '{1}' 	          = MTM_ASST2_ITM.SPT_FIELD_NM " &
                                                        " LEFT JOIN MTM_ASST2_CNT" &
                                                        "         ON MTM_ASST2_ITM.ITEM_CD = MTM_ASST2_CNT.ITEM_CD" &
                                                        "                                 AND s.VAL             = MTM_ASST2_CNT.CNT_CD" &
                                                        " WHERE p.HOST_NM                  = @HOST_NM " &
                                                        " AND  p.ASST_SERIAL_NO           = @SERIAL_NO " &
                                                        " AND  s.ROW_NO                   = 1",
                                                        count.ToString,
                                                        dpcmst.FIELD_NM,
                                                        String.Format("a.{1}", Nothing, dpcmst.FIELD_NM)
                                                        )
                                ' In the code-lookup branch, too, only EXTRACT_OBJECT 1, 3, 4 and
                                ' 5 produce a statement. Any other value leaves its counted cell
                                ' empty.
                                Case Else
                                    sql = Nothing
                                    Continue For
                            End Select

                        End If
                        ' Sets the UPDATE text built above before setSql(UPD_ASST2) declares its
                        ' parameters, in the same order used for TABLE_CD "14".
                        db.setSQL(sql)

                        setSql(db, ENUM_SQLTYPE2.UPD_ASST2)
                    ' Any TABLE_CD other than "14" and "15" is skipped without touching the work
                    ' table. Its counted cell stays empty.
                    Case Else
                        Continue For
                End Select

                ' @CONTENT fills ITEMn with the item's label from the master. @SERIAL_NO, set to
                ' cnt_col, picks which of the 36 rows per admission receives it. Both were
                ' declared by the UPD_ASST1 or UPD_ASST2 case just run.
                db.setVal("@CONTENT", dpcmst.CONTENT)
                db.setVal("@SERIAL_NO", cnt_col)

                ' One execution updates the chosen row and column for every admission in this
                ' host's work data at once.
                db.execNonQuery()

            Next

        Catch
            Throw
        Finally
            ' Releases the loaded master rows whether the loop finished or a statement threw.
            If Not alDpcMst Is Nothing Then
                alDpcMst.Clear()
                alDpcMst = Nothing
            End If
            sql = Nothing
        End Try
    End Function
#End Region

#Region "docSQL設定"
    Protected Overrides Sub setSql(ByVal db As clsDB, ByRef type As ENUM_SQLTYPE)
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setSql", "診療情報管理", CST_LOG_CLASS, "SQL文/パラメータ設定")
        Try
            With db
                ' The ByRef ENUM_SQLTYPE argument is reinterpreted as ENUM_SQLTYPE2. Callers may
                ' pass either enum, and both are matched against the numbers of ENUM_SQLTYPE2.
                Select Case CType(type, ENUM_SQLTYPE2)

                    Case ENUM_SQLTYPE2.INS_LIST
                        '-----------------------------
                        '入退院報告書出力対象一覧表挿入
                        '-----------------------------
                        .setSQL("INSERT INTO MTW_DPC_HSP_PRINT_HEADING " &
                                      "( " &
                                      "HOST_NM," &
                                      "DSPORDER," &
                                      "PATIENT_NO," &
                                      "HSP_HISTORY_NO," &
                                      "LASTUPDUSER_CD," &
                                      "LASTUPD_DT" &
                                      ") " &
                                      "VALUES " &
                                      "( " &
                                      "@HOST_NM," &
                                      "@DSPORDER," &
                                      "@PATIENT_NO," &
                                      "@HSP_HISTORY_NO," &
                                      "@LASTUPDUSER_CD," &
                                      "@LASTUPD_DT" &
                                      ")"
                                      )

                        ' These are only declared here. setWorkData sets their values for each
                        ' heading row it inserts.
                        .setParam("@DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                    ' Copies admission, patient and death data into every heading row of this
                    ' host. All joins are LEFT JOINs: a heading row with no LORRIRIA_HSP row gets
                    ' NULL in every h column instead of being skipped. Name, gender and birth date
                    ' come from QUAVOTEC_BASICINFO, and the death division from LORRIRIA_DEATH.
                    ' Both are matched by patient only, not by admission.
                    Case ENUM_SQLTYPE2.UPD_HEADING
                        '-----------------------------
                        '入退院情報（すべて）見出しデータ更新

                        .setSQL("UPDATE MTW_DPC_HSP_PRINT_HEADING " &
                                      "SET " &
                                      "BYOREKI_NO               = h.BYOREKI_NO," &
                                      "PATIENT_NM               = b.PATIENT_NM," &
                                      "PATIENT_KNM              = b.PATIENT_KNM," &
                                      "GENDER_CD                = b.GENDER_CD," &
                                      "BIRTH_DT                 = b.BIRTH_DT," &
                                      "DEPT_CD                  = h.DEPT_CD," &
                                      "WARD_CD                  = h.WARD_CD," &
                                      "DOCTOR_CD                = h.DOCTOR_CD," &
                                      "HSP_CNL_CD               = h.HSP_CNL_CD," &
                                      "READMISSION_FLG          = h.READMISSION_FLG," &
                                      "HSP_AIM_CD               = h.HSP_AIM_CD," &
                                      "HSP_DT                   = h.HSP_DT," &
                                      "HSP_AGE                  = h.HSP_AGE," &
                                      "HSP_MONTH_AGE            = h.HSP_MONTH_AGE," &
                                      "HSP_DAY_AGE              = h.HSP_DAY_AGE," &
                                      "OUT_HSP_DT               = h.OUT_HSP_DT," &
                                      "OUT_HSP_AGE              = h.OUT_HSP_AGE," &
                                      "OUT_HSP_MONTH_AGE        = h.OUT_HSP_MONTH_AGE," &
                                      "OUT_HSP_DAY_AGE          = h.OUT_HSP_DAY_AGE," &
                                      "OUT_HSP_CNL_CD           = h.OUT_HSP_CNL_CD," &
                                      "OUT_HSP_OUTCOME_CD       = h.OUT_HSP_OUTCOME_CD," &
                                      "HSP_DAYS                 = h.HSP_DAYS," &
                                      "CHANGE_DEPT_CHK          = h.CHANGE_DEPT_CHK," &
                                      "TAKE_AMBULANCE_CHK       = h.TAKE_AMBULANCE_CHK," &
                                      "PLAN_EMERGENCY_CD        = h.PLAN_EMERGENCY_CD," &
                                      "CLINICAL_TRIAL_CHK       = h.CLINICAL_TRIAL_CHK," &
                                      "LAST_OUT_HSP_DT          = h.LAST_OUT_HSP_DT," &
                                      "LAST_SELF_OTHER_HSP_DIV  = h.LAST_SELF_OTHER_HSP_DIV," &
                                      "DPC_NO                   = h.DPC_NO," &
                                      "TOTAL_MED_COST           = h.TOTAL_MED_COST," &
                                      "DEATH_DIV                = d.DEATH_DIV," &
                                      "SAME_DISEASE_LAST_HSP_DT = h.SAME_DISEASE_LAST_HSP_DT," &
                                      "REMARKS                  = h.REMARKS," &
                                      "HSP_INFECTION_CHK        = h.HSP_INFECTION_CHK," &
                                      "HSP_FREEITEM1            = h.HSP_FREEITEM1," &
                                      "HSP_FREEITEM2            = h.HSP_FREEITEM2," &
                                      "HSP_FREEITEM3            = h.HSP_FREEITEM3," &
                                      "HSP_FREEITEM4            = h.HSP_FREEITEM4," &
                                      "HSP_FREEITEM5            = h.HSP_FREEITEM5," &
                                      "HSP_FREEITEM6            = h.HSP_FREEITEM6," &
                                      "HSP_FORM_CD              = h.HSP_FORM_CD," &
                                      "HOLD_DEPT_CHK            = h.HOLD_DEPT_CHK," &
                                      "DISEASE_READMISSION_FLG  = h.DISEASE_READMISSION_FLG," &
                                      "STATURE                  = h.STATURE," &
                                      "WEIGHT                   = h.WEIGHT," &
                                      "TIME_OUT_FLG			 = h.TIME_OUT_FLG," &
                                      "LASTUPD_DT               = @LASTUPD_DT " &
                                      " FROM MTW_DPC_HSP_PRINT_HEADING as w " &
                                      " LEFT JOIN QUAVOTEC_BASICINFO AS b " &
                                      " ON w.PATIENT_NO      = b.PATIENT_NO " &
                                      " LEFT JOIN LORRIRIA_DEATH     AS d " &
                                      " ON w.PATIENT_NO      = d.PATIENT_NO " &
                                      " LEFT JOIN LORRIRIA_HSP       AS h " &
                                      " ON w.PATIENT_NO      = h.PATIENT_NO" &
                                      "                               AND w.HSP_HISTORY_NO  = h.HSP_HISTORY_NO" &
                                      " WHERE w.HOST_NM = @HOST_NM"
                                      )

                    ' Creates one empty disease row per heading row, copying LASTUPDUSER_CD from
                    ' the heading row rather than from the parameter. The UPD_DISEASE steps then
                    ' fill its twelve ICD10 and disease slots.
                    Case ENUM_SQLTYPE2.INS_DISEASE
                        '-----------------------------
                        '入退院情報（すべて）傷病データ挿入
                        '-----------------------------
                        .setSQL("INSERT INTO MTW_DPC_HSP_PRINT_DISEASE " &
                                      "( " &
                                      "HOST_NM," &
                                      "PATIENT_NO," &
                                      "HSP_HISTORY_NO," &
                                      "LASTUPDUSER_CD," &
                                      "LASTUPD_DT" &
                                      ")" &
                                      "SELECT HOST_NM," &
                                      "PATIENT_NO," &
                                      "HSP_HISTORY_NO," &
                                      "LASTUPDUSER_CD," &
                                      "@LASTUPD_DT " &
                                      " FROM MTW_DPC_HSP_PRINT_HEADING" &
                                      " WHERE HOST_NM = @HOST_NM"
                                      )

                    ' Each slot takes the first disease by CH_NO and DISEASE_SERIAL_NO from a
                    ' different selection. Slot 1 is limited to the LORRIRIA_CH row with MAIN_DPM_FLG
                    ' on and to disease divisions whose FIXED_CD matches @FIXED_CD. Slots 2 to 4
                    ' each use one LORRIRIA_DISEASE flag. All four are LEFT JOINs, so a missing disease
                    ' leaves only its own slot NULL.
                    Case ENUM_SQLTYPE2.UPD_DISEASE1
                        '-----------------------------
                        '入退院情報（すべて）傷病データ更新1
                        '-----------------------------
                        .setSQL("UPDATE MTW_DPC_HSP_PRINT_DISEASE " &
                                      "SET " &
                                      "ICD10_CD1  = s1.ICD10_CD," &
                                      "DISEASE1   = s1.DISEASE," &
                                      "ICD10_CD2  = s2.ICD10_CD," &
                                      "DISEASE2   = s2.DISEASE," &
                                      "ICD10_CD3  = s3.ICD10_CD," &
                                      "DISEASE3   = s3.DISEASE," &
                                      "ICD10_CD4  = s4.ICD10_CD," &
                                      "DISEASE4   = s4.DISEASE," &
                                      "LASTUPD_DT = @LASTUPD_DT " &
                                      " FROM MTW_DPC_HSP_PRINT_DISEASE p " &
                                      " LEFT JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," &
                                      "ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " &
                                      " FROM MTW_DPC_HSP_PRINT_DISEASE AS w " &
                                      "INNER JOIN LORRIRIA_CH          AS c " &
                                      " ON w.PATIENT_NO      = c.PATIENT_NO" &
                                      "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" &
                                      " INNER JOIN LORRIRIA_DISEASE     AS d " &
                                      " ON c.PATIENT_NO      = d.PATIENT_NO" &
                                      "                                 AND c.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" &
                                      "                                 AND c.CH_NO           = d.CH_NO" &
                                      " INNER JOIN MTM_DISEASE_DIV AS m " &
                                      " ON d.DISEASE_DIV     = m.DISEASE_DIV_CD" &
                                      " WHERE w.HOST_NM                = @HOST_NM " &
                                      " AND  c.MAIN_DPM_FLG           = @FLG_ON " &
                                      " AND  m.FIXED_CD               = @FIXED_CD" &
                                      ") AS s1" &
                                      " ON p.PATIENT_NO         = s1.PATIENT_NO" &
                                      "       AND p.HSP_HISTORY_NO     = s1.HSP_HISTORY_NO" &
                                      "       AND 1                    = s1.ROW_NO" &
                                      " LEFT JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," &
                                      "ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " &
                                      " FROM MTW_DPC_HSP_PRINT_DISEASE AS w " &
                                      "INNER JOIN LORRIRIA_DISEASE     AS d " &
                                      " ON w.PATIENT_NO      = d.PATIENT_NO" &
                                      "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" &
                                      " WHERE w.HOST_NM                = @HOST_NM " &
                                      " AND  d.HSP_CHANCE_DISEASE_FLG = @FLG_ON" &
                                      ") AS s2" &
                                      " ON p.PATIENT_NO         = s2.PATIENT_NO" &
                                      "       AND p.HSP_HISTORY_NO     = s2.HSP_HISTORY_NO" &
                                      "       AND 1                    = s2.ROW_NO" &
                                      " LEFT JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," &
                                      "ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " &
                                      " FROM MTW_DPC_HSP_PRINT_DISEASE AS w " &
                                      "INNER JOIN LORRIRIA_DISEASE     AS d " &
                                      " ON w.PATIENT_NO      = d.PATIENT_NO" &
                                      "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" &
                                      " WHERE w.HOST_NM                = @HOST_NM " &
                                      " AND  d.DISEASE_MED_RES_FLG1   = @FLG_ON" &
                                      ") AS s3" &
                                      " ON p.PATIENT_NO         = s3.PATIENT_NO" &
                                      "       AND p.HSP_HISTORY_NO     = s3.HSP_HISTORY_NO" &
                                      "       AND 1                    = s3.ROW_NO" &
                                      " LEFT JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," &
                                      "ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " &
                                      " FROM MTW_DPC_HSP_PRINT_DISEASE AS w " &
                                      "INNER JOIN LORRIRIA_DISEASE     AS d " &
                                      " ON w.PATIENT_NO      = d.PATIENT_NO" &
                                      "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" &
                                      " WHERE w.HOST_NM                = @HOST_NM " &
                                      " AND  d.DISEASE_MED_RES_FLG2   = @FLG_ON" &
                                      ") AS s4" &
                                      " ON p.PATIENT_NO         = s4.PATIENT_NO" &
                                      "       AND p.HSP_HISTORY_NO     = s4.HSP_HISTORY_NO" &
                                      "       AND 1                    = s4.ROW_NO" &
                                      " WHERE p.HOST_NM = @HOST_NM"
                                      )

                        ' @FLG_ON takes the checked value of the checkbox enum, the value every
                        ' flag column in these statements is tested against. @FIXED_CD is declared
                        ' NVARCHAR and given 1 for the comparison with m.FIXED_CD.
                        .setParam("@FLG_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setVal("@FLG_ON", clsConst.Enum_CheckBox_Flg.CheckOn)
                        .setParam("@FIXED_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@FIXED_CD", 1)

                    ' Slots 5 to 8 hold the first four diseases flagged with HSP_DISEASE_FLG,
                    ' numbered 1 to 4 in CH_NO then DISEASE_SERIAL_NO order. The first join is
                    ' INNER, so an admission with no such disease is not updated at all; the later
                    ' slots use LEFT JOINs. For example, two flagged diseases fill slots 5 and 6
                    ' and set slots 7 and 8 to NULL.
                    Case ENUM_SQLTYPE2.UPD_DISEASE5
                        '-----------------------------
                        '入退院情報（すべて）傷病データ更新5
                        '-----------------------------
                        .setSQL("UPDATE MTW_DPC_HSP_PRINT_DISEASE " &
                                      "SET " &
                                      "ICD10_CD5	= s1.ICD10_CD," &
                                      "DISEASE5	= s1.DISEASE," &
                                      "ICD10_CD6	= s2.ICD10_CD," &
                                      "DISEASE6	= s2.DISEASE," &
                                      "ICD10_CD7	= s3.ICD10_CD," &
                                      "DISEASE7	= s3.DISEASE," &
                                      "ICD10_CD8	= s4.ICD10_CD," &
                                      "DISEASE8	= s4.DISEASE," &
                                      "LASTUPD_DT	= @LASTUPD_DT " &
                                      " FROM MTW_DPC_HSP_PRINT_DISEASE AS p" &
                                      " INNER JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," &
                                      "ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " &
                                      " FROM MTW_DPC_HSP_PRINT_DISEASE w" &
                                      " INNER JOIN LORRIRIA_DISEASE     AS d " &
                                      " ON w.PATIENT_NO      = d.PATIENT_NO" &
                                      "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" &
                                      " WHERE w.HOST_NM                = @HOST_NM " &
                                      " AND  d.HSP_DISEASE_FLG        = @FLG_ON)" &
                                      " AS s1	" &
                                      " ON p.PATIENT_NO		= s1.PATIENT_NO" &
                                      "												AND p.HSP_HISTORY_NO	= s1.HSP_HISTORY_NO" &
                                      "												AND 1					= s1.ROW_NO " &
                                      " LEFT JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," &
                                      "ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " &
                                      " FROM MTW_DPC_HSP_PRINT_DISEASE w" &
                                      " INNER JOIN LORRIRIA_DISEASE     AS d " &
                                      " ON w.PATIENT_NO      = d.PATIENT_NO" &
                                      "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" &
                                      " WHERE w.HOST_NM                = @HOST_NM " &
                                      " AND  d.HSP_DISEASE_FLG        = @FLG_ON)" &
                                      " AS s2	" &
                                      " ON p.PATIENT_NO		= s2.PATIENT_NO" &
                                      "												AND p.HSP_HISTORY_NO	= s2.HSP_HISTORY_NO" &
                                      "												AND 2					= s2.ROW_NO " &
                                      " LEFT JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," &
                                      "ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " &
                                      " FROM MTW_DPC_HSP_PRINT_DISEASE w" &
                                      " INNER JOIN LORRIRIA_DISEASE     AS d " &
                                      " ON w.PATIENT_NO      = d.PATIENT_NO" &
                                      "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" &
                                      " WHERE w.HOST_NM                = @HOST_NM " &
                                      " AND  d.HSP_DISEASE_FLG        = @FLG_ON)" &
                                      " AS s3	" &
                                      " ON p.PATIENT_NO		= s3.PATIENT_NO" &
                                      "												AND p.HSP_HISTORY_NO	= s3.HSP_HISTORY_NO" &
                                      "												AND 3					= s3.ROW_NO " &
                                      " LEFT JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," &
                                      "ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " &
                                      " FROM MTW_DPC_HSP_PRINT_DISEASE w" &
                                      " INNER JOIN LORRIRIA_DISEASE     AS d " &
                                      " ON w.PATIENT_NO      = d.PATIENT_NO" &
                                      "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" &
                                      " WHERE w.HOST_NM                = @HOST_NM " &
                                      " AND  d.HSP_DISEASE_FLG        = @FLG_ON)" &
                                      " AS s4	" &
                                      " ON p.PATIENT_NO		= s4.PATIENT_NO" &
                                      "												AND p.HSP_HISTORY_NO	= s4.HSP_HISTORY_NO" &
                                      "												AND 4					= s4.ROW_NO" &
                                      " WHERE p.HOST_NM = @HOST_NM"
                                      )
                        ' Only @FLG_ON is needed here. The shared @HOST_NM and @LASTUPD_DT are
                        ' added by the common block after the Select.
                        .setParam("@FLG_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setVal("@FLG_ON", clsConst.Enum_CheckBox_Flg.CheckOn)

                    ' Same four-slot pattern as UPD_DISEASE5, but using AFTER_HSP_DISEASE_FLG for
                    ' slots 9 to 12. An admission with no such disease keeps these slots as
                    ' INS_DISEASE left them.
                    Case ENUM_SQLTYPE2.UPD_DISEASE9
                        '-----------------------------
                        '入退院情報（すべて）傷病データ更新9
                        '-----------------------------

                        .setSQL("UPDATE MTW_DPC_HSP_PRINT_DISEASE " &
                                      "SET " &
                                      "ICD10_CD9	= s1.ICD10_CD," &
                                      "DISEASE9	= s1.DISEASE," &
                                      "ICD10_CD10	= s2.ICD10_CD," &
                                      "DISEASE10	= s2.DISEASE," &
                                      "ICD10_CD11	= s3.ICD10_CD," &
                                      "DISEASE11	= s3.DISEASE," &
                                      "ICD10_CD12	= s4.ICD10_CD," &
                                      "DISEASE12	= s4.DISEASE," &
                                      "LASTUPD_DT	= @LASTUPD_DT " &
                                      " FROM MTW_DPC_HSP_PRINT_DISEASE AS p" &
                                      " INNER JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," &
                                      "ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " &
                                      " FROM MTW_DPC_HSP_PRINT_DISEASE AS w" &
                                      " INNER JOIN LORRIRIA_DISEASE     AS d " &
                                      " ON w.PATIENT_NO      = d.PATIENT_NO" &
                                      "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" &
                                      " WHERE w.HOST_NM                = @HOST_NM " &
                                      " AND  d.AFTER_HSP_DISEASE_FLG  = @FLG_ON)" &
                                      " AS s1	" &
                                      " ON p.PATIENT_NO		= s1.PATIENT_NO" &
                                      "												AND p.HSP_HISTORY_NO	= s1.HSP_HISTORY_NO" &
                                      "												AND 1					= s1.ROW_NO " &
                                      " LEFT JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," &
                                      "ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " &
                                      " FROM MTW_DPC_HSP_PRINT_DISEASE AS w" &
                                      " INNER JOIN LORRIRIA_DISEASE     AS d " &
                                      " ON w.PATIENT_NO      = d.PATIENT_NO" &
                                      "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" &
                                      " WHERE w.HOST_NM                = @HOST_NM " &
                                      " AND  d.AFTER_HSP_DISEASE_FLG  = @FLG_ON)" &
                                      " AS s2	" &
                                      " ON p.PATIENT_NO		= s2.PATIENT_NO" &
                                      "												AND p.HSP_HISTORY_NO	= s2.HSP_HISTORY_NO" &
                                      "												AND 2					= s2.ROW_NO " &
                                      " LEFT JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," &
                                      "ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " &
                                      " FROM MTW_DPC_HSP_PRINT_DISEASE AS w" &
                                      " INNER JOIN LORRIRIA_DISEASE     AS d " &
                                      " ON w.PATIENT_NO      = d.PATIENT_NO" &
                                      "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" &
                                      " WHERE w.HOST_NM                = @HOST_NM " &
                                      " AND  d.AFTER_HSP_DISEASE_FLG  = @FLG_ON)" &
                                      " AS s3	" &
                                      " ON p.PATIENT_NO		= s3.PATIENT_NO" &
                                      "												AND p.HSP_HISTORY_NO	= s3.HSP_HISTORY_NO" &
                                      "												AND 3					= s3.ROW_NO " &
                                      " LEFT JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," &
                                      "ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " &
                                      " FROM MTW_DPC_HSP_PRINT_DISEASE AS w" &
                                      " INNER JOIN LORRIRIA_DISEASE     AS d " &
                                      " ON w.PATIENT_NO      = d.PATIENT_NO" &
                                      "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" &
                                      " WHERE w.HOST_NM                = @HOST_NM " &
                                      " AND  d.AFTER_HSP_DISEASE_FLG  = @FLG_ON)" &
                                      " AS s4	" &
                                      " ON p.PATIENT_NO		= s4.PATIENT_NO" &
                                      "												AND p.HSP_HISTORY_NO	= s4.HSP_HISTORY_NO" &
                                      "												AND 4					= s4.ROW_NO" &
                                      " WHERE p.HOST_NM = @HOST_NM"
                                      )
                        .setParam("@FLG_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setVal("@FLG_ON", clsConst.Enum_CheckBox_Flg.CheckOn)

                    Case ENUM_SQLTYPE2.INS_OPE
                        '-----------------------------
                        '入退院情報（すべて）手術データ挿入
                        '-----------------------------
                        Dim strSQL As String
                        ' The inner query renumbers each admission's operations with ROW_NUMBER
                        ' into OPE_SERIAL_NO, and the outer filter keeps numbers 1 to 5. {0} is a
                        ' prefix of sort columns placed before o.OPE_DT, o.CH_NO, o.OPE_SERIAL_NO,
                        ' and {1} is an extra WHERE condition; both are chosen from an environment
                        ' setting below. Anesthesia, count and part names come through LEFT JOINs,
                        ' so an unmatched code gives NULL instead of dropping the operation.
                        strSQL = "INSERT INTO MTW_DPC_HSP_PRINT_OPE " &
                                      "( " &
                                      "HOST_NM," &
                                      "PATIENT_NO," &
                                      "HSP_HISTORY_NO," &
                                      "OPE_SERIAL_NO," &
                                      "OPE_NM," &
                                      "OPE_DT," &
                                      "ANESTHESIA_NM," &
                                      "ICD9CM_CD," &
                                      "OPE_COUNT," &
                                      "OPE_PART," &
                                      "SCORE_CD," &
                                      "AFTER_OPE_DAYS," &
                                      "PRE_OPE_DAYS," &
                                      "LASTUPDUSER_CD," &
                                      "LASTUPD_DT" &
                                      ")" &
                                      "SELECT HOST_NM," &
                                      "PATIENT_NO," &
                                      "HSP_HISTORY_NO," &
                                      "OPE_SERIAL_NO," &
                                      "OPE_NM," &
                                      "OPE_DT," &
                                      "ANESTHESIA_NM," &
                                      "ICD9CM_CD," &
                                      "OPE_COUNT," &
                                      "OPE_PART," &
                                      "SCORE_CD," &
                                      "AFTER_OPE_DAYS," &
                                      "PRE_OPE_DAYS," &
                                      "LASTUPDUSER_CD," &
                                      "@LASTUPD_DT" &
                                      " FROM (SELECT w.HOST_NM,o.PATIENT_NO,o.HSP_HISTORY_NO," &
                                      "ROW_NUMBER() OVER(PARTITION BY o.PATIENT_NO,o.HSP_HISTORY_NO ORDER BY {0}o.OPE_DT,o.CH_NO,o.OPE_SERIAL_NO) AS OPE_SERIAL_NO," &
                                      "o.OPE_NM,o.OPE_DT,MTM_ANESTHESIA.ANESTHESIA_NM,o.ICD9CM_CD,MTM_OPE_CNT.OPE_COUNT,MTM_OPE_PART_CNT.OPE_PART," &
                                      "o.SCORE_CD,o.AFTER_OPE_DAYS,o.PRE_OPE_DAYS,w.LASTUPDUSER_CD " &
                                      " FROM MTW_DPC_HSP_PRINT_HEADING w" &
                                      " INNER JOIN LORRIRIA_OPE     AS o " &
                                      " ON w.PATIENT_NO      = o.PATIENT_NO" &
                                      "                             AND w.HSP_HISTORY_NO  = o.HSP_HISTORY_NO " &
                                      " LEFT JOIN MTM_ANESTHESIA" &
                                      "    ON o.ANESTHESIA_DIV1 = MTM_ANESTHESIA.ANESTHESIA_CD " &
                                      " LEFT JOIN MTM_OPE_CNT" &
                                      "       ON o.OPE_COUNT_CD    = MTM_OPE_CNT.OPE_COUNT_CD " &
                                      " LEFT JOIN MTM_OPE_PART_CNT" &
                                      "  ON o.OPE_PART_CD     = MTM_OPE_PART_CNT.OPE_PART_CD" &
                                      " WHERE w.HOST_NM = @HOST_NM{1}) AS s" &
                                      " WHERE OPE_SERIAL_NO < 6"

                        '手術データの優先設定の確認
                        Dim settei As String = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00179).ToLower
                        Try
                            ' settei is the environment value, lowercased. "a" to "d" each sort
                            ' first by one column (REMARKS1, REMARKS2, ASST_DIV1 or ASST_DIV2),
                            ' then by OPE_DIV, and drop operations where that column is NULL. For
                            ' example, with "b", an admission with seven operations that have
                            ' REMARKS2 keeps the first five in REMARKS2, OPE_DIV, OPE_DT order.
                            Select Case settei
                                Case "a"
                                    strSQL = String.Format(strSQL, "o.REMARKS1,o.OPE_DIV,", "  AND o.REMARKS1 Is NOT NULL")

                                Case "b"
                                    strSQL = String.Format(strSQL, "o.REMARKS2,o.OPE_DIV,", "  AND o.REMARKS2 Is NOT NULL")

                                Case "c"
                                    strSQL = String.Format(strSQL, "o.ASST_DIV1,o.OPE_DIV,", "  AND o.ASST_DIV1 Is NOT NULL")

                                Case "d"
                                    strSQL = String.Format(strSQL, "o.ASST_DIV2,o.OPE_DIV,", "  AND o.ASST_DIV2 Is NOT NULL")

                                Case Else
                                    ' A numeric setting keeps only operations whose OPE_DIV equals
                                    ' it and adds no sort prefix, because String.Format turns
                                    ' Nothing into an empty string for {0}. For example, the
                                    ' setting "2" keeps operations with OPE_DIV "2" and numbers
                                    ' them by OPE_DT, CH_NO and OPE_SERIAL_NO.
                                    If IsNumeric(settei) Then
                                        strSQL = String.Format(strSQL, Nothing, "  AND o.OPE_DIV = @OPE_DIV")

                                        ' Here the statement is set before @OPE_DIV is declared.
                                        ' strSQL is then cleared so that the setSQL after the
                                        ' Select does not set the text a second time after the
                                        ' parameter declaration.
                                        .setSQL(strSQL)

                                        .setParam("@OPE_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                        .setVal("@OPE_DIV", settei)

                                        strSQL = Nothing
                                    Else
                                        'データの優先設定なしの場合
                                        strSQL = String.Format(strSQL, "o.OPE_DIV,", Nothing)
                                    End If
                            End Select

                            ' Reached for "a" to "d" and for a non-numeric setting. The
                            ' non-numeric case sorts by OPE_DIV first and adds no filter. The
                            ' numeric case has already set its statement.
                            If strSQL IsNot Nothing Then
                                .setSQL(strSQL)
                            End If
                        Catch
                            Throw
                        Finally
                            ' Clearing these locals only drops references. The statement already
                            ' handed to db stays set.
                            strSQL = Nothing
                            settei = Nothing
                        End Try

                    ' Inserts a blank operation row only where the anti-join finds no row for that
                    ' host, admission and serial. The LEFT JOIN matches o on @SERIAL_NO, and the
                    ' WHERE clause keeps rows where o.HOST_NM is NULL. Executing it again for the
                    ' same serial adds nothing, because the first execution created the matching
                    ' row.
                    Case ENUM_SQLTYPE2.INS_OPE_DUMMY
                        '-----------------------------
                        '入退院情報（すべて）手術データ挿入
                        '-----------------------------
                        .setSQL("INSERT INTO MTW_DPC_HSP_PRINT_OPE " &
                                      "( " &
                                      "HOST_NM," &
                                      "PATIENT_NO," &
                                      "HSP_HISTORY_NO," &
                                      "OPE_SERIAL_NO," &
                                      "LASTUPDUSER_CD," &
                                      "LASTUPD_DT" &
                                      ")" &
                                      "SELECT h.HOST_NM," &
                                      "h.PATIENT_NO," &
                                      "h.HSP_HISTORY_NO," &
                                      "@SERIAL_NO," &
                                      "h.LASTUPDUSER_CD," &
                                      "@LASTUPD_DT " &
                                      " FROM MTW_DPC_HSP_PRINT_HEADING  AS h " &
                                      " LEFT JOIN MTW_DPC_HSP_PRINT_OPE AS o" &
                                      "	 ON h.HOST_NM			= o.HOST_NM" &
                                      "											AND h.PATIENT_NO		= o.PATIENT_NO" &
                                      "											AND h.HSP_HISTORY_NO	= o.HSP_HISTORY_NO" &
                                      "                                         AND @SERIAL_NO = o.OPE_SERIAL_NO" &
                                      " WHERE h.HOST_NM = @HOST_NM" &
                                      "   AND o.HOST_NM IS NULL"
                                      )
                        ' Only declared here. setWorkData sets the values 1 to 5 and executes the
                        ' statement once per value.
                        .setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                    ' Only the LORRIRIA_MED_COST row with CH_NO 0 is used. The test is in the ON
                    ' clause, not the WHERE clause, so admissions without that row still get a row
                    ' of 45 zeros through ISNULL rather than no row at all.
                    Case ENUM_SQLTYPE2.INS_MED
                        '-----------------------------
                        '入退院情報（すべて）医療費内訳データ挿入
                        '-----------------------------
                        .setSQL("INSERT INTO MTW_DPC_HSP_PRINT_MED_COST " &
                                      "( " &
                                      "HOST_NM," &
                                      "PATIENT_NO," &
                                      "HSP_HISTORY_NO," &
                                      "MED_COST01," &
                                      "MED_COST02," &
                                      "MED_COST03," &
                                      "MED_COST04," &
                                      "MED_COST05," &
                                      "MED_COST06," &
                                      "MED_COST07," &
                                      "MED_COST08," &
                                      "MED_COST09," &
                                      "MED_COST10," &
                                      "MED_COST11," &
                                      "MED_COST12," &
                                      "MED_COST13," &
                                      "MED_COST14," &
                                      "MED_COST15," &
                                      "MED_COST16," &
                                      "MED_COST17," &
                                      "MED_COST18," &
                                      "MED_COST19," &
                                      "MED_COST20," &
                                      "MED_COST21," &
                                      "MED_COST22," &
                                      "MED_COST23," &
                                      "MED_COST24," &
                                      "MED_COST25," &
                                      "MED_COST26," &
                                      "MED_COST27," &
                                      "MED_COST28," &
                                      "MED_COST29," &
                                      "MED_COST30," &
                                      "MED_COST31," &
                                      "MED_COST32," &
                                      "MED_COST33," &
                                      "MED_COST34," &
                                      "MED_COST35," &
                                      "MED_COST36," &
                                      "MED_COST37," &
                                      "MED_COST38," &
                                      "MED_COST39," &
                                      "MED_COST40," &
                                      "MED_COST41," &
                                      "MED_COST42," &
                                      "MED_COST43," &
                                      "MED_COST44," &
                                      "MED_COST45," &
                                      "LASTUPDUSER_CD," &
                                      "LASTUPD_DT" &
                                      ")" &
                                      "SELECT w.HOST_NM," &
                                      "w.PATIENT_NO," &
                                      "w.HSP_HISTORY_NO," &
                                      "ISNULL(MED_COST01,0)," &
                                      "ISNULL(MED_COST02,0)," &
                                      "ISNULL(MED_COST03,0)," &
                                      "ISNULL(MED_COST04,0)," &
                                      "ISNULL(MED_COST05,0)," &
                                      "ISNULL(MED_COST06,0)," &
                                      "ISNULL(MED_COST07,0)," &
                                      "ISNULL(MED_COST08,0)," &
                                      "ISNULL(MED_COST09,0)," &
                                      "ISNULL(MED_COST10,0)," &
                                      "ISNULL(MED_COST11,0)," &
                                      "ISNULL(MED_COST12,0)," &
                                      "ISNULL(MED_COST13,0)," &
                                      "ISNULL(MED_COST14,0)," &
                                      "ISNULL(MED_COST15,0)," &
                                      "ISNULL(MED_COST16,0)," &
                                      "ISNULL(MED_COST17,0)," &
                                      "ISNULL(MED_COST18,0)," &
                                      "ISNULL(MED_COST19,0)," &
                                      "ISNULL(MED_COST20,0)," &
                                      "ISNULL(MED_COST21,0)," &
                                      "ISNULL(MED_COST22,0)," &
                                      "ISNULL(MED_COST23,0)," &
                                      "ISNULL(MED_COST24,0)," &
                                      "ISNULL(MED_COST25,0)," &
                                      "ISNULL(MED_COST26,0)," &
                                      "ISNULL(MED_COST27,0)," &
                                      "ISNULL(MED_COST28,0)," &
                                      "ISNULL(MED_COST29,0)," &
                                      "ISNULL(MED_COST30,0)," &
                                      "ISNULL(MED_COST31,0)," &
                                      "ISNULL(MED_COST32,0)," &
                                      "ISNULL(MED_COST33,0)," &
                                      "ISNULL(MED_COST34,0)," &
                                      "ISNULL(MED_COST35,0)," &
                                      "ISNULL(MED_COST36,0)," &
                                      "ISNULL(MED_COST37,0)," &
                                      "ISNULL(MED_COST38,0)," &
                                      "ISNULL(MED_COST39,0)," &
                                      "ISNULL(MED_COST40,0)," &
                                      "ISNULL(MED_COST41,0)," &
                                      "ISNULL(MED_COST42,0)," &
                                      "ISNULL(MED_COST43,0)," &
                                      "ISNULL(MED_COST44,0)," &
                                      "ISNULL(MED_COST45,0)," &
                                      "w.LASTUPDUSER_CD," &
                                      "@LASTUPD_DT " &
                                      " FROM MTW_DPC_HSP_PRINT_HEADING w " &
                                      " LEFT JOIN LORRIRIA_MED_COST    AS m " &
                                      " ON w.PATIENT_NO      = m.PATIENT_NO" &
                                      "                                 AND w.HSP_HISTORY_NO  = m.HSP_HISTORY_NO" &
                                      "                                 AND 0                 = m.CH_NO" &
                                      " WHERE w.HOST_NM = @HOST_NM"
                                      )

                    ' Adds one supplementary row per heading row for the given @SERIAL_NO.
                    ' setAsstData executes it 36 times, once per serial, before any ITEM or VALUE
                    ' update.
                    Case ENUM_SQLTYPE2.INS_ASST
                        '-----------------------------
                        '入退院情報（すべて）補足データ挿入
                        '-----------------------------
                        .setSQL("INSERT INTO MTW_DPC_HSP_PRINT_ASST " &
                                      "( " &
                                      "HOST_NM," &
                                      "PATIENT_NO," &
                                      "HSP_HISTORY_NO," &
                                      "ASST_SERIAL_NO," &
                                      "LASTUPDUSER_CD," &
                                      "LASTUPD_DT" &
                                      ")" &
                                      "SELECT HOST_NM," &
                                      "PATIENT_NO," &
                                      "HSP_HISTORY_NO," &
                                      "@SERIAL_NO," &
                                      "LASTUPDUSER_CD," &
                                      "@LASTUPD_DT " &
                                      " FROM MTW_DPC_HSP_PRINT_HEADING" &
                                      " WHERE HOST_NM = @HOST_NM"
                                      )

                        .setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                    ' Takes at most 100 items of group 1 with a non-empty M_GRP_CD, sorted by
                    ' M_GRP_CD. This order decides which row and column each item lands in, so
                    ' changing the sort moves items on the printed grid.
                    Case ENUM_SQLTYPE2.SEL_DPC
                        '------------------------
                        '患者拡張用マスタ内容取得
                        '-------------------------
                        .setSQL("SELECT TOP 100 " &
                                      "TABLE_CD," &
                                      "FIELD_NM," &
                                      "EXTRACT_OBJECT," &
                                      "CONTENT " &
                                      " FROM MTM_EXTRACT_ITM" &
                                      " WHERE L_GRP_CD = 1" &
                                      "   AND M_GRP_CD<> ''" &
                                      " ORDER BY M_GRP_CD"
                                      )
                        ' Returns before the common block, so no parameters are declared for this
                        ' SELECT, which uses none.
                        Return
                    ' No setSQL here: setAsstData has already put the TABLE_CD "14" UPDATE on db,
                    ' and this case only declares the parameters that statement uses.
                    Case ENUM_SQLTYPE2.UPD_ASST1
                        .setParam("@FLG_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setVal("@FLG_ON", clsConst.Enum_CheckBox_Flg.CheckOn)

                        ' @FLG_NM_ON is the label that clsMRPCOMMON.getDtItem returns from the
                        ' checkbox table for the checked value. It is written into VALUEn when the
                        ' flag column is on. The table is disposed in Finally even if getting the
                        ' label throws.
                        Dim dt As DataTable = clsConst.getCheckBox()
                        Try
                            .setParam("@FLG_NM_ON", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                            .setVal("@FLG_NM_ON", clsMRPCOMMON.getDtItem(dt, clsConst.Enum_CheckBox_Flg.CheckOn))
                        Finally
                            dt.Dispose()
                            dt = Nothing
                        End Try

                        .setParam("@CONTENT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                    ' Same as UPD_ASST1 without @FLG_NM_ON, which the TABLE_CD "15" statements do
                    ' not use. @FLG_ON is still declared because their main-department cases
                    ' filter on MAIN_DPM_FLG.
                    Case ENUM_SQLTYPE2.UPD_ASST2
                        .setParam("@FLG_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setVal("@FLG_ON", clsConst.Enum_CheckBox_Flg.CheckOn)

                        .setParam("@CONTENT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                    ' Unlisted types return before the common block and set nothing on db.
                    Case Else
                        Return

                End Select

                '共通項目設定
                .setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' @HOST_NM comes from clsConst.CST_HOST_NM. Every work-table statement filters or
                ' fills on it, which keeps this host's rows apart from other hosts' rows in the
                ' shared work tables.
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)

                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' Login ID of the current user. INS_LIST writes it, and the later inserts copy it
                ' from the heading rows.
                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)

                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                ' Date.Now is read each time setSql runs, so statements prepared by separate
                ' setSql calls get different LASTUPD_DT values. Repeated executions after one call
                ' share one value, such as the five dummy-operation inserts or the 36
                ' supplementary-row inserts.
                .setVal("@LASTUPD_DT", Date.Now)

            End With
        Catch
            Throw
        Finally
        End Try
    End Sub

#End Region

End Class
