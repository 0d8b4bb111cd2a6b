''' <summary>
''' Imports one CSV file of management-item detail records into LTI_MNGITEMINFO and writes one
''' outcome row per record to LTT_IMP_LOG_MNGITEMINFO. runProc drives each record along a fixed
''' path: TextFieldParser splits the line, setV4Cls maps a 30-field record onto a shared
''' clsRALMEVO_MTT_IMP_LOG_L_MNGITEMINFO object, chkCSV checks it against the dtLTM_MNGITEM_ALL
''' master table and the database, setData inserts it in its own transaction, and
''' setSqlParam_MTT_IMP_LOG logs it. One record object and one clsDB connection are reused for every
''' record, so the error flag, code and message travel from step to step on that object. The status
''' master helper is created in runProc, so setV4Cls depends on runProc having started. The outcome
''' totals go back in a clsThread.
''' </summary>
Public Class clsRALMEVO_BT4LKSDS0
    Inherits clsRALMEVO_BT4

    ''' <summary>
    ''' Product name passed to every logEx call in this class.
    ''' </summary>
    Public Const CST_PRD_NM As String = "ｼｽﾃﾑ連携"
    ''' <summary>
    ''' Function name passed to every logEx call in this class.
    ''' </summary>
    Public Const CST_FNC_NM As String = "ｼｽﾃﾑ連携  貸出管理"
    ''' <summary>
    ''' Paths of CSV files; runProc reads only the entry at Index.
    ''' </summary>
    Private csvFileNames() As String

    ''' <summary>
    ''' Position in csvFileNames of the one file this instance imports.
    ''' </summary>
    Private Index As Integer
    ''' <summary>
    ''' Management-item master rows supplied by the caller. chkCSV looks up the record's item code
    ''' here and reads that row's division title and text-type columns and the DATE1, DATE2 and
    ''' BYOREKINO required flags.
    ''' </summary>
    Private dtLTM_MNGITEM_ALL As DataTable

    ''' <summary>
    ''' Status master helper that supplies a default status code when the CSV leaves it blank; it
    ''' stays Nothing until runProc creates it.
    ''' </summary>
    Private cliLTM_MNGITEMMNGSTATUS As BRIVIVEL.clsLTM_MNGITEMMNGSTATUS

#Region "定数"
    Private Enum ENUM_CSV_CNT
        ''' <summary>
        ''' Exact field count a record must have. runProc flags any other count as E0026, and
        ''' setV4Cls copies only fields 0 to 24 of the 30.
        ''' </summary>
        V4 = 30 '明細項目

    End Enum
