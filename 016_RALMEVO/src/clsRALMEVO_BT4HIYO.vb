' Turns each record of a medical-cost CSV into database writes through a fixed chain. runProc
' reads a record, setV3Cls or setV4Cls copies its fields by position into the log holder, chkCSV
' validates them and decides whether costs and consulting-department flags need writing, setData
' (through setMED_COST and setOTHER_DEPT_INFO) looks up the target keys and fills this instance
' and the other-department holder, and exeSQL writes everything in one transaction and calls
' setTotalCost. Each step that fails records an error code on the log holder and returns False,
' and runProc then skips the later steps. The properties of this instance are the state shared by
' setMED_COST, exeSQL, setTotalCost and the SQL parameter methods, so they must hold the current
' record's values before exeSQL runs. After the chain, one MTT_IMP_LOG_MED_COST row is inserted
' for each record that does not end the run with an exception.
Imports TELREMEX
Imports BRIVIVEL

''' <summary>
''' Imports one medical-cost CSV file. Each line is validated and written to LORRIRIA_MED_COST,
''' LORRIRIA_OTHER_DEPT or LORRIRIA_MED_COST_DETAILS, and the totals on LORRIRIA_HSP and LORRIRIA_CH are then
''' recalculated. Every line also gets one row in MTT_IMP_LOG_MED_COST. The public properties hold
''' the database-side row for the line in progress and are reset by clear() at the start of every
''' line, so one instance handles one line at a time.
''' </summary>
Public Class clsRALMEVO_BT4HIYO
    Inherits clsRALMEVO_BT4
    ' 医療費

#Region "プロパティ"

    'LORRIRIA_MED_COST
    Public Property PATIENT_NO As String
    ''' <summary>
    ''' Admission-history key of the LORRIRIA_MED_COST row to write. It comes from the first
    ''' matching LORRIRIA_HSP row in layouts 1 and 2, or from the first matching LORRIRIA_CH row in
    ''' layouts 3 and 4. Type C records never set it, so it stays empty from clear(); their details
    ''' rows are keyed by patient, date and SERIAL_NO instead.
    ''' </summary>
    Public Property HSP_HISTORY_NO As String
    ''' <summary>
    ''' Department-history key: "0" in layouts 1 and 2, the CH_NO of the matched LORRIRIA_CH row in
    ''' layouts 3 and 4. Together with PATIENT_NO and HSP_HISTORY_NO it selects the
    ''' LORRIRIA_MED_COST row that exeSQL inserts or updates. In layouts 3 and 4, setTotalCost also
    ''' rebuilds a separate row with CH_NO 0 that holds the column sums of the whole admission.
    ''' </summary>
    Public Property CH_NO As String

    ''' <summary>
    ''' MED_COST_DATE, DEPT_CD and MNG_NO are filled only for data type C, where they go into
    ''' LORRIRIA_MED_COST_DETAILS. For A and B they stay empty after clear().
    ''' </summary>
    Public Property MED_COST_DATE As String
    ''' <summary>
    ''' SERIAL_NO is the next free number per patient and date in LORRIRIA_MED_COST_DETAILS, computed in
    ''' setMED_COST. It is unrelated to the log's SERIAL_NO, which is the running count of records
    ''' read.
    ''' </summary>
    Public Property SERIAL_NO As String
    Public Property DEPT_CD As String
    ''' <summary>
    ''' A non-empty MNG_NO, when setting ENV_00139 equals "1", has two effects. setMED_COST's serial
    ''' query leaves out rows carrying this number. exeSQL then deletes the patient's details rows
    ''' with this number before inserting the new one. When it is empty, neither happens.
    ''' </summary>
    Public Property MNG_NO As String

    ''' <summary>
    ''' Whole consulting-department string from the file, copied by setMED_COST. The split into 52
    ''' single flags is done by setOTHER_DEPT_INFO on the separate LORRIRIA_OTHER_DEPT holder, not
    ''' on this property.
    ''' </summary>
    Public Property OTHER_DEPT_INFO As String

    ''' <summary>
    ''' The 45 cost slots in the column order of LORRIRIA_MED_COST and LORRIRIA_MED_COST_DETAILS.
    ''' For a V4 record, slot n holds file cost n. For a V3 record, setMED_COST spreads the 30 file
    ''' costs over slots 1-10, 16-25 and 31-40 and puts "0" in every other slot. They stay strings
    ''' here; the SQL parameter methods bind them as integer parameters.
    ''' </summary>
    Public Property MED_COST01    As String
    Public Property MED_COST02    As String
    Public Property MED_COST03    As String
    Public Property MED_COST04    As String
    Public Property MED_COST05    As String
    Public Property MED_COST06    As String
    Public Property MED_COST07    As String
    Public Property MED_COST08    As String
    Public Property MED_COST09    As String
    Public Property MED_COST10    As String
    Public Property MED_COST11    As String
    Public Property MED_COST12    As String
    Public Property MED_COST13    As String
    Public Property MED_COST14    As String
    Public Property MED_COST15    As String
    Public Property MED_COST16    As String
    Public Property MED_COST17    As String
    Public Property MED_COST18    As String
    Public Property MED_COST19    As String
    Public Property MED_COST20    As String
    Public Property MED_COST21    As String
    Public Property MED_COST22    As String
    Public Property MED_COST23    As String
    Public Property MED_COST24    As String
    Public Property MED_COST25    As String
    Public Property MED_COST26    As String
    Public Property MED_COST27    As String
    Public Property MED_COST28    As String
    Public Property MED_COST29    As String
    Public Property MED_COST30    As String
    Public Property MED_COST31    As String
    Public Property MED_COST32    As String
    Public Property MED_COST33    As String
    Public Property MED_COST34    As String
    Public Property MED_COST35    As String
    Public Property MED_COST36    As String
    Public Property MED_COST37    As String
    Public Property MED_COST38    As String
    Public Property MED_COST39    As String
    Public Property MED_COST40    As String
    Public Property MED_COST41    As String
    Public Property MED_COST42    As String
    Public Property MED_COST43    As String
    Public Property MED_COST44    As String
    Public Property MED_COST45    As String

    ''' <summary>
    ''' File total, copied by setData for every record that reaches it. setTotalCost stores it
    ''' unchanged only when getTotalField finds no cost item marked for totalling. Otherwise the
    ''' total is recomputed from the stored cost columns and this value is not used.
    ''' </summary>
    Public Property TOTAL_MED_COST As String

#End Region

#Region "列挙体"

    ''' <summary>
    ''' The number of fields in a record picks the layout. Exactly 38 fields go through setV3Cls,
    ''' exactly 55 through setV4Cls, and runProc rejects any other count with E0026. setV3Cls reads
    ''' indices 0 to 36 and setV4Cls reads indices 0 to 51, so the last field of a V3 record and the
    ''' last three fields of a V4 record are never copied.
    ''' </summary>
    Private Enum ENUM_CSV_CNT
        ''' <summary>
        ''' CSV項目数(V3)
        ''' </summary>
        V3 = 38

        ''' <summary>
        ''' CSV項目数(V4)
        ''' </summary>
        V4 = 55
    End Enum

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="cliRALMEVO010F010">システム連携メニュー画面(読取処理用)</param>
    ''' <param name="csvFileName">CSVファイル名</param>
    Public Sub New(ByVal cliRALMEVO010F010 As RALMEVO010F010, ByVal csvFileName As String)
        ' The base class keeps the screen and the file name, which this class later reads as
        ' Me.cliRALMEVO010F010 and Me.csvFileName.
        MyBase.New(cliRALMEVO010F010, csvFileName)
    End Sub

#End Region

