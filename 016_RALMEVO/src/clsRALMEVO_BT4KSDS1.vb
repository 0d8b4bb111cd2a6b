' Imports a lending CSV file into the LORRIRIA_LEND table one line at a time, and records the
' outcome of every line in MTT_IMP_LOG_LEND. runProc drives the loop. It maps each line by field
' count into one reused clsRALMEVO_MTT_IMP_LOG_LEND row: 21 fields go through setV3Cls and 25
' through setV4Cls. chkCSV then validates the row, setData resolves the history keys from the
' database and fills one reused clsRALMEVO_LORRIRIA_LEND row, and exeSQL inserts that row in its
' own transaction. A check failure or a failed insert stops the chain for that line only; the line
' is still counted and logged with its error code, and the loop moves on. Progress is pushed to
' the RALMEVO010F010 form asynchronously, and the final normal, error and processed counts are
' returned in a clsThread.
Option Explicit On
Option Infer Off
Option Strict On

Imports TELREMEX

''' <summary>
''' V3/V4データの手動分割連携処理
''' </summary>
''' <remarks></remarks>
Public Class clsRALMEVO_BT4KSDS1
    Inherits clsRALMEVO_BT4



    ''' <summary>
    ''' Hands the owning form and the CSV path to clsRALMEVO_BT4; runProc later uses them as
    ''' cliRALMEVO010F010 and Me.csvFileName.
    ''' </summary>
    Public Sub New(ByVal cliRALMEVO010F010 As RALMEVO010F010, ByVal csvFileName As String)
        MyBase.New(cliRALMEVO010F010, csvFileName)
    End Sub

    ''' <summary>
    ''' 貸出連携処理
    ''' </summary>
    Public Function runProc() As clsThread
        ' Processes the lines strictly in file order and returns their counts in a clsThread.
        ' Exceptions other than the per-line ones handled in the loop are rethrown to the caller
        ' after the Using blocks have released the connection, the row objects and the CSV.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "貸出連携", "【貸出】連携処理 Start")

        ' TotalCount is the expected row count shown on the form, not a count taken from the file.
        ' It drives the progress refresh and the summary log, while ProcessCount reports the lines
        ' actually read.
        Dim TotalCount As Long = 0
        ' Points at the form's CntSet and is invoked through BeginInvoke, so the form's counters
        ' are updated on the form's own thread while this method keeps reading.
        Dim CntSet As RALMEVO010F010.CntSet_Delegate
        ' Replaced by each ReadFields call; setV4Cls rewrites its elements in place.
        Dim CsvColData() As String   ''実際のCSVデータ

        Try

            ''総件数を取得
            TotalCount = CType(cliRALMEVO010F010.lbl141RALMEVO010F010.Text, Integer)
            ' The expected total comes from a form label, so its text must convert to Integer or
            ' CType throws before the file is opened. getModCount turns the total into the refresh
            ' interval CST_MOD_CNT used at the end of each iteration.
            Me.CST_MOD_CNT = getModCount(TotalCount)

            CntSet = AddressOf cliRALMEVO010F010.CntSet

            ''スレッドの結果に返却する件数を初期化
            Dim clsThread As New clsThread()

            ' This connection serves the lookups in setData and the log inserts; the lend insert
            ' itself runs on a separate clsDB created inside exeSQL.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' The two row objects are created once and reused for every line, which is why
                ' both are cleared at the top of each iteration.
                Using MTT_IMP_LOG As New clsRALMEVO_MTT_IMP_LOG_LEND()
                    Using LORRIRIA_LEND As New clsRALMEVO_LORRIRIA_LEND()
                        Using clsCSV As New BRIVIVEL.clsCSV(Me.csvFileName)
                            Dim objExcelReader As Microsoft.VisualBasic.FileIO.TextFieldParser = Nothing
                            Try

                                ' getCSV supplies the TextFieldParser, which is disposed
                                ' explicitly in the Finally below.
                                objExcelReader = clsCSV.getCSV()

                                Dim CntNormal As Long = 0 ''件数(正常)
                                Dim CntError As Long = 0 ''件数(異常)
                                ' cnt is the 1-based position of the line in the file; it becomes
                                ' SERIAL_NO of the log row and the processed count.
                                Dim cnt As Integer = 0

                                Do Until objExcelReader.EndOfData
                                    cnt += 1

                                    ''初期処理
                                    MTT_IMP_LOG.clear()
                                    ' Clearing both rows first keeps values from the previous line
                                    ' out of a line that fails early, for example one with the
                                    ' wrong field count.
                                    LORRIRIA_LEND.clear()

                                    ''CSV数数のチェック
                                    Try
                                        CsvColData = objExcelReader.ReadFields()
                                        ' The field count selects the layout: ENUM_CSV_CNT gives
                                        ' 21 for V3 and 25 for V4. A 22-field line, for example,
                                        ' matches neither and is logged with E0026 without any
                                        ' further checks.
                                        Select Case CsvColData.Length
                                            Case CType(ENUM_CSV_CNT.V3, Integer)
                                                Call setV3Cls(CsvColData, MTT_IMP_LOG)
                                            Case CType(ENUM_CSV_CNT.V4, Integer)
                                                Call setV4Cls(CsvColData, MTT_IMP_LOG)
                                            Case Else
                                                MTT_IMP_LOG.ERR_FLG = cstERR_FLG_ERR
                                                MTT_IMP_LOG.ERR_CD = "E0026"
                                                MTT_IMP_LOG.MESSAGE = cliClsMsg.getMessage(MTT_IMP_LOG.ERR_CD)
                                        End Select
                                    Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                                        ' ReadFields throws MalformedLineException for a line it
                                        ' cannot parse, such as one with an unbalanced quote. The
                                        ' line is logged as E0035 and the parser continues with
                                        ' the next line, so one bad line does not end the import.
                                        MTT_IMP_LOG.ERR_FLG = cstERR_FLG_ERR
                                        MTT_IMP_LOG.ERR_CD = "E0035"
                                        MTT_IMP_LOG.MESSAGE = cliClsMsg.getMessage(MTT_IMP_LOG.ERR_CD, New String() {"データの形式"})
                                    End Try

                                    ''CSVの行数を設定
                                    MTT_IMP_LOG.SERIAL_NO = cnt.ToString()

                                    ' A line already flagged while reading skips validation and
                                    ' the insert, and goes straight to counting and logging.
                                    If MTT_IMP_LOG.ERR_FLG = cstERR_FLG_ERR Then
                                        'DoNothing
                                    Else

                                        ''CSVチェック
                                        If chkCSV(MTT_IMP_LOG) = False Then
                                            ' A False result from chkCSV skips setData and exeSQL;
                                            ' from CheckError on, the line is counted only by its
                                            ' ERR_FLG.
                                            GoTo CheckError
                                        End If

                                        ''データセット（更新領域にセット + DB内データと整合性チェック）
                                        If setData(db, MTT_IMP_LOG, LORRIRIA_LEND) = False Then
                                            ' setData returns False with ERR_FLG, ERR_CD and
                                            ' MESSAGE already set when no history row is found or
                                            ' the item is still out on loan.
                                            GoTo CheckError
                                        End If

                                        ''DB更新
                                        If exeSQL(LORRIRIA_LEND) <> Enum_ExeReturnFlg.eExecute Then
                                            ' Both eSqlError and eError end up here. exeSQL has
                                            ' already reported the SQL error to the form, so the
                                            ' line is only flagged, and ERR_CD and MESSAGE keep
                                            ' whatever values they held.
                                            MTT_IMP_LOG.ERR_FLG = cstERR_FLG_ERR
                                        End If

                                    End If
' Every line passes here whatever its outcome. It is counted, written to MTT_IMP_LOG_LEND through
' the shared connection, and may trigger a form refresh. The refresh fires when cnt is a multiple
' of CST_MOD_CNT or equals TotalCount; with CST_MOD_CNT = 100 and TotalCount = 250, the form is
' updated after rows 100, 200 and 250.
CheckError:

                                    ''CSVチェック項目なし
                                    If MTT_IMP_LOG.ERR_FLG = cstERR_FLG_CORRECT Then
                                        ''正常件数カウント
                                        CntNormal += 1
                                    Else
                                        '' エラー区分
                                        CntError += 1
                                        ' Error rows are tagged with the form's type name as
                                        ' MODULE_CD; normal rows keep whatever MODULE_CD the
                                        ' cleared row holds.
                                        MTT_IMP_LOG.MODULE_CD = GetType(RALMEVO010F010).Name
                                    End If

                                    ''ログの登録
                                    setSqlParam_MTT_IMP_LOG(db, MTT_IMP_LOG)

                                    ''画面の更新条件を満たす場合、View更新
                                    If cnt Mod Me.CST_MOD_CNT = 0 OrElse cnt = TotalCount Then
                                        ''非同期実行で画面の処理件数、正常件数、異常件数を更新する
                                        cliRALMEVO010F010.BeginInvoke(CntSet, RALMEVO010F010.Enum_RENKEI_SYORI.eLEND, False, TotalCount, CntNormal, CntError, cnt)
                                    End If

                                Loop

                                ''ログ出力
                                TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType().Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "ｼｽﾃﾑ管理", "ｼｽﾃﾑ連携", String.Format("貸出，読込件数({0}) 正常件数({1}) ｴﾗｰ件数({2})", TotalCount, CntNormal, CntError))

                                ''コール元に返却する値を設定
                                clsThread.NormalCount = CntNormal '件数(正常)
                                clsThread.ErrorCount = CntError '件数(異常)
                                ' ProcessCount is the number of lines read from the file, which
                                ' can differ from the TotalCount taken from the form label.
                                clsThread.ProcessCount = cnt 'ループ回数
                            Finally

                                ' objExcelReader stays Nothing if getCSV throws, hence the check
                                ' before disposing.
                                If Not objExcelReader Is Nothing Then
                                    objExcelReader.Dispose()
                                End If

                            End Try
                        End Using
                    End Using
                End Using
            End Using

            ' Reached only after every line has been read; the counts were filled inside the
            ' loop's Try.
            Return clsThread

        Catch ex As Exception
            Throw
        Finally
            CsvColData = Nothing
            CntSet = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 更新用領域に値をセットする
    ''' </summary>
    Private Function setData(ByVal pDb As TELREMEX.clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_LEND, ByVal cliLORRIRIA_LEND As clsRALMEVO_LORRIRIA_LEND) As Boolean
        ' Resolves the keys for one validated line and fills cliLORRIRIA_LEND. It returns False,
        ' with the error set on cliOneCsvData, when no matching history row exists (E0015) or the
        ' same item is still lent out (E0033). Otherwise it computes the next LENDSERIAL_NO,
        ' copies the remaining fields and returns True. Database errors are rethrown.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "貸出連携", "【貸出】DB内データと整合性チェック + 更新用領域にセット Start")

        Try
            Dim WORK_HSP_HISTORY_NO As String = String.Empty '入院時科歴連番
            Dim WORK_OPE_DT As String = String.Empty         '手術日

            ' HSP_DT is interpreted by data type. For A and B it is passed as the history sequence
            ' number, and for D and E as the operation date. For C neither filter is set, so both
            ' stay empty strings.
            Select Case cliOneCsvData.DATA_TYPE
                Case "A", "B"
                    WORK_HSP_HISTORY_NO = cliOneCsvData.HSP_DT
                Case "D", "E"
                    WORK_OPE_DT = cliOneCsvData.HSP_DT
                Case "C"
                    'DoNothing
            End Select

            ' getSqlParam_LORRIRIA_CH looks up history rows for the patient and department using
            ' those filters; only the first returned row is used when several match.
            Using dt As DataTable = getSqlParam_LORRIRIA_CH(pDb, cliOneCsvData.PATIENT_NO, cliOneCsvData.DEPT_CD, WORK_HSP_HISTORY_NO, WORK_OPE_DT)

                ' Without a history row the line cannot be attached to anything, so it is rejected
                ' with E0015; a C line is rejected too.
                If dt.Rows.Count = 0 Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0015"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"対象の科歴情報", Nothing})
                    Return False
                Else
                    ' The data type decides how much of the found row is kept. A and D take only
                    ' HSP_HISTORY_NO and use CH_NO 0, B and E take both keys, and C ignores the
                    ' row. Any other DATA_TYPE leaves both keys unassigned here.
                    Select Case cliOneCsvData.DATA_TYPE
                        Case "A", "D" '科歴情報の取得

                            cliLORRIRIA_LEND.HSP_HISTORY_NO = dt.Rows(0).Item("HSP_HISTORY_NO").ToString()
                            cliLORRIRIA_LEND.CH_NO = "0"

                        Case "B", "E" '科歴情報の取得

                            cliLORRIRIA_LEND.HSP_HISTORY_NO = dt.Rows(0).Item("HSP_HISTORY_NO").ToString()
                            cliLORRIRIA_LEND.CH_NO = dt.Rows(0).Item("CH_NO").ToString()

                        Case "C"
                            ' For C the keys are forced to 0, so the open-loan check, the serial
                            ' lookup and the insert all use history 0 and CH_NO 0.
                            cliLORRIRIA_LEND.HSP_HISTORY_NO = "0"
                            cliLORRIRIA_LEND.CH_NO = "0"

                    End Select
                End If

            End Using

            ''▼▼貸し出し中のデータが存在するかチェック▼▼
            pDb.setSQLDa(" SELECT   PATIENT_NO " _
                       & " FROM  LORRIRIA_LEND " _
                       & " WHERE      PATIENT_NO      = @PATIENT_NO" _
                       & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                       & " AND CH_NO           = @CH_NO" _
                       & " AND LENDITEM_CD     = @LENDITEM_CD" _
                       & " AND BACK_DT         IS NULL ", False)
            ' The open-loan check matches the patient, the resolved HSP_HISTORY_NO and CH_NO, and
            ' the item code, where BACK_DT is NULL. Any such row means the item has not been
            ' returned, and the line is rejected before anything is inserted. HSP_HISTORY_NO and
            ' CH_NO are bound as integers from their string values.
            pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParamDa("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParamDa("@LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
            pDb.setValDa("@HSP_HISTORY_NO", cliLORRIRIA_LEND.HSP_HISTORY_NO)
            pDb.setValDa("@CH_NO", cliLORRIRIA_LEND.CH_NO)
            pDb.setValDa("@LENDITEM_CD", cliOneCsvData.LENDITEM_CD)

            Using dt As New DataTable
                pDb.execQueryDa(dt)
                ' Only whether rows come back matters; the selected PATIENT_NO is not read.
                If dt.Rows.Count > 0 Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0033"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"返却されていない貸出物情報", Nothing})
                    Return False
                End If
            End Using

            ''貸し出し連番
            ''貸し出し物ID
            pDb.setSQLDa(" SELECT  ISNULL(MAX(LENDSERIAL_NO),0) +1 " _
                        & " FROM  LORRIRIA_LEND " _
                        & " WHERE      PATIENT_NO      = @PATIENT_NO" _
                        & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                        & " AND CH_NO           = @CH_NO", False)
            ' The next LENDSERIAL_NO is the highest existing number for this patient, history and
            ' CH_NO, across all item codes, plus one; ISNULL makes it 1 when none exists. With
            ' existing numbers 1, 2 and 4, the new row gets 5.
            pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParamDa("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
            pDb.setValDa("@HSP_HISTORY_NO", cliLORRIRIA_LEND.HSP_HISTORY_NO)
            pDb.setValDa("@CH_NO", cliLORRIRIA_LEND.CH_NO)

            Using dt As New DataTable
                pDb.execQueryDa(dt)
                If dt.Rows.Count > 0 Then
                    cliLORRIRIA_LEND.LENDSERIAL_NO = dt.Rows(0).Item(0).ToString
                Else
                    cliLORRIRIA_LEND.LENDSERIAL_NO = "1"
                End If
            End Using

            '変換
            cliLORRIRIA_LEND.PATIENT_NO = cliOneCsvData.PATIENT_NO              '患者ID
            ' Copying happens only after both database checks pass. HSP_DT and DEPT_CD are used
            ' for the lookup only and are not carried into the lend row, and the date fields are
            ' copied as text.
            cliLORRIRIA_LEND.LENDITEM_CD = cliOneCsvData.LENDITEM_CD            ''貸し出し物ID
            ' SLIP_CD and IN_OUT_HSP_DIV are not taken from the CSV; both are inserted as empty
            ' strings.
            cliLORRIRIA_LEND.SLIP_CD = String.Empty     ''貸し出し物拡張
            cliLORRIRIA_LEND.LENDAIM_CD = cliOneCsvData.LENDAIM_CD              ''貸し出し目的
            cliLORRIRIA_LEND.LCT_CD = cliOneCsvData.LCT_CD                      ''貸し出し元場所
            cliLORRIRIA_LEND.ISSUE_DT = cliOneCsvData.ISSUE_DT                  ''貸し出し日時
            cliLORRIRIA_LEND.EXPECTBACK_DT = cliOneCsvData.EXPECTBACK_DT        ''返却予定日時
            cliLORRIRIA_LEND.URGEDBACK_DT = cliOneCsvData.URGEDBACK_DT          ''催促日時
            cliLORRIRIA_LEND.BACK_DT = cliOneCsvData.BACK_DT                    ''返却日時
            cliLORRIRIA_LEND.BORROWER_DIV = cliOneCsvData.BORROWER_DIV          ''借り手区分
            cliLORRIRIA_LEND.BORROWER_CD = cliOneCsvData.BORROWER_CD            ''借り手ID
            cliLORRIRIA_LEND.BORROWER_NM = cliOneCsvData.BORROWER_NM            ''借り手名
            cliLORRIRIA_LEND.TAKER_DIV = cliOneCsvData.TAKER_DIV                ''借り手（持ち出し当）区分
            cliLORRIRIA_LEND.TAKER_CD = cliOneCsvData.TAKER_CD                  ''借り手（持ち出し当）ID
            cliLORRIRIA_LEND.TAKER_NM = cliOneCsvData.TAKER_NM                  ''借り手（持ち出し当）名
            cliLORRIRIA_LEND.LENDCLERK_CD = cliOneCsvData.LENDCLERK_CD          ''貸出操作者ID
            cliLORRIRIA_LEND.BACKCLERK_CD = cliOneCsvData.BACKCLERK_CD          ''返却操作者ID
            cliLORRIRIA_LEND.REMARKS = cliOneCsvData.REMARKS                    ''備考
            cliLORRIRIA_LEND.IN_OUT_HSP_DIV = String.Empty                      ''入院外来区分

            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' CSVの単票チェック
    ''' </summary>
    Private Function chkCSV(ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_LEND) As Boolean
        ' Validates one mapped line in a fixed order and stops at the first failure. First the
        ' length of every item is checked against setInputDisit. Then, item by item, the required
        ' check runs, followed by the format check for that item. Each check receives ERR_FLG,
        ' ERR_CD and MESSAGE of the row, and the method itself reports only True or False.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "貸出連携", "【貸出】CSVチェック処理 Start")

        Dim DataTypeArr() As Char
        Dim Disit As List(Of Integer) = Nothing
        Dim Items As List(Of String) = Nothing

        Try

            Dim isCheck As Boolean
            ''桁数定義

            ''入力項目所得
            Items = New List(Of String)
            ''データ区分のDisit定義
            DataTypeArr = New Char() {"A"c, "B"c, "C"c, "D"c, "E"c}

            ' Items must stay in this order: its positions match the length table from
            ' setInputDisit, the index cases in the loop below and the field positions read in
            ' setV3Cls and setV4Cls.
            Items.Add(cliOneCsvData.DATA_TYPE)             ''データ区分
            Items.Add(cliOneCsvData.PATIENT_NO)            ''患者ID
            Items.Add(cliOneCsvData.DEPT_CD)               ''診療科
            Items.Add(cliOneCsvData.HSP_DT)                ''入院時科歴順連番
            Items.Add(cliOneCsvData.LENDITEM_CD)           ''貸し出し物ID
            Items.Add(cliOneCsvData.LENDAIM_CD)            ''貸し出し目的
            Items.Add(cliOneCsvData.LCT_CD)                ''貸し出し元場所
            Items.Add(cliOneCsvData.ISSUE_DT)              ''貸し出し日時
            Items.Add(cliOneCsvData.EXPECTBACK_DT)         ''返却予定日時
            Items.Add(cliOneCsvData.URGEDBACK_DT)          ''催促日時
            Items.Add(cliOneCsvData.BACK_DT)               ''返却日時
            Items.Add(cliOneCsvData.BORROWER_DIV)          ''借り手区分
            Items.Add(cliOneCsvData.BORROWER_CD)           ''借り手ID
            Items.Add(cliOneCsvData.BORROWER_NM)           ''借り手名
            Items.Add(cliOneCsvData.TAKER_DIV)             ''借り手（持ち出し当）区分
            Items.Add(cliOneCsvData.TAKER_CD)              ''借り手（持ち出し当）ID
            Items.Add(cliOneCsvData.TAKER_NM)              ''借り手（持ち出し当）名
            Items.Add(cliOneCsvData.LENDCLERK_CD)          ''貸出操作者ID
            Items.Add(cliOneCsvData.BACKCLERK_CD)          ''返却操作者ID
            Items.Add(cliOneCsvData.REMARKS)               ''備考

            ''桁数取得
            Disit = setInputDisit()

            ''入力チェック
            If Me.chkCsvDisit(Items, Disit, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE, Nothing) = False Then
                ' Length failures stop here, before any required or format check runs. Items has
                ' 20 entries and the length table 25, so the last five lengths have no matching
                ' item.
                Return False
            End If

            For i As Integer = 0 To Items.Count - 1

                isCheck = False

                ''必須チェックを行うもの
                Select Case i
                    ' Always required: data type (0), patient ID (1), item ID (4), issue date (7)
                    ' and borrower division (11).
                    Case 0, 1, 4, 7, 11
                        ''データ区分、患者ID
                        ''これが未入力の場合、以下のチェックは声する必要がない
                        isCheck = True
                    ' Department (2) and HSP_DT (3) are required for every data type except C.
                    ' String.Equals compares case-sensitively, so a lower-case c would still
                    ' require them.
                    Case 2, 3
                        ''診療科または入院時科歴順連番
                        ''ただし、データ区分が'C'の場合は除く
                        If cliOneCsvData.DATA_TYPE.Equals("C") = False Then
                            isCheck = True
                        End If
                    Case Else
                        isCheck = False
                End Select

                ' The required check of an item runs before its format check, so an empty required
                ' value is reported by chkCsvRequiredItem rather than by a format check.
                If isCheck = True Then
                    ''必須チェック
                    If Me.chkCsvRequiredItem(Items(i), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                        Return False
                    End If
                End If

                Select Case i
                    Case 0 'データ区分

                        ' The data type is checked against A through E in DataTypeArr; setData
                        ' chooses how to use HSP_DT based on these letters.
                        If Me.chkCsvDATA_TYPE(Items(i), DataTypeArr, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If
                    Case 1 '患者ID

                        ' The patient ID gets its own format check through chkCsvPATIENT_NO.
                        If Me.chkCsvPATIENT_NO(Items(i), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If
                    ' Apart from the date cases below, no type-specific check runs here. Items 5,
                    ' 6 and 12 through 19 are validated by length alone, and items 4 and 11 by
                    ' length and presence.
                    Case Else  '必須チェックのみでよいもの
                        Select Case i
                            ' Dates are format-checked at 3 (HSP_DT), 7 (issue), 8 (expected
                            ' return), 9 (reminder) and 10 (return). Index 3 is skipped for C,
                            ' where it is not required either. The optional dates 8 to 10 go
                            ' through chkCsvDate even when empty.
                            Case 3, 7, 8, 9, 10
                                ''データ区分がC以外
                                If i = 3 AndAlso cliOneCsvData.DATA_TYPE.Equals("C") = True Then
                                    ''DoNothing
                                Else
                                    If Me.chkCsvDate(Items(i), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                                        '日付書式チェック
                                        Return False
                                    End If
                                End If
                        End Select
                End Select

            Next

            Return True

        Catch ex As Exception
            Throw

        Finally
            If Not Disit Is Nothing Then
                Disit.Clear()
            End If
            Disit = Nothing

            If Not Items Is Nothing Then
                Items.Clear()
            End If
            Items = Nothing

            Erase DataTypeArr
        End Try

    End Function

    ''' <summary>
    ''' 桁数定義
    ''' </summary>
    Private Function setInputDisit() As List(Of Integer)
        ' Returns the maximum length of each input item, position by position with Items in
        ' chkCSV; for example, data type 1, patient ID 10 and remarks 100. The first 20 entries
        ' follow the mapped CSV fields.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "貸出連携", "【貸出】桁数定義 Start")

        ''入力項目数分の配列数でよい
        Dim Disit As List(Of Integer) = Nothing

        Try

            Disit = New List(Of Integer)
            Disit.Add(1)                                    ''データ区分
            Disit.Add(10)                                   ''患者ID
            Disit.Add(2)                                    ''診療科
            Disit.Add(10)                                   ''入院時科歴順連番
            Disit.Add(1)                                    ''貸し出し物ID
            Disit.Add(2)                                    ''貸し出し目的
            Disit.Add(3)                                    ''貸し出し元場所
            Disit.Add(10)                                   ''貸し出し日時
            Disit.Add(10)                                   ''返却予定日時
            Disit.Add(10)                                   ''催促日時
            Disit.Add(10)                                   ''返却日時
            Disit.Add(3)                                    ''借り手区分
            Disit.Add(8)                                    ''借り手ID
            Disit.Add(30)                                   ''借り手名
            Disit.Add(3)                                    ''借り手（持ち出し当）区分
            Disit.Add(8)                                    ''借り手（持ち出し当）ID
            Disit.Add(30)                                   ''借り手（持ち出し当）名
            Disit.Add(8)                                    ''貸出操作者ID
            Disit.Add(8)                                    ''返却操作者ID
            Disit.Add(100)                                  ''備考
            ' These five lengths belong to names that no Items entry carries; they bring the table
            ' to 25 entries, the same as ENUM_CSV_CNT.V4.
            Disit.Add(1)                                    ''処理区分
            Disit.Add(1)                                    ''入退区分
            Disit.Add(1)                                    ''処理コード
            Disit.Add(1)                                    ''更新条件
            Disit.Add(1)                                    ''作成区分

            Return Disit

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' V3レイアウト変換
    ''' </summary>
    Private Sub setV3Cls(ByVal oneCsv() As String, ByVal cliCsvData As clsRALMEVO_MTT_IMP_LOG_LEND)
        ' Maps a 21-field V3 line onto the log row by position. Only fields 0 to 19 are read, so
        ' field 20 is not stored, and values are taken as read, without the cleaning setV4Cls
        ' applies.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "貸出連携", "【貸出】V3レイアウト変換 Start")

        Try

            cliCsvData.clear()

            cliCsvData.DATA_TYPE = oneCsv(0)             ''データ区分
            cliCsvData.PATIENT_NO = oneCsv(1)            ''患者ID
            cliCsvData.DEPT_CD = oneCsv(2)               ''診療科
            cliCsvData.HSP_DT = oneCsv(3)                ''入院時科歴順連番
            cliCsvData.LENDITEM_CD = oneCsv(4)           ''貸し出し物ID
            cliCsvData.LENDAIM_CD = oneCsv(5)            ''貸し出し目的
            cliCsvData.LCT_CD = oneCsv(6)                ''貸し出し元場所
            cliCsvData.ISSUE_DT = oneCsv(7)              ''貸し出し日時
            cliCsvData.EXPECTBACK_DT = oneCsv(8)         ''返却予定日時
            cliCsvData.URGEDBACK_DT = oneCsv(9)          ''催促日時
            cliCsvData.BACK_DT = oneCsv(10)              ''返却日時
            cliCsvData.BORROWER_DIV = oneCsv(11)         ''借り手区分
            cliCsvData.BORROWER_CD = oneCsv(12)          ''借り手ID
            cliCsvData.BORROWER_NM = oneCsv(13)          ''借り手名
            cliCsvData.TAKER_DIV = oneCsv(14)            ''借り手（持ち出し当）区分
            cliCsvData.TAKER_CD = oneCsv(15)             ''借り手（持ち出し当）ID
            cliCsvData.TAKER_NM = oneCsv(16)             ''借り手（持ち出し当）名
            cliCsvData.LENDCLERK_CD = oneCsv(17)         ''貸出操作者ID
            cliCsvData.BACKCLERK_CD = oneCsv(18)         ''返却操作者ID
            cliCsvData.REMARKS = oneCsv(19)              ''備考

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' V4レイアウト変換
    ''' </summary>
    Private Sub setV4Cls(ByVal oneCsv() As String, ByVal cliCsvData As clsRALMEVO_MTT_IMP_LOG_LEND)
        ' Maps a 25-field V4 line by the same positions as setV3Cls after cleaning every field.
        ' Fields 20 to 24 are cleaned but not stored.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "貸出連携", "【貸出】V4レイアウト変換 Start")

        Try

            '▼▼NULL文字を除去▼▼
            For i As Integer = 0 To UBound(oneCsv)
                ' Each null character becomes a space and trailing spaces are then trimmed, so
                ' padding does not count toward the length check. A patient ID of "12345" followed
                ' by three null characters ends up as "12345", while a null inside a value stays
                ' as a space. This edits the caller's array in place.
                oneCsv(i) = oneCsv(i).Replace(CType(vbNullChar, Char), " "c) '||Null文字を空白に変換する
                oneCsv(i) = RTrim(oneCsv(i)) '||空白だと文字数(桁数)割れするため、取り除く。
            Next
            '▲▲NULL文字を除去▲▲

            cliCsvData.clear()

            cliCsvData.DATA_TYPE = oneCsv(0)             ''データ区分
            cliCsvData.PATIENT_NO = oneCsv(1)            ''患者ID
            cliCsvData.DEPT_CD = oneCsv(2)               ''診療科
            cliCsvData.HSP_DT = oneCsv(3)                ''入院時科歴順連番
            cliCsvData.LENDITEM_CD = oneCsv(4)           ''貸し出し物ID
            cliCsvData.LENDAIM_CD = oneCsv(5)            ''貸し出し目的
            cliCsvData.LCT_CD = oneCsv(6)                ''貸し出し元場所
            cliCsvData.ISSUE_DT = oneCsv(7)              ''貸し出し日時
            cliCsvData.EXPECTBACK_DT = oneCsv(8)         ''返却予定日時
            cliCsvData.URGEDBACK_DT = oneCsv(9)          ''催促日時
            cliCsvData.BACK_DT = oneCsv(10)              ''返却日時
            cliCsvData.BORROWER_DIV = oneCsv(11)         ''借り手区分
            cliCsvData.BORROWER_CD = oneCsv(12)          ''借り手ID
            cliCsvData.BORROWER_NM = oneCsv(13)          ''借り手名
            cliCsvData.TAKER_DIV = oneCsv(14)            ''借り手（持ち出し当）区分
            cliCsvData.TAKER_CD = oneCsv(15)             ''借り手（持ち出し当）ID
            cliCsvData.TAKER_NM = oneCsv(16)             ''借り手（持ち出し当）名
            cliCsvData.LENDCLERK_CD = oneCsv(17)         ''貸出操作者ID
            cliCsvData.BACKCLERK_CD = oneCsv(18)         ''返却操作者ID
            cliCsvData.REMARKS = oneCsv(19)              ''備考

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' 登録
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function exeSQL(ByVal cliLORRIRIA_LEND As clsRALMEVO_LORRIRIA_LEND) As Enum_ExeReturnFlg
        ' Inserts one prepared lend row in its own transaction on a new clsDB. Each row therefore
        ' commits or rolls back on its own, and rows committed earlier stay in place when a later
        ' one fails. Returns eExecute after the commit; an SqlException is rolled back, reported
        ' through the form's ErrorProc and mapped to a return value.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "貸出連携", "【貸出】登録 Start")

        Try

            ' Begin, commit and rollback below are issued only on this instance, not on the
            ' connection runProc uses for lookups and log rows.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                Try

                    '-----------------------------
                    ''トランザクション開始
                    '-----------------------------
                    db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

                    '-------------------------
                    ''登録
                    '-------------------------
                    setSqlParam_LORRIRIA_LEND(db, False, cliLORRIRIA_LEND)

                    '-----------------------------
                    ''トランザクション終了
                    '-----------------------------
                    db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                    ''正常終了
                    Return Enum_ExeReturnFlg.eExecute

                Catch ex As Data.SqlClient.SqlException
                    ' Only SqlException is turned into a return value. Any other exception calls
                    ' ctlTran(RollBack) on an open transaction and is rethrown, which ends the whole
                    ' import through runProc.
                    If db.statTran = True Then
                        db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                    End If

                    ''SQLエラー
                    cliRALMEVO010F010.ErrorProc(ex, True)
                    ' SQL Server error 2627 is a primary key or unique constraint violation,
                    ' returned as eSqlError; every other SQL error becomes eError. runProc treats
                    ' both as a failed line.
                    If ex.Number = 2627 Then
                        Return Enum_ExeReturnFlg.eSqlError
                    Else
                        Return Enum_ExeReturnFlg.eError
                    End If

                Catch ex As Exception
                    If db.statTran = True Then
                        db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                    End If
                    Throw
                End Try

            End Using

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' 貸し出し物履歴の登録
    ''' </summary>
    Private Function setSqlParam_LORRIRIA_LEND(ByVal pDb As TELREMEX.clsDB, ByVal tran As Boolean, ByVal cliLORRIRIA_LEND As clsRALMEVO_LORRIRIA_LEND) As Boolean
        ' Binds the 24 columns of the lend row and executes the insert on pDb, inside the
        ' transaction exeSQL has begun. Date columns are bound as DateTime from the row's string
        ' values. LASTUPDUSER_CD comes from the form's _userID and LASTUPD_DT from the local clock
        ' at the time of the call.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "貸出連携", "【貸出】SQLパラメータ設定 Start")

        Try

            pDb.setSQL(" INSERT INTO LORRIRIA_LEND " _
                                & "( " _
                                & "PATIENT_NO" _
                                & ",HSP_HISTORY_NO" _
                                & ",CH_NO" _
                                & ",LENDITEM_CD" _
                                & ",LENDSERIAL_NO" _
                                & ",SLIP_CD" _
                                & ",LENDAIM_CD" _
                                & ",LCT_CD" _
                                & ",ISSUE_DT" _
                                & ",EXPECTBACK_DT" _
                                & ",URGEDBACK_DT" _
                                & ",BACK_DT" _
                                & ",BORROWER_DIV" _
                                & ",BORROWER_CD" _
                                & ",BORROWER_NM" _
                                & ",TAKER_DIV" _
                                & ",TAKER_CD" _
                                & ",TAKER_NM" _
                                & ",LENDCLERK_CD" _
                                & ",BACKCLERK_CD" _
                                & ",REMARKS" _
                                & ",IN_OUT_HSP_DIV" _
                                & ",LASTUPDUSER_CD" _
                                & ",LASTUPD_DT" _
                                & ")" _
                                & " VALUES" _
                                & " ( " _
                                & "@PATIENT_NO" _
                                & ",@HSP_HISTORY_NO" _
                                & ",@CH_NO" _
                                & ",@LENDITEM_CD" _
                                & ",@LENDSERIAL_NO" _
                                & ",@SLIP_CD" _
                                & ",@LENDAIM_CD" _
                                & ",@LCT_CD" _
                                & ",@ISSUE_DT" _
                                & ",@EXPECTBACK_DT" _
                                & ",@URGEDBACK_DT" _
                                & ",@BACK_DT" _
                                & ",@BORROWER_DIV" _
                                & ",@BORROWER_CD" _
                                & ",@BORROWER_NM" _
                                & ",@TAKER_DIV" _
                                & ",@TAKER_CD" _
                                & ",@TAKER_NM" _
                                & ",@LENDCLERK_CD" _
                                & ",@BACKCLERK_CD" _
                                & ",@REMARKS" _
                                & ",@IN_OUT_HSP_DIV" _
                                & ",@LASTUPDUSER_CD" _
                                & ",@LASTUPD_DT" _
                                & ")", False)
            ' Each placeholder in the SQL needs a setParam with its type and a setVal with the
            ' same name, so adding a column means changing all three places.
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LENDSERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@SLIP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LENDAIM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ISSUE_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@EXPECTBACK_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@URGEDBACK_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@BACK_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@BORROWER_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@BORROWER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@BORROWER_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TAKER_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TAKER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TAKER_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LENDCLERK_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@BACKCLERK_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@REMARKS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@IN_OUT_HSP_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

            pDb.setVal("@PATIENT_NO", cliLORRIRIA_LEND.PATIENT_NO)
            pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_LEND.HSP_HISTORY_NO)
            pDb.setVal("@CH_NO", cliLORRIRIA_LEND.CH_NO)
            pDb.setVal("@LENDITEM_CD", cliLORRIRIA_LEND.LENDITEM_CD)
            pDb.setVal("@LENDSERIAL_NO", cliLORRIRIA_LEND.LENDSERIAL_NO)
            pDb.setVal("@SLIP_CD", cliLORRIRIA_LEND.SLIP_CD)
            pDb.setVal("@LENDAIM_CD", cliLORRIRIA_LEND.LENDAIM_CD)
            pDb.setVal("@LCT_CD", cliLORRIRIA_LEND.LCT_CD)
            pDb.setVal("@ISSUE_DT", cliLORRIRIA_LEND.ISSUE_DT)
            pDb.setVal("@EXPECTBACK_DT", cliLORRIRIA_LEND.EXPECTBACK_DT)
            pDb.setVal("@URGEDBACK_DT", cliLORRIRIA_LEND.URGEDBACK_DT)
            pDb.setVal("@BACK_DT", cliLORRIRIA_LEND.BACK_DT)
            pDb.setVal("@BORROWER_DIV", cliLORRIRIA_LEND.BORROWER_DIV)
            pDb.setVal("@BORROWER_CD", cliLORRIRIA_LEND.BORROWER_CD)
            pDb.setVal("@BORROWER_NM", cliLORRIRIA_LEND.BORROWER_NM)
            pDb.setVal("@TAKER_DIV", cliLORRIRIA_LEND.TAKER_DIV)
            pDb.setVal("@TAKER_CD", cliLORRIRIA_LEND.TAKER_CD)
            pDb.setVal("@TAKER_NM", cliLORRIRIA_LEND.TAKER_NM)
            pDb.setVal("@LENDCLERK_CD", cliLORRIRIA_LEND.LENDCLERK_CD)
            pDb.setVal("@BACKCLERK_CD", cliLORRIRIA_LEND.BACKCLERK_CD)
            pDb.setVal("@REMARKS", cliLORRIRIA_LEND.REMARKS)
            pDb.setVal("@IN_OUT_HSP_DIV", cliLORRIRIA_LEND.IN_OUT_HSP_DIV)
            pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
            pDb.setVal("@LASTUPD_DT", DateTime.Now)

            pDb.execNonQuery(tran)

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' ログの登録
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setSqlParam_MTT_IMP_LOG(ByVal pDb As TELREMEX.clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_LEND)
        ' Writes one MTT_IMP_LOG_LEND row for every CSV line, successful or not, through runProc's
        ' shared connection. Unlike the lend insert, all CSV date fields are bound as NVarChar, so
        ' the raw text of a line that failed its date check can still be stored. SERIAL_NO and
        ' ERR_FLG are bound as integers, and REG_DT and LASTUPD_DT both take the current time.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "貸出連携", "【貸出】ログ登録 Start")

        Try

            pDb.setSQL(" INSERT INTO MTT_IMP_LOG_LEND " _
                                & "( " _
                                & "REG_DT" _
                                & ",SERIAL_NO" _
                                & ",ERR_FLG" _
                                & ",DATA_TYPE" _
                                & ",PATIENT_NO" _
                                & ",DEPT_CD" _
                                & ",HSP_DT" _
                                & ",LENDITEM_CD" _
                                & ",LENDAIM_CD" _
                                & ",LCT_CD" _
                                & ",ISSUE_DT" _
                                & ",EXPECTBACK_DT" _
                                & ",URGEDBACK_DT" _
                                & ",BACK_DT" _
                                & ",BORROWER_DIV" _
                                & ",BORROWER_CD" _
                                & ",BORROWER_NM" _
                                & ",TAKER_DIV" _
                                & ",TAKER_CD" _
                                & ",TAKER_NM" _
                                & ",LENDCLERK_CD" _
                                & ",BACKCLERK_CD" _
                                & ",REMARKS" _
                                & ",SPARE01" _
                                & ",SPARE02" _
                                & ",SPARE03" _
                                & ",SPARE04" _
                                & ",SPARE05" _
                                & ",MODULE_CD" _
                                & ",ERR_CD" _
                                & ",MESSAGE" _
                                & ",LASTUPDUSER_CD" _
                                & ",LASTUPD_DT" _
                                & ")" _
                                & " VALUES" _
                                & " ( " _
                                & "@REG_DT" _
                                & ",@SERIAL_NO" _
                                & ",@ERR_FLG" _
                                & ",@DATA_TYPE" _
                                & ",@PATIENT_NO" _
                                & ",@DEPT_CD" _
                                & ",@HSP_DT" _
                                & ",@LENDITEM_CD" _
                                & ",@LENDAIM_CD" _
                                & ",@LCT_CD" _
                                & ",@ISSUE_DT" _
                                & ",@EXPECTBACK_DT" _
                                & ",@URGEDBACK_DT" _
                                & ",@BACK_DT" _
                                & ",@BORROWER_DIV" _
                                & ",@BORROWER_CD" _
                                & ",@BORROWER_NM" _
                                & ",@TAKER_DIV" _
                                & ",@TAKER_CD" _
                                & ",@TAKER_NM" _
                                & ",@LENDCLERK_CD" _
                                & ",@BACKCLERK_CD" _
                                & ",@REMARKS" _
                                & ",@SPARE01" _
                                & ",@SPARE02" _
                                & ",@SPARE03" _
                                & ",@SPARE04" _
                                & ",@SPARE05" _
                                & ",@MODULE_CD" _
                                & ",@ERR_CD" _
                                & ",@MESSAGE" _
                                & ",@LASTUPDUSER_CD" _
                                & ",@LASTUPD_DT" _
                                & ")", False)
            pDb.setParam("@REG_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@DATA_TYPE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LENDAIM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ISSUE_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@EXPECTBACK_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@URGEDBACK_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@BACK_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@BORROWER_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@BORROWER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@BORROWER_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TAKER_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TAKER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TAKER_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LENDCLERK_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@BACKCLERK_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@REMARKS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE01", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE02", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE03", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE04", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE05", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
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
            pDb.setVal("@HSP_DT", cliOneCsvData.HSP_DT)
            pDb.setVal("@LENDITEM_CD", cliOneCsvData.LENDITEM_CD)
            pDb.setVal("@LENDAIM_CD", cliOneCsvData.LENDAIM_CD)
            pDb.setVal("@LCT_CD", cliOneCsvData.LCT_CD)
            pDb.setVal("@ISSUE_DT", cliOneCsvData.ISSUE_DT)
            pDb.setVal("@EXPECTBACK_DT", cliOneCsvData.EXPECTBACK_DT)
            pDb.setVal("@URGEDBACK_DT", cliOneCsvData.URGEDBACK_DT)
            pDb.setVal("@BACK_DT", cliOneCsvData.BACK_DT)
            pDb.setVal("@BORROWER_DIV", cliOneCsvData.BORROWER_DIV)
            pDb.setVal("@BORROWER_CD", cliOneCsvData.BORROWER_CD)
            pDb.setVal("@BORROWER_NM", cliOneCsvData.BORROWER_NM)
            pDb.setVal("@TAKER_DIV", cliOneCsvData.TAKER_DIV)
            pDb.setVal("@TAKER_CD", cliOneCsvData.TAKER_CD)
            pDb.setVal("@TAKER_NM", cliOneCsvData.TAKER_NM)
            pDb.setVal("@LENDCLERK_CD", cliOneCsvData.LENDCLERK_CD)
            pDb.setVal("@BACKCLERK_CD", cliOneCsvData.BACKCLERK_CD)
            pDb.setVal("@REMARKS", cliOneCsvData.REMARKS)
            ' SPARE01 to SPARE05 are never assigned in this class, so they carry whatever the
            ' cleared row holds.
            pDb.setVal("@SPARE01", cliOneCsvData.SPARE01)
            pDb.setVal("@SPARE02", cliOneCsvData.SPARE02)
            pDb.setVal("@SPARE03", cliOneCsvData.SPARE03)
            pDb.setVal("@SPARE04", cliOneCsvData.SPARE04)
            pDb.setVal("@SPARE05", cliOneCsvData.SPARE05)
            pDb.setVal("@MODULE_CD", cliOneCsvData.MODULE_CD)
            pDb.setVal("@ERR_CD", cliOneCsvData.ERR_CD)
            pDb.setVal("@MESSAGE", cliOneCsvData.MESSAGE)
            pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
            pDb.setVal("@LASTUPD_DT", DateTime.Now)

            ' runProc does not catch failures of this insert per line, so an exception here is
            ' rethrown and ends the whole import.
            pDb.execNonQuery()

        Catch ex As Exception
            Throw

        End Try

    End Sub

#Region "enum"
    ''' <summary>
    ''' Field counts that identify the two CSV layouts in runProc; any other count is rejected with
    ''' E0026.
    ''' </summary>
    Private Enum ENUM_CSV_CNT As Integer
        ''V3レイアウト名称を列挙体に定義(項目数)
        V3 = 21
        ''V4レイアウト名称を列挙体に定義(項目数)
        V4 = 25
    End Enum

#End Region

End Class
