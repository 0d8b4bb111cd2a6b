' Imports a disease CSV file record by record into LORRIRIA_DISEASE and writes one
' MTT_IMP_LOG_DISEASE log row for every record read. runProc picks the column layout from each
' record's field count and maps it with setV3Cls or setV4Cls. It then runs three steps in a fixed
' order: chkCSV checks the raw values, setData resolves the department history and fills every
' code from the master tables, and exeSQL writes the row and refreshes the LORRIRIA_CH counters
' inside one transaction. One clsDB connection and two holder objects, cleared at the start of
' each record, are shared by all steps. setData must run before exeSQL, because it supplies the
' history keys and the disease serial number that the writes use.
Option Strict On
Option Explicit On

Imports System.Windows.Forms
Imports TELREMEX

''' <summary>  病名連携 </summary>
Public Class clsRALMEVO_BT4BM
    Inherits clsRALMEVO_BT4



    ''' <summary>  病名（追加）ファイルチェック </summary>
    Private Enum ENUM_CSV_CNT
        ''' <summary>
        ''' Values are CSV field counts, not version numbers. A record with 37 or 40 fields goes to
        ''' setV3Cls and one with 45 fields goes to setV4Cls. Any other count is logged as error
        ''' E0026 and is never checked or imported.
        ''' </summary>
        V323 = 37
        V3 = 40
        V4 = 45
    End Enum


    ''' <summary>
    ''' Hands the calling form and the CSV path to the base class. runProc later reads them as the
    ''' inherited members cliRALMEVO010F010 and csvFileName.
    ''' </summary>
    Public Sub New(ByVal cliRALMEVO010F010 As RALMEVO010F010, ByVal csvFileName As String)
        MyBase.New(cliRALMEVO010F010, csvFileName)
    End Sub

    ''' <summary>
    ''' 連携処理メイン
    ''' </summary>
    Public Function runProc() As clsThread

        ' Reads the whole file once, on the caller's thread, and returns the normal, error and
        ' processed counts in a clsThread. Per-record failures are counted and logged, and the
        ' loop goes on. An exception that none of the steps handles leaves through the rethrow at
        ' the end and stops the run. The counts in the returned object are filled only when the
        ' loop finishes.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name _
                                                      , "システム連携", "病名連携", "【病名】連携処理 Start")

        ' The expected record total comes from the text of a form label, not from the file. It
        ' drives the final progress tick and the summary log. A label text that cannot be
        ' converted to Long makes CType throw before any record is read.
        Dim wallCount As Long = 0
        ' The result object. It receives the three counters only after the loop has finished.
        Dim clsThread = New clsThread

        ' wOkCount and wError together always equal wCount, because each record ends in exactly
        ' one of the two branches after the import steps.
        Dim wOkCount As Long = 0
        Dim wError As Long = 0
        ' wCount counts every record read, including malformed ones and ones with a wrong field
        ' count. It becomes the log SERIAL_NO and the ProcessCount.
        Dim wCount As Integer = 0

        Try
            Dim wStCnt As RALMEVO010F010.CntSet_Delegate
            'ProgressBarサンプルコード-----------------------------------------------
            wallCount = CType(cliRALMEVO010F010.lbl047RALMEVO010F010.Text, Long)

            ' CST_MOD_CNT is the inherited progress interval taken from the expected total. If
            ' getModCount returned 10 for a total of 25, the form would be refreshed after records
            ' 10, 20 and 25.
            CST_MOD_CNT = getModCount(wallCount)
            'ProgressBarサンプルコード-----------------------------------------------

            wStCnt = AddressOf cliRALMEVO010F010.CntSet

#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
            ' One connection serves the whole run. Every lookup, write and log insert of every
            ' record goes through it. The nested Using blocks dispose the parser, the file reader,
            ' the holders and finally the connection, in reverse order of creation.
            Using wDB As clsDB = New clsDB(clsSysMst.ctlConfigData, False)

#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません

#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                ' Holder for the LORRIRIA_DISEASE row being built. It is reused for each record
                ' and filled only by setData.
                Using wLORRIRIA_DISEASE = New clsRALMEVO_LORRIRIA_DISEASE

#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません

#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                    ' Holder for the raw CSV values and the error state of the current record. The
                    ' log insert writes it whatever the outcome.
                    Using wMTT_IMP_LOG = New clsRALMEVO_MTT_IMP_LOG_DISEASE

#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません

#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                        ' The reader's getCSV result exposes EndOfData and ReadFields and raises
                        ' Microsoft.VisualBasic.FileIO.MalformedLineException, the same members as
                        ' the framework's TextFieldParser.
                        Using wCls = New BRIVIVEL.clsCSV(csvFileName)

#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません

#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                            Using wOneCSV = wCls.getCSV

#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                                Dim wReadData() As String

                                ' Each pass handles exactly one CSV record, from parsing to
                                ' logging. An empty file skips the loop and returns zero counts.
                                Do Until wOneCSV.EndOfData

                                    ' Incremented before parsing, so a malformed line still uses
                                    ' up a serial number and is logged under it.
                                    wCount = wCount + 1

                                    ' Both holders are reset so that no code, flag or error from
                                    ' the previous record reaches this one. setV3Cls and setV4Cls
                                    ' clear the log holder again before mapping.
                                    wMTT_IMP_LOG.clear()
                                    wLORRIRIA_DISEASE.clear()

                                    Try
                                        ' ReadFields can throw MalformedLineException for a line
                                        ' it cannot split. The Catch below turns that into error
                                        ' E0035 instead of stopping the loop.
                                        wReadData = wOneCSV.ReadFields
                                        ' Dispatch on field count. Example: 45 fields calls
                                        ' setV4Cls, 37 or 40 call setV3Cls, and 44 falls to the
                                        ' error branch.
                                        Select Case wReadData.Length
                                            Case ENUM_CSV_CNT.V323, ENUM_CSV_CNT.V3
                                                Call setV3Cls(wReadData, wMTT_IMP_LOG)
                                            Case ENUM_CSV_CNT.V4
                                                Call setV4Cls(wReadData, wMTT_IMP_LOG)
                                            ' A wrong field count leaves every data field empty in
                                            ' the log row. Only the error code and message are
                                            ' recorded.
                                            Case Else
                                                ' エラーデータにセット
                                                wMTT_IMP_LOG.ERR_FLG = conERR
                                                wMTT_IMP_LOG.ERR_CD = conE0026
                                                wMTT_IMP_LOG.MESSAGE = cliClsMsg.getMessage(wMTT_IMP_LOG.ERR_CD)
                                        End Select

                                    Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                                        ' A line that cannot be parsed is recorded as E0035, with
                                        ' 'データの形式' filled into the message. The import steps below
                                        ' are then skipped because ERR_FLG is set.
                                        wMTT_IMP_LOG.ERR_FLG = conERR
                                        wMTT_IMP_LOG.ERR_CD = conE0035
                                        'エラー内容セット
                                        wMTT_IMP_LOG.MESSAGE = cliClsMsg.getMessage(wMTT_IMP_LOG.ERR_CD, New String() {"データの形式"})

                                    End Try

                                    ' Assigned after the layout mapping, so the holder's clear()
                                    ' inside setV3Cls or setV4Cls runs before the serial is set.
                                    wMTT_IMP_LOG.SERIAL_NO = wCount.ToString()

                                    '取込処理
                                    If wMTT_IMP_LOG.ERR_FLG = conERR Then
                                        'エラーが発生している場合

                                    Else
                                        'CSVの中身チェック
                                        '共通チェック
                                        If chkCSV(wMTT_IMP_LOG) = True Then

                                            'データセット処理
                                            If setData(wDB, wMTT_IMP_LOG, wLORRIRIA_DISEASE) = True Then

                                                'データ登録更新処理
                                                If exeSQL(wDB, wMTT_IMP_LOG, wLORRIRIA_DISEASE) <> Enum_ExeReturnFlg.eExecute Then
                                                    ' exeSQL has already rolled back and reported the
                                                    ' SQL failure. Here the record is only marked as an
                                                    ' error so that it is counted and logged as one. An
                                                    ' exception other than SqlException does not come
                                                    ' back here and ends runProc.
                                                    wMTT_IMP_LOG.ERR_FLG = conERR
                                                End If
                                            End If
                                        End If
                                    End If


                                    '正常ログ取込数
                                    If wMTT_IMP_LOG.ERR_FLG = conSUCCESS Then
                                        ' A record counts as normal only when every step left
                                        ' ERR_FLG at conSUCCESS. Otherwise the error counter goes
                                        ' up and MODULE_CD gets the form's Name, so only error log
                                        ' rows carry a module code. After either branch the log
                                        ' row is inserted.
                                        wOkCount = wOkCount + 1

                                    Else
                                        'エラーログ取込数
                                        wError = wError + 1
                                        'サービス種類コードセット
                                        wMTT_IMP_LOG.MODULE_CD = cliRALMEVO010F010.Name
                                    End If

                                    'ログテーブルインポート処理
                                    Call setSqlParam_MTT_IMP_LOG(wDB, wMTT_IMP_LOG)

                                    ' Progress is posted after the record's log row is written.
                                    ' BeginInvoke queues CntSet on the form's UI thread without
                                    ' waiting for it. Example: with a total of 25 and an interval
                                    ' of 10, ticks are sent at 10, 20 and 25. If the label total
                                    ' differs from the real record count, the final tick is driven
                                    ' by the interval alone.
                                    If wCount Mod CST_MOD_CNT = 0 OrElse wCount = wallCount Then
                                        cliRALMEVO010F010.BeginInvoke(wStCnt, RALMEVO010F010.Enum_RENKEI_SYORI.eDISEASE, False, wallCount, wOkCount, wError, wCount)
                                    End If

                                Loop

                                ' The summary line reports the label total as the read count,
                                ' together with the normal and error counters.
                                Call clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name _
                                                           , "ｼｽﾃﾑ管理", "ｼｽﾃﾑ連携", String.Format("病名，読込件数({0}) 正常件数({1}) ｴﾗｰ件数({2})", wallCount, wOkCount, wError))

                                ' Reached only when the whole file was read. An exception from any
                                ' record leaves these fields unset.
                                clsThread.NormalCount = wOkCount
                                clsThread.ErrorCount = wError
                                clsThread.ProcessCount = wCount

                            End Using
                        End Using
                    End Using
                End Using
            End Using
            ' The counts travel back to the caller in the result object rather than in the return
            ' of individual steps.
            Return clsThread
        Catch ex As Exception
            ' A bare Throw rethrows the exception with its stack trace unchanged. The empty
            ' Finally adds no cleanup beyond the Using blocks.
            Throw
        Finally

        End Try

    End Function

    ''' <summary>
    ''' チェック後データセット処理
    ''' </summary>
    ''' <param name="pDb">DBサブルーチン</param>
    ''' <param name="cliOneCsvData">1レコード分のデータ</param>
    ''' <param name="cliLORRIRIA_DISEASE">更新対象クラス</param>
    Private Function setData(ByVal pDb As TELREMEX.clsDB _
                            , ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_DISEASE _
                            , ByVal cliLORRIRIA_DISEASE As clsRALMEVO_LORRIRIA_DISEASE) As Boolean

        ' Turns one validated CSV record into a complete LORRIRIA_DISEASE row. It finds the
        ' department history, picks the disease serial number, resolves the codes from the master
        ' tables, derives the flags and sets the cancer-registry status. It returns False after
        ' storing an error code and message in the log holder when a business rule rejects the
        ' record. Database exceptions are rethrown to the caller. Its query steps reuse the same
        ' clsDB command slot one after another, so each step sets its SQL and parameters right
        ' before it executes.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name _
                                                      , "システム連携", "病名連携", "【病名】DB内データと整合性チェック + 更新用領域にセット Start")

        Try

#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
            ' The inherited lookup finds the department history for patient, department code and
            ' hospitalization date. Only its first row is used for the keys and the registration
            ' status.
            Using wLORRIRIA_CH = Me.getSqlParam_LORRIRIA_CH(pDb, cliOneCsvData.PATIENT_NO _
                                            , cliOneCsvData.DEPT_CD _
                                            , cliOneCsvData.HSP_DT _
                                            , Nothing)

#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                ' Without a matching history there are no keys to attach the disease to, so the
                ' record is rejected with E0015.
                If wLORRIRIA_CH.Rows.Count = 0 Then
                    '対象の科歴情報が存在しない場合
                    cliOneCsvData.ERR_FLG = conERR
                    cliOneCsvData.ERR_CD = conE0015
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"対象の科歴情報", Nothing})
                    Return False
                End If
                '除外条件に該当する場合
                If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.regStatusImpNonUpd_ALL _
                                                    , wLORRIRIA_CH.Rows(0)("REG_STATUS_CD").ToString) = True Then
                    ' The history's REG_STATUS_CD is tested against the code set the form holds
                    ' for regStatusImpNonUpd_ALL. A match rejects the record with E0003, and the
                    ' message is filled with the wording for the 'completed' registration state.
                    cliOneCsvData.ERR_FLG = conERR
                    cliOneCsvData.ERR_CD = conE0003
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"登録状況が「完成」の", "更新", Nothing})
                    Return False
                End If

                ' These three keys identify the history. Every later query and write in setData
                ' and exeSQL filters on them.
                cliLORRIRIA_DISEASE.PATIENT_NO = cliOneCsvData.PATIENT_NO
                cliLORRIRIA_DISEASE.HSP_HISTORY_NO = wLORRIRIA_CH.Rows(0)("HSP_HISTORY_NO").ToString
                cliLORRIRIA_DISEASE.CH_NO = wLORRIRIA_CH.Rows(0)("CH_NO").ToString
            End Using

            '病名番号のセット（データタイプ毎）
            Select Case cliOneCsvData.DATA_TYPE
                ' Type A adds to the history. The new serial is one above the history's current
                ' maximum. Example: existing serials 1, 2 and 5 give 6, and an empty history gives
                ' 1 through ISNULL(...,0)+1.
                Case "A"
                    ' The ...Da methods of clsDB (setSQLDa, setParamDa, setValDa, execQueryDa)
                    ' fill a DataTable. The methods without that suffix, used for lists and
                    ' non-queries, are a separate set of calls on the same object.
                    Call pDb.setSQLDa( _
                        " SELECT " _
                        & " ISNULL(MAX(DISEASE_SERIAL_NO),0) +1 " _
                        & " FROM " _
                        & " LORRIRIA_DISEASE " _
                        & " WHERE " _
                        & "     PATIENT_NO      = @PATIENT_NO" _
                        & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                        & " AND CH_NO           = @CH_NO", False)
                    Call pDb.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    Call pDb.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
                    Call pDb.setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
                    Call pDb.setValDa("@HSP_HISTORY_NO", cliLORRIRIA_DISEASE.HSP_HISTORY_NO)
                    Call pDb.setValDa("@CH_NO", cliLORRIRIA_DISEASE.CH_NO)


