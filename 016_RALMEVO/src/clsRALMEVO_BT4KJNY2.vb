' Imports a CSV of supplementary admission-history records one record at a time and applies each
' record to the stored basic-info, admission, department-history, doctor, death and lent-item
' data, writing one import-log row per record. runProc drives the loop: it picks setV3Cls or
' setV4Cls from the record's field count to fill one reused log object, then runs chkCSV for
' lengths and formats, setData for rules against the stored rows, and exeSQL for all updates in
' one transaction. The log object and the three stored-row objects are shared by these calls and
' cleared at the start of each record. Progress counts reach the form through a delegate.
Imports TELREMEX
Imports TELREMEX.clsSysMst
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.FileIO
Imports BRIVIVEL

''' <summary>
''' 入退院歴補足連携クラス
''' </summary>
Public Class clsRALMEVO_BT4KJNY2 : Inherits clsRALMEVO_BT4

#Region "定数"

#Region "列挙体"
    ''' <summary>
    ''' Each value is the number of fields a CSV record has in one supported layout. runProc
    ''' compares them with oneCsv.Length, so a record is accepted only when its count equals one of
    ''' them exactly; a 96-field record, for example, matches none and is logged with E0026.
    ''' </summary>
    Private Enum ENUM_CSV_CNT
        ''' <summary>
        ''' 95-field records go to setV3Cls together with the V3 count. That method reads indices 0
        ''' to 90 for both counts and reads the further fields 91 to 112 only when the count is
        ''' exactly the V3 value.
        ''' </summary>
        V323 = 95
        ''' <summary>
        ''' 114-field records are the only ones for which setV3Cls fills indices 91 to 112: the
        ''' in-hospital infection flag, contact details, admission remarks, DPC, the six free items
        ''' and the record and summary storage codes.
        ''' </summary>
        V3 = 114
        ''' <summary>
        ''' 140-field records go to setV4Cls, which copies indices 0 to 132; the seven fields after
        ''' that are trimmed there but never copied into the log object.
        ''' </summary>
        V4 = 140
    End Enum

#End Region

