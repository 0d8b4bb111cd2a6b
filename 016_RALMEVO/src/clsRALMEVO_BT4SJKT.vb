' Imports one surgery-link CSV file row by row, turning each row into an import-log record and,
' for rows that pass checks, into a surgery, test or care update written to the database. runProc
' drives the loop. It parses each row by field count, validates it with chkCSV, picks an update
' object by the row's INFO_DIV, fills it through setData and applies it through exeSQL. Every row,
' good or bad, ends with one import-log write through setSqlParam_MTT_IMP_LOG. Progress goes to
' the form through a delegate, and the final normal, error and processed counts come back in a
' clsThread.
Option Explicit On

Imports TELREMEX.clsSysMst


Partial Public Class clsRALMEVO_BT4SJKT : Inherits clsRALMEVO_BT4

    ''' <summary>
    ''' コンストラクタ(override)
    ''' </summary>
    ''' <param name="cliRALMEVO010F010">バックグラウンド処理画面へのクラス(UI)</param>
    ''' <param name="csvFileName">取込ファイルのフルバス(取込ファイルを配置する)</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal cliRALMEVO010F010 As RALMEVO010F010, ByVal csvFileName As String)
        ' All setup is left to the base constructor; the form and file path passed here are what
        ' runProc later reads as cliRALMEVO010F010 and Me.csvFileName.
        MyBase.New(cliRALMEVO010F010, csvFileName)

    End Sub

    ''' <summary>
    ''' 手術連携  本体
    ''' </summary>
    ''' <returns>処理状況</returns>
    ''' <remarks></remarks>
    Public Function runProc() As clsThread

        logEx(logLevel.NRM, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod().Name,
                              "システム連携", "手術連携",
                              "【手術】連携処理 Start")

        ' Typed as Object because it holds whichever of the three update classes the current row
        ' needs; it is reset to Nothing after each row.
        Dim oneSurgeryData As Object = Nothing
        ' cntAll is the expected total taken from the form label, while cntSET counts the rows
        ' actually read and doubles as each row's serial number.
        Dim cntAll As Long = 0
        Dim cntNOR As Long = 0
        Dim cntERR As Long = 0
        Dim cntSET As Integer = 0

        ' The catch only rethrows, so any failure aborts the whole import after the Using blocks
        ' have disposed the database, the log object and the parser.
        Try

            '--------------------
            '総取込件数Get
            '--------------------
            cntAll = CType(cliRALMEVO010F010.lbl055RALMEVO010F010.Text, Integer)

            ''--------------------
            ''ログ書き込み数決定
            ''--------------------
            CST_MOD_CNT = getModCount(cntAll)

            'Delegate設定
            Dim cntSET_Delegate As New RALMEVO010F010.CntSet_Delegate(AddressOf cliRALMEVO010F010.CntSet)

            ' Carries the final counts back to the caller; it is only filled after the loop
            ' finishes.
            Dim ctlThread As New clsThread()

            Using cliDB As New TELREMEX.clsDB(ctlConfigData, False)

                'クラス初期化
                Using cliClsMTT_IMP_LOG As New clsRALMEVO_MTT_IMP_LOG_OPE
                    Using cliclsCSV As New BRIVIVEL.clsCSV(Me.csvFileName)
                        ' The nested Using blocks keep the database connection and the parser open
                        ' across the whole file and close them in reverse order on normal exit or
                        ' exception.
                        Using oCSV As Microsoft.VisualBasic.FileIO.TextFieldParser = cliclsCSV.getCSV()
                            Dim chklen As Integer
                            While Not oCSV.EndOfData

                                ' Incremented before reading, so the first row gets serial 1 and
                                ' rows that fail to parse still get a number.
                                cntSET += 1
                                'オブジェットクリア
                                cliClsMTT_IMP_LOG.clear()
                                Dim oneRowData() As String

                                '1行読込
                                Try
                                    oneRowData = oCSV.ReadFields

                                    ' The field count selects the layout: 35 or 55 fields go to
                                    ' setV3Cls, 60 go to setV4Cls, and any other count, e.g. 40,
                                    ' flags the row with E0026 without further checks.
                                    chklen = oneRowData.Length
                                    'データの形式が違っていれば、エラーログへ
                                    Select Case chklen
                                        Case 55, 35
                                            setV3Cls(oneRowData, cliClsMTT_IMP_LOG)
                                        Case 60
                                            setV4Cls(oneRowData, cliClsMTT_IMP_LOG)
                                        Case Else

                                            cliClsMTT_IMP_LOG.ERR_FLG = cstERR_FLG_ERR
                                            cliClsMTT_IMP_LOG.ERR_CD = "E0026"
                                            cliClsMTT_IMP_LOG.MESSAGE = cliClsMsg.getMessage(cliClsMTT_IMP_LOG.ERR_CD)

                                    End Select

                                Catch excpt As Microsoft.VisualBasic.FileIO.MalformedLineException

                                    ' A line the parser cannot split, such as one with an unclosed
                                    ' quote, is recorded as error E0035 instead of stopping the
                                    ' import.
                                    cliClsMTT_IMP_LOG.ERR_FLG = cstERR_FLG_ERR
                                    cliClsMTT_IMP_LOG.ERR_CD = "E0035"
                                    cliClsMTT_IMP_LOG.MESSAGE = cliClsMsg.getMessage(cliClsMTT_IMP_LOG.ERR_CD, New String() {"データの形式"})

                                End Try

                                '手術オブジェット
                                cliClsMTT_IMP_LOG.SERIAL_NO = cntSET.ToString

                                'データの形式が違っていれば、エラーログへ
                                If cliClsMTT_IMP_LOG.ERR_FLG = cstERR_FLG_ERR Then
                                Else
                                    ' chkCSV only runs for rows not already flagged, so a row that
                                    ' failed parsing never reaches validation or the database
                                    ' update.
                                    If chkCSV(cliClsMTT_IMP_LOG) = True Then
                                        'エラーでなければ更新用のオブジェクトにデータセット
                                        Try
                                            ' For an INFO_DIV other than S, K or T no object is
                                            ' created and oneSurgeryData stays Nothing. setData
                                            ' then returns True, so exeSQL is still called for
                                            ' that row.
                                            Select Case cliClsMTT_IMP_LOG.INFO_DIV
                                                Case "S"
                                                    oneSurgeryData = New clsRALMEVO_LORRIRIA_OPE
                                                Case "K"
                                                    oneSurgeryData = New clsRALMEVO_LORRIRIA_TEST
                                                Case "T"
                                                    oneSurgeryData = New clsRALMEVO_LORRIRIA_CARE
                                            End Select

                                            ' When setData returns False nothing is executed and
                                            ' ERR_FLG is not changed here, so whether the row
                                            ' counts as an error depends on what setData left in
                                            ' the log record.
                                            If setData(cliDB, cliClsMTT_IMP_LOG, oneSurgeryData) = False Then
                                                'データ整合性ｴﾗｰ
                                            Else
                                                ' Only eExecute leaves the row's flag as it is; any
                                                ' other result marks the row as an error.
                                                Select Case exeSQL(cliDB, cliClsMTT_IMP_LOG, oneSurgeryData)
                                                    Case Enum_ExeReturnFlg.eExecute
                                                    Case Else
                                                        cliClsMTT_IMP_LOG.ERR_FLG = cstERR_FLG_ERR
                                                End Select
                                            End If

                                        Finally
                                            ' Because the variable is typed Object, each concrete
                                            ' type is matched and cast to reach its Dispose. The
                                            ' Finally frees the object even when setData or exeSQL
                                            ' throws.
                                            If oneSurgeryData IsNot Nothing Then
                                                Select Case True
                                                    Case TypeOf oneSurgeryData Is clsRALMEVO_LORRIRIA_OPE
                                                        DirectCast(oneSurgeryData, clsRALMEVO_LORRIRIA_OPE).Dispose()
                                                    Case TypeOf oneSurgeryData Is clsRALMEVO_LORRIRIA_TEST
                                                        DirectCast(oneSurgeryData, clsRALMEVO_LORRIRIA_TEST).Dispose()
                                                    Case TypeOf oneSurgeryData Is clsRALMEVO_LORRIRIA_CARE
                                                        DirectCast(oneSurgeryData, clsRALMEVO_LORRIRIA_CARE).Dispose()
                                                End Select
                                            End If
                                            oneSurgeryData = Nothing
                                        End Try
                                    End If
                                End If


                                ' Any flag other than cstERR_FLG_CORRECT counts as an error,
                                ' including flags set inside chkCSV or setData.
                                If cliClsMTT_IMP_LOG.ERR_FLG = cstERR_FLG_CORRECT Then
                                    cntNOR += 1

                                Else
                                    cntERR += 1

                                    'OPECD存在しない場合（INSERTしないため）、
                                    'モジュールCD埋め込みに切り替え
                                    cliClsMTT_IMP_LOG.MODULE_CD = GetType(RALMEVO010F010).Name
                                End If

                                '最後にＤＢへ書き込み
                                setSqlParam_MTT_IMP_LOG(cliDB, cliClsMTT_IMP_LOG)

                                '↓処理完了件数
                                If cntSET Mod CST_MOD_CNT = 0 OrElse cntSET = cntAll Then
                                    ' BeginInvoke queues CntSet on the form's UI thread without
                                    ' waiting. Updates go out every CST_MOD_CNT rows and on the
                                    ' row equal to cntAll; e.g. with CST_MOD_CNT 100 and cntAll
                                    ' 250, rows 100, 200 and 250 trigger an update. If the file
                                    ' holds a different number of rows than the label says, only
                                    ' the Mod rule applies.
                                    cliRALMEVO010F010.BeginInvoke(cntSET_Delegate, _
                                                              RALMEVO010F010.Enum_RENKEI_SYORI.eOPE, _
                                                              False, _
                                                              cntAll, _
                                                              cntNOR, _
                                                              cntERR, _
                                                              cntSET)
                                End If

                            End While

                            ' The summary uses logLevel.ERR even though it is written on every
                            ' run, not only when errors occur.
                            logEx(logLevel.ERR, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod().Name,
                                  "ｼｽﾃﾑ管理", "ｼｽﾃﾑ連携",
                                  String.Format("手術，読込件数({0}) 正常件数({1}) ｴﾗｰ件数({2})", cntAll, cntNOR, cntERR))

                            ' ProcessCount is cntSET, the rows actually read, which can differ
                            ' from cntAll.
                            ctlThread.NormalCount = cntNOR
                            ctlThread.ErrorCount = cntERR
                            ctlThread.ProcessCount = cntSET
                        End Using  'cliclsCSV.getCSVして生成したオブジェクトを廃棄
                    End Using 'クラス内定義  
                End Using 'クラス内定義

            End Using

            Return ctlThread

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' Routes one validated row to setDataOpe, setDataTest or setDataCare by INFO_DIV and returns
    ''' that result. The DirectCast matches because runProc built cliSJKTData from the same
    ''' INFO_DIV; any other INFO_DIV returns True with no check.
    ''' </summary>
    Private Function setData(ByVal pDb As TELREMEX.clsDB,
                             ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_OPE,
                             ByVal cliSJKTData As Object) As Boolean

        logEx(logLevel.NRM, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod().Name,
              "システム連携", "手術連携",
              "【手術】DB内データと整合性チェック + 更新用領域にセット Start")

        Try

            Select Case cliOneCsvData.INFO_DIV
                Case "S"
                    Return setDataOpe(pDb, cliOneCsvData, DirectCast(cliSJKTData, clsRALMEVO_LORRIRIA_OPE))
                Case "K"
                    Return setDataTest(pDb, cliOneCsvData, DirectCast(cliSJKTData, clsRALMEVO_LORRIRIA_TEST))
                Case "T"
                    Return setDataCare(pDb, cliOneCsvData, DirectCast(cliSJKTData, clsRALMEVO_LORRIRIA_CARE))
                Case Else
                    Return True
            End Select

        Catch ex As Exception
            ' Rethrows unchanged, so runProc's per-row Finally still disposes the update object.
            Throw

        End Try

    End Function

End Class