#Region "取込処理"

    ''' <summary>
    ''' 取込み処理
    ''' </summary>
    Public Function runProc() As clsThread
        ' Runs the whole import on the calling thread and posts progress to the screen with
        ' BeginInvoke. Each record is read, checked, written and logged before the next one is
        ' read. A failing record therefore affects only itself, unless an exception escapes the
        ' chain; that ends the run, and the records committed before it stay committed. Returns a
        ' clsThread that carries the processed, normal and error counts.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "医療費連携", "【医療費】連携処理 Start")

        '***************************************************************
        '* 変　　数
        '***************************************************************
        Dim totalLineCount As Long = 0  '全体の行数(ヘッダ,フッダ等を含む)

        ' Carries only the three counts back to the caller; nothing else is set on it in this
        ' method.
        Dim cliThread As clsThread

        ' Bound to the screen's CntSet, so progress is posted to the form through BeginInvoke
        ' rather than by calling CntSet directly from this thread.
        Dim _dlg As RALMEVO010F010.CntSet_Delegate

        'V3フラグ
        Dim csvV3 As Boolean

        ' After each record, exactly one of errorCount and normalCount has grown by one. proCnt
        ' therefore equals normalCount plus errorCount once the record has been classified.
        Dim errorCount As Long = 0      '戻:異常件数

        'CSVチェック処理フラグ
        Dim medCostUpd As Boolean

        Dim normalCount As Long = 0     '戻:正常件数

        ' Set by chkCSV only for type A or B records, when layout setting ENV_00140 is 3 or 4 and
        ' the consulting-department string contains a "1". It is never set for type C.
        Dim otherDeptUpd As Boolean

        ' Counts every record the loop starts, including those rejected by the parser or the
        ' field-count check. Its value also becomes the log row's SERIAL_NO.
        Dim proCnt As Integer = 0       '処理件数

        ' Holds the current record's fields. setV4Cls cleans its elements in place: an array
        ' passed ByVal still shares its elements with the caller, so runProc's array holds the
        ' trimmed values afterwards.
        Dim oneCsv As String()

        ' totalLineCount comes from the number shown on the screen, converted with CInt, and
        ' drives progress only. The loop itself runs until the parser reports end of data, so
        ' proCnt may finish above or below it. CST_MOD_CNT, derived from it by getModCount, sets
        ' how often progress is posted during the loop.
        Try
            'データ取込開始
            totalLineCount = CInt(Me.cliRALMEVO010F010.lbl123RALMEVO010F010.Text)

            'モジュロ数取得
            CST_MOD_CNT = getModCount(totalLineCount)

            ' The delegate is created once and reused for every progress update in the loop.
            _dlg = New RALMEVO010F010.CntSet_Delegate(AddressOf cliRALMEVO010F010.CntSet)

            ' Created before any record is read. Its counts are filled only after the loop
            ' completes, so a run that ends with an exception returns no counts.
            cliThread = New clsThread

            ' One connection serves the whole file. exeSQL begins and ends a transaction on it for
            ' each record. The setData lookups, the type C serial query and the log insert also
            ' use it. The existence checks in exeSQL and the item read in getTotalField open
            ' connections of their own.
            Using pDb As New clsDB(clsSysMst.ctlConfigData, False)

                ' Reused for every record and cleared at the top of each pass. It carries both the
                ' raw field values and the error flag, code and message that end up in
                ' MTT_IMP_LOG_MED_COST.
                Using cliMTT_IMP_LOG_MED_COST As New clsRALMEVO_MTT_IMP_LOG_MED_COST
                    ' Holder for one LORRIRIA_OTHER_DEPT row. setOTHER_DEPT_INFO fills it; exeSQL
                    ' reads it for the write, and setTotalCost reads its keys when a record
                    ' changes only consulting-department flags.
                    Using cliLORRIRIA_OTHER_DEPT As New clsRALMEVO_LORRIRIA_OTHER_DEPT
                        ' Built from the file name kept by the base class; getCSV returns the
                        ' TextFieldParser that the loop reads from.
                        Using cliCsv As New clsCSV(Me.csvFileName)

                            Using sr As Microsoft.VisualBasic.FileIO.TextFieldParser = cliCsv.getCSV

                                ' One pass per record until the parser reports end of data;
                                ' totalLineCount plays no part in stopping the loop.
                                While sr.EndOfData = False

                                    ' Incremented before the read, so a record the parser rejects
                                    ' still gets its own number in the log.
                                    proCnt += 1       '処理件数
                                    ' Clearing here keeps the previous line's values out of this
                                    ' one. Otherwise a type C line that raises no cost flag would
                                    ' write the last line's PATIENT_NO and costs to
                                    ' LORRIRIA_MED_COST_DETAILS.
                                    cliMTT_IMP_LOG_MED_COST.clear()
                                    ' Clears the LORRIRIA_OTHER_DEPT holder so its keys and flags
                                    ' come only from this record's setOTHER_DEPT_INFO call.
                                    cliLORRIRIA_OTHER_DEPT.clear()
                                    Me.clear()

                                    ' The three flags are reset for every record. chkCSV can only
                                    ' turn the update flags on, never off, and csvV3 is only ever
                                    ' set to True, so without this reset one record's flags would
                                    ' carry over into the next.
                                    csvV3 = False
                                    medCostUpd = False
                                    otherDeptUpd = False

                                    '1行読み込む
                                    Try
                                        ' ReadFields returns the next record's fields and throws
                                        ' MalformedLineException when the record cannot be split,
                                        ' which the Catch below turns into E0035.
                                        oneCsv = sr.ReadFields()

                                        ' Example: a record split into 38 fields is treated as V3
                                        ' and one with 55 as V4. One with 52 fails here with
                                        ' E0026, before any check or write.
                                        Select Case oneCsv.Length
                                            Case ENUM_CSV_CNT.V3
                                                ' The holder is filled first, then csvV3 is
                                                ' recorded, so that setMED_COST later spreads the 30
                                                ' V3 costs over the 45 columns.
                                                setV3Cls(oneCsv, cliMTT_IMP_LOG_MED_COST)
                                                csvV3 = True
                                            Case ENUM_CSV_CNT.V4
                                                ' V4 records keep csvV3 False, so setMED_COST copies
                                                ' the 45 costs one to one.
                                                setV4Cls(oneCsv, cliMTT_IMP_LOG_MED_COST)

                                            ' Setting the error flag here makes the If chain below
                                            ' skip every check and write. The record is still
                                            ' logged and counted as an error.
                                            Case Else
                                                'E0026=CSVの必須チェックエラー
                                                cliMTT_IMP_LOG_MED_COST.ERR_FLG = cstERR_FLG_ERR
                                                cliMTT_IMP_LOG_MED_COST.ERR_CD = "E0026"
                                                cliMTT_IMP_LOG_MED_COST.MESSAGE = cliClsMsg.getMessage(cliMTT_IMP_LOG_MED_COST.ERR_CD)

                                        End Select

                                    Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                                        ' A record the parser cannot split gets E0035, with the
                                        ' phrase passed as the message argument. No field was
                                        ' copied, so the holder keeps what clear() left in it.
                                        cliMTT_IMP_LOG_MED_COST.ERR_FLG = cstERR_FLG_ERR
                                        cliMTT_IMP_LOG_MED_COST.ERR_CD = "E0035"
                                        cliMTT_IMP_LOG_MED_COST.MESSAGE = cliClsMsg.getMessage(cliMTT_IMP_LOG_MED_COST.ERR_CD, New String() {"データの形式"})

                                    End Try

                                    '処理件数設定
                                    cliMTT_IMP_LOG_MED_COST.SERIAL_NO = proCnt.ToString

                                    ' ElseIf runs each step only when every earlier step passed.
                                    ' chkCSV and setData hand the holder's error fields to their
                                    ' checks and lookups, which fill them before False is
                                    ' returned, so those branches need no body. exeSQL returns a
                                    ' status instead and reports SQL errors through the screen, so
                                    ' only its branch sets the flag here.
                                    If cliMTT_IMP_LOG_MED_COST.ERR_FLG = cstERR_FLG_ERR Then
                                        'CSVの必須チェックエラー
                                    ElseIf chkCSV(cliMTT_IMP_LOG_MED_COST, medCostUpd, otherDeptUpd) = False Then
                                        'CSVデータチェックエラー
                                    ElseIf setData(pDb, cliMTT_IMP_LOG_MED_COST, cliLORRIRIA_OTHER_DEPT, csvV3, medCostUpd, otherDeptUpd) = False Then
                                        'データの設定エラー
                                    ElseIf exeSQL(pDb, cliMTT_IMP_LOG_MED_COST.DATA_TYPE, cliLORRIRIA_OTHER_DEPT, medCostUpd, otherDeptUpd) <> Enum_ExeReturnFlg.eExecute Then
                                        ' exeSQL has already rolled back. Only the flag is set on
                                        ' this path; ERR_CD and MESSAGE are not set by it.
                                        cliMTT_IMP_LOG_MED_COST.ERR_FLG = cstERR_FLG_ERR
                                    End If

                                    ' Any record whose flag is not cstERR_FLG_CORRECT counts as an
                                    ' error. That covers rejections by the field count, the
                                    ' parser, the checks, the lookups and the SQL step alike.
                                    If cliMTT_IMP_LOG_MED_COST.ERR_FLG = cstERR_FLG_CORRECT Then
                                        normalCount += 1
                                    Else
                                        ''異常データ登録
                                        errorCount += 1
                                        '登録用に必要な情報に値が入ってるかが不安だったので、上書きした
                                        cliMTT_IMP_LOG_MED_COST.MODULE_CD = GetType(RALMEVO010F010).Name
                                    End If

                                    '取込異常ログ登録
                                    setSqlParam_MTT_IMP_LOG(pDb, cliMTT_IMP_LOG_MED_COST)

                                    'プログレスバー更新
                                    If (proCnt Mod CST_MOD_CNT = 0) OrElse (proCnt = totalLineCount) Then
                                        '進捗更新
                                        cliRALMEVO010F010.BeginInvoke(_dlg,
                                                                 New Object() {RALMEVO010F010.Enum_RENKEI_SYORI.eMED_COST,
                                                                               False,
                                                                               totalLineCount,
                                                                               normalCount,
                                                                               errorCount,
                                                                               proCnt})
                                    End If

                                End While


                                ' Written once after the loop, with the screen total beside the
                                ' two counts. Inside the loop, progress was posted whenever proCnt
                                ' reached a multiple of CST_MOD_CNT or equalled totalLineCount.
                                ' Example: with CST_MOD_CNT 50 and totalLineCount 120, updates go
                                ' out after records 50, 100 and 120.
                                clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "ｼｽﾃﾑ管理", "ｼｽﾃﾑ連携", String.Format("医療費，読込件数({0}) 正常件数({1}) ｴﾗｰ件数({2})", totalLineCount, normalCount, errorCount))

                                'スレッドに件数をセット
                                cliThread.NormalCount = normalCount
                                cliThread.ErrorCount = errorCount
                                ' ProcessCount equals NormalCount plus ErrorCount, because every
                                ' record that finished the loop body was classified exactly once.
                                cliThread.ProcessCount = proCnt

                            End Using
                        End Using
                    End Using
                End Using
            End Using

            ' Reached only when every record was handled without an escaping exception.
            Return (cliThread)

        Catch ex As Exception
            ' Rethrows with the original stack. The Using blocks have already disposed the parser,
            ' the holders and the connection, and the records committed before the failure remain
            ' in the database.
            Throw
        Finally
            ' Drops the record array and delegate references whether the run ended normally or by
            ' an exception.
            oneCsv = Nothing
            _dlg = Nothing
        End Try
    End Function

#End Region

#Region "CSVデータの設定"
    ''' <summary>
    ''' CSVデータの設定
    ''' </summary>
    ''' <param name="pDb">DB操作用</param>
    ''' <param name="cliOneCsvData">ログ用変数</param>
    ''' <param name="cliLORRIRIA_OTHER_DEPT">対診科マスタ用</param>
    ''' <param name="csvV3">CSVデータ情報</param>
    ''' <param name="medCostUpd">医療費更新フラグ</param>
    ''' <param name="otherDeptUpd">対診科更新フラグ</param>
    ''' <remarks>CSVデータの設定</remarks>
    Private Function setData(ByVal pDb As clsDB,
                             ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_MED_COST,
                             ByVal cliLORRIRIA_OTHER_DEPT As clsRALMEVO_LORRIRIA_OTHER_DEPT,
                             ByVal csvV3 As Boolean,
                             ByVal medCostUpd As Boolean,
                             ByVal otherDeptUpd As Boolean) As Boolean

        ' Fills the update areas for one validated record: the cost row through setMED_COST when
        ' chkCSV set medCostUpd, and the other-department holder through setOTHER_DEPT_INFO when
        ' it set otherDeptUpd. It returns False as soon as a lookup fails, with the error already
        ' on cliOneCsvData. With both flags off it returns True without touching the database.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "医療費連携", "【医療費】DB内データと整合性チェック + 更新用領域にセット Start")

        Try

            ' Copied before the flags are checked, so setTotalCost has the file's total even when
            ' only otherDeptUpd is set.
            Me.TOTAL_MED_COST = cliOneCsvData.TOTAL_MED_COST

            If medCostUpd Then
                '更新用領域にセット
                If setMED_COST(pDb, cliOneCsvData, csvV3) = False Then
                    ' Returning here skips setOTHER_DEPT_INFO, so a record whose cost lookup fails
                    ' writes neither part.
                    Return (False)
                End If

            End If

            If otherDeptUpd Then
                '更新用領域にセット
                If setOTHER_DEPT_INFO(pDb, cliOneCsvData, cliLORRIRIA_OTHER_DEPT) = False Then
                    ' Even after setMED_COST succeeded, nothing has been written yet, because
                    ' exeSQL has not run; returning False here keeps the whole record out of the
                    ' database.
                    Return (False)
                End If

            End If

            Return (True)

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "DB内データと整合性チェック + 更新用領域にセット"
    ''' <summary>
    ''' DB内データと整合性チェック + 更新用領域にセット
    ''' </summary>
    ''' <param name="pDb">DB操作用</param>
    ''' <param name="cliOneCsvData">ログ用変数</param>
    ''' <param name="csvV3">CSVデータの設定</param>
    ''' <remarks>CSVデータをMTI_MED_COSTの項目にセット</remarks>
    Private Function setMED_COST(ByVal pDb As clsDB,
                                 ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_MED_COST,
                                 ByVal csvV3 As Boolean) As Boolean

        ' Finds the key of the row to write and copies the record's values into this instance.
        ' Types A and B look up an existing admission history or department history by patient,
        ' department and date. Type C takes the next free SERIAL_NO for its details row. The costs
        ' are copied last, with V3 records spread over the 45 columns. Returns False only when the
        ' A or B lookup finds no row.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "医療費連携", "【医療費】DB内データと整合性チェック + 更新用領域にセット[医療費] Start")

        Try

            ' chkCSV has already limited DATA_TYPE to A, B or C before this runs.
            Select Case cliOneCsvData.DATA_TYPE
                Case "A", "B"

                    ' ENV_00140 chooses how A and B costs are keyed. Values 1 and 2 key them by
                    ' admission, with CH_NO "0"; values 3 and 4 key them by department history. A
                    ' numeric value outside 1 to 4 matches neither case, so HSP_HISTORY_NO and
                    ' CH_NO stay empty from clear().
                    Dim csvLayOut As String = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00140)
                    Select Case csvLayOut
                        ' csvLayOut is a String compared with Integer case values, so VB converts
                        ' it to a number for each comparison; "1" and "2" both match this case.
                        Case 1, 2
                            '1:パック 2:パック科別
                            'CSVデータから対象の患者Noと退院日の入退院情報が存在している場合
                            '更新用領域にセット
                            Using dtHsp As DataTable = getsqlParam_LORRIRIA_HSP(pDb, cliOneCsvData.PATIENT_NO, cliOneCsvData.DEPT_CD, cliOneCsvData.MED_COST_DATE)
                                ' No admission history exists for that patient, department and
                                ' date. The record fails with E0015, and nothing is copied into
                                ' this instance.
                                If dtHsp.Rows.Count = 0 Then
                                    'E0015=対象の{0}が存在しません。
                                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                                    cliOneCsvData.ERR_CD = "E0015"
                                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"対象の入退院情報", Nothing})
                                    Return (False)

                                End If
                                ' Only the first returned row is used; any further rows are
                                ' ignored.
                                Me.HSP_HISTORY_NO = dtHsp.Rows(0).Item("HSP_HISTORY_NO").ToString
                                ' CH_NO "0" marks the admission-level row, so in these layouts
                                ' every record for the same admission writes to the same
                                ' LORRIRIA_MED_COST row.
                                Me.CH_NO = "0"

                            End Using

                        Case 3, 4
                            '3:科別　4:科別前後
                            Using dtCh As DataTable = getSqlParam_LORRIRIA_CH(pDb, cliOneCsvData.PATIENT_NO, cliOneCsvData.DEPT_CD, cliOneCsvData.MED_COST_DATE, Nothing)
                                ' Same E0015 failure as above, with the department-history phrase
                                ' as the message argument.
                                If dtCh.Rows.Count = 0 Then
                                    'E0015=対象の{0}が存在しません。
                                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                                    cliOneCsvData.ERR_CD = "E0015"
                                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"対象の科歴情報", Nothing})
                                    Return (False)
                                End If
                                ' In layouts 3 and 4 the cost row is keyed by the
                                ' department-history row, so each department of an admission has
                                ' its own LORRIRIA_MED_COST row.
                                Me.HSP_HISTORY_NO = dtCh.Rows(0).Item("HSP_HISTORY_NO").ToString
                                Me.CH_NO = dtCh.Rows(0).Item("CH_NO").ToString

                            End Using
                    End Select

                ' Type C does no history lookup. The line becomes a new row in
                ' LORRIRIA_MED_COST_DETAILS, keyed by patient, date and SERIAL_NO.
                Case "C"
                    '検索キーが違う
                    If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00139) = CStr(1) AndAlso _
                       String.IsNullOrEmpty(cliOneCsvData.MNG_NO) = False Then
                        '管理No有り
                        pDb.setSQLDa(" SELECT  ISNULL(MAX(SERIAL_NO),0) +1 " & _
                                     " FROM  LORRIRIA_MED_COST_DETAILS " & _
                                     " WHERE      PATIENT_NO      = @PATIENT_NO AND MED_COST_DATE   = @MED_COST_DATE AND MNG_NO          <>@MNG_NO", False)
                        ' This form of the query leaves out the rows carrying the incoming MNG_NO.
                        ' exeSQL deletes every details row of the patient with that number, on any
                        ' date, before inserting, so the serial is computed as if those rows were
                        ' already gone. Example: for one patient and date there are rows with
                        ' SERIAL_NO 1 (MNG_NO 5) and SERIAL_NO 2 (MNG_NO 7). A record with MNG_NO
                        ' 7 gets the MAX over row 1 plus one, which is 2, and replaces the old row
                        ' 2.
                        pDb.setParamDa("@MNG_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        pDb.setValDa("@MNG_NO", cliOneCsvData.MNG_NO)
                    Else
                        '管理No無し
                        pDb.setSQLDa(" SELECT  ISNULL(MAX(SERIAL_NO),0) +1 " & _
                                     " FROM  LORRIRIA_MED_COST_DETAILS " & _
                                     " WHERE      PATIENT_NO      = @PATIENT_NO AND MED_COST_DATE   = @MED_COST_DATE", False)
                    End If
                    '共通
                    pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    ' Without a management number, or when ENV_00139 is not "1", the serial counts
                    ' every row of that patient and date. With rows 1 and 2 present the new row
                    ' gets 3; with none it gets 1, because ISNULL turns the empty MAX into 0.
                    pDb.setParamDa("@MED_COST_DATE", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                    ' The date goes in as the file's string to a DateTime parameter. For type C,
                    ' chkCSV has made it required and passed it through chkCsvDate.
                    pDb.setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
                    pDb.setValDa("@MED_COST_DATE", cliOneCsvData.MED_COST_DATE)

                    'SERIAL_NO取得用
                    Using dtMedcc As New DataTable
                        ' An aggregate query without GROUP BY returns exactly one row, so Rows(0)
                        ' exists even when the patient has no details yet.
                        pDb.execQueryDa(dtMedcc)
                        '更新用領域にセット
                        Me.SERIAL_NO = dtMedcc.Rows(0).Item(0).ToString

                    End Using

                    ' Only type C sets these three values, and they are written only to
                    ' LORRIRIA_MED_COST_DETAILS.
                    Me.MED_COST_DATE = cliOneCsvData.MED_COST_DATE
                    Me.DEPT_CD = cliOneCsvData.DEPT_CD
                    Me.MNG_NO = cliOneCsvData.MNG_NO


            End Select

            '更新用領域にセット
            Me.PATIENT_NO = cliOneCsvData.PATIENT_NO

            ' V3 records hold 30 costs in holder slots 1 to 30. They are placed in three blocks of
            ' ten, at columns 1-10, 16-25 and 31-40, and the five columns after each block get
            ' "0". Holder slots 31 to 45, which setV3Cls filled with "0", are not read here.
            If csvV3 Then
                'V3レイアウト
                Me.MED_COST01 = cliOneCsvData.MED_COST01
                Me.MED_COST02 = cliOneCsvData.MED_COST02
                Me.MED_COST03 = cliOneCsvData.MED_COST03
                Me.MED_COST04 = cliOneCsvData.MED_COST04
                Me.MED_COST05 = cliOneCsvData.MED_COST05
                Me.MED_COST06 = cliOneCsvData.MED_COST06
                Me.MED_COST07 = cliOneCsvData.MED_COST07
                Me.MED_COST08 = cliOneCsvData.MED_COST08
                Me.MED_COST09 = cliOneCsvData.MED_COST09
                Me.MED_COST10 = cliOneCsvData.MED_COST10
                ' First gap: columns 11 to 15 have no V3 counterpart.
                Me.MED_COST11 = "0"
                Me.MED_COST12 = "0"
                Me.MED_COST13 = "0"
                Me.MED_COST14 = "0"
                Me.MED_COST15 = "0"
                ' Worked example: the 15th field of a V3 record (oneCsv(14)) is holder MED_COST11
                ' and lands in column MED_COST16. Holder MED_COST20 (oneCsv(23)) lands in
                ' MED_COST25.
                Me.MED_COST16 = cliOneCsvData.MED_COST11
                Me.MED_COST17 = cliOneCsvData.MED_COST12
                Me.MED_COST18 = cliOneCsvData.MED_COST13
                Me.MED_COST19 = cliOneCsvData.MED_COST14
                Me.MED_COST20 = cliOneCsvData.MED_COST15
                Me.MED_COST21 = cliOneCsvData.MED_COST16
                Me.MED_COST22 = cliOneCsvData.MED_COST17
                Me.MED_COST23 = cliOneCsvData.MED_COST18
                Me.MED_COST24 = cliOneCsvData.MED_COST19
                Me.MED_COST25 = cliOneCsvData.MED_COST20
                ' Second gap, columns 26 to 30.
                Me.MED_COST26 = "0"
                Me.MED_COST27 = "0"
                Me.MED_COST28 = "0"
                Me.MED_COST29 = "0"
                Me.MED_COST30 = "0"
                ' Holder MED_COST21 to MED_COST30, which are oneCsv(24) to oneCsv(33), fill
                ' columns 31 to 40.
                Me.MED_COST31 = cliOneCsvData.MED_COST21
                Me.MED_COST32 = cliOneCsvData.MED_COST22
                Me.MED_COST33 = cliOneCsvData.MED_COST23
                Me.MED_COST34 = cliOneCsvData.MED_COST24
                Me.MED_COST35 = cliOneCsvData.MED_COST25
                Me.MED_COST36 = cliOneCsvData.MED_COST26
                Me.MED_COST37 = cliOneCsvData.MED_COST27
                Me.MED_COST38 = cliOneCsvData.MED_COST28
                Me.MED_COST39 = cliOneCsvData.MED_COST29
                Me.MED_COST40 = cliOneCsvData.MED_COST30
                ' Last gap, columns 41 to 45. After this block each of the 45 columns has been
                ' assigned for a V3 record.
                Me.MED_COST41 = "0"
                Me.MED_COST42 = "0"
                Me.MED_COST43 = "0"
                Me.MED_COST44 = "0"
                Me.MED_COST45 = "0"
            Else
                ' V4 records carry all 45 costs, so each holder slot maps to the column with the
                ' same number.
                Me.MED_COST01 = cliOneCsvData.MED_COST01
                Me.MED_COST02 = cliOneCsvData.MED_COST02
                Me.MED_COST03 = cliOneCsvData.MED_COST03
                Me.MED_COST04 = cliOneCsvData.MED_COST04
                Me.MED_COST05 = cliOneCsvData.MED_COST05
                Me.MED_COST06 = cliOneCsvData.MED_COST06
                Me.MED_COST07 = cliOneCsvData.MED_COST07
                Me.MED_COST08 = cliOneCsvData.MED_COST08
                Me.MED_COST09 = cliOneCsvData.MED_COST09
                Me.MED_COST10 = cliOneCsvData.MED_COST10
                Me.MED_COST11 = cliOneCsvData.MED_COST11
                Me.MED_COST12 = cliOneCsvData.MED_COST12
                Me.MED_COST13 = cliOneCsvData.MED_COST13
                Me.MED_COST14 = cliOneCsvData.MED_COST14
                Me.MED_COST15 = cliOneCsvData.MED_COST15
                Me.MED_COST16 = cliOneCsvData.MED_COST16
                Me.MED_COST17 = cliOneCsvData.MED_COST17
                Me.MED_COST18 = cliOneCsvData.MED_COST18
                Me.MED_COST19 = cliOneCsvData.MED_COST19
                Me.MED_COST20 = cliOneCsvData.MED_COST20
                Me.MED_COST21 = cliOneCsvData.MED_COST21
                Me.MED_COST22 = cliOneCsvData.MED_COST22
                Me.MED_COST23 = cliOneCsvData.MED_COST23
                Me.MED_COST24 = cliOneCsvData.MED_COST24
                Me.MED_COST25 = cliOneCsvData.MED_COST25
                Me.MED_COST26 = cliOneCsvData.MED_COST26
                Me.MED_COST27 = cliOneCsvData.MED_COST27
                Me.MED_COST28 = cliOneCsvData.MED_COST28
                Me.MED_COST29 = cliOneCsvData.MED_COST29
                Me.MED_COST30 = cliOneCsvData.MED_COST30
                Me.MED_COST31 = cliOneCsvData.MED_COST31
                Me.MED_COST32 = cliOneCsvData.MED_COST32
                Me.MED_COST33 = cliOneCsvData.MED_COST33
                Me.MED_COST34 = cliOneCsvData.MED_COST34
                Me.MED_COST35 = cliOneCsvData.MED_COST35
                Me.MED_COST36 = cliOneCsvData.MED_COST36
                Me.MED_COST37 = cliOneCsvData.MED_COST37
                Me.MED_COST38 = cliOneCsvData.MED_COST38
                Me.MED_COST39 = cliOneCsvData.MED_COST39
                Me.MED_COST40 = cliOneCsvData.MED_COST40
                Me.MED_COST41 = cliOneCsvData.MED_COST41
                Me.MED_COST42 = cliOneCsvData.MED_COST42
                Me.MED_COST43 = cliOneCsvData.MED_COST43
                Me.MED_COST44 = cliOneCsvData.MED_COST44
                Me.MED_COST45 = cliOneCsvData.MED_COST45

            End If

            ' Stored as read. Of the writes in this class, only LORRIRIA_MED_COST_DETAILS takes it from
            ' Me, for type C.
            Me.OTHER_DEPT_INFO = cliOneCsvData.OTHER_DEPT_INFO

            ' Type C always reaches this point, because its serial query needs no existing row;
            ' only the A and B lookups can fail.
            Return (True)

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "DB内データと整合性チェック + 更新用領域にセット"
    ''' <summary>
    ''' DB内データと整合性チェック + 更新用領域にセット
    ''' </summary>
    ''' <param name="pDb">DB操作用</param>
    ''' <param name="cliOneCsvData">ログ用変数</param>
    ''' <param name="cliLORRIRIA_OTHER_DEPT">対診科マスタ用</param>
    ''' <remarks>CSVデータをMTI_OTHER_DEPTの項目にセット</remarks>
    Private Function setOTHER_DEPT_INFO(ByVal pDb As clsDB,
                                        ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_MED_COST,
                                        ByVal cliLORRIRIA_OTHER_DEPT As clsRALMEVO_LORRIRIA_OTHER_DEPT) As Boolean

        ' Fills the LORRIRIA_OTHER_DEPT holder for types A and B. Returns False with E0015 when no
        ' department-history row matches.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "医療費連携", "【医療費】DB内データと整合性チェック + 更新用領域にセット[対診科] Start")

        Try

            ' Only types A and B carry consulting-department data. chkCSV never sets otherDeptUpd
            ' for type C, so setData does not reach the C case below.
            Select Case cliOneCsvData.DATA_TYPE
                Case "A", "B"

                    ' The same lookup, with the same arguments, as setMED_COST uses in layouts 3
                    ' and 4. When both flags are set, the two holders therefore get the same
                    ' HSP_HISTORY_NO and CH_NO.
                    Using dtCh As DataTable = getSqlParam_LORRIRIA_CH(pDb, cliOneCsvData.PATIENT_NO, cliOneCsvData.DEPT_CD, cliOneCsvData.MED_COST_DATE, Nothing)
                        If dtCh.Rows.Count = 0 Then
                            'E0015=対象の{0}が存在しません。
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                            cliOneCsvData.ERR_CD = "E0015"
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"対象の科歴情報", Nothing})
                            ' Returning False after setMED_COST succeeded leaves this instance
                            ' filled, but runProc then skips exeSQL, so nothing is written.
                            Return (False)
                        End If
                        '対診科マスタ更新用
                        cliLORRIRIA_OTHER_DEPT.HSP_HISTORY_NO = dtCh.Rows(0).Item("HSP_HISTORY_NO").ToString
                        cliLORRIRIA_OTHER_DEPT.CH_NO = dtCh.Rows(0).Item("CH_NO").ToString
                    End Using
                    '対診科マスタ更新用
                    cliLORRIRIA_OTHER_DEPT.PATIENT_NO = cliOneCsvData.PATIENT_NO
                    ' Each of the 52 characters becomes one flag column through changeFlg:
                    ' character n-1 feeds OTHER_DEPTnn. Indexing up to 51 relies on chkCSV, which
                    ' rejects any non-empty string whose length is not 52 and sets otherDeptUpd
                    ' only when the string contains a "1".
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT01 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(0))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT02 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(1))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT03 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(2))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT04 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(3))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT05 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(4))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT06 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(5))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT07 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(6))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT08 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(7))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT09 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(8))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT10 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(9))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT11 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(10))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT12 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(11))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT13 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(12))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT14 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(13))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT15 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(14))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT16 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(15))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT17 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(16))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT18 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(17))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT19 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(18))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT20 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(19))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT21 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(20))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT22 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(21))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT23 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(22))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT24 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(23))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT25 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(24))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT26 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(25))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT27 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(26))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT28 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(27))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT29 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(28))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT30 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(29))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT31 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(30))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT32 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(31))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT33 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(32))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT34 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(33))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT35 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(34))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT36 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(35))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT37 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(36))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT38 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(37))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT39 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(38))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT40 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(39))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT41 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(40))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT42 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(41))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT43 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(42))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT44 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(43))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT45 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(44))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT46 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(45))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT47 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(46))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT48 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(47))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT49 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(48))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT50 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(49))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT51 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(50))
                    cliLORRIRIA_OTHER_DEPT.OTHER_DEPT52 = changeFlg(cliOneCsvData.OTHER_DEPT_INFO(51))

                Case "C"
                    '処理なし

            End Select

            Return (True)

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "CSVデータチェック処理"
    ''' <summary>
    ''' CSVデータチェック処理
    ''' </summary>
    ''' <param name="cliOneCsvData">ログ用変数</param>
    ''' <param name="medCostUpd">医療費更新フラグ</param>
    ''' <param name="otherDeptUpd">対診科更新フラグ</param>
    ''' <returns>処理継続可否</returns>
    ''' <remarks>CSVデータチェック処理</remarks>
    Private Function chkCSV(ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_MED_COST,
                            ByRef medCostUpd As Boolean,
                            ByRef otherDeptUpd As Boolean) As Boolean

        ' Validates one record in a fixed field order and stops at the first failure, leaving its
        ' code on cliOneCsvData. As a side effect it turns on medCostUpd when any of the 45 costs
        ' parses as a positive integer. It turns on otherDeptUpd when, in layouts 3 and 4, the
        ' consulting-department string of an A or B record contains a "1". The two flags are only
        ' ever set to True here.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "医療費連携", "【医療費】CSVチェック処理 Start")

        Dim dataTypeChk As Char()
        Dim chkDisit As List(Of Integer) = Nothing  'タグ・データテーブルチェック用長さリスト
        Dim chkString As List(Of String) = Nothing  '入力項目チェック用List
        Dim ret As Boolean
        ' Parsed only to decide medCostUpd; the number itself is not kept.
        Dim costVal As Integer                      '医療費数値

        Try

            chkString = New List(Of String)
            ' The accepted data types, handed to chkCsvDATA_TYPE for the first value.
            dataTypeChk = New Char(2) {"A"c, "B"c, "C"c}

            '入力チェック用データ取得
            chkString.Add(cliOneCsvData.DATA_TYPE)
            ' The position of each value in chkString is what the index cases below test: 0 data
            ' type, 1 patient, 2 department, 3 date, 4-48 the 45 costs, 49 total, 50
            ' consulting-department string, 51 MNG_NO. Adding or moving a value shifts every later
            ' case and the width list from setInputDisit.
            chkString.Add(cliOneCsvData.PATIENT_NO)
            chkString.Add(cliOneCsvData.DEPT_CD)
            chkString.Add(cliOneCsvData.MED_COST_DATE)

            chkString.Add(cliOneCsvData.MED_COST01)
            chkString.Add(cliOneCsvData.MED_COST02)
            chkString.Add(cliOneCsvData.MED_COST03)
            chkString.Add(cliOneCsvData.MED_COST04)
            chkString.Add(cliOneCsvData.MED_COST05)
            chkString.Add(cliOneCsvData.MED_COST06)
            chkString.Add(cliOneCsvData.MED_COST07)
            chkString.Add(cliOneCsvData.MED_COST08)
            chkString.Add(cliOneCsvData.MED_COST09)
            chkString.Add(cliOneCsvData.MED_COST10)
            chkString.Add(cliOneCsvData.MED_COST11)
            chkString.Add(cliOneCsvData.MED_COST12)
            chkString.Add(cliOneCsvData.MED_COST13)
            chkString.Add(cliOneCsvData.MED_COST14)
            chkString.Add(cliOneCsvData.MED_COST15)
            chkString.Add(cliOneCsvData.MED_COST16)
            chkString.Add(cliOneCsvData.MED_COST17)
            chkString.Add(cliOneCsvData.MED_COST18)
            chkString.Add(cliOneCsvData.MED_COST19)
            chkString.Add(cliOneCsvData.MED_COST20)
            chkString.Add(cliOneCsvData.MED_COST21)
            chkString.Add(cliOneCsvData.MED_COST22)
            chkString.Add(cliOneCsvData.MED_COST23)
            chkString.Add(cliOneCsvData.MED_COST24)
            chkString.Add(cliOneCsvData.MED_COST25)
            chkString.Add(cliOneCsvData.MED_COST26)
            chkString.Add(cliOneCsvData.MED_COST27)
            chkString.Add(cliOneCsvData.MED_COST28)
            chkString.Add(cliOneCsvData.MED_COST29)
            chkString.Add(cliOneCsvData.MED_COST30)
            chkString.Add(cliOneCsvData.MED_COST31)
            chkString.Add(cliOneCsvData.MED_COST32)
            chkString.Add(cliOneCsvData.MED_COST33)
            chkString.Add(cliOneCsvData.MED_COST34)
            chkString.Add(cliOneCsvData.MED_COST35)
            chkString.Add(cliOneCsvData.MED_COST36)
            chkString.Add(cliOneCsvData.MED_COST37)
            chkString.Add(cliOneCsvData.MED_COST38)
            chkString.Add(cliOneCsvData.MED_COST39)
            chkString.Add(cliOneCsvData.MED_COST40)
            chkString.Add(cliOneCsvData.MED_COST41)
            chkString.Add(cliOneCsvData.MED_COST42)
            chkString.Add(cliOneCsvData.MED_COST43)
            chkString.Add(cliOneCsvData.MED_COST44)
            chkString.Add(cliOneCsvData.MED_COST45)

            ' For V3 records these three values came from fields 34 to 36 of the file, and for V4
            ' records from fields 49 to 51.
            chkString.Add(cliOneCsvData.TOTAL_MED_COST)
            chkString.Add(cliOneCsvData.OTHER_DEPT_INFO)
            chkString.Add(cliOneCsvData.MNG_NO)

            '入力カラムの長さチェック
            chkDisit = setInputDisit()

            '桁数・タグチェック
            If chkCsvDisit(chkString, chkDisit, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE, Nothing) = False Then
                ' Width and tag checks run on all values before any required or content check. An
                ' over-long field therefore fails here, even when a later check would also reject
                ' it. setInputDisit lists the widths in the same order as chkString.
                Return (False)
            End If

            '必須チェック用フラグ
            ret = False

            ' Each pass handles one index in two steps: the required check chosen by the first
            ' Select, then the content check in the second Select. The first failure returns
            ' False.
            For idx As Integer = 0 To (chkString.Count - 1)

                '初期化
                ret = False

                '任意項目設定
                Select Case idx
                    ' Data type, patient number and the 45 costs are required for every data type.
                    ' Index 2, the department code, and indices 50 and 51 fall to Case Else and
                    ' are never required.
                    Case 0, 1, 4 To 48
                        'データ区分・患者№・医療費
                        ret = True

                    ' The date at index 3 is required only for type C.
                    Case 3
                        'A・Bの場合は必須の対象としない
                        If cliOneCsvData.DATA_TYPE.Equals("C") = True Then
                            ret = True
                        End If

                    ' The total at index 49 is required for A and B, but not for C.
                    Case 49
                        'Cの場合は必須の対象としない
                        If cliOneCsvData.DATA_TYPE.Equals("C") = False Then
                            ret = True
                        End If

                    Case Else
                        ret = False

                End Select

                '必須チェック
                If ret Then
                    ' chkCsvRequiredItem receives the holder's error fields, so a failure here
                    ' carries its own code into the log.
                    If chkCsvRequiredItem(chkString(idx), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                        Return (False)
                    End If
                End If

                Select Case idx

                    Case 0
                        'データ区分（必須）

                        'データ区分範囲チェック
                        If chkCsvDATA_TYPE(chkString(idx), dataTypeChk, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return (False)
                        End If

                    Case 1
                        '患者№（必須）

                        '患者№チェック
                        If chkCsvPATIENT_NO(chkString(idx), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return (False)
                        End If

                    ' chkCsvDate runs on index 3 for every data type, not only C, so an A or B
                    ' record with an empty date reaches it too; the outcome for that case is
                    ' decided by chkCsvDate.
                    Case 3
                        '対象日付（※Cは対象外）

                        '対象日付有効性チェック
                        If chkCsvDate(chkString(idx), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return (False)
                        End If

                    ' Indices 4 to 48 are the 45 costs and 49 is the total. Every cost gets the
                    ' numeric check; the total gets it only for A and B.
                    Case 4 To 49
                        '医療費

                        'データ区分：Cの項目情報は対象外
                        If idx = 49 AndAlso cliOneCsvData.DATA_TYPE.Equals("C") Then
                        Else
                            '数値チェック
                            If chkCsvNum(chkString(idx), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                                Return (False)
                            End If

                            '更新フラグ
                            If medCostUpd = False AndAlso idx <> 49 Then
                                '医療費に項目が1つでも0より大きな数字が入ってるかどうか
                                If Int32.TryParse(chkString(idx), costVal) AndAlso costVal > 0 Then
                                    ' Only the 45 costs count toward medCostUpd, not the total.
                                    ' Example: all costs "0" except MED_COST07 "1500" sets the
                                    ' flag. All "0", or only negative values, leaves it False, and
                                    ' the record then writes nothing. A value such as "3000000000"
                                    ' does not fit Int32, so TryParse fails and it does not set
                                    ' the flag.
                                    medCostUpd = True
                                End If

                            End If

                        End If


                    ' Index 50 is the consulting-department string, checked only for A and B
                    ' records.
                    Case 50
                        '対診科

                        'データ区分：Cの項目情報は対象外
                        If cliOneCsvData.DATA_TYPE.Equals("C") Then
                        Else

                            ' An empty string passes and leaves otherDeptUpd off.
                            If String.IsNullOrEmpty(chkString(idx)) = False Then
                                '対診科Outデータは52入ってる
                                'プロジェクト側でつくるフラグ52桁
                                'サーバー連携では51桁

                                '対診科情報の桁数が違えばエラー
                                If chkString(idx).Length <> 52 Then
                                    ' Any length other than exactly 52 fails with E0035. For V4
                                    ' records, setV4Cls has already right-trimmed the value, so
                                    ' trailing blanks have been removed before this count.
                                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                                    cliOneCsvData.ERR_CD = "E0035"  'データの形式
                                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"対診科情報の桁数", Nothing})
                                    Return (False) '不正なデータ
                                End If

                                '判定条件は科別レイアウトのみ
                                If (clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00140) = CStr(3)) OrElse (clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00140) = CStr(4)) Then
                                    '対診科更新フラグ
                                    If (cliOneCsvData.OTHER_DEPT_INFO.IndexOf("1") > -1) Then otherDeptUpd = True
                                End If
                            End If
                        End If

                End Select


            Next

            ' Every index passed. Index 51, MNG_NO, was checked only for width by chkCsvDisit. The
            ' two flags now tell setData and exeSQL which tables to touch.
            Return (True)

        Catch ex As Exception
            Throw
        Finally
            ' Runs on every exit from chkCSV, including the early False returns and a rethrow.
            If chkDisit IsNot Nothing Then
                chkDisit.Clear()
            End If
            chkDisit = Nothing

            If chkString IsNot Nothing Then
                chkString.Clear()
            End If
            chkString = Nothing

            dataTypeChk = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds the list of maximum widths in chkString's order. Index 0 allows 1 character, 1 allows
    ''' 10, 2 allows 2, 3 allows 10, 4 to 48 allow 10 each, 49 allows 10, 50 allows 52 and 51 allows
    ''' 10. Three entries of 1 follow, for 55 entries in all, the same as the V4 field count.
    ''' </summary>
    Private Function setInputDisit() As List(Of Integer)

        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "医療費連携", "【医療費】桁数定義 Start")

        Dim chkDisit As List(Of Integer) = Nothing

        Try

            chkDisit = New List(Of Integer)

            'データ区分
            chkDisit.Add(1)

            '患者№
            chkDisit.Add(10)

            '診療科
            chkDisit.Add(2)

            '対象日付
            chkDisit.Add(10)

            '医療費
            chkDisit.Add(10)
            ' Entries 4 to 48 are the 45 cost widths, one per column, listed in groups of five.
            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)

            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)

            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)

            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)

            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)

            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)

            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)

            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)

            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)
            chkDisit.Add(10)

            '対象医療費合計(1行目)
            chkDisit.Add(10)

            '対診科
            chkDisit.Add(52)

            ' 管理No()
            chkDisit.Add(10)

            '項目01~項目30
            chkDisit.Add(1)
            chkDisit.Add(1)
            chkDisit.Add(1)

            ' A new list is built on each call; chkCSV clears it in its Finally block.
            Return (chkDisit)

        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "CSVレイアウト変換"
    ''' <summary>
    ''' V3レイアウト変換
    ''' </summary>
    ''' <param name="oneCsv">CSV1行分</param>
    ''' <param name="cliOneCsvData">ログ用変数</param>
    Private Sub setV3Cls(ByVal oneCsv As String(),
                         ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_MED_COST)

        ' Copies a 38-field V3 record into the log holder by position. Fields 0 to 3 are data
        ' type, patient, department and date; 4 to 33 are the 30 costs; 34 is the total, 35 the
        ' consulting-department string and 36 MNG_NO. Unlike setV4Cls, values are copied as read,
        ' without NUL replacement or trimming.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "医療費連携", "【医療費】V3レイアウト変換 Start")

        Try

            ' The holder is cleared again here, although runProc already cleared it, so any holder
            ' value not assigned below is whatever clear() sets.
            cliOneCsvData.clear()

            cliOneCsvData.DATA_TYPE = oneCsv(0)
            cliOneCsvData.PATIENT_NO = oneCsv(1)
            cliOneCsvData.DEPT_CD = oneCsv(2)
            cliOneCsvData.MED_COST_DATE = oneCsv(3)

            cliOneCsvData.MED_COST01 = oneCsv(4)
            cliOneCsvData.MED_COST02 = oneCsv(5)
            cliOneCsvData.MED_COST03 = oneCsv(6)
            cliOneCsvData.MED_COST04 = oneCsv(7)
            cliOneCsvData.MED_COST05 = oneCsv(8)
            cliOneCsvData.MED_COST06 = oneCsv(9)
            cliOneCsvData.MED_COST07 = oneCsv(10)
            cliOneCsvData.MED_COST08 = oneCsv(11)
            cliOneCsvData.MED_COST09 = oneCsv(12)
            cliOneCsvData.MED_COST10 = oneCsv(13)
            cliOneCsvData.MED_COST11 = oneCsv(14)
            cliOneCsvData.MED_COST12 = oneCsv(15)
            cliOneCsvData.MED_COST13 = oneCsv(16)
            cliOneCsvData.MED_COST14 = oneCsv(17)
            cliOneCsvData.MED_COST15 = oneCsv(18)
            cliOneCsvData.MED_COST16 = oneCsv(19)
            cliOneCsvData.MED_COST17 = oneCsv(20)
            cliOneCsvData.MED_COST18 = oneCsv(21)
            cliOneCsvData.MED_COST19 = oneCsv(22)
            cliOneCsvData.MED_COST20 = oneCsv(23)
            cliOneCsvData.MED_COST21 = oneCsv(24)
            cliOneCsvData.MED_COST22 = oneCsv(25)
            cliOneCsvData.MED_COST23 = oneCsv(26)
            cliOneCsvData.MED_COST24 = oneCsv(27)
            cliOneCsvData.MED_COST25 = oneCsv(28)
            cliOneCsvData.MED_COST26 = oneCsv(29)
            cliOneCsvData.MED_COST27 = oneCsv(30)
            cliOneCsvData.MED_COST28 = oneCsv(31)
            cliOneCsvData.MED_COST29 = oneCsv(32)
            cliOneCsvData.MED_COST30 = oneCsv(33)
            ' Holder slots 31 to 45 have no V3 field and are set to "0". This is what chkCSV
            ' checks and what the log receives for them. As zeros they cannot turn on medCostUpd,
            ' and setMED_COST never reads these slots for V3 records.
            cliOneCsvData.MED_COST31 = "0"
            cliOneCsvData.MED_COST32 = "0"
            cliOneCsvData.MED_COST33 = "0"
            cliOneCsvData.MED_COST34 = "0"
            cliOneCsvData.MED_COST35 = "0"
            cliOneCsvData.MED_COST36 = "0"
            cliOneCsvData.MED_COST37 = "0"
            cliOneCsvData.MED_COST38 = "0"
            cliOneCsvData.MED_COST39 = "0"
            cliOneCsvData.MED_COST40 = "0"
            cliOneCsvData.MED_COST41 = "0"
            cliOneCsvData.MED_COST42 = "0"
            cliOneCsvData.MED_COST43 = "0"
            cliOneCsvData.MED_COST44 = "0"
            cliOneCsvData.MED_COST45 = "0"

            ' Field 37, the last one of a V3 record, is not copied.
            cliOneCsvData.TOTAL_MED_COST = oneCsv(34)
            cliOneCsvData.OTHER_DEPT_INFO = oneCsv(35)
            cliOneCsvData.MNG_NO = oneCsv(36)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' V4レイアウト変換
    ''' </summary>
    ''' <param name="oneCsv">CSV1行分</param>
    ''' <param name="cliOneCsvData">ログ用変数</param>
    Private Sub setV4Cls(ByVal oneCsv As String(),
                         ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_MED_COST)

        ' Copies a 55-field V4 record into the log holder by position, after cleaning every field.
        ' Fields 0 to 3 are data type, patient, department and date; 4 to 48 are the 45 costs; 49
        ' is the total, 50 the consulting-department string and 51 MNG_NO. Fields 52 to 54 are not
        ' copied.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "医療費連携", "【医療費】V4レイアウト変換 Start")

        Dim idx As Integer

        Try

            'NULL文字を空白に置換し、末尾の空白を除去
            For idx = 0 To UBound(oneCsv)
                ' NUL characters anywhere in a field become spaces, and RTrim then removes the
                ' trailing spaces. Example: "12345" followed by three NUL characters becomes
                ' "12345", while a NUL in the middle stays as an inner space. Because the array is
                ' shared with runProc, the cleaned values replace the originals there too.
                oneCsv(idx) = oneCsv(idx).Replace(ControlChars.NullChar, " "c)
                oneCsv(idx) = RTrim(oneCsv(idx))
            Next

            ' As in setV3Cls, the holder is cleared again right before the copy.
            cliOneCsvData.clear()

            cliOneCsvData.DATA_TYPE = oneCsv(0)
            cliOneCsvData.PATIENT_NO = oneCsv(1)
            cliOneCsvData.DEPT_CD = oneCsv(2)
            cliOneCsvData.MED_COST_DATE = oneCsv(3)

            cliOneCsvData.MED_COST01 = oneCsv(4)
            cliOneCsvData.MED_COST02 = oneCsv(5)
            cliOneCsvData.MED_COST03 = oneCsv(6)
            cliOneCsvData.MED_COST04 = oneCsv(7)
            cliOneCsvData.MED_COST05 = oneCsv(8)
            cliOneCsvData.MED_COST06 = oneCsv(9)
            cliOneCsvData.MED_COST07 = oneCsv(10)
            cliOneCsvData.MED_COST08 = oneCsv(11)
            cliOneCsvData.MED_COST09 = oneCsv(12)
            cliOneCsvData.MED_COST10 = oneCsv(13)
            cliOneCsvData.MED_COST11 = oneCsv(14)
            cliOneCsvData.MED_COST12 = oneCsv(15)
            cliOneCsvData.MED_COST13 = oneCsv(16)
            cliOneCsvData.MED_COST14 = oneCsv(17)
            cliOneCsvData.MED_COST15 = oneCsv(18)
            cliOneCsvData.MED_COST16 = oneCsv(19)
            cliOneCsvData.MED_COST17 = oneCsv(20)
            cliOneCsvData.MED_COST18 = oneCsv(21)
            cliOneCsvData.MED_COST19 = oneCsv(22)
            cliOneCsvData.MED_COST20 = oneCsv(23)
            cliOneCsvData.MED_COST21 = oneCsv(24)
            cliOneCsvData.MED_COST22 = oneCsv(25)
            cliOneCsvData.MED_COST23 = oneCsv(26)
            cliOneCsvData.MED_COST24 = oneCsv(27)
            cliOneCsvData.MED_COST25 = oneCsv(28)
            cliOneCsvData.MED_COST26 = oneCsv(29)
            cliOneCsvData.MED_COST27 = oneCsv(30)
            cliOneCsvData.MED_COST28 = oneCsv(31)
            cliOneCsvData.MED_COST29 = oneCsv(32)
            cliOneCsvData.MED_COST30 = oneCsv(33)
            ' Unlike V3, holder slots 31 to 45 come from the file.
            cliOneCsvData.MED_COST31 = oneCsv(34)
            cliOneCsvData.MED_COST32 = oneCsv(35)
            cliOneCsvData.MED_COST33 = oneCsv(36)
            cliOneCsvData.MED_COST34 = oneCsv(37)
            cliOneCsvData.MED_COST35 = oneCsv(38)
            cliOneCsvData.MED_COST36 = oneCsv(39)
            cliOneCsvData.MED_COST37 = oneCsv(40)
            cliOneCsvData.MED_COST38 = oneCsv(41)
            cliOneCsvData.MED_COST39 = oneCsv(42)
            cliOneCsvData.MED_COST40 = oneCsv(43)
            cliOneCsvData.MED_COST41 = oneCsv(44)
            cliOneCsvData.MED_COST42 = oneCsv(45)
            cliOneCsvData.MED_COST43 = oneCsv(46)
            cliOneCsvData.MED_COST44 = oneCsv(47)
            cliOneCsvData.MED_COST45 = oneCsv(48)

            ' Total, consulting-department string and MNG_NO sit at fields 49 to 51 here, against
            ' 34 to 36 in V3.
            cliOneCsvData.TOTAL_MED_COST = oneCsv(49)
            cliOneCsvData.OTHER_DEPT_INFO = oneCsv(50)
            cliOneCsvData.MNG_NO = oneCsv(51)

        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "クラスデータのクリア"
    ''' <summary>
    ''' クラスデータのクリア
    ''' </summary>
    Private Sub clear()

        ' Resets every value this instance writes to an empty string, so setMED_COST, exeSQL and
        ' setTotalCost see only the current record's values. The log holder and the
        ' other-department holder have their own clear methods, which runProc calls alongside this
        ' one.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "医療費連携", "【医療費】更新用データ保持領域クリア Start")

        Try

            ' exeSQL tests PATIENT_NO before inserting a type C details row, so a record that
            ' never reaches setMED_COST inserts nothing there.
            Me.PATIENT_NO = String.Empty
            Me.HSP_HISTORY_NO = String.Empty
            Me.CH_NO = String.Empty
            Me.MED_COST_DATE = String.Empty
            Me.SERIAL_NO = String.Empty
            Me.DEPT_CD = String.Empty
            ' An empty MNG_NO also keeps the type C delete in exeSQL from running.
            Me.MNG_NO = String.Empty

            Me.MED_COST01 = String.Empty
            Me.MED_COST02 = String.Empty
            Me.MED_COST03 = String.Empty
            Me.MED_COST04 = String.Empty
            Me.MED_COST05 = String.Empty
            Me.MED_COST06 = String.Empty
            Me.MED_COST07 = String.Empty
            Me.MED_COST08 = String.Empty
            Me.MED_COST09 = String.Empty
            Me.MED_COST10 = String.Empty
            Me.MED_COST11 = String.Empty
            Me.MED_COST12 = String.Empty
            Me.MED_COST13 = String.Empty
            Me.MED_COST14 = String.Empty
            Me.MED_COST15 = String.Empty
            Me.MED_COST16 = String.Empty
            Me.MED_COST17 = String.Empty
            Me.MED_COST18 = String.Empty
            Me.MED_COST19 = String.Empty
            Me.MED_COST20 = String.Empty
            Me.MED_COST21 = String.Empty
            Me.MED_COST22 = String.Empty
            Me.MED_COST23 = String.Empty
            Me.MED_COST24 = String.Empty
            Me.MED_COST25 = String.Empty
            Me.MED_COST26 = String.Empty
            Me.MED_COST27 = String.Empty
            Me.MED_COST28 = String.Empty
            Me.MED_COST29 = String.Empty
            Me.MED_COST30 = String.Empty
            Me.MED_COST31 = String.Empty
            Me.MED_COST32 = String.Empty
            Me.MED_COST33 = String.Empty
            Me.MED_COST34 = String.Empty
            Me.MED_COST35 = String.Empty
            Me.MED_COST36 = String.Empty
            Me.MED_COST37 = String.Empty
            Me.MED_COST38 = String.Empty
            Me.MED_COST39 = String.Empty
            Me.MED_COST40 = String.Empty
            Me.MED_COST41 = String.Empty
            Me.MED_COST42 = String.Empty
            Me.MED_COST43 = String.Empty
            Me.MED_COST44 = String.Empty
            Me.MED_COST45 = String.Empty

            Me.OTHER_DEPT_INFO = String.Empty

            ' setData sets this again from the file; the reset matters for records that fail
            ' before setData runs.
            Me.TOTAL_MED_COST = String.Empty


        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "SQL実行"
    ''' <summary>
    ''' SQL実行関数
    ''' </summary>
    ''' <param name="pDb">DB操作用</param>
    ''' <param name="dataType">データ区分</param>
    ''' <param name="cliLORRIRIA_OTHER_DEPT">対診科マスタ用</param>
    ''' <param name="medCostUpd">医療費更新フラグ</param>
    ''' <param name="otherDeptUpd">対診科更新フラグ</param>
    Private Function exeSQL(ByVal pDb As clsDB,
                            ByVal dataType As String,
                            ByVal cliLORRIRIA_OTHER_DEPT As clsRALMEVO_LORRIRIA_OTHER_DEPT,
                            ByVal medCostUpd As Boolean,
                            ByVal otherDeptUpd As Boolean) As Enum_ExeReturnFlg

        ' Writes one validated record inside a single transaction on pDb. For A and B it writes
        ' the LORRIRIA_MED_COST and LORRIRIA_OTHER_DEPT rows and the recalculated totals; for C,
        ' an optional delete and one LORRIRIA_MED_COST_DETAILS insert. On success it commits and
        ' returns eExecute. A SqlException rolls back, is reported to the screen and becomes
        ' eSqlError or eError; any other exception rolls back and is rethrown.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "医療費連携", "【医療費】登録/更新 Start")

        ' The transaction begins first inside this Try, so every write of the record, including
        ' those made by setTotalCost, commits or rolls back together.
        Try

            'トランザクション開始宣言
            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

            Select Case dataType
                Case "A", "B"
                    ' The cost row is inserted when it does not exist and updated when it does. An
                    ' insert, or an update for type B, sets the columns to the record's costs; an
                    ' update for type A adds them to the stored values. Example: stored MED_COST01
                    ' 1000 and record value 500 give 1500 for A and 500 for B.
                    If medCostUpd Then
                        '医療費マスタ確認用
                        Using LORRIRIA_MED_COST As New clsDB(clsSysMst.ctlConfigData, False)
                            ' 変更フラグにより登録／更新を判断する
                            LORRIRIA_MED_COST.setSQLDa(" SELECT  PATIENT_NO " & _
                                                  " FROM  LORRIRIA_MED_COST " & _
                                                  " WHERE      PATIENT_NO      = @PATIENT_NO AND HSP_HISTORY_NO  = @HSP_HISTORY_NO AND CH_NO           = @CH_NO", False)

                            ' The existence check runs on its own clsDB connection rather than
                            ' pDb. Every earlier record has already committed or rolled back by
                            ' the time it runs.
                            LORRIRIA_MED_COST.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                            LORRIRIA_MED_COST.setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                            LORRIRIA_MED_COST.setParamDa("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                            ' The keys come from this instance, as setMED_COST filled them for the
                            ' current record.
                            LORRIRIA_MED_COST.setValDa("@PATIENT_NO", Me.PATIENT_NO)
                            LORRIRIA_MED_COST.setValDa("@HSP_HISTORY_NO", Me.HSP_HISTORY_NO)
                            LORRIRIA_MED_COST.setValDa("@CH_NO", Me.CH_NO)

                            Using dt As New DataTable()
                                LORRIRIA_MED_COST.execQueryDa(dt)

                                ' Insert and update share one parameter set;
                                ' setSqlParam_LORRIRIA_MED_COST shows how A and B differ on update.
                                If dt.Rows.Count = 0 Then
                                    ''INSERT
                                    setSqlParam_LORRIRIA_MED_COST(pDb, False, Enum_SqlIdx.eIns, dataType)
                                Else
                                    ''UPDATE
                                    setSqlParam_LORRIRIA_MED_COST(pDb, False, Enum_SqlIdx.eUpd, dataType)
                                End If
                            End Using
                        End Using

                    End If

                    ' Same insert-or-update choice for LORRIRIA_OTHER_DEPT, keyed from the holder
                    ' that setOTHER_DEPT_INFO filled; an update replaces all 52 flags.
                    If otherDeptUpd Then
                        '対診科マスタ確認用
                        Using cliLORRIRIA_OTHER_DEPTCheck As New clsDB(clsSysMst.ctlConfigData, False)
                            ' 変更フラグにより登録／更新を判断する
                            cliLORRIRIA_OTHER_DEPTCheck.setSQLDa(" SELECT  PATIENT_NO " & _
                                                      " FROM  LORRIRIA_OTHER_DEPT " & _
                                                      " WHERE      PATIENT_NO      = @PATIENT_NO AND HSP_HISTORY_NO  = @HSP_HISTORY_NO AND CH_NO           = @CH_NO", False)

                            cliLORRIRIA_OTHER_DEPTCheck.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                            cliLORRIRIA_OTHER_DEPTCheck.setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                            cliLORRIRIA_OTHER_DEPTCheck.setParamDa("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                            cliLORRIRIA_OTHER_DEPTCheck.setValDa("@PATIENT_NO", cliLORRIRIA_OTHER_DEPT.PATIENT_NO)
                            cliLORRIRIA_OTHER_DEPTCheck.setValDa("@HSP_HISTORY_NO", cliLORRIRIA_OTHER_DEPT.HSP_HISTORY_NO)
                            cliLORRIRIA_OTHER_DEPTCheck.setValDa("@CH_NO", cliLORRIRIA_OTHER_DEPT.CH_NO)

                            Using dtLORRIRIA_OTHER_DEPT As New DataTable()
                                ' setTotalCost runs after both writes for every A or B record.
                                ' When neither flag is set it changes nothing.
                                cliLORRIRIA_OTHER_DEPTCheck.execQueryDa(dtLORRIRIA_OTHER_DEPT)

                                If dtLORRIRIA_OTHER_DEPT.Rows.Count = 0 Then
                                    ''INSERT
                                    setSqlParam_LORRIRIA_OTHER_DEPT(pDb, False, Enum_SqlIdx.eIns, cliLORRIRIA_OTHER_DEPT)
                                Else
                                    ''UPDATE
                                    setSqlParam_LORRIRIA_OTHER_DEPT(pDb, False, Enum_SqlIdx.eUpd, cliLORRIRIA_OTHER_DEPT)
                                End If
                            End Using

                        End Using
                    End If

                    '医療費合算処理
                    setTotalCost(pDb, cliLORRIRIA_OTHER_DEPT, medCostUpd, otherDeptUpd)


                ' Type C never goes through setTotalCost, so details rows leave the LORRIRIA_HSP
                ' and LORRIRIA_CH totals unchanged.
                Case "C"
                    '削除処理
                    If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00139) = CStr(1) AndAlso _
                       String.IsNullOrEmpty(Me.MNG_NO) = False Then
                        '管理No有り
                        pDb.setSQL("DELETE FROM LORRIRIA_MED_COST_DETAILS " & _
                                   " WHERE      PATIENT_NO  = @PATIENT_NO AND MNG_NO      = @MNG_NO", False)
                        ' This delete and setMED_COST's serial query test the same condition,
                        ' ENV_00139 equal to "1" and a non-empty MNG_NO, so the serial already
                        ' leaves out the rows removed here. The delete matches patient and MNG_NO
                        ' on any date.
                        pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        pDb.setParam("@MNG_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                        pDb.setVal("@PATIENT_NO", Me.PATIENT_NO)
                        pDb.setVal("@MNG_NO", Me.MNG_NO)
                        pDb.execNonQuery(False)
                    End If

                    ' PATIENT_NO is empty only when setMED_COST did not run, that is, when the
                    ' record has no positive cost; such a record writes no details row.
                    If String.IsNullOrEmpty(Me.PATIENT_NO) = False Then
                        setSqlParam_LORRIRIA_MED_COST_DETAILS(pDb, False)
                    End If

            End Select

            'トランザクションコミット
            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

            '戻り値正常
            exeSQL = Enum_ExeReturnFlg.eExecute

        Catch ex As System.Data.SqlClient.SqlException

            ' 2012/9/26 no007-S
            If pDb.statTran = True Then
                ' statTran is checked first, so RollBack is sent only while a transaction is open.
                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
            End If
            ' 2012/9/26 no007-E

            cliRALMEVO010F010.ErrorProc(ex, True)

            ' 2627 is the SQL Server error number for a primary-key or unique-constraint
            ' violation. runProc handles both results the same way, by marking the record as an
            ' error.
            If ex.Number = 2627 Then
                exeSQL = Enum_ExeReturnFlg.eSqlError
            Else
                exeSQL = Enum_ExeReturnFlg.eError
            End If

        Catch ex As Exception
            ' 2012/9/26 no007-S
            If pDb.statTran = True Then
                ' Any other exception also rolls back the record, then propagates through runProc
                ' and ends the import.
                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
            End If
            ' 2012/9/26 no007-E

            Throw
        End Try

    End Function

    ''' <summary>
    ''' 医療費の合算処理
    ''' </summary>
    ''' <param name="pDb">DB操作用</param>
    ''' <param name="cliLORRIRIA_OTHER_DEPT">対診科マスタ用</param>
    ''' <param name="medCostUpd">医療費更新フラグ</param>
    ''' <param name="otherDeptUpd">対診科更新フラグ</param>
    Private Sub setTotalCost(ByVal pDb As clsDB,
                             ByVal cliLORRIRIA_OTHER_DEPT As clsRALMEVO_LORRIRIA_OTHER_DEPT,
                             ByVal medCostUpd As Boolean,
                             ByVal otherDeptUpd As Boolean)

        ' Recalculates the stored totals after a type A or B line. Layouts 1 and 2 update the
        ' admission total in LORRIRIA_HSP. Layouts 3 and 4 update the department-history row in LORRIRIA_CH,
        ' rebuild the admission-level cost row with CH_NO 0, and then update LORRIRIA_HSP.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "医療費連携", "【医療費】医療費合計更新 Start")

        Try

            ' Layouts 1 and 2 recompute only when costs changed. chkCSV never sets otherDeptUpd in
            ' these layouts, so there is no flag-only case here.
            If medCostUpd = False Then
                '医療費の更新をしていない場合は入退院の合計更新は対象外
            Else

                '入退院の医療費の合計を更新
                If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00140) = CStr(1) OrElse _
                    clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00140) = CStr(2) Then

                    '入退院の医療費の合計
                    Dim sumCost As String = String.Empty
                    Dim totalField As String = String.Empty
                    ' getTotalField opens its own connection and reads MTM_MED_COST_ITM again for
                    ' each record that reaches this point.
                    totalField = getTotalField()

                    ' When items are marked for totalling, the total is the sum of those columns
                    ' on the admission row (CH_NO "0") just written through pDb, so the
                    ' uncommitted insert or update is included. Example: with MED_COST01 and
                    ' MED_COST03 marked and values 1000 and 250, the stored total becomes 1250,
                    ' whatever total the file carried.
                    If String.IsNullOrEmpty(totalField) = False Then
                        'Getコスト
                        Dim hspCost As datSumCost
                        Try
                            hspCost = getTotalCost(totalField, Me.PATIENT_NO, Me.HSP_HISTORY_NO, "0", pDb)
                            sumCost = hspCost.sumCost.ToString
                        Finally
                            hspCost = Nothing
                        End Try
                    Else
                        ' With no item marked, the file's total is stored unchanged.
                        sumCost = Me.TOTAL_MED_COST
                    End If

                    'データのセット
                    Using updHsp As New clsRALMEVO_LORRIRIA_HSP
                        updHsp.TOTAL_MED_COST = sumCost
                        ' MED_COST_COUNT is always "1" here; how it and Enum_Upd.eChange are
                        ' applied is decided by setUpdSql_LORRIRIA_HSP.
                        updHsp.MED_COST_COUNT = "1"

                        updHsp.PATIENT_NO = Me.PATIENT_NO
                        updHsp.HSP_HISTORY_NO = Me.HSP_HISTORY_NO

                        setUpdSql_LORRIRIA_HSP(pDb, False, Enum_Upd.eChange, updHsp, False)
                    End Using

                End If
            End If

            ' In layouts 3 and 4 a line may raise only otherDeptUpd; then only the
            ' consulting-department fields of LORRIRIA_CH are set.
            If medCostUpd = False AndAlso otherDeptUpd = False Then
                '更新データがない場合は合算処理を行わない
            Else

                '科歴の医療費の合計を更新
                If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00140) = CStr(3) OrElse _
                   clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00140) = CStr(4) Then

                    Dim sumCost As String = String.Empty
                    Dim totalField As String = String.Empty
                    ' A record that sets only otherDeptUpd leaves sumCost empty and skips the
                    ' total; only the flag columns are set below.
                    If medCostUpd Then

                        '科歴の医療費の合計
                        totalField = getTotalField()
                        If String.IsNullOrEmpty(totalField) = False Then
                            'Getコスト
                            Dim chCost As datSumCost
                            Try
                                ' Sums the marked columns on this department's own row, using
                                ' Me.CH_NO instead of "0".
                                chCost = getTotalCost(totalField, Me.PATIENT_NO, Me.HSP_HISTORY_NO, Me.CH_NO, pDb)
                                sumCost = chCost.sumCost.ToString
                            Finally
                                chCost = Nothing
                            End Try
                        Else
                            ' As in layouts 1 and 2, the file's total is used when no item is
                            ' marked.
                            sumCost = Me.TOTAL_MED_COST
                        End If

                    End If

                    'データのセット
                    Using updCh As New clsRALMEVO_LORRIRIA_CH

                        ' The keys come from this instance when costs changed and from the
                        ' other-department holder otherwise. Both were filled by the same
                        ' LORRIRIA_CH lookup with the same arguments, so they agree when both
                        ' flags are set.
                        If medCostUpd Then
                            updCh.PATIENT_NO = Me.PATIENT_NO
                            updCh.HSP_HISTORY_NO = Me.HSP_HISTORY_NO
                            updCh.CH_NO = Me.CH_NO
                        Else
                            updCh.PATIENT_NO = cliLORRIRIA_OTHER_DEPT.PATIENT_NO
                            updCh.HSP_HISTORY_NO = cliLORRIRIA_OTHER_DEPT.HSP_HISTORY_NO
                            updCh.CH_NO = cliLORRIRIA_OTHER_DEPT.CH_NO
                        End If

                        If medCostUpd Then
                            updCh.TOTAL_MED_COST = sumCost
                            updCh.MED_COST_COUNT = "1"
                        End If
                        ' OTHER_DEPT_CHK 1 and OTHER_DEPT_COUNT "1" are set whenever the record
                        ' carried at least one "1" in its consulting-department string.
                        If otherDeptUpd Then
                            updCh.OTHER_DEPT_CHK = 1
                            updCh.OTHER_DEPT_COUNT = "1"
                        End If

                        ' Written before the admission totals below, which read LORRIRIA_CH on the
                        ' same connection.
                        setUpdSql_LORRIRIA_CH(pDb, False, Enum_Upd.eChange, updCh, False)

                        ' In these layouts the admission-level row (CH_NO 0) of LORRIRIA_MED_COST
                        ' is rebuilt after every cost change: it is deleted, then inserted again
                        ' as the column sums of the remaining rows.
                        If medCostUpd Then
                            '入退院の医療費の合計
                            Dim totalHspField As String = Nothing
                            '医療費―科単位を合計
                            pDb.setSQL("DELETE FROM LORRIRIA_MED_COST " & _
                                        " WHERE      PATIENT_NO      = @PATIENT_NO AND HSP_HISTORY_NO  = @HSP_HISTORY_NO AND CH_NO           = @CH_NO", False)
                            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                            pDb.setVal("@PATIENT_NO", Me.PATIENT_NO)
                            pDb.setVal("@HSP_HISTORY_NO", Me.HSP_HISTORY_NO)
                            ' Deleting CH_NO 0 first keeps the old admission row out of the SUM
                            ' below; otherwise the previous sums would be added in again. On an
                            ' admission's first record there is nothing to delete.
                            pDb.setVal("@CH_NO", "0")
                            pDb.execNonQuery(False)
                            '更新した科歴の医療費の合計を科単位へ
                            pDb.setSQL(" INSERT INTO LORRIRIA_MED_COST ( PATIENT_NO" & _
                                       ",HSP_HISTORY_NO" & _
                                       ",CH_NO" & _
                                       ",MED_COST01,MED_COST02,MED_COST03,MED_COST04,MED_COST05,MED_COST06,MED_COST07,MED_COST08,MED_COST09,MED_COST10" & _
                                       ",MED_COST11,MED_COST12,MED_COST13,MED_COST14,MED_COST15,MED_COST16,MED_COST17,MED_COST18,MED_COST19,MED_COST20" & _
                                       ",MED_COST21,MED_COST22,MED_COST23,MED_COST24,MED_COST25,MED_COST26,MED_COST27,MED_COST28,MED_COST29,MED_COST30" & _
                                       ",MED_COST31,MED_COST32,MED_COST33,MED_COST34,MED_COST35,MED_COST36,MED_COST37,MED_COST38,MED_COST39,MED_COST40" & _
                                       ",MED_COST41,MED_COST42,MED_COST43,MED_COST44,MED_COST45" & _
                                       ",DATA_CAPTURE_DT" & _
                                       ",NEW_REG_DT" & _
                                       ",LASTUPDUSER_CD" & _
                                       ",LASTUPD_DT" & _
                                       ") " & _
                                       " SELECT  PATIENT_NO " & _
                                       ",HSP_HISTORY_NO " & _
                                       ",0" & _
                                       ",SUM(MED_COST01) AS SUM_COST01,SUM(MED_COST02) AS SUM_COST02,SUM(MED_COST03) AS SUM_COST03,SUM(MED_COST04) AS SUM_COST04,SUM(MED_COST05) AS SUM_COST05,SUM(MED_COST06) AS SUM_COST06,SUM(MED_COST07) AS SUM_COST07,SUM(MED_COST08) AS SUM_COST08,SUM(MED_COST09) AS SUM_COST09,SUM(MED_COST10) AS SUM_COST10" & _
                                       ",SUM(MED_COST11) AS SUM_COST11,SUM(MED_COST12) AS SUM_COST12,SUM(MED_COST13) AS SUM_COST13,SUM(MED_COST14) AS SUM_COST14,SUM(MED_COST15) AS SUM_COST15,SUM(MED_COST16) AS SUM_COST16,SUM(MED_COST17) AS SUM_COST17,SUM(MED_COST18) AS SUM_COST18,SUM(MED_COST19) AS SUM_COST19,SUM(MED_COST20) AS SUM_COST20" & _
                                       ",SUM(MED_COST21) AS SUM_COST21,SUM(MED_COST22) AS SUM_COST22,SUM(MED_COST23) AS SUM_COST23,SUM(MED_COST24) AS SUM_COST24,SUM(MED_COST25) AS SUM_COST25,SUM(MED_COST26) AS SUM_COST26,SUM(MED_COST27) AS SUM_COST27,SUM(MED_COST28) AS SUM_COST28,SUM(MED_COST29) AS SUM_COST29,SUM(MED_COST30) AS SUM_COST30" & _
                                       ",SUM(MED_COST31) AS SUM_COST31,SUM(MED_COST32) AS SUM_COST32,SUM(MED_COST33) AS SUM_COST33,SUM(MED_COST34) AS SUM_COST34,SUM(MED_COST35) AS SUM_COST35,SUM(MED_COST36) AS SUM_COST36,SUM(MED_COST37) AS SUM_COST37,SUM(MED_COST38) AS SUM_COST38,SUM(MED_COST39) AS SUM_COST39,SUM(MED_COST40) AS SUM_COST40" & _
                                       ",SUM(MED_COST41) AS SUM_COST41,SUM(MED_COST42) AS SUM_COST42,SUM(MED_COST43) AS SUM_COST43,SUM(MED_COST44) AS SUM_COST44,SUM(MED_COST45) AS SUM_COST45" & _
                                       ",@DATA_CAPTURE_DT" & _
                                       ",@NEW_REG_DT" & _
                                       ",@LASTUPDUSER_CD" & _
                                       ",@LASTUPD_DT" & _
                                       " FROM  LORRIRIA_MED_COST " & _
                                       " WHERE      PATIENT_NO      = @PATIENT_NO AND HSP_HISTORY_NO  = @HSP_HISTORY_NO GROUP BY PATIENT_NO,HSP_HISTORY_NO", False)
                            ' Example: department rows CH_NO 1 with MED_COST01 1000 and CH_NO 2
                            ' with MED_COST01 300 give a new CH_NO 0 row with MED_COST01 1300. The
                            ' SELECT groups by patient and admission, so it yields one row, or
                            ' none when the admission has no cost rows.
                            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                            pDb.setParam("@DATA_CAPTURE_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                            pDb.setParam("@NEW_REG_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                            pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                            pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                            pDb.setVal("@PATIENT_NO", Me.PATIENT_NO)
                            pDb.setVal("@HSP_HISTORY_NO", Me.HSP_HISTORY_NO)
                            ' The three timestamps come from separate DateTime.Now calls and can
                            ' differ slightly.
                            pDb.setVal("@DATA_CAPTURE_DT", DateTime.Now)
                            pDb.setVal("@NEW_REG_DT", DateTime.Now)
                            pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                            pDb.setVal("@LASTUPD_DT", DateTime.Now)
                            pDb.execNonQuery(False)

                            Dim hspCost As datSumCost
                            Try
                                ' This is read after setUpdSql_LORRIRIA_CH, on the same connection and
                                ' inside the same transaction, so the department total just
                                ' written is included in the admission sum.
                                hspCost = getTotalCost_HSP(pDb, Me.PATIENT_NO, Me.HSP_HISTORY_NO)
                                '科別の更新
                                totalHspField = hspCost.sumCost.ToString
                            Finally
                                hspCost = Nothing
                            End Try
                            '入退院の医療費の合計を更新
                            Using updHsp As New clsRALMEVO_LORRIRIA_HSP
                                ' In these layouts LORRIRIA_HSP gets the sum of TOTAL_MED_COST
                                ' over the admission's LORRIRIA_CH rows, not a sum of cost columns
                                ' as in layouts 1 and 2.
                                updHsp.TOTAL_MED_COST = totalHspField
                                updHsp.MED_COST_COUNT = "1"

                                'データは全て科単位から吸い上げてるから
                                updHsp.PATIENT_NO = updCh.PATIENT_NO
                                updHsp.HSP_HISTORY_NO = updCh.HSP_HISTORY_NO

                                setUpdSql_LORRIRIA_HSP(pDb, False, Enum_Upd.eChange, updHsp, False)
                            End Using
                        End If


                    End Using
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 医療費の合計フィールド文字列取得
    ''' </summary>
    ''' <returns>フィールド文字列</returns>
    Private Function getTotalField() As String
        ' Builds the SQL expression that getTotalCost sums: one MED_COSTnn term for each
        ' MTM_MED_COST_ITM row whose TOTAL_OBJECT_FLG parses as -1 and whose MED_COST_CD parses as
        ' an integer. Returns Nothing when no row qualifies, and setTotalCost then falls back to
        ' the file's total.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "医療費連携", "【医療費】医療費の合計フィールド文字列取得 Start")

        ' Starts as Nothing; VB's & treats Nothing as an empty string when the first term is
        ' appended.
        Dim rslt As String = Nothing

        Try

            ' Runs on its own connection, outside the caller's transaction.
            Using chkKmkDb As New clsDB(clsSysMst.ctlConfigData, False)
                chkKmkDb.setSQLDa(" SElECT  MED_COST_CD ,TOTAL_OBJECT_FLG " & _
                                  " FROM MTM_MED_COST_ITM ", False)

                Using medCostDt As New DataTable

                    chkKmkDb.execQueryDa(medCostDt)

                    If medCostDt.Rows.Count <> 0 Then

                        For Each dr As DataRow In medCostDt.Rows

                            Dim intIKhnFlg As Integer = 0
                            Dim intKmkCd As Integer = 0
                            ' Rows whose flag or code does not parse are skipped. The code is
                            ' formatted with at least two digits, so code 3 gives MED_COST03 and
                            ' code 12 gives MED_COST12.
                            If Int32.TryParse(dr.Item("TOTAL_OBJECT_FLG").ToString, intIKhnFlg) AndAlso _
                                intIKhnFlg = -1 AndAlso Int32.TryParse(dr.Item("MED_COST_CD").ToString, intKmkCd) Then
                                '項目ＣＤに該当する項目を追加
                                rslt = rslt & "+ MED_COST" & intKmkCd.ToString("00")
                            End If
                        Next

                    End If

                End Using
                'テーブルに値がなければヌルリターン
                If String.IsNullOrEmpty(rslt) = False Then
                    ' Example: qualifying codes 3 and 7 build "+ MED_COST03+ MED_COST07"; removing
                    ' the first character leaves " MED_COST03+ MED_COST07", ready to go inside
                    ' SUM( ). The terms follow the order in which the query returns rows.
                    rslt = rslt.Remove(0, 1)
                End If
            End Using

            Return (rslt)

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 医療費の合計の取得
    ''' </summary>
    ''' <param name="totalField">対象フィールド文字列</param>
    ''' <param name="patientNo">患者№</param>
    ''' <param name="hspHistoryNo">入退院歴№</param>
    ''' <param name="chNo">科歴№</param>
    ''' <param name="pDb">DB操作用</param>
    ''' <returns>合計データ</returns>
    Private Function getTotalCost(ByVal totalField As String,
                                  ByVal patientNo As String,
                                  ByVal hspHistoryNo As String,
                                  ByVal chNo As String,
                                  Optional ByVal pDb As clsDB = Nothing) As datSumCost
        ' Sums totalField over the LORRIRIA_MED_COST row for the given keys. When pDb is given, the
        ' query runs on it inside the caller's transaction and pDb is not disposed here. When pDb
        ' is omitted, a connection is opened and then disposed in Finally.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "医療費連携", "【医療費】医療費の合計フィールド文字列取得 Start")

        ' Either the caller's connection or a new one; the Finally block disposes it only in the
        ' second case.
        Dim kmkSql As clsDB = Nothing                   '項目情報マスタ用
        Dim rslt As datSumCost

        Dim rsltList As ArrayList

        Try

            If pDb IsNot Nothing Then
                kmkSql = pDb
            Else
                kmkSql = New clsDB(clsSysMst.ctlConfigData, False)
            End If

            ' LORRIRIA_MED_COSTの変更データを取得
            kmkSql.setSQL(String.Format(" SELECT SUM( {0} ) AS SUMCOST " & _
                                  " FROM  LORRIRIA_MED_COST " & _
                                  " WHERE      PATIENT_NO      = @PATIENT_NO AND HSP_HISTORY_NO  = @HSP_HISTORY_NO AND CH_NO           = @CH_NO", totalField), False)

            ' パラメータ設定
            kmkSql.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            ' The keys are bound as parameters; only the column expression from getTotalField is
            ' placed into the SQL text, by String.Format.
            kmkSql.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            kmkSql.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

            kmkSql.setVal("@PATIENT_NO", patientNo)
            kmkSql.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            kmkSql.setVal("@CH_NO", chNo)

            rsltList = Nothing
            Try

                rsltList = New ArrayList
                ' execQuery maps each result row into a datSumCost object in rsltList.
                kmkSql.execQuery(GetType(datSumCost), rsltList, True)

                ' When no row is returned the sum is 0; otherwise the first row's value is used.
                If rsltList.Count = 0 Then
                    rslt = New datSumCost
                    rslt.sumCost = 0
                Else
                    rslt = DirectCast(rsltList(0), datSumCost)
                End If

            Finally
                If rsltList IsNot Nothing Then
                    rsltList.Clear()
                End If
                rsltList = Nothing

            End Try

            Return (rslt)

        Catch ex As Exception
            Throw
        Finally
            ' A connection supplied by the caller is left open for the caller's transaction.
            If pDb Is Nothing AndAlso kmkSql IsNot Nothing Then
                kmkSql.Dispose()
            End If

            kmkSql = Nothing

        End Try
    End Function

    ''' <summary>
    ''' 科歴情報から医療費の合計の取得
    ''' </summary>
    ''' <param name="pDb">DB操作用</param>
    ''' <param name="patientNo">患者№</param>
    ''' <param name="hspHistoryNo">入退院歴№</param>
    ''' <returns>合計データ</returns>
    Private Function getTotalCost_HSP(ByVal pDb As clsDB,
                                      ByVal patientNo As String,
                                      ByVal hspHistoryNo As String) As datSumCost
        ' Sums TOTAL_MED_COST over all department-history rows of one admission. Because it runs
        ' on the caller's connection, the caller's uncommitted LORRIRIA_CH update is included. An empty
        ' result gives 0.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "医療費連携", "【医療費】科歴情報から医療費の合計を取得 Start")

        Dim rslt As datSumCost
        Dim rsltList As ArrayList

        Try

            ' 入退院の医療費の合計を取得
            pDb.setSQL(" SELECT SUM(TOTAL_MED_COST) AS SUMCOST" & _
                       " FROM LORRIRIA_CH" & _
                       " WHERE     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)

            ' パラメータ設定
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)

            rsltList = Nothing
            Try

                rsltList = New ArrayList
                ' Sums over the whole admission, so setTotalCost must update LORRIRIA_CH before
                ' calling this; as in getTotalCost, no returned row gives 0.
                pDb.execQuery(GetType(datSumCost), rsltList, True)

                If rsltList.Count = 0 Then
                    rslt = New datSumCost
                    rslt.sumCost = 0
                Else
                    rslt = DirectCast(rsltList(0), datSumCost)
                End If


            Finally
                If rsltList IsNot Nothing Then
                    rsltList.Clear()
                End If
                rsltList = Nothing

            End Try

            Return (rslt)

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "SQLパラメータ設定[医療費]"

    ''' <summary>
    ''' SQLパラメータ設定[医療費]
    ''' </summary>
    ''' <param name="pDb">DB操作用</param>
    ''' <param name="tran">トランザクションフラグ</param>
    ''' <param name="sqlIdx">SQL内容</param>
    ''' <param name="dataType">データ区分</param>
    Private Sub setSqlParam_LORRIRIA_MED_COST(ByVal pDb As clsDB,
                                         ByVal tran As Boolean,
                                         ByVal sqlIdx As Enum_SqlIdx,
                                         ByVal dataType As String)

        ' Prepares and runs the INSERT or UPDATE of one LORRIRIA_MED_COST row from this instance's
        ' values. Both statements share one parameter list, so the insert-only timestamps are
        ' bound even for an update.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "医療費連携", "【医療費】SQLパラメータ設定[医療費] Start")

        Try

            Select Case sqlIdx
                ' The insert sets DATA_CAPTURE_DT and NEW_REG_DT; both updates leave those
                ' untouched and change only the costs and the last-update fields.
                Case Enum_SqlIdx.eIns
                    pDb.setSQL(" INSERT INTO LORRIRIA_MED_COST(" &
                               " PATIENT_NO" &
                               ",HSP_HISTORY_NO" &
                               ",CH_NO" &
                               ",MED_COST01,MED_COST02,MED_COST03,MED_COST04,MED_COST05,MED_COST06,MED_COST07,MED_COST08,MED_COST09,MED_COST10" &
                               ",MED_COST11,MED_COST12,MED_COST13,MED_COST14,MED_COST15,MED_COST16,MED_COST17,MED_COST18,MED_COST19,MED_COST20" &
                               ",MED_COST21,MED_COST22,MED_COST23,MED_COST24,MED_COST25,MED_COST26,MED_COST27,MED_COST28,MED_COST29,MED_COST30" &
                               ",MED_COST31,MED_COST32,MED_COST33,MED_COST34,MED_COST35,MED_COST36,MED_COST37,MED_COST38,MED_COST39,MED_COST40" &
                               ",MED_COST41,MED_COST42,MED_COST43,MED_COST44,MED_COST45" &
                               ",DATA_CAPTURE_DT" &
                               ",NEW_REG_DT" &
                               ",LASTUPDUSER_CD" &
                               ",LASTUPD_DT" &
                               ") VALUES(" &
                               " @PATIENT_NO" &
                               ",@HSP_HISTORY_NO" &
                               ",@CH_NO" &
                               ",@MED_COST01,@MED_COST02,@MED_COST03,@MED_COST04,@MED_COST05,@MED_COST06,@MED_COST07,@MED_COST08,@MED_COST09,@MED_COST10" &
                               ",@MED_COST11,@MED_COST12,@MED_COST13,@MED_COST14,@MED_COST15,@MED_COST16,@MED_COST17,@MED_COST18,@MED_COST19,@MED_COST20" &
                               ",@MED_COST21,@MED_COST22,@MED_COST23,@MED_COST24,@MED_COST25,@MED_COST26,@MED_COST27,@MED_COST28,@MED_COST29,@MED_COST30" &
                               ",@MED_COST31,@MED_COST32,@MED_COST33,@MED_COST34,@MED_COST35,@MED_COST36,@MED_COST37,@MED_COST38,@MED_COST39,@MED_COST40" &
                               ",@MED_COST41,@MED_COST42,@MED_COST43,@MED_COST44,@MED_COST45" &
                               ",@DATA_CAPTURE_DT" &
                               ",@NEW_REG_DT" &
                               ",@LASTUPDUSER_CD" &
                               ",@LASTUPD_DT" &
                               ")", False)
                Case Enum_SqlIdx.eUpd
                    ' Type A adds each incoming cost to the stored one, so importing the same type
                    ' A record twice doubles its amounts; type B replaces them.
                    If dataType = "A" Then
                        pDb.setSQL("UPDATE LORRIRIA_MED_COST SET " &
                                   " MED_COST01        = MED_COST01 + @MED_COST01" &
                                   ", MED_COST02        = MED_COST02 + @MED_COST02" &
                                   ", MED_COST03        = MED_COST03 + @MED_COST03" &
                                   ", MED_COST04        = MED_COST04 + @MED_COST04" &
                                   ", MED_COST05        = MED_COST05 + @MED_COST05" &
                                   ", MED_COST06        = MED_COST06 + @MED_COST06" &
                                   ", MED_COST07        = MED_COST07 + @MED_COST07" &
                                   ", MED_COST08        = MED_COST08 + @MED_COST08" &
                                   ", MED_COST09        = MED_COST09 + @MED_COST09" &
                                   ", MED_COST10        = MED_COST10 + @MED_COST10" &
                                   ", MED_COST11        = MED_COST11 + @MED_COST11" &
                                   ", MED_COST12        = MED_COST12 + @MED_COST12" &
                                   ", MED_COST13        = MED_COST13 + @MED_COST13" &
                                   ", MED_COST14        = MED_COST14 + @MED_COST14" &
                                   ", MED_COST15        = MED_COST15 + @MED_COST15" &
                                   ", MED_COST16        = MED_COST16 + @MED_COST16" &
                                   ", MED_COST17        = MED_COST17 + @MED_COST17" &
                                   ", MED_COST18        = MED_COST18 + @MED_COST18" &
                                   ", MED_COST19        = MED_COST19 + @MED_COST19" &
                                   ", MED_COST20        = MED_COST20 + @MED_COST20" &
                                   ", MED_COST21        = MED_COST21 + @MED_COST21" &
                                   ", MED_COST22        = MED_COST22 + @MED_COST22" &
                                   ", MED_COST23        = MED_COST23 + @MED_COST23" &
                                   ", MED_COST24        = MED_COST24 + @MED_COST24" &
                                   ", MED_COST25        = MED_COST25 + @MED_COST25" &
                                   ", MED_COST26        = MED_COST26 + @MED_COST26" &
                                   ", MED_COST27        = MED_COST27 + @MED_COST27" &
                                   ", MED_COST28        = MED_COST28 + @MED_COST28" &
                                   ", MED_COST29        = MED_COST29 + @MED_COST29" &
                                   ", MED_COST30        = MED_COST30 + @MED_COST30" &
                                   ", MED_COST31        = MED_COST31 + @MED_COST31" &
                                   ", MED_COST32        = MED_COST32 + @MED_COST32" &
                                   ", MED_COST33        = MED_COST33 + @MED_COST33" &
                                   ", MED_COST34        = MED_COST34 + @MED_COST34" &
                                   ", MED_COST35        = MED_COST35 + @MED_COST35" &
                                   ", MED_COST36        = MED_COST36 + @MED_COST36" &
                                   ", MED_COST37        = MED_COST37 + @MED_COST37" &
                                   ", MED_COST38        = MED_COST38 + @MED_COST38" &
                                   ", MED_COST39        = MED_COST39 + @MED_COST39" &
                                   ", MED_COST40        = MED_COST40 + @MED_COST40" &
                                   ", MED_COST41        = MED_COST41 + @MED_COST41" &
                                   ", MED_COST42        = MED_COST42 + @MED_COST42" &
                                   ", MED_COST43        = MED_COST43 + @MED_COST43" &
                                   ", MED_COST44        = MED_COST44 + @MED_COST44" &
                                   ", MED_COST45        = MED_COST45 + @MED_COST45" &
                                   ", LASTUPDUSER_CD    = @LASTUPDUSER_CD" &
                                   ", LASTUPD_DT        = @LASTUPD_DT" &
                                   " WHERE" &
                                   "      PATIENT_NO      = @PATIENT_NO" &
                                   " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" &
                                   " AND CH_NO           = @CH_NO", False)
                    Else

                        pDb.setSQL("UPDATE LORRIRIA_MED_COST SET " &
                                   " MED_COST01        = @MED_COST01" &
                                   ", MED_COST02        = @MED_COST02" &
                                   ", MED_COST03        = @MED_COST03" &
                                   ", MED_COST04        = @MED_COST04" &
                                   ", MED_COST05        = @MED_COST05" &
                                   ", MED_COST06        = @MED_COST06" &
                                   ", MED_COST07        = @MED_COST07" &
                                   ", MED_COST08        = @MED_COST08" &
                                   ", MED_COST09        = @MED_COST09" &
                                   ", MED_COST10        = @MED_COST10" &
                                   ", MED_COST11        = @MED_COST11" &
                                   ", MED_COST12        = @MED_COST12" &
                                   ", MED_COST13        = @MED_COST13" &
                                   ", MED_COST14        = @MED_COST14" &
                                   ", MED_COST15        = @MED_COST15" &
                                   ", MED_COST16        = @MED_COST16" &
                                   ", MED_COST17        = @MED_COST17" &
                                   ", MED_COST18        = @MED_COST18" &
                                   ", MED_COST19        = @MED_COST19" &
                                   ", MED_COST20        = @MED_COST20" &
                                   ", MED_COST21        = @MED_COST21" &
                                   ", MED_COST22        = @MED_COST22" &
                                   ", MED_COST23        = @MED_COST23" &
                                   ", MED_COST24        = @MED_COST24" &
                                   ", MED_COST25        = @MED_COST25" &
                                   ", MED_COST26        = @MED_COST26" &
                                   ", MED_COST27        = @MED_COST27" &
                                   ", MED_COST28        = @MED_COST28" &
                                   ", MED_COST29        = @MED_COST29" &
                                   ", MED_COST30        = @MED_COST30" &
                                   ", MED_COST31        = @MED_COST31" &
                                   ", MED_COST32        = @MED_COST32" &
                                   ", MED_COST33        = @MED_COST33" &
                                   ", MED_COST34        = @MED_COST34" &
                                   ", MED_COST35        = @MED_COST35" &
                                   ", MED_COST36        = @MED_COST36" &
                                   ", MED_COST37        = @MED_COST37" &
                                   ", MED_COST38        = @MED_COST38" &
                                   ", MED_COST39        = @MED_COST39" &
                                   ", MED_COST40        = @MED_COST40" &
                                   ", MED_COST41        = @MED_COST41" &
                                   ", MED_COST42        = @MED_COST42" &
                                   ", MED_COST43        = @MED_COST43" &
                                   ", MED_COST44        = @MED_COST44" &
                                   ", MED_COST45        = @MED_COST45" &
                                   ", LASTUPDUSER_CD    = @LASTUPDUSER_CD" &
                                   ", LASTUPD_DT        = @LASTUPD_DT" &
                                   " WHERE" &
                                   "      PATIENT_NO      = @PATIENT_NO" &
                                   " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" &
                                   " AND CH_NO           = @CH_NO", False)
                    End If

            End Select

            ' Patient numbers are bound as nvarchar and the two history numbers as integers, as in
            ' the other statements of this class.
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

            ' The costs are held as strings and bound as integer parameters.
            pDb.setParam("@MED_COST01", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST02", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST03", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST04", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST05", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST06", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST07", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST08", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST09", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST10", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST11", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST12", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST13", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST14", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST15", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST16", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST17", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST18", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST19", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST20", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST21", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST22", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST23", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST24", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST25", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST26", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST27", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST28", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST29", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST30", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST31", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST32", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST33", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST34", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST35", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST36", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST37", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST38", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST39", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST40", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST41", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST42", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST43", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST44", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST45", TELREMEX.clsDB.Enum_dbType.dbInt)

            pDb.setParam("@DATA_CAPTURE_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@NEW_REG_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

            ' Every value comes from this instance, so setMED_COST must have run for the current
            ' record before this is called.
            pDb.setVal("@PATIENT_NO", Me.PATIENT_NO)
            pDb.setVal("@HSP_HISTORY_NO", Me.HSP_HISTORY_NO)
            pDb.setVal("@CH_NO", Me.CH_NO)

            pDb.setVal("@MED_COST01", Me.MED_COST01)
            pDb.setVal("@MED_COST02", Me.MED_COST02)
            pDb.setVal("@MED_COST03", Me.MED_COST03)
            pDb.setVal("@MED_COST04", Me.MED_COST04)
            pDb.setVal("@MED_COST05", Me.MED_COST05)
            pDb.setVal("@MED_COST06", Me.MED_COST06)
            pDb.setVal("@MED_COST07", Me.MED_COST07)
            pDb.setVal("@MED_COST08", Me.MED_COST08)
            pDb.setVal("@MED_COST09", Me.MED_COST09)
            pDb.setVal("@MED_COST10", Me.MED_COST10)
            pDb.setVal("@MED_COST11", Me.MED_COST11)
            pDb.setVal("@MED_COST12", Me.MED_COST12)
            pDb.setVal("@MED_COST13", Me.MED_COST13)
            pDb.setVal("@MED_COST14", Me.MED_COST14)
            pDb.setVal("@MED_COST15", Me.MED_COST15)
            pDb.setVal("@MED_COST16", Me.MED_COST16)
            pDb.setVal("@MED_COST17", Me.MED_COST17)
            pDb.setVal("@MED_COST18", Me.MED_COST18)
            pDb.setVal("@MED_COST19", Me.MED_COST19)
            pDb.setVal("@MED_COST20", Me.MED_COST20)
            pDb.setVal("@MED_COST21", Me.MED_COST21)
            pDb.setVal("@MED_COST22", Me.MED_COST22)
            pDb.setVal("@MED_COST23", Me.MED_COST23)
            pDb.setVal("@MED_COST24", Me.MED_COST24)
            pDb.setVal("@MED_COST25", Me.MED_COST25)
            pDb.setVal("@MED_COST26", Me.MED_COST26)
            pDb.setVal("@MED_COST27", Me.MED_COST27)
            pDb.setVal("@MED_COST28", Me.MED_COST28)
            pDb.setVal("@MED_COST29", Me.MED_COST29)
            pDb.setVal("@MED_COST30", Me.MED_COST30)
            pDb.setVal("@MED_COST31", Me.MED_COST31)
            pDb.setVal("@MED_COST32", Me.MED_COST32)
            pDb.setVal("@MED_COST33", Me.MED_COST33)
            pDb.setVal("@MED_COST34", Me.MED_COST34)
            pDb.setVal("@MED_COST35", Me.MED_COST35)
            pDb.setVal("@MED_COST36", Me.MED_COST36)
            pDb.setVal("@MED_COST37", Me.MED_COST37)
            pDb.setVal("@MED_COST38", Me.MED_COST38)
            pDb.setVal("@MED_COST39", Me.MED_COST39)
            pDb.setVal("@MED_COST40", Me.MED_COST40)
            pDb.setVal("@MED_COST41", Me.MED_COST41)
            pDb.setVal("@MED_COST42", Me.MED_COST42)
            pDb.setVal("@MED_COST43", Me.MED_COST43)
            pDb.setVal("@MED_COST44", Me.MED_COST44)
            pDb.setVal("@MED_COST45", Me.MED_COST45)

            pDb.setVal("@DATA_CAPTURE_DT", DateTime.Now)
            pDb.setVal("@NEW_REG_DT", DateTime.Now)
            pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
            pDb.setVal("@LASTUPD_DT", DateTime.Now)

            ' exeSQL passes False for tran here, as for every write it makes inside its open
            ' transaction.
            pDb.execNonQuery(tran)

        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region

#Region "SQLパラメータ設定[対診科]"

    ''' <summary>
    ''' SQLパラメータ設定[対診科]
    ''' </summary>
    ''' <param name="pDb">DB操作用</param>
    ''' <param name="tran">トランザクションフラグ</param>
    ''' <param name="sqlIdx">SQL内容</param>
    ''' <param name="cliLORRIRIA_OTHER_DEPT">対診科マスタ用</param>
    Private Sub setSqlParam_LORRIRIA_OTHER_DEPT(ByVal pDb As clsDB,
                                           ByVal tran As Boolean,
                                           ByVal sqlIdx As Enum_SqlIdx,
                                           ByVal cliLORRIRIA_OTHER_DEPT As clsRALMEVO_LORRIRIA_OTHER_DEPT)

        ' Prepares and runs the INSERT or UPDATE of one LORRIRIA_OTHER_DEPT row from the holder
        ' that setOTHER_DEPT_INFO filled. An update overwrites all 52 flags with the values
        ' changeFlg gave for this record's characters.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "医療費連携", "【医療費】登録/更新SQLパラメータ設定[対診科] Start")

        Try

            Select Case sqlIdx
                Case Enum_SqlIdx.eIns
                    pDb.setSQL(" INSERT INTO LORRIRIA_OTHER_DEPT (" &
                               " PATIENT_NO" &
                               ",HSP_HISTORY_NO" &
                               ",CH_NO" &
                               ",OTHER_DEPT01,OTHER_DEPT02,OTHER_DEPT03,OTHER_DEPT04,OTHER_DEPT05,OTHER_DEPT06,OTHER_DEPT07,OTHER_DEPT08,OTHER_DEPT09,OTHER_DEPT10" &
                               ",OTHER_DEPT11,OTHER_DEPT12,OTHER_DEPT13,OTHER_DEPT14,OTHER_DEPT15,OTHER_DEPT16,OTHER_DEPT17,OTHER_DEPT18,OTHER_DEPT19,OTHER_DEPT20" &
                               ",OTHER_DEPT21,OTHER_DEPT22,OTHER_DEPT23,OTHER_DEPT24,OTHER_DEPT25,OTHER_DEPT26,OTHER_DEPT27,OTHER_DEPT28,OTHER_DEPT29,OTHER_DEPT30" &
                               ",OTHER_DEPT31,OTHER_DEPT32,OTHER_DEPT33,OTHER_DEPT34,OTHER_DEPT35,OTHER_DEPT36,OTHER_DEPT37,OTHER_DEPT38,OTHER_DEPT39,OTHER_DEPT40" &
                               ",OTHER_DEPT41,OTHER_DEPT42,OTHER_DEPT43,OTHER_DEPT44,OTHER_DEPT45,OTHER_DEPT46,OTHER_DEPT47,OTHER_DEPT48,OTHER_DEPT49,OTHER_DEPT50" &
                               ",OTHER_DEPT51,OTHER_DEPT52" &
                               ",LASTUPDUSER_CD" &
                               ",LASTUPD_DT" &
                               ") VALUES(" &
                               " @PATIENT_NO" &
                               ",@HSP_HISTORY_NO" &
                               ",@CH_NO" &
                               ",@OTHER_DEPT01,@OTHER_DEPT02,@OTHER_DEPT03,@OTHER_DEPT04,@OTHER_DEPT05,@OTHER_DEPT06,@OTHER_DEPT07,@OTHER_DEPT08,@OTHER_DEPT09,@OTHER_DEPT10" &
                               ",@OTHER_DEPT11,@OTHER_DEPT12,@OTHER_DEPT13,@OTHER_DEPT14,@OTHER_DEPT15,@OTHER_DEPT16,@OTHER_DEPT17,@OTHER_DEPT18,@OTHER_DEPT19,@OTHER_DEPT20" &
                               ",@OTHER_DEPT21,@OTHER_DEPT22,@OTHER_DEPT23,@OTHER_DEPT24,@OTHER_DEPT25,@OTHER_DEPT26,@OTHER_DEPT27,@OTHER_DEPT28,@OTHER_DEPT29,@OTHER_DEPT30" &
                               ",@OTHER_DEPT31,@OTHER_DEPT32,@OTHER_DEPT33,@OTHER_DEPT34,@OTHER_DEPT35,@OTHER_DEPT36,@OTHER_DEPT37,@OTHER_DEPT38,@OTHER_DEPT39,@OTHER_DEPT40" &
                               ",@OTHER_DEPT41,@OTHER_DEPT42,@OTHER_DEPT43,@OTHER_DEPT44,@OTHER_DEPT45,@OTHER_DEPT46,@OTHER_DEPT47,@OTHER_DEPT48,@OTHER_DEPT49,@OTHER_DEPT50" &
                               ",@OTHER_DEPT51,@OTHER_DEPT52" &
                               ",@LASTUPDUSER_CD" &
                               ",@LASTUPD_DT" &
                               ")", False)
                Case Enum_SqlIdx.eUpd
                    pDb.setSQL(" UPDATE LORRIRIA_OTHER_DEPT" & _
                               " SET" & _
                               "   OTHER_DEPT01  = @OTHER_DEPT01" & _
                               ", OTHER_DEPT02  = @OTHER_DEPT02" & _
                               ", OTHER_DEPT03  = @OTHER_DEPT03" & _
                               ", OTHER_DEPT04  = @OTHER_DEPT04" & _
                               ", OTHER_DEPT05  = @OTHER_DEPT05" & _
                               ", OTHER_DEPT06  = @OTHER_DEPT06" & _
                               ", OTHER_DEPT07  = @OTHER_DEPT07" & _
                               ", OTHER_DEPT08  = @OTHER_DEPT08" & _
                               ", OTHER_DEPT09  = @OTHER_DEPT09" & _
                               ", OTHER_DEPT10  = @OTHER_DEPT10" & _
                               ", OTHER_DEPT11  = @OTHER_DEPT11" & _
                               ", OTHER_DEPT12  = @OTHER_DEPT12" & _
                               ", OTHER_DEPT13  = @OTHER_DEPT13" & _
                               ", OTHER_DEPT14  = @OTHER_DEPT14" & _
                               ", OTHER_DEPT15  = @OTHER_DEPT15" & _
                               ", OTHER_DEPT16  = @OTHER_DEPT16" & _
                               ", OTHER_DEPT17  = @OTHER_DEPT17" & _
                               ", OTHER_DEPT18  = @OTHER_DEPT18" & _
                               ", OTHER_DEPT19  = @OTHER_DEPT19" & _
                               ", OTHER_DEPT20  = @OTHER_DEPT20" & _
                               ", OTHER_DEPT21  = @OTHER_DEPT21" & _
                               ", OTHER_DEPT22  = @OTHER_DEPT22" & _
                               ", OTHER_DEPT23  = @OTHER_DEPT23" & _
                               ", OTHER_DEPT24  = @OTHER_DEPT24" & _
                               ", OTHER_DEPT25  = @OTHER_DEPT25" & _
                               ", OTHER_DEPT26  = @OTHER_DEPT26" & _
                               ", OTHER_DEPT27  = @OTHER_DEPT27" & _
                               ", OTHER_DEPT28  = @OTHER_DEPT28" & _
                               ", OTHER_DEPT29  = @OTHER_DEPT29" & _
                               ", OTHER_DEPT30  = @OTHER_DEPT30" & _
                               ", OTHER_DEPT31  = @OTHER_DEPT31" & _
                               ", OTHER_DEPT32  = @OTHER_DEPT32" & _
                               ", OTHER_DEPT33  = @OTHER_DEPT33" & _
                               ", OTHER_DEPT34  = @OTHER_DEPT34" & _
                               ", OTHER_DEPT35  = @OTHER_DEPT35" & _
                               ", OTHER_DEPT36  = @OTHER_DEPT36" & _
                               ", OTHER_DEPT37  = @OTHER_DEPT37" & _
                               ", OTHER_DEPT38  = @OTHER_DEPT38" & _
                               ", OTHER_DEPT39  = @OTHER_DEPT39" & _
                               ", OTHER_DEPT40  = @OTHER_DEPT40" & _
                               ", OTHER_DEPT41  = @OTHER_DEPT41" & _
                               ", OTHER_DEPT42  = @OTHER_DEPT42" & _
                               ", OTHER_DEPT43  = @OTHER_DEPT43" & _
                               ", OTHER_DEPT44  = @OTHER_DEPT44" & _
                               ", OTHER_DEPT45  = @OTHER_DEPT45" & _
                               ", OTHER_DEPT46  = @OTHER_DEPT46" & _
                               ", OTHER_DEPT47  = @OTHER_DEPT47" & _
                               ", OTHER_DEPT48  = @OTHER_DEPT48" & _
                               ", OTHER_DEPT49  = @OTHER_DEPT49" & _
                               ", OTHER_DEPT50  = @OTHER_DEPT50" & _
                               ", OTHER_DEPT51  = @OTHER_DEPT51" & _
                               ", OTHER_DEPT52  = @OTHER_DEPT52" & _
                               ", LASTUPDUSER_CD = @LASTUPDUSER_CD" & _
                               ", LASTUPD_DT    = @LASTUPD_DT" & _
                               " WHERE" & _
                               "      PATIENT_NO      = @PATIENT_NO" & _
                               " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                               " AND CH_NO           = @CH_NO", False)
            End Select


            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

            ' Each of the 52 flags is bound as an integer, in order OTHER_DEPT01 to OTHER_DEPT52.
            pDb.setParam("@OTHER_DEPT01", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT02", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT03", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT04", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT05", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT06", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT07", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT08", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT09", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT10", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT11", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT12", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT13", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT14", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT15", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT16", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT17", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT18", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT19", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT20", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT21", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT22", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT23", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT24", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT25", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT26", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT27", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT28", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT29", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT30", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT31", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT32", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT33", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT34", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT35", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT36", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT37", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT38", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT39", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT40", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT41", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT42", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT43", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT44", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT45", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT46", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT47", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT48", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT49", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT50", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT51", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER_DEPT52", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

            pDb.setVal("@PATIENT_NO", cliLORRIRIA_OTHER_DEPT.PATIENT_NO)
            pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_OTHER_DEPT.HSP_HISTORY_NO)
            pDb.setVal("@CH_NO", cliLORRIRIA_OTHER_DEPT.CH_NO)

            pDb.setVal("@OTHER_DEPT01", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT01)
            pDb.setVal("@OTHER_DEPT02", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT02)
            pDb.setVal("@OTHER_DEPT03", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT03)
            pDb.setVal("@OTHER_DEPT04", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT04)
            pDb.setVal("@OTHER_DEPT05", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT05)
            pDb.setVal("@OTHER_DEPT06", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT06)
            pDb.setVal("@OTHER_DEPT07", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT07)
            pDb.setVal("@OTHER_DEPT08", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT08)
            pDb.setVal("@OTHER_DEPT09", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT09)
            pDb.setVal("@OTHER_DEPT10", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT10)
            pDb.setVal("@OTHER_DEPT11", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT11)
            pDb.setVal("@OTHER_DEPT12", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT12)
            pDb.setVal("@OTHER_DEPT13", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT13)
            pDb.setVal("@OTHER_DEPT14", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT14)
            pDb.setVal("@OTHER_DEPT15", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT15)
            pDb.setVal("@OTHER_DEPT16", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT16)
            pDb.setVal("@OTHER_DEPT17", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT17)
            pDb.setVal("@OTHER_DEPT18", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT18)
            pDb.setVal("@OTHER_DEPT19", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT19)
            pDb.setVal("@OTHER_DEPT20", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT20)
            pDb.setVal("@OTHER_DEPT21", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT21)
            pDb.setVal("@OTHER_DEPT22", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT22)
            pDb.setVal("@OTHER_DEPT23", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT23)
            pDb.setVal("@OTHER_DEPT24", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT24)
            pDb.setVal("@OTHER_DEPT25", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT25)
            pDb.setVal("@OTHER_DEPT26", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT26)
            pDb.setVal("@OTHER_DEPT27", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT27)
            pDb.setVal("@OTHER_DEPT28", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT28)
            pDb.setVal("@OTHER_DEPT29", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT29)
            pDb.setVal("@OTHER_DEPT30", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT30)
            pDb.setVal("@OTHER_DEPT31", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT31)
            pDb.setVal("@OTHER_DEPT32", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT32)
            pDb.setVal("@OTHER_DEPT33", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT33)
            pDb.setVal("@OTHER_DEPT34", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT34)
            pDb.setVal("@OTHER_DEPT35", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT35)
            pDb.setVal("@OTHER_DEPT36", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT36)
            pDb.setVal("@OTHER_DEPT37", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT37)
            pDb.setVal("@OTHER_DEPT38", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT38)
            pDb.setVal("@OTHER_DEPT39", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT39)
            pDb.setVal("@OTHER_DEPT40", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT40)
            pDb.setVal("@OTHER_DEPT41", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT41)
            pDb.setVal("@OTHER_DEPT42", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT42)
            pDb.setVal("@OTHER_DEPT43", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT43)
            pDb.setVal("@OTHER_DEPT44", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT44)
            pDb.setVal("@OTHER_DEPT45", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT45)
            pDb.setVal("@OTHER_DEPT46", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT46)
            pDb.setVal("@OTHER_DEPT47", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT47)
            pDb.setVal("@OTHER_DEPT48", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT48)
            pDb.setVal("@OTHER_DEPT49", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT49)
            pDb.setVal("@OTHER_DEPT50", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT50)
            pDb.setVal("@OTHER_DEPT51", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT51)
            pDb.setVal("@OTHER_DEPT52", cliLORRIRIA_OTHER_DEPT.OTHER_DEPT52)
            ' The user recorded is the one held by the screen, as in the other writes of this
            ' class.
            pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
            pDb.setVal("@LASTUPD_DT", DateTime.Now)

            pDb.execNonQuery(tran)

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "SQLパラメータ設定[医療費明細]"

    ''' <summary>
    ''' SQLパラメータ設定[医療費明細]
    ''' </summary>
    ''' <param name="pDb">DB操作用</param>
    ''' <param name="tran">トランザクションフラグ</param>
    Private Sub setSqlParam_LORRIRIA_MED_COST_DETAILS(ByVal pDb As clsDB,
                                                 ByVal tran As Boolean)

        ' Inserts one LORRIRIA_MED_COST_DETAILS row for a type C record, keyed by patient, date
        ' and the SERIAL_NO that setMED_COST computed. There is no update form: a repeated record
        ' adds another row, unless the MNG_NO delete in exeSQL removed the earlier one.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "医療費連携", "【医療費】SQLパラメータ設定[医療費明細] Start")

        Try

            pDb.setSQL(" INSERT INTO LORRIRIA_MED_COST_DETAILS(" &
                       " PATIENT_NO" &
                       ",MED_COST_DATE" &
                       ",SERIAL_NO" &
                       ",DEPT_CD" &
                       ",MNG_NO" &
                       ",MED_COST01,MED_COST02,MED_COST03,MED_COST04,MED_COST05,MED_COST06,MED_COST07,MED_COST08,MED_COST09,MED_COST10" &
                       ",MED_COST11,MED_COST12,MED_COST13,MED_COST14,MED_COST15,MED_COST16,MED_COST17,MED_COST18,MED_COST19,MED_COST20" &
                       ",MED_COST21,MED_COST22,MED_COST23,MED_COST24,MED_COST25,MED_COST26,MED_COST27,MED_COST28,MED_COST29,MED_COST30" &
                       ",MED_COST31,MED_COST32,MED_COST33,MED_COST34,MED_COST35,MED_COST36,MED_COST37,MED_COST38,MED_COST39,MED_COST40" &
                       ",MED_COST41,MED_COST42,MED_COST43,MED_COST44,MED_COST45" &
                       ",OTHER_DEPT_INFO" &
                       ",DATA_CAPTURE_DT" &
                       ",NEW_REG_DT" &
                       ",LASTUPDUSER_CD" &
                       ",LASTUPD_DT" &
                       ") VALUES(" &
                       " @PATIENT_NO" &
                       ",@MED_COST_DATE" &
                       ",@SERIAL_NO" &
                       ",@DEPT_CD" &
                       ",@MNG_NO" &
                       ",@MED_COST01,@MED_COST02,@MED_COST03,@MED_COST04,@MED_COST05,@MED_COST06,@MED_COST07,@MED_COST08,@MED_COST09,@MED_COST10" &
                       ",@MED_COST11,@MED_COST12,@MED_COST13,@MED_COST14,@MED_COST15,@MED_COST16,@MED_COST17,@MED_COST18,@MED_COST19,@MED_COST20" &
                       ",@MED_COST21,@MED_COST22,@MED_COST23,@MED_COST24,@MED_COST25,@MED_COST26,@MED_COST27,@MED_COST28,@MED_COST29,@MED_COST30" &
                       ",@MED_COST31,@MED_COST32,@MED_COST33,@MED_COST34,@MED_COST35,@MED_COST36,@MED_COST37,@MED_COST38,@MED_COST39,@MED_COST40" &
                       ",@MED_COST41,@MED_COST42,@MED_COST43,@MED_COST44,@MED_COST45" &
                       ",@OTHER_DEPT_INFO" &
                       ",@DATA_CAPTURE_DT" &
                       ",@NEW_REG_DT" &
                       ",@LASTUPDUSER_CD" &
                       ",@LASTUPD_DT" &
                       ")", False)

            ' MED_COST_DATE is bound as a date here, while the log table receives the same value
            ' as text.
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST_DATE", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MNG_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

            pDb.setParam("@MED_COST01", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST02", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST03", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST04", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST05", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST06", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST07", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST08", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST09", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST10", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST11", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST12", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST13", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST14", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST15", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST16", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST17", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST18", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST19", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST20", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST21", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST22", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST23", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST24", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST25", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST26", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST27", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST28", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST29", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST30", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST31", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST32", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST33", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST34", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST35", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST36", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST37", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST38", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST39", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST40", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST41", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST42", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST43", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST44", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST45", TELREMEX.clsDB.Enum_dbType.dbInt)

            pDb.setParam("@OTHER_DEPT_INFO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            pDb.setParam("@DATA_CAPTURE_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@NEW_REG_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

            pDb.setVal("@PATIENT_NO", Me.PATIENT_NO)
            pDb.setVal("@MED_COST_DATE", Me.MED_COST_DATE)
            ' The per-date serial from setMED_COST, not the log's running count.
            pDb.setVal("@SERIAL_NO", Me.SERIAL_NO)
            pDb.setVal("@DEPT_CD", Me.DEPT_CD)
            pDb.setVal("@MNG_NO", Me.MNG_NO)

            pDb.setVal("@MED_COST01", Me.MED_COST01)
            pDb.setVal("@MED_COST02", Me.MED_COST02)
            pDb.setVal("@MED_COST03", Me.MED_COST03)
            pDb.setVal("@MED_COST04", Me.MED_COST04)
            pDb.setVal("@MED_COST05", Me.MED_COST05)
            pDb.setVal("@MED_COST06", Me.MED_COST06)
            pDb.setVal("@MED_COST07", Me.MED_COST07)
            pDb.setVal("@MED_COST08", Me.MED_COST08)
            pDb.setVal("@MED_COST09", Me.MED_COST09)
            pDb.setVal("@MED_COST10", Me.MED_COST10)
            pDb.setVal("@MED_COST11", Me.MED_COST11)
            pDb.setVal("@MED_COST12", Me.MED_COST12)
            pDb.setVal("@MED_COST13", Me.MED_COST13)
            pDb.setVal("@MED_COST14", Me.MED_COST14)
            pDb.setVal("@MED_COST15", Me.MED_COST15)
            pDb.setVal("@MED_COST16", Me.MED_COST16)
            pDb.setVal("@MED_COST17", Me.MED_COST17)
            pDb.setVal("@MED_COST18", Me.MED_COST18)
            pDb.setVal("@MED_COST19", Me.MED_COST19)
            pDb.setVal("@MED_COST20", Me.MED_COST20)
            pDb.setVal("@MED_COST21", Me.MED_COST21)
            pDb.setVal("@MED_COST22", Me.MED_COST22)
            pDb.setVal("@MED_COST23", Me.MED_COST23)
            pDb.setVal("@MED_COST24", Me.MED_COST24)
            pDb.setVal("@MED_COST25", Me.MED_COST25)
            pDb.setVal("@MED_COST26", Me.MED_COST26)
            pDb.setVal("@MED_COST27", Me.MED_COST27)
            pDb.setVal("@MED_COST28", Me.MED_COST28)
            pDb.setVal("@MED_COST29", Me.MED_COST29)
            pDb.setVal("@MED_COST30", Me.MED_COST30)
            pDb.setVal("@MED_COST31", Me.MED_COST31)
            pDb.setVal("@MED_COST32", Me.MED_COST32)
            pDb.setVal("@MED_COST33", Me.MED_COST33)
            pDb.setVal("@MED_COST34", Me.MED_COST34)
            pDb.setVal("@MED_COST35", Me.MED_COST35)
            pDb.setVal("@MED_COST36", Me.MED_COST36)
            pDb.setVal("@MED_COST37", Me.MED_COST37)
            pDb.setVal("@MED_COST38", Me.MED_COST38)
            pDb.setVal("@MED_COST39", Me.MED_COST39)
            pDb.setVal("@MED_COST40", Me.MED_COST40)
            pDb.setVal("@MED_COST41", Me.MED_COST41)
            pDb.setVal("@MED_COST42", Me.MED_COST42)
            pDb.setVal("@MED_COST43", Me.MED_COST43)
            pDb.setVal("@MED_COST44", Me.MED_COST44)
            pDb.setVal("@MED_COST45", Me.MED_COST45)

            ' The full consulting-department string is stored here unsplit.
            pDb.setVal("@OTHER_DEPT_INFO", Me.OTHER_DEPT_INFO)

            pDb.setVal("@DATA_CAPTURE_DT", DateTime.Now)
            pDb.setVal("@NEW_REG_DT", DateTime.Now)
            pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
            pDb.setVal("@LASTUPD_DT", DateTime.Now)

            pDb.execNonQuery(tran)

        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "SQLパラメータ設定[ログ登録]"

    ''' <summary>
    ''' SQLパラメータ設定[ログ登録]
    ''' </summary>
    ''' <param name="pDb">DB操作用</param>
    ''' <param name="cliOneCsvData">ログ用変数</param>
    Private Sub setSqlParam_MTT_IMP_LOG(ByVal pDb As clsDB,
                                        ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_MED_COST)

        ' Writes the values as read from the file, including values that failed checks. V3 costs
        ' therefore appear in file order, with slots 31 to 45 shown as "0", not in the spread
        ' order used for LORRIRIA_MED_COST. SERIAL_NO is the running count of records read. This runs
        ' after the line's transaction has ended.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "医療費連携", "【医療費】ログ登録 Start")

        Try

            pDb.setSQL(" INSERT INTO MTT_IMP_LOG_MED_COST (" &
                       " REG_DT" &
                       ",SERIAL_NO" &
                       ",ERR_FLG" &
                       ",DATA_TYPE" &
                       ",PATIENT_NO" &
                       ",DEPT_CD" &
                       ",MED_COST_DATE" &
                       ",MED_COST01,MED_COST02,MED_COST03,MED_COST04,MED_COST05,MED_COST06,MED_COST07,MED_COST08,MED_COST09,MED_COST10" &
                       ",MED_COST11,MED_COST12,MED_COST13,MED_COST14,MED_COST15,MED_COST16,MED_COST17,MED_COST18,MED_COST19,MED_COST20" &
                       ",MED_COST21,MED_COST22,MED_COST23,MED_COST24,MED_COST25,MED_COST26,MED_COST27,MED_COST28,MED_COST29,MED_COST30" &
                       ",MED_COST31,MED_COST32,MED_COST33,MED_COST34,MED_COST35,MED_COST36,MED_COST37,MED_COST38,MED_COST39,MED_COST40" &
                       ",MED_COST41,MED_COST42,MED_COST43,MED_COST44,MED_COST45" &
                       ",TOTAL_MED_COST" &
                       ",OTHER_DEPT_INFO" &
                       ",MNG_NO" &
                       ",SPARE02" &
                       ",MODULE_CD" &
                       ",ERR_CD" &
                       ",MESSAGE" &
                       ",LASTUPDUSER_CD" &
                       ",LASTUPD_DT" &
                       ") VALUES (" &
                       " @REG_DT" &
                       ",@SERIAL_NO" &
                       ",@ERR_FLG" &
                       ",@DATA_TYPE" &
                       ",@PATIENT_NO" &
                       ",@DEPT_CD" &
                       ",@MED_COST_DATE" &
                       ",@MED_COST01,@MED_COST02,@MED_COST03,@MED_COST04,@MED_COST05,@MED_COST06,@MED_COST07,@MED_COST08,@MED_COST09,@MED_COST10" &
                       ",@MED_COST11,@MED_COST12,@MED_COST13,@MED_COST14,@MED_COST15,@MED_COST16,@MED_COST17,@MED_COST18,@MED_COST19,@MED_COST20" &
                       ",@MED_COST21,@MED_COST22,@MED_COST23,@MED_COST24,@MED_COST25,@MED_COST26,@MED_COST27,@MED_COST28,@MED_COST29,@MED_COST30" &
                       ",@MED_COST31,@MED_COST32,@MED_COST33,@MED_COST34,@MED_COST35,@MED_COST36,@MED_COST37,@MED_COST38,@MED_COST39,@MED_COST40" &
                       ",@MED_COST41,@MED_COST42,@MED_COST43,@MED_COST44,@MED_COST45" &
                       ",@TOTAL_MED_COST" &
                       ",@OTHER_DEPT_INFO" &
                       ",@MNG_NO" &
                       ",@SPARE02" &
                       ",@MODULE_CD" &
                       ",@ERR_CD" &
                       ",@MESSAGE" &
                       ",@LASTUPDUSER_CD" &
                       ",@LASTUPD_DT" &
                       ")", False)

            pDb.setParam("@REG_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@DATA_TYPE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            ' Unlike the target tables, the date, every cost, the total and MNG_NO are bound as
            ' text, without conversion to date or integer.
            pDb.setParam("@MED_COST_DATE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)


            pDb.setParam("@MED_COST01", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST02", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST03", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST04", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST05", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST06", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST07", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST08", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST09", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST10", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST11", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST12", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST13", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST14", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST15", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST16", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST17", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST18", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST19", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST20", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST21", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST22", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST23", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST24", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST25", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST26", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST27", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST28", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST29", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST30", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST31", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST32", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST33", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST34", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST35", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST36", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST37", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST38", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST39", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST40", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST41", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST42", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST43", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST44", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MED_COST45", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            pDb.setParam("@TOTAL_MED_COST", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OTHER_DEPT_INFO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MNG_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            pDb.setParam("@SPARE02", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MODULE_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ERR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MESSAGE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

            pDb.setVal("@REG_DT", DateTime.Now)
            pDb.setVal("@SERIAL_NO", cliOneCsvData.SERIAL_NO)
            pDb.setVal("@ERR_FLG", cliOneCsvData.ERR_FLG)
            pDb.setVal("@DATA_TYPE", cliOneCsvData.DATA_TYPE)
            pDb.setVal("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
            pDb.setVal("@DEPT_CD", cliOneCsvData.DEPT_CD)
            pDb.setVal("@MED_COST_DATE", cliOneCsvData.MED_COST_DATE)

            pDb.setVal("@MED_COST01", cliOneCsvData.MED_COST01)
            pDb.setVal("@MED_COST02", cliOneCsvData.MED_COST02)
            pDb.setVal("@MED_COST03", cliOneCsvData.MED_COST03)
            pDb.setVal("@MED_COST04", cliOneCsvData.MED_COST04)
            pDb.setVal("@MED_COST05", cliOneCsvData.MED_COST05)
            pDb.setVal("@MED_COST06", cliOneCsvData.MED_COST06)
            pDb.setVal("@MED_COST07", cliOneCsvData.MED_COST07)
            pDb.setVal("@MED_COST08", cliOneCsvData.MED_COST08)
            pDb.setVal("@MED_COST09", cliOneCsvData.MED_COST09)
            pDb.setVal("@MED_COST10", cliOneCsvData.MED_COST10)
            pDb.setVal("@MED_COST11", cliOneCsvData.MED_COST11)
            pDb.setVal("@MED_COST12", cliOneCsvData.MED_COST12)
            pDb.setVal("@MED_COST13", cliOneCsvData.MED_COST13)
            pDb.setVal("@MED_COST14", cliOneCsvData.MED_COST14)
            pDb.setVal("@MED_COST15", cliOneCsvData.MED_COST15)
            pDb.setVal("@MED_COST16", cliOneCsvData.MED_COST16)
            pDb.setVal("@MED_COST17", cliOneCsvData.MED_COST17)
            pDb.setVal("@MED_COST18", cliOneCsvData.MED_COST18)
            pDb.setVal("@MED_COST19", cliOneCsvData.MED_COST19)
            pDb.setVal("@MED_COST20", cliOneCsvData.MED_COST20)
            pDb.setVal("@MED_COST21", cliOneCsvData.MED_COST21)
            pDb.setVal("@MED_COST22", cliOneCsvData.MED_COST22)
            pDb.setVal("@MED_COST23", cliOneCsvData.MED_COST23)
            pDb.setVal("@MED_COST24", cliOneCsvData.MED_COST24)
            pDb.setVal("@MED_COST25", cliOneCsvData.MED_COST25)
            pDb.setVal("@MED_COST26", cliOneCsvData.MED_COST26)
            pDb.setVal("@MED_COST27", cliOneCsvData.MED_COST27)
            pDb.setVal("@MED_COST28", cliOneCsvData.MED_COST28)
            pDb.setVal("@MED_COST29", cliOneCsvData.MED_COST29)
            pDb.setVal("@MED_COST30", cliOneCsvData.MED_COST30)
            pDb.setVal("@MED_COST31", cliOneCsvData.MED_COST31)
            pDb.setVal("@MED_COST32", cliOneCsvData.MED_COST32)
            pDb.setVal("@MED_COST33", cliOneCsvData.MED_COST33)
            pDb.setVal("@MED_COST34", cliOneCsvData.MED_COST34)
            pDb.setVal("@MED_COST35", cliOneCsvData.MED_COST35)
            pDb.setVal("@MED_COST36", cliOneCsvData.MED_COST36)
            pDb.setVal("@MED_COST37", cliOneCsvData.MED_COST37)
            pDb.setVal("@MED_COST38", cliOneCsvData.MED_COST38)
            pDb.setVal("@MED_COST39", cliOneCsvData.MED_COST39)
            pDb.setVal("@MED_COST40", cliOneCsvData.MED_COST40)
            pDb.setVal("@MED_COST41", cliOneCsvData.MED_COST41)
            pDb.setVal("@MED_COST42", cliOneCsvData.MED_COST42)
            pDb.setVal("@MED_COST43", cliOneCsvData.MED_COST43)
            pDb.setVal("@MED_COST44", cliOneCsvData.MED_COST44)
            pDb.setVal("@MED_COST45", cliOneCsvData.MED_COST45)

            pDb.setVal("@TOTAL_MED_COST", cliOneCsvData.TOTAL_MED_COST)
            pDb.setVal("@OTHER_DEPT_INFO", cliOneCsvData.OTHER_DEPT_INFO)
            pDb.setVal("@MNG_NO", cliOneCsvData.MNG_NO)

            ' SPARE02 is not assigned anywhere in this class; it is written as the holder holds
            ' it.
            pDb.setVal("@SPARE02", cliOneCsvData.SPARE02)
            ' For error rows runProc has overwritten MODULE_CD with the screen type's name just
            ' before this call.
            pDb.setVal("@MODULE_CD", cliOneCsvData.MODULE_CD)
            pDb.setVal("@ERR_CD", cliOneCsvData.ERR_CD)
            pDb.setVal("@MESSAGE", cliOneCsvData.MESSAGE)
            pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
            pDb.setVal("@LASTUPD_DT", DateTime.Now)

            ' Called without a transaction argument, after any transaction of the record has
            ' ended.
            pDb.execNonQuery()

        Catch ex As Exception
            Throw
        End Try
    End Sub


#End Region

#Region "デストラクタ"
    ''' <summary>
    ''' Releases the row values held by this instance, then hands over to the base class's own
    ''' cleanup.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        ' disposedValue belongs to the base class; the resets run only while it is still False and
        ' disposing is True.
        If Not Me.disposedValue Then
            If disposing Then

                Me.PATIENT_NO = Nothing
                Me.HSP_HISTORY_NO = Nothing
                Me.CH_NO = Nothing
                Me.MED_COST_DATE = Nothing
                Me.SERIAL_NO = Nothing
                Me.DEPT_CD = Nothing
                Me.MNG_NO = Nothing

                Me.MED_COST01 = Nothing
                Me.MED_COST02 = Nothing
                Me.MED_COST03 = Nothing
                Me.MED_COST04 = Nothing
                Me.MED_COST05 = Nothing
                Me.MED_COST06 = Nothing
                Me.MED_COST07 = Nothing
                Me.MED_COST08 = Nothing
                Me.MED_COST09 = Nothing
                Me.MED_COST10 = Nothing
                Me.MED_COST11 = Nothing
                Me.MED_COST12 = Nothing
                Me.MED_COST13 = Nothing
                Me.MED_COST14 = Nothing
                Me.MED_COST15 = Nothing
                Me.MED_COST16 = Nothing
                Me.MED_COST17 = Nothing
                Me.MED_COST18 = Nothing
                Me.MED_COST19 = Nothing
                Me.MED_COST20 = Nothing
                Me.MED_COST21 = Nothing
                Me.MED_COST22 = Nothing
                Me.MED_COST23 = Nothing
                Me.MED_COST24 = Nothing
                Me.MED_COST25 = Nothing
                Me.MED_COST26 = Nothing
                Me.MED_COST27 = Nothing
                Me.MED_COST28 = Nothing
                Me.MED_COST29 = Nothing
                Me.MED_COST30 = Nothing
                Me.MED_COST31 = Nothing
                Me.MED_COST32 = Nothing
                Me.MED_COST33 = Nothing
                Me.MED_COST34 = Nothing
                Me.MED_COST35 = Nothing
                Me.MED_COST36 = Nothing
                Me.MED_COST37 = Nothing
                Me.MED_COST38 = Nothing
                Me.MED_COST39 = Nothing
                Me.MED_COST40 = Nothing
                Me.MED_COST41 = Nothing
                Me.MED_COST42 = Nothing
                Me.MED_COST43 = Nothing
                Me.MED_COST44 = Nothing
                Me.MED_COST45 = Nothing

                Me.OTHER_DEPT_INFO = Nothing

                Me.TOTAL_MED_COST = Nothing

            End If
        End If

        ' MyBase.Dispose is called with True on every call of this override.
        MyBase.Dispose(True)


    End Sub
#End Region

End Class