#End Region

    ''' <summary>
    ''' Takes the form that shows progress and supplies messages, code tables and the user ID,
    ''' together with the path of the CSV file to import.
    ''' </summary>
    Public Sub New(ByVal cliRALMEVO010F010 As RALMEVO010F010, ByVal csvFileName As String)
        ' The base class keeps both arguments; the methods below read them back as
        ' cliRALMEVO010F010 and csvFileName.
        MyBase.New(cliRALMEVO010F010, csvFileName)
    End Sub

    ''' <summary>
    ''' 入退院歴補足読処理
    '''   CSV項目長チェック
    '''   CSV属性チェック
    '''   DB項目長チェック
    '''   DB属性チェック
    ''' </summary>
    ''' <returns>処理結果</returns>
    Public Function runProc() As clsThread
        ' runProc returns a clsThread holding the normal, error and processed counts. A failing
        ' record is logged and counted while the loop goes on, but any exception other than a
        ' malformed CSV line, or a SqlException raised inside exeSQL, escapes and ends the whole
        ' run without counts.
        logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, "システム連携", "入退院歴補足連携", "【入退院歴補足】連携処理 Start")

        ' Total record count as shown on the form; it is not counted from the file. It sets the
        ' progress interval through getModCount and decides when the last progress update is sent.
        Dim CntCSVRecord As Long = 0            'CSV全体カウント
        Dim retClsThread As clsThread

        ' Delegate bound to the form's CntSet. It is invoked through BeginInvoke so the form's
        ' counters are refreshed on the form's own thread rather than from this processing code.
        Dim myDelegate As RALMEVO010F010.CntSet_Delegate

        ' After each record CntOk plus CntErr equals CntProc, because every record ends in exactly
        ' one of the two counts.
        Dim CntOk As Long = 0        '  正常カウント
        Dim CntErr As Long = 0        '  エラーカウント
        Dim CntProc As Integer = 0          '  処理カウント

        ' Holds the fields of the current record; setV4Cls rewrites its elements in place when it
        ' trims them.
        Dim oneCsv() As String

        ' The count is read from the form label with CInt, so a label whose text is not numeric
        ' makes CInt throw here, before the CSV file is opened. The outer Try only rethrows; its
        ' Finally drops the references.
        Try

            '■■■■■　CSV全体数を取得　■■■■■
            CntCSVRecord = CInt(cliRALMEVO010F010.lbl087RALMEVO010F010.Text)

            '■■■■■　CSV全体数に基づく更新件数を作成　■■■■■
            CST_MOD_CNT = getModCount(CntCSVRecord)

            '[ 非同期処理：RALMEVO010F010にデリゲートメソッドとして渡す ]==================================================
            '   ◆“RALMEVO010F010.CntSet” を渡す
            '================================================================================================
            myDelegate = New RALMEVO010F010.CntSet_Delegate(AddressOf cliRALMEVO010F010.CntSet)

            ' The result object exists before the file is opened, but its counts are set only
            ' after the loop has read every record, so a run that throws midway returns nothing.
            retClsThread = New clsThread

            '■■■■■　ＤＢアクセスクラス　■■■■■
            Using db As New clsDB(clsSysMst.ctlConfigData)

                '■■■■■ログテーブルオブジェクト■■■■■
                Using TLog As New clsRALMEVO_MTT_IMP_LOG_HSP_ASST
                    '■■■■■入退院歴オブジェクト■■■■■
                    Using rireki_BasicInfo_DB As New clsRALMEVO_QUAVOTEC_BASICINFO
                        '■■■■■入退院オブジェクト■■■■■
                        Using rireki_HSp_DB As New clsRALMEVO_LORRIRIA_HSP
                            '■■■■■科歴オブジェクト■■■■■
                            Using rireki_Ch_DB As New clsRALMEVO_LORRIRIA_CH
                                '■■■■■CSVオブジェクト■■■■■
                                Using clsCsv As New clsCSV(csvFileName)
                                    '■■■■■CSV読み■■■■■
                                    Using csvData As TextFieldParser = clsCsv.getCSV

                                        ' One pass per CSV record until the parser reports end of
                                        ' data. Nothing ends the loop early, so every record read
                                        ' produces one log row, whatever its outcome.
                                        Do Until csvData.EndOfData
                                            ' CntProc is 1-based and becomes the log row's
                                            ' SERIAL_NO, so the first record of the file is serial
                                            ' 1 and the tenth is serial 10.
                                            CntProc += 1

                                            'ログ更新用オブジェクトのクリア
                                            TLog.clear()
                                            ' setData fills these three objects from the database
                                            ' and the exeSql methods compare against them field by
                                            ' field. Clearing them here keeps the previous
                                            ' record's patient data out of those comparisons when
                                            ' a record fails before they are reloaded.
                                            rireki_BasicInfo_DB.clear()
                                            rireki_HSp_DB.clear()
                                            rireki_Ch_DB.clear()

                                            ' Only MalformedLineException is handled per record;
                                            ' any other exception thrown while a record is mapped
                                            ' propagates out of runProc and stops the import.
                                            Try
                                                '■■■■■文字属性チェック用に１レコード分のデータをオブジェクトにセット■■■■■
                                                oneCsv = csvData.ReadFields


                                                '■■■■■CSVファイルのレイアウトバージョンを判定し、入退院歴オブジェクトにセットする■■■■■
                                                Select Case oneCsv.Length

                                                    ' 114 and 95 fields both use the V3 mapping;
                                                    ' setV3Cls looks at the length again to decide
                                                    ' whether the later fields exist.
                                                    Case ENUM_CSV_CNT.V3, ENUM_CSV_CNT.V323

                                                        'V3からV32.32レイアウトの場合
                                                        setV3Cls(oneCsv, TLog)

                                                    ' 140 fields use the V4 mapping, whose field order
                                                    ' is the same as the order of the values chkCSV
                                                    ' checks.
                                                    Case ENUM_CSV_CNT.V4

                                                        'V4レイアウトの場合
                                                        setV4Cls(oneCsv, TLog)

                                                    ' No mapper runs, so apart from the three error
                                                    ' fields the log object keeps the values clear()
                                                    ' gave it. Because ERR_FLG is set, the checks and
                                                    ' updates below are skipped and the record is only
                                                    ' logged and counted as an error.
                                                    Case Else
                                                        'V3でもV4でもないレイアウトだった場合
                                                        'エラーフラグのセット
                                                        TLog.ERR_FLG = cstERR_FLG_ERR
                                                        'エラーコードのセット
                                                        TLog.ERR_CD = "E0026"
                                                        'エラーメッセージのセット
                                                        TLog.MESSAGE = cliClsMsg.getMessage(TLog.ERR_CD)

                                                End Select

                                            Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                                                'CSVI/Oエラーがあった場合の処理
                                                'エラーフラグのセット
                                                TLog.ERR_FLG = cstERR_FLG_ERR
                                                'エラーコードのセット
                                                TLog.ERR_CD = "E0035"
                                                'エラーメッセージのセット
                                                TLog.MESSAGE = cliClsMsg.getMessage(TLog.ERR_CD, New String() {"データの形式"})

                                            End Try
                                            'シリアルNoをSet
                                            TLog.SERIAL_NO = CntProc.ToString

                                            'ログ用テーブルに 文字属性エラーならば次処理
                                            If TLog.ERR_FLG = cstERR_FLG_ERR Then
                                            Else
                                                'ログ用テーブルの項目に正常値をSet
                                                If chkCSV(TLog) = False Then
                                                Else
                                                    ' setData and exeSQL run only after chkCSV has
                                                    ' passed. setData loads the stored rows that exeSQL
                                                    ' compares against and may blank incoming discharge
                                                    ' codes, so exeSQL must never run unless setData has
                                                    ' just returned True for the same record.
                                                    If setData(db, TLog, rireki_BasicInfo_DB, rireki_HSp_DB, rireki_Ch_DB) = False Then
                                                    Else
                                                        ' eExecute means the transaction was committed; any
                                                        ' other result comes back after exeSQL has already
                                                        ' rolled the record's writes back.
                                                        If exeSQL(db, TLog, rireki_BasicInfo_DB, rireki_HSp_DB, rireki_Ch_DB) = Enum_ExeReturnFlg.eExecute Then
                                                        Else
                                                            ' Only the flag is set here. The SQL error was
                                                            ' already reported through the form's ErrorProc
                                                            ' inside exeSQL, and ERR_CD and MESSAGE keep
                                                            ' whatever values they held before the update.
                                                            TLog.ERR_FLG = cstERR_FLG_ERR
                                                        End If
                                                    End If
                                                End If
                                            End If

                                            '▲▲▲メインクエリーが成功したら▲▲▲
                                            If TLog.ERR_FLG = cstERR_FLG_CORRECT Then
                                                ' A record counts as normal only when ERR_FLG still
                                                ' equals cstERR_FLG_CORRECT after every step, so a
                                                ' record rejected by any check or by exeSQL goes to
                                                ' CntErr.
                                                CntOk += 1
                                            Else
                                                CntErr += 1
                                                ' Failed records also carry the form's type name as
                                                ' MODULE_CD; the log insert that follows is made for
                                                ' every record, failed or not.
                                                TLog.MODULE_CD = GetType(RALMEVO010F010).Name
                                            End If


                                            'ログ登録
                                            setSqlParam_MTT_IMP_LOG(db, TLog)

                                            'カウントセット

                                            If CntProc Mod CST_MOD_CNT <> 0 AndAlso CntProc <> CntCSVRecord Then
                                            Else

                                                ' Progress is pushed when CntProc is a multiple of
                                                ' CST_MOD_CNT or equals the total. Example: a total
                                                ' of 250 with an interval of 100 sends updates after
                                                ' records 100, 200 and 250. BeginInvoke queues the
                                                ' call on the form's thread and does not wait for
                                                ' it.
                                                cliRALMEVO010F010.BeginInvoke(myDelegate, RALMEVO010F010.Enum_RENKEI_SYORI.eHSP_ASST, False, CntCSVRecord, CntOk, CntErr, CntProc)
                                            End If

                                        Loop
                                        ' One summary line at normal level after the whole file.
                                        ' The read count it prints is the form's total, not the
                                        ' number of records the loop actually processed.
                                        logEx(clsSysMst.logLevel.NRM,
                "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name,
                "ｼｽﾃﾑ管理", "ｼｽﾃﾑ連携",
                String.Format("入退院歴補足，読込件数({0}) 正常件数({1}) ｴﾗｰ件数({2})", CntCSVRecord, CntOk, CntErr))

                                        ' The counts are copied only here, after the loop, so the
                                        ' caller never sees counts from a partial run.
                                        retClsThread.NormalCount = CntOk
                                        retClsThread.ErrorCount = CntErr
                                        retClsThread.ProcessCount = CntProc
                                    End Using ' csvData: csvファイル読み込み
                                End Using ' clsCsv
                            End Using ' rireki_Ch_DB
                        End Using ' rireki_Hsp_DB
                    End Using ' rireki_BasicInfo_DB
                End Using ' TLog
            End Using ' db

            ' The Return comes after every Using block has closed, so the parser, the CSV object,
            ' the row objects and the database object are all disposed before the caller gets the
            ' result.
            Return retClsThread

        Catch ex As Exception
            ' Rethrow keeps the original exception and stack trace; the Finally below still runs.
            Throw
        Finally
            '解放
            oneCsv = Nothing
            ' Only references are dropped here; the Using blocks above have already disposed the
            ' resources.
            myDelegate = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 
    ''' 1.連携データのバージョンに応じて入退院歴補足オブジェクトにデータ設定
    ''' 　＜３、３．２．２＞＜４＞
    ''' 2.1でバージョンの判定を実施し要素数で判定
    ''' 3.対象患者の在院している科歴情報を取得
    ''' 　取得情報がない場合は処理終了
    ''' 4.各種フラグの反映
    ''' 5.文字属性チェック(読込データとDB内データとがNothingでない場合)
    ''' 
    ''' </summary>
    ''' <param name="pDb"></param>
    ''' <param name="cliOneCsvData"></param>
    ''' <param name="cliBasicInfo_DB"></param>
    ''' <param name="cliHsp_DB"></param>
    ''' <param name="cliCh_DB"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function setData(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_HSP_ASST,
                             ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO,
                             ByVal cliHsp_DB As clsRALMEVO_LORRIRIA_HSP,
                             ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH) As Boolean

        ' Returns False with the error fields set for the first rule the record breaks, or True
        ' when it may be written. It must run before exeSQL: its lookup fills cliBasicInfo_DB,
        ' cliHsp_DB and cliCh_DB, and it may blank the incoming discharge codes that exeSqlCh,
        ' exeSqlHsp and exeSqlDEATH read later.
        logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, "システム連携", "入退院歴補足連携", "【入退院歴補足】DB内データと整合性チェック + 更新用領域にセット Start")

        ' Any exception, including one from the database lookup, is rethrown unchanged; runProc
        ' does not catch it per record, so it ends the import.
        Try
            'SQLパラメータ（各DB）
            If getSqlParam_BasicHspCh(pDb, cliOneCsvData.PATIENT_NO, cliOneCsvData.DEPT_CD, cliOneCsvData.HSP_DT, cliBasicInfo_DB, cliHsp_DB, cliCh_DB) = False Then
                ' The lookup keys are the record's patient number, department code and admission
                ' date. When no stored department history matches, the record fails with E0015 and
                ' no update is attempted.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0015"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"対象の科歴情報", Nothing})
                Return False
            End If

            '登録状況が完成ならば更新を行わないからエラー
            If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.regStatusImpNonUpd_ALL, cliCh_DB.REG_STATUS_CD) Then
                ' The test uses the stored registration status, not the incoming one: once the
                ' stored status is in the regStatusImpNonUpd_ALL code set, every record for that
                ' department history fails with E0003.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"登録状況が「完成」の", "更新", Nothing})
                Return False
            End If

            '連携データに入院経路(連携データ対象)
            If String.IsNullOrEmpty(cliOneCsvData.HSP_CNL_CD) = False Then

                '1.登録済データに(転科を除く入院経路(連携データ対象))
                '2.連携データに(転科を除く入院経路(連携データ対象)以外)
                If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.hspChannelChangeDept_ALL, cliCh_DB.START_CNL_CD) = True AndAlso
                    cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.hspChannelChangeDept_ALL, cliOneCsvData.HSP_CNL_CD) = False Then
                    'エラーフラグのセット
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    'エラーコードのセット
                    cliOneCsvData.ERR_CD = "E0003"
                    'エラーメッセージのセット
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"登録済データの入院経路が転科だが連携データが転科でない", "更新", Nothing})
                    ' Rule: the stored start channel and the incoming admission channel must agree
                    ' on being a department-transfer code. Example: a stored code in
                    ' hspChannelChangeDept_ALL with an incoming code outside it fails here; the
                    ' reverse fails in the ElseIf; an empty incoming code skips both tests.
                    Return False
                ElseIf cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.hspChannelChangeDept_ALL, cliCh_DB.START_CNL_CD) = False AndAlso
                    cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.hspChannelChangeDept_ALL, cliOneCsvData.HSP_CNL_CD) = True Then
                    'エラーフラグのセット
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    'エラーコードのセット
                    cliOneCsvData.ERR_CD = "E0003"
                    'エラーメッセージのセット
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"登録済データの入院経路が転科ではないが連携データが転科の", "更新", Nothing})
                    ' Both branches return before the discharge rules run, so one record reports
                    ' at most one E0003 reason.
                    Return False
                End If

            End If

            '登録済データの退院転帰が死亡で、連携データの退院転帰が死亡でない場合は連携データの退院経路・退院転帰を空文字にする
            If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliCh_DB.END_OUTCOME_CD) = True AndAlso
                cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliOneCsvData.OUT_HSP_OUTCOME_CD) = False Then
                ' Example: stored outcome in the death set, incoming outcome not in it, so both
                ' incoming discharge codes become empty. Later empty-checks then skip them: the
                ' stored channel and outcome stay, the discharge-channel rule below is skipped and
                ' exeSqlDEATH exits at once. The log still shows the values as read, through the
                ' Evacuation copies.
                cliOneCsvData.OUT_HSP_CNL_CD = String.Empty
                cliOneCsvData.OUT_HSP_OUTCOME_CD = String.Empty
            End If

            '退院経路の変換が済んだのでチェック
            '連携データに退院経路(連携データ対象)
            If String.IsNullOrEmpty(cliOneCsvData.OUT_HSP_CNL_CD) = False Then

                '1.登録済データに(転科の退院経路)
                '2.連携データに(転科以外の退院経路)
                If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelChangeDept_ALL, cliCh_DB.END_CNL_CD) = True AndAlso
                    cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelChangeDept_ALL, cliOneCsvData.OUT_HSP_CNL_CD) = False Then
                    'エラーフラグのセット
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    'エラーコードのセット
                    cliOneCsvData.ERR_CD = "E0003"
                    'エラーメッセージのセット
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"登録済データの退院経路が転科だが連携データが転科でない", "更新", Nothing})
                    ' Only one direction is checked for discharge: a stored transfer channel with
                    ' an incoming non-transfer channel fails, while a stored non-transfer channel
                    ' with an incoming transfer channel passes.
                    Return False
                End If

            End If

            ' True leaves the three stored-row objects loaded for exeSQL, which runs next in
            ' runProc.
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' CSVデータ文字属性チェック処理
    ''' </summary>
    ''' <param name="cliOneCsvData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkCSV(ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_HSP_ASST) As Boolean

        ' Checks one record's staged values in three passes and stops at the first failure: every
        ' length through chkCsvDisit, then the required and format checks index by index, then one
        ' cross-field rule. The row's ERR_FLG, ERR_CD and MESSAGE are passed to each base check; a
        ' False return makes runProc skip setData and exeSQL.
        logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, "システム連携", "入退院歴補足連携", "【入退院歴補足】CSVチェック処理 Start")

        ' Passed only to chkCsvDATA_TYPE below; it holds the single character A.
        Dim chars() As Char
        ' Comes from setInputDisit and is matched by position with the value list below.
        Dim disit As List(Of Integer) = Nothing  'チェック用桁数定義
        ' Each value's position in this list is the index the Select Case below and setInputDisit
        ' use; inserting or removing a value shifts every later index and breaks both.
        Dim list As List(Of String) = Nothing   'チェック用データリスト
        ' Set for indices 0 to 3 only; reset at the start of each pass.
        Dim necessary As Boolean    '全項目を必須チェックを行うためのフラグ
        Dim loopCnt As Integer      'ループカウント

        ' Any exception is rethrown; the Finally clears both lists on every exit, including the
        ' early False returns.
        Try
            '文字属性チェック用オブジェクトをリストに詰める
            list = New List(Of String)
            ' Built fresh for each record before the list is filled.
            chars = New Char(0) {"A"c}

            '■■■■■　項目属性チェック　■■■■■
            list.Add(cliOneCsvData.DATA_TYPE)                '科歴連番0
            ' Index 1 is the patient number; together with indices 2 and 3 it is what setData uses
            ' to find the stored rows.
            list.Add(cliOneCsvData.PATIENT_NO)               '患者番号1
            list.Add(cliOneCsvData.DEPT_CD)                  '診療科コード2
            list.Add(cliOneCsvData.HSP_DT)                   '入院日3
            list.Add(cliOneCsvData.HSP_CNL_CD)               '入院経路コード4
            list.Add(cliOneCsvData.PLAN_EMERGENCY_DIV)       '計予区分5
            list.Add(cliOneCsvData.TIME_OUT_FLG)             'ＴＯフラグ6
            list.Add(cliOneCsvData.TAKE_AMBULANCE_CHK)       '救急車搬送7
            list.Add(cliOneCsvData.HSP_AIM_CD)               '入院目的コード8
            list.Add(cliOneCsvData.HSP_FORM_CD)              '入院形態コード9
            list.Add(cliOneCsvData.OUT_HSP_CNL_CD)           '退院経路コード10
            list.Add(cliOneCsvData.OUT_HSP_OUTCOME_CD)       '退院転帰コード11
            list.Add(cliOneCsvData.STATURE)                  '身長12
            list.Add(cliOneCsvData.WEIGHT)                   '体重13
            list.Add(cliOneCsvData.BLOOD_TRAN_CHK)           '輸血の有無14
            list.Add(cliOneCsvData.OPE_CHK)                  '手術の有無15
            list.Add(cliOneCsvData.CLINICAL_TRIAL_CHK)       '治験の有無16
            list.Add(cliOneCsvData.HSP_INFECTION_CHK)        '院内感染チェックフラグ17
            list.Add(cliOneCsvData.OTHER_DEPT_CHK)           '他科受診18
            list.Add(cliOneCsvData.FIRST_DIAGNOSIS_DT)       '初診日19
            list.Add(cliOneCsvData.READMISSION_FLG)          '再入院チェックフラグ20
            list.Add(cliOneCsvData.SELF_OTHER_HSP_DIV)       '自院他院区分21
            list.Add(cliOneCsvData.LAST_OUT_HSP_DT)          '前回の入院年月日22
            list.Add(cliOneCsvData.DISEASE_READMISSION_FLG)  '同一疾患、合併症再入院23
            list.Add(cliOneCsvData.SAME_DISEASE_LAST_HSP_DT) '同一疾患の前回入院年月日24
            list.Add(cliOneCsvData.DOCTOR_CD1)               '医師コード125
            list.Add(cliOneCsvData.MAIN_DOCTOR_FLG1)         '主担当フラグ126
            list.Add(cliOneCsvData.DOCTOR_DIV1)              '担当医区分127
            list.Add(cliOneCsvData.ATTEND_START_DT1)         '担当期間(自)128
            list.Add(cliOneCsvData.ATTEND_END_DT1)           '担当期間(至)129
            list.Add(cliOneCsvData.DOCTOR_CD2)               '医師コード230
            list.Add(cliOneCsvData.MAIN_DOCTOR_FLG2)         '主担当フラグ231
            list.Add(cliOneCsvData.DOCTOR_DIV2)              '担当医区分232
            list.Add(cliOneCsvData.ATTEND_START_DT2)         '担当期間(自)233
            list.Add(cliOneCsvData.ATTEND_END_DT2)           '担当期間(至)234
            list.Add(cliOneCsvData.DOCTOR_CD3)               '医師コード335
            list.Add(cliOneCsvData.MAIN_DOCTOR_FLG3)         '主担当フラグ336
            list.Add(cliOneCsvData.DOCTOR_DIV3)              '担当医区分337
            list.Add(cliOneCsvData.ATTEND_START_DT3)         '担当期間(自)338
            list.Add(cliOneCsvData.ATTEND_END_DT3)           '担当期間(至)339
            list.Add(cliOneCsvData.DOCTOR_CD4)               '医師コード440
            list.Add(cliOneCsvData.MAIN_DOCTOR_FLG4)         '主担当フラグ441
            list.Add(cliOneCsvData.DOCTOR_DIV4)              '担当医区分442
            list.Add(cliOneCsvData.ATTEND_START_DT4)         '担当期間(自)443
            list.Add(cliOneCsvData.ATTEND_END_DT4)           '担当期間(至)444
            list.Add(cliOneCsvData.DOCTOR_CD5)               '医師コード545
            list.Add(cliOneCsvData.MAIN_DOCTOR_FLG5)         '主担当フラグ546
            list.Add(cliOneCsvData.DOCTOR_DIV5)              '担当医区分547
            list.Add(cliOneCsvData.ATTEND_START_DT5)         '担当期間(自)548
            list.Add(cliOneCsvData.ATTEND_END_DT5)           '担当期間(至)549
            list.Add(cliOneCsvData.DOCTOR_CD6)               '医師コード650
            list.Add(cliOneCsvData.MAIN_DOCTOR_FLG6)         '主担当フラグ651
            list.Add(cliOneCsvData.DOCTOR_DIV6)              '担当医区分652
            list.Add(cliOneCsvData.ATTEND_START_DT6)         '担当期間(自)653
            list.Add(cliOneCsvData.ATTEND_END_DT6)           '担当期間(至)654

            ' Indices 55 to 75 are introduction, referral, infection and allergy values; none of
            ' them gets a format check here, only the length check.
            list.Add(cliOneCsvData.INTRODUCTION_CHK)         '紹介の有無55
            list.Add(cliOneCsvData.INTRODUCED_CD)            '紹介元施設コード56
            list.Add(cliOneCsvData.INTRODUCED_NM)            '紹介元施設名57
            list.Add(cliOneCsvData.INTRODUCED_DOCTOR_NM)     '紹介医師名58
            list.Add(cliOneCsvData.REFERENCE_CD)             '照会先病院コード59
            list.Add(cliOneCsvData.REFERENCE_NM)             '照会先病院名60
            list.Add(cliOneCsvData.REFERENCE_DOCTOR_NM)      '照会医師名61
            list.Add(cliOneCsvData.INFECTION1)               '血清肝炎62
            list.Add(cliOneCsvData.INFECTION2)               '麻しん63
            list.Add(cliOneCsvData.INFECTION3)               '風しん64
            list.Add(cliOneCsvData.INFECTION4)               '水痘65
            list.Add(cliOneCsvData.INFECTION5)               '帯状疱疹66
            list.Add(cliOneCsvData.INFECTION6)               '流行性耳下腺炎67
            list.Add(cliOneCsvData.OTHER_INFECTION)          'その他の感染症68
            list.Add(cliOneCsvData.ALLERGY1)                 'アレルギー169
            list.Add(cliOneCsvData.ALLERGY2)                 'アレルギー270
            list.Add(cliOneCsvData.ALLERGY3)                 'アレルギー371
            list.Add(cliOneCsvData.ALLERGY4)                 'アレルギー472
            list.Add(cliOneCsvData.ALLERGY5)                 'アレルギー573
            list.Add(cliOneCsvData.ALLERGY6)                 'アレルギー674
            list.Add(cliOneCsvData.OTHER_ALLERGY)            'その他のアレルギー75

            ' Indices 76 to 83 are job, DPC, remarks and household values; again only their
            ' lengths are checked.
            list.Add(cliOneCsvData.CURRENT_JOB_CD)           '現職76
            list.Add(cliOneCsvData.PAST_JOB_CD)              '過去職77
            list.Add(cliOneCsvData.DPC_CD)                   'ＤＰＣコード78
            list.Add(cliOneCsvData.REMARKS_CH)               '備考79

            list.Add(cliOneCsvData.HOUSEHOLDER_NM)           '世帯主名80
            list.Add(cliOneCsvData.RELATION_CD)              '続柄81
            list.Add(cliOneCsvData.LIVE_TOGETHER_STATE_CD)   '同居者状態82
            list.Add(cliOneCsvData.REMARKS)                  '備考83

            ' Index 84 is one of the three dates that may carry 9999/99/99 and is exempted from
            ' the date format check below.
            list.Add(cliOneCsvData.RECORD_RECEIPT_DT)        'レコード受領日84
            list.Add(cliOneCsvData.RECORD_MNGSTATUS_CD)      'レコード管理状態85
            list.Add(cliOneCsvData.RECORD_KEEPLCT_CD)        'レコード保管場所86
            list.Add(cliOneCsvData.RECORD_ARG_STATUS_CD)     'レコード生成状態87
            list.Add(cliOneCsvData.RECORD_RECIPIENT_CD)      'レコード受渡し先88

            ' Index 89 is the summary receipt date, also exempt when it holds 9999/99/99.
            list.Add(cliOneCsvData.SUMMARY_RECEIPT_DT)       'サマリ受領日89
            list.Add(cliOneCsvData.SUMMARY_MNGSTATUS_CD)     'サマリ管理状態90
            list.Add(cliOneCsvData.SUMMARY_KEEPLCT_CD)       'サマリ保管場所91
            list.Add(cliOneCsvData.SUMMARY_MAKER_CD)         'サマリ記載者92
            ' Index 93 is the summary approval date, the third date exempt when it holds
            ' 9999/99/99.
            list.Add(cliOneCsvData.SUMMARY_APPROVAL_DT)      'サマリ承認日93

            ' Index 94, registration status, only gets the length check here, though exeSqlCh
            ' writes it to the department history.
            list.Add(cliOneCsvData.REG_STATUS_CD)            '登録状況94
            list.Add(cliOneCsvData.REG_FINISHED_DT)          '登録状況の完成にした日95
            list.Add(cliOneCsvData.REG_PERSON_CD)            '登録者96
            list.Add(cliOneCsvData.BLOODTYPE_CD)             'ABO式97
            list.Add(cliOneCsvData.RH_CD)                    'RhＤ式98

            ' Indices 99 to 103 are contact details that only exeSqlBasicInfo uses.
            list.Add(cliOneCsvData.CONTACT_PATIENT_NM)       '連絡先 氏名99
            list.Add(cliOneCsvData.CONTACT_ZIP_CD)           '連絡先 郵便番号100
            list.Add(cliOneCsvData.CONTACT_ADDRESS)          '連絡先 住所101
            list.Add(cliOneCsvData.CONTACT_TELNUMBER)        '連絡先 電話番号102
            list.Add(cliOneCsvData.CONTACT_RELATION)         '連絡先 続柄103
            list.Add(cliOneCsvData.BLOOD_TRAN_CHK_CD)        '輸血104
            list.Add(cliOneCsvData.DRINKING_CHK)             '酒105
            list.Add(cliOneCsvData.SMOKING_CHK)              '煙草106
            list.Add(cliOneCsvData.SMOKING_COUNT)            '本数107
            list.Add(cliOneCsvData.SMOKING_START_AGE)        '年齢(自)108
            list.Add(cliOneCsvData.SMOKING_END_AGE)          '年齢(至)109
            list.Add(cliOneCsvData.SMOKING_AGE)              '年齢110
            list.Add(cliOneCsvData.PREGNANCY_CHK)            '妊娠111
            list.Add(cliOneCsvData.PREGNANCY_COUNT)          '回数112
            list.Add(cliOneCsvData.CB_CHK)                   '出産113
            list.Add(cliOneCsvData.CB_COUNT)                 '回数114
            list.Add(cliOneCsvData.MENARCHE_AGE)             '初潮115
            list.Add(cliOneCsvData.MENOPAUSE_AGE)            '閉経116
            ' Indices 117 to 124 are the death values; only 118 (date) and 119 (time) get format
            ' checks.
            list.Add(cliOneCsvData.DEATH_LCT_CD)             '死亡場所コード117
            list.Add(cliOneCsvData.DEATH_DT)                 '死亡年月日118
            list.Add(cliOneCsvData.DEATH_TIME)               '死亡時刻119
            list.Add(cliOneCsvData.DEATH_DIV)                '死亡部位区分120
            list.Add(cliOneCsvData.AFTER_OPE_DEATH_DIV)      '術後死亡区分121
            list.Add(cliOneCsvData.AUTOPSY_CHK)              '司法解剖122
            list.Add(cliOneCsvData.AUTOPSY_NO)               '解剖番号123
            list.Add(cliOneCsvData.DEATH_REMARKS)            '備考124

            ' Indices 125 to 132 are DPC, remarks and six free items for the admission row; the
            ' list ends at index 132, 133 values in all.
            list.Add(cliOneCsvData.DPC_HSP)                  'DPC125
            list.Add(cliOneCsvData.REMARKS_HSP)              '備考126
            list.Add(cliOneCsvData.HSP_FREEITEM1)            'フリー項目１
            list.Add(cliOneCsvData.HSP_FREEITEM2)            'フリー項目２
            list.Add(cliOneCsvData.HSP_FREEITEM3)            'フリー項目３
            list.Add(cliOneCsvData.HSP_FREEITEM4)            'フリー項目４
            list.Add(cliOneCsvData.HSP_FREEITEM5)            'フリー項目５
            list.Add(cliOneCsvData.HSP_FREEITEM6)            'フリー項目６

            '文字属性チェック用桁数定義をリストに設定
            disit = setInputDisit()

            '■■■■■精度属性チェック　■■■■■
            If Me.chkCsvDisit(list, disit, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE, Nothing) = False Then Return False

            '■■■■■必須、データタイプ属性チェック用データ　■■■■■
            necessary = False

            ' One pass per value; indices not named in the second Select Case get only the
            ' required test, and only when they are 0 to 3.
            For loopCnt = 0 To list.Count - 1

                necessary = False
                Select Case loopCnt
                    ' Indices 0 to 3 are the data type, patient number, department code and
                    ' admission date; an empty one fails the record before any format check.
                    Case 0, 1, 2, 3
                        necessary = True
                    Case Else
                        necessary = False
                End Select

                '重要なデータは未入力不可
                If necessary Then
                    '未入力のNGの項目
                    If Me.chkCsvRequiredItem(list(loopCnt), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then Return False
                End If

                ' The required test above runs first, so a mandatory value that is empty fails
                ' there and never reaches its format check.
                Select Case loopCnt
                    Case 0 'データタイプ
                        ' DATA_TYPE gets its own check, given the single-character array built
                        ' above.
                        If Me.chkCsvDATA_TYPE(list(loopCnt), chars, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then Return False
                    Case 1 '患者番号
                        ' Patient number gets its own check beyond the length limit of 10.
                        If Me.chkCsvPATIENT_NO(list(loopCnt), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then Return False
                    ' Receipt and approval dates may hold 9999/99/99, which marks them as not
                    ' registered. That value skips the date check here, and
                    ' setSqlParam_LORRIRIA_LENDITM later turns it into NULL.
                    Case 84, 89, 93 'レコード受領日、サマリ受領日、サマリ承認日
                        '連携元が未登録を表す 「 9999/99/99」がある場合、属性チェックをしない
                        If list(loopCnt) = "9999/99/99" Then
                        Else
                            ' Any other value in these three positions must pass the date check,
                            ' or the record fails here.
                            If Me.chkCsvDate(list(loopCnt), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then Return False
                        End If
                    Case 12, 13, 107, 108, 109, 110, 112, 114, 115, 116 '身長、体重、本数、年齢、妊娠回数、出産回数、初潮、閉経
                        ' Height, weight, counts, ages, menarche and menopause must pass the
                        ' numeric check as well as the lengths from setInputDisit: at most 5
                        ' characters for height and weight and 10 for the others.
                        If Me.chkCsvNum(list(loopCnt), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then Return False
                    Case 3, 19, 22, 24, 28, 29, 33, 34, 38, 39, 43, 44, 48, 49, 53, 54, 95, 118 '入院日、初診日、前回の入院年月日、同一疾患の前回入院年月日、担当期間、登録状況の完成にした日、死亡年月日
                        ' Index 3 reaches this after the required test, so the admission date must
                        ' be present and valid; the other dates in this list are not mandatory as
                        ' far as this method goes.
                        If Me.chkCsvDate(list(loopCnt), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then Return False
                    Case 119 '死亡時刻に文字属性チェック
                        ' Death time must pass the time check and fit the 5-character limit set in
                        ' setInputDisit.
                        If Me.chkCsvTime(list(loopCnt), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then Return False

                End Select
            Next

            '連携データの退院転帰が死亡で、連携データの退院経路が転科の場合はエラー
            If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliOneCsvData.OUT_HSP_OUTCOME_CD) = True AndAlso
                cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelChangeDept_ALL, cliOneCsvData.OUT_HSP_CNL_CD) = True Then
                ' Example: an incoming outcome in the death set with a discharge channel in the
                ' transfer set fails with E0003; this compares only incoming values, while setData
                ' compares incoming values with stored ones.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"連携データの退院転帰が死亡だが連携データの退院経路が転科の", "更新", Nothing})
                Return False
            End If

            'OKリターン
            Return True

        Catch ex As Exception
            Throw
        Finally
            '解放
            If disit Is Nothing = False Then
                ' Clearing and dropping both lists runs on every exit path, including the early
                ' False returns above.
                disit.Clear()
            End If
            disit = Nothing
            If list Is Nothing = False Then
                list.Clear()
            End If
            list = Nothing
            ' Drops the one-character array together with the lists.
            chars = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 連携用テーブル項目の算出
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function setInputDisit() As List(Of Integer)

        ' Builds the maximum lengths by position, matching the value list in chkCSV; the two lists
        ' go together to chkCsvDisit, so a value moved in one must be moved in the other.
        logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, "システム連携", "入退院歴補足連携", "【入退院歴補足】桁数定義 Start")

        ' The local name is only the variable holding the lengths; nothing else uses it.
        Dim MTT_IMP_LOG_HSP_ASST As List(Of Integer) = Nothing

        ' Any exception is rethrown unchanged to chkCSV.
        Try
            ' A new list on every call, so each record gets its own list, which chkCSV clears when
            ' it is done.
            MTT_IMP_LOG_HSP_ASST = New List(Of Integer)

            '■■■■■　項目桁数をリストに設定　■■■■■
            MTT_IMP_LOG_HSP_ASST.Add(1)          '科歴連番0
            ' Patient number may be up to 10 characters, department code 2.
            MTT_IMP_LOG_HSP_ASST.Add(10)         '患者番号1
            MTT_IMP_LOG_HSP_ASST.Add(2)          '診療科コード2
            ' Dates get 10 characters, exactly the length of the 9999/99/99 value that marks an
            ' unregistered date.
            MTT_IMP_LOG_HSP_ASST.Add(10)         '入院日3
            MTT_IMP_LOG_HSP_ASST.Add(2)          '入院経路コード4
            MTT_IMP_LOG_HSP_ASST.Add(2)          '計予区分5
            MTT_IMP_LOG_HSP_ASST.Add(1)          'ＴＯフラグ6
            MTT_IMP_LOG_HSP_ASST.Add(1)          '救急車搬送7
            MTT_IMP_LOG_HSP_ASST.Add(2)          '入院目的コード8
            MTT_IMP_LOG_HSP_ASST.Add(2)          '入院形態コード9
            MTT_IMP_LOG_HSP_ASST.Add(2)          '退院経路コード10
            MTT_IMP_LOG_HSP_ASST.Add(2)          '退院転帰コード11
            MTT_IMP_LOG_HSP_ASST.Add(5)          '身長12
            MTT_IMP_LOG_HSP_ASST.Add(5)          '体重13
            MTT_IMP_LOG_HSP_ASST.Add(1)          '輸血の有無14
            MTT_IMP_LOG_HSP_ASST.Add(1)          '手術の有無15
            MTT_IMP_LOG_HSP_ASST.Add(1)          '治験の有無16
            MTT_IMP_LOG_HSP_ASST.Add(1)          '院内感染チェックフラグ17
            MTT_IMP_LOG_HSP_ASST.Add(1)          '他科受診18
            MTT_IMP_LOG_HSP_ASST.Add(10)         '初診日19
            MTT_IMP_LOG_HSP_ASST.Add(1)          '再入院チェックフラグ20
            MTT_IMP_LOG_HSP_ASST.Add(2)          '自院他院区分21
            MTT_IMP_LOG_HSP_ASST.Add(10)         '前回の入院年月日22
            MTT_IMP_LOG_HSP_ASST.Add(1)          '同一疾患、合併症再入院23
            MTT_IMP_LOG_HSP_ASST.Add(10)         '同一疾患の前回入院年月日24
            ' Doctor codes get 8 characters, main-doctor flags 1, doctor kinds 2 and attendance
            ' dates 10, repeated for each of the six slots.
            MTT_IMP_LOG_HSP_ASST.Add(8)          '医師コード125
            MTT_IMP_LOG_HSP_ASST.Add(1)          '主担当フラグ126
            MTT_IMP_LOG_HSP_ASST.Add(2)          '担当医区分127
            MTT_IMP_LOG_HSP_ASST.Add(10)         '担当期間(自)128
            MTT_IMP_LOG_HSP_ASST.Add(10)         '担当期間(至)129
            MTT_IMP_LOG_HSP_ASST.Add(8)          '医師コード230
            MTT_IMP_LOG_HSP_ASST.Add(1)          '主担当フラグ231
            MTT_IMP_LOG_HSP_ASST.Add(2)          '担当医区分232
            MTT_IMP_LOG_HSP_ASST.Add(10)         '担当期間(自)233
            MTT_IMP_LOG_HSP_ASST.Add(10)         '担当期間(至)234
            MTT_IMP_LOG_HSP_ASST.Add(8)          '医師コード335
            MTT_IMP_LOG_HSP_ASST.Add(1)          '主担当フラグ336
            MTT_IMP_LOG_HSP_ASST.Add(2)          '担当医区分337
            MTT_IMP_LOG_HSP_ASST.Add(10)         '担当期間(自)338
            MTT_IMP_LOG_HSP_ASST.Add(10)         '担当期間(至)339
            MTT_IMP_LOG_HSP_ASST.Add(8)          '医師コード440
            MTT_IMP_LOG_HSP_ASST.Add(1)          '主担当フラグ441
            MTT_IMP_LOG_HSP_ASST.Add(2)          '担当医区分442
            MTT_IMP_LOG_HSP_ASST.Add(10)         '担当期間(自)443
            MTT_IMP_LOG_HSP_ASST.Add(10)         '担当期間(至)444
            MTT_IMP_LOG_HSP_ASST.Add(8)          '医師コード545
            MTT_IMP_LOG_HSP_ASST.Add(1)          '主担当フラグ546
            MTT_IMP_LOG_HSP_ASST.Add(2)          '担当医区分547
            MTT_IMP_LOG_HSP_ASST.Add(10)         '担当期間(自)548
            MTT_IMP_LOG_HSP_ASST.Add(10)         '担当期間(至)549
            MTT_IMP_LOG_HSP_ASST.Add(8)          '医師コード650
            MTT_IMP_LOG_HSP_ASST.Add(1)          '主担当フラグ651
            MTT_IMP_LOG_HSP_ASST.Add(2)          '担当医区分652
            MTT_IMP_LOG_HSP_ASST.Add(10)         '担当期間(自)653
            MTT_IMP_LOG_HSP_ASST.Add(10)         '担当期間(至)654

            MTT_IMP_LOG_HSP_ASST.Add(1)          '紹介の有無55
            ' Referral facility codes get 9 characters and facility names 40.
            MTT_IMP_LOG_HSP_ASST.Add(9)          '紹介元施設コード56
            MTT_IMP_LOG_HSP_ASST.Add(40)         '紹介元施設名57
            MTT_IMP_LOG_HSP_ASST.Add(20)         '紹介医師名58
            MTT_IMP_LOG_HSP_ASST.Add(9)          '照会先病院コード59
            MTT_IMP_LOG_HSP_ASST.Add(40)         '照会先病院名60
            MTT_IMP_LOG_HSP_ASST.Add(20)         '照会医師名61
            MTT_IMP_LOG_HSP_ASST.Add(1)          '血清肝炎62
            MTT_IMP_LOG_HSP_ASST.Add(1)          '麻しん63
            MTT_IMP_LOG_HSP_ASST.Add(1)          '風しん64
            MTT_IMP_LOG_HSP_ASST.Add(1)          '水痘65
            MTT_IMP_LOG_HSP_ASST.Add(1)          '帯状疱疹66
            MTT_IMP_LOG_HSP_ASST.Add(1)          '流行性耳下腺炎67
            MTT_IMP_LOG_HSP_ASST.Add(20)         'その他の感染症68
            MTT_IMP_LOG_HSP_ASST.Add(2)          'アレルギー169
            MTT_IMP_LOG_HSP_ASST.Add(2)          'アレルギー270
            MTT_IMP_LOG_HSP_ASST.Add(2)          'アレルギー371
            MTT_IMP_LOG_HSP_ASST.Add(2)          'アレルギー472
            MTT_IMP_LOG_HSP_ASST.Add(2)          'アレルギー573
            MTT_IMP_LOG_HSP_ASST.Add(2)          'アレルギー674
            MTT_IMP_LOG_HSP_ASST.Add(20)         'その他のアレルギー75

            MTT_IMP_LOG_HSP_ASST.Add(4)          '現職76
            MTT_IMP_LOG_HSP_ASST.Add(4)          '過去職77
            MTT_IMP_LOG_HSP_ASST.Add(20)         'ＤＰＣコード78
            MTT_IMP_LOG_HSP_ASST.Add(20)         '備考79

            MTT_IMP_LOG_HSP_ASST.Add(20)         '世帯主名80
            MTT_IMP_LOG_HSP_ASST.Add(2)          '続柄81
            MTT_IMP_LOG_HSP_ASST.Add(2)          '同居者状態82
            ' Remarks at index 83 get 200 characters, the largest limit in the list.
            MTT_IMP_LOG_HSP_ASST.Add(200)        '備考83

            MTT_IMP_LOG_HSP_ASST.Add(10)         'レコード受領日84
            MTT_IMP_LOG_HSP_ASST.Add(2)           'レコード管理状態85
            MTT_IMP_LOG_HSP_ASST.Add(3)           'レコード保管場所86
            MTT_IMP_LOG_HSP_ASST.Add(2)           'レコード生成状態87
            MTT_IMP_LOG_HSP_ASST.Add(8)           'レコード受渡し先88

            MTT_IMP_LOG_HSP_ASST.Add(10)          'サマリ受領日89
            MTT_IMP_LOG_HSP_ASST.Add(2)           'サマリ管理状態90
            MTT_IMP_LOG_HSP_ASST.Add(3)           'サマリ保管場所91
            MTT_IMP_LOG_HSP_ASST.Add(8)           'サマリ記載者92
            MTT_IMP_LOG_HSP_ASST.Add(10)          'サマリ承認日93

            MTT_IMP_LOG_HSP_ASST.Add(2)           '登録状況94
            MTT_IMP_LOG_HSP_ASST.Add(10)          '登録状況の完成にした日95
            MTT_IMP_LOG_HSP_ASST.Add(8)           '登録者96
            MTT_IMP_LOG_HSP_ASST.Add(1)           'ABO式97
            MTT_IMP_LOG_HSP_ASST.Add(1)           'RhＤ式98

            MTT_IMP_LOG_HSP_ASST.Add(20)          '連絡先 氏名99
            MTT_IMP_LOG_HSP_ASST.Add(7)           '連絡先 郵便番号100
            ' Contact address gets 80 characters, the telephone number 15, the postal code 7.
            MTT_IMP_LOG_HSP_ASST.Add(80)          '連絡先 住所101
            MTT_IMP_LOG_HSP_ASST.Add(15)          '連絡先 電話番号102
            MTT_IMP_LOG_HSP_ASST.Add(2)           '連絡先 続柄103
            MTT_IMP_LOG_HSP_ASST.Add(1)           '輸血104
            MTT_IMP_LOG_HSP_ASST.Add(1)           '酒105
            MTT_IMP_LOG_HSP_ASST.Add(1)           '煙草106
            MTT_IMP_LOG_HSP_ASST.Add(10)          '本数107
            MTT_IMP_LOG_HSP_ASST.Add(10)          '年齢(自)108
            MTT_IMP_LOG_HSP_ASST.Add(10)          '年齢(至)109
            MTT_IMP_LOG_HSP_ASST.Add(10)          '年齢110
            MTT_IMP_LOG_HSP_ASST.Add(1)           '妊娠111
            MTT_IMP_LOG_HSP_ASST.Add(10)          '回数112
            MTT_IMP_LOG_HSP_ASST.Add(1)           '出産113
            MTT_IMP_LOG_HSP_ASST.Add(10)          '回数114
            MTT_IMP_LOG_HSP_ASST.Add(10)          '初潮115
            MTT_IMP_LOG_HSP_ASST.Add(10)          '閉経116
            MTT_IMP_LOG_HSP_ASST.Add(2)           '死亡場所コード117
            MTT_IMP_LOG_HSP_ASST.Add(10)          '死亡年月日118
            ' Death time gets 5 characters; chkCSV also runs the time check on it.
            MTT_IMP_LOG_HSP_ASST.Add(5)           '死亡時刻119
            MTT_IMP_LOG_HSP_ASST.Add(2)           '死亡部位区分120
            MTT_IMP_LOG_HSP_ASST.Add(2)           '術後死亡区分121
            MTT_IMP_LOG_HSP_ASST.Add(1)           '司法解剖122
            MTT_IMP_LOG_HSP_ASST.Add(10)          '解剖番号123
            ' Death remarks get 100 characters.
            MTT_IMP_LOG_HSP_ASST.Add(100)         '備考124

            MTT_IMP_LOG_HSP_ASST.Add(20)          'DPC125
            MTT_IMP_LOG_HSP_ASST.Add(20)          '備考126
            MTT_IMP_LOG_HSP_ASST.Add(5)           'フリー項目１
            MTT_IMP_LOG_HSP_ASST.Add(5)           'フリー項目２
            MTT_IMP_LOG_HSP_ASST.Add(5)           'フリー項目３
            MTT_IMP_LOG_HSP_ASST.Add(5)           'フリー項目４
            MTT_IMP_LOG_HSP_ASST.Add(5)           'フリー項目５
            MTT_IMP_LOG_HSP_ASST.Add(5)           'フリー項目６
            ' These seven length-1 entries take positions 133 to 139, past the last value chkCSV
            ' adds at 132, so this list holds 140 entries, the V4 field count.
            MTT_IMP_LOG_HSP_ASST.Add(1)
            MTT_IMP_LOG_HSP_ASST.Add(1)
            MTT_IMP_LOG_HSP_ASST.Add(1)
            MTT_IMP_LOG_HSP_ASST.Add(1)
            MTT_IMP_LOG_HSP_ASST.Add(1)
            MTT_IMP_LOG_HSP_ASST.Add(1)
            MTT_IMP_LOG_HSP_ASST.Add(1)

            'OKリターン
            Return MTT_IMP_LOG_HSP_ASST
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 読み込んだCSVデータの入退院歴項目の算出
    ''' </summary>
    ''' <param name="oneCsv">1行数データ</param>
    ''' <param name="cliOneCsvData">補足テーブル</param>
    ''' <remarks></remarks>
    Private Sub setV3Cls(ByVal oneCsv() As String, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_HSP_ASST)

        ' Maps a 95- or 114-field record into the log object. The V3 order differs from the V4 and
        ' chkCSV order: READMISSION_FLG is field 4 here but index 20 there, and HSP_CNL_CD is
        ' field 82 here but 4 there. Fields are copied untrimmed, unlike in setV4Cls.
        logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, "システム連携", "入退院歴補足連携", "【入退院歴補足】V3レイアウト変換 Start")

        ' Any exception is rethrown unchanged; with the field count already matched, indices 0 to
        ' 112 are always in range here.
        Try

            ' The second clear after runProc's makes sure nothing from the previous record
            ' survives, which matters for 95-field records whose fields past index 90 are never
            ' assigned.
            cliOneCsvData.clear()

            '■■■科歴連番0
            cliOneCsvData.DATA_TYPE = oneCsv(0)
            '■■■患者番号1
            cliOneCsvData.PATIENT_NO = oneCsv(1)
            '■■■診療科コード2
            cliOneCsvData.DEPT_CD = oneCsv(2)
            '■■■入院日3
            cliOneCsvData.HSP_DT = oneCsv(3)
            '■■■再入院チェック
            cliOneCsvData.READMISSION_FLG = oneCsv(4)
            '■■■入院目的4
            cliOneCsvData.HSP_AIM_CD = oneCsv(5)
            '■■■入院形態5
            cliOneCsvData.HSP_FORM_CD = oneCsv(6)
            '■■■紹介元施設コード6
            cliOneCsvData.INTRODUCED_CD = oneCsv(7)
            '■■■紹介元施設名
            cliOneCsvData.INTRODUCED_NM = oneCsv(8)
            '■■■紹介医師名
            cliOneCsvData.INTRODUCED_DOCTOR_NM = oneCsv(9)
            '■■■照会先病院コード
            cliOneCsvData.REFERENCE_CD = oneCsv(10)
            '■■■照会先病院名
            cliOneCsvData.REFERENCE_NM = oneCsv(11)
            '■■■照会医師名
            cliOneCsvData.REFERENCE_DOCTOR_NM = oneCsv(12)
            '■■■身長13
            cliOneCsvData.STATURE = oneCsv(13)
            '■■■体重14
            cliOneCsvData.WEIGHT = oneCsv(14)
            '■■■現職15
            cliOneCsvData.CURRENT_JOB_CD = oneCsv(15)
            '■■■他科受診16
            cliOneCsvData.OTHER_DEPT_CHK = oneCsv(16)
            '■■■輸血の有無17
            cliOneCsvData.BLOOD_TRAN_CHK = oneCsv(17)
            '■■■手術の有無18
            cliOneCsvData.OPE_CHK = oneCsv(18)
            '■■■ＤＰＣコード19
            cliOneCsvData.DPC_CD = oneCsv(19)
            '■■■血清肝炎20
            cliOneCsvData.INFECTION1 = oneCsv(20)
            '■■■麻しん21
            cliOneCsvData.INFECTION2 = oneCsv(21)
            '■■■風しん22
            cliOneCsvData.INFECTION3 = oneCsv(22)
            '■■■水痘23
            cliOneCsvData.INFECTION4 = oneCsv(23)
            '■■■帯状疱疹24
            cliOneCsvData.INFECTION5 = oneCsv(24)
            '■■■流行性耳下腺炎25
            cliOneCsvData.INFECTION6 = oneCsv(25)
            '■■■その他の感染症26
            cliOneCsvData.OTHER_INFECTION = oneCsv(26)
            '■■■アレルギー1 27
            cliOneCsvData.ALLERGY1 = oneCsv(27)
            '■■■アレルギー2 28
            cliOneCsvData.ALLERGY2 = oneCsv(28)
            '■■■アレルギー3 29
            cliOneCsvData.ALLERGY3 = oneCsv(29)
            '■■■アレルギー4 30
            cliOneCsvData.ALLERGY4 = oneCsv(30)
            '■■■アレルギー5 31
            cliOneCsvData.ALLERGY5 = oneCsv(31)
            '■■■アレルギー6 32
            cliOneCsvData.ALLERGY6 = oneCsv(32)
            '■■■その他のアレルギー33
            cliOneCsvData.OTHER_ALLERGY = oneCsv(33)
            '■■■前回の入院年月日34
            cliOneCsvData.LAST_OUT_HSP_DT = oneCsv(34)
            '■■■自他院区分35
            cliOneCsvData.SELF_OTHER_HSP_DIV = oneCsv(35)
            '■■■備考36
            cliOneCsvData.REMARKS = oneCsv(36)

            '医師コード1
            cliOneCsvData.DOCTOR_CD1 = oneCsv(37)
            '主担当フラグ1
            cliOneCsvData.MAIN_DOCTOR_FLG1 = oneCsv(38)
            '担当医区分1
            cliOneCsvData.DOCTOR_DIV1 = oneCsv(39)
            '担当期間(自)1
            cliOneCsvData.ATTEND_START_DT1 = oneCsv(40)
            '担当期間(至)1
            cliOneCsvData.ATTEND_END_DT1 = oneCsv(41)
            '医師コード2
            cliOneCsvData.DOCTOR_CD2 = oneCsv(42)
            '主担当フラグ2
            cliOneCsvData.MAIN_DOCTOR_FLG2 = oneCsv(43)
            '担当医区分2
            cliOneCsvData.DOCTOR_DIV2 = oneCsv(44)
            '担当期間(自)2
            cliOneCsvData.ATTEND_START_DT2 = oneCsv(45)
            '担当期間(至)2
            cliOneCsvData.ATTEND_END_DT2 = oneCsv(46)
            '医師コード3
            cliOneCsvData.DOCTOR_CD3 = oneCsv(47)
            '主担当フラグ3
            cliOneCsvData.MAIN_DOCTOR_FLG3 = oneCsv(48)
            '担当医区分3
            cliOneCsvData.DOCTOR_DIV3 = oneCsv(49)
            '担当期間(自)3
            cliOneCsvData.ATTEND_START_DT3 = oneCsv(50)
            '担当期間(至)3
            cliOneCsvData.ATTEND_END_DT3 = oneCsv(51)

            '医師コード4
            cliOneCsvData.DOCTOR_CD4 = oneCsv(52)
            '主担当フラグ4
            cliOneCsvData.MAIN_DOCTOR_FLG4 = oneCsv(53)
            '担当医区分4
            cliOneCsvData.DOCTOR_DIV4 = oneCsv(54)
            '担当期間(自)4
            cliOneCsvData.ATTEND_START_DT4 = oneCsv(55)
            '担当期間(至)4
            cliOneCsvData.ATTEND_END_DT4 = oneCsv(56)

            '医師コード5
            cliOneCsvData.DOCTOR_CD5 = oneCsv(57)
            '主担当フラグ5
            cliOneCsvData.MAIN_DOCTOR_FLG5 = oneCsv(58)
            '担当医区分5
            cliOneCsvData.DOCTOR_DIV5 = oneCsv(59)
            '担当期間(自)5
            cliOneCsvData.ATTEND_START_DT5 = oneCsv(60)
            '担当期間(至)5
            cliOneCsvData.ATTEND_END_DT5 = oneCsv(61)

            '医師コード6
            cliOneCsvData.DOCTOR_CD6 = oneCsv(62)
            '主担当フラグ6
            cliOneCsvData.MAIN_DOCTOR_FLG6 = oneCsv(63)
            '担当医区分6
            cliOneCsvData.DOCTOR_DIV6 = oneCsv(64)
            '担当期間(自)6
            cliOneCsvData.ATTEND_START_DT6 = oneCsv(65)
            '担当期間(至)6
            cliOneCsvData.ATTEND_END_DT6 = oneCsv(66)

            '■■■死亡時刻67
            cliOneCsvData.DEATH_TIME = oneCsv(67)

            '■■■司法解剖68
            cliOneCsvData.AUTOPSY_CHK = oneCsv(68)
            '■■■解剖番号69
            cliOneCsvData.AUTOPSY_NO = oneCsv(69)
            '■■■死亡部位区分70
            cliOneCsvData.DEATH_DIV = oneCsv(70)
            '■■■術後死亡区分71
            cliOneCsvData.AFTER_OPE_DEATH_DIV = oneCsv(71)
            '■■■死亡場所コード72
            cliOneCsvData.DEATH_LCT_CD = oneCsv(72)
            '■■■サマリ受領日73
            cliOneCsvData.SUMMARY_RECEIPT_DT = oneCsv(73)
            '■■■サマリ記載者74
            cliOneCsvData.SUMMARY_MAKER_CD = oneCsv(74)
            '■■■サマリ管理状態75
            cliOneCsvData.SUMMARY_MNGSTATUS_CD = oneCsv(75)
            '■■■登録状況76
            cliOneCsvData.REG_STATUS_CD = oneCsv(76)
            '■■■登録状況の完成にした年月日77
            cliOneCsvData.REG_FINISHED_DT = oneCsv(77)
            '■■■登録者78
            cliOneCsvData.REG_PERSON_CD = oneCsv(78)
            '■■■計予区分79
            cliOneCsvData.PLAN_EMERGENCY_DIV = oneCsv(79)
            '■■■救急車搬送チェック80
            cliOneCsvData.TAKE_AMBULANCE_CHK = oneCsv(80)
            '■■■治験81
            cliOneCsvData.CLINICAL_TRIAL_CHK = oneCsv(81)
            '■■■入院経路コード82
            cliOneCsvData.HSP_CNL_CD = oneCsv(82)
            '■■■退院経路コード83
            cliOneCsvData.OUT_HSP_CNL_CD = oneCsv(83)
            '■■■退院転帰コード84
            cliOneCsvData.OUT_HSP_OUTCOME_CD = oneCsv(84)
            '■■■ABO式85
            cliOneCsvData.BLOODTYPE_CD = oneCsv(85)
            '■■■RhD式86
            cliOneCsvData.RH_CD = oneCsv(86)
            '■■■レコード管理状態87
            cliOneCsvData.RECORD_MNGSTATUS_CD = oneCsv(87)
            '■■■レコード受領日88
            cliOneCsvData.RECORD_RECEIPT_DT = oneCsv(88)
            '■■■連携データに記載されている初診日89
            cliOneCsvData.FIRST_DIAGNOSIS_DT = oneCsv(89)
            '■■■連携データに記載されている死亡年月日90
            cliOneCsvData.DEATH_DT = oneCsv(90)
            '■■■V32以降のみ判定式（連携ファイルの項目数で判定しているので+V32以降とは概念的）
            Select Case oneCsv.Length
                ' Only the exact 114 count enters; for 95-field records these twenty-two values
                ' keep their cleared state, so the updates later treat them as not supplied where
                ' they test for empty.
                Case ENUM_CSV_CNT.V3

                    '■■■院内感染チェックフラグ91
                    cliOneCsvData.HSP_INFECTION_CHK = oneCsv(91)
                    '■■■入院備考
                    cliOneCsvData.REMARKS_CH = oneCsv(92)
                    '■■■同一疾患の前回入院年月日93
                    cliOneCsvData.SAME_DISEASE_LAST_HSP_DT = oneCsv(93)
                    '■■■同一疾患、合併症再入院94
                    cliOneCsvData.DISEASE_READMISSION_FLG = oneCsv(94)
                    '■■■サマリ承認日95
                    cliOneCsvData.SUMMARY_APPROVAL_DT = oneCsv(95)
                    '■■■連絡先 氏名（当科DB↓）

                    cliOneCsvData.CONTACT_PATIENT_NM = oneCsv(96)
                    '■■■郵便番号
                    cliOneCsvData.CONTACT_ZIP_CD = oneCsv(97)
                    '■■■住所
                    cliOneCsvData.CONTACT_ADDRESS = oneCsv(98)
                    '■■■電話番号
                    cliOneCsvData.CONTACT_TELNUMBER = oneCsv(99)
                    '■■■続柄
                    cliOneCsvData.CONTACT_RELATION = oneCsv(100)
                    '■■■備考（当科DB↓）
                    cliOneCsvData.REMARKS_HSP = oneCsv(101)

                    '■■■DPC（当科DB↓）
                    cliOneCsvData.DPC_HSP = oneCsv(102)
                    '■■■フリー項目１（当科DB↓）
                    cliOneCsvData.HSP_FREEITEM1 = oneCsv(103)
                    '■■■フリー項目２（当科DB↓）
                    cliOneCsvData.HSP_FREEITEM2 = oneCsv(104)
                    '■■■フリー項目３（当科DB↓）
                    cliOneCsvData.HSP_FREEITEM3 = oneCsv(105)
                    '■■■フリー項目４（当科DB↓）
                    cliOneCsvData.HSP_FREEITEM4 = oneCsv(106)
                    '■■■フリー項目５（当科DB↓）
                    cliOneCsvData.HSP_FREEITEM5 = oneCsv(107)
                    '■■■フリー項目６（当科DB↓）
                    cliOneCsvData.HSP_FREEITEM6 = oneCsv(108)

                    '■■■レコード受渡し場所
                    cliOneCsvData.RECORD_RECIPIENT_CD = oneCsv(109)
                    '■■■レコード保管場所
                    cliOneCsvData.RECORD_KEEPLCT_CD = oneCsv(110)
                    '■■■レコード生成状態
                    cliOneCsvData.RECORD_ARG_STATUS_CD = oneCsv(111)
                    '■■■サマリ保管場所
                    cliOneCsvData.SUMMARY_KEEPLCT_CD = oneCsv(112)
            End Select

            'V3レイアウトにない項目は空文字
            cliOneCsvData.TIME_OUT_FLG = String.Empty
            ' Values that exist in no V3 layout are set empty on purpose, so exeSqlCh and
            ' exeSqlBasicInfo treat them as not supplied and keep the stored values.
            cliOneCsvData.INTRODUCTION_CHK = String.Empty
            cliOneCsvData.PAST_JOB_CD = String.Empty
            cliOneCsvData.HOUSEHOLDER_NM = String.Empty
            cliOneCsvData.RELATION_CD = String.Empty
            cliOneCsvData.LIVE_TOGETHER_STATE_CD = String.Empty

            ' These feed exeSqlBasicInfo and exeSqlDEATH: an empty value there leaves basic-info
            ' fields unchanged, while DEATH_REMARKS reaches the death row as an empty string.
            cliOneCsvData.BLOOD_TRAN_CHK_CD = String.Empty
            cliOneCsvData.DRINKING_CHK = String.Empty
            cliOneCsvData.SMOKING_CHK = String.Empty
            cliOneCsvData.SMOKING_COUNT = String.Empty
            cliOneCsvData.SMOKING_START_AGE = String.Empty
            cliOneCsvData.SMOKING_END_AGE = String.Empty
            cliOneCsvData.SMOKING_AGE = String.Empty
            cliOneCsvData.PREGNANCY_CHK = String.Empty
            cliOneCsvData.PREGNANCY_COUNT = String.Empty
            cliOneCsvData.CB_CHK = String.Empty
            cliOneCsvData.CB_COUNT = String.Empty
            cliOneCsvData.MENARCHE_AGE = String.Empty
            cliOneCsvData.MENOPAUSE_AGE = String.Empty
            cliOneCsvData.DEATH_REMARKS = String.Empty

            '■■■Evacuationの項目のセット
            cliOneCsvData.OUT_HSP_CNL_CD_Evacuation = oneCsv(83)
            ' The Evacuation pair reads raw fields 83 and 84 again, so it keeps the values as read
            ' even after setData blanks the working discharge codes; the log insert uses this
            ' pair.
            cliOneCsvData.OUT_HSP_OUTCOME_CD_Evacuation = oneCsv(84)

        Catch ex As Exception
            ' Any exception is rethrown unchanged to runProc.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 読み込んだCSVデータの入退院歴項目の算出
    ''' </summary>
    ''' <param name="oneCsv">1行数データ</param>
    ''' <param name="cliOneCsvData">補足テーブル</param>
    ''' <remarks></remarks>
    Private Sub setV4Cls(ByVal oneCsv() As String, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_HSP_ASST)

        ' Maps a 140-field record. Field i here is item i of chkCSV's value list for every index
        ' up to 132, so the V4 order needs no reordering.
        logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, "システム連携", "入退院歴補足連携", "【入退院歴補足】V4レイアウト変換 Start")

        ' Any exception is rethrown unchanged to runProc.
        Try
            ' The cleanup covers every field, including the seven after index 132 that are never
            ' copied.
            For i As Integer = 0 To UBound(oneCsv)
                ' NUL characters become spaces so the RTrim below also removes trailing NUL
                ' padding; a NUL in the middle of a value stays there as a space. Example: "AB"
                ' followed by two NULs becomes "AB".
                oneCsv(i) = oneCsv(i).Replace(Chr(0), " "c)
                ' After trimming, a field that held only spaces or NULs becomes empty and is
                ' therefore treated as not supplied by the exeSql methods.
                oneCsv(i) = RTrim(oneCsv(i))
            Next

            'メモリクリア
            cliOneCsvData.clear()

            '■■■科歴連番0
            cliOneCsvData.DATA_TYPE = oneCsv(0)
            '■■■患者番号1
            cliOneCsvData.PATIENT_NO = oneCsv(1)
            '■■■診療科コード2
            cliOneCsvData.DEPT_CD = oneCsv(2)
            '■■■入院日3
            cliOneCsvData.HSP_DT = oneCsv(3)
            '■■■入院経路コード4
            cliOneCsvData.HSP_CNL_CD = oneCsv(4)
            '■■■計予区分5
            cliOneCsvData.PLAN_EMERGENCY_DIV = oneCsv(5)
            '■■■TOフラグ6
            cliOneCsvData.TIME_OUT_FLG = oneCsv(6)
            '■■■救急車搬送チェック7
            cliOneCsvData.TAKE_AMBULANCE_CHK = oneCsv(7)
            '■■■入院目的8
            cliOneCsvData.HSP_AIM_CD = oneCsv(8)
            '■■■入院形態9
            cliOneCsvData.HSP_FORM_CD = oneCsv(9)
            '■■■退院経路コード10
            cliOneCsvData.OUT_HSP_CNL_CD = oneCsv(10)
            '■■■退院転帰コード11
            cliOneCsvData.OUT_HSP_OUTCOME_CD = oneCsv(11)
            '■■■身長12
            cliOneCsvData.STATURE = oneCsv(12)
            ' Index 13 is the weight, which chkCSV checks as a number.
            cliOneCsvData.WEIGHT = oneCsv(13)
            '■■■輸血の有無14
            cliOneCsvData.BLOOD_TRAN_CHK = oneCsv(14)
            '■■■手術の有無15
            cliOneCsvData.OPE_CHK = oneCsv(15)
            '■■■治験16
            cliOneCsvData.CLINICAL_TRIAL_CHK = oneCsv(16)
            '■■■院内感染チェックフラグ17
            cliOneCsvData.HSP_INFECTION_CHK = oneCsv(17)
            '■■■他科受診18
            cliOneCsvData.OTHER_DEPT_CHK = oneCsv(18)
            '■■■初診日19
            cliOneCsvData.FIRST_DIAGNOSIS_DT = oneCsv(19)

            '■■■再入院チェックフラグ20
            cliOneCsvData.READMISSION_FLG = oneCsv(20)
            '■■■自院他院区分21
            cliOneCsvData.SELF_OTHER_HSP_DIV = oneCsv(21)
            '■■■前回の入院年月日22
            cliOneCsvData.LAST_OUT_HSP_DT = oneCsv(22)
            '■■■同一疾患、合併症再入院23
            cliOneCsvData.DISEASE_READMISSION_FLG = oneCsv(23)
            '■■■同一疾患の前回入院年月日24
            cliOneCsvData.SAME_DISEASE_LAST_HSP_DT = oneCsv(24)
            '医師コード1
            cliOneCsvData.DOCTOR_CD1 = oneCsv(25)
            '主担当フラグ1
            cliOneCsvData.MAIN_DOCTOR_FLG1 = oneCsv(26)
            '担当医区分1
            cliOneCsvData.DOCTOR_DIV1 = oneCsv(27)
            '担当期間(自)1
            cliOneCsvData.ATTEND_START_DT1 = oneCsv(28)
            '担当期間(至)1
            cliOneCsvData.ATTEND_END_DT1 = oneCsv(29)
            '医師コード2
            cliOneCsvData.DOCTOR_CD2 = oneCsv(30)
            '主担当フラグ2
            cliOneCsvData.MAIN_DOCTOR_FLG2 = oneCsv(31)
            '担当医区分2
            cliOneCsvData.DOCTOR_DIV2 = oneCsv(32)
            '担当期間(自)2
            cliOneCsvData.ATTEND_START_DT2 = oneCsv(33)
            '担当期間(至)2
            cliOneCsvData.ATTEND_END_DT2 = oneCsv(34)
            '医師コード3
            cliOneCsvData.DOCTOR_CD3 = oneCsv(35)
            '主担当フラグ3
            cliOneCsvData.MAIN_DOCTOR_FLG3 = oneCsv(36)
            '担当医区分3
            cliOneCsvData.DOCTOR_DIV3 = oneCsv(37)
            '担当期間(自)3
            cliOneCsvData.ATTEND_START_DT3 = oneCsv(38)
            '担当期間(至)3
            cliOneCsvData.ATTEND_END_DT3 = oneCsv(39)

            '医師コード4
            cliOneCsvData.DOCTOR_CD4 = oneCsv(40)
            '主担当フラグ4
            cliOneCsvData.MAIN_DOCTOR_FLG4 = oneCsv(41)
            '担当医区分4
            cliOneCsvData.DOCTOR_DIV4 = oneCsv(42)
            '担当期間(自)4
            cliOneCsvData.ATTEND_START_DT4 = oneCsv(43)
            '担当期間(至)4
            cliOneCsvData.ATTEND_END_DT4 = oneCsv(44)

            '医師コード5
            cliOneCsvData.DOCTOR_CD5 = oneCsv(45)
            '主担当フラグ5
            cliOneCsvData.MAIN_DOCTOR_FLG5 = oneCsv(46)
            '担当医区分5
            cliOneCsvData.DOCTOR_DIV5 = oneCsv(47)
            '担当期間(自)5
            cliOneCsvData.ATTEND_START_DT5 = oneCsv(48)
            '担当期間(至)5
            cliOneCsvData.ATTEND_END_DT5 = oneCsv(49)

            '医師コード6
            cliOneCsvData.DOCTOR_CD6 = oneCsv(50)
            '主担当フラグ6
            cliOneCsvData.MAIN_DOCTOR_FLG6 = oneCsv(51)
            '担当医区分6
            cliOneCsvData.DOCTOR_DIV6 = oneCsv(52)
            '担当期間(自)6
            cliOneCsvData.ATTEND_START_DT6 = oneCsv(53)
            '担当期間(至)6
            cliOneCsvData.ATTEND_END_DT6 = oneCsv(54)

            ' From index 55 the layout continues in chkCSV order: introduction and referral 55 to
            ' 61, infections 62 to 68, allergies 69 to 75.
            cliOneCsvData.INTRODUCTION_CHK = oneCsv(55)
            cliOneCsvData.INTRODUCED_CD = oneCsv(56)
            cliOneCsvData.INTRODUCED_NM = oneCsv(57)
            cliOneCsvData.INTRODUCED_DOCTOR_NM = oneCsv(58)
            cliOneCsvData.REFERENCE_CD = oneCsv(59)
            cliOneCsvData.REFERENCE_NM = oneCsv(60)
            cliOneCsvData.REFERENCE_DOCTOR_NM = oneCsv(61)
            cliOneCsvData.INFECTION1 = oneCsv(62)
            cliOneCsvData.INFECTION2 = oneCsv(63)
            cliOneCsvData.INFECTION3 = oneCsv(64)
            cliOneCsvData.INFECTION4 = oneCsv(65)
            cliOneCsvData.INFECTION5 = oneCsv(66)
            cliOneCsvData.INFECTION6 = oneCsv(67)
            cliOneCsvData.OTHER_INFECTION = oneCsv(68)
            cliOneCsvData.ALLERGY1 = oneCsv(69)
            cliOneCsvData.ALLERGY2 = oneCsv(70)
            cliOneCsvData.ALLERGY3 = oneCsv(71)
            cliOneCsvData.ALLERGY4 = oneCsv(72)
            cliOneCsvData.ALLERGY5 = oneCsv(73)
            cliOneCsvData.ALLERGY6 = oneCsv(74)
            cliOneCsvData.OTHER_ALLERGY = oneCsv(75)
            cliOneCsvData.CURRENT_JOB_CD = oneCsv(76)
            cliOneCsvData.PAST_JOB_CD = oneCsv(77)
            cliOneCsvData.DPC_CD = oneCsv(78)
            cliOneCsvData.REMARKS_CH = oneCsv(79)
            cliOneCsvData.HOUSEHOLDER_NM = oneCsv(80)
            cliOneCsvData.RELATION_CD = oneCsv(81)
            cliOneCsvData.LIVE_TOGETHER_STATE_CD = oneCsv(82)
            cliOneCsvData.REMARKS = oneCsv(83)
            ' Indices 84 to 96 are record, summary and registration values; 84, 89 and 93 may hold
            ' 9999/99/99.
            cliOneCsvData.RECORD_RECEIPT_DT = oneCsv(84)
            cliOneCsvData.RECORD_MNGSTATUS_CD = oneCsv(85)
            cliOneCsvData.RECORD_KEEPLCT_CD = oneCsv(86)
            cliOneCsvData.RECORD_ARG_STATUS_CD = oneCsv(87)
            cliOneCsvData.RECORD_RECIPIENT_CD = oneCsv(88)
            cliOneCsvData.SUMMARY_RECEIPT_DT = oneCsv(89)
            cliOneCsvData.SUMMARY_MNGSTATUS_CD = oneCsv(90)
            cliOneCsvData.SUMMARY_KEEPLCT_CD = oneCsv(91)
            cliOneCsvData.SUMMARY_MAKER_CD = oneCsv(92)
            cliOneCsvData.SUMMARY_APPROVAL_DT = oneCsv(93)
            cliOneCsvData.REG_STATUS_CD = oneCsv(94)
            cliOneCsvData.REG_FINISHED_DT = oneCsv(95)
            cliOneCsvData.REG_PERSON_CD = oneCsv(96)
            cliOneCsvData.BLOODTYPE_CD = oneCsv(97)
            cliOneCsvData.RH_CD = oneCsv(98)
            cliOneCsvData.CONTACT_PATIENT_NM = oneCsv(99)
            cliOneCsvData.CONTACT_ZIP_CD = oneCsv(100)
            cliOneCsvData.CONTACT_ADDRESS = oneCsv(101)
            cliOneCsvData.CONTACT_TELNUMBER = oneCsv(102)
            cliOneCsvData.CONTACT_RELATION = oneCsv(103)
            cliOneCsvData.BLOOD_TRAN_CHK_CD = oneCsv(104)
            cliOneCsvData.DRINKING_CHK = oneCsv(105)
            cliOneCsvData.SMOKING_CHK = oneCsv(106)
            cliOneCsvData.SMOKING_COUNT = oneCsv(107)
            cliOneCsvData.SMOKING_START_AGE = oneCsv(108)
            cliOneCsvData.SMOKING_END_AGE = oneCsv(109)
            cliOneCsvData.SMOKING_AGE = oneCsv(110)
            cliOneCsvData.PREGNANCY_CHK = oneCsv(111)
            cliOneCsvData.PREGNANCY_COUNT = oneCsv(112)
            cliOneCsvData.CB_CHK = oneCsv(113)
            cliOneCsvData.CB_COUNT = oneCsv(114)
            cliOneCsvData.MENARCHE_AGE = oneCsv(115)
            cliOneCsvData.MENOPAUSE_AGE = oneCsv(116)
            cliOneCsvData.DEATH_LCT_CD = oneCsv(117)
            ' Indices 117 to 124 are death values that exeSqlDEATH reads when the discharge
            ' outcome is a death code.
            cliOneCsvData.DEATH_DT = oneCsv(118)
            cliOneCsvData.DEATH_TIME = oneCsv(119)
            cliOneCsvData.DEATH_DIV = oneCsv(120)
            cliOneCsvData.AFTER_OPE_DEATH_DIV = oneCsv(121)
            cliOneCsvData.AUTOPSY_CHK = oneCsv(122)
            cliOneCsvData.AUTOPSY_NO = oneCsv(123)
            cliOneCsvData.DEATH_REMARKS = oneCsv(124)
            cliOneCsvData.DPC_HSP = oneCsv(125)
            cliOneCsvData.REMARKS_HSP = oneCsv(126)
            cliOneCsvData.HSP_FREEITEM1 = oneCsv(127)
            cliOneCsvData.HSP_FREEITEM2 = oneCsv(128)
            cliOneCsvData.HSP_FREEITEM3 = oneCsv(129)
            cliOneCsvData.HSP_FREEITEM4 = oneCsv(130)
            cliOneCsvData.HSP_FREEITEM5 = oneCsv(131)
            cliOneCsvData.HSP_FREEITEM6 = oneCsv(132)

            '■■■Evacuationの項目のセット
            cliOneCsvData.OUT_HSP_CNL_CD_Evacuation = oneCsv(10)
            ' Same role as the V3 Evacuation pair, here read from fields 10 and 11.
            cliOneCsvData.OUT_HSP_OUTCOME_CD_Evacuation = oneCsv(11)

        Catch ex As Exception
            ' Any exception is rethrown unchanged to runProc.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' SQL実行
    ''' </summary>
    ''' <param name="pDb"></param>
    ''' <param name="cliOneCsvData"></param>
    ''' <param name="cliBasicInfo_DB"></param>
    ''' <param name="cliHsp_DB"></param>
    ''' <param name="cliCh_DB"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function exeSQL(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_HSP_ASST,
                            ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO,
                            ByVal cliHsp_DB As clsRALMEVO_LORRIRIA_HSP,
                            ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH) As clsRALMEVO_BT4.Enum_ExeReturnFlg

        ' Applies one checked record in a single transaction. The order matters: exeSqlDoctor runs
        ' first because the main doctor code it finds is what exeSqlCh and exeSqlHsp store; then
        ' come death, department history, admission, basic info and the two lent-item updates.
        ' Either every write commits or all are rolled back.
        logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, "システム連携", "入退院歴補足連携", "【入退院歴補足】登録 Start")

        ' Stays empty unless exeSqlDoctor inserts a doctor whose main flag is on.
        Dim mainDoctor As String

        Try
            ' Starts empty so that, when exeSqlDoctor returns early, exeSqlCh and exeSqlHsp see no
            ' main doctor and leave the stored doctor code alone.
            mainDoctor = String.Empty

            ' Every write for the record, up to the commit below, runs inside this one
            ' transaction.
            pDb.ctlTran(clsDB.Enum_TranMode.Begin, False)

            '■■■医師情報
            exeSqlDoctor(pDb, cliOneCsvData, cliCh_DB, mainDoctor)
            '■■■死亡
            exeSqlDEATH(pDb, cliOneCsvData, cliBasicInfo_DB, cliHsp_DB, cliCh_DB)
            '■■■科歴更新
            exeSqlCh(pDb, cliOneCsvData, cliCh_DB, mainDoctor)

            '■■■入退歴更新
            exeSqlHsp(pDb, cliOneCsvData, cliHsp_DB, cliCh_DB, mainDoctor)
            '■■■基本情報更新
            exeSqlBasicInfo(pDb, cliOneCsvData, cliBasicInfo_DB)

            '■■■貸出物情報[サマリ]
            exeSqlLendItemSummary(pDb, cliOneCsvData, cliCh_DB)
            '■■■貸出物情報[レコード]
            exeSqlLendItemRecord(pDb, cliOneCsvData, cliCh_DB)


            ' Reached only when all seven steps finish without an exception; an exception in any
            ' step skips the commit.
            pDb.ctlTran(clsDB.Enum_TranMode.Commit, False)

            ' runProc treats this value as the only success.
            Return Enum_ExeReturnFlg.eExecute

        Catch ex As SqlException

            ' Rolls back only if the transaction is still open.
            If pDb.statTran Then pDb.ctlTran(clsDB.Enum_TranMode.RollBack, False)

            ' The error is reported through the form; the record is then counted as an error and
            ' the loop goes on with the next record.
            cliRALMEVO010F010.ErrorProc(ex, True)

            '2627は一意キー制約違反
            If ex.Number = 2627 Then
                ' Number 2627 returns eSqlError and any other number eError; runProc treats both
                ' alike by marking the record failed.
                Return Enum_ExeReturnFlg.eSqlError
            Else
                Return Enum_ExeReturnFlg.eError
            End If

        Catch ex As Exception
            ' Non-SQL exceptions also roll back, but then propagate through runProc and end the
            ' import.
            If pDb.statTran Then pDb.ctlTran(clsDB.Enum_TranMode.RollBack, False)
            Throw

        End Try

    End Function

    ''' <summary>
    ''' 医師情報編集
    ''' </summary>
    ''' <param name="pDb"></param>
    ''' <param name="cliOneCsvData"></param>
    ''' <param name="cliCh_DB"></param>
    ''' <param name="retMainDoctor">主担当医(出力)</param>
    ''' <remarks></remarks>
    Private Sub exeSqlDoctor(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_HSP_ASST,
                             ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH, ByRef retMainDoctor As String)

        ' Replaces the department history's doctor rows with those in the record: one delete keyed
        ' by patient, admission-history and department-history numbers, then one insert per
        ' non-empty doctor code in slots 1 to 6, with DOCTOR_SERIAL_NO equal to the slot number.
        ' Slots are tested one by one, so an empty slot 3 does not stop slot 4.
        logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, "システム連携", "入退院歴補足連携", "【入退院歴補足】医師情報登録 Start")

        ' The first inserted doctor whose main flag converts to CST_FLG_ON becomes the main
        ' doctor; later ON flags are stored as OFF.
        Dim mainDoctor As String = String.Empty

        ' When DOCTOR_CD1 is empty the method returns at once: the stored doctor rows stay, slots
        ' 2 to 6 are ignored even if filled, and retMainDoctor keeps the empty value exeSQL passed
        ' in.
        Try

            '医師コードがない場合は、主担当医にもしない
            If String.IsNullOrEmpty(cliOneCsvData.DOCTOR_CD1) Then Exit Sub

            '医師情報
            Using cliDoctor As New clsRALMEVO_LORRIRIA_DOCTOR
                ' Keys come from the stored department history that setData loaded, not from the
                ' CSV values.
                cliDoctor.PATIENT_NO = cliCh_DB.PATIENT_NO            'text型
                cliDoctor.HSP_HISTORY_NO = cliCh_DB.HSP_HISTORY_NO    'text型
                cliDoctor.CH_NO = cliCh_DB.CH_NO                      'text型

                ' The delete runs before the inserts in the same transaction, so rows from earlier
                ' imports never mix with the new ones.
                setSqlParam_LORRIRIA_DOCTOR(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eDel, cliDoctor)
            End Using


            ' Always true at this point because of the early return above.
            If String.IsNullOrEmpty(cliOneCsvData.DOCTOR_CD1) = False Then

                Using cliDoctor As New clsRALMEVO_LORRIRIA_DOCTOR
                    cliDoctor.PATIENT_NO = cliCh_DB.PATIENT_NO                  'text型
                    cliDoctor.HSP_HISTORY_NO = cliCh_DB.HSP_HISTORY_NO          'text型
                    cliDoctor.CH_NO = cliCh_DB.CH_NO                            'text型
                    cliDoctor.DOCTOR_CD = cliOneCsvData.DOCTOR_CD1              'vachar型
                    ' Serial number 1 here, 2 to 6 for the later slots; it follows the slot, not
                    ' the count of doctors actually inserted.
                    cliDoctor.DOCTOR_SERIAL_NO = "1"                            'text型

                    'mainDoctorがセットされていない、かつ主担当フラグがON
                    If String.IsNullOrEmpty(mainDoctor) AndAlso
                        changeFlg(cliOneCsvData.MAIN_DOCTOR_FLG1) = CST_FLG_ON Then
                        ' Example with main flags off, on, on in slots 1 to 3: slot 2 is stored ON
                        ' and becomes the main doctor, slot 3 is stored OFF because a main doctor
                        ' is already set.
                        cliDoctor.MAIN_DOCTOR_FLG = CST_FLG_ON           'text型
                        mainDoctor = cliDoctor.DOCTOR_CD
                    Else
                        cliDoctor.MAIN_DOCTOR_FLG = CST_FLG_OFF          'text型
                    End If

                    cliDoctor.DOCTOR_DIV = cliOneCsvData.DOCTOR_DIV1               'vachar型
                    cliDoctor.ATTEND_START_DT = cliOneCsvData.ATTEND_START_DT1     'datetime型
                    cliDoctor.ATTEND_END_DT = cliOneCsvData.ATTEND_END_DT1         'datetime型

                    ' One insert per filled slot; the CSV attendance dates are passed as read.
                    setSqlParam_LORRIRIA_DOCTOR(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, cliDoctor)
                End Using
            End If

            ' Slot 2 follows the same steps as slot 1: insert if its doctor code is filled, main
            ' only if no earlier slot was.
            If String.IsNullOrEmpty(cliOneCsvData.DOCTOR_CD2) = False Then

                Using cliDoctor As New clsRALMEVO_LORRIRIA_DOCTOR
                    cliDoctor.PATIENT_NO = cliCh_DB.PATIENT_NO   'text型
                    cliDoctor.HSP_HISTORY_NO = cliCh_DB.HSP_HISTORY_NO  'text型
                    cliDoctor.CH_NO = cliCh_DB.CH_NO  'text型
                    cliDoctor.DOCTOR_CD = cliOneCsvData.DOCTOR_CD2        'vachar型
                    cliDoctor.DOCTOR_SERIAL_NO = "2"       'text型

                    If String.IsNullOrEmpty(mainDoctor) AndAlso
                        changeFlg(cliOneCsvData.MAIN_DOCTOR_FLG2) = CST_FLG_ON Then
                        cliDoctor.MAIN_DOCTOR_FLG = CST_FLG_ON
                        mainDoctor = cliDoctor.DOCTOR_CD
                    Else
                        cliDoctor.MAIN_DOCTOR_FLG = CST_FLG_OFF
                    End If

                    cliDoctor.DOCTOR_DIV = cliOneCsvData.DOCTOR_DIV2        'vachar型
                    cliDoctor.ATTEND_START_DT = cliOneCsvData.ATTEND_START_DT2    'datetime型
                    cliDoctor.ATTEND_END_DT = cliOneCsvData.ATTEND_END_DT2      'datetime型

                    setSqlParam_LORRIRIA_DOCTOR(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, cliDoctor)
                End Using
            End If

            If String.IsNullOrEmpty(cliOneCsvData.DOCTOR_CD3) = False Then

                Using cliDoctor As New clsRALMEVO_LORRIRIA_DOCTOR
                    cliDoctor.PATIENT_NO = cliCh_DB.PATIENT_NO   'text型
                    cliDoctor.HSP_HISTORY_NO = cliCh_DB.HSP_HISTORY_NO  'text型
                    cliDoctor.CH_NO = cliCh_DB.CH_NO  'text型
                    cliDoctor.DOCTOR_CD = cliOneCsvData.DOCTOR_CD3       'vachar型
                    cliDoctor.DOCTOR_SERIAL_NO = "3"       'text型

                    If String.IsNullOrEmpty(mainDoctor) AndAlso
                        changeFlg(cliOneCsvData.MAIN_DOCTOR_FLG3) = CST_FLG_ON Then
                        cliDoctor.MAIN_DOCTOR_FLG = CST_FLG_ON
                        mainDoctor = cliDoctor.DOCTOR_CD
                    Else
                        cliDoctor.MAIN_DOCTOR_FLG = CST_FLG_OFF
                    End If

                    cliDoctor.DOCTOR_DIV = cliOneCsvData.DOCTOR_DIV3        'vachar型
                    cliDoctor.ATTEND_START_DT = cliOneCsvData.ATTEND_START_DT3       'datetime型
                    cliDoctor.ATTEND_END_DT = cliOneCsvData.ATTEND_END_DT3     'datetime型

                    setSqlParam_LORRIRIA_DOCTOR(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, cliDoctor)
                End Using
            End If

            '４人目
            If String.IsNullOrEmpty(cliOneCsvData.DOCTOR_CD4) = False Then

                Using cliDoctor As New clsRALMEVO_LORRIRIA_DOCTOR
                    cliDoctor.PATIENT_NO = cliCh_DB.PATIENT_NO   'text型
                    cliDoctor.HSP_HISTORY_NO = cliCh_DB.HSP_HISTORY_NO  'text型
                    cliDoctor.CH_NO = cliCh_DB.CH_NO  'text型
                    cliDoctor.DOCTOR_CD = cliOneCsvData.DOCTOR_CD4       'vachar型
                    cliDoctor.DOCTOR_SERIAL_NO = "4"       'text型

                    If String.IsNullOrEmpty(mainDoctor) AndAlso
                        changeFlg(cliOneCsvData.MAIN_DOCTOR_FLG4) = CST_FLG_ON Then
                        cliDoctor.MAIN_DOCTOR_FLG = CST_FLG_ON
                        mainDoctor = cliDoctor.DOCTOR_CD
                    Else
                        cliDoctor.MAIN_DOCTOR_FLG = CST_FLG_OFF
                    End If

                    cliDoctor.DOCTOR_DIV = cliOneCsvData.DOCTOR_DIV4        'vachar型
                    cliDoctor.ATTEND_START_DT = cliOneCsvData.ATTEND_START_DT4       'datetime型
                    cliDoctor.ATTEND_END_DT = cliOneCsvData.ATTEND_END_DT4     'datetime型

                    setSqlParam_LORRIRIA_DOCTOR(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, cliDoctor)
                End Using
            End If
            '５人目
            If String.IsNullOrEmpty(cliOneCsvData.DOCTOR_CD5) = False Then

                Using cliDoctor As New clsRALMEVO_LORRIRIA_DOCTOR
                    cliDoctor.PATIENT_NO = cliCh_DB.PATIENT_NO   'text型
                    cliDoctor.HSP_HISTORY_NO = cliCh_DB.HSP_HISTORY_NO  'text型
                    cliDoctor.CH_NO = cliCh_DB.CH_NO  'text型
                    cliDoctor.DOCTOR_CD = cliOneCsvData.DOCTOR_CD5       'vachar型
                    cliDoctor.DOCTOR_SERIAL_NO = "5"       'text型

                    If String.IsNullOrEmpty(mainDoctor) AndAlso
                        changeFlg(cliOneCsvData.MAIN_DOCTOR_FLG5) = CST_FLG_ON Then
                        cliDoctor.MAIN_DOCTOR_FLG = CST_FLG_ON
                        mainDoctor = cliDoctor.DOCTOR_CD
                    Else
                        cliDoctor.MAIN_DOCTOR_FLG = CST_FLG_OFF
                    End If

                    cliDoctor.DOCTOR_DIV = cliOneCsvData.DOCTOR_DIV5        'vachar型
                    cliDoctor.ATTEND_START_DT = cliOneCsvData.ATTEND_START_DT5       'datetime型
                    cliDoctor.ATTEND_END_DT = cliOneCsvData.ATTEND_END_DT5     'datetime型

                    setSqlParam_LORRIRIA_DOCTOR(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, cliDoctor)
                End Using
            End If
            '６人目
            If String.IsNullOrEmpty(cliOneCsvData.DOCTOR_CD6) = False Then

                Using cliDoctor As New clsRALMEVO_LORRIRIA_DOCTOR
                    cliDoctor.PATIENT_NO = cliCh_DB.PATIENT_NO   'text型
                    cliDoctor.HSP_HISTORY_NO = cliCh_DB.HSP_HISTORY_NO  'text型
                    cliDoctor.CH_NO = cliCh_DB.CH_NO  'text型
                    cliDoctor.DOCTOR_CD = cliOneCsvData.DOCTOR_CD6       'vachar型
                    cliDoctor.DOCTOR_SERIAL_NO = "6"       'text型

                    If String.IsNullOrEmpty(mainDoctor) AndAlso
                        changeFlg(cliOneCsvData.MAIN_DOCTOR_FLG6) = CST_FLG_ON Then
                        cliDoctor.MAIN_DOCTOR_FLG = CST_FLG_ON
                        mainDoctor = cliDoctor.DOCTOR_CD
                    Else
                        cliDoctor.MAIN_DOCTOR_FLG = CST_FLG_OFF
                    End If

                    cliDoctor.DOCTOR_DIV = cliOneCsvData.DOCTOR_DIV6        'vachar型
                    cliDoctor.ATTEND_START_DT = cliOneCsvData.ATTEND_START_DT6       'datetime型
                    cliDoctor.ATTEND_END_DT = cliOneCsvData.ATTEND_END_DT6     'datetime型

                    setSqlParam_LORRIRIA_DOCTOR(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, cliDoctor)
                End Using
            End If
            ' Reached only when DOCTOR_CD1 was filled; the value is empty if no filled slot had
            ' its main flag on.
            retMainDoctor = mainDoctor
        Catch ex As Exception
            ' Any exception is rethrown to exeSQL, which rolls back, including the delete already
            ' made.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 科歴情報に差分が在る場合、更新する
    ''' </summary>
    ''' <param name="pDb">DBアクセスオブジェクト</param>
    ''' <param name="cliOneCsvData">ログ更新用データ</param>
    ''' <param name="cliCh_DB">科歴データ</param>
    ''' <param name="mainDoctor">主担当医</param>
    ''' <remarks></remarks>
    Private Sub exeSqlCh(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_HSP_ASST,
                         ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH, ByVal mainDoctor As String)

        ' Stages on a new object only the department-history fields whose incoming value is not
        ' empty and differs from the stored row, then sends one eChange update if anything was
        ' staged. An empty incoming value never clears stored data. Flags go through changeFlg and
        ' check items through changeOnOff before the comparison, so each side is compared in its
        ' stored form.
        logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, "システム連携", "入退院歴補足連携", "【入退院歴補足】科歴登録 Start")

        ' Set by any staged field; when it stays False no statement is sent for the department
        ' history.
        Dim isSaveCh As Boolean = False

        Try

            ' A new object each time, so only the fields staged below and the key set at the end
            ' carry values.
            Using clsCh As New clsRALMEVO_LORRIRIA_CH

                '再入院の場合に更新を行う項目
                If String.IsNullOrEmpty(cliOneCsvData.READMISSION_FLG) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.READMISSION_FLG <> changeFlg(cliOneCsvData.READMISSION_FLG) Then
                        ' The converted value is both compared and stored, so a CSV flag whose
                        ' converted value equals the stored flag causes no update.
                        clsCh.READMISSION_FLG = changeFlg(cliOneCsvData.READMISSION_FLG)
                        isSaveCh = True
                    End If
                End If

                ' This tests the value staged on clsCh just above, not the stored flag, so the
                ' previous-discharge date and previous-hospital kind are staged only when the
                ' block above staged a readmission flag equal to CST_FLG_ON.
                If clsCh.READMISSION_FLG = CST_FLG_ON Then
                    If String.IsNullOrEmpty(cliOneCsvData.LAST_OUT_HSP_DT) Then
                    Else
                        '読込データと異なる場合更新
                        If cliCh_DB.LAST_OUT_HSP_DT <> cliOneCsvData.LAST_OUT_HSP_DT Then
                            ' Staged only when it differs from the stored date; the comparison is
                            ' on text as read.
                            clsCh.LAST_OUT_HSP_DT = cliOneCsvData.LAST_OUT_HSP_DT
                            isSaveCh = True
                        End If
                    End If

                    '「前回入院区分」の更新の場合
                    If String.IsNullOrEmpty(cliOneCsvData.SELF_OTHER_HSP_DIV) Then
                    Else
                        '読込データと異なる場合更新
                        If cliCh_DB.LAST_SELF_OTHER_HSP_DIV <> cliOneCsvData.SELF_OTHER_HSP_DIV Then
                            ' SELF_OTHER_HSP_DIV from the CSV is written to
                            ' LAST_SELF_OTHER_HSP_DIV.
                            clsCh.LAST_SELF_OTHER_HSP_DIV = cliOneCsvData.SELF_OTHER_HSP_DIV
                            isSaveCh = True
                        End If
                    End If

                End If

                ' Same pattern as the readmission flag: converted by changeFlg, then compared and
                ' staged.
                If String.IsNullOrEmpty(cliOneCsvData.DISEASE_READMISSION_FLG) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.DISEASE_READMISSION_FLG <> changeFlg(cliOneCsvData.DISEASE_READMISSION_FLG) Then
                        clsCh.DISEASE_READMISSION_FLG = changeFlg(cliOneCsvData.DISEASE_READMISSION_FLG)
                        isSaveCh = True
                    End If
                End If

                '同一疾患、合併症再入院チェックフラグがONの場合更新
                If clsCh.DISEASE_READMISSION_FLG = CST_FLG_ON Then

                    ' Reached only when the block above staged a disease-readmission flag equal to
                    ' CST_FLG_ON, just as for the readmission date.
                    If String.IsNullOrEmpty(cliOneCsvData.SAME_DISEASE_LAST_HSP_DT) Then
                    Else
                        '読込データと異なる場合更新
                        If cliCh_DB.SAME_DISEASE_LAST_HSP_DT <> cliOneCsvData.SAME_DISEASE_LAST_HSP_DT Then
                            clsCh.SAME_DISEASE_LAST_HSP_DT = cliOneCsvData.SAME_DISEASE_LAST_HSP_DT
                            isSaveCh = True
                        End If
                    End If

                End If

                ' Admission aim code, staged only when it is filled and differs from the stored
                ' one.
                If String.IsNullOrEmpty(cliOneCsvData.HSP_AIM_CD) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.HSP_AIM_CD <> cliOneCsvData.HSP_AIM_CD Then
                        clsCh.HSP_AIM_CD = cliOneCsvData.HSP_AIM_CD
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.HSP_FORM_CD) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.HSP_FORM_CD <> cliOneCsvData.HSP_FORM_CD Then
                        clsCh.HSP_FORM_CD = cliOneCsvData.HSP_FORM_CD
                        isSaveCh = True
                    End If
                End If

                ' The CSV admission channel goes to START_CNL_CD; setData has already made sure
                ' the stored and incoming codes agree on being transfer codes.
                If String.IsNullOrEmpty(cliOneCsvData.HSP_CNL_CD) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.START_CNL_CD <> cliOneCsvData.HSP_CNL_CD Then
                        clsCh.START_CNL_CD = cliOneCsvData.HSP_CNL_CD
                        isSaveCh = True
                    End If
                End If

                ' setData may have blanked this code, in which case it is skipped and the stored
                ' discharge channel stays.
                If String.IsNullOrEmpty(cliOneCsvData.OUT_HSP_CNL_CD) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.END_CNL_CD <> cliOneCsvData.OUT_HSP_CNL_CD Then
                        clsCh.END_CNL_CD = cliOneCsvData.OUT_HSP_CNL_CD
                        isSaveCh = True
                    End If
                End If

                ' Same as above for the discharge outcome, which setData may also have blanked.
                If String.IsNullOrEmpty(cliOneCsvData.OUT_HSP_OUTCOME_CD) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.END_OUTCOME_CD <> cliOneCsvData.OUT_HSP_OUTCOME_CD Then
                        clsCh.END_OUTCOME_CD = cliOneCsvData.OUT_HSP_OUTCOME_CD
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.INTRODUCED_CD) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.INTRODUCED_CD <> cliOneCsvData.INTRODUCED_CD Then
                        ' Referral fields from here to REFERENCE_DOCTOR_NM follow the same rule:
                        ' staged when filled and different.
                        clsCh.INTRODUCED_CD = cliOneCsvData.INTRODUCED_CD
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.INTRODUCED_NM) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.INTRODUCED_NM <> cliOneCsvData.INTRODUCED_NM Then
                        clsCh.INTRODUCED_NM = cliOneCsvData.INTRODUCED_NM
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.INTRODUCED_DOCTOR_NM) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.INTRODUCED_DOCTOR_NM <> cliOneCsvData.INTRODUCED_DOCTOR_NM Then
                        clsCh.INTRODUCED_DOCTOR_NM = cliOneCsvData.INTRODUCED_DOCTOR_NM
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.REFERENCE_CD) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.REFERENCE_CD <> cliOneCsvData.REFERENCE_CD Then
                        clsCh.REFERENCE_CD = cliOneCsvData.REFERENCE_CD
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.REFERENCE_NM) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.REFERENCE_NM <> cliOneCsvData.REFERENCE_NM Then
                        clsCh.REFERENCE_NM = cliOneCsvData.REFERENCE_NM
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.REFERENCE_DOCTOR_NM) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.REFERENCE_DOCTOR_NM <> cliOneCsvData.REFERENCE_DOCTOR_NM Then
                        clsCh.REFERENCE_DOCTOR_NM = cliOneCsvData.REFERENCE_DOCTOR_NM
                        isSaveCh = True
                    End If
                End If

                ' The comparison is on text, so "170" and "170.0" count as different and the
                ' incoming text is stored.
                If String.IsNullOrEmpty(cliOneCsvData.STATURE) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.STATURE <> cliOneCsvData.STATURE Then
                        clsCh.STATURE = cliOneCsvData.STATURE
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.WEIGHT) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.WEIGHT <> cliOneCsvData.WEIGHT Then
                        clsCh.WEIGHT = cliOneCsvData.WEIGHT
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.CURRENT_JOB_CD) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.CURRENT_JOB_CD <> cliOneCsvData.CURRENT_JOB_CD Then
                        clsCh.CURRENT_JOB_CD = cliOneCsvData.CURRENT_JOB_CD
                        isSaveCh = True
                    End If
                End If

                ' Check items such as OTHER_DEPT_CHK are converted by changeOnOff, while flags
                ' above use changeFlg; both conversions apply before the comparison.
                If String.IsNullOrEmpty(cliOneCsvData.OTHER_DEPT_CHK) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.OTHER_DEPT_CHK <> changeOnOff(cliOneCsvData.OTHER_DEPT_CHK) Then
                        clsCh.OTHER_DEPT_CHK = changeOnOff(cliOneCsvData.OTHER_DEPT_CHK)
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.BLOOD_TRAN_CHK) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.BLOOD_TRAN_CHK <> changeOnOff(cliOneCsvData.BLOOD_TRAN_CHK) Then
                        clsCh.BLOOD_TRAN_CHK = changeOnOff(cliOneCsvData.BLOOD_TRAN_CHK)
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.OPE_CHK) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.OPE_CHK <> changeOnOff(cliOneCsvData.OPE_CHK) Then
                        clsCh.OPE_CHK = changeOnOff(cliOneCsvData.OPE_CHK)
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.DPC_CD) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.DPC_CD <> cliOneCsvData.DPC_CD Then
                        clsCh.DPC_CD = cliOneCsvData.DPC_CD
                        isSaveCh = True
                    End If
                End If

                ' Allergies move as a set: when ALLERGY1 is filled, all six are staged without
                ' comparing, and the save flag is always set.
                If String.IsNullOrEmpty(cliOneCsvData.ALLERGY1) = False Then
                    '読込データと異なるかを判定はしない項目
                    clsCh.ALLERGY1 = cliOneCsvData.ALLERGY1
                    ' Example: ALLERGY1 filled and ALLERGY2 empty stages ALLERGY2 as empty, so,
                    ' unlike the other fields, an empty incoming value here does reach the update.
                    clsCh.ALLERGY2 = cliOneCsvData.ALLERGY2
                    clsCh.ALLERGY3 = cliOneCsvData.ALLERGY3
                    clsCh.ALLERGY4 = cliOneCsvData.ALLERGY4
                    clsCh.ALLERGY5 = cliOneCsvData.ALLERGY5
                    clsCh.ALLERGY6 = cliOneCsvData.ALLERGY6
                    isSaveCh = True
                End If

                ' Other allergy is handled singly with the usual compare.
                If String.IsNullOrEmpty(cliOneCsvData.OTHER_ALLERGY) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.OTHER_ALLERGY <> cliOneCsvData.OTHER_ALLERGY Then
                        clsCh.OTHER_ALLERGY = cliOneCsvData.OTHER_ALLERGY
                        isSaveCh = True
                    End If
                End If

                ' Infections 1 to 6 are compared one by one, not as a set like the allergies.
                If String.IsNullOrEmpty(cliOneCsvData.INFECTION1) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.INFECTION1 <> cliOneCsvData.INFECTION1 Then
                        clsCh.INFECTION1 = cliOneCsvData.INFECTION1
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.INFECTION2) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.INFECTION2 <> cliOneCsvData.INFECTION2 Then
                        clsCh.INFECTION2 = cliOneCsvData.INFECTION2
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.INFECTION3) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.INFECTION3 <> cliOneCsvData.INFECTION3 Then
                        clsCh.INFECTION3 = cliOneCsvData.INFECTION3
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.INFECTION4) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.INFECTION4 <> cliOneCsvData.INFECTION4 Then
                        clsCh.INFECTION4 = cliOneCsvData.INFECTION4
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.INFECTION5) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.INFECTION5 <> cliOneCsvData.INFECTION5 Then
                        clsCh.INFECTION5 = cliOneCsvData.INFECTION5
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.INFECTION6) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.INFECTION6 <> cliOneCsvData.INFECTION6 Then
                        clsCh.INFECTION6 = cliOneCsvData.INFECTION6
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.OTHER_INFECTION) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.OTHER_INFECTION <> cliOneCsvData.OTHER_INFECTION Then
                        clsCh.OTHER_INFECTION = cliOneCsvData.OTHER_INFECTION
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.REMARKS) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.COMMENT <> cliOneCsvData.REMARKS Then
                        ' REMARKS from the CSV is stored in the department history's COMMENT.
                        clsCh.COMMENT = cliOneCsvData.REMARKS
                        isSaveCh = True
                    End If
                End If

                ' The main doctor comes from exeSqlDoctor, not directly from the CSV; an empty
                ' value leaves the stored doctor code as it is.
                If String.IsNullOrEmpty(mainDoctor) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.DOCTOR_CD <> mainDoctor Then
                        clsCh.DOCTOR_CD = mainDoctor
                        isSaveCh = True
                    End If
                End If

                ' The incoming registration status replaces the stored one when it differs;
                ' setData has already rejected the record when the stored status was a final one.
                If String.IsNullOrEmpty(cliOneCsvData.REG_STATUS_CD) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.REG_STATUS_CD <> cliOneCsvData.REG_STATUS_CD Then
                        clsCh.REG_STATUS_CD = cliOneCsvData.REG_STATUS_CD
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.REG_FINISHED_DT) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.REG_FINISHED_DT <> cliOneCsvData.REG_FINISHED_DT Then
                        clsCh.REG_FINISHED_DT = cliOneCsvData.REG_FINISHED_DT
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.REG_PERSON_CD) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.REG_PERSON_CD <> cliOneCsvData.REG_PERSON_CD Then
                        clsCh.REG_PERSON_CD = cliOneCsvData.REG_PERSON_CD
                        isSaveCh = True
                    End If
                End If

                ' PLAN_EMERGENCY_DIV from the CSV maps to PLAN_EMERGENCY_CD in the stored row.
                If String.IsNullOrEmpty(cliOneCsvData.PLAN_EMERGENCY_DIV) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.PLAN_EMERGENCY_CD <> cliOneCsvData.PLAN_EMERGENCY_DIV Then
                        clsCh.PLAN_EMERGENCY_CD = cliOneCsvData.PLAN_EMERGENCY_DIV
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.TAKE_AMBULANCE_CHK) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.TAKE_AMBULANCE_CHK <> changeOnOff(cliOneCsvData.TAKE_AMBULANCE_CHK) Then
                        clsCh.TAKE_AMBULANCE_CHK = changeOnOff(cliOneCsvData.TAKE_AMBULANCE_CHK)
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.CLINICAL_TRIAL_CHK) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.CLINICAL_TRIAL_CHK <> changeOnOff(cliOneCsvData.CLINICAL_TRIAL_CHK) Then
                        clsCh.CLINICAL_TRIAL_CHK = changeOnOff(cliOneCsvData.CLINICAL_TRIAL_CHK)
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.FIRST_DIAGNOSIS_DT) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.FIRST_DIAGNOSIS_DT <> cliOneCsvData.FIRST_DIAGNOSIS_DT Then
                        clsCh.FIRST_DIAGNOSIS_DT = cliOneCsvData.FIRST_DIAGNOSIS_DT
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.HSP_INFECTION_CHK) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.HSP_INFECTION_CHK <> changeOnOff(cliOneCsvData.HSP_INFECTION_CHK) Then
                        clsCh.HSP_INFECTION_CHK = changeOnOff(cliOneCsvData.HSP_INFECTION_CHK)
                        isSaveCh = True
                    End If
                End If

                ' REMARKS_CH from the CSV maps to the department history's REMARKS.
                If String.IsNullOrEmpty(cliOneCsvData.REMARKS_CH) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.REMARKS <> cliOneCsvData.REMARKS_CH Then
                        clsCh.REMARKS = cliOneCsvData.REMARKS_CH
                        isSaveCh = True
                    End If
                End If

                ' TIME_OUT_FLG uses changeFlg like the readmission flags; V3 records leave it
                ' empty, so it is skipped for them.
                If String.IsNullOrEmpty(cliOneCsvData.TIME_OUT_FLG) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.TIME_OUT_FLG <> changeFlg(cliOneCsvData.TIME_OUT_FLG) Then
                        clsCh.TIME_OUT_FLG = changeFlg(cliOneCsvData.TIME_OUT_FLG)
                        isSaveCh = True
                    End If
                End If

                ' INTRODUCTION_CHK uses changeOnOff; V3 records leave it empty.
                If String.IsNullOrEmpty(cliOneCsvData.INTRODUCTION_CHK) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.INTRODUCTION_CHK <> changeOnOff(cliOneCsvData.INTRODUCTION_CHK) Then
                        clsCh.INTRODUCTION_CHK = changeOnOff(cliOneCsvData.INTRODUCTION_CHK)
                        isSaveCh = True
                    End If
                End If

                ' Past job, householder, relation and living state follow the usual rule; V3
                ' records leave them empty, so only V4 records change them.
                If String.IsNullOrEmpty(cliOneCsvData.PAST_JOB_CD) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.PAST_JOB_CD <> cliOneCsvData.PAST_JOB_CD Then
                        clsCh.PAST_JOB_CD = cliOneCsvData.PAST_JOB_CD
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.HOUSEHOLDER_NM) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.HOUSEHOLDER_NM <> cliOneCsvData.HOUSEHOLDER_NM Then
                        clsCh.HOUSEHOLDER_NM = cliOneCsvData.HOUSEHOLDER_NM
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.RELATION_CD) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.RELATION_CD <> cliOneCsvData.RELATION_CD Then
                        clsCh.RELATION_CD = cliOneCsvData.RELATION_CD
                        isSaveCh = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.LIVE_TOGETHER_STATE_CD) Then
                Else
                    '読込データと異なる場合更新
                    If cliCh_DB.LIVE_TOGETHER_STATE_CD <> cliOneCsvData.LIVE_TOGETHER_STATE_CD Then
                        clsCh.LIVE_TOGETHER_STATE_CD = cliOneCsvData.LIVE_TOGETHER_STATE_CD
                        isSaveCh = True
                    End If
                End If


                ' Keys come from the stored department history and are set only when an update is
                ' sent.
                If isSaveCh Then
                    clsCh.PATIENT_NO = cliCh_DB.PATIENT_NO
                    clsCh.HSP_HISTORY_NO = cliCh_DB.HSP_HISTORY_NO
                    clsCh.CH_NO = cliCh_DB.CH_NO

                    ' One update for every staged field; what happens to the fields left unset is
                    ' up to setUpdSql_LORRIRIA_CH.
                    setUpdSql_LORRIRIA_CH(pDb, False, clsRALMEVO_BT4.Enum_Upd.eChange, clsCh, True)
                End If
            End Using
        Catch ex As Exception
            '呼び出し元に返す
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 入退院情報に差分が在る場合、更新する
    ''' </summary>
    ''' <param name="pDb">DBアクセスオブジェクト</param>
    ''' <param name="cliOneCsvData">ログ更新用データ</param>
    ''' <param name="cliHsp_DB">入退院データ</param>
    ''' <param name="cliCh_DB">科歴データ</param>
    ''' <param name="mainDoctor">主担当医</param>
    ''' <remarks></remarks>
    Private Sub exeSqlHsp(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_HSP_ASST,
                         ByVal cliHsp_DB As clsRALMEVO_LORRIRIA_HSP, ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH, ByVal mainDoctor As String)

        ' Stages admission-row changes in the same way as exeSqlCh, but each group of fields is
        ' gated by the stored department history: admission fields when its HSP_FLG is on,
        ' discharge fields when OUT_HSP_FLG is on, and doctor, trial and infection fields when
        ' MAIN_DPM_FLG is on. Remarks, DPC and free items are applied in every case.
        logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, "システム連携", "入退院歴補足連携", "【入退院歴補足】入退院登録 Start")

        ' Set by any staged field; when it stays False no statement is sent for the admission row.
        Dim isSaveHsp As Boolean = False

        Try
            ' The gating flags below come from cliCh_DB, the stored department history, not from
            ' the CSV.
            Using clsHsp As New clsRALMEVO_LORRIRIA_HSP
                '入科フラグがONならば
                If cliCh_DB.HSP_FLG = CST_FLG_ON Then

                    '環境設定による初期項目
                    If TELREMEX.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00173) = "2" Then

                        '再入院チェックフラグ+前回の入院年月日
                        If String.IsNullOrEmpty(cliOneCsvData.READMISSION_FLG) Then
                        Else
                            ' This readmission block runs only under the admission flag with
                            ' ENV_00173 equal to "2"; with "1" the matching block under the
                            ' main-department flag runs instead.
                            If cliHsp_DB.READMISSION_FLG <> changeFlg(cliOneCsvData.READMISSION_FLG) Then
                                clsHsp.READMISSION_FLG = changeFlg(cliOneCsvData.READMISSION_FLG)
                                isSaveHsp = True
                            End If
                        End If
                        ' Tests the staged flag, so the dates below are copied only when the
                        ' readmission flag is being changed to ON in this record.
                        If clsHsp.READMISSION_FLG = CST_FLG_ON Then
                            ' Unlike the other fields, the dates here are copied as read without
                            ' an empty or difference check, and they alone do not set isSaveHsp.
                            clsHsp.LAST_OUT_HSP_DT = cliOneCsvData.LAST_OUT_HSP_DT
                            clsHsp.LAST_SELF_OTHER_HSP_DIV = cliOneCsvData.SELF_OTHER_HSP_DIV
                        End If
                        '同一疾患、合併症再入院チェックフラグ+同一疾患の前回入院年月日
                        If String.IsNullOrEmpty(cliOneCsvData.DISEASE_READMISSION_FLG) Then
                        Else
                            If cliHsp_DB.DISEASE_READMISSION_FLG <> changeFlg(cliOneCsvData.DISEASE_READMISSION_FLG) Then
                                clsHsp.DISEASE_READMISSION_FLG = changeFlg(cliOneCsvData.DISEASE_READMISSION_FLG)
                                isSaveHsp = True
                            End If
                        End If
                        If clsHsp.DISEASE_READMISSION_FLG = CST_FLG_ON Then
                            clsHsp.SAME_DISEASE_LAST_HSP_DT = cliOneCsvData.SAME_DISEASE_LAST_HSP_DT
                        End If
                    End If

                    ' From here to TIME_OUT_FLG, fields under the admission flag follow the usual
                    ' rule: staged when filled and different.
                    If String.IsNullOrEmpty(cliOneCsvData.HSP_AIM_CD) Then
                    Else
                        '読込データと異なる場合更新
                        If cliHsp_DB.HSP_AIM_CD <> cliOneCsvData.HSP_AIM_CD Then
                            clsHsp.HSP_AIM_CD = cliOneCsvData.HSP_AIM_CD
                            isSaveHsp = True
                        End If
                    End If

                    If String.IsNullOrEmpty(cliOneCsvData.HSP_FORM_CD) Then
                    Else
                        '読込データと異なる場合更新
                        If cliHsp_DB.HSP_FORM_CD <> cliOneCsvData.HSP_FORM_CD Then
                            clsHsp.HSP_FORM_CD = cliOneCsvData.HSP_FORM_CD
                            isSaveHsp = True
                        End If
                    End If

                    If String.IsNullOrEmpty(cliOneCsvData.TAKE_AMBULANCE_CHK) Then
                    Else
                        '読込データと異なる場合更新
                        If cliHsp_DB.TAKE_AMBULANCE_CHK <> changeOnOff(cliOneCsvData.TAKE_AMBULANCE_CHK) Then
                            clsHsp.TAKE_AMBULANCE_CHK = changeOnOff(cliOneCsvData.TAKE_AMBULANCE_CHK)
                            isSaveHsp = True
                        End If
                    End If

                    If String.IsNullOrEmpty(cliOneCsvData.PLAN_EMERGENCY_DIV) Then
                    Else
                        '読込データと異なる場合更新
                        If cliHsp_DB.PLAN_EMERGENCY_CD <> cliOneCsvData.PLAN_EMERGENCY_DIV Then
                            clsHsp.PLAN_EMERGENCY_CD = cliOneCsvData.PLAN_EMERGENCY_DIV
                            isSaveHsp = True
                        End If
                    End If

                    ' The CSV admission channel goes to the admission row's HSP_CNL_CD under the
                    ' same name, while exeSqlCh stores it as START_CNL_CD.
                    If String.IsNullOrEmpty(cliOneCsvData.HSP_CNL_CD) Then
                    Else
                        '読込データと異なる場合更新
                        If cliHsp_DB.HSP_CNL_CD <> cliOneCsvData.HSP_CNL_CD Then
                            clsHsp.HSP_CNL_CD = cliOneCsvData.HSP_CNL_CD
                            isSaveHsp = True
                        End If
                    End If

                    If String.IsNullOrEmpty(cliOneCsvData.STATURE) Then
                    Else
                        '読込データと異なる場合更新
                        If cliHsp_DB.STATURE <> cliOneCsvData.STATURE Then
                            clsHsp.STATURE = cliOneCsvData.STATURE
                            isSaveHsp = True
                        End If
                    End If

                    If String.IsNullOrEmpty(cliOneCsvData.WEIGHT) Then
                    Else
                        '読込データと異なる場合更新
                        If cliHsp_DB.WEIGHT <> cliOneCsvData.WEIGHT Then
                            clsHsp.WEIGHT = cliOneCsvData.WEIGHT
                            isSaveHsp = True
                        End If
                    End If

                    If String.IsNullOrEmpty(cliOneCsvData.TIME_OUT_FLG) Then
                    Else
                        '読込データと異なる場合更新
                        If cliHsp_DB.TIME_OUT_FLG <> changeFlg(cliOneCsvData.TIME_OUT_FLG) Then
                            clsHsp.TIME_OUT_FLG = changeFlg(cliOneCsvData.TIME_OUT_FLG)
                            isSaveHsp = True
                        End If
                    End If
                End If

                '退科フラグがONならば
                If cliCh_DB.OUT_HSP_FLG = CST_FLG_ON Then
                    ' Discharge codes are written only when the stored department history carries
                    ' the discharge flag; a value setData blanked is skipped.
                    If String.IsNullOrEmpty(cliOneCsvData.OUT_HSP_CNL_CD) Then
                    Else
                        '読込データと異なる場合更新
                        If cliHsp_DB.OUT_HSP_CNL_CD <> cliOneCsvData.OUT_HSP_CNL_CD Then
                            clsHsp.OUT_HSP_CNL_CD = cliOneCsvData.OUT_HSP_CNL_CD
                            isSaveHsp = True
                        End If
                    End If

                    If String.IsNullOrEmpty(cliOneCsvData.OUT_HSP_OUTCOME_CD) Then
                    Else
                        '読込データと異なる場合更新
                        If cliHsp_DB.OUT_HSP_OUTCOME_CD <> cliOneCsvData.OUT_HSP_OUTCOME_CD Then
                            clsHsp.OUT_HSP_OUTCOME_CD = cliOneCsvData.OUT_HSP_OUTCOME_CD
                            isSaveHsp = True
                        End If
                    End If

                End If

                '主科がONならば
                If cliCh_DB.MAIN_DPM_FLG = CST_FLG_ON Then

                    '環境設定による
                    If TELREMEX.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00173) = "1" Then

                        '再入院チェックフラグ+前回の入院年月日
                        If String.IsNullOrEmpty(cliOneCsvData.READMISSION_FLG) Then
                        Else
                            ' Same steps as the ENV_00173 "2" block, here taken when the setting
                            ' is "1" and this department is the main one.
                            If cliHsp_DB.READMISSION_FLG <> changeFlg(cliOneCsvData.READMISSION_FLG) Then
                                clsHsp.READMISSION_FLG = changeFlg(cliOneCsvData.READMISSION_FLG)
                                isSaveHsp = True
                            End If
                        End If
                        ' Tests the staged flag again, so dates are copied only together with a
                        ' change of the flag to ON.
                        If clsHsp.READMISSION_FLG = CST_FLG_ON Then
                            clsHsp.LAST_OUT_HSP_DT = cliOneCsvData.LAST_OUT_HSP_DT
                            clsHsp.LAST_SELF_OTHER_HSP_DIV = cliOneCsvData.SELF_OTHER_HSP_DIV
                        End If
                        '同一疾患、合併症再入院チェックフラグ+同一疾患の前回入院年月日
                        If String.IsNullOrEmpty(cliOneCsvData.DISEASE_READMISSION_FLG) Then
                        Else
                            If cliHsp_DB.DISEASE_READMISSION_FLG <> changeFlg(cliOneCsvData.DISEASE_READMISSION_FLG) Then
                                clsHsp.DISEASE_READMISSION_FLG = changeFlg(cliOneCsvData.DISEASE_READMISSION_FLG)
                                isSaveHsp = True
                            End If
                        End If
                        If clsHsp.DISEASE_READMISSION_FLG = CST_FLG_ON Then
                            clsHsp.SAME_DISEASE_LAST_HSP_DT = cliOneCsvData.SAME_DISEASE_LAST_HSP_DT
                        End If

                    End If

                    ' Only the main department may set the admission row's doctor, and only when
                    ' exeSqlDoctor found a main doctor.
                    If String.IsNullOrEmpty(mainDoctor) Then
                    Else
                        '読込データと異なる場合更新
                        If cliHsp_DB.DOCTOR_CD <> mainDoctor Then
                            clsHsp.DOCTOR_CD = mainDoctor
                            isSaveHsp = True
                        End If
                    End If

                    If String.IsNullOrEmpty(cliOneCsvData.CLINICAL_TRIAL_CHK) Then
                    Else
                        '読込データと異なる場合更新
                        If cliHsp_DB.CLINICAL_TRIAL_CHK <> changeOnOff(cliOneCsvData.CLINICAL_TRIAL_CHK) Then
                            clsHsp.CLINICAL_TRIAL_CHK = changeOnOff(cliOneCsvData.CLINICAL_TRIAL_CHK)
                            isSaveHsp = True
                        End If
                    End If

                    If String.IsNullOrEmpty(cliOneCsvData.HSP_INFECTION_CHK) Then
                    Else
                        '読込データと異なる場合更新
                        If cliHsp_DB.HSP_INFECTION_CHK <> changeOnOff(cliOneCsvData.HSP_INFECTION_CHK) Then
                            clsHsp.HSP_INFECTION_CHK = changeOnOff(cliOneCsvData.HSP_INFECTION_CHK)
                            isSaveHsp = True
                        End If
                    End If
                End If

                ' Remarks, DPC number and the six free items are applied whatever the gating flags
                ' are.
                If String.IsNullOrEmpty(cliOneCsvData.REMARKS_HSP) Then
                Else
                    '読込データと異なる場合更新
                    If cliHsp_DB.REMARKS <> cliOneCsvData.REMARKS_HSP Then
                        clsHsp.REMARKS = cliOneCsvData.REMARKS_HSP
                        isSaveHsp = True
                    End If
                End If

                ' DPC_HSP from the CSV maps to the admission row's DPC_NO.
                If String.IsNullOrEmpty(cliOneCsvData.DPC_HSP) Then
                Else
                    '読込データと異なる場合更新
                    If cliHsp_DB.DPC_NO <> cliOneCsvData.DPC_HSP Then
                        clsHsp.DPC_NO = cliOneCsvData.DPC_HSP
                        isSaveHsp = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.HSP_FREEITEM1) Then
                Else
                    '読込データと異なる場合更新
                    If cliHsp_DB.HSP_FREEITEM1 <> cliOneCsvData.HSP_FREEITEM1 Then
                        clsHsp.HSP_FREEITEM1 = cliOneCsvData.HSP_FREEITEM1
                        isSaveHsp = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.HSP_FREEITEM2) Then
                Else
                    '読込データと異なる場合更新
                    If cliHsp_DB.HSP_FREEITEM2 <> cliOneCsvData.HSP_FREEITEM2 Then
                        clsHsp.HSP_FREEITEM2 = cliOneCsvData.HSP_FREEITEM2
                        isSaveHsp = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.HSP_FREEITEM3) Then
                Else
                    '読込データと異なる場合更新
                    If cliHsp_DB.HSP_FREEITEM3 <> cliOneCsvData.HSP_FREEITEM3 Then
                        clsHsp.HSP_FREEITEM3 = cliOneCsvData.HSP_FREEITEM3
                        isSaveHsp = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.HSP_FREEITEM4) Then
                Else
                    '読込データと異なる場合更新
                    If cliHsp_DB.HSP_FREEITEM4 <> cliOneCsvData.HSP_FREEITEM4 Then
                        clsHsp.HSP_FREEITEM4 = cliOneCsvData.HSP_FREEITEM4
                        isSaveHsp = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.HSP_FREEITEM5) Then
                Else
                    '読込データと異なる場合更新
                    If cliHsp_DB.HSP_FREEITEM5 <> cliOneCsvData.HSP_FREEITEM5 Then
                        clsHsp.HSP_FREEITEM5 = cliOneCsvData.HSP_FREEITEM5
                        isSaveHsp = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.HSP_FREEITEM6) Then
                Else
                    '読込データと異なる場合更新
                    If cliHsp_DB.HSP_FREEITEM6 <> cliOneCsvData.HSP_FREEITEM6 Then
                        clsHsp.HSP_FREEITEM6 = cliOneCsvData.HSP_FREEITEM6
                        isSaveHsp = True
                    End If
                End If

                ' Keys come from the stored admission row; the update is sent only if at least one
                ' field was staged.
                If isSaveHsp Then
                    clsHsp.PATIENT_NO = cliHsp_DB.PATIENT_NO
                    clsHsp.HSP_HISTORY_NO = cliHsp_DB.HSP_HISTORY_NO

                    setUpdSql_LORRIRIA_HSP(pDb, False, clsRALMEVO_BT4.Enum_Upd.eChange, clsHsp, True)
                End If
            End Using
        Catch ex As Exception
            '呼び出し元に返す
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 基本情報に差分が在る場合、更新する
    ''' </summary>
    ''' <param name="pDb">DBアクセスオブジェクト</param>
    ''' <param name="cliOneCsvData">ログ更新用データ</param>
    ''' <param name="cliBasicInfo_DB">基本データ</param>
    ''' <remarks></remarks>
    Private Sub exeSqlBasicInfo(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_HSP_ASST,
                         ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO)

        ' Stages changes to the patient's basic-info row for blood type, contact details and
        ' lifestyle and pregnancy values, each only when the incoming value is filled and differs
        ' from the stored one; one eUpd statement follows if anything was staged.
        logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, "システム連携", "入退院歴補足連携", "【入退院歴補足】基本情報登録 Start")

        ' Set by any staged field; when it stays False no basic-info statement is sent.
        Dim isSaveBasic As Boolean = False

        Try
            ' A new object, so only staged fields and the patient number carry values.
            Using clsBasicInfo As New clsRALMEVO_QUAVOTEC_BASICINFO
                ' ABO and RhD codes are compared as text and replaced when they differ.
                If String.IsNullOrEmpty(cliOneCsvData.BLOODTYPE_CD) Then
                Else
                    '読込データと異なる場合更新
                    If cliBasicInfo_DB.BLOODTYPE_CD <> cliOneCsvData.BLOODTYPE_CD Then
                        clsBasicInfo.BLOODTYPE_CD = cliOneCsvData.BLOODTYPE_CD
                        isSaveBasic = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.RH_CD) Then
                Else
                    '読込データと異なる場合更新
                    If cliBasicInfo_DB.RH_CD <> cliOneCsvData.RH_CD Then
                        clsBasicInfo.RH_CD = cliOneCsvData.RH_CD
                        isSaveBasic = True
                    End If
                End If

                ' Contact name, postal code, address, telephone and relation each follow the usual
                ' rule separately, so a record may change one contact field and keep the rest.
                If String.IsNullOrEmpty(cliOneCsvData.CONTACT_PATIENT_NM) Then
                Else
                    '読込データと異なる場合更新
                    If cliBasicInfo_DB.CONTACT_PATIENT_NM <> cliOneCsvData.CONTACT_PATIENT_NM Then
                        clsBasicInfo.CONTACT_PATIENT_NM = cliOneCsvData.CONTACT_PATIENT_NM
                        isSaveBasic = True
                    End If
                End If

                '  連絡先  郵便番号
                If String.IsNullOrEmpty(cliOneCsvData.CONTACT_ZIP_CD) Then
                Else
                    '読込データと異なる場合更新
                    If cliBasicInfo_DB.CONTACT_ZIP_CD <> cliOneCsvData.CONTACT_ZIP_CD Then
                        clsBasicInfo.CONTACT_ZIP_CD = cliOneCsvData.CONTACT_ZIP_CD
                        isSaveBasic = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.CONTACT_ADDRESS) Then
                Else
                    '読込データと異なる場合更新
                    If cliBasicInfo_DB.CONTACT_ADDRESS <> cliOneCsvData.CONTACT_ADDRESS Then
                        clsBasicInfo.CONTACT_ADDRESS = cliOneCsvData.CONTACT_ADDRESS
                        isSaveBasic = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.CONTACT_TELNUMBER) Then
                Else
                    '読込データと異なる場合更新
                    If cliBasicInfo_DB.CONTACT_TELNUMBER <> cliOneCsvData.CONTACT_TELNUMBER Then
                        clsBasicInfo.CONTACT_TELNUMBER = cliOneCsvData.CONTACT_TELNUMBER
                        isSaveBasic = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.CONTACT_RELATION) Then
                Else
                    '読込データと異なる場合更新
                    If cliBasicInfo_DB.CONTACT_RELATION <> cliOneCsvData.CONTACT_RELATION Then
                        clsBasicInfo.CONTACT_RELATION = cliOneCsvData.CONTACT_RELATION
                        isSaveBasic = True
                    End If
                End If

                ' BLOOD_TRAN_CHK_CD from the CSV is converted by changeOnOff and stored as
                ' BLOOD_TRAN_CHK.
                If String.IsNullOrEmpty(cliOneCsvData.BLOOD_TRAN_CHK_CD) Then
                Else
                    '読込データと異なる場合更新
                    If cliBasicInfo_DB.BLOOD_TRAN_CHK <> changeOnOff(cliOneCsvData.BLOOD_TRAN_CHK_CD) Then
                        clsBasicInfo.BLOOD_TRAN_CHK = changeOnOff(cliOneCsvData.BLOOD_TRAN_CHK_CD)
                        isSaveBasic = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.DRINKING_CHK) Then
                Else
                    '読込データと異なる場合更新
                    If cliBasicInfo_DB.DRINKING_CHK <> changeOnOff(cliOneCsvData.DRINKING_CHK) Then
                        clsBasicInfo.DRINKING_CHK = changeOnOff(cliOneCsvData.DRINKING_CHK)
                        isSaveBasic = True
                    End If
                End If

                ' SMOKING_CHK is compared and stored as read, without changeOnOff, while
                ' DRINKING_CHK above is converted.
                If String.IsNullOrEmpty(cliOneCsvData.SMOKING_CHK) Then
                Else
                    '読込データと異なる場合更新
                    If cliBasicInfo_DB.SMOKING_CHK <> cliOneCsvData.SMOKING_CHK Then
                        clsBasicInfo.SMOKING_CHK = cliOneCsvData.SMOKING_CHK
                        isSaveBasic = True
                    End If
                End If

                ' Counts and ages are compared as text, so a leading zero makes a value differ.
                If String.IsNullOrEmpty(cliOneCsvData.SMOKING_COUNT) Then
                Else
                    '読込データと異なる場合更新
                    If cliBasicInfo_DB.SMOKING_COUNT <> cliOneCsvData.SMOKING_COUNT Then
                        clsBasicInfo.SMOKING_COUNT = cliOneCsvData.SMOKING_COUNT
                        isSaveBasic = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.SMOKING_START_AGE) Then
                Else
                    '読込データと異なる場合更新
                    If cliBasicInfo_DB.SMOKING_START_AGE <> cliOneCsvData.SMOKING_START_AGE Then
                        clsBasicInfo.SMOKING_START_AGE = cliOneCsvData.SMOKING_START_AGE
                        isSaveBasic = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.SMOKING_END_AGE) Then
                Else
                    '読込データと異なる場合更新
                    If cliBasicInfo_DB.SMOKING_END_AGE <> cliOneCsvData.SMOKING_END_AGE Then
                        clsBasicInfo.SMOKING_END_AGE = cliOneCsvData.SMOKING_END_AGE
                        isSaveBasic = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.SMOKING_AGE) Then
                Else
                    '読込データと異なる場合更新
                    If cliBasicInfo_DB.SMOKING_AGE <> cliOneCsvData.SMOKING_AGE Then
                        clsBasicInfo.SMOKING_AGE = cliOneCsvData.SMOKING_AGE
                        isSaveBasic = True
                    End If
                End If

                ' Pregnancy and childbirth checks use changeOnOff; their counts are stored as
                ' read.
                If String.IsNullOrEmpty(cliOneCsvData.PREGNANCY_CHK) Then
                Else
                    '読込データと異なる場合更新
                    If cliBasicInfo_DB.PREGNANCY_CHK <> changeOnOff(cliOneCsvData.PREGNANCY_CHK) Then
                        clsBasicInfo.PREGNANCY_CHK = changeOnOff(cliOneCsvData.PREGNANCY_CHK)
                        isSaveBasic = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.PREGNANCY_COUNT) Then
                Else
                    '読込データと異なる場合更新
                    If cliBasicInfo_DB.PREGNANCY_COUNT <> cliOneCsvData.PREGNANCY_COUNT Then
                        clsBasicInfo.PREGNANCY_COUNT = cliOneCsvData.PREGNANCY_COUNT
                        isSaveBasic = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.CB_CHK) Then
                Else
                    '読込データと異なる場合更新
                    If cliBasicInfo_DB.CB_CHK <> changeOnOff(cliOneCsvData.CB_CHK) Then
                        clsBasicInfo.CB_CHK = changeOnOff(cliOneCsvData.CB_CHK)
                        isSaveBasic = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.CB_COUNT) Then
                Else
                    '読込データと異なる場合更新
                    If cliBasicInfo_DB.CB_COUNT <> cliOneCsvData.CB_COUNT Then
                        clsBasicInfo.CB_COUNT = cliOneCsvData.CB_COUNT
                        isSaveBasic = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.MENARCHE_AGE) Then
                Else
                    '読込データと異なる場合更新
                    If cliBasicInfo_DB.MENARCHE_AGE <> cliOneCsvData.MENARCHE_AGE Then
                        clsBasicInfo.MENARCHE_AGE = cliOneCsvData.MENARCHE_AGE
                        isSaveBasic = True
                    End If
                End If

                If String.IsNullOrEmpty(cliOneCsvData.MENOPAUSE_AGE) Then
                Else
                    '読込データと異なる場合更新
                    If cliBasicInfo_DB.MENOPAUSE_AGE <> cliOneCsvData.MENOPAUSE_AGE Then
                        clsBasicInfo.MENOPAUSE_AGE = cliOneCsvData.MENOPAUSE_AGE
                        isSaveBasic = True
                    End If
                End If

                ' The key is the patient number from the CSV, since basic info is held per patient
                ' rather than per admission.
                If isSaveBasic Then
                    clsBasicInfo.PATIENT_NO = cliOneCsvData.PATIENT_NO
                    ' The eUpd statement carries only the staged fields and the patient number.
                    setSqlParam_QUAVOTEC_BASICINFO(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eUpd, clsBasicInfo)
                End If
            End Using
        Catch ex As Exception
            '呼び出し元に返す
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 貸出物情報更新[レコード]
    ''' </summary>
    ''' <param name="pDb"></param>
    ''' <param name="cliOneCsvData"></param>
    ''' <param name="cliCh_DB"></param>
    ''' <remarks></remarks>
    Private Sub exeSqlLendItemRecord(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_HSP_ASST,
                             ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH)

        ' Updates the record part of the lent-item row. Which row is used depends on the form's
        ' lendItmUnit(1): patient level, admission level or department level. When no row is found
        ' the method does nothing; otherwise the incoming record values are staged and one update
        ' is run.
        logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, "システム連携", "入退院歴補足連携", "【入退院歴補足】貸出物情報更新[サマリ] Start")

        ' Holds the first lent-item row found; cleared again in the outer Finally.
        Dim lendItm_DB As datLendItm = Nothing          '貸出物情報
        ' Any exception is rethrown to exeSQL, which rolls back the record.
        Try

            ' Released in the inner Finally even when the method leaves through Exit Sub.
            Dim dataArr As System.Collections.ArrayList = Nothing
            Try
                ' Both numbers stay empty strings if lendItmUnit(1) is not 0, 1 or 2, and the
                ' lookup then runs with them.
                Dim myHspNo As String = String.Empty
                Dim myChNo As String = String.Empty

                '■■■科連番設定([患者][入退院歴][科歴]単位の場合)

                Select Case cliRALMEVO010F010.lendItmUnit(1)
                    ' Patient-level unit: admission and department numbers are both "0".
                    Case 2
                        myHspNo = "0"
                        myChNo = "0"

                    ' Admission-level unit: the stored admission-history number, with department
                    ' number "0".
                    Case 1
                        myHspNo = cliCh_DB.HSP_HISTORY_NO
                        myChNo = "0"

                    ' Department-level unit: both numbers from the stored department history.
                    Case 0
                        myHspNo = cliCh_DB.HSP_HISTORY_NO
                        myChNo = cliCh_DB.CH_NO

                End Select

                '貸出物情報データ取得
                dataArr = getLendItmData(cliCh_DB.PATIENT_NO,
                                              myHspNo,
                                              myChNo,
                                              pDb)

                ' No lent-item row means nothing to update; the record still succeeds.
                If dataArr.Count = 0 Then
                    Exit Sub
                Else
                    ' Only the first row found is used.
                    lendItm_DB = CType(dataArr(0), datLendItm)
                End If
            Finally
                ' Runs on every path, including Exit Sub, before the outer Finally clears
                ' lendItm_DB.
                If dataArr Is Nothing = False Then
                    dataArr.Clear()
                End If
                dataArr = Nothing

            End Try

            ' Set by any staged value; when it stays False no statement is run.
            Dim isSaveLendItm As Boolean = False

            Using clsLendItm As New clsRALMEVO_LORRIRIA_LENDITM


                ' The key is taken from the row found, so at patient level the update targets that
                ' row's numbers, which are "0".
                clsLendItm.PATIENT_NO = lendItm_DB.PATIENT_NO
                clsLendItm.HSP_HISTORY_NO = CStr(lendItm_DB.HSP_HISTORY_NO)
                clsLendItm.CH_NO = CStr(lendItm_DB.CH_NO)

                ' The receipt date is written when it is 9999/99/99, or when ENV_00181 is "1", or
                ' when ENV_00181 is "0" and the stored date is unset. Example: ENV_00181 "0" with
                ' a stored date keeps that date; any other setting writes only the 9999/99/99
                ' value.
                If String.IsNullOrEmpty(cliOneCsvData.RECORD_RECEIPT_DT) Then
                Else
                    '未登録(9999/99/99)・常に上書き・登録済データが未設定の場合に更新
                    If cliOneCsvData.RECORD_RECEIPT_DT = "9999/99/99" OrElse
                        clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00181) = "1" OrElse
                        (clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00181) = "0" AndAlso
                        lendItm_DB.RECORD_RECEIPT_DT = Nothing) Then
                        ' The update SQL turns 9999/99/99 into NULL and casts any other value to a
                        ' date.
                        clsLendItm.RECORD_RECEIPT_DT = cliOneCsvData.RECORD_RECEIPT_DT
                        isSaveLendItm = True
                    End If
                End If

                '   レコード管理状態が貸出(入院,退院)の時はレコード数を0にする
                '   それ以外の時はレコード数を1にする
                If String.IsNullOrEmpty(cliOneCsvData.RECORD_MNGSTATUS_CD) = False Then
                    ' The management status is written without comparing it to the stored one.
                    clsLendItm.RECORD_MNGSTATUS_CD = cliOneCsvData.RECORD_MNGSTATUS_CD

                    ' The count follows from the status. Example: a status equal to either lent
                    ' code (admission or discharge) gives count 0; any other status, such as a
                    ' stored-in-place code, gives 1.
                    Select Case clsLendItm.RECORD_MNGSTATUS_CD
                        Case cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.RecordLendStatHsp),
                            cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.RecordLendStatDisccharge)
                            clsLendItm.RECORD_COUNT = "0"
                        Case Else
                            clsLendItm.RECORD_COUNT = "1"
                    End Select

                    ' Status and count are saved together; a record without a status leaves both
                    ' stored values as they are.
                    isSaveLendItm = True
                End If

                ' Recipient, storage place and argument status are written whenever they are
                ' filled, with no comparison.
                If String.IsNullOrEmpty(cliOneCsvData.RECORD_RECIPIENT_CD) = False Then
                    clsLendItm.RECORD_RECIPIENT_CD = cliOneCsvData.RECORD_RECIPIENT_CD
                    isSaveLendItm = True
                End If

                If String.IsNullOrEmpty(cliOneCsvData.RECORD_KEEPLCT_CD) = False Then
                    clsLendItm.RECORD_KEEPLCT_CD = cliOneCsvData.RECORD_KEEPLCT_CD
                    isSaveLendItm = True
                End If


                If String.IsNullOrEmpty(cliOneCsvData.RECORD_ARG_STATUS_CD) = False Then
                    clsLendItm.RECORD_ARG_STATUS_CD = cliOneCsvData.RECORD_ARG_STATUS_CD
                    isSaveLendItm = True
                End If

                ' The summary values on the object stay unset here; exeSqlLendItemSummary updates
                ' them through the same statement separately.
                If isSaveLendItm Then
                    ' Builds the statement and sets all its parameters; the execute below sends
                    ' it.
                    Call setSqlParam_LORRIRIA_LENDITM(pDb, clsLendItm)

                    ' The statement was prepared by setSqlParam_LORRIRIA_LENDITM and runs inside the
                    ' row's transaction. The SQL keeps a stored column whenever its parameter is
                    ' NULL.
                    pDb.execNonQuery(False)
                End If
            End Using

        Catch ex As Exception
            '呼び出し元に返す
            Throw
        Finally
            ' Runs on every path, including the early Exit Sub.
            lendItm_DB = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' 貸出物情報更新[サマリ]
    ''' </summary>
    ''' <param name="pDb"></param>
    ''' <param name="cliOneCsvData"></param>
    ''' <param name="cliCh_DB"></param>
    ''' <remarks></remarks>
    Private Sub exeSqlLendItemSummary(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_HSP_ASST,
                             ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH)

        ' Updates the summary part of the lent-item row in the same way as the record part, but
        ' always looks the row up by the stored patient, admission-history and department-history
        ' numbers, whatever lendItmUnit says.
        logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, "システム連携", "入退院歴補足連携", "【入退院歴補足】貸出物情報更新[サマリ] Start")

        ' Holds the first lent-item row found; cleared in the outer Finally.
        Dim lendItm_DB As datLendItm = Nothing          '貸出物情報
        Try

            ' Released in the inner Finally, which also runs on the Exit Sub below.
            Dim dataArr As System.Collections.ArrayList = Nothing
            Try

                '貸出物情報データ取得
                dataArr = getLendItmData(cliCh_DB.PATIENT_NO,
                                              cliCh_DB.HSP_HISTORY_NO,
                                              cliCh_DB.CH_NO,
                                              pDb)

                ' No lent-item row at department level means nothing to update; the record still
                ' succeeds.
                If dataArr.Count = 0 Then
                    Exit Sub
                Else
                    lendItm_DB = CType(dataArr(0), datLendItm)
                End If
            Finally
                If dataArr Is Nothing = False Then
                    dataArr.Clear()
                End If
                dataArr = Nothing

            End Try

            Dim isSaveLendItm As Boolean = False

            Using clsLendItm As New clsRALMEVO_LORRIRIA_LENDITM

                ' The key comes from the row found, converted to text with ToString.
                clsLendItm.PATIENT_NO = lendItm_DB.PATIENT_NO.ToString
                clsLendItm.HSP_HISTORY_NO = lendItm_DB.HSP_HISTORY_NO.ToString
                clsLendItm.CH_NO = lendItm_DB.CH_NO.ToString

                ' Same rule as the record receipt date, driven by ENV_00182: written on
                ' 9999/99/99, always when the setting is "1", and only over an unset stored date
                ' when it is "0".
                If String.IsNullOrEmpty(cliOneCsvData.SUMMARY_RECEIPT_DT) Then
                Else
                    '未登録(9999/99/99)・常に上書き・登録済データが未設定の場合に更新
                    If cliOneCsvData.SUMMARY_RECEIPT_DT = "9999/99/99" OrElse
                        clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00182) = "1" OrElse
                        (clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00182) = "0" AndAlso
                        lendItm_DB.SUMMARY_RECEIPT_DT = Nothing) Then
                        clsLendItm.SUMMARY_RECEIPT_DT = cliOneCsvData.SUMMARY_RECEIPT_DT
                        isSaveLendItm = True
                    End If
                End If

                ' The summary writer code is written whenever it is filled, with no comparison.
                If String.IsNullOrEmpty(cliOneCsvData.SUMMARY_MAKER_CD) = False Then
                    clsLendItm.SUMMARY_MAKER_CD = cliOneCsvData.SUMMARY_MAKER_CD
                    isSaveLendItm = True
                End If

                '   サマリ管理状態が貸出(入院,退院)の時はサマリ数を0にする
                '   それ以外の時はサマリ数を1にする
                If String.IsNullOrEmpty(cliOneCsvData.SUMMARY_MNGSTATUS_CD) = False Then
                    ' Same status-to-count mapping as for records: either lent code gives count 0,
                    ' any other status gives 1.
                    clsLendItm.SUMMARY_MNGSTATUS_CD = cliOneCsvData.SUMMARY_MNGSTATUS_CD

                    Select Case clsLendItm.SUMMARY_MNGSTATUS_CD
                        Case cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.SummaryLendStatHsp),
                            cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.SummaryLendStatDisccharge)
                            clsLendItm.SUMMARY_COUNT = "0"
                        Case Else
                            clsLendItm.SUMMARY_COUNT = "1"
                    End Select

                    isSaveLendItm = True
                End If

                ' The approval date follows the same rule, driven by ENV_00183.
                If String.IsNullOrEmpty(cliOneCsvData.SUMMARY_APPROVAL_DT) Then
                Else
                    '未登録(9999/99/99)・常に上書き・登録済データが未設定の場合に更新
                    If cliOneCsvData.SUMMARY_APPROVAL_DT = "9999/99/99" OrElse
                        clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00183) = "1" OrElse
                        (clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00183) = "0" AndAlso
                        lendItm_DB.SUMMARY_APPROVAL_DT = Nothing) Then
                        clsLendItm.SUMMARY_APPROVAL_DT = cliOneCsvData.SUMMARY_APPROVAL_DT
                        isSaveLendItm = True
                    End If
                End If

                ' The summary storage place is written whenever it is filled.
                If String.IsNullOrEmpty(cliOneCsvData.SUMMARY_KEEPLCT_CD) = False Then
                    clsLendItm.SUMMARY_KEEPLCT_CD = cliOneCsvData.SUMMARY_KEEPLCT_CD
                    isSaveLendItm = True
                End If

                ' The record values on the object stay unset, so this call leaves the record
                ' columns to exeSqlLendItemRecord.
                If isSaveLendItm Then
                    Call setSqlParam_LORRIRIA_LENDITM(pDb, clsLendItm)

                    ' Runs inside the record's transaction; the statement keeps a stored column
                    ' whenever its parameter is NULL.
                    pDb.execNonQuery(False)
                End If
            End Using


        Catch ex As Exception
            '呼び出し元に返す
            Throw
        Finally
            ' Runs on every path, including the early Exit Sub.
            lendItm_DB = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' SQLパラメータ設定[管理物]
    ''' </summary>
    ''' <param name="pDb">DBアクセスオブジェクト</param>
    ''' <param name="cliLORRIRIA_LENDITM">管理物オブジェクト</param>
    ''' <remarks></remarks>
    Protected Sub setSqlParam_LORRIRIA_LENDITM(ByVal pDb As clsDB, ByVal cliLORRIRIA_LENDITM As clsRALMEVO_LORRIRIA_LENDITM)

        ' Prepares one UPDATE for a lent-item row that both lent-item methods share. Each column
        ' takes its parameter when it is not NULL and otherwise keeps its stored value, so a
        ' caller that fills only record or only summary values leaves the other group alone. The
        ' caller runs the statement.
        logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, "システム連携", "入退院歴連携", "【入退院歴補足】SQLパラメータ設定[管理物] Start")

        Try
            ' For the three dates, NULL keeps the stored value, 9999/99/99 writes NULL and
            ' anything else is cast to DATETIME. Example: "9999/99/99" clears the stored receipt
            ' date, while an unset parameter leaves it.
            pDb.setSQL("UPDATE LORRIRIA_LENDITM SET " &
" RECORD_COUNT             = CASE WHEN @RECORD_COUNT          IS NULL THEN RECORD_COUNT           ELSE @RECORD_COUNT         END " &
",RECORD_RECEIPT_DT        = CASE WHEN @RECORD_RECEIPT_DT     IS NULL THEN RECORD_RECEIPT_DT  WHEN @RECORD_RECEIPT_DT     = '9999/99/99' THEN NULL  ELSE CAST(@RECORD_RECEIPT_DT AS DATETIME)     END " &
",RECORD_RECIPIENT_CD      = CASE WHEN @RECORD_RECIPIENT_CD   IS NULL THEN RECORD_RECIPIENT_CD    ELSE @RECORD_RECIPIENT_CD  END " &
",RECORD_KEEPLCT_CD        = CASE WHEN @RECORD_KEEPLCT_CD     IS NULL THEN RECORD_KEEPLCT_CD      ELSE @RECORD_KEEPLCT_CD    END " &
",RECORD_ARG_STATUS_CD     = CASE WHEN @RECORD_ARG_STATUS_CD  IS NULL THEN RECORD_ARG_STATUS_CD   ELSE @RECORD_ARG_STATUS_CD END " &
",RECORD_MNGSTATUS_CD      = CASE WHEN @RECORD_MNGSTATUS_CD   IS NULL THEN RECORD_MNGSTATUS_CD    ELSE @RECORD_MNGSTATUS_CD  END " &
",SUMMARY_COUNT            = CASE WHEN @SUMMARY_COUNT         IS NULL THEN SUMMARY_COUNT          ELSE @SUMMARY_COUNT        END " &
",SUMMARY_RECEIPT_DT       = CASE WHEN @SUMMARY_RECEIPT_DT    IS NULL THEN SUMMARY_RECEIPT_DT  WHEN @SUMMARY_RECEIPT_DT    = '9999/99/99' THEN NULL  ELSE CAST(@SUMMARY_RECEIPT_DT AS DATETIME)    END " &
",SUMMARY_KEEPLCT_CD       = CASE WHEN @SUMMARY_KEEPLCT_CD    IS NULL THEN SUMMARY_KEEPLCT_CD     ELSE @SUMMARY_KEEPLCT_CD   END " &
",SUMMARY_MAKER_CD         = CASE WHEN @SUMMARY_MAKER_CD      IS NULL THEN SUMMARY_MAKER_CD       ELSE @SUMMARY_MAKER_CD     END " &
",SUMMARY_MNGSTATUS_CD     = CASE WHEN @SUMMARY_MNGSTATUS_CD  IS NULL THEN SUMMARY_MNGSTATUS_CD   ELSE @SUMMARY_MNGSTATUS_CD END " &
",SUMMARY_APPROVAL_DT      = CASE WHEN @SUMMARY_APPROVAL_DT   IS NULL THEN SUMMARY_APPROVAL_DT  WHEN @SUMMARY_APPROVAL_DT   = '9999/99/99' THEN NULL  ELSE CAST(@SUMMARY_APPROVAL_DT AS DATETIME)   END " &
",LASTUPDUSER_CD           = @LASTUPDUSER_CD" &
",LASTUPD_DT               = @LASTUPD_DT" &
" WHERE      PATIENT_NO      = @PATIENT_NO" &
" AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" &
" AND CH_NO           = @CH_NO", False)

            ' The patient number is text; the two history numbers are integer parameters, filled
            ' below from the text values the caller set.
            pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@RECORD_COUNT", clsDB.Enum_dbType.dbInt)
            ' Dates are declared as text so that 9999/99/99, which is no valid date, can be
            ' compared as text before any cast.
            pDb.setParam("@RECORD_RECEIPT_DT", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@RECORD_RECIPIENT_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@RECORD_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@RECORD_ARG_STATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@RECORD_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SUMMARY_COUNT", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@SUMMARY_RECEIPT_DT", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SUMMARY_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SUMMARY_MAKER_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SUMMARY_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OTHER1_COUNT", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER1_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@OTHER1_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OTHER1_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OTHER2_COUNT", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER2_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@OTHER2_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OTHER2_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OTHER3_COUNT", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER3_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@OTHER3_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OTHER3_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SUMMARY_APPROVAL_DT", clsDB.Enum_dbType.dbNVarChar)


            pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            ' The WHERE clause uses the key the caller copied from the lent-item row it found, so
            ' exactly that row's key is targeted.
            pDb.setVal("@PATIENT_NO", cliLORRIRIA_LENDITM.PATIENT_NO)
            pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_LENDITM.HSP_HISTORY_NO)
            pDb.setVal("@CH_NO", cliLORRIRIA_LENDITM.CH_NO)

            ' Record and summary values all come from the one object; each lent-item method fills
            ' only its own group.
            pDb.setVal("@RECORD_COUNT", cliLORRIRIA_LENDITM.RECORD_COUNT)
            pDb.setVal("@RECORD_RECEIPT_DT", cliLORRIRIA_LENDITM.RECORD_RECEIPT_DT)
            pDb.setVal("@RECORD_RECIPIENT_CD", cliLORRIRIA_LENDITM.RECORD_RECIPIENT_CD)
            pDb.setVal("@RECORD_KEEPLCT_CD", cliLORRIRIA_LENDITM.RECORD_KEEPLCT_CD)
            pDb.setVal("@RECORD_ARG_STATUS_CD", cliLORRIRIA_LENDITM.RECORD_ARG_STATUS_CD)
            pDb.setVal("@RECORD_MNGSTATUS_CD", cliLORRIRIA_LENDITM.RECORD_MNGSTATUS_CD)
            pDb.setVal("@SUMMARY_COUNT", cliLORRIRIA_LENDITM.SUMMARY_COUNT)
            pDb.setVal("@SUMMARY_RECEIPT_DT", cliLORRIRIA_LENDITM.SUMMARY_RECEIPT_DT)
            pDb.setVal("@SUMMARY_KEEPLCT_CD", cliLORRIRIA_LENDITM.SUMMARY_KEEPLCT_CD)
            pDb.setVal("@SUMMARY_MAKER_CD", cliLORRIRIA_LENDITM.SUMMARY_MAKER_CD)
            pDb.setVal("@SUMMARY_MNGSTATUS_CD", cliLORRIRIA_LENDITM.SUMMARY_MNGSTATUS_CD)
            pDb.setVal("@OTHER1_COUNT", cliLORRIRIA_LENDITM.OTHER1_COUNT)
            pDb.setVal("@OTHER1_RECEIPT_DT", cliLORRIRIA_LENDITM.OTHER1_RECEIPT_DT)
            pDb.setVal("@OTHER1_KEEPLCT_CD", cliLORRIRIA_LENDITM.OTHER1_KEEPLCT_CD)
            pDb.setVal("@OTHER1_MNGSTATUS_CD", cliLORRIRIA_LENDITM.OTHER1_MNGSTATUS_CD)
            pDb.setVal("@OTHER2_COUNT", cliLORRIRIA_LENDITM.OTHER2_COUNT)
            pDb.setVal("@OTHER2_RECEIPT_DT", cliLORRIRIA_LENDITM.OTHER2_RECEIPT_DT)
            pDb.setVal("@OTHER2_KEEPLCT_CD", cliLORRIRIA_LENDITM.OTHER2_KEEPLCT_CD)
            pDb.setVal("@OTHER2_MNGSTATUS_CD", cliLORRIRIA_LENDITM.OTHER2_MNGSTATUS_CD)
            pDb.setVal("@OTHER3_COUNT", cliLORRIRIA_LENDITM.OTHER3_COUNT)
            pDb.setVal("@OTHER3_RECEIPT_DT", cliLORRIRIA_LENDITM.OTHER3_RECEIPT_DT)
            pDb.setVal("@OTHER3_KEEPLCT_CD", cliLORRIRIA_LENDITM.OTHER3_KEEPLCT_CD)
            pDb.setVal("@OTHER3_MNGSTATUS_CD", cliLORRIRIA_LENDITM.OTHER3_MNGSTATUS_CD)
            pDb.setVal("@SUMMARY_APPROVAL_DT", cliLORRIRIA_LENDITM.SUMMARY_APPROVAL_DT)

            ' The last-updated user is the form's user ID and the time is the local clock when the
            ' statement is prepared.
            pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
            pDb.setVal("@LASTUPD_DT", Date.Now)

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 死亡情報登録
    ''' </summary>
    ''' <param name="pdb"></param>
    ''' <param name="cliOneCsvData"></param>
    ''' <param name="cliBasicInfo_DB"></param>
    ''' <param name="cliHsp_DB"></param>
    ''' <param name="cliCh_DB"></param>
    ''' <remarks></remarks>
    Private Sub exeSqlDEATH(ByVal pdb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_HSP_ASST,
                           ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO,
                           ByVal cliHsp_DB As clsRALMEVO_LORRIRIA_HSP,
                           ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH)

        ' Inserts or updates the patient's death row when the incoming discharge outcome is a
        ' death code. Missing date, time, kind and place are filled from stored
        ' department-history, admission and code-table data, and the age at death is worked out
        ' from the stored birth date.
        logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, "システム連携", "入退院歴補足連携", "【入退院歴補足】死亡情報登録 Start")


        ' Any exception is rethrown to exeSQL, which rolls the record back.
        Try

            '連携データの退院転帰が死亡の退院転帰でない場合、処理終了
            If String.IsNullOrEmpty(cliOneCsvData.OUT_HSP_OUTCOME_CD) OrElse
                cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliOneCsvData.OUT_HSP_OUTCOME_CD) = False Then
                ' Leaves at once for an empty or non-death outcome; setData blanks the outcome
                ' when the stored one is a death code and the incoming one is not, so this also
                ' exits then.
                Exit Sub
            End If

            ' A new object per record, so only the values set below reach the statement.
            Using clsDEATH As New clsRALMEVO_LORRIRIA_DEATH

                '死亡情報取得
                Using m As New BRIVIVEL.clsLORRIRIA_DEATH
                    ' The death row is looked up by the CSV patient number inside the record's
                    ' transaction; a Nothing result leads to an insert, anything else to an
                    ' update.
                    Dim myDeath_DB As BRIVIVEL.datLORRIRIA_DEATH_OneRec = m.getDeathOneRec(pdb, cliOneCsvData.PATIENT_NO)

                    '新規もしくは更新
                    If myDeath_DB Is Nothing Then
                        '新規
                        clsDEATH.PATIENT_NO = cliOneCsvData.PATIENT_NO

                        '死亡年月日
                        If String.IsNullOrEmpty(cliOneCsvData.DEATH_DT) = False Then
                            ' A death date from the CSV wins; otherwise the stored department
                            ' history's end date is used.
                            clsDEATH.DEATH_DT = cliOneCsvData.DEATH_DT
                        Else
                            clsDEATH.DEATH_DT = cliCh_DB.END_DT
                        End If

                        '死亡時刻
                        If String.IsNullOrEmpty(cliOneCsvData.DEATH_TIME) = False Then
                            ' A death time from the CSV wins; otherwise the stored department
                            ' history's end time is used.
                            clsDEATH.DEATH_TIME = cliOneCsvData.DEATH_TIME
                        Else
                            clsDEATH.DEATH_TIME = cliCh_DB.END_TIME
                        End If

                        ' Nothing gives 0 for an Integer, so the three ages start at 0 and are
                        ' filled by getDiffYearMonth.
                        Dim myAge As Integer = Nothing
                        Dim myMonthAge As Integer = Nothing
                        Dim myDayAge As Integer = Nothing

                        '死亡年齢算出 
                        getDiffYearMonth(cliBasicInfo_DB.BIRTH_DT, clsDEATH.DEATH_DT, _
                                         myAge, myMonthAge, myDayAge)

                        ' Years, months and days at death are stored as text.
                        clsDEATH.DEATH_AGE = myAge.ToString
                        clsDEATH.DEATH_MONTH_AGE = myMonthAge.ToString
                        clsDEATH.DEATH_DAY_AGE = myDayAge.ToString

                        '解剖を実施したか?
                        clsDEATH.AUTOPSY_CHK = changeOnOff(cliOneCsvData.AUTOPSY_CHK)
                        '解剖番号
                        clsDEATH.AUTOPSY_NO = cliOneCsvData.AUTOPSY_NO

                        '死亡分類
                        If String.IsNullOrEmpty(cliOneCsvData.DEATH_DIV) = False Then
                            ' A death kind from the CSV wins; otherwise getDeathDiv derives it
                            ' from the stored admission date and time and the death date and time
                            ' chosen above.
                            clsDEATH.DEATH_DIV = cliOneCsvData.DEATH_DIV
                        Else
                            clsDEATH.DEATH_DIV = getDeathDiv(cliHsp_DB.HSP_DT, cliHsp_DB.HSP_TIME, clsDEATH.DEATH_DT, clsDEATH.DEATH_TIME)
                        End If

                        '術後死亡区分
                        clsDEATH.AFTER_OPE_DEATH_DIV = cliOneCsvData.AFTER_OPE_DEATH_DIV

                        '死亡場所区分 
                        If String.IsNullOrEmpty(cliOneCsvData.DEATH_LCT_CD) = False Then
                            clsDEATH.DEATH_LCT_CD = cliOneCsvData.DEATH_LCT_CD
                        Else
                            ' With no place in the CSV, the place code comes from the form's
                            ' DeceaseLctHsp code.
                            clsDEATH.DEATH_LCT_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DeceaseLctHsp)
                        End If

                        '備考
                        clsDEATH.DEATH_REMARKS = cliOneCsvData.DEATH_REMARKS

                        ' Insert for a patient with no death row yet.
                        Call setSqlParam_LORRIRIA_DEATH(pdb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, clsDEATH)
                    Else
                        '更新
                        clsDEATH.PATIENT_NO = cliOneCsvData.PATIENT_NO

                        '死亡年月日
                        If String.IsNullOrEmpty(cliOneCsvData.DEATH_DT) = False Then
                            ' Update path: a death date from the CSV wins.
                            clsDEATH.DEATH_DT = cliOneCsvData.DEATH_DT
                        Else
                            ' Without a CSV date the stored death date is kept; if it is unset as
                            ' well, an empty date is passed, unlike the insert path, which falls
                            ' back to the department end date.
                            If myDeath_DB.DEATH_DT = Nothing Then
                                clsDEATH.DEATH_DT = String.Empty
                            Else
                                ' The stored date is passed on as text through ToString.
                                clsDEATH.DEATH_DT = myDeath_DB.DEATH_DT.ToString()
                            End If
                        End If
                        '死亡時刻
                        If String.IsNullOrEmpty(cliOneCsvData.DEATH_TIME) = False Then
                            clsDEATH.DEATH_TIME = cliOneCsvData.DEATH_TIME
                        Else
                            ' Death time falls back to the department history's end time, as on
                            ' the insert path, not to the stored death time.
                            clsDEATH.DEATH_TIME = cliCh_DB.END_TIME
                        End If

                        Dim myAge As Integer = Nothing
                        Dim myMonthAge As Integer = Nothing
                        Dim myDayAge As Integer = Nothing
                        '死亡年齢算出 
                        getDiffYearMonth(cliBasicInfo_DB.BIRTH_DT, clsDEATH.DEATH_DT, _
                                         myAge, myMonthAge, myDayAge)

                        ' The age is recomputed from whichever date was chosen above.
                        clsDEATH.DEATH_AGE = myAge.ToString
                        clsDEATH.DEATH_MONTH_AGE = myMonthAge.ToString
                        clsDEATH.DEATH_DAY_AGE = myDayAge.ToString

                        '解剖を実施したか?
                        clsDEATH.AUTOPSY_CHK = changeOnOff(cliOneCsvData.AUTOPSY_CHK)
                        '解剖番号
                        clsDEATH.AUTOPSY_NO = cliOneCsvData.AUTOPSY_NO

                        '死亡分類
                        If String.IsNullOrEmpty(cliOneCsvData.DEATH_DIV) = False Then
                            clsDEATH.DEATH_DIV = cliOneCsvData.DEATH_DIV
                        Else
                            ' The death kind is derived as on the insert path when the CSV gives
                            ' none.
                            clsDEATH.DEATH_DIV = getDeathDiv(cliHsp_DB.HSP_DT, cliHsp_DB.HSP_TIME, clsDEATH.DEATH_DT, clsDEATH.DEATH_TIME)
                        End If

                        '術後死亡区分
                        clsDEATH.AFTER_OPE_DEATH_DIV = cliOneCsvData.AFTER_OPE_DEATH_DIV

                        '死亡場所区分 
                        If String.IsNullOrEmpty(cliOneCsvData.DEATH_LCT_CD) = False Then
                            clsDEATH.DEATH_LCT_CD = cliOneCsvData.DEATH_LCT_CD
                        Else

                            ' The default place code comes from the form, as on the insert path.
                            clsDEATH.DEATH_LCT_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DeceaseLctHsp)
                        End If

                        '備考
                        clsDEATH.DEATH_REMARKS = cliOneCsvData.DEATH_REMARKS

                        ' Here too AUTOPSY_NO, AFTER_OPE_DEATH_DIV and DEATH_REMARKS go as read,
                        ' empty included. setSqlParam_LORRIRIA_DEATH decides how an empty value meets
                        ' stored data.
                        Call setSqlParam_LORRIRIA_DEATH(pdb, False, clsRALMEVO_BT4.Enum_SqlIdx.eUpd, clsDEATH)
                    End If
                End Using
            End Using

        Catch ex As Exception
            '呼び出し元に返す
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' SQLパラメータ[補足ログテーブル]
    ''' </summary>
    ''' <param name="pDb">DBアクセスオブジェクト</param>
    ''' <param name="cliOneCsvData">ログ更新データ</param>
    ''' <remarks>SQL文を作成実行する(INS)</remarks>
    Private Sub setSqlParam_MTT_IMP_LOG(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_HSP_ASST)

        ' Inserts one log row per CSV record into MTT_IMP_LOG_HSP_ASST, whatever the outcome, with
        ' the values as staged, the error fields and the serial number. runProc calls it after
        ' exeSQL has committed or rolled back, so the log row is not part of the record's update
        ' transaction.
        logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, "システム連携", "入退院歴補足連携", "【入退院歴補足】ログ登録 Start")

        ' Any exception is rethrown; runProc does not catch it, so a failed log insert ends the
        ' import.
        Try

            ' The column and VALUES lists must stay in the same order; the names in both lists
            ' match the parameters set below.
            pDb.setSQL(" INSERT INTO MTT_IMP_LOG_HSP_ASST( REG_DT" &
            ",SERIAL_NO" &
            ",ERR_FLG" &
            ",DATA_TYPE" &
            ",PATIENT_NO" &
            ",DEPT_CD" &
            ",HSP_DT" &
            ",READMISSION_FLG" &
            ",HSP_AIM_CD" &
            ",HSP_FORM_CD" &
            ",INTRODUCED_CD" &
            ",INTRODUCED_NM" &
            ",INTRODUCED_DOCTOR_NM" &
            ",REFERENCE_CD" &
            ",REFERENCE_NM" &
            ",REFERENCE_DOCTOR_NM" &
            ",STATURE" &
            ",WEIGHT" &
            ",CURRENT_JOB_CD" &
            ",OTHER_DEPT_CHK" &
            ",BLOOD_TRAN_CHK" &
            ",OPE_CHK" &
            ",DPC_CD" &
            ",INFECTION1" &
            ",INFECTION2" &
            ",INFECTION3" &
            ",INFECTION4" &
            ",INFECTION5" &
            ",INFECTION6" &
            ",OTHER_INFECTION" &
            ",ALLERGY1" &
            ",ALLERGY2" &
            ",ALLERGY3" &
            ",ALLERGY4" &
            ",ALLERGY5" &
            ",ALLERGY6" &
            ",OTHER_ALLERGY" &
            ",LAST_OUT_HSP_DT" &
            ",LAST_SELF_OTHER_HSP_DIV" &
            ",REMARKS" &
            ",DOCTOR_CD1" &
            ",MAIN_DOCTOR_FLG1" &
            ",DOCTOR_DIV1" &
            ",ATTEND_START_DT1" &
            ",ATTEND_END_DT1" &
            ",DOCTOR_CD2" &
            ",MAIN_DOCTOR_FLG2" &
            ",DOCTOR_DIV2" &
            ",ATTEND_START_DT2" &
            ",ATTEND_END_DT2" &
            ",DOCTOR_CD3" &
            ",MAIN_DOCTOR_FLG3" &
            ",DOCTOR_DIV3" &
            ",ATTEND_START_DT3" &
            ",ATTEND_END_DT3" &
            ",DOCTOR_CD4" &
            ",MAIN_DOCTOR_FLG4" &
            ",DOCTOR_DIV4" &
            ",ATTEND_START_DT4" &
            ",ATTEND_END_DT4" &
            ",DOCTOR_CD5" &
            ",MAIN_DOCTOR_FLG5" &
            ",DOCTOR_DIV5" &
            ",ATTEND_START_DT5" &
            ",ATTEND_END_DT5" &
            ",DOCTOR_CD6" &
            ",MAIN_DOCTOR_FLG6" &
            ",DOCTOR_DIV6" &
            ",ATTEND_START_DT6" &
            ",ATTEND_END_DT6" &
            ",DEATH_TIME" &
            ",AUTOPSY_CHK" &
            ",AUTOPSY_NO" &
            ",DEATH_DIV" &
            ",AFTER_OPE_DEATH_DIV" &
            ",DEATH_LCT_CD" &
            ",SUMMARY_RECEIPT_DT" &
            ",SUMMARY_MAKER_CD" &
            ",SUMMARY_MNGSTATUS_CD" &
            ",REG_STATUS_CD" &
            ",REG_FINISHED_DT" &
            ",REG_PERSON_CD" &
            ",PLAN_EMERGENCY_DIV" &
            ",TAKE_AMBULANCE_CHK" &
            ",CLINICAL_TRIAL_CHK" &
            ",HSP_CNL_CD" &
            ",OUT_HSP_CNL_CD" &
            ",OUT_HSP_OUTCOME_CD" &
            ",BLOODTYPE_CD" &
            ",RH_CD" &
            ",RECORD_MNGSTATUS_CD" &
            ",RECORD_RECEIPT_DT" &
            ",FIRST_DIAGNOSIS_DT" &
            ",DEATH_DT" &
            ",HSP_INFECTION_CHK" &
            ",REMARKS_CH" &
            ",SAME_DISEASE_LAST_HSP_DT" &
            ",DISEASE_READMISSION_FLG" &
            ",SUMMARY_APPROVAL_DT" &
            ",CONTACT_PATIENT_NM" &
            ",CONTACT_ZIP_CD" &
            ",CONTACT_ADDRESS" &
            ",CONTACT_TELNUMBER" &
            ",CONTACT_RELATION" &
            ",REMARKS_HSP" &
            ",DPC_HSP" &
            ",HSP_FREEITEM1" &
            ",HSP_FREEITEM2" &
            ",HSP_FREEITEM3" &
            ",HSP_FREEITEM4" &
            ",HSP_FREEITEM5" &
            ",HSP_FREEITEM6" &
            ",RECORD_RECIPIENT_CD" &
            ",RECORD_KEEPLCT_CD" &
            ",RECORD_ARG_STATUS_CD" &
            ",SUMMARY_KEEPLCT_CD" &
            ",SPARE01" &
            ",MODULE_CD" &
            ",ERR_CD" &
            ",MESSAGE" &
            ",LASTUPDUSER_CD" &
            ",LASTUPD_DT" &
            ",TIME_OUT_FLG" &
            ",INTRODUCTION_CHK" &
            ",PAST_JOB_CD" &
            ",HOUSEHOLDER_NM" &
            ",RELATION_CD" &
            ",LIVE_TOGETHER_STATE_CD" &
            ",BLOOD_TRAN_CHK_CD" &
            ",DRINKING_CHK" &
            ",SMOKING_CHK" &
            ",SMOKING_COUNT" &
            ",SMOKING_START_AGE" &
            ",SMOKING_END_AGE" &
            ",SMOKING_AGE" &
            ",PREGNANCY_CHK" &
            ",PREGNANCY_COUNT" &
            ",CB_CHK" &
            ",CB_COUNT" &
            ",MENARCHE_AGE" &
            ",MENOPAUSE_AGE" &
            ",DEATH_REMARKS" &
            ",SPARE02" &
            ",SPARE03" &
            ",SPARE04" &
            ",SPARE05" &
            ",SPARE06" &
            ",SPARE07) " &
            "VALUES( @REG_DT" &
            ",@SERIAL_NO" &
            ",@ERR_FLG" &
            ",@DATA_TYPE" &
            ",@PATIENT_NO" &
            ",@DEPT_CD" &
            ",@HSP_DT" &
            ",@READMISSION_FLG" &
            ",@HSP_AIM_CD" &
            ",@HSP_FORM_CD" &
            ",@INTRODUCED_CD" &
            ",@INTRODUCED_NM" &
            ",@INTRODUCED_DOCTOR_NM" &
            ",@REFERENCE_CD" &
            ",@REFERENCE_NM" &
            ",@REFERENCE_DOCTOR_NM" &
            ",@STATURE" &
            ",@WEIGHT" &
            ",@CURRENT_JOB_CD" &
            ",@OTHER_DEPT_CHK" &
            ",@BLOOD_TRAN_CHK" &
            ",@OPE_CHK" &
            ",@DPC_CD" &
            ",@INFECTION1" &
            ",@INFECTION2" &
            ",@INFECTION3" &
            ",@INFECTION4" &
            ",@INFECTION5" &
            ",@INFECTION6" &
            ",@OTHER_INFECTION" &
            ",@ALLERGY1" &
            ",@ALLERGY2" &
            ",@ALLERGY3" &
            ",@ALLERGY4" &
            ",@ALLERGY5" &
            ",@ALLERGY6" &
            ",@OTHER_ALLERGY" &
            ",@LAST_OUT_HSP_DT" &
            ",@LAST_SELF_OTHER_HSP_DIV" &
            ",@REMARKS" &
            ",@DOCTOR_CD1" &
            ",@MAIN_DOCTOR_FLG1" &
            ",@DOCTOR_DIV1" &
            ",@ATTEND_START_DT1" &
            ",@ATTEND_END_DT1" &
            ",@DOCTOR_CD2" &
            ",@MAIN_DOCTOR_FLG2" &
            ",@DOCTOR_DIV2" &
            ",@ATTEND_START_DT2" &
            ",@ATTEND_END_DT2" &
            ",@DOCTOR_CD3" &
            ",@MAIN_DOCTOR_FLG3" &
            ",@DOCTOR_DIV3" &
            ",@ATTEND_START_DT3" &
            ",@ATTEND_END_DT3" &
            ",@DOCTOR_CD4" &
            ",@MAIN_DOCTOR_FLG4" &
            ",@DOCTOR_DIV4" &
            ",@ATTEND_START_DT4" &
            ",@ATTEND_END_DT4" &
            ",@DOCTOR_CD5" &
            ",@MAIN_DOCTOR_FLG5" &
            ",@DOCTOR_DIV5" &
            ",@ATTEND_START_DT5" &
            ",@ATTEND_END_DT5" &
            ",@DOCTOR_CD6" &
            ",@MAIN_DOCTOR_FLG6" &
            ",@DOCTOR_DIV6" &
            ",@ATTEND_START_DT6" &
            ",@ATTEND_END_DT6" &
            ",@DEATH_TIME" &
            ",@AUTOPSY_CHK" &
            ",@AUTOPSY_NO" &
            ",@DEATH_DIV" &
            ",@AFTER_OPE_DEATH_DIV" &
            ",@DEATH_LCT_CD" &
            ",@SUMMARY_RECEIPT_DT" &
            ",@SUMMARY_MAKER_CD" &
            ",@SUMMARY_MNGSTATUS_CD" &
            ",@REG_STATUS_CD" &
            ",@REG_FINISHED_DT" &
            ",@REG_PERSON_CD" &
            ",@PLAN_EMERGENCY_DIV" &
            ",@TAKE_AMBULANCE_CHK" &
            ",@CLINICAL_TRIAL_CHK" &
            ",@HSP_CNL_CD" &
            ",@OUT_HSP_CNL_CD" &
            ",@OUT_HSP_OUTCOME_CD" &
            ",@BLOODTYPE_CD" &
            ",@RH_CD" &
            ",@RECORD_MNGSTATUS_CD" &
            ",@RECORD_RECEIPT_DT" &
            ",@FIRST_DIAGNOSIS_DT" &
            ",@DEATH_DT" &
            ",@HSP_INFECTION_CHK" &
            ",@REMARKS_CH" &
            ",@SAME_DISEASE_LAST_HSP_DT" &
            ",@DISEASE_READMISSION_FLG" &
            ",@SUMMARY_APPROVAL_DT" &
            ",@CONTACT_PATIENT_NM" &
            ",@CONTACT_ZIP_CD" &
            ",@CONTACT_ADDRESS" &
            ",@CONTACT_TELNUMBER" &
            ",@CONTACT_RELATION" &
            ",@REMARKS_HSP" &
            ",@DPC_HSP" &
            ",@HSP_FREEITEM1" &
            ",@HSP_FREEITEM2" &
            ",@HSP_FREEITEM3" &
            ",@HSP_FREEITEM4" &
            ",@HSP_FREEITEM5" &
            ",@HSP_FREEITEM6" &
            ",@RECORD_RECIPIENT_CD" &
            ",@RECORD_KEEPLCT_CD" &
            ",@RECORD_ARG_STATUS_CD" &
            ",@SUMMARY_KEEPLCT_CD" &
            ",@SPARE01" &
            ",@MODULE_CD" &
            ",@ERR_CD" &
            ",@MESSAGE" &
            ",@LASTUPDUSER_CD" &
            ",@LASTUPD_DT" &
            ",@TIME_OUT_FLG" &
            ",@INTRODUCTION_CHK" &
            ",@PAST_JOB_CD" &
            ",@HOUSEHOLDER_NM" &
            ",@RELATION_CD" &
            ",@LIVE_TOGETHER_STATE_CD" &
            ",@BLOOD_TRAN_CHK_CD" &
            ",@DRINKING_CHK" &
            ",@SMOKING_CHK" &
            ",@SMOKING_COUNT" &
            ",@SMOKING_START_AGE" &
            ",@SMOKING_END_AGE" &
            ",@SMOKING_AGE" &
            ",@PREGNANCY_CHK" &
            ",@PREGNANCY_COUNT" &
            ",@CB_CHK" &
            ",@CB_COUNT" &
            ",@MENARCHE_AGE" &
            ",@MENOPAUSE_AGE" &
            ",@DEATH_REMARKS" &
            ",@SPARE02" &
            ",@SPARE03" &
            ",@SPARE04" &
            ",@SPARE05" &
            ",@SPARE06" &
            ",@SPARE07)", False)

            ' The registration time is a date-time parameter; most values below are text even when
            ' they hold dates or numbers.
            pDb.setParam("@REG_DT", clsDB.Enum_dbType.dbDateTime)
            ' The serial number is an integer parameter fed from the text of runProc's 1-based
            ' counter.
            pDb.setParam("@SERIAL_NO", clsDB.Enum_dbType.dbInt)
            ' ERR_FLG is an integer parameter and carries the final flag runProc used to count the
            ' record.
            pDb.setParam("@ERR_FLG", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@DATA_TYPE", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DEPT_CD", clsDB.Enum_dbType.dbNVarChar)
            ' Dates stay text here, so values that failed the date check can still be logged as
            ' read.
            pDb.setParam("@HSP_DT", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@READMISSION_FLG", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_AIM_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_FORM_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@INTRODUCED_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@INTRODUCED_NM", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@INTRODUCED_DOCTOR_NM", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@REFERENCE_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@REFERENCE_NM", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@REFERENCE_DOCTOR_NM", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@STATURE", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@WEIGHT", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@CURRENT_JOB_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OTHER_DEPT_CHK", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@BLOOD_TRAN_CHK", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OPE_CHK", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DPC_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@INFECTION1", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@INFECTION2", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@INFECTION3", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@INFECTION4", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@INFECTION5", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@INFECTION6", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OTHER_INFECTION", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ALLERGY1", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ALLERGY2", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ALLERGY3", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ALLERGY4", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ALLERGY5", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ALLERGY6", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OTHER_ALLERGY", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LAST_OUT_HSP_DT", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LAST_SELF_OTHER_HSP_DIV", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@REMARKS", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DOCTOR_CD1", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MAIN_DOCTOR_FLG1", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DOCTOR_DIV1", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ATTEND_START_DT1", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ATTEND_END_DT1", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DOCTOR_CD2", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MAIN_DOCTOR_FLG2", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DOCTOR_DIV2", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ATTEND_START_DT2", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ATTEND_END_DT2", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DOCTOR_CD3", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MAIN_DOCTOR_FLG3", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DOCTOR_DIV3", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ATTEND_START_DT3", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ATTEND_END_DT3", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DOCTOR_CD4", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MAIN_DOCTOR_FLG4", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DOCTOR_DIV4", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ATTEND_START_DT4", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ATTEND_END_DT4", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DOCTOR_CD5", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MAIN_DOCTOR_FLG5", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DOCTOR_DIV5", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ATTEND_START_DT5", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ATTEND_END_DT5", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DOCTOR_CD6", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MAIN_DOCTOR_FLG6", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DOCTOR_DIV6", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ATTEND_START_DT6", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ATTEND_END_DT6", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DEATH_TIME", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@AUTOPSY_CHK", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@AUTOPSY_NO", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DEATH_DIV", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@AFTER_OPE_DEATH_DIV", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DEATH_LCT_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SUMMARY_RECEIPT_DT", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SUMMARY_MAKER_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SUMMARY_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@REG_STATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@REG_FINISHED_DT", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@REG_PERSON_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PLAN_EMERGENCY_DIV", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TAKE_AMBULANCE_CHK", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@CLINICAL_TRIAL_CHK", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_CNL_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OUT_HSP_CNL_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OUT_HSP_OUTCOME_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@BLOODTYPE_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@RH_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@RECORD_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@RECORD_RECEIPT_DT", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@FIRST_DIAGNOSIS_DT", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DEATH_DT", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_INFECTION_CHK", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@REMARKS_CH", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SAME_DISEASE_LAST_HSP_DT", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DISEASE_READMISSION_FLG", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SUMMARY_APPROVAL_DT", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@CONTACT_PATIENT_NM", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@CONTACT_ZIP_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@CONTACT_ADDRESS", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@CONTACT_TELNUMBER", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@CONTACT_RELATION", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@REMARKS_HSP", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DPC_HSP", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_FREEITEM1", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_FREEITEM2", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_FREEITEM3", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_FREEITEM4", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_FREEITEM5", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_FREEITEM6", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@RECORD_RECIPIENT_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@RECORD_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@RECORD_ARG_STATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SUMMARY_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE01", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MODULE_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ERR_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MESSAGE", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@TIME_OUT_FLG", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@INTRODUCTION_CHK", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PAST_JOB_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HOUSEHOLDER_NM", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@RELATION_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LIVE_TOGETHER_STATE_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@BLOOD_TRAN_CHK_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DRINKING_CHK", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SMOKING_CHK", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SMOKING_COUNT", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SMOKING_START_AGE", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SMOKING_END_AGE", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SMOKING_AGE", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PREGNANCY_CHK", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PREGNANCY_COUNT", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@CB_CHK", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@CB_COUNT", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MENARCHE_AGE", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MENOPAUSE_AGE", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DEATH_REMARKS", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE02", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE03", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE04", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE05", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE06", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE07", clsDB.Enum_dbType.dbNVarChar)


            ' The registration time is taken when the statement is prepared, once per record.
            pDb.setVal("@REG_DT", Date.Now)
            ' SERIAL_NO links the log row to the record's position in the file.
            pDb.setVal("@SERIAL_NO", cliOneCsvData.SERIAL_NO)
            pDb.setVal("@ERR_FLG", cliOneCsvData.ERR_FLG)
            pDb.setVal("@DATA_TYPE", cliOneCsvData.DATA_TYPE)
            pDb.setVal("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
            pDb.setVal("@DEPT_CD", cliOneCsvData.DEPT_CD)
            pDb.setVal("@HSP_DT", cliOneCsvData.HSP_DT)
            pDb.setVal("@READMISSION_FLG", cliOneCsvData.READMISSION_FLG)
            pDb.setVal("@HSP_AIM_CD", cliOneCsvData.HSP_AIM_CD)
            pDb.setVal("@HSP_FORM_CD", cliOneCsvData.HSP_FORM_CD)
            pDb.setVal("@INTRODUCED_CD", cliOneCsvData.INTRODUCED_CD)
            pDb.setVal("@INTRODUCED_NM", cliOneCsvData.INTRODUCED_NM)
            pDb.setVal("@INTRODUCED_DOCTOR_NM", cliOneCsvData.INTRODUCED_DOCTOR_NM)
            pDb.setVal("@REFERENCE_CD", cliOneCsvData.REFERENCE_CD)
            pDb.setVal("@REFERENCE_NM", cliOneCsvData.REFERENCE_NM)
            pDb.setVal("@REFERENCE_DOCTOR_NM", cliOneCsvData.REFERENCE_DOCTOR_NM)
            pDb.setVal("@STATURE", cliOneCsvData.STATURE)
            pDb.setVal("@WEIGHT", cliOneCsvData.WEIGHT)
            pDb.setVal("@CURRENT_JOB_CD", cliOneCsvData.CURRENT_JOB_CD)
            pDb.setVal("@OTHER_DEPT_CHK", cliOneCsvData.OTHER_DEPT_CHK)
            pDb.setVal("@BLOOD_TRAN_CHK", cliOneCsvData.BLOOD_TRAN_CHK)
            pDb.setVal("@OPE_CHK", cliOneCsvData.OPE_CHK)
            pDb.setVal("@DPC_CD", cliOneCsvData.DPC_CD)
            pDb.setVal("@INFECTION1", cliOneCsvData.INFECTION1)
            pDb.setVal("@INFECTION2", cliOneCsvData.INFECTION2)
            pDb.setVal("@INFECTION3", cliOneCsvData.INFECTION3)
            pDb.setVal("@INFECTION4", cliOneCsvData.INFECTION4)
            pDb.setVal("@INFECTION5", cliOneCsvData.INFECTION5)
            pDb.setVal("@INFECTION6", cliOneCsvData.INFECTION6)
            pDb.setVal("@OTHER_INFECTION", cliOneCsvData.OTHER_INFECTION)
            pDb.setVal("@ALLERGY1", cliOneCsvData.ALLERGY1)
            pDb.setVal("@ALLERGY2", cliOneCsvData.ALLERGY2)
            pDb.setVal("@ALLERGY3", cliOneCsvData.ALLERGY3)
            pDb.setVal("@ALLERGY4", cliOneCsvData.ALLERGY4)
            pDb.setVal("@ALLERGY5", cliOneCsvData.ALLERGY5)
            pDb.setVal("@ALLERGY6", cliOneCsvData.ALLERGY6)
            pDb.setVal("@OTHER_ALLERGY", cliOneCsvData.OTHER_ALLERGY)
            pDb.setVal("@LAST_OUT_HSP_DT", cliOneCsvData.LAST_OUT_HSP_DT)
            ' The CSV's SELF_OTHER_HSP_DIV is logged in the LAST_SELF_OTHER_HSP_DIV column.
            pDb.setVal("@LAST_SELF_OTHER_HSP_DIV", cliOneCsvData.SELF_OTHER_HSP_DIV)
            pDb.setVal("@REMARKS", cliOneCsvData.REMARKS)
            pDb.setVal("@DOCTOR_CD1", cliOneCsvData.DOCTOR_CD1)
            pDb.setVal("@MAIN_DOCTOR_FLG1", cliOneCsvData.MAIN_DOCTOR_FLG1)
            pDb.setVal("@DOCTOR_DIV1", cliOneCsvData.DOCTOR_DIV1)
            pDb.setVal("@ATTEND_START_DT1", cliOneCsvData.ATTEND_START_DT1)
            pDb.setVal("@ATTEND_END_DT1", cliOneCsvData.ATTEND_END_DT1)
            pDb.setVal("@DOCTOR_CD2", cliOneCsvData.DOCTOR_CD2)
            pDb.setVal("@MAIN_DOCTOR_FLG2", cliOneCsvData.MAIN_DOCTOR_FLG2)
            pDb.setVal("@DOCTOR_DIV2", cliOneCsvData.DOCTOR_DIV2)
            pDb.setVal("@ATTEND_START_DT2", cliOneCsvData.ATTEND_START_DT2)
            pDb.setVal("@ATTEND_END_DT2", cliOneCsvData.ATTEND_END_DT2)
            pDb.setVal("@DOCTOR_CD3", cliOneCsvData.DOCTOR_CD3)
            pDb.setVal("@MAIN_DOCTOR_FLG3", cliOneCsvData.MAIN_DOCTOR_FLG3)
            pDb.setVal("@DOCTOR_DIV3", cliOneCsvData.DOCTOR_DIV3)
            pDb.setVal("@ATTEND_START_DT3", cliOneCsvData.ATTEND_START_DT3)
            pDb.setVal("@ATTEND_END_DT3", cliOneCsvData.ATTEND_END_DT3)
            pDb.setVal("@DOCTOR_CD4", cliOneCsvData.DOCTOR_CD4)
            pDb.setVal("@MAIN_DOCTOR_FLG4", cliOneCsvData.MAIN_DOCTOR_FLG4)
            pDb.setVal("@DOCTOR_DIV4", cliOneCsvData.DOCTOR_DIV4)
            pDb.setVal("@ATTEND_START_DT4", cliOneCsvData.ATTEND_START_DT4)
            pDb.setVal("@ATTEND_END_DT4", cliOneCsvData.ATTEND_END_DT4)
            pDb.setVal("@DOCTOR_CD5", cliOneCsvData.DOCTOR_CD5)
            pDb.setVal("@MAIN_DOCTOR_FLG5", cliOneCsvData.MAIN_DOCTOR_FLG5)
            pDb.setVal("@DOCTOR_DIV5", cliOneCsvData.DOCTOR_DIV5)
            pDb.setVal("@ATTEND_START_DT5", cliOneCsvData.ATTEND_START_DT5)
            pDb.setVal("@ATTEND_END_DT5", cliOneCsvData.ATTEND_END_DT5)
            pDb.setVal("@DOCTOR_CD6", cliOneCsvData.DOCTOR_CD6)
            pDb.setVal("@MAIN_DOCTOR_FLG6", cliOneCsvData.MAIN_DOCTOR_FLG6)
            pDb.setVal("@DOCTOR_DIV6", cliOneCsvData.DOCTOR_DIV6)
            pDb.setVal("@ATTEND_START_DT6", cliOneCsvData.ATTEND_START_DT6)
            pDb.setVal("@ATTEND_END_DT6", cliOneCsvData.ATTEND_END_DT6)
            pDb.setVal("@DEATH_TIME", cliOneCsvData.DEATH_TIME)
            pDb.setVal("@AUTOPSY_CHK", cliOneCsvData.AUTOPSY_CHK)
            pDb.setVal("@AUTOPSY_NO", cliOneCsvData.AUTOPSY_NO)
            pDb.setVal("@DEATH_DIV", cliOneCsvData.DEATH_DIV)
            pDb.setVal("@AFTER_OPE_DEATH_DIV", cliOneCsvData.AFTER_OPE_DEATH_DIV)
            pDb.setVal("@DEATH_LCT_CD", cliOneCsvData.DEATH_LCT_CD)
            pDb.setVal("@SUMMARY_RECEIPT_DT", cliOneCsvData.SUMMARY_RECEIPT_DT)
            pDb.setVal("@SUMMARY_MAKER_CD", cliOneCsvData.SUMMARY_MAKER_CD)
            pDb.setVal("@SUMMARY_MNGSTATUS_CD", cliOneCsvData.SUMMARY_MNGSTATUS_CD)
            pDb.setVal("@REG_STATUS_CD", cliOneCsvData.REG_STATUS_CD)
            pDb.setVal("@REG_FINISHED_DT", cliOneCsvData.REG_FINISHED_DT)
            pDb.setVal("@REG_PERSON_CD", cliOneCsvData.REG_PERSON_CD)
            pDb.setVal("@PLAN_EMERGENCY_DIV", cliOneCsvData.PLAN_EMERGENCY_DIV)
            pDb.setVal("@TAKE_AMBULANCE_CHK", cliOneCsvData.TAKE_AMBULANCE_CHK)
            pDb.setVal("@CLINICAL_TRIAL_CHK", cliOneCsvData.CLINICAL_TRIAL_CHK)
            pDb.setVal("@HSP_CNL_CD", cliOneCsvData.HSP_CNL_CD)
            ' The discharge channel and outcome are logged from the Evacuation copies, so the log
            ' shows the values as read even when setData blanked the working pair.
            pDb.setVal("@OUT_HSP_CNL_CD", cliOneCsvData.OUT_HSP_CNL_CD_Evacuation)
            pDb.setVal("@OUT_HSP_OUTCOME_CD", cliOneCsvData.OUT_HSP_OUTCOME_CD_Evacuation)
            pDb.setVal("@BLOODTYPE_CD", cliOneCsvData.BLOODTYPE_CD)
            pDb.setVal("@RH_CD", cliOneCsvData.RH_CD)
            pDb.setVal("@RECORD_MNGSTATUS_CD", cliOneCsvData.RECORD_MNGSTATUS_CD)
            pDb.setVal("@RECORD_RECEIPT_DT", cliOneCsvData.RECORD_RECEIPT_DT)
            pDb.setVal("@FIRST_DIAGNOSIS_DT", cliOneCsvData.FIRST_DIAGNOSIS_DT)
            pDb.setVal("@DEATH_DT", cliOneCsvData.DEATH_DT)
            pDb.setVal("@HSP_INFECTION_CHK", cliOneCsvData.HSP_INFECTION_CHK)
            pDb.setVal("@REMARKS_CH", cliOneCsvData.REMARKS_CH)
            pDb.setVal("@SAME_DISEASE_LAST_HSP_DT", cliOneCsvData.SAME_DISEASE_LAST_HSP_DT)
            pDb.setVal("@DISEASE_READMISSION_FLG", cliOneCsvData.DISEASE_READMISSION_FLG)
            pDb.setVal("@SUMMARY_APPROVAL_DT", cliOneCsvData.SUMMARY_APPROVAL_DT)
            pDb.setVal("@CONTACT_PATIENT_NM", cliOneCsvData.CONTACT_PATIENT_NM)
            pDb.setVal("@CONTACT_ZIP_CD", cliOneCsvData.CONTACT_ZIP_CD)
            pDb.setVal("@CONTACT_ADDRESS", cliOneCsvData.CONTACT_ADDRESS)
            pDb.setVal("@CONTACT_TELNUMBER", cliOneCsvData.CONTACT_TELNUMBER)
            pDb.setVal("@CONTACT_RELATION", cliOneCsvData.CONTACT_RELATION)
            pDb.setVal("@REMARKS_HSP", cliOneCsvData.REMARKS_HSP)
            pDb.setVal("@DPC_HSP", cliOneCsvData.DPC_HSP)
            pDb.setVal("@HSP_FREEITEM1", cliOneCsvData.HSP_FREEITEM1)
            pDb.setVal("@HSP_FREEITEM2", cliOneCsvData.HSP_FREEITEM2)
            pDb.setVal("@HSP_FREEITEM3", cliOneCsvData.HSP_FREEITEM3)
            pDb.setVal("@HSP_FREEITEM4", cliOneCsvData.HSP_FREEITEM4)
            pDb.setVal("@HSP_FREEITEM5", cliOneCsvData.HSP_FREEITEM5)
            pDb.setVal("@HSP_FREEITEM6", cliOneCsvData.HSP_FREEITEM6)
            pDb.setVal("@RECORD_RECIPIENT_CD", cliOneCsvData.RECORD_RECIPIENT_CD)
            pDb.setVal("@RECORD_KEEPLCT_CD", cliOneCsvData.RECORD_KEEPLCT_CD)
            pDb.setVal("@RECORD_ARG_STATUS_CD", cliOneCsvData.RECORD_ARG_STATUS_CD)
            pDb.setVal("@SUMMARY_KEEPLCT_CD", cliOneCsvData.SUMMARY_KEEPLCT_CD)
            pDb.setVal("@SPARE01", cliOneCsvData.SPARE01)
            ' MODULE_CD is the form's type name for failed records, as set in runProc.
            pDb.setVal("@MODULE_CD", cliOneCsvData.MODULE_CD)
            pDb.setVal("@ERR_CD", cliOneCsvData.ERR_CD)
            pDb.setVal("@MESSAGE", cliOneCsvData.MESSAGE)
            ' The last-updated user is the form's user ID.
            pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
            pDb.setVal("@LASTUPD_DT", Date.Now)
            pDb.setVal("@TIME_OUT_FLG", cliOneCsvData.TIME_OUT_FLG)
            pDb.setVal("@INTRODUCTION_CHK", cliOneCsvData.INTRODUCTION_CHK)
            pDb.setVal("@PAST_JOB_CD", cliOneCsvData.PAST_JOB_CD)
            pDb.setVal("@HOUSEHOLDER_NM", cliOneCsvData.HOUSEHOLDER_NM)
            pDb.setVal("@RELATION_CD", cliOneCsvData.RELATION_CD)
            pDb.setVal("@LIVE_TOGETHER_STATE_CD", cliOneCsvData.LIVE_TOGETHER_STATE_CD)
            pDb.setVal("@BLOOD_TRAN_CHK_CD", cliOneCsvData.BLOOD_TRAN_CHK_CD)
            pDb.setVal("@DRINKING_CHK", cliOneCsvData.DRINKING_CHK)
            pDb.setVal("@SMOKING_CHK", cliOneCsvData.SMOKING_CHK)
            pDb.setVal("@SMOKING_COUNT", cliOneCsvData.SMOKING_COUNT)
            pDb.setVal("@SMOKING_START_AGE", cliOneCsvData.SMOKING_START_AGE)
            pDb.setVal("@SMOKING_END_AGE", cliOneCsvData.SMOKING_END_AGE)
            pDb.setVal("@SMOKING_AGE", cliOneCsvData.SMOKING_AGE)
            pDb.setVal("@PREGNANCY_CHK", cliOneCsvData.PREGNANCY_CHK)
            pDb.setVal("@PREGNANCY_COUNT", cliOneCsvData.PREGNANCY_COUNT)
            pDb.setVal("@CB_CHK", cliOneCsvData.CB_CHK)
            pDb.setVal("@CB_COUNT", cliOneCsvData.CB_COUNT)
            pDb.setVal("@MENARCHE_AGE", cliOneCsvData.MENARCHE_AGE)
            pDb.setVal("@MENOPAUSE_AGE", cliOneCsvData.MENOPAUSE_AGE)
            pDb.setVal("@DEATH_REMARKS", cliOneCsvData.DEATH_REMARKS)
            pDb.setVal("@SPARE02", cliOneCsvData.SPARE02)
            pDb.setVal("@SPARE03", cliOneCsvData.SPARE03)
            pDb.setVal("@SPARE04", cliOneCsvData.SPARE04)
            pDb.setVal("@SPARE05", cliOneCsvData.SPARE05)
            pDb.setVal("@SPARE06", cliOneCsvData.SPARE06)
            pDb.setVal("@SPARE07", cliOneCsvData.SPARE07)

            ' Sent without the False argument the other statements here use; it runs after runProc
            ' has finished the record's update transaction.
            pDb.execNonQuery()

        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