#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                    ' The aggregate query always returns exactly one row, so Rows(0) below cannot
                    ' be missing.
                    Using wTran = New DataTable
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                        Call pDb.execQueryDa(wTran)

                        ' The serial is kept as a string and is converted again when it is bound
                        ' as an int parameter in setSqlParam_LORRIRIA_DISEASE.
                        cliLORRIRIA_DISEASE.DISEASE_SERIAL_NO = wTran.Rows(0).Item(0).ToString
                    End Using

                    'DB内に全く同じデータが存在するか検討する(区分・ＩＣＤ10コード・病名区分一致)
                    Dim wDataList As ArrayList = Nothing
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                    ' Looks for rows of the same history with the same ICD10_CD and DISEASE_DIV.
                    ' The list comes back ordered by serial descending, so element 0 is the
                    ' highest matching serial.
                    Try
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                        wDataList = getLORRIRIA_DISEASE(cliOneCsvData.PATIENT_NO _
                                                       , cliLORRIRIA_DISEASE.HSP_HISTORY_NO _
                                                       , cliLORRIRIA_DISEASE.CH_NO _
                                                       , cliOneCsvData.ICD10_CD _
                                                       , cliOneCsvData.DISEASE_DIV _
                                                       , pDb)

                        If wDataList.Count > 0 Then

                            ' ENV_00151 decides what a duplicate does. With "0" the new serial
                            ' stands and another row is inserted. With "1" the matching row's
                            ' serial is reused, and exeSQL then updates that row. With "2" the
                            ' record is rejected with E0037. Any other value behaves like "0".
                            Select Case clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00151)
                                Case "0"
                                    '処理なし
                                Case "1"
                                    '上書き
                                    cliLORRIRIA_DISEASE.DISEASE_SERIAL_NO = CType(wDataList(0), datDISEASE).DISEASE_SERIAL_NO.ToString
                                Case "2"
                                    ' Rejection path for ENV_00151 = "2". The message names the
                                    ' ICD10 code of the disease information as the duplicated
                                    ' item.
                                    cliOneCsvData.ERR_FLG = conERR
                                    cliOneCsvData.ERR_CD = conE0037
                                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"病名情報のＩＣＤ10コード", Nothing})
                                    Return False
                            End Select


                        End If
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                    Finally
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                        ' The Finally empties the list whichever branch, including the Return
                        ' False above, leaves the Try.
                        If wDataList IsNot Nothing Then
                            wDataList.Clear()
                        End If
                        wDataList = Nothing

                    End Try
                Case "B"
                    ' Type B always starts at serial 1, because exeSQL deletes every row of the
                    ' history before inserting a type B record.
                    cliLORRIRIA_DISEASE.DISEASE_SERIAL_NO = "1"
            End Select

            'コードマスタ検索(ICD10コード)
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません

                ' Codes are resolved by priority: management number or receipt code first, then
                ' ICD10, then ICD9. chkCSV has already rejected records where all four are empty,
                ' so exactly one of the three branches runs.
                If String.IsNullOrEmpty(cliOneCsvData.MNG_NO) = False OrElse
                String.IsNullOrEmpty(cliOneCsvData.RECEIPT_CD) = False Then
                    '管理番号が存在する場合は管理番号で検索
                    If String.IsNullOrEmpty(cliOneCsvData.MNG_NO) = False Then
                        ' When both are present, the management number wins over the receipt code.
                        ' Several master rows can share a management number, and ORDER BY MNG_DIV
                        ' makes the first row the one with the lowest MNG_DIV.
                        Call pDb.setSQLDa( _
                                                        " SELECT " _
                                                        & " HSP_DISEASE_CD" _
                                                        & ",MNG_DIV " _
                                                        & ",MNG_NO " _
                                                        & ",ICD10_CD " _
                                                        & ",ICD10_PLURAL_GRP_CD " _
                                                        & ",L_GRP_CD " _
                                                        & ",M_GRP_CD " _
                                                        & ",S_GRP_CD " _
                                                        & ",GRP300_CD " _
                                                        & ",A_GRP_CD " _
                                                        & ",B_GRP_CD " _
                                                        & ",C_GRP_CD " _
                                                        & ",DEATH_GRP_CD " _
                                                        & " FROM" _
                                                        & " MTM_DISEASE " _
                                                        & " WHERE " _
                                                        & " MNG_NO = @MNG_NO" _
                                                        & " ORDER BY MNG_DIV", False)
                        ' Bound as an int. chkCSV checks this value with chkCsvNum (list index 32)
                        ' before setData can run.
                        Call pDb.setParamDa("@MNG_NO", clsDB.Enum_dbType.dbInt)
                        Call pDb.setValDa("@MNG_NO", cliOneCsvData.MNG_NO)
                    Else
                        ' The receipt-code search has no ORDER BY, so when several master rows
                        ' share the code, the row taken first is whichever the database returns
                        ' first.
                        Call pDb.setSQLDa( _
                                                        " SELECT " _
                                                        & " HSP_DISEASE_CD" _
                                                        & ",MNG_DIV " _
                                                        & ",MNG_NO " _
                                                        & ",ICD10_CD " _
                                                        & ",ICD10_PLURAL_GRP_CD " _
                                                        & ",L_GRP_CD " _
                                                        & ",M_GRP_CD " _
                                                        & ",S_GRP_CD " _
                                                        & ",GRP300_CD " _
                                                        & ",A_GRP_CD " _
                                                        & ",B_GRP_CD " _
                                                        & ",C_GRP_CD " _
                                                        & ",DEATH_GRP_CD " _
                                                        & " FROM" _
                                                        & " MTM_DISEASE " _
                                                        & " WHERE " _
                                                        & " RECEIPT_CD = @RECEIPT_CD", False)
                        Call pDb.setParamDa("@RECEIPT_CD", clsDB.Enum_dbType.dbNVarChar)
                        Call pDb.setValDa("@RECEIPT_CD", cliOneCsvData.RECEIPT_CD)
                    End If