#End Region

    ''' <summary>
    ''' Stores the file list, the index and the master table without reading or checking them, so a
    ''' bad index or a Nothing table only shows up later in runProc or chkCSV.
    ''' </summary>
    Public Sub New(ByVal cliRALMEVO030F010 As RALMEVO030F010, ByVal csvFileNames() As String, _
                ByVal pIdx As Integer, ByVal pdtLTM_MNGITEM_ALL As DataTable)
        ' The form object goes to the base constructor; methods here reach it as cliRALMEVO030F010
        ' for the user ID and for ErrorProc.
        MyBase.new(cliRALMEVO030F010)

        Me.csvFileNames = csvFileNames

        Index = pIdx

        dtLTM_MNGITEM_ALL = pdtLTM_MNGITEM_ALL

    End Sub
    ''' <summary>
    ''' データ登録
    ''' </summary>
    ''' <param name="pDb">DBクラス</param>
    ''' <param name="cliOneCsvData">CSV情報クラス</param>
    ''' <remarks></remarks>
    Private Sub setData(ByVal pDb As TELREMEX.clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_L_MNGITEMINFO)
        ' Inserts one checked record inside its own transaction, so each record commits or rolls
        ' back alone. An SQL error is rolled back, reported through ErrorProc and turned into an
        ' error flag on the record, which lets runProc count it and move on to the next record.
        ' Any other exception is rolled back and rethrown, which ends runProc's loop.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
        CST_PRD_NM, CST_FNC_NM, "【管理物明細情報】データ登録処理 Start")

        Dim i As Integer = 0
        Dim ws_dbIsTran As Boolean = False

        Try
            Try
                ' Both catch blocks ask statTran before rolling back, so a rollback is attempted
                ' only while a transaction is actually open.
                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

                ' SERIAL_NO is numbered per patient and item code inside the INSERT itself. With
                ' rows 1 and 2 already present for that pair, the new row gets 3. With no rows,
                ' MAX returns NULL and ISNULL turns it into 1.
                pDb.setSQL(" INSERT INTO LTI_MNGITEMINFO ( " _
                            & "PATIENT_NO" _
                            & ", MNGITEM_CD" _
                            & ", SERIAL_NO" _
                            & ", BYOREKI_NO" _
                            & ", DIV1_CD" _
                            & ", DIV2_CD" _
                            & ", FIRSTRECEIVING_DT" _
                            & ", LASTRECEIVING_DT" _
                            & ", RECIPIENT_CD" _
                            & ", KEEPLCT_CD" _
                            & ", MNGSTATUS_CD" _
                            & ", REMARKS" _
                            & ", DATE1" _
                            & ", DATE2" _
                            & ", DOCTOR_CD" _
                            & ", MNGITEMCMB1" _
                            & ", MNGITEMCMB2" _
                            & ", MNGITEMTEXT1" _
                            & ", MNGITEMTEXT2" _
                            & ", MNGITEMCHK1" _
                            & ", MNGITEMCHK2" _
                            & ", MNGITEMCHK3" _
                            & ", MNGITEMCHK4" _
                            & ", VOLUMEKEY" _
                            & ", PERM_PRESERV_FLG" _
                            & ", LASTUPDUSER_CD" _
                            & ", LASTUPD_DT" _
                            & ") VALUES (" _
                            & "@PATIENT_NO" _
                            & ",@MNGITEM_CD" _
                            & ",(" _
                            & "  SELECT ISNULL(MAX(SERIAL_NO) + 1, 1) AS SERIAL_NO" _
                            & "   FROM LTI_MNGITEMINFO" _
                            & "  WHERE PATIENT_NO = @PATIENT_NO AND MNGITEM_CD = @MNGITEM_CD" _
                            & ")" _
                            & ",@BYOREKI_NO" _
                            & ",@DIV1_CD" _
                            & ",@DIV2_CD" _
                            & ",@FIRSTRECEIVING_DT" _
                            & ",@LASTRECEIVING_DT" _
                            & ",@RECIPIENT_CD" _
                            & ",@KEEPLCT_CD" _
                            & ",@MNGSTATUS_CD" _
                            & ",@REMARKS" _
                            & ",@DATE1" _
                            & ",@DATE2" _
                            & ",@DOCTOR_CD" _
                            & ",@MNGITEMCMB1" _
                            & ",@MNGITEMCMB2" _
                            & ",@MNGITEMTEXT1" _
                            & ",@MNGITEMTEXT2" _
                            & ",@MNGITEMCHK1" _
                            & ",@MNGITEMCHK2" _
                            & ",@MNGITEMCHK3" _
                            & ",@MNGITEMCHK4" _
                            & ",@VOLUMEKEY" _
                            & ",@PERM_PRESERV_FLG" _
                            & ",@LASTUPDUSER_CD" _
                            & ",@LASTUPD_DT" _
                            & ")", False)
                ' Every parameter here, including the dates and the check flags, is declared
                ' NVarChar, so all values are bound as text.
                pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@BYOREKI_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@DIV1_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@DIV2_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@FIRSTRECEIVING_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@LASTRECEIVING_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@RECIPIENT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@KEEPLCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@REMARKS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@DATE1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@DATE2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@DOCTOR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@MNGITEMCMB1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@MNGITEMCMB2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@MNGITEMTEXT1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@MNGITEMTEXT2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@MNGITEMCHK1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@MNGITEMCHK2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@MNGITEMCHK3", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@MNGITEMCHK4", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@VOLUMEKEY", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@PERM_PRESERV_FLG", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                ' Values come from the mapped record. BYOREKI_NO and VOLUMEKEY are bound early
                ' here but sit at CSV positions 12 and 5, as setV4Cls shows.
                pDb.setVal("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
                pDb.setVal("@MNGITEM_CD", cliOneCsvData.MNGITEM_CD)
                pDb.setVal("@BYOREKI_NO", cliOneCsvData.BYOREKI_NO)
                pDb.setVal("@DIV1_CD", cliOneCsvData.DIV1_CD)
                pDb.setVal("@DIV2_CD", cliOneCsvData.DIV2_CD)
                pDb.setVal("@FIRSTRECEIVING_DT", cliOneCsvData.FIRSTRECEIVING_DT)
                pDb.setVal("@LASTRECEIVING_DT", cliOneCsvData.LASTRECEIVING_DT)
                pDb.setVal("@RECIPIENT_CD", cliOneCsvData.RECIPIENT_CD)
                pDb.setVal("@KEEPLCT_CD", cliOneCsvData.KEEPLCT_CD)
                pDb.setVal("@MNGSTATUS_CD", cliOneCsvData.MNGSTATUS_CD)
                pDb.setVal("@REMARKS", cliOneCsvData.REMARKS)
                pDb.setVal("@DATE1", cliOneCsvData.DATE1)
                pDb.setVal("@DATE2", cliOneCsvData.DATE2)
                pDb.setVal("@DOCTOR_CD", cliOneCsvData.DOCTOR_CD)
                pDb.setVal("@MNGITEMCMB1", cliOneCsvData.MNGITEMCMB1)
                pDb.setVal("@MNGITEMCMB2", cliOneCsvData.MNGITEMCMB2)
                pDb.setVal("@MNGITEMTEXT1", cliOneCsvData.MNGITEMTEXT1)
                pDb.setVal("@MNGITEMTEXT2", cliOneCsvData.MNGITEMTEXT2)
                ' Only in this insert do the four check fields pass through changeFlg. The log row
                ' keeps the raw "0"/"1" text read from the CSV.
                pDb.setVal("@MNGITEMCHK1", changeFlg(cliOneCsvData.MNGITEMCHK1))
                pDb.setVal("@MNGITEMCHK2", changeFlg(cliOneCsvData.MNGITEMCHK2))
                pDb.setVal("@MNGITEMCHK3", changeFlg(cliOneCsvData.MNGITEMCHK3))
                pDb.setVal("@MNGITEMCHK4", changeFlg(cliOneCsvData.MNGITEMCHK4))
                pDb.setVal("@VOLUMEKEY", cliOneCsvData.VOLUMEKEY)
                pDb.setVal("@PERM_PRESERV_FLG", cliOneCsvData.PERM_PRESERV_FLG)
                ' The last-update user comes from the form object, never from the CSV.
                pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO030F010._userID)
                pDb.setVal("@LASTUPD_DT", Date.Now)

                pDb.execNonQuery(False)

                ' The commit is reached only if execNonQuery succeeds; otherwise control jumps to
                ' one of the catch blocks below.
                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

            Catch ex As SqlClient.SqlException
                ws_dbIsTran = pDb.statTran()
                If ws_dbIsTran = True Then
                    pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                End If

                cliRALMEVO030F010.ErrorProc(ex, True)

                ' With the error flag set, runProc counts this record in errCnt and logs it with
                ' MODULE_CD, instead of counting it as normal.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR

            Catch ex As Exception
                ws_dbIsTran = pDb.statTran()
                If ws_dbIsTran = True Then
                    pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                End If
                ' Non-SQL failures are not recorded on the record. They leave setData and runProc,
                ' so no log row is written for this record and the remaining lines are not read.
                Throw
            End Try

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' CSVデータをV4用クラスに設定
    ''' </summary>
    ''' <param name="oneCsv">１レコードのCSVデータ</param>
    ''' <param name="cliOneCsvData">CSV情報クラス</param>
    ''' <remarks></remarks>
    Private Sub setV4Cls(ByVal oneCsv() As String, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_L_MNGITEMINFO)
        ' Cleans the raw fields and copies them by position onto the record object. The array is
        ' changed in place, so the caller's oneCsv holds the cleaned values afterwards.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
        CST_PRD_NM, CST_FNC_NM, "【管理物明細情報】V4レイアウト変換 Start")

        Try

            For i As Integer = 0 To UBound(oneCsv)
                ' Null characters become spaces first, so the RTrim below also strips trailing
                ' null padding. Leading spaces are kept and count toward the length checks later.
                oneCsv(i) = oneCsv(i).Replace(ControlChars.NullChar, " "c)
                oneCsv(i) = RTrim(oneCsv(i))
            Next

            ' clear is called again here even though runProc already called it before ReadFields.
            cliOneCsvData.clear()
            ' The positions here set the order that chkCSV's lst, getItemName and setInputDisit
            ' all follow. Position 0 is the data type, 3 and 4 the divisions, 5 VOLUMEKEY, 6 and 7
            ' the receiving dates, 13 and 14 DATE1 and DATE2, and 21 to 24 the checks.
            cliOneCsvData.DATATYPE = oneCsv(0)
            cliOneCsvData.PATIENT_NO = oneCsv(1)
            cliOneCsvData.MNGITEM_CD = oneCsv(2)
            cliOneCsvData.DIV1_CD = oneCsv(3)
            cliOneCsvData.DIV2_CD = oneCsv(4)
            cliOneCsvData.VOLUMEKEY = oneCsv(5)
            cliOneCsvData.FIRSTRECEIVING_DT = oneCsv(6)
            cliOneCsvData.LASTRECEIVING_DT = oneCsv(7)
            cliOneCsvData.RECIPIENT_CD = oneCsv(8)
            cliOneCsvData.KEEPLCT_CD = oneCsv(9)

            ' Trimming ran first, so a status field holding only blanks counts as empty and
            ' receives the item's default import status. That lookup uses MNGITEM_CD before chkCSV
            ' has checked it. If the default also comes back empty, chkCSV later rejects the
            ' record with E0001.
            If String.IsNullOrEmpty(oneCsv(10)) Then
                cliOneCsvData.MNGSTATUS_CD = cliLTM_MNGITEMMNGSTATUS.getDefaultMngStatus_Cd(cliOneCsvData.MNGITEM_CD, TELREMEX.clsConst.Enum_MngItemStat_Fix3.Imp)
            Else
                cliOneCsvData.MNGSTATUS_CD = oneCsv(10)
            End If

            cliOneCsvData.PERM_PRESERV_FLG = oneCsv(11)
            cliOneCsvData.BYOREKI_NO = oneCsv(12)
            cliOneCsvData.DATE1 = oneCsv(13)
            cliOneCsvData.DATE2 = oneCsv(14)
            cliOneCsvData.DOCTOR_CD = oneCsv(15)
            cliOneCsvData.MNGITEMCMB1 = oneCsv(16)
            cliOneCsvData.MNGITEMCMB2 = oneCsv(17)
            cliOneCsvData.MNGITEMTEXT1 = oneCsv(18)
            cliOneCsvData.MNGITEMTEXT2 = oneCsv(19)
            ' Field 20 goes to REMARKS. getItemName labels this position テキスト３, and the log stores
            ' it in MNGITEMTEXT3.
            cliOneCsvData.REMARKS = oneCsv(20)
            cliOneCsvData.MNGITEMCHK1 = oneCsv(21)
            cliOneCsvData.MNGITEMCHK2 = oneCsv(22)
            cliOneCsvData.MNGITEMCHK3 = oneCsv(23)
            ' Fields 25 to 29 are counted by the field-count rule but are not copied anywhere.
            cliOneCsvData.MNGITEMCHK4 = oneCsv(24)

            ' The spare values are always blanked, so the SPARE01–05 log columns receive empty
            ' strings for mapped records.
            cliOneCsvData.YOBI1 = String.Empty
            cliOneCsvData.YOBI2 = String.Empty
            cliOneCsvData.YOBI3 = String.Empty
            cliOneCsvData.YOBI4 = String.Empty
            cliOneCsvData.YOBI5 = String.Empty

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Checks one mapped record and returns True only when it may be inserted as new. On the first
    ''' failure it stores the flag, code and message on the record and returns False. The checks run
    ''' in a fixed order: field lengths, per-field rules, division date formats, existence of basic
    ''' info, item-specific required fields, status code, receiving-date order, parent volume row,
    ''' and finally the duplicate match. Only the duplicate match sets flag "2" instead of
    ''' cstERR_FLG_ERR.
    ''' </summary>
    Private Function chkCSV(ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_L_MNGITEMINFO, ByVal pDb As TELREMEX.clsDB) As Boolean
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            CST_PRD_NM, CST_FNC_NM, "【管理物明細情報】CSVチェック処理 Start")

        Dim validCharPatNo() As Char
        Dim inputDisits As List(Of Integer) = Nothing
        ' Row index of the item code in dtLTM_MNGITEM_ALL. It is set at loop position 2 and used
        ' by every check after the loop. It is always valid there, because a -1 result returns
        ' before the loop ends.
        Dim mngItemIdx As Integer = -1
        Dim lst As List(Of String) = Nothing
        Dim itemName As List(Of String)
        Try
            Dim flgChk As Boolean

            lst = New List(Of String)

            'Key項目チェック
            Dim kai As Char() = {"A"c}
            ' Only "A" is passed to chkCsvDATA_TYPE as the allowed data-type character.
            validCharPatNo = kai

            ' This list mirrors setV4Cls's CSV order, so index i in lst, in itemName and in the
            ' length list all refer to the same field. Reordering one of them without the others
            ' would misalign the length checks and the position cases below.
            lst.Add(cliOneCsvData.DATATYPE)
            lst.Add(cliOneCsvData.PATIENT_NO)
            lst.Add(cliOneCsvData.MNGITEM_CD)
            lst.Add(cliOneCsvData.DIV1_CD)
            lst.Add(cliOneCsvData.DIV2_CD)
            lst.Add(cliOneCsvData.VOLUMEKEY)
            lst.Add(cliOneCsvData.FIRSTRECEIVING_DT)
            lst.Add(cliOneCsvData.LASTRECEIVING_DT)
            lst.Add(cliOneCsvData.RECIPIENT_CD)
            lst.Add(cliOneCsvData.KEEPLCT_CD)
            lst.Add(cliOneCsvData.MNGSTATUS_CD)
            lst.Add(cliOneCsvData.PERM_PRESERV_FLG)
            lst.Add(cliOneCsvData.BYOREKI_NO)
            lst.Add(cliOneCsvData.DATE1)
            lst.Add(cliOneCsvData.DATE2)
            lst.Add(cliOneCsvData.DOCTOR_CD)
            lst.Add(cliOneCsvData.MNGITEMCMB1)
            lst.Add(cliOneCsvData.MNGITEMCMB2)
            lst.Add(cliOneCsvData.MNGITEMTEXT1)
            lst.Add(cliOneCsvData.MNGITEMTEXT2)
            lst.Add(cliOneCsvData.REMARKS)
            lst.Add(cliOneCsvData.MNGITEMCHK1)
            lst.Add(cliOneCsvData.MNGITEMCHK2)
            lst.Add(cliOneCsvData.MNGITEMCHK3)
            lst.Add(cliOneCsvData.MNGITEMCHK4)

            '項目名称を取得する
            itemName = getItemName()

            '桁数定義をセット
            inputDisits = setInputDisit()

            '入力桁数チェック
            If Not chkCsvDisit(lst, inputDisits, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE, itemName) Then
                ' Lengths are checked for every field before any content rule. An overlong
                ' required field therefore reports a length error, not a format error.
                Return False
            End If

            flgChk = False
            '項目単位チェックループ
            For i As Integer = 0 To lst.Count - 1
                ' Positions 0 to 2 (data type, patient number, item code) are required here. Some
                ' later fields become required after the loop, depending on the master row's
                ' flags.
                flgChk = False
                Select Case i
                    Case 0, 1, 2
                        flgChk = True
                    Case Else
                        flgChk = False
                End Select

                '必須チェック(データ種別、患者番号、管理物コード)
                If flgChk Then
                    If Not chkCsvRequiredItem(lst(i), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) Then
                        Return False
                    End If
                End If

                '項目単位単位チェック
                Select Case i

                    Case 0 'データ種別
                        If Not chkCsvDATA_TYPE(lst(i), validCharPatNo, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) Then
                            Return False
                        End If

                    Case 1 '患者番号
                        If Not chkCsvPATIENT_NO(lst(i), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) Then
                            Return False
                        End If

                    Case 2 '管理物コード
                        ' chkCsvMNGITEM_CD returns the matching row index in the master table, or
                        ' -1 after it has filled in the error fields.
                        mngItemIdx = chkCsvMNGITEM_CD(dtLTM_MNGITEM_ALL, lst(i), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE)
                        If mngItemIdx = -1 Then
                            Return False
                        End If

                    ' These dates are only format-checked here; the order of the two receiving
                    ' dates is checked after the loop.
                    Case 6, 7, 13, 14 '初回受領日、最終受領日、日付１、日付２
                        If Not chkCsvDate(lst(i), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) Then
                            Return False
                        End If

                    Case 21 To 24

                        ' A check field must be exactly "0" or "1". An empty value falls into Case
                        ' Else and fails, so all four checks must be present.
                        Select Case lst(i)
                            Case "0", "1"
                                'OK
                            Case Else
                                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                                cliOneCsvData.ERR_CD = "E0030"
                                ' The offending value is appended in brackets; for example, a
                                ' value of "Y" ends the message with "[Y]".
                                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"チェック項目", "対象外のデータ", Nothing}) & "[" & lst(i) & "]"
                                Return False
                        End Select

                End Select
            Next

            '項目間チェック---------------------------------------------------

            'Mad652 区分１・２の日付チェック
            'Mad652 区分が日付フォーマットのときは、正しい入力かチェック
            If Not String.IsNullOrEmpty(dtLTM_MNGITEM_ALL.Rows(mngItemIdx)("DIV1TITLE").ToString) Then
                ' DIV1_CD is date-checked only when the matched item has a DIV1 title and marks
                ' DIV1 as date-type text; otherwise any text within its length passes.
                If dtLTM_MNGITEM_ALL.Rows(mngItemIdx)("DIV1TEXT_FLG").ToString = CStr(TELREMEX.clsConst.Enum_DivType_Flg.Date_Type) Then
                    ' chkCsvDate compares it as a date, so "1868/10/22" itself passes and
                    ' "1868/10/21" is rejected. An empty DIV1_CD is accepted.
                    If chkCsvDate(cliOneCsvData.DIV1_CD, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                        Return False
                    End If
                End If

            End If
            ' Same rule for the second division, driven by DIV2TITLE and DIV2TEXT_FLG.
            If Not String.IsNullOrEmpty(dtLTM_MNGITEM_ALL.Rows(mngItemIdx)("DIV2TITLE").ToString) Then
                If dtLTM_MNGITEM_ALL.Rows(mngItemIdx)("DIV2TEXT_FLG").ToString = CStr(TELREMEX.clsConst.Enum_DivType_Flg.Date_Type) Then
                    If chkCsvDate(cliOneCsvData.DIV2_CD, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                        Return False
                    End If
                End If
            End If

            '基本情報存在チェック
            If Not existBasicInfo(pDb, cliOneCsvData.PATIENT_NO) Then
                ' This database lookup runs only after all format rules have passed, so malformed
                ' records never reach it.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0015"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"基本情報", Nothing})
                Return False
            End If

            '管理項目選択チェック
            If dtLTM_MNGITEM_ALL.Rows(mngItemIdx)("DATE1NEED_FLG").ToString = TELREMEX.clsConst.Enum_Required_Flg.Required Then
                ' Required flags come from the matched master row. For example, if DATE1NEED_FLG
                ' equals Required and DATE1 is empty, the record fails with E0001 and the marker
                ' [日付１].
                If String.IsNullOrEmpty(cliOneCsvData.DATE1) Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0001"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD) & "[日付１]"
                    Return False
                End If
            End If
            If dtLTM_MNGITEM_ALL.Rows(mngItemIdx)("DATE2NEED_FLG").ToString = TELREMEX.clsConst.Enum_Required_Flg.Required Then
                If String.IsNullOrEmpty(cliOneCsvData.DATE2) Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0001"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD) & "[日付２]"
                    Return False
                End If
            End If
            If dtLTM_MNGITEM_ALL.Rows(mngItemIdx)("BYOREKINONEED_FLG").ToString = TELREMEX.clsConst.Enum_Required_Flg.Required Then
                If String.IsNullOrEmpty(cliOneCsvData.BYOREKI_NO) Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0001"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD) & "[物番号]"
                    Return False
                End If
            End If

            '管理状況コード必須チェック
            If String.IsNullOrEmpty(cliOneCsvData.MNGSTATUS_CD) Then
                ' This also catches an empty default returned by the status master, because
                ' setV4Cls has already put the default in place.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0001"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD) & "[管理状況コード]"
                Return False
            End If

            ' Order is checked only when both receiving dates are present. A dateCompare result
            ' above zero means the first receiving date is later than the last one, which fails
            ' with E0035.
            If Not (String.IsNullOrEmpty(cliOneCsvData.FIRSTRECEIVING_DT) OrElse String.IsNullOrEmpty(cliOneCsvData.LASTRECEIVING_DT)) Then
                If dateCompare(cliOneCsvData.FIRSTRECEIVING_DT, cliOneCsvData.LASTRECEIVING_DT) > 0 Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0035"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"初回受領日と最終受領日の大小関係", Nothing})
                    Return False
                End If
            End If

            'Volumekey存在チェック
            If Not String.IsNullOrEmpty(cliOneCsvData.VOLUMEKEY) Then
                ' A record that carries a VOLUMEKEY needs an existing parent row for the same
                ' patient, item and divisions whose VOLUMEKEY is NULL. Empty division codes are
                ' not used as filters in that lookup.
                If Not existMngItemInfo_Vol_Null(pDb, cliOneCsvData.PATIENT_NO, cliOneCsvData.MNGITEM_CD, cliOneCsvData.DIV1_CD, cliOneCsvData.DIV2_CD) Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0015"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"管理物情報に親データ", Nothing}) & "[" & cliOneCsvData.VOLUMEKEY & "]"
                    Return False
                End If
            End If

            '既存データとの突合
            If existMngItemInfo(pDb, cliOneCsvData.PATIENT_NO, cliOneCsvData.MNGITEM_CD, cliOneCsvData.DIV1_CD, cliOneCsvData.DIV2_CD, cliOneCsvData.VOLUMEKEY) Then
                ' A matching existing row is a slight case, not an error: flag "2" with W0001,
                ' which runProc counts in slightCnt. runProc's insert condition excludes only
                ' cstERR_FLG_ERR.
                cliOneCsvData.ERR_FLG = "2"
                cliOneCsvData.ERR_CD = "W0001"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD)
                Return False
            End If
            ' When every check passes, the record's flag is left unchanged, so runProc goes on to
            ' insert it.
            Return True
        Catch ex As Exception
            Throw
        Finally
            ' This cleanup is in Finally, so it also runs after each early Return.
            If inputDisits IsNot Nothing Then
                inputDisits.Clear()
            End If
            inputDisits = Nothing

            If lst IsNot Nothing Then
                lst.Clear()
            End If
            lst = Nothing

            validCharPatNo = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 桁数定義をリストに設定
    ''' </summary>
    ''' <returns>桁数リスト</returns>
    ''' <remarks></remarks>
    Private Function setInputDisit() As List(Of Integer)

        ' Returns the maximum length for each CSV position, in the same order as lst in chkCSV.
        ' For example, position 1 (patient number) allows 10 characters, position 2 (item code) 2,
        ' and position 20 (REMARKS) 100. The list holds 30 entries while chkCSV passes 25 values,
        ' so only the first 25 line up with checked fields.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
        CST_PRD_NM, CST_FNC_NM, "【管理物明細情報】桁数定義 Start")

        Dim lst As List(Of Integer) = Nothing
        Try
            lst = New List(Of Integer)
            lst.Add(1) 'レイアウト作成_貸出管理

            lst.Add(10) 'レイアウト作成_貸出管理
            lst.Add(2) 'レイアウト作成_貸出管理
            lst.Add(10)
            lst.Add(10)
            lst.Add(1)
            lst.Add(10)
            lst.Add(10)
            lst.Add(8)
            lst.Add(2)
            lst.Add(2)
            lst.Add(1)
            lst.Add(10)
            lst.Add(10)
            lst.Add(10)
            lst.Add(8)
            lst.Add(5)
            lst.Add(5)
            lst.Add(10)
            lst.Add(10)
            lst.Add(100)
            ' Positions 21 to 24 allow one character, which fits the "0"/"1" rule for the check
            ' fields.
            lst.Add(1)
            lst.Add(1)
            lst.Add(1)
            lst.Add(1)

            ' These five entries come after the last checked position, 24, and correspond to CSV
            ' fields 25 to 29, which setV4Cls does not map.
            lst.Add(1)
            lst.Add(1)
            lst.Add(1)
            lst.Add(1)
            lst.Add(1)


            Return lst

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 項目名称取得
    ''' </summary>
    ''' <returns>項目名称リスト</returns>
    ''' <remarks></remarks>
    Private Function getItemName() As List(Of String)

        ' Display names for the length-error messages, one per position of chkCSV's lst, and 25 in
        ' all, like lst.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            CST_PRD_NM, CST_FNC_NM, "【管理物明細情報】名称設定 Start")

        Dim lst As New List(Of String)
        Try
            lst.Add("データ種別")
            lst.Add("患者番号")
            lst.Add("管理物コード")
            lst.Add("区分１")
            lst.Add("区分２")
            lst.Add("分冊連番")
            lst.Add("初回受領日")
            lst.Add("最終受領日")
            lst.Add("受領者コード")
            lst.Add("保管場所コード")
            lst.Add("管理状況コード")
            lst.Add("永久保存フラグ")
            lst.Add("物番号")
            lst.Add("日付１")
            lst.Add("日付２")
            lst.Add("医師コード")
            lst.Add("コンボ１コード")
            lst.Add("コンボ２コード")
            lst.Add("テキスト１")
            lst.Add("テキスト２")
            ' Position 20 carries this label although setV4Cls stores the value in REMARKS; the
            ' log row writes it to MNGITEMTEXT3.
            lst.Add("テキスト３")
            lst.Add("チェック１")
            lst.Add("チェック２")
            lst.Add("チェック３")
            lst.Add("チェック４")
            Return lst

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ログ用SQL設定
    ''' </summary>
    ''' <param name="pDb">DBクラス</param>
    ''' <param name="cliOneCsvData">CSV情報クラス</param>
    ''' <remarks></remarks>
    Private Sub setSqlParam_MTT_IMP_LOG(ByVal pDb As TELREMEX.clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_L_MNGITEMINFO)

        ' Writes one log row for the current record whatever its outcome, with its field values,
        ' its place in the file as SERIAL_NO, and its flag, code and message. It runs after
        ' setData's transaction has been committed or rolled back, so a record whose insert was
        ' rolled back is still logged.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
        CST_PRD_NM, CST_FNC_NM, "【管理物明細情報】ログ登録 Start")

        Try

            'ＳＱＬ文(インサート)
            pDb.setSQL(" INSERT INTO LTT_IMP_LOG_MNGITEMINFO ( " _
                        & "REG_DT" _
                        & ", SERIAL_NO" _
                        & ", ERR_FLG" _
                        & ", DATA_TYPE" _
                        & ", PATIENT_NO" _
                        & ", MNGITEM_CD" _
                        & ", DIV1_CD" _
                        & ", DIV2_CD" _
                        & ", VOLUME_SERIAL_NO" _
                        & ", FIRSTRECEIVING_DT" _
                        & ", LASTRECEIVING_DT" _
                        & ", RECIPIENT_CD" _
                        & ", KEEPLCT_CD" _
                        & ", MNGSTATUS_CD" _
                        & ", PERM_PRESERV_FLG" _
                        & ", BYOREKI_NO" _
                        & ", DATE1" _
                        & ", DATE2" _
                        & ", DOCTOR_CD" _
                        & ", MNGITEMCMB1" _
                        & ", MNGITEMCMB2" _
                        & ", MNGITEMTEXT1" _
                        & ", MNGITEMTEXT2" _
                        & ", MNGITEMTEXT3" _
                        & ", MNGITEMCHK1" _
                        & ", MNGITEMCHK2" _
                        & ", MNGITEMCHK3" _
                        & ", MNGITEMCHK4" _
                        & ", SPARE01" _
                        & ", SPARE02" _
                        & ", SPARE03" _
                        & ", SPARE04" _
                        & ", SPARE05" _
                        & ", MODULE_CD" _
                        & ", ERR_CD" _
                        & ", MESSAGE" _
                        & ", LASTUPDUSER_CD" _
                        & ", LASTUPD_DT" _
                        & ") VALUES (" _
                        & "@REG_DT" _
                        & ",@SERIAL_NO" _
                        & ",@ERR_FLG" _
                        & ",@DATA_TYPE" _
                        & ",@PATIENT_NO" _
                        & ",@MNGITEM_CD" _
                        & ",@DIV1_CD" _
                        & ",@DIV2_CD" _
                        & ",@VOLUME_SERIAL_NO" _
                        & ",@FIRSTRECEIVING_DT" _
                        & ",@LASTRECEIVING_DT" _
                        & ",@RECIPIENT_CD" _
                        & ",@KEEPLCT_CD" _
                        & ",@MNGSTATUS_CD" _
                        & ",@PERM_PRESERV_FLG" _
                        & ",@BYOREKI_NO" _
                        & ",@DATE1" _
                        & ",@DATE2" _
                        & ",@DOCTOR_CD" _
                        & ",@MNGITEMCMB1" _
                        & ",@MNGITEMCMB2" _
                        & ",@MNGITEMTEXT1" _
                        & ",@MNGITEMTEXT2" _
                        & ",@MNGITEMTEXT3" _
                        & ",@MNGITEMCHK1" _
                        & ",@MNGITEMCHK2" _
                        & ",@MNGITEMCHK3" _
                        & ",@MNGITEMCHK4" _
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
            ' REG_DT and LASTUPD_DT are bound as DateTime, and SERIAL_NO and ERR_FLG as numeric,
            ' while the record supplies SERIAL_NO and ERR_FLG as strings such as "3" or "2".
            pDb.setParam("@REG_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbNumeric)
            pDb.setParam("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbNumeric)
            pDb.setParam("@DATA_TYPE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DIV1_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DIV2_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@VOLUME_SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@FIRSTRECEIVING_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTRECEIVING_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@RECIPIENT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@KEEPLCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PERM_PRESERV_FLG", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@BYOREKI_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DATE1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DATE2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DOCTOR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MNGITEMCMB1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MNGITEMCMB2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MNGITEMTEXT1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MNGITEMTEXT2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MNGITEMTEXT3", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MNGITEMCHK1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MNGITEMCHK2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MNGITEMCHK3", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MNGITEMCHK4", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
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

            ' REG_DT is taken separately for each record, so the rows of one run carry slightly
            ' different times.
            pDb.setVal("@REG_DT", Date.Now) '処理日時
            pDb.setVal("@SERIAL_NO", cliOneCsvData.SERIAL_NO) 'シリアル番号
            pDb.setVal("@ERR_FLG", cliOneCsvData.ERR_FLG) 'エラーフラグ
            pDb.setVal("@DATA_TYPE", cliOneCsvData.DATATYPE)
            pDb.setVal("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
            pDb.setVal("@MNGITEM_CD", cliOneCsvData.MNGITEM_CD)
            pDb.setVal("@DIV1_CD", cliOneCsvData.DIV1_CD)
            pDb.setVal("@DIV2_CD", cliOneCsvData.DIV2_CD)
            ' VOLUMEKEY is logged under VOLUME_SERIAL_NO and REMARKS under MNGITEMTEXT3. The check
            ' fields are logged as read, without changeFlg.
            pDb.setVal("@VOLUME_SERIAL_NO", cliOneCsvData.VOLUMEKEY)
            pDb.setVal("@FIRSTRECEIVING_DT", cliOneCsvData.FIRSTRECEIVING_DT)
            pDb.setVal("@LASTRECEIVING_DT", cliOneCsvData.LASTRECEIVING_DT)
            pDb.setVal("@RECIPIENT_CD", cliOneCsvData.RECIPIENT_CD)
            pDb.setVal("@KEEPLCT_CD", cliOneCsvData.KEEPLCT_CD)
            pDb.setVal("@MNGSTATUS_CD", cliOneCsvData.MNGSTATUS_CD)
            pDb.setVal("@PERM_PRESERV_FLG", cliOneCsvData.PERM_PRESERV_FLG)
            pDb.setVal("@BYOREKI_NO", cliOneCsvData.BYOREKI_NO)
            pDb.setVal("@DATE1", cliOneCsvData.DATE1)
            pDb.setVal("@DATE2", cliOneCsvData.DATE2)
            pDb.setVal("@DOCTOR_CD", cliOneCsvData.DOCTOR_CD)
            pDb.setVal("@MNGITEMCMB1", cliOneCsvData.MNGITEMCMB1)
            pDb.setVal("@MNGITEMCMB2", cliOneCsvData.MNGITEMCMB2)
            pDb.setVal("@MNGITEMTEXT1", cliOneCsvData.MNGITEMTEXT1)
            pDb.setVal("@MNGITEMTEXT2", cliOneCsvData.MNGITEMTEXT2)
            pDb.setVal("@MNGITEMTEXT3", cliOneCsvData.REMARKS)
            pDb.setVal("@MNGITEMCHK1", cliOneCsvData.MNGITEMCHK1)
            pDb.setVal("@MNGITEMCHK2", cliOneCsvData.MNGITEMCHK2)
            pDb.setVal("@MNGITEMCHK3", cliOneCsvData.MNGITEMCHK3)
            pDb.setVal("@MNGITEMCHK4", cliOneCsvData.MNGITEMCHK4)
            pDb.setVal("@SPARE01", cliOneCsvData.YOBI1)
            pDb.setVal("@SPARE02", cliOneCsvData.YOBI2)
            pDb.setVal("@SPARE03", cliOneCsvData.YOBI3)
            pDb.setVal("@SPARE04", cliOneCsvData.YOBI4)
            pDb.setVal("@SPARE05", cliOneCsvData.YOBI5)
            ' runProc assigns MODULE_CD only in its error branch.
            pDb.setVal("@MODULE_CD", cliOneCsvData.MODULE_CD)
            pDb.setVal("@ERR_CD", cliOneCsvData.ERR_CD)
            pDb.setVal("@MESSAGE", cliOneCsvData.MESSAGE)
            pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO030F010._userID)
            pDb.setVal("@LASTUPD_DT", Date.Now) '更新日時

            '追加処理実行
            pDb.execNonQuery()

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when LTI_MNGITEMINFO already has a row for this patient and item code. The
    ''' division codes and VOLUMEKEY narrow the match only when they are non-empty. For example,
    ''' with DIV1_CD "X" and both DIV2_CD and VOLUMEKEY empty, any row with that patient, that item
    ''' and DIV1_CD "X" matches, whatever its DIV2_CD or VOLUMEKEY.
    ''' </summary>
    Public Function existMngItemInfo(ByVal pDb As TELREMEX.clsDB, ByVal strPatient_No As String, ByVal strMngItem_Cd As String, _
                                     ByVal strDiv1_Cd As String, ByVal strDiv2_Cd As String, ByVal strVolumeKey As String) As Boolean

        Dim pDa As DataTable = Nothing
        Dim strSQL As String = String.Empty

        Try
            pDa = New DataTable

            strSQL = " SELECT TOP 1 PATIENT_NO FROM LTI_MNGITEMINFO " _
                & "WHERE PATIENT_NO = @PATIENT_NO" _
                & "   AND MNGITEM_CD = @MNGITEM_CD"
            ' Each optional condition added to the SQL text here must stay in step with the
            ' parameter added under the same test below; a placeholder without a bound parameter,
            ' or the reverse, would break the query.
            If Not String.IsNullOrEmpty(strDiv1_Cd) Then
                strSQL = strSQL & "   AND DIV1_CD = @DIV1_CD"
            End If
            If Not String.IsNullOrEmpty(strDiv2_Cd) Then
                strSQL = strSQL & "   AND DIV2_CD = @DIV2_CD"
            End If
            If Not String.IsNullOrEmpty(strVolumeKey) Then
                strSQL = strSQL & "   AND VOLUMEKEY = @VOLUMEKEY"
            End If

            pDb.setSQLDa(strSQL, False)

            pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setValDa("@PATIENT_NO", strPatient_No)
            pDb.setParamDa("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setValDa("@MNGITEM_CD", strMngItem_Cd)

            If Not String.IsNullOrEmpty(strDiv1_Cd) Then
                pDb.setParamDa("@DIV1_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setValDa("@DIV1_CD", strDiv1_Cd)
            End If
            If Not String.IsNullOrEmpty(strDiv2_Cd) Then
                pDb.setParamDa("@DIV2_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setValDa("@DIV2_CD", strDiv2_Cd)
            End If
            If Not String.IsNullOrEmpty(strVolumeKey) Then
                pDb.setParamDa("@VOLUMEKEY", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setValDa("@VOLUMEKEY", strVolumeKey)
            End If

            ' execQueryDa fills pDa. TOP 1 limits the result to at most one row, because only
            ' existence matters.
            pDb.execQueryDa(pDa)

            ' A Nothing or empty table means no matching row.
            If Not (pDa IsNot Nothing AndAlso pDa.Rows.Count > 0) Then
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        Finally
            pDa = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same lookup as existMngItemInfo, but limited to rows whose VOLUMEKEY is NULL, that is, a
    ''' parent row for volume records. chkCSV calls it before accepting a record that carries a
    ''' VOLUMEKEY.
    ''' </summary>
    Public Function existMngItemInfo_Vol_Null(ByVal pDb As TELREMEX.clsDB, ByVal strPatient_No As String, ByVal strMngItem_Cd As String, _
                                     ByVal strDiv1_Cd As String, ByVal strDiv2_Cd As String) As Boolean

        Dim pDa As DataTable = Nothing
        Dim strSQL As String = String.Empty

        Try
            pDa = New DataTable

            strSQL = " SELECT TOP 1 PATIENT_NO FROM LTI_MNGITEMINFO " _
                & "WHERE PATIENT_NO = @PATIENT_NO" _
                & "   AND MNGITEM_CD = @MNGITEM_CD"
            If Not String.IsNullOrEmpty(strDiv1_Cd) Then
                strSQL = strSQL & "   AND DIV1_CD = @DIV1_CD"
            End If
            If Not String.IsNullOrEmpty(strDiv2_Cd) Then
                strSQL = strSQL & "   AND DIV2_CD = @DIV2_CD"
            End If
            ' The NULL condition is appended before the text is handed to setSQLDa, so it is part
            ' of the executed query.
            strSQL = strSQL & "   AND VOLUMEKEY IS NULL"

            pDb.setSQLDa(strSQL, False)

            pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setValDa("@PATIENT_NO", strPatient_No)
            pDb.setParamDa("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setValDa("@MNGITEM_CD", strMngItem_Cd)

            If Not String.IsNullOrEmpty(strDiv1_Cd) Then
                pDb.setParamDa("@DIV1_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setValDa("@DIV1_CD", strDiv1_Cd)
            End If
            If Not String.IsNullOrEmpty(strDiv2_Cd) Then
                pDb.setParamDa("@DIV2_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setValDa("@DIV2_CD", strDiv2_Cd)
            End If
            strSQL = strSQL & "   AND VOLUMEKEY IS NULL"

            pDb.execQueryDa(pDa)

            If Not (pDa IsNot Nothing AndAlso pDa.Rows.Count > 0) Then
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        Finally
            pDa = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 連携処理メイン(管理物明細情報): csvFileNames(Index) を1行ずつ読み、チェックして LTI_MNGITEMINFO に登録し、
    ''' 全行を LTT_IMP_LOG_MNGITEMINFO に記録する。正常・エラー・軽微の件数を返す。
    ''' </summary>
    Public Function runProc() As clsThread
        ' Records are handled strictly one at a time, and each is logged before the next line is
        ' read. Because the record object is reused, its state is reset at the top of every pass.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
        CST_PRD_NM, CST_FNC_NM, "【管理物明細情報】連携処理 Start")

        Dim thrData As New clsThread '戻り値
        Dim normalCnt As Long = 0
        Dim errCnt As Long = 0
        Dim slightCnt As Long = 0
        Dim procCnt As Integer = 0
        Dim oneCsv As String()

        ' Created here because setV4Cls relies on it for default status codes; before this line it
        ' is Nothing.
        cliLTM_MNGITEMMNGSTATUS = New BRIVIVEL.clsLTM_MNGITEMMNGSTATUS

        ' One connection serves the checks, the inserts and the log inserts for the whole file.
        ' The Using blocks dispose the parser, the file, the record object and the connection,
        ' even when an exception leaves the loop.
        Using cliXCM_DB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
            Using cliImpLogData As New clsRALMEVO_MTT_IMP_LOG_L_MNGITEMINFO
                Using cliCSV As New clsCSV(Me.csvFileNames(Index))
                    Using txtFP As TextFieldParser = cliCSV.getCSV()
                        While Not txtFP.EndOfData
                            ' procCnt counts every record read, malformed ones included, and
                            ' becomes that record's SERIAL_NO in the log; for example, the third
                            ' record gets "3".
                            procCnt += 1
                            ' Resetting before the read keeps the previous record's flag and
                            ' message from carrying over to a record that fails to parse.
                            cliImpLogData.clear()
                            Try
                                oneCsv = txtFP.ReadFields()
                                ' Only records with exactly 30 fields are mapped. A record with 29
                                ' or 31 fields is flagged E0026, and its other values stay as
                                ' cleared.
                                If oneCsv.Length = ENUM_CSV_CNT.V4 Then
                                    setV4Cls(oneCsv, cliImpLogData)
                                Else
                                    cliImpLogData.ERR_FLG = cstERR_FLG_ERR
                                    cliImpLogData.ERR_CD = "E0026"
                                    cliImpLogData.MESSAGE = Me.cliClsMsg.getMessage(cliImpLogData.ERR_CD)
                                End If
                            Catch txtEx As MalformedLineException
                                ' A line the parser cannot split is flagged E0035, and the loop
                                ' continues with the next line.
                                cliImpLogData.ERR_FLG = cstERR_FLG_ERR
                                cliImpLogData.ERR_CD = "E0035"
                                cliImpLogData.MESSAGE = Me.cliClsMsg.getMessage(cliImpLogData.ERR_CD, New String() {"データの形式"})
                            End Try
                            cliImpLogData.SERIAL_NO = procCnt.ToString

                            ' Checks run only while the flag still shows the correct state, so
                            ' records that already failed parsing skip the database lookups.
                            If cliImpLogData.ERR_FLG = cstERR_FLG_CORRECT Then Me.chkCSV(cliImpLogData, cliXCM_DB)
                            ' Any flag other than cstERR_FLG_ERR leads to the insert, including
                            ' the "2" that chkCSV gives a duplicate match.
                            If cliImpLogData.ERR_FLG <> cstERR_FLG_ERR Then
                                Me.setData(cliXCM_DB, cliImpLogData)
                            End If

                            ' Counting happens after setData, so a record whose insert failed with
                            ' an SQL error is counted as an error. Flag "0" counts as normal, "2"
                            ' as slight, and every other value as an error.
                            Select Case cliImpLogData.ERR_FLG
                                Case "0"
                                    normalCnt += 1
                                Case "2"
                                    slightCnt += 1
                                Case Else
                                    errCnt += 1
                                    ' Only error records get MODULE_CD, set to the name of the
                                    ' form class.
                                    cliImpLogData.MODULE_CD = GetType(RALMEVO030F010).Name
                            End Select

                            'DB取込ログ登録処理
                            Me.setSqlParam_MTT_IMP_LOG(cliXCM_DB, cliImpLogData)
                        End While
                    End Using
                End Using
            End Using
        End Using

        ' When this line is reached, each record read has fallen into exactly one Select branch,
        ' so procCnt equals the sum of the other three totals.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
        CST_PRD_NM, CST_FNC_NM, String.Format("管理物明細情報，読込件数({0}) 正常件数({1}) ｴﾗｰ件数({2}) 軽微件数({3})", procCnt, normalCnt, errCnt, slightCnt))

        ' The four totals go back to the caller in the clsThread.
        thrData.NormalCount = normalCnt
        thrData.ErrorCount = errCnt
        thrData.SlightErrorCount = slightCnt
        thrData.ProcessCount = procCnt
        Return thrData
    End Function

End Class