#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                    Using wMTM = New DataTable
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                        ' The disease master row supplies every classification code at once. The
                        ' derived lookups of the ICD10 branch are not needed on this path.
                        Call pDb.execQueryDa(wMTM)
                        If wMTM.Rows.Count > 0 Then
                            '確定コードとして値を設定
                            cliLORRIRIA_DISEASE.HSP_DISEASE_CD = wMTM.Rows(0)("HSP_DISEASE_CD").ToString
                            cliLORRIRIA_DISEASE.DISEASE_MNG_DIV = wMTM.Rows(0)("MNG_DIV").ToString
                            cliLORRIRIA_DISEASE.DISEASE_MNG_NO = wMTM.Rows(0)("MNG_NO").ToString
                            cliLORRIRIA_DISEASE.ICD10_CD = wMTM.Rows(0)("ICD10_CD").ToString
                            cliLORRIRIA_DISEASE.PLURAL_GRP_CD = wMTM.Rows(0)("ICD10_PLURAL_GRP_CD").ToString
                            cliLORRIRIA_DISEASE.L_GRP_CD = wMTM.Rows(0)("L_GRP_CD").ToString
                            cliLORRIRIA_DISEASE.M_GRP_CD = wMTM.Rows(0)("M_GRP_CD").ToString
                            cliLORRIRIA_DISEASE.S_GRP_CD = wMTM.Rows(0)("S_GRP_CD").ToString
                            cliLORRIRIA_DISEASE.GRP300_CD = wMTM.Rows(0)("GRP300_CD").ToString
                            cliLORRIRIA_DISEASE.A_GRP_CD = wMTM.Rows(0)("A_GRP_CD").ToString
                            cliLORRIRIA_DISEASE.B_GRP_CD = wMTM.Rows(0)("B_GRP_CD").ToString
                            cliLORRIRIA_DISEASE.C_GRP_CD = wMTM.Rows(0)("C_GRP_CD").ToString
                            cliLORRIRIA_DISEASE.DEATH_GRP_CD = wMTM.Rows(0)("DEATH_GRP_CD").ToString
                        Else
                            ' A management number or receipt code that the disease master does not
                            ' know rejects the record with E0036.
                            cliOneCsvData.ERR_FLG = conERR
                            cliOneCsvData.ERR_CD = conE0036
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"対応する病名が病名マスタ", Nothing})
                            Return False
                        End If

                    End Using

                ElseIf String.IsNullOrEmpty(cliOneCsvData.ICD10_CD) = False Then
                    ' The ICD10 path keeps the hospital disease code, ICD10 code and plural group
                    ' code from the CSV, and derives the classification groups from the
                    ' 3-character and 4-character ICD10 masters.
                    cliLORRIRIA_DISEASE.HSP_DISEASE_CD = cliOneCsvData.HSP_DISEASE_CD
                    cliLORRIRIA_DISEASE.ICD10_CD = cliOneCsvData.ICD10_CD
                    cliLORRIRIA_DISEASE.PLURAL_GRP_CD = cliOneCsvData.PLURAL_GRP_CD

                    cliLORRIRIA_DISEASE.DISEASE_MNG_NO = "0"             'カスタマイズ処理でなぜか"0"が入る
                    cliLORRIRIA_DISEASE.DISEASE_MNG_DIV = String.Empty

                    '小分類・・・事実マスタ
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません

                    ' The small group is keyed by the first three characters of the ICD10 code.
                    ' PadRight(3) keeps Substring from throwing on shorter codes. Example: "C509"
                    ' gives "C50", and "C5" gives "C5 " (with a trailing space).
                    Call pDb.setSQLDa( _
                                                        " SELECT " _
                                                        & " S_GRP_CD " _
                                                        & ",L_GRP_CD " _
                                                        & ",M_GRP_CD " _
                                                        & " FROM " _
                                                        & " MTM_DISEASE_S_GRP " _
                                                        & " WHERE " _
                                                        & " S_GRP_CD    = @S_GRP_CD", False)
                    Call pDb.setParamDa("@S_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setValDa("@S_GRP_CD", cliOneCsvData.ICD10_CD.PadRight(3).Substring(0, 3))
                    Using wMTM = New DataTable
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                        Call pDb.execQueryDa(wMTM)
                        ' Without a small-group row, S, M and L stay empty rather than keeping the
                        ' unmatched 3-character value.
                        If wMTM.Rows.Count > 0 Then

                            cliLORRIRIA_DISEASE.S_GRP_CD = cliOneCsvData.ICD10_CD.PadRight(3).Substring(0, 3)
                            cliLORRIRIA_DISEASE.M_GRP_CD = wMTM.Rows(0)("M_GRP_CD").ToString
                            cliLORRIRIA_DISEASE.L_GRP_CD = wMTM.Rows(0)("L_GRP_CD").ToString
                        Else
                            cliLORRIRIA_DISEASE.S_GRP_CD = String.Empty
                            cliLORRIRIA_DISEASE.M_GRP_CD = String.Empty
                            cliLORRIRIA_DISEASE.L_GRP_CD = String.Empty
                        End If

                    End Using

                    '中分類・・・事実マスタ
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                    ' The GRP300, C and death groups come from the same 3-character key. The
                    ' 4-character lookups below may still replace C and death.
                    Call pDb.setSQLDa( _
                                                        " SELECT " _
                                                        & " GRP300_CD " _
                                                        & ",C_GRP_CD " _
                                                        & ",DEATH_GRP_CD " _
                                                        & " FROM " _
                                                        & " MTM_DISEASE_CNV_C_GRP " _
                                                        & " WHERE " _
                                                        & " ICD10_CD    = @ICD10_CD", False)
                    Call pDb.setParamDa("@ICD10_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setValDa("@ICD10_CD", cliOneCsvData.ICD10_CD.PadRight(3).Substring(0, 3))
                    Using wMTM = New DataTable
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                        Call pDb.execQueryDa(wMTM)
                        If wMTM.Rows.Count > 0 Then
                            cliLORRIRIA_DISEASE.GRP300_CD = wMTM.Rows(0)("GRP300_CD").ToString
                            cliLORRIRIA_DISEASE.C_GRP_CD = wMTM.Rows(0)("C_GRP_CD").ToString
                            cliLORRIRIA_DISEASE.DEATH_GRP_CD = wMTM.Rows(0)("DEATH_GRP_CD").ToString
                        Else
                            cliLORRIRIA_DISEASE.GRP300_CD = String.Empty
                            cliLORRIRIA_DISEASE.C_GRP_CD = String.Empty
                            cliLORRIRIA_DISEASE.DEATH_GRP_CD = String.Empty
                        End If

                    End Using

                    ' Only codes longer than three characters are refined. Substring(0, 4) is then
                    ' in range. Example: "C509" looks up "C509", while "C50" skips both
                    ' 4-character tables.
                    If cliOneCsvData.ICD10_CD.Length > 3 Then
                        '4桁以上指定されている場合は下3桁ではなく4桁コードによる検索

                        '中分類を4桁で検索してみる
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                        ' The 4-character C group replaces the 3-character one only when a row
                        ' exists, so an unmatched 4-character code keeps the earlier value.
                        Call pDb.setSQLDa( _
                                                          " SELECT " _
                                                          & " C_GRP_CD " _
                                                          & " FROM " _
                                                          & " MTM_DISEASE_CNV_C_GRP4 " _
                                                          & " WHERE " _
                                                          & " ICD10_CD    = @ICD10_CD", False)
                        Call pDb.setParamDa("@ICD10_CD", clsDB.Enum_dbType.dbNVarChar)
                        Call pDb.setValDa("@ICD10_CD", cliOneCsvData.ICD10_CD.Substring(0, 4))
                        Using wMTM = New DataTable
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                            Call pDb.execQueryDa(wMTM)
                            If wMTM.Rows.Count > 0 Then
                                cliLORRIRIA_DISEASE.C_GRP_CD = wMTM.Rows(0)("C_GRP_CD").ToString
                            End If
                        End Using

                        '分類2非統計用(死亡)
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                        ' The death group follows the same rule as the C group: a 4-character hit
                        ' overrides, a miss keeps the 3-character result.
                        Call pDb.setSQLDa( _
                                                          " SELECT " _
                                                          & " DEATH_GRP_CD " _
                                                          & " FROM " _
                                                          & " MTM_DEATH_GRP_4CNV " _
                                                          & " WHERE " _
                                                          & " ICD10_CD    = @ICD10_CD", False)
                        Call pDb.setParamDa("@ICD10_CD", clsDB.Enum_dbType.dbNVarChar)
                        Call pDb.setValDa("@ICD10_CD", cliOneCsvData.ICD10_CD.Substring(0, 4))
                        Using wMTM = New DataTable
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                            Call pDb.execQueryDa(wMTM)
                            If wMTM.Rows.Count > 0 Then
                                cliLORRIRIA_DISEASE.DEATH_GRP_CD = wMTM.Rows(0)("DEATH_GRP_CD").ToString
                            End If
                        End Using
                    End If

                    '大分類・・・事実マスタ
                    If String.IsNullOrEmpty(cliLORRIRIA_DISEASE.C_GRP_CD) = False Then
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                        ' A and B derive from the final C group, so this lookup must come after
                        ' the 4-character override. An empty C group, or one missing from the
                        ' table, leaves A and B empty.
                        Call pDb.setSQLDa( _
                                                          " SELECT " _
                                                          & " A_GRP_CD " _
                                                          & ",B_GRP_CD " _
                                                          & " FROM" _
                                                          & " MTM_DISEASE_CNVT_ABC_DIV " _
                                                          & " WHERE " _
                                                          & " C_GRP_CD     = @C_GRP_CD", False)
                        Call pDb.setParamDa("@C_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                        Call pDb.setValDa("@C_GRP_CD", cliLORRIRIA_DISEASE.C_GRP_CD)
                        Using wMTM = New DataTable
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                            Call pDb.execQueryDa(wMTM)
                            If wMTM.Rows.Count > 0 Then
                                cliLORRIRIA_DISEASE.A_GRP_CD = wMTM.Rows(0)("A_GRP_CD").ToString
                                cliLORRIRIA_DISEASE.B_GRP_CD = wMTM.Rows(0)("B_GRP_CD").ToString
                            Else
                                cliLORRIRIA_DISEASE.A_GRP_CD = String.Empty
                                cliLORRIRIA_DISEASE.B_GRP_CD = String.Empty
                            End If
                        End Using
                    Else
                        cliLORRIRIA_DISEASE.A_GRP_CD = String.Empty
                        cliLORRIRIA_DISEASE.B_GRP_CD = String.Empty
                    End If
                ElseIf String.IsNullOrEmpty(cliOneCsvData.ICD9_CD) = False Then

#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                    ' The ICD9 path looks up the middle group by the first three characters of the
                    ' ICD9 code, padded the same way as the ICD10 keys. The ICD9 code itself is
                    ' stored only when that master row exists.
                    Call pDb.setSQLDa( _
                                                          " SELECT " _
                                                          & " L_GRP_CD " _
                                                          & ",M_GRP_CD " _
                                                          & " FROM " _
                                                          & " MTM_DISEASE9_M_GRP " _
                                                          & " WHERE " _
                                                          & "      M_GRP_CD   = @M_GRP_CD", False)
                    Call pDb.setParamDa("@M_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setValDa("@M_GRP_CD", cliOneCsvData.ICD9_CD.PadRight(3).Substring(0, 3))
                    Using wMTM = New DataTable
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                        Call pDb.execQueryDa(wMTM)
                        If wMTM.Rows.Count > 0 Then
                            cliLORRIRIA_DISEASE.ICD9_CD = cliOneCsvData.ICD9_CD
                            cliLORRIRIA_DISEASE.ICD9_L_GRP_CD = wMTM.Rows(0)("L_GRP_CD").ToString
                            cliLORRIRIA_DISEASE.ICD9_M_GRP_CD = wMTM.Rows(0)("M_GRP_CD").ToString
                        End If

                        ' Without a management number the ICD9 path carries no master management
                        ' division either.
                        cliLORRIRIA_DISEASE.DISEASE_MNG_NO = "0"             'カスタマイズ処理でなぜか"0"が入る
                        cliLORRIRIA_DISEASE.DISEASE_MNG_DIV = String.Empty


                    End Using

                End If

                ' Runs after every branch. A record without a management number always ends with
                ' DISEASE_MNG_NO "0" and an empty division. Example: on the receipt-code path, the
                ' MNG_NO and MNG_DIV copied from the master are overwritten here, which later
                ' keeps such records out of the ICD-O form-name lookup.
                If String.IsNullOrEmpty(cliOneCsvData.MNG_NO) = True Then
                    '管理番号が入っていない場合
                    cliLORRIRIA_DISEASE.DISEASE_MNG_NO = "0"             'カスタマイズ処理でなぜか"0"が入る
                    cliLORRIRIA_DISEASE.DISEASE_MNG_DIV = String.Empty
                End If
                ' The CSV cause-group name is taken first. The master value fills it below only
                ' when the CSV left it blank.
                cliLORRIRIA_DISEASE.CAUSE_GRP_NM = cliOneCsvData.CAUSE_GRP_NM

                '死因群コード
                If String.IsNullOrEmpty(cliOneCsvData.CAUSE_GRP_CD) = False Then
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません

                    ' Looks up the cause-of-death group to get its large group, death group,
                    ' 4-group pattern and name. The 4-group pattern can only be set here, so the
                    ' 4-group name lookup further down depends on this query finding a row.
                    Call pDb.setSQLDa( _
                                                        " SELECT " _
                                                        & " CAUSE_GRP_NM " _
                                                        & ",CAUSE_L_GRP_CD " _
                                                        & ",CAUSE_4GRP_PTN " _
                                                        & ",DEATH_GRP_CD " _
                                                        & " FROM " _
                                                        & " MTM_CAUSE_GRP " _
                                                        & " WHERE " _
                                                        & " CAUSE_GRP_CD     = @CAUSE_GRP_CD", False)
                    Call pDb.setParamDa("@CAUSE_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setValDa("@CAUSE_GRP_CD", cliOneCsvData.CAUSE_GRP_CD)
                    Using wMTM = New DataTable
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                        Call pDb.execQueryDa(wMTM)
                        If wMTM.Rows.Count > 0 Then
                            cliLORRIRIA_DISEASE.CAUSE_L_GRP_CD = wMTM.Rows(0)("CAUSE_L_GRP_CD").ToString
                            cliLORRIRIA_DISEASE.CAUSE_DEATH_GRP_CD = wMTM.Rows(0)("DEATH_GRP_CD").ToString
                            cliLORRIRIA_DISEASE.CAUSE_4GRP_PTN = wMTM.Rows(0)("CAUSE_4GRP_PTN").ToString
                            If String.IsNullOrEmpty(cliOneCsvData.CAUSE_GRP_NM) = True Then
                                cliLORRIRIA_DISEASE.CAUSE_GRP_NM = wMTM.Rows(0)("CAUSE_GRP_NM").ToString
                            End If
                        End If
                    End Using

                    ' The cause group code and 4-digit code are stored even when the master has no
                    ' row. The 4-digit code is copied only when a cause group code was given.
                    cliLORRIRIA_DISEASE.CAUSE_GRP_CD = cliOneCsvData.CAUSE_GRP_CD

                    cliLORRIRIA_DISEASE.CAUSE_4DIGS_CD = cliOneCsvData.CAUSE_4DIGS_CD

                End If

                ' Example: CSV name blank, CAUSE_GRP_CD found in MTM_CAUSE_GRP with a pattern, and
                ' CAUSE_4DIGS_CD given. All three conditions hold, so the name is read from
                ' MTM_CAUSE_4GRP. If the CSV supplies the name, it is kept as is.
                cliLORRIRIA_DISEASE.CAUSE_4GRP_NM = cliOneCsvData.CAUSE_4GRP_NM

                '死因4群名称が入ってないが、死因4群パターンと死因4桁コードが入っている場合
                If String.IsNullOrEmpty(cliLORRIRIA_DISEASE.CAUSE_4GRP_NM) = True AndAlso
                String.IsNullOrEmpty(cliLORRIRIA_DISEASE.CAUSE_4GRP_PTN) = False AndAlso
                String.IsNullOrEmpty(cliLORRIRIA_DISEASE.CAUSE_4DIGS_CD) = False Then
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                    Call pDb.setSQLDa( _
                                                          " SELECT " _
                                                          & " CAUSE_4GRP_NM " _
                                                          & " FROM " _
                                                          & " MTM_CAUSE_4GRP " _
                                                          & " WHERE " _
                                                          & "     CAUSE_4GRP_PTN  = @CAUSE_4GRP_PTN" _
                                                          & " AND CAUSE_4DIGS_CD  = @CAUSE_4DIGS_CD", False)
                    Call pDb.setParamDa("@CAUSE_4GRP_PTN", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParamDa("@CAUSE_4DIGS_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setValDa("@CAUSE_4GRP_PTN", cliLORRIRIA_DISEASE.CAUSE_4GRP_PTN)
                    Call pDb.setValDa("@CAUSE_4DIGS_CD", cliLORRIRIA_DISEASE.CAUSE_4DIGS_CD)
                    Using wMTM = New DataTable
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                        Call pDb.execQueryDa(wMTM)
                        If wMTM.Rows.Count > 0 Then
                            cliLORRIRIA_DISEASE.CAUSE_4GRP_NM = wMTM.Rows(0)("CAUSE_4GRP_NM").ToString
                        End If
                    End Using

                End If

                ' Type A is added to a history that may already hold other diseases. One query
                ' counts, over the whole history, the rows whose three flags are on and the rows
                ' whose division is flagged as main disease. The counts decide which new flags may
                ' be set. SUM inside ISNULL returns one row of zeros even for an empty history.
                If cliOneCsvData.DATA_TYPE.Equals("A") Then
                    'フラグ関連(データタイプＡの場合検索結果との論理和)
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                    Call pDb.setSQLDa( _
                                                      " SELECT " _
                                                      & " ISNULL(SUM(CASE HSP_CHANCE_DISEASE_FLG WHEN @FLG_ON THEN 1 ELSE 0 END),0) AS HSP_CHANCE_DISEASE_FLG_CNT " _
                                                      & ",ISNULL(SUM(CASE DISEASE_MED_RES_FLG1   WHEN @FLG_ON THEN 1 ELSE 0 END),0) As DISEASE_MED_RES_FLG1_CNT " _
                                                      & ",ISNULL(SUM(CASE DISEASE_MED_RES_FLG2   WHEN @FLG_ON THEN 1 ELSE 0 END),0) As DISEASE_MED_RES_FLG2_CNT" _
                                                      & ",ISNULL(SUM(CASE FIXED_CD WHEN @MainDisease  THEN 1 ELSE 0 END),0) AS FIXED_CD_CNT " _
                                                      & " FROM " _
                                                      & " LORRIRIA_DISEASE " _
                                                      & " LEFT JOIN MTM_DISEASE_DIV " _
                                                      & " ON LORRIRIA_DISEASE.DISEASE_DIV = MTM_DISEASE_DIV.DISEASE_DIV_CD " _
                                                      & " WHERE " _
                                                      & "     PATIENT_NO      = @PATIENT_NO" _
                                                      & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                                                      & " AND CH_NO           = @CH_NO", False)
                    ' @MainDisease is compared with FIXED_CD of MTM_DISEASE_DIV through the LEFT
                    ' JOIN. Rows whose division has no master row count as not main.
                    Call pDb.setParamDa("@MainDisease ", clsDB.Enum_dbType.dbNVarChar)


                    Call pDb.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    Call pDb.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
                    Call pDb.setParamDa("@FLG_ON", clsDB.Enum_dbType.dbInt)
                    Call pDb.setValDa("@MainDisease ", 1)
                    Call pDb.setValDa("@PATIENT_NO", cliLORRIRIA_DISEASE.PATIENT_NO)
                    Call pDb.setValDa("@HSP_HISTORY_NO", cliLORRIRIA_DISEASE.HSP_HISTORY_NO)
                    Call pDb.setValDa("@CH_NO", cliLORRIRIA_DISEASE.CH_NO)
                    ' Flags in LORRIRIA_DISEASE use -1 for on and 0 for off. This value matches
                    ' the on state in the three flag counts.
                    Call pDb.setValDa("@FLG_ON", CStr(-1))


                    Using wLORRIRIA_DISEASE2 = New DataTable
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                        Call pDb.execQueryDa(wLORRIRIA_DISEASE2)

                        ' Each flag is set to -1 only when the CSV says "1" and no existing row of
                        ' the history has it on. So at most one row per history gets each flag
                        ' through type A. Example: CSV "1" with a count of 0 gives -1, with a
                        ' count of 1 gives 0. The same rule applies to both research flags below.
                        If cliOneCsvData.HSP_CHANCE_DISEASE_FLG = "1" AndAlso
                        wLORRIRIA_DISEASE2.Rows(0).Item("HSP_CHANCE_DISEASE_FLG_CNT").ToString = "0" Then
                            cliLORRIRIA_DISEASE.HSP_CHANCE_DISEASE_FLG = CStr(-1)
                        Else
                            cliLORRIRIA_DISEASE.HSP_CHANCE_DISEASE_FLG = CStr(0)
                        End If
                        If cliOneCsvData.DISEASE_MED_RES_FLG1 = "1" AndAlso
                        wLORRIRIA_DISEASE2.Rows(0).Item("DISEASE_MED_RES_FLG1_CNT").ToString = "0" Then
                            cliLORRIRIA_DISEASE.DISEASE_MED_RES_FLG1 = CStr(-1)
                        Else
                            cliLORRIRIA_DISEASE.DISEASE_MED_RES_FLG1 = CStr(0)
                        End If
                        If cliOneCsvData.DISEASE_MED_RES_FLG2 = "1" AndAlso
                        wLORRIRIA_DISEASE2.Rows(0).Item("DISEASE_MED_RES_FLG2_CNT").ToString = "0" Then
                            cliLORRIRIA_DISEASE.DISEASE_MED_RES_FLG2 = CStr(-1)
                        Else
                            cliLORRIRIA_DISEASE.DISEASE_MED_RES_FLG2 = CStr(0)
                        End If

                        ' A main-disease record whose history already has a main disease gets an
                        ' empty division. The fallback further down then assigns it a division, so
                        ' the history does not gain a second main disease from this import.
                        If cliOneCsvData.DISEASE_DIV = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.diseaseDivMainDisease) Then
                            '主病名の場合、主病名が他で登録されることは無いため主病名連携を実施しない
                            If wLORRIRIA_DISEASE2.Rows(0).Item("FIXED_CD_CNT").ToString = "0" Then

                                cliLORRIRIA_DISEASE.DISEASE_DIV = cliOneCsvData.DISEASE_DIV

                            Else
                                cliLORRIRIA_DISEASE.DISEASE_DIV = String.Empty

                            End If
                        Else
                            cliLORRIRIA_DISEASE.DISEASE_DIV = cliOneCsvData.DISEASE_DIV

                        End If

                    End Using
                Else
                    'データタイプ以外の場合
                    cliLORRIRIA_DISEASE.HSP_CHANCE_DISEASE_FLG = changeFlg(cliOneCsvData.HSP_CHANCE_DISEASE_FLG)
                    ' changeFlg, from the base class, converts the CSV flag. Type B needs no
                    ' comparison with existing rows because exeSQL removes them first.
                    cliLORRIRIA_DISEASE.DISEASE_MED_RES_FLG1 = changeFlg(cliOneCsvData.DISEASE_MED_RES_FLG1)
                    cliLORRIRIA_DISEASE.DISEASE_MED_RES_FLG2 = changeFlg(cliOneCsvData.DISEASE_MED_RES_FLG2)

                    ' Type B keeps the CSV division unchanged, even when it is the main-disease
                    ' code.
                    cliLORRIRIA_DISEASE.DISEASE_DIV = cliOneCsvData.DISEASE_DIV

                End If

                '区分を新規追加(現状使用されていない)の場合の処理
                If String.IsNullOrEmpty(cliLORRIRIA_DISEASE.DISEASE_DIV) Then
                    '主病名(存在しない場合)として処理、現状は入ってこない状態のため主病名として処理
                    If cliLORRIRIA_DISEASE.DISEASE_SERIAL_NO = "1" Then
                        ' An empty division becomes main disease only for serial 1, so a row gets
                        ' the main-disease code only when it is the first of its history. Any
                        ' other serial gets the code configured as diseaseDivNextInitDisplay.
                        cliLORRIRIA_DISEASE.DISEASE_DIV = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.diseaseDivMainDisease)
                    Else
                        cliLORRIRIA_DISEASE.DISEASE_DIV = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.diseaseDivNextInitDisplay)

                    End If
                End If

                '死亡フラグ関連
                cliLORRIRIA_DISEASE.DEATH_DISEASE_FLG = CStr(0)
                ' Both death flags start at 0 on every record. A DEATH_DISEASE_FLG of "1" takes
                ' precedence. Example: CSV values "1" and "1" give -1 and 0, while "0" and "1"
                ' give 0 and -1.
                cliLORRIRIA_DISEASE.DEATH_CAUSE_FLG = CStr(0)

                '死亡病名フラグが"1"の場合に現在死亡病名を設定
                If cliOneCsvData.DEATH_DISEASE_FLG = "1" Then
                    cliLORRIRIA_DISEASE.DEATH_DISEASE_FLG = CStr(-1)
                Else
                    If cliOneCsvData.DEATH_CAUSE_FLG = "1" Then
                        cliLORRIRIA_DISEASE.DEATH_CAUSE_FLG = CStr(-1)
                    End If
                End If

                '直接死因フラグ関連
                cliLORRIRIA_DISEASE.DIRECT_DEATH_DISEASE_FLG = changeFlg(cliOneCsvData.DIRECT_DEATH_DISEASE_FLG)
                ' DIRECT_DEATH_CAUSE_FLG_V3 is always written as 0, whatever the CSV holds.
                cliLORRIRIA_DISEASE.DIRECT_DEATH_CAUSE_FLG_V3 = CStr(0)
                cliLORRIRIA_DISEASE.HSP_DISEASE_FLG = changeFlg(cliOneCsvData.HSP_DISEASE_FLG)
                cliLORRIRIA_DISEASE.AFTER_HSP_DISEASE_FLG = changeFlg(cliOneCsvData.AFTER_HSP_DISEASE_FLG)


                '病名
                cliLORRIRIA_DISEASE.DISEASE = cliOneCsvData.DISEASE
                ' Dates are still strings here. They become DateTime only when bound as dbDateTime
                ' parameters in setSqlParam_LORRIRIA_DISEASE. chkCSV has already checked the three
                ' date fields with chkCsvDate.
                cliLORRIRIA_DISEASE.DIAGNOSIS_DT = cliOneCsvData.DIAGNOSIS_DT
                cliLORRIRIA_DISEASE.ONSET_DT = cliOneCsvData.ONSET_DT
                cliLORRIRIA_DISEASE.END_DT = cliOneCsvData.END_DT
                cliLORRIRIA_DISEASE.DISEASE_OUTCOME_CD = cliOneCsvData.DISEASE_OUTCOME_CD

                cliLORRIRIA_DISEASE.REMARKS1 = cliOneCsvData.REMARKS1
                cliLORRIRIA_DISEASE.REMARKS2 = cliOneCsvData.REMARKS2

                ' Specimen number and ICD-O form code are copied straight from the CSV. No master
                ' check is made on them.
                cliLORRIRIA_DISEASE.SPECIMEN_NO = cliOneCsvData.SPECIMEN_NO
                cliLORRIRIA_DISEASE.ICDO_FORM_CD = cliOneCsvData.ICDO_FORM_CD


                ' The 6-digit form code is kept only together with a form code. Without one it
                ' stays at its cleared value.
                If String.IsNullOrEmpty(cliLORRIRIA_DISEASE.ICDO_FORM_CD) = False Then
                    'フォーム名称コードの入力がある場合
                    cliLORRIRIA_DISEASE.ICDO_FORM_6DIGS_CD = cliOneCsvData.ICDO_FORM_6DIGS_CD
                End If

                ' The ICD-O management fields are fixed to "0" and empty for every record. They
                ' are not taken from the CSV or from any master.
                cliLORRIRIA_DISEASE.ICDO_MNG_NO = "0"  'カスタマイズ処理で"0"設定
                cliLORRIRIA_DISEASE.ICDO_MNG_DIV = String.Empty
                cliLORRIRIA_DISEASE.ICDO_FORM_NM = cliOneCsvData.ICDO_FORM_NM
                ' The form name is looked up only when the CSV gave none, a real management number
                ' and division were resolved, and a form code exists. After the reset on the
                ' blank-MNG_NO path, only records that came in with a management number can pass
                ' this test.
                If String.IsNullOrEmpty(cliLORRIRIA_DISEASE.ICDO_FORM_NM) = True AndAlso
                cliLORRIRIA_DISEASE.DISEASE_MNG_NO <> "0" AndAlso
                String.IsNullOrEmpty(cliLORRIRIA_DISEASE.DISEASE_MNG_DIV) = False AndAlso
                String.IsNullOrEmpty(cliLORRIRIA_DISEASE.ICDO_FORM_CD) = False Then
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません

                    Call pDb.setSQLDa( _
                                                           " SELECT " _
                                                           & " MNG_DIV " _
                                                           & ",MNG_NO " _
                                                           & ",FORM_CD " _
                                                           & ",FORM_NM " _
                                                           & ",FORM_ENGLISHNM " _
                                                           & " FROM " _
                                                           & " MTM_DISEASE_FORM " _
                                                           & " WHERE " _
                                                           & "     MNG_DIV  = @MNG_DIV" _
                                                           & " AND MNG_NO   = @MNG_NO" _
                                                           & " AND FORM_CD  = @FORM_CD", False)
                    Call pDb.setParamDa("@MNG_DIV", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParamDa("@MNG_NO", clsDB.Enum_dbType.dbInt)
                    Call pDb.setParamDa("@FORM_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setValDa("@MNG_DIV", cliLORRIRIA_DISEASE.DISEASE_MNG_DIV)
                    Call pDb.setValDa("@MNG_NO", cliLORRIRIA_DISEASE.DISEASE_MNG_NO)
                    Call pDb.setValDa("@FORM_CD", cliLORRIRIA_DISEASE.ICDO_FORM_CD)

                    Using dt_Form As New DataTable
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                        ' A missing form row leaves the name empty. It is not an error.
                        pDb.execQueryDa(dt_Form)
                        If dt_Form.Rows.Count > 0 Then
                            cliLORRIRIA_DISEASE.ICDO_FORM_NM = dt_Form.Rows(0).Item("FORM_NM").ToString
                        End If

                    End Using
                End If

                ' The cancer-registry status is derived only for rows with a resolved ICD10 code.
                ' It is skipped entirely when neither the 'plan' nor the 'not extracted' status
                ' code is configured on the form.
                If String.IsNullOrEmpty(cliLORRIRIA_DISEASE.ICD10_CD) = True Then
                Else
                    If String.IsNullOrEmpty(cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.clrRegStatusPlan)) = True AndAlso
                        String.IsNullOrEmpty(cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.clrRegStatusNotExtract)) = True Then
                        'コード設定のがん登録対象外がコード未設定の場合
                        'コード設定のがん登録予定がコード未設定の場合
                    Else
                        ' ENV_00150 "1" runs the range check for every division, "2" only for
                        ' main-disease rows, and any other value never runs it. Example: "2" with
                        ' a non-main division skips the check, so CNR_REG_STATUS_CD keeps whatever
                        ' the holder already held.
                        If clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00150) <> "1" AndAlso
                            (clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00150) <> "2" OrElse
                             cliLORRIRIA_DISEASE.DISEASE_DIV <> cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.diseaseDivMainDisease)) Then
                            '環境設定でがん連携を行わない
                            '環境設定で主病名以外連携
                        Else
                            'コード設定のがん登録予定がある場合
                            'ICD10コードのチェックをして範囲に入っている場合がん登録予定が立つ
                            Dim blnICD10Range As Boolean = chkICD10CODERange(cliLORRIRIA_DISEASE.ICD10_CD)

                            ' Inside a configured range the row gets the 'plan' status, and
                            ' outside every range it gets 'not extracted'. Each is assigned only
                            ' when its code is configured, otherwise the status field is left
                            ' untouched.
                            If blnICD10Range = True AndAlso
                       String.IsNullOrEmpty(cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.clrRegStatusPlan)) = False Then
                                cliLORRIRIA_DISEASE.CNR_REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.clrRegStatusPlan)
                            End If

                            If blnICD10Range = False AndAlso
                                String.IsNullOrEmpty(cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.clrRegStatusNotExtract)) = False Then
                                cliLORRIRIA_DISEASE.CNR_REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.clrRegStatusNotExtract)
                            End If
                        End If
                    End If
                End If

            ' True means the holder is complete enough for exeSQL. The caller still treats an
            ' exeSQL failure as a record error.
            Return True
        Catch ex As Exception
            Throw
        Finally

        End Try
    End Function

    ''' <summary>
    ''' CSVデータチェック
    ''' データレイアウトチェック
    ''' </summary>
    ''' <param name="cliOneCsvData">チェック元1レコードCSVデータ</param>
    ''' <returns>チェック結果</returns>
    Private Function chkCSV(ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_DISEASE) As Boolean
        ' Checks one mapped record before any database work. It collects 34 values in a fixed
        ' order, checks their widths against setInputDisit, runs required and format checks by
        ' position, and finally requires at least one code for setData to resolve. The first
        ' failure stops the checks and returns False; the holder's error fields are passed to each
        ' helper, so the helper records the error.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name _
                                                        , "システム連携", "病名連携", "【病名】CSVチェック処理 Start")

        ' Only "A" and "B" pass the data-type check. setData and exeSQL branch on exactly these
        ' two values.
        Dim Adata_Type As Char() = {"A"c, "B"c}
        Dim wDisitList As List(Of Integer) = Nothing
        Dim wOverCsvList As List(Of String) = Nothing

        Try
            ' The position of each value is fixed. The Select Case blocks below address values by
            ' index, and the width list from setInputDisit is written in the same order. Inserting
            ' or removing an item shifts every later index, for example MNG_NO from 32.
            wOverCsvList = New List(Of String)

            wOverCsvList.Add(cliOneCsvData.DATA_TYPE)
            wOverCsvList.Add(cliOneCsvData.PATIENT_NO)
            wOverCsvList.Add(cliOneCsvData.DEPT_CD)
            wOverCsvList.Add(cliOneCsvData.HSP_DT)
            wOverCsvList.Add(cliOneCsvData.ICD10_CD)
            wOverCsvList.Add(cliOneCsvData.DISEASE_DIV)
            wOverCsvList.Add(cliOneCsvData.DISEASE)
            wOverCsvList.Add(cliOneCsvData.DISEASE_OUTCOME_CD)
            wOverCsvList.Add(cliOneCsvData.PLURAL_GRP_CD)
            wOverCsvList.Add(cliOneCsvData.DIAGNOSIS_DT)
            wOverCsvList.Add(cliOneCsvData.ONSET_DT)
            wOverCsvList.Add(cliOneCsvData.END_DT)
            wOverCsvList.Add(cliOneCsvData.HSP_CHANCE_DISEASE_FLG)
            wOverCsvList.Add(cliOneCsvData.DISEASE_MED_RES_FLG1)
            wOverCsvList.Add(cliOneCsvData.DISEASE_MED_RES_FLG2)
            wOverCsvList.Add(cliOneCsvData.HSP_DISEASE_FLG)
            wOverCsvList.Add(cliOneCsvData.AFTER_HSP_DISEASE_FLG)    '追加項目
            wOverCsvList.Add(cliOneCsvData.ICDO_FORM_CD)
            wOverCsvList.Add(cliOneCsvData.ICDO_FORM_NM)
            wOverCsvList.Add(cliOneCsvData.ICDO_FORM_6DIGS_CD)
            wOverCsvList.Add(cliOneCsvData.SPECIMEN_NO)
            wOverCsvList.Add(cliOneCsvData.CAUSE_GRP_CD)
            wOverCsvList.Add(cliOneCsvData.CAUSE_GRP_NM)
            wOverCsvList.Add(cliOneCsvData.CAUSE_4DIGS_CD)
            wOverCsvList.Add(cliOneCsvData.CAUSE_4GRP_NM)           '改造項目
            wOverCsvList.Add(cliOneCsvData.DEATH_DISEASE_FLG)
            wOverCsvList.Add(cliOneCsvData.DEATH_CAUSE_FLG)
            wOverCsvList.Add(cliOneCsvData.DIRECT_DEATH_DISEASE_FLG)
            wOverCsvList.Add(cliOneCsvData.REMARKS1)
            wOverCsvList.Add(cliOneCsvData.REMARKS2)
            wOverCsvList.Add(cliOneCsvData.ICD9_CD)
            wOverCsvList.Add(cliOneCsvData.HSP_DISEASE_CD)
            wOverCsvList.Add(cliOneCsvData.MNG_NO)
            wOverCsvList.Add(cliOneCsvData.RECEIPT_CD)

            'CSV桁数定義をセット
            wDisitList = setInputDisit()

            ' The width check runs over the whole list before any per-field check. A field that is
            ' too long is therefore reported even when a required field is also missing.
            If chkCsvDisit(wOverCsvList, wDisitList, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE, Nothing) = False Then
                Return False
            End If


            'チェックするCSV項目番号制御
            Dim wCheckFlg As Boolean = False
            ' Required positions are 0 (data type), 1 (patient number), 5 (disease division) and 6
            ' (disease name). Every other position may be empty.
            For wIdx As Integer = 0 To wOverCsvList.Count - 1
                wCheckFlg = False

                Select Case wIdx
                    Case 0, 1, 5, 6
                        'CSV必須項目番号
                        wCheckFlg = True
                    Case Else
                        wCheckFlg = False
                End Select

                If wCheckFlg Then
                    If Me.chkCsvRequiredItem(wOverCsvList(wIdx), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                        Return False
                    End If
                End If


                Select Case wIdx
                    ' The data type must be one of the characters in Adata_Type.
                    Case 0
                        'データタイプ、必須チェック、存在チェック
                        If Me.chkCsvDATA_TYPE(wOverCsvList(wIdx) _
                                             , Adata_Type _
                                             , cliOneCsvData.ERR_FLG _
                                             , cliOneCsvData.ERR_CD _
                                             , cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If
                    ' chkCsvPATIENT_NO validates the patient number; the check is defined in the
                    ' base class.
                    Case 1
                        '患者コード
                        If Me.chkCsvPATIENT_NO(wOverCsvList(wIdx), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If
                    ' Positions 3, 9, 10 and 11 are the hospitalization date and the diagnosis,
                    ' onset and end dates. chkCsvDate validates them; setData later binds the last
                    ' three as DateTime.
                    Case 3, 9, 10, 11
                        '日付チェック
                        If Me.chkCsvDate(wOverCsvList(wIdx), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If
                    ' Position 32 is MNG_NO. It must be numeric because setData binds it as an int
                    ' in the disease-master query.
                    Case 32
                        '数字チェック
                        If Me.chkCsvNum(wOverCsvList(wIdx), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If


                End Select
            Next

            ' Rejects a record that gives none of ICD10 code, ICD9 code, management number or
            ' receipt code, with E0028. This is what guarantees that one of setData's three code
            ' branches runs.
            If String.IsNullOrEmpty(cliOneCsvData.ICD10_CD) = True AndAlso
                String.IsNullOrEmpty(cliOneCsvData.ICD9_CD) = True AndAlso
                String.IsNullOrEmpty(cliOneCsvData.MNG_NO) = True AndAlso
                String.IsNullOrEmpty(cliOneCsvData.RECEIPT_CD) = True Then
                cliOneCsvData.ERR_FLG = conERR
                cliOneCsvData.ERR_CD = conE0028
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD)
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw
        Finally
            ' The Finally runs on every return path, including the early Return False statements,
            ' and releases both local lists.
            If wDisitList IsNot Nothing Then
                wDisitList.Clear()
            End If
            wDisitList = Nothing

            If wOverCsvList IsNot Nothing Then
                wOverCsvList.Clear()
            End If
            wOverCsvList = Nothing

            ' Erase sets the local array variable to Nothing.
            Erase Adata_Type

        End Try
    End Function


    Private Function setInputDisit() As List(Of Integer)

        ' Returns 45 column widths, written in the same order as the 34 values chkCSV collects.
        ' Example: position 6 (50) lines up with the disease name and position 33 (7) with the
        ' receipt code. The last 11 entries have no value position in that list.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name _
                                                    , "システム連携", "病名連携", "【病名】桁数定義 Start")

        Dim wDisitList As List(Of Integer) = Nothing

        Try
            wDisitList = New List(Of Integer)

            ' Positions 0–11: data type, patient number, department, hospitalization date, ICD10
            ' code, division, disease name, outcome, plural group code and the three dates.
            wDisitList.Add(1)
            wDisitList.Add(10)
            wDisitList.Add(2)
            wDisitList.Add(10)
            wDisitList.Add(6)
            wDisitList.Add(2)
            wDisitList.Add(50)
            wDisitList.Add(2)
            wDisitList.Add(6)
            wDisitList.Add(10)
            wDisitList.Add(10)
            wDisitList.Add(10)

            ' Positions 12–16: the five single-character flags, from the hospitalization-chance
            ' flag to the after-hospitalization flag.
            wDisitList.Add(1)
            wDisitList.Add(1)
            wDisitList.Add(1)
            wDisitList.Add(1)
            wDisitList.Add(1)

            ' Positions 17–29: ICD-O form fields, specimen number, cause-of-death codes and names,
            ' the three death flags and the two remarks.
            wDisitList.Add(10)
            wDisitList.Add(100)
            wDisitList.Add(1)
            wDisitList.Add(10)
            wDisitList.Add(3)
            wDisitList.Add(100)
            wDisitList.Add(1)
            wDisitList.Add(80)
            wDisitList.Add(1)
            wDisitList.Add(1)
            wDisitList.Add(1)
            wDisitList.Add(10)
            wDisitList.Add(10)

            wDisitList.Add(9)      'ICD9コード
            wDisitList.Add(10)     '病院内疾病コード
            wDisitList.Add(10)     '管理番号
            wDisitList.Add(7)      'レセプト電算コード

            ' These 11 trailing widths have no counterpart among the 34 values collected by
            ' chkCSV.
            wDisitList.Add(1)           'ファイル出力用
            wDisitList.Add(1)           'ファイル出力用
            wDisitList.Add(1)           'ファイル出力用
            wDisitList.Add(1)           'ファイル出力用
            wDisitList.Add(1)           'ファイル出力用
            wDisitList.Add(1)           'ファイル出力用
            wDisitList.Add(1)           'ファイル出力用
            wDisitList.Add(1)           'ファイル出力用
            wDisitList.Add(1)           'ファイル出力用
            wDisitList.Add(1)           'ファイル出力用
            wDisitList.Add(1)           'ファイル出力用

            Return wDisitList

        Catch ex As Exception
            Throw
        End Try


    End Function

    Private Sub setV3Cls(ByVal oneCsv() As String, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_DISEASE)
        ' Maps a 37- or 40-field record by position into the log holder. Both sizes share
        ' positions 0–33, and only the 40-field size adds positions 34–37. Values are taken as
        ' read, with no trimming, unlike setV4Cls. Positions 21–24 are never read. The trailing
        ' numbers on each line are the existing item numbering, not array positions.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name _
                                        , "システム連携", "病名連携", "【病名】V3レイアウト変換 Start")

        Try
            ' Clearing first drops anything left from the previous record before the positional
            ' copy.
            cliOneCsvData.clear()

            cliOneCsvData.DATA_TYPE = oneCsv(0)                   '01
            cliOneCsvData.PATIENT_NO = oneCsv(1)                  '02
            cliOneCsvData.DEPT_CD = oneCsv(2)                     '03
            cliOneCsvData.HSP_DT = oneCsv(3)                      '04
            cliOneCsvData.ICD10_CD = oneCsv(4)                    '05
            cliOneCsvData.DISEASE_DIV = oneCsv(5)                 '07
            cliOneCsvData.DISEASE = oneCsv(6)                     '06
            cliOneCsvData.DISEASE_OUTCOME_CD = oneCsv(7)          '10
            cliOneCsvData.DIAGNOSIS_DT = oneCsv(8)                '11
            cliOneCsvData.ONSET_DT = oneCsv(9)                    '12
            cliOneCsvData.END_DT = oneCsv(10)                     '13
            cliOneCsvData.PLURAL_GRP_CD = oneCsv(11)              '14
            cliOneCsvData.REMARKS1 = oneCsv(12)                   '15
            cliOneCsvData.REMARKS2 = oneCsv(13)                   '16
            cliOneCsvData.HSP_DISEASE_CD = oneCsv(14)             '17
            cliOneCsvData.HSP_CHANCE_DISEASE_FLG = oneCsv(15)     '23(V3時18)
            cliOneCsvData.DISEASE_MED_RES_FLG1 = oneCsv(16)       '19
            cliOneCsvData.DISEASE_MED_RES_FLG2 = oneCsv(17)       '20
            cliOneCsvData.DEATH_DISEASE_FLG = oneCsv(18)          '26
            ' In this layout the management number comes before the receipt code at positions 19
            ' and 20, well ahead of where setV4Cls reads them.
            cliOneCsvData.MNG_NO = oneCsv(19)                     '63
            cliOneCsvData.RECEIPT_CD = oneCsv(20)                 '24
            ' The cause-of-death fields resume at position 25, so positions 21 to 24 of a V3
            ' record are skipped.
            cliOneCsvData.CAUSE_GRP_CD = oneCsv(25)               '28
            cliOneCsvData.CAUSE_4DIGS_CD = oneCsv(26)             '30
            cliOneCsvData.DEATH_CAUSE_FLG = oneCsv(27)            '29
            cliOneCsvData.SPECIMEN_NO = oneCsv(28)                '33
            cliOneCsvData.ICDO_FORM_CD = oneCsv(29)               '34
            cliOneCsvData.ICDO_FORM_6DIGS_CD = oneCsv(30)         '36
            cliOneCsvData.ICD9_CD = oneCsv(31)                    '37
            cliOneCsvData.HSP_DISEASE_FLG = oneCsv(32)            '38
            cliOneCsvData.AFTER_HSP_DISEASE_FLG = oneCsv(33)      '39

            '３２３対応
            Select Case oneCsv.Length
                ' Only the 40-field layout carries the ICD-O form name, the direct-death flag and
                ' both cause names. A 37-field record leaves them as cleared, so setData may fill
                ' the names from masters later.
                Case ENUM_CSV_CNT.V3
                    'V3レイアウト
                    cliOneCsvData.ICDO_FORM_NM = oneCsv(34)               '35
                    cliOneCsvData.DIRECT_DEATH_DISEASE_FLG = oneCsv(35)   '40
                    cliOneCsvData.CAUSE_GRP_NM = oneCsv(36)               '41
                    cliOneCsvData.CAUSE_4GRP_NM = oneCsv(37)              '42
            End Select
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub setV4Cls(ByVal oneCsv() As String, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_DISEASE)

        ' Maps a 45-field record. Every field is cleaned first: NUL characters become spaces, then
        ' trailing spaces are removed. Example: "C50" followed by two spaces and two NULs becomes
        ' "C50". The cleaning rewrites the caller's array in place. Positions 34–44 are never
        ' read.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name _
                                            , "システム連携", "病名連携", "【病名】V4レイアウト変換 Start")

        Try

            ' UBound covers all 45 positions, including the ones never mapped, so the whole array
            ' is cleaned.
            For wPos As Integer = 0 To UBound(oneCsv)
                oneCsv(wPos) = oneCsv(wPos).Replace(ChrW(0), " "c)
                oneCsv(wPos) = RTrim(oneCsv(wPos))
            Next


            ' Clearing comes after the cleaning loop and before the copy, so no value from the
            ' previous record survives.
            cliOneCsvData.clear()

            cliOneCsvData.DATA_TYPE = oneCsv(0)                     '01
            cliOneCsvData.PATIENT_NO = oneCsv(1)                    '02
            cliOneCsvData.DEPT_CD = oneCsv(2)                       '03
            cliOneCsvData.HSP_DT = oneCsv(3)                        '04
            cliOneCsvData.ICD10_CD = oneCsv(4)                      '05
            cliOneCsvData.DISEASE_DIV = oneCsv(5)                   '07
            cliOneCsvData.DISEASE = oneCsv(6)                       '06
            cliOneCsvData.DISEASE_OUTCOME_CD = oneCsv(7)            '08
            cliOneCsvData.PLURAL_GRP_CD = oneCsv(8)                 '09
            cliOneCsvData.DIAGNOSIS_DT = oneCsv(9)                  '10
            cliOneCsvData.ONSET_DT = oneCsv(10)                     '11
            cliOneCsvData.END_DT = oneCsv(11)                       '12
            cliOneCsvData.HSP_CHANCE_DISEASE_FLG = oneCsv(12)       '13
            cliOneCsvData.DISEASE_MED_RES_FLG1 = oneCsv(13)         '14
            cliOneCsvData.DISEASE_MED_RES_FLG2 = oneCsv(14)         '15
            cliOneCsvData.HSP_DISEASE_FLG = oneCsv(15)              '16
            cliOneCsvData.AFTER_HSP_DISEASE_FLG = oneCsv(16)        '17
            ' In V4 the ICD-O and cause-of-death fields follow the flags directly. The order
            ' differs from V3 throughout, so the two mappings cannot share code.
            cliOneCsvData.ICDO_FORM_CD = oneCsv(17)                 '18
            cliOneCsvData.ICDO_FORM_NM = oneCsv(18)                 '19
            cliOneCsvData.ICDO_FORM_6DIGS_CD = oneCsv(19)           '20
            cliOneCsvData.SPECIMEN_NO = oneCsv(20)                  '21
            cliOneCsvData.CAUSE_GRP_CD = oneCsv(21)                 '22
            cliOneCsvData.CAUSE_GRP_NM = oneCsv(22)                 '23
            cliOneCsvData.CAUSE_4DIGS_CD = oneCsv(23)               '24
            cliOneCsvData.CAUSE_4GRP_NM = oneCsv(24)                '25
            cliOneCsvData.DEATH_DISEASE_FLG = oneCsv(25)            '26
            cliOneCsvData.DEATH_CAUSE_FLG = oneCsv(26)              '27
            cliOneCsvData.DIRECT_DEATH_DISEASE_FLG = oneCsv(27)     '28
            cliOneCsvData.REMARKS1 = oneCsv(28)                     '29
            cliOneCsvData.REMARKS2 = oneCsv(29)                     '30
            cliOneCsvData.ICD9_CD = oneCsv(30)                      '31
            cliOneCsvData.HSP_DISEASE_CD = oneCsv(31)               '32
            cliOneCsvData.MNG_NO = oneCsv(32)                       '33
            cliOneCsvData.RECEIPT_CD = oneCsv(33)                   '34

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' ICD10コードが範囲内に存在するか確認
    ''' </summary>
    ''' <param name="icd10Code">チェック用ICD10コード</param>
    Private Function chkICD10CODERange(ByVal icd10Code As String) As Boolean

        ' Reports whether an ICD10 code falls inside any start/end range of MTM_IMP_DISEASE. A
        ' rule with a blank start or end is ignored. Each end is padded with "Z" to six characters
        ' so that longer codes under the end prefix still match. Example: range C00–C97 becomes
        ' C00–C97ZZZ. Then "C97" and "C979" match, while "C98" and "C0" do not.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name _
                                             , "システム連携", "病名連携", "【病名】ＩＣＤ１０コード範囲チェック Start")

        Dim wICD10CODEStart As List(Of String) = Nothing
        Dim wICD10CODEEnd As List(Of String) = Nothing

        wICD10CODEEnd = Nothing

        Try
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
            ' Uses its own connection, separate from the import's connection and transaction, and
            ' disposes it on return.
            Using wDB = New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません

                wDB.setSQLDa( _
                    " SELECT " _
                    & " START_ICD10_CD " _
                    & ",END_ICD10_CD" _
                    & " FROM " _
                    & "MTM_IMP_DISEASE" _
                    & " ORDER BY IMP_DISEASE_DIV_CD", False)

                Using wEnvDt As New DataTable
                    wDB.execQueryDa(wEnvDt)

                    ' An empty table means no range can match, so the method returns False before
                    ' touching the lists.
                    If wEnvDt.Rows.Count > 0 Then
                        wICD10CODEStart = New List(Of String)
                        wICD10CODEEnd = New List(Of String)
                        For Each dr As DataRow In wEnvDt.Rows
                            'すべてNULLじゃ無い場合
                            If String.IsNullOrEmpty(dr.Item("START_ICD10_CD").ToString) = False AndAlso
                   String.IsNullOrEmpty(dr.Item("END_ICD10_CD").ToString) = False Then
                                wICD10CODEStart.Add(dr.Item("START_ICD10_CD").ToString)
                                wICD10CODEEnd.Add(dr.Item("END_ICD10_CD").ToString)
                            End If
                        Next
                    Else
                        Return False
                    End If
                End Using
            End Using

            ' The pad is applied in place to the end list only. Start bounds are compared as
            ' stored.
            For wI As Integer = 0 To wICD10CODEStart.Count - 1
                wICD10CODEEnd(wI) = wICD10CODEEnd(wI).PadRight(6, "Z"c)
            Next

            ' The test uses VB string comparison, which is ordinal under the default Option
            ' Compare Binary, so case and character codes decide the order. The first matching
            ' range ends the search.
            For wI As Integer = 0 To wICD10CODEStart.Count - 1
                If wICD10CODEStart(wI) <= icd10Code AndAlso
                    icd10Code <= wICD10CODEEnd(wI) Then
                    Return True
                End If
            Next

            ' Reached when rules existed but none matched, including when every rule had a blank
            ' bound.
            Return False
        Catch ex As Exception
            Throw
        Finally
            ' Both lists are cleared on every exit, including the early returns.
            If wICD10CODEStart IsNot Nothing Then
                wICD10CODEStart.Clear()
            End If
            wICD10CODEStart = Nothing

            If wICD10CODEEnd IsNot Nothing Then
                wICD10CODEEnd.Clear()
            End If
            wICD10CODEEnd = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 登録/更新処理
    ''' </summary>
    ''' <param name="cliLORRIRIA_DISEASE">更新情報クラス</param>
    Private Function exeSQL(ByVal pDb As TELREMEX.clsDB _
                             , ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_DISEASE _
                             , ByVal cliLORRIRIA_DISEASE As clsRALMEVO_LORRIRIA_DISEASE) As Enum_ExeReturnFlg

        ' Writes one prepared row inside a single transaction. A type B record first deletes the
        ' whole history. Then the row is inserted, or updated when ENV_00151 is "1" and a matching
        ' row exists. ENV_00149 = "1" renumbers the history. The LORRIRIA_CH counters are
        ' refreshed last. A SqlException is rolled back and returned as a status so the import
        ' continues; any other exception is rolled back and rethrown.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name _
                                               , "システム連携", "病名連携", "【病名】登録/更新 Start")

        Try
            ' Everything for one record runs in one transaction: the type B delete, the insert
            ' or update, the renumbering and the LORRIRIA_CH counters. A failure therefore leaves
            ' the history as it was before this record.
            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

            ' The delete has no serial condition, so it removes every disease of the history. A
            ' type B record therefore replaces the history's diseases with itself as serial 1.
            If cliOneCsvData.DATA_TYPE = "B" Then
                Call setSqlParam_LORRIRIA_DISEASE(pDb, False, Enum_SqlIdx.eDel, cliLORRIRIA_DISEASE)
            End If

            ' Under "1" a row with the same ICD10 code and division in this history is updated
            ' instead of duplicated. This matches setData, which already reused that row's serial.
            If clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00151) = "1" Then


                Dim wDataList As ArrayList = Nothing
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                Try
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                    ' The search runs on the same connection inside the open transaction, so it
                    ' sees the type B delete above. After such a delete it finds nothing, and the
                    ' row is inserted.
                    wDataList = getLORRIRIA_DISEASE(cliOneCsvData.PATIENT_NO _
                                                    , cliLORRIRIA_DISEASE.HSP_HISTORY_NO _
                                                    , cliLORRIRIA_DISEASE.CH_NO _
                                                    , cliOneCsvData.ICD10_CD _
                                                    , cliOneCsvData.DISEASE_DIV _
                                                    , pDb)
                    ' No match means insert. Any match means the UPDATE keyed on the serial that
                    ' setData chose.
                    If wDataList.Count = 0 Then
                        Call setSqlParam_LORRIRIA_DISEASE(pDb, False, Enum_SqlIdx.eIns, cliLORRIRIA_DISEASE)
                    Else
                        Call setSqlParam_LORRIRIA_DISEASE(pDb, False, Enum_SqlIdx.eUpd, cliLORRIRIA_DISEASE)
                    End If
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                Finally
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                    If wDataList IsNot Nothing Then
                        wDataList.Clear()
                    End If
                    wDataList = Nothing
                End Try

            Else
                ' With any other ENV_00151 value the row is always inserted under setData's
                ' serial. A serial that already exists then fails as a SqlException.
                Call setSqlParam_LORRIRIA_DISEASE(pDb, False, Enum_SqlIdx.eIns, cliLORRIRIA_DISEASE)
            End If

            ' Renumbering is two steps. First every serial of the history is raised by 1000. Then
            ' the rows are read in display order and set to 1..n one at a time. The raise moves
            ' the old numbers out of the way, so setting a row to wIdx+1 does not meet another row
            ' still holding that number.
            If clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00149) = "1" Then

                '全件更新

                Call pDb.setSQL( _
                    "" _
                    & " UPDATE LORRIRIA_DISEASE" _
                    & " SET " _
                    & " DISEASE_SERIAL_NO   = DISEASE_SERIAL_NO + 1000" _
                    & " WHERE " _
                    & "     PATIENT_NO      = @PATIENT_NO" _
                    & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                    & " AND CH_NO           = @CH_NO", False)

                ' The same three history keys as the write above. The renumbering touches only
                ' this patient's history and department history.
                Call pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                Call pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                Call pDb.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

                Call pDb.setVal("@PATIENT_NO", cliLORRIRIA_DISEASE.PATIENT_NO)
                Call pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_DISEASE.HSP_HISTORY_NO)
                Call pDb.setVal("@CH_NO", cliLORRIRIA_DISEASE.CH_NO)
                ' Executed within the open transaction, so a later failure also undoes the shift.
                Call pDb.execNonQuery(False)

                ''Inset前に読込

                Call pDb.setSQL( _
                    "" _
                    & " SELECT" _
                    & " DISEASE_SERIAL_NO" _
                    & " FROM" _
                    & " LORRIRIA_DISEASE" _
                    & " LEFT JOIN MTM_DISEASE_DIV" _
                    & " ON     LORRIRIA_DISEASE.DISEASE_DIV = MTM_DISEASE_DIV.DISEASE_DIV_CD" _
                    & " WHERE " _
                    & "     PATIENT_NO      = @PATIENT_NO" _
                    & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                    & " AND CH_NO           = @CH_NO" _
                    & " ORDER BY " _
                    & " DSPORDER,DISEASE_DIV,DISEASE_SERIAL_NO", False)

                Call pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                Call pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                Call pDb.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

                Call pDb.setVal("@PATIENT_NO", cliLORRIRIA_DISEASE.PATIENT_NO)
                Call pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_DISEASE.HSP_HISTORY_NO)
                Call pDb.setVal("@CH_NO", cliLORRIRIA_DISEASE.CH_NO)


                Dim wList As ArrayList = Nothing
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                Try
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                    wList = New ArrayList
                    ' The order comes from DSPORDER of the joined division master, then division,
                    ' then the shifted serial. Example: a main-disease row added last, with a
                    ' lower DSPORDER, becomes serial 1 and the rest follow.
                    pDb.execQuery(GetType(datDISEASE), wList, True)

                    ' Each row is found by its shifted serial from the list and given its 1-based
                    ' position.
                    For wIdx As Integer = 0 To wList.Count - 1

                        Call pDb.setSQL( _
                            "" _
                            & " UPDATE LORRIRIA_DISEASE" _
                            & " SET " _
                            & " DISEASE_SERIAL_NO       = @DISEASE_SERIAL_NO" _
                            & " WHERE " _
                            & "     PATIENT_NO          = @PATIENT_NO" _
                            & " AND HSP_HISTORY_NO      = @HSP_HISTORY_NO" _
                            & " AND CH_NO               = @CH_NO" _
                            & " AND DISEASE_SERIAL_NO   = @prmDISEASE_SERIAL_NO_WHERE", False)
                        Call pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        Call pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                        Call pDb.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                        Call pDb.setParam("@prmDISEASE_SERIAL_NO_WHERE", clsDB.Enum_dbType.dbInt)
                        Call pDb.setParam("@DISEASE_SERIAL_NO", clsDB.Enum_dbType.dbInt)

                        Call pDb.setVal("@PATIENT_NO", cliLORRIRIA_DISEASE.PATIENT_NO)
                        Call pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_DISEASE.HSP_HISTORY_NO)
                        Call pDb.setVal("@CH_NO", cliLORRIRIA_DISEASE.CH_NO)
                        Call pDb.setVal("@prmDISEASE_SERIAL_NO_WHERE", CType(wList(wIdx), datDISEASE).DISEASE_SERIAL_NO)
                        Call pDb.setVal("@DISEASE_SERIAL_NO", wIdx + 1, False)
                        Call pDb.execNonQuery(False)

                    Next wIdx

#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                Finally
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                    If wList IsNot Nothing Then
                        wList.Clear()
                    End If
                    wList = Nothing

                End Try
            End If

            '新連携対応
#Disable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
            ' Refreshes the history's counters in LORRIRIA_CH after all row changes. The counts
            ' are read on the same connection, so they include the uncommitted insert, update,
            ' delete or renumbering.
            Using wUpdCls = New clsRALMEVO_LORRIRIA_CH
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
#Enable Warning BC42105 ' 関数からすべてのパスで値を返すわけではありません
                wUpdCls.PATIENT_NO = cliLORRIRIA_DISEASE.PATIENT_NO
                wUpdCls.HSP_HISTORY_NO = cliLORRIRIA_DISEASE.HSP_HISTORY_NO
                wUpdCls.CH_NO = cliLORRIRIA_DISEASE.CH_NO
                Dim wResult As ArrayList = Nothing
                Try
                    'データが存在する場合
                    wResult = getDiseaseCount(cliLORRIRIA_DISEASE.PATIENT_NO, cliLORRIRIA_DISEASE.HSP_HISTORY_NO, cliLORRIRIA_DISEASE.CH_NO, pDb)
                    ' COUNT always returns one row. The "0" branch only covers an empty result
                    ' list.
                    If wResult.Count > 0 Then
                        wUpdCls.DISEASE_COUNT = CType(wResult(0), datDiseaseCnt).DISEASECOUNT.ToString
                    Else
                        wUpdCls.DISEASE_COUNT = "0"
                    End If
                Finally
                    If wResult IsNot Nothing Then
                        wResult.Clear()
                    End If
                    wResult = Nothing
                End Try
                Dim wResult2 As ArrayList = Nothing
                Try
                    wResult2 = getDiseaseCnrRegStatusCount(cliLORRIRIA_DISEASE.PATIENT_NO, cliLORRIRIA_DISEASE.HSP_HISTORY_NO, cliLORRIRIA_DISEASE.CH_NO, pDb)
                    ' The finished count goes to CNR_REG_COUNT and the plan count to
                    ' CNR_REG_EXPECTED_COUNT.
                    If wResult2.Count > 0 Then
                        wUpdCls.CNR_REG_COUNT = CType(wResult2(0), datCnrRegStatusCount).STATUSFINISH.ToString
                        wUpdCls.CNR_REG_EXPECTED_COUNT = CType(wResult2(0), datCnrRegStatusCount).STATUSPLAN.ToString
                    Else
                        wUpdCls.CNR_REG_COUNT = "0"
                        wUpdCls.CNR_REG_EXPECTED_COUNT = "0"
                    End If
                Finally
                    If wResult2 IsNot Nothing Then
                        wResult2.Clear()
                    End If
                    wResult2 = Nothing
                End Try
                ' Writes the three counters to the history row through the inherited update with
                ' the eChange mode.
                Call setUpdSql_LORRIRIA_CH(pDb, False, Enum_Upd.eChange, wUpdCls, False)
            End Using

            ' The commit comes only after the counters are written, so the counts on LORRIRIA_CH
            ' never disagree with the committed disease rows of this history.
            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

            ' eExecute is the only status runProc treats as success.
            Return Enum_ExeReturnFlg.eExecute

        Catch ex As System.Data.SqlClient.SqlException
            ' Rolls back only when a transaction is still open. Everything for this record,
            ' including any type B delete, is undone.
            If pDb.statTran = True Then
                Call pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
            End If

            ' The form reports the SQL error. The method then returns a status instead of
            ' throwing, so the loop logs the record as an error and moves on.
            Call cliRALMEVO010F010.ErrorProc(ex, True)

            ' Error number 2627 is reported as eSqlError and every other number as eError. runProc
            ' treats both as a failed record.
            If ex.Number = 2627 Then
                Return Enum_ExeReturnFlg.eSqlError
            Else
                Return Enum_ExeReturnFlg.eError
            End If

        Catch ex As Exception
            ' Any non-SQL exception is rolled back and rethrown, which ends the whole runProc.
            If pDb.statTran = True Then
                Call pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
            End If
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 病名マスタ（病名）重複チェック
    ''' </summary>
    ''' <param name="patientNo">患者コード</param>
    ''' <param name="hspHistoryNo">入院歴番号</param>
    ''' <param name="chNo">科歴番号</param>
    ''' <param name="Icd10Cd">ICD10コード</param>
    ''' <param name="DiseaseDiv">病名区分</param>
    ''' <returns>データのある場合、被る病名シリアルを返す </returns>
    Private Function getLORRIRIA_DISEASE(ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String, ByVal Icd10Cd As String, ByVal DiseaseDiv As String, Optional ByVal pDb As TELREMEX.clsDB = Nothing) As ArrayList
        ' Returns the serials of the history's rows that have the given ICD10 code and division,
        ' highest first. With a connection passed in it runs on that connection and its
        ' transaction. Without one it opens a connection and disposes it. Both callers in this
        ' class pass their connection.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name _
                                           , "システム連携", "病名連携", "【病名】重複病名取得 Start")

        Dim wdb As TELREMEX.clsDB = Nothing
        Dim wList As ArrayList = Nothing
        Try

            ' Borrowing pDb matters inside exeSQL: the query then sees the uncommitted delete of
            ' the same transaction.
            If pDb IsNot Nothing Then
                wdb = pDb
            Else
                wdb = New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
            End If

            wdb.setSQL( _
                    "" _
                  & " SELECT " _
                  & " DISEASE_SERIAL_NO" _
                  & " FROM LORRIRIA_DISEASE " _
                  & " WHERE " _
                  & "     PATIENT_NO      = @PATIENT_NO" _
                  & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                  & " AND CH_NO           = @CH_NO" _
                    & " AND ICD10_CD        = @ICD10_CD" _
                    & " AND DISEASE_DIV     = @DISEASE_DIV" _
                  & " ORDER BY " _
                  & " DISEASE_SERIAL_NO DESC ", False)

            wdb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            wdb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            wdb.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            wdb.setParam("@ICD10_CD", clsDB.Enum_dbType.dbNVarChar)
            wdb.setParam("@DISEASE_DIV", clsDB.Enum_dbType.dbNVarChar)

            wdb.setVal("@PATIENT_NO", patientNo)
            wdb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            wdb.setVal("@CH_NO", chNo)
            wdb.setVal("@ICD10_CD", Icd10Cd)
            wdb.setVal("@DISEASE_DIV", DiseaseDiv)

            wList = New ArrayList
            ' Rows are mapped into datDISEASE objects. An empty list means no duplicate.
            wdb.execQuery(GetType(datDISEASE), wList, True)

            Return wList

        Catch ex As Exception
            Throw

        Finally
            ' Only a connection this method created is disposed. A borrowed one stays open for the
            ' caller.
            If pDb Is Nothing AndAlso wdb IsNot Nothing Then
                wdb.Dispose()
            End If
            wdb = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 病名件数更新(病名管理簿)
    ''' </summary>
    ''' <param name="patientNo">患者コード</param>
    ''' <param name="hspHistoryNo">入院歴番号</param>
    ''' <param name="chNo">科歴番号</param>
    ''' <returns>病名件数</returns>
    Private Function getDiseaseCount(ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String, Optional ByVal pDb As TELREMEX.clsDB = Nothing) As ArrayList

        ' Counts the diseases of one history for LORRIRIA_CH.DISEASE_COUNT. It uses the same
        ' borrow-or-create connection rule as getLORRIRIA_DISEASE.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name _
                                       , "システム連携", "病名連携", "【病名】病名数取得 Start")

        Dim wdb As TELREMEX.clsDB = Nothing
        Dim wList As ArrayList = Nothing
        Try

            If pDb IsNot Nothing Then
                wdb = pDb
            Else
                wdb = New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
            End If

            ' COUNT over the three history keys returns a single row even for zero diseases.
            wdb.setSQL( _
                " SELECT " _
                & " COUNT(PATIENT_NO) AS DISEASECOUNT " _
                & " FROM " _
                & " LORRIRIA_DISEASE " _
                & " WHERE " _
                & "     PATIENT_NO      = @PATIENT_NO" _
                & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                & " AND CH_NO           = @CH_NO", False)

            wdb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            wdb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            wdb.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

            wdb.setVal("@PATIENT_NO", patientNo)
            wdb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            wdb.setVal("@CH_NO", chNo)

            wList = New ArrayList
            wdb.execQuery(GetType(datDiseaseCnt), wList, True)

            Return wList
        Catch ex As Exception
            Throw

        Finally
            If pDb Is Nothing AndAlso wdb IsNot Nothing Then
                wdb.Dispose()
            End If
            wdb = Nothing
        End Try

    End Function

    ''' <summary>
    ''' がん登録数、登録予定数更新
    ''' </summary>
    ''' <param name="patientNo">患者コード</param>
    ''' <param name="hspHistoryNo">入院歴番号</param>
    ''' <param name="chNo">科歴番号</param>
    ''' <returns>がん登録数、登録予定数</returns>
    Private Function getDiseaseCnrRegStatusCount(ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String, Optional ByVal pDb As TELREMEX.clsDB = Nothing) As ArrayList

        ' Counts the history's diseases by cancer-registry status for LORRIRIA_CH. The status code
        ' of each row is joined to MTM_CNR_REG_STATUS, and its FIXED_CD is compared with the plan
        ' and finish keys. A row without a status match adds to neither count.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name _
                                       , "システム連携", "病名連携", "【病名】がん登録数、登録予定数更新 Start")

        Dim wdb As TELREMEX.clsDB = Nothing
        Dim wList As ArrayList = Nothing
        Try

            If pDb IsNot Nothing Then
                wdb = pDb
            Else
                wdb = New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
            End If

            wdb.setSQL( _
                " SELECT " _
                            & " SUM(CASE FIXED_CD WHEN @prmClrRegStatusPlan THEN 1 ELSE 0 END) AS STATUSPLAN" _
                            & ",SUM(CASE FIXED_CD WHEN @prmClrRegStatusFinish THEN 1 ELSE 0 END) AS STATUSFINISH" _
                            & " FROM " _
                            & " LORRIRIA_DISEASE " _
                            & " LEFT JOIN MTM_CNR_REG_STATUS " _
                            & " ON LORRIRIA_DISEASE.CNR_REG_STATUS_CD = MTM_CNR_REG_STATUS.REG_STATUS_CD " _
                            & " WHERE " _
                            & "     PATIENT_NO      = @PATIENT_NO" _
                            & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                            & " AND CH_NO           = @CH_NO", False)

            wdb.setParam("@prmClrRegStatusPlan", clsDB.Enum_dbType.dbNVarChar)
            wdb.setParam("@prmClrRegStatusFinish", clsDB.Enum_dbType.dbNVarChar)

            wdb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            wdb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            wdb.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

            ' FIXED_CD value 1 is bound as the plan key and 2 as the finish key.
            wdb.setVal("@prmClrRegStatusPlan", 1)
            wdb.setVal("@prmClrRegStatusFinish", 2)

            wdb.setVal("@PATIENT_NO", patientNo)
            wdb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            wdb.setVal("@CH_NO", chNo)

            wList = New ArrayList
            ' The single aggregate row is mapped to datCnrRegStatusCount, which exeSQL reads for
            ' STATUSPLAN and STATUSFINISH.
            wdb.execQuery(GetType(datCnrRegStatusCount), wList, True)

            Return wList
        Catch ex As Exception
            Throw

        Finally
            If pDb Is Nothing AndAlso wdb IsNot Nothing Then
                wdb.Dispose()
            End If
            wdb = Nothing
        End Try

    End Function

    ''' <summary>病名マスタ SQLパラメータ設定</summary>
    ''' <param name="sqlIdx">SQLキー(0:DELETE,1:INSERT,2:UPDATE)</param>
    Private Sub setSqlParam_LORRIRIA_DISEASE( _
                            ByVal pDb As TELREMEX.clsDB _
                            , ByVal tran As Boolean _
                            , ByVal sqlIdx As Enum_SqlIdx _
                            , ByVal cliLORRIRIA_DISEASE As clsRALMEVO_LORRIRIA_DISEASE)

        ' Prepares and runs one statement on LORRIRIA_DISEASE: DELETE, INSERT or UPDATE chosen by
        ' sqlIdx. All values come from the row holder filled by setData. The tran argument is
        ' passed through unchanged to execNonQuery.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name _
                                                 , "システム連携", "病名連携", "【病名】SQLパラメータ設定 Start")

        Try

            Select Case sqlIdx
                ' The DELETE is keyed on the history only, so it removes every serial of that
                ' history.
                Case Enum_SqlIdx.eDel
                    Call pDb.setSQL( _
                        "DELETE LORRIRIA_DISEASE " _
                        & " WHERE " _
                        & "     PATIENT_NO      = @PATIENT_NO" _
                        & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                        & " AND CH_NO           = @CH_NO", False)

                    Call pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    Call pDb.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

                    Call pDb.setVal("@PATIENT_NO", cliLORRIRIA_DISEASE.PATIENT_NO)
                    Call pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_DISEASE.HSP_HISTORY_NO)
                    Call pDb.setVal("@CH_NO", cliLORRIRIA_DISEASE.CH_NO)

                ' INSERT and UPDATE share one set of parameter declarations and values. Only the
                ' SQL text differs.
                Case Enum_SqlIdx.eIns, Enum_SqlIdx.eUpd
                    If sqlIdx = Enum_SqlIdx.eIns Then
                        ' The INSERT writes every column from the holder, including the capture
                        ' and registration timestamps.
                        pDb.setSQL( _
                             "" _
                           & " INSERT INTO LORRIRIA_DISEASE(" _
                           & " PATIENT_NO" _
                           & ",HSP_HISTORY_NO" _
                           & ",CH_NO" _
                           & ",DISEASE_SERIAL_NO" _
                           & ",HSP_CHANCE_DISEASE_FLG" _
                           & ",DISEASE_MED_RES_FLG1" _
                           & ",DISEASE_MED_RES_FLG2" _
                           & ",DEATH_DISEASE_FLG" _
                           & ",DISEASE_DIV" _
                           & ",DISEASE" _
                           & ",DIAGNOSIS_DT" _
                           & ",ONSET_DT" _
                           & ",END_DT" _
                           & ",ICD10_CD" _
                           & ",DISEASE_OUTCOME_CD" _
                           & ",PLURAL_GRP_CD" _
                           & ",REMARKS1" _
                           & ",REMARKS2" _
                           & ",HSP_DISEASE_CD" _
                           & ",ICD9_CD" _
                           & ",CAUSE_GRP_CD" _
                           & ",DEATH_CAUSE_FLG" _
                           & ",SPECIMEN_NO" _
                           & ",ICDO_FORM_CD" _
                           & ",ICDO_FORM_6DIGS_CD" _
                           & ",L_GRP_CD" _
                           & ",M_GRP_CD" _
                           & ",S_GRP_CD" _
                           & ",GRP300_CD" _
                           & ",A_GRP_CD" _
                           & ",B_GRP_CD" _
                           & ",C_GRP_CD" _
                           & ",DEATH_GRP_CD" _
                           & ",CAUSE_L_GRP_CD" _
                           & ",CAUSE_DEATH_GRP_CD" _
                           & ",CAUSE_4GRP_PTN" _
                           & ",CAUSE_4DIGS_CD" _
                           & ",ICD9_L_GRP_CD" _
                           & ",ICD9_M_GRP_CD" _
                           & ",ICD9_ASST_GRP1_CD" _
                           & ",ICD9_ASST_GRP2_CD" _
                           & ",ICD9_ASST_GRP3_CD" _
                           & ",DISEASE_MNG_DIV" _
                           & ",DISEASE_MNG_NO" _
                           & ",HSP_DISEASE_FLG" _
                           & ",AFTER_HSP_DISEASE_FLG" _
                           & ",CNR_REG_STATUS_CD" _
                           & ",CNR_REG_EXTRACT_DT" _
                           & ",ICDO_MNG_DIV" _
                           & ",ICDO_MNG_NO" _
                           & ",ICDO_FORM_NM" _
                           & ",DIRECT_DEATH_DISEASE_FLG" _
                           & ",DIRECT_DEATH_CAUSE_FLG_V3" _
                           & ",CAUSE_GRP_NM" _
                           & ",CAUSE_4GRP_NM" _
                           & ",DATA_CAPTURE_DT" _
                           & ",NEW_REG_DT" _
                           & ",LASTUPDUSER_CD" _
                           & ",LASTUPD_DT" _
                            & ") VALUES(" _
                           & " @PATIENT_NO" _
                           & ",@HSP_HISTORY_NO" _
                           & ",@CH_NO" _
                           & ",@DISEASE_SERIAL_NO" _
                           & ",@HSP_CHANCE_DISEASE_FLG" _
                           & ",@DISEASE_MED_RES_FLG1" _
                           & ",@DISEASE_MED_RES_FLG2" _
                           & ",@DEATH_DISEASE_FLG" _
                           & ",@DISEASE_DIV" _
                           & ",@DISEASE" _
                           & ",@DIAGNOSIS_DT" _
                           & ",@ONSET_DT" _
                           & ",@END_DT" _
                           & ",@ICD10_CD" _
                           & ",@DISEASE_OUTCOME_CD" _
                           & ",@PLURAL_GRP_CD" _
                           & ",@REMARKS1" _
                           & ",@REMARKS2" _
                           & ",@HSP_DISEASE_CD" _
                           & ",@ICD9_CD" _
                           & ",@CAUSE_GRP_CD" _
                           & ",@DEATH_CAUSE_FLG" _
                           & ",@SPECIMEN_NO" _
                           & ",@ICDO_FORM_CD" _
                           & ",@ICDO_FORM_6DIGS_CD" _
                           & ",@L_GRP_CD" _
                           & ",@M_GRP_CD" _
                           & ",@S_GRP_CD" _
                           & ",@GRP300_CD" _
                           & ",@A_GRP_CD" _
                           & ",@B_GRP_CD" _
                           & ",@C_GRP_CD" _
                           & ",@DEATH_GRP_CD" _
                           & ",@CAUSE_L_GRP_CD" _
                           & ",@CAUSE_DEATH_GRP_CD" _
                           & ",@CAUSE_4GRP_PTN" _
                           & ",@CAUSE_4DIGS_CD" _
                           & ",@ICD9_L_GRP_CD" _
                           & ",@ICD9_M_GRP_CD" _
                           & ",@ICD9_ASST_GRP1_CD" _
                           & ",@ICD9_ASST_GRP2_CD" _
                           & ",@ICD9_ASST_GRP3_CD" _
                           & ",@DISEASE_MNG_DIV" _
                           & ",@DISEASE_MNG_NO" _
                           & ",@HSP_DISEASE_FLG" _
                           & ",@AFTER_HSP_DISEASE_FLG" _
                           & ",@CNR_REG_STATUS_CD" _
                           & ",@CNR_REG_EXTRACT_DT" _
                           & ",@ICDO_MNG_DIV" _
                           & ",@ICDO_MNG_NO" _
                           & ",@ICDO_FORM_NM" _
                           & ",@DIRECT_DEATH_DISEASE_FLG" _
                           & ",@DIRECT_DEATH_CAUSE_FLG_V3" _
                           & ",@CAUSE_GRP_NM" _
                           & ",@CAUSE_4GRP_NM" _
                           & ",@DATA_CAPTURE_DT" _
                           & ",@NEW_REG_DT" _
                           & ",@LASTUPDUSER_CD" _
                           & ",@LASTUPD_DT" _
                            & ")", False)

                    Else

                        ' Each column of the UPDATE keeps its stored value when its parameter is
                        ' NULL, and LASTUPD_DT is always replaced. The row is found by the serial
                        ' setData chose. DATA_CAPTURE_DT and NEW_REG_DT are not in this statement,
                        ' so an update keeps the original capture and registration dates.
                        pDb.setSQL( _
                                 "" _
                               & "UPDATE LORRIRIA_DISEASE" _
                               & " SET " _
                                & " HSP_CHANCE_DISEASE_FLG       = CASE WHEN @HSP_CHANCE_DISEASE_FLG    IS NULL THEN HSP_CHANCE_DISEASE_FLG     ELSE @HSP_CHANCE_DISEASE_FLG       END" _
                                & ",DISEASE_MED_RES_FLG1         = CASE WHEN @DISEASE_MED_RES_FLG1      IS NULL THEN DISEASE_MED_RES_FLG1       ELSE @DISEASE_MED_RES_FLG1         END" _
                                & ",DISEASE_MED_RES_FLG2         = CASE WHEN @DISEASE_MED_RES_FLG2      IS NULL THEN DISEASE_MED_RES_FLG2       ELSE @DISEASE_MED_RES_FLG2         END" _
                                & ",DEATH_DISEASE_FLG            = CASE WHEN @DEATH_DISEASE_FLG         IS NULL THEN DEATH_DISEASE_FLG          ELSE @DEATH_DISEASE_FLG            END" _
                                & ",DISEASE_DIV                  = CASE WHEN @DISEASE_DIV               IS NULL THEN DISEASE_DIV                ELSE @DISEASE_DIV                  END" _
                                & ",DISEASE                      = CASE WHEN @DISEASE                   IS NULL THEN DISEASE                    ELSE @DISEASE                      END" _
                                & ",DIAGNOSIS_DT                 = CASE WHEN @DIAGNOSIS_DT              IS NULL THEN DIAGNOSIS_DT               ELSE @DIAGNOSIS_DT                 END" _
                                & ",ONSET_DT                     = CASE WHEN @ONSET_DT                  IS NULL THEN ONSET_DT                   ELSE @ONSET_DT                     END" _
                                & ",END_DT                       = CASE WHEN @END_DT                    IS NULL THEN END_DT                     ELSE @END_DT                       END" _
                                & ",ICD10_CD                     = CASE WHEN @ICD10_CD                  IS NULL THEN ICD10_CD                   ELSE @ICD10_CD                     END" _
                                & ",DISEASE_OUTCOME_CD           = CASE WHEN @DISEASE_OUTCOME_CD        IS NULL THEN DISEASE_OUTCOME_CD         ELSE @DISEASE_OUTCOME_CD           END" _
                                & ",PLURAL_GRP_CD                = CASE WHEN @PLURAL_GRP_CD             IS NULL THEN PLURAL_GRP_CD              ELSE @PLURAL_GRP_CD                END" _
                                & ",REMARKS1                     = CASE WHEN @REMARKS1                  IS NULL THEN REMARKS1                   ELSE @REMARKS1                     END" _
                                & ",REMARKS2                     = CASE WHEN @REMARKS2                  IS NULL THEN REMARKS2                   ELSE @REMARKS2                     END" _
                                & ",HSP_DISEASE_CD               = CASE WHEN @HSP_DISEASE_CD            IS NULL THEN HSP_DISEASE_CD             ELSE @HSP_DISEASE_CD               END" _
                                & ",ICD9_CD                      = CASE WHEN @ICD9_CD                   IS NULL THEN ICD9_CD                    ELSE @ICD9_CD                      END" _
                                & ",CAUSE_GRP_CD                 = CASE WHEN @CAUSE_GRP_CD              IS NULL THEN CAUSE_GRP_CD               ELSE @CAUSE_GRP_CD                 END" _
                                & ",DEATH_CAUSE_FLG              = CASE WHEN @DEATH_CAUSE_FLG           IS NULL THEN DEATH_CAUSE_FLG            ELSE @DEATH_CAUSE_FLG              END" _
                                & ",SPECIMEN_NO                  = CASE WHEN @SPECIMEN_NO               IS NULL THEN SPECIMEN_NO                ELSE @SPECIMEN_NO                  END" _
                                & ",ICDO_FORM_CD                 = CASE WHEN @ICDO_FORM_CD              IS NULL THEN ICDO_FORM_CD               ELSE @ICDO_FORM_CD                 END" _
                                & ",ICDO_FORM_6DIGS_CD           = CASE WHEN @ICDO_FORM_6DIGS_CD        IS NULL THEN ICDO_FORM_6DIGS_CD         ELSE @ICDO_FORM_6DIGS_CD           END" _
                                & ",L_GRP_CD                     = CASE WHEN @L_GRP_CD                  IS NULL THEN L_GRP_CD                   ELSE @L_GRP_CD                     END" _
                                & ",M_GRP_CD                     = CASE WHEN @M_GRP_CD                  IS NULL THEN M_GRP_CD                   ELSE @M_GRP_CD                     END" _
                                & ",S_GRP_CD                     = CASE WHEN @S_GRP_CD                  IS NULL THEN S_GRP_CD                   ELSE @S_GRP_CD                     END" _
                                & ",GRP300_CD                    = CASE WHEN @GRP300_CD                 IS NULL THEN GRP300_CD                  ELSE @GRP300_CD                    END" _
                                & ",A_GRP_CD                     = CASE WHEN @A_GRP_CD                  IS NULL THEN A_GRP_CD                   ELSE @A_GRP_CD                     END" _
                                & ",B_GRP_CD                     = CASE WHEN @B_GRP_CD                  IS NULL THEN B_GRP_CD                   ELSE @B_GRP_CD                     END" _
                                & ",C_GRP_CD                     = CASE WHEN @C_GRP_CD                  IS NULL THEN C_GRP_CD                   ELSE @C_GRP_CD                     END" _
                                & ",DEATH_GRP_CD                 = CASE WHEN @DEATH_GRP_CD              IS NULL THEN DEATH_GRP_CD               ELSE @DEATH_GRP_CD                 END" _
                                & ",CAUSE_L_GRP_CD               = CASE WHEN @CAUSE_L_GRP_CD            IS NULL THEN CAUSE_L_GRP_CD             ELSE @CAUSE_L_GRP_CD               END" _
                                & ",CAUSE_DEATH_GRP_CD           = CASE WHEN @CAUSE_DEATH_GRP_CD        IS NULL THEN CAUSE_DEATH_GRP_CD         ELSE @CAUSE_DEATH_GRP_CD           END" _
                                & ",CAUSE_4GRP_PTN               = CASE WHEN @CAUSE_4GRP_PTN            IS NULL THEN CAUSE_4GRP_PTN             ELSE @CAUSE_4GRP_PTN               END" _
                                & ",CAUSE_4DIGS_CD               = CASE WHEN @CAUSE_4DIGS_CD            IS NULL THEN CAUSE_4DIGS_CD             ELSE @CAUSE_4DIGS_CD               END" _
                                & ",ICD9_L_GRP_CD                = CASE WHEN @ICD9_L_GRP_CD             IS NULL THEN ICD9_L_GRP_CD              ELSE @ICD9_L_GRP_CD                END" _
                                & ",ICD9_M_GRP_CD                = CASE WHEN @ICD9_M_GRP_CD             IS NULL THEN ICD9_M_GRP_CD              ELSE @ICD9_M_GRP_CD                END" _
                                & ",ICD9_ASST_GRP1_CD            = CASE WHEN @ICD9_ASST_GRP1_CD         IS NULL THEN ICD9_ASST_GRP1_CD          ELSE @ICD9_ASST_GRP1_CD            END" _
                                & ",ICD9_ASST_GRP2_CD            = CASE WHEN @ICD9_ASST_GRP2_CD         IS NULL THEN ICD9_ASST_GRP2_CD          ELSE @ICD9_ASST_GRP2_CD            END" _
                                & ",ICD9_ASST_GRP3_CD            = CASE WHEN @ICD9_ASST_GRP3_CD         IS NULL THEN ICD9_ASST_GRP3_CD          ELSE @ICD9_ASST_GRP3_CD            END" _
                                & ",DISEASE_MNG_DIV              = CASE WHEN @DISEASE_MNG_DIV           IS NULL THEN DISEASE_MNG_DIV            ELSE @DISEASE_MNG_DIV              END" _
                                & ",DISEASE_MNG_NO               = CASE WHEN @DISEASE_MNG_NO            IS NULL THEN DISEASE_MNG_NO             ELSE @DISEASE_MNG_NO               END" _
                                & ",HSP_DISEASE_FLG              = CASE WHEN @HSP_DISEASE_FLG           IS NULL THEN HSP_DISEASE_FLG            ELSE @HSP_DISEASE_FLG              END" _
                                & ",AFTER_HSP_DISEASE_FLG        = CASE WHEN @AFTER_HSP_DISEASE_FLG     IS NULL THEN AFTER_HSP_DISEASE_FLG      ELSE @AFTER_HSP_DISEASE_FLG        END" _
                                & ",CNR_REG_STATUS_CD            = CASE WHEN @CNR_REG_STATUS_CD         IS NULL THEN CNR_REG_STATUS_CD          ELSE @CNR_REG_STATUS_CD            END" _
                                & ",CNR_REG_EXTRACT_DT           = CASE WHEN @CNR_REG_EXTRACT_DT        IS NULL THEN CNR_REG_EXTRACT_DT         ELSE @CNR_REG_EXTRACT_DT           END" _
                                & ",ICDO_MNG_DIV                 = CASE WHEN @ICDO_MNG_DIV              IS NULL THEN ICDO_MNG_DIV               ELSE @ICDO_MNG_DIV                 END" _
                                & ",ICDO_MNG_NO                  = CASE WHEN @ICDO_MNG_NO               IS NULL THEN ICDO_MNG_NO                ELSE @ICDO_MNG_NO                  END" _
                                & ",ICDO_FORM_NM                 = CASE WHEN @ICDO_FORM_NM              IS NULL THEN ICDO_FORM_NM               ELSE @ICDO_FORM_NM                 END" _
                                & ",DIRECT_DEATH_DISEASE_FLG     = CASE WHEN @DIRECT_DEATH_DISEASE_FLG  IS NULL THEN DIRECT_DEATH_DISEASE_FLG   ELSE @DIRECT_DEATH_DISEASE_FLG     END" _
                                & ",DIRECT_DEATH_CAUSE_FLG_V3    = CASE WHEN @DIRECT_DEATH_CAUSE_FLG_V3 IS NULL THEN DIRECT_DEATH_CAUSE_FLG_V3  ELSE @DIRECT_DEATH_CAUSE_FLG_V3    END" _
                                & ",CAUSE_GRP_NM                 = CASE WHEN @CAUSE_GRP_NM              IS NULL THEN CAUSE_GRP_NM               ELSE @CAUSE_GRP_NM                 END" _
                                & ",CAUSE_4GRP_NM                = CASE WHEN @CAUSE_4GRP_NM             IS NULL THEN CAUSE_4GRP_NM              ELSE @CAUSE_4GRP_NM                END" _
                                & ",LASTUPDUSER_CD               = CASE WHEN @LASTUPDUSER_CD            IS NULL THEN LASTUPDUSER_CD             ELSE @LASTUPDUSER_CD               END" _
                                & ",LASTUPD_DT                   = @LASTUPD_DT" _
                               & " WHERE " _
                               & "     PATIENT_NO             = @PATIENT_NO" _
                               & " AND HSP_HISTORY_NO         = @HSP_HISTORY_NO" _
                               & " AND CH_NO                  = @CH_NO" _
                               & " AND DISEASE_SERIAL_NO      = @DISEASE_SERIAL_NO", False)

                    End If

                    ' Every parameter is declared for both statements. The UPDATE leaves
                    ' @DATA_CAPTURE_DT and @NEW_REG_DT unused.
                    Call pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    Call pDb.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                    Call pDb.setParam("@DISEASE_SERIAL_NO", clsDB.Enum_dbType.dbInt)

                    ' Flags are bound as int, so the "-1" and "0" strings from setData are
                    ' converted when the values are set.
                    Call pDb.setParam("@HSP_CHANCE_DISEASE_FLG", clsDB.Enum_dbType.dbInt)
                    Call pDb.setParam("@DISEASE_MED_RES_FLG1", clsDB.Enum_dbType.dbInt)
                    Call pDb.setParam("@DISEASE_MED_RES_FLG2", clsDB.Enum_dbType.dbInt)
                    Call pDb.setParam("@DEATH_DISEASE_FLG", clsDB.Enum_dbType.dbInt)
                    Call pDb.setParam("@DISEASE_DIV", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@DISEASE", clsDB.Enum_dbType.dbNVarChar)
                    ' The three disease dates are bound as DateTime from the CSV strings that
                    ' chkCSV checked.
                    Call pDb.setParam("@DIAGNOSIS_DT", clsDB.Enum_dbType.dbDateTime)
                    Call pDb.setParam("@ONSET_DT", clsDB.Enum_dbType.dbDateTime)
                    Call pDb.setParam("@END_DT", clsDB.Enum_dbType.dbDateTime)
                    Call pDb.setParam("@ICD10_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@DISEASE_OUTCOME_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@PLURAL_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@REMARKS1", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@REMARKS2", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@HSP_DISEASE_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@ICD9_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@CAUSE_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@DEATH_CAUSE_FLG", clsDB.Enum_dbType.dbInt)
                    Call pDb.setParam("@SPECIMEN_NO", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@ICDO_FORM_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@ICDO_FORM_6DIGS_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@L_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@M_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@S_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@GRP300_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@A_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@B_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@C_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@DEATH_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@CAUSE_L_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@CAUSE_DEATH_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@CAUSE_4GRP_PTN", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@CAUSE_4DIGS_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@ICD9_L_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@ICD9_M_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@ICD9_ASST_GRP1_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@ICD9_ASST_GRP2_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@ICD9_ASST_GRP3_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@DISEASE_MNG_DIV", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@DISEASE_MNG_NO", clsDB.Enum_dbType.dbInt)
                    Call pDb.setParam("@HSP_DISEASE_FLG", clsDB.Enum_dbType.dbInt)
                    Call pDb.setParam("@AFTER_HSP_DISEASE_FLG", clsDB.Enum_dbType.dbInt)
                    Call pDb.setParam("@CNR_REG_STATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@CNR_REG_EXTRACT_DT", clsDB.Enum_dbType.dbDateTime)
                    Call pDb.setParam("@ICDO_MNG_DIV", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@ICDO_MNG_NO", clsDB.Enum_dbType.dbInt)
                    Call pDb.setParam("@ICDO_FORM_NM", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@DIRECT_DEATH_DISEASE_FLG", clsDB.Enum_dbType.dbInt)
                    Call pDb.setParam("@DIRECT_DEATH_CAUSE_FLG_V3", clsDB.Enum_dbType.dbInt)
                    Call pDb.setParam("@CAUSE_GRP_NM", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@CAUSE_4GRP_NM", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@DATA_CAPTURE_DT", clsDB.Enum_dbType.dbDateTime)
                    Call pDb.setParam("@NEW_REG_DT", clsDB.Enum_dbType.dbDateTime)
                    Call pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    Call pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                    Call pDb.setVal("@PATIENT_NO", cliLORRIRIA_DISEASE.PATIENT_NO)
                    Call pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_DISEASE.HSP_HISTORY_NO)
                    Call pDb.setVal("@CH_NO", cliLORRIRIA_DISEASE.CH_NO)
                    Call pDb.setVal("@DISEASE_SERIAL_NO", cliLORRIRIA_DISEASE.DISEASE_SERIAL_NO)
                    Call pDb.setVal("@HSP_CHANCE_DISEASE_FLG", cliLORRIRIA_DISEASE.HSP_CHANCE_DISEASE_FLG)
                    Call pDb.setVal("@DISEASE_MED_RES_FLG1", cliLORRIRIA_DISEASE.DISEASE_MED_RES_FLG1)
                    Call pDb.setVal("@DISEASE_MED_RES_FLG2", cliLORRIRIA_DISEASE.DISEASE_MED_RES_FLG2)
                    Call pDb.setVal("@DEATH_DISEASE_FLG", cliLORRIRIA_DISEASE.DEATH_DISEASE_FLG)
                    Call pDb.setVal("@DISEASE_DIV", cliLORRIRIA_DISEASE.DISEASE_DIV)
                    Call pDb.setVal("@DISEASE", cliLORRIRIA_DISEASE.DISEASE)
                    Call pDb.setVal("@DIAGNOSIS_DT", cliLORRIRIA_DISEASE.DIAGNOSIS_DT)
                    Call pDb.setVal("@ONSET_DT", cliLORRIRIA_DISEASE.ONSET_DT)
                    Call pDb.setVal("@END_DT", cliLORRIRIA_DISEASE.END_DT)
                    Call pDb.setVal("@ICD10_CD", cliLORRIRIA_DISEASE.ICD10_CD)
                    Call pDb.setVal("@DISEASE_OUTCOME_CD", cliLORRIRIA_DISEASE.DISEASE_OUTCOME_CD)
                    Call pDb.setVal("@PLURAL_GRP_CD", cliLORRIRIA_DISEASE.PLURAL_GRP_CD)
                    Call pDb.setVal("@REMARKS1", cliLORRIRIA_DISEASE.REMARKS1)
                    Call pDb.setVal("@REMARKS2", cliLORRIRIA_DISEASE.REMARKS2)
                    Call pDb.setVal("@HSP_DISEASE_CD", cliLORRIRIA_DISEASE.HSP_DISEASE_CD)
                    Call pDb.setVal("@ICD9_CD", cliLORRIRIA_DISEASE.ICD9_CD)
                    Call pDb.setVal("@CAUSE_GRP_CD", cliLORRIRIA_DISEASE.CAUSE_GRP_CD)
                    Call pDb.setVal("@DEATH_CAUSE_FLG", cliLORRIRIA_DISEASE.DEATH_CAUSE_FLG)
                    Call pDb.setVal("@SPECIMEN_NO", cliLORRIRIA_DISEASE.SPECIMEN_NO)
                    Call pDb.setVal("@ICDO_FORM_CD", cliLORRIRIA_DISEASE.ICDO_FORM_CD)
                    Call pDb.setVal("@ICDO_FORM_6DIGS_CD", cliLORRIRIA_DISEASE.ICDO_FORM_6DIGS_CD)
                    Call pDb.setVal("@L_GRP_CD", cliLORRIRIA_DISEASE.L_GRP_CD)
                    Call pDb.setVal("@M_GRP_CD", cliLORRIRIA_DISEASE.M_GRP_CD)
                    Call pDb.setVal("@S_GRP_CD", cliLORRIRIA_DISEASE.S_GRP_CD)
                    Call pDb.setVal("@GRP300_CD", cliLORRIRIA_DISEASE.GRP300_CD)
                    Call pDb.setVal("@A_GRP_CD", cliLORRIRIA_DISEASE.A_GRP_CD)
                    Call pDb.setVal("@B_GRP_CD", cliLORRIRIA_DISEASE.B_GRP_CD)
                    Call pDb.setVal("@C_GRP_CD", cliLORRIRIA_DISEASE.C_GRP_CD)
                    Call pDb.setVal("@DEATH_GRP_CD", cliLORRIRIA_DISEASE.DEATH_GRP_CD)
                    Call pDb.setVal("@CAUSE_L_GRP_CD", cliLORRIRIA_DISEASE.CAUSE_L_GRP_CD)
                    Call pDb.setVal("@CAUSE_DEATH_GRP_CD", cliLORRIRIA_DISEASE.CAUSE_DEATH_GRP_CD)
                    Call pDb.setVal("@CAUSE_4GRP_PTN", cliLORRIRIA_DISEASE.CAUSE_4GRP_PTN)
                    Call pDb.setVal("@CAUSE_4DIGS_CD", cliLORRIRIA_DISEASE.CAUSE_4DIGS_CD)
                    Call pDb.setVal("@ICD9_L_GRP_CD", cliLORRIRIA_DISEASE.ICD9_L_GRP_CD)
                    Call pDb.setVal("@ICD9_M_GRP_CD", cliLORRIRIA_DISEASE.ICD9_M_GRP_CD)
                    Call pDb.setVal("@ICD9_ASST_GRP1_CD", cliLORRIRIA_DISEASE.ICD9_ASST_GRP1_CD)
                    Call pDb.setVal("@ICD9_ASST_GRP2_CD", cliLORRIRIA_DISEASE.ICD9_ASST_GRP2_CD)
                    Call pDb.setVal("@ICD9_ASST_GRP3_CD", cliLORRIRIA_DISEASE.ICD9_ASST_GRP3_CD)
                    Call pDb.setVal("@DISEASE_MNG_DIV", cliLORRIRIA_DISEASE.DISEASE_MNG_DIV)
                    Call pDb.setVal("@DISEASE_MNG_NO", cliLORRIRIA_DISEASE.DISEASE_MNG_NO)
                    Call pDb.setVal("@HSP_DISEASE_FLG", cliLORRIRIA_DISEASE.HSP_DISEASE_FLG)
                    Call pDb.setVal("@AFTER_HSP_DISEASE_FLG", cliLORRIRIA_DISEASE.AFTER_HSP_DISEASE_FLG)
                    Call pDb.setVal("@CNR_REG_STATUS_CD", cliLORRIRIA_DISEASE.CNR_REG_STATUS_CD)
                    Call pDb.setVal("@CNR_REG_EXTRACT_DT", cliLORRIRIA_DISEASE.CNR_REG_EXTRACT_DT)
                    Call pDb.setVal("@ICDO_MNG_DIV", cliLORRIRIA_DISEASE.ICDO_MNG_DIV)
                    Call pDb.setVal("@ICDO_MNG_NO", cliLORRIRIA_DISEASE.ICDO_MNG_NO)
                    Call pDb.setVal("@ICDO_FORM_NM", cliLORRIRIA_DISEASE.ICDO_FORM_NM)
                    Call pDb.setVal("@DIRECT_DEATH_DISEASE_FLG", cliLORRIRIA_DISEASE.DIRECT_DEATH_DISEASE_FLG)
                    Call pDb.setVal("@DIRECT_DEATH_CAUSE_FLG_V3", cliLORRIRIA_DISEASE.DIRECT_DEATH_CAUSE_FLG_V3)
                    Call pDb.setVal("@CAUSE_GRP_NM", cliLORRIRIA_DISEASE.CAUSE_GRP_NM)
                    Call pDb.setVal("@CAUSE_4GRP_NM", cliLORRIRIA_DISEASE.CAUSE_4GRP_NM)
                    ' Each timestamp is read separately from DateTime.Now, so the three values of
                    ' one row can differ by a few ticks.
                    Call pDb.setVal("@DATA_CAPTURE_DT", DateTime.Now)
                    Call pDb.setVal("@NEW_REG_DT", DateTime.Now)
                    ' The last-update user comes from the form's _userID.
                    Call pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                    Call pDb.setVal("@LASTUPD_DT", DateTime.Now)
            End Select

            ' Runs the statement on the caller's connection. Inside exeSQL that connection has an
            ' open transaction, so the write commits or rolls back with the rest of the record.
            Call pDb.execNonQuery(tran)

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>病名取込ログ SQLパラメータ設定</summary>
    ''' <param name="pDb">データベーサブルーチン</param>
    Private Sub setSqlParam_MTT_IMP_LOG(ByVal pDb As TELREMEX.clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_DISEASE)

        ' Inserts one MTT_IMP_LOG_DISEASE row for the current record with its raw CSV values and
        ' its error state. runProc calls it after exeSQL has committed or rolled back, so the log
        ' row survives even when the record's data was undone.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name _
                                                , "システム連携", "病名連携", "【病名】ログ登録 Start")

        Try

            Call pDb.setSQL( _
                    " INSERT INTO MTT_IMP_LOG_DISEASE( REG_DT" _
                    & ",SERIAL_NO" _
                    & ",ERR_FLG" _
                    & ",DATA_TYPE" _
                    & ",PATIENT_NO" _
                    & ",DEPT_CD" _
                    & ",HSP_DT" _
                    & ",ICD10_CD" _
                    & ",DISEASE_DIV" _
                    & ",DISEASE" _
                    & ",DISEASE_OUTCOME_CD" _
                    & ",DIAGNOSIS_DT" _
                    & ",ONSET_DT" _
                    & ",END_DT" _
                    & ",PLURAL_GRP_CD" _
                    & ",REMARKS1" _
                    & ",REMARKS2" _
                    & ",HSP_DISEASE_CD" _
                    & ",HSP_CHANCE_DISEASE_FLG" _
                    & ",DISEASE_MED_RES_FLG1" _
                    & ",DISEASE_MED_RES_FLG2" _
                    & ",DEATH_DISEASE_FLG" _
                    & ",MNG_NO" _
                    & ",RECEIPT_CD" _
                    & ",CAUSE_GRP_CD" _
                    & ",CAUSE_4DIGS_CD" _
                    & ",DEATH_CAUSE_FLG" _
                    & ",SPECIMEN_NO" _
                    & ",ICDO_FORM_CD" _
                    & ",ICDO_FORM_6DIGS_CD" _
                    & ",ICD9_CD" _
                    & ",HSP_DISEASE_FLG" _
                    & ",AFTER_HSP_DISEASE_FLG" _
                    & ",ICDO_FORM_NM" _
                    & ",DIRECT_DEATH_DISEASE_FLG" _
                    & ",CAUSE_GRP_NM" _
                    & ",CAUSE_4GRP_NM" _
                    & ",SPARE01" _
                    & ",SPARE02" _
                    & ",SPARE03" _
                    & ",SPARE04" _
                    & ",SPARE05" _
                    & ",SPARE06" _
                    & ",SPARE07" _
                    & ",SPARE08" _
                    & ",SPARE09" _
                    & ",SPARE10" _
                    & ",SPARE11" _
                    & ",MODULE_CD" _
                    & ",ERR_CD" _
                    & ",MESSAGE" _
                    & ",LASTUPDUSER_CD" _
                    & ",LASTUPD_DT" _
                     & ") VALUES(" _
                    & " @REG_DT" _
                    & ",@SERIAL_NO" _
                    & ",@ERR_FLG" _
                    & ",@DATA_TYPE" _
                    & ",@PATIENT_NO" _
                    & ",@DEPT_CD" _
                    & ",@HSP_DT" _
                    & ",@ICD10_CD" _
                    & ",@DISEASE_DIV" _
                    & ",@DISEASE" _
                    & ",@DISEASE_OUTCOME_CD" _
                    & ",@DIAGNOSIS_DT" _
                    & ",@ONSET_DT" _
                    & ",@END_DT" _
                    & ",@PLURAL_GRP_CD" _
                    & ",@REMARKS1" _
                    & ",@REMARKS2" _
                    & ",@HSP_DISEASE_CD" _
                    & ",@HSP_CHANCE_DISEASE_FLG" _
                    & ",@DISEASE_MED_RES_FLG1" _
                    & ",@DISEASE_MED_RES_FLG2" _
                    & ",@DEATH_DISEASE_FLG" _
                    & ",@MNG_NO" _
                    & ",@RECEIPT_CD" _
                    & ",@CAUSE_GRP_CD" _
                    & ",@CAUSE_4DIGS_CD" _
                    & ",@DEATH_CAUSE_FLG" _
                    & ",@SPECIMEN_NO" _
                    & ",@ICDO_FORM_CD" _
                    & ",@ICDO_FORM_6DIGS_CD" _
                    & ",@ICD9_CD" _
                    & ",@HSP_DISEASE_FLG" _
                    & ",@AFTER_HSP_DISEASE_FLG" _
                    & ",@ICDO_FORM_NM" _
                    & ",@DIRECT_DEATH_DISEASE_FLG" _
                    & ",@CAUSE_GRP_NM" _
                    & ",@CAUSE_4GRP_NM" _
                    & ",@SPARE01" _
                    & ",@SPARE02" _
                    & ",@SPARE03" _
                    & ",@SPARE04" _
                    & ",@SPARE05" _
                    & ",@SPARE06" _
                    & ",@SPARE07" _
                    & ",@SPARE08" _
                    & ",@SPARE09" _
                    & ",@SPARE10" _
                    & ",@SPARE11" _
                    & ",@MODULE_CD" _
                    & ",@ERR_CD" _
                    & ",@MESSAGE" _
                    & ",@LASTUPDUSER_CD" _
                    & ",@LASTUPD_DT" _
                     & ")", False)

            ' Unlike in LORRIRIA_DISEASE, dates and flags are bound as NVarChar here, so the log
            ' keeps the text exactly as read from the file.
            Call pDb.setParam("@REG_DT", clsDB.Enum_dbType.dbDateTime)
            Call pDb.setParam("@SERIAL_NO", clsDB.Enum_dbType.dbInt)
            Call pDb.setParam("@ERR_FLG", clsDB.Enum_dbType.dbInt)
            Call pDb.setParam("@DATA_TYPE", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@DEPT_CD", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@HSP_DT", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@ICD10_CD", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@DISEASE_DIV", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@DISEASE", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@DISEASE_OUTCOME_CD", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@DIAGNOSIS_DT", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@ONSET_DT", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@END_DT", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@PLURAL_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@REMARKS1", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@REMARKS2", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@HSP_DISEASE_CD", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@HSP_CHANCE_DISEASE_FLG", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@DISEASE_MED_RES_FLG1", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@DISEASE_MED_RES_FLG2", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@DEATH_DISEASE_FLG", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@MNG_NO", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@RECEIPT_CD", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@CAUSE_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@CAUSE_4DIGS_CD", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@DEATH_CAUSE_FLG", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@SPECIMEN_NO", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@ICDO_FORM_CD", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@ICDO_FORM_6DIGS_CD", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@ICD9_CD", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@HSP_DISEASE_FLG", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@AFTER_HSP_DISEASE_FLG", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@ICDO_FORM_NM", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@DIRECT_DEATH_DISEASE_FLG", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@CAUSE_GRP_NM", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@CAUSE_4GRP_NM", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@SPARE01", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@SPARE02", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@SPARE03", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@SPARE04", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@SPARE05", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@SPARE06", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@SPARE07", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@SPARE08", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@SPARE09", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@SPARE10", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@SPARE11", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@MODULE_CD", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@ERR_CD", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@MESSAGE", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            Call pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            ' REG_DT and LASTUPD_DT are set from DateTime.Now at the time of the insert, not when
            ' the record was read.
            Call pDb.setVal("@REG_DT", DateTime.Now)
            ' The record's position in the file, assigned in runProc and stored as a string, is
            ' bound as an int.
            Call pDb.setVal("@SERIAL_NO", cliOneCsvData.SERIAL_NO)
            ' ERR_FLG is the same value runProc used to choose between the normal and error
            ' counts.
            Call pDb.setVal("@ERR_FLG", cliOneCsvData.ERR_FLG)
            Call pDb.setVal("@DATA_TYPE", cliOneCsvData.DATA_TYPE)
            Call pDb.setVal("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
            Call pDb.setVal("@DEPT_CD", cliOneCsvData.DEPT_CD)
            Call pDb.setVal("@HSP_DT", cliOneCsvData.HSP_DT)
            Call pDb.setVal("@ICD10_CD", cliOneCsvData.ICD10_CD)
            Call pDb.setVal("@DISEASE_DIV", cliOneCsvData.DISEASE_DIV)
            Call pDb.setVal("@DISEASE", cliOneCsvData.DISEASE)
            Call pDb.setVal("@DISEASE_OUTCOME_CD", cliOneCsvData.DISEASE_OUTCOME_CD)
            Call pDb.setVal("@DIAGNOSIS_DT", cliOneCsvData.DIAGNOSIS_DT)
            Call pDb.setVal("@ONSET_DT", cliOneCsvData.ONSET_DT)
            Call pDb.setVal("@END_DT", cliOneCsvData.END_DT)
            Call pDb.setVal("@PLURAL_GRP_CD", cliOneCsvData.PLURAL_GRP_CD)
            Call pDb.setVal("@REMARKS1", cliOneCsvData.REMARKS1)
            Call pDb.setVal("@REMARKS2", cliOneCsvData.REMARKS2)
            Call pDb.setVal("@HSP_DISEASE_CD", cliOneCsvData.HSP_DISEASE_CD)
            Call pDb.setVal("@HSP_CHANCE_DISEASE_FLG", cliOneCsvData.HSP_CHANCE_DISEASE_FLG)
            Call pDb.setVal("@DISEASE_MED_RES_FLG1", cliOneCsvData.DISEASE_MED_RES_FLG1)
            Call pDb.setVal("@DISEASE_MED_RES_FLG2", cliOneCsvData.DISEASE_MED_RES_FLG2)
            Call pDb.setVal("@DEATH_DISEASE_FLG", cliOneCsvData.DEATH_DISEASE_FLG)
            Call pDb.setVal("@MNG_NO", cliOneCsvData.MNG_NO)
            Call pDb.setVal("@RECEIPT_CD", cliOneCsvData.RECEIPT_CD)
            Call pDb.setVal("@CAUSE_GRP_CD", cliOneCsvData.CAUSE_GRP_CD)
            Call pDb.setVal("@CAUSE_4DIGS_CD", cliOneCsvData.CAUSE_4DIGS_CD)
            Call pDb.setVal("@DEATH_CAUSE_FLG", cliOneCsvData.DEATH_CAUSE_FLG)
            Call pDb.setVal("@SPECIMEN_NO", cliOneCsvData.SPECIMEN_NO)
            Call pDb.setVal("@ICDO_FORM_CD", cliOneCsvData.ICDO_FORM_CD)
            Call pDb.setVal("@ICDO_FORM_6DIGS_CD", cliOneCsvData.ICDO_FORM_6DIGS_CD)
            Call pDb.setVal("@ICD9_CD", cliOneCsvData.ICD9_CD)
            Call pDb.setVal("@HSP_DISEASE_FLG", cliOneCsvData.HSP_DISEASE_FLG)
            Call pDb.setVal("@AFTER_HSP_DISEASE_FLG", cliOneCsvData.AFTER_HSP_DISEASE_FLG)
            Call pDb.setVal("@ICDO_FORM_NM", cliOneCsvData.ICDO_FORM_NM)
            Call pDb.setVal("@DIRECT_DEATH_DISEASE_FLG", cliOneCsvData.DIRECT_DEATH_DISEASE_FLG)
            Call pDb.setVal("@CAUSE_GRP_NM", cliOneCsvData.CAUSE_GRP_NM)
            Call pDb.setVal("@CAUSE_4GRP_NM", cliOneCsvData.CAUSE_4GRP_NM)
            ' SPARE01–SPARE11 are written from the holder. No code in this class assigns them, so
            ' they hold whatever the holder's clear() and the mappings left.
            Call pDb.setVal("@SPARE01", cliOneCsvData.SPARE01)
            Call pDb.setVal("@SPARE02", cliOneCsvData.SPARE02)
            Call pDb.setVal("@SPARE03", cliOneCsvData.SPARE03)
            Call pDb.setVal("@SPARE04", cliOneCsvData.SPARE04)
            Call pDb.setVal("@SPARE05", cliOneCsvData.SPARE05)
            Call pDb.setVal("@SPARE06", cliOneCsvData.SPARE06)
            Call pDb.setVal("@SPARE07", cliOneCsvData.SPARE07)
            Call pDb.setVal("@SPARE08", cliOneCsvData.SPARE08)
            Call pDb.setVal("@SPARE09", cliOneCsvData.SPARE09)
            Call pDb.setVal("@SPARE10", cliOneCsvData.SPARE10)
            Call pDb.setVal("@SPARE11", cliOneCsvData.SPARE11)
            ' MODULE_CD is set by runProc only for failed records. Successful log rows keep the
            ' cleared value.
            Call pDb.setVal("@MODULE_CD", cliOneCsvData.MODULE_CD)
            Call pDb.setVal("@ERR_CD", cliOneCsvData.ERR_CD)
            Call pDb.setVal("@MESSAGE", cliOneCsvData.MESSAGE)
            Call pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
            Call pDb.setVal("@LASTUPD_DT", DateTime.Now)

            ' Executed with False as the transaction argument, the same value used for every
            ' execNonQuery call in this class.
            Call pDb.execNonQuery(False)

        Catch ex As Exception
            Throw

        End Try

    End Sub

End Class
